Imports System.Globalization

''' <summary>
''' The conversions behind frmMain: the advanced converter's list, the supported date range, weekday
''' names, whole months and years between two dates, and the list saved as text or HTML.
''' </summary>
Module ConvertFunctions

    ''' <summary>Year, month and day of a date in one calendar.</summary>
    Public Structure DateRecord
        Public Year As Integer
        Public Month As Integer
        Public Day As Integer
    End Structure

    ''' <summary>Set when the user picks another calendar, so the next conversion clears the list.</summary>
    Public changeCalType As Boolean

    Public minGregDateSuport As Date
    Public maxGregDateSuport As Date
    Public minPrsDateSuport As DateRecord
    Public maxPrsDateSuport As DateRecord
    Public minHijriDateSuport As DateRecord
    Public maxHijriDateSuport As DateRecord

    Private ReadOnly PrsCalendar As New PersianCalendar
    Private ReadOnly HijriCalendar As New HijriCalendar
    Private ReadOnly GregCalendar As New GregorianCalendar

    ''' <summary>Weekday names, from Saturday.</summary>
    Private ReadOnly Days_Name() As String = New String() {"شنبه", "یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنج شنبه", "آدینه"}

    Private Function ToRecord(ByVal cal As Calendar, ByVal theDate As Date) As DateRecord
        ToRecord.Year = cal.GetYear(theDate)
        ToRecord.Month = cal.GetMonth(theDate)
        ToRecord.Day = cal.GetDayOfMonth(theDate)
    End Function

    Private Function RecordText(ByVal cal As Calendar, ByVal theDate As Date) As String
        Return cal.GetYear(theDate).ToString & "/" & cal.GetMonth(theDate).ToString & "/" & cal.GetDayOfMonth(theDate).ToString
    End Function

    ''' <summary>
    ''' The range that every conversion can take: the days that both PersianCalendar and HijriCalendar
    ''' support, with its ends in each calendar.
    ''' </summary>
    Public Sub CalculateMinMaxDateSuported()
        minGregDateSuport = If(PrsCalendar.MinSupportedDateTime > HijriCalendar.MinSupportedDateTime, PrsCalendar.MinSupportedDateTime, HijriCalendar.MinSupportedDateTime).Date
        maxGregDateSuport = If(PrsCalendar.MaxSupportedDateTime < HijriCalendar.MaxSupportedDateTime, PrsCalendar.MaxSupportedDateTime, HijriCalendar.MaxSupportedDateTime).Date
        minPrsDateSuport = ToRecord(PrsCalendar, minGregDateSuport)
        maxPrsDateSuport = ToRecord(PrsCalendar, maxGregDateSuport)
        minHijriDateSuport = ToRecord(HijriCalendar, minGregDateSuport)
        maxHijriDateSuport = ToRecord(HijriCalendar, maxGregDateSuport)
    End Sub

    Public Function WeekDayName(ByVal day As DayOfWeek) As String
        Return Days_Name((day + 1) Mod 7)
    End Function

    ''' <summary>
    ''' Whole months, or whole years, from the first date to the second, both given in one calendar;
    ''' negative when the second is earlier.
    ''' </summary>
    Public Function MyDatDiff(ByVal interval As DateInterval, ByVal year1 As Integer, ByVal month1 As Integer, ByVal day1 As Integer, ByVal year2 As Integer, ByVal month2 As Integer, ByVal day2 As Integer) As Long
        Dim months As Long = (CLng(year2) - year1) * 12 + (month2 - month1)
        If months > 0 And day2 < day1 Then months -= 1
        If months < 0 And day2 > day1 Then months += 1
        If interval = DateInterval.Year Then Return months \ 12
        Return months
    End Function

    ''' <summary>
    ''' Reads the dates written year/month/day in the calendar of cmbCalType's index (0 solar,
    ''' 1 Gregorian, 2 lunar) and adds a row for each to frmMain.livDates. A date that can't be read
    ''' or lies outside the supported range is reported in frmMain.txtResult.
    ''' </summary>
    Public Sub ProcessInputData(ByVal strInput As String, ByVal calType As Integer)
        Dim cals() As Calendar = {PrsCalendar, GregCalendar, HijriCalendar}
        Dim mins() As Integer = {minPrsDateSuport.Year, minGregDateSuport.Year, minHijriDateSuport.Year}
        Dim maxs() As Integer = {maxPrsDateSuport.Year, maxGregDateSuport.Year, maxHijriDateSuport.Year}
        For Each strDate As String In strInput.Split(New Char() {" "c, ","c, "،"c, ";"c, vbTab, vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim parts() As String = strDate.Split("/"c)
            Dim y, m, d As Integer
            If parts.Length <> 3 OrElse Not (Integer.TryParse(parts(0), y) And Integer.TryParse(parts(1), m) And Integer.TryParse(parts(2), d)) Then
                Report(strDate, "تاریخ نامعتبر است.")
                Continue For
            End If
            If y < mins(calType) Or y > maxs(calType) Then
                Report(strDate, "خارج از محدوده تاریخهای قابل استفاده است.")
                Continue For
            End If
            Dim theDate As Date
            Try
                theDate = cals(calType).ToDateTime(y, m, d, 0, 0, 0, 0)
            Catch ex As ArgumentOutOfRangeException
                Report(strDate, "تاریخ نامعتبر است.")
                Continue For
            End Try
            If theDate < minGregDateSuport Or theDate > maxGregDateSuport Then
                Report(strDate, "خارج از محدوده تاریخهای قابل استفاده است.")
                Continue For
            End If
            Dim itm As ListViewItem = frmMain.livDates.Items.Add(WeekDayName(theDate.DayOfWeek))
            itm.SubItems.Add(RecordText(PrsCalendar, theDate))
            itm.SubItems.Add(RecordText(GregCalendar, theDate))
            itm.SubItems.Add(RecordText(HijriCalendar, theDate))
        Next
    End Sub

    ''' <summary>Writes one line of the conversion reports for a date that was not converted.</summary>
    Private Sub Report(ByVal strDate As String, ByVal message As String)
        frmMain.txtResult.AppendText(strDate & ": " & message & vbNewLine)
    End Sub

    Private Function ListRows(ByVal separator As String) As String
        Dim result As New System.Text.StringBuilder
        For Each itm As ListViewItem In frmMain.livDates.Items
            result.Append(String.Join(separator, itm.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)) & vbCrLf)
        Next
        Return result.ToString
    End Function

    Public Function SaveAsText() As String
        Return ListRows("  ")
    End Function

    Public Function SaveAsTabDelimitedText() As String
        Return ListRows(vbTab)
    End Function

    Public Function SaveAsHTML() As String
        Dim cell = Function(tag As String, text As String) "<" & tag & ">" & text & "</" & tag & ">"
        Dim result As New System.Text.StringBuilder
        result.Append("<html><head><meta charset=""utf-8""></head><body dir=""rtl""><table border=""1"">" & vbCrLf & "<tr>")
        For Each col As ColumnHeader In frmMain.livDates.Columns
            result.Append(cell("th", col.Text))
        Next
        result.Append("</tr>" & vbCrLf)
        For Each itm As ListViewItem In frmMain.livDates.Items
            result.Append("<tr>")
            For Each s As ListViewItem.ListViewSubItem In itm.SubItems
                result.Append(cell("td", s.Text))
            Next
            result.Append("</tr>" & vbCrLf)
        Next
        result.Append("</table></body></html>" & vbCrLf)
        Return result.ToString
    End Function

End Module
