Imports Xunit
Imports JalaliCalendar

Public Class TrayTests

    ''' <summary>
    ''' Builds the main form with tray mode "NotifyIcon" applied through AfterCloseOptions, so both
    ''' tests start from the same tray setup.
    ''' </summary>
    Private Shared Function Tray() As frmMainForm
        Dim f = Calendar.Main()
        ' The tests expect the tray text to be the Hejri form alone, so both extra-calendar flags
        ' are cleared before the options are applied.
        JalaliCalendar.My.MySettings.Default.SysTrayShowGreg = False
        JalaliCalendar.My.MySettings.Default.SysTrayShowHijri = False
        f.AfterCloseOptions("NotifyIcon")
        Return f
    End Function

    <Fact>
    Public Sub TrayShowsTodayAndTheCopyItemsCopyTheirText()
        Dim f = Tray()
        Dim today = ShamsiDate.To_Hejri(Date.Today)
        Assert.Equal(ShamsiDate.FormatHejri(today, 3, "/"), f.TrayNotify.Text)
        ' The expected menu text is weekday name, day and month name joined by slashes.
        Assert.Equal(ShamsiDate.Days_Name(today.Weekday_) & "/" & today.Day_ & "/" & ShamsiDate.Months_Name(today.Month_), f.TrayStripMenuCopyDate15.Text)

        f.TrayStripMenuCopyDate15.PerformClick()
        Assert.Equal(f.TrayStripMenuCopyDate15.Text, Clipboard.GetText())
        f.TrayStripMenuCopyDate7.PerformClick()
        ' This item copies a numeric form built from the year, month and day fields joined by
        ' slashes.
        Assert.Equal(today.Year_ & "/" & today.Month_ & "/" & today.Day_, Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub TheFirstTickAndADayChangePass()
        Dim f = Tray()
        Calendar.Tick(f.TimerDate)
        ' The first tick is expected to clear this flag.
        Assert.False(Calendar.Field(Of Boolean)(f, "FirstShowDeskCal"))
        ' Setting OldDate to yesterday makes the next tick see a day change.
        Calendar.SetField(f, "OldDate", Date.Today.AddDays(-1))
        ' The tray text is blanked so the assertion below proves the tick rewrote it.
        f.TrayNotify.Text = ""
        Calendar.Tick(f.TimerDate)
        Assert.Equal(Date.Today, Calendar.Field(Of Date)(f, "OldDate"))
        Assert.Equal(ShamsiDate.FormatHejri(ShamsiDate.To_Hejri(Date.Today), 3, "/"), f.TrayNotify.Text)
    End Sub
End Class
