''' <summary>
''' Astronomical routines that treat every Date or date-part input as Japan Standard Time, shifting
''' by 9 hours where a Universal Time value is needed. One chain runs from a Julian day with time
''' (julianDayTime), through modified Julian day and sidereal time, to the hour angle in jikakuDo,
''' which getChihei uses to turn equatorial coordinates into horizontal ones. Two independent series
''' give the sun's longitude for a date. getGdayJstFromKoke searches forward with one of them, and
''' getJdayFromKoke plus gregorianDayJST go the other way with a closed-form estimate. The class
''' holds no fields, so its methods can be called in any order.
''' </summary>
Public Class Tenmon
    ''' <summary>
    ''' getChihei's result: hoiJi is an angle in hours (radians/π×12), kodoDo an angle in degrees.
    ''' </summary>
    Public Structure strcChiheiZahyo
        Public hoiJi As Double
        Public kodoDo As Double
        Public Sub setValue(ByVal dblHouiJi As Double, ByVal dblKodoDo As Double)
            hoiJi = dblHouiJi
            kodoDo = dblKodoDo
        End Sub
    End Structure

    Public Structure strcSekkeiSekiiZahyo
        Public sekkeiJi As Double
        Public sekiiDo As Double
        Public Sub setValue(ByVal dblSekkeiJi As Double, ByVal dblSekiiDo As Double)
            sekkeiJi = dblSekkeiJi
            sekiiDo = dblSekiiDo
        End Sub
        ''' <summary>
        ''' Converts radians to hours and degrees: π/2 becomes sekkeiJi 6 and sekiiDo 90.
        ''' </summary>
        Public Sub setRadValue(ByVal dblSekkeiRad As Double, ByVal dblSekiiRad As Double)
            sekkeiJi = dblSekkeiRad / Math.PI * 12
            sekiiDo = dblSekiiRad / Math.PI * 180
        End Sub
    End Structure

    ''' <summary>
    ''' tokeiDo enters the sidereal time as tokeiDo/15 hours. hokuiDo is the angle φ in getChihei's
    ''' formulas.
    ''' </summary>
    Public Structure strcIdoKeidoZahyo
        Public tokeiDo As Double
        Public hokuiDo As Double
        Public Sub setValue(ByVal dblTokeiDo As Double, ByVal dblHokuiDo As Double)
            tokeiDo = dblTokeiDo
            hokuiDo = dblHokuiDo
        End Sub
    End Structure

    ''' <summary>
    ''' Returns the Julian day at the start of the date and ignores the time of day. Example,
    ''' 2000-01-01: the month is ≤2, so y=1999 and m=13; A=19, B=2−19+4=−13,
    ''' C=Int(730134.75)=730134, Int(30.6001×14)=428; JD=1720994.5+428−13+730134+1=2451544.5.
    ''' </summary>
    Public Function julianDay(ByVal gregorianDayJST As Date) As Double
        Dim intY As Integer = gregorianDayJST.Year
        Dim intM As Integer = gregorianDayJST.Month
        Dim intD As Integer = gregorianDayJST.Day
        ' January and February count as months 13 and 14 of the previous year, so the 30.6001 term
        ' yields steady month lengths with the leap day falling at the end.
        If (intM <= 2) Then
            intY = intY - 1
            intM = intM + 12
        End If

        Dim A As Integer = Int(intY / 100)
        Dim B As Integer = 2 - A + Int(A / 4)
        Dim C As Integer
        ' Int rounds toward negative infinity. For years ≤0 the extra −0.75 keeps the 365.25
        ' product in step.
        If (intY > 0) Then
            C = Int(365.25 * intY)
        Else
            C = Int(365.25 * intY - 0.75)
        End If

        Dim JD As Double
        JD = 1720994.5 + Int(30.6001 * (intM + 1)) + B + C + intD
        Return JD
    End Function

    ''' <summary>
    ''' Uses the same arithmetic as julianDay, but takes separate integers, so callers such as
    ''' getTaiyoKoke2 can pass a day outside the month.
    ''' </summary>
    Public Function julianDay2(ByVal y As Integer, ByVal m As Integer, ByVal d As Integer) As Double
        If (m <= 2) Then
            y = y - 1
            m = m + 12
        End If

        Dim A As Integer = Int(y / 100)
        Dim B As Integer = 2 - A + Int(A / 4)
        Dim C As Integer
        If (y > 0) Then
            C = Int(365.25 * y)
        Else
            C = Int(365.25 * y - 0.75)
        End If

        Dim JD As Double
        JD = 1720994.5 + Int(30.6001 * (m + 1)) + B + C + d
        Return JD
    End Function

    Public Function julianDayTime(ByVal gregorianDayJST As Date) As Double
        Dim intY As Integer = gregorianDayJST.Year
        Dim intM As Integer = gregorianDayJST.Month
        Dim intD As Integer = gregorianDayJST.Day
        Dim intH As Integer = gregorianDayJST.Hour
        Dim intMn As Integer = gregorianDayJST.Minute
        If (intM <= 2) Then
            intY = intY - 1
            intM = intM + 12
        End If

        Dim A As Integer = Int(intY / 100)
        Dim B As Integer = 2 - A + Int(A / 4)
        Dim C As Integer
        If (intY > 0) Then
            C = Int(365.25 * intY)
        Else
            C = Int(365.25 * intY - 0.75)
        End If

        Dim JD As Double
        ' Subtracting 9 from the hour shifts JST to Universal Time. Seconds are dropped. At 09:00
        ' JST on 2000-01-01 the result is 2451544.5 exactly.
        JD = 1720994.5 + Int(30.6001 * (intM + 1)) + B + C + intD + (intH - 9) / 24 + intMn / 1440
        Return JD
    End Function

    Public Function mJulianDayTime(ByVal gregorianDayJST As Date) As Double
        ' Subtracting 2400000.5 gives the modified Julian day; the 09:00 JST example above becomes
        ' 51544.
        Return julianDayTime(gregorianDayJST) - 2400000.5
    End Function

    Public Function greenwichKoseJi(ByVal gregorianDayJST As Date) As Double
        Dim MJD As Double = mJulianDayTime(gregorianDayJST)
        ' A linear function of the modified Julian day counted in turns: 0.67239 turns at MJD
        ' 40000, advancing 1.00273781 turns per day.
        Dim T0 As Double = 0.67239 + 1.00273781 * (MJD - 40000)
        ' Int rounds down, so the fraction stays in [0,1) even when T0 is negative. Multiplying by
        ' 24 gives hours.
        Dim dblKoseJi As Double = T0 - Int(T0)

        Return dblKoseJi * 24
    End Function

    Public Function chihoKoseJi(ByVal gregorianDayJST As Date, ByVal tokeiDo As Double) As Double
        ' The double minus adds tokeiDo/15. With Greenwich time in [0,24) and tokeiDo up to 180, a
        ' single subtraction of 24 brings the sum back below 24.
        Dim kosejiChiho As Double = greenwichKoseJi(gregorianDayJST) - -tokeiDo / 15
        If (kosejiChiho > 24) Then
            kosejiChiho = kosejiChiho - 24
        End If
        Return kosejiChiho
    End Function

    Public Function rikigakuJi(ByVal gregorianDayJST As Date) As Double
        Dim intY As Integer = gregorianDayJST.Year
        Dim intH As Integer = gregorianDayJST.Hour
        Dim intMn As Integer = gregorianDayJST.Minute
        Dim intS As Integer = gregorianDayJST.Second
        ' dblS is a correction in seconds that grows 0.8 s per year from 58 s in 1990, giving 66 s
        ' in 2000.
        Dim dblS As Double = 58 + (0.8 * (intY - 1990))

        ' Returns hours after the start of the date in Universal Time, with dblS added. A negative
        ' value (before 09:00 JST) places the moment on the previous UT day.
        Return (intH - 9) + (intMn / 60) + ((intS + dblS) / 3600)
    End Function

    Public Function T(ByVal gregorianDayJST As Date) As Double
        Dim rikigakuJi As Double = Me.rikigakuJi(gregorianDayJST)
        ' Julian centuries since 2451545.0. julianDay supplies the start of the date, and the
        ' hours from rikigakuJi are divided by 24×36525 to convert them to centuries.
        Return (julianDay(gregorianDayJST) - 2451545.0) / 36525 + rikigakuJi / (36525 * 24)
    End Function

    Public Function jikakuDo(ByVal gregorianDayJST As Date, ByVal tokeiDo As Double, ByVal sekikeiJi As Double) As Double
        ' Local sidereal time minus sekikeiJi, with both hour values multiplied by 15 to give
        ' degrees. No wrapping is applied, so the result can exceed ±360, which the sine and
        ' cosine in getChihei accept.
        Return (chihoKoseJi(gregorianDayJST, tokeiDo) * 15 - sekikeiJi * 15)
    End Function

    Public Function getsurei(ByVal gregorianDayJST As Date) As Integer
        Dim y As Integer = gregorianDayJST.Year
        Dim m As Integer = gregorianDayJST.Month
        Dim d As Integer = gregorianDayJST.Day

        ' Example, 2010-03-15: ((1 Mod 19)×11+3+15) Mod 30 = 29. The result lies in 0..29, or
        ' 2..31 after the January/February +2.
        Dim i As Integer = (((y - 2009) Mod 19) * 11 + m + d) Mod 30
        ' VB Mod keeps the dividend's sign, so years before 2009 give a negative remainder; adding
        ' 30 brings it back into 0..29.
        If i < 0 Then i += 30
        If (m = 1 Or m = 2) Then
            getsurei = i + 2
        Else
            getsurei = i
        End If
    End Function

    Public Function getMoonAge(ByVal gregorianDay As Date) As Double
        Dim jDay As Double = julianDay(gregorianDay)
        ' getNewMoon returns a Double boxed in Object. Assigning it here unboxes it back to
        ' Double.
        Dim kinsakuShinjitsu As Double = getNewMoon(gregorianDay)

        Return jDay - kinsakuShinjitsu
    End Function

    Public Function getNewMoon(ByVal gregorianDayJST As Date) As Object
        Dim JD As Double = julianDay(gregorianDayJST)
        ' K counts whole 29.530589-day periods since 2451550.09765, rounded down. R780 is the
        ' start of the K-th period, and three small terms in T and K then adjust it.
        Dim K As Double = Math.Floor((JD - 2451550.09765) / 29.530589)
        Dim T As Double = K / 1236.85
        Dim R780 As Double = 2451550.09765 + 29.530589 * K
        Dim dblNew As Double = R780 + 0.0001337 * T * T - 0.4072 * Math.Sin((201.5643 + 385.8169 * K) * 0.017453292519943) + 0.17241 * Math.Sin((2.5534 + 29.1054 * K) * 0.017453292519943)
        Return dblNew
    End Function

    ''' <summary>
    ''' Equatorial to horizontal conversion. a and b equal cos(alt)·sin(az) and cos(alt)·cos(az),
    ''' and c equals sin(alt), where az is measured from north and grows eastward.
    ''' </summary>
    Function getChihei(ByVal gregorianDayJST As Date, ByVal tokeiDo As Double, ByVal hokuiDo As Double, ByVal sekkeiJi As Double, ByVal sekiiDo As Double) As strcChiheiZahyo
        Dim tenchuSekiidoRad As Double = sekiiDo / 180 * Math.PI
        Dim sekkeiJiRad As Double = sekkeiJi * 15 / 180 * Math.PI
        Dim hokuiDoRad As Double = hokuiDo / 180 * Math.PI
        ' The hour angle is taken from jikakuDo in degrees. sekkeiJi itself reaches the result
        ' only through it.
        Dim jikakuRad As Double = jikakuDo(gregorianDayJST, tokeiDo, sekkeiJi) / 180 * Math.PI

        Dim a As Double = (-1 * Math.Cos(tenchuSekiidoRad) * Math.Sin(jikakuRad))
        Dim b As Double = Math.Cos(hokuiDoRad) * Math.Sin(tenchuSekiidoRad) - Math.Sin(hokuiDoRad) * Math.Cos(tenchuSekiidoRad) * Math.Cos(jikakuRad)
        Dim c As Double = Math.Sin(hokuiDoRad) * Math.Sin(tenchuSekiidoRad) + Math.Cos(hokuiDoRad) * Math.Cos(tenchuSekiidoRad) * Math.Cos(jikakuRad)

        ' Atan2 places the result in (−π, π], so hoiJi falls in (−12, 12] hours.
        Dim myHouiRad As Double = Math.Atan2(a, b)
        Dim d As Double = Math.Cos(myHouiRad)
        ' b/d recovers cos(alt), which is never negative, so the altitude comes out in [−90, 90]
        ' degrees.
        Dim myKodoRad As Double = Math.Atan2(c, b / d)

        Dim chihei As strcChiheiZahyo
        chihei.hoiJi = (myHouiRad / Math.PI * 12)
        chihei.kodoDo = (myKodoRad / Math.PI * 180)

        Return chihei
    End Function

    Public Function getChiheiB(ByVal gDayJST As Date, ByVal idoKeido As strcIdoKeidoZahyo, ByVal sekkeiSekii As strcSekkeiSekiiZahyo) As strcChiheiZahyo
        Return getChihei(gDayJST, idoKeido.tokeiDo, idoKeido.hokuiDo, sekkeiSekii.sekkeiJi, sekkeiSekii.sekiiDo)
    End Function

    ''' <summary>
    ''' Copies whole-number values into the structure, so fractional angles cannot be passed here.
    ''' </summary>
    Public Function setChihei(ByVal houiJi As Integer, ByVal kodoDo As Integer) As strcChiheiZahyo
        setChihei.hoiJi = houiJi
        setChihei.kodoDo = kodoDo
    End Function

    '任意の時刻における太陽の視黄経の返還
    Public Function getTaiyoKoke2(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer, ByVal intHour As Integer, ByVal intMin As Integer, ByVal intSec As Integer) As Double
        Dim dblRad As Double = Math.PI / 180
        Dim dblDeltaT As Double = 57 '秒
        ' Centuries since 2451545.0. dt adds the time of day, shifted by −9 hours from JST and by
        ' a fixed 57 s, and converted to centuries.
        Dim t0 As Double = (julianDay2(intYear, intMonth, intDay) - 2451545.0) / 36525
        Dim dt As Double = ((((intSec + dblDeltaT) / 60 + intMin) / 60 + intHour - 9) / 24) / 36525
        Dim t As Double = t0 + dt
        ' The series is in degrees; dividing by 360 turns it into revolutions.
        Dim dblTaiyoKoshinki As Double = ((280.4659 + 36000.7695 * t + 1.9147 * Math.Cos(dblRad * (35999.05 * t + 267.52)) - 0.0048 * t * Math.Cos(dblRad * (35999.05 * t + 267.52)) + 0.02 * Math.Cos(dblRad * (71998.1 * t + 265.1)) + 0.002 * Math.Cos(dblRad * (32964.0 * t + 158.0)) + 0.0018 * Math.Cos(dblRad * (19.0 * t + 159.0)) + 0.0018 * Math.Cos(dblRad * (445267.0 * t + 208.0)) + 0.0015 * Math.Cos(dblRad * (45038.0 * t + 254.0)) + 0.0013 * Math.Cos(dblRad * (22519.0 * t + 352.0)) + 0.0007 * Math.Cos(dblRad * (65929.0 * t + 45.0)) + 0.0007 * Math.Cos(dblRad * (3035 * t + 110.0)) + 0.0007 * Math.Cos(dblRad * (9038.0 * t + 64.0)) + 0.0006 * Math.Cos(dblRad * (33718.0 * t + 316.0)) + 0.0005 * Math.Cos(dblRad * (155.0 * t + 118.0)) + 0.0005 * Math.Cos(dblRad * (2281.0 * t + 221.0)) + 0.0004 * Math.Cos(dblRad * (29930.0 * t + 48.0)) + 0.0004 * Math.Cos(dblRad * (31557.0 * t + 161.0))) / 360)
        ' Fix truncates toward zero, so subtracting it and then adding 1 gives a positive value,
        ' and a second Fix removes the carry. For −0.3: −0.3+1=0.7, giving 252°. For 2.3:
        ' 0.3+1=1.3−1=0.3, giving 108°.
        Dim myWork As Double = (dblTaiyoKoshinki - Fix(dblTaiyoKoshinki) + 1)
        Dim dblTaiyoKoke As Double = (myWork - Fix(myWork)) * 360

        Return dblTaiyoKoke
    End Function

    ''' <summary>
    ''' Narrows down the moment when the longexpanded step search in getTaiyoKoke2 reaches dblKoke:
    ''' first the month, then the day, hour and minute, each time taking the last step whose
    ''' longitude has not yet passed the target. The result is truncated to the minute.
    ''' </summary>
    Public Function getGdayJstFromKoke(ByVal intYear As Integer, ByVal dblKoke As Double) As Date
        'ただし、閏月を無視した処理である点に注意する
        Dim dblTmpKoke As Double

        Dim i As Integer = 1
        Dim j As Integer = 1
        Dim k As Integer = 0
        Dim l As Integer = 0
        Dim m As Integer = 0

        Dim bolFlg As Boolean = False

        'まず月について求める
        For i = 1 To 12
            dblTmpKoke = getTaiyoKoke2(intYear, i, 1, 0, 0, 0)
            ' Taken within 180° of dblKoke here and in the loops below, so the 360-to-0 wrap does
            ' not count as passing it.
            dblTmpKoke = dblKoke + (dblTmpKoke - dblKoke + 540) Mod 360 - 180

            ' The month is only accepted once a month start has fallen below the target, so a year
            ' starting already past dblKoke does not stop the loop at January.
            If (dblTmpKoke < dblKoke) Then bolFlg = True

            If ((bolFlg = True) And (dblTmpKoke > dblKoke)) Then
                Exit For
            End If
            ' j keeps the last month start before the first one that has passed the target.
            j = i
        Next

        'つづいて日について求める
        For i = 1 To 31
            ' The days are evaluated with julianDay2 arithmetic, so a day beyond the month's end
            ' is read as a day of the next month rather than raising an error.
            dblTmpKoke = getTaiyoKoke2(intYear, j, i, 0, 0, 0)
            dblTmpKoke = dblKoke + (dblTmpKoke - dblKoke + 540) Mod 360 - 180
            If (dblTmpKoke > dblKoke) Then
                Exit For
            End If
            k = i
        Next

        'つづいて時について求める
        For i = 0 To 23
            dblTmpKoke = getTaiyoKoke2(intYear, j, k, i, 0, 0)
            dblTmpKoke = dblKoke + (dblTmpKoke - dblKoke + 540) Mod 360 - 180
            If (dblTmpKoke > dblKoke) Then
                Exit For
            End If
            l = i
        Next

        'つづいて分について求める
        For i = 0 To 59
            dblTmpKoke = getTaiyoKoke2(intYear, j, k, l, i, 0)
            dblTmpKoke = dblKoke + (dblTmpKoke - dblKoke + 540) Mod 360 - 180
            If (dblTmpKoke > dblKoke) Then
                Exit For
            End If
            m = i
        Next

        ' Assembles a year/month/day hour:minute string for Date.Parse, so how it is read depends
        ' on the current culture's date settings.
        Return Date.Parse(intYear.ToString & "/" & j.ToString & "/" & k.ToString & " " & l.ToString & ":" & m.ToString)
    End Function

    ''' <summary>
    ''' A day count using a 30-day month plus a floor correction. Example, 2000-01-01: the month
    ''' becomes 13 and the year −1, giving −365+390+1−33.5−0.375+8−1 = −0.875; 2000-01-02 gives
    ''' 0.125.
    ''' </summary>
    Public Function getJ2000(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer) As Double
        Dim myYear As Double = intYear - 2000
        Dim myMonth As Double = intMonth
        Dim myDay As Double = intDay
        If (myMonth <= 2) Then
            myMonth = myMonth + 12
            myYear = myYear - 1
        End If
        Dim j2000 As Double = ((365.0 * myYear) + (30.0 * myMonth) + myDay - 33.5 - 0.375 + Math.Floor(((3.0 * (myMonth + 1)) / 5.0)) + Math.Floor((myYear / 4.0)))
        Return j2000
    End Function

    ''' <summary>
    ''' Brings an angle into [0,360): −30 becomes 330 and 370 becomes 10. A negative exact multiple
    ''' of 360 comes back as 360.
    ''' </summary>
    Public Function angle(ByVal ang As Double) As Double
        Dim angans As Object
        If (ang < 0.0) Then
            angans = (ang * -1.0)
            angans = (angans - (360 * Math.Floor((angans / 360.0))))
            angans = 360 - angans
        Else
            angans = Math.Floor((ang / 360.0))
            angans = (ang - (360.0 * angans))
        End If
        Return angans
    End Function

    ''' <summary>
    ''' A second sun-longitude series, independent of getTaiyoKoke2. The time is given in years, and
    ''' each sine argument is reduced with angle before use.
    ''' </summary>
    Public Function getTaiyoKoke(ByVal intYear As Integer, ByVal intMonth As Integer, ByVal intDay As Integer, ByVal intHour As Integer, ByVal intMin As Integer, ByVal intSec As Integer) As Double
        Dim radian As Double = Math.PI / 180.0
        Dim hms As Double = intHour * 60.0 * 60.0

        hms = hms + intMin * 60.0
        hms = hms + intSec
        hms = hms / 86400.0
        ' The same 58 s + 0.8 s/year correction as rikigakuJi, but with a 57 s base, expressed in
        ' days.
        Dim tdt As Double = (57 + (0.8 * (intYear - 1990))) / 86400.0
        ' Unlike getTaiyoKoke2, the hour is not shifted by 9 here; the only fixed offset is the
        ' −0.375 already contained in getJ2000.
        Dim ttd As Double = (getJ2000(intYear, intMonth, intDay) + hms + tdt) / 365.25
        Dim ttr As Double = 0.0003 * Math.Sin((radian * angle(329.7 + (44.43 * ttd))))
        ttr = ttr + (0.0003 * Math.Sin((radian * angle(352.5 + (1079.97 * ttd)))))
        ttr = ttr + (0.0004 * Math.Sin((radian * angle(21.1 + (720.02 * ttd)))))
        ttr = ttr + (0.0004 * Math.Sin((radian * angle(157.3 + (299.3 * ttd)))))
        ttr = ttr + (0.0004 * Math.Sin((radian * angle(234.9 + (315.56 * ttd)))))
        ttr = ttr + (0.0005 * Math.Sin((radian * angle(291.2 + (22.81 * ttd)))))
        ttr = ttr + (0.0005 * Math.Sin((radian * angle(207.4 + (1.5 * ttd)))))
        ttr = ttr + (0.0006 * Math.Sin((radian * angle(29.8 + (337.18 * ttd)))))
        ttr = ttr + (0.0007 * Math.Sin((radian * angle(206.8 + (30.35 * ttd)))))
        ttr = ttr + (0.0007 * Math.Sin((radian * angle(153.3 + (90.38 * ttd)))))
        ttr = ttr + (0.0008 * Math.Sin((radian * angle(132.5 + (659.29 * ttd)))))
        ttr = ttr + (0.0013 * Math.Sin((radian * angle(81.4 + (225.18 * ttd)))))
        ttr = ttr + (0.0015 * Math.Sin((radian * angle(343.2 + (450.37 * ttd)))))
        ttr = ttr + (0.0018 * Math.Sin((radian * angle(251.3 + (0.2 * ttd)))))
        ttr = ttr + (0.0018 * Math.Sin((radian * angle(297.8 + (4452.67 * ttd)))))
        ttr = ttr + (0.002 * Math.Sin((radian * angle(247.1 + (329.64 * ttd)))))
        ttr = ttr + (0.0048 * Math.Sin((radian * angle(234.95 + (19.341 * ttd)))))
        ttr = ttr + (0.02 * Math.Sin((radian * angle(355.05 + (719.981 * ttd)))))
        ttr = ttr + (((1.9146 - (0.00005 * ttd)) * Math.Sin((radian * angle(357.538 + (359.991 * ttd))))))
        ' The linear term is reduced with angle separately, and the final angle call wraps the
        ' full sum into [0,360).
        ttr = ttr + (angle((280.4603 + (360.00769 * ttd))))

        Return (angle(ttr))
    End Function

    ''' <summary>
    ''' Estimates a Julian day from a year and a longitude in closed form: a linear time estimate,
    ''' minus a periodic correction scaled by a rate term. There is no iteration.
    ''' </summary>
    Public Function getJdayFromKoke(ByVal intYear As Integer, ByVal dblKoke As Double) As Double
        dblKoke = dblKoke + 75
        ' dblKoke has already been shifted by 75. ttd is years from 1975, plus the longitude as a
        ' fraction of a year at about 0.00278 per degree.
        Dim ttd As Double = (intYear - 1975) * 0.999978626 + dblKoke * 0.0027777184 + 0.016566868
        Dim dltTt As Double = Math.Sin(((-0.7754 * ttd) + 4.21)) * 0.0003
        dltTt = dltTt + (Math.Sin(((18.849 * ttd) + 6.102)) * 0.0003)
        dltTt = dltTt - (Math.Sin(((12.5667 * ttd) + 3.457)) * 0.0004)
        dltTt = dltTt + (Math.Sin(((5.2238 * ttd) + 4.081)) * 0.0004)
        dltTt = dltTt + (Math.Sin(((5.5076 * ttd) + 4.622)) * 0.0004)
        dltTt = dltTt + (Math.Sin(((-0.3981 * ttd) + 1.73)) * 0.0005)
        dltTt = dltTt + (Math.Sin(((-0.0262 * ttd) + 0.176)) * 0.0005)
        dltTt = dltTt + (Math.Sin(((5.8849 * ttd) + 4.173)) * 0.0006)
        dltTt = dltTt + (Math.Sin(((-0.5297 * ttd) + 0.211)) * 0.0007)
        dltTt = dltTt + (Math.Sin(((1.5774 * ttd) + 0.934)) * 0.0007)
        dltTt = dltTt + (Math.Sin(((11.5068 * ttd) + 3.63)) * 0.0008)
        dltTt = dltTt + (Math.Sin(((3.9301 * ttd) + 3.684)) * 0.0013)
        dltTt = dltTt + (Math.Sin(((7.8604 * ttd) + 4.231)) * 0.0015)
        dltTt = dltTt + (Math.Sin(((-0.0035 * ttd) + 5.126)) * 0.0018)
        dltTt = dltTt + (Math.Sin(((-77.7138 * ttd) + 5.833)) * 0.0018)
        dltTt = dltTt + (Math.Sin(((5.7533 * ttd) + 4.974)) * 0.002)
        dltTt = dltTt - (Math.Sin((((-0.33756 * ttd) + 4.3396))) * 0.0048)
        dltTt = dltTt + (Math.Sin(((12.566 * ttd) + 6.1621)) * 0.02)
        dltTt = dltTt + ((Math.Sin(((6.28302 * ttd) + 6.22264)) * (1.9159 - (0.000048 * ttd))))
        Dim dltTv As Double = Math.Sin(((12.566 * ttd) + 1.44971)) * 0.000688
        dltTv = dltTv + ((Math.Sin(((6.28302 * ttd) + 1.51025)) * (0.032957 - (0.00000083 * ttd))))
        dltTv = dltTv + 0.985648
        ' dltTv is about 0.986 plus small periodic terms. Dividing dltTt by it scales the
        ' correction before it is subtracted from ttd×365.25 days, and the final constants move
        ' the result onto the Julian day scale.
        Dim value As Double = (((ttd * 365.25) - (dltTt / dltTv) + 42412.0008347) / 1.0000000317) + 2400000.0 + 0.375
        Return value
    End Function

    Public Function gregorianDayJST(ByVal dblJday As Double) As Date
        ' Adding 0.875 before taking the floor puts the day boundary where the 9-hour shift needs
        ' it. Example: JD 2451544.5 gives jdrVal 2451545 and jdrFr 0.375.
        dblJday = dblJday + 0.875
        Dim jdrVal As Double = Math.Floor(dblJday)
        Dim jdrFr As Double = dblJday - jdrVal
        ' alpha and alpha/4 form the Gregorian correction. In the example alpha=15,
        ' B=2451545+1+15−3+1524=2453082, C=6715, D=2452653 and E=14, giving day 429−428=1.
        Dim alpha As Double = Math.Floor(((jdrVal - 1867216.25) / 36524.25))
        Dim B As Double = (Math.Floor(((jdrVal + 1) + alpha)) - Math.Floor((alpha / 4))) + 1524.0
        Dim C As Double = Math.Floor(((B - 122.1) / 365.25))
        Dim D As Double = Math.Floor((365.25 * C))
        Dim E As Double = Math.Floor(((B - D) / 30.6001))
        Dim intDay As Integer = Math.Floor(((B - D) - Math.Floor((30.6001 * E))))
        Dim intMon As Integer
        Dim intYear As Integer

        ' E of 14 or 15 means January or February, which then belong to year C−4715. In the
        ' example the month is 1 and the year 6715−4715=2000, and with jdrFr 0.375 the hour is 9,
        ' so the result is 2000-01-01 09:00.
        If E < 13.5 Then
            intMon = E - 1
        Else
            intMon = E - 13
        End If
        If intMon > 2.5 Then
            intYear = C - 4716
        Else
            intYear = C - 4715
        End If

        Dim intHour As Integer

        ' The hour is truncated, and the minutes are then added with AddMinutes, so a rounded 60
        ' moves the time into the next hour.
        intHour = Math.Floor((jdrFr * 24))
        ' Minutes are rounded to the nearest value, not truncated; 60 carries into the hour.
        Dim intMin As Integer = Math.Floor((((jdrFr * 24) - intHour) * 60 + 0.5))
        Return Date.Parse(intYear.ToString & "/" & intMon.ToString & "/" & intDay.ToString & " " & intHour.ToString & ":0").AddMinutes(intMin)
    End Function

End Class
