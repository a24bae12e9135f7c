' Lets the user pick a folder and lists the .dbf files at its top level and its subfolders;
' choosing a file loads it through the Jet OLE DB dBASE IV provider into a fresh DataSet, binds it
' to the grid and shows one header byte. Path, set in OpenBase, must exist before any list works,
' and PathBase adds the chosen subfolder to it. Activation and closing keep a radio button on
' F_Main in step with this form.
Imports System.Data.OleDb, System.Data, System.IO, System.Text

Namespace SpecPomosch
Public Class F_RIK
    Private oleConnect As New OleDb.OleDbConnection
    Private oleCommanda As New OleDb.OleDbCommand
    Dim Path As String
    Dim PathBase As String
    Dim adapter As OleDbDataAdapter
    Dim ds As New DataSet

    Public Shared Sub SetDoubleBuffered(ByVal control As Control)
        ' DoubleBuffered is not public on Control, so it is set through reflection to cut grid
        ' flicker.
        GetType(Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.SetProperty, Nothing, control, New Object() {True})
    End Sub
    Sub OpenBase()
        If Me.FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            Path = FolderBrowserDialog1.SelectedPath

            ListFiles(Path, Me.lstFile)
            ListFolders(Path, lstDyrektory)
        End If
        ' Runs even when the dialog is cancelled, so focus always returns to the grid.
        grdData.Select()
    End Sub

    Private Sub ListFiles(filesPath As String, lstAdd As ListBox)
        lstAdd.Items.Clear()
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(
           filesPath, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.dbf")
            lstAdd.Items.Add(My.Computer.FileSystem.GetFileInfo(foundFile).Name)
        Next
    End Sub
    Private Sub ListFolders(folderPath As String, lstAdd As ListBox)
        lstAdd.Items.Clear()
        Dim subDirs() As String = Directory.GetDirectories(folderPath)
        For Each dir As String In subDirs
            lstAdd.Items.Add(IO.Path.GetFileName(dir))
        Next
    End Sub

    Private Sub lstFile_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstFile.SelectedIndexChanged
        If Me.lstFile.SelectedItem Is Nothing Then Return
        Read_Base(Path, Me.lstFile.SelectedItem.ToString, Me.grdData)
    End Sub
    Private Sub Read_Base(put As String, tableName As String, TableView As DataGridView)

        Try
            ds = New DataSet()
            ' Data Source is a folder; with the dBASE provider each file in it is a table, so the
            ' file name serves as the table name.
            oleConnect.ConnectionString = $"Provider=Microsoft.Jet.OLEDB.4.0;Data Source={put.ToString};Extended Properties=dBASE IV;User ID=Admin;Password="
            oleCommanda.Connection = oleConnect
            oleCommanda.CommandType = CommandType.Text
            ' Doubling "]" keeps a name containing that character inside the bracketed identifier.
            oleCommanda.CommandText = "SELECT * FROM [" & tableName.Replace("]", "]]") & "]"

            ' открытие таблицы
            adapter = New OleDbDataAdapter(oleCommanda)
            oleConnect.Open()
            adapter.Fill(ds, tableName)
            oleConnect.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ' On failure the grid keeps its previous view and the label is left unchanged; Finally
            ' still runs.
            Return

        Finally
            ' Closes the connection only when an exception struck between Open and Close.
            If (Not (oleConnect) Is Nothing) Then
                If oleConnect.State <> ConnectionState.Closed Then
                    oleConnect.Close()
                End If
            End If
        End Try
        ' Fill named the table after the file name, so the same key finds it here.
        TableView.DataSource = ds.Tables(tableName).DefaultView
        Dim bfs As New FileStream(put & "\" & tableName, FileMode.Open, FileAccess.Read)
        ' The byte at offset 29 of the file is appended to the label as a decimal number.
        bfs.Seek(29, SeekOrigin.Begin)
        lblInfo.Text = tableName & " - " & bfs.ReadByte
        bfs.Close()
    End Sub
    Private Sub F_RIK_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnRIK.Checked = True
        F_Main.rbtnRIK.Tag = Me.Name
    End Sub
    Private Sub F_RIK_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnRIK.Checked = False
        F_Main.rbtnRIK.Tag = ""
    End Sub

    Private Sub lstDyrektory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstDyrektory.SelectedIndexChanged
        If Me.lstDyrektory.SelectedItem Is Nothing Then Return
        ' The subfolder name is joined to the folder picked in OpenBase.
        PathBase = Path & "\" & Me.lstDyrektory.SelectedItem.ToString
        ListFiles(PathBase, lstBase)
    End Sub

    Private Sub lstBase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstBase.SelectedIndexChanged
        If Me.lstBase.SelectedItem Is Nothing Then Return
        Read_Base(PathBase, Me.lstBase.SelectedItem.ToString, Me.grdData)
    End Sub

    Private Sub F_RIK_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetDoubleBuffered(grdData)
        Dim colEncode As EncodingInfo() = Encoding.GetEncodings()
        For Each enc As EncodingInfo In colEncode
            Dim enc1 As Encoding = enc.GetEncoding()
            ' Inserting at Count appends, keeping each encoding in enumeration order as "codepage
            ' - name".
            cmbEncod.Items.Insert(cmbEncod.Items.Count, CStr(enc.CodePage) & " - " & enc.DisplayName)
            Application.DoEvents()
        Next
    End Sub
End Class
End Namespace
