Partial Class frmOption
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Lbl추진글자색 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.txt완료일 = New System.Windows.Forms.TextBox
        Me.rbtn숨기지않음 = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.rbtn숨김 = New System.Windows.Forms.RadioButton
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.rbtn추진정렬예정일시 = New System.Windows.Forms.RadioButton
        Me.rbtn추진정렬입력일시 = New System.Windows.Forms.RadioButton
        Me.rbtn추진정렬시작일시 = New System.Windows.Forms.RadioButton
        Me.rbtn추진정렬우선순위 = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.rbtn일정정렬우선순위 = New System.Windows.Forms.RadioButton
        Me.rbtn일정정렬시간 = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chk일정추가커서위치내용 = New System.Windows.Forms.CheckBox
        Me.chk일정초표시 = New System.Windows.Forms.CheckBox
        Me.cmb카테고리 = New System.Windows.Forms.ComboBox
        Me.Lbl글자색 = New System.Windows.Forms.Label
        Me.lbl알람분 = New System.Windows.Forms.Label
        Me.txt알람분 = New System.Windows.Forms.TextBox
        Me.lbl알람시 = New System.Windows.Forms.Label
        Me.txt알람시 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmb알람 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Txt예고일2 = New System.Windows.Forms.NumericUpDown
        Me.Txt예고일1 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chk글자굵게 = New System.Windows.Forms.CheckBox
        Me.chk하루종일 = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Chk추진내용한줄 = New System.Windows.Forms.CheckBox
        Me.Chk일정내용한줄 = New System.Windows.Forms.CheckBox
        Me.chk일간주번호 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.chk월간일정한줄 = New System.Windows.Forms.CheckBox
        Me.chk월간시간표시 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chk주간일정한줄 = New System.Windows.Forms.CheckBox
        Me.chk주간주번호 = New System.Windows.Forms.CheckBox
        Me.chk주간시간표시 = New System.Windows.Forms.CheckBox
        Me.rbtn주간월일 = New System.Windows.Forms.RadioButton
        Me.rbtn주간일토 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Lbl완료색 = New System.Windows.Forms.Label
        Me.Rbtn완료색 = New System.Windows.Forms.RadioButton
        Me.Rbtn완료줄 = New System.Windows.Forms.RadioButton
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lbl특기글자색 = New System.Windows.Forms.Label
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.TPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.txt일메모 = New System.Windows.Forms.TextBox
        Me.txt월메모 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.chk글자에맞춤 = New System.Windows.Forms.CheckBox
        Me.cmb경구변경주기 = New System.Windows.Forms.ComboBox
        Me.chk경구배경색바뀜 = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Lbl경구글자색3 = New System.Windows.Forms.Label
        Me.Lbl경구배경색3 = New System.Windows.Forms.Label
        Me.Lbl경구글자색2 = New System.Windows.Forms.Label
        Me.Lbl경구배경색2 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txt경구높이 = New System.Windows.Forms.NumericUpDown
        Me.Lbl경구글자색 = New System.Windows.Forms.Label
        Me.Lbl경구배경색 = New System.Windows.Forms.Label
        Me.Chk화면상단경구 = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Chk경구글자굵게 = New System.Windows.Forms.CheckBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.cmb웹실행 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.rbtn프로그램실행안함 = New System.Windows.Forms.RadioButton
        Me.rbtn프로그램실행 = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Chk메모비번 = New System.Windows.Forms.CheckBox
        Me.Chk주소록비번 = New System.Windows.Forms.CheckBox
        Me.chk트레이비번 = New System.Windows.Forms.CheckBox
        Me.chk트레이종료 = New System.Windows.Forms.CheckBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.lblPgmName = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPgmName = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rbtn월별시작 = New System.Windows.Forms.RadioButton
        Me.rbtn주별시작 = New System.Windows.Forms.RadioButton
        Me.rbtn일별시작 = New System.Windows.Forms.RadioButton
        Me.TPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.cmb자료갱신주기 = New System.Windows.Forms.ComboBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.lbl백업폴더 = New System.Windows.Forms.Label
        Me.txt자동백업폴더 = New System.Windows.Forms.TextBox
        Me.cmd찾기 = New System.Windows.Forms.Button
        Me.chkFtp종료시자동전송 = New System.Windows.Forms.CheckBox
        Me.chkFtp화면띄움 = New System.Windows.Forms.CheckBox
        Me.TPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Lbl특기기본파일 = New System.Windows.Forms.Label
        Me.rbtn특기사용자파일 = New System.Windows.Forms.RadioButton
        Me.rbtn특기기본파일 = New System.Windows.Forms.RadioButton
        Me.btn특기Bell = New System.Windows.Forms.Button
        Me.txt특기알람 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Lbl기본파일 = New System.Windows.Forms.Label
        Me.rbtn사용자파일 = New System.Windows.Forms.RadioButton
        Me.rbtn기본파일 = New System.Windows.Forms.RadioButton
        Me.btnBell = New System.Windows.Forms.Button
        Me.txtAlarm = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtnAlarm9 = New System.Windows.Forms.RadioButton
        Me.rbtnAlarm1 = New System.Windows.Forms.RadioButton
        Me.TPage2 = New System.Windows.Forms.TabPage
        Me.lbl배경색다른달날짜 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.chk배경색홀수줄 = New System.Windows.Forms.CheckBox
        Me.lbl배경색홀수줄 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.cmb월별fontsize = New System.Windows.Forms.ComboBox
        Me.cmb주별fontsize = New System.Windows.Forms.ComboBox
        Me.cmb일별fontsize = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.btn배경색초기화 = New System.Windows.Forms.Button
        Me.lbl배경색주월오늘 = New System.Windows.Forms.Label
        Me.lbl배경색마지막일정 = New System.Windows.Forms.Label
        Me.lbl배경색일월메모 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.lbl배경색일일메모 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbl배경색일추진 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lbl배경색일일정 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbl배경색일특기 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbl배경색주월평일 = New System.Windows.Forms.Label
        Me.lbl배경색주월휴일 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TPage4 = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.btnPass = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtpass3 = New System.Windows.Forms.TextBox
        Me.txtpass2 = New System.Windows.Forms.TextBox
        Me.txtpass1 = New System.Windows.Forms.TextBox
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnOk = New System.Windows.Forms.Button
        Me.colordialog = New System.Windows.Forms.ColorDialog
        Me.OFDial = New System.Windows.Forms.OpenFileDialog
        Me.btn적용 = New System.Windows.Forms.Button
        Me.FBDial = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmbTooltipPopDelay = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TPage1.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.Txt예고일2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txt예고일1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.TPage5.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.txt경구높이, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TPage6.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TPage3.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TPage2.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.TPage4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TPage1)
        Me.TabControl1.Controls.Add(Me.TPage5)
        Me.TabControl1.Controls.Add(Me.TPage6)
        Me.TabControl1.Controls.Add(Me.TPage3)
        Me.TabControl1.Controls.Add(Me.TPage2)
        Me.TabControl1.Controls.Add(Me.TPage4)
        Me.TabControl1.Location = New System.Drawing.Point(16, 20)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(648, 372)
        Me.TabControl1.TabIndex = 0
        '
        'TPage1
        '
        Me.TPage1.Controls.Add(Me.GroupBox18)
        Me.TPage1.Controls.Add(Me.GroupBox16)
        Me.TPage1.Controls.Add(Me.GroupBox10)
        Me.TPage1.Controls.Add(Me.GroupBox9)
        Me.TPage1.Controls.Add(Me.GroupBox8)
        Me.TPage1.Controls.Add(Me.GroupBox5)
        Me.TPage1.Controls.Add(Me.GroupBox4)
        Me.TPage1.Controls.Add(Me.GroupBox3)
        Me.TPage1.Controls.Add(Me.GroupBox1)
        Me.TPage1.Controls.Add(Me.GroupBox17)
        Me.TPage1.Controls.Add(Me.GroupBox25)
        Me.TPage1.Location = New System.Drawing.Point(4, 22)
        Me.TPage1.Name = "TPage1"
        Me.TPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TPage1.Size = New System.Drawing.Size(640, 346)
        Me.TPage1.TabIndex = 1
        Me.TPage1.Text = "화면설정"
        Me.TPage1.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Lbl추진글자색)
        Me.GroupBox18.Controls.Add(Me.Label15)
        Me.GroupBox18.Location = New System.Drawing.Point(161, 334)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(132, 64)
        Me.GroupBox18.TabIndex = 14
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "추진사항 추가화면     기본 글자색"
        Me.GroupBox18.Visible = False
        '
        'Lbl추진글자색
        '
        Me.Lbl추진글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl추진글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl추진글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl추진글자색.Location = New System.Drawing.Point(64, 33)
        Me.Lbl추진글자색.Name = "Lbl추진글자색"
        Me.Lbl추진글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl추진글자색.TabIndex = 148
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 149
        Me.Label15.Text = "글자색"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.txt완료일)
        Me.GroupBox16.Controls.Add(Me.rbtn숨기지않음)
        Me.GroupBox16.Controls.Add(Me.Label11)
        Me.GroupBox16.Controls.Add(Me.rbtn숨김)
        Me.GroupBox16.Location = New System.Drawing.Point(405, 116)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(211, 68)
        Me.GroupBox16.TabIndex = 11
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "추진사항 완료시 숨김여부"
        '
        'txt완료일
        '
        Me.txt완료일.Location = New System.Drawing.Point(103, 17)
        Me.txt완료일.Name = "txt완료일"
        Me.txt완료일.Size = New System.Drawing.Size(24, 21)
        Me.txt완료일.TabIndex = 149
        Me.txt완료일.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbtn숨기지않음
        '
        Me.rbtn숨기지않음.AutoSize = True
        Me.rbtn숨기지않음.Location = New System.Drawing.Point(12, 43)
        Me.rbtn숨기지않음.Name = "rbtn숨기지않음"
        Me.rbtn숨기지않음.Size = New System.Drawing.Size(87, 16)
        Me.rbtn숨기지않음.TabIndex = 2
        Me.rbtn숨기지않음.TabStop = True
        Me.rbtn숨기지않음.Text = "숨기지 않음"
        Me.rbtn숨기지않음.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(129, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 12)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "일 후부터)"
        '
        'rbtn숨김
        '
        Me.rbtn숨김.AutoSize = True
        Me.rbtn숨김.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn숨김.Location = New System.Drawing.Point(12, 20)
        Me.rbtn숨김.Name = "rbtn숨김"
        Me.rbtn숨김.Size = New System.Drawing.Size(80, 16)
        Me.rbtn숨김.TabIndex = 1
        Me.rbtn숨김.TabStop = True
        Me.rbtn숨김.Text = "숨김 (완료"
        Me.rbtn숨김.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬예정일시)
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬입력일시)
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬시작일시)
        Me.GroupBox10.Controls.Add(Me.rbtn추진정렬우선순위)
        Me.GroupBox10.Location = New System.Drawing.Point(184, 20)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(203, 56)
        Me.GroupBox10.TabIndex = 10
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "추진사항란 정렬"
        '
        'rbtn추진정렬예정일시
        '
        Me.rbtn추진정렬예정일시.AutoSize = True
        Me.rbtn추진정렬예정일시.Location = New System.Drawing.Point(105, 36)
        Me.rbtn추진정렬예정일시.Name = "rbtn추진정렬예정일시"
        Me.rbtn추진정렬예정일시.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬예정일시.TabIndex = 4
        Me.rbtn추진정렬예정일시.TabStop = True
        Me.rbtn추진정렬예정일시.Text = "예정일시"
        Me.rbtn추진정렬예정일시.UseVisualStyleBackColor = True
        '
        'rbtn추진정렬입력일시
        '
        Me.rbtn추진정렬입력일시.AutoSize = True
        Me.rbtn추진정렬입력일시.Location = New System.Drawing.Point(105, 17)
        Me.rbtn추진정렬입력일시.Name = "rbtn추진정렬입력일시"
        Me.rbtn추진정렬입력일시.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬입력일시.TabIndex = 3
        Me.rbtn추진정렬입력일시.TabStop = True
        Me.rbtn추진정렬입력일시.Text = "입력일시"
        Me.rbtn추진정렬입력일시.UseVisualStyleBackColor = True
        '
        'rbtn추진정렬시작일시
        '
        Me.rbtn추진정렬시작일시.AutoSize = True
        Me.rbtn추진정렬시작일시.Location = New System.Drawing.Point(12, 36)
        Me.rbtn추진정렬시작일시.Name = "rbtn추진정렬시작일시"
        Me.rbtn추진정렬시작일시.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬시작일시.TabIndex = 2
        Me.rbtn추진정렬시작일시.TabStop = True
        Me.rbtn추진정렬시작일시.Text = "시작일시"
        Me.rbtn추진정렬시작일시.UseVisualStyleBackColor = True
        '
        'rbtn추진정렬우선순위
        '
        Me.rbtn추진정렬우선순위.AutoSize = True
        Me.rbtn추진정렬우선순위.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn추진정렬우선순위.Location = New System.Drawing.Point(12, 17)
        Me.rbtn추진정렬우선순위.Name = "rbtn추진정렬우선순위"
        Me.rbtn추진정렬우선순위.Size = New System.Drawing.Size(71, 16)
        Me.rbtn추진정렬우선순위.TabIndex = 1
        Me.rbtn추진정렬우선순위.TabStop = True
        Me.rbtn추진정렬우선순위.Text = "우선순위"
        Me.rbtn추진정렬우선순위.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.rbtn일정정렬우선순위)
        Me.GroupBox9.Controls.Add(Me.rbtn일정정렬시간)
        Me.GroupBox9.Location = New System.Drawing.Point(405, 20)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(211, 56)
        Me.GroupBox9.TabIndex = 9
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "일정란 정렬"
        '
        'rbtn일정정렬우선순위
        '
        Me.rbtn일정정렬우선순위.AutoSize = True
        Me.rbtn일정정렬우선순위.Location = New System.Drawing.Point(12, 34)
        Me.rbtn일정정렬우선순위.Name = "rbtn일정정렬우선순위"
        Me.rbtn일정정렬우선순위.Size = New System.Drawing.Size(109, 16)
        Me.rbtn일정정렬우선순위.TabIndex = 2
        Me.rbtn일정정렬우선순위.TabStop = True
        Me.rbtn일정정렬우선순위.Text = "우선순위 - 시간"
        Me.rbtn일정정렬우선순위.UseVisualStyleBackColor = True
        '
        'rbtn일정정렬시간
        '
        Me.rbtn일정정렬시간.AutoSize = True
        Me.rbtn일정정렬시간.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn일정정렬시간.Location = New System.Drawing.Point(12, 15)
        Me.rbtn일정정렬시간.Name = "rbtn일정정렬시간"
        Me.rbtn일정정렬시간.Size = New System.Drawing.Size(109, 16)
        Me.rbtn일정정렬시간.TabIndex = 1
        Me.rbtn일정정렬시간.TabStop = True
        Me.rbtn일정정렬시간.Text = "시간 - 우선순위"
        Me.rbtn일정정렬시간.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chk일정추가커서위치내용)
        Me.GroupBox8.Controls.Add(Me.chk일정초표시)
        Me.GroupBox8.Controls.Add(Me.cmb카테고리)
        Me.GroupBox8.Controls.Add(Me.Lbl글자색)
        Me.GroupBox8.Controls.Add(Me.lbl알람분)
        Me.GroupBox8.Controls.Add(Me.txt알람분)
        Me.GroupBox8.Controls.Add(Me.lbl알람시)
        Me.GroupBox8.Controls.Add(Me.txt알람시)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.cmb알람)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.Txt예고일2)
        Me.GroupBox8.Controls.Add(Me.Txt예고일1)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.chk글자굵게)
        Me.GroupBox8.Controls.Add(Me.chk하루종일)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Location = New System.Drawing.Point(184, 196)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(432, 132)
        Me.GroupBox8.TabIndex = 8
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "일정추가화면 기본설정"
        '
        'chk일정추가커서위치내용
        '
        Me.chk일정추가커서위치내용.AutoSize = True
        Me.chk일정추가커서위치내용.Location = New System.Drawing.Point(166, 20)
        Me.chk일정추가커서위치내용.Name = "chk일정추가커서위치내용"
        Me.chk일정추가커서위치내용.Size = New System.Drawing.Size(100, 16)
        Me.chk일정추가커서위치내용.TabIndex = 153
        Me.chk일정추가커서위치내용.Text = "커서위치 내용"
        Me.ToolTip1.SetToolTip(Me.chk일정추가커서위치내용, "일정추가화면이 열릴때 커스위치가 내용에 위치함. 아니면 시작시간에 위치함.")
        Me.chk일정추가커서위치내용.UseVisualStyleBackColor = True
        '
        'chk일정초표시
        '
        Me.chk일정초표시.AutoSize = True
        Me.chk일정초표시.Location = New System.Drawing.Point(278, 20)
        Me.chk일정초표시.Name = "chk일정초표시"
        Me.chk일정초표시.Size = New System.Drawing.Size(148, 16)
        Me.chk일정초표시.TabIndex = 152
        Me.chk일정초표시.Text = "시작시간의 초단위표시"
        Me.chk일정초표시.UseVisualStyleBackColor = True
        '
        'cmb카테고리
        '
        Me.cmb카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb카테고리.FormattingEnabled = True
        Me.cmb카테고리.Location = New System.Drawing.Point(72, 72)
        Me.cmb카테고리.Name = "cmb카테고리"
        Me.cmb카테고리.Size = New System.Drawing.Size(115, 20)
        Me.cmb카테고리.TabIndex = 143
        '
        'Lbl글자색
        '
        Me.Lbl글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl글자색.Location = New System.Drawing.Point(397, 44)
        Me.Lbl글자색.Name = "Lbl글자색"
        Me.Lbl글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl글자색.TabIndex = 146
        Me.Lbl글자색.Visible = False
        '
        'lbl알람분
        '
        Me.lbl알람분.AutoSize = True
        Me.lbl알람분.Location = New System.Drawing.Point(372, 100)
        Me.lbl알람분.Name = "lbl알람분"
        Me.lbl알람분.Size = New System.Drawing.Size(53, 12)
        Me.lbl알람분.TabIndex = 151
        Me.lbl알람분.Text = "분전알람"
        Me.lbl알람분.Visible = False
        '
        'txt알람분
        '
        Me.txt알람분.Location = New System.Drawing.Point(341, 96)
        Me.txt알람분.Name = "txt알람분"
        Me.txt알람분.Size = New System.Drawing.Size(28, 21)
        Me.txt알람분.TabIndex = 150
        Me.txt알람분.Visible = False
        '
        'lbl알람시
        '
        Me.lbl알람시.AutoSize = True
        Me.lbl알람시.Location = New System.Drawing.Point(306, 100)
        Me.lbl알람시.Name = "lbl알람시"
        Me.lbl알람시.Size = New System.Drawing.Size(29, 12)
        Me.lbl알람시.TabIndex = 149
        Me.lbl알람시.Text = "시간"
        Me.lbl알람시.Visible = False
        '
        'txt알람시
        '
        Me.txt알람시.Location = New System.Drawing.Point(276, 96)
        Me.txt알람시.Name = "txt알람시"
        Me.txt알람시.Size = New System.Drawing.Size(28, 21)
        Me.txt알람시.TabIndex = 148
        Me.txt알람시.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.Label18.Location = New System.Drawing.Point(9, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 144
        Me.Label18.Text = "카테고리"
        '
        'cmb알람
        '
        Me.cmb알람.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb알람.FormattingEnabled = True
        Me.cmb알람.Location = New System.Drawing.Point(283, 73)
        Me.cmb알람.Name = "cmb알람"
        Me.cmb알람.Size = New System.Drawing.Size(115, 20)
        Me.cmb알람.TabIndex = 142
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(233, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 12)
        Me.Label20.TabIndex = 141
        Me.Label20.Text = "알  람"
        '
        'Txt예고일2
        '
        Me.Txt예고일2.Location = New System.Drawing.Point(186, 43)
        Me.Txt예고일2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Txt예고일2.Name = "Txt예고일2"
        Me.Txt예고일2.Size = New System.Drawing.Size(45, 21)
        Me.Txt예고일2.TabIndex = 138
        Me.Txt예고일2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt예고일1
        '
        Me.Txt예고일1.Location = New System.Drawing.Point(73, 43)
        Me.Txt예고일1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Txt예고일1.Name = "Txt예고일1"
        Me.Txt예고일1.Size = New System.Drawing.Size(45, 21)
        Me.Txt예고일1.TabIndex = 137
        Me.Txt예고일1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(230, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 140
        Me.Label3.Text = "일후까지"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(117, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "일전부터"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 12)
        Me.Label1.TabIndex = 136
        Me.Label1.Text = "예 고 일"
        '
        'chk글자굵게
        '
        Me.chk글자굵게.AutoSize = True
        Me.chk글자굵게.Location = New System.Drawing.Point(88, 20)
        Me.chk글자굵게.Name = "chk글자굵게"
        Me.chk글자굵게.Size = New System.Drawing.Size(72, 16)
        Me.chk글자굵게.TabIndex = 4
        Me.chk글자굵게.Text = "글자굵게"
        Me.chk글자굵게.UseVisualStyleBackColor = True
        '
        'chk하루종일
        '
        Me.chk하루종일.AutoSize = True
        Me.chk하루종일.Location = New System.Drawing.Point(12, 20)
        Me.chk하루종일.Name = "chk하루종일"
        Me.chk하루종일.Size = New System.Drawing.Size(72, 16)
        Me.chk하루종일.TabIndex = 3
        Me.chk하루종일.Text = "하루종일"
        Me.chk하루종일.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(371, 44)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 12)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "글자색"
        Me.Label26.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Chk추진내용한줄)
        Me.GroupBox5.Controls.Add(Me.Chk일정내용한줄)
        Me.GroupBox5.Controls.Add(Me.chk일간주번호)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 20)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(160, 85)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "일간보기"
        '
        'Chk추진내용한줄
        '
        Me.Chk추진내용한줄.AutoSize = True
        Me.Chk추진내용한줄.Location = New System.Drawing.Point(8, 40)
        Me.Chk추진내용한줄.Name = "Chk추진내용한줄"
        Me.Chk추진내용한줄.Size = New System.Drawing.Size(140, 16)
        Me.Chk추진내용한줄.TabIndex = 4
        Me.Chk추진내용한줄.Text = "추진사항 내용 한줄로"
        Me.Chk추진내용한줄.UseVisualStyleBackColor = True
        '
        'Chk일정내용한줄
        '
        Me.Chk일정내용한줄.AutoSize = True
        Me.Chk일정내용한줄.Location = New System.Drawing.Point(8, 20)
        Me.Chk일정내용한줄.Name = "Chk일정내용한줄"
        Me.Chk일정내용한줄.Size = New System.Drawing.Size(116, 16)
        Me.Chk일정내용한줄.TabIndex = 3
        Me.Chk일정내용한줄.Text = "일정 내용 한줄로"
        Me.Chk일정내용한줄.UseVisualStyleBackColor = True
        '
        'chk일간주번호
        '
        Me.chk일간주번호.AutoSize = True
        Me.chk일간주번호.Location = New System.Drawing.Point(8, 60)
        Me.chk일간주번호.Name = "chk일간주번호"
        Me.chk일간주번호.Size = New System.Drawing.Size(92, 16)
        Me.chk일간주번호.TabIndex = 5
        Me.chk일간주번호.Text = "주 번호 표시"
        Me.chk일간주번호.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chk월간일정한줄)
        Me.GroupBox4.Controls.Add(Me.chk월간시간표시)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 68)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "월간보기"
        '
        'chk월간일정한줄
        '
        Me.chk월간일정한줄.AutoSize = True
        Me.chk월간일정한줄.Location = New System.Drawing.Point(8, 21)
        Me.chk월간일정한줄.Name = "chk월간일정한줄"
        Me.chk월간일정한줄.Size = New System.Drawing.Size(112, 16)
        Me.chk월간일정한줄.TabIndex = 5
        Me.chk월간일정한줄.Text = "일정내용 한줄로"
        Me.chk월간일정한줄.UseVisualStyleBackColor = True
        '
        'chk월간시간표시
        '
        Me.chk월간시간표시.AutoSize = True
        Me.chk월간시간표시.Location = New System.Drawing.Point(8, 44)
        Me.chk월간시간표시.Name = "chk월간시간표시"
        Me.chk월간시간표시.Size = New System.Drawing.Size(76, 16)
        Me.chk월간시간표시.TabIndex = 4
        Me.chk월간시간표시.Text = "시간 표시"
        Me.chk월간시간표시.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chk주간일정한줄)
        Me.GroupBox3.Controls.Add(Me.chk주간주번호)
        Me.GroupBox3.Controls.Add(Me.chk주간시간표시)
        Me.GroupBox3.Controls.Add(Me.rbtn주간월일)
        Me.GroupBox3.Controls.Add(Me.rbtn주간일토)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 196)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(160, 132)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "주간보기"
        '
        'chk주간일정한줄
        '
        Me.chk주간일정한줄.AutoSize = True
        Me.chk주간일정한줄.Location = New System.Drawing.Point(8, 64)
        Me.chk주간일정한줄.Name = "chk주간일정한줄"
        Me.chk주간일정한줄.Size = New System.Drawing.Size(112, 16)
        Me.chk주간일정한줄.TabIndex = 6
        Me.chk주간일정한줄.Text = "일정내용 한줄로"
        Me.chk주간일정한줄.UseVisualStyleBackColor = True
        '
        'chk주간주번호
        '
        Me.chk주간주번호.AutoSize = True
        Me.chk주간주번호.Location = New System.Drawing.Point(8, 108)
        Me.chk주간주번호.Name = "chk주간주번호"
        Me.chk주간주번호.Size = New System.Drawing.Size(92, 16)
        Me.chk주간주번호.TabIndex = 5
        Me.chk주간주번호.Text = "주 번호 표시"
        Me.chk주간주번호.UseVisualStyleBackColor = True
        '
        'chk주간시간표시
        '
        Me.chk주간시간표시.AutoSize = True
        Me.chk주간시간표시.Location = New System.Drawing.Point(8, 86)
        Me.chk주간시간표시.Name = "chk주간시간표시"
        Me.chk주간시간표시.Size = New System.Drawing.Size(76, 16)
        Me.chk주간시간표시.TabIndex = 4
        Me.chk주간시간표시.Text = "시간 표시"
        Me.chk주간시간표시.UseVisualStyleBackColor = True
        '
        'rbtn주간월일
        '
        Me.rbtn주간월일.AutoSize = True
        Me.rbtn주간월일.Location = New System.Drawing.Point(7, 20)
        Me.rbtn주간월일.Name = "rbtn주간월일"
        Me.rbtn주간월일.Size = New System.Drawing.Size(97, 16)
        Me.rbtn주간월일.TabIndex = 3
        Me.rbtn주간월일.TabStop = True
        Me.rbtn주간월일.Text = "월 -> 일 순서"
        Me.rbtn주간월일.UseVisualStyleBackColor = True
        '
        'rbtn주간일토
        '
        Me.rbtn주간일토.AutoSize = True
        Me.rbtn주간일토.Location = New System.Drawing.Point(7, 42)
        Me.rbtn주간일토.Name = "rbtn주간일토"
        Me.rbtn주간일토.Size = New System.Drawing.Size(97, 16)
        Me.rbtn주간일토.TabIndex = 2
        Me.rbtn주간일토.TabStop = True
        Me.rbtn주간일토.Text = "일 -> 토 순서"
        Me.rbtn주간일토.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl완료색)
        Me.GroupBox1.Controls.Add(Me.Rbtn완료색)
        Me.GroupBox1.Controls.Add(Me.Rbtn완료줄)
        Me.GroupBox1.Location = New System.Drawing.Point(184, 116)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(203, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "일정(추진) 완료시 처리"
        '
        'Lbl완료색
        '
        Me.Lbl완료색.BackColor = System.Drawing.Color.Black
        Me.Lbl완료색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl완료색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl완료색.Location = New System.Drawing.Point(150, 43)
        Me.Lbl완료색.Name = "Lbl완료색"
        Me.Lbl완료색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl완료색.TabIndex = 63
        '
        'Rbtn완료색
        '
        Me.Rbtn완료색.AutoSize = True
        Me.Rbtn완료색.Location = New System.Drawing.Point(12, 43)
        Me.Rbtn완료색.Name = "Rbtn완료색"
        Me.Rbtn완료색.Size = New System.Drawing.Size(123, 16)
        Me.Rbtn완료색.TabIndex = 2
        Me.Rbtn완료색.TabStop = True
        Me.Rbtn완료색.Text = "완료시 색으로처리"
        Me.Rbtn완료색.UseVisualStyleBackColor = True
        '
        'Rbtn완료줄
        '
        Me.Rbtn완료줄.AutoSize = True
        Me.Rbtn완료줄.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Rbtn완료줄.Location = New System.Drawing.Point(12, 21)
        Me.Rbtn완료줄.Name = "Rbtn완료줄"
        Me.Rbtn완료줄.Size = New System.Drawing.Size(127, 16)
        Me.Rbtn완료줄.TabIndex = 1
        Me.Rbtn완료줄.TabStop = True
        Me.Rbtn완료줄.Text = "완료시 가로줄 긋기"
        Me.Rbtn완료줄.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label12)
        Me.GroupBox17.Controls.Add(Me.Lbl특기글자색)
        Me.GroupBox17.Location = New System.Drawing.Point(19, 330)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(132, 63)
        Me.GroupBox17.TabIndex = 13
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "특기사항 추가화면     기본 글자색"
        Me.GroupBox17.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "글자색"
        '
        'Lbl특기글자색
        '
        Me.Lbl특기글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl특기글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl특기글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl특기글자색.Location = New System.Drawing.Point(64, 36)
        Me.Lbl특기글자색.Name = "Lbl특기글자색"
        Me.Lbl특기글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl특기글자색.TabIndex = 148
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.cmbTooltipPopDelay)
        Me.GroupBox25.Controls.Add(Me.Label30)
        Me.GroupBox25.Controls.Add(Me.Label13)
        Me.GroupBox25.Location = New System.Drawing.Point(184, 73)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(432, 35)
        Me.GroupBox25.TabIndex = 15
        Me.GroupBox25.TabStop = False
        '
        'TPage5
        '
        Me.TPage5.Controls.Add(Me.GroupBox19)
        Me.TPage5.Controls.Add(Me.GroupBox20)
        Me.TPage5.Controls.Add(Me.GroupBox15)
        Me.TPage5.Controls.Add(Me.GroupBox14)
        Me.TPage5.Controls.Add(Me.GroupBox13)
        Me.TPage5.Controls.Add(Me.GroupBox12)
        Me.TPage5.Controls.Add(Me.GroupBox6)
        Me.TPage5.Location = New System.Drawing.Point(4, 22)
        Me.TPage5.Name = "TPage5"
        Me.TPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TPage5.Size = New System.Drawing.Size(640, 346)
        Me.TPage5.TabIndex = 4
        Me.TPage5.Text = "일반"
        Me.TPage5.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.txt일메모)
        Me.GroupBox19.Controls.Add(Me.txt월메모)
        Me.GroupBox19.Controls.Add(Me.Label17)
        Me.GroupBox19.Controls.Add(Me.Label21)
        Me.GroupBox19.Location = New System.Drawing.Point(296, 84)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(300, 80)
        Me.GroupBox19.TabIndex = 16
        Me.GroupBox19.TabStop = False
        '
        'txt일메모
        '
        Me.txt일메모.Location = New System.Drawing.Point(117, 19)
        Me.txt일메모.Name = "txt일메모"
        Me.txt일메모.Size = New System.Drawing.Size(175, 21)
        Me.txt일메모.TabIndex = 3
        '
        'txt월메모
        '
        Me.txt월메모.Location = New System.Drawing.Point(117, 47)
        Me.txt월메모.Name = "txt월메모"
        Me.txt월메모.Size = New System.Drawing.Size(175, 21)
        Me.txt월메모.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 12)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "월메모 이름변경"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(9, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 12)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "일메모 이름변경"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.chk글자에맞춤)
        Me.GroupBox20.Controls.Add(Me.cmb경구변경주기)
        Me.GroupBox20.Controls.Add(Me.chk경구배경색바뀜)
        Me.GroupBox20.Controls.Add(Me.Label41)
        Me.GroupBox20.Controls.Add(Me.Label40)
        Me.GroupBox20.Controls.Add(Me.Label36)
        Me.GroupBox20.Controls.Add(Me.Lbl경구글자색3)
        Me.GroupBox20.Controls.Add(Me.Lbl경구배경색3)
        Me.GroupBox20.Controls.Add(Me.Lbl경구글자색2)
        Me.GroupBox20.Controls.Add(Me.Lbl경구배경색2)
        Me.GroupBox20.Controls.Add(Me.Label33)
        Me.GroupBox20.Controls.Add(Me.txt경구높이)
        Me.GroupBox20.Controls.Add(Me.Lbl경구글자색)
        Me.GroupBox20.Controls.Add(Me.Lbl경구배경색)
        Me.GroupBox20.Controls.Add(Me.Chk화면상단경구)
        Me.GroupBox20.Controls.Add(Me.Label42)
        Me.GroupBox20.Controls.Add(Me.Label28)
        Me.GroupBox20.Controls.Add(Me.Label25)
        Me.GroupBox20.Controls.Add(Me.Label23)
        Me.GroupBox20.Controls.Add(Me.Chk경구글자굵게)
        Me.GroupBox20.Location = New System.Drawing.Point(35, 168)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(253, 164)
        Me.GroupBox20.TabIndex = 15
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "화면 상단 경구"
        '
        'chk글자에맞춤
        '
        Me.chk글자에맞춤.AutoSize = True
        Me.chk글자에맞춤.Location = New System.Drawing.Point(160, 120)
        Me.chk글자에맞춤.Name = "chk글자에맞춤"
        Me.chk글자에맞춤.Size = New System.Drawing.Size(84, 16)
        Me.chk글자에맞춤.TabIndex = 161
        Me.chk글자에맞춤.Text = "내용에맞춤"
        Me.chk글자에맞춤.UseVisualStyleBackColor = True
        '
        'cmb경구변경주기
        '
        Me.cmb경구변경주기.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb경구변경주기.FormattingEnabled = True
        Me.cmb경구변경주기.Location = New System.Drawing.Point(100, 140)
        Me.cmb경구변경주기.Name = "cmb경구변경주기"
        Me.cmb경구변경주기.Size = New System.Drawing.Size(136, 20)
        Me.cmb경구변경주기.TabIndex = 160
        '
        'chk경구배경색바뀜
        '
        Me.chk경구배경색바뀜.AutoSize = True
        Me.chk경구배경색바뀜.Location = New System.Drawing.Point(12, 96)
        Me.chk경구배경색바뀜.Name = "chk경구배경색바뀜"
        Me.chk경구배경색바뀜.Size = New System.Drawing.Size(176, 16)
        Me.chk경구배경색바뀜.TabIndex = 158
        Me.chk경구배경색바뀜.Text = "경구바뀔때 배경색 함께바뀜"
        Me.chk경구배경색바뀜.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(168, 36)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(11, 12)
        Me.Label41.TabIndex = 157
        Me.Label41.Text = "3"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(136, 36)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(11, 12)
        Me.Label40.TabIndex = 156
        Me.Label40.Text = "2"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(108, 36)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(11, 12)
        Me.Label36.TabIndex = 155
        Me.Label36.Text = "1"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl경구글자색3
        '
        Me.Lbl경구글자색3.BackColor = System.Drawing.Color.Black
        Me.Lbl경구글자색3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구글자색3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구글자색3.Location = New System.Drawing.Point(160, 73)
        Me.Lbl경구글자색3.Name = "Lbl경구글자색3"
        Me.Lbl경구글자색3.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구글자색3.TabIndex = 154
        '
        'Lbl경구배경색3
        '
        Me.Lbl경구배경색3.BackColor = System.Drawing.Color.Black
        Me.Lbl경구배경색3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구배경색3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구배경색3.Location = New System.Drawing.Point(160, 49)
        Me.Lbl경구배경색3.Name = "Lbl경구배경색3"
        Me.Lbl경구배경색3.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구배경색3.TabIndex = 153
        '
        'Lbl경구글자색2
        '
        Me.Lbl경구글자색2.BackColor = System.Drawing.Color.Black
        Me.Lbl경구글자색2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구글자색2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구글자색2.Location = New System.Drawing.Point(130, 73)
        Me.Lbl경구글자색2.Name = "Lbl경구글자색2"
        Me.Lbl경구글자색2.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구글자색2.TabIndex = 152
        '
        'Lbl경구배경색2
        '
        Me.Lbl경구배경색2.BackColor = System.Drawing.Color.Black
        Me.Lbl경구배경색2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구배경색2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구배경색2.Location = New System.Drawing.Point(130, 49)
        Me.Lbl경구배경색2.Name = "Lbl경구배경색2"
        Me.Lbl경구배경색2.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구배경색2.TabIndex = 151
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(136, 121)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 150
        Me.Label33.Text = "단"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt경구높이
        '
        Me.txt경구높이.Location = New System.Drawing.Point(100, 117)
        Me.txt경구높이.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.txt경구높이.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt경구높이.Name = "txt경구높이"
        Me.txt경구높이.Size = New System.Drawing.Size(36, 21)
        Me.txt경구높이.TabIndex = 149
        Me.txt경구높이.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt경구높이.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Lbl경구글자색
        '
        Me.Lbl경구글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl경구글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구글자색.Location = New System.Drawing.Point(100, 73)
        Me.Lbl경구글자색.Name = "Lbl경구글자색"
        Me.Lbl경구글자색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구글자색.TabIndex = 148
        '
        'Lbl경구배경색
        '
        Me.Lbl경구배경색.BackColor = System.Drawing.Color.Black
        Me.Lbl경구배경색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl경구배경색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl경구배경색.Location = New System.Drawing.Point(100, 49)
        Me.Lbl경구배경색.Name = "Lbl경구배경색"
        Me.Lbl경구배경색.Size = New System.Drawing.Size(26, 16)
        Me.Lbl경구배경색.TabIndex = 147
        '
        'Chk화면상단경구
        '
        Me.Chk화면상단경구.AutoSize = True
        Me.Chk화면상단경구.Location = New System.Drawing.Point(9, 16)
        Me.Chk화면상단경구.Name = "Chk화면상단경구"
        Me.Chk화면상단경구.Size = New System.Drawing.Size(168, 16)
        Me.Chk화면상단경구.TabIndex = 6
        Me.Chk화면상단경구.Text = "화면 상단 경구내용 보여줌"
        Me.Chk화면상단경구.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 144)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 12)
        Me.Label42.TabIndex = 159
        Me.Label42.Text = "경구변경주기"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 121)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 12)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "경구박스높이"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 74)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 12)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "경구글자색"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 53)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "경구배경색"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Chk경구글자굵게
        '
        Me.Chk경구글자굵게.AutoSize = True
        Me.Chk경구글자굵게.Location = New System.Drawing.Point(9, 32)
        Me.Chk경구글자굵게.Name = "Chk경구글자굵게"
        Me.Chk경구글자굵게.Size = New System.Drawing.Size(72, 16)
        Me.Chk경구글자굵게.TabIndex = 10
        Me.Chk경구글자굵게.Text = "글자굵게"
        Me.Chk경구글자굵게.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.cmb웹실행)
        Me.GroupBox15.Controls.Add(Me.Label10)
        Me.GroupBox15.Location = New System.Drawing.Point(297, 279)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(300, 51)
        Me.GroupBox15.TabIndex = 12
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "업데이트 체크 주기"
        '
        'cmb웹실행
        '
        Me.cmb웹실행.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb웹실행.FormattingEnabled = True
        Me.cmb웹실행.Location = New System.Drawing.Point(36, 21)
        Me.cmb웹실행.Name = "cmb웹실행"
        Me.cmb웹실행.Size = New System.Drawing.Size(189, 20)
        Me.cmb웹실행.TabIndex = 144
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(228, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "일마다"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.rbtn프로그램실행안함)
        Me.GroupBox14.Controls.Add(Me.rbtn프로그램실행)
        Me.GroupBox14.Location = New System.Drawing.Point(35, 12)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(253, 68)
        Me.GroupBox14.TabIndex = 11
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "시스템 시작시"
        '
        'rbtn프로그램실행안함
        '
        Me.rbtn프로그램실행안함.AutoSize = True
        Me.rbtn프로그램실행안함.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn프로그램실행안함.Location = New System.Drawing.Point(12, 41)
        Me.rbtn프로그램실행안함.Name = "rbtn프로그램실행안함"
        Me.rbtn프로그램실행안함.Size = New System.Drawing.Size(151, 16)
        Me.rbtn프로그램실행안함.TabIndex = 3
        Me.rbtn프로그램실행안함.TabStop = True
        Me.rbtn프로그램실행안함.Text = "프로그램 실행하지 않음"
        Me.rbtn프로그램실행안함.UseVisualStyleBackColor = True
        '
        'rbtn프로그램실행
        '
        Me.rbtn프로그램실행.AutoSize = True
        Me.rbtn프로그램실행.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn프로그램실행.Location = New System.Drawing.Point(12, 21)
        Me.rbtn프로그램실행.Name = "rbtn프로그램실행"
        Me.rbtn프로그램실행.Size = New System.Drawing.Size(123, 16)
        Me.rbtn프로그램실행.TabIndex = 1
        Me.rbtn프로그램실행.TabStop = True
        Me.rbtn프로그램실행.Text = "프리스케줄러 실행"
        Me.rbtn프로그램실행.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Chk메모비번)
        Me.GroupBox13.Controls.Add(Me.Chk주소록비번)
        Me.GroupBox13.Controls.Add(Me.chk트레이비번)
        Me.GroupBox13.Controls.Add(Me.chk트레이종료)
        Me.GroupBox13.Location = New System.Drawing.Point(297, 168)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(300, 99)
        Me.GroupBox13.TabIndex = 10
        Me.GroupBox13.TabStop = False
        '
        'Chk메모비번
        '
        Me.Chk메모비번.AutoSize = True
        Me.Chk메모비번.Location = New System.Drawing.Point(9, 75)
        Me.Chk메모비번.Name = "Chk메모비번"
        Me.Chk메모비번.Size = New System.Drawing.Size(262, 16)
        Me.Chk메모비번.TabIndex = 7
        Me.Chk메모비번.Text = "메모관리 실행시 비번확인(비번설정된 경우)"
        Me.Chk메모비번.UseVisualStyleBackColor = True
        '
        'Chk주소록비번
        '
        Me.Chk주소록비번.AutoSize = True
        Me.Chk주소록비번.Location = New System.Drawing.Point(9, 55)
        Me.Chk주소록비번.Name = "Chk주소록비번"
        Me.Chk주소록비번.Size = New System.Drawing.Size(250, 16)
        Me.Chk주소록비번.TabIndex = 6
        Me.Chk주소록비번.Text = "주소록 실행시 비번확인(비번설정된 경우)"
        Me.Chk주소록비번.UseVisualStyleBackColor = True
        '
        'chk트레이비번
        '
        Me.chk트레이비번.AutoSize = True
        Me.chk트레이비번.Location = New System.Drawing.Point(9, 35)
        Me.chk트레이비번.Name = "chk트레이비번"
        Me.chk트레이비번.Size = New System.Drawing.Size(274, 16)
        Me.chk트레이비번.TabIndex = 5
        Me.chk트레이비번.Text = "트레이에서 실행시 비번확인(비번설정된 경우)"
        Me.chk트레이비번.UseVisualStyleBackColor = True
        '
        'chk트레이종료
        '
        Me.chk트레이종료.AutoSize = True
        Me.chk트레이종료.Location = New System.Drawing.Point(9, 15)
        Me.chk트레이종료.Name = "chk트레이종료"
        Me.chk트레이종료.Size = New System.Drawing.Size(176, 16)
        Me.chk트레이종료.TabIndex = 4
        Me.chk트레이종료.Text = "트레이에서만 스케줄러 종료"
        Me.chk트레이종료.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.lblPgmName)
        Me.GroupBox12.Controls.Add(Me.Label8)
        Me.GroupBox12.Controls.Add(Me.txtPgmName)
        Me.GroupBox12.Location = New System.Drawing.Point(297, 12)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(300, 69)
        Me.GroupBox12.TabIndex = 9
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "스케줄러 이름 변경"
        '
        'lblPgmName
        '
        Me.lblPgmName.AutoSize = True
        Me.lblPgmName.Location = New System.Drawing.Point(12, 48)
        Me.lblPgmName.Name = "lblPgmName"
        Me.lblPgmName.Size = New System.Drawing.Size(77, 12)
        Me.lblPgmName.TabIndex = 2
        Me.lblPgmName.Text = "프리스케줄러"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(183, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "프리스케줄러"
        '
        'txtPgmName
        '
        Me.txtPgmName.Location = New System.Drawing.Point(12, 20)
        Me.txtPgmName.Name = "txtPgmName"
        Me.txtPgmName.Size = New System.Drawing.Size(168, 21)
        Me.txtPgmName.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbtn월별시작)
        Me.GroupBox6.Controls.Add(Me.rbtn주별시작)
        Me.GroupBox6.Controls.Add(Me.rbtn일별시작)
        Me.GroupBox6.Location = New System.Drawing.Point(35, 84)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(253, 80)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "프로그램 시작화면"
        '
        'rbtn월별시작
        '
        Me.rbtn월별시작.AutoSize = True
        Me.rbtn월별시작.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn월별시작.Location = New System.Drawing.Point(12, 56)
        Me.rbtn월별시작.Name = "rbtn월별시작"
        Me.rbtn월별시작.Size = New System.Drawing.Size(99, 16)
        Me.rbtn월별시작.TabIndex = 3
        Me.rbtn월별시작.TabStop = True
        Me.rbtn월별시작.Text = "월별보기 화면"
        Me.rbtn월별시작.UseVisualStyleBackColor = True
        '
        'rbtn주별시작
        '
        Me.rbtn주별시작.AutoSize = True
        Me.rbtn주별시작.Location = New System.Drawing.Point(12, 36)
        Me.rbtn주별시작.Name = "rbtn주별시작"
        Me.rbtn주별시작.Size = New System.Drawing.Size(99, 16)
        Me.rbtn주별시작.TabIndex = 2
        Me.rbtn주별시작.TabStop = True
        Me.rbtn주별시작.Text = "주별보기 화면"
        Me.rbtn주별시작.UseVisualStyleBackColor = True
        '
        'rbtn일별시작
        '
        Me.rbtn일별시작.AutoSize = True
        Me.rbtn일별시작.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn일별시작.Location = New System.Drawing.Point(12, 17)
        Me.rbtn일별시작.Name = "rbtn일별시작"
        Me.rbtn일별시작.Size = New System.Drawing.Size(99, 16)
        Me.rbtn일별시작.TabIndex = 1
        Me.rbtn일별시작.TabStop = True
        Me.rbtn일별시작.Text = "일별보기 화면"
        Me.rbtn일별시작.UseVisualStyleBackColor = True
        '
        'TPage6
        '
        Me.TPage6.Controls.Add(Me.GroupBox23)
        Me.TPage6.Controls.Add(Me.GroupBox22)
        Me.TPage6.Controls.Add(Me.chkFtp종료시자동전송)
        Me.TPage6.Controls.Add(Me.chkFtp화면띄움)
        Me.TPage6.Location = New System.Drawing.Point(4, 22)
        Me.TPage6.Name = "TPage6"
        Me.TPage6.Size = New System.Drawing.Size(640, 346)
        Me.TPage6.TabIndex = 5
        Me.TPage6.Text = "백업, FTP, 자동갱신"
        Me.TPage6.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.cmb자료갱신주기)
        Me.GroupBox23.Location = New System.Drawing.Point(40, 136)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(560, 60)
        Me.GroupBox23.TabIndex = 9
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "데이타 자동갱신 주기(네트워크로 연결해 사용할 때만 필요)"
        '
        'cmb자료갱신주기
        '
        Me.cmb자료갱신주기.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb자료갱신주기.FormattingEnabled = True
        Me.cmb자료갱신주기.Location = New System.Drawing.Point(16, 24)
        Me.cmb자료갱신주기.Name = "cmb자료갱신주기"
        Me.cmb자료갱신주기.Size = New System.Drawing.Size(308, 20)
        Me.cmb자료갱신주기.TabIndex = 146
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.lbl백업폴더)
        Me.GroupBox22.Controls.Add(Me.txt자동백업폴더)
        Me.GroupBox22.Controls.Add(Me.cmd찾기)
        Me.GroupBox22.Location = New System.Drawing.Point(40, 16)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(560, 97)
        Me.GroupBox22.TabIndex = 8
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "자동백업 폴더 위치"
        '
        'lbl백업폴더
        '
        Me.lbl백업폴더.AutoSize = True
        Me.lbl백업폴더.BackColor = System.Drawing.Color.Yellow
        Me.lbl백업폴더.Font = New System.Drawing.Font("Gulim", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl백업폴더.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl백업폴더.Location = New System.Drawing.Point(11, 72)
        Me.lbl백업폴더.Name = "lbl백업폴더"
        Me.lbl백업폴더.Size = New System.Drawing.Size(40, 13)
        Me.lbl백업폴더.TabIndex = 2
        Me.lbl백업폴더.Text = "상태:"
        '
        'txt자동백업폴더
        '
        Me.txt자동백업폴더.Location = New System.Drawing.Point(8, 20)
        Me.txt자동백업폴더.Multiline = True
        Me.txt자동백업폴더.Name = "txt자동백업폴더"
        Me.txt자동백업폴더.ReadOnly = True
        Me.txt자동백업폴더.Size = New System.Drawing.Size(500, 44)
        Me.txt자동백업폴더.TabIndex = 1
        '
        'cmd찾기
        '
        Me.cmd찾기.Location = New System.Drawing.Point(512, 20)
        Me.cmd찾기.Name = "cmd찾기"
        Me.cmd찾기.Size = New System.Drawing.Size(40, 44)
        Me.cmd찾기.TabIndex = 0
        Me.cmd찾기.Text = "찾기"
        Me.cmd찾기.UseVisualStyleBackColor = True
        '
        'chkFtp종료시자동전송
        '
        Me.chkFtp종료시자동전송.AutoSize = True
        Me.chkFtp종료시자동전송.Location = New System.Drawing.Point(48, 248)
        Me.chkFtp종료시자동전송.Name = "chkFtp종료시자동전송"
        Me.chkFtp종료시자동전송.Size = New System.Drawing.Size(378, 28)
        Me.chkFtp종료시자동전송.TabIndex = 7
        Me.chkFtp종료시자동전송.Text = "프리스케줄러 종료시 자동으로 FTP계정에 자료파일 전송함" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(이경우도 종료시 Shift 버튼을 누르고" & _
            " 있으면 자동 전송하지 않음)"
        Me.chkFtp종료시자동전송.UseVisualStyleBackColor = True
        '
        'chkFtp화면띄움
        '
        Me.chkFtp화면띄움.AutoSize = True
        Me.chkFtp화면띄움.Location = New System.Drawing.Point(48, 224)
        Me.chkFtp화면띄움.Name = "chkFtp화면띄움"
        Me.chkFtp화면띄움.Size = New System.Drawing.Size(271, 16)
        Me.chkFtp화면띄움.TabIndex = 6
        Me.chkFtp화면띄움.Text = "프리스케줄러 시작시 FTP 다운로드 화면 띄움"
        Me.chkFtp화면띄움.UseVisualStyleBackColor = True
        '
        'TPage3
        '
        Me.TPage3.Controls.Add(Me.GroupBox24)
        Me.TPage3.Controls.Add(Me.GroupBox7)
        Me.TPage3.Controls.Add(Me.GroupBox2)
        Me.TPage3.Location = New System.Drawing.Point(4, 22)
        Me.TPage3.Name = "TPage3"
        Me.TPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TPage3.Size = New System.Drawing.Size(640, 346)
        Me.TPage3.TabIndex = 2
        Me.TPage3.Text = "알람"
        Me.TPage3.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Lbl특기기본파일)
        Me.GroupBox24.Controls.Add(Me.rbtn특기사용자파일)
        Me.GroupBox24.Controls.Add(Me.rbtn특기기본파일)
        Me.GroupBox24.Controls.Add(Me.btn특기Bell)
        Me.GroupBox24.Controls.Add(Me.txt특기알람)
        Me.GroupBox24.Location = New System.Drawing.Point(28, 228)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(594, 91)
        Me.GroupBox24.TabIndex = 6
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "특기사항 알람 기본 소리"
        '
        'Lbl특기기본파일
        '
        Me.Lbl특기기본파일.Location = New System.Drawing.Point(108, 21)
        Me.Lbl특기기본파일.Name = "Lbl특기기본파일"
        Me.Lbl특기기본파일.Size = New System.Drawing.Size(441, 30)
        Me.Lbl특기기본파일.TabIndex = 41
        Me.Lbl특기기본파일.Text = "Label1"
        '
        'rbtn특기사용자파일
        '
        Me.rbtn특기사용자파일.AutoSize = True
        Me.rbtn특기사용자파일.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn특기사용자파일.Location = New System.Drawing.Point(9, 56)
        Me.rbtn특기사용자파일.Name = "rbtn특기사용자파일"
        Me.rbtn특기사용자파일.Size = New System.Drawing.Size(83, 16)
        Me.rbtn특기사용자파일.TabIndex = 40
        Me.rbtn특기사용자파일.TabStop = True
        Me.rbtn특기사용자파일.Text = "사용자지정"
        Me.rbtn특기사용자파일.UseVisualStyleBackColor = True
        '
        'rbtn특기기본파일
        '
        Me.rbtn특기기본파일.AutoSize = True
        Me.rbtn특기기본파일.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn특기기본파일.Location = New System.Drawing.Point(9, 21)
        Me.rbtn특기기본파일.Name = "rbtn특기기본파일"
        Me.rbtn특기기본파일.Size = New System.Drawing.Size(79, 16)
        Me.rbtn특기기본파일.TabIndex = 39
        Me.rbtn특기기본파일.TabStop = True
        Me.rbtn특기기본파일.Text = "기본  파일"
        Me.rbtn특기기본파일.UseVisualStyleBackColor = True
        '
        'btn특기Bell
        '
        Me.btn특기Bell.Location = New System.Drawing.Point(522, 51)
        Me.btn특기Bell.Name = "btn특기Bell"
        Me.btn특기Bell.Size = New System.Drawing.Size(63, 24)
        Me.btn특기Bell.TabIndex = 38
        Me.btn특기Bell.Text = "찾기..."
        Me.btn특기Bell.UseVisualStyleBackColor = True
        '
        'txt특기알람
        '
        Me.txt특기알람.BackColor = System.Drawing.SystemColors.Window
        Me.txt특기알람.Location = New System.Drawing.Point(108, 53)
        Me.txt특기알람.Name = "txt특기알람"
        Me.txt특기알람.ReadOnly = True
        Me.txt특기알람.Size = New System.Drawing.Size(408, 21)
        Me.txt특기알람.TabIndex = 37
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Lbl기본파일)
        Me.GroupBox7.Controls.Add(Me.rbtn사용자파일)
        Me.GroupBox7.Controls.Add(Me.rbtn기본파일)
        Me.GroupBox7.Controls.Add(Me.btnBell)
        Me.GroupBox7.Controls.Add(Me.txtAlarm)
        Me.GroupBox7.Location = New System.Drawing.Point(27, 116)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(594, 91)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "일정 알람 기본 소리"
        '
        'Lbl기본파일
        '
        Me.Lbl기본파일.Location = New System.Drawing.Point(108, 21)
        Me.Lbl기본파일.Name = "Lbl기본파일"
        Me.Lbl기본파일.Size = New System.Drawing.Size(441, 30)
        Me.Lbl기본파일.TabIndex = 41
        Me.Lbl기본파일.Text = "Label1"
        '
        'rbtn사용자파일
        '
        Me.rbtn사용자파일.AutoSize = True
        Me.rbtn사용자파일.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn사용자파일.Location = New System.Drawing.Point(9, 56)
        Me.rbtn사용자파일.Name = "rbtn사용자파일"
        Me.rbtn사용자파일.Size = New System.Drawing.Size(83, 16)
        Me.rbtn사용자파일.TabIndex = 40
        Me.rbtn사용자파일.TabStop = True
        Me.rbtn사용자파일.Text = "사용자지정"
        Me.rbtn사용자파일.UseVisualStyleBackColor = True
        '
        'rbtn기본파일
        '
        Me.rbtn기본파일.AutoSize = True
        Me.rbtn기본파일.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtn기본파일.Location = New System.Drawing.Point(9, 21)
        Me.rbtn기본파일.Name = "rbtn기본파일"
        Me.rbtn기본파일.Size = New System.Drawing.Size(79, 16)
        Me.rbtn기본파일.TabIndex = 39
        Me.rbtn기본파일.TabStop = True
        Me.rbtn기본파일.Text = "기본  파일"
        Me.rbtn기본파일.UseVisualStyleBackColor = True
        '
        'btnBell
        '
        Me.btnBell.Location = New System.Drawing.Point(522, 51)
        Me.btnBell.Name = "btnBell"
        Me.btnBell.Size = New System.Drawing.Size(63, 24)
        Me.btnBell.TabIndex = 38
        Me.btnBell.Text = "찾기..."
        Me.btnBell.UseVisualStyleBackColor = True
        '
        'txtAlarm
        '
        Me.txtAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlarm.Location = New System.Drawing.Point(108, 53)
        Me.txtAlarm.Name = "txtAlarm"
        Me.txtAlarm.ReadOnly = True
        Me.txtAlarm.Size = New System.Drawing.Size(408, 21)
        Me.txtAlarm.TabIndex = 37
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtnAlarm9)
        Me.GroupBox2.Controls.Add(Me.rbtnAlarm1)
        Me.GroupBox2.Location = New System.Drawing.Point(27, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(176, 60)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "알람 울림 모드"
        '
        'rbtnAlarm9
        '
        Me.rbtnAlarm9.AutoSize = True
        Me.rbtnAlarm9.Location = New System.Drawing.Point(12, 36)
        Me.rbtnAlarm9.Name = "rbtnAlarm9"
        Me.rbtnAlarm9.Size = New System.Drawing.Size(79, 16)
        Me.rbtnAlarm9.TabIndex = 2
        Me.rbtnAlarm9.TabStop = True
        Me.rbtnAlarm9.Text = "반복  울림"
        Me.rbtnAlarm9.UseVisualStyleBackColor = True
        '
        'rbtnAlarm1
        '
        Me.rbtnAlarm1.AutoSize = True
        Me.rbtnAlarm1.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtnAlarm1.Location = New System.Drawing.Point(12, 18)
        Me.rbtnAlarm1.Name = "rbtnAlarm1"
        Me.rbtnAlarm1.Size = New System.Drawing.Size(81, 16)
        Me.rbtnAlarm1.TabIndex = 1
        Me.rbtnAlarm1.TabStop = True
        Me.rbtnAlarm1.Text = "1회만 울림"
        Me.rbtnAlarm1.UseVisualStyleBackColor = True
        '
        'TPage2
        '
        Me.TPage2.Controls.Add(Me.lbl배경색다른달날짜)
        Me.TPage2.Controls.Add(Me.Label32)
        Me.TPage2.Controls.Add(Me.chk배경색홀수줄)
        Me.TPage2.Controls.Add(Me.lbl배경색홀수줄)
        Me.TPage2.Controls.Add(Me.GroupBox21)
        Me.TPage2.Controls.Add(Me.btn배경색초기화)
        Me.TPage2.Controls.Add(Me.lbl배경색주월오늘)
        Me.TPage2.Controls.Add(Me.lbl배경색마지막일정)
        Me.TPage2.Controls.Add(Me.lbl배경색일월메모)
        Me.TPage2.Controls.Add(Me.Label27)
        Me.TPage2.Controls.Add(Me.lbl배경색일일메모)
        Me.TPage2.Controls.Add(Me.Label24)
        Me.TPage2.Controls.Add(Me.lbl배경색일추진)
        Me.TPage2.Controls.Add(Me.Label22)
        Me.TPage2.Controls.Add(Me.lbl배경색일일정)
        Me.TPage2.Controls.Add(Me.Label19)
        Me.TPage2.Controls.Add(Me.lbl배경색일특기)
        Me.TPage2.Controls.Add(Me.Label16)
        Me.TPage2.Controls.Add(Me.lbl배경색주월평일)
        Me.TPage2.Controls.Add(Me.lbl배경색주월휴일)
        Me.TPage2.Controls.Add(Me.Label31)
        Me.TPage2.Controls.Add(Me.Label29)
        Me.TPage2.Controls.Add(Me.Label14)
        Me.TPage2.Controls.Add(Me.Label9)
        Me.TPage2.Location = New System.Drawing.Point(4, 22)
        Me.TPage2.Name = "TPage2"
        Me.TPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TPage2.Size = New System.Drawing.Size(640, 346)
        Me.TPage2.TabIndex = 0
        Me.TPage2.Text = "배경색 및 글자크기"
        Me.TPage2.UseVisualStyleBackColor = True
        '
        'lbl배경색다른달날짜
        '
        Me.lbl배경색다른달날짜.BackColor = System.Drawing.Color.Black
        Me.lbl배경색다른달날짜.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색다른달날짜.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색다른달날짜.Location = New System.Drawing.Point(543, 104)
        Me.lbl배경색다른달날짜.Name = "lbl배경색다른달날짜"
        Me.lbl배경색다른달날짜.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색다른달날짜.TabIndex = 173
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(291, 107)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(173, 12)
        Me.Label32.TabIndex = 174
        Me.Label32.Text = "월별보기 다른달 날짜칸 배경색"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chk배경색홀수줄
        '
        Me.chk배경색홀수줄.AutoSize = True
        Me.chk배경색홀수줄.Location = New System.Drawing.Point(278, 196)
        Me.chk배경색홀수줄.Name = "chk배경색홀수줄"
        Me.chk배경색홀수줄.Size = New System.Drawing.Size(188, 16)
        Me.chk배경색홀수줄.TabIndex = 172
        Me.chk배경색홀수줄.Text = "일별, 주별 화면 홀수줄 배경색"
        Me.chk배경색홀수줄.UseVisualStyleBackColor = True
        '
        'lbl배경색홀수줄
        '
        Me.lbl배경색홀수줄.BackColor = System.Drawing.Color.Black
        Me.lbl배경색홀수줄.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색홀수줄.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색홀수줄.Location = New System.Drawing.Point(543, 191)
        Me.lbl배경색홀수줄.Name = "lbl배경색홀수줄"
        Me.lbl배경색홀수줄.Size = New System.Drawing.Size(56, 21)
        Me.lbl배경색홀수줄.TabIndex = 170
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.cmb월별fontsize)
        Me.GroupBox21.Controls.Add(Me.cmb주별fontsize)
        Me.GroupBox21.Controls.Add(Me.cmb일별fontsize)
        Me.GroupBox21.Controls.Add(Me.Label39)
        Me.GroupBox21.Controls.Add(Me.Label38)
        Me.GroupBox21.Controls.Add(Me.Label37)
        Me.GroupBox21.Location = New System.Drawing.Point(16, 244)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(244, 89)
        Me.GroupBox21.TabIndex = 169
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "화면 글자 크기"
        '
        'cmb월별fontsize
        '
        Me.cmb월별fontsize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb월별fontsize.FormattingEnabled = True
        Me.cmb월별fontsize.Location = New System.Drawing.Point(180, 61)
        Me.cmb월별fontsize.Name = "cmb월별fontsize"
        Me.cmb월별fontsize.Size = New System.Drawing.Size(49, 20)
        Me.cmb월별fontsize.TabIndex = 146
        '
        'cmb주별fontsize
        '
        Me.cmb주별fontsize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb주별fontsize.FormattingEnabled = True
        Me.cmb주별fontsize.Location = New System.Drawing.Point(180, 37)
        Me.cmb주별fontsize.Name = "cmb주별fontsize"
        Me.cmb주별fontsize.Size = New System.Drawing.Size(49, 20)
        Me.cmb주별fontsize.TabIndex = 145
        '
        'cmb일별fontsize
        '
        Me.cmb일별fontsize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb일별fontsize.FormattingEnabled = True
        Me.cmb일별fontsize.Location = New System.Drawing.Point(180, 13)
        Me.cmb일별fontsize.Name = "cmb일별fontsize"
        Me.cmb일별fontsize.Size = New System.Drawing.Size(49, 20)
        Me.cmb일별fontsize.TabIndex = 144
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 21)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(109, 12)
        Me.Label39.TabIndex = 136
        Me.Label39.Text = "일별화면 글자 크기"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 45)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(109, 12)
        Me.Label38.TabIndex = 139
        Me.Label38.Text = "주별화면 글자 크기"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(12, 69)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 12)
        Me.Label37.TabIndex = 140
        Me.Label37.Text = "월별화면 글자 크기"
        '
        'btn배경색초기화
        '
        Me.btn배경색초기화.Location = New System.Drawing.Point(426, 224)
        Me.btn배경색초기화.Name = "btn배경색초기화"
        Me.btn배경색초기화.Size = New System.Drawing.Size(177, 23)
        Me.btn배경색초기화.TabIndex = 166
        Me.btn배경색초기화.Text = "모든 배경색 초기화"
        '
        'lbl배경색주월오늘
        '
        Me.lbl배경색주월오늘.BackColor = System.Drawing.Color.Black
        Me.lbl배경색주월오늘.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색주월오늘.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색주월오늘.Location = New System.Drawing.Point(543, 77)
        Me.lbl배경색주월오늘.Name = "lbl배경색주월오늘"
        Me.lbl배경색주월오늘.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색주월오늘.TabIndex = 164
        '
        'lbl배경색마지막일정
        '
        Me.lbl배경색마지막일정.BackColor = System.Drawing.Color.Black
        Me.lbl배경색마지막일정.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색마지막일정.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색마지막일정.Location = New System.Drawing.Point(543, 160)
        Me.lbl배경색마지막일정.Name = "lbl배경색마지막일정"
        Me.lbl배경색마지막일정.Size = New System.Drawing.Size(56, 21)
        Me.lbl배경색마지막일정.TabIndex = 162
        '
        'lbl배경색일월메모
        '
        Me.lbl배경색일월메모.BackColor = System.Drawing.Color.Black
        Me.lbl배경색일월메모.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일월메모.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일월메모.Location = New System.Drawing.Point(204, 143)
        Me.lbl배경색일월메모.Name = "lbl배경색일월메모"
        Me.lbl배경색일월메모.Size = New System.Drawing.Size(56, 20)
        Me.lbl배경색일월메모.TabIndex = 160
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(9, 147)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(145, 12)
        Me.Label27.TabIndex = 161
        Me.Label27.Text = "일별보기 월   메모 배경색"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl배경색일일메모
        '
        Me.lbl배경색일일메모.BackColor = System.Drawing.Color.Black
        Me.lbl배경색일일메모.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일일메모.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일일메모.Location = New System.Drawing.Point(204, 117)
        Me.lbl배경색일일메모.Name = "lbl배경색일일메모"
        Me.lbl배경색일일메모.Size = New System.Drawing.Size(56, 20)
        Me.lbl배경색일일메모.TabIndex = 158
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(9, 121)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 12)
        Me.Label24.TabIndex = 159
        Me.Label24.Text = "일별보기 일   메모 배경색"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl배경색일추진
        '
        Me.lbl배경색일추진.BackColor = System.Drawing.Color.Black
        Me.lbl배경색일추진.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일추진.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일추진.Location = New System.Drawing.Point(204, 77)
        Me.lbl배경색일추진.Name = "lbl배경색일추진"
        Me.lbl배경색일추진.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색일추진.TabIndex = 156
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(9, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(145, 12)
        Me.Label22.TabIndex = 157
        Me.Label22.Text = "일별보기 추진사항 배경색"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl배경색일일정
        '
        Me.lbl배경색일일정.BackColor = System.Drawing.Color.Black
        Me.lbl배경색일일정.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일일정.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일일정.Location = New System.Drawing.Point(204, 51)
        Me.lbl배경색일일정.Name = "lbl배경색일일정"
        Me.lbl배경색일일정.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색일일정.TabIndex = 154
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(145, 12)
        Me.Label19.TabIndex = 155
        Me.Label19.Text = "일별보기 일      정 배경색"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl배경색일특기
        '
        Me.lbl배경색일특기.BackColor = System.Drawing.Color.White
        Me.lbl배경색일특기.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색일특기.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색일특기.Location = New System.Drawing.Point(204, 25)
        Me.lbl배경색일특기.Name = "lbl배경색일특기"
        Me.lbl배경색일특기.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색일특기.TabIndex = 152
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(145, 12)
        Me.Label16.TabIndex = 153
        Me.Label16.Text = "일별보기 특기사항 배경색"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl배경색주월평일
        '
        Me.lbl배경색주월평일.BackColor = System.Drawing.Color.Black
        Me.lbl배경색주월평일.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색주월평일.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색주월평일.Location = New System.Drawing.Point(543, 49)
        Me.lbl배경색주월평일.Name = "lbl배경색주월평일"
        Me.lbl배경색주월평일.Size = New System.Drawing.Size(56, 20)
        Me.lbl배경색주월평일.TabIndex = 150
        '
        'lbl배경색주월휴일
        '
        Me.lbl배경색주월휴일.BackColor = System.Drawing.Color.Black
        Me.lbl배경색주월휴일.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl배경색주월휴일.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl배경색주월휴일.Location = New System.Drawing.Point(543, 24)
        Me.lbl배경색주월휴일.Name = "lbl배경색주월휴일"
        Me.lbl배경색주월휴일.Size = New System.Drawing.Size(56, 18)
        Me.lbl배경색주월휴일.TabIndex = 148
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(291, 80)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(172, 12)
        Me.Label31.TabIndex = 165
        Me.Label31.Text = "주별보기·월별보기 오늘 배경색"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(294, 165)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(177, 12)
        Me.Label29.TabIndex = 163
        Me.Label29.Text = "반복일정 중 마지막 일정 배경색"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(291, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(172, 12)
        Me.Label14.TabIndex = 151
        Me.Label14.Text = "주별보기·월별보기 평일 배경색"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(291, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(172, 12)
        Me.Label9.TabIndex = 149
        Me.Label9.Text = "주별보기·월별보기 휴일 배경색"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TPage4
        '
        Me.TPage4.Controls.Add(Me.Label4)
        Me.TPage4.Controls.Add(Me.GroupBox11)
        Me.TPage4.Location = New System.Drawing.Point(4, 22)
        Me.TPage4.Name = "TPage4"
        Me.TPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TPage4.Size = New System.Drawing.Size(640, 346)
        Me.TPage4.TabIndex = 3
        Me.TPage4.Text = "비밀번호변경"
        Me.TPage4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(88, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(465, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "프로그램 실행시 비밀번호를 사용하지 않을 경우 새 비밀번호를 공백으로 저장하세요." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "초기 비밀번호는 공백입니다." & _
            ""
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.btnPass)
        Me.GroupBox11.Controls.Add(Me.Label7)
        Me.GroupBox11.Controls.Add(Me.Label6)
        Me.GroupBox11.Controls.Add(Me.Label5)
        Me.GroupBox11.Controls.Add(Me.txtpass3)
        Me.GroupBox11.Controls.Add(Me.txtpass2)
        Me.GroupBox11.Controls.Add(Me.txtpass1)
        Me.GroupBox11.Location = New System.Drawing.Point(92, 86)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(448, 185)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "비밀번호 변경"
        '
        'btnPass
        '
        Me.btnPass.Location = New System.Drawing.Point(264, 144)
        Me.btnPass.Name = "btnPass"
        Me.btnPass.Size = New System.Drawing.Size(156, 23)
        Me.btnPass.TabIndex = 9
        Me.btnPass.Text = "비밀번호 저장(&S)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "새비밀번호확인(&R)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "새   비밀번호(&N)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "현재 비밀번호(&P)"
        '
        'txtpass3
        '
        Me.txtpass3.Location = New System.Drawing.Point(144, 105)
        Me.txtpass3.Name = "txtpass3"
        Me.txtpass3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass3.Size = New System.Drawing.Size(276, 21)
        Me.txtpass3.TabIndex = 5
        '
        'txtpass2
        '
        Me.txtpass2.Location = New System.Drawing.Point(144, 70)
        Me.txtpass2.Name = "txtpass2"
        Me.txtpass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass2.Size = New System.Drawing.Size(276, 21)
        Me.txtpass2.TabIndex = 3
        '
        'txtpass1
        '
        Me.txtpass1.Location = New System.Drawing.Point(144, 34)
        Me.txtpass1.Name = "txtpass1"
        Me.txtpass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpass1.Size = New System.Drawing.Size(276, 21)
        Me.txtpass1.TabIndex = 1
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(444, 405)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(100, 23)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Text = "닫기"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(330, 405)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(100, 23)
        Me.BtnOk.TabIndex = 8
        Me.BtnOk.Text = "확인(&O)"
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'btn적용
        '
        Me.btn적용.Location = New System.Drawing.Point(558, 404)
        Me.btn적용.Name = "btn적용"
        Me.btn적용.Size = New System.Drawing.Size(100, 23)
        Me.btn적용.TabIndex = 9
        Me.btn적용.Text = "적용(&A)"
        '
        'cmbTooltipPopDelay
        '
        Me.cmbTooltipPopDelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTooltipPopDelay.FormattingEnabled = True
        Me.cmbTooltipPopDelay.Location = New System.Drawing.Point(150, 10)
        Me.cmbTooltipPopDelay.Name = "cmbTooltipPopDelay"
        Me.cmbTooltipPopDelay.Size = New System.Drawing.Size(53, 20)
        Me.cmbTooltipPopDelay.TabIndex = 144
        Me.ToolTip1.SetToolTip(Me.cmbTooltipPopDelay, "툴팁(풍선도움말)이 화면에 떠 있는시간")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 12)
        Me.Label13.TabIndex = 145
        Me.Label13.Text = "풍선도움말 유지시간"
        Me.ToolTip1.SetToolTip(Me.Label13, "툴팁(풍선도움말)이 화면에 떠 있는시간")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(207, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 146
        Me.Label30.Text = "초"
        '
        'frmOption
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(679, 447)
        Me.Controls.Add(Me.btn적용)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "옵션"
        Me.TabControl1.ResumeLayout(False)
        Me.TPage1.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.Txt예고일2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txt예고일1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.TPage5.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.txt경구높이, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TPage6.ResumeLayout(False)
        Me.TPage6.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.TPage3.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TPage2.ResumeLayout(False)
        Me.TPage2.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TPage4.ResumeLayout(False)
        Me.TPage4.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
