Partial Class FormMain
    Inherits System.Windows.Forms.Form

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart2()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
		Me.ToolStripButtonTabTextSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabTextSave.Image = CType(resources.GetObject("ToolStripButtonTabTextSave.Image"), System.Drawing.Image)
		Me.ToolStripButtonTabTextSave.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabTextSave.Name = "ToolStripButtonTabTextSave"
		Me.ToolStripButtonTabTextSave.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabTextSave.Text = "保存"
		'
		'ToolStripButtonTabTextSet
		'
		Me.ToolStripButtonTabTextSet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabTextSet.Image = My.Resources.Resources.btn_draw3
		Me.ToolStripButtonTabTextSet.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabTextSet.Name = "ToolStripButtonTabTextSet"
		Me.ToolStripButtonTabTextSet.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabTextSet.Text = "適用して再描画"
		'
		'toolStripSeparator
		'
		Me.toolStripSeparator.Name = "toolStripSeparator"
		Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
		'
		'TabPageDoc
		'
		Me.TabPageDoc.Controls.Add(Me.TextBoxReadme)
		Me.TabPageDoc.Controls.Add(Me.ToolStripTabDoc)
		Me.TabPageDoc.Location = New System.Drawing.Point(4, 20)
		Me.TabPageDoc.Name = "TabPageDoc"
		Me.TabPageDoc.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPageDoc.Size = New System.Drawing.Size(678, 605)
		Me.TabPageDoc.TabIndex = 4
		Me.TabPageDoc.Text = "ドキュメント"
		Me.TabPageDoc.UseVisualStyleBackColor = True
		'
		'TextBoxReadme
		'
		Me.TextBoxReadme.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.TextBoxReadme.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TextBoxReadme.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.TextBoxReadme.Location = New System.Drawing.Point(3, 28)
		Me.TextBoxReadme.Margin = New System.Windows.Forms.Padding(2, 3, 2, 2)
		Me.TextBoxReadme.Multiline = True
		Me.TextBoxReadme.Name = "TextBoxReadme"
		Me.TextBoxReadme.ReadOnly = True
		Me.TextBoxReadme.Size = New System.Drawing.Size(672, 574)
		Me.TextBoxReadme.TabIndex = 57
		Me.TextBoxReadme.Visible = False
		'
		'ToolStripTabDoc
		'
		Me.ToolStripTabDoc.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.ToolStripTabDoc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonTabReadmeClose})
		Me.ToolStripTabDoc.Location = New System.Drawing.Point(3, 3)
		Me.ToolStripTabDoc.Name = "ToolStripTabDoc"
		Me.ToolStripTabDoc.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.ToolStripTabDoc.Size = New System.Drawing.Size(672, 25)
		Me.ToolStripTabDoc.TabIndex = 58
		Me.ToolStripTabDoc.Text = "ToolStrip2"
		'
		'ToolStripButtonTabReadmeClose
		'
		Me.ToolStripButtonTabReadmeClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripButtonTabReadmeClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabReadmeClose.Image = My.Resources.Resources.btn_cl
		Me.ToolStripButtonTabReadmeClose.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabReadmeClose.Name = "ToolStripButtonTabReadmeClose"
		Me.ToolStripButtonTabReadmeClose.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabReadmeClose.Text = "閉じる"
		'
		'TabPageWeb
		'
		Me.TabPageWeb.BackColor = System.Drawing.Color.Transparent
		Me.TabPageWeb.Controls.Add(Me.WebBrowser1)
		Me.TabPageWeb.Controls.Add(Me.ToolStripTabWeb)
		Me.TabPageWeb.Location = New System.Drawing.Point(4, 20)
		Me.TabPageWeb.Name = "TabPageWeb"
		Me.TabPageWeb.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPageWeb.Size = New System.Drawing.Size(678, 605)
		Me.TabPageWeb.TabIndex = 2
		Me.TabPageWeb.Text = "オンラインページ"
		'
		'WebBrowser1
		'
		Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.WebBrowser1.Location = New System.Drawing.Point(3, 28)
		Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
		Me.WebBrowser1.Name = "WebBrowser1"
		Me.WebBrowser1.Size = New System.Drawing.Size(672, 574)
		Me.WebBrowser1.TabIndex = 56
		'
		'ToolStripTabWeb
		'
		Me.ToolStripTabWeb.AutoSize = False
		Me.ToolStripTabWeb.CanOverflow = False
		Me.ToolStripTabWeb.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.ToolStripTabWeb.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonTabWebBack, Me.ToolStripButtonTabWebFoward, Me.ToolStripButtonTabWebHome, Me.ToolStripButtonTabWebClose, Me.ToolStripSeparator6})
		Me.ToolStripTabWeb.Location = New System.Drawing.Point(3, 3)
		Me.ToolStripTabWeb.Name = "ToolStripTabWeb"
		Me.ToolStripTabWeb.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.ToolStripTabWeb.Size = New System.Drawing.Size(672, 25)
		Me.ToolStripTabWeb.TabIndex = 57
		Me.ToolStripTabWeb.Text = "ページタブを閉じる"
		'
		'ToolStripButtonTabWebBack
		'
		Me.ToolStripButtonTabWebBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabWebBack.Image = My.Resources.Resources.btn_ie_bk
		Me.ToolStripButtonTabWebBack.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabWebBack.Name = "ToolStripButtonTabWebBack"
		Me.ToolStripButtonTabWebBack.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabWebBack.Text = "戻る"
		'
		'ToolStripButtonTabWebFoward
		'
		Me.ToolStripButtonTabWebFoward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabWebFoward.Image = My.Resources.Resources.btn_ie_fw
		Me.ToolStripButtonTabWebFoward.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabWebFoward.Name = "ToolStripButtonTabWebFoward"
		Me.ToolStripButtonTabWebFoward.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabWebFoward.Text = "進む"
		'
		'ToolStripButtonTabWebHome
		'
		Me.ToolStripButtonTabWebHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabWebHome.Image = My.Resources.Resources.btn_ie_hm
		Me.ToolStripButtonTabWebHome.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabWebHome.Name = "ToolStripButtonTabWebHome"
		Me.ToolStripButtonTabWebHome.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabWebHome.Text = "ホーム"
		'
		'ToolStripButtonTabWebClose
		'
		Me.ToolStripButtonTabWebClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripButtonTabWebClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabWebClose.Image = My.Resources.Resources.btn_cl
		Me.ToolStripButtonTabWebClose.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabWebClose.Name = "ToolStripButtonTabWebClose"
		Me.ToolStripButtonTabWebClose.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabWebClose.Text = "閉じる"
		'
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
		'
		'TabPageMountains
		'
		Me.TabPageMountains.BackColor = System.Drawing.SystemColors.Control
		Me.TabPageMountains.Controls.Add(Me.PanelMountains)
		Me.TabPageMountains.Controls.Add(Me.ToolStripEditMountains)
		Me.TabPageMountains.Location = New System.Drawing.Point(4, 20)
		Me.TabPageMountains.Name = "TabPageMountains"
		Me.TabPageMountains.Size = New System.Drawing.Size(678, 605)
		Me.TabPageMountains.TabIndex = 5
		Me.TabPageMountains.Text = "景色編集"
		'
		'PanelMountains
		'
		Me.PanelMountains.AutoScroll = True
		Me.PanelMountains.Controls.Add(Me.LabelMountains)
		Me.PanelMountains.Controls.Add(Me.TextBoxTabMountainsComent)
		Me.PanelMountains.Controls.Add(Me.PictureBoxMountains)
		Me.PanelMountains.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PanelMountains.Location = New System.Drawing.Point(0, 25)
		Me.PanelMountains.Name = "PanelMountains"
		Me.PanelMountains.Size = New System.Drawing.Size(678, 580)
		Me.PanelMountains.TabIndex = 0
		'
		'LabelMountains
		'
		Me.LabelMountains.AutoSize = True
		Me.LabelMountains.Location = New System.Drawing.Point(16, 11)
		Me.LabelMountains.Name = "LabelMountains"
		Me.LabelMountains.Size = New System.Drawing.Size(106, 12)
		Me.LabelMountains.TabIndex = 2
		Me.LabelMountains.Text = "景色ファイルのコメント"
		'
		'TextBoxTabMountainsComent
		'
		Me.TextBoxTabMountainsComent.Location = New System.Drawing.Point(16, 30)
		Me.TextBoxTabMountainsComent.Name = "TextBoxTabMountainsComent"
		Me.TextBoxTabMountainsComent.Size = New System.Drawing.Size(599, 19)
		Me.TextBoxTabMountainsComent.TabIndex = 1
		'
		'PictureBoxMountains
		'
		Me.PictureBoxMountains.BackColor = System.Drawing.Color.MidnightBlue
		Me.PictureBoxMountains.Location = New System.Drawing.Point(3, 69)
		Me.PictureBoxMountains.Name = "PictureBoxMountains"
		Me.PictureBoxMountains.Size = New System.Drawing.Size(1474, 309)
		Me.PictureBoxMountains.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBoxMountains.TabIndex = 0
		Me.PictureBoxMountains.TabStop = False
		'
		'ToolStripEditMountains
		'
		Me.ToolStripEditMountains.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.ToolStripEditMountains.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonTabMountainsNew, Me.ToolStripButtonTabMountainsSet, Me.ToolStripButtonTabMountainsSave, Me.toolStripSeparator5, Me.ToolStripButtonTabMountainClose})
		Me.ToolStripEditMountains.Location = New System.Drawing.Point(0, 0)
		Me.ToolStripEditMountains.Name = "ToolStripEditMountains"
		Me.ToolStripEditMountains.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.ToolStripEditMountains.Size = New System.Drawing.Size(678, 25)
		Me.ToolStripEditMountains.TabIndex = 1
		Me.ToolStripEditMountains.Text = "地平線上の景色の編集"
		'
		'ToolStripButtonTabMountainsNew
		'
		Me.ToolStripButtonTabMountainsNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabMountainsNew.Image = CType(resources.GetObject("ToolStripButtonTabMountainsNew.Image"), System.Drawing.Image)
		Me.ToolStripButtonTabMountainsNew.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabMountainsNew.Name = "ToolStripButtonTabMountainsNew"
		Me.ToolStripButtonTabMountainsNew.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabMountainsNew.Text = "景色の新規作成"
		'
		'ToolStripButtonTabMountainsSet
		'
		Me.ToolStripButtonTabMountainsSet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabMountainsSet.Image = My.Resources.Resources.btn_setmountain
		Me.ToolStripButtonTabMountainsSet.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabMountainsSet.Name = "ToolStripButtonTabMountainsSet"
		Me.ToolStripButtonTabMountainsSet.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabMountainsSet.Text = "景色のセット"
		'
		'ToolStripButtonTabMountainsSave
		'
		Me.ToolStripButtonTabMountainsSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabMountainsSave.Image = CType(resources.GetObject("ToolStripButtonTabMountainsSave.Image"), System.Drawing.Image)
		Me.ToolStripButtonTabMountainsSave.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabMountainsSave.Name = "ToolStripButtonTabMountainsSave"
		Me.ToolStripButtonTabMountainsSave.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabMountainsSave.Text = "景色の保存"
		'
		'toolStripSeparator5
		'
		Me.toolStripSeparator5.Name = "toolStripSeparator5"
		Me.toolStripSeparator5.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButtonTabMountainClose
		'
		Me.ToolStripButtonTabMountainClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripButtonTabMountainClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabMountainClose.Image = My.Resources.Resources.btn_cl
		Me.ToolStripButtonTabMountainClose.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabMountainClose.Name = "ToolStripButtonTabMountainClose"
		Me.ToolStripButtonTabMountainClose.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabMountainClose.Text = "タブを閉じる"
		'
		'TabPageComet
		'
		Me.TabPageComet.Controls.Add(Me.PanelEditComet)
		Me.TabPageComet.Controls.Add(Me.ToolStripEditComet)
		Me.TabPageComet.Location = New System.Drawing.Point(4, 20)
		Me.TabPageComet.Name = "TabPageComet"
		Me.TabPageComet.Size = New System.Drawing.Size(678, 605)
		Me.TabPageComet.TabIndex = 6
		Me.TabPageComet.Text = "彗星軌道要素"
		Me.TabPageComet.UseVisualStyleBackColor = True
		'
		'PanelEditComet
		'
		Me.PanelEditComet.BackColor = System.Drawing.SystemColors.Control
		Me.PanelEditComet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PanelEditComet.Controls.Add(Me.TextBox4)
		Me.PanelEditComet.Controls.Add(Me.ButtonSetOrbital)
		Me.PanelEditComet.Controls.Add(Me.ButtonResetOrbital)
		Me.PanelEditComet.Controls.Add(Me.Label50)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometJDT)
		Me.PanelEditComet.Controls.Add(Me.Label49)
		Me.PanelEditComet.Controls.Add(Me.Label48)
		Me.PanelEditComet.Controls.Add(Me.Label47)
		Me.PanelEditComet.Controls.Add(Me.Label46)
		Me.PanelEditComet.Controls.Add(Me.Label45)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometE)
		Me.PanelEditComet.Controls.Add(Me.Label44)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometQ)
		Me.PanelEditComet.Controls.Add(Me.Label43)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometIncl)
		Me.PanelEditComet.Controls.Add(Me.Label42)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometNode)
		Me.PanelEditComet.Controls.Add(Me.Label41)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometPeri)
		Me.PanelEditComet.Controls.Add(Me.Label40)
		Me.PanelEditComet.Controls.Add(Me.Label39)
		Me.PanelEditComet.Controls.Add(Me.Label38)
		Me.PanelEditComet.Controls.Add(Me.Label37)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometTday)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometTmonth)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometTyear)
		Me.PanelEditComet.Controls.Add(Me.Label36)
		Me.PanelEditComet.Controls.Add(Me.TextBoxCometName)
		Me.PanelEditComet.Controls.Add(Me.Panel3)
		Me.PanelEditComet.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PanelEditComet.Location = New System.Drawing.Point(0, 25)
		Me.PanelEditComet.Name = "PanelEditComet"
		Me.PanelEditComet.Size = New System.Drawing.Size(678, 580)
		Me.PanelEditComet.TabIndex = 2
		'
		'TextBox4
		'
		Me.TextBox4.Location = New System.Drawing.Point(27, 447)
		Me.TextBox4.Multiline = True
		Me.TextBox4.Name = "TextBox4"
		Me.TextBox4.Size = New System.Drawing.Size(536, 99)
		Me.TextBox4.TabIndex = 28
		Me.TextBox4.Text = resources.GetString("TextBox4.Text")
		'
		'ButtonSetOrbital
		'
		Me.ButtonSetOrbital.Location = New System.Drawing.Point(303, 348)
		Me.ButtonSetOrbital.Name = "ButtonSetOrbital"
		Me.ButtonSetOrbital.Size = New System.Drawing.Size(114, 23)
		Me.ButtonSetOrbital.TabIndex = 12
		Me.ButtonSetOrbital.Text = "軌道要素をセット"
		Me.ButtonSetOrbital.UseVisualStyleBackColor = True
		'
		'ButtonResetOrbital
		'
		Me.ButtonResetOrbital.Location = New System.Drawing.Point(176, 348)
		Me.ButtonResetOrbital.Name = "ButtonResetOrbital"
		Me.ButtonResetOrbital.Size = New System.Drawing.Size(75, 23)
		Me.ButtonResetOrbital.TabIndex = 11
		Me.ButtonResetOrbital.Text = "リセット"
		Me.ButtonResetOrbital.UseVisualStyleBackColor = True
		'
		'Label50
		'
		Me.Label50.AutoSize = True
		Me.Label50.BackColor = System.Drawing.Color.White
		Me.Label50.Location = New System.Drawing.Point(47, 119)
		Me.Label50.Name = "Label50"
		Me.Label50.Size = New System.Drawing.Size(110, 12)
		Me.Label50.TabIndex = 23
		Me.Label50.Text = "→ユリウス通日（JDT）"
		'
		'TextBoxCometJDT
		'
		Me.TextBoxCometJDT.Location = New System.Drawing.Point(170, 116)
		Me.TextBoxCometJDT.Name = "TextBoxCometJDT"
		Me.TextBoxCometJDT.ReadOnly = True
		Me.TextBoxCometJDT.Size = New System.Drawing.Size(162, 19)
		Me.TextBoxCometJDT.TabIndex = 22
		'
		'Label49
		'
		Me.Label49.AutoSize = True
		Me.Label49.BackColor = System.Drawing.Color.White
		Me.Label49.Location = New System.Drawing.Point(335, 272)
		Me.Label49.Name = "Label49"
		Me.Label49.Size = New System.Drawing.Size(17, 12)
		Me.Label49.TabIndex = 21
		Me.Label49.Text = "度"
		'
		'Label48
		'
		Me.Label48.AutoSize = True
		Me.Label48.BackColor = System.Drawing.Color.White
		Me.Label48.Location = New System.Drawing.Point(335, 244)
		Me.Label48.Name = "Label48"
		Me.Label48.Size = New System.Drawing.Size(17, 12)
		Me.Label48.TabIndex = 20
		Me.Label48.Text = "度"
		'
		'Label47
		'
		Me.Label47.AutoSize = True
		Me.Label47.BackColor = System.Drawing.Color.White
		Me.Label47.Location = New System.Drawing.Point(335, 213)
		Me.Label47.Name = "Label47"
		Me.Label47.Size = New System.Drawing.Size(17, 12)
		Me.Label47.TabIndex = 19
		Me.Label47.Text = "度"
		'
		'Label46
		'
		Me.Label46.AutoSize = True
		Me.Label46.BackColor = System.Drawing.Color.White
		Me.Label46.Location = New System.Drawing.Point(335, 183)
		Me.Label46.Name = "Label46"
		Me.Label46.Size = New System.Drawing.Size(83, 12)
		Me.Label46.TabIndex = 18
		Me.Label46.Text = "ＡＵ（天文単位）"
		'
		'Label45
		'
		Me.Label45.AutoSize = True
		Me.Label45.BackColor = System.Drawing.Color.White
		Me.Label45.Location = New System.Drawing.Point(38, 148)
		Me.Label45.Name = "Label45"
		Me.Label45.Size = New System.Drawing.Size(66, 12)
		Me.Label45.TabIndex = 17
		Me.Label45.Text = "・離心率（ｅ）"
		'
		'TextBoxCometE
		'
		Me.TextBoxCometE.Location = New System.Drawing.Point(170, 145)
		Me.TextBoxCometE.Name = "TextBoxCometE"
		Me.TextBoxCometE.Size = New System.Drawing.Size(162, 19)
		Me.TextBoxCometE.TabIndex = 6
		'
		'Label44
		'
		Me.Label44.AutoSize = True
		Me.Label44.BackColor = System.Drawing.Color.White
		Me.Label44.Location = New System.Drawing.Point(38, 180)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(90, 12)
		Me.Label44.TabIndex = 15
		Me.Label44.Text = "・近日点距離（ｑ）"
		'
		'TextBoxCometQ
		'
		Me.TextBoxCometQ.Location = New System.Drawing.Point(170, 177)
		Me.TextBoxCometQ.Name = "TextBoxCometQ"
		Me.TextBoxCometQ.Size = New System.Drawing.Size(162, 19)
		Me.TextBoxCometQ.TabIndex = 7
		'
		'Label43
		'
		Me.Label43.AutoSize = True
		Me.Label43.BackColor = System.Drawing.Color.White
		Me.Label43.Location = New System.Drawing.Point(38, 271)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(112, 12)
		Me.Label43.TabIndex = 13
		Me.Label43.Text = "・軌道傾斜角（ｉ/Incl.）"
		'
		'TextBoxCometIncl
		'
		Me.TextBoxCometIncl.Location = New System.Drawing.Point(170, 268)
		Me.TextBoxCometIncl.Name = "TextBoxCometIncl"
		Me.TextBoxCometIncl.Size = New System.Drawing.Size(162, 19)
		Me.TextBoxCometIncl.TabIndex = 10
		'
		'Label42
		'
		Me.Label42.AutoSize = True
		Me.Label42.BackColor = System.Drawing.Color.White
		Me.Label42.Location = New System.Drawing.Point(38, 242)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(129, 12)
		Me.Label42.TabIndex = 11
		Me.Label42.Text = "・昇交点黄経（Ω/Node.）"
		'
		'TextBoxCometNode
		'
		Me.TextBoxCometNode.Location = New System.Drawing.Point(170, 239)
		Me.TextBoxCometNode.Name = "TextBoxCometNode"
		Me.TextBoxCometNode.Size = New System.Drawing.Size(162, 19)
		Me.TextBoxCometNode.TabIndex = 9
		'
		'Label41
		'
		Me.Label41.AutoSize = True
		Me.Label41.BackColor = System.Drawing.Color.White
		Me.Label41.Location = New System.Drawing.Point(38, 212)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(123, 12)
		Me.Label41.TabIndex = 9
		Me.Label41.Text = "・近日点引数（ω/Peri.）"
		'
		'TextBoxCometPeri
		'
		Me.TextBoxCometPeri.Location = New System.Drawing.Point(170, 209)
		Me.TextBoxCometPeri.Name = "TextBoxCometPeri"
		Me.TextBoxCometPeri.Size = New System.Drawing.Size(162, 19)
		Me.TextBoxCometPeri.TabIndex = 8
		'
		'Label40
		'
		Me.Label40.AutoSize = True
		Me.Label40.BackColor = System.Drawing.Color.White
		Me.Label40.Location = New System.Drawing.Point(435, 93)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(91, 12)
		Me.Label40.TabIndex = 7
		Me.Label40.Text = "日 　ＴＴ（地球時）"
		'
		'Label39
		'
		Me.Label39.AutoSize = True
		Me.Label39.BackColor = System.Drawing.Color.White
		Me.Label39.Location = New System.Drawing.Point(280, 93)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(17, 12)
		Me.Label39.TabIndex = 6
		Me.Label39.Text = "月"
		'
		'Label38
		'
		Me.Label38.AutoSize = True
		Me.Label38.BackColor = System.Drawing.Color.White
		Me.Label38.Location = New System.Drawing.Point(228, 93)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(17, 12)
		Me.Label38.TabIndex = 5
		Me.Label38.Text = "年"
		'
		'Label37
		'
		Me.Label37.AutoSize = True
		Me.Label37.BackColor = System.Drawing.Color.White
		Me.Label37.Location = New System.Drawing.Point(38, 93)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(114, 12)
		Me.Label37.TabIndex = 4
		Me.Label37.Text = "・近日点通過時刻（Ｔ）"
		'
		'TextBoxCometTday
		'
		Me.TextBoxCometTday.Location = New System.Drawing.Point(299, 90)
		Me.TextBoxCometTday.Name = "TextBoxCometTday"
		Me.TextBoxCometTday.Size = New System.Drawing.Size(135, 19)
		Me.TextBoxCometTday.TabIndex = 4
		'
		'TextBoxCometTmonth
		'
		Me.TextBoxCometTmonth.Location = New System.Drawing.Point(249, 90)
		Me.TextBoxCometTmonth.Name = "TextBoxCometTmonth"
		Me.TextBoxCometTmonth.Size = New System.Drawing.Size(29, 19)
		Me.TextBoxCometTmonth.TabIndex = 3
		'
		'TextBoxCometTyear
		'
		Me.TextBoxCometTyear.Location = New System.Drawing.Point(170, 90)
		Me.TextBoxCometTyear.Name = "TextBoxCometTyear"
		Me.TextBoxCometTyear.Size = New System.Drawing.Size(56, 19)
		Me.TextBoxCometTyear.TabIndex = 2
		'
		'Label36
		'
		Me.Label36.AutoSize = True
		Me.Label36.Location = New System.Drawing.Point(91, 36)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(41, 12)
		Me.Label36.TabIndex = 2
		Me.Label36.Text = "彗星名"
		'
		'TextBoxCometName
		'
		Me.TextBoxCometName.Location = New System.Drawing.Point(135, 33)
		Me.TextBoxCometName.Name = "TextBoxCometName"
		Me.TextBoxCometName.Size = New System.Drawing.Size(349, 19)
		Me.TextBoxCometName.TabIndex = 1
		'
		'Panel3
		'
		Me.Panel3.BackColor = System.Drawing.Color.White
		Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel3.Controls.Add(Me.Label58)
		Me.Panel3.Controls.Add(Me.Label57)
		Me.Panel3.Controls.Add(Me.TextBoxCometTailL)
		Me.Panel3.Location = New System.Drawing.Point(27, 74)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(536, 268)
		Me.Panel3.TabIndex = 27
		'
		'Label58
		'
		Me.Label58.AutoSize = True
		Me.Label58.BackColor = System.Drawing.Color.White
		Me.Label58.Location = New System.Drawing.Point(310, 238)
		Me.Label58.Name = "Label58"
		Me.Label58.Size = New System.Drawing.Size(83, 12)
		Me.Label58.TabIndex = 19
		Me.Label58.Text = "ＡＵ（天文単位）"
		'
		'Label57
		'
		Me.Label57.AutoSize = True
		Me.Label57.BackColor = System.Drawing.Color.White
		Me.Label57.Location = New System.Drawing.Point(10, 238)
		Me.Label57.Name = "Label57"
		Me.Label57.Size = New System.Drawing.Size(106, 12)
		Me.Label57.TabIndex = 15
		Me.Label57.Text = "・イオンテイル実長（L)"
		'
		'TextBoxCometTailL
		'
		Me.TextBoxCometTailL.Location = New System.Drawing.Point(142, 235)
		Me.TextBoxCometTailL.Name = "TextBoxCometTailL"
		Me.TextBoxCometTailL.Size = New System.Drawing.Size(162, 19)
		Me.TextBoxCometTailL.TabIndex = 14
		'
		'ToolStripEditComet
		'
		Me.ToolStripEditComet.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.ToolStripEditComet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonTabCometClose})
		Me.ToolStripEditComet.Location = New System.Drawing.Point(0, 0)
		Me.ToolStripEditComet.Name = "ToolStripEditComet"
		Me.ToolStripEditComet.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.ToolStripEditComet.Size = New System.Drawing.Size(678, 25)
		Me.ToolStripEditComet.TabIndex = 0
		Me.ToolStripEditComet.Text = "彗星の軌道要素の入力"
		'
		'ToolStripButtonTabCometClose
		'
		Me.ToolStripButtonTabCometClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripButtonTabCometClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabCometClose.Image = My.Resources.Resources.btn_cl
		Me.ToolStripButtonTabCometClose.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabCometClose.Name = "ToolStripButtonTabCometClose"
		Me.ToolStripButtonTabCometClose.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabCometClose.Text = "閉じる"
		'
		'ToolStripButtonTabHtbOpn
		'
		Me.ToolStripButtonTabHtbOpn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabHtbOpn.Image = CType(resources.GetObject("ToolStripButtonTabHtbOpn.Image"), System.Drawing.Image)
		Me.ToolStripButtonTabHtbOpn.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabHtbOpn.Name = "ToolStripButtonTabHtbOpn"
		Me.ToolStripButtonTabHtbOpn.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabHtbOpn.Text = "開く"
		'
		'ToolStripButtonTabHtbSav
		'
		Me.ToolStripButtonTabHtbSav.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabHtbSav.Image = CType(resources.GetObject("ToolStripButtonTabHtbSav.Image"), System.Drawing.Image)
		Me.ToolStripButtonTabHtbSav.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabHtbSav.Name = "ToolStripButtonTabHtbSav"
		Me.ToolStripButtonTabHtbSav.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabHtbSav.Text = "保存"
		'
		'ToolStripButtonTabHtbCls
		'
		Me.ToolStripButtonTabHtbCls.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripButtonTabHtbCls.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabHtbCls.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabHtbCls.Name = "ToolStripButtonTabHtbCls"
		Me.ToolStripButtonTabHtbCls.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabHtbCls.Text = "閉じる"
		'
		'ToolStripButtonTabDocCls
		'
		Me.ToolStripButtonTabDocCls.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripButtonTabDocCls.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabDocCls.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabDocCls.Name = "ToolStripButtonTabDocCls"
		Me.ToolStripButtonTabDocCls.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabDocCls.Text = "閉じる"
		'
		'ToolStripButtonTabWebBck
		'
		Me.ToolStripButtonTabWebBck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabWebBck.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabWebBck.Name = "ToolStripButtonTabWebBck"
		Me.ToolStripButtonTabWebBck.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabWebBck.Text = "戻る"
		'
		'ToolStripButtonTabWebFwd
		'
		Me.ToolStripButtonTabWebFwd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabWebFwd.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabWebFwd.Name = "ToolStripButtonTabWebFwd"
		Me.ToolStripButtonTabWebFwd.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabWebFwd.Text = "進む"
		'
		'ToolStripButtonTabWebHom
		'
		Me.ToolStripButtonTabWebHom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTabWebHom.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTabWebHom.Name = "ToolStripButtonTabWebHom"
		Me.ToolStripButtonTabWebHom.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTabWebHom.Text = "ホーム"
		'
		'ToolStripButtonTAｂWebCls
		'
		Me.ToolStripButtonTAｂWebCls.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.ToolStripButtonTAｂWebCls.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonTAｂWebCls.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonTAｂWebCls.Name = "ToolStripButtonTAｂWebCls"
		Me.ToolStripButtonTAｂWebCls.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonTAｂWebCls.Text = "閉じる"
		'
		'TabControlOptions
		'
		Me.TabControlOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.TabControlOptions.Controls.Add(Me.TabPage1)
		Me.TabControlOptions.Controls.Add(Me.TabPage6)
		Me.TabControlOptions.Controls.Add(Me.TabPage5)
		Me.TabControlOptions.Controls.Add(Me.TabPage3)
		Me.TabControlOptions.Controls.Add(Me.TabPage7)
		Me.TabControlOptions.Controls.Add(Me.TabPage2)
		Me.TabControlOptions.Controls.Add(Me.TabPage4)
		Me.TabControlOptions.Location = New System.Drawing.Point(4, 114)
		Me.TabControlOptions.Multiline = True
		Me.TabControlOptions.Name = "TabControlOptions"
		Me.TabControlOptions.SelectedIndex = 0
		Me.TabControlOptions.Size = New System.Drawing.Size(340, 566)
		Me.TabControlOptions.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.TabControlOptions.TabIndex = 37
		'
		'TabPage1
		'
		Me.TabPage1.BackColor = System.Drawing.Color.White
		Me.TabPage1.Controls.Add(Me.ButtonDraw)
		Me.TabPage1.Controls.Add(Me.GroupBox12)
		Me.TabPage1.Controls.Add(Me.GroupBoxMWay)
		Me.TabPage1.Controls.Add(Me.GroupBox5)
		Me.TabPage1.Controls.Add(Me.GroupBox4)
		Me.TabPage1.Controls.Add(Me.GroupBox3)
		Me.TabPage1.Controls.Add(Me.GroupBox2)
		Me.TabPage1.Location = New System.Drawing.Point(4, 40)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(332, 522)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "全般"
		'
		'ButtonDraw
		'
		Me.ButtonDraw.BackgroundImage = My.Resources.Resources.btn_draw3
		Me.ButtonDraw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.ButtonDraw.Location = New System.Drawing.Point(50, 478)
		Me.ButtonDraw.Name = "ButtonDraw"
		Me.ButtonDraw.Size = New System.Drawing.Size(228, 23)
		Me.ButtonDraw.TabIndex = 22
		Me.ButtonDraw.Text = "再描画（設定変更後にクリック）"
		Me.ButtonDraw.UseVisualStyleBackColor = True
		'
		'GroupBox12
		'
		Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthMessier)
		Me.GroupBox12.Controls.Add(Me.Label56)
		Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthRyusegun)
		Me.GroupBox12.Controls.Add(Me.Label51)
		Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthComet)
		Me.GroupBox12.Controls.Add(Me.Label29)
		Me.GroupBox12.Controls.Add(Me.CheckBoxMg)
		Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthWakuse)
		Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthMoon)
		Me.GroupBox12.Controls.Add(Me.NumericUpDownWidthKose)
		Me.GroupBox12.Controls.Add(Me.Label22)
		Me.GroupBox12.Controls.Add(Me.Label21)
		Me.GroupBox12.Controls.Add(Me.Label20)
		Me.GroupBox12.Location = New System.Drawing.Point(3, 396)
		Me.GroupBox12.Name = "GroupBox12"
		Me.GroupBox12.Size = New System.Drawing.Size(323, 78)
		Me.GroupBox12.TabIndex = 21
		Me.GroupBox12.TabStop = False
		Me.GroupBox12.Text = "天体の表示サイズ(直径mm)"
		'
		'NumericUpDownWidthMessier
		'
		Me.NumericUpDownWidthMessier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NumericUpDownWidthMessier.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.NumericUpDownWidthMessier.Location = New System.Drawing.Point(278, 36)
		Me.NumericUpDownWidthMessier.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		Me.NumericUpDownWidthMessier.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.NumericUpDownWidthMessier.Name = "NumericUpDownWidthMessier"
		Me.NumericUpDownWidthMessier.Size = New System.Drawing.Size(40, 20)
		Me.NumericUpDownWidthMessier.TabIndex = 13
		Me.NumericUpDownWidthMessier.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumericUpDownWidthMessier.Value = New Decimal(New Integer() {6, 0, 0, 0})
		'
		'Label56
		'
		Me.Label56.AutoSize = True
		Me.Label56.Location = New System.Drawing.Point(202, 39)
		Me.Label56.Name = "Label56"
		Me.Label56.Size = New System.Drawing.Size(61, 12)
		Me.Label56.TabIndex = 12
		Me.Label56.Text = "･メシエ天体"
		'
		'NumericUpDownWidthRyusegun
		'
		Me.NumericUpDownWidthRyusegun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NumericUpDownWidthRyusegun.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.NumericUpDownWidthRyusegun.Location = New System.Drawing.Point(149, 36)
		Me.NumericUpDownWidthRyusegun.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		Me.NumericUpDownWidthRyusegun.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
		Me.NumericUpDownWidthRyusegun.Name = "NumericUpDownWidthRyusegun"
		Me.NumericUpDownWidthRyusegun.Size = New System.Drawing.Size(40, 20)
		Me.NumericUpDownWidthRyusegun.TabIndex = 11
		Me.NumericUpDownWidthRyusegun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumericUpDownWidthRyusegun.Value = New Decimal(New Integer() {6, 0, 0, 0})
		'
		'Label51
		'
		Me.Label51.AutoSize = True
		Me.Label51.Location = New System.Drawing.Point(98, 39)
		Me.Label51.Name = "Label51"
		Me.Label51.Size = New System.Drawing.Size(46, 12)
		Me.Label51.TabIndex = 10
		Me.Label51.Text = "･流星群"
		'
		'NumericUpDownWidthComet
		'
		Me.NumericUpDownWidthComet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NumericUpDownWidthComet.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.NumericUpDownWidthComet.Location = New System.Drawing.Point(40, 36)
		Me.NumericUpDownWidthComet.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		Me.NumericUpDownWidthComet.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
		Me.NumericUpDownWidthComet.Name = "NumericUpDownWidthComet"
		Me.NumericUpDownWidthComet.Size = New System.Drawing.Size(40, 20)
		Me.NumericUpDownWidthComet.TabIndex = 9
		Me.NumericUpDownWidthComet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumericUpDownWidthComet.Value = New Decimal(New Integer() {6, 0, 0, 0})
		'
		'Label29
		'
		Me.Label29.AutoSize = True
		Me.Label29.Location = New System.Drawing.Point(2, 39)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(34, 12)
		Me.Label29.TabIndex = 8
		Me.Label29.Text = "･彗星"
		'
		'CheckBoxMg
		'
		Me.CheckBoxMg.AutoSize = True
		Me.CheckBoxMg.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxMg.Location = New System.Drawing.Point(7, 59)
		Me.CheckBoxMg.Name = "CheckBoxMg"
		Me.CheckBoxMg.Size = New System.Drawing.Size(250, 16)
		Me.CheckBoxMg.TabIndex = 6
		Me.CheckBoxMg.Text = "恒星・惑星を見かけ光度に比例した面積で描画"
		Me.CheckBoxMg.UseVisualStyleBackColor = True
		'
		'NumericUpDownWidthWakuse
		'
		Me.NumericUpDownWidthWakuse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NumericUpDownWidthWakuse.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.NumericUpDownWidthWakuse.Location = New System.Drawing.Point(278, 13)
		Me.NumericUpDownWidthWakuse.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		Me.NumericUpDownWidthWakuse.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
		Me.NumericUpDownWidthWakuse.Name = "NumericUpDownWidthWakuse"
		Me.NumericUpDownWidthWakuse.Size = New System.Drawing.Size(40, 20)
		Me.NumericUpDownWidthWakuse.TabIndex = 5
		Me.NumericUpDownWidthWakuse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumericUpDownWidthWakuse.Value = New Decimal(New Integer() {6, 0, 0, 0})
		'
		'NumericUpDownWidthMoon
		'
		Me.NumericUpDownWidthMoon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NumericUpDownWidthMoon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.NumericUpDownWidthMoon.Location = New System.Drawing.Point(149, 13)
		Me.NumericUpDownWidthMoon.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		Me.NumericUpDownWidthMoon.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
		Me.NumericUpDownWidthMoon.Name = "NumericUpDownWidthMoon"
		Me.NumericUpDownWidthMoon.Size = New System.Drawing.Size(40, 20)
		Me.NumericUpDownWidthMoon.TabIndex = 4
		Me.NumericUpDownWidthMoon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumericUpDownWidthMoon.Value = New Decimal(New Integer() {10, 0, 0, 0})
		'
		'NumericUpDownWidthKose
		'
		Me.NumericUpDownWidthKose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NumericUpDownWidthKose.DecimalPlaces = 1
		Me.NumericUpDownWidthKose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.NumericUpDownWidthKose.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.NumericUpDownWidthKose.Location = New System.Drawing.Point(40, 14)
		Me.NumericUpDownWidthKose.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.NumericUpDownWidthKose.Minimum = New Decimal(New Integer() {2, 0, 0, 65536})
		Me.NumericUpDownWidthKose.Name = "NumericUpDownWidthKose"
		Me.NumericUpDownWidthKose.Size = New System.Drawing.Size(40, 20)
		Me.NumericUpDownWidthKose.TabIndex = 3
		Me.NumericUpDownWidthKose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumericUpDownWidthKose.Value = New Decimal(New Integer() {3, 0, 0, 0})
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.Location = New System.Drawing.Point(202, 17)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(77, 12)
		Me.Label22.TabIndex = 2
		Me.Label22.Text = "・惑星・準惑星"
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Location = New System.Drawing.Point(98, 17)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(53, 12)
		Me.Label21.TabIndex = 1
		Me.Label21.Text = "・太陽・月"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.Location = New System.Drawing.Point(2, 16)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(40, 12)
		Me.Label20.TabIndex = 0
		Me.Label20.Text = "･0等星"
		'
		'GroupBoxMWay
		'
		Me.GroupBoxMWay.BackColor = System.Drawing.Color.Transparent
		Me.GroupBoxMWay.Controls.Add(Me.ProgressBarReadMWay)
		Me.GroupBoxMWay.Controls.Add(Me.RadioButtonMWay2)
		Me.GroupBoxMWay.Controls.Add(Me.RadioButtonMWay1)
		Me.GroupBoxMWay.Controls.Add(Me.NumericUpDownAmanogawaMitsudo)
		Me.GroupBoxMWay.Controls.Add(Me.LabelMWayMitsudo)
		Me.GroupBoxMWay.Controls.Add(Me.CheckBoxAmanogawa)
		Me.GroupBoxMWay.Location = New System.Drawing.Point(3, 201)
		Me.GroupBoxMWay.Name = "GroupBoxMWay"
		Me.GroupBoxMWay.Size = New System.Drawing.Size(323, 37)
		Me.GroupBoxMWay.TabIndex = 10
		Me.GroupBoxMWay.TabStop = False
		Me.GroupBoxMWay.Text = "天の川の表示"
		'
		'ProgressBarReadMWay
		'
		Me.ProgressBarReadMWay.Location = New System.Drawing.Point(61, 14)
		Me.ProgressBarReadMWay.Name = "ProgressBarReadMWay"
		Me.ProgressBarReadMWay.Size = New System.Drawing.Size(217, 14)
		Me.ProgressBarReadMWay.Step = 1
		Me.ProgressBarReadMWay.TabIndex = 11
		Me.ProgressBarReadMWay.Visible = False
		'
		'RadioButtonMWay2
		'
		Me.RadioButtonMWay2.AutoSize = True
		Me.RadioButtonMWay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.RadioButtonMWay2.Location = New System.Drawing.Point(132, 13)
		Me.RadioButtonMWay2.Name = "RadioButtonMWay2"
		Me.RadioButtonMWay2.Size = New System.Drawing.Size(70, 16)
		Me.RadioButtonMWay2.TabIndex = 70
		Me.RadioButtonMWay2.Text = "濃淡表示"
		Me.RadioButtonMWay2.UseVisualStyleBackColor = True
		'
		'RadioButtonMWay1
		'
		Me.RadioButtonMWay1.AutoSize = True
		Me.RadioButtonMWay1.Checked = True
		Me.RadioButtonMWay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.RadioButtonMWay1.Location = New System.Drawing.Point(62, 13)
		Me.RadioButtonMWay1.Name = "RadioButtonMWay1"
		Me.RadioButtonMWay1.Size = New System.Drawing.Size(70, 16)
		Me.RadioButtonMWay1.TabIndex = 69
		Me.RadioButtonMWay1.TabStop = True
		Me.RadioButtonMWay1.Text = "点描表示"
		Me.RadioButtonMWay1.UseVisualStyleBackColor = True
		'
		'NumericUpDownAmanogawaMitsudo
		'
		Me.NumericUpDownAmanogawaMitsudo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.NumericUpDownAmanogawaMitsudo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.NumericUpDownAmanogawaMitsudo.Location = New System.Drawing.Point(280, 12)
		Me.NumericUpDownAmanogawaMitsudo.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.NumericUpDownAmanogawaMitsudo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.NumericUpDownAmanogawaMitsudo.Name = "NumericUpDownAmanogawaMitsudo"
		Me.NumericUpDownAmanogawaMitsudo.Size = New System.Drawing.Size(38, 20)
		Me.NumericUpDownAmanogawaMitsudo.TabIndex = 60
		Me.NumericUpDownAmanogawaMitsudo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.NumericUpDownAmanogawaMitsudo.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'LabelMWayMitsudo
		'
		Me.LabelMWayMitsudo.AutoSize = True
		Me.LabelMWayMitsudo.Location = New System.Drawing.Point(203, 15)
		Me.LabelMWayMitsudo.Name = "LabelMWayMitsudo"
		Me.LabelMWayMitsudo.Size = New System.Drawing.Size(79, 12)
		Me.LabelMWayMitsudo.TabIndex = 59
		Me.LabelMWayMitsudo.Text = "点密度[1～10]"
		'
		'CheckBoxAmanogawa
		'
		Me.CheckBoxAmanogawa.AutoSize = True
		Me.CheckBoxAmanogawa.Checked = True
		Me.CheckBoxAmanogawa.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxAmanogawa.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxAmanogawa.Location = New System.Drawing.Point(7, 13)
		Me.CheckBoxAmanogawa.Name = "CheckBoxAmanogawa"
		Me.CheckBoxAmanogawa.Size = New System.Drawing.Size(56, 16)
		Me.CheckBoxAmanogawa.TabIndex = 11
		Me.CheckBoxAmanogawa.Text = "天の川"
		'
		'GroupBox5
		'
		Me.GroupBox5.Controls.Add(Me.CheckBoxSunShineShow)
		Me.GroupBox5.Controls.Add(Me.CheckBoxGetsure)
		Me.GroupBox5.Controls.Add(Me.CheckBoxSunFill)
		Me.GroupBox5.Controls.Add(Me.CheckBoxSun)
		Me.GroupBox5.Controls.Add(Me.CheckBoxMoonKage)
		Me.GroupBox5.Controls.Add(Me.CheckBoxMoonFillKage)
		Me.GroupBox5.Controls.Add(Me.CheckBoxMoonFill)
		Me.GroupBox5.Controls.Add(Me.CheckBoxMoon)
		Me.GroupBox5.Location = New System.Drawing.Point(3, 242)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(323, 50)
		Me.GroupBox5.TabIndex = 4
		Me.GroupBox5.TabStop = False
		Me.GroupBox5.Text = "太陽・月の表示"
		'
		'CheckBoxSunShineShow
		'
		Me.CheckBoxSunShineShow.AutoSize = True
		Me.CheckBoxSunShineShow.Checked = True
		Me.CheckBoxSunShineShow.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxSunShineShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxSunShineShow.Location = New System.Drawing.Point(144, 13)
		Me.CheckBoxSunShineShow.Name = "CheckBoxSunShineShow"
		Me.CheckBoxSunShineShow.Size = New System.Drawing.Size(43, 16)
		Me.CheckBoxSunShineShow.TabIndex = 64
		Me.CheckBoxSunShineShow.Text = "輝き"
		Me.CheckBoxSunShineShow.UseVisualStyleBackColor = True
		'
		'CheckBoxGetsure
		'
		Me.CheckBoxGetsure.AutoSize = True
		Me.CheckBoxGetsure.Checked = True
		Me.CheckBoxGetsure.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxGetsure.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxGetsure.Location = New System.Drawing.Point(274, 30)
		Me.CheckBoxGetsure.Name = "CheckBoxGetsure"
		Me.CheckBoxGetsure.Size = New System.Drawing.Size(46, 16)
		Me.CheckBoxGetsure.TabIndex = 63
		Me.CheckBoxGetsure.Text = "月齢"
		Me.CheckBoxGetsure.UseVisualStyleBackColor = True
		'
		'CheckBoxSunFill
		'
		Me.CheckBoxSunFill.AutoSize = True
		Me.CheckBoxSunFill.Checked = True
		Me.CheckBoxSunFill.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxSunFill.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxSunFill.Location = New System.Drawing.Point(62, 13)
		Me.CheckBoxSunFill.Name = "CheckBoxSunFill"
		Me.CheckBoxSunFill.Size = New System.Drawing.Size(76, 16)
		Me.CheckBoxSunFill.TabIndex = 62
		Me.CheckBoxSunFill.Text = "太陽を塗る"
		Me.CheckBoxSunFill.UseVisualStyleBackColor = True
		'
		'CheckBoxSun
		'
		Me.CheckBoxSun.AutoSize = True
		Me.CheckBoxSun.Checked = True
		Me.CheckBoxSun.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxSun.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxSun.Location = New System.Drawing.Point(7, 13)
		Me.CheckBoxSun.Name = "CheckBoxSun"
		Me.CheckBoxSun.Size = New System.Drawing.Size(46, 16)
		Me.CheckBoxSun.TabIndex = 61
		Me.CheckBoxSun.Text = "太陽"
		Me.CheckBoxSun.UseVisualStyleBackColor = True
		'
		'CheckBoxMoonKage
		'
		Me.CheckBoxMoonKage.AutoSize = True
		Me.CheckBoxMoonKage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxMoonKage.Location = New System.Drawing.Point(118, 30)
		Me.CheckBoxMoonKage.Name = "CheckBoxMoonKage"
		Me.CheckBoxMoonKage.Size = New System.Drawing.Size(80, 16)
		Me.CheckBoxMoonKage.TabIndex = 60
		Me.CheckBoxMoonKage.Text = "影部の輪郭"
		Me.CheckBoxMoonKage.UseVisualStyleBackColor = True
		'
		'CheckBoxMoonFillKage
		'
		Me.CheckBoxMoonFillKage.AutoSize = True
		Me.CheckBoxMoonFillKage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxMoonFillKage.Location = New System.Drawing.Point(198, 30)
		Me.CheckBoxMoonFillKage.Name = "CheckBoxMoonFillKage"
		Me.CheckBoxMoonFillKage.Size = New System.Drawing.Size(76, 16)
		Me.CheckBoxMoonFillKage.TabIndex = 59
		Me.CheckBoxMoonFillKage.Text = "影部を塗る"
		Me.CheckBoxMoonFillKage.UseVisualStyleBackColor = True
		'
		'CheckBoxMoonFill
		'
		Me.CheckBoxMoonFill.AutoSize = True
		Me.CheckBoxMoonFill.Checked = True
		Me.CheckBoxMoonFill.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxMoonFill.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxMoonFill.Location = New System.Drawing.Point(44, 30)
		Me.CheckBoxMoonFill.Name = "CheckBoxMoonFill"
		Me.CheckBoxMoonFill.Size = New System.Drawing.Size(64, 16)
		Me.CheckBoxMoonFill.TabIndex = 3
		Me.CheckBoxMoonFill.Text = "月を塗る"
		'
		'CheckBoxMoon
		'
		Me.CheckBoxMoon.AutoSize = True
		Me.CheckBoxMoon.Checked = True
		Me.CheckBoxMoon.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxMoon.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxMoon.Location = New System.Drawing.Point(7, 30)
		Me.CheckBoxMoon.Name = "CheckBoxMoon"
		Me.CheckBoxMoon.Size = New System.Drawing.Size(34, 16)
		Me.CheckBoxMoon.TabIndex = 0
		Me.CheckBoxMoon.Text = "月"
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.CheckBoxCometFill)
		Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseRealColor)
		Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseMarkShow)
		Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseRealShow)
		Me.GroupBox4.Controls.Add(Me.CheckBoxWakuseFill)
		Me.GroupBox4.Controls.Add(Me.CheckBoxUranus)
		Me.GroupBox4.Controls.Add(Me.CheckBoxSaturn)
		Me.GroupBox4.Controls.Add(Me.CheckBoxJupiter)
		Me.GroupBox4.Controls.Add(Me.CheckBoxMars)
		Me.GroupBox4.Controls.Add(Me.CheckBoxVenus)
		Me.GroupBox4.Controls.Add(Me.CheckBoxCeres)
		Me.GroupBox4.Controls.Add(Me.CheckBoxPluto)
		Me.GroupBox4.Controls.Add(Me.CheckBoxNeptune)
		Me.GroupBox4.Controls.Add(Me.CheckBoxMercury)
		Me.GroupBox4.Controls.Add(Me.LabelCometName)
		Me.GroupBox4.Controls.Add(Me.CheckBoxSuisemei)
		Me.GroupBox4.Controls.Add(Me.CheckBoxWakusemei)
		Me.GroupBox4.Controls.Add(Me.CheckBoxComet)
		Me.GroupBox4.Location = New System.Drawing.Point(3, 296)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(323, 96)
		Me.GroupBox4.TabIndex = 3
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "惑星・準惑星・彗星の表示"
		'
		'CheckBoxCometFill
		'
		Me.CheckBoxCometFill.AutoSize = True
		Me.CheckBoxCometFill.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxCometFill.Location = New System.Drawing.Point(7, 76)
		Me.CheckBoxCometFill.Name = "CheckBoxCometFill"
		Me.CheckBoxCometFill.Size = New System.Drawing.Size(110, 16)
		Me.CheckBoxCometFill.TabIndex = 74
		Me.CheckBoxCometFill.Text = "彗星の頭部を塗る"
		Me.CheckBoxCometFill.UseVisualStyleBackColor = True
		'
		'CheckBoxWakuseRealColor
		'
		Me.CheckBoxWakuseRealColor.AutoSize = True
		Me.CheckBoxWakuseRealColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxWakuseRealColor.Location = New System.Drawing.Point(168, 44)
		Me.CheckBoxWakuseRealColor.Name = "CheckBoxWakuseRealColor"
		Me.CheckBoxWakuseRealColor.Size = New System.Drawing.Size(58, 16)
		Me.CheckBoxWakuseRealColor.TabIndex = 73
		Me.CheckBoxWakuseRealColor.Text = "実際色"
		Me.CheckBoxWakuseRealColor.UseVisualStyleBackColor = True
		'
		'CheckBoxWakuseMarkShow
		'
		Me.CheckBoxWakuseMarkShow.AutoSize = True
		Me.CheckBoxWakuseMarkShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxWakuseMarkShow.Location = New System.Drawing.Point(7, 44)
		Me.CheckBoxWakuseMarkShow.Name = "CheckBoxWakuseMarkShow"
		Me.CheckBoxWakuseMarkShow.Size = New System.Drawing.Size(83, 16)
		Me.CheckBoxWakuseMarkShow.TabIndex = 72
		Me.CheckBoxWakuseMarkShow.Text = "イメージ表示"
		Me.CheckBoxWakuseMarkShow.UseVisualStyleBackColor = True
		'
		'CheckBoxWakuseRealShow
		'
		Me.CheckBoxWakuseRealShow.AutoSize = True
		Me.CheckBoxWakuseRealShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxWakuseRealShow.Location = New System.Drawing.Point(228, 44)
		Me.CheckBoxWakuseRealShow.Name = "CheckBoxWakuseRealShow"
		Me.CheckBoxWakuseRealShow.Size = New System.Drawing.Size(43, 16)
		Me.CheckBoxWakuseRealShow.TabIndex = 71
		Me.CheckBoxWakuseRealShow.Text = "輝き"
		Me.CheckBoxWakuseRealShow.UseVisualStyleBackColor = True
		'
		'CheckBoxWakuseFill
		'
		Me.CheckBoxWakuseFill.AutoSize = True
		Me.CheckBoxWakuseFill.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxWakuseFill.Location = New System.Drawing.Point(90, 44)
		Me.CheckBoxWakuseFill.Name = "CheckBoxWakuseFill"
		Me.CheckBoxWakuseFill.Size = New System.Drawing.Size(76, 16)
		Me.CheckBoxWakuseFill.TabIndex = 70
		Me.CheckBoxWakuseFill.Text = "惑星を塗る"
		Me.CheckBoxWakuseFill.UseVisualStyleBackColor = True
		'
		'CheckBoxUranus
		'
		Me.CheckBoxUranus.AutoSize = True
		Me.CheckBoxUranus.Enabled = False
		Me.CheckBoxUranus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxUranus.Location = New System.Drawing.Point(262, 13)
		Me.CheckBoxUranus.Name = "CheckBoxUranus"
		Me.CheckBoxUranus.Size = New System.Drawing.Size(58, 16)
		Me.CheckBoxUranus.TabIndex = 66
		Me.CheckBoxUranus.Text = "天王星"
		Me.CheckBoxUranus.UseVisualStyleBackColor = True
		'
		'CheckBoxSaturn
		'
		Me.CheckBoxSaturn.AutoSize = True
		Me.CheckBoxSaturn.Checked = True
		Me.CheckBoxSaturn.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxSaturn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxSaturn.Location = New System.Drawing.Point(214, 13)
		Me.CheckBoxSaturn.Name = "CheckBoxSaturn"
		Me.CheckBoxSaturn.Size = New System.Drawing.Size(46, 16)
		Me.CheckBoxSaturn.TabIndex = 3
		Me.CheckBoxSaturn.Text = "土星"
		'
		'CheckBoxJupiter
		'
		Me.CheckBoxJupiter.AutoSize = True
		Me.CheckBoxJupiter.Checked = True
		Me.CheckBoxJupiter.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxJupiter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxJupiter.Location = New System.Drawing.Point(164, 13)
		Me.CheckBoxJupiter.Name = "CheckBoxJupiter"
		Me.CheckBoxJupiter.Size = New System.Drawing.Size(46, 16)
		Me.CheckBoxJupiter.TabIndex = 2
		Me.CheckBoxJupiter.Text = "木星"
		'
		'CheckBoxMars
		'
		Me.CheckBoxMars.AutoSize = True
		Me.CheckBoxMars.Checked = True
		Me.CheckBoxMars.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxMars.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxMars.Location = New System.Drawing.Point(111, 13)
		Me.CheckBoxMars.Name = "CheckBoxMars"
		Me.CheckBoxMars.Size = New System.Drawing.Size(46, 16)
		Me.CheckBoxMars.TabIndex = 1
		Me.CheckBoxMars.Text = "火星"
		'
		'CheckBoxVenus
		'
		Me.CheckBoxVenus.AutoSize = True
		Me.CheckBoxVenus.Checked = True
		Me.CheckBoxVenus.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBoxVenus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.CheckBoxVenus.Location = New System.Drawing.Point(59, 13)
		Me.CheckBoxVenus.Name = "CheckBoxVenus"
		Me.CheckBoxVenus.Size = New System.Drawing.Size(46, 16)
		Me.CheckBoxVenus.TabIndex = 10
		Me.CheckBoxVenus.Text = "金星"
		'
		'CheckBoxCeres
		'
		Me.CheckBoxCeres.AutoSize = True
		Me.CheckBoxCeres.Enabled = False
		Me.CheckBoxCeres.FlatStyle = System.Windows.Forms.FlatStyle.Popup
	End Sub

End Class
