' Loads catalogue rows from MySQL into grdData, filtered by the numeric Tag of the node selected
' in tvMain, and rebuilds a drop-down menu with one item per loaded row. The img column of the
' current catalogue row is bound to lblImgSpec; when that text changes, an Image row is queried,
' and its img text, bound to lblImgConv, is turned into the picture in picImage by Base64ToImage.
' Other handlers write fixed texts into grdSpec cells, delete selected rows and renumber row
' headers. The Load handler must run first, because it creates the bindings that the tree, label
' and menu handlers depend on.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports SpecPomosch.F_Main

Namespace SpecPomosch
Partial Public Class F_Spec
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkView As System.Windows.Forms.CheckBox
    Friend WithEvents mnuAddValue As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Shared by grdData and lblImgSpec, so when GetDataSpec swaps its DataSource, both show the
    ''' new rows without being rebound.
    ''' </summary>
    Private DataBindingSource As New BindingSource
    ''' <summary>
    ''' Replaced on every GetDataSpec call, so it always belongs to the last query run.
    ''' </summary>
    Private DataAdapter As MySqlDataAdapter

    Private Sub frmSpec_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadRecentFiles()

        'Устранение эффекта сканирования ДИ при перерисовке
        'ЭТУ СТРОЧКУ НЕ УБИРАТЬ !!!
        SetDoubleBuffered(grdSpec)
        SetDoubleBuffered(grdData)

        ' Shows the rows with sort=1 before any tree node is chosen.
        GetDataSpec("SELECT * FROM spec WHERE sort=1")
        grdData.DataSource = DataBindingSource

        ' Follows the current row, so moving through grdData changes this label's text and fires
        ' lblImgSpec_TextChanged.
        lblImgSpec.DataBindings.Add(New Binding("Text", DataBindingSource, "img", True))

        GetDataImg("SELECT * FROM Image WHERE Ind=5")
        lblImgConv.DataBindings.Add(New Binding("Text", ImgDataBindingSource, "img", True))

        ' The columns exist only after DataSource is assigned, and these indexes depend on the
        ' column order returned by SELECT * from spec.
        grdData.Columns(0).HeaderText = "Ключ"
        grdData.Columns(0).Visible = False
        grdData.Columns(1).HeaderText = "Сокр."
        grdData.Columns(1).Visible = False
        grdData.Columns(2).HeaderText = "Наименование"
        grdData.Columns(2).Width = 600
        grdData.Columns(3).HeaderText = "ГОСТ"
        grdData.Columns(3).Width = 125
        grdData.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grdData.Columns(4).HeaderText = "Масса"
        grdData.Columns(4).Width = 100
        grdData.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grdData.Columns(5).HeaderText = "Ед. изм."
        grdData.Columns(5).Width = 100
        grdData.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grdData.Columns(6).Visible = False

        F_Main.rbtnSpec.Checked = True


        ' Both sources use the same query, so the two text and label pairs start out showing the
        ' same row.
        GetDataDy1("SELECT Naimen, Massa FROM spec WHERE Naimen LIKE 'TRex'")
        txtV1.DataBindings.Add(New Binding("Text", Dy1DataBindingSource, "Massa", True))
        lblDy1.DataBindings.Add(New Binding("Text", Dy1DataBindingSource, "Naimen", True))
        GetDataDy2("SELECT Naimen, Massa FROM spec WHERE Naimen LIKE 'TRex'")
        txtV2.DataBindings.Add(New Binding("Text", Dy2DataBindingSource, "Massa", True))
        lblDy2.DataBindings.Add(New Binding("Text", Dy2DataBindingSource, "Naimen", True))

        ' The left panel starts out collapsed or shown to match chkView.
        splMain.Panel1Collapsed = chkView.Checked

    End Sub

    Private Sub GetDataSpec(selectCommand As String, Optional sortValue As String = Nothing)
        Try
            DataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            If sortValue IsNot Nothing Then DataAdapter.SelectCommand.Parameters.AddWithValue("@sort", sortValue)

            ' Создаем командный построитель
            Dim commandBuilder As New MySqlCommandBuilder(DataAdapter)
            Dim dtb As New DataTable
            dtb.Locale = Globalization.CultureInfo.InvariantCulture

            ' Обновляем таблицу
            DataAdapter.Fill(dtb)
            DataBindingSource.DataSource = dtb
        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub tvMain_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvMain.AfterSelect

        ' Val turns a non-numeric Tag into 0, so such nodes keep the data already shown. For
        ' example, Tag "12" runs the query with Sort = 12.
        If Val(tvMain.SelectedNode.Tag) > 0 Then
            tvMain.Update()
            GetDataSpec("SELECT * FROM spec WHERE Sort = @sort", CStr(tvMain.SelectedNode.Tag))
        End If

        ' Old items are dropped each time, so the menu always lists the rows of the grid as it is
        ' now.
        mnuAddValue.DropDownItems.Clear()

        For I = 0 To grdData.Rows.Count - 1
            ' Row 0 becomes item "mnu1" with Tag 0. The Tag keeps the zero-based row index that
            ' mnuItem_Click uses.
            Dim mnuA_Spec As New ToolStripMenuItem("mnu" & I + 1)
            mnuA_Spec.Text = grdData.Rows(I).Cells(2).Value
            mnuA_Spec.Name = "mnu" & I + 1
            mnuA_Spec.Tag = I
            AddHandler mnuA_Spec.Click, AddressOf mnuItem_Click
            mnuAddValue.DropDownItems.Add(mnuA_Spec)
        Next I
    End Sub

    Private Sub mnuItem_Click(ByVal sender As Object, _
     ByVal e As EventArgs)
        ' Get the ToolStripMenuItem object in question.
        Dim mnuMySpec As ToolStripMenuItem = _
         CType(sender, ToolStripMenuItem)

        ' The saved row index points at the right row only while grdData keeps the row order it
        ' had when the menu was built. The double-click handler is called with column 2 and that
        ' row, as if the user had double-clicked the name cell.
        grdData.CurrentCell = grdData.Rows(CInt(mnuMySpec.Tag)).Cells(2)
        Dim arg As New DataGridViewCellEventArgs(2, CInt(mnuMySpec.Tag))
        grdData_CellContentDoubleClick(grdData, arg)
        Text = mnuMySpec.Name
    End Sub

    Private Sub XBCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XBCToolStripMenuItem.Click
        ' Writes into whichever column of grdSpec holds the current cell.
        grdSpec.CurrentCell.Value = "Холодное водоснабжение"
    End Sub
    Private Sub ГВСToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ГВСToolStripMenuItem.Click
        grdSpec.CurrentCell.Value = "Горячее водоснабжение"
    End Sub
    Private Sub КToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles КToolStripMenuItem.Click
        grdSpec.CurrentCell.Value = "Канализация"
    End Sub

    Private Sub КСToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles КСToolStripMenuItem.Click
        grdSpec.CurrentCell.Value = "Канализация существующая"
    End Sub

    Private Sub ВСToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ВСToolStripMenuItem.Click
        grdSpec.CurrentCell.Value = "Водопровод существующий"

    End Sub

    Private Sub tsVK_Click(sender As Object, e As EventArgs) Handles tsVK.Click
        ' Fills columns 1 to 4 of the current row and leaves column 0 unchanged.
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(1).Value =
            "Водопроводный колодец Ду=___мм, Нр=___мм"
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(2).Value = "ТП 901-09-11.84"
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value = "компл."
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "839"

    End Sub

    Private Sub tsKK_Click(sender As Object, e As EventArgs) Handles tsKK.Click
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(1).Value =
            "Канализационный колодец Ду=___мм, Нр=___мм"
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(2).Value = "ТП 902-09-22.84"
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value = "компл."
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "839"

    End Sub

    Private Sub ClearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearToolStripMenuItem.Click
        Clear_Cell(grdSpec)
    End Sub

    Private Sub mnuCopy_Click(sender As Object, e As EventArgs) Handles mnuCopy.Click
        Copy_Cell(grdSpec)
    End Sub

    Private Sub mnuPaste_Click(sender As Object, e As EventArgs) Handles mnuPaste.Click
        Paste_Cell(grdSpec)
    End Sub

    Private Sub Col_Delete_Click(ByVal sender As Object,
                                         ByVal e As EventArgs) Handles Col_Delete.Click
        Try

            ' Removes the first selected row until nothing is left selected. The new-row
            ' placeholder cannot be removed, so it is only deselected, which still lets the loop
            ' end.
            While Not grdSpec.SelectedRows.Count = 0
                If grdSpec.SelectedRows(0).IsNewRow Then
                    grdSpec.SelectedRows(0).Selected = False
                Else
                    grdSpec.Rows.Remove(grdSpec.Rows(grdSpec.SelectedRows(0).Index))
                End If
            End While
            X = 0
            ' Renumbers rows 0 to RowCount-2 and skips the last one. For example, with RowCount 5,
            ' rows 0 to 3 get headers 1 to 4.
            Do Until X = grdSpec.RowCount - 1
                Nomer_Stroki(X)
                X += 1
            Loop
        Catch ex As Exception
            MsgBox(Err.Number & " - Spec" & vbCrLf & Err.Description)
        End Try
    End Sub

    Private Sub mnuCut_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub grdData_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles grdData.RowsAdded
        X = 0
        ' Numbers every row again after each addition, including the last row.
        Do Until X = grdData.RowCount
            grdData.Rows(X).HeaderCell.Value = Str(X + 1)
            X = X + 1
        Loop
    End Sub


    Private Sub chkOpenTree_CheckedChanged(sender As Object, e As EventArgs) Handles chkOpenTree.CheckedChanged
        If chkOpenTree.Checked Then
            tvMain.ExpandAll()
        Else
            tvMain.CollapseAll()
        End If
    End Sub

    Private Sub grdSpec_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles grdSpec.RowsAdded
        ' Errors here are ignored, and only the row holding the current cell is numbered, not the
        ' rows that were just added.
        On Error Resume Next
        If IsNothing(grdSpec.CurrentCell) Then Exit Sub
        Nomer_Stroki(grdSpec.CurrentCell.RowIndex)
    End Sub

    Private Sub Nomer_Stroki(numb As Integer)
        ' Str puts a leading space before positive numbers, so row 0 gets the header " 1".
        grdSpec.Rows(numb).HeaderCell.Value = Str(numb + 1)
    End Sub

    Private Sub lblImgSpec_TextChanged(sender As Object, e As EventArgs) Handles lblImgSpec.TextChanged
        Dim imgInd As Long
        ' Empty or non-numeric text leaves the picture unchanged. For example, " 7 " queries
        ' ind=7.
        If Not Long.TryParse(Trim(lblImgSpec.Text), imgInd) Then Exit Sub
        GetDataImg("SELECT * FROM Image WHERE ind=" & imgInd)
    End Sub

    Private Sub lblImgConv_TextChanged(sender As Object, e As EventArgs) Handles lblImgConv.TextChanged
        ' Texts of 10 characters or fewer are ignored. The old image is disposed only after the
        ' new one is assigned, so picImage never holds a disposed image.
        If Len(Trim(lblImgConv.Text)) > 10 Then
            Dim oldImage As System.Drawing.Image = picImage.Image
            picImage.Image = Base64ToImage(lblImgConv.Text)
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If
    End Sub
End Class
End Namespace
