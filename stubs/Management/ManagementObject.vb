' Stand-in for System.Management's ManagementObject, compiled into ShaotAvoda: Mono's throws
' NotImplementedException, and there is no WMI here. Only what frmMain.GetHDSerialNo calls: a
' Win32_LogicalDisk object whose "VolumeSerialNumber" is a serial of this machine, taken from the
' machine id that Linux keeps (its first eight hex digits, upper case, as Windows writes a serial).
Namespace Global.System.Management

    Friend Class ManagementObject

        Private ReadOnly properties As New Collections.Generic.Dictionary(Of String, Object)

        Public Sub New(path As String)
        End Sub

        Public Sub [Get]()
            Dim machineId As String = "/etc/machine-id"
            If Not IO.File.Exists(machineId) Then machineId = "/var/lib/dbus/machine-id"
            properties("VolumeSerialNumber") = IO.File.ReadAllText(machineId).Trim().Substring(0, 8).ToUpperInvariant()
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property

    End Class

End Namespace
