' Drives a worksheet grid, grdData, whose rows are filled from the MySQL table TEO. Distinct Tip
' values feed cmbTip, and choosing a Tip reloads the matching TEO rows into one binding source
' shared by lstNaimen and grdNaimen. Double-clicking the list copies the selected record into the
' current worksheet row. Ending an edit in column 3 writes column 3 times column 4 into column 5,
' and every end of edit reruns Summ_Teo so each "Итог" row holds the sum of column 5 above it.
' Column 0 holds a row type that grdData_CellValidated turns into row styling, and context-menu
' handlers insert, move, delete, renumber or stamp template rows.
Imports MySql.Data.MySqlClient
Imports System.Globalization

Namespace WindowsApplication1
Public Class F_TEO
    ''' <summary>
    ''' X is one counter shared by Summ_Teo and every renumbering and swapping loop, so each of
    ''' those methods resets it to its own start value before looping.
    ''' </summary>
    Dim X As Integer = 0               'переменная цикла перебора по колонкам грида
    Dim Y As Integer = 0               'переменная инктемента по строкам грида
    Dim strText As String = ""
    ''' <summary>
    ''' InputVal is untyped, so it can hold the InputBox string and then be compared and decremented
    ''' as a number in conMass_Click.
    ''' </summary>
    Dim InputVal                       'Результат ввода на входе
    Dim Perebor As Integer             'величина условного перебора для замены слов в приведении
    Dim rndVal As New Random           'для рандомизированной величины
    Dim rndInt As Integer              'округленная величина рандома
    Dim Xbuf As Integer = 0            'запоминание X
    Dim Ybuf As Integer = 0            'запоминание Y
    ''' <summary>
    ''' Running total of column 5 since the last "Итог" row; only Summ_Teo reads and writes it.
    ''' </summary>
    Dim Sum_Value As Integer = 0       'Сумма, суммарная величина или количество

    ''' <summary>
    ''' The binding sources live as long as the form, while the adapters behind them are replaced on
    ''' every reload, so controls bound once in F_TEO_Load see each new table without being rebound.
    ''' </summary>
    Private ReadOnly TipDataBindingSource As New BindingSource()
    Private TipDataAdapter As New MySqlDataAdapter
    Private ReadOnly NaimenDataBindingSource As New BindingSource()
    Private NaimenDataAdapter As New MySqlDataAdapter

    Private Sub GetDataNaimen(ByVal selectCommand As String, Optional ByVal tip As String = Nothing)
        'Подключение к базе
        Try
            NaimenDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.ConnectStr)
            If tip IsNot Nothing Then
                NaimenDataAdapter.SelectCommand.Parameters.AddWithValue("@Tip", tip)
            End If
            'MySqlCommandBuilder will be instantiated which will auto-generate your queries for you.
            ' It's required if you want to edit/save data from the DataGridView back to the server
            Dim commandBuilder = New MySqlCommandBuilder(NaimenDataAdapter)

            Dim table = New DataTable()

            'Depending on the system's locale settings, the decimal point of numbers might be different
            ' from MySQL-s . so we should set it explicitly.

            table.Locale = CultureInfo.InvariantCulture

            'Now let's pull some data from the database and populate the DataGridView.
            NaimenDataAdapter.Fill(table)

            NaimenDataBindingSource.DataSource = table

        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as GetDataNaimen for TipDataBindingSource, without parameters.
    ''' </summary>
    Private Sub GetDataTip(ByVal selectCommand As String)
        'Подключение к базе
        Try
            TipDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.ConnectStr)
            'MySqlCommandBuilder will be instantiated which will auto-generate your queries for you.
            ' It's required if you want to edit/save data from the DataGridView back to the server
            Dim commandBuilder = New MySqlCommandBuilder(TipDataAdapter)

            Dim table = New DataTable()

            'Depending on the system's locale settings, the decimal point of numbers might be different
            ' from MySQL-s . so we should set it explicitly.

            table.Locale = CultureInfo.InvariantCulture

            'Now let's pull some data from the database and populate the DataGridView.
            TipDataAdapter.Fill(table)

            TipDataBindingSource.DataSource = table

        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub F_TEO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Users whose status is not "Admin" get a warning and have columns 4 and 5 hidden. The
        ' OK/Cancel answer is not read, so either button continues loading.
        If F_Main.User_Status <> "Admin" Then
            MsgBox("Пока это закрытая информация",
                   MsgBoxStyle.Critical + MsgBoxStyle.OkCancel,
                   "Возможно цены засекречены")
            grdData.Columns(4).Visible = False
            grdData.Columns(5).Visible = False
        End If
        'загрузка таблиц из базы или н/н
        GetDataTip("SELECT DISTINCT Tip FROM TEO")
        cmbTip.DataSource = TipDataBindingSource
        cmbTip.DisplayMember = "Tip"
        ' Unfiltered, so the item list is first loaded with every TEO row.
        GetDataNaimen("SELECT * FROM TEO")
        lstNaimen.DataSource = NaimenDataBindingSource
        lstNaimen.DisplayMember = "Naimen"
        grdNaimen.DataSource = NaimenDataBindingSource
        grdData.Select()
    End Sub

    Private Sub cmbTip_TextChanged(sender As Object, e As EventArgs) Handles cmbTip.TextChanged
        ' Fires on every text change, including each keystroke typed into the combo, and
        ' re-queries TEO for rows whose Tip equals the current text; text with no match leaves the
        ' list and grdNaimen empty.
        GetDataNaimen("SELECT * FROM TEO WHERE Tip = @Tip", cmbTip.Text)
    End Sub

    ''' <summary>
    ''' Reads grdNaimen's current row, which follows the list selection through the shared binding
    ''' source. Its columns 1 and 2 go to the same columns of the current worksheet row, and its
    ''' column 3 goes to worksheet column 4. An existing value in column 1 is overwritten only after
    ''' a Yes answer.
    ''' </summary>
    Private Sub lstNaimen_DoubleClick(sender As Object, e As EventArgs) Handles lstNaimen.DoubleClick
        'Вставка имён
        If grdData.Rows(grdData.CurrentCell.RowIndex).Cells(1).Value <> "" Then
            If MsgBox("Заменить?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "В ячейке есть данные.") = MsgBoxResult.Yes Then
                grdData.Rows(grdData.CurrentCell.RowIndex).Cells(1).Value = grdNaimen.Rows(grdNaimen.CurrentCell.RowIndex).Cells(1).Value
                grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value = grdNaimen.Rows(grdNaimen.CurrentCell.RowIndex).Cells(2).Value
                grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value = grdNaimen.Rows(grdNaimen.CurrentCell.RowIndex).Cells(3).Value
            End If
        Else
            grdData.Rows(grdData.CurrentCell.RowIndex).Cells(1).Value = grdNaimen.Rows(grdNaimen.CurrentCell.RowIndex).Cells(1).Value
            grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value = grdNaimen.Rows(grdNaimen.CurrentCell.RowIndex).Cells(2).Value
            grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value = grdNaimen.Rows(grdNaimen.CurrentCell.RowIndex).Cells(3).Value
        End If

        ' Stepping down lets repeated double-clicks fill consecutive rows: with RowCount 5 and
        ' current row 3, 4 < 5 so the cursor moves to row 4, and on row 4 it stays.
        If grdData.CurrentCell.RowIndex + 1 < grdData.RowCount Then
            grdData.CurrentCell = grdData.Rows(grdData.CurrentCell.RowIndex + 1).Cells(grdData.CurrentCell.ColumnIndex)
        End If
    End Sub

    ''' <summary>
    ''' True only for even values, because integer and floating division agree only without a
    ''' remainder: 4\2 = 2 = 4/2, but 5\2 = 2 while 5/2 = 2.5.
    ''' </summary>
    Public Function Check(Value As Integer) As Boolean
        Return (Value \ 2 = Value / 2)
    End Function 'Check

    ''' <summary>
    ''' Inspects grdData.CurrentCell rather than e, and acts only when that cell is in column 0, the
    ''' row-type column. The row is first reset to the regular font on white, so changing a type
    ''' removes earlier styling. "Заголовок" and "Итог" then get their own color and bold font,
    ''' while "Строка" clears the type cell itself and the row's column 5.
    ''' </summary>
    Private Sub grdData_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles grdData.CellValidated
        'смена типов автошаблонов
        If grdData.CurrentCell.ColumnIndex = 0 Then
            grdData.Rows(grdData.CurrentCell.RowIndex).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(204, Byte))
            grdData.Rows(grdData.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.White

            Select Case grdData.CurrentCell.Value
                Case "Заголовок"
                    grdData.Rows(grdData.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.SkyBlue
                    grdData.Rows(grdData.CurrentCell.RowIndex).DefaultCellStyle.Font = New Font("Segoe Print", 10, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
                Case "Итог"
                    grdData.Rows(grdData.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.Magenta
                    grdData.Rows(grdData.CurrentCell.RowIndex).DefaultCellStyle.Font = New Font("Segoe Print", 10, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
                Case "Строка"
                    grdData.CurrentCell.Value = Nothing
                    grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value = Nothing
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only edits ending in column 3 recompute column 5. A non-numeric entry is first replaced by
    ''' its Val, which keeps the leading number: "12 шт" becomes 12 and "abc" becomes 0. Summ_Teo
    ''' runs after an edit in any column, so totals also follow manual changes to column 5.
    ''' </summary>
    Private Sub grdData_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdData.CellEndEdit
        If grdData.CurrentCell.ColumnIndex = 3 Then
            If IsNumeric(grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value) = True Then
                grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value * grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value
            Else
                grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value = Val(grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value)
                grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value * grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value
            End If
        End If
        Call Summ_Teo()
    End Sub

    ''' <summary>
    ''' Walks rows 0 through RowCount - 2, so the final row is never visited. Each row's column 5 is
    ''' added to Sum_Value, and at every "Итог" row the sum is written into that row's column 5 and
    ''' restarted. Column 5 values 10, 20, Итог, 5, Итог give 30 and then 5. Values after the last
    ''' "Итог" are added but written nowhere.
    ''' </summary>
    Private Sub Summ_Teo()
        X = 0
        Sum_Value = 0
        While X <> grdData.RowCount - 1
            If grdData.Rows(X).Cells(0).Value = "Итог" Then
                grdData.Rows(X).Cells(5).Value = Sum_Value
                Sum_Value = 0
            Else
                ' Sum_Value is an Integer, so each running sum is rounded as it is stored: 0 + 2.5
                ' is stored as 2.
                Sum_Value += grdData.Rows(X).Cells(5).Value
            End If
            X += 1
        End While
    End Sub

    ''' <summary>
    ''' Labels row numb with its 1-based position; Str leaves a leading space for the sign, so index
    ''' 0 shows " 1".
    ''' </summary>
    Private Sub Nomer_Stroki(numb As Integer)
        grdData.Rows(numb).HeaderCell.Value = Str(numb + 1)
    End Sub

    ''' <summary>
    ''' Inserts a blank row above the current one, then relabels every row except the last so header
    ''' numbers match the new positions.
    ''' </summary>
    Private Sub contInsU_Click(sender As Object, e As EventArgs) Handles contInsU.Click
        grdData.Rows.Insert(grdData.CurrentCell.RowIndex)
        X = 0
        While X <> grdData.RowCount - 1
            Nomer_Stroki(X)
            X += 1
        End While
    End Sub

    ''' <summary>
    ''' Inserts below the current row; any exception from the insert or relabelling is swallowed and
    ''' the grid stays as it is.
    ''' </summary>
    Private Sub contInsL_Click(sender As Object, e As EventArgs) Handles contInsL.Click
        Try
            grdData.Rows.Insert(grdData.CurrentCell.RowIndex + 1)
            X = 0
            While X <> grdData.RowCount - 1
                Nomer_Stroki(X)
                X += 1
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the requested number of blank rows at the current row. Text that IsNumeric rejects,
    ''' including the empty result of a cancelled box, inserts nothing, and zero or a negative count
    ''' skips the loop. The loop runs while the count is above zero, so 2.5 passes as 2.5, 1.5 and
    ''' 0.5 and inserts three rows.
    ''' </summary>
    Private Sub conMass_Click(sender As Object, e As EventArgs) Handles conMass.Click
        InputVal = InputBox(Prompt:="Укажите количество строк.", Title:="Добавить строки")
        If IsNumeric(InputVal) = True Then
            While InputVal > 0
                grdData.Rows.Insert(grdData.CurrentCell.RowIndex)
                InputVal -= 1
            End While
            X = 0
            While X <> grdData.RowCount - 1
                Nomer_Stroki(X)
                X += 1
            End While
        End If
        InputVal = Nothing
    End Sub

    ''' <summary>
    ''' Swaps the current row's cells from column 1 to the last with the row above, leaving column 0
    ''' and the styling it drives in place, then moves the cursor up with the data. Values from the
    ''' current row pass through the String strText, so they arrive in the upper row as text. Does
    ''' nothing on the first row.
    ''' </summary>
    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles conUp.Click
        If grdData.CurrentCell.RowIndex = 0 Then Exit Sub
        X = 1
        strText = ""
        While X <> grdData.ColumnCount
            strText = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(X).Value
            grdData.Rows(grdData.CurrentCell.RowIndex).Cells(X).Value = grdData.Rows(grdData.CurrentCell.RowIndex - 1).Cells(X).Value
            grdData.Rows(grdData.CurrentCell.RowIndex - 1).Cells(X).Value = strText
            X += 1
        End While
        grdData.CurrentCell = grdData.Rows(grdData.CurrentCell.RowIndex - 1).Cells(grdData.CurrentCell.ColumnIndex)
    End Sub

    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles conDown.Click
        ' Counterpart of btnUp_Click, moving the data down. RowCount - 1 is the final row's index,
        ' and there is no row below it to swap with.
        If grdData.CurrentCell.RowIndex >= grdData.RowCount - 1 Then Exit Sub
        X = 1
        strText = ""
        While X <> grdData.ColumnCount
            strText = grdData.Rows(grdData.CurrentCell.RowIndex + 1).Cells(X).Value
            grdData.Rows(grdData.CurrentCell.RowIndex + 1).Cells(X).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(X).Value
            grdData.Rows(grdData.CurrentCell.RowIndex).Cells(X).Value = strText
            X += 1
        End While
        grdData.CurrentCell = grdData.Rows(grdData.CurrentCell.RowIndex + 1).Cells(grdData.CurrentCell.ColumnIndex)
    End Sub

    ''' <summary>
    ''' Deletes every selected row, always taking SelectedRows(0) because each removal shrinks the
    ''' selection, then renumbers the headers. Errors are shown with their number and description.
    ''' </summary>
    Private Sub Col_Delete_Click(sender As Object, e As EventArgs) Handles Col_Delete.Click
        Try
            While grdData.SelectedRows.Count <> 0
                grdData.Rows.Remove(grdData.Rows(grdData.SelectedRows(0).Index))
            End While
            X = 0
            While X <> grdData.RowCount - 1
                Nomer_Stroki(X)
                X += 1
            End While
        Catch ex As Exception
            MsgBox(Err.Number & " - Spec" & vbCrLf & Err.Description)
        End Try
    End Sub

    Private Sub ClearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearToolStripMenuItem.Click
        ' Empties only the current cell, not the whole selection.
        grdData.CurrentCell.Value = ""
    End Sub

    Private Sub mnuCopy_Click(sender As Object, e As EventArgs) Handles mnuCopy.Click
        Copy_Region()
    End Sub

    Private Sub mnuPaste_Click(sender As Object, e As EventArgs) Handles mnuPaste.Click
        Paste_Region()
    End Sub

    Public Sub Copy_Region()
        Copy_Cell(grdData)
    End Sub

    Public Sub Paste_Region()
        Paste_Cell(grdData)
    End Sub

    ''' <summary>
    ''' Each template handler first moves the cursor to column 0 of the current row, the only column
    ''' grdData_CellValidated reacts to. It then writes "Заголовок" and a fixed heading, and clears
    ''' columns 2 to 5 so the heading adds nothing when Summ_Teo runs.
    ''' </summary>
    Private Sub XBCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XBCToolStripMenuItem.Click
        grdData.CurrentCell = grdData.Item(0, grdData.CurrentCell.RowIndex)
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(0).Value = "Заголовок"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(1).Value = "Площадка водозабора"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value = Nothing
    End Sub

    Private Sub РезервуарToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РезервуарToolStripMenuItem.Click
        grdData.CurrentCell = grdData.Item(0, grdData.CurrentCell.RowIndex)
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(0).Value = "Заголовок"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(1).Value = "Площадка резервуаров"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value = Nothing
    End Sub

    Private Sub ВодоводToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ВодоводToolStripMenuItem.Click
        grdData.CurrentCell = grdData.Item(0, grdData.CurrentCell.RowIndex)
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(0).Value = "Заголовок"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(1).Value = "Водовод"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value = Nothing
    End Sub

    Private Sub СетьToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles СетьToolStripMenuItem.Click
        grdData.CurrentCell = grdData.Item(0, grdData.CurrentCell.RowIndex)
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(0).Value = "Заголовок"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(1).Value = "Водопроводная сеть"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value = Nothing
    End Sub

    ''' <summary>
    ''' Turns the current row into a total row and reruns Summ_Teo at once, so its column 5 receives
    ''' the sum back to the previous "Итог".
    ''' </summary>
    Private Sub ИтогоToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ИтогоToolStripMenuItem.Click
        grdData.CurrentCell = grdData.Item(0, grdData.CurrentCell.RowIndex)
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(0).Value = "Итог"
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(1).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value = Nothing
        grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value = Nothing
        Summ_Teo()
    End Sub

    ''' <summary>
    ''' Fixed fractions of the grid width that add up to 90%: a width of 1000 gives 70, 550, 70, 50,
    ''' 80 and 80 pixels, and the rest stays unassigned.
    ''' </summary>
    Private Sub grdData_Resize(sender As Object, e As EventArgs) Handles grdData.Resize
        grdData.Columns(0).Width = CInt(grdData.Width * 0.07)
        grdData.Columns(1).Width = CInt(grdData.Width * 0.55)
        grdData.Columns(2).Width = CInt(grdData.Width * 0.07)
        grdData.Columns(3).Width = CInt(grdData.Width * 0.05)
        grdData.Columns(4).Width = CInt(grdData.Width * 0.08)
        grdData.Columns(5).Width = CInt(grdData.Width * 0.08)
    End Sub

    ''' <summary>
    ''' While this form is active, F_Main's rbtnTEO is checked and tagged with the form's name;
    ''' FormClosing clears both.
    ''' </summary>
    Private Sub F_TEO_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnTEO.Checked = True
        F_Main.rbtnTEO.Tag = Me.Name
    End Sub

    Private Sub F_TEO_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnTEO.Checked = False
        F_Main.rbtnTEO.Tag = ""
    End Sub

End Class
End Namespace
