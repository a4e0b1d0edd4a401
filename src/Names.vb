''' <summary>
''' Loads star labels from embedded NAMES text when constructed, ties each one to a star in the star
''' list of the given Seizas, and on each draw paints the labels that are above the horizon, bright
''' enough and switched on. It shares state with the Tentais base: the constructor fills sun, t, s,
''' starsNum and minTokyu there, and draw reads gDayJST, idoKeido, kogaiShow, kogaiLevel and
''' chukoHakumeShow from it. Each label's horizontal position is recomputed through nameChihei on
''' every draw from the current date and place. Type codes 0 to 3 choose the font group and where
''' the magnitude used for the cut-off comes from.
''' </summary>
Public Class Names
    Inherits Tentais

    ''' <summary>
    ''' Rows are stored from index 1 up to starsNum and slot 0 stays empty; the array reaches index
    ''' 300, so a resource with more than 300 rows throws IndexOutOfRangeException in the
    ''' constructor.
    ''' </summary>
    Private myName(300) As AName
    Private bolSeizaShow As Boolean
    Private bolKoseShow As Boolean
    Private bolKisetsuShow As Boolean
    Private sngSeizaFontSize As Single
    Private sngKoseFontSize As Single
    Private sngKisetsuFontSize As Single
    Private strSeizaFontName As String
    Private strkisetsuFontName As String
    Private strKoseFontName As String
    Private clrSeizaFontColor As System.Drawing.Color
    Private clrKoseFontColor As System.Drawing.Color
    Private clrKisetsuFontColor As System.Drawing.Color
    Private myKoses As Koses
    Private mySeiza As Seizas

    ''' <summary>
    ''' seiza.koses must already hold its stars, because each row reads the position of the star it
    ''' names and the star list's limiting magnitude is read here.
    ''' </summary>
    Public Sub New(ByVal seiza As Seizas)
        Dim openedFile As String()
        Dim strLine As String()
        Dim m As Integer
        Dim k, n, intType, intOffset As Integer
        Dim sngTokyu As Single
        Dim formattype As String = ""
        Dim strName As String = ""
        mySeiza = seiza
        myKoses = mySeiza.koses
        sun = myKoses.sun
        t = New Tenmon
        s = New DrawSeiyaText(myKoses.zahyo)
        openedFile = My.Resources.NAMES.Split(CType(vbCr, Char))
        ' Piece 0 and the last piece are skipped: for a header line plus three rows ending in a
        ' return, the split gives five pieces, upper bound 4, and rows 1 to 3 are read.
        m = openedFile.GetUpperBound(0)
        m = m - 1
        starsNum = m
        For k = 1 To m
            ' Fields in order are type, label text, star index, format code, offset and magnitude;
            ' a row with fewer than six fields throws IndexOutOfRangeException, and Val reads a
            ' non-numeric field as 0.
            strLine = openedFile(k).Split(CType(",", Char))
            intType = CInt(Val(strLine(0)))
            strName = strLine(1)
            n = CInt(Val(strLine(2)))
            formattype = strLine(3)
            intOffset = CInt(Val(strLine(4)))
            sngTokyu = CSng(Val(strLine(5)))
            myName(k) = New AName
            '座標は虚星を基準とする
            myName(k).sekkei = myKoses(n).sekkei
            myName(k).sekii = myKoses(n).sekii
            myName(k).type = intType
            myName(k).formattype = formattype
            myName(k).offset = intOffset
            myName(k).tokyu = sngTokyu
            myName(k).name = strName
            ' The star index is kept so draw can read that star's current magnitude and altitude
            ' for types 1 and 2.
            myName(k).koseNum = n

        Next k

        MyBase.gDayJST = Now
        ' Start time is 20:00 today: the date is joined with the time text and converted back to a
        ' Date, and both conversions follow the current culture's date format.
        MyBase.gDayJST = MyBase.gDayJST.Date & " 20:00:00"

        clrSeizaFontColor = Drawing.Color.Black
        clrKoseFontColor = Drawing.Color.Black
        clrKisetsuFontColor = Drawing.Color.Black

        ' Read once here; a later change to the star list's limit does not reach the labels unless
        ' minTokyu is set again.
        minTokyu = myKoses.minTokyu
        idoKeido.setValue(135, 35)
        sngSeizaFontSize = 10
        sngKoseFontSize = 10
        sngKisetsuFontSize = 10
        strSeizaFontName = "ＭＳ ゴシック"
        strKoseFontName = "ＭＳ ゴシック"
        strkisetsuFontName = "ＭＳ ゴシック"
    End Sub



    ''' <summary>
    ''' Valid for 1 to starsNum; index 0 gives Nothing.
    ''' </summary>
    Default Public ReadOnly Property name(ByVal k As Integer) As AName
        Get
            Return myName(k)
        End Get
    End Property
    ''' <summary>
    ''' Recomputed on every call from the base date, the base place and the label's stored
    ''' coordinates, so draw reads it only once per label.
    ''' </summary>
    Public ReadOnly Property nameChihei(ByVal i As Integer) As Tenmon.strcChiheiZahyo
        Get
            Return t.getChiheiB(MyBase.gDayJST, idoKeido, myName(i).sekkeiSekii)
        End Get
    End Property
    Public Property seizaShow() As Boolean
        Get
            Return bolSeizaShow
        End Get
        Set(ByVal value As Boolean)
            bolSeizaShow = value
        End Set
    End Property
    Public Property koseShow() As Boolean
        Get
            Return bolKoseShow
        End Get
        Set(ByVal value As Boolean)
            bolKoseShow = value
        End Set
    End Property
    Public Property kisetsuShow() As Boolean
        Get
            Return bolKisetsuShow
        End Get
        Set(ByVal value As Boolean)
            bolKisetsuShow = value
        End Set
    End Property
    Public Property seizaFontSize() As Single
        Get
            Return sngSeizaFontSize
        End Get
        Set(ByVal value As Single)
            sngSeizaFontSize = value
        End Set
    End Property
    Public Property koseFontSize() As Single
        Get
            Return sngKoseFontSize
        End Get
        Set(ByVal value As Single)
            sngKoseFontSize = value
        End Set
    End Property
    Public Property kisetsuFontSize() As Single
        Get
            Return sngKisetsuFontSize
        End Get
        Set(ByVal value As Single)
            sngKisetsuFontSize = value
        End Set
    End Property
    Public Property seizaFontColor() As System.Drawing.Color
        Get
            Return clrSeizaFontColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrSeizaFontColor = value
        End Set
    End Property
    Public Property koseFontColor() As System.Drawing.Color
        Get
            Return clrKoseFontColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrKoseFontColor = value
        End Set
    End Property
    Public Property kisetsuFontColor() As System.Drawing.Color
        Get
            Return clrKisetsuFontColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrKisetsuFontColor = value
        End Set
    End Property
    Public Property seizaFontName() As String
        Get
            Return strSeizaFontName
        End Get
        Set(ByVal value As String)
            strSeizaFontName = value
        End Set
    End Property
    Public Property koseFontName() As String
        Get
            Return strKoseFontName
        End Get
        Set(ByVal value As String)
            strKoseFontName = value
        End Set
    End Property
    Public Property kisetsuFontName() As String
        Get
            Return strkisetsuFontName
        End Get
        Set(ByVal value As String)
            strkisetsuFontName = value
        End Set
    End Property


    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim h As Object
        Dim chihei As Tenmon.strcChiheiZahyo
        Dim offsetI As Integer
        Dim fonttype As Integer
        Dim tokyu As Single
        Dim KDo As Single
        Dim fontsize As Single
        Dim fontname As String
        Dim formattype As String
        Dim i As Integer
        Dim fontcolor As System.Drawing.Color
        Dim n As String

        ' With twilight colouring on, no label is drawn while the sun's altitude is above 0.
        If chukoHakumeShow And sun.kodo > 0 Then Exit Sub

        fontname = ""
        For i = 1 To starsNum

            n = myName(i).name

            chihei = nameChihei(i)
            offsetI = myName(i).offset
            formattype = myName(i).formattype
            fonttype = myName(i).type

            ' This tests the label's own altitude; the KDo test below uses the referenced star's
            ' altitude instead for types 0 to 2.
            If CSng(chihei.kodoDo) < 0 Then Continue For

            If fonttype = 0 Then
                '星座に所属する星
                h = mySeiza.getMaxTokyuKoseNumByName(n)
                tokyu = mySeiza.koses(h).tokyu
                KDo = mySeiza.koses.koseChihei(h).kodoDo
            ElseIf fonttype = 1 Or fonttype = 2 Then
                h = myName(i).koseNum
                tokyu = mySeiza.koses(h).tokyu
                KDo = mySeiza.koses.koseChihei(h).kodoDo
            ElseIf fonttype = 3 Then
                '節季
                tokyu = myName(i).tokyu
                ' Type 3 takes its altitude from the label itself and its magnitude from its
                ' resource row.
                KDo = chihei.kodoDo
            End If

            If kogaiShow Then
                ' The adjusted value replaces tokyu for the cut-off below as well; a result of 6.2
                ' against a minTokyu of 6 drops the label here.
                tokyu = kg.getKogaiTokyu(tokyu, KDo, kogaiLevel)
                If tokyu > minTokyu And kogaiShow Then Continue For
            End If
            ' Three ways to pass, all needing the star above the horizon: without twilight mode,
            ' tokyu at most minTokyu; in twilight mode with the sun below 0 and at or above -18,
            ' only type 1 with tokyu at most 1; in twilight mode with the sun below -18, tokyu at
            ' most minTokyu. E.g. with the sun at -10 in twilight mode a type 1 star of 0.5 shows,
            ' a type 0 label does not.
            If (KDo > 0 And tokyu <= minTokyu And Not chukoHakumeShow) Or (KDo > 0 And tokyu <= 1 And fonttype = 1 And sun.kodo < 0 And sun.kodo >= -18 And chukoHakumeShow) Or _
               (KDo > 0 And tokyu <= minTokyu And sun.kodo < -18 And chukoHakumeShow) Then

                Select Case fonttype
                    Case 0
                        '星座に所属する星
                        fontname = strSeizaFontName
                        fontsize = sngSeizaFontSize
                        fontcolor = clrSeizaFontColor
                    Case 1, 2
                        fontname = strKoseFontName
                        fontsize = sngKoseFontSize
                        fontcolor = clrKoseFontColor
                    Case 3
                        fontname = strkisetsuFontName
                        fontsize = sngKisetsuFontSize
                        fontcolor = clrKisetsuFontColor
                End Select


                ' Each type also needs its own switch: 1 needs koseShow, 3 needs kisetsuShow, and
                ' 0 and 2 share seizaShow.
                If (fonttype = 1 And koseShow) Or (fonttype = 3 And kisetsuShow) Or ((fonttype = 0 Or fonttype = 2) And seizaShow) Then

                    ' When the Seizas default property is true for this label text, the label also
                    ' needs aSeizaShowByName to be true; otherwise it is drawn with no further
                    ' check.
                    If mySeiza(n) Then
                        If mySeiza.aSeizaShowByName(n) Then

                            '描画
                            s.drawText(n, fontcolor, fontsize, fontname, formattype, offsetI, chihei, g, zoom)


                        End If
                    Else
                        s.drawText(n, fontcolor, fontsize, fontname, formattype, offsetI, chihei, g, zoom)

                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies every field as is, so the label array is shared: changing a label through the clone
    ''' changes it in the original too.
    ''' </summary>
    Public Function Clone() As Names
        Return Me.MemberwiseClone()
    End Function

End Class
