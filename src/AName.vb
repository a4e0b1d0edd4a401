' Holds one named entry on top of AKose: a type number, a name, a placement code, an offset and a
' koseNum. Each sits behind a read/write property that stores the value unchanged, except
' formattype.
Option Strict Off
Option Explicit On
Public Class AName
    Inherits AKose


    ' 通し番号
    Dim intType As Integer
    Dim strName As String = ""
    Dim strFormatType As String = "R"

    Dim intOffset As Integer = 0
    Dim intKoseNum As Integer

    Public Property koseNum() As Integer
        Get
            koseNum = intKoseNum
        End Get
        Set(ByVal Value As Integer)
            intKoseNum = Value
        End Set
    End Property
    ' アクセッサディレクティブ  Type
    Public Property type() As Integer
        Get
            type = intType
        End Get
        Set(ByVal Value As Integer)
            intType = Value
        End Set
    End Property
    Public Property name() As String
        Get
            name = strName
        End Get
        Set(ByVal Value As String)
            strName = Value
        End Set
    End Property
    Public Property formattype() As String
        Get
            formattype = strFormatType
        End Get
        Set(ByVal Value As String)
            ' Only the eight codes R, L, T, B, TR, TL, BR and BL are kept; any other value,
            ' including an empty string, resets the code to R, the same as the field default.
            If Value = "R" Or Value = "L" Or Value = "T" Or Value = "B" Or Value = "TR" _
                Or Value = "TL" Or Value = "BR" Or Value = "BL" Then
                strFormatType = Value
            Else
                strFormatType = "R"
            End If
        End Set
    End Property

    Public Property offset() As Integer
        Get
            offset = intOffset
        End Get
        Set(ByVal Value As Integer)
            intOffset = Value
        End Set
    End Property

End Class
