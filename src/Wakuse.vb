''' <summary>
''' Holds one planet's position series and draws the planet and its label on the chart. The
''' constructor uses the planet name to load three comma-separated series resources into the u, v
''' and w term tables, and sets a magnitude and a real colour. getSekkei and getSekii sum those
''' tables at the current time into two angles. draw writes the angles to the base sekkei and sekii
''' before it reads the base chihei, then places the body with myZahyo and sizes it by the display
''' flags. nameDraw uses the same intFace to choose the label, and neither drawing method draws
''' anything unless the chihei altitude is above zero.
''' </summary>
Public Class Wakuse
    Inherits ATaiyokeTentai

    ''' <summary>
    ''' Term tables filled by the constructor: element 0 holds only the row count in n, and rows 1
    ''' to that count hold amplitude a, time flag t, rate b and phase c for getUVW. u and v feed
    ''' both angles, and w affects only getSekii's result.
    ''' </summary>
    Private u(100) As stcSsiSsk '軸なし
    Private v(100) As stcSsiSsk 'Y軸
    Private w(100) As stcSsiSsk 'Z軸

    Private intNameFontSize As Integer  '命名のフォントの大きさ
    Private strNameFontName As String   '命名のフォント名前
    Private clrNameFontColor As Color   '命名のフォント色
    Private bolNameShow As Boolean      '命名の表示・非表示
    ''' <summary>
    ''' Selects the surface drawing in draw and the label text in nameDraw: 0 mercury, 1 venus, 2
    ''' mars, 3 jupiter, 4 saturn; any other value gives a plain circle and an empty label. It is
    ''' set separately from the planet name passed to the constructor.
    ''' </summary>
    Private intFace As Integer          '面ナンバー

    Dim myZahyo As Zahyo
    Dim mySun As Sun

    Dim d As DrawWakuse
    Dim s As DrawSeiyaText

    ''' <summary>
    ''' Set by the constructor from the planet name; a name outside the five cases leaves 0 and an
    ''' empty colour. draw reads it only when markShow is off.
    ''' </summary>
    Dim sngMg As Single             '等級
    Dim clrRealColor As Color       '実際の恒星色

    ''' <summary>
    ''' planetName is lower-cased before matching, so the match ignores case; only these five names
    ''' load series data.
    ''' </summary>
    Public Sub New(ByVal zahyo As Zahyo,
                   ByVal sun As Sun,
                   ByVal face As Integer,
                   ByVal planetName As String)

        Dim intMaxU As Integer
        Dim intMaxV As Integer
        Dim intMaxW As Integer

        Dim L() As String = New String(300) {}
        Dim R() As String = New String(300) {}
        Dim Z() As String = New String(300) {}
        Dim items() As String = New String(300) {}

        myZahyo = zahyo
        mySun = sun
        intFace = face
        s = New DrawSeiyaText(myZahyo)
        d = New DrawWakuse

        ' Base size in chart units; draw halves it and scales it by zoom, and nameDraw passes the
        ' half as the label size.
        MyBase.width = 14.0! '惑星の大きさ

        '軸なしファイル読み込み
        Select Case planetName.ToLower
            Case "venus"
                L = My.Resources.VENUSU.Split(vbCrLf)
            Case "mars"
                L = My.Resources.MARSU.Split(vbCrLf)
            Case "jupiter"
                L = My.Resources.JUPITERU.Split(vbCrLf)
            Case "saturn"
                L = My.Resources.SATURNU.Split(vbCrLf)
            Case "mercury"
                L = My.Resources.MERCURYU.Split(vbCrLf)
        End Select
        '最大数が何行目にあるかを調べる
        intMaxU = L.GetUpperBound(0)
        u(0).n = intMaxU
        '読み込みループ
        For i As Integer = 1 To intMaxU
            items = L(i).Split(",")
            u(i).n = Val(items(0))
            u(i).a = Val(items(1))
            u(i).t = Val(items(2))
            u(i).b = Val(items(3))
            u(i).c = Val(items(4))
        Next

        'Y軸ファイル読み込み
        Select Case planetName.ToLower
            Case "venus"
                R = My.Resources.VENUSV.Split(vbCrLf)
            Case "mars"
                R = My.Resources.MARSV.Split(vbCrLf)
            Case "jupiter"
                R = My.Resources.JUPITERV.Split(vbCrLf)
            Case "saturn"
                R = My.Resources.SATURNV.Split(vbCrLf)
            Case "mercury"
                R = My.Resources.MERCURYV.Split(vbCrLf)
        End Select
        '最大数が何行目にあるかを調べる
        intMaxV = R.GetUpperBound(0)
        v(0).n = intMaxV
        '読み込みループ
        For i As Integer = 1 To intMaxV
            items = R(i).Split(",")
            v(i).n = Val(items(0))
            v(i).a = Val(items(1))
            v(i).t = Val(items(2))
            v(i).b = Val(items(3))
            v(i).c = Val(items(4))
        Next

        'Z軸ファイル読み込み
        Select Case planetName.ToLower
            Case "venus"
                Z = My.Resources.VENUSW.Split(vbCrLf)
            Case "mars"
                Z = My.Resources.MARSW.Split(vbCrLf)
            Case "jupiter"
                Z = My.Resources.JUPITERW.Split(vbCrLf)
            Case "saturn"
                Z = My.Resources.SATURNW.Split(vbCrLf)
            Case "mercury"
                Z = My.Resources.MERCURYW.Split(vbCrLf)
        End Select
        '最大数が何行目にあるかを調べる
        intMaxW = Z.GetUpperBound(0)
        w(0).n = intMaxW
        '読み込みループ
        For i As Integer = 1 To intMaxW
            items = Z(i).Split(",")
            w(i).n = Val(items(0))
            w(i).a = Val(items(1))
            w(i).t = Val(items(2))
            w(i).b = Val(items(3))
            w(i).c = Val(items(4))
        Next


        ' Magnitude and real colour per planet; a more negative magnitude gives a larger disk in
        ' draw.
        Select Case planetName.ToLower
            Case "venus"
                sngMg = -4.7
                clrRealColor = Color.FromArgb(255, 255, 255)
            Case "mars"
                sngMg = -3
                clrRealColor = Color.FromArgb(255, 170, 170)
            Case "jupiter"
                sngMg = -2.9
                clrRealColor = Color.FromArgb(255, 170, 85)
            Case "saturn"
                sngMg = -0.7
                clrRealColor = Color.FromArgb(255, 170, 85)
            Case "mercury"
                sngMg = -0.4
                clrRealColor = Color.FromArgb(255, 170, 85)
        End Select

    End Sub

    Public Property nameShow() As Boolean '命名の表示・非表示
        Get
            Return bolNameShow
        End Get
        Set(ByVal bolValue As Boolean)
            bolNameShow = bolValue
        End Set
    End Property

    Public Property nameFontSize() As Integer  '命名のフォントのサイズを設定
        Get
            Return intNameFontSize
        End Get
        Set(ByVal intValue As Integer)
            intNameFontSize = intValue
        End Set
    End Property

    Public Property nameFontName() As String '命名のフォント名前
        Get
            Return strNameFontName
        End Get
        Set(ByVal svValue As String)
            strNameFontName = svValue
        End Set
    End Property

    Public Property nameFontColor() As Color '命名のフォントの色
        Get
            Return clrNameFontColor
        End Get
        Set(ByVal clrValue As Color)
            clrNameFontColor = clrValue
        End Set
    End Property


    '赤経赤緯を返す
    Public Function getSekkei() As Kaku
        Dim dblU As Double
        Dim dblV As Double
        Dim dblW As Double
        Dim S1 As New Kaku

        dblU = getUVW(Me.u)
        dblV = getUVW(Me.v)
        dblW = getUVW(Me.w)

        ' Atan2 of v over u gives the angle of the (u, v) point in radians from -π to π with the
        ' quadrant kept; u = 0 and v = 1 give π/2.
        S1.rad = Math.Atan2(dblV, dblU)

        Return S1
    End Function
    '赤道座標を返す
    Public Function getSekii() As Kaku
        Dim dblU As Double
        Dim dblV As Double
        Dim dblW As Double
        Dim S1 As New Kaku

        dblU = getUVW(Me.u)
        dblV = getUVW(Me.v)
        dblW = getUVW(Me.w)

        ' Angle of w above the u–v plane, from -π/2 to π/2: u = 3, v = 4, w = 5 gives Atan2(5, 5)
        ' = π/4.
        S1.rad = Math.Atan2(dblW, Math.Sqrt(dblU ^ 2 + dblV ^ 2))

        Return S1
    End Function
    ''' <summary>
    ''' Evaluates one term table as a cosine series at the current time: each row adds a·cos((b·T +
    ''' c) degrees), multiplied once more by T when t is 1, with T taken from t.T(gDayJst).
    ''' </summary>
    Private Function getUVW(ByVal uvw As stcSsiSsk()) As Double
        Dim intMaxU As Integer

        Dim dblT As Double = t.T(gDayJst) 'J2000から何ユリウス世紀か

        Dim L As Double
        Dim A_L As Double
        Dim B_L As Double
        Dim C_L As Double

        '総和を計算
        L = 0
        intMaxU = uvw(0).n '最大数を取得
        ' Rows are summed from last to first. Example with T = 0.5 and a row a = 2, b = 0, c = 60:
        ' t = 0 adds 2·cos 60° = 1, and t = 1 adds 2·0.5·cos 60° = 0.5.
        For j As Integer = intMaxU To 1 Step -1 '最大数からループまわす
            A_L = uvw(j).a
            B_L = uvw(j).b
            C_L = uvw(j).c
            If uvw(j).t = 1 Then
                ' Dividing by 180 and multiplying by π turns the degree argument into radians for
                ' Math.Cos.
                L = L + A_L * dblT * Math.Cos((B_L * dblT + C_L) / 180 * Math.PI)
            Else
                L = L + A_L * Math.Cos((B_L * dblT + C_L) / 180 * Math.PI)
            End If
        Next
        Return L

    End Function

    '表示処理
    Public Overloads Sub draw(ByVal g As Graphics,
                              ByVal zoom As Double)

        ' Nothing is drawn when the base show flag is off, or when chukoHakumeShow is on and the
        ' sun's kodo is above zero.
        If Not show Then Exit Sub
        If chukoHakumeShow And mySun.kodo > 0 Then Exit Sub

        Dim mypenColor As System.Drawing.Pen
        Dim myBrushColor As System.Drawing.SolidBrush
        Dim myBrushColor75 As System.Drawing.SolidBrush
        Dim myBrushColor50 As System.Drawing.SolidBrush
        Dim myBrushColor25 As System.Drawing.SolidBrush
        Dim myBrushColor12 As System.Drawing.SolidBrush

        ' The four translucent brushes carry alpha 192, 128, 64 and 32 over the base colour for
        ' the shine rings.
        mypenColor = New Pen(color)
        myBrushColor = New SolidBrush(color)
        myBrushColor75 = New SolidBrush(Color.FromArgb(192, myBrushColor.Color))
        myBrushColor50 = New SolidBrush(Color.FromArgb(128, myBrushColor.Color))
        myBrushColor25 = New SolidBrush(Color.FromArgb(64, myBrushColor.Color))
        myBrushColor12 = New SolidBrush(Color.FromArgb(32, myBrushColor.Color))

        Dim myX As Integer '描画座標X
        Dim myY As Integer '描画座標Y
        Dim myR As Integer '描画半径

        Dim angle As Single
        Dim tR As Integer
        Dim tR8
        Dim tR_100 As Integer
        Dim tR_75 As Integer
        Dim tR_50 As Integer
        Dim tR_25 As Integer

        With mySun
            If .kodo <= 0 Then
            Else
            End If
        End With

        '赤経赤緯の取得
        MyBase.sekii = getSekii()
        ' Both angles are recomputed on every draw from the current time and written to the base
        ' before chihei is read below.
        MyBase.sekkei = getSekkei()

        ' toTongariZahyo1 turns chihei into chart pixels, which are then scaled by zoom; the
        ' conversion runs once per axis.
        myX = CInt(myZahyo.toTongariZahyo1(chihei).x * zoom)
        myY = CInt(myZahyo.toTongariZahyo1(chihei).y * zoom)

        '座標の変換(地平座標系からつんがり座標系へ)　 
        angle = 180 - chihei.hoiJi * 15 * (360 - myZahyo.noriDo) / 360

        ' The angle given to the surface drawers is 180 minus the hour value in degrees, squeezed
        ' by (360 − noriDo)/360; noriDo 60 and hoiJi 2 give 180 − 25 = 155. Only bodies with
        ' altitude above zero are drawn.
        If chihei.kodoDo > 0 Then

            '均一描画
            If markShow = True Then
                '均一大きさ
                myR = CInt(MyBase.width / 2 * zoom)
                ' With markShow on, every planet gets the same radius (width 14 at zoom 1 gives
                ' 7); intFace picks the drawer, and the method returns here.
                Select Case intFace

                    Case 0 '水星面描画
                        d.drawMercury(g, angle, myX, myY, myR, color, markColor, fill)
                    Case 1 '金星面描画
                        d.drawVenus(g, angle, myX, myY, myR, color, markColor, fill)
                    Case 2 '火星面描画
                        d.drawMars(g, angle, myX, myY, myR, color, markColor, fill)
                    Case 3 '木星面描画
                        d.drawJupiter(g, angle, myX, myY, myR, color, markColor, fill)
                    Case 4 '土星面描画
                        d.drawSaturn(g, angle, myX, myY, myR, color, markColor, fill)
                    Case Else
                        If fill Then
                            g.FillEllipse(myBrushColor, myX - myR, myY - myR, myR * 2, myR * 2)
                        Else
                            g.DrawEllipse(mypenColor, myX - myR, myY - myR, myR * 2, myR * 2)
                        End If
                End Select

                Exit Sub

            End If

            '等級ズレ描画
            If mgWidthShow = True Then
                ' mgWidthShow divides the half width by √2.5 raised to (magnitude − 1): for mars,
                ' magnitude −3 gives 7·6.25 ≈ 44 at zoom 1. Otherwise the half width is scaled
                ' linearly by (13 − 2·magnitude)/13, giving 7·19/13 ≈ 10 for mars.
                myR = CInt(MyBase.width / 2 / System.Math.Pow(System.Math.Sqrt(2.5), sngMg - 1) * zoom)
            Else
                myR = CInt(MyBase.width / 2 / 13 * (13 - sngMg * 2) * zoom)
            End If

            If realColorShow = True Then
                ' Replaces the property colour with the planet's fixed colour for both fill and
                ' outline.
                myBrushColor.Color = clrRealColor
                mypenColor.Color = clrRealColor
            End If

            If fill Then
                If shineShow = True Then
                    tR = myR
                    ' Five nested disks at 8/8, 7/8, 6/8, 5/8 and 4/8 of the radius are filled
                    ' from the outside in with rising alpha, so overlaps brighten toward the
                    ' centre; myR 16 gives radii 16, 14, 12, 10 and 8.
                    tR8 = tR / 8
                    tR_100 = CInt(tR8 * 4)
                    tR_75 = CInt(tR8 * 5)
                    tR_50 = CInt(tR8 * 6)
                    tR_25 = CInt(tR8 * 7)

                    ' The alphas are applied again because the base brush colour may have just
                    ' been replaced by the real colour.
                    myBrushColor75.Color = Color.FromArgb(192, myBrushColor.Color)
                    myBrushColor50.Color = Color.FromArgb(128, myBrushColor.Color)
                    myBrushColor25.Color = Color.FromArgb(64, myBrushColor.Color)
                    myBrushColor12.Color = Color.FromArgb(32, myBrushColor.Color)

                    g.FillEllipse(myBrushColor12, myX - tR, myY - tR, tR * 2, tR * 2)
                    g.FillEllipse(myBrushColor25, myX - tR_25, myY - tR_25, tR_25 * 2, tR_25 * 2)
                    g.FillEllipse(myBrushColor50, myX - tR_50, myY - tR_50, tR_50 * 2, tR_50 * 2)
                    g.FillEllipse(myBrushColor75, myX - tR_75, myY - tR_75, tR_75 * 2, tR_75 * 2)
                    g.FillEllipse(myBrushColor, myX - tR_100, myY - tR_100, tR_100 * 2, tR_100 * 2)

                Else
                    g.FillEllipse(myBrushColor, myX - myR, myY - myR, myR * 2, myR * 2)
                End If
            Else
                g.DrawEllipse(mypenColor, myX - myR, myY - myR, myR * 2, myR * 2)
            End If

        End If
        ' The pen and brushes are created on each call and released here.
        mypenColor.Dispose()
        myBrushColor.Dispose()
        myBrushColor75.Dispose()
        myBrushColor50.Dispose()
        myBrushColor25.Dispose()
        myBrushColor12.Dispose()

    End Sub

    Public Overloads Sub nameDraw(ByVal g As Graphics,
                                  ByVal zoom As Double)

        ' Labels follow the same skip rule as draw but use bolNameShow instead of show.
        If bolNameShow = False Then Exit Sub
        If chukoHakumeShow And mySun.kodo > 0 Then Exit Sub

        Dim sv_Name As String       '命名
        Dim sv_BangouName As String '番号表示
        Dim intX_Srdh As Integer    'Sirドはの大きさ

        With mySun
            If .kodo <= 0 Then
            Else
            End If
        End With

        ' The fixed string R and half the width (7) are passed to drawText with the label, font
        ' settings, chihei and zoom.
        sv_BangouName = "R"

        '大きさの設定
        intX_Srdh = CInt(MyBase.width / 2)

        Select Case intFace

            Case 0 '水星面描画
                sv_Name = "水星"
            Case 1 '金星面描画
                sv_Name = "金星"
            Case 2 '火星面描画
                sv_Name = "火星"
            Case 3 '木星面描画
                sv_Name = "木星"
            Case 4 '土星面描画
                sv_Name = "土星"
            Case Else
                sv_Name = ""
        End Select

        ' As in draw, labels appear only above the horizon.
        If chihei.kodoDo > 0 Then
            s.drawText(sv_Name, clrNameFontColor,
                       intNameFontSize, strNameFontName,
                       sv_BangouName, intX_Srdh, chihei, g, zoom)
        End If
    End Sub
    'コピー元に類似の内容を複製する手法
    Public Function Clone() As Wakuse
        ' MemberwiseClone makes a shallow copy: the u, v and w arrays, myZahyo, mySun and the
        ' drawing helpers are shared with the clone, while value fields such as the font settings
        ' and intFace are copied.
        Return MemberwiseClone()
    End Function
End Class
