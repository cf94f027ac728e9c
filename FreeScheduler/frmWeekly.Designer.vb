Partial Class frmWeekly
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWeekly))
        Me.mnuMonthWordWrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진글자굵게 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진완료표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu추진삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMU추진 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu추진사항인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진내용한줄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu추진링크연결 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu완료숨김 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrdTodo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GrdCategoryHoliday = New System.Windows.Forms.DataGridView()
        Me.na = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.체크 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GrdCategoryiLjung = New System.Windows.Forms.DataGridView()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mnu일메모인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDayWordWrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDayMemoScrollBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일메모삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일메모추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmu일메모 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.txtDayMemo = New System.Windows.Forms.TextBox()
        Me.Mnu월메모인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.picTopHide = New System.Windows.Forms.PictureBox()
        Me.ToolTipCell = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTipGita = New System.Windows.Forms.ToolTip(Me.components)
        Me.picHolidayAll = New System.Windows.Forms.PictureBox()
        Me.piciLjungAll = New System.Windows.Forms.PictureBox()
        Me.picLeftHide = New System.Windows.Forms.PictureBox()
        Me.rbtnW1 = New System.Windows.Forms.RadioButton()
        Me.rbtnW2 = New System.Windows.Forms.RadioButton()
        Me.rbtnW3 = New System.Windows.Forms.RadioButton()
        Me.rbtnW4 = New System.Windows.Forms.RadioButton()
        Me.lblGrdCellTooltip = New System.Windows.Forms.Label()
        Me.lblDayMe = New System.Windows.Forms.Label()
        Me.pnlDayMemo = New System.Windows.Forms.Panel()
        Me.lblMonthMe = New System.Windows.Forms.Label()
        Me.pnlMonthMemo = New System.Windows.Forms.Panel()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.pnlTodo = New System.Windows.Forms.Panel()
        Me.lblCategoryHolid = New System.Windows.Forms.Label()
        Me.pnlCategoryHoliday = New System.Windows.Forms.Panel()
        Me.lblCategoryiLju = New System.Windows.Forms.Label()
        Me.chk완료 = New System.Windows.Forms.CheckBox()
        Me.chk미완료 = New System.Windows.Forms.CheckBox()
        Me.pnlCategoryiLjung = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.spcWeekly6 = New System.Windows.Forms.SplitContainer()
        Me.spcWeekly5 = New System.Windows.Forms.SplitContainer()
        Me.spcWeekly4 = New System.Windows.Forms.SplitContainer()
        Me.spcWeekly3 = New System.Windows.Forms.SplitContainer()
        Me.MnuMonthMemoScrollBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu월메모삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu내용한줄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu글자굵게 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu링크5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크연결 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu선택일인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu완료표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuLunarView = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정이동및복사 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일정삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMU주간보기 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu일정복사 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTimeView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeekNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStartSunday = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLeftHide = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuScreenPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일별화면이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu월메모추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmu월메모 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.txtMonthMemo = New System.Windows.Forms.TextBox()
        Me.Pnlcalen = New System.Windows.Forms.Panel()
        Me.spcWeekly2 = New System.Windows.Forms.SplitContainer()
        Me.PnlCal = New System.Windows.Forms.Panel()
        Me.WeekCalen = New System.Windows.Forms.MonthCalendar()
        Me.pnlSelect = New System.Windows.Forms.Panel()
        Me.btn이전주 = New System.Windows.Forms.Button()
        Me.btn다음주 = New System.Windows.Forms.Button()
        Me.btn오늘 = New System.Windows.Forms.Button()
        Me.picCategoryiLjung = New System.Windows.Forms.PictureBox()
        Me.pinCategoryHoliday = New System.Windows.Forms.PictureBox()
        Me.picTodo = New System.Windows.Forms.PictureBox()
        Me.picMonthMemo = New System.Windows.Forms.PictureBox()
        Me.picDayMemo = New System.Windows.Forms.PictureBox()
        Me.chkCategoriHoliday = New System.Windows.Forms.CheckBox()
        Me.chkTodo = New System.Windows.Forms.CheckBox()
        Me.chkMonthMemo = New System.Windows.Forms.CheckBox()
        Me.chkDayMemo = New System.Windows.Forms.CheckBox()
        Me.chkCategoryiLjung = New System.Windows.Forms.CheckBox()
        Me.spcWeekly1 = New System.Windows.Forms.SplitContainer()
        Me.Tmr주간특기알람임시 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CMU추진.SuspendLayout()
        CType(Me.GrdTodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCategoryHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCategoryiLjung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Cmu일메모.SuspendLayout()
        CType(Me.picTopHide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHolidayAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.piciLjungAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeftHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDayMemo.SuspendLayout()
        Me.pnlMonthMemo.SuspendLayout()
        Me.pnlTodo.SuspendLayout()
        Me.pnlCategoryHoliday.SuspendLayout()
        Me.pnlCategoryiLjung.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.spcWeekly6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcWeekly6.SuspendLayout()
        CType(Me.spcWeekly5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcWeekly5.SuspendLayout()
        CType(Me.spcWeekly4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcWeekly4.SuspendLayout()
        CType(Me.spcWeekly3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcWeekly3.SuspendLayout()
        Me.CMU주간보기.SuspendLayout()
        Me.Cmu월메모.SuspendLayout()
        CType(Me.spcWeekly2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcWeekly2.Panel1.SuspendLayout()
        Me.spcWeekly2.SuspendLayout()
        Me.PnlCal.SuspendLayout()
        Me.pnlSelect.SuspendLayout()
        CType(Me.picCategoryiLjung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pinCategoryHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMonthMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDayMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spcWeekly1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcWeekly1.Panel1.SuspendLayout()
        Me.spcWeekly1.Panel2.SuspendLayout()
        Me.spcWeekly1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMonthWordWrap
        '
        Me.mnuMonthWordWrap.CheckOnClick = True
        Me.mnuMonthWordWrap.Name = "mnuMonthWordWrap"
        Me.mnuMonthWordWrap.Size = New System.Drawing.Size(150, 22)
        Me.mnuMonthWordWrap.Text = "자동줄바꿈"
        '
        'Mnu추진글자굵게
        '
        Me.Mnu추진글자굵게.Name = "Mnu추진글자굵게"
        Me.Mnu추진글자굵게.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진글자굵게.Text = "글자굵게 및 해제"
        '
        'Mnu추진완료표시
        '
        Me.Mnu추진완료표시.Name = "Mnu추진완료표시"
        Me.Mnu추진완료표시.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진완료표시.Text = "완료표시 및 해제"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(282, 6)
        '
        'Mnu추진삭제
        '
        Me.Mnu추진삭제.Name = "Mnu추진삭제"
        Me.Mnu추진삭제.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진삭제.Text = "추진사항 삭제"
        '
        'Mnu추진수정
        '
        Me.Mnu추진수정.Name = "Mnu추진수정"
        Me.Mnu추진수정.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진수정.Text = "추진사항 수정"
        '
        'Mnu추진추가
        '
        Me.Mnu추진추가.Name = "Mnu추진추가"
        Me.Mnu추진추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.Mnu추진추가.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진추가.Text = "추진사항 추가"
        '
        'CMU추진
        '
        Me.CMU추진.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu추진추가, Me.Mnu추진수정, Me.Mnu추진삭제, Me.ToolStripSeparator17, Me.Mnu추진완료표시, Me.Mnu추진글자굵게, Me.Mnu추진사항인쇄, Me.Mnu추진내용한줄, Me.ToolStripSeparator9, Me.Mnu추진링크연결, Me.ToolStripSeparator18, Me.Mnu완료숨김})
        Me.CMU추진.Name = "CMU일정"
        Me.CMU추진.Size = New System.Drawing.Size(286, 220)
        '
        'Mnu추진사항인쇄
        '
        Me.Mnu추진사항인쇄.Name = "Mnu추진사항인쇄"
        Me.Mnu추진사항인쇄.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진사항인쇄.Text = "추진사항 인쇄"
        '
        'Mnu추진내용한줄
        '
        Me.Mnu추진내용한줄.CheckOnClick = True
        Me.Mnu추진내용한줄.Name = "Mnu추진내용한줄"
        Me.Mnu추진내용한줄.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진내용한줄.Text = "추진내용 한줄로"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(282, 6)
        '
        'Mnu추진링크연결
        '
        Me.Mnu추진링크연결.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu추진링크1, Me.Mnu추진링크2, Me.Mnu추진링크3, Me.Mnu추진링크4, Me.Mnu추진링크5})
        Me.Mnu추진링크연결.Name = "Mnu추진링크연결"
        Me.Mnu추진링크연결.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진링크연결.Text = "링크 연결"
        '
        'Mnu추진링크1
        '
        Me.Mnu추진링크1.Name = "Mnu추진링크1"
        Me.Mnu추진링크1.Size = New System.Drawing.Size(105, 22)
        Me.Mnu추진링크1.Text = "링크1"
        '
        'Mnu추진링크2
        '
        Me.Mnu추진링크2.Name = "Mnu추진링크2"
        Me.Mnu추진링크2.Size = New System.Drawing.Size(105, 22)
        Me.Mnu추진링크2.Text = "링크2"
        '
        'Mnu추진링크3
        '
        Me.Mnu추진링크3.Name = "Mnu추진링크3"
        Me.Mnu추진링크3.Size = New System.Drawing.Size(105, 22)
        Me.Mnu추진링크3.Text = "링크3"
        '
        'Mnu추진링크4
        '
        Me.Mnu추진링크4.Name = "Mnu추진링크4"
        Me.Mnu추진링크4.Size = New System.Drawing.Size(105, 22)
        Me.Mnu추진링크4.Text = "링크4"
        '
        'Mnu추진링크5
        '
        Me.Mnu추진링크5.Name = "Mnu추진링크5"
        Me.Mnu추진링크5.Size = New System.Drawing.Size(105, 22)
        Me.Mnu추진링크5.Text = "링크5"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(282, 6)
        '
        'Mnu완료숨김
        '
        Me.Mnu완료숨김.CheckOnClick = True
        Me.Mnu완료숨김.Name = "Mnu완료숨김"
        Me.Mnu완료숨김.Size = New System.Drawing.Size(285, 22)
        Me.Mnu완료숨김.Text = "추진사항 완료시 숨김(완료 0일후 부터)"
        Me.Mnu완료숨김.ToolTipText = "0일후부터의 일자수정은 옵션에서 설정"
        '
        'GrdTodo
        '
        Me.GrdTodo.AllowDrop = True
        Me.GrdTodo.AllowUserToAddRows = False
        Me.GrdTodo.AllowUserToDeleteRows = False
        Me.GrdTodo.AllowUserToOrderColumns = True
        Me.GrdTodo.BackgroundColor = System.Drawing.Color.White
        Me.GrdTodo.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdTodo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GrdTodo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdTodo.ContextMenuStrip = Me.CMU추진
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdTodo.DefaultCellStyle = DataGridViewCellStyle5
        Me.GrdTodo.GridColor = System.Drawing.SystemColors.Control
        Me.GrdTodo.Location = New System.Drawing.Point(686, 374)
        Me.GrdTodo.Name = "GrdTodo"
        Me.GrdTodo.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTodo.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GrdTodo.RowTemplate.Height = 23
        Me.GrdTodo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdTodo.ShowCellToolTips = False
        Me.GrdTodo.Size = New System.Drawing.Size(194, 39)
        Me.GrdTodo.TabIndex = 108
        Me.GrdTodo.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Width = 5
        '
        'GrdCategoryHoliday
        '
        Me.GrdCategoryHoliday.AllowUserToAddRows = False
        Me.GrdCategoryHoliday.AllowUserToDeleteRows = False
        Me.GrdCategoryHoliday.BackgroundColor = System.Drawing.Color.White
        Me.GrdCategoryHoliday.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdCategoryHoliday.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdCategoryHoliday.ColumnHeadersVisible = False
        Me.GrdCategoryHoliday.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.GrdCategoryHoliday.Location = New System.Drawing.Point(686, 304)
        Me.GrdCategoryHoliday.MultiSelect = False
        Me.GrdCategoryHoliday.Name = "GrdCategoryHoliday"
        Me.GrdCategoryHoliday.ReadOnly = True
        Me.GrdCategoryHoliday.RowHeadersVisible = False
        Me.GrdCategoryHoliday.RowTemplate.Height = 23
        Me.GrdCategoryHoliday.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdCategoryHoliday.Size = New System.Drawing.Size(194, 44)
        Me.GrdCategoryHoliday.TabIndex = 107
        Me.GrdCategoryHoliday.Visible = False
        '
        'na
        '
        Me.na.HeaderText = "Column1"
        Me.na.Name = "na"
        Me.na.ReadOnly = True
        '
        'id
        '
        Me.id.HeaderText = "Column1"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        '
        '체크
        '
        Me.체크.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.체크.HeaderText = "Column1"
        Me.체크.Name = "체크"
        Me.체크.ReadOnly = True
        Me.체크.Width = 5
        '
        'GrdCategoryiLjung
        '
        Me.GrdCategoryiLjung.AllowUserToAddRows = False
        Me.GrdCategoryiLjung.AllowUserToDeleteRows = False
        Me.GrdCategoryiLjung.BackgroundColor = System.Drawing.Color.White
        Me.GrdCategoryiLjung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdCategoryiLjung.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdCategoryiLjung.ColumnHeadersVisible = False
        Me.GrdCategoryiLjung.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.체크, Me.id, Me.code, Me.na})
        Me.GrdCategoryiLjung.Location = New System.Drawing.Point(686, 202)
        Me.GrdCategoryiLjung.MultiSelect = False
        Me.GrdCategoryiLjung.Name = "GrdCategoryiLjung"
        Me.GrdCategoryiLjung.ReadOnly = True
        Me.GrdCategoryiLjung.RowHeadersVisible = False
        Me.GrdCategoryiLjung.RowTemplate.Height = 23
        Me.GrdCategoryiLjung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdCategoryiLjung.Size = New System.Drawing.Size(194, 64)
        Me.GrdCategoryiLjung.TabIndex = 106
        Me.GrdCategoryiLjung.Visible = False
        '
        'code
        '
        Me.code.HeaderText = "Column1"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'Mnu일메모인쇄
        '
        Me.Mnu일메모인쇄.Name = "Mnu일메모인쇄"
        Me.Mnu일메모인쇄.Size = New System.Drawing.Size(150, 22)
        Me.Mnu일메모인쇄.Text = "오늘메모 인쇄"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(147, 6)
        '
        'mnuDayWordWrap
        '
        Me.mnuDayWordWrap.CheckOnClick = True
        Me.mnuDayWordWrap.Name = "mnuDayWordWrap"
        Me.mnuDayWordWrap.Size = New System.Drawing.Size(150, 22)
        Me.mnuDayWordWrap.Text = "자동줄바꿈"
        '
        'MnuDayMemoScrollBar
        '
        Me.MnuDayMemoScrollBar.CheckOnClick = True
        Me.MnuDayMemoScrollBar.Name = "MnuDayMemoScrollBar"
        Me.MnuDayMemoScrollBar.Size = New System.Drawing.Size(150, 22)
        Me.MnuDayMemoScrollBar.Text = "스크롤바 표시"
        '
        'Mnu일메모삭제
        '
        Me.Mnu일메모삭제.Name = "Mnu일메모삭제"
        Me.Mnu일메모삭제.Size = New System.Drawing.Size(150, 22)
        Me.Mnu일메모삭제.Text = "일메모 삭제"
        '
        'Mnu일메모추가
        '
        Me.Mnu일메모추가.Name = "Mnu일메모추가"
        Me.Mnu일메모추가.Size = New System.Drawing.Size(150, 22)
        Me.Mnu일메모추가.Text = "일메모 추가"
        '
        'Cmu일메모
        '
        Me.Cmu일메모.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu일메모추가, Me.Mnu일메모삭제, Me.MnuDayMemoScrollBar, Me.mnuDayWordWrap, Me.ToolStripSeparator14, Me.Mnu일메모인쇄})
        Me.Cmu일메모.Name = "CMU일정"
        Me.Cmu일메모.Size = New System.Drawing.Size(151, 120)
        '
        'txtDayMemo
        '
        Me.txtDayMemo.BackColor = System.Drawing.Color.White
        Me.txtDayMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDayMemo.ContextMenuStrip = Me.Cmu일메모
        ' Mono gives a TextBox its own ContextMenu, which would be shown instead of the strip.
        Me.txtDayMemo.ContextMenu = Nothing
        Me.txtDayMemo.Location = New System.Drawing.Point(684, 26)
        Me.txtDayMemo.Multiline = True
        Me.txtDayMemo.Name = "txtDayMemo"
        Me.txtDayMemo.ReadOnly = True
        Me.txtDayMemo.Size = New System.Drawing.Size(194, 45)
        Me.txtDayMemo.TabIndex = 105
        Me.txtDayMemo.Text = "일메모"
        Me.txtDayMemo.Visible = False
        '
        'Mnu월메모인쇄
        '
        Me.Mnu월메모인쇄.Name = "Mnu월메모인쇄"
        Me.Mnu월메모인쇄.Size = New System.Drawing.Size(150, 22)
        Me.Mnu월메모인쇄.Text = "이달메모 인쇄"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(147, 6)
        '
        'picTopHide
        '
        Me.picTopHide.Image = My.Resources.Resources.triangletop16_2
        Me.picTopHide.Location = New System.Drawing.Point(623, 32)
        Me.picTopHide.Name = "picTopHide"
        Me.picTopHide.Size = New System.Drawing.Size(18, 16)
        Me.picTopHide.TabIndex = 118
        Me.picTopHide.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picTopHide, "화면 상단 항목을 숨기고 좌측 항목을 표시합니다.")
        Me.picTopHide.Visible = False
        '
        'ToolTipCell
        '
        Me.ToolTipCell.AutomaticDelay = 1000
        Me.ToolTipCell.AutoPopDelay = 20000
        Me.ToolTipCell.InitialDelay = 500
        Me.ToolTipCell.ReshowDelay = 200
        Me.ToolTipCell.ShowAlways = True
        '
        'ToolTipGita
        '
        Me.ToolTipGita.AutomaticDelay = 1000
        Me.ToolTipGita.AutoPopDelay = 20000
        Me.ToolTipGita.InitialDelay = 500
        Me.ToolTipGita.ReshowDelay = 200
        Me.ToolTipGita.ShowAlways = True
        '
        'picHolidayAll
        '
        Me.picHolidayAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.picHolidayAll.Image = My.Resources.Resources.chk31
        Me.picHolidayAll.Location = New System.Drawing.Point(247, 0)
        Me.picHolidayAll.Name = "picHolidayAll"
        Me.picHolidayAll.Size = New System.Drawing.Size(20, 20)
        Me.picHolidayAll.TabIndex = 96
        Me.picHolidayAll.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picHolidayAll, "전체 체크 및 해제")
        '
        'piciLjungAll
        '
        Me.piciLjungAll.Image = My.Resources.Resources.chk31
        Me.piciLjungAll.Location = New System.Drawing.Point(122, 0)
        Me.piciLjungAll.Name = "piciLjungAll"
        Me.piciLjungAll.Size = New System.Drawing.Size(20, 20)
        Me.piciLjungAll.TabIndex = 101
        Me.piciLjungAll.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.piciLjungAll, "전체 체크 및 해제")
        '
        'picLeftHide
        '
        Me.picLeftHide.Image = My.Resources.Resources.triangleleft16_1
        Me.picLeftHide.Location = New System.Drawing.Point(564, 45)
        Me.picLeftHide.Name = "picLeftHide"
        Me.picLeftHide.Size = New System.Drawing.Size(18, 16)
        Me.picLeftHide.TabIndex = 100
        Me.picLeftHide.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picLeftHide, "화면 좌측항목을 숨기고 상단항목을 보여줍니다")
        '
        'rbtnW1
        '
        Me.rbtnW1.AutoSize = True
        Me.rbtnW1.Location = New System.Drawing.Point(11, 33)
        Me.rbtnW1.Name = "rbtnW1"
        Me.rbtnW1.Size = New System.Drawing.Size(41, 16)
        Me.rbtnW1.TabIndex = 107
        Me.rbtnW1.TabStop = True
        Me.rbtnW1.Text = "1주"
        Me.ToolTipGita.SetToolTip(Me.rbtnW1, "1주 보기")
        Me.rbtnW1.UseVisualStyleBackColor = True
        '
        'rbtnW2
        '
        Me.rbtnW2.AutoSize = True
        Me.rbtnW2.Location = New System.Drawing.Point(56, 33)
        Me.rbtnW2.Name = "rbtnW2"
        Me.rbtnW2.Size = New System.Drawing.Size(41, 16)
        Me.rbtnW2.TabIndex = 108
        Me.rbtnW2.TabStop = True
        Me.rbtnW2.Text = "2주"
        Me.ToolTipGita.SetToolTip(Me.rbtnW2, "2주 보기")
        Me.rbtnW2.UseVisualStyleBackColor = True
        '
        'rbtnW3
        '
        Me.rbtnW3.AutoSize = True
        Me.rbtnW3.Location = New System.Drawing.Point(101, 33)
        Me.rbtnW3.Name = "rbtnW3"
        Me.rbtnW3.Size = New System.Drawing.Size(41, 16)
        Me.rbtnW3.TabIndex = 109
        Me.rbtnW3.TabStop = True
        Me.rbtnW3.Text = "3주"
        Me.ToolTipGita.SetToolTip(Me.rbtnW3, "3주 보기")
        Me.rbtnW3.UseVisualStyleBackColor = True
        '
        'rbtnW4
        '
        Me.rbtnW4.AutoSize = True
        Me.rbtnW4.Location = New System.Drawing.Point(146, 33)
        Me.rbtnW4.Name = "rbtnW4"
        Me.rbtnW4.Size = New System.Drawing.Size(41, 16)
        Me.rbtnW4.TabIndex = 110
        Me.rbtnW4.TabStop = True
        Me.rbtnW4.Text = "4주"
        Me.ToolTipGita.SetToolTip(Me.rbtnW4, "4주 보기")
        Me.rbtnW4.UseVisualStyleBackColor = True
        '
        'lblGrdCellTooltip
        '
        Me.lblGrdCellTooltip.AutoSize = True
        Me.lblGrdCellTooltip.Location = New System.Drawing.Point(609, 515)
        Me.lblGrdCellTooltip.Name = "lblGrdCellTooltip"
        Me.lblGrdCellTooltip.Size = New System.Drawing.Size(285, 12)
        Me.lblGrdCellTooltip.TabIndex = 119
        Me.lblGrdCellTooltip.Text = "동일한셀에서 툴팁한번만 선택되게. 그리드와셀저장"
        Me.lblGrdCellTooltip.Visible = False
        '
        'lblDayMe
        '
        Me.lblDayMe.Location = New System.Drawing.Point(2, 4)
        Me.lblDayMe.Name = "lblDayMe"
        Me.lblDayMe.Size = New System.Drawing.Size(135, 12)
        Me.lblDayMe.TabIndex = 86
        Me.lblDayMe.Text = "일메모"
        '
        'pnlDayMemo
        '
        Me.pnlDayMemo.Controls.Add(Me.lblDayMe)
        Me.pnlDayMemo.Location = New System.Drawing.Point(613, 3)
        Me.pnlDayMemo.Name = "pnlDayMemo"
        Me.pnlDayMemo.Size = New System.Drawing.Size(267, 20)
        Me.pnlDayMemo.TabIndex = 117
        Me.pnlDayMemo.Visible = False
        '
        'lblMonthMe
        '
        Me.lblMonthMe.Location = New System.Drawing.Point(3, 4)
        Me.lblMonthMe.Name = "lblMonthMe"
        Me.lblMonthMe.Size = New System.Drawing.Size(154, 12)
        Me.lblMonthMe.TabIndex = 87
        Me.lblMonthMe.Text = "월메모"
        '
        'pnlMonthMemo
        '
        Me.pnlMonthMemo.Controls.Add(Me.lblMonthMe)
        Me.pnlMonthMemo.Location = New System.Drawing.Point(611, 77)
        Me.pnlMonthMemo.Name = "pnlMonthMemo"
        Me.pnlMonthMemo.Size = New System.Drawing.Size(267, 20)
        Me.pnlMonthMemo.TabIndex = 116
        Me.pnlMonthMemo.Visible = False
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(3, 3)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(81, 15)
        Me.lblTo.TabIndex = 90
        Me.lblTo.Text = "추진사항"
        '
        'pnlTodo
        '
        Me.pnlTodo.Controls.Add(Me.lblTo)
        Me.pnlTodo.Location = New System.Drawing.Point(618, 354)
        Me.pnlTodo.Name = "pnlTodo"
        Me.pnlTodo.Size = New System.Drawing.Size(267, 20)
        Me.pnlTodo.TabIndex = 115
        Me.pnlTodo.Visible = False
        '
        'lblCategoryHolid
        '
        Me.lblCategoryHolid.Location = New System.Drawing.Point(3, 3)
        Me.lblCategoryHolid.Name = "lblCategoryHolid"
        Me.lblCategoryHolid.Size = New System.Drawing.Size(110, 15)
        Me.lblCategoryHolid.TabIndex = 95
        Me.lblCategoryHolid.Text = "특기사항 카테고리"
        '
        'pnlCategoryHoliday
        '
        Me.pnlCategoryHoliday.Controls.Add(Me.picHolidayAll)
        Me.pnlCategoryHoliday.Controls.Add(Me.lblCategoryHolid)
        Me.pnlCategoryHoliday.Location = New System.Drawing.Point(618, 274)
        Me.pnlCategoryHoliday.Name = "pnlCategoryHoliday"
        Me.pnlCategoryHoliday.Size = New System.Drawing.Size(267, 20)
        Me.pnlCategoryHoliday.TabIndex = 114
        Me.pnlCategoryHoliday.Visible = False
        '
        'lblCategoryiLju
        '
        Me.lblCategoryiLju.Location = New System.Drawing.Point(3, 4)
        Me.lblCategoryiLju.Name = "lblCategoryiLju"
        Me.lblCategoryiLju.Size = New System.Drawing.Size(94, 12)
        Me.lblCategoryiLju.TabIndex = 95
        Me.lblCategoryiLju.Text = "일정 카테고리"
        '
        'chk완료
        '
        Me.chk완료.AutoSize = True
        Me.chk완료.Location = New System.Drawing.Point(5, 3)
        Me.chk완료.Name = "chk완료"
        Me.chk완료.Size = New System.Drawing.Size(48, 16)
        Me.chk완료.TabIndex = 96
        Me.chk완료.Text = "완료"
        Me.chk완료.UseVisualStyleBackColor = True
        '
        'chk미완료
        '
        Me.chk미완료.AutoSize = True
        Me.chk미완료.Location = New System.Drawing.Point(58, 3)
        Me.chk미완료.Name = "chk미완료"
        Me.chk미완료.Size = New System.Drawing.Size(60, 16)
        Me.chk미완료.TabIndex = 95
        Me.chk미완료.Text = "미완료"
        Me.chk미완료.UseVisualStyleBackColor = True
        '
        'pnlCategoryiLjung
        '
        Me.pnlCategoryiLjung.Controls.Add(Me.Panel2)
        Me.pnlCategoryiLjung.Controls.Add(Me.lblCategoryiLju)
        Me.pnlCategoryiLjung.Location = New System.Drawing.Point(613, 172)
        Me.pnlCategoryiLjung.Name = "pnlCategoryiLjung"
        Me.pnlCategoryiLjung.Size = New System.Drawing.Size(267, 20)
        Me.pnlCategoryiLjung.TabIndex = 113
        Me.pnlCategoryiLjung.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.piciLjungAll)
        Me.Panel2.Controls.Add(Me.chk완료)
        Me.Panel2.Controls.Add(Me.chk미완료)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(125, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(142, 20)
        Me.Panel2.TabIndex = 99
        '
        'spcWeekly6
        '
        Me.spcWeekly6.Location = New System.Drawing.Point(825, 419)
        Me.spcWeekly6.Name = "spcWeekly6"
        Me.spcWeekly6.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spcWeekly6.Panel1MinSize = 0
        Me.spcWeekly6.Size = New System.Drawing.Size(63, 86)
        Me.spcWeekly6.SplitterDistance = 30
        Me.spcWeekly6.TabIndex = 112
        Me.spcWeekly6.Visible = False
        '
        'spcWeekly5
        '
        Me.spcWeekly5.Location = New System.Drawing.Point(756, 419)
        Me.spcWeekly5.Name = "spcWeekly5"
        Me.spcWeekly5.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spcWeekly5.Panel1MinSize = 0
        Me.spcWeekly5.Size = New System.Drawing.Size(63, 86)
        Me.spcWeekly5.SplitterDistance = 30
        Me.spcWeekly5.TabIndex = 111
        Me.spcWeekly5.Visible = False
        '
        'spcWeekly4
        '
        Me.spcWeekly4.Location = New System.Drawing.Point(687, 419)
        Me.spcWeekly4.Name = "spcWeekly4"
        Me.spcWeekly4.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spcWeekly4.Panel1MinSize = 0
        Me.spcWeekly4.Size = New System.Drawing.Size(63, 86)
        Me.spcWeekly4.SplitterDistance = 30
        Me.spcWeekly4.TabIndex = 110
        Me.spcWeekly4.Visible = False
        '
        'spcWeekly3
        '
        Me.spcWeekly3.Location = New System.Drawing.Point(618, 419)
        Me.spcWeekly3.Name = "spcWeekly3"
        Me.spcWeekly3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spcWeekly3.Panel1MinSize = 0
        Me.spcWeekly3.Size = New System.Drawing.Size(63, 86)
        Me.spcWeekly3.SplitterDistance = 30
        Me.spcWeekly3.TabIndex = 109
        Me.spcWeekly3.Visible = False
        '
        'MnuMonthMemoScrollBar
        '
        Me.MnuMonthMemoScrollBar.CheckOnClick = True
        Me.MnuMonthMemoScrollBar.Name = "MnuMonthMemoScrollBar"
        Me.MnuMonthMemoScrollBar.Size = New System.Drawing.Size(150, 22)
        Me.MnuMonthMemoScrollBar.Text = "스크롤바 표시"
        Me.MnuMonthMemoScrollBar.ToolTipText = "스크롤바를 표시합니다."
        '
        'Mnu월메모삭제
        '
        Me.Mnu월메모삭제.Name = "Mnu월메모삭제"
        Me.Mnu월메모삭제.Size = New System.Drawing.Size(150, 22)
        Me.Mnu월메모삭제.Text = "월메모 삭제"
        '
        'Mnu내용한줄
        '
        Me.Mnu내용한줄.CheckOnClick = True
        Me.Mnu내용한줄.Name = "Mnu내용한줄"
        Me.Mnu내용한줄.Size = New System.Drawing.Size(249, 22)
        Me.Mnu내용한줄.Text = "내용한줄로"
        '
        'Mnu글자굵게
        '
        Me.Mnu글자굵게.Name = "Mnu글자굵게"
        Me.Mnu글자굵게.Size = New System.Drawing.Size(249, 22)
        Me.Mnu글자굵게.Text = "글자굵게 및 해제(&B)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(246, 6)
        '
        'Mnu링크5
        '
        Me.Mnu링크5.Name = "Mnu링크5"
        Me.Mnu링크5.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크5.Text = "링크5"
        '
        'Mnu링크4
        '
        Me.Mnu링크4.Name = "Mnu링크4"
        Me.Mnu링크4.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크4.Text = "링크4"
        '
        'Mnu링크3
        '
        Me.Mnu링크3.Name = "Mnu링크3"
        Me.Mnu링크3.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크3.Text = "링크3"
        '
        'Mnu링크2
        '
        Me.Mnu링크2.Name = "Mnu링크2"
        Me.Mnu링크2.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크2.Text = "링크2"
        '
        'Mnu링크1
        '
        Me.Mnu링크1.Name = "Mnu링크1"
        Me.Mnu링크1.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크1.Text = "링크1"
        '
        'Mnu링크연결
        '
        Me.Mnu링크연결.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu링크1, Me.Mnu링크2, Me.Mnu링크3, Me.Mnu링크4, Me.Mnu링크5})
        Me.Mnu링크연결.Name = "Mnu링크연결"
        Me.Mnu링크연결.Size = New System.Drawing.Size(249, 22)
        Me.Mnu링크연결.Text = "링크 연결"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(246, 6)
        '
        'Mnu선택일인쇄
        '
        Me.Mnu선택일인쇄.Image = My.Resources.Resources.print
        Me.Mnu선택일인쇄.Name = "Mnu선택일인쇄"
        Me.Mnu선택일인쇄.Size = New System.Drawing.Size(249, 22)
        Me.Mnu선택일인쇄.Text = "선택일 일정 인쇄(&P)"
        '
        'Mnu완료표시
        '
        Me.Mnu완료표시.Name = "Mnu완료표시"
        Me.Mnu완료표시.Size = New System.Drawing.Size(249, 22)
        Me.Mnu완료표시.Text = "완료표시 및 해제(&Y)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(246, 6)
        '
        'MnuLunarView
        '
        Me.MnuLunarView.CheckOnClick = True
        Me.MnuLunarView.Image = My.Resources.Resources.moon1
        Me.MnuLunarView.Name = "MnuLunarView"
        Me.MnuLunarView.Size = New System.Drawing.Size(249, 22)
        Me.MnuLunarView.Text = "음력 전체 표시"
        '
        'Mnu일정이동및복사
        '
        Me.Mnu일정이동및복사.Name = "Mnu일정이동및복사"
        Me.Mnu일정이동및복사.Size = New System.Drawing.Size(249, 22)
        Me.Mnu일정이동및복사.Text = "일정 이동 및 복사(&M)"
        Me.Mnu일정이동및복사.ToolTipText = "선택일에 일정을 이동 및 복사합니다.(다중선택가능)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(246, 6)
        '
        'Mnu일정삭제
        '
        Me.Mnu일정삭제.Name = "Mnu일정삭제"
        Me.Mnu일정삭제.Size = New System.Drawing.Size(249, 22)
        Me.Mnu일정삭제.Text = "일정 삭제(&D)"
        '
        'Mnu일정수정
        '
        Me.Mnu일정수정.Name = "Mnu일정수정"
        Me.Mnu일정수정.Size = New System.Drawing.Size(249, 22)
        Me.Mnu일정수정.Text = "일정 수정(&E)"
        '
        'Mnu일정추가
        '
        Me.Mnu일정추가.Image = My.Resources.Resources.mem3
        Me.Mnu일정추가.Name = "Mnu일정추가"
        Me.Mnu일정추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.Mnu일정추가.Size = New System.Drawing.Size(249, 22)
        Me.Mnu일정추가.Text = "일정 추가(&A)"
        '
        'CMU주간보기
        '
        Me.CMU주간보기.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu일정추가, Me.Mnu일정수정, Me.Mnu일정삭제, Me.ToolStripSeparator8, Me.Mnu일정복사, Me.Mnu일정이동및복사, Me.ToolStripSeparator1, Me.Mnu완료표시, Me.Mnu선택일인쇄, Me.ToolStripSeparator2, Me.Mnu링크연결, Me.ToolStripSeparator7, Me.Mnu글자굵게, Me.Mnu내용한줄, Me.MnuLunarView, Me.MnuTimeView, Me.mnuWeekNum, Me.mnuStartSunday, Me.ToolStripSeparator6, Me.mnuLeftHide, Me.MnuExcel, Me.MnuScreenPrint, Me.Mnu일별화면이동})
        Me.CMU주간보기.Name = "CMU일정"
        Me.CMU주간보기.Size = New System.Drawing.Size(250, 430)
        '
        'Mnu일정복사
        '
        Me.Mnu일정복사.Name = "Mnu일정복사"
        Me.Mnu일정복사.Size = New System.Drawing.Size(249, 22)
        Me.Mnu일정복사.Text = "일정 복제(&C)"
        Me.Mnu일정복사.ToolTipText = "당일로 일정한건을 바로 복사합니다."
        '
        'MnuTimeView
        '
        Me.MnuTimeView.CheckOnClick = True
        Me.MnuTimeView.Image = My.Resources.Resources.Clock
        Me.MnuTimeView.Name = "MnuTimeView"
        Me.MnuTimeView.Size = New System.Drawing.Size(249, 22)
        Me.MnuTimeView.Text = "일정앞에 시간 표시"
        '
        'mnuWeekNum
        '
        Me.mnuWeekNum.CheckOnClick = True
        Me.mnuWeekNum.Name = "mnuWeekNum"
        Me.mnuWeekNum.Size = New System.Drawing.Size(249, 22)
        Me.mnuWeekNum.Text = "달력에 주번호 표시"
        '
        'mnuStartSunday
        '
        Me.mnuStartSunday.CheckOnClick = True
        Me.mnuStartSunday.Name = "mnuStartSunday"
        Me.mnuStartSunday.Size = New System.Drawing.Size(249, 22)
        Me.mnuStartSunday.Text = "시작요일 변경(일요일 or 월요일)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(246, 6)
        '
        'mnuLeftHide
        '
        Me.mnuLeftHide.CheckOnClick = True
        Me.mnuLeftHide.Name = "mnuLeftHide"
        Me.mnuLeftHide.Size = New System.Drawing.Size(249, 22)
        Me.mnuLeftHide.Text = "화면 좌측 항목 숨김"
        Me.mnuLeftHide.ToolTipText = "화면 좌측항목을 숨기고 상단항목을 보여줍니다."
        '
        'MnuExcel
        '
        Me.MnuExcel.Image = My.Resources.Resources.xls2
        Me.MnuExcel.Name = "MnuExcel"
        Me.MnuExcel.Size = New System.Drawing.Size(249, 22)
        Me.MnuExcel.Text = "현재화면 Excel로 내보내기"
        Me.MnuExcel.ToolTipText = "현재 보이는 화면 그대로 인쇄합니다."
        '
        'MnuScreenPrint
        '
        Me.MnuScreenPrint.Name = "MnuScreenPrint"
        Me.MnuScreenPrint.Size = New System.Drawing.Size(249, 22)
        Me.MnuScreenPrint.Text = "현재화면 그대로 인쇄"
        Me.MnuScreenPrint.ToolTipText = "현재 보이는 화면 그대로 인쇄합니다."
        '
        'Mnu일별화면이동
        '
        Me.Mnu일별화면이동.Image = CType(resources.GetObject("Mnu일별화면이동.Image"), System.Drawing.Image)
        Me.Mnu일별화면이동.Name = "Mnu일별화면이동"
        Me.Mnu일별화면이동.Size = New System.Drawing.Size(249, 22)
        Me.Mnu일별화면이동.Text = "해당일자의 일별보기로 이동"
        '
        'Mnu월메모추가
        '
        Me.Mnu월메모추가.Name = "Mnu월메모추가"
        Me.Mnu월메모추가.Size = New System.Drawing.Size(150, 22)
        Me.Mnu월메모추가.Text = "월메모 추가"
        '
        'Cmu월메모
        '
        Me.Cmu월메모.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu월메모추가, Me.Mnu월메모삭제, Me.MnuMonthMemoScrollBar, Me.mnuMonthWordWrap, Me.ToolStripSeparator15, Me.Mnu월메모인쇄})
        Me.Cmu월메모.Name = "CMU일정"
        Me.Cmu월메모.Size = New System.Drawing.Size(151, 120)
        '
        'txtMonthMemo
        '
        Me.txtMonthMemo.BackColor = System.Drawing.Color.White
        Me.txtMonthMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMonthMemo.ContextMenuStrip = Me.Cmu월메모
        ' Mono gives a TextBox its own ContextMenu, which would be shown instead of the strip.
        Me.txtMonthMemo.ContextMenu = Nothing
        Me.txtMonthMemo.Location = New System.Drawing.Point(684, 107)
        Me.txtMonthMemo.Multiline = True
        Me.txtMonthMemo.Name = "txtMonthMemo"
        Me.txtMonthMemo.ReadOnly = True
        Me.txtMonthMemo.Size = New System.Drawing.Size(194, 45)
        Me.txtMonthMemo.TabIndex = 104
        Me.txtMonthMemo.Text = "월메모"
        Me.txtMonthMemo.Visible = False
        '
        'Pnlcalen
        '
        Me.Pnlcalen.BackColor = System.Drawing.Color.Silver
        Me.Pnlcalen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnlcalen.Location = New System.Drawing.Point(0, 0)
        Me.Pnlcalen.Name = "Pnlcalen"
        Me.Pnlcalen.Size = New System.Drawing.Size(284, 533)
        Me.Pnlcalen.TabIndex = 7
        '
        'spcWeekly2
        '
        Me.spcWeekly2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcWeekly2.Location = New System.Drawing.Point(0, 0)
        Me.spcWeekly2.Name = "spcWeekly2"
        Me.spcWeekly2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcWeekly2.Panel1
        '
        Me.spcWeekly2.Panel1.Controls.Add(Me.PnlCal)
        Me.spcWeekly2.Size = New System.Drawing.Size(232, 533)
        Me.spcWeekly2.SplitterDistance = 297
        Me.spcWeekly2.TabIndex = 5
        '
        'PnlCal
        '
        Me.PnlCal.BackColor = System.Drawing.Color.White
        Me.PnlCal.Controls.Add(Me.WeekCalen)
        Me.PnlCal.Controls.Add(Me.pnlSelect)
        Me.PnlCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCal.Location = New System.Drawing.Point(0, 0)
        Me.PnlCal.Name = "PnlCal"
        Me.PnlCal.Size = New System.Drawing.Size(232, 297)
        Me.PnlCal.TabIndex = 5
        '
        'WeekCalen
        '
        Me.WeekCalen.Location = New System.Drawing.Point(6, 14)
        Me.WeekCalen.Margin = New System.Windows.Forms.Padding(3)
        Me.WeekCalen.MaxSelectionCount = 28
        Me.WeekCalen.Name = "WeekCalen"
        Me.WeekCalen.TabIndex = 102
        Me.WeekCalen.TitleBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.WeekCalen.TitleForeColor = System.Drawing.SystemColors.WindowText
        '
        'pnlSelect
        '
        Me.pnlSelect.Controls.Add(Me.rbtnW4)
        Me.pnlSelect.Controls.Add(Me.rbtnW3)
        Me.pnlSelect.Controls.Add(Me.rbtnW2)
        Me.pnlSelect.Controls.Add(Me.rbtnW1)
        Me.pnlSelect.Controls.Add(Me.btn이전주)
        Me.pnlSelect.Controls.Add(Me.btn다음주)
        Me.pnlSelect.Controls.Add(Me.btn오늘)
        Me.pnlSelect.Controls.Add(Me.picCategoryiLjung)
        Me.pnlSelect.Controls.Add(Me.pinCategoryHoliday)
        Me.pnlSelect.Controls.Add(Me.picTodo)
        Me.pnlSelect.Controls.Add(Me.picMonthMemo)
        Me.pnlSelect.Controls.Add(Me.picDayMemo)
        Me.pnlSelect.Controls.Add(Me.chkCategoriHoliday)
        Me.pnlSelect.Controls.Add(Me.chkTodo)
        Me.pnlSelect.Controls.Add(Me.chkMonthMemo)
        Me.pnlSelect.Controls.Add(Me.chkDayMemo)
        Me.pnlSelect.Controls.Add(Me.chkCategoryiLjung)
        Me.pnlSelect.Location = New System.Drawing.Point(18, 186)
        Me.pnlSelect.Name = "pnlSelect"
        Me.pnlSelect.Size = New System.Drawing.Size(197, 85)
        Me.pnlSelect.TabIndex = 101
        '
        'btn이전주
        '
        Me.btn이전주.Image = My.Resources.Resources.arrowleft16_1
        Me.btn이전주.Location = New System.Drawing.Point(39, 3)
        Me.btn이전주.Name = "btn이전주"
        Me.btn이전주.Size = New System.Drawing.Size(32, 24)
        Me.btn이전주.TabIndex = 106
        Me.btn이전주.UseVisualStyleBackColor = True
        '
        'btn다음주
        '
        Me.btn다음주.Image = My.Resources.Resources.arrowright16_1
        Me.btn다음주.Location = New System.Drawing.Point(126, 3)
        Me.btn다음주.Name = "btn다음주"
        Me.btn다음주.Size = New System.Drawing.Size(32, 24)
        Me.btn다음주.TabIndex = 105
        Me.btn다음주.UseVisualStyleBackColor = True
        '
        'btn오늘
        '
        Me.btn오늘.Image = My.Resources.Resources.arrowtoday16_1
        Me.btn오늘.Location = New System.Drawing.Point(83, 3)
        Me.btn오늘.Name = "btn오늘"
        Me.btn오늘.Size = New System.Drawing.Size(32, 24)
        Me.btn오늘.TabIndex = 104
        Me.btn오늘.UseVisualStyleBackColor = True
        '
        'picCategoryiLjung
        '
        Me.picCategoryiLjung.Image = My.Resources.Resources.filter1_2_16
        Me.picCategoryiLjung.Location = New System.Drawing.Point(134, 64)
        Me.picCategoryiLjung.Name = "picCategoryiLjung"
        Me.picCategoryiLjung.Size = New System.Drawing.Size(18, 16)
        Me.picCategoryiLjung.TabIndex = 97
        Me.picCategoryiLjung.TabStop = False
        '
        'pinCategoryHoliday
        '
        Me.pinCategoryHoliday.Image = My.Resources.Resources.filter2_2_16
        Me.pinCategoryHoliday.Location = New System.Drawing.Point(170, 64)
        Me.pinCategoryHoliday.Name = "pinCategoryHoliday"
        Me.pinCategoryHoliday.Size = New System.Drawing.Size(18, 16)
        Me.pinCategoryHoliday.TabIndex = 96
        Me.pinCategoryHoliday.TabStop = False
        '
        'picTodo
        '
        Me.picTodo.Image = My.Resources.Resources.Todo1
        Me.picTodo.Location = New System.Drawing.Point(97, 64)
        Me.picTodo.Name = "picTodo"
        Me.picTodo.Size = New System.Drawing.Size(16, 16)
        Me.picTodo.TabIndex = 95
        Me.picTodo.TabStop = False
        '
        'picMonthMemo
        '
        Me.picMonthMemo.Image = My.Resources.Resources.monmemo5
        Me.picMonthMemo.Location = New System.Drawing.Point(60, 64)
        Me.picMonthMemo.Name = "picMonthMemo"
        Me.picMonthMemo.Size = New System.Drawing.Size(16, 16)
        Me.picMonthMemo.TabIndex = 94
        Me.picMonthMemo.TabStop = False
        '
        'picDayMemo
        '
        Me.picDayMemo.Image = My.Resources.Resources.daymemo5
        Me.picDayMemo.Location = New System.Drawing.Point(23, 64)
        Me.picDayMemo.Name = "picDayMemo"
        Me.picDayMemo.Size = New System.Drawing.Size(16, 16)
        Me.picDayMemo.TabIndex = 93
        Me.picDayMemo.TabStop = False
        '
        'chkCategoriHoliday
        '
        Me.chkCategoriHoliday.AutoSize = True
        Me.chkCategoriHoliday.Location = New System.Drawing.Point(155, 65)
        Me.chkCategoriHoliday.Name = "chkCategoriHoliday"
        Me.chkCategoriHoliday.Size = New System.Drawing.Size(15, 14)
        Me.chkCategoriHoliday.TabIndex = 91
        Me.chkCategoriHoliday.UseVisualStyleBackColor = True
        '
        'chkTodo
        '
        Me.chkTodo.AutoSize = True
        Me.chkTodo.Location = New System.Drawing.Point(82, 65)
        Me.chkTodo.Name = "chkTodo"
        Me.chkTodo.Size = New System.Drawing.Size(15, 14)
        Me.chkTodo.TabIndex = 90
        Me.chkTodo.UseVisualStyleBackColor = True
        '
        'chkMonthMemo
        '
        Me.chkMonthMemo.AutoSize = True
        Me.chkMonthMemo.Location = New System.Drawing.Point(45, 65)
        Me.chkMonthMemo.Name = "chkMonthMemo"
        Me.chkMonthMemo.Size = New System.Drawing.Size(15, 14)
        Me.chkMonthMemo.TabIndex = 89
        Me.chkMonthMemo.UseVisualStyleBackColor = True
        '
        'chkDayMemo
        '
        Me.chkDayMemo.AutoSize = True
        Me.chkDayMemo.Location = New System.Drawing.Point(8, 65)
        Me.chkDayMemo.Name = "chkDayMemo"
        Me.chkDayMemo.Size = New System.Drawing.Size(15, 14)
        Me.chkDayMemo.TabIndex = 88
        Me.chkDayMemo.UseVisualStyleBackColor = True
        '
        'chkCategoryiLjung
        '
        Me.chkCategoryiLjung.AutoSize = True
        Me.chkCategoryiLjung.Location = New System.Drawing.Point(119, 65)
        Me.chkCategoryiLjung.Name = "chkCategoryiLjung"
        Me.chkCategoryiLjung.Size = New System.Drawing.Size(15, 14)
        Me.chkCategoryiLjung.TabIndex = 92
        Me.chkCategoryiLjung.UseVisualStyleBackColor = True
        '
        'spcWeekly1
        '
        Me.spcWeekly1.Location = New System.Drawing.Point(3, 3)
        Me.spcWeekly1.Name = "spcWeekly1"
        '
        'spcWeekly1.Panel1
        '
        Me.spcWeekly1.Panel1.Controls.Add(Me.spcWeekly2)
        Me.spcWeekly1.Panel1MinSize = 20
        '
        'spcWeekly1.Panel2
        '
        Me.spcWeekly1.Panel2.Controls.Add(Me.Pnlcalen)
        Me.spcWeekly1.Size = New System.Drawing.Size(520, 533)
        Me.spcWeekly1.SplitterDistance = 232
        Me.spcWeekly1.TabIndex = 103
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 200
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipTitle = "타이틀을 본다"
        '
        'frmWeekly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(979, 539)
        Me.ControlBox = False
        Me.Controls.Add(Me.picLeftHide)
        Me.Controls.Add(Me.GrdTodo)
        Me.Controls.Add(Me.GrdCategoryHoliday)
        Me.Controls.Add(Me.GrdCategoryiLjung)
        Me.Controls.Add(Me.txtDayMemo)
        Me.Controls.Add(Me.picTopHide)
        Me.Controls.Add(Me.lblGrdCellTooltip)
        Me.Controls.Add(Me.pnlDayMemo)
        Me.Controls.Add(Me.pnlMonthMemo)
        Me.Controls.Add(Me.pnlTodo)
        Me.Controls.Add(Me.pnlCategoryHoliday)
        Me.Controls.Add(Me.pnlCategoryiLjung)
        Me.Controls.Add(Me.spcWeekly6)
        Me.Controls.Add(Me.spcWeekly5)
        Me.Controls.Add(Me.spcWeekly4)
        Me.Controls.Add(Me.spcWeekly3)
        Me.Controls.Add(Me.txtMonthMemo)
        Me.Controls.Add(Me.spcWeekly1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWeekly"
        Me.Text = "주별"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.CMU추진.ResumeLayout(False)
        CType(Me.GrdTodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCategoryHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCategoryiLjung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Cmu일메모.ResumeLayout(False)
        CType(Me.picTopHide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHolidayAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.piciLjungAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeftHide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDayMemo.ResumeLayout(False)
        Me.pnlMonthMemo.ResumeLayout(False)
        Me.pnlTodo.ResumeLayout(False)
        Me.pnlCategoryHoliday.ResumeLayout(False)
        Me.pnlCategoryiLjung.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.spcWeekly6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcWeekly6.ResumeLayout(False)
        CType(Me.spcWeekly5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcWeekly5.ResumeLayout(False)
        CType(Me.spcWeekly4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcWeekly4.ResumeLayout(False)
        CType(Me.spcWeekly3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcWeekly3.ResumeLayout(False)
        Me.CMU주간보기.ResumeLayout(False)
        Me.Cmu월메모.ResumeLayout(False)
        Me.spcWeekly2.Panel1.ResumeLayout(False)
        CType(Me.spcWeekly2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcWeekly2.ResumeLayout(False)
        Me.PnlCal.ResumeLayout(False)
        Me.pnlSelect.ResumeLayout(False)
        Me.pnlSelect.PerformLayout()
        CType(Me.picCategoryiLjung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pinCategoryHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMonthMemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDayMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcWeekly1.Panel1.ResumeLayout(False)
        Me.spcWeekly1.Panel2.ResumeLayout(False)
        CType(Me.spcWeekly1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcWeekly1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
