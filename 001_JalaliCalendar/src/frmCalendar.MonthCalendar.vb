' Fills the month view of the calendar form for the Jalali month of the given date, one day cell
' after another. For each day it works out the matching Gregorian and Hijri dates, which memo,
' events and tasks fall on it, and its prayer times. It fills the memo, event, task and
' prayer-time detail lists and the cell's tooltip. It then picks a background image from a bit sum
' of flags and places the cell in a grid of weekday rows and week columns. The day panels are
' hidden while they are rebuilt and shown again at the end, and the four detail lists are cleared
' first because each day adds its own items.
Partial Public Class frmCalendar
    Inherits System.Windows.Forms.Form

    Private Sub MakeMonthCalendar(ByVal TheDate As ShamsiDate.JalaliDate)
        Dim StartDate As ShamsiDate.JalaliDate
        Dim EndDate As ShamsiDate.JalaliDate
        Dim y As Short
        Dim DayPerWeek As Boolean
        Dim HasTask As Boolean
        Dim HasMelli, HasMazhabi, HasIrani, HasJahani As Boolean
        Dim c, i As Integer
        Dim MyPray As New PrayTimes(My.Settings.OughatCalculationMethod, My.Settings.OughatAsrCalculationMethod, My.Settings.OughatMidNightCalculationMethod)
        Dim k As String
        Dim pr As String()
        Dim TR As TaskRecord
        Dim z, j As Short
        Dim dte As Date
        Dim HDate As HijriRecord
        Dim s As String
        Dim strkey As String
        Dim t As Short
        Dim x As Double
        Dim livi, liv2, liv3, liv4 As ListViewItem
        Dim todayshamsi As ShamsiDate.JalaliDate
        Dim b() As String
        Dim yahoooo As Integer
        Dim tdt As DateTime
        Dim tdi As TimeSpan
        Dim ndt As DateTime
        Dim ndi As TimeSpan
        Dim p As Short
        Dim xDayColor As Color
        Dim lll As Short
        Dim lwi As Integer
        Dim a() As String
        Dim tmpint, tmpint2, tmpint3 As Integer
        Dim tmpstring As String
        Dim tmpshort As Integer
        ' Index 0 takes the machine's own UTC offset as whole hours plus a fraction for the
        ' minutes, read at a fixed reference date rather than now. For example, +3:30 gives 3 +
        ' 30/60 = 3.5. Any other index uses the stored offset. The value x is passed to every
        ' prayer-time call below.
        If My.Settings.OughatTimeZoneIndex = 0 Then
            x = TimeZone.CurrentTimeZone.GetUtcOffset(New DateTime(2012, 1, 1)).Hours + TimeZone.CurrentTimeZone.GetUtcOffset(New DateTime(2012, 1, 1)).Minutes / 60
        Else
            x = My.Settings.OughatTimeZone
        End If
        ' Only one of the years, months or days views is shown in the shared panel at a time, so
        ' the picker that was shown is hidden before the panel is marked as showing days.
        If currentlyShownInPanel = "Years" Then
            panelYears.Visible = False
        ElseIf currentlyShownInPanel = "Months" Then
            panelMonthsName.Visible = False
        End If
        currentlyShownInPanel = "Days"
        ' Loads this month's memo keys into MemoData, so the MemoData.Contains checks further down
        ' answer for the month being drawn.
        ReadMemoData(MemoData, TheDate.Year_, TheDate.Month_)
        lblDateCaptionpanel.Text = ShamsiDate.FormatHejri(TheDate, 15, "/")
        lblWekkDayName7.ForeColor = My.Settings.HolidayColor
        CalendarPanel.Visible = False
        WeekdayNamePanel.Visible = False
        livMemo.Items.Clear()
        livEvents.Items.Clear()
        livOughat.Items.Clear()
        livTask.Items.Clear()
        lll = 0
        ' Finds the weekday column of day 1 from the given day's weekday. VB's Mod keeps the sign
        ' of the dividend, which is why a negative result is corrected by adding 7. Example: Day
        ' 10 on weekday 3 gives 10 Mod 7 = 3 and (3 - 3 + 1) Mod 7 = 1. Day 5 on weekday 0 gives
        ' (0 - 5 + 1) Mod 7 = -4, which becomes 3.
        tmpshort = TheDate.Day_ Mod 7
        p = (TheDate.Weekday_ - tmpshort + 1) Mod 7
        If p < 0 Then
            p = p + 7
        End If
        ' Control y of CalendarPanel is the cell for day y + 1. Weekday column 6 starts in the
        ' holiday colour, and any holiday event below can recolour other cells.
        For y = 0 To TheDate.MonthLen_ - 1
            If p = 6 Then
                CalendarPanel.Controls.Item(y).ForeColor = My.Settings.HolidayColor
            Else
                CalendarPanel.Controls.Item(y).ForeColor = Color.Black
            End If
            ' Gregorian date of day y + 1, counted from CurrentpanelDate, which is taken to match
            ' TheDate. For example, with TheDate on day 10 and y = 0, it is shifted back 9 days.
            ' The result is kept in GregMonthDate for later lookups by day number.
            dte = DateAdd(DateInterval.Day, y + 1 - TheDate.Day_, CurrentpanelDate)
            GregMonthDate(y + 1) = dte
            HDate = CalcHijriDate(dte, "SetBySetting")
            s = ""
            ' Each tooltip line starts with ChrW(&H202B), the Unicode right-to-left embedding
            ' mark. A line break is added only between lines, never before the first one.
            If My.Settings.DetailsShowJalali Then
                s = s & ChrW(&H202B) & (y + 1).ToString & "/" & ShamsiDate.Months_Name(TheDate.Month_) & "/" & TheDate.Year_
            End If
            If My.Settings.DetailsShowGreg Then
                If s <> "" Then s &= vbCrLf
                s = s & ChrW(&H202B) & dte.Day.ToString & "/" & ShamsiDate.Greg_MonthName(dte.Month) & "/" & dte.Year
            End If
            If My.Settings.DetailsShowHijri Then
                If s <> "" Then s &= vbCrLf
                s = s & ChrW(&H202B) & HDate.Day.ToString & "/" & ShamsiDate.Hijri_MonthsName(HDate.Month) & "/" & HDate.Year
            End If
            ' tmpint is a bit sum that picks the cell's background: 1 for today, 2 for a memo, 4
            ' for a shown event, 8 for a task. For example, today with a memo and a task gives 1 +
            ' 2 + 8 = 11, which selects DayBg11_TodayMemoTask.
            tmpint = 0
            If TheDate.Month_ = TodayJalali.Month_ And TheDate.Year_ = TodayJalali.Year_ And y + 1 = TodayJalali.Day_ Then
                tmpint += 1
            End If
            ' The memo key is the year, month and day without padding, joined by hyphens. The same
            ' key, plus ".jcl", names the memo's file in the memo folder.
            strkey = TheDate.Year_.ToString & "-" & TheDate.Month_.ToString & "-" & (y + 1).ToString
            If MemoData.Contains(strkey) Then
                If My.Settings.DetailsShowMemo Then
                    livi = New ListViewItem
                    k = ""
                    ' When the memo is listed but its file is missing, the item still appears,
                    ' with empty text.
                    If My.Computer.FileSystem.FileExists(GetMeMemoFolder() & strkey & ".jcl") Then
                        k = My.Computer.FileSystem.ReadAllText(GetMeMemoFolder() & strkey & ".jcl")
                    End If
                    livi.Text = k
                    ' Detail list groups are looked up by the day number as text, so each list's
                    ' groups must already be keyed that way.
                    livi.Group = livMemo.Groups.Item((y + 1).ToString)
                    livi.Tag = strkey
                    livMemo.Items.Add(livi)
                End If
                ' The memo bit depends only on CalShowMemo, so a memo marks the cell even when
                ' memo details are turned off.
                If My.Settings.CalShowMemo Then
                    tmpint += 2
                End If
            End If
            ' HasMelli is set by an event of any of the four kinds whose calendar setting is on,
            ' not only the kind its name suggests. strMonthEvents collects the shown event texts
            ' of the day, one per line.
            HasMelli = False
            strMonthEvents(y + 1) = ""
            ' Event keys are "kind,month,day". Kinds 1 and 4 are looked up by the Jalali date,
            ' kind 2 by the Hijri date and kind 3 by the Gregorian date.
            strkey = "1," & TheDate.Month_.ToString & "," & (y + 1).ToString
            If EventsData.Contains(strkey) Then
                If EventsData.Item(strkey).notshow = False Then
                    strMonthEvents(y + 1) = EventsData(strkey).eventtext
                    If My.Settings.CalShowMelli Then
                        HasMelli = True
                    End If
                    If My.Settings.DetailsShowMelli Then
                        liv2 = New ListViewItem
                        liv2.Text = EventsData(strkey).eventtext
                        liv2.Group = livEvents.Groups.Item((y + 1).ToString)
                        If EventsData(strkey).isholiday Then
                            liv2.ForeColor = My.Settings.HolidayColor
                        End If
                        livEvents.Items.Add(liv2)
                    End If
                    ' A holiday event colours the day cell whenever the event is not hidden,
                    ' whatever the calendar and details settings say.
                    If EventsData(strkey).isholiday Then
                        CalendarPanel.Controls.Item(y).ForeColor = My.Settings.HolidayColor
                    End If
                End If
            End If
            strkey = "4," & TheDate.Month_.ToString & "," & (y + 1).ToString
            If EventsData.Contains(strkey) Then
                If EventsData.Item(strkey).notshow = False Then
                    If strMonthEvents(y + 1) <> "" Then
                        strMonthEvents(y + 1) += vbCrLf
                    End If
                    strMonthEvents(y + 1) += EventsData(strkey).eventtext
                    If My.Settings.CalShowIrani Then
                        HasMelli = True
                    End If
                    If My.Settings.DetailsShowIrani Then
                        liv2 = New ListViewItem
                        liv2.Text = EventsData(strkey).eventtext
                        liv2.Group = livEvents.Groups.Item((y + 1).ToString)
                        If EventsData(strkey).isholiday Then
                            liv2.ForeColor = My.Settings.HolidayColor
                        End If
                        livEvents.Items.Add(liv2)
                    End If
                    If EventsData(strkey).isholiday Then
                        CalendarPanel.Controls.Item(y).ForeColor = My.Settings.HolidayColor
                    End If
                End If
            End If
            ' On day 29 of a 29-day Hijri month, the lookup uses day 31 instead of day 29. So an
            ' entry stored under day 31 lands on the last day of a short month, and the day-29
            ' entry is not looked up on that day.
            If HDate.Day = 29 And HDate.MonthLenght = 29 Then
                strkey = "2," & HDate.Month.ToString & ",31"
            Else
                strkey = "2," & HDate.Month.ToString & "," & HDate.Day.ToString
            End If
            If EventsData.Contains(strkey) Then
                If EventsData.Item(strkey).notshow = False Then
                    If strMonthEvents(y + 1) <> "" Then
                        strMonthEvents(y + 1) += vbCrLf
                    End If
                    strMonthEvents(y + 1) += EventsData(strkey).eventtext
                    If My.Settings.CalShowMazhabi Then
                        HasMelli = True
                    End If
                    If My.Settings.DetailsShowMazhabi Then
                        liv3 = New ListViewItem
                        liv3.Text = EventsData(strkey).eventtext
                        liv3.Group = livEvents.Groups.Item((y + 1).ToString)
                        If EventsData(strkey).isholiday Then
                            liv3.ForeColor = My.Settings.HolidayColor
                        End If
                        livEvents.Items.Add(liv3)
                    End If
                    If EventsData(strkey).isholiday Then
                        CalendarPanel.Controls.Item(y).ForeColor = My.Settings.HolidayColor
                    End If
                End If
            End If
            strkey = "3," & dte.Month.ToString & "," & dte.Day.ToString
            If EventsData.Contains(strkey) Then
                If EventsData.Item(strkey).notshow = False Then
                    If strMonthEvents(y + 1) <> "" Then
                        strMonthEvents(y + 1) += vbCrLf
                    End If
                    strMonthEvents(y + 1) += EventsData(strkey).eventtext
                    If My.Settings.CalShowJahani Then
                        HasMelli = True
                    End If
                    If My.Settings.DetailsShowJahani Then
                        liv4 = New ListViewItem
                        liv4.Text = EventsData(strkey).eventtext
                        liv4.Group = livEvents.Groups.Item((y + 1).ToString)
                        If EventsData(strkey).isholiday Then
                            liv4.ForeColor = My.Settings.HolidayColor
                        End If
                        livEvents.Items.Add(liv4)
                    End If
                    If EventsData(strkey).isholiday Then
                        CalendarPanel.Controls.Item(y).ForeColor = My.Settings.HolidayColor
                    End If
                End If
            End If
            ' The event bit needs both the general CalShowEvent setting and at least one event
            ' whose own kind setting is on.
            If My.Settings.CalShowEvent Then
                If HasMelli Then
                    tmpint += 4
                End If
            End If
            ' The task list is scanned for each day only when either the calendar marks or the
            ' task details need it. todayshamsi is TheDate with its day set to the cell's day.
            If My.Settings.CalShowTask Or My.Settings.DetailsShowTask Then
                todayshamsi = TheDate
                todayshamsi.Day_ = y + 1
                HasTask = False
                For c = 1 To taskData.Count
                    TR = taskData.Item(c)
                    ' Task start and end dates are stored as "year/month/day" text and are split
                    ' on "/".
                    a = Split(TR.StartDate, "/")
                    StartDate.Year_ = CInt(a(0))
                    StartDate.Month_ = CInt(a(1))
                    StartDate.Day_ = CInt(a(2))
                    ' An end date of "-" is given a fixed end date in place of a parsed one.
                    If TR.EndDate = "-" Then
                        EndDate.Year_ = 2000
                        EndDate.Month_ = 12
                        EndDate.Day_ = 29
                    Else
                        a = Split(TR.EndDate, "/")
                        EndDate.Year_ = CInt(a(0))
                        EndDate.Month_ = CInt(a(1))
                        EndDate.Day_ = CInt(a(2))
                    End If
                    ' The repeat mode is Persian text: once, daily, weekly, monthly or yearly.
                    ' Every mode first requires the day to lie within the task's start and end
                    ' dates.
                    Select Case TR.RepeatMode
                        ' For a one-time task the end is collapsed onto the start, so only the
                        ' start day can match.
                        Case "یکبار"
                            EndDate.Year_ = StartDate.Year_
                            EndDate.Month_ = StartDate.Month_
                            EndDate.Day_ = StartDate.Day_
                            If BetweenDate(StartDate, todayshamsi, EndDate) Then
                                HasTask = True
                                If My.Settings.DetailsShowTask Then
                                    ' The item key is the task key followed by the day number, so
                                    ' the same task can appear once under each day. The text is
                                    ' the repeat time, and the priority picks the image key.
                                    livTask.Items.Add(TR.Key & (y + 1).ToString, TR.RepeatTime, TR.Periority)
                                    livTask.Items.Item(TR.Key & (y + 1).ToString).Group = livTask.Groups.Item((y + 1).ToString)
                                    livTask.Items.Item(TR.Key & (y + 1).ToString).Tag = TR.Key
                                    livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Title)
                                    livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Details)
                                End If
                            End If
                        Case "روزانه"
                            If BetweenDate(StartDate, todayshamsi, EndDate) Then
                                HasTask = True
                                If My.Settings.DetailsShowTask Then
                                    livTask.Items.Add(TR.Key & (y + 1).ToString, TR.RepeatTime, TR.Periority)
                                    livTask.Items.Item(TR.Key & (y + 1).ToString).Group = livTask.Groups.Item((y + 1).ToString)
                                    livTask.Items.Item(TR.Key & (y + 1).ToString).Tag = TR.Key
                                    livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Title)
                                    livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Details)
                                End If
                            End If
                        Case "هفتگی"
                            If BetweenDate(StartDate, todayshamsi, EndDate) Then
                                ' p still holds the weekday column of the current day, so a weekly
                                ' task matches when that weekday's name equals the task's stored
                                ' name.
                                If ShamsiDate.Days_Name(p) = TR.RepeatWeekDay Then
                                    HasTask = True
                                    If My.Settings.DetailsShowTask Then
                                        livTask.Items.Add(TR.Key & (y + 1).ToString, TR.RepeatTime, TR.Periority)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).Group = livTask.Groups.Item((y + 1).ToString)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).Tag = TR.Key
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Title)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Details)
                                    End If
                                End If
                            End If
                        Case "ماهانه"
                            If BetweenDate(StartDate, todayshamsi, EndDate) Then
                                ' A monthly task stores its day as a number in text form. A day
                                ' beyond the month's length never matches.
                                If (y + 1) = CInt(TR.RepeatMonthDay) Then
                                    HasTask = True
                                    If My.Settings.DetailsShowTask Then
                                        livTask.Items.Add(TR.Key & (y + 1).ToString, TR.RepeatTime, TR.Periority)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).Group = livTask.Groups.Item((y + 1).ToString)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).Tag = TR.Key
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Title)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Details)
                                    End If
                                End If
                            End If
                        Case "سالانه"
                            If BetweenDate(StartDate, todayshamsi, EndDate) Then
                                ' A yearly task stores "month/day" without padding, compared as
                                ' text with the cell's month and day.
                                If todayshamsi.Month_.ToString & "/" & (y + 1).ToString = TR.RepeatMonthDay Then
                                    HasTask = True
                                    If My.Settings.DetailsShowTask Then
                                        livTask.Items.Add(TR.Key & (y + 1).ToString, TR.RepeatTime, TR.Periority)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).Group = livTask.Groups.Item((y + 1).ToString)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).Tag = TR.Key
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Title)
                                        livTask.Items.Item(TR.Key & (y + 1).ToString).SubItems.Add(TR.Details)
                                    End If
                                End If
                            End If
                    End Select
                Next
                If HasTask Then
                    If My.Settings.CalShowTask Then
                        tmpint += 8
                    End If
                End If
            End If
            If My.Settings.DetailsShowOughat Then
                ' Latitude comes from City_Y and longitude from City_X. Element 8 of the result
                ' becomes the item text, and elements 0 to 7 become its sub-items in order.
                b = MyPray.getDatePrayerTimes(dte.Year, dte.Month, dte.Day, My.Settings.City_Y, My.Settings.City_X, x, My.Settings.OughatUseDayLightSaving)
                livOughat.Items.Add((y + 1).ToString, b(8), "")
                livOughat.Items.Item((y + 1).ToString).Group = livOughat.Groups.Item((y + 1).ToString)
                For yahoooo = 0 To 7
                    livOughat.Items.Item((y + 1).ToString).SubItems.Add(b(yahoooo))
                Next
            End If
            Select Case tmpint
                Case 0
                    CalendarPanel.Controls.Item(y).BackgroundImage = Nothing
                Case 1
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg01_Today
                Case 2
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.Daybg02_Memo
                Case 3
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.dayBg03_TodayMemo
                Case 4
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg04_Event
                Case 5
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg05_TodayEvent
                Case 6
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg06_MemoEvent
                Case 7
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg07_TodayMemoEvent
                Case 8
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg08_Task
                Case 9
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg09_TodayTask
                Case 10
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg10_MemoTask
                Case 11
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg11_TodayMemoTask
                Case 12
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg12_EventTask
                Case 13
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg13_TodayEventTask
                Case 14
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg14_MemoEventTask
                Case 15
                    CalendarPanel.Controls.Item(y).BackgroundImage = My.Resources.DayBg15_TodayMemoEventTask
                Case Else
                    CalendarPanel.Controls.Item(y).BackgroundImage = Nothing
            End Select
            ' The tooltip text is always built, but it is blanked when details are turned off, so
            ' the tooltip shows nothing.
            If My.Settings.DetailsShow = False Then
                s = ""
            End If
            ToolTipCalendar.SetToolTip(CalendarPanel.Controls.Item(y), s)

            ' Rows are weekdays 25 pixels apart and columns are weeks 40 pixels apart, running
            ' leftward from x = 201. For example, p = 3 in the second week (lll = 1) gives Top 76
            ' and Left 161.
            CalendarPanel.Controls.Item(y).Top = p * 25 + 1
            CalendarPanel.Controls.Item(y).Left = 200 - lll * 40 + 1
            ' After the last weekday column the next day wraps to row 0 of a new week column
            ' further to the left.
            p = p + 1
            If p = 7 Then
                p = 0
                lll = lll + 1
            End If
            CalendarPanel.Controls.Item(y).Visible = True
        Next
        ' Cells past the month's last day, up to index 31, are hidden, so the panel needs at least
        ' 32 controls. For example, a 29-day month hides indexes 29 to 31.
        For y = TheDate.MonthLen_ To 31
            CalendarPanel.Controls.Item(y).Visible = False
        Next
        ' The panels hidden at the start are shown again only once every cell has been set.
        WeekdayNamePanel.Visible = True
        CalendarPanel.Visible = True
    End Sub
End Class
