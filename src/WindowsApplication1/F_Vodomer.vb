' Loads two semicolon-delimited text files from the Data folder next to the executable into the
' grids grdVod and grdTruba when the form opens. Afterwards, any change to txtVal or to either
' radio button recomputes column 7 of grdVod and moves the current cell of grdTruba to the row
' matching the entered value. The field X serves as the column counter while loading and as the
' row counter while recomputing, and each use resets it first. The form also marks
' F_Main.rbtnVodomer checked and tagged while it is active, and clears both when it closes.
Namespace WindowsApplication1
Public Class F_Vodomer
    Dim X As Integer

    'Оптимизация DataGridView использование двойной буферизации
    Shared Sub SetDoubleBuffered(control As Control)
        ' DoubleBuffered is a protected property of Control, so it can only be set from outside
        ' through reflection with NonPublic, Instance and SetProperty. Setting it to True cuts
        ' flicker when the grid repaints.
        GetType(Control).InvokeMember("DoubleBuffered",
           System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance Or
           System.Reflection.BindingFlags.SetProperty,
           Nothing, control, New Object() {True})
    End Sub

    Private Sub frmVodomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Использование Double Buffered Grid
        SetDoubleBuffered(grdTruba)
        SetDoubleBuffered(grdVod)

        'Используем TextFieldParser, такой способ не выдает ошибки при чтении данных из текстового файла, что дает возможность заполнить таблицу при наличии ошибочных данных в txt файле
#Region "Импорт из текстового файла водомеры"
        ' The new-row placeholder is turned off while filling so that RowCount - 1 points at the
        ' row just added. Otherwise Rows.Add inserts above the placeholder, and RowCount - 1 would
        ' address the placeholder instead.
        grdVod.Rows.Clear()
        grdVod.AllowUserToAddRows = False
        ' The path is built from the application directory and read in the system default ANSI
        ' encoding. A missing file throws here, outside the Try, so the exception leaves the Load
        ' handler.
        Using vodParser As Microsoft.VisualBasic.FileIO.TextFieldParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\Data\vodomer.txt", System.Text.Encoding.Default)
            vodParser.TextFieldType = FileIO.FieldType.Delimited
            vodParser.SetDelimiters(";")
            While Not vodParser.EndOfData
                Try
                    Dim row As String() = vodParser.ReadFields
                    X = 0
                    Dim s As String
                    For Each s In row

                        ' Case 0 starts a new row, and every later field goes into the cell at its
                        ' position in the line. Case 6 resets X to 0, and the increment below
                        ' makes it 1. With a 9-field line, fields 0 to 6 fill cells 0 to 6, field
                        ' 7 overwrites cell 1 and field 8 overwrites cell 2 of the same row. A
                        ' line with fewer than 7 fields leaves the remaining cells empty.
                        Select Case X

                            Case 0
                                grdVod.Rows.Add()
                                grdVod.Rows(grdVod.RowCount - 1).Cells(X).Value = s
                            Case 1
                                grdVod.Rows(grdVod.RowCount - 1).Cells(X).Value = s
                            Case 2
                                grdVod.Rows(grdVod.RowCount - 1).Cells(X).Value = s
                            Case 3
                                grdVod.Rows(grdVod.RowCount - 1).Cells(X).Value = s
                            Case 4
                                grdVod.Rows(grdVod.RowCount - 1).Cells(X).Value = s
                            Case 5
                                grdVod.Rows(grdVod.RowCount - 1).Cells(X).Value = s

                            Case 6

                                grdVod.Rows(grdVod.RowCount - 1).Cells(X).Value = s
                                X = 0
                        End Select
                        X = X + 1
                    Next
                Catch ex As FileIO.MalformedLineException
                    ' Only the malformed line is reported and skipped. Rows added from earlier
                    ' lines stay, and parsing continues with the next line.
                    MsgBox("Line " & ex.LineNumber &
                " is not valid and will be skipped.")
                End Try
            End While
        End Using
        ' Restored after loading, so both grids end with a placeholder row that later loops
        ' exclude through RowCount - 1.
        grdVod.AllowUserToAddRows = True
#End Region

