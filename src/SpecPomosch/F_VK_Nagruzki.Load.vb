' Sets up the load-calculation form and keeps its list of recently opened files. The recent-file
' list lives in application settings and is mirrored into the main form's Open menu; clicking an
' entry reopens that path. On load, each MySQL query fills its own DataTable through its own
' adapter into a binding source, and grids, combo boxes and text boxes are then bound to those
' sources. The data fetches must run before the bindings, the column-count guard before any column
' is touched by index, and the 36 result rows must exist before HeaderText labels them and the
' numbering pass prefixes them.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Reflection
Imports MySql.Data.MySqlClient

Namespace SpecPomosch
Partial Public Class F_VK_Nagruzki
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the main form's Open drop-down from the saved paths, newest first, because
    ''' UpdateRecentFiles keeps index 0 as the latest file.
    ''' </summary>
    Public Sub LoadRecentFiles()
        Dim recentFiles = My.Settings.VkNRecentFiles
        ' A missing setting is replaced by an empty collection and stored back, so later Contains,
        ' Insert and Count calls have a collection to work on.
        If recentFiles Is Nothing Then
            My.Settings.VkNRecentFiles = New Specialized.StringCollection()
            recentFiles = My.Settings.VkNRecentFiles
        End If

        ' Clearing first keeps repeated calls from stacking duplicate menu items.
        F_Main.mnuOpen.DropDownItems.Clear()

        If recentFiles.Count > 0 Then
            ' Each item's text is the full path, with no image, and every item shares one click
            ' handler that reads the path back from that text.
            F_Main.mnuOpen.DropDownItems.AddRange(recentFiles.Cast(Of String).
                                                  Select(Function(filePath) New ToolStripMenuItem(filePath, Nothing, AddressOf RecentFileMenuItems_Click)).ToArray())
        End If
    End Sub

    ''' <summary>
    ''' Moves the given path to the front of the saved list and trims it to MAX_RECENT_FILES. It
    ''' expects the settings collection to exist, which LoadRecentFiles ensures. Example with a
    ''' limit of 3 and list [A, B, C]: opening B gives [B, A, C]; opening D gives [D, A, B, C], and
    ''' the loop removes C.
    ''' </summary>
    Private Sub UpdateRecentFiles(ByVal filePath As String)
        Dim recentFiles = My.Settings.VkNRecentFiles

        ' StringCollection compares with ordinary string equality, so the same path written with
        ' different letter case is kept as a separate entry.
        If recentFiles.Contains(filePath) Then recentFiles.Remove(filePath)
        recentFiles.Insert(0, filePath)

        ' Removing at index MAX_RECENT_FILES always drops the oldest entry past the limit, and the
        ' loop repeats until the count fits.
        While recentFiles.Count > MAX_RECENT_FILES
            recentFiles.RemoveAt(MAX_RECENT_FILES)
        End While

        ' The title uses the FileName field rather than the argument, so it shows whatever file
        ' the form currently holds.
        LoadRecentFiles()
        Text = F_Main.tsmNagruzki_VK.Text & " (" & FileName & ")"
    End Sub

    ''' <summary>
    ''' The sender is always one of the items built in LoadRecentFiles, so its text is a stored path
    ''' and becomes FileName directly before VKOpen runs.
    ''' </summary>
    Private Sub RecentFileMenuItems_Click(sender As Object, e As EventArgs)
        Dim clickedItem = DirectCast(sender, ToolStripMenuItem)
        FileName = clickedItem.Text

        VKOpen(True)
        Text = F_Main.tsmNagruzki_VK.Text & " (" & FileName & ")"
    End Sub


    ''' <summary>
    ''' Loads the full consumer table for grdLydi. The adapter is kept in a field, and the command
    ''' builder attached to it derives insert, update and delete commands from the select. On a
    ''' MySqlException the message is shown and the binding source keeps its previous DataSource;
    ''' other exceptions propagate to the caller.
    ''' </summary>
    Private Sub GetDataPotreb(selectCommand As String)
        Try
            'Specify a connection string. 
            PotrebDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)

            Dim PotrebCommandBuilder As New MySqlCommandBuilder(PotrebDataAdapter)

            ' With an invariant locale, sorting, filtering and string comparison inside the table
            ' do not depend on the user's regional settings.
            Dim PotrebTable As New DataTable
            PotrebTable.Locale = CultureInfo.InvariantCulture
            PotrebDataAdapter.Fill(PotrebTable)

            PotrebDataBindingSource.DataSource = PotrebTable

        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as GetDataPotreb, for the fixtures table shown in grdPribor.
    ''' </summary>
    Private Sub GetDataPribor(selectCommand As String)
        Try
            'Specify a connection string. 
            PriborDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)

            Dim PriborCommandBuilder As New MySqlCommandBuilder(PriborDataAdapter)

            Dim PriborTable As New DataTable
            PriborTable.Locale = CultureInfo.InvariantCulture
            PriborDataAdapter.Fill(PriborTable)

            PriborDataBindingSource.DataSource = PriborTable

        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, but the result feeds PotrebDomBindingSource, which the Load handler shares
    ''' between cmbDom and its text boxes.
    ''' </summary>
    Private Sub GetDataPotreb_Dom(selectCommand As String)
        Try
            'Specify a connection string. 
            PotrebDomDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)

            Dim PotrebCommandBuilder As New MySqlCommandBuilder(PotrebDomDataAdapter)

            Dim PotrebTable As New DataTable
            PotrebTable.Locale = CultureInfo.InvariantCulture
            PotrebDomDataAdapter.Fill(PotrebTable)

            PotrebDomBindingSource.DataSource = PotrebTable


        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for PotrebDushBindingSource, used by cmbDush and its text boxes.
    ''' </summary>
    Private Sub GetDataPotreb_Dush(selectCommand As String)
        Try
            'Specify a connection string. 
            PotrebDushDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)

            Dim PotrebCommandBuilder As New MySqlCommandBuilder(PotrebDushDataAdapter)

            Dim PotrebTable As New DataTable
            PotrebTable.Locale = CultureInfo.InvariantCulture
            PotrebDushDataAdapter.Fill(PotrebTable)

            PotrebDushBindingSource.DataSource = PotrebTable


        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for PotrebEdaBindingSource, used by cmbEda and its text boxes.
    ''' </summary>
    Private Sub GetDataPotreb_Eda(selectCommand As String)
        Try
            'Specify a connection string. 
            PotrebEdaDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)

            Dim PotrebCommandBuilder As New MySqlCommandBuilder(PotrebEdaDataAdapter)

            Dim PotrebTable As New DataTable
            PotrebTable.Locale = CultureInfo.InvariantCulture
            PotrebEdaDataAdapter.Fill(PotrebTable)

            PotrebEdaBindingSource.DataSource = PotrebTable
        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for NPDataBindingSource, shown in grdNP.
    ''' </summary>
    Private Sub GetDataNP(selectCommand As String)
        Try
            'Specify a connection string. 
            NPDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)

            Dim NPCommandBuilder As New MySqlCommandBuilder(NPDataAdapter)

            Dim NPTable As New DataTable
            NPTable.Locale = CultureInfo.InvariantCulture
            NPDataAdapter.Fill(NPTable)

            NPDataBindingSource.DataSource = NPTable

        Catch ex As MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' DoubleBuffered is a protected Control property, so it is set through reflection with
    ''' NonPublic and SetProperty. This makes large grids redraw off-screen and cuts flicker while
    ''' scrolling.
    ''' </summary>
    Public Shared Sub SetDoubleBuffered(control As Control)
        Dim uMethSet = GetType(Control).InvokeMember("DoubleBuffered", BindingFlags.Instance Or BindingFlags.SetProperty Or BindingFlags.NonPublic, Nothing, control, New Object() {True})
    End Sub


    ''' <summary>
    ''' Order matters here. The tables are fetched first, then bound, then checked for column count,
    ''' then laid out, and finally the result grid gets its fixed rows.
    ''' </summary>
    Private Sub F_VK_Nagruzki_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The column names are digits. They are quoted with backticks in MySQL, and the bindings
        ' below use the same names "1", "2" and so on as data members.
        Call GetDataNP("SELECT * FROM NP")
        ' The Sort values '1', '2' and '3' split one Potreb table into the three category sources,
        ' each ordered by column `1`.
        Call GetDataPotreb_Dom("SELECT * FROM Potreb WHERE Sort='1' Order By `1`")
        Call GetDataPotreb_Eda("SELECT * FROM Potreb WHERE Sort='2' Order By `1`")
        Call GetDataPotreb_Dush("SELECT * FROM Potreb WHERE Sort='3' Order By `1`")
        Call GetDataPribor("SELECT * FROM Pribor")
        ' Loads the whole unfiltered Potreb table separately, for the grid rather than the
        ' category combos.
        Call GetDataPotreb("SELECT * FROM Potreb")

        ' The combo box and these text boxes share one binding source, so choosing an item in
        ' cmbDom moves the current row and every bound text box follows it. The True argument
        ' turns on formatting for the displayed values.
        TextBox1.DataBindings.Add(New Binding("Text", PotrebDomBindingSource, "1", True))
        cmbDom.DataSource = PotrebDomBindingSource
        cmbDom.DisplayMember = "1"

        Label8.DataBindings.Add(New Binding("Text", PotrebDomBindingSource, "2", True))
        txtOb_Dom.DataBindings.Add(New Binding("Text", PotrebDomBindingSource, "7", True))
        txtGor_Dom.DataBindings.Add(New Binding("Text", PotrebDomBindingSource, "8", True))
        txtPrib_Dom.DataBindings.Add(New Binding("Text", PotrebDomBindingSource, "11", True))
        txtPrib_Chas_Dom.DataBindings.Add(New Binding("Text", PotrebDomBindingSource, "12", True))
        txt_Ob_Sut_Dom.DataBindings.Add(New Binding("Text", PotrebDomBindingSource, "5", True))
        txt_Gor_Sut_Dom.DataBindings.Add(New Binding("Text", PotrebDomBindingSource, "6", True))

        TextBox2.DataBindings.Add(New Binding("Text", PotrebEdaBindingSource, "1", True))
        cmbEda.DataSource = PotrebEdaBindingSource
        cmbEda.DisplayMember = "1"
        txtOb_Eda.DataBindings.Add(New Binding("Text", PotrebEdaBindingSource, "7", True))
        txtGor_Eda.DataBindings.Add(New Binding("Text", PotrebEdaBindingSource, "8", True))
        txtPrib_Eda.DataBindings.Add(New Binding("Text", PotrebEdaBindingSource, "11", True))
        txtPrib_Chas_Eda.DataBindings.Add(New Binding("Text", PotrebEdaBindingSource, "12", True))
        txt_Ob_Sut_Eda.DataBindings.Add(New Binding("Text", PotrebEdaBindingSource, "5", True))
        txt_Gor_Sut_Eda.DataBindings.Add(New Binding("Text", PotrebEdaBindingSource, "6", True))

        TextBox3.DataBindings.Add(New Binding("Text", PotrebDushBindingSource, "1", True))
        cmbDush.DataSource = PotrebDushBindingSource
        cmbDush.DisplayMember = "1"
        Label35.DataBindings.Add(New Binding("Text", PotrebDushBindingSource, "2", True))
        txtOb_Dush.DataBindings.Add(New Binding("Text", PotrebDushBindingSource, "7", True))
        txtGor_Dush.DataBindings.Add(New Binding("Text", PotrebDushBindingSource, "8", True))
        txtPrib_Dush.DataBindings.Add(New Binding("Text", PotrebDushBindingSource, "11", True))
        txtPrib_Chas_Dush.DataBindings.Add(New Binding("Text", PotrebDushBindingSource, "12", True))
        txt_Ob_Sut_Dush.DataBindings.Add(New Binding("Text", PotrebDushBindingSource, "5", True))
        txt_Gor_Sut_Dush.DataBindings.Add(New Binding("Text", PotrebDushBindingSource, "6", True))

        grdNP.DataSource = NPDataBindingSource
        grdLydi.DataSource = PotrebDataBindingSource
        grdPribor.DataSource = PriborDataBindingSource

        ' The code below indexes grdLydi columns up to 11 and grdPribor columns up to 10. If a
        ' query failed or returned fewer columns, the form closes instead. BeginInvoke queues the
        ' Close to run after Load returns rather than closing in the middle of the load.
        If grdLydi.ColumnCount < 12 OrElse grdPribor.ColumnCount < 11 Then
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If

        SetDoubleBuffered(grdLydi)
        SetDoubleBuffered(grdPribor)
        SetDoubleBuffered(grdResult)

        AddCol()

        grdLydi.Columns(0).HeaderText = "Водопотребители"
        grdLydi.Columns(1).HeaderText = "Измеритель"

        grdLydi.Columns(2).HeaderText = "Норма в ср. сутки (общая), л"
        grdLydi.Columns(3).HeaderText = "Норма в ср. сутки (горячая), л"
        grdLydi.Columns(4).HeaderText = "Норма в max. сутки (общая), л"
        grdLydi.Columns(5).HeaderText = "Норма в max. сутки (горячая), л"
        grdLydi.Columns(6).HeaderText = "Норма в час сутки (общая), л"
        grdLydi.Columns(7).HeaderText = "Норма в час сутки (горячая), л"

        grdLydi.Columns(8).HeaderText = "Расход воды прибором, общий, л/с"
        grdLydi.Columns(9).HeaderText = "Расход воды прибором, общий, л/ч"
        grdLydi.Columns(10).HeaderText = "Расход воды прибором, холодной или горячей, л/с"
        grdLydi.Columns(11).HeaderText = "Расход воды прибором, холодной или горячей, л/ч"

        ' With 12 columns, the loop widens columns 2 through 9 to 100. Columns 10 and 11 are then
        ' set to 150, and columns 0 and 1 keep the widths set just above.
        grdLydi.Columns(0).Width = 500
        grdLydi.Columns(1).Width = 150
        X = 2
        Do Until X = grdLydi.ColumnCount - 2
            grdLydi.Columns(X).Width = 100
            X = X + 1
        Loop
        grdLydi.Columns(10).Width = 150
        grdLydi.Columns(11).Width = 150

        grdPribor.Columns(0).HeaderText = "Санитарные приборы"
        grdPribor.Columns(1).HeaderText = "Расход воды общий, л/с"
        grdPribor.Columns(2).HeaderText = "Расход воды холодной, л/с"
        grdPribor.Columns(3).HeaderText = "Расход воды горячей, л/с"
        grdPribor.Columns(4).HeaderText = "Расход воды общий, л/ч"
        grdPribor.Columns(5).HeaderText = "Расход воды холодной, л/ч"
        grdPribor.Columns(6).HeaderText = "Расход воды горячей, л/ч"
        grdPribor.Columns(7).HeaderText = "Свободный напор"
        grdPribor.Columns(8).HeaderText = "Расход стоков от прибора, л/с"
        grdPribor.Columns(9).HeaderText = "Min диаметр подводки"
        grdPribor.Columns(10).HeaderText = "Min диаметр отвода"

        grdPribor.Columns(0).Width = 400
        X = 1
        ' With 11 columns, X runs from 1 to 8, so columns 1 to 8 become 125 wide and columns 9 and
        ' 10 keep their default width.
        Do Until X = grdPribor.ColumnCount - 2
            grdPribor.Columns(X).Width = 125
            X = X + 1
        Loop

        ' Fills the two rich-text boxes with help text taken from the project resources.
        rtfPotreb.Text = My.Resources.Paste_potreb
        rtfPribor.Text = My.Resources.Paste_pribor


        ' HeaderText addresses Rows(0) through Rows(35), so exactly 36 rows must exist before it
        ' runs; fewer rows would make it throw.
        X = 0
        Do Until X = 36
            grdResult.Rows.Add()
            X = X + 1
        Loop

        Call HeaderText()

        ' Runs after HeaderText so every label gets a one-based prefix; for example, row 0 becomes
        ' "1. Наименование". Running this pass twice would add the prefix twice.
        X = 0
        Do Until X = 36
            grdResult.Rows(X).HeaderCell.Value = X + 1 & ". " & grdResult.Rows(X).HeaderCell.Value
            X = X + 1
        Loop
        ' Each add button's caption is wrapped in the same two-symbol pair, in mirrored order on
        ' both sides.
        btnAdd_Dom.Text = ChrW(5121) & ChrW(8595) & " " & btnAdd_Dom.Text & " " & ChrW(8595) & ChrW(5121)
        btnAdd_Eda.Text = ChrW(5121) & ChrW(8595) & " " & btnAdd_Eda.Text & " " & ChrW(8595) & ChrW(5121)
        btnAdd_Dush.Text = ChrW(5121) & ChrW(8595) & " " & btnAdd_Dush.Text & " " & ChrW(8595) & ChrW(5121)
    End Sub

    ''' <summary>
    ''' Assigns a fixed label to each of the 36 result rows by index. Rows 1, 12, 15, 16, 17, 18,
    ''' 21, 24, 25 and 26 also get an aquamarine background and a bold 8.5-point font with character
    ''' set 204, which marks them as the key result rows. Each highlighted row gets its own new Font
    ''' object.
    ''' </summary>
    Private Sub HeaderText()
        grdResult.Rows(0).HeaderCell.Value = "Наименование"
        grdResult.Rows(1).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(1).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(1).HeaderCell.Value = "Количество потребителей"
        grdResult.Rows(2).HeaderCell.Value = "Общий в час наибольшего водопотребления, л"
        grdResult.Rows(3).HeaderCell.Value = "Холодной в час наибольшего водопотребления, л"
        grdResult.Rows(4).HeaderCell.Value = "Горячей в час наибольшего водопотребления, л"
        grdResult.Rows(5).HeaderCell.Value = "Расход воды прибором, л/сек"
        grdResult.Rows(6).HeaderCell.Value = "Расход воды прибором, л/час"
        grdResult.Rows(7).HeaderCell.Value = "Общий в сутки наибольшего водопотребления, л"
        grdResult.Rows(8).HeaderCell.Value = "Холодной в сутки наибольшего водопотребления, л"
        grdResult.Rows(9).HeaderCell.Value = "Горячей в сутки наибольшего водопотребления, л"
        grdResult.Rows(10).HeaderCell.Value = "NPсек (холодная вода)"
        grdResult.Rows(11).HeaderCell.Value = "а (холодная вода)"
        grdResult.Rows(12).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(12).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(12).HeaderCell.Value = "Расчётный расход холодной воды, л/сек"
        grdResult.Rows(13).HeaderCell.Value = "NPчас (холодная вода)"
        grdResult.Rows(14).HeaderCell.Value = "а (холодная вода)"
        grdResult.Rows(15).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(15).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(15).HeaderCell.Value = "Расчётный расход холодной воды (максимальный),м3/час"
        grdResult.Rows(16).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(16).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(16).HeaderCell.Value = "Расчётный расход холодной воды (средний),м3/час"
        grdResult.Rows(17).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(17).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(17).HeaderCell.Value = "Суточный расход холодной воды, м3/час"
        grdResult.Rows(18).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(18).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(18).HeaderCell.Value = "Суточный расход стоков, м3/час"
        grdResult.Rows(19).HeaderCell.Value = "NPсек (горячая вода)"
        grdResult.Rows(20).HeaderCell.Value = "а (горячая вода)"
        grdResult.Rows(21).HeaderCell.Value = "Расчётный расход горячей воды, л/сек"
        grdResult.Rows(21).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(21).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(22).HeaderCell.Value = "NPчас (горячая вода)"
        grdResult.Rows(23).HeaderCell.Value = "а (горячая вода)"
        grdResult.Rows(24).HeaderCell.Value = "Расчётный расход горячей воды (максимальный),м3/час"
        grdResult.Rows(24).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(24).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(25).HeaderCell.Value = "Расчётный расход горячей воды (средний),м3/час"
        grdResult.Rows(25).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(25).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(26).HeaderCell.Value = "Суточный расход горячей воды, м3/час"
        grdResult.Rows(26).DefaultCellStyle.BackColor = Color.Aquamarine
        grdResult.Rows(26).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5!, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdResult.Rows(27).HeaderCell.Value = "Тепловой поток в максимальный час, кКал/час (кВт/час)"
        grdResult.Rows(28).HeaderCell.Value = "Тепловой поток в средний час, кКал/час (кВт/час)"
        grdResult.Rows(29).HeaderCell.Value = "Часов работы в сутки или количество смен"
        grdResult.Rows(30).HeaderCell.Value = "Потребный напор на вводе"
        grdResult.Rows(31).HeaderCell.Value = "Потребный напор на вводе при пожаре"
        grdResult.Rows(32).HeaderCell.Value = "Внутреннее пожаротушение"
        grdResult.Rows(33).HeaderCell.Value = "Наружное пожаротушение"
        grdResult.Rows(34).HeaderCell.Value = "Исполнитель и сертификат"
        grdResult.Rows(35).HeaderCell.Value = "Единица измерения"
    End Sub

    Private Sub txtKol_Dom_TextChanged(sender As Object, e As EventArgs) Handles txtKol_Dom.TextChanged
        On Error Resume Next

    End Sub

End Class
End Namespace
