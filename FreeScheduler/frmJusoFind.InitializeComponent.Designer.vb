Partial Class frmJusoFind
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lbl사용자4 = New System.Windows.Forms.Label()
        Me.lbl사용자6 = New System.Windows.Forms.Label()
        Me.lbl사용자5 = New System.Windows.Forms.Label()
        Me.Lbl기념일 = New System.Windows.Forms.Label()
        Me.Lbl성명 = New System.Windows.Forms.Label()
        Me.Lbl직책 = New System.Windows.Forms.Label()
        Me.Lbl회사명 = New System.Windows.Forms.Label()
        Me.Lbl부서 = New System.Windows.Forms.Label()
        Me.Lbl통합전화 = New System.Windows.Forms.Label()
        Me.Lbl홈페이지 = New System.Windows.Forms.Label()
        Me.Lbl이메일 = New System.Windows.Forms.Label()
        Me.Lbl생일 = New System.Windows.Forms.Label()
        Me.lbl사용자2 = New System.Windows.Forms.Label()
        Me.lbl사용자1 = New System.Windows.Forms.Label()
        Me.lbl사용자3 = New System.Windows.Forms.Label()
        Me.Lbl그룹 = New System.Windows.Forms.Label()
        Me.cmb그룹 = New System.Windows.Forms.ComboBox()
        Me.lbl자택주소 = New System.Windows.Forms.Label()
        Me.lbl자택우편 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt사용자3 = New System.Windows.Forms.TextBox()
        Me.txt사용자5 = New System.Windows.Forms.TextBox()
        Me.txt사용자2 = New System.Windows.Forms.TextBox()
        Me.txt사용자4 = New System.Windows.Forms.TextBox()
        Me.txt사용자6 = New System.Windows.Forms.TextBox()
        Me.txt사용자1 = New System.Windows.Forms.TextBox()
        Me.txt이메일 = New System.Windows.Forms.TextBox()
        Me.txt홈페이지 = New System.Windows.Forms.TextBox()
        Me.txt통합전화 = New System.Windows.Forms.TextBox()
        Me.txt부서 = New System.Windows.Forms.TextBox()
        Me.txt회사명 = New System.Windows.Forms.TextBox()
        Me.txt직책 = New System.Windows.Forms.TextBox()
        Me.txt성명 = New System.Windows.Forms.TextBox()
        Me.txt자택주소 = New System.Windows.Forms.TextBox()
        Me.lbl통합전화설명 = New System.Windows.Forms.Label()
        Me.dtp생일1 = New System.Windows.Forms.DateTimePicker()
        Me.dtp생일2 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtp기념일2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp기념일1 = New System.Windows.Forms.DateTimePicker()
        Me.txt회사주소 = New System.Windows.Forms.TextBox()
        Me.lbl회사주소 = New System.Windows.Forms.Label()
        Me.txt자택우편 = New System.Windows.Forms.TextBox()
        Me.txt회사우편 = New System.Windows.Forms.TextBox()
        Me.lbl회사우편 = New System.Windows.Forms.Label()
        Me.chk생일 = New System.Windows.Forms.CheckBox()
        Me.chk기념일 = New System.Windows.Forms.CheckBox()
        Me.chk월일 = New System.Windows.Forms.CheckBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txt메모 = New System.Windows.Forms.TextBox()
        Me.lbl메모 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lbl사용자4
        '
        Me.lbl사용자4.AutoEllipsis = True
        Me.lbl사용자4.BackColor = System.Drawing.Color.Green
        Me.lbl사용자4.ForeColor = System.Drawing.Color.White
        Me.lbl사용자4.Location = New System.Drawing.Point(282, 366)
        Me.lbl사용자4.Name = "lbl사용자4"
        Me.lbl사용자4.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자4.TabIndex = 81
        Me.lbl사용자4.Text = "사용자정의"
        Me.lbl사용자4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자6
        '
        Me.lbl사용자6.AutoEllipsis = True
        Me.lbl사용자6.BackColor = System.Drawing.Color.Green
        Me.lbl사용자6.ForeColor = System.Drawing.Color.White
        Me.lbl사용자6.Location = New System.Drawing.Point(51, 492)
        Me.lbl사용자6.Name = "lbl사용자6"
        Me.lbl사용자6.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자6.TabIndex = 80
        Me.lbl사용자6.Text = "사용자정의"
        Me.lbl사용자6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl사용자6.Visible = False
        '
        'lbl사용자5
        '
        Me.lbl사용자5.AutoEllipsis = True
        Me.lbl사용자5.BackColor = System.Drawing.Color.Green
        Me.lbl사용자5.ForeColor = System.Drawing.Color.White
        Me.lbl사용자5.Location = New System.Drawing.Point(50, 394)
        Me.lbl사용자5.Name = "lbl사용자5"
        Me.lbl사용자5.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자5.TabIndex = 78
        Me.lbl사용자5.Text = "사용자정의"
        Me.lbl사용자5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl기념일
        '
        Me.Lbl기념일.AutoEllipsis = True
        Me.Lbl기념일.BackColor = System.Drawing.Color.Green
        Me.Lbl기념일.ForeColor = System.Drawing.Color.White
        Me.Lbl기념일.Location = New System.Drawing.Point(51, 232)
        Me.Lbl기념일.Name = "Lbl기념일"
        Me.Lbl기념일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl기념일.TabIndex = 77
        Me.Lbl기념일.Text = "결혼기념일"
        Me.Lbl기념일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl성명
        '
        Me.Lbl성명.AutoEllipsis = True
        Me.Lbl성명.BackColor = System.Drawing.Color.Green
        Me.Lbl성명.ForeColor = System.Drawing.Color.White
        Me.Lbl성명.Location = New System.Drawing.Point(50, 76)
        Me.Lbl성명.Name = "Lbl성명"
        Me.Lbl성명.Size = New System.Drawing.Size(68, 21)
        Me.Lbl성명.TabIndex = 74
        Me.Lbl성명.Text = "성    명"
        Me.Lbl성명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl직책
        '
        Me.Lbl직책.AutoEllipsis = True
        Me.Lbl직책.BackColor = System.Drawing.Color.Green
        Me.Lbl직책.ForeColor = System.Drawing.Color.White
        Me.Lbl직책.Location = New System.Drawing.Point(50, 104)
        Me.Lbl직책.Name = "Lbl직책"
        Me.Lbl직책.Size = New System.Drawing.Size(68, 21)
        Me.Lbl직책.TabIndex = 73
        Me.Lbl직책.Text = "직    책"
        Me.Lbl직책.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl회사명
        '
        Me.Lbl회사명.AutoEllipsis = True
        Me.Lbl회사명.BackColor = System.Drawing.Color.Green
        Me.Lbl회사명.ForeColor = System.Drawing.Color.White
        Me.Lbl회사명.Location = New System.Drawing.Point(282, 104)
        Me.Lbl회사명.Name = "Lbl회사명"
        Me.Lbl회사명.Size = New System.Drawing.Size(68, 21)
        Me.Lbl회사명.TabIndex = 72
        Me.Lbl회사명.Text = "회 사 명"
        Me.Lbl회사명.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl부서
        '
        Me.Lbl부서.AutoEllipsis = True
        Me.Lbl부서.BackColor = System.Drawing.Color.Green
        Me.Lbl부서.ForeColor = System.Drawing.Color.White
        Me.Lbl부서.Location = New System.Drawing.Point(50, 132)
        Me.Lbl부서.Name = "Lbl부서"
        Me.Lbl부서.Size = New System.Drawing.Size(68, 21)
        Me.Lbl부서.TabIndex = 71
        Me.Lbl부서.Text = "부    서"
        Me.Lbl부서.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl통합전화
        '
        Me.Lbl통합전화.AutoEllipsis = True
        Me.Lbl통합전화.BackColor = System.Drawing.Color.Green
        Me.Lbl통합전화.ForeColor = System.Drawing.Color.White
        Me.Lbl통합전화.Location = New System.Drawing.Point(282, 132)
        Me.Lbl통합전화.Name = "Lbl통합전화"
        Me.Lbl통합전화.Size = New System.Drawing.Size(68, 21)
        Me.Lbl통합전화.TabIndex = 70
        Me.Lbl통합전화.Text = "전화(통합)"
        Me.Lbl통합전화.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl홈페이지
        '
        Me.Lbl홈페이지.AutoEllipsis = True
        Me.Lbl홈페이지.BackColor = System.Drawing.Color.Green
        Me.Lbl홈페이지.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl홈페이지.ForeColor = System.Drawing.Color.White
        Me.Lbl홈페이지.Location = New System.Drawing.Point(51, 176)
        Me.Lbl홈페이지.Name = "Lbl홈페이지"
        Me.Lbl홈페이지.Size = New System.Drawing.Size(68, 21)
        Me.Lbl홈페이지.TabIndex = 68
        Me.Lbl홈페이지.Text = "홈페이지"
        Me.Lbl홈페이지.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl이메일
        '
        Me.Lbl이메일.AutoEllipsis = True
        Me.Lbl이메일.BackColor = System.Drawing.Color.Green
        Me.Lbl이메일.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl이메일.ForeColor = System.Drawing.Color.White
        Me.Lbl이메일.Location = New System.Drawing.Point(282, 176)
        Me.Lbl이메일.Name = "Lbl이메일"
        Me.Lbl이메일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl이메일.TabIndex = 67
        Me.Lbl이메일.Text = "이 메 일"
        Me.Lbl이메일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl생일
        '
        Me.Lbl생일.AutoEllipsis = True
        Me.Lbl생일.BackColor = System.Drawing.Color.Green
        Me.Lbl생일.ForeColor = System.Drawing.Color.White
        Me.Lbl생일.Location = New System.Drawing.Point(50, 204)
        Me.Lbl생일.Name = "Lbl생일"
        Me.Lbl생일.Size = New System.Drawing.Size(68, 21)
        Me.Lbl생일.TabIndex = 66
        Me.Lbl생일.Text = "생    일"
        Me.Lbl생일.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자2
        '
        Me.lbl사용자2.AutoEllipsis = True
        Me.lbl사용자2.BackColor = System.Drawing.Color.Green
        Me.lbl사용자2.ForeColor = System.Drawing.Color.White
        Me.lbl사용자2.Location = New System.Drawing.Point(282, 338)
        Me.lbl사용자2.Name = "lbl사용자2"
        Me.lbl사용자2.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자2.TabIndex = 65
        Me.lbl사용자2.Text = "사용자정의"
        Me.lbl사용자2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자1
        '
        Me.lbl사용자1.AutoEllipsis = True
        Me.lbl사용자1.BackColor = System.Drawing.Color.Green
        Me.lbl사용자1.ForeColor = System.Drawing.Color.White
        Me.lbl사용자1.Location = New System.Drawing.Point(50, 338)
        Me.lbl사용자1.Name = "lbl사용자1"
        Me.lbl사용자1.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자1.TabIndex = 64
        Me.lbl사용자1.Text = "사용자정의"
        Me.lbl사용자1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl사용자3
        '
        Me.lbl사용자3.AutoEllipsis = True
        Me.lbl사용자3.BackColor = System.Drawing.Color.Green
        Me.lbl사용자3.ForeColor = System.Drawing.Color.White
        Me.lbl사용자3.Location = New System.Drawing.Point(50, 366)
        Me.lbl사용자3.Name = "lbl사용자3"
        Me.lbl사용자3.Size = New System.Drawing.Size(68, 21)
        Me.lbl사용자3.TabIndex = 63
        Me.lbl사용자3.Text = "사용자정의"
        Me.lbl사용자3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl그룹
        '
        Me.Lbl그룹.AutoEllipsis = True
        Me.Lbl그룹.BackColor = System.Drawing.Color.Green
        Me.Lbl그룹.ForeColor = System.Drawing.Color.White
        Me.Lbl그룹.Location = New System.Drawing.Point(283, 76)
        Me.Lbl그룹.Name = "Lbl그룹"
        Me.Lbl그룹.Size = New System.Drawing.Size(68, 21)
        Me.Lbl그룹.TabIndex = 61
        Me.Lbl그룹.Text = "그    룹"
        Me.Lbl그룹.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb그룹
        '
        Me.cmb그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb그룹.FormattingEnabled = True
        Me.cmb그룹.Location = New System.Drawing.Point(356, 76)
        Me.cmb그룹.Name = "cmb그룹"
        Me.cmb그룹.Size = New System.Drawing.Size(136, 20)
        Me.cmb그룹.TabIndex = 1
        '
        'lbl자택주소
        '
        Me.lbl자택주소.AutoEllipsis = True
        Me.lbl자택주소.BackColor = System.Drawing.Color.Green
        Me.lbl자택주소.ForeColor = System.Drawing.Color.White
        Me.lbl자택주소.Location = New System.Drawing.Point(282, 299)
        Me.lbl자택주소.Name = "lbl자택주소"
        Me.lbl자택주소.Size = New System.Drawing.Size(68, 21)
        Me.lbl자택주소.TabIndex = 82
        Me.lbl자택주소.Text = "자택주소"
        Me.lbl자택주소.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl자택우편
        '
        Me.lbl자택우편.AutoEllipsis = True
        Me.lbl자택우편.BackColor = System.Drawing.Color.Green
        Me.lbl자택우편.ForeColor = System.Drawing.Color.White
        Me.lbl자택우편.Location = New System.Drawing.Point(51, 299)
        Me.lbl자택우편.Name = "lbl자택우편"
        Me.lbl자택우편.Size = New System.Drawing.Size(68, 21)
        Me.lbl자택우편.TabIndex = 83
        Me.lbl자택우편.Text = "자택우편"
        Me.lbl자택우편.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(155, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 32)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "주소록 상세 검색"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt사용자3
        '
        Me.txt사용자3.Location = New System.Drawing.Point(123, 368)
        Me.txt사용자3.Name = "txt사용자3"
        Me.txt사용자3.Size = New System.Drawing.Size(134, 21)
        Me.txt사용자3.TabIndex = 21
        '
        'txt사용자5
        '
        Me.txt사용자5.Location = New System.Drawing.Point(123, 396)
        Me.txt사용자5.Name = "txt사용자5"
        Me.txt사용자5.Size = New System.Drawing.Size(134, 21)
        Me.txt사용자5.TabIndex = 23
        '
        'txt사용자2
        '
        Me.txt사용자2.Location = New System.Drawing.Point(355, 340)
        Me.txt사용자2.Name = "txt사용자2"
        Me.txt사용자2.Size = New System.Drawing.Size(136, 21)
        Me.txt사용자2.TabIndex = 20
        '
        'txt사용자4
        '
        Me.txt사용자4.Location = New System.Drawing.Point(355, 368)
        Me.txt사용자4.Name = "txt사용자4"
        Me.txt사용자4.Size = New System.Drawing.Size(136, 21)
        Me.txt사용자4.TabIndex = 22
        '
        'txt사용자6
        '
        Me.txt사용자6.Location = New System.Drawing.Point(123, 492)
        Me.txt사용자6.Name = "txt사용자6"
        Me.txt사용자6.Size = New System.Drawing.Size(134, 21)
        Me.txt사용자6.TabIndex = 24
        Me.txt사용자6.Visible = False
        '
        'txt사용자1
        '
        Me.txt사용자1.Location = New System.Drawing.Point(123, 340)
        Me.txt사용자1.Name = "txt사용자1"
        Me.txt사용자1.Size = New System.Drawing.Size(136, 21)
        Me.txt사용자1.TabIndex = 19
        '
        'txt이메일
        '
        Me.txt이메일.Location = New System.Drawing.Point(355, 176)
        Me.txt이메일.Name = "txt이메일"
        Me.txt이메일.Size = New System.Drawing.Size(136, 21)
        Me.txt이메일.TabIndex = 7
        '
        'txt홈페이지
        '
        Me.txt홈페이지.Location = New System.Drawing.Point(124, 176)
        Me.txt홈페이지.Name = "txt홈페이지"
        Me.txt홈페이지.Size = New System.Drawing.Size(136, 21)
        Me.txt홈페이지.TabIndex = 6
        '
        'txt통합전화
        '
        Me.txt통합전화.Location = New System.Drawing.Point(355, 132)
        Me.txt통합전화.Name = "txt통합전화"
        Me.txt통합전화.Size = New System.Drawing.Size(136, 21)
        Me.txt통합전화.TabIndex = 5
        '
        'txt부서
        '
        Me.txt부서.Location = New System.Drawing.Point(123, 132)
        Me.txt부서.Name = "txt부서"
        Me.txt부서.Size = New System.Drawing.Size(136, 21)
        Me.txt부서.TabIndex = 4
        '
        'txt회사명
        '
        Me.txt회사명.Location = New System.Drawing.Point(355, 104)
        Me.txt회사명.Name = "txt회사명"
        Me.txt회사명.Size = New System.Drawing.Size(136, 21)
        Me.txt회사명.TabIndex = 3
        '
        'txt직책
        '
        Me.txt직책.Location = New System.Drawing.Point(123, 104)
        Me.txt직책.Name = "txt직책"
        Me.txt직책.Size = New System.Drawing.Size(136, 21)
        Me.txt직책.TabIndex = 2
        '
        'txt성명
        '
        Me.txt성명.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt성명.Location = New System.Drawing.Point(123, 76)
        Me.txt성명.Name = "txt성명"
        Me.txt성명.Size = New System.Drawing.Size(136, 21)
        Me.txt성명.TabIndex = 0
        '
        'txt자택주소
        '
        Me.txt자택주소.Location = New System.Drawing.Point(355, 300)
        Me.txt자택주소.Name = "txt자택주소"
        Me.txt자택주소.Size = New System.Drawing.Size(136, 21)
        Me.txt자택주소.TabIndex = 18
        '
        'lbl통합전화설명
        '
        Me.lbl통합전화설명.AutoSize = True
        Me.lbl통합전화설명.Location = New System.Drawing.Point(279, 156)
        Me.lbl통합전화설명.Name = "lbl통합전화설명"
        Me.lbl통합전화설명.Size = New System.Drawing.Size(211, 12)
        Me.lbl통합전화설명.TabIndex = 99
        Me.lbl통합전화설명.Text = "(회사전화,자택전화,휴대폰,팩스 통합)"
        '
        'dtp생일1
        '
        Me.dtp생일1.Enabled = False
        Me.dtp생일1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp생일1.Location = New System.Drawing.Point(123, 204)
        Me.dtp생일1.Name = "dtp생일1"
        Me.dtp생일1.Size = New System.Drawing.Size(136, 21)
        Me.dtp생일1.TabIndex = 9
        '
        'dtp생일2
        '
        Me.dtp생일2.Enabled = False
        Me.dtp생일2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp생일2.Location = New System.Drawing.Point(283, 204)
        Me.dtp생일2.Name = "dtp생일2"
        Me.dtp생일2.Size = New System.Drawing.Size(112, 21)
        Me.dtp생일2.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(263, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 12)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "~"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(263, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 12)
        Me.Label4.TabIndex = 105
        Me.Label4.Text = "~"
        '
        'dtp기념일2
        '
        Me.dtp기념일2.Enabled = False
        Me.dtp기념일2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp기념일2.Location = New System.Drawing.Point(283, 232)
        Me.dtp기념일2.Name = "dtp기념일2"
        Me.dtp기념일2.Size = New System.Drawing.Size(112, 21)
        Me.dtp기념일2.TabIndex = 13
        '
        'dtp기념일1
        '
        Me.dtp기념일1.Enabled = False
        Me.dtp기념일1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp기념일1.Location = New System.Drawing.Point(123, 232)
        Me.dtp기념일1.Name = "dtp기념일1"
        Me.dtp기념일1.Size = New System.Drawing.Size(136, 21)
        Me.dtp기념일1.TabIndex = 12
        '
        'txt회사주소
        '
        Me.txt회사주소.Location = New System.Drawing.Point(355, 273)
        Me.txt회사주소.Name = "txt회사주소"
        Me.txt회사주소.Size = New System.Drawing.Size(136, 21)
        Me.txt회사주소.TabIndex = 16
        '
        'lbl회사주소
        '
        Me.lbl회사주소.AutoEllipsis = True
        Me.lbl회사주소.BackColor = System.Drawing.Color.Green
        Me.lbl회사주소.ForeColor = System.Drawing.Color.White
        Me.lbl회사주소.Location = New System.Drawing.Point(283, 272)
        Me.lbl회사주소.Name = "lbl회사주소"
        Me.lbl회사주소.Size = New System.Drawing.Size(68, 21)
        Me.lbl회사주소.TabIndex = 106
        Me.lbl회사주소.Text = "회사주소"
        Me.lbl회사주소.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt자택우편
        '
        Me.txt자택우편.Location = New System.Drawing.Point(123, 300)
        Me.txt자택우편.Name = "txt자택우편"
        Me.txt자택우편.Size = New System.Drawing.Size(136, 21)
        Me.txt자택우편.TabIndex = 17
        '
        'txt회사우편
        '
        Me.txt회사우편.Location = New System.Drawing.Point(123, 272)
        Me.txt회사우편.Name = "txt회사우편"
        Me.txt회사우편.Size = New System.Drawing.Size(136, 21)
        Me.txt회사우편.TabIndex = 15
        '
        'lbl회사우편
        '
        Me.lbl회사우편.AutoEllipsis = True
        Me.lbl회사우편.BackColor = System.Drawing.Color.Green
        Me.lbl회사우편.ForeColor = System.Drawing.Color.White
        Me.lbl회사우편.Location = New System.Drawing.Point(51, 271)
        Me.lbl회사우편.Name = "lbl회사우편"
        Me.lbl회사우편.Size = New System.Drawing.Size(68, 21)
        Me.lbl회사우편.TabIndex = 109
        Me.lbl회사우편.Text = "회사우편"
        Me.lbl회사우편.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk생일
        '
        Me.chk생일.AutoSize = True
        Me.chk생일.Location = New System.Drawing.Point(31, 208)
        Me.chk생일.Name = "chk생일"
        Me.chk생일.Size = New System.Drawing.Size(15, 14)
        Me.chk생일.TabIndex = 8
        Me.chk생일.UseVisualStyleBackColor = True
        '
        'chk기념일
        '
        Me.chk기념일.AutoSize = True
        Me.chk기념일.Location = New System.Drawing.Point(31, 236)
        Me.chk기념일.Name = "chk기념일"
        Me.chk기념일.Size = New System.Drawing.Size(15, 14)
        Me.chk기념일.TabIndex = 11
        Me.chk기념일.UseVisualStyleBackColor = True
        '
        'chk월일
        '
        Me.chk월일.Location = New System.Drawing.Point(403, 204)
        Me.chk월일.Name = "chk월일"
        Me.chk월일.Size = New System.Drawing.Size(124, 48)
        Me.chk월일.TabIndex = 14
        Me.chk월일.Text = "월,일만 검색"
        Me.chk월일.UseVisualStyleBackColor = True
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(227, 468)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(124, 24)
        Me.btnFind.TabIndex = 26
        Me.btnFind.Tag = ""
        Me.btnFind.Text = "검색(&F)"
        Me.ToolTip1.SetToolTip(Me.btnFind, "Enter 혹은 Alt + F")
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(367, 468)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(124, 24)
        Me.btnCancel.TabIndex = 27
        Me.btnCancel.Tag = ""
        Me.btnCancel.Text = "취소"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Esc")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txt메모
        '
        Me.txt메모.Location = New System.Drawing.Point(124, 422)
        Me.txt메모.Name = "txt메모"
        Me.txt메모.Size = New System.Drawing.Size(367, 21)
        Me.txt메모.TabIndex = 25
        '
        'lbl메모
        '
        Me.lbl메모.AutoEllipsis = True
        Me.lbl메모.BackColor = System.Drawing.Color.Green
        Me.lbl메모.ForeColor = System.Drawing.Color.White
        Me.lbl메모.Location = New System.Drawing.Point(51, 420)
        Me.lbl메모.Name = "lbl메모"
        Me.lbl메모.Size = New System.Drawing.Size(68, 21)
        Me.lbl메모.TabIndex = 116
        Me.lbl메모.Text = "메모"
        Me.lbl메모.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmJusoFind
        '
        Me.AcceptButton = Me.btnFind
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(558, 521)
        Me.Controls.Add(Me.txt메모)
        Me.Controls.Add(Me.lbl메모)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.chk월일)
        Me.Controls.Add(Me.chk기념일)
        Me.Controls.Add(Me.chk생일)
        Me.Controls.Add(Me.txt회사우편)
        Me.Controls.Add(Me.lbl회사우편)
        Me.Controls.Add(Me.txt자택우편)
        Me.Controls.Add(Me.txt회사주소)
        Me.Controls.Add(Me.lbl회사주소)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtp기념일2)
        Me.Controls.Add(Me.dtp기념일1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtp생일2)
        Me.Controls.Add(Me.dtp생일1)
        Me.Controls.Add(Me.lbl통합전화설명)
        Me.Controls.Add(Me.txt사용자3)
        Me.Controls.Add(Me.txt사용자5)
        Me.Controls.Add(Me.txt사용자2)
        Me.Controls.Add(Me.txt사용자4)
        Me.Controls.Add(Me.txt사용자6)
        Me.Controls.Add(Me.txt사용자1)
        Me.Controls.Add(Me.txt이메일)
        Me.Controls.Add(Me.txt홈페이지)
        Me.Controls.Add(Me.txt통합전화)
        Me.Controls.Add(Me.txt부서)
        Me.Controls.Add(Me.txt회사명)
        Me.Controls.Add(Me.txt직책)
        Me.Controls.Add(Me.txt성명)
        Me.Controls.Add(Me.txt자택주소)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl사용자4)
        Me.Controls.Add(Me.lbl사용자6)
        Me.Controls.Add(Me.lbl사용자5)
        Me.Controls.Add(Me.Lbl기념일)
        Me.Controls.Add(Me.Lbl성명)
        Me.Controls.Add(Me.Lbl직책)
        Me.Controls.Add(Me.Lbl회사명)
        Me.Controls.Add(Me.Lbl부서)
        Me.Controls.Add(Me.Lbl통합전화)
        Me.Controls.Add(Me.Lbl홈페이지)
        Me.Controls.Add(Me.Lbl이메일)
        Me.Controls.Add(Me.Lbl생일)
        Me.Controls.Add(Me.lbl사용자2)
        Me.Controls.Add(Me.lbl사용자1)
        Me.Controls.Add(Me.lbl사용자3)
        Me.Controls.Add(Me.Lbl그룹)
        Me.Controls.Add(Me.cmb그룹)
        Me.Controls.Add(Me.lbl자택주소)
        Me.Controls.Add(Me.lbl자택우편)
        Me.Name = "frmJusoFind"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmJusoFind"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
