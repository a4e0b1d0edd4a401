' Builds and paints a sky chart from many drawing components that share one Zahyo coordinate
' object and one Sun. TongariBoshi owns the components. Its property setters pass each observer or
' display setting down to the components that use it. Its draw method paints every component in a
' fixed layer order onto one Graphics at one zoom. UserSquares and UserTexts hold user-added
' rectangles and text items in fixed 1-based arrays. UserTexts also expands placeholder tags from
' the stored location and time before drawing.
Imports System.Drawing

''' <summary>
''' Owns every chart component and keeps their shared settings in step. A value set here is copied
''' into each component that needs it, so a caller changes settings through this class rather than
''' on the parts one by one.
''' </summary>
Public Class TongariBoshi
    Private dblZoom As Double                           '縮尺

    Private dblHokuiDo As Double   '北緯
    Private dblTokeiDo As Double   '東経
    Private strPaper As String          '印刷出力用紙

    Private bolChukoHakumeShow As Boolean
    Private bolKogaiShow As Boolean
    Private intKogaiLeval As Integer

    ''' <summary>
    ''' Observation time. The gDayJST setter copies it to all time-dependent components and to
    ''' UserTexts, which uses it for the $DateTime$ tag.
    ''' </summary>
    Private datGDayJST As Date

    ''' <summary>
    ''' Combined latitude and longitude record. hokuiDo and tokeiDo each update one part of it, then
    ''' pass the whole record on.
    ''' </summary>
    Private strcIdoKeido As Tenmon.strcIdoKeidoZahyo

    Private strcLocation As Locations.stcLocations

    ''' <summary>
    ''' One coordinate object created here and handed to nearly every component, so all of them map
    ''' positions the same way.
    ''' </summary>
    Private myZahyo As Zahyo = New Zahyo()
    Private myWaku As Waku
    Private mySeiya As Seiya
    Private myKoses As Koses
    Private myKosesYALE45 As Koses
    Private mySeiza As Seizas
    Private myAmanogawa As Amanogawa
    Private myNames As Names
    Private myUserLines As UserLines
    Private myUserSquares As UserSquares
    Private myUserTexts As UserTexts
    Private mySun As Sun
    Private myMoon As Moon
    Private myMercury As Wakuse
    Private myVenus As Wakuse
    Private myMars As Wakuse
    Private myJupiter As Wakuse
    Private mySaturn As Wakuse
    Private myChujis As Chujis
    Private myLandscape As Landscape
    Private myComet As Comet
    Private myRyuseguns As Ryuseguns
    Private myMessiers As Messiers


    ''' <summary>
    ''' Construction order matters: mySun is built first because most components take it,
    ''' myKosesYALE45 comes before mySeiza, mySeiza before myNames, and mySeiya before myLandscape.
    ''' Zoom starts at 1, so drawing is unscaled until it is changed.
    ''' </summary>
    Sub New()

        mySun = New Sun(myZahyo)
        myWaku = New Waku(myZahyo)
        mySeiya = New Seiya(myZahyo, mySun)
        myKoses = New Koses(myZahyo, mySun, "YALE")
        myKosesYALE45 = New Koses(myZahyo, mySun, "YALE45")
        mySeiza = New Seizas(myKosesYALE45)
        myAmanogawa = New Amanogawa(myZahyo, mySun, "MILKYWAY")
        myNames = New Names(mySeiza)
        myUserLines = New UserLines(myZahyo)
        myUserTexts = New UserTexts(myZahyo)
        myUserSquares = New UserSquares(myZahyo)
        myMoon = New Moon(myZahyo, mySun)
        myMercury = New Wakuse(myZahyo, mySun, 0, "MERCURY")
        myVenus = New Wakuse(myZahyo, mySun, 1, "VENUS")
        myMars = New Wakuse(myZahyo, mySun, 2, "MARS")
        myJupiter = New Wakuse(myZahyo, mySun, 3, "JUPITER")
        mySaturn = New Wakuse(myZahyo, mySun, 4, "SATURN")
        myChujis = New Chujis(myZahyo, "chuji.gif")
        myLandscape = New Landscape(mySeiya, mySun, TongariDefaultLandscapeFileName)
        myComet = New Comet(myZahyo, mySun)
        myRyuseguns = New Ryuseguns(myZahyo, mySun)
        myMessiers = New Messiers(myZahyo, mySun)
        dblZoom = 1

    End Sub
    ''' <summary>
    ''' Pushed to the star, Milky Way, name, constellation and sky-background components. The
    ''' planets, Sun, Moon and user items do not receive it.
    ''' </summary>
    Property kogaiLevel() As Integer
        Get
            Return intKogaiLeval
        End Get
        Set(ByVal Value As Integer)
            intKogaiLeval = Value
            myKoses.kogaiLevel = Value
            myAmanogawa.kogaiLevel = Value
            myNames.kogaiLevel = Value
            mySeiza.kogaiLevel = Value
            mySeiya.kogaiLevel = Value
        End Set
    End Property
    Property kogaiShow() As Boolean
        Get
            Return bolKogaiShow
        End Get
        Set(ByVal Value As Boolean)
            bolKogaiShow = Value
            myKoses.kogaiShow = Value
            myNames.kogaiShow = Value
            myAmanogawa.kogaiShow = Value
            mySeiza.kogaiShow = Value
            mySeiya.kogaiShow = Value
        End Set
    End Property
    ''' <summary>
    ''' Reaches the sky, star, constellation and body components. Waku, Landscape, Chujis and the
    ''' user lines, texts and squares are not told.
    ''' </summary>
    Property chukoHakumeShow() As Boolean
        Get
            Return bolChukoHakumeShow
        End Get
        Set(ByVal Value As Boolean)
            bolChukoHakumeShow = Value
            mySeiya.chukoHakumeShow = Value
            myKoses.chukoHakumeShow = Value
            mySeiza.chukoHakumeShow = Value
            myNames.chukoHakumeShow = Value
            myAmanogawa.chukoHakumeShow = Value
            mySun.chukoHakumeShow = Value
            myMoon.chukoHakumeShow = Value
            myMercury.chukoHakumeShow = Value
            myMars.chukoHakumeShow = Value
            myVenus.chukoHakumeShow = Value
            myJupiter.chukoHakumeShow = Value
            mySaturn.chukoHakumeShow = Value
            myComet.chukoHakumeShow = Value
            myRyuseguns.chukoHakumeShow = Value
            myMessiers.chukoHakumeShow = Value
        End Set
    End Property


    Property paper() As String
        Get
            Return strPaper
        End Get
        Set(ByVal Value As String)
            strPaper = Value
        End Set
    End Property
    ''' <summary>
    ''' Only Waku and UserTexts get the location. UserTexts needs it for the $PrefCity$ and
    ''' $Location$ tags.
    ''' </summary>
    Property Location() As Locations.stcLocations
        Get
            Return strcLocation
        End Get
        Set(ByVal Value As Locations.stcLocations)
            strcLocation = Value
            myWaku.Location = Me.strcLocation
            myUserTexts.Location = Me.strcLocation
        End Set

    End Property

    ''' <summary>
    ''' Changes only the latitude part of strcIdoKeido, then sends the whole record to every
    ''' component that computes positions. myKosesYALE45 is never set directly; the record goes to
    ''' mySeiza.koses instead.
    ''' </summary>
    Property hokuiDo() As Double
        Get
            Return dblHokuiDo
        End Get
        Set(ByVal Value As Double)
            dblHokuiDo = Value
            strcIdoKeido.hokuiDo = Value
            myKoses.idoKeido = strcIdoKeido
            mySeiza.koses.idoKeido = strcIdoKeido
            myAmanogawa.idoKeido = strcIdoKeido
            myNames.idoKeido = strcIdoKeido
            mySun.idokeido = strcIdoKeido
            myMoon.idokeido = strcIdoKeido
            myMercury.idokeido = strcIdoKeido
            myMars.idokeido = strcIdoKeido
            myVenus.idokeido = strcIdoKeido
            myJupiter.idokeido = strcIdoKeido
            mySaturn.idokeido = strcIdoKeido
            myComet.idokeido = strcIdoKeido
            myRyuseguns.idoKeido = strcIdoKeido
            myMessiers.idoKeido = strcIdoKeido

        End Set
    End Property
    Property tokeiDo() As Double
        Get
            Return dblTokeiDo
        End Get
        Set(ByVal Value As Double)
            dblTokeiDo = Value
            strcIdoKeido.tokeiDo = Value
            myKoses.idoKeido = strcIdoKeido
            mySeiza.koses.idoKeido = strcIdoKeido
            myAmanogawa.idoKeido = strcIdoKeido
            myNames.idoKeido = strcIdoKeido

            mySun.idokeido = strcIdoKeido
            myMoon.idokeido = strcIdoKeido
            myMercury.idokeido = strcIdoKeido
            myMars.idokeido = strcIdoKeido
            myVenus.idokeido = strcIdoKeido
            myJupiter.idokeido = strcIdoKeido
            mySaturn.idokeido = strcIdoKeido
            myComet.idokeido = strcIdoKeido
            myRyuseguns.idoKeido = strcIdoKeido
            myMessiers.idoKeido = strcIdoKeido
        End Set
    End Property
    ''' <summary>
    ''' Replaces the whole record and sends it on like hokuiDo does. It does not update dblHokuiDo
    ''' or dblTokeiDo, so the hokuiDo and tokeiDo getters can then return older values.
    ''' </summary>
    Property idoKeido() As Tenmon.strcIdoKeidoZahyo
        Get
            Return strcIdoKeido
        End Get
        Set(ByVal Value As Tenmon.strcIdoKeidoZahyo)
            strcIdoKeido = Value
            myKoses.idoKeido = strcIdoKeido
            mySeiza.koses.idoKeido = strcIdoKeido
            myAmanogawa.idoKeido = strcIdoKeido
            myNames.idoKeido = strcIdoKeido

            mySun.idokeido = strcIdoKeido
            myMoon.idokeido = strcIdoKeido
            myMercury.idokeido = strcIdoKeido
            myMars.idokeido = strcIdoKeido
            myVenus.idokeido = strcIdoKeido
            myJupiter.idokeido = strcIdoKeido
            mySaturn.idokeido = strcIdoKeido
            myComet.idokeido = strcIdoKeido
            myRyuseguns.idoKeido = strcIdoKeido
            myMessiers.idoKeido = strcIdoKeido
        End Set
    End Property
    ''' <summary>
    ''' Waku gets the time here even though it gets no latitude or longitude, and UserTexts gets it
    ''' for tag expansion.
    ''' </summary>
    Property gDayJST() As Date
        Get
            Return datGDayJST
        End Get
        Set(ByVal Value As Date)
            datGDayJST = Value
            myKoses.gDayJST = datGDayJST
            mySeiza.koses.gDayJST = datGDayJST
            myWaku.gDayJST = datGDayJST
            myAmanogawa.gDayJST = datGDayJST
            mySun.gDayJst = datGDayJST
            myMoon.gDayJst = datGDayJST
            myMercury.gDayJst = datGDayJST
            myMars.gDayJst = datGDayJST
            myVenus.gDayJst = datGDayJST
            myJupiter.gDayJst = datGDayJST
            mySaturn.gDayJst = datGDayJST
            myNames.gDayJST = datGDayJST
            myComet.gDayJst = datGDayJST
            myRyuseguns.gDayJST = datGDayJST
            myMessiers.gDayJST = datGDayJST
            myUserTexts.gDayJST = datGDayJST
        End Set

    End Property
    ''' <summary>
    ''' Scale factor that draw passes to every component. Changing it does not alter any stored
    ''' position.
    ''' </summary>
    Property zoom() As Double

        Get
            Return dblZoom
        End Get
        Set(ByVal Value As Double)
            dblZoom = Value
        End Set
    End Property
    ''' <summary>
    ''' This setter and the component setters below only swap the reference. The new object gets
    ''' none of the current latitude, time or display settings until one of those properties is set
    ''' again.
    ''' </summary>
    Property seiya() As Seiya
        Get
            Return mySeiya
        End Get
        Set(ByVal Value As Seiya)
            mySeiya = Value
        End Set

    End Property
    Property waku() As Waku
        Get
            Return myWaku
        End Get
        Set(ByVal Value As Waku)
            myWaku = Value
        End Set

    End Property
    Property seiza() As Seizas
        Get
            Return mySeiza
        End Get
        Set(ByVal Value As Seizas)
            mySeiza = Value
        End Set

    End Property
    Property koses() As Koses
        Get
            Return myKoses
        End Get
        Set(ByVal Value As Koses)
            myKoses = Value
        End Set

    End Property
    Property amanogawa() As Amanogawa
        Get
            Return myAmanogawa
        End Get
        Set(ByVal Value As Amanogawa)
            myAmanogawa = Value
        End Set

    End Property
    Property zahyo() As Zahyo
        Get
            Return myZahyo
        End Get
        Set(ByVal Value As Zahyo)
            myZahyo = Value
        End Set

    End Property
    Property names() As Names
        Get
            Return myNames
        End Get
        Set(ByVal Value As Names)
            myNames = Value
        End Set
    End Property

    Property sun() As Sun
        Get
            Return mySun
        End Get
        Set(ByVal Value As Sun)
            mySun = Value
        End Set
    End Property

    Property moon() As Moon
        Get
            Return myMoon
        End Get
        Set(ByVal Value As Moon)
            myMoon = Value
        End Set
    End Property
    Property mercury() As Wakuse
        Get
            Return myMercury
        End Get
        Set(ByVal Value As Wakuse)
            myMercury = Value
        End Set
    End Property
    Property venus() As Wakuse
        Get
            Return myVenus
        End Get
        Set(ByVal Value As Wakuse)
            myVenus = Value
        End Set
    End Property
    Property mars() As Wakuse
        Get
            Return myMars
        End Get
        Set(ByVal Value As Wakuse)
            myMars = Value
        End Set
    End Property
    Property jupiter() As Wakuse
        Get
            Return myJupiter
        End Get
        Set(ByVal Value As Wakuse)
            myJupiter = Value
        End Set
    End Property
    Property saturn() As Wakuse
        Get
            Return mySaturn
        End Get
        Set(ByVal Value As Wakuse)
            mySaturn = Value
        End Set
    End Property
    Property userLines() As UserLines
        Get
            Return myUserLines
        End Get
        Set(ByVal Value As UserLines)
            myUserLines = Value
        End Set

    End Property
    Property userTexts() As UserTexts
        Get
            Return myUserTexts
        End Get
        Set(ByVal Value As UserTexts)
            myUserTexts = Value
        End Set

    End Property
    Property userSquares() As UserSquares
        Get
            Return myUserSquares
        End Get
        Set(ByVal Value As UserSquares)
            myUserSquares = Value
        End Set

    End Property
    Property chujis() As Chujis
        Get
            Return myChujis
        End Get
        Set(ByVal Value As Chujis)
            myChujis = Value
        End Set
    End Property
    Property landscape() As Landscape
        Get
            Return myLandscape
        End Get
        Set(ByVal Value As Landscape)
            myLandscape = Value
        End Set

    End Property
    Property comet() As Comet
        Get
            Return myComet
        End Get
        Set(ByVal Value As Comet)
            myComet = Value
        End Set

    End Property

    Property ryusegun() As Ryuseguns
        Get
            Return myRyuseguns
        End Get
        Set(ByVal Value As Ryuseguns)
            myRyuseguns = Value
        End Set
    End Property
    Property messiers() As Messiers
        Get
            Return myMessiers
        End Get
        Set(ByVal Value As Messiers)
            myMessiers = Value
        End Set
    End Property

    ''' <summary>
    ''' Paints the layers in a fixed order; each later call paints over earlier ones. Frame and sky
    ''' background come first, then Milky Way, stars, constellations and names, then Sun, Moon and
    ''' planets, then other objects, then the landscape, user items and Chujis on top.
    ''' </summary>
    Public Sub draw(ByVal g As Graphics)

        mySun.draw(g, zoom)

        myWaku.draw(g, zoom)
        myWaku.drawHoui(g, zoom)
        myWaku.drawLocationDateTimeOther(g, zoom)
        myWaku.drawKiritori(g, zoom)

        mySeiya.draw(g, zoom)
        mySeiya.drawHoui(g, zoom)
        mySeiya.drawKodo(g, zoom)
        mySeiya.drawKirikomi(g, zoom)


        myAmanogawa.draw(g, zoom)
        myKoses.draw(g, zoom)

        mySeiza.draw(g, zoom)
        myNames.draw(g, zoom)

        mySun.draw(g, zoom)

        myMoon.draw(g, zoom)
        myMoon.drawGetsure(g, zoom)

        myMercury.draw(g, zoom)
        myVenus.draw(g, zoom)
        myMars.draw(g, zoom)
        myJupiter.draw(g, zoom)
        mySaturn.draw(g, zoom)
        ' Planet names are drawn after all five planet bodies, so no planet disk covers another
        ' planet's label.
        myMercury.nameDraw(g, zoom)
        myVenus.nameDraw(g, zoom)
        myMars.nameDraw(g, zoom)
        myJupiter.nameDraw(g, zoom)
        mySaturn.nameDraw(g, zoom)

        myComet.draw(g, zoom)
        myComet.nameDraw(g, zoom)
        myRyuseguns.draw(g, zoom)
        myMessiers.draw(g, zoom)
        ' Drawn after every sky object, so the landscape paints over anything below it. User
        ' lines, texts, squares and Chujis come after it and stay visible.
        myLandscape.draw(g, zoom)
        myUserLines.draw(g, zoom)
        myUserTexts.draw(g, zoom)
        myUserSquares.draw(g, zoom)
        myChujis.draw(g, zoom)

    End Sub


End Class

''' <summary>
''' One user-drawn rectangle: top-left point, size in unzoomed units, and pen color, width and a
''' style code that UserSquares.draw interprets.
''' </summary>
Public Class AUserSquare
    Private pntP1 As New PointF
    Private sngWidth As Single
    Private sngHeight As Single

    Private clrLIneColor As Color
    Private intLineWidth As Integer
    Private intLineStyle As Integer


    Property p1() As PointF
        Get
            Return pntP1
        End Get
        Set(ByVal Value As PointF)
            pntP1 = Value
        End Set
    End Property
    ''' <summary>
    ''' x and y write the stored point's fields directly. Assigning through p1 cannot do this,
    ''' because p1 returns a copy of the PointF structure.
    ''' </summary>
    Property x() As Single
        Get
            Return pntP1.X
        End Get
        Set(ByVal Value As Single)
            pntP1.X = Value
        End Set
    End Property

    Property y() As Single
        Get
            Return pntP1.Y
        End Get
        Set(ByVal Value As Single)
            pntP1.Y = Value
        End Set
    End Property
    Property width() As Single
        Get
            Return sngWidth
        End Get
        Set(ByVal Value As Single)
            sngWidth = Value
        End Set
    End Property
    Property height() As Single
        Get
            Return sngHeight
        End Get
        Set(ByVal Value As Single)
            sngHeight = Value
        End Set
    End Property


    Property lineColor() As Color
        Get
            Return clrLIneColor
        End Get
        Set(ByVal Value As Color)
            clrLIneColor = Value
        End Set
    End Property
    Property lineWidth() As Integer
        Get
            Return intLineWidth
        End Get
        Set(ByVal Value As Integer)
            intLineWidth = Value
        End Set
    End Property

    Property lineStyle() As Integer
        Get
            Return intLineStyle
        End Get
        Set(ByVal Value As Integer)
            intLineStyle = Value
        End Set
    End Property
    ''' <summary>
    ''' A shallow copy. Every field is a value type, so the copy can be edited without changing the
    ''' original.
    ''' </summary>
    Public Function Clone() As AUserSquare
        Return Me.MemberwiseClone
    End Function

End Class
''' <summary>
''' Holds user rectangles in slots 1 through 100 of a fixed array. squaresNum is both the count and
''' the index of the newest item; slot 0 stays empty through add and draw.
''' </summary>
Public Class UserSquares
    Private myZahyo As Zahyo
    Private myUserSquares(100) As AUserSquare
    Private intSquaresNum As Integer

    Sub New(ByVal zahyo As Zahyo)
        myZahyo = zahyo
        intSquaresNum = 0

    End Sub

    Public ReadOnly Property squaresNum() As Integer
        Get
            Return intSquaresNum
        End Get
    End Property
    ''' <summary>
    ''' Returns the raw slot with no range check. Valid items are at indexes 1 through squaresNum.
    ''' </summary>
    Default Public ReadOnly Property userSquare(ByVal n As Integer) As AUserSquare
        Get
            Return myUserSquares(n)
        End Get
    End Property

    Public Sub clearAll()
        Dim i As Integer
        For i = 0 To 100
            myUserSquares(i) = Nothing
        Next i
        intSquaresNum = 0
    End Sub

    ''' <summary>
    ''' Removes the newest rectangle by clearing its slot and lowering the count. With a count of 0
    ''' it clears slot 0 and the count stays 0.
    ''' </summary>
    Public Sub undo()
        myUserSquares(intSquaresNum) = Nothing
        If intSquaresNum > 0 Then
            intSquaresNum -= 1
        End If
    End Sub
    ''' <summary>
    ''' Increments before storing, so the first rectangle lands in slot 1. The object is stored by
    ''' reference, not copied.
    ''' </summary>
    Public Sub addSquare(ByVal aUserSquare As AUserSquare)
        intSquaresNum += 1
        myUserSquares(intSquaresNum) = aUserSquare
    End Sub
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)


        Dim pn As System.Drawing.Pen
        Dim i As Integer
        Dim x, y, w, h As Integer


        With myZahyo
            For i = 1 To intSquaresNum
                pn = New Pen(myUserSquares(i).lineColor, myUserSquares(i).lineWidth)
                ' Style codes 0 and 3 give solid, 1 and 4 dotted, and 2 and 5 dashed lines. Any
                ' other code keeps the Pen's default solid style.
                Select Case myUserSquares(i).lineStyle
                    Case 0
                        pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    Case 1
                        pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    Case 2
                        pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
                    Case 3
                        pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    Case 4
                        pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    Case 5
                        pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
                End Select
                ' Shifts by X0 minus half the paper width, then scales everything by zoom, and the
                ' result is rounded to Integer. Example: zoom 1.5, X0 300, paperWidth 200, p1.X 40
                ' gives 60 + 200 × 1.5 = 360. Negative positions get no special handling, unlike
                ' in UserTexts.
                x = myUserSquares(i).p1.X * zoom + (.X0 - .paperWidth / 2) * zoom
                y = myUserSquares(i).p1.Y * zoom + (.Y0 - .paperHeight / 2) * zoom
                w = myUserSquares(i).width * zoom
                h = myUserSquares(i).height * zoom

                g.DrawRectangle(pn, x, y, w, h)
                ' A new Pen is made and disposed for each rectangle, because color, width and
                ' style differ per item.
                pn.Dispose()
            Next i
        End With
    End Sub
    ''' <summary>
    ''' Shallow copy: the clone shares the same array object, so adding or undoing in one changes
    ''' the other's items.
    ''' </summary>
    Public Function Clone() As UserSquares
        Return Me.MemberwiseClone
    End Function

