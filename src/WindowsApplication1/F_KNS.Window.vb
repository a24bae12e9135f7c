' Mirrors this form's state on the main form's KNS radio button, checked with the form's name in
' its Tag while active and cleared on closing, and adds a reflection helper that enables double
' buffering on any control.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Namespace WindowsApplication1
Partial Public Class F_KNS
    Inherits System.Windows.Forms.Form

    Private Sub F_KNS_Activated(sender As Object, e As EventArgs)
        F_Main.rbtnKNS.Checked = True
        F_Main.rbtnKNS.Tag = Me.Name
    End Sub

    Private Sub F_KNS_FormClosing(sender As Object, e As FormClosingEventArgs)
        F_Main.rbtnKNS.Checked = False
        F_Main.rbtnKNS.Tag = ""
    End Sub

    Public Shared Sub SetDoubleBuffered(ByVal control As Control)
        ' DoubleBuffered is protected on Control, so it can only be set from outside through
        ' reflection with NonPublic and Instance binding.
        GetType(Control).InvokeMember("DoubleBuffered",
            Reflection.BindingFlags.SetProperty Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic,
            Nothing, control, New Object() {True})
    End Sub

End Class
End Namespace
