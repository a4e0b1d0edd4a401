' Builds a table of Messier objects from the embedded MESSIER text resource and draws each object
' above the horizon as a shape symbol, with optional number and name labels. The constructor keeps
' the Zahyo and Sun objects that draw uses later. For each object, draw projects its horizontal
' coordinates through zahyo and rotates the Graphics about that point. It then passes the symbol
' to drawFace, and the labels to drawNum and the DrawSeiyaText helper.
Option Strict Off
Option Explicit On

Imports System.Math

'メシェ天体一覧情報クラス
Public Class Messiers
    Inherits Tentais

    ''' <summary>
    ''' Indexed directly by M number, so every number in the resource must be 200 or less; slot 0
    ''' stays empty.
    ''' </summary>
    Private myMessiers(200) As AMessier    '観測者地点でのメシェ天体の情報配
    ''' <summary>
    ''' When True, draw shows symbols only for objects whose magnitude is no fainter than minTokyu.
    ''' </summary>
    Private bolMinMagShow As Boolean

    'メシェ天体クラス　星空座標をセットしておく
    Sub New(ByVal myZahyo As Zahyo, ByVal mySun As Sun)

        Dim i, j, n As Integer
        Dim strLines(200), strLine(200) As String
        zahyo = myZahyo
        sun = mySun
        t = New Tenmon
        s = New DrawSeiyaText(myZahyo)

        'MESSIER.txtをもとに配列を作成
        strLines = Split(My.Resources.Resources.MESSIER, vbCrLf)
        ' n is the upper bound minus one, so the first and last split elements are never read.
        ' Each line read holds the M number, an HHMMSS value, a DDMMSS value, the shape code, the
        ' magnitude in field 4 and the name in field 7, separated by commas.
        n = strLines.GetUpperBound(0) - 1
        For i = 1 To n
            strLine = strLines(i).Split(",")
            j = CInt(Val(strLine(0)))
            myMessiers(j) = New AMessier
            myMessiers(j).messirNum = j
            myMessiers(j).sekkei.setHMS(strLine(1))
            myMessiers(j).sekii.setDMS(strLine(2))
            myMessiers(j).type = strLine(3)
            myMessiers(j).tokyu = CSng(Val(strLine(4)))
            myMessiers(j).name = ""
            myMessiers(j).name = strLine(7)
        Next
        ' draw loops over indexes 1 to starsNum, so it reaches an object only if the object's M
        ' number is no larger than this line count.
        starsNum = n

        lineWidth = 1
        width = 10
        nameFontSize = 6
        numFontSize = 6
        color = Color.White
        nameFontColor = Color.White
        numFontColor = Color.White
        nameFontName = "ＭＳ ゴシック"
        numFontName = "ＭＳ ゴシック"

        show = True
        nameShow = True
        numShow = True
    End Sub

    '地平座標をプロパティとする。
    Public ReadOnly Property messierChihei(ByVal i As Integer) As Tenmon.strcChiheiZahyo
        Get
            ' Recomputed from gDayJST and idoKeido on every read, so each of draw's several reads
            ' for one object calls getChiheiB again.
            messierChihei = t.getChiheiB(gDayJST, idoKeido, myMessiers(i).sekkeiSekii)
        End Get
    End Property

    Public Property minMagShow() As Boolean
        Get
            minMagShow = bolMinMagShow
        End Get
        Set(ByVal Value As Boolean)
            bolMinMagShow = Value
        End Set
    End Property

    '  描画
    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim i As Integer

        '    /* 表示しない場合と黄道光が見えないときは抜ける */
        If show = False Then Exit Sub
        ' With chukoHakumeShow on, nothing is drawn while sun.kodo is above 0.
        If chukoHakumeShow And sun.kodo > 0 Then Exit Sub

        '     /* 天体の色、書体、色等の設定 */

        Dim myPen As Pen = New Pen(color)
        Dim myBrush As Brush = New SolidBrush(color)
        Dim myFont As Font = New Font(numFontName, CSng(numFontSize * zoom))
        Dim x, y, r, x1, y1, d, height, xstr, ystr, rotate_ang, width_circle As Single
        Dim pt As PointF
        Dim formatType As String
        Dim myMatrix, myMatrix2 As New System.Drawing.Drawing2D.Matrix
        Dim saveMatrix As New Drawing2D.Matrix

        myPen.Width = lineWidth
        '     /* 天体の描画 */
        r = width / 2
        xstr = r
        ' Numbers are offset by r and names by a further numFontSize, so names sit below numbers;
        ' width_circle adds one more font height for M60's name.
        ystr = r + numFontSize
        width_circle = r + numFontSize * 2
        formatType = "B"
        For i = 1 To starsNum
            If Not myMessiers(i) Is Nothing Then

                '             /* 表示等級より暗い天体は描画せず */
                x = myMessiers(i).tokyu
                height = Me.messierChihei(i).kodoDo
                If height > 0 Then
                    ' A symbol is drawn when the magnitude filter is on and the magnitude is at
                    ' most minTokyu, when both the filter and chukoHakumeShow are off, or when
                    ' chukoHakumeShow is on and sun.kodo is below -18. For example, with only the
                    ' filter on, minTokyu 8 and magnitude 9.1, the symbol is skipped.
                    If ((minTokyu >= x) And bolMinMagShow) Or (bolMinMagShow = False And chukoHakumeShow = False) Or (sun.kodo < -18 And chukoHakumeShow = True) Then
                        x1 = zahyo.toTongariZahyo1(Me.messierChihei(i)).x
                        y1 = zahyo.toTongariZahyo1(Me.messierChihei(i)).y

                        '角度が分かっているもの
                        '回転させる基準となる角度（北を基準にした方位を角度に変換する）
                        rotate_ang = 180 - Me.messierChihei(i).hoiJi * 15 * (360 - zahyo.noriDo) / 360
                        '円の大きさ
                        d = r * zoom
                        'ｘ座標
                        x = x1 * zoom
                        'ｙ座標
                        y = y1 * zoom
                        '中心の座標
                        pt.X = x
                        pt.Y = y

                        myMatrix2.Reset()

                        '                             /* 真上を始点として時計回りに描く */
                        myMatrix2.RotateAt(rotate_ang, pt, System.Drawing.Drawing2D.MatrixOrder.Append)

                        saveMatrix.Dispose()
                        saveMatrix = g.Transform
                        ' This replaces the whole current transform rather than combining with it,
                        ' until saveMatrix is put back after drawFace.
                        g.Transform = myMatrix2 '適用

                        Call drawFace(i, myMessiers(i).type, x, y, d, g, zoom)

                        g.Transform = saveMatrix
                    End If

                    ' Labels need a height above 5 and are drawn whether or not the symbol passed
                    ' the filter above.
                    If numShow And height > 5 Then
                        Call drawNum(i, formatType, xstr, g, zoom)
                    End If
                    If nameShow And height > 5 Then
                        Dim nameText As String = myMessiers(i).name
                        Dim ystr2 As Single = 0
                        ' M60's label carries M87's name one font height lower, and M87's own name
                        ' is drawn as empty text.
                        If i = 60 Then
                            nameText = myMessiers(87).name & "(M87)"
                            ystr2 = width_circle
                        ElseIf i = 87 Then
                            nameText = ""
                        Else
                            ystr2 = ystr
                        End If
                        Call s.drawText(nameText, nameFontColor, nameFontSize,
                        nameFontName, formatType, ystr2, Me.messierChihei(i), g, zoom)
                    End If
                End If
            End If
        Next i

        myMatrix2.Dispose()
        myMatrix.Dispose()
        saveMatrix.Dispose()
        myPen.Dispose()
        myBrush.Dispose()
        myFont.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the symbol for one shape code, centred on (x, y) with size r, in the already rotated
    ''' Graphics. Codes not listed draw nothing.
    ''' </summary>
    Private Sub drawFace(ByVal n As Integer, ByVal type As String, ByVal x As Single,
                         ByVal y As Single, ByVal r As Single, ByVal g As Graphics, ByVal zoom As Double)

        Dim tmpR As Single
        Dim r3 As Single
        Dim i As Integer
        Dim dr, x0, y0, x1, y1, y2, X2, Y3 As Single


        Dim myPen As Pen = New Pen(color)
        Dim drg As System.Drawing.Drawing2D.HatchBrush = New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.BackwardDiagonal, color)
        myPen.Width = lineWidth

        Select Case type
            Case "SR" '星雲 (超新星残骸)

                '外径
                tmpR = r * 0.8

                myPen.DashStyle = Drawing2D.DashStyle.Dash
                g.DrawEllipse(myPen, x - tmpR, y - tmpR, tmpR * 2, tmpR * 2)
                myPen.DashStyle = Drawing2D.DashStyle.Solid
            Case "PN" '惑星状星雲

                '外半径
                tmpR = r * 0.8
                '内半径
                r3 = tmpR / 2

                '外側
                g.DrawEllipse(myPen, x - tmpR, y - tmpR, tmpR * 2, tmpR * 2)
                '内側
                g.DrawEllipse(myPen, x - r3, y - r3, r3 * 2, r3 * 2)

            Case "DN" '暗黒星雲
                '円の中に √2r から -√2r まで r/3 の間隔で斜線を複数描く
                dr = r / 3
                ' Each point (-x0, x0 + y0) lies on the circle of radius r along the diagonal X +
                ' Y = y0. With steps of r/3 starting at √2·r, chords are drawn for i = 1 to 8, and
                ' at i = 9 y0 passes -√2·r and the sub exits.
                For i = 1 To 20
                    y0 = Sqrt(2) * r - dr * i
                    If y0 < -Sqrt(2) * r Then Exit Sub
                    x0 = (-y0 / 2 + Sqrt(r * r / 2 - y0 * y0 / 4))
                    x1 = (-y0 / 2 - Sqrt(r * r / 2 - y0 * y0 / 4))
                    y1 = x0 + y0
                    y2 = x1 + y0
                    g.DrawLine(myPen, x - x0, y + y1, x - x1, y + y2)
                Next i

            Case "OC" '散開星団
                ' 4個の円を描く
                tmpR = r * 2 / 3
                r3 = r / 4
                dr = r / 4
                g.DrawEllipse(myPen, x - r3, y - r3, r3 * 2, r3 * 2)
                '90度ずつずらす
                x0 = PI / 2
                For i = 0 To 3
                    X2 = x + Cos(x0 * i) * tmpR
                    Y3 = y + Sin(x0 * i) * tmpR
                    g.DrawEllipse(myPen, X2 - dr, Y3 - dr, dr * 2, dr * 2)
                Next i

            Case "GC" '球状星団
                ' 6個の円を描く
                tmpR = r * 2 / 3
                r3 = r / 3
                dr = r / 6
                g.DrawEllipse(myPen, x - r3, y - r3, r3 * 2, r3 * 2)
                '60度ずつずらす
                x0 = PI / 3
                For i = 0 To 5
                    X2 = x + Cos(x0 * i) * tmpR
                    Y3 = y + Sin(x0 * i) * tmpR
                    g.DrawEllipse(myPen, X2 - dr, Y3 - dr, dr * 2, dr * 2)
                Next i

            Case "SG" '銀河
                '  横に描く。縦に描く場合は設定を逆にする。
                tmpR = r / 4 * 5
                If n = 31 Then tmpR = r * 2
                g.DrawArc(myPen, x - tmpR / 4 * 3, y - (tmpR / 2), tmpR, tmpR, 0, 180)
                g.DrawArc(myPen, x - tmpR / 4, y - (tmpR / 2), tmpR, tmpR, 180, 180)
                g.DrawEllipse(myPen, x - tmpR / 4, y - tmpR / 4, tmpR / 2, tmpR / 2)

            Case "EG", "IG", "LG" '楕円・不定形銀河  単純なだ円
                tmpR = r / 2
                r3 = r
                g.DrawEllipse(myPen, x - r3, y - tmpR, r3 * 2, tmpR * 2)

            Case "BM" '複が星
                '  y=1の楕円を180度ずらして描く
                tmpR = r / 2
                x0 = x - tmpR
                X2 = x + tmpR
                g.DrawEllipse(myPen, x0 - tmpR, y - tmpR, tmpR * 2, tmpR * 2)
                g.DrawEllipse(myPen, X2 - tmpR, y - tmpR, tmpR * 2, tmpR * 2)

        End Select
        myPen.Dispose()
        drg.Dispose()


    End Sub


    ''' <summary>
    ''' Merges members of close groups into one label on a single member and gives the others empty
    ''' text; for example, M82 carries "M81,82" and M81 draws nothing. M60 gets a second line, one
    ''' numFontSize further down.
    ''' </summary>
    Private Sub drawNum(ByVal n As Integer, ByVal formatType As String, ByVal offset As Single,
                        ByVal g As Graphics, ByVal zoom As Double)
        Dim numStr1, numStr2 As String
        Dim y As Single

        numStr1 = ""
        numStr2 = ""

        Select Case n
            Case 31
                numStr1 = "M31,32,110"
            Case 32, 110
                numStr1 = ""
            Case 42
                numStr1 = "M42,43"
            Case 43
                numStr1 = ""
            Case 46
                numStr1 = "M46,47"
            Case 47
                numStr1 = ""
            Case 65
                numStr1 = "M65,66"
            Case 66
                numStr1 = ""
            Case 82
                numStr1 = "M81,82"
            Case 81
                numStr1 = ""
            Case 95
                numStr1 = "M95,96,105"
            Case 96, 105
                numStr1 = ""
            Case 97
                numStr1 = "M97,108"
            Case 108
                numStr1 = ""
            Case 60
                numStr1 = "M58-60,84-91"
                numStr2 = "98-100"
            Case 58, 59, 84, 85, 86, 87, 88, 89, 90, 91, 98, 99, 100
                numStr1 = ""
            Case Else
                numStr1 = "M" & myMessiers(n).messirNum.ToString()

        End Select

        Call s.drawText(numStr1, numFontColor, numFontSize,
                numFontName, formatType, offset, Me.messierChihei(n), g, zoom)

        If numStr2 <> "" Then
            y = offset + numFontSize
            Call s.drawText(numStr2, numFontColor, numFontSize,
             numFontName, formatType, y, Me.messierChihei(n), g, zoom)
            numStr2 = ""
        End If

    End Sub

End Class
