Namespace SpecPomosch
Public Class F_NasosII
    Inherits System.Windows.Forms.Form
    Sub NasosSave()
    End Sub
    Sub NasosOpen(DB As Boolean)
    End Sub
End Class
End Namespace
