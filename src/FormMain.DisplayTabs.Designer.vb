Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.CheckBoxCeres.Location = New System.Drawing.Point(127, 29)
        Me.CheckBoxCeres.Name = "CheckBoxCeres"
        Me.CheckBoxCeres.Size = New System.Drawing.Size(49, 16)
        Me.CheckBoxCeres.TabIndex = 69
        Me.CheckBoxCeres.Text = "ケレス"
        Me.CheckBoxCeres.UseVisualStyleBackColor = True
        '
        'CheckBoxPluto
        '
        Me.CheckBoxPluto.AutoSize = True
        Me.CheckBoxPluto.Enabled = False
        Me.CheckBoxPluto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxPluto.Location = New System.Drawing.Point(68, 29)
        Me.CheckBoxPluto.Name = "CheckBoxPluto"
        Me.CheckBoxPluto.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxPluto.TabIndex = 68
        Me.CheckBoxPluto.Text = "冥王星"
        Me.CheckBoxPluto.UseVisualStyleBackColor = True
        '
        'CheckBoxNeptune
        '
        Me.CheckBoxNeptune.AutoSize = True
        Me.CheckBoxNeptune.Enabled = False
        Me.CheckBoxNeptune.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxNeptune.Location = New System.Drawing.Point(7, 29)
        Me.CheckBoxNeptune.Name = "CheckBoxNeptune"
        Me.CheckBoxNeptune.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxNeptune.TabIndex = 67
        Me.CheckBoxNeptune.Text = "海王星"
        Me.CheckBoxNeptune.UseVisualStyleBackColor = True
        '
        'CheckBoxMercury
        '
        Me.CheckBoxMercury.AutoSize = True
        Me.CheckBoxMercury.Checked = True
        Me.CheckBoxMercury.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxMercury.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxMercury.Location = New System.Drawing.Point(7, 13)
        Me.CheckBoxMercury.Name = "CheckBoxMercury"
        Me.CheckBoxMercury.Size = New System.Drawing.Size(46, 16)
        Me.CheckBoxMercury.TabIndex = 65
        Me.CheckBoxMercury.Text = "水星"
        Me.CheckBoxMercury.UseVisualStyleBackColor = True
        '
        'LabelCometName
        '
        Me.LabelCometName.BackColor = System.Drawing.Color.White
        Me.LabelCometName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCometName.Location = New System.Drawing.Point(51, 60)
        Me.LabelCometName.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelCometName.Name = "LabelCometName"
        Me.LabelCometName.Size = New System.Drawing.Size(265, 16)
        Me.LabelCometName.TabIndex = 64
        Me.LabelCometName.Text = "(未登録)"
        '
        'CheckBoxSuisemei
        '
        Me.CheckBoxSuisemei.AutoSize = True
        Me.CheckBoxSuisemei.Checked = True
        Me.CheckBoxSuisemei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSuisemei.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxSuisemei.Location = New System.Drawing.Point(262, 76)
        Me.CheckBoxSuisemei.Name = "CheckBoxSuisemei"
        Me.CheckBoxSuisemei.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxSuisemei.TabIndex = 63
        Me.CheckBoxSuisemei.Text = "彗星名"
        Me.CheckBoxSuisemei.UseVisualStyleBackColor = True
        '
        'CheckBoxWakusemei
        '
        Me.CheckBoxWakusemei.AutoSize = True
        Me.CheckBoxWakusemei.Checked = True
        Me.CheckBoxWakusemei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWakusemei.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxWakusemei.Location = New System.Drawing.Point(262, 29)
        Me.CheckBoxWakusemei.Name = "CheckBoxWakusemei"
        Me.CheckBoxWakusemei.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxWakusemei.TabIndex = 62
        Me.CheckBoxWakusemei.Text = "惑星名"
        Me.CheckBoxWakusemei.UseVisualStyleBackColor = True
        '
        'CheckBoxComet
        '
        Me.CheckBoxComet.AutoSize = True
        Me.CheckBoxComet.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxComet.Checked = True
        Me.CheckBoxComet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxComet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxComet.Location = New System.Drawing.Point(7, 60)
        Me.CheckBoxComet.Name = "CheckBoxComet"
        Me.CheckBoxComet.Size = New System.Drawing.Size(46, 16)
        Me.CheckBoxComet.TabIndex = 61
        Me.CheckBoxComet.Text = "彗星"
        Me.CheckBoxComet.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBoxKoseShineShow)
        Me.GroupBox3.Controls.Add(Me.CheckBoxColorByBV)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownKogai)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKogai)
        Me.GroupBox3.Controls.Add(Me.CheckBoxChuko)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.ProgressBarReadCatalog)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKose)
        Me.GroupBox3.Controls.Add(Me.RadioButtonHIP)
        Me.GroupBox3.Controls.Add(Me.RadioButtonYALE)
        Me.GroupBox3.Controls.Add(Me.CheckBoxSpectrum)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKosemei)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKisetsumei)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownTokyu)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKoseFill)
        Me.GroupBox3.Controls.Add(Me.CheckBoxKisetsu)
        Me.GroupBox3.Controls.Add(Me.CheckBoxSeizamei)
        Me.GroupBox3.Controls.Add(Me.CheckBoxSeizaSen)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 62)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 135)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "恒星・星座の表示"
        '
        'CheckBoxKoseShineShow
        '
        Me.CheckBoxKoseShineShow.AutoSize = True
        Me.CheckBoxKoseShineShow.Checked = True
        Me.CheckBoxKoseShineShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKoseShineShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKoseShineShow.Location = New System.Drawing.Point(132, 32)
        Me.CheckBoxKoseShineShow.Name = "CheckBoxKoseShineShow"
        Me.CheckBoxKoseShineShow.Size = New System.Drawing.Size(43, 16)
        Me.CheckBoxKoseShineShow.TabIndex = 69
        Me.CheckBoxKoseShineShow.Text = "輝き"
        '
        'CheckBoxColorByBV
        '
        Me.CheckBoxColorByBV.AutoSize = True
        Me.CheckBoxColorByBV.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxColorByBV.Location = New System.Drawing.Point(7, 66)
        Me.CheckBoxColorByBV.Name = "CheckBoxColorByBV"
        Me.CheckBoxColorByBV.Size = New System.Drawing.Size(279, 16)
        Me.CheckBoxColorByBV.TabIndex = 68
        Me.CheckBoxColorByBV.Text = "実際色で塗る(B-V色指数から推定/ヒッパルコス星表)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CheckBoxColorByBV.UseVisualStyleBackColor = True
        '
        'NumericUpDownKogai
        '
        Me.NumericUpDownKogai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDownKogai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownKogai.Location = New System.Drawing.Point(280, 82)
        Me.NumericUpDownKogai.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDownKogai.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownKogai.Name = "NumericUpDownKogai"
        Me.NumericUpDownKogai.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDownKogai.TabIndex = 67
        Me.NumericUpDownKogai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownKogai.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CheckBoxKogai
        '
        Me.CheckBoxKogai.AutoSize = True
        Me.CheckBoxKogai.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKogai.Location = New System.Drawing.Point(144, 82)
        Me.CheckBoxKogai.Name = "CheckBoxKogai"
        Me.CheckBoxKogai.Size = New System.Drawing.Size(140, 16)
        Me.CheckBoxKogai.TabIndex = 66
        Me.CheckBoxKogai.Text = "街明かり(光害度)[1～3]"
        Me.CheckBoxKogai.UseVisualStyleBackColor = True
        '
        'CheckBoxChuko
        '
        Me.CheckBoxChuko.AutoSize = True
        Me.CheckBoxChuko.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxChuko.Location = New System.Drawing.Point(7, 82)
        Me.CheckBoxChuko.Name = "CheckBoxChuko"
        Me.CheckBoxChuko.Size = New System.Drawing.Size(106, 16)
        Me.CheckBoxChuko.TabIndex = 65
        Me.CheckBoxChuko.Text = "昼光・薄明・薄暮"
        Me.CheckBoxChuko.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(2, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(95, 12)
        Me.Label33.TabIndex = 64
        Me.Label33.Text = "・星表（恒星目録）"
        '
        'CheckBoxKose
        '
        Me.CheckBoxKose.AutoSize = True
        Me.CheckBoxKose.Checked = True
        Me.CheckBoxKose.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKose.Location = New System.Drawing.Point(7, 32)
        Me.CheckBoxKose.Name = "CheckBoxKose"
        Me.CheckBoxKose.Size = New System.Drawing.Size(46, 16)
        Me.CheckBoxKose.TabIndex = 63
        Me.CheckBoxKose.Text = "恒星"
        Me.CheckBoxKose.UseVisualStyleBackColor = True
        '
        'RadioButtonHIP
        '
        Me.RadioButtonHIP.AutoSize = True
        Me.RadioButtonHIP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonHIP.Location = New System.Drawing.Point(220, 14)
        Me.RadioButtonHIP.Name = "RadioButtonHIP"
        Me.RadioButtonHIP.Size = New System.Drawing.Size(98, 16)
        Me.RadioButtonHIP.TabIndex = 62
        Me.RadioButtonHIP.Text = "ヒッパルコス星表"
        Me.RadioButtonHIP.UseVisualStyleBackColor = True
        '
        'RadioButtonYALE
        '
        Me.RadioButtonYALE.AutoSize = True
        Me.RadioButtonYALE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonYALE.Location = New System.Drawing.Point(101, 14)
        Me.RadioButtonYALE.Name = "RadioButtonYALE"
        Me.RadioButtonYALE.Size = New System.Drawing.Size(106, 16)
        Me.RadioButtonYALE.TabIndex = 61
        Me.RadioButtonYALE.Text = "イェール輝星目録"
        Me.RadioButtonYALE.UseVisualStyleBackColor = True
        '
        'CheckBoxSpectrum
        '
        Me.CheckBoxSpectrum.AutoSize = True
        Me.CheckBoxSpectrum.Checked = True
        Me.CheckBoxSpectrum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSpectrum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxSpectrum.Location = New System.Drawing.Point(7, 50)
        Me.CheckBoxSpectrum.Name = "CheckBoxSpectrum"
        Me.CheckBoxSpectrum.Size = New System.Drawing.Size(176, 16)
        Me.CheckBoxSpectrum.TabIndex = 59
        Me.CheckBoxSpectrum.Text = "スペクトル型に対応した色で表示"
        Me.CheckBoxSpectrum.UseVisualStyleBackColor = True
        '
        'CheckBoxKosemei
        '
        Me.CheckBoxKosemei.AutoSize = True
        Me.CheckBoxKosemei.Checked = True
        Me.CheckBoxKosemei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKosemei.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKosemei.Location = New System.Drawing.Point(7, 98)
        Me.CheckBoxKosemei.Name = "CheckBoxKosemei"
        Me.CheckBoxKosemei.Size = New System.Drawing.Size(183, 16)
        Me.CheckBoxKosemei.TabIndex = 10
        Me.CheckBoxKosemei.Text = "主な恒星名(１等星，北極星など)"
        '
        'CheckBoxKisetsumei
        '
        Me.CheckBoxKisetsumei.AutoSize = True
        Me.CheckBoxKisetsumei.Checked = True
        Me.CheckBoxKisetsumei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKisetsumei.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKisetsumei.Location = New System.Drawing.Point(249, 114)
        Me.CheckBoxKisetsumei.Name = "CheckBoxKisetsumei"
        Me.CheckBoxKisetsumei.Size = New System.Drawing.Size(70, 16)
        Me.CheckBoxKisetsumei.TabIndex = 9
        Me.CheckBoxKisetsumei.Text = "季節線名"
        '
        'NumericUpDownTokyu
        '
        Me.NumericUpDownTokyu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDownTokyu.DecimalPlaces = 1
        Me.NumericUpDownTokyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownTokyu.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDownTokyu.Location = New System.Drawing.Point(266, 31)
        Me.NumericUpDownTokyu.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDownTokyu.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.NumericUpDownTokyu.Name = "NumericUpDownTokyu"
        Me.NumericUpDownTokyu.Size = New System.Drawing.Size(52, 20)
        Me.NumericUpDownTokyu.TabIndex = 4
        Me.NumericUpDownTokyu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownTokyu.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'CheckBoxKoseFill
        '
        Me.CheckBoxKoseFill.AutoSize = True
        Me.CheckBoxKoseFill.Checked = True
        Me.CheckBoxKoseFill.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKoseFill.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKoseFill.Location = New System.Drawing.Point(55, 32)
        Me.CheckBoxKoseFill.Name = "CheckBoxKoseFill"
        Me.CheckBoxKoseFill.Size = New System.Drawing.Size(76, 16)
        Me.CheckBoxKoseFill.TabIndex = 5
        Me.CheckBoxKoseFill.Text = "恒星を塗る"
        '
        'CheckBoxKisetsu
        '
        Me.CheckBoxKisetsu.AutoSize = True
        Me.CheckBoxKisetsu.Checked = True
        Me.CheckBoxKisetsu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKisetsu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKisetsu.Location = New System.Drawing.Point(130, 114)
        Me.CheckBoxKisetsu.Name = "CheckBoxKisetsu"
        Me.CheckBoxKisetsu.Size = New System.Drawing.Size(121, 16)
        Me.CheckBoxKisetsu.TabIndex = 7
        Me.CheckBoxKisetsu.Text = "季節線(大三角など)"
        '
        'CheckBoxSeizamei
        '
        Me.CheckBoxSeizamei.AutoSize = True
        Me.CheckBoxSeizamei.Checked = True
        Me.CheckBoxSeizamei.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSeizamei.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxSeizamei.Location = New System.Drawing.Point(64, 114)
        Me.CheckBoxSeizamei.Name = "CheckBoxSeizamei"
        Me.CheckBoxSeizamei.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxSeizamei.TabIndex = 8
        Me.CheckBoxSeizamei.Text = "星座名"
        '
        'CheckBoxSeizaSen
        '
        Me.CheckBoxSeizaSen.AutoSize = True
        Me.CheckBoxSeizaSen.Checked = True
        Me.CheckBoxSeizaSen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSeizaSen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxSeizaSen.Location = New System.Drawing.Point(7, 114)
        Me.CheckBoxSeizaSen.Name = "CheckBoxSeizaSen"
        Me.CheckBoxSeizaSen.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxSeizaSen.TabIndex = 6
        Me.CheckBoxSeizaSen.Text = "星座線"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(172, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "・最低等級（等星）"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownNoriDo)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownWakuWidth)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownSeiyaR)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ComboBoxSeiya)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(324, 58)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "全体の大きさ"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Image = My.Resources.Resources.btn_draw
        Me.PictureBox1.Location = New System.Drawing.Point(146, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'NumericUpDownNoriDo
        '
        Me.NumericUpDownNoriDo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDownNoriDo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownNoriDo.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDownNoriDo.Location = New System.Drawing.Point(269, 33)
        Me.NumericUpDownNoriDo.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDownNoriDo.Name = "NumericUpDownNoriDo"
        Me.NumericUpDownNoriDo.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownNoriDo.TabIndex = 5
        Me.NumericUpDownNoriDo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownNoriDo.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NumericUpDownWakuWidth
        '
        Me.NumericUpDownWakuWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDownWakuWidth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWakuWidth.Location = New System.Drawing.Point(90, 33)
        Me.NumericUpDownWakuWidth.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownWakuWidth.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownWakuWidth.Name = "NumericUpDownWakuWidth"
        Me.NumericUpDownWakuWidth.Size = New System.Drawing.Size(36, 20)
        Me.NumericUpDownWakuWidth.TabIndex = 3
        Me.NumericUpDownWakuWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWakuWidth.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDownSeiyaR
        '
        Me.NumericUpDownSeiyaR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDownSeiyaR.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSeiyaR.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownSeiyaR.Location = New System.Drawing.Point(269, 11)
        Me.NumericUpDownSeiyaR.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDownSeiyaR.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownSeiyaR.Name = "NumericUpDownSeiyaR"
        Me.NumericUpDownSeiyaR.Size = New System.Drawing.Size(48, 20)
        Me.NumericUpDownSeiyaR.TabIndex = 2
        Me.NumericUpDownSeiyaR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSeiyaR.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "・星野部の半径(mm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "・外わくの幅(mm)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(163, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "・切り欠きの角度(度)"
        '
        'ComboBoxSeiya
        '
        Me.ComboBoxSeiya.FormattingEnabled = True
        Me.ComboBoxSeiya.Location = New System.Drawing.Point(127, 11)
        Me.ComboBoxSeiya.Name = "ComboBoxSeiya"
        Me.ComboBoxSeiya.Size = New System.Drawing.Size(136, 20)
        Me.ComboBoxSeiya.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox27)
        Me.TabPage6.Controls.Add(Me.GroupBox26)
        Me.TabPage6.Controls.Add(Me.GroupBox19)
        Me.TabPage6.Controls.Add(Me.GroupBox18)
        Me.TabPage6.Controls.Add(Me.GroupBox8)
        Me.TabPage6.Controls.Add(Me.GroupBox24)
        Me.TabPage6.Controls.Add(Me.GroupBox23)
        Me.TabPage6.Location = New System.Drawing.Point(4, 40)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(332, 522)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "流星群・メシエ天体・その他"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.CheckBoxKiritoriShow)
        Me.GroupBox27.Controls.Add(Me.CheckBoxKirikomiShow)
        Me.GroupBox27.Controls.Add(Me.CheckBoxCopyrightShow)
        Me.GroupBox27.Controls.Add(Me.CheckBoxEStextShow)
        Me.GroupBox27.Controls.Add(Me.CheckBoxSWtextShow)
        Me.GroupBox27.Controls.Add(Me.CheckBoxGDayJstShow)
        Me.GroupBox27.Controls.Add(Me.Label23)
        Me.GroupBox27.Controls.Add(Me.CheckBoxIdoKedoShow)
        Me.GroupBox27.Controls.Add(Me.CheckBoxShimachiShow)
        Me.GroupBox27.Controls.Add(Me.RadioButtonHouiNESW)
        Me.GroupBox27.Controls.Add(Me.RadioButtonHouiKanji)
        Me.GroupBox27.Controls.Add(Me.CheckBoxHouiShow)
        Me.GroupBox27.Location = New System.Drawing.Point(3, 139)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(324, 94)
        Me.GroupBox27.TabIndex = 63
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "外わく内の表示"
        '
        'CheckBoxKiritoriShow
        '
        Me.CheckBoxKiritoriShow.AutoSize = True
        Me.CheckBoxKiritoriShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKiritoriShow.Location = New System.Drawing.Point(105, 73)
        Me.CheckBoxKiritoriShow.Name = "CheckBoxKiritoriShow"
        Me.CheckBoxKiritoriShow.Size = New System.Drawing.Size(73, 16)
        Me.CheckBoxKiritoriShow.TabIndex = 11
        Me.CheckBoxKiritoriShow.Text = "切り取り線"
        Me.CheckBoxKiritoriShow.UseVisualStyleBackColor = True
        '
        'CheckBoxKirikomiShow
        '
        Me.CheckBoxKirikomiShow.AutoSize = True
        Me.CheckBoxKirikomiShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxKirikomiShow.Location = New System.Drawing.Point(7, 73)
        Me.CheckBoxKirikomiShow.Name = "CheckBoxKirikomiShow"
        Me.CheckBoxKirikomiShow.Size = New System.Drawing.Size(76, 16)
        Me.CheckBoxKirikomiShow.TabIndex = 10
        Me.CheckBoxKirikomiShow.Text = "切り込み線"
        Me.CheckBoxKirikomiShow.UseVisualStyleBackColor = True
        '
        'CheckBoxCopyrightShow
        '
        Me.CheckBoxCopyrightShow.AutoSize = True
        Me.CheckBoxCopyrightShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxCopyrightShow.Location = New System.Drawing.Point(228, 58)
        Me.CheckBoxCopyrightShow.Name = "CheckBoxCopyrightShow"
        Me.CheckBoxCopyrightShow.Size = New System.Drawing.Size(70, 16)
        Me.CheckBoxCopyrightShow.TabIndex = 9
        Me.CheckBoxCopyrightShow.Text = "Copyright"
        Me.CheckBoxCopyrightShow.UseVisualStyleBackColor = True
        '
        'CheckBoxEStextShow
        '
        Me.CheckBoxEStextShow.AutoSize = True
        Me.CheckBoxEStextShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxEStextShow.Location = New System.Drawing.Point(105, 58)
        Me.CheckBoxEStextShow.Name = "CheckBoxEStextShow"
        Me.CheckBoxEStextShow.Size = New System.Drawing.Size(91, 16)
        Me.CheckBoxEStextShow.TabIndex = 8
        Me.CheckBoxEStextShow.Text = "東～南の文字"
        Me.CheckBoxEStextShow.UseVisualStyleBackColor = True
        '
        'CheckBoxSWtextShow
        '
        Me.CheckBoxSWtextShow.AutoSize = True
        Me.CheckBoxSWtextShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxSWtextShow.Location = New System.Drawing.Point(7, 58)
        Me.CheckBoxSWtextShow.Name = "CheckBoxSWtextShow"
        Me.CheckBoxSWtextShow.Size = New System.Drawing.Size(91, 16)
        Me.CheckBoxSWtextShow.TabIndex = 7
        Me.CheckBoxSWtextShow.Text = "南～西の文字"
        Me.CheckBoxSWtextShow.UseVisualStyleBackColor = True
        '
        'CheckBoxGDayJstShow
        '
        Me.CheckBoxGDayJstShow.AutoSize = True
        Me.CheckBoxGDayJstShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxGDayJstShow.Location = New System.Drawing.Point(7, 43)
        Me.CheckBoxGDayJstShow.Name = "CheckBoxGDayJstShow"
        Me.CheckBoxGDayJstShow.Size = New System.Drawing.Size(141, 16)
        Me.CheckBoxGDayJstShow.TabIndex = 6
        Me.CheckBoxGDayJstShow.Text = "観測時刻（日本標準時）"
        Me.CheckBoxGDayJstShow.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(90, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 12)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "・表示方法"
        '
        'CheckBoxIdoKedoShow
        '
        Me.CheckBoxIdoKedoShow.AutoSize = True
        Me.CheckBoxIdoKedoShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxIdoKedoShow.Location = New System.Drawing.Point(197, 28)
        Me.CheckBoxIdoKedoShow.Name = "CheckBoxIdoKedoShow"
        Me.CheckBoxIdoKedoShow.Size = New System.Drawing.Size(123, 16)
        Me.CheckBoxIdoKedoShow.TabIndex = 4
        Me.CheckBoxIdoKedoShow.Text = "観測地（緯度・経度）"
        Me.CheckBoxIdoKedoShow.UseVisualStyleBackColor = True
        '
        'CheckBoxShimachiShow
        '
        Me.CheckBoxShimachiShow.AutoSize = True
        Me.CheckBoxShimachiShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxShimachiShow.Location = New System.Drawing.Point(7, 28)
        Me.CheckBoxShimachiShow.Name = "CheckBoxShimachiShow"
        Me.CheckBoxShimachiShow.Size = New System.Drawing.Size(171, 16)
        Me.CheckBoxShimachiShow.TabIndex = 3
        Me.CheckBoxShimachiShow.Text = "観測地（都道府県名・市町名）"
        Me.CheckBoxShimachiShow.UseVisualStyleBackColor = True
        '
        'RadioButtonHouiNESW
        '
        Me.RadioButtonHouiNESW.AutoSize = True
        Me.RadioButtonHouiNESW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonHouiNESW.Location = New System.Drawing.Point(240, 13)
        Me.RadioButtonHouiNESW.Name = "RadioButtonHouiNESW"
        Me.RadioButtonHouiNESW.Size = New System.Drawing.Size(79, 16)
        Me.RadioButtonHouiNESW.TabIndex = 2
        Me.RadioButtonHouiNESW.TabStop = True
        Me.RadioButtonHouiNESW.Text = "Ｎ・Ｅ・Ｓ・Ｗ"
        Me.RadioButtonHouiNESW.UseVisualStyleBackColor = True
        '
        'RadioButtonHouiKanji
        '
        Me.RadioButtonHouiKanji.AutoSize = True
        Me.RadioButtonHouiKanji.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonHouiKanji.Location = New System.Drawing.Point(149, 13)
        Me.RadioButtonHouiKanji.Name = "RadioButtonHouiKanji"
        Me.RadioButtonHouiKanji.Size = New System.Drawing.Size(88, 16)
        Me.RadioButtonHouiKanji.TabIndex = 1
        Me.RadioButtonHouiKanji.TabStop = True
        Me.RadioButtonHouiKanji.Text = "北・東・南・西"
        Me.RadioButtonHouiKanji.UseVisualStyleBackColor = True
        '
        'CheckBoxHouiShow
        '
        Me.CheckBoxHouiShow.AutoSize = True
        Me.CheckBoxHouiShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxHouiShow.Location = New System.Drawing.Point(7, 13)
        Me.CheckBoxHouiShow.Name = "CheckBoxHouiShow"
        Me.CheckBoxHouiShow.Size = New System.Drawing.Size(45, 16)
        Me.CheckBoxHouiShow.TabIndex = 0
        Me.CheckBoxHouiShow.Text = "方位"
        Me.CheckBoxHouiShow.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.CheckBoxRyusegunKyokudai)
        Me.GroupBox26.Controls.Add(Me.CheckBoxRyusegun)
        Me.GroupBox26.Controls.Add(Me.CheckBoxRyusegunmei)
        Me.GroupBox26.Location = New System.Drawing.Point(3, 60)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(324, 35)
        Me.GroupBox26.TabIndex = 10
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "流星群の表示"
        '
        'CheckBoxRyusegunKyokudai
        '
        Me.CheckBoxRyusegunKyokudai.AutoSize = True
        Me.CheckBoxRyusegunKyokudai.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxRyusegunKyokudai.Location = New System.Drawing.Point(206, 14)
        Me.CheckBoxRyusegunKyokudai.Name = "CheckBoxRyusegunKyokudai"
        Me.CheckBoxRyusegunKyokudai.Size = New System.Drawing.Size(112, 16)
        Me.CheckBoxRyusegunKyokudai.TabIndex = 2
        Me.CheckBoxRyusegunKyokudai.Text = "極大日・活動期間"
        Me.CheckBoxRyusegunKyokudai.UseVisualStyleBackColor = True
        '
        'CheckBoxRyusegun
        '
        Me.CheckBoxRyusegun.AutoSize = True
        Me.CheckBoxRyusegun.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxRyusegun.Location = New System.Drawing.Point(7, 14)
        Me.CheckBoxRyusegun.Name = "CheckBoxRyusegun"
        Me.CheckBoxRyusegun.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxRyusegun.TabIndex = 0
        Me.CheckBoxRyusegun.Text = "輻射点"
        Me.CheckBoxRyusegun.UseVisualStyleBackColor = True
        '
        'CheckBoxRyusegunmei
        '
        Me.CheckBoxRyusegunmei.AutoSize = True
        Me.CheckBoxRyusegunmei.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxRyusegunmei.Location = New System.Drawing.Point(119, 14)
        Me.CheckBoxRyusegunmei.Name = "CheckBoxRyusegunmei"
        Me.CheckBoxRyusegunmei.Size = New System.Drawing.Size(70, 16)
        Me.CheckBoxRyusegunmei.TabIndex = 1
        Me.CheckBoxRyusegunmei.Text = "流星群名"
        Me.CheckBoxRyusegunmei.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.CheckBoxKeshikiFill)
        Me.GroupBox19.Controls.Add(Me.ComboBoxPatternKeshiki)
        Me.GroupBox19.Controls.Add(Me.CheckBoxKeshiki)
        Me.GroupBox19.Controls.Add(Me.Label25)
        Me.GroupBox19.Controls.Add(Me.ComboBoxStyleKeshiki)
        Me.GroupBox19.Controls.Add(Me.Label24)
        Me.GroupBox19.Controls.Add(Me.NumericUpDownWidthKeshiki)
        Me.GroupBox19.Location = New System.Drawing.Point(3, 237)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(324, 64)
        Me.GroupBox19.TabIndex = 22
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "地平線上の景色の表示"
        '
        'CheckBoxKeshikiFill
        '
        Me.CheckBoxKeshikiFill.AutoSize = True
        Me.CheckBoxKeshikiFill.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKeshikiFill.Location = New System.Drawing.Point(7, 38)
        Me.CheckBoxKeshikiFill.Name = "CheckBoxKeshikiFill"
        Me.CheckBoxKeshikiFill.Size = New System.Drawing.Size(76, 16)
        Me.CheckBoxKeshikiFill.TabIndex = 2
        Me.CheckBoxKeshikiFill.Text = "景色を塗る"
        Me.CheckBoxKeshikiFill.UseVisualStyleBackColor = True
        '
        'ComboBoxPatternKeshiki
        '
        Me.ComboBoxPatternKeshiki.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBoxPatternKeshiki.FormattingEnabled = True
        Me.ComboBoxPatternKeshiki.Location = New System.Drawing.Point(209, 36)
        Me.ComboBoxPatternKeshiki.Name = "ComboBoxPatternKeshiki"
        Me.ComboBoxPatternKeshiki.Size = New System.Drawing.Size(109, 20)
        Me.ComboBoxPatternKeshiki.TabIndex = 4
        '
        'CheckBoxKeshiki
        '
        Me.CheckBoxKeshiki.AutoSize = True
        Me.CheckBoxKeshiki.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKeshiki.Location = New System.Drawing.Point(7, 14)
        Me.CheckBoxKeshiki.Name = "CheckBoxKeshiki"
        Me.CheckBoxKeshiki.Size = New System.Drawing.Size(46, 16)
        Me.CheckBoxKeshiki.TabIndex = 0
        Me.CheckBoxKeshiki.Text = "景色"
        Me.CheckBoxKeshiki.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(125, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 12)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "・塗りのパターン"
        '
        'ComboBoxStyleKeshiki
        '
        Me.ComboBoxStyleKeshiki.FormattingEnabled = True
        Me.ComboBoxStyleKeshiki.Location = New System.Drawing.Point(209, 13)
        Me.ComboBoxStyleKeshiki.Name = "ComboBoxStyleKeshiki"
        Me.ComboBoxStyleKeshiki.Size = New System.Drawing.Size(109, 20)
        Me.ComboBoxStyleKeshiki.TabIndex = 2
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(62, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(99, 12)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "・輪郭線の幅・線種"
        '
        'NumericUpDownWidthKeshiki
        '
        Me.NumericUpDownWidthKeshiki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthKeshiki.Location = New System.Drawing.Point(163, 13)
        Me.NumericUpDownWidthKeshiki.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NumericUpDownWidthKeshiki.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthKeshiki.Name = "NumericUpDownWidthKeshiki"
        Me.NumericUpDownWidthKeshiki.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthKeshiki.TabIndex = 0
        Me.NumericUpDownWidthKeshiki.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthKeshiki.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBoxHRNumColorKose)
        Me.GroupBox18.Controls.Add(Me.Label35)
        Me.GroupBox18.Controls.Add(Me.RadioButtonHrnumRA)
        Me.GroupBox18.Controls.Add(Me.RadioButtonHRnumHorizontal)
        Me.GroupBox18.Controls.Add(Me.CheckBoxHRnum)
        Me.GroupBox18.Location = New System.Drawing.Point(3, 347)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(324, 50)
        Me.GroupBox18.TabIndex = 62
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "HR番号の表示(開発用)"
        '
        'CheckBoxHRNumColorKose
        '
        Me.CheckBoxHRNumColorKose.AutoSize = True
        Me.CheckBoxHRNumColorKose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxHRNumColorKose.Location = New System.Drawing.Point(7, 29)
        Me.CheckBoxHRNumColorKose.Name = "CheckBoxHRNumColorKose"
        Me.CheckBoxHRNumColorKose.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxHRNumColorKose.TabIndex = 6
        Me.CheckBoxHRNumColorKose.Text = "恒星と同じ色で表示"
        Me.CheckBoxHRNumColorKose.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(112, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 12)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "・文字の方向"
        '
        'RadioButtonHrnumRA
        '
        Me.RadioButtonHrnumRA.AutoSize = True
        Me.RadioButtonHrnumRA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonHrnumRA.Location = New System.Drawing.Point(229, 14)
        Me.RadioButtonHrnumRA.Name = "RadioButtonHrnumRA"
        Me.RadioButtonHrnumRA.Size = New System.Drawing.Size(91, 16)
        Me.RadioButtonHrnumRA.TabIndex = 2
        Me.RadioButtonHrnumRA.Text = "高度線に平行"
        Me.RadioButtonHrnumRA.UseVisualStyleBackColor = True
        '
        'RadioButtonHRnumHorizontal
        '
        Me.RadioButtonHRnumHorizontal.AutoSize = True
        Me.RadioButtonHRnumHorizontal.Checked = True
        Me.RadioButtonHRnumHorizontal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButtonHRnumHorizontal.Location = New System.Drawing.Point(183, 14)
        Me.RadioButtonHRnumHorizontal.Name = "RadioButtonHRnumHorizontal"
        Me.RadioButtonHRnumHorizontal.Size = New System.Drawing.Size(46, 16)
        Me.RadioButtonHRnumHorizontal.TabIndex = 1
        Me.RadioButtonHRnumHorizontal.TabStop = True
        Me.RadioButtonHRnumHorizontal.Text = "水平"
        Me.RadioButtonHRnumHorizontal.UseVisualStyleBackColor = True
        '
        'CheckBoxHRnum
        '
        Me.CheckBoxHRnum.AutoSize = True
        Me.CheckBoxHRnum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBoxHRnum.Location = New System.Drawing.Point(7, 14)
        Me.CheckBoxHRnum.Name = "CheckBoxHRnum"
        Me.CheckBoxHRnum.Size = New System.Drawing.Size(61, 16)
        Me.CheckBoxHRnum.TabIndex = 0
        Me.CheckBoxHRnum.Text = "HR番号"
        Me.CheckBoxHRnum.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBoxHoui)
        Me.GroupBox8.Controls.Add(Me.CheckBoxKodo)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 99)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(324, 36)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "地平座標系目盛線の表示"
        '
        'CheckBoxHoui
        '
        Me.CheckBoxHoui.AutoSize = True
        Me.CheckBoxHoui.Checked = True
        Me.CheckBoxHoui.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxHoui.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxHoui.Location = New System.Drawing.Point(119, 14)
        Me.CheckBoxHoui.Name = "CheckBoxHoui"
        Me.CheckBoxHoui.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxHoui.TabIndex = 1
        Me.CheckBoxHoui.Text = "方位線"
        '
        'CheckBoxKodo
        '
        Me.CheckBoxKodo.AutoSize = True
        Me.CheckBoxKodo.Checked = True
        Me.CheckBoxKodo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxKodo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxKodo.Location = New System.Drawing.Point(7, 14)
        Me.CheckBoxKodo.Name = "CheckBoxKodo"
        Me.CheckBoxKodo.Size = New System.Drawing.Size(58, 16)
        Me.CheckBoxKodo.TabIndex = 0
        Me.CheckBoxKodo.Text = "高度線"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.CheckBoxMessierMinTokyuShow)
        Me.GroupBox24.Controls.Add(Me.CheckBoxMessierNum)
        Me.GroupBox24.Controls.Add(Me.CheckBoxMessierName)
        Me.GroupBox24.Controls.Add(Me.CheckBoxMesseir)
        Me.GroupBox24.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(324, 50)
        Me.GroupBox24.TabIndex = 22
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "メシエ天体の表示"
        '
        'CheckBoxMessierMinTokyuShow
        '
        Me.CheckBoxMessierMinTokyuShow.AutoSize = True
        Me.CheckBoxMessierMinTokyuShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxMessierMinTokyuShow.Location = New System.Drawing.Point(7, 30)
        Me.CheckBoxMessierMinTokyuShow.Name = "CheckBoxMessierMinTokyuShow"
        Me.CheckBoxMessierMinTokyuShow.Size = New System.Drawing.Size(247, 16)
        Me.CheckBoxMessierMinTokyuShow.TabIndex = 3
        Me.CheckBoxMessierMinTokyuShow.Text = "メシエ天体を恒星の最低表示等級と連動させる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CheckBoxMessierMinTokyuShow.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.CheckBoxBlackWhite)
        Me.GroupBox23.Controls.Add(Me.CheckBoxWhiteBlack)
        Me.GroupBox23.Location = New System.Drawing.Point(3, 305)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(324, 38)
        Me.GroupBox23.TabIndex = 61
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "単色簡単設定"
        '
        'CheckBoxBlackWhite
        '
        Me.CheckBoxBlackWhite.AutoSize = True
        Me.CheckBoxBlackWhite.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxBlackWhite.Location = New System.Drawing.Point(183, 14)
        Me.CheckBoxBlackWhite.Name = "CheckBoxBlackWhite"
        Me.CheckBoxBlackWhite.Size = New System.Drawing.Size(137, 16)
        Me.CheckBoxBlackWhite.TabIndex = 1
        Me.CheckBoxBlackWhite.Text = "黒地（星野）に白で表示"
        Me.CheckBoxBlackWhite.UseVisualStyleBackColor = True
        '
        'CheckBoxWhiteBlack
        '
        Me.CheckBoxWhiteBlack.AutoSize = True
        Me.CheckBoxWhiteBlack.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxWhiteBlack.Location = New System.Drawing.Point(7, 14)
        Me.CheckBoxWhiteBlack.Name = "CheckBoxWhiteBlack"
        Me.CheckBoxWhiteBlack.Size = New System.Drawing.Size(137, 16)
        Me.CheckBoxWhiteBlack.TabIndex = 0
        Me.CheckBoxWhiteBlack.Text = "白地（星野）に黒で表示"
        Me.CheckBoxWhiteBlack.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBoxShowSeiza)
        Me.TabPage5.Location = New System.Drawing.Point(4, 40)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(332, 522)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "個々の星座の表示"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBoxShowSeiza
        '
        Me.GroupBoxShowSeiza.Controls.Add(Me.RadioButtonSeizaAllClear)
        Me.GroupBoxShowSeiza.Controls.Add(Me.RadioButtonSeizaAllCheck)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza93)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza92)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza91)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza90)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza89)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza88)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza87)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza86)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza85)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza84)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza83)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza82)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza81)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza80)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza79)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza78)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza77)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza76)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza75)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza74)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza73)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza72)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza71)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza70)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza69)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza68)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza67)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza66)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza65)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza64)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza63)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza62)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza61)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza60)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza59)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza58)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza57)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza56)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza55)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza54)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza53)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza52)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza51)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza50)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza49)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza48)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza47)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza46)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza45)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza44)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza43)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza42)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza41)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza40)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza39)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza38)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza37)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza36)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza35)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza34)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza33)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza32)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza31)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza30)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza29)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza28)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza27)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza26)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza25)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza24)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza23)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza22)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza21)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza20)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza19)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza18)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza17)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza16)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza15)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza14)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza13)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza12)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza11)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza10)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza9)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza8)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza7)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza6)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza5)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza4)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza3)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza2)
        Me.GroupBoxShowSeiza.Controls.Add(Me.CheckBoxSeiza1)
        Me.GroupBoxShowSeiza.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBoxShowSeiza.Location = New System.Drawing.Point(1, 3)
        Me.GroupBoxShowSeiza.Name = "GroupBoxShowSeiza"
        Me.GroupBoxShowSeiza.Size = New System.Drawing.Size(326, 514)
        Me.GroupBoxShowSeiza.TabIndex = 0
        Me.GroupBoxShowSeiza.TabStop = False
        Me.GroupBoxShowSeiza.Text = "表示星座"
        '
        'RadioButtonSeizaAllClear
        '
        Me.RadioButtonSeizaAllClear.AutoSize = True
        Me.RadioButtonSeizaAllClear.Location = New System.Drawing.Point(173, 9)
        Me.RadioButtonSeizaAllClear.Name = "RadioButtonSeizaAllClear"
        Me.RadioButtonSeizaAllClear.Size = New System.Drawing.Size(76, 16)
        Me.RadioButtonSeizaAllClear.TabIndex = 96
        Me.RadioButtonSeizaAllClear.TabStop = True
        Me.RadioButtonSeizaAllClear.Text = "すべてクリア"
        Me.RadioButtonSeizaAllClear.UseVisualStyleBackColor = True
        '
        'RadioButtonSeizaAllCheck
        '
        Me.RadioButtonSeizaAllCheck.AutoSize = True
        Me.RadioButtonSeizaAllCheck.Location = New System.Drawing.Point(79, 9)
        Me.RadioButtonSeizaAllCheck.Name = "RadioButtonSeizaAllCheck"
        Me.RadioButtonSeizaAllCheck.Size = New System.Drawing.Size(83, 16)
        Me.RadioButtonSeizaAllCheck.TabIndex = 95
        Me.RadioButtonSeizaAllCheck.TabStop = True
        Me.RadioButtonSeizaAllCheck.Text = "すべてチェック"
        Me.RadioButtonSeizaAllCheck.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza93
        '
        Me.CheckBoxSeiza93.AutoSize = True
        Me.CheckBoxSeiza93.Location = New System.Drawing.Point(220, 495)
        Me.CheckBoxSeiza93.Name = "CheckBoxSeiza93"
        Me.CheckBoxSeiza93.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza93.TabIndex = 92
        Me.CheckBoxSeiza93.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza92
        '
        Me.CheckBoxSeiza92.AutoSize = True
        Me.CheckBoxSeiza92.Location = New System.Drawing.Point(114, 495)
        Me.CheckBoxSeiza92.Name = "CheckBoxSeiza92"
        Me.CheckBoxSeiza92.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza92.TabIndex = 91
        Me.CheckBoxSeiza92.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza91
        '
        Me.CheckBoxSeiza91.AutoSize = True
        Me.CheckBoxSeiza91.Location = New System.Drawing.Point(7, 494)
        Me.CheckBoxSeiza91.Name = "CheckBoxSeiza91"
        Me.CheckBoxSeiza91.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza91.TabIndex = 90
        Me.CheckBoxSeiza91.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza90
        '
        Me.CheckBoxSeiza90.AutoSize = True
        Me.CheckBoxSeiza90.Location = New System.Drawing.Point(220, 478)
        Me.CheckBoxSeiza90.Name = "CheckBoxSeiza90"
        Me.CheckBoxSeiza90.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza90.TabIndex = 89
        Me.CheckBoxSeiza90.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza89
        '
        Me.CheckBoxSeiza89.AutoSize = True
        Me.CheckBoxSeiza89.Location = New System.Drawing.Point(114, 478)
        Me.CheckBoxSeiza89.Name = "CheckBoxSeiza89"
        Me.CheckBoxSeiza89.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza89.TabIndex = 88
        Me.CheckBoxSeiza89.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza88
        '
        Me.CheckBoxSeiza88.AutoSize = True
        Me.CheckBoxSeiza88.Location = New System.Drawing.Point(7, 477)
        Me.CheckBoxSeiza88.Name = "CheckBoxSeiza88"
        Me.CheckBoxSeiza88.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza88.TabIndex = 87
        Me.CheckBoxSeiza88.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza87
        '
        Me.CheckBoxSeiza87.AutoSize = True
        Me.CheckBoxSeiza87.Location = New System.Drawing.Point(220, 462)
        Me.CheckBoxSeiza87.Name = "CheckBoxSeiza87"
        Me.CheckBoxSeiza87.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza87.TabIndex = 86
        Me.CheckBoxSeiza87.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza86
        '
        Me.CheckBoxSeiza86.AutoSize = True
        Me.CheckBoxSeiza86.Location = New System.Drawing.Point(114, 463)
        Me.CheckBoxSeiza86.Name = "CheckBoxSeiza86"
        Me.CheckBoxSeiza86.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza86.TabIndex = 85
        Me.CheckBoxSeiza86.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza85
        '
        Me.CheckBoxSeiza85.AutoSize = True
        Me.CheckBoxSeiza85.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza85.Location = New System.Drawing.Point(7, 462)
        Me.CheckBoxSeiza85.Name = "CheckBoxSeiza85"
        Me.CheckBoxSeiza85.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza85.TabIndex = 84
        Me.CheckBoxSeiza85.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza84
        '
        Me.CheckBoxSeiza84.AutoSize = True
        Me.CheckBoxSeiza84.Location = New System.Drawing.Point(220, 447)
        Me.CheckBoxSeiza84.Name = "CheckBoxSeiza84"
        Me.CheckBoxSeiza84.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza84.TabIndex = 83
        Me.CheckBoxSeiza84.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza83
        '
        Me.CheckBoxSeiza83.AutoSize = True
        Me.CheckBoxSeiza83.Location = New System.Drawing.Point(114, 447)
        Me.CheckBoxSeiza83.Name = "CheckBoxSeiza83"
        Me.CheckBoxSeiza83.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza83.TabIndex = 82
        Me.CheckBoxSeiza83.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza82
        '
        Me.CheckBoxSeiza82.AutoSize = True
        Me.CheckBoxSeiza82.Location = New System.Drawing.Point(7, 446)
        Me.CheckBoxSeiza82.Name = "CheckBoxSeiza82"
        Me.CheckBoxSeiza82.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza82.TabIndex = 81
        Me.CheckBoxSeiza82.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza81
        '
        Me.CheckBoxSeiza81.AutoSize = True
        Me.CheckBoxSeiza81.Location = New System.Drawing.Point(220, 431)
        Me.CheckBoxSeiza81.Name = "CheckBoxSeiza81"
        Me.CheckBoxSeiza81.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza81.TabIndex = 80
        Me.CheckBoxSeiza81.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza80
        '
        Me.CheckBoxSeiza80.AutoSize = True
        Me.CheckBoxSeiza80.Location = New System.Drawing.Point(114, 431)
        Me.CheckBoxSeiza80.Name = "CheckBoxSeiza80"
        Me.CheckBoxSeiza80.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza80.TabIndex = 79
        Me.CheckBoxSeiza80.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza79
        '
        Me.CheckBoxSeiza79.AutoSize = True
        Me.CheckBoxSeiza79.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza79.Location = New System.Drawing.Point(7, 431)
        Me.CheckBoxSeiza79.Name = "CheckBoxSeiza79"
        Me.CheckBoxSeiza79.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza79.TabIndex = 78
        Me.CheckBoxSeiza79.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza78
        '
        Me.CheckBoxSeiza78.AutoSize = True
        Me.CheckBoxSeiza78.Location = New System.Drawing.Point(220, 416)
        Me.CheckBoxSeiza78.Name = "CheckBoxSeiza78"
        Me.CheckBoxSeiza78.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza78.TabIndex = 77
        Me.CheckBoxSeiza78.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza77
        '
        Me.CheckBoxSeiza77.AutoSize = True
        Me.CheckBoxSeiza77.Location = New System.Drawing.Point(114, 416)
        Me.CheckBoxSeiza77.Name = "CheckBoxSeiza77"
        Me.CheckBoxSeiza77.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza77.TabIndex = 76
        Me.CheckBoxSeiza77.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza76
        '
        Me.CheckBoxSeiza76.AutoSize = True
        Me.CheckBoxSeiza76.Location = New System.Drawing.Point(7, 415)
        Me.CheckBoxSeiza76.Name = "CheckBoxSeiza76"
        Me.CheckBoxSeiza76.Size = New System.Drawing.Size(15, 14)
    End Sub

End Class
