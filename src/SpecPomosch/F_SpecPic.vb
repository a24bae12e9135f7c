' Lets a user attach thumbnail pictures to rows of the spec table, grouped by the series value in
' the Gost column. Four table, adapter and BindingSource sets each reload from a SQL string
' through their own gd method. They serve the series combo box, the spec grid, the stored-image
' grid, and the running of INSERT and UPDATE statements. Choosing a series refills the spec grid,
' and selecting an image row shows that picture. Opened files are scaled to 300 pixels wide and
' stored as text in the Image table, and an image's ind value is written into spec.img for a whole
' series.
Imports System.Drawing.Imaging
Namespace SpecPomosch
Public Class F_SpecPic

    Private ReadOnly dbsSetData As BindingSource = New BindingSource
    Private daSetData As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim tblSetData As New DataTable
    ''' <summary>
    ''' Each call builds a new adapter and refills the same table in place, so anything bound
    ''' through dbsSetData stays bound. Only MySqlException is caught and shown; other errors reach
    ''' the caller. The button handlers pass their INSERT and UPDATE statements through here.
    ''' </summary>
    Private Sub gdSetData(selectCommand As String)
        Try
            daSetData = New MySql.Data.MySqlClient.MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder = New MySql.Data.MySqlClient.MySqlCommandBuilder(daSetData)
            ' Clearing first stops rows from the previous query piling up in the reused table.
            tblSetData.Clear()
            tblSetData.Locale = System.Globalization.CultureInfo.InvariantCulture
            daSetData.Fill(tblSetData)
            dbsSetData.DataSource = tblSetData
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Stays False until Load has bound every control, so combo change events raised while binding
    ''' do not query the spec table early.
    ''' </summary>
    Dim MeLoad As Boolean = False
    Dim ImgToBase As String = ""

    Private ReadOnly dbsSpec As BindingSource = New BindingSource
    Private daSpec As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim tblSpec As New DataTable
    Private Sub gdSpec(selectCommand As String)
        Try
            daSpec = New MySql.Data.MySqlClient.MySqlDataAdapter(selectCommand, F_Main.connString)
            ' Creating the builder attaches it to daSpec, which is what lets btnSaveSpec_Click
            ' call Update later; the local itself is never read.
            Dim commandBuilder = New MySql.Data.MySqlClient.MySqlCommandBuilder(daSpec)
            tblSpec.Clear()
            tblSpec.Locale = System.Globalization.CultureInfo.InvariantCulture
            daSpec.Fill(tblSpec)
            dbsSpec.DataSource = tblSpec
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private ReadOnly dbsImg As BindingSource = New BindingSource
    Private daImg As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim tblImg As New DataTable
    Private Sub gdImg(selectCommand As String)
        Try
            daImg = New MySql.Data.MySqlClient.MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder = New MySql.Data.MySqlClient.MySqlCommandBuilder(daImg)
            tblImg.Clear()
            tblImg.Locale = System.Globalization.CultureInfo.InvariantCulture
            daImg.Fill(tblImg)
            dbsImg.DataSource = tblImg
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    Private ReadOnly dbsSeriya As BindingSource = New BindingSource
    Private daSeriya As New MySql.Data.MySqlClient.MySqlDataAdapter
    Dim tblSeriya As New DataTable
    Private Sub gdSeriya(selectCommand As String)
        Try
            daSeriya = New MySql.Data.MySqlClient.MySqlDataAdapter(selectCommand, F_Main.connString)
            Dim commandBuilder = New MySql.Data.MySqlClient.MySqlCommandBuilder(daSeriya)
            tblSeriya.Clear()
            tblSeriya.Locale = System.Globalization.CultureInfo.InvariantCulture
            daSeriya.Fill(tblSeriya)
            dbsSeriya.DataSource = tblSeriya
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MessageBox.Show(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string before escaping. Cell and combo
    ''' values placed into the SQL strings pass through here.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString("" & value)
    End Function

    ''' <summary>
    ''' DoubleBuffered is protected, so reflection is needed to set it from outside; both grids use
    ''' this to reduce redraw flicker.
    ''' </summary>
    Public Shared Sub SetDoubleBuffered(control As Control)
        GetType(Control).InvokeMember("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.SetProperty, Nothing, control, New Object() {True})
    End Sub

    Private Sub F_SpecPic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gdSeriya("SELECT DISTINCT Gost FROM spec ORDER BY Gost")
        cmbSeriya.DataSource = dbsSeriya
        cmbSeriya.DisplayMember = "Gost"

        SetDoubleBuffered(grdSpec)
        ' Until a combo event runs a Gost query, the spec grid starts with the sort=1 rows.
        gdSpec("SELECT * FROM spec WHERE sort=1")
        grdSpec.DataSource = dbsSpec

        SetDoubleBuffered(grdImg)
        gdImg("SELECT * FROM Image ORDER BY Ind DESC")
        grdImg.DataSource = dbsImg
        MeLoad = True
    End Sub

    Private Sub grdImg_SelectionChanged(sender As Object, e As EventArgs) Handles grdImg.SelectionChanged
        Try
            ' The previous image is kept so it can be disposed after the new one is shown. Any
            ' failure, including having no current cell, ends in a message box.
            Dim oldImg As Image = picImg.Image
            picImg.Image = Base64ToImage(CStr(grdImg.Rows(grdImg.CurrentCell.RowIndex).Cells(2).Value))
            If oldImg IsNot Nothing Then oldImg.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handling both events means one selection can run the query twice. LIKE with the escaped text
    ''' lets % or _ typed by the user act as wildcards.
    ''' </summary>
    Private Sub cmbSeriya_TextChanged(sender As Object, e As EventArgs) Handles cmbSeriya.TextChanged, cmbSeriya.SelectedIndexChanged
        If MeLoad Then
            gdSpec("SELECT * FROM spec WHERE Gost LIKE '" & SqlText(cmbSeriya.Text) & "'")
            Me.Text = "Импорт картинок в спецификацию. (Записей - " & grdSpec.RowCount & ")"
        End If
    End Sub

    Private Sub btnOpenPic_Click(sender As Object, e As EventArgs) Handles btnOpenPic.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "JPEG Files (*.jpg)|*.jpg|PNG Files (*.png)|*.png|BMP Files (*.bmp)|*.bmp|All files (*.*)|*.*"
        openFileDialog.Title = "Выбор файла изображения"

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim upImg As Bitmap = CType(Image.FromFile(openFileDialog.FileName), Bitmap)
            ' Keeps the proportions at a fixed width of 300: a 1200×800 file gives a ratio of 1.5
            ' and a 300×200 thumbnail.
            Dim originalAspectRatio As Double = CDbl(upImg.Width) / CDbl(upImg.Height)
            Dim resizedImage As New Bitmap(upImg, 300, CInt(300.0 / originalAspectRatio))

            ' JPEG is used whatever format the file had.
            ImgToBase = ImageToBase64(resizedImage, ImageFormat.Jpeg)
            resizedImage.Dispose()
            upImg.Dispose()
            ' Image columns run ind, spec key, picture. The new ind is the image grid's current
            ' row count, and the key comes from column 3 of the selected spec row.
            gdSetData("INSERT INTO Image VALUES ('" & grdImg.RowCount & "', '" & SqlText(grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value) & "', '" & ImgToBase & "')")
            gdImg("SELECT * FROM Image ORDER BY Ind DESC")
        End If
    End Sub

    Private Sub btnPicEdit_Click(sender As Object, e As EventArgs) Handles btnPicEdit.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "JPEG Files (*.jpg)|*.jpg|PNG Files (*.png)|*.png|BMP Files (*.bmp)|*.bmp|All files (*.*)|*.*"
        openFileDialog.Title = "Выбор файла изображения"

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Dim upImg As Bitmap = CType(Image.FromFile(openFileDialog.FileName), Bitmap)
            Dim originalAspectRatio As Double = CDbl(upImg.Width) / CDbl(upImg.Height)
            Dim resizedImage As New Bitmap(upImg, 300, CInt(300.0 / originalAspectRatio))

            ImgToBase = ImageToBase64(resizedImage, ImageFormat.Jpeg)
            resizedImage.Dispose()
            upImg.Dispose()
            ' Replaces only the picture of the selected image row, matched by its ind in column 0.
            gdSetData("UPDATE Image SET img = '" & ImgToBase & "' WHERE ind = '" & SqlText(grdImg.Rows(grdImg.CurrentCell.RowIndex).Cells(0).Value) & "'")
            gdImg("SELECT * FROM Image ORDER BY Ind DESC")
        End If
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click

        ' Compares the selected spec row's key (column 3) with the key stored on the selected
        ' image (column 1). On a mismatch Cancel writes nothing, but the spec grid still reloads
        ' below.
        If grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value <> grdImg.Rows(grdImg.CurrentCell.RowIndex).Cells(1).Value Then
            If MsgBox("Значение (" & grdSpec.Rows(grdSpec.CurrentCell.RowIndex).Cells(3).Value & ") и (" & grdImg.Rows(grdImg.CurrentCell.RowIndex).Cells(1).Value & ") не совпадают." & vbNewLine & "Ok продолжить", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Назначение миниатюр") = MsgBoxResult.Ok Then
                ' Sets img on every spec row of the current series, not only the selected row.
                gdSetData("UPDATE spec SET img = '" & SqlText(grdImg.Rows(grdImg.CurrentCell.RowIndex).Cells(0).Value) & "' WHERE Gost = '" & SqlText(cmbSeriya.Text) & "'")
            End If
        Else
            gdSetData("UPDATE spec SET img = '" & SqlText(grdImg.Rows(grdImg.CurrentCell.RowIndex).Cells(0).Value) & "' WHERE Gost = '" & SqlText(cmbSeriya.Text) & "'")
        End If

        gdSpec("SELECT * FROM spec WHERE Gost LIKE '" & SqlText(cmbSeriya.Text) & "'")
    End Sub

    Private Sub chkPicNull_CheckedChanged(sender As Object, e As EventArgs) Handles chkPicNull.CheckedChanged
        If chkPicNull.Checked Then
            ' When checked, the combo lists only series with at least one row whose img is '0'.
            gdSeriya("SELECT DISTINCT Gost, img FROM spec WHERE img = '0' ORDER BY Gost")
        Else
            gdSeriya("SELECT DISTINCT Gost FROM spec ORDER BY Gost")
        End If
        gdSpec("SELECT * FROM spec WHERE Gost LIKE '" & SqlText(cmbSeriya.Text) & "'")
    End Sub

    Private Sub btnSaveSpec_Click(sender As Object, e As EventArgs) Handles btnSaveSpec.Click
        Try
            dbsSpec.EndEdit()
            ' Writes grid edits back with the commands generated by the builder from gdSpec, then
            ' reruns the same SELECT so the grid shows what the database holds.
            daSpec.Update(CType(dbsSpec.DataSource, DataTable))
            gdSpec(daSpec.SelectCommand.CommandText)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
End Namespace
