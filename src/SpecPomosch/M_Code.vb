' Shared helpers for the application's forms: clipboard and row-colouring routines for
' DataGridView, builders and loaders for a seven-column labour-cost grid and for variant grids
' whose columns from index 4 onward each hold one variant, Excel output through Office interop,
' head-loss and concrete-volume formulas, Image/Base64 conversion, and OLE DB access to database
' files. Several methods share the module field X_int as their loop counter, and skorost as the
' last computed velocity, so each one resets or overwrites it before use. OpenDB and SaveDB first
' call checkOleDB, which sets OLE_DB, and then choose the Jet or ACE provider from it. The grid
' methods address columns by fixed index, as laid out by Creat_Table and Variants_AddRow.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

Imports oData = System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace SpecPomosch
Module M_Code

    ''' <summary>
    ''' Loop counter shared by Clear_Vybor, Validate_Vybor, Update_Vybor, Open_Table, Edit_Table and
    ''' Print_Table. Each sets it to 0 before its loop, so a value left by one call means nothing to
    ''' the next.
    ''' </summary>
    Dim X_int As Integer
    ''' <summary>
    ''' Holds the column-1 text of the current row while Update_Vybor rewrites that cell.
    ''' </summary>
    Dim strValue As String
    ''' <summary>
    ''' Flow velocity from the last Soprot_10704 or Soprot_18599 call; each call overwrites it
    ''' before computing its loss.
    ''' </summary>
    Dim skorost As Double
    ''' <summary>
    ''' checkOleDB reads the provider list on each call but never resets these flags, so a driver
    ''' removed later is not noticed until restart.
    ''' </summary>
    Dim jetOleDb As Boolean = False
    Dim aceOleDb As Boolean = False

    ''' <summary>
    ''' Set by checkOleDB. True makes OpenDB and SaveDB use the Jet provider and False the ACE
    ''' provider; it keeps its earlier value (False at start) when neither provider is found.
    ''' </summary>
    Public OLE_DB As Boolean
    ''' <summary>
    ''' Returns its argument unchanged, so callers get back exactly the string they pass in.
    ''' </summary>
    Public Function DecryptData(ByVal data As String) As String
        ' ConStr holds this machine's connection string as it stands (README).
        Return data
    End Function

    ''' <summary>
    ''' Sets every row's background to white except the last one, which the RowCount - 1 bound
    ''' leaves alone.
    ''' </summary>
    Public Sub Clear_Vybor(ByVal table As DataGridView) 'Очистка выбора строк
        X_int = 0
        While (X_int <> table.RowCount - 1)
            table.Rows(X_int).DefaultCellStyle.BackColor = Color.White
            X_int += 1
        End While
    End Sub

    ''' <summary>
    ''' Rows whose column-0 value lies outside -40..40 get the colour from My.Settings.colorStrEnd
    ''' and the rest turn white; exactly 40 or -40 stays white. Like Clear_Vybor, it stops before
    ''' the last row.
    ''' </summary>
    Public Sub Validate_Vybor(ByVal table As DataGridView)
        X_int = 0
        While (X_int <> table.RowCount - 1)
            If table.Rows(X_int).Cells(0).Value > 40 Or table.Rows(X_int).Cells(0).Value < -40 Then
                table.Rows(X_int).DefaultCellStyle.BackColor = My.Settings.colorStrEnd
            Else
                table.Rows(X_int).DefaultCellStyle.BackColor = Color.White
            End If
            X_int += 1
        End While
    End Sub

    Public Sub Update_Vybor(ByVal table As DataGridView)
        F_Main.pbStatus.Value = 0
        F_Main.pbStatus.Visible = True
        ' The progress bar's Maximum is the full row count, although the loop stops one row short
        ' of it.
        F_Main.pbStatus.Maximum = table.RowCount
        X_int = 0
        While X_int <> table.RowCount - 1
            ' In VB an empty or Nothing cell compares equal to "", so only rows with text in
            ' column 1 are rewritten.
            If table.Rows(X_int).Cells(1).Value <> "" Then
                table.CurrentCell = table.Rows(X_int).Cells(1) 'вход в режим редоктирования
                table.BeginEdit(True)
                strValue = table.Rows(table.CurrentCell.RowIndex).Cells(1).Value
                ' Writing a placeholder and then the saved text gives two value changes, so the
                ' grid handles the cell as changed even though it ends as it started: "12" becomes
                ' "kol" and then "12" again.
                table.Rows(table.CurrentCell.RowIndex).Cells(1).Value = "kol"
                table.Rows(table.CurrentCell.RowIndex).Cells(1).Value = strValue
                table.EndEdit()
            End If
            X_int += 1
            F_Main.pbStatus.Value = X_int
        End While
        F_Main.pbStatus.Visible = False
    End Sub


    ''' <summary>
    ''' Random.Next has an exclusive upper bound. minLength 8 and maxLength 12 give 8 to 11
    ''' characters, and equal bounds give exactly minLength. Each character is drawn from the
    ''' 70-character set on the next line.
    ''' </summary>
    Public Function GenerateString(minLength As Integer, maxLength As Integer) As String
        Dim validChars As String = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789!@#$%^&*"
        Dim rnd As New Random
        Dim length As Integer = rnd.Next(minLength, maxLength)
        Dim result As String = String.Empty
        For i As Integer = 0 To length - 1
            result &= validChars(rnd.Next(0, validChars.Length))
        Next
        Return result
    End Function
    Public Sub Copy_Cell(table As DataGridView)
        ' In edit mode only the selected text of a TextBox editing control is copied. An empty
        ' selection copies nothing, and other editing controls are ignored.
        If table.IsCurrentCellInEditMode Then
            Dim ctrl As Control = table.EditingControl
            If TypeOf ctrl Is TextBox Then
                Dim textBox As TextBox = ctrl
                Dim selText As String = textBox.SelectedText
                If selText <> "" Then Clipboard.SetText(selText)
            End If
        Else
            ' Outside edit mode the grid packs its selected cells, and the clipboard is left
            ' untouched when GetClipboardContent returns Nothing.
            Dim content As DataObject = table.GetClipboardContent
            If content IsNot Nothing Then Clipboard.SetDataObject(content)
        End If
    End Sub
    Public Sub Paste_Cell(table As DataGridView)
        If table.IsCurrentCellInEditMode Then
            Dim ctrl As Control = table.EditingControl
            If TypeOf ctrl Is TextBox Then
                Dim textBox As TextBox = ctrl
                Dim clipBoard As String = System.Windows.Forms.Clipboard.GetText
                ' The clipboard text replaces the current selection in the editing TextBox, or is
                ' inserted at the caret when nothing is selected.
                textBox.SelectedText = clipBoard
            End If
        Else
            Dim clpData As String = Clipboard.GetText
            If clpData.EndsWith(vbCrLf) Then clpData = clpData.Substring(0, clpData.Length - vbCrLf.Length)
            Dim startColumn As Integer = table.CurrentCell.ColumnIndex
            Dim startRow As Integer = table.CurrentCell.RowIndex
            Dim columnCount As Integer = table.Columns.Count
            Dim rowCount As Integer = table.Rows.Count
            ' Lines are split on CR LF and cells on tabs; the line break that ends a spreadsheet's
            ' copy is dropped first. Cells past the last column and lines past the last row are
            ' dropped, and no rows are added.
            For Each clpRow As String In clpData.Split(New String() {vbCrLf}, StringSplitOptions.None)
                ' Each pasted line starts again at the current cell's column. With the current
                ' cell in column 1 of a 3-column grid, "a<TAB>b<TAB>c" then CR LF then "d" writes
                ' a and b into columns 1 and 2, drops c, and writes d into column 1 of the next
                ' row.
                Dim iCol As Integer = startColumn
                For Each clpCell As String In clpRow.Split(New Char() {CChar(vbTab)}, StringSplitOptions.None)
                    If iCol < columnCount Then
                        table(iCol, startRow).Value = clpCell
                        iCol += 1
                    Else
                        Exit For
                    End If
                Next
                ' The row bound is checked only after a line is written, so a paste that starts on
                ' the last row writes just its first line.
                startRow += 1
                If startRow >= rowCount Then
                    Exit For
                End If
            Next
        End If
    End Sub
    Public Sub Cut_Cell(table As DataGridView)
        ' In edit mode the TextBox selection is moved to the clipboard and deleted; with no
        ' selection nothing changes.
        If table.IsCurrentCellInEditMode Then
            Dim ctrl As Control = table.EditingControl
            If TypeOf ctrl Is TextBox Then
                Dim textBox As TextBox = ctrl
                If textBox.SelectionLength > 0 Then
                    Clipboard.SetText(textBox.SelectedText)
                    textBox.SelectedText = ""
                End If
            End If
        Else
            ' Outside edit mode the selection is copied first and then cleared by setting each
            ' selected cell to Nothing.
            Dim content As DataObject = table.GetClipboardContent
            If content IsNot Nothing Then Clipboard.SetDataObject(content)
            Dim iCell As Integer
            iCell = table.GetCellCount(DataGridViewElementStates.Selected)
            If iCell > 0 Then
                ' When every cell, hidden ones included, is selected, the grid is copied but not
                ' cleared, and a message is shown instead.
                If table.AreAllCellsSelected(True) Then
                    MessageBox.Show("All cells are selected", "Selected Cells")
                Else
                    For Count As Integer = 0 To iCell - 1
                        table.SelectedCells(Count).Value = Nothing
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected cells to the clipboard before clearing them, so the cleared values can
    ''' be pasted back. Cells are set to Nothing, not to empty text.
    ''' </summary>
    Public Sub Clear_Cell(table As DataGridView)
        Dim iCell As Integer
        Dim content As DataObject = table.GetClipboardContent
        If content IsNot Nothing Then Clipboard.SetDataObject(content)
        iCell = table.GetCellCount(DataGridViewElementStates.Selected)
        If iCell > 0 Then
            For Count As Integer = 0 To iCell - 1
                table.SelectedCells(Count).Value = Nothing
            Next
        End If
    End Sub


#Region "Таблица FDF Остаток"
    ''' <summary>
    ''' Adds seven columns in a fixed order that Open_Table, Edit_Table and Print_Table address by
    ''' index: 0 name, 1 time norm, 2 cost, 3 include checkbox, 4 declared time, 5 cost from it, 6
    ''' note. Only 3, 4 and 6 are editable. Names come from ColumnCount at the moment of adding, so
    ''' an empty grid gets Column0 to Column6.
    ''' </summary>
    Public Sub Creat_Table(table As DataGridView, head As String)
        Dim CellStyle As New DataGridViewCellStyle
        ' One CellStyle instance is assigned to columns 1, 2, 4 and 5, so changing its format or
        ' alignment later changes all four.
        CellStyle.Format = "N2"
        CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim titleColumn As New DataGridViewTextBoxColumn
        titleColumn.HeaderText = head ' Задаём название колонки.
        titleColumn.Name = "Column" & CStr(table.ColumnCount)  ' Задаём имя колонки.
        titleColumn.SortMode = DataGridViewColumnSortMode.NotSortable ' Запрещаем сортировку по имени как и по последующим колонкам.
        titleColumn.Width = 800
        titleColumn.ReadOnly = True
        table.Columns.Add(titleColumn)

        Dim titleColumn_2 As New DataGridViewTextBoxColumn
        titleColumn_2.HeaderText = "Норма времени чел/час"
        titleColumn_2.Name = "Column" & CStr(table.ColumnCount)
        titleColumn_2.SortMode = DataGridViewColumnSortMode.NotSortable
        titleColumn_2.Width = 100
        titleColumn_2.ReadOnly = True
        table.Columns.Add(titleColumn_2)
        table.Columns(1).DefaultCellStyle = CellStyle

        Dim titleColumn_6 As New DataGridViewTextBoxColumn
        titleColumn_6.HeaderText = "Стоимость работ в сом"
        titleColumn_6.Name = "Column" & CStr(table.ColumnCount)
        titleColumn_6.SortMode = DataGridViewColumnSortMode.NotSortable
        titleColumn_6.Width = 100
        titleColumn_6.ReadOnly = True
        table.Columns.Add(titleColumn_6)
        table.Columns(2).DefaultCellStyle = CellStyle

        Dim titleColumn_3 As New DataGridViewCheckBoxColumn
        titleColumn_3.HeaderText = "Учитывать?"
        titleColumn_3.Name = "Column" & CStr(table.ColumnCount)
        titleColumn_3.SortMode = DataGridViewColumnSortMode.NotSortable
        titleColumn_3.Width = 100
        table.Columns.Add(titleColumn_3)

        Dim titleColumn_4 As New DataGridViewTextBoxColumn
        titleColumn_4.HeaderText = "Заявленное время работы"
        titleColumn_4.Name = "Column" & CStr(table.ColumnCount)
        titleColumn_4.SortMode = DataGridViewColumnSortMode.NotSortable
        titleColumn_4.Width = 100
        table.Columns.Add(titleColumn_4)
        table.Columns(4).DefaultCellStyle = CellStyle

        Dim titleColumn_5 As New DataGridViewTextBoxColumn
        titleColumn_5.HeaderText = "Стоимость работ"
        titleColumn_5.Name = "Column" & CStr(table.ColumnCount)
        titleColumn_5.SortMode = DataGridViewColumnSortMode.NotSortable
        titleColumn_5.Width = 100
        titleColumn_5.ReadOnly = True
        table.Columns.Add(titleColumn_5)
        table.Columns(5).DefaultCellStyle = CellStyle

        Dim titleColumn_7 As New DataGridViewTextBoxColumn
        titleColumn_7.HeaderText = "Примечание"
        titleColumn_7.Name = "Column" & CStr(table.ColumnCount)
        titleColumn_7.SortMode = DataGridViewColumnSortMode.NotSortable
        titleColumn_7.Width = 500
        table.Columns.Add(titleColumn_7)
    End Sub
    Public Sub Open_Table(table As DataGridView, file_path As String, cena As Double)
        Dim name As String = ""
        Dim ed As String = ""
        Dim zena As Double

        ' The path is appended directly to the application folder, so file_path must begin with a
        ' path separator. Fields are read with Encoding.Default and split on semicolons.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & file_path, System.Text.Encoding.Default)
            MyReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            MyReader.SetDelimiters(";")
            Dim currentRow As String()
            While Not MyReader.EndOfData
                currentRow = MyReader.ReadFields()
                ' Each line is expected to hold name, unit and rate. A grid row is added only when
                ' the third field is reached, so a line with fewer fields adds nothing.
                X_int = 0
                Dim currentField As String
                For Each currentField In currentRow
                    Select Case X_int
                        Case 0
                            name = currentField
                        Case 1
                            ed = currentField
                        Case 2
                            ' A non-numeric rate goes through Val, which reads leading digits with
                            ' a dot as the decimal point and gives 0 when there are none: "2.5 ч"
                            ' gives 2.5 and "—" gives 0. Numeric text is converted by CType under
                            ' the current culture.
                            If Not IsNumeric(currentField) Then
                                zena = Val(currentField)
                            Else
                                zena = CType(currentField, Double)
                            End If
                            X_int = 0
                            table.Rows.Add()
                            ' Example: rate 2.5 with cena 300 puts 2.5 in columns 1 and 4 and 750
                            ' in columns 2 and 5, so the declared columns start equal to the norm.
                            table.Rows((table.RowCount - 1)).HeaderCell.Value = name ' № п/п
                            table.Rows((table.RowCount - 1)).Cells(0).Value = ed ' Единица измерения 
                            table.Rows((table.RowCount - 1)).Cells(1).Value = zena ' Расценка
                            table.Rows((table.RowCount - 1)).Cells(2).Value = table.Rows(table.RowCount - 1).Cells(1).Value * cena
                            table.Rows((table.RowCount - 1)).Cells(4).Value = zena
                            table.Rows((table.RowCount - 1)).Cells(5).Value = table.Rows(table.RowCount - 1).Cells(1).Value * cena
                    End Select
                    X_int += 1
                Next


            End While
        End Using
    End Sub
    ''' <summary>
    ''' Rows 0 to itog - 1 take part, and row itog - 1 receives the totals; edits in rows from itog
    ''' onward are ignored. Editing column 4 recomputes column 5 of that row as declared time times
    ''' cena. Editing column 3 or 4 recomputes the totals.
    ''' </summary>
    Public Sub Edit_Table(table As DataGridView, cena As Double, itog As Integer)
        If table.CurrentCell.RowIndex < itog Then
            If table.CurrentCell.ColumnIndex = 4 Then
                ' Non-numeric text goes through Val as in Open_Table; "3,5" gives 3 because Val
                ' stops at the comma.
                If Not IsNumeric(table.Rows(table.CurrentCell.RowIndex).Cells(4).Value) Then
                    table.Rows(table.CurrentCell.RowIndex).Cells(5).Value = Val(table.Rows(table.CurrentCell.RowIndex).Cells(4).Value) * cena
                Else
                    table.Rows(table.CurrentCell.RowIndex).Cells(5).Value = table.Rows(table.CurrentCell.RowIndex).Cells(4).Value * cena
                End If

            End If
            If table.CurrentCell.ColumnIndex = 3 Or table.CurrentCell.ColumnIndex = 4 Then

                X_int = 0
                Dim zena As Double = 0 'Заявленная цена
                Dim zena_2 As Double = 0 ' Заявленная в контракте времени работ
                ' Over rows 0 to itog - 1, including the totals row itself, checked rows add
                ' column 2 to zena and column 5 to zena_2. Such a row turns bold MistyRose when
                ' column 5 is below 1000 and bold Magenta otherwise, and unchecked rows return to
                ' white regular text.
                While X_int <> itog
                    If table.Rows(X_int).Cells(3).Value = True Then
                        zena = zena + table.Rows(X_int).Cells(2).Value 'Заявленное количество
                        zena_2 = zena_2 + table.Rows(X_int).Cells(5).Value 'Заявленная стоимость работ
                        If table.Rows(X_int).Cells(5).Value < 1000 Then
                            table.Rows(X_int).DefaultCellStyle.BackColor = Color.MistyRose
                            table.Rows(X_int).DefaultCellStyle.Font = New Font("Segoe Print", 9, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
                        Else
                            table.Rows(X_int).DefaultCellStyle.BackColor = Color.Magenta
                            table.Rows(X_int).DefaultCellStyle.Font = New Font("Segoe Print", 9, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
                        End If
                    Else
                        table.Rows(X_int).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(204, Byte))
                        table.Rows(X_int).DefaultCellStyle.BackColor = Color.White
                    End If
                    X_int += 1 ' увеличение счетчика
                End While
                ' X_int now equals itog, so the totals land in row itog - 1. Example: two checked
                ' rows with column 2 of 1000 and 1500 and column 5 of 1200 and 1400 give 2500,
                ' 2600 and a note showing a difference of 100.
                table.Rows(X_int - 1).Cells(2).Value = zena 'Заявленное количество
                table.Rows(X_int - 1).Cells(5).Value = zena_2 'Заявленная стоимость работ 
                table.Rows(X_int - 1).Cells(6).Value = "Разница составляет " & FormatNumber(zena_2 - zena)
            End If
            ' The totals row is restyled last, so it keeps SkyBlue even when the loop has coloured
            ' it.
            table.Rows(itog - 1).DefaultCellStyle.BackColor = Color.SkyBlue
            table.Rows(itog - 1).DefaultCellStyle.Font = New Font("Segoe Print", 9, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        End If
    End Sub
    ''' <summary>
    ''' The file text of a variant grid (F_NasosSKV, F_NasosII, F_Rezervuar): one line per grid
    ''' row, holding the values of columns 4 onward joined by ";".
    ''' </summary>
    Public Function Variants_Text(ByVal table As DataGridView) As String
        ' Each row becomes one line and an empty cell adds an empty field, so a row whose two
        ' variant columns hold 5 and nothing becomes "5;". Lines are joined with CR LF, which
        ' Variants_Load removes before splitting.
        Return String.Join(vbCrLf, From r As DataGridViewRow In table.Rows Select String.Join(";", From c As DataGridViewCell In r.Cells Where c.ColumnIndex > 3 Select CStr(c.Value)))
    End Function

    ''' <summary>
    ''' Puts that text back, replacing every variant column: line i fills row i and field i2 goes
    ''' to column i2 + 4, which is added, named from the form's colCount, when missing.
    ''' </summary>
    Public Sub Variants_Load(ByVal table As DataGridView, ByVal text As String, ByRef colCount As Integer)
        ' Every column past index 3 is removed first, so the variants are rebuilt only from the
        ' text and not merged with earlier ones.
        While table.ColumnCount > 4
            table.Columns.RemoveAt(table.ColumnCount - 1)
        End While
        ' Removing CR and then splitting on LF accepts both CR LF and LF line ends. Lines beyond
        ' the row count are ignored, and rows beyond the line count keep empty variant cells.
        Dim Lines = Split(Replace(text, vbCr, ""), vbLf)
        For i = 0 To Math.Min(Lines.Length, table.RowCount) - 1
            Dim Rows = Split(Lines(i), ";")
            For i2 = 0 To Rows.Length - 1
                ' Column i2 + 4 exists only when ColumnCount >= i2 + 5. With the four fixed
                ' columns, the line "7;8" adds column 4 at i2 = 0 and column 5 at i2 = 1, and
                ' later lines reuse them; a longer later line adds columns that stay empty in
                ' earlier rows.
                If i2 + 5 > table.ColumnCount Then Variants_Column(table, colCount)
                table.Rows.Item(i).Cells(i2 + 4).Value = Rows(i2)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Adds a variant column ("Вариант n") to a variant grid, named from the form's colCount, and
    ''' returns its index.
    ''' </summary>
    Public Function Variants_Column(ByVal table As DataGridView, ByRef colCount As Integer) As Integer
        Dim gcCel As New DataGridViewTextBoxColumn()
        ' The number comes from ColumnCount before the add, so with four fixed columns the first
        ' becomes "Вариант 1". The name comes from colCount, which only grows, so names stay
        ' distinct after Variants_Load removes columns and new ones are added.
        gcCel.HeaderText = "Вариант " & table.ColumnCount - 3
        gcCel.Name = "Column" & colCount
        colCount = colCount + 1
        gcCel.SortMode = DataGridViewColumnSortMode.NotSortable
        Return table.Columns.Add(gcCel)
    End Function

    ''' <summary>
    ''' A new variant of a variant grid: its column becomes current, and the first variant gets the
    ''' default inputs while every later one copies the inputs of the column to its left. Returns
    ''' the column's index.
    ''' </summary>
    Public Function Variants_Add(ByVal table As DataGridView, ByRef colCount As Integer, ByVal vvod() As Integer, ByVal defaults() As Double) As Integer
        ' Column 4 is the first variant, so Y > 4 means there is a column to the left to copy
        ' from. Only the rows listed in vvod are filled, and defaults(n) belongs to row vvod(n):
        ' vvod {2, 5} with defaults {1.5, 10} gives the first variant 1.5 in row 2 and 10 in row
        ' 5.
        Dim Y = Variants_Column(table, colCount)
        ' Making row 0 of the new column current scrolls it into view and sends the next edit
        ' there.
        table.CurrentCell = table.Rows(0).Cells(Y)
        For n = 0 To vvod.Length - 1
            If Y > 4 Then
                table.Rows(vvod(n)).Cells(Y).Value = table.Rows(vvod(n)).Cells(Y - 1).Value
            Else table.Rows(vvod(n)).Cells(Y).Value = defaults(n)
            End If
        Next
        Return Y
    End Function

    ''' <summary>
    ''' Adds one indicator row to a variant grid. A row with no symbol is a bold Aquamarine section
    ''' heading, and a row with a formula is a LightSkyBlue computed row; the rest are inputs.
    ''' </summary>
    Public Sub Variants_AddRow(ByVal table As DataGridView, num As String, name As String, symbol As String, formula As String)
        ' The four values fill columns 0 to 3, which is why variant columns begin at index 4. The
        ' header shows the 1-based position through Str, which puts a space before positive
        ' numbers, so row 0 shows " 1".
        Dim X As Integer = table.Rows.Add(num, name, symbol, formula)
        table.Rows(X).HeaderCell.Value = Str(X + 1)
        ' The symbol is tested first, so a row with no symbol becomes a heading even when it has a
        ' formula.
        If symbol = "" Then
            table.Rows(X).DefaultCellStyle.BackColor = Color.Aquamarine
            table.Rows(X).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        ElseIf formula <> "" Then
            table.Rows(X).DefaultCellStyle.BackColor = Color.LightSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' Export of a calculation grid (the pump and reservoir forms): the form's template goes to
    ''' the Spec folder under My Documents, its first sheet gets the column headers on row 1 and
    ''' the grid's rows below, and Excel is shown.
    ''' </summary>
    Public Sub Export_Grid(ByVal table As DataGridView, ByVal template As Byte(), ByVal name As String)
        ' The template bytes overwrite any earlier export with the same name, and the Spec folder
        ' is created when missing.
        Dim path As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\" & name & ".xlsx"
        My.Computer.FileSystem.CreateDirectory(IO.Path.GetDirectoryName(path))
        My.Computer.FileSystem.WriteAllBytes(path, template, False)
        Dim app As New Excel.Application
        Dim sheet As Excel.Worksheet = app.Workbooks.Open(path).Sheets(1)
        ' ChrW(65 + c) gives A for column 0, B for column 1 and so on through single letters. Data
        ' starts on sheet row 2, so row 0 of grid column 2 goes to C2.
        For c = 0 To table.ColumnCount - 1
            sheet.Range(ChrW(65 + c) & 1).Value = table.Columns(c).HeaderText
            For r = 0 To table.RowCount - 1
                sheet.Range(ChrW(65 + c) & (r + 2)).Value = table.Rows(r).Cells(c).Value
            Next
        Next
        ' The workbook is shown without saving, so the written values exist only in the open Excel
        ' window until the user saves them.
        app.Visible = True
    End Sub

    Public Sub Print_Table(table As DataGridView, text As TextBox)
        ' Declared outside the Try so that the Catch block can close Excel when a step fails.
        Dim ObjectExcel As Object = Nothing
        Try
            F_Sbornik.pbStat.Value = 0
            F_Sbornik.lblStatus.Visible = True
            F_Sbornik.pbStat.Visible = True
            F_Sbornik.pbStat.Maximum = table.RowCount

            Dim ObjectBook As Object
            Dim ObjectList As Object
            ObjectExcel = New Excel.Application

            ObjectBook = ObjectExcel.Workbooks.Add()
            ObjectList = ObjectBook.ActiveSheet
            ' Excel stays hidden while the sheet is built and is shown only after every row is
            ' written.
            ObjectExcel.Visible = False

            ' Row 1 holds the title from the text box, merged across A to G; row 2 holds the
            ' headers.
            ObjectList.Range("A1").Value = text.Text
            ObjectList.Range("A1").Font.Bold = True
            ObjectList.Range("A1:G1").Merge
            ObjectList.Range("A1:G1").Cells.HorizontalAlignment = -4108
            ObjectList.Range("A1:G1").BorderAround()

            ObjectList.Range("A2").Value = "№ п/п"
            ObjectList.Range("A:A").ColumnWidth = 10
            ObjectList.Range("A2").BorderAround()

            ObjectList.Range("B2").Value = table.Columns(0).HeaderText ' Наименование работы
            ObjectList.Range("B:B").ColumnWidth = 150
            ObjectList.Range("B2").BorderAround()

            ObjectList.Range("C2").Value = table.Columns(1).HeaderText 'Единица измерения 
            ObjectList.Range("C:C").ColumnWidth = 10
            ObjectList.Range("C2").BorderAround

            ObjectList.Range("D2").Value = table.Columns(2).HeaderText 'Заявленное количество 
            ObjectList.Range("D:D").ColumnWidth = 10
            ObjectList.Range("D2").BorderAround()

            ' The checkbox column 3 is not exported, so sheet columns E, F and G take grid columns
            ' 4, 5 and 6.
            ObjectList.Range("E2").Value = table.Columns(4).HeaderText 'Заявленное время
            ObjectList.Range("E:E").ColumnWidth = 11
            ObjectList.Range("E2").BorderAround()

            ObjectList.Range("F2").Value = table.Columns(5).HeaderText 'Заявленная стоимость работ
            ObjectList.Range("F:F").ColumnWidth = 10
            ObjectList.Range("F2").BorderAround()

            ObjectList.Range("G2").Value = table.Columns(6).HeaderText 'Примечание 
            ObjectList.Range("G:G").ColumnWidth = 40
            ObjectList.Range("G2").BorderAround()

            ObjectList.Range("A2:G2").Font.Bold = True
            ObjectList.Range("A2:G2").HorizontalAlignment = -4108
            ObjectList.Range("A2:G2").VerticalAlignment = -4108
            ObjectList.Range("A2:G2").WrapText = True
            ObjectList.Range("G:G").WrapText = True
            X_int = 0
            While X_int <> table.RowCount
                ' Grid row n goes to sheet row n + 3, below the title and header rows, with the
                ' grid's row header in column A.
                ObjectList.Range("A" & X_int + 3).Value = table.Rows(X_int).HeaderCell.Value '№ п/п
                ObjectList.Range("A" & X_int + 3).BorderAround()
                ObjectList.Range("A" & X_int + 3).Cells.HorizontalAlignment = -4108
                ObjectList.Range("B" & X_int + 3).Value = table.Rows(X_int).Cells(0).Value 'Наименование работы
                ObjectList.Range("B" & X_int + 3).BorderAround()
                ' A zero in columns 1, 2, 4 or 5 leaves the sheet cell blank, though its border is
                ' still drawn below.
                If table.Rows(X_int).Cells(1).Value <> 0 Then 'Единица измерения 
                    ObjectList.Range("C" & X_int + 3).Value = table.Rows(X_int).Cells(1).Value
                    ObjectList.Range("C" & X_int + 3).Cells.HorizontalAlignment = -4108
                End If

                If table.Rows(X_int).Cells(2).Value <> 0 Then 'Заявленное количество 
                    ObjectList.Range("D" & X_int + 3).Value = table.Rows(X_int).Cells(2).Value
                    ObjectList.Range("D" & X_int + 3).Cells.HorizontalAlignment = -4108
                End If
                ObjectList.Range("C" & X_int + 3).BorderAround()
                ObjectList.Range("D" & X_int + 3).BorderAround()

                If table.Rows(X_int).Cells(4).Value <> 0 Then 'Заявленное время
                    ObjectList.Range("E" & X_int + 3).Value = table.Rows(X_int).Cells(4).Value
                    ObjectList.Range("E" & X_int + 3).Cells.HorizontalAlignment = -4108
                End If
                If table.Rows(X_int).Cells(5).Value <> 0 Then 'Заявленная стоимость работ 
                    ObjectList.Range("F" & X_int + 3).Value = table.Rows(X_int).Cells(5).Value
                    ObjectList.Range("F" & X_int + 3).Cells.HorizontalAlignment = -4108
                End If
                ObjectList.Range("E" & X_int + 3).BorderAround()
                ObjectList.Range("F" & X_int + 3).BorderAround()
                ObjectList.Range("G" & X_int + 3).Value = table.Rows(X_int).Cells(6).Value ' Примечание
                ObjectList.Range("G" & X_int + 3).BorderAround()
                ObjectList.Range("G" & X_int + 3).Cells.HorizontalAlignment = -4108

                ' Rows ticked in column 3, the rows Edit_Table totals, are written bold with a
                ' filled background.
                If table.Rows(X_int).Cells(3).Value = True Then
                    ObjectList.Range("A" & X_int + 3 & ":G" & X_int + 3).Font.Bold = True
                    ObjectList.Range("A" & X_int + 3 & ":G" & X_int + 3).Interior.Color = "65535"
                End If
                F_Sbornik.pbStat.Value = X_int
                X_int += 1
            End While
            ObjectExcel.Visible = True
        Catch ex As Exception
            Call MsgBox(ex.Message)
            ' After a failure Excel is told to quit without save prompts and its COM reference is
            ' released.
            If ObjectExcel IsNot Nothing Then
                ObjectExcel.DisplayAlerts = False
                ObjectExcel.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(ObjectExcel)
            End If
        Finally
            ' Runs whether or not the export succeeded, so the progress controls are always hidden
            ' again.
            F_Sbornik.pbStat.Visible = False
            F_Sbornik.lblStatus.Visible = False
        End Try

    End Sub
#End Region

    'Расчет потерь напора на водомерах
    Public Function Soprot_Vodomer(diam As Double, rashod As Double) As Double
        Dim sopr As Double = 0
        ' diam must equal a listed diameter exactly; any other value, such as 30, returns 0.
        ' Example: diam 25 and rashod 1.5 give 2.64 × 2.25 = 5.94.
        Select Case diam
            Case 15
                sopr = 14.5 * rashod ^ 2
            Case 20
                sopr = 5.18 * rashod ^ 2
            Case 25
                sopr = 2.64 * rashod ^ 2
            Case 32
                sopr = 1.3 * rashod ^ 2
            Case 40
                sopr = 0.5 * rashod ^ 2
            Case 50
                sopr = 0.143 * rashod ^ 2
            Case 65
                sopr = 0.0081 * rashod ^ 2
            Case 80
                sopr = 0.00264 * rashod ^ 2
            Case 100
                sopr = 0.000766 * rashod ^ 2
            Case 150
                sopr = 0.00013 * rashod ^ 2
            Case 200
                sopr = 0.000035 * rashod ^ 2
            Case 250
                sopr = 0.000018 * rashod ^ 2
        End Select
        ' FormatNumber rounds to two decimals as text, and assigning that text back to the Double
        ' parses it again.
        sopr = FormatNumber(sopr, 2)
        Return sopr
    End Function

    'Расчет потерь напора согласно 10.07.04-0
    Public Function Soprot_10704(diam As Double, rashod As Double, vyazkost As Double, tip_trub As Integer) As Double
        Dim sopr As Double = 0
        ' Velocity is rashod / 1000 over the circle area π·diam²/4, written as
        ' 4·rashod/1000/(π·diam²). diam 0.1 and rashod 10 give about 1.27.
        skorost = 4 * rashod / 1000 / (Math.PI * diam ^ 2)
        ' Only tip_trub 1 and 2 have formulas; any other type returns 0. For type 2 the ratio
        ' skorost / vyazkost chooses between a form without the viscosity term and the full one.
        Select Case tip_trub
            Case 1 'ПВХ
                sopr = 0.312 / diam ^ 0.226 * (0.0000019 + vyazkost / skorost) ^ 0.226 * (1 / diam) * (skorost ^ 2 / 19.62) * 1000
            Case 2
                If skorost / vyazkost >= 919999.9999999999 Then
                    sopr = 0.021 / diam ^ 0.3 * (1 / diam) * (skorost ^ 2 / 19.62) * 1000
                Else
                    sopr = 1 / diam ^ 0.3 * (0.0000015 + vyazkost / skorost) ^ 0.3 * (1 / diam) * (skorost ^ 2 / 19.62) * 1000
                End If
        End Select
        Return sopr
    End Function
    'Расчет потерь напора на 18599
    Public Function Soprot_18599(diam As Double, rashod As Double) As Double
        Dim sopr As Double = 0
        skorost = 4 * rashod / 1000 / (Math.PI * diam ^ 2)

        ' Same velocity as Soprot_10704. For diam 0.1 and rashod 10: skorost ≈ 1.273, 1.273^1.774
        ' ≈ 1.535 and 0.1^1.226 ≈ 0.0594, so the result is ≈ 0.685 × 1.535 / 0.0594 ≈ 17.7,
        ' unrounded.
        sopr = 0.685 * skorost ^ 1.774 / diam ^ (1.226)
        Return sopr
    End Function


#Region "Преобразование изображения"
    Public Function Base64ToImage(ByVal base64String As String) As Image
        Try
            Dim Bytes() As Byte = Convert.FromBase64String(base64String)
            ' The stream is not disposed because an Image made by Image.FromStream needs its
            ' stream for the image's whole lifetime. Bad Base64, or bytes that are not an image,
            ' return Nothing through the Catch.
            Dim ms As New MemoryStream(Bytes, 0, Bytes.Length)
            ' Convert byte[] to Image  
            ms.Write(Bytes, 0, Bytes.Length)
            Dim image As Image = Image.FromStream(ms, True)
            Return image
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function ImageToBase64(ByVal image As Image, ByVal format As System.Drawing.Imaging.ImageFormat) As String
        Using ms As New MemoryStream()
            ' The bytes are encoded in the requested format, and Image.FromStream in Base64ToImage
            ' detects that format from them when reading back.
            image.Save(ms, format)
            Dim imageBytes As Byte() = ms.ToArray()
            Dim base64String As String = Convert.ToBase64String(imageBytes)
            Return base64String
        End Using
    End Function
#End Region

    ''' <summary>
    ''' Scans the installed OLE DB providers by the name in column 0 of the enumerator's table.
    ''' </summary>
    Public Sub checkOleDB()
        Dim enumerator As oData.OleDbEnumerator = New oData.OleDbEnumerator
        Dim table As DataTable = enumerator.GetElements
        For Each row As DataRow In table.Rows
            If row(0) = "Microsoft.Jet.OLEDB.4.0" Then
                jetOleDb = True
            End If
            If row(0) = "Microsoft.ACE.OLEDB.12.0" Then
                aceOleDb = True
            End If
        Next
        ' Jet wins when both providers are present.
        If jetOleDb = True Then
            ' The driver label on F_Civil_Data is updated only when that form is the active MDI
            ' child.
            If F_Main.ActiveMdiChild.Name = F_Civil_Data.Name Then F_Civil_Data.lblDraiv.Text = "Microsoft.Jet.OLEDB.4.0"
            OLE_DB = True
        ElseIf aceOleDb = True Then
            If F_Main.ActiveMdiChild.Name = F_Civil_Data.Name Then F_Civil_Data.lblDraiv.Text = "Microsoft.ACE.OLEDB.12.0"
            OLE_DB = False
        Else
            ' With neither provider, OLE_DB keeps its earlier value and the user is told, so
            ' OpenDB and SaveDB go on with the ACE provider while OLE_DB is False.
            If F_Main.ActiveMdiChild.Name = F_Civil_Data.Name Then F_Civil_Data.lblDraiv.Text = "None instaled"
            MsgBox("None instaled")
        End If
    End Sub

    Public Sub CheckText(ByVal txtCheck As TextBox)
        ' Non-numeric text is replaced by its Val reading: "12abc" becomes "12" and "abc" becomes
        ' "0". Text IsNumeric accepts is left as typed.
        If Not IsNumeric(txtCheck.Text) Then
            txtCheck.Text = Val(txtCheck.Text)
        End If
    End Sub

    Public Function Interpolyaciya(ByVal X1 As Decimal, ByVal X2 As Decimal, ByVal Y1 As Decimal, ByVal Y2 As Decimal, ByVal znach As Decimal) As Decimal
        ' The points are (X1, X2) and (Y1, Y2), with X1 and Y1 the arguments and X2 and Y2 the
        ' values. X1 10, X2 100, Y1 20, Y2 200 and znach 15 give 5 × 100 / 10 + 100 = 150; equal
        ' X1 and Y1 make the Decimal division throw.
        Return (((znach - X1) * (Y2 - X2)) / (Y1 - X1)) + X2
    End Function

    Public Function soprotivlenie(ByVal diametr As Decimal, ByVal ploshad As Decimal, ByVal rashod As Decimal, ByVal skorost As Decimal, ByVal sherohovatost As Decimal)
        Dim RG, alfa As Decimal
        ' cheziic is (1 / sherohovatost)·RG^(alfa + 0.5), since VB's / is floating division and 1
        ' / 2 is 0.5, and the result is skorost² / cheziic². The Math calls take Double, so the
        ' Decimals are converted. Without an As clause the function returns Object.
        RG = diametr / 4 'Гидравлический радиус
        alfa = (2.5 * System.Math.Sqrt(sherohovatost) - 0.13 - 0.75 * (System.Math.Sqrt(RG) * (System.Math.Sqrt(sherohovatost) - 0.1)))
        Dim cheziic As Decimal = (1 / sherohovatost) * (System.Math.Pow(RG, alfa + 1 / 2))
        Return ((skorost ^ 2) / (cheziic ^ 2))
    End Function

    Public Function Beton_Lotok(ByVal diametrK As Decimal, ByVal tipK As String, ByVal radiusT As Decimal, ByVal lotok As Decimal) As Decimal
        Dim DiametrLotok, kol As Decimal
        ' kol is 1 for КСЛ and КСП, 1.5 for КСУ-1 and 2 for КСУ-2; any other type leaves it 0, so
        ' nothing is subtracted. Because DiametrLotok - 0.4 equals diametrK again, the subtracted
        ' volume is π·radiusT²·diametrK·kol.
        DiametrLotok = diametrK + 0.4
        lotok = lotok + 0.03
        Select Case tipK
            Case "КСЛ"
                kol = 1
            Case "КСП"
                kol = 1
            Case "КСУ-1"
                kol = 1.5
            Case "КСУ-2"
                kol = 2
        End Select
        ' Example: diametrK 1.0, КСУ-1, radiusT 0.1 and lotok 0.3 give D 1.4 and lotok 0.33;
        ' π·0.49·0.33 ≈ 0.508 minus π·0.01·1.0·1.5 ≈ 0.047 rounds to 0.46.
        Return (FormatNumber(Math.PI * (DiametrLotok / 2) ^ 2 * lotok - (Math.PI * radiusT ^ 2 * (DiametrLotok - 0.4) * kol), 2))
    End Function

    Public Sub grdBetonStal_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
        ' Only column header cells (row -1, column 0 or more) are handled. Background and text are
        ' painted into the lower half of the cell and Handled suppresses default painting, so the
        ' upper half is not painted here. Row headers and the corner cell paint normally.
        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            Dim rectHeader As Rectangle = e.CellBounds
            rectHeader.Y = rectHeader.Y + e.CellBounds.Height / 2
            rectHeader.Height = CInt(e.CellBounds.Height / 2)
            e.PaintBackground(rectHeader, True)
            e.PaintContent(rectHeader)
            e.Handled = True
        End If
    End Sub

    Public Function BetonStal(ByVal element As String, ByVal grd As DataGridView) As Decimal()
        ' Returns columns 0 and 1 of the first row whose header equals element, or {0, 0} when
        ' none matches. Column 0 alone decides the path: if it is numeric both cells convert
        ' directly, otherwise both go through Val, so empty cells give {0, 0}.
        For i = 0 To grd.RowCount - 1
            If grd.Rows(i).HeaderCell.Value = element Then
                If IsNumeric(grd.Rows(i).Cells(0).Value) Then
                    Return {grd.Rows(i).Cells(0).Value, grd.Rows(i).Cells(1).Value}
                Else
                    Return {Val(grd.Rows(i).Cells(0).Value), Val(grd.Rows(i).Cells(1).Value)}
                End If
            End If
        Next
        Return {0, 0}
    End Function

    Public Function KolichestvoKolec(ByVal rabchast As Integer) As Integer()
        Dim arrKol(2) As Integer
        Dim razmer(1) As Integer
        razmer(0) = 0
        razmer(1) = 0

        ' Splits rabchast into counts of 900 and 600 pieces, returned as {count900, count600};
        ' arrKol(2) only holds the remainder. A remainder of 300 trades one 900 for two 600s: 2100
        ' gives (2100 - 600) \ 900 = 1 and (2100 - 900) \ 600 = 2. 1500 gives {1, 1} and 1800
        ' gives {2, 0}; other remainders are dropped, so 2000 gives {2, 0}.
        arrKol(0) = rabchast \ 900
        arrKol(2) = rabchast - (arrKol(0) * 900)

        If arrKol(2) = 300 Then
            arrKol(0) = (rabchast - 600) \ 900
        End If

        If arrKol(2) = 600 Then
            arrKol(1) = 1
        Else
            arrKol(1) = (rabchast - (900 * arrKol(0))) \ 600
        End If

        razmer(0) = arrKol(0)
        razmer(1) = arrKol(1)

        Return razmer
    End Function

    Public Sub OpenDB(ByVal TablePuth As String, ByVal SQLQuery As String, ByVal cmbTable As ComboBox, ByVal tsPath As ToolStripComboBox)
        ' A missing file leaves cmbTable and tsPath as they were.
        If File.Exists(TablePuth) Then

            checkOleDB()
            Dim sqlcnx As oData.OleDbConnection
            If OLE_DB Then
                sqlcnx = New oData.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & TablePuth)
            Else
                sqlcnx = New oData.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & TablePuth)
            End If
            ' Unbinding first means a failed query leaves the combo empty rather than bound to the
            ' previous table.
            cmbTable.DataSource = Nothing
            Dim dt As New DataTable
            dt.Clear()
            Dim sqlcmd = New oData.OleDbCommand(SQLQuery, sqlcnx)
            Try
                sqlcnx.Open()
                ' The command runs once here and again when the adapter fills dt. The result must
                ' have FileName and PuthFile columns. Errors reach the caller after the connection
                ' is closed, unlike in SaveDB.
                sqlcmd.ExecuteNonQuery()
                Dim da = New oData.OleDbDataAdapter(sqlcmd)
                da.Fill(dt)
                cmbTable.DataSource = dt
                cmbTable.DisplayMember = "FileName"
                cmbTable.ValueMember = "PuthFile"
            Finally
                sqlcnx.Close()
            End Try

            tsPath.Items.Clear()
            ' tsPath lists the PuthFile of every bound row, in the same order as the combo.
            For Each SheetName As DataRowView In cmbTable.Items
                tsPath.Items.Add(SheetName.Row.Item("PuthFile"))
            Next

        End If
    End Sub

    ''' <summary>
    ''' Runs a statement against an existing file. A missing file does nothing, and any error is
    ''' shown with the SQL text appended rather than thrown.
    ''' </summary>
    Public Sub SaveDB(ByVal TablePuth As String, ByVal SQLQuery As String)
        Try
            If File.Exists(TablePuth) Then

                Dim adoCMD As New oData.OleDbCommand
                checkOleDB()
                Dim adcCnx As oData.OleDbConnection
                If OLE_DB Then
                    adcCnx = New oData.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & TablePuth)
                Else
                    adcCnx = New oData.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & TablePuth)

                End If
                adoCMD.Connection = adcCnx

                Try
                    adcCnx.Open()
                    Dim sqlcmd = New oData.OleDbCommand(SQLQuery, adcCnx)
                    sqlcmd.ExecuteNonQuery()
                Finally
                    adcCnx.Close()
                End Try

            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & SQLQuery)
        End Try

    End Sub
    ''' <summary>
    ''' Lists each installed provider's name on its own line after a heading; the Object it returns
    ''' holds a String.
    ''' </summary>
    Public Function DataDrivers()
        Dim msg As String = "Установленные драйверы:"
        Dim enumerator As oData.OleDbEnumerator = New oData.OleDbEnumerator
        Dim table As DataTable = enumerator.GetElements

        For Each row As DataRow In table.Rows
            msg &= vbNewLine & row("SOURCES_NAME").ToString()
        Next
        Return msg
    End Function

    ''' <summary>
    ''' DataTable columns are keyed by header text, falling back to the column name, so two columns
    ''' with the same header make Columns.Add throw DuplicateNameException. Cell values are still
    ''' looked up by column Name.
    ''' </summary>
    Sub Save_xml(ByVal grd As DataGridView, ByVal path As String)
        'Создаем таблицу данных
        Dim db As DataTable = New DataTable()
        For Each col As DataGridViewColumn In grd.Columns
            'Получаем имя столбца. Если оно пустое - берем из имени.
            Dim header As String = col.HeaderText
            If header = "" Then header = col.Name
            'Создаем новый столбец в таблице данных
            db.Columns.Add(header, col.ValueType)
        Next
        'Обходим строки таблицы
        For Each row As DataGridViewRow In grd.Rows
            'Пропускаем строки, предназначенные для ввода новой записи
            If row.IsNewRow Then Continue For
            'Создаем новую строку таблицы данных
            Dim datarow As DataRow = db.NewRow()
            'Обходим ячейки таблицы
            For Each col As DataGridViewColumn In grd.Columns
                'Заполняем строку таблицы данных
                Dim header As String = col.HeaderText
                If header = "" Then header = col.Name
                ' An empty cell is stored as DBNull; a DataRow refuses Nothing.
                datarow(header) = If(row.Cells(col.Name).Value, DBNull.Value)
            Next
            'Добавляем строку в таблицу данных
            db.Rows.Add(datarow)
        Next

        Dim ds As DataSet = New DataSet()
        ds.Tables.Add(db)
        ' WriteXml without a mode writes no schema, so column types are not stored in the file.
        ds.WriteXml(path)
    End Sub

    Sub Open_XML(ByVal grd As DataGridView, ByVal path As String)
        grd.Columns.Clear()
        Dim ds As DataSet = New DataSet()
        ' ReadXml infers the table and, with no schema, makes every column a String, so numbers
        ' saved by Save_xml come back as text. Clearing the columns first leaves only those
        ' generated from the bound table; a file without tables leaves the grid with no columns.
        ds.ReadXml(path)
        If ds.Tables.Count > 0 Then grd.DataSource = ds.Tables(0)
    End Sub

    ' проверка строки/цифры
    Sub Validate(ByVal grd As DataGridView, ByVal IsString As Boolean)
        ' Len of Nothing or "" is 0, so every empty cell in every column is set to "" or to 0
        ' according to IsString.
        For Each row As DataGridViewRow In grd.Rows
            For Each cell As DataGridViewCell In row.Cells
                If IsString = True Then 'Если строка то проверять строку
                    If Len(cell.Value) < 1 Then cell.Value = ""
                Else
                    If Len(cell.Value) < 1 Then cell.Value = 0
                End If
            Next
        Next
    End Sub

    Public Function GetDpi(_form As Form) As Integer
        Using g As Graphics = _form.CreateGraphics()
            ' DpiX is a Single, and returning it as an Integer rounds it to the nearest whole
            ' number, for example 96.
            Return g.DpiX
        End Using
    End Function

    Public Function MmToPixels(mm As Double, dpi As Integer) As Double
        ' 25.4 mm make an inch, so 10 mm at 96 dpi gives about 37.8 pixels.
        Return (mm / 25.4) * dpi
    End Function

End Module
End Namespace
