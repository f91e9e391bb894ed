Imports System.Management

Public Class frm_Main

    Private Sub frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Betriebssystem', Plattform und Version wird angefügt.
        lbl_OS.Text = lbl_OS.Text & " " & My.Computer.Info.OSFullName
        lbl_Plattform.Text = lbl_Plattform.Text & " " & fn_GetArchitektur() & " Bit"
        lbl_Version.Text = lbl_Version.Text & " " & My.Computer.Info.OSVersion
        Select Case My.Computer.Info.OSVersion
            ' Only these two exact version strings get a service pack suffix; any other version
            ' shows the number alone.
            Case "5.1.2600.196608"
                lbl_Version.Text = lbl_Version.Text & " Service Pack 3"
            Case "5.1.2600.131072"
                lbl_Version.Text = lbl_Version.Text & " Service Pack 2"
        End Select

        'Rechnernamen, Username, MAC-Adresse und IP anfügen.
        lbl_Rechner.Text = lbl_Rechner.Text & " " & System.Environment.MachineName
        lbl_User.Text = lbl_User.Text & " " & System.Environment.UserName
        lbl_MAC.Text = lbl_MAC.Text & " " & fn_Get_MAC_Address()
        lbl_IP.Text = lbl_IP.Text & " " & fn_Get_IP()

        'Alle Cores/CPU's auslesen.
        Dim CPUs As Object = GetObject("winmgmts:").InstancesOf("Win32_Processor")
        Dim CPU As Object

        'CPU Infos ausgeben.
        For Each CPU In CPUs
            lbl_Hersteller.Text = "CPU Hersteller: " & CPU.Manufacturer
            lbl_Name.Text = "CPU Name: " & CPU.Name
            lbl_Geschwindigkeit.Text = "Caption: " & CPU.Caption
            lbl_Prozzesor.Text = "Prozzesor ID: " & CPU.ProcessorId
            lbl_Cores.Text = "Cores: " & CPU.NumberOfCores & " Stück"
            lbl_Caption.Text = "Prozessor/en: " & CPU.NumberOfLogicalProcessors & " Stück"
            ' MaxClockSpeed is in MHz; 2400 becomes 2.4 GHz, while 999 stays MHz.
            If CPU.MaxClockSpeed < 1000 Then
                lbl_ID.Text = "Geschwindigkeit: " & Format(CPU.MaxClockSpeed, "##0.##") & " MHz"
            Else
                lbl_ID.Text = "Geschwindigkeit: " & Format(CPU.MaxClockSpeed / 1000, "##0.##") & " GHz"
            End If
        Next
        CPUs = Nothing

        Me.TopMost = True

    End Sub

    Public Function fn_GetArchitektur() As Integer
        ' The bitness of the operating system, not of this process, which may run as 32-bit on a
        ' 64-bit system.
        Return If(System.Environment.Is64BitOperatingSystem, 64, 32)
    End Function

    ' Function to return the MAC address of network card 
    Private Function fn_Get_MAC_Address() As String
        'Variable
        Dim sMACAddress As String = String.Empty
        'Systeminformation WMI abfragen
        Dim GetInformation As New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim objInformation As ManagementObject
        Dim objCollectionInformation As ManagementObjectCollection = GetInformation.GetInstances
        'Information abfragen
        For Each objInformation In objCollectionInformation
            'Abfragen ob IP eingestellt ist
            If CBool(objInformation("IPEnabled")) = True Then

                'MAC-Adresse abfragen
                sMACAddress = objInformation("MacAddress").ToString

            End If
        Next
        'Rückgabe der MAC-Adresse
        Return sMACAddress
    End Function

    Private Function fn_Get_IP() As String
        'Systeminformation WMI abfragen

        Dim objSearch As New ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration WHERE IPEnabled = True")
        Dim objInformation As ManagementObject
        Dim objCollectionInformation As ManagementObjectCollection = objSearch.Get

        'IP Adresse abfragen
        Dim arrIP As String() = New String(1) {}


        ' The last IP-enabled adapter wins. Without one, the array stays empty and Nothing is
        ' returned, so the label keeps only its caption.
        For Each objInformation In objCollectionInformation
            arrIP = objInformation.GetPropertyValue("IPAddress")
        Next

        'Rückgabe der IP Adresse
        Return arrIP(0)


    End Function

    Private Sub cmd_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_OK.Click
        'Programm beenden
        Me.Close()
        ' Ends the message loop after closing this form.
        System.Windows.Forms.Application.Exit()
    End Sub
End Class
