Imports tongari

''' <summary>J0-J2: the program starts, loads its default settings and draws the chart.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsDefaultPlaceAndNowAndDrawsTheChart()
        Dim f = NewForm()
        Dim t = Tb(f)
        Assert.Equal(47, f.ComboBoxKen.Items.Count)
        Assert.Equal(t.Location.ken, f.ComboBoxKen.Text)
        Assert.Equal(t.Location.shi, f.ComboBoxShi.Text)
        Assert.InRange((Now - t.gDayJST).TotalMinutes, -1, 5)
        Assert.Equal(f.DateTimePicker2.Value, t.gDayJST)
        ' The picture has the paper's size: (radius + frame) x 2 wide, √2 times as high.
        Assert.Equal(t.zahyo.paperWidth, f.PictureBoxTongariboshi.Width)
        Assert.Equal(CInt(t.zahyo.paperWidth * Math.Sqrt(2)), t.zahyo.paperHeight)
        Assert.Equal(93, t.seiza.seizaNum)
        Assert.Equal(t.seiza.name(1), f.CheckBoxSeiza1.Text)
        f.Close()
    End Sub

End Class
