Namespace SpecPomosch
''' <summary>
''' Подбор швеллера: a simply supported beam of span L under a uniform load q (the scheme
''' picture) gets the smallest channel of ГОСТ 8240-97 whose section modulus Wx carries the
''' bending moment.
''' </summary>
Public Class F_Shveler
    ''' <summary>
    ''' ГОСТ 8240-97, channels with sloped flanges (series У), from the smallest up: number,
    ''' h and b in mm, mass in kg/m, Wx in cm³. btnPodbor_Click takes the first whose Wx suffices.
    ''' </summary>
    ReadOnly Shveler(,) As Object = {{"5У", 50, 32, 4.84, 9.1}, {"6.5У", 65, 36, 5.9, 15.0}, {"8У", 80, 40, 7.05, 22.4},
        {"10У", 100, 46, 8.59, 34.8}, {"12У", 120, 52, 10.4, 50.6}, {"14У", 140, 58, 12.3, 70.2}, {"16У", 160, 64, 14.2, 93.4},
        {"16аУ", 160, 68, 15.3, 103}, {"18У", 180, 70, 16.3, 121}, {"18аУ", 180, 74, 17.4, 132}, {"20У", 200, 76, 18.4, 152},
        {"22У", 220, 82, 21.0, 192}, {"24У", 240, 90, 24.0, 242}, {"27У", 270, 95, 27.7, 308}, {"30У", 300, 100, 31.8, 387},
        {"33У", 330, 105, 36.5, 484}, {"36У", 360, 110, 41.9, 601}, {"40У", 400, 115, 48.3, 761}}

    Private Sub F_Shveler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For n = 0 To Shveler.GetUpperBound(0)
            grdShveler.Rows.Add(Shveler(n, 0), Shveler(n, 1), Shveler(n, 2), Shveler(n, 3), Shveler(n, 4))
        Next
    End Sub

    Private Sub btnPodbor_Click(sender As Object, e As EventArgs) Handles btnPodbor.Click
        CheckText(txtL)
        CheckText(txtQ)
        CheckText(txtRy)
        ' M = q x L² / 8 in kN·m; the required modulus W = M / Ry, in cm³ with Ry in MPa.
        Dim M As Double = txtQ.Text * txtL.Text ^ 2 / 8
        Dim W As Double = M * 1000 / txtRy.Text
        lblRez.Text = "Mmax = " & FormatNumber(M, 2) & " кН·м;  Wтр = " & FormatNumber(W, 2) & " см³" & vbCrLf
        grdShveler.ClearSelection()
        For n = 0 To Shveler.GetUpperBound(0)
            If Shveler(n, 4) >= W Then
                grdShveler.Rows(n).Selected = True
                lblRez.Text &= "Швеллер " & Shveler(n, 0) & " ГОСТ 8240-97, Wx = " & Shveler(n, 4) & " см³"
                Exit Sub
            End If
        Next
        lblRez.Text &= "Нет швеллера ГОСТ 8240-97 с таким Wx"
    End Sub

End Class
End Namespace
