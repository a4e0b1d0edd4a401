Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''----------------------------------------------------------------
    '''' <summary>新規作成：書き込みを消し、既定の設定から始める</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click, ToolStripMenuItemNew.Click
        ' 既定のhtbの景色ファイルが無いときも、組み込みの景色に戻す。
        myTb.landscape.reset()
        loadDefault()
        Me.Text = TongariName
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>開く：htbファイルを選んで読み込む</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonOpen.Click, ToolStripMenuItemOpen.Click
        ' GetFullPath turns a relative HtbmlPath into an absolute folder for the dialog, and
        ' FileName is emptied so the dialog does not preselect the last file.
        OpenFileDialog1.InitialDirectory = IO.Path.GetFullPath(HtbmlPath)
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The file is opened only when the user confirms; cancelling leaves the current chart,
            ' drawings and title untouched.
            openFile(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>htbファイルを読み込んで表示する。</summary>
    Private Sub openFile(ByVal fileName As String)
        ' The file is read into a new Htbml before anything on screen changes.
        Dim h As New Htbml
        h.openHtbml(IO.Path.GetDirectoryName(fileName), IO.Path.GetFileName(fileName))
        ' setParamは書き込みを追加するので、先に消す。
        clearUserDraws()
        ' By the time applyHtbml runs, myHtbml already holds the new file and the user drawings
        ' are already cleared.
        myHtbml = h
        ' When applyHtbml returns False, the method stops before HtbmlPath, HtbmlFileName and the
        ' title are updated, so they still name the previous file.
        If Not applyHtbml() Then Exit Sub
        ' Path and name are kept apart: both dialogs start in HtbmlPath, and Save offers
        ' HtbmlFileName.
        HtbmlPath = IO.Path.GetDirectoryName(fileName)
        HtbmlFileName = IO.Path.GetFileName(fileName)
        Me.Text = TongariName & " - " & HtbmlFileName
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>保存：今の設定と書き込みをhtbファイルに書く</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSave.Click, ToolStripMenuItemSave.Click
        ' Save starts in the folder of the last opened or saved htb with its name filled in, so a
        ' plain OK writes back to that file.
        SaveFileDialog1.InitialDirectory = IO.Path.GetFullPath(HtbmlPath)
        SaveFileDialog1.FileName = HtbmlFileName
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            saveFile(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub saveFile(ByVal fileName As String)
        ' setPrm runs first, then makeHtbmlText builds the text from myTb, then saveHtbml writes
        ' it; the path, name and title change only after the write returns, so an exception there
        ' leaves them as they were.
        setPrm()
        myHtbml.makeHtbmlText(myTb)
        myHtbml.saveHtbml(fileName)
        HtbmlPath = IO.Path.GetDirectoryName(fileName)
        HtbmlFileName = IO.Path.GetFileName(fileName)
        Me.Text = TongariName & " - " & HtbmlFileName
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>ページ設定。キャンセルなら元の設定に戻す</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemPrintSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPrintSettings.Click
        ' The dialog edits myPageSettings in place, so a clone is taken first; on cancel the field
        ' is pointed at the clone and the edited object is dropped.
        Dim bck As PageSettings = CType(myPageSettings.Clone, PageSettings)
        PageSetupDialog1.PageSettings = myPageSettings
        If PageSetupDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Only on OK does the print document take the edited settings, from which PrintPage
            ' gets its MarginBounds.
            PrintDocument1.DefaultPageSettings = myPageSettings
        Else
            myPageSettings = bck
        End If
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>印刷</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click, ToolStripMenuItemPrint.Click
        ' プレビューは印刷の道具を差し替えたままにするので、印刷の道具に戻す。
        PrintDocument1.PrintController = New StandardPrintController
        ' Binding the dialog to PrintDocument1 puts the chosen printer into its PrinterSettings
        ' before Print is called.
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>印刷プレビュー</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPreview.Click, ToolStripMenuItemPreview.Click
        ' 印刷のダイアログは印刷の道具を包んだままにするので、プレビューの道具にする。
        PrintDocument1.PrintController = New PreviewPrintController
        PrintPreviewDialog1.Document = PrintDocument1
        ' Showing the preview runs the same job through PrintDocument1, so BeginPrint and
        ' PrintPage fire just as for real printing.
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' BeginPrint fires once per print or preview job, so clearing F_MorePage here makes every
        ' job start on page one; the zoom is read once and used for every page of the job.
        F_MorePage = False
        zoomForPrint = myTani.pxToPrinterPx
    End Sub

    ''' <summary>
    ''' 実寸で印刷する（画面の1画素 = 1/96インチ、印刷は1/100インチ単位）。用紙の幅に入らないときは見開きの2ページに分け、
    ''' 2ページ目は原点を1ページの幅だけ左にずらして残りを描く。描画部品はGraphicsの変換を置き換えるので、原点で位置を決める。
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Zoom and origin are saved because drawing at print scale changes them on the shared
        ' myTb; they are restored right after drawing so the screen chart is unaffected.
        Dim zoomBck As Double = myTb.zoom
        Dim y0Bck As Integer = myTb.zahyo.Y0
        Dim m As Rectangle = e.MarginBounds

        ' Two pages are needed when the paper width at print scale exceeds the margin width; for
        ' example paperWidth 1000 at zoom 1.0 against a margin width of 650 gives two pages.
        F_TwoPages = myTb.zahyo.paperWidth * zoomForPrint > m.Width
        intZahyoX0Bck = myTb.zahyo.X0
        myTb.zoom = zoomForPrint
        ' Margins are in printer units, so dividing by the zoom converts them to chart units
        ' before they shift the origin; for example a left margin of 100 at zoom 1.25 adds 80 to
        ' X0.
        myTb.zahyo.X0 = intZahyoX0Bck + CInt(m.Left / zoomForPrint)
        myTb.zahyo.Y0 = y0Bck + CInt(m.Top / zoomForPrint)
        ' On the second page the origin moves left by one margin width in chart units, so the part
        ' that overflowed page one falls inside the margins.
        If F_MorePage Then myTb.zahyo.X0 -= CInt(m.Width / zoomForPrint)
        ' Clipping to the margins keeps the overflow off the first page and hides, on the second,
        ' what page one already printed.
        e.Graphics.SetClip(m)
        myTb.draw(e.Graphics)
        myTb.zahyo.X0 = intZahyoX0Bck
        myTb.zahyo.Y0 = y0Bck
        myTb.zoom = zoomBck

        ' After page one of a two-page chart this turns True and asks for another page; after page
        ' two it turns False, so at most two pages are printed.
        F_MorePage = F_TwoPages And Not F_MorePage
        e.HasMorePages = F_MorePage
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>終了</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExit.Click
        Me.Close()
    End Sub

    ''' <summary>htbテキストや景色の編集が反映されていなければ、閉じる前に聞く。</summary>
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Dim msg As String = ""
        ' The htb text counts as changed only while F_EditHtbml is set and the text box differs
        ' from BackHtmlText; both messages can appear together.
        If F_EditHtbml And TextBoxEditHtbml.Text <> BackHtmlText Then msg = "htbテキストの変更が保存されていません。"
        If F_DrawMountains Then msg &= "景色の変更がセットされていません。"
        If msg <> "" Then
            ' Answering No cancels the close; with nothing pending, the form closes without
            ' asking.
            If MsgBox(msg & ControlChars.CrLf & "終了しますか？", MsgBoxStyle.YesNo, "とんがり星") = MsgBoxResult.No Then e.Cancel = True
        End If
    End Sub

End Class
