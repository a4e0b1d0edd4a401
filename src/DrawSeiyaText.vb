''' <summary>
''' Draws a text label next to a point given in horizontal sky coordinates, turned to follow the
''' direction of that point on the projected chart. The Zahyo received at construction turns the
''' shifted coordinates into a chart point. Each call builds its own font, brush and format and
''' replaces the Graphics transform with a rotation about the anchor. It then draws, puts the
''' previous transform back and disposes what it created. The two drawing methods differ only in the
''' base angle of that rotation.
''' </summary>
Public Class DrawSeiyaText
    ''' <summary>
    ''' Projection that both drawing methods use to turn horizontal coordinates into chart points;
    ''' only the constructor assigns it.
    ''' </summary>
    Private myZahyo As Zahyo
    Public Sub New(ByVal zahyo As Zahyo)
        myZahyo = zahyo
    End Sub

    ''' <summary>
    ''' The font size is fontSize times zoom in pixels, so text scales with the chart. formatType
    ''' chooses which side of the anchor the text sits on, and offset moves the anchor away from the
    ''' point in that same direction before projecting.
    ''' </summary>
    Public Sub drawText( _
    ByVal text As String, _
    ByVal fontColor As Color, _
    ByVal fontSize As Integer, _
    ByVal fontName As String, _
    ByVal formatType As String, _
    ByVal offset As Integer, _
    ByVal chihei As Tenmon.strcChiheiZahyo, _
    ByVal g As Graphics, _
    ByVal zoom As Double _
    )
        Dim br As New SolidBrush(fontColor)
        Dim matrxOld As New Drawing2D.Matrix
        Dim matrxNew As New Drawing2D.Matrix
        Dim myFont As Font
        Dim myFontFamily As FontFamily
        Dim sf As New StringFormat
        Dim pf As New PointF

        Dim intZahyoX As Integer
        Dim intZahyoY As Integer
        Dim intZahyoD As Integer
        Dim sngFontSize As Single

        Dim doubOffsetX As Double
        Dim doubOffsetY As Double

        ' For example, fontSize 12 at zoom 1.5 gives an 18-pixel font.
        sngFontSize = fontSize * zoom
        myFontFamily = New FontFamily(fontName)
        myFont = New Font(myFontFamily, sngFontSize, FontStyle.Regular, GraphicsUnit.Pixel)

        ' Alignment sets horizontal placement: Near starts the text at the anchor and Far ends it
        ' there. LineAlignment sets vertical placement: Far puts the text above the anchor and
        ' Near below. R/TR/BR raise hoiJi, L/TL/BL lower it, T/TR/TL raise kodoDo and B/BR/BL
        ' lower it.
        Select Case formatType
            Case "R"
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Center
                doubOffsetX = offset
                doubOffsetY = 0
            Case "TR"
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Far
                doubOffsetX = offset
                doubOffsetY = offset
            Case "BR"
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Near
                doubOffsetX = offset
                doubOffsetY = -offset
            Case "L"
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Center
                doubOffsetX = -offset
                doubOffsetY = 0
            Case "TL"
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Far
                doubOffsetX = -offset
                doubOffsetY = offset
            Case "BL"
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Near
                doubOffsetX = -offset
                doubOffsetY = -offset
            Case "T"
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Far
                doubOffsetX = 0
                doubOffsetY = offset
            Case "B"
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Near
                doubOffsetX = 0
                doubOffsetY = -offset
            ' Any other code, including an empty string, keeps the default format and zero
            ' offsets, so the text is drawn from the point itself with no shift.
            Case Else
        End Select

        ' The offset is applied in the sky before projection as offset/4 degrees; hoiJi is divided
        ' by a further 15 because the rotation below multiplies it by 15. For example, "TR" with
        ' offset 8 adds 8/60 ≈ 0.133 to hoiJi and 2 to kodoDo.
        chihei.hoiJi = chihei.hoiJi + doubOffsetX / 15 / 4
        chihei.kodoDo = chihei.kodoDo + doubOffsetY / 4

        ' The projection runs twice with the same input, once per axis; the zoomed results are
        ' rounded to whole pixels when assigned to Integer.
        intZahyoX = myZahyo.toTongariZahyo1(chihei).x * zoom
        intZahyoY = myZahyo.toTongariZahyo1(chihei).y * zoom
        pf = New PointF(intZahyoX, intZahyoY)
        ' Rotation in degrees: hoiJi*15, scaled by (360 - noriDo)/360, is taken from 180. For
        ' example, hoiJi 6 with noriDo 0 gives 90, and with noriDo 90 gives 112.5, which is stored
        ' as 112 by banker's rounding.
        intZahyoD = 180 - chihei.hoiJi * 15 * (360 - myZahyo.noriDo) / 360

        ' Reset followed by RotateAt leaves a pure rotation about the anchor, so while the text is
        ' drawn it replaces, rather than adds to, the transform g already had.
        matrxNew.Reset()
        matrxNew.RotateAt(intZahyoD, pf, Drawing2D.MatrixOrder.Append) '(11)
        matrxOld.Dispose()
        ' The current transform is kept so it can be restored once drawing is done; without the
        ' restore, later drawing on g would stay rotated.
        matrxOld = g.Transform '(11)
        g.Transform = matrxNew '(11)

        ' The text is drawn at the unrotated anchor, and the matrix turns it about that same
        ' point, so the anchor stays put and only the direction of the text changes.
        g.DrawString _
        (text, _
        myFont, _
        br, _
        intZahyoX, _
        intZahyoY, _
        sf)

        g.Transform = matrxOld '(11)

        matrxNew.Dispose()
        matrxOld.Dispose()
        sf.Dispose()
        br.Dispose()
        myFont.Dispose()
        myFontFamily.Dispose()
    End Sub

    ''' <summary>
    ''' Every step matches drawText except the rotation base, which is 90 instead of 180, so for the
    ''' same point the text comes out a quarter turn from drawText's.
    ''' </summary>
    Public Sub drawText2( _
    ByVal text As String, _
    ByVal fontColor As Color, _
    ByVal fontSize As Integer, _
    ByVal fontName As String, _
    ByVal formatType As String, _
    ByVal offset As Integer, _
    ByVal chihei As Tenmon.strcChiheiZahyo, _
    ByVal g As Graphics, _
    ByVal zoom As Double _
    )
        Dim br As New SolidBrush(fontColor)
        Dim matrxOld As New Drawing2D.Matrix
        Dim matrxNew As New Drawing2D.Matrix
        Dim myFont As Font
        Dim myFontFamily As FontFamily
        Dim sf As New StringFormat
        Dim pf As New PointF

        Dim intZahyoX As Integer
        Dim intZahyoY As Integer
        Dim intZahyoD As Integer
        Dim sngFontSize As Single

        Dim doubOffsetX As Double
        Dim doubOffsetY As Double

        sngFontSize = fontSize * zoom
        myFontFamily = New FontFamily(fontName)
        myFont = New Font(myFontFamily, sngFontSize, FontStyle.Regular, GraphicsUnit.Pixel)

        Select Case formatType
            Case "R"
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Center
                doubOffsetX = offset
                doubOffsetY = 0
            Case "TR"
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Far
                doubOffsetX = offset
                doubOffsetY = offset
            Case "BR"
                sf.Alignment = StringAlignment.Near
                sf.LineAlignment = StringAlignment.Near
                doubOffsetX = offset
                doubOffsetY = -offset
            Case "L"
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Center
                doubOffsetX = -offset
                doubOffsetY = 0
            Case "TL"
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Far
                doubOffsetX = -offset
                doubOffsetY = offset
            Case "BL"
                sf.Alignment = StringAlignment.Far
                sf.LineAlignment = StringAlignment.Near
                doubOffsetX = -offset
                doubOffsetY = -offset
            Case "T"
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Far
                doubOffsetX = 0
                doubOffsetY = offset
            Case "B"
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Near
                doubOffsetX = 0
                doubOffsetY = -offset
            Case Else
        End Select

        chihei.hoiJi = chihei.hoiJi + doubOffsetX / 15 / 4
        chihei.kodoDo = chihei.kodoDo + doubOffsetY / 4

        intZahyoX = myZahyo.toTongariZahyo1(chihei).x * zoom
        intZahyoY = myZahyo.toTongariZahyo1(chihei).y * zoom
        pf = New PointF(intZahyoX, intZahyoY)
        ' For example, hoiJi 6 with noriDo 0 gives 90 - 90 = 0, where drawText would use 90.
        intZahyoD = 90 - chihei.hoiJi * 15 * (360 - myZahyo.noriDo) / 360

        matrxNew.Reset()
        matrxNew.RotateAt(intZahyoD, pf, Drawing2D.MatrixOrder.Append) '(11)
        matrxOld.Dispose()
        matrxOld = g.Transform '(11)
        g.Transform = matrxNew '(11)

        g.DrawString _
        (text, _
        myFont, _
        br, _
        intZahyoX, _
        intZahyoY, _
        sf)

        g.Transform = matrxOld '(11)

        matrxNew.Dispose()
        matrxOld.Dispose()
        sf.Dispose()
        br.Dispose()
        myFont.Dispose()
        myFontFamily.Dispose()
    End Sub

End Class
