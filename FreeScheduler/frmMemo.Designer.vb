Partial Class frmMemo
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드1")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드2")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드0", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2})
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드4")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드5")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("노드3", New System.Windows.Forms.TreeNode() {TreeNode4, TreeNode5})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemo))
        Panel1 = New System.Windows.Forms.Panel()
        SpCon = New System.Windows.Forms.SplitContainer()
        GrdTitle = New System.Windows.Forms.DataGridView()
        TreeView1 = New System.Windows.Forms.TreeView()
        CMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Mnu새폴더 = New System.Windows.Forms.ToolStripMenuItem()
        Mnu새메모 = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Mnu이름변경 = New System.Windows.Forms.ToolStripMenuItem()
        Mnu최상위폴더이동 = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Mnu선택항목삭제 = New System.Windows.Forms.ToolStripMenuItem()
        ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        lbl보호중 = New System.Windows.Forms.Label()
        rtxtMemo = New System.Windows.Forms.RichTextBox()
        Cmu메모란 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        잘라내기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        복사ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        복사서식포함ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        붙여넣기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Mnu저장 = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Mnu메모인쇄 = New System.Windows.Forms.ToolStripMenuItem()
        Mnu시간넣기 = New System.Windows.Forms.ToolStripMenuItem()
        Mnu기호넣기 = New System.Windows.Forms.ToolStripMenuItem()
        찾기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        줄바꾸지않음ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        RTF저장ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        들여쓰기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        내어쓰기ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        재실행ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Mnutxt새메모 = New System.Windows.Forms.ToolStripMenuItem()
        Mnutxt새폴더 = New System.Windows.Forms.ToolStripMenuItem()
        Mnu검색모드 = New System.Windows.Forms.ToolStripMenuItem()
        Mnu일반모드 = New System.Windows.Forms.ToolStripMenuItem()
        TS1 = New System.Windows.Forms.ToolStrip()
        tlsSave = New System.Windows.Forms.ToolStripButton()
        tlsPrint = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        tlsCut = New System.Windows.Forms.ToolStripButton()
        tlsCopy = New System.Windows.Forms.ToolStripButton()
        tlsPaste = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        tlsUndo = New System.Windows.Forms.ToolStripButton()
        tlsRedo = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        tlsFind = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        tls자동줄바꿈안함 = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        TlsTime = New System.Windows.Forms.ToolStripLabel()
        tlsIncIndent = New System.Windows.Forms.ToolStripButton()
        tlsDecIndent = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        tlsDateTime = New System.Windows.Forms.ToolStripButton()
        tls기호넣기 = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        tlsRtfSave = New System.Windows.Forms.ToolStripButton()
        tlsOption = New System.Windows.Forms.ToolStripButton()
        tlsRefresh = New System.Windows.Forms.ToolStripButton()
        TS2 = New System.Windows.Forms.ToolStrip()
        tlsFontName = New System.Windows.Forms.ToolStripComboBox()
        ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        tlsFontSize = New System.Windows.Forms.ToolStripComboBox()
        ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        tlsFontColor = New System.Windows.Forms.ToolStripButton()
        tlsBold = New System.Windows.Forms.ToolStripButton()
        tlsitalic = New System.Windows.Forms.ToolStripButton()
        tlsUnderline = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        tlsLeftAlign = New System.Windows.Forms.ToolStripButton()
        tlsCenterAlign = New System.Windows.Forms.ToolStripButton()
        tlsRightAlign = New System.Windows.Forms.ToolStripButton()
        ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        tlsBullets = New System.Windows.Forms.ToolStripButton()
        ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        ToolStrip3 = New System.Windows.Forms.ToolStrip()
        tbtnNewFolder = New System.Windows.Forms.ToolStripButton()
        tbtnNewmemo = New System.Windows.Forms.ToolStripButton()
        tbtnDelete = New System.Windows.Forms.ToolStripButton()
        lbl제목 = New System.Windows.Forms.Label()
        txtTitle = New System.Windows.Forms.TextBox()
        btnFind = New System.Windows.Forms.Button()
        SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        LblColor = New System.Windows.Forms.Label()
        ColorDialog1 = New System.Windows.Forms.ColorDialog()
        btn일반모드 = New System.Windows.Forms.Button()
        btn검색모드 = New System.Windows.Forms.Button()
        txtFind = New System.Windows.Forms.TextBox()
        chk암호화 = New System.Windows.Forms.CheckBox()
        ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        chk암호인증 = New System.Windows.Forms.CheckBox()
        txtFindMemoid = New System.Windows.Forms.TextBox()
        Panel1.SuspendLayout()
        CType(SpCon, System.ComponentModel.ISupportInitialize).BeginInit()
        SpCon.Panel1.SuspendLayout()
        SpCon.Panel2.SuspendLayout()
        SpCon.SuspendLayout()
        CType(GrdTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CMenuStrip1.SuspendLayout()
        Cmu메모란.SuspendLayout()
        TS1.SuspendLayout()
        TS2.SuspendLayout()
        ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Panel1.Controls.Add(SpCon)
        Panel1.Location = New System.Drawing.Point(6, 90)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(666, 423)
        Panel1.TabIndex = 0
        '
        'SpCon
        '
        SpCon.Dock = System.Windows.Forms.DockStyle.Fill
        SpCon.Location = New System.Drawing.Point(0, 0)
        SpCon.Name = "SpCon"
        '
        'SpCon.Panel1
        '
        SpCon.Panel1.Controls.Add(GrdTitle)
        SpCon.Panel1.Controls.Add(TreeView1)
        '
        'SpCon.Panel2
        '
        SpCon.Panel2.Controls.Add(lbl보호중)
        SpCon.Panel2.Controls.Add(rtxtMemo)
        SpCon.Size = New System.Drawing.Size(666, 423)
        SpCon.SplitterDistance = 222
        SpCon.TabIndex = 0
        '
        'GrdTitle
        '
        GrdTitle.AllowUserToAddRows = False
        GrdTitle.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GrdTitle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        GrdTitle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GrdTitle.DefaultCellStyle = DataGridViewCellStyle2
        GrdTitle.Location = New System.Drawing.Point(20, 276)
        GrdTitle.Name = "GrdTitle"
        GrdTitle.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GrdTitle.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        GrdTitle.RowTemplate.Height = 23
        GrdTitle.Size = New System.Drawing.Size(126, 51)
        GrdTitle.TabIndex = 1
        GrdTitle.Visible = False
        '
        'TreeView1
        '
        TreeView1.AllowDrop = True
        TreeView1.ContextMenuStrip = CMenuStrip1
        TreeView1.HideSelection = False
        TreeView1.ImageIndex = 0
        TreeView1.ImageList = ImageList1
        TreeView1.Location = New System.Drawing.Point(3, 6)
        TreeView1.Name = "TreeView1"
        TreeNode1.Name = "노드1"
        TreeNode1.Text = "노드1"
        TreeNode2.Name = "노드2"
        TreeNode2.Text = "노드2"
        TreeNode3.Name = "노드0"
        TreeNode3.Text = "노드0"
        TreeNode4.Name = "노드4"
        TreeNode4.Text = "노드4"
        TreeNode5.Name = "노드5"
        TreeNode5.Text = "노드5"
        TreeNode6.Name = "노드3"
        TreeNode6.Text = "노드3"
        TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode6})
        TreeView1.SelectedImageIndex = 0
        TreeView1.Size = New System.Drawing.Size(201, 166)
        TreeView1.TabIndex = 0
        '
        'CMenuStrip1
        '
        CMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Mnu새폴더, Mnu새메모, ToolStripSeparator4, Mnu이름변경, Mnu최상위폴더이동, ToolStripSeparator5, Mnu선택항목삭제})
        CMenuStrip1.Name = "CMenuStrip1"
        CMenuStrip1.Size = New System.Drawing.Size(231, 126)
        '
        'Mnu새폴더
        '
        Mnu새폴더.Name = "Mnu새폴더"
        Mnu새폴더.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Mnu새폴더.Size = New System.Drawing.Size(230, 22)
        Mnu새폴더.Text = "새 폴더 만들기(&N)"
        '
        'Mnu새메모
        '
        Mnu새메모.Name = "Mnu새메모"
        Mnu새메모.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Mnu새메모.Size = New System.Drawing.Size(230, 22)
        Mnu새메모.Text = "새 메모 만들기(&M)"
        '
        'ToolStripSeparator4
        '
        ToolStripSeparator4.Name = "ToolStripSeparator4"
        ToolStripSeparator4.Size = New System.Drawing.Size(227, 6)
        '
        'Mnu이름변경
        '
        Mnu이름변경.Name = "Mnu이름변경"
        Mnu이름변경.Size = New System.Drawing.Size(230, 22)
        Mnu이름변경.Text = "선택 항목 이름변경(&R)"
        '
        'Mnu최상위폴더이동
        '
        Mnu최상위폴더이동.Name = "Mnu최상위폴더이동"
        Mnu최상위폴더이동.Size = New System.Drawing.Size(230, 22)
        Mnu최상위폴더이동.Text = "선택폴더 최상위 폴더로 이동"
        '
        'ToolStripSeparator5
        '
        ToolStripSeparator5.Name = "ToolStripSeparator5"
        ToolStripSeparator5.Size = New System.Drawing.Size(227, 6)
        '
        'Mnu선택항목삭제
        '
        Mnu선택항목삭제.Name = "Mnu선택항목삭제"
        Mnu선택항목삭제.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Mnu선택항목삭제.Size = New System.Drawing.Size(230, 22)
        Mnu선택항목삭제.Text = "선택 항목 삭제(&D)"
        '
        'ImageList1
        '
        ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList1.TransparentColor = System.Drawing.Color.Transparent
        ImageList1.Images.SetKeyName(0, "Grape Folder2.ico")
        ImageList1.Images.SetKeyName(1, "Grape Folder.ico")
        ImageList1.Images.SetKeyName(2, "Note.ico")
        ImageList1.Images.SetKeyName(3, "Write2.ico")
        '
        'lbl보호중
        '
        lbl보호중.AutoSize = True
        lbl보호중.Cursor = System.Windows.Forms.Cursors.Hand
        lbl보호중.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        lbl보호중.ForeColor = System.Drawing.Color.Red
        lbl보호중.Location = New System.Drawing.Point(12, 24)
        lbl보호중.Name = "lbl보호중"
        lbl보호중.Size = New System.Drawing.Size(410, 42)
        lbl보호중.TabIndex = 1
        lbl보호중.Text = "암호로 보호된 메모입니다. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이 글을 클릭해 다시 암호를 확인하세요."
        lbl보호중.Visible = False
        '
        'rtxtMemo
        '
        rtxtMemo.ContextMenuStrip = Cmu메모란
        rtxtMemo.Dock = System.Windows.Forms.DockStyle.Fill
        rtxtMemo.EnableAutoDragDrop = True
        rtxtMemo.HideSelection = False
        rtxtMemo.Location = New System.Drawing.Point(0, 0)
        rtxtMemo.Name = "rtxtMemo"
        rtxtMemo.Size = New System.Drawing.Size(440, 423)
        rtxtMemo.TabIndex = 0
        rtxtMemo.Text = ""
        '
        'Cmu메모란
        '
        Cmu메모란.Items.AddRange(New System.Windows.Forms.ToolStripItem() {잘라내기ToolStripMenuItem, 복사ToolStripMenuItem, 복사서식포함ToolStripMenuItem, 붙여넣기ToolStripMenuItem, Mnu저장, ToolStripSeparator14, Mnu메모인쇄, Mnu시간넣기, Mnu기호넣기, 찾기ToolStripMenuItem, 줄바꾸지않음ToolStripMenuItem, RTF저장ToolStripMenuItem, 들여쓰기ToolStripMenuItem, 내어쓰기ToolStripMenuItem, 재실행ToolStripMenuItem, Mnutxt새메모, Mnutxt새폴더, Mnu검색모드, Mnu일반모드})
        Cmu메모란.Name = "CMU일정"
        Cmu메모란.Size = New System.Drawing.Size(220, 406)
        '
        '잘라내기ToolStripMenuItem
        '
        잘라내기ToolStripMenuItem.Name = "잘라내기ToolStripMenuItem"
        잘라내기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        잘라내기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        잘라내기ToolStripMenuItem.Text = "잘라내기(&X)"
        '
        '복사ToolStripMenuItem
        '
        복사ToolStripMenuItem.Name = "복사ToolStripMenuItem"
        복사ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        복사ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        복사ToolStripMenuItem.Text = "복사(&C)"
        '
        '복사서식포함ToolStripMenuItem
        '
        복사서식포함ToolStripMenuItem.Name = "복사서식포함ToolStripMenuItem"
        복사서식포함ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        복사서식포함ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        복사서식포함ToolStripMenuItem.Text = "복사(서식포함)"
        '
        '붙여넣기ToolStripMenuItem
        '
        붙여넣기ToolStripMenuItem.Name = "붙여넣기ToolStripMenuItem"
        붙여넣기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        붙여넣기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        붙여넣기ToolStripMenuItem.Text = "붙여넣기(&V)"
        '
        'Mnu저장
        '
        Mnu저장.Image = My.Resources.Resources.rtfsave1
        Mnu저장.Name = "Mnu저장"
        Mnu저장.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Mnu저장.Size = New System.Drawing.Size(219, 22)
        Mnu저장.Text = "저장(&S)"
        Mnu저장.Visible = False
        '
        'ToolStripSeparator14
        '
        ToolStripSeparator14.Name = "ToolStripSeparator14"
        ToolStripSeparator14.Size = New System.Drawing.Size(216, 6)
        '
        'Mnu메모인쇄
        '
        Mnu메모인쇄.Image = My.Resources.Resources.print
        Mnu메모인쇄.Name = "Mnu메모인쇄"
        Mnu메모인쇄.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Mnu메모인쇄.Size = New System.Drawing.Size(219, 22)
        Mnu메모인쇄.Text = "메모 인쇄"
        '
        'Mnu시간넣기
        '
        Mnu시간넣기.Image = My.Resources.Resources.Clock
        Mnu시간넣기.Name = "Mnu시간넣기"
        Mnu시간넣기.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Mnu시간넣기.Size = New System.Drawing.Size(219, 22)
        Mnu시간넣기.Text = "시간넣기(&S)"
        '
        'Mnu기호넣기
        '
        Mnu기호넣기.Name = "Mnu기호넣기"
        Mnu기호넣기.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Mnu기호넣기.Size = New System.Drawing.Size(219, 22)
        Mnu기호넣기.Text = "기호넣기(&G)"
        '
        '찾기ToolStripMenuItem
        '
        찾기ToolStripMenuItem.Name = "찾기ToolStripMenuItem"
        찾기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        찾기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        찾기ToolStripMenuItem.Text = "찾기"
        찾기ToolStripMenuItem.Visible = False
        '
        '줄바꾸지않음ToolStripMenuItem
        '
        줄바꾸지않음ToolStripMenuItem.Name = "줄바꾸지않음ToolStripMenuItem"
        줄바꾸지않음ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        줄바꾸지않음ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        줄바꾸지않음ToolStripMenuItem.Text = "줄바꾸지않음"
        줄바꾸지않음ToolStripMenuItem.Visible = False
        '
        'RTF저장ToolStripMenuItem
        '
        RTF저장ToolStripMenuItem.Name = "RTF저장ToolStripMenuItem"
        RTF저장ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        RTF저장ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        RTF저장ToolStripMenuItem.Text = "RTF저장"
        RTF저장ToolStripMenuItem.Visible = False
        '
        '들여쓰기ToolStripMenuItem
        '
        들여쓰기ToolStripMenuItem.Name = "들여쓰기ToolStripMenuItem"
        들여쓰기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        들여쓰기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        들여쓰기ToolStripMenuItem.Text = "들여쓰기"
        들여쓰기ToolStripMenuItem.Visible = False
        '
        '내어쓰기ToolStripMenuItem
        '
        내어쓰기ToolStripMenuItem.Name = "내어쓰기ToolStripMenuItem"
        내어쓰기ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        내어쓰기ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        내어쓰기ToolStripMenuItem.Text = "내어쓰기"
        내어쓰기ToolStripMenuItem.Visible = False
        '
        '재실행ToolStripMenuItem
        '
        재실행ToolStripMenuItem.Name = "재실행ToolStripMenuItem"
        재실행ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        재실행ToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        재실행ToolStripMenuItem.Text = "재실행"
        재실행ToolStripMenuItem.Visible = False
        '
        'Mnutxt새메모
        '
        Mnutxt새메모.Name = "Mnutxt새메모"
        Mnutxt새메모.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Mnutxt새메모.Size = New System.Drawing.Size(219, 22)
        Mnutxt새메모.Text = "새메모"
        Mnutxt새메모.Visible = False
        '
        'Mnutxt새폴더
        '
        Mnutxt새폴더.Name = "Mnutxt새폴더"
        Mnutxt새폴더.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Mnutxt새폴더.Size = New System.Drawing.Size(219, 22)
        Mnutxt새폴더.Text = "새폴더"
        Mnutxt새폴더.Visible = False
        '
        'Mnu검색모드
        '
        Mnu검색모드.Name = "Mnu검색모드"
        Mnu검색모드.ShortcutKeys = System.Windows.Forms.Keys.F6
        Mnu검색모드.Size = New System.Drawing.Size(219, 22)
        Mnu검색모드.Text = "검색모드"
        Mnu검색모드.Visible = False
        '
        'Mnu일반모드
        '
        Mnu일반모드.Name = "Mnu일반모드"
        Mnu일반모드.ShortcutKeys = System.Windows.Forms.Keys.F5
        Mnu일반모드.Size = New System.Drawing.Size(219, 22)
        Mnu일반모드.Text = "일반모드"
        Mnu일반모드.Visible = False
        '
        'TS1
        '
        TS1.AutoSize = False
        TS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tlsSave, tlsPrint, ToolStripSeparator7, tlsCut, tlsCopy, tlsPaste, ToolStripSeparator8, tlsUndo, tlsRedo, ToolStripSeparator13, tlsFind, ToolStripSeparator9, tls자동줄바꿈안함, ToolStripSeparator11, TlsTime, tlsIncIndent, tlsDecIndent, ToolStripSeparator10, tlsDateTime, tls기호넣기, ToolStripSeparator12, tlsRtfSave, tlsOption, tlsRefresh})
        TS1.Location = New System.Drawing.Point(0, 0)
        TS1.Name = "TS1"
        TS1.Size = New System.Drawing.Size(728, 31)
        TS1.TabIndex = 4
        TS1.Text = "ToolStrip1"
        '
        'tlsSave
        '
        tlsSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsSave.Image = CType(resources.GetObject("tlsSave.Image"), System.Drawing.Image)
        tlsSave.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsSave.Name = "tlsSave"
        tlsSave.Size = New System.Drawing.Size(23, 28)
        tlsSave.Text = "Save"
        tlsSave.ToolTipText = "현재 메모 저장(Ctrl + S)"
        '
        'tlsPrint
        '
        tlsPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsPrint.Image = CType(resources.GetObject("tlsPrint.Image"), System.Drawing.Image)
        tlsPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsPrint.Name = "tlsPrint"
        tlsPrint.Size = New System.Drawing.Size(23, 28)
        tlsPrint.Text = "Print"
        tlsPrint.ToolTipText = "미리보기 후 인쇄합니다.(Ctrl + P)"
        '
        'ToolStripSeparator7
        '
        ToolStripSeparator7.Name = "ToolStripSeparator7"
        ToolStripSeparator7.Size = New System.Drawing.Size(6, 31)
        '
        'tlsCut
        '
        tlsCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsCut.Image = CType(resources.GetObject("tlsCut.Image"), System.Drawing.Image)
        tlsCut.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsCut.Name = "tlsCut"
        tlsCut.Size = New System.Drawing.Size(23, 28)
        tlsCut.Text = "Cut"
        tlsCut.ToolTipText = "잘라내기(Ctrl + X)"
        '
        'tlsCopy
        '
        tlsCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsCopy.Image = CType(resources.GetObject("tlsCopy.Image"), System.Drawing.Image)
        tlsCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsCopy.Name = "tlsCopy"
        tlsCopy.Size = New System.Drawing.Size(23, 28)
        tlsCopy.Text = "Copy"
        tlsCopy.ToolTipText = "복사하기(Ctrl + C)"
        '
        'tlsPaste
        '
        tlsPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsPaste.Image = CType(resources.GetObject("tlsPaste.Image"), System.Drawing.Image)
        tlsPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsPaste.Name = "tlsPaste"
        tlsPaste.Size = New System.Drawing.Size(23, 28)
        tlsPaste.Text = "Paste"
        tlsPaste.ToolTipText = "붙여넣기(Ctrl + V)"
        '
        'ToolStripSeparator8
        '
        ToolStripSeparator8.Name = "ToolStripSeparator8"
        ToolStripSeparator8.Size = New System.Drawing.Size(6, 31)
        '
        'tlsUndo
        '
        tlsUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsUndo.Image = CType(resources.GetObject("tlsUndo.Image"), System.Drawing.Image)
        tlsUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsUndo.Name = "tlsUndo"
        tlsUndo.Size = New System.Drawing.Size(23, 28)
        tlsUndo.Text = "Undo"
        tlsUndo.ToolTipText = "실행취소(Ctrl + Z)"
        '
        'tlsRedo
        '
        tlsRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsRedo.Image = CType(resources.GetObject("tlsRedo.Image"), System.Drawing.Image)
        tlsRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsRedo.Name = "tlsRedo"
        tlsRedo.Size = New System.Drawing.Size(23, 28)
        tlsRedo.Text = "ToolStripButton14"
        tlsRedo.ToolTipText = "재실행(Ctrl + R)"
        '
        'ToolStripSeparator13
        '
        ToolStripSeparator13.Name = "ToolStripSeparator13"
        ToolStripSeparator13.Size = New System.Drawing.Size(6, 31)
        '
        'tlsFind
        '
        tlsFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsFind.Image = CType(resources.GetObject("tlsFind.Image"), System.Drawing.Image)
        tlsFind.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsFind.Name = "tlsFind"
        tlsFind.Size = New System.Drawing.Size(23, 28)
        tlsFind.Text = "Find"
        tlsFind.ToolTipText = "찾기(Ctrl + F)"
        '
        'ToolStripSeparator9
        '
        ToolStripSeparator9.Name = "ToolStripSeparator9"
        ToolStripSeparator9.Size = New System.Drawing.Size(6, 31)
        '
        'tls자동줄바꿈안함
        '
        tls자동줄바꿈안함.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tls자동줄바꿈안함.Image = CType(resources.GetObject("tls자동줄바꿈안함.Image"), System.Drawing.Image)
        tls자동줄바꿈안함.ImageTransparentColor = System.Drawing.Color.Magenta
        tls자동줄바꿈안함.Name = "tls자동줄바꿈안함"
        tls자동줄바꿈안함.Size = New System.Drawing.Size(23, 28)
        tls자동줄바꿈안함.Text = "ToolStripButton1"
        tls자동줄바꿈안함.ToolTipText = "자동줄바꿈을 하지 않습니다.(Ctrl + W)"
        '
        'ToolStripSeparator11
        '
        ToolStripSeparator11.Name = "ToolStripSeparator11"
        ToolStripSeparator11.Size = New System.Drawing.Size(6, 31)
        '
        'TlsTime
        '
        TlsTime.Name = "TlsTime"
        TlsTime.Size = New System.Drawing.Size(0, 28)
        TlsTime.ToolTipText = "Date.Now.ToShorDateString"
        '
        'tlsIncIndent
        '
        tlsIncIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsIncIndent.Image = CType(resources.GetObject("tlsIncIndent.Image"), System.Drawing.Image)
        tlsIncIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsIncIndent.Name = "tlsIncIndent"
        tlsIncIndent.Size = New System.Drawing.Size(23, 28)
        tlsIncIndent.Text = "Increase Indent"
        tlsIncIndent.ToolTipText = "내어쓰기(Ctrl + I)"
        '
        'tlsDecIndent
        '
        tlsDecIndent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsDecIndent.DoubleClickEnabled = True
        tlsDecIndent.Image = CType(resources.GetObject("tlsDecIndent.Image"), System.Drawing.Image)
        tlsDecIndent.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsDecIndent.Name = "tlsDecIndent"
        tlsDecIndent.Size = New System.Drawing.Size(23, 28)
        tlsDecIndent.Text = "Decrease Indent"
        tlsDecIndent.ToolTipText = "들여쓰기(Ctrl + J)"
        '
        'ToolStripSeparator10
        '
        ToolStripSeparator10.Name = "ToolStripSeparator10"
        ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        '
        'tlsDateTime
        '
        tlsDateTime.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsDateTime.Image = CType(resources.GetObject("tlsDateTime.Image"), System.Drawing.Image)
        tlsDateTime.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsDateTime.Name = "tlsDateTime"
        tlsDateTime.Size = New System.Drawing.Size(23, 28)
        tlsDateTime.Text = "Date/Time"
        tlsDateTime.ToolTipText = "날짜와 시간넣기(Ctrl + T)"
        '
        'tls기호넣기
        '
        tls기호넣기.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tls기호넣기.Image = CType(resources.GetObject("tls기호넣기.Image"), System.Drawing.Image)
        tls기호넣기.ImageTransparentColor = System.Drawing.Color.Magenta
        tls기호넣기.Name = "tls기호넣기"
        tls기호넣기.Size = New System.Drawing.Size(23, 28)
        tls기호넣기.Text = "ToolStripButton1"
        tls기호넣기.ToolTipText = "기호 넣기(Ctrl + G)"
        '
        'ToolStripSeparator12
        '
        ToolStripSeparator12.Name = "ToolStripSeparator12"
        ToolStripSeparator12.Size = New System.Drawing.Size(6, 31)
        '
        'tlsRtfSave
        '
        tlsRtfSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsRtfSave.Image = CType(resources.GetObject("tlsRtfSave.Image"), System.Drawing.Image)
        tlsRtfSave.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsRtfSave.Name = "tlsRtfSave"
        tlsRtfSave.Size = New System.Drawing.Size(23, 28)
        tlsRtfSave.Text = "ToolStripButton9"
        tlsRtfSave.ToolTipText = "RTF파일로 저장(Ctrl + Alt + R)"
        '
        'tlsOption
        '
        tlsOption.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsOption.Image = CType(resources.GetObject("tlsOption.Image"), System.Drawing.Image)
        tlsOption.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsOption.Name = "tlsOption"
        tlsOption.Size = New System.Drawing.Size(23, 28)
        tlsOption.Text = "ToolStripButton10"
        tlsOption.ToolTipText = "옵션(Ctrl + O)"
        tlsOption.Visible = False
        '
        'tlsRefresh
        '
        tlsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsRefresh.Image = CType(resources.GetObject("tlsRefresh.Image"), System.Drawing.Image)
        tlsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsRefresh.Name = "tlsRefresh"
        tlsRefresh.Size = New System.Drawing.Size(23, 28)
        tlsRefresh.Text = "새로고침(F5)"
        '
        'TS2
        '
        TS2.AutoSize = False
        TS2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tlsFontName, ToolStripSeparator36, tlsFontSize, ToolStripSeparator1, tlsFontColor, tlsBold, tlsitalic, tlsUnderline, ToolStripSeparator2, tlsLeftAlign, tlsCenterAlign, tlsRightAlign, ToolStripSeparator3, tlsBullets})
        TS2.Location = New System.Drawing.Point(0, 31)
        TS2.Name = "TS2"
        TS2.Size = New System.Drawing.Size(728, 31)
        TS2.TabIndex = 5
        TS2.Text = "ToolStrip2"
        '
        'tlsFontName
        '
        tlsFontName.AutoSize = False
        tlsFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        tlsFontName.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        tlsFontName.Name = "tlsFontName"
        tlsFontName.Size = New System.Drawing.Size(120, 23)
        tlsFontName.ToolTipText = "글자체"
        '
        'ToolStripSeparator36
        '
        ToolStripSeparator36.Name = "ToolStripSeparator36"
        ToolStripSeparator36.Size = New System.Drawing.Size(6, 31)
        '
        'tlsFontSize
        '
        tlsFontSize.AutoSize = False
        tlsFontSize.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        tlsFontSize.Name = "tlsFontSize"
        tlsFontSize.Size = New System.Drawing.Size(35, 23)
        tlsFontSize.ToolTipText = "글자 크기"
        '
        'ToolStripSeparator1
        '
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tlsFontColor
        '
        tlsFontColor.BackColor = System.Drawing.SystemColors.Control
        tlsFontColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsFontColor.Image = CType(resources.GetObject("tlsFontColor.Image"), System.Drawing.Image)
        tlsFontColor.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsFontColor.Name = "tlsFontColor"
        tlsFontColor.Size = New System.Drawing.Size(23, 28)
        tlsFontColor.Text = "Change Font Size"
        tlsFontColor.ToolTipText = "글자색"
        '
        'tlsBold
        '
        tlsBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsBold.Image = CType(resources.GetObject("tlsBold.Image"), System.Drawing.Image)
        tlsBold.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsBold.Name = "tlsBold"
        tlsBold.Size = New System.Drawing.Size(23, 28)
        tlsBold.Text = "Make Text Bold"
        tlsBold.ToolTipText = "글자 굵기"
        '
        'tlsitalic
        '
        tlsitalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsitalic.Image = CType(resources.GetObject("tlsitalic.Image"), System.Drawing.Image)
        tlsitalic.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsitalic.Name = "tlsitalic"
        tlsitalic.Size = New System.Drawing.Size(23, 28)
        tlsitalic.Text = "이탤리체"
        '
        'tlsUnderline
        '
        tlsUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsUnderline.Image = CType(resources.GetObject("tlsUnderline.Image"), System.Drawing.Image)
        tlsUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsUnderline.Name = "tlsUnderline"
        tlsUnderline.Size = New System.Drawing.Size(23, 28)
        tlsUnderline.Text = "밑줄"
        '
        'ToolStripSeparator2
        '
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'tlsLeftAlign
        '
        tlsLeftAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsLeftAlign.Image = CType(resources.GetObject("tlsLeftAlign.Image"), System.Drawing.Image)
        tlsLeftAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsLeftAlign.Name = "tlsLeftAlign"
        tlsLeftAlign.Size = New System.Drawing.Size(23, 28)
        tlsLeftAlign.Text = "좌측정렬"
        '
        'tlsCenterAlign
        '
        tlsCenterAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsCenterAlign.Image = CType(resources.GetObject("tlsCenterAlign.Image"), System.Drawing.Image)
        tlsCenterAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsCenterAlign.Name = "tlsCenterAlign"
        tlsCenterAlign.Size = New System.Drawing.Size(23, 28)
        tlsCenterAlign.Text = "가운데 정렬"
        '
        'tlsRightAlign
        '
        tlsRightAlign.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsRightAlign.Image = CType(resources.GetObject("tlsRightAlign.Image"), System.Drawing.Image)
        tlsRightAlign.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsRightAlign.Name = "tlsRightAlign"
        tlsRightAlign.Size = New System.Drawing.Size(23, 28)
        tlsRightAlign.Text = "우측정렬"
        '
        'ToolStripSeparator3
        '
        ToolStripSeparator3.Name = "ToolStripSeparator3"
        ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tlsBullets
        '
        tlsBullets.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tlsBullets.Image = CType(resources.GetObject("tlsBullets.Image"), System.Drawing.Image)
        tlsBullets.ImageTransparentColor = System.Drawing.Color.Magenta
        tlsBullets.Name = "tlsBullets"
        tlsBullets.Size = New System.Drawing.Size(23, 28)
        tlsBullets.Text = "불릿기호"
        '
        'ToolStripButton11
        '
        ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        ToolStripButton11.Enabled = False
        ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton11.Name = "ToolStripButton11"
        ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        ToolStripButton11.Text = "ToolStripButton11"
        '
        'ToolStrip3
        '
        ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tbtnNewFolder, tbtnNewmemo, ToolStripButton11, tbtnDelete})
        ToolStrip3.Location = New System.Drawing.Point(10, 66)
        ToolStrip3.Name = "ToolStrip3"
        ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        ToolStrip3.Size = New System.Drawing.Size(95, 25)
        ToolStrip3.TabIndex = 155
        ToolStrip3.Text = "ToolStrip3"
        '
        'tbtnNewFolder
        '
        tbtnNewFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbtnNewFolder.Image = CType(resources.GetObject("tbtnNewFolder.Image"), System.Drawing.Image)
        tbtnNewFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        tbtnNewFolder.Name = "tbtnNewFolder"
        tbtnNewFolder.Size = New System.Drawing.Size(23, 22)
        tbtnNewFolder.ToolTipText = "새 폴더 만들기"
        '
        'tbtnNewmemo
        '
        tbtnNewmemo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbtnNewmemo.Image = CType(resources.GetObject("tbtnNewmemo.Image"), System.Drawing.Image)
        tbtnNewmemo.ImageTransparentColor = System.Drawing.Color.Magenta
        tbtnNewmemo.Name = "tbtnNewmemo"
        tbtnNewmemo.Size = New System.Drawing.Size(23, 22)
        tbtnNewmemo.ToolTipText = "새 메모 만들기"
        '
        'tbtnDelete
        '
        tbtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbtnDelete.Image = My.Resources.Resources.delete
        tbtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        tbtnDelete.Name = "tbtnDelete"
        tbtnDelete.Size = New System.Drawing.Size(23, 22)
        tbtnDelete.Text = "ToolStripButton1"
        tbtnDelete.ToolTipText = "선택된 폴더 및 메모 삭제"
        '
        'lbl제목
        '
        lbl제목.AutoSize = True
        lbl제목.Location = New System.Drawing.Point(237, 72)
        lbl제목.Name = "lbl제목"
        lbl제목.Size = New System.Drawing.Size(53, 12)
        lbl제목.TabIndex = 156
        lbl제목.Text = "폴더이름"
        '
        'txtTitle
        '
        txtTitle.Location = New System.Drawing.Point(291, 67)
        txtTitle.Name = "txtTitle"
        txtTitle.Size = New System.Drawing.Size(219, 21)
        txtTitle.TabIndex = 157
        '
        'btnFind
        '
        btnFind.Location = New System.Drawing.Point(120, 65)
        btnFind.Name = "btnFind"
        btnFind.Size = New System.Drawing.Size(48, 22)
        btnFind.TabIndex = 159
        btnFind.Text = "검색"
        btnFind.UseVisualStyleBackColor = True
        btnFind.Visible = False
        '
        'PrintPreviewDialog1
        '
        PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        PrintPreviewDialog1.Enabled = True
        PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        PrintPreviewDialog1.Visible = False
        '
        'LblColor
        '
        LblColor.BackColor = System.Drawing.Color.Red
        LblColor.Location = New System.Drawing.Point(181, 54)
        LblColor.Name = "LblColor"
        LblColor.Size = New System.Drawing.Size(21, 6)
        LblColor.TabIndex = 160
        '
        'btn일반모드
        '
        btn일반모드.Location = New System.Drawing.Point(9, 513)
        btn일반모드.Name = "btn일반모드"
        btn일반모드.Size = New System.Drawing.Size(70, 24)
        btn일반모드.TabIndex = 161
        btn일반모드.Text = "일반모드"
        ToolTip1.SetToolTip(btn일반모드, "일반모드(F6)")
        btn일반모드.UseVisualStyleBackColor = True
        '
        'btn검색모드
        '
        btn검색모드.Location = New System.Drawing.Point(84, 513)
        btn검색모드.Name = "btn검색모드"
        btn검색모드.Size = New System.Drawing.Size(70, 24)
        btn검색모드.TabIndex = 162
        btn검색모드.Text = "검색모드"
        ToolTip1.SetToolTip(btn검색모드, "검색모드(F7)")
        btn검색모드.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        txtFind.Location = New System.Drawing.Point(150, 66)
        txtFind.Name = "txtFind"
        txtFind.Size = New System.Drawing.Size(104, 21)
        txtFind.TabIndex = 164
        txtFind.Visible = False
        '
        'chk암호화
        '
        chk암호화.AutoSize = True
        chk암호화.Location = New System.Drawing.Point(516, 71)
        chk암호화.Name = "chk암호화"
        chk암호화.Size = New System.Drawing.Size(100, 16)
        chk암호화.TabIndex = 165
        chk암호화.Text = "저장시 암호화"
        ToolTip1.SetToolTip(chk암호화, "메모를 암호화해 저장합니다.")
        chk암호화.UseVisualStyleBackColor = True
        '
        'chk암호인증
        '
        chk암호인증.AutoSize = True
        chk암호인증.Location = New System.Drawing.Point(628, 72)
        chk암호인증.Name = "chk암호인증"
        chk암호인증.Size = New System.Drawing.Size(72, 16)
        chk암호인증.TabIndex = 166
        chk암호인증.Text = "암호인증"
        ToolTip1.SetToolTip(chk암호인증, "암호화 메모의 경우 조회시 암호를 묻습니다.")
        chk암호인증.UseVisualStyleBackColor = True
        '
        'txtFindMemoid
        '
        txtFindMemoid.Location = New System.Drawing.Point(160, 519)
        txtFindMemoid.Name = "txtFindMemoid"
        txtFindMemoid.Size = New System.Drawing.Size(64, 21)
        txtFindMemoid.TabIndex = 167
        txtFindMemoid.Tag = "검색모드에서 저장위해 id저장"
        txtFindMemoid.Visible = False
        '
        'frmMemo
        '
        AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(728, 550)
        Controls.Add(txtFindMemoid)
        Controls.Add(chk암호인증)
        Controls.Add(chk암호화)
        Controls.Add(btn검색모드)
        Controls.Add(btn일반모드)
        Controls.Add(LblColor)
        Controls.Add(btnFind)
        Controls.Add(txtTitle)
        Controls.Add(lbl제목)
        Controls.Add(TS2)
        Controls.Add(TS1)
        Controls.Add(Panel1)
        Controls.Add(ToolStrip3)
        Controls.Add(txtFind)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "frmMemo"
        Text = "메모관리"
        Panel1.ResumeLayout(False)
        SpCon.Panel1.ResumeLayout(False)
        SpCon.Panel2.ResumeLayout(False)
        SpCon.Panel2.PerformLayout()
        CType(SpCon, System.ComponentModel.ISupportInitialize).EndInit()
        SpCon.ResumeLayout(False)
        CType(GrdTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CMenuStrip1.ResumeLayout(False)
        Cmu메모란.ResumeLayout(False)
        TS1.ResumeLayout(False)
        TS1.PerformLayout()
        TS2.ResumeLayout(False)
        TS2.PerformLayout()
        ToolStrip3.ResumeLayout(False)
        ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
