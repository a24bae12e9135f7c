Imports System.Reflection

' Hydraulics and reference forms: each opened as F_Main's handlers open them.
Public Class RefTests
    Private Shared Function Opened(Of T As Form)(f As T, title As String) As T
        f.MdiParent = MainForm() : f.Text = title : f.Show() : f.Select()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Near(expected As Double, actual As Double) As Boolean
        Return Math.Abs(expected - actual) <= Math.Abs(expected) * 0.001
    End Function

    ' Steel pipe ГОСТ 10704 108x4 new, 36 m³/h: inner 100 mm, v = 4Q/(πd²), loss per 1000 m by
    ' M_Code's formula for new pipes, loss over the length, allowed pressure; ГОСТ 18599 110x6.6.
    <Fact>
    Public Sub WelmevelGivesVelocityLossAndPressureOfChosenPipe()
        Dim f = Opened(Forms.F_Welmevel, "Гидравлические таблицы")
        Assert.Equal("10", f.lstTemp.Text)
        Assert.Equal(1.307, CDbl(f.lblK_vyaz.Text))
        f.cmb10704.SelectedIndex = f.cmb10704.FindStringExact("108")
        f.lst10704_S.SelectedIndex = f.lst10704_S.FindStringExact("4")
        f.rbtn10704New.Checked = True
        f.num10704_dlina.Value = 250
        f.txt10704_metr.Focus() : f.txt10704_metr.Text = "36"
        Assert.Equal("Скорость при 36 м3/ч", f.grp10704_skorost.Text)
        Assert.Equal("100", f.txt10704_diam.Text)
        Assert.True(Near(0.04 / Math.PI / 0.01, CDbl(f.txt10704_skorost.Text)))
        Dim r = Soprot_10704(0.1, 10, 0.000001307, 1)
        Assert.True(Near(r, CDbl(f.txt10704_soprotivlenie.Text)), f.txt10704_soprotivlenie.Text)
        Assert.Equal(FormatNumber(CDbl(f.txt10704_soprotivlenie.Text) * 0.25, 3) & " м.вод.ст.", f.lbl10704_poteri.Text)
        Assert.Equal("Допуст. давл. " & FormatNumber(280 * 2.6 / 105.4, 2) & "МПа", f.lbl10704Pres.Text)
        f.rbtn10704Old.Checked = True
        Assert.Equal("99", f.txt10704_diam.Text)
        Assert.True(Near(Soprot_10704(0.099, 10, 0.000001307, 2), CDbl(f.txt10704_soprotivlenie.Text)))

        f.cmb18599.SelectedIndex = f.cmb18599.FindStringExact("110")
        f.txt18599_litr.Focus() : f.txt18599_litr.Text = "5"
        Assert.True(Near(96.8, CDbl(f.txt18599_diam.Text)))
        Assert.True(Near(Soprot_18599(0.0968, 5), CDbl(f.txt18599_soprotivlenie.Text)), f.txt18599_soprotivlenie.Text)
        f.Close()
    End Sub

    ' Shevelev's formulas per 1000 m: steel above v/ν = 920000 without viscosity, below with it;
    ' plastic (type 1); an unknown type gives 0.
    <Fact>
    Public Sub Soprot10704FollowsFormulaOfPipeTypeAndFlowRegime()
        Assert.True(Near(34.621073, Soprot_10704(0.1, 10, 0.000001307, 2)))
        Assert.True(Near(9.555225, Soprot_10704(0.1, 5, 0.000001307, 2)))
        Assert.True(Near(6.518116, Soprot_10704(0.1, 5, 0.000001307, 1)))
        Assert.Equal(0, Soprot_10704(0.1, 5, 0.000001307, 3))
    End Sub

    ' ГОСТ 18599: 0.685·v^1.774/d^1.226 (v = 1 m/s in 100 mm gives 11.53); Pavlovsky's i = v²/(C²R)
    ' for d 0.4 m, n 0.013, v 1 m/s: y = 0.15172, C = 54.242, i = 0.0033988.
    <Fact>
    Public Sub Soprot18599AndSoprotivlenieGiveLossOfPlasticAndGravityPipe()
        Assert.True(Near(11.526317, Soprot_18599(0.1, Math.PI * 0.01 / 4 * 1000)))
        Assert.True(Near(0.0033988, soprotivlenie(0.4, 0, 0, 1, 0.013)))
        Assert.True(Near(0.0033988 * 4, soprotivlenie(0.4, 0, 0, 2, 0.013)))
    End Sub

    ' A variant computes its rows, a second one copies the inputs, F_Main.RashodData pastes in, and
    ' the saved .hcsv opens back the same.
    <Fact>
    Public Sub HlorComputesVariantsAndOpensItsSavedFileBackTheSame()
        Dim f = Opened(Forms.F_Hlor, "Хлораторная")
        f.tsAdd.PerformClick()
        Assert.True(String.IsNullOrEmpty(CStr(f.grdData.Rows(0).Cells(4).Value)))  ' a heading row
        Assert.Equal(FormatNumber(608.38, 2), f.grdData.Rows(4).Cells(4).Value)
        Assert.Equal(FormatNumber(912.57, 2), f.grdData.Rows(3).Cells(4).Value)
        Assert.Equal(FormatNumber(876.06, 2), f.grdData.Rows(22).Cells(4).Value)
        f.tsAdd.PerformClick()
        MainForm().RashodData(0) = 2400 : MainForm().RashodData(1) = 2
        f.tsSpecPaste.PerformClick()
        Assert.Equal(FormatNumber(200, 2), f.grdData.Rows(3).Cells(5).Value)
        Assert.Equal(FormatNumber(144, 2), f.grdData.Rows(22).Cells(5).Value)
        Dim before = Enumerable.Range(0, 24).Select(Function(r) CStr(f.grdData.Rows(r).Cells(4).Value) & ";" & CStr(f.grdData.Rows(r).Cells(5).Value)).ToList()
        f.FileName = Path.Combine(Path.GetTempPath(), "ref_test.hcsv")
        f.NasosSave()
        f.NasosOpen(True)
        Assert.Equal(6, f.grdData.ColumnCount)
        Assert.Equal(before, Enumerable.Range(0, 24).Select(Function(r) CStr(f.grdData.Rows(r).Cells(4).Value) & ";" & CStr(f.grdData.Rows(r).Cells(5).Value)).ToList())
        f.Close()
    End Sub

    ' A dose typed with decimals is taken and the variant is computed with it.
    <Fact>
    Public Sub HlorTakesATypedDecimalDose()
        Dim f = Opened(Forms.F_Hlor, "Хлораторная")
        f.tsAdd.PerformClick()
        f.grdData.CurrentCell = f.grdData.Rows(5).Cells(4)
        f.grdData.BeginEdit(True)
        f.grdData.EditingControl.Text = "1.5"
        f.grdData.EndEdit()
        Assert.Equal(FormatNumber(1.37, 2), f.grdData.Rows(6).Cells(4).Value)   ' 912.57 x 1.5 / 1000
        f.Close()
    End Sub

    ' After a row is erased, Save_Line writes the rows as .csv and the AutoCAD linetypes as the
    ' .lin beside it.
    <Fact>
    Public Sub LineSavesCsvAndLinOfTheEditedRows()
        Dim f = Opened(Forms.F_Line, "Линии Autocad")
        Assert.Equal(13, f.grdLine.RowCount)
        f.grdLine.CurrentCell = f.grdLine.Rows(0).Cells(0)
        f.mnuUp.PerformClick()                          ' the first row has none above: nothing moves
        f.mnuErase.PerformClick()
        Dim name = Path.Combine(Path.GetTempPath(), "ref_test.csv")
        f.FileName = name
        f.Save_Line()
        Dim csv = File.ReadAllLines(name, Text.Encoding.Default)
        Assert.Equal(11, csv.Length)
        Assert.Equal("водопровод;Водопровод;A;15;" & CStr(-2.5) & ";В;STANDARD;2;0;-2;-1;-2", csv(0))
        Dim lin = File.ReadAllText(Path.ChangeExtension(name, "lin"), Text.Encoding.Default).Split(Chr(13))
        Assert.Equal(2 + 2 * 11 + 1, lin.Length)
        Assert.Equal("*водопровод,Водопровод ---- В ---- ---- В ----", lin(2))
        Assert.Equal("A, 15,-2.5,[""В"",STANDARD,S= 2,U= 0,X=-2,Y=-1],-2", lin(3))
        f.Close()
    End Sub

    ' A row the user adds starts as a copy of the row above it.
    <Fact>
    Public Sub LineRowAddedByTheUserStartsAsTheRowAbove()
        Dim f = Opened(Forms.F_Line, "Линии Autocad")
        Dim g = f.grdLine
        g.CurrentCell = g.Rows(g.NewRowIndex).Cells(1)
        g.BeginEdit(True)
        g.EditingControl.Text = "Новая"
        g.EndEdit()
        Dim cells = Function(r As Integer) g.Rows(r).Cells.Cast(Of DataGridViewCell).Where(Function(c) c.ColumnIndex <> 1).Select(Function(c) c.Value).ToArray()
        Assert.Equal("Новая", g.Rows(12).Cells(1).Value)
        Assert.Equal(cells(11), cells(12))
        f.Close()
    End Sub

    ' A country lists its stations with their data; zones load their frost depths.
    <Fact>
    Public Sub MeteoListsStationsOfCountryAndDepthsOfZone()
        Dim f = Opened(Forms.F_Meteo, "Глубина промерзания")
        Assert.Equal(7, f.lstMeteo.Items.Count)      ' the first country, Кыргызстан, on opening
        f.TabControl1.SelectedIndex = 1
        f.lstStrana.SelectedIndex = f.lstStrana.FindStringExact("Казахстан")
        Assert.Equal(3, f.lstMeteo.Items.Count)
        Assert.Equal("Алматы", f.Label5.Text)
        Assert.Equal("847", f.Label6.Text)
        f.rbtn2.Checked = True
        Assert.Equal(Sql("SELECT * FROM Promerz WHERE Zona = 2").Rows.Count, f.DataGridView2.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        f.rbtn3.Checked = True
        Assert.True(f.grpRayon.Visible)
        f.rbtn1_2.Checked = True
        Assert.Equal(4, f.DataGridView1.Rows(0).Cells(7).Value)
        f.Close()
    End Sub

    ' The tree counts documents by type; a chosen document opens a tab of its file in the Mail_Path
    ' folder (a missing file shows "Ошибка доступа"); the tag search narrows the tree.
    <Fact>
    Public Sub LitraOpensDocumentTabsAndSearchesTags()
        Dim dir = Path.Combine(Path.GetTempPath(), "ref_litra")
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "GOST_18599-2001.pdf"), "%PDF-1.4")
        My.Settings.Mail_Path = dir
        Dim f = Opened(Forms.F_Litra, "Литература")
        Assert.Equal({"ГОСТ - 3", "СНиП - 3", "Справочники - 1"}, f.TreeDoc.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        f.TreeDoc.SelectedNode = f.TreeDoc.Nodes(0).Nodes(0)
        Dim page = f.TabControl1.SelectedTab
        Assert.Equal("ГОСТ 18599-2001", page.Text)
        Assert.Equal(dir & "\GOST_18599-2001.pdf", page.Tag)
        Assert.Single(page.Controls.OfType(Of AxAcroPDFLib.AxAcroPDF))
        f.TreeDoc.SelectedNode = f.TreeDoc.Nodes(1).Nodes(0)
        Assert.Equal("Ошибка доступа", f.TabControl1.SelectedTab.Text)
        f.chkFind.Checked = True
        f.txtFind.Text = "стальные"
        Assert.Equal(2, f.lstFind.Items.Count)
        GetType(F_Litra).GetMethod("txtFind_MouseLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.txtFind, EventArgs.Empty})
        Assert.Equal({"ГОСТ - 2", "СНиП - 0", "Справочники - 0"}, f.TreeDoc.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        f.Close()
    End Sub

    Private Const Sheet = "<AcSmSheet clsid=""gS"" ID=""g{0}"" propname="""" vt=""13""><AcSmProp propname=""Category"" vt=""8"">ВК</AcSmProp>" &
        "<AcSmAcDbLayoutReference clsid=""gL"" ID=""gL{0}"" propname=""Layout"" vt=""13""><AcSmProp propname=""AcDbHandle"" vt=""8"">1F0F{0}</AcSmProp>" &
        "<AcSmProp propname=""FileName"" vt=""8"">C:\Проект\ВК-{0}.dwg</AcSmProp><AcSmProp propname=""Name"" vt=""8"">Лист{0}</AcSmProp></AcSmAcDbLayoutReference>" &
        "<AcSmProp propname=""Number"" vt=""8"">{0}</AcSmProp><AcSmSheetViews clsid=""gV"" ID=""gV{0}"" propname=""SheetViews"" vt=""13"" />" &
        "<AcSmProp propname=""Title"" vt=""8"">План {0}</AcSmProp></AcSmSheet>"

    Private Shared Function Dst(name As String, ParamArray args() As Object) As Object
        Return GetType(F_DST).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static).Invoke(Forms.F_DST, args)
    End Function

    ' LoadDST after its file dialog: decode the chosen file, read its tables and fill the sheets grid.
    Private Shared Sub OpenDst(f As F_DST, name As String)
        f.FileName = name
        Dim text = New StreamReader(New MemoryStream(CType(Dst("DecryptFile", File.ReadAllBytes(name)), Byte()))).ReadToEnd()
        GetType(F_DST).GetField("strDST", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, text)
        Dst("DstToGrid")
    End Sub

    ' Every byte but &HFF (never in UTF-8 text) comes back from the file format's encoding.
    <Fact>
    Public Sub DstEncodingRoundTripsEveryByte()
        Dim plain = Enumerable.Range(0, 255).Select(Function(b) CByte(b)).ToArray()
        Dim coded = CType(Dst("EncryptFile", plain), Byte())
        Assert.NotEqual(plain, coded)
        Assert.Equal(plain, CType(Dst("DecryptFile", coded), Byte()))
    End Sub

    ' A replace over the selected sheet cells marks the rows; SaveDST rebuilds them from the DST
    ' templates, keeps the old file as .bak, and the saved file opens back with the change.
    <Fact>
    Public Sub DstSavesReplacedSheetValuesAndOpensThemBack()
        Dim name = Path.Combine(Path.GetTempPath(), "ref_test.dst")
        Dim xml = "<?xml version=""1.0"" encoding=""utf-8""?><AcSmDatabase clsid=""gA"" ID=""gB"" propname="""" vt=""13""><AcSmSheetSet clsid=""gC"" ID=""gD"" propname="""" vt=""13"">" &
            String.Format(Sheet, 1) & String.Format(Sheet, 2) & "</AcSmSheetSet></AcSmDatabase>"
        Dim original = CType(Dst("EncryptFile", Text.Encoding.UTF8.GetBytes(xml)), Byte())
        File.WriteAllBytes(name, original)
        Dim f = Opened(Forms.F_DST, "Редактор подшивки DST")
        OpenDst(f, name)
        Assert.Equal(2, f.grdMain.RowCount)
        Assert.Equal("План 2", f.grdMain.Rows(1).Cells(f.colMTitle.Index).Value)
        Dim before = f.grdMain.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToList()).ToList()
        f.TabControl1.SelectedIndex = 2
        f.grdMain.CurrentCell = f.grdMain.Rows(1).Cells(f.colMTitle.Index)
        f.txtFindVal.Text = "План" : f.txtRepVal.Text = "Профиль"
        f.tsFindVal.PerformClick()
        Assert.Equal("*", f.grdMain.Rows(1).HeaderCell.Value)
        f.SaveDST()
        Assert.Equal(original, File.ReadAllBytes(name & ".bak"))
        OpenDst(f, name)
        before(1)(f.colMTitle.Index) = "Профиль 2"
        Assert.Equal(before, f.grdMain.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)).ToList()).ToList())
        f.Close()
    End Sub
End Class
