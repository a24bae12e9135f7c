' Exports the specification grid to a DXF drawing and supplies the form's editing helpers.
' spec_dxf walks every grdSpec row and starts a new sheet every 24 rows, calling Shapka_A3 with an
' X offset that grows by 420. It places each non-empty cell as an MText in its column, then saves
' the file. Undo_Spec and Redo_Spec move "grid^row^column^value" records between stac1 and stac2,
' each time storing the cell's current value on the opposite stack. The size-box handlers enable
' btnSvar and run pipe lookups, and btnSvar_Click rewrites the current row as a tee or cross and
' inserts two pipe rows beneath it; X is shared, serving spec_dxf as a sheet offset and
' btnSvar_Click as a row index.
Imports MySql.Data.MySqlClient
Imports netDxf
Imports netDxf.Entities
Imports netDxf.Tables
Imports netDxf.Blocks
Imports netDxf.Header
Imports System.Security.Permissions

Namespace WindowsApplication1
Partial Public Class F_Spec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the grid row being exported; runs from 0 up to grdSpec.RowCount.
    ''' </summary>
    Dim Y As Integer
    ''' <summary>
    ''' Row position within the current sheet, 0 to 23; reaching 24 starts a new sheet.
    ''' </summary>
    Dim Ybuf As Integer
    ''' <summary>
    ''' Undo and redo stacks of "gridName^row^column^value" records; each pop in Undo_Spec or
    ''' Redo_Spec pushes the overwritten value onto the other stack.
    ''' </summary>
    Public stac1, stac2 As Stack(Of String)
    ''' <summary>
    ''' Receives the cell text copied by ChVl.
    ''' </summary>
    Dim txtUR As TextBox

    Friend WithEvents txtL2 As TextBox
    Friend WithEvents txtL1 As TextBox

    ''' <summary>
    ''' Writes the grid to f_name as DXF, one framed sheet per 24 rows, with the sheets laid side by
    ''' side. Row text Y is 4 - (Ybuf + 1) * 8, so sheet row 0 is centred at -4 and row 23 at -188,
    ''' inside the bands between the rules Shapka_A3 draws at 0, -8, ..., -192. With zero rows the
    ''' loop never runs, so no frame is drawn and an empty document is saved.
    ''' </summary>
    Sub spec_dxf(ByVal f_name As String)
        F_Main.pbStatus.Value = 0
        F_Main.pbStatus.Visible = True
        F_Main.pbStatus.Maximum = grdSpec.RowCount
        ' Resetting X here matters because X is a form field that btnSvar_Click also overwrites
        ' with a row index.
        X = 0 : Ybuf = 0
        Dim dxf As New DxfDocument
        Dim txt As New MText
        Y = 0
        Do Until Y = grdSpec.RowCount
            ' The outer border spans -20 to 400, so a shift of 420 places the next sheet right
            ' against the previous one. For example, row 30 lands on the second sheet with X = 420
            ' and Ybuf = 6.
            If Ybuf = 24 Then X = X + 420 : Ybuf = 0
            ' Checked after the wrap, so the header is drawn both for the first row and for each
            ' new sheet.
            If Ybuf = 0 Then Shapka_A3(dxf, X)
            ' A cell whose trimmed text is empty adds no entity, which leaves that column blank on
            ' the row.
            If Len(Trim(grdSpec.Rows(Y).Cells(0).Value)) > 0 Then
                ' The centred columns use X positions 4, 316.5, 345, 356.5, 369.5 and 385.75,
                ' which are the midpoints between Shapka_A3's vertical rules. The last argument is
                ' the column width (8, 43, 14, 9, 17, 15.5), and the text height is 2.5.
                txt = New MText(grdSpec.Rows(Y).Cells(0).Value, New Vector2(4 + X, 4 - ((Ybuf + 1) * 8)), 2.5, 8)
                txt.Rotation = 0
                txt.Color.FromColor(Color.SkyBlue)
                txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
                txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
                dxf.AddEntity(txt)
            End If
            If Len(Trim(grdSpec.Rows(Y).Cells(1).Value)) > 0 Then
                ' The name column is left-aligned at 10, two units right of the rule at 8, so long
                ' descriptions start at the column edge instead of being centred.
                txt = New MText(grdSpec.Rows(Y).Cells(1).Value, New Vector2(10 + X, 4 - ((Ybuf + 1) * 8)), 2.5, 288)
                txt.Rotation = 0
                txt.Color.FromColor(Color.SkyBlue)
                txt.AttachmentPoint = MTextAttachmentPoint.MiddleLeft
                txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
                dxf.AddEntity(txt)
            End If
            If Len(Trim(grdSpec.Rows(Y).Cells(2).Value)) > 0 Then
                txt = New MText(grdSpec.Rows(Y).Cells(2).Value, New Vector2(316.5 + X, 4 - ((Ybuf + 1) * 8)), 2.5, 43)
                txt.Rotation = 0
                txt.Color.FromColor(Color.SkyBlue)
                txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
                txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
                dxf.AddEntity(txt)
            End If
            If Len(Trim(grdSpec.Rows(Y).Cells(3).Value)) > 0 Then
                txt = New MText(grdSpec.Rows(Y).Cells(3).Value, New Vector2(345 + X, 4 - ((Ybuf + 1) * 8)), 2.5, 14)
                txt.Rotation = 0
                txt.Color.FromColor(Color.SkyBlue)
                txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
                txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
                dxf.AddEntity(txt)
            End If
            If Len(Trim(grdSpec.Rows(Y).Cells(4).Value)) > 0 Then
                txt = New MText(grdSpec.Rows(Y).Cells(4).Value, New Vector2(356.5 + X, 4 - ((Ybuf + 1) * 8)), 2.5, 9)
                txt.Rotation = 0
                txt.Color.FromColor(Color.SkyBlue)
                txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
                txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
                dxf.AddEntity(txt)
            End If
            If Len(Trim(grdSpec.Rows(Y).Cells(5).Value)) > 0 Then
                txt = New MText(grdSpec.Rows(Y).Cells(5).Value, New Vector2(369.5 + X, 4 - ((Ybuf + 1) * 8)), 2.5, 17)
                txt.Rotation = 0
                txt.Color.FromColor(Color.SkyBlue)
                txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
                txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
                dxf.AddEntity(txt)
            End If
            If Len(Trim(grdSpec.Rows(Y).Cells(6).Value)) > 0 Then
                txt = New MText(grdSpec.Rows(Y).Cells(6).Value, New Vector2(385.75 + X, 4 - ((Ybuf + 1) * 8)), 2.5, 15.5)
                txt.Rotation = 0
                txt.Color.FromColor(Color.SkyBlue)
                txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
                txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
                dxf.AddEntity(txt)
            End If
            Ybuf = Ybuf + 1
            Y = Y + 1
            ' The progress maximum is RowCount, so the bar is full once the last row is placed.
            F_Main.pbStatus.Value = Y
        Loop
        ' Saving happens only after every row is added; an exception thrown earlier leaves the
        ' progress bar visible.
        dxf.Save(f_name)
        F_Main.pbStatus.Visible = False
    End Sub
    ''' <summary>
    ''' Draws one sheet's border, inner frame, ruled table and column headings into dxf. Every X
    ''' coordinate is shifted by sdvig_X so spec_dxf can tile sheets, while the Y coordinates stay
    ''' fixed.
    ''' </summary>
    Private Sub Shapka_A3(ByVal dxf As DxfDocument, ByVal sdvig_X As Integer)
        Dim pline As New Polyline
        Dim line As New Line
        Dim txt As New MText
        Dim i As Integer = 8
        'begin Основная 
        pline = New Polyline()
        ' The outer border is 420 by 297 units (-20..400, -262.5..34.5).
        pline.Vertexes.Add(New PolylineVertex(-20 + sdvig_X, -262.5, 0))
        pline.Vertexes.Add(New PolylineVertex(400 + sdvig_X, -262.5, 0))
        pline.Vertexes.Add(New PolylineVertex(400 + sdvig_X, 34.5, 0))
        pline.Vertexes.Add(New PolylineVertex(-20 + sdvig_X, 34.5, 0))
        pline.IsClosed = True
        pline.Color.FromColor(Color.Blue)
        pline.Lineweight = Lineweight.W50
        pline.Linetype = Linetype.Continuous
        dxf.AddEntity(pline)
        'end основная       
        'begin рамка
        pline = New Polyline()
        ' The inner frame spans 0..393.5 horizontally, matching the table's left and right edges.
        pline.Vertexes.Add(New PolylineVertex(0 + sdvig_X, -256.0, 0))
        pline.Vertexes.Add(New PolylineVertex(393.5 + sdvig_X, -256.0, 0))
        pline.Vertexes.Add(New PolylineVertex(393.5 + sdvig_X, 28, 0))
        pline.Vertexes.Add(New PolylineVertex(0 + sdvig_X, 28, 0))
        pline.IsClosed = True
        pline.Color.FromColor(Color.Blue)
        pline.Lineweight = Lineweight.W50
        pline.Linetype = Linetype.Continuous
        dxf.AddEntity(pline)
        'end рамка
        While Not i = -200
            line = New Line(New Vector2(0 + sdvig_X, i), New Vector2(393.5 + sdvig_X, i))
            line.Color.FromColor(Color.Green)
            line.Lineweight = Lineweight.W30
            line.Linetype = Linetype.Continuous
            dxf.AddEntity(line)
            i -= 8
        End While
        ' Splits the unit heading (338..361) into a title above y = 15 and two subheadings below
        ' it.
        line = New Line(New Vector2(338 + sdvig_X, 15), New Vector2(361 + sdvig_X, 15))
        line.Color.FromColor(Color.Green)
        line.Lineweight = Lineweight.W30
        line.Linetype = Linetype.Continuous
        dxf.AddEntity(line)

        ' Vertical rules at 8, 295, 338, 352, 361 and 378 run from the header top (28) down to the
        ' last rule (-192). They bound the seven columns whose centres spec_dxf reuses.
        line = New Line(New Vector2(8 + sdvig_X, 28), New Vector2(8 + sdvig_X, -192))
        line.Color.FromColor(Color.Magenta)
        line.Lineweight = Lineweight.W30
        line.Linetype = Linetype.Continuous
        dxf.AddEntity(line)

        line = New Line(New Vector2(295 + sdvig_X, 28), New Vector2(295 + sdvig_X, -192))
        line.Color.FromColor(Color.Magenta)
        line.Lineweight = Lineweight.W30
        line.Linetype = Linetype.Continuous
        dxf.AddEntity(line)

        line = New Line(New Vector2(338 + sdvig_X, 28), New Vector2(338 + sdvig_X, -192))
        line.Color.FromColor(Color.Magenta)
        line.Lineweight = Lineweight.W30
        line.Linetype = Linetype.Continuous
        dxf.AddEntity(line)

        ' This rule starts at 15, not 28, so it divides only the lower half of the unit heading
        ' into its two subcolumns.
        line = New Line(New Vector2(352 + sdvig_X, 15), New Vector2(352 + sdvig_X, -192))
        line.Color.FromColor(Color.Magenta)
        line.Lineweight = Lineweight.W30
        line.Linetype = Linetype.Continuous
        dxf.AddEntity(line)

        line = New Line(New Vector2(361 + sdvig_X, 28), New Vector2(361 + sdvig_X, -192))
        line.Color.FromColor(Color.Magenta)
        line.Lineweight = Lineweight.W30
        line.Linetype = Linetype.Continuous
        dxf.AddEntity(line)

        line = New Line(New Vector2(378 + sdvig_X, 28), New Vector2(378 + sdvig_X, -192))
        line.Color.FromColor(Color.Magenta)
        line.Lineweight = Lineweight.W30
        line.Linetype = Linetype.Continuous
        dxf.AddEntity(line)

        ' Rotated 90 degrees to fit the narrow 8-unit first column.
        txt = New MText("Позиция", New Vector2(4 + sdvig_X, 18), 2.5, 20)
        txt.Rotation = 90
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("Наименование и техническая характеристика оборудования и материалов", New Vector2(151.5 + sdvig_X, 18), 2.5, 287)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("Тип, марка обозначение документа", New Vector2(316.5 + sdvig_X, 18), 2.5, 43)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        ' Placed at 21.5, midway between the top at 28 and the split rule at 15; the two
        ' subheadings below sit at 11.5, between 15 and 8.
        txt = New MText("Единица измерения", New Vector2(349.5 + sdvig_X, 21.5), 2.5, 23)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("Наимен.", New Vector2(345 + sdvig_X, 11.5), 2.5, 14)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("Код", New Vector2(356.5 + sdvig_X, 11.5), 2.5, 9)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("Кол-во", New Vector2(369.5 + sdvig_X, 18), 2.5, 17)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("Масса", New Vector2(385.75 + sdvig_X, 18), 2.5, 15.5)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        ' Column numbers 1 to 7 go in the band between the rules at 8 and 0, centred at y = 4.
        txt = New MText("1", New Vector2(4 + sdvig_X, 4), 2.5, 8)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("2", New Vector2(151 + sdvig_X, 4), 2.5, 288)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("3", New Vector2(316.5 + sdvig_X, 4), 2.5, 43)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("4", New Vector2(345 + sdvig_X, 4), 2.5, 14)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("5", New Vector2(356.5 + sdvig_X, 4), 2.5, 9)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("6", New Vector2(369.5 + sdvig_X, 4), 2.5, 17)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        txt = New MText("7", New Vector2(385.75 + sdvig_X, 4), 2.5, 15.5)
        txt.Rotation = 0
        txt.Color.FromColor(Color.Red)
        txt.AttachmentPoint = MTextAttachmentPoint.MiddleCenter
        txt.Style = New TextStyle("ISOCPEUR", FontStyle.Bold)
        dxf.AddEntity(txt)

        pline = Nothing
        line = Nothing
        txt = Nothing
        i = 0
    End Sub
    ''' <summary>
    ''' Reapplies the most recently undone edit. The first field names the grid, which is found by
    ''' searching all nested controls; the next two are the row and column, converted to Integer;
    ''' the last is the value to write. Example: popping "grdSpec^3^1^Pipe" pushes
    ''' "grdSpec^3^1^&lt;current&gt;" onto stac1, then sets row 3, column 1 to "Pipe".
    ''' </summary>
    Public Sub Redo_Spec()
        If stac2.Count > 0 Then
            Dim st As String = stac2.Pop
            Dim ctrl As DataGridView = Me.Controls.Find(st.Split(CChar("^")).First, True).FirstOrDefault

            Dim nums = st.Split(CChar("^")).Skip(1).Take(2)
            Dim Row_num As Integer = nums.FirstOrDefault
            Dim Col_num As Integer = nums.LastOrDefault
            ' DataGridView.Item takes the column first, then the row.
            stac1.Push(ctrl.Name & "^" & Row_num & "^" & Col_num & "^" & ctrl.Item(Col_num, Row_num).Value)
            ctrl.Item(Col_num, Row_num).Value = st.Split(CChar("^")).Last
        End If
    End Sub
    ''' <summary>
    ''' Mirrors Redo_Spec: it pops from stac1, saves the cell's current value onto stac2, then
    ''' restores the stored value. An empty stack does nothing.
    ''' </summary>
    Public Sub Undo_Spec()
        If stac1.Count > 0 Then
            Dim st As String = stac1.Pop
            Dim ctrl As DataGridView = Me.Controls.Find(st.Split(CChar("^")).First, True).FirstOrDefault

            Dim nums = st.Split(CChar("^")).Skip(1).Take(2)
            Dim Row_num As Integer = nums.FirstOrDefault
            Dim Col_num As Integer = nums.LastOrDefault
            stac2.Push(ctrl.Name & "^" & Row_num & "^" & Col_num & "^" & ctrl.Item(Col_num, Row_num).Value)
            ctrl.Item(Col_num, Row_num).Value = st.Split(CChar("^")).Last
        End If
    End Sub
    ''' <summary>
    ''' Copies the given cell's value into txtUR.
    ''' </summary>
    Public Sub ChVl(ByVal str As DataGridViewCell)
        txtUR.Text = str.Value
    End Sub

    ''' <summary>
    ''' Shared by all four size boxes. btnSvar is enabled only while none of them is empty, and both
    ''' lookups rerun on every keystroke in any box, even while the button is disabled. Each query
    ''' keeps names that start with the pipe prefix and contain both entered sizes, ordered by
    ''' ascending Massa, and the user's text passes through MySqlHelper.EscapeString before it is
    ''' put into the SQL.
    ''' </summary>
    Private Sub txtDy1_TextChanged(sender As Object, e As EventArgs) Handles txtd2.TextChanged, txtDy2.TextChanged, txtd1.TextChanged, txtDy1.TextChanged
        If (txtd1.Text = "" Or txtd2.Text = "" Or txtDy1.Text = "" Or txtDy2.Text = "") Then
            btnSvar.Enabled = False
        Else
            btnSvar.Enabled = True
        End If
        GetDataDy1("SELECT Naimen, Massa FROM spec WHERE Naimen LIKE 'Труба сталь%' AND Naimen LIKE '%" & MySqlHelper.EscapeString(txtDy1.Text) & "%' AND Naimen LIKE '%" & MySqlHelper.EscapeString(txtDy2.Text) & "%' ORDER BY Massa")
        GetDataDy2("SELECT Naimen, Massa FROM spec WHERE Naimen LIKE 'Труба сталь%' AND Naimen LIKE '%" & MySqlHelper.EscapeString(txtd1.Text) & "%' AND Naimen LIKE '%" & MySqlHelper.EscapeString(txtd2.Text) & "%' ORDER BY Massa")
    End Sub

    Private Sub txtL1_TextChanged(sender As Object, e As EventArgs) Handles txtL1.TextChanged
        ' Replaces non-numeric input with Val's parse of the leading number: "12a" becomes "12",
        ' and "abc" or "" become "0". Setting Text fires this handler again, but the new text is
        ' numeric, so it stops after one pass.
        If Not IsNumeric(txtL1.Text) Then txtL1.Text = Val(txtL1.Text)
    End Sub

    Private Sub txtL2_TextChanged(sender As Object, e As EventArgs) Handles txtL2.TextChanged
        If Not IsNumeric(txtL2.Text) Then txtL2.Text = Val(txtL2.Text)
    End Sub

    ''' <summary>
    ''' Turns the selected row into a tee or cross heading and inserts the two pipe rows it is made
    ''' from directly below it.
    ''' </summary>
    Private Sub btnSvar_Click(sender As Object, e As EventArgs) Handles btnSvar.Click
        Try
            ' Here X holds a row index, reusing the field that spec_dxf uses as a sheet offset;
            ' spec_dxf resets it before exporting. With no current cell this line throws, and the
            ' message box shows the error.
            X = grdSpec.CurrentCell.RowIndex
            Dim str2(), str3() As Object
            ' Each array holds seven values, one per grid column 0..6, in the order spec_dxf
            ' exports them: position, name, document, unit, code, quantity, mass.
            str2 = {"", "а) " & lblDy1.Text, "ГОСТ 10704-91", "м.", "OO6", txtL1.Text, txtV1.Text}
            str3 = {"", "б) " & lblDy2.Text, "ГОСТ 10704-91", "м.", "OO6", txtL2.Text, txtV2.Text}
            ' The strings are converted implicitly. For example, L1 = 2, V1 = 3.5, L2 = 1 and V2 =
            ' 2 give 9, which is formatted as "9.00" and stored as 9. Non-numeric txtV1 or txtV2
            ' raises an exception that is caught below.
            Dim mass As Decimal = FormatNumber(txtL1.Text * txtV1.Text + txtL2.Text * txtV2.Text)
            If rbtnTroynik.Checked Then
                ' "%%c" is the AutoCAD text code for the diameter sign, so it shows as Ø once the
                ' row is exported to DXF.
                grdSpec.Rows(X).Cells(1).Value = "Tройник стальной %%c" & txtDy1.Text & "x" & txtDy2.Text & "-" & txtd1.Text & "x" & txtd2.Text & " изготовить из труб указанных ниже, (объем указан на один тройник)"
            Else
                grdSpec.Rows(X).Cells(1).Value = "Крест стальной %%c" & txtDy1.Text & "x" & txtDy2.Text & "-" & txtd1.Text & "x" & txtd2.Text & " изготовить из труб указанных ниже, (объем указан на один крест)"
            End If
            grdSpec.Rows(X).Cells(2).Value = "-"
            grdSpec.Rows(X).Cells(6).Value = mass
            ' Inserting at X + 1 first and then at X + 2 keeps pipe "а)" directly under the
            ' heading and "б)" under it.
            grdSpec.Rows.Insert(X + 1, str2)
            grdSpec.Rows.Insert(X + 2, str3)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
End Namespace
