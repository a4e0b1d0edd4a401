''' <summary>
''' Computes and draws the sun as a body on the chart. The constructor loads two periodic-term
''' tables from embedded resources, and the two series properties sum those terms at the time from
''' t.T(gDayJst), each returning a Kaku. draw refreshes the inherited sekii and sekkei from the
''' series and projects the inherited chihei through the shared Zahyo. It then paints according to
''' altitude: nothing at or below 0, a plain disc below 10, and above that either a plain disc or a
''' disc with a glow and rays. Visibility, fill and colour come from inherited members and the
''' colour properties here.
''' </summary>
Public Class Sun
    Inherits ATaiyokeTentai

    ''' <summary>
    ''' Draws the glow behind the disc when chukoHakumeShow and shineShow are both on.
    ''' </summary>
    Dim myYuyake As New yuyake

    ''' <summary>
    ''' When true, a sun with kodo below 10 is painted in clrSettingColor instead of the body
    ''' colour.
    ''' </summary>
    Private bolSettingColorShow As Boolean
    Private clrSettingColor As Color

    Private myZahyo As Zahyo

    ''' <summary>
    ''' Term tables use indexes 1..n, with the term count n kept in element 0's n field. The fixed
    ''' bound of 50 caps each resource at 50 data rows; any more would throw
    ''' IndexOutOfRangeException in the constructor.
    ''' </summary>
    Private pSsk(50) As ATaiyokeTentai.stcSsiSsk
    Private pSsi(50) As ATaiyokeTentai.stcSsiSsk
    ''' <summary>
    ''' Sky colour passed to the glow gradient; it is set through seiyaColor.
    ''' </summary>
    Private clrSeiya As Color

    Public Sub New(ByVal zahyo As Zahyo)
        MyBase.New()
        myZahyo = zahyo

        ' A width of 6 makes the drawn disc radius 3 * zoom pixels.
        width = 6
        fill = True '(11)

        Dim i As Integer
        Dim intMax As Integer
        Dim intMin As Integer
        Dim strRows() As String
        Dim strClms() As String

        ' Row 0 is skipped. Each later row needs at least five comma-separated fields (count,
        ' amplitude, T flag, rate, phase), read with Val, so non-numeric text becomes 0.
        strRows = My.Resources.SUNSSI.Split(vbCrLf)
        intMin = 1
        intMax = strRows.GetUpperBound(0)
        For i = intMin To intMax
            strClms = strRows(i).Split(",")
            pSsi(i).n = Val(strClms(0)) '項数
            pSsi(i).a = Val(strClms(1)) '振幅
            pSsi(i).t = Val(strClms(2)) '1の時、日数をT乗せたものが、振幅となる。Tは、2000年から数えたユリウス世紀
            pSsi(i).b = Val(strClms(3)) '角速度
            pSsi(i).c = Val(strClms(4)) '初期位相
        Next
        ' The term count is the row array's upper bound, that is, the number of rows after row 0;
        ' the series properties loop from this index down to 1.
        pSsi(0).n = intMax

        strRows = My.Resources.SUNSSK.Split(vbCrLf)
        intMin = 1
        intMax = strRows.GetUpperBound(0)
        For i = intMin To intMax
            strClms = strRows(i).Split(",")
            pSsk(i).n = Val(strClms(0))
            pSsk(i).a = Val(strClms(1))
            pSsk(i).t = Val(strClms(2))
            pSsk(i).b = Val(strClms(3))
            pSsk(i).c = Val(strClms(4))
        Next
        pSsk(0).n = intMax

    End Sub
    Public Property seiyaColor() As Color
        Get
            Return clrSeiya
        End Get
        Set(ByVal value As Color)
            clrSeiya = value
        End Set
    End Property
    Public Property settingColorShow() As Boolean
        Get
            Return bolSettingColorShow
        End Get
        Set(ByVal value As Boolean)
            bolSettingColorShow = value
        End Set
    End Property
    Public Property settingColor() As Color
        Get
            Return clrSettingColor
        End Get
        Set(ByVal value As Color)
            clrSettingColor = value
        End Set
    End Property

    Public ReadOnly Property kodo() As Double
        Get
            Return chihei.kodoDo
        End Get
    End Property
    ''' <summary>
    ''' Sums a * cos((b*T + c) degrees) over the pSsi terms, and also multiplies a term by T when
    ''' its t field is 1. For example, a = 2, b = 36000, c = 0 at T = 0.5 gives 18000 degrees, a
    ''' whole number of turns, so the term adds 2 (or 1 when t = 1). The total is returned through
    ''' deg.
    ''' </summary>
    Public ReadOnly Property getSekii() As Kaku
        Get
            Dim i As Integer
            Dim doubA As Double
            Dim doubB As Double
            Dim doubC As Double
            Dim doubD As Double
            Dim doubT As Double

            Dim objReturn As New Kaku
            Dim intMax As Integer
            Dim intMin As Integer


            intMax = pSsi(0).n
            ' Every read recomputes the whole series at the time given by t.T(gDayJst).
            doubT = t.T(gDayJst)
            doubD = 0
            intMin = intMax

            For i = intMin To 1 Step -1
                doubA = pSsi(i).a
                doubB = pSsi(i).b
                doubC = pSsi(i).c


                If pSsi(i).t = 1 Then
                    doubD = doubD + doubA * doubT * Math.Cos((doubB * doubT + doubC) / 180 * Math.PI)
                Else
                    doubD = doubD + doubA * Math.Cos((doubB * doubT + doubC) / 180 * Math.PI)
                End If
            Next

            objReturn.deg = doubD

            Return objReturn
        End Get
    End Property
    ''' <summary>
    ''' Same series as getSekii, but over the pSsk table, with the sum returned through ji instead
    ''' of deg.
    ''' </summary>
    Public ReadOnly Property getSekkei() As Kaku
        Get
            Dim i As Integer
            Dim doubA As Double
            Dim doubB As Double
            Dim doubC As Double
            Dim doubD As Double
            Dim doubT As Double

            Dim objReturn As New Kaku
            Dim intMax As Integer
            Dim intMin As Integer

            intMax = pSsk(0).n
            doubT = t.T(gDayJst)
            doubD = 0
            intMin = intMax

            For i = intMin To 1 Step -1
                doubA = pSsk(i).a
                doubB = pSsk(i).b
                doubC = pSsk(i).c


                If pSsk(i).t = 1 Then
                    doubD = doubD + doubA * doubT * Math.Cos((doubB * doubT + doubC) / 180 * Math.PI)
                Else
                    doubD = doubD + doubA * Math.Cos((doubB * doubT + doubC) / 180 * Math.PI)
                End If
            Next

            objReturn.ji = doubD

            Return objReturn
        End Get
    End Property

    ''' <summary>
    ''' Does nothing when show is false or kodo is not above 0. The radius is width/2*zoom rounded
    ''' to a whole pixel; for example, width 6 at zoom 1.5 gives 4.5, which becomes 4.
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        If show = False Then
            Exit Sub
        End If

        Dim intZahyoX As Integer
        Dim intZahyoY As Integer

        Dim subX1 As Integer
        Dim subY1 As Integer
        Dim subX2 As Integer
        Dim subY2 As Integer

        '描画
        Dim penSet As Pen
        Dim brushSet As Brush
        Dim pen As Pen
        Dim brush As SolidBrush
        Dim matrxOld As New Drawing2D.Matrix
        Dim matrxNew As New Drawing2D.Matrix
        Dim intDirectionD As Integer '時刻線の表示方向


        Dim intZuRyo As Integer '(11)

        penSet = New Pen(clrSettingColor)
        brushSet = New SolidBrush(clrSettingColor)
        pen = New Pen(color)
        brush = New SolidBrush(color)

        '図の大きさ
        intZuRyo = width / 2 * zoom '(11)

        ' Stores the current series values in the inherited sekii and sekkei before chihei is
        ' projected.
        sekii = getSekii
        sekkei = getSekkei

        '描画(05) -Start-
        intZahyoX = myZahyo.toTongariZahyo1(chihei).x * zoom
        intZahyoY = myZahyo.toTongariZahyo1(chihei).y * zoom


        ' With settingColorShow on, a sun low in the sky swaps its own pen and brush for the
        ' setting-colour ones; the originals are disposed first because their variables are
        ' overwritten.
        If kodo < 10 And bolSettingColorShow Then
            brush.Dispose()
            brush = brushSet
            pen.Dispose()
            pen = penSet
        End If

        ' Uses the same angle formula as DrawSeiyaText.drawText, so the rays line up with labels
        ' drawn there for the same point.
        intDirectionD = 180 - chihei.hoiJi * 15 * (360 - myZahyo.noriDo) / 360 '向

        If kodo > 0 Then
            If fill Then '(11)
                ' Below 10 the sun is a plain disc with no glow or rays, and the method returns at
                ' once.
                If kodo < 10 Then
                    g.FillEllipse _
                    (brush, _
                    intZahyoX - intZuRyo, _
                    intZahyoY - intZuRyo, _
                    intZuRyo * 2, _
                    intZuRyo * 2)
                    matrxNew.Dispose()
                    matrxOld.Dispose()
                    Exit Sub
                End If

                If chukoHakumeShow And shineShow Then

                    Dim pfZahyo As New PointF(intZahyoX, intZahyoY)

                    ' The glow is drawn first so that the solid disc painted next sits on top of
                    ' it.
                    myYuyake.drawGradationEllipse( _
                    g, _
                    clrSeiya, _
                    color, _
                    intZahyoX, _
                    intZahyoY, _
                    intZuRyo * 2, _
                    intZuRyo)

                    g.FillEllipse _
                    (brush, _
                     intZahyoX - intZuRyo, _
                     intZahyoY - intZuRyo, _
                     intZuRyo * 2, _
                     intZuRyo * 2)

                    matrxNew.Reset()
                    matrxNew.RotateAt(intDirectionD, pfZahyo, Drawing2D.MatrixOrder.Append) '(11)
                    matrxOld.Dispose()
                    matrxOld = g.Transform '(11)
                    g.Transform = matrxNew '(11)

                    g.DrawLine(pen, _
                               intZahyoX, _
                               intZahyoY + intZuRyo * 3, _
                               intZahyoX, _
                               intZahyoY - intZuRyo * 3 _
                                                       )


                    subX1 = intZahyoX + 2 * intZuRyo * Math.Sin((Math.PI / 3) * 2)
                    subY1 = intZahyoY + 2 * intZuRyo * Math.Cos((Math.PI / 3) * 2)

                    subX2 = intZahyoX + 2 * intZuRyo * Math.Sin(-(Math.PI / 3))
                    subY2 = intZahyoY + 2 * intZuRyo * Math.Cos(-(Math.PI / 3))
                    g.DrawLine(pen, subX1, subY1, subX2, subY2)


                    subX1 = intZahyoX + 2 * intZuRyo * Math.Sin((Math.PI / 3))
                    subY1 = intZahyoY + 2 * intZuRyo * Math.Cos((Math.PI / 3))

                    subX2 = intZahyoX + 2 * intZuRyo * Math.Sin((Math.PI / 3) * 4)
                    subY2 = intZahyoY + 2 * intZuRyo * Math.Cos((Math.PI / 3) * 4)
                    g.DrawLine(pen, subX1, subY1, subX2, subY2)

                    g.Transform = matrxOld '(11)

                    matrxNew.Dispose()
                    matrxOld.Dispose()

                    Exit Sub

                End If

                ' Filled disc when kodo is 10 or more but the two glow flags are not both on.
                g.FillEllipse _
                (brush, _
                intZahyoX - intZuRyo, _
                intZahyoY - intZuRyo, _
                intZuRyo * 2, _
                intZuRyo * 2)
            Else
                ' With fill off, the sun is only outlined, at any altitude above 0.
                g.DrawEllipse _
                (pen, _
                intZahyoX - intZuRyo, _
                intZahyoY - intZuRyo, _
                intZuRyo * 2, _
                intZuRyo * 2)
            End If
        End If
        penSet.Dispose()
        brushSet.Dispose()
        pen.Dispose()
        brush.Dispose()
        matrxNew.Dispose()
        matrxOld.Dispose()
    End Sub
    ''' <summary>
    ''' MemberwiseClone makes a shallow copy, so the clone shares the term arrays, the Zahyo and the
    ''' yuyake instance with the original.
    ''' </summary>
    Public Function Clone() As Sun
        Return DirectCast(MemberwiseClone(), Sun)
    End Function
End Class
