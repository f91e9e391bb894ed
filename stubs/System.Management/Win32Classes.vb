' Stand-in for WMI on Linux: the instances of the WMI classes that Systeminformationen reads,
' taken from this machine at each call.

Friend Module Win32Classes

    Friend Function Instances(ByVal className As String) As List(Of ManagementObject)
        Select Case className
            Case "Win32_NetworkAdapterConfiguration"
                Return NetworkAdapterConfigurations()
            Case "Win32_Processor"
                Return Processors()
        End Select
        ' Any other class name throws ArgumentException here, as soon as the collection is asked
        ' for. Real WMI instead throws a ManagementException with an invalid-class error, and only
        ' when the returned collection is enumerated.
        Throw New ArgumentException("Invalid class: " & className)
    End Function

    ' One instance per network interface other than loopback.
    Private Function NetworkAdapterConfigurations() As List(Of ManagementObject)
        Dim configurations As New List(Of ManagementObject)
        For Each adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            If adapter.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
            ' IPv4 (InterNetwork) sorts before IPv6 (InterNetworkV6).
            Dim addresses As String() = (From unicast In adapter.GetIPProperties().UnicastAddresses
                                         Order By unicast.Address.AddressFamily
                                         Select address = unicast.Address.ToString()).ToArray()
            Dim configuration As New ManagementObject()
            configuration.Properties("IPEnabled") = adapter.OperationalStatus = OperationalStatus.Up AndAlso addresses.Length > 0
            configuration.Properties("MacAddress") = String.Join(":", adapter.GetPhysicalAddress().GetAddressBytes().Select(Function(part) part.ToString("X2")))
            configuration.Properties("IPAddress") = addresses
            configurations.Add(configuration)
        Next
        Return configurations
    End Function

    ' One instance per physical package of /proc/cpuinfo, on x86 and on Arm.
    Private Function Processors() As List(Of ManagementObject)
        Dim entries As New List(Of Dictionary(Of String, String))
        For Each line As String In File.ReadAllLines("/proc/cpuinfo")
            Dim colon As Integer = line.IndexOf(":"c)
            If colon < 0 Then Continue For
            Dim key As String = line.Substring(0, colon).Trim()
            If key = "processor" Then entries.Add(New Dictionary(Of String, String))
            If entries.Count > 0 Then entries(entries.Count - 1)(key) = line.Substring(colon + 1).Trim()
        Next

        Dim cpus As New List(Of ManagementObject)
        For Each package In entries.GroupBy(Function(entry) If(entry.ContainsKey("physical id"), entry("physical id"), ""))
            Dim first As Dictionary(Of String, String) = package.First()
            Dim cpu As New ManagementObject()
            If first.ContainsKey("vendor_id") Then
                Dim family As Integer = CInt(first("cpu family"))
                Dim model As Integer = CInt(first("model"))
                Dim stepping As Integer = CInt(first("stepping"))
                cpu.Properties("Manufacturer") = first("vendor_id")
                cpu.Properties("Name") = first("model name")
                cpu.Properties("Caption") = String.Format("Family {0} Model {1} Stepping {2}", family, model, stepping)
                ' The CPUID signature: extended family and model above the base fields.
                cpu.Properties("ProcessorId") = (Math.Max(family - 15, 0) << 20 Or (model >> 4) << 16 Or Math.Min(family, 15) << 8 Or (model And &HF) << 4 Or stepping).ToString("X8")
            Else
                Dim architecture As Integer = CInt(first("CPU architecture"))
                Dim cpuVariant As Integer = Convert.ToInt32(first("CPU variant"), 16)
                Dim revision As Integer = CInt(first("CPU revision"))
                cpu.Properties("Manufacturer") = first("CPU implementer")
                cpu.Properties("Name") = first("CPU part")
                cpu.Properties("Caption") = String.Format("Family {0} Model {1} Stepping {2}", architecture, cpuVariant, revision)
                ' The MIDR: implementer, variant, architecture, part and revision.
                cpu.Properties("ProcessorId") = (Convert.ToInt32(first("CPU implementer"), 16) << 24 Or cpuVariant << 20 Or (architecture And &HF) << 16 Or Convert.ToInt32(first("CPU part"), 16) << 4 Or revision).ToString("X8")
            End If
            cpu.Properties("NumberOfCores") = If(first.ContainsKey("cpu cores"), CInt(first("cpu cores")), package.Count())
            cpu.Properties("NumberOfLogicalProcessors") = package.Count()
            cpu.Properties("MaxClockSpeed") = MaxClockSpeed(first)
            cpus.Add(cpu)
        Next
        Return cpus
    End Function

    ' In MHz: the kernel's maximum frequency (in kHz) where it tells one, else cpuinfo's current one.
    Private Function MaxClockSpeed(ByVal entry As Dictionary(Of String, String)) As Integer
        Const maxFrequency As String = "/sys/devices/system/cpu/cpu0/cpufreq/cpuinfo_max_freq"
        If File.Exists(maxFrequency) Then Return CInt(File.ReadAllText(maxFrequency).Trim()) \ 1000
        If entry.ContainsKey("cpu MHz") Then Return CInt(Double.Parse(entry("cpu MHz"), CultureInfo.InvariantCulture))
        Return 0
    End Function
End Module
