' Builds a chlorine-dosing sizing table in a DataGridView. The load handler lays out 24 fixed
' rows, each with a number, a label and two formula images, and every column from index 4 on holds
' one calculation variant. Adding a variant seeds its input rows, either with defaults or by
' copying the previous variant, and every edit then goes through the CellValueChanged handler,
' which recomputes all derived rows of that column in dependency order. The shared grdDataEdit
' flag gates that handler, so bulk writes can run without recalculating and the handler's own
' writes don't start it again. Selecting a variant cell shows its formula filled with that
' column's numbers, and the save and open routines write the variant columns to a
' semicolon-separated text file, or rebuild them from one, whose path is kept in FileName.
Namespace SpecPomosch
Public Class F_Hlor
    ''' <summary>
    ''' X is the row index of the loop in the load handler, and Y holds the index of the column just
    ''' added by tsAdd_Click, which is the only method that reads it.
    ''' </summary>
    Dim X, Y As Integer '1
    ''' <summary>
    ''' Gate for grdData_CellValueChanged: while it is False, writes to the grid don't start the
    ''' recalculation. tsAdd_Click and the handler itself clear it around their bulk writes and set
    ''' it again afterward.
    ''' </summary>
    Dim grdDataEdit As Boolean = False '2
    ''' <summary>
    ''' Path of the current data file. An empty value means no file has been chosen yet, so
    ''' NasosSave asks for one, and a path picked in NasosOpen is reused by later saves.
    ''' </summary>
    Public FileName As String = "" '3
    ''' <summary>
    ''' Text buffer that NasosSave clears and rebuilds on each save before writing it out.
    ''' </summary>
    Dim strText As String = "" '4
    ''' <summary>
    ''' Number used for the next added column's name and, in tsAdd_Click, its header. It starts at 5
    ''' and is incremented by both tsAdd_Click and NasosOpen and never reset, so the first variant
    ''' added by hand is headed with 5.
    ''' </summary>
    Dim colCount As Integer = 5 '5
    '---1----
    'форма событий
    '---2----
    ' настраивает грид
    '---3----
    ' сохраняет в текстовый файл
    '---4----
    ' открыть
    '---5----
    ' количество столбцов

#Region "форма событий"

    ''' <summary>
    ''' Checks the matching toggle on F_Main and stores this form's name in its Tag each time this
    ''' form is activated. The closing handler undoes both.
    ''' </summary>
    Private Sub F_Hlor_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnHlor.Checked = True
        F_Main.rbtnHlor.Tag = Me.Name
    End Sub

    ''' <summary>
    ''' Clears the toggle and its Tag so that F_Main no longer refers to this form once it closes.
    ''' </summary>
    Private Sub F_Hlor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnHlor.Checked = False
        F_Main.rbtnHlor.Tag = ""
    End Sub

    ''' <summary>
    ''' Lays out the fixed part of the table: columns 0 to 3 hold the item number, its label and two
    ''' images, and every column from index 4 on is a variant filled later. Section rows 0, 8, 12
    ''' and 16 get a bold font and an aquamarine background, and the rows that
    ''' grdData_CellValueChanged writes are tinted light sky blue.
    ''' </summary>
    Private Sub F_Hlor_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        '------------------------------------------------------------------------
        '   показатель          -               символ          -           итого

        For X = 0 To 23 Step 1
            ' Exactly 24 rows are created, indexes 0 to 23, matching the hard-coded row indexes in
            ' every other method. NasosOpen writes file lines into these rows and never adds rows.
            grdData.Rows.Add()
            grdData.Rows.Item(X).Height = 50
            ' Str keeps a leading space for positive numbers, so the header of row index 0 reads "
            ' 1".
            grdData.Rows(X).HeaderCell.Value = Str(X + 1)
        Next

