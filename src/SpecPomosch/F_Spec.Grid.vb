' Handles the specification grid's editing and look: it splits over-wide name cells into extra
' rows, highlights the row under the mouse, colors rows by a shared name prefix, and fills the
' correction panel's size fields from two diameter lists. Hover state passes through the single
' rowColor field, so CellMouseEnter must save the color before CellMouseMove overwrites it and
' CellMouseLeave puts it back. Prefix coloring runs in CellValueChanged, which builds its palette
' with GetLightColorsArray and GetLightColor. Picking a major diameter clears the minor one, and
' the minor handler then shortens its length using txtDy1.
Namespace SpecPomosch
Partial Public Class F_Spec
    Inherits System.Windows.Forms.Form

    Private rowColor As Color 'хранит заначения цвета строки, для последующего возврата 

    ''' <summary>
    ''' Container released in Dispose when the form is disposed explicitly.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' numFormat sets how many leading name characters form a color group; chkFormat turns that
    ''' coloring on.
    ''' </summary>
    Friend WithEvents numFormat As NumericUpDown
    Friend WithEvents chkFormat As CheckBox
    Friend WithEvents cmbMinorD As ComboBox
    Friend WithEvents cmbMajorD As ComboBox

#Region "методы"
    'разделение длинных ячеек наимиенования оборудования
    Private Sub РазделитьДлинныеЯчейкиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles РазделитьДлинныеЯчейкиToolStripMenuItem.Click
        ' For each name in column 1 that is wider than the column, scans back from the
        ' second-to-last character for a space whose head fits. The head goes into a new row
        ' inserted above, which takes over column 0, and the original row keeps only the tail.
        Dim Size_ As Integer = 0
        Dim CelsValue As String = ""
        ' The bound stops before the last row, the grid's new-record row, and is read again after
        ' each insert.
        Dim i As Integer = 0
        Do While i <= grdSpec.RowCount - 2 'цикл по строкам таблицы
            CelsValue = grdSpec.Rows(i).Cells(1).Value
            Size_ = TextRenderer.MeasureText(CelsValue, Me.Font).Width
            If grdSpec.Columns(1).Width < Size_ Then
                X = Len(CelsValue) - 1
                ' If no space gives a head that fits, X reaches 0 and the row is left as it was.
                While X <> 0
                    If Asc(Mid(CelsValue, X, 1)) = 32 Then
                        If grdSpec.Columns(1).Width > TextRenderer.MeasureText(Mid(CelsValue, 1, X), Me.Font).Width Then
                            ' The head keeps the space at position X; the tail starts just after
                            ' it.
                            Dim row() As Object = {grdSpec.Rows(i).Cells(0).Value, Mid(CelsValue, 1, X)}
                            grdSpec.Rows(i).Cells(0).Value = Nothing
                            grdSpec.Rows(i).Cells(1).Value = Mid(CelsValue, X + 1)
                            ' Inserting at i pushes the original row to i+1, so i += 1 lands on
                            ' the tail and measures it again. A name needing three column widths
                            ' is therefore split twice.
                            grdSpec.Rows.Insert(i, row)
                            Exit While
                        End If
                    End If
                    X = X - 1
                End While
            End If
            i += 1
        Loop
    End Sub
#End Region

#Region "работа с таблицей спецификации и корректирующей таблицей"

