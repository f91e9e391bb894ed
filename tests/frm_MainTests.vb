' One test per job of the program, through frm_Main as it shows itself.
Public Class frm_MainTests

    ''' <summary>
    ''' Show raises the form's load so its labels are filled before any test reads them. Callers
    ''' dispose the form through Using, except the OK test, which expects the button to do it.
    ''' </summary>
    Private Shared Function Shown() As frm_Main
        Dim form As New frm_Main()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub Start_KeepsTheWindowOpen()
        ' Runs the built assembly as a separate process under mono. The CodeBase URI is turned
        ' into a local path and quoted so that spaces survive.
        Using program As Process = Process.Start("mono", """" & New Uri(GetType(frm_Main).Assembly.CodeBase).LocalPath & """")
            ' The test passes only if the program is still running after 5 seconds. It is killed
            ' first so that it never outlives the test.
            Dim ended As Boolean = program.WaitForExit(5000)
            If Not ended Then program.Kill()
            Assert.False(ended, "The program ended at its start.")
        End Using
    End Sub

    <Fact>
    Public Sub OperatingSystem_ShowsNamePlatformAndVersion()
        Dim info As New Devices.ComputerInfo()
        Using form As frm_Main = Shown()
            Assert.Equal("Betriebssystem: " & info.OSFullName, form.Controls("lbl_OS").Text)
            ' For example, a 64-bit system expects "Plattform: 64 Bit".
            Assert.Equal("Plattform: " & If(Environment.Is64BitOperatingSystem, "64", "32") & " Bit", form.Controls("lbl_Plattform").Text)
            Assert.Equal("Version: " & info.OSVersion, form.Controls("lbl_Version").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ComputerAndUser_ShowMachineAndUserName()
        Using form As frm_Main = Shown()
            Assert.Equal("Rechnername: " & Environment.MachineName, form.Controls("lbl_Rechner").Text)
            Assert.Equal("Benutzer: " & Environment.UserName, form.Controls("lbl_User").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Network_ShowsAnAddressOfThisMachineAndItsAdaptersMac()
        Using form As frm_Main = Shown()
            ' The rest of the label must equal the address of exactly one interface. Single throws
            ' if no interface or several interfaces hold it.
            Dim ip As String = form.Controls("lbl_IP").Text.Substring("IP-Adresse: ".Length)
            Dim adapter As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces().Single(Function(nic) nic.GetIPProperties().UnicastAddresses.Any(Function(unicast) unicast.Address.ToString() = ip))
            ' Bytes 0, 26 and 43 would give "00:1A:2B".
            Assert.Equal("MAC-Adresse: " & String.Join(":", adapter.GetPhysicalAddress().GetAddressBytes().Select(Function(part) part.ToString("X2"))), form.Controls("lbl_MAC").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Cpu_FillsEachLabelAndWritesTheSpeedInItsUnit()
        Using form As frm_Main = Shown()
            For Each label As String In {"lbl_Hersteller", "lbl_Name", "lbl_Geschwindigkeit", "lbl_Prozzesor", "lbl_Cores", "lbl_Caption"}
                ' The pattern requires a prefix, a colon, a space and at least one non-space
                ' character, so a label with an empty value fails.
                Assert.Matches("^[^:]+: \S", form.Controls(label).Text)
            Next
            ' lbl_ID carries the speed: below 1000 MHz in MHz, else in GHz.
            Dim speed As Match = Regex.Match(form.Controls("lbl_ID").Text, "^Geschwindigkeit: (\S+) (MHz|GHz)$")
            Dim value As Double = Double.Parse(speed.Groups(1).Value)
            ' For example, "850 MHz" passes because it is below 1000, and "3 GHz" passes because
            ' it is at least 1.
            Assert.True(If(speed.Groups(2).Value = "MHz", value < 1000, value >= 1), form.Controls("lbl_ID").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Ok_ClosesAndDisposesTheWindow()
        Dim form As frm_Main = Shown()
        ' The form is not in Using, since the click itself is expected to close and dispose it.
        CType(form.Controls("cmd_OK"), Button).PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
