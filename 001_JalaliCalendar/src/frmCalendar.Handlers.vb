' Event handlers and navigation logic for a Jalali calendar form that shows three drill-down views
' in one area: a day grid for one month, a twelve-month picker and a ten-year picker, chosen by
' the currentlyShownInPanel string. Two shared fields are kept in step: CurrentpanelDate, a
' Gregorian Date, and CurrentPanelJalai, its Jalali form produced by To_Hejri. Month moves change
' the Gregorian date first and then reconvert it, while year and decade moves edit only
' CurrentPanelJalai.Year_ until a month is picked, when PersianCalendar rebuilds the Gregorian
' date from it. Every redraw of the day grid goes through MakeCalendar. Right-clicking a day cell
' stores that day in intRightClickDay and prepares the context menu, whose items then copy dates,
' events or memo text to the clipboard or open the memo and task forms for that day. The year and
' decade steps and the go-to-date box all keep the year between 1 and 9377.
Imports System.Globalization

Partial Public Class frmCalendar
    Inherits Form

#Region "Making monthly Calender"

    ''' <summary>
    ''' Single entry point for drawing a month: it refreshes TodayMiladi and TodayJalali from the
    ''' system clock before MakeMonthCalendar runs, so each redraw sees the current day even if the
    ''' form stayed open across midnight.
    ''' </summary>
    Private Sub MakeCalendar(ByVal TheDate As JalaliDate)

        TodayMiladi = Date.Today
        TodayJalali = To_Hejri(TodayMiladi)

        MakeMonthCalendar(TheDate)

    End Sub

    Private Sub NextMonth()

        ' Forward moves stop once CurrentpanelDate is 315 days or fewer before maxPersiandate; the
        ' empty Then branch means a click in that range does nothing at all.
        If CInt(DateAndTime.DateDiff(DateInterval.Day, CurrentpanelDate, maxPersiandate)) <= 315 Then

        Else
            ' The step depends on where the current Jalali day sits, so the result always lands
            ' well inside the next Jalali month (months are 29 to 31 days). Day 28 plus 15 days
            ' gives day 12 or 13 of the next month; day 3 plus 32 gives day 4 to 6 of the next
            ' month; a mid-month day such as 10 plus one Gregorian month (28 to 31 days) gives day
            ' 7 to 12.
            If CurrentPanelJalai.Day_ > 25 Then
                CurrentpanelDate = DateAndTime.DateAdd(DateInterval.Day, 15, CurrentpanelDate)
            ElseIf CurrentPanelJalai.Day_ < 5 Then
                CurrentpanelDate = DateAndTime.DateAdd(DateInterval.Day, 32, CurrentpanelDate)
            Else
                CurrentpanelDate = DateAndTime.DateAdd(DateInterval.Month, 1, CurrentpanelDate)
            End If

            ' Only the Gregorian date was moved, so the Jalali copy is rebuilt from it before
            ' drawing; both fields must agree because other handlers read the month and year from
            ' CurrentPanelJalai.
            CurrentPanelJalai = To_Hejri(CurrentpanelDate)

            MakeCalendar(CurrentPanelJalai)
        End If

    End Sub

    Private Sub PrevMonth()
        ' Backward moves stop when CurrentpanelDate is 31 days or fewer after minPersianDate, so a
        ' full month step can never go below it.
        If CInt(DateAndTime.DateDiff(DateInterval.Day, minPersianDate, CurrentpanelDate)) <= 31 Then

        Else
            ' Mirror of NextMonth: day 28 minus 32 days lands on day 25 to 27 of the previous
            ' month, day 3 minus 15 lands on day 17 to 19 of the previous month, and mid-month
            ' days move back one Gregorian month.
            If CurrentPanelJalai.Day_ > 25 Then
                CurrentpanelDate = DateAndTime.DateAdd(DateInterval.Day, -32, CurrentpanelDate)
            ElseIf CurrentPanelJalai.Day_ < 5 Then
                CurrentpanelDate = DateAndTime.DateAdd(DateInterval.Day, -15, CurrentpanelDate)
            Else
                CurrentpanelDate = DateAndTime.DateAdd(DateInterval.Month, -1, CurrentpanelDate)
            End If

            CurrentPanelJalai = To_Hejri(CurrentpanelDate)

            MakeCalendar(CurrentPanelJalai)

        End If

    End Sub

#End Region

#Region "Making monthname and year panel"

    ''' <summary>
    ''' Used while the months picker is shown: it changes only the year in CurrentPanelJalai and the
    ''' caption, leaving CurrentpanelDate alone until a month label is clicked. The check caps the
    ''' year at 9377.
    ''' </summary>
    Private Sub NextYear()
        If CurrentPanelJalai.Year_ >= 9377 Then

        Else
            CurrentPanelJalai.Year_ += 1
            ' Year_ is numeric and is turned into text by implicit conversion.
            lblDateCaptionpanel.Text = CurrentPanelJalai.Year_

        End If

    End Sub

    Private Sub PrevYear()
        ' Keeps the year at 1 or more; at year 1 the click is ignored.
        If CurrentPanelJalai.Year_ <= 1 Then

        Else
            CurrentPanelJalai.Year_ = CurrentPanelJalai.Year_ - 1
            lblDateCaptionpanel.Text = CurrentPanelJalai.Year_

        End If
    End Sub

