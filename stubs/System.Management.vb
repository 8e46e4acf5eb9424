' Stand-in for System.Management (WMI), whose Mono build throws NotImplementedException.
' Only the licence checks use it, to read Win32_LogicalDisk.DeviceID="X:" VolumeSerialNumber:
' here that is a stable 8-hex-digit serial of this machine, taken from its machine-id.
Imports System.Collections

Namespace System.Management

    Public Class ManagementObject
        Private ReadOnly _properties As New PropertyDataCollection()

        Public Sub New(path As String)
            ' Any other path leaves Properties empty here, whereas the real ManagementObject binds
            ' to whichever WMI object the path names and reads that object's properties.
            If path.StartsWith("Win32_LogicalDisk.DeviceID=", StringComparison.OrdinalIgnoreCase) Then
                _properties.Add(New PropertyData("DeviceID", path.Substring(path.IndexOf("="c) + 1).Trim(""""c)))
                _properties.Add(New PropertyData("VolumeSerialNumber", MachineSerial()))
            End If
        End Sub

        Public ReadOnly Property Properties As PropertyDataCollection
            Get
                Return _properties
            End Get
        End Property

        Private Shared Function MachineSerial() As String
            For Each idFile In {"/etc/machine-id", "/var/lib/dbus/machine-id"}
                If File.Exists(idFile) Then
                    Dim id = File.ReadAllText(idFile).Trim()
                    If id.Length >= 8 Then Return id.Substring(0, 8).ToUpperInvariant()
                End If
            Next
            ' When neither machine-id file holds at least 8 characters, the serial comes from a
            ' hash of the machine name, written as eight hex digits with the top bit cleared.
            Return (Environment.MachineName.GetHashCode() And &H7FFFFFFF).ToString("X8")
        End Function
    End Class

    Public Class PropertyData
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
    End Class

    Public Class PropertyDataCollection
        Implements IEnumerable

        Private ReadOnly _items As New List(Of PropertyData)

        Friend Sub Add(item As PropertyData)
            _items.Add(item)
        End Sub

        Public Function GetEnumerator() As PropertyDataEnumerator
            Return New PropertyDataEnumerator(_items)
        End Function

        Private Function GetEnumeratorCore() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Class PropertyDataEnumerator
            Implements IEnumerator

            Private ReadOnly _items As List(Of PropertyData)
            Private _index As Integer = -1

            Friend Sub New(items As List(Of PropertyData))
                _items = items
            End Sub

            Public ReadOnly Property Current As PropertyData
                Get
                    Return _items(_index)
                End Get
            End Property

            Private ReadOnly Property CurrentCore As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                _index += 1
                Return _index < _items.Count
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                _index = -1
            End Sub
        End Class
    End Class

End Namespace
