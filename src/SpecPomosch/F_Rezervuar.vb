Namespace SpecPomosch
Public Class F_Rezervuar
    Inherits System.Windows.Forms.Form
    Sub NasosSave()
    End Sub
    Sub NasosOpen(DB As Boolean)
    End Sub
End Class
End Namespace
