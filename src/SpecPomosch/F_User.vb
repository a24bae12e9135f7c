' Shows the rows of the User table in a grid and lets the operator filter them, push activity
' dates forward, change status, delete a row and renumber Ind. Three adapter/BindingSource pairs
' share the work: GetDataSpec fills the grid, GetDataSort fills cmbSort with one column's distinct
' values, and GetDataSave runs single UPDATE statements. On load the grid is filled and its
' headers are copied into cmbMain. A column picked there drives btnUniq, which lists its values,
' and btnSort, which filters on one of them. The edit buttons change the current row when
' chkFullEdit is checked and every shown row otherwise, writing both the grid cell and the
' database.
Imports MySql.Data.MySqlClient
Namespace SpecPomosch
Public Class F_User

    Public Shared Sub SetDoubleBuffered(control As Control)
        ' DoubleBuffered is a protected property of Control, so it can only be set from outside
        ' through reflection with NonPublic and Instance flags; the call reduces flicker while the
        ' grid repaints.
        GetType(Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.SetProperty Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, control, New Object() {True})
    End Sub

    'Соединение
    Private DataBindingSource As New BindingSource
    ''' <summary>
    ''' Replaced by each GetDataSpec call; the grid sees the result through DataBindingSource.
    ''' </summary>
    Private DataAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' Holds the distinct values that btnUniq binds to cmbSort.
    ''' </summary>
    Private SortDataBindingSource As New BindingSource
    Private SortDataAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' Only GetDataSave uses this pair, and no control is bound to SaveDataBindingSource in this
    ''' form.
    ''' </summary>
    Private SaveDataBindingSource As New BindingSource
    Private SaveDataAdapter As New MySqlDataAdapter

    ''' <summary>
    ''' Shared loop counter, so each handler that loops sets it again before starting.
    ''' </summary>
    Private X As Integer
    ''' <summary>
    ''' The date is formatted when the form instance is created, so Осталось counts days from that
    ''' date to Time_Activ: 10 when Time_Activ is ten days later, negative once it has passed.
    ''' btnUpdate reuses this text, so its date does not move on while the form stays open.
    ''' </summary>
    Private SQL_Comand As String = "SELECT Ind, Name, Time_Reg, Id, R_Name, Time_Activ, Email, Phone, Full_Name, Dostup, Status, LastEnter, DATEDIFF(Time_Activ, '" & Format(Now.Date, "yyyy-MM-dd") & "') AS Осталось FROM User"

    Private Sub F_User_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetDoubleBuffered(grdUser)

        ' The grid takes its columns from the table bound here, so the header loop and column
        ' styles below depend on GetDataSpec having filled it.
        ' Bound once the BindingSource holds the table: Mono shows no rows for a grid bound to a
        ' BindingSource before it had a list.
        GetDataSpec(SQL_Comand)
        grdUser.DataSource = DataBindingSource

        X = 1
        ' Starts at 1 and stops before ColumnCount - 1, so Ind (index 0) and the computed Осталось
        ' (last) are left out; with the 13 selected columns, indices 1 to 11 are added.
        Do Until X = grdUser.ColumnCount - 1
            cmbMain.Items.Add(grdUser.Columns(X).HeaderText)
            X += 1
        Loop



        'Измененеие форматирования столбцоы
        Dim DateCellStyle As New DataGridViewCellStyle()
        ' "D" is the long date pattern of the current culture.
        DateCellStyle.Format = "D"
        DateCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Indices follow the SELECT order: 2 is Time_Reg, 5 is Time_Activ, 11 is LastEnter.
        grdUser.Columns(2).DefaultCellStyle = DateCellStyle
        grdUser.Columns(5).DefaultCellStyle = DateCellStyle
        grdUser.Columns(11).DefaultCellStyle = DateCellStyle

    End Sub

    ''' <summary>
    ''' Runs the given statement through Fill; the edit buttons pass it UPDATE statements. Only a
    ''' MySqlException is caught and shown, and any other exception reaches the calling handler.
    ''' </summary>
    Private Sub GetDataSave(ByVal selectCommand As String)

        Try
            SaveDataAdapter = New MySqlDataAdapter _
                      (selectCommand, F_Main.connString)

            ' Use a command builder to create the UPDATE command.
            Dim commandBuilder As New MySqlCommandBuilder(SaveDataAdapter)

            ' Populate a new data table and bind it to the BindingSource.
            Dim TableSave As New DataTable
            ' Invariant culture keeps the table's sorting and comparisons the same on any machine.
            TableSave.Locale = System.Globalization.CultureInfo.InvariantCulture
            SaveDataAdapter.Fill(TableSave)
            SaveDataBindingSource.DataSource = TableSave

        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Same pattern as GetDataSave, but the filled table becomes the list behind cmbSort.
    ''' </summary>
    Private Sub GetDataSort(ByVal selectCommand As String)

        Try
            SortDataAdapter = New MySqlDataAdapter _
                      (selectCommand, F_Main.connString)

            ' Use a command builder to create the UPDATE command.
            Dim commandBuilder As New MySqlCommandBuilder(SortDataAdapter)

            ' Populate a new data table and bind it to the BindingSource.
            Dim Table As New DataTable
            Table.Locale = System.Globalization.CultureInfo.InvariantCulture
            SortDataAdapter.Fill(Table)
            SortDataBindingSource.DataSource = Table

        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Each call builds a new adapter and table. The grid follows because it is bound to
    ''' DataBindingSource. If the query fails, the message is shown and the previous table stays in
    ''' place.
    ''' </summary>
    Private Sub GetDataSpec(ByVal selectCommand As String)

        Try
            DataAdapter = New MySqlDataAdapter _
                      (selectCommand, F_Main.connString)

            ' Use a command builder to create the UPDATE command.
            Dim commandBuilderSpec As New MySqlCommandBuilder(DataAdapter)

            ' Populate a new data table and bind it to the BindingSource.
            Dim TableUpdate As New DataTable
            TableUpdate.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter.Fill(TableUpdate)
            DataBindingSource.DataSource = TableUpdate

        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        ' Reloads the full unfiltered list, which drops any filter set by btnSort.
        GetDataSpec(SQL_Comand)

    End Sub

    Private Sub btnUniq_Click(sender As Object, e As EventArgs) Handles btnUniq.Click
        If cmbMain.Text <> "" Then
            ' The column is aliased as Sort, so ValueMember below works whatever column cmbMain
            ' names. An empty selection runs no query.
            GetDataSort("SELECT DISTINCT " & cmbMain.Text & " As Sort FROM User ORDER BY Sort")

            ' Bound after the fill so the combo box gets the new table.
            cmbSort.DataSource = SortDataBindingSource
            cmbSort.ValueMember = "Sort"
        End If
    End Sub

    Private Sub btnSort_Click(sender As Object, e As EventArgs) Handles btnSort.Click
        ' Same columns as SQL_Comand but with the date taken at the click. It keeps the rows whose
        ' chosen column equals the text in cmbSort, with that text escaped by
        ' MySqlHelper.EscapeString.
        GetDataSpec("SELECT Ind, Name, Time_Reg, Id, R_Name, Time_Activ, Email, Phone, Full_Name, Dostup, Status, LastEnter, DATEDIFF(Time_Activ, '" & Format(Now.Date, "yyyy-MM-dd") & "') AS Осталось FROM User WHERE " & cmbMain.Text & " = '" & MySqlHelper.EscapeString(cmbSort.Text) & "'")

    End Sub

    ''' <summary>
    ''' Each row gets its own UPDATE keyed by the Ind in cell 0, with no transaction, so a failure
    ''' part way leaves the earlier rows already changed.
    ''' </summary>
    Private Sub btnNowDate_Click(sender As Object, e As EventArgs) Handles btnNowDate.Click
        If chkFullEdit.Checked = True Then
            ' Setting the cell first shows the new Time_Activ without reloading; Осталось is only
            ' recomputed by the next load.
            grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(5).Value = Now.Date
            GetDataSave("UPDATE User SET Time_Activ = '" & Format(Now.Date, "yyyy-MM-dd") & "' WHERE Ind = " & grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(0).Value)
        Else
            X = 0
            ' Walks every row the grid holds, which after btnSort is only the filtered rows.
            Do Until X = grdUser.RowCount
                grdUser.Rows(X).Cells(5).Value = Now.Date
                GetDataSave("UPDATE User SET Time_Activ = '" & Format(Now.Date, "yyyy-MM-dd") & "' WHERE Ind = " & grdUser.Rows(X).Cells(0).Value)
                X += 1
            Loop
        End If
    End Sub


    ''' <summary>
    ''' DateAdd adds numMonth months to the Time_Activ in cell 5 and keeps it in range: a date on
    ''' the 31st of a month plus one month becomes the last day of the following month. The cell's
    ''' new value is then formatted as yyyy-MM-dd for the UPDATE.
    ''' </summary>
    Private Sub btnMonth_Click(sender As Object, e As EventArgs) Handles btnMonth.Click
        If chkFullEdit.Checked = True Then
            grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(5).Value = DateAdd(DateInterval.Month, Convert.ToDouble(numMonth.Value), grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(5).Value)
            GetDataSave("UPDATE User SET Time_Activ = '" & Format(grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(5).Value, "yyyy-MM-dd") & "' WHERE Ind = " & grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(0).Value)

        Else
            X = 0
            Do Until X = grdUser.RowCount
                grdUser.Rows(X).Cells(5).Value = DateAdd(DateInterval.Month, Convert.ToDouble(numMonth.Value), grdUser.Rows(X).Cells(5).Value)
                GetDataSave("UPDATE User SET Time_Activ = '" & Format(grdUser.Rows(X).Cells(5).Value, "yyyy-MM-dd") & "' WHERE Ind = " & grdUser.Rows(X).Cells(0).Value)
                X += 1
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Writes the cmbSort text into Status (cell 10) and into the database, escaped. The button is
    ''' only enabled while cmbMain names Status, so cmbSort then lists existing Status values.
    ''' </summary>
    Private Sub btnStatus_Click(sender As Object, e As EventArgs) Handles btnStatus.Click
        If chkFullEdit.Checked = True Then
            grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(10).Value = cmbSort.Text
            GetDataSave("UPDATE User SET Status = '" & MySqlHelper.EscapeString(Convert.ToString(grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(10).Value)) & "' WHERE Ind = " & grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(0).Value)
        Else
            X = 0
            Do Until X = grdUser.RowCount
                grdUser.Rows(X).Cells(10).Value = cmbSort.Text
                GetDataSave("UPDATE User SET Status = '" & MySqlHelper.EscapeString(Convert.ToString(grdUser.Rows(X).Cells(10).Value)) & "' WHERE Ind = " & grdUser.Rows(X).Cells(0).Value)
                X += 1
            Loop
        End If
    End Sub
    Private Sub grdUser_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdUser.CellEndEdit

    End Sub

    ''' <summary>
    ''' The MouseEnter handlers put a hint for the hovered control into the grpMain caption, and the
    ''' MouseLeave handlers restore the plain caption.
    ''' </summary>
    Private Sub btnUpdate_MouseEnter(sender As Object, e As EventArgs) Handles btnUpdate.MouseEnter
        grpMain.Text = "Управление пользователями. Обноаить таблицу"
    End Sub

    Private Sub btnUpdate_MouseLeave(sender As Object, e As EventArgs) Handles btnUpdate.MouseLeave
        grpMain.Text = "Управление пользователями."
    End Sub

    Private Sub btnUniq_MouseEnter(sender As Object, e As EventArgs) Handles btnUniq.MouseEnter
        grpMain.Text = "Управление пользователями. Уникальные значения"
    End Sub

    Private Sub btnUniq_MouseLeave(sender As Object, e As EventArgs) Handles btnUniq.MouseLeave
        grpMain.Text = "Управление пользователями."
    End Sub

    Private Sub btnSort_MouseEnter(sender As Object, e As EventArgs) Handles btnSort.MouseEnter
        grpMain.Text = "Управление пользователями. Отобразить в таблице звязанные записи"
    End Sub

    Private Sub btnSort_MouseLeave(sender As Object, e As EventArgs) Handles btnSort.MouseLeave
        grpMain.Text = "Управление пользователями."
    End Sub

    Private Sub btnNowDate_MouseEnter(sender As Object, e As EventArgs) Handles btnNowDate.MouseEnter
        grpMain.Text = "Управление пользователями. Установить сегоднешнюю дату"
    End Sub

    Private Sub btnNowDate_MouseLeave(sender As Object, e As EventArgs) Handles btnNowDate.MouseLeave
        grpMain.Text = "Управление пользователями."
    End Sub

    Private Sub Button1_MouseEnter(sender As Object, e As EventArgs) Handles btnMonth.MouseEnter
        grpMain.Text = "Управление пользователями. Прибавить указанное число месяцев"
    End Sub

    Private Sub Button1_MouseLeave(sender As Object, e As EventArgs) Handles btnMonth.MouseLeave
        grpMain.Text = "Управление пользователями."
    End Sub

    Private Sub CheckBox1_MouseEnter(sender As Object, e As EventArgs) Handles chkFullEdit.MouseEnter
        grpMain.Text = "Управление пользователями. Если снять галочку то изменены будут все отображённые данные"
    End Sub

    Private Sub CheckBox1_MouseLeave(sender As Object, e As EventArgs) Handles chkFullEdit.MouseLeave
        grpMain.Text = "Управление пользователями."

    End Sub

    Private Sub numMonth_ValueChanged(sender As Object, e As EventArgs) Handles numMonth.ValueChanged
        ' Chooses the Russian plural form for 1 to 12 months; the string case labels are converted
        ' to compare with the Decimal value, and any other value leaves the label unchanged.
        Select Case numMonth.Value
            Case "1"
                lblMonth.Text = "месяц"
            Case "2"
                lblMonth.Text = "месяца"
            Case "3"
                lblMonth.Text = "месяца"
            Case "4"
                lblMonth.Text = "месяца"
            Case "5"
                lblMonth.Text = "месяцев"
            Case "6"
                lblMonth.Text = "месяцев"
            Case "7"
                lblMonth.Text = "месяцев"
            Case "8"
                lblMonth.Text = "месяцев"
            Case "9"
                lblMonth.Text = "месяцев"
            Case "10"
                lblMonth.Text = "месяцев"
            Case "11"
                lblMonth.Text = "месяцев"
            Case "12"
                lblMonth.Text = "месяцев"
        End Select
    End Sub

    Private Sub grdUser_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles grdUser.RowsAdded
        ' Runs only when rows are added, so the count is refreshed on each fill but not on a
        ' single delete.
        lblCount.Text = grdUser.RowCount & " записей в таблице"
    End Sub

    Private Sub btnStatus_MouseEnter(sender As Object, e As EventArgs) Handles btnStatus.MouseEnter
        ' The hint reads cmbSort when the mouse enters, so it names the status that a click would
        ' write.
        grpMain.Text = "Управление пользователями. Изменть статус на " & cmbSort.Text
    End Sub

    Private Sub btnStatus_MouseLeave(sender As Object, e As EventArgs) Handles btnStatus.MouseLeave
        grpMain.Text = "Управление пользователями."
    End Sub

    Private Sub cmbMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMain.SelectedIndexChanged
        If cmbMain.Text = "Status" Then
            btnStatus.Enabled = True
        Else
            btnStatus.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Splits the Dostup value (cell 9) on ';' and skips numeric parts. A part that Type.GetType
    ''' resolves to a type passing both IsAssignableFrom checks is created and its Text is listed;
    ''' any other part is listed as written. Any exception, such as an empty cell or no current
    ''' cell, leaves cmbForms empty.
    ''' </summary>
    Private Sub grdUser_SelectionChanged(sender As Object, e As EventArgs) Handles grdUser.SelectionChanged
        Try
            cmbForms.Items.Clear()
            Dim firstValue As String = grdUser.Rows(grdUser.CurrentCell.RowIndex).Cells(9).Value
            Dim delimiter As Char = ";"
            Dim words As String() = firstValue.Split(delimiter)

            For Each word As String In words
                If Not IsNumeric(word) Then
                    Dim typeName As String = word
                    ' Type.GetType finds a plain type name only when it is namespace-qualified and
                    ' lives in the calling assembly or the core library; otherwise it returns
                    ' Nothing.
                    Dim formType As Type = Type.GetType(typeName)

                    If formType IsNot Nothing AndAlso GetType(Form).IsAssignableFrom(formType) AndAlso GetType(MdiClient).IsAssignableFrom(formType) Then
                        ' Создаем экземпляр формы
                        Dim form As Form = CType(Activator.CreateInstance(formType), Form)
                        form.MdiParent = Me ' Устанавливаем родительское окно MDI

                        cmbForms.Items.Add(form.Text)
                    Else
                        cmbForms.Items.Add(word)
                    End If
                End If
            Next
        Catch ex As Exception
            cmbForms.Items.Clear()
        End Try
    End Sub

    Private Sub grdUser_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grdUser.CellFormatting
        Dim Datenow As Date
        Datenow = Now.Date

        Dim DateInCell As Date
        ' Reads LastEnter (cell 11) from the row of each cell being formatted, so every cell of
        ' the row repeats the same check.
        DateInCell = grdUser.Rows.Item(e.RowIndex).Cells(11).Value

        ' DateDiff with Month counts calendar month boundaries crossed. LastEnter in January and
        ' today in February of the next year gives 13, so the row turns pink; the same month one
        ' year later gives 12 and stays white.
        If DateDiff(DateInterval.Month, DateInCell, Datenow) > 12 Then
            grdUser.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightPink

        Else
            grdUser.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' SelectedRows only counts fully selected rows, so a selected single cell is not enough.
        If grdUser.SelectedRows.Count > 0 Then

            Dim rowId As Integer = Convert.ToInt32(grdUser.SelectedRows(0).Cells(0).Value)
            DeleteRowFromDatabaseAndDataGridView(rowId)
        Else
            MessageBox.Show("Пожалуйста, выберите строку для удаления.")
        End If
    End Sub

    ''' <summary>
    ''' Deletes by Ind with a parameter, then removes the first grid row with that Ind instead of
    ''' reloading the table. The connection is closed in Finally whether the delete worked or not.
    ''' </summary>
    Private Sub DeleteRowFromDatabaseAndDataGridView(rowId As Integer)
        Dim connection As New MySqlConnection(F_Main.connString)

        Try
            connection.Open()

            ' Удаление записи из базы данных
            Dim deleteCommand As String = "DELETE FROM User WHERE Ind = @id"
            Dim command As New MySqlCommand(deleteCommand, connection)
            command.Parameters.AddWithValue("@id", rowId) ' Параметр идентификатора записи, которую нужно удалить

            Dim rowsAffected As Integer = command.ExecuteNonQuery()

            ' Zero rows affected means no record had that Ind, for example when it was already
            ' deleted elsewhere.
            If rowsAffected > 0 Then
                ' Удаление строки из DataGridView
                For Each row As DataGridViewRow In grdUser.Rows
                    If Convert.ToInt32(row.Cells(0).Value) = rowId Then
                        grdUser.Rows.Remove(row)
                        Exit For
                    End If
                Next
            Else
                MessageBox.Show("Ошибка: Не удалось удалить запись из базы данных.")
            End If
        Catch ex As Exception
            MessageBox.Show("Ошибка: " & ex.Message)
        Finally
            connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers the shown rows 1 to N in grid order inside one transaction. For example, with
    ''' MAX(Ind) 40 and shown rows 7, 3, 12, the first pass sets them to 41, 42, 43 and the second
    ''' pass to 1, 2, 3. Rows that are not shown keep their Ind.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim connection As New MySqlConnection(F_Main.connString)

        Dim newValue As Integer = 1
        Dim transaction As MySqlTransaction = Nothing
        Try
            connection.Open()
            transaction = connection.BeginTransaction()

            ' Shown rows first move above the largest Ind, so the new numbers meet no old ones
            Dim maxCommand As New MySqlCommand("SELECT IFNULL(MAX(Ind), 0) FROM User", connection, transaction)
            ' IFNULL gives 0 when the table is empty.
            Dim offset As Long = Convert.ToInt64(maxCommand.ExecuteScalar())
            For Each row As DataGridViewRow In grdUser.Rows
                Dim moveCommand As New MySqlCommand("UPDATE User SET Ind = @name WHERE Ind = @id", connection, transaction)
                moveCommand.Parameters.AddWithValue("@name", offset + newValue)
                moveCommand.Parameters.AddWithValue("@id", CInt(row.Cells(0).Value))
                moveCommand.ExecuteNonQuery()
                newValue += 1
            Next
            ' Reset so the second pass gives out the same sequence in the same row order.
            newValue = 1

            ' Обновление записей в базе данных
            For Each row As DataGridViewRow In grdUser.Rows
                ' The row's temporary Ind from the first pass; both loops walk the grid in the
                ' same order, so the nth row was moved to offset + n.
                Dim id As Long = offset + newValue
                Dim updateCommand As String = "UPDATE User SET Ind = @name WHERE Ind = @id"

                ' Создаем команду
                Dim command As New MySqlCommand(updateCommand, connection, transaction)

                ' Добавляем параметры
                command.Parameters.AddWithValue("@name", newValue)
                command.Parameters.AddWithValue("@id", id)

                ' Выполнение команды
                Dim rowsAffected As Integer = command.ExecuteNonQuery()

                ' Инкрементируем новое значение
                newValue += 1

                ' Lets the window repaint during a long loop while the transaction stays open.
                My.Application.DoEvents() ' Обновление интерфейса
            Next
            ' Committed only after both passes, so a failure in either rolls back every move and
            ' no row is left at an offset value.
            transaction.Commit()

            ' Обновляем значение в DataGridView
            newValue = 1
            ' The grid is not reloaded, so cell 0 is set here to match what was committed.
            For Each row As DataGridViewRow In grdUser.Rows
                row.Cells(0).Value = newValue
                newValue += 1
            Next

            MessageBox.Show("Записи успешно обновлены!")
        Catch ex As Exception
            Try
                ' Rollback has its own Try so that an error there does not hide the original
                ' message.
                If transaction IsNot Nothing Then transaction.Rollback()
            Catch
            End Try
            MessageBox.Show("Ошибка: " & ex.Message)
        Finally
            connection.Close()
        End Try
    End Sub
End Class
End Namespace
