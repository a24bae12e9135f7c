' Drives the specification form: a grid whose rows hold a number in column 0 and, going by the
' copies from the catalogue grid grdData, a name, standard, unit, unit code, quantity and mass in
' columns 1 to 6. Rows come from typing, from double-clicking a grdData row, or from a
' semicolon-separated file read by Open_spec. Save_spec writes them back in the same layout, and
' both pass the path to UpdateRecentFiles, which keeps the list in My.Settings and rebuilds the
' F_Main Open menu through LoadRecentFiles. Quantity cells accept VBScript expressions: each is
' evaluated on leaving the cell, and the typed text stays in the cell Tag for the next edit. The
' class field X is a loop counter shared by many methods, and strText a shared text buffer, so
' neither holds a value between calls.
Imports MySql.Data.MySqlClient
Imports System.Globalization
Imports Microsoft.VisualBasic.FileIO.FileSystem

Namespace SpecPomosch
Partial Public Class F_Spec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loop counter shared by the numbering, move, save, load and import methods; each sets it
    ''' before use.
    ''' </summary>
    Dim X As Integer
    ''' <summary>
    ''' Declared without a type, so all three are Object: FirstValue takes the typed quantity text,
    ''' SecondValue the evaluated result, InputVal the InputBox reply.
    ''' </summary>
    Dim FirstValue, SecondValue, InputVal
    ''' <summary>
    ''' Text handed to F_Main.txtEdit each time the form is activated.
    ''' </summary>
    Public strData As String
    Private strText As String
    ''' <summary>
    ''' Path of the open specification; while it is empty, Save_spec asks for one.
    ''' </summary>
    Public FileName As String
    Private ReadOnly ImgDataBindingSource As New BindingSource
    Private ImgDataAdapter As MySqlDataAdapter
    Private ReadOnly Dy1DataBindingSource As New BindingSource
    Private Dy1DataAdapter As MySqlDataAdapter
    ''' <summary>
    ''' Upper bound on the recent-files list kept by UpdateRecentFiles.
    ''' </summary>
    Private Const MAX_RECENT_FILES As Integer = 15
    Private ReadOnly Dy2DataBindingSource As New BindingSource
    Private Dy2DataAdapter As MySqlDataAdapter
    ''' <summary>
    ''' Rebuilds the F_Main Open submenu from the stored list. If the setting holds no list, an
    ''' empty one is created first, so UpdateRecentFiles finds a collection afterwards. Each path
    ''' becomes a menu item whose text is the path itself, and RecentFileMenuItems_Click reads that
    ''' text back as the file name.
    ''' </summary>
    Public Sub LoadRecentFiles()
        Dim recentFiles = My.Settings.SpecRecentFiles

        If recentFiles Is Nothing Then
            My.Settings.SpecRecentFiles = New Specialized.StringCollection
            recentFiles = My.Settings.SpecRecentFiles
        End If

        F_Main.mnuOpen.DropDownItems.Clear()

        If recentFiles.Count > 0 Then
            F_Main.mnuOpen.DropDownItems.AddRange(
            (From filePath As String In recentFiles.Cast(Of String)() _
                                              Select New ToolStripMenuItem(filePath, Nothing, AddressOf RecentFileMenuItems_Click)).ToArray())
        End If
    End Sub
    ''' <summary>
    ''' Moves the path to the front, removing an earlier copy so it appears once, then drops entries
    ''' from index 15 on. Example: with 15 paths stored and a new one saved, the insert makes 16 and
    ''' the loop removes the sixteenth, the oldest. The title set here, with the path in
    ''' parentheses, replaces the one Save_spec and Open_spec set just before.
    ''' </summary>
    Private Sub UpdateRecentFiles(filePath As String)
        Dim recentFiles = My.Settings.SpecRecentFiles

        If recentFiles.Contains(filePath) Then recentFiles.Remove(filePath)
        recentFiles.Insert(0, filePath)

        While recentFiles.Count > MAX_RECENT_FILES
            recentFiles.RemoveAt(MAX_RECENT_FILES)
        End While

        LoadRecentFiles()
        Text = "Спецификация (" & FileName & ")"
    End Sub
    ''' <summary>
    ''' Open_spec(True) skips the file dialog and loads the FileName set here from the item text.
    ''' </summary>
    Private Sub RecentFileMenuItems_Click(sender As Object, e As EventArgs)
        Dim selectedMenuItem = DirectCast(sender, ToolStripMenuItem)

        FileName = selectedMenuItem.Text
        Open_spec(True)
        Text = "Спецификация (" & FileName & ")"
    End Sub
    ''' <summary>
    ''' Replaces Dy1DataAdapter with one for the given query on F_Main.connString. It attaches a
    ''' MySqlCommandBuilder so the adapter can derive insert, update and delete commands from that
    ''' query, then fills a new table and binds it. GetDataDy2 and GetDataImg repeat the pattern for
    ''' their own adapters and binding sources.
    ''' </summary>
    Private Sub GetDataDy1(ByVal selectCommand As String)
        Try
            Dy1DataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim condDy1DataAdapter As MySqlCommandBuilder
            condDy1DataAdapter = New MySqlCommandBuilder(Dy1DataAdapter)
            ' The invariant locale keeps string comparison in the table independent of the
            ' machine's regional settings.
            Dim table As New DataTable With {
                .Locale = CultureInfo.InvariantCulture
            }

            ' Заполняем DataTable
            Dy1DataAdapter.Fill(table)
            Dy1DataBindingSource.DataSource = table
        Catch e As OleDb.OleDbException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
    Private Sub GetDataDy2(ByVal selectCommand As String)
        Try
            Dy2DataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim condDy2DataAdapter As MySqlCommandBuilder
            condDy2DataAdapter = New MySqlCommandBuilder(Dy2DataAdapter)
            Dim table As New DataTable With {
                .Locale = CultureInfo.InvariantCulture
            }

            ' Заполняем DataTable
            Dy2DataAdapter.Fill(table)
            Dy2DataBindingSource.DataSource = table
        Catch e As OleDb.OleDbException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
    Private Sub GetDataImg(ByVal selectCommand As String)
        Try
            ImgDataAdapter = New MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim condImgDataAdapter As MySqlCommandBuilder
            condImgDataAdapter = New MySqlCommandBuilder(ImgDataAdapter)
            Dim table As New DataTable With {
                .Locale = CultureInfo.InvariantCulture
            }

            ' Заполняем DataTable
            ImgDataAdapter.Fill(table)
            ImgDataBindingSource.DataSource = table
        Catch e As OleDb.OleDbException
            MessageBox.Show(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' A unit edited in column 3 refreshes the unit code through KodES, and a quantity in column 5
    ''' is evaluated as an expression. Example: "=2,5*4" becomes "2.5*4", that text goes to the Tag,
    ''' and VBScript gives 10, which Val stores as the number 10. Every other column jumps to label
    ''' 1, which runs ChVl1 and resets the row font to regular.
    ''' </summary>
    Private Sub grdSpec_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdSpec.CellEndEdit
        If grdSpec.CurrentCell.ColumnIndex = 3 Then KodES()
        If grdSpec.CurrentCell.ColumnIndex <> 5 Then GoTo 1
        ' Val reads only a dot as the decimal separator, and a comma is not a decimal mark in a
        ' VBScript expression.
        grdSpec.CurrentCell.Value = Replace(grdSpec.CurrentCell.Value, ",", ".")
        If Strings.Left(grdSpec.CurrentCell.Value, 1) = "=" Then
            ' Replace removes every occurrence of the first character, so every "=" in the text
            ' goes, not only the leading one.
            grdSpec.CurrentCell.Value = grdSpec.CurrentCell.Value.Replace(Strings.Left(grdSpec.CurrentCell.Value, 1), "")
        End If
        Dim sc As Object
        sc = CreateObject("MSScriptControl.ScriptControl")
        sc.Language = "VBScript"
        FirstValue = grdSpec.CurrentCell.Value
        ' The typed text is kept in the Tag so CellBeginEdit can show the expression again instead
        ' of its result.
        grdSpec.CurrentCell.Tag = FirstValue
        ' The same cell is evaluated once per grid row. After the first pass its value is already
        ' a number, so later passes give the same result. If Eval fails, the loop stops and the
        ' cell keeps the typed text.
        For Each row As DataGridViewRow In grdSpec.Rows
            Try
                grdSpec.CurrentCell.Value = Val(sc.Eval(grdSpec.CurrentCell.Value))
                SecondValue = grdSpec.CurrentCell.Value
            Catch ex As Exception
                FirstValue = Nothing
                Exit For
            End Try
        Next
1: ChVl1(sender.CurrentCell)
        ' In this code row fonts are set only by the two edit handlers, each with a new Font, so
        ' the replaced font is disposed once the row no longer uses it.
        Dim oldFont As Font = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).DefaultCellStyle.Font
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).DefaultCellStyle.Font = New Font(Font, FontStyle.Regular)
        If oldFont IsNot Nothing Then oldFont.Dispose()
    End Sub
    ''' <summary>
    ''' Before a quantity is edited, a Tag longer than two characters brings back the typed
    ''' expression. Example: after "2*5" was evaluated to 10, the cell shows "2*5" again. The row
    ''' turns bold while edited and goes back to regular in CellEndEdit.
    ''' </summary>
    Private Sub grdSpec_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles grdSpec.CellBeginEdit
        If grdSpec.CurrentCell.ColumnIndex = 5 Then
            If Len(grdSpec.CurrentCell.Tag) > 2 Then
                grdSpec.CurrentCell.Value = grdSpec.CurrentCell.Tag
            Else
                ' The number is edited as text, as typed values are kept: Mono parses a typed value
                ' to the type of the cell's value, and a Double refused "2,5" or a formula.
                grdSpec.CurrentCell.Value = grdSpec.CurrentCell.Value & ""
            End If
        End If
        ChVl(sender.Item(e.ColumnIndex, e.RowIndex))
        Dim oldFont As Font = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).DefaultCellStyle.Font
        grdSpec.Rows(grdSpec.CurrentCell.RowIndex).DefaultCellStyle.Font = New Font(Font, FontStyle.Bold)
        If oldFont IsNot Nothing Then oldFont.Dispose()
    End Sub
    ''' <summary>
    ''' Fills column 4 of the current row with the code for the unit text in column 3. Only the six
    ''' listed spellings match, trailing dots included, so "шт" without the dot, or any other unit,
    ''' leaves column 4 unchanged.
    ''' </summary>
    Private Sub KodES()
        Dim un As Object
        un = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value
        Select Case un
            Case "м."
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "ОО6"
            Case "м2"
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "О55"
            Case "м3"
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "113"
            Case "кг"
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "166"
            Case "шт."
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "796"
            Case "компл."
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(4).Value = "839"
        End Select
    End Sub
    Private Sub grdSpec_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles grdSpec.Resize
        ' The fractions add up to 0.96 of the width minus 50 px; at 1000 px the widths are 50,
        ' 500, 160, 50, 50, 50 and 50. A narrower grid gives no column less than its MinimumWidth.
        grdSpec.Columns(0).Width = Math.Max(CInt(grdSpec.Width * 0.05), grdSpec.Columns(0).MinimumWidth)
        grdSpec.Columns(1).Width = Math.Max(CInt((grdSpec.Width * 0.55) - 50), grdSpec.Columns(1).MinimumWidth)
        grdSpec.Columns(2).Width = Math.Max(CInt(grdSpec.Width * 0.16), grdSpec.Columns(2).MinimumWidth)
        grdSpec.Columns(3).Width = Math.Max(CInt(grdSpec.Width * 0.05), grdSpec.Columns(3).MinimumWidth)
        grdSpec.Columns(4).Width = Math.Max(CInt(grdSpec.Width * 0.05), grdSpec.Columns(4).MinimumWidth)
        grdSpec.Columns(5).Width = Math.Max(CInt(grdSpec.Width * 0.05), grdSpec.Columns(5).MinimumWidth)
        grdSpec.Columns(6).Width = Math.Max(CInt(grdSpec.Width * 0.05), grdSpec.Columns(6).MinimumWidth)
    End Sub
    ''' <summary>
    ''' Copies the double-clicked catalogue row into the current spec row: grdData cells 2, 3, 5 and
    ''' 4 go to spec columns 1, 2, 3 and 6. A filled name asks before replacing, and a blank one is
    ''' filled directly; an empty cell compares equal to "". After either branch, even when the
    ''' replace was declined, a blank quantity becomes "0", the unit code is set and the cursor
    ''' moves one row down.
    ''' </summary>
    Private Sub grdData_CellContentDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdData.CellDoubleClick
        Try
            If grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(1).Value <> "" Then
                If MsgBox("Заменить?", vbQuestion + vbYesNo, "В ячейке есть данные.") = vbYes Then
                    grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(1).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value
                    grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(2).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value
                    grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value
                    grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(6).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value
                End If
            Else
                ' On the last row, which is the new-row placeholder while AllowUserToAddRows is
                ' on, a real row is inserted at its index. The placeholder moves down together
                ' with the current cell, so the cell is moved back up onto the inserted row before
                ' it is filled.
                If grdSpec.CurrentCell.RowIndex = grdSpec.RowCount - 1 Then
                    grdSpec.Rows().Insert(grdSpec.CurrentCell.RowIndex)
                    grdSpec.CurrentCell = grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(grdSpec.CurrentCell.ColumnIndex)
                End If
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(1).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(2).Value
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(2).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(3).Value
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(5).Value
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(6).Value = grdData.Rows(grdData.CurrentCell.RowIndex).Cells(4).Value
            End If
            If grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(5).Value = "" Then
                grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(5).Value = "0"
            End If
            KodES()
            ' At the bottom of the grid there is no next row, and the empty Catch swallows the
            ' resulting exception.
            grdSpec.CurrentCell = grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(grdSpec.CurrentCell.ColumnIndex)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every selection change refreshes the move-up and move-down items. The size boxes are filled
    ''' only when a name cell in column 1 is selected; selecting another column leaves them as they
    ''' were.
    ''' </summary>
    Private Sub grdSpec_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdSpec.SelectionChanged
        rbtnVisible()
        Try
            If grdSpec.CurrentCell.ColumnIndex <> 1 Then Exit Sub
            ' A name must contain "мм " exactly once, followed by "AхB-CхD". For "...мм
            ' 57х3-45х2.5" the boxes get 57, 3, 45 and 2.5. A missing part throws, and the Catch
            ' clears the boxes.
            Dim name() As String = Split(grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(1).Value, "мм ")
            If name.Count = 2 Then
                Dim pnm() As String = Split(name(1), "-")
                Dim mt1 As String = (pnm(0))
                ' Both the Cyrillic and the Latin letter work as the size separator, because the
                ' Cyrillic one is turned into the Latin one before splitting.
                mt1 = Replace(mt1, "х", "x")
                Dim mt2 As String = (pnm(1))
                mt2 = Replace(mt2, "х", "x")
                Dim mtr1() As String = Split(mt1, "x")
                txtDy1.Text = mtr1(0)
                txtDy2.Text = mtr1(1)
                Dim mtr2() As String = Split(mt2, "x")
                txtd1.Text = mtr2(0)
                txtd2.Text = mtr2(1)
            Else
                Clear_Sizes()
            End If
        Catch ex As Exception
            Clear_Sizes()
        End Try
    End Sub

    ''' <summary>
    ''' Empties the four size boxes and also txtV1 and txtV2, which the name parsing never fills.
    ''' </summary>
    Private Sub Clear_Sizes()
        txtDy1.Text = ""
        txtDy2.Text = ""
        txtd1.Text = ""
        txtd2.Text = ""
        txtV1.Text = ""
        txtV2.Text = ""
    End Sub
    ''' <summary>
    ''' Hands strData to F_Main and marks rbtnSpec with this form's Name; FormClosing undoes both
    ''' marks.
    ''' </summary>
    Private Sub frmSpec_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        F_Main.txtEdit = strData
        F_Main.rbtnSpec.Checked = True
        F_Main.rbtnSpec.Tag = Name
    End Sub
    Private Sub F_Spec_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnSpec.Checked = False
        F_Main.rbtnSpec.Tag = ""
    End Sub
    ''' <summary>
    ''' Inserting at the current index puts the empty row above the current one. Nomer_Stroki is
    ''' then called for every index from 0 up to, but not including, the last row.
    ''' </summary>
    Private Sub contInsU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contInsU.Click
        If grdSpec.SelectedCells.Count > 0 Then
            grdSpec.Rows().Insert(grdSpec.CurrentCell.RowIndex)
            X = 0
            Do
                If X = grdSpec.RowCount - 1 Then Exit Do
                Nomer_Stroki(X)
                X = X + 1
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Same as contInsU_Click, except that the empty row goes below the current row.
    ''' </summary>
    Private Sub contInsL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contInsL.Click
        If grdSpec.SelectedCells.Count > 0 Then
            grdSpec.Rows().Insert(grdSpec.CurrentCell.RowIndex + 1)
            X = 0
            Do
                If X = grdSpec.RowCount - 1 Then Exit Do
                Nomer_Stroki(X)
                X = X + 1
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Continues the numbering from the current row: each later row except the last gets the number
    ''' above it plus one. Example: "3" in the current row gives 4, 5 and 6 below, because the
    ''' addition converts the text to a number. A non-numeric entry throws, and the message is shown
    ''' with its HResult.
    ''' </summary>
    Private Sub conANom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conANom.Click
        Try
            If grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(0).Value <> "" Then
                X = grdSpec.CurrentCell.RowIndex + 1
                Do
                    If X = grdSpec.RowCount - 1 Then Exit Do
                    grdSpec.Rows(X).Cells(0).Value = grdSpec.Rows(X - 1).Cells(0).Value + 1
                    X = X + 1
                Loop
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.HResult)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the requested count of empty rows at the current row, or at the top when nothing is
    ''' selected, then renumbers. A cancelled or non-numeric reply adds nothing. The count is
    ''' decremented from the reply itself, so "2.5" adds three rows, for 2.5, 1.5 and 0.5, which are
    ''' all above zero.
    ''' </summary>
    Private Sub conMass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles conMass.Click
        InputVal = InputBox("Укажите количество строк.", "Добавить строки")
        If IsNumeric(InputVal) Then
            Do While InputVal > 0
                If grdSpec.SelectedCells.Count = 0 Then
                    grdSpec.Rows().Insert(0)
                Else
                    grdSpec.Rows().Insert(grdSpec.CurrentCell.RowIndex)
                End If
                InputVal = InputVal - 1
            Loop
            X = 0
            Do
                If X = grdSpec.RowCount - 1 Then Exit Do
                Nomer_Stroki(X)
                X = X + 1
            Loop
        End If
        InputVal = Nothing
    End Sub
    ''' <summary>
    ''' Swaps the values and Tags of columns 1 onward with the row above, so the content moves while
    ''' the column 0 numbering stays in place; the Tag travels with its quantity. Values pass
    ''' through the String field strText, so a numeric cell comes back as its text. The current cell
    ''' follows the content up, and rbtnVisible disables this item on the first row.
    ''' </summary>
    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles conUp.Click
        X = 1
        strText = ""
        Do
            If X = grdSpec.ColumnCount Then Exit Do
            strText = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Value
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Value = grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(X).Value
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(X).Value = strText
            Dim tagValue As Object = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Tag
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Tag = grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(X).Tag
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(X).Tag = tagValue
            X = X + 1
        Loop
        grdSpec.CurrentCell = grdSpec.Rows(grdSpec.CurrentCell.RowIndex - 1).Cells(grdSpec.CurrentCell.ColumnIndex)
        rbtnVisible()
    End Sub
    ''' <summary>
    ''' Mirror of btnUp_Click using the row below; rbtnVisible disables it on the last row.
    ''' </summary>
    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles conDown.Click
        X = 1
        strText = ""
        Do
            If X = grdSpec.ColumnCount Then Exit Do
            strText = grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(X).Value
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(X).Value = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Value
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Value = strText
            Dim tagValue As Object = grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(X).Tag
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(X).Tag = grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Tag
            grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(X).Tag = tagValue
            X = X + 1
        Loop
        grdSpec.CurrentCell = grdSpec.Rows(grdSpec.CurrentCell.RowIndex + 1).Cells(grdSpec.CurrentCell.ColumnIndex)
        rbtnVisible()
    End Sub
    ''' <summary>
    ''' Enables conUp except on the first row and conDown except on the last. With no current cell
    ''' the exception is ignored and both items keep their state.
    ''' </summary>
    Private Sub rbtnVisible()
        Try
            If grdSpec.CurrentCell.RowIndex = 0 Then
                conUp.Enabled = False
            Else
                conUp.Enabled = True
            End If
            If grdSpec.CurrentCell.RowIndex = grdSpec.RowCount - 1 Then
                conDown.Enabled = False
            Else
                conDown.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When FileName is empty, asks for a path, and a cancelled dialog leaves it empty so nothing
    ''' is written. Each row becomes one line of seven ";"-separated fields in the layout Open_spec
    ''' reads. The file is overwritten in Encoding.Default, the encoding Open_spec reads with.
    ''' </summary>
    Public Sub Save_spec()
        If FileName = "" Then
            Dim saveFileDialog As New SaveFileDialog
            saveFileDialog.Filter = "Табличные данные (*.csv)|*.csv"
            If saveFileDialog.ShowDialog(Me) = DialogResult.OK Then
                FileName = saveFileDialog.FileName
                Text = "Спецификация - " & FileName
            End If
        End If
        If FileName <> "" Then
            X = 0
            strText = ""
            Do
                ' While AllowUserToAddRows is on, the last row is the new-row placeholder, so it
                ' is left out.
                If X = grdSpec.RowCount - 1 Then Exit Do
                strText = strText & grdSpec.Rows(X).Cells(0).Value
                ' The name follows "; " with a space, as in "1; Pipe;...". TextFieldParser trims
                ' surrounding white space by default, so Open_spec reads the name back without the
                ' space.
                strText = strText & "; " & grdSpec.Rows(X).Cells(1).Value
                strText = strText & ";" & grdSpec.Rows(X).Cells(2).Value
                strText = strText & ";" & grdSpec.Rows(X).Cells(3).Value
                strText = strText & ";" & grdSpec.Rows(X).Cells(4).Value
                strText = strText & ";" & grdSpec.Rows(X).Cells(5).Value
                strText = strText & ";" & grdSpec.Rows(X).Cells(6).Value & vbNewLine
                X = X + 1
            Loop
            My.Computer.FileSystem.WriteAllText(FileName, strText, False, System.Text.Encoding.Default)
            strText = ""
            UpdateRecentFiles(FileName)
        End If
    End Sub
    ''' <summary>
    ''' With DB True the dialog is skipped and FileName must already hold the path, as
    ''' RecentFileMenuItems_Click sets it; otherwise a cancelled dialog leaves the grid untouched.
    ''' </summary>
    Public Sub Open_spec(ByVal DB As Boolean)
        If DB Then
        Else
            Dim openFileDialog1 As New OpenFileDialog
            openFileDialog1.Filter = "Табличные данные (*.csv)|*.csv"
            If openFileDialog1.ShowDialog(Me) = DialogResult.OK Then
                FileName = openFileDialog1.FileName
                Text = "Спецификация - " & FileName
            Else
                Exit Sub
            End If
        End If
        grdSpec.Rows.Clear()
        ' With new-row entry off, Clear removes every row, and the loop repeats until none is left
        ' so filling starts at row 0.
        grdSpec.AllowUserToAddRows = False
        Do While grdSpec.RowCount <> 0
            grdSpec.Rows.Clear()
        Loop
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName, System.Text.Encoding.Default)
            MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            MyReader.SetDelimiters(";")
            Dim currentRow As String()
            While Not MyReader.EndOfData
                Try
                    currentRow = MyReader.ReadFields()
                    X = 0
                    ' Field 0 starts a new row, and fields 0 to 6 go to the matching columns.
                    ' After field 6 the counter restarts at 1, so in a line of more than seven
                    ' fields the eighth overwrites column 1 of the same row. A shorter line fills
                    ' only its leading columns.
                    For Each currentField As String In currentRow
                        Select Case X
                            Case 0
                                grdSpec.Rows.Add()
                                grdSpec.Rows(grdSpec.RowCount - 1).Cells(X).Value = currentField
                            Case 1
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = currentField
                            Case 2
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = currentField
                            Case 3
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = currentField
                            Case 4
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = currentField
                            Case 5
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = currentField
                            Case 6
                                grdSpec.Rows.Item(grdSpec.RowCount - 1).Cells(X).Value = currentField
                                X = 0
                        End Select
                        X = X + 1
                        ' DoEvents lets the form repaint during a long load.
                        Application.DoEvents()
                    Next currentField
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' A line the parser cannot split is reported and skipped; rows already read
                    ' stay.
                    MsgBox("Line " & ex.LineNumber & " is not valid and will be skipped.")
                End Try
            End While
        End Using
        ' Restores the placeholder row that Save_spec and the row handlers treat as the last.
        grdSpec.AllowUserToAddRows = True
        DB = False
        UpdateRecentFiles(FileName)
    End Sub
    ''' <summary>
    ''' DoubleBuffered is protected on Control, so it is set through reflection with NonPublic
    ''' binding. This turns on buffered painting for whatever control is passed in, which reduces
    ''' flicker when it redraws.
    ''' </summary>
    Public Shared Sub SetDoubleBuffered(control As Control)
        ' Используем рефлексию
        GetType(Control).InvokeMember(
          "DoubleBuffered",
          Reflection.BindingFlags.SetProperty Or
          Reflection.BindingFlags.Instance Or
          Reflection.BindingFlags.NonPublic,
          Nothing,
          control,
          New Object() {True})
    End Sub
    ''' <summary>
    ''' Saves F_Spec_Data's rows (abbreviation, name, ГОСТ, mass, unit) to Data.csv in My
    ''' Documents, the file its Load reads, and adds them to the catalogue as spec columns 1 to 5.
    ''' </summary>
    Public Sub DataImport()
        ' The file is rebuilt from the grid on each call and then read back, so the table receives
        ' exactly what was written.
        Dim fname As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Data.csv"
        strText = ""
        For Each row As DataGridViewRow In F_Spec_Data.grdEdit.Rows
            ' The new-row placeholder is skipped, and each row's cell values are joined with ";"
            ' without quoting.
            If Not row.IsNewRow Then strText = strText & String.Join(";", From c As DataGridViewCell In row.Cells Select CStr(c.Value)) & vbNewLine
        Next
        My.Computer.FileSystem.WriteAllText(fname, strText, False, System.Text.Encoding.Default)
        strText = ""
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(fname, System.Text.Encoding.Default)
            MyReader.SetDelimiters(";")
            While Not MyReader.EndOfData
                Dim fields As String() = MyReader.ReadFields()
                Dim row As DataRow = CType(DataBindingSource.DataSource, DataTable).NewRow()
                ' The first five fields fill table columns 1 to 5. Field 3 becomes a number after
                ' commas turn into dots, so "1,25" gives 1.25 and a blank gives 0. Extra fields
                ' are ignored, and missing ones leave their columns at the table defaults. The
                ' loop reuses the class counter X.
                For X = 0 To Math.Min(fields.Length, 5) - 1
                    row(X + 1) = If(X = 3, Val(Replace(fields(X), ",", ".")), fields(X))
                Next
                ' Without a picture (img 0), so lblImgSpec still gives a valid Image query.
                row("img") = 0
                ' Rows are only added to the in-memory table; nothing in this method sends them to
                ' the database.
                CType(DataBindingSource.DataSource, DataTable).Rows.Add(row)
            End While
        End Using
    End Sub
End Class
End Namespace
