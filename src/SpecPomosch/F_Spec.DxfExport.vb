' Exports the specification grid grdSpec to a DXF drawing and supports editing that grid. The
' export lays rows out on A3 sheets of 24 rows each, placed side by side 420 units apart. Each
' sheet gets its frame, ruled lines, column dividers and headings before its rows are written as
' text. Two string stacks hold single-cell edits as "gridName^row^col^value"; Undo_Spec moves
' entries from stac1 to stac2 and Redo_Spec moves them back, each saving the cell's current value
' first. The remaining handlers build a tee or cross entry from four size boxes, look up matching
' steel pipes, and insert two pipe rows under the current row.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports netDxf
Imports netDxf.Entities
Imports netDxf.Tables

Namespace SpecPomosch
Partial Public Class F_Spec
    Inherits Form
    ''' <summary>
    ''' Absolute grdSpec row index during spec_dxf; the loop ends when it equals RowCount.
    ''' </summary>
    Dim Y As Integer
    ''' <summary>
    ''' Row position within the current sheet, 0 to 23; reaching 24 starts a new sheet and resets it
    ''' to 0.
    ''' </summary>
    Dim Ybuf As Integer
    ''' <summary>
    ''' Undo stack of "gridName^row^col^value" strings; Undo_Spec pops from it and Redo_Spec pushes
    ''' onto it.
    ''' </summary>
    Public stac1 As New Stack(Of String)
    ''' <summary>
    ''' Redo stack with the same entry format; Undo_Spec pushes onto it and Redo_Spec pops from it.
    ''' </summary>
    Public stac2 As New Stack(Of String)
    ''' <summary>
    ''' Receives the text of the cell passed to ChVl.
    ''' </summary>
    Private txtUR As New TextBox

    ''' <summary>
    ''' Length boxes whose text is forced to a number by their TextChanged handlers, because
    ''' btnSvar_Click multiplies them with CDbl.
    ''' </summary>
    Friend WithEvents txtL2 As TextBox
    Friend WithEvents txtL1 As TextBox

    ''' <summary>
    ''' Writes every non-blank cell of columns 0 to 6 as MText, drives F_Main's progress bar by row
    ''' count, and saves the whole document to f_name once after the last row. With an empty grid
    ''' the loop never runs and a file with no entities is saved.
    ''' </summary>
    Public Sub spec_dxf(f_name As String)
        F_Main.pbStatus.Value = 0
        F_Main.pbStatus.Visible = True
        F_Main.pbStatus.Maximum = grdSpec.RowCount

        ' X is the horizontal offset of the current sheet. It is the same member btnSvar_Click
        ' uses as a row index, so it is reset here before use.
        X = 0
        Ybuf = 0
        Dim mText2_dxf As New DxfDocument
        Dim mMText2 As New MText
        Y = 0
        Do Until Y = grdSpec.RowCount
            ' After 24 rows the next sheet starts 420 units to the right. Example: row 24 gives X
            ' = 420 and Ybuf = 0, and row 50 lands on the third sheet (X = 840) at Ybuf = 2.
            If Ybuf = 24 Then
                X += 420
                Ybuf = 0
            End If
            ' The header is drawn once per sheet, before that sheet's first row, so every row has
            ' its grid already in place.
            If Ybuf = 0 Then Shapka_A3(mText2_dxf, X) '--------------ШАПКА---------------

            'A
            If Len(Trim(grdSpec.Rows(Y).Cells(0).Value)) > 0 Then
                ' The Y value 4 - (Ybuf + 1) * 8 centres the text between two ruled lines. Row 0
                ' sits at -4, between the lines at 0 and -8, and row 23 sits at -188, just above
                ' the last line at -192. The width argument equals the column width drawn in
                ' Shapka_A3.
                mMText2 = New MText(grdSpec.Rows(Y).Cells(0).Value, New Vector2(4 + X, 4 - (Ybuf + 1) * 8), 2.5, 8) With {.Rotation = 0}
                mMText2.Color.FromColor(Color.SkyBlue)
                mMText2.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
                mMText2.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
                mText2_dxf.AddEntity(mMText2)
            End If
            'Ra
            If Len(Trim(grdSpec.Rows(Y).Cells(1).Value)) > 0 Then
                ' This column is attached MiddleLeft at x = 10, two units right of the divider at
                ' 8, so long names start at the column edge instead of being centred.
                mMText2 = New MText(grdSpec.Rows(Y).Cells(1).Value, New Vector2(10 + X, 4 - (Ybuf + 1) * 8), 2.5, 288) With {.Rotation = 0}
                mMText2.Color.FromColor(Color.SkyBlue)
                mMText2.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleLeft
                mMText2.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
                mText2_dxf.AddEntity(mMText2)
            End If
            'Rb
            If Len(Trim(grdSpec.Rows(Y).Cells(2).Value)) > 0 Then
                ' Centre X values match the column midpoints in Shapka_A3: 316.5 lies between 295
                ' and 338, 345 between 338 and 352, 356.5 between 352 and 361, 369.5 between 361
                ' and 378, and 385.75 between 378 and 393.5.
                mMText2 = New MText(grdSpec.Rows(Y).Cells(2).Value, New Vector2(316.5 + X, 4 - (Ybuf + 1) * 8), 2.5, 43) With {.Rotation = 0}
                mMText2.Color.FromColor(Color.SkyBlue)
                mMText2.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
                mMText2.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
                mText2_dxf.AddEntity(mMText2)
            End If
            'Rc
            If Len(Trim(grdSpec.Rows(Y).Cells(3).Value)) > 0 Then
                mMText2 = New MText(grdSpec.Rows(Y).Cells(3).Value, New Vector2(345 + X, 4 - (Ybuf + 1) * 8), 2.5, 14) With {.Rotation = 0}
                mMText2.Color.FromColor(Color.SkyBlue)
                mMText2.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
                mMText2.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
                mText2_dxf.AddEntity(mMText2)
            End If
            'Rd
            If Len(Trim(grdSpec.Rows(Y).Cells(4).Value)) > 0 Then
                mMText2 = New MText(grdSpec.Rows(Y).Cells(4).Value, New Vector2(356.5 + X, 4 - (Ybuf + 1) * 8), 2.5, 9) With {.Rotation = 0}
                mMText2.Color.FromColor(Color.SkyBlue)
                mMText2.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
                mMText2.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
                mText2_dxf.AddEntity(mMText2)
            End If
            'Re
            If Len(Trim(grdSpec.Rows(Y).Cells(5).Value)) > 0 Then
                mMText2 = New MText(grdSpec.Rows(Y).Cells(5).Value, New Vector2(369.5 + X, 4 - (Ybuf + 1) * 8), 2.5, 17) With {.Rotation = 0}
                mMText2.Color.FromColor(Color.SkyBlue)
                mMText2.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
                mMText2.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
                mText2_dxf.AddEntity(mMText2)
            End If
            'Rf
            If Len(Trim(grdSpec.Rows(Y).Cells(6).Value)) > 0 Then
                mMText2 = New MText(grdSpec.Rows(Y).Cells(6).Value, New Vector2(385.75 + X, 4 - (Ybuf + 1) * 8), 2.5, 15.5) With {.Rotation = 0}
                mMText2.Color.FromColor(Color.SkyBlue)
                mMText2.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
                mMText2.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
                mText2_dxf.AddEntity(mMText2)
            End If

            ' Both counters advance together: Y across the whole grid, Ybuf only within the sheet.
            Ybuf += 1
            Y += 1
            F_Main.pbStatus.Value = Y
        Loop
        ' Nothing is written to disk until every row has been added.
        mText2_dxf.Save(f_name)
        F_Main.pbStatus.Visible = False
    End Sub

    ''' <summary>
    ''' Draws one sheet's frame and table header shifted right by sdvig_X. The outer rectangle spans
    ''' -20 to 400 by -262.5 to 34.5, which is 420 by 297.
    ''' </summary>
    Private Sub Shapka_A3(dxf As DxfDocument, sdvig_X As Integer)

        Dim text1_dxf As New Polyline
        Dim mLine As New Line
        Dim mMText As New MText
        Dim i As Integer = 8

        '--------------ШАПКА---------------
        text1_dxf = New Polyline
        text1_dxf.Vertexes.Add(New PolylineVertex(-20 + sdvig_X, -262.5, 0))
        text1_dxf.Vertexes.Add(New PolylineVertex(400 + sdvig_X, -262.5, 0))
        text1_dxf.Vertexes.Add(New PolylineVertex(400 + sdvig_X, 34.5, 0))
        text1_dxf.Vertexes.Add(New PolylineVertex(-20 + sdvig_X, 34.5, 0))
        text1_dxf.IsClosed = True
        text1_dxf.Color.FromColor(Color.Blue)
        text1_dxf.Lineweight = netDxf.Lineweight.W50
        text1_dxf.Linetype = Linetype.Continuous
        dxf.AddEntity(text1_dxf)
        ' Inner border from 0 to 393.5 across; its right edge is also the right edge of the last
        ' column.
        text1_dxf = New Polyline
        text1_dxf.Vertexes.Add(New PolylineVertex(0 + sdvig_X, -256, 0))
        text1_dxf.Vertexes.Add(New PolylineVertex(393.5 + sdvig_X, -256, 0))
        text1_dxf.Vertexes.Add(New PolylineVertex(393.5 + sdvig_X, 28, 0))
        text1_dxf.Vertexes.Add(New PolylineVertex(0 + sdvig_X, 28, 0))
        text1_dxf.IsClosed = True
        text1_dxf.Color.FromColor(Color.Blue)
        text1_dxf.Lineweight = netDxf.Lineweight.W50
        text1_dxf.Linetype = Linetype.Continuous
        dxf.AddEntity(text1_dxf)
        ' Horizontal rules every 8 units from y = 8 down to -192 inclusive, 26 lines in all. They
        ' leave 24 row bands below y = 0, matching the 24 rows per sheet in spec_dxf. The loop
        ' needs i to hit -200 exactly, which the start of 8 and step of 8 guarantee.
        Do Until i = -200
            mLine = New Line(New Vector2(0 + sdvig_X, i), New Vector2(393.5 + sdvig_X, i))
            mLine.Color.FromColor(Color.Green)
            mLine.Lineweight = netDxf.Lineweight.W30
            mLine.Linetype = Linetype.Continuous
            dxf.AddEntity(mLine)
            i -= 8
        Loop
        ' This short line at y = 15 spans only 338 to 361 and splits the unit-of-measure header
        ' into two sub-columns. That is why the divider at 352 starts at 15 instead of 28.
        mLine = New Line(New Vector2(338 + sdvig_X, 15), New Vector2(361 + sdvig_X, 15))
        mLine.Color.FromColor(Color.Green)
        mLine.Lineweight = netDxf.Lineweight.W30
        mLine.Linetype = Linetype.Continuous
        dxf.AddEntity(mLine)

        ' Column dividers at x = 8, 295, 338, 352, 361 and 378 run down to -192, the last ruled
        ' line. These bounds set the centres and widths used for each column in spec_dxf.
        mLine = New Line(New Vector2(8 + sdvig_X, 28), New Vector2(8 + sdvig_X, -192))
        mLine.Color.FromColor(Color.Magenta)
        mLine.Lineweight = netDxf.Lineweight.W30
        mLine.Linetype = Linetype.Continuous
        dxf.AddEntity(mLine)
        mLine = New Line(New Vector2(295 + sdvig_X, 28), New Vector2(295 + sdvig_X, -192))
        mLine.Color.FromColor(Color.Magenta)
        mLine.Lineweight = netDxf.Lineweight.W30
        mLine.Linetype = Linetype.Continuous
        dxf.AddEntity(mLine)
        mLine = New Line(New Vector2(338 + sdvig_X, 28), New Vector2(338 + sdvig_X, -192))
        mLine.Color.FromColor(Color.Magenta)
        mLine.Lineweight = netDxf.Lineweight.W30
        mLine.Linetype = Linetype.Continuous
        dxf.AddEntity(mLine)
        mLine = New Line(New Vector2(352 + sdvig_X, 15), New Vector2(352 + sdvig_X, -192))
        mLine.Color.FromColor(Color.Magenta)
        mLine.Lineweight = netDxf.Lineweight.W30
        mLine.Linetype = Linetype.Continuous
        dxf.AddEntity(mLine)
        mLine = New Line(New Vector2(361 + sdvig_X, 28), New Vector2(361 + sdvig_X, -192))
        mLine.Color.FromColor(Color.Magenta)
        mLine.Lineweight = netDxf.Lineweight.W30
        mLine.Linetype = Linetype.Continuous
        dxf.AddEntity(mLine)
        mLine = New Line(New Vector2(378 + sdvig_X, 28), New Vector2(378 + sdvig_X, -192)) 'Вертик
        mLine.Color.FromColor(Color.Magenta)
        mLine.Lineweight = netDxf.Lineweight.W30
        mLine.Linetype = Linetype.Continuous
        dxf.AddEntity(mLine)

        ' The position heading is rotated 90 degrees to fit the 8-unit column; the other headings
        ' stay horizontal and centred at their column midpoints.
        mMText = New MText("Позиция", New Vector2(4 + sdvig_X, 18), 2.5, 20) With {.Rotation = 90}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("Наименование и техническая характеристика оборудования и материалов", New Vector2(151.5 + sdvig_X, 18), 2.5, 287) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("Тип, марка обозначение документа", New Vector2(316.5 + sdvig_X, 18), 2.5, 43) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        ' Centred over the merged 338 to 361 cell, above the split line at 15; the two
        ' sub-headings below it sit at 11.5.
        mMText = New MText("Единица измерения", New Vector2(349.5 + sdvig_X, 21.5), 2.5, 23) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("Наимен.", New Vector2(345 + sdvig_X, 11.5), 2.5, 14) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("Код", New Vector2(356.5 + sdvig_X, 11.5), 2.5, 9) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("Кол-во", New Vector2(369.5 + sdvig_X, 18), 2.5, 17) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("Масса", New Vector2(385.75 + sdvig_X, 18), 2.5, 15.5) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        ' Column numbers 1 to 7 fill the band between y = 8 and 0, which is why data rows start at
        ' band 0 to -8.
        mMText = New MText("1", New Vector2(4 + sdvig_X, 4), 2.5, 8) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("2", New Vector2(151 + sdvig_X, 4), 2.5, 288) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("3", New Vector2(316.5 + sdvig_X, 4), 2.5, 43) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("4", New Vector2(345 + sdvig_X, 4), 2.5, 14) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("5", New Vector2(356.5 + sdvig_X, 4), 2.5, 9) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("6", New Vector2(369.5 + sdvig_X, 4), 2.5, 17) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)
        mMText = New MText("7", New Vector2(385.75 + sdvig_X, 4), 2.5, 15.5) With {.Rotation = 0}
        mMText.Color.FromColor(Color.Red)
        mMText.AttachmentPoint = netDxf.Entities.MTextAttachmentPoint.MiddleCenter
        mMText.Style = New TextStyle("ISOCPEUR", netDxf.Tables.FontStyle.Bold)
        dxf.AddEntity(mMText)

        text1_dxf = Nothing
        mLine = Nothing
        mMText = Nothing
        i = 0
    End Sub
    ''' <summary>
    ''' Reapplies the most recently undone edit. Before overwriting the cell, it pushes the cell's
    ''' current value onto stac1 so Undo_Spec can revert again. An empty stack does nothing.
    ''' </summary>
    Public Sub Redo_Spec()
        If stac2.Count > 0 Then
            ' Доступны элементы в стеке
            ' Получение последнего элемента
            Dim lastElementundo As String = stac2.Pop()
            ' Controls.Find with True searches nested child controls, so the grid can sit inside
            ' containers.
            Dim grid_name As String = lastElementundo.Split("^"c).First
            Dim grd As DataGridView = DirectCast(Controls.Find(grid_name, True).FirstOrDefault, DataGridView)
            ' Fields 1 and 2 are the row and column. Example: "grdSpec^3^1^abc" gives rw = 3, cl =
            ' 1 and value "abc".
            Dim datArr As IEnumerable(Of String) = lastElementundo.Split("^"c).Skip(1).Take(2)
            Dim rw As Integer = CInt(datArr.FirstOrDefault)
            Dim cl As Integer = CInt(datArr.LastOrDefault)
            stac1.Push(grd.Name & "^" & CStr(rw) & "^" & CStr(cl) & "^" & grd(cl, rw).Value)
            ' The value is the last caret-separated field, so a stored value containing "^" yields
            ' only the text after its last caret.
            grd(cl, rw).Value = lastElementundo.Split("^"c).Last
        Else
            ' Стек пуст
        End If
    End Sub
    ''' <summary>
    ''' Mirror of Redo_Spec: pops from stac1, saves the cell's current value onto stac2, then writes
    ''' the popped value.
    ''' </summary>
    Public Sub Undo_Spec()
        If stac1.Count > 0 Then
            ' Доступны элементы в стеке
            ' Получение последнего элемента
            Dim lastElementundo As String = stac1.Pop()
            Dim grid_name As String = lastElementundo.Split("^"c).First
            Dim grd As DataGridView = DirectCast(Controls.Find(grid_name, True).FirstOrDefault, DataGridView)
            Dim datArr As IEnumerable(Of String) = lastElementundo.Split("^"c).Skip(1).Take(2)
            Dim rw As Integer = CInt(datArr.FirstOrDefault)
            Dim cl As Integer = CInt(datArr.LastOrDefault)
            stac2.Push(grd.Name & "^" & CStr(rw) & "^" & CStr(cl) & "^" & grd(cl, rw).Value)
            grd(cl, rw).Value = lastElementundo.Split("^"c).Last
        Else
            ' Стек пуст
        End If
    End Sub

    Public Sub ChVl(str As DataGridViewCell)
        txtUR.Text = str.Value
    End Sub

    ''' <summary>
    ''' Any change in the four size boxes re-enables btnSvar only when all four are non-empty. It
    ''' also reruns both pipe lookups, pairing txtDy1 with txtDy2 and txtd1 with txtd2.
    ''' </summary>
    Private Sub txtDy1_TextChanged(sender As Object, e As EventArgs) Handles txtd2.TextChanged, txtDy2.TextChanged, txtd1.TextChanged, txtDy1.TextChanged
        If txtd1.Text = "" Or txtd2.Text = "" Or txtDy1.Text = "" Or txtDy2.Text = "" Then
            btnSvar.Enabled = False
        Else
            btnSvar.Enabled = True
        End If
        ' Matches names starting with "Труба сталь" that contain both size strings, lightest
        ' first. Single quotes are doubled so the typed text stays inside the LIKE literal. An
        ' empty box becomes '%%' and matches every such name.
        GetDataDy1("SELECT Naimen, Massa FROM spec WHERE Naimen LIKE 'Труба сталь%' AND Naimen LIKE " & "'%" & txtDy1.Text.Replace("'", "''") & "%' AND Naimen LIKE " & "'%" & txtDy2.Text.Replace("'", "''") & "%'" & " ORDER BY Massa")
        GetDataDy2("SELECT Naimen, Massa FROM spec WHERE Naimen LIKE 'Труба сталь%' AND Naimen LIKE " & "'%" & txtd1.Text.Replace("'", "''") & "%' AND Naimen LIKE " & "'%" & txtd2.Text.Replace("'", "''") & "%'" & " ORDER BY Massa")

    End Sub
    Private Sub txtL1_TextChanged(sender As Object, e As EventArgs) Handles txtL1.TextChanged
        ' Non-numeric text is replaced by Val's leading-number result: "12a" becomes 12 and "abc"
        ' becomes 0. The reassignment raises TextChanged again, but the new text is numeric, so it
        ' stops there.
        If Not IsNumeric(txtL1.Text) Then txtL1.Text = Val(txtL1.Text)
    End Sub

    Private Sub txtL2_TextChanged(sender As Object, e As EventArgs) Handles txtL2.TextChanged
        If Not IsNumeric(txtL2.Text) Then txtL2.Text = Val(txtL2.Text)
    End Sub

    ''' <summary>
    ''' Turns the current grid row into a tee or cross entry and inserts the two pipes it is made
    ''' from directly below. Any exception is shown in a message box. If the failure comes after the
    ''' description is written, that cell stays changed.
    ''' </summary>
    Private Sub btnSvar_Click(sender As Object, e As EventArgs) Handles btnSvar.Click
        Try
            ' X here holds a row index, overwriting the sheet offset that spec_dxf also keeps in
            ' X.
            X = grdSpec.CurrentCell.RowIndex
            Dim mr1(6) As Object, mr2(6) As Object, Sum As Decimal
            ' Each array supplies the seven values for grid columns 0 to 6. The length and
            ' mass-per-unit boxes go into columns 5 and 6, matching the Rd to Rf columns exported
            ' to DXF.
            mr1 = New Object() {"", "а) " & lblDy1.Text, "ГОСТ 10704-91", "м.", "OO6", txtL1.Text, txtV1.Text}
            mr2 = New Object() {"", "б) " & lblDy2.Text, "ГОСТ 10704-91", "м.", "OO6", txtL2.Text, txtV2.Text}
            Sum = 0
            If rbtnTroynik.Checked Then
                ' "%%c" is the DXF text code for the diameter symbol.
                grdSpec.Rows(X).Cells(1).Value = "Tройник стальной %%c" & txtDy1.Text & "x" & txtDy2.Text & "-" & txtd1.Text & "x" & txtd2.Text & " изготовить из труб указанных ниже, (объем указан на один тройник)"
                ' Tee mass is L1 * V1 + L2 * V2. Example: L1 = 0.5, V1 = 10, L2 = 0.3, V2 = 5
                ' gives 5 + 1.5 = 6.5.
                Sum = FormatNumber(CDbl(txtL1.Text) * CDbl(txtV1.Text) + CDbl(txtL2.Text) * CDbl(txtV2.Text), -1)
            Else
                grdSpec.Rows(X).Cells(1).Value = "Крест стальной %%c" & txtDy1.Text & "x" & txtDy2.Text & "-" & txtd1.Text & "x" & txtd2.Text & " изготовить из труб указанных ниже, (объем указан на один крест)"
                ' A cross counts the second pipe twice: with the same numbers the total is 5 + 3 =
                ' 8.
                Sum = FormatNumber(CDbl(txtL1.Text) * CDbl(txtV1.Text) + CDbl(txtL2.Text) * CDbl(txtV2.Text) * 2, -1)
            End If
            grdSpec.Rows(X).Cells(2).Value = "-"
            grdSpec.Rows(X).Cells(6).Value = Sum
            ' Inserting at X + 1 and then X + 2 keeps pipe а) above pipe б) under the edited row.
            grdSpec.Rows.Insert(X + 1, mr1)
            grdSpec.Rows.Insert(X + 2, mr2)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
End Namespace
