Imports System.IO
Imports Xunit
Imports JalaliCalendar
Imports JalaliCalendar.My

''' <summary>
''' These tests open frmCalendar and frmDate through their default instances after Calendar.Main,
''' and check captions, lists and clipboard text against values worked out with ShamsiDate and
''' PersianCalendar.
''' </summary>
Public Class CalendarViewTests

    ''' <summary>
    ''' The month view's expected caption for a date: the month name found by the converted Month_,
    ''' a space, then the year.
    ''' </summary>
    Private Shared Function Caption(d As Date) As String
        Dim j = ShamsiDate.To_Hejri(d)
        Return ShamsiDate.Months_Name(j.Month_) & " " & j.Year_
    End Function

    ''' <summary>
    ''' Only visible labels are searched, so a hidden label with the same number is never returned;
    ''' First throws if no visible label shows that day.
    ''' </summary>
    Private Shared Function Cell(f As frmCalendar, day As Integer) As Label
        Return f.CalendarPanel.Controls.Cast(Of Label)().First(Function(l) l.Visible AndAlso l.Text = day.ToString())
    End Function

    <Fact>
    Public Sub MonthViewNavigatesAndGoesToADate()
        Calendar.Main()
        Dim f = MyProject.Forms.frmCalendar
        f.Show()
        Dim today = ShamsiDate.To_Hejri(Date.Today)
        Assert.Equal(Caption(Date.Today), f.lblDateCaptionpanel.Text)
        Calendar.Raise(f.lblNextPage, "OnClick")
        ' Mod 12 + 1 wraps the month: month 12 gives 12 Mod 12 + 1 = 1, and month 5 gives 6. Only
        ' the start of the caption is checked because after month 12 the year also changes.
        Dim nextMonth = ShamsiDate.Months_Name(today.Month_ Mod 12 + 1)
        Assert.StartsWith(nextMonth, f.lblDateCaptionpanel.Text)
        ' Going to today after a page step must bring the caption back to the current month.
        Calendar.Raise(f.lblGotoToday, "OnClick")
        Assert.Equal(Caption(Date.Today), f.lblDateCaptionpanel.Text)

        ' Year and decade views.
        Calendar.Raise(f.lblDateCaptionpanel, "OnClick")
        ' After one click on the caption it holds only the year, and the next-page button then
        ' steps one year at a time.
        Assert.Equal(today.Year_.ToString, f.lblDateCaptionpanel.Text)
        Calendar.Raise(f.lblNextPage, "OnClick")
        Assert.Equal((today.Year_ + 1).ToString, f.lblDateCaptionpanel.Text)
        Calendar.Raise(f.lblDateCaptionpanel, "OnClick")
        ' A second click on the caption, from the year view, shows the panel of years.
        Assert.True(f.panelYears.Visible)

        Calendar.Raise(f.lblGotoDate, "OnClick")
        f.masktxtGotoDate.Text = "1400/05/10"
        f.btnGotoDate.PerformClick()
        Assert.Equal(ShamsiDate.Months_Name(5) & " 1400", f.lblDateCaptionpanel.Text)
        ' Neither date exists: no month is numbered 13, and PersianCalendar gives month 12 at most
        ' 30 days.
        For Each wrong In {"1400/13/10", "1400/12/31"}
            f.masktxtGotoDate.Text = wrong
            ' Dialogs is created before the click because the message box is modal. Its timer
            ' records the box's text and closes it, so PerformClick can return.
            Using d As New Dialogs
                f.btnGotoDate.PerformClick()
                Assert.Equal({"تاریخ نامعتبر است."}, d.Texts)
            End Using
        Next
        ' A refused date leaves the view on the month the last valid date chose.
        Assert.Equal(ShamsiDate.Months_Name(5) & " 1400", f.lblDateCaptionpanel.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub GoToDateButtonShowsItsHoverImage()
        Calendar.Main()
        Dim f = MyProject.Forms.frmCalendar
        f.Show()
        Dim normal = f.lblGotoDate.Image.Size
        Calendar.Raise(f.lblGotoDate, "OnMouseEnter")
        Assert.Equal(JalaliCalendar.My.Resources.calbutton_gotodate_hover.Size, f.lblGotoDate.Image.Size)
        Assert.NotEqual(normal, f.lblGotoDate.Image.Size)
        Calendar.Raise(f.lblGotoDate, "OnMouseLeave")
        Assert.Equal(normal, f.lblGotoDate.Image.Size)
        f.Close()
    End Sub

    <Fact>
    Public Sub ListsShowTheMonthsEventsMemosTasksAndPrayerTimes()
        Calendar.Main()
        Dim today = ShamsiDate.To_Hejri(Date.Today)
        ' The event files are written under Calendar.Data before the form opens. The key text also
        ' names the file that holds the event's text.
        Dim events = Path.Combine(Calendar.Data, "Events")
        Directory.CreateDirectory(events)
        Dim key = "1," & today.Month_ & "," & today.Day_
        File.WriteAllText(Path.Combine(events, "EventsDate.jcl"), key & ",True,False" & vbCrLf)
        File.WriteAllText(Path.Combine(events, key & ".jcl"), "national day")
        ' The list is reloaded after the files are written, so the new event is read before
        ' frmCalendar is shown.
        Functions.LoadMonthEventList(Functions.EventsData)
        ' The 6 given here matches the Weekday_ value that the loop below treats as Friday.
        Dim friday = TaskMemoTests.NewWeeklyTask("weekly", 6, 8)
        ' Every display setting is turned on so each list the test reads gets filled.
        For Each s In {"DetailsShow", "DetailsShowMelli", "DetailsShowTask", "DetailsShowOughat", "CalShowEvent", "CalShowTask", "CalShowMelli"}
            MySettings.Default(s) = True
        Next

        Dim f = MyProject.Forms.frmCalendar
        f.Show()
        Assert.Contains(f.livEvents.Items.Cast(Of ListViewItem), Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(s) s.Text.Contains("national day")))
        Assert.True(f.livOughat.Items.Count > 0)
        ' The weekly task shows on every Friday of the month, from today on.
        Dim pc As New Globalization.PersianCalendar
        For d = today.Day_ To pc.GetDaysInMonth(today.Year_, today.Month_)
            Dim isFriday = ShamsiDate.To_Hejri(pc.ToDateTime(today.Year_, today.Month_, d, 0, 0, 0, 0)).Weekday_ = 6
            ' The task's item key is the returned value followed by the day number. For day 14,
            ' for example, that is the value followed by "14".
            Assert.Equal(isFriday, f.livTask.Items.ContainsKey(friday & d))
        Next

        ' The day's right-click menu.
        Mouse.Click(Cell(f, 1), MouseButtons.Right)
        ' Day 1 of the current month, the same day as the cell that was right-clicked.
        Dim first = ShamsiDate.To_Hejri(pc.ToDateTime(today.Year_, today.Month_, 1, 0, 0, 0, 0))
        Assert.Equal(ShamsiDate.FormatHejri(first, 6, "/"), f.MenuCopyDate7.Text)
        f.MenuCopyDate7.PerformClick()
        ' The copied text has no zero padding on the day.
        Assert.Equal(first.Year_ & "/" & first.Month_ & "/1", Clipboard.GetText())
        f.MenuNewMemo.PerformClick()
        Assert.Equal(1, MyProject.Forms.frmMemories.NewMemoDay)
        Assert.True(MyProject.Forms.frmMemories.panelNewMemo.Visible)
        MyProject.Forms.frmMemories.Close()
        f.MenuNewTask.PerformClick()
        ' nudStartDay holds a Decimal, so the expected value is 1D.
        Assert.Equal(1D, MyProject.Forms.frmTaskManage.nudStartDay.Value)
        MyProject.Forms.frmTaskManage.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub DesktopCalendarOpensStepsDaysChangesLevelAndCloses()
        Dim main = Calendar.Main()
        ' The tray icon's click handler is private, so it is called through reflection with a
        ' single left click.
        GetType(frmMainForm).GetMethod("TrayNotify_MouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main.TrayNotify, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Dim d = MyProject.Forms.frmDate
        Assert.True(d.Visible)
        Dim today = ShamsiDate.To_Hejri(Date.Today)
        Assert.Equal(today.Day_.ToString, d.lblJalaliDateDay.Text)
        Assert.Equal(ShamsiDate.Days_Name(today.Weekday_), d.lblDateTitle.Text)

        Mouse.Click(d.lblNextDay)
        Assert.Equal(ShamsiDate.To_Hejri(Date.Today.AddDays(1)).Day_.ToString, d.lblJalaliDateDay.Text)
        Mouse.Click(d.lblPrevDay)
        ' One step forward and two back end one day before today.
        Mouse.Click(d.lblPrevDay)
        Assert.Equal(ShamsiDate.To_Hejri(Date.Today.AddDays(-1)).Day_.ToString, d.lblJalaliDateDay.Text)
        Mouse.Click(d.lblToday)
        Assert.Equal(today.Day_.ToString, d.lblJalaliDateDay.Text)

        ' Starting from level 0, three clicks go to TopMost, then attached to the desktop, then
        ' neither.
        MySettings.Default.DeskCalDesktopLevel = 0
        Mouse.Click(d.lblDesktopLevel)
        Assert.True(d.TopMost)
        Mouse.Click(d.lblDesktopLevel)
        Assert.False(d.TopMost)
        Assert.True(d.DesktopAttached)
        Mouse.Click(d.lblDesktopLevel)
        Assert.False(d.DesktopAttached)

        Dim left = d.Left
        Mouse.Send(d.panelHeader, "OnMouseDown", x:=10, y:=10)
        Mouse.Send(d.panelHeader, "OnMouseMove", x:=40, y:=10)
        ' The header is dragged from x 10 to x 40, so the form's Left moves by 40 − 10 = 30.
        Assert.Equal(left + 30, d.Left)

        Mouse.Click(d.lblTopBarClose)
        Assert.False(d.Visible)
        ' Closing also clears the shared flag that records whether the desktop calendar is shown.
        Assert.False(ShamsiDate.blnDeskCalVisible)
    End Sub
End Class
