Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        'chk토33
        '
        Me.chk토33.AutoSize = True
        Me.chk토33.Location = New System.Drawing.Point(311, 417)
        Me.chk토33.Name = "chk토33"
        Me.chk토33.Size = New System.Drawing.Size(15, 14)
        Me.chk토33.TabIndex = 540
        Me.chk토33.UseVisualStyleBackColor = True
        '
        'chk금33
        '
        Me.chk금33.AutoSize = True
        Me.chk금33.Location = New System.Drawing.Point(296, 417)
        Me.chk금33.Name = "chk금33"
        Me.chk금33.Size = New System.Drawing.Size(15, 14)
        Me.chk금33.TabIndex = 539
        Me.chk금33.UseVisualStyleBackColor = True
        '
        'chk목33
        '
        Me.chk목33.AutoSize = True
        Me.chk목33.Location = New System.Drawing.Point(281, 417)
        Me.chk목33.Name = "chk목33"
        Me.chk목33.Size = New System.Drawing.Size(15, 14)
        Me.chk목33.TabIndex = 538
        Me.chk목33.UseVisualStyleBackColor = True
        '
        'chk수33
        '
        Me.chk수33.AutoSize = True
        Me.chk수33.Location = New System.Drawing.Point(266, 417)
        Me.chk수33.Name = "chk수33"
        Me.chk수33.Size = New System.Drawing.Size(15, 14)
        Me.chk수33.TabIndex = 537
        Me.chk수33.UseVisualStyleBackColor = True
        '
        'chk화33
        '
        Me.chk화33.AutoSize = True
        Me.chk화33.Location = New System.Drawing.Point(251, 417)
        Me.chk화33.Name = "chk화33"
        Me.chk화33.Size = New System.Drawing.Size(15, 14)
        Me.chk화33.TabIndex = 536
        Me.chk화33.UseVisualStyleBackColor = True
        '
        'chk월33
        '
        Me.chk월33.AutoSize = True
        Me.chk월33.Location = New System.Drawing.Point(236, 417)
        Me.chk월33.Name = "chk월33"
        Me.chk월33.Size = New System.Drawing.Size(15, 14)
        Me.chk월33.TabIndex = 535
        Me.chk월33.UseVisualStyleBackColor = True
        '
        'chk일33
        '
        Me.chk일33.AutoSize = True
        Me.chk일33.Location = New System.Drawing.Point(221, 417)
        Me.chk일33.Name = "chk일33"
        Me.chk일33.Size = New System.Drawing.Size(15, 14)
        Me.chk일33.TabIndex = 534
        Me.chk일33.UseVisualStyleBackColor = True
        '
        'txt내용33
        '
        Me.txt내용33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용33.Location = New System.Drawing.Point(26, 413)
        Me.txt내용33.Name = "txt내용33"
        Me.txt내용33.Size = New System.Drawing.Size(177, 21)
        Me.txt내용33.TabIndex = 533
        '
        'dtp시간a33
        '
        Me.dtp시간a33.Checked = False
        Me.dtp시간a33.CustomFormat = ""
        Me.dtp시간a33.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a33.Location = New System.Drawing.Point(395, 413)
        Me.dtp시간a33.Name = "dtp시간a33"
        Me.dtp시간a33.ShowCheckBox = True
        Me.dtp시간a33.ShowUpDown = True
        Me.dtp시간a33.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a33.TabIndex = 532
        '
        'chk사용33
        '
        Me.chk사용33.AutoSize = True
        Me.chk사용33.Location = New System.Drawing.Point(8, 416)
        Me.chk사용33.Name = "chk사용33"
        Me.chk사용33.Size = New System.Drawing.Size(15, 14)
        Me.chk사용33.TabIndex = 531
        Me.chk사용33.Tag = "916"
        Me.chk사용33.UseVisualStyleBackColor = True
        '
        'btnYChk32
        '
        Me.btnYChk32.Image = My.Resources.Resources.Chk2
        Me.btnYChk32.Location = New System.Drawing.Point(205, 384)
        Me.btnYChk32.Name = "btnYChk32"
        Me.btnYChk32.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk32.TabIndex = 530
        Me.ToolTip1.SetToolTip(Me.btnYChk32, "요일 전체 선택 및 해제")
        Me.btnYChk32.UseVisualStyleBackColor = True
        '
        'dtp시간e32
        '
        Me.dtp시간e32.Checked = False
        Me.dtp시간e32.CustomFormat = ""
        Me.dtp시간e32.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e32.Location = New System.Drawing.Point(851, 383)
        Me.dtp시간e32.Name = "dtp시간e32"
        Me.dtp시간e32.ShowCheckBox = True
        Me.dtp시간e32.ShowUpDown = True
        Me.dtp시간e32.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e32.TabIndex = 529
        '
        'dtp시간d32
        '
        Me.dtp시간d32.Checked = False
        Me.dtp시간d32.CustomFormat = ""
        Me.dtp시간d32.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d32.Location = New System.Drawing.Point(737, 383)
        Me.dtp시간d32.Name = "dtp시간d32"
        Me.dtp시간d32.ShowCheckBox = True
        Me.dtp시간d32.ShowUpDown = True
        Me.dtp시간d32.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d32.TabIndex = 528
        '
        'dtp시간c32
        '
        Me.dtp시간c32.Checked = False
        Me.dtp시간c32.CustomFormat = ""
        Me.dtp시간c32.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c32.Location = New System.Drawing.Point(623, 383)
        Me.dtp시간c32.Name = "dtp시간c32"
        Me.dtp시간c32.ShowCheckBox = True
        Me.dtp시간c32.ShowUpDown = True
        Me.dtp시간c32.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c32.TabIndex = 527
        '
        'dtp시간b32
        '
        Me.dtp시간b32.Checked = False
        Me.dtp시간b32.CustomFormat = ""
        Me.dtp시간b32.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b32.Location = New System.Drawing.Point(509, 383)
        Me.dtp시간b32.Name = "dtp시간b32"
        Me.dtp시간b32.ShowCheckBox = True
        Me.dtp시간b32.ShowUpDown = True
        Me.dtp시간b32.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b32.TabIndex = 526
        '
        'btn소리32
        '
        Me.btn소리32.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리32.Location = New System.Drawing.Point(326, 383)
        Me.btn소리32.Name = "btn소리32"
        Me.btn소리32.Size = New System.Drawing.Size(54, 21)
        Me.btn소리32.TabIndex = 525
        Me.btn소리32.Tag = "232"
        Me.btn소리32.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리32, "기본소리")
        Me.btn소리32.UseVisualStyleBackColor = True
        '
        'chk토32
        '
        Me.chk토32.AutoSize = True
        Me.chk토32.Location = New System.Drawing.Point(311, 387)
        Me.chk토32.Name = "chk토32"
        Me.chk토32.Size = New System.Drawing.Size(15, 14)
        Me.chk토32.TabIndex = 524
        Me.chk토32.UseVisualStyleBackColor = True
        '
        'chk금32
        '
        Me.chk금32.AutoSize = True
        Me.chk금32.Location = New System.Drawing.Point(296, 387)
        Me.chk금32.Name = "chk금32"
        Me.chk금32.Size = New System.Drawing.Size(15, 14)
        Me.chk금32.TabIndex = 523
        Me.chk금32.UseVisualStyleBackColor = True
        '
        'chk목32
        '
        Me.chk목32.AutoSize = True
        Me.chk목32.Location = New System.Drawing.Point(281, 387)
        Me.chk목32.Name = "chk목32"
        Me.chk목32.Size = New System.Drawing.Size(15, 14)
        Me.chk목32.TabIndex = 522
        Me.chk목32.UseVisualStyleBackColor = True
        '
        'chk수32
        '
        Me.chk수32.AutoSize = True
        Me.chk수32.Location = New System.Drawing.Point(266, 387)
        Me.chk수32.Name = "chk수32"
        Me.chk수32.Size = New System.Drawing.Size(15, 14)
        Me.chk수32.TabIndex = 521
        Me.chk수32.UseVisualStyleBackColor = True
        '
        'chk화32
        '
        Me.chk화32.AutoSize = True
        Me.chk화32.Location = New System.Drawing.Point(251, 387)
        Me.chk화32.Name = "chk화32"
        Me.chk화32.Size = New System.Drawing.Size(15, 14)
        Me.chk화32.TabIndex = 520
        Me.chk화32.UseVisualStyleBackColor = True
        '
        'chk월32
        '
        Me.chk월32.AutoSize = True
        Me.chk월32.Location = New System.Drawing.Point(236, 387)
        Me.chk월32.Name = "chk월32"
        Me.chk월32.Size = New System.Drawing.Size(15, 14)
        Me.chk월32.TabIndex = 519
        Me.chk월32.UseVisualStyleBackColor = True
        '
        'chk일32
        '
        Me.chk일32.AutoSize = True
        Me.chk일32.Location = New System.Drawing.Point(221, 387)
        Me.chk일32.Name = "chk일32"
        Me.chk일32.Size = New System.Drawing.Size(15, 14)
        Me.chk일32.TabIndex = 518
        Me.chk일32.UseVisualStyleBackColor = True
        '
        'txt내용32
        '
        Me.txt내용32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용32.Location = New System.Drawing.Point(26, 383)
        Me.txt내용32.Name = "txt내용32"
        Me.txt내용32.Size = New System.Drawing.Size(177, 21)
        Me.txt내용32.TabIndex = 517
        '
        'dtp시간a32
        '
        Me.dtp시간a32.Checked = False
        Me.dtp시간a32.CustomFormat = ""
        Me.dtp시간a32.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a32.Location = New System.Drawing.Point(395, 383)
        Me.dtp시간a32.Name = "dtp시간a32"
        Me.dtp시간a32.ShowCheckBox = True
        Me.dtp시간a32.ShowUpDown = True
        Me.dtp시간a32.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a32.TabIndex = 516
        '
        'chk사용32
        '
        Me.chk사용32.AutoSize = True
        Me.chk사용32.Location = New System.Drawing.Point(8, 386)
        Me.chk사용32.Name = "chk사용32"
        Me.chk사용32.Size = New System.Drawing.Size(15, 14)
        Me.chk사용32.TabIndex = 515
        Me.chk사용32.Tag = "915"
        Me.chk사용32.UseVisualStyleBackColor = True
        '
        'btnYChk31
        '
        Me.btnYChk31.Image = My.Resources.Resources.Chk2
        Me.btnYChk31.Location = New System.Drawing.Point(205, 360)
        Me.btnYChk31.Name = "btnYChk31"
        Me.btnYChk31.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk31.TabIndex = 514
        Me.ToolTip1.SetToolTip(Me.btnYChk31, "요일 전체 선택 및 해제")
        Me.btnYChk31.UseVisualStyleBackColor = True
        '
        'dtp시간e31
        '
        Me.dtp시간e31.Checked = False
        Me.dtp시간e31.CustomFormat = ""
        Me.dtp시간e31.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e31.Location = New System.Drawing.Point(851, 359)
        Me.dtp시간e31.Name = "dtp시간e31"
        Me.dtp시간e31.ShowCheckBox = True
        Me.dtp시간e31.ShowUpDown = True
        Me.dtp시간e31.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e31.TabIndex = 513
        '
        'dtp시간d31
        '
        Me.dtp시간d31.Checked = False
        Me.dtp시간d31.CustomFormat = ""
        Me.dtp시간d31.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d31.Location = New System.Drawing.Point(737, 359)
        Me.dtp시간d31.Name = "dtp시간d31"
        Me.dtp시간d31.ShowCheckBox = True
        Me.dtp시간d31.ShowUpDown = True
        Me.dtp시간d31.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d31.TabIndex = 512
        '
        'dtp시간c31
        '
        Me.dtp시간c31.Checked = False
        Me.dtp시간c31.CustomFormat = ""
        Me.dtp시간c31.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c31.Location = New System.Drawing.Point(623, 359)
        Me.dtp시간c31.Name = "dtp시간c31"
        Me.dtp시간c31.ShowCheckBox = True
        Me.dtp시간c31.ShowUpDown = True
        Me.dtp시간c31.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c31.TabIndex = 511
        '
        'dtp시간b31
        '
        Me.dtp시간b31.Checked = False
        Me.dtp시간b31.CustomFormat = ""
        Me.dtp시간b31.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b31.Location = New System.Drawing.Point(509, 359)
        Me.dtp시간b31.Name = "dtp시간b31"
        Me.dtp시간b31.ShowCheckBox = True
        Me.dtp시간b31.ShowUpDown = True
        Me.dtp시간b31.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b31.TabIndex = 510
        '
        'btn소리31
        '
        Me.btn소리31.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리31.Location = New System.Drawing.Point(326, 359)
        Me.btn소리31.Name = "btn소리31"
        Me.btn소리31.Size = New System.Drawing.Size(54, 21)
        Me.btn소리31.TabIndex = 509
        Me.btn소리31.Tag = "231"
        Me.btn소리31.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리31, "기본소리")
        Me.btn소리31.UseVisualStyleBackColor = True
        '
        'chk토31
        '
        Me.chk토31.AutoSize = True
        Me.chk토31.Location = New System.Drawing.Point(311, 363)
        Me.chk토31.Name = "chk토31"
        Me.chk토31.Size = New System.Drawing.Size(15, 14)
        Me.chk토31.TabIndex = 508
        Me.chk토31.UseVisualStyleBackColor = True
        '
        'chk금31
        '
        Me.chk금31.AutoSize = True
        Me.chk금31.Location = New System.Drawing.Point(296, 363)
        Me.chk금31.Name = "chk금31"
        Me.chk금31.Size = New System.Drawing.Size(15, 14)
        Me.chk금31.TabIndex = 507
        Me.chk금31.UseVisualStyleBackColor = True
        '
        'chk목31
        '
        Me.chk목31.AutoSize = True
        Me.chk목31.Location = New System.Drawing.Point(281, 363)
        Me.chk목31.Name = "chk목31"
        Me.chk목31.Size = New System.Drawing.Size(15, 14)
        Me.chk목31.TabIndex = 506
        Me.chk목31.UseVisualStyleBackColor = True
        '
        'chk수31
        '
        Me.chk수31.AutoSize = True
        Me.chk수31.Location = New System.Drawing.Point(266, 363)
        Me.chk수31.Name = "chk수31"
        Me.chk수31.Size = New System.Drawing.Size(15, 14)
        Me.chk수31.TabIndex = 505
        Me.chk수31.UseVisualStyleBackColor = True
        '
        'chk화31
        '
        Me.chk화31.AutoSize = True
        Me.chk화31.Location = New System.Drawing.Point(251, 363)
        Me.chk화31.Name = "chk화31"
        Me.chk화31.Size = New System.Drawing.Size(15, 14)
        Me.chk화31.TabIndex = 504
        Me.chk화31.UseVisualStyleBackColor = True
        '
        'chk월31
        '
        Me.chk월31.AutoSize = True
        Me.chk월31.Location = New System.Drawing.Point(236, 363)
        Me.chk월31.Name = "chk월31"
        Me.chk월31.Size = New System.Drawing.Size(15, 14)
        Me.chk월31.TabIndex = 503
        Me.chk월31.UseVisualStyleBackColor = True
        '
        'chk일31
        '
        Me.chk일31.AutoSize = True
        Me.chk일31.Location = New System.Drawing.Point(221, 363)
        Me.chk일31.Name = "chk일31"
        Me.chk일31.Size = New System.Drawing.Size(15, 14)
        Me.chk일31.TabIndex = 502
        Me.chk일31.UseVisualStyleBackColor = True
        '
        'txt내용31
        '
        Me.txt내용31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용31.Location = New System.Drawing.Point(26, 359)
        Me.txt내용31.Name = "txt내용31"
        Me.txt내용31.Size = New System.Drawing.Size(177, 21)
        Me.txt내용31.TabIndex = 501
        '
        'dtp시간a31
        '
        Me.dtp시간a31.Checked = False
        Me.dtp시간a31.CustomFormat = ""
        Me.dtp시간a31.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a31.Location = New System.Drawing.Point(395, 359)
        Me.dtp시간a31.Name = "dtp시간a31"
        Me.dtp시간a31.ShowCheckBox = True
        Me.dtp시간a31.ShowUpDown = True
        Me.dtp시간a31.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a31.TabIndex = 500
        '
        'chk사용31
        '
        Me.chk사용31.AutoSize = True
        Me.chk사용31.Location = New System.Drawing.Point(8, 362)
        Me.chk사용31.Name = "chk사용31"
        Me.chk사용31.Size = New System.Drawing.Size(15, 14)
        Me.chk사용31.TabIndex = 499
        Me.chk사용31.Tag = "914"
        Me.chk사용31.UseVisualStyleBackColor = True
        '
        'btnYChk30
        '
        Me.btnYChk30.Image = My.Resources.Resources.Chk2
        Me.btnYChk30.Location = New System.Drawing.Point(205, 336)
        Me.btnYChk30.Name = "btnYChk30"
        Me.btnYChk30.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk30.TabIndex = 498
        Me.ToolTip1.SetToolTip(Me.btnYChk30, "요일 전체 선택 및 해제")
        Me.btnYChk30.UseVisualStyleBackColor = True
        '
        'dtp시간e30
        '
        Me.dtp시간e30.Checked = False
        Me.dtp시간e30.CustomFormat = ""
        Me.dtp시간e30.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e30.Location = New System.Drawing.Point(851, 335)
        Me.dtp시간e30.Name = "dtp시간e30"
        Me.dtp시간e30.ShowCheckBox = True
        Me.dtp시간e30.ShowUpDown = True
        Me.dtp시간e30.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e30.TabIndex = 497
        '
        'dtp시간d30
        '
        Me.dtp시간d30.Checked = False
        Me.dtp시간d30.CustomFormat = ""
        Me.dtp시간d30.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d30.Location = New System.Drawing.Point(737, 335)
        Me.dtp시간d30.Name = "dtp시간d30"
        Me.dtp시간d30.ShowCheckBox = True
        Me.dtp시간d30.ShowUpDown = True
        Me.dtp시간d30.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d30.TabIndex = 496
        '
        'dtp시간c30
        '
        Me.dtp시간c30.Checked = False
        Me.dtp시간c30.CustomFormat = ""
        Me.dtp시간c30.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c30.Location = New System.Drawing.Point(623, 335)
        Me.dtp시간c30.Name = "dtp시간c30"
        Me.dtp시간c30.ShowCheckBox = True
        Me.dtp시간c30.ShowUpDown = True
        Me.dtp시간c30.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c30.TabIndex = 495
        '
        'dtp시간b30
        '
        Me.dtp시간b30.Checked = False
        Me.dtp시간b30.CustomFormat = ""
        Me.dtp시간b30.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b30.Location = New System.Drawing.Point(509, 335)
        Me.dtp시간b30.Name = "dtp시간b30"
        Me.dtp시간b30.ShowCheckBox = True
        Me.dtp시간b30.ShowUpDown = True
        Me.dtp시간b30.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b30.TabIndex = 494
        '
        'btn소리30
        '
        Me.btn소리30.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리30.Location = New System.Drawing.Point(326, 335)
        Me.btn소리30.Name = "btn소리30"
        Me.btn소리30.Size = New System.Drawing.Size(54, 21)
        Me.btn소리30.TabIndex = 493
        Me.btn소리30.Tag = "230"
        Me.btn소리30.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리30, "기본소리")
        Me.btn소리30.UseVisualStyleBackColor = True
        '
        'chk토30
        '
        Me.chk토30.AutoSize = True
        Me.chk토30.Location = New System.Drawing.Point(311, 339)
        Me.chk토30.Name = "chk토30"
        Me.chk토30.Size = New System.Drawing.Size(15, 14)
        Me.chk토30.TabIndex = 492
        Me.chk토30.UseVisualStyleBackColor = True
        '
        'chk금30
        '
        Me.chk금30.AutoSize = True
        Me.chk금30.Location = New System.Drawing.Point(296, 339)
        Me.chk금30.Name = "chk금30"
        Me.chk금30.Size = New System.Drawing.Size(15, 14)
        Me.chk금30.TabIndex = 491
        Me.chk금30.UseVisualStyleBackColor = True
        '
        'chk목30
        '
        Me.chk목30.AutoSize = True
        Me.chk목30.Location = New System.Drawing.Point(281, 339)
        Me.chk목30.Name = "chk목30"
        Me.chk목30.Size = New System.Drawing.Size(15, 14)
        Me.chk목30.TabIndex = 490
        Me.chk목30.UseVisualStyleBackColor = True
        '
        'chk수30
        '
        Me.chk수30.AutoSize = True
        Me.chk수30.Location = New System.Drawing.Point(266, 339)
        Me.chk수30.Name = "chk수30"
        Me.chk수30.Size = New System.Drawing.Size(15, 14)
        Me.chk수30.TabIndex = 489
        Me.chk수30.UseVisualStyleBackColor = True
        '
        'chk화30
        '
        Me.chk화30.AutoSize = True
        Me.chk화30.Location = New System.Drawing.Point(251, 339)
        Me.chk화30.Name = "chk화30"
        Me.chk화30.Size = New System.Drawing.Size(15, 14)
        Me.chk화30.TabIndex = 488
        Me.chk화30.UseVisualStyleBackColor = True
        '
        'chk월30
        '
        Me.chk월30.AutoSize = True
        Me.chk월30.Location = New System.Drawing.Point(236, 339)
        Me.chk월30.Name = "chk월30"
        Me.chk월30.Size = New System.Drawing.Size(15, 14)
        Me.chk월30.TabIndex = 487
        Me.chk월30.UseVisualStyleBackColor = True
        '
        'chk일30
        '
        Me.chk일30.AutoSize = True
        Me.chk일30.Location = New System.Drawing.Point(221, 339)
        Me.chk일30.Name = "chk일30"
        Me.chk일30.Size = New System.Drawing.Size(15, 14)
        Me.chk일30.TabIndex = 486
        Me.chk일30.UseVisualStyleBackColor = True
        '
        'txt내용30
        '
        Me.txt내용30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용30.Location = New System.Drawing.Point(26, 335)
        Me.txt내용30.Name = "txt내용30"
        Me.txt내용30.Size = New System.Drawing.Size(177, 21)
        Me.txt내용30.TabIndex = 485
        '
        'dtp시간a30
        '
        Me.dtp시간a30.Checked = False
        Me.dtp시간a30.CustomFormat = ""
        Me.dtp시간a30.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a30.Location = New System.Drawing.Point(395, 335)
        Me.dtp시간a30.Name = "dtp시간a30"
        Me.dtp시간a30.ShowCheckBox = True
        Me.dtp시간a30.ShowUpDown = True
        Me.dtp시간a30.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a30.TabIndex = 484
        '
        'chk사용30
        '
        Me.chk사용30.AutoSize = True
        Me.chk사용30.Location = New System.Drawing.Point(8, 338)
        Me.chk사용30.Name = "chk사용30"
        Me.chk사용30.Size = New System.Drawing.Size(15, 14)
        Me.chk사용30.TabIndex = 483
        Me.chk사용30.Tag = "913"
        Me.chk사용30.UseVisualStyleBackColor = True
        '
        'btnYChk29
        '
        Me.btnYChk29.Image = My.Resources.Resources.Chk2
        Me.btnYChk29.Location = New System.Drawing.Point(205, 306)
        Me.btnYChk29.Name = "btnYChk29"
        Me.btnYChk29.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk29.TabIndex = 482
        Me.ToolTip1.SetToolTip(Me.btnYChk29, "요일 전체 선택 및 해제")
        Me.btnYChk29.UseVisualStyleBackColor = True
        '
        'dtp시간e29
        '
        Me.dtp시간e29.Checked = False
        Me.dtp시간e29.CustomFormat = ""
        Me.dtp시간e29.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e29.Location = New System.Drawing.Point(851, 305)
        Me.dtp시간e29.Name = "dtp시간e29"
        Me.dtp시간e29.ShowCheckBox = True
        Me.dtp시간e29.ShowUpDown = True
        Me.dtp시간e29.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e29.TabIndex = 481
        '
        'dtp시간d29
        '
        Me.dtp시간d29.Checked = False
        Me.dtp시간d29.CustomFormat = ""
        Me.dtp시간d29.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d29.Location = New System.Drawing.Point(737, 305)
        Me.dtp시간d29.Name = "dtp시간d29"
        Me.dtp시간d29.ShowCheckBox = True
        Me.dtp시간d29.ShowUpDown = True
        Me.dtp시간d29.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d29.TabIndex = 480
        '
        'dtp시간c29
        '
        Me.dtp시간c29.Checked = False
        Me.dtp시간c29.CustomFormat = ""
        Me.dtp시간c29.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c29.Location = New System.Drawing.Point(623, 305)
        Me.dtp시간c29.Name = "dtp시간c29"
        Me.dtp시간c29.ShowCheckBox = True
        Me.dtp시간c29.ShowUpDown = True
        Me.dtp시간c29.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c29.TabIndex = 479
        '
        'dtp시간b29
        '
        Me.dtp시간b29.Checked = False
        Me.dtp시간b29.CustomFormat = ""
        Me.dtp시간b29.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b29.Location = New System.Drawing.Point(509, 305)
        Me.dtp시간b29.Name = "dtp시간b29"
        Me.dtp시간b29.ShowCheckBox = True
        Me.dtp시간b29.ShowUpDown = True
        Me.dtp시간b29.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b29.TabIndex = 478
        '
        'btn소리29
        '
        Me.btn소리29.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리29.Location = New System.Drawing.Point(326, 305)
        Me.btn소리29.Name = "btn소리29"
        Me.btn소리29.Size = New System.Drawing.Size(54, 21)
        Me.btn소리29.TabIndex = 477
        Me.btn소리29.Tag = "229"
        Me.btn소리29.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리29, "기본소리")
        Me.btn소리29.UseVisualStyleBackColor = True
        '
        'chk토29
        '
        Me.chk토29.AutoSize = True
        Me.chk토29.Location = New System.Drawing.Point(311, 309)
        Me.chk토29.Name = "chk토29"
        Me.chk토29.Size = New System.Drawing.Size(15, 14)
        Me.chk토29.TabIndex = 476
        Me.chk토29.UseVisualStyleBackColor = True
        '
        'chk금29
        '
        Me.chk금29.AutoSize = True
        Me.chk금29.Location = New System.Drawing.Point(296, 309)
        Me.chk금29.Name = "chk금29"
        Me.chk금29.Size = New System.Drawing.Size(15, 14)
        Me.chk금29.TabIndex = 475
        Me.chk금29.UseVisualStyleBackColor = True
        '
        'chk목29
        '
        Me.chk목29.AutoSize = True
        Me.chk목29.Location = New System.Drawing.Point(281, 309)
        Me.chk목29.Name = "chk목29"
        Me.chk목29.Size = New System.Drawing.Size(15, 14)
        Me.chk목29.TabIndex = 474
        Me.chk목29.UseVisualStyleBackColor = True
        '
        'chk수29
        '
        Me.chk수29.AutoSize = True
        Me.chk수29.Location = New System.Drawing.Point(266, 309)
        Me.chk수29.Name = "chk수29"
        Me.chk수29.Size = New System.Drawing.Size(15, 14)
        Me.chk수29.TabIndex = 473
        Me.chk수29.UseVisualStyleBackColor = True
        '
        'chk화29
        '
        Me.chk화29.AutoSize = True
        Me.chk화29.Location = New System.Drawing.Point(251, 309)
        Me.chk화29.Name = "chk화29"
        Me.chk화29.Size = New System.Drawing.Size(15, 14)
        Me.chk화29.TabIndex = 472
        Me.chk화29.UseVisualStyleBackColor = True
        '
        'chk월29
        '
        Me.chk월29.AutoSize = True
        Me.chk월29.Location = New System.Drawing.Point(236, 309)
        Me.chk월29.Name = "chk월29"
        Me.chk월29.Size = New System.Drawing.Size(15, 14)
        Me.chk월29.TabIndex = 471
        Me.chk월29.UseVisualStyleBackColor = True
        '
        'chk일29
        '
        Me.chk일29.AutoSize = True
        Me.chk일29.Location = New System.Drawing.Point(221, 309)
        Me.chk일29.Name = "chk일29"
        Me.chk일29.Size = New System.Drawing.Size(15, 14)
        Me.chk일29.TabIndex = 470
        Me.chk일29.UseVisualStyleBackColor = True
        '
        'txt내용29
        '
        Me.txt내용29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용29.Location = New System.Drawing.Point(26, 305)
        Me.txt내용29.Name = "txt내용29"
        Me.txt내용29.Size = New System.Drawing.Size(177, 21)
        Me.txt내용29.TabIndex = 469
        '
        'dtp시간a29
        '
        Me.dtp시간a29.Checked = False
        Me.dtp시간a29.CustomFormat = ""
        Me.dtp시간a29.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a29.Location = New System.Drawing.Point(395, 305)
        Me.dtp시간a29.Name = "dtp시간a29"
        Me.dtp시간a29.ShowCheckBox = True
        Me.dtp시간a29.ShowUpDown = True
        Me.dtp시간a29.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a29.TabIndex = 468
        '
        'chk사용29
        '
        Me.chk사용29.AutoSize = True
        Me.chk사용29.Location = New System.Drawing.Point(8, 308)
        Me.chk사용29.Name = "chk사용29"
        Me.chk사용29.Size = New System.Drawing.Size(15, 14)
        Me.chk사용29.TabIndex = 467
        Me.chk사용29.Tag = "912"
        Me.chk사용29.UseVisualStyleBackColor = True
        '
        'btnYChk28
        '
        Me.btnYChk28.Image = My.Resources.Resources.Chk2
        Me.btnYChk28.Location = New System.Drawing.Point(205, 282)
        Me.btnYChk28.Name = "btnYChk28"
        Me.btnYChk28.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk28.TabIndex = 466
        Me.ToolTip1.SetToolTip(Me.btnYChk28, "요일 전체 선택 및 해제")
        Me.btnYChk28.UseVisualStyleBackColor = True
        '
        'dtp시간e28
        '
        Me.dtp시간e28.Checked = False
        Me.dtp시간e28.CustomFormat = ""
        Me.dtp시간e28.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e28.Location = New System.Drawing.Point(851, 281)
        Me.dtp시간e28.Name = "dtp시간e28"
        Me.dtp시간e28.ShowCheckBox = True
        Me.dtp시간e28.ShowUpDown = True
        Me.dtp시간e28.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e28.TabIndex = 465
        '
        'dtp시간d28
        '
        Me.dtp시간d28.Checked = False
        Me.dtp시간d28.CustomFormat = ""
        Me.dtp시간d28.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d28.Location = New System.Drawing.Point(737, 281)
        Me.dtp시간d28.Name = "dtp시간d28"
        Me.dtp시간d28.ShowCheckBox = True
        Me.dtp시간d28.ShowUpDown = True
        Me.dtp시간d28.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d28.TabIndex = 464
        '
        'dtp시간c28
        '
        Me.dtp시간c28.Checked = False
        Me.dtp시간c28.CustomFormat = ""
        Me.dtp시간c28.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c28.Location = New System.Drawing.Point(623, 281)
        Me.dtp시간c28.Name = "dtp시간c28"
        Me.dtp시간c28.ShowCheckBox = True
        Me.dtp시간c28.ShowUpDown = True
        Me.dtp시간c28.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c28.TabIndex = 463
        '
        'dtp시간b28
        '
        Me.dtp시간b28.Checked = False
        Me.dtp시간b28.CustomFormat = ""
        Me.dtp시간b28.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b28.Location = New System.Drawing.Point(509, 281)
        Me.dtp시간b28.Name = "dtp시간b28"
        Me.dtp시간b28.ShowCheckBox = True
        Me.dtp시간b28.ShowUpDown = True
        Me.dtp시간b28.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b28.TabIndex = 462
        '
        'btn소리28
        '
        Me.btn소리28.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리28.Location = New System.Drawing.Point(326, 281)
        Me.btn소리28.Name = "btn소리28"
        Me.btn소리28.Size = New System.Drawing.Size(54, 21)
        Me.btn소리28.TabIndex = 461
        Me.btn소리28.Tag = "228"
        Me.btn소리28.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리28, "기본소리")
        Me.btn소리28.UseVisualStyleBackColor = True
        '
        'chk토28
        '
        Me.chk토28.AutoSize = True
        Me.chk토28.Location = New System.Drawing.Point(311, 285)
        Me.chk토28.Name = "chk토28"
        Me.chk토28.Size = New System.Drawing.Size(15, 14)
        Me.chk토28.TabIndex = 460
        Me.chk토28.UseVisualStyleBackColor = True
        '
        'chk금28
        '
        Me.chk금28.AutoSize = True
        Me.chk금28.Location = New System.Drawing.Point(296, 285)
        Me.chk금28.Name = "chk금28"
        Me.chk금28.Size = New System.Drawing.Size(15, 14)
        Me.chk금28.TabIndex = 459
        Me.chk금28.UseVisualStyleBackColor = True
        '
        'chk목28
        '
        Me.chk목28.AutoSize = True
        Me.chk목28.Location = New System.Drawing.Point(281, 285)
        Me.chk목28.Name = "chk목28"
        Me.chk목28.Size = New System.Drawing.Size(15, 14)
        Me.chk목28.TabIndex = 458
        Me.chk목28.UseVisualStyleBackColor = True
        '
        'chk수28
        '
        Me.chk수28.AutoSize = True
        Me.chk수28.Location = New System.Drawing.Point(266, 285)
        Me.chk수28.Name = "chk수28"
        Me.chk수28.Size = New System.Drawing.Size(15, 14)
        Me.chk수28.TabIndex = 457
        Me.chk수28.UseVisualStyleBackColor = True
        '
        'chk화28
        '
        Me.chk화28.AutoSize = True
        Me.chk화28.Location = New System.Drawing.Point(251, 285)
        Me.chk화28.Name = "chk화28"
        Me.chk화28.Size = New System.Drawing.Size(15, 14)
        Me.chk화28.TabIndex = 456
        Me.chk화28.UseVisualStyleBackColor = True
        '
        'chk월28
        '
        Me.chk월28.AutoSize = True
        Me.chk월28.Location = New System.Drawing.Point(236, 285)
        Me.chk월28.Name = "chk월28"
        Me.chk월28.Size = New System.Drawing.Size(15, 14)
        Me.chk월28.TabIndex = 455
        Me.chk월28.UseVisualStyleBackColor = True
        '
        'chk일28
        '
        Me.chk일28.AutoSize = True
        Me.chk일28.Location = New System.Drawing.Point(221, 285)
        Me.chk일28.Name = "chk일28"
        Me.chk일28.Size = New System.Drawing.Size(15, 14)
        Me.chk일28.TabIndex = 454
        Me.chk일28.UseVisualStyleBackColor = True
        '
        'txt내용28
        '
        Me.txt내용28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용28.Location = New System.Drawing.Point(26, 281)
        Me.txt내용28.Name = "txt내용28"
        Me.txt내용28.Size = New System.Drawing.Size(177, 21)
        Me.txt내용28.TabIndex = 453
        '
        'dtp시간a28
        '
        Me.dtp시간a28.Checked = False
        Me.dtp시간a28.CustomFormat = ""
        Me.dtp시간a28.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a28.Location = New System.Drawing.Point(395, 281)
        Me.dtp시간a28.Name = "dtp시간a28"
        Me.dtp시간a28.ShowCheckBox = True
        Me.dtp시간a28.ShowUpDown = True
        Me.dtp시간a28.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a28.TabIndex = 452
        '
        'chk사용28
        '
        Me.chk사용28.AutoSize = True
        Me.chk사용28.Location = New System.Drawing.Point(8, 284)
        Me.chk사용28.Name = "chk사용28"
        Me.chk사용28.Size = New System.Drawing.Size(15, 14)
        Me.chk사용28.TabIndex = 451
        Me.chk사용28.Tag = "911"
        Me.chk사용28.UseVisualStyleBackColor = True
        '
        'btnYChk27
        '
        Me.btnYChk27.Image = My.Resources.Resources.Chk2
        Me.btnYChk27.Location = New System.Drawing.Point(205, 258)
        Me.btnYChk27.Name = "btnYChk27"
        Me.btnYChk27.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk27.TabIndex = 450
        Me.ToolTip1.SetToolTip(Me.btnYChk27, "요일 전체 선택 및 해제")
        Me.btnYChk27.UseVisualStyleBackColor = True
        '
        'dtp시간e27
        '
        Me.dtp시간e27.Checked = False
        Me.dtp시간e27.CustomFormat = ""
        Me.dtp시간e27.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e27.Location = New System.Drawing.Point(851, 257)
        Me.dtp시간e27.Name = "dtp시간e27"
        Me.dtp시간e27.ShowCheckBox = True
        Me.dtp시간e27.ShowUpDown = True
        Me.dtp시간e27.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e27.TabIndex = 449
        '
        'dtp시간d27
        '
        Me.dtp시간d27.Checked = False
        Me.dtp시간d27.CustomFormat = ""
        Me.dtp시간d27.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d27.Location = New System.Drawing.Point(737, 257)
        Me.dtp시간d27.Name = "dtp시간d27"
        Me.dtp시간d27.ShowCheckBox = True
        Me.dtp시간d27.ShowUpDown = True
        Me.dtp시간d27.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d27.TabIndex = 448
        '
        'dtp시간c27
        '
        Me.dtp시간c27.Checked = False
        Me.dtp시간c27.CustomFormat = ""
        Me.dtp시간c27.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c27.Location = New System.Drawing.Point(623, 257)
        Me.dtp시간c27.Name = "dtp시간c27"
        Me.dtp시간c27.ShowCheckBox = True
        Me.dtp시간c27.ShowUpDown = True
        Me.dtp시간c27.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c27.TabIndex = 447
        '
        'dtp시간b27
        '
        Me.dtp시간b27.Checked = False
        Me.dtp시간b27.CustomFormat = ""
        Me.dtp시간b27.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b27.Location = New System.Drawing.Point(509, 257)
        Me.dtp시간b27.Name = "dtp시간b27"
        Me.dtp시간b27.ShowCheckBox = True
        Me.dtp시간b27.ShowUpDown = True
        Me.dtp시간b27.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b27.TabIndex = 446
        '
        'btn소리27
        '
        Me.btn소리27.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리27.Location = New System.Drawing.Point(326, 257)
        Me.btn소리27.Name = "btn소리27"
        Me.btn소리27.Size = New System.Drawing.Size(54, 21)
        Me.btn소리27.TabIndex = 445
        Me.btn소리27.Tag = "227"
        Me.btn소리27.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리27, "기본소리")
        Me.btn소리27.UseVisualStyleBackColor = True
        '
        'chk토27
        '
        Me.chk토27.AutoSize = True
        Me.chk토27.Location = New System.Drawing.Point(311, 261)
        Me.chk토27.Name = "chk토27"
        Me.chk토27.Size = New System.Drawing.Size(15, 14)
        Me.chk토27.TabIndex = 444
        Me.chk토27.UseVisualStyleBackColor = True
        '
        'chk금27
        '
        Me.chk금27.AutoSize = True
        Me.chk금27.Location = New System.Drawing.Point(296, 261)
        Me.chk금27.Name = "chk금27"
        Me.chk금27.Size = New System.Drawing.Size(15, 14)
        Me.chk금27.TabIndex = 443
        Me.chk금27.UseVisualStyleBackColor = True
        '
        'chk목27
        '
        Me.chk목27.AutoSize = True
        Me.chk목27.Location = New System.Drawing.Point(281, 261)
        Me.chk목27.Name = "chk목27"
        Me.chk목27.Size = New System.Drawing.Size(15, 14)
        Me.chk목27.TabIndex = 442
        Me.chk목27.UseVisualStyleBackColor = True
        '
        'chk수27
        '
        Me.chk수27.AutoSize = True
        Me.chk수27.Location = New System.Drawing.Point(266, 261)
        Me.chk수27.Name = "chk수27"
        Me.chk수27.Size = New System.Drawing.Size(15, 14)
        Me.chk수27.TabIndex = 441
        Me.chk수27.UseVisualStyleBackColor = True
        '
        'chk화27
        '
        Me.chk화27.AutoSize = True
        Me.chk화27.Location = New System.Drawing.Point(251, 261)
        Me.chk화27.Name = "chk화27"
        Me.chk화27.Size = New System.Drawing.Size(15, 14)
        Me.chk화27.TabIndex = 440
        Me.chk화27.UseVisualStyleBackColor = True
        '
        'chk월27
        '
        Me.chk월27.AutoSize = True
        Me.chk월27.Location = New System.Drawing.Point(236, 261)
        Me.chk월27.Name = "chk월27"
        Me.chk월27.Size = New System.Drawing.Size(15, 14)
        Me.chk월27.TabIndex = 439
        Me.chk월27.UseVisualStyleBackColor = True
        '
        'chk일27
        '
        Me.chk일27.AutoSize = True
        Me.chk일27.Location = New System.Drawing.Point(221, 261)
        Me.chk일27.Name = "chk일27"
        Me.chk일27.Size = New System.Drawing.Size(15, 14)
        Me.chk일27.TabIndex = 438
        Me.chk일27.UseVisualStyleBackColor = True
        '
        'txt내용27
        '
        Me.txt내용27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용27.Location = New System.Drawing.Point(26, 257)
        Me.txt내용27.Name = "txt내용27"
        Me.txt내용27.Size = New System.Drawing.Size(177, 21)
        Me.txt내용27.TabIndex = 437
        '
        'dtp시간a27
        '
        Me.dtp시간a27.Checked = False
        Me.dtp시간a27.CustomFormat = ""
        Me.dtp시간a27.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a27.Location = New System.Drawing.Point(395, 257)
        Me.dtp시간a27.Name = "dtp시간a27"
        Me.dtp시간a27.ShowCheckBox = True
        Me.dtp시간a27.ShowUpDown = True
        Me.dtp시간a27.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a27.TabIndex = 436
        '
        'chk사용27
        '
        Me.chk사용27.AutoSize = True
        Me.chk사용27.Location = New System.Drawing.Point(8, 260)
        Me.chk사용27.Name = "chk사용27"
        Me.chk사용27.Size = New System.Drawing.Size(15, 14)
        Me.chk사용27.TabIndex = 435
        Me.chk사용27.Tag = "910"
        Me.chk사용27.UseVisualStyleBackColor = True
        '
        'btnYChk26
        '
        Me.btnYChk26.Image = My.Resources.Resources.Chk2
        Me.btnYChk26.Location = New System.Drawing.Point(205, 228)
        Me.btnYChk26.Name = "btnYChk26"
        Me.btnYChk26.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk26.TabIndex = 434
        Me.ToolTip1.SetToolTip(Me.btnYChk26, "요일 전체 선택 및 해제")
        Me.btnYChk26.UseVisualStyleBackColor = True
        '
        'dtp시간e26
        '
        Me.dtp시간e26.Checked = False
        Me.dtp시간e26.CustomFormat = ""
        Me.dtp시간e26.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e26.Location = New System.Drawing.Point(851, 227)
        Me.dtp시간e26.Name = "dtp시간e26"
        Me.dtp시간e26.ShowCheckBox = True
        Me.dtp시간e26.ShowUpDown = True
        Me.dtp시간e26.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e26.TabIndex = 433
        '
        'dtp시간d26
        '
        Me.dtp시간d26.Checked = False
        Me.dtp시간d26.CustomFormat = ""
        Me.dtp시간d26.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d26.Location = New System.Drawing.Point(737, 227)
        Me.dtp시간d26.Name = "dtp시간d26"
        Me.dtp시간d26.ShowCheckBox = True
        Me.dtp시간d26.ShowUpDown = True
        Me.dtp시간d26.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d26.TabIndex = 432
        '
        'dtp시간c26
        '
        Me.dtp시간c26.Checked = False
        Me.dtp시간c26.CustomFormat = ""
        Me.dtp시간c26.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c26.Location = New System.Drawing.Point(623, 227)
        Me.dtp시간c26.Name = "dtp시간c26"
        Me.dtp시간c26.ShowCheckBox = True
        Me.dtp시간c26.ShowUpDown = True
        Me.dtp시간c26.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c26.TabIndex = 431
        '
        'dtp시간b26
        '
        Me.dtp시간b26.Checked = False
        Me.dtp시간b26.CustomFormat = ""
        Me.dtp시간b26.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b26.Location = New System.Drawing.Point(509, 227)
        Me.dtp시간b26.Name = "dtp시간b26"
        Me.dtp시간b26.ShowCheckBox = True
        Me.dtp시간b26.ShowUpDown = True
        Me.dtp시간b26.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b26.TabIndex = 430
        '
        'btn소리26
        '
        Me.btn소리26.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리26.Location = New System.Drawing.Point(326, 227)
        Me.btn소리26.Name = "btn소리26"
        Me.btn소리26.Size = New System.Drawing.Size(54, 21)
        Me.btn소리26.TabIndex = 429
        Me.btn소리26.Tag = "226"
        Me.btn소리26.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리26, "기본소리")
        Me.btn소리26.UseVisualStyleBackColor = True
        '
        'chk토26
        '
        Me.chk토26.AutoSize = True
        Me.chk토26.Location = New System.Drawing.Point(311, 231)
        Me.chk토26.Name = "chk토26"
        Me.chk토26.Size = New System.Drawing.Size(15, 14)
        Me.chk토26.TabIndex = 428
        Me.chk토26.UseVisualStyleBackColor = True
        '
        'chk금26
        '
        Me.chk금26.AutoSize = True
        Me.chk금26.Location = New System.Drawing.Point(296, 231)
        Me.chk금26.Name = "chk금26"
        Me.chk금26.Size = New System.Drawing.Size(15, 14)
        Me.chk금26.TabIndex = 427
        Me.chk금26.UseVisualStyleBackColor = True
        '
        'chk목26
        '
        Me.chk목26.AutoSize = True
        Me.chk목26.Location = New System.Drawing.Point(281, 231)
        Me.chk목26.Name = "chk목26"
        Me.chk목26.Size = New System.Drawing.Size(15, 14)
        Me.chk목26.TabIndex = 426
        Me.chk목26.UseVisualStyleBackColor = True
        '
        'chk수26
        '
        Me.chk수26.AutoSize = True
        Me.chk수26.Location = New System.Drawing.Point(266, 231)
        Me.chk수26.Name = "chk수26"
        Me.chk수26.Size = New System.Drawing.Size(15, 14)
        Me.chk수26.TabIndex = 425
        Me.chk수26.UseVisualStyleBackColor = True
        '
        'chk화26
        '
        Me.chk화26.AutoSize = True
        Me.chk화26.Location = New System.Drawing.Point(251, 231)
        Me.chk화26.Name = "chk화26"
        Me.chk화26.Size = New System.Drawing.Size(15, 14)
        Me.chk화26.TabIndex = 424
        Me.chk화26.UseVisualStyleBackColor = True
        '
        'chk월26
        '
        Me.chk월26.AutoSize = True
        Me.chk월26.Location = New System.Drawing.Point(236, 231)
        Me.chk월26.Name = "chk월26"
        Me.chk월26.Size = New System.Drawing.Size(15, 14)
        Me.chk월26.TabIndex = 423
        Me.chk월26.UseVisualStyleBackColor = True
        '
        'chk일26
        '
        Me.chk일26.AutoSize = True
        Me.chk일26.Location = New System.Drawing.Point(221, 231)
        Me.chk일26.Name = "chk일26"
        Me.chk일26.Size = New System.Drawing.Size(15, 14)
        Me.chk일26.TabIndex = 422
        Me.chk일26.UseVisualStyleBackColor = True
        '
        'txt내용26
        '
        Me.txt내용26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용26.Location = New System.Drawing.Point(26, 227)
        Me.txt내용26.Name = "txt내용26"
        Me.txt내용26.Size = New System.Drawing.Size(177, 21)
        Me.txt내용26.TabIndex = 421
        '
        'dtp시간a26
        '
        Me.dtp시간a26.Checked = False
        Me.dtp시간a26.CustomFormat = ""
        Me.dtp시간a26.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a26.Location = New System.Drawing.Point(395, 227)
        Me.dtp시간a26.Name = "dtp시간a26"
        Me.dtp시간a26.ShowCheckBox = True
        Me.dtp시간a26.ShowUpDown = True
        Me.dtp시간a26.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a26.TabIndex = 420
        '
        'chk사용26
        '
        Me.chk사용26.AutoSize = True
        Me.chk사용26.Location = New System.Drawing.Point(8, 230)
        Me.chk사용26.Name = "chk사용26"
        Me.chk사용26.Size = New System.Drawing.Size(15, 14)
        Me.chk사용26.TabIndex = 419
        Me.chk사용26.Tag = "909"
        Me.chk사용26.UseVisualStyleBackColor = True
        '
        'btnYChk25
        '
        Me.btnYChk25.Image = My.Resources.Resources.Chk2
        Me.btnYChk25.Location = New System.Drawing.Point(205, 204)
        Me.btnYChk25.Name = "btnYChk25"
        Me.btnYChk25.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk25.TabIndex = 418
        Me.ToolTip1.SetToolTip(Me.btnYChk25, "요일 전체 선택 및 해제")
        Me.btnYChk25.UseVisualStyleBackColor = True
        '
        'dtp시간e25
        '
        Me.dtp시간e25.Checked = False
        Me.dtp시간e25.CustomFormat = ""
        Me.dtp시간e25.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e25.Location = New System.Drawing.Point(851, 203)
        Me.dtp시간e25.Name = "dtp시간e25"
        Me.dtp시간e25.ShowCheckBox = True
        Me.dtp시간e25.ShowUpDown = True
        Me.dtp시간e25.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e25.TabIndex = 417
        '
        'dtp시간d25
        '
        Me.dtp시간d25.Checked = False
    End Sub

End Class
