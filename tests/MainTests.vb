Public Class MainTests
    <Fact>
    Public Sub NewWorkstationIsRegisteredForTwoMonths()
        Dim main = MainForm()
        Dim rows = Sql("SELECT Time_Activ, Status FROM User WHERE Id = @p0", MachineId())
        Assert.Equal(1, rows.Rows.Count)
        Dim expiry As Date = rows.Rows(0)(0)
        Assert.Equal(DateAdd(DateInterval.Month, 2, Now.Date), expiry)
        Assert.Equal("User", rows.Rows(0)(1))
        Assert.Contains(" через " & DateDiff(DateInterval.Day, Now.Date, expiry) & " дней", main.lblTime.Text)
    End Sub

    <Fact>
    Public Sub SavedSettingsKeepTheConnectionString()
        Dim settings = Global.My.MySettings.Default
        Dim conStr = settings.ConStr
        settings.Save()
        settings.Reload()
        Assert.Equal(conStr, settings.ConStr)
    End Sub

    ' Файл > Выход closes the main window (the close is cancelled here, so the other tests keep it).
    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim main = MainForm(), closing = False
        Dim keep As FormClosingEventHandler = Sub(sender, e)
                                                  closing = True
                                                  e.Cancel = True
                                              End Sub
        AddHandler main.FormClosing, keep
        main.ExitToolsStripMenuItem.PerformClick()
        RemoveHandler main.FormClosing, keep
        Assert.True(closing)
    End Sub

    ' The settings are written as the program shuts down (My.Application's Shutdown after the main
    ' window closes), so a font chosen comes back at the next start.
    <Fact>
    Public Sub SettingsAreSavedAtShutdown()
        Dim settings = Global.My.MySettings.Default
        Dim oldName = settings.fontName
        settings.fontName = "Nimbus Sans"
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Global.My.MyProject.Application, Nothing)
        settings.Reload()
        Assert.Equal("Nimbus Sans", settings.fontName)
        settings.fontName = oldName : settings.Save()
    End Sub
End Class
