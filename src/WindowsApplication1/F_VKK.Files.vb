' Saves and restores the form's grids as semicolon-separated text in a Spec folder under the
' user's Documents folder, and keeps the grids in step by row. SaveVKK writes grdData to Data.csv
' and grdVyborka to Vybor.csv. OpenVKK clears all four grids and adds one row to each for every
' line of Data.csv. It then fills grdVyborka from Vybor.csv into those same rows, so that file
' relies on Data.csv having at least as many lines. A selection in grdData is mirrored by row
' index to the other three grids.
Namespace WindowsApplication1
Partial Public Class F_VKK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ErrColor marks non-numeric or negative grdBetonStal cells, and DefColor marks zero.
    ''' </summary>
    Dim ErrColor As Color
    Dim DefColor As Color

    Private Sub grdBetonStal_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grdBetonStal.CellFormatting
        If Not IsNumeric(e.Value) Then
            e.CellStyle.BackColor = ErrColor
            Exit Sub
        End If

        If e.Value < 0 Then
            e.CellStyle.BackColor = ErrColor
            Exit Sub
        Else
            e.CellStyle.BackColor = Color.White
        End If

        ' A zero first passes the negative check and turns white, then is recoloured here. For
        ' example, "abc" and -3 get ErrColor, 0 gets DefColor and 7 stays white.
        If e.Value = 0 Then
            e.CellStyle.BackColor = DefColor
        End If

    End Sub

    Public Sub SaveVKK()
        Dim sText As String = ""

        ' Stopping at RowCount - 2 leaves out the grid's last row, which is the new-row
        ' placeholder when users may add rows.
        For I As Integer = 0 To grdData.RowCount - 2
            For J As Integer = 0 To grdData.ColumnCount - 1
                If J = 0 Then
                    sText &= grdData.Rows(I).Cells(J).Value
                Else
                    sText &= ";" & grdData.Rows(I).Cells(J).Value
                End If
            Next
            If I <> grdData.RowCount - 2 Then
                sText &= vbNewLine
            End If
        Next

        ' CreateDirectory is needed before the first save, and an existing folder is left as it
        ' is.
        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec")
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\Data.csv", sText, False)


        sText = ""

        ' Every row of grdVyborka is written, with no placeholder skipped as in grdData.
        For I As Integer = 0 To grdVyborka.RowCount - 1
            For J As Integer = 0 To grdVyborka.ColumnCount - 1
                If J = 0 Then
                    sText &= grdVyborka.Rows(I).Cells(J).Value
                Else
                    sText &= ";" & grdVyborka.Rows(I).Cells(J).Value
                End If
            Next
            If I <> grdVyborka.RowCount - 1 Then
                sText &= vbNewLine
            End If
        Next

        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\Vybor.csv", sText, False)
        MsgBox("Сохранено -" & My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\")
    End Sub

    Public Sub OpenVKK()
        grdData.Rows.Clear()
        grdVyborka.Rows.Clear()
        grdBetonStal.Rows.Clear()
        grdItog.Rows.Clear()

        ' The RichTextBox only serves to split the file text into its Lines.
        Dim rtB1 As New RichTextBox
        rtB1.Text = Microsoft.VisualBasic.FileIO.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\Data.csv", System.Text.Encoding.Default)

        For I As Integer = 0 To rtB1.Lines.Count - 1

            grdData.Rows.Add()
            grdVyborka.Rows.Add()
            grdBetonStal.Rows.Add()
            grdItog.Rows.Add()

            Dim MyString() As String
            MyString = Split(rtB1.Lines(I), ";")

            For J As Integer = 0 To MyString.Length - 1
                ' These columns are numeric. An empty field leaves the cell unset, and a field is
                ' read in the current number format, or by Val when that fails.
                If J = 1 Or J = 2 Or J = 3 Or J = 4 Or J = 5 Or J = 6 Or J = 7 Or J = 9 Or J = 17 Or J = 18 Or J = 19 Or J = 21 Or J = 22 Or J = 23 Or J = 24 Or J = 25 Or J = 26 Or J = 27 Or J = 28 Then
                    If MyString(J) <> "" Then
                        grdData.Rows(I).Cells(J).Value = ParseStored(MyString(J))
                    End If
                Else
                    grdData.Rows(I).Cells(J).Value = MyString(J)
                    ' Empty fields in columns 8 and 20 become False rather than an empty string.
                    If J = 8 Or J = 20 Then
                        If MyString(J) = "" Then
                            grdData.Rows(I).Cells(J).Value = False
                        End If
                    End If
                End If
            Next
        Next

        rtB1.Text = Microsoft.VisualBasic.FileIO.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\Vybor.csv", System.Text.Encoding.Default)

        For I As Integer = 0 To rtB1.Lines.Count - 1

            Dim MyString() As String
            MyString = Split(rtB1.Lines(I), ";")

            For J As Integer = 0 To MyString.Length - 1
                ' Only columns 0, 1, 2 and 34 stay text. Every other column is read as a number, as
                ' in grdData.
                If J = 0 Or J = 1 Or J = 2 Or J = 34 Then
                    grdVyborka.Rows(I).Cells(J).Value = MyString(J)
                Else
                    If MyString(J) <> "" Then
                        grdVyborka.Rows(I).Cells(J).Value = ParseStored(MyString(J))
                    End If
                End If
            Next
        Next
        rtB1 = Nothing

        ' Column 6 is set to 50 and then back to its loaded value, so its value changes twice.
        ' This runs any handling tied to a change of that cell once per row after loading.
        For I As Integer = 0 To grdData.RowCount - 2
            grdData.CurrentCell = grdData.Rows(I).Cells(6)
            grdData.BeginEdit(True)
            X = grdData.Rows(I).Cells(6).Value
            grdData.Rows(I).Cells(6).Value = 50
            grdData.Rows(I).Cells(6).Value = X
            grdData.EndEdit()
        Next
    End Sub

    ''' <summary>
    ''' The current culture is tried first, so with a comma decimal "2,5" gives 2.5. Val is the
    ''' fallback; it reads a leading number with a period decimal, so "2.5abc" gives 2.5.
    ''' </summary>
    Private Function ParseStored(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(s, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.CurrentCulture, d) Then
            Return d
        End If
        Return Val(s)
    End Function

    Private Sub grdData_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grdData.DataError
        ' Cancelling stops the grid's default error dialog when a value does not fit a cell.
        e.Cancel = True
    End Sub

    Private Sub grdData_SelectionChanged(sender As Object, e As EventArgs) Handles grdData.SelectionChanged
        If grdData.CurrentCell Is Nothing Then
            Exit Sub
        End If
        ' Only grdVyborka's row count is checked, yet the loop indexes all three grids up to
        ' grdData's last data row.
        If grdData.CurrentCell.RowIndex < grdVyborka.RowCount Then
            For I As Integer = 0 To grdData.RowCount - 2
                grdVyborka.Rows(I).Selected = False
                grdBetonStal.Rows(I).Selected = False
                grdItog.Rows(I).Selected = False
            Next
            grdVyborka.Rows(grdData.CurrentCell.RowIndex).Selected = True
            grdBetonStal.Rows(grdData.CurrentCell.RowIndex).Selected = True
            grdItog.Rows(grdData.CurrentCell.RowIndex).Selected = True
        End If
    End Sub

End Class
End Namespace
