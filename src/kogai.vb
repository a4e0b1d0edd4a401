''' <summary>
''' Adds a light-pollution penalty to magnitudes at low kodo, and paints gradient discs and pie
''' sectors by stacking 21 solid shapes whose colours come from getGradationColor.
''' </summary>
Public Class kogai

    ' 光害の程度と高度を考慮した等級
    Public Function getKogaiTokyu(ByVal tokyu As Single, ByVal kodo As Single,
                                  ByVal kogaiLevel As Integer) As Single
        Dim newTokyu As Single
        newTokyu = tokyu
        ' Levels 1, 2 and 3 add 2, 3 or 4 minus kodo/10, up to kodo 10, 20 or 30. Level 1 adds 2
        ' at kodo 0, 1 at kodo 10 and nothing above; any other level leaves tokyu unchanged.
        If kogaiLevel = 1 Then
            If kodo <= 10 Then
                newTokyu = tokyu + (2 - kodo / 10)
            End If
        ElseIf kogaiLevel = 2 Then
            If kodo <= 20 Then
                newTokyu = tokyu + (3 - kodo / 10)
            End If
        ElseIf kogaiLevel = 3 Then
            If kodo <= 30 Then
                newTokyu = tokyu + (4 - kodo / 10)
            End If
        End If
        Return newTokyu
    End Function


#Region "グラデーション"
    ''' <summary>
    ''' c(0) is the base, and c(im) raises each channel by 100·im/gstep, capped at 255. With gstep
    ''' 20, base (50,100,200) gives (55,105,205) at step 1 and (150,200,255) at step 20. The array
    ''' holds 22 entries, so gstep must not exceed 21.
    ''' </summary>
    Public Function getGradationColor(ByVal baseColor As Color, ByVal gstep As Integer) As Color()
        Dim c(21) As Color, r0, g0, b0 As Integer
        Dim r1, g1, b1 As Integer, im As Integer
        r0 = baseColor.R
        g0 = baseColor.G
        b0 = baseColor.B
        c(0) = baseColor
        For im = 1 To gstep
            r1 = r0 + 100 / gstep * im
            g1 = g0 + 100 / gstep * im
            b1 = b0 + 100 / gstep * im
            If r1 > 255 Then r1 = 255
            If g1 > 255 Then g1 = 255
            If b1 > 255 Then b1 = 255
            c(im) = Color.FromArgb(r1, g1, b1)
        Next
        Return c
    End Function


    Public Sub drawGradationPie(ByVal g As Graphics, ByVal c As Color,
                                ByVal x1 As Integer, ByVal y1 As Integer, ByVal r1 As Integer,
                                ByVal rg As Integer, ByVal s As Integer, ByVal e As Integer)
        Dim myBrush As SolidBrush, gNum As Integer, i As Integer, r0 As Integer
        Dim xm0 As Integer, ym0 As Integer
        gNum = 20
        For i = 0 To 20
            ' Colours run in reverse, so the largest sector is brightest and the smallest gets the
            ' base colour. The square shrinks from r1 toward rg and shifts by half the shrink to
            ' stay centred in the box at x1, y1.
            myBrush = New SolidBrush(getGradationColor(c, gNum)(gNum - i))
            r0 = CInt(r1 - (r1 - rg) / gNum * i)
            xm0 = CInt(x1 + (r1 - rg) / 2 / gNum * i)
            ym0 = CInt(y1 + (r1 - rg) / 2 / gNum * i)
            g.FillPie(myBrush, xm0, ym0, r0, r0, s, e)
            myBrush.Dispose()
        Next
    End Sub

    Public Sub drawGradationEllipse(ByVal g As Graphics, ByVal c As Color,
                                    ByVal x1 As Integer, ByVal y1 As Integer,
                                    ByVal r1 As Integer, ByVal rg As Integer)
        Dim myBrush As SolidBrush, gNum As Integer, i As Integer, r0 As Integer
        gNum = 20
        For i = 0 To 20
            ' Discs share the centre x1, y1 and shrink from radius r1 to rg, brightening inward;
            ' r1 40 and rg 20 step the radius down by 1.
            myBrush = New SolidBrush(getGradationColor(c, gNum)(i))
            r0 = CInt(r1 - (r1 - rg) / gNum * i)
            g.FillEllipse(myBrush, x1 - r0, y1 - r0, r0 * 2, r0 * 2)
            myBrush.Dispose()
        Next
    End Sub

#End Region
End Class
