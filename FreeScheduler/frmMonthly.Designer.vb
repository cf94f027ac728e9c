Partial Class frmMonthly
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonthly))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CMU월간달력 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu이동오늘 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu이동이전달 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu이동다음달 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu이동이전해 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu이동다음해 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMU월간보기 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu일정추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일정복사 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정이동및복사 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu완료표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu선택일인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu링크연결 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu글자굵게 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu내용한줄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLunarView = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTimeView = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLeftHide = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuScreenPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일별화면이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkCategoriHoliday = New System.Windows.Forms.CheckBox()
        Me.chkTodo = New System.Windows.Forms.CheckBox()
        Me.chkMonthMemo = New System.Windows.Forms.CheckBox()
        Me.chkDayMemo = New System.Windows.Forms.CheckBox()
        Me.chkCategoryiLjung = New System.Windows.Forms.CheckBox()
        Me.Tmr월간특기알람임시 = New System.Windows.Forms.Timer(Me.components)
        Me.spcMonth1 = New System.Windows.Forms.SplitContainer()
        Me.spcMonth2 = New System.Windows.Forms.SplitContainer()
        Me.PnlCal = New System.Windows.Forms.Panel()
        Me.picLeftHide = New System.Windows.Forms.PictureBox()
        Me.pnlDtpMonth = New System.Windows.Forms.Panel()
        Me.btn오늘로 = New System.Windows.Forms.Button()
        Me.btn다음달 = New System.Windows.Forms.Button()
        Me.btn이전달 = New System.Windows.Forms.Button()
        Me.DtpMdate = New System.Windows.Forms.DateTimePicker()
        Me.pnlSelect = New System.Windows.Forms.Panel()
        Me.picCategoryiLjung = New System.Windows.Forms.PictureBox()
        Me.pinCategoryHoliday = New System.Windows.Forms.PictureBox()
        Me.picTodo = New System.Windows.Forms.PictureBox()
        Me.picMonthMemo = New System.Windows.Forms.PictureBox()
        Me.picDayMemo = New System.Windows.Forms.PictureBox()
        Me.Pnlcalen = New System.Windows.Forms.Panel()
        Me.txtMonthMemo = New System.Windows.Forms.TextBox()
        Me.Cmu월메모 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu월메모추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu월메모삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMonthMemoScrollBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMonthWordWrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu월메모인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtDayMemo = New System.Windows.Forms.TextBox()
        Me.Cmu일메모 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu일메모추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일메모삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDayMemoScrollBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDayWordWrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일메모인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrdCategoryiLjung = New System.Windows.Forms.DataGridView()
        Me.체크 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.na = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdCategoryHoliday = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdTodo = New System.Windows.Forms.DataGridView()
        Me.CMU추진 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu추진추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu추진완료표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진글자굵게 = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.spcMonth3 = New System.Windows.Forms.SplitContainer()
        Me.spcMonth4 = New System.Windows.Forms.SplitContainer()
        Me.spcMonth5 = New System.Windows.Forms.SplitContainer()
        Me.spcMonth6 = New System.Windows.Forms.SplitContainer()
        Me.pnlCategoryiLjung = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.piciLjungAll = New System.Windows.Forms.PictureBox()
        Me.chk완료 = New System.Windows.Forms.CheckBox()
        Me.chk미완료 = New System.Windows.Forms.CheckBox()
        Me.lblCategoryiLju = New System.Windows.Forms.Label()
        Me.pnlCategoryHoliday = New System.Windows.Forms.Panel()
        Me.picHolidayAll = New System.Windows.Forms.PictureBox()
        Me.lblCategoryHolid = New System.Windows.Forms.Label()
        Me.pnlTodo = New System.Windows.Forms.Panel()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.pnlMonthMemo = New System.Windows.Forms.Panel()
        Me.lblMonthMe = New System.Windows.Forms.Label()
        Me.pnlDayMemo = New System.Windows.Forms.Panel()
        Me.lblDayMe = New System.Windows.Forms.Label()
        Me.lblGrdCellTooltip = New System.Windows.Forms.Label()
        Me.ToolTipGita = New System.Windows.Forms.ToolTip(Me.components)
        Me.picTopHide = New System.Windows.Forms.PictureBox()
        Me.ToolTipCell = New System.Windows.Forms.ToolTip(Me.components)
        Me.CMU월간달력.SuspendLayout()
        Me.CMU월간보기.SuspendLayout()
        CType(Me.spcMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcMonth1.Panel1.SuspendLayout()
        Me.spcMonth1.Panel2.SuspendLayout()
        Me.spcMonth1.SuspendLayout()
        CType(Me.spcMonth2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcMonth2.Panel1.SuspendLayout()
        Me.spcMonth2.SuspendLayout()
        Me.PnlCal.SuspendLayout()
        CType(Me.picLeftHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDtpMonth.SuspendLayout()
        Me.pnlSelect.SuspendLayout()
        CType(Me.picCategoryiLjung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pinCategoryHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMonthMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDayMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Cmu월메모.SuspendLayout()
        Me.Cmu일메모.SuspendLayout()
        CType(Me.GrdCategoryiLjung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdCategoryHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdTodo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMU추진.SuspendLayout()
        CType(Me.spcMonth3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcMonth3.SuspendLayout()
        CType(Me.spcMonth4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcMonth4.SuspendLayout()
        CType(Me.spcMonth5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcMonth5.SuspendLayout()
        CType(Me.spcMonth6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcMonth6.SuspendLayout()
        Me.pnlCategoryiLjung.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.piciLjungAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCategoryHoliday.SuspendLayout()
        CType(Me.picHolidayAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTodo.SuspendLayout()
        Me.pnlMonthMemo.SuspendLayout()
        Me.pnlDayMemo.SuspendLayout()
        CType(Me.picTopHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CMU월간달력
        '
        Me.CMU월간달력.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu이동오늘, Me.ToolStripSeparator3, Me.Mnu이동이전달, Me.Mnu이동다음달, Me.ToolStripSeparator4, Me.Mnu이동이전해, Me.Mnu이동다음해, Me.ToolStripSeparator5})
        Me.CMU월간달력.Name = "CMU일정"
        Me.CMU월간달력.Size = New System.Drawing.Size(192, 132)
        '
        'Mnu이동오늘
        '
        Me.Mnu이동오늘.Name = "Mnu이동오늘"
        Me.Mnu이동오늘.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.Mnu이동오늘.Size = New System.Drawing.Size(191, 22)
        Me.Mnu이동오늘.Text = "오늘로 이동"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(188, 6)
        '
        'Mnu이동이전달
        '
        Me.Mnu이동이전달.Name = "Mnu이동이전달"
        Me.Mnu이동이전달.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.Mnu이동이전달.Size = New System.Drawing.Size(191, 22)
        Me.Mnu이동이전달.Text = "이전달로 이동"
        '
        'Mnu이동다음달
        '
        Me.Mnu이동다음달.Name = "Mnu이동다음달"
        Me.Mnu이동다음달.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.Mnu이동다음달.Size = New System.Drawing.Size(191, 22)
        Me.Mnu이동다음달.Text = "다음달로 이동"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(188, 6)
        '
        'Mnu이동이전해
        '
        Me.Mnu이동이전해.Name = "Mnu이동이전해"
        Me.Mnu이동이전해.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.Mnu이동이전해.Size = New System.Drawing.Size(191, 22)
        Me.Mnu이동이전해.Text = "이전해로 이동"
        '
        'Mnu이동다음해
        '
        Me.Mnu이동다음해.Name = "Mnu이동다음해"
        Me.Mnu이동다음해.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.Mnu이동다음해.Size = New System.Drawing.Size(191, 22)
        Me.Mnu이동다음해.Text = "다음해로 이동"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(188, 6)
        '
        'CMU월간보기
        '
        Me.CMU월간보기.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu일정추가, Me.Mnu일정수정, Me.Mnu일정삭제, Me.ToolStripSeparator8, Me.Mnu일정복사, Me.Mnu일정이동및복사, Me.ToolStripSeparator1, Me.Mnu완료표시, Me.Mnu선택일인쇄, Me.ToolStripSeparator2, Me.Mnu링크연결, Me.ToolStripSeparator7, Me.Mnu글자굵게, Me.Mnu내용한줄, Me.MnuLunarView, Me.MnuTimeView, Me.ToolStripSeparator6, Me.mnuLeftHide, Me.MnuExcel, Me.MnuScreenPrint, Me.Mnu일별화면이동})
        Me.CMU월간보기.Name = "CMU일정"
        Me.CMU월간보기.Size = New System.Drawing.Size(227, 386)
        '
        'Mnu일정추가
        '
        Me.Mnu일정추가.Image = Global.FreeScheduler.My.Resources.Resources.mem3
        Me.Mnu일정추가.Name = "Mnu일정추가"
        Me.Mnu일정추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.Mnu일정추가.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정추가.Text = "일정 추가(&A)"
        '
        'Mnu일정수정
        '
        Me.Mnu일정수정.Name = "Mnu일정수정"
        Me.Mnu일정수정.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정수정.Text = "일정 수정(&E)"
        '
        'Mnu일정삭제
        '
        Me.Mnu일정삭제.Name = "Mnu일정삭제"
        Me.Mnu일정삭제.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정삭제.Text = "일정 삭제(&D)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu일정복사
        '
        Me.Mnu일정복사.Name = "Mnu일정복사"
        Me.Mnu일정복사.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정복사.Text = "일정 복제(&C)"
        Me.Mnu일정복사.ToolTipText = "당일로 일정한건을 바로 복사합니다."
        '
        'Mnu일정이동및복사
        '
        Me.Mnu일정이동및복사.Name = "Mnu일정이동및복사"
        Me.Mnu일정이동및복사.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정이동및복사.Text = "일정 이동 및 복사(&M)"
        Me.Mnu일정이동및복사.ToolTipText = "선택일에 일정을 이동 및 복사합니다.(다중선택가능)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu완료표시
        '
        Me.Mnu완료표시.Name = "Mnu완료표시"
        Me.Mnu완료표시.Size = New System.Drawing.Size(226, 22)
        Me.Mnu완료표시.Text = "완료표시 및 해제(&Y)"
        '
        'Mnu선택일인쇄
        '
        Me.Mnu선택일인쇄.Image = Global.FreeScheduler.My.Resources.Resources.print
        Me.Mnu선택일인쇄.Name = "Mnu선택일인쇄"
        Me.Mnu선택일인쇄.Size = New System.Drawing.Size(226, 22)
        Me.Mnu선택일인쇄.Text = "선택일 일정 인쇄(&P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu링크연결
        '
        Me.Mnu링크연결.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu링크1, Me.Mnu링크2, Me.Mnu링크3, Me.Mnu링크4, Me.Mnu링크5})
        Me.Mnu링크연결.Name = "Mnu링크연결"
        Me.Mnu링크연결.Size = New System.Drawing.Size(226, 22)
        Me.Mnu링크연결.Text = "링크 연결"
        '
        'Mnu링크1
        '
        Me.Mnu링크1.Name = "Mnu링크1"
        Me.Mnu링크1.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크1.Text = "링크1"
        '
        'Mnu링크2
        '
        Me.Mnu링크2.Name = "Mnu링크2"
        Me.Mnu링크2.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크2.Text = "링크2"
        '
        'Mnu링크3
        '
        Me.Mnu링크3.Name = "Mnu링크3"
        Me.Mnu링크3.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크3.Text = "링크3"
        '
        'Mnu링크4
        '
        Me.Mnu링크4.Name = "Mnu링크4"
        Me.Mnu링크4.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크4.Text = "링크4"
        '
        'Mnu링크5
        '
        Me.Mnu링크5.Name = "Mnu링크5"
        Me.Mnu링크5.Size = New System.Drawing.Size(105, 22)
        Me.Mnu링크5.Text = "링크5"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu글자굵게
        '
        Me.Mnu글자굵게.Name = "Mnu글자굵게"
        Me.Mnu글자굵게.Size = New System.Drawing.Size(226, 22)
        Me.Mnu글자굵게.Text = "글자굵게 및 해제(&B)"
        '
        'Mnu내용한줄
        '
        Me.Mnu내용한줄.CheckOnClick = True
        Me.Mnu내용한줄.Name = "Mnu내용한줄"
        Me.Mnu내용한줄.Size = New System.Drawing.Size(226, 22)
        Me.Mnu내용한줄.Text = "내용한줄로"
        '
        'MnuLunarView
        '
        Me.MnuLunarView.CheckOnClick = True
        Me.MnuLunarView.Image = Global.FreeScheduler.My.Resources.Resources.moon1
        Me.MnuLunarView.Name = "MnuLunarView"
        Me.MnuLunarView.Size = New System.Drawing.Size(226, 22)
        Me.MnuLunarView.Text = "음력 전체 표시"
        '
        'MnuTimeView
        '
        Me.MnuTimeView.CheckOnClick = True
        Me.MnuTimeView.Image = Global.FreeScheduler.My.Resources.Resources.Clock
        Me.MnuTimeView.Name = "MnuTimeView"
        Me.MnuTimeView.Size = New System.Drawing.Size(226, 22)
        Me.MnuTimeView.Text = "일정앞에 시간 표시"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(223, 6)
        '
        'mnuLeftHide
        '
        Me.mnuLeftHide.CheckOnClick = True
        Me.mnuLeftHide.Name = "mnuLeftHide"
        Me.mnuLeftHide.Size = New System.Drawing.Size(226, 22)
        Me.mnuLeftHide.Text = "화면 좌측 항목 숨김"
        Me.mnuLeftHide.ToolTipText = "화면 좌측항목을 숨기고 상단항목을 보여줍니다."
        '
        'MnuExcel
        '
        Me.MnuExcel.Image = Global.FreeScheduler.My.Resources.Resources.xls2
        Me.MnuExcel.Name = "MnuExcel"
        Me.MnuExcel.Size = New System.Drawing.Size(226, 22)
        Me.MnuExcel.Text = "현재화면 Excel로 내보내기"
        Me.MnuExcel.ToolTipText = "현재 보이는 화면 그대로 인쇄합니다."
        '
        'MnuScreenPrint
        '
        Me.MnuScreenPrint.Name = "MnuScreenPrint"
        Me.MnuScreenPrint.Size = New System.Drawing.Size(226, 22)
        Me.MnuScreenPrint.Text = "현재화면 그대로 인쇄"
        Me.MnuScreenPrint.ToolTipText = "현재 보이는 화면 그대로 인쇄합니다."
        '
        'Mnu일별화면이동
        '
        Me.Mnu일별화면이동.Image = CType(resources.GetObject("Mnu일별화면이동.Image"), System.Drawing.Image)
        Me.Mnu일별화면이동.Name = "Mnu일별화면이동"
        Me.Mnu일별화면이동.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일별화면이동.Text = "해당일자의 일별보기로 이동"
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
        'chkCategoriHoliday
        '
        Me.chkCategoriHoliday.AutoSize = True
        Me.chkCategoriHoliday.Location = New System.Drawing.Point(155, 8)
        Me.chkCategoriHoliday.Name = "chkCategoriHoliday"
        Me.chkCategoriHoliday.Size = New System.Drawing.Size(15, 14)
        Me.chkCategoriHoliday.TabIndex = 91
        Me.ToolTipGita.SetToolTip(Me.chkCategoriHoliday, "필터2(특기사항 카테고리)")
        Me.chkCategoriHoliday.UseVisualStyleBackColor = True
        '
        'chkTodo
        '
        Me.chkTodo.AutoSize = True
        Me.chkTodo.Location = New System.Drawing.Point(82, 8)
        Me.chkTodo.Name = "chkTodo"
        Me.chkTodo.Size = New System.Drawing.Size(15, 14)
        Me.chkTodo.TabIndex = 90
        Me.ToolTipGita.SetToolTip(Me.chkTodo, "추신사항을 표시합니다")
        Me.chkTodo.UseVisualStyleBackColor = True
        '
        'chkMonthMemo
        '
        Me.chkMonthMemo.AutoSize = True
        Me.chkMonthMemo.Location = New System.Drawing.Point(45, 8)
        Me.chkMonthMemo.Name = "chkMonthMemo"
        Me.chkMonthMemo.Size = New System.Drawing.Size(15, 14)
        Me.chkMonthMemo.TabIndex = 89
        Me.ToolTipGita.SetToolTip(Me.chkMonthMemo, "월메모를 표시합니다.")
        Me.chkMonthMemo.UseVisualStyleBackColor = True
        '
        'chkDayMemo
        '
        Me.chkDayMemo.AutoSize = True
        Me.chkDayMemo.Location = New System.Drawing.Point(8, 8)
        Me.chkDayMemo.Name = "chkDayMemo"
        Me.chkDayMemo.Size = New System.Drawing.Size(15, 14)
        Me.chkDayMemo.TabIndex = 88
        Me.ToolTipGita.SetToolTip(Me.chkDayMemo, "일메모를 표시합니다.")
        Me.chkDayMemo.UseVisualStyleBackColor = True
        '
        'chkCategoryiLjung
        '
        Me.chkCategoryiLjung.AutoSize = True
        Me.chkCategoryiLjung.Location = New System.Drawing.Point(119, 8)
        Me.chkCategoryiLjung.Name = "chkCategoryiLjung"
        Me.chkCategoryiLjung.Size = New System.Drawing.Size(15, 14)
        Me.chkCategoryiLjung.TabIndex = 92
        Me.ToolTipGita.SetToolTip(Me.chkCategoryiLjung, "필터1(일정카테고리)")
        Me.chkCategoryiLjung.UseVisualStyleBackColor = True
        '
        'spcMonth1
        '
        Me.spcMonth1.Location = New System.Drawing.Point(0, 0)
        Me.spcMonth1.Name = "spcMonth1"
        '
        'spcMonth1.Panel1
        '
        Me.spcMonth1.Panel1.Controls.Add(Me.spcMonth2)
        Me.spcMonth1.Panel1MinSize = 20
        '
        'spcMonth1.Panel2
        '
        Me.spcMonth1.Panel2.Controls.Add(Me.Pnlcalen)
        Me.spcMonth1.Size = New System.Drawing.Size(520, 533)
        Me.spcMonth1.SplitterDistance = 232
        Me.spcMonth1.TabIndex = 7
        '
        'spcMonth2
        '
        Me.spcMonth2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcMonth2.Location = New System.Drawing.Point(0, 0)
        Me.spcMonth2.Name = "spcMonth2"
        Me.spcMonth2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcMonth2.Panel1
        '
        Me.spcMonth2.Panel1.Controls.Add(Me.PnlCal)
        Me.spcMonth2.Size = New System.Drawing.Size(232, 533)
        Me.spcMonth2.SplitterDistance = 155
        Me.spcMonth2.TabIndex = 5
        '
        'PnlCal
        '
        Me.PnlCal.BackColor = System.Drawing.Color.White
        Me.PnlCal.Controls.Add(Me.picLeftHide)
        Me.PnlCal.Controls.Add(Me.pnlDtpMonth)
        Me.PnlCal.Controls.Add(Me.pnlSelect)
        Me.PnlCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCal.Location = New System.Drawing.Point(0, 0)
        Me.PnlCal.Name = "PnlCal"
        Me.PnlCal.Size = New System.Drawing.Size(232, 155)
        Me.PnlCal.TabIndex = 5
        '
        'picLeftHide
        '
        Me.picLeftHide.Image = Global.FreeScheduler.My.Resources.Resources.triangleleft16_1
        Me.picLeftHide.Location = New System.Drawing.Point(214, 3)
        Me.picLeftHide.Name = "picLeftHide"
        Me.picLeftHide.Size = New System.Drawing.Size(18, 16)
        Me.picLeftHide.TabIndex = 100
        Me.picLeftHide.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picLeftHide, "화면 좌측항목을 숨기고 상단항목을 보여줍니다")
        '
        'pnlDtpMonth
        '
        Me.pnlDtpMonth.Controls.Add(Me.btn오늘로)
        Me.pnlDtpMonth.Controls.Add(Me.btn다음달)
        Me.pnlDtpMonth.Controls.Add(Me.btn이전달)
        Me.pnlDtpMonth.Controls.Add(Me.DtpMdate)
        Me.pnlDtpMonth.Location = New System.Drawing.Point(18, 11)
        Me.pnlDtpMonth.Name = "pnlDtpMonth"
        Me.pnlDtpMonth.Size = New System.Drawing.Size(190, 90)
        Me.pnlDtpMonth.TabIndex = 99
        '
        'btn오늘로
        '
        Me.btn오늘로.Image = Global.FreeScheduler.My.Resources.Resources.arrowtoday16_1
        Me.btn오늘로.Location = New System.Drawing.Point(79, 56)
        Me.btn오늘로.Name = "btn오늘로"
        Me.btn오늘로.Size = New System.Drawing.Size(32, 24)
        Me.btn오늘로.TabIndex = 10
        Me.ToolTipGita.SetToolTip(Me.btn오늘로, "오늘로 이동(Ctrl + 5)")
        Me.btn오늘로.UseVisualStyleBackColor = True
        '
        'btn다음달
        '
        Me.btn다음달.Image = Global.FreeScheduler.My.Resources.Resources.arrowright16_1
        Me.btn다음달.Location = New System.Drawing.Point(116, 56)
        Me.btn다음달.Name = "btn다음달"
        Me.btn다음달.Size = New System.Drawing.Size(32, 24)
        Me.btn다음달.TabIndex = 9
        Me.ToolTipGita.SetToolTip(Me.btn다음달, "다음달로 이동(Ctrl + 2)")
        Me.btn다음달.UseVisualStyleBackColor = True
        '
        'btn이전달
        '
        Me.btn이전달.Image = Global.FreeScheduler.My.Resources.Resources.arrowleft16_1
        Me.btn이전달.Location = New System.Drawing.Point(42, 56)
        Me.btn이전달.Name = "btn이전달"
        Me.btn이전달.Size = New System.Drawing.Size(32, 24)
        Me.btn이전달.TabIndex = 8
        Me.ToolTipGita.SetToolTip(Me.btn이전달, "이전달로 이동(Ctrl + 1)")
        Me.btn이전달.UseVisualStyleBackColor = True
        '
        'DtpMdate
        '
        Me.DtpMdate.CalendarFont = New System.Drawing.Font("Gulim", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DtpMdate.ContextMenuStrip = Me.CMU월간달력
        Me.DtpMdate.CustomFormat = "yyyy년 M월"
        Me.DtpMdate.Font = New System.Drawing.Font("Gulim", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DtpMdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpMdate.Location = New System.Drawing.Point(14, 12)
        Me.DtpMdate.Name = "DtpMdate"
        Me.DtpMdate.Size = New System.Drawing.Size(162, 32)
        Me.DtpMdate.TabIndex = 7
        Me.DtpMdate.Value = New Date(2014, 12, 22, 0, 0, 0, 0)
        '
        'pnlSelect
        '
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
        Me.pnlSelect.Location = New System.Drawing.Point(11, 126)
        Me.pnlSelect.Name = "pnlSelect"
        Me.pnlSelect.Size = New System.Drawing.Size(197, 25)
        Me.pnlSelect.TabIndex = 88
        '
        'picCategoryiLjung
        '
        Me.picCategoryiLjung.Image = Global.FreeScheduler.My.Resources.Resources.filter1_2_16
        Me.picCategoryiLjung.Location = New System.Drawing.Point(134, 7)
        Me.picCategoryiLjung.Name = "picCategoryiLjung"
        Me.picCategoryiLjung.Size = New System.Drawing.Size(18, 16)
        Me.picCategoryiLjung.TabIndex = 97
        Me.picCategoryiLjung.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picCategoryiLjung, "필터1(일정카테고리)")
        '
        'pinCategoryHoliday
        '
        Me.pinCategoryHoliday.Image = Global.FreeScheduler.My.Resources.Resources.filter2_2_16
        Me.pinCategoryHoliday.Location = New System.Drawing.Point(170, 7)
        Me.pinCategoryHoliday.Name = "pinCategoryHoliday"
        Me.pinCategoryHoliday.Size = New System.Drawing.Size(18, 16)
        Me.pinCategoryHoliday.TabIndex = 96
        Me.pinCategoryHoliday.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.pinCategoryHoliday, "필터2(특기사항 카테고리)")
        '
        'picTodo
        '
        Me.picTodo.Image = Global.FreeScheduler.My.Resources.Resources.Todo1
        Me.picTodo.Location = New System.Drawing.Point(97, 7)
        Me.picTodo.Name = "picTodo"
        Me.picTodo.Size = New System.Drawing.Size(16, 16)
        Me.picTodo.TabIndex = 95
        Me.picTodo.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picTodo, "추신사항을 표시합니다")
        '
        'picMonthMemo
        '
        Me.picMonthMemo.Image = Global.FreeScheduler.My.Resources.Resources.monmemo5
        Me.picMonthMemo.Location = New System.Drawing.Point(60, 7)
        Me.picMonthMemo.Name = "picMonthMemo"
        Me.picMonthMemo.Size = New System.Drawing.Size(16, 16)
        Me.picMonthMemo.TabIndex = 94
        Me.picMonthMemo.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picMonthMemo, "월메모를 표시합니다.")
        '
        'picDayMemo
        '
        Me.picDayMemo.Image = Global.FreeScheduler.My.Resources.Resources.daymemo5
        Me.picDayMemo.Location = New System.Drawing.Point(23, 7)
        Me.picDayMemo.Name = "picDayMemo"
        Me.picDayMemo.Size = New System.Drawing.Size(16, 16)
        Me.picDayMemo.TabIndex = 93
        Me.picDayMemo.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picDayMemo, "일메모를 표시합니다.")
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
        'txtMonthMemo
        '
        Me.txtMonthMemo.BackColor = System.Drawing.Color.White
        Me.txtMonthMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMonthMemo.ContextMenuStrip = Me.Cmu월메모
        ' Mono gives a TextBox its own ContextMenu, which would be shown instead of the strip.
        Me.txtMonthMemo.ContextMenu = Nothing
        Me.txtMonthMemo.Location = New System.Drawing.Point(599, 104)
        Me.txtMonthMemo.Multiline = True
        Me.txtMonthMemo.Name = "txtMonthMemo"
        Me.txtMonthMemo.ReadOnly = True
        Me.txtMonthMemo.Size = New System.Drawing.Size(194, 45)
        Me.txtMonthMemo.TabIndex = 8
        Me.txtMonthMemo.Text = "월메모"
        Me.txtMonthMemo.Visible = False
        '
        'Cmu월메모
        '
        Me.Cmu월메모.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu월메모추가, Me.Mnu월메모삭제, Me.MnuMonthMemoScrollBar, Me.mnuMonthWordWrap, Me.ToolStripSeparator15, Me.Mnu월메모인쇄})
        Me.Cmu월메모.Name = "CMU일정"
        Me.Cmu월메모.Size = New System.Drawing.Size(151, 120)
        '
        'Mnu월메모추가
        '
        Me.Mnu월메모추가.Name = "Mnu월메모추가"
        Me.Mnu월메모추가.Size = New System.Drawing.Size(150, 22)
        Me.Mnu월메모추가.Text = "월메모 추가"
        '
        'Mnu월메모삭제
        '
        Me.Mnu월메모삭제.Name = "Mnu월메모삭제"
        Me.Mnu월메모삭제.Size = New System.Drawing.Size(150, 22)
        Me.Mnu월메모삭제.Text = "월메모 삭제"
        '
        'MnuMonthMemoScrollBar
        '
        Me.MnuMonthMemoScrollBar.CheckOnClick = True
        Me.MnuMonthMemoScrollBar.Name = "MnuMonthMemoScrollBar"
        Me.MnuMonthMemoScrollBar.Size = New System.Drawing.Size(150, 22)
        Me.MnuMonthMemoScrollBar.Text = "스크롤바 표시"
        Me.MnuMonthMemoScrollBar.ToolTipText = "스크롤바를 표시합니다."
        '
        'mnuMonthWordWrap
        '
        Me.mnuMonthWordWrap.CheckOnClick = True
        Me.mnuMonthWordWrap.Name = "mnuMonthWordWrap"
        Me.mnuMonthWordWrap.Size = New System.Drawing.Size(150, 22)
        Me.mnuMonthWordWrap.Text = "자동줄바꿈"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(147, 6)
        '
        'Mnu월메모인쇄
        '
        Me.Mnu월메모인쇄.Name = "Mnu월메모인쇄"
        Me.Mnu월메모인쇄.Size = New System.Drawing.Size(150, 22)
        Me.Mnu월메모인쇄.Text = "이달메모 인쇄"
        '
        'txtDayMemo
        '
        Me.txtDayMemo.BackColor = System.Drawing.Color.White
        Me.txtDayMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDayMemo.ContextMenuStrip = Me.Cmu일메모
        ' Mono gives a TextBox its own ContextMenu, which would be shown instead of the strip.
        Me.txtDayMemo.ContextMenu = Nothing
        Me.txtDayMemo.Location = New System.Drawing.Point(599, 23)
        Me.txtDayMemo.Multiline = True
        Me.txtDayMemo.Name = "txtDayMemo"
        Me.txtDayMemo.ReadOnly = True
        Me.txtDayMemo.Size = New System.Drawing.Size(194, 45)
        Me.txtDayMemo.TabIndex = 77
        Me.txtDayMemo.Text = "일메모"
        Me.txtDayMemo.Visible = False
        '
        'Cmu일메모
        '
        Me.Cmu일메모.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu일메모추가, Me.Mnu일메모삭제, Me.MnuDayMemoScrollBar, Me.mnuDayWordWrap, Me.ToolStripSeparator14, Me.Mnu일메모인쇄})
        Me.Cmu일메모.Name = "CMU일정"
        Me.Cmu일메모.Size = New System.Drawing.Size(151, 120)
        '
        'Mnu일메모추가
        '
        Me.Mnu일메모추가.Name = "Mnu일메모추가"
        Me.Mnu일메모추가.Size = New System.Drawing.Size(150, 22)
        Me.Mnu일메모추가.Text = "일메모 추가"
        '
        'Mnu일메모삭제
        '
        Me.Mnu일메모삭제.Name = "Mnu일메모삭제"
        Me.Mnu일메모삭제.Size = New System.Drawing.Size(150, 22)
        Me.Mnu일메모삭제.Text = "일메모 삭제"
        '
        'MnuDayMemoScrollBar
        '
        Me.MnuDayMemoScrollBar.CheckOnClick = True
        Me.MnuDayMemoScrollBar.Name = "MnuDayMemoScrollBar"
        Me.MnuDayMemoScrollBar.Size = New System.Drawing.Size(150, 22)
        Me.MnuDayMemoScrollBar.Text = "스크롤바 표시"
        '
        'mnuDayWordWrap
        '
        Me.mnuDayWordWrap.CheckOnClick = True
        Me.mnuDayWordWrap.Name = "mnuDayWordWrap"
        Me.mnuDayWordWrap.Size = New System.Drawing.Size(150, 22)
        Me.mnuDayWordWrap.Text = "자동줄바꿈"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(147, 6)
        '
        'Mnu일메모인쇄
        '
        Me.Mnu일메모인쇄.Name = "Mnu일메모인쇄"
        Me.Mnu일메모인쇄.Size = New System.Drawing.Size(150, 22)
        Me.Mnu일메모인쇄.Text = "오늘메모 인쇄"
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
        Me.GrdCategoryiLjung.Location = New System.Drawing.Point(601, 199)
        Me.GrdCategoryiLjung.MultiSelect = False
        Me.GrdCategoryiLjung.Name = "GrdCategoryiLjung"
        Me.GrdCategoryiLjung.ReadOnly = True
        Me.GrdCategoryiLjung.RowHeadersVisible = False
        Me.GrdCategoryiLjung.RowTemplate.Height = 23
        Me.GrdCategoryiLjung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdCategoryiLjung.Size = New System.Drawing.Size(194, 64)
        Me.GrdCategoryiLjung.TabIndex = 78
        Me.GrdCategoryiLjung.Visible = False
        '
        '체크
        '
        Me.체크.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.체크.HeaderText = "Column1"
        Me.체크.Name = "체크"
        Me.체크.ReadOnly = True
        Me.체크.Width = 5
        '
        'id
        '
        Me.id.HeaderText = "Column1"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        '
        'code
        '
        Me.code.HeaderText = "Column1"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'na
        '
        Me.na.HeaderText = "Column1"
        Me.na.Name = "na"
        Me.na.ReadOnly = True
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
        Me.GrdCategoryHoliday.Location = New System.Drawing.Point(601, 301)
        Me.GrdCategoryHoliday.MultiSelect = False
        Me.GrdCategoryHoliday.Name = "GrdCategoryHoliday"
        Me.GrdCategoryHoliday.ReadOnly = True
        Me.GrdCategoryHoliday.RowHeadersVisible = False
        Me.GrdCategoryHoliday.RowTemplate.Height = 23
        Me.GrdCategoryHoliday.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdCategoryHoliday.Size = New System.Drawing.Size(194, 44)
        Me.GrdCategoryHoliday.TabIndex = 79
        Me.GrdCategoryHoliday.Visible = False
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Width = 5
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'GrdTodo
        '
        Me.GrdTodo.AllowDrop = True
        Me.GrdTodo.AllowUserToAddRows = False
        Me.GrdTodo.AllowUserToDeleteRows = False
        Me.GrdTodo.AllowUserToOrderColumns = True
        Me.GrdTodo.BackgroundColor = System.Drawing.Color.White
        Me.GrdTodo.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdTodo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdTodo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdTodo.ContextMenuStrip = Me.CMU추진
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdTodo.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdTodo.GridColor = System.Drawing.SystemColors.Control
        Me.GrdTodo.Location = New System.Drawing.Point(601, 371)
        Me.GrdTodo.Name = "GrdTodo"
        Me.GrdTodo.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrdTodo.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GrdTodo.RowTemplate.Height = 23
        Me.GrdTodo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdTodo.ShowCellToolTips = False
        Me.GrdTodo.Size = New System.Drawing.Size(194, 39)
        Me.GrdTodo.TabIndex = 80
        Me.GrdTodo.Visible = False
        '
        'CMU추진
        '
        Me.CMU추진.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu추진추가, Me.Mnu추진수정, Me.Mnu추진삭제, Me.ToolStripSeparator17, Me.Mnu추진완료표시, Me.Mnu추진글자굵게, Me.Mnu추진사항인쇄, Me.Mnu추진내용한줄, Me.ToolStripSeparator9, Me.Mnu추진링크연결, Me.ToolStripSeparator18, Me.Mnu완료숨김})
        Me.CMU추진.Name = "CMU일정"
        Me.CMU추진.Size = New System.Drawing.Size(286, 220)
        '
        'Mnu추진추가
        '
        Me.Mnu추진추가.Name = "Mnu추진추가"
        Me.Mnu추진추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.Mnu추진추가.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진추가.Text = "추진사항 추가"
        '
        'Mnu추진수정
        '
        Me.Mnu추진수정.Name = "Mnu추진수정"
        Me.Mnu추진수정.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진수정.Text = "추진사항 수정"
        '
        'Mnu추진삭제
        '
        Me.Mnu추진삭제.Name = "Mnu추진삭제"
        Me.Mnu추진삭제.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진삭제.Text = "추진사항 삭제"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(282, 6)
        '
        'Mnu추진완료표시
        '
        Me.Mnu추진완료표시.Name = "Mnu추진완료표시"
        Me.Mnu추진완료표시.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진완료표시.Text = "완료표시 및 해제"
        '
        'Mnu추진글자굵게
        '
        Me.Mnu추진글자굵게.Name = "Mnu추진글자굵게"
        Me.Mnu추진글자굵게.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진글자굵게.Text = "글자굵게 및 해제"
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
        'spcMonth3
        '
        Me.spcMonth3.Location = New System.Drawing.Point(533, 416)
        Me.spcMonth3.Name = "spcMonth3"
        Me.spcMonth3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spcMonth3.Panel1MinSize = 0
        Me.spcMonth3.Size = New System.Drawing.Size(63, 86)
        Me.spcMonth3.SplitterDistance = 30
        Me.spcMonth3.TabIndex = 81
        Me.spcMonth3.Visible = False
        '
        'spcMonth4
        '
        Me.spcMonth4.Location = New System.Drawing.Point(602, 416)
        Me.spcMonth4.Name = "spcMonth4"
        Me.spcMonth4.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spcMonth4.Panel1MinSize = 0
        Me.spcMonth4.Size = New System.Drawing.Size(63, 86)
        Me.spcMonth4.SplitterDistance = 30
        Me.spcMonth4.TabIndex = 82
        Me.spcMonth4.Visible = False
        '
        'spcMonth5
        '
        Me.spcMonth5.Location = New System.Drawing.Point(671, 416)
        Me.spcMonth5.Name = "spcMonth5"
        Me.spcMonth5.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spcMonth5.Panel1MinSize = 0
        Me.spcMonth5.Size = New System.Drawing.Size(63, 86)
        Me.spcMonth5.SplitterDistance = 30
        Me.spcMonth5.TabIndex = 83
        Me.spcMonth5.Visible = False
        '
        'spcMonth6
        '
        Me.spcMonth6.Location = New System.Drawing.Point(740, 416)
        Me.spcMonth6.Name = "spcMonth6"
        Me.spcMonth6.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.spcMonth6.Panel1MinSize = 0
        Me.spcMonth6.Size = New System.Drawing.Size(63, 86)
        Me.spcMonth6.SplitterDistance = 30
        Me.spcMonth6.TabIndex = 84
        Me.spcMonth6.Visible = False
        '
        'pnlCategoryiLjung
        '
        Me.pnlCategoryiLjung.Controls.Add(Me.Panel2)
        Me.pnlCategoryiLjung.Controls.Add(Me.lblCategoryiLju)
        Me.pnlCategoryiLjung.Location = New System.Drawing.Point(528, 169)
        Me.pnlCategoryiLjung.Name = "pnlCategoryiLjung"
        Me.pnlCategoryiLjung.Size = New System.Drawing.Size(267, 20)
        Me.pnlCategoryiLjung.TabIndex = 92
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
        'piciLjungAll
        '
        Me.piciLjungAll.Image = Global.FreeScheduler.My.Resources.Resources.chk31
        Me.piciLjungAll.Location = New System.Drawing.Point(122, 0)
        Me.piciLjungAll.Name = "piciLjungAll"
        Me.piciLjungAll.Size = New System.Drawing.Size(20, 20)
        Me.piciLjungAll.TabIndex = 101
        Me.piciLjungAll.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.piciLjungAll, "전체 체크 및 해제")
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
        'lblCategoryiLju
        '
        Me.lblCategoryiLju.Location = New System.Drawing.Point(3, 4)
        Me.lblCategoryiLju.Name = "lblCategoryiLju"
        Me.lblCategoryiLju.Size = New System.Drawing.Size(94, 12)
        Me.lblCategoryiLju.TabIndex = 95
        Me.lblCategoryiLju.Text = "일정 카테고리"
        '
        'pnlCategoryHoliday
        '
        Me.pnlCategoryHoliday.Controls.Add(Me.picHolidayAll)
        Me.pnlCategoryHoliday.Controls.Add(Me.lblCategoryHolid)
        Me.pnlCategoryHoliday.Location = New System.Drawing.Point(533, 271)
        Me.pnlCategoryHoliday.Name = "pnlCategoryHoliday"
        Me.pnlCategoryHoliday.Size = New System.Drawing.Size(267, 20)
        Me.pnlCategoryHoliday.TabIndex = 96
        Me.pnlCategoryHoliday.Visible = False
        '
        'picHolidayAll
        '
        Me.picHolidayAll.Dock = System.Windows.Forms.DockStyle.Right
        Me.picHolidayAll.Image = Global.FreeScheduler.My.Resources.Resources.chk31
        Me.picHolidayAll.Location = New System.Drawing.Point(247, 0)
        Me.picHolidayAll.Name = "picHolidayAll"
        Me.picHolidayAll.Size = New System.Drawing.Size(20, 20)
        Me.picHolidayAll.TabIndex = 96
        Me.picHolidayAll.TabStop = False
        Me.ToolTipGita.SetToolTip(Me.picHolidayAll, "전체 체크 및 해제")
        '
        'lblCategoryHolid
        '
        Me.lblCategoryHolid.Location = New System.Drawing.Point(3, 3)
        Me.lblCategoryHolid.Name = "lblCategoryHolid"
        Me.lblCategoryHolid.Size = New System.Drawing.Size(110, 15)
        Me.lblCategoryHolid.TabIndex = 95
        Me.lblCategoryHolid.Text = "특기사항 카테고리"
        '
        'pnlTodo
        '
        Me.pnlTodo.Controls.Add(Me.lblTo)
        Me.pnlTodo.Location = New System.Drawing.Point(533, 351)
        Me.pnlTodo.Name = "pnlTodo"
        Me.pnlTodo.Size = New System.Drawing.Size(267, 20)
        Me.pnlTodo.TabIndex = 97
        Me.pnlTodo.Visible = False
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(3, 3)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(81, 15)
        Me.lblTo.TabIndex = 90
        Me.lblTo.Text = "추진사항"
        '
        'pnlMonthMemo
        '
        Me.pnlMonthMemo.Controls.Add(Me.lblMonthMe)
        Me.pnlMonthMemo.Location = New System.Drawing.Point(526, 74)
        Me.pnlMonthMemo.Name = "pnlMonthMemo"
        Me.pnlMonthMemo.Size = New System.Drawing.Size(267, 20)
        Me.pnlMonthMemo.TabIndex = 98
        Me.pnlMonthMemo.Visible = False
        '
        'lblMonthMe
        '
        Me.lblMonthMe.Location = New System.Drawing.Point(3, 4)
        Me.lblMonthMe.Name = "lblMonthMe"
        Me.lblMonthMe.Size = New System.Drawing.Size(154, 12)
        Me.lblMonthMe.TabIndex = 87
        Me.lblMonthMe.Text = "월메모"
        '
        'pnlDayMemo
        '
        Me.pnlDayMemo.Controls.Add(Me.lblDayMe)
        Me.pnlDayMemo.Location = New System.Drawing.Point(528, 0)
        Me.pnlDayMemo.Name = "pnlDayMemo"
        Me.pnlDayMemo.Size = New System.Drawing.Size(267, 20)
        Me.pnlDayMemo.TabIndex = 99
        Me.pnlDayMemo.Visible = False
        '
        'lblDayMe
        '
        Me.lblDayMe.Location = New System.Drawing.Point(2, 4)
        Me.lblDayMe.Name = "lblDayMe"
        Me.lblDayMe.Size = New System.Drawing.Size(135, 12)
        Me.lblDayMe.TabIndex = 86
        Me.lblDayMe.Text = "일메모"
        '
        'lblGrdCellTooltip
        '
        Me.lblGrdCellTooltip.AutoSize = True
        Me.lblGrdCellTooltip.Location = New System.Drawing.Point(524, 512)
        Me.lblGrdCellTooltip.Name = "lblGrdCellTooltip"
        Me.lblGrdCellTooltip.Size = New System.Drawing.Size(285, 12)
        Me.lblGrdCellTooltip.TabIndex = 102
        Me.lblGrdCellTooltip.Text = "동일한셀에서 툴팁한번만 선택되게. 그리드와셀저장"
        Me.lblGrdCellTooltip.Visible = False
        '
        'ToolTipGita
        '
        Me.ToolTipGita.AutomaticDelay = 1000
        Me.ToolTipGita.AutoPopDelay = 20000
        Me.ToolTipGita.InitialDelay = 500
        Me.ToolTipGita.ReshowDelay = 200
        Me.ToolTipGita.ShowAlways = True
        '
        'picTopHide
        '
        Me.picTopHide.Image = Global.FreeScheduler.My.Resources.Resources.triangletop16_2
        Me.picTopHide.Location = New System.Drawing.Point(538, 29)
        Me.picTopHide.Name = "picTopHide"
        Me.picTopHide.Size = New System.Drawing.Size(18, 16)
        Me.picTopHide.TabIndex = 101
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
        'frmMonthly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(807, 533)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblGrdCellTooltip)
        Me.Controls.Add(Me.picTopHide)
        Me.Controls.Add(Me.pnlDayMemo)
        Me.Controls.Add(Me.pnlMonthMemo)
        Me.Controls.Add(Me.pnlTodo)
        Me.Controls.Add(Me.pnlCategoryHoliday)
        Me.Controls.Add(Me.pnlCategoryiLjung)
        Me.Controls.Add(Me.spcMonth6)
        Me.Controls.Add(Me.spcMonth5)
        Me.Controls.Add(Me.spcMonth4)
        Me.Controls.Add(Me.spcMonth3)
        Me.Controls.Add(Me.GrdTodo)
        Me.Controls.Add(Me.GrdCategoryHoliday)
        Me.Controls.Add(Me.GrdCategoryiLjung)
        Me.Controls.Add(Me.txtDayMemo)
        Me.Controls.Add(Me.txtMonthMemo)
        Me.Controls.Add(Me.spcMonth1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMonthly"
        Me.Text = "월별"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.CMU월간달력.ResumeLayout(False)
        Me.CMU월간보기.ResumeLayout(False)
        Me.spcMonth1.Panel1.ResumeLayout(False)
        Me.spcMonth1.Panel2.ResumeLayout(False)
        CType(Me.spcMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcMonth1.ResumeLayout(False)
        Me.spcMonth2.Panel1.ResumeLayout(False)
        CType(Me.spcMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcMonth2.ResumeLayout(False)
        Me.PnlCal.ResumeLayout(False)
        CType(Me.picLeftHide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDtpMonth.ResumeLayout(False)
        Me.pnlSelect.ResumeLayout(False)
        Me.pnlSelect.PerformLayout()
        CType(Me.picCategoryiLjung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pinCategoryHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTodo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMonthMemo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDayMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Cmu월메모.ResumeLayout(False)
        Me.Cmu일메모.ResumeLayout(False)
        CType(Me.GrdCategoryiLjung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdCategoryHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdTodo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMU추진.ResumeLayout(False)
        CType(Me.spcMonth3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcMonth3.ResumeLayout(False)
        CType(Me.spcMonth4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcMonth4.ResumeLayout(False)
        CType(Me.spcMonth5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcMonth5.ResumeLayout(False)
        CType(Me.spcMonth6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcMonth6.ResumeLayout(False)
        Me.pnlCategoryiLjung.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.piciLjungAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCategoryHoliday.ResumeLayout(False)
        CType(Me.picHolidayAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTodo.ResumeLayout(False)
        Me.pnlMonthMemo.ResumeLayout(False)
        Me.pnlDayMemo.ResumeLayout(False)
        CType(Me.picTopHide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
