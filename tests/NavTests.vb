' F_Main's navigation and file commands, driven as a user clicks them.
Public Class NavTests
    Private Shared Function Item(name As String) As Object
        ' The controls are Friend WithEvents properties, out of late binding's reach.
        Return GetType(SpecPomosch.F_Main).GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(MainForm())
    End Function

    Private Shared Sub Click(name As String)
        Item(name).PerformClick()
        Application.DoEvents()
    End Sub

    ' The radio button opens its form as an MDI child captioned with the menu item's text and sets
    ' the file commands; after another child was activated, the menu item brings the form back.
    <Theory>
    <InlineData("rbtnSpec", "tsmSpec", "F_Spec", True, True, True)>
    <InlineData("rbtnHlor", "tsmHlor", "F_Hlor", True, True, False)>
    <InlineData("rbtnVyborka", "tsmVyborka", "F_Vyborka", True, True, False, False)>
    <InlineData("rbtnEnergoID", "tsmEnergoID", "F_Liven", False, False, False)>
    <InlineData("rbtnCivil_Data", "mnuGidra", "F_Civil_Data", True, False, False)>
    <InlineData("rbtnAcadLst", "mnuAcadLst", "F_AcadPrint", True, False, False)>
    <InlineData("rbtnDST", "РедакторПодшивокВЫЕToolStripMenuItem", "F_DST", True, True, True)>
    Public Sub ButtonAndMenuItemOpenTheirForm(button As String, menuItem As String, form As String, open As Boolean, save As Boolean, export As Boolean, Optional saveAs As Boolean? = Nothing)
        Dim main = MainForm()
        Click(button)
        Dim frm As Form = CallByName(Forms, form, CallType.Get)
        Assert.Same(main, frm.MdiParent)
        Assert.True(frm.Visible)
        Assert.StartsWith(Item(menuItem).Text, frm.Text)
        Assert.Equal({open, save, If(saveAs, save), export}, {main.mnuOpen.Enabled, main.SaveToolStripMenuItem.Enabled, main.SaveAsToolStripMenuItem.Enabled, main.tsExport.Enabled})
        Click("rbtnBrowser")
        Assert.NotSame(frm, main.ActiveMdiChild)
        Click(menuItem)
        Assert.Same(frm, main.ActiveMdiChild)
        frm.Close()
    End Sub

    ' Service and help items that open a plain MDI child, titled by the item where the handler says so.
    <Theory>
    <InlineData("tsDate_Patent", "F_Date_Patent")>
    <InlineData("IndexToolStripMenuItem", "F_User_Reg")>
    <InlineData("ПодборШвеллераToolStripMenuItem", "F_Shveler")>
    Public Sub ServiceItemOpensItsForm(menuItem As String, form As String)
        Dim main = MainForm()
        Click(menuItem)
        Dim frm As Form = CallByName(Forms, form, CallType.Get)
        Assert.Same(main, frm.MdiParent)
        Assert.Same(frm, main.ActiveMdiChild)
        If form = "F_Shveler" Then Assert.Equal(Item(menuItem).Text, frm.Text)
        frm.Close()
    End Sub

    ' F_Litra has no button: its menu item holds the Tag, which closing the form clears.
    <Fact>
    Public Sub LitraOpensFromItsMenuItem()
        Dim main = MainForm()
        Click("tsmLitra")
        Dim frm = Forms.F_Litra
        Assert.Same(main, frm.MdiParent)
        Assert.Equal(main.tsmLitra.Text, frm.Text)
        Assert.Equal(frm.Name, main.tsmLitra.Tag)
        frm.Close()
        Application.DoEvents()
        Assert.Equal("", main.tsmLitra.Tag)
        Assert.False(main.tsmLitra.Checked)
    End Sub

    ' Save acts on the active child: the same command writes F_DST's file while F_DST is active
    ' and F_Hlor's file while F_Hlor is active.
    <Fact>
    Public Sub SaveActsOnTheActiveForm()
        Dim hlorFile = IO.Path.GetTempFileName(), dstFile = IO.Path.GetTempFileName()
        IO.File.Delete(hlorFile) : IO.File.Delete(dstFile)
        Click("rbtnHlor")
        Forms.F_Hlor.grdData.Columns.Add("v", "Вариант 1")
        Forms.F_Hlor.FileName = hlorFile
        Click("rbtnDST")
        Forms.F_DST.FileName = dstFile
        Click("SaveToolStripMenuItem")
        Assert.True(IO.File.Exists(dstFile))
        Assert.False(IO.File.Exists(hlorFile))
        Click("tsmHlor")
        Click("SaveToolStripMenuItem")
        Assert.True(IO.File.Exists(hlorFile))
        Forms.F_Hlor.Close() : Forms.F_DST.Close()
    End Sub

    ' The Извлечь items write their templates into the Spec folder under My Documents (shared with
    ' other runs, so only these files are removed first).
    <Fact>
    Public Sub ExtractItemsWriteTemplates()
        Dim files = {"Spec_Table.xlsx", "VK_Table.xlsx", "VV_Table.xlsx"}.Select(Function(f) My.Computer.FileSystem.SpecialDirectories.MyDocuments & "/Spec/" & f).ToArray()
        For Each f In files.Where(AddressOf IO.File.Exists)
            IO.File.Delete(f)
        Next
        Click("Spec_3") : Click("VK") : Click("VV")
        Assert.All(files, Sub(f) Assert.True(IO.File.Exists(f), f))
    End Sub

    ' Окна > Закрыть все closes every child window.
    <Fact>
    Public Sub CloseAllClosesEveryChildWindow()
        Dim main = MainForm()
        Click("tsDate_Patent")
        Click("ПодборШвеллераToolStripMenuItem")
        Click("CloseAllToolStripMenuItem")
        Assert.DoesNotContain(main.MdiChildren, Function(f) TypeOf f Is F_Date_Patent OrElse TypeOf f Is F_Shveler OrElse TypeOf f Is F_Browser)
    End Sub
End Class
