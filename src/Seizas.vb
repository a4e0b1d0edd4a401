''' <summary>
''' 星座線と季節線（大三角など）。CONS_YALEの各行が1つの星座または季節線で、
''' 「番号,名前,種類,星a1,星b1,星a2,星b2,…」の星の組が1本の線になる。星の番号はYALE45の番号。
''' 種類は0が星座、1が季節線。位置はコンストラクタに渡したKoses（YALE45）から求める。
''' </summary>
Public Class Seizas
    Inherits Tentais

    ''' <summary>
    ''' The constellation data is read from the Koses passed to the constructor: its star positions,
    ''' magnitudes and chihei coordinates. draw and isVisible both look up each line's end stars
    ''' here by YALE number.
    ''' </summary>
    Private myKoses As Koses
    Private intSeizaNum As Integer
    ''' <summary>
    ''' Each array is indexed by the number in a row's first field, so 0 to 100 fit. getIndexByName
    ''' searches from 1 and returns 0 for no match, so a row numbered 0 could never be found by
    ''' name.
    ''' </summary>
    Private strName(100) As String
    Private intKind(100) As Integer
    Private bolSeizaShow(100) As Boolean
    ''' <summary>
    ''' Holds one flat array of star numbers per row. Entries (0,1), (2,3) and so on each give one
    ''' line segment.
    ''' </summary>
    Private intSen(100)() As Integer

    Private bolKisetsuShow As Boolean
    Private clrKisetsuColor As Color
    Private sngKisetsuWidth As Single
    Private intKisetsuStyle As Integer

    ''' <summary>
    ''' Shares the sun, zahyo, minTokyu and other settings of the given Koses so that lines fade
    ''' with the stars. Both kinds of line start shown, white, one wide and solid.
    ''' </summary>
    Public Sub New(ByVal koses As Koses)
        Dim strLines() As String
        Dim strLine() As String
        Dim iLine, maxNum, i, n As Integer

        myKoses = koses
        sun = koses.sun
        zahyo = koses.zahyo
        t = New Tenmon
        minTokyu = koses.minTokyu
        show = True
        width = 1
        lineStyle = 0
        color = Color.White
        bolKisetsuShow = True
        clrKisetsuColor = Color.White
        sngKisetsuWidth = 1
        intKisetsuStyle = 0

        ' The split uses CRLF only, so the resource text must use CRLF line ends.
        strLines = Split(My.Resources.CONS_YALE, vbCrLf)
        ' 1行目は見出し、最後の要素は末尾の改行の後の空文字列。
        maxNum = strLines.GetUpperBound(0) - 1
        For iLine = 1 To maxNum
            strLine = strLines(iLine).Split(",")
            ' Val reads the leading number of a field. A field that does not start with a number
            ' gives 0.
            n = CInt(Val(strLine(0)))
            strName(n) = strLine(1)
            intKind(n) = CInt(Val(strLine(2)))
            bolSeizaShow(n) = True
            ' Sizes the array to hold every field after the third. For example,
            ' "1,Name,0,10,20,30,40" has upper bound 6, so this has upper bound 3 and holds four
            ' stars, which make two segments.
            ReDim intSen(n)(strLine.GetUpperBound(0) - 3)
            For i = 3 To strLine.GetUpperBound(0)
                intSen(n)(i - 3) = CInt(Val(strLine(i)))
            Next
            ' intSeizaNum is the highest number seen, not a count. Numbers missing from the data
            ' keep bolSeizaShow False, so draw skips them.
            If n > intSeizaNum Then intSeizaNum = n
        Next
    End Sub

    Public ReadOnly Property koses() As Koses
        Get
            Return myKoses
        End Get
    End Property
    Public ReadOnly Property seizaNum() As Integer
        Get
            Return intSeizaNum
        End Get
    End Property
    Public ReadOnly Property name(ByVal i As Integer) As String
        Get
            Return strName(i)
        End Get
    End Property
    Public Property aSeizaShowByIndex(ByVal i As Integer) As Boolean
        Get
            Return bolSeizaShow(i)
        End Get
        Set(ByVal value As Boolean)
            bolSeizaShow(i) = value
        End Set
    End Property
    ''' <summary>
    ''' 名前で星座の表示を読み書きする。知らない名前は読むとFalse、書いても何もしない。
    ''' </summary>
    Public Property aSeizaShowByName(ByVal name As String) As Boolean
        Get
            Dim i As Integer = getIndexByName(name)
            If i = 0 Then Return False
            Return bolSeizaShow(i)
        End Get
        Set(ByVal value As Boolean)
            Dim i As Integer = getIndexByName(name)
            If i <> 0 Then bolSeizaShow(i) = value
        End Set
    End Property
    ''' <summary>その名前の星座（季節線）があればTrue。</summary>
    Default Public Shadows ReadOnly Property isSeiza(ByVal name As String) As Boolean
        Get
            Return getIndexByName(name) <> 0
        End Get
    End Property

    ''' <summary>
    ''' A linear search over 1..intSeizaNum. When a name repeats, the lowest number wins. 0 means
    ''' not found.
    ''' </summary>
    Private Function getIndexByName(ByVal name As String) As Integer
        Dim i As Integer
        For i = 1 To intSeizaNum
            If strName(i) = name Then Return i
        Next
        Return 0
    End Function

    ''' <summary>
    ''' その星座の線に使われている星のうち、いちばん明るい（等級の小さい）星の番号。
    ''' </summary>
    Public Function getMaxTokyuKoseNumByName(ByVal name As String) As Integer
        Dim i, j, n, koseNum As Integer
        i = getIndexByName(name)
        If i = 0 Then Return 0
        ' koseNum starts at 0, meaning none yet, so the first existing star is always taken. After
        ' that only a strictly smaller tokyu replaces it, so ties keep the earlier star. The
        ' result is 0 if none of the stars exist.
        For j = 0 To intSen(i).GetUpperBound(0)
            n = intSen(i)(j)
            If Not myKoses(n) Is Nothing Then
                If koseNum = 0 OrElse myKoses(n).tokyu < myKoses(koseNum).tokyu Then koseNum = n
            End If
        Next
        Return koseNum
    End Function

    Public Property kisetsuShow() As Boolean
        Get
            Return bolKisetsuShow
        End Get
        Set(ByVal value As Boolean)
            bolKisetsuShow = value
        End Set
    End Property
    Public Property kisetsuColor() As Color
        Get
            Return clrKisetsuColor
        End Get
        Set(ByVal value As Color)
            clrKisetsuColor = value
        End Set
    End Property
    Public Property kisetsuWidth() As Single
        Get
            Return sngKisetsuWidth
        End Get
        Set(ByVal value As Single)
            sngKisetsuWidth = value
        End Set
    End Property
    Public Property kisetsuStyle() As Integer
        Get
            Return intKisetsuStyle
        End Get
        Set(ByVal value As Integer)
            intKisetsuStyle = value
        End Set
    End Property

    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim i, j As Integer
        Dim myPen As Pen
        Dim p1, p2 As Zahyo.stcXyZahyo

        ' Exits only when both constellations and season lines are off. Either one alone still
        ' needs the loop below.
        If Not show And Not bolKisetsuShow Then Exit Sub
        ' 昼光・薄明を表示するときは、太陽が地平線より上なら描かない。
        If chukoHakumeShow And sun.kodo > 0 Then Exit Sub

        For i = 1 To intSeizaNum
            If Not bolSeizaShow(i) Then Continue For
            ' Kind 0 draws with the inherited show, color, width and lineStyle. Any other kind
            ' uses the season-line settings.
            If intKind(i) = 0 Then
                If Not show Then Continue For
                myPen = New Pen(color, width)
                setDashStyle(myPen, lineStyle)
            Else
                If Not bolKisetsuShow Then Continue For
                myPen = New Pen(clrKisetsuColor, sngKisetsuWidth)
                setDashStyle(myPen, intKisetsuStyle)
            End If
            ' Walks the entries in pairs. Upper bound minus 1 drops an odd last star: with five
            ' stars (upper bound 4), j takes 0 and 2, and entry 4 is never drawn.
            For j = 0 To intSen(i).GetUpperBound(0) - 1 Step 2
                If isVisible(intSen(i)(j)) And isVisible(intSen(i)(j + 1)) Then
                    p1 = zahyo.toTongariZahyo1(myKoses.koseChihei(intSen(i)(j)))
                    p2 = zahyo.toTongariZahyo1(myKoses.koseChihei(intSen(i)(j + 1)))
                    ' Zahyo gives coordinates at zoom 1. They are scaled here to match the
                    ' Graphics size.
                    g.DrawLine(myPen, CSng(p1.x * zoom), CSng(p1.y * zoom), CSng(p2.x * zoom), CSng(p2.y * zoom))
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Style 1 is a dot, 2 is a dash, and every other value is solid.
    ''' </summary>
    Private Sub setDashStyle(ByVal myPen As Pen, ByVal style As Integer)
        Select Case style
            Case 1 : myPen.DashStyle = Drawing2D.DashStyle.Dot
            Case 2 : myPen.DashStyle = Drawing2D.DashStyle.Dash
            Case Else : myPen.DashStyle = Drawing2D.DashStyle.Solid
        End Select
    End Sub

    ''' <summary>
    ''' 線の端の星が見えるか。恒星と同じく、地平線の上にあり、光害と薄明を考えた等級がminTokyu以下のとき。
    ''' </summary>
    Private Function isVisible(ByVal n As Integer) As Boolean
        Dim stTokyu, kodo As Double
        If myKoses(n) Is Nothing Then Return False
        kodo = myKoses.koseChihei(n).kodoDo
        ' A star at or below the horizon hides its line. The kodo found here is reused for the
        ' light-pollution change.
        If kodo <= 0 Then Return False
        stTokyu = myKoses(n).tokyu
        ' Light pollution raises the star's effective magnitude according to its altitude and the
        ' level.
        If kogaiShow Then stTokyu = kg.getKogaiTokyu(stTokyu, kodo, kogaiLevel)
        ' And binds tighter than Or, so this reads as three cases. With daylight display off, the
        ' limit is minTokyu. With it on and the sun between 0 and -18 degrees, only stars of
        ' magnitude 1 or brighter count. Below -18 degrees the limit is minTokyu again. For
        ' example, with daylight display on, minTokyu 5 and the sun at -10, a magnitude-3 star
        ' hides its line.
        Return stTokyu <= minTokyu And Not chukoHakumeShow Or stTokyu <= 1 And sun.kodo < 0 And sun.kodo >= -18 And chukoHakumeShow Or stTokyu <= minTokyu And sun.kodo < -18 And chukoHakumeShow
    End Function

End Class
