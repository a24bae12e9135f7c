' A form for editing a table of dashed line styles, one per grid row, with twelve columns: name,
' title, a flag, dash length, gap before the text, text, style, text height, rotation, text X and
' Y offsets, and gap after the text. Selecting a row, resizing the panel or changing width or
' scale redraws a preview of repeated dashes with red labels. Open_Line and Save_Line share
' FileName; Save_Line writes both the semicolon CSV that Open_Line reads and a second .lin text
' file. The fields X, Y and strText are scratch values reset by each method before use.
Imports System.Drawing.Text
Imports Microsoft.VisualBasic.FileIO
Imports System.Reflection
Namespace WindowsApplication1
Public Class F_Line

    ''' <summary>
    ''' Reused as column index when moving rows, field index in Open_Line, row index in Save_Line
    ''' and dash counter in the preview.
    ''' </summary>
    Private X As Integer = 0
    Private Y As Integer = 0
    Private Xbuf As Integer = 0
    Private Ybuf As Integer = 0

    ''' <summary>
    ''' Start and end of the dash being drawn, in grid units before multiplying by the scale.
    ''' </summary>
    Private X_st As Decimal = 0
    Private X_end As Decimal = 0

    ''' <summary>
    ''' X_text is the label offset from each dash start in grid units; Y_text is already in panel
    ''' pixels.
    ''' </summary>
    Private X_text As Decimal = 0
    Private Y_text As Decimal = 0

    ''' <summary>
    ''' Buffer for swapping cell values and for building file text.
    ''' </summary>
    Private strText As String = ""
    Private Start_Edit As Boolean = False
    ''' <summary>
    ''' Path of the CSV last opened or chosen; while empty, Save_Line asks for one.
    ''' </summary>
    Public FileName As String = ""


    ''' <summary>
    ''' DoubleBuffered is protected on Control, so it is set through reflection to stop the grid
    ''' flickering on redraw.
    ''' </summary>
    Public Shared Sub SetDoubleBuffered(ByVal control As Control)
        Call GetType(Control).InvokeMember("DoubleBuffered",
        BindingFlags.SetProperty Or BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, control, New Object() {True})
    End Sub

    Private Sub frmLine_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '-----Двойная буферизация-----
        Call SetDoubleBuffered(grdLine)
        '-----------------------------

        Dim installedFontCollection As InstalledFontCollection = New InstalledFontCollection()
        Dim ff As FontFamily
        For Each ff In installedFontCollection.Families
            cmbFont.Items.Add(ff.Name)
        Next

        ' Selects index 142 of the installed family list, or the last family when there are fewer.
        cmbFont.SelectedIndex = Math.Min(142, cmbFont.Items.Count - 1) ' моей по умолчанию
        chkItalic.Checked = True
        ' Setting the font index and italic box has already run the sample handler; this blanks
        ' its text until the user changes font or style.
        lblMaket.Text = ""

        Start_Edit = True

        ' Arguments fill columns 0 to 11 in order; here dash 15, gap before text -2, text GAS,
        ' height 2, rotation 0, X -2, Y -1, gap after -4.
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
    ''' Rows.Add puts the row before the new-row placeholder, so the added row is at RowCount - 2;
    ''' this relies on AllowUserToAddRows being on.
    ''' </summary>
    Private Sub Default_Data(nol As String, odin As String, dva As String, tri As Single, chetyre As Single,
                            pyat As String, shest As String, sem As Single, vosem As Single, devyat As Single, desyat As Single, odinnad As Single)
        grdLine.Rows.Add()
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

    Private Sub mnuCopy_Click(sender As Object, e As EventArgs) Handles mnuCopy.Click
        Copy_Cell(grdLine)
    End Sub

    Private Sub mnuCut_Click(sender As Object, e As EventArgs) Handles mnuCut.Click
        Cut_Cell(grdLine)
    End Sub

    Private Sub mnuPaste_Click(sender As Object, e As EventArgs) Handles mnuPaste.Click
        Paste_Cell(grdLine)
    End Sub

    ''' <summary>
    ''' Handles both the font list and the italic box, rebuilding the size-15 sample font from the
    ''' selected family name.
    ''' </summary>
    Private Sub cmbFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFont.SelectedIndexChanged, chkItalic.CheckedChanged
        If chkItalic.Checked Then
            lblMaket.Font = New Font(cmbFont.Text, 15, FontStyle.Italic)
        Else
            lblMaket.Font = New Font(cmbFont.Text, 15, FontStyle.Regular)
        End If
        lblMaket.Text = "Образец" & vbCrLf & "Sample"
    End Sub

    ''' <summary>
    ''' Clears only the current cell, not its row.
    ''' </summary>
    Private Sub mnuDel_Click(sender As Object, e As EventArgs) Handles mnuDel.Click
        grdLine.CurrentCell.Value = ""
    End Sub

    ''' <summary>
    ''' Draws straight onto the panel through CreateGraphics, so the picture is not kept and is lost
    ''' when the panel repaints. On Error Resume Next skips any failing step, such as an empty or
    ''' non-numeric cell, and drawing continues with the values computed so far.
    ''' </summary>
    Private Sub grdLine_SelectionChanged(sender As Object, e As EventArgs) Handles grdLine.SelectionChanged, pnlLine.Resize, numLine.ValueChanged, numScale.ValueChanged
        On Error Resume Next
        ' Pixels per grid unit; the Decimal value is rounded to Integer.
        Dim Scale As Integer = numScale.Value

        Dim g As Graphics = pnlLine.CreateGraphics
        g.Clear(Color.White)

        Dim pn As New Pen(Color.Blue, numLine.Value)
        Dim fnt As Font = Nothing
        X_st = 0
        X_end = grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(3).Value

        g.DrawLine(pn, X_st, CSng(pnlLine.Height / 2), X_end * Scale, CSng(pnlLine.Height / 2))

        ' Label offset is dash length minus the gap plus the X cell; for the gas row 15 - (-2) +
        ' (-2) = 15, so the text starts at the dash end.
        X_text = grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(3).Value - grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(4).Value + grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(9).Value
        Y_text = pnlLine.Height / 2

        ' Raised by 1.3 times the text height and by the Y cell, both scaled; with panel height
        ' 100, scale 10, height 2 and Y -1: 50 - 26 + 10 = 34.
        Y_text = Y_text - grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(7).Value * 1.3 * Scale
        Y_text = Y_text - grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(10).Value * Scale


        ' The font size is text height times scale, in points, the unit this Font constructor
        ' uses.
        If chkItalic.Checked Then
            fnt = New Font(cmbFont.Text, grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(7).Value * Scale, FontStyle.Italic)
        Else
            fnt = New Font(cmbFont.Text, grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(7).Value * Scale, FontStyle.Regular)
        End If
        g.DrawString(grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(5).Value, fnt, Brushes.Red, X_text * Scale, Y_text)

        X = 0
        ' With zero dash length only the first dash and label are drawn.
        If X_end = 0 Then Release_Preview(g, pn, fnt) : Exit Sub
        ' Each period starts after the previous dash end plus both gaps, which are negative so
        ' subtracting moves right; gas row at scale 1: dash 0–15, next starts 15 + 2 + 4 = 21 and
        ' ends 36. The loop ends once a dash end passes the panel width or after 51 extra periods,
        ' which bounds it when the gaps do not advance.
        Do While X_end * Scale <= pnlLine.Width
            If X > 50 Then Release_Preview(g, pn, fnt) : Exit Sub

            X_st = X_end - grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(4).Value - grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(11).Value
            X_end = X_st + grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(3).Value
            g.DrawLine(pn, X_st * Scale, CSng(pnlLine.Height / 2), X_end * Scale, CSng(pnlLine.Height / 2))

            If chkItalic.Checked Then
                g.DrawString(grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(5).Value, fnt, Brushes.Red, (X_text + X_st) * Scale, CInt(Y_text))
            Else
                g.DrawString(grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(5).Value, fnt, Brushes.Red, (X_text + X_st) * Scale, CInt(Y_text))
            End If

            X += 1
        Loop
        Release_Preview(g, pn, fnt)
    End Sub

    ''' <summary>
    ''' Frees the objects made for one redraw; every explicit exit of the preview calls it.
    ''' </summary>
    Private Sub Release_Preview(g As Graphics, pn As Pen, fnt As Font)
        If fnt IsNot Nothing Then fnt.Dispose()
        If pn IsNot Nothing Then pn.Dispose()
        If g IsNot Nothing Then g.Dispose()
    End Sub

    ''' <summary>
    ''' Swaps every cell with the row above, then moves the current cell so the selection follows
    ''' the row. On the first row nothing is moved.
    ''' </summary>
    Private Sub mnuUp_Click(sender As Object, e As EventArgs) Handles mnuUp.Click
        ' Values pass through the String buffer, so numbers in swapped cells come back as text.
        If grdLine.CurrentCell.RowIndex < 1 Then Exit Sub
        X = 0
        strText = ""
        Do Until X = grdLine.ColumnCount
            strText = grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(X).Value
            grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(X).Value = grdLine.Rows(grdLine.CurrentCell.RowIndex - 1).Cells(X).Value
            grdLine.Rows(grdLine.CurrentCell.RowIndex - 1).Cells(X).Value = strText
            X += 1
        Loop

        ' Moves the selection to follow the row, which also raises SelectionChanged and redraws
        ' the preview.
        grdLine.CurrentCell = grdLine.Rows(grdLine.CurrentCell.RowIndex - 1).Cells(grdLine.CurrentCell.ColumnIndex)
    End Sub

    ''' <summary>
    ''' Mirror of moving up; on the last filled row or the new row nothing is moved.
    ''' </summary>
    Private Sub mnuDown_Click(sender As Object, e As EventArgs) Handles mnuDown.Click
        ' Stops before the placeholder row so data is never swapped into it.
        If grdLine.CurrentCell.RowIndex + 1 >= grdLine.RowCount OrElse grdLine.Rows(grdLine.CurrentCell.RowIndex + 1).IsNewRow Then Exit Sub
        X = 0
        strText = ""
        Do Until X = grdLine.ColumnCount
            strText = grdLine.Rows(grdLine.CurrentCell.RowIndex + 1).Cells(X).Value
            grdLine.Rows(grdLine.CurrentCell.RowIndex + 1).Cells(X).Value = grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(X).Value
            grdLine.Rows(grdLine.CurrentCell.RowIndex).Cells(X).Value = strText
            X += 1
        Loop

        grdLine.CurrentCell = grdLine.Rows(grdLine.CurrentCell.RowIndex + 1).Cells(grdLine.CurrentCell.ColumnIndex)
    End Sub

    Private Sub mnuV_Up_Click(sender As Object, e As EventArgs) Handles mnuV_Up.Click
        ' Inserts a blank row above the current one, which shifts down.
        grdLine.Rows.Insert(grdLine.CurrentCell.RowIndex)
    End Sub

    Private Sub mnuV_Down_Click(sender As Object, e As EventArgs) Handles mnuV_Down.Click
        Dim err1 As Exception
        Try
            ' Any exception from the insert is discarded, so the menu item then does nothing.
            grdLine.Rows.Insert(grdLine.CurrentCell.RowIndex + 1)
        Catch err1
        End Try

    End Sub

    Private Sub mnuErase_Click(sender As Object, e As EventArgs) Handles mnuErase.Click
        Try
            ' A failed removal is reported with the Err number and description; the grid is left
            ' unchanged.
            grdLine.Rows.Remove(grdLine.Rows(grdLine.CurrentCell.RowIndex))
        Catch err2 As Exception
            MsgBox(Err.Number & " - Spec" & vbCrLf & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' On cancel the grid is kept. Otherwise the grid is cleared and the file is read as
    ''' semicolon-separated fields in the system default encoding, each line becoming one row.
    ''' </summary>
    Public Sub Open_Line()

        Try
            Dim Scale As New OpenFileDialog()
            Scale.Filter = "Табличные данные (*.csv)|*.csv"

            If Scale.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FileName = Scale.FileName
                grdLine.Rows.Clear()

                Using MyReader As New TextFieldParser(FileName, System.Text.Encoding.Default)
                    MyReader.TextFieldType = FieldType.Delimited
                    MyReader.SetDelimiters(";")
                    Dim currentRow As String()

                    'Loop through all fields in the file. 
                    While Not MyReader.EndOfData
                        currentRow = MyReader.ReadFields()
                        ' With the placeholder off, RowCount - 1 is the row just added; it is
                        ' restored after the Try even on failure.
                        grdLine.AllowUserToAddRows = False
                        ' Restarted per line; field 0 adds the row and fields 1 to 11 fill the
                        ' same row, so short lines leave later cells empty.
                        X = 0

                        '-----------------------------------------------------------
                        ' "Наименование"
                        ' "Название"
                        ' "A"
                        ' "Длина штриха (5)"
                        ' "Пробел до текста (1)"
                        ' "Текст"
                        ' "Стиль"
                        ' "Высота текста"
                        ' "Поворот"
                        ' "X"
                        ' "Y"
                        ' "Пробел после текста"
                        '-----------------------------------------------------------

                        For Each currentField As String In currentRow
                            Select Case X
                                Case 0
                                    grdLine.Rows.Add()
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 1
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 2
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 3
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 4
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 5
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 6
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 7
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 8
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 9
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 10
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                Case 11
                                    grdLine.Rows(grdLine.RowCount - 1).Cells(X).Value = currentField
                                    X = 0
                            End Select
                            X += 1
                        Next
                    End While
                End Using

            End If
        Catch err1 As Exception
            ' Rows read before the error stay in the grid.
            MsgBox("Файл " & FileName & " не найден или имеет не верный формат.")
        End Try

        grdLine.AllowUserToAddRows = True

    End Sub


    ''' <summary>
    ''' Asks for a path only when none is known; cancelling leaves FileName empty and nothing is
    ''' written.
    ''' </summary>
    Public Sub Save_Line()
        If FileName = "" Then
            Dim SaveScale As New SaveFileDialog()
            SaveScale.Filter = "Табличные данные (*.csv)|*.csv"
            If SaveScale.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FileName = SaveScale.FileName

            End If
            If FileName = "" Then Exit Sub
        End If

        ' Header of two lines, each a single semicolon, ended with bare CR as every .lin line is.
        strText = "" & ";" & vbCr & ";" & vbCr

        X = 0
        ' Stops before the last row, the placeholder. Each row gives a title line and a definition
        ' line; the gas row with R chosen gives "A, 15,-2,["GAS",STANDARD,S= 2,R=
        ' 0,X=-2,Y=-1],-4". Str writes a period decimal and a leading space for non-negative
        ' numbers.
        Do While X <> grdLine.RowCount - 1
            Y = 0
            Do While Y <> grdLine.ColumnCount
                Select Case Y
                    Case 0
                        strText = strText & "*" & grdLine.Rows(X).Cells(Y).Value & ","
                    Case 1
                        strText = strText & grdLine.Rows(X).Cells(Y).Value & " ---- " & grdLine.Rows(X).Cells(5).Value & " ----" & " ---- " & grdLine.Rows(X).Cells(5).Value & " ----" & vbCr
                    Case 2
                        strText = strText & grdLine.Rows(X).Cells(Y).Value & ","
                    Case 3
                        strText = strText & Str(grdLine.Rows(X).Cells(Y).Value) & ","
                    Case 4
                        strText = strText & Str(grdLine.Rows(X).Cells(Y).Value) & ","
                    Case 5
                        strText = strText & "[""" & grdLine.Rows(X).Cells(Y).Value & ""","
                    Case 6
                        strText = strText & grdLine.Rows(X).Cells(Y).Value
                    Case 7
                        strText = strText & ",S=" & Str(grdLine.Rows(X).Cells(Y).Value) & ","
                    Case 8
                        ' The rotation prefix comes from the checked radio button; with none
                        ' checked the rotation is left out.
                        If rbtnR.Checked Then strText = strText & "R=" & Str(grdLine.Rows(X).Cells(Y).Value) & ","
                        If rbtnA.Checked Then strText = strText & "A=" & Str(grdLine.Rows(X).Cells(Y).Value) & ","
                        If rbtnU.Checked Then strText = strText & "U=" & Str(grdLine.Rows(X).Cells(Y).Value) & ","
                    Case 9
                        strText = strText & "X=" & Str(grdLine.Rows(X).Cells(Y).Value) & ","
                    Case 10
                        strText = strText & "Y=" & Str(grdLine.Rows(X).Cells(Y).Value)
                    Case 11
                        strText = strText & "]," & Str(grdLine.Rows(X).Cells(Y).Value)
                End Select
                Y += 1
            Loop
            strText = strText & vbCr
            X += 1
        Loop

        ' Replaces the last three characters of the path, so "lines.csv" becomes "lines.lin"; the
        ' file is overwritten.
        My.Computer.FileSystem.WriteAllText(Mid(FileName, 1, Len(FileName) - 3) & "lin", strText, False, System.Text.Encoding.Default)

        ' Twelve semicolon fields per row, CRLF ended, in the order Open_Line reads them back.
        strText = ""
        X = 0
        Do While X <> grdLine.RowCount - 1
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
            X += 1
        Loop
        My.Computer.FileSystem.WriteAllText(FileName, strText, False, System.Text.Encoding.Default)
    End Sub

    ''' <summary>
    ''' Marks the main form's line button and stores this form's name in its Tag; closing clears
    ''' both.
    ''' </summary>
    Private Sub F_Line_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        F_Main.rbtnLine.Checked = True
        F_Main.rbtnLine.Tag = Me.Name
    End Sub

    Private Sub F_Line_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnLine.Checked = False
        F_Main.rbtnLine.Tag = ""
    End Sub

    ''' <summary>
    ''' Column 2 gets the settings colour whenever it is not "A"; an empty cell also counts as
    ''' different.
    ''' </summary>
    Private Sub grdLine_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grdLine.CellFormatting
        If grdLine.Rows(e.RowIndex).Cells(2).Value <> "A" Then
            grdLine.Rows(e.RowIndex).Cells(2).Style.BackColor = My.Settings.colorStrEdit
        Else
            grdLine.Rows(e.RowIndex).Cells(2).Style.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' When the user starts a new row it copies every cell from the last real row, at RowCount - 2
    ''' because the placeholder is last; with no real rows nothing is copied.
    ''' </summary>
    Private Sub grdLine_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles grdLine.DefaultValuesNeeded
        If grdLine.RowCount > 1 Then
            For i As Integer = 0 To grdLine.ColumnCount - 1
                e.Row.Cells(i).Value = grdLine.Rows(grdLine.RowCount - 2).Cells(i).Value
            Next
        End If
    End Sub

End Class
End Namespace
