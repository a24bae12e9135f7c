' Edits a table of line patterns and previews and saves them. Each row holds a name, description,
' dash length, spacing, repeated text, text style, size, rotation and offsets. The grid grdLine is
' the only store. The load handler fills it with default rows, the menu handlers reorder, insert
' and delete rows, and the preview handler redraws whenever the selection, panel size or numeric
' boxes change. Open_Line and Save_Line move the grid to and from a semicolon-separated file, and
' Save_Line also writes a linetype definition file beside it. X, Y and strText are scratch
' counters and buffers reset by each method that uses them, while FileName links the two file
' methods.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO

Namespace SpecPomosch
Public Class F_Line
    '========================================
    Private X As Integer = 0                                                        ' ЯЧЕЙКА СТОЛБЕЦ
    ''' <summary>
    ''' Column index while Save_Line walks a row; X serves as the row index there and as the repeat
    ''' counter in the preview.
    ''' </summary>
    Private Y As Integer = 0                                                        ' ЯЧЕЙКА СТРОКА
    Private Xbuf As Integer = 0                                                     ' БУФЕРНЫЙ КООРДИНАТЫ 
    Private Ybuf As Integer = 0                                                     ' БУФЕРНЫЙ КООРДИНАТЫ 
    ''' <summary>
    ''' X_st and X_end are the start and end of the dash being drawn, in unscaled pattern units;
    ''' X_text is also unscaled, while Y_text ends up in pixels.
    ''' </summary>
    Private X_st As Decimal = 0
    Private X_end As Decimal = 0
    Private X_text As Decimal = 0
    Private Y_text As Decimal = 0
    ''' <summary>
    ''' Shared text buffer: it holds one cell during row swaps and the whole file text while saving.
    ''' </summary>
    Private strText As String = ""
    Dim Start_Edit As Boolean = False
    ''' <summary>
    ''' Path of the semicolon-separated file, set by Open_Line or by the save dialog; once it is
    ''' non-empty, Save_Line writes there without asking again.
    ''' </summary>
    Public FileName As String = ""
    ''' <summary>
    ''' Sets the non-public DoubleBuffered property through reflection so the grid redraws without
    ''' flicker; a null control makes InvokeMember throw.
    ''' </summary>
    Public Shared Sub SetDoubleBuffered(ByVal control As Control)
        '    ' не ставьте здесь проверку != null  
        '    ' мы хотим, чтобы это возбуждало исключение, если это не прошло молча  
        GetType(Control).InvokeMember("DoubleBuffered",
                                      Reflection.BindingFlags.NonPublic Or
                                      Reflection.BindingFlags.Instance Or
                                      Reflection.BindingFlags.SetProperty,
                                      Nothing,
                                      control,
                                      New Object() {True})
    End Sub
    ''' <summary>
    ''' Fills the font list from the installed families, picks the default font and italic style,
    ''' then adds the twelve default rows.
    ''' </summary>
    Private Sub frmLine_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetDoubleBuffered(grdLine)
        Dim FormFamily As New Drawing.Text.InstalledFontCollection
        For Each FormFam As FontFamily In FormFamily.Families
            cmbFont.Items.Add(FormFam.Name)
        Next FormFam
        ' Family 142, or the last one where fewer are installed. This line and the
        ' next raise cmbFont_SelectedIndexChanged. The sample is then cleared and stays blank
        ' until the user changes the font or italic.
        cmbFont.SelectedIndex = Math.Min(142, cmbFont.Items.Count - 1)
        chkItalic.Checked = True
        lblMaket.Text = ""
        Start_Edit = True
        ' Данные по умолчанию
        Default_Data("газопровод", "Газопровод", "A", 15, -2, "GAS", "STANDARD", 2, 0, -2, -1, -4)
        Default_Data("водопровод", "Водопровод", "A", 15, -2.5, "В", "STANDARD", 2, 0, -2, -1, -2)
        Default_Data("канализация", "Канализация", "A", 15, -2.5, "К", "STANDARD", 2, 0, -2, -1, -2)
        Default_Data("канализация дренаж", "Канализация дренаж", "A", 15, -2.5, "Д", "STANDARD", 2, 0, -2, -1, -2)
        Default_Data("хлоропровод", "Хлоропровод", "A", 15, -2.5, "Хл", "STANDARD", 2, 0, -2, -1, -3)

        Default_Data("водовод", "Водовод", "A", 15, -2.5, "В0", "STANDARD", 2, 0, -2, -1, -3)
        Default_Data("водопровод хоз-быт", "Водопровод хоз-быт", "A", 15, -2.5, "В1", "STANDARD", 2, 0, -2, -1, -3)
        Default_Data("водопровод пожар", "Водопровод пожар", "A", 15, -2.5, "В2", "STANDARD", 2, 0, -2, -1, -3)
        Default_Data("водопровод производ", "Водопровод производ", "A", 15, -2.5, "В3", "STANDARD", 2, 0, -2, -1, -3)
        Default_Data("канализация бытовая", "Канализация бытовая", "A", 15, -2.5, "К1", "STANDARD", 2, 0, -2, -1, -3)
        Default_Data("канализация дождевая", "Канализация дождевая", "A", 15, -2.5, "К2", "STANDARD", 2, 0, -2, -1, -3)
        Default_Data("канализация производственная", "Канализация производственная", "A", 15, -2.5, "К3", "STANDARD", 2, 0, -2, -1, -3)

    End Sub
    ''' <summary>
    ''' Appends one row and fills its twelve columns in order from the arguments.
    ''' </summary>
    Private Sub Default_Data(nol As String, odin As String, dva As String, tri As Single, chetyre As Single, pyat As String, shest As String,
        sem As Single, vosem As Single, devyat As Single, desyat As Single, odinnad As Single)
        grdLine.Rows.Add()                                                          ' добавили строку
        ' RowCount - 2 addresses the row just added, because the grid keeps its empty new-row
        ' placeholder as the last row.
        grdLine.Rows(grdLine.RowCount - 2).Cells(0).Value = nol
        grdLine.Rows(grdLine.RowCount - 2).Cells(1).Value = odin
        grdLine.Rows(grdLine.RowCount - 2).Cells(2).Value = dva
        grdLine.Rows(grdLine.RowCount - 2).Cells(3).Value = tri
        grdLine.Rows(grdLine.RowCount - 2).Cells(4).Value = chetyre
        grdLine.Rows(grdLine.RowCount - 2).Cells(5).Value = pyat
        grdLine.Rows(grdLine.RowCount - 2).Cells(6).Value = shest
        grdLine.Rows(grdLine.RowCount - 2).Cells(7).Value = sem
        grdLine.Rows(grdLine.RowCount - 2).Cells(8).Value = vosem
        grdLine.Rows(grdLine.RowCount - 2).Cells(9).Value = devyat
        grdLine.Rows(grdLine.RowCount - 2).Cells(10).Value = desyat
        grdLine.Rows(grdLine.RowCount - 2).Cells(11).Value = odinnad
    End Sub

