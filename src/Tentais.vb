''' <summary>
''' Holds the settings shared by the drawable sky layers: the chart date and place, sun, coordinate
''' system, item count, limiting magnitude, line and font settings, colours, a colour table keyed by
''' spectrum text, and display switches. It draws nothing itself; Names fills t, s, sun, starsNum
''' and minTokyu in its constructor and reads gDayJST, idoKeido, kogaiShow, kogaiLevel and
''' chukoHakumeShow while drawing. Apart from the spectrum table, every property is a plain get and
''' set with no checks, so any value passes straight through to the drawing code.
''' </summary>
Public Class Tentais
    ''' <summary>
    ''' t and s stay Nothing until a subclass assigns them, as the Names constructor does.
    ''' </summary>
    Public t As Tenmon
    Public s As DrawSeiyaText
    ''' <summary>
    ''' Created with the object; Names.draw uses it to adjust magnitudes when kogaiShow is on.
    ''' </summary>
    Public kg As New kogai

    Private myZahyo As Zahyo
    Private mySun As Sun
    Private datGdayJST As Date
    ''' <summary>
    ''' Starts as the structure's default value.
    ''' </summary>
    Private myIdoKeido As Tenmon.strcIdoKeidoZahyo = Nothing
    ''' <summary>
    ''' Names sets this to the number of rows it loaded and loops from 1 to starsNum.
    ''' </summary>
    Private intStarsNum As Integer
    ''' <summary>
    ''' Cut-off used by Names.draw: a label passes only when its magnitude value is at most this.
    ''' </summary>
    Private sngMinTokyu As Single
    Private intLineWidth As Integer
    Private intLineStyle As Integer
    Private intKogaiLevel As Integer

    Private sngWidth As Single
    Private strCatalog As String
    Private clrColor As System.Drawing.Color

    '星の名前
    Private clrNumColor As System.Drawing.Color
    Private clrNameColor As System.Drawing.Color
    ''' <summary>
    ''' Created with the object, so the spectrum indexer never looks up in Nothing.
    ''' </summary>
    Private clrSpectrum As New Hashtable
    Private intNumFontSize As Integer
    Private intNameFontSize As Integer
    Private strNumFontName As String
    Private strNameFontName As String

    Private bolFill As Boolean
    Private bolShow As Boolean
    Private bolNameShow As Boolean
    Private bolNumShow As Boolean
    Private bolMgWidthShow As Boolean
    Private bolSpectrumShow As Boolean
    Private bolChukoHakumeShow As Boolean
    Private bolKogaiShow As Boolean
    Private bolHorizontalTextShow As Boolean

    Public Property sun() As Sun
        Get
            Return mySun
        End Get
        Set(ByVal value As Sun)
            mySun = value
        End Set
    End Property
    Public Property zahyo() As Zahyo
        Get
            Return myZahyo
        End Get
        Set(ByVal value As Zahyo)
            myZahyo = value
        End Set
    End Property
    Public Property starsNum() As Integer
        Get
            Return intStarsNum
        End Get
        Set(ByVal value As Integer)
            intStarsNum = value
        End Set
    End Property
    Public Property width() As Single
        Get
            Return sngWidth
        End Get
        Set(ByVal value As Single)
            sngWidth = value
        End Set
    End Property
    Public Property minTokyu() As Single
        Get
            Return sngMinTokyu
        End Get
        Set(ByVal value As Single)
            sngMinTokyu = value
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
    Public Property lineStyle() As Integer
        Get
            Return intLineStyle
        End Get
        Set(ByVal value As Integer)
            intLineStyle = value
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

    Public Property numFontSize() As Integer
        Get
            Return intNumFontSize
        End Get
        Set(ByVal value As Integer)
            intNumFontSize = value
        End Set
    End Property
    Public Property nameFontSize() As Integer
        Get
            Return intNameFontSize
        End Get
        Set(ByVal value As Integer)
            intNameFontSize = value
        End Set
    End Property
    Public Property numFontName() As String
        Get
            Return strNumFontName
        End Get
        Set(ByVal value As String)
            strNumFontName = value
        End Set
    End Property
    Public Property nameFontName() As String
        Get
            Return strNameFontName
        End Get
        Set(ByVal value As String)
            strNameFontName = value
        End Set
    End Property

    Public Property catalogName() As String
        Get
            Return strCatalog
        End Get
        Set(ByVal value As String)
            strCatalog = value
        End Set
    End Property
    ''' <summary>
    ''' Overridable; Names reads it each time it computes a label's position, and its constructor
    ''' starts it at 20:00 today.
    ''' </summary>
    Public Overridable Property gDayJST() As Date
        Get
            Return datGdayJST
        End Get
        Set(ByVal value As Date)
            datGdayJST = value
        End Set
    End Property
    Public Property idoKeido() As Tenmon.strcIdoKeidoZahyo
        Get
            Return myIdoKeido
        End Get
        Set(ByVal value As Tenmon.strcIdoKeidoZahyo)
            myIdoKeido = value
        End Set
    End Property

    Public Property color() As System.Drawing.Color
        Get
            Return clrColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrColor = value
        End Set
    End Property
    Public Property numFontColor() As System.Drawing.Color
        Get
            Return clrNumColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrNumColor = value
        End Set
    End Property
    Public Property nameFontColor() As System.Drawing.Color
        Get
            Return clrNameColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            clrNameColor = value
        End Set
    End Property
    ''' <summary>
    ''' Default property keyed by spectrum text; an unknown key returns Nothing, which for a Color
    ''' is Color.Empty, so callers can test IsEmpty. Lookup is case-sensitive because the Hashtable
    ''' uses the default string comparison.
    ''' </summary>
    Default Public Property spectrumColor(ByVal spectrum As String) As System.Drawing.Color
        Get
            Dim o As Object
            o = clrSpectrum.Item(spectrum)
            If o Is Nothing Then
                Return Nothing
            Else
                Return CType(clrSpectrum.Item(spectrum), System.Drawing.Color)
            End If
        End Get
        Set(ByVal value As System.Drawing.Color)
            ' Adds the key when missing, otherwise replaces its colour.
            clrSpectrum.Item(spectrum) = value
        End Set
    End Property

    Public Property fill() As Boolean
        Get
            Return bolFill
        End Get
        Set(ByVal value As Boolean)
            bolFill = value
        End Set
    End Property
    Public Property show() As Boolean
        Get
            Return bolShow
        End Get
        Set(ByVal value As Boolean)
            bolShow = value
        End Set
    End Property
    Public Property nameShow() As Boolean
        Get
            Return bolNameShow
        End Get
        Set(ByVal value As Boolean)
            bolNameShow = value
        End Set
    End Property
    Public Property numShow() As Boolean
        Get
            Return bolNumShow
        End Get
        Set(ByVal value As Boolean)
            bolNumShow = value
        End Set
    End Property
    Public Property mgWidthShow() As Boolean
        Get
            Return bolMgWidthShow
        End Get
        Set(ByVal value As Boolean)
            bolMgWidthShow = value
        End Set
    End Property
    Public Property spectrumShow() As Boolean
        Get
            Return bolSpectrumShow
        End Get
        Set(ByVal value As Boolean)
            bolSpectrumShow = value
        End Set
    End Property
    ''' <summary>
    ''' When on, Names.draw hides every label while the sun is up and shows only type 1 stars with
    ''' magnitude at most 1 during twilight.
    ''' </summary>
    Public Property chukoHakumeShow() As Boolean
        Get
            Return bolChukoHakumeShow
        End Get
        Set(ByVal value As Boolean)
            bolChukoHakumeShow = value
        End Set
    End Property
    ''' <summary>
    ''' When on, Names.draw adjusts each magnitude with kg and kogaiLevel before the cut-off.
    ''' </summary>
    Public Property kogaiShow() As Boolean
        Get
            Return bolKogaiShow
        End Get
        Set(ByVal value As Boolean)
            bolKogaiShow = value
        End Set
    End Property
    Public Property horizontalTextShow() As Boolean
        Get
            Return bolHorizontalTextShow
        End Get
        Set(ByVal value As Boolean)
            bolHorizontalTextShow = value
        End Set
    End Property
End Class
