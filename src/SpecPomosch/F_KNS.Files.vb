' Manages the KNS form's setup and its .kns files. On load it fills the fixed lookup grids and the
' grdNapor input grid, then creates the first variant column in grdSave. Save_KNS copies the
' form's inputs into the selected variant column of grdSave and writes that grid to a file.
' Open_KNS loads a file back into grdSave and rebuilds the variant list from its column headers.
' Both end in UpdateRecentFiles, which keeps a most-recent-first list of paths in My.Settings and
' rebuilds F_Main's open menu through LoadRecentFiles. The code relies on cmbVar's item index
' matching grdSave's column index.
Imports System.Math
Namespace SpecPomosch
Partial Public Class F_KNS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds F_Main's open menu with one item per saved path, using the path itself as the item
    ''' text, which RecentFileMenuItems_Click later reads back as the file name. A Nothing setting
    ''' is replaced by an empty collection, so UpdateRecentFiles can use the setting without its own
    ''' Nothing check.
    ''' </summary>
    Public Sub LoadRecentFiles()
        Dim recentFiles As Specialized.StringCollection = My.Settings.KNSRecentFiles
        If recentFiles Is Nothing Then
            My.Settings.KNSRecentFiles = New Specialized.StringCollection()
            recentFiles = My.Settings.KNSRecentFiles
        End If

        F_Main.mnuOpen.DropDownItems.Clear()
        ' With an empty list the menu is left with no items; clearing first keeps repeated calls
        ' from stacking duplicates.
        If recentFiles.Count > 0 Then F_Main.mnuOpen.DropDownItems.AddRange(recentFiles.Cast(Of String)().Select(Function(filePath) New ToolStripMenuItem(filePath, Nothing, AddressOf RecentFileMenuItems_Click)).ToArray())
    End Sub

    ''' <summary>
    ''' Moves filePath to the front, dropping any earlier copy, then trims the list to
    ''' MAX_RECENT_FILES. Example: a full list of 15 gets a new path and grows to 16, so the loop
    ''' removes index 15, the oldest entry. A path already at index 5 is removed and reinserted, so
    ''' the count stays 15. The setting is used without a Nothing check, so LoadRecentFiles must
    ''' already have replaced a Nothing value.
    ''' </summary>
    Private Sub UpdateRecentFiles(filePath As String)
        Dim recentFiles As Specialized.StringCollection = My.Settings.KNSRecentFiles

        If recentFiles.Contains(filePath) Then
            recentFiles.Remove(filePath)
        End If

        recentFiles.Insert(0, filePath)

        While recentFiles.Count > MAX_RECENT_FILES
            recentFiles.RemoveAt(MAX_RECENT_FILES)
        End While

        LoadRecentFiles()
        ' This title replaces the one Save_KNS sets after its dialog.
        Me.Text = F_Main.tsmKNS.Text & " (" & FileName & ")"
    End Sub

    ''' <summary>
    ''' The item text is the full path, so it becomes FileName and Open_KNS(True) opens it without a
    ''' dialog. The title set afterwards replaces the one UpdateRecentFiles set inside Open_KNS.
    ''' </summary>
    Private Sub RecentFileMenuItems_Click(sender As Object, e As EventArgs)
        Dim menuItem As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        FileName = menuItem.Text
        Open_KNS(True)
        Me.Text = "КНС" & " (" & FileName & ")"
    End Sub

    ''' <summary>
    ''' While this form is active, F_Main's KNS radio button is checked and its Tag holds this
    ''' form's Name; closing clears both.
    ''' </summary>
    Private Sub F_KNS_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnKNS.Checked = True
        F_Main.rbtnKNS.Tag = Me.Name
    End Sub

    Private Sub F_KNS_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnKNS.Checked = False
        F_Main.rbtnKNS.Tag = ""
    End Sub

    ''' <summary>
    ''' DoubleBuffered is protected on Control, so it is set through reflection with NonPublic and
    ''' Instance binding; this works for any control passed in.
    ''' </summary>
    Public Shared Sub SetDoubleBuffered(control As Control)
        GetType(Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.SetProperty, Nothing, control, New Object() {True})
    End Sub

    ''' <summary>
    ''' Row indexes used with HeaderCell follow the order of Rows.Add, so inserting a row shifts
    ''' every later index. Save_KNS copies grdNapor's rows by position into grdSave, so grdNapor's
    ''' row count and order must stay in step with that method.
    ''' </summary>
    Private Sub F_KNS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetDoubleBuffered(grdRaschet)
        SetDoubleBuffered(grdTime)
        ' grdRashK gets two rows of nine coefficients, with the headers K max and K min.
        grdRashK.Rows.Add(2.5, 2.1, 1.9, 1.7, 1.6, 1.55, 1.5, 1.47, 1.44)
        grdRashK.Rows(0).HeaderCell.Value = "K max"

        grdRashK.Rows.Add(0.38, 0.45, 0.5, 0.55, 0.59, 0.62, 0.66, 0.69, 0.71)

        grdRashK.Rows(1).HeaderCell.Value = "K min"


        ' grdNeravnomern gets 24 rows of 12 values, one row per hour of the day, each headed by
        ' its hour range.
        grdNeravnomern.Rows.Add(3.5, 3.35, 3.2, 3.0, 2.5, 2.0, 1.5, 1.0, 0.9, 0.85, 0.75, 0.6)
        grdNeravnomern.Rows(0).HeaderCell.Value = "0-1"

        grdNeravnomern.Rows.Add(3.45, 3.25, 3.25, 3.2, 2.65, 2.1, 1.5, 1.0, 0.9, 0.85, 0.75, 0.6)
        grdNeravnomern.Rows(1).HeaderCell.Value = "1-2"

        grdNeravnomern.Rows.Add(3.45, 3.3, 2.9, 2.5, 2.2, 1.85, 1.5, 1.0, 0.9, 0.85, 1, 1.2)
        grdNeravnomern.Rows(2).HeaderCell.Value = "2-3"

        grdNeravnomern.Rows.Add(3.4, 3.2, 2.9, 2.6, 2.25, 1.9, 1.5, 1.0, 1.0, 1.0, 1.0, 2.0)
        grdNeravnomern.Rows(3).HeaderCell.Value = "3-4"

        grdNeravnomern.Rows.Add(3.4, 3.25, 3.35, 3.5, 3.2, 2.85, 2.5, 2.0, 1.35, 2.7, 3.0, 3.5)
        grdNeravnomern.Rows(4).HeaderCell.Value = "4-5"

        grdNeravnomern.Rows.Add(3.55, 3.4, 3.75, 4.1, 3.9, 3.7, 3.5, 3.0, 3.85, 4.7, 5.5, 3.5)
        grdNeravnomern.Rows(5).HeaderCell.Value = "5-6"

        grdNeravnomern.Rows.Add(4.0, 3.85, 4.15, 4.5, 4.5, 4.5, 4.5, 5.0, 5.2, 5.35, 5.5, 4.5)
        grdNeravnomern.Rows(6).HeaderCell.Value = "6-7"

        grdNeravnomern.Rows.Add(4.4, 4.45, 4.65, 4.9, 5.1, 5.3, 5.5, 6.5, 6.2, 5.85, 5.5, 10.2)
        grdNeravnomern.Rows(7).HeaderCell.Value = "7-8"

        grdNeravnomern.Rows.Add(5.0, 5.2, 5.05, 4.9, 5.35, 5.8, 6.25, 6.5, 5.5, 4.5, 3.5, 8.8)
        grdNeravnomern.Rows(8).HeaderCell.Value = "8-9"

        grdNeravnomern.Rows.Add(4.8, 5.05, 5.4, 5.6, 5.85, 6.05, 6.25, 5.5, 5.85, 4.2, 3.5, 6.5)
        grdNeravnomern.Rows(9).HeaderCell.Value = "9-10"

        grdNeravnomern.Rows.Add(4.7, 4.85, 4.85, 4.9, 5.35, 5.8, 6.25, 4.5, 5.0, 5.5, 6.0, 4.1)
        grdNeravnomern.Rows(10).HeaderCell.Value = "10-11"

        grdNeravnomern.Rows.Add(4.55, 4.6, 4.6, 4.7, 5.25, 5.7, 6.25, 5.5, 6.5, 7.5, 8.5, 4.1)
        grdNeravnomern.Rows(11).HeaderCell.Value = "11-12"

        grdNeravnomern.Rows.Add(4.55, 4.6, 4.5, 4.4, 4.6, 4.8, 5, 7, 7.5, 7.9, 8.5, 3.5)
        grdNeravnomern.Rows(12).HeaderCell.Value = "12-13"

        grdNeravnomern.Rows.Add(4.45, 4.55, 4.3, 4.1, 4.4, 4.7, 5, 7, 6.7, 6.35, 6, 3.5)
        grdNeravnomern.Rows(13).HeaderCell.Value = "13-14"

        grdNeravnomern.Rows.Add(4.6, 4.75, 4.4, 4.1, 4.6, 5.05, 5.5, 5.5, 5.35, 5.2, 5, 4.7)
        grdNeravnomern.Rows(14).HeaderCell.Value = "14-15"

        grdNeravnomern.Rows.Add(4.6, 4.7, 4.55, 4.4, 4.6, 5.3, 6, 4.5, 4.65, 4.8, 5, 6.2)
        grdNeravnomern.Rows(15).HeaderCell.Value = "15-16"

        grdNeravnomern.Rows.Add(4.6, 4.65, 4.5, 4.3, 4.9, 5.45, 6, 5.0, 4.5, 4.0, 3.5, 10.4)
        grdNeravnomern.Rows(16).HeaderCell.Value = "16-17"

        grdNeravnomern.Rows.Add(4.3, 4.35, 4.25, 4.1, 4.6, 5.05, 5.5, 6.5, 5.5, 4.5, 3.5, 9.4)
        grdNeravnomern.Rows(17).HeaderCell.Value = "17-18"

        grdNeravnomern.Rows.Add(4.35, 4.4, 4.45, 4.5, 4.7, 4.85, 5.0, 6.5, 6.3, 6.2, 6.0, 7.3)
        grdNeravnomern.Rows(18).HeaderCell.Value = "18-19"

        grdNeravnomern.Rows.Add(4.25, 4.3, 4.4, 4.5, 4.5, 4.5, 4.5, 5.0, 5.35, 5.7, 6.0, 1.6)
        grdNeravnomern.Rows(19).HeaderCell.Value = "19-20"

        grdNeravnomern.Rows.Add(4.25, 4.3, 4.4, 4.5, 4.4, 4.2, 4.0, 4.5, 5.0, 5.5, 6.0, 1.6)
        grdNeravnomern.Rows(20).HeaderCell.Value = "20-21"

        grdNeravnomern.Rows.Add(4.15, 4.2, 4.5, 4.8, 4.2, 3.6, 3.0, 3.0, 3.0, 3.0, 3.0, 1.0)
        grdNeravnomern.Rows(21).HeaderCell.Value = "21-22"

        grdNeravnomern.Rows.Add(3.9, 3.75, 4.2, 4.6, 3.7, 2.85, 2.0, 2.0, 2.0, 2.0, 2.0, 0.6)
        grdNeravnomern.Rows(22).HeaderCell.Value = "22-23"

        grdNeravnomern.Rows.Add(3.8, 3.7, 3.5, 3.3, 2.7, 2.1, 1.5, 1.0, 1.0, 1.0, 1.0, 0.6)
        grdNeravnomern.Rows(23).HeaderCell.Value = "23-24"

        ' grdRaschet gets one empty row for each grdNeravnomern row, with the same hour header. X
        ' is a form field, so it is reset here before counting.
        X = 0
        Do Until X = grdNeravnomern.RowCount
            grdRaschet.Rows.Add()
            grdRaschet.Rows(X).HeaderCell.Value = grdNeravnomern.Rows(X).HeaderCell.Value
            X += 1
        Loop

        grdNapor.Rows.Add()
        grdNapor.Rows(0).HeaderCell.Value = "Расчётный расход л/сек"

        grdNapor.Rows.Add()
        grdNapor.Rows(1).HeaderCell.Value = "Расчётный расход м3/час"

        ' Rows are added with two values, but Save_KNS stores only the second (column 1). Lengths,
        ' marks and percentages are text, as typed values are kept: Mono parses a typed value to the
        ' type of the cell's value, and an Integer refused a decimal.
        grdNapor.Rows.Add(0, 12.5)
        grdNapor.Rows(2).HeaderCell.Value = "Объём приёмного резервуара, м3"
        ' This row stays hidden but is still saved, because Save_KNS copies every grdNapor row.
        grdNapor.Rows(2).Visible = False

        grdNapor.Rows.Add("1", "1920")
        grdNapor.Rows(3).HeaderCell.Value = "Длина напорного коллектора"

        grdNapor.Rows.Add("1", "1971")
        grdNapor.Rows(4).HeaderCell.Value = "Нижняя отметка коллектора"

        grdNapor.Rows.Add("1", "1988")
        grdNapor.Rows(5).HeaderCell.Value = "Верхняя отметка коллектора"

        grdNapor.Rows.Add()
        grdNapor.Rows(6).HeaderCell.Value = "Разница отметок"
        ' Rows 6, 9, 10 and 13 start empty and are read-only and bold, which sets them apart from
        ' the editable rows.
        grdNapor.Rows(6).ReadOnly = True
        grdNapor.Rows(6).DefaultCellStyle.Font = New Font(F_Main.Font.Name, F_Main.Font.Size, FontStyle.Bold)

        grdNapor.Rows.Add(50, 160)
        grdNapor.Rows(7).HeaderCell.Value = "Диаметр коллектора"

        grdNapor.Rows.Add(0.013, 0.013)
        grdNapor.Rows(8).HeaderCell.Value = "Шероховатость (сталь и чугун 0.013, остальные 0.014)"

        grdNapor.Rows.Add()
        grdNapor.Rows(9).HeaderCell.Value = "Потери на трение на 1 метр"
        grdNapor.Rows(9).ReadOnly = True
        grdNapor.Rows(9).DefaultCellStyle.Font = New Font(F_Main.Font.Name, F_Main.Font.Size, FontStyle.Bold)

        grdNapor.Rows.Add()
        grdNapor.Rows(10).HeaderCell.Value = "Скорость, в пределах 1-2м/сек"
        grdNapor.Rows(10).ReadOnly = True
        grdNapor.Rows(10).DefaultCellStyle.Font = New Font(F_Main.Font.Name, F_Main.Font.Size, FontStyle.Bold)


        grdNapor.Rows.Add("10", "10")
        grdNapor.Rows(11).HeaderCell.Value = "Процент на местные сопротивления"

        grdNapor.Rows.Add("0", "0")
        grdNapor.Rows(12).HeaderCell.Value = "Свободный напор"

        grdNapor.Rows.Add()
        grdNapor.Rows(13).HeaderCell.Value = "Потребный напор"
        grdNapor.Rows(13).ReadOnly = True
        grdNapor.Rows(13).DefaultCellStyle.Font = New Font(F_Main.Font.Name, F_Main.Font.Size, FontStyle.Bold)

        grdNapor.Rows.Add(1, 1)
        grdNapor.Rows(14).HeaderCell.Value = "Количество рабочих насосов"

        grdNapor.DefaultCellStyle.Font = New Font(F_Main.Font.Name, F_Main.Font.Size, FontStyle.Regular)
        grdNapor.RowHeadersDefaultCellStyle.Font = New Font(F_Main.Font.Name, F_Main.Font.Size, FontStyle.Regular)

        ' AddCol creates the first variant column and grdSave's 32 rows, which Save_KNS needs
        ' before it can write.
        AddCol()
    End Sub

    ''' <summary>
    ''' Adds one variant: a cmbVar item plus a grdSave column with Decimal values. Both are named
    ''' from colCount before it is incremented, so the first call makes "Вариант 1" and col0. The 32
    ''' rows are created only while grdSave has none. The new item is then selected, and Save_KNS
    ''' writes into this column because it uses the combo index as the column index.
    ''' </summary>
    Private Sub AddCol()
        cmbVar.Items.Add("Вариант " & colCount + 1)
        Dim newcol As New DataGridViewTextBoxColumn
        newcol.Name = "col" & colCount
        newcol.HeaderText = cmbVar.Items(cmbVar.Items.Count - 1)
        newcol.ValueType = GetType(Decimal)
        grdSave.Columns.Add(newcol)
        If grdSave.Rows.Count = 0 Then
            For x As Integer = 0 To 31
                grdSave.Rows.Add()
                ' Str puts a leading space before non-negative numbers, so the headers read " 0"
                ' to " 31".
                grdSave.Rows(x).HeaderCell.Value = Str(x)
            Next
        End If
        cmbVar.SelectedIndex = cmbVar.Items.Count - 1
        colCount += 1
    End Sub

    ''' <summary>
    ''' Upper bound on the recent-file list kept by UpdateRecentFiles.
    ''' </summary>
    Private Const MAX_RECENT_FILES As Integer = 15

    ''' <summary>
    ''' Fills the grdSave column at cmbVar.SelectedIndex with one fixed row per value: rows 0-7 and
    ''' 23-31 come from numeric controls, rows 8-22 from grdNapor. Other variant columns keep what
    ''' they held, so every variant is written to the file together.
    ''' </summary>
    Public Sub Save_KNS()
        grdSave.Rows(0).Cells(cmbVar.SelectedIndex).Value = numDvor.Value
        grdSave.Rows(1).Cells(cmbVar.SelectedIndex).Value = numPlotnost.Value
        grdSave.Rows(2).Cells(cmbVar.SelectedIndex).Value = numPerspektiva.Value
        grdSave.Rows(3).Cells(cmbVar.SelectedIndex).Value = numNorma.Value
        grdSave.Rows(4).Cells(cmbVar.SelectedIndex).Value = numAbonent.Value
        grdSave.Rows(5).Cells(cmbVar.SelectedIndex).Value = numStokAbonent.Value
        grdSave.Rows(6).Cells(cmbVar.SelectedIndex).Value = numDop.Value
        grdSave.Rows(7).Cells(cmbVar.SelectedIndex).Value = numRashod.Value

        ' With grdNapor's 15 rows, x runs from 0 to 14 and fills rows 8 to 22, ending just before
        ' row 23. grdNapor's row count therefore fixes this layout.
        For x As Integer = 0 To grdNapor.Rows.Count - 1
            grdSave.Rows(8 + x).Cells(cmbVar.SelectedIndex).Value = grdNapor.Rows(x).Cells(1).Value
        Next

        grdSave.Rows(23).Cells(cmbVar.SelectedIndex).Value = numAvr.Value
        grdSave.Rows(24).Cells(cmbVar.SelectedIndex).Value = num3on.Value
        grdSave.Rows(25).Cells(cmbVar.SelectedIndex).Value = num2on.Value
        grdSave.Rows(26).Cells(cmbVar.SelectedIndex).Value = num1on.Value
        grdSave.Rows(27).Cells(cmbVar.SelectedIndex).Value = num2off.Value
        grdSave.Rows(28).Cells(cmbVar.SelectedIndex).Value = num1off.Value
        grdSave.Rows(29).Cells(cmbVar.SelectedIndex).Value = numPloshEmk.Value

        grdSave.Rows(30).Cells(cmbVar.SelectedIndex).Value = numMash.Value

        grdSave.Rows(31).Cells(cmbVar.SelectedIndex).Value = numQDop.Value

        ' Only a form with no file yet asks for a path. Cancelling the dialog leaves FileName
        ' empty, so the write and the recent-file update below are skipped.
        If FileName = "" Then
            Dim saveFileDialog1 As New SaveFileDialog()

            saveFileDialog1.Filter = "Подбор КНС (*.kns)|*.kns"
            If saveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
                FileName = saveFileDialog1.FileName
                Text = "КНС - " & FileName
            End If
        End If

        If FileName <> "" Then
            M_Code.Save_xml(grdSave, FileName)
            UpdateRecentFiles(FileName)
        End If
        If Not IO.File.Exists(FileName) Then
            MsgBox("Что-то пошло не так, файл не создан")
        End If

    End Sub

    ''' <summary>
    ''' DB True means FileName is already set, for example by a recent-file item, and skips the
    ''' dialog. Cancelling the dialog exits before anything is changed.
    ''' </summary>
    Public Sub Open_KNS(DB As Boolean)
        Dim Openfiledialog1 As OpenFileDialog
        If DB = True Then
        Else


            Openfiledialog1 = New OpenFileDialog()
            Openfiledialog1.Filter = "Подбор КНС (*.kns)|*.kns"

            If Openfiledialog1.ShowDialog(Me) = DialogResult.OK Then
                FileName = Openfiledialog1.FileName
            Else
                Exit Sub
            End If
        End If

        If IO.File.Exists(FileName) Then

            cmbVar.Items.Clear()
            M_Code.Open_XML(grdSave, FileName)
            For x As Integer = 0 To grdSave.Columns.Count - 1
                ' cmbVar is rebuilt from the loaded column headers, so item index and column index
                ' match again.
                cmbVar.Items.Add(grdSave.Columns(x).HeaderText)
            Next


            For Each row As DataGridViewRow In grdSave.Rows
                For Each cell As DataGridViewCell In row.Cells
                    ' Cells that are not numeric are replaced by Val of their text. Val reads only
                    ' leading digits and a period, so "3.5 м" becomes 3.5, and text without a
                    ' leading number becomes 0, as does an empty (DBNull) cell.
                    If Not IsNumeric(cell.Value) Then cell.Value = Val(cell.Value & "")
                Next
            Next

            ' colCount grows by the loaded column count instead of being reset. Example: after
            ' load has made one column, opening a file of 3 columns gives 4, so the next AddCol
            ' makes "Вариант 5" and col4.
            colCount = colCount + grdSave.Columns.Count
            ' Selecting index 0 needs at least one column in the file; with none, cmbVar is empty
            ' and this assignment throws.
            cmbVar.SelectedIndex = 0

        Else

            MsgBox("Указанный файл не найден - " & FileName)

        End If

        ' This also runs when the file was not found, so the missing path still moves to the top
        ' of the recent list.
        UpdateRecentFiles(FileName)
        DB = False

    End Sub

    ''' <summary>
    ''' numAbonent is the product of the three inputs with no decimals. Example: 7 × 1.5 × 2.3 =
    ''' 24.15, shown as 24. TriState.False turns off digit grouping, so the formatted string has no
    ''' group separators when it is turned back into a Decimal.
    ''' </summary>
    Private Sub numDvor_ValueChanged(sender As Object, e As EventArgs) _
        Handles numPlotnost.ValueChanged, numDvor.ValueChanged, numPerspektiva.ValueChanged

        numAbonent.Value = FormatNumber(numDvor.Value * numPerspektiva.Value * numPlotnost.Value, 0, , , TriState.False)

    End Sub

End Class
End Namespace
