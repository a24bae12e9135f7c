' Lets the user preview and save display settings: font face and size, grid background, and row
' colours for rows being edited and rows finished. Load fills a five-row sample grid, a list of
' installed font families and a list of non-system known colour names, and applies the stored
' settings to them. Each colour button opens the shared colour dialog and applies the pick to the
' sample grid; the edit and end colour buttons also keep the pick in form fields. The begin and
' end edit handlers switch the current row between those colours. OK applies the font to F_Main,
' writes the settings and closes with DialogResult.OK.
Namespace SpecPomosch
Public Class F_Setting
    ''' <summary>
    ''' Row counter for the sample grid; Load counts it from 0 up to 5, so the grid gets rows 0 to
    ''' 4.
    ''' </summary>
    Dim X As Int32 = 0
    ''' <summary>
    ''' Colours picked in this dialog; each stays Color.Empty until its button picks one.
    ''' </summary>
    Dim colorStrEdit, colorStrTextEdit, colorStrEnd, colorStrTextEnd As Color

    ''' <summary>
    ''' Builds the font from the current combo and numeric values and gives the same font to F_Main
    ''' and its menu strip before the values are saved.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        F_Main.Font = New Font(cmbFont.Text,
                               Convert.ToSingle(numFont.Value),
                               Drawing.FontStyle.Regular,
                               GraphicsUnit.Point,
                               CType(204, Byte))
        F_Main.MenuStrip.Font = New Font(cmbFont.Text,
                               Convert.ToSingle(numFont.Value),
                               Drawing.FontStyle.Regular,
                               GraphicsUnit.Point,
                               CType(204, Byte))

        My.Settings.fontSize = numFont.Value
        My.Settings.fontName = cmbFont.Text

        ' Load sets grdSet.BackgroundColor from settings, so this saves the stored background
        ' unless btnBack changed it.
        My.Settings.colorFon = grdSet.BackgroundColor
        ' The row colours picked here; a colour not picked stays Color.Empty and keeps its setting.
        If Not colorStrEdit.IsEmpty Then My.Settings.colorStrEdit = colorStrEdit
        If Not colorStrTextEdit.IsEmpty Then My.Settings.colorStrTextEdit = colorStrTextEdit
        If Not colorStrEnd.IsEmpty Then My.Settings.colorStrEnd = colorStrEnd
        If Not colorStrTextEnd.IsEmpty Then My.Settings.colorStrTextEnd = colorStrTextEnd

        ' Setting DialogResult lets a ShowDialog caller see OK once Close ends the dialog.
        DialogResult = DialogResult.OK
        Close()

    End Sub

    Private Sub FrmSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' An empty stored background leaves the grid's own background.
        If Not My.Settings.colorFon.IsEmpty Then
            grdSet.BackgroundColor = My.Settings.colorFon
        End If

        ' The stored edit colours become selection colours and the stored end colours become
        ' normal cell colours, matching what the edit and end buttons preview.
        With grdSet.DefaultCellStyle
            .SelectionBackColor = My.Settings.colorStrEdit
            .SelectionForeColor = My.Settings.colorStrTextEdit
            .BackColor = My.Settings.colorStrEnd
            .ForeColor = My.Settings.colorStrTextEnd
        End With


        ' Adds five sample rows with text by row and column; for example, X = 0 fills row 0 with
        ' "Ячейка 1 - 1", "Ячейка 1 - 2" and "Ячейка 1 - 3".
        Do While X <> 5
            grdSet.Rows.Add()

            grdSet.Rows.Item(X).Cells(0).Value = "Ячейка " & (X + 1) & " - 1"
            grdSet.Rows.Item(X).Cells(1).Value = "Ячейка " & (X + 1) & " - 2"
            grdSet.Rows.Item(X).Cells(2).Value = "Ячейка " & (X + 1) & " - 3"
            X = X + 1

        Loop


        Dim Fonts = New Drawing.Text.InstalledFontCollection
        For Each ffamily In Fonts.Families
            Me.cmbFont.Items.Add(ffamily.Name)

        Next


        ' Assigning a different value raises ValueChanged, which runs numFont_ValueChanged and
        ' previews the stored font on this dialog.
        numFont.Value = My.Settings.fontSize

        cmbFont.Text = My.Settings.fontName

        Dim colors() As String
        Dim stk() As String

        cmbColor.Items.Clear()
        ' Keeps only colours that don't follow the system theme; for example, Red stays while
        ' Control is dropped because its IsSystemColor is True.
        stk = System.Enum.GetNames(GetType(System.Drawing.KnownColor))
        colors = stk.Where(Function(c) Not Color.FromName(c).IsSystemColor).ToArray
        For i As Integer = 0 To colors.Length - 1
            cmbColor.Items.Add(colors(i))

        Next i
    End Sub

    ''' <summary>
    ''' The pick goes only to the grid; btnOk reads it back from grdSet.BackgroundColor.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        If dlgColor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            grdSet.BackgroundColor = dlgColor.Color
        End If
    End Sub

    Private Sub btnStr_Click(sender As Object, e As EventArgs) Handles btnStr.Click
        If dlgColor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            grdSet.DefaultCellStyle.BackColor = dlgColor.Color
        End If
    End Sub

    Private Sub btnStrText_Click(sender As Object, e As EventArgs) Handles btnStrText.Click
        If dlgColor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            grdSet.DefaultCellStyle.ForeColor = dlgColor.Color
        End If
    End Sub

    ''' <summary>
    ''' The preview changes at once, and the field carries the pick to btnOk and CellBeginEdit.
    ''' </summary>
    Private Sub btnStrEdit_Click(sender As Object, e As EventArgs) Handles btnStrEdit.Click
        If dlgColor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            grdSet.DefaultCellStyle.SelectionBackColor = dlgColor.Color
            colorStrEdit = dlgColor.Color
        End If
    End Sub

    Private Sub btnStrTextEdit_Click(sender As Object, e As EventArgs) Handles btnStrTextEdit.Click
        If dlgColor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            grdSet.DefaultCellStyle.SelectionForeColor = dlgColor.Color
            colorStrTextEdit = dlgColor.Color
        End If
    End Sub

    ''' <summary>
    ''' The end colour is previewed on row 2, the third sample row, instead of the default style;
    ''' the field carries it to btnOk and CellEndEdit.
    ''' </summary>
    Private Sub btnStrEnd_Click(sender As Object, e As EventArgs) Handles btnStrEnd.Click
        If dlgColor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            grdSet.Rows(2).DefaultCellStyle.BackColor = dlgColor.Color
            colorStrEnd = dlgColor.Color

        End If
    End Sub

    Private Sub btnStrTextEnd_Click(sender As Object, e As EventArgs) Handles btnStrTextEnd.Click
        If dlgColor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            grdSet.Rows(2).DefaultCellStyle.ForeColor = dlgColor.Color
            colorStrTextEnd = dlgColor.Color
        End If
    End Sub

    ''' <summary>
    ''' After an edit the current row takes the end colours picked in this dialog, undoing the edit
    ''' colours set in CellBeginEdit.
    ''' </summary>
    Private Sub grdSet_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdSet.CellEndEdit
        grdSet.Rows(grdSet.CurrentCell.RowIndex).DefaultCellStyle.BackColor = colorStrEnd
        grdSet.Rows(grdSet.CurrentCell.RowIndex).DefaultCellStyle.ForeColor = colorStrTextEnd
    End Sub

    ''' <summary>
    ''' At the start of an edit the current row takes the edit colours picked in this dialog.
    ''' </summary>
    Private Sub grdSet_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles grdSet.CellBeginEdit
        grdSet.Rows(grdSet.CurrentCell.RowIndex).DefaultCellStyle.BackColor = colorStrEdit
        grdSet.Rows(grdSet.CurrentCell.RowIndex).DefaultCellStyle.ForeColor = colorStrTextEdit
    End Sub

    ''' <summary>
    ''' Handles both a font change and a size change and previews on this dialog's own Font; if the
    ''' Font constructor throws, its message is shown and the previous font stays.
    ''' </summary>
    Private Sub numFont_ValueChanged(sender As Object, e As EventArgs) Handles cmbFont.SelectedIndexChanged, numFont.ValueChanged
        Try


            Font = New Font(cmbFont.Text,
                                   Convert.ToSingle(numFont.Value),
                                   Drawing.FontStyle.Regular,
                                   GraphicsUnit.Point,
                                   CType(204, Byte))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbColor.SelectedIndexChanged

        ' An error in the lookup or assignment is skipped, so the panel keeps its colour.
        On Error Resume Next

        pnlColor.BackColor = Color.FromName(cmbColor.Text)
    End Sub
End Class
End Namespace
