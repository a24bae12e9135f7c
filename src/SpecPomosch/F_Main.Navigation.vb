' Runs the main MDI window: it opens and switches child forms from navigation buttons and menu
' items, and on the first child activation registers or refreshes this machine's row in a MySQL
' User table. GetDataSpec runs every SQL statement and rebinds grdUser, whose first row then
' supplies the remaining days, a stored list of visited forms and the user status. Those values
' decide which tools are enabled and how F_Browser loads. The shared string visitForms collects
' the names of child forms activated during the session and is written back to the User row when
' the window closes. Each navigation handler unchecks the button in ActivRBTN, shows or activates
' its form, sets the open, save and export items, then stores its own button in ActivRBTN.
Imports MySql.Data.MySqlClient
Namespace SpecPomosch
Partial Public Class F_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every MDI child activation. The Vhod block does the database work, and the two
    ''' blocks after it refresh the recent-files menu and the visited-forms list for whichever child
    ''' is active.
    ''' </summary>
    Private Sub frmMain_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
        'Имя пользователя 
        If Vhod = False Then
            grdUser.DataSource = DataBindingSource

            ' The row is keyed by the hexadecimal serial number of drive C, so the same machine
            ' finds the same row on each start; the result reaches grdUser through GetDataSpec.
            GetDataSpec("SELECT * FROM User WHERE Id LIKE '" + Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) + "'")
            Try
                ' visitForms is empty until a stored list is adopted further down, so indexing
                ' it throws here and the empty Catch skips the row-count prefix.
                If Char.IsDigit(visitForms(0)) Then
                    ' Первый символ — цифра
                    Dim chars() As Char = visitForms.ToCharArray()
                    If chars.Length > 0 Then
                        ' CChar keeps only the first character of its string, so a count of 12
                        ' gives "12c" and writes just '1' over the leading character.
                        chars(0) = CChar(CStr(grdUser.Rows.Count) + "c")
                    End If
                    visitForms = New String(chars)
                Else
                    ' Without a leading digit the count and a semicolon are prefixed, so 1 row and
                    ' "F_Spec" give "1;F_Spec".
                    visitForms = CStr(grdUser.Rows.Count) + ";" + visitForms
                End If
            Catch ex As Exception

            End Try
            ' No row means the machine is new: it is inserted with today's date and an expiry two
            ' months ahead, then selected again. Otherwise only the last-entry date is updated.
            If grdUser.RowCount = 0 Then
                ' The twelve values go in column order. The sixth is the date read back below as
                ' the expiry, and the eleventh is the status 'User'. Quotes in the computer and
                ' user names are doubled so they stay inside the SQL literals.
                GetDataSpec("INSERT INTO User VALUES ('', '" + Replace(My.Computer.Name, "'", "''") + "', '" + Format(Now.Date, "yyyy-MM-dd") + "', '" + Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) + "', '" & Replace(CreateObject("wscript.network").UserName, "'", "''") & "', '" & Format(DateAdd(DateInterval.Month, 2, Now.Date), "yyyy-MM-dd") & "', 'mail','911','ФИО',' " & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "-" & Replace(CreateObject("wscript.network").UserName, "'", "''") & "','User','" & Format(Now.Date, "yyyy-MM-dd") & "')")
                GetDataSpec("SELECT * FROM User WHERE Id LIKE '" + Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) + "'")
            Else
                GetDataSpec("UPDATE User SET LastEnter='" + Format(Now.Date, "yyyy-MM-dd") + "' WHERE Id LIKE '" + Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) + "'")
            End If

            'Доступность до основных форм
            GetDataSpec("SELECT * FROM User WHERE Id LIKE '" + Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) + "'")

            ' Days from today to the date in the sixth column. A row inserted today with today
            ' plus two months gives about 60, and a date already passed gives a negative number.
            Dim Dni As Integer = DateDiff(DateInterval.Day, Now.Date, grdUser.Rows(0).Cells(5).Value)
            lblTime.Text = CreateObject("wscript.network").UserName & " через " & Dni & " дней возможно ограничение функций или полное отключение доступа"
            ' The tenth column replaces visitForms only when it contains F_Browser's name;
            ' otherwise the list collected so far is kept.
            Dim as1 As String = grdUser.Rows(0).Cells(9).Value
            If as1.Contains(F_Browser.Name) Then
                visitForms = as1
            End If
            ' The eleventh column is the status, and a new row carries 'User'. Only 'Admin'
            ' reveals the three extra menu items.
            User_Status = grdUser.Rows(0).Cells(10).Value
            If grdUser.Rows(0).Cells(10).Value = "Admin" Then
                tsAdmin.Visible = True
                tsAdminLin.Visible = True
                tsSpecPic.Visible = True
            End If

            ' S_User and Admin skip the countdown and get NormalLoadAsync. Every other status
            ' loads F_Browser through ErrLoadAsync, and once Dni is negative the activation button
            ' and navigation panel are also disabled.
            If grdUser.Rows(0).Cells(10).Value = "S_User" Or grdUser.Rows(0).Cells(10).Value = "Admin" Then
                lblTime.ForeColor = Color.Blue
                lblTime.Visible = False
                F_Browser.NormalLoadAsync()
            Else
                If Dni < 0 Then
                    lblTime.ForeColor = Color.Red
                    cmdActivate.Enabled = False
                    grpNavigate.Enabled = False
                End If
                F_Browser.ErrLoadAsync()
            End If
            Dni = Nothing
            ' Setting Vhod closes the block, so later activations skip the database work.
            Vhod = True
        End If

        ' mnuOpen's drop-down is emptied and then refilled by the active form's LoadRecentFiles,
        ' matched by Name. Forms outside the three cases leave it empty, and any exception from
        ' loading is discarded.
        If Me.ActiveMdiChild IsNot Nothing Then
            mnuOpen.DropDownItems.Clear()
            Try

                Select Case Me.ActiveMdiChild.Name
                    Case F_Spec.Name
                        Call F_Spec.LoadRecentFiles()
                    Case F_KNS.Name
                        Call F_KNS.LoadRecentFiles()
                    Case F_VK_Nagruzki.Name
                        Call F_VK_Nagruzki.LoadRecentFiles()
                End Select

            Catch ex As Exception

            End Try
        End If

        ' Each newly activated child's Name is appended with a semicolon separator, unless
        ' visitForms already contains it. The first entry gets no leading separator.
        If Me.ActiveMdiChild IsNot Nothing Then
            If visitForms.Contains(Me.ActiveMdiChild.Name) = False Then
                If Len(visitForms) > 0 Then
                    visitForms += ";" + Me.ActiveMdiChild.Name
                Else
                    visitForms += Me.ActiveMdiChild.Name
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Serves both the side button and the menu item. An empty Tag on the button takes the path
    ''' that parents the form to this window, titles it from the menu item and shows it; any other
    ''' Tag only activates it. Unchecking the previous ActivRBTN first and storing this button last
    ''' keeps one button checked, and the other navigation handlers follow the same order.
    ''' </summary>
    Private Sub tsmNagruzki_VK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnVK_Nagruzki.Click, tsmNagruzki_VK.Click
        ActivRBTN.Checked = False

        If rbtnVK_Nagruzki.Tag = "" Then
            With F_VK_Nagruzki
                .MdiParent = Me
                .Text = tsmNagruzki_VK.Text
                .Show()
                .Select()
            End With
        Else
            F_VK_Nagruzki.Activate()
        End If
        ' All four file items are enabled while this form is chosen.
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = True
        ActivRBTN = rbtnVK_Nagruzki
    End Sub


    Private Sub tsmECV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnNasosECV.Click, tsmECV.Click
        ActivRBTN.Checked = False

        If rbtnNasosECV.Tag = "" Then
            With F_NasosECV
                .MdiParent = Me
                .Text = tsmECV.Text
                .Show()
                .Select()
            End With
        Else
            F_NasosECV.Activate()
        End If
        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnNasosECV
    End Sub


    Private Sub tsmNulevaya_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnMeteo.Click, tsmNulevaya.Click
        ActivRBTN.Checked = False

        If rbtnMeteo.Tag = "" Then
            With F_Meteo
                .MdiParent = Me
                .Text = tsmNulevaya.Text
                .Show()
                .Select()
            End With
        Else
            F_Meteo.Activate()
        End If
        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnMeteo
    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Byte counts divided by 1073741824 (1024 cubed) give gigabytes with three decimals, so
        ' 8589934592 bytes shows 8.000. The working set uses integer division twice, so 157286400
        ' bytes shows 150.0 megabytes.
        tsRAM.Text = "   " + FormatNumber(My.Computer.Info.AvailablePhysicalMemory / 1073741824, 3) + "Гб доступно из " + FormatNumber(My.Computer.Info.TotalPhysicalMemory / 1073741824, 3) + "Гб, я потребляю " + FormatNumber(My.Application.Info.WorkingSet \ 1024 \ 1024, 1) + "Мб"
    End Sub


    Private Sub tsAdmin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsAdmin.Click
        ' With On Error Resume Next, a cancelled or non-numeric entry makes CInt fail and
        ' execution continues with pas still 0, so the form stays closed.
        On Error Resume Next
        Dim pas As Integer
        pas = CInt(InputBox("Пароль администратора.", "Введите пароль"))
        ' F_User opens only when the entry equals one of the two fixed numbers.
        If pas = 10041985 Or pas = 8031982 Then
            With F_User
                .MdiParent = Me
                .Show()
                .Select()
            End With
        End If

        ' The file items are disabled whether or not the entry matched.
        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
    End Sub


    Private Sub tsmSkv_Nasos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnNasosSKV.Click, tsmSkv_Nasos.Click
        ActivRBTN.Checked = False

        If rbtnNasosSKV.Tag = "" Then
            With F_NasosSKV
                .MdiParent = Me
                .Text = tsmSkv_Nasos.Text
                .Show()
                .Select()
            End With
        Else
            F_NasosSKV.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = True
        ActivRBTN = rbtnNasosSKV
    End Sub


    Private Sub tsmRezervuar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnRezervuar.Click, tsmRezervuar.Click
        ActivRBTN.Checked = False

        If rbtnRezervuar.Tag = "" Then
            With F_Rezervuar
                .MdiParent = Me
                .Text = tsmRezervuar.Text
                .Show()
                .Select()
            End With
        Else
            F_Rezervuar.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = True
        ActivRBTN = rbtnRezervuar
    End Sub


    Private Sub mnuNavigate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNavigate.Click
        grpNavigate.Visible = mnuNavigate.Checked
    End Sub


    Private Sub F_Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The font chosen in F_Setting, as its OK applies it.
        Font = New Font(My.Settings.fontName, Convert.ToSingle(My.Settings.fontSize), Drawing.FontStyle.Regular, GraphicsUnit.Point, CType(204, Byte))
        MenuStrip.Font = Font
        ' ActivRBTN must be set before the call below, because every navigation handler begins by
        ' unchecking ActivRBTN.
        ActivRBTN = rbtnBrowser
        rbtnBrowser_CheckedChanged(rbtnBrowser, e)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolsStripMenuItem.Click
        Close()
    End Sub

    Private Sub rbtnVKK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnVKK.Click
        If MsgBox("Это отдельный продукт, хотите ознакомиться?" & vbCrLf _
                          & "Хотите перейти для ознакомления?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Выборка ж/б элементов") = MsgBoxResult.Yes Then

            System.Diagnostics.Process.Start("http://www.vendor.example/page/vkk2.php")
        End If
        ' The button is unchecked after the prompt whatever the answer, and ActivRBTN keeps
        ' pointing at the previous button.
        rbtnVKK.Checked = False
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseAllToolStripMenuItem.Click
        For Each ChildForm As Form In MdiChildren
            ' Each child gets its own Close, so a child's FormClosing handler can still cancel its
            ' own closing.
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Runs any statement, not only SELECT. Fill executes it and loads whatever result set comes
    ''' back into a new table, which replaces DataBindingSource's list. Only MySqlException is
    ''' caught and shown; other exceptions reach the caller.
    ''' </summary>
    Private Sub GetDataSpec(ByVal selectCommand As String)
        Try
            DataAdapter = New MySqlDataAdapter(selectCommand, connString)
            Dim TableUpdate As New DataTable
            TableUpdate.Locale = System.Globalization.CultureInfo.InvariantCulture
            DataAdapter.Fill(TableUpdate)
            DataBindingSource.DataSource = TableUpdate
            ' Mono shows no rows in a grid bound before its BindingSource had a list: bind again.
            grdUser.DataSource = Nothing
            grdUser.DataSource = DataBindingSource
        Catch ex As MySqlException
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles rbtnBrowser.Click and is also called directly from F_Main_Load. Unlike the other
    ''' forms, F_Browser is not retitled.
    ''' </summary>
    Private Sub rbtnBrowser_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnBrowser.Click
        ActivRBTN.Checked = False

        If rbtnBrowser.Tag = "" Then
            With F_Browser
                .MdiParent = Me
                .Show()
                .Select()
            End With
        Else
            F_Browser.Activate()
        End If
        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnBrowser
    End Sub


    Private Sub rbtnNasosII_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnNasosII.Click, tsmNasosII.Click
        ActivRBTN.Checked = False

        If rbtnNasosII.Tag = "" Then
            With F_NasosII
                .MdiParent = Me
                .Text = tsmNasosII.Text
                .Show()
                .Select()
            End With
        Else
            F_NasosII.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = True
        ActivRBTN = rbtnNasosII
    End Sub


    Private Sub rbtnRIK_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnRIK.Click, tsmRIK.Click
        ActivRBTN.Checked = False
        If rbtnRIK.Tag = "" Then
            With F_RIK
                .MdiParent = Me
                .Text = tsmRIK.Text
                .Show()
                .Select()
            End With
        Else
            F_RIK.Activate()
        End If

        mnuOpen.Enabled = True
        ' Only Open stays enabled for F_RIK.
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnRIK
    End Sub



    Private Sub tsPassword_Click(sender As Object, e As EventArgs) Handles tsPassword.Click
        Dim n0 As String
        n0 = GenerateString(8, 10)
        ' The generated string is shown in the prompt and copied to the clipboard only on OK.
        If MsgBox("Скопировать сгенерированный пароль " + n0 + " в буфер обмена?", MsgBoxStyle.OkCancel, "Скопировать значение") = MsgBoxResult.Ok Then
            My.Computer.Clipboard.SetText(n0)
        End If
        n0 = Nothing

        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
    End Sub


    Private Sub tsDate_Patent_Click(sender As Object, e As EventArgs) Handles tsDate_Patent.Click
        ' F_Date_Patent is shown without a Tag check, as are F_SpecPic and F_User_Reg below, so
        ' each click repeats the parent, show and select steps.
        With F_Date_Patent
            .MdiParent = Me
            .Show()
            .Select()
        End With

        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
    End Sub


    Private Sub BF_Click(sender As Object, e As EventArgs) Handles BF.Click
        Try
            ' Cancel leaves the existing drawing untouched. OK overwrites it with the copy from
            ' the application's Data folder.
            If MsgBox("Файл перезапишет существующий:" & vbCrLf & My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Spec\Листы.dwg", vbOKCancel + vbInformation) = MsgBoxResult.Cancel Then Exit Sub
            My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath + "\Data\Листы.dwg", My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Spec\Листы.dwg", True)
        Catch ex As Exception
            ' Err.Number and Err.Description are filled from the caught exception, so the message
            ' shows its code and text.
            MsgBox(Err.Number & " - Main" & vbCrLf & Err.Description)
        End Try
    End Sub


    Private Sub tsSpecPic_Click(sender As Object, e As EventArgs) Handles tsSpecPic.Click
        With F_SpecPic
            .MdiParent = Me
            .Show()
            .Select()
        End With
    End Sub


    Private Sub mnuUndo_Click(sender As Object, e As EventArgs) Handles mnuUndo.Click
        Try
            ' The active child is matched by Text, not Name, so this depends on the titles set
            ' when the forms were opened. With no active child the property access throws, and the
            ' empty Catch makes the click do nothing.
            Select Case Me.ActiveMdiChild.Text
                Case F_Spec.Text
                    F_Spec.Undo_Spec()
                Case F_NVK_Nagruzki.Text
                    F_NVK_Nagruzki.Undo_Spec()
            End Select
        Catch ex As Exception

        End Try
    End Sub


    Private Sub mnuRedo_Click(sender As Object, e As EventArgs) Handles mnuRedo.Click
        Try
            ' Redo is routed the same way as undo above.
            Select Case Me.ActiveMdiChild.Text
                Case F_Spec.Text
                    F_Spec.Redo_Spec()
                Case F_NVK_Nagruzki.Text
                    F_NVK_Nagruzki.Redo_Spec()
            End Select
        Catch ex As Exception

        End Try
    End Sub


    Private Sub tsKNS_Click(sender As Object, e As EventArgs) Handles rbtnKNS.Click, tsmKNS.Click
        ActivRBTN.Checked = False
        If rbtnKNS.Tag = "" Then
            With F_KNS
                .MdiParent = Me
                .Text = tsmKNS.Text
                .Show()
                .Select()
            End With
        Else
            F_KNS.Activate()
        End If

        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = True
        ActivRBTN = rbtnKNS
    End Sub


    Private Sub ПроверкаDataДрайверовToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПроверкаDataДрайверовToolStripMenuItem.Click
        ' The list returned by DataDrivers is shown in full. A second message appears when it
        ' lacks the ACE.OLEDB.12.0 provider name.
        Dim DD As String = DataDrivers()
        MsgBox(DD)
        If DD.Contains("ACE.OLEDB.12.0") = False Then
            MsgBox("Для полноценной работы необходимо скачать драйвер AccessDatabaseEngine")
        End If

    End Sub


    Private Sub F_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a non-empty list is written, with quotes doubled, into the row for this drive
        ' serial. A database error is reported by GetDataSpec itself, so the window still closes.
        If Len(visitForms) > 0 Then
            Try
                GetDataSpec("UPDATE User SET Dostup='" + Replace(visitForms, "'", "''") + "' WHERE Id LIKE '" + Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) + "'")
            Catch ex As Exception
            End Try
        End If
    End Sub


    Private Sub УклонПромилиВГрадусыToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles УклонПромилиВГрадусыToolStripMenuItem.Click
        Dim A0 As String = InputBox("Введите уклон в промилях", "")
        ' Zero, negative and non-numeric entries produce no message.
        If IsNumeric(A0) Then
            If CDbl(A0) > 0 Then
                If mnuPromile.Checked = True Then
                    ' With mnuPromile checked the input is per mille: 20 gives atan(0.02) =
                    ' 0.0199973 rad, and times 180/pi that is 1.146 degrees.
                    MsgBox("Уклон " + A0 + Chr(137) + " соответсвует " + FormatNumber(Math.Atan(CDbl(A0) / 1000) * 180 / 3.141592653589793, 3) + Chr(176))
                Else
                    ' Unchecked, the input is used directly as the ratio, so 1 gives atan(1) =
                    ' 45.000 degrees.
                    MsgBox("Уклон " + A0 + Chr(137) + " соответсвует " + FormatNumber(Math.Atan(CDbl(A0)) * 180 / 3.141592653589793, 3) + Chr(176))
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' F_Spec is also one of the forms whose recent files, undo and redo are routed from this
    ''' window.
    ''' </summary>
    Private Sub tsmSpec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnSpec.Click, tsmSpec.Click
        ActivRBTN.Checked = False

        If rbtnSpec.Tag = "" Then
            With F_Spec
                .MdiParent = Me
                .Text = tsmSpec.Text
                .Show()
                .Select()
            End With
        Else
            F_Spec.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = True
        ActivRBTN = rbtnSpec
    End Sub


    Private Sub tsmVyborka_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnVyborka.Click, tsmVyborka.Click
        ActivRBTN.Checked = False

        If rbtnVyborka.Tag = "" Then
            With F_Vyborka
                .MdiParent = Me
                .Text = tsmVyborka.Text
                .Show()
                .Select()
            End With
        Else
            F_Vyborka.Activate()
        End If
        mnuOpen.Enabled = True
        ' Open and Save stay enabled for F_Vyborka; Save As and Export do not.
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = False
        ActivRBTN = rbtnVyborka
    End Sub


    Private Sub tsmHlor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnHlor.Click, tsmHlor.Click
        ActivRBTN.Checked = False

        If rbtnHlor.Tag = "" Then
            With F_Hlor
                .MdiParent = Me
                .Text = tsmHlor.Text
                .Show()
                .Select()
            End With
        Else
            F_Hlor.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = False
        ActivRBTN = rbtnHlor
    End Sub


    Private Sub tsmLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnLine.Click, tsmLine.Click
        ActivRBTN.Checked = False

        If rbtnLine.Tag = "" Then
            With F_Line
                .MdiParent = Me
                .Text = tsmLine.Text
                .Show()
                .Select()
            End With
        Else
            F_Line.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = False
        ActivRBTN = rbtnLine
    End Sub


    ''' <summary>
    ''' F_NVK_Nagruzki gets its title from tsmBalance, and that title is what mnuUndo and mnuRedo
    ''' match against.
    ''' </summary>
    Private Sub tsmBalance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnNVK_Nagruzki.Click, tsmBalance.Click
        ActivRBTN.Checked = False

        If rbtnNVK_Nagruzki.Tag = "" Then
            With F_NVK_Nagruzki
                .MdiParent = Me
                .Text = tsmBalance.Text
                .Show()
                .Select()
            End With
        Else
            F_NVK_Nagruzki.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = False
        ActivRBTN = rbtnNVK_Nagruzki
    End Sub


    Private Sub tsmSbornik_39_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnSbornik_39.Click, tsmSbornik_39.Click
        ActivRBTN.Checked = False

        If rbtnSbornik_39.Tag = "" Then
            With F_Sbornik
                .MdiParent = Me
                .Text = tsmSbornik_39.Text
                .Show()
                .Select()
            End With
        Else
            F_Sbornik.Activate()
        End If
        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnSbornik_39
    End Sub


    Private Sub tsmEnergoID_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnEnergoID.Click, tsmEnergoID.Click
        ActivRBTN.Checked = False

        If rbtnEnergoID.Tag = "" Then
            With F_Liven
                .MdiParent = Me
                .Text = tsmEnergoID.Text
                .Show()
                .Select()
            End With
        Else
            F_Liven.Activate()
        End If
        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnEnergoID
    End Sub


    Private Sub tsmLukin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnGidr.Click, tsmLukin.Click
        ActivRBTN.Checked = False

        If rbtnGidr.Tag = "" Then
            With F_Welmevel
                .MdiParent = Me
                .Text = tsmLukin.Text
                .Show()
                .Select()
            End With
        Else
            F_Welmevel.Activate()
        End If
        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnGidr
    End Sub


    ''' <summary>
    ''' rbtnCivil_Data and mnuGidra both open F_Civil_Data, and only Open stays enabled, as for
    ''' F_AcadPrint below.
    ''' </summary>
    Private Sub mnuGidra_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnCivil_Data.Click, mnuGidra.Click
        ActivRBTN.Checked = False

        If rbtnCivil_Data.Tag = "" Then
            With F_Civil_Data
                .MdiParent = Me
                .Text = mnuGidra.Text
                .Show()
                .Select()
            End With
        Else
            F_Civil_Data.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnCivil_Data
    End Sub


    Private Sub mnuAcadLst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnAcadLst.Click, mnuAcadLst.Click
        ActivRBTN.Checked = False

        If rbtnAcadLst.Tag = "" Then
            With F_AcadPrint
                .MdiParent = Me
                .Text = mnuAcadLst.Text
                .Show()
                .Select()
            End With
        Else
            F_AcadPrint.Activate()
        End If
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
        ActivRBTN = rbtnAcadLst
    End Sub


    Private Sub tsmLitra_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmLitra.Click
        ActivRBTN.Checked = False
        ' The program has no button for F_Litra: its Activated keeps the form's name in this item's Tag.

        If tsmLitra.Tag = "" Then
            With F_Litra
                .MdiParent = Me
                .Text = tsmLitra.Text
                .Show()
                .Select()
            End With
        Else
            F_Litra.Activate()
        End If
        ' Unlike the other navigation handlers, this one leaves ActivRBTN unchanged, so it still
        ' names the button just unchecked.
        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
    End Sub


    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        ' ShowDialog blocks this window until the settings dialog closes. The font it chooses is
        ' read in F_Main_Load.
        F_Setting.ShowDialog()
    End Sub


    Private Sub IndexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndexToolStripMenuItem.Click
        With F_User_Reg
            .MdiParent = Me
            .Show()
            .Select()
        End With

        mnuOpen.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        tsExport.Enabled = False
    End Sub


    Private Sub Spec_3_Click(sender As Object, e As EventArgs) Handles Spec_3.Click, VK.Click, VV.Click
        ' Each item writes its template into the Spec folder under My Documents, made when missing.
        Try
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Spec")
            ' The sender's identity picks which of the three embedded resources is written, and
            ' append False replaces any earlier copy.
            If sender Is Spec_3 Then My.Computer.FileSystem.WriteAllBytes(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Spec\Spec_Table.xlsx", My.Resources.Spec_Table, False)
            If sender Is VK Then My.Computer.FileSystem.WriteAllBytes(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Spec\VK_Table.xlsx", My.Resources.VK_Table, False)
            If sender Is VV Then My.Computer.FileSystem.WriteAllBytes(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Spec\VV_Table.xlsx", My.Resources.VV_Table, False)
        Catch ex As Exception
            MsgBox(Err.Number & " - Main" & vbCrLf & Err.Description)
        End Try
    End Sub

End Class
End Namespace
