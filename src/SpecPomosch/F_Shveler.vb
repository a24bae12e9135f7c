Namespace SpecPomosch
Public Class F_Shveler
    Inherits System.Windows.Forms.Form
End Class
End Namespace
