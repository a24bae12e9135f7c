' Event handlers for the specification form's menus and controls. They fill template values into
' the current grdSpec row, pass clear, copy and paste requests to M_Code, and delete selected
' rows. Row headers are renumbered through Nomer_Stroki after rows are added or deleted. Changing
' lblImgSpec runs an Image query by index through GetDataImg, and changing lblImgConv decodes its
' Base64 text into picImage.
Imports System
Imports System.Data.OleDb
Imports System.Windows.Forms

Namespace WindowsApplication1
Partial Public Class F_Spec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwrites columns 1–4 of the row holding the current cell with a fixed template. Column 0
    ''' is left untouched.
    ''' </summary>
    Private Sub tsVK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsVK.Click
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(1).Value = "Водопроводный колодец Ду=___мм, Нр=___мм"
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(2).Value = "ТП 901-09-11.84"
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value = "компл."
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "839"
    End Sub

    Private Sub tsKK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsKK.Click
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(1).Value = "Канализационный колодец Ду=___мм, Нр=___мм"
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(2).Value = "ТП 902-09-22.84"
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value = "компл."
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "839"
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearToolStripMenuItem.Click
        M_Code.Clear_Cell(grdSpec)
    End Sub
    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCopy.Click
        M_Code.Copy_Cell(grdSpec)
    End Sub
    Private Sub mnuPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPaste.Click
        M_Code.Paste_Cell(grdSpec)
    End Sub

    Private Sub Col_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Col_Delete.Click

        Try
            ' Works on item 0 until nothing is selected. The new-row placeholder cannot be
            ' removed, so it is deselected instead; otherwise the loop would never end.
            Do While Not (grdSpec.SelectedRows.Count = 0)
                If grdSpec.SelectedRows.Item(0).IsNewRow Then
                    grdSpec.SelectedRows.Item(0).Selected = False
                Else
                    grdSpec.Rows.Remove(grdSpec.Rows(grdSpec.SelectedRows.Item(0).Index))
                End If
            Loop
            X = 0
            ' Stops at RowCount - 1, so the trailing new row gets no number.
            Do While X <> grdSpec.RowCount - 1
                Nomer_Stroki(X)
                X = X + 1
            Loop
        Catch ex As Exception
            MsgBox(Err.Number & " - " & "Spec" & vbCrLf & Err.Description)
        End Try
    End Sub
    Private Sub mnuCut_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    Private Sub grdData_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdData.RowsAdded
        X = 0
        ' Numbers every row, 1-based. Str adds a leading space, so row 0 gets " 1".
        Do While X <> grdData.RowCount
            grdData.Rows(X).HeaderCell.Value = Str(X + 1)
            X = X + 1
        Loop
    End Sub
    Private Sub chkOpenTree_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkOpenTree.CheckedChanged
        If chkOpenTree.Checked Then
            tvMain.ExpandAll()
        Else
            tvMain.CollapseAll()
        End If
    End Sub

    Private Sub grdSpec_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdSpec.RowsAdded
        ' Errors are ignored here, such as when CurrentCell is Nothing while rows are being added.
        On Error Resume Next
        Nomer_Stroki(grdSpec.CurrentCell.RowIndex)
    End Sub
    Private Sub Nomer_Stroki(ByVal numb As Integer)
        grdSpec.Rows(numb).HeaderCell.Value = Str(numb + 1)
    End Sub
    Private Sub lblImgSpec_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblImgSpec.TextChanged
        ' Val reads the leading number and gives 0 for non-numeric text, so "12abc" queries
        ' ind=12.
        GetDataImg("SELECT * FROM Image WHERE ind=" & CLng(Val(lblImgSpec.Text)))
    End Sub
    Private Sub lblImgConv_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblImgConv.TextChanged
        ' Text of 10 or fewer trimmed characters is not decoded, so empty or short text leaves the
        ' image unchanged.
        If (Len(Trim(lblImgConv.Text)) > 10) Then picImage.Image = M_Code.Base64ToImage(lblImgConv.Text)
    End Sub


End Class
End Namespace
