' F_User, F_User_Reg, F_Setting and F_AcadPrint, opened as F_Main's handlers open them.
Public Class UsersTests
    Private Function Child(Of T As Form)(f As T) As T
        f.MdiParent = MainForm() : f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub CreateSheetsMakesLayoutsAndViewportsFromTypedSheets()
        Dim f = Child(Forms.F_AcadPrint)
        Dim log = Path.Combine(Path.GetTempPath(), "SpecPomosch_acad.log")
        Dim start = If(IO.File.Exists(log), IO.File.ReadAllLines(log).Length, 0)
        f.CadOpen("C:\Проект\kns_Листы.dwg")
        Assert.Contains("DWG To PDF.pc3", f.cbPrint.Items.Cast(Of String))
        f.cbFormat.SelectedItem = "ISO_A3_(420.00_x_297.00_MM)"
        f.numScale.Value = 100 : f.txtSrok.Text = "1" : f.txtStolbcov.Text = "2"
        f.Button1.PerformClick()                                  ' two A3 sheets side by side
        Assert.Equal({"0", "42000"}, {CStr(f.grdPrint.Rows(0).Cells(5).Value), CStr(f.grdPrint.Rows(1).Cells(5).Value)})
        f.grdPrint.Rows(1).Cells(15).Value = True                 ' only the second is ticked,
        f.grdPrint.Rows(1).Cells(2).Value = f.rbtnAlb.Text        ' along the paper's width
        f.txtPref.Text = "7" : f.txtSuf.Text = ""
        f.btnCreatLT.PerformClick()
        Dim lines = IO.File.ReadAllLines(log).Skip(start).Where(Function(l) l.Contains("kns_Листы.dwg")).ToList()
        Assert.Equal({
            "Layout kns_Листы.dwg 7Лист-2",
            "ActiveLayout kns_Листы.dwg 7Лист-2",
            "Layout kns_Листы.dwg 7Лист-2 ConfigName " & f.cbPrint.Text,
            "Layout kns_Листы.dwg 7Лист-2 CanonicalMediaName ISO_A3_(420.00_x_297.00_MM)",
            "Layout kns_Листы.dwg 7Лист-2 PlotRotation ac0degrees",
            "Viewport kns_Листы.dwg 7Лист-2 center (210,148.5,0) size 420 297",
            "Viewport kns_Листы.dwg 7Лист-2 center (210,148.5,0) display True",
            "ZoomCenter kns_Листы.dwg 7Лист-2 center (63000,14850,0) height 29700",
            "Viewport kns_Листы.dwg 7Лист-2 center (210,148.5,0) scale 0.01"}, lines.SkipWhile(Function(l) Not l.StartsWith("Layout kns_Листы.dwg 7Лист")))
        f.Close()
    End Sub

    <Fact>
    Public Sub FramesOnThePrintLayerBecomeSheetsWithTheirPaper()
        Dim f = Child(Forms.F_AcadPrint)
        f.CadOpen("C:\Проект\kns_Рамки.dwg")
        ' The drawing holds two frames of block "Рамка" at scale 100, one of them off the print layer.
        Dim doc = CType(GetType(F_AcadPrint).GetField("CadDoc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), AutoCAD.AcadDocument)
        doc.Blocks.Add(New AutoCAD.AcadBlock With {.Name = "Рамка"})
        For Each layer In {"печать", "0"}
            Dim frame As New AutoCAD.AcadBlockReference With {.EffectiveName = "Рамка", .Layer = layer, .XScaleFactor = 100, .InsertionPoint = {1000, 2000, 0}}
            frame.Attributes.Add(New AutoCAD.AcadAttributeReference With {.TagString = "Имя", .TextString = "N1"})
            frame.Attributes.Add(New AutoCAD.AcadAttributeReference With {.TagString = "DATA", .TextString = "A3x42000x29700"})
            doc.ModelSpace.Add(frame)
        Next
        f.btnB_Upd.PerformClick()
        f.cbB_Ramka.SelectedItem = "Рамка"
        Dim row = f.grdPrint.Rows(0)
        Assert.Equal(2, f.grdPrint.RowCount)                      ' one frame and the new-row line
        Assert.Equal({"N1", "A3", "420", "297", "M1:100", "22000", "16850", "ISO_A3_(420.00_x_297.00_MM)"},
                     {row.Cells(0).Value, row.Cells(1).Value, CStr(row.Cells(7).Value), CStr(row.Cells(8).Value), row.Cells(9).Value, CStr(row.Cells(12).Value), CStr(row.Cells(13).Value), row.Cells(3).Value})
        f.Close()
    End Sub

    ' This machine's row, registered by F_Main at the first child window, as a new user's is (the
    ' main window is shown first: showing it the first time replaces the row).
    Private Function MyRow() As DataRow
        MainForm()
        If Sql("SELECT Ind FROM User WHERE Id = @p0", MachineId()).Rows.Count = 0 Then Child(New Form).Close()
        Return Sql("SELECT * FROM User WHERE Id = @p0", MachineId()).Rows(0)
    End Function

    <Fact>
    Public Sub AdminListFiltersExtendsAndDeletesBehindTheAdminStatus()
        Dim mine = MyRow()
        Sql("INSERT INTO User (Name, Time_Reg, Id, Time_Activ, Dostup, Status, LastEnter) VALUES ('old', '2020-01-01', 'TEST-STALE', '2020-03-01', '', 'User', '2020-01-01')")
        Sql("UPDATE User SET Status = 'Admin' WHERE Id = @p0", MachineId())   ' as an administrator sets it
        Try
            Dim f = Child(Forms.F_User)
            Dim rows = Function() f.grdUser.Rows.Cast(Of DataGridViewRow).ToList()
            Assert.Equal(Sql("SELECT COUNT(*) FROM User").Rows(0)(0), CLng(rows().Count))
            f.cmbMain.SelectedItem = "Status"
            Assert.True(f.btnStatus.Enabled)
            f.btnUniq.PerformClick()
            f.cmbSort.SelectedIndex = f.cmbSort.FindStringExact("Admin")
            f.btnSort.PerformClick()
            Assert.All(rows(), Sub(r) Assert.Equal("Admin", r.Cells(10).Value))
            ' One row, two months more.
            f.grdUser.CurrentCell = rows().Single(Function(r) r.Cells(3).Value = MachineId()).Cells(1)
            f.numMonth.Value = 2 : f.btnMonth.PerformClick()
            Assert.Equal(DateAdd(DateInterval.Month, 2, CDate(mine("Time_Activ"))), CDate(Sql("SELECT Time_Activ FROM User WHERE Id = @p0", MachineId()).Rows(0)(0)))
            ' A row not entered for over a year shows pink and can be deleted.
            f.btnUpdate.PerformClick()
            Dim stale = rows().Single(Function(r) r.Cells(3).Value = "TEST-STALE")
            Dim shown = stale.Cells(1).FormattedValue
            Assert.Equal(Color.LightPink, stale.DefaultCellStyle.BackColor)
            f.grdUser.CurrentCell = stale.Cells(1)
            f.Button1.PerformClick()
            Assert.Equal(0, Sql("SELECT * FROM User WHERE Id = 'TEST-STALE'").Rows.Count)
            Assert.DoesNotContain(rows(), Function(r) r.Cells(3).Value = "TEST-STALE")
            f.Close()
        Finally
            Sql("DELETE FROM User WHERE Id = 'TEST-STALE'")
            Sql("UPDATE User SET Status = @p1, Time_Activ = @p2 WHERE Id = @p0", MachineId(), mine("Status"), mine("Time_Activ"))
        End Try
    End Sub

    <Fact>
    Public Sub UserFormShowsThisMachinesOwnRow()
        Dim mine = MyRow()
        Dim f = Child(Forms.F_User_Reg)
        Assert.Equal({CStr(mine("Ind")), mine("Full_Name"), mine("Phone"), mine("Email"), mine("Status")},
                     {f.lnkInd.Text, f.lnkR_User.Text, f.lnkPhone.Text, f.lnkMail.Text, f.lnkStatus.Text})
        Assert.Equal(mine("Time_Activ"), CDate(f.lnkEnd.Text))   ' Mono's binding skips "dd MMMM yyyy"
        f.Close()
    End Sub

    <Fact>
    Public Sub SettingsOkAppliesTheFontToTheMainWindowAndKeepsIt()
        Dim main = MainForm(), settings = Global.My.MySettings.Default
        Dim oldFont = main.Font, oldName = settings.fontName, oldSize = settings.fontSize
        Dim f = Forms.F_Setting                                   ' F_Main shows it as a dialog
        f.Show() : Application.DoEvents()
        Try
            f.cmbFont.SelectedIndex = f.cmbFont.Items.Count - 1 : f.numFont.Value = 11
            Dim name = f.cmbFont.Text
            Assert.Equal(name, f.Font.Name)                       ' the preview follows the choice
            f.btnOk.PerformClick()
            Assert.Equal({name, "11"}, {main.Font.Name, CStr(main.Font.Size)})
            Assert.Equal(name, main.MenuStrip.Font.Name)
            Assert.Equal(DialogResult.OK, f.DialogResult)
            ' Saved at exit (SaveMySettingsOnExit); no Save here: Mono would write every untouched
            ' setting of the test host empty, the connection string too.
            Assert.Equal({name, "11"}, {settings.fontName, CStr(settings.fontSize)})
        Finally
            settings.fontName = oldName : settings.fontSize = oldSize
            main.Font = oldFont : main.MenuStrip.Font = oldFont
        End Try
    End Sub

    ' A row colour picked in the dialog goes, on OK, to the setting that the grids read; a colour
    ' not picked, and the background, keep their settings.
    <Fact>
    Public Sub SettingsOkStoresThePickedRowColours()
        Dim main = MainForm(), settings = Global.My.MySettings.Default
        Dim oldFont = main.Font, oldName = settings.fontName, oldEnd = settings.colorStrEnd, oldEdit = settings.colorStrEdit, oldFon = settings.colorFon
        settings.colorFon = Color.Green
        Dim f = Forms.F_Setting
        f.Show() : Application.DoEvents()
        Try
            f.dlgColor.Color = Color.Red
            Answer(DialogResult.OK)
            f.btnStrEnd.PerformClick()
            f.btnOk.PerformClick()
            Assert.Equal(Color.Red.ToArgb(), settings.colorStrEnd.ToArgb())
            Assert.Equal(oldEdit, settings.colorStrEdit)
            Assert.Equal(Color.Green, settings.colorFon)
        Finally
            settings.fontName = oldName : settings.colorStrEnd = oldEnd : settings.colorFon = oldFon
            main.Font = oldFont : main.MenuStrip.Font = oldFont
        End Try
    End Sub
End Class