#Region "Мышка"
    Private Sub mnuCopy_Click(sender As Object, e As EventArgs) Handles mnuCopy.Click
        Copy_Cell(grdLine)
    End Sub
    Private Sub mnuCut_Click(sender As Object, e As EventArgs) Handles mnuCut.Click
        Cut_Cell(grdLine)
    End Sub
    Private Sub mnuPaste_Click(sender As Object, e As EventArgs) Handles mnuPaste.Click
        Paste_Cell(grdLine)
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the sample label font at size 15 for both font and italic changes, then restores
    ''' the two-line sample text.
    ''' </summary>
    Private Sub cmbFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFont.SelectedIndexChanged, chkItalic.CheckedChanged
        If chkItalic.Checked Then
            lblMaket.Font = New Font(cmbFont.Text, 15, FontStyle.Italic)
        Else
            lblMaket.Font = New Font(cmbFont.Text, 15, FontStyle.Regular)
        End If
        lblMaket.Text = "Образец" + Chr(13) + Chr(10) + "Sample"
    End Sub

    ''' <summary>
    ''' Clears only the current cell's value; the row itself stays.
    ''' </summary>
    Private Sub mnuDel_Click(sender As Object, e As EventArgs) Handles mnuDel.Click
        grdLine.CurrentCell.Value = ""
    End Sub

    ''' <summary>
    ''' Draws the selected row's pattern across pnlLine: a first dash from x = 0, then repeated
    ''' dashes and text until a dash end passes the panel width. Example with scale 2 and the first
    ''' default row (dash 15, space -2, X -2, Y -1, space after -4, S 2): the first dash covers 0 to
    ''' 30 px and the text starts at 30 px; the next dash covers 42 to 72 px with its text at 72 px.
    ''' </summary>
    Private Sub grdLine_SelectionChanged(sender As Object, e As EventArgs) Handles grdLine.SelectionChanged, pnlLine.Resize, numLine.ValueChanged, numScale.ValueChanged
        Dim scale As Integer = 0
        Dim g As Graphics
        Dim red As New Pen(Color.Blue, numLine.Value)
        Dim fnt As Font = Nothing
        ' Any failing statement, such as a missing current cell or a non-numeric value, is skipped
        ' and drawing carries on with the next one.
        On Error Resume Next
        scale = numScale.Value
        g = pnlLine.CreateGraphics
        g.Clear(Color.White)
        X_st = 0
        X_end = grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(3).Value
        ' X_st is 0 here, so it needs no scaling; only X_end is multiplied by the scale. The line
        ' runs along the vertical middle of the panel.
        g.DrawLine(red, X_st, CSng(pnlLine.Height / 2), X_end * scale, CSng(pnlLine.Height / 2))
        '
        X_text = grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(3).Value - grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(4).Value + grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(9).Value
        ' Text X is dash length minus the space before text plus the X offset, so a negative space
        ' pushes the text right. For 15, -2 and -2 that gives 15 units. Y starts at the middle and
        ' is raised by 1.3 times the size and by the Y offset, both scaled.
        Y_text = pnlLine.Height / 2
        ' Процент от высоты линей
        Y_text = Y_text - (grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(7).Value * 1.3 * scale)
        ' Поправка на расположение относительно линии
        Y_text = Y_text - (grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(10).Value * scale)
        If chkItalic.Checked Then
            fnt = New Font(cmbFont.Text, grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(7).Value * scale, FontStyle.Italic)
        Else
            fnt = New Font(cmbFont.Text, grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(7).Value * scale, FontStyle.Regular)
        End If
        g.DrawString(grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(5).Value, fnt, Brushes.Red, X_text * scale, Y_text)
        ' Линиия повторов
        X = 0
        ' A zero-length dash would never advance, so the preview stops after the first dash.
        If X_end = 0 Then Release_Preview(g, red, fnt) : Exit Sub
        ' The width is tested before each step, so the last dash drawn may run past the right
        ' edge.
        While X_end * scale <= pnlLine.Width
            ' Файл не безразмерный
            If X > 50 Then Release_Preview(g, red, fnt) : Exit Sub
            ' The next dash starts after the previous end minus both spaces, so negative spaces
            ' become gaps. Example: 15 - (-2) - (-4) = 21, and the dash ends at 21 + 15 = 36.
            X_st = X_end - grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(4).Value - grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(11).Value
            X_end = X_st + grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(3).Value
            g.DrawLine(red, X_st * scale, CSng(pnlLine.Height / 2), X_end * scale, CSng(pnlLine.Height / 2))
            g.DrawString(grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(5).Value, fnt, Brushes.Red, (X_text + X_st) * scale, Y_text)
            X = X + 1
        End While
        ' The pen, font and graphics object are created anew on every redraw, so they are released
        ' on each exit path.
        Release_Preview(g, red, fnt)
    End Sub

    ''' <summary>
    ''' Disposes whichever of the three drawing objects were created; null ones are skipped.
    ''' </summary>
    Private Sub Release_Preview(g As Graphics, pn As Pen, fnt As Font)
        If fnt IsNot Nothing Then fnt.Dispose()
        If pn IsNot Nothing Then pn.Dispose()
        If g IsNot Nothing Then g.Dispose()
    End Sub
    '========================================================
    Private Sub mnuUp_Click(sender As Object, e As EventArgs) Handles mnuUp.Click
        ' The first row has nothing above it.
        If grdLine.CurrentCell.RowIndex < 1 Then Exit Sub
        X = 0
        strText = ""
        While X <> grdLine.ColumnCount
            ' Values pass through a String, so numeric cells come back as text after a move. On
            ' the first row nothing is moved.
            strText = grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(X).Value
            grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(X).Value = grdLine.Rows(grdLine.CurrentCell.RowIndex - 1).Cells(X).Value
            grdLine.Rows(grdLine.CurrentCell.RowIndex - 1).Cells(X).Value = strText
            X = X + 1
        End While
        ' The current cell follows the moved row, so pressing repeatedly keeps moving the same
        ' data upward.
        grdLine.CurrentCell = grdLine.Rows(grdLine.CurrentCell.RowIndex - 1).Cells(grdLine.CurrentCell.ColumnIndex)
    End Sub

    Private Sub mnuDown_Click(sender As Object, e As EventArgs) Handles mnuDown.Click
        ' Stops when the current row is last or the next one is the new-row placeholder, so data
        ' is never swapped into the placeholder.
        If grdLine.CurrentCell.RowIndex + 1 >= grdLine.RowCount OrElse grdLine.Rows(grdLine.CurrentCell.RowIndex + 1).IsNewRow Then Exit Sub
        X = 0
        strText = ""
        While X <> grdLine.ColumnCount
            ' On the last filled row nothing is moved. Uses the same String round trip as
            ' mnuUp_Click.
            strText = grdLine.Rows(grdLine.CurrentCell.RowIndex + 1).Cells(X).Value
            grdLine.Rows(grdLine.CurrentCell.RowIndex + 1).Cells(X).Value = grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(X).Value
            grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(X).Value = strText
            X = X + 1
        End While
        grdLine.CurrentCell = grdLine.Rows(grdLine.CurrentCell.RowIndex + 1).Cells(grdLine.CurrentCell.ColumnIndex)
    End Sub

    Private Sub mnuV_Up_Click(sender As Object, e As EventArgs) Handles mnuV_Up.Click

        ' Inserts an empty row above the current one; the current row shifts down.
        grdLine.Rows.Insert(grdLine.CurrentCell.RowIndex)
    End Sub

    Private Sub mnuV_Down_Click(sender As Object, e As EventArgs) Handles mnuV_Down.Click
        Try
            ' Inserts an empty row below the current one; any exception from the insert is
            ' ignored.
            grdLine.Rows.Insert(grdLine.CurrentCell.RowIndex + 1)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub mnuErase_Click(sender As Object, e As EventArgs) Handles mnuErase.Click
        Try

            ' Removing can fail, for example on the new-row placeholder, which the grid refuses to
            ' remove; the error is shown in a message box.
            grdLine.Rows.Remove(grdLine.Rows(grdLine.CurrentCell.RowIndex))
        Catch ex As Exception
            MsgBox(CStr(Err.Number) & " - Spec" & vbCrLf & Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Asks for a CSV file, clears the grid and adds one row for each record. Field n goes to
    ''' column n, and a new row is started only at field 0. A cancelled dialog leaves the grid
    ''' unchanged.
    ''' </summary>
    Sub Open_Line()
        Try
            Dim resultDialog As New OpenFileDialog With {
                .Filter = "Табличные данные (*.csv)|*.csv"
                }                            ' Создаем класс диалога
            ' Проверяем значение диалога путем сравнения его со значением необходимой кнопки
            If resultDialog.ShowDialog(Me) = DialogResult.OK Then
                FileName = resultDialog.FileName
                ' Очищаем главную таблицу
                grdLine.Rows.Clear()
                ' Reads with the system default code page and ";" as the separator, matching what
                ' Save_Line writes.
                Using TextReader As New FileIO.TextFieldParser(FileName, System.Text.Encoding.Default) With {
                .TextFieldType = FileIO.FieldType.Delimited
                }
                    TextReader.SetDelimiters(";") 'Параметр - символ разделителя
                    Do While Not TextReader.EndOfData
                        Dim currentRow As String() = TextReader.ReadFields()
                        ' With the placeholder row turned off, RowCount - 1 below is always the
                        ' row just added.
                        grdLine.AllowUserToAddRows = False                           ' Убираем строчку добавления
                        X = 0
                        For Each strT In currentRow
                            Select Case X
                                Case 0
                                    grdLine.Rows.Add()                                              ' добавили строку
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 1
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 2
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 3
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 4
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 5
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 6
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 7
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 8
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 9
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 10
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                Case 11
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = strT
                                    ' After field 11, X restarts at 0 and is then incremented, so
                                    ' any extra field on the same record writes to column 1 onward
                                    ' of that row.
                                    X = 0
                            End Select
                            X = X + 1
                        Next
                    Loop
                End Using
            End If
        Catch ex As Exception
            MsgBox("Файл " + FileName + " не найден или имеет не верный формат.")
        End Try
        ' Runs after success, cancel or error alike, so the placeholder row always returns;
        ' Save_Line and Default_Data rely on it being the last row.
        grdLine.AllowUserToAddRows = True                                 ' Включаем строчку добавления
    End Sub
    ''' <summary>
    ''' Writes two files from the same rows: a linetype definition file (.lin) with CR-only line
    ''' ends, and the semicolon-separated table with CRLF line ends. A cancelled save dialog with no
    ''' earlier FileName ends without writing.
    ''' </summary>
    Sub Save_Line()
        ' прорисовочный файл
        If FileName = "" Then
            Dim resultDialog As New SaveFileDialog With {
                .Filter = "Табличные данные (*.csv)|*.csv"
                }                           ' Создаем класс диалога
            ' Проверяем значение диалога путем сравнения его со значением необходимой кнопки
            If resultDialog.ShowDialog(Me) = DialogResult.OK Then
                ' Вычисления и т.д.
                FileName = resultDialog.FileName
            End If
        End If
        If FileName = "" Then Exit Sub
        ' Записть основных полей
        ' ========================================================
        strText = ";" & Chr(13) & ";" & Chr(13)
        ' The text starts with two lines that hold only ";". The loop bound RowCount - 1 leaves
        ' out the trailing placeholder row.
        X = 0
        While X <> grdLine.RowCount - 1
            Y = 0
            While Y <> grdLine.ColumnCount
                Select Case Y
                    Case 0                                                      ' Приставка для линий
                        ' For the first default row with R checked, the two lines come out as:
                        ' *газопровод,Газопровод ---- GAS ---- ---- GAS ---- and A,
                        ' 15,-2,["GAS",STANDARD,S= 2,R= 0,X=-2,Y=-1],-4
                        strText = strText + "*" & grdLine.Rows(X).Cells(Y).Value & ","
                    Case 1                                                      ' Описание
                        strText = strText & grdLine.Rows(X).Cells(Y).Value &
                            " ---- " & grdLine.Rows(X).Cells(5).Value &
                            " ----" & " ---- " & grdLine.Rows(X).Cells(5).Value & " ----" & Chr(13)
                    Case 2                                                      ' Линия А
                        strText = strText & grdLine.Rows(X).Cells(Y).Value & ","
                    Case 3                                                      ' Длина штриха
                        ' Str always writes a period as the decimal separator and puts a leading
                        ' space before non-negative numbers, which gives the " 15" and "S= 2"
                        ' forms.
                        strText = strText + Str(grdLine.Rows(X).Cells(Y).Value) + ","
                    Case 4                                                      ' Пробел до текста
                        strText = strText + Str(grdLine.Rows(X).Cells(Y).Value) + ","
                    Case 5                                                      ' Текст "   " ' Основной текст строки
                        strText = strText + "[""" & grdLine.Rows(X).Cells(Y).Value & """" & ","
                    Case 6                                                      ' Стиль S=
                        strText = strText & grdLine.Rows(X).Cells(Y).Value
                    Case 7
                        strText = strText + ",S=" + Str(grdLine.Rows(X).Cells(Y).Value) + ","
                    Case 8                                                      ' Угол поворота
                        ' The checked radio button chooses the rotation letter; if none is
                        ' checked, no rotation field is written.
                        If rbtnR.Checked = True Then strText = strText + "R=" + Str(grdLine.Rows(X).Cells(Y).Value) + "," ' - относительное или тангенициальное вращение
                        If rbtnA.Checked = True Then strText = strText + "A=" + Str(grdLine.Rows(X).Cells(Y).Value) + "," ' - абсолютный поворот
                        If rbtnU.Checked = True Then strText = strText + "U=" + Str(grdLine.Rows(X).Cells(Y).Value) + "," ' - прямой или легко читаемый текст.
                    Case 9
                        strText = strText + "X=" + Str(grdLine.Rows(X).Cells(Y).Value) + ","
                    Case 10
                        strText = strText + "Y=" + Str(grdLine.Rows(X).Cells(Y).Value)
                    Case 11                                                      ' Пробел после текста
                        strText = strText + "]," + Str(grdLine.Rows(X).Cells(Y).Value)
                End Select
                Y = Y + 1
            End While
            strText = strText + Chr(13)
            X = X + 1
        End While
        ' Replaces the last three characters of the path, so "pipes.csv" becomes "pipes.lin"; this
        ' assumes a three-letter extension.
        My.Computer.FileSystem.WriteAllText(Mid(FileName, 1, Len(FileName) - 3) + "lin", strText, False, System.Text.Encoding.Default)
        '
        '==========================================================
        strText = ""
        X = 0

        ' Joins the twelve cells with ";" in the same column order Open_Line reads back.
        While X <> grdLine.RowCount - 1
            strText = strText & grdLine.Rows(X).Cells(0).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(1).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(2).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(3).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(4).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(5).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(6).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(7).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(8).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(9).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(10).Value & ";"
            strText = strText & grdLine.Rows(X).Cells(11).Value & vbCrLf
            X = X + 1
        End While
        ' Overwrites the file in the system default code page, the same encoding Open_Line uses.
        My.Computer.FileSystem.WriteAllText(FileName, strText, False, System.Text.Encoding.Default)
    End Sub
    ''' <summary>
    ''' Marks F_Main's line button as active and stores this form's name in its Tag while the form
    ''' has focus.
    ''' </summary>
    Private Sub F_Line_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnLine.Checked = True
        F_Main.rbtnLine.Tag = Me.Name
    End Sub

    ''' <summary>
    ''' Clears both the button and the Tag when the form closes.
    ''' </summary>
    Private Sub F_Line_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnLine.Checked = False
        F_Main.rbtnLine.Tag = ""
    End Sub

    ''' <summary>
    ''' Colours column 2 with the edit colour from settings whenever its value is anything but "A",
    ''' including an empty cell.
    ''' </summary>
    Private Sub grdLine_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grdLine.CellFormatting
        ' Изменение цвета в зависимости от версии или типа
        If grdLine.Rows.Item(e.RowIndex).Cells(2).Value <> "A" Then
            grdLine.Rows.Item(e.RowIndex).Cells(2).Style.BackColor = My.Settings.colorStrEdit
        Else
            grdLine.Rows.Item(e.RowIndex).Cells(2).Style.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Copies every cell of the row above the placeholder into the new row, so a user-added row
    ''' starts as a copy of the last filled one; with only the placeholder present, nothing is
    ''' copied.
    ''' </summary>
    Private Sub grdLine_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles grdLine.DefaultValuesNeeded, grdLine.UserAddedRow
        'Назначение пользовательских значений по умолчанию при добавлении в вид новой строки пользователем
        ' Mono never raises DefaultValuesNeeded; it raises UserAddedRow as the new row gets the
        ' current cell, with that row in e.Row.
        If grdLine.RowCount > 1 Then
            For i = 0 To grdLine.ColumnCount - 1
                e.Row.Cells(i).Value = grdLine.Rows(grdLine.RowCount - 2).Cells(i).Value
            Next
        End If
    End Sub
End Class
End Namespace
