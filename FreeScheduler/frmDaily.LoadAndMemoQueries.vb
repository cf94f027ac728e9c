' Loads and refreshes the daily view of the scheduler for the date selected in MCalen. Display
' options come from T_Option and T_Option2 (week numbers, the last-schedule background colour, and
' background colours for the grids and memo boxes), and the font size comes from the INI file. The
' three grids and the day and month memo boxes are then filled. Load always applies these
' settings. Activated reapplies them only while Opt수정일별 is set, then clears it. Both handlers open
' the database on demand through Db_Open_Plag and DbOpen and start BackgroundWorker2 after loading
' data.
Partial Class frmDaily
    Inherits System.Windows.Forms.Form

    Private Sub frmDaily_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        intActiveChild_Flag = 1
        ' Lets pending window messages run before the option reads below.
        Application.DoEvents()

        ' This block runs once per raised flag, because Opt수정일별 is cleared at its end and later
        ' activations skip it.
        If Opt수정일별 = True Then
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            Dim reader As OleDb.OleDbDataReader

            reader = db.ExecuteReader("Select f_일간달력주번표시,f_마지막일정배경색 from T_Option")
            If reader.Read Then
                ' Only stored in the form-level variable; no control here uses it.
                str마지막일정배경색 = reader.Item("f_마지막일정배경색")
                '일간달력주번표시
                If Trim(reader.Item("f_일간달력주번표시")) = "1" Then
                    MCalen.ShowWeekNumbers = True
                Else
                    MCalen.ShowWeekNumbers = False
                End If
            End If
            reader.Close()

            reader = db.ExecuteReader("Select f_특기배경색,f_일정배경색,f_추진배경색,f_일메모배경색,f_월메모배경색 from T_Option2")
            If reader.Read Then
                ' FromArgb with one integer reads the column as a packed 32-bit ARGB value. Each
                ' grid gets both its empty-area colour and its cell colour, so rows and blank
                ' space match.
                Grd특기사항.BackgroundColor = Color.FromArgb(reader.Item("f_특기배경색"))
                Grd특기사항.DefaultCellStyle.BackColor = Color.FromArgb(reader.Item("f_특기배경색"))
                Grd할일.BackgroundColor = Color.FromArgb(reader.Item("f_일정배경색"))
                Grd할일.DefaultCellStyle.BackColor = Color.FromArgb(reader.Item("f_일정배경색"))
                Grd추진사항.BackgroundColor = Color.FromArgb(reader.Item("f_추진배경색"))
                Grd추진사항.DefaultCellStyle.BackColor = Color.FromArgb(reader.Item("f_추진배경색"))
                txt일별메모.BackColor = Color.FromArgb(reader.Item("f_일메모배경색"))
                txt월별메모.BackColor = Color.FromArgb(reader.Item("f_월메모배경색"))
            End If
            reader.Close()


            DayFontSize()
            '일간달력/일간메모 입력 툴팁 지연시간 셋팅
            ToolTip1.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
            ToolTipCell.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000
            Opt수정일별 = False
        End If

        ' The word-wrap and data refresh on activation happen only once iM폼완전실행이후 is True.
        If iM폼완전실행이후 = True Then
            ' CBool throws if the INI string is not a boolean word or number; the default "False"
            ' leaves wrapping off.
            mnuDayWordWrap.Checked = CBool(ReadIni(IniFileName, "fsched", "blnDayWordWrap", "False"))
            txt일별메모.WordWrap = mnuDayWordWrap.Checked

            mnuMonthWordWrap.Checked = CBool(ReadIni(IniFileName, "fsched", "blnMonthWordWrap", "False"))
            txt월별메모.WordWrap = mnuMonthWordWrap.Checked
            ' RunWorkerAsync throws if the worker is still busy; the empty Catch lets activation
            ' go on without restarting it.
            Try
                BackgroundWorker2.RunWorkerAsync()
            Catch ex As Exception
            End Try
            '새로고침 이벤트
            Sub일별자료조회()
        End If
    End Sub

    Sub DayFontSize()
        ' Every control keeps its own font family but gets the same size from the fontsize일별 key,
        ' default 9, including the month memo box.
        Dim fnt As Font = New Font(Grd특기사항.Font.FontFamily, ReadIni(IniFileName, "fsched", "fontsize일별", "9"))

        Try
            Grd특기사항.Font = fnt
            fnt = New Font(Grd할일.Font.FontFamily, ReadIni(IniFileName, "fsched", "fontsize일별", "9"))
            Grd할일.Font = fnt
            fnt = New Font(Grd추진사항.Font.FontFamily, ReadIni(IniFileName, "fsched", "fontsize일별", "9"))
            Grd추진사항.Font = fnt
            fnt = New Font(txt일별메모.Font.FontFamily, ReadIni(IniFileName, "fsched", "fontsize일별", "9"))
            txt일별메모.Font = fnt
            fnt = New Font(txt월별메모.Font.FontFamily, ReadIni(IniFileName, "fsched", "fontsize일별", "9"))
            txt월별메모.Font = fnt
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes all daily panels for the current calendar selection, then the alarm grid on
    ''' frmMain. It does not re-run the grid initialisers that Load calls.
    ''' </summary>
    Sub Sub일별자료조회()
        Call Grd특기사항조회()
        Call DayMemo조회()
        Call MonthMemo조회()
        Call Grd할일조회()
        Call Grd추진사항조회()
        frmMain.grd오늘알람조회()
    End Sub

    Private Sub frmDaily_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Double-buffered user painting reduces flicker when the form redraws.
        Call Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer Or ControlStyles.UserPaint, True)

        Me.WindowState = FormWindowState.Maximized    '폼 최대화
        Call DayFontSize()
        MCalen.SetDate(Now)                 '달력 오늘날짜로 셋팅

        ' Holds the date selected at load time.
        Str이전날짜 = MCalen.SelectionStart.Date    '이전날짜 기억

        Dim reader As OleDb.OleDbDataReader
        If Db_Open_Plag = False Then
            Call DbOpen()
        End If
        reader = db.ExecuteReader("Select f_일간달력주번표시,f_마지막일정배경색 from T_Option")
        If reader.Read Then
            str마지막일정배경색 = reader.Item("f_마지막일정배경색")
            If Trim(reader.Item("f_일간달력주번표시")) = "1" Then
                MCalen.ShowWeekNumbers = True
            Else
                MCalen.ShowWeekNumbers = False
            End If
        End If
        reader.Close()
        reader = db.ExecuteReader("Select f_특기배경색,f_일정배경색,f_추진배경색,f_일메모배경색,f_월메모배경색 from T_Option2")
        If reader.Read Then
            Grd특기사항.BackgroundColor = Color.FromArgb(reader.Item("f_특기배경색"))
            Grd특기사항.DefaultCellStyle.BackColor = Color.FromArgb(reader.Item("f_특기배경색"))
            Grd할일.BackgroundColor = Color.FromArgb(reader.Item("f_일정배경색"))
            Grd할일.DefaultCellStyle.BackColor = Color.FromArgb(reader.Item("f_일정배경색"))
            Grd추진사항.BackgroundColor = Color.FromArgb(reader.Item("f_추진배경색"))
            Grd추진사항.DefaultCellStyle.BackColor = Color.FromArgb(reader.Item("f_추진배경색"))
            txt일별메모.BackColor = Color.FromArgb(reader.Item("f_일메모배경색"))
            txt월별메모.BackColor = Color.FromArgb(reader.Item("f_월메모배경색"))
        End If
        reader.Close()

        Call Grd특기사항조회()
        Call DayMemo조회()
        Call MonthMemo조회()
        ' The Grd할일 and Grd추진사항 initialisers run before their queries, and only here at load.
        Call Grd할일초기화()
        Call Grd할일조회()
        ' Lets the form repaint between the loads.
        Application.DoEvents()

        Call Grd추진사항초기화()
        Call Grd추진사항조회()
        BackgroundWorker2.RunWorkerAsync()
    End Sub

    '일간메모 월별메모 조회
    Sub DayMemo조회()
        Dim str일메모이름, strDate As String
        Try
            str일메모이름 = ""
            ' The date key is a four-digit year with a zero-padded month and day, so month 3
            ' becomes "03" and the key is always eight characters.
            strDate = Format(MCalen.SelectionStart.Year, "0000") + Format(MCalen.SelectionStart.Month, "00") + Format(MCalen.SelectionStart.Day, "00")
            Dim strMemo As Object
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            Dim reader As OleDb.OleDbDataReader
            reader = db.ExecuteReader("Select f_일메모이름 from T_Option2")
            If reader.Read Then
                str일메모이름 = Trim(reader.Item("f_일메모이름"))
            End If
            reader.Close()
            ' Only rows whose f_삭제여부 is '0' count, and only the first matching row is shown.
            reader = db.ExecuteReader2("Select f_일메모 from T_Daymemo where f_년월일 = '" + strDate + "' and f_삭제여부 = '0'")
            If reader.Read Then
                ' LF is turned into CRLF so the TextBox breaks lines. The box shows the heading, a
                ' blank line, then the memo; with no row it shows the heading alone.
                strMemo = Replace(reader.Item("f_일메모"), vbLf, vbCrLf)
                txt일별메모.Text = str일메모이름 + vbCrLf + vbCrLf & strMemo
            Else
                txt일별메모.Text = str일메모이름
            End If
            reader.Close()
            ' The tooltip repeats the full box text through SetWidth with 630 and the "일별화면" tag.
            ToolTip1.SetToolTip(txt일별메모, SetWidth(txt일별메모.Text, txt일별메모.Font, 630, "일별화면"))
            ' Puts the caret at the start with nothing selected, so the box opens at its top.
            txt일별메모.SelectionStart = 0
            txt일별메모.SelectionLength = 0
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Text)
        End Try
    End Sub
    Sub MonthMemo조회()
        Dim strDate, str월메모이름 As String

        Try
            str월메모이름 = ""
            ' The month key is the year and zero-padded month, six characters, matched against
            ' f_년월.
            strDate = Format(MCalen.SelectionStart.Year, "0000") + Format(MCalen.SelectionStart.Month, "00")
            Dim strMemo As Object
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            Dim reader As OleDb.OleDbDataReader
            reader = db.ExecuteReader("Select f_월메모이름 from T_Option2")
            If reader.Read Then
                str월메모이름 = Trim(reader.Item("f_월메모이름"))
            End If
            reader.Close()
            ' As with the day memo, deleted rows are excluded and only the first match is used.
            reader = db.ExecuteReader2("Select f_월메모 from T_Monthmemo where f_년월 = '" + strDate + "' and f_삭제여부 = '0'")
            If reader.Read Then
                strMemo = Replace(reader.Item("f_월메모"), vbLf, vbCrLf)
                txt월별메모.Text = str월메모이름 + vbCrLf + vbCrLf & strMemo
            Else
                txt월별메모.Text = str월메모이름
            End If
            reader.Close()
            ToolTip1.SetToolTip(txt월별메모, SetWidth(txt월별메모.Text, txt일별메모.Font, 630, "일별화면"))
            ' Resets the caret so the month memo also shows from its first line.
            txt월별메모.SelectionStart = 0
            txt월별메모.SelectionLength = 0
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Text)
        End Try
    End Sub

End Class
