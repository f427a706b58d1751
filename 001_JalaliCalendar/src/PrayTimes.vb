''' <summary>
''' Prayer times for a place and a day, by the method that praytimes.org publishes. The nine times,
''' as "HH:mm", are in the order of timeNames: 0 Fajr, 1 Sunrise, 2 Dhuhr, 3 Asr, 4 Sunset,
''' 5 Maghrib, 6 Isha, 7 Midnight, 8 Imsak.
''' </summary>
Public Class PrayTimes

    Public Shared timeNames() As String = New String() {"اذان صبح", "طلوع آفتاب", "اذان ظهر", "عصر", "غروب آفتاب", "اذان مغرب", "عشاء", "نیمه شب شرعی", "امساک"}

    ' Per calculation method (frmOptions: 0 Jafari, 1 Karachi, 2 ISNA, 3 MWL, 4 Makkah, 5 Egypt,
    ' 6 Tehran): Fajr angle, Isha angle (or minutes after Maghrib where IshaMinutes is set) and
    ' Maghrib angle (0 means Maghrib is at sunset).
    Private Shared ReadOnly FajrAngles() As Double = {16, 18, 15, 18, 18.5, 19.5, 17.7}
    Private Shared ReadOnly IshaAngles() As Double = {14, 18, 15, 17, 90, 17.5, 14}
    Private Shared ReadOnly IshaMinutes() As Boolean = {False, False, False, False, True, False, False}
    Private Shared ReadOnly MaghribAngles() As Double = {4, 0, 0, 0, 0, 0, 4.5}

    Private ReadOnly fajrAngle, ishaAngle, maghribAngle, imsakAngle As Double
    Private ReadOnly ishaInMinutes As Boolean
    Private ReadOnly asrFactor As Double
    Private ReadOnly jafariMidnight As Boolean
    Private lat, lng, jDate As Double

    ''' <param name="calcMethod">0 Jafari, 1 Karachi, 2 ISNA, 3 MWL, 4 Makkah, 5 Egypt, 6 Tehran, 7 custom (the OughatCustom*Angle settings)</param>
    ''' <param name="asrMethod">0 standard, 1 Hanafi</param>
    ''' <param name="midnightMethod">0 Jafari (sunset to Fajr), 1 standard (sunset to sunrise)</param>
    Public Sub New(ByVal calcMethod As Integer, ByVal asrMethod As Integer, ByVal midnightMethod As Integer)
        If calcMethod = 7 Then
            fajrAngle = My.Settings.OughatCustomFajrAngle
            ishaAngle = My.Settings.OughatCustomIshaAngle
            maghribAngle = My.Settings.OughatCustomMaghribAngle
            imsakAngle = My.Settings.OughatCustomImsakAngle
        Else
            If calcMethod < 0 Or calcMethod > 6 Then calcMethod = 6
            fajrAngle = FajrAngles(calcMethod)
            ishaAngle = IshaAngles(calcMethod)
            ishaInMinutes = IshaMinutes(calcMethod)
            maghribAngle = MaghribAngles(calcMethod)
        End If
        asrFactor = IIf(asrMethod = 1, 2, 1)
        jafariMidnight = (midnightMethod = 0)
    End Sub

    Public Function getDatePrayerTimes(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer, ByVal latitude As Double, ByVal longitude As Double, ByVal timeZone As Double, ByVal daylightSaving As Boolean) As String()
        lat = latitude
        lng = longitude
        jDate = Julian(year, month, day) - longitude / (15 * 24)
        Dim t() As Double = ComputeTimes()
        If daylightSaving Then timeZone += 1
        For i As Integer = 0 To t.Length - 1
            t(i) += timeZone - lng / 15
        Next
        AdjustHighLats(t)
        ' 7 Midnight: half way from sunset to Fajr (Jafari) or to sunrise (standard).
        t(7) = t(4) + TimeDiff(t(4), IIf(jafariMidnight, t(0), t(1))) / 2
        Return t.Select(Function(x) FormatTime(x)).ToArray()
    End Function

    ''' <summary>The nine times in hours, each found at the sun's position of a first guess of its hour.</summary>
    Private Function ComputeTimes() As Double()
        Dim p() As Double = {5, 6, 12, 13, 18, 18, 18, 0, 5}
        For i As Integer = 0 To p.Length - 1
            p(i) /= 24
        Next
        Dim t(8) As Double
        t(0) = SunAngleTime(fajrAngle, p(0), True)
        t(1) = SunAngleTime(0.833, p(1), True)
        t(2) = MidDay(p(2))
        t(3) = SunAngleTime(-Acot(asrFactor + Tan(Math.Abs(lat - SunPosition(jDate + p(3))(0)))), p(3), False)
        t(4) = SunAngleTime(0.833, p(4), False)
        t(5) = IIf(maghribAngle = 0, t(4), SunAngleTime(maghribAngle, p(5), False))
        t(6) = IIf(ishaInMinutes, t(5) + ishaAngle / 60, SunAngleTime(ishaAngle, p(6), False))
        ' Imsak is ten minutes before Fajr unless a custom angle is given.
        t(8) = IIf(imsakAngle = 0, t(0) - 10 / 60, SunAngleTime(imsakAngle, p(8), True))
        Return t
    End Function

    ''' <summary>Where a time can't be had or lies too far into the night, half the night is used (night-middle rule).</summary>
    Private Sub AdjustHighLats(ByVal t() As Double)
        Dim night As Double = TimeDiff(t(4), t(1))
        Dim portion As Double = night / 2
        For Each i As Integer In {0, 8}
            If Double.IsNaN(t(i)) OrElse TimeDiff(t(i), t(1)) > portion Then t(i) = t(1) - portion
        Next
        For Each i As Integer In {5, 6}
            If Double.IsNaN(t(i)) OrElse TimeDiff(t(4), t(i)) > portion Then t(i) = t(4) + portion
        Next
    End Sub

    ''' <summary>Declination (degrees) and equation of time (hours) of the sun at a Julian date.</summary>
    Private Shared Function SunPosition(ByVal jd As Double) As Double()
        Dim d As Double = jd - 2451545.0
        Dim g As Double = FixAngle(357.529 + 0.98560028 * d)
        Dim q As Double = FixAngle(280.459 + 0.98564736 * d)
        Dim l As Double = FixAngle(q + 1.915 * Sin(g) + 0.02 * Sin(2 * g))
        Dim e As Double = 23.439 - 0.00000036 * d
        Dim ra As Double = Atan2(Cos(e) * Sin(l), Cos(l)) / 15
        Return {Asin(Sin(e) * Sin(l)), q / 15 - FixHour(ra)}
    End Function

    Private Function MidDay(ByVal time As Double) As Double
        Return FixHour(12 - SunPosition(jDate + time)(1))
    End Function

    ''' <summary>The time when the sun is the given angle below the horizon, before (ccw) or after noon.</summary>
    Private Function SunAngleTime(ByVal angle As Double, ByVal time As Double, ByVal ccw As Boolean) As Double
        Dim decl As Double = SunPosition(jDate + time)(0)
        Dim t As Double = Acos((-Sin(angle) - Sin(decl) * Sin(lat)) / (Cos(decl) * Cos(lat))) / 15
        Return MidDay(time) + IIf(ccw, -t, t)
    End Function

    Private Shared Function Julian(ByVal year As Integer, ByVal month As Integer, ByVal day As Integer) As Double
        If month <= 2 Then
            year -= 1
            month += 12
        End If
        Dim a As Double = Math.Floor(year / 100)
        Dim b As Double = 2 - a + Math.Floor(a / 4)
        Return Math.Floor(365.25 * (year + 4716)) + Math.Floor(30.6001 * (month + 1)) + day + b - 1524.5
    End Function

    Private Shared Function FormatTime(ByVal time As Double) As String
        If Double.IsNaN(time) Then Return "-----"
        time = FixHour(time + 0.5 / 60)
        Dim hours As Integer = CInt(Math.Floor(time))
        Dim minutes As Integer = CInt(Math.Floor((time - hours) * 60))
        Return hours.ToString("00") & ":" & minutes.ToString("00")
    End Function

    Private Shared Function TimeDiff(ByVal time1 As Double, ByVal time2 As Double) As Double
        Return FixHour(time2 - time1)
    End Function

    Private Shared Function Fix(ByVal a As Double, ByVal b As Double) As Double
        a -= b * Math.Floor(a / b)
        Return IIf(a < 0, a + b, a)
    End Function
    Private Shared Function FixAngle(ByVal a As Double) As Double
        Return Fix(a, 360)
    End Function
    Private Shared Function FixHour(ByVal a As Double) As Double
        Return Fix(a, 24)
    End Function
    Private Shared Function Sin(ByVal d As Double) As Double
        Return Math.Sin(d * Math.PI / 180)
    End Function
    Private Shared Function Cos(ByVal d As Double) As Double
        Return Math.Cos(d * Math.PI / 180)
    End Function
    Private Shared Function Tan(ByVal d As Double) As Double
        Return Math.Tan(d * Math.PI / 180)
    End Function
    Private Shared Function Asin(ByVal x As Double) As Double
        Return Math.Asin(x) * 180 / Math.PI
    End Function
    Private Shared Function Acos(ByVal x As Double) As Double
        Return Math.Acos(x) * 180 / Math.PI
    End Function
    Private Shared Function Atan2(ByVal y As Double, ByVal x As Double) As Double
        Return Math.Atan2(y, x) * 180 / Math.PI
    End Function
    Private Shared Function Acot(ByVal x As Double) As Double
        Return Math.Atan(1 / x) * 180 / Math.PI
    End Function

End Class
