Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.dtp시간a3.ShowCheckBox = True
        Me.dtp시간a3.ShowUpDown = True
        Me.dtp시간a3.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a3.TabIndex = 34
        Me.dtp시간a3.Tag = "103"
        '
        'chk사용3
        '
        Me.chk사용3.AutoSize = True
        Me.chk사용3.Location = New System.Drawing.Point(6, 74)
        Me.chk사용3.Name = "chk사용3"
        Me.chk사용3.Size = New System.Drawing.Size(15, 14)
        Me.chk사용3.TabIndex = 33
        Me.chk사용3.Tag = "103"
        Me.chk사용3.UseVisualStyleBackColor = True
        '
        'btnYChk2
        '
        Me.btnYChk2.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk2.Location = New System.Drawing.Point(203, 48)
        Me.btnYChk2.Name = "btnYChk2"
        Me.btnYChk2.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk2.TabIndex = 32
        Me.btnYChk2.Tag = "102"
        Me.ToolTip1.SetToolTip(Me.btnYChk2, "요일 전체 선택 및 해제")
        Me.btnYChk2.UseVisualStyleBackColor = True
        '
        'dtp시간e2
        '
        Me.dtp시간e2.Checked = False
        Me.dtp시간e2.CustomFormat = ""
        Me.dtp시간e2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e2.Location = New System.Drawing.Point(849, 47)
        Me.dtp시간e2.Name = "dtp시간e2"
        Me.dtp시간e2.ShowCheckBox = True
        Me.dtp시간e2.ShowUpDown = True
        Me.dtp시간e2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e2.TabIndex = 31
        Me.dtp시간e2.Tag = "502"
        '
        'dtp시간d2
        '
        Me.dtp시간d2.Checked = False
        Me.dtp시간d2.CustomFormat = ""
        Me.dtp시간d2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d2.Location = New System.Drawing.Point(735, 47)
        Me.dtp시간d2.Name = "dtp시간d2"
        Me.dtp시간d2.ShowCheckBox = True
        Me.dtp시간d2.ShowUpDown = True
        Me.dtp시간d2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d2.TabIndex = 30
        Me.dtp시간d2.Tag = "402"
        '
        'dtp시간c2
        '
        Me.dtp시간c2.Checked = False
        Me.dtp시간c2.CustomFormat = ""
        Me.dtp시간c2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c2.Location = New System.Drawing.Point(621, 47)
        Me.dtp시간c2.Name = "dtp시간c2"
        Me.dtp시간c2.ShowCheckBox = True
        Me.dtp시간c2.ShowUpDown = True
        Me.dtp시간c2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c2.TabIndex = 29
        Me.dtp시간c2.Tag = "302"
        '
        'dtp시간b2
        '
        Me.dtp시간b2.Checked = False
        Me.dtp시간b2.CustomFormat = ""
        Me.dtp시간b2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b2.Location = New System.Drawing.Point(507, 47)
        Me.dtp시간b2.Name = "dtp시간b2"
        Me.dtp시간b2.ShowCheckBox = True
        Me.dtp시간b2.ShowUpDown = True
        Me.dtp시간b2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b2.TabIndex = 28
        Me.dtp시간b2.Tag = "202"
        '
        'btn소리2
        '
        Me.btn소리2.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리2.Location = New System.Drawing.Point(324, 47)
        Me.btn소리2.Name = "btn소리2"
        Me.btn소리2.Size = New System.Drawing.Size(54, 21)
        Me.btn소리2.TabIndex = 27
        Me.btn소리2.Tag = "202"
        Me.btn소리2.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리2, "기본소리")
        Me.btn소리2.UseVisualStyleBackColor = True
        '
        'chk토2
        '
        Me.chk토2.AutoSize = True
        Me.chk토2.Location = New System.Drawing.Point(309, 51)
        Me.chk토2.Name = "chk토2"
        Me.chk토2.Size = New System.Drawing.Size(15, 14)
        Me.chk토2.TabIndex = 26
        Me.chk토2.Tag = "802"
        Me.chk토2.UseVisualStyleBackColor = True
        '
        'chk금2
        '
        Me.chk금2.AutoSize = True
        Me.chk금2.Location = New System.Drawing.Point(294, 51)
        Me.chk금2.Name = "chk금2"
        Me.chk금2.Size = New System.Drawing.Size(15, 14)
        Me.chk금2.TabIndex = 25
        Me.chk금2.Tag = "702"
        Me.chk금2.UseVisualStyleBackColor = True
        '
        'chk목2
        '
        Me.chk목2.AutoSize = True
        Me.chk목2.Location = New System.Drawing.Point(279, 51)
        Me.chk목2.Name = "chk목2"
        Me.chk목2.Size = New System.Drawing.Size(15, 14)
        Me.chk목2.TabIndex = 24
        Me.chk목2.Tag = "602"
        Me.chk목2.UseVisualStyleBackColor = True
        '
        'chk수2
        '
        Me.chk수2.AutoSize = True
        Me.chk수2.Location = New System.Drawing.Point(264, 51)
        Me.chk수2.Name = "chk수2"
        Me.chk수2.Size = New System.Drawing.Size(15, 14)
        Me.chk수2.TabIndex = 23
        Me.chk수2.Tag = "502"
        Me.chk수2.UseVisualStyleBackColor = True
        '
        'chk화2
        '
        Me.chk화2.AutoSize = True
        Me.chk화2.Location = New System.Drawing.Point(249, 51)
        Me.chk화2.Name = "chk화2"
        Me.chk화2.Size = New System.Drawing.Size(15, 14)
        Me.chk화2.TabIndex = 22
        Me.chk화2.Tag = "402"
        Me.chk화2.UseVisualStyleBackColor = True
        '
        'chk월2
        '
        Me.chk월2.AutoSize = True
        Me.chk월2.Location = New System.Drawing.Point(234, 51)
        Me.chk월2.Name = "chk월2"
        Me.chk월2.Size = New System.Drawing.Size(15, 14)
        Me.chk월2.TabIndex = 21
        Me.chk월2.Tag = "302"
        Me.chk월2.UseVisualStyleBackColor = True
        '
        'chk일2
        '
        Me.chk일2.AutoSize = True
        Me.chk일2.Location = New System.Drawing.Point(219, 51)
        Me.chk일2.Name = "chk일2"
        Me.chk일2.Size = New System.Drawing.Size(15, 14)
        Me.chk일2.TabIndex = 20
        Me.chk일2.Tag = "202"
        Me.chk일2.UseVisualStyleBackColor = True
        '
        'txt내용2
        '
        Me.txt내용2.Location = New System.Drawing.Point(24, 47)
        Me.txt내용2.Name = "txt내용2"
        Me.txt내용2.Size = New System.Drawing.Size(177, 21)
        Me.txt내용2.TabIndex = 19
        Me.txt내용2.Tag = "2"
        '
        'dtp시간a2
        '
        Me.dtp시간a2.Checked = False
        Me.dtp시간a2.CustomFormat = ""
        Me.dtp시간a2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a2.Location = New System.Drawing.Point(393, 47)
        Me.dtp시간a2.Name = "dtp시간a2"
        Me.dtp시간a2.ShowCheckBox = True
        Me.dtp시간a2.ShowUpDown = True
        Me.dtp시간a2.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a2.TabIndex = 18
        Me.dtp시간a2.Tag = "102"
        '
        'chk사용2
        '
        Me.chk사용2.AutoSize = True
        Me.chk사용2.Location = New System.Drawing.Point(6, 50)
        Me.chk사용2.Name = "chk사용2"
        Me.chk사용2.Size = New System.Drawing.Size(15, 14)
        Me.chk사용2.TabIndex = 17
        Me.chk사용2.Tag = "102"
        Me.chk사용2.UseVisualStyleBackColor = True
        '
        'btnYChk1
        '
        Me.btnYChk1.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk1.Location = New System.Drawing.Point(203, 25)
        Me.btnYChk1.Name = "btnYChk1"
        Me.btnYChk1.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk1.TabIndex = 16
        Me.btnYChk1.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnYChk1, "요일 전체 선택 및 해제")
        Me.btnYChk1.UseVisualStyleBackColor = True
        '
        'dtp시간e1
        '
        Me.dtp시간e1.Checked = False
        Me.dtp시간e1.CustomFormat = ""
        Me.dtp시간e1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e1.Location = New System.Drawing.Point(849, 24)
        Me.dtp시간e1.Name = "dtp시간e1"
        Me.dtp시간e1.ShowCheckBox = True
        Me.dtp시간e1.ShowUpDown = True
        Me.dtp시간e1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e1.TabIndex = 15
        Me.dtp시간e1.Tag = "501"
        '
        'dtp시간d1
        '
        Me.dtp시간d1.Checked = False
        Me.dtp시간d1.CustomFormat = ""
        Me.dtp시간d1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d1.Location = New System.Drawing.Point(735, 24)
        Me.dtp시간d1.Name = "dtp시간d1"
        Me.dtp시간d1.ShowCheckBox = True
        Me.dtp시간d1.ShowUpDown = True
        Me.dtp시간d1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d1.TabIndex = 14
        Me.dtp시간d1.Tag = "401"
        '
        'dtp시간c1
        '
        Me.dtp시간c1.Checked = False
        Me.dtp시간c1.CustomFormat = ""
        Me.dtp시간c1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c1.Location = New System.Drawing.Point(621, 24)
        Me.dtp시간c1.Name = "dtp시간c1"
        Me.dtp시간c1.ShowCheckBox = True
        Me.dtp시간c1.ShowUpDown = True
        Me.dtp시간c1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c1.TabIndex = 13
        Me.dtp시간c1.Tag = "301"
        '
        'dtp시간b1
        '
        Me.dtp시간b1.Checked = False
        Me.dtp시간b1.CustomFormat = ""
        Me.dtp시간b1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b1.Location = New System.Drawing.Point(507, 24)
        Me.dtp시간b1.Name = "dtp시간b1"
        Me.dtp시간b1.ShowCheckBox = True
        Me.dtp시간b1.ShowUpDown = True
        Me.dtp시간b1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b1.TabIndex = 12
        Me.dtp시간b1.Tag = "201"
        '
        'btn소리1
        '
        Me.btn소리1.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리1.Location = New System.Drawing.Point(324, 24)
        Me.btn소리1.Name = "btn소리1"
        Me.btn소리1.Size = New System.Drawing.Size(54, 21)
        Me.btn소리1.TabIndex = 11
        Me.btn소리1.Tag = "201"
        Me.btn소리1.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리1, "기본소리")
        Me.btn소리1.UseVisualStyleBackColor = True
        '
        'chk토1
        '
        Me.chk토1.AutoSize = True
        Me.chk토1.Location = New System.Drawing.Point(309, 28)
        Me.chk토1.Name = "chk토1"
        Me.chk토1.Size = New System.Drawing.Size(15, 14)
        Me.chk토1.TabIndex = 10
        Me.chk토1.Tag = "801"
        Me.chk토1.UseVisualStyleBackColor = True
        '
        'chk금1
        '
        Me.chk금1.AutoSize = True
        Me.chk금1.Location = New System.Drawing.Point(294, 28)
        Me.chk금1.Name = "chk금1"
        Me.chk금1.Size = New System.Drawing.Size(15, 14)
        Me.chk금1.TabIndex = 9
        Me.chk금1.Tag = "701"
        Me.chk금1.UseVisualStyleBackColor = True
        '
        'chk목1
        '
        Me.chk목1.AutoSize = True
        Me.chk목1.Location = New System.Drawing.Point(279, 28)
        Me.chk목1.Name = "chk목1"
        Me.chk목1.Size = New System.Drawing.Size(15, 14)
        Me.chk목1.TabIndex = 8
        Me.chk목1.Tag = "601"
        Me.chk목1.UseVisualStyleBackColor = True
        '
        'chk수1
        '
        Me.chk수1.AutoSize = True
        Me.chk수1.Location = New System.Drawing.Point(264, 28)
        Me.chk수1.Name = "chk수1"
        Me.chk수1.Size = New System.Drawing.Size(15, 14)
        Me.chk수1.TabIndex = 7
        Me.chk수1.Tag = "501"
        Me.chk수1.UseVisualStyleBackColor = True
        '
        'chk화1
        '
        Me.chk화1.AutoSize = True
        Me.chk화1.Location = New System.Drawing.Point(249, 28)
        Me.chk화1.Name = "chk화1"
        Me.chk화1.Size = New System.Drawing.Size(15, 14)
        Me.chk화1.TabIndex = 6
        Me.chk화1.Tag = "401"
        Me.chk화1.UseVisualStyleBackColor = True
        '
        'chk월1
        '
        Me.chk월1.AutoSize = True
        Me.chk월1.Location = New System.Drawing.Point(234, 28)
        Me.chk월1.Name = "chk월1"
        Me.chk월1.Size = New System.Drawing.Size(15, 14)
        Me.chk월1.TabIndex = 5
        Me.chk월1.Tag = "301"
        Me.chk월1.UseVisualStyleBackColor = True
        '
        'chk일1
        '
        Me.chk일1.AutoSize = True
        Me.chk일1.Location = New System.Drawing.Point(219, 28)
        Me.chk일1.Name = "chk일1"
        Me.chk일1.Size = New System.Drawing.Size(15, 14)
        Me.chk일1.TabIndex = 4
        Me.chk일1.Tag = "201"
        Me.chk일1.UseVisualStyleBackColor = True
        '
        'txt내용1
        '
        Me.txt내용1.Location = New System.Drawing.Point(24, 24)
        Me.txt내용1.Name = "txt내용1"
        Me.txt내용1.Size = New System.Drawing.Size(177, 21)
        Me.txt내용1.TabIndex = 3
        Me.txt내용1.Tag = "1"
        '
        'dtp시간a1
        '
        Me.dtp시간a1.Checked = False
        Me.dtp시간a1.CustomFormat = ""
        Me.dtp시간a1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a1.Location = New System.Drawing.Point(393, 24)
        Me.dtp시간a1.Name = "dtp시간a1"
        Me.dtp시간a1.ShowCheckBox = True
        Me.dtp시간a1.ShowUpDown = True
        Me.dtp시간a1.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a1.TabIndex = 2
        Me.dtp시간a1.Tag = "101"
        '
        'chk사용1
        '
        Me.chk사용1.AutoSize = True
        Me.chk사용1.Location = New System.Drawing.Point(6, 27)
        Me.chk사용1.Name = "chk사용1"
        Me.chk사용1.Size = New System.Drawing.Size(15, 14)
        Me.chk사용1.TabIndex = 0
        Me.chk사용1.Tag = "101"
        Me.chk사용1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(923, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = ""
        Me.Label1.Text = " 사용                설   명                       일 월 화수 목 금 토    소리             알람시간1                 시 간 2                시 간 3                     시 간 4                    시 간 5"
        Me.ToolTip1.SetToolTip(Me.Label1, "기본소리")
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.btnDChk19)
        Me.TabPage2.Controls.Add(Me.btnDChk20)
        Me.TabPage2.Controls.Add(Me.btnDChk21)
        Me.TabPage2.Controls.Add(Me.btnDChk22)
        Me.TabPage2.Controls.Add(Me.btnDChk23)
        Me.TabPage2.Controls.Add(Me.btnDChk24)
        Me.TabPage2.Controls.Add(Me.btnDChk25)
        Me.TabPage2.Controls.Add(Me.btnDChk26)
        Me.TabPage2.Controls.Add(Me.btnDChk27)
        Me.TabPage2.Controls.Add(Me.btnDChk28)
        Me.TabPage2.Controls.Add(Me.btnDChk29)
        Me.TabPage2.Controls.Add(Me.btnDChk30)
        Me.TabPage2.Controls.Add(Me.btnDChk31)
        Me.TabPage2.Controls.Add(Me.btnDChk32)
        Me.TabPage2.Controls.Add(Me.btnDChk33)
        Me.TabPage2.Controls.Add(Me.btnDChk34)
        Me.TabPage2.Controls.Add(Me.btnDChk18)
        Me.TabPage2.Controls.Add(Me.btnYChk34)
        Me.TabPage2.Controls.Add(Me.dtp시간e34)
        Me.TabPage2.Controls.Add(Me.dtp시간d34)
        Me.TabPage2.Controls.Add(Me.dtp시간c34)
        Me.TabPage2.Controls.Add(Me.dtp시간b34)
        Me.TabPage2.Controls.Add(Me.btn소리34)
        Me.TabPage2.Controls.Add(Me.chk토34)
        Me.TabPage2.Controls.Add(Me.chk금34)
        Me.TabPage2.Controls.Add(Me.chk목34)
        Me.TabPage2.Controls.Add(Me.chk수34)
        Me.TabPage2.Controls.Add(Me.chk화34)
        Me.TabPage2.Controls.Add(Me.chk월34)
        Me.TabPage2.Controls.Add(Me.chk일34)
        Me.TabPage2.Controls.Add(Me.txt내용34)
        Me.TabPage2.Controls.Add(Me.dtp시간a34)
        Me.TabPage2.Controls.Add(Me.chk사용34)
        Me.TabPage2.Controls.Add(Me.btnYChk33)
        Me.TabPage2.Controls.Add(Me.dtp시간e33)
        Me.TabPage2.Controls.Add(Me.dtp시간d33)
        Me.TabPage2.Controls.Add(Me.dtp시간c33)
        Me.TabPage2.Controls.Add(Me.dtp시간b33)
        Me.TabPage2.Controls.Add(Me.btn소리33)
        Me.TabPage2.Controls.Add(Me.chk토33)
        Me.TabPage2.Controls.Add(Me.chk금33)
        Me.TabPage2.Controls.Add(Me.chk목33)
        Me.TabPage2.Controls.Add(Me.chk수33)
        Me.TabPage2.Controls.Add(Me.chk화33)
        Me.TabPage2.Controls.Add(Me.chk월33)
        Me.TabPage2.Controls.Add(Me.chk일33)
        Me.TabPage2.Controls.Add(Me.txt내용33)
        Me.TabPage2.Controls.Add(Me.dtp시간a33)
        Me.TabPage2.Controls.Add(Me.chk사용33)
        Me.TabPage2.Controls.Add(Me.btnYChk32)
        Me.TabPage2.Controls.Add(Me.dtp시간e32)
        Me.TabPage2.Controls.Add(Me.dtp시간d32)
        Me.TabPage2.Controls.Add(Me.dtp시간c32)
        Me.TabPage2.Controls.Add(Me.dtp시간b32)
        Me.TabPage2.Controls.Add(Me.btn소리32)
        Me.TabPage2.Controls.Add(Me.chk토32)
        Me.TabPage2.Controls.Add(Me.chk금32)
        Me.TabPage2.Controls.Add(Me.chk목32)
        Me.TabPage2.Controls.Add(Me.chk수32)
        Me.TabPage2.Controls.Add(Me.chk화32)
        Me.TabPage2.Controls.Add(Me.chk월32)
        Me.TabPage2.Controls.Add(Me.chk일32)
        Me.TabPage2.Controls.Add(Me.txt내용32)
        Me.TabPage2.Controls.Add(Me.dtp시간a32)
        Me.TabPage2.Controls.Add(Me.chk사용32)
        Me.TabPage2.Controls.Add(Me.btnYChk31)
        Me.TabPage2.Controls.Add(Me.dtp시간e31)
        Me.TabPage2.Controls.Add(Me.dtp시간d31)
        Me.TabPage2.Controls.Add(Me.dtp시간c31)
        Me.TabPage2.Controls.Add(Me.dtp시간b31)
        Me.TabPage2.Controls.Add(Me.btn소리31)
        Me.TabPage2.Controls.Add(Me.chk토31)
        Me.TabPage2.Controls.Add(Me.chk금31)
        Me.TabPage2.Controls.Add(Me.chk목31)
        Me.TabPage2.Controls.Add(Me.chk수31)
        Me.TabPage2.Controls.Add(Me.chk화31)
        Me.TabPage2.Controls.Add(Me.chk월31)
        Me.TabPage2.Controls.Add(Me.chk일31)
        Me.TabPage2.Controls.Add(Me.txt내용31)
        Me.TabPage2.Controls.Add(Me.dtp시간a31)
        Me.TabPage2.Controls.Add(Me.chk사용31)
        Me.TabPage2.Controls.Add(Me.btnYChk30)
        Me.TabPage2.Controls.Add(Me.dtp시간e30)
        Me.TabPage2.Controls.Add(Me.dtp시간d30)
        Me.TabPage2.Controls.Add(Me.dtp시간c30)
        Me.TabPage2.Controls.Add(Me.dtp시간b30)
        Me.TabPage2.Controls.Add(Me.btn소리30)
        Me.TabPage2.Controls.Add(Me.chk토30)
        Me.TabPage2.Controls.Add(Me.chk금30)
        Me.TabPage2.Controls.Add(Me.chk목30)
        Me.TabPage2.Controls.Add(Me.chk수30)
        Me.TabPage2.Controls.Add(Me.chk화30)
        Me.TabPage2.Controls.Add(Me.chk월30)
        Me.TabPage2.Controls.Add(Me.chk일30)
        Me.TabPage2.Controls.Add(Me.txt내용30)
        Me.TabPage2.Controls.Add(Me.dtp시간a30)
        Me.TabPage2.Controls.Add(Me.chk사용30)
        Me.TabPage2.Controls.Add(Me.btnYChk29)
        Me.TabPage2.Controls.Add(Me.dtp시간e29)
        Me.TabPage2.Controls.Add(Me.dtp시간d29)
        Me.TabPage2.Controls.Add(Me.dtp시간c29)
        Me.TabPage2.Controls.Add(Me.dtp시간b29)
        Me.TabPage2.Controls.Add(Me.btn소리29)
        Me.TabPage2.Controls.Add(Me.chk토29)
        Me.TabPage2.Controls.Add(Me.chk금29)
        Me.TabPage2.Controls.Add(Me.chk목29)
        Me.TabPage2.Controls.Add(Me.chk수29)
        Me.TabPage2.Controls.Add(Me.chk화29)
        Me.TabPage2.Controls.Add(Me.chk월29)
        Me.TabPage2.Controls.Add(Me.chk일29)
        Me.TabPage2.Controls.Add(Me.txt내용29)
        Me.TabPage2.Controls.Add(Me.dtp시간a29)
        Me.TabPage2.Controls.Add(Me.chk사용29)
        Me.TabPage2.Controls.Add(Me.btnYChk28)
        Me.TabPage2.Controls.Add(Me.dtp시간e28)
        Me.TabPage2.Controls.Add(Me.dtp시간d28)
        Me.TabPage2.Controls.Add(Me.dtp시간c28)
        Me.TabPage2.Controls.Add(Me.dtp시간b28)
        Me.TabPage2.Controls.Add(Me.btn소리28)
        Me.TabPage2.Controls.Add(Me.chk토28)
        Me.TabPage2.Controls.Add(Me.chk금28)
        Me.TabPage2.Controls.Add(Me.chk목28)
        Me.TabPage2.Controls.Add(Me.chk수28)
        Me.TabPage2.Controls.Add(Me.chk화28)
        Me.TabPage2.Controls.Add(Me.chk월28)
        Me.TabPage2.Controls.Add(Me.chk일28)
        Me.TabPage2.Controls.Add(Me.txt내용28)
        Me.TabPage2.Controls.Add(Me.dtp시간a28)
        Me.TabPage2.Controls.Add(Me.chk사용28)
        Me.TabPage2.Controls.Add(Me.btnYChk27)
        Me.TabPage2.Controls.Add(Me.dtp시간e27)
        Me.TabPage2.Controls.Add(Me.dtp시간d27)
        Me.TabPage2.Controls.Add(Me.dtp시간c27)
        Me.TabPage2.Controls.Add(Me.dtp시간b27)
        Me.TabPage2.Controls.Add(Me.btn소리27)
        Me.TabPage2.Controls.Add(Me.chk토27)
        Me.TabPage2.Controls.Add(Me.chk금27)
        Me.TabPage2.Controls.Add(Me.chk목27)
        Me.TabPage2.Controls.Add(Me.chk수27)
        Me.TabPage2.Controls.Add(Me.chk화27)
        Me.TabPage2.Controls.Add(Me.chk월27)
        Me.TabPage2.Controls.Add(Me.chk일27)
        Me.TabPage2.Controls.Add(Me.txt내용27)
        Me.TabPage2.Controls.Add(Me.dtp시간a27)
        Me.TabPage2.Controls.Add(Me.chk사용27)
        Me.TabPage2.Controls.Add(Me.btnYChk26)
        Me.TabPage2.Controls.Add(Me.dtp시간e26)
        Me.TabPage2.Controls.Add(Me.dtp시간d26)
        Me.TabPage2.Controls.Add(Me.dtp시간c26)
        Me.TabPage2.Controls.Add(Me.dtp시간b26)
        Me.TabPage2.Controls.Add(Me.btn소리26)
        Me.TabPage2.Controls.Add(Me.chk토26)
        Me.TabPage2.Controls.Add(Me.chk금26)
        Me.TabPage2.Controls.Add(Me.chk목26)
        Me.TabPage2.Controls.Add(Me.chk수26)
        Me.TabPage2.Controls.Add(Me.chk화26)
        Me.TabPage2.Controls.Add(Me.chk월26)
        Me.TabPage2.Controls.Add(Me.chk일26)
        Me.TabPage2.Controls.Add(Me.txt내용26)
        Me.TabPage2.Controls.Add(Me.dtp시간a26)
        Me.TabPage2.Controls.Add(Me.chk사용26)
        Me.TabPage2.Controls.Add(Me.btnYChk25)
        Me.TabPage2.Controls.Add(Me.dtp시간e25)
        Me.TabPage2.Controls.Add(Me.dtp시간d25)
        Me.TabPage2.Controls.Add(Me.dtp시간c25)
        Me.TabPage2.Controls.Add(Me.dtp시간b25)
        Me.TabPage2.Controls.Add(Me.btn소리25)
        Me.TabPage2.Controls.Add(Me.chk토25)
        Me.TabPage2.Controls.Add(Me.chk금25)
        Me.TabPage2.Controls.Add(Me.chk목25)
        Me.TabPage2.Controls.Add(Me.chk수25)
        Me.TabPage2.Controls.Add(Me.chk화25)
        Me.TabPage2.Controls.Add(Me.chk월25)
        Me.TabPage2.Controls.Add(Me.chk일25)
        Me.TabPage2.Controls.Add(Me.txt내용25)
        Me.TabPage2.Controls.Add(Me.dtp시간a25)
        Me.TabPage2.Controls.Add(Me.chk사용25)
        Me.TabPage2.Controls.Add(Me.btnYChk24)
        Me.TabPage2.Controls.Add(Me.dtp시간e24)
        Me.TabPage2.Controls.Add(Me.dtp시간d24)
        Me.TabPage2.Controls.Add(Me.dtp시간c24)
        Me.TabPage2.Controls.Add(Me.dtp시간b24)
        Me.TabPage2.Controls.Add(Me.btn소리24)
        Me.TabPage2.Controls.Add(Me.chk토24)
        Me.TabPage2.Controls.Add(Me.chk금24)
        Me.TabPage2.Controls.Add(Me.chk목24)
        Me.TabPage2.Controls.Add(Me.chk수24)
        Me.TabPage2.Controls.Add(Me.chk화24)
        Me.TabPage2.Controls.Add(Me.chk월24)
        Me.TabPage2.Controls.Add(Me.chk일24)
        Me.TabPage2.Controls.Add(Me.txt내용24)
        Me.TabPage2.Controls.Add(Me.dtp시간a24)
        Me.TabPage2.Controls.Add(Me.chk사용24)
        Me.TabPage2.Controls.Add(Me.btnYChk23)
        Me.TabPage2.Controls.Add(Me.dtp시간e23)
        Me.TabPage2.Controls.Add(Me.dtp시간d23)
        Me.TabPage2.Controls.Add(Me.dtp시간c23)
        Me.TabPage2.Controls.Add(Me.dtp시간b23)
        Me.TabPage2.Controls.Add(Me.btn소리23)
        Me.TabPage2.Controls.Add(Me.chk토23)
        Me.TabPage2.Controls.Add(Me.chk금23)
        Me.TabPage2.Controls.Add(Me.chk목23)
        Me.TabPage2.Controls.Add(Me.chk수23)
        Me.TabPage2.Controls.Add(Me.chk화23)
        Me.TabPage2.Controls.Add(Me.chk월23)
        Me.TabPage2.Controls.Add(Me.chk일23)
        Me.TabPage2.Controls.Add(Me.txt내용23)
        Me.TabPage2.Controls.Add(Me.dtp시간a23)
        Me.TabPage2.Controls.Add(Me.chk사용23)
        Me.TabPage2.Controls.Add(Me.btnYChk22)
        Me.TabPage2.Controls.Add(Me.dtp시간e22)
        Me.TabPage2.Controls.Add(Me.dtp시간d22)
        Me.TabPage2.Controls.Add(Me.dtp시간c22)
        Me.TabPage2.Controls.Add(Me.dtp시간b22)
        Me.TabPage2.Controls.Add(Me.btn소리22)
        Me.TabPage2.Controls.Add(Me.chk토22)
        Me.TabPage2.Controls.Add(Me.chk금22)
        Me.TabPage2.Controls.Add(Me.chk목22)
        Me.TabPage2.Controls.Add(Me.chk수22)
        Me.TabPage2.Controls.Add(Me.chk화22)
        Me.TabPage2.Controls.Add(Me.chk월22)
        Me.TabPage2.Controls.Add(Me.chk일22)
        Me.TabPage2.Controls.Add(Me.txt내용22)
        Me.TabPage2.Controls.Add(Me.dtp시간a22)
        Me.TabPage2.Controls.Add(Me.chk사용22)
        Me.TabPage2.Controls.Add(Me.btnYChk21)
        Me.TabPage2.Controls.Add(Me.dtp시간e21)
        Me.TabPage2.Controls.Add(Me.dtp시간d21)
        Me.TabPage2.Controls.Add(Me.dtp시간c21)
        Me.TabPage2.Controls.Add(Me.dtp시간b21)
        Me.TabPage2.Controls.Add(Me.btn소리21)
        Me.TabPage2.Controls.Add(Me.chk토21)
        Me.TabPage2.Controls.Add(Me.chk금21)
        Me.TabPage2.Controls.Add(Me.chk목21)
        Me.TabPage2.Controls.Add(Me.chk수21)
        Me.TabPage2.Controls.Add(Me.chk화21)
        Me.TabPage2.Controls.Add(Me.chk월21)
        Me.TabPage2.Controls.Add(Me.chk일21)
        Me.TabPage2.Controls.Add(Me.txt내용21)
        Me.TabPage2.Controls.Add(Me.dtp시간a21)
        Me.TabPage2.Controls.Add(Me.chk사용21)
        Me.TabPage2.Controls.Add(Me.btnYChk20)
        Me.TabPage2.Controls.Add(Me.dtp시간e20)
        Me.TabPage2.Controls.Add(Me.dtp시간d20)
        Me.TabPage2.Controls.Add(Me.dtp시간c20)
        Me.TabPage2.Controls.Add(Me.dtp시간b20)
        Me.TabPage2.Controls.Add(Me.btn소리20)
        Me.TabPage2.Controls.Add(Me.chk토20)
        Me.TabPage2.Controls.Add(Me.chk금20)
        Me.TabPage2.Controls.Add(Me.chk목20)
        Me.TabPage2.Controls.Add(Me.chk수20)
        Me.TabPage2.Controls.Add(Me.chk화20)
        Me.TabPage2.Controls.Add(Me.chk월20)
        Me.TabPage2.Controls.Add(Me.chk일20)
        Me.TabPage2.Controls.Add(Me.txt내용20)
        Me.TabPage2.Controls.Add(Me.dtp시간a20)
        Me.TabPage2.Controls.Add(Me.chk사용20)
        Me.TabPage2.Controls.Add(Me.btnYChk19)
        Me.TabPage2.Controls.Add(Me.dtp시간e19)
        Me.TabPage2.Controls.Add(Me.dtp시간d19)
        Me.TabPage2.Controls.Add(Me.dtp시간c19)
        Me.TabPage2.Controls.Add(Me.dtp시간b19)
        Me.TabPage2.Controls.Add(Me.btn소리19)
        Me.TabPage2.Controls.Add(Me.chk토19)
        Me.TabPage2.Controls.Add(Me.chk금19)
        Me.TabPage2.Controls.Add(Me.chk목19)
        Me.TabPage2.Controls.Add(Me.chk수19)
        Me.TabPage2.Controls.Add(Me.chk화19)
        Me.TabPage2.Controls.Add(Me.chk월19)
        Me.TabPage2.Controls.Add(Me.chk일19)
        Me.TabPage2.Controls.Add(Me.txt내용19)
        Me.TabPage2.Controls.Add(Me.dtp시간a19)
        Me.TabPage2.Controls.Add(Me.chk사용19)
        Me.TabPage2.Controls.Add(Me.btnYChk18)
        Me.TabPage2.Controls.Add(Me.dtp시간e18)
        Me.TabPage2.Controls.Add(Me.dtp시간d18)
        Me.TabPage2.Controls.Add(Me.dtp시간c18)
        Me.TabPage2.Controls.Add(Me.dtp시간b18)
        Me.TabPage2.Controls.Add(Me.btn소리18)
        Me.TabPage2.Controls.Add(Me.chk토18)
        Me.TabPage2.Controls.Add(Me.chk금18)
        Me.TabPage2.Controls.Add(Me.chk목18)
        Me.TabPage2.Controls.Add(Me.chk수18)
        Me.TabPage2.Controls.Add(Me.chk화18)
        Me.TabPage2.Controls.Add(Me.chk월18)
        Me.TabPage2.Controls.Add(Me.chk일18)
        Me.TabPage2.Controls.Add(Me.txt내용18)
        Me.TabPage2.Controls.Add(Me.dtp시간a18)
        Me.TabPage2.Controls.Add(Me.chk사용18)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(967, 466)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "매일의 알람2(사용중 : 0)"
        '
        'btnDChk19
        '
        Me.btnDChk19.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk19.Location = New System.Drawing.Point(380, 48)
        Me.btnDChk19.Name = "btnDChk19"
        Me.btnDChk19.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk19.TabIndex = 579
        Me.btnDChk19.Tag = "302"
        Me.ToolTip1.SetToolTip(Me.btnDChk19, "시간 전체 선택 및 해제")
        Me.btnDChk19.UseVisualStyleBackColor = True
        '
        'btnDChk20
        '
        Me.btnDChk20.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk20.Location = New System.Drawing.Point(380, 72)
        Me.btnDChk20.Name = "btnDChk20"
        Me.btnDChk20.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk20.TabIndex = 578
        Me.btnDChk20.Tag = "303"
        Me.ToolTip1.SetToolTip(Me.btnDChk20, "시간 전체 선택 및 해제")
        Me.btnDChk20.UseVisualStyleBackColor = True
        '
        'btnDChk21
        '
        Me.btnDChk21.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk21.Location = New System.Drawing.Point(380, 102)
        Me.btnDChk21.Name = "btnDChk21"
        Me.btnDChk21.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk21.TabIndex = 577
        Me.btnDChk21.Tag = "304"
        Me.ToolTip1.SetToolTip(Me.btnDChk21, "시간 전체 선택 및 해제")
        Me.btnDChk21.UseVisualStyleBackColor = True
        '
        'btnDChk22
        '
        Me.btnDChk22.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk22.Location = New System.Drawing.Point(380, 126)
        Me.btnDChk22.Name = "btnDChk22"
        Me.btnDChk22.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk22.TabIndex = 576
        Me.btnDChk22.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk22, "시간 전체 선택 및 해제")
        Me.btnDChk22.UseVisualStyleBackColor = True
        '
        'btnDChk23
        '
        Me.btnDChk23.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk23.Location = New System.Drawing.Point(380, 150)
        Me.btnDChk23.Name = "btnDChk23"
        Me.btnDChk23.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk23.TabIndex = 575
        Me.btnDChk23.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk23, "시간 전체 선택 및 해제")
        Me.btnDChk23.UseVisualStyleBackColor = True
        '
        'btnDChk24
        '
        Me.btnDChk24.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk24.Location = New System.Drawing.Point(380, 180)
        Me.btnDChk24.Name = "btnDChk24"
        Me.btnDChk24.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk24.TabIndex = 574
        Me.btnDChk24.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk24, "시간 전체 선택 및 해제")
        Me.btnDChk24.UseVisualStyleBackColor = True
        '
        'btnDChk25
        '
        Me.btnDChk25.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk25.Location = New System.Drawing.Point(380, 204)
        Me.btnDChk25.Name = "btnDChk25"
        Me.btnDChk25.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk25.TabIndex = 573
        Me.btnDChk25.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk25, "시간 전체 선택 및 해제")
        Me.btnDChk25.UseVisualStyleBackColor = True
        '
        'btnDChk26
        '
        Me.btnDChk26.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk26.Location = New System.Drawing.Point(380, 228)
        Me.btnDChk26.Name = "btnDChk26"
        Me.btnDChk26.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk26.TabIndex = 572
        Me.btnDChk26.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk26, "시간 전체 선택 및 해제")
        Me.btnDChk26.UseVisualStyleBackColor = True
        '
        'btnDChk27
        '
        Me.btnDChk27.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk27.Location = New System.Drawing.Point(380, 258)
        Me.btnDChk27.Name = "btnDChk27"
        Me.btnDChk27.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk27.TabIndex = 571
        Me.btnDChk27.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk27, "시간 전체 선택 및 해제")
        Me.btnDChk27.UseVisualStyleBackColor = True
        '
        'btnDChk28
        '
        Me.btnDChk28.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk28.Location = New System.Drawing.Point(380, 282)
        Me.btnDChk28.Name = "btnDChk28"
        Me.btnDChk28.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk28.TabIndex = 570
        Me.btnDChk28.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk28, "시간 전체 선택 및 해제")
        Me.btnDChk28.UseVisualStyleBackColor = True
        '
        'btnDChk29
        '
        Me.btnDChk29.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk29.Location = New System.Drawing.Point(380, 306)
        Me.btnDChk29.Name = "btnDChk29"
        Me.btnDChk29.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk29.TabIndex = 569
        Me.btnDChk29.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk29, "시간 전체 선택 및 해제")
        Me.btnDChk29.UseVisualStyleBackColor = True
        '
        'btnDChk30
        '
        Me.btnDChk30.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk30.Location = New System.Drawing.Point(380, 336)
        Me.btnDChk30.Name = "btnDChk30"
        Me.btnDChk30.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk30.TabIndex = 568
        Me.btnDChk30.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk30, "시간 전체 선택 및 해제")
        Me.btnDChk30.UseVisualStyleBackColor = True
        '
        'btnDChk31
        '
        Me.btnDChk31.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk31.Location = New System.Drawing.Point(380, 360)
        Me.btnDChk31.Name = "btnDChk31"
        Me.btnDChk31.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk31.TabIndex = 567
        Me.btnDChk31.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk31, "시간 전체 선택 및 해제")
        Me.btnDChk31.UseVisualStyleBackColor = True
        '
        'btnDChk32
        '
        Me.btnDChk32.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk32.Location = New System.Drawing.Point(380, 387)
        Me.btnDChk32.Name = "btnDChk32"
        Me.btnDChk32.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk32.TabIndex = 566
        Me.btnDChk32.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk32, "시간 전체 선택 및 해제")
        Me.btnDChk32.UseVisualStyleBackColor = True
        '
        'btnDChk33
        '
        Me.btnDChk33.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk33.Location = New System.Drawing.Point(380, 414)
        Me.btnDChk33.Name = "btnDChk33"
        Me.btnDChk33.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk33.TabIndex = 565
        Me.btnDChk33.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk33, "시간 전체 선택 및 해제")
        Me.btnDChk33.UseVisualStyleBackColor = True
        '
        'btnDChk34
        '
        Me.btnDChk34.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk34.Location = New System.Drawing.Point(380, 438)
        Me.btnDChk34.Name = "btnDChk34"
        Me.btnDChk34.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk34.TabIndex = 564
        Me.btnDChk34.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnDChk34, "시간 전체 선택 및 해제")
        Me.btnDChk34.UseVisualStyleBackColor = True
        '
        'btnDChk18
        '
        Me.btnDChk18.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnDChk18.Location = New System.Drawing.Point(380, 25)
        Me.btnDChk18.Name = "btnDChk18"
        Me.btnDChk18.Size = New System.Drawing.Size(15, 18)
        Me.btnDChk18.TabIndex = 563
        Me.btnDChk18.Tag = "301"
        Me.ToolTip1.SetToolTip(Me.btnDChk18, "시간 전체 선택 및 해제")
        Me.btnDChk18.UseVisualStyleBackColor = True
        '
        'btnYChk34
        '
        Me.btnYChk34.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk34.Location = New System.Drawing.Point(205, 438)
        Me.btnYChk34.Name = "btnYChk34"
        Me.btnYChk34.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk34.TabIndex = 562
        Me.ToolTip1.SetToolTip(Me.btnYChk34, "요일 전체 선택 및 해제")
        Me.btnYChk34.UseVisualStyleBackColor = True
        '
        'dtp시간e34
        '
        Me.dtp시간e34.Checked = False
        Me.dtp시간e34.CustomFormat = ""
        Me.dtp시간e34.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e34.Location = New System.Drawing.Point(851, 437)
        Me.dtp시간e34.Name = "dtp시간e34"
        Me.dtp시간e34.ShowCheckBox = True
        Me.dtp시간e34.ShowUpDown = True
        Me.dtp시간e34.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e34.TabIndex = 561
        '
        'dtp시간d34
        '
        Me.dtp시간d34.Checked = False
        Me.dtp시간d34.CustomFormat = ""
        Me.dtp시간d34.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d34.Location = New System.Drawing.Point(737, 437)
        Me.dtp시간d34.Name = "dtp시간d34"
        Me.dtp시간d34.ShowCheckBox = True
        Me.dtp시간d34.ShowUpDown = True
        Me.dtp시간d34.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d34.TabIndex = 560
        '
        'dtp시간c34
        '
        Me.dtp시간c34.Checked = False
        Me.dtp시간c34.CustomFormat = ""
        Me.dtp시간c34.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c34.Location = New System.Drawing.Point(623, 437)
        Me.dtp시간c34.Name = "dtp시간c34"
        Me.dtp시간c34.ShowCheckBox = True
        Me.dtp시간c34.ShowUpDown = True
        Me.dtp시간c34.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c34.TabIndex = 559
        '
        'dtp시간b34
        '
        Me.dtp시간b34.Checked = False
        Me.dtp시간b34.CustomFormat = ""
        Me.dtp시간b34.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b34.Location = New System.Drawing.Point(509, 437)
        Me.dtp시간b34.Name = "dtp시간b34"
        Me.dtp시간b34.ShowCheckBox = True
        Me.dtp시간b34.ShowUpDown = True
        Me.dtp시간b34.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b34.TabIndex = 558
        '
        'btn소리34
        '
        Me.btn소리34.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리34.Location = New System.Drawing.Point(326, 437)
        Me.btn소리34.Name = "btn소리34"
        Me.btn소리34.Size = New System.Drawing.Size(54, 21)
        Me.btn소리34.TabIndex = 557
        Me.btn소리34.Tag = "234"
        Me.btn소리34.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리34, "기본소리")
        Me.btn소리34.UseVisualStyleBackColor = True
        '
        'chk토34
        '
        Me.chk토34.AutoSize = True
        Me.chk토34.Location = New System.Drawing.Point(311, 441)
        Me.chk토34.Name = "chk토34"
        Me.chk토34.Size = New System.Drawing.Size(15, 14)
        Me.chk토34.TabIndex = 556
        Me.chk토34.UseVisualStyleBackColor = True
        '
        'chk금34
        '
        Me.chk금34.AutoSize = True
        Me.chk금34.Location = New System.Drawing.Point(296, 441)
        Me.chk금34.Name = "chk금34"
        Me.chk금34.Size = New System.Drawing.Size(15, 14)
        Me.chk금34.TabIndex = 555
        Me.chk금34.UseVisualStyleBackColor = True
        '
        'chk목34
        '
        Me.chk목34.AutoSize = True
        Me.chk목34.Location = New System.Drawing.Point(281, 441)
        Me.chk목34.Name = "chk목34"
        Me.chk목34.Size = New System.Drawing.Size(15, 14)
        Me.chk목34.TabIndex = 554
        Me.chk목34.UseVisualStyleBackColor = True
        '
        'chk수34
        '
        Me.chk수34.AutoSize = True
        Me.chk수34.Location = New System.Drawing.Point(266, 441)
        Me.chk수34.Name = "chk수34"
        Me.chk수34.Size = New System.Drawing.Size(15, 14)
        Me.chk수34.TabIndex = 553
        Me.chk수34.UseVisualStyleBackColor = True
        '
        'chk화34
        '
        Me.chk화34.AutoSize = True
        Me.chk화34.Location = New System.Drawing.Point(251, 441)
        Me.chk화34.Name = "chk화34"
        Me.chk화34.Size = New System.Drawing.Size(15, 14)
        Me.chk화34.TabIndex = 552
        Me.chk화34.UseVisualStyleBackColor = True
        '
        'chk월34
        '
        Me.chk월34.AutoSize = True
        Me.chk월34.Location = New System.Drawing.Point(236, 441)
        Me.chk월34.Name = "chk월34"
        Me.chk월34.Size = New System.Drawing.Size(15, 14)
        Me.chk월34.TabIndex = 551
        Me.chk월34.UseVisualStyleBackColor = True
        '
        'chk일34
        '
        Me.chk일34.AutoSize = True
        Me.chk일34.Location = New System.Drawing.Point(221, 441)
        Me.chk일34.Name = "chk일34"
        Me.chk일34.Size = New System.Drawing.Size(15, 14)
        Me.chk일34.TabIndex = 550
        Me.chk일34.UseVisualStyleBackColor = True
        '
        'txt내용34
        '
        Me.txt내용34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용34.Location = New System.Drawing.Point(26, 437)
        Me.txt내용34.Name = "txt내용34"
        Me.txt내용34.Size = New System.Drawing.Size(177, 21)
        Me.txt내용34.TabIndex = 549
        '
        'dtp시간a34
        '
        Me.dtp시간a34.Checked = False
        Me.dtp시간a34.CustomFormat = ""
        Me.dtp시간a34.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a34.Location = New System.Drawing.Point(395, 437)
        Me.dtp시간a34.Name = "dtp시간a34"
        Me.dtp시간a34.ShowCheckBox = True
        Me.dtp시간a34.ShowUpDown = True
        Me.dtp시간a34.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a34.TabIndex = 548
        '
        'chk사용34
        '
        Me.chk사용34.AutoSize = True
        Me.chk사용34.Location = New System.Drawing.Point(8, 440)
        Me.chk사용34.Name = "chk사용34"
        Me.chk사용34.Size = New System.Drawing.Size(15, 14)
        Me.chk사용34.TabIndex = 547
        Me.chk사용34.Tag = "917"
        Me.chk사용34.UseVisualStyleBackColor = True
        '
        'btnYChk33
        '
        Me.btnYChk33.Image = Global.FreeScheduler.My.Resources.Resources.Chk2
        Me.btnYChk33.Location = New System.Drawing.Point(205, 414)
        Me.btnYChk33.Name = "btnYChk33"
        Me.btnYChk33.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk33.TabIndex = 546
        Me.ToolTip1.SetToolTip(Me.btnYChk33, "요일 전체 선택 및 해제")
        Me.btnYChk33.UseVisualStyleBackColor = True
        '
        'dtp시간e33
        '
        Me.dtp시간e33.Checked = False
        Me.dtp시간e33.CustomFormat = ""
        Me.dtp시간e33.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e33.Location = New System.Drawing.Point(851, 413)
        Me.dtp시간e33.Name = "dtp시간e33"
        Me.dtp시간e33.ShowCheckBox = True
        Me.dtp시간e33.ShowUpDown = True
        Me.dtp시간e33.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e33.TabIndex = 545
        '
        'dtp시간d33
        '
        Me.dtp시간d33.Checked = False
        Me.dtp시간d33.CustomFormat = ""
        Me.dtp시간d33.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d33.Location = New System.Drawing.Point(737, 413)
        Me.dtp시간d33.Name = "dtp시간d33"
        Me.dtp시간d33.ShowCheckBox = True
        Me.dtp시간d33.ShowUpDown = True
        Me.dtp시간d33.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d33.TabIndex = 544
        '
        'dtp시간c33
        '
        Me.dtp시간c33.Checked = False
        Me.dtp시간c33.CustomFormat = ""
        Me.dtp시간c33.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c33.Location = New System.Drawing.Point(623, 413)
        Me.dtp시간c33.Name = "dtp시간c33"
        Me.dtp시간c33.ShowCheckBox = True
        Me.dtp시간c33.ShowUpDown = True
        Me.dtp시간c33.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c33.TabIndex = 543
        '
        'dtp시간b33
        '
        Me.dtp시간b33.Checked = False
        Me.dtp시간b33.CustomFormat = ""
        Me.dtp시간b33.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b33.Location = New System.Drawing.Point(509, 413)
        Me.dtp시간b33.Name = "dtp시간b33"
        Me.dtp시간b33.ShowCheckBox = True
        Me.dtp시간b33.ShowUpDown = True
        Me.dtp시간b33.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b33.TabIndex = 542
        '
        'btn소리33
        '
        Me.btn소리33.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리33.Location = New System.Drawing.Point(326, 413)
        Me.btn소리33.Name = "btn소리33"
        Me.btn소리33.Size = New System.Drawing.Size(54, 21)
        Me.btn소리33.TabIndex = 541
        Me.btn소리33.Tag = "233"
        Me.btn소리33.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리33, "기본소리")
        Me.btn소리33.UseVisualStyleBackColor = True
    End Sub

End Class