#Region "Импорт из текстового файла трубы"
        grdTruba.Rows.Clear()
        grdTruba.AllowUserToAddRows = False
        Using vodParser As Microsoft.VisualBasic.FileIO.TextFieldParser = New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\Data\truba.txt", System.Text.Encoding.Default)
            vodParser.TextFieldType = FileIO.FieldType.Delimited
            vodParser.SetDelimiters(";")
            While Not vodParser.EndOfData
                Try
                    Dim row As String() = vodParser.ReadFields
                    X = 0
                    Dim s As String
                    For Each s In row

                        ' Same positional scheme as the vodomer import, but over 27 columns. Case
                        ' 26 resets X, so fields beyond the 27th wrap onto cell 1 onward of the
                        ' same row.
                        Select Case X

                            Case 0
                                grdTruba.Rows.Add()
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 1
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 2
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 3
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 4
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 5
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 6
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 7
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 8
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 9
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 10
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 11
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 12
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 13
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 14
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 15
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 16
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 17
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 18
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 19
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 20
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 21
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 22
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 23
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 24
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 25
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                            Case 26
                                grdTruba.Rows(grdTruba.RowCount - 1).Cells(X).Value = s
                                X = 0
                        End Select
                        X = X + 1
                    Next
                Catch ex As FileIO.MalformedLineException
                    MsgBox("Line " & ex.LineNumber &
                " is not valid and will be skipped.")
                End Try
            End While
        End Using
        grdTruba.AllowUserToAddRows = True
#End Region

    End Sub

    Private Sub txtVal_TextChanged(sender As Object, e As EventArgs) Handles txtVal.TextChanged, rbtnL.CheckedChanged, rbtnCh.CheckedChanged
        Try
            Dim k As Decimal
            ' Text that IsNumeric accepts is converted with CDec. Anything else falls back to Val,
            ' which reads a leading number, for example "12abc" gives 12 and "abc" gives 0.
            If IsNumeric(txtVal.Text) Then
                k = CDec(txtVal.Text)
            Else
                k = Val(txtVal.Text)
            End If
            ' With rbtnCh checked, the value is divided by 3.6, so 36 becomes 10.
            If rbtnCh.Checked Then k = k / 3.6
            X = 0
            ' Stops before the last row, which is the placeholder. Column 7 becomes k squared
            ' times column 6, formatted to two decimals. For example, k = 2 and column 6 holding
            ' "0.5" gives "2.00". String cell values are converted by late binding.
            Do While X <> grdVod.RowCount - 1
                grdVod.Rows(X).Cells(7).Value = FormatNumber(k * k * grdVod.Rows(X).Cells(6).Value, 2)
                X = X + 1
            Loop
            ' The first row is selected when its column 0 value is already at or above k.
            If grdTruba.RowCount > 1 AndAlso grdTruba.Rows(0).Cells(0).Value >= k Then grdTruba.CurrentCell = grdTruba.Rows(0).Cells(0)
            X = 1
            ' Scans rows 1 to RowCount - 2 and selects a row whose column 0 equals k, or the first
            ' value above k whose predecessor is below k. A later match overwrites an earlier one.
            ' With values 10, 15, 20 and k = 12, row 1 is selected.
            Do Until X = grdTruba.RowCount - 1
                If grdTruba.Rows(X - 1).Cells(0).Value < k And grdTruba.Rows(X).Cells(0).Value > k Then
                    grdTruba.CurrentCell = grdTruba.Rows(X).Cells(0)
                End If
                If grdTruba.Rows(X).Cells(0).Value = k Then grdTruba.CurrentCell = grdTruba.Rows(X).Cells(0)
                X = X + 1
            Loop
        Catch
        End Try
    End Sub

    Private Sub F_Vodomer_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Uses the default instance of F_Main to mark this form as the active one, storing its
        ' name in the radio button's Tag.
        F_Main.rbtnVodomer.Checked = True
        F_Main.rbtnVodomer.Tag = Me.Name
    End Sub

    Private Sub F_Vodomer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Undoes the marking made on activation, so F_Main no longer points at this form.
        F_Main.rbtnVodomer.Checked = False
        F_Main.rbtnVodomer.Tag = ""
    End Sub
End Class
End Namespace
