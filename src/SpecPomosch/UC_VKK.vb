Namespace SpecPomosch
Public Class UC_VKK
    Inherits System.Windows.Forms.UserControl
End Class
End Namespace
