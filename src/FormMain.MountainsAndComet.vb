Option Strict Off
Option Explicit On

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''----------------------------------------------------------------
    '''' <summary>景色編集のタブを開く</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemMountains_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemMountains.Click
        ' The picture box is resized to the editor's width and height each time the tab opens, so
        ' its pixels match the area the editor draws and takes points in.
        showTabPage(TabPageMountains)
        PictureBoxMountains.Size = New Size(myEditMountains.width, myEditMountains.height)
        PictureBoxMountains.Invalidate()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>景色編集の絵：方位と高度の目盛りの上に、いま描いている景色</summary>
    ''----------------------------------------------------------------
    Private Sub PictureBoxMountains_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxMountains.Paint
        ' The scale grid is painted first so the landscape line lies on top of it.
        myEditMountains.drawEditer(e.Graphics)
        myEditMountains.draw(e.Graphics)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>左ボタンで点を加え、右ボタンで最後の点を消す</summary>
    ''----------------------------------------------------------------
    Private Sub PictureBoxMountains_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxMountains.MouseDown
        ' e.X and e.Y are picture-box pixels passed straight to the editor, which works because
        ' the box has the editor's size.
        If e.Button = MouseButtons.Left Then
            myEditMountains.addPoint(e.X, e.Y)
        ElseIf e.Button = MouseButtons.Right Then
            myEditMountains.delLastPoint()
        Else
            ' Other buttons return before the flag is set, so a middle click neither marks the
            ' landscape as changed nor repaints.
            Exit Sub
        End If
        ' F_DrawMountains marks a drawing not yet set into the chart; New, closing this tab and
        ' closing the form all check it.
        F_DrawMountains = True
        PictureBoxMountains.Invalidate()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>景色の新規作成：描いた点とコメントを消す</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabMountainsNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabMountainsNew.Click
        If F_DrawMountains Then
            ' Any answer but OK keeps the current drawing.
            If MsgBox("星図にセットしていない景色があります。" & ControlChars.CrLf & "消して新しく作りますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "とんがり星") <> MsgBoxResult.Ok Then Exit Sub
        End If
        myEditMountains.clear()
        TextBoxTabMountainsComent.Text = ""
        ' An empty drawing has nothing unset to lose, so the flag is cleared.
        F_DrawMountains = False
        PictureBoxMountains.Invalidate()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>景色のセット：描いた景色を星図に入れて描きなおす</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabMountainsSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabMountainsSet.Click
        ' setDataは配列をそのまま持つので、写しを渡す（あとで点を消したり描き足したりしても星図が変わらないように）。
        myTb.landscape.setData(CType(myEditMountains.points.Clone, Tenmon.strcChiheiZahyo()), myEditMountains.pointsNum)
        ' The landscape is made visible and CheckBoxKeshiki is ticked to match; the flag is
        ' cleared since the chart now holds the drawing.
        myTb.landscape.show = True
        CheckBoxKeshiki.Checked = True
        F_DrawMountains = False
        ' The chart is redrawn with setPrm then setPictureBox, the same order used after orbital
        ' elements are set.
        setPrm()
        setPictureBox()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>景色の保存：ファイル名を聞いて保存する</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabMountainsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabMountainsSave.Click
        Using dlg As New SaveFileDialog
            dlg.Filter = "景色ファイル (*.txt)|*.txt|すべてのファイル (*.*)|*.*"
            ' The last saved landscape name is offered, or the default landscape file name while
            ' none has been saved.
            If MountainsFileName = "" Then dlg.FileName = TongariDefaultLandscapeFileName Else dlg.FileName = MountainsFileName
            dlg.InitialDirectory = HtbmlPath
            ' Cancelling returns before anything is written or MountainsFileName changes.
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            saveMountains(dlg.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' 景色をコメントつきで保存し、そのファイル名をhtbの&lt;landscape file=…&gt;に書かれるようにする。
    ''' </summary>
    Private Sub saveMountains(ByVal fullPath As String)
        ' The data is written before the names are updated, so if saveData throws,
        ' MountainsFileName and landscape.fileName keep the old name.
        myEditMountains.saveData(fullPath, TextBoxTabMountainsComent.Text)
        ' ファイル名だけを覚える。htbを開くときはhtbと同じフォルダで、起動時はカレントとdata\で探される。
        MountainsFileName = IO.Path.GetFileName(fullPath)
        ' Saving only records the file name on the landscape; it does not set the drawing into the
        ' chart, so F_DrawMountains is left as it is.
        myTb.landscape.fileName = MountainsFileName
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>景色編集のタブを閉じる。セットしていない景色があれば聞く</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabMountainClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabMountainClose.Click
        If F_DrawMountains Then
            ' Yes sets the landscape and closes, No closes and drops it, Cancel keeps the tab
            ' open.
            Select Case MsgBox("景色が星図にセットされていません。" & ControlChars.CrLf & "セットしてから閉じますか？", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "とんがり星")
                Case MsgBoxResult.Yes
                    ' The Set handler is reused directly; it also clears the flag and redraws the
                    ' chart.
                    ToolStripButtonTabMountainsSet_Click(sender, e)
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        ' Reached after Yes or No; clearing the flag here keeps the form-closing prompt from
        ' asking about a drawing the user chose to drop.
        F_DrawMountains = False
        closeTabPage(TabPageMountains)
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>彗星軌道要素のタブを開く</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripMenuItemComet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemComet.Click
        ' The boxes are filled before the tab is shown, so it never shows values left from an
        ' earlier, unapplied edit.
        setCometBoxes()
        showTabPage(TabPageComet)
    End Sub

    ''' <summary>myTb.cometの軌道要素を入力欄に入れる。</summary>
    Private Sub setCometBoxes()
        ' Every element is written with ToString in the current culture, the same culture CInt and
        ' CDbl use when the Set button reads the boxes back.
        With myTb.comet
            TextBoxCometName.Text = .name
            TextBoxCometTyear.Text = .TTyear.ToString
            TextBoxCometTmonth.Text = .TTmonth.ToString
            TextBoxCometTday.Text = .TTday.ToString
            TextBoxCometJDT.Text = .JDT.ToString
            TextBoxCometE.Text = .e.ToString
            TextBoxCometQ.Text = .q.ToString
            TextBoxCometPeri.Text = .peri.ToString
            TextBoxCometNode.Text = .node.ToString
            TextBoxCometIncl.Text = .incl.ToString
            TextBoxCometTailL.Text = .tailL.ToString
        End With
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>入力した軌道要素を彗星にセットして描きなおす</summary>
    ''----------------------------------------------------------------
    Private Sub ButtonSetOrbital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetOrbital.Click
        With myTb.comet
            .name = TextBoxCometName.Text
            ' The date goes through setJDT and the JDT box is only refreshed from the result
            ' below; CInt and CDbl throw on non-numeric text, and fields assigned before the
            ' failing one keep their new values.
            .setJDT(CInt(TextBoxCometTyear.Text), CInt(TextBoxCometTmonth.Text), CDbl(TextBoxCometTday.Text))
            .e = CDbl(TextBoxCometE.Text)
            .q = CDbl(TextBoxCometQ.Text)
            .peri = CDbl(TextBoxCometPeri.Text)
            .node = CDbl(TextBoxCometNode.Text)
            .incl = CDbl(TextBoxCometIncl.Text)
            .tailL = CDbl(TextBoxCometTailL.Text)
            TextBoxCometJDT.Text = .JDT.ToString
            ' An empty name shows in the label as unregistered.
            If .name = "" Then LabelCometName.Text = "(未登録)" Else LabelCometName.Text = .name
        End With
        ' Applying elements ticks the comet checkbox so the comet is shown, then the chart is
        ' redrawn.
        CheckBoxComet.Checked = True
        setPrm()
        setPictureBox()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>リセット：入力欄を彗星のいまの軌道要素に戻す</summary>
    ''----------------------------------------------------------------
    Private Sub ButtonResetOrbital_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetOrbital.Click
        ' Unapplied edits are dropped by reloading the boxes from myTb.comet, which holds what Set
        ' last wrote.
        setCometBoxes()
    End Sub

    ''----------------------------------------------------------------
    '''' <summary>彗星軌道要素のタブを閉じる</summary>
    ''----------------------------------------------------------------
    Private Sub ToolStripButtonTabCometClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTabCometClose.Click
        ' Closing neither applies nor checks box edits; the boxes are refilled from myTb.comet the
        ' next time the tab opens.
        closeTabPage(TabPageComet)
    End Sub

End Class
