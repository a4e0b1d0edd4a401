''' <summary>
''' 用紙に置く絵（chuji）1つ。x、yは用紙の左上からの画素数で、負の値は右端・下端から測る。
''' </summary>
Public Class AChuji
    Private intX As Integer
    Private intY As Integer
    ''' <summary>
    ''' A new picture draws at its image's own size until zoom is changed.
    ''' </summary>
    Private dblZoom As Double = 1

    Property x() As Integer
        Get
            Return intX
        End Get
        Set(ByVal Value As Integer)
            intX = Value
        End Set
    End Property
    Property y() As Integer
        Get
            Return intY
        End Get
        Set(ByVal Value As Integer)
            intY = Value
        End Set
    End Property
    ''' <summary>絵の倍率。</summary>
    Property zoom() As Double
        Get
            Return dblZoom
        End Get
        Set(ByVal Value As Double)
            dblZoom = Value
        End Set
    End Property
End Class

''' <summary>
''' 用紙に置いた絵の一覧。絵はfileNameの画像で、今のフォルダ、data\の順に探し、無ければ組み込みのchuji。
''' </summary>
Public Class Chujis
    Private myZahyo As Zahyo
    ''' <summary>
    ''' Slots run from 0 to 100 with slot 0 unused, so at most 100 pictures fit; a 101st addChuji
    ''' runs past the array.
    ''' </summary>
    Private myChujis(100) As AChuji
    Private intChujiNum As Integer
    Private myImage As Image

    Sub New(ByVal zahyo As Zahyo, ByVal fileName As String)
        myZahyo = zahyo
        intChujiNum = 0
        ' The bare name is tried first, then the same name under data\, and the built-in picture
        ' if both loads throw.
        Try
            myImage = Image.FromFile(fileName)
        Catch
            Try
                myImage = Image.FromFile("data\" & fileName)
            Catch
                myImage = My.Resources.chuji
            End Try
        End Try
    End Sub

    Public ReadOnly Property chujiNum() As Integer
        Get
            Return intChujiNum
        End Get
    End Property
    ''' <summary>
    ''' Valid indexes are 1 to chujiNum; slot 0 is always empty.
    ''' </summary>
    Default Public ReadOnly Property chuji(ByVal n As Integer) As AChuji
        Get
            ' Indexes above chujiNum but within 100 return Nothing after undo or clearAll.
            Return myChujis(n)
        End Get
    End Property

    Public Sub clearAll()
        Dim i As Integer
        For i = 0 To 100
            myChujis(i) = Nothing
        Next i
        intChujiNum = 0
    End Sub

    Public Sub undo()
        ' With no pictures this clears the unused slot 0 and the count stays 0.
        myChujis(intChujiNum) = Nothing
        If intChujiNum > 0 Then
            intChujiNum -= 1
        End If
    End Sub
    Public Sub addChuji(ByVal aChuji As AChuji)
        ' Counting up before storing puts the first picture in slot 1.
        intChujiNum += 1
        myChujis(intChujiNum) = aChuji
    End Sub

    Public Sub draw(ByVal g As Graphics, ByVal zoom As Double)
        Dim i As Integer
        Dim x, y, w, h As Double

        With myZahyo
            For i = 1 To intChujiNum
                ' 負の値は右端・下端から測る（UserTextsと同じ）。
                If myChujis(i).x >= 0 Then
                    x = myChujis(i).x * zoom + (.X0 - .paperWidth / 2) * zoom
                Else
                    x = myChujis(i).x * zoom + (.X0 + .paperWidth / 2) * zoom
                End If
                If myChujis(i).y >= 0 Then
                    y = myChujis(i).y * zoom + (.Y0 - .paperHeight / 2) * zoom
                Else
                    y = myChujis(i).y * zoom + (.Y0 + .paperHeight / 2) * zoom
                End If
                ' Example: a 40-pixel-wide image with picture zoom 0.5 and view zoom 2 is drawn 40
                ' pixels wide.
                w = myImage.Width * myChujis(i).zoom * zoom
                h = myImage.Height * myChujis(i).zoom * zoom
                g.DrawImage(myImage, CSng(x), CSng(y), CSng(w), CSng(h))
            Next i
        End With
    End Sub

End Class
