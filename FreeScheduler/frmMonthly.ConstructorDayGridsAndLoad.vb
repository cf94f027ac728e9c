' Builds the month view form. The constructor sizes the child window to fill the main window and
' picks the left or top layout from the settings file. It then fills a 7-by-7 table with weekday
' header labels and 42 day grids, and restores which side panels are shown and where their
' splitters sit. Load and Activated both read display options from T_Option, but Activated rereads
' them, along with tooltip delays and font sizes, only while Opt수정월별 is set. Both paths end in
' Calender_build for the picker's date, and the shared frmload_plag flag tells whichever of the
' two runs second that the other already ran.
Imports System.Data.OleDb
Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the calendar: row 0 carries the weekday labels and rows 1 to 6 carry the day grids; it
    ''' is placed inside Pnlcalen by OnAddTlp.
    ''' </summary>
    Dim MytableLayoutPanel As New TableLayoutPanel

    Dim iM일요일배경색 As String = ""
    Dim iM평일배경색 As String = ""
    Dim bln삭제중 As Boolean = False
    Dim bln다른달날짜선택 As Boolean = False
    Public blnLeftView As Boolean = True

    Public Sub New()

        ' InitializeComponent() 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.MdiParent = frmMain
        ' The picker starts at the current date and time, so the form opens on today's month. It is
        ' set here, before any Activated, which can come ahead of Load (as under Mono).
        DtpMdate.Value = Now
        spcMonth1.Visible = False

        ' Layout is suspended while sizes, splitters and dozens of child controls are set, so the
        ' form lays out once when ResumeLayout runs at the end of the constructor.
        Me.SuspendLayout()
        spcMonth1.SuspendLayout()
        ' Collects the height of the main window's chrome above the child. It starts with the menu
        ' strip and adds the tool strip and the Lbl경구 label only when they are visible.
        Dim menuStripHeight As Short = frmMain.MenuStrip.Height

        If frmMain.ToolStrip.Visible = True Then
            menuStripHeight += frmMain.ToolStrip.Height
        End If


        If frmMain.Lbl경구.Visible = True Then
            menuStripHeight += frmMain.Lbl경구.Height
        End If
        ' For example, a main window 800 high with a 24-high menu and a visible 25-high tool strip
        ' gives 800 - 24 - 25 = 751.
        Me.Height = frmMain.Height - menuStripHeight

        Me.Width = frmMain.Width

        ' The stored string is used directly as the condition, so the default "True" selects the
        ' left layout.
        If mdl1.ReadIni(mdl1.IniFileName, "fsched", "bnlMonthLeftView", "True") Then
            blnLeftView = True
            subLeftView()
        Else
            blnLeftView = False
            subTopView()
        End If

        spcMonth1.FixedPanel = FixedPanel.Panel1
        spcMonth2.FixedPanel = FixedPanel.Panel1

        spcMonth1.SplitterWidth = 4
        spcMonth2.SplitterWidth = 4
        spcMonth3.SplitterWidth = 4
        spcMonth4.SplitterWidth = 4
        spcMonth5.SplitterWidth = 4
        spcMonth6.SplitterWidth = 4

        Pnlcalen.Visible = False

        ' Order matters: the table must exist before the labels and grids are added to it, and
        ' MonthFontSize below indexes both arrays, so it can only run after all three calls.
        Me.OnAddTlp()
        Me.OnAddLabel()
        Me.OnAddGrid()

        PnlCal.BackColor = Color.FromArgb(241, 248, 254)
        pnlDtpMonth.BackColor = Color.FromArgb(224, 238, 250)
        spcMonth1.Panel1.BackColor = Color.FromArgb(224, 238, 250)
        pnlDayMemo.BackColor = Color.FromArgb(187, 222, 251)
        pnlMonthMemo.BackColor = Color.FromArgb(187, 222, 251)
        pnlTodo.BackColor = Color.FromArgb(187, 222, 251)
        pnlCategoryiLjung.BackColor = Color.FromArgb(187, 222, 251)
        pnlCategoryHoliday.BackColor = Color.FromArgb(187, 222, 251)
        spcMonth1.Dock = DockStyle.Fill

        Me.MonthFontSize()

        Dim check_count As Short = 0

        ' Each side panel switched on from the settings file adds one to check_count, which later
        ' decides how many inner splitters get a saved position.
        If Trim(mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnMonthDayMemo", "False")) = "True" Then
            check_count += 1
            chkDayMemo.Checked = True
        End If

        If Trim(mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnMonthMonthMemo", "False")) = "True" Then
            check_count += 1
            chkMonthMemo.Checked = True
        End If

        If Trim(mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnMonthTodo", "False")) = "True" Then
            check_count += 1
            chkTodo.Checked = True
        End If

        If Trim(mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnMonthCategoryiLjung", "False")) = "True" Then
            check_count += 1
            chkCategoryiLjung.Checked = True
        End If

        If Trim(mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnMonthCategoryHoliday", "False")) = "True" Then
            check_count += 1
            chkCategoriHoliday.Checked = True
        End If

        ' With nothing saved, four panels are switched on and the holiday category stays off, so
        ' the count is set to 4 by hand.
        If check_count = 0 Then
            chkDayMemo.Checked = True
            chkMonthMemo.Checked = True
            chkTodo.Checked = True
            chkCategoryiLjung.Checked = True
            check_count = 4
        End If

        Me.GrdTodoSet()

        Me.MonthLeftSort()

        Try
            If blnLeftView Then
                ' Val turns the stored text into a number, and text that does not start with a
                ' number gives 0.
                spcMonth1.SplitterDistance = Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth1_Width", "210"))
            Else
                spcMonth1.SplitterDistance = 40
            End If
            spcMonth2.SplitterDistance = Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth2_Height", "140"))
            ' The number of panels restored from settings decides how many inner splitters get a
            ' saved position. With one panel there is nothing to split. When the four defaults
            ' were switched on because none was saved, check_count is 4.
            Select Case check_count
                Case 1

                Case 2
                    ' The stored value is a percentage of the splitter's current height. For
                    ' example, a height of 400 and the default "20" give 400 * 20 / 100 = 80
                    ' pixels, rounded to an integer on assignment.
                    spcMonth3.SplitterDistance = spcMonth3.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth3_Height", "20")) / 100
                Case 3
                    spcMonth3.SplitterDistance = spcMonth3.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth3_Height", "20")) / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth4_Height", "25")) / 100
                Case 4
                    spcMonth3.SplitterDistance = spcMonth3.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth3_Height", "20")) / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth4_Height", "25")) / 100
                    spcMonth5.SplitterDistance = spcMonth5.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth5_Height", "33")) / 100
                Case 5
                    spcMonth3.SplitterDistance = spcMonth3.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth3_Height", "20")) / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth4_Height", "25")) / 100
                    spcMonth5.SplitterDistance = spcMonth5.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth5_Height", "33")) / 100
                    spcMonth6.SplitterDistance = spcMonth6.Height * Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth6_Height", "50")) / 100
            End Select
        Catch ex As Exception
            ' A stored distance that does not fit the current splitter size makes SplitterDistance
            ' raise an exception. The panels are then arranged again by MonthLeftSort instead of
            ' leaving a partly restored layout.
            Me.MonthLeftSort()
        End Try

        spcMonth1.ResumeLayout()

        Me.ResumeLayout()
    End Sub
    ''' <summary>
    ''' Builds the 7-column, 7-row table. Each row and column style is added in order, so the style
    ''' at index k applies to row or column k.
    ''' </summary>
    Public Sub OnAddTlp()
        MytableLayoutPanel.Dock = DockStyle.Fill

        MytableLayoutPanel.Name = "TlpCalen"
        MytableLayoutPanel.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Pnlcalen.Controls.Add(MytableLayoutPanel)

        Dim MytlpColumCount As Short = 7
        Dim MytlpRowCount As Short = 7

        Dim i As Integer

        For i = 0 To MytlpRowCount - 1
            If i = 0 Then
                ' Row 0 is a fixed 27 pixels for the weekday labels; the six day rows share the
                ' remaining height.
                MytableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
            Else
                ' 16.66722 is about one sixth, so the six week rows split what is left after the
                ' header almost evenly.
                MytableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66722!))
            End If
        Next

        Dim j As Integer
        For j = 0 To MytlpColumCount - 1
            ' 14.28449 is about one seventh, giving seven equal day columns.
            MytableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28449!))
        Next
    End Sub

    ''' <summary>
    ''' Creates the seven weekday header labels through clsLabelArray and places label i in column i
    ''' of row 0. The first column is drawn red and the last blue, while the others stay black.
    ''' </summary>
    Public Sub OnAddLabel()
        MyLabelArray = New clsLabelArray(Me)
        Dim i As Integer = 0

        For i = 0 To 6
            MyLabelArray.AddNewLabel()
            If i = 0 Then
                MyLabelArray(i).Text = "일"
                MyLabelArray(i).ForeColor = Color.Red
            ElseIf i = 1 Then
                MyLabelArray(i).Text = "월"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 2 Then
                MyLabelArray(i).Text = "화"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 3 Then
                MyLabelArray(i).Text = "수"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 4 Then
                MyLabelArray(i).Text = "목"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 5 Then
                MyLabelArray(i).Text = "금"
                MyLabelArray(i).ForeColor = Color.Black
            ElseIf i = 6 Then
                MyLabelArray(i).Text = "토"
                MyLabelArray(i).ForeColor = Color.Blue
            End If

            MyLabelArray(i).BorderStyle = Nothing
            MyLabelArray(i).TextAlign = ContentAlignment.MiddleCenter
            MyLabelArray(i).GradientMode = Drawing2D.LinearGradientMode.Vertical
            MyLabelArray(i).Margin = New Padding(1, 0, 1, 0)
            MyLabelArray(i).Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
            MyLabelArray(i).GradientColorOne = Color.White
            MyLabelArray(i).GradientColorTwo = Color.LightGray
            MyLabelArray(i).Dock = DockStyle.Fill

            MytableLayoutPanel.Controls.Add(MyLabelArray(i), i, 0)
        Next
    End Sub

    ''' <summary>
    ''' Creates 42 day grids through clsGrdArray, one per cell of rows 1 to 6, numbered n = (j - 1)
    ''' * 7 + i. For example, row 2, column 2 gives n = 9, so the name is "GrdDay9" and the Tag is
    ''' "09".
    ''' </summary>
    Public Sub OnAddGrid()
        Dim n As Integer
        ' Both style objects are created once and assigned to every grid, so all 42 grids end up
        ' with the same header style instances.
        Dim DataGridViewCellStyle1 As New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As New DataGridViewCellStyle()
        MyGrdArray = New clsGrdArray(Me)

        n = 0
        Dim i As Integer = 0
        Dim j As Integer = 0

        For j = 1 To 6
            For i = 0 To 6
                MyGrdArray.AddNewGrd()
                MyGrdArray(n).AllowUserToAddRows = False
                MyGrdArray(n).AllowUserToDeleteRows = False
                MyGrdArray(n).AllowUserToResizeColumns = False
                MyGrdArray(n).AllowUserToResizeRows = False
                MyGrdArray(n).BackgroundColor = Color.White
                DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
                DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
                DataGridViewCellStyle1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
                DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
                DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
                DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
                DataGridViewCellStyle1.WrapMode = DataGridViewTriState.[False]
                MyGrdArray(n).ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
                MyGrdArray(n).ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                MyGrdArray(n).GridColor = Color.FromArgb(-986896)
                ' Grids are read-only and hide row headers, so a day cell shows only its entries
                ' and cannot be edited in place.
                MyGrdArray(n).ReadOnly = True
                DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
                DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
                DataGridViewCellStyle2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
                DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
                DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
                DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
                DataGridViewCellStyle2.WrapMode = DataGridViewTriState.[False]
                MyGrdArray(n).RowHeadersDefaultCellStyle = DataGridViewCellStyle2
                MyGrdArray(n).RowHeadersVisible = False
                MyGrdArray(n).RowTemplate.Height = 23
                MyGrdArray(n).ScrollBars = ScrollBars.Vertical
                MyGrdArray(n).ShowCellToolTips = False

                MyGrdArray(n).ContextMenuStrip = Me.CMU월간보기
                MyGrdArray(n).Margin = New Padding(1, 1, 1, 1)
                MyGrdArray(n).BorderStyle = BorderStyle.None

                MyGrdArray(n).Name = "GrdDay" + CStr(n)
                MyGrdArray(n).Tag = Format(n, "00")
                MyGrdArray(n).Dock = DockStyle.Fill
                ' The same handlers serve all 42 grids; the Name and Tag set above carry the
                ' grid's position n.
                AddHandler MyGrdArray(n).CellMouseDown, AddressOf GrdDay_CellMouseDown
                AddHandler MyGrdArray(n).CellMouseUp, AddressOf GrdDay_CellMouseUp
                AddHandler MyGrdArray(n).CellMouseClick, AddressOf GrdDay_CellMouseClick
                AddHandler MyGrdArray(n).MouseDown, AddressOf GrdDay_MouseDown
                AddHandler MyGrdArray(n).DragEnter, AddressOf GrdDay_DragEnter
                AddHandler MyGrdArray(n).DragDrop, AddressOf GrdDay_DragDrop
                AddHandler MyGrdArray(n).Click, AddressOf GrdDay_Click
                AddHandler MyGrdArray(n).LostFocus, AddressOf GrdDay_LostFocus
                AddHandler MyGrdArray(n).MouseUp, AddressOf GrdDay_MouseUp
                AddHandler MyGrdArray(n).DoubleClick, AddressOf GrdDay_DoubleClick


                AddHandler MyGrdArray(n).CellMouseEnter, AddressOf GrdDay_CellMouseEnter
                AddHandler MyGrdArray(n).CellMouseLeave, AddressOf GrdDay_CellMouseLeave
                ' Grid n goes to column i and row j, with j starting at 1 so that row 0 stays with
                ' the labels.
                MytableLayoutPanel.Controls.Add(MyGrdArray(n), i, j)
                n += 1
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads the month font size from the settings file and applies it to the month memo, the 7
    ''' header labels and the 42 grids' default cell style. Each new font keeps the family of the
    ''' control it replaces.
    ''' </summary>
    Public Sub MonthFontSize()
        Dim newFont As System.Drawing.Font

        newFont = New Font(txtMonthMemo.Font.FontFamily, mdl1.ReadIni(mdl1.IniFileName, "fsched", "fontsize월별", "9"))
        Try
            txtMonthMemo.Font = newFont
            Dim i As Integer

            For i = 0 To 6
                newFont = New Font(MyLabelArray(i).Font.FontFamily, mdl1.ReadIni(mdl1.IniFileName, "fsched", "fontsize월별", "9"))
                MyLabelArray(i).Font = newFont
            Next

            For i = 0 To 41
                newFont = New Font(MyGrdArray(i).Font.FontFamily, mdl1.ReadIni(mdl1.IniFileName, "fsched", "fontsize월별", "9"))
                MyGrdArray(i).DefaultCellStyle.Font = newFont
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Runs each time the form becomes active. It marks this form as the active child with the
    ''' value 3 and then rebuilds the month through MonthAck.
    ''' </summary>
    Private Sub frmMonth_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        intActiveChild_Flag = 3

        ' Options are reread only after Opt수정월별 has been set. The flag is cleared afterwards, so
        ' later activations skip the database read.
        If Opt수정월별 = True Then
            If Db_Open_Plag = False Then Call DbOpen()

            Dim Dr As OleDbDataReader = db.ExecuteReader("Select f_월간시간표시,f_마지막일정배경색,f_높은우선순위배경색 from T_Option")
            If Dr.Read() Then

                str높은우선순위배경색 = Dr("f_높은우선순위배경색")
                str마지막일정배경색 = Dr("f_마지막일정배경색")
                MnuTimeView.Checked = IIf(Trim(Dr("f_월간시간표시")) = "1", True, False)
            End If
            Dr.Close()

            ' The setting is in seconds, and AutoPopDelay takes milliseconds; the default "20"
            ' gives 20000.
            ToolTip1.AutoPopDelay = Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
            ToolTipCell.AutoPopDelay = Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000

            ToolTipGita.AutoPopDelay = Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
            Call MonthFontSize()

            Opt수정월별 = False
        End If

        MonthAck()

        btn오늘로.Focus()
    End Sub
    Public Sub MonthAck()
        DayClick_plag = True

        ' The first call only marks the form as loaded. Later calls let pending window messages
        ' run before the calendar is rebuilt.
        If frmload_plag = False Then
            frmload_plag = True
        Else
            Application.DoEvents()
        End If


        mnuDayWordWrap.Checked = mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnDayWordWrap", "False")
        txtDayMemo.WordWrap = mnuDayWordWrap.Checked

        mnuMonthWordWrap.Checked = mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnMonthWordWrap", "False")
        txtMonthMemo.WordWrap = mnuMonthWordWrap.Checked

        If blnLeftView = True Then
            If chkTodo.Checked = True Then
                Call GrdTodoQuery()
            End If
            ' Both category grids are refreshed when either category box is checked.
            If chkCategoryiLjung.Checked = True Or chkCategoriHoliday.Checked = True Then
                Call GrdCategoryiLjungView()
                Call GrdCategoryHolidayView()
            End If
        End If
        ' Calender_build receives the picker's year, month and day, so moving DtpMdate changes the
        ' month shown on the next refresh.
        Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
    End Sub


    ''' <summary>
    ''' Opens the database if it is not open yet and reads the option row. It then applies the lunar
    ''' and word-wrap settings, matches the hide pictures to their panel colours and maximizes the
    ''' form.
    ''' </summary>
    Private Sub frmCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Db_Open_Plag = False Then Call DbOpen()

        Dim Dr As OleDbDataReader = db.ExecuteReader("Select f_월간시간표시,f_마지막일정배경색,f_높은우선순위배경색 from T_Option")
        ' Only the first row of T_Option is used; when the table has no row, the previous values
        ' of these options stay in place.
        If Dr.Read() Then

            str높은우선순위배경색 = Dr("f_높은우선순위배경색")
            str마지막일정배경색 = Dr("f_마지막일정배경색")
            MnuTimeView.Checked = IIf(Trim(Dr("f_월간시간표시")) = "1", True, False)
        End If
        Dr.Close()

        MnuLunarView.Checked = mdl1.ReadIni(mdl1.IniFileName, "fsched", "bln월간음력표시", "False")

        mnuDayWordWrap.Checked = mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnDayWordWrap", "False")
        txtDayMemo.WordWrap = mnuDayWordWrap.Checked

        mnuMonthWordWrap.Checked = mdl1.ReadIni(mdl1.IniFileName, "fsched", "blnMonthWordWrap", "False")
        txtMonthMemo.WordWrap = mnuMonthWordWrap.Checked

        lblGrdCellTooltip.Text = ""

        ' The two hide pictures take the colours of the panels they sit on so they blend in.
        picLeftHide.BackColor = PnlCal.BackColor
        picTopHide.BackColor = spcMonth1.Panel1.BackColor

        ' When Activated came first (as under Mono), the month was built before the options above
        ' were read, so it is built again with them.
        If frmload_plag = True Then Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
        ' Set here as well as in MonthAck so that a later MonthAck call takes the DoEvents path.
        frmload_plag = True

        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub


    ''' <summary>
    ''' Nothing runs on resize; the docked table and its percentage rows and columns reflow on their
    ''' own.
    ''' </summary>
    Private Sub frmMonth_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub
End Class
