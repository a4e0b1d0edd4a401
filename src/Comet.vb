''' <summary>
''' Models a comet from its orbital elements and draws it on the sky chart as a head with a fanned
''' tail. draw turns the elements into orbit-plane coordinates with getKeplersPos and builds
''' rotation vectors with getPQ. getSekkeiSekii rotates those coordinates, offsets them by getSunPos
''' and converts them to an angle pair. For the tail end, getTailPos pushes a point outward by
''' tailL, and that point goes through the same path. The elements are set through the properties
''' and setJDT before drawing; the obliquity dblEps2000 is fixed from gDayJst when the object is
''' constructed.
''' </summary>
Public Class Comet
    Inherits ATaiyokeTentai

    ''' <summary>
    ''' Cartesian position: getKeplersPos fills x and y in the orbit plane and leaves z at 0, while
    ''' getSunPos fills all three.
    ''' </summary>
    Public Structure EC
        Public x As Double
        Public y As Double
        Public z As Double
    End Structure

    ''' <summary>
    ''' Orbital elements. peri, node and incl are degrees, since getPQ scales them by dblDeg2rad. q
    ''' is the perihelion distance, e selects the ellipse, parabola or hyperbola branch, and t is
    ''' the Julian day of perihelion passage written by setJDT.
    ''' </summary>
    Public Structure Keplerian
        Public name As String
        Public peri As Double
        Public node As Double
        Public incl As Double
        Public e As Double
        Public q As Double
        Public t As Double
    End Structure

    ''' <summary>
    ''' P and Q are where the orbit-plane x axis (toward perihelion) and y axis land in the output
    ''' frame; getSekkeiSekii uses them as the two columns of a 3×2 rotation.
    ''' </summary>
    Public Structure PQ
        Public Px As Double
        Public Py As Double
        Public Pz As Double
        Public Qx As Double
        Public Qy As Double
        Public Qz As Double
    End Structure

    Dim Tm As New Tenmon

    Private myZahyo As Zahyo
    Dim mySun As Sun
    Dim mySDT As DrawSeiyaText

    ''' <summary>
    ''' Backs the element properties; draw reads it on every call, so property changes appear on the
    ''' next redraw.
    ''' </summary>
    Private strcKepl As Keplerian
    ''' <summary>
    ''' Rebuilt from strcKepl at the start of each draw, so it never has to be kept in step with the
    ''' properties.
    ''' </summary>
    Private strcPQ As PQ

    ''' <summary>
    ''' Calendar parts of the last setJDT call, kept only for the TTyear, TTmonth and TTday readers.
    ''' </summary>
    Private intTTyear As Integer
    Private intTTmonth As Integer
    Private dblTTday As Double

    Dim intNameFontSize As Integer
    Dim strNameFontName As String
    Dim clrNameFontColor As Color
    Dim bolNameShow As Boolean

    ''' <summary>
    ''' Convergence tolerance shared by the hyperbolic and elliptic iterations in getKeplersPos.
    ''' </summary>
    Dim dblPrec As Double
    ''' <summary>
    ''' Turns elapsed days into mean anomaly as dblK / a^1.5 per day in getKeplersPos, with a in the
    ''' units of q.
    ''' </summary>
    Dim dblK As Double
    ''' <summary>
    ''' Obliquity in degrees, used by getPQ and getSunPos for the rotation about the x axis.
    ''' </summary>
    Dim dblEps2000 As Double

    Dim dblDeg2rad As Double
    Dim dblRad2deg As Double

    ''' <summary>
    ''' Distance added to the comet's distance from the origin in getTailPos, in the same units as
    ''' q.
    ''' </summary>
    Dim dblL As Double

    ''' <summary>
    ''' Sets display defaults and computes dblEps2000 from gDayJst as it is now; a later change of
    ''' gDayJst does not recompute it.
    ''' </summary>
    Public Sub New(zahyo As Zahyo, sun As Sun)
        myZahyo = zahyo
        mySun = sun
        mySDT = New DrawSeiyaText(myZahyo)

        dblL = 0.2


        width = 4
        fill = False
        show = True


        bolNameShow = True
        color = Color.White
        intNameFontSize = 12
        strNameFontName = "ＭＳ ゴシック"
        clrNameFontColor = Color.White

        dblDeg2rad = Math.PI / 180.0#

        Dim myGdayJST As Date = gDayJst

        Dim te As Double
        ' Japan time less 9 hours; only the hour is used. te is Julian centuries from JD
        ' 2451545.
        te = (julianDayTime(myGdayJST.Year, myGdayJST.Month, myGdayJST.Day + ((myGdayJST.Hour - 9) / 24)) - 2451545) / 36525 'jde2000からの何センチ目か

        dblK = 0.01720209895

        dblPrec = 0.0000000001

        ' The polynomial is in arcseconds and is divided by 3600 to give degrees; at te = 0 it
        ' gives 84381.406 / 3600 ≈ 23.4393°.
        dblEps2000 = (84381.406 - 46.836769 * te - 0.00059 * te ^ 2 + 0.001813 * te ^ 3) / 60 / 60 '黄道傾斜角
    End Sub

    Public Property name() As String
        Get
            Return strcKepl.name
        End Get
        Set(value As String)
            strcKepl.name = value
        End Set
    End Property

    Public Property e() As Double
        Get
            Return strcKepl.e
        End Get
        Set(value As Double)
            strcKepl.e = value
        End Set
    End Property

    Public Property q() As Double
        Get
            Return strcKepl.q
        End Get
        Set(value As Double)
            strcKepl.q = value
        End Set
    End Property

    Public Property peri() As Double
        Get
            Return strcKepl.peri
        End Get
        Set(value As Double)
            strcKepl.peri = value
        End Set
    End Property

    Public Property node() As Double
        Get
            Return strcKepl.node
        End Get
        Set(value As Double)
            strcKepl.node = value
        End Set
    End Property

    Public Property incl() As Double
        Get
            Return strcKepl.incl
        End Get
        Set(value As Double)
            strcKepl.incl = value
        End Set
    End Property

    Public Property tailL() As Double
        Get
            Return dblL
        End Get
        Set(value As Double)
            dblL = value
        End Set
    End Property

    ''' <summary>
    ''' Julian day of perihelion passage, written only through setJDT.
    ''' </summary>
    Public ReadOnly Property JDT() As Double
        Get
            Return strcKepl.t
        End Get
    End Property

    Public ReadOnly Property TTyear() As Integer
        Get
            Return intTTyear
        End Get
    End Property

    Public ReadOnly Property TTmonth() As Integer
        Get
            Return intTTmonth
        End Get
    End Property

    Public ReadOnly Property TTday() As Double
        Get
            Return dblTTday
        End Get
    End Property

    Public Property nameShow() As Boolean
        Get
            Return bolNameShow
        End Get
        Set(value As Boolean)
            bolNameShow = value
        End Set
    End Property

    Public Property nameFontSize() As Integer
        Get
            Return intNameFontSize
        End Get
        Set(value As Integer)
            intNameFontSize = value
        End Set
    End Property

    Public Property nameFontName() As String
        Get
            Return strNameFontName
        End Get
        Set(value As String)
            strNameFontName = value
        End Set
    End Property

    Public Property nameFontColor() As Color
        Get
            Return clrNameFontColor
        End Get
        Set(value As Color)
            clrNameFontColor = value
        End Set
    End Property

    ''' <summary>
    ''' Converts a calendar date with a fractional day dd to a Julian day. January and February
    ''' count as months 13 and 14 of the previous year, and B applies the Gregorian correction.
    ''' Example for 2000-01-01.5: year 1999, month 13, A = 19, B = -13, so 730134 + 428 + 1.5 +
    ''' 1720994.5 - 13 = 2451545.0.
    ''' </summary>
    Public Function julianDayTime(ByVal yyyy As Integer, ByVal mm As Integer, ByVal dd As Double)
        Dim intYear As Integer
        Dim intMonth As Integer

        If mm > 2 Then
            intYear = yyyy
            intMonth = mm
        Else
            intYear = yyyy - 1
            intMonth = mm + 12
        End If

        Dim A As Integer = Int(intYear / 100)
        Dim B As Integer = 2 - A + Int(A / 4)

        ' dd enters linearly, so a day fraction pushed below the day number by the -9 hour shift
        ' still works; 03:00 on day 5 passes dd = 5 - 0.25 = 4.75.
        Dim jdt As Double = Int(365.25 * intYear) + Int(30.6001 * (intMonth + 1)) + dd + 1720994.5 + B

        Return jdt
    End Function

    ''' <summary>
    ''' Stores the perihelion passage as a Julian day and keeps the calendar parts; setJDT(2000, 1,
    ''' 1.5) stores 2451545.0.
    ''' </summary>
    Public Sub setJDT(ByVal tyear As Integer, ByVal tmonth As Integer, ByVal tday As Double)
        strcKepl.t = julianDayTime(tyear, tmonth, tday)

        intTTyear = tyear
        intTTmonth = tmonth
        dblTTday = tday

    End Sub

    ''' <summary>
    ''' Solves for the comet's position in its orbit plane at the chart moment, with the focus at
    ''' the origin, x toward perihelion, y positive after perihelion and z = 0. The branch is chosen
    ''' by e.
    ''' </summary>
    Private Function getKeplersPos(ByVal myGdayJst As Date, ByVal myKepl As Keplerian) As EC
        '軌道要素→座標
        '戻り値：x,y座標
        Dim ret As EC

        Dim dblE As Double

        Dim dblMW As Double
        Dim dblW As Double
        Dim dblTana2 As Double

        Dim i As Long = 0
        Dim dblC As Double
        Dim dblA As Double
        Dim dblF As Double
        Dim dblF1 As Double

        '-----
        Dim jdt As Double = julianDayTime(myGdayJst.Year, myGdayJst.Month, myGdayJst.Day + ((myGdayJst.Hour - 9) / 24))
        '-----
        If myKepl.e > 1 Then
            '双曲線軌道
            dblMW = myKepl.q / (myKepl.e - 1)
            ' Hyperbolic branch: dblMW is a = q / (e - 1), and this is the mean anomaly M = k (jdt
            ' - t) / a^1.5, which is negative before perihelion.
            dblTana2 = dblK / dblMW / Math.Sqrt(dblMW) * (jdt - myKepl.t)
            ' Starting guess H = M / e for the hyperbolic anomaly.
            dblE = dblTana2 / myKepl.e

            Do    'ニュートン法により近似
                ' Newton step for e·sinh H - H = M. The loop stops once a step is no larger than
                ' dblPrec, or after 10,000,000 passes.
                dblC = (dblTana2 - myKepl.e * Math.Sinh(dblE) + dblE) / (myKepl.e * Math.Cosh(dblE) - 1)
                dblE = dblE + dblC
                i = i + 1
            Loop Until Not (i <= 10000000 AndAlso Math.Abs(dblC) > dblPrec)

            '距離　x,y
            ret.x = dblMW * (myKepl.e - Math.Cosh(dblE))
            ' Together with x above: at H = 0 this gives x = a(e - 1) = q and y = 0, the
            ' perihelion point.
            ret.y = dblMW * Math.Sqrt(myKepl.e * myKepl.e - 1) * Math.Sinh(dblE)

        ElseIf myKepl.e = 1 Then
            '放物線軌道
            dblW = (dblK / myKepl.q / Math.Sqrt(2 * myKepl.q)) * (jdt - myKepl.t)
            ' Parabolic branch: dblW is the scaled time from perihelion. The sign is dropped here
            ' and restored below, so the arctangent chain only sees W ≥ 0. At W = 0 the division
            ' gives +∞, so F = π/2 and F1 = π/4; tan(2·F1) is then huge, and dblTana2 comes out
            ' near 0, placing the comet at (q, 0).
            dblF = Math.Atan(2 / 3 / Math.Abs(dblW))
            dblF1 = Math.Atan(Math.Tan(dblF / 2) ^ (1 / 3))
            ' dblTana2 is tan(v/2) for true anomaly v; the position x = q(1 - s²), y = 2qs is
            ' built from it below.
            dblTana2 = 2 / Math.Tan(2 * dblF1)

            ' Before perihelion W is negative, which puts the comet on the negative-y side.
            If dblW < 0 Then
                dblTana2 = -dblTana2
            End If

            '距離　x,y
            ret.x = myKepl.q * (1 - dblTana2 ^ 2)
            ret.y = 2 * myKepl.q * dblTana2

        ElseIf myKepl.e < 1 Then
            '楕円軌道
            dblMW = myKepl.q / (1 - myKepl.e)
            ' Elliptic branch: dblMW is a = q / (1 - e) and dblW is the mean anomaly M.
            dblW = dblK / dblMW / Math.Sqrt(dblMW) * (jdt - myKepl.t)
            dblA = dblW
            ' Each pass sets the offset dblA = e·sin(previous offset + M), the value of E - M. It
            ' stops when two successive offsets differ by at most dblPrec, or after 10,000,000
            ' passes. For e = 0 the offset stays 0.
            Do
                dblE = dblA
                dblA = myKepl.e * Math.Sin(dblE + dblW)    'ニュートン法 リターンまで
                i = i + 1
            Loop Until Not (i <= 10000000 AndAlso Math.Abs(dblE - dblA) > dblPrec)

            ' Eccentric anomaly E = offset + M. With e = 0, E = M and the position is (a·cos M,
            ' a·sin M).
            dblE = dblA + dblW

            '距離　x,y,z
            ret.x = dblMW * (Math.Cos(dblE) - myKepl.e)
            ret.y = dblMW * Math.Sqrt(1 - Math.Pow(myKepl.e, 2)) * Math.Sin(dblE)

        End If
        ' The orbit-plane z is always 0; getSekkeiSekii supplies the third dimension through the
        ' PQ vectors.
        ret.z = 0
        '戻り値　x,y,z
        Return ret
    End Function

    ''' <summary>
    ''' Pushes the point myL further from the origin along its own direction in the x–y plane. For
    ''' (3, 4) with myL = 0.2 the factor is 1 + 0.2/5 = 1.04, giving (3.12, 4.16) at distance 5.2.
    ''' </summary>
    Private Function getTailPos(ByVal myPos As EC, ByVal myL As Double) As EC
        Dim ret As EC
        Dim dblR As Double

        dblR = Math.Sqrt(Math.Pow(myPos.x, 2) + Math.Pow(myPos.y, 2))
        ret.x = (1 + myL / dblR) * myPos.x
        ret.y = (1 + myL / dblR) * myPos.y

        Return ret
    End Function

    ''' <summary>
    ''' Rotates the orbit-plane point into three dimensions through the P and Q columns and
    ''' subtracts getSunPos for the same moment. It then passes atan2(ey, ex) and asin(ez / r), both
    ''' in radians, to setRadValue.
    ''' </summary>
    Private Function getSekkeiSekii(ByVal myPos As EC, ByVal myGdayJst As Date, ByVal myPQ As PQ) As Tenmon.strcSekkeiSekiiZahyo
        Dim ret As Tenmon.strcSekkeiSekiiZahyo

        Dim jdt As Double = julianDayTime(myGdayJst.Year, myGdayJst.Month, myGdayJst.Day + ((myGdayJst.Hour - 9) / 24))

        Dim x As Double
        Dim y As Double

        x = myPos.x
        y = myPos.y

        '座標変換
        Dim ex As Double
        Dim ey As Double
        Dim ez As Double

        '黄道面座標→黄道座標（地球中心）→黄道座標（太陽中心）
        ex = myPQ.Px * x + myPQ.Qx * y
        ey = myPQ.Py * x + myPQ.Qy * y
        ez = myPQ.Pz * x + myPQ.Qz * y

        ' getSunPos returns the point opposite the Sun's longitude, because PHI includes -π, so
        ' the difference is the comet seen from that point rather than from the origin.
        Dim psunC As EC
        psunC = getSunPos(jdt)

        ex = ex - psunC.x
        ey = ey - psunC.y
        ez = ez - psunC.z
        '----
        Dim dblSekkei As Double
        Dim dblR As Double

        Dim dblSekii As Double

        ' Atan2 keeps the full -π..π range; the asin below gives -π/2..π/2.
        dblSekkei = Math.Atan2(ey, ex)
        dblR = Math.Sqrt(ex * ex + ey * ey + ez * ez)

        dblSekii = Math.Asin(ez / dblR)

        ret.setRadValue(dblSekkei, dblSekii)

        Return ret
    End Function

    ''' <summary>
    ''' Series in Julian centuries t from JD 2451545. Mean anomaly M, the centre correction C and
    ''' longitude L0 combine into the angle PHI and distance sun_r. These become x and y, which are
    ''' then rotated about x by the obliquity.
    ''' </summary>
    Private Function getSunPos(ByVal jDayTime As Double) As EC
        Dim pi As Double = Math.PI
        Dim RAD As Double = pi * 2.0# / 360.0#
        Dim DEG As Double = 360.0# / pi / 2.0#

        Dim t As Double = (jDayTime - 2451545.0#) / 36525

        Dim t2 As Double = t * t
        Dim t3 As Double = t2 * t

        ' 平均近点角(太陽)
        Dim M As Double = 357.5291 + 35999.0503 * t - 0.0001559 * t2 - 0.00000048 * t3
        M = M * RAD

        ' 太陽正中方程式
        Dim C As Double = (1.9146 - 0.004817 * t - 0.000014 * t2) * Math.Sin(M) _
                + (0.019993 - 0.000101 * t) * Math.Sin(2 * M) + _
                0.00029 * Math.Sin(3 * M)
        C = C * RAD

        ' 太陽の視黄経
        Dim L0 As Double = 280.46645 + 36000.76983 * t + 0.0003032 * t2
        L0 = L0 * RAD

        ' 離心率
        Dim e As Double = 0.016708617 - 0.000042037 * t - 0.0000001236 * t2

        ' Subtracting π turns the direction half a circle, so (sun_x, sun_y) lies opposite
        ' longitude L0 + C; the term in t also shifts the angle linearly with time.
        Dim PHI As Double = L0 + C - 0.01397 * t * 100 * RAD - pi

        ' Distance from the ellipse relation r = a(1 - e²) / (1 + e·cos v) with v = M + C.
        Dim sun_r As Double = 1.000001018 * (1 - e * e) / (1 + e * Math.Cos(M + C))
        ' sun_b stays 0, so sun_v is 0 and the rotation below reduces to y' = sun_y·cos ε and z' =
        ' sun_y·sin ε.
        Dim sun_l As Double = 0.0
        Dim sun_b As Double = 0.0
        Dim sun_z As Double = 0.0

        Dim sun_x As Double = 0.0
        Dim sun_y As Double = 0.0
        Dim sun_v As Double = 0.0

        sun_x = sun_r * Math.Cos(PHI) * Math.Cos(sun_b)
        sun_y = sun_r * Math.Sin(PHI) * Math.Cos(sun_b)
        sun_v = sun_r * Math.Sin(sun_b)

        Dim ret As EC
        ret.x = sun_x
        ret.y = sun_y * Math.Cos(-dblEps2000 * dblDeg2rad) + sun_v * Math.Sin(-dblEps2000 * dblDeg2rad)
        ret.z = -sun_y * Math.Sin(-dblEps2000 * dblDeg2rad) + sun_v * Math.Cos(-dblEps2000 * dblDeg2rad)

        Return ret
    End Function


    ''' <summary>
    ''' Same result as getPQ with the stored obliquity; draw calls getPQ directly with identical
    ''' arguments.
    ''' </summary>
    Private Function getPQbyKeplerian(ByVal myKepl As Keplerian) As PQ
        Return getPQ(myKepl.peri, myKepl.node, myKepl.incl, dblEps2000)
    End Function

    ''' <summary>
    ''' Builds the orbit-plane axes from peri, node and incl, then rotates them about x by epsl; all
    ''' inputs are degrees. With all four at 0, P = (1, 0, 0) and Q = (0, 1, 0), so orbit-plane
    ''' coordinates pass through unchanged.
    ''' </summary>
    Private Function getPQ(ByVal peri As Double, ByVal node As Double, ByVal incl As Double, ByVal epsl As Double) As PQ
        '座標変換用
        Dim dblCosW As Double
        Dim dblSinW As Double
        Dim dblCosO As Double
        Dim dblSinO As Double
        Dim dblCosI As Double
        Dim dblSinI As Double
        Dim dblCosE As Double
        Dim dblSinE As Double

        dblCosW = Math.Cos(peri * dblDeg2rad)
        dblSinW = Math.Sin(peri * dblDeg2rad)

        dblCosO = Math.Cos(node * dblDeg2rad)
        dblSinO = Math.Sin(node * dblDeg2rad)

        dblCosI = Math.Cos(incl * dblDeg2rad)
        dblSinI = Math.Sin(incl * dblDeg2rad)

        dblCosE = Math.Cos(epsl * dblDeg2rad)
        dblSinE = Math.Sin(epsl * dblDeg2rad)

        Dim myPQ As PQ
        myPQ.Px = dblCosW * dblCosO - dblSinW * dblSinO * dblCosI
        myPQ.Py = (dblCosW * dblSinO + dblSinW * dblCosO * dblCosI) * dblCosE - dblSinW * dblSinI * dblSinE
        myPQ.Pz = (dblCosW * dblSinO + dblSinW * dblCosO * dblCosI) * dblSinE + dblSinW * dblSinI * dblCosE
        myPQ.Qx = -dblSinW * dblCosO - dblCosW * dblSinO * dblCosI
        myPQ.Qy = (-dblSinW * dblSinO + dblCosW * dblCosO * dblCosI) * dblCosE - dblCosW * dblSinI * dblSinE
        myPQ.Qz = (-dblSinW * dblSinO + dblCosW * dblCosO * dblCosI) * dblSinE + dblCosW * dblSinI * dblCosE
        Return myPQ
    End Function

    ''' <summary>
    ''' Draws the head and tail when show is set. The head is projected from the inherited chihei,
    ''' and the tail end from Tm.getChiheiB of the pushed-out point, both scaled by zoom. Nothing is
    ''' drawn while chihei.kodoDo is not positive.
    ''' </summary>
    Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        If show Then
            Dim myPen As Pen = New Pen(color)
            Dim myBrush As Brush = New SolidBrush(color)

            Dim x1 As Integer
            Dim y1 As Integer
            Dim x2 As Integer
            Dim y2 As Integer
            Dim x3 As Integer
            Dim y3 As Integer

            Dim r As Integer
            Dim r2 As Integer

            Dim a As Double
            Dim w As Integer

            Dim xa1 As Integer
            Dim ya1 As Integer
            Dim xa2 As Integer
            Dim ya2 As Integer

            Dim xb1 As Integer
            Dim yb1 As Integer
            Dim xb2 As Integer
            Dim yb2 As Integer

            myPen.Width = 1

            Try
                Dim e As EC
                Dim p As EC
                Dim st As Tenmon.strcSekkeiSekiiZahyo
                Dim sc As Tenmon.strcChiheiZahyo

                ' Rebuilt every frame so element changes made through the properties take effect.
                strcPQ = getPQ(strcKepl.peri, strcKepl.node, strcKepl.incl, dblEps2000)
                '座標設定
                e = getKeplersPos(gDayJst, strcKepl)

                st = getSekkeiSekii(e, gDayJst, strcPQ)

                ' The head's angles are stored in the inherited sekkei and sekii before chihei is
                ' read below.
                sekkei.ji = st.sekkeiJi
                sekii.deg = st.sekiiDo

                x1 = myZahyo.toTongariZahyo1(chihei).x * zoom
                y1 = myZahyo.toTongariZahyo1(chihei).y * zoom

                p = getTailPos(e, dblL)

                st = getSekkeiSekii(p, gDayJst, strcPQ)

                sc = Tm.getChiheiB(gDayJst, idokeido, st)
                x3 = myZahyo.toTongariZahyo1(sc).x * zoom
                y3 = myZahyo.toTongariZahyo1(sc).y * zoom

                '入り口
                r = width / 2 * zoom
                ' r is the head radius, width / 2 · zoom, and r2 is half of it. Integer assignment
                ' rounds: width 4 at zoom 1 gives r = 2 and r2 = 1, while r = 3 gives r2 = 2,
                ' because 1.5 rounds to even.
                r2 = r / 2

                ' a is the screen direction from head to tail end; the two points below lie r2
                ' either side of the head, at right angles to that direction.
                a = Math.Atan2(y3 - y1, x3 - x1)

                xa1 = x1 + r2 * Math.Cos(a + Math.PI / 2)
                ya1 = y1 + r2 * Math.Sin(a + Math.PI / 2)
                xa2 = x1 + r2 * Math.Cos(a - Math.PI / 2)
                ya2 = y1 + r2 * Math.Sin(a - Math.PI / 2)

                '出口
                x2 = x3 + r2 * Math.Cos(a + Math.PI / 2)
                ' (x2, y2), completed by the line above, is the tail end moved r2 sideways to the
                ' same side as (xa1, ya1).
                y2 = y3 + r2 * Math.Sin(a + Math.PI / 2)

                ' Both edges start at the side points with the direction and length w from (xa1,
                ' ya1) to (x2, y2). They are turned by +5° and -5° (π/2/18), so the tail opens by
                ' 10° in total.
                a = Math.Atan2(y2 - ya1, x2 - xa1)

                w = Math.Sqrt((x2 - xa1) ^ 2 + (y2 - ya1) ^ 2)

                xb1 = xa1 + w * Math.Cos(a + Math.PI / 2 / 18)
                yb1 = ya1 + w * Math.Sin(a + Math.PI / 2 / 18)

                xb2 = xa2 + w * Math.Cos(a - Math.PI / 2 / 18)
                yb2 = ya2 + w * Math.Sin(a - Math.PI / 2 / 18)

                ' Filled mode draws only the solid head; outline mode adds an inner circle of
                ' radius r2, the two edges and a centre line to the tail end.
                If chihei.kodoDo > 0 Then
                    If fill Then
                        g.FillEllipse(myBrush, x1 - r, y1 - r, r * 2, r * 2)
                    Else
                        g.DrawEllipse(myPen, x1 - r, y1 - r, r * 2, r * 2)

                        g.DrawEllipse(myPen, x1 - r2, y1 - r2, r * 1, r * 1)
                        g.DrawLine(myPen, xa2, ya2, xb2, yb2)
                        g.DrawLine(myPen, xa1, ya1, xb1, yb1)
                        g.DrawLine(myPen, x1, y1, x3, y3)

                    End If
                End If
            Catch ex As Exception
            End Try
            ' Reached after the Try block, so the pen and brush are released even when the
            ' calculation throws. An exception there ends this comet's drawing for the call
            ' without reaching the caller.
            myPen.Dispose()
            myBrush.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Draws the name beside the head through mySDT, offset by half the symbol width (width 4 gives
    ''' 2), and only while chihei.kodoDo is positive.
    ''' </summary>
    Sub nameDraw(ByVal g As Graphics, ByVal zoom As Double)
        If bolNameShow Then

            Dim strName As String

            Dim strFormatType As String = "B"
            Dim intOffset As Integer

            intOffset = width / 2

            strName = strcKepl.name

            If chihei.kodoDo > 0 Then
                mySDT.drawText(strName, clrNameFontColor, intNameFontSize, strNameFontName, strFormatType, intOffset, chihei, g, zoom)
            End If

        End If
    End Sub
End Class
