Imports tongari

''' <summary>Every catalogue row's position goes through Kaku's HHMMSS / +DDMMSS parsing.</summary>
Public Class KakuTests

    <Fact>
    Public Sub RightAscensionHHMMSSAndShortFields()
        Dim k As New Kaku
        k.setHMS("053015")
        Assert.Equal(5.5041666, k.ji, 5)
        Assert.Equal(82.5625, k.deg, 4)
        ' Five characters get a "0" appended: 05301 is 05h30m10s.
        k.setHMS("05301")
        Assert.Equal(5 + 30 / 60 + 10 / 3600, k.ji, 6)
        ' Longer text is cut to six characters.
        k.setHMS("053015.9")
        Assert.Equal(5.5041666, k.ji, 5)
    End Sub

    <Fact>
    Public Sub DeclinationSignAppliesToTheWholeValue()
        Dim k As New Kaku
        k.setDMS("+123045")
        Assert.Equal(12.5125, k.deg, 6)
        k.setDMS("-003000")
        Assert.Equal(-0.5, k.deg, 6)
        ' A missing sign counts as plus, and five characters get seconds 00.
        k.setDMS("123045")
        Assert.Equal(12.5125, k.deg, 6)
        k.setDMS("+1230")
        Assert.Equal(12.5, k.deg, 6)
    End Sub

End Class
