' Runs the main MDI window's navigation and its per-machine user check. On the first child
' activation it finds the user row whose Id is the hex serial of drive C, creates the row if it is
' absent or stamps today's entry date if not, and then uses the expiry and role columns to show a
' countdown, reveal admin tools or lock navigation. Every later activation loads the recent-files
' list for the active child and records its name in visitForms. Menu items and radio buttons share
' handlers that show or activate a child form, set which file and export commands apply, and store
' the pressed button in ActivRBTN so the next handler can uncheck it.
Namespace WindowsApplication1
Partial Public Class F_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires on every child activation. Vhod guards the user lookup, so that block runs only while
    ''' Vhod is False and then turns itself off.
    ''' </summary>
    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        If Vhod = False Then
            grdUser.DataSource = DataBindingSource
            ' GetDataSpec fills DataBindingSource, which grdUser is bound to here, so each query's
            ' result is read back through grdUser rows.
            GetDataSpec("SELECT * FROM User WHERE Id LIKE '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "'")
            ' Column 9 holds the saved semicolon-separated list of visited forms. It replaces
            ' visitForms only when it already names the browser form.
            Dim activeForms As String = grdUser.Rows(0).Cells(9).Value
            If activeForms.Contains(F_Browser.Name) Then
                visitForms = activeForms
            End If
            Try
                ' A leading digit is overwritten in place. Assigning the string count + "c" to a
                ' Char keeps only its first character, so "3;F_Browser" with one row becomes
                ' "1;F_Browser". Without a leading digit the count is prefixed instead, so
                ' "F_Browser" becomes "1;F_Browser". An empty visitForms throws on index 0, and
                ' the empty Catch leaves it unchanged.
                If Char.IsDigit(visitForms(0)) Then
                    Dim chars() As Char = visitForms.ToCharArray
                    If chars.Length > 0 Then
                        chars(0) = CStr(grdUser.Rows.Count) + "c"
                    End If
                    visitForms = New String(chars)
                Else
                    visitForms = CStr(grdUser.Rows.Count) + ";" + visitForms
                End If

            Catch ex As Exception

            End Try

            ' No row means this machine has no record yet. The insert stores the computer name,
            ' today, the serial, the Windows user name, an expiry three months ahead, placeholder
            ' contact fields, serial-username and the role 'User'. Single quotes in the names are
            ' doubled so they stay inside the SQL literals.
            If grdUser.RowCount = 0 Then
                GetDataSpec("INSERT INTO User VALUES ('', '" & Replace(My.Computer.Name, "'", "''") & "', '" & Format(Now.Date, "yyyy-MM-dd") & "', '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "', '" & Replace(CreateObject("wscript.network").UserName, "'", "''") & "', '" & Format(DateAdd(DateInterval.Month, 3, Now.Date), "yyyy-MM-dd") & "', 'mail','911','ФИО',' " & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "-" & Replace(CreateObject("wscript.network").UserName, "'", "''") & "','User','" & Format(Now.Date, "yyyy-MM-dd") & "')")
                GetDataSpec("SELECT * FROM User WHERE Id LIKE '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "'")
            Else
                ' An existing user only has LastEnter moved to today.
                GetDataSpec("UPDATE User SET LastEnter='" & Format(Now.Date, "yyyy-MM-dd") & "' WHERE Id LIKE '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "'")
            End If
            ' Re-reads the row so the grid holds the current values after either the insert or the
            ' update.
            GetDataSpec("SELECT * FROM User WHERE Id LIKE '" & Hex(CreateObject("Scripting.FileSystemObject").GetDrive("C").SerialNumber) & "'")

            Dim TimeLeft As Integer

            ' Days from today to the expiry date in column 5. An expiry ten days ahead gives 10,
            ' and one two days past gives -2.
            TimeLeft = DateDiff(DateInterval.Day, Now.Date, grdUser.Rows(0).Cells(5).Value)

            lblTime.Text = CreateObject("wscript.network").UserName & " через " & TimeLeft & " дней возможно ограничение функций или полное отключение доступа"
            ' Column 10 is the role, kept in User_Status for use elsewhere and tested below.
            User_Status = grdUser.Rows(0).Cells(10).Value

            If grdUser.Rows(0).Cells(10).Value = "Admin" Then
                tsAdmin.Visible = True
                tsAdminLin.Visible = True
                tsSpecPic.Visible = True
            End If
            ' S_User and Admin never see the countdown. Other roles keep it, and a negative
            ' TimeLeft turns it red, disables activation and navigation, and calls
            ' F_Browser.ErrEnter.
            If grdUser.Rows(0).Cells(10).Value = "S_User" Or grdUser.Rows(0).Cells(10).Value = "Admin" Then
                lblTime.ForeColor = Color.Blue
                lblTime.Visible = False
            Else
                If TimeLeft < 0 Then
                    lblTime.ForeColor = Color.Red
                    cmdActivate.Enabled = False
                    grpNavigate.Enabled = False
                    F_Browser.ErrEnter()
                End If
            End If
            TimeLeft = 0
            ' Set last so the lookup above is skipped on later activations.
            Vhod = True
        End If

        If Not ActiveMdiChild Is Nothing Then
            Try
                ' Fills the recent-file combos with the FilesN rows for the active child's name,
                ' oldest S_Date first. If loading fails, the navigation group and file combo are
                ' hidden.
                OpenDB(DBpath, "Select * From FilesN WHERE F_Name = '" & Replace(ActiveMdiChild.Name, "'", "''") & "' ORDER BY S_Date", cmbResentFile, cmbFile)
            Catch ex As Exception
                grpNavigate.Visible = False
                cmbFile.Visible = False
            End Try
        End If

        If Not ActiveMdiChild Is Nothing Then
            ' Contains is a substring test, so a name already contained in any existing entry is
            ' not appended again. The separator is added only when the list is non-empty, so the
            ' first name has no leading ";".
            If visitForms.Contains(ActiveMdiChild.Name) = False Then
                If Len(visitForms) > 0 Then
                    visitForms = visitForms + ";" + ActiveMdiChild.Name
                Else
                    visitForms = visitForms + ActiveMdiChild.Name
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Every form handler follows this pattern. It clears the previously pressed button, then
    ''' treats an empty Tag on this button as "not open": it attaches the form to this parent,
    ''' titles it from the menu item and shows it. Any other Tag only activates it. ActivRBTN must
    ''' already refer to a button before the first click.
    ''' </summary>
    Private Sub tsmNagruzki_VK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmNagruzki_VK.Click, rbtnVK_Nagruzki.Click
        ActivRBTN.Checked = False
        If rbtnVK_Nagruzki.Tag = "" Then
            With F_VK_Nagruzki
                .MdiParent = Me
                .Text = Me.tsmNagruzki_VK.Text
                .Show()
                .Select()
            End With
        Else
            F_VK_Nagruzki.Activate()
        End If
        ' This form uses open, save, save-as and export, so all four are enabled. Other handlers
        ' disable the ones their form lacks.
        Me.OpenToolStripMenuItem.Enabled = True
        Me.SaveAsToolStripMenuItem.Enabled = True
        Me.SaveToolStripMenuItem.Enabled = True
        Me.tsExport.Enabled = True
        ' Remembered so the next navigation click can uncheck this button.
        ActivRBTN = rbtnVK_Nagruzki
    End Sub

    Private Sub tsmECV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmECV.Click, rbtnNasosECV.Click
        ActivRBTN.Checked = False
        If rbtnNasosECV.Tag = "" Then
            With F_NasosECV
                .MdiParent = Me
                .Text = Me.tsmECV.Text
                .Show()
                .Select()
            End With
        Else
            F_NasosECV.Activate()
        End If
        ' The ECV pump form has no file or export commands, so all four are disabled.
        Me.OpenToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Enabled = False
        Me.tsExport.Enabled = False
        ActivRBTN = rbtnNasosECV
    End Sub

    Private Sub tsmNulevaya_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmNulevaya.Click, rbtnMeteo.Click
        ActivRBTN.Checked = False
        If rbtnMeteo.Tag = "" Then
            With F_Meteo
                .MdiParent = Me
                .Text = Me.tsmNulevaya.Text
                .Show()
                .Select()
            End With
        Else
            F_Meteo.Activate()
        End If
        Me.OpenToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Enabled = False
        Me.tsExport.Enabled = False
        ActivRBTN = rbtnMeteo
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Bytes divided by 1073741824 give gigabytes to three decimals, so 8589934592 bytes shows
        ' as 8.000. The working set is integer-divided by 1024 twice, giving whole megabytes.
        tsRAM.Text = "   " & FormatNumber(My.Computer.Info.AvailablePhysicalMemory / 1073741824, 3, , , ) & "Гб доступно из " & FormatNumber(My.Computer.Info.TotalPhysicalMemory / 1073741824, 3, , , ) & "Гб, я потребляю " & FormatNumber(My.Application.Info.WorkingSet \ 1024 \ 1024, 1, , , ) & "Мб"
    End Sub

    Private Sub tsAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsAdmin.Click
        ' Non-numeric input makes the conversion to Integer fail. Resume Next skips that error, so
        ' Pwd stays 0 and no form opens, but the file commands below are still disabled.
        On Error Resume Next
        Dim Pwd As Integer = InputBox("Пароль администратора.", "Введите пароль")
        ' Only these two fixed values open the user-management form.
        If Pwd = 10041985 Or Pwd = 8031982 Then
            With F_User
                .MdiParent = Me
                .Show()
                .Select()
            End With
        End If
        Me.OpenToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Enabled = False
        Me.tsExport.Enabled = False
    End Sub

    Private Sub tsmSkv_Nasos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmSkv_Nasos.Click, rbtnNasosSKV.Click
        ActivRBTN.Checked = False
        If rbtnNasosSKV.Tag = "" Then
            With F_NasosSKV
                .MdiParent = Me
                .Text = Me.tsmSkv_Nasos.Text
                .Show()
                .Select()
            End With
        Else
            F_NasosSKV.Activate()
        End If
        Me.OpenToolStripMenuItem.Enabled = True
        Me.SaveAsToolStripMenuItem.Enabled = True
        Me.SaveToolStripMenuItem.Enabled = True
        Me.tsExport.Enabled = True
        ActivRBTN = rbtnNasosSKV
    End Sub

    Private Sub tsmRezervuar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmRezervuar.Click, rbtnRezervuar.Click
        ActivRBTN.Checked = False
        If rbtnRezervuar.Tag = "" Then
            With F_Rezervuar
                .MdiParent = Me
                .Text = Me.tsmRezervuar.Text
                .Show()
                .Select()
            End With
        Else
            F_Rezervuar.Activate()
        End If
        Me.OpenToolStripMenuItem.Enabled = True
        Me.SaveAsToolStripMenuItem.Enabled = True
        Me.SaveToolStripMenuItem.Enabled = True
        Me.tsExport.Enabled = True
        ActivRBTN = rbtnRezervuar
    End Sub

    Private Sub mnuNavigate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNavigate.Click
        ' The navigation group's visibility follows the menu item's checked state.
        grpNavigate.Visible = mnuNavigate.Checked
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Click. Unlike the other form handlers, it keeps the browser
    ''' form's own caption.
    ''' </summary>
    Private Sub rbtnBrowser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnBrowser.Click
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
        Me.OpenToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Enabled = False
        Me.tsExport.Enabled = False
        ActivRBTN = rbtnBrowser
    End Sub

    Private Sub rbtnNasosII_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmNasosII.Click, rbtnNasosII.Click
        ActivRBTN.Checked = False
        If rbtnNasosII.Tag = "" Then
            With F_NasosII
                .MdiParent = Me
                .Text = Me.tsmNasosII.Text
                .Show()
                .Select()
            End With
        Else
            F_NasosII.Activate()
        End If
        Me.OpenToolStripMenuItem.Enabled = True
        Me.SaveAsToolStripMenuItem.Enabled = True
        Me.SaveToolStripMenuItem.Enabled = True
        Me.tsExport.Enabled = True
        ActivRBTN = rbtnNasosII
    End Sub

    Private Sub rbtnRIK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnRIK.Click, tsmRIK.Click
        ActivRBTN.Checked = False
        If rbtnRIK.Tag = "" Then
            With F_RIK
                .MdiParent = Me
                .Text = Me.tsmRIK.Text
                .Show()
                .Select()
            End With
        Else
            F_RIK.Activate()
        End If
        Me.OpenToolStripMenuItem.Enabled = True
        ' Only Open applies to this form. Save, save-as and export stay disabled.
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Enabled = False
        Me.tsExport.Enabled = False
        ActivRBTN = rbtnRIK
    End Sub


    Private Sub tsPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPassword.Click
        ' The generated value is shown in the prompt and copied only on OK. Cancel discards it.
        Dim pass As String = GenerateString(8, 10)
        If (MsgBox("Скопировать сгенерированный пароль " & pass & " в буфер обмена?", (MsgBoxStyle.OkCancel), "Скопировать значение") = MsgBoxResult.Ok) Then
            My.Computer.Clipboard.SetText(pass)
        End If
        pass = Nothing
        Me.OpenToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Enabled = False
        Me.tsExport.Enabled = False
    End Sub

    Private Sub tsDate_Patent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDate_Patent.Click
        With F_Date_Patent
            .MdiParent = Me
            .Show()
            .Select()
        End With
        Me.OpenToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Enabled = False
        Me.tsExport.Enabled = False
    End Sub
    Private Sub BF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BF.Click
        Try
            ' Asks before copying because CopyFile is called with overwrite True. Any failure is
            ' reported with the Err number and description.
            If MsgBox("Файл перезапишет существующий:" & vbCrLf & My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\Листы.dwg", vbInformation + vbOKCancel) = MsgBoxResult.Ok Then
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\Data\Листы.dwg", My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Spec\Листы.dwg", True)
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " - Main" & vbCrLf & Err.Description)
        End Try
    End Sub

    Private Sub tsSpecPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSpecPic.Click
        With F_SpecPic
            .MdiParent = Me
            .Show()
            .Select()
        End With
    End Sub

    Private Sub mnuUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUndo.Click

        Try
            ' Routes by caption. The first Case whose form Text equals the active child's Text
            ' wins, and Cases with no body do nothing. With no active child, reading Text throws
            ' and the empty Catch ignores it.
            Select Case ActiveMdiChild.Text
                Case F_Spec.Text
                    F_Spec.Undo_Spec()
                Case F_NVK_Nagruzki.Text
                    F_NVK_Nagruzki.Undo_Spec()
                Case F_VK_Vybor.Text
                Case F_VV_Vybor.Text
                Case F_Meteo.Text
                Case F_Civil_Data.Text
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub mnuRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRedo.Click
        Try
            ' Same routing as undo. Only F_Spec and F_NVK_Nagruzki respond, and F_KNS appears here
            ' but not in undo.
            Select Case ActiveMdiChild.Text
                Case F_Spec.Text
                    F_Spec.Redo_Spec()
                Case F_NVK_Nagruzki.Text
                    F_NVK_Nagruzki.Redo_Spec()
                Case F_VK_Vybor.Text
                Case F_VV_Vybor.Text
                Case F_Meteo.Text
                Case F_Civil_Data.Text
                Case F_KNS.Text

            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsKNS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtnKNS.Click, tsmKNS.Click
        ActivRBTN.Checked = False
        If rbtnKNS.Tag = "" Then
            With F_KNS
                .MdiParent = Me
                .Text = Me.tsmKNS.Text
                .Show()
                .Select()
            End With
        Else
            F_KNS.Activate()
        End If
        Me.OpenToolStripMenuItem.Enabled = False
        Me.SaveAsToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Enabled = False
        ' This form takes part in export only, so Open, Save and Save As stay disabled.
        Me.tsExport.Enabled = True
        ActivRBTN = rbtnKNS
    End Sub


    Private Sub smVKK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smVKK.Click, rbtnVKK.Click
        ' Opens no child form. On Yes it starts the given address with Process.Start. Because
        ' ActivRBTN is not updated, rbtnVKK is unchecked here directly.
        If MsgBox("Это отдельный продукт, хотите ознакомиться?" & vbCrLf _
                          & "Хотите перейти для ознакомления?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Выборка ж/б элементов") = MsgBoxResult.Yes Then

            System.Diagnostics.Process.Start("http://www.vendor.example/page/vkk2.php")
        End If
        rbtnVKK.Checked = False
    End Sub

End Class 'F_Main
End Namespace
