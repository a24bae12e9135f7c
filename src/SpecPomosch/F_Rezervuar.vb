Namespace SpecPomosch
Public Class F_Rezervuar
    Inherits System.Windows.Forms.Form
End Class
End Namespace
