''' <summary>
''' Holds the look of a ring drawn around the circle that myZahyo describes, and draws that ring and
''' text laid along arcs onto a Graphics scaled by zoom. draw paints the ring as a pie of radius
''' seiyaR plus wakuWidth that leaves a gap of noriDo degrees. drawHoui, drawLocationDateTimeOther
''' and drawKiritori each choose start points as a strcChiheiZahyo (hoiJi, kodoDo) and pass them to
''' drawString. drawString places one character at a time through myZahyo.toTongariZahyo3, turns
''' each glyph to follow the arc, and returns where the string ends so that callers can chain
''' strings. Every method reads myZahyo when it is called, so changes to it appear on the next draw.
''' </summary>
Public Class Waku
    ''' <summary>
    ''' Only the constructor assigns this reference. Clone copies the reference, so clones draw
    ''' against the same geometry.
    ''' </summary>
    Private myZahyo As Zahyo
    Private clrColor As Color           '枠の色

    Private clrFontColor As Color       '枠の文字の色
    Private clrHouiFontColor As Color       '枠の文字の色 方位
    Private clrLocationFontColor As Color       '枠の文字の色   場所
    Private clrGdayJSTFontColor As Color       '枠の文字の色    
    Private clrTokeiHokuiFontColor As Color       '枠の文字の色   
    Private clrKiritoriFontColor As Color       '枠の文字の色
    Private bolKiritoriShow As Boolean
    Private sngFontSize As Single   'FontSize                 2010/08/11
    Private sngHouiFontSize As Single   'FontSize                 2010/08/11
    Private sngLocationFontSize As Single   'FontSize                 2010/08/11
    Private sngGdayJSTFontSize As Single   'FontSize                 2010/08/11
    Private sngTokeiHokuiFontSize As Single   'FontSize                 2010/08/11
    Private sngKiritoriFontSize As Single   'FontSize 切り取り線の文字                2010/08/11
    Private strFontName As String
    Private strHouiFontName As String
    Private strLocationFontName As String
    Private strGdayJSTFontName As String
    Private strTokeiHokuiFontName As String
    Private strKiritoriFontName As String
    'Zahyoクラスに適正移管  2009/01/22ここから
    Private dblLocationJi As Double             'すでにLocationsクラスに　2009/01/22
    ''' <summary>
    ''' Supplies ken, shi and tokeiHokui to drawLocationDateTimeOther.
    ''' </summary>
    Private stcLocation As Locations.stcLocations
    Private datGdayJST As DateTime      'すでにLocationsクラスに　2009/01/22
    'Zahyoクラスに適正移管  2009/01/22ここまで
    Private strOtherTextSW As String             'Setupクラスに移動？　2009/01/22
    Private strOtherTextSE As String             'Setupクラスに移動？　2009/01/22
    Private strKiritoriText As String             'Setupクラスに移動？　2009/01/22
    ''' <summary>
    ''' These flags start False, so the only text drawn is the kiritori text, which the constructor
    ''' enables, until callers set swTextShow, houiShow and the others.
    ''' </summary>
    Private bolHouiShow As Boolean             '描画要素にするよりない方がよいみたい。描画結果にずれ　　2010/08/21
    Private bolIdoKedoShow As Boolean             '描画要素にするよりない方がよいみたい。描画結果にずれ　　2010/08/21
    Private bolShimachiShow As Boolean             '描画要素にするよりない方がよいみたい。描画結果にずれ　　2010/08/21
    Private bolHouiKanjiShow As Boolean             '描画要素にするよりない方がよいみたい。描画結果にずれ　　2010/08/21
    Private bolGDayJstShow As Boolean             '描画要素にするよりない方がよいみたい。描画結果にずれ　　2010/08/21
    Private bolCopyrightShow As Boolean             '右下のcopyright
    Private bolEStextShow As Boolean             '右中央のText
    Private bolSWtextShow As Boolean             '右下のText

    ''' <summary>
    ''' The per-element colors, sizes and font names are copied from the base values only here.
    ''' Setting fontColor, fontSize or fontName later does not change the houi, Location, GdayJST or
    ''' tokeiHokui values, which must each be set separately.
    ''' </summary>
    Public Sub New(ByVal zahyo As Zahyo)
        myZahyo = zahyo
        clrColor = Color.White
        clrFontColor = Color.Black
        clrHouiFontColor = clrFontColor
        clrLocationFontColor = clrFontColor
        clrGdayJSTFontColor = clrFontColor
        clrTokeiHokuiFontColor = clrFontColor
        clrKiritoriFontColor = Color.Black
        sngFontSize = 10
        sngHouiFontSize = sngFontSize
        sngLocationFontSize = sngFontSize
        sngGdayJSTFontSize = sngFontSize
        sngTokeiHokuiFontSize = sngFontSize
        sngKiritoriFontSize = 12
        strFontName = "ＭＳ ゴシック"
        strHouiFontName = strFontName
        strLocationFontName = strFontName
        strGdayJSTFontName = strFontName
        strTokeiHokuiFontName = strFontName
        strKiritoriFontName = strFontName
        strOtherTextSW = "とんがり星（ぼーし）星見工房"
        strOtherTextSE = "だれでも星座が見つけられる！"
        strKiritoriText = "（　切　　　り　　　取　　　り　）"
        bolKiritoriShow = True
    End Sub
    Public Property copyrightShow() As Boolean
        Get
            copyrightShow = Me.bolCopyrightShow
        End Get
        Set(ByVal value As Boolean)
            Dim s As Boolean
            s = value
        End Set
    End Property
    Public Property swTextShow() As Boolean
        Get
            swTextShow = Me.bolSWtextShow
        End Get
        Set(ByVal value As Boolean)
            Me.bolSWtextShow = value
        End Set
    End Property
    Public Property esTextShow() As Boolean
        Get
            esTextShow = Me.bolEStextShow
        End Get
        Set(ByVal value As Boolean)
            Me.bolEStextShow = value
        End Set
    End Property
    Public Property houiShow() As Boolean
        Get
            houiShow = Me.bolHouiShow
        End Get
        Set(ByVal value As Boolean)
            Me.bolHouiShow = value
        End Set
    End Property
    Public Property houiKanjiShow() As Boolean
        Get
            houiKanjiShow = Me.bolHouiKanjiShow
        End Get
        Set(ByVal value As Boolean)
            Me.bolHouiKanjiShow = value
        End Set
    End Property
    Public Property shimachiShow() As Boolean
        Get
            shimachiShow = Me.bolShimachiShow
        End Get
        Set(ByVal value As Boolean)
            Me.bolShimachiShow = value
        End Set
    End Property
    Public Property idoKedoShow() As Boolean
        Get
            idoKedoShow = Me.bolIdoKedoShow
        End Get
        Set(ByVal value As Boolean)
            Me.bolIdoKedoShow = value
        End Set
    End Property
    Public Property gdayJstShow() As Boolean
        Get
            gdayJstShow = Me.bolGDayJstShow
        End Get
        Set(ByVal value As Boolean)
            Me.bolGDayJstShow = value
        End Set
    End Property
    Public Property kiritoriShow() As Boolean
        Get
            kiritoriShow = Me.bolKiritoriShow
        End Get
        Set(ByVal value As Boolean)
            Me.bolKiritoriShow = value
        End Set
    End Property
    ''' <summary>
    ''' drawKiritori draws this text at two points, each time split so that the halves run away from
    ''' the point in opposite directions.
    ''' </summary>
    Public Property kiritoriText() As String
        Get
            kiritoriText = Me.strKiritoriText
        End Get
        Set(ByVal value As String)
            Me.strKiritoriText = value
        End Set
    End Property
    ''' <summary>
    ''' Fill color of the ring in draw. A value of White also gets a black outline there.
    ''' </summary>
    Public Property color() As Color
        Get
            color = Me.clrColor
        End Get
        Set(ByVal Value As Color)
            Me.clrColor = Value
        End Set
    End Property
    Public Property fontColor() As Color
        Get
            fontColor = Me.clrFontColor
        End Get
        Set(ByVal Value As Color)
            Me.clrFontColor = Value
        End Set
    End Property
    Public Property houiFontColor() As Color
        Get
            houiFontColor = Me.clrHouiFontColor
        End Get
        Set(ByVal Value As Color)
            Me.clrHouiFontColor = Value
        End Set
    End Property
    Public Property LocationFontColor() As Color
        Get
            LocationFontColor = Me.clrLocationFontColor
        End Get
        Set(ByVal Value As Color)
            Me.clrLocationFontColor = Value
        End Set
    End Property
    Public Property GdayJSTFontColor() As Color
        Get
            GdayJSTFontColor = Me.clrGdayJSTFontColor
        End Get
        Set(ByVal Value As Color)
            Me.clrGdayJSTFontColor = Value
        End Set
    End Property
    Public Property tokeiHokuiFontColor() As Color
        Get
            tokeiHokuiFontColor = Me.clrTokeiHokuiFontColor
        End Get
        Set(ByVal Value As Color)
            Me.clrTokeiHokuiFontColor = Value
        End Set
    End Property
    Public Property kiritoriFontColor() As Color
        Get
            kiritoriFontColor = Me.clrKiritoriFontColor
        End Get
        Set(ByVal Value As Color)
            Me.clrKiritoriFontColor = Value
        End Set
    End Property

    ''' <summary>
    ''' drawString multiplies this by zoom to get a pixel size. Among the draw methods, only the SW
    ''' and SE texts use it.
    ''' </summary>
    Public Property fontSize() As Single
        Get
            fontSize = Me.sngFontSize
        End Get
        Set(ByVal Value As Single)
            Me.sngFontSize = Value
        End Set
    End Property

    Public Property houiFontSize() As Single
        Get
            houiFontSize = Me.sngHouiFontSize
        End Get
        Set(ByVal Value As Single)
            Me.sngHouiFontSize = Value
        End Set
    End Property
    Public Property LocationFontSize() As Single
        Get
            LocationFontSize = Me.sngLocationFontSize
        End Get
        Set(ByVal Value As Single)
            Me.sngLocationFontSize = Value
        End Set
    End Property
    Public Property GdayJSTFontSize() As Single
        Get
            GdayJSTFontSize = Me.sngGdayJSTFontSize
        End Get
        Set(ByVal Value As Single)
            Me.sngGdayJSTFontSize = Value
        End Set
    End Property
    Public Property tokeiHokuiFontSize() As Single
        Get
            tokeiHokuiFontSize = Me.sngTokeiHokuiFontSize
        End Get
        Set(ByVal Value As Single)
            Me.sngTokeiHokuiFontSize = Value
        End Set
    End Property
    Public Property kiritoriFontSize() As Single
        Get
            kiritoriFontSize = Me.sngKiritoriFontSize
        End Get
        Set(ByVal Value As Single)
            Me.sngKiritoriFontSize = Value
        End Set
    End Property
    Public Property fontName() As String
        Get
            fontName = Me.strFontName
        End Get
        Set(ByVal Value As String)
            Me.strFontName = Value
        End Set
    End Property
    Public Property houiFontName() As String
        Get
            houiFontName = Me.strHouiFontName
        End Get
        Set(ByVal Value As String)
            Me.strHouiFontName = Value
        End Set
    End Property
    Public Property LocationFontName() As String
        Get
            LocationFontName = Me.strLocationFontName
        End Get
        Set(ByVal Value As String)
            Me.strLocationFontName = Value
        End Set
    End Property
    Public Property GdayJSTFontName() As String
        Get
            GdayJSTFontName = Me.strGdayJSTFontName
        End Get
        Set(ByVal Value As String)
            Me.strGdayJSTFontName = Value
        End Set
    End Property
    Public Property tokeiHokuiFontName() As String
        Get
            tokeiHokuiFontName = Me.strTokeiHokuiFontName
        End Get
        Set(ByVal Value As String)
            Me.strTokeiHokuiFontName = Value
        End Set
    End Property
    Public Property kiritoriFontName() As String
        Get
            kiritoriFontName = Me.strKiritoriFontName
        End Get
        Set(ByVal Value As String)
            Me.strKiritoriFontName = Value
        End Set
    End Property
    'Zahyoクラスに適正移管  2009/01/22ここから
    Public Property Location() As Locations.stcLocations
        Get
            Location = Me.stcLocation
        End Get
        Set(ByVal Value As Locations.stcLocations)
            Me.stcLocation = Value
        End Set
    End Property
    Public Property gDayJST() As DateTime
        Get
            gDayJST = Me.datGdayJST
        End Get
        Set(ByVal Value As DateTime)
            Me.datGdayJST = Value
        End Set
    End Property
    'Zahyoクラスに適正移管  2009/01/22ここまで
    'setupクラスに移動検討   右下の欄外の文字
    Public Property otherTextSW() As String
        Get
            otherTextSW = Me.strOtherTextSW
        End Get
        Set(ByVal Value As String)
            Me.strOtherTextSW = Value
        End Set
    End Property
    Public Property otherTextSE() As String
        Get
            otherTextSE = Me.strOtherTextSE
        End Get
        Set(ByVal Value As String)
            Me.strOtherTextSE = Value
        End Set
    End Property
    ''' <summary>
    ''' The pie is filled to its center; no inner circle is cut out. Anything already drawn inside
    ''' radius seiyaR plus wakuWidth is therefore painted over, except in the gap.
    ''' </summary>
    Public Sub draw(ByVal g As System.Drawing.Graphics, ByVal zoom As Double)

        '円の外からWakuwidth分だけ幅を確保している。　2010/09/19
        '現在は外幅である。問題なしのはず。2010/09/19


        Dim myBrush As New System.Drawing.SolidBrush(Me.clrColor)
        Dim myPen As New System.Drawing.Pen(Me.clrColor)
        Dim x, y, width, height As Integer
        Dim extendedR As Integer
        ' Outer radius before zoom. With seiyaR 300 and wakuWidth 30 this is 330, which gives a
        ' square 660 wide.
        extendedR = myZahyo.seiyaR + myZahyo.wakuWidth
        ' The Double products are rounded when assigned to Integer. With X0 400, extendedR 330 and
        ' zoom 1.5, x is (400 - 330) * 1.5 = 105.
        x = (Me.myZahyo.X0 - extendedR) * zoom
        y = (Me.myZahyo.Y0 - extendedR) * zoom
        width = extendedR * 2 * zoom
        height = extendedR * 2 * zoom


        ' These are Integers, so the start angle is rounded to a whole degree.
        Dim dblSou, dblHou As Integer
        ' GDI+ angles run clockwise from the positive x axis, so 90 points straight down. With
        ' noriDo 20, the pie starts at 100 and sweeps 340, which leaves an open gap from 80 to 100
        ' centered below the circle.
        dblSou = 90 + myZahyo.noriDo / 2
        dblHou = 360 - myZahyo.noriDo
        If Me.clrColor = Color.White Then

            g.FillPie(myBrush, x, y, width, height, dblSou, dblHou)
            g.DrawPie(Pens.Black, x, y, width, height, dblSou, dblHou)

        Else
            g.FillPie(myBrush, x, y, width, height, dblSou, dblHou)
        End If
        myBrush.Dispose()
        myPen.Dispose()

    End Sub
    ''' <summary>
    ''' Writes the four direction letters at altitude 0, each centered on its point. Nothing is
    ''' drawn unless houiShow is set.
    ''' </summary>
    Public Sub drawHoui(ByVal g As System.Drawing.Graphics, ByVal zoom As Double)

        Dim myPen As New System.Drawing.Pen(Me.clrColor)
        Dim myBrush As New System.Drawing.SolidBrush(Me.clrColor)
        Dim chiheiPoint As Tenmon.strcChiheiZahyo
        Dim n, e, s, w As String        '方位n,e,s,w   Waku pointの唯一の理由が方位　2010/01/11

        If houiKanjiShow Then
            n = "北"
            e = "東"
            s = "南"
            w = "西"
        Else
            n = "Ｎ"
            e = "Ｅ"
            s = "Ｓ"
            w = "Ｗ"
        End If

        If houiShow Then
            'NSEW begin
            With chiheiPoint
                ' hoiJi runs from -12 to 12 around the ring, so S is drawn at both ends, once
                ' beside each edge of the gap. By drawString's rotation with noriDo 20, the S at
                ' 12 is turned 10 degrees and the S at -12 is turned 350.
                .setValue(0, 0)
                drawString(g, zoom, n, chiheiPoint, strHouiFontName, sngHouiFontSize, clrHouiFontColor, False, StringAlignment.Center)
                .setValue(6, 0)
                drawString(g, zoom, e, chiheiPoint, strHouiFontName, sngHouiFontSize, clrHouiFontColor, False, StringAlignment.Center)
                .setValue(-6, 0)
                drawString(g, zoom, w, chiheiPoint, strHouiFontName, sngHouiFontSize, clrHouiFontColor, False, StringAlignment.Center)
                .setValue(-12, 0)
                drawString(g, zoom, s, chiheiPoint, strHouiFontName, sngHouiFontSize, clrHouiFontColor, False, StringAlignment.Center)
                .setValue(12, 0)
                drawString(g, zoom, s, chiheiPoint, strHouiFontName, sngHouiFontSize, clrHouiFontColor, False, StringAlignment.Center)
            End With
            'NSEW end

        End If
        myPen.Dispose()
        myBrush.Dispose()

    End Sub
    ''' <summary>
    ''' Lays out up to five captions at altitude -0.3. Only the ken/shi label's end point is carried
    ''' forward, so the coordinate text starts where that label ends, or at 0.5 when the label is
    ''' hidden.
    ''' </summary>
    Public Sub drawLocationDateTimeOther(ByVal g As System.Drawing.Graphics, ByVal zoom As Double)

        Dim chiheiPoint As Tenmon.strcChiheiZahyo
        Dim str As String
        Dim prevStrEnd As Double


        prevStrEnd = 0.5

        If shimachiShow Then
            With chiheiPoint
                .setValue(prevStrEnd, -0.3)

                str = stcLocation.ken & stcLocation.shi & "版"
                'Zahyoに移動できればすばらしい。MODELとして。　　2009/01/22
                'Waku pointとして集中しZahyoの領域が広がる印象。
                prevStrEnd = drawString(g, zoom, str, chiheiPoint, strLocationFontName, sngLocationFontSize, clrLocationFontColor, False, StringAlignment.Center)
            End With

        End If
        If idoKedoShow Then
            With chiheiPoint
                .setValue(prevStrEnd, -0.3)

                ' For example, E135°30′N35° becomes (東経135度30分・北緯35度).
                str = "(" & stcLocation.tokeiHokui & ")"
                str = str.Replace("E", "東経")
                str = str.Replace("N", "・北緯")
                str = str.Replace("°", "度")
                str = str.Replace("′", "分")
                str = str.Replace("″", "秒")
                drawString(g, zoom, str, chiheiPoint, strTokeiHokuiFontName, sngTokeiHokuiFontSize, clrTokeiHokuiFontColor, False, StringAlignment.Center)
            End With
        End If

        If gdayJstShow Then
            With chiheiPoint
                ' Drawn in reverse from -0.5. The last character sits at -0.5 and earlier
                ' characters go toward lower hoiJi, which mirrors the label that starts at 0.5.
                .setValue(-0.5, -0.3)


                ' No field is zero-padded, so a minute value of 5 prints as 5分, not 05分.
                str = "観測日時" & "　" & datGdayJST.Year.ToString & "年" & datGdayJST.Month.ToString & "月" & datGdayJST.Day.ToString & "日" & datGdayJST.Hour.ToString & "時" & datGdayJST.Minute.ToString & "分"
                'Zahyoに移動できればすばらしい。MODELとして。　　2009/01/22
                drawString(g, zoom, str, chiheiPoint, strGdayJSTFontName, sngGdayJSTFontSize, clrGdayJSTFontColor, True, StringAlignment.Center)
            End With
        End If
        If swTextShow Then
            With chiheiPoint
                ' Starts at -11.5, next to the S at -12, and runs toward higher hoiJi.
                .setValue(-11.5, -0.3)

                str = strOtherTextSW
                Me.drawString(g, zoom, str, chiheiPoint, strFontName, sngFontSize, clrFontColor, False, StringAlignment.Center)
            End With

        End If

        If esTextShow Then
            With chiheiPoint
                .setValue(6.5, -0.3)
                str = strOtherTextSE
                Me.drawString(g, zoom, str, chiheiPoint, strFontName, sngFontSize, clrFontColor, False, StringAlignment.Center)
            End With

            'Zahyoに移動できればすばらしい。MODELとして。　　2009/01/22

        End If
    End Sub
    ''' <summary>
    ''' Draws kiritoriText twice, at hoiJi 0 and at the far position computed below. At each point
    ''' str2 runs backward and str1 runs forward.
    ''' </summary>
    Public Sub drawKiritori(ByVal g As System.Drawing.Graphics, ByVal zoom As Double)
        Dim chiheiPoint As Tenmon.strcChiheiZahyo
        Dim y As Single
        Dim str2 As String
        Dim size As Integer
        Dim str1 As String
        If bolKiritoriShow Then
            ' drawString's spacing treats 90 degrees of altitude as seiyaR, so the ring width
            ' becomes 90 * wakuWidth / seiyaR degrees. With wakuWidth 30 and seiyaR 300 that is 9,
            ' so y is -9.5, just beyond the ring's width.
            y = -0.5 - (90 * myZahyo.wakuWidth / myZahyo.seiyaR)
            ' The text is split at Int(size / 2). With a length of 16, str2 holds the first 8
            ' characters and str1 the last 8; with 17, str1 also holds the middle one. An empty
            ' text draws nothing.
            size = strKiritoriText.Length
            str1 = strKiritoriText.Substring(Int(size / 2))
            str2 = strKiritoriText.Substring(0, Int(size / 2))
            With chiheiPoint
                .setValue(0, y)
                ' str2 is drawn in reverse with Far alignment and str1 forward with Near
                ' alignment, so the two halves meet at the chosen point.
                drawString(g, zoom, str2, chiheiPoint, kiritoriFontName, kiritoriFontSize, kiritoriFontColor, True, StringAlignment.Far)
                drawString(g, zoom, str1, chiheiPoint, kiritoriFontName, kiritoriFontSize, kiritoriFontColor, False, StringAlignment.Near)
                ' Divides out the narrowing in drawString's rotation. With noriDo 20, x is 12 *
                ' 360 / 340 ≈ 12.71, and 180 - 12.71 * 15 * 340 / 360 = 0, which is half a turn
                ' from the copy at hoiJi 0.
                Dim x As Single = 12 * 360 / (360 - myZahyo.noriDo)
                .setValue(x, y)
                drawString(g, zoom, str2, chiheiPoint, kiritoriFontName, kiritoriFontSize, kiritoriFontColor, True, StringAlignment.Far)
                drawString(g, zoom, str1, chiheiPoint, kiritoriFontName, kiritoriFontSize, kiritoriFontColor, False, StringAlignment.Near)
            End With

        End If
    End Sub
    ''' <summary>
    ''' Draws strString one character at a time from chihei. It returns the hoiJi just past the last
    ''' character, in the caller's units. When bolRorL is True it walks from the last character
    ''' toward lower hoiJi. fmt aligns each glyph about its own point.
    ''' </summary>
    Private Function drawString(ByVal g As System.Drawing.Graphics, ByVal zoom As Double, ByVal strString As String, ByVal chihei As Tenmon.strcChiheiZahyo, ByVal strStringFontName As String, ByVal sngStringFontSize As Single, ByVal clrStringFontColor As Color, ByVal bolRorL As Boolean, ByVal fmt As StringAlignment) As Double

        Dim i As Integer
        Dim x As Integer
        Dim y As Integer
        Dim angle As Integer
        Dim str As String
        Dim sizeStr As Double
        Dim asc As Integer
        Dim strLength As Integer
        Dim st, en, stp As Integer

        Dim fntSize As Single
        Dim matrix As Drawing2D.Matrix
        Dim matrix2 As New Drawing2D.Matrix
        Dim pnt As PointF
        Dim fnt As Font
        Dim drawBrush As New SolidBrush(clrStringFontColor)
        Dim drawFormat As New StringFormat
        Dim chiheiTmpPoint As Tenmon.strcChiheiZahyo    '地平座標の作業用


        ' The unit is GraphicsUnit.Pixel, so size 10 at zoom 1.5 gives a 15-pixel font regardless
        ' of the Graphics resolution.
        fntSize = sngStringFontSize * zoom

        ' If the family name cannot be found, the FontFamily constructor throws, and the default
        ' family that the class constructor assigns is used instead.
        Try
            fnt = New Font(New FontFamily(strStringFontName), fntSize, FontStyle.Regular, GraphicsUnit.Pixel)
        Catch ex As Exception
            fnt = New Font(New FontFamily("ＭＳ ゴシック"), fntSize, FontStyle.Regular, GraphicsUnit.Pixel)
        End Try

        drawFormat.Alignment = fmt
        drawFormat.LineAlignment = StringAlignment.Near
        strLength = Len(strString)
        chiheiTmpPoint = chihei

        If bolRorL = True Then

            st = strLength
            en = 1
            stp = -1
        Else
            st = 1
            en = strLength
            stp = 1
        End If
        For i = st To en Step stp
            str = Mid(strString, i, 1) 'Ｍid(文字列,n,m)　文字列のn番目からm個
            asc = Microsoft.VisualBasic.Asc(str)
            ' Asc values from 0 to 255 count as narrow characters, which shortens the step taken
            ' before them.
            If 0 <= asc And asc <= 255 Then
                sizeStr *= 0.7
            End If
            ' Converts the previous glyph's width into hoiJi. The circle at altitude kodoDo has
            ' circumference 2π·seiyaR·(90 - kodoDo)/90, and 24 hoiJi span 360 - noriDo degrees.
            ' With noriDo 0, seiyaR 300, kodoDo 0 and a width of 12, the step is 12 * 24 / 1885 ≈
            ' 0.153. sizeStr starts at 0, so the first character sits exactly at chihei.
            chiheiTmpPoint.hoiJi += stp * sizeStr / zoom * 24 * 360 / (360 - myZahyo.noriDo) / (2 * Math.PI * myZahyo.seiyaR * (90 - chihei.kodoDo) / 90)

            ' The result is in units before zoom and is rounded to Integer before zoom is applied.
            x = myZahyo.toTongariZahyo3(chiheiTmpPoint).x
            y = myZahyo.toTongariZahyo3(chiheiTmpPoint).y


            x = x * zoom
            y = y * zoom

            pnt = New PointF(x, y)
            ' hoiJi 0 gives 180 degrees. Each unit of hoiJi turns the glyph by 15 * (360 - noriDo)
            ' / 360 degrees, which is 15 when noriDo is 0. The result is rounded to an Integer.
            angle = 180 - chiheiTmpPoint.hoiJi * 15 * (360 - myZahyo.noriDo) / 360
            matrix2.Reset()

            ' matrix2 holds only this rotation. It replaces g.Transform for a single DrawString
            ' call, and the saved copy is then restored and disposed. Any transform the caller had
            ' set is not applied to the glyph itself.
            matrix2.RotateAt(angle, pnt, Drawing2D.MatrixOrder.Append)
            matrix = g.Transform
            g.Transform = matrix2
            g.DrawString(str, fnt, drawBrush, x, y, drawFormat)
            g.Transform = matrix
            matrix.Dispose()
            ' The next step uses the font's em size, cut to 40% for a period and to 70% for other
            ' narrow characters.
            sizeStr = fnt.Size
            asc = Microsoft.VisualBasic.Asc(str)
            If str = "." Then
                sizeStr *= 0.4
            ElseIf 0 <= asc And asc <= 255 Then
                sizeStr *= 0.7
            End If
        Next i

        matrix2.Dispose()
        drawFormat.Dispose()
        fnt.Dispose()
        drawBrush.Dispose()
        ' Steps once more past the last glyph so that the returned hoiJi marks where a following
        ' string can start.
        chiheiTmpPoint.hoiJi += stp * sizeStr / zoom * 24 * 360 / (360 - myZahyo.noriDo) / (2 * Math.PI * myZahyo.seiyaR * (90 - chihei.kodoDo) / 90)

        Return chiheiTmpPoint.hoiJi


    End Function

    ''' <summary>
    ''' MemberwiseClone copies fields shallowly. The clone shares myZahyo, while its own settings
    ''' can change independently.
    ''' </summary>
    Public Function Clone() As Waku
        Return Me.MemberwiseClone()
    End Function
End Class
