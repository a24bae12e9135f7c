' A load-calculation form keeps each variant as one column of grdResult, with a fixed meaning for
' each row. btnAdd_Dush_Click fills the current column from the shower input fields and looks up
' coefficients in the grdNP table. VKSave and VKOpen move the whole grid to and from a .vkn file
' through the shared FileName field. The add, delete and move buttons change the columns, and
' every column or selection change goes back through btnView to set which buttons are enabled.
' colCount is shared between VKOpen and AddCol to build column names.
Namespace SpecPomosch
Partial Public Class F_VK_Nagruzki
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires on both the button being cleared and the one being set, so each handler
    ''' acts only when its own button is checked, and exactly one selection mode is applied.
    ''' </summary>
    Private Sub rbtnCell_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnCell.CheckedChanged
        If rbtnCell.Checked = True Then grdResult.SelectionMode = DataGridViewSelectionMode.CellSelect
    End Sub
    Private Sub rbtnFullColumn_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnFullColumn.CheckedChanged
        If rbtnFullColumn.Checked = True Then grdResult.SelectionMode = DataGridViewSelectionMode.FullColumnSelect
    End Sub
    Private Sub rbtnFullRow_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnFullRow.CheckedChanged
        If rbtnFullRow.Checked = True Then grdResult.SelectionMode = DataGridViewSelectionMode.FullRowSelect
    End Sub

    ''' <summary>
    ''' Asks for a file name only while FileName is empty; after the first save, later saves
    ''' overwrite that same file without a dialog.
    ''' </summary>
    Public Sub VKSave()

        M_Code.Validate(grdResult, True)

        If FileName = "" Then
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.Filter = "Нагрузки ВК (vkn)|*.vkn"

            ' If the dialog is cancelled, FileName stays empty and the check below skips saving
            ' and the recent-files update.
            If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
                FileName = SaveFileDialog1.FileName
            End If
        End If

        If FileName <> "" Then
            Save_xml(grdResult, FileName)
            Call UpdateRecentFiles(FileName)
        End If
    End Sub

    ''' <summary>
    ''' With DB = True no dialog is shown and whatever FileName already holds is loaded; with DB =
    ''' False the user picks a file first.
    ''' </summary>
    Public Sub VKOpen(ByVal DB As Boolean)

        If DB = True Then

        Else
            Dim OpenFileDialog As New OpenFileDialog
            OpenFileDialog.Filter = "Нагрузки ВК (vkn)|*.vkn"
            If OpenFileDialog.ShowDialog(Me) = DialogResult.OK Then
                FileName = OpenFileDialog.FileName
            Else
                ' On cancel, jumps past loading and the recent-files update, so only HeaderText
                ' runs.
                GoTo line
            End If
        End If

        If System.IO.File.Exists(FileName) = True Then
            Open_XML(grdResult, FileName)
            ' colCount grows by the grid's column count after loading, so names built later by
            ' AddCol start from a higher number.
            colCount += grdResult.Columns.Count
        End If

        ' Runs whether or not the file existed.
        UpdateRecentFiles(FileName)
        DB = False
