' Prefills each new row of grdData by copying most values from the committed row above it, so
' entry can continue from the previous record. If no committed row exists yet, only two columns
' get an explicit starting value.
Namespace WindowsApplication1
Partial Public Class F_VKK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handling both events keeps one code path for either runtime. Every cell is written straight
    ''' onto e.Row, so the copied values are what the user sees before typing anything.
    ''' </summary>
    Private Sub grdData_DefaultValuesNeeded(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles grdData.DefaultValuesNeeded, grdData.UserAddedRow
        ' Mono never raises DefaultValuesNeeded; it raises UserAddedRow as the new row gets the
        ' current cell, with that row in e.Row.
        ' RowCount includes the new row itself, so RowCount - 2 is the last committed row; a count
        ' of 1 means the grid holds only the new row.
        If grdData.RowCount > 1 Then
            ' Worked example: with three committed rows plus the new row, RowCount is 4 and the
            ' source index is 2, which is the third committed row. Cell 0 is never copied, so it
            ' keeps its default.
            e.Row.Cells(1).Value = grdData.Rows(grdData.RowCount - 2).Cells(1).Value
            e.Row.Cells(6).Value = grdData.Rows(grdData.RowCount - 2).Cells(6).Value
            ' Tooltip text and back color are copied only for columns 6, 9 and 14, so whatever
            ' marking those cells carry reaches the new row. All other columns copy the value
            ' alone.
            e.Row.Cells(6).ToolTipText = grdData.Rows(grdData.RowCount - 2).Cells(6).ToolTipText
            e.Row.Cells(6).Style.BackColor = grdData.Rows(grdData.RowCount - 2).Cells(6).Style.BackColor
            e.Row.Cells(7).Value = grdData.Rows(grdData.RowCount - 2).Cells(7).Value
            e.Row.Cells(8).Value = grdData.Rows(grdData.RowCount - 2).Cells(8).Value
            e.Row.Cells(9).Value = grdData.Rows(grdData.RowCount - 2).Cells(9).Value
            e.Row.Cells(9).ToolTipText = grdData.Rows(grdData.RowCount - 2).Cells(9).ToolTipText
            e.Row.Cells(9).Style.BackColor = grdData.Rows(grdData.RowCount - 2).Cells(9).Style.BackColor
            e.Row.Cells(10).Value = grdData.Rows(grdData.RowCount - 2).Cells(10).Value
            e.Row.Cells(11).Value = grdData.Rows(grdData.RowCount - 2).Cells(11).Value
            e.Row.Cells(12).Value = grdData.Rows(grdData.RowCount - 2).Cells(12).Value
            e.Row.Cells(13).Value = grdData.Rows(grdData.RowCount - 2).Cells(13).Value
            e.Row.Cells(14).Value = grdData.Rows(grdData.RowCount - 2).Cells(14).Value
            e.Row.Cells(14).ToolTipText = grdData.Rows(grdData.RowCount - 2).Cells(14).ToolTipText
            e.Row.Cells(14).Style.BackColor = grdData.Rows(grdData.RowCount - 2).Cells(14).Style.BackColor
            e.Row.Cells(15).Value = grdData.Rows(grdData.RowCount - 2).Cells(15).Value
            e.Row.Cells(16).Value = grdData.Rows(grdData.RowCount - 2).Cells(16).Value
            e.Row.Cells(17).Value = grdData.Rows(grdData.RowCount - 2).Cells(17).Value
            e.Row.Cells(18).Value = grdData.Rows(grdData.RowCount - 2).Cells(18).Value
            ' Column 19 is skipped, like column 0, so the new row starts without it.
            e.Row.Cells(20).Value = grdData.Rows(grdData.RowCount - 2).Cells(20).Value
            e.Row.Cells(21).Value = grdData.Rows(grdData.RowCount - 2).Cells(21).Value
            e.Row.Cells(22).Value = grdData.Rows(grdData.RowCount - 2).Cells(22).Value
            e.Row.Cells(23).Value = grdData.Rows(grdData.RowCount - 2).Cells(23).Value
            e.Row.Cells(24).Value = grdData.Rows(grdData.RowCount - 2).Cells(24).Value
            e.Row.Cells(25).Value = grdData.Rows(grdData.RowCount - 2).Cells(25).Value
            e.Row.Cells(26).Value = grdData.Rows(grdData.RowCount - 2).Cells(26).Value
            e.Row.Cells(27).Value = grdData.Rows(grdData.RowCount - 2).Cells(27).Value
            e.Row.Cells(28).Value = grdData.Rows(grdData.RowCount - 2).Cells(28).Value
        Else
            ' With nothing to copy, only columns 8 and 20 are set, to False. Every other cell
            ' keeps the grid's default.
            e.Row.Cells(8).Value = False
            e.Row.Cells(20).Value = False
        End If
    End Sub
End Class
End Namespace
