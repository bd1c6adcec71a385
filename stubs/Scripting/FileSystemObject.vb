'Stand-in for Windows' scripting runtime: Scripting.FileSystemObject with only GetDrive and Drive.SerialNumber,
'the members that Form1.GetDriveSerialNumber calls. The serial is the Linux volume's file-system id (statvfs's f_fsid).
Imports System.Runtime.InteropServices

Namespace Scripting

    Public Class FileSystemObject

        Public Function GetDrive(ByVal DriveSpec As String) As Drive
            Return New Drive
        End Function
    End Class

    Public Class Drive

        'struct statvfs on 64-bit Linux is 112 bytes; f_fsid starts at byte 64
        <DllImport("libc", SetLastError:=True)> _
        Private Shared Function statvfs(ByVal path As String, <Out()> ByVal buf As Integer()) As Integer
        End Function

        Public ReadOnly Property SerialNumber() As Integer
            Get
                Dim buf(27) As Integer
                If statvfs("/", buf) <> 0 Then Throw New System.ComponentModel.Win32Exception(Marshal.GetLastWin32Error)
                Return buf(16)
            End Get
        End Property
    End Class
End Namespace
