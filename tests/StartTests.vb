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

    <Fact>
    Public Sub RedrawTakesThePlaceDateAndOptionsFromTheControls()
        Dim f = NewForm()
        Dim t = Tb(f)
        f.ComboBoxKen.SelectedIndex = 46
        f.DateTimePicker1.Value = New Date(2024, 8, 12, 22, 30, 0)
        f.CheckBoxSeizaSen.Checked = False
        f.NumericUpDownSeiyaR.Value = 120
        Assert.True(t.seiza.show)
        f.ButtonDraw.PerformClick()
        Assert.Equal("沖縄県", t.Location.ken)
        Assert.InRange(t.hokuiDo, 24, 27)
        Assert.Equal(New Date(2024, 8, 12, 22, 30, 0), t.gDayJST)
        Assert.False(t.seiza.show)
        ' A larger star field makes a larger sheet: (radius + frame) x 2 in px.
        Assert.Equal((t.zahyo.seiyaR + t.zahyo.wakuWidth) * 2, t.zahyo.paperWidth)
        Assert.Equal(t.zahyo.paperWidth, f.PictureBoxTongariboshi.Width)
        f.ComboBoxZoom.SelectedItem = "200%"
        Assert.Equal(t.zahyo.paperWidth * 2, f.PictureBoxTongariboshi.Width)
        f.Close()
    End Sub

    ''' <summary>Settings shown in the controls and read back give the same htb text: nothing is lost either way.</summary>
    <Fact>
    Public Sub ControlsShowAndGiveBackEverySetting()
        Dim f = NewForm()
        f.ToolStripMenuItemEditText.PerformClick()
        Dim text = f.TextBoxEditHtbml.Text.Replace("catalog=yale", "catalog=hip_main").Replace("realShow=False", "realShow=True") _
            .Replace("minmag=6", "minmag=8.5").Replace("style=solid", "style=dash").Replace("color=Navy", "color=#102030") _
            .Replace("show=True", "show=False").Replace("name=""オリオン座"" show=False", "name=""オリオン座"" show=True")
        f.TextBoxEditHtbml.Text = text
        f.ToolStripButtonTabTextSet.PerformClick()
        Assert.True(f.RadioButtonHIP.Checked)
        Assert.True(f.RadioButtonMWay2.Checked)
        f.ToolStripMenuItemEditText.PerformClick()
        Assert.Equal(text, f.TextBoxEditHtbml.Text)
        f.Close()
    End Sub

    ''' <summary>A one-colour scheme sets every swatch, so a redraw keeps it for each body and name.</summary>
    <Fact>
    Public Sub ColourSchemeSurvivesRedraw()
        Dim f = NewForm()
        Dim t = Tb(f)
        CallPrivate(f.CheckBoxWhiteBlack, "OnClick", EventArgs.Empty)
        f.ButtonDraw.PerformClick()
        Assert.Equal(Color.Black, t.mercury.color)
        Assert.Equal(Color.Black, t.messiers.nameFontColor)
        f.Close()
    End Sub

    ''' <summary>A colour control's custom slot, chosen by a click or from code, keeps its own selection and colour.</summary>
    <Fact>
    Public Sub CustomColourSlotKeepsItsOwnSelection()
        Dim f = NewForm()
        ' A cancelled colour dialog puts the spectrum control back on its own previous slot.
        Dim a = f.UsrConColor2SpectrumA
        a.selectedIndex = 1
        AnswerDialogs(Sub() CType(a.Controls.Find("RadioButton2", True)(0), RadioButton).PerformClick(), "Cancel")
        Assert.Equal(1, a.selectedIndex)
        a.color2 = Color.FromArgb(4, 5, 6)
        a.selectedIndex = 2
        Assert.Equal(a.color2, a.selectedColor)
        a.selectedIndex = 1
        a.selectedColor = a.color2
        Assert.Equal({2, 1}, {a.selectedIndex, a.prevIndex})
        Dim c = f.UsrConColorSeiya
        c.color5 = Color.FromArgb(1, 2, 3)
        c.selectedIndex = 1
        c.selectedIndex = 5
        Assert.Equal(c.color5, c.selectedColor)
        c.selectedIndex = 1
        c.selectedColor = c.color5
        Assert.Equal({5, 1}, {c.selectedIndex, c.prevIndex})
        f.Close()
    End Sub

End Class