#Region "Пропускная способность хлораторной установки"

        '---------------------------------------------------- 0
        grdData.Rows.Item(0).DefaultCellStyle.BackColor = Color.Aquamarine
        ' The same bold font is set again on section rows 8, 12 and 16, so a change here has to be
        ' repeated there.
        grdData.Rows.Item(0).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdData.Rows.Item(0).Cells(0).Value = "1"
        grdData.Rows.Item(0).Cells(1).Value = "Пропускная способность хлораторной"
        ' Image 0 is reused in both image columns of every section heading, and in column 3 of the
        ' input rows 1, 13, 18, 19, 21 and 23.
        grdData.Rows.Item(0).Cells(2).Value = Me.ImageList1.Images(0)
        grdData.Rows.Item(0).Cells(3).Value = Me.ImageList1.Images(0)

        '---------------------------------------------------- 1
        grdData.Rows.Item(1).Cells(0).Value = "1.1"
        ' Rows 1, 2, 5, 9, 13, 18, 19, 21 and 23 are inputs: tsAdd_Click seeds them, and the
        ' calculation only reads them.
        grdData.Rows.Item(1).Cells(1).Value = "Расход воды в сутки максимального водопотребления"
        grdData.Rows.Item(1).Cells(2).Value = Me.ImageList1.Images(1)
        grdData.Rows.Item(1).Cells(3).Value = Me.ImageList1.Images(0)
        '---------------------------------------------------- 2
        grdData.Rows.Item(2).Cells(0).Value = "1.2"
        grdData.Rows.Item(2).Cells(1).Value = "Коэффициент часовой неравномерности водопотребления"
        grdData.Rows.Item(2).Cells(2).Value = Me.ImageList1.Images(2)
        grdData.Rows.Item(2).Cells(3).Value = Me.ImageList1.Images(3)
        '---------------------------------------------------- 3
        grdData.Rows.Item(3).Cells(0).Value = "1.3"
        grdData.Rows.Item(3).Cells(1).Value = "Максимально часовой расход в сутки"
        grdData.Rows.Item(3).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(3).Cells(2).Value = Me.ImageList1.Images(4)
        grdData.Rows.Item(3).Cells(3).Value = Me.ImageList1.Images(5)
        '---------------------------------------------------- 4
        grdData.Rows.Item(4).Cells(0).Value = "1.4"
        grdData.Rows.Item(4).Cells(1).Value = "Среднечасовой расход в сутки"
        grdData.Rows.Item(4).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(4).Cells(2).Value = Me.ImageList1.Images(6)
        grdData.Rows.Item(4).Cells(3).Value = Me.ImageList1.Images(7)
        '---------------------------------------------------- 5
        grdData.Rows.Item(5).Cells(0).Value = "1.5"
        grdData.Rows.Item(5).Cells(1).Value = "Доза активного хлора"
        grdData.Rows.Item(5).Cells(2).Value = Me.ImageList1.Images(8)
        grdData.Rows.Item(5).Cells(3).Value = Me.ImageList1.Images(9)
        '---------------------------------------------------- 6 
        grdData.Rows.Item(6).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(6).Cells(0).Value = "1.6"
        grdData.Rows.Item(6).Cells(1).Value = "Максимальная пропускная способность хлораторной установки по хлору"
        grdData.Rows.Item(6).Cells(2).Value = Me.ImageList1.Images(10)
        grdData.Rows.Item(6).Cells(3).Value = Me.ImageList1.Images(11)
        '---------------------------------------------------- 7
        grdData.Rows.Item(7).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(7).Cells(0).Value = "1.7"
        grdData.Rows.Item(7).Cells(1).Value = "Средняя пропускная способность хлораторной установки по хлору"
        grdData.Rows.Item(7).Cells(2).Value = Me.ImageList1.Images(12)
        grdData.Rows.Item(7).Cells(3).Value = Me.ImageList1.Images(13)

#End Region

#Region "Расход хлорной извести"

        '---------------------------------------------------- 8
        grdData.Rows.Item(8).DefaultCellStyle.BackColor = Color.Aquamarine
        grdData.Rows.Item(8).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdData.Rows.Item(8).Cells(0).Value = "2"
        grdData.Rows.Item(8).Cells(1).Value = "Расход хлорной извести, брутто"
        grdData.Rows.Item(8).Cells(2).Value = Me.ImageList1.Images(0)
        grdData.Rows.Item(8).Cells(3).Value = Me.ImageList1.Images(0)
        '---------------------------------------------------- 9
        grdData.Rows.Item(9).Cells(0).Value = "2.1"
        grdData.Rows.Item(9).Cells(1).Value = "Массовая доля активного хлора, %"
        grdData.Rows.Item(9).Cells(2).Value = Me.ImageList1.Images(14)
        grdData.Rows.Item(9).Cells(3).Value = Me.ImageList1.Images(15)
        '---------------------------------------------------- 10
        grdData.Rows.Item(10).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(10).Cells(0).Value = "2.2"
        grdData.Rows.Item(10).Cells(1).Value = "Максимальный расход хлорной извести"
        grdData.Rows.Item(10).Cells(2).Value = Me.ImageList1.Images(16)
        grdData.Rows.Item(10).Cells(3).Value = Me.ImageList1.Images(17)
        '---------------------------------------------------- 11
        grdData.Rows.Item(11).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(11).Cells(0).Value = "2.3"
        grdData.Rows.Item(11).Cells(1).Value = "Средний расход хлорной извести"
        grdData.Rows.Item(11).Cells(2).Value = Me.ImageList1.Images(18)
        grdData.Rows.Item(11).Cells(3).Value = Me.ImageList1.Images(19)

