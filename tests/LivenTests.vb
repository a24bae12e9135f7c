' F_Liven, "Ливневые стоки": places, surfaces, coefficients, variant columns and the stormwater results.
Public Class LivenTests
    Implements IDisposable

    ' Each test closes the form it opened, leaving the main window as it found it.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only F_Liven children are closed here; any other MDI child of the main window stays open
        ' for the next test.
        For Each f In MainForm().MdiChildren.OfType(Of F_Liven)().ToArray()
            f.Close()
        Next
    End Sub

    ' A fresh form each test, opened as F_Main's "Ливневка" handler opens it.
    Private Function Liven() As F_Liven
        ' Forms.F_Liven is the default instance: closing a visible one disposes it, so the next
        ' read of Forms.F_Liven builds a new form whose Load starts from the defaults again.
        If Forms.F_Liven.Visible Then Forms.F_Liven.Close()
        Dim f = Forms.F_Liven
        f.MdiParent = MainForm()
        f.Text = "Ливневые стоки"
        f.Show()
        ' Lets Load and the messages queued by Show run before the test reads any control.
        Application.DoEvents()
        Return f
    End Function

    ' Types an area into grdPoverh: the value, then the grid's own CellEndEdit.
    Private Sub Area(f As F_Liven, row As Integer, ha As Double)
        f.grdPoverh.Rows(row).Cells(2).Value = ha
        ' Setting Value in code raises no CellEndEdit, and OnCellEndEdit is protected, so
        ' reflection calls it for column 2 of the row; the form's handler then recomputes the
        ' totals such as lblPoverh, as after a typed edit.
        GetType(DataGridView).GetMethod("OnCellEndEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grdPoverh, {New DataGridViewCellEventArgs(2, row)})
    End Sub

    ' Moscow's inputs, 2 ha of roofs and 1 ha of lawns, one variant computed.
    Private Function Variant1(f As F_Liven) As DataGridViewColumn
        f.txtDojd.Text = "80" : f.txtLP1.Text = "0.71" : f.txtLP2.Text = "0.59" : f.txtLM.Text = "150" : f.txtLY.Text = "1.54"
        f.txtLTeplo.Text = "476" : f.txtLHol.Text = "232"
        Area(f, 0, 2) : Area(f, 6, 1)
        ' tsAdd adds a variant column and tsResult fills it; columns 0 to 2 are fixed, so column 3
        ' is the first variant.
        f.tsAdd.PerformClick()
        f.tsResult.PerformClick()
        Return f.grdData.Columns(3)
    End Function

    Private Function Cell(f As F_Liven, row As Integer, Optional col As Integer = 3) As Double
        ' Defaults to column 3, the first variant column that Variant1 fills.
        Return CDbl(f.grdData.Rows(row).Cells(col).Value)
    End Function

    <Fact>
    Public Sub LoadAddsTheResultRowsSurfacesAndWords()
        Dim f = Liven()
        ' 23 result rows; row 22 carries an image in column 2, and the formula column stays hidden
        ' until tsFormuly is clicked.
        Assert.Equal(23, f.grdData.RowCount)
        Assert.IsAssignableFrom(Of Image)(f.grdData.Rows(22).Cells(2).Value)
        Assert.False(f.colFormula.Visible)
        Assert.Equal(7, f.grdPoverh.RowCount)
        Assert.Equal("Газоны", f.grdPoverh.Rows(6).HeaderCell.Value)
        Assert.Equal(0.7D, f.numWM.Value)
        ' At load each of these controls gets real text in place of the designer's "Текст".
        For Each c As Control In {f.Label8, f.Label19, f.Label22, f.rbtnGroup1, f.rbtnGroup2}
            Assert.NotEqual("Текст", c.Text)
        Next
    End Sub

    <Fact>
    Public Sub PickedPlaceCascadesAndFillsClimateAndTable9()
        Dim f = Liven()
        f.cmbStrana.SelectedIndex = f.cmbStrana.FindStringExact("Россия")
        ' Picking the region fills the city list and selects a city, which in turn fills the
        ' climate boxes and the Table 9 values.
        f.cmbOblast.SelectedIndex = f.cmbOblast.FindStringExact("Волгоградская область")
        Assert.Equal("Волгоград", f.cmbGorod.Text)
        Assert.Equal({"Волгоград", "210", "150", "62", "70"}, {f.txtLGorod.Text, f.txtLTeplo.Text, f.txtLHol.Text, f.txtLAll.Text, f.txtDojd.Text})
        ' Replace(",", ".") keeps the check independent of the current culture's decimal mark.
        Assert.Equal({"Нижнее Поволжье", "0.66", "60", "1.82"}, {f.lblLRayon.Text, f.txtLP1.Text.Replace(",", "."), f.txtLM.Text, f.txtLY.Text.Replace(",", ".")})
        f.cmbStrana.SelectedIndex = f.cmbStrana.FindStringExact("Беларусь")
        ' A country with a single region fills its city at once, without a region being picked.
        Assert.Equal(1, f.cmbOblast.Items.Count)
        Assert.Equal("Минск", f.txtLGorod.Text)
        Assert.Equal("0.71", f.txtLP1.Text.Replace(",", "."))
    End Sub

    <Fact>
    Public Sub SurfaceTypeSetsTheRangeOfPsi()
        Dim f = Liven()
        ' A single value such as 0.1 gives equal bounds; a range of 0.4 to 0.5 sets the value to
        ' its upper bound.
        f.cmbWM.SelectedIndex = 3 ' Газоны (0,1)
        Assert.Equal({0.1D, 0.1D, 0.1D}, {f.numWM.Minimum, f.numWM.Maximum, f.numWM.Value})
        f.cmbWM.SelectedIndex = 1 ' Булыжные и щебеночные мостовые (0,4-0,5)
        Assert.Equal({0.4D, 0.5D, 0.5D}, {f.numWM.Minimum, f.numWM.Maximum, f.numWM.Value})
    End Sub

    <Fact>
    Public Sub TypedAreasGiveTheAreaWeightedTotals()
        Dim f = Liven()
        Area(f, 0, 2)
        Area(f, 6, 1)
        ' 2 ha plus 1 ha gives 3; the coefficients are the means of the row coefficients weighted
        ' by area, (2·roof + 1·lawn) / 3.
        Assert.Equal({3.0, 0.226, 0.667}, {Val(f.lblPoverh.Text.Replace(",", ".")), Val(f.lblZM.Text.Replace(",", ".")), Val(f.lblWM.Text.Replace(",", "."))})
    End Sub

    ' Areas typed as decimals, in either notation, are taken as .NET takes them.
    <Fact>
    Public Sub AreasTypedAsDecimalsAreTaken()
        Dim f = Liven()
        ' "1.5" in row 0 plus "0,5" in row 6 give 2.0 only if both decimal marks are read.
        For Each a In {(0, "1.5"), (6, "0,5")}
            f.grdPoverh.CurrentCell = f.grdPoverh.Rows(a.Item1).Cells(2)
            f.grdPoverh.BeginEdit(True)
            f.grdPoverh.EditingControl.Text = a.Item2
            f.grdPoverh.EndEdit()
        Next
        Assert.Equal(2.0, Val(f.lblPoverh.Text.Replace(",", ".")))
    End Sub

    <Fact>
    Public Sub EnterpriseGroupSetsTheRainLayerTreated()
        Dim f = Liven()
        f.txtLAll.Text = "61"
        ' Group 2 takes the rain layer from txtLAll as it stands; group 1 sets a fixed 6.
        f.rbtnGroup2.Checked = True
        Assert.Equal("61", f.txtGroupK.Text)
        f.rbtnGroup1.Checked = True
        Assert.Equal("6", f.txtGroupK.Text)
    End Sub

    <Fact>
    Public Sub EnterpriseProcessesSetPeriodByQ20()
        Dim f = Liven()
        f.txtDojd.Text = "80"
        ' With q20 80 the period is 1 without processes and 2 with them; q20 60 lowers these to
        ' 0.5 and 1, and "none" gives 1 whatever q20 is.
        f.rbtnTechNo.Checked = True
        Assert.Equal(1, Val(f.txtTech.Text))
        f.rbtnTechYes.Checked = True
        Assert.Equal(2, Val(f.txtTech.Text))
        f.txtDojd.Text = "60"
        Assert.Equal(1, Val(f.txtTech.Text))
        f.rbtnTechNo.Checked = True
        Assert.Equal(0.5, Val(f.txtTech.Text.Replace(",", ".")))
        f.rbtnTechNone.Checked = True
        Assert.Equal(1, Val(f.txtTech.Text))
    End Sub

    <Fact>
    Public Sub Q20RecomputesPeriodOnlyWhenPositive()
        Dim f = Liven()
        f.rbtnTechYes.Checked = True
        ' With processes, q20 120 gives 3; a negative q20 leaves the period it had.
        f.txtDojd.Text = "120"
        Assert.Equal(3, Val(f.txtTech.Text))
        f.txtDojd.Text = "-5"
        Assert.Equal(3, Val(f.txtTech.Text))
    End Sub

    <Fact>
    Public Sub ClosedNetworksDropTheGuttersFromTheRainDuration()
        Dim f = Liven()
        f.chkDTime.Checked = True
        Assert.False(f.txtDlinaL.Enabled)
        Assert.Equal("4", f.txtDTime.Text)
        Variant1(f)
        ' Rain duration tr = 4 + 0 + 0.017·100/0.8 = 4 + 2.125 = 6.125: the gutter term is 0 once
        ' the network is closed.
        Assert.Equal({4.0, 0, 6.125}, {Cell(f, 9), Cell(f, 10), Cell(f, 12)})
        f.chkDTime.Checked = False
        Assert.True(f.txtSkorostL.Enabled)
        Assert.Equal("7", f.txtDTime.Text)
    End Sub

    <Fact>
    Public Sub VariantColumnsAreAddedAndDeletedButNeverTheFixedOnes()
        Dim f = Liven()
        ' Each added column is named after its number and becomes current; delete removes the
        ' current variant, and with the current cell in fixed column 0 it removes nothing.
        f.tsAdd.PerformClick()
        f.tsAdd.PerformClick()
        Assert.Equal({"Вариант 1", "Вариант 2"}, {f.grdData.Columns(3).HeaderText, f.grdData.Columns(4).HeaderText})
        Assert.Equal(4, f.grdData.CurrentCell.ColumnIndex)
        f.tsDelete.PerformClick()
        Assert.Equal(4, f.grdData.ColumnCount)
        f.grdData.CurrentCell = f.grdData.Rows(0).Cells(0)
        f.tsDelete.PerformClick()
        Assert.Equal(4, f.grdData.ColumnCount)
    End Sub

    <Fact>
    Public Sub ResultFillsTheVariantByTheLimitingIntensityMethod()
        Dim f = Liven()
        Variant1(f)
        ' A = q20·20^n·(1+lgP/lg mr)^γ; tr = 7 + 0,021·20/1 + 0,017·100/0,8; qr = Zmid·A^1,2·F/tr^(1,2n-0,1)
        Assert.Equal(671.153, Cell(f, 5), 3)
        ' tr = 7 + 0.021·20/1 + 0.017·100/0.8 = 7 + 0.42 + 2.125 = 9.545 min.
        Assert.Equal(9.545, Cell(f, 12), 3)
        Assert.Equal(306.636, Cell(f, 13), 3)
        ' Wд = 10·hд·Ψд·F, Wт = 10·hт·Ψт·F·Ky, Wм = 10·m·k·Fм·0,5, Wг, Wт.сут = 10·hc·Ψт·Ky·F
        Assert.Equal({9996.0, 3758.4, 689.0, 14443.4, 302.4}, {Cell(f, 14), Cell(f, 15), Cell(f, 16), Cell(f, 17), Cell(f, 18)})
        ' Wоч = 10·ha·F·Ψmid; qlim and Wрег at T = 60 min; Qоч = Wоч/(48 - 0)
        Assert.Equal({120.06, 19.085, 208.337, 2.501}, {Cell(f, 19), Cell(f, 20), Cell(f, 21), Cell(f, 22)})
        ' A higher q20 raises A, and with it qr, once the result is computed again.
        f.txtDojd.Text = "100"
        f.tsResult.PerformClick()
        Assert.True(Cell(f, 13) > 306.636)
    End Sub

    <Fact>
    Public Sub PeriodBelowOneYearTakesTheSecondExponent()
        Dim f = Liven()
        f.rbtnTechNo.Checked = True
        f.chkDTime.Checked = True
        Variant1(f)
        f.txtDojd.Text = "70"
        f.tsResult.PerformClick()
        ' Period 0.5 (row 1) makes row 2 take txtLP2, 0.59, in place of txtLP1, 0.71.
        Assert.Equal({0.5, 0.59, 325.932, 233.572}, {Cell(f, 1), Cell(f, 2), Cell(f, 5), Cell(f, 13)})
    End Sub

    <Fact>
    Public Sub FormulasButtonShowsAndHidesSymbolAndFormulaColumns()
        Dim f = Liven()
        f.tsFormuly.PerformClick()
        Assert.True(f.colOboznachen.Visible And f.colFormula.Visible)
        f.tsFormuly.PerformClick()
        Assert.False(f.colOboznachen.Visible Or f.colFormula.Visible)
    End Sub

    <Fact>
    Public Sub WordExportWritesTheResultsAsRtf()
        Dim f = Liven()
        Variant1(f)
        Dim file = Path.Combine(Path.GetTempPath(), "liven_test.rtf")
        f.SaveRtf(file)
        Dim rtf = IO.File.ReadAllText(file)
        Assert.StartsWith("{\rtf1", rtf)
        Assert.Contains("\u1042?\u1072?\u1088?\u1080?\u1072?\u1085?\u1090? 1\cell", rtf) ' Вариант 1
        Assert.Contains("\pard\intbl " & f.grdData.Rows(13).Cells(3).Value & "\cell", rtf)
        ' Removing every "\row" and dividing the lost length by its four characters counts the
        ' table rows: 24.
        Assert.Equal(24, (rtf.Length - rtf.Replace("\row", "").Length) \ 4)
    End Sub
End Class
