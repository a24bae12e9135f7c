' These handlers fill the grid column that holds the current cell of grdResult with a calculation
' block for one consumer, either a residential building (btnAdd_Dom) or a catering point
' (btnAdd_Eda). Each handler clears rows 0–29 of that column and copies in the inputs from the
' text boxes. It then computes per-second flows, looks up coefficients in the grdNP threshold
' table, and derives hourly, daily and kcal/kW rows, where later rows read values already written
' to earlier rows. Two change handlers keep txtChas and txtSutki up to date, and setting txtChas
' triggers the txtSutki recalculation. Both button handlers share the non-local X and Y counters.
Imports SpecPomosch.Constants_Module
Imports SpecPomosch.Modul_Create_Files
Imports SpecPomosch.Modul_Main
Imports SpecPomosch.Modul1
Imports SpecPomosch.VK_Module

Namespace SpecPomosch
Partial Public Class F_VK_Nagruzki
    Inherits Form

    ''' <summary>
    ''' Writes one residential column. If chkDomPlus is checked, the calculation runs on temporarily
    ''' replaced inputs and then puts the user's values back.
    ''' </summary>
    Private Sub btnAdd_Dom_Click(sender As Object, e As EventArgs) Handles btnAdd_Dom.Click
        ' With On Error Resume Next, any statement that throws (non-numeric text, division by
        ' zero, a failed lookup) is skipped and its cell, cleared beforehand, stays empty.
        ' Execution still reaches the restore block and the error message at the end.
        On Error Resume Next

        ' Stores the four inputs that the chkDomPlus branch overwrites, converted from text to
        ' Decimal, so they can be restored at the end.
        Dim tempvals(3) As Decimal

        ' Sets the txtGor fields to zero and derives the per-unit values from the daily total. For
        ' example, a txt_Ob_Sut_Dom of 300 gives txtPrib_Dom 0.3 and txtPrib_Chas_Dom 300.
        If chkDomPlus.Checked = True Then
            tempvals(0) = txtGor_Dom.Text
            tempvals(1) = txtPrib_Dom.Text
            tempvals(2) = txtPrib_Chas_Dom.Text
            tempvals(3) = txt_Gor_Sut_Dom.Text

            txtGor_Dom.Text = 0
            txtPrib_Dom.Text = txt_Ob_Sut_Dom.Text / 1000
            txtPrib_Chas_Dom.Text = txt_Ob_Sut_Dom.Text

            txt_Gor_Sut_Dom.Text = 0
        End If


        ' If there is no current cell, this statement is skipped and Y keeps its previous value.
        Y = grdResult.CurrentCell.ColumnIndex
        ' Only rows 0–29 are cleared, so row 35 keeps its old content until it is overwritten
        ' below.
        For X = 0 To 29 : grdResult.Rows(X).Cells(Y).Value = Nothing : Next
        ' The header is "1-" plus the selected index, for example "1-3". With no selection it
        ' becomes "1--1".
        grdResult.Columns(Y).HeaderText = "1" & "-" & cmbDom.SelectedIndex
        grdResult.Rows(0).Cells(Y).Value = rtfNaimen_Dom.Text

        grdResult.Rows(1).Cells(Y).Value = txtKol_Dom.Text
        grdResult.Rows(2).Cells(Y).Value = txtOb_Dom.Text
        ' The text values are converted to numbers for the subtraction. For example, 250 minus 100
        ' gives 150.
        grdResult.Rows(3).Cells(Y).Value = txtOb_Dom.Text - txtGor_Dom.Text
        grdResult.Rows(4).Cells(Y).Value = txtGor_Dom.Text
        grdResult.Rows(5).Cells(Y).Value = txtPrib_Dom.Text
        grdResult.Rows(6).Cells(Y).Value = txtPrib_Chas_Dom.Text
        grdResult.Rows(7).Cells(Y).Value = txt_Ob_Sut_Dom.Text
        grdResult.Rows(8).Cells(Y).Value = txt_Ob_Sut_Dom.Text - txt_Gor_Sut_Dom.Text
        grdResult.Rows(9).Cells(Y).Value = txt_Gor_Sut_Dom.Text

        ' Row 10 is (total − txtGor) × count ÷ (txtPrib × 3600). For example,
        ' (250−100)×40÷(0.1×3600) = 16.667. FormatNumber returns a string, which the lookup below
        ' compares as a number.
        grdResult.Rows(10).Cells(Y).Value = FormatNumber(((txtOb_Dom.Text - txtGor_Dom.Text) * txtKol_Dom.Text / (txtPrib_Dom.Text * 3600)), 3)
        X = 0
        ' This lookup assumes grdNP is sorted ascending by column 0. It takes column 1 of the row
        ' just before the first one that exceeds the value. If the first row already exceeds it,
        ' index -1 throws and row 11 is left empty. If no row exceeds it, row 11 is left empty
        ' too.
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(10).Cells(Y).Value Then
                grdResult.Rows(11).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X = X + 1
        Loop
        ' Row 12 is 5 × txtPrib × the row 11 coefficient. For example, 5×0.1×0.5 = 0.250.
        grdResult.Rows(12).Cells(Y).Value = FormatNumber(5 * txtPrib_Dom.Text * grdResult.Rows(11).Cells(Y).Value, 3)
        ' Row 13 rescales row 10 by 3600 × row 5 ÷ row 6 and then goes through the same grdNP
        ' lookup.
        grdResult.Rows(13).Cells(Y).Value = FormatNumber(3600 * grdResult.Rows(5).Cells(Y).Value * grdResult.Rows(10).Cells(Y).Value / grdResult.Rows(6).Cells(Y).Value, 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(13).Cells(Y).Value Then
                grdResult.Rows(14).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X = X + 1
        Loop
        ' Row 15 is 0.005 × row 6 × row 14, rounded to 2 decimals.
        grdResult.Rows(15).Cells(Y).Value = FormatNumber(0.005 * grdResult.Rows(6).Cells(Y).Value * grdResult.Rows(14).Cells(Y).Value, 2)

        ' Row 17 is written before row 16 because row 16 is row 17 divided by 24. For example,
        ' 40×150÷1000 = 6.00, which gives 0.25.
        grdResult.Rows(17).Cells(Y).Value = FormatNumber(grdResult.Rows(1).Cells(Y).Value * grdResult.Rows(8).Cells(Y).Value / 1000, 2)
        grdResult.Rows(16).Cells(Y).Value = FormatNumber(grdResult.Rows(17).Cells(Y).Value / 24, 2)
        grdResult.Rows(18).Cells(Y).Value = FormatNumber(grdResult.Rows(1).Cells(Y).Value * grdResult.Rows(7).Cells(Y).Value / 1000, 2)
        ' Rows 19–26 repeat the chain from rows 10–17, using txtGor_Dom in place of the difference
        ' (total − txtGor).
        grdResult.Rows(19).Cells(Y).Value = FormatNumber(txtGor_Dom.Text * txtKol_Dom.Text / (txtPrib_Dom.Text * 3600), 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(19).Cells(Y).Value Then
                grdResult.Rows(20).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X = X + 1
        Loop
        grdResult.Rows(21).Cells(Y).Value = FormatNumber(5 * txtPrib_Dom.Text * grdResult.Rows(20).Cells(Y).Value, 3)
        grdResult.Rows(22).Cells(Y).Value = FormatNumber(3600 * grdResult.Rows(5).Cells(Y).Value * grdResult.Rows(19).Cells(Y).Value / grdResult.Rows(6).Cells(Y).Value, 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(22).Cells(Y).Value Then
                grdResult.Rows(23).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X = X + 1
        Loop
        grdResult.Rows(24).Cells(Y).Value = FormatNumber(0.005 * grdResult.Rows(6).Cells(Y).Value * grdResult.Rows(23).Cells(Y).Value, 2)
        ' Row 26 must be written before row 25, which divides it by 24.
        grdResult.Rows(26).Cells(Y).Value = FormatNumber(grdResult.Rows(1).Cells(Y).Value * grdResult.Rows(9).Cells(Y).Value / 1000, 2)
        grdResult.Rows(25).Cells(Y).Value = FormatNumber(grdResult.Rows(26).Cells(Y).Value / 24, 2)

        ' The row 24 value is shown twice: ×60×1000 with no decimals, and ×60×1.163 with 2
        ' decimals. For example, 0.02 gives "1 200кКал/час (1.40кВт/час)".
        grdResult.Rows(27).Cells(Y).Value = FormatNumber(grdResult.Rows(24).Cells(Y).Value * 60 * 1000, 0) & "кКал/час" & " (" & FormatNumber(grdResult.Rows(24).Cells(Y).Value * 60 * 1.163, 2) & "кВт/час)"
        grdResult.Rows(28).Cells(Y).Value = FormatNumber(grdResult.Rows(25).Cells(Y).Value * 60 * 1000, 0) & "кКал/час" & " (" & FormatNumber(grdResult.Rows(25).Cells(Y).Value * 60 * 1.163, 2) & "кВт/час)"

        ' The fixed "24" matches the divisor used for rows 16 and 25. The catering handler stores
        ' txtTime here instead.
        grdResult.Rows(29).Cells(Y).Value = "24"

        ' Row 35 is outside the cleared range and always gets overwritten.
        grdResult.Rows(35).Cells(Y).Value = Label8.Text


        ' Under Resume Next the restore still runs when earlier statements failed, so the user's
        ' values come back either way.
        If chkDomPlus.Checked = True Then
            txtGor_Dom.Text = tempvals(0)
            txtPrib_Dom.Text = tempvals(1)
            txtPrib_Chas_Dom.Text = tempvals(2)
            txt_Gor_Sut_Dom.Text = tempvals(3)
        End If
        ' Err keeps the last error raised, so one message is shown at most, even if several
        ' statements failed.
        If Err.Number <> 0 Then MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Writes one catering column. It mirrors the residential handler but uses txtChas and txtSutki
    ''' in place of the count, and txtTime in place of 24. It has no replace-and-restore step.
    ''' </summary>
    Private Sub btnAdd_Eda_Click(sender As Object, e As EventArgs) Handles btnAdd_Eda.Click
        ' As in the residential handler, failing statements are skipped and leave their cleared
        ' cells empty.
        On Error Resume Next

        Y = grdResult.CurrentCell.ColumnIndex
        For X = 0 To 29 : grdResult.Rows(X).Cells(Y).Value = Nothing : Next
        grdResult.Columns(Y).HeaderText = "2" & "-" & cmbEda.SelectedIndex
        grdResult.Rows(0).Cells(Y).Value = rtfNaimen_Eda.Text

        ' Row 1 holds text such as "66/436", with both parts rounded by CInt. Unlike the
        ' residential handler, no formula here multiplies row 1.
        grdResult.Rows(1).Cells(Y).Value = CInt(txtChas.Text) & "/" & CInt(txtSutki.Text)
        grdResult.Rows(2).Cells(Y).Value = txtOb_Eda.Text
        grdResult.Rows(3).Cells(Y).Value = txtOb_Eda.Text - txtGor_Eda.Text
        grdResult.Rows(4).Cells(Y).Value = txtGor_Eda.Text
        grdResult.Rows(5).Cells(Y).Value = txtPrib_Eda.Text
        grdResult.Rows(6).Cells(Y).Value = txtPrib_Chas_Eda.Text
        grdResult.Rows(7).Cells(Y).Value = txt_Ob_Sut_Eda.Text
        grdResult.Rows(8).Cells(Y).Value = txt_Ob_Sut_Eda.Text - txt_Gor_Sut_Eda.Text
        grdResult.Rows(9).Cells(Y).Value = txt_Gor_Sut_Eda.Text

        ' txtChas takes the role that txtKol_Dom plays in the residential row 10 formula.
        grdResult.Rows(10).Cells(Y).Value = FormatNumber(((txtOb_Eda.Text - txtGor_Eda.Text) * txtChas.Text / (txtPrib_Eda.Text * 3600)), 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(10).Cells(Y).Value Then
                grdResult.Rows(11).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X = X + 1
        Loop
        grdResult.Rows(12).Cells(Y).Value = FormatNumber(5 * txtPrib_Eda.Text * grdResult.Rows(11).Cells(Y).Value, 3)

        grdResult.Rows(13).Cells(Y).Value = FormatNumber(3600 * grdResult.Rows(5).Cells(Y).Value * grdResult.Rows(10).Cells(Y).Value / grdResult.Rows(6).Cells(Y).Value, 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(13).Cells(Y).Value Then
                grdResult.Rows(14).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X = X + 1
        Loop
        grdResult.Rows(15).Cells(Y).Value = FormatNumber(0.005 * grdResult.Rows(6).Cells(Y).Value * grdResult.Rows(14).Cells(Y).Value, 2)

        ' The daily value uses txtSutki as its multiplier. Row 16 is then this result divided by
        ' txtTime.
        grdResult.Rows(17).Cells(Y).Value = FormatNumber(txtSutki.Text * grdResult.Rows(8).Cells(Y).Value / 1000, 2)
        ' If txtTime is empty or zero, this division throws and rows 16 and 25 stay empty.
        grdResult.Rows(16).Cells(Y).Value = FormatNumber(grdResult.Rows(17).Cells(Y).Value / txtTime.Text, 2)
        grdResult.Rows(18).Cells(Y).Value = FormatNumber(txtSutki.Text * grdResult.Rows(7).Cells(Y).Value / 1000, 2)
        ' Starts the txtGor_Eda chain in rows 19–26, using the same formulas as rows 10–17.
        grdResult.Rows(19).Cells(Y).Value = FormatNumber(txtGor_Eda.Text * txtChas.Text / (txtPrib_Eda.Text * 3600), 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(19).Cells(Y).Value Then
                grdResult.Rows(20).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X = X + 1
        Loop
        grdResult.Rows(21).Cells(Y).Value = FormatNumber(5 * txtPrib_Eda.Text * grdResult.Rows(20).Cells(Y).Value, 3)

        grdResult.Rows(22).Cells(Y).Value = FormatNumber(3600 * grdResult.Rows(5).Cells(Y).Value * grdResult.Rows(19).Cells(Y).Value / grdResult.Rows(6).Cells(Y).Value, 3)
        X = 0
        Do Until X = grdNP.RowCount
            If grdNP.Rows(X).Cells(0).Value > grdResult.Rows(22).Cells(Y).Value Then
                grdResult.Rows(23).Cells(Y).Value = grdNP.Rows(X - 1).Cells(1).Value
                Exit Do
            End If
            X = X + 1
        Loop
        grdResult.Rows(24).Cells(Y).Value = FormatNumber(0.005 * grdResult.Rows(6).Cells(Y).Value * grdResult.Rows(23).Cells(Y).Value, 2)

        grdResult.Rows(26).Cells(Y).Value = FormatNumber(txtSutki.Text * grdResult.Rows(9).Cells(Y).Value / 1000, 2)
        ' Row 25 is row 26 divided by txtTime, just as row 16 divides row 17.
        grdResult.Rows(25).Cells(Y).Value = FormatNumber(grdResult.Rows(26).Cells(Y).Value / txtTime.Text, 2)

        grdResult.Rows(27).Cells(Y).Value = FormatNumber(grdResult.Rows(24).Cells(Y).Value * 60 * 1000, 0) & "кКал/час" & " (" & FormatNumber(grdResult.Rows(24).Cells(Y).Value * 60 * 1.163, 2) & "кВт/час)"
        grdResult.Rows(28).Cells(Y).Value = FormatNumber(grdResult.Rows(25).Cells(Y).Value * 60 * 1000, 0) & "кКал/час" & " (" & FormatNumber(grdResult.Rows(25).Cells(Y).Value * 60 * 1.163, 2) & "кВт/час)"

        ' The txtTime text is stored in row 29, in the slot where the residential handler stores
        ' "24".
        grdResult.Rows(29).Cells(Y).Value = txtTime.Text

        ' A fixed label goes into row 35, where the residential handler copies Label8.
        grdResult.Rows(35).Cells(Y).Value = "Условные блюда"
        If Err.Number <> 0 Then MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Recomputes txtChas as 2.2 × txtKol_Eda × a factor chosen by cmbCafe: index 0 gives ×2, 1
    ''' gives ×3, 2 gives ×1.5. For example, 10 with index 1 gives 66. Any other index leaves
    ''' txtChas unchanged. Non-numeric text throws, the exception is swallowed, and the old value
    ''' stays. Setting txtChas then fires txtChas_TextChanged.
    ''' </summary>
    Private Sub txtKol_Eda_TextChanged(sender As Object, e As EventArgs) Handles txtKol_Eda.TextChanged, cmbCafe.SelectedIndexChanged
        Try
            Select Case cmbCafe.SelectedIndex
                Case 0
                    txtChas.Text = 2.2 * txtKol_Eda.Text * 2
                Case 1
                    txtChas.Text = 2.2 * txtKol_Eda.Text * 3
                Case 2
                    txtChas.Text = 2.2 * txtKol_Eda.Text * 1.5
            End Select
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Recomputes txtSutki as txtChas × txtTime × a factor chosen by cmbCafe_Ind: 0.45, 0.55 or 1.
    ''' For example, 66×12×0.55 = 435.6. It runs when txtTime, txtChas or the combo changes. Invalid
    ''' input leaves txtSutki unchanged.
    ''' </summary>
    Private Sub txtChas_TextChanged(sender As Object, e As EventArgs) Handles txtTime.TextChanged, cmbCafe_Ind.SelectedIndexChanged, txtChas.TextChanged
        Try
            Select Case cmbCafe_Ind.SelectedIndex
                Case 0
                    txtSutki.Text = txtChas.Text * txtTime.Text * 0.45
                Case 1
                    txtSutki.Text = txtChas.Text * txtTime.Text * 0.55
                Case 2
                    txtSutki.Text = txtChas.Text * txtTime.Text * 1
            End Select
        Catch ex As Exception
        End Try

    End Sub

End Class
End Namespace
