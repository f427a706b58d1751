Imports Xunit
Imports DateConvertor
Imports DateConvertor.My

''' <summary>
''' These tests drive frmMain's converter, list, save and calculation pages, and call
''' ConvertFunctions directly for the month and year counts.
''' </summary>
Public Class DateConvertorTests

    Private ReadOnly f As frmMain

    Public Sub New()
        ' The program runs frmMain's default instance, the one ConvertFunctions writes to.
        MyProject.Forms.frmMain = Nothing
        f = MyProject.Forms.frmMain
        f.Show()
    End Sub

    ''' <summary>
    ''' Each row is joined with single spaces, weekday name first, for example the weekday followed
    ''' by "1403/1/1 2024/3/20 1445/9/11".
    ''' </summary>
    Private Function Rows() As String()
        Return f.livDates.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>
    ''' Pressing Enter in txtDate raises its KeyDown through Dialogs.PressKey and starts the
    ''' conversion.
    ''' </summary>
    Private Sub Convert(text As String)
        f.txtDate.Text = text
        Dialogs.PressKey(f.txtDate, Keys.Enter)
    End Sub

    <Fact>
    Public Sub AdvancedConversionListsEachDateAndReportsTheOthers()
        ' The report opens with the earliest usable Gregorian date, which is the later of the two
        ' calendars' minimums.
        Assert.StartsWith("کوچکترین تاریخ میلادی قابل استفاده: 622/7/18", f.txtResult.Text)
        Assert.False(String.IsNullOrWhiteSpace(f.txtHelp.Text))

        ' The input splits on spaces and commas into four tokens. 1403/12/31 has day 31 in month
        ' 12, so ToDateTime throws. "abc" has no three parts. Year 9999 is above the largest solar
        ' year allowed.
        Convert("1403/1/1, 1403/12/31 abc 9999/1/1")
        Assert.Equal({"چهارشنبه 1403/1/1 2024/3/20 1445/9/11"}, Rows())
        Assert.Contains("1403/12/31: تاریخ نامعتبر است.", f.txtResult.Text)
        Assert.Contains("abc: تاریخ نامعتبر است.", f.txtResult.Text)
        Assert.Contains("9999/1/1: خارج از محدوده", f.txtResult.Text)

        ' Changing the calendar makes the next conversion clear the list, so the Gregorian date
        ' leaves a single row.
        f.cmbCalType.SelectedIndex = 1
        f.txtDate.Text = "2024/3/20"
        f.btnCalculate.PerformClick()
        Assert.Single(Rows())
        f.cmbCalType.SelectedIndex = 2
        Convert("1445/9/11")
        ' The first lunar conversion after the switch clears the list again, and the second one
        ' appends a row.
        Convert("1445/9/12")
        Assert.Equal({"چهارشنبه 1403/1/1 2024/3/20 1445/9/11", "پنج شنبه 1403/1/2 2024/3/21 1445/9/12"}, Rows())
    End Sub

    <Fact>
    Public Sub ListRowsAreDeletedAndSavedAsTextTabsAndHtml()
        ' Delete on the selection and btnDeleteSelected each remove the row at index 1, so three
        ' rows become one.
        Convert("1403/1/1 1403/1/2 1403/1/3")
        f.livDates.Items(1).Selected = True
        Dialogs.PressKey(f.livDates, Keys.Delete)
        f.livDates.Items(1).Selected = True
        f.btnDeleteSelected.PerformClick()
        Assert.Equal({"چهارشنبه 1403/1/1 2024/3/20 1445/9/11"}, Rows())

        Dim saved = IO.Path.Combine(IO.Path.GetTempPath(), "jc-dates.txt")
        ' The old file is deleted first, so the assertion reads only what this save wrote. Dialogs
        ' answers the save dialog with this path.
        If IO.File.Exists(saved) Then IO.File.Delete(saved)
        Using d As New Dialogs(DialogResult.OK, saved)
            f.btnSaveList.PerformClick()
        End Using
        ' The saved file uses the two-space separator that SaveAsText writes.
        Assert.Equal("چهارشنبه  1403/1/1  2024/3/20  1445/9/11" & vbCrLf, IO.File.ReadAllText(saved))
        Assert.Equal("چهارشنبه" & vbTab & "1403/1/1" & vbTab & "2024/3/20" & vbTab & "1445/9/11" & vbCrLf, ConvertFunctions.SaveAsTabDelimitedText())
        Dim html = ConvertFunctions.SaveAsHTML()
        ' The header cells come from livDates' column texts.
        Assert.Contains("<tr><th>روز هفته</th><th>خورشیدی</th><th>میلادی</th><th>قمری</th></tr>", html)
        Assert.Contains("<tr><td>چهارشنبه</td><td>1403/1/1</td><td>2024/3/20</td><td>1445/9/11</td></tr>", html)

        f.btnDeleteAll.PerformClick()
        Assert.Empty(Rows())
    End Sub

    Private Function DateDiff(calType As Integer, fromDate As String, fromTime As String, toDate As String, toTime As String) As String
        f.TabControlPages.SelectedTab = f.TabPageCalculation
        f.cmbDateDiffCalType.SelectedIndex = calType
        f.masktxtFromDate.Text = fromDate
        f.masktxtFromTime.Text = fromTime
        f.masktxtToDate.Text = toDate
        f.masktxtToTime.Text = toTime
        f.btnDateDiffCal.PerformClick()
        Return f.lblDateDiffResult.Text
    End Function

    <Fact>
    Public Sub DifferenceIsCountedInEachCalendar()
        ' One day and one hour is 24 × 60 + 60 = 1,500 minutes, shown with a group separator.
        Dim solar = DateDiff(0, "1403/01/01", "00:00", "1403/01/02", "01:00")
        Assert.StartsWith("فاصله زمانی: 0 سال و 0 ماه و 1 روز و 1 ساعت و 0 دقیقه", solar)
        Assert.Contains("به دقیقه: 1,500", solar)
        Assert.StartsWith("فاصله زمانی: 0 سال و 0 ماه و 0 روز و 5 ساعت و 30 دقیقه", DateDiff(0, "1403/01/01", "00:00", "1403/01/01", "05:30"))
        ' The solar months are 12, less one because day 9 is before day 10, giving 11. Then 11 \
        ' 12 = 0 years.
        Assert.EndsWith("به ماه: 11" & vbNewLine & "به سال: 0", DateDiff(0, "1400/05/10", "00:00", "1401/05/09", "00:00"))
        Assert.EndsWith("به ماه: 2" & vbNewLine & "به سال: 0", DateDiff(1, "2024/01/31", "00:00", "2024/03/01", "00:00"))
        Assert.StartsWith("فاصله زمانی: 0 سال و 0 ماه و 1 روز و 2 ساعت", DateDiff(2, "1445/01/01", "00:00", "1445/01/02", "02:00"))

        ' With the from date taken as now, filling the boxes and clicking leaves the result label
        ' as it was.
        f.chkFromDateNow.Checked = True
        Assert.False(f.masktxtFromDate.Enabled)
        Dim before = f.lblDateDiffResult.Text
        Assert.Equal(before, DateDiff(1, "2024/01/31", "00:00", "2000/01/01", "00:00"))
    End Sub

    <Fact>
    Public Sub MonthsAndYearsBetweenDatesCountOnlyWholeOnes()
        Assert.Equal(11L, ConvertFunctions.MyDatDiff(DateInterval.Month, 1400, 5, 10, 1401, 5, 9))
        ' 12 months, with no adjustment because the days are equal.
        Assert.Equal(12L, ConvertFunctions.MyDatDiff(DateInterval.Month, 1400, 5, 10, 1401, 5, 10))
        Assert.Equal(0L, ConvertFunctions.MyDatDiff(DateInterval.Year, 1400, 5, 10, 1401, 5, 9))
        ' The count is −12 months with equal days, and −12 \ 12 = −1. Integer division truncates
        ' toward zero, so −11 months would give 0 years.
        Assert.Equal(-1L, ConvertFunctions.MyDatDiff(DateInterval.Year, 1401, 5, 10, 1400, 5, 10))
        ' The count is −12 months. Day 10 is after day 9, so one is added, giving −11.
        Assert.Equal(-11L, ConvertFunctions.MyDatDiff(DateInterval.Month, 1401, 5, 9, 1400, 5, 10))
    End Sub

    Private Function DateAdd(calType As Integer, theDate As String, interval As Integer, value As Integer) As String
        f.TabControlPages.SelectedTab = f.TabPageCalculation
        f.cmbDateAddCalType.SelectedIndex = calType
        f.cmbDateInterval.SelectedIndex = interval
        f.masktxtAddDate.Text = theDate
        f.nudAddToDate.Value = value
        f.btnDateAddCal.PerformClick()
        ' Only the second line of the result label is returned.
        Return f.lblAddDateResult.Text.Split({vbNewLine}, StringSplitOptions.None)(1)
    End Function

    <Fact>
    Public Sub AddingYearsMonthsAndDaysInEachCalendar()
        ' The expectations show interval index 0 adds years, 1 adds months and 2 adds days. Adding
        ' a year to 1403/12/30 lands on 1404/12/29.
        Assert.Equal("آدینه 1404/12/29", DateAdd(0, "1403/12/30", 0, 1))
        Assert.Equal("شنبه 2024/3/30", DateAdd(1, "2024/03/20", 2, 10))
        Assert.Equal("آدینه 1445/10/11", DateAdd(2, "1445/09/11", 1, 1))
    End Sub

    <Fact>
    Public Sub SimpleConversionShowsAllThreeCalendarsAndRefusesAnInvalidDate()
        f.TabControlPages.SelectedTab = f.TabPageCalculation
        f.cmbSimpleConvertFromCal.SelectedIndex = 0
        f.masktxtSimpleConvertdate.Text = "1403/01/01"
        f.btnSimpleConvert.PerformClick()
        Assert.Equal("تاریخ خورشیدی: چهارشنبه 1403/1/1" & vbNewLine & "تاریخ میلادی: چهارشنبه 2024/3/20" & vbNewLine & "تاریخ قمری: چهارشنبه 1445/9/11", f.lblSimpleConvertResult.Text)

        ' No month is numbered 13, and month 7 has at most 30 days in PersianCalendar.
        For Each invalid In {"1403/13/01", "1403/07/31"}
            f.masktxtSimpleConvertdate.Text = invalid
            Using d As New Dialogs
                f.btnSimpleConvert.PerformClick()
                ' Exactly one message box must have opened.
                Assert.Equal({"تاریخ نامعتبر است."}, d.Texts)
            End Using
        Next
    End Sub
End Class
