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
End Class
