' Turns three numeric inputs into a daily flow and its hourly and per-second averages, then looks
' up Kmax and Kmin in grdRashK by the per-second flow. The peak flow goes into column 0 of
' grdNapor, and Napor recalculates a grdNapor column: unit conversion, pipe diameter, velocity,
' the soprotivlenie result, a summed row 13 and a per-unit flow. Editing grdNapor recomputes its
' column 1. Editing columns 3 or 4 of grdRaschet recomputes that grid's running columns 5 and 6
' from the same per-unit flow. RashSec, Kmax, Kmin and X are declared outside this file and carry
' values between calls.
Imports SpecPomosch.M_Code

Namespace SpecPomosch
Partial Public Class F_KNS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when numNorma, numAbonent or numDop changes. Example: 1000 × 200 / 1000 = 200, plus
    ''' numDop 16 gives 216 per day; 216 / 24 = 9 per hour, and 9 / 3.6 = 2.5 per second.
    ''' </summary>
    Private Sub numNorma_ValueChanged(sender As Object, e As EventArgs) Handles numNorma.ValueChanged, numAbonent.ValueChanged, numDop.ValueChanged
        ' Any exception raised below is caught and dropped, so labels and grids keep whatever they
        ' last held.
        Try
            numStokAbonent.Value = (numAbonent.Value * numNorma.Value) / 1000
            numRashod.Value = numStokAbonent.Value + numDop.Value
            ' Dividing by 24 gives the hourly average, and dividing by 3.6 turns m³/h into l/s,
            ' the units the labels show.
            RashSec = (numRashod.Value / 24) / 3.6

            ' Row 0 supplies Kmax and row 1 supplies Kmin, so with fewer than two rows nothing
            ' below runs.
            If grdRashK.RowCount > 1 Then

                ' Cases are tested in order and the first match wins, so a boundary such as 10
                ' falls in "5 To 10" and uses column 1. A value above 5000 matches no case, so
                ' Kmax and Kmin keep their earlier values.
                Select Case RashSec

                    ' At or below 5, the column 0 values are taken as they stand, with no
                    ' interpolation.
                    Case Is <= 5
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(0)
                        Kmax = grdRashK.Rows(0).Cells(0).Value
                        Kmin = grdRashK.Rows(1).Cells(0).Value
                        lblKmax.Text = "K max - " + CStr(Kmax)
                        lblKmin.Text = "K min - " + CStr(Kmin)
                    ' Each band's column holds the values at its upper breakpoint, and the column
                    ' to its left holds the lower one. Both breakpoints, both cell values and
                    ' RashSec go to Interpolyaciya. For RashSec 7.5 the pairs are (5, column 0)
                    ' and (10, column 1).
                    Case 5 To 10
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(1)
                        Kmax = Interpolyaciya(5, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 10, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        Kmin = Interpolyaciya(5, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 10, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        lblKmax.Text = "K max - " + FormatNumber(Kmax, 2)
                        lblKmin.Text = "K min - " + FormatNumber(Kmin, 2)
                    Case 10 To 20
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(2)
                        Kmax = Interpolyaciya(10, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 20, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        Kmin = Interpolyaciya(10, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 20, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        lblKmax.Text = "K max - " + FormatNumber(Kmax, 2)
                        lblKmin.Text = "K min - " + FormatNumber(Kmin, 2)
                    Case 20 To 50
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(3)
                        Kmax = Interpolyaciya(20, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 50, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        Kmin = Interpolyaciya(20, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 50, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        lblKmax.Text = "K max - " + FormatNumber(Kmax, 2)
                        lblKmin.Text = "K min - " + FormatNumber(Kmin, 2)
                    Case 50 To 100
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(4)
                        Kmax = Interpolyaciya(50, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 100, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        Kmin = Interpolyaciya(50, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 100, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        lblKmax.Text = "K max - " + FormatNumber(Kmax, 2)
                        lblKmin.Text = "K min - " + FormatNumber(Kmin, 2)
                    Case 100 To 300
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(5)
                        Kmax = Interpolyaciya(100, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 300, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        Kmin = Interpolyaciya(100, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 300, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        lblKmax.Text = "K max - " + FormatNumber(Kmax, 2)
                        lblKmin.Text = "K min - " + FormatNumber(Kmin, 2)
                    Case 300 To 500
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(6)
                        Kmax = Interpolyaciya(300, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 500, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        Kmin = Interpolyaciya(300, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 500, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        lblKmax.Text = "K max - " + FormatNumber(Kmax, 2)
                        lblKmin.Text = "K min - " + FormatNumber(Kmin, 2)
                    Case 500 To 1000
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(7)
                        Kmax = Interpolyaciya(500, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 1000, grdRashK.Rows(0).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        Kmin = Interpolyaciya(500, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex - 1).Value, 1000, grdRashK.Rows(1).Cells(grdRashK.CurrentCell.ColumnIndex).Value, RashSec)
                        lblKmax.Text = "K max - " + FormatNumber(Kmax, 2)
                        lblKmin.Text = "K min - " + FormatNumber(Kmin, 2)
                    ' The top band reads column 8 directly, without interpolation.
                    Case 1000 To 5000
                        grdRashK.CurrentCell = grdRashK.Rows(0).Cells(8)
                        Kmax = grdRashK.Rows(0).Cells(8).Value
                        Kmin = grdRashK.Rows(1).Cells(8).Value
                        lblKmax.Text = "K max - " + CStr(Kmax)
                        lblKmin.Text = "K min - " + CStr(Kmin)

                End Select

                lblRashSut.Text = "Суточный расход - " + CStr(numRashod.Value) + " м3/сут"
                lblChas.Text = "Средний расход в час - " + FormatNumber(numRashod.Value / 24, 2) + " м3/час"
                lblSecSr.Text = "Средний расход в секунду - " + FormatNumber(((numRashod.Value / 24) / 3.6), 2) + " л/сек"


                ' Peaks are the average per-second flow times the coefficient, and multiplying l/s
                ' by 3.6 gives m³/h again.
                lblCasMax.Text = "Максимальный расход в час - " + FormatNumber(((RashSec * Kmax) * 3.6), 2) + " м3/час"
                lblCasMin.Text = "Минимальный расход в час - " + FormatNumber(((RashSec * Kmin) * 3.6), 2) + " м3/час"
                lblSecMax.Text = "Максимальный расход в секунду - " + FormatNumber(RashSec * Kmax, 2) + " л/сек"
                lblSecMin.Text = "Минимальный расход в секунду - " + FormatNumber(RashSec * Kmin, 2) + " л/сек"


                ' Column 0 receives the peak flow in both units, l/s in row 0 and m³/h in row 1,
                ' before Napor(0) recalculates that column.
                grdNapor.Rows(0).Cells(0).Value = RashSec * Kmax
                grdNapor.Rows(1).Cells(0).Value = (RashSec * Kmax * 3.6)

                Napor(0)

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' SelInd picks the column: 0 for values derived from the inputs, 1 for user data. Row 0/1 hold
    ''' flow in l/s and m³/h, row 7 the diameter in mm, row 10 the velocity and row 14 the divisor
    ''' for row 1.
    ''' </summary>
    Private Sub Napor(SelInd As Integer)
        Dim D As Decimal

        ' Rows 0 and 1 are synced from whichever holds the current cell. If the current cell is on
        ' any other row, neither is changed.
        If grdNapor.CurrentCell.RowIndex = 0 Then
            grdNapor.Rows(1).Cells(SelInd).Value = grdNapor.Rows(0).Cells(SelInd).Value * 3.6
        End If
        If grdNapor.CurrentCell.RowIndex = 1 Then
            grdNapor.Rows(0).Cells(SelInd).Value = grdNapor.Rows(1).Cells(SelInd).Value / 3.6
        End If

        Dim rashsek As Decimal = grdNapor.Rows(0).Cells(SelInd).Value

        '5
        grdNapor.Columns(1).HeaderText = "Пользовательские данные при Q=" + FormatNumber(rashsek, 2) + "л/с"

        grdNapor.Rows(6).Cells(SelInd).Value = grdNapor.Rows(5).Cells(SelInd).Value - grdNapor.Rows(4).Cells(SelInd).Value

        '6
        If SelInd = 0 Then

            ' Only column 0 searches for a diameter; column 1 uses the diameter the user typed in
            ' row 7. X ends 50 above the diameter that was chosen.
            X = 50
            ' The result is the first multiple of 50 mm that gives a velocity under 2.
            Do
                grdNapor.Rows(7).Cells(SelInd).Value = X

                ' Diameter in mm divided by 2000 is the radius in metres, giving an area in m².
                ' Example, Q = 10 l/s: at 50 mm the area is 0.00196 and velocity 5.09, so the loop
                ' goes on to 100 mm, where the area is 0.00785, velocity is 1.27 and it stops.
                D = 3.141592653589793 * (grdNapor.Rows(7).Cells(SelInd).Value / 2000) ^ 2

                ' l/s divided by the area and by 1000 gives velocity in m/s.
                grdNapor.Rows(10).Cells(SelInd).Value = (grdNapor.Rows(0).Cells(SelInd).Value / D) / 1000

                X = X + 50
            Loop Until grdNapor.Rows(10).Cells(SelInd).Value < 2 'skorost
        End If


        D = 3.141592653589793 * (grdNapor.Rows(7).Cells(SelInd).Value / 2000) ^ 2

        ' The following steps read this velocity. Row 9 stores soprotivlenie × 1000 as text with
        ' three decimals. Row 13 adds rows 6 and 12 to row 3 × row 9 / 1000, raised by the
        ' percentage in row 11. Example: 500 × 0.02 × 1.1 = 11.
        grdNapor.Rows(10).Cells(SelInd).Value = ((rashsek / D) / 1000)

        '8
        grdNapor.Rows(9).Cells(SelInd).Value = FormatNumber((((soprotivlenie(grdNapor.Rows(7).Cells(SelInd).Value / 1000, D, rashsek, grdNapor.Rows(10).Cells(SelInd).Value, grdNapor.Rows(8).Cells(SelInd).Value)) * 1000)), 3)

        '9
        grdNapor.Rows(13).Cells(SelInd).Value = grdNapor.Rows(6).Cells(SelInd).Value + grdNapor.Rows(12).Cells(SelInd).Value + (grdNapor.Rows(3).Cells(SelInd).Value * (grdNapor.Rows(9).Cells(SelInd).Value / 1000) * ((100 + grdNapor.Rows(11).Cells(SelInd).Value) / 100))

        Dim N1 As Decimal = Nothing
        Dim H1 As Integer = 1
        Dim H1yc As Decimal = Nothing

        ' An empty row 1 in the user column means no user flow, so column 0 is used; otherwise
        ' column 1 wins even when SelInd is 0. Example: 36 m³/h over row 14 = 2 gives 18, and
        ' 0.300 per minute on lblNasosMin.
        If Len(grdNapor.Rows(1).Cells(1).Value) = 0 Then
            N1 = grdNapor.Rows(1).Cells(0).Value / grdNapor.Rows(14).Cells(0).Value
            ' H1 is an Integer, so a fractional row 14 value is rounded.
            H1 = grdNapor.Rows(14).Cells(0).Value
            H1yc = grdNapor.Rows(13).Cells(0).Value

        Else
            N1 = grdNapor.Rows(1).Cells(1).Value / grdNapor.Rows(14).Cells(1).Value
            H1 = grdNapor.Rows(14).Cells(1).Value
            H1yc = grdNapor.Rows(13).Cells(1).Value

        End If


        '15
        txtNasos.Text = N1
        txtNasosCount.Text = H1

        '16
        lblNasosMin.Text = FormatNumber((N1 / 60), 3)
    End Sub

    ''' <summary>
    ''' Val keeps the leading numeric part of the text, so "12abc" becomes 12 and text with no
    ''' leading number becomes 0.
    ''' </summary>
    Private Sub grdNapor_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdNapor.CellEndEdit

        If Not IsNumeric(grdNapor.CurrentCell.Value) Then
            grdNapor.CurrentCell.Value = Val(grdNapor.CurrentCell.Value)
        End If

        ' Column 1 is recomputed whichever column was edited. The edited cell's row still decides
        ' the conversion direction inside Napor.
        Napor(1)

    End Sub


    ''' <summary>
    ''' Takes the per-unit flow napor1P1 from the same column Napor would use.
    ''' </summary>
    Private Sub grdRaschet_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdRaschet.CellEndEdit

        Dim napor1P1 As Decimal = Nothing
        Dim napor1PV As Decimal = Nothing
        Dim napor1H As Integer = 1
        Dim napor1hyct As Decimal = Nothing


        If Len(grdNapor.Rows(1).Cells(1).Value) = 0 Then
            napor1P1 = grdNapor.Rows(1).Cells(0).Value / grdNapor.Rows(14).Cells(0).Value
            napor1H = grdNapor.Rows(14).Cells(0).Value
            napor1hyct = grdNapor.Rows(13).Cells(0).Value

        Else
            napor1P1 = grdNapor.Rows(1).Cells(1).Value / grdNapor.Rows(14).Cells(1).Value
            napor1H = grdNapor.Rows(14).Cells(1).Value
            napor1hyct = grdNapor.Rows(13).Cells(1).Value

        End If

        ' Edits in any other column leave columns 5 and 6 unchanged.
        If grdRaschet.CurrentCell.ColumnIndex = 3 Or grdRaschet.CurrentCell.ColumnIndex = 4 Then
            ' Rows must go top-down because each row's column 5 builds on the previous row's.
            ' Example with napor1P1 = 6: row 0 (20, 2, 30) gives PV 0.5, column 5 = 20 − 2·6·0.5 =
            ' 14, and column 6 = 14·60/6 + 30 = 170. Row 1 (10, 2, 30) gives 10 + 14 − 6 − 3 = 15,
            ' and column 6 = 180.
            For I As Integer = 0 To grdRaschet.RowCount - 1

                napor1PV = grdRaschet.Rows(I).Cells(4).Value / 60

                If I = 0 Then
                    ' The first row has no predecessor, so column 3 multiplies the whole napor1P1
                    ' × PV product instead of being reduced by one.
                    grdRaschet.Rows(I).Cells(5).Value = grdRaschet.Rows(I).Cells(1).Value - ((grdRaschet.Rows(I).Cells(3).Value * napor1P1) * napor1PV)

                Else
                    grdRaschet.Rows(I).Cells(5).Value = grdRaschet.Rows(I).Cells(1).Value + grdRaschet.Rows(I - 1).Cells(5).Value - ((grdRaschet.Rows(I).Cells(3).Value - 1) * napor1P1) - (napor1PV * napor1P1)

                End If

                ' Column 5 is scaled back by ×60/napor1P1, and column 4 is added.
                grdRaschet.Rows(I).Cells(6).Value = ((grdRaschet.Rows(I).Cells(5).Value * 60) / napor1P1) + grdRaschet.Rows(I).Cells(4).Value

            Next

        End If

    End Sub

    Private Sub grdRaschet_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grdRaschet.CellFormatting


    End Sub

End Class
End Namespace