#End Region

#Region "Making years panel"

    ''' <summary>
    ''' Used while the years picker is shown; the check means the year after a step is at most 9377,
    ''' since 9367 plus 10 is the highest reachable value.
    ''' </summary>
    Private Sub NextDecade()

        ' Any year from 9368 upward is already in the last decade that can be shown, so the step
        ' is skipped.
        If CurrentPanelJalai.Year_ >= 9368 Then

        Else
            CurrentPanelJalai.Year_ += 10
            PreviewDecade()

        End If

    End Sub

    Private Sub PrevDecade()
        ' Years 1 to 10 are in the first decade, so stepping back is skipped; from 11 the lowest
        ' result is 1.
        If CurrentPanelJalai.Year_ <= 10 Then


        Else
            CurrentPanelJalai.Year_ = CurrentPanelJalai.Year_ - 10
            PreviewDecade()

        End If
    End Sub

    ''' <summary>
    ''' Fills the ten year labels for the decade containing CurrentPanelJalai.Year_. Decades run 1
    ''' to 10, 11 to 20 and so on, not 0 to 9.
    ''' </summary>
    Private Sub PreviewDecade()
        ' Subtracting 1 before dividing puts the last year of a decade in that decade: year 1403
        ' gives 1402 / 10 = 140.2, floor 140, start 1400, caption "1401 - 1410"; year 1410 gives
        ' 1409 / 10 = 140.9, so also start 1400. Math.Floor returns a Double that is narrowed to
        ' Integer here.
        Dim intStartYear As Integer = Math.Floor((CurrentPanelJalai.Year_ - 1) / 10) * 10

        lblDateCaptionpanel.Text = (intStartYear + 1).ToString & " - " & (intStartYear + 10).ToString

        ' The decade 9371 to 9380 is the last one; labels for 9378 to 9380 keep their text but are
        ' hidden so only years up to 9377 can be clicked, in line with the 9377 caps elsewhere.
        If intStartYear >= 9370 Then
            lblYear1.Text = intStartYear + 1
            lblYear1.Visible = True
            lblYear2.Text = intStartYear + 2
            lblYear2.Visible = True
            lblYear3.Text = intStartYear + 3
            lblYear3.Visible = True
            lblYear4.Text = intStartYear + 4
            lblYear4.Visible = True
            lblYear5.Text = intStartYear + 5
            lblYear5.Visible = True
            lblYear6.Text = intStartYear + 6
            lblYear6.Visible = True
            lblYear7.Text = intStartYear + 7
            lblYear7.Visible = True
            lblYear8.Text = intStartYear + 8
            lblYear8.Visible = False
            lblYear9.Text = intStartYear + 9
            lblYear9.Visible = False
            lblYear10.Text = intStartYear + 10
            lblYear10.Visible = False
        Else
            lblYear1.Text = intStartYear + 1
            lblYear1.Visible = True
            lblYear2.Text = intStartYear + 2
            lblYear2.Visible = True
            lblYear3.Text = intStartYear + 3
            lblYear3.Visible = True
            lblYear4.Text = intStartYear + 4
            lblYear4.Visible = True
            lblYear5.Text = intStartYear + 5
            lblYear5.Visible = True
            lblYear6.Text = intStartYear + 6
            lblYear6.Visible = True
            lblYear7.Text = intStartYear + 7
            lblYear7.Visible = True
            lblYear8.Text = intStartYear + 8
            lblYear8.Visible = True
            lblYear9.Text = intStartYear + 9
            lblYear9.Visible = True
            lblYear10.Text = intStartYear + 10
            lblYear10.Visible = True
        End If

    End Sub

