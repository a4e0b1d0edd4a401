' Loads a table of meteor showers from a resource and draws the active ones on a sky chart.
' ARyusegun carries one shower's name, period, zhr, taiyoKoke and sekkei/sekii, and Ryuseguns
' fills slots of a 201-slot array in its constructor. Setting gDayJST re-aligns every shower's
' start and end dates to the year of the new date. draw then shows each shower whose period
' contains that date, as a six-spoke mark with a name label and a period label that includes the
' peak day.
Option Strict Off
Option Explicit On 

Public Class ARyusegun
    Inherits AKose

    Dim strName As String
    Dim datStartDay As DateTime
    Dim datEndDay As DateTime
    Dim datMaxDay As DateTime
    Dim intZHR As Integer
    Dim dblTaiyoKoke As Double


    Public Property name() As String
        Set(ByVal Value As String)
            strName = Value
        End Set
        Get
            name = strName
        End Get
    End Property

    Public Property startDay() As DateTime
        Set(ByVal Value As DateTime)
            datStartDay = Value
        End Set
        Get
            startDay = datStartDay
        End Get
    End Property

    Public Property endDay() As DateTime
        Set(ByVal Value As DateTime)
            datEndDay = Value
        End Set
        Get
            endDay = datEndDay
        End Get
    End Property

    Public Property maxDay() As DateTime
        Set(ByVal Value As DateTime)
            datMaxDay = Value
        End Set
        Get
            maxDay = datMaxDay
        End Get
    End Property

    Public Property zhr() As Integer
        Set(ByVal Value As Integer)
            intZHR = Value
        End Set
        Get
            zhr = intZHR
        End Get
    End Property

    Public Property taiyoKoke() As Double
        Set(ByVal Value As Double)
            dblTaiyoKoke = Value
        End Set
        Get
            taiyoKoke = dblTaiyoKoke
        End Get
    End Property

End Class

