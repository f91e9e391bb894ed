' Stand-in for WMI on Linux: the "winmgmts:" moniker. A file that imports System.Management binds
' GetObject to this module before the run-time library's, which would need COM.

Public Module WmiMoniker

    Public Function GetObject(ByVal PathName As String) As Object
        Return New SWbemServices()
    End Function
End Module

' What the moniker opens: the WMI service of this machine.
Public Class SWbemServices

    Public Function InstancesOf(ByVal className As String) As ManagementObjectCollection
        Return New ManagementClass(className).GetInstances()
    End Function
End Class
