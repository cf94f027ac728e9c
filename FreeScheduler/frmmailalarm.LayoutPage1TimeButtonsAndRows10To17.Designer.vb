Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'btnDChk9
        '
        Me.ToolTip1.SetToolTip(Me.btnDChk9, "시간 전체 선택 및 해제")
        Me.btnDChk9.UseVisualStyleBackColor = True
        '
        'btnDChk10
        '
        Me.btnDChk10.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk10.Location = New System.Drawing.Point(378, 258)
        Me.btnDChk10.Name = "btnDChk10"
        Me.btnDChk10.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk10.TabIndex = 281
        Me.btnDChk10.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk10, "시간 전체 선택 및 해제")
        Me.btnDChk10.UseVisualStyleBackColor = True
        '
        'btnDChk11
        '
        Me.btnDChk11.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk11.Location = New System.Drawing.Point(378, 282)
        Me.btnDChk11.Name = "btnDChk11"
        Me.btnDChk11.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk11.TabIndex = 280
        Me.btnDChk11.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk11, "시간 전체 선택 및 해제")
        Me.btnDChk11.UseVisualStyleBackColor = True
        '
        'btnDChk12
        '
        Me.btnDChk12.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk12.Location = New System.Drawing.Point(378, 306)
        Me.btnDChk12.Name = "btnDChk12"
        Me.btnDChk12.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk12.TabIndex = 279
        Me.btnDChk12.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk12, "시간 전체 선택 및 해제")
        Me.btnDChk12.UseVisualStyleBackColor = True
        '
        'btnDChk13
        '
        Me.btnDChk13.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk13.Location = New System.Drawing.Point(378, 336)
        Me.btnDChk13.Name = "btnDChk13"
        Me.btnDChk13.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk13.TabIndex = 278
        Me.btnDChk13.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk13, "시간 전체 선택 및 해제")
        Me.btnDChk13.UseVisualStyleBackColor = True
        '
        'btnDChk14
        '
        Me.btnDChk14.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk14.Location = New System.Drawing.Point(378, 360)
        Me.btnDChk14.Name = "btnDChk14"
        Me.btnDChk14.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk14.TabIndex = 277
        Me.btnDChk14.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk14, "시간 전체 선택 및 해제")
        Me.btnDChk14.UseVisualStyleBackColor = True
        '
        'btnDChk15
        '
        Me.btnDChk15.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk15.Location = New System.Drawing.Point(378, 387)
        Me.btnDChk15.Name = "btnDChk15"
        Me.btnDChk15.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk15.TabIndex = 276
        Me.btnDChk15.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk15, "시간 전체 선택 및 해제")
        Me.btnDChk15.UseVisualStyleBackColor = True
        '
        'btnDChk16
        '
        Me.btnDChk16.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk16.Location = New System.Drawing.Point(378, 414)
        Me.btnDChk16.Name = "btnDChk16"
        Me.btnDChk16.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk16.TabIndex = 275
        Me.btnDChk16.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk16, "시간 전체 선택 및 해제")
        Me.btnDChk16.UseVisualStyleBackColor = True
        '
        'btnDChk17
        '
        Me.btnDChk17.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk17.Location = New System.Drawing.Point(378, 438)
        Me.btnDChk17.Name = "btnDChk17"
        Me.btnDChk17.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk17.TabIndex = 274
        Me.btnDChk17.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk17, "시간 전체 선택 및 해제")
        Me.btnDChk17.UseVisualStyleBackColor = True
        '
        'btnDChk1
        '
        Me.btnDChk1.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk1.Location = New System.Drawing.Point(378, 25)
        Me.btnDChk1.Name = "btnDChk1"
        Me.btnDChk1.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk1.TabIndex = 273
        Me.btnDChk1.Tag = "301"
        Me.ToolTip1.SetToolTip(Me.btnDChk1, "시간 전체 선택 및 해제")
        Me.btnDChk1.UseVisualStyleBackColor = True
        '
        'btnYChk17
        '
        Me.btnYChk17.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk17.Location = New System.Drawing.Point(203, 438)
        Me.btnYChk17.Name = "btnYChk17"
        Me.btnYChk17.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk17.TabIndex = 272
        Me.ToolTip1.SetToolTip(Me.btnYChk17, "요일 전체 선택 및 해제")
        Me.btnYChk17.UseVisualStyleBackColor = True
        '
        'dtp시간e17
        '
        Me.dtp시간e17.Checked = False
        Me.dtp시간e17.CustomFormat = ""
        Me.dtp시간e17.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e17.Location = New System.Drawing.Point(849, 437)
        Me.dtp시간e17.Name = "dtp시간e17"
        Me.dtp시간e17.ShowCheckBox = True
        Me.dtp시간e17.ShowUpDown = True
        Me.dtp시간e17.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e17.TabIndex = 271
        '
        'dtp시간d17
        '
        Me.dtp시간d17.Checked = False
        Me.dtp시간d17.CustomFormat = ""
        Me.dtp시간d17.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d17.Location = New System.Drawing.Point(735, 437)
        Me.dtp시간d17.Name = "dtp시간d17"
        Me.dtp시간d17.ShowCheckBox = True
        Me.dtp시간d17.ShowUpDown = True
        Me.dtp시간d17.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d17.TabIndex = 270
        '
        'dtp시간c17
        '
        Me.dtp시간c17.Checked = False
        Me.dtp시간c17.CustomFormat = ""
        Me.dtp시간c17.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c17.Location = New System.Drawing.Point(621, 437)
        Me.dtp시간c17.Name = "dtp시간c17"
        Me.dtp시간c17.ShowCheckBox = True
        Me.dtp시간c17.ShowUpDown = True
        Me.dtp시간c17.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c17.TabIndex = 269
        '
        'dtp시간b17
        '
        Me.dtp시간b17.Checked = False
        Me.dtp시간b17.CustomFormat = ""
        Me.dtp시간b17.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b17.Location = New System.Drawing.Point(507, 437)
        Me.dtp시간b17.Name = "dtp시간b17"
        Me.dtp시간b17.ShowCheckBox = True
        Me.dtp시간b17.ShowUpDown = True
        Me.dtp시간b17.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b17.TabIndex = 268
        '
        'btn소리17
        '
        Me.btn소리17.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리17.Location = New System.Drawing.Point(324, 437)
        Me.btn소리17.Name = "btn소리17"
        Me.btn소리17.Size = New System.Drawing.Size(54, 21)
        Me.btn소리17.TabIndex = 267
        Me.btn소리17.Tag = "217"
        Me.btn소리17.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리17, "기본소리")
        Me.btn소리17.UseVisualStyleBackColor = True
        '
        'chk토17
        '
        Me.chk토17.AutoSize = True
        Me.chk토17.Location = New System.Drawing.Point(309, 441)
        Me.chk토17.Name = "chk토17"
        Me.chk토17.Size = New System.Drawing.Size(15, 14)
        Me.chk토17.TabIndex = 266
        Me.chk토17.UseVisualStyleBackColor = True
        '
        'chk금17
        '
        Me.chk금17.AutoSize = True
        Me.chk금17.Location = New System.Drawing.Point(294, 441)
        Me.chk금17.Name = "chk금17"
        Me.chk금17.Size = New System.Drawing.Size(15, 14)
        Me.chk금17.TabIndex = 265
        Me.chk금17.UseVisualStyleBackColor = True
        '
        'chk목17
        '
        Me.chk목17.AutoSize = True
        Me.chk목17.Location = New System.Drawing.Point(279, 441)
        Me.chk목17.Name = "chk목17"
        Me.chk목17.Size = New System.Drawing.Size(15, 14)
        Me.chk목17.TabIndex = 264
        Me.chk목17.UseVisualStyleBackColor = True
        '
        'chk수17
        '
        Me.chk수17.AutoSize = True
        Me.chk수17.Location = New System.Drawing.Point(264, 441)
        Me.chk수17.Name = "chk수17"
        Me.chk수17.Size = New System.Drawing.Size(15, 14)
        Me.chk수17.TabIndex = 263
        Me.chk수17.UseVisualStyleBackColor = True
        '
        'chk화17
        '
        Me.chk화17.AutoSize = True
        Me.chk화17.Location = New System.Drawing.Point(249, 441)
        Me.chk화17.Name = "chk화17"
        Me.chk화17.Size = New System.Drawing.Size(15, 14)
        Me.chk화17.TabIndex = 262
        Me.chk화17.UseVisualStyleBackColor = True
        '
        'chk월17
        '
        Me.chk월17.AutoSize = True
        Me.chk월17.Location = New System.Drawing.Point(234, 441)
        Me.chk월17.Name = "chk월17"
        Me.chk월17.Size = New System.Drawing.Size(15, 14)
        Me.chk월17.TabIndex = 261
        Me.chk월17.UseVisualStyleBackColor = True
        '
        'chk일17
        '
        Me.chk일17.AutoSize = True
        Me.chk일17.Location = New System.Drawing.Point(219, 441)
        Me.chk일17.Name = "chk일17"
        Me.chk일17.Size = New System.Drawing.Size(15, 14)
        Me.chk일17.TabIndex = 260
        Me.chk일17.UseVisualStyleBackColor = True
        '
        'txt내용17
        '
        Me.txt내용17.Location = New System.Drawing.Point(24, 437)
        Me.txt내용17.Name = "txt내용17"
        Me.txt내용17.Size = New System.Drawing.Size(177, 21)
        Me.txt내용17.TabIndex = 259
        '
        'dtp시간a17
        '
        Me.dtp시간a17.Checked = False
        Me.dtp시간a17.CustomFormat = ""
        Me.dtp시간a17.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a17.Location = New System.Drawing.Point(393, 437)
        Me.dtp시간a17.Name = "dtp시간a17"
        Me.dtp시간a17.ShowCheckBox = True
        Me.dtp시간a17.ShowUpDown = True
        Me.dtp시간a17.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a17.TabIndex = 258
        '
        'chk사용17
        '
        Me.chk사용17.AutoSize = True
        Me.chk사용17.Location = New System.Drawing.Point(6, 440)
        Me.chk사용17.Name = "chk사용17"
        Me.chk사용17.Size = New System.Drawing.Size(15, 14)
        Me.chk사용17.TabIndex = 257
        Me.chk사용17.Tag = "117"
        Me.chk사용17.UseVisualStyleBackColor = True
        '
        'btnYChk16
        '
        Me.btnYChk16.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk16.Location = New System.Drawing.Point(203, 414)
        Me.btnYChk16.Name = "btnYChk16"
        Me.btnYChk16.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk16.TabIndex = 256
        Me.ToolTip1.SetToolTip(Me.btnYChk16, "요일 전체 선택 및 해제")
        Me.btnYChk16.UseVisualStyleBackColor = True
        '
        'dtp시간e16
        '
        Me.dtp시간e16.Checked = False
        Me.dtp시간e16.CustomFormat = ""
        Me.dtp시간e16.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e16.Location = New System.Drawing.Point(849, 413)
        Me.dtp시간e16.Name = "dtp시간e16"
        Me.dtp시간e16.ShowCheckBox = True
        Me.dtp시간e16.ShowUpDown = True
        Me.dtp시간e16.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e16.TabIndex = 255
        '
        'dtp시간d16
        '
        Me.dtp시간d16.Checked = False
        Me.dtp시간d16.CustomFormat = ""
        Me.dtp시간d16.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d16.Location = New System.Drawing.Point(735, 413)
        Me.dtp시간d16.Name = "dtp시간d16"
        Me.dtp시간d16.ShowCheckBox = True
        Me.dtp시간d16.ShowUpDown = True
        Me.dtp시간d16.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d16.TabIndex = 254
        '
        'dtp시간c16
        '
        Me.dtp시간c16.Checked = False
        Me.dtp시간c16.CustomFormat = ""
        Me.dtp시간c16.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c16.Location = New System.Drawing.Point(621, 413)
        Me.dtp시간c16.Name = "dtp시간c16"
        Me.dtp시간c16.ShowCheckBox = True
        Me.dtp시간c16.ShowUpDown = True
        Me.dtp시간c16.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c16.TabIndex = 253
        '
        'dtp시간b16
        '
        Me.dtp시간b16.Checked = False
        Me.dtp시간b16.CustomFormat = ""
        Me.dtp시간b16.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b16.Location = New System.Drawing.Point(507, 413)
        Me.dtp시간b16.Name = "dtp시간b16"
        Me.dtp시간b16.ShowCheckBox = True
        Me.dtp시간b16.ShowUpDown = True
        Me.dtp시간b16.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b16.TabIndex = 252
        '
        'btn소리16
        '
        Me.btn소리16.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리16.Location = New System.Drawing.Point(324, 413)
        Me.btn소리16.Name = "btn소리16"
        Me.btn소리16.Size = New System.Drawing.Size(54, 21)
        Me.btn소리16.TabIndex = 251
        Me.btn소리16.Tag = "216"
        Me.btn소리16.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리16, "기본소리")
        Me.btn소리16.UseVisualStyleBackColor = True
        '
        'chk토16
        '
        Me.chk토16.AutoSize = True
        Me.chk토16.Location = New System.Drawing.Point(309, 417)
        Me.chk토16.Name = "chk토16"
        Me.chk토16.Size = New System.Drawing.Size(15, 14)
        Me.chk토16.TabIndex = 250
        Me.chk토16.UseVisualStyleBackColor = True
        '
        'chk금16
        '
        Me.chk금16.AutoSize = True
        Me.chk금16.Location = New System.Drawing.Point(294, 417)
        Me.chk금16.Name = "chk금16"
        Me.chk금16.Size = New System.Drawing.Size(15, 14)
        Me.chk금16.TabIndex = 249
        Me.chk금16.UseVisualStyleBackColor = True
        '
        'chk목16
        '
        Me.chk목16.AutoSize = True
        Me.chk목16.Location = New System.Drawing.Point(279, 417)
        Me.chk목16.Name = "chk목16"
        Me.chk목16.Size = New System.Drawing.Size(15, 14)
        Me.chk목16.TabIndex = 248
        Me.chk목16.UseVisualStyleBackColor = True
        '
        'chk수16
        '
        Me.chk수16.AutoSize = True
        Me.chk수16.Location = New System.Drawing.Point(264, 417)
        Me.chk수16.Name = "chk수16"
        Me.chk수16.Size = New System.Drawing.Size(15, 14)
        Me.chk수16.TabIndex = 247
        Me.chk수16.UseVisualStyleBackColor = True
        '
        'chk화16
        '
        Me.chk화16.AutoSize = True
        Me.chk화16.Location = New System.Drawing.Point(249, 417)
        Me.chk화16.Name = "chk화16"
        Me.chk화16.Size = New System.Drawing.Size(15, 14)
        Me.chk화16.TabIndex = 246
        Me.chk화16.UseVisualStyleBackColor = True
        '
        'chk월16
        '
        Me.chk월16.AutoSize = True
        Me.chk월16.Location = New System.Drawing.Point(234, 417)
        Me.chk월16.Name = "chk월16"
        Me.chk월16.Size = New System.Drawing.Size(15, 14)
        Me.chk월16.TabIndex = 245
        Me.chk월16.UseVisualStyleBackColor = True
        '
        'chk일16
        '
        Me.chk일16.AutoSize = True
        Me.chk일16.Location = New System.Drawing.Point(219, 417)
        Me.chk일16.Name = "chk일16"
        Me.chk일16.Size = New System.Drawing.Size(15, 14)
        Me.chk일16.TabIndex = 244
        Me.chk일16.UseVisualStyleBackColor = True
        '
        'txt내용16
        '
        Me.txt내용16.Location = New System.Drawing.Point(24, 413)
        Me.txt내용16.Name = "txt내용16"
        Me.txt내용16.Size = New System.Drawing.Size(177, 21)
        Me.txt내용16.TabIndex = 243
        '
        'dtp시간a16
        '
        Me.dtp시간a16.Checked = False
        Me.dtp시간a16.CustomFormat = ""
        Me.dtp시간a16.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a16.Location = New System.Drawing.Point(393, 413)
        Me.dtp시간a16.Name = "dtp시간a16"
        Me.dtp시간a16.ShowCheckBox = True
        Me.dtp시간a16.ShowUpDown = True
        Me.dtp시간a16.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a16.TabIndex = 242
        '
        'chk사용16
        '
        Me.chk사용16.AutoSize = True
        Me.chk사용16.Location = New System.Drawing.Point(6, 416)
        Me.chk사용16.Name = "chk사용16"
        Me.chk사용16.Size = New System.Drawing.Size(15, 14)
        Me.chk사용16.TabIndex = 241
        Me.chk사용16.Tag = "116"
        Me.chk사용16.UseVisualStyleBackColor = True
        '
        'btnYChk15
        '
        Me.btnYChk15.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk15.Location = New System.Drawing.Point(203, 384)
        Me.btnYChk15.Name = "btnYChk15"
        Me.btnYChk15.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk15.TabIndex = 240
        Me.ToolTip1.SetToolTip(Me.btnYChk15, "요일 전체 선택 및 해제")
        Me.btnYChk15.UseVisualStyleBackColor = True
        '
        'dtp시간e15
        '
        Me.dtp시간e15.Checked = False
        Me.dtp시간e15.CustomFormat = ""
        Me.dtp시간e15.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e15.Location = New System.Drawing.Point(849, 383)
        Me.dtp시간e15.Name = "dtp시간e15"
        Me.dtp시간e15.ShowCheckBox = True
        Me.dtp시간e15.ShowUpDown = True
        Me.dtp시간e15.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e15.TabIndex = 239
        '
        'dtp시간d15
        '
        Me.dtp시간d15.Checked = False
        Me.dtp시간d15.CustomFormat = ""
        Me.dtp시간d15.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d15.Location = New System.Drawing.Point(735, 383)
        Me.dtp시간d15.Name = "dtp시간d15"
        Me.dtp시간d15.ShowCheckBox = True
        Me.dtp시간d15.ShowUpDown = True
        Me.dtp시간d15.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d15.TabIndex = 238
        '
        'dtp시간c15
        '
        Me.dtp시간c15.Checked = False
        Me.dtp시간c15.CustomFormat = ""
        Me.dtp시간c15.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c15.Location = New System.Drawing.Point(621, 383)
        Me.dtp시간c15.Name = "dtp시간c15"
        Me.dtp시간c15.ShowCheckBox = True
        Me.dtp시간c15.ShowUpDown = True
        Me.dtp시간c15.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c15.TabIndex = 237
        '
        'dtp시간b15
        '
        Me.dtp시간b15.Checked = False
        Me.dtp시간b15.CustomFormat = ""
        Me.dtp시간b15.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b15.Location = New System.Drawing.Point(507, 383)
        Me.dtp시간b15.Name = "dtp시간b15"
        Me.dtp시간b15.ShowCheckBox = True
        Me.dtp시간b15.ShowUpDown = True
        Me.dtp시간b15.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b15.TabIndex = 236
        '
        'btn소리15
        '
        Me.btn소리15.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리15.Location = New System.Drawing.Point(324, 383)
        Me.btn소리15.Name = "btn소리15"
        Me.btn소리15.Size = New System.Drawing.Size(54, 21)
        Me.btn소리15.TabIndex = 235
        Me.btn소리15.Tag = "215"
        Me.btn소리15.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리15, "기본소리")
        Me.btn소리15.UseVisualStyleBackColor = True
        '
        'chk토15
        '
        Me.chk토15.AutoSize = True
        Me.chk토15.Location = New System.Drawing.Point(309, 387)
        Me.chk토15.Name = "chk토15"
        Me.chk토15.Size = New System.Drawing.Size(15, 14)
        Me.chk토15.TabIndex = 234
        Me.chk토15.UseVisualStyleBackColor = True
        '
        'chk금15
        '
        Me.chk금15.AutoSize = True
        Me.chk금15.Location = New System.Drawing.Point(294, 387)
        Me.chk금15.Name = "chk금15"
        Me.chk금15.Size = New System.Drawing.Size(15, 14)
        Me.chk금15.TabIndex = 233
        Me.chk금15.UseVisualStyleBackColor = True
        '
        'chk목15
        '
        Me.chk목15.AutoSize = True
        Me.chk목15.Location = New System.Drawing.Point(279, 387)
        Me.chk목15.Name = "chk목15"
        Me.chk목15.Size = New System.Drawing.Size(15, 14)
        Me.chk목15.TabIndex = 232
        Me.chk목15.UseVisualStyleBackColor = True
        '
        'chk수15
        '
        Me.chk수15.AutoSize = True
        Me.chk수15.Location = New System.Drawing.Point(264, 387)
        Me.chk수15.Name = "chk수15"
        Me.chk수15.Size = New System.Drawing.Size(15, 14)
        Me.chk수15.TabIndex = 231
        Me.chk수15.UseVisualStyleBackColor = True
        '
        'chk화15
        '
        Me.chk화15.AutoSize = True
        Me.chk화15.Location = New System.Drawing.Point(249, 387)
        Me.chk화15.Name = "chk화15"
        Me.chk화15.Size = New System.Drawing.Size(15, 14)
        Me.chk화15.TabIndex = 230
        Me.chk화15.UseVisualStyleBackColor = True
        '
        'chk월15
        '
        Me.chk월15.AutoSize = True
        Me.chk월15.Location = New System.Drawing.Point(234, 387)
        Me.chk월15.Name = "chk월15"
        Me.chk월15.Size = New System.Drawing.Size(15, 14)
        Me.chk월15.TabIndex = 229
        Me.chk월15.UseVisualStyleBackColor = True
        '
        'chk일15
        '
        Me.chk일15.AutoSize = True
        Me.chk일15.Location = New System.Drawing.Point(219, 387)
        Me.chk일15.Name = "chk일15"
        Me.chk일15.Size = New System.Drawing.Size(15, 14)
        Me.chk일15.TabIndex = 228
        Me.chk일15.UseVisualStyleBackColor = True
        '
        'txt내용15
        '
        Me.txt내용15.Location = New System.Drawing.Point(24, 383)
        Me.txt내용15.Name = "txt내용15"
        Me.txt내용15.Size = New System.Drawing.Size(177, 21)
        Me.txt내용15.TabIndex = 227
        '
        'dtp시간a15
        '
        Me.dtp시간a15.Checked = False
        Me.dtp시간a15.CustomFormat = ""
        Me.dtp시간a15.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a15.Location = New System.Drawing.Point(393, 383)
        Me.dtp시간a15.Name = "dtp시간a15"
        Me.dtp시간a15.ShowCheckBox = True
        Me.dtp시간a15.ShowUpDown = True
        Me.dtp시간a15.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a15.TabIndex = 226
        '
        'chk사용15
        '
        Me.chk사용15.AutoSize = True
        Me.chk사용15.Location = New System.Drawing.Point(6, 386)
        Me.chk사용15.Name = "chk사용15"
        Me.chk사용15.Size = New System.Drawing.Size(15, 14)
        Me.chk사용15.TabIndex = 225
        Me.chk사용15.Tag = "115"
        Me.chk사용15.UseVisualStyleBackColor = True
        '
        'btnYChk14
        '
        Me.btnYChk14.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk14.Location = New System.Drawing.Point(203, 360)
        Me.btnYChk14.Name = "btnYChk14"
        Me.btnYChk14.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk14.TabIndex = 224
        Me.ToolTip1.SetToolTip(Me.btnYChk14, "요일 전체 선택 및 해제")
        Me.btnYChk14.UseVisualStyleBackColor = True
        '
        'dtp시간e14
        '
        Me.dtp시간e14.Checked = False
        Me.dtp시간e14.CustomFormat = ""
        Me.dtp시간e14.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e14.Location = New System.Drawing.Point(849, 359)
        Me.dtp시간e14.Name = "dtp시간e14"
        Me.dtp시간e14.ShowCheckBox = True
        Me.dtp시간e14.ShowUpDown = True
        Me.dtp시간e14.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e14.TabIndex = 223
        '
        'dtp시간d14
        '
        Me.dtp시간d14.Checked = False
        Me.dtp시간d14.CustomFormat = ""
        Me.dtp시간d14.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d14.Location = New System.Drawing.Point(735, 359)
        Me.dtp시간d14.Name = "dtp시간d14"
        Me.dtp시간d14.ShowCheckBox = True
        Me.dtp시간d14.ShowUpDown = True
        Me.dtp시간d14.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d14.TabIndex = 222
        '
        'dtp시간c14
        '
        Me.dtp시간c14.Checked = False
        Me.dtp시간c14.CustomFormat = ""
        Me.dtp시간c14.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c14.Location = New System.Drawing.Point(621, 359)
        Me.dtp시간c14.Name = "dtp시간c14"
        Me.dtp시간c14.ShowCheckBox = True
        Me.dtp시간c14.ShowUpDown = True
        Me.dtp시간c14.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c14.TabIndex = 221
        '
        'dtp시간b14
        '
        Me.dtp시간b14.Checked = False
        Me.dtp시간b14.CustomFormat = ""
        Me.dtp시간b14.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b14.Location = New System.Drawing.Point(507, 359)
        Me.dtp시간b14.Name = "dtp시간b14"
        Me.dtp시간b14.ShowCheckBox = True
        Me.dtp시간b14.ShowUpDown = True
        Me.dtp시간b14.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b14.TabIndex = 220
        '
        'btn소리14
        '
        Me.btn소리14.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리14.Location = New System.Drawing.Point(324, 359)
        Me.btn소리14.Name = "btn소리14"
        Me.btn소리14.Size = New System.Drawing.Size(54, 21)
        Me.btn소리14.TabIndex = 219
        Me.btn소리14.Tag = "214"
        Me.btn소리14.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리14, "기본소리")
        Me.btn소리14.UseVisualStyleBackColor = True
        '
        'chk토14
        '
        Me.chk토14.AutoSize = True
        Me.chk토14.Location = New System.Drawing.Point(309, 363)
        Me.chk토14.Name = "chk토14"
        Me.chk토14.Size = New System.Drawing.Size(15, 14)
        Me.chk토14.TabIndex = 218
        Me.chk토14.UseVisualStyleBackColor = True
        '
        'chk금14
        '
        Me.chk금14.AutoSize = True
        Me.chk금14.Location = New System.Drawing.Point(294, 363)
        Me.chk금14.Name = "chk금14"
        Me.chk금14.Size = New System.Drawing.Size(15, 14)
        Me.chk금14.TabIndex = 217
        Me.chk금14.UseVisualStyleBackColor = True
        '
        'chk목14
        '
        Me.chk목14.AutoSize = True
        Me.chk목14.Location = New System.Drawing.Point(279, 363)
        Me.chk목14.Name = "chk목14"
        Me.chk목14.Size = New System.Drawing.Size(15, 14)
        Me.chk목14.TabIndex = 216
        Me.chk목14.UseVisualStyleBackColor = True
        '
        'chk수14
        '
        Me.chk수14.AutoSize = True
        Me.chk수14.Location = New System.Drawing.Point(264, 363)
        Me.chk수14.Name = "chk수14"
        Me.chk수14.Size = New System.Drawing.Size(15, 14)
        Me.chk수14.TabIndex = 215
        Me.chk수14.UseVisualStyleBackColor = True
        '
        'chk화14
        '
        Me.chk화14.AutoSize = True
        Me.chk화14.Location = New System.Drawing.Point(249, 363)
        Me.chk화14.Name = "chk화14"
        Me.chk화14.Size = New System.Drawing.Size(15, 14)
        Me.chk화14.TabIndex = 214
        Me.chk화14.UseVisualStyleBackColor = True
        '
        'chk월14
        '
        Me.chk월14.AutoSize = True
        Me.chk월14.Location = New System.Drawing.Point(234, 363)
        Me.chk월14.Name = "chk월14"
        Me.chk월14.Size = New System.Drawing.Size(15, 14)
        Me.chk월14.TabIndex = 213
        Me.chk월14.UseVisualStyleBackColor = True
        '
        'chk일14
        '
        Me.chk일14.AutoSize = True
        Me.chk일14.Location = New System.Drawing.Point(219, 363)
        Me.chk일14.Name = "chk일14"
        Me.chk일14.Size = New System.Drawing.Size(15, 14)
        Me.chk일14.TabIndex = 212
        Me.chk일14.UseVisualStyleBackColor = True
        '
        'txt내용14
        '
        Me.txt내용14.Location = New System.Drawing.Point(24, 359)
        Me.txt내용14.Name = "txt내용14"
        Me.txt내용14.Size = New System.Drawing.Size(177, 21)
        Me.txt내용14.TabIndex = 211
        '
        'dtp시간a14
        '
        Me.dtp시간a14.Checked = False
        Me.dtp시간a14.CustomFormat = ""
        Me.dtp시간a14.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a14.Location = New System.Drawing.Point(393, 359)
        Me.dtp시간a14.Name = "dtp시간a14"
        Me.dtp시간a14.ShowCheckBox = True
        Me.dtp시간a14.ShowUpDown = True
        Me.dtp시간a14.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a14.TabIndex = 210
        '
        'chk사용14
        '
        Me.chk사용14.AutoSize = True
        Me.chk사용14.Location = New System.Drawing.Point(6, 362)
        Me.chk사용14.Name = "chk사용14"
        Me.chk사용14.Size = New System.Drawing.Size(15, 14)
        Me.chk사용14.TabIndex = 209
        Me.chk사용14.Tag = "114"
        Me.chk사용14.UseVisualStyleBackColor = True
        '
        'btnYChk13
        '
        Me.btnYChk13.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk13.Location = New System.Drawing.Point(203, 336)
        Me.btnYChk13.Name = "btnYChk13"
        Me.btnYChk13.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk13.TabIndex = 208
        Me.ToolTip1.SetToolTip(Me.btnYChk13, "요일 전체 선택 및 해제")
        Me.btnYChk13.UseVisualStyleBackColor = True
        '
        'dtp시간e13
        '
        Me.dtp시간e13.Checked = False
        Me.dtp시간e13.CustomFormat = ""
        Me.dtp시간e13.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e13.Location = New System.Drawing.Point(849, 335)
        Me.dtp시간e13.Name = "dtp시간e13"
        Me.dtp시간e13.ShowCheckBox = True
        Me.dtp시간e13.ShowUpDown = True
        Me.dtp시간e13.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e13.TabIndex = 207
        '
        'dtp시간d13
        '
        Me.dtp시간d13.Checked = False
        Me.dtp시간d13.CustomFormat = ""
        Me.dtp시간d13.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d13.Location = New System.Drawing.Point(735, 335)
        Me.dtp시간d13.Name = "dtp시간d13"
        Me.dtp시간d13.ShowCheckBox = True
        Me.dtp시간d13.ShowUpDown = True
        Me.dtp시간d13.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d13.TabIndex = 206
        '
        'dtp시간c13
        '
        Me.dtp시간c13.Checked = False
        Me.dtp시간c13.CustomFormat = ""
        Me.dtp시간c13.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c13.Location = New System.Drawing.Point(621, 335)
        Me.dtp시간c13.Name = "dtp시간c13"
        Me.dtp시간c13.ShowCheckBox = True
        Me.dtp시간c13.ShowUpDown = True
        Me.dtp시간c13.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c13.TabIndex = 205
        '
        'dtp시간b13
        '
        Me.dtp시간b13.Checked = False
        Me.dtp시간b13.CustomFormat = ""
        Me.dtp시간b13.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b13.Location = New System.Drawing.Point(507, 335)
        Me.dtp시간b13.Name = "dtp시간b13"
        Me.dtp시간b13.ShowCheckBox = True
        Me.dtp시간b13.ShowUpDown = True
        Me.dtp시간b13.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b13.TabIndex = 204
        '
        'btn소리13
        '
        Me.btn소리13.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리13.Location = New System.Drawing.Point(324, 335)
        Me.btn소리13.Name = "btn소리13"
        Me.btn소리13.Size = New System.Drawing.Size(54, 21)
        Me.btn소리13.TabIndex = 203
        Me.btn소리13.Tag = "213"
        Me.btn소리13.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리13, "기본소리")
        Me.btn소리13.UseVisualStyleBackColor = True
        '
        'chk토13
        '
        Me.chk토13.AutoSize = True
        Me.chk토13.Location = New System.Drawing.Point(309, 339)
        Me.chk토13.Name = "chk토13"
        Me.chk토13.Size = New System.Drawing.Size(15, 14)
        Me.chk토13.TabIndex = 202
        Me.chk토13.UseVisualStyleBackColor = True
        '
        'chk금13
        '
        Me.chk금13.AutoSize = True
        Me.chk금13.Location = New System.Drawing.Point(294, 339)
        Me.chk금13.Name = "chk금13"
        Me.chk금13.Size = New System.Drawing.Size(15, 14)
        Me.chk금13.TabIndex = 201
        Me.chk금13.UseVisualStyleBackColor = True
        '
        'chk목13
        '
        Me.chk목13.AutoSize = True
        Me.chk목13.Location = New System.Drawing.Point(279, 339)
        Me.chk목13.Name = "chk목13"
        Me.chk목13.Size = New System.Drawing.Size(15, 14)
        Me.chk목13.TabIndex = 200
        Me.chk목13.UseVisualStyleBackColor = True
        '
        'chk수13
        '
        Me.chk수13.AutoSize = True
        Me.chk수13.Location = New System.Drawing.Point(264, 339)
        Me.chk수13.Name = "chk수13"
        Me.chk수13.Size = New System.Drawing.Size(15, 14)
        Me.chk수13.TabIndex = 199
        Me.chk수13.UseVisualStyleBackColor = True
        '
        'chk화13
        '
        Me.chk화13.AutoSize = True
        Me.chk화13.Location = New System.Drawing.Point(249, 339)
        Me.chk화13.Name = "chk화13"
        Me.chk화13.Size = New System.Drawing.Size(15, 14)
        Me.chk화13.TabIndex = 198
        Me.chk화13.UseVisualStyleBackColor = True
        '
        'chk월13
        '
        Me.chk월13.AutoSize = True
        Me.chk월13.Location = New System.Drawing.Point(234, 339)
        Me.chk월13.Name = "chk월13"
        Me.chk월13.Size = New System.Drawing.Size(15, 14)
        Me.chk월13.TabIndex = 197
        Me.chk월13.UseVisualStyleBackColor = True
        '
        'chk일13
        '
        Me.chk일13.AutoSize = True
        Me.chk일13.Location = New System.Drawing.Point(219, 339)
        Me.chk일13.Name = "chk일13"
        Me.chk일13.Size = New System.Drawing.Size(15, 14)
        Me.chk일13.TabIndex = 196
        Me.chk일13.UseVisualStyleBackColor = True
        '
        'txt내용13
        '
        Me.txt내용13.Location = New System.Drawing.Point(24, 335)
        Me.txt내용13.Name = "txt내용13"
        Me.txt내용13.Size = New System.Drawing.Size(177, 21)
        Me.txt내용13.TabIndex = 195
        '
        'dtp시간a13
        '
        Me.dtp시간a13.Checked = False
        Me.dtp시간a13.CustomFormat = ""
        Me.dtp시간a13.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a13.Location = New System.Drawing.Point(393, 335)
        Me.dtp시간a13.Name = "dtp시간a13"
        Me.dtp시간a13.ShowCheckBox = True
        Me.dtp시간a13.ShowUpDown = True
        Me.dtp시간a13.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a13.TabIndex = 194
        '
        'chk사용13
        '
        Me.chk사용13.AutoSize = True
        Me.chk사용13.Location = New System.Drawing.Point(6, 338)
        Me.chk사용13.Name = "chk사용13"
        Me.chk사용13.Size = New System.Drawing.Size(15, 14)
        Me.chk사용13.TabIndex = 193
        Me.chk사용13.Tag = "113"
        Me.chk사용13.UseVisualStyleBackColor = True
        '
        'btnYChk12
        '
        Me.btnYChk12.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk12.Location = New System.Drawing.Point(203, 306)
        Me.btnYChk12.Name = "btnYChk12"
        Me.btnYChk12.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk12.TabIndex = 192
        Me.ToolTip1.SetToolTip(Me.btnYChk12, "요일 전체 선택 및 해제")
        Me.btnYChk12.UseVisualStyleBackColor = True
        '
        'dtp시간e12
        '
        Me.dtp시간e12.Checked = False
        Me.dtp시간e12.CustomFormat = ""
        Me.dtp시간e12.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e12.Location = New System.Drawing.Point(849, 305)
        Me.dtp시간e12.Name = "dtp시간e12"
        Me.dtp시간e12.ShowCheckBox = True
        Me.dtp시간e12.ShowUpDown = True
        Me.dtp시간e12.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e12.TabIndex = 191
        '
        'dtp시간d12
        '
        Me.dtp시간d12.Checked = False
        Me.dtp시간d12.CustomFormat = ""
        Me.dtp시간d12.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d12.Location = New System.Drawing.Point(735, 305)
        Me.dtp시간d12.Name = "dtp시간d12"
        Me.dtp시간d12.ShowCheckBox = True
        Me.dtp시간d12.ShowUpDown = True
        Me.dtp시간d12.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d12.TabIndex = 190
        '
        'dtp시간c12
        '
        Me.dtp시간c12.Checked = False
        Me.dtp시간c12.CustomFormat = ""
        Me.dtp시간c12.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c12.Location = New System.Drawing.Point(621, 305)
        Me.dtp시간c12.Name = "dtp시간c12"
        Me.dtp시간c12.ShowCheckBox = True
        Me.dtp시간c12.ShowUpDown = True
        Me.dtp시간c12.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c12.TabIndex = 189
        '
        'dtp시간b12
        '
        Me.dtp시간b12.Checked = False
        Me.dtp시간b12.CustomFormat = ""
        Me.dtp시간b12.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b12.Location = New System.Drawing.Point(507, 305)
        Me.dtp시간b12.Name = "dtp시간b12"
        Me.dtp시간b12.ShowCheckBox = True
        Me.dtp시간b12.ShowUpDown = True
        Me.dtp시간b12.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b12.TabIndex = 188
        '
        'btn소리12
        '
        Me.btn소리12.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리12.Location = New System.Drawing.Point(324, 305)
        Me.btn소리12.Name = "btn소리12"
        Me.btn소리12.Size = New System.Drawing.Size(54, 21)
        Me.btn소리12.TabIndex = 187
        Me.btn소리12.Tag = "212"
        Me.btn소리12.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리12, "기본소리")
        Me.btn소리12.UseVisualStyleBackColor = True
        '
        'chk토12
        '
        Me.chk토12.AutoSize = True
        Me.chk토12.Location = New System.Drawing.Point(309, 309)
        Me.chk토12.Name = "chk토12"
        Me.chk토12.Size = New System.Drawing.Size(15, 14)
        Me.chk토12.TabIndex = 186
        Me.chk토12.UseVisualStyleBackColor = True
        '
        'chk금12
        '
        Me.chk금12.AutoSize = True
        Me.chk금12.Location = New System.Drawing.Point(294, 309)
        Me.chk금12.Name = "chk금12"
        Me.chk금12.Size = New System.Drawing.Size(15, 14)
        Me.chk금12.TabIndex = 185
        Me.chk금12.UseVisualStyleBackColor = True
        '
        'chk목12
        '
        Me.chk목12.AutoSize = True
        Me.chk목12.Location = New System.Drawing.Point(279, 309)
        Me.chk목12.Name = "chk목12"
        Me.chk목12.Size = New System.Drawing.Size(15, 14)
        Me.chk목12.TabIndex = 184
        Me.chk목12.UseVisualStyleBackColor = True
        '
        'chk수12
        '
        Me.chk수12.AutoSize = True
        Me.chk수12.Location = New System.Drawing.Point(264, 309)
        Me.chk수12.Name = "chk수12"
        Me.chk수12.Size = New System.Drawing.Size(15, 14)
        Me.chk수12.TabIndex = 183
        Me.chk수12.UseVisualStyleBackColor = True
        '
        'chk화12
        '
        Me.chk화12.AutoSize = True
        Me.chk화12.Location = New System.Drawing.Point(249, 309)
        Me.chk화12.Name = "chk화12"
        Me.chk화12.Size = New System.Drawing.Size(15, 14)
        Me.chk화12.TabIndex = 182
        Me.chk화12.UseVisualStyleBackColor = True
        '
        'chk월12
        '
        Me.chk월12.AutoSize = True
        Me.chk월12.Location = New System.Drawing.Point(234, 309)
        Me.chk월12.Name = "chk월12"
        Me.chk월12.Size = New System.Drawing.Size(15, 14)
        Me.chk월12.TabIndex = 181
        Me.chk월12.UseVisualStyleBackColor = True
        '
        'chk일12
        '
        Me.chk일12.AutoSize = True
        Me.chk일12.Location = New System.Drawing.Point(219, 309)
        Me.chk일12.Name = "chk일12"
        Me.chk일12.Size = New System.Drawing.Size(15, 14)
        Me.chk일12.TabIndex = 180
        Me.chk일12.UseVisualStyleBackColor = True
        '
        'txt내용12
        '
        Me.txt내용12.Location = New System.Drawing.Point(24, 305)
        Me.txt내용12.Name = "txt내용12"
        Me.txt내용12.Size = New System.Drawing.Size(177, 21)
        Me.txt내용12.TabIndex = 179
        '
        'dtp시간a12
        '
        Me.dtp시간a12.Checked = False
        Me.dtp시간a12.CustomFormat = ""
        Me.dtp시간a12.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a12.Location = New System.Drawing.Point(393, 305)
        Me.dtp시간a12.Name = "dtp시간a12"
        Me.dtp시간a12.ShowCheckBox = True
        Me.dtp시간a12.ShowUpDown = True
        Me.dtp시간a12.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a12.TabIndex = 178
        '
        'chk사용12
        '
        Me.chk사용12.AutoSize = True
        Me.chk사용12.Location = New System.Drawing.Point(6, 308)
        Me.chk사용12.Name = "chk사용12"
        Me.chk사용12.Size = New System.Drawing.Size(15, 14)
        Me.chk사용12.TabIndex = 177
        Me.chk사용12.Tag = "112"
        Me.chk사용12.UseVisualStyleBackColor = True
        '
        'btnYChk11
        '
        Me.btnYChk11.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk11.Location = New System.Drawing.Point(203, 282)
        Me.btnYChk11.Name = "btnYChk11"
        Me.btnYChk11.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk11.TabIndex = 176
        Me.ToolTip1.SetToolTip(Me.btnYChk11, "요일 전체 선택 및 해제")
        Me.btnYChk11.UseVisualStyleBackColor = True
        '
        'dtp시간e11
        '
        Me.dtp시간e11.Checked = False
        Me.dtp시간e11.CustomFormat = ""
        Me.dtp시간e11.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e11.Location = New System.Drawing.Point(849, 281)
        Me.dtp시간e11.Name = "dtp시간e11"
        Me.dtp시간e11.ShowCheckBox = True
        Me.dtp시간e11.ShowUpDown = True
        Me.dtp시간e11.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e11.TabIndex = 175
        '
        'dtp시간d11
        '
        Me.dtp시간d11.Checked = False
        Me.dtp시간d11.CustomFormat = ""
        Me.dtp시간d11.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d11.Location = New System.Drawing.Point(735, 281)
        Me.dtp시간d11.Name = "dtp시간d11"
        Me.dtp시간d11.ShowCheckBox = True
        Me.dtp시간d11.ShowUpDown = True
        Me.dtp시간d11.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d11.TabIndex = 174
        '
        'dtp시간c11
        '
        Me.dtp시간c11.Checked = False
        Me.dtp시간c11.CustomFormat = ""
        Me.dtp시간c11.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c11.Location = New System.Drawing.Point(621, 281)
        Me.dtp시간c11.Name = "dtp시간c11"
        Me.dtp시간c11.ShowCheckBox = True
        Me.dtp시간c11.ShowUpDown = True
        Me.dtp시간c11.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c11.TabIndex = 173
        '
        'dtp시간b11
        '
        Me.dtp시간b11.Checked = False
        Me.dtp시간b11.CustomFormat = ""
        Me.dtp시간b11.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b11.Location = New System.Drawing.Point(507, 281)
        Me.dtp시간b11.Name = "dtp시간b11"
        Me.dtp시간b11.ShowCheckBox = True
        Me.dtp시간b11.ShowUpDown = True
        Me.dtp시간b11.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b11.TabIndex = 172
        '
        'btn소리11
        '
        Me.btn소리11.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리11.Location = New System.Drawing.Point(324, 281)
        Me.btn소리11.Name = "btn소리11"
        Me.btn소리11.Size = New System.Drawing.Size(54, 21)
        Me.btn소리11.TabIndex = 171
        Me.btn소리11.Tag = "211"
        Me.btn소리11.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리11, "기본소리")
        Me.btn소리11.UseVisualStyleBackColor = True
        '
        'chk토11
        '
        Me.chk토11.AutoSize = True
        Me.chk토11.Location = New System.Drawing.Point(309, 285)
        Me.chk토11.Name = "chk토11"
        Me.chk토11.Size = New System.Drawing.Size(15, 14)
        Me.chk토11.TabIndex = 170
        Me.chk토11.UseVisualStyleBackColor = True
        '
        'chk금11
        '
        Me.chk금11.AutoSize = True
        Me.chk금11.Location = New System.Drawing.Point(294, 285)
        Me.chk금11.Name = "chk금11"
        Me.chk금11.Size = New System.Drawing.Size(15, 14)
        Me.chk금11.TabIndex = 169
        Me.chk금11.UseVisualStyleBackColor = True
        '
        'chk목11
        '
        Me.chk목11.AutoSize = True
        Me.chk목11.Location = New System.Drawing.Point(279, 285)
        Me.chk목11.Name = "chk목11"
        Me.chk목11.Size = New System.Drawing.Size(15, 14)
        Me.chk목11.TabIndex = 168
        Me.chk목11.UseVisualStyleBackColor = True
        '
        'chk수11
        '
        Me.chk수11.AutoSize = True
        Me.chk수11.Location = New System.Drawing.Point(264, 285)
        Me.chk수11.Name = "chk수11"
        Me.chk수11.Size = New System.Drawing.Size(15, 14)
        Me.chk수11.TabIndex = 167
        Me.chk수11.UseVisualStyleBackColor = True
        '
        'chk화11
        '
        Me.chk화11.AutoSize = True
        Me.chk화11.Location = New System.Drawing.Point(249, 285)
        Me.chk화11.Name = "chk화11"
        Me.chk화11.Size = New System.Drawing.Size(15, 14)
        Me.chk화11.TabIndex = 166
        Me.chk화11.UseVisualStyleBackColor = True
        '
        'chk월11
        '
        Me.chk월11.AutoSize = True
        Me.chk월11.Location = New System.Drawing.Point(234, 285)
        Me.chk월11.Name = "chk월11"
        Me.chk월11.Size = New System.Drawing.Size(15, 14)
        Me.chk월11.TabIndex = 165
        Me.chk월11.UseVisualStyleBackColor = True
        '
        'chk일11
        '
        Me.chk일11.AutoSize = True
        Me.chk일11.Location = New System.Drawing.Point(219, 285)
        Me.chk일11.Name = "chk일11"
        Me.chk일11.Size = New System.Drawing.Size(15, 14)
        Me.chk일11.TabIndex = 164
        Me.chk일11.UseVisualStyleBackColor = True
        '
        'txt내용11
        '
        Me.txt내용11.Location = New System.Drawing.Point(24, 281)
        Me.txt내용11.Name = "txt내용11"
        Me.txt내용11.Size = New System.Drawing.Size(177, 21)
        Me.txt내용11.TabIndex = 163
        '
        'dtp시간a11
        '
        Me.dtp시간a11.Checked = False
        Me.dtp시간a11.CustomFormat = ""
        Me.dtp시간a11.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a11.Location = New System.Drawing.Point(393, 281)
        Me.dtp시간a11.Name = "dtp시간a11"
        Me.dtp시간a11.ShowCheckBox = True
        Me.dtp시간a11.ShowUpDown = True
        Me.dtp시간a11.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a11.TabIndex = 162
        '
        'chk사용11
        '
        Me.chk사용11.AutoSize = True
        Me.chk사용11.Location = New System.Drawing.Point(6, 284)
        Me.chk사용11.Name = "chk사용11"
        Me.chk사용11.Size = New System.Drawing.Size(15, 14)
        Me.chk사용11.TabIndex = 161
        Me.chk사용11.Tag = "111"
        Me.chk사용11.UseVisualStyleBackColor = True
        '
        'btnYChk10
        '
        Me.btnYChk10.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk10.Location = New System.Drawing.Point(203, 258)
        Me.btnYChk10.Name = "btnYChk10"
        Me.btnYChk10.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk10.TabIndex = 160
        Me.ToolTip1.SetToolTip(Me.btnYChk10, "요일 전체 선택 및 해제")
        Me.btnYChk10.UseVisualStyleBackColor = True
        '
        'dtp시간e10
        '
        Me.dtp시간e10.Checked = False
        Me.dtp시간e10.CustomFormat = ""
        Me.dtp시간e10.Format = System.Windows.Forms.DateTimePickerFormat.Time
    End Sub

End Class
