' Keeps one angle in three units at once: degrees, hours and radians. Whichever setter or parse
' method runs last recomputes the other two, so every getter stays consistent. Hours relate to
' degrees at 15 degrees per hour. setDMS and setHMS parse fixed-width digit strings and return
' radians.
Option Strict Off
Option Explicit On

Imports System.Math

'天文計算用角度。度、時分秒、ラジアンの相互変換
Public Class Kaku
    Private dblDeg As Double = 0
    Private dblJi As Double = 0
    Private dblRad As Double = 0

    Public Sub New()
    End Sub

    '度　↔　時分秒  ラジアン
    Public Property deg() As Double
        Get
            deg = dblDeg
        End Get
        Set(ByVal Value As Double)
            dblDeg = Value
            '度　→　時分秒  ラジアン
            dblRad = dblDeg / 180 * PI
            ' Example: 90 degrees gives π/2 radians and 6 hours.
            dblJi = dblRad / PI * 12
        End Set
    End Property
    '時分秒　↔　度  ラジアン
    Public Property ji() As Double
        Get
            ji = dblJi
        End Get
        Set(ByVal Value As Double)
            dblJi = Value
            '時分秒　→　度  ラジアン
            dblDeg = dblJi * 15
            dblRad = dblDeg / 180 * PI
        End Set
    End Property
    'ラジアン　↔　度  時分秒
    Public Property rad() As Double
        Get
            rad = dblRad
        End Get
        Set(ByVal Value As Double)
            dblRad = Value
            'ラジアン　→　度  時分秒
            dblDeg = dblRad / PI * 180
            dblJi = dblDeg / 15
        End Set
    End Property

    '度、分、秒の文字列(先頭にサイン付)
    Public Function setDMS(ByVal DMS As String) As Double
        Dim tmpStr As String
        If Left(DMS, 1) = "+" Or Left(DMS, 1) = "-" Then
            tmpStr = DMS
        Else
            tmpStr = "+" & DMS
        End If
        ' Len checks the original string, so a five-character value such as "+4512" becomes
        ' "+451200", with zero seconds.
        If Len(DMS) = 5 Then tmpStr = tmpStr & "00"

        'Degの変換
        dblDeg = Val(Mid(tmpStr, 2, 2)) + Val(Mid(tmpStr, 4, 2)) / 60 + Val(Mid(tmpStr, 6, 2)) / 3600
        ' Putting the sign character before "1" makes Val return +1 or -1. For example, "-2330"
        ' becomes "-233000", which reads as 23.5 and then -23.5 degrees.
        dblDeg = Val(Left(tmpStr, 1) + "1") * dblDeg
        'Radの変換
        dblRad = dblDeg / 180 * PI
        '時分秒
        dblJi = dblRad / PI * 12

        setDMS = dblRad
    End Function

    '時、分、秒の文字列
    Public Function setHMS(ByVal HMS As String) As Double
        Dim tmpStr As String = ""
        ' Input is read as HHMMSS. Extra characters are dropped, four or five characters are
        ' padded with zeros, and anything shorter becomes zero. For example, "0542" becomes
        ' "054200", which is 5.7 hours, 85.5 degrees.
        If Len(HMS) > 6 Then
            tmpStr = Left(HMS, 6)
        ElseIf Len(HMS) = 6 Then
            tmpStr = HMS
        ElseIf Len(HMS) = 5 Then
            tmpStr = HMS & "0"
        ElseIf Len(HMS) = 4 Then
            tmpStr = HMS & "00"
        Else
            tmpStr = "000000"
        End If

        '時分秒
        dblJi = Val(Left(tmpStr, 2)) + Val(Mid(tmpStr, 3, 2)) / 60 + Val(Mid(tmpStr, 5, 2)) / 60 / 60
        'Degの変換
        dblDeg = dblJi * 15
        'Radの変換
        dblRad = dblDeg / 180 * PI

        setHMS = dblRad
    End Function
End Class