Public Class Ryuseguns
    Inherits Tentais

    Dim myRyuseguns(200) As ARyusegun

    Dim intPeriodFontSize As Integer
    Dim strPeriodFontName As String
    Dim clrPeriodFontColor As Color
    Dim bolPeriodShow As Boolean

    Sub New(ByVal myZahyo As Zahyo, ByVal mySun As Sun)
        Dim h As Integer
        Dim j, l As Integer
        Dim myArray(200) As String
        Dim myArray2(200) As String
        Dim strY As String

        Me.gDayJST = Now()
        strY = gDayJST.Year.ToString

        zahyo = myZahyo
        sun = mySun
        t = New Tenmon
        s = New DrawSeiyaText(myZahyo)

        ' Rows are split on CR LF. Index 0 is skipped as a header and the last element is left
        ' out, so l counts the rows in between.
        myArray = Split(My.Resources.RYUSEGUN, ControlChars.CrLf, , CompareMethod.Binary)
        l = myArray.GetUpperBound(0) - 1
        For j = 1 To l
            myArray2 = myArray(j).Split(",")
            ' strY is reset for each row because the wrap check below may advance it to the next
            ' year.
            strY = gDayJST.Year.ToString
            ' Field 0 selects the slot. draw and the gDayJST setter walk slots 1 to starsNum, so
            ' the rows must be numbered exactly 1 to l, or a slot stays Nothing.
            h = CInt(Val(myArray2(0)))
            Me.myRyuseguns(h) = New ARyusegun

            Me.myRyuseguns(h).name = myArray2(1)

            ' Fields 2 and 3 are MMDD. A start month later than the end month, as with 1228 and
            ' 0112, moves this row's end date into the next year.
            Me.myRyuseguns(h).startDay = DateTime.Parse(strY & "/" & myArray2(2).Substring(0, 2) & "/" & myArray2(2).Substring(2, 2))
            If (Integer.Parse(myArray2(2).Substring(0, 2)) > Integer.Parse(myArray2(3).Substring(0, 2))) Then
                strY = (Integer.Parse(strY) + 1).ToString
            End If
            Me.myRyuseguns(h).endDay = DateTime.Parse(strY & "/" & myArray2(3).Substring(0, 2) & "/" & myArray2(3).Substring(2, 2))

            ' Fields 5 to 8 give zhr, taiyoKoke, and sekkei and sekii in degrees; field 4 is not
            ' read.
            Me.myRyuseguns(h).zhr = CInt(Val(myArray2(5)))
            Me.myRyuseguns(h).taiyoKoke = Val(myArray2(6))

            Me.myRyuseguns(h).sekkei.deg = Val(myArray2(7))
            Me.myRyuseguns(h).sekii.deg = Val(myArray2(8))

        Next
        Me.starsNum = l

        Me.width = 8
        Me.lineWidth = 2
        Me.nameFontSize = 12
        ' Going through MyBase sets the date without running the overriding setter, so the dates
        ' parsed above stay in the current year; the time is then fixed at 20:00 of today.
        MyBase.gDayJST = Now
        MyBase.gDayJST = CDate(MyBase.gDayJST.Date() & " 20:00:00")

        Me.color = Color.Aqua
        Me.nameFontColor = Color.Aqua
        Me.nameFontSize = 6
        Me.nameFontName = "ＭＳ ゴシック"

        clrPeriodFontColor = Color.Aqua
        intPeriodFontSize = 6
        strPeriodFontName = "ＭＳ ゴシック"

        Me.idoKeido.setValue(135, 35)
        Me.show = True
        Me.nameShow = True
        Me.chukoHakumeShow = True
        bolPeriodShow = True

    End Sub

    ''' <summary>
    ''' Default indexer: recomputes shower i's horizontal position from the base date, idoKeido and
    ''' its sekkeiSekii on every read, so draw evaluates it several times per shower.
    ''' </summary>
    Default Public Overloads ReadOnly Property ryusegunChihei(ByVal i As Integer) As Tenmon.strcChiheiZahyo
        Get
            ryusegunChihei = t.getChiheiB(MyBase.gDayJST, Me.idoKeido, Me.myRyuseguns(i).sekkeiSekii)
        End Get
    End Property

    Public Property periodShow() As Boolean
        Set(ByVal Value As Boolean)
            bolPeriodShow = Value
        End Set
        Get
            periodShow = bolPeriodShow
        End Get
    End Property

    Public Property periodFontSize() As Integer
        Set(ByVal Value As Integer)
            intPeriodFontSize = Value
        End Set
        Get
            periodFontSize = intPeriodFontSize
        End Get
    End Property

    Public Property periodFontName() As String
        Set(ByVal Value As String)
            strPeriodFontName = Value
        End Set
        Get
            periodFontName = strPeriodFontName
        End Get
    End Property

    Public Property periodFontColor() As Color
        Set(ByVal Value As Color)
            clrPeriodFontColor = Value
        End Set
        Get
            periodFontColor = clrPeriodFontColor
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds each shower's dates in the year of the new value. The end stays in that year only
    ''' when it falls after the start; otherwise it moves to the next year, and an equal start and
    ''' end also moves. With 1228 to 0112 and a value of 0105 in year Y, start is 1228 Y and end
    ''' 0112 Y+1; since 0105 Y is on or before 0112 Y, both shift back to 1228 Y−1 and 0112 Y.
    ''' </summary>
    Public Overrides Property gDayJST() As DateTime
        Set(ByVal Value As DateTime)
            Dim j As Integer
            Dim y As Integer
            Dim strY As String
            Dim strS As String
            Dim strD As String
            MyBase.gDayJST = Value

            y = MyBase.gDayJST.Year()
            For j = 1 To Me.starsNum
                strY = y.ToString
                strS = Me.myRyuseguns(j).startDay.Month.ToString
                strD = Me.myRyuseguns(j).startDay.Day.ToString
                Me.myRyuseguns(j).startDay = DateTime.Parse(strY & "/" & strS & "/" & strD)

                strS = Me.myRyuseguns(j).endDay.Month.ToString
                strD = Me.myRyuseguns(j).endDay.Day.ToString
                If myRyuseguns(j).startDay < DateTime.Parse(strY & "/" & strS & "/" & strD) Then
                    strY = y.ToString
                Else
                    strY = (y + 1).ToString
                End If
                Me.myRyuseguns(j).endDay = DateTime.Parse(strY & "/" & strS & "/" & strD)
                ' A shower running over the new year that is still on in January began the year before.
                If MyBase.gDayJST.Date <= myRyuseguns(j).endDay.AddYears(-1) Then
                    myRyuseguns(j).startDay = myRyuseguns(j).startDay.AddYears(-1)
                    myRyuseguns(j).endDay = myRyuseguns(j).endDay.AddYears(-1)
                End If

            Next
        End Set
        Get
            gDayJST = MyBase.gDayJST
        End Get
    End Property
    Public Overloads Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim j As Integer
        Dim i As Integer

        Dim pn As Pen = New Pen(Me.color)
        Dim px As New PointF()
        Dim gm As System.Drawing.Drawing2D.Matrix = New Drawing2D.Matrix, gm2 As Drawing2D.Matrix = New Drawing2D.Matrix

        ' Nothing is drawn when the set is hidden, or when chukoHakumeShow is on and the Sun is
        ' above the horizon.
        If Me.show = False Or (Me.chukoHakumeShow And Me.sun.kodo > 0) Then Exit Sub


        pn.Width = CSng(lineWidth)

        Dim x As Single
        Dim aX As Object
        Dim y As Single
        Dim myTh As Double
        Dim xx As Single
        Dim xx2 As Single
        Dim yy As Single
        Dim lineX As Single
        Dim lineY As Single
        Dim lineX2 As Single
        Dim lineY2 As Single

        Dim periodStr As String
        Dim kodoStr As String
        Dim maxday As DateTime

        Dim yokoHankei As Single
        Dim getsureHankei As Single
        Dim nameOffset As Single

        ' Label offsets: with width 8 and nameFontSize 6, the name sits 4 below the mark and the
        ' period text 10 below it, before zoom.
        yokoHankei = Me.width / 2
        kodoStr = "B"
        nameOffset = yokoHankei
        getsureHankei = nameOffset + Me.nameFontSize

        For j = 1 To starsNum


            ' The start is compared with the full date and time, but the end only with the
            ' calendar day, so the whole end day counts as active.
            If (myRyuseguns(j).startDay <= Me.gDayJST And Me.gDayJST.Date <= myRyuseguns(j).endDay) Then

                If Me.ryusegunChihei(j).kodoDo > 0 Then
                    x = Me.zahyo.toTongariZahyo1(Me.ryusegunChihei(j)).x
                    y = Me.zahyo.toTongariZahyo1(Me.ryusegunChihei(j)).y
                    ' Mark rotation in degrees: hoiJi 6 with noriDo 0 gives 180 − 90 = 90.
                    myTh = 180 - ryusegunChihei(j).hoiJi * 15 * (360 - Me.zahyo.noriDo) / 360

                    xx = CSng(yokoHankei * zoom)
                    aX = 2 * zoom
                    xx2 = CSng(x * zoom)
                    yy = CSng(y * zoom)
                    px.X = xx2
                    px.Y = yy

                    ' The current transform is saved in gm, after the previously saved matrix is
                    ' disposed, and is replaced, not multiplied, by the rotation about the mark;
                    ' it is restored after the spokes.
                    gm2.Reset()
                    gm2.RotateAt(CSng(myTh), px, Drawing2D.MatrixOrder.Append)
                    gm.Dispose()
                    gm = g.Transform
                    g.Transform = gm2

                    ' Six spokes 60° apart run from 2 × zoom out to the half-width; with width 8
                    ' and zoom 1.5 they span 3 to 6 pixels from the centre.
                    For i = 0 To 5

                        lineX = CSng(xx2 - xx * Math.Cos(i * Math.PI / 3))
                        lineX2 = xx2 - aX * Math.Cos(i * Math.PI / 3)
                        lineY = CSng(yy - xx * Math.Sin(i * Math.PI / 3))
                        lineY2 = yy - aX * Math.Sin(i * Math.PI / 3)
                        g.DrawLine(pn, lineX, lineY, lineX2, lineY2)

                    Next
                    g.Transform = gm

                    If nameShow Then

                        Call s.drawText(myRyuseguns(j).name & "流星群", nameFontColor, nameFontSize, nameFontName, kodoStr, nameOffset, ryusegunChihei(j), g, zoom)

                    End If
                End If

                ' The period label sits outside the altitude check, so it is requested even when
                ' the shower's position is below the horizon.
                If Me.bolPeriodShow = True Then

                    periodStr = "("
                    periodStr = periodStr & myRyuseguns(j).startDay.Month.ToString & "/" & myRyuseguns(j).startDay.Day.ToString
                    periodStr = periodStr & "～"
                    periodStr = periodStr & myRyuseguns(j).endDay.Month.ToString & "/" & myRyuseguns(j).endDay.Day.ToString

                    ' The peak day comes from t.getGdayJstFromKoke with the year of gDayJST and
                    ' the shower's taiyoKoke; the label reads start～end 極大peak in month/day form
                    ' inside parentheses.
                    maxday = t.getGdayJstFromKoke(Me.gDayJST.Year, myRyuseguns(j).taiyoKoke)
                    periodStr = periodStr & " 極大" & maxday.Month.ToString & "/" & maxday.Day.ToString
                    periodStr = periodStr & ")"

                    Call s.drawText(periodStr, clrPeriodFontColor, intPeriodFontSize, strPeriodFontName, kodoStr, getsureHankei, ryusegunChihei(j), g, zoom)

                End If

            End If

        Next
        ' Both matrices and the pen are disposed once all showers are drawn.
        gm2.Dispose()
        gm.Dispose()
        pn.Dispose()

    End Sub

End Class
