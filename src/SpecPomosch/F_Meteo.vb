' Loads weather-station rows (Meteo), freezing-depth rows (Promerz) and the distinct countries
' from MySQL, and shows them in list boxes, labels and two grids. Three loader methods do the same
' work for each table: build a new adapter and command builder, fill a fresh DataTable and swap it
' into a BindingSource that lives as long as the form. Controls are bound to those BindingSources
' once, at load time, so later reloads reach them without rebinding. Picking a country reloads its
' stations, and the radio buttons reload Promerz for one zone. Activation and closing keep a radio
' button on F_Main in step.
Imports MySql.Data.MySqlClient

Namespace SpecPomosch
Public Class F_Meteo

    ''' <summary>
    ''' Both grids are bound to this one source, so they always show the same Promerz rows and
    ''' differ only in which columns they hide.
    ''' </summary>
    Private ReadOnly PromerzDataBindingSource As New BindingSource
    Private PromerzDataAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' Reads the country list into StranaDataBindingSource. A MySqlException is only shown in a
    ''' message box, and the source then keeps whatever table it held before.
    ''' </summary>
    Private Sub GetDataStrana(ByVal selectCommand As String)
        Try
            ' Specify a connection string. You might want to consider storing
            ' your connection string in the application settings and retrieve
            ' it using `My.Settings.ConnectionString`
            StranaDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            ' Automatically generate the DeleteCommand, InsertCommand and
            ' UpdateCommand.
            ' Create a MySqlCommandBuilder to generate SQL statements For updates.
            Dim cb As New MySqlCommandBuilder(StranaDataAdapter)

            ' Populate a new data table And bind it to the BindingSource.
            Dim table As New DataTable
            ' Uses the invariant culture so that sorting and comparing values in the table do not
            ' depend on the user's regional settings.
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            ' Fill opens the connection itself when it is closed and closes it again afterwards,
            ' so no explicit Open is needed.
            StranaDataAdapter.Fill(table)
            StranaDataBindingSource.DataSource = table
        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub GetDataMeteo(ByVal selectCommand As String, Optional ByVal strana As String = Nothing)
        Try
            MeteoDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            If strana IsNot Nothing Then MeteoDataAdapter.SelectCommand.Parameters.AddWithValue("@strana", strana)
            ' Автоматически формируем команды DeleteCommand, InsertCommand и
            ' UpdateCommand.
            ' Для этого создадим MySqlCommandBuilder, чтоб сгенерировать инструкции SQL для обновления.
            Dim cb As New MySqlCommandBuilder(MeteoDataAdapter)
            ' Заполняем новую таблицу данных и связываем ее со свойством BindingSource.
            Dim table As New DataTable
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            MeteoDataAdapter.Fill(table)
            MeteoDataBindingSource.DataSource = table
        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Called at load and by every zone radio button. Each call replaces the adapter and the table
    ''' behind the grids.
    ''' </summary>
    Private Sub GetDataPromerz(ByVal selectCommand As String)
        Try
            PromerzDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            ' Автоматически формируем команды DeleteCommand, InsertCommand и
            ' UpdateCommand.
            ' Для этого создадим MySqlCommandBuilder, чтоб сгенерировать инструкции SQL для обновления.
            Dim cb As New MySqlCommandBuilder(PromerzDataAdapter)
            ' Заполняем новую таблицу данных и связываем ее со свойством BindingSource.
            Dim table As New DataTable
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            PromerzDataAdapter.Fill(table)
            PromerzDataBindingSource.DataSource = table
        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private ReadOnly MeteoDataBindingSource As New BindingSource
    Private MeteoDataAdapter As New MySqlDataAdapter
    Private ReadOnly StranaDataBindingSource As New BindingSource
    Private StranaDataAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' The loaders run before any binding, so each BindingSource already holds a table when
    ''' controls are attached to it.
    ''' </summary>
    Private Sub F_Meteo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetDataMeteo("SELECT * FROM Meteo")
        GetDataPromerz("SELECT * FROM Promerz")
        ' DISTINCT lists each country once, however many stations it has.
        GetDataStrana("SELECT DISTINCT Strana FROM Meteo")

        ' Picking a country reloads stations into MeteoDataBindingSource, and lstMeteo follows
        ' without rebinding. ValueMember is set first, so binding already hands the first
        ' country's name to lstStrana_SelectedIndexChanged.
        lstStrana.ValueMember = "Strana"
        lstStrana.DataSource = StranaDataBindingSource

        ' Bound to the same source that lstStrana_SelectedIndexChanged refills, so this list shows
        ' the chosen country's stations.
        lstMeteo.DataSource = MeteoDataBindingSource
        lstMeteo.DisplayMember = "Naimen"

        DataGridView1.DataSource = PromerzDataBindingSource
        DataGridView2.DataSource = PromerzDataBindingSource
        ' Checking rbtn1 raises its CheckedChanged handler, which reloads Promerz for zone 1,
        ' unless rbtn1 was already checked.
        rbtn1.Checked = True

        ' These indexes assume the Promerz columns come in this order: key, mark, depth, four soil
        ' types, zone. Grid 1 shows only mark and depth.
        DataGridView1.Columns(0).HeaderText = "Ключ"
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).HeaderText = "Отметка"
        DataGridView1.Columns(2).HeaderText = "Глубина"
        DataGridView1.Columns(3).HeaderText = "Суглинки, глины"
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).HeaderText = "Супеси, пески"
        DataGridView1.Columns(4).Visible = False
        DataGridView1.Columns(5).HeaderText = "Пески гравелистые"
        DataGridView1.Columns(5).Visible = False
        DataGridView1.Columns(6).HeaderText = "Крупно обломочные грунты"
        DataGridView1.Columns(6).Visible = False
        DataGridView1.Columns(7).HeaderText = "Зона"
        DataGridView1.Columns(7).Visible = False

        ' Grid 2 also shows the four soil-type columns, and hides only the key and the zone.
        DataGridView2.Columns(0).HeaderText = "Ключ"
        DataGridView2.Columns(0).Visible = False
        DataGridView2.Columns(1).HeaderText = "Отметка"
        DataGridView2.Columns(2).HeaderText = "Глубина"
        DataGridView2.Columns(0).Visible = False
        DataGridView2.Columns(3).HeaderText = "Суглинки, глины"
        DataGridView2.Columns(4).HeaderText = "Супеси, пески"
        DataGridView2.Columns(5).HeaderText = "Пески гравелистые"
        DataGridView2.Columns(6).HeaderText = "Крупно обломочные грунты"
        DataGridView2.Columns(7).HeaderText = "Зона"
        DataGridView2.Columns(7).Visible = False
    End Sub

    Private Sub lstStrana_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstStrana.SelectedIndexChanged
        ' Any runtime error in this handler is skipped, and the following lines still run.
        On Error Resume Next
        GetDataMeteo("SELECT * FROM Meteo WHERE Strana = @strana ORDER BY Naimen", CStr(lstStrana.SelectedValue))

        ' The labels follow the current row of MeteoDataBindingSource. Because lstMeteo shares
        ' that source, choosing a station there updates its name, H, N and E here. The True
        ' argument turns on formatting.
        Label5.DataBindings.Add(New Binding("Text", MeteoDataBindingSource, "Naimen", True))
        Label6.DataBindings.Add(New Binding("Text", MeteoDataBindingSource, "H", True))
        Label7.DataBindings.Add(New Binding("Text", MeteoDataBindingSource, "N", True))
        Label8.DataBindings.Add(New Binding("Text", MeteoDataBindingSource, "E", True))
    End Sub

    Private Sub rbtn1_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn1.CheckedChanged
        ' CheckedChanged fires for both the button losing the check and the one gaining it. The
        ' Checked test means only the newly checked button runs a query.
        If rbtn1.Checked Then GetDataPromerz("SELECT * FROM Promerz WHERE Zona = 1")
    End Sub

    Private Sub rbtn2_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn2.CheckedChanged
        If rbtn2.Checked Then GetDataPromerz("SELECT * FROM Promerz WHERE Zona = 2")
    End Sub

    Private Sub rbtn3_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn3.CheckedChanged
        ' grpRayon is shown only while rbtn3 is checked, and hidden again when another option
        ' takes the check.
        grpRayon.Visible = rbtn3.Checked
        If rbtn3.Checked Then GetDataPromerz("SELECT * FROM Promerz WHERE Zona = 5")
    End Sub

    Private Sub rbtn1_1_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn1_1.CheckedChanged
        ' The zone numbers do not follow the button names: rbtn1_1 selects zone 3, rbtn1_2 zone 4,
        ' and rbtn3 zone 5.
        If rbtn1_1.Checked Then GetDataPromerz("SELECT * FROM Promerz WHERE Zona = 3")
    End Sub


    Private Sub rbtn1_2_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn1_2.CheckedChanged
        If rbtn1_2.Checked Then GetDataPromerz("SELECT * FROM Promerz WHERE Zona = 4")
    End Sub

    Private Sub F_Meteo_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        F_Main.rbtnMeteo.Checked = True
        ' The Tag holds this form's Name while the form is active. FormClosing clears it back to
        ' an empty string.
        F_Main.rbtnMeteo.Tag = Name
    End Sub

    Private Sub F_Meteo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        F_Main.rbtnMeteo.Checked = False
        F_Main.rbtnMeteo.Tag = ""
    End Sub

    Private Sub lstPic_SelectedIndexChanged(sender As Object, e As EventArgs)


    End Sub
End Class
End Namespace
