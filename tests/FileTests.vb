Imports tongari

''' <summary>J3-J8: new, open, save, page setup, print, preview and exit.</summary>
Public Class FileTests

    Private Shared Function TempFile(ByVal name As String) As String
        Dim d = IO.Path.Combine(IO.Path.GetTempPath(), "tongari-tests")
        IO.Directory.CreateDirectory(d)
        Return IO.Path.Combine(d, name)
    End Function

    <Fact>
    Public Sub SavedChartComesBackAfterNewAndOpen()
        Dim f = NewForm()
        Dim t = Tb(f)
        Dim fileName = TempFile("saved.htb")
        f.ComboBoxKen.SelectedIndex = 26
        f.ComboBoxShi.SelectedIndex = 0
        f.DateTimePicker1.Value = New Date(2024, 2, 1, 21, 0, 0)
        f.CheckBoxKose.Checked = False
        Dim ln As New AUserLine With {.p1 = New PointF(10, 20), .p2 = New PointF(110, 220), .color = Color.Red, .width = 2}
        t.userLines.addLine(ln)
        Dim shown0 = AnswerDialogs(Sub() CallPrivate(f, "saveFile", fileName))
        Assert.Empty(shown0)
        shown0 = AnswerDialogs(Sub() f.ToolStripButtonNew.PerformClick())
        Assert.Empty(shown0)
        Assert.True(f.CheckBoxKose.Checked)
        Assert.Equal(0, t.userLines.linesNum)

        shown0 = AnswerDialogs(Sub() CallPrivate(f, "openFile", fileName))
        Assert.Empty(shown0)
        Assert.False(t.koses.show)
        Assert.False(f.CheckBoxKose.Checked)
        Assert.Equal(27, f.ComboBoxKen.SelectedIndex + 1)
        Assert.Equal(New Date(2024, 2, 1, 21, 0, 0), t.gDayJST)
        Assert.Equal(1, t.userLines.linesNum)
        ' Saved in whole mm, so the point comes back within a millimetre.
        Assert.InRange(t.userLines(1).p2.Y, 220 - 3.8, 220)
        Assert.Equal(Color.Red.ToArgb, t.userLines(1).color.ToArgb)
        f.Close()
    End Sub

    <Fact>
    Public Sub FileThatIsNotHtbIsRefusedAndChangesNothing()
        Dim f = NewForm()
        Dim t = Tb(f)
        Dim fileName = TempFile("plain.txt")
        IO.File.WriteAllText(fileName, "just a note" & vbCrLf)
        t.userLines.addLine(New AUserLine With {.width = 1, .color = Color.Red})
        Dim shown = AnswerDialogs(Sub() CallPrivate(f, "openFile", fileName))
        Assert.Contains(shown, Function(s) s.Contains("htbmlファイルではありません"))
        Assert.Equal(1, t.userLines.linesNum)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExitAsksWhenTheLandscapeIsNotSetAndCloses()
        Dim f = NewForm()
        SetField(f, "F_DrawMountains", True)
        Dim shown = AnswerDialogs(Sub() f.ToolStripMenuItemExit.PerformClick(), "No")
        Assert.Single(shown)
        Assert.False(f.IsDisposed)
        AnswerDialogs(Sub() f.ToolStripMenuItemExit.PerformClick(), "Yes")
        Assert.True(f.IsDisposed)
    End Sub

    ''' <summary>Prints to the PDF printer (CUPS with cups-pdf, which .ci/run sets up) and reads the pages back.</summary>
    <Fact>
    Public Sub PrintPutsTheSheetAtRealSizeOnTwoPages()
        Dim f = NewForm()
        Dim t = Tb(f)
        Dim outDir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = If(IO.Directory.Exists(outDir), IO.Directory.GetFiles(outDir, "*.pdf"), New String() {})
        ' The sky disc's edge is measured on the centre row, so no hills cover it.
        t.landscape.show = False
        t.chukoHakumeShow = False
        f.PrintDocument1.PrintController = New Printing.StandardPrintController
        f.PrintDocument1.Print()
        f.Close()
        Dim pdf As String = Nothing
        For i = 1 To 60
            If IO.Directory.Exists(outDir) Then pdf = IO.Directory.GetFiles(outDir, "*.pdf").Except(before).FirstOrDefault
            If pdf IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(pdf)
        Threading.Thread.Sleep(1000)
        Dim png = IO.Path.Combine(IO.Path.GetTempPath(), "tongari-print")
        Process.Start("pdftoppm", "-r 96 -png """ & pdf & """ " & png).WaitForExit()
        Dim pages = IO.Directory.GetFiles(IO.Path.GetTempPath(), "tongari-print-*.png").OrderBy(Function(p) p).ToArray
        Assert.Equal(2, pages.Length)
        ' The sky disc is 2 x seiyaR wide: its left edge is on page 1 and its right edge on page 2.
        Dim sky = t.seiya.color.ToArgb
        Dim y = CInt(t.zahyo.Y0 + f.PrintDocument1.DefaultPageSettings.Margins.Top * 0.96)
        Dim p1 As New Bitmap(pages(0)), p2 As New Bitmap(pages(1))
        ' Runs of sky colour, so the thin frame line in the same colour is passed over.
        Dim left = Enumerable.Range(0, p1.Width - 5).First(Function(x) Enumerable.Range(x, 5).All(Function(i) p1.GetPixel(i, y).ToArgb = sky))
        Dim right = Enumerable.Range(5, p2.Width - 5).Last(Function(x) Enumerable.Range(x - 4, 5).All(Function(i) p2.GetPixel(i, y).ToArgb = sky))
        Dim ps = f.PrintDocument1.DefaultPageSettings
        Dim printable = ps.PaperSize.Width - ps.Margins.Left - ps.Margins.Right
        Assert.InRange(right + printable * 0.96 - left, t.zahyo.seiyaR * 2 - 3, t.zahyo.seiyaR * 2 + 3)
    End Sub

    <Fact>
    Public Sub PreviewDrawsBothHalvesAndLeavesTheScreenChartAsItWas()
        Dim f = NewForm()
        Dim t = Tb(f)
        Dim x0 = t.zahyo.X0
        Dim pages = 0
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) pages += 1
        AddHandler f.PrintPreviewDialog1.Shown, Sub() f.PrintPreviewDialog1.PrintPreviewControl.Refresh()
        AnswerDialogs(Sub() f.ToolStripButtonPreview.PerformClick())
        Assert.Equal(2, pages)
        Assert.Equal(1.0, t.zoom)
        Assert.Equal(x0, t.zahyo.X0)
        f.Close()
    End Sub

    <Fact>
    Public Sub PageSetupCancelKeepsThePrintSettings()
        Dim f = NewForm()
        Dim before = f.PrintDocument1.DefaultPageSettings
        AnswerDialogs(Sub() f.ToolStripMenuItemPrintSettings.PerformClick())
        Assert.Same(before, f.PrintDocument1.DefaultPageSettings)
        AnswerDialogs(Sub() f.ToolStripMenuItemPrintSettings.PerformClick(), "OK")
        Assert.Same(GetField(f, "myPageSettings"), f.PrintDocument1.DefaultPageSettings)
        f.Close()
    End Sub

End Class
