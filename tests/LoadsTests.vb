Imports System.Globalization
Imports System.Threading

' Water loads: the settlement balance (F_NVK_Nagruzki with its settings dialog F_NVK_Data) and the
' building loads (F_VK_Nagruzki), each opened fresh as F_Main's handlers open them.
Public Class LoadsTests
    Implements IDisposable
    ''' <summary>
    ''' Shared, because xUnit makes a new instance of the class for each test, so this field carries
    ''' the last balance form over to the next test's Dispose.
    ''' </summary>
    Private Shared nvkForm As F_NVK_Nagruzki

    ' Each test closes the forms it opened. Mono leaves a closed form's ToolStripTextBoxes to the
    ' finalizer, which at the test domain's unload measures text with fonts already finalized and
    ' hangs the unload: dispose them here.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In MainForm().MdiChildren.OfType(Of F_VK_Nagruzki)().ToArray()
            f.Close()
        Next
        ' Returns when no balance form was opened yet or it is already disposed.
        If nvkForm Is Nothing OrElse nvkForm.IsDisposed Then Return
        nvkForm.tsGod.Dispose()
        nvkForm.tsNaimen.Dispose()
        nvkForm.Close()
    End Sub

    Private Function Nvk() As F_NVK_Nagruzki
        Dim main = MainForm()
        ' Closes any earlier balance form first, so the default instance read below is a new one
        ' with its defaults loaded.
        Dispose()
        Dim f = Forms.F_NVK_Nagruzki
        nvkForm = f
        f.MdiParent = main
        f.Text = main.rbtnNVK_Nagruzki.Text
        f.Show()
        f.Select()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Vk() As F_VK_Nagruzki
        Dim main = MainForm()
        If Forms.F_VK_Nagruzki.Visible Then Forms.F_VK_Nagruzki.Close()
        ' Clicks the main window's button so F_Main's own handler creates the form and makes it an
        ' MDI child.
        main.rbtnVK_Nagruzki.PerformClick()
        Application.DoEvents()
        ' As F_Main's MdiChildActivate does for this child (there a form before it in the Select
        ' Case, F_KNS, can't be made under Mono yet, so the call is not reached).
        Forms.F_VK_Nagruzki.LoadRecentFiles()
        Return Forms.F_VK_Nagruzki
    End Function

    ' Types a value into a cell as a user does, raising the grid's begin and end edit events.
    Private Shared Sub Edit(g As DataGridView, row As Integer, col As Integer, value As String)
        g.CurrentCell = g.Rows(row).Cells(col)
        ' BeginEdit(True) selects the cell's text; EndEdit commits the typed text through the
        ' grid, which raises the edit events the form handles.
        g.BeginEdit(True)
        g.EditingControl.Text = value
        g.EndEdit()
    End Sub

    Private Shared Function Column(g As DataGridView, col As Integer) As String()
        ' DBNull becomes ""; an empty cell holding Nothing stays Nothing, which several tests
        ' compare with Nothing.
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) If(IsDBNull(r.Cells(col).Value), "", CStr(r.Cells(col).Value))).ToArray()
    End Function

    Private Shared Function TempFile(ext As String) As String
        ' Fixed names in the temp folder, so each run overwrites the files of the run before.
        Return Path.Combine(Path.GetTempPath(), "loads_test" & ext)
    End Function

    <Fact>
    Public Sub BalanceLoadReadsDataFileAndBuildsTables()
        Dim f = Nvk()
        ' Trim drops the trailing line break before the 15 semicolon-separated defaults are split.
        Dim fields = File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(F_Main).Assembly.Location), "Data", "balance.txt")).Trim().Split(";"c)
        Assert.Equal(15, fields.Length)
        ' Where each field of the data file lands in grdVoda, as (row, column): field 0 in row 0,
        ' column 1, field 9 in row 1, column 3.
        Dim slots = {(0, 1), (1, 2), (2, 2), (3, 2), (4, 2), (5, 2), (6, 3), (7, 2), (8, 3), (1, 3), (2, 3), (8, 6), (6, 6), (1, 6), (2, 6)}
        For i = 0 To 14
            Assert.Equal(fields(i), CStr(f.grdVoda.Rows(slots(i).Item1).Cells(slots(i).Item2).Value))
        Next
        ' 24 hourly rows plus a total row, in which each of the 12 profile columns sums to 100 %.
        Assert.Equal(25, f.grdK.RowCount)
        For c = 1 To 12
            Assert.Equal(100.0, CDbl(f.grdK.Rows(24).Cells(c).Value), 6)
        Next
        Assert.Equal(12, f.grdBeta.ColumnCount)
        Assert.Equal(2.0, CDbl(f.grdBeta.Rows(0).Cells(1).Value))
        Assert.Equal("23-24", f.grdRaschyot.Rows(23).Cells(0).Value)
    End Sub

    ' Balance defaults, then 200 head of cattle: 5420 people, 30/70 % standpipes/yards now.
    <Fact>
    Public Sub EditingBalanceComputesVolumesAndPassesFlowOn()
        Dim f = Nvk()
        ' 5420 people split 30/70: 1626 + 3794; the future count 6504 is 5420·1.2, and numChel
        ' shows it in thousands, 6.504.
        Edit(f.grdVoda, 3, 4, "200")
        Assert.Equal(1626.0, CDbl(f.grdVoda.Rows(1).Cells(4).Value))
        Assert.Equal(3794.0, CDbl(f.grdVoda.Rows(2).Cells(4).Value))
        Assert.Equal(6504.0, CDbl(f.grdVoda.Rows(0).Cells(7).Value))
        Assert.Equal(20.0, CDbl(f.grdVoda.Rows(3).Cells(5).Value), 6)
        Assert.Equal(271.0, CDbl(f.grdVoda.Rows(7).Cells(5).Value), 6)
        Assert.Equal(68.83, CDbl(f.grdVoda.Rows(6).Cells(5).Value))
        Assert.Equal(95.93, CDbl(f.grdVoda.Rows(8).Cells(5).Value))
        Assert.Equal(1223.08, CDbl(f.lblQSumNow.Text))
        ' The peak day is the daily sum times 1.2: 1223.08·1.2 = 1467.696, shown as 1467.7, and
        ' 1639.46·1.2 = 1967.35 for the future.
        Assert.Equal(1467.7, CDbl(f.lblQmaxSNow.Text))
        Assert.Equal(1639.46, CDbl(f.lblQSumA.Text))
        Assert.Equal(1967.35, CDbl(f.lblQmaxSA.Text))
        Assert.Equal(6.504D, f.numChel.Value)
        ' The future peak-day flow and Kmax are passed to the main form's RashodData.
        Assert.Equal(1967.35, MainForm().RashodData(0))
        Assert.Equal(1.82, MainForm().RashodData(1))
        ' Row 6, a percent of rows 1 and 2, ticked: the last row sums its final value.
        f.grdVoda.Rows(6).Cells(11).Value = True
        Edit(f.grdVoda, 3, 4, "200")
        ' Rows 1 to RowCount-2 are summed, leaving out the first and the last row.
        Dim ticked = Function(c As Integer) Enumerable.Range(1, f.grdVoda.RowCount - 2).Where(Function(r) f.grdVoda.Rows(r).Cells(11).Value = True).Sum(Function(r) CDbl(f.grdVoda.Rows(r).Cells(c).Value))
        Dim last = f.grdVoda.Rows(f.grdVoda.RowCount - 1)
        ' The last row takes its percent (column 3, or column 6 for column 8) of the ticked rows'
        ' sum, rounded to 2 places away from zero.
        Assert.Equal(Math.Round(ticked(5) * last.Cells(3).Value / 100, 2, MidpointRounding.AwayFromZero), CDbl(last.Cells(5).Value), 6)
        Assert.Equal(Math.Round(ticked(8) * last.Cells(6).Value / 100, 2, MidpointRounding.AwayFromZero), CDbl(last.Cells(8).Value), 6)
    End Sub

    ' β by the future population (thousands) and Kmax = αmax·βmax picks the hourly profile column.
    <Fact>
    Public Sub BetaAndProfileFollowPopulationAndAlpha()
        Dim f = Nvk()
        ' Each tuple is (future population in thousands, αmax, β column, profile column, Kmax);
        ' Kmax = αmax·β, so 1.1·2.0 = 2.2, and 7.999 against 8 or 649.999 against 650 shows where
        ' one β column gives way to the next.
        For Each c In {(0.95D, 1.1D, 1, 11, 2.2), (1.25D, 1.3D, 2, 12, 2.34), (7.999D, 1.3D, 5, 9, 1.82),
                       (8D, 1.2D, 6, 7, 1.56), (649.999D, 1.2D, 10, 2, 1.26), (650D, 1.2D, 11, 1, 1.2), (650D, 1.5D, 11, 7, 1.5)}
            f.numAmax.Value = c.Item2
            f.numChel.Value = c.Item1
            Assert.Equal(c.Item3, f.grdBeta.CurrentCell.ColumnIndex)
            Assert.Equal(c.Item5, CDbl(f.lblKmax.Text), 6)
            Assert.Equal(c.Item4, f.grdK.CurrentCell.ColumnIndex)
            ' Kmax is also written into row 0, column 9 of the balance table.
            Assert.Equal(CDbl(f.lblKmax.Text), CDbl(f.grdVoda.Rows(0).Cells(9).Value), 6)
        Next
        f.numAmin.Value = 0.6D
        ' At 650 thousand βmin is 1, so Kmin equals αmin.
        Assert.Equal(0.6 * 1, CDbl(f.lblKmin.Text), 6)
        ' The chart shows the chosen profile hour by hour, and Grafic.pat holds it as fractions.
        Dim col = f.grdK.CurrentCell.ColumnIndex
        Assert.Equal(24, f.chrtGraf.Series(0).Points.Count)
        For h = 0 To 23
            Assert.Equal(CDbl(f.grdK.Rows(h).Cells(col).Value), f.chrtGraf.Series(0).Points(h).YValues(0))
        Next
        ' Grafic.pat beside the program holds the chosen profile, one hour per line, as fractions
        ' rather than percent.
        Dim pat = File.ReadAllLines(Path.Combine(Path.GetDirectoryName(GetType(F_Main).Assembly.Location), "Grafic.pat"))
        Assert.Equal(CDbl(f.grdK.Rows(23).Cells(col).Value) / 100, Val(pat.Last()), 6)
    End Sub

    <Fact>
    Public Sub HourlyFlowsFollowProfileAndWells()
        Dim f = Nvk()
        Edit(f.grdVoda, 3, 4, "200")
        ' Kmax 1.82 picks the "1,8" profile: 5.5 % of 1967.35 m3/day at 8-9 h over 190 wells.
        Assert.Equal(9, f.grdK.CurrentCell.ColumnIndex)
        Assert.Equal(108.2, CDbl(f.grdRaschyot.Rows(8).Cells(1).Value))
        ' 5.5 % of 1967.35 is 108.20 m3/h; 108.2/3.6 = 30.06 l/s; 30.06/190 = 0.158 l/s per well.
        Assert.Equal(30.06, CDbl(f.grdRaschyot.Rows(8).Cells(2).Value))
        Assert.Equal(0.158, CDbl(f.grdRaschyot.Rows(8).Cells(3).Value))
        Dim total = Enumerable.Range(0, 24).Sum(Function(h) CDbl(f.grdRaschyot.Rows(h).Cells(3).Value))
        Assert.Equal(total, CDbl(f.lblSummLitr.Text), 6)
        f.numKolodec.Value = 10
        ' Ten wells: 30.06/10 = 3.006, while the flow in l/s is unchanged.
        Assert.Equal(3.006, CDbl(f.grdRaschyot.Rows(8).Cells(3).Value))
        Assert.Equal(30.06, CDbl(f.grdRaschyot.Rows(8).Cells(2).Value))
    End Sub

    ' Ксут.max comes from the settings dialog; its Apply writes the defaults back to balance.txt.
    <Fact>
    Public Sub SettingsDialogGivesDailyFactorAndSavesDefaults()
        Dim file = Path.Combine(Path.GetDirectoryName(GetType(F_Main).Assembly.Location), "Data", "balance.txt")
        ' The data file is read first and written back in Finally, so Apply's change never
        ' outlives the test.
        Dim saved = IO.File.ReadAllText(file)
        Dim d = Forms.F_NVK_Data
        Try
            ' The dialog is shown without being modal, so the test can keep working while it stays
            ' open.
            d.Show()
            Assert.Equal(16, d.grdSet.RowCount)
            Assert.Equal(1.2, CDbl(d.grdSet.Rows(15).Cells(1).Value))
            Assert.Equal("50", d.grdSet.Rows(1).Cells(1).Value)
            d.grdSet.Rows(15).Cells(1).Value = 1.5
            ' The new balance form takes Ксут.max 1.5 from the open dialog: 1223.08·1.5 = 1834.62.
            Dim f = Nvk()
            Edit(f.grdVoda, 3, 4, "200")
            Assert.Equal(1834.62, CDbl(f.lblQmaxSNow.Text))
            d.grdSet.Rows(1).Cells(1).Value = "45"
            d.btnOk.PerformClick()
            ' Apply writes the grid's values in order, the 45 typed in row 1 being the second
            ' field.
            Assert.Equal("1.2;45;160;", IO.File.ReadAllText(file).Substring(0, 11))
        Finally
            IO.File.WriteAllText(file, saved)
            If Not d.IsDisposed Then d.Close()
        End Try
    End Sub

    ' Under the program's own culture, Russian (the reader turns decimal marks into the current one).
    <Fact>
    Public Sub BalanceSavedOpensBackTheSame()
        Dim culture = Thread.CurrentThread.CurrentCulture
        ' Set before the form is made and restored in Finally, so other tests keep their culture.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ru-RU")
        Try
            Dim f = Nvk()
            ' Saved before any calculation, so most cells are empty.
            f.grdVoda.Rows(1).Cells(2).Value = "55"
            f.numAmax.Value = 1.4D
            ' Snapshot of columns 1 to 10 before saving, to compare with what a fresh form opens.
            Dim before = Table(f)
            f.FileName = TempFile(".csv")
            f.Save_balance()
            ' A new form, so nothing from the saved one can survive except through the file.
            f = Nvk()
            f.FileName = TempFile(".csv")
            f.Open_balance(True)
            Assert.Equal(before, Table(f))
            Assert.Equal(1.4D, f.numAmax.Value)
            Edit(f.grdVoda, 3, 4, "200")
            f.tsNaimen.Text = "пос. Мирный"
            f.numKolodec.Value = 12
            before = Table(f)
            Dim labels = {f.lblQSumNow.Text, f.lblQmaxSA.Text, f.lblSummLitr.Text}
            f.Save_balance()
            ' Saving also writes a .pat file of the same base name: 24 lines, the chosen profile
            ' as fractions.
            Dim pat = File.ReadAllLines(TempFile(".pat"))
            Assert.Equal(24, pat.Length)
            Assert.Equal(CDbl(f.grdK.Rows(8).Cells(f.grdK.CurrentCell.ColumnIndex).Value) / 100, CDbl(pat(8)), 6)
            f = Nvk()
            f.FileName = TempFile(".csv")
            f.Open_balance(True)
            Assert.Equal("пос. Мирный", f.tsNaimen.Text)
            Assert.Equal(12D, f.numKolodec.Value)
            Assert.Equal(before, Table(f))
            ' Values that are only computed, in the labels, come back after opening too.
            Assert.Equal(labels, {f.lblQSumNow.Text, f.lblQmaxSA.Text, f.lblSummLitr.Text})
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ' Columns 1 to 10 of grdVoda, numbers as numbers ("1.2" from the data file reads back as "1,2").
    Private Shared Function Table(f As F_NVK_Nagruzki) As String()
        ' Numeric text is turned into a number and back, so cells that differ only in how a number
        ' is written compare equal; other text compares as it is.
        Return Enumerable.Range(1, 10).SelectMany(Function(c) Column(f.grdVoda, c)).Select(Function(v) If(IsNumeric(v), CStr(CDbl(v)), v)).ToArray()
    End Function

    ' F_Main's Undo and Redo call these.
    <Fact>
    Public Sub UndoAndRedoOfGridEdit()
        Dim f = Nvk()
        Edit(f.grdVoda, 1, 2, "60")
        ' Undo brings back the default 50, Redo the typed 60; the second Undo in a row, with
        ' nothing left before the edit, keeps 50.
        f.Undo_Spec()
        Assert.Equal("50", f.grdVoda.Rows(1).Cells(2).Value)
        f.Redo_Spec()
        Assert.Equal("60", f.grdVoda.Rows(1).Cells(2).Value)
        f.Undo_Spec()
        f.Undo_Spec()
        Assert.Equal("50", f.grdVoda.Rows(1).Cells(2).Value)
    End Sub

    <Fact>
    Public Sub BuildingLoadsFormLoadsReferenceTables()
        Dim f = Vk()
        Assert.Same(MainForm(), f.MdiParent)
        Assert.True(f.grdNP.RowCount > 10)
        Assert.True(f.grdLydi.RowCount >= 3)
        Assert.Equal("Водопотребители", f.grdLydi.Columns(0).HeaderText)
        Assert.Equal("Min диаметр отвода", f.grdPribor.Columns(10).HeaderText)
        Assert.True(f.grdPribor.RowCount > 0)
        Assert.True(f.cmbDom.Items.Count > 0 AndAlso f.cmbEda.Items.Count > 0 AndAlso f.cmbDush.Items.Count > 0)
        f.cmbDom.SelectedIndex = 1
        ' The rows of Potreb with Sort '1', ordered by column `1`, follow the order of cmbDom, so
        ' index 1 matches row 1 of the result; its columns `2`, `7` and `11` fill Label8,
        ' txtOb_Dom and txtPrib_Dom.
        Dim row = Sql("SELECT `2`, `7`, `11` FROM Potreb WHERE Sort='1' ORDER BY `1`").Rows(1)
        Assert.Equal(row(0), f.Label8.Text)
        Assert.Equal(CDbl(row(1)), CDbl(f.txtOb_Dom.Text))
        Assert.Equal(CDbl(row(2)), CDbl(f.txtPrib_Dom.Text))
        Assert.NotEqual("", f.rtfPotreb.Text)
        Assert.NotEqual("", f.rtfPribor.Text)
        Assert.Equal(36, f.grdResult.RowCount)
        Assert.Equal("14. NPчас (холодная вода)", f.grdResult.Rows(13).HeaderCell.Value)
    End Sub

    ' With the database down, each query's error is shown and the form closes instead of failing.
    <Fact>
    Public Sub BuildingLoadsFormClosesAfterItsMessagesWhenTheDatabaseIsDown()
        Dim main = MainForm(), conn = main.connString, shown = 0
        If Forms.F_VK_Nagruzki.Visible Then Forms.F_VK_Nagruzki.Close()
        ' Nothing listens on port 1 at the loopback address, so each query's connection fails.
        main.connString = "server=127.0.0.1;port=1"
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Every 50 ms the last modal form open is answered OK and
                                   ' counted, so each error box closes without a user.
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(d) d.Modal)
                                   If dialog Is Nothing Then Return
                                   shown += 1
                                   dialog.DialogResult = DialogResult.OK
                               End Sub
        timer.Start()
        Try
            main.rbtnVK_Nagruzki.PerformClick()
            ' A few more message loops let the last answer and the form's closing finish.
            For i = 1 To 5 : Application.DoEvents() : Next
        Finally
            timer.Dispose()
            ' Restored in Finally, so a failure here leaves later tests their real database.
            main.connString = conn
        End Try
        Assert.Equal(6, shown)
        Assert.DoesNotContain(main.MdiChildren, Function(c) TypeOf c Is F_VK_Nagruzki)
    End Sub

    Private Shared Function Dom(f As F_VK_Nagruzki, kol As String, ob As String, gor As String, prib As String, prib_chas As String, sut As String, gor_sut As String) As String()
        f.txtKol_Dom.Text = kol
        f.txtOb_Dom.Text = ob
        f.txtGor_Dom.Text = gor
        f.txtPrib_Dom.Text = prib
        f.txtPrib_Chas_Dom.Text = prib_chas
        f.txt_Ob_Sut_Dom.Text = sut
        f.txt_Gor_Sut_Dom.Text = gor_sut
        ' Making row 0 of the last column current makes btnAdd_Dom write into that column, which
        ' is then returned.
        f.grdResult.CurrentCell = f.grdResult.Rows(0).Cells(f.grdResult.ColumnCount - 1)
        f.btnAdd_Dom.PerformClick()
        Return Column(f.grdResult, f.grdResult.ColumnCount - 1)
    End Function

    ' 120 residents, 15.6 l/h (10 hot) in the peak hour, q0 0.2 l/s, q0,hr 200 l/h, 300 (120 hot) l/day.
    <Fact>
    Public Sub ResidentialButtonFillsFlowsAndHeat()
        Dim f = Vk()
        Dim r = Dom(f, "120", "15.6", "10", "0.2", "200", "300", "120")
        ' The header is the consumer type, 1 for residents, then the index of the chosen building.
        Assert.Equal("1-" & f.cmbDom.SelectedIndex, f.grdResult.Columns(f.grdResult.ColumnCount - 1).HeaderText)
        ' Cold hourly flow is total minus hot: 15.6 - 10 = 5.6.
        Assert.Equal({"120", "15.6", "5.6", "10"}, r.Skip(1).Take(4))
        ' NP for cold water = 120·5.6/(0.2·3600) = 0.933; row 19 below gives the hot one,
        ' 120·10/720 = 1.667.
        Assert.Equal({0.933, 0.916, 0.916, 3.359, 1.84, 1.84, 0.9, 21.6, 36.0}, r.Skip(10).Take(9).Select(Function(v) CDbl(v)))
        Assert.Equal({1.667, 1.261, 1.261, 6.001, 2.891, 2.89, 0.6, 14.4}, r.Skip(19).Take(8).Select(Function(v) CDbl(v)))
        Assert.StartsWith(FormatNumber(173400, 0) & "кКал/час (" & FormatNumber(201.66, 2), r(27))
        Assert.Equal("24", r(29))
        Assert.Equal(f.Label8.Text, r(35))
        ' "Только холодная": all the water counted as cold, the typed values restored after.
        f.chkDomPlus.Checked = True
        r = Dom(f, "120", "15.6", "10", "0.2", "200", "300", "120")
        Assert.Equal({"15.6", "0", "0.3", "300", "300", "300", "0"}, {r(3), r(4), r(5), r(6), r(8), r(7), r(9)})
        Assert.Equal("10", f.txtGor_Dom.Text)
        Assert.Equal("0.2", f.txtPrib_Dom.Text)
        f.chkDomPlus.Checked = False
        ' A count that is no number leaves the computed cells empty, not those of the last run,
        ' and the error is shown.
        Answer(DialogResult.OK)
        r = Dom(f, "сто", "15.6", "10", "0.2", "200", "300", "120")
        Assert.Equal({"сто", Nothing, Nothing, Nothing}, {r(1), r(10), r(17), r(26)})
    End Sub

    ' α: the table row at or below NP (rows 0.5 -> 0.678, 0.6 -> 0.742); beyond the table nothing.
    <Fact>
    Public Sub AlphaIsTakenFromTableRowAtOrBelowNP()
        Dim f = Vk()
        For Each c In {("54", 0.5, 0.678), ("60", 0.556, 0.678), ("64.8", 0.6, 0.742), ("0", 0.0, 0.2)}
            ' NP = U·q/(q0·3600): 54·10/(0.3·3600) = 0.5 and 60·10/1080 = 0.556, both under the
            ' 0.5 row, so α is 0.678; NP 0 gives α 0.2.
            Dim r = Dom(f, c.Item1, "10", "0", "0.3", "300", "200", "0")
            Assert.Equal(c.Item2, CDbl(r(10)), 3)
            Assert.Equal(c.Item3, CDbl(r(11)), 6)
            ' The peak flow is 5·q0·α, rounded to three places.
            Assert.Equal(Math.Round(5 * 0.3 * c.Item3, 3), CDbl(r(12)), 6)
        Next
        f.btnAdd.PerformClick()
        ' 200000·10/1080 = 1851.852 lies beyond the table's rows, so α is left empty.
        Dim big = Dom(f, "200000", "10", "0", "0.3", "300", "200", "0")
        Assert.Equal(1851.852, CDbl(big(10)))
        Assert.True(String.IsNullOrEmpty(big(11)))
    End Sub

    ' 50 seats of an open cafe (x2 seatings) for 12 h at 0.45: 220 dishes an hour, 1188 a day.
    <Fact>
    Public Sub CateringButtonCountsDishes()
        Dim f = Vk()
        f.cmbCafe.SelectedIndex = 0
        f.cmbCafe_Ind.SelectedIndex = 0
        f.txtKol_Eda.Text = "50"
        f.txtTime.Text = "12"
        Assert.Equal(220.0, CDbl(f.txtChas.Text), 6)
        Assert.Equal(1188.0, CDbl(f.txtSutki.Text), 6)
        f.txtOb_Eda.Text = "12" : f.txtGor_Eda.Text = "4" : f.txtPrib_Eda.Text = "0.3" : f.txtPrib_Chas_Eda.Text = "300"
        f.txt_Ob_Sut_Eda.Text = "12" : f.txt_Gor_Sut_Eda.Text = "4"
        f.grdResult.CurrentCell = f.grdResult.Rows(0).Cells(0)
        f.btnAdd_Eda.PerformClick()
        Dim r = Column(f.grdResult, 0)
        Assert.Equal("220/1188", r(1))
        Assert.Equal(1.63, CDbl(r(10)), 3)
        Assert.Equal(9.5, CDbl(r(17)), 6)
        Assert.Equal(0.79, CDbl(r(16)), 6)
        Assert.Equal(14.26, CDbl(r(18)), 6)
        Assert.Equal("12", r(29))
        ' No working hours: the rows divided by them stay empty, and the error is shown.
        f.txtTime.Text = ""
        Answer(DialogResult.OK)
        f.btnAdd_Eda.PerformClick()
        r = Column(f.grdResult, 0)
        ' Rows 16 and 25 stay empty when no working hours are typed.
        Assert.Equal({Nothing, Nothing}, {r(16), r(25)})
        ' Another cafe type at the same seats and hours gives 165 dishes an hour.
        f.cmbCafe.SelectedIndex = 2
        Assert.Equal(165.0, CDbl(f.txtChas.Text), 6)
    End Sub

    ' 12 showers, 500 (200 hot) l/h, q0 4 l/s, q0,hr 300 l/h.
    <Fact>
    Public Sub OtherConsumersButtonFillsFlows()
        Dim f = Vk()
        f.txtKol_Dush.Text = "12" : f.txtOb_Dush.Text = "500" : f.txtGor_Dush.Text = "200"
        f.txtPrib_Dush.Text = "4" : f.txtPrib_Chas_Dush.Text = "300" : f.txt_Ob_Sut_Dush.Text = "500" : f.txt_Gor_Sut_Dush.Text = "270"
        f.grdResult.CurrentCell = f.grdResult.Rows(0).Cells(0)
        f.btnAdd_Dush.PerformClick()
        Dim r = Column(f.grdResult, 0)
        ' Cold is total minus hot: 500 - 200 = 300 an hour and 500 - 270 = 230 a day.
        Assert.Equal({"300", "230"}, {r(3), r(8)})
        ' NP = 12·300/(4·3600) = 0.25; α 0.493 gives 5·4·0.493 = 9.86 l/s.
        Assert.Equal(0.25, CDbl(r(10)), 6)
        Assert.Equal(0.493, CDbl(r(11)), 6)
        Assert.Equal(9.86, CDbl(r(12)), 6)
        Assert.Equal({3.6, 0.45, 6.0, 2.4, 0.3}, {CDbl(r(17)), CDbl(r(16)), CDbl(r(18)), CDbl(r(26)), CDbl(r(25))})
        ' The cold hourly flow takes q0,hr, as the hot one does: 0.005 · q0,hr · αhr.
        f.txtPrib_Chas_Dush.Text = "200"
        f.btnAdd_Dush.PerformClick()
        r = Column(f.grdResult, 0)
        Assert.Equal(Math.Round(0.005 * 200 * CDbl(r(14)), 2), CDbl(r(15)), 6)
        ' The header starts with 3, the type of these consumers.
        Assert.Equal("3-" & f.cmbDush.SelectedIndex, f.grdResult.Columns(0).HeaderText)
        Assert.Equal(f.Label35.Text, r(35))
        ' No total flow: the rows computed from it stay empty, and the error is shown.
        f.txtOb_Dush.Text = ""
        Answer(DialogResult.OK)
        f.btnAdd_Dush.PerformClick()
        r = Column(f.grdResult, 0)
        Assert.Equal({Nothing, Nothing, Nothing}, {r(3), r(10), r(18)})
        f.txtOb_Dush.Text = "500"
    End Sub

    <Fact>
    Public Sub VariantColumnsAddAndMove()
        Dim f = Vk()
        ' With a single column there is nowhere to move it.
        Assert.False(f.btnRight.Enabled)
        f.btnAdd.PerformClick()
        f.btnAdd.PerformClick()
        Assert.Equal(3, f.grdResult.ColumnCount)
        f.grdResult.Rows(1).Cells(0).Value = "A"
        f.grdResult.Columns(0).HeaderText = "1-0"
        f.grdResult.CurrentCell = f.grdResult.Rows(1).Cells(0)
        Assert.False(f.btnLeft.Enabled)
        Assert.True(f.btnRight.Enabled)
        f.btnRight.PerformClick()
        f.btnRight.PerformClick()
        ' Moving right twice carries the cells and the header to column 2 and leaves column 0
        ' empty; the current cell follows, and at the last column btnRight is off.
        Assert.Equal("A", f.grdResult.Rows(1).Cells(2).Value)
        Assert.Equal("1-0", f.grdResult.Columns(2).HeaderText)
        Assert.True(String.IsNullOrEmpty(f.grdResult.Rows(1).Cells(0).Value))
        Assert.Equal(2, f.grdResult.CurrentCell.ColumnIndex)
        Assert.False(f.btnRight.Enabled)
        f.btnLeft.PerformClick()
        Assert.Equal("A", f.grdResult.Rows(1).Cells(1).Value)
        Assert.True(f.btnRight.Enabled And f.btnLeft.Enabled)
    End Sub

    <Fact>
    Public Sub BuildingLoadsSavedOpenBackTheSameAndListedInOpenMenu()
        Dim f = Vk()
        ' Residents go into column 0 and, after btnAdd, the other consumers into column 1, giving
        ' headers "1-0" and "3-0".
        Dim r = Dom(f, "120", "15.6", "10", "0.2", "200", "300", "120")
        f.btnAdd.PerformClick()
        f.grdResult.CurrentCell = f.grdResult.Rows(0).Cells(1)
        f.btnAdd_Dush.PerformClick()
        Dim heads = {f.grdResult.Columns(0).HeaderText, f.grdResult.Columns(1).HeaderText}
        Assert.Equal({"1-0", "3-0"}, heads)
        f.FileName = TempFile(".vkn")
        f.VKSave()
        Dim cols = {Column(f.grdResult, 0), Column(f.grdResult, 1)}
        ' Saving puts the file first in the settings' recent list and in the main window's Open
        ' menu, and shows its name in the form's title.
        Assert.Equal(f.FileName, My.Settings.VkNRecentFiles(0))
        Assert.Equal(f.FileName, MainForm().mnuOpen.DropDownItems(0).Text)
        Assert.EndsWith("(" & f.FileName & ")", f.Text)
        ' Vk closes f first, so this is a new form.
        Dim f2 = Vk()
        Assert.NotSame(f, f2)
        Assert.Equal(TempFile(".vkn"), MainForm().mnuOpen.DropDownItems(0).Text)
        ' The menu item opens the file into the building-loads form now open, restoring both
        ' columns and their headers.
        MainForm().mnuOpen.DropDownItems(0).PerformClick()
        Assert.Equal(TempFile(".vkn"), f2.FileName)
        Assert.Equal(2, f2.grdResult.ColumnCount)
        Assert.Equal(heads, {f2.grdResult.Columns(0).HeaderText, f2.grdResult.Columns(1).HeaderText})
        Assert.Equal(cols(0), Column(f2.grdResult, 0))
        Assert.Equal(cols(1), Column(f2.grdResult, 1))
        Assert.Equal("Количество потребителей", f2.grdResult.Rows(1).HeaderCell.Value)
    End Sub
End Class
