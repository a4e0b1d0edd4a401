Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Text.RegularExpressions
Imports tongari

''' <summary>J14-J22: the htb text editor, document, how-to, web page and About.</summary>
Public Class TabTests

    ''' <summary>
    ''' Regex.Replace rewrites every match, so a pattern that fits several field lines changes each
    ''' of them; the edited text is returned so a test can compare it with what comes back later.
    ''' </summary>
    Private Function EditText(ByVal f As FormMain, ByVal pattern As String, ByVal value As String) As String
        f.TextBoxEditHtbml.Text = Regex.Replace(f.TextBoxEditHtbml.Text, pattern, value)
        Return f.TextBoxEditHtbml.Text
    End Function

    <Fact>
    Public Sub EditTextShowsTheCurrentChartAsHtbText()
        Dim f = NewForm()
        f.ToolStripMenuItemEditText.PerformClick()
        ' Opening the editor must both switch to the htb tab and fill it with the current chart,
        ' starting with a "#" line, carrying the version tag and the place taken from the chart's
        ' own prefecture and city.
        Assert.Same(f.TabPageHtb, f.TabControlMain.SelectedTab)
        Assert.True(f.TextBoxEditHtbml.Visible)
        Assert.StartsWith("#", f.TextBoxEditHtbml.Text)
        Assert.Contains("<htbml ver=2.2>", f.TextBoxEditHtbml.Text)
        Assert.Contains("pref=" & Tb(f).Location.ken & " city=" & Tb(f).Location.shi, f.TextBoxEditHtbml.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SetAppliesAnEditedColourAndDateToTheChart()
        Dim f = NewForm()
        f.ToolStripMenuItemEditText.PerformClick()
        ' Enter in Mono's text box types a bare LF.
        EditText(f, "(<field [^>]*color=)\S+", "$1DarkGreen" & vbLf)
        EditText(f, "gday=\S+", "gday=2001/02/03")
        ' The empty result means applying the edited text collects no dialog at all.
        Assert.Empty(AnswerDialogs(Sub() f.ToolStripButtonTabTextSet.PerformClick()))
        ' Colours are compared by ARGB because a Color parsed from text need not equal the named
        ' Color.DarkGreen even when the channels match.
        Assert.Equal(Color.DarkGreen.ToArgb, Tb(f).seiya.color.ToArgb)
        Assert.Equal(Color.DarkGreen.ToArgb, f.UsrConColorSeiya.selectedColor.ToArgb)
        ' Only the date part is checked, since the edit sets a date with no time.
        Assert.Equal(#2/3/2001#, Tb(f).gDayJST.Date)
        Assert.Equal(#2/3/2001#, f.DateTimePicker2.Value.Date)
        Assert.Same(f.TabPageTongari, f.TabControlMain.SelectedTab)
        ' Applied is not saved: leaving asks.
        Assert.Single(AnswerDialogs(AddressOf f.Close, "Yes"))
    End Sub

    ''' <summary>A second block of the same name, here a watcher at the end, is read as its own element.</summary>
    <Fact>
    Public Sub SecondBlockOfTheSameNameIsReadApart()
        Dim f = NewForm()
        f.ToolStripMenuItemEditText.PerformClick()
        EditText(f, "(<field [^>]*color=)\S+", "$1DarkGreen")
        ' The watcher block is put just before the closing tag, after the one already in the text;
        ' its location must win while the colour edit to the field block still applies.
        EditText(f, "</htbml>", " <watcher>" & vbCrLf & "   <location pref=沖縄県 city=那覇市 />" & vbCrLf & " </watcher>" & vbCrLf & "</htbml>")
        f.ToolStripButtonTabTextSet.PerformClick()
        Assert.Equal("沖縄県", Tb(f).Location.ken)
        Assert.Equal(Color.DarkGreen.ToArgb, Tb(f).seiya.color.ToArgb)
        AnswerDialogs(AddressOf f.Close, "Yes")
    End Sub

    <Fact>
    Public Sub SavedTextOpensBackIntoTheEditorWithoutChangingTheChart()
        Dim f = NewForm()
        ' GetTempFileName creates an empty file, which the save overwrites and the end of the test
        ' deletes.
        Dim path = IO.Path.GetTempFileName()
        f.ToolStripMenuItemEditText.PerformClick()
        Dim edited = EditText(f, "(<field [^>]*color=)\S+", "$1DarkGreen")
        ' The form's private save and open routines are called by name with the temp path.
        CallPrivate(f, "saveHtbmlText", path)
        ' Clearing the editor makes the equality below prove the text came back from the file.
        f.TextBoxEditHtbml.Text = ""
        CallPrivate(f, "openHtbmlText", path)
        Assert.Equal(edited, f.TextBoxEditHtbml.Text)
        ' Opening only fills the editor; the chart keeps its colour until Set is pressed.
        Assert.NotEqual(Color.DarkGreen.ToArgb, Tb(f).seiya.color.ToArgb)
        IO.File.Delete(path)
        f.Close()
    End Sub

    <Fact>
    Public Sub CloseAsksAboutUnappliedEdits()
        Dim f = NewForm()
        f.ToolStripMenuItemEditText.PerformClick()
        ' With nothing edited, closing removes the tab without any dialog being answered.
        f.ToolStripButtonTabTextClose.PerformClick()
        Assert.False(f.TabControlMain.TabPages.Contains(f.TabPageHtb))
        f.ToolStripMenuItemEditText.PerformClick()
        EditText(f, "(<field [^>]*color=)\S+", "$1DarkGreen")
        ' Cancel keeps the tab and its edits; No then discards them and returns to the chart tab.
        Assert.Single(AnswerDialogs(Sub() f.ToolStripMenuItemCloseText.PerformClick(), "Cancel"))
        Assert.Same(f.TabPageHtb, f.TabControlMain.SelectedTab)
        AnswerDialogs(Sub() f.ToolStripMenuItemCloseText.PerformClick(), "No")
        Assert.False(f.TabControlMain.TabPages.Contains(f.TabPageHtb))
        Assert.Same(f.TabPageTongari, f.TabControlMain.SelectedTab)
        Assert.NotEqual(Color.DarkGreen.ToArgb, Tb(f).seiya.color.ToArgb)
        f.Close()
    End Sub

    <Fact>
    Public Sub ReadmeOpensAndCloses()
        Dim f = NewForm()
        f.ToolStripMenuItemReadme.PerformClick()
        Assert.Same(f.TabPageDoc, f.TabControlMain.SelectedTab)
        Assert.True(f.TextBoxReadme.Visible)
        Assert.StartsWith("とんがり星４", f.TextBoxReadme.Text)
        f.ToolStripButtonTabReadmeClose.PerformClick()
        Assert.False(f.TabControlMain.TabPages.Contains(f.TabPageDoc))
        f.Close()
    End Sub

    <Fact>
    Public Sub HowtoOpensAndCloses()
        Dim f = NewForm()
        f.ToolStripMenuItemHowto.PerformClick()
        Assert.Same(f.TabPageChuji, f.TabControlMain.SelectedTab)
        Assert.True(f.PictureBoxGifAnime.Visible)
        Assert.NotNull(f.PictureBoxGifAnime.Image)
        f.ToolStripButtonTabChujiClose.PerformClick()
        Assert.False(f.TabControlMain.TabPages.Contains(f.TabPageChuji))
        f.Close()
    End Sub

    ''' <summary>Mono's browser has no engine; this stands in for its navigation and notes what it is asked.</summary>
    Private Class FakeEngine
        Inherits RealProxy
        ''' <summary>
        ''' Shared across instances, including the navigation proxy, so it is cleared before each
        ''' use.
        ''' </summary>
        Public Shared Asked As New List(Of String)
        Public Sub New(ByVal t As Type)
            MyBase.New(t)
        End Sub
        ''' <summary>
        ''' Every call on the proxy lands here: the Navigation getter gets another proxy so its
        ''' calls come back here too, Boolean results are True, other value types get their default,
        ''' and reference types get Nothing.
        ''' </summary>
        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            Dim m = CType(msg, IMethodCallMessage)
            Dim mi = CType(m.MethodBase, MethodInfo)
            Dim r As Object = Nothing
            If mi.Name = "get_Navigation" Then
                r = New FakeEngine(mi.ReturnType).GetTransparentProxy()
            ElseIf mi.ReturnType Is GetType(Boolean) Then
                r = True
            ElseIf mi.ReturnType.IsValueType AndAlso mi.ReturnType IsNot GetType(Void) Then
                r = Activator.CreateInstance(mi.ReturnType)
            End If
            If mi.DeclaringType.Name = "INavigation" AndAlso Not mi.Name.StartsWith("get_") Then
                ' Arguments are joined with spaces, so a call with none, such as Back, is noted
                ' with a trailing space.
                Asked.Add(mi.Name & " " & String.Join(" ", m.Args))
            End If
            Return New ReturnMessage(r, Nothing, 0, m.LogicalCallContext, m)
        End Function
    End Class

    <Fact>
    Public Sub WebTabAsksForHomeAndGoesBackAndForward()
        Dim f = NewForm()
        ' The private webHost field of WebBrowserBase is swapped for the proxy, so navigation
        ' reaches Invoke.
        Dim host = GetType(WebBrowserBase).GetField("webHost", BindingFlags.Instance Or BindingFlags.NonPublic)
        host.SetValue(f.WebBrowser1, New FakeEngine(host.FieldType).GetTransparentProxy())
        FakeEngine.Asked.Clear()
        ' Help and Home both use this address, so each must appear as a Go call.
        SetField(f, "URLHome", "http://localhost:1/")
        f.ToolStripButtonHelp.PerformClick()
        Assert.Same(f.TabPageWeb, f.TabControlMain.SelectedTab)
        f.ToolStripButtonTabWebBack.PerformClick()
        f.ToolStripButtonTabWebFoward.PerformClick()
        f.ToolStripButtonTabWebHome.PerformClick()
        ' Take(4) checks only the first four calls in order; any later ones are ignored.
        Assert.Equal({"Go http://localhost:1/", "Back ", "Forward ", "Go http://localhost:1/"}, FakeEngine.Asked.Take(4))
        f.ToolStripButtonTabWebClose.PerformClick()
        Assert.False(f.TabControlMain.TabPages.Contains(f.TabPageWeb))
        f.Close()
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersions()
        Dim f = NewForm()
        Dim seen = AnswerDialogs(Sub() f.ToolStripMenuItemAbout.PerformClick())
        ' One dialog's text must hold the name and both versions together.
        Assert.Contains(seen, Function(s) s.Contains(TongariName) And s.Contains(TongariVer) And s.Contains(TongariHtbmlVer))
        f.Close()
    End Sub

End Class
