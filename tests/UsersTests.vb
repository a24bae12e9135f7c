Imports WindowsApplication1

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
End Class