line:
        HeaderText()
    End Sub

    ''' <summary>
    ''' While this form is active, the main form's matching radio button is checked and its Tag
    ''' holds this form's Name; FormClosing clears both.
    ''' </summary>
    Private Sub F_VK_Nagruzki_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnVK_Nagruzki.Checked = True
        F_Main.rbtnVK_Nagruzki.Tag = Me.Name
    End Sub
    Private Sub F_VK_Nagruzki_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnVK_Nagruzki.Checked = False
        F_Main.rbtnVK_Nagruzki.Tag = ""
    End Sub

    Private Sub btnAdd_Dush_Click(sender As Object, e As EventArgs) Handles btnAdd_Dush.Click
        ' Any failing statement below (text that is not a number, a zero divisor, a lookup that
        ' finds nothing) is skipped and the run goes on, so that cell, cleared beforehand, stays
        ' empty and the error is shown at the end.
        On Error Resume Next

        ' Results go into the column of the current cell, and rows 0 to 29 are cleared first; row
        ' 35 is written at the end but rows 30 to 34 are not touched.
        Y = grdResult.CurrentCell.ColumnIndex
        For X = 0 To 29 : grdResult.Rows(X).Cells(Y).Value = Nothing : Next

        grdResult.Columns(Y).HeaderText = "3-" & cmbDush.SelectedIndex

        grdResult.Rows(0).Cells(Y).Value = rtfNaimen_Dush.Text 'Наименование
        grdResult.Rows(1).Cells(Y).Value = txtKol_Dush.Text 'Количество абонентов
        grdResult.Rows(2).Cells(Y).Value = txtOb_Dush.Text 'Общий расход
        ' Row 3 is the total flow minus the hot flow, for example 10 - 4 = 6.
        grdResult.Rows(3).Cells(Y).Value = CDbl(txtOb_Dush.Text) - CDbl(txtGor_Dush.Text)
        grdResult.Rows(4).Cells(Y).Value = txtGor_Dush.Text 'Горячий расход
        grdResult.Rows(5).Cells(Y).Value = txtPrib_Dush.Text 'Приборов
        grdResult.Rows(6).Cells(Y).Value = txtPrib_Chas_Dush.Text
        grdResult.Rows(7).Cells(Y).Value = txt_Ob_Sut_Dush.Text 'Общий расход в сутки
        grdResult.Rows(8).Cells(Y).Value = CDbl(txt_Ob_Sut_Dush.Text) - CDbl(txt_Gor_Sut_Dush.Text)
        grdResult.Rows(9).Cells(Y).Value = txt_Gor_Sut_Dush.Text 'Горячий расход в сутки
        ' Row 10 is (total - hot) * subscribers / (devices * 3600), rounded to 3 places. With
        ' total 10, hot 4, subscribers 100 and devices 20: 6 * 100 / 72000 = 0.00833, stored as
        ' "0.008".
        grdResult.Rows(10).Cells(Y).Value = FormatNumber((CDbl(txtOb_Dush.Text) - CDbl(txtGor_Dush.Text)) * CDbl(txtKol_Dush.Text) / (CDbl(txtPrib_Dush.Text) * 3600), 3)
        X = 0
        Do Until X = grdNP.RowCount
            ' Finds the first table row whose column 0 is greater than the computed value and
            ' takes column 1 of the row before it, so grdNP must be sorted ascending by column 0.
            ' If no row is greater, row 11 is left empty.
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(10).Cells(Y).Value Then
                grdResult.Rows(11).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X += 1
        Loop
        ' Row 12 is 5 * devices * the coefficient found for row 10.
        grdResult.Rows(12).Cells(Y).Value = FormatNumber(5 * CDbl(txtPrib_Dush.Text) * grdResult.Rows(11).Cells(Y).Value, 3)
        ' Row 13 is 3600 * row 5 * row 10 / row 6 (devices times hourly figure), and its
        ' coefficient is looked up the same way into row 14.
        grdResult.Rows(13).Cells(Y).Value = FormatNumber(3600 * grdResult.Rows(5).Cells(Y).Value * grdResult.Rows(10).Cells(Y).Value / grdResult.Rows(6).Cells(Y).Value, 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(13).Cells(Y).Value Then
                grdResult.Rows(14).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X += 1
        Loop
        ' Row 15 is 0.005 * row 6 * the coefficient in row 14, rounded to 2 places.
        grdResult.Rows(15).Cells(Y).Value = FormatNumber(0.005 * grdResult.Rows(6).Cells(Y).Value * grdResult.Rows(14).Cells(Y).Value, 2)
        grdResult.Rows(17).Cells(Y).Value = FormatNumber(grdResult.Rows(1).Cells(Y).Value * grdResult.Rows(6).Cells(Y).Value / 1000, 2)
        grdResult.Rows(16).Cells(Y).Value = FormatNumber((grdResult.Rows(3).Cells(Y).Value * 0.75 * 2) / 1000, 2)
        grdResult.Rows(18).Cells(Y).Value = FormatNumber(grdResult.Rows(1).Cells(Y).Value * grdResult.Rows(2).Cells(Y).Value / 1000, 2)
        ' Rows 19 to 26 repeat the steps of rows 10 to 18, using only the hot flow instead of
        ' total minus hot.
        grdResult.Rows(19).Cells(Y).Value = FormatNumber(CDbl(txtGor_Dush.Text) * CDbl(txtKol_Dush.Text) / (CDbl(txtPrib_Dush.Text) * 3600), 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(19).Cells(Y).Value Then
                grdResult.Rows(20).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X += 1
        Loop
        grdResult.Rows(21).Cells(Y).Value = FormatNumber(5 * CDbl(txtPrib_Dush.Text) * grdResult.Rows(20).Cells(Y).Value, 3)
        grdResult.Rows(22).Cells(Y).Value = FormatNumber(3600 * grdResult.Rows(5).Cells(Y).Value * grdResult.Rows(19).Cells(Y).Value / grdResult.Rows(6).Cells(Y).Value, 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(22).Cells(Y).Value Then
                grdResult.Rows(23).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X += 1
        Loop
        grdResult.Rows(24).Cells(Y).Value = FormatNumber(0.005 * grdResult.Rows(6).Cells(Y).Value * grdResult.Rows(23).Cells(Y).Value, 2)
        grdResult.Rows(26).Cells(Y).Value = FormatNumber(grdResult.Rows(1).Cells(Y).Value * grdResult.Rows(4).Cells(Y).Value / 1000, 2)
        grdResult.Rows(25).Cells(Y).Value = FormatNumber((grdResult.Rows(4).Cells(Y).Value * 0.75 * 2) / 1000, 2)
        ' Row 27 turns row 24 into two heat figures: row 24 * 60 * 1000 in kcal/h and row 24 * 60
        ' * 1.163 in kW. For row 24 = 0.5 that gives 30 000 and 34.89. Row 28 does the same for
        ' row 25.
        grdResult.Rows(27).Cells(Y).Value = FormatNumber(grdResult.Rows(24).Cells(Y).Value * 60 * 1000, 0) & "кКал/час (" & FormatNumber(grdResult.Rows(24).Cells(Y).Value * 60 * 1.163, 2) & "кВт/час)"
        grdResult.Rows(28).Cells(Y).Value = FormatNumber(grdResult.Rows(25).Cells(Y).Value * 60 * 1000, 0) & "кКал/час (" & FormatNumber(grdResult.Rows(25).Cells(Y).Value * 60 * 1.163, 2) & "кВт/час)"
        grdResult.Rows(29).Cells(Y).Value = "24"
        grdResult.Rows(35).Cells(Y).Value = Label35.Text
        ' Under Resume Next, Err keeps the latest error raised anywhere above, so at most one
        ' message appears even when several cells failed.
        If Err.Number <> 0 Then MsgBox(Err.Description)


    End Sub
    ''' <summary>
    ''' Each of the three hover handlers gives the hovered group's table column 60 percent and the
    ''' other two 20 percent each, so the widths always add up to 100.
    ''' </summary>
    Private Sub grpDom_MouseHover(sender As Object, e As EventArgs) Handles grpDom.MouseHover
        tblMain.ColumnStyles(0).SizeType = SizeType.Percent
        tblMain.ColumnStyles(1).SizeType = SizeType.Percent
        tblMain.ColumnStyles(2).SizeType = SizeType.Percent
        tblMain.ColumnStyles(0).Width = 60
        tblMain.ColumnStyles(1).Width = 20
        tblMain.ColumnStyles(2).Width = 20
    End Sub
    Private Sub grpPit_MouseHover(sender As Object, e As EventArgs) Handles grpPit.MouseHover
        tblMain.ColumnStyles(0).SizeType = SizeType.Percent
        tblMain.ColumnStyles(1).SizeType = SizeType.Percent
        tblMain.ColumnStyles(2).SizeType = SizeType.Percent
        tblMain.ColumnStyles(0).Width = 20
        tblMain.ColumnStyles(1).Width = 60
        tblMain.ColumnStyles(2).Width = 20
    End Sub
    Private Sub grpDush_MouseHover(sender As Object, e As EventArgs) Handles grpDush.MouseHover
        tblMain.ColumnStyles(0).SizeType = SizeType.Percent
        tblMain.ColumnStyles(1).SizeType = SizeType.Percent
        tblMain.ColumnStyles(2).SizeType = SizeType.Percent
        tblMain.ColumnStyles(0).Width = 20
        tblMain.ColumnStyles(1).Width = 20
        tblMain.ColumnStyles(2).Width = 60
    End Sub

    ''' <summary>
    ''' colCount only goes up, so each added column gets a new "col" + number name even after
    ''' deletions. Adding the column raises ColumnAdded, which refreshes the buttons.
    ''' </summary>
    Private Sub AddCol()
        Dim newColumn As New DataGridViewTextBoxColumn
        newColumn.Name = "col" + CStr(colCount)
        newColumn.HeaderText = ""
        newColumn.ValueType = GetType(String)
        colCount += 1
        grdResult.Columns.Add(newColumn)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        AddCol()
    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Removes the column of the current cell only after a Yes answer; ColumnRemoved then
        ' re-runs btnView.
        If MsgBox("Желаете удалить выбранный вариант?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            grdResult.Columns.RemoveAt(grdResult.CurrentCell.ColumnIndex)
        End If
    End Sub

    Private Sub grdResult_ColumnAdded(sender As Object, e As DataGridViewColumnEventArgs) Handles grdResult.ColumnAdded
        btnView()
    End Sub

    Private Sub grdResult_ColumnRemoved(sender As Object, e As DataGridViewColumnEventArgs) Handles grdResult.ColumnRemoved
        btnView()
    End Sub

    Private Sub grdResult_SelectionChanged(sender As Object, e As EventArgs) Handles grdResult.SelectionChanged
        btnView()
    End Sub

    ''' <summary>
    ''' With one column, delete and both move buttons are disabled; with more, all are enabled and
    ''' then Right is turned off at the last column and Left at the first. With no columns the
    ''' buttons keep their previous state.
    ''' </summary>
    Private Sub btnView()
        If grdResult.Columns.Count > 0 Then
            If grdResult.Columns.Count = 1 Then
                btnDelete.Enabled = False
                btnLeft.Enabled = False
                btnRight.Enabled = False
            Else
                btnDelete.Enabled = True
                btnLeft.Enabled = True
                btnRight.Enabled = True
            End If
            If IsNothing(grdResult.CurrentCell) = False Then
                If grdResult.CurrentCell.ColumnIndex = grdResult.Columns.Count - 1 Then btnRight.Enabled = False
                If grdResult.CurrentCell.ColumnIndex = 0 Then btnLeft.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps the values in every row and the header text between the current column and the one to
    ''' its left; column names stay with their positions. Moving the current cell afterwards keeps
    ''' the selection on the moved variant.
    ''' </summary>
    Private Sub btnLeft_Click(sender As Object, e As EventArgs) Handles btnLeft.Click
        Dim temp As String
        For i As Integer = 0 To grdResult.Rows.Count - 1
            temp = grdResult.Rows(i).Cells(grdResult.CurrentCell.ColumnIndex - 1).Value
            grdResult.Rows(i).Cells(grdResult.CurrentCell.ColumnIndex - 1).Value = grdResult.Rows(i).Cells(grdResult.CurrentCell.ColumnIndex).Value
            grdResult.Rows(i).Cells(grdResult.CurrentCell.ColumnIndex).Value = temp
        Next
        temp = grdResult.Columns(grdResult.CurrentCell.ColumnIndex - 1).HeaderText
        grdResult.Columns(grdResult.CurrentCell.ColumnIndex - 1).HeaderText = grdResult.Columns(grdResult.CurrentCell.ColumnIndex).HeaderText
        grdResult.Columns(grdResult.CurrentCell.ColumnIndex).HeaderText = temp

        grdResult.CurrentCell = grdResult.Rows(grdResult.CurrentCell.RowIndex).Cells(grdResult.CurrentCell.ColumnIndex - 1)
        btnView()
    End Sub

    ''' <summary>
    ''' Mirror of btnLeft_Click toward the right; btnView keeps it disabled at the last column, so
    ''' the index + 1 column exists whenever it can be clicked.
    ''' </summary>
    Private Sub btnRight_Click(sender As Object, e As EventArgs) Handles btnRight.Click
        Dim temp As String
        For i As Integer = 0 To grdResult.Rows.Count - 1
            temp = grdResult.Rows(i).Cells(grdResult.CurrentCell.ColumnIndex + 1).Value
            grdResult.Rows(i).Cells(grdResult.CurrentCell.ColumnIndex + 1).Value = grdResult.Rows(i).Cells(grdResult.CurrentCell.ColumnIndex).Value
            grdResult.Rows(i).Cells(grdResult.CurrentCell.ColumnIndex).Value = temp
        Next
        temp = grdResult.Columns(grdResult.CurrentCell.ColumnIndex + 1).HeaderText
        grdResult.Columns(grdResult.CurrentCell.ColumnIndex + 1).HeaderText = grdResult.Columns(grdResult.CurrentCell.ColumnIndex).HeaderText
        grdResult.Columns(grdResult.CurrentCell.ColumnIndex).HeaderText = temp

        grdResult.CurrentCell = grdResult.Rows(grdResult.CurrentCell.RowIndex).Cells(grdResult.CurrentCell.ColumnIndex + 1)
        btnView()
    End Sub
End Class
End Namespace