#End Region

#Region "Form load and closing"

    ''' <summary>
    ''' Resets both panel fields to today: the Gregorian date from Date.Today and the Jalali one
    ''' from its conversion, so the two agree before drawing.
    ''' </summary>
    Private Sub GotoToday()

        TodayJalali = To_Hejri(DateAndTime.Today)
        CurrentpanelDate = Date.Today
        CurrentPanelJalai = TodayJalali

        MakeCalendar(TodayJalali)

    End Sub

    ''' <summary>
    ''' Teardown on close: memo data is cleared, then the children of the day grid and weekday
    ''' header are disposed before the form's own top-level controls, and the form itself is
    ''' disposed last.
    ''' </summary>
    Private Sub frmCalendar_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MemoData.Clear()
        For Each item As Control In CalendarPanel.Controls
            item.Dispose()
        Next
        For Each item2 As Control In WeekdayNamePanel.Controls
            item2.Dispose()
        Next
        For Each item3 As Control In Me.Controls
            item3.Dispose()
        Next

        Me.Dispose(True)
        ' Forces a garbage collection after the controls and form have been disposed.
        GC.Collect()
    End Sub

    ''' <summary>
    ''' The form opens on the current month.
    ''' </summary>
    Private Sub frmCalendar_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        GotoToday()

    End Sub

#End Region

#Region "Labels of calendar panel"

    ''' <summary>
    ''' Shared next button: the action depends on the view. The mode string is lower-cased before
    ''' matching because the other handlers store "Months" and "Years" with a capital letter.
    ''' </summary>
    Private Sub lblNextPage_Click(sender As System.Object, e As System.EventArgs) Handles lblNextPage.Click

        Select Case currentlyShownInPanel.ToLower
            Case "days" : NextMonth()
            Case "months" : NextYear()
            Case "years" : NextDecade()
        End Select
    End Sub

    ''' <summary>
    ''' Shared previous button, with the same lower-cased dispatch as lblNextPage_Click.
    ''' </summary>
    Private Sub lblPerviousPage_Click(sender As System.Object, e As System.EventArgs) Handles lblPerviousPage.Click

        Select Case currentlyShownInPanel.ToLower
            Case "days" : PrevMonth()
            Case "months" : PrevYear()
            Case "years" : PrevDecade()
        End Select
    End Sub

    Private Sub lblGotoToday_Click(sender As System.Object, e As System.EventArgs) Handles lblGotoToday.Click

        GotoToday()
    End Sub

    ''' <summary>
    ''' These lblCell handlers have no Handles clause, so they run only for labels they are attached
    ''' to with AddHandler.
    ''' </summary>
    Private Sub lblCell_MouseEnter(sender As System.Object, e As System.EventArgs)
        CType(sender, Label).BackColor = Color.GreenYellow

    End Sub

    Private Sub lblCell_MouseLeave(sender As System.Object, e As System.EventArgs)
        CType(sender, Label).BackColor = Color.Transparent

    End Sub

    ''' <summary>
    ''' The day number comes from the label text and the month and year from CurrentPanelJalai, so
    ''' the date is correct only while the grid shows that month; CInt throws if the text is not a
    ''' number.
    ''' </summary>
    Private Sub lblCell_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        Dim selectedDate As JalaliDate
        selectedDate.Day_ = CInt(CType(sender, Label).Text)
        selectedDate.Month_ = CurrentPanelJalai.Month_
        selectedDate.Year_ = CurrentPanelJalai.Year_
        WriteNewMemo(selectedDate)
    End Sub

    ''' <summary>
    ''' Only the right button is handled: the day is stored in intRightClickDay and the context menu
    ''' items are prepared before the menu opens.
    ''' </summary>
    Private Sub lblcell_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The label text is converted implicitly to the day number that later menu handlers
            ' reuse.
            intRightClickDay = CType(sender, Label).Text

            ' GregMonthDate maps the day number to a Gregorian date, which is converted back to
            ' Jalali so the memo key and copied dates use that day's year, month and day.
            Dim currentDate As JalaliDate = To_Hejri(GregMonthDate(intRightClickDay))
            ' strMonthEvents is indexed by day number; an empty entry hides the copy-event item.
            If strMonthEvents(intRightClickDay) = "" Then
                MenuCopyEvent.Visible = False
            Else
                MenuCopyEvent.Visible = True
            End If

            ' Memo keys are year-month-day with no zero padding, for example "1403-1-5", and the
            ' same text plus ".jcl" in the memo folder is the file MenuCopyMemo_Click reads.
            ' Without a memo the path is cleared so a stale path from an earlier click is not
            ' reused.
            If MemoData.Contains(currentDate.Year_.ToString & "-" & currentDate.Month_.ToString & "-" & currentDate.Day_.ToString) Then
                MenuCopyMemo.Visible = True
                strKeyMemoForCopy = Functions.GetMeMemoFolder & currentDate.Year_.ToString & "-" & currentDate.Month_.ToString & "-" & currentDate.Day_.ToString & ".jcl"
            Else
                MenuCopyMemo.Visible = False
                strKeyMemoForCopy = ""
            End If

            ' Fifteen menu items get FormatHejri styles 0 to 14 with "/" as separator;
            ' MenuCopyDateN_Click copies whichever caption is clicked.
            MenuCopyDate1.Text = FormatHejri(currentDate, 0, "/")
            MenuCopyDate2.Text = FormatHejri(currentDate, 1, "/")
            MenuCopyDate3.Text = FormatHejri(currentDate, 2, "/")
            MenuCopyDate4.Text = FormatHejri(currentDate, 3, "/")
            MenuCopyDate5.Text = FormatHejri(currentDate, 4, "/")
            MenuCopyDate6.Text = FormatHejri(currentDate, 5, "/")
            MenuCopyDate7.Text = FormatHejri(currentDate, 6, "/")
            MenuCopyDate8.Text = FormatHejri(currentDate, 7, "/")
            MenuCopyDate9.Text = FormatHejri(currentDate, 8, "/")
            MenuCopyDate10.Text = FormatHejri(currentDate, 9, "/")
            MenuCopyDate11.Text = FormatHejri(currentDate, 10, "/")
            MenuCopyDate12.Text = FormatHejri(currentDate, 11, "/")
            MenuCopyDate13.Text = FormatHejri(currentDate, 12, "/")
            MenuCopyDate14.Text = FormatHejri(currentDate, 13, "/")
            MenuCopyDate15.Text = FormatHejri(currentDate, 14, "/")

        End If
    End Sub

