Option Strict Off
Option Explicit On

Imports System.Math

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''----------------------------------------------------------------
    '''' <summary>直線ボタン：直線を描くモードにする（もう一度押すと解除）</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLine.Click, ToolStripMenuItemLine.Click
        ' Each mode button passes the negation of its own flag and False for all the others.
        ' Pressing the active mode's button turns every mode off, and pressing another button
        ' switches to that mode.
        setDrawMode(Not F_BtnDrawLine, False, False, False, False)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>四角形ボタン：四角形を描くモードにする</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonSquare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSquare.Click, ToolStripMenuItemSquare.Click
        ' Same toggle pattern as the line button, applied to the square flag.
        setDrawMode(False, Not F_BtnDrawSquare, False, False, False)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>文字ボタン：用紙に文字を置くモードにする</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonText.Click, ToolStripMenuItemText.Click
        ' Paper text counts as active only when F_BtnDrawText is True and F_TextOnSeiya is False.
        ' If star-field text is on, Not (True And False) gives True, so the mode switches to paper
        ' text with onSeiya False instead of turning off.
        setDrawMode(False, False, Not (F_BtnDrawText And Not F_TextOnSeiya), False, False)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>星野の文字ボタン：星野に文字を置くモードにする</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonSeiyaText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSeiyaText.Click, ToolStripMenuItemSeiyaText.Click
        ' b is False only when star-field text is already on. Passing b as both text and onSeiya
        ' means F_TextOnSeiya is never True unless F_BtnDrawText is also True.
        Dim b As Boolean = Not (F_BtnDrawText And F_TextOnSeiya)
        setDrawMode(False, False, b, b, False)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>chujiボタン：絵を置くモードにする</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonChuji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonChuji.Click, ToolStripMenuItemChuji.Click
        setDrawMode(False, False, False, False, Not F_BtnDrawChuji)
    End Sub

    ''' <summary>書き込みのモードを1つだけにし、ボタンとメニューのチェック、カーソル、文字の入力欄を合わせる。</summary>
    Private Sub setDrawMode(ByVal line As Boolean, ByVal square As Boolean, ByVal text As Boolean, ByVal onSeiya As Boolean, ByVal chuji As Boolean)
        ' All five flags are set together, so at most one mode stays on, given that callers pass
        ' at most one True (onSeiya only together with text).
        F_BtnDrawLine = line
        F_BtnDrawSquare = square
        F_BtnDrawText = text
        F_TextOnSeiya = onSeiya
        F_BtnDrawChuji = chuji
        ' Clearing the mouse state drops any press or drag begun in the previous mode, so MouseUp
        ' and Click cannot add an item for a mode that is now off.
        F_MusDown = False
        F_MusDrag = False
        ToolStripButtonLine.Checked = line
        ToolStripMenuItemLine.Checked = line
        ToolStripButtonSquare.Checked = square
        ToolStripMenuItemSquare.Checked = square
        ' The two text buttons exclude each other: the paper one is checked for text without
        ' onSeiya, and the star-field one whenever onSeiya is set.
        ToolStripButtonText.Checked = text And Not onSeiya
        ToolStripMenuItemText.Checked = text And Not onSeiya
        ToolStripButtonSeiyaText.Checked = onSeiya
        ToolStripMenuItemSeiyaText.Checked = onSeiya
        ToolStripButtonChuji.Checked = chuji
        ToolStripMenuItemChuji.Checked = chuji
        ' Any mode gives a cross cursor. With no mode, pressing on the picture scrolls it instead.
        If line Or square Or text Or chuji Then
            PictureBoxTongariboshi.Cursor = Cursors.Cross
        Else
            PictureBoxTongariboshi.Cursor = Cursors.Default
        End If

        ' 文字の見本（LabelUserText）は、絵の上でマウスを動かすと現れてマウスについてくる。
        TextBox1.Visible = text
        ' The preview stays hidden until the next mouse move over the picture shows it at the
        ' pointer.
        LabelUserText.Visible = False
        If text Then
            LabelUserText.Text = TextBox1.Text
            LabelUserText.ForeColor = UsrOdCombo1.selectedColor
            ' The preview size is the bar's size times zoom, so it matches the chart's current
            ' scale. For example, 12 at zoom 1.5 gives 18.
            LabelUserText.Font = New Font(ComboBoxFontNameOnBar.Text, CSng(NumericUpDownFontSizeOnBar.Value * myTb.zoom))
            ' Focus moves to the input box so typing goes straight into the text to place.
            TextBox1.Focus()
        End If
    End Sub

    ''' <summary>入力した文字を見本に写す。</summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Keeping the label in step with the box means the preview always shows what Click would
        ' place.
        LabelUserText.Text = TextBox1.Text
    End Sub

    ''' <summary>絵の上の点（画素）を、書き込みをしまう単位（用紙の左上からの、ズーム1の画素）にする。</summary>
    Private Function toPaper(ByVal px As Integer, ByVal py As Integer) As PointF
        With myTb.zahyo
            ' Dividing by zoom gives zoom-1 pixels, and subtracting X0 minus half the paper width
            ' moves the origin to the paper's left edge. For example, at zoom 2 with X0 500 and
            ' paperWidth 600, picture pixel 600 gives 300 minus 200, which is 100.
            Return New PointF(CSng(px / myTb.zoom - (.X0 - .paperWidth / 2)), CSng(py / myTb.zoom - (.Y0 - .paperHeight / 2)))
        End With
    End Function

    ''----------------------------------------------------------------
    '''' <summary>絵の上でマウスを押したとき：線・四角形の始点、またはドラッグでのスクロールの始まり</summary>
    ''----------------------------------------------------------------
    Private Sub PictureBoxTongariboshi_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTongariboshi.MouseDown
        ' Each press starts with no drag, so a press and release without movement still lets Click
        ' place text or a chuji.
        F_MusDrag = False
        F_MusDown = True
        ' 押した点はClickで文字や絵を置く点にもなる。
        X1 = e.X : Y1 = e.Y : X2 = e.X : Y2 = e.Y
        ' With no drawing mode, the press starts drag-scrolling instead of a shape.
        If Not (F_BtnDrawLine Or F_BtnDrawSquare Or F_BtnDrawText Or F_BtnDrawChuji) Then
            ' 絵はスクロールで動くので、画面の座標で覚える。
            pntDrag = Control.MousePosition
            ' AutoScrollPosition reads back as negative offsets, so it is negated here to get the
            ' positive position that MouseMove later assigns.
            pntScrollPosition = New Point(-Panel1.AutoScrollPosition.X, -Panel1.AutoScrollPosition.Y)
            PictureBoxTongariboshi.Cursor = Cursors.Hand
        End If
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>絵の上でマウスを動かしたとき：文字の見本を動かし、押していれば線を伸ばすかスクロールする</summary>
    ''----------------------------------------------------------------
    Private Sub PictureBoxTongariboshi_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTongariboshi.MouseMove
        Dim p As Point
        ' In text mode the preview follows the pointer whether or not a button is held.
        If F_BtnDrawText Then moveLabelUserText(e.Location)
        ' Without a press, only the preview moves; shapes and scrolling need F_MusDown from
        ' MouseDown.
        If Not F_MusDown Then Exit Sub
        If F_BtnDrawLine Or F_BtnDrawSquare Then
            ' Any movement away from the start point marks a drag. Without one, MouseUp adds no
            ' shape and Click is not blocked.
            If e.X <> X1 Or e.Y <> Y1 Then F_MusDrag = True
            X2 = e.X : Y2 = e.Y
            ' Invalidate requests a repaint with the new end point X2, Y2.
            PictureBoxTongariboshi.Invalidate()
        ElseIf Not (F_BtnDrawText Or F_BtnDrawChuji) Then
            p = Control.MousePosition
            ' Screen coordinates are used because the picture itself moves while scrolling, which
            ' would make e.X and e.Y drift.
            If p <> pntDrag Then F_MusDrag = True
            ' Scroll position is the start position minus the pointer's movement. Dragging 30
            ' pixels right from a scroll X of 100 sets 70, so the content follows the pointer.
            Panel1.AutoScrollPosition = New Point(pntScrollPosition.X - (p.X - pntDrag.X), pntScrollPosition.Y - (p.Y - pntDrag.Y))
        End If
    End Sub

    ''' <summary>
    ''' 見本はマウスの下に来るので、見本の上でのマウスの動きも受けてついていく。
    ''' </summary>
    Private Sub LabelUserText_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelUserText.MouseMove
        ' e is relative to the label. Adding the label's position and subtracting the picture's
        ' turns it into picture coordinates, the same frame the picture's MouseMove uses.
        moveLabelUserText(New Point(LabelUserText.Left + e.X - PictureBoxTongariboshi.Left, LabelUserText.Top + e.Y - PictureBoxTongariboshi.Top))
    End Sub

    ''' <summary>文字の見本の左上を、絵の上の点pに置く。</summary>
    Private Sub moveLabelUserText(ByVal p As Point)
        ' p is in picture coordinates, and adding the picture's Left and Top places the label in
        ' their shared container.
        LabelUserText.Location = New Point(PictureBoxTongariboshi.Left + p.X, PictureBoxTongariboshi.Top + p.Y)
        ' Visible is set here rather than in setDrawMode, so the preview first appears at the
        ' pointer.
        LabelUserText.Visible = True
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>マウスを離したとき：線・四角形を書き込みに加える</summary>
    ''----------------------------------------------------------------
    Private Sub PictureBoxTongariboshi_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTongariboshi.MouseUp
        Dim l As AUserLine
        Dim s As AUserSquare

        ' F_MusDown is cleared first, so later MouseMove events neither extend the line nor
        ' scroll.
        F_MusDown = False
        ' Only a real drag adds a shape, so a click in line or square mode with no movement adds
        ' nothing.
        If F_MusDrag And F_BtnDrawLine Then
            l = New AUserLine
            ' Both end points are stored in paper units through toPaper, so the stored values do
            ' not depend on zoom or scroll.
            l.p1 = toPaper(X1, Y1)
            l.p2 = toPaper(X2, Y2)
            l.color = UsrOdCombo1.selectedColor
            l.width = CInt(NumericUpDownLineWidthOnBar.Value)
            l.style = LineStyle
            myTb.userLines.addLine(l)
            ' myUserDraws records the kind of each addition in order. Undo reads it to choose
            ' which list to shorten.
            myUserDraws.add(UserDraws.enmItems.line)
        ElseIf F_MusDrag And F_BtnDrawSquare Then
            s = New AUserSquare
            ' Taking Min of the corners gives the top-left point whichever way the drag went. For
            ' example, a drag from (100,80) to (40,120) at zoom 2 gives p1 from (40,80), a width
            ' of 30 and a height of 20.
            s.p1 = toPaper(Min(X1, X2), Min(Y1, Y2))
            s.width = CSng(Abs(X2 - X1) / myTb.zoom)
            s.height = CSng(Abs(Y2 - Y1) / myTb.zoom)
            s.lineColor = UsrOdCombo1.selectedColor
            s.lineWidth = CInt(NumericUpDownLineWidthOnBar.Value)
            s.lineStyle = LineStyle
            myTb.userSquares.addSquare(s)
            myUserDraws.add(UserDraws.enmItems.square)
        End If
        ' Clickはもう済んでいる。線・四角形の見本は描いている途中だけ描く。
        F_MusDrag = False
        ' After a drag-scroll, the hand cursor set in MouseDown goes back to the default.
        If Not (F_BtnDrawLine Or F_BtnDrawSquare Or F_BtnDrawText Or F_BtnDrawChuji) Then PictureBoxTongariboshi.Cursor = Cursors.Default
        PictureBoxTongariboshi.Invalidate()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>絵（または文字の見本）をクリックしたとき：入力した文字か絵をそこに置く</summary>
    ''----------------------------------------------------------------
    Private Sub PictureBoxTongariboshi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxTongariboshi.Click, LabelUserText.Click
        Dim p As Point
        Dim t As AUserText
        Dim c As AChuji

        ' ドラッグや線を引き終えたときのClickでは置かない。
        If F_MusDrag Then Exit Sub
        ' The preview sits under the pointer, so in text mode the click usually reaches the label
        ' instead of the picture.
        If sender Is LabelUserText Then
            ' 文字は左上から書くので、見本の左上の点に置く。
            p = New Point(LabelUserText.Left - PictureBoxTongariboshi.Left, LabelUserText.Top - PictureBoxTongariboshi.Top)
        Else
            ' Otherwise the press point stored by MouseDown is used.
            p = New Point(X1, Y1)
        End If

        ' An empty input adds nothing in text mode, even when the click goes through.
        If F_BtnDrawText And TextBox1.Text <> "" Then
            t = New AUserText
            t.p1 = toPaper(p.X, p.Y)
            t.text = TextBox1.Text
            t.fontName = ComboBoxFontNameOnBar.Text
            ' The stored size is converted with ptToPx, not zoom, so it does not change with the
            ' current view.
            t.fontSize = CInt(NumericUpDownFontSizeOnBar.Value * ptToPx)
            t.color = UsrOdCombo1.selectedColor
            t.onSeiya = F_TextOnSeiya
            myTb.userTexts.addText(t)
            myUserDraws.add(UserDraws.enmItems.text)
        ElseIf F_BtnDrawChuji Then
            c = New AChuji
            ' CInt rounds the paper position to whole units for the chuji's integer coordinates.
            c.x = CInt(toPaper(p.X, p.Y).X)
            c.y = CInt(toPaper(p.X, p.Y).Y)
            myTb.chujis.addChuji(c)
            myUserDraws.add(UserDraws.enmItems.chuji)
        End If
        PictureBoxTongariboshi.Invalidate()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>元に戻す：最後に加えた書き込みを消す</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonUndo.Click, ToolStripMenuItemUndo.Click
        ' 種類はundoの前に読む（履歴が空ならline。線も空なので何も起きない）。
        Select Case myUserDraws.currentItem
            ' The list chosen matches the kind of the last addition, provided every addition goes
            ' through myUserDraws.add as the handlers above do.
            Case UserDraws.enmItems.line
                myTb.userLines.undo()
            Case UserDraws.enmItems.text
                myTb.userTexts.undo()
            Case UserDraws.enmItems.square
                myTb.userSquares.undo()
            Case UserDraws.enmItems.chuji
                myTb.chujis.undo()
        End Select
        ' The history entry is removed after its item, so the next Undo reads the previous kind.
        myUserDraws.undo()
        PictureBoxTongariboshi.Invalidate()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>書き込みをすべて消す</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonClear.Click, ToolStripMenuItemClear.Click
        ' The repaint shows the chart without any user drawings.
        clearUserDraws()
        PictureBoxTongariboshi.Invalidate()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>外わくの南～西の文字を編集する</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemSWtext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSWtext.Click
        ' The current text is offered as the default, so OK without changes keeps it.
        Dim s As String = InputBox("外わくの南～西に書く文字を入れてください。", "南～西の文字", myTb.waku.otherTextSW)
        ' InputBoxは取り消しでも""を返すので、""なら何も変えない。
        If s = "" Then Exit Sub
        myTb.waku.otherTextSW = s
        ' A non-empty entry also turns on display of the text, and the check box is updated to
        ' match.
        myTb.waku.swTextShow = True
        CheckBoxSWtextShow.Checked = True
        PictureBoxTongariboshi.Invalidate()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>外わくの東～南の文字を編集する</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemEStext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEStext.Click
        Dim s As String = InputBox("外わくの東～南に書く文字を入れてください。", "東～南の文字", myTb.waku.otherTextSE)
        ' As with the south-west text, an empty result, including cancel, changes nothing, so this
        ' dialog cannot set the text to empty.
        If s = "" Then Exit Sub
        myTb.waku.otherTextSE = s
        myTb.waku.esTextShow = True
        CheckBoxEStextShow.Checked = True
        PictureBoxTongariboshi.Invalidate()
    End Sub

End Class
