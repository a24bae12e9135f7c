Imports MySql.Data.MySqlClient

' Shared by the tests: the program's own forms (its default instances, as the program reaches
' them) and plain SQL on the program's database.
Friend Module Helpers
    Public ReadOnly Property Forms As Global.My.MyProject.MyForms
        Get
            Return Global.My.MyProject.Forms
        End Get
    End Property

    ' The main window, shown once as the program starts it, on a database with no row for this
    ' machine: it registers the workstation on its first child activation.
    Public Function MainForm() As SpecPomosch.F_Main
        Dim f = Forms.F_Main
        If Not f.Visible Then
            Sql("DELETE FROM User WHERE Id = @p0", MachineId())
            f.Show()
        End If
        Application.DoEvents()
        Return f
    End Function

    Public Function Sql(ByVal command As String, ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using cmd As New MySqlCommand(command, New MySqlConnection(Forms.F_Main.connString))
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Using adapter As New MySqlDataAdapter(cmd)
                adapter.Fill(table)
            End Using
        End Using
        Return table
    End Function

    ' Answers the next modal dialog that the code shows (a message box, a file or colour dialog)
    ' with the given button, as a user does.
    Public Sub Answer(ByVal result As DialogResult)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                   If dialog Is Nothing Then Return
                                   timer.Dispose()
                                   dialog.DialogResult = result
                               End Sub
        timer.Start()
    End Sub

    Public Function MachineId() As String
        Return Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber)
    End Function
End Module
