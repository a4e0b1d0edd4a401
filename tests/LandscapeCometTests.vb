Imports tongari

''' <summary>J23-J25: the landscape editor and the comet's orbital elements.</summary>
Public Class LandscapeCometTests

    Private Shared Sub Click(ByVal f As FormMain, ByVal x As Integer, ByVal y As Integer, Optional ByVal b As MouseButtons = MouseButtons.Left)
        CallPrivate(f.PictureBoxMountains, "OnMouseDown", New MouseEventArgs(b, 1, x, y, 0))
    End Sub

    ''' <summary>A hill from west to north-west: x = 40 + 80(hours + 12), y = 280 - 6 x degrees.</summary>
    Private Shared Sub DrawHill(ByVal f As FormMain)
        For Each p In {New Point(520, 295), New Point(600, 160), New Point(680, 220), New Point(760, 295)}
            Click(f, p.X, p.Y)
        Next
    End Sub

    <Fact>
    Public Sub MountainsTabOpensAndMouseAddsAndRemovesPoints()
        Dim f = NewForm()
        Dim ed = CType(GetField(f, "myEditMountains"), EditMountains)
        f.ToolStripMenuItemMountains.PerformClick()
        Assert.Same(f.TabPageMountains, f.TabControlMain.SelectedTab)
        Assert.Equal(New Size(2000, 300), f.PictureBoxMountains.Size)
        DrawHill(f)
        Click(f, 900, 100)
        Click(f, 0, 0, MouseButtons.Right)
        Assert.Equal(4, ed.pointsNum)
        Assert.True(CBool(GetField(f, "F_DrawMountains")))
        Assert.Equal(-6, ed.points(1).hoiJi)
        Assert.Equal(0, ed.points(1).kodoDo)
        Assert.Equal(20, ed.points(2).kodoDo, 6)
        ' The editor paints the grid and fills the hill in dark green.
        Using bmp As New Bitmap(2000, 300)
            f.PictureBoxMountains.DrawToBitmap(bmp, New Rectangle(0, 0, 2000, 300))
            Assert.Equal(Color.DarkGreen.ToArgb, bmp.GetPixel(600, 250).ToArgb)
            ' Nothing outside the hill is filled, up to the top-left corner.
            Assert.DoesNotContain(Enumerable.Range(0, 520 * 280), Function(i) bmp.GetPixel(i Mod 520, i \ 520).ToArgb = Color.DarkGreen.ToArgb)
        End Using
        SetField(f, "F_DrawMountains", False)
        f.Close()
    End Sub

    <Fact>
    Public Sub LandscapeSetShowsOnChartAndSavedFileReadsBackTheSame()
        Dim f = NewForm()
        Dim t = Tb(f)
        f.ToolStripMenuItemMountains.PerformClick()
        f.ToolStripButtonTabMountainsNew.PerformClick()
        DrawHill(f)
        f.CheckBoxKeshiki.Checked = False
        f.ToolStripButtonTabMountainsSet.PerformClick()
        Assert.True(t.landscape.show And f.CheckBoxKeshiki.Checked)
        Assert.False(CBool(GetField(f, "F_DrawMountains")))
        Dim setImage = Render(t)
        ' Inside the hill (5 h west of north, 10 degrees up) the chart shows the landscape's colour.
        Dim c As Tenmon.strcChiheiZahyo
        c.setValue(-5, 10)
        Dim p = t.zahyo.toTongariZahyo1(c)
        Assert.Equal(t.landscape.color.ToArgb, setImage.GetPixel(CInt(p.x * t.zoom), CInt(p.y * t.zoom)).ToArgb)
        ' Set hands over a copy: removing a point in the editor leaves the chart as it was.
        Click(f, 0, 0, MouseButtons.Right)
        SameImage(setImage, Render(t))
        Click(f, 760, 295)

        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "h11land")
        IO.Directory.CreateDirectory(dir)
        f.TextBoxTabMountainsComent.Text = "テスト景色"
        CallPrivate(f, "saveMountains", IO.Path.Combine(dir, "hill.txt"))
        Assert.Equal("hill.txt", t.landscape.fileName)
        Assert.StartsWith("#テスト景色" & vbCrLf, IO.File.ReadAllText(IO.Path.Combine(dir, "hill.txt")))
        ' Read back as an htb's <landscape file=hill.txt> in that folder does: the same chart.
        Dim old = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = dir
            t.landscape.clearData()
            t.landscape.setDataFromFile(dir, "hill.txt")
        Finally
            Environment.CurrentDirectory = old
        End Try
        Assert.True(t.landscape.show)
        SameImage(setImage, Render(t))

        ' Closing with unapplied points asks; closing the question keeps the tab.
        Assert.Single(AnswerDialogs(Sub() f.ToolStripButtonTabMountainClose.PerformClick()))
        Assert.Contains(f.TabPageMountains, f.TabControlMain.TabPages.Cast(Of TabPage))
        SetField(f, "F_DrawMountains", False)
        f.Close()
    End Sub

    ''' <summary>New puts the built-in landscape back after an edited one was set.</summary>
    <Fact>
    Public Sub NewBringsBackTheBuiltInLandscape()
        Dim f = NewForm()
        Dim t = Tb(f)
        Dim day = New Date(2024, 2, 1, 21, 0, 0)
        f.DateTimePicker1.Value = day
        f.ButtonDraw.PerformClick()
        Dim builtIn = Render(t)
        ' A landscape read from a file, as an opened htb's <landscape file=...> reads it, gives way
        ' to the built-in one, at the first New and at the next.
        Dim hill = IO.Path.Combine(IO.Path.GetTempPath(), "h11hill.txt")
        IO.File.WriteAllText(hill, "#hill" & vbCrLf & "-6,0" & vbCrLf & "-5,20" & vbCrLf & "-4,0" & vbCrLf)
        For i = 1 To 2
            t.landscape.setDataFromFile(IO.Path.GetTempPath(), hill)
            f.ToolStripButtonNew.PerformClick()
            f.DateTimePicker1.Value = day
            f.ButtonDraw.PerformClick()
            SameImage(builtIn, Render(t))
        Next
        f.ToolStripMenuItemMountains.PerformClick()
        DrawHill(f)
        f.ToolStripButtonTabMountainsSet.PerformClick()
        f.ToolStripButtonNew.PerformClick()
        f.DateTimePicker1.Value = day
        f.ButtonDraw.PerformClick()
        SameImage(builtIn, Render(t))
        f.Close()
    End Sub

    ''' <summary>A landscape.txt of more than 600 points is read up to the 600 the chart holds, and drawn.</summary>
    <Fact>
    Public Sub LongLandscapeFileIsReadUpTo600Points()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "h11long")
        IO.Directory.CreateDirectory(dir)
        IO.File.WriteAllText(IO.Path.Combine(dir, "landscape.txt"), "#long" & vbCrLf & String.Concat(Enumerable.Range(0, 700).Select(Function(i) (i \ 30 - 12) & "." & (i Mod 30 \ 3) & "," & (i Mod 2 * 5) & vbCrLf)))
        Dim old = Environment.CurrentDirectory
        Dim t As TongariBoshi
        Try
            Environment.CurrentDirectory = dir
            t = New TongariBoshi
        Finally
            Environment.CurrentDirectory = old
        End Try
        Render(t).Dispose()
    End Sub

    ''' <summary>Closing the editor without setting its points leaves nothing for Exit to ask about.</summary>
    <Fact>
    Public Sub LandscapeTabClosedWithNoIsNotAskedAboutAtExit()
        Dim f = NewForm()
        f.ToolStripMenuItemMountains.PerformClick()
        DrawHill(f)
        Assert.Single(AnswerDialogs(Sub() f.ToolStripButtonTabMountainClose.PerformClick(), "No"))
        Assert.DoesNotContain(f.TabPageMountains, f.TabControlMain.TabPages.Cast(Of TabPage))
        Assert.Empty(AnswerDialogs(Sub() f.ToolStripMenuItemExit.PerformClick()))
        Assert.True(f.IsDisposed)
    End Sub

    Private Shared Sub SameImage(ByVal a As Bitmap, ByVal b As Bitmap)
        For y = 0 To a.Height - 1 Step 5
            For x = 0 To a.Width - 1 Step 5
                Assert.Equal(a.GetPixel(x, y), b.GetPixel(x, y))
            Next
        Next
    End Sub

    <Fact>
    Public Sub CometElementsTypedInPutNeowiseInTheNorthWestEveningSky()
        Dim f = NewForm()
        Dim t = Tb(f)
        f.ComboBoxKen.SelectedIndex = f.ComboBoxKen.Items.IndexOf("東京都")
        f.ComboBoxShi.SelectedIndex = f.ComboBoxShi.Items.IndexOf("新宿区")
        f.DateTimePicker2.Value = New Date(2020, 7, 20, 21, 0, 0)
        f.ToolStripMenuItemComet.PerformClick()
        Assert.Same(f.TabPageComet, f.TabControlMain.SelectedTab)
        Dim boxes = {f.TextBoxCometName, f.TextBoxCometTyear, f.TextBoxCometTmonth, f.TextBoxCometTday, f.TextBoxCometE, _
                     f.TextBoxCometQ, f.TextBoxCometPeri, f.TextBoxCometNode, f.TextBoxCometIncl, f.TextBoxCometTailL}
        Dim values = {"NEOWISE", "2020", "7", "3.68", "0.99918", "0.29478", "37.278", "61.010", "128.937", "0.1"}
        For i = 0 To 9
            boxes(i).Text = values(i)
        Next
        f.ButtonSetOrbital.PerformClick()
        Assert.Equal("NEOWISE", f.LabelCometName.Text)
        Assert.Equal(2459034.18, t.comet.JDT, 2)
        Assert.Equal(t.comet.JDT.ToString, f.TextBoxCometJDT.Text)
        ' 21:00 JST is 2020-07-20 12:00 UT, J2000: RA 9h34.6m, Dec +47.4 (Kepler orbit of these elements).
        ' The JST clock taken as the comet's time, 9 h late, would give 9h42.8m +47.2.
        Render(t).Dispose()
        Assert.InRange(t.comet.sekkei.ji, 9.577 - 0.02, 9.577 + 0.02)
        Assert.InRange(t.comet.sekii.deg, 47.3, 47.6)
        Assert.InRange(t.comet.chihei.kodoDo, 5, 20)
        Assert.InRange(t.comet.chihei.hoiJi, -3.5, -2)
        ' Reset puts the comet's elements back into the boxes; Close removes the tab.
        f.TextBoxCometE.Text = "0.5"
        f.ButtonResetOrbital.PerformClick()
        Assert.Equal(0.99918.ToString, f.TextBoxCometE.Text)
        f.ToolStripButtonTabCometClose.PerformClick()
        Assert.DoesNotContain(f.TabPageComet, f.TabControlMain.TabPages.Cast(Of TabPage))
        f.Close()
    End Sub

End Class
