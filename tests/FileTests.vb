Imports tongari

''' <summary>J3-J8: new, open, save, page setup, print, preview and exit.</summary>
Public Class FileTests

    ''' <summary>
    ''' Every test shares one temp folder, created if missing. Files with the same name are
    ''' overwritten on each run.
    ''' </summary>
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
        ' The prefecture index 26 is checked after opening as SelectedIndex + 1 = 27.
        f.ComboBoxKen.SelectedIndex = 26
        f.ComboBoxShi.SelectedIndex = 0
        f.DateTimePicker1.Value = New Date(2024, 2, 1, 21, 0, 0)
        f.CheckBoxKose.Checked = False
        f.NumericUpDownWidthHoui.Value = 3
        f.NumericUpDownWidthKodo.Value = 4
        Dim ln As New AUserLine With {.p1 = New PointF(10, 20), .p2 = New PointF(110, 220), .color = Color.Red, .width = 2}
        t.userLines.addLine(ln)
        ' With no answer, AnswerDialogs closes any modal window, so Empty shows that saving asked
        ' nothing.
        Dim shown0 = AnswerDialogs(Sub() CallPrivate(f, "saveFile", fileName))
        Assert.Empty(shown0)
        shown0 = AnswerDialogs(Sub() f.ToolStripButtonNew.PerformClick())
        Assert.Empty(shown0)
        Assert.True(f.CheckBoxKose.Checked)
        Assert.Equal(0, t.userLines.linesNum)
        ' New puts both grid widths back to 1, which is what makes the later values 3 and 4 a real
        ' check.
        Assert.Equal({1, 1}, {t.seiya.houiWidth, t.seiya.kodoWidth})

        shown0 = AnswerDialogs(Sub() CallPrivate(f, "openFile", fileName))
        Assert.Empty(shown0)
        Assert.False(t.koses.show)
        Assert.False(f.CheckBoxKose.Checked)
        Assert.Equal(27, f.ComboBoxKen.SelectedIndex + 1)
        Assert.Equal(New Date(2024, 2, 1, 21, 0, 0), t.gDayJST)
        Assert.Equal(1, t.userLines.linesNum)
        ' Saved in whole mm, so the point comes back within a millimetre.
        Assert.InRange(t.userLines(1).p2.Y, 220 - 3.8, 220.4)
        Assert.Equal(Color.Red.ToArgb, t.userLines(1).color.ToArgb)
        Assert.Equal(3, t.seiya.houiWidth)
        ' NumericUpDown.Value is Decimal, so the expected value is the Decimal 4D.
        Assert.Equal(4D, f.NumericUpDownWidthKodo.Value)
        f.Close()
    End Sub

    ''' <summary>Drawings saved in whole mm and opened again are saved at the same mm.</summary>
    <Fact>
    Public Sub DrawingsKeepTheirMillimetresOverSaveAndOpen()
        Dim f = NewForm()
        Dim fileName = TempFile("drawings.htb")
        f.ToolStripMenuItemEditText.PerformClick()
        ' The saved tags must match this text exactly, spaces and CRLF included, because the check
        ' below looks for it as a substring.
        Dim drawings = " <text onField=False left=12 top=18 color=Black size=12 font=""Sans"" >" & vbCrLf & "   星" & vbCrLf & " </text>" & vbCrLf _
            & " <line color=Red x1=43 y1=18 x2=86 y2=21 width=1 style=solid />" & vbCrLf _
            & " <square color=Red x=21 y=43 width=43 height=21 lineWidth=1 lineStyle=solid />" & vbCrLf _
            & " <chuji top=43 left=189 zoom=1 />" & vbCrLf
        ' The drawings go just before the closing htbml tag, inside the document, and are then
        ' applied to the chart.
        f.TextBoxEditHtbml.Text = f.TextBoxEditHtbml.Text.Replace("</htbml>", drawings & "</htbml>")
        f.ToolStripButtonTabTextSet.PerformClick()
        CallPrivate(f, "saveFile", fileName)
        CallPrivate(f, "openFile", fileName)
        ' The second save must write the same millimetres as the first. Rounding mm to paper units
        ' and back must not drift.
        CallPrivate(f, "saveFile", fileName)
        Assert.Contains(drawings, IO.File.ReadAllText(fileName))
        ' Closing asks a question here, and it is answered with Yes.
        AnswerDialogs(AddressOf f.Close, "Yes")
    End Sub

    <Fact>
    Public Sub ExitAsksWhenTheLandscapeIsNotSetAndCloses()
        Dim f = NewForm()
        ' A True flag marks landscape points not yet set. Exit then asks, and answering No keeps
        ' the form open.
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
        ' PDFs already in the folder are listed so that only the file this print makes is picked
        ' up later.
        Dim before = If(IO.Directory.Exists(outDir), IO.Directory.GetFiles(outDir, "*.pdf"), New String() {})
        ' The sky disc's edge is measured on the centre row, so no hills cover it, on a night with no star or planet on it.
        f.DateTimePicker1.Value = New Date(2024, 2, 1, 21, 0, 0)
        f.ButtonDraw.PerformClick()
        t.landscape.show = False
        t.chukoHakumeShow = False
        ' A preview before and after: each job draws where it is meant to.
        Dim previewed As New List(Of Boolean)
        ' Records, for each page printed, whether its job was a preview.
        AddHandler f.PrintDocument1.PrintPage, Sub(s, e) previewed.Add(f.PrintDocument1.PrintController.IsPreview)
        ' The refresh makes the preview control render its pages while the dialog is open, so the
        ' PrintPage events fire.
        AddHandler f.PrintPreviewDialog1.Shown, Sub() f.PrintPreviewDialog1.PrintPreviewControl.Refresh()
        AnswerDialogs(Sub() f.ToolStripButtonPreview.PerformClick())
        Assert.Single(AnswerDialogs(Sub() f.ToolStripMenuItemPrint.PerformClick(), "OK"))
        AnswerDialogs(Sub() f.ToolStripMenuItemPreview.PerformClick())
        ' Each job prints two pages, in order: preview, print, preview.
        Assert.Equal({True, True, False, False, True, True}, previewed)
        f.Close()
        Dim pdf As String = Nothing
        ' Waits up to 60 x 0.5 s = 30 s for the PDF to appear.
        For i = 1 To 60
            If IO.Directory.Exists(outDir) Then pdf = IO.Directory.GetFiles(outDir, "*.pdf").Except(before).FirstOrDefault
            If pdf IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(pdf)
        Threading.Thread.Sleep(1000)
        Dim png = IO.Path.Combine(IO.Path.GetTempPath(), "tongari-print")
        ' pdftoppm renders at 96 dpi and names the files tongari-print-1.png and so on, so sorting
        ' by name gives page order.
        Process.Start("pdftoppm", "-r 96 -png """ & pdf & """ " & png).WaitForExit()
        Dim pages = IO.Directory.GetFiles(IO.Path.GetTempPath(), "tongari-print-*.png").OrderBy(Function(p) p).ToArray
        Assert.Equal(2, pages.Length)
        ' The sky disc is 2 x seiyaR wide: its left edge is on page 1 and its right edge on page 2.
        Dim sky = t.seiya.color.ToArgb
        ' Margins are in hundredths of an inch, which is 0.96 px at 96 dpi. This shifts the
        ' chart's centre row down by the top margin.
        Dim y = CInt(t.zahyo.Y0 + f.PrintDocument1.DefaultPageSettings.Margins.Top * 0.96)
        Dim p1 As New Bitmap(pages(0)), p2 As New Bitmap(pages(1))
        ' Runs of sky colour, so the thin frame line in the same colour is passed over.
        Dim left = Enumerable.Range(0, p1.Width - 5).First(Function(x) Enumerable.Range(x, 5).All(Function(i) p1.GetPixel(i, y).ToArgb = sky))
        Dim right = Enumerable.Range(5, p2.Width - 5).Last(Function(x) Enumerable.Range(x - 4, 5).All(Function(i) p2.GetPixel(i, y).ToArgb = sky))
        Dim ps = f.PrintDocument1.DefaultPageSettings
        Dim printable = ps.PaperSize.Width - ps.Margins.Left - ps.Margins.Right
        ' Page 2 starts where page 1's printable width ends. Adding printable x 0.96 px puts right
        ' in page-1 pixels, and the left margins cancel. The width must equal 2 x seiyaR within 3
        ' px.
        Assert.InRange(right + printable * 0.96 - left, t.zahyo.seiyaR * 2 - 3, t.zahyo.seiyaR * 2 + 3)
    End Sub

    <Fact>
    Public Sub PreviewDrawsBothHalvesAndLeavesTheScreenChartAsItWas()
        Dim f = NewForm()
        Dim t = Tb(f)
        ' The screen's X0 and zoom are kept so the check can show the preview put them back.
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
    Public Sub PageSetupSetsTheOrientationOnOkOnly()
        Dim f = NewForm()
        ' Finds the control named radio_landscape anywhere in the dialog and checks it.
        Dim landscape As Action(Of Form) = Sub(w) CType(w.Controls.Find("radio_landscape", True)(0), RadioButton).Checked = True
        ' The same choice is cancelled first, so the orientation must change on OK only.
        AnswerDialogs(Sub() f.ToolStripMenuItemPrintSettings.PerformClick(), "Cancel", landscape)
        Assert.False(f.PrintDocument1.DefaultPageSettings.Landscape)
        AnswerDialogs(Sub() f.ToolStripMenuItemPrintSettings.PerformClick(), "OK", landscape)
        Assert.True(f.PrintDocument1.DefaultPageSettings.Landscape)
        f.Close()
    End Sub

End Class