#End Region

#Region "Расход раствора (по активном хлору)"

        '---------------------------------------------------- 12
        grdData.Rows.Item(12).DefaultCellStyle.BackColor = Color.Aquamarine
        grdData.Rows.Item(12).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdData.Rows.Item(12).Cells(0).Value = "3"
        grdData.Rows.Item(12).Cells(1).Value = "Расход раствора (активный хлор)"
        grdData.Rows.Item(12).Cells(2).Value = Me.ImageList1.Images(0)
        grdData.Rows.Item(12).Cells(3).Value = Me.ImageList1.Images(0)
        '---------------------------------------------------- 13
        grdData.Rows.Item(13).Cells(0).Value = "3.1"
        grdData.Rows.Item(13).Cells(1).Value = "Концентрация хлорной извести ~(1%=10гр/л)"
        grdData.Rows.Item(13).Cells(2).Value = Me.ImageList1.Images(20)
        grdData.Rows.Item(13).Cells(3).Value = Me.ImageList1.Images(0)
        '---------------------------------------------------- 14
        grdData.Rows.Item(14).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(14).Cells(0).Value = "3.2"
        grdData.Rows.Item(14).Cells(1).Value = "Производительность насоса в максимальный час"
        grdData.Rows.Item(14).Cells(2).Value = Me.ImageList1.Images(21)
        grdData.Rows.Item(14).Cells(3).Value = Me.ImageList1.Images(22)
        '---------------------------------------------------- 15
        grdData.Rows.Item(15).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(15).Cells(0).Value = "3.3"
        grdData.Rows.Item(15).Cells(1).Value = "Производительность насоса в средний час"
        grdData.Rows.Item(15).Cells(2).Value = Me.ImageList1.Images(23)
        grdData.Rows.Item(15).Cells(3).Value = Me.ImageList1.Images(24)

#End Region

