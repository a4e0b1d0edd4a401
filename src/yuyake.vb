''' <summary>
''' Builds stepped colour ramps and paints them as stacks of shrinking filled pies or circles.
''' getGradationColor returns the ramp, and each drawing method calls it once per band with 20
''' steps. Each method draws 21 bands from the outer size to the inner, so later fills cover the
''' middle of earlier ones.
''' </summary>
Public Class yuyake

    '２色の指定色からグラデーションのために段階的な色を作り出す
    Public Function getGradationColor(ByVal startColor As Color,
                                      ByVal endColor As Color,
                                      ByVal stpNum As Integer) As Color()

        ' The result has 22 entries: index 0 is the start colour itself, indices 1 to stpNum are
        ' opaque steps, and any later entries stay empty.
        Dim myColor(0 To 21) As Color
        Dim i As Integer

        Dim intR1 As Integer
        Dim intG1 As Integer
        Dim intB1 As Integer
        Dim intR2 As Integer
        Dim intG2 As Integer
        Dim intB2 As Integer

        Dim dR As Integer
        Dim dG As Integer
        Dim dB As Integer

        Dim R As Integer
        Dim G As Integer
        Dim B As Integer

        '色分解
        intR1 = startColor.R
        intG1 = startColor.G
        intB1 = startColor.B

        intR2 = endColor.R
        intG2 = endColor.G
        intB2 = endColor.B

        '一段階の増分を計算
        dR = CInt((intR2 - intR1) / stpNum)
        dG = CInt((intG2 - intG1) / stpNum)
        dB = CInt((intB2 - intB1) / stpNum)

        '配列に色設定格納
        myColor(0) = startColor

        For i = 1 To stpNum

            R = intR1 + dR * i
            G = intG1 + dG * i
            B = intB1 + dB * i

            If R > 255 Then R = 255
            If G > 255 Then G = 255
            If B > 255 Then B = 255

            If R < 0 Then R = 0
            If G < 0 Then G = 0
            If B < 0 Then B = 0

            myColor(i) = Color.FromArgb(R, G, B)

        Next
        '戻り値設定
        Return myColor

    End Function

    '円を扇形にして右上から左下へのグラデーションを描く
    Public Sub drawGradationPie(ByVal g As Graphics,
                                ByVal c1 As Color,
                                ByVal c2 As Color,
                                ByVal x1 As Integer,
                                ByVal y1 As Integer,
                                ByVal r1 As Integer,
                                ByVal rg As Integer,
                                ByVal s As Integer,
                                ByVal e As Integer)

        Dim i As Integer
        Dim myBrush As SolidBrush
        Dim myR As Integer

        Dim myX As Integer
        Dim myY As Integer

        Dim n As Integer

        n = 20


        For i = 0 To 20
            ' Band i uses ramp entry 20 − i, so the outer pie takes the end colour side and the
            ' inner one the start colour. The bounding box shrinks from r1 to rg while its corner
            ' moves by half the shrink, which keeps the pies concentric. s and e are the start and
            ' sweep angles in degrees, as Graphics.FillPie takes them.
            myBrush = New SolidBrush(getGradationColor(c1, c2, n)(n - i))
            myR = CInt(r1 - (r1 - rg) / n * i)

            myX = CInt(x1 + ((r1 - rg) / 2) / n * i)
            myY = CInt(y1 + ((r1 - rg) / 2) / n * i)

            g.FillPie(myBrush, myX, myY, myR, myR, s, e)
            myBrush.Dispose()
        Next


    End Sub

    '円を右上から左下へのグラデーションを描く
    Public Sub drawGradationEllipse(ByVal g As Graphics,
                                    ByVal c1 As Color,
                                    ByVal c2 As Color,
                                    ByVal x1 As Integer,
                                    ByVal y1 As Integer,
                                    ByVal r1 As Integer,
                                    ByVal rg As Integer)

        Dim i As Integer
        Dim myBrush As SolidBrush
        Dim myR As Integer
        Dim n As Integer

        n = 20

        For i = 0 To 20
            ' Here band i uses entry i, so the outermost circle is the start colour; circles are
            ' centred on (x1, y1), and the radius steps from r1 to rg (r1 100 and rg 0 step by 5).
            myBrush = New SolidBrush(getGradationColor(c1, c2, n)(i))
            myR = CInt(r1 - (r1 - rg) / n * i)
            g.FillEllipse(myBrush, x1 - myR, y1 - myR, myR * 2, myR * 2)
            myBrush.Dispose()
        Next
    End Sub
End Class
