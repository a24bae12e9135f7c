' Switches on double buffering for any control by setting its protected DoubleBuffered property
' through reflection.
Namespace SpecPomosch
Partial Public Class F_NVK_Nagruzki
    Inherits System.Windows.Forms.Form

    Public Shared Sub SetDoubleBuffered(ByVal control As Control)
        ' DoubleBuffered is not public on Control, so the NonPublic and Instance flags are
        ' required to set it.
        GetType(Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.SetProperty _
    Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, _
    Nothing, control, New Object() {True})
    End Sub
End Class
End Namespace
