Imports Xunit
Imports JalaliCalendar

Public Class PrayTimesTests

    Private Shared Function Minutes(t As String) As Integer
        Return CInt(t.Substring(0, 2)) * 60 + CInt(t.Substring(3, 2))
    End Function

    <Fact>
    Public Sub TimesForAKnownPlaceAndDate()
        ' Greenwich at the March equinox: the sun culminates at 12:07 and rises and sets six
        ' hours either side of it (plus refraction).
        Dim t = New PrayTimes(3, 0, 1).getDatePrayerTimes(2024, 3, 20, 51.4769, 0, 0, False)
        Assert.Equal(9, t.Length)
        Assert.Equal("12:07", t(2))
        Assert.InRange(Minutes(t(1)), Minutes("06:00"), Minutes("06:06"))
        Assert.InRange(Minutes(t(4)), Minutes("18:10"), Minutes("18:16"))
        Assert.Equal(t(4), t(5))
        Assert.Equal(Minutes(t(0)) - 10, Minutes(t(8)))
        Assert.Equal((Minutes(t(4)) + Minutes(t(1)) + 24 * 60) \ 2 Mod (24 * 60), Minutes(t(7)), 1)
        Assert.Equal(New String() {"اذان صبح", "طلوع آفتاب", "اذان ظهر", "عصر", "غروب آفتاب", "اذان مغرب", "عشاء", "نیمه شب شرعی", "امساک"}, PrayTimes.timeNames)
    End Sub

    <Fact>
    Public Sub MethodsFollowTheOptions()
        Dim tehran = New PrayTimes(6, 0, 0).getDatePrayerTimes(2024, 6, 21, 35.6961, 51.4231, 3.5, True)
        Dim hanafi = New PrayTimes(6, 1, 0).getDatePrayerTimes(2024, 6, 21, 35.6961, 51.4231, 3.5, True)
        Dim makkah = New PrayTimes(4, 0, 1).getDatePrayerTimes(2024, 6, 21, 21.4225, 39.8262, 3, False)
        ' Tehran: Dhuhr near 13:05 in summer time, Maghrib after sunset, Jafari midnight half way to Fajr.
        Assert.InRange(Minutes(tehran(2)), Minutes("13:02"), Minutes("13:08"))
        Assert.True(Minutes(tehran(5)) > Minutes(tehran(4)))
        Assert.True(Minutes(hanafi(3)) > Minutes(tehran(3)))
        Assert.Equal(tehran(2), hanafi(2))
        Assert.Equal((Minutes(tehran(4)) + (Minutes(tehran(0)) + 24 * 60 - Minutes(tehran(4))) \ 2) Mod (24 * 60), Minutes(tehran(7)), 1)
        ' Makkah: Isha ninety minutes after Maghrib.
        Assert.Equal(90, Minutes(makkah(6)) - Minutes(makkah(5)))
        ' Custom: the angles that the options save.
        JalaliCalendar.My.MySettings.Default.OughatCustomFajrAngle = 20
        JalaliCalendar.My.MySettings.Default.OughatCustomIshaAngle = 18
        Dim custom = New PrayTimes(7, 0, 1).getDatePrayerTimes(2024, 6, 21, 35.6961, 51.4231, 3.5, True)
        Assert.True(Minutes(custom(0)) < Minutes(tehran(0)))
        Assert.True(Minutes(custom(6)) > Minutes(tehran(6)))
    End Sub
End Class
