' Converts a .NET Date to Jalali calendar fields through PersianCalendar and formats them as
' Persian strings. To_Hejri fills a JalaliDate, and FormatHejri uses that value's Day_, Month_ and
' Weekday_ directly as indexes into the name arrays below. The module also holds public state
' shared across the program: the current date, panel visibility flags and an alarm list.
Option Explicit On

Module ShamsiDate

    ''' <summary>
    ''' Indexed by Weekday_, where 0 is Saturday, to match the shift To_Hejri applies.
    ''' </summary>
    Public Days_Name() As String = {"شنبه", "یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنج شنبه", "آدینه"}
    ''' <summary>
    ''' Index 0 is an empty placeholder, so month numbers 1 to 12 index the array directly.
    ''' </summary>
    Public Months_Name() As String = {"", "فروردین", "اردیبهشت", "خرداد", "تیر", _
                                        "امرداد", "شهریور", "مهر", "آبان", "آذر", _
                                        "دی", "بهمن", "اسفند"}
    ''' <summary>
    ''' Ordinal day words indexed by day of month from 1 to 31, with index 0 as a placeholder.
    ''' </summary>
    Public DaysMonth_Name() As String = {"", "یکم", "دوم", "سوم", "چهارم", "پنجم", _
                                        "ششم", "هفتم", "هشتم", "نهم", "دهم", _
                                        "یازدهم", "دوازدهم", "سیزدهم", "چهاردهم", "پانزدهم", _
                                        "شانزدهم", "هفدهم", "هجدهم", "نوزدهم", "بیستم", _
                                        "بیست و یکم", "بیست و دوم", "بیست و سوم", "بیست و چهارم", "بیست و پنجم", _
                                        "بیست و ششم", "بیست و هفتم", "بیست و هشتم", "بیست و نهم", "سی ام", "سی و یکم"}
    ''' <summary>
    ''' The Hijri and Gregorian month lists are also 1-based, with an empty entry at index 0.
    ''' </summary>
    Public Hijri_MonthsName() As String = {"", "محرم", "صفر", "ربیع الاول", "ربیع الثانی", "جمادی الاولی", "جمادی الثانیة", "رجب", "شعبان", "رمضان", "شوال", "ذوالقعدة", "ذوالحجة"}
    Public Greg_MonthName() As String = {"", "ژانویه", "فوریه", "مارس", "آوریل", "می", "ژوئن", "ژوئیه", "اوت", "سپتامبر", "اکتبر", "نوامبر", "دسامبر"}

    Public CurrentDate As Date
    Public CurrentJalaliDate As JalaliDate
    ''' <summary>
    ''' DayYear_ is the day within the year, starting at 1, and YearLenght_ is 365 or 366.
    ''' </summary>
    Public Structure JalaliDate
        Dim Year_ As Short
        Dim Month_ As Short
        Dim Day_ As Short
        Dim Weekday_ As Short
        Dim MonthLen_ As Short
        Dim DayYear_ As Integer
        Dim YearLenght_ As Integer
    End Structure

    ''' <summary>
    ''' Each field comes from a separate PersianCalendar call; assigning to the function name sets
    ''' the returned structure.
    ''' </summary>
    Public Function To_Hejri(ByVal what_date As Date) As JalaliDate
        Dim Jalali As New System.Globalization.PersianCalendar

        To_Hejri.Year_ = Jalali.GetYear(what_date)
        To_Hejri.Month_ = Jalali.GetMonth(what_date)
        To_Hejri.Day_ = Jalali.GetDayOfMonth(what_date)
        ' DayOfWeek numbers Sunday as 0 and Saturday as 6, so adding 1 mod 7 makes Saturday 0;
        ' Friday (5) becomes 6, the last entry of Days_Name.
        To_Hejri.Weekday_ = (CInt(Jalali.GetDayOfWeek(what_date)) + 1) Mod 7
        ' Uses the converted Jalali year and month, not the Gregorian ones, so the last month
        ' gives 29 or 30 depending on whether the year is a leap year.
        To_Hejri.MonthLen_ = Jalali.GetDaysInMonth(To_Hejri.Year_, To_Hejri.Month_)
        To_Hejri.DayYear_ = Jalali.GetDayOfYear(what_date)
        To_Hejri.YearLenght_ = Jalali.GetDaysInYear(To_Hejri.Year_)
    End Function

    ''' <summary>
    ''' Neither ByRef argument is changed. A Month_ or Day_ outside the name arrays' bounds throws
    ''' IndexOutOfRangeException in any layout that looks up a name.
    ''' </summary>
    Function FormatHejri(ByRef WhatDate As JalaliDate, ByRef Month_Name As Short, Optional ByVal separator As String = "/") As String
        Dim Day As Long = WhatDate.Day_
        Dim Month As Long = WhatDate.Month_
        Dim Year As Long = WhatDate.Year_
        Dim Weekday As Long = WhatDate.Weekday_

        ' Month_Name picks the layout. Zero or less gives day/month/year, and values above 14 give
        ' month name and year. Numbers are not zero-padded, so the first day of 1400 gives
        ' "1/1/1400" with 0 and "1400/1/1" with 6.
        Select Case Month_Name
            Case Is <= 0
                Return Day & separator & Month & separator & Year
            Case 1
                Return Day & " " & Months_Name(Month) & " " & Year
            Case 2
                Return Days_Name(Weekday) & " " & Day & separator & Month & separator & Year
            Case 3
                Return Days_Name(Weekday) & " " & Day & " " & Months_Name(Month) & " " & Year
            Case 4
                Return DaysMonth_Name(Day) & " " & Months_Name(Month) & " " & Year
            Case 5
                Return Days_Name(Weekday) & " " & DaysMonth_Name(Day) & " " & Months_Name(Month) & " " & Year
            Case 6
                Return Year & separator & Month & separator & Day
            Case 7
                Return Days_Name(Weekday) & " " & Year & separator & Month & separator & Day
            Case 8
                ' Layouts 8 to 10 match 3 to 5 but add the word ماه after the month name.
                Return Days_Name(Weekday) & " " & Day & " " & Months_Name(Month) & " ماه " & Year
            Case 9
                Return DaysMonth_Name(Day) & " " & Months_Name(Month) & " ماه " & Year
            Case 10
                Return Days_Name(Weekday) & " " & DaysMonth_Name(Day) & " " & Months_Name(Month) & " ماه " & Year
            Case 11
                ' Layouts 11 and 12 leave out the year.
                Return Day & " " & Months_Name(Month)
            Case 12
                Return DaysMonth_Name(Day) & " " & Months_Name(Month)
            Case 13
                Return Months_Name(Month) & " ماه " & Year
            Case 14
                ' Only this named layout puts the separator between its parts; with the default
                ' "/" it gives weekday/day/month name.
                Return Days_Name(Weekday) & separator & Day & separator & Months_Name(Month)
            Case Else
                Return Months_Name(Month) & " " & Year
        End Select

    End Function
    ''' <summary>
    ''' These flags and the alarm list are module-wide state, so any form in the program can read or
    ''' change them.
    ''' </summary>
    Public blnTaskPanelShown As Boolean
    Public blnMemoPanelShown As Boolean
    Public blnDatePanelShown As Boolean
    Public blnShowDeskCal As Boolean
    Public blnDeskCalVisible As Boolean
    ''' <summary>
    ''' A Microsoft.VisualBasic Collection, created when the module initializes; its indexes start
    ''' at 1.
    ''' </summary>
    Public nowAlarmList As New Collection

End Module
