Namespace SpecPomosch
Public Class F_NasosSKV
    Inherits System.Windows.Forms.Form
End Class
End Namespace
