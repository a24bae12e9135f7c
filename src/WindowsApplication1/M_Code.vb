' Shared helpers for the application's DataGridView forms. They highlight rows, copy, cut, paste
' and clear cells, build a cost-estimate grid, fill it from a semicolon-delimited file,
' recalculate its totals and export it to Excel. The module also holds hydraulic and concrete
' formulas, Base64 image conversion, and OLE DB reading and writing of database files. The OLE DB
' provider list is read once when the module is initialised. checkOleDB scans that list to set
' OLE_DB, which OpenDB and SaveDB then use to pick the Jet or ACE connection string. Creat_Table
' fixes a column layout that Open_Table, Edit_Table and Print_Table address purely by position, so
' it must run on an empty grid before them.
Imports System.IO
Imports System.IO.File
Imports System.Text
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Namespace WindowsApplication1
Module M_Code
    ''' <summary>
    ''' Shared loop counter for the grid methods. Each method that uses it sets it to zero first, so
    ''' it holds nothing between calls, and a nested call would overwrite it.
    ''' </summary>
    Dim X_int As Integer
    ''' <summary>
    ''' Holds a cell value for a moment while Update_Vybor rewrites that cell.
    ''' </summary>
    Dim strValue As String
    ''' <summary>
    ''' Flow velocity written by Soprot_10704 and Soprot_18599 and left set after they return. The
    ''' skorost parameter of soprotivlenie hides this field inside that function.
    ''' </summary>
    Dim skorost As Double
    ''' <summary>
    ''' Set by checkOleDB: True when the Jet provider is listed, False when only ACE is listed. If
    ''' neither is listed it keeps its previous value. OpenDB and SaveDB use Jet when it is True and
    ''' ACE otherwise.
    ''' </summary>
    Public OLE_DB As Boolean
    Private enumerator As New OleDb.OleDbEnumerator
    ''' <summary>
    ''' Provider list captured once when the module is initialised. checkOleDB reads column 0 of
    ''' each row. Grid methods whose parameter is also called table hide this field inside their
    ''' bodies.
    ''' </summary>
    Private table As DataTable = enumerator.GetElements
    '//Для проверок какие провайдеры установлены
    Private jetOleDb As Boolean = False
    ''' <summary>
    ''' Both flags are only ever set to True, so once a provider has been seen it stays recorded for
    ''' the life of the process.
    ''' </summary>
    Private aceOleDb As Boolean = False

    '**************    ОЧИСТКА ВЫБОРА *********************************
    Sub Clear_Vybor(table As DataGridView)
        ' The loop stops before the last row. With 5 rows, rows 0 to 3 are reset to white and row
        ' 4 keeps its colour.
        X_int = 0
        Do Until X_int = table.RowCount - 1
            table.Rows(X_int).DefaultCellStyle.BackColor = Color.White
            X_int = X_int + 1
        Loop
    End Sub

    '**************    ПРОВЕРКА ВЫБОРА  *********************************
    Sub Validate_Vybor(table As DataGridView)
        X_int = 0
        Do Until X_int = table.RowCount - 1
            ' Column 0 is compared numerically through late binding. 41 and -40.5 get the
            ' colorStrEnd colour from settings, while exactly 40 or -40 stays white. As in
            ' Clear_Vybor, the last row is not visited.
            If table.Rows(X_int).Cells(0).Value > 40 Or table.Rows(X_int).Cells(0).Value < -40 Then
                table.Rows(X_int).DefaultCellStyle.BackColor = My.Settings.colorStrEnd
            Else
                table.Rows(X_int).DefaultCellStyle.BackColor = Color.White
            End If
            X_int = X_int + 1
        Loop
    End Sub

    '**************    PENBPECX ДАННЫЕ В ТАБЛИЦЕ *********************************
    Sub Update_Vybor(table As DataGridView)
        ' Progress goes to F_Main's status bar. Maximum is RowCount, but the loop stops at
        ' RowCount - 1, and the bar is hidden at the end.
        F_Main.pbStatus.Value = 0
        F_Main.pbStatus.Visible = True
        F_Main.pbStatus.Maximum = table.RowCount
        X_int = 0
        Do Until X_int = table.RowCount - 1
            ' Only rows whose column 1 holds text are touched; empty cells are skipped.
            If table.Rows(X_int).Cells(1).Value <> "" Then
                ' Making the cell current and editing it, writing the placeholder "kol", then
                ' restoring the saved value changes the cell's value twice. This raises the grid's
                ' value-change handling for that cell while leaving its content as it was. The
                ' last processed cell remains the current cell afterwards.
                table.CurrentCell = table.Rows(X_int).Cells(1)
                table.BeginEdit(True)
                strValue = table.Rows(table.CurrentCell.RowIndex).Cells(1).Value
                table.Rows(table.CurrentCell.RowIndex).Cells(1).Value = "kol"
                table.Rows(table.CurrentCell.RowIndex).Cells(1).Value = strValue
                table.EndEdit()
            End If
            X_int = X_int + 1
            F_Main.pbStatus.Value = X_int
        Loop
        F_Main.pbStatus.Visible = False
    End Sub
    '**************   ГЕНЕРАТОР ПАРОЛЕЙ  *********************************
    Public Function GenerateString(ByVal minLength As Integer, ByVal maxLength As Integer) As String
        ' Выбираем, из каких символов мы хотим составлять строку
        Dim chars As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789!@#$%^&*"

        ' Инициализируем переменную, в которой будет храниться строка
        Dim str As String = String.Empty

        ' Инициализируем объект, генерирующий криптостойкие случайные числа
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()

            ' Выбираем количество символов, которые будут в нашей строке, случайным образом,
            ' чтобы получить значение из интервала [minLength .. maxLength),
            ' сгенерируем случайное неотрицательное число, меньшее maxLength - minLength,
            ' и прибавим к нему minLength
            Dim len As Integer = minLength + RandomBelow(rng, maxLength - minLength)

            ' Собираем строку из случайных символов, чтобы получить строку длиной len
            ' RandomBelow(rng, chars.Length) выбирает произвольное целое число из интервала [0 .. chars.Length)
            For i As Integer = 0 To len - 1
                ' The chars string has 70 symbols, so each pick is an index from 0 to 69.
                str = str & chars(RandomBelow(rng, chars.Length))
            Next
        End Using

        ' If maxLength is not above minLength, RandomBelow returns 0 and the string has exactly
        ' minLength characters. A minLength of 0 or less gives an empty string because the loop
        ' body never runs. Example: minLength 8 and maxLength 12 give lengths 8 to 11.
        Return str
    End Function

    ''' <summary>
    ''' Draws four random bytes, reads them as an unsigned 32-bit number and reduces it modulo
    ''' upperBound. Example: a drawn value of 1000 with upperBound 70 returns 20.
    ''' </summary>
    Private Function RandomBelow(rng As System.Security.Cryptography.RandomNumberGenerator, upperBound As Integer) As Integer
        ' A zero or negative bound returns 0 instead of throwing. GenerateString relies on this
        ' when maxLength equals minLength.
        If upperBound <= 0 Then Return 0
        Dim bytes(3) As Byte
        rng.GetBytes(bytes)
        ' The modulo is done on UInt32, so the result is always between 0 and upperBound - 1 and
        ' fits in Integer without overflow.
        Return CInt(BitConverter.ToUInt32(bytes, 0) Mod CUInt(upperBound))
    End Function

    '**************   Копировать ячейки *********************************
    Public Sub Copy_Cell(table As DataGridView)
        ' While a cell is being edited, only the text selected inside its TextBox editor is
        ' copied. Other editor types, such as a check box, copy nothing.
        If table.IsCurrentCellInEditMode Then
            Dim ctl As Control = table.EditingControl

            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                Dim t As String = tb.SelectedText

                ' An empty selection leaves the clipboard unchanged.
                If t <> "" Then Clipboard.SetText(t)
            End If
        Else
            ' If the cell contents can be cut, copy to the clipboard.
            Dim content As DataObject = table.GetClipboardContent()
            ' GetClipboardContent returns Nothing when no cells are selected, and the clipboard is
            ' then left as it was.
            If content IsNot Nothing Then Clipboard.SetDataObject(content)
        End If
    End Sub

    '**************   Вставить ячейки  *********************************
    Public Sub Paste_Cell(table As DataGridView)
        ' In edit mode the clipboard text replaces the editor's selected text. An empty clipboard
        ' therefore just deletes the selection.
        If table.IsCurrentCellInEditMode Then
            Dim ctl As Control = table.EditingControl

            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                Dim t As String = Clipboard.GetText()

                tb.SelectedText = t
            End If
        Else
            Dim clipboardText As String = Clipboard.GetText()
            ' One trailing CRLF is removed so that text copied from a grid or sheet does not
            ' produce an extra empty row. For example, "1\t2\r\n3\t4\r\n" becomes two rows.
            If clipboardText.EndsWith(vbCrLf) Then clipboardText = clipboardText.Substring(0, clipboardText.Length - vbCrLf.Length)

            ' Get the starting indexes for cell insertion.
            Dim colStart As Integer = table.CurrentCell.ColumnIndex
            ' Pasting starts at the current cell, so a current cell must exist.
            Dim rowStart As Integer = table.CurrentCell.RowIndex

            Dim colCount As Integer = table.Columns.Count
            Dim rowCount As Integer = table.Rows.Count

            'First, sub-divide the clipboard data into rows.
            Dim rowFill As String() =
                clipboardText.Split(New String() {vbCrLf},
                StringSplitOptions.None)
            ' Rows are split on CRLF and cells on tab. Each line fills cells to the right of the
            ' start column, and each next line goes one grid row lower.
            For Each rowText As String In rowFill

                'Then sub-divide each row into cell values.
                Dim cellFill As String() =
                    rowText.Split(New String() {vbTab},
                    StringSplitOptions.None)

                'Assign the values to the appropriate cells within the grid.
                Dim colFrom As Integer = colStart
                For Each cellText As String In cellFill
                    ' Values past the last grid column are dropped instead of wrapping to the next
                    ' row.
                    If colFrom >= colCount Then
                        Exit For
                    Else
                        ' The indexer takes the column first, then the row. Values are written as
                        ' plain strings.
                        table(colFrom, rowStart).Value = cellText
                    End If
                    'Only insert valid values.
                    colFrom += 1
                Next

                'Only insert into valid rows.
                rowStart += 1
                ' Pasting never adds rows. Example: three clipboard lines pasted at row 8 of a
                ' 10-row grid fill rows 8 and 9, and the third line is discarded.
                If rowStart >= rowCount Then
                    Exit For
                End If
            Next
        End If
    End Sub

    '**************   'V6ATb  ячейки *********************************
    Public Sub Cut_Cell(table As DataGridView)
        ' In edit mode the editor's selected text goes to the clipboard and is then removed. With
        ' no selection, nothing happens.
        If table.IsCurrentCellInEditMode Then
            Dim ctl As Control = table.EditingControl

            If TypeOf ctl Is TextBox Then
                Dim tb As TextBox = CType(ctl, TextBox)
                If tb.SelectionLength > 0 Then
                    Clipboard.SetText(tb.SelectedText)
                    tb.SelectedText = ""
                End If
            End If
        Else
            ' If the cell contents can be cut, copy to the clipboard.
            Dim content As DataObject = table.GetClipboardContent()
            ' The selected cells are placed on the clipboard before they are cleared, which makes
            ' this a cut.
            If content IsNot Nothing Then Clipboard.SetDataObject(content)

            ' Retrieve the number of selected cells in the grid.
            Dim cellCount As Integer = table.GetCellCount(DataGridViewElementStates.Selected)

            ' If there are any selected cells, clear their contents.
            If cellCount > 0 Then
                ' When every cell, including hidden ones, is selected, only a message is shown and
                ' nothing is cleared.
                If table.AreAllCellsSelected(True) Then
                    MessageBox.Show("All cells are selected", "Selected Cells")
                Else
                    For j As Integer = 0 To cellCount - 1
                        ' Each selected cell's value is set to Nothing.
                        table.SelectedCells(j).Value = Nothing

                    Next
                End If
            End If
        End If
    End Sub

    '**************   Очистить ячейки *********************************
    Public Sub Clear_Cell(table As DataGridView)
        ' If the cell contents can be cut, copy to the clipboard.
        Dim content As DataObject = table.GetClipboardContent()
        ' Like Cut_Cell outside edit mode, the selection is copied to the clipboard before being
        ' cleared. There is no edit-mode branch and no all-cells check.
        If content IsNot Nothing Then Clipboard.SetDataObject(content)

        ' Retrieve the number of selected cells in the grid.
        Dim cellCount As Integer = table.GetCellCount(DataGridViewElementStates.Selected)

        ' If there are any selected cells, clear their contents.
        If cellCount > 0 Then

            ' Every selected cell is emptied, whether or not the whole grid is selected.
            For j As Integer = 0 To cellCount - 1
                table.SelectedCells(j).Value = Nothing

            Next

        End If
    End Sub

    '**************   Заголовки таблицы активного отчета *********************************
    Sub Creat_Table(table As DataGridView, head As String)
        ' One two-decimal, centred style is shared by columns 1, 2, 4 and 5. The style is assigned
        ' by absolute column index after each Add, so the grid must have no columns when this is
        ' called.
        Dim cellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle
        cellStyle1.Format = "N2"
        cellStyle1.Alignment = DataGridViewContentAlignment.MiddleCenter
        Dim col1 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        col1.HeaderText = head
        ' Column names come from the running column count, giving Column0 to Column6 on an empty
        ' grid.
        col1.Name = "Column" & table.ColumnCount
        col1.SortMode = DataGridViewColumnSortMode.NotSortable
        col1.Width = 800
        col1.ReadOnly = True
        ' Resulting layout: 0 description, 1 norm in man-hours, 2 cost in som, 3 include check
        ' box, 4 declared working time, 5 cost of work, 6 note. Only columns 3, 4 and 6 are
        ' editable.
        table.Columns.Add(col1)

        Dim col2 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        col2.HeaderText = "Норма времени чел/час"
        col2.Name = "Column" & table.ColumnCount
        col2.SortMode = DataGridViewColumnSortMode.NotSortable
        col2.Width = 100
        col2.ReadOnly = True
        table.Columns.Add(col2)
        table.Columns.Item(1).DefaultCellStyle = cellStyle1

        Dim col4 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        col4.HeaderText = "Стоимость работ в сом"
        col4.Name = "Column" & table.ColumnCount
        col4.SortMode = DataGridViewColumnSortMode.NotSortable
        col4.Width = 100
        col4.ReadOnly = True
        table.Columns.Add(col4)
        table.Columns.Item(2).DefaultCellStyle = cellStyle1

        Dim col5 As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn
        col5.HeaderText = "Учитывать?"
        col5.Name = "Column" & table.ColumnCount
        col5.SortMode = DataGridViewColumnSortMode.NotSortable
        col5.Width = 100
        table.Columns.Add(col5)

        Dim col6 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        col6.HeaderText = "Заявленное время работы"
        col6.Name = "Column" & table.ColumnCount
        col6.SortMode = DataGridViewColumnSortMode.NotSortable
        col6.Width = 100
        table.Columns.Add(col6)
        table.Columns.Item(4).DefaultCellStyle = cellStyle1

        Dim col7 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        col7.HeaderText = "Стоимость работ"
        col7.Name = "Column" & table.ColumnCount
        col7.SortMode = DataGridViewColumnSortMode.NotSortable
        col7.Width = 100
        col7.ReadOnly = True
        table.Columns.Add(col7)
        table.Columns.Item(5).DefaultCellStyle = cellStyle1

        Dim col8 As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        col8.HeaderText = "Примечание"
        col8.Name = "Column" & table.ColumnCount
        col8.SortMode = DataGridViewColumnSortMode.NotSortable
        col8.Width = 500
        table.Columns.Add(col8)
    End Sub

    '**************   Заполнение таблица - читаем из файла *********************************
    Sub Open_Table(table As DataGridView, file_path As String, cena As Double)
        Dim strStatya As String = ""
        Dim strNorma As String = ""
        Dim strCena As Double

        ' file_path is appended directly to the application folder, so it must begin with a path
        ' separator. The file is decoded with Encoding.Default.
        Using parser As New TextFieldParser(My.Application.Info.DirectoryPath & file_path, System.Text.Encoding.Default)
            parser.TextFieldType = FieldType.Delimited
            ' Each line is split on semicolons. Its fields are taken in groups of three, and a row
            ' is added only when the third field is reached.
            parser.SetDelimiters(";")
            While Not parser.EndOfData
                Dim currentRow As String() = parser.ReadFields
                X_int = 0
                For Each currentField As String In currentRow
                    Select Case X_int

                        Case 0
                            strStatya = currentField
                        Case 1
                            strNorma = currentField
                        Case 2
                            ' A non-numeric price goes through Val, which keeps the leading
                            ' number: "2.5h" gives 2.5 and "" gives 0.
                            If Not IsNumeric(currentField) Then
                                strCena = Val(currentField)
                            Else
                                strCena = CType(currentField, Double)
                            End If

                            ' After the reset, the increment below makes the next field index 1. A
                            ' fourth field on the same line is therefore read as the column-0
                            ' text, and a fifth adds another row that reuses the same header. A
                            ' line with fewer than three fields adds no row.
                            X_int = 0
                            table.Rows.Add()
                            ' Field 0 becomes the row header and field 1 goes into column 0. The
                            ' number goes into columns 1 and 4, and columns 2 and 5 get that
                            ' number times cena. Example: 1.5 with cena 200 gives 1.5 and 300.
                            table.Rows(table.RowCount - 1).HeaderCell.Value = strStatya
                            table.Rows(table.RowCount - 1).Cells(0).Value = strNorma
                            table.Rows(table.RowCount - 1).Cells(1).Value = strCena
                            table.Rows(table.RowCount - 1).Cells(2).Value = table.Rows(table.RowCount - 1).Cells(1).Value * cena
                            table.Rows(table.RowCount - 1).Cells(4).Value = strCena
                            table.Rows(table.RowCount - 1).Cells(5).Value = table.Rows(table.RowCount - 1).Cells(1).Value * cena
                    End Select
                    X_int = X_int + 1
                Next currentField
            End While
        End Using
    End Sub

    '**************   РЕДАКТИРОВАНИЕ ТАБЛИЦЫ  *********************************
    Public Sub Edit_Table(table As DataGridView, cena As Double, itog As Integer)
        Dim vsego As Double
        Dim itogo As Double
        ' itog is the number of rows in the estimate. Row itog - 1 receives the totals, and edits
        ' at or below that row are ignored.
        If table.CurrentCell.RowIndex < itog Then
            ' Editing column 4 recalculates column 5 as column 4 times cena. A non-numeric entry
            ' goes through Val first.
            If table.CurrentCell.ColumnIndex = 4 Then
                If Not IsNumeric(table.Rows(table.CurrentCell.RowIndex).Cells(4).Value) Then
                    table.Rows(table.CurrentCell.RowIndex).Cells(5).Value = Val(table.Rows(table.CurrentCell.RowIndex).Cells(4).Value) * cena
                Else
                    table.Rows(table.CurrentCell.RowIndex).Cells(5).Value = table.Rows(table.CurrentCell.RowIndex).Cells(4).Value * cena
                End If
            End If
            ' Editing the check box or the declared time re-sums columns 2 and 5 over the checked
            ' rows among rows 0 to itog - 1.
            If table.CurrentCell.ColumnIndex = 3 Or table.CurrentCell.ColumnIndex = 4 Then
                X_int = 0
                vsego = 0
                itogo = 0
                Do Until X_int = itog
                    If table.Rows(X_int).Cells(3).Value = True Then
                        vsego = vsego + table.Rows(X_int).Cells(2).Value
                        itogo = itogo + table.Rows(X_int).Cells(5).Value
                        ' Checked rows are painted MistyRose when column 5 is below 1000 and
                        ' Magenta otherwise, both in bold. Unchecked rows go back to white with
                        ' the regular font.
                        If table.Rows(X_int).Cells(5).Value < 1000 Then
                            table.Rows(X_int).DefaultCellStyle.BackColor = Color.MistyRose
                            table.Rows(X_int).DefaultCellStyle.Font = New Font("Segoe Print", 9, FontStyle.Bold, GraphicsUnit.Point, 204)
                        Else
                            table.Rows(X_int).DefaultCellStyle.BackColor = Color.Magenta
                            table.Rows(X_int).DefaultCellStyle.Font = New Font("Segoe Print", 9, FontStyle.Bold, GraphicsUnit.Point, 204)
                        End If
                    Else
                        table.Rows(X_int).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, 204)
                        table.Rows(X_int).DefaultCellStyle.BackColor = Color.White
                    End If
                    X_int = X_int + 1
                Loop
                ' X_int equals itog here, so the sums land in the last row. Example: checked rows
                ' with 300 and 500 in column 2 and 450 and 1200 in column 5 give 800, 1650, and a
                ' note stating a difference of 850.00.
                table.Rows(X_int - 1).Cells(2).Value = vsego
                table.Rows(X_int - 1).Cells(5).Value = itogo
                table.Rows(X_int - 1).Cells(6).Value = "Разница составляет " & FormatNumber(itogo - vsego)
            End If
            ' The total row is restyled on every edit above it, even when the totals were not
            ' recalculated.
            table.Rows(itog - 1).DefaultCellStyle.BackColor = Color.SkyBlue
            table.Rows(itog - 1).DefaultCellStyle.Font = New Font("Segoe Print", 9, FontStyle.Bold, GraphicsUnit.Point, 204)
        End If
    End Sub

    '**************   ПЕЧАТАТЬ В ЭКСЕЛЬ  *********************************
    Public Sub Print_Table(table As DataGridView, text As TextBox)
        ' Declared outside Try so the Catch block can close an instance that is still hidden.
        Dim app As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            ' Progress is shown on F_Sbornik's bar and label while rows are written.
            F_Sbornik.pbStat.Value = 0
            F_Sbornik.lblStatus.Visible = True
            F_Sbornik.pbStat.Visible = True
            F_Sbornik.pbStat.Maximum = table.RowCount

            app = New Microsoft.Office.Interop.Excel.Application
            Dim book As Microsoft.Office.Interop.Excel.Workbook = app.Workbooks.Add
            Dim sheet1 As Microsoft.Office.Interop.Excel.Worksheet = DirectCast(book.ActiveSheet, Microsoft.Office.Interop.Excel.Worksheet)
            ' Excel stays hidden while the sheet is filled and is shown only when every row is
            ' done.
            app.Visible = False
            ' Row 1 is a bold, merged, centred title from the text box across columns A to G.
            sheet1.Range("A1").Value = text.Text
            sheet1.Range("A1").Font.Bold = True
            sheet1.Range("A1:G1").Merge()
            sheet1.Range("A1:G1").Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
            sheet1.Range("A1:G1").BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
            ' Row 2 holds headers. A is a running-number header, and B to G take grid columns 0,
            ' 1, 2, 4, 5 and 6. Check-box column 3 is not exported as a column.
            sheet1.Range("A2").Value = "№ п/п"
            sheet1.Range("A:A").ColumnWidth = 10
            sheet1.Range("A2").BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
            sheet1.Range("B2").Value = table.Columns.Item(0).HeaderText
            sheet1.Range("B:B").ColumnWidth = 150
            sheet1.Range("B2").BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
            sheet1.Range("C2").Value = table.Columns.Item(1).HeaderText
            sheet1.Range("C:C").ColumnWidth = 10
            sheet1.Range("C2").BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
            sheet1.Range("D2").Value = table.Columns.Item(2).HeaderText
            sheet1.Range("D:D").ColumnWidth = 10
            sheet1.Range("D2").BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
            sheet1.Range("E2").Value = table.Columns.Item(4).HeaderText
            sheet1.Range("E:E").ColumnWidth = 11
            sheet1.Range("E2").BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
            sheet1.Range("F2").Value = table.Columns.Item(5).HeaderText
            sheet1.Range("F:F").ColumnWidth = 10
            sheet1.Range("F2").BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
            sheet1.Range("G2").Value = table.Columns.Item(6).HeaderText
            sheet1.Range("G:G").ColumnWidth = 40
            sheet1.Range("G2").BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
            sheet1.Range("A2:G2").Font.Bold = True
            sheet1.Range("A2:G2").HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
            sheet1.Range("A2:G2").VerticalAlignment = Microsoft.Office.Interop.Excel.XlVAlign.xlVAlignCenter
            sheet1.Range("A2:G2").WrapText = True
            sheet1.Range("G:G").WrapText = True

            ' Grid row i goes to sheet row i + 3, so grid row 0 lands on row 3 below the two
            ' header rows.
            X_int = 0
            Do Until X_int = table.RowCount
                ' Column A gets the row header value, which Open_Table filled from the file's
                ' first field.
                sheet1.Range("A" & X_int + 3).Value = table.Rows(X_int).HeaderCell.Value
                sheet1.Range("A" & X_int + 3).BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
                sheet1.Range("A" & X_int + 3).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                sheet1.Range("B" & X_int + 3).Value = table.Rows(X_int).Cells(0).Value
                sheet1.Range("B" & X_int + 3).BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
                ' Zero values in columns C to F are left blank, but their borders are still drawn.
                If table.Rows(X_int).Cells(1).Value <> 0 Then
                    sheet1.Range("C" & X_int + 3).Value = table.Rows(X_int).Cells(1).Value
                    sheet1.Range("C" & X_int + 3).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                End If
                If table.Rows(X_int).Cells(2).Value <> 0 Then
                    sheet1.Range("D" & X_int + 3).Value = table.Rows(X_int).Cells(2).Value
                    sheet1.Range("D" & X_int + 3).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                End If
                sheet1.Range("C" & X_int + 3).BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
                sheet1.Range("D" & X_int + 3).BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
                If table.Rows(X_int).Cells(4).Value <> 0 Then
                    sheet1.Range("E" & X_int + 3).Value = table.Rows(X_int).Cells(4).Value
                    sheet1.Range("E" & X_int + 3).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                End If

                If table.Rows(X_int).Cells(5).Value <> 0 Then
                    sheet1.Range("F" & X_int + 3).Value = table.Rows(X_int).Cells(5).Value
                    sheet1.Range("F" & X_int + 3).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                End If
                sheet1.Range("E" & X_int + 3).BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
                sheet1.Range("F" & X_int + 3).BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
                sheet1.Range("G" & X_int + 3).Value = table.Rows(X_int).Cells(6).Value
                sheet1.Range("G" & X_int + 3).BorderAround(, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic,)
                sheet1.Range("G" & X_int + 3).Cells.HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                ' Rows whose check box is ticked are shown bold with a fill colour across A to G.
                If table.Rows(X_int).Cells(3).Value = True Then
                    sheet1.Range("A" & X_int + 3 & ":G" & X_int + 3).Font.Bold = True
                    sheet1.Range("A" & X_int + 3 & ":G" & X_int + 3).Interior.Color = 65535
                End If
                ' The bar is set before the increment, so it reaches RowCount - 1.
                F_Sbornik.pbStat.Value = X_int
                X_int = X_int + 1
            Loop
            app.Visible = True
            F_Sbornik.pbStat.Visible = False
            F_Sbornik.lblStatus.Visible = False
        Catch ex As Exception
            ' On failure, an Excel instance that is still hidden is closed without prompts. One
            ' already shown is left open. The error is then shown to the user.
            If app IsNot Nothing AndAlso Not app.Visible Then
                app.DisplayAlerts = False
                app.Quit()
            End If
            MsgBox(ex.Message)
        End Try
    End Sub

    '****************  СОПРОТИВЛЕНИЕ ВОДОМЕРОВ  ***************************
    Public Function Soprot_Vodomer(diam As Double, rashod As Double) As Double
        ' Head loss is a diameter-specific coefficient times rashod squared. A diameter not listed
        ' returns 0. Example: diameter 20 with rashod 2 gives 5.18 × 4 = 20.72.
        Soprot_Vodomer = 0
        Select Case diam
            Case 15
                Soprot_Vodomer = 14.5 * Pow(rashod, 2)
            Case 20
                Soprot_Vodomer = 5.18 * Pow(rashod, 2)
            Case 25
                Soprot_Vodomer = 2.64 * Pow(rashod, 2)
            Case 32
                Soprot_Vodomer = 1.3 * Pow(rashod, 2)
            Case 40
                Soprot_Vodomer = 0.5 * Pow(rashod, 2)
            Case 50
                Soprot_Vodomer = 0.143 * Pow(rashod, 2)
            Case 65
                Soprot_Vodomer = 0.008100000000000001 * Pow(rashod, 2)
            Case 80
                Soprot_Vodomer = 0.0026400000000000004 * Pow(rashod, 2)
            Case 100
                Soprot_Vodomer = 0.000766 * Pow(rashod, 2)
            Case 150
                Soprot_Vodomer = 0.00013000000000000002 * Pow(rashod, 2)
            Case 200
                Soprot_Vodomer = 3.5000000000000004E-05 * Pow(rashod, 2)
            Case 250
                Soprot_Vodomer = 0.000018 * Pow(rashod, 2)
        End Select
        ' The result passes through a two-decimal formatted string, so values with more decimals
        ' are rounded to two places.
        Soprot_Vodomer = FormatNumber(Soprot_Vodomer, 2)
        Return Soprot_Vodomer
    End Function

    '****************  СОПРОТИВЛЕНИЕ ТРУБ по 10704-91 ***************************
    Public Function Soprot_10704(diam As Double, rashod As Double, vyazkost As Double, tip_trub As Integer) As Double
        Soprot_10704 = 0
        ' Velocity is 4 × rashod / 1000 divided by π × diam². Example: rashod 10 and diam 0.1 give
        ' 0.04 / 0.0314 ≈ 1.27.
        skorost = (4 * rashod) / 1000 / (Math.PI * Pow(diam, 2))
        ' Only pipe types 1 and 2 are calculated; any other type returns 0. The result, scaled by
        ' 1000, is not rounded.
        Select Case tip_trub
            Case 1  'для сточных труб Д = 150-350 мм с учетом загрязнения К = 0,0015 м
                Soprot_10704 = (0.312 / Pow(diam, 0.226)) * Pow(0.0000019 + vyazkost / (skorost), 0.226) * (1 / (diam)) * (Pow(skorost, 2) / (2 * 9.81)) * 1000
            Case 2  'для водопроводных труб Д = 25-1200 мм
                ' For type 2, a high ratio of velocity to viscosity switches to the shorter
                ' formula that has no viscosity term.
                If skorost / vyazkost >= 919999.9999999999 Then
                    Soprot_10704 = (0.021 / Pow(diam, 0.3)) * (1 / (diam)) * (Pow(skorost, 2) / (2 * 9.81)) * 1000
                Else
                    Soprot_10704 = (1 / Pow(diam, 0.3)) * Pow(0.0000015 + vyazkost / (skorost), 0.3) * (1 / (diam)) * (Pow(skorost, 2) / (2 * 9.81)) * 1000
                End If
        End Select
    End Function

    '****************  СОПРОТИВЛЕНИЕ ТРУБ по 18599-2001 ***************************
    Public Function Soprot_18599(diam As Double, rashod As Double) As Double
        Soprot_18599 = 0
        skorost = (4 * rashod) / 1000 / (Math.PI * Pow(diam, 2))
        ' Loss is 0.685 × v^1.774 / d^1.226. With the example above, v ≈ 1.27 and d = 0.1 give
        ' about 17.7.
        Soprot_18599 = 0.685 * Pow(skorost, 1.774) / Pow(diam, 1.226)
    End Function

    '****************  вытягиваем картинку базы  ***************************
    Function Base64ToImage(base64String As String) As Image
        Try
            Dim imageBytes() As Byte = Convert.FromBase64String(base64String)
            ' The stream is not disposed, because Image.FromStream needs its stream to stay open
            ' while the image is used.
            Dim ms As MemoryStream = New MemoryStream(imageBytes, 0, imageBytes.Length)
            ms.Write(imageBytes, 0, imageBytes.Length)
            Dim image As Image = Image.FromStream(ms, True)
            Return image
        Catch ex As Exception
            ' Invalid Base64 or bytes that are not an image return Nothing instead of throwing.
            Return Nothing
        End Try
    End Function

    '****************  запихиваем картинку в базу  ***************************
    Public Function ImageToBase64(image As Image, format As System.Drawing.Imaging.ImageFormat) As String
        Using ms As MemoryStream = New MemoryStream()
            ' The image is encoded in the requested format. The resulting string is what
            ' Base64ToImage accepts back.
            image.Save(ms, format)
            Dim imageBytes As Byte() = ms.ToArray()
            Dim base64String As String = Convert.ToBase64String(imageBytes)
            Return base64String
        End Using
    End Function

    '****************  ПРОВЕРЯЕМ OLE DB  ***************************
    Public Sub checkOleDB()
        For Each row As DataRow In table.Rows
            ' Provider names must match exactly. When both are present, Jet wins, because it is
            ' tested first below.
            If row(0) = "Microsoft.Jet.OLEDB.4.0" Then jetOleDb = True
            If row(0) = "Microsoft.ACE.OLEDB.12.0" Then aceOleDb = True
        Next
        If jetOleDb = True Then
            ' The driver label is updated only while F_Civil_Data is the active MDI child.
            If F_Main.ActiveMdiChild.Name = F_Civil_Data.Name Then F_Civil_Data.lblDraiv.Text = "Microsoft.Jet.OLEDB.4.0"
            OLE_DB = True
        ElseIf aceOleDb = True Then
            If F_Main.ActiveMdiChild.Name = F_Civil_Data.Name Then F_Civil_Data.lblDraiv.Text = "Microsoft.ACE.OLEDB.12.0"
            OLE_DB = False
        Else
            If F_Main.ActiveMdiChild.Name = F_Civil_Data.Name Then F_Civil_Data.lblDraiv.Text = "None instaled"
            ' With neither provider found, OLE_DB keeps its previous value and only a message is
            ' shown.
            MsgBox("None instaled")
        End If
    End Sub

    '****************  ПРОВЕРЯЕМ ВВОДИМОЕ  ***************************
    Public Sub CheckText(txtCheck As TextBox)
        ' Non-numeric input is replaced by its leading number: "12abc" becomes "12" and "abc"
        ' becomes "0".
        If Not IsNumeric(txtCheck.Text) Then
            txtCheck.Text = Val(txtCheck.Text)
        End If
    End Sub

    '****************  ИНТЕРПОЛЯЦИЯ  ***************************
    Public Function Interpolyaciya(X1 As Decimal, X2 As Decimal, Y1 As Decimal, Y2 As Decimal, znach As Decimal) As Decimal
        ' X1 and Y1 are the two argument bounds, and X2 and Y2 are the values at them. Example: X1
        ' = 10, Y1 = 20, X2 = 100, Y2 = 200 and znach = 15 give 5 × 100 / 10 + 100 = 150. Equal X1
        ' and Y1 make the Decimal division throw.
        Interpolyaciya = ((znach - X1) * (Y2 - X2) / (Y1 - X1)) + X2
    End Function

    '****************  Коэф. сопротивления КАНАЛОВ  ***************************''
    Public Function soprotivlenie(diametr As Decimal, ploshad As Decimal, rashod As Decimal, skorost As Decimal, sherohovatost As Decimal)
        ' The hydraulic radius is diametr / 4. The exponent x depends on roughness and radius, and
        ' C = R^(x + 0.5) / roughness. The result is v² / C². Example: diametr 1 and roughness
        ' 0.013 give R = 0.25 and C ≈ 31.
        Dim radius = diametr / 4
        Dim x As Decimal = (2.5 * Sqrt(sherohovatost)) - 0.13 - (0.75 * Sqrt(radius) * (Sqrt(sherohovatost) - 0.1))
        Dim C As Decimal = (1 / sherohovatost) * Pow(radius, x + 0.5)
        Return Pow(skorost, 2) / Pow(C, 2)
    End Function

    '****************  Бетонного лотка  ***************************
    Public Function Beton_Lotok(diametrK As Decimal, tipK As String, radiusT As Decimal, lotok As Decimal) As Decimal
        Dim Nkol As Decimal
        ' 0.4 is added to the diameter and 0.03 to the tray height. The volume is the enlarged
        ' cylinder minus the pipe volume over the original diameter, times the count for tipK.
        diametrK = diametrK + 0.4
        lotok = lotok + 0.03

        ' An unlisted tipK leaves Nkol at 0, so nothing is subtracted.
        Select Case tipK
            Case "КСЛ"
                Nkol = 1
            Case "КСП"
                Nkol = 1
            Case "КСУ1"
                Nkol = 1.5
            Case "КСУ2"
                Nkol = 2
        End Select
        ' Example: "КСЛ" with diametrK 1, lotok 0.2 and radiusT 0.1 gives 1.539 × 0.23 − 0.0314 ≈
        ' 0.32.
        Return FormatNumber(((PI * Pow(diametrK / 2, 2)) * lotok) - ((PI * Pow(radiusT, 2) * (diametrK - 0.4)) * Nkol), 2)
    End Function

    '****************  Sizing grdBetonStal_CellPainting  ***************************
    Public Sub grdBetonStal_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        ' Applies to column header cells only; the top-left corner cell has ColumnIndex -1 and is
        ' excluded. Background and content are drawn in the lower half of the cell. Example: a
        ' 40-pixel header is drawn from Y + 20 with height 20.
        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            Dim New_Rectangle As Rectangle = e.CellBounds
            New_Rectangle.Y = New_Rectangle.Y + e.CellBounds.Height / 2
            New_Rectangle.Height = e.CellBounds.Height / 2
            e.PaintBackground(New_Rectangle, True)
            e.PaintContent(New_Rectangle)
            ' Marking the event handled stops the grid's default full-height painting of the
            ' header.
            e.Handled = True
        End If
    End Sub

    '****************  ПРОВЕРЯЕМ В ТАБЛИЦЕ  ***************************
    '****************  Определяем размеры - b, h  ***************************
    Public Function BetonStal(element As String, grd As DataGridView) As Decimal()
        ' Returns columns 0 and 1 of the first row whose header equals element. With no match,
        ' both values are 0.
        Dim NumberCell(1) As Decimal
        For i = 0 To grd.RowCount - 1
            If grd.Rows(i).HeaderCell.Value = element Then
                ' Only column 0 is checked. If it is not numeric, both columns are read through
                ' Val.
                If IsNumeric(grd.Rows(i).Cells(0).Value) Then
                    NumberCell(0) = grd.Rows(i).Cells(0).Value
                    NumberCell(1) = grd.Rows(i).Cells(1).Value
                Else
                    NumberCell(0) = Val(grd.Rows(i).Cells(0).Value)
                    NumberCell(1) = Val(grd.Rows(i).Cells(1).Value)
                End If
                Return NumberCell

            End If
        Next
        Return NumberCell
    End Function

    '****************  ПРОВЕРЯЕМ В ТАБЛИЦЕ  ***************************
    '****************  Определяем кол-во колодцев  ***************************
    Public Function KolichestvoKoloc(rabchast As Integer) As Integer()
        Dim arrayKol(2) As Integer
        arrayKol(0) = 0
        arrayKol(1) = 0
        arrayKol(2) = 0
        ' The length is split into 900 and 600 pieces, and only the two counts are returned. 2100
        ' leaves 300, so one 900 is traded for two 600s, giving {1, 2}. 1500 gives {1, 1} and 1800
        ' gives {2, 0}.
        arrayKol(0) = rabchast \ 900
        arrayKol(2) = rabchast - (arrayKol(0) * 900)
        If arrayKol(2) = 300 Then
            arrayKol(0) = (rabchast - 600) \ 900
        End If
        If arrayKol(2) = 600 Then
            arrayKol(1) = 1
        Else
            arrayKol(1) = (rabchast - (900 * arrayKol(0))) \ 600
        End If

        Return {arrayKol(0), arrayKol(1)}

    End Function
    '*******************    ОТКРЫВАЕМ ТАБЛИЦУ  ********************
    Sub OpenDB(ByVal TablePuth As String, ByVal SQLQuery As String, ByVal cmbTable As System.Windows.Forms.ComboBox, ByVal tsPath As System.Windows.Forms.ToolStripComboBox)
        ' A missing file leaves both lists untouched.
        If IO.File.Exists(TablePuth) Then
            Dim conn As OleDbConnection
            Dim cmd As OleDbCommand
            checkOleDB()
            If OLE_DB = True Then
                conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + TablePuth)
            Else
                conn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" + TablePuth)
            End If
            ' The old binding is removed before the new table is attached.
            cmbTable.DataSource = Nothing
            Dim dbTable As New DataTable
            dbTable.Clear()
            cmd = New OleDbCommand(SQLQuery, conn)
            Try
                conn.Open()
                ' The query runs once here and again inside Fill. Its result must contain FileName
                ' and PuthFile columns.
                cmd.ExecuteNonQuery()
                Dim oleDB As New OleDbDataAdapter(cmd)
                oleDB.Fill(dbTable)
                cmbTable.DataSource = dbTable
                cmbTable.DisplayMember = "FileName"
                cmbTable.ValueMember = "PuthFile"
            Finally
                ' The connection is always closed. Errors are not caught here and reach the
                ' caller.
                conn.Close()
            End Try
            'Создаём выпадающий список путей
            tsPath.Items.Clear()
            ' The path list is rebuilt from PuthFile in the same order as the combo box.
            For Each it As DataRowView In cmbTable.Items
                tsPath.Items.Add(it.Row.Item("PuthFile"))
            Next
        End If
    End Sub
    '*******************    СОХРАНЯЕМ ТАБЛИЦУ  ********************
    Sub SaveDB(ByVal TablePuth As String, ByVal SQLQuery As String)
        Try
            Dim cmd As OleDbCommand
            Dim conn As OleDbConnection
            ' A missing file is skipped silently.
            If IO.File.Exists(TablePuth) Then
                cmd = New OleDbCommand()
                checkOleDB()
                If OLE_DB = True Then
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + TablePuth)
                Else
                    conn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" + TablePuth)
                End If
                cmd.Connection = conn
                conn.Open()
                Try
                    ' SQLQuery is executed exactly as the caller built it.
                    Dim sql As New OleDbCommand(SQLQuery, conn)
                    sql.ExecuteNonQuery()
                Finally
                    conn.Close()
                End Try
            End If
        Catch ex As Exception
            ' Any failure is shown together with the query text instead of being rethrown.
            MsgBox(ex.Message + vbCrLf + SQLQuery)
        End Try
    End Sub
    ''' <summary>
    ''' Enumerates the providers afresh on every call instead of using the module's cached table.
    ''' Returns a heading followed by each SOURCES_NAME on its own line.
    ''' </summary>
    Function DataDrivers()
        Dim str As String = "Установленные драйверы:"
        Dim enumerator1 As New OleDbEnumerator()
        Dim table1 As DataTable = enumerator1.GetElements()
        For Each row As DataRow In table1.Rows
            str = str + vbCrLf + row.Item("SOURCES_NAME").ToString
        Next
        Return str
    End Function
End Module
End Namespace
