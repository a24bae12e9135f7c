' Recalculates a row of the grdData grid when one of its cells finishes editing, and keeps three
' other grids row-aligned with it. Derived sizes, depths and piece counts are written back into
' grdData and mirrored into grdVyborka, and fixed quantity tables are filled into grdItog. The
' handler runs in a fixed order: coerce the input, derive columns 6 and 18, set load and offset
' columns, compute the depth in column 19, split it into counts, fill grdItog, then mark invalid
' cells with ErrColor and a tooltip. The form-level flag NewRowEdit links the two handlers:
' CellEndEdit sets it and exits on the new row, and CellLeave calls CellEndEdit again while the
' flag is set. X and diametr are form-level fields that hold scratch values for the edit being
' processed.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Namespace WindowsApplication1
Partial Public Class F_VKK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every computed value goes to the same row index in grdVyborka, grdItog and grdBetonStal, so
    ''' each grdData row needs a matching row there. Columns are addressed by number throughout, so
    ''' inserting or reordering a grdData column shifts every rule below.
    ''' </summary>
    Private Sub grdData_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdData.CellEndEdit
        ' Mono counts the row of its first edit as the new row until this handler has run, and
        ' reads the row's cells as empty: grdData_CellLeave runs the handler once the row is added.
        NewRowEdit = (e.RowIndex = grdData.NewRowIndex)
        ' NewRowEdit is reassigned on every call, so the rerun from grdData_CellLeave clears it
        ' once its row is no longer the new row, and that stops further reruns.
        If NewRowEdit Then Exit Sub
        ' From here, any statement that throws is skipped and the next one runs. Examples are a
        ' comparison on a non-numeric cell or a write to a row index another grid lacks. A failure
        ' leaves only that statement's target cell with its previous value.
        On Error Resume Next
        'Если изменено значение связанное с выборкой
        X = grdData.CurrentCell.ColumnIndex
        ' Val keeps the leading number of the text and gives 0 when there is none, so "600мм"
        ' becomes 600 and "abc" becomes 0.
        If X = 1 Or X = 2 Or X = 3 Or X = 4 Or X = 5 Or X = 6 Or X = 7 Or X = 9 Then
            If IsNumeric(grdData.CurrentCell.Value) = False Then
                grdData.CurrentCell.Value = Val(grdData.CurrentCell.Value)
            End If
        End If

        ' Column 0 labels the row: it is copied into grdVyborka and shown as the row header of
        ' grdBetonStal and grdItog.
        If X = 0 Then
            grdVyborka.Rows(e.RowIndex).Cells(0).Value = grdData.CurrentCell.Value
            grdBetonStal.Rows(e.RowIndex).HeaderCell.Value = grdData.CurrentCell.Value
            grdItog.Rows(e.RowIndex).HeaderCell.Value = grdData.CurrentCell.Value
        End If


        ' Columns 1 to 6 and the column 8 flag drive column 6, which holds the largest of the size
        ' inputs, and column 18, which is derived from it.
        If X = 1 Or X = 2 Or X = 3 Or X = 4 Or X = 5 Or X = 6 Or X = 8 Then
            If IsNumeric(grdData.Rows(e.RowIndex).Cells(6).Value) = False Then
                grdData.Rows(e.RowIndex).Cells(6).Value = 0
            End If

            ' This parses as (X = 8) = False, that is X <> 8, because a change of the column 8
            ' flag is not a size and must not raise column 6.
            If X = 8 = False Then
                ' Column 6 is only ever raised here, never lowered; a column 6 below one of
                ' columns 1 to 5 is flagged further down instead of corrected.
                If grdData.CurrentCell.Value > grdData.Rows(e.RowIndex).Cells(6).Value Then
                    grdData.Rows(e.RowIndex).Cells(6).Value = grdData.CurrentCell.Value
                End If
            End If

            ' Column 18 steps in 50s, two steps above column 6, using integer division. For
            ' example, 600 gives 600 \ 50 = 12, so (12 + 2) * 50 = 700. Values from 150 to 199
            ' give 3 and take the fixed 200 instead of 250.
            If grdData.Rows(e.RowIndex).Cells(6).Value \ 50 = 3 Then
                grdData.Rows(e.RowIndex).Cells(18).Value = 200
            Else
                grdData.Rows(e.RowIndex).Cells(18).Value = (grdData.Rows(e.RowIndex).Cells(6).Value \ 50 + 2) * 50
            End If

            'Если типовая переходная камера
            If grdData.Rows(e.RowIndex).Cells(8).Value = True Then
                ' Later steps test for this zero: grdVyborka columns 5 and 9 are blanked, and
                ' column 19 uses the formula that adds back column 9 instead of subtracting column
                ' 18.
                grdData.Rows(e.RowIndex).Cells(18).Value = 0
            End If

            ' This is the only write to grdVyborka that is guarded by its row count; the others
            ' rely on On Error Resume Next.
            If e.RowIndex < grdVyborka.RowCount Then
                If grdData.Rows(e.RowIndex).Cells(18).Value <> 0 Then
                    grdVyborka.Rows(e.RowIndex).Cells(5).Value = grdData.Rows(e.RowIndex).Cells(18).Value
                Else
                    ' grdVyborka shows zero as an empty cell rather than 0.
                    grdVyborka.Rows(e.RowIndex).Cells(5).Value = ""
                End If
            End If
        End If


        ' Columns 7, 11, 15 and 16 are copied straight into grdVyborka columns 3, 2, 6 and 4.
        If X = 7 Then
            grdVyborka.Rows(e.RowIndex).Cells(3).Value = grdData.CurrentCell.Value
        End If

        If X = 11 Then
            grdVyborka.Rows(e.RowIndex).Cells(2).Value = grdData.CurrentCell.Value
        End If

        If X = 12 Then
            ' The first three characters tell the prefixes apart. The trailing space and hyphen
            ' keep "I -" from also matching "II " or "III". Text matching none of them leaves
            ' grdVyborka column 1 unchanged.
            Select Case Mid(grdData.CurrentCell.Value, 1, 3)
                Case "I -"
                    grdVyborka.Rows(e.RowIndex).Cells(1).Value = "I"
                Case "II "
                    grdVyborka.Rows(e.RowIndex).Cells(1).Value = "II"
                Case "III"
                    grdVyborka.Rows(e.RowIndex).Cells(1).Value = "III"
            End Select
        End If

        If X = 13 Then
            ' Each of the three load texts sets a letter in grdVyborka column 34 and two inputs of
            ' the stack sums below: column 22, which is multiplied by 230, and column 28, which is
            ' added as is. Any other text leaves all three unchanged.
            Select Case grdData.CurrentCell.Value
                Case "4,9кПа"
                    grdVyborka.Rows(e.RowIndex).Cells(34).Value = "Л"
                    grdData.Rows(e.RowIndex).Cells(22).Value = 0
                    grdData.Rows(e.RowIndex).Cells(28).Value = 100
                Case "Н-30"
                    grdVyborka.Rows(e.RowIndex).Cells(34).Value = "Т"
                    grdData.Rows(e.RowIndex).Cells(22).Value = 0
                    grdData.Rows(e.RowIndex).Cells(28).Value = 120
                Case "НК-80"
                    grdVyborka.Rows(e.RowIndex).Cells(34).Value = "ТМ"
                    grdData.Rows(e.RowIndex).Cells(22).Value = 1
                    grdData.Rows(e.RowIndex).Cells(28).Value = 120
            End Select
        End If

        If X = 14 Then
            ' Only the first letter is compared. It sets the column 17 allowance that is added to
            ' the depth in column 19; other letters keep the previous value.
            Select Case Mid(grdData.CurrentCell.Value, 1, 1)
                Case "З"
                    grdData.Rows(e.RowIndex).Cells(17).Value = 50
                Case "Д"
                    grdData.Rows(e.RowIndex).Cells(17).Value = 0
                Case "Н"
                    grdData.Rows(e.RowIndex).Cells(17).Value = 200
            End Select
        End If

        If X = 15 Then
            grdVyborka.Rows(e.RowIndex).Cells(6).Value = grdData.CurrentCell.Value
        End If

        If X = 16 Then
            grdVyborka.Rows(e.RowIndex).Cells(4).Value = grdData.CurrentCell.Value

            ' Column 27 is the base term of every stack sum below; a column 16 value outside these
            ' four keeps the previous column 27.
            Select Case grdData.CurrentCell.Value
                Case 1000
                    grdData.Rows(e.RowIndex).Cells(27).Value = 150
                Case 1500
                    grdData.Rows(e.RowIndex).Cells(27).Value = 150
                Case 2000
                    grdData.Rows(e.RowIndex).Cells(27).Value = 160
                Case 2500
                    grdData.Rows(e.RowIndex).Cells(27).Value = 180
            End Select
        End If

        ' Column 19 is the height left for the stack. Without the column 8 flag, column 7 = 2000,
        ' column 17 = 50, column 15 = 700 and column 18 = 800 give 2000 + 50 - 700 - 800 = 550.
        ' With the flag, column 18 is 0 and column 9 is added back instead.
        If grdData.Rows(e.RowIndex).Cells(8).Value = True Then
            grdData.Rows(e.RowIndex).Cells(19).Value = grdData.Rows(e.RowIndex).Cells(7).Value + grdData.Rows(e.RowIndex).Cells(17).Value - (grdData.Rows(e.RowIndex).Cells(15).Value - grdData.Rows(e.RowIndex).Cells(9).Value)
        Else
            grdData.Rows(e.RowIndex).Cells(19).Value = grdData.Rows(e.RowIndex).Cells(7).Value + grdData.Rows(e.RowIndex).Cells(17).Value - (grdData.Rows(e.RowIndex).Cells(15).Value) - grdData.Rows(e.RowIndex).Cells(18).Value
        End If
        ' grdVyborka column 8 sums its columns 5, 6 and 7, so it must follow the refresh of column
        ' 7. When the column 20 flag is set, column 7 is overwritten further down but this sum is
        ' not redone.
        grdVyborka.Rows(e.RowIndex).Cells(7).Value = grdData.Rows(e.RowIndex).Cells(19).Value
        grdVyborka.Rows(e.RowIndex).Cells(8).Value = grdVyborka.Rows(e.RowIndex).Cells(5).Value + grdVyborka.Rows(e.RowIndex).Cells(6).Value + grdVyborka.Rows(e.RowIndex).Cells(7).Value

        ' Column 21 is kept at least 1, so the manual layout always counts one 80 unit; the
        ' automatic layout resets it to 1 anyway.
        If grdData.Rows(e.RowIndex).Cells(21).Value = 0 Then
            grdData.Rows(e.RowIndex).Cells(21).Value = 1
        End If

        Dim K As Integer
        ' Unless column 20 is True, the counts in columns 21, 23 and 24 are recomputed; when it is
        ' True, they are kept as entered and only the totals follow.
        If grdData.Rows(e.RowIndex).Cells(20).Value <> True Then
            grdData.Rows(e.RowIndex).Cells(21).Value = 1

            ' Column 19 is split greedily. The fixed terms come off first: column 27, one 80 unit,
            ' column 22 times 230 and column 28. Then as many 900s, then 300s, then extra 80s as
            ' fit. With column 19 = 2550, column 27 = 150, column 22 = 0 and column 28 = 100: K =
            ' 330, 2220 \ 900 = 2, K = 2130, 420 \ 300 = 1, K = 2430, and 120 \ 80 = 1, so column
            ' 21 = 2.
            K = grdData.Rows(e.RowIndex).Cells(27).Value + (grdData.Rows(e.RowIndex).Cells(21).Value * 80) + (grdData.Rows(e.RowIndex).Cells(22).Value * 230) + grdData.Rows(e.RowIndex).Cells(28).Value
            ' The \ operator truncates toward zero, so when column 19 is below K every count stays
            ' 0 and the header shows a negative remainder.
            grdData.Rows(e.RowIndex).Cells(24).Value = (grdData.Rows(e.RowIndex).Cells(19).Value - K) \ 900
            K = K + grdData.Rows(e.RowIndex).Cells(24).Value * 900
            grdData.Rows(e.RowIndex).Cells(23).Value = (grdData.Rows(e.RowIndex).Cells(19).Value - K) \ 300
            K = K + grdData.Rows(e.RowIndex).Cells(23).Value * 300
            grdData.Rows(e.RowIndex).Cells(21).Value = grdData.Rows(e.RowIndex).Cells(21).Value + (grdData.Rows(e.RowIndex).Cells(19).Value - K) \ 80
            ' K is rebuilt from the final counts. In the example it is 2510, and the header shows
            ' Str(40), which is " 40" with the leading space Str gives to non-negative numbers.
            K = grdData.Rows(e.RowIndex).Cells(27).Value + (grdData.Rows(e.RowIndex).Cells(21).Value * 80) + (grdData.Rows(e.RowIndex).Cells(22).Value * 230) + (grdData.Rows(e.RowIndex).Cells(23).Value * 300) + (grdData.Rows(e.RowIndex).Cells(24).Value * 900) + grdData.Rows(e.RowIndex).Cells(28).Value
            grdData.Rows(e.RowIndex).HeaderCell.Value = Str(grdData.Rows(e.RowIndex).Cells(19).Value - K)
        Else
            ' With manual counts, the stack total replaces the column 19 copy in grdVyborka column
            ' 7. The header shows the depth minus that total, which is negative when the counts
            ' overfill the depth.
            grdVyborka.Rows(e.RowIndex).Cells(7).Value = grdData.Rows(e.RowIndex).Cells(27).Value + (grdData.Rows(e.RowIndex).Cells(21).Value * 80) + (grdData.Rows(e.RowIndex).Cells(22).Value * 230) + (grdData.Rows(e.RowIndex).Cells(23).Value * 300) + (grdData.Rows(e.RowIndex).Cells(24).Value * 900) + (grdData.Rows(e.RowIndex).Cells(28).Value)
            If grdData.Rows(e.RowIndex).Cells(8).Value = True Then
                grdData.Rows(e.RowIndex).HeaderCell.Value = Str(grdData.Rows(e.RowIndex).Cells(7).Value + grdData.Rows(e.RowIndex).Cells(17).Value + grdData.Rows(e.RowIndex).Cells(9).Value - grdData.Rows(e.RowIndex).Cells(18).Value - (grdData.Rows(e.RowIndex).Cells(15).Value) - grdVyborka.Rows(e.RowIndex).Cells(7).Value)
            Else
                grdData.Rows(e.RowIndex).HeaderCell.Value = Str(grdData.Rows(e.RowIndex).Cells(7).Value + grdData.Rows(e.RowIndex).Cells(17).Value - grdData.Rows(e.RowIndex).Cells(18).Value - (grdData.Rows(e.RowIndex).Cells(15).Value) - grdVyborka.Rows(e.RowIndex).Cells(7).Value)
            End If
        End If

        ' The header text from Str is converted back to a number for this comparison; column 26
        ' keeps only a positive remainder and stores 0 otherwise.
        If grdData.Rows(e.RowIndex).HeaderCell.Value <= 0 Then
            grdData.Rows(e.RowIndex).Cells(26).Value = 0
        Else
            grdData.Rows(e.RowIndex).Cells(26).Value = grdData.Rows(e.RowIndex).HeaderCell.Value
        End If
        ' Column 29 is the stack height without the column 27 base.
        grdData.Rows(e.RowIndex).Cells(29).Value = (grdData.Rows(e.RowIndex).Cells(21).Value * 80) + (grdData.Rows(e.RowIndex).Cells(22).Value * 230) + (grdData.Rows(e.RowIndex).Cells(23).Value * 300) + (grdData.Rows(e.RowIndex).Cells(24).Value * 900) + grdData.Rows(e.RowIndex).Cells(28).Value
        ' K now counts pieces: columns 21, 23 and 24 less one, so counts of 2, 1 and 2 give 4. It
        ' multiplies colMS1 and colMSGorl below.
        K = grdData.Rows(e.RowIndex).Cells(21).Value + grdData.Rows(e.RowIndex).Cells(23).Value + grdData.Rows(e.RowIndex).Cells(24).Value - 1

        ' grdVyborka columns 29 to 32 receive the four counts from columns 21, 22, 23 and 24 in
        ' that order.
        grdVyborka.Rows(e.RowIndex).Cells(29).Value = grdData.Rows(e.RowIndex).Cells(21).Value
        grdVyborka.Rows(e.RowIndex).Cells(30).Value = grdData.Rows(e.RowIndex).Cells(22).Value
        grdVyborka.Rows(e.RowIndex).Cells(31).Value = grdData.Rows(e.RowIndex).Cells(23).Value
        grdVyborka.Rows(e.RowIndex).Cells(32).Value = grdData.Rows(e.RowIndex).Cells(24).Value

        ' Beton_Lotok is called only when column 18 is non-zero. Columns 16 and 18 are divided by
        ' 1000 and column 6 by 2000, so 700 in column 6 is passed as 0.35.
        If grdData.Rows(e.RowIndex).Cells(18).Value <> 0 Then
            grdVyborka.Rows(e.RowIndex).Cells(9).Value = Beton_Lotok(grdData.Rows(e.RowIndex).Cells(16).Value / 1000, grdData.Rows(e.RowIndex).Cells(11).Value, grdData.Rows(e.RowIndex).Cells(6).Value / 2000, grdData.Rows(e.RowIndex).Cells(18).Value / 1000)
        Else
            grdVyborka.Rows(e.RowIndex).Cells(9).Value = ""
        End If

        ' Only these edited columns refresh the grdItog figures; edits to columns 0, 11, 12, 17,
        ' 18, 19 and 22 leave them as they were.
        If X = 1 Or X = 2 Or X = 3 Or X = 4 Or X = 5 Or X = 6 Or X = 7 Or X = 8 Or X = 9 Or X = 10 Or X = 13 Or X = 14 Or X = 15 Or X = 16 Or X = 20 Or X = 21 Or X = 23 Or X = 24 Then
            ' Every figure is zeroed first so that columns set for an earlier combination do not
            ' survive. A combination not in the table ends with all of them 0: for example, column
            ' 16 = 2500, column 15 outside the three ranges, or column 10 not one of the three
            ' texts.
            grdVyborka.Rows(e.RowIndex).Cells(36).Value = 0
            grdItog.Item(colMS1.Index, e.RowIndex).Value = 0
            grdItog.Item(colMS2.Index, e.RowIndex).Value = 0
            grdItog.Item(colMS3.Index, e.RowIndex).Value = 0
            grdItog.Item(colMS4.Index, e.RowIndex).Value = 0
            grdItog.Item(colMS5.Index, e.RowIndex).Value = 0
            grdItog.Item(colMS6.Index, e.RowIndex).Value = 0
            grdItog.Item(colMS7.Index, e.RowIndex).Value = 0
            grdItog.Item(colMS8.Index, e.RowIndex).Value = 0
            grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 0
            grdItog.Item(colMSGorl.Index, e.RowIndex).Value = 0
            ' The table is keyed on column 16, then on the range of column 15, then on the text of
            ' column 10. Column 16 chooses whether colMS6, colMS7 or colMS8 gets 8, 12 or 16. The
            ' column 15 range chooses whether colMS2, colMS3 or colMS4 also gets a count. colMS5
            ' is 4 in every case, colMSSumm is a fixed total per case, and grdVyborka column 36 is
            ' colMSSumm plus colMSGorl.
            Select Case grdData.Rows(e.RowIndex).Cells(16).Value
                Case 1000
                    Select Case grdData.Rows(e.RowIndex).Cells(15).Value
                        ' Case ranges are inclusive, so 600 and 900 both match, while 1000, 1100,
                        ' 1900 and 2000 match none of the three ranges.
                        Case 600 To 900
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 19.04
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                ' With K = 4 from the example above, colMS1 becomes 16 and
                                ' colMSGorl becomes 4 * 7.76 = 31.04, so grdVyborka column 36 gets
                                ' 25.44 + 31.04 = 56.48.
                                Case "8 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 25.44
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 31.84
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                        ' These are the same three texts as in the first range, with colMS2 also
                        ' set to 4, 6 or 8.
                        Case 1200 To 1800
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS2.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 26.96
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "8 баллов"
                                    grdItog.Item(colMS2.Index, e.RowIndex).Value = 6
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 37.32
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS2.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 47.68
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                        ' In this range, colMS2 matches colMS6: both get 8, 12 or 16.
                        Case 2100 To 2700
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS2.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 34.88
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "8 баллов"
                                    grdItog.Item(colMS2.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 49.2
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS2.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS6.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 63.52
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                    End Select
                ' This block mirrors the 1000 block, with colMS7 in place of colMS6 and colMS3 in
                ' place of colMS2; only the colMSSumm totals differ.
                Case 1500
                    Select Case grdData.Rows(e.RowIndex).Cells(15).Value
                        Case 600 To 900
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 19.28
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "8 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 25.8
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 32.32
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                        Case 1200 To 1800
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS3.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 27.32
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "8 баллов"
                                    grdItog.Item(colMS3.Index, e.RowIndex).Value = 6
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 37.86
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS3.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 48.4
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                        Case 2100 To 2700
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS3.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 35.36
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "8 баллов"
                                    grdItog.Item(colMS3.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 49.92
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS3.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS7.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 64.48
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                    End Select
                ' The same layout repeats with colMS8 and colMS4.
                Case 2000
                    Select Case grdData.Rows(e.RowIndex).Cells(15).Value
                        Case 600 To 900
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 19.6
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "8 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 26.28
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 32.96
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                        Case 1200 To 1800
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS4.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 27.8
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "8 баллов"
                                    grdItog.Item(colMS4.Index, e.RowIndex).Value = 6
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 38.58
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS4.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 49.36
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                        Case 2100 To 2700
                            Select Case grdData.Rows(e.RowIndex).Cells(10).Value
                                Case "7 баллов"
                                    grdItog.Item(colMS4.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 8
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 36
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "8 баллов"
                                    grdItog.Item(colMS4.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 12
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 50.88
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                                Case "9 баллов"
                                    grdItog.Item(colMS4.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS5.Index, e.RowIndex).Value = 4
                                    grdItog.Item(colMS8.Index, e.RowIndex).Value = 16
                                    grdItog.Item(colMS1.Index, e.RowIndex).Value = K * 4
                                    grdItog.Item(colMSGorl.Index, e.RowIndex).Value = K * 7.76
                                    grdItog.Item(colMSSumm.Index, e.RowIndex).Value = 65.76
                                    grdVyborka.Rows(e.RowIndex).Cells(36).Value = grdItog.Item(colMSSumm.Index, e.RowIndex).Value + grdItog.Item(colMSGorl.Index, e.RowIndex).Value
                            End Select
                    End Select
                ' Column 16 = 2500 has no entries, so every figure zeroed above stays 0.
                Case 2500
            End Select
        End If

        ' Only edits to columns 1 to 6 run this check. The diametr field receives the largest
        ' numeric value among columns 1 to 5, and column 6 is flagged when it is smaller. Because
        ' edits to columns 1 to 5 already raise column 6, the flag appears mainly when column 6
        ' itself is typed below them, for example 600 against an 800 in column 3.
        If X = 1 Or X = 2 Or X = 3 Or X = 4 Or X = 5 Or X = 6 Then
            grdData.Rows(e.RowIndex).Cells(6).Style.BackColor = Color.White
            grdData.Rows(e.RowIndex).Cells(6).ToolTipText = ""
            diametr = 0
            For a As Integer = 1 To 5
                ' Non-numeric cells are skipped, so an empty size column does not count toward the
                ' largest value.
                If IsNumeric(grdData.Rows(e.RowIndex).Cells(a).Value) Then
                    If diametr < grdData.Rows(e.RowIndex).Cells(a).Value Then diametr = grdData.Rows(e.RowIndex).Cells(a).Value
                End If
            Next
            If diametr > grdData.Rows(e.RowIndex).Cells(6).Value Then
                grdData.Rows(e.RowIndex).Cells(6).Style.BackColor = ErrColor
                grdData.Rows(e.RowIndex).Cells(6).ToolTipText = "Диаметр должен быть не менее " & diametr
            End If
        End If

        ' The mark on column 9 is cleared on every edit, but it is set again only by edits to
        ' columns 8 and 9.
        grdData.Rows(e.RowIndex).Cells(9).Style.BackColor = Color.White
        grdData.Rows(e.RowIndex).Cells(9).ToolTipText = ""
        If X = 8 Or X = 9 Then
            ' With the column 8 flag set, column 9 feeds column 19 and must be a number above
            ' zero. Without the flag, no formula reads column 9, so any text in it is marked.
            If grdData.Rows(e.RowIndex).Cells(8).Value = True Then
                If IsNumeric(grdData.Rows(e.RowIndex).Cells(9).Value) = False Then
                    grdData.Rows(e.RowIndex).Cells(9).Style.BackColor = ErrColor
                    grdData.Rows(e.RowIndex).Cells(9).ToolTipText = "Значение должно быть числом"
                Else
                    If grdData.Rows(e.RowIndex).Cells(9).Value <= 0 Then
                        grdData.Rows(e.RowIndex).Cells(9).Style.BackColor = ErrColor
                        grdData.Rows(e.RowIndex).Cells(9).ToolTipText = "Значение должно бытm больше нуля"
                    End If
                End If
            Else
                If Len(grdData.Rows(e.RowIndex).Cells(9).Value) > 0 Then
                    grdData.Rows(e.RowIndex).Cells(9).Style.BackColor = ErrColor
                    grdData.Rows(e.RowIndex).Cells(9).ToolTipText = "Значение ни на что не влияет"
                End If
            End If
        End If

        ' Column 14 follows the same pattern: its mark is cleared on every edit and checked only
        ' when column 13 or 14 was the one edited.
        grdData.Rows(e.RowIndex).Cells(14).Style.BackColor = Color.White
        grdData.Rows(e.RowIndex).Cells(14).ToolTipText = ""
        If e.ColumnIndex = 13 Or e.ColumnIndex = 14 Then
            ' These two load texts are the ones that set column 28 to 120 above; they require
            ' column 14 to be exactly "Дорога".
            If grdData.Rows(e.RowIndex).Cells(13).Value = "Н-30" Or grdData.Rows(e.RowIndex).Cells(13).Value = "НК-80" Then
                If grdData.Rows(e.RowIndex).Cells(14).Value <> "Дорога" Then
                    grdData.Rows(e.RowIndex).Cells(14).Style.BackColor = ErrColor
                    grdData.Rows(e.RowIndex).Cells(14).ToolTipText = "Данная нагрузка допустима только на дороге"
                End If
            End If
        End If

        ' Column 19 is derived, so the mark goes on column 7, which adds to it. The check runs on
        ' every edit against the current column 19.
        grdData.Rows(e.RowIndex).Cells(7).Style.BackColor = Color.White
        grdData.Rows(e.RowIndex).Cells(7).ToolTipText = ""
        If grdData.Rows(e.RowIndex).Cells(19).Value < 300 Then
            grdData.Rows(e.RowIndex).Cells(7).Style.BackColor = ErrColor
            grdData.Rows(e.RowIndex).Cells(7).ToolTipText = "Возможно глубины колодца не досточно для сбора горловины"
        End If
    End Sub

    ''' <summary>
    ''' Under Mono, the row of a first edit is added after grdData_CellEndEdit, and the current cell
    ''' then leaves for the next new row: the edit is recalculated as it leaves.
    ''' </summary>
    Private Sub grdData_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles grdData.CellLeave
        ' Nothing happens unless the last end-edit was on the new row. The call passes this
        ' event's arguments, so the rerun works on the row and column of the cell being left.
        If NewRowEdit Then grdData_CellEndEdit(sender, e)
    End Sub

End Class
End Namespace
