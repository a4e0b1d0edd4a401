''' <summary>
''' Keeps user-drawn line segments and paints them on the chart. AUserLine holds one segment's two
''' end points, colour, width and style code; UserLines stacks them in slots 1 to 100 with add, undo
''' and clear. draw shifts each stored point so that half the paper width and height lands on X0,
''' Y0, then scales by zoom. Style codes 0 to 8 pick a dash pattern and, from 3 on, an arrow at the
''' end point.
''' </summary>
Public Class AUserLine
    '自分で書き加える線クラス

    Private pntP1 As System.Drawing.PointF
    Private pntP2 As System.Drawing.PointF

    Private clrColor As System.Drawing.Color
    Private intWidth As Integer
    Private intStyle As Integer
    Public Property x1() As Single
        Get
            Return pntP1.X
        End Get
        Set(ByVal value As Single)
            pntP1.X = value
        End Set
    End Property
    Public Property y1() As Single
        Get
            Return pntP1.Y
        End Get
        Set(ByVal value As Single)
            pntP1.Y = value
        End Set
    End Property
    Public Property x2() As Single
        Get
            Return pntP2.X
        End Get
        Set(ByVal value As Single)
            pntP2.X = value
        End Set
    End Property
    Public Property y2() As Single
        Get
            Return pntP2.Y
        End Get
        Set(ByVal value As Single)
            pntP2.Y = value
        End Set
    End Property

    Public Property p1() As System.Drawing.PointF
        Get
            Return pntP1
        End Get
        Set(ByVal value As System.Drawing.PointF)
            pntP1 = value
        End Set
    End Property
    Public Property p2() As System.Drawing.PointF
        Get
            Return pntP2
        End Get
        Set(ByVal value As System.Drawing.PointF)
            pntP2 = value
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
    Public Property width() As Integer
        Get
            Return intWidth
        End Get
        Set(ByVal value As Integer)
            intWidth = value
        End Set
    End Property
    Public Property style() As Integer
        Get
            Return intStyle
        End Get
        Set(ByVal value As Integer)
            intStyle = value
        End Set
    End Property

    ''' <summary>
    ''' Every field is a structure, so the clone is fully independent of the original.
    ''' </summary>
    Public Function Clone() As AUserLine
        Return Me.MemberwiseClone()
    End Function
End Class

Public Class UserLines
    '自分で書き加える線クラス
    Private myZahyo As Zahyo
    ''' <summary>
    ''' Lines live in slots 1 to linesNum and slot 0 stays empty; a 101st addLine throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private myUserLines(100) As AUserLine
    Private intLinesNum As Integer

    Public Sub New(ByVal zahyo As Zahyo)
        myZahyo = zahyo
        intLinesNum = 0
    End Sub
    Public ReadOnly Property linesNum() As Integer
        Get
            Return intLinesNum
        End Get
    End Property
    Default Public ReadOnly Property userLine(ByVal n As Integer) As AUserLine
        Get
            Return myUserLines(n)
        End Get
    End Property

    Public Sub clearAll()
        For i As Integer = 0 To 100
            myUserLines(i) = Nothing
        Next i
        intLinesNum = 0

    End Sub
    ''' <summary>
    ''' Clears the top slot before lowering the count; at count 0 it clears the empty slot 0 and the
    ''' count stays 0.
    ''' </summary>
    Public Sub undo()
        myUserLines(intLinesNum) = Nothing
        If intLinesNum > 0 Then intLinesNum -= 1
    End Sub

    Public Sub addLine(ByVal userLine As AUserLine)
        intLinesNum += 1
        myUserLines(intLinesNum) = userLine
    End Sub


    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim pen As Pen
        Dim x1, y1, x2, y2 As Integer
        Dim arrowAx, arrowAy As Integer
        Dim arrowBx, arrowBy As Integer
        For i As Integer = 1 To intLinesNum

            ' Cap sizes are divided by the pen width because GDI+ scales custom caps by it; with
            ' zoom 1 and width 3 the open cap is 5 by 5, about 15 pixels on screen. A width of 0
            ' makes the result infinite and the Integer conversion throws.
            arrowBx = 15 * zoom / myUserLines(i).width
            arrowBy = 15 * zoom / myUserLines(i).width
            arrowAx = 15 * zoom / myUserLines(i).width
            arrowAy = 20 * zoom / myUserLines(i).width
            ' Width 1 halves only the filled cap: 15 by 20 becomes 8 by 10, since 7.5 rounds to
            ' the even 8.
            If myUserLines(i).width = 1 Then
                arrowAx /= 2
                arrowAy /= 2
            End If

            pen = New Pen(myUserLines(i).color, myUserLines(i).width)

            ' Open arrow for styles 3 to 5, filled for 6 to 8; any style outside 0 to 8 draws a
            ' plain solid line.
            Dim arrowHead1 = New System.Drawing.Drawing2D.AdjustableArrowCap(arrowBx, arrowBy, False)

            Dim arrowHead2 = New System.Drawing.Drawing2D.AdjustableArrowCap(arrowAx, arrowAy, True)

            Select Case myUserLines(i).style
                Case 0 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                Case 1 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                Case 2 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
                Case 3 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid : pen.CustomEndCap = arrowHead1
                Case 4 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot : pen.CustomEndCap = arrowHead1
                Case 5 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash : pen.CustomEndCap = arrowHead1
                Case 6 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid : pen.CustomEndCap = arrowHead2
                Case 7 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot : pen.CustomEndCap = arrowHead2
                Case 8 : pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash : pen.CustomEndCap = arrowHead2

            End Select

            ' Example: X0 = 500, paperWidth = 800, p1.X = 100 and zoom 2 give (100 + 100) * 2 =
            ' 400.
            x1 = myUserLines(i).p1.X * zoom + (myZahyo.X0 - myZahyo.paperWidth / 2.0) * zoom
            y1 = myUserLines(i).p1.Y * zoom + (myZahyo.Y0 - myZahyo.paperHeight / 2.0) * zoom
            x2 = myUserLines(i).p2.X * zoom + (myZahyo.X0 - myZahyo.paperWidth / 2.0) * zoom
            y2 = myUserLines(i).p2.Y * zoom + (myZahyo.Y0 - myZahyo.paperHeight / 2.0) * zoom

            g.DrawLine(pen, x1, y1, x2, y2)
            pen.Dispose()
            arrowHead1.Dispose()
            arrowHead2.Dispose()
        Next i

    End Sub
    ''' <summary>
    ''' The clone shares the slot array but keeps its own count, so adding or undoing on one
    ''' rewrites slots the other may still draw.
    ''' </summary>
    Public Function Clone() As UserLines
        Return Me.MemberwiseClone()
    End Function
End Class