#Region "методы работы с таблицей спецификации"
    'обработка события наведения мыши на ячейку таблицы спецификации
    Private Sub grdSpec_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdSpec.CellMouseEnter
        ' An index of -1 marks a header cell, which has no row style to save.
        If e.ColumnIndex <> -1 And e.RowIndex <> -1 Then
            ' Saved before CellMouseMove paints the highlight, so the row's own color, including
            ' any prefix color, can be restored.
            rowColor = grdSpec.Rows(e.RowIndex).DefaultCellStyle.BackColor
        End If
    End Sub
    'обработка события отведения  мыши от ячейки таблицы спецификации
    Private Sub grdSpec_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles grdSpec.CellMouseLeave
        If e.ColumnIndex <> -1 And e.RowIndex <> -1 Then
            grdSpec.Rows(e.RowIndex).DefaultCellStyle.BackColor = rowColor
        End If
    End Sub
    'обработка события движения мыши по ячейке таблицы спецификации
    Private Sub grdSpec_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grdSpec.CellMouseMove
        If e.ColumnIndex <> -1 And e.RowIndex <> -1 Then
            ' Runs on every move, so the highlight comes back even after CellValueChanged has
            ' recolored the row under the pointer.
            grdSpec.Rows(e.RowIndex).DefaultCellStyle.BackColor = My.Settings.colorStrEdit
        End If
    End Sub
    'обработка события удаления значения ячейки таблицы спецификации
    Private Sub grdSpec_KeyDown(sender As Object, e As KeyEventArgs) Handles grdSpec.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                ' Clears the current cell through an edit so the change is committed like typed
                ' input. Any failure, such as having no current cell, is caught and discarded.
                grdSpec.BeginEdit(True)
                grdSpec.CurrentCell.Value = ""
                grdSpec.EndEdit()
            End If
        Catch ex As Exception
        End Try
    End Sub
    'обработка события недопустимого ввода 
    Private Sub grdSpec_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grdSpec.DataError
        ' Handling this event replaces the grid's default error dialog.
        e.Cancel = True
    End Sub
    'событие после изменения значений ячеек  таблицы спецификации
    Private Sub grdSpec_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdSpec.CellValueChanged
        If chkFormat.Checked = True Then 'если задано форматирование ячеек то:
            If e.ColumnIndex = 1 Then 'если ячейка в колонке наименование:
                ' Collects each non-empty name's first numFormat characters, or the whole name if
                ' it is shorter. Every row is covered except the new-record row.
                Dim stack1 As List(Of String) = New List(Of String) 'объявление стека
                For r1 = 0 To grdSpec.Rows.Count - 2 'цикл по строкам таблицы
                    If grdSpec.Rows(r1).Cells(1).Value <> "" Then 'если значение ячейки не пустое:
                        If Len(grdSpec.Rows(r1).Cells(1).Value) < numFormat.Value Then 'если длинна значения ячейки меньше чем значение параметра "количество первых символов":
                            stack1.Add(grdSpec.Rows(r1).Cells(1).Value) 'добавление в стек строки целиком
                        Else
                            stack1.Add(Mid(grdSpec.Rows(r1).Cells(1).Value, 1, numFormat.Value)) 'добавление количества первых символов в стек
                        End If
                    End If
                Next
                ' Group By keeps one entry per distinct prefix in first-seen order, so a prefix's
                ' color index depends on where that prefix first appears.
                Dim allGroups = From value In stack1
                                Group value By value Into Group 'группировка таблицы 
                Dim stack2 As List(Of String) = New List(Of String)
                For Each groupSum In allGroups
                    ' The same Chr(128) suffix is added in the row lookup below, so the keys on
                    ' both sides match.
                    stack2.Add(groupSum.value & Chr(128)) 'добавление элементов 2-го стека 
                Next
                Dim arr() As Color = {Color.Red, Color.Green, Color.Blue, Color.Yellow, Color.Purple, Color.Gray, Color.Brown} 'массив основных цветов
                Dim arr2 As List(Of Color) = New List(Of Color)  'список делится на блоки каждый блок содержит одинаковые цвета обноковой палитры 
                ' Builds the palette in blocks of seven, one lightened copy of arr per block, so
                ' arr2 always has at least stack2.Count colors. Block i uses the fraction
                ' (i+1)*0.005+0.6, for example 0.605 for i=0 and 0.64 for i=7.
                For i = 0 To stack2.Count - 1 Step arr.Count 'шаг равен количеству элементов основного массива
                    For Each item As Color In GetLightColorsArray(arr, (i + 1) * 0.005 + 0.6) 'в каждый цикл добавляется один из элементов массива
                        arr2.Add(item)
                    Next
                Next
                For g = 0 To grdSpec.Rows.Count - 2 'цикл покраски ячеек со значениями из 2го стека 
                    ' Prefix k gets arr(k Mod 7), lightened by its block's fraction; the first
                    ' prefix gets Red at 0.605, which gives (255,154,154). Names with no key, such
                    ' as empty ones, are painted white.
                    Dim st_1 As Integer = stack2.IndexOf(Mid(grdSpec.Rows(g).Cells(1).Value, 1, numFormat.Value) & Chr(128))
                    If st_1 <> -1 Then
                        grdSpec.Rows(g).DefaultCellStyle.BackColor = arr2.Item(st_1)
                    Else
                        grdSpec.Rows(g).DefaultCellStyle.BackColor = Color.White
                    End If
                Next
                ' The new-record row is outside both loops, so an edit there is reset to white
                ' here.
                If e.RowIndex = grdSpec.RowCount - 1 Then
                    grdSpec.Rows(grdSpec.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                End If
            End If
        Else
            ' With formatting off, a change to any cell resets every row to white except the
            ' new-record row.
            For i = 0 To grdSpec.Rows.Count - 2 'если форматирование не задано 
                grdSpec.Rows(i).DefaultCellStyle.BackColor = Color.White
            Next
        End If
    End Sub
    'метод осветления каждого r g b на заданную долю
    Function GetLightColor(baseColor As Color, percentage As Double) As Color
        ' Moves each channel toward 255 by the given fraction, so 0 keeps the color and 1 gives
        ' white. Assigning the Double to Integer rounds it, Math.Min caps fractions above 1, and
        ' alpha is kept.
        Dim R As Integer = baseColor.R + (255 - baseColor.R) * percentage
        Dim G As Integer = baseColor.G + (255 - baseColor.G) * percentage
        Dim B As Integer = baseColor.B + (255 - baseColor.B) * percentage
        Return Color.FromArgb(baseColor.A, Math.Min(R, 255), Math.Min(G, 255), Math.Min(B, 255))
    End Function
    'метод получения массива светлых цветов
    Public Overloads Function GetLightColorsArray(ByVal baseColors As Color(), ByVal percentage As Double) As Color()
        Dim lightColors() As Color
        ' The result matches the input in length and order; an empty input gives an empty array.
        ReDim lightColors(baseColors.Length - 1)
        For i As Integer = 0 To baseColors.Length - 1
            lightColors(i) = GetLightColor(baseColors(i), percentage)
        Next
        Return lightColors
    End Function
    'событие изменения видимости корректирующей таблицы через панель меню
    Private Sub chkView_CheckedChanged(sender As Object, e As EventArgs) Handles chkView.CheckedChanged
        ' Checked collapses splMain's first panel, and unchecked shows it again.
        splMain.Panel1Collapsed = chkView.Checked
    End Sub
#End Region

#Region "методы корректирующей таблицы"
    'выбор основного диаметра
    Private Sub cmbMajorD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMajorD.SelectedIndexChanged
        ' The combo text is compared with numeric cases by implicit conversion. A number not in
        ' the table leaves the three fields unchanged.
        Dim strSelect As String = cmbMajorD.Text
        Select Case strSelect
            Case 50
                txtDy1.Text = 57
                txtDy2.Text = 3
                txtL1.Text = 0.14
            Case 65
                txtDy1.Text = 76
                txtDy2.Text = 3
                txtL1.Text = 0.14
            Case 80
                txtDy1.Text = 89
                txtDy2.Text = 3
                txtL1.Text = 0.15
            Case 100
                txtDy1.Text = 108
                txtDy2.Text = 3
                txtL1.Text = 0.2
            Case 125
                txtDy1.Text = 133
                txtDy2.Text = 3
                txtL1.Text = 0.225
            Case 150
                txtDy1.Text = 159
                txtDy2.Text = 4
                txtL1.Text = 0.25
            Case 200
                txtDy1.Text = 219
                txtDy2.Text = 4
                txtL1.Text = 0.3
            Case 250
                txtDy1.Text = 273
                txtDy2.Text = 6
                txtL1.Text = 0.3
            Case 300
                txtDy1.Text = 325
                txtDy2.Text = 6
                txtL1.Text = 0.3
            Case 350
                txtDy1.Text = 377
                txtDy2.Text = 6
                txtL1.Text = 0.35
            Case 400
                txtDy1.Text = 426
                txtDy2.Text = 6
                txtL1.Text = 0.4
            Case 450
                txtDy1.Text = 478
                txtDy2.Text = 8
                txtL1.Text = 0.45
            Case 500
                txtDy1.Text = 530
                txtDy2.Text = 8
                txtL1.Text = 0.5
        End Select
        ' Clearing the minor selection raises cmbMinorD_SelectedIndexChanged, which returns at
        ' once and leaves the branch sizes until a minor diameter is chosen again.
        cmbMinorD.SelectedIndex = -1
    End Sub
    'выбор промежуточного диаметра
    Private Sub cmbMinorD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMinorD.SelectedIndexChanged
        If cmbMinorD.SelectedIndex = -1 Then Exit Sub
        Dim strSelect As String = cmbMinorD.Text
        ' Same table as cmbMajorD, but written to txtd1, txtd2 and txtL2.
        Select Case strSelect
            Case 50
                txtd1.Text = 57
                txtd2.Text = 3
                txtL2.Text = 0.14
            Case 65
                txtd1.Text = 76
                txtd2.Text = 3
                txtL2.Text = 0.14
            Case 80
                txtd1.Text = 89
                txtd2.Text = 3
                txtL2.Text = 0.15
            Case 100
                txtd1.Text = 108
                txtd2.Text = 3
                txtL2.Text = 0.2
            Case 125
                txtd1.Text = 133
                txtd2.Text = 3
                txtL2.Text = 0.225
            Case 150
                txtd1.Text = 159
                txtd2.Text = 4
                txtL2.Text = 0.25
            Case 200
                txtd1.Text = 219
                txtd2.Text = 4
                txtL2.Text = 0.3
            Case 250
                txtd1.Text = 273
                txtd2.Text = 6
                txtL2.Text = 0.3
            Case 300
                txtd1.Text = 325
                txtd2.Text = 6
                txtL2.Text = 0.3
            Case 350
                txtd1.Text = 377
                txtd2.Text = 6
                txtL2.Text = 0.35
            Case 400
                txtd1.Text = 426
                txtd2.Text = 6
                txtL2.Text = 0.4
            Case 450
                txtd1.Text = 478
                txtd2.Text = 8
                txtL2.Text = 0.45
            Case 500
                txtd1.Text = 530
                txtd2.Text = 8
                txtL2.Text = 0.5
        End Select
        If IsNumeric(txtL1.Text) Then
            ' Subtracts txtDy1/2000, rounded to three places; major 100 with minor 50 gives 0.14 -
            ' 0.054 = 0.086. This also runs when the minor text matched no case, and then it
            ' shortens whatever txtL2 already held.
            txtL2.Text = txtL2.Text - Math.Round(txtDy1.Text / 2000, 3)
        End If
    End Sub
    'вставляет или удаляет значения в ячейке и записывает это в стек откатов
    Sub ChVl1(ByVal str As DataGridViewCell)
        ' Errors skip to the next statement, so txtUR is still cleared at the end even if an
        ' earlier step fails.
        On Error Resume Next
        ' Only a Nothing value is changed, to an empty string; both other branches give back the
        ' current value.
        str.Value = If(str.Value = Nothing, "", If(txtUR.Text = str.Value, txtUR.Text, str.Value))
        If txtUR.Text <> str.Value Then
            ' Pushed only when txtUR's text differs from the cell. The record is the grid name,
            ' row index, column index and that text, joined with ^.
            stac1.Push(str.DataGridView.Name & "^" & str.RowIndex & "^" & str.ColumnIndex & "^" & txtUR.Text)
        End If
        txtUR.Text = Nothing
    End Sub
#End Region

#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            ' components is disposed only on an explicit Dispose, while the base form is disposed
            ' in every case through Finally.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
