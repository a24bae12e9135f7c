Namespace SpecPomosch
Public Class F_NVK_Data
    Inherits System.Windows.Forms.Form
    Friend grdSet As New DataGridView
End Class
End Namespace
