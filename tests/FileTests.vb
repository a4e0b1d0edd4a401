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

End Class
