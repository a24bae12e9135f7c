' Loads, edits and saves a .dst file whose bytes are stored through a 256-entry substitution
' table. LoadDST decodes the file into the XML string strDST, and every view is built from that
' string. A DataSet table is bound to grdDst, grdSort holds a filtered copy of it, grdView shows
' any table, and DstToGrid gives grdMain one row per AcSmSheet element. Edits in grdMain put "*"
' in the row header. SaveDST either rebuilds those marked sheets inside strDST or writes the
' DataSet, then re-encodes the file on disk and reads it back. LoadDST must run first, because the
' other handlers parse strDST, which starts empty.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml

Namespace SpecPomosch
Public Class F_DST
    ''' <summary>
    ''' Decoded XML text of the open file. DstToGrid, grdMain_SelectionChanged and cmbTable each
    ''' parse it afresh. SaveDST replaces it after each changed sheet and again after writing.
    ''' </summary>
    Dim strDST As String
    ''' <summary>
    ''' Index of the table named AcSmProp in dataSetToWrite, which is the table grdDst binds to. If
    ''' no such table exists it keeps its current value, which starts at 0, the first table.
    ''' </summary>
    Dim TableNum As Integer = 0
    ''' <summary>
    ''' An empty name means no file is attached yet, so SaveDST asks for a path before writing.
    ''' </summary>
    Public FileName As String = ""
    ''' <summary>
    ''' Filled by ReadXml in LoadDST. grdDst is bound to one of its tables, so edits in that grid
    ''' and in btnRep land here, and SaveDST writes this DataSet when the sheet tab is not selected.
    ''' </summary>
    Dim dataSetToWrite As New DataSet
    ''' <summary>
    ''' True while DstToGrid fills grdMain, so that grdMain_CellValueChanged does not mark freshly
    ''' loaded rows as edited.
    ''' </summary>
    Dim open As Boolean = True
    ''' <summary>
    ''' Prefix and suffix wrapped around the numbers written by tsAutoNum. While unset they are
    ''' Nothing, which concatenates as an empty string.
    ''' </summary>
    Dim pref As String
    Dim suf As String

    ''' <summary>
    ''' Checks the main form's radio button and tags it with this form's Name while the form is
    ''' active. FormClosing clears both.
    ''' </summary>
    Private Sub F_DST_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnDST.Checked = True
        F_Main.rbtnDST.Tag = Me.Name
    End Sub

    Private Sub F_DST_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnDST.Checked = False
        F_Main.rbtnDST.Tag = ""
        ' Saving the column layout here is what lets LoadColumnOrder restore it on the next Load.
        SaveColumnOrder()
    End Sub

    ''' <summary>
    ''' DoubleBuffered is a protected Control property, so it is set through reflection with
    ''' NonPublic and Instance binding. This reduces redraw flicker on large grids.
    ''' </summary>
    Public Shared Sub SetDoubleBuffered(control As Control)
        GetType(Control).InvokeMember("DoubleBuffered", BindingFlags.SetProperty Or BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, control, New Object() {True})
    End Sub
    Private Sub F_DST_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetDoubleBuffered(grdDst)
        SetDoubleBuffered(grdView)
        SetDoubleBuffered(grdMain)
        LoadColumnOrder()
        For i As Integer = 0 To grdMain.Columns.Count - 1
            ' Tags each column with its name from the fifth character on, so "colMRevisionDate"
            ' becomes "RevisionDate". DstToGrid and grdMain_SelectionChanged look for this tag in
            ' quotes to match an XML line to a column. One grdSelect row is added per column, and
            ' grdMain_SelectionChanged fills those rows by the same index.
            grdMain.Columns(i).Tag = Mid(grdMain.Columns(i).Name, 5)
            grdSelect.Rows.Add()
        Next
        grdMain.RowHeadersDefaultCellStyle.Font = New Font(Font.FontFamily, 15, FontStyle.Regular)
        ' The bulk-edit toolbar items take the header texts of the columns they fill.
        tsKategoriya.Text = colMCategory.HeaderText
        tsOpisanie.Text = colMDesc.HeaderText
        tsCel.Text = colMIssuePurpose.HeaderText
    End Sub

    ''' <summary>
    ''' Does nothing if the dialog is cancelled. After a file is read, the window title, both
    ''' combos, grdDst, grdView, rtfView and grdMain are all refilled from it.
    ''' </summary>
    Public Sub LoadDST()
        Dim ofd = New OpenFileDialog
        ofd.Filter = "файл подшивки (dst)|*.dst"
        If ofd.ShowDialog(Me) = DialogResult.OK Then
            FileName = ofd.FileName
            If Not (File.Exists(FileName)) Then Throw New FileNotFoundException
            ' Environment variables in the path are expanded, and every byte is mapped through the
            ' decode table before it is read as text with StreamReader's default encoding
            ' detection.
            Dim encrypt() As Byte = IO.File.ReadAllBytes(Environment.ExpandEnvironmentVariables(FileName))
            Dim decrypt As New IO.MemoryStream(DecryptFile(encrypt))
            strDST = New IO.StreamReader(decrypt).ReadToEnd
            Dim fnm = Path.GetFileNameWithoutExtension(FileName)
            Me.Text = "Редактируем файл " & fnm & ".dst"

            Dim textReader = New StringReader(strDST)
            ' ReadXml infers tables from the element structure, so each repeated element type
            ' becomes one table of dataSetToWrite.
            dataSetToWrite.ReadXml(textReader)
            cmbTable.Items.Clear()
            For i As Integer = 0 To dataSetToWrite.Tables.Count - 1
                cmbTable.Items.Add(dataSetToWrite.Tables(i).TableName)
                ' If several tables share the name, the last matching index wins.
                If dataSetToWrite.Tables(i).TableName = "AcSmProp" Then TableNum = i
            Next
            grdDst.DataSource = dataSetToWrite.Tables(TableNum)

            ' Collects the first-column value of every grdDst row so that the filter combo can
            ' offer each distinct value once.
            Dim lst = New List(Of String)
            For i As Integer = 0 To grdDst.Rows.Count - 1
                lst.Add(grdDst.Rows(i).Cells(0).Value)
            Next


            ' Grouping removes duplicates, so first cells "A", "B", "A" give the filter items
            ' "Всё", "A", "B". "Всё" is the text cmbFiltr_SelectedIndexChanged treats as "show
            ' every row".
            Dim groupedAndCounted = From value In lst
                                    Group value By value Into Group
                                    Select value, Count = Group.Count()
            cmbFiltr.Items.Clear()
            cmbFiltr.Items.Add("Всё")
            For Each item In groupedAndCounted
                cmbFiltr.Items.Add(item.value)
            Next
            cmbFiltr.Sorted = True
            ' Clearing the items reset the index, so setting it to 0 changes it and raises
            ' cmbTable_SelectedIndexChanged, which fills grdView.
            If cmbTable.Items.Count > 0 Then cmbTable.SelectedIndex = 0
            rtfView.Text = strDST
            DstToGrid()
        End If
    End Sub
    ''' <summary>
    ''' Replaces each byte b with decode(b). The table has 256 entries, so every byte value has a
    ''' mapping and the output is the same length as the input.
    ''' </summary>
    Private Shared Function DecryptFile(ByVal bytes As IEnumerable(Of Byte)) As Byte()
        Return bytes.Select(Function(t) decode(t)).ToArray()
    End Function
    ''' <summary>
    ''' Maps each byte through the encode table, except that the byte &amp;HBD is written as
    ''' &amp;H53 instead of its table entry. SaveDST applies this to the plain file it has just
    ''' written.
    ''' </summary>
    Private Function EncryptFile(ByVal bytes As IEnumerable(Of Byte)) As Byte()
        Return bytes.Select(Function(t) If(t = &HBD, CByte(&H53), encode(t))).ToArray()
    End Function
    ''' <summary>
    ''' Parses strDST into a new DataSet on every change, so grdView shows a separate snapshot.
    ''' Edits made in grdView never reach dataSetToWrite or the file. Errors, such as index -1, are
    ''' shown in a message box.
    ''' </summary>
    Private Sub cmbTable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTable.SelectedIndexChanged
        Try
            Dim textReader = New StringReader(strDST)
            Dim dso = New DataSet
            dso.ReadXml(textReader)
            grdView.DataSource = dso.Tables(cmbTable.SelectedIndex)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grdSort as an unbound copy of the grdDst rows whose first cell equals the filter
    ''' text, or of all rows for "Всё".
    ''' </summary>
    Private Sub cmbFiltr_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFiltr.SelectedIndexChanged
        Try
            grdSort.Columns.Clear()
            grdSort.Rows.Clear()
            If grdDst.Rows.Count > 0 Then
                ' Numbers the grdDst row headers from 1, but only once, while the first header is
                ' still empty. The copies carry this number, and grdSort_SelectionChanged uses it
                ' to find the source row. Str adds a leading space, so row index 2 gets " 3".
                If grdDst.Rows(0).HeaderCell.Value = "" Then
                    For i As Integer = 0 To grdDst.Rows.Count - 1
                        grdDst.Rows(i).HeaderCell.Value = Str(i + 1)
                    Next
                End If
            End If
            For Each c As DataGridViewColumn In grdDst.Columns
                ' Cloned columns give grdSort the same layout as grdDst, so a cell's column index
                ' means the same column in both grids.
                grdSort.Columns.Add(c.Clone())
            Next
            If cmbFiltr.Text = "Всё" Then
                For Each r As DataGridViewRow In grdDst.Rows
                    If Not r.IsNewRow Then
                        Dim nr As DataGridViewRow
                        ' Cell values are copied one by one after cloning the row, so the copy
                        ' holds the data as it was when the filter was applied.
                        nr = r.Clone
                        For i As Integer = 0 To r.Cells.Count - 1
                            nr.Cells(i).Value = r.Cells(i).Value
                        Next
                        grdSort.Rows.Add(nr)
                        grdSort.Rows(grdSort.Rows.Count - 1).HeaderCell.Value = Str(r.HeaderCell.Value)
                    End If
                Next
            Else
                For Each r As DataGridViewRow In grdDst.Rows
                    If Not r.IsNewRow Then
                        If r.Cells(0).Value = cmbFiltr.Text Then
                            Dim nr As DataGridViewRow
                            nr = r.Clone
                            For i As Integer = 0 To r.Cells.Count - 1
                                nr.Cells(i).Value = r.Cells(i).Value
                            Next
                            grdSort.Rows.Add(nr)
                            grdSort.Rows(grdSort.Rows.Count - 1).HeaderCell.Value = Str(r.HeaderCell.Value)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The first two columns of the copy cannot be edited. Edits to the other columns go back
        ' to grdDst through grdSort_CellEndEdit.
        grdSort.Columns(0).ReadOnly = True
        grdSort.Columns(1).ReadOnly = True
    End Sub

    ''' <summary>
    ''' Searches the third column (index 2) of grdDst. With chkFind off a cell must equal the text
    ''' exactly; with it on, a substring match is enough.
    ''' </summary>
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        If txtFind.Text <> "" Then
            If chkAll.Checked = False Then
                ' Starts after the current row and stops at the first match without wrapping, so
                ' after the last match the current cell stays put. A current cell must exist.
                For n As Integer = grdDst.CurrentCell.RowIndex + 1 To grdDst.Rows.Count - 1
                    If chkFind.Checked = False Then
                        If grdDst.Rows(n).Cells(2).Value = txtFind.Text Then
                            grdDst.CurrentCell = grdDst.Rows(n).Cells(2)
                            Exit For
                        End If
                    Else
                        ' Convert.ToString turns Nothing and DBNull into "", so empty cells can be
                        ' tested with Contains.
                        If Convert.ToString(grdDst.Rows(n).Cells(2).Value).Contains(txtFind.Text) Then
                            grdDst.CurrentCell = grdDst.Rows(n).Cells(2)
                            Exit For
                        End If
                    End If
                Next
            Else
                ' Selects every matching row and adds to the existing selection without clearing
                ' it.
                For n As Integer = 0 To grdDst.Rows.Count - 1
                    If chkFind.Checked = False Then
                        If grdDst.Rows(n).Cells(2).Value = txtFind.Text Then
                            grdDst.Rows(n).Selected = True
                        End If
                    Else
                        If Convert.ToString(grdDst.Rows(n).Cells(2).Value).Contains(txtFind.Text) Then
                            grdDst.Rows(n).Selected = True
                        End If
                    End If
                Next

            End If
        Else
            MsgBox("Укажите поисковую фразу", vbInformation)
            txtFind.Select()
        End If
    End Sub

    ''' <summary>
    ''' Works on the same column and with the same two matching modes as btnFind_Click. Writes go
    ''' into the bound DataTable, so they are saved by the DataSet path of SaveDST.
    ''' </summary>
    Private Sub btnRep_Click(sender As Object, e As EventArgs) Handles btnRep.Click
        If txtFind.Text <> "" And txtRep.Text <> "" Then
            If chkAll.Checked = False Then
                For n As Integer = grdDst.CurrentCell.RowIndex + 1 To grdDst.Rows.Count - 1
                    If chkFind.Checked = False Then
                        If grdDst.Rows(n).Cells(2).Value = txtFind.Text Then
                            grdDst.Rows(n).Cells(2).Value = txtRep.Text
                            grdDst.CurrentCell = grdDst.Rows(n).Cells(2)
                            Exit For
                        End If
                    Else
                        If grdDst.Rows(n).Cells(2).Value.ToString.Contains(txtFind.Text) Then
                            ' String.Replace changes every occurrence in the cell: "A-1-A" with
                            ' find "A" and replace "B" becomes "B-1-B".
                            grdDst.Rows(n).Cells(2).Value = grdDst.Rows(n).Cells(2).Value.ToString.Replace(txtFind.Text, txtRep.Text)
                            grdDst.CurrentCell = grdDst.Rows(n).Cells(2)
                            Exit For
                        End If
                    End If
                Next
            Else
                ' Shows progress on the main form's status bar. DoEvents on each row keeps the
                ' window repainting during a long pass.
                F_Main.pbStatus.Value = 0
                F_Main.pbStatus.Maximum = grdDst.Rows.Count
                F_Main.pbStatus.Visible = True
                For n As Integer = 0 To grdDst.Rows.Count - 1
                    If chkFind.Checked = False Then
                        If grdDst.Rows(n).Cells(2).Value = txtFind.Text Then
                            grdDst.Rows(n).Cells(2).Value = txtRep.Text
                            grdDst.Rows(n).Selected = True
                        End If
                    Else
                        If grdDst.Rows(n).Cells(2).Value.ToString.Contains(txtFind.Text) Then
                            grdDst.Rows(n).Cells(2).Value = grdDst.Rows(n).Cells(2).Value.ToString.Replace(txtFind.Text, txtRep.Text)
                            grdDst.Rows(n).Selected = True
                        End If
                    End If
                    F_Main.pbStatus.Value = n
                    My.Application.DoEvents()
                Next
                F_Main.pbStatus.Visible = False
            End If
        Else
            MsgBox("Укажите поисковую фразу и фразу для замены", vbInformation)
        End If
    End Sub
    ''' <summary>
    ''' Any failure after the backup is reported with a hint to restore from the .bak file.
    ''' </summary>
    Public Sub SaveDST()
        Try
            If FileName = "" Then
                Dim sfd = New SaveFileDialog
                sfd.Filter = "файл подшивки (dst)|*.dst"
                If sfd.ShowDialog(Me) = DialogResult.OK Then
                    FileName = sfd.FileName
                Else
                    Exit Sub
                End If
            End If
            ' Copies the current file to its full name plus ".bak", so "a.dst" gives "a.dst.bak",
            ' overwriting an earlier backup. If the copy fails, nothing is written.
            Try
                ' Проверяем наличие файла
                If File.Exists(FileName) Then
                    ' Создаем резервную копию файла с расширением .bak
                    File.Copy(FileName, FileName & ".bak", True) ' Перезаписываем, если существует
                End If
            Catch ex As Exception
                MsgBox("Ошибка: " & ex.Message)
                Exit Sub
            End Try
            ' On the third tab, only grdMain rows marked "*" are rebuilt into strDST. On any other
            ' tab, the whole DataSet is written instead.
            If TabControl1.SelectedIndex = 2 Then
                For i As Integer = 0 To grdMain.Rows.Count - 1
                    If grdMain.Rows(i).HeaderCell.Value <> "" Then
                        Dim nX As String = ""
                        If grdMain(colMCategory.Index, i).Value <> "" Then
                            ' Each non-empty cell fills its settings template by replacing "@"
                            ' with the cell value. Empty cells add no line at all.
                            nX = nX & vbCrLf & Replace(My.Settings.DST(0), "@", grdMain(colMCategory.Index, i).Value)
                        End If
                        If grdMain(colMDesc.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(1), "@", grdMain(colMDesc.Index, i).Value)
                        End If
                        If grdMain(colMIssuePurpose.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(2), "@", grdMain(colMIssuePurpose.Index, i).Value)
                        End If
                        ' The Class1, AcDbHandle and Class2 lines are the raw XML lines that
                        ' DstToGrid kept in the cell Tag, written back verbatim.
                        nX = nX & vbCrLf & grdMain(colMClass1.Index, i).Tag
                        nX = nX & vbCrLf & grdMain(colMAcDbHandle.Index, i).Tag
                        If grdMain(colMEnviron_FileName.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(5), "@", grdMain(colMEnviron_FileName.Index, i).Value)
                        End If
                        If grdMain(colMFileName.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(6), "@", grdMain(colMFileName.Index, i).Value)
                        End If
                        If grdMain(colMName.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(7), "@", grdMain(colMName.Index, i).Value)
                        End If
                        If grdMain(colMRelative_FileName.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(8), "@", grdMain(colMRelative_FileName.Index, i).Value)
                        End If
                        If grdMain(colMSpecialFolder_FileName.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(9), "@", grdMain(colMSpecialFolder_FileName.Index, i).Value)
                        End If
                        If grdMain(colMUnc_FileName.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(10), "@", grdMain(colMUnc_FileName.Index, i).Value)
                        End If
                        nX = nX & vbCrLf & My.Settings.DST(11)
                        If grdMain(colMNumber.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(12), "@", grdMain(colMNumber.Index, i).Value)
                        End If
                        If grdMain(colMRevisionDate.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(13), "@", grdMain(colMRevisionDate.Index, i).Value)
                        End If
                        If grdMain(colMRevisionNumber.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(14), "@", grdMain(colMRevisionNumber.Index, i).Value)
                        End If
                        nX = nX & vbCrLf & grdMain(colMClass2.Index, i).Tag
                        If grdMain(colMTitle.Index, i).Value <> "" Then
                            nX = nX & vbCrLf & Replace(My.Settings.DST(16), "@", grdMain(colMTitle.Index, i).Value)
                        End If
                        ' Splits on any line break and drops blank lines, which removes the
                        ' leading empty line and any empty Tag line. For example, vbCrLf & "<a/>"
                        ' & vbCrLf becomes "<a/>".
                        Dim lines() = nX.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
                        Dim nonEmptyLines = lines.Where(Function(line As String) Not String.IsNullOrWhiteSpace(line))
                        Dim result As String = String.Join(vbCrLf, nonEmptyLines)
                        ' Clearing the mark means a later save will not rebuild this row again.
                        grdMain.Rows(i).HeaderCell.Value = ""
                        ' Reparses strDST for every row. Each sheet whose inner XML contains this
                        ' row's AcDbHandle value gets the rebuilt content. strDST is re-saved at
                        ' once, so the next row sees the earlier changes.
                        Dim xmlDoc As XmlDocument = New XmlDocument
                        xmlDoc.LoadXml(strDST)
                        Dim nodes As XmlNodeList = xmlDoc.SelectNodes("//AcSmSheet")
                        For Each node As XmlNode In nodes
                            If Not IsNothing(grdMain(colMAcDbHandle.Index, i).Value) Then
                                If node.InnerXml.Contains(grdMain(colMAcDbHandle.Index, i).Value) Then
                                    ' Setting InnerXml parses the text, so a malformed template or
                                    ' value throws here and ends in the outer handler.
                                    node.InnerXml = result
                                    Dim sw As New StringWriter()
                                    xmlDoc.Save(sw)
                                    strDST = sw.ToString
                                End If
                            End If
                        Next
                    End If
                Next
                ' Saving to a StringWriter writes a UTF-16 declaration, so the text is changed to
                ' say utf-8 to match the UTF-8 encoding used for the write.
                My.Computer.FileSystem.WriteAllText(FileName, Replace(strDST, "utf-16", "utf-8"), False, System.Text.Encoding.UTF8)
            Else
                Try
                    If File.Exists(FileName) Then
                        File.Delete(FileName)

                    End If
                Catch ex As Exception
                    MsgBox("Ошибка: " & ex.Message)
                    Exit Sub
                End Try

                ' AcceptChanges marks every row unchanged; WriteXml then writes the current values
                ' as plain XML to the path that was just deleted.
                dataSetToWrite.AcceptChanges()
                dataSetToWrite.WriteXml(FileName)
            End If
            ' In both branches the file now holds plain text. It is byte-mapped with EncryptFile
            ' and overwritten, then read back and decoded, so strDST and rtfView show exactly what
            ' decoding the saved file gives.
            Dim encrypt() As Byte = IO.File.ReadAllBytes(FileName)
            Dim encrypt2() As Byte = Me.EncryptFile(encrypt)
            IO.File.WriteAllBytes(FileName, encrypt2)
            Dim encrypt3() As Byte = IO.File.ReadAllBytes(Environment.ExpandEnvironmentVariables(FileName))
            Dim decrypt As New IO.MemoryStream(DecryptFile(encrypt3))
            strDST = New IO.StreamReader(decrypt).ReadToEnd
            rtfView.Text = strDST
        Catch ex As Exception
            MessageBox.Show("Переименуйте *.bak файл для восстановления исходника" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' The copied row header holds the 1-based grdDst row number. Moving grdDst's current cell to
    ''' that row and the same column is what lets CellEndEdit write to the right cell. Errors, such
    ''' as a missing current cell or an empty header, are ignored.
    ''' </summary>
    Private Sub grdSort_SelectionChanged(sender As Object, e As EventArgs) Handles grdSort.SelectionChanged
        Try
            Dim i As Integer = grdSort.Rows(grdSort.CurrentCell.RowIndex).HeaderCell.Value
            grdDst.CurrentCell = grdDst.Rows(i - 1).Cells(grdSort.CurrentCell.ColumnIndex)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub grdSort_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdSort.CellEndEdit
        ' Relies on grdSort_SelectionChanged having already moved grdDst's current cell to the
        ' matching row and column.
        grdDst.CurrentCell.Value = grdSort.CurrentCell.Value
    End Sub

    ''' <summary>
    ''' Stores each column's DisplayIndex in Columns order, comma-separated, such as "2,0,1". The
    ''' file name is relative, so it lands in the current working directory.
    ''' </summary>
    Private Sub SaveColumnOrder()
        Dim columnOrder As New List(Of Integer)
        For Each column As DataGridViewColumn In grdMain.Columns
            columnOrder.Add(column.DisplayIndex)
        Next
        Dim orderString As String = String.Join(",", columnOrder)
        My.Computer.FileSystem.WriteAllText("columnOrder.txt", orderString, False)
    End Sub

    ''' <summary>
    ''' A missing file leaves the designer order. A parse error, or fewer numbers than columns,
    ''' stops the loop and leaves the columns already set as they are.
    ''' </summary>
    Private Sub LoadColumnOrder()
        Try
            If Not My.Computer.FileSystem.FileExists("columnOrder.txt") Then
                Exit Sub
            End If
            Dim orderString As String = My.Computer.FileSystem.ReadAllText("columnOrder.txt")
            Dim columnOrder As List(Of Integer) = orderString.Split(","c).Select(Function(x) Integer.Parse(x)).ToList()
            For i As Integer = 0 To grdMain.Columns.Count - 1
                grdMain.Columns(i).DisplayIndex = columnOrder(i)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grdMain from strDST, one row per AcSmSheet element. This discards unsaved grid
    ''' edits and their "*" marks.
    ''' </summary>
    Private Sub DstToGrid()
        open = True
        Dim xmlDoc As XmlDocument = New XmlDocument
        xmlDoc.LoadXml(strDST)
        Dim nodes As XmlNodeList = xmlDoc.SelectNodes("//AcSmSheet")
        grdMain.Rows.Clear()
        For Each node As XmlNode In nodes
            ' Putting a line break between every "><" places each element on its own line.
            ' "<a>x</a><b>y</b>" becomes two lines, and rtfXml.Lines is then used to split them.
            Dim pattern As String = "(><)"
            Dim replacement As String = ">" & Environment.NewLine & "<"
            Dim result As String = Regex.Replace(node.InnerXml, pattern, replacement)
            rtfXml.Text = result
            grdMain.Rows.Add()
            For j As Integer = 0 To rtfXml.Lines.Count - 1
                For k As Integer = 0 To grdMain.Columns.Count - 1
                    ' A line belongs to a column when it contains the column's tag in quotes. The
                    ' line is parsed on its own, its inner text becomes the cell value, and the
                    ' raw line goes into the cell Tag. When several lines match, the last one
                    ' wins.
                    If rtfXml.Lines(j).Contains("""" & grdMain.Columns(k).Tag & """") Then
                        Dim xmlDoc0 As XmlDocument = New XmlDocument
                        xmlDoc0.LoadXml(rtfXml.Lines(j))
                        grdMain.Rows(grdMain.Rows.Count - 1).Cells(k).Tag = rtfXml.Lines(j)
                        grdMain.Rows(grdMain.Rows.Count - 1).Cells(k).Value = xmlDoc0.DocumentElement.InnerText
                    End If
                Next
                ' Lines for these two classes are kept whole, as both value and Tag, and SaveDST
                ' writes them back unchanged.
                If rtfXml.Lines(j).Contains("<AcSmAcDbLayoutReference clsid=") Then
                    grdMain(colMClass1.Index, grdMain.Rows.Count - 1).Tag = rtfXml.Lines(j)
                    grdMain(colMClass1.Index, grdMain.Rows.Count - 1).Value = rtfXml.Lines(j)
                End If
                If rtfXml.Lines(j).Contains("<AcSmSheetViews clsid=") Then
                    grdMain(colMClass2.Index, grdMain.Rows.Count - 1).Tag = rtfXml.Lines(j)
                    grdMain(colMClass2.Index, grdMain.Rows.Count - 1).Value = rtfXml.Lines(j)
                End If
            Next
        Next
        ' From here on, value changes in grdMain mark their row as edited.
        open = False
    End Sub

    ''' <summary>
    ''' Shows the selected sheet's XML in rtfXml, highlights the line for the current column, and
    ''' lists the row's values in grdSelect. If the row has no AcDbHandle value, rtfXml keeps its
    ''' previous text.
    ''' </summary>
    Private Sub grdMain_SelectionChanged(sender As Object, e As EventArgs) Handles grdMain.SelectionChanged
        Dim xmlDoc As XmlDocument = New XmlDocument
        xmlDoc.LoadXml(strDST)
        Dim nodes As XmlNodeList = xmlDoc.SelectNodes("//AcSmSheet")
        For Each node As XmlNode In nodes
            If Not IsNothing(grdMain(colMAcDbHandle.Index, grdMain.CurrentCell.RowIndex).Value) Then
                If node.InnerXml.Contains(grdMain(colMAcDbHandle.Index, grdMain.CurrentCell.RowIndex).Value) Then
                    Dim pattern As String = "(><)"
                    Dim replacement As String = ">" & Environment.NewLine & "<"
                    Dim result As String = Regex.Replace(node.InnerXml, pattern, replacement)
                    rtfXml.Text = result
                End If
            End If
        Next
        ' Clears any earlier highlight and resets the font before a new line is searched for.
        rtfXml.SelectAll()
        rtfXml.SelectionBackColor = rtfXml.BackColor()
        rtfXml.Font = New Font(Font.FontFamily, 8.25, FontStyle.Regular)
        Dim findText = ""
        For i As Integer = 0 To rtfXml.Lines.Count - 1
            findText = rtfXml.Lines(i)
            ' Only the first line containing the current column's tag in quotes is highlighted.
            ' rtfXml.Find on that whole line returns its position in the text.
            If findText.Contains("""" & grdMain.Columns(grdMain.CurrentCell.ColumnIndex).Tag & """") Then
                rtfXml.SelectAll()
                rtfXml.SelectionBackColor = rtfXml.BackColor()
                Dim s = rtfXml.Find(findText)
                If s <> -1 Then
                    rtfXml.Select(s, findText.Length)
                    rtfXml.SelectionBackColor = Color.Yellow
                    rtfXml.SelectionFont = New Font(Font.FontFamily, 10, FontStyle.Bold)
                Else
                    MessageBox.Show("Фраза не найдена.")
                End If
                Exit For
            End If
        Next
        ' grdSelect has one row per grdMain column, added in Load, so this index lines up with the
        ' columns.
        For i As Integer = 0 To grdMain.Columns.Count - 1
            grdSelect.Rows(i).HeaderCell.Value = grdMain.Columns(i).HeaderText
            grdSelect.Rows(i).Cells(0).Value = grdMain.Rows(grdMain.CurrentCell.RowIndex).Cells(i).Value
        Next
    End Sub

    Private Sub tsReload_Click(sender As Object, e As EventArgs) Handles tsReload.Click
        DstToGrid()
    End Sub

    Private Sub rtfXml_SelectionChanged(sender As Object, e As EventArgs) Handles rtfXml.SelectionChanged
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdMain_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdMain.CellValueChanged
        ' Marks the row of the current cell. The bulk-edit handlers below also set "*" themselves
        ' on every row they change.
        If Not open Then grdMain.Rows(grdMain.CurrentCell.RowIndex).HeaderCell.Value = "*"
    End Sub

    Private Sub tsPref_Click(sender As Object, e As EventArgs) Handles tsPref.Click
        ' A cancelled InputBox returns an empty string, which clears the prefix. The menu text
        ' shows the current value in brackets.
        pref = InputBox("Введите префикс")
        tsPref.Text = "Префикс" & " (" & pref & ")"
    End Sub

    Private Sub tsSuf_Click(sender As Object, e As EventArgs) Handles tsSuf.Click
        suf = InputBox("Введите суффикс")
        tsSuf.Text = "Суффикс" & " (" & suf & ")"
    End Sub

    Private Sub tsAutoNum_Click(sender As Object, e As EventArgs) Handles tsAutoNum.Click
        ' Rows with "*" in the header are rebuilt by SaveDST when the sheet tab is selected.
        If grdMain.SelectedRows.Count = 0 Then
            MsgBox("Нет выбранных строк.")
        Else
            Dim iNum As Integer
            ' A cancelled or non-numeric answer changes nothing. Numbers are
            ' given in grid row order, not selection order. For example, prefix "A-", start 5 and
            ' no suffix give "A-5", "A-6".
            If Not Integer.TryParse(InputBox("Введите начальный номер."), iNum) Then Exit Sub
            For i As Integer = 0 To grdMain.Rows.Count - 1
                If grdMain.Rows(i).Selected = True Then
                    grdMain.Rows(i).Cells(colMNumber.Index).Value = pref & iNum & suf
                    grdMain.Rows(i).HeaderCell.Value = "*"
                    iNum += 1
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes one category into every selected row in grid order. A cancelled prompt writes an
    ''' empty string, and SaveDST then leaves that line out.
    ''' </summary>
    Private Sub tsKategoriya_Click(sender As Object, e As EventArgs) Handles tsKategoriya.Click
        Dim cat As String
        cat = InputBox("Введите категорию.")
        For i As Integer = 0 To grdMain.Rows.Count - 1
            If grdMain.Rows(i).Selected = True Then
                grdMain.Rows(i).Cells(colMCategory.Index).Value = cat
                grdMain.Rows(i).HeaderCell.Value = "*"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as the category command, applied to the description column.
    ''' </summary>
    Private Sub tsOpisanie_Click(sender As Object, e As EventArgs) Handles tsOpisanie.Click
        Dim desc As String
        desc = InputBox("Введите описание.")
        For i As Integer = 0 To grdMain.Rows.Count - 1
            If grdMain.Rows(i).Selected = True Then
                grdMain.Rows(i).Cells(colMDesc.Index).Value = desc
                grdMain.Rows(i).HeaderCell.Value = "*"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as the category command, applied to the issue-purpose column.
    ''' </summary>
    Private Sub tsCel_Click(sender As Object, e As EventArgs) Handles tsCel.Click
        Dim cel As String
        cel = InputBox("Введите цель выпуска.")
        For i As Integer = 0 To grdMain.Rows.Count - 1
            If grdMain.Rows(i).Selected = True Then
                grdMain.Rows(i).Cells(colMIssuePurpose.Index).Value = cel
                grdMain.Rows(i).HeaderCell.Value = "*"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces text in every selected cell, whatever its column, and marks each affected row for
    ''' saving.
    ''' </summary>
    Private Sub tsFindVal_Click(sender As Object, e As EventArgs) Handles tsFindVal.Click
        If txtFindVal.Text = "" Or txtRepVal.Text = "" Then
            MsgBox("Не указаны параметры поиска - замены")
        Else
            For Each cell As DataGridViewCell In grdMain.SelectedCells
                cell.Value = Replace(cell.Value, txtFindVal.Text, txtRepVal.Text)
                grdMain.Rows(cell.RowIndex).HeaderCell.Value = "*"
            Next
        End If
    End Sub
    Private Sub tsCopy_Click(sender As Object, e As EventArgs) Handles tsCopy.Click
        Copy_Cell(grdMain)
    End Sub

    Private Sub tsCut_Click(sender As Object, e As EventArgs) Handles tsCut.Click
        Cut_Cell(grdMain)
    End Sub

    Private Sub tsPaste_Click(sender As Object, e As EventArgs) Handles tsPaste.Click
        Paste_Cell(grdMain)
    End Sub

    ''' <summary>
    ''' Ctrl+V is handled here with the box's own Paste, inserting at the caret. Ctrl+C and Ctrl+X
    ''' fall through to default handling.
    ''' </summary>
    Private Sub txtFindVal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFindVal.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.C
                Case Keys.V
                    txtFindVal.Paste()
                    e.Handled = True
                Case Keys.X
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Unlike txtFindVal, Ctrl+V here replaces the whole text with the clipboard text instead of
    ''' inserting it at the caret.
    ''' </summary>
    Private Sub txtRepVal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRepVal.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.C
                Case Keys.V
                    txtRepVal.Text = My.Computer.Clipboard.GetText()
                    e.Handled = True
                Case Keys.X
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Marking these keys handled stops the grid's built-in clipboard behaviour, so only the form's
    ''' copy, cut and paste helpers run.
    ''' </summary>
    Private Sub grdMain_KeyDown(sender As Object, e As KeyEventArgs) Handles grdMain.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.C
                    Copy_Cell(grdMain)
                    e.Handled = True
                Case Keys.V
                    Paste_Cell(grdMain)
                    e.Handled = True
                Case Keys.X
                    Cut_Cell(grdMain)
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the category command, applied to the sheet-title column.
    ''' </summary>
    Private Sub TitleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TitleToolStripMenuItem.Click
        Dim title As String
        title = InputBox("Введите название листа.")
        For i As Integer = 0 To grdMain.Rows.Count - 1
            If grdMain.Rows(i).Selected = True Then
                grdMain.Rows(i).Cells(colMTitle.Index).Value = title
                grdMain.Rows(i).HeaderCell.Value = "*"
            End If
        Next
    End Sub
    ''' <summary>
    ''' 256-entry lookup indexed by the plain byte value, used by EncryptFile.
    ''' </summary>
    Private Shared ReadOnly encode() As Byte = {
        &H8C, &H8F, &H8E, &H89, &H88, &H8B, &H8A, &H85, &H84, &H87, &H86, &H81, &H80, &H83, &H82, &H8D,
        &HBC, &HBF, &HBE, &HB9, &HB8, &HBB, &HBA, &HB5, &HB4, &HB7, &HB6, &HB1, &HB0, &HB3, &HB2, &HAD,
        &HAC, &HAF, &HAE, &HA9, &HA8, &HAB, &HAA, &HA5, &HA4, &HA7, &HA6, &HA1, &HA0, &HA3, &HA2, &HDD,
        &HDC, &HDF, &HDE, &HD9, &HD8, &HDB, &HDA, &HD5, &HD4, &HD7, &HD6, &HD1, &HD0, &HD3, &HD2, &HCD,
        &HCC, &HCF, &HCE, &HC9, &HC8, &HCB, &HCA, &HC5, &HC4, &HC7, &HC6, &HC1, &HC0, &HC3, &HC2, &HFD,
        &HFC, &HFF, &HFE, &HF9, &HF8, &HFB, &HFA, &HF5, &HF4, &HF7, &HF6, &HF1, &HF0, &HF3, &HF2, &HED,
        &HEC, &HEF, &HEE, &HE9, &HE8, &HEB, &HEA, &HE5, &HE4, &HE7, &HE6, &HE1, &HE0, &HE3, &HE2, &H1D,
        &H1C, &H1F, &H1E, &H19, &H18, &H1B, &H1A, &H15, &H14, &H17, &H16, &H11, &H10, &H13, &H12, &H0D,
        &H0C, &H0F, &H0E, &H09, &H08, &H0B, &H0A, &H05, &H04, &H07, &H06, &H01, &H00, &H03, &H02, &H3D,
        &H3C, &H3F, &H3E, &H39, &H38, &H3B, &H3A, &H35, &H34, &H37, &H36, &H31, &H30, &H33, &H32, &H2D,
        &H2C, &H2F, &H2E, &H29, &H28, &H2B, &H2A, &H25, &H24, &H27, &H26, &H21, &H20, &H23, &H22, &H5D,
        &H5C, &H5F, &H5E, &H59, &H58, &H5B, &H5A, &H55, &H54, &H57, &H56, &H51, &H50, &H03, &H52, &H4D,
        &H4C, &H4F, &H4E, &H49, &H48, &H4B, &H4A, &H45, &H44, &H47, &H46, &H41, &H40, &H43, &H42, &H7D,
        &H7C, &H7F, &H7E, &H79, &H78, &H7B, &H7A, &H75, &H74, &H77, &H76, &H71, &H70, &H73, &H72, &H6D,
        &H6C, &H6F, &H6E, &H69, &H68, &H6B, &H6A, &H65, &H64, &H67, &H66, &H61, &H60, &H63, &H62, &H9D,
        &H9C, &H9F, &H9E, &H99, &H98, &H9B, &H9A, &H95, &H94, &H97, &H96, &H91, &H90, &H93, &H92, &HFF}

    ''' <summary>
    ''' 256-entry lookup indexed by the stored byte value, used by DecryptFile. Shared, so the
    ''' Shared DecryptFile can use it.
    ''' </summary>
    Private Shared ReadOnly decode() As Byte = {
        &H8C, &H8B, &H8E, &H8D, &H88, &H87, &H8A, &H89, &H84, &H83, &H86, &H85, &H80, &H7F, &H82, &H81,
        &H7C, &H7B, &H7E, &H7D, &H78, &H77, &H7A, &H79, &H74, &H73, &H76, &H75, &H70, &H6F, &H72, &H71,
        &HAC, &HAB, &HAE, &HAD, &HA8, &HA7, &HAA, &HA9, &HA4, &HA3, &HA6, &HA5, &HA0, &H9F, &HA2, &HA1,
        &H9C, &H9B, &H9E, &H9D, &H98, &H97, &H9A, &H99, &H94, &H93, &H96, &H95, &H90, &H8F, &H92, &H91,
        &HCC, &HCB, &HCE, &HCD, &HC8, &HC7, &HCA, &HC9, &HC4, &HC3, &HC6, &HC5, &HC0, &HBF, &HC2, &HC1,
        &HBC, &HBB, &HBE, &HBD, &HB8, &HB7, &HBA, &HB9, &HB4, &HB3, &HB6, &HB5, &HB0, &HAF, &HB2, &HB1,
        &HEC, &HEB, &HEE, &HED, &HE8, &HE7, &HEA, &HE9, &HE4, &HE3, &HE6, &HE5, &HE0, &HDF, &HE2, &HE1,
        &HDC, &HDB, &HDE, &HDD, &HD8, &HD7, &HDA, &HD9, &HD4, &HD3, &HD6, &HD5, &HD0, &HCF, &HD2, &HD1,
        &H0C, &H0B, &H0E, &H0D, &H08, &H07, &H0A, &H09, &H04, &H03, &H06, &H05, &H00, &H0F, &H02, &H01,
        &HFC, &HFB, &HFE, &HFD, &HF8, &HF7, &HFA, &HF9, &HF4, &HF3, &HF6, &HF5, &HF0, &HEF, &HF2, &HF1,
        &H2C, &H2B, &H2E, &H2D, &H28, &H27, &H2A, &H29, &H24, &H23, &H26, &H25, &H20, &H1F, &H22, &H21,
        &H1C, &H1B, &H1E, &H1D, &H18, &H17, &H1A, &H19, &H14, &H13, &H16, &H15, &H10, &H0F, &H12, &H11,
        &H4C, &H4B, &H4E, &H4D, &H48, &H47, &H4A, &H49, &H44, &H43, &H46, &H45, &H40, &H3F, &H42, &H41,
        &H3C, &H3B, &H3E, &H3D, &H38, &H37, &H3A, &H39, &H34, &H33, &H36, &H35, &H30, &H2F, &H32, &H31,
        &H6C, &H6B, &H6E, &H6D, &H68, &H67, &H6A, &H69, &H64, &H63, &H66, &H65, &H60, &H5F, &H62, &H61,
        &H5C, &H5B, &H5E, &H5D, &H58, &H57, &H5A, &H59, &H54, &H53, &H56, &H55, &H50, &H4F, &H52, &H51}

End Class
End Namespace
