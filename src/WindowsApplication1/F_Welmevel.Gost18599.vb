' Computes a flow speed from two inputs, then a resistance from that speed and the diameter, then
' a loss from the resistance and a length. Each result is written to a control whose change event
' drives the next step, so one edit to flow or diameter recomputes the whole chain. Any step that
' fails blanks or zeroes its own output. Activation and closing also set and clear a radio button
' and its Tag on F_Main.
Namespace WindowsApplication1
Partial Public Class F_Welmevel
    Inherits System.Windows.Forms.Form

    Private Sub txt18599_R_Val_TextChanged(sender As Object, e As EventArgs) Handles txt18599_sk_Val.TextChanged, txt18599_diam.TextChanged
        Try
            ' Computes 4·Q / (π·d²) with both inputs divided by 1000; e.g. 10 and 100 give 0.04 /
            ' 0.031416 ≈ 1.2732.
            txt18599_skorost.Text = FormatNumber((4 * txt18599_sk_Val.Text / 1000) / (Math.PI * (txt18599_diam.Text / 1000) * (txt18599_diam.Text / 1000)), 4)
            ' Colour bands: above 3 red, above 1.5 magenta, above 0.8 default, above 0 violet. A
            ' value of 1.2732 falls in the default band, and zero or below leaves the colours as
            ' they were.
            Select Case CDbl(txt18599_skorost.Text)
                Case Is > 3
                    grp18599_skorost.ForeColor = Color.Red
                    txt18599_skorost.BackColor = Color.Red
                Case Is > 1.5
                    grp18599_skorost.ForeColor = Color.Magenta
                    txt18599_skorost.BackColor = Color.Magenta
                Case Is > 0.8
                    grp18599_skorost.ForeColor = Color.Black
                    txt18599_skorost.BackColor = DefaultBackColor
                Case Is > 0
                    grp18599_skorost.ForeColor = Color.BlueViolet
                    txt18599_skorost.BackColor = Color.Violet
            End Select
        Catch ex As Exception
            ' Setting 0 fires the resistance handler, so the chain still updates.
            txt18599_skorost.Text = 0
        End Try
    End Sub

    Private Sub txt18599_skorost_TextChanged(sender As Object, e As EventArgs) Handles txt18599_vyazkost.TextChanged, txt18599_skorost.TextChanged
        Try
            Skorost_18599()
            ' E.g. speed 1 and diameter 100 give 0.685/0.1^1.226 ≈ 11.53; any failure clears the
            ' text.
            txt18599_soprotivlenie.Text = FormatNumber(0.685 * (txt18599_skorost.Text ^ 1.774) / ((txt18599_diam.Text / 1000) ^ 1.226), 3)
        Catch ex As Exception
            txt18599_soprotivlenie.Text = ""
        End Try
    End Sub

    Private Sub txt18599_soprotivlenie_TextChanged(sender As Object, e As EventArgs) Handles num18599_dlina.ValueChanged, txt18599_soprotivlenie.TextChanged
        Try
            ' Resistance times length divided by 1000; e.g. 11.53 and 200 give 2.306.
            lbl18599_poteri.Text = FormatNumber(CDbl(txt18599_soprotivlenie.Text) * Convert.ToDouble(num18599_dlina.Value) / 1000, 3) & " м.вод.ст."
        Catch ex As Exception
            lbl18599_poteri.Text = ""
        End Try
    End Sub

    Private Sub F_Welmevel_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' The Tag holds this form's name while the form is active; closing clears it to an empty
        ' string.
        F_Main.rbtnGidr.Checked = True
        F_Main.rbtnGidr.Tag = Me.Name
    End Sub

    Private Sub F_Welmevel_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        F_Main.rbtnGidr.Checked = False
        F_Main.rbtnGidr.Tag = ""
    End Sub
End Class
End Namespace
