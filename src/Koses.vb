''' <summary>
''' Loads a star catalogue from an embedded comma-separated resource into an array indexed by
''' catalogue number and paints the stars onto a Graphics. The constructor sets display defaults,
''' the spectral colour table and an observation time of 20:00 today, then calls setCatalog. draw
''' walks the array up to starsNum and gets each star's horizontal position through koseChihei from
''' gDayJST and idoKeido. It then sizes, filters and colours a disc for each star. Two default
''' properties share the name kose: the Integer one returns a star, and the String one reads or
''' writes a colour per spectral letter in the base class table. getRealColorByBV supplies colours
''' for hip_main, and drawHRnum draws number labels.
''' </summary>
Public Class Koses
    Inherits Tentais
    ''' <summary>
    ''' Slots are indexed by catalogue number from 0 to 121000. Numbers never seen stay Nothing, and
    ''' draw checks for that before touching a star.
    ''' </summary>
    Private myKose(121000) As AKose, bolRealColorShow As Boolean
    Private bolNumColorKose As Boolean, bolShineShow As Boolean

    Public Sub New(ByVal myZahyo As Zahyo, ByVal mySun As Sun, ByVal myCatalogName As String)
        Me.zahyo = myZahyo
        Me.t = New Tenmon
        Me.s = New DrawSeiyaText(myZahyo)
        Me.sun = mySun
        MyBase.gDayJST = Now
        ' Joins today's date with a time text and lets the assignment convert it back, so the sky
        ' starts at 20:00 of the current day.
        MyBase.gDayJST = MyBase.gDayJST.Date & " 20:00:00"
        Me.color = Color.Yellow
        minTokyu = 6
        Me.width = 2
        Me.lineWidth = 1
        idoKeido.setValue(135, 35)
        kogaiLevel = 1
        numFontSize = 6
        numFontName = "ＭＳ ゴシック"
        fill = True
        show = True
        chukoHakumeShow = True
        kogaiShow = True
        numShow = False
        nameShow = False
        mgWidthShow = False

        ' 恒星の色（スペクトル型別）
        Me("O") = Color.DeepSkyBlue
        Me("B") = Color.LightSkyBlue
        Me("A") = Color.White
        Me("F") = Color.Khaki
        Me("G") = Color.Yellow
        Me("K") = Color.Orange
        Me("M") = Color.Red
        ' Z is the letter setCatalog gives a star with no spectral field. Color is a structure, so
        ' this entry keeps the yellow set above even if Me.color changes later.
        Me("Z") = Me.color

        ' Passing Nothing as the bar skips all progress reporting in setCatalog.
        setCatalog(myCatalogName, Nothing)
    End Sub

    Public Property shineShow() As Boolean
        Get
            Return bolShineShow
        End Get
        Set(value As Boolean)
            bolShineShow = value
        End Set
    End Property
    Public Property realColorShow() As Boolean
        Get
            Return bolRealColorShow
        End Get
        Set(value As Boolean)
            bolRealColorShow = value
        End Set
    End Property
    Public Property numColorKose() As Boolean
        Get
            Return bolNumColorKose
        End Get
        Set(value As Boolean)
            bolNumColorKose = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing for a catalogue number that no line of the loaded resource filled.
    ''' </summary>
    Default Public ReadOnly Property kose(ByVal i As Integer) As AKose
        Get
            Return myKose(i)
        End Get
    End Property

    ''' <summary>
    ''' スペクトル型別の恒星の色。Tentaisの表を、kose(Integer)と同じ既定プロパティ名で読み書きする。
    ''' </summary>
    Default Public Property kose(ByVal spectrum As String) As Color
        Get
            Return MyBase.spectrumColor(spectrum)
        End Get
        Set(ByVal value As Color)
            MyBase.spectrumColor(spectrum) = value
        End Set
    End Property

    ''' <summary>
    ''' Recomputed on every read from the current gDayJST, idoKeido and the star's sekkeiSekii.
    ''' Reading an empty slot throws NullReferenceException, so callers must test the slot first, as
    ''' draw does.
    ''' </summary>
    Public ReadOnly Property koseChihei(ByVal i As Integer) As Tenmon.strcChiheiZahyo
        Get
            Return t.getChiheiB(MyBase.gDayJST, idoKeido, myKose(i).sekkeiSekii)
        End Get
    End Property

    ''' <summary>
    ''' Each line reads as number, sekkei text, sekii text, magnitude, spectral text and, for
    ''' hip_main, a B−V value. The array is never cleared, so loading another catalogue over this
    ''' one overwrites only the numbers that catalogue contains.
    ''' </summary>
    Public Sub setCatalog(ByVal catalogName As String, ByVal bar As ProgressBar)
        Dim maxNum, iLine, intStNameNum, topNum As Integer
        Dim strStSekkei, strStSekii, strSpectrum As String, strLines() As String
        Dim strLine() As String, myStarRealColor As Color
        Dim strStTokyu As Single

        Me.catalogName = catalogName.ToLower
        ReDim strLines(121000)
        ReDim strLine(100)
        strStSekkei = ""
        strStSekii = ""
        strSpectrum = ""

        If catalogName.ToLower = "yale45" Then
            strLines = Split(My.Resources.YALE45, vbCrLf)
        ElseIf catalogName.ToLower = "yale" Then
            strLines = Split(My.Resources.YALE, vbCrLf)
        ElseIf catalogName.ToLower = "hip_main" Then
            strLines = Split(My.Resources.HIP_MAIN, vbCrLf)
        End If

        maxNum = strLines.GetUpperBound(0) - 1
        If Not bar Is Nothing Then bar.Maximum = maxNum

        For iLine = 1 To maxNum
            If Not bar Is Nothing Then bar.PerformStep()
            strLine = strLines(iLine).Split(",")
            ' Val reads only the leading number, so an empty or non-numeric field gives 0, which
            ' is handled further down.
            intStNameNum = CInt(Val(strLine(0)))
            strStSekkei = strLine(1)
            strStSekii = strLine(2)
            strStTokyu = CSng(Val(strLine(3)))
            If intStNameNum > topNum Then topNum = intStNameNum
            Try
                ' A missing or empty fifth field makes this throw, and such stars get Z.
                strSpectrum = strLine(4).Substring(0, 1)
            Catch
                strSpectrum = "Z"
            End Try
            ' S, N and C fold into M and R into K, so every letter kept has an entry in the colour
            ' table filled by the constructor.
            If strSpectrum = "S" Then strSpectrum = "M"
            If strSpectrum = "N" Then strSpectrum = "M"
            If strSpectrum = "R" Then strSpectrum = "K"
            If strSpectrum = "C" Then strSpectrum = "M"

            If catalogName.ToLower = "hip_main" Then
                Try
                    ' Val returns 0 for text it cannot read, so the Catch mainly covers a line
                    ' with no sixth field.
                    myStarRealColor = getRealColorByBV(Val(strLine(5)))
                Catch e As Exception
                    myStarRealColor = Color.White
                End Try
            Else
                ' Other catalogues get black; draw reads realcolor only when the catalogue is
                ' hip_main.
                myStarRealColor = Color.Black
            End If

            ' Comparing an Integer with Nothing tests for 0, so a line with no usable number is
            ' stored under its own line index.
            If intStNameNum = Nothing Then intStNameNum = iLine
            ' A line lacking either coordinate leaves its slot untouched.
            If strStSekii <> "" And strStSekkei <> "" Then
                myKose(intStNameNum) = New AKose
                myKose(intStNameNum).tokyu = strStTokyu
                myKose(intStNameNum).sekii.setDMS(strStSekii)
                myKose(intStNameNum).sekkei.setHMS(strStSekkei)
                myKose(intStNameNum).spectrum = strSpectrum
                myKose(intStNameNum).realcolor = myStarRealColor
            End If
        Next

        ' starsNum bounds draw's loop and must cover the highest number used. For example, 100
        ' lines numbered up to 9110 give 9110, while numbers below the line count leave maxNum.
        If topNum > maxNum Then
            starsNum = topNum
        Else
            starsNum = maxNum
        End If
    End Sub

    ''' <summary>
    ''' Nothing is drawn when the layer is hidden, nor while chukoHakumeShow is set and sun.kodo is
    ''' above 0. One pen and five brushes are recoloured for each star and disposed after the loop.
    ''' </summary>
    Public Overridable Sub draw(ByVal g As Graphics, ByVal zoom As Double)

        If Not show Then Exit Sub
        If chukoHakumeShow And sun.kodo > 0 Then Exit Sub

        Dim intNum As Integer, xz As Single, stTokyu As Single
        Dim widthq As Single, topq As Single, pen2 As Pen
        Dim xi, yi, xg, yg, intWidth As Single
        Dim wRad, wLittle, wMiddle, wLarge, wOuter As Single
        Dim brushBasic, brush192, brush128, brush64, brush32 As SolidBrush

        pen2 = New Pen(Me.color)
        brushBasic = New SolidBrush(Me.color)
        ' Fixed-alpha copies of the base colour, used for the halo rings when shineShow is on.
        brush192 = New SolidBrush(System.Drawing.Color.FromArgb(192, brushBasic.Color))
        brush128 = New SolidBrush(System.Drawing.Color.FromArgb(128, brushBasic.Color))
        brush64 = New SolidBrush(System.Drawing.Color.FromArgb(64, brushBasic.Color))
        brush32 = New SolidBrush(System.Drawing.Color.FromArgb(32, brushBasic.Color))

        pen2.Width = lineWidth

        For intNum = 1 To starsNum
            If Not myKose(intNum) Is Nothing Then
                stTokyu = myKose(intNum).tokyu
                xz = koseChihei(intNum).kodoDo

                If kogaiShow Then stTokyu = kg.getKogaiTokyu(stTokyu, xz, kogaiLevel)
                If xz > 0 Then
                    If mgWidthShow Then
                        ' Each magnitude step shrinks the radius by the square root of 2.5, with
                        ' magnitude 1 at half the width. Width 2 gives radius 1 at magnitude 1 and
                        ' 0.4 at magnitude 3.
                        widthq = width / 2 / (Math.Sqrt(2.5) ^ (stTokyu - 1))
                    Else
                        ' Otherwise the radius falls linearly, with magnitudes past 6 held at 6.
                        ' Width 2 gives 11/13 at magnitude 1, 1/13 at 6 and 15/13 at −1.
                        If stTokyu > 6 Then
                            topq = 6
                        Else
                            topq = stTokyu
                        End If
                        widthq = (width / 2 / 13) * (13 - topq * 2)
                    End If

                    xi = zahyo.toTongariZahyo1(koseChihei(intNum)).x
                    yi = zahyo.toTongariZahyo1(koseChihei(intNum)).y

                    ' intWidth is a Single despite its name, so the zoomed radius is not rounded.
                    intWidth = widthq * zoom
                    xg = xi * zoom
                    yg = yi * zoom

                    ' And binds tighter than Or, so this reads as three cases. Without
                    ' chukoHakumeShow, every star up to minTokyu shows. With it, only magnitude 1
                    ' or brighter shows while sun.kodo is below 0 and at least −18, and the
                    ' minTokyu limit returns once sun.kodo is below −18. With chukoHakumeShow on
                    ' and sun.kodo exactly 0, no star passes.
                    If stTokyu <= minTokyu And Not chukoHakumeShow Or stTokyu <= 1 And sun.kodo < 0 And sun.kodo >= -18 And chukoHakumeShow Or stTokyu <= minTokyu And sun.kodo < -18 And chukoHakumeShow Then

                        ' Real colours take precedence over spectral colours. With neither option
                        ' set, the pen and brush stay at Me.color.
                        If catalogName = "hip_main" And bolRealColorShow Then
                            pen2.Color = myKose(intNum).realcolor
                            brushBasic.Color = myKose(intNum).realcolor
                        ElseIf spectrumShow Then
                            If myKose(intNum).spectrum = "N" Then
                                pen2.Color = Me.color
                                brushBasic.Color = Me.color
                            Else
                                pen2.Color = Me(myKose(intNum).spectrum)
                                brushBasic.Color = Me(myKose(intNum).spectrum)
                            End If
                        End If
                        If fill Then
                            If shineShow Then
                                ' The halo is five discs painted largest first, at 8, 7, 6, 5 and
                                ' 4 eighths of the radius, with alpha 32, 64, 128, 192 and fully
                                ' opaque. Each smaller disc deepens the centre of the last; radius
                                ' 8 gives exactly those sizes.
                                wRad = intWidth / 8
                                wMiddle = wRad * 4
                                wLarge = wRad * 5
                                wLittle = wRad * 6
                                wOuter = wRad * 7
                                ' Rebuilt here because brushBasic takes each star's colour in
                                ' turn.
                                brush192.Color = System.Drawing.Color.FromArgb(192, brushBasic.Color)
                                brush128.Color = System.Drawing.Color.FromArgb(128, brushBasic.Color)
                                brush64.Color = System.Drawing.Color.FromArgb(64, brushBasic.Color)
                                brush32.Color = System.Drawing.Color.FromArgb(32, brushBasic.Color)

                                g.FillEllipse(brush32, xg - intWidth, yg - intWidth, intWidth * 2, intWidth * 2)
                                g.FillEllipse(brush64, xg - wOuter, yg - wOuter, wOuter * 2, wOuter * 2)
                                g.FillEllipse(brush128, xg - wLittle, yg - wLittle, wLittle * 2, wLittle * 2)
                                g.FillEllipse(brush192, xg - wLarge, yg - wLarge, wLarge * 2, wLarge * 2)
                                g.FillEllipse(brushBasic, xg - wMiddle, yg - wMiddle, wMiddle * 2, wMiddle * 2)
                            Else
                                g.FillEllipse(brushBasic, xg - intWidth, yg - intWidth, intWidth * 2, intWidth * 2)
                            End If
                        Else
                            g.DrawEllipse(pen2, xg - intWidth, yg - intWidth, intWidth * 2, intWidth * 2)
                        End If
                        If numShow Then
                            ' Passes the unzoomed radius; drawHRnum applies zoom itself.
                            drawHRnum(intNum, pen2.Color, koseChihei(intNum), CInt(widthq), g, zoom)
                        End If
                    End If
                End If
            End If
        Next
        pen2.Dispose()
        brushBasic.Dispose()
        brush192.Dispose()
        brush128.Dispose()
        brush64.Dispose()
        brush32.Dispose()

    End Sub

    ''' <summary>
    ''' Turns a B−V index into a displayable colour. It computes kion = 9000 / (B−V + 0.85), uses
    ''' cubic fits in 1/kion to get chromaticity x and further cubics in x to get y. With brightness
    ''' held at 0.5, the gosa matrix maps the result to linear red, green and blue before gamma 2.2
    ''' is applied. For example, B−V 0.65 gives kion 6000, x about 0.322 and y about 0.332.
    ''' </summary>
    Private Function getRealColorByBV(ByVal B_V As Double) As Color
        Dim dbl(3) As Double
        Dim gosa(9) As Double
        Dim kion, tmpB_V As Double
        Dim A, B, C, Z As Double
        Dim i As Integer

        kion = 9000 / (B_V + 0.85)
        gosa(0) = 3.241 : gosa(1) = -1.5374 : gosa(2) = -0.4986
        gosa(3) = -0.9692 : gosa(4) = 1.876 : gosa(5) = 0.0416
        gosa(6) = 0.05563 : gosa(7) = -0.204 : gosa(8) = 1.057

        If kion < 4000 Then
            tmpB_V = -0.2661239 * (10 ^ 9 / (kion ^ 3))
            tmpB_V = tmpB_V - 0.234358 * (10 ^ 6 / (kion ^ 2))
            tmpB_V = tmpB_V + 0.8776956 * (10 ^ 3 / kion)
            tmpB_V = tmpB_V + 0.17991
        Else
            tmpB_V = -3.0258469 * (10 ^ 9 / (kion ^ 3))
            tmpB_V = tmpB_V + 2.1070379 * (10 ^ 6 / (kion ^ 2))
            tmpB_V = tmpB_V + 0.2226347 * (10 ^ 3 / kion)
            tmpB_V = tmpB_V + 0.24039
        End If

        If kion < 2222 Then
            A = -1.1063814 * (tmpB_V ^ 3)
            A = A - 1.3481102 * (tmpB_V ^ 2)
            A = A + 2.18555832 * tmpB_V
            A = A - 0.20219683
        ElseIf kion >= 2222 And kion < 4000 Then
            A = -0.9549476 * (tmpB_V ^ 3)
            A = A - 1.37418593 * (tmpB_V ^ 2)
            A = A + 2.09137015 * tmpB_V
            A = A - 0.16748867
        Else
            A = 3.081758 * (tmpB_V ^ 3)
            A = A - 5.8733867 * (tmpB_V ^ 2)
            A = A + 3.75112997 * tmpB_V
            A = A - 0.37001483
        End If
        B = 0.5
        ' C and Z are the other two components, scaled so that the middle one equals B, with A
        ' acting as y.
        C = B / A * tmpB_V
        Z = B / A * (1 - tmpB_V - A)

        dbl(0) = gosa(0) * C + gosa(1) * B + gosa(2) * Z
        dbl(1) = gosa(3) * C + gosa(4) * B + gosa(5) * Z
        dbl(2) = gosa(6) * C + gosa(7) * B + gosa(8) * Z

        ' Negative channels are clamped first because a fractional power of a negative number
        ' gives NaN. Scaling by 256 lets 1.0 reach 256, hence the cap at 255.
        For i = 0 To 2
            If dbl(i) < 0 Then dbl(i) = 0
            dbl(i) = dbl(i) ^ (1 / 2.2)
            dbl(i) = Math.Round(dbl(i) * 256)
            If dbl(i) > 255 Then dbl(i) = 255
        Next

        Return Color.FromArgb(CInt(dbl(0)), CInt(dbl(1)), CInt(dbl(2)))
    End Function

    ''' <summary>
    ''' Labels a star with its catalogue number at the star's drawn position, offset right by the
    ''' zoomed radius r1. numColorKose chooses between the star colour and numFontColor only for the
    ''' horizontal label; the other path always passes the star colour tc.
    ''' </summary>
    Public Sub drawHRnum(ByVal intNum As Integer, ByVal fontColorKose As Color, ByVal chihei As Tenmon.strcChiheiZahyo, ByVal r0 As Integer, ByVal g As Graphics, ByVal zoom As Double)
        Dim x1, y1, r1 As Integer
        Dim tc As Color
        Dim textBrush As SolidBrush

        Dim freeFontColor As Color = Me.numFontColor
        Dim fFontb As SolidBrush = New SolidBrush(freeFontColor)
        Dim kFontb As SolidBrush = New SolidBrush(fontColorKose)
        Dim wariba As String = "R"

        ' Font size scales with zoom like the discs.
        Dim frFont As Font = New Font(numFontName, numFontSize * zoom)
        x1 = zahyo.toTongariZahyo1(chihei).x * zoom
        y1 = zahyo.toTongariZahyo1(chihei).y * zoom
        r1 = r0 * zoom

        If numColorKose Then
            tc = fontColorKose
            textBrush = kFontb
        Else
            tc = fontColorKose
            textBrush = fFontb
        End If
        If horizontalTextShow Then
            g.DrawString(intNum.ToString, frFont, textBrush, New Point(x1 + r1, y1))
        Else
            ' This path gets the unzoomed r0 together with zoom.
            s.drawText(intNum.ToString, tc, Me.numFontSize, Me.numFontName, wariba, r0, chihei, g, zoom)
        End If
        frFont.Dispose()
        fFontb.Dispose()
        kFontb.Dispose()
    End Sub

    ''' <summary>
    ''' MemberwiseClone copies fields only, so the clone shares the myKose array and its AKose
    ''' objects with the original. setCatalog on either one writes into both.
    ''' </summary>
    Public Function Clone() As Koses
        Return MyBase.MemberwiseClone()
    End Function

End Class
