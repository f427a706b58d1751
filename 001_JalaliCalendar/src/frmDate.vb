''' <summary>
''' Shows one selected day on a desktop calendar window: its Jalali, Hijri and Gregorian dates, the
''' events that match it, prayer times for the configured city, the day's memo file and the tasks
''' that fall on it. SetDates turns a Gregorian date into the three date fields. The four public
''' Make...Window methods then read only those fields to fill the date, prayer-time, memo and task
''' panels, so SetDates must run before them. The previous, next and today buttons move the
''' Gregorian date and repeat that sequence. Window level, size and which items appear come from
''' My.Settings.
''' </summary>
Public Class frmDate
    ''' <summary>
    ''' The same day held in three calendars. SetDates writes all three together and the Make
    ''' methods only read them, so setting one alone would leave the panels showing different days.
    ''' </summary>
    Private theJalaliDate As ShamsiDate.JalaliDate
    Private theGregDate As DateTime
    Private theHijriDate As HijriRecord

    ''' <summary>
    ''' Recomputes the Jalali and Hijri fields from the given Gregorian date but updates no control,
    ''' so the Make...Window methods must be called afterwards to show the new day.
    ''' </summary>
    Public Sub SetDates(ByVal theDate As Date)
        theGregDate = theDate
        theJalaliDate = ShamsiDate.To_Hejri(theDate)
        theHijriDate = CalcHijriDate(theDate, "SetBySetting")
    End Sub

    ''' <summary>
    ''' Applies the stored level: 0 is a normal window, 1 stays above other windows and 2 is
    ''' attached to the desktop. Any other value matches no case and changes nothing. The
    ''' transparent flag picks the faded icon used while the pointer is not over the button, as on
    ''' load. The click handler passes False because the pointer is on the button at that moment.
    ''' </summary>
    Private Sub SetDesktopLevel(Optional ByVal transparent As Boolean = False)
        Select Case My.Settings.DeskCalDesktopLevel
            Case 0
                Me.DesktopAttached = False
                Me.TopMost = False
                ToolTip1.SetToolTip(lblDesktopLevel, "سطح پنجره: عادی")
                lblDesktopLevel.Image = IIf(transparent, My.Resources.deskcal_normal_Transparent, My.Resources.deskcal_normal)
            Case 1
                Me.DesktopAttached = False
                Me.TopMost = True
                ToolTip1.SetToolTip(lblDesktopLevel, "سطح پنجره: بالاتر از همه پنجره ها")
                lblDesktopLevel.Image = IIf(transparent, My.Resources.deskcal_OnTop_Transparent, My.Resources.deskcal_OnTop)
            Case 2
                Me.DesktopAttached = True
                Me.TopMost = False
                ToolTip1.SetToolTip(lblDesktopLevel, "سطح پنجره: پایین تر از همه پنجره ها")
                lblDesktopLevel.Image = IIf(transparent, My.Resources.deskcal_Under_Transparent, My.Resources.deskcal_Under)
        End Select
    End Sub

    Public Sub MakeDateWindow()
        MakeDate()
    End Sub
    ''' <summary>
    ''' Fills the date panel for the stored day and gathers events from the shared EventsData
    ''' collection, whose keys have the form "type,month,day".
    ''' </summary>
    Private Sub MakeDate()
        Dim lblStr As String
        lblDateTitle.Text = Days_Name(theJalaliDate.Weekday_)
        lblJalaliDateDay.Text = theJalaliDate.Day_.ToString()
        lblJalaliDateMonth.Text = Months_Name(theJalaliDate.Month_)
        lblJalaliDateYear.Text = theJalaliDate.Year_.ToString()
        lblDateHijriGreg.Text = ""
        ' The Hijri and Gregorian lines share one label. Each is added only when its setting is
        ' on, and they are joined by a line break only when both are present. The label hides when
        ' both settings are off.
        If My.Settings.DeskCalShowHijriDate Then lblDateHijriGreg.Text = theHijriDate.Day & " " & Hijri_MonthsName(theHijriDate.Month) & " " & theHijriDate.Year
        If My.Settings.DeskCalShowGregDate Then
            If lblDateHijriGreg.Text.Trim <> "" Then lblDateHijriGreg.Text &= "" & vbCrLf
            lblDateHijriGreg.Text &= "" & theGregDate.Day.ToString & " " & Greg_MonthName(theGregDate.Month) & " " & theGregDate.Year
        End If
        lblDateHijriGreg.Visible = lblDateHijriGreg.Text.Trim <> ""


        ' Number of calendar days from today to the shown day: positive for days ahead, negative
        ' for days behind. Only -1 to 2 get a word (yesterday, today, tomorrow, day after
        ' tomorrow). For example, a day three days ahead gives 3 and leaves the label empty.
        Dim dayDiff As Long
        dayDiff = DateDiff(DateInterval.Day, Date.Today, theGregDate)
        If dayDiff <= 2 And dayDiff >= -1 Then
            Select Case dayDiff
                Case 1 : lblCurrentDate.Text = "فردا"
                Case 2 : lblCurrentDate.Text = "پس فردا"
                Case -1 : lblCurrentDate.Text = "دیروز"
                Case 0 : lblCurrentDate.Text = "امروز"
            End Select
        Else : lblCurrentDate.Text = ""
        End If

        ' Lookup order is fixed Jalali events, variable-month Jalali events, Gregorian events,
        ' then Hijri events. Each match whose NotShow is False is appended on its own line. For
        ' example, Jalali month 1 day 1 looks up "1,1,1" and then "4,1,1".
        Dim tempRecord As EventRecord

        lblStr = ""

        tempRecord.strKey = "1," & theJalaliDate.Month_.ToString & "," & theJalaliDate.Day_.ToString      'پیدا کردن مناسبت های شمسی
        If EventsData.Contains(tempRecord.strKey) Then
            tempRecord = EventsData(tempRecord.strKey)
            If tempRecord.NotShow = False Then lblStr = tempRecord.EventText
        End If

        tempRecord.strKey = "4," & theJalaliDate.Month_.ToString & "," & theJalaliDate.Day_.ToString      'پیدا کردن مناسبت های شمسی با ماه متغییر
        If EventsData.Contains(tempRecord.strKey) Then
            tempRecord = EventsData(tempRecord.strKey)
            If tempRecord.NotShow = False Then
                If lblStr <> "" Then lblStr &= vbCrLf
                lblStr &= tempRecord.EventText
            End If
        End If

        'پیدا کردن مناسبت های میلادی
        tempRecord.strKey = "3," & theGregDate.Month.ToString & "," & theGregDate.Day.ToString
        If EventsData.Contains(tempRecord.strKey) Then
            tempRecord = EventsData(tempRecord.strKey)
            If tempRecord.NotShow = False Then
                If lblStr <> "" Then lblStr &= vbCrLf
                lblStr &= tempRecord.EventText
            End If
        End If

        ' On the 29th of a 29-day Hijri month the lookup uses day 31 instead of 29, so an event
        ' stored under day 31 shows on the last day of a short month. For example, day 29 of month
        ' 9 with MonthLenght 29 looks up "2,9,31", and "2,9,29" is not looked up that day.
        If theHijriDate.Day = 29 And theHijriDate.MonthLenght = 29 Then
            tempRecord.strKey = "2," & theHijriDate.Month.ToString & ",31"       'onhijri day and month day is 31
        Else
            tempRecord.strKey = "2," & theHijriDate.Month.ToString & "," & theHijriDate.Day.ToString
        End If

        If EventsData.Contains(tempRecord.strKey) Then
            tempRecord = EventsData(tempRecord.strKey)
            If tempRecord.NotShow = False Then
                If lblStr <> "" Then lblStr &= vbCrLf
                lblStr &= tempRecord.EventText
            End If
        End If

        ' When nothing matched, the event label is cleared and hidden.
        If lblStr <> "" Then
            lblEvent.Text = lblStr
            lblEvent.Visible = True
        Else
            lblEvent.Text = ""
            lblEvent.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the prayer-time labels first, then fixes the title label's width to the panel's inner
    ''' width (height 10 to 100) so the city name wraps inside the padding. The panel's visibility
    ''' follows DeskCalShowOughat.
    ''' </summary>
    Public Sub MakeOughatWindow()
        MakeOughat()
        If My.Settings.DeskCalShowOughat Then
            lblOughatTitle.MaximumSize = New Size(panelOughat.Width - panelOughat.Padding.Left - panelOughat.Padding.Right, 100)
            lblOughatTitle.MinimumSize = New Size(panelOughat.Width - panelOughat.Padding.Left - panelOughat.Padding.Right, 10)
            panelOughat.Visible = True
        Else
            panelOughat.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Computes prayer times for the shown Gregorian day at the configured city. It lists each
    ''' enabled entry, with names in lblOughat and times in lblOughatTime, one entry per line in
    ''' both.
    ''' </summary>
    Private Sub MakeOughat()
        Dim year As Integer
        Dim month As Integer
        Dim day As Integer
        Dim latitude As Double
        Dim longitude As Double
        Dim utcOffset As Double

        ' The calculation, Asr and midnight methods are taken straight from settings and passed to
        ' PrayTimes unchanged.
        Dim prayerTimes As PrayTimes = New PrayTimes(My.Settings.OughatCalculationMethod, _
                        My.Settings.OughatAsrCalculationMethod, _
                        My.Settings.OughatMidNightCalculationMethod)


        ' Index 0 means the system time zone. Its offset is read at a fixed January date, so it
        ' does not change with the shown day, and daylight saving is passed separately as
        ' OughatUseDayLightSaving. Hours plus minutes over 60 gives decimal hours: +03:30 gives 3
        ' + 30/60 = 3.5, and -03:30 gives -3 + -30/60 = -3.5.
        If My.Settings.OughatTimeZoneIndex = 0 Then
            utcOffset = TimeZone.CurrentTimeZone.GetUtcOffset(New Date(2012, 1, 1)).Hours + (TimeZone.CurrentTimeZone.GetUtcOffset(New Date(2012, 1, 1)).Minutes / 60)
        Else
            utcOffset = My.Settings.OughatTimeZone
        End If

        year = theGregDate.Year
        month = theGregDate.Month
        day = theGregDate.Day
        ' City_Y supplies the latitude and City_X the longitude.
        latitude = My.Settings.City_Y
        longitude = My.Settings.City_X
        Dim timeValues() As String
        ' timeValues is indexed the same way as PrayTimes.timeNames; the code below reads entries
        ' 0 to 8.
        timeValues = prayerTimes.getDatePrayerTimes(year, month, day, latitude, longitude, utcOffset, My.Settings.OughatUseDayLightSaving)

        Dim blanktitles As String
        Dim blanktimes As String

        blanktitles = ""
        blanktimes = ""
        ' Entry 8 comes first, then entries 0 to 7 in order. Each later entry adds a line break to
        ' both strings only if something is already listed, so titles and times stay on matching
        ' lines. With only entries 0 and 2 enabled, each label gets exactly two lines.
        If My.Settings.DeskCalShowImsak Then
            blanktitles = PrayTimes.timeNames(8) & ":"
            blanktimes &= timeValues(8)
        End If
        If My.Settings.DeskCalShowAzanSob Then
            If blanktitles <> "" Then
                blanktitles &= vbCrLf
                blanktimes &= vbCrLf
            End If
            blanktitles &= PrayTimes.timeNames(0) & ":"
            blanktimes &= timeValues(0)
        End If

        If My.Settings.DeskCalShowTolou Then
            If blanktitles <> "" Then
                blanktitles &= vbCrLf
                blanktimes &= vbCrLf
            End If
            blanktitles &= PrayTimes.timeNames(1) & ":"
            blanktimes &= timeValues(1)
        End If

        If My.Settings.DeskCalShowAzanZohr Then
            If blanktitles <> "" Then
                blanktitles &= vbCrLf
                blanktimes &= vbCrLf
            End If
            blanktitles &= PrayTimes.timeNames(2) & ":"
            blanktimes &= timeValues(2)
        End If
        If My.Settings.DeskCalShowAsr Then
            If blanktitles <> "" Then
                blanktitles &= vbCrLf
                blanktimes &= vbCrLf
            End If
            blanktitles &= PrayTimes.timeNames(3) & ":"
            blanktimes &= timeValues(3)
        End If
        If My.Settings.DeskCalShowGhoroub Then
            If blanktitles <> "" Then
                blanktitles &= vbCrLf
                blanktimes &= vbCrLf
            End If
            blanktitles &= PrayTimes.timeNames(4) & ":"
            blanktimes &= timeValues(4)
        End If
        If My.Settings.DeskCalShowAzanMaghreb Then
            If blanktitles <> "" Then
                blanktitles &= vbCrLf
                blanktimes &= vbCrLf
            End If
            blanktitles &= PrayTimes.timeNames(5) & ":"
            blanktimes &= timeValues(5)
        End If
        If My.Settings.DeskCalShowIsha Then
            If blanktitles <> "" Then
                blanktitles &= vbCrLf
                blanktimes &= vbCrLf
            End If
            blanktitles &= PrayTimes.timeNames(6) & ":"
            blanktimes &= timeValues(6)
        End If
        If My.Settings.DeskCalShowMidNight Then
            If blanktitles <> "" Then
                blanktitles &= vbCrLf
                blanktimes &= vbCrLf
            End If
            blanktitles &= PrayTimes.timeNames(7) & ":"
            blanktimes &= timeValues(7)
        End If

        ' With nothing enabled the panel hides, and the labels keep whatever text they had before.
        If blanktitles <> "" Then
            lblOughat.Text = blanktitles
            lblOughatTime.Text = blanktimes
            lblOughatTitle.Text = My.Settings.CityName
            panelOughat.Visible = True
        Else
            panelOughat.Visible = False
        End If
    End Sub

    Public Sub MakeMemoWindow()
        MakeMemo()
    End Sub
    ''' <summary>
    ''' Loads the memo for the shown Jalali day from the memo folder. The file name is
    ''' year-month-day.jcl without zero padding, so month 3 day 7 ends in "-3-7.jcl", not
    ''' "-03-07.jcl".
    ''' </summary>
    Private Sub MakeMemo()

        Dim FileContent As String
        Dim FilePath As String
        FilePath = Functions.GetMeMemoFolder() & theJalaliDate.Year_.ToString & "-" & theJalaliDate.Month_.ToString & "-" & theJalaliDate.Day_.ToString & ".jcl"
        If My.Computer.FileSystem.FileExists(FilePath) Then
            ' The whole file text becomes both the label text and its tooltip, so a long memo can
            ' still be read on hover.
            FileContent = My.Computer.FileSystem.ReadAllText(FilePath)
            lblMemo.Text = FileContent
            ToolTip1.SetToolTip(lblMemo, FileContent)
            panelMemo.Visible = True

        Else
            ' With no file, the placeholder says that no memo is recorded for this day. The
            ' tooltip invites a double-click on the text, which lblMemo_MouseDoubleClick handles
            ' by opening the new-memo panel for this day.
            lblMemo.Text = "یادداشتی برای این روز ثبت نشده است."
            ToolTip1.SetToolTip(lblMemo, "برای ثبت یادداشت روی این متن دوبار کلیک کنید.")
        End If
    End Sub

    ''' <summary>
    ''' Fills the task tree, then sizes the panel to show at most DeskCalMaxShowTask rows plus the
    ''' title and padding. For example, 5 tasks with a limit of 3, ItemHeight 16, a title of 20 and
    ''' padding 4+4 gives 3*16+20+8 = 76.
    ''' </summary>
    Public Sub MakeTaskWindow()
        MakeTask()
        If trvTask.Nodes.Count <> 0 Then
            Dim taskcount As Integer
            taskcount = IIf(My.Settings.DeskCalMaxShowTask >= trvTask.Nodes.Count, trvTask.Nodes.Count, My.Settings.DeskCalMaxShowTask)
            panelTask.Height = (taskcount * trvTask.ItemHeight) + lblTaskTitle.Height + panelTask.Padding.Top + panelTask.Padding.Bottom
            panelTask.Visible = True
        Else
            panelTask.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the task tree from taskData, a collection indexed from 1. It adds each task whose
    ''' date range covers the shown Jalali day and whose repeat rule matches that day.
    ''' </summary>
    Private Sub MakeTask()
        Dim lblStr As String = ""
        Dim fromdate As ShamsiDate.JalaliDate
        Dim todate As ShamsiDate.JalaliDate
        Dim tempArr() As String

        Dim activeDate As ShamsiDate.JalaliDate

        activeDate = theJalaliDate

        trvTask.Nodes.Clear()
        Dim t As TaskRecord
        Dim i As Integer

        For i = 1 To taskData.Count
            t = taskData(i)

            ' Dates are stored as "year/month/day" text. A value without three numeric parts
            ' throws in CInt or on the array index.
            tempArr = Split(t.StartDate, "/")
            fromdate.Year_ = CInt(tempArr(0))
            fromdate.Month_ = CInt(tempArr(1))
            fromdate.Day_ = CInt(tempArr(2))

            If t.EndDate = "-" Then
                todate.Year_ = 2000
                todate.Month_ = 12
                todate.Day_ = 29
            Else
                tempArr = Split(t.EndDate, "/")
                todate.Year_ = CInt(tempArr(0))
                todate.Month_ = CInt(tempArr(1))
                todate.Day_ = CInt(tempArr(2))
            End If

            ' StartDate holds the priority, passed as both image keys so the node shows that
            ' priority's icon from the image list assigned on load. EndDate holds the node text:
            ' the repeat time, then the title.
            Dim StartDate As String = t.Periority
            Dim EndDate As String = ""

            ' Repeat modes are compared as Persian text meaning once, daily, weekly, monthly and
            ' yearly. Any other mode adds nothing.
            Select Case t.RepeatMode
                Case "یکبار"
                    'Reapet once on this time period
                    todate.Year_ = fromdate.Year_
                    todate.Month_ = fromdate.Month_
                    todate.Day_ = fromdate.Day_

                    If BetweenDate(fromdate, activeDate, todate) Then
                        EndDate = t.RepeatTime.ToString
                        EndDate &= " " & t.Title.ToString
                        ' Nodes are keyed by task key, so a task already in the tree is not added
                        ' twice.
                        If Not trvTask.Nodes.ContainsKey(t.Key) Then
                            trvTask.Nodes.Add(t.Key, EndDate, StartDate, StartDate)
                            trvTask.Nodes(t.Key).Tag = t.Key
                            trvTask.Nodes(t.Key).ToolTipText = t.Details
                        End If
                    End If
                Case "روزانه"

                    If BetweenDate(fromdate, activeDate, todate) Then
                        EndDate = t.RepeatTime.ToString
                        EndDate &= " " & t.Title.ToString
                        If Not trvTask.Nodes.ContainsKey(t.Key) Then
                            trvTask.Nodes.Add(t.Key, EndDate, StartDate, StartDate)
                            trvTask.Nodes(t.Key).Tag = t.Key
                            trvTask.Nodes(t.Key).ToolTipText = t.Details
                        End If
                    End If

                Case "هفتگی"
                    If BetweenDate(fromdate, activeDate, todate) Then
                        ' Weekly tasks match by weekday name, so RepeatWeekDay must hold exactly
                        ' the text that Days_Name returns.
                        If Days_Name(activeDate.Weekday_) = t.RepeatWeekDay Then
                            EndDate = t.RepeatTime.ToString
                            EndDate &= " " & t.Title.ToString
                            If Not trvTask.Nodes.ContainsKey(t.Key) Then
                                trvTask.Nodes.Add(t.Key, EndDate, StartDate, StartDate)
                                trvTask.Nodes(t.Key).Tag = t.Key
                                trvTask.Nodes(t.Key).ToolTipText = t.Details
                            End If
                        End If
                    End If

                Case "ماهانه"

                    If BetweenDate(fromdate, activeDate, todate) Then
                        ' Monthly tasks match the Jalali day number against RepeatMonthDay, so
                        ' "15" shows on the 15th of every month in range.
                        If activeDate.Day_ = CInt(t.RepeatMonthDay) Then
                            EndDate = t.RepeatTime.ToString
                            EndDate &= " " & t.Title.ToString
                            If Not trvTask.Nodes.ContainsKey(t.Key) Then
                                trvTask.Nodes.Add(t.Key, EndDate, StartDate, StartDate)
                                trvTask.Nodes(t.Key).Tag = t.Key
                                trvTask.Nodes(t.Key).ToolTipText = t.Details
                            End If
                        End If
                    End If

                Case "سالانه"

                    If BetweenDate(fromdate, activeDate, todate) Then
                        ' Yearly tasks compare "month/day" text without zero padding, so
                        ' RepeatMonthDay "1/5" matches month 1 day 5 but "01/05" never matches.
                        If activeDate.Month_.ToString & "/" & activeDate.Day_.ToString = t.RepeatMonthDay Then
                            EndDate = t.RepeatTime.ToString
                            EndDate &= " " & t.Title.ToString
                            If Not trvTask.Nodes.ContainsKey(t.Key) Then
                                trvTask.Nodes.Add(t.Key, EndDate, StartDate, StartDate)
                                trvTask.Nodes(t.Key).Tag = t.Key
                                trvTask.Nodes(t.Key).ToolTipText = t.Details
                            End If
                        End If
                    End If
            End Select
        Next

        ' Sort orders nodes by their text, which starts with the repeat time, so tasks are listed
        ' by that time compared as text.
        trvTask.Sort()
    End Sub

    ''' <summary>
    ''' Pointer position inside the pressed control when a left-button drag starts.
    ''' </summary>
    Dim intXmove As Integer
    Dim intYmove As Integer
    ''' <summary>
    ''' The header panel and the current-date label share these handlers, so the window can be
    ''' dragged by either.
    ''' </summary>
    Private Sub panelHeader_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelHeader.MouseDown, lblCurrentDate.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.intXmove = e.X
            Me.intYmove = e.Y
        End If
    End Sub

    Private Sub panelHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelHeader.MouseMove, lblCurrentDate.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim xPos As Integer
            Dim yPos As Integer

            ' e.X and e.Y are relative to the control, which moves with the form. Each move
            ' therefore shifts the form by how far the pointer has left the pressed point, keeping
            ' that point under the pointer.
            xPos = CType(e.X, Integer)
            yPos = CType(e.Y, Integer)
            Me.Top += yPos - Me.intYmove
            Me.Left += xPos - Me.intXmove
        End If
    End Sub

    Private Sub panelHeader_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelHeader.MouseUp, lblCurrentDate.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ending a drag stores the new location through frmMainForm.SaveWindowsLocation.
            frmMainForm.SaveWindowsLocation()
        End If
    End Sub

    Private Sub trvTask_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles trvTask.NodeMouseDoubleClick
        ' Nodes with children, or with tags beginning "Cat-", are not tasks and are ignored. Show
        ' runs before LoadATask, so on a first show the task form's Load handler has already run
        ' before the task is loaded into it.
        If e.Node.Nodes.Count > 0 Or Strings.Left(CStr(e.Node.Tag), 4) = "Cat-" Then Exit Sub
        Dim TaskKey As String
        TaskKey = CStr(e.Node.Tag)
        frmTaskManage.Show()
        frmTaskManage.LoadATask(TaskKey)
    End Sub

    Private Sub frmDate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the current size when the window closes; frmDate_Load reads it back, and Save
        ' also writes any level change made by clicking.
        My.Settings.DeskCalFormHeight = Me.Height
        My.Settings.DeskCalFormWidth = Me.Width
        My.Settings.Save()
    End Sub

    Private Sub frmDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the size, shows the faded level icon and sets the dates to today. The panels
        ' stay empty until the Make...Window methods run. The image list lets the priority image
        ' keys on task nodes resolve.
        Me.Width = My.Settings.DeskCalFormWidth
        Me.Height = My.Settings.DeskCalFormHeight
        SetDesktopLevel(True)
        SetDates(Date.Today)
        trvTask.ImageList = frmMainForm.imglstTaskPeriority

    End Sub

    ''' <summary>
    ''' Entering any control in a panel highlights the panel, and leaving restores its resting
    ''' colours. Child controls are wired too, because moving onto a child raises MouseLeave on the
    ''' panel itself.
    ''' </summary>
    Private Sub panelDate_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles panelDate.MouseEnter, lblJalaliDateDay.MouseEnter, lblJalaliDateMonth.MouseEnter, lblJalaliDateYear.MouseEnter, lblDateTitle.MouseEnter, lblEvent.MouseEnter, lblDateHijriGreg.MouseEnter
        panelDate.ForeColor = Color.Black
        panelDate.BackColor = Color.MistyRose
        panelJalaliDate.BackColor = Color.PaleGreen
    End Sub

    Private Sub panelDate_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles panelDate.MouseLeave, lblJalaliDateDay.MouseLeave, lblJalaliDateMonth.MouseLeave, lblJalaliDateYear.MouseLeave, lblDateTitle.MouseLeave, lblEvent.MouseLeave, lblDateHijriGreg.MouseLeave
        panelDate.ForeColor = Me.ForeColor
        panelDate.BackColor = Color.AntiqueWhite
        panelJalaliDate.BackColor = Color.LightGreen
    End Sub

    Private Sub panelOughat_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles panelOughat.MouseEnter, lblOughat.MouseEnter, lblOughatTitle.MouseEnter, lblOughatTime.MouseEnter
        panelOughat.ForeColor = Color.Black
        panelOughat.BackColor = Color.Gold
    End Sub

    Private Sub panelOughat_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles panelOughat.MouseLeave, lblOughat.MouseLeave, lblOughatTitle.MouseLeave, lblOughatTime.MouseLeave
        panelOughat.ForeColor = Me.ForeColor
        panelOughat.BackColor = Color.LightYellow
    End Sub

    Private Sub lblMemo_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblMemo.MouseDoubleClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            frmMemories.NewMemoDay = theJalaliDate.Day_
            frmMemories.NewMemoMonth = theJalaliDate.Month_
            frmMemories.NewMemoYear = theJalaliDate.Year_
            frmMemories.Show()
            frmMemories.GotoNewMemoPanel()
        End If
    End Sub

    Private Sub panelMemo_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles panelMemo.MouseEnter, lblMemo.MouseEnter, lblMemoTitle.MouseEnter
        panelMemo.ForeColor = Color.Black
        panelMemo.BackColor = Color.LightSteelBlue
    End Sub

    Private Sub panelMemo_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles panelMemo.MouseLeave, lblMemo.MouseLeave, lblMemoTitle.MouseLeave
        panelMemo.ForeColor = Me.ForeColor
        panelMemo.BackColor = Color.Lavender
    End Sub

    Private Sub panelTask_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles panelTask.MouseEnter, lblTaskTitle.MouseEnter, trvTask.MouseEnter
        panelTask.ForeColor = Color.Black
        trvTask.ForeColor = Color.Black
        panelTask.BackColor = Color.PaleTurquoise
        trvTask.BackColor = Color.PaleTurquoise
    End Sub

    Private Sub panelTask_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles panelTask.MouseLeave, lblTaskTitle.MouseLeave, trvTask.MouseLeave
        panelTask.ForeColor = Me.ForeColor
        trvTask.ForeColor = Me.ForeColor
        panelTask.BackColor = Color.Azure
        trvTask.BackColor = Color.Azure
    End Sub

    Private Sub lblDesktopLevel_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDesktopLevel.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Each left click cycles the level 0 to 1 to 2 and back to 0 through Mod 3. The
            ' setting changes in memory and is saved on close.
            My.Settings.DeskCalDesktopLevel = (My.Settings.DeskCalDesktopLevel + 1) Mod 3
            SetDesktopLevel()
        End If
    End Sub

    Private Sub lblTopBarClose_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTopBarClose.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Clears the shared visibility flag before closing. Closing then runs
            ' frmDate_FormClosed, which saves the size and settings.
            ShamsiDate.blnDeskCalVisible = False
            Me.Close()
        End If
    End Sub

    Private Sub lblNextPrevTodayDay_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblToday.MouseClick, lblNextDay.MouseClick, lblPrevDay.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim lblName As String
            ' The three buttons share one handler and are told apart by control name. SetDates
            ' must run before the four Make calls, because they read only the stored dates.
            lblName = CType(sender, Label).Name
            If lblName = lblNextDay.Name Then
                theGregDate = DateAdd(DateInterval.Day, +1, theGregDate)
            ElseIf lblName = lblPrevDay.Name Then
                theGregDate = DateAdd(DateInterval.Day, -1, theGregDate)
            ElseIf lblName = lblToday.Name Then
                theGregDate = Date.Today
            End If
            SetDates(theGregDate)
            MakeDateWindow()
            MakeOughatWindow()
            MakeMemoWindow()
            MakeTaskWindow()
        End If
    End Sub

    Private Sub lblTopBarClose_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblTopBarClose.MouseEnter
        ' Icon buttons show a solid image while hovered and a transparent one otherwise, matching
        ' the faded images they show at rest.
        lblTopBarClose.Image = My.Resources.deskcal_close
    End Sub

    Private Sub lblTopBarClose_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lblTopBarClose.MouseLeave
        lblTopBarClose.Image = My.Resources.deskcal_close_Transparent
    End Sub

    Private Sub lblDesktopLevel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblDesktopLevel.MouseEnter
        ' Shows the solid icon of the current level while hovered; the leave handler below
        ' restores the faded one for the same level.
        Select Case My.Settings.DeskCalDesktopLevel
            Case 0 : lblDesktopLevel.Image = My.Resources.deskcal_normal
            Case 1 : lblDesktopLevel.Image = My.Resources.deskcal_OnTop
            Case 2 : lblDesktopLevel.Image = My.Resources.deskcal_Under
        End Select
    End Sub

    Private Sub lblDesktopLevel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lblDesktopLevel.MouseLeave
        Select Case My.Settings.DeskCalDesktopLevel
            Case 0 : lblDesktopLevel.Image = My.Resources.deskcal_normal_Transparent
            Case 1 : lblDesktopLevel.Image = My.Resources.deskcal_OnTop_Transparent
            Case 2 : lblDesktopLevel.Image = My.Resources.deskcal_Under_Transparent
        End Select
    End Sub

    Private Sub lblNextDay_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblNextDay.MouseEnter
        ' The next, today and previous buttons follow the same hover pattern: solid image on
        ' enter, transparent image on leave.
        lblNextDay.Image = My.Resources.deskcal_next
    End Sub

    Private Sub lblNextDay_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lblNextDay.MouseLeave
        lblNextDay.Image = My.Resources.deskcal_next_Transparent
    End Sub

    Private Sub lblToday_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblToday.MouseEnter
        lblToday.Image = My.Resources.deskcal_today
    End Sub

    Private Sub lblToday_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lblToday.MouseLeave
        lblToday.Image = My.Resources.deskcal_today_Transparent
    End Sub

    Private Sub lblPrevDay_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblPrevDay.MouseEnter
        lblPrevDay.Image = My.Resources.deskcal_prev
    End Sub

    Private Sub lblPrevDay_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lblPrevDay.MouseLeave
        lblPrevDay.Image = My.Resources.deskcal_prev_Transparent
    End Sub
End Class
