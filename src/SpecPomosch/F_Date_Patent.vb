Namespace SpecPomosch
''' <summary>
''' Разница дат: the number of days from the first date to the second, negative when the second
''' date comes earlier.
''' </summary>
Public Class F_Date_Patent

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStart.ValueChanged, dtpEnd.ValueChanged, MyBase.Load
        lblDays.Text = "Разница: " & DateDiff(DateInterval.Day, dtpStart.Value.Date, dtpEnd.Value.Date) & " дн."
    End Sub

End Class
End Namespace
