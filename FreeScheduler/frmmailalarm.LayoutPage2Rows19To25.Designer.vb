Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Windows Form 디자이너를 사용하여 수정하는 경우 파일
    '코드 편집기에서 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'dtp시간d25
        '
        Me.dtp시간d25.CustomFormat = ""
        Me.dtp시간d25.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d25.Location = New System.Drawing.Point(737, 203)
        Me.dtp시간d25.Name = "dtp시간d25"
        Me.dtp시간d25.ShowCheckBox = True
        Me.dtp시간d25.ShowUpDown = True
        Me.dtp시간d25.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d25.TabIndex = 416
        '
        'dtp시간c25
        '
        Me.dtp시간c25.Checked = False
        Me.dtp시간c25.CustomFormat = ""
        Me.dtp시간c25.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c25.Location = New System.Drawing.Point(623, 203)
        Me.dtp시간c25.Name = "dtp시간c25"
        Me.dtp시간c25.ShowCheckBox = True
        Me.dtp시간c25.ShowUpDown = True
        Me.dtp시간c25.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c25.TabIndex = 415
        '
        'dtp시간b25
        '
        Me.dtp시간b25.Checked = False
        Me.dtp시간b25.CustomFormat = ""
        Me.dtp시간b25.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b25.Location = New System.Drawing.Point(509, 203)
        Me.dtp시간b25.Name = "dtp시간b25"
        Me.dtp시간b25.ShowCheckBox = True
        Me.dtp시간b25.ShowUpDown = True
        Me.dtp시간b25.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b25.TabIndex = 414
        '
        'btn소리25
        '
        Me.btn소리25.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리25.Location = New System.Drawing.Point(326, 203)
        Me.btn소리25.Name = "btn소리25"
        Me.btn소리25.Size = New System.Drawing.Size(54, 21)
        Me.btn소리25.TabIndex = 413
        Me.btn소리25.Tag = "225"
        Me.btn소리25.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리25, "기본소리")
        Me.btn소리25.UseVisualStyleBackColor = True
        '
        'chk토25
        '
        Me.chk토25.AutoSize = True
        Me.chk토25.Location = New System.Drawing.Point(311, 207)
        Me.chk토25.Name = "chk토25"
        Me.chk토25.Size = New System.Drawing.Size(15, 14)
        Me.chk토25.TabIndex = 412
        Me.chk토25.UseVisualStyleBackColor = True
        '
        'chk금25
        '
        Me.chk금25.AutoSize = True
        Me.chk금25.Location = New System.Drawing.Point(296, 207)
        Me.chk금25.Name = "chk금25"
        Me.chk금25.Size = New System.Drawing.Size(15, 14)
        Me.chk금25.TabIndex = 411
        Me.chk금25.UseVisualStyleBackColor = True
        '
        'chk목25
        '
        Me.chk목25.AutoSize = True
        Me.chk목25.Location = New System.Drawing.Point(281, 207)
        Me.chk목25.Name = "chk목25"
        Me.chk목25.Size = New System.Drawing.Size(15, 14)
        Me.chk목25.TabIndex = 410
        Me.chk목25.UseVisualStyleBackColor = True
        '
        'chk수25
        '
        Me.chk수25.AutoSize = True
        Me.chk수25.Location = New System.Drawing.Point(266, 207)
        Me.chk수25.Name = "chk수25"
        Me.chk수25.Size = New System.Drawing.Size(15, 14)
        Me.chk수25.TabIndex = 409
        Me.chk수25.UseVisualStyleBackColor = True
        '
        'chk화25
        '
        Me.chk화25.AutoSize = True
        Me.chk화25.Location = New System.Drawing.Point(251, 207)
        Me.chk화25.Name = "chk화25"
        Me.chk화25.Size = New System.Drawing.Size(15, 14)
        Me.chk화25.TabIndex = 408
        Me.chk화25.UseVisualStyleBackColor = True
        '
        'chk월25
        '
        Me.chk월25.AutoSize = True
        Me.chk월25.Location = New System.Drawing.Point(236, 207)
        Me.chk월25.Name = "chk월25"
        Me.chk월25.Size = New System.Drawing.Size(15, 14)
        Me.chk월25.TabIndex = 407
        Me.chk월25.UseVisualStyleBackColor = True
        '
        'chk일25
        '
        Me.chk일25.AutoSize = True
        Me.chk일25.Location = New System.Drawing.Point(221, 207)
        Me.chk일25.Name = "chk일25"
        Me.chk일25.Size = New System.Drawing.Size(15, 14)
        Me.chk일25.TabIndex = 406
        Me.chk일25.UseVisualStyleBackColor = True
        '
        'txt내용25
        '
        Me.txt내용25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용25.Location = New System.Drawing.Point(26, 203)
        Me.txt내용25.Name = "txt내용25"
        Me.txt내용25.Size = New System.Drawing.Size(177, 21)
        Me.txt내용25.TabIndex = 405
        '
        'dtp시간a25
        '
        Me.dtp시간a25.Checked = False
        Me.dtp시간a25.CustomFormat = ""
        Me.dtp시간a25.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a25.Location = New System.Drawing.Point(395, 203)
        Me.dtp시간a25.Name = "dtp시간a25"
        Me.dtp시간a25.ShowCheckBox = True
        Me.dtp시간a25.ShowUpDown = True
        Me.dtp시간a25.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a25.TabIndex = 404
        '
        'chk사용25
        '
        Me.chk사용25.AutoSize = True
        Me.chk사용25.Location = New System.Drawing.Point(8, 206)
        Me.chk사용25.Name = "chk사용25"
        Me.chk사용25.Size = New System.Drawing.Size(15, 14)
        Me.chk사용25.TabIndex = 403
        Me.chk사용25.Tag = "908"
        Me.chk사용25.UseVisualStyleBackColor = True
        '
        'btnYChk24
        '
        Me.btnYChk24.Image = My.Resources.Resources.Chk2
        Me.btnYChk24.Location = New System.Drawing.Point(205, 180)
        Me.btnYChk24.Name = "btnYChk24"
        Me.btnYChk24.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk24.TabIndex = 402
        Me.ToolTip1.SetToolTip(Me.btnYChk24, "요일 전체 선택 및 해제")
        Me.btnYChk24.UseVisualStyleBackColor = True
        '
        'dtp시간e24
        '
        Me.dtp시간e24.Checked = False
        Me.dtp시간e24.CustomFormat = ""
        Me.dtp시간e24.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e24.Location = New System.Drawing.Point(851, 179)
        Me.dtp시간e24.Name = "dtp시간e24"
        Me.dtp시간e24.ShowCheckBox = True
        Me.dtp시간e24.ShowUpDown = True
        Me.dtp시간e24.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e24.TabIndex = 401
        '
        'dtp시간d24
        '
        Me.dtp시간d24.Checked = False
        Me.dtp시간d24.CustomFormat = ""
        Me.dtp시간d24.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d24.Location = New System.Drawing.Point(737, 179)
        Me.dtp시간d24.Name = "dtp시간d24"
        Me.dtp시간d24.ShowCheckBox = True
        Me.dtp시간d24.ShowUpDown = True
        Me.dtp시간d24.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d24.TabIndex = 400
        '
        'dtp시간c24
        '
        Me.dtp시간c24.Checked = False
        Me.dtp시간c24.CustomFormat = ""
        Me.dtp시간c24.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c24.Location = New System.Drawing.Point(623, 179)
        Me.dtp시간c24.Name = "dtp시간c24"
        Me.dtp시간c24.ShowCheckBox = True
        Me.dtp시간c24.ShowUpDown = True
        Me.dtp시간c24.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c24.TabIndex = 399
        '
        'dtp시간b24
        '
        Me.dtp시간b24.Checked = False
        Me.dtp시간b24.CustomFormat = ""
        Me.dtp시간b24.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b24.Location = New System.Drawing.Point(509, 179)
        Me.dtp시간b24.Name = "dtp시간b24"
        Me.dtp시간b24.ShowCheckBox = True
        Me.dtp시간b24.ShowUpDown = True
        Me.dtp시간b24.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b24.TabIndex = 398
        '
        'btn소리24
        '
        Me.btn소리24.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리24.Location = New System.Drawing.Point(326, 179)
        Me.btn소리24.Name = "btn소리24"
        Me.btn소리24.Size = New System.Drawing.Size(54, 21)
        Me.btn소리24.TabIndex = 397
        Me.btn소리24.Tag = "224"
        Me.btn소리24.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리24, "기본소리")
        Me.btn소리24.UseVisualStyleBackColor = True
        '
        'chk토24
        '
        Me.chk토24.AutoSize = True
        Me.chk토24.Location = New System.Drawing.Point(311, 183)
        Me.chk토24.Name = "chk토24"
        Me.chk토24.Size = New System.Drawing.Size(15, 14)
        Me.chk토24.TabIndex = 396
        Me.chk토24.UseVisualStyleBackColor = True
        '
        'chk금24
        '
        Me.chk금24.AutoSize = True
        Me.chk금24.Location = New System.Drawing.Point(296, 183)
        Me.chk금24.Name = "chk금24"
        Me.chk금24.Size = New System.Drawing.Size(15, 14)
        Me.chk금24.TabIndex = 395
        Me.chk금24.UseVisualStyleBackColor = True
        '
        'chk목24
        '
        Me.chk목24.AutoSize = True
        Me.chk목24.Location = New System.Drawing.Point(281, 183)
        Me.chk목24.Name = "chk목24"
        Me.chk목24.Size = New System.Drawing.Size(15, 14)
        Me.chk목24.TabIndex = 394
        Me.chk목24.UseVisualStyleBackColor = True
        '
        'chk수24
        '
        Me.chk수24.AutoSize = True
        Me.chk수24.Location = New System.Drawing.Point(266, 183)
        Me.chk수24.Name = "chk수24"
        Me.chk수24.Size = New System.Drawing.Size(15, 14)
        Me.chk수24.TabIndex = 393
        Me.chk수24.UseVisualStyleBackColor = True
        '
        'chk화24
        '
        Me.chk화24.AutoSize = True
        Me.chk화24.Location = New System.Drawing.Point(251, 183)
        Me.chk화24.Name = "chk화24"
        Me.chk화24.Size = New System.Drawing.Size(15, 14)
        Me.chk화24.TabIndex = 392
        Me.chk화24.UseVisualStyleBackColor = True
        '
        'chk월24
        '
        Me.chk월24.AutoSize = True
        Me.chk월24.Location = New System.Drawing.Point(236, 183)
        Me.chk월24.Name = "chk월24"
        Me.chk월24.Size = New System.Drawing.Size(15, 14)
        Me.chk월24.TabIndex = 391
        Me.chk월24.UseVisualStyleBackColor = True
        '
        'chk일24
        '
        Me.chk일24.AutoSize = True
        Me.chk일24.Location = New System.Drawing.Point(221, 183)
        Me.chk일24.Name = "chk일24"
        Me.chk일24.Size = New System.Drawing.Size(15, 14)
        Me.chk일24.TabIndex = 390
        Me.chk일24.UseVisualStyleBackColor = True
        '
        'txt내용24
        '
        Me.txt내용24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용24.Location = New System.Drawing.Point(26, 179)
        Me.txt내용24.Name = "txt내용24"
        Me.txt내용24.Size = New System.Drawing.Size(177, 21)
        Me.txt내용24.TabIndex = 389
        '
        'dtp시간a24
        '
        Me.dtp시간a24.Checked = False
        Me.dtp시간a24.CustomFormat = ""
        Me.dtp시간a24.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a24.Location = New System.Drawing.Point(395, 179)
        Me.dtp시간a24.Name = "dtp시간a24"
        Me.dtp시간a24.ShowCheckBox = True
        Me.dtp시간a24.ShowUpDown = True
        Me.dtp시간a24.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a24.TabIndex = 388
        '
        'chk사용24
        '
        Me.chk사용24.AutoSize = True
        Me.chk사용24.Location = New System.Drawing.Point(8, 182)
        Me.chk사용24.Name = "chk사용24"
        Me.chk사용24.Size = New System.Drawing.Size(15, 14)
        Me.chk사용24.TabIndex = 387
        Me.chk사용24.Tag = "907"
        Me.chk사용24.UseVisualStyleBackColor = True
        '
        'btnYChk23
        '
        Me.btnYChk23.Image = My.Resources.Resources.Chk2
        Me.btnYChk23.Location = New System.Drawing.Point(205, 150)
        Me.btnYChk23.Name = "btnYChk23"
        Me.btnYChk23.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk23.TabIndex = 386
        Me.ToolTip1.SetToolTip(Me.btnYChk23, "요일 전체 선택 및 해제")
        Me.btnYChk23.UseVisualStyleBackColor = True
        '
        'dtp시간e23
        '
        Me.dtp시간e23.Checked = False
        Me.dtp시간e23.CustomFormat = ""
        Me.dtp시간e23.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e23.Location = New System.Drawing.Point(851, 149)
        Me.dtp시간e23.Name = "dtp시간e23"
        Me.dtp시간e23.ShowCheckBox = True
        Me.dtp시간e23.ShowUpDown = True
        Me.dtp시간e23.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e23.TabIndex = 385
        '
        'dtp시간d23
        '
        Me.dtp시간d23.Checked = False
        Me.dtp시간d23.CustomFormat = ""
        Me.dtp시간d23.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d23.Location = New System.Drawing.Point(737, 149)
        Me.dtp시간d23.Name = "dtp시간d23"
        Me.dtp시간d23.ShowCheckBox = True
        Me.dtp시간d23.ShowUpDown = True
        Me.dtp시간d23.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d23.TabIndex = 384
        '
        'dtp시간c23
        '
        Me.dtp시간c23.Checked = False
        Me.dtp시간c23.CustomFormat = ""
        Me.dtp시간c23.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c23.Location = New System.Drawing.Point(623, 149)
        Me.dtp시간c23.Name = "dtp시간c23"
        Me.dtp시간c23.ShowCheckBox = True
        Me.dtp시간c23.ShowUpDown = True
        Me.dtp시간c23.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c23.TabIndex = 383
        '
        'dtp시간b23
        '
        Me.dtp시간b23.Checked = False
        Me.dtp시간b23.CustomFormat = ""
        Me.dtp시간b23.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b23.Location = New System.Drawing.Point(509, 149)
        Me.dtp시간b23.Name = "dtp시간b23"
        Me.dtp시간b23.ShowCheckBox = True
        Me.dtp시간b23.ShowUpDown = True
        Me.dtp시간b23.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b23.TabIndex = 382
        '
        'btn소리23
        '
        Me.btn소리23.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리23.Location = New System.Drawing.Point(326, 149)
        Me.btn소리23.Name = "btn소리23"
        Me.btn소리23.Size = New System.Drawing.Size(54, 21)
        Me.btn소리23.TabIndex = 381
        Me.btn소리23.Tag = "223"
        Me.btn소리23.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리23, "기본소리")
        Me.btn소리23.UseVisualStyleBackColor = True
        '
        'chk토23
        '
        Me.chk토23.AutoSize = True
        Me.chk토23.Location = New System.Drawing.Point(311, 153)
        Me.chk토23.Name = "chk토23"
        Me.chk토23.Size = New System.Drawing.Size(15, 14)
        Me.chk토23.TabIndex = 380
        Me.chk토23.UseVisualStyleBackColor = True
        '
        'chk금23
        '
        Me.chk금23.AutoSize = True
        Me.chk금23.Location = New System.Drawing.Point(296, 153)
        Me.chk금23.Name = "chk금23"
        Me.chk금23.Size = New System.Drawing.Size(15, 14)
        Me.chk금23.TabIndex = 379
        Me.chk금23.UseVisualStyleBackColor = True
        '
        'chk목23
        '
        Me.chk목23.AutoSize = True
        Me.chk목23.Location = New System.Drawing.Point(281, 153)
        Me.chk목23.Name = "chk목23"
        Me.chk목23.Size = New System.Drawing.Size(15, 14)
        Me.chk목23.TabIndex = 378
        Me.chk목23.UseVisualStyleBackColor = True
        '
        'chk수23
        '
        Me.chk수23.AutoSize = True
        Me.chk수23.Location = New System.Drawing.Point(266, 153)
        Me.chk수23.Name = "chk수23"
        Me.chk수23.Size = New System.Drawing.Size(15, 14)
        Me.chk수23.TabIndex = 377
        Me.chk수23.UseVisualStyleBackColor = True
        '
        'chk화23
        '
        Me.chk화23.AutoSize = True
        Me.chk화23.Location = New System.Drawing.Point(251, 153)
        Me.chk화23.Name = "chk화23"
        Me.chk화23.Size = New System.Drawing.Size(15, 14)
        Me.chk화23.TabIndex = 376
        Me.chk화23.UseVisualStyleBackColor = True
        '
        'chk월23
        '
        Me.chk월23.AutoSize = True
        Me.chk월23.Location = New System.Drawing.Point(236, 153)
        Me.chk월23.Name = "chk월23"
        Me.chk월23.Size = New System.Drawing.Size(15, 14)
        Me.chk월23.TabIndex = 375
        Me.chk월23.UseVisualStyleBackColor = True
        '
        'chk일23
        '
        Me.chk일23.AutoSize = True
        Me.chk일23.Location = New System.Drawing.Point(221, 153)
        Me.chk일23.Name = "chk일23"
        Me.chk일23.Size = New System.Drawing.Size(15, 14)
        Me.chk일23.TabIndex = 374
        Me.chk일23.UseVisualStyleBackColor = True
        '
        'txt내용23
        '
        Me.txt내용23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용23.Location = New System.Drawing.Point(26, 149)
        Me.txt내용23.Name = "txt내용23"
        Me.txt내용23.Size = New System.Drawing.Size(177, 21)
        Me.txt내용23.TabIndex = 373
        '
        'dtp시간a23
        '
        Me.dtp시간a23.Checked = False
        Me.dtp시간a23.CustomFormat = ""
        Me.dtp시간a23.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a23.Location = New System.Drawing.Point(395, 149)
        Me.dtp시간a23.Name = "dtp시간a23"
        Me.dtp시간a23.ShowCheckBox = True
        Me.dtp시간a23.ShowUpDown = True
        Me.dtp시간a23.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a23.TabIndex = 372
        '
        'chk사용23
        '
        Me.chk사용23.AutoSize = True
        Me.chk사용23.Location = New System.Drawing.Point(8, 152)
        Me.chk사용23.Name = "chk사용23"
        Me.chk사용23.Size = New System.Drawing.Size(15, 14)
        Me.chk사용23.TabIndex = 371
        Me.chk사용23.Tag = "906"
        Me.chk사용23.UseVisualStyleBackColor = True
        '
        'btnYChk22
        '
        Me.btnYChk22.Image = My.Resources.Resources.Chk2
        Me.btnYChk22.Location = New System.Drawing.Point(205, 126)
        Me.btnYChk22.Name = "btnYChk22"
        Me.btnYChk22.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk22.TabIndex = 370
        Me.ToolTip1.SetToolTip(Me.btnYChk22, "요일 전체 선택 및 해제")
        Me.btnYChk22.UseVisualStyleBackColor = True
        '
        'dtp시간e22
        '
        Me.dtp시간e22.Checked = False
        Me.dtp시간e22.CustomFormat = ""
        Me.dtp시간e22.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e22.Location = New System.Drawing.Point(851, 125)
        Me.dtp시간e22.Name = "dtp시간e22"
        Me.dtp시간e22.ShowCheckBox = True
        Me.dtp시간e22.ShowUpDown = True
        Me.dtp시간e22.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e22.TabIndex = 369
        '
        'dtp시간d22
        '
        Me.dtp시간d22.Checked = False
        Me.dtp시간d22.CustomFormat = ""
        Me.dtp시간d22.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d22.Location = New System.Drawing.Point(737, 125)
        Me.dtp시간d22.Name = "dtp시간d22"
        Me.dtp시간d22.ShowCheckBox = True
        Me.dtp시간d22.ShowUpDown = True
        Me.dtp시간d22.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d22.TabIndex = 368
        '
        'dtp시간c22
        '
        Me.dtp시간c22.Checked = False
        Me.dtp시간c22.CustomFormat = ""
        Me.dtp시간c22.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c22.Location = New System.Drawing.Point(623, 125)
        Me.dtp시간c22.Name = "dtp시간c22"
        Me.dtp시간c22.ShowCheckBox = True
        Me.dtp시간c22.ShowUpDown = True
        Me.dtp시간c22.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c22.TabIndex = 367
        '
        'dtp시간b22
        '
        Me.dtp시간b22.Checked = False
        Me.dtp시간b22.CustomFormat = ""
        Me.dtp시간b22.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b22.Location = New System.Drawing.Point(509, 125)
        Me.dtp시간b22.Name = "dtp시간b22"
        Me.dtp시간b22.ShowCheckBox = True
        Me.dtp시간b22.ShowUpDown = True
        Me.dtp시간b22.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b22.TabIndex = 366
        '
        'btn소리22
        '
        Me.btn소리22.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리22.Location = New System.Drawing.Point(326, 125)
        Me.btn소리22.Name = "btn소리22"
        Me.btn소리22.Size = New System.Drawing.Size(54, 21)
        Me.btn소리22.TabIndex = 365
        Me.btn소리22.Tag = "222"
        Me.btn소리22.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리22, "기본소리")
        Me.btn소리22.UseVisualStyleBackColor = True
        '
        'chk토22
        '
        Me.chk토22.AutoSize = True
        Me.chk토22.Location = New System.Drawing.Point(311, 129)
        Me.chk토22.Name = "chk토22"
        Me.chk토22.Size = New System.Drawing.Size(15, 14)
        Me.chk토22.TabIndex = 364
        Me.chk토22.UseVisualStyleBackColor = True
        '
        'chk금22
        '
        Me.chk금22.AutoSize = True
        Me.chk금22.Location = New System.Drawing.Point(296, 129)
        Me.chk금22.Name = "chk금22"
        Me.chk금22.Size = New System.Drawing.Size(15, 14)
        Me.chk금22.TabIndex = 363
        Me.chk금22.UseVisualStyleBackColor = True
        '
        'chk목22
        '
        Me.chk목22.AutoSize = True
        Me.chk목22.Location = New System.Drawing.Point(281, 129)
        Me.chk목22.Name = "chk목22"
        Me.chk목22.Size = New System.Drawing.Size(15, 14)
        Me.chk목22.TabIndex = 362
        Me.chk목22.UseVisualStyleBackColor = True
        '
        'chk수22
        '
        Me.chk수22.AutoSize = True
        Me.chk수22.Location = New System.Drawing.Point(266, 129)
        Me.chk수22.Name = "chk수22"
        Me.chk수22.Size = New System.Drawing.Size(15, 14)
        Me.chk수22.TabIndex = 361
        Me.chk수22.UseVisualStyleBackColor = True
        '
        'chk화22
        '
        Me.chk화22.AutoSize = True
        Me.chk화22.Location = New System.Drawing.Point(251, 129)
        Me.chk화22.Name = "chk화22"
        Me.chk화22.Size = New System.Drawing.Size(15, 14)
        Me.chk화22.TabIndex = 360
        Me.chk화22.UseVisualStyleBackColor = True
        '
        'chk월22
        '
        Me.chk월22.AutoSize = True
        Me.chk월22.Location = New System.Drawing.Point(236, 129)
        Me.chk월22.Name = "chk월22"
        Me.chk월22.Size = New System.Drawing.Size(15, 14)
        Me.chk월22.TabIndex = 359
        Me.chk월22.UseVisualStyleBackColor = True
        '
        'chk일22
        '
        Me.chk일22.AutoSize = True
        Me.chk일22.Location = New System.Drawing.Point(221, 129)
        Me.chk일22.Name = "chk일22"
        Me.chk일22.Size = New System.Drawing.Size(15, 14)
        Me.chk일22.TabIndex = 358
        Me.chk일22.UseVisualStyleBackColor = True
        '
        'txt내용22
        '
        Me.txt내용22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용22.Location = New System.Drawing.Point(26, 125)
        Me.txt내용22.Name = "txt내용22"
        Me.txt내용22.Size = New System.Drawing.Size(177, 21)
        Me.txt내용22.TabIndex = 357
        '
        'dtp시간a22
        '
        Me.dtp시간a22.Checked = False
        Me.dtp시간a22.CustomFormat = ""
        Me.dtp시간a22.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a22.Location = New System.Drawing.Point(395, 125)
        Me.dtp시간a22.Name = "dtp시간a22"
        Me.dtp시간a22.ShowCheckBox = True
        Me.dtp시간a22.ShowUpDown = True
        Me.dtp시간a22.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a22.TabIndex = 356
        '
        'chk사용22
        '
        Me.chk사용22.AutoSize = True
        Me.chk사용22.Location = New System.Drawing.Point(8, 128)
        Me.chk사용22.Name = "chk사용22"
        Me.chk사용22.Size = New System.Drawing.Size(15, 14)
        Me.chk사용22.TabIndex = 355
        Me.chk사용22.Tag = "905"
        Me.chk사용22.UseVisualStyleBackColor = True
        '
        'btnYChk21
        '
        Me.btnYChk21.Image = My.Resources.Resources.Chk2
        Me.btnYChk21.Location = New System.Drawing.Point(205, 102)
        Me.btnYChk21.Name = "btnYChk21"
        Me.btnYChk21.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk21.TabIndex = 354
        Me.btnYChk21.Tag = "104"
        Me.ToolTip1.SetToolTip(Me.btnYChk21, "요일 전체 선택 및 해제")
        Me.btnYChk21.UseVisualStyleBackColor = True
        '
        'dtp시간e21
        '
        Me.dtp시간e21.Checked = False
        Me.dtp시간e21.CustomFormat = ""
        Me.dtp시간e21.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e21.Location = New System.Drawing.Point(851, 101)
        Me.dtp시간e21.Name = "dtp시간e21"
        Me.dtp시간e21.ShowCheckBox = True
        Me.dtp시간e21.ShowUpDown = True
        Me.dtp시간e21.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e21.TabIndex = 353
        Me.dtp시간e21.Tag = "504"
        '
        'dtp시간d21
        '
        Me.dtp시간d21.Checked = False
        Me.dtp시간d21.CustomFormat = ""
        Me.dtp시간d21.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d21.Location = New System.Drawing.Point(737, 101)
        Me.dtp시간d21.Name = "dtp시간d21"
        Me.dtp시간d21.ShowCheckBox = True
        Me.dtp시간d21.ShowUpDown = True
        Me.dtp시간d21.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d21.TabIndex = 352
        Me.dtp시간d21.Tag = "404"
        '
        'dtp시간c21
        '
        Me.dtp시간c21.Checked = False
        Me.dtp시간c21.CustomFormat = ""
        Me.dtp시간c21.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c21.Location = New System.Drawing.Point(623, 101)
        Me.dtp시간c21.Name = "dtp시간c21"
        Me.dtp시간c21.ShowCheckBox = True
        Me.dtp시간c21.ShowUpDown = True
        Me.dtp시간c21.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c21.TabIndex = 351
        Me.dtp시간c21.Tag = "304"
        '
        'dtp시간b21
        '
        Me.dtp시간b21.Checked = False
        Me.dtp시간b21.CustomFormat = ""
        Me.dtp시간b21.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b21.Location = New System.Drawing.Point(509, 101)
        Me.dtp시간b21.Name = "dtp시간b21"
        Me.dtp시간b21.ShowCheckBox = True
        Me.dtp시간b21.ShowUpDown = True
        Me.dtp시간b21.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b21.TabIndex = 350
        Me.dtp시간b21.Tag = "204"
        '
        'btn소리21
        '
        Me.btn소리21.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리21.Location = New System.Drawing.Point(326, 101)
        Me.btn소리21.Name = "btn소리21"
        Me.btn소리21.Size = New System.Drawing.Size(54, 21)
        Me.btn소리21.TabIndex = 349
        Me.btn소리21.Tag = "221"
        Me.btn소리21.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리21, "기본소리")
        Me.btn소리21.UseVisualStyleBackColor = True
        '
        'chk토21
        '
        Me.chk토21.AutoSize = True
        Me.chk토21.Location = New System.Drawing.Point(311, 105)
        Me.chk토21.Name = "chk토21"
        Me.chk토21.Size = New System.Drawing.Size(15, 14)
        Me.chk토21.TabIndex = 348
        Me.chk토21.Tag = "804"
        Me.chk토21.UseVisualStyleBackColor = True
        '
        'chk금21
        '
        Me.chk금21.AutoSize = True
        Me.chk금21.Location = New System.Drawing.Point(296, 105)
        Me.chk금21.Name = "chk금21"
        Me.chk금21.Size = New System.Drawing.Size(15, 14)
        Me.chk금21.TabIndex = 347
        Me.chk금21.Tag = "704"
        Me.chk금21.UseVisualStyleBackColor = True
        '
        'chk목21
        '
        Me.chk목21.AutoSize = True
        Me.chk목21.Location = New System.Drawing.Point(281, 105)
        Me.chk목21.Name = "chk목21"
        Me.chk목21.Size = New System.Drawing.Size(15, 14)
        Me.chk목21.TabIndex = 346
        Me.chk목21.Tag = "604"
        Me.chk목21.UseVisualStyleBackColor = True
        '
        'chk수21
        '
        Me.chk수21.AutoSize = True
        Me.chk수21.Location = New System.Drawing.Point(266, 105)
        Me.chk수21.Name = "chk수21"
        Me.chk수21.Size = New System.Drawing.Size(15, 14)
        Me.chk수21.TabIndex = 345
        Me.chk수21.Tag = "504"
        Me.chk수21.UseVisualStyleBackColor = True
        '
        'chk화21
        '
        Me.chk화21.AutoSize = True
        Me.chk화21.Location = New System.Drawing.Point(251, 105)
        Me.chk화21.Name = "chk화21"
        Me.chk화21.Size = New System.Drawing.Size(15, 14)
        Me.chk화21.TabIndex = 344
        Me.chk화21.Tag = "404"
        Me.chk화21.UseVisualStyleBackColor = True
        '
        'chk월21
        '
        Me.chk월21.AutoSize = True
        Me.chk월21.Location = New System.Drawing.Point(236, 105)
        Me.chk월21.Name = "chk월21"
        Me.chk월21.Size = New System.Drawing.Size(15, 14)
        Me.chk월21.TabIndex = 343
        Me.chk월21.Tag = "304"
        Me.chk월21.UseVisualStyleBackColor = True
        '
        'chk일21
        '
        Me.chk일21.AutoSize = True
        Me.chk일21.Location = New System.Drawing.Point(221, 105)
        Me.chk일21.Name = "chk일21"
        Me.chk일21.Size = New System.Drawing.Size(15, 14)
        Me.chk일21.TabIndex = 342
        Me.chk일21.Tag = "204"
        Me.chk일21.UseVisualStyleBackColor = True
        '
        'txt내용21
        '
        Me.txt내용21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용21.Location = New System.Drawing.Point(26, 101)
        Me.txt내용21.Name = "txt내용21"
        Me.txt내용21.Size = New System.Drawing.Size(177, 21)
        Me.txt내용21.TabIndex = 341
        Me.txt내용21.Tag = "4"
        '
        'dtp시간a21
        '
        Me.dtp시간a21.Checked = False
        Me.dtp시간a21.CustomFormat = ""
        Me.dtp시간a21.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a21.Location = New System.Drawing.Point(395, 101)
        Me.dtp시간a21.Name = "dtp시간a21"
        Me.dtp시간a21.ShowCheckBox = True
        Me.dtp시간a21.ShowUpDown = True
        Me.dtp시간a21.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a21.TabIndex = 340
        Me.dtp시간a21.Tag = "104"
        '
        'chk사용21
        '
        Me.chk사용21.AutoSize = True
        Me.chk사용21.Location = New System.Drawing.Point(8, 104)
        Me.chk사용21.Name = "chk사용21"
        Me.chk사용21.Size = New System.Drawing.Size(15, 14)
        Me.chk사용21.TabIndex = 339
        Me.chk사용21.Tag = "904"
        Me.chk사용21.UseVisualStyleBackColor = True
        '
        'btnYChk20
        '
        Me.btnYChk20.Image = My.Resources.Resources.Chk2
        Me.btnYChk20.Location = New System.Drawing.Point(205, 72)
        Me.btnYChk20.Name = "btnYChk20"
        Me.btnYChk20.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk20.TabIndex = 338
        Me.btnYChk20.Tag = "103"
        Me.ToolTip1.SetToolTip(Me.btnYChk20, "요일 전체 선택 및 해제")
        Me.btnYChk20.UseVisualStyleBackColor = True
        '
        'dtp시간e20
        '
        Me.dtp시간e20.Checked = False
        Me.dtp시간e20.CustomFormat = ""
        Me.dtp시간e20.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e20.Location = New System.Drawing.Point(851, 71)
        Me.dtp시간e20.Name = "dtp시간e20"
        Me.dtp시간e20.ShowCheckBox = True
        Me.dtp시간e20.ShowUpDown = True
        Me.dtp시간e20.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e20.TabIndex = 337
        Me.dtp시간e20.Tag = "503"
        '
        'dtp시간d20
        '
        Me.dtp시간d20.Checked = False
        Me.dtp시간d20.CustomFormat = ""
        Me.dtp시간d20.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d20.Location = New System.Drawing.Point(737, 71)
        Me.dtp시간d20.Name = "dtp시간d20"
        Me.dtp시간d20.ShowCheckBox = True
        Me.dtp시간d20.ShowUpDown = True
        Me.dtp시간d20.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d20.TabIndex = 336
        Me.dtp시간d20.Tag = "403"
        '
        'dtp시간c20
        '
        Me.dtp시간c20.Checked = False
        Me.dtp시간c20.CustomFormat = ""
        Me.dtp시간c20.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c20.Location = New System.Drawing.Point(623, 71)
        Me.dtp시간c20.Name = "dtp시간c20"
        Me.dtp시간c20.ShowCheckBox = True
        Me.dtp시간c20.ShowUpDown = True
        Me.dtp시간c20.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c20.TabIndex = 335
        Me.dtp시간c20.Tag = "303"
        '
        'dtp시간b20
        '
        Me.dtp시간b20.Checked = False
        Me.dtp시간b20.CustomFormat = ""
        Me.dtp시간b20.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b20.Location = New System.Drawing.Point(509, 71)
        Me.dtp시간b20.Name = "dtp시간b20"
        Me.dtp시간b20.ShowCheckBox = True
        Me.dtp시간b20.ShowUpDown = True
        Me.dtp시간b20.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b20.TabIndex = 334
        Me.dtp시간b20.Tag = "203"
        '
        'btn소리20
        '
        Me.btn소리20.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리20.Location = New System.Drawing.Point(326, 71)
        Me.btn소리20.Name = "btn소리20"
        Me.btn소리20.Size = New System.Drawing.Size(54, 21)
        Me.btn소리20.TabIndex = 333
        Me.btn소리20.Tag = "220"
        Me.btn소리20.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리20, "기본소리")
        Me.btn소리20.UseVisualStyleBackColor = True
        '
        'chk토20
        '
        Me.chk토20.AutoSize = True
        Me.chk토20.Location = New System.Drawing.Point(311, 75)
        Me.chk토20.Name = "chk토20"
        Me.chk토20.Size = New System.Drawing.Size(15, 14)
        Me.chk토20.TabIndex = 332
        Me.chk토20.Tag = "803"
        Me.chk토20.UseVisualStyleBackColor = True
        '
        'chk금20
        '
        Me.chk금20.AutoSize = True
        Me.chk금20.Location = New System.Drawing.Point(296, 75)
        Me.chk금20.Name = "chk금20"
        Me.chk금20.Size = New System.Drawing.Size(15, 14)
        Me.chk금20.TabIndex = 331
        Me.chk금20.Tag = "703"
        Me.chk금20.UseVisualStyleBackColor = True
        '
        'chk목20
        '
        Me.chk목20.AutoSize = True
        Me.chk목20.Location = New System.Drawing.Point(281, 75)
        Me.chk목20.Name = "chk목20"
        Me.chk목20.Size = New System.Drawing.Size(15, 14)
        Me.chk목20.TabIndex = 330
        Me.chk목20.Tag = "603"
        Me.chk목20.UseVisualStyleBackColor = True
        '
        'chk수20
        '
        Me.chk수20.AutoSize = True
        Me.chk수20.Location = New System.Drawing.Point(266, 75)
        Me.chk수20.Name = "chk수20"
        Me.chk수20.Size = New System.Drawing.Size(15, 14)
        Me.chk수20.TabIndex = 329
        Me.chk수20.Tag = "503"
        Me.chk수20.UseVisualStyleBackColor = True
        '
        'chk화20
        '
        Me.chk화20.AutoSize = True
        Me.chk화20.Location = New System.Drawing.Point(251, 75)
        Me.chk화20.Name = "chk화20"
        Me.chk화20.Size = New System.Drawing.Size(15, 14)
        Me.chk화20.TabIndex = 328
        Me.chk화20.Tag = "403"
        Me.chk화20.UseVisualStyleBackColor = True
        '
        'chk월20
        '
        Me.chk월20.AutoSize = True
        Me.chk월20.Location = New System.Drawing.Point(236, 75)
        Me.chk월20.Name = "chk월20"
        Me.chk월20.Size = New System.Drawing.Size(15, 14)
        Me.chk월20.TabIndex = 327
        Me.chk월20.Tag = "303"
        Me.chk월20.UseVisualStyleBackColor = True
        '
        'chk일20
        '
        Me.chk일20.AutoSize = True
        Me.chk일20.Location = New System.Drawing.Point(221, 75)
        Me.chk일20.Name = "chk일20"
        Me.chk일20.Size = New System.Drawing.Size(15, 14)
        Me.chk일20.TabIndex = 326
        Me.chk일20.Tag = "203"
        Me.chk일20.UseVisualStyleBackColor = True
        '
        'txt내용20
        '
        Me.txt내용20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용20.Location = New System.Drawing.Point(26, 71)
        Me.txt내용20.Name = "txt내용20"
        Me.txt내용20.Size = New System.Drawing.Size(177, 21)
        Me.txt내용20.TabIndex = 325
        Me.txt내용20.Tag = "3"
        '
        'dtp시간a20
        '
        Me.dtp시간a20.Checked = False
        Me.dtp시간a20.CustomFormat = ""
        Me.dtp시간a20.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a20.Location = New System.Drawing.Point(395, 71)
        Me.dtp시간a20.Name = "dtp시간a20"
        Me.dtp시간a20.ShowCheckBox = True
        Me.dtp시간a20.ShowUpDown = True
        Me.dtp시간a20.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a20.TabIndex = 324
        Me.dtp시간a20.Tag = "103"
        '
        'chk사용20
        '
        Me.chk사용20.AutoSize = True
        Me.chk사용20.Location = New System.Drawing.Point(8, 74)
        Me.chk사용20.Name = "chk사용20"
        Me.chk사용20.Size = New System.Drawing.Size(15, 14)
        Me.chk사용20.TabIndex = 323
        Me.chk사용20.Tag = "903"
        Me.chk사용20.UseVisualStyleBackColor = True
        '
        'btnYChk19
        '
        Me.btnYChk19.Image = My.Resources.Resources.Chk2
        Me.btnYChk19.Location = New System.Drawing.Point(205, 48)
        Me.btnYChk19.Name = "btnYChk19"
        Me.btnYChk19.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk19.TabIndex = 322
        Me.btnYChk19.Tag = "102"
        Me.ToolTip1.SetToolTip(Me.btnYChk19, "요일 전체 선택 및 해제")
        Me.btnYChk19.UseVisualStyleBackColor = True
        '
        'dtp시간e19
        '
        Me.dtp시간e19.Checked = False
        Me.dtp시간e19.CustomFormat = ""
        Me.dtp시간e19.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e19.Location = New System.Drawing.Point(851, 47)
        Me.dtp시간e19.Name = "dtp시간e19"
        Me.dtp시간e19.ShowCheckBox = True
        Me.dtp시간e19.ShowUpDown = True
        Me.dtp시간e19.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e19.TabIndex = 321
        Me.dtp시간e19.Tag = "502"
        '
        'dtp시간d19
        '
        Me.dtp시간d19.Checked = False
        Me.dtp시간d19.CustomFormat = ""
        Me.dtp시간d19.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d19.Location = New System.Drawing.Point(737, 47)
        Me.dtp시간d19.Name = "dtp시간d19"
        Me.dtp시간d19.ShowCheckBox = True
        Me.dtp시간d19.ShowUpDown = True
        Me.dtp시간d19.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d19.TabIndex = 320
        Me.dtp시간d19.Tag = "402"
        '
        'dtp시간c19
        '
        Me.dtp시간c19.Checked = False
        Me.dtp시간c19.CustomFormat = ""
        Me.dtp시간c19.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c19.Location = New System.Drawing.Point(623, 47)
        Me.dtp시간c19.Name = "dtp시간c19"
        Me.dtp시간c19.ShowCheckBox = True
        Me.dtp시간c19.ShowUpDown = True
        Me.dtp시간c19.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c19.TabIndex = 319
        Me.dtp시간c19.Tag = "302"
        '
        'dtp시간b19
        '
        Me.dtp시간b19.Checked = False
        Me.dtp시간b19.CustomFormat = ""
        Me.dtp시간b19.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b19.Location = New System.Drawing.Point(509, 47)
        Me.dtp시간b19.Name = "dtp시간b19"
        Me.dtp시간b19.ShowCheckBox = True
        Me.dtp시간b19.ShowUpDown = True
        Me.dtp시간b19.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b19.TabIndex = 318
        Me.dtp시간b19.Tag = "202"
        '
        'btn소리19
        '
        Me.btn소리19.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리19.Location = New System.Drawing.Point(326, 47)
        Me.btn소리19.Name = "btn소리19"
        Me.btn소리19.Size = New System.Drawing.Size(54, 21)
        Me.btn소리19.TabIndex = 317
        Me.btn소리19.Tag = "219"
        Me.btn소리19.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리19, "기본소리")
        Me.btn소리19.UseVisualStyleBackColor = True
        '
        'chk토19
        '
        Me.chk토19.AutoSize = True
        Me.chk토19.Location = New System.Drawing.Point(311, 51)
        Me.chk토19.Name = "chk토19"
        Me.chk토19.Size = New System.Drawing.Size(15, 14)
        Me.chk토19.TabIndex = 316
        Me.chk토19.Tag = "802"
        Me.chk토19.UseVisualStyleBackColor = True
        '
        'chk금19
        '
        Me.chk금19.AutoSize = True
        Me.chk금19.Location = New System.Drawing.Point(296, 51)
        Me.chk금19.Name = "chk금19"
        Me.chk금19.Size = New System.Drawing.Size(15, 14)

    End Sub

End Class
