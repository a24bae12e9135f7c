' Stand-in for the COM class Scripting.FileSystemObject (scrrun.dll), made by CreateObject.
' It is a plain stand-in: GetDrive(letter).SerialNumber is a stable number of this machine,
' hashed from /etc/machine-id (or the machine name where that file is missing) and the letter.
Imports System.Runtime.InteropServices

Namespace Scripting
    <ProgId("Scripting.FileSystemObject"), ComVisible(True)>
    Public Class FileSystemObject
        Public Function GetDrive(driveSpec As String) As Drive
            Return New Drive(driveSpec)
        End Function
    End Class

    Public Class Drive
        Public ReadOnly Property SerialNumber As Integer
        Friend Sub New(letter As String)
            Dim id = If(File.Exists("/etc/machine-id"), File.ReadAllText("/etc/machine-id").Trim(), Environment.MachineName)
            Dim h = &H811C9DC5UI ' FNV-1a
            For Each ch In id & "|" & UCase(Left(letter, 1))
                h = CUInt((CULng(h Xor CUInt(AscW(ch))) * 16777619UL) And &HFFFFFFFFUL)
            Next
            SerialNumber = BitConverter.ToInt32(BitConverter.GetBytes(h), 0)
        End Sub
    End Class
End Namespace
