Module HijriDate
    Public Structure HijriRecord
        Public Year As Integer
        Public Month As Integer
        Public Day As Integer
        Public MonthLenght As Integer
    End Structure

    Public minHijriDate As Date
    Public maxHijridate As Date


    Public Function GetMeAdjustHijriFolder() As String
        Dim RetVal As String = My.Application.Info.DirectoryPath
        If Right(RetVal, 1) = "\" Then
            RetVal = RetVal & "AdjustHijri\"
        Else
            RetVal = RetVal & "\AdjustHijri\"
        End If
        If My.Computer.FileSystem.DirectoryExists(RetVal) = False Then
            My.Computer.FileSystem.CreateDirectory(RetVal)
        End If
        Return RetVal
    End Function

    ''' <summary>
    ''' Returns an all-zero record for dates within about a year of the supported Hijri range.
    ''' "SetBySetting" tries the per-year file and then the Windows calculation. Any other mode
    ''' string returns the zero record.
    ''' </summary>
    Public Function CalcHijriDate(ByVal theDate As Date, Optional ByVal adjustMode As String = "SetBySetting") As HijriRecord
        Dim tmpRecord As New HijriRecord

        'چک می نماییم که تاریخ ورودی در محدوده تاریخ هجری باشد
        If DateDiff(DateInterval.Year, minHijriDate, theDate) <= 1 Then Return tmpRecord
        If DateDiff(DateInterval.Year, theDate, maxHijridate) <= 1 Then Return tmpRecord

        'دریافت و جمع آوری کلیه تاریخها
        Dim Success As Boolean
        Select Case adjustMode
            Case "SetBySetting"
                tmpRecord = CalcAdjustHijriDate(theDate, Success)
                If Success Then
                    Return tmpRecord
                Else
                    tmpRecord = CalcDefaultHijridate(theDate)
                End If
            Case "WindowsDefault"
                tmpRecord = CalcDefaultHijridate(theDate)
        End Select
        Return tmpRecord
    End Function

    Private Function CalcDefaultHijridate(ByVal theDate As Date) As HijriRecord
        'محاسبه تاریخ هجری از روی ویندوز
        Dim tmpRecord As New HijriRecord

        Dim helperCal As Globalization.HijriCalendar
        helperCal = New Globalization.HijriCalendar()
        ' Setting this to zero means no day offset is applied, whatever adjustment Windows may
        ' hold.
        helperCal.HijriAdjustment = 0
        tmpRecord.Day = helperCal.GetDayOfMonth(theDate)
        tmpRecord.Month = helperCal.GetMonth(theDate)
        tmpRecord.Year = helperCal.GetYear(theDate)
        tmpRecord.MonthLenght = helperCal.GetDaysInMonth(tmpRecord.Year, tmpRecord.Month)

        Return tmpRecord
    End Function

    ''' <summary>
    ''' Reads AdjustHijri&lt;solar year&gt;.jcl, whose lines look like "year/month=date", each
    ''' giving the first day of a Hijri month. Two consecutive lines bound one month. Success tells
    ''' the caller whether a month was found.
    ''' </summary>
    Private Function CalcAdjustHijriDate(ByVal theDate As Date, ByRef Success As Boolean) As HijriRecord
        Dim tmpRecord As New HijriRecord
        Success = False

        'گرفتن سال جاری شمسی از روی تاریخ مسیحی و ورودی
        Dim helperCal As Globalization.PersianCalendar
        helperCal = New Globalization.PersianCalendar
        ' The Persian year of theDate picks the file, so a date is looked up only in its own solar
        ' year's file.
        Dim mYear As Integer = helperCal.GetYear(theDate)

        'پیدا کردن فایل تنظیمات تاریخ هجری
        Dim mFile As String = GetMeAdjustHijriFolder() & "AdjustHijri" & mYear.ToString & ".jcl"

        'اگر فایل تنظیمات آن سال موجود بود آنگاه دریافت و استفاده از تاریخ هجری آن سال
        Dim gotIt As Boolean = False
        Dim minDate As Date
        Dim maxDate As Date
        Dim InRowStr() As String
        If My.Computer.FileSystem.FileExists(mFile) Then
            'In InRowStr ما تمامی رکوردهای فایل جاری مربوط به تاریخ هجری را قرار می دهیم
            InRowStr = Split(My.Computer.FileSystem.ReadAllText(mFile), vbCrLf)
        Else
            Success = False
            Return tmpRecord
        End If
        ' Any parse or index error ends the search, the result is unsuccessful, and CalcHijriDate
        ' falls back to the Windows calculation.
        Try
            Dim v1 As String
            Dim v2 As String
            Dim w1() As String
            Dim w2() As String
            Dim repeatNumber As Integer
            ' The loop stops at the second-to-last row so that each row can be paired with the
            ' next one.
            For i = 0 To InRowStr.GetLength(0) - 2
                v1 = InRowStr(i)
                v2 = InRowStr(i + 1)
                'graping min & max Date value
                w1 = Split(v1, "=")
                minDate = CDate(w1(1))      '.بعد مقدار تبدیل به تاریخ کردیم
                w2 = Split(v2, "=")
                maxDate = CDate(w2(1))
                'now compare theDate With this dates Or between them
                repeatNumber = DateDiff(DateInterval.Day, minDate, theDate)
                If repeatNumber = 0 Then
                    'پیدا کرده است
                    Dim HijriPart As String() = Split(w1(0), "/")
                    tmpRecord.Year = CInt(HijriPart(0))
                    tmpRecord.Month = CInt(HijriPart(1))
                    tmpRecord.Day = 1
                    ' The month length is the day count between two consecutive month starts. For
                    ' example, starts 30 days apart give 30.
                    tmpRecord.MonthLenght = DateDiff(DateInterval.Day, minDate, maxDate)
                    gotIt = True
                    Exit For
                End If
                If i = InRowStr.GetLength(0) - 2 AndAlso DateDiff(DateInterval.Day, maxDate, theDate) = 0 Then
                    Dim HijriPart As String() = Split(w2(0), "/")
                    tmpRecord.Year = CInt(HijriPart(0))
                    tmpRecord.Month = CInt(HijriPart(1))
                    tmpRecord.Day = 1
                    tmpRecord.MonthLenght = DateDiff(DateInterval.Day, minDate, maxDate)
                    gotIt = True
                    Exit For
                End If
                If repeatNumber > 0 AndAlso repeatNumber < DateDiff(DateInterval.Day, minDate, maxDate) Then
                    'بین min وماکس
                    Dim HijriPart As String() = Split(w1(0), "/")
                    tmpRecord.Year = CInt(HijriPart(0))
                    tmpRecord.Month = CInt(HijriPart(1))
                    ' The day is the offset plus one. For example, theDate 12 days after the month
                    ' start gives Day 13.
                    tmpRecord.Day = repeatNumber + 1
                    tmpRecord.MonthLenght = DateDiff(DateInterval.Day, minDate, maxDate)
                    gotIt = True
                    Exit For
                End If

            Next
        Catch ex As Exception
        End Try
        If gotIt Then
            Success = True
            Return tmpRecord
        Else
            Success = False
            Return tmpRecord
        End If

    End Function

    ''' <summary>
    ''' The bounds come from HijriCalendar's supported range and must be set before CalcHijriDate is
    ''' used.
    ''' </summary>
    Public Sub SetMinAndMaxDates()

        'محاسبه حداقل و حداکثر تاریخ برای تقویم هجری از روی تاریخ های تنظیم شده توسط ویندوز
        Dim helperCal As Globalization.HijriCalendar = New Globalization.HijriCalendar()
        minHijriDate = helperCal.MinSupportedDateTime
        maxHijridate = helperCal.MaxSupportedDateTime
    End Sub

End Module
