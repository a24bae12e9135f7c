Namespace SpecPomosch
Public Class F_Civil_Data
    Inherits System.Windows.Forms.Form
    Friend lblDraiv As New Label
End Class
End Namespace
