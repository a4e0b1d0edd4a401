Imports tongari

''' <summary>J9-J13: the user's own drawings, placed with the mouse, undone, cleared; the frame texts.</summary>
Public Class DrawingTests

    Private Shared Sub Mouse(ByVal f As FormMain, ByVal what As String, ByVal x As Integer, ByVal y As Integer)
        CallPrivate(f.PictureBoxTongariboshi, "On" & what, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ''' <summary>A press, a move and a release; a control raises Click before MouseUp.</summary>
    Private Shared Sub Drag(ByVal f As FormMain, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Mouse(f, "MouseDown", x1, y1)
        Mouse(f, "MouseMove", x2, y2)
        CallPrivate(f.PictureBoxTongariboshi, "OnClick", EventArgs.Empty)
        Mouse(f, "MouseUp", x2, y2)
    End Sub

    Private Shared Sub Click(ByVal f As FormMain, ByVal x As Integer, ByVal y As Integer)
        Mouse(f, "MouseDown", x, y)
        CallPrivate(f.PictureBoxTongariboshi, "OnClick", EventArgs.Empty)
        Mouse(f, "MouseUp", x, y)
    End Sub

    ''' <summary>Makes the chart into htb text in the editor and sets it back, as Save and Open do through a file.</summary>
    Private Shared Sub SaveAndOpen(ByVal f As FormMain)
        f.ToolStripMenuItemEditText.PerformClick()
        f.ToolStripButtonTabTextSet.PerformClick()
    End Sub

    ''' <summary>J9 + mouse: line and square modes exclude each other; a drag at 200% adds the item in paper units.</summary>
    <Fact>
    Public Sub LineAndSquareAreDrawnWhereDraggedAndSurviveSaveAndOpen()
        Dim f = NewForm()
        Dim t = Tb(f)
        f.ComboBoxZoom.SelectedItem = "200%"
        f.UsrOdCombo1.selectedIndex(3)
        f.ComboBoxLineStyleOnBar.SelectedIndex = 6
        f.NumericUpDownLineWidthOnBar.Value = 3
        f.ToolStripButtonLine.PerformClick()
        Assert.True(f.ToolStripMenuItemLine.Checked)
        Drag(f, 200, 240, 400, 100)
        f.ToolStripMenuItemSquare.PerformClick()
        Assert.False(f.ToolStripButtonLine.Checked)
        Assert.True(f.ToolStripButtonSquare.Checked)
        Drag(f, 400, 300, 300, 200)
        Render(t)
        SaveAndOpen(f)
        Assert.Equal(1, t.userLines.linesNum)
        Dim l = t.userLines(1)
        Assert.InRange(l.p1.X, 96, 100.4) : Assert.InRange(l.p1.Y, 116, 120.4)
        Assert.InRange(l.p2.X, 196, 200.4) : Assert.InRange(l.p2.Y, 46, 50.4)
        Assert.Equal(Color.Red.ToArgb, l.color.ToArgb)
        Assert.Equal(3, l.width)
        Assert.Equal(6, l.style)
        Assert.Equal(1, t.userSquares.squaresNum)
        Dim s = t.userSquares(1)
        Assert.InRange(s.x, 146, 150.4) : Assert.InRange(s.y, 96, 100.4)
        Assert.InRange(s.width, 46, 50.4) : Assert.InRange(s.height, 46, 50.4)
        Assert.IsType(Of UserSquares)(t.userSquares.Clone)
        f.Close()
    End Sub

    ''' <summary>J9/J10: typed text goes where the preview is clicked, on the paper or the star field; a picture where the chart is clicked; no text, nothing.</summary>
    <Fact>
    Public Sub TextsAndPicturesArePlacedWhereClicked()
        Dim f = NewForm()
        Dim t = Tb(f)
        f.ToolStripButtonText.PerformClick()
        Assert.True(f.TextBox1.Visible)
        Mouse(f, "MouseMove", 100, 150)
        CallPrivate(f.LabelUserText, "OnClick", EventArgs.Empty)
        Assert.Equal(0, t.userTexts.textsNum)
        f.TextBox1.Text = "こんばんは"
        Mouse(f, "MouseMove", 120, 160)
        Assert.Equal("こんばんは", f.LabelUserText.Text)
        CallPrivate(f.LabelUserText, "OnClick", EventArgs.Empty)
        f.ToolStripMenuItemSeiyaText.PerformClick()
        Assert.False(f.ToolStripButtonText.Checked)
        Click(f, 200, 250)
        f.ToolStripButtonChuji.PerformClick()
        Assert.False(f.TextBox1.Visible)
        Click(f, 50, 60)
        Render(t)
        SaveAndOpen(f)
        Assert.Equal(2, t.userTexts.textsNum)
        Assert.Equal("こんばんは", t.userTexts(1).text.Trim)
        Assert.InRange(t.userTexts(1).x, 116, 120.4) : Assert.InRange(t.userTexts(1).y, 156, 160.4)
        Assert.Equal(16, t.userTexts(1).fontSize)
        Assert.Equal(Color.Black.ToArgb, t.userTexts(1).color.ToArgb)
        Assert.False(t.userTexts(1).onSeiya)
        Assert.True(t.userTexts(2).onSeiya)
        Assert.InRange(t.userTexts(2).x, 196, 200.4) : Assert.InRange(t.userTexts(2).y, 246, 250.4)
        Assert.Equal(1, t.chujis.chujiNum)
        Assert.InRange(t.chujis(1).x, 46, 50.4) : Assert.InRange(t.chujis(1).y, 56, 60.4)
        f.Close()
    End Sub

    ''' <summary>J11: Undo removes the newest drawing, whatever its kind.</summary>
    <Fact>
    Public Sub UndoRemovesTheLastDrawingOfAnyKind()
        Dim f = NewForm()
        Dim t = Tb(f)
        f.ToolStripButtonChuji.PerformClick()
        Click(f, 50, 60)
        f.ToolStripButtonLine.PerformClick()
        Drag(f, 10, 10, 100, 100)
        f.ToolStripButtonChuji.PerformClick()
        Click(f, 150, 160)
        f.ToolStripButtonUndo.PerformClick()
        Assert.Equal(1, t.chujis.chujiNum)
        Assert.Equal(1, t.userLines.linesNum)
        f.ToolStripMenuItemUndo.PerformClick()
        Assert.Equal(0, t.userLines.linesNum)
        Assert.Equal(1, t.chujis.chujiNum)
        f.ToolStripButtonUndo.PerformClick()
        f.ToolStripButtonUndo.PerformClick()
        Assert.Equal(0, t.chujis.chujiNum)
        f.Close()
    End Sub

    ''' <summary>J12: Clear removes every drawing.</summary>
    <Fact>
    Public Sub ClearRemovesAllDrawings()
        Dim f = NewForm()
        Dim t = Tb(f)
        f.ToolStripButtonSquare.PerformClick()
        Drag(f, 10, 10, 100, 100)
        f.ToolStripButtonLine.PerformClick()
        Drag(f, 10, 10, 100, 100)
        f.ToolStripButtonChuji.PerformClick()
        Click(f, 50, 60)
        f.ToolStripMenuItemClear.PerformClick()
        Assert.Equal(0, t.userSquares.squaresNum + t.userLines.linesNum + t.chujis.chujiNum)
        f.Close()
    End Sub

    ''' <summary>The rubber band is drawn only while the mouse is down: after undo the line is gone from the screen.</summary>
    <Fact>
    Public Sub RubberBandGoesWithTheMouseUp()
        Dim f = NewForm()
        f.UsrOdCombo1.selectedIndex(3)
        Dim screen = Function()
                         Dim bmp As New Bitmap(f.PictureBoxTongariboshi.Width, f.PictureBoxTongariboshi.Height)
                         f.PictureBoxTongariboshi.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
                         Return bmp.GetPixel(150, 30)
                     End Function
        Dim before = screen()
        f.ToolStripButtonLine.PerformClick()
        Mouse(f, "MouseDown", 50, 30)
        Mouse(f, "MouseMove", 250, 30)
        Assert.Equal(Color.Red.ToArgb, screen().ToArgb)
        CallPrivate(f.PictureBoxTongariboshi, "OnClick", EventArgs.Empty)
        Mouse(f, "MouseUp", 250, 30)
        f.ToolStripButtonUndo.PerformClick()
        Assert.Equal(before, screen())
        f.Close()
    End Sub

    ''' <summary>The cut-line text is halved around its centre: a one-character text is drawn once, half the ink of two.</summary>
    <Fact>
    Public Sub CutLineTextDrawsEachCharacterOnce()
        Dim f = NewForm()
        Dim t = Tb(f)
        t.waku.kiritoriText = ""
        Dim blank = Render(t)
        Dim ink = Function(text As String)
                      t.waku.kiritoriText = text
                      Dim bmp = Render(t)
                      Return Enumerable.Range(0, bmp.Height).Sum(Function(y) Enumerable.Range(0, bmp.Width).Count(Function(x) bmp.GetPixel(x, y) <> blank.GetPixel(x, y)))
                  End Function
        Dim one = ink("■")
        Dim two = ink("■■")
        Assert.InRange(one, two * 0.3, two * 0.7)
        f.Close()
    End Sub

    ''' <summary>J13: the frame texts are edited in an input box and shown.</summary>
    <Fact>
    Public Sub FrameTextsAreEditedAndShown()
        Dim f = NewForm()
        Dim t = Tb(f)
        f.CheckBoxSWtextShow.Checked = False
        f.ButtonDraw.PerformClick()
        Dim seen = AnswerDialogs(Sub() f.ToolStripMenuItemSWtext.PerformClick())
        Assert.Equal(1, seen.Count)
        Assert.Contains(t.waku.otherTextSW, seen(0))
        ' Cancel changes nothing.
        Assert.False(t.waku.swTextShow)
        AnswerDialogs(Sub() f.ToolStripMenuItemEStext.PerformClick(), "OK", Sub(w) w.Controls.OfType(Of TextBox).First.Text = "星見の会")
        Assert.Equal("星見の会", t.waku.otherTextSE)
        Assert.True(t.waku.esTextShow)
        Assert.True(f.CheckBoxEStextShow.Checked)
        f.Close()
    End Sub

End Class
