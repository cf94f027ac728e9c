Partial Class frmFind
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFind))
        Me.gb검색대상 = New System.Windows.Forms.GroupBox()
        Me.cmb일정카테고리 = New System.Windows.Forms.ComboBox()
        Me.btn기호 = New System.Windows.Forms.Button()
        Me.chk월메모 = New System.Windows.Forms.CheckBox()
        Me.chk일메모 = New System.Windows.Forms.CheckBox()
        Me.chk추진 = New System.Windows.Forms.CheckBox()
        Me.chk일정 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlFind = New System.Windows.Forms.Panel()
        Me.GrdFind = New System.Windows.Forms.DataGridView()
        Me.CMU검색 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu새로고침 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu검색수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색완료표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuWordExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu검색카테고리변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu검색링크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색링크1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색링크2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색링크3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색링크4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색링크5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu검색칼럼선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu종류 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일자 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu시간 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu카테고리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu내용 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu알람 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu예고 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu완료 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu반복기간 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu참여자 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu기본상태로 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu검색내용한줄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu반복일정한건 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일정형보기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu메모형보기 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu검색일별이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.gb검색기간1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpFindLast = New System.Windows.Forms.DateTimePicker()
        Me.dtpFindFirst = New System.Windows.Forms.DateTimePicker()
        Me.chk전체검색 = New System.Windows.Forms.CheckBox()
        Me.Pnl이전까지 = New System.Windows.Forms.Panel()
        Me.chk이전까지 = New System.Windows.Forms.CheckBox()
        Me.dtp이전까지 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblFindSu = New System.Windows.Forms.Label()
        Me.gb검색방법 = New System.Windows.Forms.GroupBox()
        Me.rbtn미완료검색 = New System.Windows.Forms.RadioButton()
        Me.rbtn완료검색 = New System.Windows.Forms.RadioButton()
        Me.rbtn내용검색 = New System.Windows.Forms.RadioButton()
        Me.TT1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtFind3 = New System.Windows.Forms.TextBox()
        Me.txtFind2 = New System.Windows.Forms.TextBox()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtn역순 = New System.Windows.Forms.RadioButton()
        Me.rbtn정순 = New System.Windows.Forms.RadioButton()
        Me.ToolTipCell = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.gb검색대상.SuspendLayout()
        Me.PnlFind.SuspendLayout()
        CType(Me.GrdFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMU검색.SuspendLayout()
        Me.gb검색기간1.SuspendLayout()
        Me.Pnl이전까지.SuspendLayout()
        Me.gb검색방법.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb검색대상
        '
        Me.gb검색대상.Controls.Add(Me.cmb일정카테고리)
        Me.gb검색대상.Controls.Add(Me.btn기호)
        Me.gb검색대상.Controls.Add(Me.chk월메모)
        Me.gb검색대상.Controls.Add(Me.chk일메모)
        Me.gb검색대상.Controls.Add(Me.chk추진)
        Me.gb검색대상.Controls.Add(Me.chk일정)
        Me.gb검색대상.Controls.Add(Me.Label3)
        Me.gb검색대상.Location = New System.Drawing.Point(297, 6)
        Me.gb검색대상.Name = "gb검색대상"
        Me.gb검색대상.Size = New System.Drawing.Size(256, 72)
        Me.gb검색대상.TabIndex = 2
        Me.gb검색대상.TabStop = False
        Me.gb검색대상.Text = "검색대상"
        '
        'cmb일정카테고리
        '
        Me.cmb일정카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb일정카테고리.FormattingEnabled = True
        Me.cmb일정카테고리.Location = New System.Drawing.Point(68, 42)
        Me.cmb일정카테고리.Name = "cmb일정카테고리"
        Me.cmb일정카테고리.Size = New System.Drawing.Size(156, 20)
        Me.cmb일정카테고리.TabIndex = 14
        Me.TT1.SetToolTip(Me.cmb일정카테고리, "카테고리는 일정 및 추진사항만 적용됨")
        '
        'btn기호
        '
        Me.btn기호.Location = New System.Drawing.Point(228, 40)
        Me.btn기호.Name = "btn기호"
        Me.btn기호.Size = New System.Drawing.Size(24, 22)
        Me.btn기호.TabIndex = 15
        Me.btn기호.Text = "&G"
        Me.TT1.SetToolTip(Me.btn기호, "특수문자 불러오기")
        Me.btn기호.UseVisualStyleBackColor = True
        '
        'chk월메모
        '
        Me.chk월메모.AutoSize = True
        Me.chk월메모.Location = New System.Drawing.Point(188, 20)
        Me.chk월메모.Name = "chk월메모"
        Me.chk월메모.Size = New System.Drawing.Size(60, 16)
        Me.chk월메모.TabIndex = 2
        Me.chk월메모.Text = "월메모"
        Me.chk월메모.UseVisualStyleBackColor = True
        '
        'chk일메모
        '
        Me.chk일메모.AutoSize = True
        Me.chk일메모.Location = New System.Drawing.Point(120, 20)
        Me.chk일메모.Name = "chk일메모"
        Me.chk일메모.Size = New System.Drawing.Size(60, 16)
        Me.chk일메모.TabIndex = 1
        Me.chk일메모.Text = "일메모"
        Me.chk일메모.UseVisualStyleBackColor = True
        '
        'chk추진
        '
        Me.chk추진.AutoSize = True
        Me.chk추진.Location = New System.Drawing.Point(64, 20)
        Me.chk추진.Name = "chk추진"
        Me.chk추진.Size = New System.Drawing.Size(48, 16)
        Me.chk추진.TabIndex = 3
        Me.chk추진.Text = "추진"
        Me.chk추진.UseVisualStyleBackColor = True
        '
        'chk일정
        '
        Me.chk일정.AutoSize = True
        Me.chk일정.Location = New System.Drawing.Point(8, 20)
        Me.chk일정.Name = "chk일정"
        Me.chk일정.Size = New System.Drawing.Size(48, 16)
        Me.chk일정.TabIndex = 0
        Me.chk일정.Text = "일정"
        Me.chk일정.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "카테고리"
        '
        'PnlFind
        '
        Me.PnlFind.Controls.Add(Me.GrdFind)
        Me.PnlFind.Location = New System.Drawing.Point(0, 100)
        Me.PnlFind.Name = "PnlFind"
        Me.PnlFind.Size = New System.Drawing.Size(749, 390)
        Me.PnlFind.TabIndex = 4
        '
        'GrdFind
        '
        Me.GrdFind.AllowUserToAddRows = False
        Me.GrdFind.AllowUserToDeleteRows = False
        Me.GrdFind.BackgroundColor = System.Drawing.Color.White
        Me.GrdFind.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdFind.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdFind.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdFind.ContextMenuStrip = Me.CMU검색
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdFind.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdFind.Location = New System.Drawing.Point(0, 0)
        Me.GrdFind.Name = "GrdFind"
        Me.GrdFind.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdFind.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GrdFind.RowTemplate.Height = 23
        Me.GrdFind.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdFind.ShowCellToolTips = False
        Me.GrdFind.Size = New System.Drawing.Size(749, 390)
        Me.GrdFind.TabIndex = 2
        '
        'CMU검색
        '
        Me.CMU검색.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu새로고침, Me.ToolStripSeparator3, Me.Mnu검색수정, Me.Mnu검색삭제, Me.Mnu검색완료표시, Me.Mnu검색인쇄, Me.MnuWordExport, Me.ToolStripSeparator1, Me.Mnu검색카테고리변경, Me.ToolStripSeparator7, Me.Mnu검색링크, Me.Mnu검색칼럼선택, Me.ToolStripSeparator6, Me.Mnu검색내용한줄, Me.Mnu반복일정한건, Me.ToolStripSeparator5, Me.Mnu일정형보기, Me.Mnu메모형보기, Me.ToolStripSeparator2, Me.Mnu검색일별이동})
        Me.CMU검색.Name = "CMU일정"
        Me.CMU검색.Size = New System.Drawing.Size(303, 348)
        '
        'Mnu새로고침
        '
        Me.Mnu새로고침.Image = CType(resources.GetObject("Mnu새로고침.Image"), System.Drawing.Image)
        Me.Mnu새로고침.Name = "Mnu새로고침"
        Me.Mnu새로고침.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.Mnu새로고침.Size = New System.Drawing.Size(302, 22)
        Me.Mnu새로고침.Text = "새로 고침(&R)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(299, 6)
        '
        'Mnu검색수정
        '
        Me.Mnu검색수정.Name = "Mnu검색수정"
        Me.Mnu검색수정.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색수정.Text = "선택항목 수정(&E)"
        '
        'Mnu검색삭제
        '
        Me.Mnu검색삭제.Image = My.Resources.Resources.delete
        Me.Mnu검색삭제.Name = "Mnu검색삭제"
        Me.Mnu검색삭제.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색삭제.Text = "선택항목 삭제(&D)"
        '
        'Mnu검색완료표시
        '
        Me.Mnu검색완료표시.Name = "Mnu검색완료표시"
        Me.Mnu검색완료표시.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색완료표시.Text = "완료표시 및 해제(&Y)"
        '
        'Mnu검색인쇄
        '
        Me.Mnu검색인쇄.Image = My.Resources.Resources.print
        Me.Mnu검색인쇄.Name = "Mnu검색인쇄"
        Me.Mnu검색인쇄.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색인쇄.Text = "조회항목 인쇄미리보기(&P)"
        Me.Mnu검색인쇄.ToolTipText = "미리보기창에서 인쇄, Word Excel Pdf 내보내기 가능"
        '
        'MnuWordExport
        '
        Me.MnuWordExport.Image = My.Resources.Resources.WIN_WORD
        Me.MnuWordExport.Name = "MnuWordExport"
        Me.MnuWordExport.Size = New System.Drawing.Size(302, 22)
        Me.MnuWordExport.Text = "Ms Word로 내보내기(메모형, 일정형 선택)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(299, 6)
        '
        'Mnu검색카테고리변경
        '
        Me.Mnu검색카테고리변경.Name = "Mnu검색카테고리변경"
        Me.Mnu검색카테고리변경.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색카테고리변경.Text = "선택항목 카테고리 변경"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(299, 6)
        '
        'Mnu검색링크
        '
        Me.Mnu검색링크.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu검색링크1, Me.Mnu검색링크2, Me.Mnu검색링크3, Me.Mnu검색링크4, Me.Mnu검색링크5})
        Me.Mnu검색링크.Name = "Mnu검색링크"
        Me.Mnu검색링크.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색링크.Text = "링크 연결"
        '
        'Mnu검색링크1
        '
        Me.Mnu검색링크1.Name = "Mnu검색링크1"
        Me.Mnu검색링크1.Size = New System.Drawing.Size(105, 22)
        Me.Mnu검색링크1.Text = "링크1"
        '
        'Mnu검색링크2
        '
        Me.Mnu검색링크2.Name = "Mnu검색링크2"
        Me.Mnu검색링크2.Size = New System.Drawing.Size(105, 22)
        Me.Mnu검색링크2.Text = "링크2"
        '
        'Mnu검색링크3
        '
        Me.Mnu검색링크3.Name = "Mnu검색링크3"
        Me.Mnu검색링크3.Size = New System.Drawing.Size(105, 22)
        Me.Mnu검색링크3.Text = "링크3"
        '
        'Mnu검색링크4
        '
        Me.Mnu검색링크4.Name = "Mnu검색링크4"
        Me.Mnu검색링크4.Size = New System.Drawing.Size(105, 22)
        Me.Mnu검색링크4.Text = "링크4"
        '
        'Mnu검색링크5
        '
        Me.Mnu검색링크5.Name = "Mnu검색링크5"
        Me.Mnu검색링크5.Size = New System.Drawing.Size(105, 22)
        Me.Mnu검색링크5.Text = "링크5"
        '
        'Mnu검색칼럼선택
        '
        Me.Mnu검색칼럼선택.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu종류, Me.Mnu일자, Me.Mnu시간, Me.Mnu카테고리, Me.Mnu내용, Me.Mnu알람, Me.Mnu예고, Me.Mnu완료, Me.Mnu반복기간, Me.Mnu참여자, Me.ToolStripSeparator4, Me.Mnu기본상태로})
        Me.Mnu검색칼럼선택.Name = "Mnu검색칼럼선택"
        Me.Mnu검색칼럼선택.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색칼럼선택.Text = "일정형 칼럼선택"
        '
        'Mnu종류
        '
        Me.Mnu종류.CheckOnClick = True
        Me.Mnu종류.Name = "Mnu종류"
        Me.Mnu종류.Size = New System.Drawing.Size(162, 22)
        Me.Mnu종류.Text = "종류"
        '
        'Mnu일자
        '
        Me.Mnu일자.CheckOnClick = True
        Me.Mnu일자.Name = "Mnu일자"
        Me.Mnu일자.Size = New System.Drawing.Size(162, 22)
        Me.Mnu일자.Text = "일자"
        '
        'Mnu시간
        '
        Me.Mnu시간.Checked = True
        Me.Mnu시간.CheckOnClick = True
        Me.Mnu시간.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu시간.Name = "Mnu시간"
        Me.Mnu시간.Size = New System.Drawing.Size(162, 22)
        Me.Mnu시간.Text = "시간"
        '
        'Mnu카테고리
        '
        Me.Mnu카테고리.Checked = True
        Me.Mnu카테고리.CheckOnClick = True
        Me.Mnu카테고리.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu카테고리.Name = "Mnu카테고리"
        Me.Mnu카테고리.Size = New System.Drawing.Size(162, 22)
        Me.Mnu카테고리.Text = "카테고리"
        '
        'Mnu내용
        '
        Me.Mnu내용.Checked = True
        Me.Mnu내용.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu내용.Name = "Mnu내용"
        Me.Mnu내용.Size = New System.Drawing.Size(162, 22)
        Me.Mnu내용.Text = "내용"
        '
        'Mnu알람
        '
        Me.Mnu알람.Checked = True
        Me.Mnu알람.CheckOnClick = True
        Me.Mnu알람.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu알람.Name = "Mnu알람"
        Me.Mnu알람.Size = New System.Drawing.Size(162, 22)
        Me.Mnu알람.Text = "알람"
        '
        'Mnu예고
        '
        Me.Mnu예고.CheckOnClick = True
        Me.Mnu예고.Name = "Mnu예고"
        Me.Mnu예고.Size = New System.Drawing.Size(162, 22)
        Me.Mnu예고.Text = "예고"
        '
        'Mnu완료
        '
        Me.Mnu완료.CheckOnClick = True
        Me.Mnu완료.Name = "Mnu완료"
        Me.Mnu완료.Size = New System.Drawing.Size(162, 22)
        Me.Mnu완료.Text = "완료"
        '
        'Mnu반복기간
        '
        Me.Mnu반복기간.Checked = True
        Me.Mnu반복기간.CheckOnClick = True
        Me.Mnu반복기간.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu반복기간.Name = "Mnu반복기간"
        Me.Mnu반복기간.Size = New System.Drawing.Size(162, 22)
        Me.Mnu반복기간.Text = "반복기간"
        '
        'Mnu참여자
        '
        Me.Mnu참여자.CheckOnClick = True
        Me.Mnu참여자.Name = "Mnu참여자"
        Me.Mnu참여자.Size = New System.Drawing.Size(162, 22)
        Me.Mnu참여자.Text = "참여자"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(159, 6)
        '
        'Mnu기본상태로
        '
        Me.Mnu기본상태로.Name = "Mnu기본상태로"
        Me.Mnu기본상태로.Size = New System.Drawing.Size(162, 22)
        Me.Mnu기본상태로.Text = "기본상태로 복원"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(299, 6)
        '
        'Mnu검색내용한줄
        '
        Me.Mnu검색내용한줄.CheckOnClick = True
        Me.Mnu검색내용한줄.Name = "Mnu검색내용한줄"
        Me.Mnu검색내용한줄.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색내용한줄.Text = "내용 한줄로 표시"
        '
        'Mnu반복일정한건
        '
        Me.Mnu반복일정한건.CheckOnClick = True
        Me.Mnu반복일정한건.Name = "Mnu반복일정한건"
        Me.Mnu반복일정한건.Size = New System.Drawing.Size(302, 22)
        Me.Mnu반복일정한건.Text = "반복일정은 한건만 검색"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(299, 6)
        '
        'Mnu일정형보기
        '
        Me.Mnu일정형보기.Checked = True
        Me.Mnu일정형보기.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu일정형보기.Name = "Mnu일정형보기"
        Me.Mnu일정형보기.Size = New System.Drawing.Size(302, 22)
        Me.Mnu일정형보기.Text = "일정형으로 보기"
        '
        'Mnu메모형보기
        '
        Me.Mnu메모형보기.Name = "Mnu메모형보기"
        Me.Mnu메모형보기.Size = New System.Drawing.Size(302, 22)
        Me.Mnu메모형보기.Text = "메모형으로 보기"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(299, 6)
        '
        'Mnu검색일별이동
        '
        Me.Mnu검색일별이동.Image = CType(resources.GetObject("Mnu검색일별이동.Image"), System.Drawing.Image)
        Me.Mnu검색일별이동.Name = "Mnu검색일별이동"
        Me.Mnu검색일별이동.Size = New System.Drawing.Size(302, 22)
        Me.Mnu검색일별이동.Text = "일별보기 해당일자로 이동(&G)"
        '
        'gb검색기간1
        '
        Me.gb검색기간1.Controls.Add(Me.Label1)
        Me.gb검색기간1.Controls.Add(Me.dtpFindLast)
        Me.gb검색기간1.Controls.Add(Me.dtpFindFirst)
        Me.gb검색기간1.Controls.Add(Me.chk전체검색)
        Me.gb검색기간1.Controls.Add(Me.Pnl이전까지)
        Me.gb검색기간1.Location = New System.Drawing.Point(557, 6)
        Me.gb검색기간1.Name = "gb검색기간1"
        Me.gb검색기간1.Size = New System.Drawing.Size(220, 72)
        Me.gb검색기간1.TabIndex = 5
        Me.gb검색기간1.TabStop = False
        Me.gb검색기간1.Text = "검색기간"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(100, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "~"
        '
        'dtpFindLast
        '
        Me.dtpFindLast.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFindLast.Location = New System.Drawing.Point(124, 40)
        Me.dtpFindLast.Name = "dtpFindLast"
        Me.dtpFindLast.Size = New System.Drawing.Size(88, 21)
        Me.dtpFindLast.TabIndex = 5
        '
        'dtpFindFirst
        '
        Me.dtpFindFirst.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFindFirst.Location = New System.Drawing.Point(8, 40)
        Me.dtpFindFirst.Name = "dtpFindFirst"
        Me.dtpFindFirst.Size = New System.Drawing.Size(88, 21)
        Me.dtpFindFirst.TabIndex = 4
        '
        'chk전체검색
        '
        Me.chk전체검색.AutoSize = True
        Me.chk전체검색.Checked = True
        Me.chk전체검색.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk전체검색.Location = New System.Drawing.Point(9, 21)
        Me.chk전체검색.Name = "chk전체검색"
        Me.chk전체검색.Size = New System.Drawing.Size(48, 16)
        Me.chk전체검색.TabIndex = 0
        Me.chk전체검색.Text = "전체"
        Me.chk전체검색.UseVisualStyleBackColor = True
        '
        'Pnl이전까지
        '
        Me.Pnl이전까지.Controls.Add(Me.chk이전까지)
        Me.Pnl이전까지.Controls.Add(Me.dtp이전까지)
        Me.Pnl이전까지.Controls.Add(Me.Label2)
        Me.Pnl이전까지.Location = New System.Drawing.Point(6, 16)
        Me.Pnl이전까지.Name = "Pnl이전까지"
        Me.Pnl이전까지.Size = New System.Drawing.Size(202, 24)
        Me.Pnl이전까지.TabIndex = 7
        Me.Pnl이전까지.Visible = False
        '
        'chk이전까지
        '
        Me.chk이전까지.AutoSize = True
        Me.chk이전까지.Location = New System.Drawing.Point(4, 6)
        Me.chk이전까지.Name = "chk이전까지"
        Me.chk이전까지.Size = New System.Drawing.Size(15, 14)
        Me.chk이전까지.TabIndex = 1
        Me.chk이전까지.UseVisualStyleBackColor = True
        '
        'dtp이전까지
        '
        Me.dtp이전까지.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp이전까지.Location = New System.Drawing.Point(28, 2)
        Me.dtp이전까지.Name = "dtp이전까지"
        Me.dtp이전까지.Size = New System.Drawing.Size(88, 21)
        Me.dtp이전까지.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(116, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "이전까지"
        '
        'LblFindSu
        '
        Me.LblFindSu.Location = New System.Drawing.Point(576, 82)
        Me.LblFindSu.Name = "LblFindSu"
        Me.LblFindSu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblFindSu.Size = New System.Drawing.Size(198, 12)
        Me.LblFindSu.TabIndex = 9
        Me.LblFindSu.Text = "현위치/총건수 : 0/0"
        '
        'gb검색방법
        '
        Me.gb검색방법.Controls.Add(Me.rbtn미완료검색)
        Me.gb검색방법.Controls.Add(Me.rbtn완료검색)
        Me.gb검색방법.Controls.Add(Me.rbtn내용검색)
        Me.gb검색방법.Location = New System.Drawing.Point(223, 5)
        Me.gb검색방법.Name = "gb검색방법"
        Me.gb검색방법.Size = New System.Drawing.Size(70, 72)
        Me.gb검색방법.TabIndex = 10
        Me.gb검색방법.TabStop = False
        Me.gb검색방법.Text = "검색방법"
        '
        'rbtn미완료검색
        '
        Me.rbtn미완료검색.AutoSize = True
        Me.rbtn미완료검색.Location = New System.Drawing.Point(6, 51)
        Me.rbtn미완료검색.Name = "rbtn미완료검색"
        Me.rbtn미완료검색.Size = New System.Drawing.Size(59, 16)
        Me.rbtn미완료검색.TabIndex = 7
        Me.rbtn미완료검색.Text = "미완료"
        Me.TT1.SetToolTip(Me.rbtn미완료검색, "일정 중 미완료된 일정을 검색함")
        Me.rbtn미완료검색.UseVisualStyleBackColor = True
        '
        'rbtn완료검색
        '
        Me.rbtn완료검색.AutoSize = True
        Me.rbtn완료검색.Location = New System.Drawing.Point(6, 32)
        Me.rbtn완료검색.Name = "rbtn완료검색"
        Me.rbtn완료검색.Size = New System.Drawing.Size(47, 16)
        Me.rbtn완료검색.TabIndex = 6
        Me.rbtn완료검색.Text = "완료"
        Me.TT1.SetToolTip(Me.rbtn완료검색, "일정 중 완료된 일정을 검색함")
        Me.rbtn완료검색.UseVisualStyleBackColor = True
        '
        'rbtn내용검색
        '
        Me.rbtn내용검색.AutoSize = True
        Me.rbtn내용검색.Location = New System.Drawing.Point(6, 14)
        Me.rbtn내용검색.Name = "rbtn내용검색"
        Me.rbtn내용검색.Size = New System.Drawing.Size(47, 16)
        Me.rbtn내용검색.TabIndex = 5
        Me.rbtn내용검색.Text = "내용"
        Me.TT1.SetToolTip(Me.rbtn내용검색, "원하는 내용을 입력해 검색함")
        Me.rbtn내용검색.UseVisualStyleBackColor = True
        '
        'TT1
        '
        Me.TT1.AutoPopDelay = 5000
        Me.TT1.InitialDelay = 500
        Me.TT1.ReshowDelay = 100
        '
        'txtFind3
        '
        Me.txtFind3.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind3.Location = New System.Drawing.Point(80, 40)
        Me.txtFind3.Name = "txtFind3"
        Me.txtFind3.Size = New System.Drawing.Size(72, 21)
        Me.txtFind3.TabIndex = 6
        Me.TT1.SetToolTip(Me.txtFind3, "검색란3. 입력된검색어 포함해 검색")
        '
        'txtFind2
        '
        Me.txtFind2.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind2.Location = New System.Drawing.Point(8, 40)
        Me.txtFind2.Name = "txtFind2"
        Me.txtFind2.Size = New System.Drawing.Size(72, 21)
        Me.txtFind2.TabIndex = 5
        Me.TT1.SetToolTip(Me.txtFind2, "검색란2. 입력된검색어 포함해 검색")
        '
        'txtFind
        '
        Me.txtFind.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtFind.Location = New System.Drawing.Point(8, 18)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(144, 21)
        Me.txtFind.TabIndex = 4
        Me.TT1.SetToolTip(Me.txtFind, "3개의 검색란이 공백이면 전체내용검색")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn역순)
        Me.GroupBox1.Controls.Add(Me.rbtn정순)
        Me.GroupBox1.Location = New System.Drawing.Point(781, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(56, 72)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "정렬"
        '
        'rbtn역순
        '
        Me.rbtn역순.AutoSize = True
        Me.rbtn역순.Location = New System.Drawing.Point(6, 43)
        Me.rbtn역순.Name = "rbtn역순"
        Me.rbtn역순.Size = New System.Drawing.Size(47, 16)
        Me.rbtn역순.TabIndex = 6
        Me.rbtn역순.Text = "역순"
        Me.rbtn역순.UseVisualStyleBackColor = True
        '
        'rbtn정순
        '
        Me.rbtn정순.AutoSize = True
        Me.rbtn정순.Checked = True
        Me.rbtn정순.Location = New System.Drawing.Point(6, 22)
        Me.rbtn정순.Name = "rbtn정순"
        Me.rbtn정순.Size = New System.Drawing.Size(47, 16)
        Me.rbtn정순.TabIndex = 5
        Me.rbtn정순.TabStop = True
        Me.rbtn정순.Text = "정순"
        Me.rbtn정순.UseVisualStyleBackColor = True
        '
        'ToolTipCell
        '
        Me.ToolTipCell.AutoPopDelay = 20000
        Me.ToolTipCell.InitialDelay = 500
        Me.ToolTipCell.ReshowDelay = 100
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtFind3)
        Me.GroupBox2.Controls.Add(Me.txtFind2)
        Me.GroupBox2.Controls.Add(Me.btnFind)
        Me.GroupBox2.Controls.Add(Me.txtFind)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(217, 72)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(156, 18)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(52, 42)
        Me.btnFind.TabIndex = 7
        Me.btnFind.Text = "검색"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'frmFind
        '
        Me.AcceptButton = Me.btnFind
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(856, 499)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gb검색방법)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblFindSu)
        Me.Controls.Add(Me.gb검색기간1)
        Me.Controls.Add(Me.PnlFind)
        Me.Controls.Add(Me.gb검색대상)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFind"
        Me.Text = "통합검색"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gb검색대상.ResumeLayout(False)
        Me.gb검색대상.PerformLayout()
        Me.PnlFind.ResumeLayout(False)
        CType(Me.GrdFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMU검색.ResumeLayout(False)
        Me.gb검색기간1.ResumeLayout(False)
        Me.gb검색기간1.PerformLayout()
        Me.Pnl이전까지.ResumeLayout(False)
        Me.Pnl이전까지.PerformLayout()
        Me.gb검색방법.ResumeLayout(False)
        Me.gb검색방법.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
