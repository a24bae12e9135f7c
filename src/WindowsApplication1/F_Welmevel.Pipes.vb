' Sizes pipes on three panels of the form, each named by a number suffix. Choosing a diameter in a
' combo box loads wall thicknesses from the Truby table, and the selected wall gives an inner
' diameter in millimetres and in metres. A flow typed in л/сек or м3/ч is turned into l/s in the
' sk_Val box. TextChanged handlers then chain velocity, friction resistance and head loss over the
' entered length, each step reading the previous result back from a text box, so control text is
' the only shared state and conversions are late-bound. The 18599 handlers here fill only its
' inner diameter and flow value.
Option Explicit On
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Namespace WindowsApplication1
Partial Public Class F_Welmevel
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the wall list for the 18599 panel by filling a new DataTable from the query and
    ''' pointing DataBindingSource18599_S at it, so the list box bound to that source shows the new
    ''' rows.
    ''' </summary>
    Private Sub GetData18599_S(ByVal selectCommand As String)

        Try
            DataAdapter18599_S = New MySqlDataAdapter(selectCommand, F_Main.connString)
            ' The command builder generates insert, update and delete commands for the adapter
            ' from its select text.
            Dim commandbuilder As New MySqlCommandBuilder(DataAdapter18599_S)
            Dim test18599_S As New DataTable
            ' The invariant culture fixes how the table compares and formats values, whatever the
            ' machine's regional settings are.
            test18599_S.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter18599_S.Fill(test18599_S)
            DataBindingSource18599_S.DataSource = test18599_S
        Catch ex As OleDbException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
    Private Sub cmb3262_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmb3262.SelectedValueChanged
        ' The diameter text is escaped before it is placed inside the quoted literal, and Sort='1'
        ' limits rows to this panel's pipe kind.
        GetData3262_S("SELECT Stena FROM Truby WHERE Sort='1' AND Diam='" & MySqlHelper.EscapeString(cmb3262.Text) & "'")
        lst3262_S.DataSource = DataBindingSource3262_S
        lst3262_S.DisplayMember = "Stena"

        Try
            ' Maps the nominal size to the outer diameter in mm shown in lbl3262_Nar_Diam, e.g. 20
            ' gives 26.8. A size not listed leaves the label's previous value in place.
            Select Case Val(cmb3262.Text)
                Case 6
                    lbl3262_Nar_Diam.Text = 10.2
                Case 8
                    lbl3262_Nar_Diam.Text = 13.5
                Case 10
                    lbl3262_Nar_Diam.Text = 17
                Case 15
                    lbl3262_Nar_Diam.Text = 21.3
                Case 20
                    lbl3262_Nar_Diam.Text = 26.8
                Case 25
                    lbl3262_Nar_Diam.Text = 33.5
                Case 32
                    lbl3262_Nar_Diam.Text = 42.3
                Case 40
                    lbl3262_Nar_Diam.Text = 48
                Case 50
                    lbl3262_Nar_Diam.Text = 60
                Case 65
                    lbl3262_Nar_Diam.Text = 75.5
                Case 80
                    lbl3262_Nar_Diam.Text = 88.5
                Case 90
                    lbl3262_Nar_Diam.Text = 101.3
                Case 100
                    lbl3262_Nar_Diam.Text = 114
                Case 125
                    lbl3262_Nar_Diam.Text = 140
                Case 150
                    lbl3262_Nar_Diam.Text = 165
            End Select
            ' The outer-diameter label is set after the list is rebound. Changing the selection
            ' here raises SelectedValueChanged again, and when the first entry is already selected
            ' the inner diameter is recomputed directly with the new outer diameter.
            If lst3262_S.SelectedIndex <> 0 Then lst3262_S.SelectedIndex = 0 Else Skorost_3262()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The wall list and both radio buttons share this handler, so changing the wall or the old/new
    ''' option recomputes the inner diameter.
    ''' </summary>
    Private Sub lst3262_S_SelectedValueChanged(sender As Object, e As EventArgs) Handles lst3262_S.SelectedValueChanged, rbtn3262Old.CheckedChanged, rbtn3262New.CheckedChanged
        Skorost_3262()
    End Sub

    ''' <summary>
    ''' Inner diameter = outer − 2 × wall, with 1 mm more taken off when the old option is checked.
    ''' Outer 26.8 with wall 2.8 gives 20.2 (old) or 21.2 (new).
    ''' </summary>
    Private Sub Skorost_3262()
        Try
            If rbtn3262Old.Checked = True Then
                txt3262_diam.Text = lbl3262_Nar_Diam.Text - lst3262_S.Text * 2 - 1
            Else
                txt3262_diam.Text = lbl3262_Nar_Diam.Text - lst3262_S.Text * 2
            End If
            ' Stores the diameter in metres, e.g. 20.2 becomes 0.0202, for the resistance
            ' formulas.
            txt3262_diam_val.Text = txt3262_diam.Text / 1000
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt3262_litr_TextChanged(sender As Object, e As EventArgs) Handles txt3262_litr.TextChanged
        ' Only typing by the user converts the value, so text set by code raises no conversion.
        If txt3262_litr.Focused Then
            If IsNumeric(txt3262_litr.Text) Then
                txt3262_sk_Val.Text = FormatNumber(txt3262_litr.Text, 4)
            Else
                ' Val reads the leading number and ignores the rest, so "12abc" becomes 12 and
                ' text with no leading digits becomes 0.
                txt3262_sk_Val.Text = FormatNumber(Val(txt3262_litr.Text), 4)
            End If
            grp3262_skorost.Text = "Скорость при " & txt3262_litr.Text & " л/сек"
        End If

    End Sub

    Private Sub txt3262_metr_TextChanged(sender As Object, e As EventArgs) Handles txt3262_metr.TextChanged
        If txt3262_metr.Focused Then
            If IsNumeric(txt3262_metr.Text) Then
                ' 1 m³/h is 1000 L over 3600 s, so dividing by 3.6 gives l/s; 3.6 m³/h becomes
                ' 1.0000.
                txt3262_sk_Val.Text = FormatNumber((txt3262_metr.Text / 3.6), 4)
            Else
                txt3262_sk_Val.Text = FormatNumber(Val(txt3262_metr.Text) / 3.6, 4)

            End If
            grp3262_skorost.Text = "Скорость при " & txt3262_metr.Text & " м3/ч"
        End If
    End Sub


    Private Sub txt3262_R_Val_TextChanged(sender As Object, e As EventArgs) Handles txt3262_sk_Val.TextChanged, txt3262_diam.TextChanged
        Try
            ' Velocity = flow / area, with flow in l/s turned into m³/s and the diameter in mm
            ' turned into m. For 1 l/s and 20 mm: 0.004 / (π × 0.0004) = 3.1831 m/s.
            txt3262_skorost.Text = FormatNumber((4 * txt3262_sk_Val.Text / 1000) / (Math.PI * (txt3262_diam.Text / 1000) * (txt3262_diam.Text / 1000)), 4)
            ' Cases are tried top down, so the first bound exceeded picks the colour. Zero or
            ' negative velocity matches none and keeps the previous colours.
            Select Case txt3262_skorost.Text
                Case Is > 3
                    grp3262_skorost.ForeColor = Color.Red
                    txt3262_skorost.BackColor = Color.Red
                Case Is > 1.5
                    grp3262_skorost.ForeColor = Color.Magenta
                    txt3262_skorost.BackColor = Color.Magenta
                Case Is > 0.8
                    grp3262_skorost.ForeColor = Color.Black
                    txt3262_skorost.BackColor = SystemColors.Control
                Case Is > 0
                    grp3262_skorost.ForeColor = Color.BlueViolet
                    txt3262_skorost.BackColor = Color.Violet
            End Select
        Catch ex As Exception
            ' Writing 0 changes the text, which raises the resistance handler with zero velocity.
            txt3262_skorost.Text = 0
        End Try
    End Sub


    ''' <summary>
    ''' Refreshes the inner diameter before diam_val is read. Setting a text box to the text it
    ''' already holds raises no TextChanged, so this re-entry stops once the diameter is stable.
    ''' </summary>
    Private Sub txt3262_skorost_TextChanged(sender As Object, e As EventArgs) Handles txt3262_skorost.TextChanged, txt3262_vyazkost.TextChanged
        Try
            Skorost_3262()
            If rbtn3262New.Checked = False Then

                ' The velocity/viscosity ratio picks the formula. For 1 m/s and 1e-6 the ratio is
                ' 1,000,000, so the first branch runs: with d = 0.0202 it gives about 170.8. At
                ' 0.5 m/s the ratio is 500,000 and the viscosity term is used.
                If txt3262_skorost.Text / txt3262_vyazkost.Text >= 919999.9999999999 Then
                    txt3262_soprotivlenie.Text = FormatNumber(((0.021 / ((txt3262_diam_val.Text) ^ 0.3)) * (1 / txt3262_diam_val.Text) * ((txt3262_skorost.Text ^ 2) / 19.62)) * 1000, 3)
                Else
                    txt3262_soprotivlenie.Text = FormatNumber(((1 / ((txt3262_diam_val.Text) ^ 0.3)) * (0.0000015 + (txt3262_vyazkost.Text / txt3262_skorost.Text)) ^ 0.3 * (1 / txt3262_diam_val.Text) * (((txt3262_skorost.Text) ^ 2) / 19.62)) * 1000, 3)
                End If
            Else
                ' The new option uses its own coefficients and exponent, 0.226, whatever the ratio
                ' is.
                txt3262_soprotivlenie.Text = FormatNumber(((0.312 / (txt3262_diam_val.Text ^ 0.226)) * ((0.0000019 + (txt3262_vyazkost.Text) / txt3262_skorost.Text) ^ 0.226) * (1 / txt3262_diam_val.Text) * ((txt3262_skorost.Text ^ 2) / 19.62)) * 1000, 3)
            End If
        Catch ex As Exception
            ' Non-numeric inputs end here and show a loss of 0.
            txt3262_soprotivlenie.Text = 0
        End Try
    End Sub

    Private Sub lblK_vyaz_TextChanged(sender As Object, e As EventArgs) Handles lblK_vyaz.TextChanged
        Try
            ' Divides the label value by 1,000,000 and copies it to both panels' viscosity boxes,
            ' which triggers their resistance handlers.
            txt3262_vyazkost.Text = lblK_vyaz.Text / 1000000
            txt10704_vyazkost.Text = lblK_vyaz.Text / 1000000
        Catch ex As Exception
            ' Error 13 is the type mismatch raised when the label text is not numeric. It is
            ' silenced, and every other error is shown.
            If Err.Number <> 13 Then MsgBox(Err.Number & " - Welmevel" & vbNewLine & Err.Description)
        End Try
    End Sub

    Private Sub txt3262_soprotivlenie_TextChanged(sender As Object, e As EventArgs) Handles txt3262_soprotivlenie.TextChanged, num3262_dlina.ValueChanged
        Try
            ' The resistance is per 1000 m of length, so 170.8 over 10 m gives 1.708 м.вод.ст. The
            ' handler also reruns when the length control changes.
            lbl3262_poteri.Text = FormatNumber(txt3262_soprotivlenie.Text * Convert.ToDouble(num3262_dlina.Value) / 1000, 3) & " м.вод.ст."
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmb10704_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmb10704.SelectedValueChanged
        ' Same flow as the 3262 panel but with Sort='2'. Here the combo text itself serves as the
        ' outer diameter, so no lookup table is needed.
        GetData10704_S("SELECT Stena FROM Truby WHERE Sort='2' AND Diam='" & MySqlHelper.EscapeString(cmb10704.Text) & "'")
        lst10704_S.DataSource = DataBindingSource10704_S
        lst10704_S.DisplayMember = "Stena"
        lst10704_S.SelectedIndex = 0 ' Mono leaves a bound ListBox unselected
        Skorost_10704()
    End Sub


    Private Sub lst10704_S_SelectedValueChanged(sender As Object, e As EventArgs) Handles lst10704_S.SelectedValueChanged, rbtn10704New.CheckedChanged, rbtn10704Old.CheckedChanged
        Skorost_10704()
    End Sub
    Private Sub Skorost_10704()
        Try
            If rbtn10704Old.Checked = True Then
                ' Outer diameter 57 with wall 3 gives 50 (old) or 51 (new).
                txt10704_diam.Text = cmb10704.Text - lst10704_S.Text * 2 - 1
            Else
                txt10704_diam.Text = cmb10704.Text - lst10704_S.Text * 2
            End If
            txt10704_diam_val.Text = txt10704_diam.Text / 1000
            ' Takes the reduced wall s − (1 + 0.1s) and computes 280 × reduced / (outer −
            ' reduced). For outer 57 and wall 3: 280 × 1.7 / 55.3 = 8.61 МПа.
            lbl10704Pres.Text = "Допуст. давл. " & FormatNumber(280 * (lst10704_S.Text - (1 + 0.1 * lst10704_S.Text)) / (cmb10704.Text - (lst10704_S.Text - (1 + 0.1 * lst10704_S.Text))), 2) & "МПа"

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt10704_litr_TextChanged(sender As Object, e As EventArgs) Handles txt10704_litr.TextChanged
        If txt10704_litr.Focused Then
            If IsNumeric(txt10704_litr.Text) Then
                txt10704_sk_Val.Text = FormatNumber(txt10704_litr.Text, 4)
            Else
                txt10704_sk_Val.Text = FormatNumber(Val(txt10704_litr.Text), 4)
            End If
            grp10704_skorost.Text = "Скорость при " & txt10704_litr.Text & " л/сек"
        End If

    End Sub

    Private Sub txt10704_metr_TextChanged(sender As Object, e As EventArgs) Handles txt10704_metr.TextChanged
        If txt10704_metr.Focused Then
            If IsNumeric(txt10704_metr.Text) Then
                txt10704_sk_Val.Text = FormatNumber(txt10704_metr.Text / 3.6, 4)
            Else
                txt10704_sk_Val.Text = FormatNumber(Val(txt10704_metr.Text) / 3.6, 4)

            End If
            grp10704_skorost.Text = "Скорость при " & txt10704_metr.Text & " м3/ч"
        End If
    End Sub


    Private Sub txt10704_R_Val_TextChanged(sender As Object, e As EventArgs) Handles txt10704_diam.TextChanged, txt10704_sk_Val.TextChanged
        Try
            ' Same velocity rule as the 3262 panel, e.g. 1 l/s through 20 mm gives 3.1831 m/s.
            txt10704_skorost.Text = FormatNumber((4 * txt10704_sk_Val.Text / 1000) / (Math.PI * (txt10704_diam.Text / 1000) * (txt10704_diam.Text / 1000)), 4)
            Select Case txt10704_skorost.Text
                Case Is > 3
                    grp10704_skorost.ForeColor = Color.Red
                    txt10704_skorost.BackColor = Color.Red
                Case Is > 1.5
                    grp10704_skorost.ForeColor = Color.Magenta
                    txt10704_skorost.BackColor = Color.Magenta
                Case Is > 0.8
                    grp10704_skorost.ForeColor = Color.Black
                    txt10704_skorost.BackColor = SystemColors.Control
                Case Is > 0
                    grp10704_skorost.ForeColor = Color.BlueViolet
                    txt10704_skorost.BackColor = Color.Violet
            End Select
        Catch ex As Exception
            txt10704_skorost.Text = 0
        End Try
    End Sub

    Private Sub txt10704_skorost_TextChanged(sender As Object, e As EventArgs) Handles txt10704_skorost.TextChanged, txt10704_vyazkost.TextChanged
        Try

            Skorost_10704()
            If rbtn10704New.Checked = False Then

                ' Uses the same regime test and formulas as the 3262 panel. On failure the
                ' resistance text is left unchanged rather than reset.
                If txt10704_skorost.Text / txt10704_vyazkost.Text >= 919999.9999999999 Then
                    txt10704_soprotivlenie.Text = FormatNumber(((0.021 / ((txt10704_diam_val.Text) ^ 0.3)) * (1 / txt10704_diam_val.Text) * ((txt10704_skorost.Text ^ 2) / 19.62)) * 1000, 3)
                Else
                    txt10704_soprotivlenie.Text = FormatNumber(((1 / ((txt10704_diam_val.Text) ^ 0.3)) * (0.0000015 + (txt10704_vyazkost.Text / txt10704_skorost.Text)) ^ 0.3 * (1 / txt10704_diam_val.Text) * (((txt10704_skorost.Text) ^ 2) / 19.62)) * 1000, 3)
                End If
            Else
                txt10704_soprotivlenie.Text = FormatNumber(((0.312 / (txt10704_diam_val.Text ^ 0.226)) * ((0.0000019 + (txt10704_vyazkost.Text) / txt10704_skorost.Text) ^ 0.226) * (1 / txt10704_diam_val.Text) * ((txt10704_skorost.Text ^ 2) / 19.62)) * 1000, 3)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt10704_soprotivlenie_TextChanged(sender As Object, e As EventArgs) Handles num10704_dlina.ValueChanged, txt10704_soprotivlenie.TextChanged
        Try
            ' Head loss = resistance × length / 1000, recomputed when either the length or the
            ' resistance changes.
            lbl10704_poteri.Text = FormatNumber(txt10704_soprotivlenie.Text * Convert.ToDouble(num10704_dlina.Value) / 1000, 3) & " м.вод.ст."
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmb18599_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmb18599.SelectedValueChanged
        ' Sort='5' selects this panel's wall thicknesses, and the combo text is used as the outer
        ' diameter.
        Me.GetData18599_S("SELECT Stena FROM Truby WHERE Sort='5' AND Diam='" & MySqlHelper.EscapeString(cmb18599.Text) & "'")
        lst18599_S.DataSource = DataBindingSource18599_S
        lst18599_S.DisplayMember = "Stena"
        lst18599_S.SelectedIndex = 0 ' Mono leaves a bound ListBox unselected
        Skorost_18599()
    End Sub

    ''' <summary>
    ''' Only the wall list drives this panel, since it has no old/new option.
    ''' </summary>
    Private Sub lst18599_S_SelectedValueChanged(sender As Object, e As EventArgs) Handles lst18599_S.SelectedValueChanged
        Skorost_18599()
    End Sub

    Private Sub Skorost_18599()
        Try
            ' The full wall is subtracted twice with no extra allowance, so outer 57 with wall 3
            ' gives 51.
            txt18599_diam.Text = cmb18599.Text - lst18599_S.Text * 2
            txt18599_diam_val.Text = txt18599_diam.Text / 1000
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt18599_litr_TextChanged(sender As Object, e As EventArgs) Handles txt18599_litr.TextChanged
        ' As on the other panels, only user typing converts the flow, and the group title echoes
        ' the raw text with its unit.
        If txt18599_litr.Focused Then

            If IsNumeric(txt18599_litr.Text) Then
                txt18599_sk_Val.Text = FormatNumber(txt18599_litr.Text, 4)
            Else
                txt18599_sk_Val.Text = FormatNumber(Val(txt18599_litr.Text), 4)
            End If
            grp18599_skorost.Text = "Скорость при " & txt18599_litr.Text & " л/сек"
        End If
    End Sub

    Private Sub txt18599_metr_TextChanged(sender As Object, e As EventArgs) Handles txt18599_metr.TextChanged
        If txt18599_metr.Focused Then
            If IsNumeric(txt18599_metr.Text) Then
                ' Converts the typed м3/ч value to l/s in the same box that the л/сек input writes
                ' to, so whichever input was edited last wins.
                txt18599_sk_Val.Text = FormatNumber((txt18599_metr.Text / 3.6), 4)
            Else
                txt18599_sk_Val.Text = FormatNumber(Val(txt18599_metr.Text) / 3.6, 4)
            End If
            grp18599_skorost.Text = "Скорость при " & txt18599_metr.Text & " м3/ч"

        End If
    End Sub

End Class
End Namespace
