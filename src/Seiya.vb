''' <summary>
''' Draws the round chart disc: its background fill, chosen from the sun's altitude and the twilight
''' and light-pollution switches, its outer frame, the altitude circles, the direction lines and the
''' text in the cut-out gap. All sizes come from the shared Zahyo (centre X0, Y0, radius seiyaR,
''' frame width wakuWidth, gap noriDo), and every method scales its results by zoom before drawing.
''' The disc and the altitude arcs leave the same gap of noriDo degrees centred on 90 degrees, which
''' in GDI+ points straight down. draw fills the disc, so anything painted inside it before draw is
''' covered.
''' </summary>
Public Class Seiya

    Private s As DrawSeiyaText
    ''' <summary>
    ''' Gradient painters: kg serves the twilight-dark and light-pollution fills, yy the sunset-band
    ''' fill that also takes the sun's colour.
    ''' </summary>
    Private kg As New kogai
    Private yy As New yuyake
    Private clrColor As System.Drawing.Color
    Private clrColorChuko As System.Drawing.Color
    Private clrColorHakume As System.Drawing.Color
    Private bolKodoShow As Boolean
    Private bolHouiShow As Boolean
    Private bolKirikomiShow As Boolean
    Private bolChukoHakumeShow As Boolean
    Private bolKogaiShow As Boolean

    Private clrLineColor As System.Drawing.Color
    Private clrKodoColor As System.Drawing.Color
    Private clrHouiColor As System.Drawing.Color
    Private clrKirikomiFontColor As System.Drawing.Color
    Private intLineWidth As Integer
    Private intKodoWidth As Integer
    Private intHouiWidth As Integer
    Private intKodoStyle As Integer
    Private intHouiStyle As Integer
    Private intKogaiLevel As Integer
    Private sngKirikomiFontSize As Single


    Private strKirikomiFontName As String
    Private strKirikomiText As String
    Private myZahyo As Zahyo
    Private mySun As Sun

    ''' <summary>
    ''' Dash styles and the light-pollution level stay at 0, which draws solid lines with no reduced
    ''' fill; twilight and light-pollution fills start off.
    ''' </summary>
    Public Sub New(ByVal zahyo As Zahyo, ByVal sun As Sun)
        myZahyo = zahyo
        s = New DrawSeiyaText(myZahyo)
        Me.sun = sun
        bolKodoShow = True
        bolHouiShow = True
        clrColor = Drawing.Color.Navy

        clrColorChuko = Drawing.Color.LightSkyBlue
        clrColorHakume = Drawing.Color.LightSkyBlue

        clrLineColor = Drawing.Color.White
        clrKodoColor = Drawing.Color.White
        clrHouiColor = Drawing.Color.White
        clrKirikomiFontColor = Drawing.Color.Black
        intLineWidth = 1
        intKodoWidth = 1
        intHouiWidth = 1
        bolKirikomiShow = True
        sngKirikomiFontSize = 12
        strKirikomiFontName = "ＭＳ ゴシック"
        strKirikomiText = "（　切　　り　　こ　　み　）"
    End Sub
    Public Property kirikomiShow() As Boolean
        Get
            Return bolKirikomiShow
        End Get
        Set(ByVal value As Boolean)
            bolKirikomiShow = value
        End Set
    End Property

    Public Property kogaiShow() As Boolean
        Get
            Return bolKogaiShow
        End Get
        Set(ByVal value As Boolean)
            bolKogaiShow = value
        End Set
    End Property

    Public Property kogaiLevel() As Integer
        Get
            Return intKogaiLevel
        End Get
        Set(ByVal value As Integer)
            intKogaiLevel = value
        End Set
    End Property

    Public Property sun() As Sun
        Get
            Return mySun
        End Get
        Set(ByVal value As Sun)
            mySun = value
        End Set
    End Property
    Public ReadOnly Property zahyo() As Zahyo
        Get
            Return myZahyo
        End Get

    End Property
    Public Property color() As System.Drawing.Color
        Get
            Return clrColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColor = value
        End Set
    End Property
    Public Property colorChuko() As System.Drawing.Color
        Get
            Return clrColorChuko
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColorChuko = value
        End Set
    End Property
    Public Property colorHakume() As System.Drawing.Color
        Get
            Return clrColorHakume
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColorHakume = value
        End Set
    End Property
    Public Property kirikomiFontColor() As System.Drawing.Color
        Get
            Return clrKirikomiFontColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrKirikomiFontColor = value
        End Set
    End Property

    Public Property chukoHakumeShow() As Boolean
        Get
            Return bolChukoHakumeShow
        End Get
        Set(ByVal value As Boolean)
            bolChukoHakumeShow = value
        End Set
    End Property
    Public Property kodoShow() As Boolean
        Get
            Return bolKodoShow
        End Get
        Set(ByVal value As Boolean)
            bolKodoShow = value
        End Set
    End Property
    Public Property houiShow() As Boolean
        Get
            Return bolHouiShow
        End Get
        Set(ByVal value As Boolean)
            bolHouiShow = value
        End Set
    End Property
    Public Property lineColor() As System.Drawing.Color
        Get
            Return clrLineColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrLineColor = value
        End Set
    End Property
    Public Property kodoColor() As System.Drawing.Color
        Get
            Return clrKodoColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrKodoColor = value
        End Set
    End Property
    Public Property houiColor() As System.Drawing.Color
        Get
            Return clrHouiColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrHouiColor = value
        End Set
    End Property
    Public Property lineWidth() As Integer
        Get
            Return intLineWidth
        End Get
        Set(ByVal value As Integer)
            intLineWidth = value
        End Set
    End Property
    Public Property kodoWidth() As Integer
        Get
            Return intKodoWidth
        End Get
        Set(ByVal value As Integer)
            intKodoWidth = value
        End Set
    End Property
    Public Property houiWidth() As Integer
        Get
            Return intHouiWidth
        End Get
        Set(ByVal value As Integer)
            intHouiWidth = value
        End Set
    End Property
    Public Property houiStyle() As Integer
        Get
            Return intHouiStyle
        End Get
        Set(ByVal value As Integer)
            intHouiStyle = value
        End Set
    End Property
    Public Property kodoStyle() As Integer
        Get
            Return intKodoStyle
        End Get
        Set(ByVal value As Integer)
            intKodoStyle = value
        End Set
    End Property
    Public Property kirikomiFontSize() As Single
        Get
            Return sngKirikomiFontSize
        End Get
        Set(ByVal value As Single)
            sngKirikomiFontSize = value
        End Set
    End Property
    Public Property kirikomiFontName() As String
        Get
            Return strKirikomiFontName
        End Get
        Set(ByVal value As String)
            strKirikomiFontName = value
        End Set
    End Property
    Public Property kirikomiText() As String
        Get
            Return strKirikomiText
        End Get
        Set(ByVal value As String)
            strKirikomiText = value
        End Set
    End Property

    ''' <summary>
    ''' All positions are Integer, so each value is rounded back after multiplying by zoom. With X0
    ''' = Y0 = 400, seiyaR = 300, wakuWidth = 10 and zoom 1.5, the disc box at 100,100 size 600
    ''' becomes 150,150 size 900, and the frame box at 90,90 size 620 becomes 135,135 size 930.
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim pen As New Pen(clrColor)
        Dim brush As Brush
        Dim x, y, x0, y0, d, d2, Yohaku As Integer
        x = myZahyo.X0 - myZahyo.seiyaR
        y = myZahyo.Y0 - myZahyo.seiyaR
        x0 = x - myZahyo.wakuWidth
        y0 = y - myZahyo.wakuWidth
        d = myZahyo.seiyaR * 2
        d2 = d + myZahyo.wakuWidth * 2
        x = x * zoom
        y = y * zoom
        x0 = x0 * zoom
        y0 = y0 * zoom
        d = d * zoom
        d2 = d2 * zoom
        ' With noriDo = 40 the start is 110 and the sweep 320, leaving 70 to 110 degrees open
        ' around the bottom; noriDo = 0 gives a full disc.
        Dim startA As Integer = 90 + myZahyo.noriDo / 2
        Dim sweepA As Integer = 360 - myZahyo.noriDo
        ' A white background is checked before anything else: the pie edge and frame are drawn in
        ' black instead of clrColor, and the sun and option switches are not consulted.
        If clrColor = Drawing.Color.White Then
            brush = New System.Drawing.SolidBrush(clrColor)
            g.FillPie(brush, x, y, d, d, startA, sweepA)
            g.DrawPie(Pens.Black, x, y, d, d, startA, sweepA)
            g.DrawEllipse(Drawing.Pens.Black, x0, y0, d2, d2)
            brush.Dispose()
            pen.Dispose()
            Exit Sub

        ElseIf sun.kodo > -5 And sun.kodo < 10 And bolChukoHakumeShow Then
            ' Yohaku sets the gradient's inner size; with d = 900 it is 900 - 120 = 780.
            Yohaku = d - d / 9 * 1.2
            yy.drawGradationPie(g, clrColorHakume, sun.settingColor, x, y, d, Yohaku, startA, sweepA)
        ElseIf sun.kodo >= 0 And bolChukoHakumeShow Then
            brush = New System.Drawing.SolidBrush(clrColorChuko)
            g.FillPie(brush, x, y, d, d, startA, sweepA)
            brush.Dispose()

        ElseIf sun.kodo >= -18 And bolChukoHakumeShow Then
            ' With d = 900 this gives 800.
            Yohaku = d - d / 9
            kg.drawGradationPie(g, clrColorHakume, x, y, d, Yohaku, startA, sweepA)

        ElseIf bolKogaiShow Then
            ' Reached when twilight mode is off or the sun is below -18; level 3 with d = 900
            ' gives 600.
            Yohaku = d - d / 9 * kogaiLevel
            kg.drawGradationPie(g, clrColor, x, y, d, Yohaku, startA, sweepA)
        Else
            brush = New System.Drawing.SolidBrush(clrColor)
            g.FillPie(brush, x, y, d, d, startA, sweepA)
            brush.Dispose()
        End If
        ' The frame uses clrColor, the same colour as the plain fill.
        g.DrawEllipse(pen, x0, y0, d2, d2)
        pen.Dispose()

    End Sub

    ''' <summary>
    ''' Draws 25 radial lines for hoiJi -12 to 12, each from the point at altitude 80 to the point
    ''' at altitude 0 on the same hoiJi, both converted by toTongariZahyo1.
    ''' </summary>
    Public Sub drawHoui(ByVal g As Graphics, ByVal zoom As Double)
        If Not bolHouiShow Then Exit Sub
        Dim i As Integer
        Dim x1, y1, x2, y2 As Integer
        Dim pen As New Pen(clrHouiColor)
        Dim c As Tenmon.strcChiheiZahyo
        Dim c1 As Tenmon.strcChiheiZahyo
        pen.Width = intHouiWidth
        ' The end point's altitude is fixed once at 0; only its hoiJi changes per line.
        c1.kodoDo = 0

        For i = -12 To 12
            ' Values divisible by 6 (-12, -6, 0, 6, 12) are always solid; the rest follow
            ' houiStyle, and a style outside 0 to 2 keeps the dash style set for the line before.
            If i Mod 6 = 0 Then
                pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            Else

                Select Case intHouiStyle
                    Case 0 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    Case 1 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    Case 2 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash

                End Select
            End If

            c.hoiJi = i
            c.kodoDo = 80
            x1 = myZahyo.toTongariZahyo1(c).x
            y1 = myZahyo.toTongariZahyo1(c).y
            c1.hoiJi = i
            x2 = myZahyo.toTongariZahyo1(c1).x
            y2 = myZahyo.toTongariZahyo1(c1).y
            x1 = x1 * zoom
            y1 = y1 * zoom
            x2 = x2 * zoom
            y2 = y2 * zoom


            g.DrawLine(pen, x1, y1, x2, y2)
        Next
        pen.Dispose()

    End Sub

    ''' <summary>
    ''' With the switch off nothing is drawn; a style outside 0 to 2 leaves the pen solid.
    ''' </summary>
    Public Sub drawKodo(ByVal g As Graphics, ByVal zoom As Double)
        If Not bolKodoShow Then Exit Sub
        Dim r As Integer
        Dim x, y, d As Integer
        Dim pen As New Pen(clrKodoColor)
        pen.Width = intKodoWidth
        Select Case intKodoStyle
            Case 0 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            Case 1 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            Case 2 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        End Select

        Dim startA As Integer = 90 + myZahyo.noriDo / 2
        Dim sweepA As Integer = 360 - myZahyo.noriDo
        ' Eight arcs with radius seiyaR * r / 90, so 90 would reach the disc edge; with seiyaR =
        ' 300, r = 30 gives radius 100 and a box of size 200 centred like the disc.
        For r = 10 To 80 Step 10

            x = myZahyo.X0 - myZahyo.seiyaR * r / 90.0
            y = myZahyo.Y0 - myZahyo.seiyaR * r / 90.0
            d = myZahyo.seiyaR * 2 * r / 90.0
            x = x * zoom
            y = y * zoom
            d = d * zoom
            g.DrawArc(pen, x, y, d, d, startA, sweepA)

        Next r
        pen.Dispose()
    End Sub

    Public Sub drawKirikomi(ByVal g As Graphics, ByVal zoom As Double)
        If Not bolKirikomiShow Then Exit Sub
        ' With no gap there is nowhere for the text, so nothing is drawn.
        If myZahyo.noriDo = 0 Then Exit Sub
        Dim pos As Tenmon.strcChiheiZahyo
        ' The text goes to a fixed chart position, not one derived from noriDo.
        pos.setValue(12, 45)
        s.drawText2(kirikomiText, _
                    kirikomiFontColor, _
                   kirikomiFontSize, _
                   kirikomiFontName, _
                  "B", 1, pos, g, zoom)

    End Sub
    ''' <summary>
    ''' Copies every field as is; fields holding objects point to the same objects in both copies.
    ''' </summary>
    Public Function Clone() As Seiya
        Return Me.MemberwiseClone()
    End Function
End Class
