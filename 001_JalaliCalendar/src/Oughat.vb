''' <summary>
''' Computes five daily solar event times as "HH:MM" strings from a month, day, longitude and
''' latitude: dawn, sunrise, noon, sunset and a later evening time. ProcessALLOughat drives
''' everything. For each event it calls sun at a fixed guessed hour to get the day's transit time
''' and solar declination. It then turns a zenith angle into an hour angle with loc2hor and adds or
''' subtracts it, and calls sun again at that estimate to refine it. rRound keeps times within 0 to
''' 24 hours, hms formats them, and the rest are degree-based trig helpers resting on a floored
''' modulo.
''' </summary>
Friend Module Oughat
#Region "Ought"
    ' محاسبه اوقات شرعي
    Private Const PI As Double = 3.14159265358979

#Region "محاسبه اوقات شرعي"
    ''' <summary>
    ''' Filled by sun: XX is the local transit time in hours and YY the solar declination in
    ''' degrees.
    ''' </summary>
    Private Structure Coordinate
        Public XX, YY, qq As Double
    End Structure

    ''' <summary>
    ''' m and d are month and day of month, lg and lat are longitude and latitude in degrees, and
    ''' all results return through the ByRef strings.
    ''' </summary>
    Public Sub ProcessALLOughat(ByVal m As Double, ByVal d As Double,
                                ByVal lg As Double, ByVal lat As Double,
                                ByRef AzanSOb As String,
                                ByRef Toloe As String,
                                ByRef AzanZohr As String,
                                ByRef Ghoroob As String,
                                ByRef Maghreb As String)

        ' An exception from sunrise onward reaches the outer Catch, which sets all five outputs to
        ' "00:00", overwriting a dawn time already computed.
        Try
            Dim sun_radius As Double = 1
            Dim t1, t2 As Double
            Dim H1, H2, H3, H4 As Double
            Dim b As Coordinate
            Dim x, y, h, Z As Double

            ' Dawn has its own Try, so a failure there gives "00:00" for dawn alone and the other
            ' events are still computed.
            Try
            ' First pass guesses 4 h; zenith 108 puts the sun 18 degrees below the horizon, and
            ' morning events subtract the hour angle from the transit time.
            b = sun(m, d, 4, lg)
            t1 = b.XX
            Z = b.YY
            h = loc2hor(108, Z, lat)
            H1 = rRound(t1 - h, 24)

            ' Second pass re-evaluates the sun at the first estimate, so declination and transit
            ' time match the event's hour rather than the guess.
            b = sun(m, d, H1, lg)
            t1 = b.XX
            Z = b.YY
            h = loc2hor(108, Z, lat)
            H1 = rRound(t1 - h, 24)
            AzanSOb = hms(H1, m, 1)
            Catch
                AzanSOb = "00:00"
            End Try


            b = sun(m, d, 6, lg)
            t1 = b.XX
            Z = b.YY
            h = loc2hor(90.833, Z, lat)
            H2 = rRound(t1 - h, 24)
            b = sun(m, d, H2, lg)

            t1 = b.XX
            Z = b.YY
            h = loc2hor(90.833, Z, lat)
            H2 = rRound(t1 - h, 24)
            Toloe = hms(H2, m, 2)

            ' Noon needs no hour angle: the transit time found at 12 h is fed back once as the
            ' hour to refine it.
            b = sun(m, d, 12, lg)
            b = sun(m, d, b.XX, lg)

            t1 = b.XX
            AzanZohr = hms(t1, m, 3)

            ' Evening events add the hour angle; the same zenith, 90.833, is used for sunrise.
            b = sun(m, d, 18, lg)
            t1 = b.XX
            Z = b.YY
            h = loc2hor(90.833, Z, lat)
            H3 = rRound(t1 + h, 24)

            b = sun(m, d, H3, lg)
            t1 = b.XX
            Z = b.YY
            h = loc2hor(90.833, Z, lat)
            H3 = rRound(t1 + h, 24)

            Ghoroob = hms(H3, m, 4)


            b = sun(m, d, 18.5, lg)
            t1 = b.XX
            Z = b.YY
            h = loc2hor(94.3, Z, lat)
            H4 = rRound(t1 + h, 24)
            b = sun(m, d, H4, lg)

            t1 = b.XX
            Z = b.YY
            h = loc2hor(94.3, Z, lat)
            H4 = rRound(t1 + h, 24)

            Maghreb = hms(H4, m, 5)

        Catch ex As Exception
            AzanSOb = "00:00"
            Toloe = "00:00"
            AzanZohr = "00:00"
            Ghoroob = "00:00"
            Maghreb = "00:00"
        End Try
    End Sub

    Private Function sun(ByVal m As Double, ByVal d As Double, ByVal h As Double, ByVal lg As Double) As Coordinate
        Dim x, y As Double
        Dim s1 As Double
        Dim s2 As Double
        Dim s3 As Double
        Dim A As Double
        Dim Ha As Double
        Dim k As Long
        Dim Lam As Double
        Dim P As Double
        Dim e As Double
        Dim Mo As Double
        Dim Ec As Double
        Dim Om As Double
        Dim Eps As Double
        Dim Lam1 As Double
        Dim a1 As Double
        Dim a2 As Double
        Dim a3 As Double
        ' Converts the date to a day count with 31-day months through month 6 and 30-day months
        ' after; m=7, d=1, h=12 gives 6+180+1+0.5=187.5, one day after month 6 day 31 at 186.5.
        If m < 7 Then d = 31 * (m - 1) + d + (h / 24) Else d = 6 + 30 * (m - 1) + d + (h / 24)
        Lam = 74.2023 + (0.98560026) * d
        P = -2.75043 + (0.98564735) * d
        ' Floor(d) and mod2(d, 1) split d into whole days and the day's fraction, each with its
        ' own rate; lg/15 turns degrees of longitude into hours.
        Mo = 8.3162159 + (0.065709824) * Floor(d) + (24.06570984) * mod2(d, 1) + lg / 15

        e = 0.0167065 ' e: Eccentricity

        Const Facdegree As Double = 57.29577951308238
        Om = 4.85131 - (0.052954) * d
        Eps = 23.4384717 + (0.00256 * cosd(Om))
        Ec = Facdegree * e


        Lam1 = Lam


        ' Four Newton steps solve Lam1 - Ec·sin(Lam1) = Lam; Ec is e in degrees, so the derivative
        ' reduces to 1 - e·cos(Lam1).
        For k = 1 To 4

            Lam1 = Lam1 - (((Lam1 - (Ec * sind(Lam1))) - Lam) / (1 - (e * cosd(Lam1))))

        Next
        Dim coord As Coordinate
        ' Half-angle relation tan(v/2) = sqrt((1+e)/(1-e))·tan(E/2) turns the solved angle into
        ' the true anomaly.
        a3 = 2 * atand(tand(Lam1 / 2) * Math.Sqrt((1 + e) / (1 - e)))

        s3 = P + a3 - Lam - 0.00569 - (0.00479 * sind(Om))

        A = asind(sind(Eps) * sind(s3))

        ' ATan2 takes the denominator first, so this is the right ascension
        ' atan(cos(Eps)·sin(s3)/cos(s3)) with quadrant kept; a negative value is harmless because
        ' s1 is wrapped below.
        a1 = Facdegree * ATan2(cosd(s3), (cosd(Eps) * sind(s3)))
        If a1 >= 360 Then a1 = a1 - 360

        ' Ha is the hour angle in hours at hour h, so h - Ha is the hour at which the hour angle
        ' is zero.
        Ha = Mo - (a1 / 15)


        s1 = rRound(h - Ha, 24)
        coord.XX = s1

        coord.YY = A
        Return coord
    End Function

    ''' <summary>
    ''' Hour angle in hours for zenith z, declination d and latitude p, from cos H = (cos z - sin
    ''' d·sin p)/(cos d·cos p); a ratio outside -1 to 1 yields NaN.
    ''' </summary>
    Private Function loc2hor(ByVal z As Double, ByVal d As Double, ByVal p As Double)
        Return acosd(((cosd(z)) - (sind(d)) * (sind(p))) / (cosd(d)) / (cosd(p))) / 15
    End Function

    ''' <summary>
    ''' Wraps X into 0 up to a; rRound(-1.5, 24) gives 22.5 and rRound(25, 24) gives 1.
    ''' </summary>
    Private Function rRound(ByVal X As Double, ByVal a As Double)
        Dim s1 As Double
        s1 = mod2(X, a)
        If s1 < 0 Then s1 = s1 + a
        Return s1
    End Function

    ''' <summary>
    ''' Shifts by one minute, later for modes 1, 3 and 5 and earlier for 2 and 4, and drops seconds;
    ''' X=5.2575, mode 1, month 3 gives 18927+60=18987 s, so 5 h 16 min, shown as "06:16" after the
    ''' month rule.
    ''' </summary>
    Private Function hms(ByVal X As Double, ByVal month As Double, ByVal mode As Integer) As String
        Dim Hr, mn, r, Sc As Double
        Dim st As String
        X = Floor(X * 3600) ' In SEC

        If mode = 1 Then
            X = X + 60
        ElseIf mode = 2 Then
            X = X - 60
        ElseIf mode = 3 Then
            X = X + 60
        ElseIf mode = 4 Then
            X = X - 60
        Else
            X = X + 60
        End If


        Hr = Floor(X / 3600)
        r = X - (3600 * Hr)

        mn = Floor(r / 60)


        Sc = Floor(r - (60 * mn))

        ' Months 1 to 6 add one hour to the shown time.
        If (1 <= month And month <= 6) Then Hr = Hr + 1


        If Hr < 10 Then st = "0" Else st = ""

        st = st & Hr & ":"
        If mn < 10 Then st = st & "0"

        st = st & mn & ""
        Return st
    End Function

    ''' <summary>
    ''' Degree-based wrappers: the constant converts degrees to radians, and the inverse functions
    ''' convert back with 180/PI.
    ''' </summary>
    Private Function sind(ByVal X) As Object
        Return Math.Sin(0.017453292519943278 * X)
    End Function
    Private Function cosd(ByVal X) As Object
        Return Math.Cos(0.017453292519943278 * X)
    End Function
    Private Function tand(ByVal X) As Object
        Return Math.Tan(0.017453292519943278 * X)
    End Function
    Private Function atand(ByVal X) As Object
        Return Math.Atan(X) * 180 / PI
    End Function
    Private Function asind(ByVal X As Double) As Object
        Return ASin(X) * 180 / PI
    End Function
    Private Function acosd(ByVal X As Double) As Object
        Return ACos(X) * 180 / PI
    End Function

    Private Function Floor(ByVal X As Double) As Long
        Return Int(X)
    End Function

    Private Function ASin(ByVal X As Double) As Double
        ' When |X| = 1 the division gives an infinity, whose arctangent is a right angle.
        Return Math.Atan(X / Math.Sqrt(-X * X + 1))
    End Function
    ''' <summary>
    ''' 2*Atan(1) is pi/2, so X=1 gives -pi/2 + pi/2 = 0.
    ''' </summary>
    Private Function ACos(ByVal X As Double) As Double
        Return Math.Atan(-X / Math.Sqrt(-X * X + 1)) + 2 * Math.Atan(1)
    End Function
    ''' <summary>
    ''' Quadrant-aware arctangent of Y/X in radians, in -pi to pi, with both zero giving
    ''' PositiveInfinity; for X&lt;0 it reflects atan(|Y|/|X|) through pi and takes Y's sign.
    ''' </summary>
    Private Function ATan2(ByVal X As Double, ByVal Y As Double) As Double
        On Error Resume Next
        If X = 0 Then
            If Y = 0 Then
                ATan2 = Double.PositiveInfinity
            Else
                If Y > 0 Then ATan2 = PI * 0.5 Else ATan2 = PI * -0.5
            End If

        Else
            If X > 0 Then
                If Y = 0 Then ATan2 = 0 Else ATan2 = Math.Atan(Y / X)
            Else
                If Y = 0 Then ATan2 = PI Else ATan2 = (PI - Math.Atan(Math.Abs(Y) / Math.Abs(X))) * Math.Sign(Y)
            End If
        End If
    End Function

    ''' <summary>
    ''' Floored modulo: Int rounds toward negative infinity, so mod2(-1.5, 24) = -1.5 - 24·(-1) =
    ''' 22.5.
    ''' </summary>
    Private Function mod2(ByVal a As Double, ByVal b As Double) As Double
        Return a - b * Int(a / b)
    End Function

#End Region
#End Region
End Module
