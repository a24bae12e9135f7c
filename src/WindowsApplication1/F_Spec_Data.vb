' Reads a semicolon-delimited file from My Documents into grdEdit when the form loads, up to five
' fields per line per row. On close it asks whether to save: Yes calls F_Spec.DataImport, No
' closes without further action, and Cancel keeps the form open. The copy and paste menu handlers
' share the fields X0 to X3, so a paste writes back whatever the last copy stored, or Nothing if
' no copy has run yet.
Imports Microsoft.VisualBasic.FileIO

Namespace WindowsApplication1
Public Class F_Spec_Data
    ''' <summary>
    ''' X is the field-position counter used only while loading; X0 to X3 carry one row's first four
    ''' cells from copy to paste.
    ''' </summary>
    Private X As Integer, X0 As String, X1 As String, X2 As String, X3 As String, strText As String

    Private Sub frmEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fname As String = ""
        Try
            fname = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Data.csv"

            grdEdit.Rows.Clear()
            ' Off while loading so RowCount - 1 is the last added row, not the new-row
            ' placeholder; turned back on after reading, even if reading fails.
            grdEdit.AllowUserToAddRows = False
            ' Encoding.Default reads the file in the system's default code page. Any failure to
            ' open the file falls through to the outer Catch.
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(fname, System.Text.Encoding.Default)
                MyReader.TextFieldType = FieldType.Delimited
                MyReader.SetDelimiters(";")
                Dim currentRow As String()

                'Loop through all fields in the file. 
                'If any lines are corrupt, report an error and continue parsing. 
                While Not MyReader.EndOfData
                    Try
                        currentRow = MyReader.ReadFields()
                        Dim currentField As String
                        ' Reset per line, so each line starts at column 0 and adds exactly one
                        ' row.
                        X = 0
                        For Each currentField In currentRow
                            ' Fields past the fifth do not start a new row: case 4 sets X to 0 and
                            ' the increment below makes it 1, so a sixth field lands in column 1
                            ' of the same row. Lines with fewer than five fields leave the
                            ' remaining cells empty.
                            Select Case X
                                Case 0
                                    grdEdit.Rows.Add()
                                    grdEdit.Rows(grdEdit.RowCount - 1).Cells(X).Value = Trim(currentField)
                                Case 1
                                    grdEdit.Rows(grdEdit.RowCount - 1).Cells(X).Value = Trim(currentField)
                                Case 2
                                    grdEdit.Rows(grdEdit.RowCount - 1).Cells(X).Value = Trim(currentField)
                                Case 3
                                    grdEdit.Rows(grdEdit.RowCount - 1).Cells(X).Value = Trim(currentField)
                                Case 4
                                    grdEdit.Rows(grdEdit.RowCount - 1).Cells(X).Value = Trim(currentField)
                                    X = 0
                            End Select
                            X = X + 1
                        Next
                    Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        ' Only the bad line is dropped; the While loop continues with the next
                        ' line.
                        MsgBox("Line " & ex.LineNumber & " is not valid and will be skipped.")
                    End Try
                End While
            End Using
            grdEdit.AllowUserToAddRows = True
        Catch ex As Exception
            ' Rows read so far stay, and the new-row line is turned back on.
            grdEdit.AllowUserToAddRows = True
            MsgBox("Файл " & fname & " не найден или имеет не верный формат.")
        End Try

    End Sub

    Private Sub frmEdit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancel sets e.Cancel so the form stays open; No lets it close without calling
        ' DataImport.
        Select Case MsgBox("Сохранить перед закрытием?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Редактирование данных")
            Case MsgBoxResult.Yes
                F_Spec.DataImport()
            Case MsgBoxResult.No
            Case MsgBoxResult.Cancel
                e.Cancel = True
        End Select
    End Sub

    Private Sub conCopy_Click(sender As Object, e As EventArgs) Handles conCopy.Click
        ' Only the first four columns are copied; the unit column is left out. Does nothing
        ' when there is no current cell.
        If grdEdit.CurrentCell Is Nothing Then Exit Sub
        ' Cell values are taken as strings; an empty cell gives Nothing.
        X0 = grdEdit.Rows(grdEdit.CurrentCell.RowIndex).Cells(0).Value
        X1 = grdEdit.Rows(grdEdit.CurrentCell.RowIndex).Cells(1).Value
        X2 = grdEdit.Rows(grdEdit.CurrentCell.RowIndex).Cells(2).Value
        X3 = grdEdit.Rows(grdEdit.CurrentCell.RowIndex).Cells(3).Value
    End Sub

    Private Sub conPaste_Click(sender As Object, e As EventArgs) Handles conPaste.Click
        If grdEdit.CurrentCell Is Nothing Then Exit Sub
        ' Overwrites columns 0 to 3 of the current row and leaves column 4 unchanged.
        grdEdit.Rows(grdEdit.CurrentCell.RowIndex).Cells(0).Value = X0
        grdEdit.Rows(grdEdit.CurrentCell.RowIndex).Cells(1).Value = X1
        grdEdit.Rows(grdEdit.CurrentCell.RowIndex).Cells(2).Value = X2
        grdEdit.Rows(grdEdit.CurrentCell.RowIndex).Cells(3).Value = X3
    End Sub
End Class
End Namespace