End Class

''' <summary>
''' One user text item: position, color, font, the text itself (which may contain $...$ tags), and
''' whether it is drawn along the sky or placed flat on the page.
''' </summary>
Public Class AUserText

    Private pntP1 As New PointF
    Private clrColor As New Color
    Private intFontSize As Integer
    Private strFontName As String
    Private bolOnSeiya As Boolean
    Private strText As String

    Property onSeiya() As Boolean
        Get
            Return bolOnSeiya
        End Get
        Set(ByVal Value As Boolean)
            bolOnSeiya = Value
        End Set
    End Property

    Property x() As Single
        Get
            Return pntP1.X
        End Get
        Set(ByVal Value As Single)
            pntP1.X = Value
        End Set
    End Property
    Property y() As Single
        Get
            Return pntP1.Y
        End Get
        Set(ByVal Value As Single)
            pntP1.Y = Value
        End Set
    End Property
    Property p1() As PointF
        Get
            Return pntP1
        End Get
        Set(ByVal Value As PointF)
            pntP1 = Value
        End Set
    End Property

    Property text() As String
        Get
            Return strText
        End Get
        Set(ByVal Value As String)
            strText = Value
        End Set
    End Property

    Property color() As Color
        Get
            Return clrColor
        End Get
        Set(ByVal Value As Color)
            clrColor = Value
        End Set
    End Property

    Property fontSize() As Integer
        Get
            Return intFontSize
        End Get
        Set(ByVal Value As Integer)
            intFontSize = Value
        End Set
    End Property

    Property fontName() As String
        Get
            Return strFontName
        End Get
        Set(ByVal Value As String)
            strFontName = Value
        End Set
    End Property
