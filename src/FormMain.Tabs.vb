Option Strict Off
Option Explicit On

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>使うときに開くタブを（無ければ加えて）選ぶ。</summary>
    Private Sub showTabPage(ByVal tp As TabPage)
        ' Adding only when the page is absent keeps each tab in the collection at most once, so a
        ' page removed by closeTabPage comes back on demand and a page that is already open is
        ' just selected.
        If Not TabControlMain.TabPages.Contains(tp) Then TabControlMain.TabPages.Add(tp)
        TabControlMain.SelectedTab = tp
    End Sub

    ''' <summary>タブを取り除いて、星図のタブに戻る。</summary>
    Private Sub closeTabPage(ByVal tp As TabPage)
        ' Whichever tab was active before, closing any page always selects TabPageTongari, the
        ' star chart tab.
        TabControlMain.TabPages.Remove(tp)
        TabControlMain.SelectedTab = TabPageTongari
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>htbテキスト編集：いまの星図をhtbテキストにして開く</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemEditText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEditText.Click
        ' setPrm runs before makeHtbmlText turns myTb into text, so whatever it sets is included
        ' in the text that opens in the editor.
        setPrm()
        myHtbml.makeHtbmlText(myTb)
        showHtbmlText(myHtbml.htbmlText)
    End Sub

    ''' <summary>テキストを編集タブに出す。</summary>
    Private Sub showHtbmlText(ByVal text As String)
        ' Setting the text and then reading it back into BackHtmlText gives the baseline that the
        ' close handler compares against to detect unsaved edits.
        TextBoxEditHtbml.Text = text
        ' テキストボックスが改行を変えることがあるので、比べる元はテキストボックスから取る。
        BackHtmlText = TextBoxEditHtbml.Text
        ' The text box is shown only while the editor tab is open; the close handler hides it
        ' again.
        TextBoxEditHtbml.Visible = True
        showTabPage(TabPageHtb)
        ' Putting the caret at 0 makes the editor open at the top of the text.
        TextBoxEditHtbml.SelectionStart = 0
        ' F_EditHtbml marks an open editing session; the close handler asks about unsaved changes
        ' only while it is True, and clears it after closing.
        F_EditHtbml = True
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>htbテキスト編集：htbファイルを開いて編集タブに出す</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemOpenText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemOpenText.Click, ToolStripButtonTabTextOpen.Click
        OpenFileDialog1.Filter = "htbファイル (*.htb)|*.htb|すべてのファイル (*.*)|*.*"
        ' Clearing FileName keeps the dialog from proposing the file chosen last time.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            openHtbmlText(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>ファイルを読んで編集タブに出す（星図にはまだ入れない）。</summary>
    Private Sub openHtbmlText(ByVal path As String)
        ' A separate Htbml instance is used, so loading a file leaves myHtbml and the chart
        ' unchanged until setHtbmlText applies the text.
        Dim hb As New Htbml
        ' #の行も残したテキストをhtbmlTextで受け取る。
        hb.openHtbml("", path)
        ' Going through showHtbmlText resets BackHtmlText, so freshly loaded text counts as
        ' unchanged.
        showHtbmlText(hb.htbmlText)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>htbテキスト編集：編集中のテキストをファイルに保存する</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabTextSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabTextSave.Click
        ' The Boolean result is ignored here; only the close handler needs to know that the dialog
        ' was cancelled.
        saveHtbmlTextAs()
    End Sub

    ''' <summary>保存先を聞いて保存する。取り消したらFalse。</summary>
    Private Function saveHtbmlTextAs() As Boolean
        SaveFileDialog1.Filter = "htbファイル (*.htb)|*.htb|すべてのファイル (*.*)|*.*"
        ' An empty FileName makes the dialog start without a suggested name.
        SaveFileDialog1.FileName = ""
        ' On cancel, nothing is written and BackHtmlText is left as it is; returning False lets
        ' the close handler abort closing.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return False
        saveHtbmlText(SaveFileDialog1.FileName)
        Return True
    End Function

    ''' <summary>テキストを書いたとおりに保存する（saveHtbmlはmakeHtbmlTextのテキストしか書かない）。</summary>
    Private Sub saveHtbmlText(ByVal path As String)
        ' FreeFile gives an unused file number, and Output mode creates the file or overwrites it.
        Dim intFn As Integer = FreeFile()
        FileOpen(intFn, path, OpenMode.Output)
        ' Print writes the text exactly as it is, without adding a line break at the end as
        ' PrintLine would.
        Print(intFn, TextBoxEditHtbml.Text)
        FileClose(intFn)
        ' BackHtmlText is updated only after the write, so the close prompt treats the saved text
        ' as unchanged.
        BackHtmlText = TextBoxEditHtbml.Text
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>htbテキスト編集：テキストを星図に適用して再描画する</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabTextSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabTextSet.Click
        ' The chart tab is selected only when the text was accepted; on False the editor stays in
        ' front so the text can be corrected.
        If setHtbmlText() Then TabControlMain.SelectedTab = TabPageTongari
    End Sub

    ''' <summary>編集中のテキストを星図に入れる。htbでないテキストならFalse。</summary>
    Private Function setHtbmlText() As Boolean
        ' setHtbmlはCRで切って各行の先頭1文字（CRLFのLF）を落とす。MonoのテキストボックスはEnterでLFだけを
        ' 入れ、残ったLFでタグの中身が読めなくなるので、改行をCRLFにそろえる。
        Dim text As String = TextBoxEditHtbml.Text.Replace(ControlChars.CrLf, ControlChars.Lf).Replace(ControlChars.Lf, ControlChars.CrLf)
        ' setHtbmlは先頭の1文字（ふつうは#）を落とすので、#の行で始まらなければ#の行を付ける。
        If Not text.StartsWith("#") Then text = "#" & ControlChars.CrLf & text
        ' User drawings are cleared before the new text replaces the chart settings.
        clearUserDraws()
        ' A fresh Htbml means nothing from an earlier parse stays in myHtbml.
        myHtbml = New Htbml
        ' For example, editor text a LF b CRLF c becomes a CRLF b CRLF c, and because it does not
        ' start with #, setHtbml receives # CRLF a CRLF b CRLF c.
        myHtbml.setHtbml(text)
        ' applyHtbml's result is returned unchanged; False keeps the editor tab selected in the
        ' Set handler.
        Return applyHtbml()
    End Function

    ''----------------------------------------------------------------
    '''' <summary>htbテキスト編集：閉じる（保存していない変更があれば保存するか聞く）</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemCloseText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCloseText.Click, ToolStripButtonTabTextClose.Click
        ' The prompt appears only during an editing session whose text differs from the last
        ' loaded, shown or saved text. Readme and other tabs never reach this check.
        If F_EditHtbml And TextBoxEditHtbml.Text <> BackHtmlText Then
            ' Yes saves through the dialog, and cancelling that dialog aborts closing. No falls
            ' through and drops the edits. Cancel keeps the tab open.
            Select Case MsgBox("htbテキストの変更が保存されていません。" & ControlChars.CrLf & "保存してから閉じますか？", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, TongariName)
                Case MsgBoxResult.Yes
                    If Not saveHtbmlTextAs() Then Exit Sub
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        ' Hiding the box and clearing F_EditHtbml undo what showHtbmlText set, so the next close
        ' starts with no pending session.
        TextBoxEditHtbml.Visible = False
        closeTabPage(TabPageHtb)
        F_EditHtbml = False
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>ドキュメント（Readme）を開く</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemReadme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemReadme.Click
        ' The text is reloaded from the resource on each open, so anything typed into the box
        ' earlier is replaced.
        TextBoxReadme.Text = My.Resources.Readme
        TextBoxReadme.Visible = True
        showTabPage(TabPageDoc)
        ' SelectionStart 0 shows the document from its beginning.
        TextBoxReadme.SelectionStart = 0
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>ドキュメントを閉じる</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabReadmeClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabReadmeClose.Click
        TextBoxReadme.Visible = False
        closeTabPage(TabPageDoc)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>使い方アニメを開く</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemHowto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemHowto.Click
        ' Showing the picture box is paired with hiding it when the tab closes.
        PictureBoxGifAnime.Visible = True
        showTabPage(TabPageChuji)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>使い方アニメを閉じる（絵を隠すとアニメも止まる）</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabChujiClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabChujiClose.Click
        PictureBoxGifAnime.Visible = False
        closeTabPage(TabPageChuji)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>オンラインページをホームで開く</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemHelp.Click, ToolStripButtonHelp.Click
        ' Each time this menu item or button is used, the page loads URLHome, even if the tab was
        ' already open on another page.
        showTabPage(TabPageWeb)
        WebBrowser1.Navigate(URLHome)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>オンラインページ：ホーム</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabWebHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabWebHome.Click
        WebBrowser1.Navigate(URLHome)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>オンラインページ：戻る</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabWebBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabWebBack.Click
        ' GoBack and GoForward return False without moving when there is no page in that
        ' direction, and the result is ignored here.
        WebBrowser1.GoBack()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>オンラインページ：進む</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabWebFoward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabWebFoward.Click
        WebBrowser1.GoForward()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>オンラインページを閉じる</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabWebClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabWebClose.Click
        ' Stop halts any page still loading before the tab is removed and the chart tab is
        ' selected.
        WebBrowser1.Stop()
        closeTabPage(TabPageWeb)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>バージョン情報</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAbout.Click
        ' TongariVer and TongariHtbmlVer appear on separate lines, joined by CRLF.
        MsgBox(TongariName & "　Ver." & TongariVer & ControlChars.CrLf & "HTbML Ver." & TongariHtbmlVer, MsgBoxStyle.Information, TongariName & "について")
    End Sub

End Class
