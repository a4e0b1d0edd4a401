''' <summary>
''' Keeps a horizon outline as points in azimuth hours (hoiJi) and altitude degrees (kodoDo), and
''' maps them to and from pixel positions on an editing canvas. addPoint turns a pixel position into
''' a point through getChihei, and getXY is the reverse mapping used by draw and the lastX/lastY
''' properties. Points sit at indices 1 through intPointsNum, because addPoint raises the count
''' before storing. drawEditer paints the grid background, draw then lays the filled outlines over
''' it, and saveData writes the points as text lines after a "#" header.
''' </summary>
Public Class EditMountains
    Private intWidth As Integer
    Private intHeight As Integer
    ''' <summary>
    ''' Pixel height of the strip below the zero-altitude baseline; the baseline sits at intHeight -
    ''' intWakuH.
    ''' </summary>
    Private intWakuH As Integer
    Private intPointsNum As Integer
    ''' <summary>
    ''' Pixel width of one azimuth hour; hour i has its grid line at intJiW / 2 + i * intJiW.
    ''' </summary>
    Private intJiW As Integer
    ''' <summary>
    ''' Pixel height of 10 degrees of altitude.
    ''' </summary>
    Private int10DoH As Integer
    ''' <summary>
    ''' Slot 0 is never filled by addPoint, so at most 600 points fit, in indices 1 to 600.
    ''' </summary>
    Private myPoints(600) As Tenmon.strcChiheiZahyo
    Private strFileName As String
    Private strFilePath As String
    Private strMountains As String

    Public Sub New()
        intWidth = 2000
        intHeight = 300
        intWakuH = 20
        intJiW = 80
        int10DoH = 60
    End Sub

    Public Property height() As Integer
        Get
            Return intHeight
        End Get
        Set(ByVal Value As Integer)
            intHeight = Value
        End Set
    End Property
    Public Property width() As Integer
        Get
            Return intWidth
        End Get
        Set(ByVal Value As Integer)
            intWidth = Value
        End Set
    End Property
    Public ReadOnly Property pointsNum() As Integer
        Get
            Return intPointsNum
        End Get
    End Property
    Public ReadOnly Property points() As Tenmon.strcChiheiZahyo()
        Get
            Return myPoints
        End Get
    End Property
    ''' <summary>
    ''' Reads the slot before intPointsNum; while getChihei runs inside addPoint the count has
    ''' already been raised, so this is the most recently stored point.
    ''' </summary>
    Public ReadOnly Property prevJi() As Double
        Get
            Return myPoints(intPointsNum - 1).hoiJi
        End Get
    End Property
    Public ReadOnly Property prevDo() As Double
        Get
            Return myPoints(intPointsNum - 1).kodoDo
        End Get
    End Property
    Public ReadOnly Property lastJi() As Double
        Get
            Return myPoints(intPointsNum).hoiJi
        End Get
    End Property
    Public ReadOnly Property lastDo() As Double
        Get
            Return myPoints(intPointsNum).kodoDo
        End Get
    End Property
    Public ReadOnly Property lastX() As Integer
        Get
            Return getXY(myPoints(intPointsNum)).X
        End Get
    End Property
    Public ReadOnly Property lastY() As Integer
        Get
            Return getXY(myPoints(intPointsNum)).Y
        End Get
    End Property

    ''' <summary>
    ''' Inverse of getXY with clamping. With defaults, x = 1000 gives (1000 - 40) / 80 - 12 = 0, x =
    ''' 40 gives -12, and y = 160 gives (300 - 20 - 160) / 60 * 10 = 20 degrees.
    ''' </summary>
    Public Function getChihei(ByVal x, ByVal y) As Tenmon.strcChiheiZahyo
        Dim ji As Double
        Dim kodo As Double
        ji = (x - intJiW / 2) / intJiW - 12
        If ji < -12 Then ji = -12
        If ji > 12 Then ji = 12
        kodo = (intHeight - intWakuH - y) / int10DoH * 10
        ' Altitudes at or below 0.1, including any y below the baseline, snap to exactly 0; draw
        ' relies on exact zeros to open and close outlines.
        If kodo <= 0.1 Then kodo = 0
        ' Keeps azimuth from decreasing, so the outline only moves rightward; the guard makes sure
        ' the slot before the current one exists.
        If intPointsNum > 1 Then
            If prevJi > ji Then
                ji = prevJi
            End If
        End If
        Dim chihei As Tenmon.strcChiheiZahyo
        chihei.setValue(ji, kodo)
        Return chihei
    End Function

    ''' <summary>
    ''' With defaults, hoiJi 0 and kodoDo 20 map to X = 12 * 80 + 40 = 1000 and Y = 300 - 20 - 120 =
    ''' 160.
    ''' </summary>
    Public Function getXY(ByVal chihei As Tenmon.strcChiheiZahyo) As System.Drawing.PointF
        Dim p As New System.Drawing.PointF
        p.X = (chihei.hoiJi + 12) * intJiW + intJiW / 2
        p.Y = intHeight - intWakuH - chihei.kodoDo * int10DoH / 10
        Return p
    End Function

    Public Function getPointsDataString() As String
        Dim str As String = ""
        ' The loop starts at 0, so slot 0, which addPoint never fills, is written ahead of the
        ' real points.
        For i As Integer = 0 To intPointsNum
            str = str & myPoints(i).hoiJi.ToString() & "," & myPoints(i).kodoDo.ToString() & vbCrLf
        Next
        Return str
    End Function

    ''' <summary>
    ''' Only slots up to the current count are reset, and the next addPoint starts again at index 1.
    ''' </summary>
    Public Sub clear()
        For i As Integer = 0 To intPointsNum
            myPoints(i) = Nothing
        Next
        intPointsNum = 0
    End Sub
    Public Sub addPoint(ByVal x As Integer, ByVal y As Integer)
        intPointsNum += 1
        myPoints(intPointsNum) = getChihei(x, y)
    End Sub

    Public Sub delLastPoint()
        myPoints(intPointsNum) = Nothing
        intPointsNum -= 1
    End Sub

    Public Sub saveData(ByVal filePathFileName As String, ByVal coment As String)
        Dim data As String
        ' An empty comment is replaced by a fixed Japanese header text.
        If coment = "" Then coment = "とんがり星４地平線景色データ"
        data = "#" & coment & vbCrLf & getPointsDataString()
        Dim fileNo As Integer = FreeFile()
        ' Output mode replaces any existing file; FileClose with no arguments closes every file
        ' opened through FileOpen.
        FileOpen(fileNo, filePathFileName, OpenMode.Output)
        Print(fileNo, data)
        FileClose()
    End Sub

    ''' <summary>
    ''' Walks points in order and treats runs that start and end at altitude 0 as outlines. The
    ''' first zero point marks a start with a square, later points draw lines, and the next zero
    ''' point closes and fills the outline.
    ''' </summary>
    Public Sub draw(ByVal g As System.Drawing.Graphics)
        Dim i As Integer
        Dim lastX, lastY As Integer
        Dim newX, newY As Integer
        Dim flg As Boolean

        Dim pen1 As New System.Drawing.Pen(System.Drawing.Color.Black)
        Dim pen2 As New System.Drawing.Pen(System.Drawing.Color.DarkGreen)
        Dim brushStage As New System.Drawing.SolidBrush(System.Drawing.Color.DarkGreen)
        ' Collects the pixel vertices of the current outline for FillPolygon.
        Dim pointAreye(600) As System.Drawing.PointF
        Dim arrPointIndex As Integer

        flg = False
        arrPointIndex = 0
        For i = 1 To intPointsNum
            newX = getXY(myPoints(i)).X
            newY = getXY(myPoints(i)).Y

            pointAreye(arrPointIndex).X = newX
            pointAreye(arrPointIndex).Y = newY
            arrPointIndex += 1

            ' A zero-altitude point outside an outline only records the pen position and draws no
            ' line.
            If (myPoints(i).kodoDo = 0) And (flg = False) Then
                flg = True
                lastX = newX
                lastY = newY
                g.DrawRectangle(pen1, newX - 3, newY - 3, 6, 6)

            Else
                g.DrawLine(pen2, lastX, lastY, newX, newY)
                lastX = newX
                lastY = newY
                If (myPoints(i).kodoDo = 0) Then
                    flg = False
                    g.DrawRectangle(pen1, newX - 3, newY - 3, 6, 6)
                    ' The first vertex is repeated to close the polygon, the buffer is trimmed to
                    ' this outline, then it restarts for the next outline.
                    pointAreye(arrPointIndex) = pointAreye(0)
                    ' The buffer keeps arrPointIndex + 1 elements. Altitudes 0, 10, 0 give three
                    ' vertices plus the repeated first, so four elements.
                    ReDim Preserve pointAreye(arrPointIndex)
                    g.FillPolygon(brushStage, pointAreye)
                    arrPointIndex = 0
                    ReDim pointAreye(600)
                End If
            End If
        Next

    End Sub

    Public Sub drawEditer(ByVal g As System.Drawing.Graphics)
        Dim penBlack As New System.Drawing.Pen(System.Drawing.Color.Black)
        Dim penLine As New System.Drawing.Pen(System.Drawing.Color.White)
        Dim brushWhaite As New System.Drawing.SolidBrush(System.Drawing.Color.White)
        Dim brushForColorPoint As New System.Drawing.SolidBrush(System.Drawing.Color.Red)
        Dim brushFoeColorHoshiPoint As New System.Drawing.SolidBrush(System.Drawing.Color.Navy)
        Dim gradation2 As New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Point(2000, 0), New System.Drawing.Point(2000, 200), System.Drawing.Color.Navy, System.Drawing.Color.LightBlue)
        Dim font As New System.Drawing.Font( _
            New System.Drawing.FontFamily("ＭＳ ゴシック"), _
            16, _
            System.Drawing.FontStyle.Regular, _
            System.Drawing.GraphicsUnit.Pixel)
        Dim drawFormat As New System.Drawing.StringFormat()

        Dim w As Integer = intWidth
        Dim h As Integer = intHeight
        Dim wakuH As Integer = intWakuH
        Dim i As Integer
        Dim x1, y1, x2, y2 As Integer

        ' The background rectangles use fixed 2000 by 300 sizes rather than the width and height
        ' properties.
        g.FillRectangle(brushFoeColorHoshiPoint, 0, 0, 2000, 300)
        g.FillRectangle(gradation2, 0, 200, 2000, 100)
        g.FillRectangle(brushWhaite, 0, h - wakuH - 1, w - 1, wakuH)
        g.DrawRectangle(penBlack, 0, h - wakuH - 1, w - 1, wakuH)
        Dim jiW As Integer = intJiW

        drawFormat.LineAlignment = System.Drawing.StringAlignment.Near
        drawFormat.Alignment = System.Drawing.StringAlignment.Center
        ' 25 hour lines, i = 0 to 24, matching hoiJi -12 to 12. Every sixth line is solid and gets
        ' a compass label: south at both ends, west at 6, north at 12 and east at 18.
        For i = 0 To 24
            x1 = jiW / 2 + i * jiW
            x2 = x1
            y1 = 0
            y2 = h - wakuH
            If (i Mod 6) = 0 Then
                penLine.DashStyle = Drawing2D.DashStyle.Solid
            Else
                penLine.DashStyle = Drawing2D.DashStyle.Dash
            End If
            g.DrawLine(penLine, x1, y1, x2, y2)
            If (i = 0) Then
                ' Near line alignment puts the label's top at the baseline, inside the white
                ' strip.
                g.DrawString("南", font, brushForColorPoint, New Point(x2, y2), drawFormat)
            End If
            If (i = 6) Then
                g.DrawString("西", font, brushForColorPoint, New Point(x2, y2), drawFormat)
            End If
            If (i = 12) Then
                g.DrawString("北", font, brushForColorPoint, New Point(x2, y2), drawFormat)
            End If
            If (i = 18) Then
                g.DrawString("東", font, brushForColorPoint, New Point(x2, y2), drawFormat)
            End If
            If (i = 24) Then
                g.DrawString("南", font, brushForColorPoint, New Point(x2, y2), drawFormat)
            End If
        Next
        Dim do10H As Integer = int10DoH
        drawFormat.LineAlignment = System.Drawing.StringAlignment.Far
        drawFormat.Alignment = System.Drawing.StringAlignment.Far
        ' Altitude lines for 0 to 40 degrees, spaced int10DoH pixels apart. The 0 line is not
        ' drawn, since the strip's border lies there, but its label still is.
        For i = 0 To 4
            x1 = 0
            x2 = w
            y1 = h - wakuH - i * do10H
            y2 = y1
            If i > 0 Then
                penLine.DashStyle = Drawing2D.DashStyle.Dash
                g.DrawLine(penLine, x1, y1, x2, y2)
            End If
            ' Far alignment on both axes makes each label end at x = jiW / 2 with its bottom
            ' resting on its line.
            g.DrawString((i * 10).ToString() & "°", font, brushWhaite, New Point(jiW / 2, y1), drawFormat)
        Next
        penBlack.Dispose()
        penLine.Dispose()
        brushWhaite.Dispose()
        brushForColorPoint.Dispose()
        brushFoeColorHoshiPoint.Dispose()
        gradation2.Dispose()
        font.Dispose()
        drawFormat.Dispose()
    End Sub

End Class
