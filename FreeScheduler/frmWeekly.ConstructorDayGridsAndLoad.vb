' Builds and loads a weekly schedule view that runs as an MDI child of frmMain. The constructor
' sizes the form to the main window and chooses a left or top layout from an INI flag. It then
' fills a 5-row by 7-column table with seven weekday header labels and 28 read-only day grids, and
' restores the font size, the side-panel checkboxes and the splitter positions. Load reads display
' options from T_Option and the INI file, and Activated re-reads them only when Opt수정주별 is set.
' Activated then calls MonthAck, which refreshes the side grids and calls Calender_build.
' OnAddLabel and OnAddGrid must run before WeekFontSize_apply, because it indexes labels 0–6 and
' grids 0–27.
Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    Dim iM일요일배경색 As String = ""
    Dim iM평일배경색 As String = ""
    Dim bln삭제중 As Boolean = False
    Dim bln다른달날짜선택 As Boolean = False

    ''' <summary>
    ''' Created when the field is initialized, so it exists before the constructor runs; OnAddTlp
    ''' sets up its rows and columns, and OnAddLabel and OnAddGrid place controls into it.
    ''' </summary>
    Dim MytableLayoutPanel As New TableLayoutPanel

    ''' <summary>
    ''' Selects the left layout when True and the top layout when False; it also decides how
    ''' spcWeekly1's splitter is restored and whether MonthAck refreshes the side grids.
    ''' </summary>
    Public blnLeftView As Boolean = True

    Public Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.MdiParent = frmMain
        spcWeekly1.Visible = False    '///폼로드중 스플리터 콘트롤 깜빡이는 현상 방지
        ' Paired with the two ResumeLayout calls at the end of the constructor, so the many size
        ' and splitter changes between them are laid out once instead of after each change.
        Me.SuspendLayout()
        spcWeekly1.SuspendLayout()

        Dim I As Short
        Dim S2 As Short
        ' S2 adds up the main form's menu height plus the toolbar and 경구 label heights when they
        ' are visible; for example a 24 px menu, a 25 px toolbar and a hidden label give S2 = 49,
        ' so this form is the main form's height minus 49.
        S2 = frmMain.MenuStrip.Height
        If frmMain.ToolStrip.Visible Then S2 = S2 + frmMain.ToolStrip.Height
        If frmMain.Lbl경구.Visible Then S2 = S2 + frmMain.Lbl경구.Height
        Me.Height = frmMain.Height - S2
        Me.Width = frmMain.Width

        '//현재 레이아웃을 정함
        If CBool(ReadIni(IniFileName, "fsched", "bnlWeeklyLeftView", "True")) = True Then
            blnLeftView = True
            subLeftView()
        Else
            blnLeftView = False
            subTopView()
        End If

        spcWeekly1.FixedPanel = FixedPanel.Panel1
        spcWeekly2.FixedPanel = FixedPanel.Panel1

        spcWeekly1.SplitterWidth = 4
        spcWeekly2.SplitterWidth = 4
        spcWeekly3.SplitterWidth = 4
        spcWeekly4.SplitterWidth = 4
        spcWeekly5.SplitterWidth = 4
        spcWeekly6.SplitterWidth = 4

        ' Restricts the calendar to a single month so that its width and height can be recorded in
        ' WCalen_W and WCalen_H.
        WeekCalen.CalendarDimensions = New System.Drawing.Size(1, 1)
        WCalen_W = WeekCalen.Width
        WCalen_H = WeekCalen.Height
        Pnlcalen.Visible = False

        ' The order matters: OnAddTlp defines the rows and columns before the labels go into row 0
        ' and the grids into rows 1–4.
        OnAddTlp()
        OnAddLabel()
        OnAddGrid()

        PnlCal.BackColor = Color.FromArgb(241, 248, 254)
        spcWeekly1.Panel1.BackColor = Color.FromArgb(224, 238, 250)

        pnlDayMemo.BackColor = Color.FromArgb(187, 222, 251)
        pnlMonthMemo.BackColor = Color.FromArgb(187, 222, 251)
        pnlTodo.BackColor = Color.FromArgb(187, 222, 251)
        pnlCategoryiLjung.BackColor = Color.FromArgb(187, 222, 251)
        pnlCategoryHoliday.BackColor = Color.FromArgb(187, 222, 251)

        spcWeekly1.Dock = DockStyle.Fill


        '//폰트사이즈
        Call WeekFontSize_apply()

        '////
        I = 0
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyDayMemo", "False")) = "True" Then
            I = I + 1
            chkDayMemo.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyMonthMemo", "False")) = "True" Then
            I = I + 1
            chkMonthMemo.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyTodo", "False")) = "True" Then
            I = I + 1
            chkTodo.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyCategoryiLjung", "False")) = "True" Then
            I = I + 1
            chkCategoryiLjung.Checked = True
        End If
        If Trim(ReadIni(IniFileName, "fsched", "blnWeeklyCategoryHoliday", "False")) = "True" Then
            I = I + 1
            chkCategoriHoliday.Checked = True
        End If

        If I = 0 Then
            chkDayMemo.Checked = True
            chkMonthMemo.Checked = True
            chkTodo.Checked = True
            chkCategoryiLjung.Checked = True
            I = 4
        End If

        '///주간에 할꺼는 숨김
        Call GrdTodoSet()

        Call MonthLeftSort()

        Try
            If blnLeftView Then
                spcWeekly1.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcWeekly1_Width", "222"))
            Else
                ' The top layout ignores the stored width and places the splitter just below the
                ' calendar, 5 px past its height.
                spcWeekly1.SplitterDistance = WeekCalen.Height + 5
                subTopView()
            End If
            spcWeekly2.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcWeekly2_Height", "240"))
            ' With only one panel shown, only spcWeekly2 is positioned.
            If I = 1 Then Exit Try

            If I = 2 Then
                spcWeekly3.SplitterDistance = spcWeekly3.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly3_Height", "20")) / 100
                Exit Try
            End If
            If I = 3 Then
                spcWeekly3.SplitterDistance = spcWeekly3.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly3_Height", "20")) / 100
                spcWeekly4.SplitterDistance = spcWeekly4.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly4_Height", "25")) / 100
                Exit Try
            End If
            If I = 4 Then
                spcWeekly3.SplitterDistance = spcWeekly3.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly3_Height", "20")) / 100
                spcWeekly4.SplitterDistance = spcWeekly4.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly4_Height", "25")) / 100
                spcWeekly5.SplitterDistance = spcWeekly5.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly5_Height", "33")) / 100
                Exit Try
            End If
            If I = 5 Then
                spcWeekly3.SplitterDistance = spcWeekly3.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly3_Height", "20")) / 100
                spcWeekly4.SplitterDistance = spcWeekly4.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly4_Height", "25")) / 100
                spcWeekly5.SplitterDistance = spcWeekly5.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly5_Height", "33")) / 100
                spcWeekly6.SplitterDistance = spcWeekly6.Height * Val(ReadIni(IniFileName, "fsched", "spcWeekly6_Height", "50")) / 100
            End If
        Catch ex As Exception
            ' A SplitterDistance outside the allowed range throws, and any such failure falls back
            ' to MonthLeftSort instead of the stored positions.
            MonthLeftSort()
        End Try
        spcWeekly1.ResumeLayout()
        Me.ResumeLayout()


    End Sub

    ''' <summary>
    ''' Row 0 is a fixed 27 px header row, and rows 1–4 each take 25 % of the remaining height. The
    ''' seven columns each take about 14.28 % (100 / 7), so every day has the same width.
    ''' </summary>
    Sub OnAddTlp()

        MytableLayoutPanel.Dock = DockStyle.Fill
        MytableLayoutPanel.Name = "TlpCalen"
        MytableLayoutPanel.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        Pnlcalen.Controls.Add(MytableLayoutPanel)

        Dim I As Short
        Dim J As Short
        Dim ncols As Short = 7
        Dim nrows As Short = 5


        '테이블 레이아웃 패널의 행과 열 수를 지정하고 동적으로 크기 조절되게 합니다. 

        For I = 0 To nrows - 1
            If I = 0 Then
                MytableLayoutPanel.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute, 27))
            Else
                MytableLayoutPanel.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Percent, 25))
            End If

        Next

        For J = 0 To ncols - 1
            MytableLayoutPanel.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Percent, 14.28449))
        Next

    End Sub

    ''' <summary>
    ''' Creates the label array for this form and adds one label per column, with index 0 placed in
    ''' column 0. The columns are always Sunday-first, with Sunday in red at index 0 and Saturday in
    ''' blue at index 6.
    ''' </summary>
    Sub OnAddLabel()

        Dim i As Integer

        MyLabelArray = New clsLabelArray(Me)

        i = 0

        For i = 0 To 6

            ' Item(i) reads the label that was just added, so AddNewLabel must come first in each
            ' pass.
            MyLabelArray.AddNewLabel()

            If i = 0 Then
                MyLabelArray.Item(i).Text = "일"
                MyLabelArray.Item(i).ForeColor = Color.Red
            ElseIf i = 1 Then
                MyLabelArray.Item(i).Text = "월"
                MyLabelArray.Item(i).ForeColor = Color.Black
            ElseIf i = 2 Then
                MyLabelArray.Item(i).Text = "화"
                MyLabelArray.Item(i).ForeColor = Color.Black
            ElseIf i = 3 Then
                MyLabelArray.Item(i).Text = "수"
                MyLabelArray.Item(i).ForeColor = Color.Black
            ElseIf i = 4 Then
                MyLabelArray.Item(i).Text = "목"
                MyLabelArray.Item(i).ForeColor = Color.Black
            ElseIf i = 5 Then
                MyLabelArray.Item(i).Text = "금"
                MyLabelArray.Item(i).ForeColor = Color.Black
            ElseIf i = 6 Then
                MyLabelArray.Item(i).Text = "토"
                MyLabelArray.Item(i).ForeColor = Color.Blue
            End If

            MyLabelArray.Item(i).BorderStyle = Windows.Forms.BorderStyle.None
            MyLabelArray.Item(i).TextAlign = Drawing.ContentAlignment.MiddleCenter
            MyLabelArray.Item(i).GradientMode = Drawing2D.LinearGradientMode.Vertical
            MyLabelArray.Item(i).Margin = New Padding(1, 0, 1, 0)
            MyLabelArray.Item(i).Font = New Font("Arial Black", 9.75, FontStyle.Bold, GraphicsUnit.Point, CType(129, Byte))
            MyLabelArray.Item(i).GradientColorOne = Color.White
            MyLabelArray.Item(i).GradientColorTwo = Color.LightGray
            ' Fill docking lets each header label stretch to its column's width and to the 27 px
            ' header row.
            MyLabelArray.Item(i).Dock = DockStyle.Fill
            'Pnlcalen
            MytableLayoutPanel.Controls.Add(MyLabelArray.Item(i), i, 0)

        Next

    End Sub

    ''' <summary>
    ''' Adds 28 grids in row-major order, so index = (RiI − 1) × 7 + CoJ; for example, grid row 3,
    ''' column 2 gives index 16, named "GrdDay16" with Tag "16".
    ''' </summary>
    Sub OnAddGrid()
        Dim RiI, CoJ, index As Integer

        ' The two style objects are created once, outside the loops, and every grid is given the
        ' same objects after their properties are set again on each pass.
        Dim DataGridViewCellStyle32 As New DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As New DataGridViewCellStyle

        MyGrdArray = New clsGrdArray(Me)

        index = 0

        For RiI = 1 To 4 '행숫자
            For CoJ = 0 To 6 '열숫자
                MyGrdArray.AddNewGrd()

                MyGrdArray.Item(index).AllowUserToAddRows = False
                MyGrdArray.Item(index).AllowUserToDeleteRows = False
                MyGrdArray.Item(index).AllowUserToResizeColumns = False
                MyGrdArray.Item(index).AllowUserToResizeRows = False
                MyGrdArray.Item(index).BackgroundColor = Color.White

                DataGridViewCellStyle32.Alignment = DataGridViewContentAlignment.MiddleLeft
                DataGridViewCellStyle32.BackColor = SystemColors.Control
                DataGridViewCellStyle32.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
                DataGridViewCellStyle32.ForeColor = SystemColors.WindowText
                DataGridViewCellStyle32.SelectionBackColor = SystemColors.Highlight
                DataGridViewCellStyle32.SelectionForeColor = SystemColors.HighlightText
                DataGridViewCellStyle32.WrapMode = DataGridViewTriState.[False]

                MyGrdArray.Item(index).ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
                MyGrdArray.Item(index).ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                MyGrdArray.Item(index).GridColor = Color.FromArgb(&HFFF0F0F0)
                MyGrdArray.Item(index).ReadOnly = True

                DataGridViewCellStyle33.Alignment = DataGridViewContentAlignment.MiddleLeft
                DataGridViewCellStyle33.BackColor = SystemColors.Control
                DataGridViewCellStyle33.Font = New Font("굴림", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(129, Byte))
                DataGridViewCellStyle33.ForeColor = SystemColors.WindowText
                DataGridViewCellStyle33.SelectionBackColor = SystemColors.Highlight
                DataGridViewCellStyle33.SelectionForeColor = SystemColors.HighlightText
                DataGridViewCellStyle33.WrapMode = DataGridViewTriState.[False]

                MyGrdArray.Item(index).RowHeadersDefaultCellStyle = DataGridViewCellStyle33
                MyGrdArray.Item(index).RowHeadersVisible = False
                MyGrdArray.Item(index).RowTemplate.Height = 23
                MyGrdArray.Item(index).ScrollBars = ScrollBars.Vertical

                MyGrdArray.Item(index).ShowCellToolTips = False
                MyGrdArray.Item(index).ContextMenuStrip = CMU주간보기
                MyGrdArray.Item(index).Margin = New Padding(1, 1, 1, 1)
                MyGrdArray.Item(index).BorderStyle = BorderStyle.None

                MyGrdArray.Item(index).Name = "GrdDay" & index
                ' The Tag is the index padded to two digits, for example 5 becomes "05".
                MyGrdArray.Item(index).Tag = Format(index, "00")


                MyGrdArray.Item(index).Dock = DockStyle.Fill


                ' Every grid is wired to the same set of handlers, so each GrdDay_ handler serves
                ' all 28 day cells.
                AddHandler MyGrdArray.Item(index).CellMouseDown, AddressOf GrdDay_CellMouseDown
                AddHandler MyGrdArray.Item(index).CellMouseUp, AddressOf GrdDay_CellMouseUp
                AddHandler MyGrdArray.Item(index).CellMouseClick, AddressOf GrdDay_CellMouseClick
                AddHandler MyGrdArray.Item(index).MouseDown, AddressOf GrdDay_MouseDown
                AddHandler MyGrdArray.Item(index).DragEnter, AddressOf GrdDay_DragEnter
                AddHandler MyGrdArray.Item(index).DragDrop, AddressOf GrdDay_DragDrop

                AddHandler MyGrdArray.Item(index).Click, AddressOf GrdDay_Click
                AddHandler MyGrdArray.Item(index).LostFocus, AddressOf GrdDay_LostFocus
                AddHandler MyGrdArray.Item(index).MouseUp, AddressOf GrdDay_MouseUp

                AddHandler MyGrdArray.Item(index).DoubleClick, AddressOf GrdDay_DoubleClick

                AddHandler MyGrdArray.Item(index).CellMouseEnter, AddressOf GrdDay_CellMouseEnter
                AddHandler MyGrdArray.Item(index).CellMouseLeave, AddressOf GrdDay_CellMouseLeave

                ' CoJ picks the column and RiI picks the row; rows 1–4 sit below the header labels
                ' in row 0.
                MytableLayoutPanel.Controls.Add(MyGrdArray.Item(index), CoJ, RiI)

                index = index + 1
            Next
        Next


    End Sub


    ''' <summary>
    ''' Reads the weekly font size from the INI file, defaulting to "9", and applies it to the month
    ''' memo and to every grid's cell font. The header labels are capped at 11; for example, a size
    ''' of 14 gives labels at 11 and grid text at 14. The first Font is built before the Try, so a
    ''' size that cannot be used fails outside the handler, while errors inside the Try appear in a
    ''' message box.
    ''' </summary>
    Public Sub WeekFontSize_apply()
        WeekFontSize = ReadIni(IniFileName, "fsched", "fontsize주별", "9")
        Dim fFont = New Font(txtMonthMemo.Font.FontFamily, WeekFontSize)
        Try
            txtMonthMemo.Font = fFont

            Dim index As Integer

            index = 0
            Do While index <= 6
                If WeekFontSize > 11 Then
                    fFont = New Font(MyLabelArray.Item(index).Font.FontFamily, 11)
                    MyLabelArray.Item(index).Font = fFont
                Else
                    fFont = New Font(MyLabelArray.Item(index).Font.FontFamily, WeekFontSize)
                    MyLabelArray.Item(index).Font = fFont
                End If
                index = index + 1
            Loop

            index = 0

            ' The bound 27 matches the 28 grids created by OnAddGrid, at indexes 0–27.
            Do While index <= 27
                fFont = New Font(MyGrdArray.Item(index).Font.FontFamily, WeekFontSize)
                MyGrdArray.Item(index).DefaultCellStyle.Font = fFont
                index = index + 1
            Loop
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Runs each time the form gets focus. It reloads options only when Opt₋flag Opt수정주별 is set,
    ''' and clears that flag afterwards so later activations skip the database read.
    ''' </summary>
    Private Sub frmWeek_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated


        intActiveChild_Flag = 2

        If Opt수정주별 Then

            If Not Db_Open_Plag Then DbOpen()
            Dim rd As OleDb.OleDbDataReader
            ' Uses the same option query as Load, so a change made in the options screen reaches
            ' the menus and the calendar the next time the form is activated.
            rd = db.ExecuteReader("Select f_주간보기일토,f_주간달력주번표시,f_주간시간표시,f_마지막일정배경색,f_높은우선순위배경색 from T_Option")

            If rd.Read Then
                str높은우선순위배경색 = rd.Item("f_높은우선순위배경색")
                str마지막일정배경색 = rd.Item("f_마지막일정배경색")

                MnuTimeView.Checked = IIf(Trim(rd.Item("f_주간시간표시")) = "1", True, False)

                If Trim(rd.Item("f_주간보기일토")) = "1" Then
                    mnuStartSunday.Checked = True
                Else
                    mnuStartSunday.Checked = False
                End If
                If Trim(rd.Item("f_주간달력주번표시")) = "1" Then
                    mnuWeekNum.Checked = True
                    WeekCalen.ShowWeekNumbers = True
                Else
                    mnuWeekNum.Checked = False
                    WeekCalen.ShowWeekNumbers = False
                End If
            End If
            rd.Close()

            ' The INI delay is in seconds and AutoPopDelay is in milliseconds; the default of 20
            ' becomes 20000 for all three tooltips.
            ToolTip1.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
            ToolTipCell.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
            ToolTipGita.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000

            Call WeekFontSize_apply()
            Opt수정주별 = False
        End If

        ' Runs on every activation, even when no options were reloaded, so the grids are rebuilt
        ' each time the form becomes active.
        Call MonthAck()


        btn오늘.Focus()

    End Sub

    ''' <summary>
    ''' Re-applies the word-wrap settings, refreshes the side grids when they apply, and rebuilds
    ''' the calendar with Calender_build.
    ''' </summary>
    Sub MonthAck()
        ' The first call only sets frmload_plag; later calls run DoEvents so pending window
        ' messages are handled before the rebuild.
        If Not frmload_plag Then
            frmload_plag = True
        Else
            Application.DoEvents()
        End If
        ' CBool throws if the stored value is not a Boolean string; the default "False" turns
        ' wrapping off.
        mnuDayWordWrap.Checked = CBool(ReadIni(IniFileName, "fsched", "blnDayWordWrap", "False"))
        txtDayMemo.WordWrap = mnuDayWordWrap.Checked
        mnuMonthWordWrap.Checked = CBool(ReadIni(IniFileName, "fsched", "blnMonthWordWrap", "False"))
        txtMonthMemo.WordWrap = mnuMonthWordWrap.Checked


        ' The side grids are refreshed only in the left layout. Both category grids are refreshed
        ' when either category box is checked.
        If blnLeftView Then
            If chkTodo.Checked Then GrdTodoQuery()
            If chkCategoryiLjung.Checked Or chkCategoriHoliday.Checked Then
                GrdCategoryiLjungView()
                GrdCategoryHolidayView()
            End If
        End If

        Call Calender_build()

    End Sub

    ''' <summary>
    ''' Sets the initial menu checks from T_Option and the INI file, selects the week-count radio
    ''' button, and sets the calendar to the main form's date before maximizing the form.
    ''' </summary>
    Private Sub frmCalendar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not Db_Open_Plag Then DbOpen()
        Dim rd As OleDb.OleDbDataReader
        rd = db.ExecuteReader("Select f_주간보기일토,f_주간달력주번표시,f_주간시간표시,f_마지막일정배경색,f_높은우선순위배경색 from T_Option")

        If rd.Read Then
            str높은우선순위배경색 = rd.Item("f_높은우선순위배경색")
            str마지막일정배경색 = rd.Item("f_마지막일정배경색")

            MnuTimeView.Checked = IIf(Trim(rd.Item("f_주간시간표시")) = "1", True, False)

            If Trim(rd.Item("f_주간보기일토")) = "1" Then
                mnuStartSunday.Checked = True
            Else
                mnuStartSunday.Checked = False
            End If
            ' When week numbers are off, this branch clears only the menu check and leaves the
            ' calendar's ShowWeekNumbers as it is.
            If Trim(rd.Item("f_주간달력주번표시")) = "1" Then
                mnuWeekNum.Checked = True
                WeekCalen.ShowWeekNumbers = True
            Else
                mnuWeekNum.Checked = False
            End If
        End If
        rd.Close()

        MnuLunarView.Checked = CBool(ReadIni(IniFileName, "fsched", "bln주간음력표시", "False"))

        mnuDayWordWrap.Checked = CBool(ReadIni(IniFileName, "fsched", "blnDayWordWrap", "False"))
        txtDayMemo.WordWrap = mnuDayWordWrap.Checked
        mnuMonthWordWrap.Checked = CBool(ReadIni(IniFileName, "fsched", "blnMonthWordWrap", "False"))
        txtMonthMemo.WordWrap = mnuMonthWordWrap.Checked

        ' The stored value picks one of four radio buttons; "1", "3" and "4" select their own
        ' button, and anything else, including the default "2", selects rbtnW2.
        If ReadIni(IniFileName, "fsched", "blnWeekView1234", "2") = "1" Then
            rbtnW1.Checked = True
        ElseIf ReadIni(IniFileName, "fsched", "blnWeekView1234", "2") = "3" Then
            rbtnW3.Checked = True
        ElseIf ReadIni(IniFileName, "fsched", "blnWeekView1234", "2") = "4" Then
            rbtnW4.Checked = True
        Else
            rbtnW2.Checked = True
        End If


        If mnuStartSunday.Checked = False Then

        End If

        ' The calendar starts on the date held in the main form's date picker, and the Tag keeps
        ' the selection start as an eight-digit yyyyMMdd string.
        WeekCalen.SetDate(frmMain.dtpMainDate.Value)
        WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")
        picLeftHide.BackColor = PnlCal.BackColor
        picTopHide.BackColor = spcWeekly1.Panel1.BackColor
        lblGrdCellTooltip.Text = ""
        ' Because Load runs before the first Activated event, setting this flag here sends the
        ' first MonthAck call straight to its DoEvents branch.
        frmload_plag = True
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub frmMonth_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub
End Class
