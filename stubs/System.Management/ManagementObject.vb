' Stand-in for WMI on Linux: the instances of a WMI class, and the class and query that give them.

' One instance of a WMI class; its properties are read by name, early or late bound.
Public Class ManagementObject
    Inherits DynamicObject

    Friend ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
        Get
            Return Properties(propertyName)
        End Get
    End Property

    Public Function GetPropertyValue(ByVal propertyName As String) As Object
        Return Properties(propertyName)
    End Function

    Public Overrides Function TryGetMember(ByVal binder As GetMemberBinder, ByRef result As Object) As Boolean
        Return Properties.TryGetValue(binder.Name, result)
    End Function
End Class

Public Class ManagementObjectCollection
    Implements IEnumerable

    Private ReadOnly instances As List(Of ManagementObject)

    Friend Sub New(ByVal instances As List(Of ManagementObject))
        Me.instances = instances
    End Sub

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return instances.GetEnumerator()
    End Function
End Class

Public Class ManagementClass

    Private ReadOnly className As String

    Public Sub New(ByVal path As String)
        className = path
    End Sub

    Public Function GetInstances() As ManagementObjectCollection
        Return New ManagementObjectCollection(Win32Classes.Instances(className))
    End Function
End Class

' Answers WQL of the form SELECT * FROM <class> [WHERE <property> = <value>].
Public Class ManagementObjectSearcher

    Private ReadOnly query As String

    Public Sub New(ByVal queryString As String)
        query = queryString
    End Sub

    Public Function [Get]() As ManagementObjectCollection
        Dim parts As Match = Regex.Match(query, "^\s*SELECT\s+\*\s+FROM\s+(\w+)(?:\s+WHERE\s+(\w+)\s*=\s*(.+?))?\s*$", RegexOptions.IgnoreCase)
        Dim instances As List(Of ManagementObject) = Win32Classes.Instances(parts.Groups(1).Value)
        If parts.Groups(2).Success Then
            Dim value As String = parts.Groups(3).Value.Trim("'"c, """"c)
            instances = instances.FindAll(Function(instance) String.Equals(Convert.ToString(instance(parts.Groups(2).Value), CultureInfo.InvariantCulture), value, StringComparison.OrdinalIgnoreCase))
        End If
        Return New ManagementObjectCollection(instances)
    End Function
End Class
