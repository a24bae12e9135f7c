' Turns an hourly table of percentages into hourly flows, then steps through every minute of those
' hours to track a running volume that three stages, marked I, II and III, draw down between their
' on and off levels. The result goes to grdTime and to the chart. lblKmax_TextChanged must fill
' grdRaschet before Button1_Click can run, and the fields X and Kmax are shared between the two.
' Saved variants live as columns of grdSave, in the same order as the items of cmbVar. Printing
' sends the result labels and the chart to a single page.
Imports System.Math
Imports System.Windows
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports netDxf.Entities
Imports SpecPomosch.PEREhODNICI
Imports SpecPomosch.Specifications

Namespace SpecPomosch
Partial Public Class F_KNS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds grdTime with one row per minute of every grdRaschet row, then redraws all seven
    ''' chart series from that table.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Each threshold is a level times numPloshEmk, so num1on 2 with numPloshEmk 5 puts "10" in
        ' lbl1on. The loop below compares cell values with this label text through late-bound
        ' conversion.
        lblAvr.Text = numAvr.Value * numPloshEmk.Value
        lbl3on.Text = num3on.Value * numPloshEmk.Value
        lbl2on.Text = num2on.Value * numPloshEmk.Value
        lbl1on.Text = num1on.Value * numPloshEmk.Value

        lbl2off.Text = num2off.Value * numPloshEmk.Value
        lbl1off.Text = num1off.Value * numPloshEmk.Value

        grdTime.Rows.Clear()

        Dim chas As String
        Dim q As Decimal
        Dim w As Decimal
        ' These flags persist across minutes and hours. A stage that switches on stays on until
        ' the volume falls under its off level, not merely under its on level.
        Dim il1 As Boolean = False
        Dim il2 As Boolean = False
        Dim il3 As Boolean = False
        ' Only the first row's flow cell is checked, and that check stands for the whole table.
        If Len(grdRaschet.Rows(0).Cells(1).Value) <> 0 Then

            For Z = 0 To grdRaschet.RowCount - 1
                ' Gives the inflow per minute: the hourly flow in column 1 divided by 60 and
                ' rounded to 5 places, plus numQDop/60. For example, 45 and 6 give 0.75 + 0.1 =
                ' 0.85.
                q = CDbl(FormatNumber(grdRaschet.Rows(Z).Cells(1).Value / 60, 5)) + (numQDop.Value / 60)

                For H = 0 To 59

                    ' Builds a zero-padded time for the row, so Z = 7 and H = 5 give "07:05:00".
                    If Z < 10 Then
                        chas = "0" & Z
                    Else
                        chas = Z
                    End If


                    If H < 10 Then
                        chas = chas & ":0" & H & ":00"
                    Else
                        chas = chas & ":" & H & ":00"
                    End If

                    ' The very first minute starts at 0 rather than q. Every later minute adds q
                    ' to the previous row's final volume, so the stage subtractions carry forward.
                    If grdTime.RowCount = 0 Then
                        w = 0
                    Else
                        w = grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value + q
                    End If

                    grdTime.Rows.Add(chas, q, w)

                    ' The stages are checked in order, and each sees the volume already lowered by
                    ' the stages before it in the same minute. With 10.5 against an lbl1on of 10
                    ' and an lblNasosMin of 0.8, stage II is tested against 9.7.
                    If grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value > lbl1on.Text Then
                        il1 = True
                    End If

                    If grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value < lbl1off.Text And il1 = True Then
                        il1 = False
                    End If
                    If il1 = True Then
                        grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value = grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value - lblNasosMin.Text
                        grdTime.Rows(grdTime.RowCount - 1).Cells(3).Value = "I"
                    End If

                    ' Stage II follows the same pattern, with its own on and off labels and column
                    ' 4. When it is on, a second lblNasosMin comes off the minute's volume.
                    If grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value > lbl2on.Text Then
                        il2 = True
                    End If

                    If grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value < lbl2off.Text And il2 = True Then
                        il2 = False
                    End If

                    If il2 = True Then
                        grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value = grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value - lblNasosMin.Text
                        grdTime.Rows(grdTime.RowCount - 1).Cells(4).Value = "II"
                    End If

                    If grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value > lbl3on.Text Then
                        il3 = True
                    End If

                    ' The third stage clears below lbl2off, the same off level the second stage
                    ' uses. It marks column 5.
                    If grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value < lbl2off.Text And il3 = True Then
                        il3 = False
                    End If

                    If il3 = True Then
                        grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value = grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value - lblNasosMin.Text
                        grdTime.Rows(grdTime.RowCount - 1).Cells(5).Value = "III"
                    End If

                    ' Avar only marks the row. It is tested against the volume left after all the
                    ' subtractions and does not change that volume.
                    If grdTime.Rows(grdTime.RowCount - 1).Cells(2).Value > lblAvr.Text Then
                        grdTime.Rows(grdTime.RowCount - 1).Cells(6).Value = "Avar"
                    End If
                Next

            Next

            ' Each series index has a fixed role: 0 is the volume, 1 to 3 are the stages, 4 is
            ' Avar, 5 is the scaled inflow and 6 is the emergency line.
            chrtGraf.Series(0).Points.Clear()
            chrtGraf.Series(1).Points.Clear()
            chrtGraf.Series(2).Points.Clear()
            chrtGraf.Series(3).Points.Clear()
            chrtGraf.Series(4).Points.Clear()
            chrtGraf.Series(5).Points.Clear()
            chrtGraf.Series(6).Points.Clear()

            ' X and Y are not declared in this method. X is also reused by lblKmax_TextChanged.
            X = 0
            Y = 0

            ' The loop stops before the last row. Twenty-four hourly rows give 1440 minutes but
            ' 1439 points, plotted at (X+1)/60 hours.
            While X <> grdTime.RowCount - 1

                chrtGraf.Series(0).Points.AddXY((X + 1) / 60, grdTime.Rows(X).Cells(2).Value)

                ' Stage markers are drawn at a fixed height of half the on threshold, first
                ' divided by 1000 when it exceeds 1000. An lbl1on of 2400 is therefore drawn at
                ' 1.2.
                Dim abv As Double = lbl1on.Text

                If abv > 1000 Then
                    abv /= 1000
                End If

                If grdTime.Rows(X).Cells(3).Value <> "" Then
                    chrtGraf.Series(1).Points.AddXY((X + 1) / 60, abv / 2)
                End If

                abv = lbl2on.Text

                If abv > 1000 Then
                    abv /= 1000
                End If

                If grdTime.Rows(X).Cells(4).Value <> "" Then
                    chrtGraf.Series(2).Points.AddXY((X + 1) / 60, abv / 2)
                End If

                abv = lbl3on.Text

                If abv > 1000 Then
                    abv /= 1000
                End If

                If grdTime.Rows(X).Cells(5).Value <> "" Then
                    chrtGraf.Series(3).Points.AddXY((X + 1) / 60, abv / 2)
                End If

                abv = lblAvr.Text

                If abv > 1000 Then
                    abv /= 1000
                End If

                If grdTime.Rows(X).Cells(6).Value <> "" Then
                    chrtGraf.Series(4).Points.AddXY((X + 1) / 60, abv / 2)
                End If

                ' Series 5 is the minute's inflow multiplied by numMash. Series 6 is a flat line
                ' at the Avar volume.
                chrtGraf.Series(5).Points.AddXY((X + 1) / 60, grdTime.Rows(X).Cells(1).Value * numMash.Value)

                chrtGraf.Series(6).Points.AddXY((X + 1) / 60, numPloshEmk.Value * numAvr.Value)

                ' Y counts minutes within the hour, so a label goes on points 0, 60, 120 and so
                ' on. Points(X) matches row X because series 0 gains exactly one point per pass.
                ' The label shows the time, the volume divided by numPloshEmk, and the volume
                ' itself, since the multiplication and division by numPloshEmk cancel.
                If Y = 0 Then
                    chrtGraf.Series(0).Points(X).Label = grdTime.Rows(X).Cells(0).Value & ControlChars.NewLine & FormatNumber(grdTime.Rows(X).Cells(2).Value / numPloshEmk.Value, 2) & "м" & ControlChars.NewLine & FormatNumber(grdTime.Rows(X).Cells(2).Value * numPloshEmk.Value / numPloshEmk.Value, 2) & "м3"
                End If

                Y += 1

                If Y = 60 Then
                    Y = 0
                End If

                X += 1
            End While

        Else
            ' Reached when the first row of grdRaschet has no hourly flow.
            MsgBox("Расчётная таблица не имеет данных по часам")
        End If
    End Sub

    ''' <summary>
    ''' Colours a cell by its stage or Avar mark. The colour is set on the cell's style rather than
    ''' on the event's CellStyle.
    ''' </summary>
    Private Sub grdTime_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grdTime.CellFormatting
        If grdTime.Rows(e.RowIndex).Cells(3).Value = "I" Then
            grdTime.Rows(e.RowIndex).Cells(3).Style.BackColor = Color.LightCoral
        End If
        If grdTime.Rows(e.RowIndex).Cells(4).Value = "II" Then
            grdTime.Rows(e.RowIndex).Cells(4).Style.BackColor = Color.Tomato
        End If
        If grdTime.Rows(e.RowIndex).Cells(5).Value = "III" Then
            grdTime.Rows(e.RowIndex).Cells(5).Style.BackColor = Color.Magenta
        End If
        If grdTime.Rows(e.RowIndex).Cells(6).Value = "Avar" Then
            grdTime.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Runs on a change of lblKmax or numRashod. It fills grdRaschet column 0 with the hourly
    ''' percentages for Kmax, then derives columns 1 to 4 from them.
    ''' </summary>
    Private Sub lblKmax_TextChanged(sender As Object, e As EventArgs) Handles lblKmax.TextChanged, numRashod.ValueChanged
        Try
            ' Select Case takes the first matching branch. A boundary value such as 1.25 therefore
            ' falls into the 1.2 To 1.25 branch, and exactly 1.2 falls into the first branch.
            Select Case Kmax
                Case <= 1.2

                    ' Setting CurrentCell moves the grid's selection to the chosen column, and X
                    ' reads that column's index back. Every row Z of grdNeravnomern needs a
                    ' matching row in grdRaschet.
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(0)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = grdNeravnomern.Rows(Z).Cells(0).Value
                    Next

                Case 1.2 To 1.25
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(1)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        ' Interpolyaciya is given the two bracket Kmax values, the same row's
                        ' cells in columns X-1 and X, and Kmax. Each branch below repeats this
                        ' pattern with its own pair of columns.
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.2, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.25, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.25 To 1.3
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(2)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.25, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.3, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.3 To 1.35
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(3)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.3, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.35, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.35 To 1.4
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(4)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.35, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.4, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.4 To 1.45
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(5)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.4, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.45, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.45 To 1.5
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(6)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.45, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.5, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.5 To 1.7
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(7)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.5, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.7, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.7 To 1.8
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(8)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.7, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.8, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.8 To 1.9
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(9)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.8, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 1.9, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case 1.9 To 2.0
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(10)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(1.9, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 2.0, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                ' The last bracket pairs columns 10 and 11. Above 2.5 the next branch copies
                ' column 11 unchanged.
                Case 2 To 2.5
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(11)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = Interpolyaciya(2.0, grdNeravnomern.Rows(Z).Cells(X - 1).Value, 2.5, grdNeravnomern.Rows(Z).Cells(X).Value, Kmax)
                    Next
                Case > 2.5
                    grdNeravnomern.CurrentCell = grdNeravnomern.Rows(0).Cells(11)
                    X = grdNeravnomern.CurrentCell.ColumnIndex
                    For Z = 0 To grdNeravnomern.RowCount - 1
                        grdRaschet.Rows(Z).Cells(0).Value = grdNeravnomern.Rows(Z).Cells(11).Value
                    Next
            End Select


            ' Column 1 is numRashod times the percentage divided by 100, and column 2 is that
            ' value divided by 3.6. For example, 1000 and 4.5 give 45 and 12.5.
            For i = 0 To grdRaschet.RowCount - 1
                grdRaschet.Rows(i).Cells(1).Value = numRashod.Value * grdRaschet.Rows(i).Cells(0).Value / 100
                grdRaschet.Rows(i).Cells(2).Value = numRashod.Value * grdRaschet.Rows(i).Cells(0).Value / 100 / 3.6

                ' Only an empty column 3 is filled, taking grdNapor row 14 with no decimals, and
                ' column 4 is set to 0 alongside it. Rows that already hold a value keep it. Any
                ' exception in this method stops the update where it occurred, with no message.
                If Len(grdRaschet.Rows(i).Cells(3).Value) = 0 Then
                    'Остальное
                    grdRaschet.Rows(i).Cells(3).Value = FormatNumber(grdNapor.Rows(14).Cells(1).Value, 0)
                    grdRaschet.Rows(i).Cells(4).Value = 0
                End If

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each of these handlers recomputes its own threshold label, so the labels follow their
    ''' controls even before a run.
    ''' </summary>
    Private Sub numAvr_ValueChanged(sender As Object, e As EventArgs) Handles numAvr.ValueChanged
        lblAvr.Text = numAvr.Value * numPloshEmk.Value

    End Sub

    Private Sub num3on_ValueChanged(sender As Object, e As EventArgs) Handles num3on.ValueChanged
        lbl3on.Text = num3on.Value * numPloshEmk.Value

    End Sub

    Private Sub num2on_ValueChanged(sender As Object, e As EventArgs) Handles num2on.ValueChanged
        lbl2on.Text = num2on.Value * numPloshEmk.Value

    End Sub

    Private Sub num1on_ValueChanged(sender As Object, e As EventArgs) Handles num1on.ValueChanged
        lbl1on.Text = num1on.Value * numPloshEmk.Value

    End Sub
    Private Sub num2off_ValueChanged(sender As Object, e As EventArgs) Handles num2off.ValueChanged
        lbl2off.Text = num2off.Value * numPloshEmk.Value

    End Sub

    Private Sub num1off_ValueChanged(sender As Object, e As EventArgs) Handles num1off.ValueChanged
        lbl1off.Text = num1off.Value * numPloshEmk.Value

    End Sub

    ''' <summary>
    ''' The area changes every threshold, so all six labels are recomputed here.
    ''' </summary>
    Private Sub numPloshEmk_ValueChanged(sender As Object, e As EventArgs) Handles numPloshEmk.ValueChanged
        lblAvr.Text = numAvr.Value * numPloshEmk.Value
        lbl3on.Text = num3on.Value * numPloshEmk.Value
        lbl2on.Text = num2on.Value * numPloshEmk.Value
        lbl1on.Text = num1on.Value * numPloshEmk.Value

        lbl2off.Text = num2off.Value * numPloshEmk.Value

        lbl1off.Text = num1off.Value * numPloshEmk.Value

    End Sub

    Private Sub btnAddVar_Click(sender As Object, e As EventArgs) Handles btnAddVar.Click
        AddCol()
    End Sub

    Private Sub btnDeleteVar_Click(sender As Object, e As EventArgs) Handles btnDeleteVar.Click
        If MsgBox("Желаете удалить выбранный вариант?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' cmbVar's items and grdSave's columns share their order, so both lose the same index.
            grdSave.Columns.RemoveAt(cmbVar.SelectedIndex)
            cmbVar.Items.RemoveAt(cmbVar.SelectedIndex)
            ' One variant always stays for Save_KNS to write into.
            If cmbVar.Items.Count = 0 Then AddCol() Else cmbVar.SelectedIndex = cmbVar.Items.Count - 1
        End If
    End Sub

    Private Sub btnRenameVar_Click(sender As Object, e As EventArgs) Handles btnRenameVar.Click
        ' The index is taken before InputBox opens, so the rename applies to the variant that was
        ' selected when the button was clicked.
        Dim ind As Integer = cmbVar.SelectedIndex
        Dim InputVal As String = InputBox("Новое имя варианта.", "Переименовать вариант", cmbVar.Text)
        ' Cancel returns "", which leaves the name; Save_KNS keys the saved column by its header.
        If Len(InputVal) > 0 Then
            grdSave.Columns(ind).HeaderText = InputVal
            cmbVar.Items(ind) = InputVal
        End If
    End Sub

    ''' <summary>
    ''' The reverse of Save_KNS: grdSave rows 0-31 of the chosen column go back into the inputs. A
    ''' column that Save_KNS has not filled yet (a new variant) leaves the inputs as they are.
    ''' </summary>
    Private Sub cmbVar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVar.SelectedIndexChanged
        Dim c As Integer = cmbVar.SelectedIndex
        If c < 0 OrElse Len(grdSave.Rows(0).Cells(c).Value) = 0 Then Exit Sub

        For x As Integer = 0 To grdNapor.Rows.Count - 1
            ' Open_KNS turns an empty cell into 0, but an empty user flow (rows 0 and 1) is what
            ' makes Napor take the computed column 0, so it is given back empty.
            grdNapor.Rows(x).Cells(1).Value = If(x < 2 AndAlso Val(grdSave.Rows(8 + x).Cells(c).Value) = 0, Nothing, grdSave.Rows(8 + x).Cells(c).Value)
        Next
        ' Setting each Value raises that control's ValueChanged handler only when the value
        ' actually changes. numRashod at 386 re-derives grdRaschet through lblKmax_TextChanged,
        ' and the level controls refresh their labels. A saved value outside a control's Minimum
        ' to Maximum throws.
        numDvor.Value = grdSave.Rows(0).Cells(c).Value
        numPlotnost.Value = grdSave.Rows(1).Cells(c).Value
        numPerspektiva.Value = grdSave.Rows(2).Cells(c).Value
        numNorma.Value = grdSave.Rows(3).Cells(c).Value
        numAbonent.Value = grdSave.Rows(4).Cells(c).Value
        numStokAbonent.Value = grdSave.Rows(5).Cells(c).Value
        numDop.Value = grdSave.Rows(6).Cells(c).Value
        numRashod.Value = grdSave.Rows(7).Cells(c).Value
        numAvr.Value = grdSave.Rows(23).Cells(c).Value
        num3on.Value = grdSave.Rows(24).Cells(c).Value
        num2on.Value = grdSave.Rows(25).Cells(c).Value
        num1on.Value = grdSave.Rows(26).Cells(c).Value
        num2off.Value = grdSave.Rows(27).Cells(c).Value
        num1off.Value = grdSave.Rows(28).Cells(c).Value
        numPloshEmk.Value = grdSave.Rows(29).Cells(c).Value
        numMash.Value = grdSave.Rows(30).Cells(c).Value
        ' The flows, K and the pump figures follow from the inputs even where none of them changed.
        numNorma_ValueChanged(sender, e)
        ' numQDop is set last. If the value changes and a run exists, the rerun through
        ' numQDop_ValueChanged then sees every other input and the recomputed tables.
        numQDop.Value = grdSave.Rows(31).Cells(c).Value
    End Sub

    Private Sub numQDop_ValueChanged(sender As Object, e As EventArgs) Handles numQDop.ValueChanged
        ' Only a simulation already run is run again, with the new extra inflow.
        If grdTime.RowCount > 0 Then Button1_Click(sender, e)
    End Sub

    Private Sub tabGrafik_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabGrafik.SelectedIndexChanged
        ' The table and the chart are redrawn from the current inputs and hourly table.
        If grdTime.RowCount > 0 Then Button1_Click(sender, e)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The preview draws its page through PrintDocument1_PrintPage.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' One page: the result labels, then the filling chart scaled to the page width.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' top is a cursor down the page that advances by one line of the form's font per label.
        Dim top As Single = e.MarginBounds.Top
        For Each lbl As Label In {lblRashSut, lblChas, lblSecSr, lblKmax, lblKmin, lblCasMax, lblCasMin, lblSecMax, lblSecMin}
            e.Graphics.DrawString(lbl.Text, Font, Brushes.Black, e.MarginBounds.Left, top)
            top += Font.GetHeight(e.Graphics)
        Next
        ' The chart panel is copied to a bitmap and fitted to the margin width with its aspect
        ' ratio kept. A panel of 800 by 400 at a margin width of 650 gives a height of 650*400\800
        ' = 325. HasMorePages is never set, so the output is one page.
        Dim bmp As New Bitmap(pnlGraf.Width, pnlGraf.Height)
        pnlGraf.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
        e.Graphics.DrawImage(bmp, e.MarginBounds.Left, CInt(top), e.MarginBounds.Width, e.MarginBounds.Width * bmp.Height \ bmp.Width)
    End Sub
End Class
End Namespace
