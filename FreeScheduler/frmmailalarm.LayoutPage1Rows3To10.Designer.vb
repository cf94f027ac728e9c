Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        dtp시간e10.Location = New System.Drawing.Point(849, 257)
        dtp시간e10.Name = "dtp시간e10"
        dtp시간e10.ShowCheckBox = True
        dtp시간e10.ShowUpDown = True
        dtp시간e10.Size = New System.Drawing.Size(111, 21)
        dtp시간e10.TabIndex = 159
        '
        'dtp시간d10
        '
        dtp시간d10.Checked = False
        dtp시간d10.CustomFormat = ""
        dtp시간d10.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간d10.Location = New System.Drawing.Point(735, 257)
        dtp시간d10.Name = "dtp시간d10"
        dtp시간d10.ShowCheckBox = True
        dtp시간d10.ShowUpDown = True
        dtp시간d10.Size = New System.Drawing.Size(111, 21)
        dtp시간d10.TabIndex = 158
        '
        'dtp시간c10
        '
        dtp시간c10.Checked = False
        dtp시간c10.CustomFormat = ""
        dtp시간c10.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간c10.Location = New System.Drawing.Point(621, 257)
        dtp시간c10.Name = "dtp시간c10"
        dtp시간c10.ShowCheckBox = True
        dtp시간c10.ShowUpDown = True
        dtp시간c10.Size = New System.Drawing.Size(111, 21)
        dtp시간c10.TabIndex = 157
        '
        'dtp시간b10
        '
        dtp시간b10.Checked = False
        dtp시간b10.CustomFormat = ""
        dtp시간b10.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간b10.Location = New System.Drawing.Point(507, 257)
        dtp시간b10.Name = "dtp시간b10"
        dtp시간b10.ShowCheckBox = True
        dtp시간b10.ShowUpDown = True
        dtp시간b10.Size = New System.Drawing.Size(111, 21)
        dtp시간b10.TabIndex = 156
        '
        'btn소리10
        '
        btn소리10.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        btn소리10.Location = New System.Drawing.Point(324, 257)
        btn소리10.Name = "btn소리10"
        btn소리10.Size = New System.Drawing.Size(54, 21)
        btn소리10.TabIndex = 155
        btn소리10.Tag = "210"
        btn소리10.Text = "기본"
        ToolTip1.SetToolTip(btn소리10, "기본소리")
        btn소리10.UseVisualStyleBackColor = True
        '
        'chk토10
        '
        chk토10.AutoSize = True
        chk토10.Location = New System.Drawing.Point(309, 261)
        chk토10.Name = "chk토10"
        chk토10.Size = New System.Drawing.Size(15, 14)
        chk토10.TabIndex = 154
        chk토10.UseVisualStyleBackColor = True
        '
        'chk금10
        '
        chk금10.AutoSize = True
        chk금10.Location = New System.Drawing.Point(294, 261)
        chk금10.Name = "chk금10"
        chk금10.Size = New System.Drawing.Size(15, 14)
        chk금10.TabIndex = 153
        chk금10.UseVisualStyleBackColor = True
        '
        'chk목10
        '
        chk목10.AutoSize = True
        chk목10.Location = New System.Drawing.Point(279, 261)
        chk목10.Name = "chk목10"
        chk목10.Size = New System.Drawing.Size(15, 14)
        chk목10.TabIndex = 152
        chk목10.UseVisualStyleBackColor = True
        '
        'chk수10
        '
        chk수10.AutoSize = True
        chk수10.Location = New System.Drawing.Point(264, 261)
        chk수10.Name = "chk수10"
        chk수10.Size = New System.Drawing.Size(15, 14)
        chk수10.TabIndex = 151
        chk수10.UseVisualStyleBackColor = True
        '
        'chk화10
        '
        chk화10.AutoSize = True
        chk화10.Location = New System.Drawing.Point(249, 261)
        chk화10.Name = "chk화10"
        chk화10.Size = New System.Drawing.Size(15, 14)
        chk화10.TabIndex = 150
        chk화10.UseVisualStyleBackColor = True
        '
        'chk월10
        '
        chk월10.AutoSize = True
        chk월10.Location = New System.Drawing.Point(234, 261)
        chk월10.Name = "chk월10"
        chk월10.Size = New System.Drawing.Size(15, 14)
        chk월10.TabIndex = 149
        chk월10.UseVisualStyleBackColor = True
        '
        'chk일10
        '
        chk일10.AutoSize = True
        chk일10.Location = New System.Drawing.Point(219, 261)
        chk일10.Name = "chk일10"
        chk일10.Size = New System.Drawing.Size(15, 14)
        chk일10.TabIndex = 148
        chk일10.UseVisualStyleBackColor = True
        '
        'txt내용10
        '
        txt내용10.Location = New System.Drawing.Point(24, 257)
        txt내용10.Name = "txt내용10"
        txt내용10.Size = New System.Drawing.Size(177, 21)
        txt내용10.TabIndex = 147
        '
        'dtp시간a10
        '
        dtp시간a10.Checked = False
        dtp시간a10.CustomFormat = ""
        dtp시간a10.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간a10.Location = New System.Drawing.Point(393, 257)
        dtp시간a10.Name = "dtp시간a10"
        dtp시간a10.ShowCheckBox = True
        dtp시간a10.ShowUpDown = True
        dtp시간a10.Size = New System.Drawing.Size(111, 21)
        dtp시간a10.TabIndex = 146
        '
        'chk사용10
        '
        chk사용10.AutoSize = True
        chk사용10.Location = New System.Drawing.Point(6, 260)
        chk사용10.Name = "chk사용10"
        chk사용10.Size = New System.Drawing.Size(15, 14)
        chk사용10.TabIndex = 145
        chk사용10.Tag = "110"
        chk사용10.UseVisualStyleBackColor = True
        '
        'btnYChk9
        '
        btnYChk9.Image = My.Resources.Chk2
        btnYChk9.Location = New System.Drawing.Point(203, 228)
        btnYChk9.Name = "btnYChk9"
        btnYChk9.Size = New System.Drawing.Size(15, 18)
        btnYChk9.TabIndex = 144
        ToolTip1.SetToolTip(btnYChk9, "요일 전체 선택 및 해제")
        btnYChk9.UseVisualStyleBackColor = True
        '
        'dtp시간e9
        '
        dtp시간e9.Checked = False
        dtp시간e9.CustomFormat = ""
        dtp시간e9.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간e9.Location = New System.Drawing.Point(849, 227)
        dtp시간e9.Name = "dtp시간e9"
        dtp시간e9.ShowCheckBox = True
        dtp시간e9.ShowUpDown = True
        dtp시간e9.Size = New System.Drawing.Size(111, 21)
        dtp시간e9.TabIndex = 143
        '
        'dtp시간d9
        '
        dtp시간d9.Checked = False
        dtp시간d9.CustomFormat = ""
        dtp시간d9.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간d9.Location = New System.Drawing.Point(735, 227)
        dtp시간d9.Name = "dtp시간d9"
        dtp시간d9.ShowCheckBox = True
        dtp시간d9.ShowUpDown = True
        dtp시간d9.Size = New System.Drawing.Size(111, 21)
        dtp시간d9.TabIndex = 142
        '
        'dtp시간c9
        '
        dtp시간c9.Checked = False
        dtp시간c9.CustomFormat = ""
        dtp시간c9.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간c9.Location = New System.Drawing.Point(621, 227)
        dtp시간c9.Name = "dtp시간c9"
        dtp시간c9.ShowCheckBox = True
        dtp시간c9.ShowUpDown = True
        dtp시간c9.Size = New System.Drawing.Size(111, 21)
        dtp시간c9.TabIndex = 141
        '
        'dtp시간b9
        '
        dtp시간b9.Checked = False
        dtp시간b9.CustomFormat = ""
        dtp시간b9.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간b9.Location = New System.Drawing.Point(507, 227)
        dtp시간b9.Name = "dtp시간b9"
        dtp시간b9.ShowCheckBox = True
        dtp시간b9.ShowUpDown = True
        dtp시간b9.Size = New System.Drawing.Size(111, 21)
        dtp시간b9.TabIndex = 140
        '
        'btn소리9
        '
        btn소리9.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        btn소리9.Location = New System.Drawing.Point(324, 227)
        btn소리9.Name = "btn소리9"
        btn소리9.Size = New System.Drawing.Size(54, 21)
        btn소리9.TabIndex = 139
        btn소리9.Tag = "209"
        btn소리9.Text = "기본"
        ToolTip1.SetToolTip(btn소리9, "기본소리")
        btn소리9.UseVisualStyleBackColor = True
        '
        'chk토9
        '
        chk토9.AutoSize = True
        chk토9.Location = New System.Drawing.Point(309, 231)
        chk토9.Name = "chk토9"
        chk토9.Size = New System.Drawing.Size(15, 14)
        chk토9.TabIndex = 138
        chk토9.UseVisualStyleBackColor = True
        '
        'chk금9
        '
        chk금9.AutoSize = True
        chk금9.Location = New System.Drawing.Point(294, 231)
        chk금9.Name = "chk금9"
        chk금9.Size = New System.Drawing.Size(15, 14)
        chk금9.TabIndex = 137
        chk금9.UseVisualStyleBackColor = True
        '
        'chk목9
        '
        chk목9.AutoSize = True
        chk목9.Location = New System.Drawing.Point(279, 231)
        chk목9.Name = "chk목9"
        chk목9.Size = New System.Drawing.Size(15, 14)
        chk목9.TabIndex = 136
        chk목9.UseVisualStyleBackColor = True
        '
        'chk수9
        '
        chk수9.AutoSize = True
        chk수9.Location = New System.Drawing.Point(264, 231)
        chk수9.Name = "chk수9"
        chk수9.Size = New System.Drawing.Size(15, 14)
        chk수9.TabIndex = 135
        chk수9.UseVisualStyleBackColor = True
        '
        'chk화9
        '
        chk화9.AutoSize = True
        chk화9.Location = New System.Drawing.Point(249, 231)
        chk화9.Name = "chk화9"
        chk화9.Size = New System.Drawing.Size(15, 14)
        chk화9.TabIndex = 134
        chk화9.UseVisualStyleBackColor = True
        '
        'chk월9
        '
        chk월9.AutoSize = True
        chk월9.Location = New System.Drawing.Point(234, 231)
        chk월9.Name = "chk월9"
        chk월9.Size = New System.Drawing.Size(15, 14)
        chk월9.TabIndex = 133
        chk월9.UseVisualStyleBackColor = True
        '
        'chk일9
        '
        chk일9.AutoSize = True
        chk일9.Location = New System.Drawing.Point(219, 231)
        chk일9.Name = "chk일9"
        chk일9.Size = New System.Drawing.Size(15, 14)
        chk일9.TabIndex = 132
        chk일9.UseVisualStyleBackColor = True
        '
        'txt내용9
        '
        txt내용9.Location = New System.Drawing.Point(24, 227)
        txt내용9.Name = "txt내용9"
        txt내용9.Size = New System.Drawing.Size(177, 21)
        txt내용9.TabIndex = 131
        '
        'dtp시간a9
        '
        dtp시간a9.Checked = False
        dtp시간a9.CustomFormat = ""
        dtp시간a9.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간a9.Location = New System.Drawing.Point(393, 227)
        dtp시간a9.Name = "dtp시간a9"
        dtp시간a9.ShowCheckBox = True
        dtp시간a9.ShowUpDown = True
        dtp시간a9.Size = New System.Drawing.Size(111, 21)
        dtp시간a9.TabIndex = 130
        '
        'chk사용9
        '
        chk사용9.AutoSize = True
        chk사용9.Location = New System.Drawing.Point(6, 230)
        chk사용9.Name = "chk사용9"
        chk사용9.Size = New System.Drawing.Size(15, 14)
        chk사용9.TabIndex = 129
        chk사용9.Tag = "109"
        chk사용9.UseVisualStyleBackColor = True
        '
        'btnYChk8
        '
        btnYChk8.Image = My.Resources.Chk2
        btnYChk8.Location = New System.Drawing.Point(203, 204)
        btnYChk8.Name = "btnYChk8"
        btnYChk8.Size = New System.Drawing.Size(15, 18)
        btnYChk8.TabIndex = 128
        ToolTip1.SetToolTip(btnYChk8, "요일 전체 선택 및 해제")
        btnYChk8.UseVisualStyleBackColor = True
        '
        'dtp시간e8
        '
        dtp시간e8.Checked = False
        dtp시간e8.CustomFormat = ""
        dtp시간e8.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간e8.Location = New System.Drawing.Point(849, 203)
        dtp시간e8.Name = "dtp시간e8"
        dtp시간e8.ShowCheckBox = True
        dtp시간e8.ShowUpDown = True
        dtp시간e8.Size = New System.Drawing.Size(111, 21)
        dtp시간e8.TabIndex = 127
        '
        'dtp시간d8
        '
        dtp시간d8.Checked = False
        dtp시간d8.CustomFormat = ""
        dtp시간d8.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간d8.Location = New System.Drawing.Point(735, 203)
        dtp시간d8.Name = "dtp시간d8"
        dtp시간d8.ShowCheckBox = True
        dtp시간d8.ShowUpDown = True
        dtp시간d8.Size = New System.Drawing.Size(111, 21)
        dtp시간d8.TabIndex = 126
        '
        'dtp시간c8
        '
        dtp시간c8.Checked = False
        dtp시간c8.CustomFormat = ""
        dtp시간c8.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간c8.Location = New System.Drawing.Point(621, 203)
        dtp시간c8.Name = "dtp시간c8"
        dtp시간c8.ShowCheckBox = True
        dtp시간c8.ShowUpDown = True
        dtp시간c8.Size = New System.Drawing.Size(111, 21)
        dtp시간c8.TabIndex = 125
        '
        'dtp시간b8
        '
        dtp시간b8.Checked = False
        dtp시간b8.CustomFormat = ""
        dtp시간b8.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간b8.Location = New System.Drawing.Point(507, 203)
        dtp시간b8.Name = "dtp시간b8"
        dtp시간b8.ShowCheckBox = True
        dtp시간b8.ShowUpDown = True
        dtp시간b8.Size = New System.Drawing.Size(111, 21)
        dtp시간b8.TabIndex = 124
        '
        'btn소리8
        '
        btn소리8.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        btn소리8.Location = New System.Drawing.Point(324, 203)
        btn소리8.Name = "btn소리8"
        btn소리8.Size = New System.Drawing.Size(54, 21)
        btn소리8.TabIndex = 123
        btn소리8.Tag = "208"
        btn소리8.Text = "기본"
        ToolTip1.SetToolTip(btn소리8, "기본소리")
        btn소리8.UseVisualStyleBackColor = True
        '
        'chk토8
        '
        chk토8.AutoSize = True
        chk토8.Location = New System.Drawing.Point(309, 207)
        chk토8.Name = "chk토8"
        chk토8.Size = New System.Drawing.Size(15, 14)
        chk토8.TabIndex = 122
        chk토8.UseVisualStyleBackColor = True
        '
        'chk금8
        '
        chk금8.AutoSize = True
        chk금8.Location = New System.Drawing.Point(294, 207)
        chk금8.Name = "chk금8"
        chk금8.Size = New System.Drawing.Size(15, 14)
        chk금8.TabIndex = 121
        chk금8.UseVisualStyleBackColor = True
        '
        'chk목8
        '
        chk목8.AutoSize = True
        chk목8.Location = New System.Drawing.Point(279, 207)
        chk목8.Name = "chk목8"
        chk목8.Size = New System.Drawing.Size(15, 14)
        chk목8.TabIndex = 120
        chk목8.UseVisualStyleBackColor = True
        '
        'chk수8
        '
        chk수8.AutoSize = True
        chk수8.Location = New System.Drawing.Point(264, 207)
        chk수8.Name = "chk수8"
        chk수8.Size = New System.Drawing.Size(15, 14)
        chk수8.TabIndex = 119
        chk수8.UseVisualStyleBackColor = True
        '
        'chk화8
        '
        chk화8.AutoSize = True
        chk화8.Location = New System.Drawing.Point(249, 207)
        chk화8.Name = "chk화8"
        chk화8.Size = New System.Drawing.Size(15, 14)
        chk화8.TabIndex = 118
        chk화8.UseVisualStyleBackColor = True
        '
        'chk월8
        '
        chk월8.AutoSize = True
        chk월8.Location = New System.Drawing.Point(234, 207)
        chk월8.Name = "chk월8"
        chk월8.Size = New System.Drawing.Size(15, 14)
        chk월8.TabIndex = 117
        chk월8.UseVisualStyleBackColor = True
        '
        'chk일8
        '
        chk일8.AutoSize = True
        chk일8.Location = New System.Drawing.Point(219, 207)
        chk일8.Name = "chk일8"
        chk일8.Size = New System.Drawing.Size(15, 14)
        chk일8.TabIndex = 116
        chk일8.UseVisualStyleBackColor = True
        '
        'txt내용8
        '
        txt내용8.Location = New System.Drawing.Point(24, 203)
        txt내용8.Name = "txt내용8"
        txt내용8.Size = New System.Drawing.Size(177, 21)
        txt내용8.TabIndex = 115
        '
        'dtp시간a8
        '
        dtp시간a8.Checked = False
        dtp시간a8.CustomFormat = ""
        dtp시간a8.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간a8.Location = New System.Drawing.Point(393, 203)
        dtp시간a8.Name = "dtp시간a8"
        dtp시간a8.ShowCheckBox = True
        dtp시간a8.ShowUpDown = True
        dtp시간a8.Size = New System.Drawing.Size(111, 21)
        dtp시간a8.TabIndex = 114
        '
        'chk사용8
        '
        chk사용8.AutoSize = True
        chk사용8.Location = New System.Drawing.Point(6, 206)
        chk사용8.Name = "chk사용8"
        chk사용8.Size = New System.Drawing.Size(15, 14)
        chk사용8.TabIndex = 113
        chk사용8.Tag = "108"
        chk사용8.UseVisualStyleBackColor = True
        '
        'btnYChk7
        '
        btnYChk7.Image = My.Resources.Chk2
        btnYChk7.Location = New System.Drawing.Point(203, 180)
        btnYChk7.Name = "btnYChk7"
        btnYChk7.Size = New System.Drawing.Size(15, 18)
        btnYChk7.TabIndex = 112
        ToolTip1.SetToolTip(btnYChk7, "요일 전체 선택 및 해제")
        btnYChk7.UseVisualStyleBackColor = True
        '
        'dtp시간e7
        '
        dtp시간e7.Checked = False
        dtp시간e7.CustomFormat = ""
        dtp시간e7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간e7.Location = New System.Drawing.Point(849, 179)
        dtp시간e7.Name = "dtp시간e7"
        dtp시간e7.ShowCheckBox = True
        dtp시간e7.ShowUpDown = True
        dtp시간e7.Size = New System.Drawing.Size(111, 21)
        dtp시간e7.TabIndex = 111
        '
        'dtp시간d7
        '
        dtp시간d7.Checked = False
        dtp시간d7.CustomFormat = ""
        dtp시간d7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간d7.Location = New System.Drawing.Point(735, 179)
        dtp시간d7.Name = "dtp시간d7"
        dtp시간d7.ShowCheckBox = True
        dtp시간d7.ShowUpDown = True
        dtp시간d7.Size = New System.Drawing.Size(111, 21)
        dtp시간d7.TabIndex = 110
        '
        'dtp시간c7
        '
        dtp시간c7.Checked = False
        dtp시간c7.CustomFormat = ""
        dtp시간c7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간c7.Location = New System.Drawing.Point(621, 179)
        dtp시간c7.Name = "dtp시간c7"
        dtp시간c7.ShowCheckBox = True
        dtp시간c7.ShowUpDown = True
        dtp시간c7.Size = New System.Drawing.Size(111, 21)
        dtp시간c7.TabIndex = 109
        '
        'dtp시간b7
        '
        dtp시간b7.Checked = False
        dtp시간b7.CustomFormat = ""
        dtp시간b7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간b7.Location = New System.Drawing.Point(507, 179)
        dtp시간b7.Name = "dtp시간b7"
        dtp시간b7.ShowCheckBox = True
        dtp시간b7.ShowUpDown = True
        dtp시간b7.Size = New System.Drawing.Size(111, 21)
        dtp시간b7.TabIndex = 108
        '
        'btn소리7
        '
        btn소리7.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        btn소리7.Location = New System.Drawing.Point(324, 179)
        btn소리7.Name = "btn소리7"
        btn소리7.Size = New System.Drawing.Size(54, 21)
        btn소리7.TabIndex = 107
        btn소리7.Tag = "207"
        btn소리7.Text = "기본"
        ToolTip1.SetToolTip(btn소리7, "기본소리")
        btn소리7.UseVisualStyleBackColor = True
        '
        'chk토7
        '
        chk토7.AutoSize = True
        chk토7.Location = New System.Drawing.Point(309, 183)
        chk토7.Name = "chk토7"
        chk토7.Size = New System.Drawing.Size(15, 14)
        chk토7.TabIndex = 106
        chk토7.UseVisualStyleBackColor = True
        '
        'chk금7
        '
        chk금7.AutoSize = True
        chk금7.Location = New System.Drawing.Point(294, 183)
        chk금7.Name = "chk금7"
        chk금7.Size = New System.Drawing.Size(15, 14)
        chk금7.TabIndex = 105
        chk금7.UseVisualStyleBackColor = True
        '
        'chk목7
        '
        chk목7.AutoSize = True
        chk목7.Location = New System.Drawing.Point(279, 183)
        chk목7.Name = "chk목7"
        chk목7.Size = New System.Drawing.Size(15, 14)
        chk목7.TabIndex = 104
        chk목7.UseVisualStyleBackColor = True
        '
        'chk수7
        '
        chk수7.AutoSize = True
        chk수7.Location = New System.Drawing.Point(264, 183)
        chk수7.Name = "chk수7"
        chk수7.Size = New System.Drawing.Size(15, 14)
        chk수7.TabIndex = 103
        chk수7.UseVisualStyleBackColor = True
        '
        'chk화7
        '
        chk화7.AutoSize = True
        chk화7.Location = New System.Drawing.Point(249, 183)
        chk화7.Name = "chk화7"
        chk화7.Size = New System.Drawing.Size(15, 14)
        chk화7.TabIndex = 102
        chk화7.UseVisualStyleBackColor = True
        '
        'chk월7
        '
        chk월7.AutoSize = True
        chk월7.Location = New System.Drawing.Point(234, 183)
        chk월7.Name = "chk월7"
        chk월7.Size = New System.Drawing.Size(15, 14)
        chk월7.TabIndex = 101
        chk월7.UseVisualStyleBackColor = True
        '
        'chk일7
        '
        chk일7.AutoSize = True
        chk일7.Location = New System.Drawing.Point(219, 183)
        chk일7.Name = "chk일7"
        chk일7.Size = New System.Drawing.Size(15, 14)
        chk일7.TabIndex = 100
        chk일7.UseVisualStyleBackColor = True
        '
        'txt내용7
        '
        txt내용7.Location = New System.Drawing.Point(24, 179)
        txt내용7.Name = "txt내용7"
        txt내용7.Size = New System.Drawing.Size(177, 21)
        txt내용7.TabIndex = 99
        '
        'dtp시간a7
        '
        dtp시간a7.Checked = False
        dtp시간a7.CustomFormat = ""
        dtp시간a7.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간a7.Location = New System.Drawing.Point(393, 179)
        dtp시간a7.Name = "dtp시간a7"
        dtp시간a7.ShowCheckBox = True
        dtp시간a7.ShowUpDown = True
        dtp시간a7.Size = New System.Drawing.Size(111, 21)
        dtp시간a7.TabIndex = 98
        '
        'chk사용7
        '
        chk사용7.AutoSize = True
        chk사용7.Location = New System.Drawing.Point(6, 182)
        chk사용7.Name = "chk사용7"
        chk사용7.Size = New System.Drawing.Size(15, 14)
        chk사용7.TabIndex = 97
        chk사용7.Tag = "107"
        chk사용7.UseVisualStyleBackColor = True
        '
        'btnYChk6
        '
        btnYChk6.Image = My.Resources.Chk2
        btnYChk6.Location = New System.Drawing.Point(203, 150)
        btnYChk6.Name = "btnYChk6"
        btnYChk6.Size = New System.Drawing.Size(15, 18)
        btnYChk6.TabIndex = 96
        ToolTip1.SetToolTip(btnYChk6, "요일 전체 선택 및 해제")
        btnYChk6.UseVisualStyleBackColor = True
        '
        'dtp시간e6
        '
        dtp시간e6.Checked = False
        dtp시간e6.CustomFormat = ""
        dtp시간e6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간e6.Location = New System.Drawing.Point(849, 149)
        dtp시간e6.Name = "dtp시간e6"
        dtp시간e6.ShowCheckBox = True
        dtp시간e6.ShowUpDown = True
        dtp시간e6.Size = New System.Drawing.Size(111, 21)
        dtp시간e6.TabIndex = 95
        '
        'dtp시간d6
        '
        dtp시간d6.Checked = False
        dtp시간d6.CustomFormat = ""
        dtp시간d6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간d6.Location = New System.Drawing.Point(735, 149)
        dtp시간d6.Name = "dtp시간d6"
        dtp시간d6.ShowCheckBox = True
        dtp시간d6.ShowUpDown = True
        dtp시간d6.Size = New System.Drawing.Size(111, 21)
        dtp시간d6.TabIndex = 94
        '
        'dtp시간c6
        '
        dtp시간c6.Checked = False
        dtp시간c6.CustomFormat = ""
        dtp시간c6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간c6.Location = New System.Drawing.Point(621, 149)
        dtp시간c6.Name = "dtp시간c6"
        dtp시간c6.ShowCheckBox = True
        dtp시간c6.ShowUpDown = True
        dtp시간c6.Size = New System.Drawing.Size(111, 21)
        dtp시간c6.TabIndex = 93
        '
        'dtp시간b6
        '
        dtp시간b6.Checked = False
        dtp시간b6.CustomFormat = ""
        dtp시간b6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간b6.Location = New System.Drawing.Point(507, 149)
        dtp시간b6.Name = "dtp시간b6"
        dtp시간b6.ShowCheckBox = True
        dtp시간b6.ShowUpDown = True
        dtp시간b6.Size = New System.Drawing.Size(111, 21)
        dtp시간b6.TabIndex = 92
        '
        'btn소리6
        '
        btn소리6.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        btn소리6.Location = New System.Drawing.Point(324, 149)
        btn소리6.Name = "btn소리6"
        btn소리6.Size = New System.Drawing.Size(54, 21)
        btn소리6.TabIndex = 91
        btn소리6.Tag = "206"
        btn소리6.Text = "기본"
        ToolTip1.SetToolTip(btn소리6, "기본소리")
        btn소리6.UseVisualStyleBackColor = True
        '
        'chk토6
        '
        chk토6.AutoSize = True
        chk토6.Location = New System.Drawing.Point(309, 153)
        chk토6.Name = "chk토6"
        chk토6.Size = New System.Drawing.Size(15, 14)
        chk토6.TabIndex = 90
        chk토6.UseVisualStyleBackColor = True
        '
        'chk금6
        '
        chk금6.AutoSize = True
        chk금6.Location = New System.Drawing.Point(294, 153)
        chk금6.Name = "chk금6"
        chk금6.Size = New System.Drawing.Size(15, 14)
        chk금6.TabIndex = 89
        chk금6.UseVisualStyleBackColor = True
        '
        'chk목6
        '
        chk목6.AutoSize = True
        chk목6.Location = New System.Drawing.Point(279, 153)
        chk목6.Name = "chk목6"
        chk목6.Size = New System.Drawing.Size(15, 14)
        chk목6.TabIndex = 88
        chk목6.UseVisualStyleBackColor = True
        '
        'chk수6
        '
        chk수6.AutoSize = True
        chk수6.Location = New System.Drawing.Point(264, 153)
        chk수6.Name = "chk수6"
        chk수6.Size = New System.Drawing.Size(15, 14)
        chk수6.TabIndex = 87
        chk수6.UseVisualStyleBackColor = True
        '
        'chk화6
        '
        chk화6.AutoSize = True
        chk화6.Location = New System.Drawing.Point(249, 153)
        chk화6.Name = "chk화6"
        chk화6.Size = New System.Drawing.Size(15, 14)
        chk화6.TabIndex = 86
        chk화6.UseVisualStyleBackColor = True
        '
        'chk월6
        '
        chk월6.AutoSize = True
        chk월6.Location = New System.Drawing.Point(234, 153)
        chk월6.Name = "chk월6"
        chk월6.Size = New System.Drawing.Size(15, 14)
        chk월6.TabIndex = 85
        chk월6.UseVisualStyleBackColor = True
        '
        'chk일6
        '
        chk일6.AutoSize = True
        chk일6.Location = New System.Drawing.Point(219, 153)
        chk일6.Name = "chk일6"
        chk일6.Size = New System.Drawing.Size(15, 14)
        chk일6.TabIndex = 84
        chk일6.UseVisualStyleBackColor = True
        '
        'txt내용6
        '
        txt내용6.Location = New System.Drawing.Point(24, 149)
        txt내용6.Name = "txt내용6"
        txt내용6.Size = New System.Drawing.Size(177, 21)
        txt내용6.TabIndex = 83
        '
        'dtp시간a6
        '
        dtp시간a6.Checked = False
        dtp시간a6.CustomFormat = ""
        dtp시간a6.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간a6.Location = New System.Drawing.Point(393, 149)
        dtp시간a6.Name = "dtp시간a6"
        dtp시간a6.ShowCheckBox = True
        dtp시간a6.ShowUpDown = True
        dtp시간a6.Size = New System.Drawing.Size(111, 21)
        dtp시간a6.TabIndex = 82
        '
        'chk사용6
        '
        chk사용6.AutoSize = True
        chk사용6.Location = New System.Drawing.Point(6, 152)
        chk사용6.Name = "chk사용6"
        chk사용6.Size = New System.Drawing.Size(15, 14)
        chk사용6.TabIndex = 81
        chk사용6.Tag = "106"
        chk사용6.UseVisualStyleBackColor = True
        '
        'btnYChk5
        '
        btnYChk5.Image = My.Resources.Chk2
        btnYChk5.Location = New System.Drawing.Point(203, 126)
        btnYChk5.Name = "btnYChk5"
        btnYChk5.Size = New System.Drawing.Size(15, 18)
        btnYChk5.TabIndex = 80
        ToolTip1.SetToolTip(btnYChk5, "요일 전체 선택 및 해제")
        btnYChk5.UseVisualStyleBackColor = True
        '
        'dtp시간e5
        '
        dtp시간e5.Checked = False
        dtp시간e5.CustomFormat = ""
        dtp시간e5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간e5.Location = New System.Drawing.Point(849, 125)
        dtp시간e5.Name = "dtp시간e5"
        dtp시간e5.ShowCheckBox = True
        dtp시간e5.ShowUpDown = True
        dtp시간e5.Size = New System.Drawing.Size(111, 21)
        dtp시간e5.TabIndex = 79
        '
        'dtp시간d5
        '
        dtp시간d5.Checked = False
        dtp시간d5.CustomFormat = ""
        dtp시간d5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간d5.Location = New System.Drawing.Point(735, 125)
        dtp시간d5.Name = "dtp시간d5"
        dtp시간d5.ShowCheckBox = True
        dtp시간d5.ShowUpDown = True
        dtp시간d5.Size = New System.Drawing.Size(111, 21)
        dtp시간d5.TabIndex = 78
        '
        'dtp시간c5
        '
        dtp시간c5.Checked = False
        dtp시간c5.CustomFormat = ""
        dtp시간c5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간c5.Location = New System.Drawing.Point(621, 125)
        dtp시간c5.Name = "dtp시간c5"
        dtp시간c5.ShowCheckBox = True
        dtp시간c5.ShowUpDown = True
        dtp시간c5.Size = New System.Drawing.Size(111, 21)
        dtp시간c5.TabIndex = 77
        '
        'dtp시간b5
        '
        dtp시간b5.Checked = False
        dtp시간b5.CustomFormat = ""
        dtp시간b5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간b5.Location = New System.Drawing.Point(507, 125)
        dtp시간b5.Name = "dtp시간b5"
        dtp시간b5.ShowCheckBox = True
        dtp시간b5.ShowUpDown = True
        dtp시간b5.Size = New System.Drawing.Size(111, 21)
        dtp시간b5.TabIndex = 76
        '
        'btn소리5
        '
        btn소리5.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        btn소리5.Location = New System.Drawing.Point(324, 125)
        btn소리5.Name = "btn소리5"
        btn소리5.Size = New System.Drawing.Size(54, 21)
        btn소리5.TabIndex = 75
        btn소리5.Tag = "205"
        btn소리5.Text = "기본"
        ToolTip1.SetToolTip(btn소리5, "기본소리")
        btn소리5.UseVisualStyleBackColor = True
        '
        'chk토5
        '
        chk토5.AutoSize = True
        chk토5.Location = New System.Drawing.Point(309, 129)
        chk토5.Name = "chk토5"
        chk토5.Size = New System.Drawing.Size(15, 14)
        chk토5.TabIndex = 74
        chk토5.UseVisualStyleBackColor = True
        '
        'chk금5
        '
        chk금5.AutoSize = True
        chk금5.Location = New System.Drawing.Point(294, 129)
        chk금5.Name = "chk금5"
        chk금5.Size = New System.Drawing.Size(15, 14)
        chk금5.TabIndex = 73
        chk금5.UseVisualStyleBackColor = True
        '
        'chk목5
        '
        chk목5.AutoSize = True
        chk목5.Location = New System.Drawing.Point(279, 129)
        chk목5.Name = "chk목5"
        chk목5.Size = New System.Drawing.Size(15, 14)
        chk목5.TabIndex = 72
        chk목5.UseVisualStyleBackColor = True
        '
        'chk수5
        '
        chk수5.AutoSize = True
        chk수5.Location = New System.Drawing.Point(264, 129)
        chk수5.Name = "chk수5"
        chk수5.Size = New System.Drawing.Size(15, 14)
        chk수5.TabIndex = 71
        chk수5.UseVisualStyleBackColor = True
        '
        'chk화5
        '
        chk화5.AutoSize = True
        chk화5.Location = New System.Drawing.Point(249, 129)
        chk화5.Name = "chk화5"
        chk화5.Size = New System.Drawing.Size(15, 14)
        chk화5.TabIndex = 70
        chk화5.UseVisualStyleBackColor = True
        '
        'chk월5
        '
        chk월5.AutoSize = True
        chk월5.Location = New System.Drawing.Point(234, 129)
        chk월5.Name = "chk월5"
        chk월5.Size = New System.Drawing.Size(15, 14)
        chk월5.TabIndex = 69
        chk월5.UseVisualStyleBackColor = True
        '
        'chk일5
        '
        chk일5.AutoSize = True
        chk일5.Location = New System.Drawing.Point(219, 129)
        chk일5.Name = "chk일5"
        chk일5.Size = New System.Drawing.Size(15, 14)
        chk일5.TabIndex = 68
        chk일5.UseVisualStyleBackColor = True
        '
        'txt내용5
        '
        txt내용5.Location = New System.Drawing.Point(24, 125)
        txt내용5.Name = "txt내용5"
        txt내용5.Size = New System.Drawing.Size(177, 21)
        txt내용5.TabIndex = 67
        '
        'dtp시간a5
        '
        dtp시간a5.Checked = False
        dtp시간a5.CustomFormat = ""
        dtp시간a5.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간a5.Location = New System.Drawing.Point(393, 125)
        dtp시간a5.Name = "dtp시간a5"
        dtp시간a5.ShowCheckBox = True
        dtp시간a5.ShowUpDown = True
        dtp시간a5.Size = New System.Drawing.Size(111, 21)
        dtp시간a5.TabIndex = 66
        '
        'chk사용5
        '
        chk사용5.AutoSize = True
        chk사용5.Location = New System.Drawing.Point(6, 128)
        chk사용5.Name = "chk사용5"
        chk사용5.Size = New System.Drawing.Size(15, 14)
        chk사용5.TabIndex = 65
        chk사용5.Tag = "105"
        chk사용5.UseVisualStyleBackColor = True
        '
        'btnYChk4
        '
        btnYChk4.Image = My.Resources.Chk2
        btnYChk4.Location = New System.Drawing.Point(203, 102)
        btnYChk4.Name = "btnYChk4"
        btnYChk4.Size = New System.Drawing.Size(15, 18)
        btnYChk4.TabIndex = 64
        btnYChk4.Tag = "104"
        ToolTip1.SetToolTip(btnYChk4, "요일 전체 선택 및 해제")
        btnYChk4.UseVisualStyleBackColor = True
        '
        'dtp시간e4
        '
        dtp시간e4.Checked = False
        dtp시간e4.CustomFormat = ""
        dtp시간e4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간e4.Location = New System.Drawing.Point(849, 101)
        dtp시간e4.Name = "dtp시간e4"
        dtp시간e4.ShowCheckBox = True
        dtp시간e4.ShowUpDown = True
        dtp시간e4.Size = New System.Drawing.Size(111, 21)
        dtp시간e4.TabIndex = 63
        dtp시간e4.Tag = "504"
        '
        'dtp시간d4
        '
        dtp시간d4.Checked = False
        dtp시간d4.CustomFormat = ""
        dtp시간d4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간d4.Location = New System.Drawing.Point(735, 101)
        dtp시간d4.Name = "dtp시간d4"
        dtp시간d4.ShowCheckBox = True
        dtp시간d4.ShowUpDown = True
        dtp시간d4.Size = New System.Drawing.Size(111, 21)
        dtp시간d4.TabIndex = 62
        dtp시간d4.Tag = "404"
        '
        'dtp시간c4
        '
        dtp시간c4.Checked = False
        dtp시간c4.CustomFormat = ""
        dtp시간c4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간c4.Location = New System.Drawing.Point(621, 101)
        dtp시간c4.Name = "dtp시간c4"
        dtp시간c4.ShowCheckBox = True
        dtp시간c4.ShowUpDown = True
        dtp시간c4.Size = New System.Drawing.Size(111, 21)
        dtp시간c4.TabIndex = 61
        dtp시간c4.Tag = "304"
        '
        'dtp시간b4
        '
        dtp시간b4.Checked = False
        dtp시간b4.CustomFormat = ""
        dtp시간b4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간b4.Location = New System.Drawing.Point(507, 101)
        dtp시간b4.Name = "dtp시간b4"
        dtp시간b4.ShowCheckBox = True
        dtp시간b4.ShowUpDown = True
        dtp시간b4.Size = New System.Drawing.Size(111, 21)
        dtp시간b4.TabIndex = 60
        dtp시간b4.Tag = "204"
        '
        'btn소리4
        '
        btn소리4.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        btn소리4.Location = New System.Drawing.Point(324, 101)
        btn소리4.Name = "btn소리4"
        btn소리4.Size = New System.Drawing.Size(54, 21)
        btn소리4.TabIndex = 59
        btn소리4.Tag = "204"
        btn소리4.Text = "기본"
        ToolTip1.SetToolTip(btn소리4, "기본소리")
        btn소리4.UseVisualStyleBackColor = True
        '
        'chk토4
        '
        chk토4.AutoSize = True
        chk토4.Location = New System.Drawing.Point(309, 105)
        chk토4.Name = "chk토4"
        chk토4.Size = New System.Drawing.Size(15, 14)
        chk토4.TabIndex = 58
        chk토4.Tag = "804"
        chk토4.UseVisualStyleBackColor = True
        '
        'chk금4
        '
        chk금4.AutoSize = True
        chk금4.Location = New System.Drawing.Point(294, 105)
        chk금4.Name = "chk금4"
        chk금4.Size = New System.Drawing.Size(15, 14)
        chk금4.TabIndex = 57
        chk금4.Tag = "704"
        chk금4.UseVisualStyleBackColor = True
        '
        'chk목4
        '
        chk목4.AutoSize = True
        chk목4.Location = New System.Drawing.Point(279, 105)
        chk목4.Name = "chk목4"
        chk목4.Size = New System.Drawing.Size(15, 14)
        chk목4.TabIndex = 56
        chk목4.Tag = "604"
        chk목4.UseVisualStyleBackColor = True
        '
        'chk수4
        '
        chk수4.AutoSize = True
        chk수4.Location = New System.Drawing.Point(264, 105)
        chk수4.Name = "chk수4"
        chk수4.Size = New System.Drawing.Size(15, 14)
        chk수4.TabIndex = 55
        chk수4.Tag = "504"
        chk수4.UseVisualStyleBackColor = True
        '
        'chk화4
        '
        chk화4.AutoSize = True
        chk화4.Location = New System.Drawing.Point(249, 105)
        chk화4.Name = "chk화4"
        chk화4.Size = New System.Drawing.Size(15, 14)
        chk화4.TabIndex = 54
        chk화4.Tag = "404"
        chk화4.UseVisualStyleBackColor = True
        '
        'chk월4
        '
        chk월4.AutoSize = True
        chk월4.Location = New System.Drawing.Point(234, 105)
        chk월4.Name = "chk월4"
        chk월4.Size = New System.Drawing.Size(15, 14)
        chk월4.TabIndex = 53
        chk월4.Tag = "304"
        chk월4.UseVisualStyleBackColor = True
        '
        'chk일4
        '
        chk일4.AutoSize = True
        chk일4.Location = New System.Drawing.Point(219, 105)
        chk일4.Name = "chk일4"
        chk일4.Size = New System.Drawing.Size(15, 14)
        chk일4.TabIndex = 52
        chk일4.Tag = "204"
        chk일4.UseVisualStyleBackColor = True
        '
        'txt내용4
        '
        txt내용4.Location = New System.Drawing.Point(24, 101)
        txt내용4.Name = "txt내용4"
        txt내용4.Size = New System.Drawing.Size(177, 21)
        txt내용4.TabIndex = 51
        txt내용4.Tag = "4"
        '
        'dtp시간a4
        '
        dtp시간a4.Checked = False
        dtp시간a4.CustomFormat = ""
        dtp시간a4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간a4.Location = New System.Drawing.Point(393, 101)
        dtp시간a4.Name = "dtp시간a4"
        dtp시간a4.ShowCheckBox = True
        dtp시간a4.ShowUpDown = True
        dtp시간a4.Size = New System.Drawing.Size(111, 21)
        dtp시간a4.TabIndex = 50
        dtp시간a4.Tag = "104"
        '
        'chk사용4
        '
        chk사용4.AutoSize = True
        chk사용4.Location = New System.Drawing.Point(6, 104)
        chk사용4.Name = "chk사용4"
        chk사용4.Size = New System.Drawing.Size(15, 14)
        chk사용4.TabIndex = 49
        chk사용4.Tag = "104"
        chk사용4.UseVisualStyleBackColor = True
        '
        'btnYChk3
        '
        btnYChk3.Image = My.Resources.Chk2
        btnYChk3.Location = New System.Drawing.Point(203, 72)
        btnYChk3.Name = "btnYChk3"
        btnYChk3.Size = New System.Drawing.Size(15, 18)
        btnYChk3.TabIndex = 48
        btnYChk3.Tag = "103"
        ToolTip1.SetToolTip(btnYChk3, "요일 전체 선택 및 해제")
        btnYChk3.UseVisualStyleBackColor = True
        '
        'dtp시간e3
        '
        dtp시간e3.Checked = False
        dtp시간e3.CustomFormat = ""
        dtp시간e3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간e3.Location = New System.Drawing.Point(849, 71)
        dtp시간e3.Name = "dtp시간e3"
        dtp시간e3.ShowCheckBox = True
        dtp시간e3.ShowUpDown = True
        dtp시간e3.Size = New System.Drawing.Size(111, 21)
        dtp시간e3.TabIndex = 47
        dtp시간e3.Tag = "503"
        '
        'dtp시간d3
        '
        dtp시간d3.Checked = False
        dtp시간d3.CustomFormat = ""
        dtp시간d3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간d3.Location = New System.Drawing.Point(735, 71)
        dtp시간d3.Name = "dtp시간d3"
        dtp시간d3.ShowCheckBox = True
        dtp시간d3.ShowUpDown = True
        dtp시간d3.Size = New System.Drawing.Size(111, 21)
        dtp시간d3.TabIndex = 46
        dtp시간d3.Tag = "403"
        '
        'dtp시간c3
        '
        dtp시간c3.Checked = False
        dtp시간c3.CustomFormat = ""
        dtp시간c3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간c3.Location = New System.Drawing.Point(621, 71)
        dtp시간c3.Name = "dtp시간c3"
        dtp시간c3.ShowCheckBox = True
        dtp시간c3.ShowUpDown = True
        dtp시간c3.Size = New System.Drawing.Size(111, 21)
        dtp시간c3.TabIndex = 45
        dtp시간c3.Tag = "303"
        '
        'dtp시간b3
        '
        dtp시간b3.Checked = False
        dtp시간b3.CustomFormat = ""
        dtp시간b3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간b3.Location = New System.Drawing.Point(507, 71)
        dtp시간b3.Name = "dtp시간b3"
        dtp시간b3.ShowCheckBox = True
        dtp시간b3.ShowUpDown = True
        dtp시간b3.Size = New System.Drawing.Size(111, 21)
        dtp시간b3.TabIndex = 44
        dtp시간b3.Tag = "203"
        '
        'btn소리3
        '
        btn소리3.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        btn소리3.Location = New System.Drawing.Point(324, 71)
        btn소리3.Name = "btn소리3"
        btn소리3.Size = New System.Drawing.Size(54, 21)
        btn소리3.TabIndex = 43
        btn소리3.Tag = "203"
        btn소리3.Text = "기본"
        ToolTip1.SetToolTip(btn소리3, "기본소리")
        btn소리3.UseVisualStyleBackColor = True
        '
        'chk토3
        '
        chk토3.AutoSize = True
        chk토3.Location = New System.Drawing.Point(309, 75)
        chk토3.Name = "chk토3"
        chk토3.Size = New System.Drawing.Size(15, 14)
        chk토3.TabIndex = 42
        chk토3.Tag = "803"
        chk토3.UseVisualStyleBackColor = True
        '
        'chk금3
        '
        chk금3.AutoSize = True
        chk금3.Location = New System.Drawing.Point(294, 75)
        chk금3.Name = "chk금3"
        chk금3.Size = New System.Drawing.Size(15, 14)
        chk금3.TabIndex = 41
        chk금3.Tag = "703"
        chk금3.UseVisualStyleBackColor = True
        '
        'chk목3
        '
        chk목3.AutoSize = True
        chk목3.Location = New System.Drawing.Point(279, 75)
        chk목3.Name = "chk목3"
        chk목3.Size = New System.Drawing.Size(15, 14)
        chk목3.TabIndex = 40
        chk목3.Tag = "603"
        chk목3.UseVisualStyleBackColor = True
        '
        'chk수3
        '
        chk수3.AutoSize = True
        chk수3.Location = New System.Drawing.Point(264, 75)
        chk수3.Name = "chk수3"
        chk수3.Size = New System.Drawing.Size(15, 14)
        chk수3.TabIndex = 39
        chk수3.Tag = "503"
        chk수3.UseVisualStyleBackColor = True
        '
        'chk화3
        '
        chk화3.AutoSize = True
        chk화3.Location = New System.Drawing.Point(249, 75)
        chk화3.Name = "chk화3"
        chk화3.Size = New System.Drawing.Size(15, 14)
        chk화3.TabIndex = 38
        chk화3.Tag = "403"
        chk화3.UseVisualStyleBackColor = True
        '
        'chk월3
        '
        chk월3.AutoSize = True
        chk월3.Location = New System.Drawing.Point(234, 75)
        chk월3.Name = "chk월3"
        chk월3.Size = New System.Drawing.Size(15, 14)
        chk월3.TabIndex = 37
        chk월3.Tag = "303"
        chk월3.UseVisualStyleBackColor = True
        '
        'chk일3
        '
        chk일3.AutoSize = True
        chk일3.Location = New System.Drawing.Point(219, 75)
        chk일3.Name = "chk일3"
        chk일3.Size = New System.Drawing.Size(15, 14)
        chk일3.TabIndex = 36
        chk일3.Tag = "203"
        chk일3.UseVisualStyleBackColor = True
        '
        'txt내용3
        '
        txt내용3.Location = New System.Drawing.Point(24, 71)
        txt내용3.Name = "txt내용3"
        txt내용3.Size = New System.Drawing.Size(177, 21)
        txt내용3.TabIndex = 35
        txt내용3.Tag = "3"
        '
        'dtp시간a3
        '
        dtp시간a3.Checked = False
        dtp시간a3.CustomFormat = ""
        dtp시간a3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        dtp시간a3.Location = New System.Drawing.Point(393, 71)
        dtp시간a3.Name = "dtp시간a3"
    End Sub

End Class
