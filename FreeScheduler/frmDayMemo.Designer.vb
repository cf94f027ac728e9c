<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDayMemo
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정합니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDayMemo))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DtpDayMemo = New System.Windows.Forms.DateTimePicker
        Me.dtpMonthMemo = New System.Windows.Forms.DateTimePicker
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Spcon1 = New System.Windows.Forms.SplitContainer
        Me.GrdGroup1 = New System.Windows.Forms.DataGridView
        Me.Spcon2 = New System.Windows.Forms.SplitContainer
        Me.GrdGroup2 = New System.Windows.Forms.DataGridView
        Me.txtMemo = New System.Windows.Forms.RichTextBox
        Me.Cmu일메모 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.잘라내기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu저장 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu찾기 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu시간넣기 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu기호넣기 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.Mnu메모인쇄 = New System.Windows.Forms.ToolStripMenuItem
        Me.Mnu검색모드 = New System.Windows.Forms.ToolStripMenuItem
        Me.검색모드취소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tbtn저장 = New System.Windows.Forms.ToolStripButton
        Me.tbtnFind = New System.Windows.Forms.ToolStripButton
        Me.tbtn삭제 = New System.Windows.Forms.ToolStripButton
        Me.MnuPrint = New System.Windows.Forms.ToolStripButton
        Me.tbtn시간 = New System.Windows.Forms.ToolStripButton
        Me.tbtn기호넣기 = New System.Windows.Forms.ToolStripButton
        Me.tbtnFindMode = New System.Windows.Forms.ToolStripButton
        Me.Lbl메모내용 = New System.Windows.Forms.Label
        Me.lbl선택일 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnFind = New System.Windows.Forms.Button
        Me.btnFindModeCancel = New System.Windows.Forms.Button
        Me.Lbl이전일 = New System.Windows.Forms.Label
        Me.txt그룹1위치 = New System.Windows.Forms.TextBox
        Me.txt그룹2위치 = New System.Windows.Forms.TextBox
        Me.txt임시 = New System.Windows.Forms.TextBox
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.spcon3 = New System.Windows.Forms.SplitContainer
        Me.grdMemoFind = New System.Windows.Forms.DataGridView
        Me.txtMemoFind = New System.Windows.Forms.RichTextBox
        Me.Panel2.SuspendLayout()
        CType(Me.Spcon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spcon1.Panel1.SuspendLayout()
        Me.Spcon1.Panel2.SuspendLayout()
        Me.Spcon1.SuspendLayout()
        CType(Me.GrdGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Spcon2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Spcon2.Panel1.SuspendLayout()
        Me.Spcon2.Panel2.SuspendLayout()
        Me.Spcon2.SuspendLayout()
        CType(Me.GrdGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Cmu일메모.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.spcon3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcon3.Panel1.SuspendLayout()
        Me.spcon3.Panel2.SuspendLayout()
        Me.spcon3.SuspendLayout()
        CType(Me.grdMemoFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DtpDayMemo
        '
        Me.DtpDayMemo.CalendarFont = New System.Drawing.Font("Gulim", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.DtpDayMemo.CustomFormat = "yyyy년 MMM월 d일 dddd "
        Me.DtpDayMemo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDayMemo.Location = New System.Drawing.Point(16, 13)
        Me.DtpDayMemo.Name = "DtpDayMemo"
        Me.DtpDayMemo.Size = New System.Drawing.Size(188, 21)
        Me.DtpDayMemo.TabIndex = 1
        '
        'dtpMonthMemo
        '
        Me.dtpMonthMemo.CalendarFont = New System.Drawing.Font("Gulim", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpMonthMemo.CustomFormat = "yyyy년 MMM월"
        Me.dtpMonthMemo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonthMemo.Location = New System.Drawing.Point(16, 13)
        Me.dtpMonthMemo.Name = "dtpMonthMemo"
        Me.dtpMonthMemo.Size = New System.Drawing.Size(112, 21)
        Me.dtpMonthMemo.TabIndex = 151
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Spcon1)
        Me.Panel2.Location = New System.Drawing.Point(4, 63)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(611, 329)
        Me.Panel2.TabIndex = 153
        '
        'Spcon1
        '
        Me.Spcon1.BackColor = System.Drawing.SystemColors.Control
        Me.Spcon1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spcon1.Location = New System.Drawing.Point(0, 0)
        Me.Spcon1.Name = "Spcon1"
        '
        'Spcon1.Panel1
        '
        Me.Spcon1.Panel1.Controls.Add(Me.GrdGroup1)
        Me.Spcon1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Spcon1.Panel2
        '
        Me.Spcon1.Panel2.Controls.Add(Me.Spcon2)
        Me.Spcon1.Size = New System.Drawing.Size(609, 327)
        Me.Spcon1.SplitterDistance = 72
        Me.Spcon1.TabIndex = 0
        Me.Spcon1.TabStop = False
        '
        'GrdGroup1
        '
        Me.GrdGroup1.AllowUserToAddRows = False
        Me.GrdGroup1.AllowUserToDeleteRows = False
        Me.GrdGroup1.AllowUserToOrderColumns = True
        Me.GrdGroup1.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.GrdGroup1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdGroup1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrdGroup1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdGroup1.Location = New System.Drawing.Point(0, 0)
        Me.GrdGroup1.MultiSelect = False
        Me.GrdGroup1.Name = "GrdGroup1"
        Me.GrdGroup1.ReadOnly = True
        Me.GrdGroup1.RowTemplate.Height = 23
        Me.GrdGroup1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdGroup1.Size = New System.Drawing.Size(72, 327)
        Me.GrdGroup1.TabIndex = 10
        '
        'Spcon2
        '
        Me.Spcon2.BackColor = System.Drawing.SystemColors.Control
        Me.Spcon2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spcon2.Location = New System.Drawing.Point(0, 0)
        Me.Spcon2.Name = "Spcon2"
        '
        'Spcon2.Panel1
        '
        Me.Spcon2.Panel1.Controls.Add(Me.GrdGroup2)
        '
        'Spcon2.Panel2
        '
        Me.Spcon2.Panel2.Controls.Add(Me.txtMemo)
        Me.Spcon2.Size = New System.Drawing.Size(533, 327)
        Me.Spcon2.SplitterDistance = 102
        Me.Spcon2.TabIndex = 0
        Me.Spcon2.TabStop = False
        '
        'GrdGroup2
        '
        Me.GrdGroup2.AllowUserToAddRows = False
        Me.GrdGroup2.AllowUserToDeleteRows = False
        Me.GrdGroup2.AllowUserToOrderColumns = True
        Me.GrdGroup2.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.GrdGroup2.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdGroup2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GrdGroup2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdGroup2.Location = New System.Drawing.Point(0, 0)
        Me.GrdGroup2.MultiSelect = False
        Me.GrdGroup2.Name = "GrdGroup2"
        Me.GrdGroup2.ReadOnly = True
        Me.GrdGroup2.RowTemplate.Height = 23
        Me.GrdGroup2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdGroup2.Size = New System.Drawing.Size(102, 327)
        Me.GrdGroup2.TabIndex = 11
        '
        'txtMemo
        '
        Me.txtMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMemo.ContextMenuStrip = Me.Cmu일메모
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemo.HideSelection = False
        Me.txtMemo.Location = New System.Drawing.Point(0, 0)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(427, 327)
        Me.txtMemo.TabIndex = 2
        Me.txtMemo.Text = ""
        '
        'Cmu일메모
        '
        Me.Cmu일메모.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.잘라내기ToolStripMenuItem, Me.복사ToolStripMenuItem, Me.붙여넣기ToolStripMenuItem, Me.Mnu저장, Me.Mnu찾기, Me.Mnu시간넣기, Me.Mnu기호넣기, Me.ToolStripSeparator14, Me.Mnu메모인쇄, Me.Mnu검색모드, Me.검색모드취소ToolStripMenuItem})
        Me.Cmu일메모.Name = "CMU일정"
        Me.Cmu일메모.Size = New System.Drawing.Size(181, 230)
        '
        '잘라내기ToolStripMenuItem
        '
        Me.잘라내기ToolStripMenuItem.Name = "잘라내기ToolStripMenuItem"
        Me.잘라내기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.잘라내기ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.잘라내기ToolStripMenuItem.Text = "잘라내기(&X)"
        '
        '복사ToolStripMenuItem
        '
        Me.복사ToolStripMenuItem.Name = "복사ToolStripMenuItem"
        Me.복사ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.복사ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.복사ToolStripMenuItem.Text = "복사(&C)"
        '
        '붙여넣기ToolStripMenuItem
        '
        Me.붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        Me.붙여넣기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.붙여넣기ToolStripMenuItem.Text = "붙여넣기(&V)"
        '
        'Mnu저장
        '
        Me.Mnu저장.Image = My.Resources.Resources.rtfsave1
        Me.Mnu저장.Name = "Mnu저장"
        Me.Mnu저장.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Mnu저장.Size = New System.Drawing.Size(180, 22)
        Me.Mnu저장.Text = "저장(&S)"
        Me.Mnu저장.Visible = False
        '
        'Mnu찾기
        '
        Me.Mnu찾기.Name = "Mnu찾기"
        Me.Mnu찾기.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.Mnu찾기.Size = New System.Drawing.Size(180, 22)
        Me.Mnu찾기.Text = "찾기(&F)"
        '
        'Mnu시간넣기
        '
        Me.Mnu시간넣기.Image = My.Resources.Resources.Clock
        Me.Mnu시간넣기.Name = "Mnu시간넣기"
        Me.Mnu시간넣기.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.Mnu시간넣기.Size = New System.Drawing.Size(180, 22)
        Me.Mnu시간넣기.Text = "시간넣기(&S)"
        Me.Mnu시간넣기.Visible = False
        '
        'Mnu기호넣기
        '
        Me.Mnu기호넣기.Name = "Mnu기호넣기"
        Me.Mnu기호넣기.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.Mnu기호넣기.Size = New System.Drawing.Size(180, 22)
        Me.Mnu기호넣기.Text = "기호넣기(&G)"
        Me.Mnu기호넣기.Visible = False
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(177, 6)
        '
        'Mnu메모인쇄
        '
        Me.Mnu메모인쇄.Image = My.Resources.Resources.print
        Me.Mnu메모인쇄.Name = "Mnu메모인쇄"
        Me.Mnu메모인쇄.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.Mnu메모인쇄.Size = New System.Drawing.Size(180, 22)
        Me.Mnu메모인쇄.Text = "메모 인쇄"
        '
        'Mnu검색모드
        '
        Me.Mnu검색모드.Name = "Mnu검색모드"
        Me.Mnu검색모드.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.Mnu검색모드.Size = New System.Drawing.Size(180, 22)
        Me.Mnu검색모드.Text = "검색모드"
        Me.Mnu검색모드.Visible = False
        '
        '검색모드취소ToolStripMenuItem
        '
        Me.검색모드취소ToolStripMenuItem.Name = "검색모드취소ToolStripMenuItem"
        Me.검색모드취소ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.검색모드취소ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.검색모드취소ToolStripMenuItem.Text = "검색모드취소"
        Me.검색모드취소ToolStripMenuItem.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbtn저장, Me.tbtnFind, Me.tbtn삭제, Me.MnuPrint, Me.tbtn시간, Me.tbtn기호넣기, Me.tbtnFindMode})
        Me.ToolStrip1.Location = New System.Drawing.Point(224, 13)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(202, 25)
        Me.ToolStrip1.TabIndex = 154
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbtn저장
        '
        Me.tbtn저장.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtn저장.Image = My.Resources.Resources.rtfsave1
        Me.tbtn저장.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtn저장.Name = "tbtn저장"
        Me.tbtn저장.Size = New System.Drawing.Size(23, 22)
        Me.tbtn저장.ToolTipText = "저장(Ctrl + S)"
        '
        'tbtnFind
        '
        Me.tbtnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnFind.Image = CType(resources.GetObject("tbtnFind.Image"), System.Drawing.Image)
        Me.tbtnFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnFind.Name = "tbtnFind"
        Me.tbtnFind.Size = New System.Drawing.Size(23, 22)
        Me.tbtnFind.Text = "ToolStripButton1"
        Me.tbtnFind.ToolTipText = "조회된 본문에서 찾기(Ctrl + F)"
        '
        'tbtn삭제
        '
        Me.tbtn삭제.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtn삭제.Image = My.Resources.Resources.delete
        Me.tbtn삭제.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtn삭제.Name = "tbtn삭제"
        Me.tbtn삭제.Size = New System.Drawing.Size(23, 22)
        Me.tbtn삭제.Text = "ToolStripButton1"
        Me.tbtn삭제.ToolTipText = "선택된 일자의 메모를 삭제합니다."
        '
        'MnuPrint
        '
        Me.MnuPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MnuPrint.Image = CType(resources.GetObject("MnuPrint.Image"), System.Drawing.Image)
        Me.MnuPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuPrint.Name = "MnuPrint"
        Me.MnuPrint.Size = New System.Drawing.Size(23, 22)
        Me.MnuPrint.Text = "인쇄"
        Me.MnuPrint.ToolTipText = "현재선택된 메모를 인쇄합니다.(Ctrl + P)"
        '
        'tbtn시간
        '
        Me.tbtn시간.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtn시간.Image = My.Resources.Resources.Clock
        Me.tbtn시간.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtn시간.Name = "tbtn시간"
        Me.tbtn시간.Size = New System.Drawing.Size(23, 22)
        Me.tbtn시간.ToolTipText = "시간 넣기(Ctrl + T)"
        '
        'tbtn기호넣기
        '
        Me.tbtn기호넣기.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtn기호넣기.Image = CType(resources.GetObject("tbtn기호넣기.Image"), System.Drawing.Image)
        Me.tbtn기호넣기.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtn기호넣기.Name = "tbtn기호넣기"
        Me.tbtn기호넣기.Size = New System.Drawing.Size(23, 22)
        Me.tbtn기호넣기.Text = "ToolStripButton1"
        Me.tbtn기호넣기.ToolTipText = "기호넣기(Ctrl + G)"
        '
        'tbtnFindMode
        '
        Me.tbtnFindMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnFindMode.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tbtnFindMode.ForeColor = System.Drawing.Color.DarkBlue
        Me.tbtnFindMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnFindMode.Name = "tbtnFindMode"
        Me.tbtnFindMode.Size = New System.Drawing.Size(61, 22)
        Me.tbtnFindMode.Text = "검색모드"
        Me.tbtnFindMode.ToolTipText = "검색모드(F6)"
        '
        'Lbl메모내용
        '
        Me.Lbl메모내용.AutoSize = True
        Me.Lbl메모내용.Location = New System.Drawing.Point(224, 46)
        Me.Lbl메모내용.Name = "Lbl메모내용"
        Me.Lbl메모내용.Size = New System.Drawing.Size(53, 12)
        Me.Lbl메모내용.TabIndex = 155
        Me.Lbl메모내용.Text = "메모내용"
        '
        'lbl선택일
        '
        Me.lbl선택일.AutoSize = True
        Me.lbl선택일.Font = New System.Drawing.Font("Gulim", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl선택일.Location = New System.Drawing.Point(12, 45)
        Me.lbl선택일.Name = "lbl선택일"
        Me.lbl선택일.Size = New System.Drawing.Size(123, 13)
        Me.lbl선택일.TabIndex = 157
        Me.lbl선택일.Text = "0000년 00월 00일"
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(580, 38)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(64, 22)
        Me.btnFind.TabIndex = 165
        Me.btnFind.Text = "검색(&F)"
        Me.ToolTip1.SetToolTip(Me.btnFind, "입력한 내용으로 검색( Alt + F)")
        Me.btnFind.UseVisualStyleBackColor = True
        Me.btnFind.Visible = False
        '
        'btnFindModeCancel
        '
        Me.btnFindModeCancel.Location = New System.Drawing.Point(8, -8)
        Me.btnFindModeCancel.Name = "btnFindModeCancel"
        Me.btnFindModeCancel.Size = New System.Drawing.Size(196, 22)
        Me.btnFindModeCancel.TabIndex = 167
        Me.btnFindModeCancel.Text = "검색모드 취소(F5)"
        Me.ToolTip1.SetToolTip(Me.btnFindModeCancel, "검색모드를 취소하고 일반모드로 돌아갑니다. ")
        Me.btnFindModeCancel.UseVisualStyleBackColor = True
        Me.btnFindModeCancel.Visible = False
        '
        'Lbl이전일
        '
        Me.Lbl이전일.AutoSize = True
        Me.Lbl이전일.Font = New System.Drawing.Font("Gulim", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl이전일.Location = New System.Drawing.Point(309, 42)
        Me.Lbl이전일.Name = "Lbl이전일"
        Me.Lbl이전일.Size = New System.Drawing.Size(71, 13)
        Me.Lbl이전일.TabIndex = 158
        Me.Lbl이전일.Text = "20071212"
        Me.Lbl이전일.Visible = False
        '
        'txt그룹1위치
        '
        Me.txt그룹1위치.Location = New System.Drawing.Point(496, 8)
        Me.txt그룹1위치.Name = "txt그룹1위치"
        Me.txt그룹1위치.Size = New System.Drawing.Size(60, 21)
        Me.txt그룹1위치.TabIndex = 159
        Me.txt그룹1위치.Visible = False
        '
        'txt그룹2위치
        '
        Me.txt그룹2위치.Location = New System.Drawing.Point(448, 8)
        Me.txt그룹2위치.Name = "txt그룹2위치"
        Me.txt그룹2위치.Size = New System.Drawing.Size(60, 21)
        Me.txt그룹2위치.TabIndex = 160
        Me.txt그룹2위치.Visible = False
        '
        'txt임시
        '
        Me.txt임시.Location = New System.Drawing.Point(548, 8)
        Me.txt임시.Name = "txt임시"
        Me.txt임시.Size = New System.Drawing.Size(60, 21)
        Me.txt임시.TabIndex = 161
        Me.txt임시.Tag = "복사가 안되어 여기에 붙여넣기 후 하면될것 같음"
        Me.txt임시.Visible = False
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(448, 38)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(128, 21)
        Me.txtFind.TabIndex = 166
        Me.txtFind.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.spcon3)
        Me.Panel3.Location = New System.Drawing.Point(64, 124)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(611, 329)
        Me.Panel3.TabIndex = 168
        Me.Panel3.Visible = False
        '
        'spcon3
        '
        Me.spcon3.BackColor = System.Drawing.SystemColors.Control
        Me.spcon3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcon3.Location = New System.Drawing.Point(0, 0)
        Me.spcon3.Name = "spcon3"
        '
        'spcon3.Panel1
        '
        Me.spcon3.Panel1.Controls.Add(Me.grdMemoFind)
        Me.spcon3.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'spcon3.Panel2
        '
        Me.spcon3.Panel2.Controls.Add(Me.txtMemoFind)
        Me.spcon3.Size = New System.Drawing.Size(609, 327)
        Me.spcon3.SplitterDistance = 141
        Me.spcon3.TabIndex = 0
        Me.spcon3.TabStop = False
        '
        'grdMemoFind
        '
        Me.grdMemoFind.AllowUserToAddRows = False
        Me.grdMemoFind.AllowUserToDeleteRows = False
        Me.grdMemoFind.AllowUserToOrderColumns = True
        Me.grdMemoFind.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.grdMemoFind.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMemoFind.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdMemoFind.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdMemoFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMemoFind.Location = New System.Drawing.Point(0, 0)
        Me.grdMemoFind.MultiSelect = False
        Me.grdMemoFind.Name = "grdMemoFind"
        Me.grdMemoFind.ReadOnly = True
        Me.grdMemoFind.RowTemplate.Height = 23
        Me.grdMemoFind.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdMemoFind.Size = New System.Drawing.Size(141, 327)
        Me.grdMemoFind.TabIndex = 10
        '
        'txtMemoFind
        '
        Me.txtMemoFind.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMemoFind.ContextMenuStrip = Me.Cmu일메모
        Me.txtMemoFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemoFind.HideSelection = False
        Me.txtMemoFind.Location = New System.Drawing.Point(0, 0)
        Me.txtMemoFind.Name = "txtMemoFind"
        Me.txtMemoFind.Size = New System.Drawing.Size(464, 327)
        Me.txtMemoFind.TabIndex = 3
        Me.txtMemoFind.Text = ""
        '
        'frmDayMemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 465)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnFindModeCancel)
        Me.Controls.Add(Me.txt임시)
        Me.Controls.Add(Me.txt그룹2위치)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.txt그룹1위치)
        Me.Controls.Add(Me.Lbl이전일)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dtpMonthMemo)
        Me.Controls.Add(Me.DtpDayMemo)
        Me.Controls.Add(Me.Lbl메모내용)
        Me.Controls.Add(Me.lbl선택일)
        Me.Name = "frmDayMemo"
        Me.Text = "일 메모"
        Me.Panel2.ResumeLayout(False)
        Me.Spcon1.Panel1.ResumeLayout(False)
        Me.Spcon1.Panel2.ResumeLayout(False)
        CType(Me.Spcon1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spcon1.ResumeLayout(False)
        CType(Me.GrdGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spcon2.Panel1.ResumeLayout(False)
        Me.Spcon2.Panel2.ResumeLayout(False)
        CType(Me.Spcon2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Spcon2.ResumeLayout(False)
        CType(Me.GrdGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Cmu일메모.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.spcon3.Panel1.ResumeLayout(False)
        Me.spcon3.Panel2.ResumeLayout(False)
        CType(Me.spcon3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcon3.ResumeLayout(False)
        CType(Me.grdMemoFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DtpDayMemo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpMonthMemo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Spcon1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Spcon2 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtMemo As System.Windows.Forms.RichTextBox
    Friend WithEvents GrdGroup1 As System.Windows.Forms.DataGridView
    Friend WithEvents GrdGroup2 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbtn저장 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtn시간 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Lbl메모내용 As System.Windows.Forms.Label
    Friend WithEvents lbl선택일 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Cmu일메모 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu저장 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu시간넣기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu메모인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 복사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl이전일 As System.Windows.Forms.Label
    Friend WithEvents 잘라내기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbtn삭제 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtn기호넣기 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Mnu기호넣기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents txt그룹1위치 As System.Windows.Forms.TextBox
    Friend WithEvents txt그룹2위치 As System.Windows.Forms.TextBox
    Friend WithEvents txt임시 As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents tbtnFindMode As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFindModeCancel As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents spcon3 As System.Windows.Forms.SplitContainer
    Friend WithEvents grdMemoFind As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtMemoFind As System.Windows.Forms.RichTextBox
    Friend WithEvents Mnu검색모드 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu찾기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 검색모드취소ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
