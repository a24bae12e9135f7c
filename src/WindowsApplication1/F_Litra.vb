' Shows a library of PDF documents stored in MySQL tables: a tree groups documents by type, and
' choosing a document opens it in a new tab that hosts an AxAcroPDF control. The grids grdTip and
' grdDoc serve as row buffers. GetDataDoc_Tip and GetDataDoc_Spisok refill their binding sources,
' and the tree loops then read grid cells by column position. Every Doc_Spisok query replaces the
' same table, so grdDoc holds only the latest result and each loop must read it before the next
' fill. The fields X and Y are loop counters shared by several handlers, and file paths are built
' from the folder shown in tsMail.
Imports MySql.Data.MySqlClient

Namespace WindowsApplication1
Public Class F_Litra
    ''' <summary>
    ''' Increases once for each opened document and gives each new viewer control a distinct name.
    ''' </summary>
    Private ButtonCounter As Integer = 0
    Private X As Integer = 0
    Private Y As Integer = 0
    Private ReadOnly Doc_SpisokDataBindingSource As New BindingSource
    Private Doc_SpisokDataAdapter As New MySqlDataAdapter
    Private ReadOnly Doc_TipDataBindingSource As New BindingSource
    Private Doc_TipDataAdapter As New MySqlDataAdapter
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub GetDataDoc_Tip(selectCommand As String)
        Try
            ' A new adapter is made on each call and replaces the field, so the field always
            ' refers to the most recent query.
            Doc_TipDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder =
                New MySqlCommandBuilder(Doc_TipDataAdapter)
            Dim table = New DataTable With {
                .Locale = System.Globalization.CultureInfo.InvariantCulture
            }
            Doc_TipDataAdapter.Fill(table)
            Doc_TipDataBindingSource.DataSource = table
        Catch ex As System.Data.OleDb.OleDbException
            Windows.Forms.MessageBox.Show(Err().Description)
        End Try
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub GetDataDoc_Spisok(selectCommand As String, Optional findText As String = Nothing)
        Try
            Doc_SpisokDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            If findText IsNot Nothing Then
                ' Wraps the text in wildcards for LIKE. For example, "pump" becomes "%pump%",
                ' which matches any Tag with pump anywhere in it. An empty findText gives "%%",
                ' which matches every non-null Tag.
                Doc_SpisokDataAdapter.SelectCommand.Parameters.AddWithValue("@find", "%" & findText & "%")
            End If
            Dim commandBuilder =
                New MySqlCommandBuilder(Doc_SpisokDataAdapter)
            Dim table = New DataTable With {
                .Locale = System.Globalization.CultureInfo.InvariantCulture
            }
            Doc_SpisokDataAdapter.Fill(table)
            Doc_SpisokDataBindingSource.DataSource = table
        Catch ex As System.Data.OleDb.OleDbException
            Windows.Forms.MessageBox.Show(Err().Description)
        End Try
    End Sub
    ' Метод для нажатия на выбраную кнопку
    Private Sub NewButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim ButtonClicked As System.Windows.Forms.Button
        ButtonClicked = DirectCast(sender, Button)
        ' Removes whichever tab is selected at the moment of the click.
        TabControl1.TabPages.Remove(TabControl1.SelectedTab)
    End Sub
    ''''''''''''''''''''''''
    Private Sub F_Litra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono's grid shows no rows when bound to a BindingSource that has no list yet.
        GetDataDoc_Spisok("SELECT * FROM Doc_Spisok")
        ' Both sources must hold a list before the grids are bound, because the loops below read
        ' rows through the grids.
        GetDataDoc_Tip("SELECT * FROM Doc_Tip")
        grdDoc.DataSource = Doc_SpisokDataBindingSource
        grdTip.DataSource = Doc_TipDataBindingSource

        X = 0
        TreeDoc.Nodes.Clear()
        ' Builds one top-level node per type, named from Doc_Tip column 1. Under it goes one child
        ' per Doc_Spisok row whose Tip equals the type's column 0.
        GetDataDoc_Tip("SELECT * FROM Doc_Tip ORDER BY Naimen")
        Do While X <> grdTip.RowCount
            TreeDoc.Nodes.Add(grdTip.Rows(X).Cells(1).Value)
            GetDataDoc_Spisok("SELECT * FROM Doc_Spisok WHERE Tip=" & grdTip.Rows(X).Cells(0).Value & " ORDER BY Naimen")
            Y = 0
            Do While Y <> grdDoc.RowCount
                ' Doc_Spisok column 3 gives the node text, column 0 goes into Tag and is later
                ' matched against Kod, and column 2 becomes the tooltip that serves as the tab
                ' title.
                TreeDoc.Nodes(X).Nodes.Add(grdDoc.Rows(Y).Cells(3).Value)
                TreeDoc.Nodes(X).Nodes(Y).Tag = grdDoc.Rows(Y).Cells(0).Value
                TreeDoc.Nodes(X).Nodes(Y).ToolTipText = grdDoc.Rows(Y).Cells(2).Value
                Y = Y + 1
            Loop
            X = X + 1
        Loop
        ' Must run once per rebuild, because it appends a count to whatever text the nodes have.
        TreeDocCount()
        ' Setting the text raises tsMail_TextChanged, which shows tsMail only when the folder is
        ' missing.
        tsMail.Text = My.Settings.Mail_Path
        lblSelectedPage.Text = ""
    End Sub
    Private Sub TreeDoc_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeDoc.AfterSelect
        ' Type nodes get no Tag, so only document nodes with a positive code open a tab.
        If TreeDoc.SelectedNode.Tag > 0 Then
            Me.SuspendLayout()
            Dim NewTabPage As New TabPage
            ButtonCounter += 1
            NewTabPage.Text = TreeDoc.SelectedNode.ToolTipText

            TabControl1.TabPages.Add(NewTabPage)
            ' The new page is the last one, so this selects it.
            TabControl1.SelectedTab = TabControl1.TabPages(TabControl1.TabPages.Count - 1)
            NewTabPage.ToolTipText = TreeDoc.SelectedNode.Text

            lblSelectedPage.Text = TabControl1.SelectedTab.ToolTipText
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Litra))

            Dim NewAxAcroPDF As New AxAcroPDFLib.AxAcroPDF
            NewAxAcroPDF.BeginInit()
            NewAxAcroPDF.Enabled = True
            NewAxAcroPDF.Location = New System.Drawing.Point(0, 0)
            NewAxAcroPDF.Name = "AxAcroPDF" & ButtonCounter.ToString
            ' The state is looked up under the generated name, for example "AxAcroPDF3.OcxState"
            ' for the third document. It is assigned between BeginInit and EndInit, before the
            ' control is started.
            NewAxAcroPDF.OcxState = CType(resources.GetObject(NewAxAcroPDF.Name & ".OcxState"), System.Windows.Forms.AxHost.State)
            NewTabPage.Controls.Add(NewAxAcroPDF)
            NewAxAcroPDF.EndInit()
            NewAxAcroPDF.Dock = DockStyle.Fill

            ' Refetches the single document row by its code, so grdDoc now holds that row instead
            ' of the tree data.
            GetDataDoc_Spisok("SELECT * FROM Doc_Spisok WHERE Kod=" & TreeDoc.SelectedNode.Tag)
            ' Joins the folder and the file name from column 4. For example, "D:\Docs" and "a.pdf"
            ' give "D:\Docs\a.pdf".
            If IO.File.Exists(tsMail.Text & "\" & grdDoc.Rows(0).Cells(4).Value) = True Then
                NewAxAcroPDF.LoadFile(tsMail.Text & "\" & grdDoc.Rows(0).Cells(4).Value)
                ' The tab's Tag stores the full path so tsOpen_Click can open the same file
                ' outside the form.
                NewTabPage.Tag = tsMail.Text & "\" & grdDoc.Rows(0).Cells(4).Value
            Else
                NewTabPage.Text = "Ошибка доступа"
                ' The tab's Tag stays unset in this branch, so tsOpen_Click reports that the file
                ' is not found for this tab.
                NewAxAcroPDF.LoadFile(My.Application.Info.DirectoryPath + "\Data\Litra.pdf")
            End If

            NewAxAcroPDF.setShowToolbar(True)
            NewAxAcroPDF.setShowScrollbars(True)
            NewAxAcroPDF.Select()

            'создаем кнопку
            Dim NewButton As New Button
            ' Добавляем текст
            NewButton.Text = "X"
            ' Добавляем на новый контейнер созданную кнопку

            NewAxAcroPDF.Controls.Add(NewButton)
            ' Задаем новой кнопке координаты расположения
            NewButton.Location = New System.Drawing.Point(NewAxAcroPDF.Width - 60, 50)
            ' Задаем новой кнопке ее размер
            NewButton.Size = New System.Drawing.Size(25, 25)
            ' устанавливаем кнопку на восточную сторону
            NewButton.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
            ' Подключаем кнопку к обработчику событий
            AddHandler NewButton.Click, AddressOf NewButton_Click
            Me.ResumeLayout()
            NewAxAcroPDF.ShowAboutBox()
            ' Marks nodes already opened in this session.
            TreeDoc.SelectedNode.BackColor = Color.GreenYellow
            TreeDoc.SelectedNode.ForeColor = Color.Red
        End If
    End Sub
    Private Sub tsMail_TextChanged(sender As Object, e As EventArgs) Handles tsMail.TextChanged
        ' tsMail is shown in red only when the folder does not exist, which prompts the user to
        ' pick one. A valid folder hides it.
        If IO.Directory.Exists(tsMail.Text) = True Then
            tsMail.ForeColor = Color.Blue
            tsMail.Visible = False
        Else
            tsMail.ForeColor = Color.Red
            tsMail.Visible = True
        End If
    End Sub

    Private Sub tsMail_Click(sender As Object, e As EventArgs) Handles tsMail.Click
        Dim dlgResult As DialogResult = FolderBrowserDialog1.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then

            tsMail.Text = FolderBrowserDialog1.SelectedPath
            ' Stores the choice in the Mail_Path setting, which F_Litra_Load reads back into
            ' tsMail.
            My.Settings.Mail_Path = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub chkFind_CheckedChanged(sender As Object, e As EventArgs) Handles chkFind.CheckedChanged
        txtFind.Enabled = chkFind.Checked
        If chkFind.Checked = False Then
            ' Clearing the text raises txtFind_TextChanged and refills grdDoc. The rebuild below
            ' then overwrites grdDoc again.
            txtFind.Text = ""
            Me.SuspendLayout()
            ' Rebuilds the full, unfiltered tree, as F_Litra_Load does, and then applies the
            ' expand choice and the counts.
            X = 0
            TreeDoc.Nodes.Clear()
            GetDataDoc_Tip("SELECT * FROM Doc_Tip ORDER BY Naimen")
            Do While X <> grdTip.RowCount
                TreeDoc.Nodes.Add(grdTip.Rows(X).Cells(1).Value)
                GetDataDoc_Spisok("SELECT * FROM Doc_Spisok WHERE Tip=" & grdTip.Rows(X).Cells(0).Value & " ORDER BY Naimen")
                Y = 0
                Do While Y <> grdDoc.RowCount
                    TreeDoc.Nodes(X).Nodes.Add(grdDoc.Rows(Y).Cells(3).Value)
                    TreeDoc.Nodes(X).Nodes(Y).Tag = grdDoc.Rows(Y).Cells(0).Value
                    TreeDoc.Nodes(X).Nodes(Y).ToolTipText = grdDoc.Rows(Y).Cells(2).Value
                    Y = Y + 1
                Loop
                X = X + 1
            Loop
            Expand_Collaps()
            TreeDocCount()
            Me.ResumeLayout()
            TreeDoc.Select()
        End If
    End Sub

    Private Sub txtFind_Enter(sender As Object, e As EventArgs) Handles txtFind.Enter
        GetDataDoc_Spisok("SELECT * FROM Doc_Spisok WHERE Tag LIKE @find ORDER BY Naimen", txtFind.Text)

        ' Sizes the list to a third of the form. For example, a width of 1000 gives 333.
        lstFind.Width = Me.Width / 3
        lstFind.Visible = True

    End Sub
    Private Sub txtFind_MouseLeave(sender As Object, e As EventArgs) Handles txtFind.MouseLeave
        lstFind.Visible = False
        Me.SuspendLayout()
        X = 0
        ' With search on, every type node is still added. Each one gets only the documents whose
        ' Tag matches the text, so a type with no match shows a count of 0.
        If chkFind.Checked = True Then
            TreeDoc.Nodes.Clear()
            GetDataDoc_Tip("SELECT * FROM Doc_Tip ORDER BY Naimen")
            Do While X <> grdTip.RowCount
                TreeDoc.Nodes.Add(grdTip.Rows(X).Cells(1).Value)
                GetDataDoc_Spisok("SELECT * FROM Doc_Spisok WHERE Tip=" & grdTip.Rows(X).Cells(0).Value & " AND Tag LIKE @find ORDER BY Naimen", txtFind.Text)
                Y = 0
                Do While Y <> grdDoc.RowCount
                    TreeDoc.Nodes(X).Nodes.Add(grdDoc.Rows(Y).Cells(3).Value)
                    TreeDoc.Nodes(X).Nodes(Y).Tag = grdDoc.Rows(Y).Cells(0).Value
                    TreeDoc.Nodes(X).Nodes(Y).ToolTipText = grdDoc.Rows(Y).Cells(2).Value
                    Y = Y + 1
                Loop
                X = X + 1
            Loop
        End If
        Expand_Collaps()
        TreeDocCount()
        Me.ResumeLayout()
        TreeDoc.Select()

    End Sub

    Private Sub txtFind_TextChanged(sender As Object, e As EventArgs) Handles txtFind.TextChanged
        GetDataDoc_Spisok("SELECT * FROM Doc_Spisok WHERE Tag LIKE @find ORDER BY Naimen", txtFind.Text)
        X = 0

        ' Fills the suggestion list with the text column of every matching document.
        lstFind.Items.Clear()
        Do While X <> grdDoc.RowCount

            lstFind.Items.Add(grdDoc.Rows(X).Cells(3).Value)
            X = X + 1
        Loop

    End Sub
    ''' <summary>
    ''' Applies the ChkExpand setting to the current tree, so it must be called after each rebuild.
    ''' </summary>
    Private Sub Expand_Collaps()
        If ChkExpand.Checked = True Then
            TreeDoc.ExpandAll()
        Else
            TreeDoc.CollapseAll()
        End If
    End Sub
    Private Sub TreeDocCount()
        X = 0
        Do While X <> TreeDoc.Nodes.Count
            ' Appends the number of children. For example, a type "Manuals" with 3 documents
            ' becomes "Manuals - 3".
            TreeDoc.Nodes(X).Text = TreeDoc.Nodes(X).Text + " - " + CStr(TreeDoc.Nodes(X).Nodes.Count)
            X = X + 1
        Loop
    End Sub
    Private Sub ChkExpand_CheckedChanged(sender As Object, e As EventArgs) Handles ChkExpand.CheckedChanged
        Expand_Collaps()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            ' SelectedTab is Nothing when no page remains, and the empty Catch absorbs the
            ' resulting error.
            lblSelectedPage.Text = TabControl1.SelectedTab.ToolTipText
        Catch ex As Exception
        End Try
    End Sub
    Private Sub F_Litra_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Marks this form's menu item in F_Main as open and records the form name in its Tag.
        ' FormClosing undoes both.
        F_Main.tsmLitra.Checked = True
        F_Main.tsmLitra.Tag = Me.Name
    End Sub

    Private Sub F_Litra_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.tsmLitra.Checked = False
        F_Main.tsmLitra.Tag = ""
    End Sub


    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Any error from the removal is skipped, for example when no tab is selected.
        On Error Resume Next
        TabControl1.TabPages.Remove(TabControl1.SelectedTab)
    End Sub

    Private Sub TabControl1_ControlRemoved(sender As Object, e As ControlEventArgs) Handles TabControl1.ControlRemoved
        ' btnClose and tsOpen are hidden when the page count seen at removal time is one.
        If TabControl1.TabPages.Count = 1 Then
            btnClose.Visible = False
            tsOpen.Visible = False
        Else
            btnClose.Visible = True
            tsOpen.Visible = True
        End If
    End Sub

    Private Sub TabControl1_ControlAdded(sender As Object, e As ControlEventArgs) Handles TabControl1.ControlAdded
        btnClose.Visible = True
        tsOpen.Visible = True
    End Sub

    Private Sub tsOpen_Click(sender As Object, e As EventArgs) Handles tsOpen.Click
        ' Only tabs whose file was found carry a path in Tag. Those paths go to Process.Start to
        ' open the file outside the form.
        If IO.File.Exists(TabControl1.SelectedTab.Tag) = True Then
            Process.Start(TabControl1.SelectedTab.Tag)
        Else
            MsgBox("Файл не найден.")
        End If
    End Sub

End Class
End Namespace
