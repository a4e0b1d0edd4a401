Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripButtonOpen, Me.ToolStripButtonSave, Me.ToolStripButtonPreview, Me.ToolStripButtonPrint, Me.ToolStripSeparator1, Me.ToolStripButtonDraw, Me.ToolStripButtonLine, Me.ToolStripButtonSquare, Me.ToolStripButtonText, Me.ToolStripButtonSeiyaText, Me.ToolStripButtonChuji, Me.ToolStripButtonUndo, Me.ToolStripButtonClear, Me.ToolStripSeparator2, Me.ToolStripButtonHelp, Me.ToolStripButton1, Me.ToolStripSeparator8})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1031, 25)
        Me.ToolStrip1.TabIndex = 38
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonNew.Image = CType(resources.GetObject("ToolStripButtonNew.Image"), System.Drawing.Image)
        Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonNew.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonNew.Text = "新規作成"
        '
        'ToolStripButtonOpen
        '
        Me.ToolStripButtonOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonOpen.Image = CType(resources.GetObject("ToolStripButtonOpen.Image"), System.Drawing.Image)
        Me.ToolStripButtonOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonOpen.Name = "ToolStripButtonOpen"
        Me.ToolStripButtonOpen.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonOpen.Text = "開く"
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSave.Image = CType(resources.GetObject("ToolStripButtonSave.Image"), System.Drawing.Image)
        Me.ToolStripButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        Me.ToolStripButtonSave.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonSave.Text = "保存"
        '
        'ToolStripButtonPreview
        '
        Me.ToolStripButtonPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPreview.Image = My.Resources.Resources.btn_view
        Me.ToolStripButtonPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPreview.Name = "ToolStripButtonPreview"
        Me.ToolStripButtonPreview.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPreview.Text = "印刷プレビュー"
        '
        'ToolStripButtonPrint
        '
        Me.ToolStripButtonPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPrint.Image = CType(resources.GetObject("ToolStripButtonPrint.Image"), System.Drawing.Image)
        Me.ToolStripButtonPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        Me.ToolStripButtonPrint.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPrint.Text = "印刷"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonDraw
        '
        Me.ToolStripButtonDraw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDraw.Image = My.Resources.Resources.btn_draw
        Me.ToolStripButtonDraw.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDraw.Name = "ToolStripButtonDraw"
        Me.ToolStripButtonDraw.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonDraw.Text = "再描画"
        '
        'ToolStripButtonLine
        '
        Me.ToolStripButtonLine.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonLine.Image = My.Resources.Resources.btn_line
        Me.ToolStripButtonLine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLine.Name = "ToolStripButtonLine"
        Me.ToolStripButtonLine.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonLine.Text = "直線を描く"
        '
        'ToolStripButtonSquare
        '
        Me.ToolStripButtonSquare.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSquare.Image = My.Resources.Resources.btn_square
        Me.ToolStripButtonSquare.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSquare.Name = "ToolStripButtonSquare"
        Me.ToolStripButtonSquare.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonSquare.Text = "四角形を描く"
        '
        'ToolStripButtonText
        '
        Me.ToolStripButtonText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonText.Image = My.Resources.Resources.btn_text
        Me.ToolStripButtonText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonText.Name = "ToolStripButtonText"
        Me.ToolStripButtonText.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonText.Text = "文字を書く"
        '
        'ToolStripButtonSeiyaText
        '
        Me.ToolStripButtonSeiyaText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSeiyaText.Image = My.Resources.Resources.btn_seiyatext
        Me.ToolStripButtonSeiyaText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSeiyaText.Name = "ToolStripButtonSeiyaText"
        Me.ToolStripButtonSeiyaText.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonSeiyaText.Text = "星野に文字を書く"
        '
        'ToolStripButtonChuji
        '
        Me.ToolStripButtonChuji.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonChuji.Image = My.Resources.Resources.chuji
        Me.ToolStripButtonChuji.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonChuji.Name = "ToolStripButtonChuji"
        Me.ToolStripButtonChuji.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonChuji.Text = "chujiを置く"
        '
        'ToolStripButtonUndo
        '
        Me.ToolStripButtonUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonUndo.Image = My.Resources.Resources.btn_undo
        Me.ToolStripButtonUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonUndo.Name = "ToolStripButtonUndo"
        Me.ToolStripButtonUndo.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonUndo.Text = "元に戻す"
        '
        'ToolStripButtonClear
        '
        Me.ToolStripButtonClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonClear.Image = My.Resources.Resources.btn_clear
        Me.ToolStripButtonClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonClear.Name = "ToolStripButtonClear"
        Me.ToolStripButtonClear.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonClear.Text = "書き込みをすべて消す"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonHelp
        '
        Me.ToolStripButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHelp.Image = CType(resources.GetObject("ToolStripButtonHelp.Image"), System.Drawing.Image)
        Me.ToolStripButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHelp.Name = "ToolStripButtonHelp"
        Me.ToolStripButtonHelp.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonHelp.Text = "ヘルプ"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.btn_ie_hm
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "オンラインページ"
        Me.ToolStripButton1.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'PageSetToolStripMenuItem
        '
        Me.PageSetToolStripMenuItem.Name = "PageSetToolStripMenuItem"
        Me.PageSetToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PageSetToolStripMenuItem.Text = "ページ設定"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "とんがり星４"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "htbファイル (*.htb)|*.htb|すべてのファイル (*.*)|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "htbファイル (*.htb)|*.htb|すべてのファイル (*.*)|*.*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(400, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 12)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "色・文字・線："
        '
        'ComboBoxFontNameOnBar
        '
        Me.ComboBoxFontNameOnBar.FormattingEnabled = True
        Me.ComboBoxFontNameOnBar.Location = New System.Drawing.Point(540, 26)
        Me.ComboBoxFontNameOnBar.Name = "ComboBoxFontNameOnBar"
        Me.ComboBoxFontNameOnBar.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxFontNameOnBar.TabIndex = 43
        '
        'ComboBoxLineStyleOnBar
        '
        Me.ComboBoxLineStyleOnBar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLineStyleOnBar.FormattingEnabled = True
        Me.ComboBoxLineStyleOnBar.Location = New System.Drawing.Point(738, 26)
        Me.ComboBoxLineStyleOnBar.Name = "ComboBoxLineStyleOnBar"
        Me.ComboBoxLineStyleOnBar.Size = New System.Drawing.Size(110, 20)
        Me.ComboBoxLineStyleOnBar.TabIndex = 45
        '
        'NumericUpDownFontSizeOnBar
        '
        Me.NumericUpDownFontSizeOnBar.Location = New System.Drawing.Point(694, 26)
        Me.NumericUpDownFontSizeOnBar.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.NumericUpDownFontSizeOnBar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownFontSizeOnBar.Name = "NumericUpDownFontSizeOnBar"
        Me.NumericUpDownFontSizeOnBar.Size = New System.Drawing.Size(40, 19)
        Me.NumericUpDownFontSizeOnBar.TabIndex = 44
        '
        'NumericUpDownLineWidthOnBar
        '
        Me.NumericUpDownLineWidthOnBar.Location = New System.Drawing.Point(852, 26)
        Me.NumericUpDownLineWidthOnBar.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownLineWidthOnBar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownLineWidthOnBar.Name = "NumericUpDownLineWidthOnBar"
        Me.NumericUpDownLineWidthOnBar.Size = New System.Drawing.Size(40, 19)
        Me.NumericUpDownLineWidthOnBar.TabIndex = 46
        Me.NumericUpDownLineWidthOnBar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 682)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1031, 22)
        Me.StatusStrip1.TabIndex = 39
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel2.Text = "準備完了"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuFile, Me.ToolStripMenuEdit, Me.ToolStripMenuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1031, 24)
        Me.MenuStrip1.TabIndex = 40
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuFile
        '
        Me.ToolStripMenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNew, Me.ToolStripMenuItemOpen, Me.ToolStripMenuItemSave, Me.toolStripSeparatorFile1, Me.ToolStripMenuItemOpenText, Me.ToolStripMenuItemCloseText, Me.ToolStripMenuItemEditText, Me.ToolStripSeparatorFile2, Me.ToolStripMenuItemPrintSettings, Me.ToolStripMenuItemPrint, Me.ToolStripMenuItemPreview, Me.toolStripSeparatorFile3, Me.ToolStripMenuItemExit})
        Me.ToolStripMenuFile.Name = "ToolStripMenuFile"
        Me.ToolStripMenuFile.Size = New System.Drawing.Size(66, 20)
        Me.ToolStripMenuFile.Text = "ファイル(&F)"
        '
        'ToolStripMenuItemNew
        '
        Me.ToolStripMenuItemNew.Name = "ToolStripMenuItemNew"
        Me.ToolStripMenuItemNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemNew.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemNew.Text = "新規作成(&N)"
        '
        'ToolStripMenuItemOpen
        '
        Me.ToolStripMenuItemOpen.Name = "ToolStripMenuItemOpen"
        Me.ToolStripMenuItemOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemOpen.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemOpen.Text = "開く(&O)..."
        '
        'ToolStripMenuItemSave
        '
        Me.ToolStripMenuItemSave.Name = "ToolStripMenuItemSave"
        Me.ToolStripMenuItemSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemSave.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemSave.Text = "保存(&S)..."
        '
        'toolStripSeparatorFile1
        '
        Me.toolStripSeparatorFile1.Name = "toolStripSeparatorFile1"
        Me.toolStripSeparatorFile1.Size = New System.Drawing.Size(217, 6)
        '
        'ToolStripMenuItemOpenText
        '
        Me.ToolStripMenuItemOpenText.Name = "ToolStripMenuItemOpenText"
        Me.ToolStripMenuItemOpenText.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemOpenText.Text = "htbテキストを開く(&T)..."
        '
        'ToolStripMenuItemCloseText
        '
        Me.ToolStripMenuItemCloseText.Image = My.Resources.Resources.closetext
        Me.ToolStripMenuItemCloseText.Name = "ToolStripMenuItemCloseText"
        Me.ToolStripMenuItemCloseText.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemCloseText.Text = "htbテキストを閉じる(&C)"
        '
        'ToolStripMenuItemEditText
        '
        Me.ToolStripMenuItemEditText.Image = My.Resources.Resources.edittext
        Me.ToolStripMenuItemEditText.Name = "ToolStripMenuItemEditText"
        Me.ToolStripMenuItemEditText.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemEditText.Text = "htbテキストの編集(&E)"
        '
        'ToolStripSeparatorFile2
        '
        Me.ToolStripSeparatorFile2.Name = "ToolStripSeparatorFile2"
        Me.ToolStripSeparatorFile2.Size = New System.Drawing.Size(217, 6)
        '
        'ToolStripMenuItemPrintSettings
        '
        Me.ToolStripMenuItemPrintSettings.Name = "ToolStripMenuItemPrintSettings"
        Me.ToolStripMenuItemPrintSettings.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemPrintSettings.Text = "ページ設定(&U)..."
        '
        'ToolStripMenuItemPrint
        '
        Me.ToolStripMenuItemPrint.Name = "ToolStripMenuItemPrint"
        Me.ToolStripMenuItemPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemPrint.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemPrint.Text = "印刷(&P)..."
        '
        'ToolStripMenuItemPreview
        '
        Me.ToolStripMenuItemPreview.Image = My.Resources.Resources.btn_view
        Me.ToolStripMenuItemPreview.Name = "ToolStripMenuItemPreview"
        Me.ToolStripMenuItemPreview.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemPreview.Text = "印刷プレビュー(&V)"
        '
        'toolStripSeparatorFile3
        '
        Me.toolStripSeparatorFile3.Name = "toolStripSeparatorFile3"
        Me.toolStripSeparatorFile3.Size = New System.Drawing.Size(217, 6)
        '
        'ToolStripMenuItemExit
        '
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItemExit.Text = "終了(&X)"
        '
        'ToolStripMenuEdit
        '
        Me.ToolStripMenuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemUndo, Me.ToolStripMenuItemClear, Me.toolStripSeparatorEdit1, Me.ToolStripMenuItemLine, Me.ToolStripMenuItemSquare, Me.ToolStripMenuItemText, Me.ToolStripMenuItemSeiyaText, Me.ToolStripMenuItemChuji, Me.toolStripSeparatorEdit2, Me.ToolStripMenuItemSWtext, Me.ToolStripMenuItemEStext, Me.ToolStripSeparator4, Me.ToolStripMenuItemDraw, Me.ToolStripSeparator3, Me.ToolStripMenuItem})
        Me.ToolStripMenuEdit.Name = "ToolStripMenuEdit"
        Me.ToolStripMenuEdit.Size = New System.Drawing.Size(56, 20)
        Me.ToolStripMenuEdit.Text = "編集(&E)"
        '
        'ToolStripMenuItemUndo
        '
        Me.ToolStripMenuItemUndo.Image = My.Resources.Resources.btn_undo
        Me.ToolStripMenuItemUndo.Name = "ToolStripMenuItemUndo"
        Me.ToolStripMenuItemUndo.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemUndo.Text = "元に戻す(&U)"
        '
        'ToolStripMenuItemClear
        '
        Me.ToolStripMenuItemClear.Image = My.Resources.Resources.btn_clear
        Me.ToolStripMenuItemClear.Name = "ToolStripMenuItemClear"
        Me.ToolStripMenuItemClear.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemClear.Text = "書き込みをすべて消す(&A)"
        '
        'toolStripSeparatorEdit1
        '
        Me.toolStripSeparatorEdit1.Name = "toolStripSeparatorEdit1"
        Me.toolStripSeparatorEdit1.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripMenuItemLine
        '
        Me.ToolStripMenuItemLine.Image = My.Resources.Resources.btn_line
        Me.ToolStripMenuItemLine.Name = "ToolStripMenuItemLine"
        Me.ToolStripMenuItemLine.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemLine.Text = "直線(&L)"
        '
        'ToolStripMenuItemSquare
        '
        Me.ToolStripMenuItemSquare.Image = My.Resources.Resources.btn_square
        Me.ToolStripMenuItemSquare.Name = "ToolStripMenuItemSquare"
        Me.ToolStripMenuItemSquare.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemSquare.Text = "四角形(&R)"
        '
        'ToolStripMenuItemText
        '
        Me.ToolStripMenuItemText.Image = My.Resources.Resources.btn_text
        Me.ToolStripMenuItemText.Name = "ToolStripMenuItemText"
        Me.ToolStripMenuItemText.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemText.Text = "文字(&T)"
        '
        'ToolStripMenuItemSeiyaText
        '
        Me.ToolStripMenuItemSeiyaText.Image = My.Resources.Resources.btn_seiyatext
        Me.ToolStripMenuItemSeiyaText.Name = "ToolStripMenuItemSeiyaText"
        Me.ToolStripMenuItemSeiyaText.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemSeiyaText.Text = "星野の文字(&Y)"
        '
        'ToolStripMenuItemChuji
        '
        Me.ToolStripMenuItemChuji.Image = My.Resources.Resources.chuji
        Me.ToolStripMenuItemChuji.Name = "ToolStripMenuItemChuji"
        Me.ToolStripMenuItemChuji.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemChuji.Text = "chuji(&J)"
        '
        'toolStripSeparatorEdit2
        '
        Me.toolStripSeparatorEdit2.Name = "toolStripSeparatorEdit2"
        Me.toolStripSeparatorEdit2.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripMenuItemSWtext
        '
        Me.ToolStripMenuItemSWtext.Image = My.Resources.Resources.waku_w
        Me.ToolStripMenuItemSWtext.Name = "ToolStripMenuItemSWtext"
        Me.ToolStripMenuItemSWtext.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemSWtext.Text = "南～西の文字の編集(&W)..."
        '
        'ToolStripMenuItemEStext
        '
        Me.ToolStripMenuItemEStext.Image = My.Resources.Resources.waku_e
        Me.ToolStripMenuItemEStext.Name = "ToolStripMenuItemEStext"
        Me.ToolStripMenuItemEStext.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemEStext.Text = "東～南の文字の編集(&S)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripMenuItemDraw
        '
        Me.ToolStripMenuItemDraw.Image = My.Resources.Resources.btn_draw
        Me.ToolStripMenuItemDraw.Name = "ToolStripMenuItemDraw"
        Me.ToolStripMenuItemDraw.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItemDraw.Text = "再描画(&D)"
        '
        'ToolStripMenuItem
        '
        Me.ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemComet, Me.ToolStripMenuItemMountains})
        Me.ToolStripMenuItem.Name = "ToolStripMenuItem"
        Me.ToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItem.Text = "入力・編集ページ(&I)"
        '
        'ToolStripMenuItemComet
        '
        Me.ToolStripMenuItemComet.Name = "ToolStripMenuItemComet"
        Me.ToolStripMenuItemComet.Size = New System.Drawing.Size(250, 22)
        Me.ToolStripMenuItemComet.Text = "彗星の軌道要素の入力(&C)..."
        '
        'ToolStripMenuItemMountains
        '
        Me.ToolStripMenuItemMountains.Image = My.Resources.Resources.btn_setmountain
        Me.ToolStripMenuItemMountains.Name = "ToolStripMenuItemMountains"
        Me.ToolStripMenuItemMountains.Size = New System.Drawing.Size(250, 22)
        Me.ToolStripMenuItemMountains.Text = "地平線上の景色の編集(&M)..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripMenuHelp
        '
        Me.ToolStripMenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemHelp, Me.ToolStripMenuItemReadme, Me.ToolStripMenuItemHowto, Me.toolStripSeparatorHelp1, Me.ToolStripMenuItemAbout})
        Me.ToolStripMenuHelp.Name = "ToolStripMenuHelp"
        Me.ToolStripMenuHelp.Size = New System.Drawing.Size(65, 20)
        Me.ToolStripMenuHelp.Text = "ヘルプ(&H)"
        '
        'ToolStripMenuItemHelp
        '
        Me.ToolStripMenuItemHelp.Image = My.Resources.Resources.btn_ie_hm
        Me.ToolStripMenuItemHelp.Name = "ToolStripMenuItemHelp"
        Me.ToolStripMenuItemHelp.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItemHelp.Text = "ヘルプ(オンライン)(&H)"
        '
        'ToolStripMenuItemReadme
        '
        Me.ToolStripMenuItemReadme.Name = "ToolStripMenuItemReadme"
        Me.ToolStripMenuItemReadme.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItemReadme.Text = "Readme(ドキュメント)(&R)"
        '
        'ToolStripMenuItemHowto
        '
        Me.ToolStripMenuItemHowto.Image = My.Resources.Resources.chuji_a
        Me.ToolStripMenuItemHowto.Name = "ToolStripMenuItemHowto"
        Me.ToolStripMenuItemHowto.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItemHowto.Text = "使い方アニメ(&A)"
        '
        'toolStripSeparatorHelp1
        '
        Me.toolStripSeparatorHelp1.Name = "toolStripSeparatorHelp1"
        Me.toolStripSeparatorHelp1.Size = New System.Drawing.Size(197, 6)
        '
        'ToolStripMenuItemAbout
        '
        Me.ToolStripMenuItemAbout.Name = "ToolStripMenuItemAbout"
        Me.ToolStripMenuItemAbout.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItemAbout.Text = "バージョン情報(&V)..."
        '
        'UsrOdCombo1
        '
        Me.UsrOdCombo1.Location = New System.Drawing.Point(486, 26)
        Me.UsrOdCombo1.Margin = New System.Windows.Forms.Padding(0)
        Me.UsrOdCombo1.Name = "UsrOdCombo1"
        Me.UsrOdCombo1.Size = New System.Drawing.Size(50, 20)
        Me.UsrOdCombo1.TabIndex = 42
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1031, 704)
        Me.Controls.Add(Me.NumericUpDownLineWidthOnBar)
        Me.Controls.Add(Me.ComboBoxLineStyleOnBar)
        Me.Controls.Add(Me.NumericUpDownFontSizeOnBar)
        Me.Controls.Add(Me.ComboBoxFontNameOnBar)
        Me.Controls.Add(Me.UsrOdCombo1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControlOptions)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormMain"
        Me.Text = "とんがり星４"
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPageTongari.ResumeLayout(False)
        Me.PanelLocation.ResumeLayout(False)
        Me.PanelLocation.PerformLayout()
        CType(Me.TrackBarZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBoxTongariboshi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageChuji.ResumeLayout(False)
        Me.TabPageChuji.PerformLayout()
        CType(Me.PictureBoxGifAnime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPageHtb.ResumeLayout(False)
        Me.TabPageHtb.PerformLayout()
        Me.ToolStripTabText.ResumeLayout(False)
        Me.ToolStripTabText.PerformLayout()
        Me.TabPageDoc.ResumeLayout(False)
        Me.TabPageDoc.PerformLayout()
        Me.ToolStripTabDoc.ResumeLayout(False)
        Me.ToolStripTabDoc.PerformLayout()
        Me.TabPageWeb.ResumeLayout(False)
        Me.TabPageWeb.PerformLayout()
        Me.ToolStripTabWeb.ResumeLayout(False)
        Me.ToolStripTabWeb.PerformLayout()
        Me.TabPageMountains.ResumeLayout(False)
        Me.TabPageMountains.PerformLayout()
        Me.PanelMountains.ResumeLayout(False)
        Me.PanelMountains.PerformLayout()
        CType(Me.PictureBoxMountains, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripEditMountains.ResumeLayout(False)
        Me.ToolStripEditMountains.PerformLayout()
        Me.TabPageComet.ResumeLayout(False)
        Me.TabPageComet.PerformLayout()
        Me.PanelEditComet.ResumeLayout(False)
        Me.PanelEditComet.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStripEditComet.ResumeLayout(False)
        Me.ToolStripEditComet.PerformLayout()
        Me.TabControlOptions.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.NumericUpDownWidthMessier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthRyusegun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthComet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthWakuse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthMoon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthKose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMWay.ResumeLayout(False)
        Me.GroupBoxMWay.PerformLayout()
        CType(Me.NumericUpDownAmanogawaMitsudo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NumericUpDownKogai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTokyu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownNoriDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWakuWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSeiyaR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.NumericUpDownWidthKeshiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBoxShowSeiza.ResumeLayout(False)
        Me.GroupBoxShowSeiza.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.NumericUpDownWidthHoui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthKodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthKisetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWidthSeiza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.NumericUpDownSizeFont, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeGdayJST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeTokeiHokui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeHoui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumericUpDownSizeHRnum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeMessierName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeMessierNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeMeteorPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeMeteor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeGetsure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeWakuse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeComet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeKisetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeKose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSizeSeiza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.NumericUpDownFontSizeOnBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownLineWidthOnBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
