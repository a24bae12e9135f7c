' Loads the rows of the Nasos table from MySQL into the grid and re-queries them when either combo
' box changes. GetDataNasos builds a fresh adapter for each query, fills a new DataTable and puts
' it into the shared BindingSource that the grid is bound to. The form also marks or clears its
' radio button on the main form as it is activated or closed.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Namespace WindowsApplication1
Public Class F_NasosECV

    '   Связь с DataGridView
    Private ReadOnly DataBindingSource As New BindingSource()
    '   Для подключения к БД
    Private DataAdapter As New MySqlDataAdapter()

    Private Sub F_NasosECV_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The table must be loaded before binding, because the grid takes its columns from it. The
        ' header setup below assumes at least 13 columns in this order, with the key in column 0
        ' hidden.
        Call GetDataNasos("SELECT * FROM Nasos")
        grdNasos.DataSource = DataBindingSource
        grdNasos.Columns(0).HeaderText = "Ключ"
        grdNasos.Columns(0).Visible = False

        grdNasos.Columns(1).HeaderText = "Марка насоса"
        grdNasos.Columns(2).HeaderText = "А"
        grdNasos.Columns(3).HeaderText = "Б"
        grdNasos.Columns(4).HeaderText = "В"
        grdNasos.Columns(5).HeaderText = "Г"
        grdNasos.Columns(6).HeaderText = "D1"
        grdNasos.Columns(7).HeaderText = "D2"
        grdNasos.Columns(8).HeaderText = "D max"
        grdNasos.Columns(9).HeaderText = "d"
        grdNasos.Columns(10).HeaderText = "n"
        grdNasos.Columns(11).HeaderText = "Оголовок"
        grdNasos.Columns(12).HeaderText = "Труба"

    End Sub

    '   Процедура подключения к БАЗЕ ДАННЫХ MySQL
    Private Sub GetDataNasos(ByVal selectCommand As String, Optional ByVal pattern As String = Nothing)
        Try
            '   Строка запроса
            DataAdapter = New MySqlDataAdapter(selectCommand, F_Main.ConnectStr)
            ' Unfiltered queries pass no pattern, so no parameter is added.
            If pattern IsNot Nothing Then
                DataAdapter.SelectCommand.Parameters.AddWithValue("@pattern", pattern)
            End If
            '   Примечание: установка свойства SelectCommand не требуется, так как MySqlDataAdapter использует команду для автоматической настройки команд INSERT, UPDATE и DELETE.
            Dim builder As MySqlCommandBuilder = New MySqlCommandBuilder(DataAdapter)
            '   Заполнение таблицы
            '   Заполнить DataTable с помощью вызова метода MySqlDataAdapter.Fill .
            Dim table = New DataTable()
            ' The invariant culture keeps the table's sorting and comparison rules independent of
            ' the user's regional settings.
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter.Fill(table)
            DataBindingSource.DataSource = table
        Catch ex As OleDb.OleDbException
            MessageBox.Show(Err.Description)
        End Try

    End Sub

    Private Sub cmbQ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbQ.SelectedIndexChanged
        If cmbQ.Text = "Всё" Then
            GetDataNasos("SELECT * FROM Nasos")
        Else
            ' The text is wrapped in hyphens. For example, "25" becomes "%-25-%", which matches
            ' only marks with -25- inside them. "Всё" shows all rows.
            GetDataNasos("SELECT * FROM Nasos WHERE Marka LIKE @pattern", "%-" & cmbQ.Text & "-%")
        End If
    End Sub

    Private Sub cmbNasos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNasos.SelectedIndexChanged
        If cmbNasos.Text = "Всё" Then
            GetDataNasos("SELECT * FROM Nasos")
        Else
            ' Unlike the cmbQ filter, the text here matches any substring of Marka.
            GetDataNasos("SELECT * FROM Nasos WHERE Marka LIKE @pattern", "%" & cmbNasos.Text & "%")
        End If
    End Sub

    Private Sub F_NasosECV_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activating the form checks its radio button and stores the form's Name in that button's
        ' Tag.
        F_Main.rbtnNasosECV.Checked = True
        F_Main.rbtnNasosECV.Tag = Name
    End Sub

    Private Sub F_NasosECV_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the form undoes both of the marks set on activation.
        F_Main.rbtnNasosECV.Checked = False
        F_Main.rbtnNasosECV.Tag = ""
    End Sub

End Class
End Namespace
