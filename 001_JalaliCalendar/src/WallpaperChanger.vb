' Builds the desktop wallpaper image and applies it: it takes a source picture, lays it over the
' primary screen size, optionally paints a Jalali month calendar strip with events, memos, tasks
' and prayer times, and saves it as a bitmap that Windows is told to use. MakeWallpaperCal,
' MakeAndChangeWallpaperCal, ResetWallpaper and OutChangeWallpaer each pick a source path, call
' PrintDataOnImage, then call ChangeWallpaper. ChangeWallpaper stores the source under the
' registry value OriginalWallpaper, so later runs start from the user's picture rather than from
' the generated bitmap. The shared flags blnResetWallpaper and manualChangeWallpaper are set only
' around PrintDataOnImage and change what it draws and where it saves. The timed-change region
' picks a random picture from checked categories and feeds it into the same path.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Public Class WallpaperChanger
#Region "Change Wallpaper"
    Declare Auto Function SystemParametersInfo Lib "user32.dll" ( _
                        ByVal uAction As Int32, ByVal uParam As Int32, _
                        ByVal lpvParam As String, ByVal fuWinIni As Int32) As Int32
    Const SPI_SETDESKWALLPAPER As Int32 = 20
    Const SPIF_UPDATEINIFILE As Int32 = &H1
    Const SPIF_SENDWININICHANGE As Int32 = &H2
