' Holds four string settings with fixed defaults, two web addresses and two relative folder paths,
' each behind a plain read/write property. No property validates its input, so any value is stored
' as given, and the default folder paths end in a backslash.
Option Strict On
Option Explicit On


Public Class Options
    Dim strUrlHome As String = "http://home.example/tongari2/"
    Dim strUrlBookmark As String = "http://yahoo.co.jp"

    Dim strDataPath As String = "data\"
    Dim strHtbmlPath As String = "htbml\"

    Public Property urlHome() As String
        Get
            urlHome = strUrlHome
        End Get
        Set(ByVal Value As String)
            strUrlHome = Value
        End Set
    End Property

    Public Property urlBookmark() As String
        Get
            urlBookmark = strUrlBookmark
        End Get
        Set(ByVal Value As String)
            strUrlBookmark = Value
        End Set
    End Property

    Public Property dataPath() As String
        Get
            dataPath = strDataPath
        End Get
        Set(ByVal Value As String)
            strDataPath = Value
        End Set
    End Property

    Public Property htbmlPath() As String
        Get
            htbmlPath = strHtbmlPath
        End Get
        Set(ByVal Value As String)
            strHtbmlPath = Value
        End Set
    End Property
End Class
