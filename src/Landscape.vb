' Keeps a horizon outline as a list of hoiJi, kodoDo points and draws it onto a Graphics surface.
' The points come from a text file, or from the embedded LANDSCAPE resource when the file can't be
' read. They sit in a 1-based array with a separate count. draw projects each point through the
' Zahyo taken from the Seiya. It cuts the outline into runs ending at points whose kodoDo is 0,
' and fills each run or strokes it, using colours picked from the Seiya and Sun at draw time.
#Region " Option参照 "

Option Explicit On
Option Strict On

#End Region

''' <summary>
''' ランドスケープ・クラス
''' </summary>
Public Class Landscape


#Region " 変数 "

    ''' <summary>
    ''' The loaders fill from slot 1 upward and leave slot 0 unused; draw reads slots 1 to
    ''' intPointsNum.
    ''' </summary>
    Private myPoints(600) As Tenmon.strcChiheiZahyo
    Private myDefaultPoints(600) As Tenmon.strcChiheiZahyo
    Private intPointsNum As Integer                         'データ数
    Private intDefaultPointsNum As Integer
    Private intWidth As Integer
    Private intStyle As Integer
    Private intPattern As Integer
    Private clrColor As New Color
    Private clrDayColor As New Color
    Private clrSeiyaColor As New Color
    Private bolShow As Boolean
    Private bolFill As Boolean
    Private strFileName As String
    Private myZahyo As Zahyo
    Private mySeiya As Seiya
    Private mySun As Sun

#End Region


#Region " 構築 "

    ''' <summary>
    ''' After the header field, the file is read as hoiJi, kodoDo pairs. Any failure while opening
    ''' or reading switches to the resource instead. The drawing settings at the end are set
    ''' whichever source was used.
    ''' </summary>
    Sub New(ByVal seiya As Seiya, ByVal sun As Sun, ByVal fileName As String)
        Dim i As Integer
        Dim myFileNum, lastLineIndex As Integer
        Dim slpRight As String
        Dim str1, str2 As String
        Dim lines() As String
        Dim words(2) As String

        mySeiya = seiya
        myZahyo = mySeiya.zahyo
        mySun = sun
        str1 = ""
        str2 = ""
        slpRight = ""
        bolShow = True
        strFileName = fileName

        Try
            'fileを読み込もうとする
            myFileNum = FreeFile()
            Try
                'カレントディレクトリをまず調べる
                FileOpen(myFileNum, fileName, OpenMode.Input)
            Catch ex As Exception
                '次に、ファイルのデフォルトディレクトリを調べる
                FileOpen(myFileNum, "data\" & fileName, OpenMode.Input)
            End Try
            i = 0
            Input(myFileNum, slpRight) 'header読み飛ばし
            Do Until EOF(myFileNum) = True
                i = i + 1
                ' With more than 600 pairs the counter is held at 600 and the rest of the file is
                ' not read.
                If i > 600 Then i = 600 : Exit Do
                Input(myFileNum, str1)
                Input(myFileNum, str2)
                myPoints(i).hoiJi = Val(str1)
                myPoints(i).kodoDo = Val(str2)
            Loop
            intPointsNum = i 'データ数
            FileClose(myFileNum)
        Catch ex As Exception
            FileClose(myFileNum)
            'Landscapeファイルがなければ、author設定
            lines = My.Resources.LANDSCAPE.Split(New Char() {CChar(vbCrLf)})
            '#destを減らして、最後の改行を無視している
            lastLineIndex = lines.GetUpperBound(0) - 1
            For i = 1 To lastLineIndex
                words = lines(i).Split(New Char() {","c})
                myPoints(i).hoiJi = Val(words(0))
                myPoints(i).kodoDo = Val(words(1))
            Next
            intPointsNum = lastLineIndex
        End Try

        ' This count and a copy of these points are what reset restores.
        intDefaultPointsNum = intPointsNum
        myDefaultPoints = CType(myPoints.Clone, Tenmon.strcChiheiZahyo())
        clrColor = Color.Black
        intWidth = 1
        intStyle = 0
        intPattern = 0
        bolFill = True

    End Sub

#End Region


#Region " プロパティ "

    Property color() As System.Drawing.Color
        Get
            Return clrColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            clrColor = Value
        End Set
    End Property

    Property dayColor() As System.Drawing.Color
        Get
            Return clrDayColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            clrDayColor = Value
        End Set
    End Property

    Property seiyaColor() As System.Drawing.Color
        Get
            Return clrSeiyaColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            clrSeiyaColor = Value
        End Set
    End Property

    Property width() As Integer
        Get
            Return intWidth
        End Get
        Set(ByVal Value As Integer)
            intWidth = Value
        End Set
    End Property

    Property style() As Integer
        Get
            Return intStyle
        End Get
        Set(ByVal Value As Integer)
            intStyle = Value
        End Set
    End Property

    Property pattern() As Integer
        Get
            Return intPattern
        End Get
        Set(ByVal Value As Integer)
            intPattern = Value
        End Set
    End Property

    Property show() As Boolean
        Get
            Return bolShow
        End Get
        Set(ByVal Value As Boolean)
            bolShow = Value
        End Set
    End Property

    Property fill() As Boolean
        Get
            Return bolFill
        End Get
        Set(ByVal Value As Boolean)
            bolFill = Value
        End Set
    End Property

    Property fileName() As String
        Get
            Return strFileName
        End Get
        Set(ByVal Value As String)
            strFileName = Value
        End Set
    End Property

#End Region


#Region " メソッド"

    ''' <summary>
    ''' A fresh clone is taken, so later edits to the working array leave the defaults intact for
    ''' the next reset.
    ''' </summary>
    Public Sub reset()
        intPointsNum = intDefaultPointsNum
        myPoints = CType(myDefaultPoints.Clone, Tenmon.strcChiheiZahyo())
    End Sub

    ''' <summary>
    ''' The caller's own array is kept, so its later changes show up in draw; pointsNum must not
    ''' exceed that array's upper bound.
    ''' </summary>
    Public Sub setData(ByVal points() As Tenmon.strcChiheiZahyo, ByVal pointsNum As Integer)
        myPoints = points
        intPointsNum = pointsNum
    End Sub

    ''' <summary>
    ''' Same layout as the constructor, but at most 200 pairs are read and there is no resource
    ''' fallback. On failure the landscape is hidden and intPointsNum keeps its earlier value.
    ''' </summary>
    Public Sub setDataFromFile(ByVal filePath As String, ByVal fileName As String)
        Dim myFileNum As Integer
        Dim i As Integer
        Dim str1, str2, slpRight As String

        str1 = ""
        str2 = ""
        slpRight = ""
        bolShow = True

        If Right(filePath, 1) <> "\" Then filePath = filePath & "\"
        strFileName = fileName

        Try
            'fileを読み込もうとする
            myFileNum = FreeFile()
            Try
                'カレントディレクトリをまず調べる
                FileOpen(myFileNum, fileName, OpenMode.Input)
            Catch ex As Exception
                '次に、ファイルのデフォルトディレクトリを調べる
                FileOpen(myFileNum, filePath & "\" & fileName, OpenMode.Input)
            End Try
            i = 0
            Input(myFileNum, slpRight) 'header読み飛ばし
            Do Until EOF(myFileNum) = True
                i = i + 1
                If i > 200 Then i = 200 : Exit Do
                Input(myFileNum, str1)
                Input(myFileNum, str2)
                myPoints(i).hoiJi = Val(str1)
                myPoints(i).kodoDo = Val(str2)
            Loop
            intPointsNum = i 'データ数
            FileClose(myFileNum)
        Catch ex As Exception
            FileClose(myFileNum)
            ' Hiding makes draw return at once, so nothing is drawn after a failed load.
            bolShow = False
        End Try

    End Sub

    ''' <summary>
    ''' Only the count is cleared; the points stay, but draw's loop then runs zero times.
    ''' </summary>
    Public Sub clearData()
        intPointsNum = 0
    End Sub

    ''' <summary>
    ''' Each point is projected by toTongariZahyo1 and scaled by zoom. A run starts at point 1 or at
    ''' a point with kodoDo 0, and it ends at the next such point. Points after the last such point
    ''' are never drawn.
    ''' </summary>
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim p, prev, np As Tenmon.strcChiheiZahyo
        Dim i As Integer
        Dim x, y As Integer
        Dim j As Integer
        Dim myPen As Pen
        Dim myBrush As Brush
        Dim myEndPrevHoiJi As Single
        Dim points(600) As PointF
        Dim myStartPoint As PointF
        Dim myEndHoiJi As Single
        Dim spacing As Single
        Dim hoiJi As Single
        Dim drawColor As Color

        If Not bolShow Then Exit Sub

        ' The day colour is used only while chukoHakumeShow is on and the sun's kodo is above 0.
        If mySeiya.chukoHakumeShow And mySun.kodo > 0 Then
            drawColor = Me.dayColor
        Else
            drawColor = clrColor
        End If
        myPen = New Pen(drawColor)
        myPen.Width = intWidth
        ' The Seiya's colour becomes the background of every hatch brush, so the gaps in a hatched
        ' fill take it.
        seiyaColor = mySeiya.color
        Dim mySolidBrush As Brush

        mySolidBrush = New SolidBrush(drawColor)
        Dim myHatchBrush1 As Brush = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.DottedDiamond, drawColor, seiyaColor)
        Dim myHatchBrush2 As Brush = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.SmallGrid, drawColor, seiyaColor)
        Dim myHatchBrush3 As Brush = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.LightHorizontal, drawColor, seiyaColor)
        Dim myHatchBrush4 As Brush = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ZigZag, drawColor, seiyaColor)

        myBrush = mySolidBrush

        Select Case intStyle
            Case 0
                myPen.DashStyle = Drawing2D.DashStyle.Solid
            Case 1
                myPen.DashStyle = Drawing2D.DashStyle.Dot
            Case 2
                myPen.DashStyle = Drawing2D.DashStyle.Dash
            Case Else
                myPen.DashStyle = Drawing2D.DashStyle.Solid
        End Select

        Select Case intPattern
            Case 0
                myBrush = mySolidBrush
            Case 1
                myBrush = myHatchBrush1
            Case 2
                myBrush = myHatchBrush2
            Case 3
                myBrush = myHatchBrush3
            Case 4
                myBrush = myHatchBrush4
            Case Else
                myBrush = mySolidBrush
        End Select

        'fillで使うpatternの間隔
        spacing = 0.1F


        j = 0
        myEndPrevHoiJi = CSng(myPoints(1).hoiJi)

        ' points(0) holds the current run's first point, and after a split that is the previous
        ' run's last point.
        For i = 1 To intPointsNum
            prev = p
            p = myPoints(i)
            x = CInt(myZahyo.toTongariZahyo1(p).x * zoom)
            y = CInt(myZahyo.toTongariZahyo1(p).y * zoom)
            points(j).X = x
            points(j).Y = y
            ' A zero-kodoDo point after the first closes the run. When the previous point was also
            ' zero, the stretch between them lies on kodoDo 0, so the buffer just restarts from
            ' here and nothing is drawn.
            If p.kodoDo = 0 And i > 1 Then
                If prev.kodoDo = 0 Then
                    myStartPoint = points(j)
                    ReDim points(600)
                    j = 0
                    points(j) = myStartPoint
                    myEndPrevHoiJi = CSng(p.hoiJi)
                Else
                    If bolFill Then
                        myStartPoint = points(j)
                        myEndHoiJi = CSng(p.hoiJi)
                        ' Adds kodoDo-0 points walking back from the run's end hoiJi toward its
                        ' start, leaving out both ends. Example: from 10 to 10.5 it adds about
                        ' 10.4, 10.3, 10.2 and 10.1, since Single steps are inexact. If the end is
                        ' not above the start, nothing is added.
                        For hoiJi = myEndHoiJi - spacing To myEndPrevHoiJi + spacing Step -spacing
                            np.hoiJi = hoiJi
                            np.kodoDo = 0
                            j = j + 1
                            points(j).X = CSng(myZahyo.toTongariZahyo1(np).x * zoom)
                            points(j).Y = CSng(myZahyo.toTongariZahyo1(np).y * zoom)
                        Next
                        ' Repeating the first point closes the outline. Trimming to j + 2 entries
                        ' keeps the unused zero entries from being filled as points at the origin.
                        points(j + 1) = points(0)
                        ReDim Preserve points(j + 1)
                        g.FillPolygon(myBrush, points)
                        myEndPrevHoiJi = myEndHoiJi
                        ReDim points(600)
                        j = 0
                        points(j) = myStartPoint
                    Else
                        myStartPoint = points(j)
                        ' The buffer is trimmed to this run's j + 1 points so the unused tail is
                        ' not drawn.
                        ReDim Preserve points(j)
                        g.DrawLines(myPen, points)
                        myEndPrevHoiJi = myEndHoiJi
                        ReDim points(600)
                        j = 0
                        points(j) = myStartPoint
                    End If
                End If
            End If
            ' j moves past the current point in every branch, so a split's shared point stays as
            ' points(0) of the next run.
            j = j + 1
        Next
        myPen.Dispose()
        mySolidBrush.Dispose()
        myHatchBrush1.Dispose()
        myHatchBrush2.Dispose()
        myHatchBrush3.Dispose()
        myHatchBrush4.Dispose()

    End Sub

#End Region


End Class
