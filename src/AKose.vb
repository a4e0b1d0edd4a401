''' <summary>
''' 一つの恒星。星表の1行から作られ、位置と等級はATaiyokeTentaiから受け継ぐ。
''' </summary>
Public Class AKose
    Inherits ATaiyokeTentai

    ''' <summary>
    ''' Stays Nothing until spectrum is set; the grid points that Amanogawa builds from this class
    ''' never set it.
    ''' </summary>
    Private strSpectrum As String
    ''' <summary>
    ''' Holds Color.Empty, the default of the Color structure, until realcolor is assigned.
    ''' </summary>
    Private clrRealColor As Color

    ''' <summary>スペクトル型の1文字（O B A F G K M、不明はZ）。</summary>
    Public Property spectrum() As String
        Get
            Return strSpectrum
        End Get
        Set(ByVal value As String)
            strSpectrum = value
        End Set
    End Property
    ''' <summary>B-Vから求めた実際色（hip_mainのみ）。</summary>
    Public Property realcolor() As Color
        Get
            Return clrRealColor
        End Get
        Set(ByVal value As Color)
            clrRealColor = value
        End Set
    End Property
End Class
