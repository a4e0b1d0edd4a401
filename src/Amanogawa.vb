''' <summary>
''' 天の川。MILKYWAY（点描表示）とMILKYWAY2（濃淡表示）の表は「番号,赤経,赤緯,明るさ」の格子点で、
''' 明るさは1～5。点描では格子1つに明るさ×密度の数だけ点を打ち、濃淡では格子ごとに明るさ×濃度の
''' 透明度で円を塗る。
''' </summary>
Public Class Amanogawa
    Inherits Tentais

    ''' <summary>
    ''' Slots run from 0 to 10000 and points start at slot 1, so more than 10000 data lines run past
    ''' the array.
    ''' </summary>
    Private myPoint(10000) As AKose
    Private intPointNum As Integer
    Private bolRealShow As Boolean
    Private intMitsudo As Integer
    ''' <summary>格子の間隔（度）。milkywayは2.5度、milkyway2は2度。</summary>
    Private dblCellDo As Double

    Public Sub New(ByVal myZahyo As Zahyo, ByVal mySun As Sun, ByVal catalogName As String)
        Me.zahyo = myZahyo
        Me.sun = mySun
        Me.t = New Tenmon
        MyBase.gDayJST = Now
        ' Joining the date with a time string converts back to a date at 20:00 of today.
        MyBase.gDayJST = MyBase.gDayJST.Date & " 20:00:00"
        idoKeido.setValue(135, 35)
        Me.color = Color.White
        show = True
        chukoHakumeShow = True
        kogaiLevel = 1
        intMitsudo = 1
        ' A Nothing bar loads the table without progress updates.
        setCatalog(catalogName, Nothing)
    End Sub

    Public Sub setCatalog(ByVal catalogName As String, ByVal bar As ProgressBar)
        Dim strLines() As String
        Dim strLine() As String
        Dim iLine, maxNum As Integer

        Me.catalogName = catalogName.ToLower
        ' The name was lowered first, so the match ignores case; any other name loads MILKYWAY.
        If Me.catalogName = "milkyway2" Then
            strLines = Split(My.Resources.MILKYWAY2, vbCrLf)
            dblCellDo = 2
            ' Choosing the table also resets realShow, overriding any earlier setting.
            bolRealShow = True
        Else
            strLines = Split(My.Resources.MILKYWAY, vbCrLf)
            dblCellDo = 2.5
            bolRealShow = False
        End If

        ' 1行目は見出し、最後の要素は末尾の改行の後の空文字列。
        maxNum = strLines.GetUpperBound(0) - 1
        If Not bar Is Nothing Then bar.Maximum = maxNum
        intPointNum = 0
        For iLine = 1 To maxNum
            If Not bar Is Nothing Then bar.PerformStep()
            strLine = strLines(iLine).Split(",")
            intPointNum += 1
            myPoint(intPointNum) = New AKose
            myPoint(intPointNum).sekkei.setHMS(strLine(1))
            myPoint(intPointNum).sekii.setDMS(strLine(2))
            ' Val gives 0 for unreadable text, and draw skips a point whose level is not above 0.
            myPoint(intPointNum).tokyu = CSng(Val(strLine(3)))
        Next
        starsNum = intPointNum
    End Sub

    ''' <summary>Trueなら濃淡表示（milkyway2）、Falseなら点描表示（milkyway）。</summary>
    Public Property realShow() As Boolean
        Get
            Return bolRealShow
        End Get
        Set(ByVal value As Boolean)
            bolRealShow = value
        End Set
    End Property
    ''' <summary>点密度または塗濃度（1～10）。</summary>
    Public Property mitsudo() As Integer
        Get
            Return intMitsudo
        End Get
        Set(ByVal value As Integer)
            intMitsudo = value
        End Set
    End Property

    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim i, j, n, alpha As Integer
        Dim level, r As Double
        Dim c As Tenmon.strcChiheiZahyo
        Dim xy As Zahyo.stcXyZahyo
        Dim x, y, dot As Single
        Dim rnd As Random
        Dim myBrush As SolidBrush

        If Not show Then Exit Sub
        ' While chukoHakumeShow is on, nothing is drawn when the sun's altitude is above 0.
        If chukoHakumeShow And sun.kodo > 0 Then Exit Sub

        ' 格子1つの半径（画素）。
        r = zahyo.seiyaR * dblCellDo / 90 * zoom / 2
        ' Dots are at least one pixel wide even when zoom is below 1.
        dot = CSng(Math.Max(1, zoom))
        myBrush = New SolidBrush(Me.color)
        For i = 1 To intPointNum
            c = t.getChiheiB(gDayJST, idoKeido, myPoint(i).sekkeiSekii)
            ' Points at or below the horizon are skipped.
            If c.kodoDo <= 0 Then Continue For
            level = myPoint(i).tokyu
            ' 光害があると低い所ほど暗くなる。等級の増え方だけ明るさを下げる。
            If kogaiShow Then level = level - (kg.getKogaiTokyu(0, CSng(c.kodoDo), kogaiLevel))
            If level <= 0 Then Continue For
            xy = zahyo.toTongariZahyo1(c)
            x = CSng(xy.x * zoom)
            y = CSng(xy.y * zoom)
            If bolRealShow Then
                ' Example: level 2 with mitsudo 1 gives alpha 12; level 5 with mitsudo 10 gives
                ' 300, capped at 255.
                alpha = CInt(Math.Min(255, level * intMitsudo * 6))
                myBrush.Color = Color.FromArgb(alpha, Me.color)
                g.FillEllipse(myBrush, CSng(x - r * 1.2), CSng(y - r * 1.2), CSng(r * 2.4), CSng(r * 2.4))
            Else
                ' 同じ格子にはいつも同じ点を打つように、番号で乱数を決める。
                rnd = New Random(i)
                ' Example: level 3 with mitsudo 2 gives 6 dots; CInt rounds halves to even, so 2.5
                ' gives 2.
                n = CInt(level * intMitsudo)
                For j = 1 To n
                    ' Each dot falls in a square of half-width r around the point.
                    g.FillRectangle(myBrush, CSng(x + (rnd.NextDouble * 2 - 1) * r), CSng(y + (rnd.NextDouble * 2 - 1) * r), dot, dot)
                Next
            End If
        Next
    End Sub

End Class
