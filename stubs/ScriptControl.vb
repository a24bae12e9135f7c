' Stand-in for the COM class MSScriptControl.ScriptControl (msscript.ocx), made by CreateObject.
' It is a plain stand-in: Eval hands the arithmetic expression on to DataTable.Compute; Language
' is only kept.
Imports System.Runtime.InteropServices

Namespace MSScriptControl
    <ProgId("MSScriptControl.ScriptControl"), ComVisible(True)>
    Public Class ScriptControl
        Public Property Language As String = ""
        Public Function Eval(expression As String) As Object
            Using t As New Data.DataTable
                Return t.Compute(expression, "")
            End Using
        End Function
    End Class
End Namespace
