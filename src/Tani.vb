''' <summary>
''' Holds unit conversion factors between millimetres, screen pixels, points and printer pixels. All
''' of them derive from per-inch constants: 25.4 mm, 72 pt, 100 printer px, and a screen resolution
''' that starts at 96 and can be changed through screenDpi. Each factor is computed ahead of time
''' and read through a property.
''' </summary>
Public Class Tani

    Private sngInchTomm As Single      'インチからミリメートルへの
    Private sngInchToPx As Single      '変換定数
    Private sngInchToPt As Single
    Private sngInchToPrinterPx As Single

    Private sngMmToPx As Single       'ミリメートルからピクセルへの
    Private sngPxTomm As Single       '変換定数
    Private sngPtTomm As Single
    Private sngMmToPt As Single
    Private sngPtToPx As Single
    Private sngPxToPt As Single
    Private sngPxToPrinterPx As Single

    Public Sub New()
        sngInchTomm = 25.4
        sngInchToPx = 96
        sngInchToPt = 72
        sngInchToPrinterPx = 100

        ' At 96 px per inch, mmToPx ≈ 3.78, ptTomm ≈ 0.353, ptToPx ≈ 1.333 and pxToPrinterPx ≈
        ' 1.042; each reverse factor is the reciprocal of its pair.
        sngMmToPx = sngInchToPx / sngInchTomm
        sngPxTomm = 1 / sngMmToPx
        sngPtTomm = sngInchTomm / sngInchToPt
        sngMmToPt = 1 / sngPtTomm
        sngPtToPx = sngInchToPx / sngInchToPt
        sngPxToPt = 1 / sngPtToPx
        sngPxToPrinterPx = sngInchToPrinterPx / sngInchToPx

    End Sub

    ''' <summary>
    ''' The setter restores the other constants and recomputes every factor; for example, 120 gives
    ''' mmToPx ≈ 4.72 and ptToPx ≈ 1.667. A value of zero gives infinite factors rather than an
    ''' exception, because these are Single divisions.
    ''' </summary>
    Public Property screenDpi() As Integer
        Get
            Return sngInchToPx
        End Get
        Set(ByVal value As Integer)
            sngInchToPx = value
            sngInchTomm = 25.4
            sngInchToPt = 72
            sngInchToPrinterPx = 100
            sngMmToPx = sngInchToPx / sngInchTomm
            sngPxTomm = 1 / sngMmToPx
            sngPtTomm = sngInchTomm / sngInchToPt
            sngMmToPt = 1 / sngPtTomm
            sngPtToPx = sngInchToPx / sngInchToPt
            sngPxToPt = 1 / sngPtToPx
            sngPxToPrinterPx = sngInchToPrinterPx / sngInchToPx

        End Set
    End Property
    Public ReadOnly Property mmToPx() As Single
        Get
            Return sngMmToPx
        End Get
    End Property

    Public ReadOnly Property mmToPt() As Single
        Get
            Return sngMmToPt
        End Get
    End Property
    Public ReadOnly Property ptToPx() As Single
        Get
            Return sngPtToPx
        End Get
    End Property
    Public ReadOnly Property ptTomm() As Single
        Get
            Return sngPtTomm
        End Get
    End Property
    Public ReadOnly Property pxToPt() As Single
        Get
            Return sngPxToPt
        End Get
    End Property
    Public ReadOnly Property pxTomm() As Single
        Get
            Return sngPxTomm
        End Get
    End Property
    Public ReadOnly Property pxToPrinterPx() As Single
        Get
            Return sngPxToPrinterPx
        End Get
    End Property
End Class
