' F_KNS, the sewage pumping station, opened as F_Main's tsKNS_Click opens it.
Public Class KnsTests
    Implements IDisposable

    ' Each test closes the form it opened, leaving the main window as it found it.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In MainForm().MdiChildren.OfType(Of F_KNS)().ToArray()
            f.Close()
        Next
    End Sub

    Private Function Kns() As F_KNS
        Dim main = MainForm()
        Dim f = Forms.F_KNS
        If Not f.Visible Then
            f.MdiParent = main : f.Text = main.tsmKNS.Text : f.Show()
        End If
        Application.DoEvents()
        Return f
    End Function

    ' Daily flow = subscribers × norm / 1000 m3; the average second flow is that / 86.4 l/s.
    Private Sub Typed(f As F_KNS, abonent As Decimal, norma As Decimal)
        f.numAbonent.Value = abonent : f.numNorma.Value = norma : f.numDop.Value = 1 : f.numDop.Value = 0
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TypedInputsGiveFlowsPressureLineAndSimulation()
        Dim f = Kns()
        Typed(f, 1000, 648)                                       ' 648 m3/day = 7.5 l/s
        Assert.Equal(648D, f.numRashod.Value)
        Assert.Equal(17.25D, CDec(f.grdNapor.Rows(0).Cells(0).Value)) ' 7.5 × Kmax 2.3
        ' The smallest pipe in 50 mm steps with a velocity under 2 m/s: 100 mm gives 2.2, 150 mm 0.98.
        Assert.Equal(150, CInt(f.grdNapor.Rows(7).Cells(0).Value))
        Assert.InRange(CDec(f.grdNapor.Rows(10).Cells(0).Value), 0.97D, 0.98D)
        Assert.InRange(CDec(f.grdNapor.Rows(9).Cells(0).Value), 11.5D, 12D)   ' friction, mm per metre
        Assert.Equal(62.1D, CDec(f.txtNasos.Text))                  ' 17.25 l/s × 3.6 for one pump
        f.Button1.PerformClick()
        Assert.Equal(24 * 60, f.grdTime.RowCount)
        Assert.Equal(24 * 60 - 1, f.chrtGraf.Series(0).Points.Count)
        Assert.True(f.chrtGraf.Series(1).Points.Count > 0)          ' pump I ran
    End Sub

    <Fact>
    Public Sub KmaxKminAndHourlyShareAreInterpolatedInTheirBand()
        Dim f = Kns()
        Typed(f, 1000, 172.8)                                     ' 2 l/s: first column as it stands
        Assert.Equal("K max - 2.5", f.lblKmax.Text)
        Assert.Equal("K min - 0.38", f.lblKmin.Text)
        Typed(f, 1000, 648)                                       ' 7.5 l/s: halfway from 5 to 10
        Assert.Equal("K max - 2.30", f.lblKmax.Text)
        Assert.Equal("K min - 0.42", f.lblKmin.Text)
        ' Kmax 2.3 lies between the 2.0 and 2.5 columns of the hourly table: 0.75 .. 0.6 gives 0.66.
        Assert.Equal(0.66D, CDec(f.grdRaschet.Rows(0).Cells(0).Value), 2)
        Assert.Equal(4.28D, CDec(f.grdRaschet.Rows(0).Cells(1).Value), 2)
        Typed(f, 17280, 1000)                                     ' 200 l/s: 100..300 band, columns 4 and 5
        Assert.Equal("K max - 1.58", f.lblKmax.Text)
        Assert.Equal("K min - 0.61", f.lblKmin.Text)
    End Sub

    ' A ground mark typed with decimals is taken: the height difference follows it.
    <Fact>
    Public Sub TypedDecimalMarkGivesTheHeightDifference()
        Dim f = Kns()
        Typed(f, 1000, 648)
        f.grdNapor.CurrentCell = f.grdNapor.Rows(5).Cells(1)
        f.grdNapor.BeginEdit(True)
        f.grdNapor.EditingControl.Text = "1990.5"
        f.grdNapor.EndEdit()
        Assert.Equal(19.5, CDbl(f.grdNapor.Rows(6).Cells(1).Value))  ' 1990.5 - 1971
    End Sub

    <Fact>
    Public Sub PumpFlowComesFromTheUserColumnOnlyWhenItsFlowIsGiven()
        Dim f = Kns()
        Typed(f, 1000, 648)
        f.grdNapor.Rows(1).Cells(1).Value = 36 : f.grdNapor.Rows(14).Cells(1).Value = 2
        f.numNorma.Value = 647 : f.numNorma.Value = 648
        Assert.Equal("18", f.txtNasos.Text)
        Assert.Equal("2", f.txtNasosCount.Text)
        f.grdNapor.Rows(1).Cells(1).Value = Nothing : f.grdNapor.Rows(14).Cells(1).Value = 1
        f.numNorma.Value = 647 : f.numNorma.Value = 648
        Assert.Equal(62.1D, CDec(f.txtNasos.Text))
        Assert.Equal("1", f.txtNasosCount.Text)
    End Sub

    <Fact>
    Public Sub SimulationSwitchesPumpsOnAndOffByLevelsAndRerunsOnExtraInflow()
        Dim f = Kns()
        Typed(f, 1000, 648)
        f.numQDop.Value = 0 : f.num1on.Value = 1.1D
        f.Button1.PerformClick()
        Dim on1 As Decimal = f.lbl1on.Text, off1 As Decimal = f.lbl1off.Text
        Dim rows = f.grdTime.Rows.Cast(Of DataGridViewRow).ToList()
        ' Pump I starts only above its on volume and keeps running down to its off volume.
        Dim first = rows.FindIndex(Function(r) r.Cells(3).Value = "I")
        Assert.True(CDec(rows(first - 1).Cells(2).Value) + CDec(rows(first).Cells(1).Value) > on1)
        Assert.Contains(rows, Function(r) r.Cells(3).Value = "I" AndAlso CDec(r.Cells(2).Value) < on1 - 1)
        Assert.DoesNotContain(rows, Function(r) r.Cells(3).Value = "I" AndAlso r.Cells(4).Value <> "II" AndAlso CDec(r.Cells(2).Value) + CDec(f.lblNasosMin.Text) < off1)
        Assert.DoesNotContain(rows, Function(r) r.Cells(4).Value = "II" AndAlso r.Cells(3).Value <> "I")
        Assert.DoesNotContain(rows, Function(r) r.Cells(6).Value = "Avar")
        ' An extra inflow beyond the pumps' capacity runs all three and overflows, without Button1.
        f.numQDop.Value = 500
        rows = f.grdTime.Rows.Cast(Of DataGridViewRow).ToList()
        Assert.Contains(rows, Function(r) r.Cells(5).Value = "III")
        Assert.Contains(rows, Function(r) r.Cells(6).Value = "Avar")
        Assert.Equal(CDec(rows(5).Cells(1).Value), CDec(f.grdRaschet.Rows(0).Cells(1).Value) / 60 + 500D / 60, 4)
        f.numQDop.Value = 0
        ' Choosing another tab reruns it with inputs changed since: pump I now starts higher.
        f.num1on.Value = 1.3D
        f.tabGrafik.SelectedIndex = (f.tabGrafik.SelectedIndex + 1) Mod f.tabGrafik.TabCount
        Assert.True(f.grdTime.Rows.Cast(Of DataGridViewRow).ToList().FindIndex(Function(r) r.Cells(3).Value = "I") > first)
    End Sub

    <Fact>
    Public Sub VariantsAreChosenBackAndASavedFileOpensTheSame()
        Dim f = Kns()
        Dim file = Path.Combine(Path.GetTempPath(), "kns_test.kns")
        IO.File.Delete(file)
        Typed(f, 1000, 648)
        f.grdNapor.Rows(12).Cells(1).Value = 5
        f.FileName = file
        f.Save_KNS()
        Dim first = f.cmbVar.SelectedIndex, nasos = f.txtNasos.Text
        f.btnAddVar.PerformClick()                                ' the new variant keeps the inputs
        Assert.Equal(first + 1, f.cmbVar.SelectedIndex)
        Assert.Equal(648D, f.numNorma.Value)
        Typed(f, 2000, 150) : f.num1on.Value = 1.3D
        f.Save_KNS()
        f.cmbVar.SelectedIndex = first
        Assert.Equal(New Decimal() {1000, 648, 1.1D, 5}, {f.numAbonent.Value, f.numNorma.Value, f.num1on.Value, CDec(f.grdNapor.Rows(12).Cells(1).Value)})
        Assert.Equal(nasos, f.txtNasos.Text)
        Assert.Null(f.grdNapor.Rows(1).Cells(1).Value)            ' no user flow: column 0 stays the source
        Typed(f, 3000, 100)
        f.Open_KNS(True)
        Assert.Equal({"Вариант " & first + 1, "Вариант " & first + 2}, f.cmbVar.Items.Cast(Of String)())
        Assert.Equal(New Decimal() {1000, 648, 1.1D}, {f.numAbonent.Value, f.numNorma.Value, f.num1on.Value})
        Assert.Equal(nasos, f.txtNasos.Text)
        f.cmbVar.SelectedIndex = 1
        Assert.Equal(New Decimal() {2000, 150, 1.3D}, {f.numAbonent.Value, f.numNorma.Value, f.num1on.Value})
        Assert.Equal(file, Forms.F_Main.mnuOpen.DropDownItems(0).Text)   ' the recent-file list
        Assert.Equal(file, My.Settings.KNSRecentFiles(0))
    End Sub

    <Fact>
    Public Sub ExportWritesTheResultsAndTheMinuteTable()
        Dim f = Kns()
        Typed(f, 1000, 648)
        f.Button1.PerformClick()
        IO.Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Spec"))
        Dim before = IO.Directory.GetFiles(Path.GetTempPath(), "SpecPomosch_excel_*.txt")
        f.Export_Excel()
        Dim lines = IO.File.ReadAllLines(IO.Directory.GetFiles(Path.GetTempPath(), "SpecPomosch_excel_*.txt").Except(before).Single())
        Dim result = lines.SkipWhile(Function(l) l <> "[Result]").Skip(1).TakeWhile(Function(l) Not l.StartsWith("[")).Select(Function(l) l.Split(ControlChars.Tab)).ToList()
        Assert.Equal("648", result(5)(1))                         ' B6: daily flow
        Assert.Equal("17.25л/сек", result(8)(1))                  ' B9: peak flow
        Assert.Equal("62.10м3/час", result(11)(2))                ' C12: one pump
        Dim data = lines.SkipWhile(Function(l) l <> "[Data]").ToList()
        Assert.Equal(1 + 1 + 24 * 60, data.Count)                 ' header line, column titles, minutes
        Assert.StartsWith("00:00:00" & ControlChars.Tab, data(2))
    End Sub
End Class
