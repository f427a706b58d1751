''' <summary>
''' Converts a .NET Date into Persian (Solar Hijri) calendar fields and renders them as Persian
''' text. To_Hejri reads year, month, day, weekday, month length, day of year and year length from
''' System.Globalization.PersianCalendar into a JalaliDate. FormatHejri then uses those fields
''' either as numbers or as indexes into the name arrays. The month and day-of-month arrays keep an
''' empty slot at index 0, so one-based values index them directly, while weekdays count from 0. The
''' module also holds module-wide state: a date pair, panel flags and an alarm collection.
''' </summary>
Friend Module ShamsiDate

    Public Days_Name() As String = New String() {"شنبه", "یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنج شنبه", "آدینه"}

    Public Months_Name() As String = New String() {"", "فروردین", "اردیبهشت", "خرداد", "تیر", "امرداد", "شهریور", "مهر", "آبان", "آذر", "دی", "بهمن", "اسفند"}

    Public DaysMonth_Name() As String = New String() {"", "یکم", "دوم", "سوم", "چهارم", "پنجم", "ششم", "هفتم", "هشتم", "نهم", "دهم", "یازدهم", "دوازدهم", "سیزدهم", "چهاردهم", "پانزدهم", "شانزدهم", "هفدهم", "هجدهم", "نوزدهم", "بیستم", "بیست و یکم", "بیست و دوم", "بیست و سوم", "بیست و چهارم", "بیست و پنجم", "بیست و ششم", "بیست و هفتم", "بیست و هشتم", "بیست و نهم", "سی ام", "سی و یکم"}

    Public Hijri_MonthsName() As String = New String() {"", "محرم", "صفر", "ربیع الاول", "ربیع الثانی", "جمادی الاولی", "جمادی الثانیة", "رجب", "شعبان", "رمضان", "شوال", "ذوالقعدة", "ذوالحجة"}

    Public Greg_MonthName() As String = New String() {"", "ژانویه", "فوریه", "مارس", "آوریل", "می", "ژوئن", "ژوئیه", "اوت", "سپتامبر", "اکتبر", "نوامبر", "دسامبر"}

    ''' <summary>
    ''' Filled field by field in To_Hejri; DayYear_ counts from 1 and YearLenght_ is the length of
    ''' that Persian year, 365 or 366.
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
    ''' Weekdays numbered as JalaliDate.Weekday_ counts them, from Saturday 0 to Friday 6.
    ''' </summary>
    Public Enum DayOfWeek_ As Short
        Saturday
        Sunday
        Monday
        Tuesday
        Wednesday
        Thursday
        Friday
    End Enum

    ''' <summary>
    ''' To_Hejri does not assign these fields, so code that converts CurrentDate has to store the
    ''' result in CurrentJalaliDate itself.
    ''' </summary>
    Public CurrentDate As Date
    Public CurrentJalaliDate As JalaliDate

    Public Function To_Hejri(ByVal what_date As Date) As JalaliDate
        Dim Jal As New System.Globalization.PersianCalendar
        Dim JalDate As JalaliDate
        JalDate.Year_ = Jal.GetYear(what_date)
        JalDate.Month_ = Jal.GetMonth(what_date)
        JalDate.Day_ = Jal.GetDayOfMonth(what_date)
        ' PersianCalendar reports the .NET DayOfWeek, from Sunday 0 to Saturday 6; adding 1 modulo
        ' 7 turns Saturday 6 into 7 mod 7 = 0 and Friday 5 into 6, matching DayOfWeek_ and the
        ' order of Days_Name.
        JalDate.Weekday_ = (Jal.GetDayOfWeek(what_date) + 1) Mod 7
        JalDate.MonthLen_ = Jal.GetDaysInMonth(JalDate.Year_, JalDate.Month_)
        JalDate.DayYear_ = Jal.GetDayOfYear(what_date)
        JalDate.YearLenght_ = Jal.GetDaysInYear(JalDate.Year_)
        Return JalDate
    End Function

    ''' <summary>
    ''' Month_Name picks a layout, not a month: zero or below gives plain numbers, 1 to 14 pick the
    ''' layouts below, and anything above 14 gives the month name and year. Numbers are not
    ''' zero-padded, so with selector 6, day 5 of month 3 ends in "/3/5".
    ''' </summary>
    Public Function FormatHejri(ByRef WhatDate As JalaliDate, ByRef Month_Name As Short, Optional separator As String = "/") As String
        ' Fields are widened to Long before indexing; a default JalaliDate with Month_ 0 lands on
        ' the empty first month name.
        Dim lngDay As Long = WhatDate.Day_
        Dim lngMonth As Long = WhatDate.Month_
        Dim lngYear As Long = WhatDate.Year_
        Dim lngWeekDay As Long = WhatDate.Weekday_
        Select Case Month_Name
            Case Is <= 0
                Return lngDay & separator & lngMonth & separator & lngYear
            Case 1
                Return lngDay & " " & Months_Name(lngMonth) & " " & lngYear
            Case 2
                Return Days_Name(lngWeekDay) & " " & lngDay & separator & lngMonth & separator & lngYear
            Case 3
                Return Days_Name(lngWeekDay) & " " & lngDay & " " & Months_Name(lngMonth) & " " & lngYear
            Case 4
                Return DaysMonth_Name(lngDay) & " " & Months_Name(lngMonth) & " " & lngYear
            Case 5
                Return Days_Name(lngWeekDay) & " " & DaysMonth_Name(lngDay) & " " & Months_Name(lngMonth) & " " & lngYear
            Case 6
                Return lngYear & separator & lngMonth & separator & lngDay
            Case 7
                Return Days_Name(lngWeekDay) & " " & lngYear & separator & lngMonth & separator & lngDay
            Case 8
                Return Days_Name(lngWeekDay) & " " & lngDay & " " & Months_Name(lngMonth) & " ماه " & lngYear
            Case 9
                Return DaysMonth_Name(lngDay) & " " & Months_Name(lngMonth) & " ماه " & lngYear
            Case 10
                Return Days_Name(lngWeekDay) & " " & DaysMonth_Name(lngDay) & " " & Months_Name(lngMonth) & " ماه " & lngYear
            Case 11
                Return lngDay & " " & Months_Name(lngMonth)
            Case 12
                Return DaysMonth_Name(lngDay) & " " & Months_Name(lngMonth)
            Case 13
                Return Months_Name(lngMonth) & " ماه " & lngYear
            Case 14
                Return Days_Name(lngWeekDay) & separator & lngDay & separator & Months_Name(lngMonth)
            Case Else
                Return Months_Name(lngMonth) & " " & lngYear
        End Select

    End Function

    Public blnTaskPanelShown As Boolean
    Public blnMemoPanelShown As Boolean
    Public blnDatePanelShown As Boolean
    Public blnShowDeskCal As Boolean
    Public blnDeskCalVisible As Boolean
    ''' <summary>
    ''' A Visual Basic Collection, whose items are indexed from 1.
    ''' </summary>
    Public nowAlarmList As New Collection
End Module
