<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlExcel = New System.Windows.Forms.Panel()
        Me.Cmb26 = New System.Windows.Forms.ComboBox()
        Me.GrdJuso = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cmb1 = New System.Windows.Forms.ComboBox()
        Me.Cmb2 = New System.Windows.Forms.ComboBox()
        Me.Cmb3 = New System.Windows.Forms.ComboBox()
        Me.Cmb4 = New System.Windows.Forms.ComboBox()
        Me.Cmb5 = New System.Windows.Forms.ComboBox()
        Me.Cmb6 = New System.Windows.Forms.ComboBox()
        Me.Cmb7 = New System.Windows.Forms.ComboBox()
        Me.Cmb8 = New System.Windows.Forms.ComboBox()
        Me.Cmb9 = New System.Windows.Forms.ComboBox()
        Me.Cmb10 = New System.Windows.Forms.ComboBox()
        Me.Cmb11 = New System.Windows.Forms.ComboBox()
        Me.Cmb12 = New System.Windows.Forms.ComboBox()
        Me.Cmb13 = New System.Windows.Forms.ComboBox()
        Me.Cmb14 = New System.Windows.Forms.ComboBox()
        Me.Cmb15 = New System.Windows.Forms.ComboBox()
        Me.Cmb16 = New System.Windows.Forms.ComboBox()
        Me.Cmb17 = New System.Windows.Forms.ComboBox()
        Me.Cmb18 = New System.Windows.Forms.ComboBox()
        Me.Cmb19 = New System.Windows.Forms.ComboBox()
        Me.Cmb20 = New System.Windows.Forms.ComboBox()
        Me.Cmb21 = New System.Windows.Forms.ComboBox()
        Me.Cmb22 = New System.Windows.Forms.ComboBox()
        Me.Cmb23 = New System.Windows.Forms.ComboBox()
        Me.Cmb24 = New System.Windows.Forms.ComboBox()
        Me.Cmb25 = New System.Windows.Forms.ComboBox()
        Me.Cmb0 = New System.Windows.Forms.ComboBox()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.btn저장 = New System.Windows.Forms.Button()
        Me.btn파일열기 = New System.Windows.Forms.Button()
        Me.btn선택건수제거 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Cmb기본라벨존칭 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtp기본입력일 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cmb기본그룹 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtn자택 = New System.Windows.Forms.RadioButton()
        Me.rbtn회사 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl로딩건수 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlExcel.SuspendLayout()
        CType(Me.GrdJuso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlExcel
        '
        Me.pnlExcel.AutoScroll = True
        Me.pnlExcel.Controls.Add(Me.Cmb26)
        Me.pnlExcel.Controls.Add(Me.GrdJuso)
        Me.pnlExcel.Controls.Add(Me.Cmb1)
        Me.pnlExcel.Controls.Add(Me.Cmb2)
        Me.pnlExcel.Controls.Add(Me.Cmb3)
        Me.pnlExcel.Controls.Add(Me.Cmb4)
        Me.pnlExcel.Controls.Add(Me.Cmb5)
        Me.pnlExcel.Controls.Add(Me.Cmb6)
        Me.pnlExcel.Controls.Add(Me.Cmb7)
        Me.pnlExcel.Controls.Add(Me.Cmb8)
        Me.pnlExcel.Controls.Add(Me.Cmb9)
        Me.pnlExcel.Controls.Add(Me.Cmb10)
        Me.pnlExcel.Controls.Add(Me.Cmb11)
        Me.pnlExcel.Controls.Add(Me.Cmb12)
        Me.pnlExcel.Controls.Add(Me.Cmb13)
        Me.pnlExcel.Controls.Add(Me.Cmb14)
        Me.pnlExcel.Controls.Add(Me.Cmb15)
        Me.pnlExcel.Controls.Add(Me.Cmb16)
        Me.pnlExcel.Controls.Add(Me.Cmb17)
        Me.pnlExcel.Controls.Add(Me.Cmb18)
        Me.pnlExcel.Controls.Add(Me.Cmb19)
        Me.pnlExcel.Controls.Add(Me.Cmb20)
        Me.pnlExcel.Controls.Add(Me.Cmb21)
        Me.pnlExcel.Controls.Add(Me.Cmb22)
        Me.pnlExcel.Controls.Add(Me.Cmb23)
        Me.pnlExcel.Controls.Add(Me.Cmb24)
        Me.pnlExcel.Controls.Add(Me.Cmb25)
        Me.pnlExcel.Controls.Add(Me.Cmb0)
        Me.pnlExcel.Location = New System.Drawing.Point(15, 21)
        Me.pnlExcel.Name = "pnlExcel"
        Me.pnlExcel.Size = New System.Drawing.Size(762, 318)
        Me.pnlExcel.TabIndex = 4
        '
        'Cmb26
        '
        Me.Cmb26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb26.FormattingEnabled = True
        Me.Cmb26.Location = New System.Drawing.Point(210, 105)
        Me.Cmb26.Name = "Cmb26"
        Me.Cmb26.Size = New System.Drawing.Size(90, 20)
        Me.Cmb26.TabIndex = 32
        Me.Cmb26.Tag = "26"
        '
        'GrdJuso
        '
        Me.GrdJuso.AllowUserToAddRows = False
        Me.GrdJuso.AllowUserToDeleteRows = False
        Me.GrdJuso.BackgroundColor = System.Drawing.Color.White
        Me.GrdJuso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdJuso.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.GrdJuso.Location = New System.Drawing.Point(0, 135)
        Me.GrdJuso.Name = "GrdJuso"
        Me.GrdJuso.ReadOnly = True
        Me.GrdJuso.RowTemplate.Height = 23
        Me.GrdJuso.Size = New System.Drawing.Size(762, 183)
        Me.GrdJuso.TabIndex = 4
        '
        'Column1
        '
        Me.Column1.HeaderText = "그룹"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "성명"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "직책"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Cmb1
        '
        Me.Cmb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb1.FormattingEnabled = True
        Me.Cmb1.Location = New System.Drawing.Point(110, 9)
        Me.Cmb1.Name = "Cmb1"
        Me.Cmb1.Size = New System.Drawing.Size(90, 20)
        Me.Cmb1.TabIndex = 30
        Me.Cmb1.Tag = "1"
        '
        'Cmb2
        '
        Me.Cmb2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb2.FormattingEnabled = True
        Me.Cmb2.Location = New System.Drawing.Point(210, 9)
        Me.Cmb2.Name = "Cmb2"
        Me.Cmb2.Size = New System.Drawing.Size(90, 20)
        Me.Cmb2.TabIndex = 29
        Me.Cmb2.Tag = "2"
        '
        'Cmb3
        '
        Me.Cmb3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb3.FormattingEnabled = True
        Me.Cmb3.Location = New System.Drawing.Point(309, 9)
        Me.Cmb3.Name = "Cmb3"
        Me.Cmb3.Size = New System.Drawing.Size(90, 20)
        Me.Cmb3.TabIndex = 28
        Me.Cmb3.Tag = "3"
        '
        'Cmb4
        '
        Me.Cmb4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb4.FormattingEnabled = True
        Me.Cmb4.Location = New System.Drawing.Point(408, 9)
        Me.Cmb4.Name = "Cmb4"
        Me.Cmb4.Size = New System.Drawing.Size(90, 20)
        Me.Cmb4.TabIndex = 27
        Me.Cmb4.Tag = "4"
        '
        'Cmb5
        '
        Me.Cmb5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb5.FormattingEnabled = True
        Me.Cmb5.Location = New System.Drawing.Point(507, 9)
        Me.Cmb5.Name = "Cmb5"
        Me.Cmb5.Size = New System.Drawing.Size(90, 20)
        Me.Cmb5.TabIndex = 26
        Me.Cmb5.Tag = "5"
        '
        'Cmb6
        '
        Me.Cmb6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb6.FormattingEnabled = True
        Me.Cmb6.Location = New System.Drawing.Point(12, 33)
        Me.Cmb6.Name = "Cmb6"
        Me.Cmb6.Size = New System.Drawing.Size(90, 20)
        Me.Cmb6.TabIndex = 25
        Me.Cmb6.Tag = "6"
        '
        'Cmb7
        '
        Me.Cmb7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb7.FormattingEnabled = True
        Me.Cmb7.Location = New System.Drawing.Point(111, 33)
        Me.Cmb7.Name = "Cmb7"
        Me.Cmb7.Size = New System.Drawing.Size(90, 20)
        Me.Cmb7.TabIndex = 24
        Me.Cmb7.Tag = "7"
        '
        'Cmb8
        '
        Me.Cmb8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb8.FormattingEnabled = True
        Me.Cmb8.Location = New System.Drawing.Point(210, 33)
        Me.Cmb8.Name = "Cmb8"
        Me.Cmb8.Size = New System.Drawing.Size(90, 20)
        Me.Cmb8.TabIndex = 23
        Me.Cmb8.Tag = "8"
        '
        'Cmb9
        '
        Me.Cmb9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb9.FormattingEnabled = True
        Me.Cmb9.Location = New System.Drawing.Point(309, 33)
        Me.Cmb9.Name = "Cmb9"
        Me.Cmb9.Size = New System.Drawing.Size(90, 20)
        Me.Cmb9.TabIndex = 22
        Me.Cmb9.Tag = "9"
        '
        'Cmb10
        '
        Me.Cmb10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb10.FormattingEnabled = True
        Me.Cmb10.Location = New System.Drawing.Point(408, 33)
        Me.Cmb10.Name = "Cmb10"
        Me.Cmb10.Size = New System.Drawing.Size(90, 20)
        Me.Cmb10.TabIndex = 21
        Me.Cmb10.Tag = "10"
        '
        'Cmb11
        '
        Me.Cmb11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb11.FormattingEnabled = True
        Me.Cmb11.Location = New System.Drawing.Point(507, 33)
        Me.Cmb11.Name = "Cmb11"
        Me.Cmb11.Size = New System.Drawing.Size(90, 20)
        Me.Cmb11.TabIndex = 20
        Me.Cmb11.Tag = "11"
        '
        'Cmb12
        '
        Me.Cmb12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb12.FormattingEnabled = True
        Me.Cmb12.Location = New System.Drawing.Point(12, 57)
        Me.Cmb12.Name = "Cmb12"
        Me.Cmb12.Size = New System.Drawing.Size(90, 20)
        Me.Cmb12.TabIndex = 19
        Me.Cmb12.Tag = "12"
        '
        'Cmb13
        '
        Me.Cmb13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb13.FormattingEnabled = True
        Me.Cmb13.Location = New System.Drawing.Point(111, 57)
        Me.Cmb13.Name = "Cmb13"
        Me.Cmb13.Size = New System.Drawing.Size(90, 20)
        Me.Cmb13.TabIndex = 18
        Me.Cmb13.Tag = "13"
        '
        'Cmb14
        '
        Me.Cmb14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb14.FormattingEnabled = True
        Me.Cmb14.Location = New System.Drawing.Point(210, 57)
        Me.Cmb14.Name = "Cmb14"
        Me.Cmb14.Size = New System.Drawing.Size(90, 20)
        Me.Cmb14.TabIndex = 17
        Me.Cmb14.Tag = "14"
        '
        'Cmb15
        '
        Me.Cmb15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb15.FormattingEnabled = True
        Me.Cmb15.Location = New System.Drawing.Point(309, 57)
        Me.Cmb15.Name = "Cmb15"
        Me.Cmb15.Size = New System.Drawing.Size(90, 20)
        Me.Cmb15.TabIndex = 16
        Me.Cmb15.Tag = "15"
        '
        'Cmb16
        '
        Me.Cmb16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb16.FormattingEnabled = True
        Me.Cmb16.Location = New System.Drawing.Point(411, 57)
        Me.Cmb16.Name = "Cmb16"
        Me.Cmb16.Size = New System.Drawing.Size(90, 20)
        Me.Cmb16.TabIndex = 15
        Me.Cmb16.Tag = "16"
        '
        'Cmb17
        '
        Me.Cmb17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb17.FormattingEnabled = True
        Me.Cmb17.Location = New System.Drawing.Point(507, 57)
        Me.Cmb17.Name = "Cmb17"
        Me.Cmb17.Size = New System.Drawing.Size(90, 20)
        Me.Cmb17.TabIndex = 14
        Me.Cmb17.Tag = "17"
        '
        'Cmb18
        '
        Me.Cmb18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb18.FormattingEnabled = True
        Me.Cmb18.Location = New System.Drawing.Point(12, 81)
        Me.Cmb18.Name = "Cmb18"
        Me.Cmb18.Size = New System.Drawing.Size(90, 20)
        Me.Cmb18.TabIndex = 13
        Me.Cmb18.Tag = "18"
        '
        'Cmb19
        '
        Me.Cmb19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb19.FormattingEnabled = True
        Me.Cmb19.Location = New System.Drawing.Point(111, 81)
        Me.Cmb19.Name = "Cmb19"
        Me.Cmb19.Size = New System.Drawing.Size(90, 20)
        Me.Cmb19.TabIndex = 12
        Me.Cmb19.Tag = "19"
        '
        'Cmb20
        '
        Me.Cmb20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb20.FormattingEnabled = True
        Me.Cmb20.Location = New System.Drawing.Point(210, 81)
        Me.Cmb20.Name = "Cmb20"
        Me.Cmb20.Size = New System.Drawing.Size(90, 20)
        Me.Cmb20.TabIndex = 11
        Me.Cmb20.Tag = "20"
        '
        'Cmb21
        '
        Me.Cmb21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb21.FormattingEnabled = True
        Me.Cmb21.Location = New System.Drawing.Point(309, 81)
        Me.Cmb21.Name = "Cmb21"
        Me.Cmb21.Size = New System.Drawing.Size(90, 20)
        Me.Cmb21.TabIndex = 10
        Me.Cmb21.Tag = "21"
        '
        'Cmb22
        '
        Me.Cmb22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb22.FormattingEnabled = True
        Me.Cmb22.Location = New System.Drawing.Point(411, 81)
        Me.Cmb22.Name = "Cmb22"
        Me.Cmb22.Size = New System.Drawing.Size(90, 20)
        Me.Cmb22.TabIndex = 9
        Me.Cmb22.Tag = "22"
        '
        'Cmb23
        '
        Me.Cmb23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb23.FormattingEnabled = True
        Me.Cmb23.Location = New System.Drawing.Point(507, 81)
        Me.Cmb23.Name = "Cmb23"
        Me.Cmb23.Size = New System.Drawing.Size(90, 20)
        Me.Cmb23.TabIndex = 8
        Me.Cmb23.Tag = "23"
        '
        'Cmb24
        '
        Me.Cmb24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb24.FormattingEnabled = True
        Me.Cmb24.Location = New System.Drawing.Point(9, 105)
        Me.Cmb24.Name = "Cmb24"
        Me.Cmb24.Size = New System.Drawing.Size(90, 20)
        Me.Cmb24.TabIndex = 7
        Me.Cmb24.Tag = "24"
        '
        'Cmb25
        '
        Me.Cmb25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb25.FormattingEnabled = True
        Me.Cmb25.Location = New System.Drawing.Point(111, 105)
        Me.Cmb25.Name = "Cmb25"
        Me.Cmb25.Size = New System.Drawing.Size(90, 20)
        Me.Cmb25.TabIndex = 6
        Me.Cmb25.Tag = "25"
        '
        'Cmb0
        '
        Me.Cmb0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb0.FormattingEnabled = True
        Me.Cmb0.Location = New System.Drawing.Point(10, 10)
        Me.Cmb0.Name = "Cmb0"
        Me.Cmb0.Size = New System.Drawing.Size(90, 20)
        Me.Cmb0.TabIndex = 5
        Me.Cmb0.Tag = "0"
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(648, 492)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(127, 24)
        Me.btn닫기.TabIndex = 30
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'btn저장
        '
        Me.btn저장.Location = New System.Drawing.Point(512, 492)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Size = New System.Drawing.Size(129, 24)
        Me.btn저장.TabIndex = 29
        Me.btn저장.Text = "자료저장(&S)"
        Me.btn저장.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn저장, "가져온 엑셀자료를 데이타베이스에 저장합니다.")
        Me.btn저장.UseVisualStyleBackColor = True
        '
        'btn파일열기
        '
        Me.btn파일열기.Location = New System.Drawing.Point(244, 492)
        Me.btn파일열기.Name = "btn파일열기"
        Me.btn파일열기.Size = New System.Drawing.Size(129, 24)
        Me.btn파일열기.TabIndex = 31
        Me.btn파일열기.Text = "파일열기(&O)"
        Me.btn파일열기.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn파일열기, "엑셀파일을 엽니다.")
        Me.btn파일열기.UseVisualStyleBackColor = True
        '
        'btn선택건수제거
        '
        Me.btn선택건수제거.Location = New System.Drawing.Point(380, 492)
        Me.btn선택건수제거.Name = "btn선택건수제거"
        Me.btn선택건수제거.Size = New System.Drawing.Size(127, 24)
        Me.btn선택건수제거.TabIndex = 32
        Me.btn선택건수제거.Text = "선택항목제거(&D)"
        Me.btn선택건수제거.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btn선택건수제거, "선택한 건수 그리드에서 제거" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "필요없는 제목등은 제거하고 저장할것")
        Me.btn선택건수제거.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Cmb기본라벨존칭)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtp기본입력일)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Cmb기본그룹)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 339)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(762, 132)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(495, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(221, 72)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "0000년00월00일  0000-00-00  0000.00.00" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0000/00/00 등 즉 년도4자리, 월2자리, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일2자리가 중간분리자로 연결된 경우만 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "가능(총10자리)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이외의 것은 일자가 틀리거나 무시되니 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "선택하" & _
    "지 말 것"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(492, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(239, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "날짜기본입력형식(입력일자,생일,기념일등)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(123, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 48)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "해당입력일자가 없거나 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "입력일자를 선택하지 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "않을 경우 저장될 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기본 그룹명"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 48)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "해당그룹이 없거나 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "그룹을 선택하지 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "않을 경우 저장될 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기본 그룹명"
        '
        'Cmb기본라벨존칭
        '
        Me.Cmb기본라벨존칭.FormattingEnabled = True
        Me.Cmb기본라벨존칭.Location = New System.Drawing.Point(390, 39)
        Me.Cmb기본라벨존칭.Name = "Cmb기본라벨존칭"
        Me.Cmb기본라벨존칭.Size = New System.Drawing.Size(90, 20)
        Me.Cmb기본라벨존칭.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(393, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "기본라벨존칭"
        '
        'dtp기본입력일
        '
        Me.dtp기본입력일.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp기본입력일.Location = New System.Drawing.Point(123, 36)
        Me.dtp기본입력일.Name = "dtp기본입력일"
        Me.dtp기본입력일.Size = New System.Drawing.Size(135, 21)
        Me.dtp기본입력일.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "기본그룹"
        '
        'Cmb기본그룹
        '
        Me.Cmb기본그룹.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb기본그룹.FormattingEnabled = True
        Me.Cmb기본그룹.Location = New System.Drawing.Point(9, 36)
        Me.Cmb기본그룹.Name = "Cmb기본그룹"
        Me.Cmb기본그룹.Size = New System.Drawing.Size(102, 20)
        Me.Cmb기본그룹.TabIndex = 6
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtn자택)
        Me.GroupBox2.Controls.Add(Me.rbtn회사)
        Me.GroupBox2.Location = New System.Drawing.Point(267, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(119, 39)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'rbtn자택
        '
        Me.rbtn자택.AutoSize = True
        Me.rbtn자택.Location = New System.Drawing.Point(66, 15)
        Me.rbtn자택.Name = "rbtn자택"
        Me.rbtn자택.Size = New System.Drawing.Size(47, 16)
        Me.rbtn자택.TabIndex = 1
        Me.rbtn자택.TabStop = True
        Me.rbtn자택.Text = "자택"
        Me.rbtn자택.UseVisualStyleBackColor = True
        '
        'rbtn회사
        '
        Me.rbtn회사.AutoSize = True
        Me.rbtn회사.Checked = True
        Me.rbtn회사.Location = New System.Drawing.Point(4, 14)
        Me.rbtn회사.Name = "rbtn회사"
        Me.rbtn회사.Size = New System.Drawing.Size(47, 16)
        Me.rbtn회사.TabIndex = 0
        Me.rbtn회사.TabStop = True
        Me.rbtn회사.Text = "회사"
        Me.rbtn회사.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(126, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "기본입력일자"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(273, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "기본우편라벨위치"
        '
        'lbl로딩건수
        '
        Me.lbl로딩건수.AutoSize = True
        Me.lbl로딩건수.Location = New System.Drawing.Point(21, 492)
        Me.lbl로딩건수.Name = "lbl로딩건수"
        Me.lbl로딩건수.Size = New System.Drawing.Size(103, 12)
        Me.lbl로딩건수.TabIndex = 34
        Me.lbl로딩건수.Text = "로딩된 자료 : 0 건"
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(713, 12)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "[파일열기] 후 원하는 항목선택해 [자료저장]. 엑셀파일은 첫시트의 첫행부터 불러옴. 첫행부터 시작해 빈 줄이 있을때 까지 불러옴."
        '
        'frmJusoExcelim
        '
        Me.AcceptButton = Me.btn파일열기
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(792, 536)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl로딩건수)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn선택건수제거)
        Me.Controls.Add(Me.btn파일열기)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn저장)
        Me.Controls.Add(Me.pnlExcel)
        Me.Name = "frmJusoExcelim"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "엑셀자료가져오기"
        Me.pnlExcel.ResumeLayout(False)
        CType(Me.GrdJuso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
