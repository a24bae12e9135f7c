' Stand-in for the COM class WScript.Network (wshom.ocx), made by CreateObject.
' It is a plain stand-in: UserName is the login name of the user running the program.
Imports System.Runtime.InteropServices

Namespace WScript
    <ProgId("WScript.Network"), ComVisible(True)>
    Public Class Network
        Public ReadOnly Property UserName As String
            Get
                Return Environment.UserName
            End Get
        End Property
    End Class
End Namespace
