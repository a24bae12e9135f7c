Namespace SpecPomosch
Public Class F_Date_Patent
    Inherits System.Windows.Forms.Form
End Class
End Namespace
