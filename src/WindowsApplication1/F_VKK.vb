' Builds the grids of an input form and keeps them in step. Four grids share one row order:
' grdData, grdVyborka, grdBetonStal and grdItog. Each row the user adds to or deletes from grdData
' is added to or removed from the other three. grdSeriya and grdBetonStal get two-level column
' headers: CellPainting draws each column's own caption in the lower half, Paint draws one group
' caption across each pair of columns in the upper half, and Scroll and ColumnWidthChanged
' invalidate that upper strip so it is redrawn. grdData, grdVyborka and grdItog draw their header
' captions vertically.
Namespace WindowsApplication1
Partial Public Class F_VKK
    Inherits System.Windows.Forms.Form

    Dim X As Integer
    ''' <summary>
    ''' Holds the row index from grdData_UserDeletingRow until grdData_UserDeletedRow uses it to
    ''' remove the matching rows.
    ''' </summary>
    Dim DeletingRowIndex As Integer
    Dim diametr As Double
    ''' <summary>
    ''' Set by grdData_CellEndEdit when Mono still counts the edited row as the new row.
    ''' </summary>
    Dim NewRowEdit As Boolean

    Friend WithEvents grdData As System.Windows.Forms.DataGridView
    Friend WithEvents grdVyborka As System.Windows.Forms.DataGridView
    Friend WithEvents grdSeriya As System.Windows.Forms.DataGridView
    Friend WithEvents grdBetonStal As System.Windows.Forms.DataGridView
    Friend WithEvents grdItog As System.Windows.Forms.DataGridView
    Friend WithEvents colOboznachL As System.Windows.Forms.DataGridViewTextBoxColumn

    Public Sub New()
        InitializeComponent()
        ' Error cells and zero figures are marked in these colours (grdData, grdBetonStal).
        ErrColor = Color.LightCoral
        DefColor = Color.Gainsboro
    End Sub

    Private Shared Sub SetDoubleBuffered(ByVal control As Control)
        ' DoubleBuffered is a protected member of Control, so it is set through reflection with
        ' NonPublic, Instance and SetProperty on the given instance. The grid then paints through
        ' an off-screen buffer.
        GetType(Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.SetProperty, Nothing, control, New Object() {True})
    End Sub

    Private Sub F_VyborkaKK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDoubleBuffered(Me.grdData)
        SetDoubleBuffered(Me.grdVyborka)
        SetDoubleBuffered(Me.grdBetonStal)
        SetDoubleBuffered(Me.grdItog)

        With Me.grdSeriya
            ' The first argument becomes the column Name and groups columns in pairs. The caption
            ' shown across each pair comes from RowNameMass in grdSeriya_Paint, so the two orders
            ' must agree.
            .Columns.Add("Материал", "Бетон")
            .Columns.Add("Материал", "Сталь")
            .Columns.Add(" ", "Класс бетона")
            .Columns.Add(" ", "Масса изделия")
            For i = 0 To .ColumnCount - 1
                .Columns(i).Width = 56
            Next
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            ' Doubling the header height makes two bands: grdSeriya_Paint fills the upper band and
            ' grdSeriya_CellPainting fills the lower band.
            .ColumnHeadersHeight = .ColumnHeadersHeight * 2
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter

            ' These handlers are attached here rather than with Handles, so they only take effect
            ' once Load has run.
            AddHandler grdSeriya.CellPainting, AddressOf grdSeriya_CellPainting
            AddHandler grdSeriya.Paint, AddressOf grdSeriya_Paint
            AddHandler grdSeriya.Scroll, AddressOf Me.grdSeriya_Scroll
            AddHandler grdSeriya.ColumnWidthChanged, AddressOf Me.grdSeriya_ColumnWidthChanged

            Dim RTB As New RichTextBox
            RTB.Text = My.Resources.Resources.Seriya
            For i = 0 To RTB.Lines.Count - 1
                ' Each resource line must hold at least five semicolon-separated fields, or the
                ' indexing throws. Field 0 becomes the row header and fields 1 to 4 fill the four
                ' columns; for example "a;b;c;d;e" gives header a and cells b, c, d and e.
                Dim VerhZag() As String = Split(RTB.Lines(i), ";")
                .Rows.Add(VerhZag(1), VerhZag(2), VerhZag(3), VerhZag(4))
                .Rows(.RowCount - 1).HeaderCell.Value = VerhZag(0)
            Next
            RTB = Nothing
        End With

        With Me.grdBetonStal
            ' These are 24 Бетон/Сталь pairs, 48 columns in all. Their order must match
            ' ColNameMass in grdBetonStal_Paint, which labels columns j and j+1 with entry j/2.
            .Columns.Add("ПН10", "Бетон")
            .Columns.Add("ПН10", "Сталь")
            .Columns.Add("ПН15", "Бетон")
            .Columns.Add("ПН15", "Сталь")
            .Columns.Add("ПН20", "Бетон")
            .Columns.Add("ПН20", "Сталь")
            .Columns.Add("ПН25", "Бетон")
            .Columns.Add("ПН25", "Сталь")

            .Columns.Add("КС10.6", "Бетон")
            .Columns.Add("КС10.6", "Сталь")
            .Columns.Add("КС10.9", "Бетон")
            .Columns.Add("КС10.9", "Сталь")
            .Columns.Add("КС15.6", "Бетон")
            .Columns.Add("КС15.6", "Сталь")
            .Columns.Add("КС15.9", "Бетон")
            .Columns.Add("КС15.9", "Сталь")
            .Columns.Add("КС20.6", "Бетон")
            .Columns.Add("КС20.6", "Сталь")
            .Columns.Add("КС20.9", "Бетон")
            .Columns.Add("КС20.9", "Сталь")
            .Columns.Add("КС25.6", "Бетон")
            .Columns.Add("КС25.6", "Сталь")
            .Columns.Add("КС25.9", "Бетон")
            .Columns.Add("КС25.9", "Сталь")

            .Columns.Add("ПП10-1", "Бетон")
            .Columns.Add("ПП10-1", "Сталь")
            .Columns.Add("ПП10-2", "Бетон")
            .Columns.Add("ПП10-2", "Сталь")
            .Columns.Add("1ПП15-1", "Бетон")
            .Columns.Add("1ПП15-1", "Сталь")
            .Columns.Add("1ПП15-2", "Бетон")
            .Columns.Add("1ПП15-2", "Сталь")
            .Columns.Add("1ПП20-1", "Бетон")
            .Columns.Add("1ПП20-1", "Сталь")
            .Columns.Add("1ПП20-2", "Бетон")
            .Columns.Add("1ПП20-2", "Сталь")
            .Columns.Add("1ПП25-2", "Бетон")
            .Columns.Add("1ПП25-2", "Сталь")

            .Columns.Add("К06", "Бетон6")
            .Columns.Add("К06", "Сталь6")

            .Columns.Add("ПД6", "Бетон")
            .Columns.Add("ПД6", "Сталь")

            .Columns.Add("КС7.3-с", "Бетон")
            .Columns.Add("КС7.3-с", "Сталь")
            .Columns.Add("КС7.9-с", "Бетон")
            .Columns.Add("КС7.9-с", "Сталь")

            .Columns.Add("Итого", "Бетон")
            .Columns.Add("Итого", "Сталь")
        End With

        For i = 0 To Me.grdBetonStal.ColumnCount - 1
            Me.grdBetonStal.Columns(i).Width = 40
        Next
        With Me.grdBetonStal
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            .ColumnHeadersHeight = .ColumnHeadersHeight * 2
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        End With
        ' CellPainting goes to the shared M_Code routine. The Paint, Scroll and width handlers are
        ' in this class.
        AddHandler grdBetonStal.CellPainting, AddressOf M_Code.grdBetonStal_CellPainting
        AddHandler grdBetonStal.Paint, AddressOf grdBetonStal_Paint
        AddHandler grdBetonStal.Scroll, AddressOf Me.grdBetonStal_Scroll
        AddHandler grdBetonStal.ColumnWidthChanged, AddressOf Me.grdBetonStal_ColumnWidthChanged

        For i = 0 To Me.grdItog.ColumnCount - 1
            Me.grdItog.Columns(i).Width = 65
        Next

        Me.colOboznachL.Width = 100

        ' With explicit Boolean true and false values, the check box cells of this column hold
        ' True or False.
        Me.colOtstoynik.FalseValue = False
        Me.colOtstoynik.TrueValue = True

        ' Runs after all columns exist, so every header of grdData and grdVyborka gets its index
        ' prefix. grdSeriya and grdBetonStal are not numbered.
        AddNomer(Me.grdData)
        AddNomer(Me.grdVyborka)
    End Sub

    Private Sub AddNomer(ByVal grd As DataGridView)
        For i = 0 To grd.ColumnCount - 1
            ' Prefixes each header with its column index: a column at index 3 with header "D"
            ' becomes "3 D". Calling this twice would add a second prefix.
            grd.Columns(i).HeaderText = i & " " & grd.Columns(i).HeaderText
        Next
    End Sub

    Private Sub grdSeriya_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        Dim rtHeader As Rectangle = Me.grdSeriya.DisplayRectangle
        ' Only the upper half of the header is invalidated, because it holds the group captions,
        ' which span two columns and move when a width changes. Assigning the Double quotient to
        ' Integer rounds it, so a header 45 pixels tall gives 22.
        rtHeader.Height = (Me.grdSeriya.ColumnHeadersHeight / 2)
        Me.grdSeriya.Invalidate(rtHeader)
    End Sub
    Private Sub grdSeriya_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        Dim rtHeader As Rectangle = Me.grdSeriya.DisplayRectangle
        rtHeader.Height = (Me.grdSeriya.ColumnHeadersHeight / 2)
        Me.grdSeriya.Invalidate(rtHeader)
    End Sub
    Private Sub grdSeriya_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        ' Entry k labels columns 2k and 2k+1.
        Dim RowNameMass() As String = {"Материал", " "}
        ' The bound 2 * 2 - 2 is 2, so j = 0 and j = 2 run: "Материал" is drawn across columns 0
        ' and 1, and the blank caption fills the top half of columns 2 and 3.
        For j = 0 To 2 * 2 - 2 Step 2
            ' Расчёт кода для размещения данных
            Dim r1 As Rectangle = grdSeriya.GetCellDisplayRectangle(j, -1, True)
            ' GetCellDisplayRectangle with cutOverflow True clips to the visible area, so a pair
            ' that is partly scrolled out gets a narrower caption box.
            Dim w2 As Integer = grdSeriya.GetCellDisplayRectangle(j + 1, -1, True).Width
            r1.X += 1
            r1.Y += 1
            ' Joins the two header cells and insets them by one pixel. With both columns 56 wide
            ' and a header 40 tall, the box is 110 by 18.
            r1.Width = r1.Width + w2 - 2
            r1.Height = r1.Height / 2 - 2
            e.Graphics.FillRectangle(New SolidBrush(grdSeriya.ColumnHeadersDefaultCellStyle.BackColor), r1)
            Dim format As StringFormat = New StringFormat()
            format.Alignment = StringAlignment.Center
            format.LineAlignment = StringAlignment.Center
            ' j is always even here, so j / 2 converts to an exact Integer index.
            e.Graphics.DrawString(RowNameMass(j / 2), grdSeriya.ColumnHeadersDefaultCellStyle.Font, New SolidBrush(grdSeriya.ColumnHeadersDefaultCellStyle.ForeColor), r1, format)
        Next
    End Sub
    Private Sub grdSeriya_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        ' Only column header cells are handled; the row header corner (ColumnIndex -1) and data
        ' cells keep default painting.
        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            Dim r2 As Rectangle = e.CellBounds
            ' Moves the cell to its lower half, so the column caption and background leave the
            ' upper half to grdSeriya_Paint.
            r2.Y += e.CellBounds.Height / 2
            r2.Height = e.CellBounds.Height / 2
            e.PaintBackground(r2, True)
            e.PaintContent(r2)
            ' Handled stops the default painting, which would otherwise draw the caption across
            ' the full header height over the group caption.
            e.Handled = True
        End If
    End Sub


    Private Sub grdBetonStal_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        Dim rtHeader As Rectangle = Me.grdBetonStal.DisplayRectangle
        rtHeader.Height = (Me.grdBetonStal.ColumnHeadersHeight / 2)
        Me.grdBetonStal.Invalidate(rtHeader)
    End Sub
    Private Sub grdBetonStal_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        Dim rtHeader As Rectangle = Me.grdBetonStal.DisplayRectangle
        rtHeader.Height = (Me.grdBetonStal.ColumnHeadersHeight / 2)
        Me.grdBetonStal.Invalidate(rtHeader)
    End Sub
    Private Sub grdBetonStal_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim ColNameMass() As String = {"ПН10", "ПН15", "ПН20", "ПН25",
                                       "КС10.6", "КС10.9", "КС15.6", "КС15.9", "КС20.6", "КС20.9", "КС25.6", "КС25.9",
                                       "ПП10-1", "ПП10-2", "1ПП15-1", "1ПП15-2", "1ПП20-1", "1ПП20-2", "1ПП25-2",
                                       "К06", "ПД6", "КС7.3-с", "КС7.9-с",
                                        "Итого"}
        ' The bound 24 * 2 - 2 is 46, so j runs 0, 2 to 46: 24 passes for 24 names and 48 columns.
        ' Adding a pair of columns needs a new name in ColNameMass and a larger bound.
        For j = 0 To 24 * 2 - 2 Step 2
            ' Расчёт кода для размещения данных
            Dim r1 As Rectangle = Me.grdBetonStal.GetCellDisplayRectangle(j, -1, True)
            Dim w2 As Integer = Me.grdBetonStal.GetCellDisplayRectangle(j + 1, -1, True).Width
            r1.X += 1
            r1.Y += 1
            r1.Width = r1.Width + w2 - 2
            r1.Height = r1.Height / 2 - 2
            ' Each brush is disposed inside the loop, so every pass creates and releases its own.
            Using backBrush As New SolidBrush(Me.grdBetonStal.ColumnHeadersDefaultCellStyle.BackColor)
                e.Graphics.FillRectangle(backBrush, r1)
            End Using
            Using format As StringFormat = New StringFormat(), foreBrush As New SolidBrush(Me.grdBetonStal.ColumnHeadersDefaultCellStyle.ForeColor)
                format.Alignment = StringAlignment.Center
                format.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(ColNameMass(j / 2), Me.grdBetonStal.ColumnHeadersDefaultCellStyle.Font, foreBrush, r1, format)
            End Using
        Next
    End Sub


    Private Sub grdData_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles grdData.UserAddedRow
        ' Adds one row to each of the other three grids, so row i of every grid still belongs to
        ' row i of grdData.
        Me.grdVyborka.Rows.Add()
        Me.grdBetonStal.Rows.Add()
        Me.grdItog.Rows.Add()
        ' From the second row on, the new grdVyborka row copies columns 1 and up from the row
        ' above it. Column 0 is left empty.
        If Me.grdVyborka.RowCount > 1 Then
            For i = 1 To Me.grdVyborka.ColumnCount - 1
                Me.grdVyborka.Rows(Me.grdVyborka.RowCount - 1).Cells(i).Value = Me.grdVyborka.Rows(Me.grdVyborka.RowCount - 2).Cells(i).Value
            Next
        End If
    End Sub

    Private Sub grdData_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles grdData.UserDeletingRow
        ' By the time UserDeletedRow runs, the row has already left grdData, so its index is saved
        ' here first.
        DeletingRowIndex = e.Row.Index
    End Sub

    Private Sub grdData_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles grdData.UserDeletedRow
        ' Removes from the other grids at the index the deleted row had in grdData, so all four
        ' grids must keep the same row order.
        Me.grdVyborka.Rows.RemoveAt(DeletingRowIndex)
        Me.grdBetonStal.Rows.RemoveAt(DeletingRowIndex)
        Me.grdItog.Rows.RemoveAt(DeletingRowIndex)
    End Sub

    Private Sub grdData_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles grdData.CellPainting

        Dim printFormat As New StringFormat()
        ' DirectionVertical turns the text 90 degrees. The 180-degree rotation below then makes it
        ' read from bottom to top.
        printFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        printFormat.LineAlignment = StringAlignment.Center
        printFormat.Alignment = StringAlignment.Center

        ' Only column header cells are redrawn; the same StringFormat is still created and
        ' disposed for every other cell.
        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            ' Fills the header background across the clip area without selection highlighting
            ' before the text is drawn.
            e.PaintBackground(e.ClipBounds, False)

            ' The container saves the Graphics state; EndContainer restores it, so the translate
            ' and rotate do not carry over to later drawing on the same Graphics.
            Dim newState As System.Drawing.Drawing2D.GraphicsContainer = e.Graphics.BeginContainer(e.Graphics.ClipBounds, e.Graphics.ClipBounds, System.Drawing.GraphicsUnit.Pixel)
            ' After translating to (Right, Height) and rotating 180 degrees, a point (x, y) lands
            ' at (Right - x, Height - y). The rectangle 0, 0, Width, Height therefore covers the
            ' header cell when the header row starts at y 0.
            e.Graphics.TranslateTransform(e.CellBounds.Right, e.CellBounds.Height)
            e.Graphics.RotateTransform(180)
            Using headerFont As New System.Drawing.Font(Me.Font.Name, 9, System.Drawing.FontStyle.Regular)
                ' Draws the header text in blue, 9-point, in the form's font family. The text
                ' includes the index prefix from AddNomer.
                e.Graphics.DrawString(Me.grdData.Columns(e.ColumnIndex).HeaderText, headerFont, System.Drawing.Brushes.Blue, New Rectangle(0, 0, e.CellBounds.Width, e.CellBounds.Height), printFormat)
            End Using
            e.Graphics.EndContainer(newState)
            ' Handled suppresses the default horizontal caption, which would otherwise be drawn
            ' over the vertical one.
            e.Handled = True
        End If
        printFormat.Dispose()

    End Sub
    ''' <summary>
    ''' Draws grdItog headers the same way as grdData_CellPainting, with the same rotation and the
    ''' same restore of the Graphics state.
    ''' </summary>
    Private Sub grdItog_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles grdItog.CellPainting

        Dim printFormat As New StringFormat()
        printFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        printFormat.LineAlignment = StringAlignment.Center
        printFormat.Alignment = StringAlignment.Center

        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            e.PaintBackground(e.ClipBounds, False)

            Dim newState As System.Drawing.Drawing2D.GraphicsContainer = e.Graphics.BeginContainer(e.Graphics.ClipBounds, e.Graphics.ClipBounds, System.Drawing.GraphicsUnit.Pixel)
            e.Graphics.TranslateTransform(e.CellBounds.Right, e.CellBounds.Height)
            e.Graphics.RotateTransform(180)
            Using headerFont As New System.Drawing.Font(Me.Font.Name, 9, System.Drawing.FontStyle.Regular)
                e.Graphics.DrawString(Me.grdItog.Columns(e.ColumnIndex).HeaderText, headerFont, System.Drawing.Brushes.Blue, New Rectangle(0, 0, e.CellBounds.Width, e.CellBounds.Height), printFormat)
            End Using
            e.Graphics.EndContainer(newState)
            e.Handled = True
        End If
        printFormat.Dispose()

    End Sub
    ''' <summary>
    ''' Draws grdVyborka headers the same way as grdData_CellPainting, so the numbered captions from
    ''' AddNomer appear vertically here as well.
    ''' </summary>
    Private Sub grdVyborka_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles grdVyborka.CellPainting

        Dim printFormat As New StringFormat()
        printFormat.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        printFormat.LineAlignment = StringAlignment.Center
        printFormat.Alignment = StringAlignment.Center

        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            e.PaintBackground(e.ClipBounds, False)

            Dim newState As System.Drawing.Drawing2D.GraphicsContainer = e.Graphics.BeginContainer(e.Graphics.ClipBounds, e.Graphics.ClipBounds, System.Drawing.GraphicsUnit.Pixel)
            e.Graphics.TranslateTransform(e.CellBounds.Right, e.CellBounds.Height)
            e.Graphics.RotateTransform(180)
            Using headerFont As New System.Drawing.Font(Me.Font.Name, 9, System.Drawing.FontStyle.Regular)
                e.Graphics.DrawString(Me.grdVyborka.Columns(e.ColumnIndex).HeaderText, headerFont, System.Drawing.Brushes.Blue, New Rectangle(0, 0, e.CellBounds.Width, e.CellBounds.Height), printFormat)
            End Using
            e.Graphics.EndContainer(newState)
            e.Handled = True
        End If
        printFormat.Dispose()

    End Sub

End Class
End Namespace
