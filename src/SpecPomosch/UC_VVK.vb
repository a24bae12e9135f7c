Namespace SpecPomosch
Public Class UC_VVK
    Inherits System.Windows.Forms.UserControl
End Class
End Namespace
