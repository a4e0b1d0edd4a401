' Computes the Moon's sekii and sekkei for gDayJst from two coefficient tables read from
' resources, and draws its phase, tilt and spots, plus an optional age label, on a Graphics
' surface. The constructor must run first, because it parses the tables that getSekii and
' getSekkei sum. draw stores the two sums in the inherited fields and places the disk through the
' Zahyo projection. It then tilts the disk with getKatamuki and hands the shape to drawMichikake.
' drawGetsure writes the age text through DrawSeiyaText, and the Sun's altitude decides whether
' day colours apply.
Option Explicit On

Public Class Moon
    Inherits ATaiyokeTentai

    Dim myZahyo As Zahyo
    Dim mySun As Sun
    ''' <summary>
    ''' Rows n, a, t, b, c are held at indexes 1 to 201 of both tables; index 0 is not a data row,
    ''' and its n holds the number of rows loaded, which the summing loops use as their upper bound.
    ''' </summary>
    Dim pSsk(201) As AtaiyokeTentai.stcSsiSsk
    Dim pSsi(201) As AtaiyokeTentai.stcSsiSsk
    Dim intGetsurei As Single

    Dim clrFontColor As Color
    Dim intFontSize As Integer
    Dim strFontName As String

    Dim clrKageColor As Color = Color.Black

    Dim bolFillKage As Boolean = False
    Dim bolKage As Boolean = True
    Dim bolGetsureShow As Boolean = True

    Dim clrDayColor As Color
    Dim clrBorderColor As Color
    Dim clrBackColor As Color
    Dim bolDayColorShow As Boolean = True

    Dim s As DrawSeiyaText

    ''' <summary>
    ''' One spot on the lit disk: th is its angle in degrees, r its distance from the centre and r2
    ''' its diameter, both as fractions of the radius, and x, y its computed screen centre.
    ''' </summary>
    Structure usagi
        Dim x As Single
        Dim y As Single
        Dim r2 As Single
        Dim th As Integer
        Dim r As Single

    End Structure

    Sub New(ByVal zahyo As Zahyo, ByVal sun As Sun)
        Dim i As Integer
        Dim myArray() As String
        Dim myArray2() As String

        myZahyo = zahyo
        mySun = sun
        '天球表示クラス
        s = New DrawSeiyaText(Me.myZahyo)
        Me.width = 10
        fill = True

        intGetsurei = 3

        '星位置微小変動式
        myArray = My.Resources.MOONSSI.Split(ControlChars.CrLf)
        ' Element 0 of the split resource is skipped, so data starts at index 1; more than 201
        ' rows after it would overrun the 202-entry arrays.
        For i = 1 To myArray.GetUpperBound(0)
            myArray2 = myArray(i).Split(",")
            pSsi(i).n = Val(myArray2(0))
            pSsi(i).a = Val(myArray2(1))
            pSsi(i).t = Val(myArray2(2))
            pSsi(i).b = Val(myArray2(3))
            pSsi(i).c = Val(myArray2(4))
        Next
        ' Slot 0 carries the row count that getSekii reads as its loop bound; pSsk(0) does the
        ' same for getSekkei.
        pSsi(0).n = myArray.GetUpperBound(0)

        '星位置微小変動式
        myArray = My.Resources.MOONSSK.Split(ControlChars.CrLf)
        For i = 1 To myArray.GetUpperBound(0)
            myArray2 = myArray(i).Split(",")
            pSsk(i).n = Val(myArray2(0))
            pSsk(i).a = Val(myArray2(1))
            pSsk(i).t = Val(myArray2(2))
            pSsk(i).b = Val(myArray2(3))
            pSsk(i).c = Val(myArray2(4))
        Next
        pSsk(0).n = myArray.GetUpperBound(0)


        clrFontColor = Color.Yellow
        intFontSize = 8
        strFontName = "ＭＳ ゴシック"
    End Sub

    Public Property dayColorShow() As Boolean
        Set(ByVal Value As Boolean)
            bolDayColorShow = Value
        End Set
        Get
            dayColorShow = bolDayColorShow
        End Get
    End Property

    Public Property getsureShow() As Boolean
        Set(ByVal Value As Boolean)
            bolGetsureShow = Value
        End Set
        Get
            getsureShow = bolGetsureShow
        End Get
    End Property

    Public Property kage() As Boolean
        Set(ByVal Value As Boolean)
            bolKage = Value
        End Set
        Get
            kage = bolKage
        End Get
    End Property

    Public Property fillKage() As Boolean
        Set(ByVal Value As Boolean)
            bolFillKage = Value
        End Set
        Get
            fillKage = bolFillKage
        End Get
    End Property

    Public Property dayColor() As Color
        Set(ByVal Value As Color)
            clrDayColor = Value
        End Set
        Get
            dayColor = clrDayColor
        End Get
    End Property


    Public Property kageColor() As Color
        Set(ByVal Value As Color)
            clrKageColor = Value
        End Set
        Get
            kageColor = clrKageColor
        End Get
    End Property


    Public Property borderColor() As Color
        Set(ByVal Value As Color)
            clrBorderColor = Value
        End Set
        Get
            borderColor = clrBorderColor
        End Get
    End Property


    Public Property backColor() As Color
        Set(ByVal Value As Color)
            clrBackColor = Value
        End Set
        Get
            backColor = clrBackColor
        End Get
    End Property


    Public Property fontSize() As Integer
        Set(ByVal Value As Integer)
            intFontSize = Value
        End Set
        Get
            fontSize = intFontSize
        End Get
    End Property

    Public Property fontName() As String
        Set(ByVal Value As String)
            strFontName = Value
        End Set
        Get
            fontName = strFontName
        End Get
    End Property

    Public Property fontColor() As Color
        Set(ByVal Value As Color)
            clrFontColor = Value
        End Set
        Get
            fontColor = clrFontColor
        End Get
    End Property

    '七政算計算機能

    Public ReadOnly Property getSekii() As Kaku
        Get

            Dim sum As Double
            Dim T_data As Double
            Dim a, b, c As Double
            Dim i, j As Integer

            ' Sums every loaded row from the last index down to 1 and returns the total as degrees
            ' of a new Kaku; with no rows loaded the loop does not run and the result is 0.
            getSekii = New Kaku
            ' Each row adds a * cos(b * T_data + c) in degrees, and rows with t = 1 are also
            ' multiplied by T_data. With a = 2, b = 0, c = 60 the row adds 2 * cos(60°) = 1.
            j = pSsi(0).n
            T_data = t.T(gDayJst)

            For i = j To 1 Step -1
                a = pSsi(i).a
                b = pSsi(i).b
                c = pSsi(i).c
                If pSsi(i).t = 1 Then
                    sum = sum + a * T_data * Math.Cos((b * T_data + c) / 180 * Math.PI)
                Else
                    sum = sum + a * Math.Cos((b * T_data + c) / 180 * Math.PI)
                End If
            Next

            getSekii.deg = sum
        End Get
    End Property

    Public ReadOnly Property getSekkei() As Kaku
        Get

            Dim sum As Double
            Dim T_data As Double
            Dim a, b, c As Double
            Dim i, j As Integer

            ' Same series as getSekii but over the pSsk table, and the total is stored through
            ' Kaku.ji rather than deg.
            getSekkei = New Kaku
            j = pSsk(0).n
            T_data = t.T(gDayJst)

            For i = j To 1 Step -1
                a = pSsk(i).a
                b = pSsk(i).b
                c = pSsk(i).c
                If pSsk(i).t = 1 Then
                    sum = sum + a * T_data * Math.Cos((b * T_data + c) / 180 * Math.PI)
                Else
                    sum = sum + a * Math.Cos((b * T_data + c) / 180 * Math.PI)
                End If
            Next
            getSekkei.ji = sum
        End Get
    End Property

    Public ReadOnly Property getGetsurei() As Single
        Get
            ' Recomputed on every read, so drawGetsure evaluates it more than once per label.
            getGetsurei = CSng(t.getMoonAge(gDayJst))
        End Get
    End Property

    ''' <summary>
    ''' Estimates the tilt of the Moon's path from the current horizontal position and the one an
    ''' hour later: altitude change in degrees divided by the azimuth change, which is in hour units
    ''' and so is multiplied by 15. A rise of 10° over 1 hour of azimuth gives a = 10 / 1 / 15 ≈
    ''' 0.667 and Atan(-0.667) ≈ -0.588 rad, which draw adds to its angle.
    ''' </summary>
    Public Function getKatamuki() As Double
        Dim m As Tenmon.strcChiheiZahyo
        Dim m2 As Tenmon.strcChiheiZahyo
        Dim a As Double
        m = chihei
        m2 = getChiheiOnGdayJst(gDayJst.AddHours(1))
        a = (m2.kodoDo - m.kodoDo) / (m2.hoiJi - m.hoiJi) / 15

        getKatamuki = Math.Atan(-a)

    End Function

    Public Overloads Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim x As Integer
        Dim y As Integer
        Dim r As Integer
        Dim th As Double
        Dim mf As Double
        Dim getsurei As Double

        If show = False Then Exit Sub

        ' Radius in pixels: with the width of 10 set in the constructor and zoom 2, r = 10.
        r = CInt(width / 2 * zoom)
        getsurei = t.getMoonAge(gDayJst)

        ' Writes the freshly summed values into the inherited sekii and sekkei before chihei is
        ' read below.
        sekii = Me.getSekii
        sekkei = Me.getSekkei

        '地平面座標を画面座標に変換
        x = CInt(myZahyo.toTongariZahyo1(Me.chihei).x * zoom)
        y = CInt(myZahyo.toTongariZahyo1(Me.chihei).y * zoom)

        ''用紙の座標系では回転に注意する必要がある
        th = Math.PI / 2 - Me.chihei.hoiJi / 12.0 * Math.PI * (360 - myZahyo.noriDo) / 360

        ' th, computed just above, turns with the azimuth: hoiJi 6 with noriDo 0 gives π/2 − π/2 =
        ' 0, and hoiJi 0 gives π/2. mf then adds the path tilt.
        mf = Me.getKatamuki()

        ' Below the horizon draw returns without painting anything.
        If chihei.kodoDo > 0 Then
            Call drawMichikake(g, x, y, r, CSng(getsurei), th + mf)

        End If

    End Sub
    ''' <summary>
    ''' Builds two 360-point polygons around (x, y). p is the lit part, bounded by a half circle of
    ''' radius r and a half ellipse whose semi-axis follows the age; p2 is the dark remainder. Each
    ''' local point is rotated by -th and mirrored horizontally about the centre, and the spots are
    ''' then painted inside p through a clip.
    ''' </summary>
    Private Sub drawMichikake(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal r As Integer, ByVal getsurei As Single, ByVal th As Double)

        Dim b As Integer
        Dim br2 As Single
        Dim thole As Double
        Dim kx As Single
        Dim ky As Single
        Dim kx2 As Single
        Dim ky2 As Single
        Dim xx As Double
        Dim yy As Double
        Dim xx2 As Double
        Dim yy2 As Double
        Dim x3, y3, x4, y4 As Double
        Dim x5, y5, x6, y6 As Double
        Dim p(359) As PointF
        Dim p2(359) As PointF
        Dim gpath As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath

        Dim pn As Pen
        Dim pk As Pen = New Pen(Me.color)
        Dim pkd As Pen = New Pen(clrDayColor)
        Dim pkk2 As Pen = New Pen(clrKageColor)
        Dim pb As Pen = New Pen(Color.Black)
        Dim pw As Pen = New Pen(Color.White)

        Dim bn As Brush
        Dim bn2 As Brush
        Dim bk As Brush = New SolidBrush(Me.color)
        Dim bkk2 As Brush = New SolidBrush(clrKageColor)
        Dim bkd As Brush = New SolidBrush(clrDayColor)
        Dim bw As Brush = New SolidBrush(Color.White)
        Dim bk2 As Brush = New SolidBrush(Color.FromArgb(CInt(Me.color.R * 0.8), CInt(Me.color.G * 0.8), CInt(Me.color.B * 0.8)))
        Dim bkd2 As Brush = New SolidBrush(Color.FromArgb(CInt(Me.clrDayColor.R * 0.8), CInt(Me.clrDayColor.G * 0.8), CInt(Me.clrDayColor.B * 0.8)))

        Dim n As Integer
        Dim lo As Integer
        Dim uo(19) As usagi

        n = 19

        uo(0).th = 0
        uo(0).r = 0.65
        uo(0).r2 = 0.2
        uo(1).th = 30
        uo(1).r = 0.7
        uo(1).r2 = 0.35
        uo(2).th = 50
        uo(2).r = 0.8
        uo(2).r2 = 0.35
        uo(3).th = 70
        uo(3).r = 0.9
        uo(3).r2 = 0.35


        uo(4).th = 5
        uo(4).r = 0.4
        uo(4).r2 = 0.4
        uo(5).th = 35
        uo(5).r = 0.45
        uo(5).r2 = 0.3
        uo(6).th = 60
        uo(6).r = 0.55
        uo(6).r2 = 0.4
        uo(7).th = 95
        uo(7).r = 0.6
        uo(7).r2 = 0.7
        uo(8).th = 60
        uo(8).r = 0.3
        uo(8).r2 = 0.4
        uo(9).th = 145
        uo(9).r = 0.15
        uo(9).r2 = 0.3

        uo(10).th = 155
        uo(10).r = 0.5
        uo(10).r2 = 0.4
        uo(11).th = 155
        uo(11).r = 0.45
        uo(11).r2 = 0.4

        uo(12).th = 195
        uo(12).r = 0.5
        uo(12).r2 = 0.45
        uo(13).th = 190
        uo(13).r = 0.45
        uo(13).r2 = 0.45

        uo(14).th = 215
        uo(14).r = 0.7
        uo(14).r2 = 0.25
        uo(15).th = 225
        uo(15).r = 0.75
        uo(15).r2 = 0.3

        uo(16).th = 235
        uo(16).r = 0.85
        uo(16).r2 = 0.15

        uo(17).th = 230
        uo(17).r = 0.45
        uo(17).r2 = 0.2
        uo(18).th = 250
        uo(18).r = 0.55
        uo(18).r2 = 0.2
        uo(19).th = 195
        uo(19).r = 0.87
        uo(19).r2 = 0.2


        ' Spot angles are offset by th + π so the pattern turns with the disk.
        For lo = 0 To n
            uo(lo).x = CSng(x + r * uo(lo).r * Math.Cos(th + Math.PI + Math.PI / 180.0 * uo(lo).th))
            uo(lo).y = CSng(y + r * uo(lo).r * Math.Sin(th + Math.PI + Math.PI / 180.0 * uo(lo).th))
        Next lo

        For b = 0 To 179
            thole = b * Math.PI / 180.0
            ' Age picks the terminator. Below 14.5, yy2 = r(7 − age)/7: age 0 gives r, which
            ' collapses p so nothing is lit; age 7 gives 0, a half disk; age 14 gives −r, a full
            ' disk. From 14.5 to 15.5 the disk is full. Above 15.5 the lit limb moves to the other
            ' side and xx2 = r(22 − age)/7: age 22 gives a half disk, and age 29 gives −r, which
            ' collapses p again.
            If getsurei < 14.5 Then
                xx2 = r
                yy2 = r * (7 - getsurei) / 7
                x4 = -xx2
                y4 = yy2
            ElseIf 14.5 <= getsurei And getsurei <= 15.5 Then
                xx2 = r
                yy2 = -r
                x4 = -xx2
                y4 = yy2

            ElseIf 15.5 < getsurei Then
                yy2 = -r
                xx2 = r * (22 - getsurei) / 7
                y4 = -yy2
                x4 = xx2

            End If

            ' The first half of each polygon walks b from 0 to 179°, and the mirrored index 359 −
            ' b fills the second half in reverse, which closes the outline.
            xx = r * Math.Cos(thole)
            yy = yy2 * Math.Sin(thole)
            x3 = r * Math.Cos(thole)
            y3 = xx2 * Math.Sin(thole)

            kx = CSng(x - (Math.Cos(-th) * xx - Math.Sin(-th) * yy))
            ky = CSng(y + Math.Sin(-th) * xx + Math.Cos(-th) * yy)

            kx2 = CSng(x - (Math.Cos(-th) * x3 - Math.Sin(-th) * y3))
            ky2 = CSng(y + Math.Sin(-th) * x3 + Math.Cos(-th) * y3)

            p(b).X = kx
            p(b).Y = ky

            p(359 - b).X = kx2
            p(359 - b).Y = ky2

            'sita
            x5 = xx
            ' p2 uses the same angles with the other pair of curves (y4 and x4), so it covers the
            ' unlit area; at full moon both become −r and p2 collapses.
            y5 = y4 * Math.Sin(thole)
            x6 = x3
            y6 = x4 * Math.Sin(thole)

            kx = CSng(x - (Math.Cos(-th) * x5 - Math.Sin(-th) * y5))
            ky = CSng(y + Math.Sin(-th) * x5 + Math.Cos(-th) * y5)

            kx2 = CSng(x - (Math.Cos(-th) * x6 - Math.Sin(-th) * y6))
            ky2 = CSng(y + Math.Sin(-th) * x6 + Math.Cos(-th) * y6)

            p2(b).X = kx
            p2(b).Y = ky

            p2(359 - b).X = kx2
            p2(359 - b).Y = ky2

        Next

        ' Day colours replace the Moon's own colour only while the Sun is above the horizon and
        ' dayColorShow is on. bn2 is the matching 80 % shade used for the spots, so a red channel
        ' of 200 becomes 160.
        If (mySun.kodo > 0) And bolDayColorShow Then
            pn = pkd
            bn = bkd
            bn2 = bkd2
        Else
            pn = pk
            bn = bk
            bn2 = bk2
        End If

        ' The shadow fill and outline go first, so the lit polygon and the spots are painted over
        ' them.
        If fillKage Then g.FillPolygon(bkk2, p2)

        If kage Then g.DrawPolygon(pn, p2)
        If fill Then

            gpath.AddPolygon(p)
            ' Clipping to p keeps spots near the terminator off the dark side; ResetClip
            ' afterwards restores the full surface for later drawing.
            g.SetClip(gpath)
            g.FillPolygon(bn, p)

            For lo = 0 To n
                ' Spot diameter scales with the radius: r = 10 and r2 = 0.4 give a 4-pixel circle
                ' centred on the spot.
                br2 = CSng(r * uo(lo).r2)
                g.FillEllipse(bn2, uo(lo).x - br2 / 2, uo(lo).y - br2 / 2, br2, br2)
            Next

            g.ResetClip()

            ' When the Moon's colour equals backColor, black outlines of both polygons keep the
            ' disk visible.
            If color = backColor Then
                g.DrawPolygon(pb, p2)
                g.DrawPolygon(pb, p)
            End If
        Else
            g.DrawPolygon(pn, p)

        End If
        gpath.Dispose()
        pk.Dispose()
        pkd.Dispose()
        pkk2.Dispose()
        pb.Dispose()
        pw.Dispose()
        bk.Dispose()
        bkk2.Dispose()
        bkd.Dispose()
        bw.Dispose()
        bk2.Dispose()
        bkd2.Dispose()

    End Sub

    Public Overloads Sub drawGetsure(ByVal g As Graphics, ByVal zoom As Double)
        '情報データの描画

        Dim getsureiStr As String
        Dim idoStr As String
        Dim yokoHankei As Integer

        If getsureShow = False Then Exit Sub

        ' Whole values print without a decimal after rounding, so .0 is appended: 12.04 gives
        ' 月齢12.0, while 12.34 gives 月齢12.3.
        If Math.Round(getGetsurei, 1) = Math.Round(getGetsurei, 0) Then
            getsureiStr = "月齢" & Math.Round(getGetsurei, 1).ToString & ".0"
        Else
            getsureiStr = "月齢" & Math.Round(getGetsurei, 1).ToString
        End If

        idoStr = "B"
        ' The text goes below the Moon (code B), offset by half the width (5 by default before
        ' zoom), and only while the Moon is above the horizon.
        yokoHankei = (width / 2)

        If chihei.kodoDo > 0 Then Call s.drawText(getsureiStr, clrFontColor, intFontSize, strFontName, idoStr, yokoHankei, chihei, g, zoom)

    End Sub

    '複製(コピー)オブジェクトの発生
    Public Function Clone() As Moon
        ' MemberwiseClone copies fields shallowly, so the clone shares the coefficient arrays and
        ' the Zahyo, Sun and DrawSeiyaText instances with the original.
        Clone = CType(MemberwiseClone(), Moon)
    End Function

End Class
