' Saves and reloads a calculation table shown on this form, and keeps a per-cell undo/redo history
' for its grids. Save_balance writes the header fields and every grdVoda row as one value per line
' to a .csv file, plus one grdK column to a .pat file. Open_balance reads that .csv back by line
' position, puts chosen positions into the same controls and grid cells, then calls Rashod_Vody.
' F_Main.Rows_Save is the line counter in both directions. ChVl and ChVl1 bracket a cell edit and
' push the old value onto stac1, while Undo_Spec and Redo_Spec move entries between stac1 and
' stac2.
Imports System.Text
Imports System.Globalization
Imports Microsoft.VisualBasic.FileIO

Namespace SpecPomosch
Partial Public Class F_NVK_Nagruzki
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selects the first case-insensitive match of strExport in txtExport. InStr counts from 1, so
    ''' the result is shifted to the 0-based start that Select expects. For example, "def" in
    ''' "abcDef" gives InStr 4, which selects from index 3 for 3 characters.
    ''' </summary>
    Private Sub FindExp(strExport As String)
        Dim StartPosition As Integer
        Dim LastPosition As Integer
        StartPosition = InStr(txtExport.Text, strExport, vbTextCompare)
        LastPosition = Len(strExport)
        txtExport.Focus()
        txtExport.Select(StartPosition - 1, LastPosition)
    End Sub
    Friend Shared Function UnicodeStringToRtfText(ByVal str As String) As String
        Dim arr() As Char = str.ToCharArray()
        Dim tmp, rtf As String
        rtf = ""
        For Each ch As String In arr
            If AscW(ch) > 122 Then
                rtf = rtf & "\u" & AscW(ch) & "?"
            Else
                tmp = ch
                rtf = rtf & tmp
            End If
        Next
        Return rtf
    End Function
    Private Sub tsEdit_Click(sender As Object, e As EventArgs) Handles tsEdit.Click
        ' Opens F_NVK_Data modally, so this form waits until that dialog closes.
        F_NVK_Data.ShowDialog()
    End Sub
    Public Sub Save_balance()
        Dim SFD_Save As New SaveFileDialog
        ' The save dialog appears only while FileName is empty; after that, every save silently
        ' overwrites the same file.
        If FileName = "" Then
            SFD_Save.Filter = "Расчётная таблица (*.csv)|*.csv"
            If SFD_Save.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then FileName = SFD_Save.FileName
        End If

        If FileName = "" Then Exit Sub
        ' The file layout is positional: eight header lines, then eleven lines for each grdVoda
        ' row. Open_balance depends on exactly this order.
        strText = tsGod.Text + vbCrLf
        strText = strText + tsNaimen.Text + vbCrLf
        strText = strText + numChel.Text + vbCrLf
        strText = strText + numKolodec.Text + vbCrLf
        strText = strText + numAmax.Text + vbCrLf
        strText = strText + numAmin.Text + vbCrLf
        strText = strText + numBmax.Text + vbCrLf
        strText = strText + numBmin.Text + vbCrLf

        ' Rows_Save on F_Main is reused as the row counter, so it is left equal to
        ' grdVoda.RowCount afterwards.
        F_Main.Rows_Save = 0
        Do While grdVoda.RowCount <> F_Main.Rows_Save
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(1).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(2).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(3).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(4).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(5).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(6).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(7).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(8).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(9).Value & vbCrLf
            strText = strText & grdVoda.Rows(F_Main.Rows_Save).Cells(10).Value & vbCrLf
            ' Column 11 is written as the literal text True or False. Any value that is not True,
            ' including an empty cell, is saved as "False".
            If grdVoda.Rows(F_Main.Rows_Save).Cells(11).Value = True Then
                strText = strText + "True" & vbCrLf
            Else
                strText = strText + "False" & vbCrLf
            End If
            F_Main.Rows_Save = F_Main.Rows_Save + 1
        Loop
        ' The last three characters of FileName are replaced by "csv", so "calc.csv" stays
        ' "calc.csv". The same rule gives the .pat file below its name. The system default ANSI
        ' encoding is used here and also when reading the file back.
        My.Computer.FileSystem.WriteAllText(Mid(FileName, 1, Len(FileName) - 3) + "csv", strText, False, System.Text.Encoding.Default)

        strText = ""
        ' The column saved to the .pat file is whichever grdK column holds the current cell when
        ' saving.
        Y = grdK.CurrentCell.ColumnIndex
        X = 1
        ' Each value is divided by 100 and turned into text under the current culture. For
        ' example, 45 is written as 0.45, or as 0,45 under a comma culture. Row 0 is written
        ' first, then rows 1 up to but not including the last grid row.
        strText = strText & grdK.Rows(0).Cells(Y).Value / 100 & vbCrLf
        Do Until X = (grdK.RowCount - 1)
            strText = strText & grdK.Rows(X).Cells(Y).Value / 100 & vbCrLf
            X = X + 1
        Loop
        My.Computer.FileSystem.WriteAllText(Mid(FileName, 1, Len(FileName) - 3) + "pat", strText, False, System.Text.Encoding.Default)

    End Sub
    Public Sub Open_balance(DB As Boolean)
        ' When DB is True, no dialog is shown, and the file already named in FileName is read.
        If DB = True Then

        Else
            Dim SFD_Save As New OpenFileDialog
            SFD_Save.Filter = "Расчётная таблица (*.csv)|*.csv"
            If SFD_Save.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            FileName = SFD_Save.FileName
        End If


        F_Main.Rows_Save = 0
        Using Reader As New TextFieldParser(FileName, System.Text.Encoding.Default)
            Reader.TextFieldType = FieldType.Delimited
            Reader.SetDelimiters(";")
            Dim currentRow As String()
            Dim culture As CultureInfo = CultureInfo.CurrentCulture
            Dim separator As String = culture.NumberFormat.NumberDecimalSeparator
            ' Start_Edit is set before any control is filled and is not reset in this method.
            Start_Edit = True
            While Not Reader.EndOfData
                Try
                    ' One value a line, as Save_balance writes them: ReadLine keeps the blank lines
                    ' of empty cells, which give no field but still count, so each line is its slot.
                    currentRow = Reader.ReadLine().Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
                    Dim currentField As String
                    ' Every field on a line is applied to the same slot. If a line holds several
                    ' ';'-separated fields, the last one is the value that remains.
                    For Each currentField In currentRow
                        ' Decimal marks are switched to match the current culture before parsing.
                        ' Under a comma culture "1.5" becomes "1,5"; otherwise "1,5" becomes
                        ' "1.5". The year and name text fields on the first two lines are not converted.
                        If F_Main.Rows_Save > 1 Then
                            If separator = "," Then currentField = Replace(currentField, ".", ",",, ,0) Else currentField = Replace(currentField, ",", ".",, ,0)
                        End If
                        ' Slot n maps back to Save_balance's layout. Slots 0–7 are the header, and
                        ' grid row r, cell c is at slot 8 + 11r + (c − 1). For example, slot 45 is
                        ' 45 − 8 = 37, which is row 3 (33) plus 4, so cell 5. Only the slots
                        ' listed here are restored; other cells keep their current values.
                        Select Case F_Main.Rows_Save
                            Case 0
                                tsGod.Text = currentField
                            Case 1
                                tsNaimen.Text = currentField
                            Case 2
                                ' A string is assigned to a numeric Value and converted. Text that
                                ' does not convert throws, and the Catch below reports it.
                                numChel.Value = currentField
                            Case 3
                                numKolodec.Value = currentField
                            Case 4
                                numAmax.Text = currentField
                            Case 5
                                numAmin.Text = currentField
                            Case 6
                                numBmax.Text = currentField
                            Case 7
                                numBmin.Text = currentField
                            Case 8
                                grdVoda.Rows(0).Cells(1).Value = currentField
                            Case 11
                                grdVoda.Rows(0).Cells(4).Value = currentField
                            Case 14
                                grdVoda.Rows(0).Cells(7).Value = currentField
                            Case 16
                                grdVoda.Rows(0).Cells(9).Value = currentField
                            Case 17
                                grdVoda.Rows(0).Cells(10).Value = currentField
                            Case 18
                                grdVoda.Rows(0).Cells(11).Value = currentField
                            Case 20
                                grdVoda.Rows(1).Cells(2).Value = currentField
                            Case 21
                                grdVoda.Rows(1).Cells(3).Value = currentField
                            Case 22
                                grdVoda.Rows(1).Cells(4).Value = currentField
                            Case 23
                                grdVoda.Rows(1).Cells(5).Value = currentField
                            Case 24
                                grdVoda.Rows(1).Cells(6).Value = currentField
                            Case 25
                                grdVoda.Rows(1).Cells(7).Value = currentField
                            Case 26
                                grdVoda.Rows(1).Cells(8).Value = currentField
                            Case 29
                                grdVoda.Rows(1).Cells(11).Value = currentField
                            Case 31
                                grdVoda.Rows(2).Cells(2).Value = currentField
                            Case 32
                                grdVoda.Rows(2).Cells(3).Value = currentField
                            Case 33
                                grdVoda.Rows(2).Cells(4).Value = currentField
                            Case 34
                                grdVoda.Rows(2).Cells(5).Value = currentField
                            Case 35
                                grdVoda.Rows(2).Cells(6).Value = currentField
                            Case 36
                                grdVoda.Rows(2).Cells(7).Value = currentField
                            Case 37
                                grdVoda.Rows(2).Cells(8).Value = currentField
                            Case 40
                                grdVoda.Rows(2).Cells(11).Value = currentField
                            Case 42
                                grdVoda.Rows(3).Cells(2).Value = currentField
                            Case 44
                                grdVoda.Rows(3).Cells(4).Value = currentField
                            Case 45
                                grdVoda.Rows(3).Cells(5).Value = currentField
                            Case 47
                                grdVoda.Rows(3).Cells(7).Value = currentField
                            Case 48
                                grdVoda.Rows(3).Cells(8).Value = currentField
                            Case 51
                                grdVoda.Rows(3).Cells(11).Value = currentField
                            Case 53
                                grdVoda.Rows(4).Cells(2).Value = currentField
                            Case 55
                                grdVoda.Rows(4).Cells(4).Value = currentField
                            Case 56
                                grdVoda.Rows(4).Cells(5).Value = currentField
                            Case 58
                                grdVoda.Rows(4).Cells(7).Value = currentField
                            Case 59
                                grdVoda.Rows(4).Cells(8).Value = currentField
                            Case 62
                                grdVoda.Rows(4).Cells(11).Value = currentField
                            Case 64
                                grdVoda.Rows(5).Cells(2).Value = currentField
                            Case 66
                                grdVoda.Rows(5).Cells(4).Value = currentField
                            Case 67
                                grdVoda.Rows(5).Cells(5).Value = currentField
                            Case 69
                                grdVoda.Rows(5).Cells(7).Value = currentField
                            Case 70
                                grdVoda.Rows(5).Cells(8).Value = currentField
                            Case 73
                                grdVoda.Rows(5).Cells(11).Value = currentField
                            Case 76
                                grdVoda.Rows(6).Cells(3).Value = currentField
                            Case 78
                                grdVoda.Rows(6).Cells(5).Value = currentField
                            Case 79
                                grdVoda.Rows(6).Cells(6).Value = currentField
                            Case 81
                                grdVoda.Rows(6).Cells(8).Value = currentField
                            Case 84
                                grdVoda.Rows(6).Cells(11).Value = currentField
                            Case 86
                                grdVoda.Rows(7).Cells(2).Value = currentField
                            Case 89
                                grdVoda.Rows(7).Cells(5).Value = currentField
                            Case 92
                                grdVoda.Rows(7).Cells(8).Value = currentField
                            Case 95
                                grdVoda.Rows(7).Cells(11).Value = currentField
                            Case 98
                                grdVoda.Rows(8).Cells(3).Value = currentField
                            Case 100
                                grdVoda.Rows(8).Cells(5).Value = currentField
                            Case 101
                                grdVoda.Rows(8).Cells(6).Value = currentField
                            Case 103
                                grdVoda.Rows(8).Cells(8).Value = currentField
                            Case 106
                                grdVoda.Rows(8).Cells(11).Value = currentField
                        End Select
                    Next currentField
                    F_Main.Rows_Save = F_Main.Rows_Save + 1
                Catch ex As Exception
                    ' After a failed line the counter is still advanced, so the next line keeps
                    ' its own slot.
                    MsgBox(ex.Message & vbNewLine & "Main " & F_Main.Rows_Save & vbNewLine & "X " & X)
                    F_Main.Rows_Save = F_Main.Rows_Save + 1
                End Try
            End While
        End Using
        ' Rashod_Vody runs once, after every loaded value has been placed.
        Rashod_Vody()
        DB = False
    End Sub

    Private Sub F_NVK_Nagruzki_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Keeps the matching radio button on F_Main in step with this form. While the form is
        ' open, the button's Tag holds the form's name, and closing the form clears it.
        F_Main.rbtnNVK_Nagruzki.Checked = True
        F_Main.rbtnNVK_Nagruzki.Tag = Me.Name
    End Sub
    Private Sub F_NVK_Nagruzki_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnNVK_Nagruzki.Checked = False
        F_Main.rbtnNVK_Nagruzki.Tag = ""
    End Sub
    ''' <summary>
    ''' Re-applies the newest undone change. First it pushes the cell's current value onto stac1 in
    ''' the same key layout, so Undo_Spec can reverse the redo.
    ''' </summary>
    Public Sub Redo_Spec()

        If stac2.Count > 0 Then
            Dim objkey = stac2.Pop

            ' The key has the form grid-name^row^column^value. Controls.Find searches nested
            ' containers too, so a grid inside a panel is still found.
            Dim obj As DataGridView = Me.Controls.Find(objkey.Split("^").First, True).FirstOrDefault
            Dim col = objkey.Split("^").Skip(1).Take(2)
            ' Despite their names, colm receives the row index and rowd receives the column index.
            ' The DataGridView indexer takes column first, so obj(rowd, colm) still addresses the
            ' recorded cell. The re-pushed key keeps the row-then-column order.
            Dim colm As Integer = col.FirstOrDefault
            Dim rowd As Integer = col.LastOrDefault
            stac1.Push(obj.Name & "^" & colm & "^" & rowd & "^" & obj(rowd, colm).Value)

            obj(rowd, colm).Value = objkey.Split("^").Last
        End If

    End Sub

    ''' <summary>
    ''' Restores the value held in the newest stac1 entry. First it pushes the cell's current value
    ''' onto stac2, so Redo_Spec can bring the change back.
    ''' </summary>
    Public Sub Undo_Spec()

        If stac1.Count > 0 Then
            Dim objkey = stac1.Pop

            Dim obj As DataGridView = Me.Controls.Find(objkey.Split("^").First, True).FirstOrDefault
            Dim col = objkey.Split("^").Skip(1).Take(2)
            Dim colm As Integer = col.FirstOrDefault
            Dim rowd As Integer = col.LastOrDefault
            stac2.Push(obj.Name & "^" & colm & "^" & rowd & "^" & obj(rowd, colm).Value)

            obj(rowd, colm).Value = objkey.Split("^").Last
        End If

    End Sub


    ''' <summary>
    ''' Called before an edit: it keeps the cell's old value in txtUR, which ChVl1 compares against
    ''' afterwards.
    ''' </summary>
    Public Sub ChVl(str As DataGridViewCell)
        txtUR.Text = str.Value
    End Sub
    Public Sub ChVl1(str As DataGridViewCell)
        ' The nested If returns the same value on both branches, so the only change here is that
        ' an empty cell (Nothing) is given the text "Пусто".
        str.Value = If(str.Value <> Nothing, If(txtUR.Text = str.Value, txtUR.Text, str.Value), "Пусто")

        ' Only a real change is recorded, and it holds the previous value. Recording clears
        ' stac2.
        If txtUR.Text <> str.Value Then
            stac1.Push(str.DataGridView.Name & "^" & str.RowIndex & "^" & str.ColumnIndex & "^" & txtUR.Text)
            stac2.Clear()
        End If

        ' txtUR is cleared so the next ChVl call starts from an empty holder.
        txtUR.Text = Nothing
    End Sub
    Private Sub grdVoda_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grdVoda.DataError
        ' Handling this event replaces the grid's default error dialog for cell values the grid
        ' cannot accept, such as text loaded by Open_balance.
        e.Cancel = True
    End Sub
End Class
End Namespace
