' Stores one sky object's equatorial coordinates, an observer location, a time and a set of
' drawing options, and turns them into horizontal coordinates through a shared Tenmon instance.
' The two Kaku objects supply the angle inputs: sekii through its deg member and sekkei through
' its ji member. The location defaults to tokeiDo 135 and hokuiDo 35, and the time defaults to the
' moment of construction. Nothing is cached: chihei and getChiheiOnGdayJst pass the current
' location, time and Kaku values to Tenmon.getChihei on every call, so any change to those
' properties shows up on the next read.
Imports tongari.Tenmon

Public Class ATaiyokeTentai
    ''' <summary>
    ''' Only chihei and getChiheiOnGdayJst use this instance; Tenmon holds no fields, so one shared
    ''' instance is enough.
    ''' </summary>
    Public t As New Tenmon

    Public Structure stcSsiSsk
        Public n As Integer
        Public a As Double
        Public t As Integer
        Public b As Double
        Public c As Double
    End Structure

    Private intX As Integer = 0
    Private intY As Integer = 0
    Private sngTokyu As Single
    Private sngWidth As Single = 10
    Private intLineWidth As Integer
    Private intLineStyle As Integer
    Private mySekii As New Kaku
    Private mySekkei As New Kaku
    Private clrColor As System.Drawing.Color = System.Drawing.Color.Black
    Private clrMarkColor As System.Drawing.Color
    ''' <summary>
    ''' Set once, when the object is created. Until gDayJst is assigned, chihei reports the position
    ''' for the creation time.
    ''' </summary>
    Private datGdayJst As Date = Now
    Private bolShow As Boolean
    Private bolFill As Boolean
    Private bolShineShow As Boolean
    Private bolMarkShow As Boolean
    Private bolChukoHakumeShow As Boolean
    Private bolMgWidthShow As Boolean
    Private bolRealColorShow As Boolean

    Private myIdoKeido As strcIdoKeidoZahyo
    Private myChihei As strcChiheiZahyo
    ''' <summary>
    ''' This field is overwritten on each read of sekkeiSekii, so it holds the values from the
    ''' latest read.
    ''' </summary>
    Private mySekkeiSekii As strcSekkeiSekiiZahyo

    Public Sub New()
        ' Default location: tokeiDo 135, hokuiDo 35 (setValue takes tokeiDo first).
        myIdoKeido.setValue(135, 35)
    End Sub

    'プロパティ
    Public Property chukoHakumeShow() As Boolean
        Set(ByVal Value As Boolean)
            bolChukoHakumeShow = Value
        End Set
        Get
            Return bolChukoHakumeShow
        End Get
    End Property
    Public Property show() As Boolean
        Set(ByVal Value As Boolean)
            bolShow = Value
        End Set
        Get
            Return bolShow
        End Get
    End Property

    Public Property shineShow() As Boolean
        Set(ByVal Value As Boolean)
            bolShineShow = Value
        End Set
        Get
            Return bolShineShow
        End Get
    End Property

    Public Property markShow() As Boolean
        Set(ByVal Value As Boolean)
            bolMarkShow = Value
        End Set
        Get
            Return bolMarkShow
        End Get
    End Property

    Public Property idokeido() As strcIdoKeidoZahyo
        Set(ByVal value As strcIdoKeidoZahyo)
            myIdoKeido = value
        End Set
        Get
            Return myIdoKeido
        End Get
    End Property

    Public Property gDayJst() As Date
        Set(ByVal value As Date)
            datGdayJst = value
        End Set
        Get
            Return datGdayJst
        End Get
    End Property
    ''' <summary>
    ''' Overridable. getChiheiOnGdayJst reads sekii and sekkei through these properties, so an
    ''' override affects it. chihei reads the mySekii and mySekkei fields directly and ignores
    ''' overrides.
    ''' </summary>
    Public Overridable Property sekii As Kaku
        Set(ByVal Value As Kaku)
            mySekii = Value
        End Set
        Get
            Return mySekii
        End Get
    End Property
    Public Overridable Property sekkei() As Kaku
        Set(ByVal Value As Kaku)
            mySekkei = Value
        End Set
        Get
            Return mySekkei
        End Get
    End Property
    ''' <summary>
    ''' Pairs sekii's deg with sekkei's ji. Getter and setter share the same Kaku instances, so
    ''' changes made to those objects after assignment also show up here.
    ''' </summary>
    Public ReadOnly Property sekkeiSekii() As strcSekkeiSekiiZahyo
        Get
            mySekkeiSekii.sekiiDo = mySekii.deg
            mySekkeiSekii.sekkeiJi = mySekkei.ji
            Return mySekkeiSekii
        End Get
    End Property
    Public Property tokyu() As Single
        Set(ByVal Value As Single)
            sngTokyu = Value
        End Set
        Get
            Return sngTokyu
        End Get
    End Property
    Public Property lineWidth() As Integer
        Set(ByVal Value As Integer)
            intLineWidth = Value
        End Set
        Get
            Return intLineWidth
        End Get
    End Property
    Public Property lineStyle() As Integer
        Set(ByVal Value As Integer)
            intLineStyle = Value
        End Set
        Get
            Return intLineStyle
        End Get
    End Property
    Public Property width() As Single
        Set(ByVal Value As Single)
            sngWidth = Value
        End Set
        Get
            Return sngWidth
        End Get
    End Property
    Public Property mgWidthShow() As Boolean
        Set(ByVal Value As Boolean)
            bolMgWidthShow = Value
        End Set
        Get
            Return bolMgWidthShow
        End Get
    End Property
    Public Property realColorShow() As Boolean
        Set(ByVal Value As Boolean)
            bolRealColorShow = Value
        End Set
        Get
            Return bolRealColorShow
        End Get
    End Property
    Public Property fill() As Boolean
        Set(ByVal Value As Boolean)
            bolFill = Value
        End Set
        Get
            Return bolFill
        End Get
    End Property
    Public Property X() As Integer
        Set(ByVal Value As Integer)
            intX = Value
        End Set
        Get
            Return intX
        End Get
    End Property
    Public Property Y() As Integer
        Set(ByVal Value As Integer)
            intY = Value
        End Set
        Get
            Return intY
        End Get
    End Property
    Public Property color() As System.Drawing.Color
        Set(ByVal Value As System.Drawing.Color)
            clrColor = Value
        End Set
        Get
            Return clrColor
        End Get
    End Property
    Public Property markColor() As System.Drawing.Color
        Set(ByVal Value As System.Drawing.Color)
            clrMarkColor = Value
        End Set
        Get
            Return clrMarkColor
        End Get
    End Property
    Public ReadOnly Property chihei() As strcChiheiZahyo
        Get
            ' getChihei is run once for each field. Both calls get identical inputs, so the two
            ' fields always describe the same moment and position.
            myChihei.hoiJi = t.getChihei(datGdayJst, myIdoKeido.tokeiDo, myIdoKeido.hokuiDo, mySekkei.ji, mySekii.deg).hoiJi
            myChihei.kodoDo = t.getChihei(datGdayJst, myIdoKeido.tokeiDo, myIdoKeido.hokuiDo, mySekkei.ji, mySekii.deg).kodoDo
            Return myChihei
        End Get

    End Property

    ''' <summary>
    ''' Works like chihei but uses the given time instead of datGdayJst. The parameter hides the
    ''' gDayJst property inside this function, and the stored time and myChihei are left untouched.
    ''' </summary>
    Function getChiheiOnGdayJst(ByVal gDayJst As Date) As strcChiheiZahyo

        getChiheiOnGdayJst.hoiJi = t.getChihei(gDayJst, myIdoKeido.tokeiDo, myIdoKeido.hokuiDo, sekkei.ji, sekii.deg).hoiJi
        getChiheiOnGdayJst.kodoDo = t.getChihei(gDayJst, myIdoKeido.tokeiDo, myIdoKeido.hokuiDo, sekkei.ji, sekii.deg).kodoDo
        Return getChiheiOnGdayJst
    End Function

End Class
