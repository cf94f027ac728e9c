Partial Class frmDaily
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDaily))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CmuCalen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuC일정추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuC추진사항추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuC일메모추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuC월메모추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu이전달 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu다음달 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu이전해 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu다음해 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu달력날짜빠른이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu주번호표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu달력에서월별보기이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmu월메모 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu월메모추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu월메모삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMonthMemoScrollBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMonthWordWrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu월메모인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmu일메모 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu일메모추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일메모삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDayMemoScrollBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDayWordWrap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일메모인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMU추진 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu추진추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu추진완료표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진글자굵게 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진사항인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진내용한줄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu추진링크연결 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진칼럼선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진우선순위 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진카테고리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진내용 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진시작일시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진예정일시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진완료 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진상태 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu추진링크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu추진기본상태로복원 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu완료숨김 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMU특기 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu특기사항관리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일정완료표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu예고일이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu특기링크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu특기링크1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu특기링크2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu특기링크3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu특기링크4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu특기링크5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu특기칼럼 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu특기링크칼럼 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu특기칼럼기본상태 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu날짜우측정렬 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMU일정 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu일정추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일정복사 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정이동및복사 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu완료표시 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu오늘일정인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu일정링크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정링크1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정링크2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정링크3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정링크4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정링크5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu칼럼선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu시간 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu종료시간 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu우선순위 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu카테고리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정내용 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu알람 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu예고 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu링크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu완료 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu반복기간 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu기본상태로 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu글자굵게 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu일정내용한줄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu월별보기이동 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Spc1 = New System.Windows.Forms.SplitContainer()
        Me.PnlCalen = New System.Windows.Forms.Panel()
        Me.MCalen = New System.Windows.Forms.MonthCalendar()
        Me.txt월별메모 = New System.Windows.Forms.TextBox()
        Me.txt일별메모 = New System.Windows.Forms.TextBox()
        Me.Grd추진사항 = New System.Windows.Forms.DataGridView()
        Me.Grd특기사항 = New System.Windows.Forms.DataGridView()
        Me.Grd할일 = New System.Windows.Forms.DataGridView()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Tmr특기알람임시 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTipCell = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmuCalen.SuspendLayout()
        Me.Cmu월메모.SuspendLayout()
        Me.Cmu일메모.SuspendLayout()
        Me.CMU추진.SuspendLayout()
        Me.CMU특기.SuspendLayout()
        Me.CMU일정.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Spc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spc1.Panel1.SuspendLayout()
        Me.Spc1.Panel2.SuspendLayout()
        Me.Spc1.SuspendLayout()
        Me.PnlCalen.SuspendLayout()
        CType(Me.Grd추진사항, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd특기사항, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd할일, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmuCalen
        '
        Me.CmuCalen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuC일정추가, Me.MnuC추진사항추가, Me.MnuC일메모추가, Me.MnuC월메모추가, Me.ToolStripSeparator11, Me.MnuToday, Me.ToolStripSeparator10, Me.Mnu이전달, Me.Mnu다음달, Me.ToolStripSeparator12, Me.Mnu이전해, Me.Mnu다음해, Me.ToolStripSeparator22, Me.Mnu달력날짜빠른이동, Me.ToolStripSeparator13, Me.Mnu주번호표시, Me.ToolStripSeparator21, Me.Mnu달력에서월별보기이동})
        Me.CmuCalen.Name = "CMU일정"
        Me.CmuCalen.Size = New System.Drawing.Size(227, 304)
        '
        'MnuC일정추가
        '
        Me.MnuC일정추가.Name = "MnuC일정추가"
        Me.MnuC일정추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.MnuC일정추가.Size = New System.Drawing.Size(226, 22)
        Me.MnuC일정추가.Text = "일정 추가"
        '
        'MnuC추진사항추가
        '
        Me.MnuC추진사항추가.Name = "MnuC추진사항추가"
        Me.MnuC추진사항추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.MnuC추진사항추가.Size = New System.Drawing.Size(226, 22)
        Me.MnuC추진사항추가.Text = "추진사항 추가"
        '
        'MnuC일메모추가
        '
        Me.MnuC일메모추가.Name = "MnuC일메모추가"
        Me.MnuC일메모추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.MnuC일메모추가.Size = New System.Drawing.Size(226, 22)
        Me.MnuC일메모추가.Text = "일별메모 추가"
        '
        'MnuC월메모추가
        '
        Me.MnuC월메모추가.Name = "MnuC월메모추가"
        Me.MnuC월메모추가.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MnuC월메모추가.Size = New System.Drawing.Size(226, 22)
        Me.MnuC월메모추가.Text = "월별메모 추가"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(223, 6)
        '
        'MnuToday
        '
        Me.MnuToday.Name = "MnuToday"
        Me.MnuToday.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.MnuToday.Size = New System.Drawing.Size(226, 22)
        Me.MnuToday.Text = "오늘로 이동"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu이전달
        '
        Me.Mnu이전달.Name = "Mnu이전달"
        Me.Mnu이전달.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.Mnu이전달.Size = New System.Drawing.Size(226, 22)
        Me.Mnu이전달.Text = "이전달로 이동"
        '
        'Mnu다음달
        '
        Me.Mnu다음달.Name = "Mnu다음달"
        Me.Mnu다음달.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.Mnu다음달.Size = New System.Drawing.Size(226, 22)
        Me.Mnu다음달.Text = "다음달로 이동"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu이전해
        '
        Me.Mnu이전해.Name = "Mnu이전해"
        Me.Mnu이전해.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.Mnu이전해.Size = New System.Drawing.Size(226, 22)
        Me.Mnu이전해.Text = "이전해로 이동"
        '
        'Mnu다음해
        '
        Me.Mnu다음해.Name = "Mnu다음해"
        Me.Mnu다음해.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.Mnu다음해.Size = New System.Drawing.Size(226, 22)
        Me.Mnu다음해.Text = "다음해로 이동"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu달력날짜빠른이동
        '
        Me.Mnu달력날짜빠른이동.Name = "Mnu달력날짜빠른이동"
        Me.Mnu달력날짜빠른이동.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.Mnu달력날짜빠른이동.Size = New System.Drawing.Size(226, 22)
        Me.Mnu달력날짜빠른이동.Text = "빠른 날짜 이동"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu주번호표시
        '
        Me.Mnu주번호표시.CheckOnClick = True
        Me.Mnu주번호표시.Name = "Mnu주번호표시"
        Me.Mnu주번호표시.Size = New System.Drawing.Size(226, 22)
        Me.Mnu주번호표시.Text = "주 번호 표시"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu달력에서월별보기이동
        '
        Me.Mnu달력에서월별보기이동.Image = CType(resources.GetObject("Mnu달력에서월별보기이동.Image"), System.Drawing.Image)
        Me.Mnu달력에서월별보기이동.Name = "Mnu달력에서월별보기이동"
        Me.Mnu달력에서월별보기이동.Size = New System.Drawing.Size(226, 22)
        Me.Mnu달력에서월별보기이동.Text = "해당일자의 월별보기로 이동"
        '
        'Cmu월메모
        '
        Me.Cmu월메모.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu월메모추가, Me.Mnu월메모삭제, Me.MnuMonthMemoScrollBar, Me.mnuMonthWordWrap, Me.ToolStripSeparator15, Me.Mnu월메모인쇄})
        Me.Cmu월메모.Name = "CMU일정"
        Me.Cmu월메모.Size = New System.Drawing.Size(151, 120)
        '
        'Mnu월메모추가
        '
        Me.Mnu월메모추가.Image = My.Resources.Resources.mem3
        Me.Mnu월메모추가.Name = "Mnu월메모추가"
        Me.Mnu월메모추가.Size = New System.Drawing.Size(150, 22)
        Me.Mnu월메모추가.Text = "월메모 추가"
        '
        'Mnu월메모삭제
        '
        Me.Mnu월메모삭제.Image = My.Resources.Resources.delete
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
        Me.Mnu월메모인쇄.Image = My.Resources.Resources.print
        Me.Mnu월메모인쇄.Name = "Mnu월메모인쇄"
        Me.Mnu월메모인쇄.Size = New System.Drawing.Size(150, 22)
        Me.Mnu월메모인쇄.Text = "이달메모 인쇄"
        '
        'Cmu일메모
        '
        Me.Cmu일메모.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu일메모추가, Me.Mnu일메모삭제, Me.MnuDayMemoScrollBar, Me.mnuDayWordWrap, Me.ToolStripSeparator14, Me.Mnu일메모인쇄})
        Me.Cmu일메모.Name = "CMU일정"
        Me.Cmu일메모.Size = New System.Drawing.Size(151, 120)
        '
        'Mnu일메모추가
        '
        Me.Mnu일메모추가.Image = My.Resources.Resources.mem3
        Me.Mnu일메모추가.Name = "Mnu일메모추가"
        Me.Mnu일메모추가.Size = New System.Drawing.Size(152, 22)
        Me.Mnu일메모추가.Text = "일메모 추가"
        '
        'Mnu일메모삭제
        '
        Me.Mnu일메모삭제.Image = My.Resources.Resources.delete
        Me.Mnu일메모삭제.Name = "Mnu일메모삭제"
        Me.Mnu일메모삭제.Size = New System.Drawing.Size(152, 22)
        Me.Mnu일메모삭제.Text = "일메모 삭제"
        '
        'MnuDayMemoScrollBar
        '
        Me.MnuDayMemoScrollBar.CheckOnClick = True
        Me.MnuDayMemoScrollBar.Name = "MnuDayMemoScrollBar"
        Me.MnuDayMemoScrollBar.Size = New System.Drawing.Size(152, 22)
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
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(149, 6)
        '
        'Mnu일메모인쇄
        '
        Me.Mnu일메모인쇄.Image = My.Resources.Resources.print
        Me.Mnu일메모인쇄.Name = "Mnu일메모인쇄"
        Me.Mnu일메모인쇄.Size = New System.Drawing.Size(152, 22)
        Me.Mnu일메모인쇄.Text = "오늘메모 인쇄"
        '
        'CMU추진
        '
        Me.CMU추진.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu추진추가, Me.Mnu추진수정, Me.Mnu추진삭제, Me.ToolStripSeparator17, Me.Mnu추진완료표시, Me.Mnu추진글자굵게, Me.Mnu추진사항인쇄, Me.Mnu추진내용한줄, Me.ToolStripSeparator2, Me.Mnu추진링크연결, Me.Mnu추진칼럼선택, Me.ToolStripSeparator18, Me.Mnu완료숨김})
        Me.CMU추진.Name = "CMU일정"
        Me.CMU추진.Size = New System.Drawing.Size(286, 242)
        '
        'Mnu추진추가
        '
        Me.Mnu추진추가.Image = My.Resources.Resources.mem3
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
        Me.Mnu추진삭제.Image = My.Resources.Resources.delete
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
        Me.Mnu추진사항인쇄.Image = My.Resources.Resources.print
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(282, 6)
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
        'Mnu추진칼럼선택
        '
        Me.Mnu추진칼럼선택.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu추진우선순위, Me.Mnu추진카테고리, Me.Mnu추진내용, Me.Mnu추진시작일시, Me.Mnu추진예정일시, Me.Mnu추진완료, Me.Mnu추진상태, Me.Mnu추진링크, Me.ToolStripSeparator5, Me.Mnu추진기본상태로복원})
        Me.Mnu추진칼럼선택.Name = "Mnu추진칼럼선택"
        Me.Mnu추진칼럼선택.Size = New System.Drawing.Size(285, 22)
        Me.Mnu추진칼럼선택.Text = "칼럼 선택"
        '
        'Mnu추진우선순위
        '
        Me.Mnu추진우선순위.Checked = True
        Me.Mnu추진우선순위.CheckOnClick = True
        Me.Mnu추진우선순위.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu추진우선순위.Name = "Mnu추진우선순위"
        Me.Mnu추진우선순위.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진우선순위.Text = "우선순위"
        '
        'Mnu추진카테고리
        '
        Me.Mnu추진카테고리.Checked = True
        Me.Mnu추진카테고리.CheckOnClick = True
        Me.Mnu추진카테고리.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu추진카테고리.Name = "Mnu추진카테고리"
        Me.Mnu추진카테고리.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진카테고리.Text = "카테고리"
        '
        'Mnu추진내용
        '
        Me.Mnu추진내용.Checked = True
        Me.Mnu추진내용.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu추진내용.Name = "Mnu추진내용"
        Me.Mnu추진내용.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진내용.Text = "추진내용"
        '
        'Mnu추진시작일시
        '
        Me.Mnu추진시작일시.CheckOnClick = True
        Me.Mnu추진시작일시.Name = "Mnu추진시작일시"
        Me.Mnu추진시작일시.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진시작일시.Text = "시작일시"
        '
        'Mnu추진예정일시
        '
        Me.Mnu추진예정일시.CheckOnClick = True
        Me.Mnu추진예정일시.Name = "Mnu추진예정일시"
        Me.Mnu추진예정일시.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진예정일시.Text = "예정일시"
        '
        'Mnu추진완료
        '
        Me.Mnu추진완료.CheckOnClick = True
        Me.Mnu추진완료.Name = "Mnu추진완료"
        Me.Mnu추진완료.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진완료.Text = "완료(%)"
        '
        'Mnu추진상태
        '
        Me.Mnu추진상태.CheckOnClick = True
        Me.Mnu추진상태.Name = "Mnu추진상태"
        Me.Mnu추진상태.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진상태.Text = "상태"
        '
        'Mnu추진링크
        '
        Me.Mnu추진링크.CheckOnClick = True
        Me.Mnu추진링크.Name = "Mnu추진링크"
        Me.Mnu추진링크.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진링크.Text = "링크"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(207, 6)
        '
        'Mnu추진기본상태로복원
        '
        Me.Mnu추진기본상태로복원.Name = "Mnu추진기본상태로복원"
        Me.Mnu추진기본상태로복원.Size = New System.Drawing.Size(210, 22)
        Me.Mnu추진기본상태로복원.Text = "칼럼 선택 및 순서 초기화"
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
        '
        'CMU특기
        '
        Me.CMU특기.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu특기사항관리, Me.ToolStripSeparator9, Me.Mnu일정완료표시, Me.Mnu예고일이동, Me.ToolStripSeparator3, Me.Mnu특기링크, Me.Mnu특기칼럼, Me.ToolStripSeparator19, Me.Mnu날짜우측정렬})
        Me.CMU특기.Name = "CMU일정"
        Me.CMU특기.Size = New System.Drawing.Size(191, 154)
        '
        'Mnu특기사항관리
        '
        Me.Mnu특기사항관리.Name = "Mnu특기사항관리"
        Me.Mnu특기사항관리.Size = New System.Drawing.Size(190, 22)
        Me.Mnu특기사항관리.Text = "특기사항 관리"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(187, 6)
        '
        'Mnu일정완료표시
        '
        Me.Mnu일정완료표시.Name = "Mnu일정완료표시"
        Me.Mnu일정완료표시.Size = New System.Drawing.Size(190, 22)
        Me.Mnu일정완료표시.Text = "선택한 일정 완료표시"
        '
        'Mnu예고일이동
        '
        Me.Mnu예고일이동.Image = CType(resources.GetObject("Mnu예고일이동.Image"), System.Drawing.Image)
        Me.Mnu예고일이동.Name = "Mnu예고일이동"
        Me.Mnu예고일이동.Size = New System.Drawing.Size(190, 22)
        Me.Mnu예고일이동.Text = "예고 일자로 이동"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(187, 6)
        '
        'Mnu특기링크
        '
        Me.Mnu특기링크.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu특기링크1, Me.Mnu특기링크2, Me.Mnu특기링크3, Me.Mnu특기링크4, Me.Mnu특기링크5})
        Me.Mnu특기링크.Name = "Mnu특기링크"
        Me.Mnu특기링크.Size = New System.Drawing.Size(190, 22)
        Me.Mnu특기링크.Text = "링크 연결"
        '
        'Mnu특기링크1
        '
        Me.Mnu특기링크1.Name = "Mnu특기링크1"
        Me.Mnu특기링크1.Size = New System.Drawing.Size(105, 22)
        Me.Mnu특기링크1.Text = "링크1"
        '
        'Mnu특기링크2
        '
        Me.Mnu특기링크2.Name = "Mnu특기링크2"
        Me.Mnu특기링크2.Size = New System.Drawing.Size(105, 22)
        Me.Mnu특기링크2.Text = "링크2"
        '
        'Mnu특기링크3
        '
        Me.Mnu특기링크3.Name = "Mnu특기링크3"
        Me.Mnu특기링크3.Size = New System.Drawing.Size(105, 22)
        Me.Mnu특기링크3.Text = "링크3"
        '
        'Mnu특기링크4
        '
        Me.Mnu특기링크4.Name = "Mnu특기링크4"
        Me.Mnu특기링크4.Size = New System.Drawing.Size(105, 22)
        Me.Mnu특기링크4.Text = "링크4"
        '
        'Mnu특기링크5
        '
        Me.Mnu특기링크5.Name = "Mnu특기링크5"
        Me.Mnu특기링크5.Size = New System.Drawing.Size(105, 22)
        Me.Mnu특기링크5.Text = "링크5"
        '
        'Mnu특기칼럼
        '
        Me.Mnu특기칼럼.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu특기링크칼럼, Me.ToolStripSeparator8, Me.Mnu특기칼럼기본상태})
        Me.Mnu특기칼럼.Name = "Mnu특기칼럼"
        Me.Mnu특기칼럼.Size = New System.Drawing.Size(190, 22)
        Me.Mnu특기칼럼.Text = "칼럼 선택"
        '
        'Mnu특기링크칼럼
        '
        Me.Mnu특기링크칼럼.CheckOnClick = True
        Me.Mnu특기링크칼럼.Name = "Mnu특기링크칼럼"
        Me.Mnu특기링크칼럼.Size = New System.Drawing.Size(166, 22)
        Me.Mnu특기링크칼럼.Text = "링크"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(163, 6)
        '
        'Mnu특기칼럼기본상태
        '
        Me.Mnu특기칼럼기본상태.Name = "Mnu특기칼럼기본상태"
        Me.Mnu특기칼럼기본상태.Size = New System.Drawing.Size(166, 22)
        Me.Mnu특기칼럼기본상태.Text = "칼럼 선택 초기화"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(187, 6)
        '
        'Mnu날짜우측정렬
        '
        Me.Mnu날짜우측정렬.CheckOnClick = True
        Me.Mnu날짜우측정렬.Name = "Mnu날짜우측정렬"
        Me.Mnu날짜우측정렬.Size = New System.Drawing.Size(190, 22)
        Me.Mnu날짜우측정렬.Text = "날짜 우측정렬"
        '
        'CMU일정
        '
        Me.CMU일정.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu일정추가, Me.Mnu일정수정, Me.Mnu일정삭제, Me.ToolStripSeparator23, Me.Mnu일정복사, Me.Mnu일정이동및복사, Me.ToolStripSeparator16, Me.Mnu완료표시, Me.Mnu오늘일정인쇄, Me.ToolStripSeparator1, Me.Mnu일정링크, Me.Mnu칼럼선택, Me.ToolStripSeparator6, Me.Mnu글자굵게, Me.Mnu일정내용한줄, Me.ToolStripSeparator20, Me.Mnu월별보기이동})
        Me.CMU일정.Name = "CMU일정"
        Me.CMU일정.Size = New System.Drawing.Size(227, 298)
        '
        'Mnu일정추가
        '
        Me.Mnu일정추가.Image = My.Resources.Resources.mem3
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
        Me.Mnu일정삭제.Image = My.Resources.Resources.delete
        Me.Mnu일정삭제.Name = "Mnu일정삭제"
        Me.Mnu일정삭제.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정삭제.Text = "일정 삭제(&D)"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu일정복사
        '
        Me.Mnu일정복사.Name = "Mnu일정복사"
        Me.Mnu일정복사.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정복사.Text = "일정 복제(&C)"
        Me.Mnu일정복사.ToolTipText = "일정을 해당일에 바로 복사합니다."
        '
        'Mnu일정이동및복사
        '
        Me.Mnu일정이동및복사.Name = "Mnu일정이동및복사"
        Me.Mnu일정이동및복사.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정이동및복사.Text = "일정 이동 및 복사(&M)"
        Me.Mnu일정이동및복사.ToolTipText = "일정을 선택일에  이동 및 복사합니다.(다중선택 가능)"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu완료표시
        '
        Me.Mnu완료표시.Name = "Mnu완료표시"
        Me.Mnu완료표시.Size = New System.Drawing.Size(226, 22)
        Me.Mnu완료표시.Text = "완료표시 및 해제(&Y)"
        '
        'Mnu오늘일정인쇄
        '
        Me.Mnu오늘일정인쇄.Image = My.Resources.Resources.print
        Me.Mnu오늘일정인쇄.Name = "Mnu오늘일정인쇄"
        Me.Mnu오늘일정인쇄.Size = New System.Drawing.Size(226, 22)
        Me.Mnu오늘일정인쇄.Text = "선택일 일정 인쇄(&P)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu일정링크
        '
        Me.Mnu일정링크.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu일정링크1, Me.Mnu일정링크2, Me.Mnu일정링크3, Me.Mnu일정링크4, Me.Mnu일정링크5})
        Me.Mnu일정링크.Name = "Mnu일정링크"
        Me.Mnu일정링크.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정링크.Text = "링크 연결"
        '
        'Mnu일정링크1
        '
        Me.Mnu일정링크1.Name = "Mnu일정링크1"
        Me.Mnu일정링크1.Size = New System.Drawing.Size(105, 22)
        Me.Mnu일정링크1.Text = "링크1"
        '
        'Mnu일정링크2
        '
        Me.Mnu일정링크2.Name = "Mnu일정링크2"
        Me.Mnu일정링크2.Size = New System.Drawing.Size(105, 22)
        Me.Mnu일정링크2.Text = "링크2"
        '
        'Mnu일정링크3
        '
        Me.Mnu일정링크3.Name = "Mnu일정링크3"
        Me.Mnu일정링크3.Size = New System.Drawing.Size(105, 22)
        Me.Mnu일정링크3.Text = "링크3"
        '
        'Mnu일정링크4
        '
        Me.Mnu일정링크4.Name = "Mnu일정링크4"
        Me.Mnu일정링크4.Size = New System.Drawing.Size(105, 22)
        Me.Mnu일정링크4.Text = "링크4"
        '
        'Mnu일정링크5
        '
        Me.Mnu일정링크5.Name = "Mnu일정링크5"
        Me.Mnu일정링크5.Size = New System.Drawing.Size(105, 22)
        Me.Mnu일정링크5.Text = "링크5"
        '
        'Mnu칼럼선택
        '
        Me.Mnu칼럼선택.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu시간, Me.Mnu종료시간, Me.Mnu우선순위, Me.Mnu카테고리, Me.Mnu일정내용, Me.Mnu알람, Me.Mnu예고, Me.Mnu링크, Me.Mnu완료, Me.Mnu반복기간, Me.ToolStripSeparator4, Me.Mnu기본상태로})
        Me.Mnu칼럼선택.Name = "Mnu칼럼선택"
        Me.Mnu칼럼선택.Size = New System.Drawing.Size(226, 22)
        Me.Mnu칼럼선택.Text = "칼럼 선택"
        '
        'Mnu시간
        '
        Me.Mnu시간.Checked = True
        Me.Mnu시간.CheckOnClick = True
        Me.Mnu시간.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu시간.Name = "Mnu시간"
        Me.Mnu시간.Size = New System.Drawing.Size(210, 22)
        Me.Mnu시간.Text = "시간"
        '
        'Mnu종료시간
        '
        Me.Mnu종료시간.CheckOnClick = True
        Me.Mnu종료시간.Name = "Mnu종료시간"
        Me.Mnu종료시간.Size = New System.Drawing.Size(210, 22)
        Me.Mnu종료시간.Text = "종료시간"
        '
        'Mnu우선순위
        '
        Me.Mnu우선순위.CheckOnClick = True
        Me.Mnu우선순위.Name = "Mnu우선순위"
        Me.Mnu우선순위.Size = New System.Drawing.Size(210, 22)
        Me.Mnu우선순위.Text = "우선순위"
        '
        'Mnu카테고리
        '
        Me.Mnu카테고리.Checked = True
        Me.Mnu카테고리.CheckOnClick = True
        Me.Mnu카테고리.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu카테고리.Name = "Mnu카테고리"
        Me.Mnu카테고리.Size = New System.Drawing.Size(210, 22)
        Me.Mnu카테고리.Text = "카테고리"
        '
        'Mnu일정내용
        '
        Me.Mnu일정내용.Checked = True
        Me.Mnu일정내용.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu일정내용.Name = "Mnu일정내용"
        Me.Mnu일정내용.Size = New System.Drawing.Size(210, 22)
        Me.Mnu일정내용.Text = "일정내용"
        '
        'Mnu알람
        '
        Me.Mnu알람.Checked = True
        Me.Mnu알람.CheckOnClick = True
        Me.Mnu알람.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu알람.Name = "Mnu알람"
        Me.Mnu알람.Size = New System.Drawing.Size(210, 22)
        Me.Mnu알람.Text = "알람"
        '
        'Mnu예고
        '
        Me.Mnu예고.CheckOnClick = True
        Me.Mnu예고.Name = "Mnu예고"
        Me.Mnu예고.Size = New System.Drawing.Size(210, 22)
        Me.Mnu예고.Text = "예고"
        '
        'Mnu링크
        '
        Me.Mnu링크.Checked = True
        Me.Mnu링크.CheckOnClick = True
        Me.Mnu링크.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu링크.Name = "Mnu링크"
        Me.Mnu링크.Size = New System.Drawing.Size(210, 22)
        Me.Mnu링크.Text = "링크"
        '
        'Mnu완료
        '
        Me.Mnu완료.CheckOnClick = True
        Me.Mnu완료.Name = "Mnu완료"
        Me.Mnu완료.Size = New System.Drawing.Size(210, 22)
        Me.Mnu완료.Text = "완료"
        '
        'Mnu반복기간
        '
        Me.Mnu반복기간.Checked = True
        Me.Mnu반복기간.CheckOnClick = True
        Me.Mnu반복기간.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mnu반복기간.Name = "Mnu반복기간"
        Me.Mnu반복기간.Size = New System.Drawing.Size(210, 22)
        Me.Mnu반복기간.Text = "반복기간"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'Mnu기본상태로
        '
        Me.Mnu기본상태로.Name = "Mnu기본상태로"
        Me.Mnu기본상태로.Size = New System.Drawing.Size(210, 22)
        Me.Mnu기본상태로.Text = "칼럼 선택 및 순서 초기화"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu글자굵게
        '
        Me.Mnu글자굵게.Name = "Mnu글자굵게"
        Me.Mnu글자굵게.Size = New System.Drawing.Size(226, 22)
        Me.Mnu글자굵게.Text = "글자굵게 및 해제(&B)"
        '
        'Mnu일정내용한줄
        '
        Me.Mnu일정내용한줄.CheckOnClick = True
        Me.Mnu일정내용한줄.Name = "Mnu일정내용한줄"
        Me.Mnu일정내용한줄.Size = New System.Drawing.Size(226, 22)
        Me.Mnu일정내용한줄.Text = "일정내용 한줄로"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(223, 6)
        '
        'Mnu월별보기이동
        '
        Me.Mnu월별보기이동.Image = CType(resources.GetObject("Mnu월별보기이동.Image"), System.Drawing.Image)
        Me.Mnu월별보기이동.Name = "Mnu월별보기이동"
        Me.Mnu월별보기이동.Size = New System.Drawing.Size(226, 22)
        Me.Mnu월별보기이동.Text = "해당일자의 월별보기로 이동"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Spc1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(896, 552)
        Me.Panel1.TabIndex = 6
        '
        'Spc1
        '
        Me.Spc1.BackColor = System.Drawing.SystemColors.Control
        Me.Spc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc1.Location = New System.Drawing.Point(0, 0)
        Me.Spc1.Name = "Spc1"
        '
        'Spc1.Panel1
        '
        Me.Spc1.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Spc1.Panel1.Controls.Add(Me.PnlCalen)
        '
        'Spc1.Panel2
        '
        Me.Spc1.Panel2.Controls.Add(Me.txt월별메모)
        Me.Spc1.Panel2.Controls.Add(Me.txt일별메모)
        Me.Spc1.Panel2.Controls.Add(Me.Grd추진사항)
        Me.Spc1.Panel2.Controls.Add(Me.Grd특기사항)
        Me.Spc1.Panel2.Controls.Add(Me.Grd할일)
        Me.Spc1.Panel2.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Spc1.Size = New System.Drawing.Size(896, 552)
        Me.Spc1.SplitterDistance = 271
        Me.Spc1.TabIndex = 1
        '
        'PnlCalen
        '
        Me.PnlCalen.BackColor = System.Drawing.SystemColors.Window
        Me.PnlCalen.Controls.Add(Me.MCalen)
        Me.PnlCalen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCalen.Location = New System.Drawing.Point(0, 0)
        Me.PnlCalen.Name = "PnlCalen"
        Me.PnlCalen.Size = New System.Drawing.Size(271, 552)
        Me.PnlCalen.TabIndex = 2
        '
        'MCalen
        '
        Me.MCalen.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.MCalen.CalendarDimensions = New System.Drawing.Size(1, 2)
        Me.MCalen.ContextMenuStrip = Me.CmuCalen
        Me.MCalen.Location = New System.Drawing.Point(36, 8)
        Me.MCalen.Margin = New System.Windows.Forms.Padding(3)
        Me.MCalen.MaxSelectionCount = 1
        Me.MCalen.Name = "MCalen"
        Me.MCalen.TabIndex = 2
        Me.MCalen.TitleBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MCalen.TitleForeColor = System.Drawing.SystemColors.WindowText
        '
        'txt월별메모
        '
        Me.txt월별메모.BackColor = System.Drawing.Color.White
        Me.txt월별메모.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt월별메모.ContextMenuStrip = Me.Cmu월메모
        ' Mono gives a TextBox its own ContextMenu, which would be shown instead of the strip.
        Me.txt월별메모.ContextMenu = Nothing
        Me.txt월별메모.Location = New System.Drawing.Point(212, 172)
        Me.txt월별메모.Multiline = True
        Me.txt월별메모.Name = "txt월별메모"
        Me.txt월별메모.ReadOnly = True
        Me.txt월별메모.Size = New System.Drawing.Size(138, 51)
        Me.txt월별메모.TabIndex = 6
        '
        'txt일별메모
        '
        Me.txt일별메모.BackColor = System.Drawing.Color.White
        Me.txt일별메모.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt일별메모.ContextMenuStrip = Me.Cmu일메모
        ' Mono gives a TextBox its own ContextMenu, which would be shown instead of the strip.
        Me.txt일별메모.ContextMenu = Nothing
        Me.txt일별메모.Location = New System.Drawing.Point(24, 172)
        Me.txt일별메모.Multiline = True
        Me.txt일별메모.Name = "txt일별메모"
        Me.txt일별메모.ReadOnly = True
        Me.txt일별메모.Size = New System.Drawing.Size(138, 51)
        Me.txt일별메모.TabIndex = 5
        '
        'Grd추진사항
        '
        Me.Grd추진사항.AllowDrop = True
        Me.Grd추진사항.AllowUserToAddRows = False
        Me.Grd추진사항.AllowUserToDeleteRows = False
        Me.Grd추진사항.AllowUserToOrderColumns = True
        Me.Grd추진사항.BackgroundColor = System.Drawing.Color.White
        Me.Grd추진사항.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grd추진사항.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Grd추진사항.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grd추진사항.ContextMenuStrip = Me.CMU추진
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grd추진사항.DefaultCellStyle = DataGridViewCellStyle11
        Me.Grd추진사항.GridColor = System.Drawing.SystemColors.Control
        Me.Grd추진사항.Location = New System.Drawing.Point(15, 114)
        Me.Grd추진사항.Name = "Grd추진사항"
        Me.Grd추진사항.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grd추진사항.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.Grd추진사항.RowTemplate.Height = 23
        Me.Grd추진사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grd추진사항.ShowCellToolTips = False
        Me.Grd추진사항.Size = New System.Drawing.Size(372, 39)
        Me.Grd추진사항.TabIndex = 4
        '
        'Grd특기사항
        '
        Me.Grd특기사항.AllowUserToAddRows = False
        Me.Grd특기사항.AllowUserToDeleteRows = False
        Me.Grd특기사항.BackgroundColor = System.Drawing.Color.White
        Me.Grd특기사항.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grd특기사항.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Grd특기사항.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grd특기사항.ContextMenuStrip = Me.CMU특기
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grd특기사항.DefaultCellStyle = DataGridViewCellStyle8
        Me.Grd특기사항.GridColor = System.Drawing.SystemColors.Control
        Me.Grd특기사항.Location = New System.Drawing.Point(16, 16)
        Me.Grd특기사항.Name = "Grd특기사항"
        Me.Grd특기사항.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grd특기사항.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Grd특기사항.RowTemplate.Height = 23
        Me.Grd특기사항.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grd특기사항.ShowCellToolTips = False
        Me.Grd특기사항.Size = New System.Drawing.Size(464, 41)
        Me.Grd특기사항.TabIndex = 3
        '
        'Grd할일
        '
        Me.Grd할일.AllowDrop = True
        Me.Grd할일.AllowUserToAddRows = False
        Me.Grd할일.AllowUserToDeleteRows = False
        Me.Grd할일.AllowUserToOrderColumns = True
        Me.Grd할일.BackgroundColor = System.Drawing.Color.White
        Me.Grd할일.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grd할일.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Grd할일.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grd할일.ContextMenuStrip = Me.CMU일정
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grd할일.DefaultCellStyle = DataGridViewCellStyle14
        Me.Grd할일.GridColor = System.Drawing.SystemColors.Control
        Me.Grd할일.Location = New System.Drawing.Point(15, 63)
        Me.Grd할일.Name = "Grd할일"
        Me.Grd할일.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grd할일.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.Grd할일.RowTemplate.Height = 23
        Me.Grd할일.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grd할일.ShowCellToolTips = False
        Me.Grd할일.Size = New System.Drawing.Size(417, 42)
        Me.Grd할일.TabIndex = 1
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'Timer1
        '
        Me.Timer1.Tag = "글자굵게한번더실행"
        '
        'Tmr특기알람임시
        '
        Me.Tmr특기알람임시.Tag = "글자굵게한번더실행"
        '
        'ToolTipCell
        '
        Me.ToolTipCell.AutoPopDelay = 20000
        Me.ToolTipCell.InitialDelay = 500
        Me.ToolTipCell.ReshowDelay = 100
        '
        'frmDaily
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(896, 552)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDaily"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "일별"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.CmuCalen.ResumeLayout(False)
        Me.Cmu월메모.ResumeLayout(False)
        Me.Cmu일메모.ResumeLayout(False)
        Me.CMU추진.ResumeLayout(False)
        Me.CMU특기.ResumeLayout(False)
        Me.CMU일정.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Spc1.Panel1.ResumeLayout(False)
        Me.Spc1.Panel2.ResumeLayout(False)
        Me.Spc1.Panel2.PerformLayout()
        CType(Me.Spc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spc1.ResumeLayout(False)
        Me.PnlCalen.ResumeLayout(False)
        CType(Me.Grd추진사항, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd특기사항, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd할일, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
