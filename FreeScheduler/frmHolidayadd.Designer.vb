<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidayadd
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btn저장 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl알람예고일 = New System.Windows.Forms.Label()
        Me.txt알람예고일 = New System.Windows.Forms.NumericUpDown()
        Me.Chk글자굵게 = New System.Windows.Forms.CheckBox()
        Me.Lbl글자색 = New System.Windows.Forms.Label()
        Me.lbl예고일2 = New System.Windows.Forms.Label()
        Me.lbl예고일3 = New System.Windows.Forms.Label()
        Me.txt예고일2 = New System.Windows.Forms.NumericUpDown()
        Me.chk주년표시 = New System.Windows.Forms.CheckBox()
        Me.Dtp알람시분초 = New System.Windows.Forms.DateTimePicker()
        Me.btn알람소리 = New System.Windows.Forms.Button()
        Me.Txt예고일1 = New System.Windows.Forms.NumericUpDown()
        Me.lbl예고일1 = New System.Windows.Forms.Label()
        Me.btn기호 = New System.Windows.Forms.Button()
        Me.btn카테고리변경 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb카테고리 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt특기사항내용 = New System.Windows.Forms.TextBox()
        Me.chk프로그램실행시알림 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk매년음력 = New System.Windows.Forms.CheckBox()
        Me.dtp고정된날 = New System.Windows.Forms.DateTimePicker()
        Me.chk한해음력 = New System.Windows.Forms.CheckBox()
        Me.dtp한해만적용 = New System.Windows.Forms.DateTimePicker()
        Me.Opt한해만적용 = New System.Windows.Forms.RadioButton()
        Me.Opt매년반복 = New System.Windows.Forms.RadioButton()
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Chk글자색 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txt알람예고일, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt예고일2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt예고일1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn저장
        '
        Me.btn저장.Location = New System.Drawing.Point(294, 260)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Size = New System.Drawing.Size(100, 24)
        Me.btn저장.TabIndex = 55
        Me.btn저장.Text = "저장(&O)"
        Me.btn저장.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(405, 260)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(100, 24)
        Me.btn닫기.TabIndex = 54
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Chk글자색)
        Me.GroupBox1.Controls.Add(Me.lbl알람예고일)
        Me.GroupBox1.Controls.Add(Me.txt알람예고일)
        Me.GroupBox1.Controls.Add(Me.Chk글자굵게)
        Me.GroupBox1.Controls.Add(Me.Lbl글자색)
        Me.GroupBox1.Controls.Add(Me.lbl예고일2)
        Me.GroupBox1.Controls.Add(Me.lbl예고일3)
        Me.GroupBox1.Controls.Add(Me.txt예고일2)
        Me.GroupBox1.Controls.Add(Me.chk주년표시)
        Me.GroupBox1.Controls.Add(Me.Dtp알람시분초)
        Me.GroupBox1.Controls.Add(Me.btn알람소리)
        Me.GroupBox1.Controls.Add(Me.Txt예고일1)
        Me.GroupBox1.Controls.Add(Me.lbl예고일1)
        Me.GroupBox1.Controls.Add(Me.btn기호)
        Me.GroupBox1.Controls.Add(Me.btn카테고리변경)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cmb카테고리)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt특기사항내용)
        Me.GroupBox1.Controls.Add(Me.chk프로그램실행시알림)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(477, 118)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        '
        'lbl알람예고일
        '
        Me.lbl알람예고일.AutoSize = True
        Me.lbl알람예고일.Enabled = False
        Me.lbl알람예고일.Location = New System.Drawing.Point(243, 92)
        Me.lbl알람예고일.Name = "lbl알람예고일"
        Me.lbl알람예고일.Size = New System.Drawing.Size(53, 12)
        Me.lbl알람예고일.TabIndex = 78
        Me.lbl알람예고일.Text = "일전부터"
        '
        'txt알람예고일
        '
        Me.txt알람예고일.Enabled = False
        Me.txt알람예고일.Location = New System.Drawing.Point(190, 88)
        Me.txt알람예고일.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txt알람예고일.Name = "txt알람예고일"
        Me.txt알람예고일.Size = New System.Drawing.Size(50, 21)
        Me.txt알람예고일.TabIndex = 77
        Me.txt알람예고일.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txt알람예고일, "알림을 며칠전부터 할지 설정. 0은 당일알람. (주월별보기에서는 당일만 적용됨)")
        '
        'Chk글자굵게
        '
        Me.Chk글자굵게.AutoSize = True
        Me.Chk글자굵게.Location = New System.Drawing.Point(310, 67)
        Me.Chk글자굵게.Name = "Chk글자굵게"
        Me.Chk글자굵게.Size = New System.Drawing.Size(72, 16)
        Me.Chk글자굵게.TabIndex = 76
        Me.Chk글자굵게.Text = "글자굵게"
        Me.Chk글자굵게.UseVisualStyleBackColor = True
        '
        'Lbl글자색
        '
        Me.Lbl글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl글자색.Location = New System.Drawing.Point(373, 90)
        Me.Lbl글자색.Name = "Lbl글자색"
        Me.Lbl글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl글자색.TabIndex = 74
        '
        'lbl예고일2
        '
        Me.lbl예고일2.AutoSize = True
        Me.lbl예고일2.Location = New System.Drawing.Point(241, 68)
        Me.lbl예고일2.Name = "lbl예고일2"
        Me.lbl예고일2.Size = New System.Drawing.Size(53, 12)
        Me.lbl예고일2.TabIndex = 61
        Me.lbl예고일2.Text = "일전부터"
        '
        'lbl예고일3
        '
        Me.lbl예고일3.AutoSize = True
        Me.lbl예고일3.Location = New System.Drawing.Point(398, 92)
        Me.lbl예고일3.Name = "lbl예고일3"
        Me.lbl예고일3.Size = New System.Drawing.Size(53, 12)
        Me.lbl예고일3.TabIndex = 71
        Me.lbl예고일3.Text = "이후까지"
        Me.lbl예고일3.Visible = False
        '
        'txt예고일2
        '
        Me.txt예고일2.Location = New System.Drawing.Point(415, 88)
        Me.txt예고일2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.txt예고일2.Name = "txt예고일2"
        Me.txt예고일2.Size = New System.Drawing.Size(50, 21)
        Me.txt예고일2.TabIndex = 70
        Me.txt예고일2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt예고일2.Visible = False
        '
        'chk주년표시
        '
        Me.chk주년표시.AutoSize = True
        Me.chk주년표시.Location = New System.Drawing.Point(33, 66)
        Me.chk주년표시.Name = "chk주년표시"
        Me.chk주년표시.Size = New System.Drawing.Size(76, 16)
        Me.chk주년표시.TabIndex = 1
        Me.chk주년표시.Text = "주년 표시"
        Me.chk주년표시.UseVisualStyleBackColor = True
        '
        'Dtp알람시분초
        '
        Me.Dtp알람시분초.Enabled = False
        Me.Dtp알람시분초.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Dtp알람시분초.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.Dtp알람시분초.Location = New System.Drawing.Point(331, 13)
        Me.Dtp알람시분초.Name = "Dtp알람시분초"
        Me.Dtp알람시분초.ShowUpDown = True
        Me.Dtp알람시분초.Size = New System.Drawing.Size(102, 21)
        Me.Dtp알람시분초.TabIndex = 67
        Me.Dtp알람시분초.Visible = False
        '
        'btn알람소리
        '
        Me.btn알람소리.Enabled = False
        Me.btn알람소리.Image = My.Resources.Resources.al1
        Me.btn알람소리.Location = New System.Drawing.Point(457, 81)
        Me.btn알람소리.Name = "btn알람소리"
        Me.btn알람소리.Size = New System.Drawing.Size(24, 22)
        Me.btn알람소리.TabIndex = 64
        Me.btn알람소리.UseVisualStyleBackColor = True
        Me.btn알람소리.Visible = False
        '
        'Txt예고일1
        '
        Me.Txt예고일1.Location = New System.Drawing.Point(191, 64)
        Me.Txt예고일1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Txt예고일1.Name = "Txt예고일1"
        Me.Txt예고일1.Size = New System.Drawing.Size(50, 21)
        Me.Txt예고일1.TabIndex = 2
        Me.Txt예고일1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt예고일1, "일별보기에서만 적용됨")
        '
        'lbl예고일1
        '
        Me.lbl예고일1.AutoSize = True
        Me.lbl예고일1.Location = New System.Drawing.Point(144, 68)
        Me.lbl예고일1.Name = "lbl예고일1"
        Me.lbl예고일1.Size = New System.Drawing.Size(41, 12)
        Me.lbl예고일1.TabIndex = 60
        Me.lbl예고일1.Text = "예고일"
        Me.lbl예고일1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn기호
        '
        Me.btn기호.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.btn기호.Location = New System.Drawing.Point(439, 12)
        Me.btn기호.Name = "btn기호"
        Me.btn기호.Size = New System.Drawing.Size(26, 22)
        Me.btn기호.TabIndex = 59
        Me.btn기호.Text = "&G"
        Me.btn기호.UseVisualStyleBackColor = True
        '
        'btn카테고리변경
        '
        Me.btn카테고리변경.Location = New System.Drawing.Point(255, 12)
        Me.btn카테고리변경.Name = "btn카테고리변경"
        Me.btn카테고리변경.Size = New System.Drawing.Size(28, 22)
        Me.btn카테고리변경.TabIndex = 57
        Me.btn카테고리변경.Text = "..."
        Me.btn카테고리변경.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.Label18.Location = New System.Drawing.Point(13, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 55
        Me.Label18.Text = "카테고리"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmb카테고리
        '
        Me.cmb카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb카테고리.FormattingEnabled = True
        Me.cmb카테고리.Location = New System.Drawing.Point(75, 13)
        Me.cmb카테고리.Name = "cmb카테고리"
        Me.cmb카테고리.Size = New System.Drawing.Size(176, 20)
        Me.cmb카테고리.TabIndex = 56
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "내 용"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt특기사항내용
        '
        Me.txt특기사항내용.Location = New System.Drawing.Point(75, 38)
        Me.txt특기사항내용.Name = "txt특기사항내용"
        Me.txt특기사항내용.Size = New System.Drawing.Size(389, 21)
        Me.txt특기사항내용.TabIndex = 0
        '
        'chk프로그램실행시알림
        '
        Me.chk프로그램실행시알림.AutoSize = True
        Me.chk프로그램실행시알림.Location = New System.Drawing.Point(33, 91)
        Me.chk프로그램실행시알림.Name = "chk프로그램실행시알림"
        Me.chk프로그램실행시알림.Size = New System.Drawing.Size(144, 16)
        Me.chk프로그램실행시알림.TabIndex = 68
        Me.chk프로그램실행시알림.Text = "프로그램 실행 시 알림"
        Me.ToolTip1.SetToolTip(Me.chk프로그램실행시알림, "프로그램 실행 할때 해당 특기사항을 알림창을 통해 알림(주월별보기에서는 당일만적용)")
        Me.chk프로그램실행시알림.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk매년음력)
        Me.GroupBox2.Controls.Add(Me.dtp고정된날)
        Me.GroupBox2.Controls.Add(Me.chk한해음력)
        Me.GroupBox2.Controls.Add(Me.dtp한해만적용)
        Me.GroupBox2.Controls.Add(Me.Opt한해만적용)
        Me.GroupBox2.Controls.Add(Me.Opt매년반복)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 151)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(477, 92)
        Me.GroupBox2.TabIndex = 59
        Me.GroupBox2.TabStop = False
        '
        'chk매년음력
        '
        Me.chk매년음력.AutoSize = True
        Me.chk매년음력.Location = New System.Drawing.Point(288, 24)
        Me.chk매년음력.Name = "chk매년음력"
        Me.chk매년음력.Size = New System.Drawing.Size(48, 16)
        Me.chk매년음력.TabIndex = 6
        Me.chk매년음력.Text = "음력"
        Me.chk매년음력.UseVisualStyleBackColor = True
        '
        'dtp고정된날
        '
        Me.dtp고정된날.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp고정된날.Location = New System.Drawing.Point(192, 21)
        Me.dtp고정된날.Name = "dtp고정된날"
        Me.dtp고정된날.Size = New System.Drawing.Size(92, 21)
        Me.dtp고정된날.TabIndex = 5
        '
        'chk한해음력
        '
        Me.chk한해음력.AutoSize = True
        Me.chk한해음력.Location = New System.Drawing.Point(288, 56)
        Me.chk한해음력.Name = "chk한해음력"
        Me.chk한해음력.Size = New System.Drawing.Size(48, 16)
        Me.chk한해음력.TabIndex = 13
        Me.chk한해음력.Text = "음력"
        Me.chk한해음력.UseVisualStyleBackColor = True
        '
        'dtp한해만적용
        '
        Me.dtp한해만적용.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp한해만적용.Location = New System.Drawing.Point(192, 53)
        Me.dtp한해만적용.Name = "dtp한해만적용"
        Me.dtp한해만적용.Size = New System.Drawing.Size(92, 21)
        Me.dtp한해만적용.TabIndex = 12
        '
        'Opt한해만적용
        '
        Me.Opt한해만적용.AutoSize = True
        Me.Opt한해만적용.Location = New System.Drawing.Point(104, 56)
        Me.Opt한해만적용.Name = "Opt한해만적용"
        Me.Opt한해만적용.Size = New System.Drawing.Size(87, 16)
        Me.Opt한해만적용.TabIndex = 11
        Me.Opt한해만적용.TabStop = True
        Me.Opt한해만적용.Text = "한해만 적용"
        Me.Opt한해만적용.UseVisualStyleBackColor = True
        '
        'Opt매년반복
        '
        Me.Opt매년반복.AutoSize = True
        Me.Opt매년반복.Location = New System.Drawing.Point(104, 24)
        Me.Opt매년반복.Name = "Opt매년반복"
        Me.Opt매년반복.Size = New System.Drawing.Size(75, 16)
        Me.Opt매년반복.TabIndex = 3
        Me.Opt매년반복.TabStop = True
        Me.Opt매년반복.Text = "매년 반복"
        Me.Opt매년반복.UseVisualStyleBackColor = True
        '
        'Chk글자색
        '
        Me.Chk글자색.AutoSize = True
        Me.Chk글자색.Location = New System.Drawing.Point(310, 92)
        Me.Chk글자색.Name = "Chk글자색"
        Me.Chk글자색.Size = New System.Drawing.Size(60, 16)
        Me.Chk글자색.TabIndex = 166
        Me.Chk글자색.Text = "글자색"
        Me.Chk글자색.UseVisualStyleBackColor = True
        '
        'frmHolidayadd
        '
        Me.AcceptButton = Me.btn저장
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(528, 305)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn저장)
        Me.Controls.Add(Me.btn닫기)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHolidayadd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "특기사항 추가 및 수정"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txt알람예고일, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt예고일2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt예고일1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn저장 As System.Windows.Forms.Button
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn기호 As System.Windows.Forms.Button
    Friend WithEvents btn카테고리변경 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmb카테고리 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt특기사항내용 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chk매년음력 As System.Windows.Forms.CheckBox
    Friend WithEvents dtp고정된날 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk한해음력 As System.Windows.Forms.CheckBox
    Friend WithEvents dtp한해만적용 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Opt한해만적용 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt매년반복 As System.Windows.Forms.RadioButton
    Friend WithEvents chk주년표시 As System.Windows.Forms.CheckBox
    Friend WithEvents chk프로그램실행시알림 As System.Windows.Forms.CheckBox
    Friend WithEvents btn알람소리 As System.Windows.Forms.Button
    Friend WithEvents Txt예고일1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl예고일2 As System.Windows.Forms.Label
    Friend WithEvents lbl예고일1 As System.Windows.Forms.Label
    Friend WithEvents Lbl글자색 As System.Windows.Forms.Label
    Friend WithEvents colordialog As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Chk글자굵게 As System.Windows.Forms.CheckBox
    Friend WithEvents Dtp알람시분초 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl예고일3 As System.Windows.Forms.Label
    Friend WithEvents txt예고일2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl알람예고일 As System.Windows.Forms.Label
    Friend WithEvents txt알람예고일 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Chk글자색 As System.Windows.Forms.CheckBox
End Class
