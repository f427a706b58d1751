' Hidden main form that owns the tray icon and drives the application from the TimerDate timer. On
' each tick it may rotate the wallpaper, notices when the day has changed, and fires any of
' today's alarms whose hour and minute match the clock. AddAlarm rebuilds the shared AlarmList
' from the prayer-time settings and from taskData, so it has to run again after a day change or a
' settings change; TimerDate_Tick and AfterCloseOptions make those calls. MakeNotifyIcon refreshes
' the tray tooltip, icon and copy-date menu from today's date, while MakeDesktopCal and
' SetPanelsOnDesktop build and place the desktop calendar window frmDate. Load reads settings and
' lists before the first tick, and closing releases the Ctrl+Alt+W hotkey that WndProc turns into
' a wallpaper change.
Imports JalaliCalendar.Functions
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Public Class frmMainForm
    ''' <summary>
    ''' Time elapsed since the last wallpaper change, counted in the unit named by
    ''' DesktopWallpaperChangeIntervalMode. It is recomputed on every tick and compared with
    ''' DesktopWallpaperChangeInterval.
    ''' </summary>
    Private diffChange As Long
    ''' <summary>
    ''' Day the timer last handled. Each tick compares it with Date.Today to notice a midnight
    ''' rollover. Load sets it first, so the first tick is not taken for a day change.
    ''' </summary>
    Private OldDate As Date
    ''' <summary>
    ''' Jalali form of OldDate, kept in step with it both in Load and on each day change.
    ''' </summary>
    Private OldJalaliDate As JalaliDate
    'Boolean for show DeskCal On Start
    Private FirstShowDeskCal As Boolean = True
    'Alarm
    Private AlarmList As New Collection
    Dim hasAlarm As Boolean
    ''' <summary>
    ''' Loop cursor for the alarm scan in TimerDate_Tick. It is kept at class level but reset to 1
    ''' at the start of every scan.
    ''' </summary>
    Dim itIndex As Integer
    ''' <summary>
    ''' Attachment texts of the alarms fired in the current tick, each one prefixed by a line break.
    ''' ShowAlarm hands the string to frmAlarm and then empties it.
    ''' </summary>
    Private attachmentList As String = ""
    Private strSelectedNode As String = ""

    ' The <DllImport> attribute can be applied to static, extern method declarations. 
    ' RegisterHotKey returns an int, it is not void (no return type). 
    <System.Runtime.InteropServices.DllImport("User32.dll")> _
    Public Shared Function RegisterHotKey(ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer
    End Function

    ''' <summary>
    ''' Releases the hotkey that Load registers under id 100. FormClosing calls it with the same
    ''' window handle that was used to register it.
    ''' </summary>
    Declare Function UnregisterHotKey Lib "User32.dll" (ByVal hwnd As IntPtr, ByVal id As Integer) As Integer

    ''' <summary>
    ''' Modifier flags for RegisterHotKey. They are separate bits, so adding them combines them:
    ''' MOD_CONTROL + MOD_ALT in Load gives 3.
    ''' </summary>
    Const MOD_ALT As Integer = &H1
    Const MOD_CONTROL As Integer = &H2
    Const MOD_SHIFT As Integer = &H4
    Const MOD_WIN As Integer = &H8
    ''' <summary>
    ''' Message id that Windows posts to the registering window when one of its hotkeys is pressed.
    ''' WndProc watches for it.
    ''' </summary>
    Public Const WM_HOTKEY As Integer = &H312

#Region "Variables and Functions"
    ''' <summary>
    ''' Rebuilds only the views that depend on the settings group named by Mode. The string must
    ''' match one of the Case labels exactly; any other value does nothing. In the branches that do
    ''' several things, AddAlarm comes first, panel rebuilds come before SetPanelsOnDesktop so
    ''' placement uses the new window size, and MakeWallpaperCal comes last.
    ''' </summary>
    Public Sub AfterCloseOptions(ByVal Mode As String)
        Select Case Mode
            Case "Date"
                AddAlarm()
                MakeDesktopCalVisible()
                MakeNotifyIcon()
                MakeWallpaperCal()
            Case "NotifyIcon"
                MakeNotifyIcon()
            Case "Task"
                AddAlarm()
                ForTaskPanel()
                SetPanelsOnDesktop()
                MakeWallpaperCal()
            Case "Memo"
                ForMemoPanel()
                SetPanelsOnDesktop()
                MakeWallpaperCal()
            Case "Position"
                SetPanelsOnDesktop()
            Case "TaskPanel"
                ForTaskPanel()
            Case "DatePanel"
                ForDatePanel()
            Case "OughatPanel"
                ForOughatPanel()
                SetPanelsOnDesktop()
            Case "Oughat"
                AddAlarm()
                ForOughatPanel()
                SetPanelsOnDesktop()
                MakeWallpaperCal()
            Case "AzanAlarm"
                AddAlarm()
            Case "DesktopBackGround"
                MakeWallpaperCal()
        End Select

    End Sub
    ''' <summary>
    ''' Rebuilds today's alarm list from scratch. It first adds prayer-time alarms computed for the
    ''' current date and location, then adds one entry for each enabled task whose date range and
    ''' repeat rule match today's Jalali date. Because the list is cleared first, calling it again
    ''' after a partial day brings back alarms that already fired. Only Hour and Minute of each Time
    ''' are used later, so the list is valid for the current day only.
    ''' </summary>
    Public Sub AddAlarm()
        AlarmList.Clear()

        Dim tskRec As TaskRecord
        Dim alrRec As AlarmRecord
        Dim DateAlarm As JalaliDate
        Dim KeepAll As String
        Dim DateEnd As JalaliDate

        '------------------------ اضافه کردن آلارم اوقات شرعی
        If My.Settings.ShowAzanSobAlarm Or My.Settings.ShowAzanZohrAlarm Or My.Settings.ShowAzanMaghrebAlarm Or My.Settings.ShowAzanAsrAlarm Or My.Settings.ShowAzanIshaAlarm Then
            ' Now is read once, so year, month and day all come from the same instant even across
            ' midnight.
            Dim todayDate As Date = Date.Now
            Dim pt As New PrayTimes(My.Settings.OughatCalculationMethod, My.Settings.OughatAsrCalculationMethod, My.Settings.OughatMidNightCalculationMethod)
            Dim timez As Double
            ' Index 0 means follow the system time zone; any other index uses the stored numeric
            ' offset in hours.
            If My.Settings.OughatTimeZoneIndex = 0 Then
                ' The offset is read on a fixed January date rather than today, so it is the
                ' standard offset; daylight saving is passed separately as
                ' OughatUseDayLightSaving. For +03:30 this gives 3 + 30/60 = 3.5, and for -03:30
                ' both parts are negative, giving -3.5.
                timez = TimeZone.CurrentTimeZone.GetUtcOffset(New Date(2012, 1, 1)).Hours + (TimeZone.CurrentTimeZone.GetUtcOffset(New Date(2012, 1, 1)).Minutes / 60)
            Else
                timez = My.Settings.OughatTimeZone
            End If
            Dim y As Integer = todayDate.Year
            Dim m As Integer = todayDate.Month
            Dim d As Integer = todayDate.Day
            ' Latitude comes from City_Y and longitude from City_X.
            Dim lat As Double = My.Settings.City_Y
            Dim lon As Double = My.Settings.City_X
            ' Only indexes 0, 2, 3, 5 and 6 of the returned array are read, one for each of the
            ' five prayer alarms below.
            Dim times() As String = pt.getDatePrayerTimes(y, m, d, lat, lon, timez, My.Settings.OughatUseDayLightSaving)


            ' Each enabled prayer adds its own alarm. When the matching OughatShowDoaBefor setting
            ' is positive, it also adds a second alarm that many minutes earlier. The four blocks
            ' that follow repeat this pattern with a different times index, Type and settings.
            If My.Settings.ShowAzanSobAlarm = True Then

                alrRec.Type = "AzanSob"
                alrRec.Title = "اذان صبح"
                alrRec.Details = "به وقت " & My.Settings.CityName
                ' The time string is converted into the Date field. Its clock part is all that
                ' later matching uses.
                alrRec.Time = times(0)
                alrRec.Shown = False
                alrRec.Attachment = ""
                alrRec.Key = ""
                AlarmList.Add(alrRec)

                If My.Settings.OughatShowDoaBeforAzanSob > 0 Then
                    ' The early alarm is added only if the azan is more minutes after midnight
                    ' than the offset, so subtracting cannot go back past midnight. For example,
                    ' 05:12 is 312 minutes; with an offset of 20, 312 > 20, so an alarm is set at
                    ' 04:52.
                    If DateDiff(DateInterval.Minute, DateValue("00:00"), alrRec.Time) > My.Settings.OughatShowDoaBeforAzanSob Then
                        ' The offset is subtracted from the azan time already in alrRec.Time, so
                        ' this line must follow the assignment of the times value above.
                        alrRec.Time = DateAdd(DateInterval.Minute, (0 - My.Settings.OughatShowDoaBeforAzanSob), alrRec.Time)
                        alrRec.Type = "DoaSob"
                        alrRec.Title = My.Settings.OughatShowDoaBeforAzanSob.ToString() & " دقیقه به اذان صبح"
                        alrRec.Details = "به وقت " & My.Settings.CityName
                        alrRec.Shown = False
                        alrRec.Attachment = ""
                        alrRec.Key = ""
                        AlarmList.Add(alrRec)
                    End If
                End If
            End If

            If My.Settings.ShowAzanZohrAlarm = True Then

                alrRec.Type = "AzanZohr"
                alrRec.Title = "اذان ظهر"
                alrRec.Details = "به وقت " & My.Settings.CityName
                ' Noon prayer time is taken from index 2 of the times array.
                alrRec.Time = times(2)
                alrRec.Shown = False
                alrRec.Attachment = ""
                alrRec.Key = ""
                AlarmList.Add(alrRec)

                If My.Settings.OughatShowDoaBeforAzanZohr > 0 Then
                    If DateDiff(DateInterval.Minute, DateValue("00:00"), alrRec.Time) > My.Settings.OughatShowDoaBeforAzanZohr Then
                        alrRec.Time = DateAdd(DateInterval.Minute, (0 - My.Settings.OughatShowDoaBeforAzanZohr), alrRec.Time)
                        alrRec.Type = "DoaZohr"
                        alrRec.Title = My.Settings.OughatShowDoaBeforAzanZohr.ToString() & " دقیقه به اذان ظهر"
                        alrRec.Details = "به وقت " & My.Settings.CityName
                        alrRec.Shown = False
                        alrRec.Attachment = ""
                        alrRec.Key = ""
                        AlarmList.Add(alrRec)
                    End If
                End If
            End If



            If My.Settings.ShowAzanAsrAlarm = True Then

                alrRec.Type = "AzanAsr"
                alrRec.Title = "هنگام عصر"
                alrRec.Details = "به وقت " & My.Settings.CityName
                ' Index 3 of the times array.
                alrRec.Time = times(3)
                alrRec.Shown = False
                alrRec.Attachment = ""
                alrRec.Key = ""
                AlarmList.Add(alrRec)

                If My.Settings.OughatShowDoaBeforAzanAsr > 0 Then

                    If DateDiff(DateInterval.Minute, DateValue("00:00"), alrRec.Time) > My.Settings.OughatShowDoaBeforAzanAsr Then
                        alrRec.Time = DateAdd(DateInterval.Minute, (0 - My.Settings.OughatShowDoaBeforAzanAsr), alrRec.Time)
                        alrRec.Type = "DoaAsr"
                        alrRec.Title = My.Settings.OughatShowDoaBeforAzanAsr.ToString() & " دقیقه به هنگام عصر"
                        alrRec.Details = "به وقت " & My.Settings.CityName
                        alrRec.Shown = False
                        alrRec.Attachment = ""
                        alrRec.Key = ""
                        AlarmList.Add(alrRec)
                    End If
                End If
            End If


            If My.Settings.ShowAzanMaghrebAlarm = True Then

                alrRec.Type = "AzanMaghrib"
                alrRec.Title = "اذان مغرب"
                alrRec.Details = "به وقت " & My.Settings.CityName
                ' Index 5 of the times array.
                alrRec.Time = times(5)
                alrRec.Shown = False
                alrRec.Attachment = ""
                alrRec.Key = ""
                AlarmList.Add(alrRec)

                If My.Settings.OughatShowDoaBeforAzanMaghrib > 0 Then
                    If DateDiff(DateInterval.Minute, DateValue("00:00"), alrRec.Time) > My.Settings.OughatShowDoaBeforAzanMaghrib Then
                        alrRec.Time = DateAdd(DateInterval.Minute, (0 - My.Settings.OughatShowDoaBeforAzanMaghrib), alrRec.Time)
                        alrRec.Type = "DoaMaghrib"
                        alrRec.Title = My.Settings.OughatShowDoaBeforAzanMaghrib.ToString() & " دقیقه به اذان مغرب"
                        alrRec.Details = "به وقت " & My.Settings.CityName
                        alrRec.Shown = False
                        alrRec.Attachment = ""
                        alrRec.Key = ""
                        AlarmList.Add(alrRec)
                    End If
                End If
            End If


            If My.Settings.ShowAzanIshaAlarm = True Then

                alrRec.Type = "AzanIsha"
                alrRec.Title = "هنگام عشا"
                alrRec.Details = "به وقت " & My.Settings.CityName
                ' Index 6 of the times array.
                alrRec.Time = times(6)
                alrRec.Shown = False
                alrRec.Attachment = ""
                alrRec.Key = ""
                AlarmList.Add(alrRec)

                If My.Settings.OughatShowDoaBeforAzanIsha > 0 Then
                    If DateDiff(DateInterval.Minute, DateValue("00:00"), alrRec.Time) > My.Settings.OughatShowDoaBeforAzanIsha Then
                        alrRec.Time = DateAdd(DateInterval.Minute, (0 - My.Settings.OughatShowDoaBeforAzanIsha), alrRec.Time)
                        alrRec.Type = "DoaIsha"
                        alrRec.Title = My.Settings.OughatShowDoaBeforAzanIsha.ToString() & " دقیقه به هنگام عشا"
                        alrRec.Details = "به وقت " & My.Settings.CityName
                        alrRec.Shown = False
                        alrRec.Attachment = ""
                        alrRec.Key = ""
                        AlarmList.Add(alrRec)
                    End If
                End If
            End If

        End If 'the end  My.Settings.ShowAzanAlarm
        ' Today's Jalali date is computed once. Every task below is tested against this same
        ' value.
        Dim CurrentJalDate As JalaliDate = To_Hejri(Date.Today)
        '--------------------- اضافه کردن یادآوریها (آلارم)
        For i As Short = (1) To (taskData.Count)
            tskRec = taskData.Item(i)
            ' Only tasks whose EnableAlarm holds this exact literal are considered. Every other
            ' value skips the task.
            If tskRec.EnableAlarm = "فعال" Then
                Dim ss() As String
                ' StartDate must be three slash-separated integers in year/month/day order. Fewer
                ' parts or non-numeric text makes the indexing or CInt throw.
                ss = Split(tskRec.StartDate, "/")
                DateAlarm.Year_ = CInt(ss(0))
                DateAlarm.Month_ = CInt(ss(1))
                DateAlarm.Day_ = CInt(ss(2))

                ' A "-" end date means no end was set. A fixed date is put in its place before it
                ' is passed to BetweenDate.
                If tskRec.EndDate = "-" Then
                    DateEnd.Year_ = 2000
                    DateEnd.Month_ = 12
                    DateEnd.Day_ = 29
                Else
                    ss = Split(tskRec.EndDate, "/")
                    DateEnd.Year_ = CInt(ss(0))
                    DateEnd.Month_ = CInt(ss(1))
                    DateEnd.Day_ = CInt(ss(2))
                End If


                ' RepeatMode selects one of five branches by exact string match. A task with any
                ' other value adds no alarm.
                KeepAll = tskRec.RepeatMode

                ' In this branch the end date is overwritten with the start date, so the range
                ' check passes only when today is that single day. For these tasks the stored
                ' EndDate is ignored.
                If KeepAll = "یکبار" Then '---------------------------------

                    DateEnd.Year_ = DateAlarm.Year_
                    DateEnd.Month_ = DateAlarm.Month_
                    DateEnd.Day_ = DateAlarm.Day_
                    ' BetweenDate is given the start, today and the end, in that order. Every
                    ' branch uses the same range check before its own repeat test.
                    If BetweenDate(DateAlarm, CurrentJalDate, DateEnd) Then
                        alrRec.Type = "Alarm"
                        alrRec.Title = tskRec.Title
                        alrRec.Time = tskRec.RepeatTime
                        alrRec.Shown = False
                        alrRec.Details = ""
                        ' The alarm details are read from <Key>.jcl in the task folder, and the
                        ' attachment from <Key>-attachment.jcl. If a file is missing, that field
                        ' stays empty.
                        If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & ".jcl") Then
                            alrRec.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & ".jcl")
                        End If
                        alrRec.Attachment = ""
                        If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl") Then
                            alrRec.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl")
                        End If
                        alrRec.Key = tskRec.Key
                        AlarmList.Add(alrRec)
                    End If

                ElseIf KeepAll = "روزانه" Then '------------------------

                    ' This branch needs only the date range, so the alarm is added on every day
                    ' inside it.
                    If BetweenDate(DateAlarm, CurrentJalDate, DateEnd) Then
                        alrRec.Type = "Alarm"
                        alrRec.Title = tskRec.Title
                        alrRec.Time = tskRec.RepeatTime
                        alrRec.Shown = False
                        alrRec.Details = ""
                        If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & ".jcl") Then
                            alrRec.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & ".jcl")
                        End If
                        alrRec.Attachment = ""
                        If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl") Then
                            alrRec.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl")
                        End If
                        alrRec.Key = tskRec.Key
                        AlarmList.Add(alrRec)
                    End If

                ElseIf KeepAll = "هفتگی" Then '-----------------------------

                    If BetweenDate(DateAlarm, CurrentJalDate, DateEnd) Then
                        ' Today's weekday is turned into a name with Days_Name and compared with
                        ' the stored RepeatWeekDay string. Both must use the same spelling.
                        If Days_Name(CurrentJalDate.Weekday_) = tskRec.RepeatWeekDay Then
                            alrRec.Type = "Alarm"
                            alrRec.Title = tskRec.Title
                            alrRec.Time = tskRec.RepeatTime
                            alrRec.Shown = False
                            alrRec.Details = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & ".jcl") Then
                                alrRec.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & ".jcl")
                            End If
                            alrRec.Attachment = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl") Then
                                alrRec.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl")
                            End If
                            alrRec.Key = tskRec.Key
                            AlarmList.Add(alrRec)
                        End If
                    End If

                ElseIf KeepAll = "ماهانه" Then '----------------------------

                    If BetweenDate(DateAlarm, CurrentJalDate, DateEnd) Then
                        ' RepeatMonthDay is read as a plain day number here. A value that is not
                        ' numeric makes CInt throw.
                        If CurrentJalDate.Day_ = CInt(tskRec.RepeatMonthDay) Then
                            alrRec.Type = "Alarm"
                            alrRec.Title = tskRec.Title
                            alrRec.Time = tskRec.RepeatTime
                            alrRec.Shown = False
                            alrRec.Details = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & ".jcl") Then
                                alrRec.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & ".jcl")
                            End If
                            alrRec.Attachment = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl") Then
                                alrRec.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl")
                            End If
                            alrRec.Key = tskRec.Key
                            AlarmList.Add(alrRec)
                        End If
                    End If

                ElseIf KeepAll = "سالانه" Then '-----------------------

                    If BetweenDate(DateAlarm, CurrentJalDate, DateEnd) Then
                        ' The unpadded "month/day" text of today is compared with RepeatMonthDay.
                        ' On month 1, day 5 this builds "1/5", so a stored "01/05" would never
                        ' match.
                        If CurrentJalDate.Month_.ToString() & "/" & CurrentJalDate.Day_.ToString() = tskRec.RepeatMonthDay Then
                            alrRec.Type = "Alarm"
                            alrRec.Title = tskRec.Title
                            alrRec.Time = tskRec.RepeatTime
                            alrRec.Shown = False
                            alrRec.Details = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & ".jcl") Then
                                alrRec.Details = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & ".jcl")
                            End If
                            alrRec.Attachment = ""
                            If My.Computer.FileSystem.FileExists(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl") Then
                                alrRec.Attachment = My.Computer.FileSystem.ReadAllText(GetMeTaskFolder() & tskRec.Key & "-attachment.jcl")
                            End If
                            alrRec.Key = tskRec.Key
                            AlarmList.Add(alrRec)
                        End If
                    End If
                End If

            End If '(EnableAlarm)
        Next i
    End Sub
    ''' <summary>
    ''' Saves the desktop calendar window's bounds and switches the position mode to "Custom". From
    ''' then on, SetPanelsOnDesktop falls through to Case Else and restores the window from the
    ''' saved X and Y.
    ''' </summary>
    Public Sub SaveWindowsLocation()
        '___________________________________________
        My.Settings.DeskCalPosition = "Custom"
        My.Settings.DeskCalFormY = frmDate.Top
        My.Settings.DeskCalFormX = frmDate.Left
        My.Settings.DeskCalFormWidth = frmDate.Width
        My.Settings.DeskCalFormHeight = frmDate.Height
    End Sub
    ''' <summary>
    ''' Moves frmDate. Top is set before Left.
    ''' </summary>
    Public Sub SetWindowsPosition(ByVal StartTop As Integer, ByVal StartLeft As Integer)
        frmDate.Top = StartTop
        frmDate.Left = StartLeft
    End Sub
    ''' <summary>
    ''' Places frmDate in a corner of the primary screen's working area, inset by DeskCalMargin, or
    ''' at the saved coordinates. It uses the window's current Width and Height, so the panels must
    ''' be built before this is called.
    ''' </summary>
    Public Sub SetPanelsOnDesktop()
        Dim StartTop As Integer
        Dim StartLeft As Integer
        Dim ScreenRect As New Rectangle()
        ScreenRect = My.Computer.Screen.WorkingArea
        Select Case My.Settings.DeskCalPosition
            Case "TopRight"
                ' Right edge minus window width minus margin. For a working area whose right edge
                ' is 1366, a 200-wide window and a margin of 10, Left is 1156.
                StartLeft = ScreenRect.Right - frmDate.Width - My.Settings.DeskCalMargin
                StartTop = ScreenRect.Top + My.Settings.DeskCalMargin
                SetWindowsPosition(StartTop, StartLeft)
            Case "TopLeft"
                StartLeft = ScreenRect.Left + My.Settings.DeskCalMargin
                StartTop = ScreenRect.Top + My.Settings.DeskCalMargin
                SetWindowsPosition(StartTop, StartLeft)
            ' The case labels are compared as exact strings, so the stored DeskCalPosition must
            ' use these exact spellings.
            Case "ButtomLeft"
                Dim AdddToWinHight As Integer = 0
                AdddToWinHight = AdddToWinHight + frmDate.Height

                StartLeft = ScreenRect.Left + My.Settings.DeskCalMargin
                ' The window's bottom edge ends up two pixels below the margin line. With Bottom
                ' 728, a height of 300 and a margin of 10, Top is 728 - 300 - 10 + 2 = 420.
                StartTop = ScreenRect.Bottom - AdddToWinHight - My.Settings.DeskCalMargin + 2
                SetWindowsPosition(StartTop, StartLeft)
            Case "ButtomRight"
                Dim AdddToWinHight As Integer = 0
                AdddToWinHight = AdddToWinHight + frmDate.Height

                StartLeft = ScreenRect.Right - frmDate.Width - My.Settings.DeskCalMargin
                StartTop = ScreenRect.Bottom - AdddToWinHight - My.Settings.DeskCalMargin + 2
                SetWindowsPosition(StartTop, StartLeft)
            ' This covers "Custom", which SaveWindowsLocation sets, and any unrecognised value.
            ' The window goes to DeskCalFormX and DeskCalFormY.
            Case Else
                StartLeft = My.Settings.DeskCalFormX
                StartTop = My.Settings.DeskCalFormY
                SetWindowsPosition(StartTop, StartLeft)
        End Select
    End Sub
#End Region
#Region "Memebers"
#Region "NotifyIcon"
    ''' <summary>
    ''' Refreshes everything the tray icon shows from today's date: the tooltip text, the icon
    ''' picked by the SysTrayIcon setting, and the fifteen copy-date menu items. It runs at load, on
    ''' a day change and after the relevant options change.
    ''' </summary>
    Private Sub MakeNotifyIcon()
        'make date string
        Dim Iconday As Short = 1
        Dim HDate As JalaliDate = To_Hejri(Date.Today)
        Dim HijriDate As HijriRecord = CalcHijriDate(Date.Today, "SetBySetting")

        Dim dateString As String
        Select Case My.Settings.SysTrayIcon
            Case 0  'تقویم شمسی
                Iconday = HDate.Day_
            Case 1  'تقویم قمری
                Iconday = HijriDate.Day
            Case 2  'تقویم میلادی
                Iconday = Date.Today.Day
            Case 3  'دوشنبه تا یکشنبه
                ' The weekday is mapped to a negative code so it cannot collide with the day
                ' numbers 1 to 31. Sunday (DayOfWeek 0) becomes -1 and Saturday (6) becomes -7.
                Iconday = 0 - (Date.Today.DayOfWeek + 1)
            Case Else
                Iconday = 0
        End Select

        ' Format 3 of the Jalali date always forms the first tooltip line. Hijri and Gregorian
        ' lines are added after it only when their settings are on.
        dateString = FormatHejri(HDate, 3, "/")
        If My.Settings.SysTrayShowHijri = True Then
            ' ChrW(8235) is the Unicode right-to-left embedding mark. It makes each added line
            ' render right to left.
            dateString &= vbCrLf & ChrW(8235) & HijriDate.Day.ToString() & " " & Hijri_MonthsName(HijriDate.Month) & " " & HijriDate.Year
        End If
        If My.Settings.SysTrayShowGreg = True Then
            dateString &= vbCrLf & ChrW(8235) & Date.Today.Day.ToString() & " " & Greg_MonthName(Date.Today.Month) & " " & Date.Today.Year()
        End If
        ' The tray tooltip text must stay under 64 characters. A longer string is cut to 60
        ' characters plus "...", which gives 63.
        If dateString.Length >= 64 Then
            dateString = dateString.Substring(0, 60) + "..."
        End If
        TrayNotify.Text = dateString

        'set icon
        Select Case Iconday
            ' Negative codes come from SysTrayIcon 3 and pick a weekday icon. Code 0 uses the
            ' form's own icon, and 1 to 31 pick the numbered day icons. No other value changes the
            ' icon.
            Case -1     'yekshanbeh
                TrayNotify.Icon = My.Resources.yekshanbeh
            Case -2     'doshanbeh
                TrayNotify.Icon = My.Resources.doshanbeh
            Case -3     'seshanbeh
                TrayNotify.Icon = My.Resources.seshanbeh
            Case -4     'cheharshanbeh
                TrayNotify.Icon = My.Resources.cheharshanbeh
            Case -5     'panjshanbeh
                TrayNotify.Icon = My.Resources.panjshanbeh
            Case -6     'adineh
                TrayNotify.Icon = My.Resources.adineh
            Case -7     'shanbeh
                TrayNotify.Icon = My.Resources.shanbeh
                '-----------------------------------------------
            Case 0
                TrayNotify.Icon = Me.Icon
            Case 1
                TrayNotify.Icon = My.Resources._1
            Case 2
                TrayNotify.Icon = My.Resources._2
            Case 3
                TrayNotify.Icon = My.Resources._3
            Case 4
                TrayNotify.Icon = My.Resources._4
            Case 5
                TrayNotify.Icon = My.Resources._5
            Case 6
                TrayNotify.Icon = My.Resources._6
            Case 7
                TrayNotify.Icon = My.Resources._7
            Case 8
                TrayNotify.Icon = My.Resources._8
            Case 9
                TrayNotify.Icon = My.Resources._9
            Case 10
                TrayNotify.Icon = My.Resources._10
            Case 11
                TrayNotify.Icon = My.Resources._11
            Case 12
                TrayNotify.Icon = My.Resources._12
            Case 13
                TrayNotify.Icon = My.Resources._13
            Case 14
                TrayNotify.Icon = My.Resources._14
            Case 15
                TrayNotify.Icon = My.Resources._15
            Case 16
                TrayNotify.Icon = My.Resources._16
            Case 17
                TrayNotify.Icon = My.Resources._17
            Case 18
                TrayNotify.Icon = My.Resources._18
            Case 19
                TrayNotify.Icon = My.Resources._19
            Case 20
                TrayNotify.Icon = My.Resources._20
            Case 21
                TrayNotify.Icon = My.Resources._21
            Case 22
                TrayNotify.Icon = My.Resources._22
            Case 23
                TrayNotify.Icon = My.Resources._23
            Case 24
                TrayNotify.Icon = My.Resources._24
            Case 25
                TrayNotify.Icon = My.Resources._25
            Case 26
                TrayNotify.Icon = My.Resources._26
            Case 27
                TrayNotify.Icon = My.Resources._27
            Case 28
                TrayNotify.Icon = My.Resources._28
            Case 29
                TrayNotify.Icon = My.Resources._29
            Case 30
                TrayNotify.Icon = My.Resources._30
            Case 31
                TrayNotify.Icon = My.Resources._31
        End Select

        'Show Date in Menu: Date Copy 
        TrayStripMenuCopyDate1.Text = FormatHejri(HDate, 0, "/")
        ' Each menu item shows one of the fifteen formats, 0 to 14, of today's Jalali date with a
        ' "/" separator. Clicking an item copies its text, so the label is also what gets copied.
        TrayStripMenuCopyDate2.Text = FormatHejri(HDate, 1, "/")
        TrayStripMenuCopyDate3.Text = FormatHejri(HDate, 2, "/")
        TrayStripMenuCopyDate4.Text = FormatHejri(HDate, 3, "/")
        TrayStripMenuCopyDate5.Text = FormatHejri(HDate, 4, "/")
        TrayStripMenuCopyDate6.Text = FormatHejri(HDate, 5, "/")
        TrayStripMenuCopyDate7.Text = FormatHejri(HDate, 6, "/")
        TrayStripMenuCopyDate8.Text = FormatHejri(HDate, 7, "/")
        TrayStripMenuCopyDate9.Text = FormatHejri(HDate, 8, "/")
        TrayStripMenuCopyDate10.Text = FormatHejri(HDate, 9, "/")
        TrayStripMenuCopyDate11.Text = FormatHejri(HDate, 10, "/")
        TrayStripMenuCopyDate12.Text = FormatHejri(HDate, 11, "/")
        TrayStripMenuCopyDate13.Text = FormatHejri(HDate, 12, "/")
        TrayStripMenuCopyDate14.Text = FormatHejri(HDate, 13, "/")
        TrayStripMenuCopyDate15.Text = FormatHejri(HDate, 14, "/")
    End Sub
#End Region
#Region "NotifyIcon Menu"
    ''' <summary>
    ''' An unregistered copy resets the wallpaper before closing. A registered copy leaves it as it
    ''' is.
    ''' </summary>
    Private Sub TrayStripMenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuExit.Click
        If Not IsRegistered() Then
            ResetWallpaper()
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' The window is restored to Normal before Show, so a minimized calendar comes back into view.
    ''' </summary>
    Private Sub TrayStripMenuShowCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuShowCalendar.Click
        frmCalendar.WindowState = FormWindowState.Normal
        frmCalendar.Show()
    End Sub
    ''' <summary>
    ''' The memo window's new-memo date is set to the current Jalali date before it opens on the
    ''' show-all panel.
    ''' </summary>
    Private Sub TrayStripMenuShowAllMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuShowAllMemo.Click
        frmMemories.NewMemoDay = CurrentJalaliDate.Day_
        frmMemories.NewMemoMonth = CurrentJalaliDate.Month_
        frmMemories.NewMemoYear = CurrentJalaliDate.Year_
        frmMemories.Show()
        frmMemories.GotoShowAllMemoPanel()
    End Sub
    ''' <summary>
    ''' Unregisters hotkey 100 and saves the wallpaper change count and desktop calendar visibility
    ''' into settings, so LoadSettings and the first tick can restore them.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UnregisterHotKey(Me.Handle, 100)
        My.Settings.DesktopWallpaperNumChanged = WallpaperChanger.numChanged
        My.Settings.DeskCalShowWindow = blnDeskCalVisible
        ' The hidden main form is not disposed when it closes, so the tray icon is released here.
        TrayNotify.Dispose()
    End Sub
    ''' <summary>
    ''' Settings are loaded first, because the later steps read them. The current dates are then
    ''' set, followed by events, tasks and the tray icon. Alarms and the desktop calendar are not
    ''' built here; the first timer tick does that through FirstShowDeskCal.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        LoadSettings()
        RandomGenerator()
        SetMinAndMaxDates()
        OldDate = Date.Today
        OldJalaliDate = To_Hejri(OldDate)
        CurrentDate = Date.Today
        CurrentJalaliDate = OldJalaliDate
        AddImagesToImageList(imglstTaskPeriority)
        LoadMonthEventList(EventsData)
        LoadTaskList(taskData)
        MakeNotifyIcon()
        Try
            ' Ctrl+Alt+W is registered as hotkey 100 on this window's handle. RegisterHotKey
            ' signals failure through its return value, which is ignored here, so if the
            ' combination is already taken the hotkey simply stays inactive.
            RegisterHotKey(Me.Handle, 100, MOD_CONTROL + MOD_ALT, Asc("W"))
        Catch ex As Exception

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Runs the app's periodic work in a fixed order: wallpaper rotation, then day-change refresh,
    ''' then one-time startup work, then firing due alarms. It relies on AlarmList already being
    ''' rebuilt for the day before the alarm scan at the end.
    ''' </summary>
    Private Sub TimerDate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDate.Tick
        ' The flag is cleared at the start of every tick. Both MakeWallpaperCal calls later in
        ' this tick run only while it is still False.
        blnWallpaperChangePassed = False

        ' The interval unit comes from settings, so the same code measures minutes, hours or days,
        ' depending on the mode.
        diffChange = DateDiff(My.Settings.DesktopWallpaperChangeIntervalMode, My.Settings.DesktopWallpaperLastChange, Now())
        If My.Settings.DesktopWallpaperAutoChange() Then
            ' A negative difference means the last change lies in the future, for example after
            ' the clock was set back. That also triggers a change, so rotation cannot stall.
            If (diffChange >= My.Settings.DesktopWallpaperChangeInterval() Or diffChange < 0) Then
                If (Not blnStopWallpaperChange) Then

                    SetNextWallpaper()
                Else
                    OutChangeWallpaer()
                End If
            Else
                OutChangeWallpaer()
            End If
        Else
            OutChangeWallpaer()
        End If

        Dim CurrDate As Date
        Dim HDate As JalaliDate

        ' The first tick after midnight refreshes every date-dependent view. OldDate is updated
        ' last, so the refresh happens once per day.
        If OldDate <> Date.Today Then 'day change
            HDate = To_Hejri(Date.Today)
            CurrentDate = Date.Today
            CurrentJalaliDate = To_Hejri(Date.Today)

            ' frmDate gets the new date before AddAlarm and the panel rebuilds run, so the redrawn
            ' panels show today.
            frmDate.SetDates(CurrentDate)

            AddAlarm()
            MakeDesktopCalVisible()
            MakeNotifyIcon()
            If Not blnWallpaperChangePassed Then
                MakeWallpaperCal()
            End If

            OldDate = Date.Today
            OldJalaliDate = CurrentJalaliDate
        End If

        ' These steps run once, on the first tick after load. AddAlarm fills the list, and the
        ' desktop calendar is shown if it was visible when the app last closed.
        If FirstShowDeskCal Then
            AddAlarm()
            If My.Settings.DeskCalShowWindow Then
                blnDeskCalVisible = My.Settings.DeskCalShowWindow
                MakeDesktopCal()
            End If
            ' The calendar wallpaper is redrawn at startup only if it was last drawn on a
            ' different day.
            CurrDate = My.Settings.CalPaperLastChange
            If CurrDate.Date <> Date.Today Then
                If Not blnWallpaperChangePassed Then
                    MakeWallpaperCal()
                End If
            End If

            FirstShowDeskCal = False
        End If

        ' The scan below matches only hour and minute, and only during the first seven seconds (0
        ' to 6) of that minute. A tick that falls outside that window misses the alarm for the
        ' day.
        hasAlarm = False

        itIndex = 1
        ' Removing an item shifts the later ones down, so the index moves on only when nothing was
        ' removed. With three entries where entry 1 matches, the old entry 2 becomes index 1 and
        ' is tested next.
        Do While itIndex <= AlarmList.Count
            If AlarmList(itIndex).Time.Hour = Date.Now.Hour And AlarmList(itIndex).Time.Minute = Date.Now.Minute And Date.Now.Second <= 6 Then
                AddToNowAlarmList(itIndex)
                hasAlarm = True
                ' Removal happens after the record has been copied to nowAlarmList, so the alarm
                ' is not lost, and it cannot fire twice in the same minute.
                AlarmList.Remove(itIndex)
            Else
                itIndex += 1
            End If
        Loop
        ' Every alarm due in this tick is gathered first, and then ShowAlarm is called once.
        If hasAlarm = True Then
            ShowAlarm()
        End If
    End Sub
    ''' <summary>
    ''' Each of the four For*Panel helpers rebuilds one section of frmDate, but only while the
    ''' desktop calendar is meant to be visible, so none of them loads a hidden calendar.
    ''' </summary>
    Private Sub ForDatePanel()
        If blnDeskCalVisible Then
            frmDate.MakeDateWindow()
        End If
    End Sub
    Private Sub ForMemoPanel()
        If blnDeskCalVisible Then
            frmDate.MakeMemoWindow()
        End If
    End Sub
    Private Sub ForOughatPanel()
        If blnDeskCalVisible Then
            frmDate.MakeOughatWindow()
        End If
    End Sub
    Private Sub ForTaskPanel()
        If blnDeskCalVisible Then
            frmDate.MakeTaskWindow()
        End If
    End Sub
    ''' <summary>
    ''' Show is called only to load the form, and the form is hidden at once. All four panels are
    ''' then rebuilt and placed while hidden and shown again at the end. Any exception in these
    ''' steps is swallowed, which leaves the calendar as far as it got.
    ''' </summary>
    Private Sub MakeDesktopCal()
        Try
            frmDate.Show() 'for load
            frmDate.Visible = False
            ForDatePanel()
            ForMemoPanel()
            ForOughatPanel()
            ForTaskPanel()
            SetPanelsOnDesktop()

            frmDate.Visible = True
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Makes frmDate match blnDeskCalVisible. Hiding closes and disposes the default instance, so
    ''' the next access to frmDate gets a fresh form, which MakeDesktopCal builds again.
    ''' </summary>
    Private Sub MakeDesktopCalVisible()
        If blnDeskCalVisible Then
            MakeDesktopCal()
        Else
            frmDate.Close()
            frmDate.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' The form is shown and restored before ShowNewAlarm runs, so the new alarms appear in a
    ''' visible window. The attachment text is cleared afterwards, so the next tick starts empty.
    ''' </summary>
    Private Sub ShowAlarm()
        frmAlarm.Show()
        frmAlarm.WindowState = FormWindowState.Normal
        frmAlarm.AttachmentList = attachmentList
        frmAlarm.ShowNewAlarm()
        attachmentList = ""
    End Sub
    ''' <summary>
    ''' The record is copied into nowAlarmList, and its attachment is appended after a line break.
    ''' Alarms with no attachment still add an empty line.
    ''' </summary>
    Private Sub AddToNowAlarmList(ByVal alarmIndex As Integer)
        nowAlarmList.Add(AlarmList(alarmIndex))
        attachmentList = attachmentList & vbCrLf & CType(AlarmList(alarmIndex), AlarmRecord).Attachment
    End Sub
    ''' <summary>
    ''' Runs once from Load, before anything else reads settings. It also sets up registration
    ''' state, the wallpaper counter and default sound files.
    ''' </summary>
    Private Sub LoadSettings()
        If My.Settings.FirstRunApplication = True Then
            ' Upgrade runs only while FirstRunApplication is True. The flag is then cleared and
            ' saved, so later starts skip it.
            My.Settings.Upgrade()
            My.Settings.FirstRunApplication = False
            My.Settings.Save()
        End If
        ' Registration state is set here from the stored key. The later IsRegistered checks,
        ' including the one at exit, depend on it.
        Registered(GetRegistrationKey())
        numChanged = My.Settings.DesktopWallpaperNumChanged
        ' The desktop calendar always starts hidden here. The first timer tick shows it again if
        ' DeskCalShowWindow is set.
        blnDeskCalVisible = False

        'Check for Sound file not exists
        If My.Settings.SoundAzan = "" Then
            Dim sY As String = "azan.mp3"
            If My.Computer.FileSystem.FileExists(GetMeSoundFolder() + sY) Then
                My.Settings.SoundAzan = sY
            End If
        End If
        If My.Settings.SoundDoa = "" Then
            Dim sY As String = "rabana.mp3"
            If My.Computer.FileSystem.FileExists(GetMeSoundFolder() + sY) Then
                My.Settings.SoundDoa = sY
            End If
        End If
        If My.Settings.SoundAlarm = "" Then
            Dim sY As String = "alarm.mp3"
            If My.Computer.FileSystem.FileExists(GetMeSoundFolder() + sY) Then
                My.Settings.SoundAlarm = sY
            End If
        End If

        If IsRegistered() Then
            TrayStripMenuRegister.Visible = False
        Else
            TrayStripMenuRegister.Visible = True
        End If

    End Sub
    Private Sub ToolStripMenuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuOptions.Click
        frmOptions.Show()
    End Sub
    ''' <summary>
    ''' One handler serves all fifteen copy items. It copies the clicked item's current text,
    ''' including any separator applied by the separator box.
    ''' </summary>
    Private Sub TrayStripMenuCopyDateN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuCopyDate1.Click, TrayStripMenuCopyDate2.Click, TrayStripMenuCopyDate3.Click, TrayStripMenuCopyDate4.Click, TrayStripMenuCopyDate5.Click, TrayStripMenuCopyDate6.Click, TrayStripMenuCopyDate7.Click, TrayStripMenuCopyDate8.Click, TrayStripMenuCopyDate9.Click, TrayStripMenuCopyDate10.Click, TrayStripMenuCopyDate11.Click, TrayStripMenuCopyDate12.Click, TrayStripMenuCopyDate13.Click, TrayStripMenuCopyDate14.Click, TrayStripMenuCopyDate15.Click
        Dim Times As String
        Times = CType(sender, ToolStripMenuItem).Text
        My.Computer.Clipboard.SetText(Times)

    End Sub
    ''' <summary>
    ''' Events Editor, Help, Date Converter and Screen Saver each check that their file exists and
    ''' show a right-to-left message box if it is missing. The Events Editor is started with Shell;
    ''' the other three use Process.Start.
    ''' </summary>
    Private Sub TrayStripMenuEventsEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuEventsEditor.Click
        Dim MePath As String = Functions.GetMeEventsEditorPath()
        If My.Computer.FileSystem.FileExists(MePath) Then
            Shell(MePath, AppWinStyle.NormalFocus)
        Else
            MsgBox("برنامه ویرایشگر رویدادها وجود ندارد.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End If
    End Sub
    Private Sub ToolStripMenuTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuTask.Click
        frmTaskManage.Show()
    End Sub
    Private Sub TrayStripMenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuAbout.Click
        frmAbout.Show()
    End Sub
    ''' <summary>
    ''' A middle click moves to the next wallpaper. A left click toggles the desktop calendar and
    ''' rebuilds or disposes it to match. Right clicks are left to the tray's context menu.
    ''' </summary>
    Private Sub TrayNotify_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrayNotify.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            SetNextWallpaper()
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            blnDeskCalVisible = Not blnDeskCalVisible
            MakeDesktopCalVisible()
        End If
    End Sub
    Private Sub TrayStripMenuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuHelp.Click
        Dim MePath As String = Functions.GetMeHelpPath()
        If My.Computer.FileSystem.FileExists(MePath) Then
            Process.Start(MePath)
        Else
            MsgBox("فایلهای راهنمای برنامه وجود ندارند.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End If
    End Sub
    Private Sub TrayStripMenuDateConvertor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuDateConvertor.Click
        Dim MePath As String = Functions.GetMeDateConvertorPath()
        If My.Computer.FileSystem.FileExists(MePath) Then
            Process.Start(MePath)
        Else
            MsgBox("برنامه مبدل تاریخ وجود ندارد.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End If
    End Sub
    ''' <summary>
    ''' The main form hides itself as soon as it is shown, so only the tray icon and the other forms
    ''' are visible.
    ''' </summary>
    Private Sub frmMainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Visible = False
    End Sub
    Private Sub TrayStripMenuStartWallpaperManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuStartWallpaperManager.Click
        frmWallpaperManager.Show()
    End Sub
    ''' <summary>
    ''' Only items 1, 3, 7 and 8 (formats 0, 2, 6 and 7) are rebuilt with the chosen separator. An
    ''' empty box becomes a single space, so the date parts stay apart.
    ''' </summary>
    Private Sub TrayStripMenuCMBseparator_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrayStripMenuCMBseparator.TextChanged
        Dim cmbText As String = TrayStripMenuCMBseparator.Text
        If cmbText = "" Then
            cmbText = " "
        End If
        Dim HDate As JalaliDate = To_Hejri(Date.Today)

        TrayStripMenuCopyDate1.Text = FormatHejri(HDate, 0, cmbText)
        TrayStripMenuCopyDate3.Text = FormatHejri(HDate, 2, cmbText)
        TrayStripMenuCopyDate7.Text = FormatHejri(HDate, 6, cmbText)
        TrayStripMenuCopyDate8.Text = FormatHejri(HDate, 7, cmbText)
    End Sub
    Private Sub TrayStripMenuChangeWallpaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuChangeWallpaper.Click
        SetNextWallpaper()
    End Sub
    ''' <summary>
    ''' Opens the About form on its second tab page.
    ''' </summary>
    Private Sub TrayStripMenuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuRegister.Click
        frmAbout.Show()
        frmAbout.TabControl1.SelectedTab = frmAbout.TabControl1.TabPages(1)
    End Sub
    Private Sub TrayStripMenuCalPaperPosition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayStripMenuCalPaperPosition.Click
        frmCalPaperPosition.Show()
    End Sub
    ''' <summary>
    ''' While set, timed rotation in TimerDate_Tick skips SetNextWallpaper. Manual changes from the
    ''' menu, the middle click and the hotkey are not affected.
    ''' </summary>
    Dim blnStopWallpaperChange As Boolean = False
    Private Sub ToolStripMenuStopChangeWallpaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuStopChangeWallpaper.Click
        blnStopWallpaperChange = Not blnStopWallpaperChange
        ToolStripMenuStopChangeWallpaper.Checked = blnStopWallpaperChange
    End Sub
    Private Sub ToolStripMenuScreenSaver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuScreenSaver.Click
        Dim MePath As String = Functions.GetMeScreenSaverPath()
        If My.Computer.FileSystem.FileExists(MePath) Then
            ' The /s argument starts the screen saver program in its run mode, not its settings
            ' mode.
            Process.Start(MePath, "/s")
        Else
            MsgBox("محافظ صفحه نمایش وجود ندارد.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Intercepts WM_HOTKEY to handle the Ctrl+Alt+W hotkey. Every message, including hotkey ones,
    ''' is still passed to the base WndProc.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' Listen for operating system messages 
        ' The WM_HOTKEY message notifies your application that one of the hot keys has been pressed 
        ' (the user has pressed the hot key combination). 

        If m.Msg = WM_HOTKEY Then
            ' For WM_HOTKEY, WParam carries the id given to RegisterHotKey. Its string form is
            ' compared with "100".
            Dim id As IntPtr = m.WParam
            ' The id is we used to identify (100). 
            Select Case id.ToString()
                Case "100"
                    SetNextWallpaper()
            End Select
        End If ' of m.msg = WM_Hotkey 

        MyBase.WndProc(m) ' Pass the message to the base class 
    End Sub


End Class
