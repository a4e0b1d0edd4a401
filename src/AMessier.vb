' Holds one Messier object's M number, a shape code and a name label, alongside the members
' inherited from AKose that Messiers also fills from its resource table.
Option Strict Off
Option Explicit On

'メシェ天体の情報
Public Class AMessier
    Inherits AKose

    ''' <summary>
    ''' Messiers sets this from field 7 of the resource line, and draw shows it as the name label.
    ''' </summary>
    Private strName As String 'NGC番号文字列
    Private intMnum As Integer   'M番号(数値)
    ''' <summary>
    ''' One of the shape codes that drawFace switches on, such as SR, PN or GC.
    ''' </summary>
    Private strType As String '表示する天体の形状

    Public Property name() As String
        Get
            name = strName
        End Get
        Set(ByVal Value As String)
            strName = Value
        End Set
    End Property
    Public Property messirNum() As Integer
        Get
            messirNum = intMnum
        End Get
        Set(ByVal Value As Integer)
            intMnum = Value
        End Set
    End Property

    Public Property type() As String
        Get
            type = strType
        End Get
        Set(ByVal Value As String)
            strType = Value
        End Set
    End Property
End Class
