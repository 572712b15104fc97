' Stand-in for System.Management (WMI), which Mono does not implement (Get throws).
' The program asks WMI for PnP entities to find its USB DMX interface. Here the entities
' come from the environment variable PRIBETIX_PNP_ENTITIES: entries separated by ';', each
' "DeviceID|Name", e.g.
'   FTDIBUS\VID_0403+PID_6015+A1B2C3D4A\0000|USB Serial Port (/tmp/pribetix/ttyPROG)
' Unset or empty gives no entities. As a PnP entity is there only while its device is plugged in,
' an entry whose port (in the name's parentheses) is a path that does not exist is left out.
' The scope and query are ignored (no WQL parser).
' Declared in Global.System.Management so it takes the place of the referenced types.
Namespace Global.System.Management

    Public Class ManagementObject
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(deviceID As String, name As String)
            _values("DeviceID") = deviceID
            _values("Name") = name
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Dim value As Object = Nothing
                _values.TryGetValue(propertyName, value)
                Return value
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable

        Private ReadOnly _items As List(Of ManagementObject)

        Friend Sub New(items As List(Of ManagementObject))
            _items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function

        ' Holds no WMI resources here: nothing to release.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable

        Public Sub New(scope As String, queryString As String)
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim items As New List(Of ManagementObject)
            Dim spec As String = Environment.GetEnvironmentVariable("PRIBETIX_PNP_ENTITIES")
            If Not String.IsNullOrEmpty(spec) Then
                For Each entry As String In spec.Split(";"c)
                    Dim bar As Integer = entry.IndexOf("|"c)
                    If bar <= 0 Then Continue For
                    Dim name As String = entry.Substring(bar + 1)
                    Dim port As String = name.Substring(name.LastIndexOf("("c) + 1).TrimEnd(")"c)
                    If port.StartsWith("/") AndAlso Not IO.File.Exists(port) Then Continue For
                    items.Add(New ManagementObject(entry.Substring(0, bar), name))
                Next
            End If
            Return New ManagementObjectCollection(items)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
