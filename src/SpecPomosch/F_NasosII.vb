Namespace SpecPomosch
Public Class F_NasosII
    Inherits System.Windows.Forms.Form
End Class
End Namespace
