Imports tongari

''' <summary>The tables the chart is drawn from, read by the program's own classes.</summary>
Public Class SkyTests

    Private Shared ReadOnly Sky As New TongariBoshi

    Private Shared Sub SetTokyo(ByVal t As TongariBoshi, ByVal d As Date)
        t.hokuiDo = 35.69
        t.tokeiDo = 139.69
        t.gDayJST = d
    End Sub

    <Fact>
    Public Sub CataloguesLoadWithTheirStars()
        Dim k = Sky.koses
        Assert.InRange(k.starsNum, 9096, 9110)
        ' Sirius, HR 2491.
        Assert.Equal(6.75, k(2491).sekkei.ji, 1)
        Assert.Equal(-16.7, k(2491).sekii.deg, 1)
        Assert.Equal("A", k(2491).spectrum)
        Assert.Equal(110, Sky.messiers.starsNum)
        Assert.Equal(93, Sky.seiza.seizaNum)
        ' Every constellation name has a brightest star in YALE45: Orion's is Rigel, HR 1713.
        Assert.Equal(1713, Sky.seiza.getMaxTokyuKoseNumByName("オリオン座"))
        Dim hip As New Koses(Sky.zahyo, Sky.sun, "hip_main")
        Assert.InRange(hip.starsNum, 8000, 121000)
        ' Sirius is HIP 32349, with B-V colour.
        Assert.Equal(-16.7, hip(32349).sekii.deg, 1)
        Assert.NotEqual(Color.Black, hip(32349).realcolor)
    End Sub

    <Fact>
    Public Sub OrionIsHighInTheSouthOnAFebruaryEveningInTokyo()
        SetTokyo(Sky, New Date(2024, 2, 1, 21, 0, 0))
        ' Betelgeuse (HR 2061) and Rigel (HR 1713): hoiJi ±12 is south.
        For Each hr In {2061, 1713}
            Dim c = Sky.seiza.koses.koseChihei(hr)
            Assert.InRange(c.kodoDo, 35, 75)
            Assert.InRange(Math.Abs(c.hoiJi), 10, 12)
        Next
        ' Scorpius' Antares (HR 6134) is below the horizon then.
        Assert.True(Sky.seiza.koses.koseChihei(6134).kodoDo < 0)
    End Sub

    ''' <summary>Unticking a constellation takes its lines and name off the chart; ticking it again puts them back.</summary>
    <Fact>
    Public Sub UntickedConstellationIsNotDrawn()
        Dim f = NewForm()
        Dim t = Tb(f)
        Dim differ = Function(a As Bitmap, b As Bitmap) Enumerable.Range(0, a.Height \ 2).Any(
            Function(y) Enumerable.Range(0, a.Width \ 2).Any(Function(x) a.GetPixel(2 * x, 2 * y) <> b.GetPixel(2 * x, 2 * y)))
        f.DateTimePicker1.Value = New Date(2024, 2, 1, 21, 0, 0)
        f.ButtonDraw.PerformClick()
        Dim shown = Render(t)
        Assert.Equal("オリオン座", f.CheckBoxSeiza17.Text)
        f.CheckBoxSeiza17.Checked = False
        f.ButtonDraw.PerformClick()
        Dim hidden = Render(t)
        Assert.True(differ(shown, hidden))
        f.CheckBoxSeiza17.Checked = True
        f.ButtonDraw.PerformClick()
        Dim again = Render(t)
        Assert.False(differ(shown, again))
        f.Close()
    End Sub

    <Fact>
    Public Sub YearCrossingMeteorShowerIsActiveInEarlyJanuary()
        Dim r As New Ryuseguns(Sky.zahyo, Sky.sun)
        Dim showers = CType(GetField(r, "myRyuseguns"), ARyusegun())
        Dim quadrantids = showers.First(Function(a) a IsNot Nothing AndAlso a.name = "しぶんぎ座")
        Dim perseids = showers.First(Function(a) a IsNot Nothing AndAlso a.name = "ペルセウス座")
        r.gDayJST = New Date(2025, 1, 3, 21, 0, 0)
        Assert.Equal(New Date(2024, 12, 28), quadrantids.startDay)
        Assert.Equal(New Date(2025, 1, 12), quadrantids.endDay)
        r.gDayJST = New Date(2030, 8, 12, 21, 0, 0)
        Assert.Equal(New Date(2030, 8, 24), perseids.endDay)
        Assert.Equal(New Date(2031, 1, 12), quadrantids.endDay)
    End Sub

    ''' <summary>Dates worked back from a solar longitude past the 360-to-0 wrap, and from a Julian day in an hour's last half minute.</summary>
    <Fact>
    Public Sub DatesFromSolarLongitudeAndJulianDay()
        Dim tm As New Tenmon
        ' The March equinox of 2024 was at 12:06 JST.
        Assert.InRange(tm.getGdayJstFromKoke(2024, 0), #3/20/2024 11:30:00 AM#, #3/20/2024 12:45:00 PM#)
        ' 2000-01-01 09:59:45 JST rounds to 10:00.
        Assert.Equal(#1/1/2000 10:00:00 AM#, tm.gregorianDayJST(2451544.5 + 59.75 / 1440))
    End Sub

    Private Shared Function Separation(ByVal ra1 As Double, ByVal dec1 As Double, ByVal ra2 As Double, ByVal dec2 As Double) As Double
        Dim r = Math.PI / 180
        Return Math.Acos(Math.Sin(dec1 * r) * Math.Sin(dec2 * r) + Math.Cos(dec1 * r) * Math.Cos(dec2 * r) * Math.Cos((ra1 - ra2) * 15 * r)) / r
    End Function

    <Fact>
    Public Sub SunMoonAndPlanetsAreWhereTheyWere()
        SetTokyo(Sky, New Date(2000, 1, 1, 21, 0, 0))
        Assert.Equal(18.75, Sky.sun.getSekkei.ji Mod 24, 1)
        Assert.Equal(-23.0, Sky.sun.getSekii.deg, 1)
        ' Full moon 2024-01-26 02:54 JST: opposite the Sun (the Moon's latitude keeps it ~5° off), age ~14.8 days.
        SetTokyo(Sky, New Date(2024, 1, 26, 2, 54, 0))
        Dim sep = Separation(Sky.sun.getSekkei.ji, Sky.sun.getSekii.deg, Sky.moon.getSekkei.ji, Sky.moon.getSekii.deg)
        Assert.InRange(sep, 174, 176)
        Assert.InRange(Sky.moon.getGetsurei, 14, 15.7)
        ' Jupiter at opposition 2023-11-03 (RA 2h33m, Dec +13.5) and Saturn 2023-08-27 (22h24m, -11.9), J2000.
        SetTokyo(Sky, New Date(2023, 11, 3, 12, 0, 0))
        Assert.InRange(Separation(Sky.jupiter.getSekkei.ji, Sky.jupiter.getSekii.deg, 2.55, 13.54), 0, 0.2)
        SetTokyo(Sky, New Date(2023, 8, 27, 12, 0, 0))
        Assert.InRange(Separation(Sky.saturn.getSekkei.ji, Sky.saturn.getSekii.deg, 22.405, -11.88), 0, 0.2)
    End Sub

End Class