#Region "Затворный бак, расходная баковая расколачиатель, рабочий бак"

        '---------------------------------------------------- 16
        grdData.Rows.Item(16).DefaultCellStyle.BackColor = Color.Aquamarine
        grdData.Rows.Item(16).DefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8.5, FontStyle.Bold, GraphicsUnit.Point, CType(204, Byte))
        grdData.Rows.Item(16).Cells(0).Value = "4"
        grdData.Rows.Item(16).Cells(1).Value = "Определение объёма растворного и расходного баков"
        grdData.Rows.Item(16).Cells(2).Value = Me.ImageList1.Images(0)
        grdData.Rows.Item(16).Cells(3).Value = Me.ImageList1.Images(0)
        '---------------------------------------------------- 17
        grdData.Rows.Item(17).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(17).Cells(0).Value = "4.1"
        grdData.Rows.Item(17).Cells(1).Value = "Концентрация актовного хлора в хлорной извести"
        grdData.Rows.Item(17).Cells(2).Value = Me.ImageList1.Images(25)
        grdData.Rows.Item(17).Cells(3).Value = Me.ImageList1.Images(26)
        '---------------------------------------------------- 18
        grdData.Rows.Item(18).Cells(0).Value = "4.2"
        grdData.Rows.Item(18).Cells(1).Value = "Концентрация хлора в затворном баке"
        grdData.Rows.Item(18).Cells(2).Value = Me.ImageList1.Images(27)
        grdData.Rows.Item(18).Cells(3).Value = Me.ImageList1.Images(0)
        '---------------------------------------------------- 19
        grdData.Rows.Item(19).Cells(0).Value = "4.3"
        grdData.Rows.Item(19).Cells(1).Value = "Количество затворений в сутки"
        grdData.Rows.Item(19).Cells(2).Value = Me.ImageList1.Images(28)
        grdData.Rows.Item(19).Cells(3).Value = Me.ImageList1.Images(0)
        '---------------------------------------------------- 20 
        grdData.Rows.Item(20).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(20).Cells(0).Value = "4.4"
        grdData.Rows.Item(20).Cells(1).Value = "Объем затворного бака"
        grdData.Rows.Item(20).Cells(2).Value = Me.ImageList1.Images(29)
        grdData.Rows.Item(20).Cells(3).Value = Me.ImageList1.Images(30)
        '---------------------------------------------------- 21
        grdData.Rows.Item(21).Cells(0).Value = "4.5"
        grdData.Rows.Item(21).Cells(1).Value = "Концентрация хлора в рабочем баке, %"
        grdData.Rows.Item(21).Cells(2).Value = Me.ImageList1.Images(31)
        grdData.Rows.Item(21).Cells(3).Value = Me.ImageList1.Images(0)
        '---------------------------------------------------- 22
        grdData.Rows.Item(22).DefaultCellStyle.BackColor = Color.LightSkyBlue
        grdData.Rows.Item(22).Cells(0).Value = "4.6"
        grdData.Rows.Item(22).Cells(1).Value = "Объем рабочего бака"
        grdData.Rows.Item(22).Cells(2).Value = Me.ImageList1.Images(32)
        grdData.Rows.Item(22).Cells(3).Value = Me.ImageList1.Images(33)
        '---------------------------------------------------- 23
        grdData.Rows.Item(23).Cells(0).Value = ""
        grdData.Rows.Item(23).Cells(1).Value = "Коэффициент увеличения объёма за счёт образования осадка"
        grdData.Rows.Item(23).Cells(2).Value = Me.ImageList1.Images(34)
        grdData.Rows.Item(23).Cells(3).Value = Me.ImageList1.Images(0)

#End Region
    End Sub

#End Region

