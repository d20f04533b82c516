'Stand-in for the Windows scripting object "Scripting.FileSystemObject", which has no COM here.
'CreateObject finds it by its ProgId. It holds only what Form1.GetDriveSerialNumber calls:
'GetDrive and the drive's SerialNumber, taken from this machine's /etc/machine-id.
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")> _
Public Class FileSystemObject

    Public Function GetDrive(ByVal DriveSpec As String) As Drive
        Return New Drive()
    End Function

End Class

Public Class Drive

    'a volume serial is 32 bits: the first eight hex digits of the machine id
    Public ReadOnly Property SerialNumber() As Integer
        Get
            Return Convert.ToInt32(IO.File.ReadAllText("/etc/machine-id").Substring(0, 8), 16)
        End Get
    End Property

End Class