#End Region
    ''' <summary>
    ''' Last generated wallpaper path recorded by OutChangeWallpaer, so it does not rebuild the
    ''' image when the registry still points to that output.
    ''' </summary>
    Public Shared strCurrentWallpaper As String = ""
    ''' <summary>
    ''' Output bitmap path, computed once when the class is first used; each normal (non-reset)
    ''' render overwrites this file.
    ''' </summary>
    Public Shared strProgramWallpaper As String = CType(GetMeWallpaperBitmapFile(), String)
    Public Shared strGetWallpaper As String
    ''' <summary>
    ''' Set to True by every successful ChangeWallpaper call and never cleared here.
    ''' </summary>
    Public Shared blnWallpaperChangePassed As Boolean
    ''' <summary>
    ''' Count of wallpaper changes since the process started; PrintDataOnImage draws the
    ''' unregistered banner only once this reaches 3.
    ''' </summary>
    Public Shared numChanged As Long = 0
    ''' <summary>
    ''' Created only by RandomGenerator; SelectRandomWallpaper uses it, so RandomGenerator must run
    ''' before any timed change.
    ''' </summary>
    Private Shared RNDnumber As Random
    ''' <summary>
    ''' True only while ResetWallpaper runs PrintDataOnImage: the calendar and banner are then
    ''' skipped and the bitmap is saved to the reset path.
    ''' </summary>
    Private Shared blnResetWallpaper As Boolean = False
    ''' <summary>
    ''' True only while MakeAndChangeWallpaperCal renders, so the banner check also applies when
    ''' neither calendar printing nor auto-change is on.
    ''' </summary>
    Private Shared manualChangeWallpaper As Boolean = False
    '================================================================
    Private Shared Sub MonthCalWidthAndHeight(ByRef width As Integer, ByRef height As Integer)
        ' Outer size of the month block: the mini calendar is 220 by 160 and the full one is 320
        ' by 230. Callers add 10 to the width for the whole strip.
        If My.Settings.CalPaperMiniCal = True Then
            width = 220
            height = 160
        Else
            width = 320
            height = 230
        End If
    End Sub
    ''' <summary>
    ''' Size of one day cell. Rows are weekdays and columns are weeks, so a month spans 7 cells
    ''' vertically.
    ''' </summary>
    Private Shared Sub MonthCalCellWidthAndHeight(ByRef width As Integer, ByRef height As Integer)
        If My.Settings.CalPaperMiniCal = True Then
            width = 25
            height = 16
        Else
            width = 40
            height = 25
        End If
    End Sub
    Private Shared Function MonthCalFontSize() As Integer
        If My.Settings.CalPaperMiniCal = True Then
            Return 8
        Else
            Return 11
        End If
    End Function
    Private Shared Function MonthCalSpaceTop() As Integer
        If My.Settings.CalPaperMiniCal = True Then
            Return 5
        Else
            Return 10
        End If
    End Function
    ''' <summary>
    ''' Negative horizontal shift applied to the day grid, moving the columns left of the strip's
    ''' right edge.
    ''' </summary>
    Private Shared Function MonthCalSpaceLeft() As Integer
        If My.Settings.CalPaperMiniCal = True Then
            Return -30
        Else
            Return -60
        End If
    End Function

    ''' <summary>
    ''' Opens the desktop key for writing and creates it if it is missing. It returns "" only when
    ''' creation throws, and "" also when OriginalWallpaper is unset, which every caller treats as
    ''' "do nothing".
    ''' </summary>
    Private Shared Function GetOriginalWallpaperPath() As String
        Dim currentuserkey As Microsoft.Win32.RegistryKey
        Dim strOriginalWallpaper As String
        currentuserkey = My.Computer.Registry.CurrentUser.OpenSubKey( _
                              "Control Panel\Desktop", True)
        If currentuserkey Is Nothing Then
            Try
                currentuserkey = My.Computer.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
            Catch ex As Exception
                Return ""
            End Try
        End If
        ' Reads the value that ChangeWallpaper writes, so after the first change it holds the
        ' user's own picture rather than the generated bitmap.
        strOriginalWallpaper = CType(currentuserkey.GetValue("OriginalWallpaper", ""), String)
        currentuserkey.Close()
        Return strOriginalWallpaper
    End Function
    ''' <summary>
    ''' Same lookup as GetOriginalWallpaperPath, but reads the Wallpaper value, which is the image
    ''' currently applied.
    ''' </summary>
    Private Shared Function GetWallpaperPath() As String
        Dim currentuserkey As Microsoft.Win32.RegistryKey
        Dim strWallpaper As String
        currentuserkey = My.Computer.Registry.CurrentUser.OpenSubKey( _
                              "Control Panel\Desktop", True)
        If currentuserkey Is Nothing Then
            Try
                currentuserkey = My.Computer.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
            Catch ex As Exception
                Return ""
            End Try
        End If
        strWallpaper = CType(currentuserkey.GetValue("Wallpaper", ""), String)
        currentuserkey.Close()
        Return strWallpaper
    End Function
    ''' <summary>
    ''' Applies newWallpaper through the user32 call, which updates the profile and broadcasts the
    ''' change. It then writes both registry values so the source picture survives the switch,
    ''' stamps the last-change time, and bumps the session counter.
    ''' </summary>
    Private Shared Sub ChangeWallpaper(newWallpaper As String, oldWallpaper As String)
        'change wallpaper control panel setting
        SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, newWallpaper, SPIF_UPDATEINIFILE Or SPIF_SENDWININICHANGE)
        ' Writes the new path to the registry directly as well, so GetWallpaperPath sees the
        ' generated file on the next OutChangeWallpaer check.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "Wallpaper", newWallpaper)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "OriginalWallpaper", oldWallpaper)
        My.Settings.CalPaperLastChange = Date.Now
        blnWallpaperChangePassed = True

        numChanged += 1
    End Sub

    ''' <summary>
    ''' Paints the month grid for today's Jalali month into the strip that starts at
    ''' intCalPaperLeft. In full mode it also draws the other calendars' dates, event and holiday
    ''' text, and the two-day prayer table below the grid. moonerY is the running vertical cursor:
    ''' each block draws at it and then advances it.
    ''' </summary>
    Private Shared Sub PrintMonthCalendarOnImage(ByRef imgGraphic As System.Drawing.Graphics, imgWidth As Integer, imgHeight As Integer, intCalPaperLeft As Integer)
        Dim cellHeight, cellWidth, moonerX, moonerY As Integer
        ' The month name starts 20 pixels from the top.
        moonerY = 20
        moonerX = MonthCalSpaceLeft()
        Dim myColor As New SolidBrush(My.Settings.HolidayColor)
        ' Right-to-left layout for Persian text. With a point origin, the given x acts as the
        ' right edge of the text.
        Dim myTextStringFormat As New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.DirectionRightToLeft)
        Dim calMonthWidth, calMonthHeight As Integer
        MonthCalWidthAndHeight(calMonthWidth, calMonthHeight)
        MonthCalCellWidthAndHeight(cellWidth, cellHeight)

        ' Today's Jalali date drives everything: the month shown, today's highlight, and the memo
        ' lookup.
        Dim currentDate As ShamsiDate.JalaliDate = ShamsiDate.To_Hejri(Date.Today)

        'generate items that should show in every month calendar cell
        Dim mReader As New Collection()
        ' Fills mReader with memo keys for this month; each key is checked below in the form
        ' "year-month-day".
        Call Functions.ReadMemoData(mReader, currentDate.Year_, currentDate.Month_)

        'print month name
        Const MonthNameFormat As Short = 15
        Dim str As String
        str = ShamsiDate.FormatHejri(currentDate, MonthNameFormat, "/")
        Dim monthnameFont As New System.Drawing.Font("Tahoma", MonthCalFontSize(), FontStyle.Bold)
        Dim monthnameSize As System.Drawing.SizeF = imgGraphic.MeasureString(str, monthnameFont)
        ' Centres the name in the 330-pixel strip (320 + 10) using the right-edge origin. Example:
        ' a 100-pixel-wide name gives x = left + 330 - 115 = left + 215, so the text spans
        ' left+115 to left+215.
        imgGraphic.DrawString(str, monthnameFont, Brushes.Black, intCalPaperLeft + calMonthWidth + 10 - ((calMonthWidth + 10 - monthnameSize.Width) / 2), moonerY, myTextStringFormat)
        ' The cursor moves below the month name plus a gap of 5 or 10 pixels before the grid
        ' starts.
        moonerY = moonerY + monthnameSize.Height + MonthCalSpaceTop()

        'numeric font and days of the week font
        Dim numericFont As New System.Drawing.Font("Tahoma", MonthCalFontSize(), FontStyle.Regular)
        Dim daysOfWeekFont As New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)

        Dim strPaperHoliday As String = ""
        Dim strPaperEvents As String = ""
        Dim brushNum As System.Drawing.Brush

        'print each day in numbers
        Dim rowIndicator As Integer = 0
        ' Finds the weekday of day 1 by stepping back from today's weekday. Example: Day_ = 10 and
        ' Weekday_ = 2 give dayOfWeek = 3, and (2 - 3 + 1) Mod 7 = 0, so day 1 falls on weekday 0.
        ' That matches going back 9 days from weekday 2.
        Dim dayOfWeek As Short = currentDate.Day_ Mod 7
        Dim currentWeekDay As Short = (currentDate.Weekday_ - dayOfWeek + 1) Mod 7
        ' VB Mod keeps the sign of the dividend, so a negative result is wrapped back into 0 to 6.
        If (currentWeekDay < 0) Then currentWeekDay += 7
        ' One pass per day of the month. currentWeekDay selects the row and rowIndicator selects
        ' the column, and both advance at the end of the loop.
        For i As Short = 0 To currentDate.MonthLen_ - 1
            brushNum = Brushes.Black
            ' Weekday 6 is painted in the holiday colour, the same as the last weekday label drawn
            ' below the grid.
            If currentWeekDay = 6 Then brushNum = myColor
            ' Gregorian date for day i+1, found by offsetting today by the difference in day
            ' numbers. Both the Hijri lookup and the world-events lookup use it.
            Dim currentDateG As Date = Microsoft.VisualBasic.DateAdd(DateInterval.Day, i + 1 - currentDate.Day_, Date.Today)
            Dim currentItemHejri As Functions.HijriRecord = Functions.CalcHijriDate(currentDateG, "SetBySetting")

            Dim calPaperTypeBack As Integer = 0
            ' calPaperTypeBack is a bit set: 1 = today, 2 = memo, 4 = event, 8 = task. It selects
            ' one of 16 cell backgrounds; for example, today with a memo gives 3.
            If (i + 1) = currentDate.Day_ Then calPaperTypeBack += 1
            str = Format(currentDate.Year_) + "-" + Format(currentDate.Month_) + "-" + Format(i + 1)
            'print Memo from file in calendar
            If My.Settings.CalShowMemo = True Then
                ' The memo bit is set only when memos are enabled and the "year-month-day" key is
                ' in mReader.
                If mReader.Contains(str) Then calPaperTypeBack += 2
            End If

            Dim blnContinue As Boolean
            Dim blnHoliday As Boolean = False
            Dim strDetailText As String = ""
            Dim isHoliday As Boolean = False
            'Meli
            str = "1," + Format(currentDate.Month_) + "," + Format(i + 1)
            ' Event keys are "type,month,day". Types 1 and 4 use the Jalali month and day, type 2
            ' uses the Hijri month and day, and type 3 uses the Gregorian month and day. An event
            ' marked notshow is ignored completely.
            If EventsData.Contains(str) Then
                If EventsData.Item(str).notshow = False Then
                    ' The CalShow setting only makes the cell count as an event. The DetailsShow
                    ' setting controls the listed text and whether the holiday colour is used.
                    If My.Settings.CalShowMelli = True Then blnHoliday = True
                    If My.Settings.DetailsShowMelli = True Then
                        strDetailText = EventsData.Item(str).eventtext
                        If EventsData.Item(str).isholiday Then
                            brushNum = myColor
                            isHoliday = True
                        End If
                    End If
                End If
            End If
            'Irani
            str = "4," + Format(currentDate.Month_) + "," + Format(i + 1)
            If EventsData.Contains(str) Then
                If EventsData.Item(str).notshow = False Then
                    If My.Settings.CalShowIrani = True Then blnHoliday = True
                    If My.Settings.DetailsShowIrani = True Then
                        ' Several events on one day are joined with a Persian semicolon separator.
                        If strDetailText <> "" Then strDetailText += " ؛ "
                        strDetailText += EventsData.Item(str).eventtext
                        If EventsData.Item(str).isholiday Then
                            brushNum = myColor
                            isHoliday = True
                        End If
                    End If
                End If
            End If
            'mazhabi
            If currentItemHejri.Day = 29 And currentItemHejri.MonthLenght = 29 Then
                str = "2," + currentItemHejri.Month.ToString + ",31"
            Else
                str = "2," + currentItemHejri.Month.ToString + "," + currentItemHejri.Day.ToString
            End If
            If EventsData.Contains(str) Then
                If EventsData.Item(str).notshow = False Then
                    If My.Settings.CalShowMazhabi = True Then blnHoliday = True
                    If My.Settings.DetailsShowMazhabi = True Then
                        If strDetailText <> "" Then strDetailText += " ؛ "
                        strDetailText += EventsData.Item(str).eventtext
                        If EventsData.Item(str).isholiday Then
                            brushNum = myColor
                            isHoliday = True
                        End If
                    End If
                End If
            End If
            'jahani
            str = "3," + currentDateG.Month.ToString + "," + currentDateG.Day.ToString
            ' World events are keyed by the Gregorian date of this cell, not by today's date.
            If EventsData.Contains(str) Then
                If EventsData.Item(str).notshow = False Then
                    If My.Settings.CalShowJahani = True Then blnHoliday = True
                    If My.Settings.DetailsShowJahani = True Then
                        If strDetailText <> "" Then strDetailText += " ؛ "
                        strDetailText += EventsData.Item(str).eventtext
                        If EventsData.Item(str).isholiday Then
                            brushNum = myColor
                            isHoliday = True
                        End If
                    End If
                End If
            End If
            ' True if any of the four sources had a visible event whose CalShow setting is on.
            blnContinue = blnHoliday
            If My.Settings.CalShowEvent Then
                If blnContinue Then calPaperTypeBack += 4
            End If
            If strDetailText <> "" Then
                ' Prefixes the day number, for example "5) ...". Text for a day goes to the
                ' holiday list if any of its shown events is a holiday, and otherwise to the
                ' general list.
                strDetailText = CStr(i + 1) + ") " + strDetailText
                If isHoliday Then
                    If My.Settings.CalPaperShowHoliday Then strPaperHoliday += strDetailText + " "
                Else
                    If My.Settings.CalPaperShowOtherEvent Then strPaperEvents += strDetailText + " "
                End If
            End If

            'print Task from file in calendar
            If My.Settings.CalShowTask Then
                ' The task pass runs through all of taskData for every day, so its cost is the
                ' month length times the task count.
                Dim dayItem As Functions.TaskRecord
                Dim dayDate As ShamsiDate.JalaliDate
                dayDate = currentDate
                dayDate.Day_ = i + 1
                'search Data of each day
                blnContinue = False
                ' taskData is indexed from 1, as a VB Collection is.
                For indexItem As Integer = 1 To Functions.taskData.Count
                    Dim arrDate() As String
                    Dim dateStartItem, dateEndItem As ShamsiDate.JalaliDate
                    dayItem = Functions.taskData.Item(indexItem)
                    ' Start and end dates are split on "/" as year/month/day. A part that is not a
                    ' number makes CType throw.
                    arrDate = Split(dayItem.StartDate, "/")
                    dateStartItem.Year_ = CType(arrDate(0), Integer)
                    dateStartItem.Month_ = CType(arrDate(1), Integer)
                    dateStartItem.Day_ = CType(arrDate(2), Integer)

                    ' An end date of "-" is not parsed; the fixed date below is used in the range
                    ' checks instead.
                    If dayItem.EndDate = "-" Then
                        dateEndItem.Year_ = 2000
                        dateEndItem.Month_ = 12
                        dateEndItem.Day_ = 29
                    Else
                        arrDate = Split(dayItem.EndDate, "/")
                        dateEndItem.Year_ = CType(arrDate(0), Integer)
                        dateEndItem.Month_ = CType(arrDate(1), Integer)
                        dateEndItem.Day_ = CType(arrDate(2), Integer)
                    End If

                    'Determine whether the item takes place on this day
                    Select Case dayItem.RepeatMode
                        ' Once mode: the end date is collapsed to the start date, so only that
                        ' single day matches.
                        Case "یکبار"
                            dateEndItem.Year_ = dateStartItem.Year_
                            dateEndItem.Month_ = dateStartItem.Month_
                            dateEndItem.Day_ = dateStartItem.Day_
                            If Functions.BetweenDate(dateStartItem, dayDate, dateEndItem) = True Then blnContinue = True
                        Case "روزانه"
                            If Functions.BetweenDate(dateStartItem, dayDate, dateEndItem) = True Then
                                blnContinue = True
                            End If
                        ' Weekly mode also requires this cell's weekday name to equal the task's
                        ' stored weekday.
                        Case "هفتگی"
                            If Functions.BetweenDate(dateStartItem, dayDate, dateEndItem) = True Then
                                If ShamsiDate.Days_Name(currentWeekDay) = dayItem.RepeatWeekDay Then blnContinue = True
                            End If
                        ' Monthly mode matches when the day number equals RepeatMonthDay.
                        Case "ماهانه"
                            If Functions.BetweenDate(dateStartItem, dayDate, dateEndItem) = True Then
                                If (i + 1) = CType(dayItem.RepeatMonthDay, Integer) Then blnContinue = True
                            End If
                        ' Yearly mode compares the text "month/day" with RepeatMonthDay, for
                        ' example "1/1", with no leading zeros.
                        Case "سالانه"
                            If Functions.BetweenDate(dateStartItem, dayDate, dateEndItem) = True Then
                                If dayDate.Month_.ToString + "/" + (i + 1).ToString = dayItem.RepeatMonthDay Then blnContinue = True
                            End If
                        Case Else
                    End Select
                Next
                ' blnContinue was reset before the task loop, so the task bit reflects only task
                ' matches.
                If blnContinue Then calPaperTypeBack += 8
            End If

            'draw background
            monthnameSize = imgGraphic.MeasureString(CStr(i + 1), numericFont)
            ' Case 0 leaves the cell bare. Cases 1 to 15 draw the matching background, shifted by
            ' half the difference between the cell size and the number's size so the number sits
            ' centred on it.
            Select Case calPaperTypeBack
                Case 0
                Case 1
                    ' The column x starts from the strip's right side, minus 50, minus one cell
                    ' width per completed week, plus the negative left offset. Weeks therefore run
                    ' right to left.
                    imgGraphic.DrawImage(My.Resources.DayBg01_Today, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 2
                    imgGraphic.DrawImage(My.Resources.Daybg02_Memo, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 3
                    imgGraphic.DrawImage(My.Resources.dayBg03_TodayMemo, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 4
                    imgGraphic.DrawImage(My.Resources.DayBg04_Event, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 5
                    imgGraphic.DrawImage(My.Resources.DayBg05_TodayEvent, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 6
                    imgGraphic.DrawImage(My.Resources.DayBg06_MemoEvent, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 7
                    imgGraphic.DrawImage(My.Resources.DayBg07_TodayMemoEvent, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 8
                    imgGraphic.DrawImage(My.Resources.DayBg08_Task, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 9
                    imgGraphic.DrawImage(My.Resources.DayBg09_TodayTask, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 10
                    imgGraphic.DrawImage(My.Resources.DayBg10_MemoTask, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 11
                    imgGraphic.DrawImage(My.Resources.DayBg11_TodayMemoTask, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 12
                    imgGraphic.DrawImage(My.Resources.DayBg12_EventTask, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 13
                    imgGraphic.DrawImage(My.Resources.DayBg13_TodayEventTask, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 14
                    imgGraphic.DrawImage(My.Resources.DayBg14_MemoEventTask, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case 15
                    imgGraphic.DrawImage(My.Resources.DayBg15_TodayMemoEventTask, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX - ((cellWidth - monthnameSize.Width) / 2), ((currentWeekDay) * cellHeight) + 1 + moonerY - ((cellHeight - monthnameSize.Height) / 2), cellWidth, cellHeight)
                Case Else
            End Select
            ' Draws the number at the unshifted cell origin. Its brush is black, or the holiday
            ' colour for weekday 6 or a shown holiday event.
            imgGraphic.DrawString(CStr(i + 1), numericFont, brushNum, intCalPaperLeft + calMonthWidth + 10 - 50 - ((rowIndicator) * cellWidth) + 1 + moonerX, ((currentWeekDay) * cellHeight) + 1 + moonerY)
            currentWeekDay = currentWeekDay + 1
            ' After weekday 6 the row wraps to 0 and a new week column begins.
            If (currentWeekDay) = 7 Then
                currentWeekDay = 0
                rowIndicator = rowIndicator + 1
            End If
        Next
        'Write days of week
        brushNum = Brushes.Black
        Dim daysOfWeek(6) As String, j As Short
        For j = 0 To 6
            If My.Settings.CalPaperMiniCal = True Then
                ' The mini calendar shows only the first character of each weekday name.
                daysOfWeek(j) = ShamsiDate.Days_Name(j).Substring(0, 1)
            Else
                daysOfWeek(j) = ShamsiDate.Days_Name(j)
            End If
        Next
        ' Every label row is centred vertically using the height of the first name.
        monthnameSize = imgGraphic.MeasureString(daysOfWeek(0), daysOfWeekFont)
        For j = 0 To 5
            imgGraphic.DrawString(daysOfWeek(j), daysOfWeekFont, brushNum, intCalPaperLeft + calMonthWidth + 10 + moonerX - 15, (((j * cellHeight) + moonerY) + ((cellHeight - monthnameSize.Height) / 2)))
        Next
        ' The last weekday label uses the holiday colour, matching the numbers in that row.
        imgGraphic.DrawString(daysOfWeek(6), daysOfWeekFont, myColor, intCalPaperLeft + calMonthWidth + 10 + moonerX - 15, (((6 * cellHeight) + moonerY) + ((cellHeight - monthnameSize.Height) / 2)))
        ' Moves the cursor past the 7 rows plus 40% of a cell. For example, a 25-pixel cell adds
        ' 175 + 10 = 185.
        moonerY = moonerY + (7 * cellHeight + CInt(cellHeight * 0.4))

        'draw other date in moderator variable-----------------------------------
        If (My.Settings.CalPaperMiniCal = False) Then
            ' The extra blocks below the grid exist only in full mode. They use the fixed
            ' 330-pixel strip width, not calMonthWidth.
            If My.Settings.CalPaperShowOtherDate = True Then
                Dim todayGregDate As Date = Date.Today
                Dim todayHejriDate As Functions.HijriRecord = Functions.CalcHijriDate(todayGregDate, "SetBySetting")
                Dim strPrint As String
                strPrint = CStr(Date.Today.Day) + " " + ShamsiDate.Greg_MonthName(Date.Today.Month) + " " + CStr(Date.Today.Year)
                strPrint = strPrint + "    " + CStr(todayHejriDate.Day) + " " + ShamsiDate.Hijri_MonthsName(todayHejriDate.Month) + " " + CStr(todayHejriDate.Year)
                monthnameSize = imgGraphic.MeasureString(strPrint, daysOfWeekFont)
                ' Shows today's Gregorian and Hijri dates on one line, centred with the same
                ' right-edge technique and followed by a divider line.
                imgGraphic.DrawString(strPrint, daysOfWeekFont, Brushes.Black, (intCalPaperLeft + 330) - ((330 - monthnameSize.Width) / 2), moonerY, myTextStringFormat)
                moonerY = moonerY + monthnameSize.Height + 5
                imgGraphic.DrawLine(Pens.DarkGray, intCalPaperLeft + 20, moonerY - 5, (intCalPaperLeft + 330) - 20, moonerY - 5)
            End If
            moonerY = moonerY + 5

            'print holidays text---------------------------------
            Dim htmlPaperPicPolRegion As New System.Drawing.RectangleF
            ' The text area is 290 pixels wide, starting 20 pixels in from the strip's left edge,
            ' so long lists wrap inside the strip.
            htmlPaperPicPolRegion.X = intCalPaperLeft + 330 - 310
            htmlPaperPicPolRegion.Y = moonerY
            htmlPaperPicPolRegion.Width = 290
            '''''''''holidays event
            Dim settingChanged As Boolean
            settingChanged = False
            ' Measures with the fixed width to get the wrapped height, then draws into that
            ' rectangle and moves the cursor below it.
            If strPaperHoliday <> "" And My.Settings.CalPaperShowHoliday Then
                monthnameSize = imgGraphic.MeasureString(strPaperHoliday, daysOfWeekFont, htmlPaperPicPolRegion.Width, myTextStringFormat)
                htmlPaperPicPolRegion.Height = monthnameSize.Height
                imgGraphic.DrawString(strPaperHoliday, daysOfWeekFont, myColor, htmlPaperPicPolRegion, myTextStringFormat)
                moonerY = moonerY + htmlPaperPicPolRegion.Height + 10
                htmlPaperPicPolRegion.Y = moonerY
                settingChanged = True
            End If
            '''''other Events
            If strPaperEvents <> "" And My.Settings.CalPaperShowOtherEvent Then
                ' Same wrap-and-advance steps for non-holiday events, drawn in black.
                monthnameSize = imgGraphic.MeasureString(strPaperEvents, daysOfWeekFont, htmlPaperPicPolRegion.Width, myTextStringFormat)
                htmlPaperPicPolRegion.Height = monthnameSize.Height
                imgGraphic.DrawString(strPaperEvents, daysOfWeekFont, Brushes.Black, htmlPaperPicPolRegion, myTextStringFormat)
                moonerY = moonerY + htmlPaperPicPolRegion.Height + 10
                htmlPaperPicPolRegion.Y = moonerY
                settingChanged = True
            End If
            'print text "اوقات شرعی"
            If My.Settings.CalPaperShowOughat = True Then
                ' A divider is drawn only if one of the text blocks above was drawn.
                If settingChanged Then imgGraphic.DrawLine(Pens.DarkGray, intCalPaperLeft + 20, moonerY - 5, (intCalPaperLeft + 330) - 20, moonerY - 5)
                'print text "اوقات شرعی"
                str = "اوقات شرعی " + My.Settings.CityName
                monthnameSize = imgGraphic.MeasureString(str, monthnameFont)
                htmlPaperPicPolRegion.Height = monthnameSize.Height
                htmlPaperPicPolRegion.X = intCalPaperLeft + ((330 - monthnameSize.Width) / 2)
                imgGraphic.DrawString(str, monthnameFont, Brushes.Black, htmlPaperPicPolRegion)
                moonerY = moonerY + htmlPaperPicPolRegion.Height + 2
                htmlPaperPicPolRegion.Y = moonerY
                'print text "امروز ، فردا"
                str = "امروز"
                monthnameSize = imgGraphic.MeasureString(str, daysOfWeekFont)
                htmlPaperPicPolRegion.Height = monthnameSize.Height
                ' Column headers: the today header sits at the strip midpoint and the tomorrow
                ' header at one quarter of the width.
                htmlPaperPicPolRegion.X = intCalPaperLeft + (330 / 2)
                imgGraphic.DrawString(str, daysOfWeekFont, Brushes.Black, htmlPaperPicPolRegion)
                str = "فردا"
                monthnameSize = imgGraphic.MeasureString(str, daysOfWeekFont)
                htmlPaperPicPolRegion.Height = monthnameSize.Height
                htmlPaperPicPolRegion.X = intCalPaperLeft + (330 / 4)
                imgGraphic.DrawString(str, daysOfWeekFont, Brushes.Black, htmlPaperPicPolRegion)
                moonerY = moonerY + htmlPaperPicPolRegion.Height + 2
                htmlPaperPicPolRegion.Y = moonerY
                '''calculate occurate
                Dim pt As New PrayTimes(My.Settings.OughatCalculationMethod, My.Settings.OughatAsrCalculationMethod, My.Settings.OughatMidNightCalculationMethod)
                Dim localTimeZone As Double
                ' Index 0 means using the system zone, taken at a fixed January date and expressed
                ' as hours plus minutes / 60. For example, +3:30 gives 3.5.
                If My.Settings.OughatTimeZoneIndex = 0 Then
                    localTimeZone = TimeZone.CurrentTimeZone.GetUtcOffset(New Date(2012, 1, 1)).Hours + (TimeZone.CurrentTimeZone.GetUtcOffset(New Date(2012, 1, 1)).Minutes / 60)
                Else
                    localTimeZone = My.Settings.OughatTimeZone
                End If
                Dim PryTime, nextDateTime, tomorrowDateTime As String
                PryTime = ""
                nextDateTime = ""
                tomorrowDateTime = ""
                Dim DatePrayerTimes As String()
                Dim tomorrowPrayerTimes As String()
                Dim tomorrowDate As Date
                ' Computes times for today and tomorrow with the same zone and daylight-saving
                ' flag.
                DatePrayerTimes = pt.getDatePrayerTimes(Date.Today.Year, Date.Today.Month, Date.Today.Day, My.Settings.City_Y, My.Settings.City_X, localTimeZone, My.Settings.OughatUseDayLightSaving)
                tomorrowDate = Date.Today.AddDays(1)
                tomorrowPrayerTimes = pt.getDatePrayerTimes(tomorrowDate.Year, tomorrowDate.Month, tomorrowDate.Day, My.Settings.City_Y, My.Settings.City_X, localTimeZone, My.Settings.OughatUseDayLightSaving)
                ' Entries 3 and 6 are left out, so six of the eight entries appear. Each column is
                ' one newline-separated string: today's times, tomorrow's times, and the entry
                ' names.
                For i As Integer = 0 To 7
                    If i <> 3 And i <> 6 Then
                        If PryTime <> "" Then
                            PryTime = PryTime + vbNewLine
                            tomorrowDateTime = tomorrowDateTime + vbNewLine
                            nextDateTime = nextDateTime + vbNewLine
                        End If
                        PryTime = PryTime + DatePrayerTimes(i)
                        tomorrowDateTime = tomorrowDateTime + tomorrowPrayerTimes(i)
                        nextDateTime = nextDateTime + PrayTimes.timeNames(i)
                    End If
                Next
                'draw prayer time
                htmlPaperPicPolRegion.X = intCalPaperLeft + 330 - 70
                ' The names are measured at a right-side origin; the rectangle's width and height
                ' are taken from that measurement, and it is drawn at three quarters of the strip
                ' width.
                monthnameSize = imgGraphic.MeasureString(nextDateTime, daysOfWeekFont, New PointF(htmlPaperPicPolRegion.X, htmlPaperPicPolRegion.Y), myTextStringFormat)
                htmlPaperPicPolRegion.Height = monthnameSize.Height
                htmlPaperPicPolRegion.Width = monthnameSize.Width
                htmlPaperPicPolRegion.X = intCalPaperLeft + (330 / 4) * 3
                imgGraphic.DrawString(nextDateTime, daysOfWeekFont, Brushes.Black, htmlPaperPicPolRegion)
                htmlPaperPicPolRegion.X = intCalPaperLeft + 330 - 70 - monthnameSize.Width - 30
                monthnameSize = imgGraphic.MeasureString(PryTime, daysOfWeekFont, New PointF(htmlPaperPicPolRegion.X, htmlPaperPicPolRegion.Y), myTextStringFormat)
                htmlPaperPicPolRegion.Height = monthnameSize.Height
                htmlPaperPicPolRegion.Width = monthnameSize.Width
                ' Today's times sit in the middle column and tomorrow's at one quarter, under
                ' their headers.
                htmlPaperPicPolRegion.X = intCalPaperLeft + ((330 - 2 * 70) / 4) * 2 + 70
                imgGraphic.DrawString(PryTime, daysOfWeekFont, Brushes.Black, htmlPaperPicPolRegion, myTextStringFormat)
                htmlPaperPicPolRegion.X = intCalPaperLeft + 330 - 70 - monthnameSize.Width - 30
                monthnameSize = imgGraphic.MeasureString(tomorrowDateTime, daysOfWeekFont, New PointF(htmlPaperPicPolRegion.X, htmlPaperPicPolRegion.Y), myTextStringFormat)
                htmlPaperPicPolRegion.Height = monthnameSize.Height
                htmlPaperPicPolRegion.Width = monthnameSize.Width
                htmlPaperPicPolRegion.X = intCalPaperLeft + (330 / 4)
                imgGraphic.DrawString(tomorrowDateTime, daysOfWeekFont, Brushes.Black, htmlPaperPicPolRegion, myTextStringFormat)
                htmlPaperPicPolRegion.X = intCalPaperLeft + 330 - 310
                moonerY = moonerY + htmlPaperPicPolRegion.Height + 10
                htmlPaperPicPolRegion.Y = moonerY
            End If
        End If
        '===============================================
        monthnameFont.Dispose()
        ' Releases the GDI objects created here; the Graphics object belongs to the caller.
        monthnameFont = Nothing
        numericFont.Dispose()
        numericFont = Nothing
        daysOfWeekFont.Dispose()
        daysOfWeekFont = Nothing
        myTextStringFormat.Dispose()
        myTextStringFormat = Nothing
        myColor.Dispose()
    End Sub
    ''' <summary>
    ''' Renders the final bitmap at primary screen size. It places the source image by the position
    ''' setting, optionally adds the calendar strip and the banner, then saves the result as BMP. It
    ''' returns without output if the source cannot be read, and save errors are ignored.
    ''' </summary>
    Private Shared Sub PrintDataOnImage(imagePath As String)
        Dim originalImage As System.Drawing.Image
        Try
            originalImage = ReadImageFile(imagePath)
        Catch ex As Exception
            Exit Sub
        End Try

        ' The bitmap uses the full screen bounds, not the working area.
        Dim screenDesktop As Size
        screenDesktop.Height = My.Computer.Screen.Bounds.Height
        screenDesktop.Width = My.Computer.Screen.Bounds.Width
        Dim imgBitMap As New Bitmap(screenDesktop.Width, screenDesktop.Height)
        Dim imgGraphic As Graphics = Graphics.FromImage(imgBitMap)
        Dim desktopWallpaperDesktopBackgroundColor As New SolidBrush(My.Settings.DesktopWallpaperDesktopBackgroundColor)
        ' The background colour shows wherever the placed image does not cover the screen.
        imgGraphic.FillRectangle(desktopWallpaperDesktopBackgroundColor, 0, 0, screenDesktop.Width, screenDesktop.Height)

        '1=Tile
        '0=Center
        '2=Stretch
        '3=Fit
        '4=Fill
        If (My.Settings.DesktopWallpaperImagePosition = 1) Then
            ' Tile mode repeats the image in its own size from the top-left until it passes the
            ' right and bottom edges.
            For wI As Integer = 0 To screenDesktop.Width Step originalImage.Width
                For hI As Integer = 0 To screenDesktop.Height Step originalImage.Height
                    imgGraphic.DrawImage(originalImage, wI, hI, originalImage.Width, originalImage.Height)
                Next
            Next
        Else
            ' Each case computes a target rectangle, and a single DrawImage call scales the image
            ' into it.
            Dim picSize As Rectangle
            Dim ratioX, ratioY As Single
            Select Case My.Settings.DesktopWallpaperImagePosition
                Case 0 'Center
                    picSize.X = (screenDesktop.Width - originalImage.Width) / 2
                    picSize.Y = (screenDesktop.Height - originalImage.Height) / 2
                    picSize.Width = originalImage.Width
                    picSize.Height = originalImage.Height
                Case 2 'stretch
                    ' Keeps the aspect ratio and centres the image inside the screen. Example: a
                    ' 1000x1000 image on 1920x1080 gives 1920 > 1080, so the size is 1080x1080 at
                    ' X = 420, Y = 0.
                    ratioX = screenDesktop.Width / originalImage.Width
                    ratioY = screenDesktop.Height / originalImage.Height
                    If (originalImage.Height * ratioX) > screenDesktop.Height Then
                        picSize.Width = originalImage.Width * ratioY
                        picSize.Height = screenDesktop.Height
                    Else
                        picSize.Width = screenDesktop.Width
                        picSize.Height = originalImage.Height * ratioX
                    End If
                    picSize.X = (screenDesktop.Width - picSize.Width) / 2
                    picSize.Y = (screenDesktop.Height - picSize.Height) / 2
                Case 3 'fit
                    ' With the same example, 1920 < 1080 is false, so the image becomes 1920x1920
                    ' anchored at 0,0 and the bottom is cut off.
                    ratioX = screenDesktop.Width / originalImage.Width
                    ratioY = screenDesktop.Height / originalImage.Height
                    If (originalImage.Height * ratioX) < screenDesktop.Height Then
                        picSize.Width = originalImage.Width * ratioY
                        picSize.Height = screenDesktop.Height
                    Else
                        picSize.Width = screenDesktop.Width
                        picSize.Height = originalImage.Height * ratioX
                    End If
                    picSize.X = 0
                    picSize.Y = 0
                Case 4 'fill
                    ' Same size rule as the case above, but centred. The example gives 1920x1920
                    ' at Y = (1080 - 1920) / 2 = -420, so the image is cropped equally top and
                    ' bottom.
                    ratioX = screenDesktop.Width / originalImage.Width
                    ratioY = screenDesktop.Height / originalImage.Height
                    If (originalImage.Height * ratioX) < screenDesktop.Height Then
                        picSize.Width = originalImage.Width * ratioY
                        picSize.Height = screenDesktop.Height
                    Else
                        picSize.Width = screenDesktop.Width
                        picSize.Height = originalImage.Height * ratioX
                    End If
                    picSize.X = (screenDesktop.Width - picSize.Width) / 2
                    picSize.Y = (screenDesktop.Height - picSize.Height) / 2
                Case Else 'not supported yet for print picture
                    ' Any other value stretches the image to the whole screen without keeping the
                    ' ratio.
                    picSize.X = 0
                    picSize.Y = 0
                    picSize.Width = screenDesktop.Width
                    picSize.Height = screenDesktop.Height
            End Select
            imgGraphic.DrawImage(originalImage, picSize.X, picSize.Y, picSize.Width, picSize.Height)
        End If
        ' Reset renders never get the calendar, so the saved reset image is the plain placed
        ' picture.
        If My.Settings.CalPaperPrint = True And blnResetWallpaper = False Then
            'draw calendar at image
            Dim calMonthWidth, calMonthHeight As Integer
            Dim intCalPaperLeft As Integer
            MonthCalWidthAndHeight(calMonthWidth, calMonthHeight)
            ' Either a fixed left offset, or the same offset measured from the right edge. For
            ' example, screen 1920, width 320 and offset 20 give 1920 - 330 - 20 = 1570.
            If My.Settings.CalPaperLeftPosition = True Then
                intCalPaperLeft = My.Settings.CalPaperLeft
            Else
                intCalPaperLeft = screenDesktop.Width - calMonthWidth - 10 - My.Settings.CalPaperLeft
            End If
            If My.Settings.CalPaperMiniCal = False Then
                If My.Settings.CalPaperBG <> "None" Then
                    Dim imgBg As System.Drawing.Image
                    imgBg = GetMeCalPaperBG(My.Settings.CalPaperBG)
                    ' A background 600 pixels or taller is stretched over the full strip height. A
                    ' shorter one is tiled down the strip at its own height.
                    If imgBg.Height >= 600 Then
                        imgGraphic.DrawImage(imgBg, intCalPaperLeft, 0, calMonthWidth + 10, screenDesktop.Height)
                    Else
                        For wI As Integer = 0 To imgBitMap.Height Step imgBg.Height
                            imgGraphic.DrawImage(imgBg, intCalPaperLeft, wI, calMonthWidth + 10, imgBg.Height)
                        Next
                    End If
                    imgBg.Dispose()
                    imgBg = Nothing
                End If
            End If
            ' The month background sits 5 pixels in and 7 pixels down, at the month block size.
            If My.Settings.CalPaperMonthBG <> "None" Then
                Dim imgBgMonth As System.Drawing.Image
                imgBgMonth = GetMeCalPaperMonthBG(My.Settings.CalPaperMonthBG)
                imgGraphic.DrawImage(imgBgMonth, intCalPaperLeft + 5, 7, calMonthWidth, calMonthHeight)
                imgBgMonth.Dispose()
                imgBgMonth = Nothing
            End If
            ' The grid and text are drawn last so they sit on top of both backgrounds.
            PrintMonthCalendarOnImage(imgGraphic, screenDesktop.Width, screenDesktop.Height, intCalPaperLeft)
        End If
        If My.Settings.CalPaperPrint = True Or My.Settings.DesktopWallpaperAutoChange = True Or manualChangeWallpaper = True Then
            'write not register message on image
            If (Not Registration.IsRegistered()) And numChanged >= 3 Then
                ' The banner is placed at a random height, between three and one text heights
                ' above the bottom of the working area, on a light band across the full screen
                ' width.
                If Not blnResetWallpaper = True Then
                    Dim unregMessage As String
                    Dim format As StringFormat
                    unregMessage = "برنامه تقویم خورشیدی فعال نشده است. برای فعال سازی برنامه به calendar-maker.example مراجعه کنید."
                    format = New StringFormat(StringFormatFlags.DirectionRightToLeft)
                    Dim randomNumbers As New Random(Date.Now.Millisecond)
                    Dim fontFormat As SizeF
                    fontFormat = imgGraphic.MeasureString(unregMessage, frmMainForm.lblUnregisteredFont.Font)
                    Dim randomPlace As Integer = randomNumbers.Next(My.Computer.Screen.WorkingArea.Bottom - (fontFormat.Height * 3), My.Computer.Screen.WorkingArea.Bottom - fontFormat.Height)
                    imgGraphic.FillRectangle(Brushes.LightYellow, 0, randomPlace, My.Computer.Screen.Bounds.Width, fontFormat.Height)
                    imgGraphic.DrawString(unregMessage, frmMainForm.lblUnregisteredFont.Font, Brushes.Black, My.Computer.Screen.WorkingArea.Width - ((My.Computer.Screen.WorkingArea.Width - fontFormat.Width) / 2), randomPlace, format)
                End If
            End If
        End If
        ' The reset image goes to its own path, with any existing file deleted first. Normal
        ' renders overwrite strProgramWallpaper.
        Try
            If blnResetWallpaper = True Then
                If My.Computer.FileSystem.FileExists(GetMeResetWallpaperPath()) Then My.Computer.FileSystem.DeleteFile(GetMeResetWallpaperPath())
                imgBitMap.Save(GetMeResetWallpaperPath().Replace("\"c, IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Bmp)
            Else
                imgBitMap.Save(strProgramWallpaper.Replace("\"c, IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Bmp)
            End If
        Catch ex As Exception

        End Try
        ' All image resources are released here, whether or not saving succeeded.
        originalImage.Dispose()
        originalImage = Nothing
        imgBitMap.Dispose()
        imgBitMap = Nothing
        imgGraphic.Dispose()
        imgGraphic = Nothing
        desktopWallpaperDesktopBackgroundColor.Dispose()
        desktopWallpaperDesktopBackgroundColor = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the calendar wallpaper from the stored source picture and applies it; nothing
    ''' happens if no source is recorded.
    ''' </summary>
    Public Shared Sub MakeWallpaperCal()
        strGetWallpaper = GetOriginalWallpaperPath()
        If strGetWallpaper <> "" Then
            PrintDataOnImage(strGetWallpaper)
            ChangeWallpaper(strProgramWallpaper, strGetWallpaper)
        End If
    End Sub
    ''' <summary>
    ''' Renders a given picture with manualChangeWallpaper set, then applies the output and records
    ''' that picture as the new source.
    ''' </summary>
    Public Shared Sub MakeAndChangeWallpaperCal(strGetWallpaper As String)
        If strGetWallpaper <> "" Then
            manualChangeWallpaper = True
            PrintDataOnImage(strGetWallpaper)
            manualChangeWallpaper = False
            ChangeWallpaper(strProgramWallpaper, strGetWallpaper)
        End If
    End Sub

    ''' <summary>
    ''' Renders the source picture without the calendar into the reset path and applies it. The
    ''' source stays recorded, so a later MakeWallpaperCal can add the calendar back.
    ''' </summary>
    Public Shared Sub ResetWallpaper()
        Dim actualWallpaper As String
        actualWallpaper = GetOriginalWallpaperPath()
        If actualWallpaper <> "" Then
            ' The flag must be set before rendering and cleared before ChangeWallpaper, because
            ' only PrintDataOnImage reads it.
            blnResetWallpaper = True
            PrintDataOnImage(actualWallpaper)
            blnResetWallpaper = False
            ChangeWallpaper(GetMeResetWallpaperPath(), actualWallpaper)
        End If
    End Sub

    ''' <summary>
    ''' Runs only when calendar printing is on. It notices when the applied wallpaper has changed to
    ''' a picture the program did not produce, and rebuilds the calendar over that picture.
    ''' </summary>
    Public Shared Sub OutChangeWallpaer()
        If Not My.Settings.CalPaperPrint Then Exit Sub
        strGetWallpaper = GetWallpaperPath()
        ' The reset image counts as the program's own output, so the stored source is used in its
        ' place.
        If strGetWallpaper.ToLower = GetMeResetWallpaperPath().ToLower Then strGetWallpaper = GetOriginalWallpaperPath()
        ' This skips the work when nothing is found, when the path is the last generated one, or
        ' when it is the program's bitmap. The image is then not rebuilt from its own output.
        If strGetWallpaper <> "" And strGetWallpaper <> strCurrentWallpaper And strGetWallpaper <> strProgramWallpaper Then
            PrintDataOnImage(strGetWallpaper)
            ChangeWallpaper(strProgramWallpaper, strGetWallpaper)
            ' Remembers the output so the next check sees no change.
            strCurrentWallpaper = strProgramWallpaper
        End If
    End Sub
#Region "Time change wallpaper"
    ''' <summary>
    ''' Seeds from the seconds since midnight. Two calls in the same second give the same sequence.
    ''' </summary>
    Public Shared Sub RandomGenerator()
        RNDnumber = New Random(CInt(DateAndTime.Timer))
    End Sub
    ''' <summary>
    ''' One line of the category file: a name, a count, and whether the category is selected.
    ''' </summary>
    Private Structure WallpaperCategory
        Dim Name As String
        Dim Count As Integer
        Dim Checked As Boolean
    End Structure
    ''' <summary>
    ''' Returns a full image path, or one of "", "No Item" or "Files Not Found". SetNextWallpaper
    ''' acts on these markers.
    ''' </summary>
    Private Shared Function SelectRandomWallpaper() As String
        Dim thisFileName As String = GetMeWallpaperCategoryDataFile()
        Dim descriptionColl As Collection
        Dim imagesCategory As WallpaperCategory
        ' Returns "" when no category file exists, which SetNextWallpaper ignores silently.
        If Not My.Computer.FileSystem.FileExists(thisFileName) Then Return ""
        descriptionColl = New Collection
        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(thisFileName)
            parser.TextFieldType = FileIO.FieldType.Delimited
            ' Fields are separated by backslashes: name\count\checked. Lines the parser cannot
            ' split are skipped.
            parser.SetDelimiters("\")
            Dim currentRow As String()

            ' Loop through all fields in the file, skipping corrupt lines.
            While Not parser.EndOfData
                Try
                    currentRow = parser.ReadFields()
                    ' Only selected categories are stored, keyed by name; a name that is already
                    ' stored is not added again.
                    If currentRow(0).Trim <> "" Then
                        If Not descriptionColl.Contains(currentRow(0).Trim) Then
                            imagesCategory.Name = currentRow(0).Trim
                            imagesCategory.Count = CType(currentRow(1), Integer)
                            imagesCategory.Checked = CType(currentRow(2), Boolean)
                            If imagesCategory.Checked Then descriptionColl.Add(imagesCategory, imagesCategory.Name)
                        End If
                    End If
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                End Try
            End While
        End Using
        ' No selected category leads to the tray prompt in SetNextWallpaper.
        If descriptionColl.Count <= 0 Then Return "No Item"
        ' The Collection is 1-based, so the upper bound is Count + 1 to include the last item.
        imagesCategory = descriptionColl.Item(RNDnumber.Next(1, descriptionColl.Count + 1))
        Dim imagesFilesOnDir As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Try
            thisFileName = GetMeWallpaperCategoryFolder() & "img-" & imagesCategory.Name
            ' Each category folder holds .jcl files; each file's text is an image path relative to
            ' the images folder.
            imagesFilesOnDir = My.Computer.FileSystem.GetFiles(thisFileName, FileIO.SearchOption.SearchTopLevelOnly, "*.jcl")
            If imagesFilesOnDir.Count <= 0 Then Return "Files Not Found"
            Dim imageName, imagePath As String
            ' Random picks from 0 to Count - 1, because GetFiles returns a 0-based list.
            imageName = imagesFilesOnDir(RNDnumber.Next(0, imagesFilesOnDir.Count))
            ' The file content is read as UTF-8 and appended to the images folder to form the
            ' final path.
            imagePath = My.Computer.FileSystem.ReadAllText(imageName, System.Text.Encoding.UTF8)
            imageName = GetMeWallpaperImagesFolder() + imagePath
            imagesFilesOnDir = Nothing
            SelectRandomWallpaper = imageName
        Catch ex As Exception
            SelectRandomWallpaper = ""
        End Try
        descriptionColl.Clear()
        descriptionColl = Nothing
    End Function
    ''' <summary>
    ''' Only the "Random" mode produces a picture; any other mode returns "", and no change follows.
    ''' </summary>
    Private Shared Function NextWallpaper() As String
        Dim getSetting As String
        getSetting = My.Settings.DesktopWallpaperChangeMode
        Select Case getSetting
            Case "Random"
                Return SelectRandomWallpaper()
            Case Else

        End Select
        Return ""
    End Function
    ''' <summary>
    ''' Gets the next picture and applies it through MakeAndChangeWallpaperCal. The markers are
    ''' handled as follows: "No Item" shows a tray balloon, "" and "Files Not Found" do nothing.
    ''' </summary>
    Public Shared Sub SetNextWallpaper()
        Dim thisFileName As String = NextWallpaper()
        Select Case thisFileName
            Case ""
            Case "No Item"
                frmMainForm.TrayNotify.BalloonTipIcon = ToolTipIcon.Info
                frmMainForm.TrayNotify.BalloonTipTitle = "تعویض کاغذ دیواری"
                frmMainForm.TrayNotify.BalloonTipText = "برای تعویض کاغذ دیواری باید عکسهایی در قسمت مدیریت کاغذ دیواری اضافه کنید و آنها را انتخاب نمایید"
                frmMainForm.TrayNotify.ShowBalloonTip(5)
            Case "Files Not Found"
            Case Else
                MakeAndChangeWallpaperCal(thisFileName)
        End Select
        ' The last-change time is stamped even when no wallpaper was applied, so the next timed
        ' attempt waits a full interval.
        My.Settings.DesktopWallpaperLastChange = Date.Now
    End Sub
#End Region
End Class
