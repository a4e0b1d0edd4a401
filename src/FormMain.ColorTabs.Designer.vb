Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "・惑星名"
        '
        'NumericUpDownSizeComet
        '
        Me.NumericUpDownSizeComet.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeComet.Location = New System.Drawing.Point(81, 124)
        Me.NumericUpDownSizeComet.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeComet.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeComet.Name = "NumericUpDownSizeComet"
        Me.NumericUpDownSizeComet.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeComet.TabIndex = 23
        Me.NumericUpDownSizeComet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeComet.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 127)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 12)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "・彗星名"
        '
        'ComboBoxFontComet
        '
        Me.ComboBoxFontComet.FormattingEnabled = True
        Me.ComboBoxFontComet.Location = New System.Drawing.Point(131, 124)
        Me.ComboBoxFontComet.Name = "ComboBoxFontComet"
        Me.ComboBoxFontComet.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontComet.TabIndex = 21
        '
        'NumericUpDownSizeKisetsu
        '
        Me.NumericUpDownSizeKisetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeKisetsu.Location = New System.Drawing.Point(81, 58)
        Me.NumericUpDownSizeKisetsu.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeKisetsu.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeKisetsu.Name = "NumericUpDownSizeKisetsu"
        Me.NumericUpDownSizeKisetsu.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeKisetsu.TabIndex = 20
        Me.NumericUpDownSizeKisetsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeKisetsu.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NumericUpDownSizeKose
        '
        Me.NumericUpDownSizeKose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeKose.Location = New System.Drawing.Point(81, 36)
        Me.NumericUpDownSizeKose.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeKose.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeKose.Name = "NumericUpDownSizeKose"
        Me.NumericUpDownSizeKose.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeKose.TabIndex = 19
        Me.NumericUpDownSizeKose.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeKose.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NumericUpDownSizeSeiza
        '
        Me.NumericUpDownSizeSeiza.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeSeiza.Location = New System.Drawing.Point(81, 14)
        Me.NumericUpDownSizeSeiza.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeSeiza.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeSeiza.Name = "NumericUpDownSizeSeiza"
        Me.NumericUpDownSizeSeiza.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeSeiza.TabIndex = 18
        Me.NumericUpDownSizeSeiza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeSeiza.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "・星座名"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 12)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "・季節線名"
        '
        'ComboBoxFontSeiza
        '
        Me.ComboBoxFontSeiza.FormattingEnabled = True
        Me.ComboBoxFontSeiza.Location = New System.Drawing.Point(131, 14)
        Me.ComboBoxFontSeiza.Name = "ComboBoxFontSeiza"
        Me.ComboBoxFontSeiza.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontSeiza.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "・恒星名"
        '
        'ComboBoxFontKose
        '
        Me.ComboBoxFontKose.FormattingEnabled = True
        Me.ComboBoxFontKose.Location = New System.Drawing.Point(131, 36)
        Me.ComboBoxFontKose.Name = "ComboBoxFontKose"
        Me.ComboBoxFontKose.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontKose.TabIndex = 13
        '
        'ComboBoxFontKisetsu
        '
        Me.ComboBoxFontKisetsu.FormattingEnabled = True
        Me.ComboBoxFontKisetsu.Location = New System.Drawing.Point(131, 58)
        Me.ComboBoxFontKisetsu.Name = "ComboBoxFontKisetsu"
        Me.ComboBoxFontKisetsu.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontKisetsu.TabIndex = 12
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox13)
        Me.TabPage7.Controls.Add(Me.GroupBox10)
        Me.TabPage7.Controls.Add(Me.GroupBox21)
        Me.TabPage7.Controls.Add(Me.GroupBox11)
        Me.TabPage7.Location = New System.Drawing.Point(4, 40)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(332, 522)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "色(星・星野)"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.UsrConColorMessier)
        Me.GroupBox13.Location = New System.Drawing.Point(3, 290)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(324, 40)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "メシエ天体の色"
        '
        'UsrConColorMessier
        '
        Me.UsrConColorMessier.color1 = System.Drawing.Color.White
        Me.UsrConColorMessier.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorMessier.color3 = System.Drawing.Color.Aqua
        Me.UsrConColorMessier.color4 = System.Drawing.Color.Black
        Me.UsrConColorMessier.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorMessier.Name = "UsrConColorMessier"
        Me.UsrConColorMessier.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorMessier.TabIndex = 0
        Me.UsrConColorMessier.titleText = "・メシエ天体"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.UsrConColorHakume)
        Me.GroupBox10.Controls.Add(Me.UsrConColorChuko)
        Me.GroupBox10.Controls.Add(Me.UsrConColorWaku)
        Me.GroupBox10.Controls.Add(Me.UsrConColorSeiya)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(324, 100)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "星野・外わくの色"
        '
        'UsrConColorHakume
        '
        Me.UsrConColorHakume.color1 = System.Drawing.Color.LightSkyBlue
        Me.UsrConColorHakume.color2 = System.Drawing.Color.CornflowerBlue
        Me.UsrConColorHakume.color3 = System.Drawing.Color.Black
        Me.UsrConColorHakume.color4 = System.Drawing.Color.White
        Me.UsrConColorHakume.Location = New System.Drawing.Point(6, 76)
        Me.UsrConColorHakume.Name = "UsrConColorHakume"
        Me.UsrConColorHakume.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorHakume.TabIndex = 3
        Me.UsrConColorHakume.titleText = "・薄明"
        '
        'UsrConColorChuko
        '
        Me.UsrConColorChuko.color1 = System.Drawing.Color.LightSkyBlue
        Me.UsrConColorChuko.color2 = System.Drawing.Color.SkyBlue
        Me.UsrConColorChuko.color3 = System.Drawing.Color.Black
        Me.UsrConColorChuko.color4 = System.Drawing.Color.White
        Me.UsrConColorChuko.Location = New System.Drawing.Point(6, 56)
        Me.UsrConColorChuko.Name = "UsrConColorChuko"
        Me.UsrConColorChuko.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorChuko.TabIndex = 2
        Me.UsrConColorChuko.titleText = "・昼光"
        '
        'UsrConColorWaku
        '
        Me.UsrConColorWaku.color1 = System.Drawing.Color.White
        Me.UsrConColorWaku.color2 = System.Drawing.Color.LightYellow
        Me.UsrConColorWaku.color3 = System.Drawing.Color.Silver
        Me.UsrConColorWaku.color4 = System.Drawing.Color.Black
        Me.UsrConColorWaku.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorWaku.Name = "UsrConColorWaku"
        Me.UsrConColorWaku.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorWaku.TabIndex = 1
        Me.UsrConColorWaku.titleText = "・外わく"
        '
        'UsrConColorSeiya
        '
        Me.UsrConColorSeiya.color1 = System.Drawing.Color.Navy
        Me.UsrConColorSeiya.color2 = System.Drawing.Color.Black
        Me.UsrConColorSeiya.color3 = System.Drawing.Color.MidnightBlue
        Me.UsrConColorSeiya.color4 = System.Drawing.Color.White
        Me.UsrConColorSeiya.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorSeiya.Name = "UsrConColorSeiya"
        Me.UsrConColorSeiya.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorSeiya.TabIndex = 0
        Me.UsrConColorSeiya.titleText = "・星野"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.UsrConColor2SpectrumM)
        Me.GroupBox21.Controls.Add(Me.UsrConColor2SpectrumK)
        Me.GroupBox21.Controls.Add(Me.UsrConColor2SpectrumG)
        Me.GroupBox21.Controls.Add(Me.UsrConColor2SpectrumF)
        Me.GroupBox21.Controls.Add(Me.UsrConColor2SpectrumA)
        Me.GroupBox21.Controls.Add(Me.UsrConColor2SpectrumB)
        Me.GroupBox21.Controls.Add(Me.UsrConColor2SpectrumO)
        Me.GroupBox21.Location = New System.Drawing.Point(3, 171)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(324, 115)
        Me.GroupBox21.TabIndex = 2
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "スペクトル型別の恒星の色"
        '
        'UsrConColor2SpectrumM
        '
        Me.UsrConColor2SpectrumM.color1 = System.Drawing.Color.Red
        Me.UsrConColor2SpectrumM.Location = New System.Drawing.Point(6, 88)
        Me.UsrConColor2SpectrumM.Name = "UsrConColor2SpectrumM"
        Me.UsrConColor2SpectrumM.Size = New System.Drawing.Size(148, 22)
        Me.UsrConColor2SpectrumM.TabIndex = 6
        Me.UsrConColor2SpectrumM.titleText = "・M型"
        '
        'UsrConColor2SpectrumK
        '
        Me.UsrConColor2SpectrumK.color1 = System.Drawing.Color.Orange
        Me.UsrConColor2SpectrumK.Location = New System.Drawing.Point(162, 64)
        Me.UsrConColor2SpectrumK.Name = "UsrConColor2SpectrumK"
        Me.UsrConColor2SpectrumK.Size = New System.Drawing.Size(148, 22)
        Me.UsrConColor2SpectrumK.TabIndex = 5
        Me.UsrConColor2SpectrumK.titleText = "・K型"
        '
        'UsrConColor2SpectrumG
        '
        Me.UsrConColor2SpectrumG.color1 = System.Drawing.Color.Yellow
        Me.UsrConColor2SpectrumG.Location = New System.Drawing.Point(6, 64)
        Me.UsrConColor2SpectrumG.Name = "UsrConColor2SpectrumG"
        Me.UsrConColor2SpectrumG.Size = New System.Drawing.Size(148, 22)
        Me.UsrConColor2SpectrumG.TabIndex = 4
        Me.UsrConColor2SpectrumG.titleText = "・G型"
        '
        'UsrConColor2SpectrumF
        '
        Me.UsrConColor2SpectrumF.color1 = System.Drawing.Color.Khaki
        Me.UsrConColor2SpectrumF.Location = New System.Drawing.Point(162, 40)
        Me.UsrConColor2SpectrumF.Name = "UsrConColor2SpectrumF"
        Me.UsrConColor2SpectrumF.Size = New System.Drawing.Size(148, 22)
        Me.UsrConColor2SpectrumF.TabIndex = 3
        Me.UsrConColor2SpectrumF.titleText = "・F型"
        '
        'UsrConColor2SpectrumA
        '
        Me.UsrConColor2SpectrumA.color1 = System.Drawing.Color.White
        Me.UsrConColor2SpectrumA.Location = New System.Drawing.Point(6, 40)
        Me.UsrConColor2SpectrumA.Name = "UsrConColor2SpectrumA"
        Me.UsrConColor2SpectrumA.Size = New System.Drawing.Size(148, 22)
        Me.UsrConColor2SpectrumA.TabIndex = 2
        Me.UsrConColor2SpectrumA.titleText = "・A型"
        '
        'UsrConColor2SpectrumB
        '
        Me.UsrConColor2SpectrumB.color1 = System.Drawing.Color.LightSkyBlue
        Me.UsrConColor2SpectrumB.Location = New System.Drawing.Point(162, 16)
        Me.UsrConColor2SpectrumB.Name = "UsrConColor2SpectrumB"
        Me.UsrConColor2SpectrumB.Size = New System.Drawing.Size(148, 22)
        Me.UsrConColor2SpectrumB.TabIndex = 1
        Me.UsrConColor2SpectrumB.titleText = "・B型"
        '
        'UsrConColor2SpectrumO
        '
        Me.UsrConColor2SpectrumO.color1 = System.Drawing.Color.DeepSkyBlue
        Me.UsrConColor2SpectrumO.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColor2SpectrumO.Name = "UsrConColor2SpectrumO"
        Me.UsrConColor2SpectrumO.Size = New System.Drawing.Size(148, 22)
        Me.UsrConColor2SpectrumO.TabIndex = 0
        Me.UsrConColor2SpectrumO.titleText = "・O型"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.UsrConColorAmanogawa)
        Me.GroupBox11.Controls.Add(Me.UsrConColorKose)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 107)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(324, 60)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "恒星・天の川の色"
        '
        'UsrConColorAmanogawa
        '
        Me.UsrConColorAmanogawa.color1 = System.Drawing.Color.White
        Me.UsrConColorAmanogawa.color2 = System.Drawing.Color.LightSteelBlue
        Me.UsrConColorAmanogawa.color3 = System.Drawing.Color.Silver
        Me.UsrConColorAmanogawa.color4 = System.Drawing.Color.Black
        Me.UsrConColorAmanogawa.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorAmanogawa.Name = "UsrConColorAmanogawa"
        Me.UsrConColorAmanogawa.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorAmanogawa.TabIndex = 1
        Me.UsrConColorAmanogawa.titleText = "・天の川"
        '
        'UsrConColorKose
        '
        Me.UsrConColorKose.color1 = System.Drawing.Color.Yellow
        Me.UsrConColorKose.color2 = System.Drawing.Color.Gold
        Me.UsrConColorKose.color3 = System.Drawing.Color.White
        Me.UsrConColorKose.color4 = System.Drawing.Color.Black
        Me.UsrConColorKose.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorKose.Name = "UsrConColorKose"
        Me.UsrConColorKose.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorKose.TabIndex = 0
        Me.UsrConColorKose.titleText = "・恒星"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox25)
        Me.TabPage2.Controls.Add(Me.GroupBox15)
        Me.TabPage2.Controls.Add(Me.GroupBox22)
        Me.TabPage2.Location = New System.Drawing.Point(4, 40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(332, 522)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "色(太陽系)"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.UsrConColorPluto)
        Me.GroupBox25.Controls.Add(Me.UsrConColorNeptune)
        Me.GroupBox25.Controls.Add(Me.UsrConColorSaturnLine)
        Me.GroupBox25.Controls.Add(Me.UsrConColorSaturn)
        Me.GroupBox25.Controls.Add(Me.UsrConColorUranus)
        Me.GroupBox25.Controls.Add(Me.UsrConColorJupiterLIne)
        Me.GroupBox25.Controls.Add(Me.UsrConColorJupiter)
        Me.GroupBox25.Controls.Add(Me.UsrConColorMars)
        Me.GroupBox25.Controls.Add(Me.UsrConColorVenus)
        Me.GroupBox25.Controls.Add(Me.UsrConColorMarsLine)
        Me.GroupBox25.Controls.Add(Me.UsrConColorMercury)
        Me.GroupBox25.Location = New System.Drawing.Point(3, 127)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(324, 240)
        Me.GroupBox25.TabIndex = 1
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "惑星・準惑星の色"
        '
        'UsrConColorPluto
        '
        Me.UsrConColorPluto.color1 = System.Drawing.Color.Gray
        Me.UsrConColorPluto.color2 = System.Drawing.Color.Silver
        Me.UsrConColorPluto.color3 = System.Drawing.Color.White
        Me.UsrConColorPluto.color4 = System.Drawing.Color.Black
        Me.UsrConColorPluto.Location = New System.Drawing.Point(6, 216)
        Me.UsrConColorPluto.Name = "UsrConColorPluto"
        Me.UsrConColorPluto.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorPluto.TabIndex = 10
        Me.UsrConColorPluto.titleText = "・冥王星"
        '
        'UsrConColorNeptune
        '
        Me.UsrConColorNeptune.color1 = System.Drawing.Color.Blue
        Me.UsrConColorNeptune.color2 = System.Drawing.Color.RoyalBlue
        Me.UsrConColorNeptune.color3 = System.Drawing.Color.White
        Me.UsrConColorNeptune.color4 = System.Drawing.Color.Black
        Me.UsrConColorNeptune.Location = New System.Drawing.Point(6, 196)
        Me.UsrConColorNeptune.Name = "UsrConColorNeptune"
        Me.UsrConColorNeptune.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorNeptune.TabIndex = 9
        Me.UsrConColorNeptune.titleText = "・海王星"
        '
        'UsrConColorSaturnLine
        '
        Me.UsrConColorSaturnLine.color1 = System.Drawing.Color.White
        Me.UsrConColorSaturnLine.color2 = System.Drawing.Color.Brown
        Me.UsrConColorSaturnLine.color3 = System.Drawing.Color.Gray
        Me.UsrConColorSaturnLine.color4 = System.Drawing.Color.Black
        Me.UsrConColorSaturnLine.Location = New System.Drawing.Point(6, 156)
        Me.UsrConColorSaturnLine.Name = "UsrConColorSaturnLine"
        Me.UsrConColorSaturnLine.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorSaturnLine.TabIndex = 7
        Me.UsrConColorSaturnLine.titleText = "・土星（模様）"
        '
        'UsrConColorSaturn
        '
        Me.UsrConColorSaturn.color1 = System.Drawing.Color.Khaki
        Me.UsrConColorSaturn.color2 = System.Drawing.Color.Gold
        Me.UsrConColorSaturn.color3 = System.Drawing.Color.White
        Me.UsrConColorSaturn.color4 = System.Drawing.Color.Black
        Me.UsrConColorSaturn.Location = New System.Drawing.Point(6, 136)
        Me.UsrConColorSaturn.Name = "UsrConColorSaturn"
        Me.UsrConColorSaturn.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorSaturn.TabIndex = 6
        Me.UsrConColorSaturn.titleText = "・土星"
        '
        'UsrConColorUranus
        '
        Me.UsrConColorUranus.color1 = System.Drawing.Color.Aqua
        Me.UsrConColorUranus.color2 = System.Drawing.Color.LightBlue
        Me.UsrConColorUranus.color3 = System.Drawing.Color.White
        Me.UsrConColorUranus.color4 = System.Drawing.Color.Black
        Me.UsrConColorUranus.Location = New System.Drawing.Point(6, 176)
        Me.UsrConColorUranus.Name = "UsrConColorUranus"
        Me.UsrConColorUranus.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorUranus.TabIndex = 8
        Me.UsrConColorUranus.titleText = "・天王星"
        '
        'UsrConColorJupiterLIne
        '
        Me.UsrConColorJupiterLIne.color1 = System.Drawing.Color.White
        Me.UsrConColorJupiterLIne.color2 = System.Drawing.Color.Brown
        Me.UsrConColorJupiterLIne.color3 = System.Drawing.Color.Gray
        Me.UsrConColorJupiterLIne.color4 = System.Drawing.Color.Black
        Me.UsrConColorJupiterLIne.Location = New System.Drawing.Point(6, 116)
        Me.UsrConColorJupiterLIne.Name = "UsrConColorJupiterLIne"
        Me.UsrConColorJupiterLIne.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorJupiterLIne.TabIndex = 5
        Me.UsrConColorJupiterLIne.titleText = "・木星（模様）"
        '
        'UsrConColorJupiter
        '
        Me.UsrConColorJupiter.color1 = System.Drawing.Color.Orange
        Me.UsrConColorJupiter.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorJupiter.color3 = System.Drawing.Color.White
        Me.UsrConColorJupiter.color4 = System.Drawing.Color.Black
        Me.UsrConColorJupiter.Location = New System.Drawing.Point(6, 96)
        Me.UsrConColorJupiter.Name = "UsrConColorJupiter"
        Me.UsrConColorJupiter.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorJupiter.TabIndex = 4
        Me.UsrConColorJupiter.titleText = "・木星"
        '
        'UsrConColorMars
        '
        Me.UsrConColorMars.color1 = System.Drawing.Color.OrangeRed
        Me.UsrConColorMars.color2 = System.Drawing.Color.Red
        Me.UsrConColorMars.color3 = System.Drawing.Color.White
        Me.UsrConColorMars.color4 = System.Drawing.Color.Black
        Me.UsrConColorMars.Location = New System.Drawing.Point(6, 56)
        Me.UsrConColorMars.Name = "UsrConColorMars"
        Me.UsrConColorMars.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorMars.TabIndex = 2
        Me.UsrConColorMars.titleText = "・火星"
        '
        'UsrConColorVenus
        '
        Me.UsrConColorVenus.color1 = System.Drawing.Color.Gold
        Me.UsrConColorVenus.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorVenus.color3 = System.Drawing.Color.White
        Me.UsrConColorVenus.color4 = System.Drawing.Color.Black
        Me.UsrConColorVenus.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorVenus.Name = "UsrConColorVenus"
        Me.UsrConColorVenus.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorVenus.TabIndex = 1
        Me.UsrConColorVenus.titleText = "・金星"
        '
        'UsrConColorMarsLine
        '
        Me.UsrConColorMarsLine.color1 = System.Drawing.Color.White
        Me.UsrConColorMarsLine.color2 = System.Drawing.Color.Brown
        Me.UsrConColorMarsLine.color3 = System.Drawing.Color.Gray
        Me.UsrConColorMarsLine.color4 = System.Drawing.Color.Black
        Me.UsrConColorMarsLine.Location = New System.Drawing.Point(6, 76)
        Me.UsrConColorMarsLine.Name = "UsrConColorMarsLine"
        Me.UsrConColorMarsLine.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorMarsLine.TabIndex = 3
        Me.UsrConColorMarsLine.titleText = "・火星（模様）"
        '
        'UsrConColorMercury
        '
        Me.UsrConColorMercury.color1 = System.Drawing.Color.Silver
        Me.UsrConColorMercury.color2 = System.Drawing.Color.Gray
        Me.UsrConColorMercury.color3 = System.Drawing.Color.White
        Me.UsrConColorMercury.color4 = System.Drawing.Color.Black
        Me.UsrConColorMercury.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorMercury.Name = "UsrConColorMercury"
        Me.UsrConColorMercury.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorMercury.TabIndex = 0
        Me.UsrConColorMercury.titleText = "・水星"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.UsrConColorMoonDay)
        Me.GroupBox15.Controls.Add(Me.UsrConColorMoon)
        Me.GroupBox15.Controls.Add(Me.UsrConColorSunset)
        Me.GroupBox15.Controls.Add(Me.UsrConColorMoonKage)
        Me.GroupBox15.Controls.Add(Me.UsrConColorSun)
        Me.GroupBox15.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(324, 120)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "太陽・月の色"
        '
        'UsrConColorMoonDay
        '
        Me.UsrConColorMoonDay.color1 = System.Drawing.Color.White
        Me.UsrConColorMoonDay.color2 = System.Drawing.Color.LightYellow
        Me.UsrConColorMoonDay.color3 = System.Drawing.Color.Yellow
        Me.UsrConColorMoonDay.color4 = System.Drawing.Color.Black
        Me.UsrConColorMoonDay.Location = New System.Drawing.Point(6, 96)
        Me.UsrConColorMoonDay.Name = "UsrConColorMoonDay"
        Me.UsrConColorMoonDay.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorMoonDay.TabIndex = 4
        Me.UsrConColorMoonDay.titleText = "・月（昼間）"
        '
        'UsrConColorMoon
        '
        Me.UsrConColorMoon.color1 = System.Drawing.Color.LightYellow
        Me.UsrConColorMoon.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorMoon.color3 = System.Drawing.Color.White
        Me.UsrConColorMoon.color4 = System.Drawing.Color.Black
        Me.UsrConColorMoon.Location = New System.Drawing.Point(6, 56)
        Me.UsrConColorMoon.Name = "UsrConColorMoon"
        Me.UsrConColorMoon.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorMoon.TabIndex = 2
        Me.UsrConColorMoon.titleText = "・月"
        '
        'UsrConColorSunset
        '
        Me.UsrConColorSunset.color1 = System.Drawing.Color.OrangeRed
        Me.UsrConColorSunset.color2 = System.Drawing.Color.Orange
        Me.UsrConColorSunset.color3 = System.Drawing.Color.White
        Me.UsrConColorSunset.color4 = System.Drawing.Color.Black
        Me.UsrConColorSunset.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorSunset.Name = "UsrConColorSunset"
        Me.UsrConColorSunset.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorSunset.TabIndex = 1
        Me.UsrConColorSunset.titleText = "・太陽(地平線付近)"
        '
        'UsrConColorMoonKage
        '
        Me.UsrConColorMoonKage.color1 = System.Drawing.Color.Black
        Me.UsrConColorMoonKage.color2 = System.Drawing.Color.DimGray
        Me.UsrConColorMoonKage.color3 = System.Drawing.Color.Gray
        Me.UsrConColorMoonKage.color4 = System.Drawing.Color.White
        Me.UsrConColorMoonKage.Location = New System.Drawing.Point(6, 76)
        Me.UsrConColorMoonKage.Name = "UsrConColorMoonKage"
        Me.UsrConColorMoonKage.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorMoonKage.TabIndex = 3
        Me.UsrConColorMoonKage.titleText = "・月の影"
        '
        'UsrConColorSun
        '
        Me.UsrConColorSun.color1 = System.Drawing.Color.Gold
        Me.UsrConColorSun.color2 = System.Drawing.Color.Orange
        Me.UsrConColorSun.color3 = System.Drawing.Color.White
        Me.UsrConColorSun.color4 = System.Drawing.Color.Black
        Me.UsrConColorSun.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorSun.Name = "UsrConColorSun"
        Me.UsrConColorSun.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorSun.TabIndex = 0
        Me.UsrConColorSun.titleText = "・太陽"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.UsrConColorMeteor)
        Me.GroupBox22.Controls.Add(Me.UsrConColorComet)
        Me.GroupBox22.Location = New System.Drawing.Point(3, 371)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(324, 60)
        Me.GroupBox22.TabIndex = 2
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "彗星・流星群の色"
        '
        'UsrConColorMeteor
        '
        Me.UsrConColorMeteor.color1 = System.Drawing.Color.Aqua
        Me.UsrConColorMeteor.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorMeteor.color3 = System.Drawing.Color.White
        Me.UsrConColorMeteor.color4 = System.Drawing.Color.Black
        Me.UsrConColorMeteor.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorMeteor.Name = "UsrConColorMeteor"
        Me.UsrConColorMeteor.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorMeteor.TabIndex = 1
        Me.UsrConColorMeteor.titleText = "・流星群"
        '
        'UsrConColorComet
        '
        Me.UsrConColorComet.color1 = System.Drawing.Color.White
        Me.UsrConColorComet.color2 = System.Drawing.Color.Aqua
        Me.UsrConColorComet.color3 = System.Drawing.Color.Yellow
        Me.UsrConColorComet.color4 = System.Drawing.Color.Black
        Me.UsrConColorComet.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorComet.Name = "UsrConColorComet"
        Me.UsrConColorComet.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorComet.TabIndex = 0
        Me.UsrConColorComet.titleText = "・彗星"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox20)
        Me.TabPage4.Controls.Add(Me.GroupBox17)
        Me.TabPage4.Controls.Add(Me.GroupBox14)
        Me.TabPage4.Controls.Add(Me.GroupBox16)
        Me.TabPage4.Location = New System.Drawing.Point(4, 40)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(332, 522)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "色(文字・線)"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.UsrConColorKeshikiDay)
        Me.GroupBox20.Controls.Add(Me.UsrConColorKeshiki)
        Me.GroupBox20.Location = New System.Drawing.Point(3, 435)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(324, 60)
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "景色の色"
        '
        'UsrConColorKeshikiDay
        '
        Me.UsrConColorKeshikiDay.color1 = System.Drawing.Color.DarkGreen
        Me.UsrConColorKeshikiDay.color2 = System.Drawing.Color.Gray
        Me.UsrConColorKeshikiDay.color3 = System.Drawing.Color.White
        Me.UsrConColorKeshikiDay.color4 = System.Drawing.Color.Black
        Me.UsrConColorKeshikiDay.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorKeshikiDay.Name = "UsrConColorKeshikiDay"
        Me.UsrConColorKeshikiDay.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorKeshikiDay.TabIndex = 1
        Me.UsrConColorKeshikiDay.titleText = "・景色（昼間）"
        '
        'UsrConColorKeshiki
        '
        Me.UsrConColorKeshiki.color1 = System.Drawing.Color.Black
        Me.UsrConColorKeshiki.color2 = System.Drawing.Color.DarkGreen
        Me.UsrConColorKeshiki.color3 = System.Drawing.Color.Gray
        Me.UsrConColorKeshiki.color4 = System.Drawing.Color.White
        Me.UsrConColorKeshiki.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorKeshiki.Name = "UsrConColorKeshiki"
        Me.UsrConColorKeshiki.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorKeshiki.TabIndex = 0
        Me.UsrConColorKeshiki.titleText = "・景色"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineKodo)
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineKisetsu)
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineHoui)
        Me.GroupBox17.Controls.Add(Me.UsrConColorLineSeiza)
        Me.GroupBox17.Location = New System.Drawing.Point(3, 331)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(324, 100)
        Me.GroupBox17.TabIndex = 2
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "星野内の線の色"
        '
        'UsrConColorLineKodo
        '
        Me.UsrConColorLineKodo.color1 = System.Drawing.Color.White
        Me.UsrConColorLineKodo.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorLineKodo.color3 = System.Drawing.Color.Red
        Me.UsrConColorLineKodo.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineKodo.Location = New System.Drawing.Point(6, 56)
        Me.UsrConColorLineKodo.Name = "UsrConColorLineKodo"
        Me.UsrConColorLineKodo.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorLineKodo.TabIndex = 2
        Me.UsrConColorLineKodo.titleText = "・高度線"
        '
        'UsrConColorLineKisetsu
        '
        Me.UsrConColorLineKisetsu.color1 = System.Drawing.Color.Orange
        Me.UsrConColorLineKisetsu.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorLineKisetsu.color3 = System.Drawing.Color.White
        Me.UsrConColorLineKisetsu.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineKisetsu.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorLineKisetsu.Name = "UsrConColorLineKisetsu"
        Me.UsrConColorLineKisetsu.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorLineKisetsu.TabIndex = 1
        Me.UsrConColorLineKisetsu.titleText = "・季節線"
        '
        'UsrConColorLineHoui
        '
        Me.UsrConColorLineHoui.color1 = System.Drawing.Color.White
        Me.UsrConColorLineHoui.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorLineHoui.color3 = System.Drawing.Color.Red
        Me.UsrConColorLineHoui.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineHoui.Location = New System.Drawing.Point(6, 76)
        Me.UsrConColorLineHoui.Name = "UsrConColorLineHoui"
        Me.UsrConColorLineHoui.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorLineHoui.TabIndex = 3
        Me.UsrConColorLineHoui.titleText = "・方位線"
        '
        'UsrConColorLineSeiza
        '
        Me.UsrConColorLineSeiza.color1 = System.Drawing.Color.SkyBlue
        Me.UsrConColorLineSeiza.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorLineSeiza.color3 = System.Drawing.Color.White
        Me.UsrConColorLineSeiza.color4 = System.Drawing.Color.Black
        Me.UsrConColorLineSeiza.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorLineSeiza.Name = "UsrConColorLineSeiza"
        Me.UsrConColorLineSeiza.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorLineSeiza.TabIndex = 0
        Me.UsrConColorLineSeiza.titleText = "・星座線"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.UsrConColorHRNum)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNumMessier)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameMessier)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameMeteor)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameComet)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameKisetsu)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameKose)
        Me.GroupBox14.Controls.Add(Me.UsrConColorGetsure)
        Me.GroupBox14.Controls.Add(Me.UsrConColorNameSeiza)
        Me.GroupBox14.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(324, 200)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "星野内の文字の色"
        '
        'UsrConColorHRNum
        '
        Me.UsrConColorHRNum.color1 = System.Drawing.Color.White
        Me.UsrConColorHRNum.color2 = System.Drawing.Color.Black
        Me.UsrConColorHRNum.color3 = System.Drawing.Color.Yellow
        Me.UsrConColorHRNum.color4 = System.Drawing.Color.Red
        Me.UsrConColorHRNum.Location = New System.Drawing.Point(6, 176)
        Me.UsrConColorHRNum.Name = "UsrConColorHRNum"
        Me.UsrConColorHRNum.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorHRNum.TabIndex = 8
        Me.UsrConColorHRNum.titleText = "・HR番号"
        '
        'UsrConColorNumMessier
        '
        Me.UsrConColorNumMessier.color1 = System.Drawing.Color.White
        Me.UsrConColorNumMessier.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorNumMessier.color3 = System.Drawing.Color.Aqua
        Me.UsrConColorNumMessier.color4 = System.Drawing.Color.Black
        Me.UsrConColorNumMessier.Location = New System.Drawing.Point(6, 136)
        Me.UsrConColorNumMessier.Name = "UsrConColorNumMessier"
        Me.UsrConColorNumMessier.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorNumMessier.TabIndex = 6
        Me.UsrConColorNumMessier.titleText = "・メシエ番号"
        '
        'UsrConColorNameMessier
        '
        Me.UsrConColorNameMessier.color1 = System.Drawing.Color.White
        Me.UsrConColorNameMessier.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorNameMessier.color3 = System.Drawing.Color.Aqua
        Me.UsrConColorNameMessier.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameMessier.Location = New System.Drawing.Point(6, 156)
        Me.UsrConColorNameMessier.Name = "UsrConColorNameMessier"
        Me.UsrConColorNameMessier.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorNameMessier.TabIndex = 7
        Me.UsrConColorNameMessier.titleText = "・星雲名等"
        '
        'UsrConColorNameMeteor
        '
        Me.UsrConColorNameMeteor.color1 = System.Drawing.Color.Aqua
        Me.UsrConColorNameMeteor.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorNameMeteor.color3 = System.Drawing.Color.White
        Me.UsrConColorNameMeteor.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameMeteor.Location = New System.Drawing.Point(6, 116)
        Me.UsrConColorNameMeteor.Name = "UsrConColorNameMeteor"
        Me.UsrConColorNameMeteor.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorNameMeteor.TabIndex = 5
        Me.UsrConColorNameMeteor.titleText = "・流星群名"
        '
        'UsrConColorNameComet
        '
        Me.UsrConColorNameComet.color1 = System.Drawing.Color.White
        Me.UsrConColorNameComet.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorNameComet.color3 = System.Drawing.Color.Aqua
        Me.UsrConColorNameComet.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameComet.Location = New System.Drawing.Point(6, 96)
        Me.UsrConColorNameComet.Name = "UsrConColorNameComet"
        Me.UsrConColorNameComet.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorNameComet.TabIndex = 4
        Me.UsrConColorNameComet.titleText = "・彗星名"
        '
        'UsrConColorNameKisetsu
        '
        Me.UsrConColorNameKisetsu.color1 = System.Drawing.Color.Orange
        Me.UsrConColorNameKisetsu.color2 = System.Drawing.Color.Yellow
        Me.UsrConColorNameKisetsu.color3 = System.Drawing.Color.White
        Me.UsrConColorNameKisetsu.color4 = System.Drawing.Color.Black
        Me.UsrConColorNameKisetsu.Location = New System.Drawing.Point(6, 56)
        Me.UsrConColorNameKisetsu.Name = "UsrConColorNameKisetsu"
        Me.UsrConColorNameKisetsu.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorNameKisetsu.TabIndex = 2
        Me.UsrConColorNameKisetsu.titleText = "・季節線名"
        '
        'UsrConColorNameKose
        '
        Me.UsrConColorNameKose.color1 = System.Drawing.Color.White
        Me.UsrConColorNameKose.color2 = System.Drawing.Color.Black
        Me.UsrConColorNameKose.color3 = System.Drawing.Color.Yellow
        Me.UsrConColorNameKose.color4 = System.Drawing.Color.Red
        Me.UsrConColorNameKose.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorNameKose.Name = "UsrConColorNameKose"
        Me.UsrConColorNameKose.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorNameKose.TabIndex = 1
        Me.UsrConColorNameKose.titleText = "・恒星名"
        '
        'UsrConColorGetsure
        '
        Me.UsrConColorGetsure.color1 = System.Drawing.Color.Yellow
        Me.UsrConColorGetsure.color2 = System.Drawing.Color.Red
        Me.UsrConColorGetsure.color3 = System.Drawing.Color.White
        Me.UsrConColorGetsure.color4 = System.Drawing.Color.Black
        Me.UsrConColorGetsure.Location = New System.Drawing.Point(6, 76)
        Me.UsrConColorGetsure.Name = "UsrConColorGetsure"
        Me.UsrConColorGetsure.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorGetsure.TabIndex = 3
        Me.UsrConColorGetsure.titleText = "・月齢"
        '
        'UsrConColorNameSeiza
        '
        Me.UsrConColorNameSeiza.color1 = System.Drawing.Color.White
        Me.UsrConColorNameSeiza.color2 = System.Drawing.Color.Black
        Me.UsrConColorNameSeiza.color3 = System.Drawing.Color.Yellow
        Me.UsrConColorNameSeiza.color4 = System.Drawing.Color.Red
        Me.UsrConColorNameSeiza.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorNameSeiza.Name = "UsrConColorNameSeiza"
        Me.UsrConColorNameSeiza.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorNameSeiza.TabIndex = 0
        Me.UsrConColorNameSeiza.titleText = "・星座名"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.UsrConColorText)
        Me.GroupBox16.Controls.Add(Me.UsrConColorTokeiHokui)
        Me.GroupBox16.Controls.Add(Me.UsrConColorLocation)
        Me.GroupBox16.Controls.Add(Me.UsrConColorGDayJST)
        Me.GroupBox16.Controls.Add(Me.UsrConColorHoui)
        Me.GroupBox16.Location = New System.Drawing.Point(3, 207)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(324, 120)
        Me.GroupBox16.TabIndex = 1
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "外わくの文字の色"
        '
        'UsrConColorText
        '
        Me.UsrConColorText.color1 = System.Drawing.Color.Black
        Me.UsrConColorText.color2 = System.Drawing.Color.White
        Me.UsrConColorText.color3 = System.Drawing.Color.Red
        Me.UsrConColorText.color4 = System.Drawing.Color.Blue
        Me.UsrConColorText.Location = New System.Drawing.Point(6, 96)
        Me.UsrConColorText.Name = "UsrConColorText"
        Me.UsrConColorText.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorText.TabIndex = 4
        Me.UsrConColorText.titleText = "・その他"
        '
        'UsrConColorTokeiHokui
        '
        Me.UsrConColorTokeiHokui.color1 = System.Drawing.Color.Black
        Me.UsrConColorTokeiHokui.color2 = System.Drawing.Color.White
        Me.UsrConColorTokeiHokui.color3 = System.Drawing.Color.Red
        Me.UsrConColorTokeiHokui.color4 = System.Drawing.Color.Blue
        Me.UsrConColorTokeiHokui.Location = New System.Drawing.Point(6, 56)
        Me.UsrConColorTokeiHokui.Name = "UsrConColorTokeiHokui"
        Me.UsrConColorTokeiHokui.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorTokeiHokui.TabIndex = 2
        Me.UsrConColorTokeiHokui.titleText = "・経緯度"
        '
        'UsrConColorLocation
        '
        Me.UsrConColorLocation.color1 = System.Drawing.Color.Black
        Me.UsrConColorLocation.color2 = System.Drawing.Color.White
        Me.UsrConColorLocation.color3 = System.Drawing.Color.Red
        Me.UsrConColorLocation.color4 = System.Drawing.Color.Blue
        Me.UsrConColorLocation.Location = New System.Drawing.Point(6, 36)
        Me.UsrConColorLocation.Name = "UsrConColorLocation"
        Me.UsrConColorLocation.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorLocation.TabIndex = 1
        Me.UsrConColorLocation.titleText = "・観測地"
        '
        'UsrConColorGDayJST
        '
        Me.UsrConColorGDayJST.color1 = System.Drawing.Color.Black
        Me.UsrConColorGDayJST.color2 = System.Drawing.Color.White
        Me.UsrConColorGDayJST.color3 = System.Drawing.Color.Red
        Me.UsrConColorGDayJST.color4 = System.Drawing.Color.Blue
        Me.UsrConColorGDayJST.Location = New System.Drawing.Point(6, 76)
        Me.UsrConColorGDayJST.Name = "UsrConColorGDayJST"
        Me.UsrConColorGDayJST.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorGDayJST.TabIndex = 3
        Me.UsrConColorGDayJST.titleText = "・日時"
        '
        'UsrConColorHoui
        '
        Me.UsrConColorHoui.color1 = System.Drawing.Color.Black
        Me.UsrConColorHoui.color2 = System.Drawing.Color.White
        Me.UsrConColorHoui.color3 = System.Drawing.Color.Red
        Me.UsrConColorHoui.color4 = System.Drawing.Color.Blue
        Me.UsrConColorHoui.Location = New System.Drawing.Point(6, 16)
        Me.UsrConColorHoui.Name = "UsrConColorHoui"
        Me.UsrConColorHoui.Size = New System.Drawing.Size(290, 19)
        Me.UsrConColorHoui.TabIndex = 0
        Me.UsrConColorHoui.titleText = "・方位"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.ComboBoxShi)
        Me.GroupBox1.Controls.Add(Me.ComboBoxKen)
        Me.GroupBox1.Controls.Add(Me.ComboBoxZoom)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 62)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "観測日時・観測地"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 41)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(47, 12)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "・観測地"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(6, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(59, 12)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "・観測日時"
        '
        'ComboBoxShi
        '
        Me.ComboBoxShi.FormattingEnabled = True
        Me.ComboBoxShi.Location = New System.Drawing.Point(186, 37)
        Me.ComboBoxShi.Name = "ComboBoxShi"
        Me.ComboBoxShi.Size = New System.Drawing.Size(90, 20)
        Me.ComboBoxShi.TabIndex = 30
        '
        'ComboBoxKen
        '
        Me.ComboBoxKen.FormattingEnabled = True
        Me.ComboBoxKen.Location = New System.Drawing.Point(112, 37)
        Me.ComboBoxKen.Name = "ComboBoxKen"
        Me.ComboBoxKen.Size = New System.Drawing.Size(70, 20)
        Me.ComboBoxKen.TabIndex = 29
        '
        'ComboBoxZoom
        '
        Me.ComboBoxZoom.FormattingEnabled = True
        Me.ComboBoxZoom.Items.AddRange(New Object() {"50%", "60%", "70%", "80%", "90%", "100%", "120%", "150%", "200%", "300%", "400%"})
        Me.ComboBoxZoom.Location = New System.Drawing.Point(280, 37)
        Me.ComboBoxZoom.Name = "ComboBoxZoom"
        Me.ComboBoxZoom.Size = New System.Drawing.Size(54, 20)
        Me.ComboBoxZoom.TabIndex = 31
    End Sub

End Class
