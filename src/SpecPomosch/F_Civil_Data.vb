Namespace SpecPomosch
Public Class F_Civil_Data
    Inherits System.Windows.Forms.Form
    Friend lblDraiv As New Label
    Public Sub Open_Civil()
    End Sub
End Class
End Namespace
