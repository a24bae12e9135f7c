' Provides the grid behaviour of the specification form: a menu command splits over-wide
' second-column text into extra rows, mouse events tint the hovered row, Delete blanks a cell, and
' ChVl1 compares a cell with txtUR before recording it on stac1.
Namespace WindowsApplication1
Partial Public Class F_Spec
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Skips the grid's last row; a second-column text wider than its column, measured in the
    ''' form's font, is cut at a space.
    ''' </summary>
    Private Sub РазделитьДлинныеЯчейкиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РазделитьДлинныеЯчейкиToolStripMenuItem.Click
        Dim vr = 0
        Dim st = ""
        Dim i As Integer = 0
        Do While i <= grdSpec.RowCount - 2
            st = grdSpec.Rows.Item(i).Cells(1).Value
            vr = TextRenderer.MeasureText(st, Font).Width
            If grdSpec.Columns(1).Width < vr Then
                X = Len(st) - 1
                ' Walks back from the second-to-last character to the rightmost space whose prefix
                ' fits; for "aa bb cc" that is position 6, giving "aa bb " above and "cc" below.
                Do While X <> 0
                    If Asc(Mid(st, X, 1)) = 32 Then
                        If grdSpec.Columns(1).Width > TextRenderer.MeasureText(Mid(st, 1, X), Font).Width Then
                            Dim row = {grdSpec.Rows.Item(i).Cells(0).Value, Mid(st, 1, X)}
                            grdSpec.Rows.Item(i).Cells(0).Value = Nothing
                            grdSpec.Rows.Item(i).Cells(1).Value = (Mid(st, X + 1))
                            ' The index then lands on the shortened original, so a still-too-wide
                            ' remainder is split again.
                            grdSpec.Rows.Insert(i, row)
                            Exit Do
                        End If
                    End If
                    X -= 1
                Loop
            End If
            i += 1
        Loop
    End Sub

    Private Sub grdSpec_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles grdSpec.CellMouseLeave
        ' Index -1 marks header cells, which stay untinted.
        If Not e.ColumnIndex = -1 And Not e.RowIndex = -1 Then
            grdSpec.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
        End If
    End Sub

    Private Sub grdSpec_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grdSpec.CellMouseMove
        If Not e.ColumnIndex = -1 And Not e.RowIndex = -1 Then
            grdSpec.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.colorStrEdit
        End If
    End Sub

    Private Sub grdSpec_KeyDown(sender As Object, e As KeyEventArgs) Handles grdSpec.KeyDown

        Try
            If e.KeyCode = Keys.Delete Then
                grdSpec.BeginEdit(True)
                grdSpec.CurrentCell.Value = ""
                grdSpec.EndEdit()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub ChVl1(str As DataGridViewCell)
        On Error Resume Next
        ' A missing value becomes an empty string so the text comparison below works.
        str.Value = If(str.Value = Nothing, "", If(txtUR.Text = str.Value, txtUR.Text, str.Value))
        ' Grid name, row, column and txtUR's text are joined with carets.
        If txtUR.Text <> str.Value Then stac1.Push(str.DataGridView.Name & "^" & str.RowIndex & "^" & str.ColumnIndex & "^" & txtUR.Text)
        txtUR.Text = Nothing
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The base form is disposed even if releasing components throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