#End Region

#Region "Memolist"

    ''' <summary>
    ''' The target date is set on the default frmMemories instance before Show and GotoNewMemoPanel,
    ''' so the new-memo panel opens with that date.
    ''' </summary>
    Private Sub WriteNewMemo(ByVal theDate As JalaliDate)
        frmMemories.NewMemoDay = theDate.Day_
        frmMemories.NewMemoMonth = theDate.Month_
        frmMemories.NewMemoYear = theDate.Year_
        frmMemories.Show()
        frmMemories.GotoNewMemoPanel()
    End Sub

    ''' <summary>
    ''' The hover handlers that follow swap each button's image for its hover version on enter and
    ''' restore it on leave.
    ''' </summary>
    Private Sub lblNextPage_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblNextPage.MouseEnter
        lblNextPage.Image = My.Resources.calbutton_nextMonth_hover
    End Sub

    Private Sub lblNextPage_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblNextPage.MouseLeave
        lblNextPage.Image = My.Resources.calbutton_nextMonth
    End Sub

    Private Sub lblPerviousPage_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblPerviousPage.MouseEnter
        lblPerviousPage.Image = My.Resources.calbutton_prevMonth_hover
    End Sub

    Private Sub lblPerviousPage_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblPerviousPage.MouseLeave
        lblPerviousPage.Image = My.Resources.calbutton_prevMonth
    End Sub

    Private Sub lblGotoToday_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblGotoToday.MouseEnter
        lblGotoToday.Image = My.Resources.calbutton_today_hover
    End Sub

    Private Sub lblGotoToday_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblGotoToday.MouseLeave
        lblGotoToday.Image = My.Resources.calbutton_today
    End Sub

    Private Sub lblGotoDate_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblGotoDate.MouseEnter
        lblGotoDate.Image = My.Resources.calbutton_gotodate_hover
    End Sub

    Private Sub lblGotoDate_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblGotoDate.MouseLeave
        lblGotoDate.Image = My.Resources.calbutton_gotodate
    End Sub
#End Region

