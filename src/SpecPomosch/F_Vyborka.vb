' Keeps a radio button on F_Main in step with this form: activating the form checks it and stores
' the form's name in its Tag, and closing unchecks it and clears the Tag. The form paints its own
' tab strip, sizing the tabs from the control width on load and on resize.
Namespace SpecPomosch
Public Class F_Vyborka

    Private Sub F_Vyborka_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnVyborka.Checked = True
        F_Main.rbtnVyborka.Tag = Me.Name
    End Sub

    Private Sub F_Vyborka_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnVyborka.Checked = False
        F_Main.rbtnVyborka.Tag = ""
    End Sub

    Private Sub F_Vyborka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tabMain.SizeMode = TabSizeMode.Fixed
        ' Integer division sizes the tabs to fill the strip: a width of 450 gives (450 - 50) \ 2 =
        ' 200 pixels per tab, 30 high.
        tabMain.ItemSize = New Size((tabMain.Width - 50) \ 2, 30)
        ' With owner drawing, tabMain_DrawItem paints every tab header.
        tabMain.DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    Private Sub F_Vyborka_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        tabMain.ItemSize = New Size((tabMain.Width - 50) \ 2, 30)
    End Sub

    Private Sub tabMain_DrawItem(sender As Object, e As DrawItemEventArgs) Handles tabMain.DrawItem
        Dim tb As TabControl = sender
        Dim g As Graphics = e.Graphics
        Dim br As Brush
        Dim r As Rectangle = tb.GetTabRect(e.Index)
        ' The selected tab gets blue text on light gray, and the others get black text on white.
        If e.Index = tb.SelectedIndex Then
            br = New SolidBrush(Color.Blue)
            g.FillRectangle(Brushes.LightGray, r)
        Else
            br = New SolidBrush(Color.Black)
            g.FillRectangle(Brushes.White, r)
        End If

        Dim s As String = tb.TabPages(e.Index).Text

        Dim f As New StringFormat()
        f.Alignment = StringAlignment.Center
        f.LineAlignment = StringAlignment.Center
        g.DrawString(s, tb.Font, br, r, f)
        ' Only the brush and format made in this call are disposed, because the shared Brushes
        ' objects must stay alive.
        br.Dispose()
        f.Dispose()
    End Sub

End Class
End Namespace
