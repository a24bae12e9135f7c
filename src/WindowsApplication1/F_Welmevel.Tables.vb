' Loads rows from the MySQL tables Voda and Truby into binding sources and binds form controls to
' them. GetDataSpec and the GetData loaders share one pattern: build an adapter on
' F_Main.connString, fill a new invariant-culture DataTable, then set it as a binding source's
' DataSource. The Load handler fills DataBindingSource first and closes the form if that gives no
' rows. It then binds lstTemp and the property labels to that source. Last, it fills three combo
' boxes with distinct Diam values, one for each Sort value.
Imports MySql.Data.MySqlClient
Namespace WindowsApplication1
Partial Public Class F_Welmevel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs selectCommand and sets the result as the source of DataBindingSource; the adapter stays
    ''' in the DataAdapter field.
    ''' </summary>
    Private Sub GetDataSpec(ByVal selectCommand As String)

        Try
            DataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            ' The command builder attaches itself to the adapter so it can generate insert, update
            ' and delete commands from the select.
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(DataAdapter)

            Dim table As DataTable = New DataTable
            ' The invariant culture keeps the table's sorting, comparison and filter behaviour
            ' from depending on the machine's regional settings.
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter.Fill(table)
            DataBindingSource.DataSource = table

        Catch eX As MySqlException
            ' On a MySqlException the binding source keeps its previous DataSource, so on a first
            ' load Count stays 0.
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private Sub frmWelmevel_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GetDataSpec("SELECT * FROM Voda")
        ' An empty Voda result, or a failed query, means there is nothing to show.
        If DataBindingSource.Count = 0 Then
            ' The close is posted with BeginInvoke so it runs after the Load handler returns, not
            ' during it.
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If
        ' lstTemp and the labels below share DataBindingSource, so choosing a row in the list
        ' moves the current position and every label shows that row's values.
        lstTemp.DataSource = DataBindingSource
        lstTemp.DisplayMember = "Temp"
        lstTemp.SelectedIndex = 10
        ' Passing True enables formatting, so each column value is converted to text for the
        ' label.
        lblPlotn.DataBindings.Add(New Binding("Text", DataBindingSource, "Plotn", True))
        lblD_vyaz.DataBindings.Add(New Binding("Text", DataBindingSource, "D_vyaz", True))
        lblK_vyaz.DataBindings.Add(New Binding("Text", DataBindingSource, "K_vyaz", True))
        lblTeployom.DataBindings.Add(New Binding("Text", DataBindingSource, "Teployom", True))
        lblRasshiren.DataBindings.Add(New Binding("Text", DataBindingSource, "Rasshiren", True))
        lblPrandl.DataBindings.Add(New Binding("Text", DataBindingSource, "Prandl", True))

        ' Each combo gets its own binding source, so choosing a diameter in one does not move the
        ' others.
        GetData3262("SELECT DISTINCT Diam FROM Truby WHERE Sort='1'")
        cmb3262.DisplayMember = "Diam"
        cmb3262.DataSource = DataBindingSource3262

        GetData10704("SELECT DISTINCT Diam FROM Truby WHERE Sort='2'")
        cmb10704.DisplayMember = "Diam"
        cmb10704.DataSource = DataBindingSource10704

        GetData18599("SELECT DISTINCT Diam FROM Truby WHERE Sort='5'")
        cmb18599.DisplayMember = "Diam"
        cmb18599.DataSource = DataBindingSource18599

        cmbSystem.SelectedIndex = 4
        lbl10704Pres.Text = ""
    End Sub

#Region "Таблицы ГОСТ 3262"
    ''' <summary>
    ''' Same pattern as GetDataSpec, but it fills DataAdapter3262 and DataBindingSource3262.
    ''' </summary>
    Private Sub GetData3262(ByVal selectCommand As String)

        Try
            DataAdapter3262 = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(DataAdapter3262)

            Dim table As DataTable = New DataTable
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter3262.Fill(table)
            DataBindingSource3262.DataSource = table

        Catch eX As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, but the result goes to DataBindingSource3262_S, separate from the diameter
    ''' list above.
    ''' </summary>
    Private Sub GetData3262_S(ByVal selectCommand As String)

        Try
            DataAdapter3262_S = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(DataAdapter3262_S)

            Dim table As DataTable = New DataTable
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter3262_S.Fill(table)
            DataBindingSource3262_S.DataSource = table

        Catch eX As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
#End Region

#Region "Таблицы ГОСТ 10704"
    ''' <summary>
    ''' Fills DataBindingSource10704, which backs cmb10704.
    ''' </summary>
    Private Sub GetData10704(ByVal selectCommand As String)

        Try
            DataAdapter10704 = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(DataAdapter10704)

            Dim table As DataTable = New DataTable
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter10704.Fill(table)
            DataBindingSource10704.DataSource = table

        Catch eX As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, filling DataBindingSource10704_S through its own adapter.
    ''' </summary>
    Private Sub GetData10704_S(ByVal selectCommand As String)

        Try
            DataAdapter10704_S = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(DataAdapter10704_S)

            Dim table As DataTable = New DataTable
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter10704_S.Fill(table)
            DataBindingSource10704_S.DataSource = table

        Catch eX As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
#End Region

#Region "Таблицы ГОСТ 18599"
    ''' <summary>
    ''' Fills DataBindingSource18599, which backs cmb18599; a failure leaves that combo's source
    ''' unchanged.
    ''' </summary>
    Private Sub GetData18599(ByVal selectCommand As String)

        Try
            DataAdapter18599 = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(DataAdapter18599)

            Dim table As DataTable = New DataTable
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter18599.Fill(table)
            DataBindingSource18599.DataSource = table

        Catch eX As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

#End Region

End Class
End Namespace