End Class

''' <summary>
''' Holds user texts in slots 1 through 100, the same way UserSquares does. Location and time are
''' stored here for tag expansion and are set by TongariBoshi.
''' </summary>
Public Class UserTexts
    Private myZahyo As Zahyo
    Private myUserText(100) As AUserText
    Private s As DrawSeiyaText
    Private intTextsNum As Integer

    Private stcLocation As Locations.stcLocations
    Private datGdayJST As Date

    Sub New(ByVal zahyo As Zahyo)

        myZahyo = zahyo
        s = New DrawSeiyaText(myZahyo)
        intTextsNum = 0

    End Sub
    Public ReadOnly Property textsNum() As Integer
        Get
            Return intTextsNum
        End Get
    End Property
    Default Public ReadOnly Property userText(ByVal n As Integer) As AUserText
        Get
            Return myUserText(n)
        End Get
    End Property
    Public Property Location() As Locations.stcLocations
        Get
            Return stcLocation
        End Get
        Set(ByVal Value As Locations.stcLocations)
            stcLocation = Value
        End Set
    End Property

    Public Property gDayJST() As Date

        Get
            Return datGdayJST
        End Get
        Set(ByVal Value As Date)
            datGdayJST = Value
        End Set

    End Property


    Public Sub clearAll()
        Dim i As Integer
        For i = 0 To 100
            myUserText(i) = Nothing
        Next i
        intTextsNum = 0
    End Sub
    ''' <summary>
    ''' Same rule as UserSquares.undo: clear the newest slot, and lower the count only when it is
    ''' above 0.
    ''' </summary>
    Public Sub undo()
        myUserText(intTextsNum) = Nothing
        If intTextsNum > 0 Then
            intTextsNum -= 1
        End If
    End Sub
    Public Sub addText(ByVal userText As AUserText)
        intTextsNum += 1
        myUserText(intTextsNum) = userText
    End Sub
    ''' <summary>
    ''' Builds a brush and font for each item, expands its tags, and turns its stored position into
    ''' pixels. It then draws either along the sky through DrawSeiyaText or as plain text at that
    ''' point.
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim myBrush As System.Drawing.Brush
        Dim myColor As Color


        Dim i As Integer
        Dim x, y, size As Integer
        Dim myString As String
        Dim fontName As String

        Dim ff As Font
        Dim cx, cy As Integer


        For i = 1 To intTextsNum

            myColor = myUserText(i).color
            myBrush = New SolidBrush(myColor)

            ' Font size is fontSize × zoom in pixels. If building the family throws, for example
            ' for an unknown font name, a fixed fallback name is written back into the item, so
            ' later draws use it directly.
            Try
                ff = New Font(New FontFamily(myUserText(i).fontName), CSng(myUserText(i).fontSize * zoom), GraphicsUnit.Pixel)
            Catch ex As Exception
                myUserText(i).fontName = "ＭＳ ゴシック"
                ff = New Font(New FontFamily(myUserText(i).fontName), CSng(myUserText(i).fontSize * zoom), GraphicsUnit.Pixel)
            End Try
            fontName = myUserText(i).fontName
            size = myUserText(i).fontSize

            myString = myUserText(i).text

            ' Tags are expanded on every draw from the current location and time. The stored text
            ' keeps its tags.
            myString = Me.getTagtoMyString(myString)


            cx = myUserText(i).p1.X
            cy = myUserText(i).p1.Y

            With myZahyo


                ' A non-negative coordinate is measured from X0 minus half the paper width; a
                ' negative one from X0 plus half. Example: zoom 2, X0 500, paperWidth 400: cx 10
                ' gives 20 + 300 × 2 = 620, and cx −10 gives −20 + 700 × 2 = 1380.
                If cx >= 0 Then
                    x = cx * zoom + (.X0 - .paperWidth / 2) * zoom
                Else
                    x = cx * zoom + (.X0 + .paperWidth / 2) * zoom
                End If


                If cy >= 0 Then
                    y = cy * zoom + (.Y0 - .paperHeight / 2) * zoom
                Else
                    y = cy * zoom + (.Y0 + .paperHeight / 2) * zoom
                End If
            End With

            ' The pixel point is turned back into horizontal sky coordinates, and the text is
            ' drawn there with the unscaled size, letting DrawSeiyaText apply zoom itself. The
            ' font ff is still built on this path and is disposed below.
            If myUserText(i).onSeiya = True Then
                Dim z As Tenmon.strcChiheiZahyo
                z = myZahyo.getChiheiZahyoFromPicture(x, y, CSng(zoom))

                s.drawText(myString, myColor, size, fontName, "B", 0, z, g, zoom)

            Else

                g.DrawString(myString, ff, myBrush, x, y)

            End If
            ' Both brush and font are disposed each pass, since each item creates its own.
            myBrush.Dispose()
            ff.Dispose()

        Next

    End Sub

    ''' <summary>
    ''' Replaces the five $Name$ tags with text built from the stored location, the stored time and
    ''' the current year. Tags that are not recognized are left as they are.
    ''' </summary>
    Private Function getTagtoMyString(ByVal myString As String) As String

        Dim strCopyright As String = "Copyright(c)2005-" & Now.Year.ToString & "Hanako Sample サンプル工房"
        Dim strPrefCity As String = stcLocation.ken & " " & stcLocation.shi
        Dim strLocation As String = stcLocation.tokeiHokui
        ' The coordinate markers are swapped for Japanese words. Example: "E12°N34°" becomes
        ' "東経12度/北緯34度". The inserted words contain no Latin E or N, so later replacements do not
        ' alter them.
        strLocation = strLocation.Replace("E", "東経")
        strLocation = strLocation.Replace("N", "/北緯")
        strLocation = strLocation.Replace("°", "度")
        strLocation = strLocation.Replace("′", "分")
        strLocation = strLocation.Replace("″", "秒")

        ' Parts are not zero-padded, so minute 5 is written as "5" and not "05".
        Dim strDateTime As String = datGdayJST.Year.ToString & "年" & datGdayJST.Month.ToString & "月" & datGdayJST.Day.ToString & "日" & datGdayJST.Hour.ToString & "時" & datGdayJST.Minute.ToString & "分"


        ' Each Replace changes every occurrence of its tag, and the tag match is case-sensitive.
        myString = myString.Replace("$Copyright$", strCopyright)
        myString = myString.Replace("$PrefCity$", strPrefCity)
        myString = myString.Replace("$Location$", strLocation)
        myString = myString.Replace("$DateTime$", strDateTime)
        myString = myString.Replace("$MyName$", TongariName)


        Return myString


    End Function
    ''' <summary>
    ''' Shallow copy: the array, the DrawSeiyaText instance and the Zahyo are shared with the
    ''' original, so edits through either object affect both.
    ''' </summary>
    Public Function Clone() As UserTexts
        Return Me.MemberwiseClone
    End Function


End Class
