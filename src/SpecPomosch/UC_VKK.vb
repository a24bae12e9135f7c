Namespace SpecPomosch
''' <summary>
''' The sewer tab of F_Vyborka: F_VKK's working grids, shown inside this control as a borderless
''' child form. F_VKK is its default instance, so F_VKK.SaveVKK and F_VKK.OpenVKK reach these grids.
''' </summary>
Public Class UC_VKK
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        Dim vkk As F_VKK = F_VKK
        With vkk
            .TopLevel = False
            .FormBorderStyle = FormBorderStyle.None
            .Dock = DockStyle.Fill
            ' Mono raises grdData.UserAddedRow whenever the new row gets the current cell, first as
            ' the grid's handle is made, before F_VKK's Load has added grdBetonStal's columns: the
            ' new row is offered only after Load. When the current cell leaves that row untouched,
            ' Mono drops it again, and TrimRows drops the rows UserAddedRow gave the other grids.
            .grdData.AllowUserToAddRows = False
            AddHandler .Load, Sub() vkk.grdData.AllowUserToAddRows = True
            AddHandler .grdData.RowsRemoved, Sub() If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() TrimRows(vkk)))
            ' Under Mono grdVyborka's Fill columns make its scroll bars come and go without end once
            ' its rows need a vertical bar: its columns get a fixed width instead.
            .grdVyborka.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            For Each col As DataGridViewColumn In .grdVyborka.Columns
                col.Width = 40
            Next
            Me.Controls.Add(vkk)
            .Show()
        End With
    End Sub

    Private Sub TrimRows(ByVal vkk As F_VKK)
        With vkk
            While Not .IsDisposed AndAlso .grdVyborka.RowCount > .grdData.RowCount - 1
                .grdVyborka.Rows.RemoveAt(.grdVyborka.RowCount - 1)
                .grdBetonStal.Rows.RemoveAt(.grdBetonStal.RowCount - 1)
                .grdItog.Rows.RemoveAt(.grdItog.RowCount - 1)
            End While
        End With
    End Sub
End Class
End Namespace
