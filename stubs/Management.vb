' Stand-in for WMI's ManagementObject (System.Management), which Mono leaves unimplemented
' (NotImplementedException). It holds only what frmRashi.GetHDSerialNo calls: New(path), Get and
' Item("VolumeSerialNumber"). Every drive letter here lies on this machine's one root file system,
' whose serial is taken as the first eight hex digits of /etc/machine-id.
Namespace Global.System.Management

    Public Class ManagementObject
        Private ReadOnly path As String
        Private serial As String

        Public Sub New(path As String)
            Me.path = path
        End Sub

        ''' <summary>Reads the properties of the disk named by the path.</summary>
        Public Sub [Get]()
            If Not path.StartsWith("Win32_LogicalDisk.DeviceID=", StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("Not found: " & path)
            serial = IO.File.ReadAllText("/etc/machine-id").Trim().Substring(0, 8).ToUpperInvariant()
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If propertyName <> "VolumeSerialNumber" Then Throw New ArgumentException("Not found: " & propertyName)
                Return serial
            End Get
        End Property
    End Class

End Namespace
