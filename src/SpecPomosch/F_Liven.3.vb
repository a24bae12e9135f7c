Imports System.ComponentModel
Imports System.Globalization
Imports MySql.Data.MySqlClient
Namespace SpecPomosch
Partial Public Class F_Liven
    Inherits System.Windows.Forms.Form

    Private Sub F_EnergoID_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs on each activation, so the main window's edit text always holds the value from the
        ' form that last took focus.
        F_Main.txtEdit = strData
        F_Main.rbtnEnergoID.Checked = True
        ' Storing the form name in the selector's Tag lets the main window tell which open form
        ' the mode button belongs to. It is rewritten on every activation.
        F_Main.rbtnEnergoID.Tag = Me.Name
    End Sub
    ''' <summary>
    ''' Clears the selector and its Tag so the main window does not keep pointing at this form after
    ''' it closes. Activated sets them again if the form regains focus.
    ''' </summary>
    Private Sub F_EnergoID_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnEnergoID.Checked = False
        F_Main.rbtnEnergoID.Tag = ""
    End Sub
    'Содержимое таблиц
    Private Sub gdStrana(selectCommand As String)
        ' Clear runs before Fill so a reload replaces the rows instead of merging with or adding
        ' to them. If the query fails after Clear, the table stays empty and only the error text
        ' is shown. Exceptions other than MySqlException are not caught here.
        Try
            ' Each call replaces the previous adapter, so later updates go through the query
            ' loaded last.
            daStrana = New MySqlDataAdapter(selectCommand, F_Main.connString)
            ' The builder is never read again but stays attached to the adapter. It supplies
            ' insert, update and delete commands derived from the select, which needs a
            ' single-table query with a key.
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(daStrana)
            'Очищаем от данных
            tblStrana.Clear()
            'Необходимо для правильной сортировки данных в полях при выводе их из запроса
            tblStrana.Locale = CultureInfo.InvariantCulture
            'Заполнение данными
            daStrana.Fill(tblStrana)
            'связываем таблицу и источник данных
            dbsStrana.DataSource = tblStrana
        Catch sqlException As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as gdStrana, for the region table.
    ''' </summary>
    Private Sub gdOblast(selectCommand As String)
        Try
            daOblast = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(daOblast)
            'Очищаем от данных
            tblOblast.Clear()
            'Необходимо для правильной сортировки данных в полях при выводе их из запроса
            tblOblast.Locale = CultureInfo.InvariantCulture
            'Заполнение данными
            daOblast.Fill(tblOblast)
            'связываем таблицу и источник данных
            dbsOblast.DataSource = tblOblast
        Catch sqlException As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as gdStrana, for the city table.
    ''' </summary>
    Private Sub gdGorod(selectCommand As String)
        Try
            daGorod = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(daGorod)
            'Очищаем от данных
            tblGorod.Clear()
            'Необходимо для правильной сортировки данных в полях при выводе их из запроса
            tblGorod.Locale = CultureInfo.InvariantCulture
            'Заполнение данными
            daGorod.Fill(tblGorod)
            'связываем таблицу и источник данных
            dbsGorod.DataSource = tblGorod
        Catch sqlException As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as gdStrana, for the district table.
    ''' </summary>
    Private Sub gdRayon(selectCommand As String)
        Try
            daRayon = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(daRayon)
            'Очищаем от данных
            tblRayon.Clear()
            'Необходимо для правильной сортировки данных в полях при выводе их из запроса
            tblRayon.Locale = CultureInfo.InvariantCulture
            'Заполнение данными
            daRayon.Fill(tblRayon)
            'связываем таблицу и источник данных
            dbsRayon.DataSource = tblRayon
        Catch sqlException As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
End Class
End Namespace
