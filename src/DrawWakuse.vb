' Draws small planet symbols with GDI+ around a centre (x, y) with radius r, in filled or outlined
' form depending on fill. Each method creates its pens and brushes from cl and cl2 and disposes of
' them before returning. The rotated symbols first save g.Transform, install a rotation by ang
' degrees about (x, y), and put the saved matrix back at the end. That rotation replaces rather
' than composes with any transform already on g.
Imports System.Drawing.Drawing2D

Public Class DrawWakuse
    Public Sub New()

    End Sub
    Sub draw(g As Graphics, x As Integer, y As Integer, r As Integer, cl As Color, fill As Boolean)

    End Sub

    ''' <summary>
    ''' Plain disk or circle of radius r in cl, with no rotation.
    ''' </summary>
    Sub drawMercury(g As Graphics, ang As Integer, x As Integer, y As Integer, r As Integer, cl As Color, cl2 As Color, fill As Boolean)
        Dim b1 As Brush = New SolidBrush(cl)
        Dim b2 As Brush = New SolidBrush(cl2)
        Dim b3 As Brush = New SolidBrush(Color.White)

        Dim p1 As Pen = New Pen(cl)

        '----

        If fill Then
            g.FillEllipse(b1, x - r, y - r, r * 2, r * 2)
        Else
            g.DrawEllipse(p1, x - r, y - r, r * 2, r * 2)
        End If

        '----
        p1.Dispose()
        b1.Dispose()
        b2.Dispose()
        b3.Dispose()
    End Sub

    ''' <summary>
    ''' Disk with one band across its upper part and a broken lower band whose gap holds a small
    ''' oval spot. Filled mode draws the bands and spot in cl2 with a 2-pixel pen; outline mode
    ''' draws everything in cl.
    ''' </summary>
    Sub drawJupiter(g As Graphics, ang As Integer, x As Integer, y As Integer, r As Integer, cl As Color, cl2 As Color, fill As Boolean)
        Dim b1 As Brush = New SolidBrush(cl)
        Dim b2 As Brush = New SolidBrush(cl2)

        Dim p1 As Pen = New Pen(cl)
        Dim p2 As Pen = New Pen(b2, 2)

        '----

        Dim p3 As New PointF

        '----

        Dim m1 As New Matrix
        Dim m2 As New Matrix

        p3 = New PointF(x, y)
        m2.Reset()
        ' RotateAt turns by ang degrees around the symbol's own centre, so the symbol tilts
        ' without moving.
        m2.RotateAt(ang, p3, MatrixOrder.Append)

        '----
        m1.Dispose()
        ' The Matrix returned by g.Transform is held in m1, put back at the end and then disposed;
        ' the empty Matrix first assigned to m1 is released before the variable is reused.
        m1 = g.Transform
        g.Transform() = m2

        '----

        Dim dblX As Integer
        Dim dblY As Integer
        Dim dblS2 As Integer

        ' Band lines sit at ±18° (π/10) from the centre, so their half-length r·cos 18° about
        ' reaches the circle. The Integer variables round: r = 10 gives dblX = 10, dblY = 3, dblS2
        ' = 7, dblSY = 2 and dblSX = 3.
        dblY = r * Math.Sin(Math.PI / 10)
        dblX = r * Math.Cos(Math.PI / 10)

        dblS2 = r / 3 * 2
        Dim dblSY As Integer = r / 5
        Dim dblSX As Integer = r / 3

        '----

        If fill Then
            g.FillEllipse(b1, x - r, y - r, r * 2, r * 2)
            g.DrawLine(p2, x - dblX, y - dblY, x + dblX, y - dblY)
            ' The lower band runs from the left edge to the centre and from x + 2r/3 to the right
            ' edge. The spot drawn next starts at x, is 2·dblSX wide, and is centred vertically on
            ' this line.
            g.DrawLine(p2, x - dblX, y + dblY, x, y + dblY)
            g.DrawLine(p2, x + dblS2, y + dblY, x + dblX, y + dblY)

            g.FillEllipse(b2, x, y + dblY - dblSY, dblSX * 2, dblSY * 2)
        Else
            g.DrawEllipse(p1, x - r, y - r, r * 2, r * 2)
            g.DrawLine(p1, x - dblX, y - dblY, x + dblX, y - dblY)
            g.DrawLine(p1, x - dblX, y + dblY, x, y + dblY)
            g.DrawLine(p1, x + dblS2, y + dblY, x + dblX, y + dblY)

            g.DrawEllipse(p1, x, y + dblY - dblSY, dblSX * 2, dblSY * 2)
        End If

        '----
        g.Transform = m1
        '----
        m2.Dispose()
        m1.Dispose()
        p1.Dispose()
        p2.Dispose()
        b1.Dispose()
        b2.Dispose()
        '----

    End Sub

    ''' <summary>
    ''' Disk shrunk to 0.8·r with four triangular spikes reaching 2r at 0°, 90°, 180° and 270°, plus
    ''' four short rays at 45° offsets between them, all drawn in cl.
    ''' </summary>
    Sub drawVenus(g As Graphics, ang As Integer, x As Integer, y As Integer, r As Integer, cl As Color, cl2 As Color, fill As Boolean)
        Dim b1 As Brush = New SolidBrush(cl)
        Dim b2 As Brush = New SolidBrush(cl2)

        Dim p1 As Pen = New Pen(cl)
        Dim p2 As Pen = New Pen(cl2)

        '----

        Dim p3 As New PointF

        '----

        Dim p(3) As PointF
        Dim m1 As New Matrix
        Dim m2 As New Matrix

        p3 = New PointF(x, y)
        m2.Reset()
        m2.RotateAt(ang, p3, MatrixOrder.Append)

        '----
        m1.Dispose()
        m1 = g.Transform
        g.Transform() = m2

        '----

        Dim dblX1 As Single
        Dim dblX2 As Single
        Dim dblX3 As Single

        Dim dblY1 As Single
        Dim dblY2 As Single
        Dim dblY3 As Single

        '----

        Dim dblXS As Single
        Dim dblYS As Single
        Dim dblXE As Single
        Dim dblYE As Single

        '----

        r = r * 0.8

        ' r has already been reduced to 0.8 of its value and rounded to an Integer. r = 10 gives
        ' 8, so spikes reach 16 and rays run from 14.4 to 8 from the centre.
        If fill Then
            g.FillEllipse(b1, x - r, y - r, r * 2, r * 2)
            For i = 0 To 3
                ' x uses sin and y uses cos, so i = 0 points straight down on screen (+y) and each
                ' step turns 90°. The two base points sit on the circle 10° either side.
                dblX1 = x + r * 2 * Math.Sin(Math.PI / 2 * i)
                dblY1 = y + r * 2 * Math.Cos(Math.PI / 2 * i)
                dblX2 = x + r * Math.Sin(Math.PI / 2 * i - Math.PI * 10.0 / 180.0)
                dblY2 = y + r * Math.Cos(Math.PI / 2 * i - Math.PI * 10.0 / 180.0)
                dblX3 = x + r * Math.Sin(Math.PI / 2 * i + Math.PI * 10.0 / 180.0)
                dblY3 = y + r * Math.Cos(Math.PI / 2 * i + Math.PI * 10.0 / 180.0)
                ' The tip is repeated as the last point, closing the triangle.
                p(0) = New PointF(dblX1, dblY1)
                p(1) = New PointF(dblX2, dblY2)
                p(2) = New PointF(dblX3, dblY3)
                p(3) = New PointF(dblX1, dblY1)
                g.FillPolygon(b1, p)

                dblXS = x + r * 1.8 * Math.Sin(Math.PI / 2 * i + Math.PI / 4)
                dblYS = y + r * 1.8 * Math.Cos(Math.PI / 2 * i + Math.PI / 4)
                dblXE = x + r * Math.Sin(Math.PI / 2 * i + Math.PI / 4)
                dblYE = y + r * Math.Cos(Math.PI / 2 * i + Math.PI / 4)
                g.DrawLine(p1, dblXS, dblYS, dblXE, dblYE)

            Next
        Else
            g.DrawEllipse(p1, x - r, y - r, r * 2, r * 2)
            For i = 0 To 3
                dblX1 = x + r * 2 * Math.Sin(Math.PI / 2 * i)
                dblY1 = y + r * 2 * Math.Cos(Math.PI / 2 * i)

                dblX2 = x + r * Math.Sin(Math.PI / 2 * i - Math.PI * 10.0 / 180.0)
                dblY2 = y + r * Math.Cos(Math.PI / 2 * i - Math.PI * 10.0 / 180.0)

                dblX3 = x + r * Math.Sin(Math.PI / 2 * i + Math.PI * 10.0 / 180.0)
                dblY3 = y + r * Math.Cos(Math.PI / 2 * i + Math.PI * 10.0 / 180.0)


                ' Outline mode draws only the two slanted sides of each spike, leaving its base on
                ' the circle.
                g.DrawLine(p1, dblX1, dblY1, dblX2, dblY2)
                g.DrawLine(p1, dblX1, dblY1, dblX3, dblY3)

                dblXS = x + r * 1.8 * Math.Sin(Math.PI / 2 * i + Math.PI / 4)
                dblYS = y + r * 1.8 * Math.Cos(Math.PI / 2 * i + Math.PI / 4)
                dblXE = x + r * Math.Sin(Math.PI / 2 * i + Math.PI / 4)
                dblYE = y + r * Math.Cos(Math.PI / 2 * i + Math.PI / 4)
                g.DrawLine(p1, dblXS, dblYS, dblXE, dblYE)

            Next
        End If

        '----
        g.Transform = m1
        '----
        m2.Dispose()
        m1.Dispose()
        p1.Dispose()
        p2.Dispose()
        b1.Dispose()
        b2.Dispose()
        '----

    End Sub

    ''' <summary>
    ''' Disk with a small oval near the top, white in filled mode, and two arcs drawn in cl2 when
    ''' filled or cl when outlined.
    ''' </summary>
    Sub drawMars(g As Graphics, ang As Integer, x As Integer, y As Integer, r As Integer, cl As Color, cl2 As Color, fill As Boolean)
        Dim b1 As Brush = New SolidBrush(cl)
        Dim b2 As Brush = New SolidBrush(cl2)
        Dim b3 As Brush = New SolidBrush(Color.White)

        Dim p1 As Pen = New Pen(cl)
        Dim p2 As Pen = New Pen(b2, 2)

        '----

        Dim p3 As New PointF

        '----

        Dim m1 As New Matrix
        Dim m2 As New Matrix

        p3 = New PointF(x, y)
        m2.Reset()
        m2.RotateAt(ang, p3, MatrixOrder.Append)

        '----
        m1.Dispose()
        m1 = g.Transform
        g.Transform() = m2

        '----

        Dim dblOSx As Single
        Dim dblOSy As Single

        Dim dblMx As Single
        Dim dblMy As Single

        Dim dblEx As Single
        Dim dblEy As Single

        Dim dblX
        Dim dblY

        Dim dblS1 As Single
        Dim dblS2 As Single

        ' The oval is 2r/3 wide and r/4 tall. Its box starts r/3 left of centre and 7r/8 above it,
        ' so it spans from 7r/8 to 5r/8 above the centre.
        dblOSx = r / 3
        dblOSy = r / 8
        '----
        dblMx = dblOSx
        dblMy = r / 8 * 7

        ' The first arc's box has its right edge at x + r·cos 45° and its vertical centre at y -
        ' r·cos 45°. Sweeping 90° clockwise from 0°, the arc runs from the circle's upper-right
        ' point at 45° down to (x - r, y), the left edge at centre height.
        dblEx = r + r * Math.Sin(Math.PI / 4)
        dblEy = r * Math.Cos(Math.PI / 4)

        ' The second arc's box reaches r·sin 120° either side of x and is r tall from y downward.
        ' From 180° it sweeps 180° clockwise through its top at (x, y), and its end points (x ±
        ' 0.866r, y + r/2) lie on the disk's circle.
        dblX = r * Math.Sin(Math.PI / 1.5)
        dblY = r / 2

        dblS1 = 0
        dblS2 = 90

        Dim dblS3 As Single = 180
        Dim dblS4 As Single = 180

        If fill Then
            g.FillEllipse(b1, x - r, y - r, r * 2, r * 2)
            g.FillEllipse(b3, x - dblMx, y - dblMy, dblOSx * 2, dblOSy * 2)

            g.DrawArc(p2, x - r - dblEx, y - dblEy * 2, dblEx * 2, dblEy * 2, dblS1, dblS2)
            g.DrawArc(p2, x - dblX, y, dblX * 2, dblY * 2, dblS3, dblS4)
        Else
            g.DrawEllipse(p1, x - r, y - r, r * 2, r * 2)
            g.DrawEllipse(p1, x - dblMx, y - dblMy, dblOSx * 2, dblOSy * 2)

            g.DrawArc(p1, x - r - dblEx, y - dblEy * 2, dblEx * 2, dblEy * 2, dblS1, dblS2)
            g.DrawArc(p1, x - dblX, y, dblX * 2, dblY * 2, dblS3, dblS4)
        End If


        '----
        g.Transform = m1
        '----
        m2.Dispose()
        m1.Dispose()
        p1.Dispose()
        p2.Dispose()
        b1.Dispose()
        b2.Dispose()
        b3.Dispose()
        '----

    End Sub

    ''' <summary>
    ''' Disk with two concentric open ring ellipses; filled mode draws the rings in cl2 with a
    ''' 2-pixel pen, outline mode draws them in cl.
    ''' </summary>
    Sub drawSaturn(g As Graphics, ang As Integer, x As Integer, y As Integer, r As Integer, cl As Color, cl2 As Color, fill As Boolean)
        Dim b1 As Brush = New SolidBrush(cl)
        Dim b2 As Brush = New SolidBrush(cl2)

        Dim p1 As Pen = New Pen(cl)
        Dim p2 As Pen = New Pen(b2, 2)

        '----

        Dim p3 As New PointF

        '----

        Dim m1 As New Matrix
        Dim m2 As New Matrix

        p3 = New PointF(x, y)
        m2.Reset()
        m2.RotateAt(ang, p3, MatrixOrder.Append)

        '----
        m1.Dispose()
        m1 = g.Transform
        g.Transform() = m2

        '----

        Dim dblOX As Single
        Dim dblOY As Single

        Dim dblIX As Single
        Dim dblIY As Single

        ' Ring sizes come from the original r: outer half-axes 1.5r by 0.375r, inner 0.8 of those.
        ' Only afterwards is the disk reduced to 0.75r. With r = 8 the outer ring is 12 by 3, the
        ' inner 9.6 by 2.4 and the disk 6.
        dblOX = r / 2 * 3
        dblOY = dblOX / 4
        '----
        dblIX = dblOX * 0.8
        dblIY = dblOY * 0.8

        r = r / 4 * 3

        ' Arcs run clockwise from -25° for 230° (outer) and from -15° for 210° (inner). Both pass
        ' through the bottom at 90° and leave the top of each ellipse, around 270°, undrawn.
        Dim dblOS1 As Single = -25
        Dim dblOS2 As Single = 230
        Dim dblIS1 As Single = -15
        Dim dblIS2 As Single = 210

        '-----

        If fill Then
            g.FillEllipse(b1, x - r, y - r, r * 2, r * 2)
            g.DrawArc(p2, x - dblOX, y - dblOY, dblOX * 2, dblOY * 2, dblOS1, dblOS2)
            g.DrawArc(p2, x - dblIX, y - dblIY, dblIX * 2, dblIY * 2, dblIS1, dblIS2)
        Else
            g.DrawEllipse(p1, x - r, y - r, r * 2, r * 2)
            g.DrawArc(p1, x - dblOX, y - dblOY, dblOX * 2, dblOY * 2, dblOS1, dblOS2)
            g.DrawArc(p1, x - dblIX, y - dblIY, dblIX * 2, dblIY * 2, dblIS1, dblIS2)
        End If


        '----
        g.Transform = m1
        '----
        m2.Dispose()
        m1.Dispose()
        p1.Dispose()
        p2.Dispose()
        b1.Dispose()
        b2.Dispose()
        '----

    End Sub

End Class