#Region "Menu Strips"

    ''' <summary>
    ''' Clipboard.SetText throws on an empty string, so the event text for the right-clicked day is
    ''' copied only when present.
    ''' </summary>
    Private Sub MenuCopyEvent_Click(sender As System.Object, e As System.EventArgs) Handles MenuCopyEvent.Click
        If strMonthEvents(intRightClickDay) <> "" Then
            My.Computer.Clipboard.SetText(strMonthEvents(intRightClickDay))
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all fifteen copy-date items; each item's caption already holds the
    ''' formatted date, so it is copied as is.
    ''' </summary>
    Private Sub MenuCopyDateN_Click(sender As System.Object, e As System.EventArgs) Handles MenuCopyDate1.Click, _
                                                                                            MenuCopyDate10.Click, _
                                                                                            MenuCopyDate11.Click, _
                                                                                            MenuCopyDate12.Click, _
                                                                                            MenuCopyDate13.Click, _
                                                                                            MenuCopyDate14.Click, _
                                                                                            MenuCopyDate15.Click, _
                                                                                            MenuCopyDate2.Click, _
                                                                                            MenuCopyDate3.Click, _
                                                                                            MenuCopyDate4.Click, _
                                                                                            MenuCopyDate5.Click, _
                                                                                            MenuCopyDate6.Click, _
                                                                                            MenuCopyDate7.Click, _
                                                                                            MenuCopyDate8.Click, _
                                                                                    MenuCopyDate9.Click
        Dim strClipStoke As String = CType(sender, ToolStripMenuItem).Text
        My.Computer.Clipboard.SetText(strClipStoke)
    End Sub

    ''' <summary>
    ''' Reads the memo file whose path the last right-click stored, and copies its contents only if
    ''' the file exists and is not empty.
    ''' </summary>
    Private Sub MenuCopyMemo_Click(sender As System.Object, e As System.EventArgs) Handles MenuCopyMemo.Click
        If My.Computer.FileSystem.FileExists(strKeyMemoForCopy) Then
            Dim strClipStroke As String = My.Computer.FileSystem.ReadAllText(strKeyMemoForCopy)
            If strClipStroke <> "" Then
                My.Computer.Clipboard.SetText(strClipStroke)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The day is read from the CalendarPanel control at index intRightClickDay - 1, so day N maps
    ''' to child index N-1; month and year come from the displayed month.
    ''' </summary>
    Private Sub MenuNewMemo_Click(sender As System.Object, e As System.EventArgs) Handles MenuNewMemo.Click
        Dim selectedDate As JalaliDate
        selectedDate.Day_ = CInt(CalendarPanel.Controls(intRightClickDay - 1).Text)
        selectedDate.Month_ = CurrentPanelJalai.Month_
        selectedDate.Year_ = CurrentPanelJalai.Year_
        WriteNewMemo(selectedDate)
    End Sub

    ''' <summary>
    ''' Same date lookup as MenuNewMemo_Click, but the memo form opens on its list of all memos
    ''' instead of the new-memo panel.
    ''' </summary>
    Private Sub MenuAllMemo_Click(sender As System.Object, e As System.EventArgs) Handles MenuAllMemo.Click
        frmMemories.NewMemoDay = CalendarPanel.Controls(intRightClickDay - 1).Text
        frmMemories.NewMemoMonth = CurrentPanelJalai.Month_
        frmMemories.NewMemoYear = CurrentPanelJalai.Year_
        frmMemories.Show()
        frmMemories.GotoShowAllMemoPanel()
    End Sub

    ''' <summary>
    ''' The task form is shown and switched to its new-task panel before NewTask gets the Gregorian
    ''' date of the right-clicked day.
    ''' </summary>
    Private Sub MenuNewTask_Click(sender As System.Object, e As System.EventArgs) Handles MenuNewTask.Click
        frmTaskManage.Show()
        frmTaskManage.panelNewTask.Visible = True
        frmTaskManage.panelTaskList.Visible = False
        frmTaskManage.NewTask(GregMonthDate(intRightClickDay))
    End Sub

    Private Sub MenuGotoToday_Click(sender As System.Object, e As System.EventArgs) Handles MenuGotoToday.Click
        GotoToday()
    End Sub

#End Region

