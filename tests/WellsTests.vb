Imports Microsoft.VisualBasic.FileIO

' F_Vyborka (water and sewer well selections, UC_VVK and UC_VKK with F_VKK) and F_Sbornik.
Public Class WellsTests
    Implements IDisposable

    ' Each test closes the selection it opened, so F_Main's button opens it anew with its caption.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In MainForm().MdiChildren.OfType(Of F_Vyborka)().ToArray()
            f.Close()
        Next
    End Sub

    ' A fresh F_Vyborka opened as F_Main opens its forms: an MDI child of the main window.
    Private Shared Function Vyborka(ByVal tab As Integer) As F_Vyborka
        If Forms.F_Vyborka.Visible Then Forms.F_Vyborka.Close()
        Dim f = Forms.F_Vyborka
        f.MdiParent = MainForm()
        f.Show()
        f.tabMain.SelectedIndex = tab
        Application.DoEvents()
        Return f
    End Function

    ' Types a value into a cell: the cell becomes current, takes the value and its edit ends.
    Private Shared Sub Typ(ByVal grd As DataGridView, ByVal row As Integer, ByVal ParamArray cells() As Object)
        For i = 0 To cells.Length - 1 Step 2
            grd.CurrentCell = grd.Rows(row).Cells(cells(i))
            grd.CurrentCell.Value = cells(i + 1)
            grd.BeginEdit(True)
            grd.EndEdit()
        Next
        Application.DoEvents()
    End Sub

    ' One sewer well, 200 mm pipes 3 m deep, 1000 mm well with a 900 mm working part, typed in
    ' the sewer tab in a row added as OpenVKK adds one.
    Private Shared Function SewerWell(ByVal tip As String, ByVal load As String, ByVal place As String) As F_VKK
        Vyborka(1)
        Dim v = Forms.F_VKK
        v.grdData.Rows.Add() : v.grdVyborka.Rows.Add() : v.grdBetonStal.Rows.Add() : v.grdItog.Rows.Add()
        Typ(v.grdData, 0, 0, "K1", 1, "200", 6, "200", 7, "3000", 11, tip, 12, "II - мокрые грунты", 13, load, 14, place, 16, "1000", 15, "900")
        Return v
    End Function

    <Fact>
    Public Sub SewerTabGivesElementsOfATypedWell()
        Dim v = SewerWell("КСП", "4,9кПа", "Зеленая зона")
        Assert.Same(Forms.F_Vyborka.UC_VKK1, v.Parent)
        Assert.True(MainForm().rbtnVyborka.Checked)
        Dim r = v.grdVyborka.Rows(0)
        ' 3000 deep + 50 green zone - 900 ring - 300 tray = 1850 of neck: 150 + 100 fixed, one К06
        ' (80), two КС7.3 (300) and one КС7.9 (900); КСП's tray takes 0.48 m3.
        Assert.Equal({"K1", "1000", "300", "900", "1850", "0.48", "1", "1", "1", "1", "0", "2", "1", "Л"},
                     {0, 4, 5, 6, 7, 9, 10, 15, 22, 29, 30, 31, 32, 34}.Select(Function(i) CStr(r.Cells(i).Value)))
        Dim itog = v.grdItog.Rows(0)
        Assert.Equal("Люк Л(А15)-К", itog.Cells(v.colOboznachL.Index).Value)
        ' ПН10 0.17 + КС10.9 0.23 + ПП10-1 0.11 + К06 0.03 + 2 × КС7.3 0.05 + КС7.9 0.15 (Seriya).
        Assert.Equal(0.79D, CDec(itog.Cells(v.colRBeton.Index).Value))
        Assert.Equal(21.4D, CDec(itog.Cells(v.colRStal.Index).Value))
        Assert.Equal("C1-01", itog.Cells(v.colTipS.Index).Value)
        ' Outer waterproofing π·(1.08·3.2 + 0.54²) of a 1080 mm shell 3.2 m high.
        Assert.Equal("11.773", itog.Cells(v.colGidrNar.Index).Value)
    End Sub

    ' A well number typed as the first cell of the new row reaches the selection and the totals.
    <Fact>
    Public Sub WellNumberTypedIntoTheNewRowReachesTheSelection()
        Vyborka(1)
        Dim v = Forms.F_VKK
        v.grdData.CurrentCell = v.grdData.Rows(v.grdData.NewRowIndex).Cells(0)
        v.grdData.BeginEdit(True)
        v.grdData.EditingControl.Text = "K1"
        v.grdData.EndEdit()
        Assert.Equal({"K1", "K1"}, {v.grdVyborka.Rows(0).Cells(0).Value, v.grdItog.Rows(0).HeaderCell.Value})
    End Sub

    ' A well row the user adds starts with the pipe and well data of the row above.
    <Fact>
    Public Sub NewWellRowStartsWithTheDataOfTheRowAbove()
        Dim v = SewerWell("КСП", "4,9кПа", "Зеленая зона")
        v.grdData.CurrentCell = v.grdData.Rows(v.grdData.NewRowIndex).Cells(0)
        v.grdData.BeginEdit(True)
        v.grdData.EditingControl.Text = "K2"
        v.grdData.EndEdit()
        Assert.Equal({"200", "3000", "900", "1000"}, {1, 7, 15, 16}.Select(Function(i) CStr(v.grdData.Rows(1).Cells(i).Value)))
    End Sub

    <Fact>
    Public Sub RingStackFillsTheHeightLargestFirst()
        ' {900s, 600s}: a remainder of 300 trades one 900 for two 600s.
        Assert.Equal({0, 1}, KolichestvoKolec(600))
        Assert.Equal({1, 1}, KolichestvoKolec(1500))
        Assert.Equal({2, 0}, KolichestvoKolec(1800))
        Assert.Equal({1, 2}, KolichestvoKolec(2100))
        ' НК-80 on a road: one ПД6 (230) and 120 fixed; 3000 - 900 - 300 = 1800 takes
        ' 150 + 120 + 230 + 900 + 300 + 80 = 1780, leaving 20 for concrete.
        Dim v = SewerWell("КСП", "НК-80", "Дорога")
        Assert.Equal({"1", "1", "1", "1", "ТМ"}, {29, 30, 31, 32, 34}.Select(Function(i) CStr(v.grdVyborka.Rows(0).Cells(i).Value)))
        Assert.Equal(20, CInt(v.grdData.Rows(0).HeaderCell.Value))
        Assert.Equal("Люк ТМ(Д400)-К", v.grdItog.Rows(0).Cells(v.colOboznachL.Index).Value)
    End Sub

    <Fact>
    Public Sub TrayConcreteLessensByThePipesOfEachWellType()
        ' π·0.7²·0.33 less π·0.1²·1 per pipe share: 1 for КСЛ/КСП, 1.5 for КСУ-1, 2 for КСУ-2.
        Assert.Equal(0.51D, Beton_Lotok(1, "", 0.1, 0.3))
        Assert.Equal(0.48D, Beton_Lotok(1, "КСП", 0.1, 0.3))
        Assert.Equal(0.46D, Beton_Lotok(1, "КСУ-1", 0.1, 0.3))
        Assert.Equal(0.45D, Beton_Lotok(1, "КСУ-2", 0.1, 0.3))
        For Each tip In Forms.F_VKK.Column13.Items
            Assert.True(Beton_Lotok(1, tip, 0.1, 0.3) < 0.51D, tip)
        Next
    End Sub

    <Fact>
    Public Sub SavedSewerSelectionOpensBack()
        Dim dir = SpecialDirectories.MyDocuments & "/Spec"
        IO.Directory.CreateDirectory(dir)
        ' As SaveVKK wrote them for two typed wells.
        IO.File.WriteAllText(dir & "/Data.csv",
            "K1;200;;;;;200;3000;;;;КСУ-2;II - мокрые грунты;4,9кПа;Зеленая зона;900;1000;50;300;1850;;1;0;2;1;; 20;150;100;1680" & vbCrLf &
            "K2;200;;;;;200;4200;;;;КСП;II - мокрые грунты;НК-80;Незастроенная территория;2100;1500;200;300;2000;;3;1;1;1;; 60;150;120;1790")
        Dim saved = {"K1;II;КСУ-2;3000;1000;300;900;1850;3050;0.45;1;;;;;1;;;;;;;1;;;;;;;1;0;2;1;;Л;9.7;0",
                     "K2;II;КСП;4200;1500;300;2100;2000;4400;0.89;;1;;;;;2;1;;;;;;;;1;;;;3;1;1;1;;ТМ;22.7;0"}
        IO.File.WriteAllText(dir & "/Vybor.csv", String.Join(vbCrLf, saved))
        Vyborka(1)
        Dim v = Forms.F_VKK
        v.OpenVKK()
        Application.DoEvents()
        Assert.Equal(3, v.grdData.RowCount)
        Assert.Equal(2, v.grdItog.RowCount)
        Assert.Equal(saved, v.grdVyborka.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(";", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))))
        Assert.Equal("Люк ТМ(Д400)-К", v.grdItog.Rows(1).Cells(v.colOboznachL.Index).Value)
    End Sub

    <Fact>
    Public Sub WaterTabGivesRingsSlabsAndHatch()
        Dim g = Vyborka(0).UC_VVK1.grdData
        g.Rows.Add()
        g.Rows.Add()
        Typ(g, 0, 0, "B1", 1, "1500", 2, "2100", 3, "Н-30")
        Typ(g, 1, 0, "B2", 1, "1000", 2, "600", 3, "4,9кПа")
        Dim rows = g.Rows.Cast(Of DataGridViewRow).Take(2).Select(Function(r) String.Join(";", r.Cells.Cast(Of DataGridViewCell).Skip(4).Select(Function(c) CStr(c.Value))))
        Assert.Equal({"ПН15;КС15.9;1;КС15.6;2;1ПП15-2;Люк Т(С250)-В", "ПН10;;;КС10.6;1;ПП10-1;Люк Л(А15)-В"}, rows)
    End Sub

    <Fact>
    Public Sub PriceBookTotalsTickedRowsAndExportsThem()
        Dim s = Forms.F_Sbornik
        s.MdiParent = MainForm()
        s.Show()
        Application.DoEvents()
        ' Rows 1 and 3 (2 and 4.4 man-hours) ticked, then 3 hours declared for row 1, at 257.52.
        Typ(s.grd39_16, 0, 3, True)
        Typ(s.grd39_16, 2, 3, True)
        Typ(s.grd39_16, 0, 4, "3")
        Dim total = s.grd39_16.Rows(58)
        Assert.Equal(1648.128, CDbl(total.Cells(2).Value), 6)
        Assert.Equal(1905.648, CDbl(total.Cells(5).Value), 6)
        Assert.Equal("Разница составляет 257.52", total.Cells(6).Value)
        ' Outdoor lighting (row 49, 2.5 h) with the coefficient 1: a surcharge of 20 % in row 64.
        Typ(s.grd39_17, 48, 3, True)
        s.num17_Light.Value = 1
        Assert.Equal(128.76, CDbl(s.grd39_17.Rows(63).Cells(5).Value), 6)
        s.num17_Light.Value = 0.5D                      ' back to 0.5 or less: no surcharge
        Assert.Equal(0.0, CDbl(s.grd39_17.Rows(63).Cells(5).Value))

        s.tabMain.SelectedIndex = 0
        s.txt16_Naimen.Text = "Объект " & Guid.NewGuid().ToString()
        Dim before = IO.Directory.GetFiles(IO.Path.GetTempPath(), "SpecPomosch_excel_*.txt")
        s.ПечатьToolStripButton.PerformClick()
        Dim sheet = IO.Directory.GetFiles(IO.Path.GetTempPath(), "SpecPomosch_excel_*.txt").Except(before).Select(Function(f) IO.File.ReadAllText(f)).Single(Function(t) t.Contains(s.txt16_Naimen.Text))
        Assert.Contains(vbTab & "Итого" & vbTab & vbTab & "1648.128" & vbTab & vbTab & "1905.648" & vbTab & "Разница составляет 257.52", sheet)
        s.Close()
    End Sub
End Class
