Imports System.IO
Imports Xunit
Imports JalaliCalendar
Imports JalaliCalendar.My

Public Class TaskMemoTests

    ''' <summary>
    ''' Creates a weekly task through the task form and returns its storage key: "2-", today's
    ''' Jalali date as yyyyMMdd, "-", the time as HHmm, "-01-" and the weekday as two digits;
    ''' weekday 6 at hour 9 on 1403/01/05 gives "2-14030105-0930-01-06".
    ''' </summary>
    Friend Shared Function NewWeeklyTask(title As String, weekday As Integer, hour As Integer) As String
        Dim f = MyProject.Forms.frmTaskManage
        f.Show()
        f.btnGotoNewTask.PerformClick()
        f.txtTaskTitle.Text = title
        f.cmbTaskCategory.Text = "کار"
        ' Repeat mode index 2 is the weekly mode.
        f.cmbRepeatMode.SelectedIndex = 2
        f.cmbRepeatWeekday.SelectedIndex = weekday
        f.chkRepeatForEver.Checked = True
        f.nudRepeatHour.Value = hour
        f.nudRepeatMinute.Value = 30
        f.txtTaskDetails.Text = "details of " & title
        ' Attachments are strings, and ">url:" marks a link.
        f.lstTaskAtachment.Items.Add(">url: http://example.com/" & title)
        f.cmdSaveNewTask.PerformClick()
        f.Close()
        Dim today = ShamsiDate.To_Hejri(Date.Today)
        Return "2-" & Format(today.Year_, "0000") & Format(today.Month_, "00") & Format(today.Day_, "00") & "-" & Format(hour, "00") & "30-01-" & Format(weekday, "00")
    End Function

    <Fact>
    Public Sub ATaskIsSavedToTheTaskFolderAndReadBack()
        Calendar.Main()
        Dim key = NewWeeklyTask("friday", 6, 9)
        ' Neither today's nor tomorrow's, so that the alarm test does not meet it.
        Dim quoted = NewWeeklyTask("""Quoted"" call", (ShamsiDate.To_Hejri(Date.Today).Weekday_ + 3) Mod 7, 8)
        ' The task's details are written to Task/<key>.jcl.
        Assert.Equal("details of friday", File.ReadAllText(Path.Combine(Calendar.Data, "Task", key & ".jcl")))

        ' Emptying the shared table and reloading shows the record comes from disk; the second
        ' task checks that quotes in a title survive.
        Functions.taskData.Clear()
        Functions.LoadTaskList(Functions.taskData)
        Dim t = CType(Functions.taskData(key), Functions.TaskRecord)
        Assert.Equal("friday", t.Title)
        Assert.Equal("کار", t.Category)
        Assert.Equal("هفتگی", t.RepeatMode)
        ' Weekday index 6 reads back as Friday, and a forever repeat has "-" as end date.
        Assert.Equal("آدینه", t.RepeatWeekDay)
        Assert.Equal("09:30", t.RepeatTime)
        Assert.Equal("-", t.EndDate)
        Assert.Equal(">url: http://example.com/friday", t.Attachments)
        Assert.Equal("""Quoted"" call", CType(Functions.taskData(quoted), Functions.TaskRecord).Title)
    End Sub

    <Fact>
    Public Sub ATaskIsEditedGivenAnIconRecategorisedAndDeleted()
        Calendar.Main()
        Dim key = NewWeeklyTask("draft", 3, 7)
        Dim other = NewWeeklyTask("other", 4, 7)
        Dim f = MyProject.Forms.frmTaskManage
        f.Show()
        ' Items in the task list are keyed by task key.
        f.livTask.Items(key).Selected = True
        f.btnEditTask.PerformClick()
        Assert.Equal("draft", f.txtTaskTitle.Text)
        ' Moved onto the other task's schedule, the edit is refused and the other task stays.
        f.cmbRepeatWeekday.SelectedIndex = 4
        Using d As New Dialogs
            f.cmdSaveNewTask.PerformClick()
            Assert.Equal({"وظیفه ای با این مشخصات زمانی وجود دارد."}, d.Texts)
        End Using
        Assert.Equal("other", CType(Functions.taskData(other), Functions.TaskRecord).Title)
        f.cmbRepeatWeekday.SelectedIndex = 3
        f.txtTaskTitle.Text = "final"
        ' Clicking the icon label fills the icon panel; clicking the last icon picks it, and its
        ' Tag becomes the task's priority.
        Calendar.Raise(f.lblTaskIcon, "OnClick")
        Dim icon = f.flowPanleTaskIcons.Controls.Cast(Of PictureBox)().Last()
        Calendar.Raise(icon, "OnClick")
        f.cmdSaveNewTask.PerformClick()
        Dim t = CType(Functions.taskData(key), Functions.TaskRecord)
        Assert.Equal("final", t.Title)
        Assert.Equal(icon.Tag, t.Periority)

        f.btnGotoCategoryManager.PerformClick()
        ' Clicking the list loads the selected name; adding a new name over it renames the
        ' category, and tasks in it follow.
        f.lstCatList.SelectedItem = "کار"
        Calendar.Raise(f.lstCatList, "OnClick")
        f.txtCatName.Text = "شغل"
        f.btnCatAdd.PerformClick()
        Assert.Equal("شغل", CType(Functions.taskData(key), Functions.TaskRecord).Category)
        f.lstCatList.SelectedItem = "شغل"
        f.btnCatDelete.PerformClick()
        ' Deleting the category leaves its tasks with an empty category.
        Assert.Equal("", CType(Functions.taskData(key), Functions.TaskRecord).Category)
        f.btnBackFromCategoryManager.PerformClick()

        For Each deleted In {key, other}
            ' Selection is cleared so each click deletes exactly one task, confirmed with Yes.
            f.livTask.SelectedItems.Clear()
            f.livTask.Items(deleted).Selected = True
            Using d As New Dialogs(DialogResult.Yes)
                f.btnDeleteTask.PerformClick()
            End Using
        Next
        f.Close()
        Assert.False(Functions.taskData.Contains(key))
        Assert.False(File.Exists(Path.Combine(Calendar.Data, "Task", key & ".jcl")))
    End Sub

    <Fact>
    Public Sub AlarmsComeFromTodaysTasksAndThePrayerSettings()
        Dim main = Calendar.Main()
        Dim today = ShamsiDate.To_Hejri(Date.Today)
        ' Only the task that repeats on today's weekday becomes an alarm; tomorrow's does not.
        NewWeeklyTask("today", today.Weekday_, 21)
        NewWeeklyTask("tomorrow", (today.Weekday_ + 1) Mod 7, 22)
        MySettings.Default.City_Y = 35.6961
        MySettings.Default.City_X = 51.4231
        ' Tehran's coordinates with a fixed 3.5-hour offset and no daylight saving, matching the
        ' PrayTimes call below.
        MySettings.Default.OughatTimeZoneIndex = 1
        MySettings.Default.OughatTimeZone = 3.5
        MySettings.Default.OughatUseDayLightSaving = False
        MySettings.Default.ShowAzanZohrAlarm = True
        ' The noon prayer alarm gets a second alarm 5 minutes before it.
        MySettings.Default.OughatShowDoaBeforAzanZohr = 5
        main.AddAlarm()

        Dim alarms = Calendar.Field(Of Collection)(main, "AlarmList").Cast(Of Functions.AlarmRecord)().ToList()
        Dim task = alarms.Single(Function(a) a.Type = "Alarm")
        Assert.Equal("today", task.Title)
        Assert.Equal("21:30", task.Time.ToString("HH:mm"))
        Assert.Equal("details of today", task.Details)
        ' Index 2 of the prayer times is the noon time, as HH:mm.
        Dim noon = New PrayTimes(MySettings.Default.OughatCalculationMethod, 0, 0).getDatePrayerTimes(Date.Today.Year, Date.Today.Month, Date.Today.Day, MySettings.Default.City_Y, MySettings.Default.City_X, 3.5, False)(2)
        Assert.Equal(noon, alarms.Single(Function(a) a.Type = "AzanZohr").Time.ToString("HH:mm"))
        Assert.Equal(CDate(noon).AddMinutes(-5).ToString("HH:mm"), alarms.Single(Function(a) a.Type = "DoaZohr").Time.ToString("HH:mm"))
        ' Reset because settings are shared with later tests.
        MySettings.Default.ShowAzanZohrAlarm = False
    End Sub

    <Fact>
    Public Sub AMemoIsSavedListedByDayAndDeleted()
        Calendar.Main()
        ' Day 10 is saved before day 2, so the order in the tree below comes from sorting, not
        ' from save order.
        For Each d In {10, 2}
            Dim f = MyProject.Forms.frmMemories
            f.NewMemoYear = 1403
            f.NewMemoMonth = 1
            f.NewMemoDay = d
            f.Show()
            f.GotoNewMemoPanel()
            f.txtNewMemoData.Text = "memo " & d
            f.btnNewMemoSave.PerformClick()
        Next
        ' Memo files are named year-month-day without zero padding.
        Assert.Equal("memo 2", File.ReadAllText(Path.Combine(Calendar.Data, "Memo", "1403-1-2.jcl")))

        Dim all = MyProject.Forms.frmMemories
        all.NewMemoYear = 1403
        all.NewMemoMonth = 1
        all.NewMemoDay = 10
        all.Show()
        all.GotoShowAllMemoPanel()
        Dim month = all.TreeViewFile.Nodes("1403").Nodes("1403-1")
        ' Days under year node "1403" and month node "1403-1" are ordered numerically, 2 before
        ' 10.
        Assert.Equal({"2", "10"}, month.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("memo 10", all.txtMemories.Text)
        all.txtMemories.Text = "memo ten"
        all.btnMemoSave.PerformClick()
        Assert.Equal("memo ten", File.ReadAllText(Path.Combine(Calendar.Data, "Memo", "1403-1-10.jcl")))

        ' With the month node selected, delete removes every memo of that month, and closing
        ' leaves no entry of it in _memodata.jcl.
        all.TreeViewFile.SelectedNode = month
        Using d As New Dialogs(DialogResult.Yes)
            all.btnMemoDelete.PerformClick()
        End Using
        Assert.False(File.Exists(Path.Combine(Calendar.Data, "Memo", "1403-1-2.jcl")))
        all.Close()
        Assert.DoesNotContain("1403-1-", File.ReadAllText(Path.Combine(Calendar.Data, "Memo", "_memodata.jcl")))
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAKeyAndTheProgramStaysUnregistered()
        Dim main = Calendar.Main()
        Dim about = MyProject.Forms.frmAbout
        about.Show()
        about.TabControl1.SelectedTab = about.TabControl1.TabPages(1)
        ' A key in four dashed groups that is still not accepted.
        about.txtRegistrationKey.Text = "AAAA-BBBB-CCCC-DDDD"
        Using d As New Dialogs
            about.btnRegister.PerformClick()
            Assert.Equal({"کد فعال سازی نامعتبر است!"}, d.Texts)
        End Using
        about.Close()
        Assert.False(Registration.IsRegistered())
        ' An empty key is refused too, and the register menu item stays available.
        Assert.False(Registration.Registered(""))
        Assert.True(main.TrayStripMenuRegister.Available)
    End Sub
End Class