#Region "Listvies"

    ''' <summary>
    ''' Keeps the first column as wide as the list minus 60 pixels as the control resizes.
    ''' </summary>
    Private Sub livEvents_Resize(sender As Object, e As System.EventArgs) Handles livEvents.Resize
        livEvents.Columns(0).Width = livEvents.Width - 60
    End Sub

    Private Sub livMemo_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles livMemo.MouseDoubleClick
        ' A double-click on empty space selects nothing, so it is ignored.
        If livMemo.SelectedItems.Count = 0 Then Exit Sub
        'Tag of listview's item is string : year-month-day
        Dim tempSTR As String = livMemo.SelectedItems(0).Tag
        ' Split on "-" must give exactly three parts; anything else does nothing.
        Dim spliting() As String = Split(tempSTR, "-")
        Dim selectedDate As JalaliDate
        If spliting.Length = 3 Then
            ' A part that CInt cannot convert throws, and the handler exits without opening the
            ' memo form.
            Try
                selectedDate.Year_ = CInt(spliting(0))
                selectedDate.Month_ = CInt(spliting(1))
                selectedDate.Day_ = CInt(spliting(2))
                WriteNewMemo(selectedDate)
            Catch ex As Exception
                Exit Sub
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Same column sizing rule as livEvents_Resize.
    ''' </summary>
    Private Sub livMemo_Resize(sender As Object, e As System.EventArgs) Handles livMemo.Resize
        livMemo.Columns(0).Width = livMemo.Width - 60
    End Sub

#End Region