#Region "Форма меню Панель управления"

    ''' <summary>
    ''' Appends one variant column and seeds its inputs. CurrentCell is moved to row 0 of the new
    ''' column so that the handler's ColumnIndex &gt; 3 check passes for the writes made below.
    ''' </summary>
    Private Sub tsAdd_Click(sender As Object, e As EventArgs) Handles tsAdd.Click
        'tsAdd - Создание нового варианта расчёта 
        'grdData - Таблица расчёта входных данных
        '--------------------------------------------------
        grdDataEdit = False 'запрещяет вызов функции "Расчёта"
        Dim gcCel As New DataGridViewTextBoxColumn()
        gcCel.HeaderText = "Вариант " & colCount
        gcCel.Name = "Column" & colCount
        ' colCount is incremented only after it is used, so the header and the name carry the same
        ' number.
        colCount = colCount + 1
        ' Sorting is disabled because every formula reads rows by fixed index, and clicking a
        ' header must not reorder them.
        gcCel.SortMode = DataGridViewColumnSortMode.NotSortable
        grdData.Columns.Add(gcCel)
        grdData.CurrentCell = grdData.Rows(0).Cells(grdData.ColumnCount - 1)
        Y = grdData.ColumnCount - 1
        ' Index 4 is the first variant column. Any later column has a previous variant at Y - 1,
        ' whose input rows are copied so the new variant starts as a copy of the last one. The
        ' derived rows are not copied, because the recalculation at the end fills them.
        If grdData.CurrentCell.ColumnIndex > 4 Then
            grdData.Rows.Item(1).Cells(Y).Value = grdData.Rows.Item(1).Cells(Y - 1).Value
            grdData.Rows.Item(2).Cells(Y).Value = grdData.Rows.Item(2).Cells(Y - 1).Value
            grdData.Rows.Item(5).Cells(Y).Value = grdData.Rows.Item(5).Cells(Y - 1).Value
            grdData.Rows.Item(9).Cells(Y).Value = grdData.Rows.Item(9).Cells(Y - 1).Value
            grdData.Rows.Item(13).Cells(Y).Value = grdData.Rows.Item(13).Cells(Y - 1).Value
            grdData.Rows.Item(18).Cells(Y).Value = grdData.Rows.Item(18).Cells(Y - 1).Value
            grdData.Rows.Item(19).Cells(Y).Value = grdData.Rows.Item(19).Cells(Y - 1).Value
            grdData.Rows.Item(21).Cells(Y).Value = grdData.Rows.Item(21).Cells(Y - 1).Value
        Else
            ' The whole-number defaults are text, as typed values are kept: Mono parses a typed value to
            ' the type of the cell's value, and an Integer refused a decimal dose.
            grdData.Rows.Item(1).Cells(Y).Value = "14601"
            grdData.Rows.Item(2).Cells(Y).Value = 1.5
            grdData.Rows.Item(5).Cells(Y).Value = "1"
            grdData.Rows.Item(9).Cells(Y).Value = "25"
            grdData.Rows.Item(13).Cells(Y).Value = "10"
            grdData.Rows.Item(18).Cells(Y).Value = "6"
            grdData.Rows.Item(19).Cells(Y).Value = "2"
            grdData.Rows.Item(21).Cells(Y).Value = "1"
        End If

        ' The gate is reopened just before the last write: setting row 23 raises CellValueChanged
        ' for this column, and that single pass computes every derived row with all inputs already
        ' in place. With the defaults, row 4 becomes 14601 / 24 = 608.38 and row 3 becomes 608.38
        ' x 1.5 = 912.57.
        grdDataEdit = True 'разрешяет вызов функции "Расчёта"
        grdData.Rows.Item(23).Cells(Y).Value = 1.2
    End Sub

    ''' <summary>
    ''' Recomputes every derived row of the changed column, e.ColumnIndex, from rows above it, so
    ''' the order of the statements is the order of dependency. The CurrentCell check lets the
    ''' calculation run only while the current cell is in a variant column, and that includes the
    ''' programmatic writes made while tsAdd_Click or tsSpecPaste_Click keep it there.
    ''' </summary>
    Private Sub grdData_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdData.CellValueChanged
        'grdData - процедура расчёта
        '--------------------------------------------------
        If grdDataEdit Then 'функция должна быть "разрешяет вызов"
            If grdData.CurrentCell.ColumnIndex > 3 Then
                ' A non-numeric entry in the edited cell is replaced by its Val, which reads the
                ' leading digits or gives 0 when there are none: "12abc" becomes 12 and "abc"
                ' becomes 0.
                If e.RowIndex = grdData.CurrentCell.RowIndex AndAlso e.ColumnIndex = grdData.CurrentCell.ColumnIndex AndAlso Not IsNumeric(grdData.CurrentCell.Value) Then grdData.CurrentCell.Value = Val(grdData.CurrentCell.Value)
                grdDataEdit = False ' Mono raises CellValueChanged on every write, even of an equal value
                'Пропускная способность хлораторной установки
                '----------------------------------------------------
                grdData.Rows(4).Cells(e.ColumnIndex).Value = FormatNumber(grdData.Rows(1).Cells(e.ColumnIndex).Value / 24, 2)
                ' Each result is stored as the string from FormatNumber, rounded to two places,
                ' and later lines multiply those strings again through late-bound conversion.
                ' Rounded values therefore feed the next steps, so this line uses 608.38 rather
                ' than 608.375.
                grdData.Rows(3).Cells(e.ColumnIndex).Value = FormatNumber(grdData.Rows(4).Cells(e.ColumnIndex).Value * grdData.Rows(2).Cells(e.ColumnIndex).Value, 2)
                ' With the defaults, row 6 is 912.57 x 1 / 1000 = 0.91, and row 7 is 608.38 x 1 /
                ' 1000 = 0.61.
                grdData.Rows(6).Cells(e.ColumnIndex).Value = FormatNumber((grdData.Rows(3).Cells(e.ColumnIndex).Value * grdData.Rows(5).Cells(e.ColumnIndex).Value) / 1000, 2)
                grdData.Rows(7).Cells(e.ColumnIndex).Value = FormatNumber((grdData.Rows(4).Cells(e.ColumnIndex).Value * grdData.Rows(5).Cells(e.ColumnIndex).Value) / 1000, 2)
                'Расход хлорной извести
                '----------------------------------------------------
                grdData.Rows(10).Cells(e.ColumnIndex).Value = FormatNumber((100 * grdData.Rows(6).Cells(e.ColumnIndex).Value) / grdData.Rows(9).Cells(e.ColumnIndex).Value, 2)
                ' Row 9 is a percentage, so both amounts scale by 100 / row 9. With 25, row 10 is
                ' 100 x 0.91 / 25 = 3.64 and row 11 is 100 x 0.61 / 25 = 2.44.
                grdData.Rows(11).Cells(e.ColumnIndex).Value = FormatNumber((100 * grdData.Rows(7).Cells(e.ColumnIndex).Value) / grdData.Rows(9).Cells(e.ColumnIndex).Value, 2)
                'Расход раствора (по активному хлору)
                '----------------------------------------------------
                grdData.Rows(14).Cells(e.ColumnIndex).Value = FormatNumber((grdData.Rows(10).Cells(e.ColumnIndex).Value * 1000) / grdData.Rows(13).Cells(e.ColumnIndex).Value, 2)
                ' Rows 14 and 15 divide the amount times 1000 by row 13, so with 10 they become
                ' 364.00 and 244.00. Row 17, computed next, is row 9 x row 13 / 100, which gives
                ' 25 x 10 / 100 = 2.50.
                grdData.Rows(15).Cells(e.ColumnIndex).Value = FormatNumber((grdData.Rows(11).Cells(e.ColumnIndex).Value * 1000) / grdData.Rows(13).Cells(e.ColumnIndex).Value, 2)
                'Затворный бак, расходная баковая раскалачиатель, рабочий бак
                '----------------------------------------------------
                grdData.Rows(17).Cells(e.ColumnIndex).Value = FormatNumber((grdData.Rows(9).Cells(e.ColumnIndex).Value * grdData.Rows(13).Cells(e.ColumnIndex).Value) / 100, 2)

                ' Row 20 is the dose times the daily flow, divided by 10 x row 18 x row 19 and
                ' scaled by the row 23 factor. The defaults give 1 x 14601 / (10 x 6 x 2) x 1.2 =
                ' 146.01.
                grdData.Rows(20).Cells(e.ColumnIndex).Value = FormatNumber(((grdData.Rows(5).Cells(e.ColumnIndex).Value * grdData.Rows(1).Cells(e.ColumnIndex).Value) / (10 * grdData.Rows(18).Cells(e.ColumnIndex).Value * grdData.Rows(19).Cells(e.ColumnIndex).Value)) * grdData.Rows(23).Cells(e.ColumnIndex).Value, 2)
                ' Row 22 uses the same formula with row 21 in place of row 18, giving 14601 / (10
                ' x 1 x 2) x 1.2 = 876.06 with the defaults.
                grdData.Rows(22).Cells(e.ColumnIndex).Value = FormatNumber(((grdData.Rows(5).Cells(e.ColumnIndex).Value * grdData.Rows(1).Cells(e.ColumnIndex).Value) / (10 * grdData.Rows(21).Cells(e.ColumnIndex).Value * grdData.Rows(19).Cells(e.ColumnIndex).Value)) * grdData.Rows(23).Cells(e.ColumnIndex).Value, 2)
                ' The gate is reopened only after all the writes, so the writes above don't start
                ' the calculation again.
                grdDataEdit = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows in lblRasch the formula for the selected row, filled with the current values of the
    ''' same variant column. Input rows get a fixed hint instead, and section rows get empty text.
    ''' It only reads the grid, so nothing is recalculated; with the defaults, selecting row 4 shows
    ''' "14601 / 24 = 608.38".
    ''' </summary>
    Private Sub grdData_SelectionChanged(sender As Object, e As EventArgs) Handles grdData.SelectionChanged
        '--------------------------------------------------
        ' grdData - вывод формул в поле lblRasch  = ()
        '--------------------------------------------------
        If grdData.CurrentCell.ColumnIndex > 3 Then
            Select Case grdData.CurrentCell.RowIndex
                Case 0 'Пропускная способность хлораторной установки
                    lblRasch.Text = ""
                Case 1
                    lblRasch.Text = "Определяется расчётом или по ТУ"
                Case 2
                    lblRasch.Text = "Определяется по СНиП 2.04.02-84* (п2.2)"
                Case 3
                    ' Values are joined exactly as they are stored, so the text shows the rounded
                    ' strings that the calculation wrote.
                    lblRasch.Text = grdData.Rows(4).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(2).Cells(grdData.CurrentCell.ColumnIndex).Value & " = " & grdData.Rows(3).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 4
                    lblRasch.Text = grdData.Rows(1).Cells(grdData.CurrentCell.ColumnIndex).Value & " / 24 = " & grdData.Rows(4).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 5
                    lblRasch.Text = "Определяется по СНиП 2.04.02-84* (п6.146)"
                Case 6
                    lblRasch.Text = grdData.Rows(3).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(5).Cells(grdData.CurrentCell.ColumnIndex).Value & " / 1000 = " & grdData.Rows(6).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 7
                    lblRasch.Text = grdData.Rows(4).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(5).Cells(grdData.CurrentCell.ColumnIndex).Value & " / 1000 = " & grdData.Rows(7).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 8 'Расход хлорной извести
                    lblRasch.Text = ""
                Case 9
                    lblRasch.Text = "1 сорт содержит 25% активного хлора, 2 сорт - 20%"
                Case 10
                    lblRasch.Text = "100 x " & grdData.Rows(6).Cells(grdData.CurrentCell.ColumnIndex).Value & " / " & grdData.Rows(9).Cells(grdData.CurrentCell.ColumnIndex).Value & " = " & grdData.Rows(10).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 11
                    lblRasch.Text = "100 x " & grdData.Rows(7).Cells(grdData.CurrentCell.ColumnIndex).Value & " / " & grdData.Rows(9).Cells(grdData.CurrentCell.ColumnIndex).Value & " = " & grdData.Rows(11).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 12 'Расход раствора (по активном хлору)
                    lblRasch.Text = ""
                Case 13
                    lblRasch.Text = "не знаю от куда брать и от чего зависит"
                Case 14
                    lblRasch.Text = grdData.Rows(10).Cells(grdData.CurrentCell.ColumnIndex).Value & " * 1000 / " & grdData.Rows(13).Cells(grdData.CurrentCell.ColumnIndex).Value & " = " & grdData.Rows(14).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 15
                    lblRasch.Text = grdData.Rows(11).Cells(grdData.CurrentCell.ColumnIndex).Value & " * 1000 / " & grdData.Rows(13).Cells(grdData.CurrentCell.ColumnIndex).Value & " = " & grdData.Rows(15).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 16 'Затворный бак, расходная баковая раскалачиатель, рабочий бак
                    lblRasch.Text = ""
                Case 17
                    lblRasch.Text = grdData.Rows(9).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(13).Cells(grdData.CurrentCell.ColumnIndex).Value & " = " & grdData.Rows(17).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 18
                    lblRasch.Text = "В пределах от 5 до 7, ссылку на норматив не знаю"
                Case 19
                    lblRasch.Text = "Количество затворений обычно одно, но можно увеличить до двух"
                Case 20
                    lblRasch.Text = grdData.Rows(5).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(1).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(23).Cells(grdData.CurrentCell.ColumnIndex).Value & " / 10 x " & grdData.Rows(18).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(19).Cells(grdData.CurrentCell.ColumnIndex).Value & " = " & grdData.Rows(20).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 21
                    lblRasch.Text = "Концентрация вроде равна единице, но можно доводить до двух"
                Case 22
                    lblRasch.Text = grdData.Rows(5).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(1).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(23).Cells(grdData.CurrentCell.ColumnIndex).Value & " / 10 x " & grdData.Rows(21).Cells(grdData.CurrentCell.ColumnIndex).Value & " x " & grdData.Rows(19).Cells(grdData.CurrentCell.ColumnIndex).Value & " = " & grdData.Rows(22).Cells(grdData.CurrentCell.ColumnIndex).Value
                Case 23
                    lblRasch.Text = "От чего зависит и где указан не знаю"
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Copies two values from F_Main.RashodData into input rows 1 and 2 of the current variant
    ''' column. The gate is forced open first, so each write runs the calculation for that column,
    ''' and because row 2 is written last, the final pass sees both new values.
    ''' </summary>
    Private Sub tsSpecPaste_Click(sender As Object, e As EventArgs) Handles tsSpecPaste.Click
        If grdData.CurrentCell.ColumnIndex > 3 Then
            grdDataEdit = True
            grdData.Rows(1).Cells(grdData.CurrentCell.ColumnIndex).Value = F_Main.RashodData(0) 'Расход воды в сутки максимального водопотребления
            grdData.Rows(2).Cells(grdData.CurrentCell.ColumnIndex).Value = F_Main.RashodData(1) 'Коэффициент часовой неравномерности водопотребления
        End If
    End Sub

#End Region

#Region "Картография / хСЕЧЕНИЕснРАНШЕИКИ"

    ''' <summary>
    ''' Writes all variant columns, from index 4 on, to FileName as text. Each grid row becomes one
    ''' line with its cells separated by ";", lines are separated by CRLF with none after the last,
    ''' and any existing file is replaced. With two variants, the line for row 1 reads
    ''' "14601;14601"; columns 0 to 3 are not saved because the load handler rebuilds them.
    ''' </summary>
    Sub NasosSave()
        '3
        If grdData.ColumnCount > 4 Then
            'сохраняет в текстовый файл
            If FileName = "" Then
                ' The dialog appears only while FileName is empty. Once a path is set, later saves
                ' overwrite the same file without asking, and a cancelled dialog leaves the path
                ' empty so nothing is written.
                Dim file As New SaveFileDialog()
                file.Filter = "Подбор скважинного насоса (hcsv)|*.hcsv"
                If file.ShowDialog(Me) = DialogResult.OK Then
                    FileName = file.FileName
                End If
            End If
            If FileName <> "" Then
                strText = ""
                For n = 0 To grdData.RowCount - 1
                    For p = 4 To grdData.ColumnCount - 1
                        ' The first saved column gets no leading separator, so each line has one
                        ' more field than it has semicolons.
                        If p = 4 Then
                            strText = strText & grdData.Rows(n).Cells(p).Value
                        Else strText = strText & ";" & grdData.Rows(n).Cells(p).Value
                        End If
                    Next
                    If n <> grdData.RowCount - 1 Then
                        strText = strText & vbCrLf
                    End If
                Next
                My.Computer.FileSystem.WriteAllText(FileName, strText, False)
            End If
        Else
            ' Only the four fixed columns exist, so no variant can be saved.
            MsgBox("Не чего сохранять")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the variant columns from a file written by NasosSave. With DB True the dialog is
    ''' skipped and the current FileName is read, while a cancelled dialog returns before the grid
    ''' is touched. Line i of the file fills row i, and field k fills column k + 4.
    ''' </summary>
    Sub NasosOpen(DB As Boolean)
        '4
        If DB = True Then
        Else
            Dim file As New OpenFileDialog()
            file.Filter = "Сечения траншеи (hcsv)|*.hcsv"
            If file.ShowDialog(Me) = DialogResult.OK Then
                FileName = file.FileName
            Else : Exit Sub
            End If
        End If
        ' All variant columns are removed first, from last to first, leaving only the four fixed
        ' ones, so no column from the previous set survives the load.
        Dim ColS As Integer = grdData.ColumnCount
        While ColS <> 4
            grdData.Columns.Remove(grdData.Columns(ColS - 1).Name)
            ColS -= 1
        End While
        ' The RichTextBox serves only to split the file text into lines.
        Dim rtbFile As New RichTextBox()
        rtbFile.Text = FileIO.FileSystem.ReadAllText(FileName, System.Text.Encoding.Default)
        For i = 0 To rtbFile.Lines.Count - 1
            Dim Rows = Split(rtbFile.Lines(i), ";")
            For i2 = 0 To Rows.Length - 1
                ' Field k needs column k + 4, and this check adds one column exactly when that
                ' column is missing. For example, field 0 of the first line adds column 4 to the
                ' emptied grid. Columns added here get no header text.
                If i2 + 5 > grdData.ColumnCount Then
                    Dim gcCel As New DataGridViewTextBoxColumn()
                    gcCel.Name = "Column" & colCount
                    gcCel.SortMode = DataGridViewColumnSortMode.NotSortable
                    gcCel.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                    gcCel.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    grdData.Columns.Add(gcCel)
                    colCount = colCount + 1
                End If
                ' Loaded values are stored as strings, and the calculation converts them when it
                ' reads them.
                grdData.Rows.Item(i).Cells(i2 + 4).Value = Rows(i2)
            Next
        Next
        rtbFile = Nothing
        DB = False
    End Sub

#End Region

#Region "Область обьявления переменных"


#End Region
End Class
End Namespace
