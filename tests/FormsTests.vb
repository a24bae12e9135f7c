' The three pump forms, the channel pick, the date difference and the Civil data viewer, each
' opened as F_Main opens it.
Public Class FormsTests
    Private Shared Function Open(ByVal item As ToolStripMenuItem, ByVal f As Form) As Form
        item.PerformClick()
        Application.DoEvents()
        Assert.True(f.Visible)
        Return f
    End Function

    ' F_Main's handlers that no event is joined to yet are called as the joined item would.
    Private Shared Sub Handler(ByVal name As String)
        GetType(F_Main).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(MainForm(), {Nothing, EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Private Shared Function Cell(ByVal grd As DataGridView, ByVal row As Integer, Optional ByVal col As Integer = 4) As String
        Return grd.Rows(row).Cells(col).Value.ToString()
    End Function

    ' Saves the form's variants, spoils them, opens the file back and checks each cell returns.
    Private Shared Sub RoundTrip(ByVal grd As DataGridView, ByVal save As Action(Of String), ByVal open As Action)
        Dim before = Enumerable.Range(0, grd.RowCount).Select(Function(r) String.Join("|", Enumerable.Range(4, grd.ColumnCount - 4).Select(Function(c) grd.Rows(r).Cells(c).Value))).ToList()
        save(Path.Combine(Path.GetTempPath(), "forms_" & grd.FindForm().Name & ".txt"))
        grd.Columns.RemoveAt(grd.ColumnCount - 1)
        open()
        Dim after = Enumerable.Range(0, grd.RowCount).Select(Function(r) String.Join("|", Enumerable.Range(4, grd.ColumnCount - 4).Select(Function(c) grd.Rows(r).Cells(c).Value))).ToList()
        Assert.Equal(before, after)
    End Sub

    <Fact>
    Public Sub BoreholePumpGetsFlowAndHeadFromItsInputs()
        Dim main = MainForm()
        Dim f = Forms.F_NasosSKV
        Open(main.tsmSkv_Nasos, f)
        Assert.Equal("Скважинный насос", f.Text)
        Assert.True(main.rbtnNasosSKV.Checked)
        Assert.Equal("F_NasosSKV", main.rbtnNasosSKV.Tag)
        f.tsAdd.PerformClick()
        ' Defaults: 1500 / (2 x 20) = 37.5 m³/h; 30 + 8 = 38; 38 + 12 + 4 + 3 = 57 m.
        Assert.Equal(FormatNumber(37.5, 2), Cell(f.grdData, 4))
        Assert.Equal(FormatNumber(57, 2), Cell(f.grdData, 12))
        ' The user types a drawdown of 9.5 and a text flow; the text becomes its leading number.
        f.grdData.Rows(7).Cells(4).Value = "9.5"
        f.grdData.Rows(1).Cells(4).Value = "1200abc"
        Assert.Equal("1200", Cell(f.grdData, 1))
        Assert.Equal(FormatNumber(30, 2), Cell(f.grdData, 4))
        Assert.Equal(FormatNumber(39.5, 2), Cell(f.grdData, 8))
        Assert.Equal(FormatNumber(58.5, 2), Cell(f.grdData, 12))
        ' A second variant starts from the first one's inputs.
        f.tsAdd.PerformClick()
        Assert.Equal(Cell(f.grdData, 12), Cell(f.grdData, 12, 5))
        RoundTrip(f.grdData, Sub(n)
                                 f.FileName = n
                                 f.NasosSave()
                             End Sub, Sub() f.NasosOpen(True))
        f.Close()
        Assert.False(main.rbtnNasosSKV.Checked)
        Assert.Equal("", main.rbtnNasosSKV.Tag)
    End Sub

    <Fact>
    Public Sub SecondLiftStationTakesTheBalanceFlowAndGetsFlowAndHead()
        Dim main = MainForm()
        Dim f = Forms.F_NasosII
        Open(main.tsmNasosII, f)
        Assert.Equal("Насосная II подъёма", f.Text)
        Assert.Equal("F_NasosII", main.rbtnNasosII.Tag)
        f.tsAdd.PerformClick()
        ' Defaults: 152 - 145.5 = 6.5; 6.5 + 22 + 8.5 + 2.5 = 39.5 m.
        Assert.Equal(FormatNumber(39.5, 2), Cell(f.grdData, 15))
        ' The balance left 4800 m³/day and Kч.max 1.5: 200 m³/h average, 300 at peak, 150 per pump.
        main.RashodData(0) = 4800
        main.RashodData(1) = 1.5
        f.tsSpecPaste.PerformClick()
        Assert.Equal(FormatNumber(200, 2), Cell(f.grdData, 3))
        Assert.Equal(FormatNumber(300, 2), Cell(f.grdData, 4))
        Assert.Equal(FormatNumber(150, 2), Cell(f.grdData, 6))
        Assert.Equal(FormatNumber(150 / 3.6, 2), Cell(f.grdData, 7))
        RoundTrip(f.grdData, Sub(n)
                                 f.FileName = n
                                 f.NasosSave()
                             End Sub, Sub() f.NasosOpen(True))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReservoirVolumeIsRegulatingPlusFirePlusOwnNeeds()
        Dim main = MainForm()
        Dim f = Forms.F_Rezervuar
        Open(main.tsmRezervuar, f)
        Assert.Equal("F_Rezervuar", main.rbtnRezervuar.Tag)
        f.tsAdd.PerformClick()
        ' 10000 m³/day: 20 % regulating = 2000; fire 3.6 x 3 x (25 x 2 + 5) = 594; own needs
        ' 4 % = 400; 2994 m³ in all, 1497 in each of two reservoirs.
        f.grdData.Rows(1).Cells(4).Value = 10000
        f.grdData.Rows(2).Cells(4).Value = 20
        f.grdData.Rows(6).Cells(4).Value = 2
        Assert.Equal(FormatNumber(2000, 2), Cell(f.grdData, 3))
        Assert.Equal(FormatNumber(594, 2), Cell(f.grdData, 9))
        Assert.Equal(FormatNumber(400, 2), Cell(f.grdData, 12))
        Assert.Equal(FormatNumber(2994, 2), Cell(f.grdData, 14))
        Assert.Equal(FormatNumber(1497, 2), Cell(f.grdData, 16))
        RoundTrip(f.grdData, Sub(n)
                                 f.FileName = n
                                 f.NasosSave()
                             End Sub, Sub() f.NasosOpen(True))
        f.Close()
    End Sub

    <Fact>
    Public Sub ChannelPickTakesTheSmallestSectionThatCarriesTheLoad()
        Handler("ПодборШвеллераToolStripMenuItem_Click")
        Dim f = Forms.F_Shveler
        Assert.True(f.Visible)
        ' 6 m span, 10 kN/m: M = 45 kN·m, W = 45000 / 240 = 187.5 cm³ -> 22У (Wx 192; 20У has 152).
        f.txtL.Text = "6"
        f.txtQ.Text = "10"
        f.txtRy.Text = "240"
        f.btnPodbor.PerformClick()
        Assert.Contains("22У", f.lblRez.Text)
        Assert.Equal("22У", f.grdShveler.SelectedRows(0).Cells(0).Value)
        ' 50 kN/m needs 937.5 cm³, more than the largest channel (40У, 761).
        f.txtQ.Text = "50"
        f.btnPodbor.PerformClick()
        Assert.Contains("Нет швеллера", f.lblRez.Text)
        Assert.Equal(0, f.grdShveler.SelectedRows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub DateDifferenceCountsDays()
        Handler("tsDate_Patent_Click")
        Dim f = Forms.F_Date_Patent
        Assert.True(f.Visible)
        f.dtpStart.Value = New Date(2024, 2, 1)
        f.dtpEnd.Value = New Date(2024, 3, 1, 23, 0, 0)
        Assert.Equal("Разница: 29 дн.", f.lblDays.Text)
        f.dtpEnd.Value = New Date(2024, 1, 1)
        Assert.Equal("Разница: -31 дн.", f.lblDays.Text)
        f.Close()
    End Sub

    ' OLE DB is not implemented in Mono: Open_Civil stops at the provider check, before its file
    ' dialog and before any connection is made (a connection's finalizer would end the process).
    <Fact>
    Public Sub CivilDataOpenStopsAtTheProviderCheckUnderMono()
        Dim main = MainForm()
        Dim f = Forms.F_Civil_Data
        f.MdiParent = main
        f.Show()
        Application.DoEvents()
        Assert.Equal("F_Civil_Data", main.rbtnCivil_Data.Tag)
        Assert.Throws(Of NotImplementedException)(Sub() f.Open_Civil())
        Assert.Equal("-", f.lblDraiv.Text)
        f.Close()
    End Sub

    ' Export of a pump form: F_Main's Экспорт writes its grid, headers and values, to Excel.
    <Fact>
    Public Sub ReservoirExportWritesItsGrid()
        Dim main = MainForm()
        Dim f = Forms.F_Rezervuar
        Open(main.tsmRezervuar, f)
        f.tsAdd.PerformClick()
        Dim before = Directory.GetFiles(Path.GetTempPath(), "SpecPomosch_excel_*.txt")
        main.tsExport.PerformClick()
        Dim text = File.ReadAllText(Directory.GetFiles(Path.GetTempPath(), "SpecPomosch_excel_*.txt").Except(before).Single())
        For r = 0 To f.grdData.RowCount - 1
            Assert.Contains(String.Join(vbTab, Enumerable.Range(0, 5).Select(Function(c) CStr(f.grdData.Rows(r).Cells(c).Value))).TrimEnd(ControlChars.Tab), text)
        Next
        Assert.Contains(f.grdData.Columns(4).HeaderText, text)
        f.Close()
    End Sub
End Class