#Region "Labels Pages of calendar panel"

    ''' <summary>
    ''' The four labels act as tabs: all are reset to the panel colour, the clicked one turns white,
    ''' and the list matching its Name becomes the only visible one.
    ''' </summary>
    Private Sub lblShowLiv_Click(sender As System.Object, e As System.EventArgs) Handles lblShowEvent.Click, lblShowMemo.Click, _
                                                                                        lblShowTask.Click, lblShowOughat.Click

        lblShowEvent.BackColor = panelPages.BackColor
        lblShowMemo.BackColor = panelPages.BackColor
        lblShowTask.BackColor = panelPages.BackColor
        lblShowOughat.BackColor = panelPages.BackColor
        CType(sender, Label).BackColor = Color.White

        ' Matching is on the control Name, so renaming one of these labels in the designer would
        ' stop its list from showing.
        Select Case CType(sender, Label).Name
            Case "lblShowEvent"
                livMemo.Visible = False
                livOughat.Visible = False
                livTask.Visible = False
                livEvents.Visible = True
            Case "lblShowMemo"
                livEvents.Visible = False
                livOughat.Visible = False
                livTask.Visible = False
                livMemo.Visible = True
            Case "lblShowTask"
                livEvents.Visible = False
                livOughat.Visible = False
                livMemo.Visible = False
                livTask.Visible = True
            Case "lblShowOughat"
                livEvents.Visible = False
                livMemo.Visible = False
                livTask.Visible = False
                livOughat.Visible = True

        End Select
    End Sub

    ''' <summary>
    ''' Hover highlighting for the tab labels; the leave handler restores black text.
    ''' </summary>
    Private Sub lblShowLiv_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblShowEvent.MouseEnter, lblShowMemo.MouseEnter, _
                                                                                        lblShowTask.MouseEnter, lblShowOughat.MouseEnter
        CType(sender, Label).ForeColor = Color.MediumBlue
    End Sub

    Private Sub lblShowLiv_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblShowEvent.MouseLeave, lblShowMemo.MouseLeave, _
                                                                                        lblShowTask.MouseLeave, lblShowOughat.MouseLeave
        CType(sender, Label).ForeColor = Color.Black
    End Sub

    Private Sub livTask_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles livTask.MouseDoubleClick
        ' The selected task's Tag string is passed unchanged to LoadATask after the task form is
        ' shown.
        If livTask.SelectedItems.Count = 0 Then Exit Sub
        Dim TaskDateString As String = livTask.SelectedItems(0).Tag
        frmTaskManage.Show()
        frmTaskManage.LoadATask(TaskDateString)
    End Sub

#End Region

#Region "Goto date panel"

    ''' <summary>
    ''' Hides the go-to-date panel without changing the displayed month.
    ''' </summary>
    Private Sub btnCancelGotoDate_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelGotoDate.Click
        panelGotoDate.Visible = False
    End Sub

    Private Sub btnGotoDate_Click(sender As System.Object, e As System.EventArgs) Handles btnGotoDate.Click
        ' An incomplete mask is ignored without a message.
        If Not masktxtGotoDate.MaskCompleted Then
            Exit Sub
        End If
        ' The masked text is expected as year/month/day.
        Dim spliting() As String = Split(masktxtGotoDate.Text, "/")
        Dim mShamsiCal As New PersianCalendar
        If spliting.Length < 3 Then
            Exit Sub
        End If
        Try
            Dim YearNo As Integer = CInt(spliting(0))
            Dim MonthNo As Integer = CInt(spliting(1))
            Dim DayNo As Integer = CInt(spliting(2))
            ' Quick range checks give the same invalid-date message: year 1 to 9377, month 1 to
            ' 12, day 1 to 31. A day that fits 31 but not the month, such as 31 in month 7 to 12,
            ' which have at most 30 days, passes here and is rejected by
            ' PersianCalendar.ToDateTime, which throws into the Catch below.
            If YearNo > 9377 Or YearNo < 1 Then
                ' MsgBoxRight with MsgBoxRtlReading lays the message box out right to left.
                MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                Exit Sub
            ElseIf MonthNo > 12 Or MonthNo < 1 Then
                MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                Exit Sub
            ElseIf DayNo > 31 Or DayNo < 1 Then
                MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                Exit Sub
            End If
            ' The date is built at 12:00 on that Jalali day; then CurrentpanelDate and
            ' CurrentPanelJalai are updated in that order and the month is drawn.
            Dim tmpDate As Date = mShamsiCal.ToDateTime(YearNo, MonthNo, DayNo, 12, 0, 0, 0)
            CurrentpanelDate = tmpDate
            CurrentPanelJalai = To_Hejri(CurrentpanelDate)
            MakeCalendar(CurrentPanelJalai)
        Catch ex As Exception
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Labels in months panel"

    ''' <summary>
    ''' Hover highlight for the month picker; the leave handler restores the panel's colour instead
    ''' of a fixed one.
    ''' </summary>
    Private Sub lblMonth_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblMonth1.MouseEnter, _
                                                                                            lblMonth10.MouseEnter, _
                                                                                            lblMonth11.MouseEnter, _
                                                                                            lblMonth12.MouseEnter, _
                                                                                            lblMonth2.MouseEnter, _
                                                                                            lblMonth3.MouseEnter, _
                                                                                            lblMonth4.MouseEnter, _
                                                                                            lblMonth5.MouseEnter, _
                                                                                            lblMonth6.MouseEnter, _
                                                                                            lblMonth7.MouseEnter, _
                                                                                            lblMonth8.MouseEnter, _
                                                                                    lblMonth9.MouseEnter
        CType(sender, Label).BackColor = Color.AliceBlue
    End Sub

    Private Sub lblMonth_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblMonth1.MouseLeave, _
                                                                                            lblMonth10.MouseLeave, _
                                                                                            lblMonth11.MouseLeave, _
                                                                                            lblMonth12.MouseLeave, _
                                                                                            lblMonth2.MouseLeave, _
                                                                                            lblMonth3.MouseLeave, _
                                                                                            lblMonth4.MouseLeave, _
                                                                                            lblMonth5.MouseLeave, _
                                                                                            lblMonth6.MouseLeave, _
                                                                                            lblMonth7.MouseLeave, _
                                                                                            lblMonth8.MouseLeave, _
                                                                                    lblMonth9.MouseLeave
        CType(sender, Label).BackColor = panelMonthsName.BackColor
    End Sub

    ''' <summary>
    ''' Clicking the caption moves one level up: from days to the months picker, then from months to
    ''' the years picker. In the years view the click does nothing.
    ''' </summary>
    Private Sub lblDateCaptionpanel_Click(sender As System.Object, e As System.EventArgs) Handles lblDateCaptionpanel.Click
        Select Case currentlyShownInPanel.ToLower
            Case "days"
                CalendarPanel.Visible = False
                WeekdayNamePanel.Visible = False
                ' In the months view the caption shows only the year, which NextYear and PrevYear
                ' then change.
                lblDateCaptionpanel.Text = CurrentPanelJalai.Year_
                panelMonthsName.Visible = True
                currentlyShownInPanel = "Months"
            Case "months"
                panelMonthsName.Visible = False
                ' PreviewDecade fills the year labels and caption before the years panel is made
                ' visible.
                PreviewDecade()
                panelYears.Visible = True
                currentlyShownInPanel = "Years"
        End Select

    End Sub

    ''' <summary>
    ''' Each month label's Tag holds its month number; the day is set to 15 because every Jalali
    ''' month has a 15th, so ToDateTime cannot fail on the day.
    ''' </summary>
    Private Sub lblMonth_Click(sender As System.Object, e As System.EventArgs) Handles lblMonth1.Click, _
                                                                                        lblMonth10.Click, _
                                                                                        lblMonth11.Click, _
                                                                                        lblMonth12.Click, _
                                                                                        lblMonth2.Click, _
                                                                                        lblMonth3.Click, _
                                                                                        lblMonth4.Click, _
                                                                                        lblMonth5.Click, _
                                                                                        lblMonth6.Click, _
                                                                                        lblMonth7.Click, _
                                                                                        lblMonth8.Click, _
                                                                                        lblMonth9.Click
        CurrentPanelJalai.Month_ = CInt(CType(sender, Label).Tag)
        CurrentPanelJalai.Day_ = 15

        Dim mShamsiCal As New PersianCalendar
        Try
            ' Rebuilds the Gregorian date from the Jalali year and month chosen in the pickers,
            ' then reconverts so both shared fields agree before the grid is drawn.
            Dim tmpDate As Date = mShamsiCal.ToDateTime(CurrentPanelJalai.Year_, CurrentPanelJalai.Month_, CurrentPanelJalai.Day_, 12, 0, 0, 0)
            CurrentpanelDate = tmpDate
            CurrentPanelJalai = To_Hejri(CurrentpanelDate)
            panelMonthsName.Visible = False
            MakeCalendar(CurrentPanelJalai)
        Catch ex As Exception
            panelMonthsName.Visible = False
        End Try
    End Sub

