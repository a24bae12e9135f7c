' Drives a running AutoCAD instance over COM to turn a drawing into print layouts. CadOpen starts
' or reuses AutoCAD, opens the drawing and fills the printer and paper lists. Each printer or
' paper choice pushes its settings into the active layout and reads the paper size back into
' PaperSize. Each row of grdPrint describes one sheet: Button1_Click tiles rows from a start point
' and scale, and cbB_Ramka_TextChanged takes them from frame blocks found on a layer. Row columns
' are 0 name part, 1 DATA prefix, 2 orientation caption, 3 media, 4 style, 5–6 lower-left model
' corner, 7–8 sheet width and height, 9 scale text (numeric scale in its Tag), 10–11 upper-right
' corner, 12–13 centre, 14 attribute tags, 15 tick box and 16 third attribute text.
' btnCreatLT_Click turns the ticked rows into layouts, each with a scaled viewport.
Imports System.Drawing.Printing
Imports System.IO.Directory

Namespace WindowsApplication1
Public Class F_AcadPrint
    ''' <summary>
    ''' X is the loop counter of cbPrint_TextChanged, cbB_Ramka_TextChanged, btnB_Upd_Click and
    ''' Button1_Click, each of which resets it before use; CadFormat shadows it with a local of the
    ''' same name.
    ''' </summary>
    Dim X As Integer
    Dim Y As Integer
    ''' <summary>
    ''' Created by the first CadOpen call, which CadLoad records, and reused for every later
    ''' drawing; CadDoc is set only in CadOpen, to the document it opened last.
    ''' </summary>
    Dim CadApp As AutoCAD.AcadApplication
    Dim CadDoc As AutoCAD.AcadDocument
    Dim CadLayot As AutoCAD.AcadLayout
    Dim CadVport As AutoCAD.AcadPViewport
    ''' <summary>
    ''' Holds three coordinates for AddPViewport; only the first two are ever assigned, so Z stays
    ''' 0.
    ''' </summary>
    Dim CadCenter(2) As Double
    ''' <summary>
    ''' Width and height of the paper last passed to CadSize; Button1_Click and cbPrint_TextChanged
    ''' read them afterwards.
    ''' </summary>
    Dim PaperSize(1) As Double
    Dim CadVariable(2) As Integer
    ''' <summary>
    ''' Rebuilt by cbPrint_TextChanged with one entry per media name of the current printer and its
    ''' whole-number size; cbB_Ramka_TextChanged looks rows up here by size to fill the media cell.
    ''' </summary>
    Dim L As New List(Of CInfo)
    ''' <summary>
    ''' True only while cbPrint_TextChanged scans every media name, so that CadSize leaves the
    ''' orientation buttons alone for each size.
    ''' </summary>
    Dim Sbor As Boolean
    Public strData As String = ""
    Private LCount As Integer = 0
    Dim CadLoad As Boolean = False
    Dim ErrRetr As Integer
    ''' <summary>
    ''' Created for each opened document in CadOpen, then cleared and refilled by
    ''' cbB_Ramka_TextChanged.
    ''' </summary>
    Dim CadSelectionSet As AutoCAD.AcadSelectionSet

    Public Sub New()
        InitializeComponent()
        ' btnCreatLT_Click has no Handles clause, so it is wired here once the designer controls
        ' exist.
        AddHandler btnCreatLT.Click, AddressOf btnCreatLT_Click
    End Sub

    ''' <summary>
    ''' Each ticked row ("Обработка") becomes a layout named prefix, name, the row's block number
    ''' (its row number when it has none) and suffix, on the chosen plotter with the row's paper
    ''' and orientation, holding one paper-space viewport of the sheet's size that shows the row's
    ''' centre at the row's scale.
    ''' </summary>
    Private Sub btnCreatLT_Click(sender As Object, e As EventArgs)
        For Each row As DataGridViewRow In Me.grdPrint.Rows
            If row.Cells(15).Value = True Then
                ' Str gives row headers a leading space, hence the Trim: prefix "1", name "A" and
                ' an empty cell 0 on header " 3" give the layout "1A3".
                CadLayot = Me.CadDoc.Layouts.Add(Me.txtPref.Text & Me.txtName.Text & If(Len(row.Cells(0).Value) > 0, row.Cells(0).Value, Trim(row.HeaderCell.Value)) & Me.txtSuf.Text)
                Me.CadDoc.ActiveLayout = CadLayot
                CadLayot.ConfigName = Me.cbPrint.Text
                CadLayot.CanonicalMediaName = row.Cells(3).Value
                ' rbtnAlb is checked for a paper wider than high (CadSize), so its caption means
                ' the sheet lies along the paper; the other turns it by 90 degrees.
                CadLayot.PlotRotation = If(row.Cells(2).Value = Me.rbtnAlb.Text, AutoCAD.AcPlotRotation.ac0degrees, AutoCAD.AcPlotRotation.ac90degrees)
                ' Centring on half the sheet size puts the viewport's lower-left corner at the
                ' paper-space origin; a 420 by 297 sheet gives centre (210, 148.5).
                CadCenter(0) = row.Cells(7).Value / 2
                CadCenter(1) = row.Cells(8).Value / 2
                CadVport = Me.CadDoc.PaperSpace.AddPViewport(CadCenter, row.Cells(7).Value, row.Cells(8).Value)
                CadVport.Display(True)
                ' The model view is centred in the viewport's model space, then fixed to 1:scale.
                Me.CadDoc.MSpace = True
                Me.CadDoc.ActivePViewport = CadVport
                ' The second argument is the view height in model units, sheet height times scale:
                ' 297 × 100 = 29700, so the frame fits vertically before CustomScale pins it to
                ' 1/100.
                Me.CadApp.ZoomCenter(New Double() {row.Cells(12).Value, row.Cells(13).Value, 0}, row.Cells(8).Value * row.Cells(9).Tag)
                Me.CadDoc.MSpace = False
                CadVport.CustomScale = 1 / row.Cells(9).Tag
            End If
        Next
    End Sub

    ''' <summary>
    ''' The first call closes the blank document AutoCAD opens at start-up; later calls only open
    ''' another file in the same instance. Any failure shows a message box and skips the remaining
    ''' setup steps.
    ''' </summary>
    Public Sub CadOpen(ByVal CadFile As String)
        Dim PrtName As String
        Try
            If Not CadLoad Then
                Me.CadApp = New AutoCAD.AcadApplication
                Me.CadApp.Visible = True
                Me.CadApp.ActiveDocument.Close(False, Type.Missing)
                Me.CadLoad = True
            End If

            Me.CadApp.Documents.Open(CadFile, Type.Missing, Type.Missing)
            Me.CadDoc = Me.CadApp.ActiveDocument

            Me.grpPrint.Text = "Параметры печати для  " & CadApp.Caption
            Me.cbPrint.Items.Clear()
            For Each PrtName In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                Me.cbPrint.Items.Add(PrtName)
            Next
            ' The PDF plot configuration is not an installed Windows printer, so it is appended by
            ' name; Button1_Click treats it separately.
            Me.cbPrint.Items.Add("DWG To PDF.pc3")
            ' Items.Clear left no selection, so index 0 raises SelectedIndexChanged and runs
            ' cbPrint_TextChanged, which fills L before the explicit CadFormat call below.
            Me.cbPrint.SelectedIndex = 0
            CadFormat(Me.cbPrint.Text)
            If Me.cbFormat.SelectedIndex <> -1 Then CadSize(Me.cbFormat.Text)
            Me.cbStyle.SelectedIndex = 0
            Me.CadSelectionSet = Me.CadDoc.SelectionSets.Add("SpecSelect")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the active layout to the given plot configuration and lists its canonical media
    ''' names; setting SelectedIndex to 0 raises cbFormat_TextChanged, which calls CadSize for the
    ''' first name.
    ''' </summary>
    Private Sub CadFormat(ByVal PrintName As String)
        Dim MediaList As Object
        Dim X As Integer
        Dim CanonicalName As String = ""

        Me.cbFormat.Items.Clear()
        Me.CadDoc.ActiveLayout.ConfigName = PrintName
        ' GetCanonicalMediaNames returns a COM array, hence the late-bound Object and UBound.
        MediaList = CadDoc.ActiveLayout.GetCanonicalMediaNames
        For X = 0 To UBound(MediaList)
            Me.cbFormat.Items.Add(MediaList(X))
        Next X

        Me.cbFormat.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Writes the media name into the active layout as a side effect, then reads the paper size
    ''' back. For inch papers both values are divided by 25.4, so 279.4 becomes 11.
    ''' </summary>
    Private Sub CadSize(ByVal razmer As String)
        Dim PaperUnit As Long
        Dim PaperWidth As Double
        Dim PaperHeight As Double
        Dim UnitsDispl As String = ""

        Me.CadDoc.ActiveLayout.CanonicalMediaName = razmer
        CadDoc.ActiveLayout.GetPaperSize(PaperWidth, PaperHeight)
        PaperUnit = CadDoc.ActiveLayout.PaperUnits
        Select Case PaperUnit
            Case AutoCAD.AcPlotPaperUnits.acInches
                UnitsDispl = "inc"
                PaperWidth = PaperWidth / 25.4
                PaperHeight = PaperHeight / 25.4
            Case AutoCAD.AcPlotPaperUnits.acMillimeters
                UnitsDispl = "мм"
        End Select
        PaperSize(0) = PaperWidth
        PaperSize(1) = PaperHeight

        ' Skipped during the scan in cbPrint_TextChanged. Otherwise a wider-than-high paper such
        ' as 297 × 210 checks rbtnAlb, and any other paper, square ones included, checks rbtnPort.
        If Not Sbor Then
            If PaperWidth > PaperHeight Then
                Me.rbtnAlb.Checked = True
            Else
                Me.rbtnPort.Checked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Undoes what F_AcadPrint_Activated set on F_Main, then closes the drawing without saving and
    ''' quits AutoCAD.
    ''' </summary>
    Private Sub F_AcadPrint_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        F_Main.rbtnAcadLst.Checked = False
        F_Main.rbtnAcadLst.Tag = ""
        ' With errors ignored, the form still closes when AutoCAD was never started or is already
        ' gone.
        On Error Resume Next
        Me.CadDoc.Close(False)
        Me.CadApp.Quit()
    End Sub

    ' The three lists are DropDownList, whose text changes only with the selection; Mono raises
    ' no TextChanged for a selection, so their handlers take SelectedIndexChanged.
    Private Sub cbPrint_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPrint.SelectedIndexChanged
        ' CadFormat selects the first media while Sbor is still False, so the orientation buttons
        ' follow that paper; only the scan below leaves them alone.
        CadFormat(Me.cbPrint.Text)
        Sbor = True
        X = 0
        L.Clear()
        ' Each CadSize call writes its media into the active layout, so after the loop the layout
        ' holds the last media of the list.
        Do Until X = Me.cbFormat.Items.Count
            CadSize(Me.cbFormat.Items(X))
            ' CInt rounds the sizes, so a row's sheet size must equal these whole numbers to find
            ' its media later.
            L.Add(New CInfo(cbFormat.Items(X), CInt(PaperSize(0)), CInt(PaperSize(1))))
            X = X + 1
        Loop
        Sbor = False
    End Sub

    Private Sub rbtnAlbom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnAlb.CheckedChanged
        If rbtnAlb.Checked Then
            picPaper.Image = My.Resources.Gorizont
        End If
    End Sub

    Private Sub rbtnKniga_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnPort.CheckedChanged
        If rbtnPort.Checked Then
            picPaper.Image = My.Resources.Vertical
        End If
    End Sub

    ''' <summary>
    ''' Adds a row for each block reference on the layer "печать" whose effective name equals the
    ''' chosen frame block. It then fills the sheet columns of every row whose tag list matches one
    ''' of two layouts.
    ''' </summary>
    Private Sub cbB_Ramka_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbB_Ramka.SelectedIndexChanged
        Dim Block As AutoCAD.AcadBlockReference
        Dim FilterType(0) As Int16
        Dim FilterVal(0) As Object
        Dim I As Integer

        ' Any failing statement is skipped and execution resumes at the next one, so a malformed
        ' block leaves a row partly filled instead of stopping the scan.
        On Error Resume Next
        Me.CadSelectionSet.Clear()
        ' DXF group code 8 filters on layer name, and acSelectionSetAll searches the whole
        ' drawing.
        FilterType(0) = 8
        FilterVal(0) = "печать"
        Me.CadSelectionSet.Select(AutoCAD.AcSelect.acSelectionSetAll, , , FilterType, FilterVal)
        F_Main.pbStatus.Visible = True
        F_Main.pbStatus.Value = 0
        F_Main.pbStatus.Maximum = Me.CadSelectionSet.Count
        For I = 0 To CadSelectionSet.Count - 1
            If Me.CadSelectionSet.Item(I).ObjectName = "AcDbBlockReference" Then
                Block = Me.CadSelectionSet.Item(I)
                If Block.EffectiveName = Me.cbB_Ramka.Text Then
                    ' New rows go above the grid's empty new-row line, so the row just added is at
                    ' RowCount - 2 and its header number is RowCount - 1.
                    Me.grdPrint.Rows.Add()
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).HeaderCell.Value = Str(Me.grdPrint.RowCount - 1)
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(9).Tag = Block.XScaleFactor
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(5).Value = Block.InsertionPoint(0)
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(6).Value = Block.InsertionPoint(1)
                    ' Cell 0 collects tag;text; pairs and cell 14 collects only the tags; tags Имя
                    ' and DATA give "Имя; DATA; ", trimmed to "Имя; DATA;".
                    For X = LBound(Block.GetAttributes) To UBound(Block.GetAttributes)
                        Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(0).Value = Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(0).Value & Block.GetAttributes(X).TagString & ";" & Block.GetAttributes(X).TextString & ";"
                        Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(14).Value = Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(14).Value & Block.GetAttributes(X).TagString & "; "
                    Next
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(14).Value = Trim(Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(14).Value)
                End If
            End If
            F_Main.pbStatus.Value = I
        Next
        F_Main.pbStatus.Visible = False
        F_Main.pbStatus.Value = 0

        X = 0
        ' Covers every real row, including rows added earlier or by Button1_Click; only the two
        ' exact tag lists below are parsed.
        Do Until X = Me.grdPrint.RowCount - 1
            If Me.grdPrint.Rows(X).Cells(14).Value = "Имя; DATA;" Or
               Me.grdPrint.Rows(X).Cells(14).Value = "Имя; DATA; УГОЛ;" Then
                ' Texts sit at the odd indexes: "Имя;A;DATA;A3x42000x29700;" gives Data(1) = "A"
                ' and Data(3) = "A3x42000x29700"; a third attribute's text is Data(5).
                Dim Data As String() = Split(Me.grdPrint.Rows(X).Cells(0).Value, ";")
                If Me.grdPrint.Rows(X).Cells(14).Value = "Имя; DATA;" Then
                    Me.grdPrint.Rows(X).Cells(0).Value = Data(1)
                    Me.grdPrint.Rows(X).Cells(1).Value = Data(3)
                Else
                    Me.grdPrint.Rows(X).Cells(0).Value = Data(1)
                    Me.grdPrint.Rows(X).Cells(1).Value = Data(3)
                    Me.grdPrint.Rows(X).Cells(16).Value = Data(5)
                End If

                ' The DATA text is split on "x". Its first part goes to cell 1, and the two
                ' numbers divided by the block's X scale become width and height: "A3x42000x29700"
                ' at scale 100 gives 420 and 297.
                Dim Dlinashir As String() = Split(Me.grdPrint.Rows(X).Cells(1).Value, "x")
                Me.grdPrint.Rows(X).Cells(1).Value = Dlinashir(0)
                Me.grdPrint.Rows(X).Cells(7).Value = Val(Dlinashir(1)) / Me.grdPrint.Rows(X).Cells(9).Tag
                Me.grdPrint.Rows(X).Cells(8).Value = Val(Dlinashir(2)) / Me.grdPrint.Rows(X).Cells(9).Tag
                ' One of two fixed captions is chosen by comparing width with height;
                ' btnCreatLT_Click later matches this text against rbtnAlb.Text to pick the plot
                ' rotation.
                If Me.grdPrint.Rows(X).Cells(7).Value < Me.grdPrint.Rows(X).Cells(8).Value Then
                    Me.grdPrint.Rows(X).Cells(2).Value = "Альбомная"
                Else
                    Me.grdPrint.Rows(X).Cells(2).Value = "Портретная"
                End If
                Me.grdPrint.Rows(X).Cells(4).Value = Me.cbStyle.Text
                ' The right and top edges are the insertion point plus sheet size times scale: x
                ' 1000 + 420 × 100 = 43000. Cells 12 and 13 are the midpoints used as the zoom
                ' centre.
                Me.grdPrint.Rows(X).Cells(10).Value = Me.grdPrint.Rows(X).Cells(5).Value + (Me.grdPrint.Rows(X).Cells(7).Value * Me.grdPrint.Rows(X).Cells(9).Tag)
                Me.grdPrint.Rows(X).Cells(11).Value = Me.grdPrint.Rows(X).Cells(6).Value + (Me.grdPrint.Rows(X).Cells(8).Value * Me.grdPrint.Rows(X).Cells(9).Tag)
                Me.grdPrint.Rows(X).Cells(9).Value = "M1:" & Me.grdPrint.Rows(X).Cells(9).Tag
                Me.grdPrint.Rows(X).Cells(12).Value = (Me.grdPrint.Rows(X).Cells(10).Value + Me.grdPrint.Rows(X).Cells(5).Value) / 2
                Me.grdPrint.Rows(X).Cells(13).Value = (Me.grdPrint.Rows(X).Cells(11).Value + Me.grdPrint.Rows(X).Cells(6).Value) / 2
                ' The first entry of L with equal width and height supplies the media name; with
                ' no match, cell 3 keeps its value.
                For I = 0 To L.Count - 1
                    If Me.grdPrint.Rows(X).Cells(7).Value = L(I).Vysota And
                       Me.grdPrint.Rows(X).Cells(8).Value = L(I).Dlina Then
                        Me.grdPrint.Rows(X).Cells(3).Value = L(I).Naimen
                        Exit For
                    End If
                Next
            End If
            X = X + 1
        Loop
    End Sub

    ''' <summary>
    ''' Lists every block definition of the drawing in both block combo boxes, then sorts them.
    ''' </summary>
    Private Sub btnB_Upd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnB_Upd.Click
        Dim CadState As AutoCAD.AcadState

        Try
            F_Main.pbStatus.Visible = True
            F_Main.pbStatus.Value = 0
            F_Main.pbStatus.Maximum = Me.CadDoc.Blocks.Count
            X = 0
            Me.cbB_Ramka.Items.Clear()
            Me.cbB_Shtamp.Items.Clear()
            Do Until X = Me.CadDoc.Blocks.Count
                CadState = Me.CadApp.GetAcadState
                ' While AutoCAD is busy, the same index is retried after each message, so the loop
                ' advances only while AutoCAD is quiescent.
                If CadState.IsQuiescent Then
                    Me.cbB_Ramka.Items.Add(Me.CadDoc.Blocks.Item(X).Name)
                    Me.cbB_Shtamp.Items.Add(Me.CadDoc.Blocks.Item(X).Name)
                    X = X + 1
                    F_Main.pbStatus.Value = X
                Else
                    MsgBox("AutoCAD занят.")
                End If
            Loop
            Me.cbB_Ramka.Sorted = True
            Me.cbB_Shtamp.Sorted = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
        ' Reached after success and after a caught error alike, so the progress bar is hidden
        ' either way.
        F_Main.pbStatus.Visible = False
        F_Main.pbStatus.Value = 0
    End Sub

    Private Sub grdPrint_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdPrint.RowsAdded
        ' The count includes the empty new-row line, so more than one row means at least one real
        ' sheet; RowsRemoved disables the button once only that line is left.
        If Me.grdPrint.RowCount > 1 Then
            Me.btnCreatLT.Enabled = True
        End If
    End Sub

    Private Sub grdPrint_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdPrint.RowsRemoved
        If Me.grdPrint.RowCount <= 1 Then
            Me.btnCreatLT.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Adds txtSrok rows by txtStolbcov columns of sheets of the current paper and scale, tiled
    ''' rightwards and downwards from the point in txtX1 and txtY1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Y = 0
        ' The loop bounds are text converted implicitly for the comparison; a value of 0 adds no
        ' rows.
        Do Until Y = Me.txtSrok.Text
            X = 0
            Do Until X = Me.txtStolbcov.Text
                Me.grdPrint.Rows.Add()
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).HeaderCell.Value = Str(Me.grdPrint.RowCount - 1)
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(3).Value = Me.cbFormat.Text
                ' For a real printer the orientation buttons decide whether width and height are
                ' swapped; for the PDF configuration the paper size is used as read.
                If Me.cbPrint.Text <> "DWG To PDF.pc3" Then
                    If Me.rbtnAlb.Checked Then
                        Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(7).Value = CInt(PaperSize(0))
                        Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(8).Value = CInt(PaperSize(1))
                    Else
                        Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(7).Value = CInt(PaperSize(1))
                        Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(8).Value = CInt(PaperSize(0))
                    End If
                Else
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(7).Value = CInt(PaperSize(0))
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(8).Value = CInt(PaperSize(1))
                End If

                If Me.rbtnAlb.Checked Then
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(2).Value = Me.rbtnAlb.Text
                Else
                    Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(2).Value = Me.rbtnPort.Text
                End If
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(9).Tag = Me.numScale.Value
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(9).Value = "M1:" & Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(9).Tag
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(4).Value = Me.cbStyle.Text
                ' Val keeps only a leading number, so "150mm" becomes 150.
                If Not IsNumeric(Me.txtX1.Text) Then
                    Me.txtX1.Text = Val(Me.txtX1.Text)
                End If
                If Not IsNumeric(Me.txtY1.Text) Then
                    Me.txtY1.Text = Val(Me.txtY1.Text)
                End If
                ' Text plus a number adds numerically, and each column shifts right and each row
                ' down by a whole sheet in model units. With 420 × 297 at scale 100 from (0, 0),
                ' column 1 of row 1 spans (42000, -29700) to (84000, 0), centre (63000, -14850).
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(5).Value = Me.txtX1.Text + (Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(7).Value * Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(9).Tag * X)
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(6).Value = Me.txtY1.Text - (Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(8).Value * Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(9).Tag * Y)
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(10).Value = Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(5).Value + (Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(7).Value * Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(9).Tag)
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(11).Value = Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(6).Value + (Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(8).Value * Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(9).Tag)
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(12).Value = (Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(10).Value + Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(5).Value) / 2
                Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(13).Value = (Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(11).Value + Me.grdPrint.Rows(Me.grdPrint.RowCount - 2).Cells(6).Value) / 2
                X = X + 1
            Loop
            Y = Y + 1
        Loop
    End Sub

    Private Sub grdPrint_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdPrint.SelectionChanged
        ' A sheet longer than it is tall checks rbtnAlb.
        If Me.grdPrint.Rows(Me.grdPrint.CurrentCell.RowIndex).Cells(7).Value > Me.grdPrint.Rows(Me.grdPrint.CurrentCell.RowIndex).Cells(8).Value Then
            rbtnAlb.Checked = True
        Else
            rbtnPort.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Marks this form on F_Main through rbtnAcadLst; FormClosing clears the same two settings.
    ''' </summary>
    Private Sub F_AcadPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        F_Main.txtEdit = strData
        F_Main.rbtnAcadLst.Checked = True
        F_Main.rbtnAcadLst.Tag = Me.Name
    End Sub

    ''' <summary>
    ''' DoubleBuffered is protected on Control, so it is set through reflection with NonPublic
    ''' binding.
    ''' </summary>
    Public Shared Sub SetDoubleBuffered(ByVal control As Windows.Forms.Control)
        GetType(Windows.Forms.Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.SetProperty Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, control, New Object() {True})
    End Sub


    Private Sub F_AcadPrint_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        SetDoubleBuffered(grdPrint)
    End Sub

    ''' <summary>
    ''' Only digits and Backspace pass; any other key is replaced by the null character. The prefix
    ''' and suffix become part of layout names in btnCreatLT_Click.
    ''' </summary>
    Private Sub txtPref_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPref.KeyPress
        e.KeyChar = If(("0123456789".Contains(e.KeyChar) OrElse e.KeyChar = vbBack), e.KeyChar, Nothing)
    End Sub


    Private Sub txtSuf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSuf.KeyPress
        e.KeyChar = If(("0123456789".Contains(e.KeyChar) OrElse e.KeyChar = vbBack), e.KeyChar, Nothing)
    End Sub

    ''' <summary>
    ''' Re-reads the paper size for the chosen media, then writes that media into the current row.
    ''' It asks first when the cell already holds one; an empty cell compares equal to "" and is
    ''' written without asking.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        CadSize(cbFormat.Text)
        If Me.grdPrint.RowCount > 1 Then
            If Me.grdPrint.Rows(Me.grdPrint.CurrentCell.RowIndex).Cells(3).Value <> "" Then
                If MsgBox("Заменить?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Изменить формат листа.") = MsgBoxResult.Yes Then
                    Me.grdPrint.Rows(Me.grdPrint.CurrentCell.RowIndex).Cells(3).Value = Me.cbFormat.Text
                End If
            Else
                Me.grdPrint.Rows(Me.grdPrint.CurrentCell.RowIndex).Cells(3).Value = Me.cbFormat.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each new media choice refreshes PaperSize and, outside a scan, the orientation buttons.
    ''' </summary>
    Private Sub cbFormat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFormat.SelectedIndexChanged
        CadSize(cbFormat.Text)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.cadtools.example/page/tprint.php")
    End Sub
End Class
End Namespace
