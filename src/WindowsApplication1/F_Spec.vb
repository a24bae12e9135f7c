' Edits a specification table in grdSpec and saves it to a semicolon-separated file or loads it
' from one. Rows can be typed in, copied from the database catalog shown in grdData, or loaded
' from a file. The catalog comes from the MySQL spec table through GetDataSpec, filtered by the
' sort value of the node chosen in tvMain. Double-clicking a catalog row copies its name,
' standard, unit and mass into spec columns 1, 2, 3 and 6, and KodES then derives column 4 from
' the unit. Column 5 takes arithmetic that is evaluated when the edit ends; the typed text is kept
' in the cell Tag so it can be edited again. The row loops that insert, renumber and save rows
' share the counter X and stop before the grid's last row.
Imports MySql.Data.MySqlClient
Namespace WindowsApplication1
Partial Public Class F_Spec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loop counter shared by the row-insert, renumber, move, save and load routines, so none of
    ''' them may call another while its own loop is running.
    ''' </summary>
    Private X As Integer
    ''' <summary>
    ''' These are untyped Object fields: FirstValue and SecondValue hold the column 5 text before
    ''' and after evaluation, and InputVal holds the row count typed in conMass.
    ''' </summary>
    Private FirstValue, SecondValue, InputVal
    ''' <summary>
    ''' Copied into F_Main.txtEdit each time the form is activated.
    ''' </summary>
    Public strData As String
    ''' <summary>
    ''' Scratch text used for swapping cells in btnUp_Click and btnDown_Click and for building the
    ''' file contents in Save_spec; it is cleared after saving.
    ''' </summary>
    Private strText As String
    ''' <summary>
    ''' An empty value means no file has been chosen yet, so Save_spec asks for one; Open_spec also
    ''' sets it.
    ''' </summary>
    Public FileName As String
    ''' <summary>
    ''' Feeds lblImgConv in frmSpec_Load, after GetDataImg has run.
    ''' </summary>
    Private ReadOnly ImgDataBindingSource As BindingSource
    ''' <summary>
    ''' Holds the catalog table for grdData and lblImgSpec; GetDataSpec swaps a fresh table into it
    ''' on each query.
    ''' </summary>
    Private DataBindingSource As BindingSource
    Private DataAdapter As MySqlDataAdapter
    ''' <summary>
    ''' Dy1DataBindingSource and Dy2DataBindingSource feed the mass boxes txtV1 and txtV2 and the
    ''' labels lblDy1 and lblDy2.
    ''' </summary>
    Private ReadOnly Dy1DataBindingSource As BindingSource
    Private ReadOnly Dy2DataBindingSource As BindingSource

    Private Sub grdSpec_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdSpec.CellEndEdit
        ' A change to the unit in column 3 recomputes the code in column 4 right away.
        If grdSpec.CurrentCell.ColumnIndex = 3 Then KodES()
        If grdSpec.CurrentCell.ColumnIndex = 5 Then
            ' Commas become dots because VBScript reads only the dot as a decimal separator. For
            ' example, "=2,5*4" becomes "=2.5*4".
            grdSpec.CurrentCell.Value = Replace(grdSpec.CurrentCell.Value, ",", ".")
            ' If the text starts with "=", every "=" in it is removed, not only the first one, so
            ' "=2.5*4" becomes "2.5*4".
            If Strings.Left(grdSpec.CurrentCell.Value, 1) = "=" Then grdSpec.CurrentCell.Value = grdSpec.CurrentCell.Value.Replace(Strings.Left(grdSpec.CurrentCell.Value, 1), "")
            Dim V8
            V8 = CreateObject("MSScriptControl.ScriptControl")
            V8.Language = "VBScript"
            FirstValue = grdSpec.CurrentCell.Value
            ' The expression text is stored in the Tag before evaluation, so CellBeginEdit can
            ' show it again the next time the cell is edited.
            grdSpec.CurrentCell.Tag = FirstValue
            For Each VV As DataGridViewRow In grdSpec.Rows
                Try
                    ' Eval of "2.5*4" gives 10, and Val turns that into the number 10. The loop
                    ' repeats this once per grid row, and after the first pass the cell holds a
                    ' plain number, so each later pass gives the same value. If the text cannot be
                    ' evaluated, the cell keeps its text and the loop ends.
                    grdSpec.CurrentCell.Value = Val(V8.Eval(grdSpec.CurrentCell.Value))
                    SecondValue = grdSpec.CurrentCell.Value
                Catch ex As Exception
                    FirstValue = Nothing
                    Exit For
                End Try
            Next
        End If
        ChVl1(sender.CurrentCell)
        ' The row goes back to a regular font after editing; the replaced Font is disposed because
        ' each edit creates a new one.
        Dim oldFont As Font = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).DefaultCellStyle.Font
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).DefaultCellStyle.Font = New Font(Font, FontStyle.Regular)
        If oldFont IsNot Nothing Then oldFont.Dispose()
    End Sub

    Private Sub grdSpec_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles grdSpec.CellBeginEdit
        If grdSpec.CurrentCell.ColumnIndex = 5 Then
            ' Only Tags longer than two characters bring the stored expression back. "2.5*4" is
            ' restored, but a plain "12" is not, and the cell keeps its evaluated value.
            If Len(grdSpec.CurrentCell.Tag) > 2 Then grdSpec.CurrentCell.Value = grdSpec.CurrentCell.Tag
        End If
        ChVl(sender.Item(e.ColumnIndex, e.RowIndex))
        Dim oldFont As Font = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).DefaultCellStyle.Font
        ' The row being edited is shown in bold until CellEndEdit sets it back to regular.
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).DefaultCellStyle.Font = New Font(Font, FontStyle.Bold)
        If oldFont IsNot Nothing Then oldFont.Dispose()
    End Sub

    Private Sub KodES()
        ' Maps the unit text in column 3 of the current row to a fixed code in column 4. Any unit
        ' not listed leaves column 4 unchanged.
        Select Case grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value
            Case "м."
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "ОО6"
            Case "м2"
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "О55"
            Case "м3"
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "113"
            Case "кг"
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "166"
            Case "шт."
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "796"
            Case "компл."
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "839"
        End Select
    End Sub

    Private Sub grdSpec_Resize(sender As Object, e As EventArgs) Handles grdSpec.Resize
        ' The seven columns take 96% of the grid width, minus 50 pixels from the name column. At a
        ' width of 1000 this gives 50, 500, 160, 50, 50, 50 and 50, which is 910 pixels in total.
        grdSpec.Columns(0).Width = grdSpec.Width * 0.05
        grdSpec.Columns(1).Width = grdSpec.Width * 0.55 - 50
        grdSpec.Columns(2).Width = grdSpec.Width * 0.16
        grdSpec.Columns(3).Width = grdSpec.Width * 0.05
        grdSpec.Columns(4).Width = grdSpec.Width * 0.05
        grdSpec.Columns(5).Width = grdSpec.Width * 0.05
        grdSpec.Columns(6).Width = grdSpec.Width * 0.05
    End Sub

    Private Sub grdData_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdData.CellDoubleClick
        Try
            ' An unset name cell compares equal to "", so an empty target row is filled without
            ' asking; a filled one is overwritten only if the user confirms.
            If grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(1).Value <> "" Then
                If MsgBox("Заменить?", vbYesNo + vbQuestion, "В ячейке есть данные.") = vbYes Then
                    grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(1).Value() = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value
                    grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(2).Value() = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value
                    grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(3).Value() = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value
                    grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(6).Value() = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value
                End If
            Else
                ' On the last row the grid has no real row to write into yet, so a blank row is
                ' inserted at that index and the current cell is moved back onto it.
                If grdSpec.CurrentCell.RowIndex = grdSpec.RowCount - 1 Then
                    grdSpec.Rows.Insert(grdSpec.CurrentCell.RowIndex)
                    grdSpec.CurrentCell = grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex - 1).Cells(grdSpec.CurrentCell.ColumnIndex)
                End If
                grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(1).Value() = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value
                grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(2).Value() = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value
                grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(3).Value() = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value
                grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(6).Value() = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value
            End If
            ' A blank quantity becomes "0" whether or not the user agreed to replace the row.
            If grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(5).Value = "" Then grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(5).Value = "0"
            KodES()
            ' Moving down prepares the next catalog pick. On the last row this throws, and the
            ' empty Catch ignores it, as it does for any other failure in this handler.
            grdSpec.CurrentCell = grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex + 1).Cells(grdSpec.CurrentCell.ColumnIndex)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub grdSpec_SelectionChanged(sender As Object, e As EventArgs) Handles grdSpec.SelectionChanged
        ' Refreshes the move-up and move-down menu items for the new position before the name is
        ' parsed.
        rbtnVisible()
        Try
            If grdSpec.CurrentCell.ColumnIndex = 1 Then
                ' The sizes are read only when column 1 is current, from the text after "мм ". For
                ' example, "мм 57х45-3х2.5" fills 57 and 45 into the two Dy boxes and 3 and 2.5
                ' into the two d boxes. Cyrillic "х" is accepted in place of Latin "x".
                Dim first As String() = Split(grdSpec.Rows.Item(grdSpec.CurrentCell.RowIndex).Cells(1).Value, "мм ")
                If first.Length = 2 Then
                    ' A name missing the dash or an "x" throws here or below. The Catch then
                    ' clears the boxes.
                    Dim Article() As String = Split(first(1), "-")
                    Dim FromTo As String = Article(0)
                    FromTo = Replace(FromTo, "х", "x")
                    Dim Profile As String = Article(1)
                    Profile = Replace(Profile, "х", "x")
                    Dim FromSplit() As String = Split(FromTo, "x")
                    txtDy1.Text = FromSplit(0)
                    txtDy2.Text = FromSplit(1)
                    Dim ProfileSplit() As String = Split(Profile, "x")
                    txtd1.Text = ProfileSplit(0)
                    txtd2.Text = ProfileSplit(1)
                Else
                    Clear_Sizes()
                End If
            End If
        Catch ex As Exception
            Clear_Sizes()
        End Try
    End Sub

    Private Sub Clear_Sizes()
        ' Also clears txtV1 and txtV2, which are bound to the Dy binding sources.
        txtDy1.Text = ""
        txtDy2.Text = ""
        txtd1.Text = ""
        txtd2.Text = ""
        txtV1.Text = ""
        txtV2.Text = ""
    End Sub

    Private Sub frmSpec_Activated(sender As Object, e As EventArgs)
        ' Tells the main form that this specification window is active and stores the form's Name
        ' in the radio button's Tag. F_Spec_FormClosing undoes both.
        F_Main.txtEdit = strData
        F_Main.rbtnSpec.Checked = True
        F_Main.rbtnSpec.Tag = Name
    End Sub

    Private Sub F_Spec_FormClosing(sender As Object, e As FormClosingEventArgs)
        F_Main.rbtnSpec.Checked = False
        F_Main.rbtnSpec.Tag = ""
    End Sub

    Private Sub contInsU_Click(sender As Object, e As EventArgs) Handles contInsU.Click
        If grdSpec.SelectedCells.Count > 0 Then
            ' The blank row goes above the current one. Renumbering then calls Nomer_Stroki for
            ' every row index except the last.
            grdSpec.Rows.Insert(grdSpec.CurrentCell.RowIndex)
            X = 0
            While X <> grdSpec.RowCount - 1
                Nomer_Stroki(X)
                X += 1
            End While
        End If
    End Sub

    Private Sub contInsL_Click(sender As Object, e As EventArgs) Handles contInsL.Click
        If grdSpec.SelectedCells.Count > 0 Then
            ' Same as contInsU_Click, except the blank row goes below the current one.
            grdSpec.Rows.Insert(grdSpec.CurrentCell.RowIndex + 1)
            X = 0
            While X <> grdSpec.RowCount - 1
                Nomer_Stroki(X)
                X += 1
            End While
        End If
    End Sub

    Private Sub conANom_Click(sender As Object, e As EventArgs) Handles conANom.Click
        Try
            ' Numbers the rows after the current one by counting up from its column 0 value. For
            ' example, "5" gives the following rows 6, 7 and so on, stopping before the last row.
            ' A value that is not a number throws, and the handler shows the message and HResult.
            If grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(0).Value <> "" Then
                X = grdSpec.CurrentCell.RowIndex + 1
                While X <> grdSpec.RowCount - 1
                    grdSpec.Rows(X).Cells(0).Value = grdSpec.Rows(X - 1).Cells(0).Value + 1
                    X += 1
                End While
            End If
        Catch ex As Exception
            MsgBox(ex.Message + vbNewLine + CStr(ex.HResult))
        End Try
    End Sub

    Private Sub conMass_Click(sender As Object, e As EventArgs) Handles conMass.Click
        InputVal = InputBox("Укажите количество строк.", "Добавить строки")
        ' Cancelling the InputBox returns "", which is not numeric, so nothing is inserted. A
        ' fractional count such as 2.5 inserts three rows, because the loop runs at 2.5, 1.5 and
        ' 0.5.
        If IsNumeric(InputVal) Then
            While InputVal > 0
                If grdSpec.SelectedCells.Count = 0 Then
                    grdSpec.Rows.Insert(0)
                Else
                    grdSpec.Rows.Insert(grdSpec.CurrentCell.RowIndex)
                End If
                InputVal -= 1
            End While
            X = 0
            While X <> grdSpec.RowCount - 1
                Nomer_Stroki(X)
                X += 1
            End While
        End If
        InputVal = Nothing
    End Sub

    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles conUp.Click
        X = 1
        strText = ""
        ' Swaps columns 1 onward, values and Tags, with the row above, so stored column 5
        ' expressions move with their rows. Column 0, the number, stays where it is. rbtnVisible
        ' disables this item on row 0, which keeps the index from reaching -1.
        While X <> grdSpec.ColumnCount
            strText = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Value
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Value = grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(X).Value
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(X).Value = strText
            Dim tagValue As Object = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Tag
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Tag = grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(X).Tag
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(X).Tag = tagValue
            X += 1
        End While
        grdSpec.CurrentCell = grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(grdSpec.CurrentCell.ColumnIndex)
        rbtnVisible()
    End Sub

    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles conDown.Click
        X = 1
        strText = ""
        ' The mirror of btnUp_Click: swaps with the row below. rbtnVisible disables the item on
        ' the last row.
        While X <> grdSpec.ColumnCount
            strText = grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(X).Value
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(X).Value = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Value
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Value = strText
            Dim tagValue As Object = grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(X).Tag
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(X).Tag = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Tag
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Tag = tagValue
            X += 1
        End While
        grdSpec.CurrentCell = grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(grdSpec.CurrentCell.ColumnIndex)
        rbtnVisible()
    End Sub

    Private Sub rbtnVisible()
        ' The empty Catch covers the case where there is no current cell.
        Try
            If grdSpec.CurrentCell.RowIndex = 0 Then
                conUp.Enabled = False
            Else
                conUp.Enabled = True
            End If
            If grdSpec.CurrentCell.RowIndex = grdSpec.RowCount - 1 Then
                conDown.Enabled = False
            Else
                conDown.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Save_spec()
        ' When no file is known, a dialog asks for one. If it is cancelled, FileName stays empty,
        ' nothing is written, and WriteResentFile is still called.
        If FileName = "" Then
            Dim save As New SaveFileDialog
            save.Filter = "Табличные данные (*.csv)|*.csv"
            If save.ShowDialog(Me) = DialogResult.OK Then
                FileName = save.FileName
            End If
        End If
        If FileName <> "" Then
            X = 0
            strText = ""
            ' Writes seven fields per row, separated by semicolons, with a space after the first
            ' one, for every row except the last. Text is written in the system default encoding,
            ' and any existing file is overwritten.
            While X <> (grdSpec.RowCount - 1)
                strText &= grdSpec.Rows(X).Cells(0).Value
                strText &= "; " & grdSpec.Rows(X).Cells(1).Value
                strText &= ";" & grdSpec.Rows(X).Cells(2).Value
                strText &= ";" & grdSpec.Rows(X).Cells(3).Value
                strText &= ";" & grdSpec.Rows(X).Cells(4).Value
                strText &= ";" & grdSpec.Rows(X).Cells(5).Value
                strText &= ";" & grdSpec.Rows(X).Cells(6).Value & vbNewLine
                X += 1
            End While
            My.Computer.FileSystem.WriteAllText(FileName, strText, False, System.Text.Encoding.Default)
            strText = ""
        End If
        F_Main.WriteResentFile(FileName)
    End Sub

    Public Sub Open_spec(ByVal DB As Boolean)
        If DB Then
            ' With DB set, the path is taken from the recent-files list on the main form instead
            ' of a dialog. Cancelling the dialog returns before the grid is touched.
            FileName = F_Main.cmbResentFile.SelectedValue
        Else
            Dim load As New OpenFileDialog
            load.Filter = "Табличные данные (*.csv)|*.csv"
            If load.ShowDialog(Me) = DialogResult.OK Then
                FileName = load.FileName
            Else
                Exit Sub
            End If
        End If
        grdSpec.Rows.Clear()
        ' The add-new row is switched off while loading, so that RowCount - 1 always points to the
        ' row that Rows.Add just appended. It is switched back on after the file is read.
        grdSpec.AllowUserToAddRows = False
        While grdSpec.RowCount <> 0
            grdSpec.Rows.Clear()
        End While
        Using MyReader = New FileIO.TextFieldParser(FileName, System.Text.Encoding.Default)
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(";")
            Dim iter As String
            While Not MyReader.EndOfData
                Try
                    Dim currentRow As String()
                    currentRow = MyReader.ReadFields
                    X = 0
                    ' Field 0 starts a new row, and fields 1 to 6 fill the matching columns. After
                    ' field 6, X restarts at 1, so an eighth field would overwrite column 1 of the
                    ' same row. A line with fewer fields leaves the remaining cells empty.
                    For Each iter In currentRow
                        Select Case X
                            Case 0
                                grdSpec.Rows.Add()
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = iter
                            Case 1
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = iter
                            Case 2
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = iter
                            Case 3
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = iter
                            Case 4
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = iter
                            Case 5
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = iter
                            Case 6
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = iter
                                X = 0
                        End Select
                        X += 1
                        ' Lets the window repaint and respond while a long file is loaded.
                        My.Application.DoEvents()
                    Next
                Catch ex As FileIO.MalformedLineException
                    ' A line the parser cannot split is reported and skipped, and loading
                    ' continues with the next line.
                    MsgBox("Line " & ex.LineNumber & " is not valid and will be skipped.")
                End Try
            End While
        End Using
        grdSpec.AllowUserToAddRows = True
        DB = False
        F_Main.WriteResentFile(FileName)
    End Sub

    Public Shared Sub SetDoubleBuffered(control As Control)
        ' DoubleBuffered is a protected member of Control, so it is set through reflection to
        ' reduce flicker when the grids redraw.
        GetType(Control).InvokeMember("DoubleBuffered",
            Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.SetProperty,
            Nothing, control, New Object() {True})
    End Sub

    Private Sub frmSpec_Load(sender As Object, e As EventArgs)
        SetDoubleBuffered(grdSpec)
        SetDoubleBuffered(grdData)
        ' Initially shows the catalog entries whose sort is 1. Choosing a node in tvMain later
        ' replaces this table.
        GetDataSpec("SELECT * FROM spec WHERE sort=1")
        grdData.DataSource = DataBindingSource
        lblImgSpec.DataBindings.Add(New Binding("Text", DataBindingSource, "img", True))
        GetDataImg("SELECT * FROM Image WHERE Ind=5")
        lblImgConv.DataBindings.Add(New Binding("Text", ImgDataBindingSource, "img", True))
        ' These column indexes assume the spec table returns at least seven columns in this order.
        ' grdData_CellContentDoubleClick copies from columns 2, 3, 4 and 5.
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
        ' Binds the Dy1 and Dy2 mass boxes and labels to the Massa and Naimen columns of their own
        ' query results.
        GetDataDy1("SELECT Naimen, Massa FROM spec WHERE Naimen LIKE 'TRex'")
        txtV1.DataBindings.Add(New Binding("Text", Dy1DataBindingSource, "Massa", True))
        lblDy1.DataBindings.Add(New Binding("Text", Dy1DataBindingSource, "Naimen", True))
        GetDataDy2("SELECT Naimen, Massa FROM spec WHERE Naimen LIKE 'TRex'")
        txtV2.DataBindings.Add(New Binding("Text", Dy2DataBindingSource, "Massa", True))
        lblDy2.DataBindings.Add(New Binding("Text", Dy2DataBindingSource, "Naimen", True))
    End Sub

    Private Sub GetDataSpec(ByVal selectCommand As String, Optional ByVal sortValue As Object = Nothing)
        Try
            ' Each call creates a new adapter. The @sort parameter is added only when a value is
            ' passed, so queries without a placeholder work unchanged.
            DataAdapter = New MySqlDataAdapter(selectCommand, F_Main.ConnectStr)
            If sortValue IsNot Nothing Then DataAdapter.SelectCommand.Parameters.AddWithValue("@sort", sortValue)
            ' The command builder gives DataAdapter insert, update and delete commands built from
            ' the SELECT.
            Dim commandBuilder As New MySqlCommandBuilder(DataAdapter)
            Dim reserve As New DataTable With {
                        .Locale = System.Globalization.CultureInfo.InvariantCulture
                    }
            DataAdapter.Fill(reserve)
            ' Replacing the source table refreshes grdData and the labels bound to
            ' DataBindingSource. Only MySqlException is caught here; other errors reach the
            ' caller.
            DataBindingSource.DataSource = reserve
        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub tvMain_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvMain.AfterSelect
        ' The node Tag is used as the sort value. Nodes whose Tag is empty or not greater than 0
        ' load nothing.
        If tvMain.SelectedNode.Tag > 0 Then
            ' Repaints the tree before the query runs, so the new selection is visible during the
            ' wait.
            tvMain.Update()
            GetDataSpec("SELECT * FROM spec WHERE Sort = @sort", tvMain.SelectedNode.Tag)
        End If
    End Sub

    Private Sub XBCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XBCToolStripMenuItem.Click
        ' This and the four handlers below write a fixed heading into the current cell, whatever
        ' its column, replacing its content. The headings are cold water supply, hot water supply,
        ' sewerage, existing sewerage and existing water main.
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

End Class
End Namespace
