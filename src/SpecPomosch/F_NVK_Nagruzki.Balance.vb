' Keeps a water-consumption grid and its summary labels consistent. Editing a grdVoda cell
' recomputes consumer counts and flows for the year in tsGod and for the year twenty later, then
' totals them in Rashod_Vody. Changing numChel, numAmax or numAmin picks a grdBeta column, which
' gives Kmax and Kmin; Kmax then picks a grdK column, and the handler redraws the chart and
' recomputes the flows. Every method here uses the form-level X and Drob as its loop counter and
' accumulator, so a handler that triggers another must finish its loops first. Rashod_Vody does
' nothing until a cell edit has set Start_Edit.
Imports System.Windows.Forms.DataVisualization.Charting
Namespace SpecPomosch
Partial Public Class F_NVK_Nagruzki
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns 3–5 are headed with the year and columns 6–8 with the year plus 20. With late
    ''' binding, tsGod.Text + 20 adds numerically, so text "5" gives 25. Non-numeric text throws on
    ''' the first +20 line after columns 3–5 are renamed, and the remaining headers keep their old
    ''' text.
    ''' </summary>
    Private Sub tsGod_TextChanged(sender As Object, e As EventArgs) Handles tsGod.TextChanged
        Try
            grdVoda.Columns(3).HeaderText = "Процентное соотношение на " & tsGod.Text
            grdVoda.Columns(4).HeaderText = "Количество потребителей на " & tsGod.Text
            grdVoda.Columns(5).HeaderText = "м3/час на " & tsGod.Text
            grdVoda.Columns(6).HeaderText = "Процентное соотношение на " & tsGod.Text + 20
            grdVoda.Columns(7).HeaderText = "Количество потребителей на " & tsGod.Text + 20
            grdVoda.Columns(8).HeaderText = "м3/час на " & tsGod.Text + 20
            grpNow.Text = "Сводка на " & tsGod.Text & " год"
            grpAfter.Text = "Сводка на " & tsGod.Text + 20 & " год"

        Catch ex As Exception
        End Try
    End Sub
    Private Sub Resize_Voda()
        ' The fractions add up to 0.956 of the grid width (0.23 + 0.086 + ten columns at 0.064),
        ' so the columns never fill the whole width. No column gets less than its MinimumWidth.
        grdVoda.Columns(0).Width = Math.Max(grdVoda.Width * 0.23, grdVoda.Columns(0).MinimumWidth)
        grdVoda.Columns(1).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(1).MinimumWidth)
        grdVoda.Columns(2).Width = Math.Max(grdVoda.Width * 0.086, grdVoda.Columns(2).MinimumWidth)
        grdVoda.Columns(3).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(3).MinimumWidth)
        grdVoda.Columns(4).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(4).MinimumWidth)
        grdVoda.Columns(5).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(5).MinimumWidth)
        grdVoda.Columns(6).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(6).MinimumWidth)
        grdVoda.Columns(7).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(7).MinimumWidth)
        grdVoda.Columns(8).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(8).MinimumWidth)
        grdVoda.Columns(9).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(9).MinimumWidth)
        grdVoda.Columns(10).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(10).MinimumWidth)
        grdVoda.Columns(11).Width = Math.Max(grdVoda.Width * 0.064, grdVoda.Columns(11).MinimumWidth)

    End Sub

    ''' <summary>
    ''' Start_Edit stays True from the first edit on, which is what lets Rashod_Vody run from then
    ''' on; the cell about to be edited is passed to ChVl.
    ''' </summary>
    Private Sub grdVoda_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles grdVoda.CellBeginEdit
        Start_Edit = True
        ChVl(sender.Item(e.ColumnIndex, e.RowIndex))
    End Sub

    Private Sub grdVoda_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdVoda.CellEndEdit
        ' Rows 1 and 2 hold complementary percentages in columns 3 and 6. Editing either one fills
        ' the other with 100 minus it, so 60 in row 1 gives 40 in row 2.
        If grdVoda.CurrentCell.ColumnIndex = 3 Then
            If grdVoda.CurrentCell.RowIndex = 1 Then
                grdVoda.Rows(2).Cells(3).Value = 100 - grdVoda.Rows(1).Cells(3).Value
            End If
        End If
        If grdVoda.CurrentCell.ColumnIndex = 3 Then
            If grdVoda.CurrentCell.RowIndex = 2 Then
                grdVoda.Rows(1).Cells(3).Value = 100 - grdVoda.Rows(2).Cells(3).Value
            End If
        End If
        If grdVoda.CurrentCell.ColumnIndex = 6 Then
            If grdVoda.CurrentCell.RowIndex = 1 Then
                grdVoda.Rows(2).Cells(6).Value = 100 - grdVoda.Rows(1).Cells(6).Value
            End If
        End If
        If grdVoda.CurrentCell.ColumnIndex = 6 Then
            If grdVoda.CurrentCell.RowIndex = 2 Then
                grdVoda.Rows(1).Cells(6).Value = 100 - grdVoda.Rows(2).Cells(6).Value
            End If
        End If
        ' Row 0 column 4 is the total count, and rows 1 and 2 get their percentage share of it,
        ' rounded to whole numbers: 1000 at 60% gives 600 and 400.
        grdVoda.Rows(1).Cells(4).Value = FormatNumber(grdVoda.Rows(0).Cells(4).Value * grdVoda.Rows(1).Cells(3).Value / 100, 0)
        grdVoda.Rows(2).Cells(4).Value = FormatNumber(grdVoda.Rows(0).Cells(4).Value * grdVoda.Rows(2).Cells(3).Value / 100, 0)
        ' The later-year total is the current total times the row 0 column 1 multiplier. It is
        ' then split between rows 1 and 2 by their column 6 percentages.
        grdVoda.Rows(0).Cells(7).Value = FormatNumber(grdVoda.Rows(0).Cells(1).Value * grdVoda.Rows(0).Cells(4).Value, 0)
        grdVoda.Rows(1).Cells(7).Value = FormatNumber(grdVoda.Rows(0).Cells(7).Value * grdVoda.Rows(1).Cells(6).Value / 100, 0)
        grdVoda.Rows(2).Cells(7).Value = FormatNumber(grdVoda.Rows(0).Cells(7).Value * grdVoda.Rows(2).Cells(6).Value / 100, 0)
        ' Rows 1 through RowCount-3 get column 5 as count times the column 2 value divided by
        ' 1000. The loop assumes at least three rows.
        X = 1
        While Not X = grdVoda.RowCount - 2
            grdVoda.Rows(X).Cells(5).Value = grdVoda.Rows(X).Cells(4).Value * grdVoda.Rows(X).Cells(2).Value / 1000
            X += 1
        End While
        ' The second-to-last row is scaled by the row 0 total count rather than by a count of its
        ' own.
        grdVoda.Rows(grdVoda.RowCount - 2).Cells(5).Value = grdVoda.Rows(grdVoda.RowCount - 2).Cells(2).Value * grdVoda.Rows(0).Cells(4).Value / 1000
        ' Row 6 holds a percent of rows 1 and 2 instead of the count-times-norm value the loop
        ' wrote. It is set before the ticked-row sum below.
        grdVoda.Rows(6).Cells(5).Value = FormatNumber((grdVoda.Rows(1).Cells(5).Value + grdVoda.Rows(2).Cells(5).Value) * grdVoda.Rows(6).Cells(3).Value / 100, 2)

        ' Column 5 is summed only over rows 1 through RowCount-2 whose column 11 is ticked. The
        ' last row gets that sum times its own column 3 percentage.
        X = 1
        Drob = 0
        While Not X = grdVoda.RowCount - 1
            If grdVoda.Rows(X).Cells(11).Value = True Then
                Drob += grdVoda.Rows(X).Cells(5).Value
            End If
            X += 1
        End While
        grdVoda.Rows(grdVoda.RowCount - 1).Cells(5).Value = FormatNumber(Drob * grdVoda.Rows(grdVoda.RowCount - 1).Cells(3).Value / 100, 2)

        ' For rows 3 through RowCount-4, the later-year count in column 7 is the current count
        ' times the row 0 column 1 multiplier. Rows 1 and 2 keep the percentage split set above.
        X = 3
        While Not X = grdVoda.RowCount - 3
            grdVoda.Rows(X).Cells(7).Value = grdVoda.Rows(X).Cells(4).Value * grdVoda.Rows(0).Cells(1).Value
            X += 1
        End While
        ' The steps below repeat the column 5 steps for the later year, using columns 7, 8 and 6
        ' in place of 4, 5 and 3.
        X = 1
        While Not X = grdVoda.RowCount - 2
            grdVoda.Rows(X).Cells(8).Value = grdVoda.Rows(X).Cells(7).Value * grdVoda.Rows(X).Cells(2).Value / 1000
            X += 1
        End While
        grdVoda.Rows(grdVoda.RowCount - 2).Cells(8).Value = grdVoda.Rows(grdVoda.RowCount - 2).Cells(2).Value * grdVoda.Rows(0).Cells(7).Value / 1000
        grdVoda.Rows(6).Cells(8).Value = FormatNumber((grdVoda.Rows(1).Cells(8).Value + grdVoda.Rows(2).Cells(8).Value) * grdVoda.Rows(6).Cells(6).Value / 100, 2)

        X = 1
        Drob = 0
        While Not X = grdVoda.RowCount - 1
            If grdVoda.Rows(X).Cells(11).Value = True Then
                Drob += grdVoda.Rows(X).Cells(8).Value
            End If
            X += 1
        End While
        grdVoda.Rows(grdVoda.RowCount - 1).Cells(8).Value = FormatNumber(Drob * grdVoda.Rows(grdVoda.RowCount - 1).Cells(6).Value / 100, 2)

        ' When the value changes, setting numChel raises numChel_ValueChanged, which runs
        ' Rashod_Vody and reuses X and Drob, so this line must stay after all the loops above. For
        ' example, 1500 in row 0 column 7 gives 1.5.
        numChel.Value = grdVoda.Rows(0).Cells(7).Value / 1000

        Rashod_Vody()
        ChVl1(sender.CurrentCell)
    End Sub

    Private Sub grdVoda_Resize(sender As Object, e As EventArgs) Handles grdVoda.Resize
        Resize_Voda()
    End Sub

    ''' <summary>
    ''' The daily totals are sums of column 5 (now) and column 8 (later) over every row from 1 to
    ''' the last, summary row included. Each total is scaled by F_NVK_Data.grdSet row 15 column 1,
    ''' or by 1.2 if that fails. It is then divided by 24 for the average hourly value and
    ''' multiplied by the row 0 column 9 and 10 coefficients for the maximum and minimum.
    ''' </summary>
    Private Sub Rashod_Vody()
        If Start_Edit = True Then
            X = 1
            Drob = 0
            While Not X = grdVoda.RowCount
                Drob += grdVoda.Rows(X).Cells(5).Value
                X += 1
            End While
            lblQSumNow.Text = FormatNumber(Drob, 2)
            Try
                lblQmaxSNow.Text = FormatNumber(lblQSumNow.Text * F_NVK_Data.grdSet.Rows(15).Cells(1).Value, 2)
            Catch ex As Exception
                lblQmaxSNow.Text = FormatNumber(lblQSumNow.Text * 1.2, 2)
            End Try

            lblQsrChas.Text = FormatNumber(lblQmaxSNow.Text / 24, 2)
            lblQmaxChas.Text = FormatNumber(lblQsrChas.Text * grdVoda.Rows(0).Cells(9).Value, 2)
            lblQminChas.Text = FormatNumber(lblQsrChas.Text * grdVoda.Rows(0).Cells(10).Value, 2)

            X = 1
            Drob = 0
            While Not X = grdVoda.RowCount
                Drob += grdVoda.Rows(X).Cells(8).Value
                X += 1
            End While
            lblQSumA.Text = FormatNumber(Drob, 2)
            Try
                lblQmaxSA.Text = FormatNumber(lblQSumA.Text * F_NVK_Data.grdSet.Rows(15).Cells(1).Value, 2)
            Catch ex As Exception
                lblQmaxSA.Text = FormatNumber(lblQSumA.Text * 1.2, 2)
            End Try

            lblQsrChasA.Text = FormatNumber(lblQmaxSA.Text / 24, 2)
            lblQmaxChasA.Text = FormatNumber(lblQsrChasA.Text * grdVoda.Rows(0).Cells(9).Value, 2)
            lblQminChasA.Text = FormatNumber(lblQsrChasA.Text * grdVoda.Rows(0).Cells(10).Value, 2)

            ' RashodData passes the later-year daily maximum and Kmax on to F_Main.
            F_Main.RashodData(0) = lblQmaxSA.Text
            F_Main.RashodData(1) = grdVoda.Rows(0).Cells(9).Value      'Kmax_Ch

            ' Each grdK row except the last gives a share: the later daily maximum times the
            ' percent in grdK's current column, then divided by 3.6 and by numKolodec. lblSummLitr
            ' totals these shares. grdK must already have a current cell.
            Drob = 0
            X = 0
            While Not X = grdK.RowCount - 1
                grdRaschyot.Rows(X).Cells(1).Value = FormatNumber(lblQmaxSA.Text * grdK.Rows(X).Cells(grdK.CurrentCell.ColumnIndex).Value / 100, 2)
                grdRaschyot.Rows(X).Cells(2).Value = FormatNumber(grdRaschyot.Rows(X).Cells(1).Value / 3.6, 2)
                grdRaschyot.Rows(X).Cells(3).Value = FormatNumber(grdRaschyot.Rows(X).Cells(2).Value / numKolodec.Value, 3)
                Drob += grdRaschyot.Rows(X).Cells(3).Value
                X += 1
            End While
            lblSummLitr.Text = FormatNumber(Drob, 3)

        End If
    End Sub

    ''' <summary>
    ''' numChel picks one of eleven grdBeta columns by range. For example, 1.5 is under 2 and picks
    ''' column 2, while 650 and above take column 11. Any error outside the chart ends the handler
    ''' silently, which skips the chart and the flows.
    ''' </summary>
    Private Sub numChel_ValueChanged(sender As Object, e As EventArgs) Handles numChel.ValueChanged, numAmax.ValueChanged, numAmin.ValueChanged
        ' Any error outside the chart silently ends the handler and skips the chart and the flows.
        Try
            Select Case numChel.Value
                Case Is < 1.25
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(1)
                Case Is < 2
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(2)
                Case Is < 3.25
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(3)
                Case Is < 5
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(4)
                Case Is < 8
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(5)
                Case Is < 15
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(6)
                Case Is < 35
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(7)
                Case Is < 75
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(8)
                Case Is < 200
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(9)
                Case Is < 650
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(10)
                Case Is > 649.999
                    grdBeta.CurrentCell = grdBeta.Rows(0).Cells(11)
            End Select
            ' Assigning these labels fires lblKmax_TextChanged, which copies Kmax and Kmin into
            ' grdVoda row 0 columns 9 and 10 before Rashod_Vody reads them.
            lblKmax.Text = numAmax.Value * grdBeta.Rows(0).Cells(grdBeta.CurrentCell.ColumnIndex).Value
            lblKmin.Text = numAmin.Value * grdBeta.Rows(1).Cells(grdBeta.CurrentCell.ColumnIndex).Value

            ' The Kmax text is compared as a number to pick grdK columns 1 to 12, and 2.25 and
            ' above share column 12. For example, numAmax 1.2 times a beta of 1.1 gives 1.32,
            ' which is below 1.325 and so picks column 3.
            Select Case lblKmax.Text
                Case Is < 1.225
                    grdK.CurrentCell = grdK.Rows(0).Cells(1)
                Case Is < 1.275
                    grdK.CurrentCell = grdK.Rows(0).Cells(2)
                Case Is < 1.325
                    grdK.CurrentCell = grdK.Rows(0).Cells(3)
                Case Is < 1.375
                    grdK.CurrentCell = grdK.Rows(0).Cells(4)
                Case Is < 1.425
                    grdK.CurrentCell = grdK.Rows(0).Cells(5)
                Case Is < 1.475
                    grdK.CurrentCell = grdK.Rows(0).Cells(6)
                Case Is < 1.6
                    grdK.CurrentCell = grdK.Rows(0).Cells(7)
                Case Is < 1.75
                    grdK.CurrentCell = grdK.Rows(0).Cells(8)
                Case Is < 1.85
                    grdK.CurrentCell = grdK.Rows(0).Cells(9)
                Case Is < 1.95
                    grdK.CurrentCell = grdK.Rows(0).Cells(10)
                Case Is < 2.25
                    grdK.CurrentCell = grdK.Rows(0).Cells(11)
                Case 2.25
                    grdK.CurrentCell = grdK.Rows(0).Cells(12)
                Case Is > 2.25
                    grdK.CurrentCell = grdK.Rows(0).Cells(12)
            End Select
            ' A chart error is shown in a message box but does not stop the flow recalculation.
            Try
                Grafik(grdK.CurrentCell.ColumnIndex)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Rashod_Vody()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Plots each grdK row except the last from column ColInd, labelling each point with its value.
    ''' Pat is built as a header, a blank line, then each value divided by 100 on its own line,
    ''' written by Str with a period separator and a leading space when non-negative. Grafic.pat
    ''' beside the executable is rewritten with the whole text on each pass, so it ends up holding
    ''' all the values. Indexing the point by X works only because the series was cleared first.
    ''' </summary>
    Private Sub Grafik(ColInd As Integer)
        Pat = "EPANET Pattern Data" & vbNewLine
        X = 0
        chrtGraf.Series(0).Points.Clear()
        X = 0
        While Not X = grdK.RowCount - 1
            chrtGraf.Series(0).Points.AddXY(X, grdK.Rows(X).Cells(ColInd).Value)
            chrtGraf.Series(0).Points(X).Label = grdK.Rows(X).Cells(ColInd).Value
            Pat += vbNewLine & Str(grdK.Rows(X).Cells(ColInd).Value / 100)
            My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\Grafic.pat", Pat, False, System.Text.Encoding.Default)
            X += 1
        End While
    End Sub
    ''' <summary>
    ''' Either label change copies both labels into grdVoda. Setting cell values in code does not
    ''' raise CellEndEdit, so the grid is not recomputed here.
    ''' </summary>
    Private Sub lblKmax_TextChanged(sender As Object, e As EventArgs) Handles lblKmin.TextChanged, lblKmax.TextChanged
        Try
            grdVoda.Rows(0).Cells(9).Value = lblKmax.Text
            grdVoda.Rows(0).Cells(10).Value = lblKmin.Text
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Only the per-row division uses numKolodec, but the whole Rashod_Vody recalculation reruns.
    ''' </summary>
    Private Sub numKolodec_ValueChanged(sender As Object, e As EventArgs) Handles numKolodec.ValueChanged
        Rashod_Vody()
    End Sub
End Class
End Namespace
