Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.CheckBoxSeiza76.TabIndex = 75
        Me.CheckBoxSeiza76.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza75
        '
        Me.CheckBoxSeiza75.AutoSize = True
        Me.CheckBoxSeiza75.Location = New System.Drawing.Point(220, 401)
        Me.CheckBoxSeiza75.Name = "CheckBoxSeiza75"
        Me.CheckBoxSeiza75.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza75.TabIndex = 74
        Me.CheckBoxSeiza75.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza74
        '
        Me.CheckBoxSeiza74.AutoSize = True
        Me.CheckBoxSeiza74.Location = New System.Drawing.Point(114, 401)
        Me.CheckBoxSeiza74.Name = "CheckBoxSeiza74"
        Me.CheckBoxSeiza74.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza74.TabIndex = 73
        Me.CheckBoxSeiza74.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza73
        '
        Me.CheckBoxSeiza73.AutoSize = True
        Me.CheckBoxSeiza73.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza73.Location = New System.Drawing.Point(7, 400)
        Me.CheckBoxSeiza73.Name = "CheckBoxSeiza73"
        Me.CheckBoxSeiza73.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza73.TabIndex = 72
        Me.CheckBoxSeiza73.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza72
        '
        Me.CheckBoxSeiza72.AutoSize = True
        Me.CheckBoxSeiza72.Location = New System.Drawing.Point(220, 385)
        Me.CheckBoxSeiza72.Name = "CheckBoxSeiza72"
        Me.CheckBoxSeiza72.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza72.TabIndex = 71
        Me.CheckBoxSeiza72.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza71
        '
        Me.CheckBoxSeiza71.AutoSize = True
        Me.CheckBoxSeiza71.Location = New System.Drawing.Point(114, 385)
        Me.CheckBoxSeiza71.Name = "CheckBoxSeiza71"
        Me.CheckBoxSeiza71.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza71.TabIndex = 70
        Me.CheckBoxSeiza71.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza70
        '
        Me.CheckBoxSeiza70.AutoSize = True
        Me.CheckBoxSeiza70.Location = New System.Drawing.Point(7, 384)
        Me.CheckBoxSeiza70.Name = "CheckBoxSeiza70"
        Me.CheckBoxSeiza70.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza70.TabIndex = 69
        Me.CheckBoxSeiza70.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza69
        '
        Me.CheckBoxSeiza69.AutoSize = True
        Me.CheckBoxSeiza69.Location = New System.Drawing.Point(220, 369)
        Me.CheckBoxSeiza69.Name = "CheckBoxSeiza69"
        Me.CheckBoxSeiza69.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza69.TabIndex = 68
        Me.CheckBoxSeiza69.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza68
        '
        Me.CheckBoxSeiza68.AutoSize = True
        Me.CheckBoxSeiza68.Location = New System.Drawing.Point(114, 370)
        Me.CheckBoxSeiza68.Name = "CheckBoxSeiza68"
        Me.CheckBoxSeiza68.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza68.TabIndex = 67
        Me.CheckBoxSeiza68.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza67
        '
        Me.CheckBoxSeiza67.AutoSize = True
        Me.CheckBoxSeiza67.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza67.Location = New System.Drawing.Point(7, 369)
        Me.CheckBoxSeiza67.Name = "CheckBoxSeiza67"
        Me.CheckBoxSeiza67.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza67.TabIndex = 66
        Me.CheckBoxSeiza67.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza66
        '
        Me.CheckBoxSeiza66.AutoSize = True
        Me.CheckBoxSeiza66.Location = New System.Drawing.Point(220, 354)
        Me.CheckBoxSeiza66.Name = "CheckBoxSeiza66"
        Me.CheckBoxSeiza66.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza66.TabIndex = 65
        Me.CheckBoxSeiza66.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza65
        '
        Me.CheckBoxSeiza65.AutoSize = True
        Me.CheckBoxSeiza65.Location = New System.Drawing.Point(114, 354)
        Me.CheckBoxSeiza65.Name = "CheckBoxSeiza65"
        Me.CheckBoxSeiza65.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza65.TabIndex = 64
        Me.CheckBoxSeiza65.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza64
        '
        Me.CheckBoxSeiza64.AutoSize = True
        Me.CheckBoxSeiza64.Location = New System.Drawing.Point(7, 353)
        Me.CheckBoxSeiza64.Name = "CheckBoxSeiza64"
        Me.CheckBoxSeiza64.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza64.TabIndex = 63
        Me.CheckBoxSeiza64.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza63
        '
        Me.CheckBoxSeiza63.AutoSize = True
        Me.CheckBoxSeiza63.Location = New System.Drawing.Point(220, 338)
        Me.CheckBoxSeiza63.Name = "CheckBoxSeiza63"
        Me.CheckBoxSeiza63.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza63.TabIndex = 62
        Me.CheckBoxSeiza63.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza62
        '
        Me.CheckBoxSeiza62.AutoSize = True
        Me.CheckBoxSeiza62.Location = New System.Drawing.Point(114, 338)
        Me.CheckBoxSeiza62.Name = "CheckBoxSeiza62"
        Me.CheckBoxSeiza62.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza62.TabIndex = 61
        Me.CheckBoxSeiza62.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza61
        '
        Me.CheckBoxSeiza61.AutoSize = True
        Me.CheckBoxSeiza61.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza61.Location = New System.Drawing.Point(7, 338)
        Me.CheckBoxSeiza61.Name = "CheckBoxSeiza61"
        Me.CheckBoxSeiza61.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza61.TabIndex = 60
        Me.CheckBoxSeiza61.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza60
        '
        Me.CheckBoxSeiza60.AutoSize = True
        Me.CheckBoxSeiza60.Location = New System.Drawing.Point(220, 323)
        Me.CheckBoxSeiza60.Name = "CheckBoxSeiza60"
        Me.CheckBoxSeiza60.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza60.TabIndex = 59
        Me.CheckBoxSeiza60.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza59
        '
        Me.CheckBoxSeiza59.AutoSize = True
        Me.CheckBoxSeiza59.Location = New System.Drawing.Point(114, 323)
        Me.CheckBoxSeiza59.Name = "CheckBoxSeiza59"
        Me.CheckBoxSeiza59.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza59.TabIndex = 58
        Me.CheckBoxSeiza59.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza58
        '
        Me.CheckBoxSeiza58.AutoSize = True
        Me.CheckBoxSeiza58.Location = New System.Drawing.Point(7, 322)
        Me.CheckBoxSeiza58.Name = "CheckBoxSeiza58"
        Me.CheckBoxSeiza58.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza58.TabIndex = 57
        Me.CheckBoxSeiza58.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza57
        '
        Me.CheckBoxSeiza57.AutoSize = True
        Me.CheckBoxSeiza57.Location = New System.Drawing.Point(220, 308)
        Me.CheckBoxSeiza57.Name = "CheckBoxSeiza57"
        Me.CheckBoxSeiza57.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza57.TabIndex = 56
        Me.CheckBoxSeiza57.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza56
        '
        Me.CheckBoxSeiza56.AutoSize = True
        Me.CheckBoxSeiza56.Location = New System.Drawing.Point(114, 308)
        Me.CheckBoxSeiza56.Name = "CheckBoxSeiza56"
        Me.CheckBoxSeiza56.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza56.TabIndex = 55
        Me.CheckBoxSeiza56.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza55
        '
        Me.CheckBoxSeiza55.AutoSize = True
        Me.CheckBoxSeiza55.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza55.Location = New System.Drawing.Point(7, 307)
        Me.CheckBoxSeiza55.Name = "CheckBoxSeiza55"
        Me.CheckBoxSeiza55.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza55.TabIndex = 54
        Me.CheckBoxSeiza55.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza54
        '
        Me.CheckBoxSeiza54.AutoSize = True
        Me.CheckBoxSeiza54.Location = New System.Drawing.Point(220, 292)
        Me.CheckBoxSeiza54.Name = "CheckBoxSeiza54"
        Me.CheckBoxSeiza54.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza54.TabIndex = 53
        Me.CheckBoxSeiza54.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza53
        '
        Me.CheckBoxSeiza53.AutoSize = True
        Me.CheckBoxSeiza53.Location = New System.Drawing.Point(114, 292)
        Me.CheckBoxSeiza53.Name = "CheckBoxSeiza53"
        Me.CheckBoxSeiza53.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza53.TabIndex = 52
        Me.CheckBoxSeiza53.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza52
        '
        Me.CheckBoxSeiza52.AutoSize = True
        Me.CheckBoxSeiza52.Location = New System.Drawing.Point(7, 291)
        Me.CheckBoxSeiza52.Name = "CheckBoxSeiza52"
        Me.CheckBoxSeiza52.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza52.TabIndex = 51
        Me.CheckBoxSeiza52.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza51
        '
        Me.CheckBoxSeiza51.AutoSize = True
        Me.CheckBoxSeiza51.Location = New System.Drawing.Point(220, 277)
        Me.CheckBoxSeiza51.Name = "CheckBoxSeiza51"
        Me.CheckBoxSeiza51.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza51.TabIndex = 50
        Me.CheckBoxSeiza51.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza50
        '
        Me.CheckBoxSeiza50.AutoSize = True
        Me.CheckBoxSeiza50.Location = New System.Drawing.Point(114, 276)
        Me.CheckBoxSeiza50.Name = "CheckBoxSeiza50"
        Me.CheckBoxSeiza50.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza50.TabIndex = 49
        Me.CheckBoxSeiza50.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza49
        '
        Me.CheckBoxSeiza49.AutoSize = True
        Me.CheckBoxSeiza49.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza49.Location = New System.Drawing.Point(7, 276)
        Me.CheckBoxSeiza49.Name = "CheckBoxSeiza49"
        Me.CheckBoxSeiza49.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza49.TabIndex = 48
        Me.CheckBoxSeiza49.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza48
        '
        Me.CheckBoxSeiza48.AutoSize = True
        Me.CheckBoxSeiza48.Location = New System.Drawing.Point(220, 261)
        Me.CheckBoxSeiza48.Name = "CheckBoxSeiza48"
        Me.CheckBoxSeiza48.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza48.TabIndex = 47
        Me.CheckBoxSeiza48.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza47
        '
        Me.CheckBoxSeiza47.AutoSize = True
        Me.CheckBoxSeiza47.Location = New System.Drawing.Point(114, 261)
        Me.CheckBoxSeiza47.Name = "CheckBoxSeiza47"
        Me.CheckBoxSeiza47.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza47.TabIndex = 46
        Me.CheckBoxSeiza47.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza46
        '
        Me.CheckBoxSeiza46.AutoSize = True
        Me.CheckBoxSeiza46.Location = New System.Drawing.Point(7, 260)
        Me.CheckBoxSeiza46.Name = "CheckBoxSeiza46"
        Me.CheckBoxSeiza46.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza46.TabIndex = 45
        Me.CheckBoxSeiza46.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza45
        '
        Me.CheckBoxSeiza45.AutoSize = True
        Me.CheckBoxSeiza45.Location = New System.Drawing.Point(220, 246)
        Me.CheckBoxSeiza45.Name = "CheckBoxSeiza45"
        Me.CheckBoxSeiza45.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza45.TabIndex = 44
        Me.CheckBoxSeiza45.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza44
        '
        Me.CheckBoxSeiza44.AutoSize = True
        Me.CheckBoxSeiza44.Location = New System.Drawing.Point(114, 246)
        Me.CheckBoxSeiza44.Name = "CheckBoxSeiza44"
        Me.CheckBoxSeiza44.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza44.TabIndex = 43
        Me.CheckBoxSeiza44.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza43
        '
        Me.CheckBoxSeiza43.AutoSize = True
        Me.CheckBoxSeiza43.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza43.Location = New System.Drawing.Point(7, 245)
        Me.CheckBoxSeiza43.Name = "CheckBoxSeiza43"
        Me.CheckBoxSeiza43.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza43.TabIndex = 42
        Me.CheckBoxSeiza43.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza42
        '
        Me.CheckBoxSeiza42.AutoSize = True
        Me.CheckBoxSeiza42.Location = New System.Drawing.Point(220, 230)
        Me.CheckBoxSeiza42.Name = "CheckBoxSeiza42"
        Me.CheckBoxSeiza42.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza42.TabIndex = 41
        Me.CheckBoxSeiza42.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza41
        '
        Me.CheckBoxSeiza41.AutoSize = True
        Me.CheckBoxSeiza41.Location = New System.Drawing.Point(114, 230)
        Me.CheckBoxSeiza41.Name = "CheckBoxSeiza41"
        Me.CheckBoxSeiza41.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza41.TabIndex = 40
        Me.CheckBoxSeiza41.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza40
        '
        Me.CheckBoxSeiza40.AutoSize = True
        Me.CheckBoxSeiza40.Location = New System.Drawing.Point(7, 229)
        Me.CheckBoxSeiza40.Name = "CheckBoxSeiza40"
        Me.CheckBoxSeiza40.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza40.TabIndex = 39
        Me.CheckBoxSeiza40.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza39
        '
        Me.CheckBoxSeiza39.AutoSize = True
        Me.CheckBoxSeiza39.Location = New System.Drawing.Point(220, 215)
        Me.CheckBoxSeiza39.Name = "CheckBoxSeiza39"
        Me.CheckBoxSeiza39.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza39.TabIndex = 38
        Me.CheckBoxSeiza39.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza38
        '
        Me.CheckBoxSeiza38.AutoSize = True
        Me.CheckBoxSeiza38.Location = New System.Drawing.Point(114, 214)
        Me.CheckBoxSeiza38.Name = "CheckBoxSeiza38"
        Me.CheckBoxSeiza38.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza38.TabIndex = 37
        Me.CheckBoxSeiza38.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza37
        '
        Me.CheckBoxSeiza37.AutoSize = True
        Me.CheckBoxSeiza37.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza37.Location = New System.Drawing.Point(7, 214)
        Me.CheckBoxSeiza37.Name = "CheckBoxSeiza37"
        Me.CheckBoxSeiza37.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza37.TabIndex = 36
        Me.CheckBoxSeiza37.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza36
        '
        Me.CheckBoxSeiza36.AutoSize = True
        Me.CheckBoxSeiza36.Location = New System.Drawing.Point(220, 198)
        Me.CheckBoxSeiza36.Name = "CheckBoxSeiza36"
        Me.CheckBoxSeiza36.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza36.TabIndex = 35
        Me.CheckBoxSeiza36.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza35
        '
        Me.CheckBoxSeiza35.AutoSize = True
        Me.CheckBoxSeiza35.Location = New System.Drawing.Point(114, 198)
        Me.CheckBoxSeiza35.Name = "CheckBoxSeiza35"
        Me.CheckBoxSeiza35.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza35.TabIndex = 34
        Me.CheckBoxSeiza35.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza34
        '
        Me.CheckBoxSeiza34.AutoSize = True
        Me.CheckBoxSeiza34.Location = New System.Drawing.Point(7, 197)
        Me.CheckBoxSeiza34.Name = "CheckBoxSeiza34"
        Me.CheckBoxSeiza34.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza34.TabIndex = 33
        Me.CheckBoxSeiza34.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza33
        '
        Me.CheckBoxSeiza33.AutoSize = True
        Me.CheckBoxSeiza33.Location = New System.Drawing.Point(220, 182)
        Me.CheckBoxSeiza33.Name = "CheckBoxSeiza33"
        Me.CheckBoxSeiza33.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza33.TabIndex = 32
        Me.CheckBoxSeiza33.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza32
        '
        Me.CheckBoxSeiza32.AutoSize = True
        Me.CheckBoxSeiza32.Location = New System.Drawing.Point(114, 183)
        Me.CheckBoxSeiza32.Name = "CheckBoxSeiza32"
        Me.CheckBoxSeiza32.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza32.TabIndex = 31
        Me.CheckBoxSeiza32.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza31
        '
        Me.CheckBoxSeiza31.AutoSize = True
        Me.CheckBoxSeiza31.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza31.Location = New System.Drawing.Point(7, 182)
        Me.CheckBoxSeiza31.Name = "CheckBoxSeiza31"
        Me.CheckBoxSeiza31.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza31.TabIndex = 30
        Me.CheckBoxSeiza31.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza30
        '
        Me.CheckBoxSeiza30.AutoSize = True
        Me.CheckBoxSeiza30.Location = New System.Drawing.Point(220, 167)
        Me.CheckBoxSeiza30.Name = "CheckBoxSeiza30"
        Me.CheckBoxSeiza30.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza30.TabIndex = 29
        Me.CheckBoxSeiza30.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza29
        '
        Me.CheckBoxSeiza29.AutoSize = True
        Me.CheckBoxSeiza29.Location = New System.Drawing.Point(114, 167)
        Me.CheckBoxSeiza29.Name = "CheckBoxSeiza29"
        Me.CheckBoxSeiza29.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza29.TabIndex = 28
        Me.CheckBoxSeiza29.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza28
        '
        Me.CheckBoxSeiza28.AutoSize = True
        Me.CheckBoxSeiza28.Location = New System.Drawing.Point(7, 166)
        Me.CheckBoxSeiza28.Name = "CheckBoxSeiza28"
        Me.CheckBoxSeiza28.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza28.TabIndex = 27
        Me.CheckBoxSeiza28.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza27
        '
        Me.CheckBoxSeiza27.AutoSize = True
        Me.CheckBoxSeiza27.Location = New System.Drawing.Point(220, 151)
        Me.CheckBoxSeiza27.Name = "CheckBoxSeiza27"
        Me.CheckBoxSeiza27.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza27.TabIndex = 26
        Me.CheckBoxSeiza27.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza26
        '
        Me.CheckBoxSeiza26.AutoSize = True
        Me.CheckBoxSeiza26.Location = New System.Drawing.Point(114, 151)
        Me.CheckBoxSeiza26.Name = "CheckBoxSeiza26"
        Me.CheckBoxSeiza26.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza26.TabIndex = 25
        Me.CheckBoxSeiza26.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza25
        '
        Me.CheckBoxSeiza25.AutoSize = True
        Me.CheckBoxSeiza25.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza25.Location = New System.Drawing.Point(7, 151)
        Me.CheckBoxSeiza25.Name = "CheckBoxSeiza25"
        Me.CheckBoxSeiza25.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza25.TabIndex = 24
        Me.CheckBoxSeiza25.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza24
        '
        Me.CheckBoxSeiza24.AutoSize = True
        Me.CheckBoxSeiza24.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza24.Location = New System.Drawing.Point(220, 136)
        Me.CheckBoxSeiza24.Name = "CheckBoxSeiza24"
        Me.CheckBoxSeiza24.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza24.TabIndex = 23
        Me.CheckBoxSeiza24.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza23
        '
        Me.CheckBoxSeiza23.AutoSize = True
        Me.CheckBoxSeiza23.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza23.Location = New System.Drawing.Point(114, 136)
        Me.CheckBoxSeiza23.Name = "CheckBoxSeiza23"
        Me.CheckBoxSeiza23.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza23.TabIndex = 22
        Me.CheckBoxSeiza23.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza22
        '
        Me.CheckBoxSeiza22.AutoSize = True
        Me.CheckBoxSeiza22.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza22.Location = New System.Drawing.Point(7, 135)
        Me.CheckBoxSeiza22.Name = "CheckBoxSeiza22"
        Me.CheckBoxSeiza22.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza22.TabIndex = 21
        Me.CheckBoxSeiza22.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza21
        '
        Me.CheckBoxSeiza21.AutoSize = True
        Me.CheckBoxSeiza21.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza21.Location = New System.Drawing.Point(220, 121)
        Me.CheckBoxSeiza21.Name = "CheckBoxSeiza21"
        Me.CheckBoxSeiza21.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza21.TabIndex = 20
        Me.CheckBoxSeiza21.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza20
        '
        Me.CheckBoxSeiza20.AutoSize = True
        Me.CheckBoxSeiza20.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza20.Location = New System.Drawing.Point(114, 121)
        Me.CheckBoxSeiza20.Name = "CheckBoxSeiza20"
        Me.CheckBoxSeiza20.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza20.TabIndex = 19
        Me.CheckBoxSeiza20.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza19
        '
        Me.CheckBoxSeiza19.AutoSize = True
        Me.CheckBoxSeiza19.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza19.Location = New System.Drawing.Point(7, 120)
        Me.CheckBoxSeiza19.Name = "CheckBoxSeiza19"
        Me.CheckBoxSeiza19.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza19.TabIndex = 18
        Me.CheckBoxSeiza19.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza18
        '
        Me.CheckBoxSeiza18.AutoSize = True
        Me.CheckBoxSeiza18.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza18.Location = New System.Drawing.Point(220, 105)
        Me.CheckBoxSeiza18.Name = "CheckBoxSeiza18"
        Me.CheckBoxSeiza18.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza18.TabIndex = 17
        Me.CheckBoxSeiza18.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza17
        '
        Me.CheckBoxSeiza17.AutoSize = True
        Me.CheckBoxSeiza17.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza17.Location = New System.Drawing.Point(114, 105)
        Me.CheckBoxSeiza17.Name = "CheckBoxSeiza17"
        Me.CheckBoxSeiza17.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza17.TabIndex = 16
        Me.CheckBoxSeiza17.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza16
        '
        Me.CheckBoxSeiza16.AutoSize = True
        Me.CheckBoxSeiza16.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza16.Location = New System.Drawing.Point(7, 104)
        Me.CheckBoxSeiza16.Name = "CheckBoxSeiza16"
        Me.CheckBoxSeiza16.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza16.TabIndex = 15
        Me.CheckBoxSeiza16.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza15
        '
        Me.CheckBoxSeiza15.AutoSize = True
        Me.CheckBoxSeiza15.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza15.Location = New System.Drawing.Point(220, 90)
        Me.CheckBoxSeiza15.Name = "CheckBoxSeiza15"
        Me.CheckBoxSeiza15.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza15.TabIndex = 14
        Me.CheckBoxSeiza15.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza14
        '
        Me.CheckBoxSeiza14.AutoSize = True
        Me.CheckBoxSeiza14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza14.Location = New System.Drawing.Point(114, 89)
        Me.CheckBoxSeiza14.Name = "CheckBoxSeiza14"
        Me.CheckBoxSeiza14.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza14.TabIndex = 13
        Me.CheckBoxSeiza14.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza13
        '
        Me.CheckBoxSeiza13.AutoSize = True
        Me.CheckBoxSeiza13.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza13.Location = New System.Drawing.Point(7, 89)
        Me.CheckBoxSeiza13.Name = "CheckBoxSeiza13"
        Me.CheckBoxSeiza13.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza13.TabIndex = 12
        Me.CheckBoxSeiza13.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza12
        '
        Me.CheckBoxSeiza12.AutoSize = True
        Me.CheckBoxSeiza12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza12.Location = New System.Drawing.Point(220, 74)
        Me.CheckBoxSeiza12.Name = "CheckBoxSeiza12"
        Me.CheckBoxSeiza12.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza12.TabIndex = 11
        Me.CheckBoxSeiza12.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza11
        '
        Me.CheckBoxSeiza11.AutoSize = True
        Me.CheckBoxSeiza11.Location = New System.Drawing.Point(114, 74)
        Me.CheckBoxSeiza11.Name = "CheckBoxSeiza11"
        Me.CheckBoxSeiza11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza11.TabIndex = 10
        Me.CheckBoxSeiza11.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza10
        '
        Me.CheckBoxSeiza10.AutoSize = True
        Me.CheckBoxSeiza10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza10.Location = New System.Drawing.Point(7, 73)
        Me.CheckBoxSeiza10.Name = "CheckBoxSeiza10"
        Me.CheckBoxSeiza10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza10.TabIndex = 9
        Me.CheckBoxSeiza10.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza9
        '
        Me.CheckBoxSeiza9.AutoSize = True
        Me.CheckBoxSeiza9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza9.Location = New System.Drawing.Point(220, 59)
        Me.CheckBoxSeiza9.Name = "CheckBoxSeiza9"
        Me.CheckBoxSeiza9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza9.TabIndex = 8
        Me.CheckBoxSeiza9.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza8
        '
        Me.CheckBoxSeiza8.AutoSize = True
        Me.CheckBoxSeiza8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza8.Location = New System.Drawing.Point(114, 59)
        Me.CheckBoxSeiza8.Name = "CheckBoxSeiza8"
        Me.CheckBoxSeiza8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza8.TabIndex = 7
        Me.CheckBoxSeiza8.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza7
        '
        Me.CheckBoxSeiza7.AutoSize = True
        Me.CheckBoxSeiza7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza7.Location = New System.Drawing.Point(7, 58)
        Me.CheckBoxSeiza7.Name = "CheckBoxSeiza7"
        Me.CheckBoxSeiza7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza7.TabIndex = 6
        Me.CheckBoxSeiza7.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza6
        '
        Me.CheckBoxSeiza6.AutoSize = True
        Me.CheckBoxSeiza6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza6.Location = New System.Drawing.Point(220, 43)
        Me.CheckBoxSeiza6.Name = "CheckBoxSeiza6"
        Me.CheckBoxSeiza6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza6.TabIndex = 5
        Me.CheckBoxSeiza6.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza5
        '
        Me.CheckBoxSeiza5.AutoSize = True
        Me.CheckBoxSeiza5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza5.Location = New System.Drawing.Point(114, 43)
        Me.CheckBoxSeiza5.Name = "CheckBoxSeiza5"
        Me.CheckBoxSeiza5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza5.TabIndex = 4
        Me.CheckBoxSeiza5.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza4
        '
        Me.CheckBoxSeiza4.AutoSize = True
        Me.CheckBoxSeiza4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza4.Location = New System.Drawing.Point(7, 42)
        Me.CheckBoxSeiza4.Name = "CheckBoxSeiza4"
        Me.CheckBoxSeiza4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza4.TabIndex = 3
        Me.CheckBoxSeiza4.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza3
        '
        Me.CheckBoxSeiza3.AutoSize = True
        Me.CheckBoxSeiza3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza3.Location = New System.Drawing.Point(220, 28)
        Me.CheckBoxSeiza3.Name = "CheckBoxSeiza3"
        Me.CheckBoxSeiza3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza3.TabIndex = 2
        Me.CheckBoxSeiza3.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza2
        '
        Me.CheckBoxSeiza2.AutoSize = True
        Me.CheckBoxSeiza2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza2.Location = New System.Drawing.Point(114, 27)
        Me.CheckBoxSeiza2.Name = "CheckBoxSeiza2"
        Me.CheckBoxSeiza2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza2.TabIndex = 1
        Me.CheckBoxSeiza2.UseVisualStyleBackColor = True
        '
        'CheckBoxSeiza1
        '
        Me.CheckBoxSeiza1.AutoSize = True
        Me.CheckBoxSeiza1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxSeiza1.Location = New System.Drawing.Point(7, 27)
        Me.CheckBoxSeiza1.Name = "CheckBoxSeiza1"
        Me.CheckBoxSeiza1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxSeiza1.TabIndex = 0
        Me.CheckBoxSeiza1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 40)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(332, 522)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "文字・線種"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleHoui)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthHoui)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleKodo)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthKodo)
        Me.GroupBox9.Controls.Add(Me.Label8)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthKisetsu)
        Me.GroupBox9.Controls.Add(Me.NumericUpDownWidthSeiza)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleKisetsu)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.ComboBoxStyleSeiza)
        Me.GroupBox9.Location = New System.Drawing.Point(4, 404)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(322, 107)
        Me.GroupBox9.TabIndex = 20
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "星野内の線種"
        '
        'ComboBoxStyleHoui
        '
        Me.ComboBoxStyleHoui.FormattingEnabled = True
        Me.ComboBoxStyleHoui.Location = New System.Drawing.Point(132, 80)
        Me.ComboBoxStyleHoui.Name = "ComboBoxStyleHoui"
        Me.ComboBoxStyleHoui.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxStyleHoui.TabIndex = 32
        '
        'NumericUpDownWidthHoui
        '
        Me.NumericUpDownWidthHoui.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthHoui.Location = New System.Drawing.Point(81, 80)
        Me.NumericUpDownWidthHoui.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthHoui.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthHoui.Name = "NumericUpDownWidthHoui"
        Me.NumericUpDownWidthHoui.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthHoui.TabIndex = 31
        Me.NumericUpDownWidthHoui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthHoui.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 12)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "・方位線"
        '
        'ComboBoxStyleKodo
        '
        Me.ComboBoxStyleKodo.FormattingEnabled = True
        Me.ComboBoxStyleKodo.Location = New System.Drawing.Point(132, 58)
        Me.ComboBoxStyleKodo.Name = "ComboBoxStyleKodo"
        Me.ComboBoxStyleKodo.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxStyleKodo.TabIndex = 29
        '
        'NumericUpDownWidthKodo
        '
        Me.NumericUpDownWidthKodo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthKodo.Location = New System.Drawing.Point(81, 58)
        Me.NumericUpDownWidthKodo.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthKodo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthKodo.Name = "NumericUpDownWidthKodo"
        Me.NumericUpDownWidthKodo.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthKodo.TabIndex = 28
        Me.NumericUpDownWidthKodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthKodo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "･高度線"
        '
        'NumericUpDownWidthKisetsu
        '
        Me.NumericUpDownWidthKisetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthKisetsu.Location = New System.Drawing.Point(81, 36)
        Me.NumericUpDownWidthKisetsu.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthKisetsu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthKisetsu.Name = "NumericUpDownWidthKisetsu"
        Me.NumericUpDownWidthKisetsu.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthKisetsu.TabIndex = 26
        Me.NumericUpDownWidthKisetsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthKisetsu.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDownWidthSeiza
        '
        Me.NumericUpDownWidthSeiza.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownWidthSeiza.Location = New System.Drawing.Point(81, 14)
        Me.NumericUpDownWidthSeiza.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownWidthSeiza.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWidthSeiza.Name = "NumericUpDownWidthSeiza"
        Me.NumericUpDownWidthSeiza.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownWidthSeiza.TabIndex = 25
        Me.NumericUpDownWidthSeiza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownWidthSeiza.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBoxStyleKisetsu
        '
        Me.ComboBoxStyleKisetsu.FormattingEnabled = True
        Me.ComboBoxStyleKisetsu.Location = New System.Drawing.Point(132, 36)
        Me.ComboBoxStyleKisetsu.Name = "ComboBoxStyleKisetsu"
        Me.ComboBoxStyleKisetsu.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxStyleKisetsu.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 12)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "・季節線"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 12)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "・星座線"
        '
        'ComboBoxStyleSeiza
        '
        Me.ComboBoxStyleSeiza.FormattingEnabled = True
        Me.ComboBoxStyleSeiza.Location = New System.Drawing.Point(132, 14)
        Me.ComboBoxStyleSeiza.Name = "ComboBoxStyleSeiza"
        Me.ComboBoxStyleSeiza.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxStyleSeiza.TabIndex = 21
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontWaku)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeFont)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeGdayJST)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeTokeiHokui)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeLocation)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownSizeHoui)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontGdayJST)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontTokei)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontLocation)
        Me.GroupBox7.Controls.Add(Me.ComboBoxFontHoui)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Location = New System.Drawing.Point(4, 272)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(322, 128)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "外枠の文字サイズ・フォント"
        '
        'ComboBoxFontWaku
        '
        Me.ComboBoxFontWaku.FormattingEnabled = True
        Me.ComboBoxFontWaku.Location = New System.Drawing.Point(132, 101)
        Me.ComboBoxFontWaku.Name = "ComboBoxFontWaku"
        Me.ComboBoxFontWaku.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxFontWaku.TabIndex = 26
        '
        'NumericUpDownSizeFont
        '
        Me.NumericUpDownSizeFont.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeFont.Location = New System.Drawing.Point(81, 101)
        Me.NumericUpDownSizeFont.Name = "NumericUpDownSizeFont"
        Me.NumericUpDownSizeFont.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeFont.TabIndex = 25
        Me.NumericUpDownSizeFont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeFont.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 12)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "・その他"
        '
        'NumericUpDownSizeGdayJST
        '
        Me.NumericUpDownSizeGdayJST.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeGdayJST.Location = New System.Drawing.Point(81, 79)
        Me.NumericUpDownSizeGdayJST.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeGdayJST.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSizeGdayJST.Name = "NumericUpDownSizeGdayJST"
        Me.NumericUpDownSizeGdayJST.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeGdayJST.TabIndex = 23
        Me.NumericUpDownSizeGdayJST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeGdayJST.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDownSizeTokeiHokui
        '
        Me.NumericUpDownSizeTokeiHokui.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeTokeiHokui.Location = New System.Drawing.Point(81, 57)
        Me.NumericUpDownSizeTokeiHokui.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeTokeiHokui.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSizeTokeiHokui.Name = "NumericUpDownSizeTokeiHokui"
        Me.NumericUpDownSizeTokeiHokui.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeTokeiHokui.TabIndex = 22
        Me.NumericUpDownSizeTokeiHokui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeTokeiHokui.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NumericUpDownSizeLocation
        '
        Me.NumericUpDownSizeLocation.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeLocation.Location = New System.Drawing.Point(81, 35)
        Me.NumericUpDownSizeLocation.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeLocation.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSizeLocation.Name = "NumericUpDownSizeLocation"
        Me.NumericUpDownSizeLocation.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeLocation.TabIndex = 21
        Me.NumericUpDownSizeLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeLocation.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'NumericUpDownSizeHoui
        '
        Me.NumericUpDownSizeHoui.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeHoui.Location = New System.Drawing.Point(81, 13)
        Me.NumericUpDownSizeHoui.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownSizeHoui.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSizeHoui.Name = "NumericUpDownSizeHoui"
        Me.NumericUpDownSizeHoui.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeHoui.TabIndex = 20
        Me.NumericUpDownSizeHoui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeHoui.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 12)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "・日時"
        '
        'ComboBoxFontGdayJST
        '
        Me.ComboBoxFontGdayJST.FormattingEnabled = True
        Me.ComboBoxFontGdayJST.Location = New System.Drawing.Point(132, 79)
        Me.ComboBoxFontGdayJST.Name = "ComboBoxFontGdayJST"
        Me.ComboBoxFontGdayJST.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxFontGdayJST.TabIndex = 18
        '
        'ComboBoxFontTokei
        '
        Me.ComboBoxFontTokei.FormattingEnabled = True
        Me.ComboBoxFontTokei.Location = New System.Drawing.Point(132, 57)
        Me.ComboBoxFontTokei.Name = "ComboBoxFontTokei"
        Me.ComboBoxFontTokei.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxFontTokei.TabIndex = 17
        '
        'ComboBoxFontLocation
        '
        Me.ComboBoxFontLocation.FormattingEnabled = True
        Me.ComboBoxFontLocation.Location = New System.Drawing.Point(132, 35)
        Me.ComboBoxFontLocation.Name = "ComboBoxFontLocation"
        Me.ComboBoxFontLocation.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxFontLocation.TabIndex = 16
        '
        'ComboBoxFontHoui
        '
        Me.ComboBoxFontHoui.FormattingEnabled = True
        Me.ComboBoxFontHoui.Location = New System.Drawing.Point(132, 13)
        Me.ComboBoxFontHoui.Name = "ComboBoxFontHoui"
        Me.ComboBoxFontHoui.Size = New System.Drawing.Size(184, 20)
        Me.ComboBoxFontHoui.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 12)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "・観測地"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "・方位"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 58)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 12)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "・経緯度"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeHRnum)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontHRNum)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeMessierName)
        Me.GroupBox6.Controls.Add(Me.Label55)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontMessierName)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeMessierNum)
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontMessierNum)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeMeteorPeriod)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontMeteorPeriod)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeMeteor)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontMeteor)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeGetsure)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeWakuse)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontGetsure)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontWakuse)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeComet)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontComet)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeKisetsu)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeKose)
        Me.GroupBox6.Controls.Add(Me.NumericUpDownSizeSeiza)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontSeiza)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontKose)
        Me.GroupBox6.Controls.Add(Me.ComboBoxFontKisetsu)
        Me.GroupBox6.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(322, 260)
        Me.GroupBox6.TabIndex = 18
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "星野内の文字サイズ・フォント"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 237)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(51, 12)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = "・HR番号"
        '
        'NumericUpDownSizeHRnum
        '
        Me.NumericUpDownSizeHRnum.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeHRnum.Location = New System.Drawing.Point(81, 234)
        Me.NumericUpDownSizeHRnum.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDownSizeHRnum.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeHRnum.Name = "NumericUpDownSizeHRnum"
        Me.NumericUpDownSizeHRnum.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeHRnum.TabIndex = 3
        Me.NumericUpDownSizeHRnum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeHRnum.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'ComboBoxFontHRNum
        '
        Me.ComboBoxFontHRNum.FormattingEnabled = True
        Me.ComboBoxFontHRNum.Location = New System.Drawing.Point(131, 234)
        Me.ComboBoxFontHRNum.Name = "ComboBoxFontHRNum"
        Me.ComboBoxFontHRNum.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontHRNum.TabIndex = 42
        '
        'NumericUpDownSizeMessierName
        '
        Me.NumericUpDownSizeMessierName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMessierName.Location = New System.Drawing.Point(81, 212)
        Me.NumericUpDownSizeMessierName.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeMessierName.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMessierName.Name = "NumericUpDownSizeMessierName"
        Me.NumericUpDownSizeMessierName.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeMessierName.TabIndex = 41
        Me.NumericUpDownSizeMessierName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMessierName.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(3, 215)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 12)
        Me.Label55.TabIndex = 40
        Me.Label55.Text = "・星雲名等"
        '
        'ComboBoxFontMessierName
        '
        Me.ComboBoxFontMessierName.FormattingEnabled = True
        Me.ComboBoxFontMessierName.Location = New System.Drawing.Point(131, 212)
        Me.ComboBoxFontMessierName.Name = "ComboBoxFontMessierName"
        Me.ComboBoxFontMessierName.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontMessierName.TabIndex = 39
        '
        'NumericUpDownSizeMessierNum
        '
        Me.NumericUpDownSizeMessierNum.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMessierNum.Location = New System.Drawing.Point(81, 190)
        Me.NumericUpDownSizeMessierNum.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeMessierNum.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMessierNum.Name = "NumericUpDownSizeMessierNum"
        Me.NumericUpDownSizeMessierNum.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeMessierNum.TabIndex = 38
        Me.NumericUpDownSizeMessierNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMessierNum.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(3, 193)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 12)
        Me.Label54.TabIndex = 37
        Me.Label54.Text = "・メシエ番号"
        '
        'ComboBoxFontMessierNum
        '
        Me.ComboBoxFontMessierNum.FormattingEnabled = True
        Me.ComboBoxFontMessierNum.Location = New System.Drawing.Point(131, 190)
        Me.ComboBoxFontMessierNum.Name = "ComboBoxFontMessierNum"
        Me.ComboBoxFontMessierNum.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontMessierNum.TabIndex = 36
        '
        'NumericUpDownSizeMeteorPeriod
        '
        Me.NumericUpDownSizeMeteorPeriod.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMeteorPeriod.Location = New System.Drawing.Point(81, 168)
        Me.NumericUpDownSizeMeteorPeriod.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeMeteorPeriod.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMeteorPeriod.Name = "NumericUpDownSizeMeteorPeriod"
        Me.NumericUpDownSizeMeteorPeriod.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeMeteorPeriod.TabIndex = 35
        Me.NumericUpDownSizeMeteorPeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMeteorPeriod.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 171)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 12)
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "・極大日等"
        '
        'ComboBoxFontMeteorPeriod
        '
        Me.ComboBoxFontMeteorPeriod.FormattingEnabled = True
        Me.ComboBoxFontMeteorPeriod.Location = New System.Drawing.Point(131, 168)
        Me.ComboBoxFontMeteorPeriod.Name = "ComboBoxFontMeteorPeriod"
        Me.ComboBoxFontMeteorPeriod.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontMeteorPeriod.TabIndex = 33
        '
        'NumericUpDownSizeMeteor
        '
        Me.NumericUpDownSizeMeteor.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeMeteor.Location = New System.Drawing.Point(81, 146)
        Me.NumericUpDownSizeMeteor.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeMeteor.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeMeteor.Name = "NumericUpDownSizeMeteor"
        Me.NumericUpDownSizeMeteor.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeMeteor.TabIndex = 32
        Me.NumericUpDownSizeMeteor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeMeteor.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 149)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 12)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "・流星群名"
        '
        'ComboBoxFontMeteor
        '
        Me.ComboBoxFontMeteor.FormattingEnabled = True
        Me.ComboBoxFontMeteor.Location = New System.Drawing.Point(131, 146)
        Me.ComboBoxFontMeteor.Name = "ComboBoxFontMeteor"
        Me.ComboBoxFontMeteor.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontMeteor.TabIndex = 30
        '
        'NumericUpDownSizeGetsure
        '
        Me.NumericUpDownSizeGetsure.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeGetsure.Location = New System.Drawing.Point(81, 102)
        Me.NumericUpDownSizeGetsure.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeGetsure.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeGetsure.Name = "NumericUpDownSizeGetsure"
        Me.NumericUpDownSizeGetsure.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeGetsure.TabIndex = 29
        Me.NumericUpDownSizeGetsure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeGetsure.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'NumericUpDownSizeWakuse
        '
        Me.NumericUpDownSizeWakuse.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDownSizeWakuse.Location = New System.Drawing.Point(81, 80)
        Me.NumericUpDownSizeWakuse.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDownSizeWakuse.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDownSizeWakuse.Name = "NumericUpDownSizeWakuse"
        Me.NumericUpDownSizeWakuse.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDownSizeWakuse.TabIndex = 27
        Me.NumericUpDownSizeWakuse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownSizeWakuse.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'ComboBoxFontGetsure
        '
        Me.ComboBoxFontGetsure.FormattingEnabled = True
        Me.ComboBoxFontGetsure.Location = New System.Drawing.Point(131, 102)
        Me.ComboBoxFontGetsure.Name = "ComboBoxFontGetsure"
        Me.ComboBoxFontGetsure.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontGetsure.TabIndex = 28
        '
        'ComboBoxFontWakuse
        '
        Me.ComboBoxFontWakuse.FormattingEnabled = True
        Me.ComboBoxFontWakuse.Location = New System.Drawing.Point(131, 80)
        Me.ComboBoxFontWakuse.Name = "ComboBoxFontWakuse"
        Me.ComboBoxFontWakuse.Size = New System.Drawing.Size(185, 20)
        Me.ComboBoxFontWakuse.TabIndex = 26
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 105)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(35, 12)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "・月齢"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 83)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 12)
    End Sub

End Class