#End Region

#Region "Labels in years panel"

    ''' <summary>
    ''' Hover highlight for the years picker, restored to the panel's colour on leave.
    ''' </summary>
    Private Sub lblYear_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblYear1.MouseEnter, _
                                                                                        lblYear10.MouseEnter, _
                                                                                        lblYear2.MouseEnter, _
                                                                                        lblYear3.MouseEnter, _
                                                                                        lblYear4.MouseEnter, _
                                                                                        lblYear5.MouseEnter, _
                                                                                        lblYear6.MouseEnter, _
                                                                                        lblYear7.MouseEnter, _
                                                                                        lblYear8.MouseEnter, _
                                                                                    lblYear9.MouseEnter
        CType(sender, Label).BackColor = Color.AliceBlue
    End Sub

    Private Sub lblYear_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblYear1.MouseLeave, _
                                                                                        lblYear10.MouseLeave, _
                                                                                        lblYear2.MouseLeave, _
                                                                                        lblYear3.MouseLeave, _
                                                                                        lblYear4.MouseLeave, _
                                                                                        lblYear5.MouseLeave, _
                                                                                        lblYear6.MouseLeave, _
                                                                                        lblYear7.MouseLeave, _
                                                                                        lblYear8.MouseLeave, _
                                                                                    lblYear9.MouseLeave
        CType(sender, Label).BackColor = panelYears.BackColor
    End Sub

    ''' <summary>
    ''' The clicked label's text becomes the year and the view drops back to the months picker;
    ''' CurrentpanelDate is not touched until a month is chosen.
    ''' </summary>
    Private Sub lblYear_Click(sender As System.Object, e As System.EventArgs) Handles lblYear1.Click, _
                                                                                    lblYear10.Click, _
                                                                                    lblYear2.Click, _
                                                                                    lblYear3.Click, _
                                                                                    lblYear4.Click, _
                                                                                    lblYear5.Click, _
                                                                                    lblYear6.Click, _
                                                                                    lblYear7.Click, _
                                                                                    lblYear8.Click, _
                                                                                    lblYear9.Click

        CurrentPanelJalai.Year_ = CInt(CType(sender, Label).Text)
        panelYears.Visible = False
        currentlyShownInPanel = "Months"
        lblDateCaptionpanel.Text = CurrentPanelJalai.Year_
        panelMonthsName.Visible = True
    End Sub

#End Region

    ''' <summary>
    ''' Hover colour for the caption, which is clickable in the days and months views.
    ''' </summary>
    Private Sub lblDateCaptionpanel_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblDateCaptionpanel.MouseEnter
        CType(sender, Label).ForeColor = Color.MediumBlue
    End Sub

    Private Sub lblDateCaptionpanel_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lblDateCaptionpanel.MouseLeave
        CType(sender, Label).ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The menu item and the button both toggle the go-to-date panel, and the caret is put at the
    ''' start of the masked box so typing fills it from the first position.
    ''' </summary>
    Private Sub GotoDate_Click(sender As System.Object, e As System.EventArgs) Handles menuGotoDate.Click, lblGotoDate.Click
        panelGotoDate.Visible = Not panelGotoDate.Visible
        masktxtGotoDate.SelectionStart = 0
        masktxtGotoDate.Focus()
    End Sub
End Class
