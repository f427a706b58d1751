''' <summary>
''' Runs a date tool window with four features over the Persian (solar), Gregorian and Hijri (lunar)
''' calendars: a conversion list built by ConvertFunctions, a difference between two date-times,
''' adding years, months or days to a date, and a one-shot conversion of a single date into all
''' three calendars. The list feature shares state with ConvertFunctions through the changeCalType
''' flag. The calendar combo sets the flag, and CalculateInput reads and clears it, so the list is
''' emptied only on the first calculation after a calendar change. The list can also be saved in
''' three formats, each built by ConvertFunctions. The other three features each parse a masked
''' "y/m/d" entry, check it roughly, and then let the framework Calendar classes reject impossible
''' dates by throwing, which each handler catches and reports with a right-to-left message box.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Shared by the Calculate button and the Enter key in txtDate. It hands the raw text and the
    ''' calendar combo index to ConvertFunctions.ProcessInputData, which does the parsing and
    ''' conversion.
    ''' </summary>
    Private Sub CalculateInput()
        ' Clearing happens before processing, so the first result after a calendar change appears
        ' in an empty list rather than below rows made under the previous calendar type.
        If ConvertFunctions.changeCalType Then livDates.Items.Clear()  'اگر کاربر نوع تقویم تبدیل را تغییر داده باشد
        ConvertFunctions.ProcessInputData(txtDate.Text, cmbCalType.SelectedIndex)
        ' The flag is reset only after processing, so later calculations under the same calendar
        ' add to the list until the combo changes again.
        ConvertFunctions.changeCalType = False
    End Sub
    ''' <summary>
    ''' Used by both the Delete key and the Delete Selected button. When nothing is selected the
    ''' empty If branch does nothing.
    ''' </summary>
    Private Sub DeleteFromList()
        'حذف سطرهای انتخاب شده از لیست
        If livDates.SelectedItems.Count = 0 Then   'اگر آیتمی انتخاب نشده باشد
        Else
            For Each itm As ListViewItem In livDates.SelectedItems
                itm.Remove()
            Next
        End If

    End Sub
    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        Call CalculateInput()
    End Sub
    ''' <summary>
    ''' Writes six lines, a minimum and a maximum for each calendar, as Year/Month/Day with no zero
    ''' padding. It relies on ConvertFunctions.CalculateMinMaxDateSuported having filled those
    ''' fields, which frmMain_Load does just before calling it.
    ''' </summary>
    Private Sub PrintHelp()
        ' Plain assignment here and &= below, so any earlier text in txtResult is replaced rather
        ' than appended to.
        txtResult.Text = "کوچکترین تاریخ میلادی قابل استفاده: " & ConvertFunctions.minGregDateSuport.Year.ToString & "/" & ConvertFunctions.minGregDateSuport.Month.ToString & "/" & ConvertFunctions.minGregDateSuport.Day.ToString & vbNewLine
        txtResult.Text &= "بزرگترین تاریخ میلادی قابل استفاده: " & ConvertFunctions.maxGregDateSuport.Year.ToString & "/" & ConvertFunctions.maxGregDateSuport.Month.ToString & "/" & ConvertFunctions.maxGregDateSuport.Day.ToString & vbNewLine
        txtResult.Text &= "کوچکترین تاریخ خورشیدی قابل استفاده: " & ConvertFunctions.minPrsDateSuport.Year.ToString & "/" & ConvertFunctions.minPrsDateSuport.Month.ToString & "/" & ConvertFunctions.minPrsDateSuport.Day.ToString & vbNewLine
        txtResult.Text &= "بزرگترین تاریخ خورشیدی قابل استفاده: " & ConvertFunctions.maxPrsDateSuport.Year.ToString & "/" & ConvertFunctions.maxPrsDateSuport.Month.ToString & "/" & ConvertFunctions.maxPrsDateSuport.Day.ToString & vbNewLine
        txtResult.Text &= "کوچکترین تاریخ قمری قابل استفاده: " & ConvertFunctions.minHijriDateSuport.Year.ToString & "/" & ConvertFunctions.minHijriDateSuport.Month.ToString & "/" & ConvertFunctions.minHijriDateSuport.Day.ToString & vbNewLine
        txtResult.Text &= "بزرگترین تاریخ قمری قابل استفاده: " & ConvertFunctions.maxHijriDateSuport.Year.ToString & "/" & ConvertFunctions.maxHijriDateSuport.Month.ToString & "/" & ConvertFunctions.maxHijriDateSuport.Day.ToString & vbNewLine
    End Sub
    ''' <summary>
    ''' Sets every combo to its first entry so no handler later sees SelectedIndex -1, and prepares
    ''' the help text.
    ''' </summary>
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Changing SelectedIndex from -1 to 0 raises cmbCalType_SelectedIndexChanged, which sets
        ' changeCalType to True. The reset below cancels that start-up side effect.
        cmbCalType.SelectedIndex = 0
        cmbDateDiffCalType.SelectedIndex = 0
        cmbDateAddCalType.SelectedIndex = 0
        cmbDateInterval.SelectedIndex = 0
        cmbSimpleConvertFromCal.SelectedIndex = 0
        ' The time masks start at midnight, so a user who types only dates still passes the
        ' MaskCompleted test in btnDateDiffCal_Click.
        masktxtFromTime.Text = "00:00"
        masktxtToTime.Text = "00:00"
        ' Without this reset, the first Calculate after start-up would clear the list because of
        ' the load-time combo change.
        ConvertFunctions.changeCalType = False
        ' Must run before PrintHelp, which reads the min and max fields this call fills.
        ConvertFunctions.CalculateMinMaxDateSuported()  'محاسبه کوچکترین و بزرگترین تاریخ های قابل استفاده
        PrintHelp()
        txtHelp.Text = My.Resources.Help
    End Sub
    Private Sub btnDeleteAll_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteAll.Click
        'حذف همه سطرهای ی‌موجود در جدول
        livDates.Items.Clear()
    End Sub
    ''' <summary>
    ''' Only raises the flag. Existing rows stay visible until the next CalculateInput clears them.
    ''' </summary>
    Private Sub cmbCalType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCalType.SelectedIndexChanged
        'تغییر نوع تقویم 
        ConvertFunctions.changeCalType = True
    End Sub
    Private Sub livDates_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles livDates.KeyDown
        If e.KeyCode = Keys.Delete Then Call DeleteFromList()

    End Sub
    ''' <summary>
    ''' Splits the width as 19% minus 40 pixels plus three 27% columns. For a width of 1000 that
    ''' gives 150, 270, 270 and 270, which is 960 in total, leaving 40 pixels unassigned. The Double
    ''' results are converted to Integer on assignment.
    ''' </summary>
    Private Sub livDates_Resize(sender As Object, e As System.EventArgs) Handles livDates.Resize
        livDates.Columns(0).Width = (livDates.Width * 19 / 100) - 40
        livDates.Columns(1).Width = livDates.Width * 27 / 100
        livDates.Columns(2).Width = livDates.Width * 27 / 100
        livDates.Columns(3).Width = livDates.Width * 27 / 100

    End Sub
    ''' <summary>
    ''' The file text comes entirely from ConvertFunctions. FilterIndex, not the file name, decides
    ''' the format.
    ''' </summary>
    Private Sub btnSaveList_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveList.Click
        Dim objSaveFile As New SaveFileDialog
        objSaveFile.OverwritePrompt = True
        objSaveFile.RestoreDirectory = True
        objSaveFile.CheckPathExists = True
        ' FilterIndex is 1-based and follows the order of these pairs: 1 for plain text, 2 for
        ' tab-delimited and 3 for HTML. The first two share the *.txt pattern, so only the chosen
        ' filter entry tells them apart.
        objSaveFile.Filter = "Normal Text File (*.txt)|*.txt|Tab Delimited Text File|*.txt|Web Page (*.htm)|*.htm"
        objSaveFile.DefaultExt = "*.htm"
        objSaveFile.Title = "Save List"
        If objSaveFile.ShowDialog() = DialogResult.OK Then
            Select Case objSaveFile.FilterIndex
                Case 1  'Normal Text File 
                    ' The False argument overwrites an existing file instead of appending to it,
                    ' which matches the overwrite prompt shown first.
                    My.Computer.FileSystem.WriteAllText(objSaveFile.FileName, ConvertFunctions.SaveAsText, False)
                Case 2   'Tab Delimited Text File
                    My.Computer.FileSystem.WriteAllText(objSaveFile.FileName, ConvertFunctions.SaveAsTabDelimitedText, False)
                Case 3   'web page (HTML)
                    My.Computer.FileSystem.WriteAllText(objSaveFile.FileName, ConvertFunctions.SaveAsHTML, False)
            End Select
            objSaveFile.Dispose()
        End If
    End Sub
    Private Sub linkCylaNo_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCylaNo.LinkClicked
        ' Hands the address to the operating system, which opens it with the default handler for
        ' that scheme.
        Process.Start("http://maker.example/")
    End Sub

    Private Sub btnDeleteSelected_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteSelected.Click
        DeleteFromList()
    End Sub

    Private Sub txtDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDate.KeyDown
        ' Enter gives the same result as pressing Calculate.
        If e.KeyCode = Keys.Enter Then Call CalculateInput()

    End Sub

    Private Sub chkFromDateNow_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFromDateNow.CheckedChanged

        ' With "now" checked the date box is disabled and ignored. btnDateDiffCal_Click then takes
        ' Date.Now for this side and skips the mask check for it.
        masktxtFromDate.Enabled = Not chkFromDateNow.Checked
    End Sub

    Private Sub chkToDateNow_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkToDateNow.CheckedChanged

        masktxtToDate.Enabled = Not chkToDateNow.Checked
    End Sub

    ''' <summary>
    ''' Builds two DateTime values from the calendar chosen in cmbDateDiffCalType (or from
    ''' Date.Now), then reports the gap as a calendar breakdown plus totals in minutes, hours, days,
    ''' months and years.
    ''' </summary>
    Private Sub btnDateDiffCal_Click(sender As System.Object, e As System.EventArgs) Handles btnDateDiffCal.Click
        ' Exits silently unless each side that does not use "now" has both its date and its time
        ' mask fully filled.
        If ((Not chkFromDateNow.Checked) And (Not (masktxtFromDate.MaskCompleted And masktxtFromTime.MaskCompleted))) OrElse ((Not chkToDateNow.Checked) And (Not (masktxtToDate.MaskCompleted And masktxtToTime.MaskCompleted))) Then Exit Sub
        Dim minutesDiff As Long, hoursDiff As Long, daysDiff As Long, monthsDiff As Long, yearsDiff As Long
        Dim fromDate As Date, toDate As Date
        Dim diffdate As Date, resultTime As String = ""
        Dim MyPersianCalendar As New Globalization.PersianCalendar
        Dim MyHijriCalendar As New Globalization.HijriCalendar
        Dim mydata() As String
        Dim myTime() As String
        Dim myYear As Integer, myMonth As Integer, myDay As Integer, myHour As Integer, myMinute As Integer
        'محاسبه زمان اول
        If chkFromDateNow.Checked Then
            ' Date.Now keeps its seconds and fraction, while typed times always have zero seconds.
            fromDate = Date.Now
        Else
            ' The text must split into year, month and day in that order. A missing part makes the
            ' index or CInt throw, which the Catch below turns into a message.
            mydata = masktxtFromDate.Text.Split("/")
            myTime = masktxtFromTime.Text.Split(":")
            Try
                myYear = CInt(mydata(0))
                myMonth = CInt(mydata(1))
                myDay = CInt(mydata(2))
                myHour = CInt(myTime(0))
                myMinute = CInt(myTime(1))
                ' These are only coarse range checks, with day at most 31 for any month. For
                ' example, Gregorian 2021/2/30 passes them, but New Date then throws and the Catch
                ' reports it.
                If myYear <= 0 Or myYear >= 9000 Then
                    MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                    masktxtFromDate.Focus()
                    Exit Sub
                End If
                If myMonth <= 0 Or myMonth > 12 Then
                    MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")  'اگر ماه وارد شده نامعتبر باشد
                    masktxtFromDate.Focus()
                    Exit Sub
                End If
                If myDay <= 0 Or myDay > 31 Then
                    MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                    masktxtFromDate.Focus()
                    Exit Sub
                End If
                If myHour < 0 Or myHour >= 24 Then
                    MsgBox("ساعت نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ساعت نامعتبر")
                    masktxtFromTime.Focus()
                    Exit Sub
                End If
                If myMinute < 0 Or myMinute >= 60 Then
                    MsgBox("ساعت نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ساعت نامعتبر")
                    masktxtFromTime.Focus()
                    Exit Sub
                End If

                ' Index 0 is Persian and 2 is Hijri; index 1 or any other value falls through to
                ' Gregorian. The typed fields are read in that calendar, so both endpoints become
                ' ordinary DateTime values that can be subtracted directly.
                If cmbDateDiffCalType.SelectedIndex = 0 Then 'تقویم خورشیدی
                    fromDate = MyPersianCalendar.ToDateTime(myYear, myMonth, myDay, myHour, myMinute, 0, 0)
                ElseIf cmbDateDiffCalType.SelectedIndex = 2 Then  'تقویم قمری
                    fromDate = MyHijriCalendar.ToDateTime(myYear, myMonth, myDay, myHour, myMinute, 0, 0)
                Else 'تقویم میلادی
                    fromDate = New Date(myYear, myMonth, myDay, myHour, myMinute, 0)
                End If
            Catch ex As Exception
                MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                Exit Sub
            End Try
        End If
        'محاسبه زمان دوم
        If chkToDateNow.Checked Then
            toDate = Date.Now
        Else
            ' Same parsing and checks as for the first date, applied to the second pair of masked
            ' boxes.
            mydata = masktxtToDate.Text.Split("/")
            myTime = masktxtToTime.Text.Split(":")
            Try
                myYear = CInt(mydata(0))
                myMonth = CInt(mydata(1))
                myDay = CInt(mydata(2))
                myHour = CInt(myTime(0))
                myMinute = CInt(myTime(1))
                If myYear <= 0 Or myYear > 9000 Then
                    MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                    Exit Sub
                End If
                If myMonth <= 0 Or myMonth > 12 Then
                    MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")  'اگر ماه وارد شده نامعتبر باشد
                    Exit Sub
                End If
                If myDay <= 0 Or myDay > 31 Then
                    MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                    Exit Sub
                End If
                If myHour < 0 Or myHour >= 24 Then
                    MsgBox("ساعت نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ساعت نامعتبر")
                    masktxtToTime.Focus()
                    Exit Sub
                End If
                If myMinute < 0 Or myMinute >= 60 Then
                    MsgBox("ساعت نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "ساعت نامعتبر")
                    masktxtToTime.Focus()
                    Exit Sub
                End If

                If cmbDateDiffCalType.SelectedIndex = 0 Then 'تقویم خورشیدی
                    toDate = MyPersianCalendar.ToDateTime(myYear, myMonth, myDay, myHour, myMinute, 0, 0)
                ElseIf cmbDateDiffCalType.SelectedIndex = 2 Then  'تقویم قمری
                    toDate = MyHijriCalendar.ToDateTime(myYear, myMonth, myDay, myHour, myMinute, 0, 0)
                Else 'تقویم میلادی
                    toDate = New Date(myYear, myMonth, myDay, myHour, myMinute, 0)
                End If

            Catch ex As Exception
                MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
                Exit Sub
            End Try
        End If


        ' The Catch covers the CInt overflow and any result outside a calendar's supported range.
        Try
            ' All three totals are taken before the sign test, because the breakdown below can
            ' only lay out a non-negative number of minutes.
            minutesDiff = DateDiff(DateInterval.Minute, fromDate, toDate)
            hoursDiff = DateDiff(DateInterval.Hour, fromDate, toDate)
            daysDiff = DateDiff(DateInterval.Day, fromDate, toDate)
            ' A second date earlier than the first leaves lblDateDiffResult unchanged and shows no
            ' message.
            If minutesDiff < 0 Then Exit Sub
            If cmbDateDiffCalType.SelectedIndex = 0 Then 'تقویم خورشیدی
                ' The display subtracts 1 from year, month and day, so the anchor is 1/1/1 00:00
                ' in this calendar. The elapsed minutes are laid out from that
                ' point, which means month lengths come from the start of the calendar, not from
                ' the span between the two dates. CInt throws for more than 2,147,483,647 minutes,
                ' and the Catch below then exits.
                diffdate = MyPersianCalendar.AddMinutes(MyPersianCalendar.ToDateTime(1, 1, 1, 0, 0, 0, 0), CInt(minutesDiff))
                ' Months and years come from ConvertFunctions.MyDatDiff, which receives only the
                ' Persian year, month and day of each endpoint, so the time of day is not passed
                ' to it.
                monthsDiff = ConvertFunctions.MyDatDiff(DateInterval.Month, MyPersianCalendar.GetYear(fromDate), MyPersianCalendar.GetMonth(fromDate), MyPersianCalendar.GetDayOfMonth(fromDate), MyPersianCalendar.GetYear(toDate), MyPersianCalendar.GetMonth(toDate), MyPersianCalendar.GetDayOfMonth(toDate))
                yearsDiff = ConvertFunctions.MyDatDiff(DateInterval.Year, MyPersianCalendar.GetYear(fromDate), MyPersianCalendar.GetMonth(fromDate), MyPersianCalendar.GetDayOfMonth(fromDate), MyPersianCalendar.GetYear(toDate), MyPersianCalendar.GetMonth(toDate), MyPersianCalendar.GetDayOfMonth(toDate))
                resultTime = "فاصله زمانی: " & (MyPersianCalendar.GetYear(diffdate) - 1).ToString & " سال و " & (MyPersianCalendar.GetMonth(diffdate) - 1).ToString & " ماه و " & (MyPersianCalendar.GetDayOfMonth(diffdate) - 1).ToString & " روز و " & MyPersianCalendar.GetHour(diffdate).ToString & " ساعت و " & MyPersianCalendar.GetMinute(diffdate) & " دقیقه" & vbNewLine & vbNewLine
            ElseIf cmbDateDiffCalType.SelectedIndex = 2 Then 'تقویم قمری
                ' Like the Persian branch, the display below subtracts 1 from the Hijri year,
                ' month and day of the result. Here the minutes are added to a fixed Date built in
                ' the Gregorian calendar, and CInt limits the span in the same way.
                diffdate = MyHijriCalendar.AddMinutes(New Date(622, 7, 18, 0, 0, 0), CInt(minutesDiff))
                monthsDiff = ConvertFunctions.MyDatDiff(DateInterval.Month, MyHijriCalendar.GetYear(fromDate), MyHijriCalendar.GetMonth(fromDate), MyHijriCalendar.GetDayOfMonth(fromDate), MyHijriCalendar.GetYear(toDate), MyHijriCalendar.GetMonth(toDate), MyHijriCalendar.GetDayOfMonth(toDate))
                yearsDiff = ConvertFunctions.MyDatDiff(DateInterval.Year, MyHijriCalendar.GetYear(fromDate), MyHijriCalendar.GetMonth(fromDate), MyHijriCalendar.GetDayOfMonth(fromDate), MyHijriCalendar.GetYear(toDate), MyHijriCalendar.GetMonth(toDate), MyHijriCalendar.GetDayOfMonth(toDate))
                resultTime = "فاصله زمانی: " & (MyHijriCalendar.GetYear(diffdate) - 1).ToString & " سال و " & (MyHijriCalendar.GetMonth(diffdate) - 1).ToString & " ماه و " & (MyHijriCalendar.GetDayOfMonth(diffdate) - 1).ToString & " روز و " & MyHijriCalendar.GetHour(diffdate).ToString & " ساعت و " & MyHijriCalendar.GetMinute(diffdate) & " دقیقه" & vbNewLine & vbNewLine
            Else 'تقویم میلادی

                ' DateAdd takes the Long directly, so no CInt limit applies here. For example,
                ' 2020/1/1 00:00 to 2020/2/15 03:30 is 65,010 minutes. Added to 0001/01/01 that
                ' gives 0001/02/15 03:30, which is shown as 0 years, 1 month, 14 days, 3 hours and
                ' 30 minutes, using the month lengths of year 1.
                diffdate = DateAdd(DateInterval.Minute, minutesDiff, New Date(1, 1, 1, 0, 0, 0))  'تاریخ باید با 1 جمع شود.
                ' DateDiff counts month and year boundaries crossed, ignoring the day. From
                ' 2020/12/31 to 2021/1/1 it gives 1 month and 1 year, while the breakdown above
                ' shows 0 years, 0 months and 1 day.
                monthsDiff = DateDiff(DateInterval.Month, fromDate, toDate)
                yearsDiff = DateDiff(DateInterval.Year, fromDate, toDate)
                resultTime = "فاصله زمانی: " & (diffdate.Year - 1).ToString & " سال و " & (diffdate.Month - 1).ToString & " ماه و " & (diffdate.Day - 1).ToString & " روز و " & diffdate.Hour.ToString & " ساعت و " & diffdate.Minute & " دقیقه" & vbNewLine & vbNewLine

            End If
        Catch ex As Exception
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            Exit Sub
        End Try
        ' "#,0" groups thousands and drops decimals, so 65010 prints as 65,010 with the current
        ' culture's group separator.
        resultTime &= "به دقیقه: " & minutesDiff.ToString("#,0") & vbNewLine
        resultTime &= "به ساعت: " & hoursDiff.ToString("#,0") & vbNewLine
        resultTime &= "به روز: " & daysDiff.ToString("#,0") & vbNewLine
        ' A negative month or year count is shown as a dash instead of a number.
        resultTime &= "به ماه: " & IIf(monthsDiff < 0, "-", monthsDiff.ToString("#,0")) & vbNewLine
        resultTime &= "به سال: " & IIf(yearsDiff < 0, "-", yearsDiff.ToString("#,0"))

        ' The label is set only after every step has succeeded. Any earlier exit leaves the
        ' previous result in place.
        lblDateDiffResult.Text = resultTime
    End Sub

    ''' <summary>
    ''' Reads one date in the calendar chosen in cmbDateAddCalType, adds nudAddToDate units of the
    ''' interval chosen in cmbDateInterval, and shows the start and end dates with their weekday
    ''' names.
    ''' </summary>
    Private Sub btnDateAddCal_Click(sender As System.Object, e As System.EventArgs) Handles btnDateAddCal.Click
        ' An incomplete mask exits without a message.
        If Not masktxtAddDate.MaskCompleted Then Exit Sub
        Dim resultdate As Date, resultTime As String = ""
        Dim mydata() As String
        Dim myYear As Integer, myMonth As Integer, myDay As Integer
        Dim AddTotDateValue As Integer
        mydata = masktxtAddDate.Text.Split("/")
        Try
            myYear = CInt(mydata(0))
            myMonth = CInt(mydata(1))
            myDay = CInt(mydata(2))
        Catch ex As Exception
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            masktxtAddDate.Focus()
            Exit Sub
        End Try
        ' Only coarse range checks are done here. An impossible day for the month makes the Date
        ' constructor below throw, and the Catch then reports it with a message.
        If myYear <= 0 Or myYear > 9000 Then
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            masktxtAddDate.Focus()
            Exit Sub
        End If
        If myMonth <= 0 Or myMonth > 12 Then
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")  'اگر ماه وارد شده نامعتبر باشد
            masktxtAddDate.Focus()
            Exit Sub
        End If
        If myDay <= 0 Or myDay > 31 Then
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            masktxtAddDate.Focus()
            Exit Sub
        End If
        Dim MyPersianCalendar As New Globalization.PersianCalendar
        Dim MyHijriCalendar As New Globalization.HijriCalendar
        ' nudAddToDate is limited to ±500 or ±2000 by cmbDateInterval_SelectedIndexChanged, so the
        ' value always fits an Integer.
        AddTotDateValue = Convert.ToInt32(nudAddToDate.Value)
        Try
            Select Case cmbDateAddCalType.SelectedIndex
                Case 0  'خورشیدی
                    ' The constructor reads the fields as a Persian date. DayOfWeek on the
                    ' resulting DateTime is the same in every calendar, so it can be used directly
                    ' for the weekday name.
                    resultdate = New Date(myYear, myMonth, myDay, MyPersianCalendar)
                    resultTime = ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & myYear.ToString & "/" & myMonth.ToString & "/" & myDay.ToString
                    ' The unit word is the text of the selected interval item, and the amount is
                    ' shown as entered, including any minus sign.
                    resultTime &= " بعلاوه " & nudAddToDate.Value.ToString & " " & cmbDateInterval.SelectedItem.ToString & ":" & vbNewLine
                    ' Index 0 adds years, 1 adds months and 2 adds days. Any other index leaves
                    ' the date unchanged.
                    Select Case cmbDateInterval.SelectedIndex
                        Case 0
                            ' Persian arithmetic is used so that years and months follow Persian
                            ' month lengths. When the target month is shorter, the day is moved to
                            ' that month's last day, and a result outside the calendar's range
                            ' throws into the Catch.
                            resultdate = MyPersianCalendar.AddYears(resultdate, AddTotDateValue)
                        Case 1
                            resultdate = MyPersianCalendar.AddMonths(resultdate, AddTotDateValue)
                        Case 2
                            resultdate = MyPersianCalendar.AddDays(resultdate, AddTotDateValue)
                    End Select
                    resultTime &= ConvertFunctions.WeekDayName(MyPersianCalendar.GetDayOfWeek(resultdate)) & " " & MyPersianCalendar.GetYear(resultdate).ToString & "/" & MyPersianCalendar.GetMonth(resultdate).ToString & "/" & MyPersianCalendar.GetDayOfMonth(resultdate).ToString
                    lblAddDateResult.Text = resultTime
                Case 1  'میلادی
                    resultdate = New Date(myYear, myMonth, myDay)
                    resultTime = ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & myYear.ToString & "/" & myMonth.ToString & "/" & myDay.ToString
                    resultTime &= " بعلاوه " & nudAddToDate.Value.ToString & " " & cmbDateInterval.SelectedItem.ToString & ":" & vbNewLine
                    Select Case cmbDateInterval.SelectedIndex
                        Case 0
                            ' VB DateAdd keeps the day where it can and otherwise uses the month's
                            ' last day. For example, 2021/1/31 plus 1 month gives 2021/2/28.
                            resultdate = DateAdd(DateInterval.Year, AddTotDateValue, resultdate)
                        Case 1
                            resultdate = DateAdd(DateInterval.Month, AddTotDateValue, resultdate)
                        Case 2
                            resultdate = DateAdd(DateInterval.Day, AddTotDateValue, resultdate)
                    End Select
                    resultTime &= ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & resultdate.Year.ToString & "/" & resultdate.Month.ToString & "/" & resultdate.Day.ToString
                    lblAddDateResult.Text = resultTime
                Case 2  'قمری
                    ' The fields are read in the lunar calendar. A day that does not exist in that
                    ' month throws, and the Catch then reports it with a message.
                    resultdate = New Date(myYear, myMonth, myDay, MyHijriCalendar)
                    resultTime = ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & myYear.ToString & "/" & myMonth.ToString & "/" & myDay.ToString
                    resultTime &= " بعلاوه " & nudAddToDate.Value.ToString & " " & cmbDateInterval.SelectedItem.ToString & ":" & vbNewLine
                    Select Case cmbDateInterval.SelectedIndex
                        Case 0
                            resultdate = MyHijriCalendar.AddYears(resultdate, AddTotDateValue)
                        Case 1
                            resultdate = MyHijriCalendar.AddMonths(resultdate, AddTotDateValue)
                        Case 2
                            resultdate = MyHijriCalendar.AddDays(resultdate, AddTotDateValue)
                    End Select
                    ' The result is printed in Hijri fields, so the output is in the same calendar
                    ' as the input.
                    resultTime &= ConvertFunctions.WeekDayName(MyHijriCalendar.GetDayOfWeek(resultdate)) & " " & MyHijriCalendar.GetYear(resultdate).ToString & "/" & MyHijriCalendar.GetMonth(resultdate).ToString & "/" & MyHijriCalendar.GetDayOfMonth(resultdate).ToString
                    lblAddDateResult.Text = resultTime
            End Select
        Catch ex As Exception
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            masktxtAddDate.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the allowed range for each unit: ±500 for years and months, ±2000 for days. Narrowing
    ''' the range also pulls the current value inside it, so 1500 days becomes 500 when the unit is
    ''' switched to years.
    ''' </summary>
    Private Sub cmbDateInterval_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDateInterval.SelectedIndexChanged
        Select Case cmbDateInterval.SelectedIndex
            Case 0  'سال
                nudAddToDate.Maximum = 500
                nudAddToDate.Minimum = -500
            Case 1  'ماه
                nudAddToDate.Maximum = 500
                nudAddToDate.Minimum = -500
            Case 2  'روز
                nudAddToDate.Maximum = 2000
                nudAddToDate.Minimum = -2000
        End Select

    End Sub

    ''' <summary>
    ''' Parses one date in the calendar chosen in cmbSimpleConvertFromCal, turns it into a single
    ''' DateTime, and prints that instant in all three calendars, listing the input calendar first.
    ''' </summary>
    Private Sub btnSimpleConvert_Click(sender As System.Object, e As System.EventArgs) Handles btnSimpleConvert.Click
        ' An incomplete mask exits without a message.
        If Not masktxtSimpleConvertdate.MaskCompleted Then Exit Sub
        Dim resultdate As Date, resultTime As String = ""
        Dim mydata() As String
        Dim myYear As Integer, myMonth As Integer, myDay As Integer

        mydata = masktxtSimpleConvertdate.Text.Split("/")
        Try
            myYear = CInt(mydata(0))
            myMonth = CInt(mydata(1))
            myDay = CInt(mydata(2))
        Catch ex As Exception
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            masktxtSimpleConvertdate.Focus()
            Exit Sub
        End Try
        ' Only coarse range checks are done here. An impossible day for the chosen calendar makes
        ' the Date constructor below throw, and the Catch then reports it with a message.
        If myYear <= 0 Or myYear > 9000 Then
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            masktxtSimpleConvertdate.Focus()
            Exit Sub
        End If
        If myMonth <= 0 Or myMonth > 12 Then
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")  'اگر ماه وارد شده نامعتبر باشد
            masktxtSimpleConvertdate.Focus()
            Exit Sub
        End If
        If myDay <= 0 Or myDay > 31 Then
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            masktxtSimpleConvertdate.Focus()
            Exit Sub
        End If
        Dim MyPersianCalendar As New Globalization.PersianCalendar
        Dim MyHijriCalendar As New Globalization.HijriCalendar
        Try
            Select Case cmbSimpleConvertFromCal.SelectedIndex
                Case 0  'تاریخ خورشیدی
                    ' Every line below reuses this one DateTime, so all three lines show the same
                    ' weekday name.
                    resultdate = New Date(myYear, myMonth, myDay, MyPersianCalendar)
                    resultTime = "تاریخ خورشیدی: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & myYear.ToString & "/" & myMonth.ToString & "/" & myDay.ToString & vbNewLine
                    ' resultdate's own Year, Month and Day are Gregorian whatever calendar built
                    ' it, so no calendar object is needed for this line.
                    resultTime &= "تاریخ میلادی: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & resultdate.Year.ToString & "/" & resultdate.Month.ToString & "/" & resultdate.Day.ToString & vbNewLine
                    resultTime &= "تاریخ قمری: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & MyHijriCalendar.GetYear(resultdate).ToString & "/" & MyHijriCalendar.GetMonth(resultdate).ToString & "/" & MyHijriCalendar.GetDayOfMonth(resultdate).ToString
                    lblSimpleConvertResult.Text = resultTime
                Case 1   'تاریخ میلادی
                    ' The fields are taken as Gregorian directly. An impossible day such as
                    ' February 30 throws into the Catch.
                    resultdate = New Date(myYear, myMonth, myDay)
                    resultTime = "تاریخ میلادی: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & resultdate.Year.ToString & "/" & resultdate.Month.ToString & "/" & resultdate.Day.ToString & vbNewLine
                    resultTime &= "تاریخ خورشیدی: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & MyPersianCalendar.GetYear(resultdate).ToString & "/" & MyPersianCalendar.GetMonth(resultdate).ToString & "/" & MyPersianCalendar.GetDayOfMonth(resultdate).ToString & vbNewLine
                    resultTime &= "تاریخ قمری: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & MyHijriCalendar.GetYear(resultdate).ToString & "/" & MyHijriCalendar.GetMonth(resultdate).ToString & "/" & MyHijriCalendar.GetDayOfMonth(resultdate).ToString
                    lblSimpleConvertResult.Text = resultTime
                Case 2   'تاریخ قمری
                    ' The fields are read as a Hijri date, and the Persian and Gregorian lines are
                    ' derived from that instant.
                    resultdate = New Date(myYear, myMonth, myDay, MyHijriCalendar)
                    resultTime = "تاریخ قمری: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & myYear.ToString & "/" & myMonth.ToString & "/" & myDay.ToString & vbNewLine
                    resultTime &= "تاریخ خورشیدی: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & MyPersianCalendar.GetYear(resultdate).ToString & "/" & MyPersianCalendar.GetMonth(resultdate).ToString & "/" & MyPersianCalendar.GetDayOfMonth(resultdate).ToString & vbNewLine
                    resultTime &= "تاریخ میلادی: " & ConvertFunctions.WeekDayName(resultdate.DayOfWeek) & " " & resultdate.Year.ToString & "/" & resultdate.Month.ToString & "/" & resultdate.Day.ToString
                    lblSimpleConvertResult.Text = resultTime
            End Select
        Catch ex As Exception
            ' Reached for any date the chosen calendar rejects. The previous result stays in the
            ' label.
            MsgBox("تاریخ نامعتبر است.", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "تاریخ نامعتبر")
            masktxtSimpleConvertdate.Focus()
        End Try
    End Sub

End Class
