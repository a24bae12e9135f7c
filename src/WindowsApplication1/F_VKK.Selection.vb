' Recalculates one row's derived quantities each time a cell of grdVyborka changes, writing into
' grdBetonStal and grdItog at the same row index, so the three grids must keep parallel rows. The
' edited column decides which blocks run. Size, ring, cover and extra-part columns rebuild their
' piece counts in grdVyborka. Each also rebuilds its concrete/steel pair in grdBetonStal: the
' piece count times the two values BetonStal returns for a part code and grdSeriya. After that,
' the row's concrete and steel totals are re-summed from all pairs on every edit, and volumes and
' areas for grdItog are derived from the row's dimension cells, with the form-level variable
' diametr used as scratch space.
Namespace WindowsApplication1
Partial Public Class F_VKK
    Inherits Form

    'Сохранение значения ячейки таблиц при выходе
    Private Sub grdVyborka_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdVyborka.CellValueChanged
        ' The whole recalculation is skipped while the grid is empty; every block below indexes
        ' other grids by e.RowIndex, so grdItog, grdBetonStal and, for the top-up block, grdData
        ' need a row at that index.
        If grdVyborka.RowCount > 0 Then

            ' Each BetonStal call refills temp with a per-piece pair; index 0 is summed into the
            ' concrete total and index 1 into the steel total at the end, which is why every pair
            ' below writes temp(0) to an even column and temp(1) to the next odd one.
            Dim temp(1) As Decimal '1-номер бетона (только подсчет объема бетона 10,15,20,25), 2 - номер стальной плиты
            Dim b(1) As Integer

            If (e.ColumnIndex = 0) Then ' при изменении номера скважины меняется номер в ведомостях
                ' The number typed in column 0 becomes the row header label in both result grids,
                ' so their rows carry the same label as the source row.
                grdItog.Rows(e.RowIndex).HeaderCell.Value = grdVyborka.Rows(e.RowIndex).Cells(0).Value
                grdBetonStal.Rows(e.RowIndex).HeaderCell.Value = grdVyborka.Rows(e.RowIndex).Cells(0).Value

            End If

            'Подсчет железобетонных плит для стволов
            If e.ColumnIndex = 4 Then
                ' Clearing all four slab count cells and all four slab pairs first means a size
                ' change leaves only the newly chosen slab; a size outside the four listed strings
                ' leaves the row with no slab at all.
                For i = 10 To 13
                    grdVyborka.Rows(e.RowIndex).Cells(i).Value = ""
                Next
                For i = 0 To 7
                    grdBetonStal.Rows(e.RowIndex).Cells(i).Value = 0
                Next
                ' Column 4 is matched as text, and the k-th size in the list, counting from 0,
                ' owns grdBetonStal columns 2k and 2k+1: "1500" sets count cell 11 to 1 and writes
                ' 1 times the pair into columns 2 and 3.
                Select Case grdVyborka.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                    Case "1000"
                        grdVyborka.Rows(e.RowIndex).Cells(10).Value = 1
                        temp = BetonStal("ПН10", grdSeriya)
                        grdBetonStal.Rows(e.RowIndex).Cells(0).Value = grdVyborka.Rows(e.RowIndex).Cells(10).Value * temp(0)
                        grdBetonStal.Rows(e.RowIndex).Cells(1).Value = grdVyborka.Rows(e.RowIndex).Cells(10).Value * temp(1)
                    Case "1500"
                        grdVyborka.Rows(e.RowIndex).Cells(11).Value = 1
                        temp = BetonStal("ПН15", grdSeriya)
                        grdBetonStal.Rows(e.RowIndex).Cells(2).Value = grdVyborka.Rows(e.RowIndex).Cells(11).Value * temp(0)
                        grdBetonStal.Rows(e.RowIndex).Cells(3).Value = grdVyborka.Rows(e.RowIndex).Cells(11).Value * temp(1)
                    Case "2000"
                        grdVyborka.Rows(e.RowIndex).Cells(12).Value = 1
                        temp = BetonStal("ПН20", grdSeriya)
                        grdBetonStal.Rows(e.RowIndex).Cells(4).Value = grdVyborka.Rows(e.RowIndex).Cells(12).Value * temp(0)
                        grdBetonStal.Rows(e.RowIndex).Cells(5).Value = grdVyborka.Rows(e.RowIndex).Cells(12).Value * temp(1)
                    Case "2500"
                        grdVyborka.Rows(e.RowIndex).Cells(13).Value = 1
                        temp = BetonStal("ПН25", grdSeriya)
                        grdBetonStal.Rows(e.RowIndex).Cells(6).Value = grdVyborka.Rows(e.RowIndex).Cells(13).Value * temp(0)
                        grdBetonStal.Rows(e.RowIndex).Cells(7).Value = grdVyborka.Rows(e.RowIndex).Cells(13).Value * temp(1)
                End Select
            End If

            'подсчет колец обычное и Усиленное
            If e.ColumnIndex = 4 Or e.ColumnIndex = 6 Then
                ' Ring counts depend on both the size in column 4 and the value in column 6, so an
                ' edit to either rebuilds them; the eight count cells and their pairs in
                ' grdBetonStal columns 8 to 23 are reset before the new ones are written.
                For i = 14 To 21
                    grdVyborka.Rows(e.RowIndex).Cells(i).Value = ""
                Next
                For i = 8 To 23
                    grdBetonStal.Rows(e.RowIndex).Cells(i).Value = 0
                Next
                ' KolichestvoKolec splits the column 6 value into two counts: b(1) feeds the ".6"
                ' ring cell and b(0) the ".9" ring cell for the current size. A zero count skips
                ' its branch, so that count cell stays empty and its concrete/steel pair stays 0.
                b = KolichestvoKolec(grdVyborka.Rows(e.RowIndex).Cells(6).Value)
                Select Case grdVyborka.Rows(e.RowIndex).Cells(4).Value
                    Case "1000"
                        ' For size "1000" with b(0) = 2 and b(1) = 1, cell 14 gets 1 and cell 15
                        ' gets 2, so grdBetonStal columns 8/9 hold one times the first ring's pair
                        ' and columns 10/11 two times the second ring's pair.
                        If b(1) <> 0 Then
                            grdVyborka.Rows(e.RowIndex).Cells(14).Value = b(1)
                            temp = BetonStal("КС10.6", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(8).Value = grdVyborka.Rows(e.RowIndex).Cells(14).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(9).Value = grdVyborka.Rows(e.RowIndex).Cells(14).Value * temp(1)
                        End If

                        If b(0) <> 0 Then
                            grdVyborka.Rows(e.RowIndex).Cells(15).Value = b(0)
                            temp = BetonStal("КС10.9", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(10).Value = grdVyborka.Rows(e.RowIndex).Cells(15).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(11).Value = grdVyborka.Rows(e.RowIndex).Cells(15).Value * temp(1)
                        End If
                    Case "1500"
                        If b(1) <> 0 Then
                            grdVyborka.Rows(e.RowIndex).Cells(16).Value = b(1)
                            temp = BetonStal("КС15.6", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(12).Value = grdVyborka.Rows(e.RowIndex).Cells(16).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(13).Value = grdVyborka.Rows(e.RowIndex).Cells(16).Value * temp(1)
                        End If

                        If b(0) <> 0 Then
                            grdVyborka.Rows(e.RowIndex).Cells(17).Value = b(0)
                            temp = BetonStal("КС15.9", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(14).Value = grdVyborka.Rows(e.RowIndex).Cells(17).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(15).Value = grdVyborka.Rows(e.RowIndex).Cells(17).Value * temp(1)
                        End If
                    Case "2000"
                        If b(1) <> 0 Then
                            grdVyborka.Rows(e.RowIndex).Cells(18).Value = b(1)
                            temp = BetonStal("КС20.6", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(16).Value = grdVyborka.Rows(e.RowIndex).Cells(18).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(17).Value = grdVyborka.Rows(e.RowIndex).Cells(18).Value * temp(1)
                        End If

                        If b(0) <> 0 Then
                            grdVyborka.Rows(e.RowIndex).Cells(19).Value = b(0)
                            temp = BetonStal("КС20.9", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(18).Value = grdVyborka.Rows(e.RowIndex).Cells(19).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(19).Value = grdVyborka.Rows(e.RowIndex).Cells(19).Value * temp(1)
                        End If
                    Case "2500"
                        If b(1) <> 0 Then
                            grdVyborka.Rows(e.RowIndex).Cells(20).Value = b(1)
                            temp = BetonStal("КС25.6", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(20).Value = grdVyborka.Rows(e.RowIndex).Cells(20).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(21).Value = grdVyborka.Rows(e.RowIndex).Cells(20).Value * temp(1)
                        End If

                        If b(0) <> 0 Then
                            grdVyborka.Rows(e.RowIndex).Cells(21).Value = b(0)
                            temp = BetonStal("КС25.9", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(22).Value = grdVyborka.Rows(e.RowIndex).Cells(21).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(23).Value = grdVyborka.Rows(e.RowIndex).Cells(21).Value * temp(1)
                        End If
                End Select
            End If


            ' Covers depend on the size and on column 34: the value "Л" selects the -1 code and
            ' any other value, including empty, the -2 code. Count cells 22 to 28 and pairs 24 to
            ' 37 are cleared first, so switching variants leaves a single cover.
            If e.ColumnIndex = 4 Or e.ColumnIndex = 34 Then
                For i = 22 To 28
                    grdVyborka.Rows(e.RowIndex).Cells(i).Value = ""
                Next
                For i = 24 To 37
                    grdBetonStal.Rows(e.RowIndex).Cells(i).Value = 0
                Next
                Select Case grdVyborka.Rows(e.RowIndex).Cells(4).Value
                    Case "1000"
                        If grdVyborka.Rows(e.RowIndex).Cells(34).Value = "Л" Then
                            grdVyborka.Rows(e.RowIndex).Cells(22).Value = 1

                            temp = BetonStal("ПП10-1", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(24).Value = grdVyborka.Rows(e.RowIndex).Cells(22).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(25).Value = grdVyborka.Rows(e.RowIndex).Cells(22).Value * temp(1)
                        Else
                            grdVyborka.Rows(e.RowIndex).Cells(23).Value = 1

                            temp = BetonStal("ПП10-2", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(26).Value = grdVyborka.Rows(e.RowIndex).Cells(23).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(27).Value = grdVyborka.Rows(e.RowIndex).Cells(23).Value * temp(1)
                        End If

                    Case "1500"
                        If grdVyborka.Rows(e.RowIndex).Cells(34).Value = "Л" Then
                            grdVyborka.Rows(e.RowIndex).Cells(24).Value = 1

                            temp = BetonStal("1ПП15-1", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(28).Value = grdVyborka.Rows(e.RowIndex).Cells(24).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(29).Value = grdVyborka.Rows(e.RowIndex).Cells(24).Value * temp(1)
                        Else
                            grdVyborka.Rows(e.RowIndex).Cells(25).Value = 1

                            temp = BetonStal("1ПП15-2", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(30).Value = grdVyborka.Rows(e.RowIndex).Cells(25).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(31).Value = grdVyborka.Rows(e.RowIndex).Cells(25).Value * temp(1)
                        End If

                    Case "2000"
                        If grdVyborka.Rows(e.RowIndex).Cells(34).Value = "Л" Then
                            grdVyborka.Rows(e.RowIndex).Cells(26).Value = 1

                            temp = BetonStal("1ПП20-1", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(32).Value = grdVyborka.Rows(e.RowIndex).Cells(26).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(33).Value = grdVyborka.Rows(e.RowIndex).Cells(26).Value * temp(1)
                        Else
                            grdVyborka.Rows(e.RowIndex).Cells(27).Value = 1

                            temp = BetonStal("1ПП20-2", grdSeriya)
                            grdBetonStal.Rows(e.RowIndex).Cells(34).Value = grdVyborka.Rows(e.RowIndex).Cells(27).Value * temp(0)
                            grdBetonStal.Rows(e.RowIndex).Cells(35).Value = grdVyborka.Rows(e.RowIndex).Cells(27).Value * temp(1)
                        End If

                    ' For size "2500" only one code is looked up; choosing "Л" sets the count to 0
                    ' instead of skipping, so columns 36 and 37 are still written but come out 0.
                    Case "2500"
                        If grdVyborka.Rows(e.RowIndex).Cells(34).Value = "Л" Then
                            grdVyborka.Rows(e.RowIndex).Cells(28).Value = 0
                        Else
                            grdVyborka.Rows(e.RowIndex).Cells(28).Value = 1
                        End If

                        temp = BetonStal("1ПП25-2", grdSeriya)
                        grdBetonStal.Rows(e.RowIndex).Cells(36).Value = grdVyborka.Rows(e.RowIndex).Cells(28).Value * temp(0)
                        grdBetonStal.Rows(e.RowIndex).Cells(37).Value = grdVyborka.Rows(e.RowIndex).Cells(28).Value * temp(1)
                End Select
            End If

            ' Columns 29 to 32 are counts entered directly; each is multiplied by its own
            ' per-piece pair into columns 38 to 45. These pairs are recomputed only when their own
            ' column changes, not when the size changes.
            If e.ColumnIndex = 29 Then
                temp = BetonStal("К06", grdSeriya)
                grdBetonStal.Rows(e.RowIndex).Cells(38).Value = grdVyborka.Rows(e.RowIndex).Cells(29).Value * temp(0)
                grdBetonStal.Rows(e.RowIndex).Cells(39).Value = grdVyborka.Rows(e.RowIndex).Cells(29).Value * temp(1)
            End If

            If e.ColumnIndex = 30 Then
                temp = BetonStal("ПД6", grdSeriya)
                grdBetonStal.Rows(e.RowIndex).Cells(40).Value = grdVyborka.Rows(e.RowIndex).Cells(30).Value * temp(0)
                grdBetonStal.Rows(e.RowIndex).Cells(41).Value = grdVyborka.Rows(e.RowIndex).Cells(30).Value * temp(1)
            End If

            If e.ColumnIndex = 31 Then
                temp = BetonStal("КС7.3", grdSeriya)
                grdBetonStal.Rows(e.RowIndex).Cells(42).Value = grdVyborka.Rows(e.RowIndex).Cells(31).Value * temp(0)
                grdBetonStal.Rows(e.RowIndex).Cells(43).Value = grdVyborka.Rows(e.RowIndex).Cells(31).Value * temp(1)
            End If

            If e.ColumnIndex = 32 Then
                temp = BetonStal("КС7.9", grdSeriya)
                grdBetonStal.Rows(e.RowIndex).Cells(44).Value = grdVyborka.Rows(e.RowIndex).Cells(32).Value * temp(0)
                grdBetonStal.Rows(e.RowIndex).Cells(45).Value = grdVyborka.Rows(e.RowIndex).Cells(32).Value * temp(1)
            End If

            ' Only the three listed values update the hatch type and designation in grdItog; any
            ' other value leaves the previous hatch text in place.
            If e.ColumnIndex = 34 Then 'при изменении состава колец На лестничный путь (л-лестничный путь, т- труба опускания, тм- труба мягка перфорированная) 
                Select Case grdVyborka.Rows(e.RowIndex).Cells(34).Value
                    Case "Л"
                        grdItog.Item(colTipL.Index, e.RowIndex).Value = "Л"
                        grdItog.Item(colOboznachL.Index, e.RowIndex).Value = "Люк Л(А15)-К"
                    Case "Т"
                        grdItog.Item(colTipL.Index, e.RowIndex).Value = "Т"
                        grdItog.Item(colOboznachL.Index, e.RowIndex).Value = "Люк Т(С250)-К"
                    Case "ТМ"
                        grdItog.Item(colTipL.Index, e.RowIndex).Value = "ТМ"
                        grdItog.Item(colOboznachL.Index, e.RowIndex).Value = "Люк ТМ(Д400)-К"
                End Select
            End If

            'высчитывание массы стаканов
            If e.ColumnIndex = 6 Then
                ' Values of column 6 from 600 to 4200 in steps of 300 map to a fixed mass and a
                ' numbered "C1-" type, and cell 35 mirrors the mass shown in grdItog. A value that
                ' is not listed and not above 4200, such as 700, changes nothing, so the old mass
                ' stays.
                Select Case grdVyborka.Rows(e.RowIndex).Cells(6).Value
                    Case 600
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 6.6
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 6.6
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-00"
                    Case 900
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 9.7
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 9.7
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-01"
                    Case 1200
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 12.9
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 12.9
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-02"
                    Case 1500
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 16.2
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 16.2
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-03"
                    Case 1800
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 19.5
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 19.5
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-04"
                    Case 2100
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 22.7
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 22.7
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-05"
                    Case 2400
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 25.9
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 25.9
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-06"
                    Case 2700
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 29.2
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 29.2
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-07"
                    Case 3000
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 32.4
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 32.4
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-08"
                    Case 3300
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 35.7
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 35.7
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-09"
                    Case 3600
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 38.9
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 38.9
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-10"
                    Case 3900
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 42.1
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 42.1
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-11"
                    Case 4200
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = 45.4
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = 45.4
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-12"
                    Case Is > 4200
                        ' Above 4200 the mass is scaled linearly from the 1800 entry: 5400 gives
                        ' 5400 × 19.5 / 1800 = 58.5. The type code is left without a number.
                        grdVyborka.Rows(e.RowIndex).Cells(35).Value = FormatNumber(grdVyborka.Rows(e.RowIndex).Cells(6).Value * 19.5 / 1800, 1)
                        grdItog.Item(colMassaS.Index, e.RowIndex).Value = FormatNumber(grdVyborka.Rows(e.RowIndex).Cells(6).Value * 19.5 / 1800, 1)
                        grdItog.Item(colTipS.Index, e.RowIndex).Value = "C1-"
                End Select

            End If

            ' temp still holds the last BetonStal pair, so it must be zeroed before it is reused
            ' as the running totals.
            temp(0) = 0
            temp(1) = 0
            'высчитывание суммарного веса бетона и стали
            For i = 0 To grdBetonStal.ColumnCount - 3 Step 2
                temp(0) = temp(0) + grdBetonStal.Rows(e.RowIndex).Cells(i).Value
                temp(1) = temp(1) + grdBetonStal.Rows(e.RowIndex).Cells(i + 1).Value
            Next

            ' Columns 46 and 47 hold the row totals, and the same two values are copied to the
            ' concrete and reinforcement columns of grdItog.
            grdBetonStal.Rows(e.RowIndex).Cells(46).Value = temp(0)
            grdBetonStal.Rows(e.RowIndex).Cells(47).Value = temp(1)

            'запись в столбцы бетон и арматура
            grdItog.Item(colRBeton.Index, e.RowIndex).Value = temp(0)
            grdItog.Item(colRStal.Index, e.RowIndex).Value = temp(1) 'stal


            'высчитывание объема бетона и песка колодца
            If e.ColumnIndex = 1 Or e.ColumnIndex = 4 Then
                ' The base is a circle whose diameter is column 4 plus 500 mm, taken in metres,
                ' and its area is π r²: 1000 gives r = 1500 / 2000 = 0.75 and 0.5625 × π ≈ 1.767.
                ' Type "I" books it as sand with no concrete; every other type books it as
                ' concrete with no sand.
                If grdVyborka.Rows(e.RowIndex).Cells(1).Value = "I" Then 'воронки
                    grdItog.Item(colPesokKol.Index, e.RowIndex).Value = FormatNumber(((grdVyborka.Rows(e.RowIndex).Cells(4).Value + 500) / 2000) ^ 2 * 3.141592653589793, 3) 'массив песка
                    grdItog.Item(colBetonKol.Index, e.RowIndex).Value = 0 'массив бетона
                Else
                    grdItog.Item(colPesokKol.Index, e.RowIndex).Value = 0 'массив песка
                    grdItog.Item(colBetonKol.Index, e.RowIndex).Value = FormatNumber(((grdVyborka.Rows(e.RowIndex).Cells(4).Value + 500) / 2000) ^ 2 * 3.141592653589793, 3) 'массив бетона
                End If
            End If

            'высчитывание сечения замка по окружности
            If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 5 Then
                ' The lock section is computed only for type "III"; other types get 0. The value
                ' in column 5 is reduced by 100, except 200, which maps to 150; the result is then
                ' divided by 1000.
                If grdVyborka.Rows(e.RowIndex).Cells(1).Value = "III" Then
                    If grdVyborka.Rows(e.RowIndex).Cells(5).Value = 200 Then
                        diametr = 150
                    Else
                        diametr = grdVyborka.Rows(e.RowIndex).Cells(5).Value - 100
                    End If
                    diametr = diametr / 1000
                    ' The value is 0.6 × (0.6 + d) × (0.55 + d) minus 0.6 times the area of a
                    ' circle of diameter d: for d = 0.15 that is 0.315 − 0.075² × π × 0.6 ≈ 0.315
                    ' − 0.0106 ≈ 0.304.
                    grdItog.Item(colZamok.Index, e.RowIndex).Value = FormatNumber(0.6 * (0.3 + diametr + 0.3) * (0.4 + diametr + 0.15) - ((diametr / 2) ^ 2 * 3.141592653589793 * 0.6), 3)


                    ' The single value is then multiplied according to column 2: by 2 for КСЛ and
                    ' КСП, 3 for КСУ-1 and 4 for КСУ-2; any other value keeps the single value.
                    Select Case grdVyborka.Rows(e.RowIndex).Cells(2).Value
                        Case "КСЛ"
                            grdItog.Item(colZamok.Index, e.RowIndex).Value = grdItog.Item(colZamok.Index, e.RowIndex).Value * 2
                        Case "КСП"
                            grdItog.Item(colZamok.Index, e.RowIndex).Value = grdItog.Item(colZamok.Index, e.RowIndex).Value * 2
                        Case "КСУ-1"
                            grdItog.Item(colZamok.Index, e.RowIndex).Value = grdItog.Item(colZamok.Index, e.RowIndex).Value * 3
                        Case "КСУ-2"
                            grdItog.Item(colZamok.Index, e.RowIndex).Value = grdItog.Item(colZamok.Index, e.RowIndex).Value * 4
                    End Select
                Else
                    grdItog.Item(colZamok.Index, e.RowIndex).Value = 0
                End If
            End If

            'высчитывание объема добора бетона колодца
            If e.ColumnIndex = 3 Or e.ColumnIndex = 5 Or e.ColumnIndex = 6 Or e.ColumnIndex = 7 Or e.ColumnIndex = 8 Or e.ColumnIndex = 29 Or e.ColumnIndex = 30 Or e.ColumnIndex = 31 Or e.ColumnIndex = 32 Then
                ' The top-up value is read from column 26 of the same row in grdData, which this
                ' handler never recalculates; zero or negative values are stored as 0.
                If grdData.Rows(e.RowIndex).Cells(26).Value <= 0 Then
                    grdItog.Item(colDoborBeton.Index, e.RowIndex).Value = 0
                Else
                    grdItog.Item(colDoborBeton.Index, e.RowIndex).Value = grdData.Rows(e.RowIndex).Cells(26).Value
                End If

                'высчитывается объем добора бетона
                If grdItog.Item(colDoborBeton.Index, e.RowIndex).Value = 0 Then
                    grdItog.Item(colDoborObem.Index, e.RowIndex).Value = 0
                Else
                    grdItog.Item(colDoborObem.Index, e.RowIndex).Value = FormatNumber(grdItog.Item(colDoborBeton.Index, e.RowIndex).Value * 0.000183, 3)
                End If
            End If


            'Гидроизоляция наружной поверхности
            If e.ColumnIndex = 1 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
                ' The outer area is π(d·h + (d/2)²), a side wall plus one circular end. Here d is
                ' column 4 plus 80 and h is 150 plus columns 5, 6 and 7, both divided by 1000. For
                ' 1000, 200, 600 and 0: d = 1.08, h = 0.95 and π × (1.026 + 0.2916) ≈ 4.139. Type
                ' "I" gets 0.
                If grdVyborka.Rows(e.RowIndex).Cells(1).Value = "I" Then
                    grdItog.Item(colGidrNar.Index, e.RowIndex).Value = 0
                Else
                    diametr = (grdVyborka.Rows(e.RowIndex).Cells(4).Value + 80) / 1000
                    grdItog.Item(colGidrNar.Index, e.RowIndex).Value = Math.PI * (diametr * ((150 + grdVyborka.Rows(e.RowIndex).Cells(5).Value + grdVyborka.Rows(e.RowIndex).Cells(6).Value + grdVyborka.Rows(e.RowIndex).Cells(7).Value) / 1000) + ((diametr / 2) * (diametr / 2)))
                    ' The raw Double is written first and then replaced by its three-place
                    ' FormatNumber text, so the cell ends up holding a string.
                    grdItog.Item(colGidrNar.Index, e.RowIndex).Value = FormatNumber(grdItog.Item(colGidrNar.Index, e.RowIndex).Value, 3)
                End If
            End If

            'Гидроизоляция внутренней поверхности
            If e.ColumnIndex = 1 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
                ' The inner coating applies only to type "III". It uses the same wall-plus-end
                ' formula with d = column 4 and h = column 6, both divided by 1000: 1000 and 600
                ' give π × (0.6 + 0.25) ≈ 2.670.
                If grdVyborka.Rows(e.RowIndex).Cells(1).Value = "III" Then
                    diametr = grdVyborka.Rows(e.RowIndex).Cells(4).Value / 1000
                    grdItog.Item(colGidrVnutr.Index, e.RowIndex).Value = Math.PI * (diametr * (grdVyborka.Rows(e.RowIndex).Cells(6).Value / 1000) + ((diametr / 2) * (diametr / 2)))
                    grdItog.Item(colGidrVnutr.Index, e.RowIndex).Value = FormatNumber(grdItog.Item(colGidrVnutr.Index, e.RowIndex).Value, 3)
                Else
                    grdItog.Item(colGidrVnutr.Index, e.RowIndex).Value = 0
                End If
            End If
        End If

    End Sub


End Class
End Namespace
