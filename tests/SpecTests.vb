' F_Spec (the specification with its catalogue), F_SpecPic (series pictures) and F_Spec_Data.
' Runs on the shipped catalogue, src/Database/Spec.sql.
Public Class SpecTests
    Implements IDisposable

    ' Each test closes the form it opened, leaving the main window as it found it.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The F_Spec children are first copied with ToArray, and then each one is closed. Other
        ' MDI children, such as F_SpecPic, are left open; the tests that open them close them.
        For Each f In MainForm().MdiChildren.OfType(Of F_Spec)().ToArray()
            f.Close()
        Next
    End Sub

    ' The specification as F_Main shows it, with an empty table; rows() fills it.
    Private Function Spec(ParamArray rows()() As Object) As F_Spec
        ' Every test uses the form's default instance. It is given its MDI parent and shown only
        ' when it is not already visible, so back-to-back calls reuse the same window.
        Dim f = Forms.F_Spec
        If Not f.Visible Then
            f.MdiParent = MainForm()
            f.Show()
        End If
        ' Pending messages are pumped so the form's startup work has finished before the table is
        ' reset. Anything that work put into grdSpec is then removed by the Clear below.
        Application.DoEvents()
        f.grdSpec.Rows.Clear()
        ' Each element of rows is one Object() holding the cell values in column order: number,
        ' name, type, unit, code, quantity, mass.
        For Each r In rows
            f.grdSpec.Rows.Add(r)
        Next
        ' Both are cleared last, after the rows went in. Whatever they collected while the table
        ' was filled, or during an earlier test, is then gone before the test starts editing.
        f.stac1.Clear()
        f.stac2.Clear()
        Return f
    End Function

    Private Function Cells(f As F_Spec, col As Integer) As String()
        ' The new-row placeholder is skipped. Appending "" turns a Nothing value into "", so empty
        ' cells compare equal to "" in the assertions.
        Return (From r As DataGridViewRow In f.grdSpec.Rows Where Not r.IsNewRow Select CStr(r.Cells(col).Value & "")).ToArray()
    End Function

    ''' <summary>
    ''' This is a depth-first search: a node is checked before its children, and the first node
    ''' whose Tag reads as tag is returned. It returns Nothing when no node in the tree matches.
    ''' </summary>
    Private Function Node(nodes As TreeNodeCollection, tag As String) As TreeNode
        For Each n As TreeNode In nodes
            If CStr(n.Tag) = tag Then Return n
            Dim c = Node(n.Nodes, tag)
            If c IsNot Nothing Then Return c
        Next
        Return Nothing
    End Function

    ' Types a value into a cell as a user does: begin edit, type, leave the cell.
    Private Sub Type(f As F_Spec, row As Integer, col As Integer, text As String)
        ' BeginEdit acts on the current cell, so the cell must be made current first. EndEdit then
        ' commits the text through the grid's own editing path, which is where F_Spec parses
        ' formulas and units.
        f.grdSpec.CurrentCell = f.grdSpec.Rows(row).Cells(col)
        f.grdSpec.BeginEdit(True)
        f.grdSpec.EditingControl.Text = text
        f.grdSpec.EndEdit()
    End Sub

    <Fact>
    Public Sub CatalogueSectionLoadsWithPictureAndRowGoesIntoSpecWithUnitCode()
        Dim f = Spec()
        f.tvMain.SelectedNode = Node(f.tvMain.Nodes, "56") ' Трубы / Труба стальная / Диаметром 100-120
        ' Pending messages are pumped so loading the chosen section into grdData and picImage has
        ' finished before the asserts.
        Application.DoEvents()
        Assert.Equal({"Труба стальная электросварная 108х3,0", "Труба стальная электросварная 108х4,0"},
                     (From r As DataGridViewRow In f.grdData.Rows Select CStr(r.Cells(2).Value)).ToArray())
        Assert.NotNull(f.picImage.Image)
        ' The label shows the img value stored for picture 1, read straight from the Image table.
        Assert.Equal(Sql("SELECT img FROM Image WHERE Ind = 1").Rows(0)(0), f.lblImgConv.Text)
        ' The section's items are also offered in the context menu; picking one is the double click.
        f.grdSpec.CurrentCell = f.grdSpec.Rows(0).Cells(1)
        ' Item 1 is the second entry in the menu, in the same order as grdData, so the 108х4,0
        ' pipe goes into row 0. The current cell then moves down one row (checked below), so the
        ' next pick fills the next row.
        f.mnuAddValue.DropDownItems(1).PerformClick()
        Assert.Equal({"Труба стальная электросварная 108х4,0", "ГОСТ 10704-91", "м.", "ОО6", "0", "10.26"},
                     (From c In {1, 2, 3, 4, 5, 6} Select CStr(f.grdSpec.Rows(0).Cells(c).Value)).ToArray())
        Assert.Equal(1, f.grdSpec.CurrentCell.RowIndex)
    End Sub

    <Fact>
    Public Sub GroupNodeWithAnEmptyTagKeepsTheItemsAndASectionStillLoads()
        Dim f = Spec()
        f.tvMain.SelectedNode = Node(f.tvMain.Nodes, "56")
        ' The group node has an empty Tag. Selecting it must not reload anything, so the two rows
        ' from section "56" and the two menu entries stay.
        Dim fire = f.tvMain.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Пожаротушение")
        f.tvMain.SelectedNode = fire
        Assert.Equal(2, f.grdData.Rows.Count)
        Assert.Equal(2, f.mnuAddValue.DropDownItems.Count)
        ' Moving on to a real section still replaces the list, here with four items.
        f.tvMain.SelectedNode = Node(f.tvMain.Nodes, "1") ' Запорно регулирующая арматура / Кран
        Assert.Equal(4, f.grdData.Rows.Count)
    End Sub

    <Fact>
    Public Sub QuantityFormulaIsEvaluatedKeptForEditingAndUndoneRedone()
        Dim f = Spec({"1", "Труба", "", "м.", "ОО6", "5", ""})
        ' The comma is taken as a decimal point: 2,5*4+1 = 10 + 1 = 11. The Value becomes the
        ' Double 11. The Tag keeps the formula with a point, so the formula can be edited again.
        Type(f, 0, 5, "=2,5*4+1")
        Assert.Equal(11.0, f.grdSpec.Rows(0).Cells(5).Value)
        Assert.Equal("2.5*4+1", f.grdSpec.Rows(0).Cells(5).Tag)
        ' F_Main's Undo/Redo call these.
        f.Undo_Spec()
        Assert.Equal("5", f.grdSpec.Rows(0).Cells(5).Value)
        f.Redo_Spec()
        Assert.Equal("11", f.grdSpec.Rows(0).Cells(5).Value)
        ' Editing again shows the formula, not the number.
        f.grdSpec.BeginEdit(True)
        Assert.Equal("2.5*4+1", f.grdSpec.EditingControl.Text)
        ' Ending the edit unchanged evaluates the Tag again and gives the Double 11.
        f.grdSpec.EndEdit()
        Assert.Equal(11.0, f.grdSpec.Rows(0).Cells(5).Value)
        ' A short number keeps no formula, and the cell still takes a decimal typed next.
        Type(f, 0, 5, "12")
        Type(f, 0, 5, "2,5")
        Assert.Equal(2.5, f.grdSpec.Rows(0).Cells(5).Value)
        ' Text that is no formula stays as typed; a cleared cell stays empty.
        Type(f, 0, 5, "около 3")
        Assert.Equal("около 3", f.grdSpec.Rows(0).Cells(5).Value)
        ' Clearing a name cell leaves "", not Nothing.
        Type(f, 0, 1, "")
        Assert.Equal("", f.grdSpec.Rows(0).Cells(1).Value)
        ' Typing the unit fills the code column with "796", the same code that "шт." rows carry
        ' elsewhere in these tests.
        Type(f, 0, 3, "шт.")
        Assert.Equal("796", f.grdSpec.Rows(0).Cells(4).Value)
    End Sub

    <Fact>
    Public Sub RowsAreInsertedMovedRenumberedAndDeleted()
        ' Column 0 holds the position numbers 1–3 and column 1 the names A–C.
        Dim f = Spec({"1", "A", "", "", "", "", ""}, {"2", "B", "", "", "", "", ""}, {"3", "C", "", "", "", "", ""})
        f.grdSpec.CurrentCell = f.grdSpec.Rows(1).Cells(1)
        ' Row 1, B, is current, so the blank row goes in at index 1 and pushes B and C down.
        f.contInsU.PerformClick()                       ' blank row above B
        Assert.Equal({"A", "", "B", "C"}, Cells(f, 1))
        ' The formula is put on B so the move below can show that the Tag travels with the row.
        Type(f, 2, 5, "=2*3")
        f.grdSpec.CurrentCell = f.grdSpec.Rows(2).Cells(1)
        ' The current cell follows B to row 3. That is why conUp below, run with no new selection,
        ' moves B back above C.
        f.conDown.PerformClick()                        ' B below C; the numbers stay in place
        Assert.Equal({"A", "", "C", "B"}, Cells(f, 1))
        Assert.Equal("2*3", f.grdSpec.Rows(3).Cells(5).Tag)   ' B's formula went with it
        Assert.Equal(3, f.grdSpec.CurrentCell.RowIndex)
        f.conUp.PerformClick()
        Assert.Equal({"A", "", "B", "C"}, Cells(f, 1))
        f.grdSpec.CurrentCell = f.grdSpec.Rows(0).Cells(0)
        ' Renumbering starts at row 0 and runs over all four rows, the blank one included.
        f.conANom.PerformClick()                        ' numbering on from the current row
        Assert.Equal({"1", "2", "3", "4"}, Cells(f, 0))
        f.grdSpec.ClearSelection()
        f.grdSpec.Rows(1).Selected = True
        ' Only the selected row, the blank one, is deleted. The header cell of the row now at
        ' index 2 reads " 3": the 1-based index with a leading space.
        f.Col_Delete.PerformClick()
        Assert.Equal({"A", "B", "C"}, Cells(f, 1))
        Assert.Equal(" 3", f.grdSpec.Rows(2).HeaderCell.Value)
    End Sub

    <Fact>
    Public Sub PresetTextsFillTheRow()
        Dim f = Spec({"", "", "", "", "", "", ""}, {"", "", "", "", "", "", ""})
        f.grdSpec.CurrentCell = f.grdSpec.Rows(0).Cells(1)
        ' This preset writes "Канализация" into the current cell of row 0.
        f.КToolStripMenuItem.PerformClick()
        f.grdSpec.CurrentCell = f.grdSpec.Rows(1).Cells(5)
        ' The current cell is in column 5, yet the preset fills columns 1–4 of that row, so the
        ' column the user is in does not matter.
        f.tsVK.PerformClick()
        Assert.Equal("Канализация", f.grdSpec.Rows(0).Cells(1).Value)
        Assert.Equal({"Водопроводный колодец Ду=___мм, Нр=___мм", "ТП 901-09-11.84", "компл.", "839"},
                     (From c In {1, 2, 3, 4} Select CStr(f.grdSpec.Rows(1).Cells(c).Value)).ToArray())
    End Sub

    <Fact>
    Public Sub LongNameIsSplitAtSpacesIntoRowsThatFit()
        Dim f = Spec({"7", "", "ГОСТ", "м.", "ОО6", "3", ""})
        Dim name = "Труба"
        ' Words are added until the text is at least one and a half column widths wide. One row
        ' cannot hold it, and with a single word of slack it splits into exactly two rows.
        Do While TextRenderer.MeasureText(name, f.Font).Width < f.grdSpec.Columns(1).Width * 1.5
            name &= " стальная"
        Loop
        f.grdSpec.Rows(0).Cells(1).Value = name
        f.РазделитьДлинныеЯчейкиToolStripMenuItem.PerformClick()
        Dim parts = Cells(f, 1)
        Assert.Equal(2, parts.Length)
        ' Joining the pieces gives back the exact name, so no characters, spaces included, are
        ' lost at the split points.
        Assert.Equal(name, String.Concat(parts))
        Assert.All(parts, Sub(p) Assert.True(TextRenderer.MeasureText(p, f.Font).Width < f.grdSpec.Columns(1).Width))
        Assert.Equal({"7"}, Cells(f, 0).Where(Function(c) c <> "").ToArray())
        Assert.Equal("ГОСТ", f.grdSpec.Rows(parts.Length - 1).Cells(2).Value)
        ' The last row, pushed down by the split above it, is split as well.
        f = Spec({"7", name, "", "", "", "", ""}, {"8", name, "", "", "", "", ""})
        ' Each of the two long names splits into two rows, 4 in all. This includes the second row,
        ' which the first split moved down before it was reached.
        f.РазделитьДлинныеЯчейкиToolStripMenuItem.PerformClick()
        Assert.Equal(4, Cells(f, 1).Length)
    End Sub

    <Fact>
    Public Sub RowsAreColouredByTheirNamePrefix()
        Dim f = Spec({"", "Труба 57", "", "", "", "", ""}, {"", "Кран", "", "", "", "", ""}, {"", "", "", "", "", "", ""}, {"", "Труба 108", "", "", "", "", ""})
        ' With the prefix set to 5, "Труба 57" and "Труба 108" share "Труба" and must get the same
        ' colour. "Кран шаровой" must get another, and the empty name must stay white.
        f.numFormat.Value = 5
        f.chkFormat.Checked = True
        ' The name is changed after the box is checked, so the colours are checked as they stand
        ' after a cell edit.
        f.grdSpec.Rows(1).Cells(1).Value = "Кран шаровой"
        Dim back = (From r As DataGridViewRow In f.grdSpec.Rows Where Not r.IsNewRow Select r.DefaultCellStyle.BackColor).ToArray()
        Assert.Equal(back(0), back(3))
        Assert.NotEqual(back(0), back(1))
        Assert.Equal(Color.White, back(2))
        Assert.NotEqual(Color.White, back(0))
        ' After unchecking, one more edit must leave every row white again.
        f.chkFormat.Checked = False
        f.grdSpec.Rows(1).Cells(1).Value = "Кран"
        Assert.All(f.grdSpec.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow), Sub(r) Assert.Equal(Color.White, r.DefaultCellStyle.BackColor))
    End Sub

    ' Main Ду100 from pipe 108х3 (7,77 kg/m, 0,2 m) and branch Ду80 from 89х3 (6,36 kg/m,
    ' 0,15 - 0,054 m), both taken from the catalogue.
    Private Function Svar(cross As Boolean) As F_Spec
        ' Row 0 receives the fitting. Row 1, "Задвижка", must end up below the two pipe rows that
        ' get inserted (row 3).
        Dim f = Spec({"5", "", "", "шт.", "796", "1", ""}, {"6", "Задвижка", "", "", "", "", ""})
        f.grdSpec.CurrentCell = f.grdSpec.Rows(0).Cells(0)
        ' "50" is chosen before "100" so that a change event fires for "100" even if the reused
        ' form already had it selected.
        f.cmbMajorD.SelectedItem = "50"
        f.cmbMajorD.SelectedItem = "100"
        f.cmbMinorD.SelectedItem = "80"
        f.rbtnKrest.Checked = cross
        f.rbtnTroynik.Checked = Not cross
        Assert.True(f.btnSvar.Enabled)
        f.btnSvar.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub TeeIsMadeOfCataloguePipes()
        Dim f = Svar(False)
        ' Row 1, marked а), is the main pipe: 0.2 m of 108х3,0 at 7.77 kg/m.
        Assert.Equal({"", "а) Труба стальная электросварная 108х3,0", "ГОСТ 10704-91", "м.", "OO6", "0.2", "7.77"},
                     (From c In Enumerable.Range(0, 7) Select CStr(f.grdSpec.Rows(1).Cells(c).Value)).ToArray())
        ' Row 2, marked б), is the branch: 0.15 − 0.054 = 0.096 m of 89х3,0 at 6.36 kg/m.
        Assert.Equal({"", "б) Труба стальная электросварная 89х3,0", "ГОСТ 10704-91", "м.", "OO6", "0.096", "6.36"},
                     (From c In Enumerable.Range(0, 7) Select CStr(f.grdSpec.Rows(2).Cells(c).Value)).ToArray())
        Assert.StartsWith("Tройник стальной %%c108x3-89x3 ", CStr(f.grdSpec.Rows(0).Cells(1).Value))
        ' The fitting's mass is the sum of both pipe pieces: 1.554 + 0.61056 = 2.16456, shown as
        ' 2.16.
        Assert.Equal(2.16D, f.grdSpec.Rows(0).Cells(6).Value)        ' 0,2*7,77 + 0,096*6,36
        Assert.Equal("Задвижка", f.grdSpec.Rows(3).Cells(1).Value)
        ' A new main diameter clears the branch choice and leaves its sizes.
        f.cmbMajorD.SelectedItem = "150"
        ' The branch list goes back to no selection, while txtL2 keeps its 0.096.
        Assert.Equal({-1, 0.096}, {f.cmbMinorD.SelectedIndex, CDbl(f.txtL2.Text)})
    End Sub

    <Fact>
    Public Sub CrossCountsTheBranchTwiceAndSizesComeFromAFittingName()
        Dim f = Svar(True)
        Assert.StartsWith("Крест стальной %%c108x3-89x3 ", CStr(f.grdSpec.Rows(0).Cells(1).Value))
        ' A cross counts the branch twice: 1.554 + 2·0.61056 = 2.77512, shown as 2.78.
        Assert.Equal(2.78D, f.grdSpec.Rows(0).Cells(6).Value)        ' 0,2*7,77 + 2*0,096*6,36
        ' Selecting a name "... мм AхB-CхD" fills the four sizes and finds the pipes.
        f.grdSpec.Rows(3).Cells(1).Value = "Тройник стальной переходный Ду100х80 мм 108х4-89х3,5"
        f.grdSpec.CurrentCell = f.grdSpec.Rows(3).Cells(1)
        ' The four sizes come from the part after "мм": 108х4 and 89х3,5, with the comma kept as
        ' written.
        Assert.Equal({"108", "4", "89", "3,5"}, {f.txtDy1.Text, f.txtDy2.Text, f.txtd1.Text, f.txtd2.Text})
        Assert.Equal("Труба стальная электросварная 108х4,0", f.lblDy1.Text)
        Assert.Equal("7.38", f.txtV2.Text)
        ' The current cell is moved away and back so the selection handler runs again for a name
        ' that has no sizes. That leaves btnSvar disabled.
        f.grdSpec.CurrentCell = f.grdSpec.Rows(3).Cells(1)
        f.grdSpec.Rows(3).Cells(1).Value = "Задвижка"
        f.grdSpec.CurrentCell = f.grdSpec.Rows(0).Cells(1)
        f.grdSpec.CurrentCell = f.grdSpec.Rows(3).Cells(1)
        Assert.False(f.btnSvar.Enabled)
    End Sub

    <Fact>
    Public Sub SavedSpecificationOpensBackTheSameAndIsFirstInTheOpenMenu()
        Dim file = Path.Combine(Path.GetTempPath(), "spec_test_save.csv")
        Dim rows = {New Object() {"1", "Труба стальная электросварная 108х4,0", "ГОСТ 10704-91", "м.", "ОО6", "12.5", "10.26"},
                    New Object() {"", "Холодное водоснабжение", "", "", "", "", ""},
                    New Object() {"2", "Кран шаровой Ду15", "11б27п", "шт.", "796", "4", "0.25"}}
        Dim f = Spec(rows)
        f.FileName = file
        ' The rows are saved, the grid is emptied, and the file is opened back. Every cell is then
        ' compared row by row, including the heading row's empty cells.
        f.Save_spec()
        f.grdSpec.Rows.Clear()
        f.Open_spec(True)
        Assert.Equal(rows.Select(Function(r) String.Join("|", r)).ToArray(),
                     (From r As DataGridViewRow In f.grdSpec.Rows Where Not r.IsNewRow
                      Select String.Join("|", From c As DataGridViewCell In r.Cells Select CStr(c.Value))).ToArray())
        ' After the round trip the file heads both the recent-files setting and the Open submenu,
        ' and it appears in the window title.
        Assert.Equal(file, My.Settings.SpecRecentFiles(0))
        Assert.Equal(file, Forms.F_Main.mnuOpen.DropDownItems(0).Text)
        Assert.Equal("Спецификация (" & file & ")", f.Text)
    End Sub

    ' A cancelled Save As, or a cancelled first Save, leaves the file name, the title, the recent
    ' files and the rows as they were.
    <Fact>
    Public Sub CancelledSaveChangesNothing()
        Dim f = Spec({"1", "Кран", "", "шт.", "796", "1", ""}), main = MainForm()
        f.FileName = Path.Combine(Path.GetTempPath(), "spec_test_cancel.csv")
        ' Saving once gives the form a real file name and title before the cancelled attempts.
        f.Save_spec()
        ' The spec window is made the active child, so F_Main's Save and Save As act on it.
        main.tsmSpec.PerformClick()
        Dim state = Function() {f.FileName, f.Text, String.Join("|", My.Settings.SpecRecentFiles.Cast(Of String))}
        Dim before = state()
        Answer(DialogResult.Cancel)
        main.SaveAsToolStripMenuItem.PerformClick()
        Assert.Equal(before, state())
        ' With no file name, Save has to ask for one. Cancelling that must keep the name "" and
        ' leave the title and the recent files as they were.
        f.FileName = ""
        Answer(DialogResult.Cancel)
        main.SaveToolStripMenuItem.PerformClick()
        Assert.Equal({"", before(1), before(2)}, state())
        Assert.Equal({"Кран"}, Cells(f, 1))
    End Sub

    <Fact>
    Public Sub RecentFilesMoveToTheTopOnceKeepFifteenAndOpenFromTheMenu()
        Dim f = Spec({"1", "Кран", "", "шт.", "796", "1", ""})
        Dim first = Path.Combine(Path.GetTempPath(), "spec_test_recent_0.csv")
        ' Seventeen saves, 0 to 16, overflow the limit of 15. Saving 0 again puts it on top once,
        ' giving 0 and then 16 down to 3, so files 1 and 2 are gone.
        For i = 0 To 16
            f.FileName = Path.Combine(Path.GetTempPath(), "spec_test_recent_" & i & ".csv")
            f.Save_spec()
        Next
        f.FileName = first
        f.Save_spec()
        Dim list = My.Settings.SpecRecentFiles.Cast(Of String).ToList()
        Assert.Equal(15, list.Count)
        Assert.Equal(first, list(0))
        Assert.Equal(1, list.Where(Function(s) s = first).Count())
        Assert.DoesNotContain(Path.Combine(Path.GetTempPath(), "spec_test_recent_1.csv"), list)
        ' A line with fewer fields leaves the rest of its row empty; the menu item opens the file.
        IO.File.WriteAllText(list(3), "9; Заглушка;ГОСТ 17379-2001" & vbNewLine, Text.Encoding.Default)
        ' Submenu item 3 is the same file as list(3). Opening it also moves that file to the top
        ' of the list.
        Forms.F_Main.mnuOpen.DropDownItems(3).PerformClick()
        Assert.Equal({"9", "Заглушка", "ГОСТ 17379-2001", "", "", "", ""},
                     (From c As DataGridViewCell In f.grdSpec.Rows(0).Cells Select CStr(c.Value & "")).ToArray())
        ' Two rows means the one data row plus the new-row placeholder.
        Assert.Equal(2, f.grdSpec.RowCount)
        Assert.Equal(list(3), My.Settings.SpecRecentFiles(0))
    End Sub

    <Fact>
    Public Sub ExcelExportHasHeadingAndRowsWithDiameterSigns()
        Dim file = Path.Combine(Path.GetTempPath(), "spec_test.xls")
        Dim f = Spec({"1", "Труба %%c108х4", "ГОСТ 10704-91", "м.", "ОО6", "12", "10.26"}, {"", "t=95%%d", "", "", "", "", ""})
        f.spec_excel(file)
        ' Mono's finalizer would dispose the drawn progress bar after X is gone and end the run.
        GC.SuppressFinalize(Forms.F_Main.pbStatus)
        Dim lines = IO.File.ReadAllLines(file)
        ' The export is tab-separated text. It has five lines: the sheet marker, the title, the
        ' column heading and the two rows.
        Assert.Equal("[Sheet1]", lines(0))
        Assert.StartsWith("Спецификация материалов и оборудования", lines(1))
        Assert.Equal({"Позиция", "Наименование и техническая характеристика оборудования и материалов", "Тип, марка обозначение документа", "Ед.изм.", "Код", "Кол-во", "Масса ед."}, lines(2).Split(ControlChars.Tab))
        Assert.Equal({"1", "Труба Ø108х4", "ГОСТ 10704-91", "м.", "ОО6", "12", "10.26"}, lines(3).Split(ControlChars.Tab))
        Assert.Equal("t=95°", lines(4).Split(ControlChars.Tab)(1))
        Assert.Equal(5, lines.Length)
    End Sub

    <Fact>
    Public Sub DxfExportPutsTwentyFourRowsOnEachA3Sheet()
        Dim file = Path.Combine(Path.GetTempPath(), "spec_test.dxf")
        Dim f = Spec(Enumerable.Range(1, 30).Select(Function(i) New Object() {CStr(i), "Кран шаровой Ду" & i, "11б27п", "шт.", "796", "1", "0.25"}).ToArray())
        f.spec_dxf(file)
        ' The file is read back as code page 1251. Its lines alternate between a group code and a
        ' value.
        Dim t = IO.File.ReadAllText(file, Text.Encoding.GetEncoding(1251))
        Assert.EndsWith("EOF" & vbCrLf, t)
        Dim pairs = t.Split({vbCrLf}, StringSplitOptions.None)
        ' Position (code 10, 20) of each text by its value.
        Dim at = Function(v As String)
                     ' The search starts at the line before the text value and walks back to group
                     ' code 10. The next line is x, and three lines on, after code 20, comes y.
                     Dim i = Array.IndexOf(pairs, v) - 1
                     Do Until pairs(i).Trim() = "10" : i -= 1 : Loop
                     Return pairs(i + 1) & ";" & pairs(i + 3)
                 End Function
        Assert.Equal("10.0;-4.0", at("Кран шаровой Ду1"))
        ' Rows sit 8 units apart: −4 − 23·8 = −188 for row 24.
        Assert.Equal("10.0;-188.0", at("Кран шаровой Ду24"))
        ' Row 25 begins the second sheet, 420 units to the right.
        Assert.Equal("430.0;-4.0", at("Кран шаровой Ду25"))
        ' Thirty rows take two sheets, and each sheet has its own heading.
        Assert.Equal(2, pairs.Count(Function(p) p = "Позиция"))
        Assert.Equal(0, pairs.Count(Function(p) p = "Кран шаровой Ду31"))
    End Sub

    <Fact>
    Public Sub SpecPicGivesASeriesThePictureAndSavesEdits()
        ' The series is given picture 0 so that it appears among the series without a picture. The
        ' Finally block sets it back to 1.
        Sql("UPDATE spec SET img = 0 WHERE Gost = 'ГОСТ 10704-91'")
        Dim p = Forms.F_SpecPic
        p.MdiParent = MainForm()
        p.Show()
        Application.DoEvents()
        Try
            Assert.Equal(6, p.cmbSeriya.Items.Count)
            p.chkPicNull.Checked = True                 ' series without a picture
            Assert.Equal({"ГОСТ 10704-91", "ГОСТ 17379-2001"}, From r As DataRowView In p.cmbSeriya.Items Select CStr(r(0)))
            p.cmbSeriya.SelectedIndex = 1
            ' Index 1 is selected before 0 so that a change event fires for the first series.
            p.cmbSeriya.SelectedIndex = 0
            Assert.Equal(8, p.grdSpec.RowCount)
            p.grdImg.CurrentCell = (From r As DataGridViewRow In p.grdImg.Rows Where CInt(r.Cells(0).Value) = 1).First().Cells(0)
            Assert.NotNull(p.picImg.Image)
            p.grdSpec.CurrentCell = p.grdSpec.Rows(0).Cells(3)
            ' Pasting gives picture 1 to every catalogue row of the series. The query checks the
            ' database, and the grid shows 1 in column 7.
            p.btnPaste.PerformClick()
            Assert.Equal(0, Sql("SELECT * FROM spec WHERE Gost = 'ГОСТ 10704-91' AND img <> 1").Rows.Count)
            Assert.Equal(1, p.grdSpec.Rows(7).Cells(7).Value)
            Dim id = p.grdSpec.Rows(0).Cells(0).Value
            p.grdSpec.Rows(0).Cells(4).Value = 4.05
            p.btnSaveSpec.PerformClick()
            Assert.Equal(4.05, Sql("SELECT Massa FROM spec WHERE Ind = @p0", id).Rows(0)(0))
            ' The test's edit is undone by writing 3.99 back.
            Sql("UPDATE spec SET Massa = 3.99 WHERE Ind = @p0", id)
        Finally
            Sql("UPDATE spec SET img = 1 WHERE Gost = 'ГОСТ 10704-91'")
            p.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SpecDataRowsAreSavedToDataCsvAndAddedToTheCatalogue()
        Dim f = Spec()
        Dim d = Forms.F_Spec_Data
        d.grdEdit.Rows.Clear()
        ' The row is typed with a comma decimal, "0,3".
        d.grdEdit.Rows.Add("Загл", "Заглушка стальная 57х3", "ГОСТ 17379-2001", "0,3", "шт.")
        Dim before = f.grdData.RowCount
        Dim csv = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Data.csv")
        Directory.CreateDirectory(Path.GetDirectoryName(csv))     ' the user's own My Documents
        ' The row is written to Data.csv as typed, joined with ";". It is added to the end of
        ' grdData with the mass shown as "0.3".
        f.DataImport()
        Assert.Equal("Загл;Заглушка стальная 57х3;ГОСТ 17379-2001;0,3;шт.", IO.File.ReadAllLines(csv, Text.Encoding.Default)(0))
        Dim row = f.grdData.Rows(before)
        Assert.Equal({"Заглушка стальная 57х3", "ГОСТ 17379-2001", "0.3", "шт."}, (From c In {2, 3, 4, 5} Select CStr(row.Cells(c).Value)).ToArray())
        ' The form is disposed, so a later use of its default instance starts with a fresh
        ' grdEdit.
        d.Dispose()
    End Sub
End Class
