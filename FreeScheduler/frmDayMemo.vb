''' <summary>
''' A window for reading and editing memos, working in one of two modes picked by the string given
''' to Show: one memo per day in T_Daymemo, keyed by yyyyMMdd, or one per month in T_Monthmemo,
''' keyed by yyyyMM. A picker change fills GrdGroup1 with 25 periods and their live-memo counts.
''' That grid's selection fills GrdGroup2 with days or months, and that grid's selection loads
''' txtMemo; flags gate each stage on the one before. Saves upsert by the key in Lbl이전일, and deletes
''' stamp f_삭제여부 rather than removing rows. A search mode swaps Panel2 for Panel3, and layout is
''' kept in the ini file.
''' </summary>
Public Class frmDayMemo
    ''' <summary>
    ''' Set true while either grid initializer clears and rebuilds its grid. Rows.Clear and
    ''' Columns.Clear can raise SelectionChanged, and this flag makes any query routine reached that
    ''' way exit at once.
    ''' </summary>
    Dim GrdGroup_Stop As Boolean = False
    ''' <summary>
    ''' Stays false while GrdGroup1 is being refilled. GrdGroup2조회 refuses to run while it is false,
    ''' and GrdGroup1_SelectionChanged moves the picker only when it is true, so the selection
    ''' events raised by Rows.Add and ClearSelection during a refill do not move the date.
    ''' </summary>
    Dim Grd그룹1조회끝남 As Boolean = False
    ''' <summary>
    ''' Same gate one stage down: Memo조회 exits while it is false, and GrdGroup2_SelectionChanged
    ''' moves the picker only when it is true.
    ''' </summary>
    Dim Grd그룹2조회끝남 As Boolean = False
    ''' <summary>
    ''' Set while a grid selection is writing a new value into a picker. The picker's ValueChanged
    ''' handler still updates the labels, but it skips GrdGroup1조회, which would otherwise rebuild
    ''' the grid the user is clicking in.
    ''' </summary>
    Dim bln그룹변경중 As Boolean = False
    ''' <summary>
    ''' Stays false until Load has applied the saved layout. The Move, SizeChanged and SplitterMoved
    ''' handlers ignore events while it is false, so restoring the layout does not write partial
    ''' values back to the ini file; FormClosing clears it again before disposal.
    ''' </summary>
    Dim Memo_Sp_Load As Boolean = False
    ''' <summary>
    ''' Set by every txtMemo text change, including text loaded in code, so the loaders clear it
    ''' right after they assign text. Saves and deletes also clear it. While it is true, changing
    ''' the date, entering search mode or closing first asks whether to save.
    ''' </summary>
    Dim MemoChange_Plag As Boolean = False
    Dim MemoFindChange_Plag As Boolean = False
    ''' <summary>
    ''' The date passed to Show; Load copies it into whichever picker the mode uses.
    ''' </summary>
    Dim Sdate As Date
    ''' <summary>
    ''' Only the exact value "일메모" selects the day tables, the day picker and the eight-digit keys;
    ''' any other value takes the month branch in every method.
    ''' </summary>
    Dim strGubun As String
    ''' <summary>
    ''' True while grdMemoFind is being cleared and set up, so that its SelectionChanged handler
    ''' does not query a memo for a half-built grid.
    ''' </summary>
    Dim iMGrdFind조정중 As Boolean

    ''' <summary>
    ''' Mode and date must be stored before MyBase.Show, because Show raises Load on first display
    ''' and Load reads both strGubun and Sdate. The picker for the other mode is hidden here so that
    ''' only one date control is visible.
    ''' </summary>
    Public Overloads Sub Show(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String, ByVal imdate As Date)
        '현재 열리면 일메모 인지 월메모 인지
        strGubun = imGubun
        If strGubun = "일메모" Then
            Me.Text = "일메모"
            DtpDayMemo.Visible = True
            dtpMonthMemo.Visible = False
            Sdate = imdate
        Else
            Me.Text = "월메모"
            DtpDayMemo.Visible = False
            dtpMonthMemo.Visible = True
            Sdate = imdate
        End If
        MyBase.Show()
        '폼이 Load 된 상태이고, 다른 폼을 Focus 하였다가 다시 이폼을 Focus 했을 때
    End Sub

    ''' <summary>
    ''' Puts the caret in the memo box every time the window is activated, including after returning
    ''' from another window.
    ''' </summary>
    Private Sub frmDayMemo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtMemo.Focus()
    End Sub

    '@@@ 일메모폼 닫기(txtMemo.Text를 이전 입력되었던 내용과 비교하여 다를경우
    'INSERT/UPDATE 실행. DB 삭제필드가 0인것을 InsertUpdate하면 간단히 해결.)
    Private Sub frmDayMemo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim vMsgStr As String
        ' Asks only when there are unsaved edits. The message is built from Lbl이전일: characters 1–4
        ' are the year, 5–6 the month and, in day mode, 7–8 the day of the memo being edited.
        If MemoChange_Plag = True Then
            If strGubun = "일메모" Then
                vMsgStr = Mid(Lbl이전일.Text, 1, 4) & "년 " & Mid(Lbl이전일.Text, 5, 2) & "월 " & Mid(Lbl이전일.Text, 7, 2) & "일 메모 내용이 변경되었습니다." & vbCrLf & "변경된 내용을 저장하시겠습니까?."
                vMsgStr = MsgBox(vMsgStr, MsgBoxStyle.YesNoCancel)
            Else
                vMsgStr = Mid(Lbl이전일.Text, 1, 4) & "년 " & Mid(Lbl이전일.Text, 5, 2) & "월 메모 내용이 변경되었습니다." & vbCrLf & "변경된 내용을 저장하시겠습니까?."
                vMsgStr = MsgBox(vMsgStr, MsgBoxStyle.YesNoCancel)

            End If
            ' The result compares against 6 (Yes: save, then close) and 7 (No: close and discard).
            ' Cancel sets e.Cancel and leaves at once, so the ini writes, the refresh of other
            ' windows and Dispose are all skipped.
            If vMsgStr = 6 Then
                Btn저장()
            ElseIf vMsgStr = 7 Then
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Cleared before the form is torn down, so the Move and SizeChanged events fired during
        ' disposal do not write position or size to the ini file.
        Memo_Sp_Load = False
        ' Only the maximized flag is written here. The normal-state size and position were already
        ' saved by SizeChanged and Move as they changed.
        If Me.WindowState = FormWindowState.Maximized Then
            WriteIni(IniFileName, "fsched", "DaymemoMax", "True")
        Else
            WriteIni(IniFileName, "fsched", "DaymemoMax", "False")
        End If

        Dim frm As Form
        ' Refreshes the memo lists on whichever MDI child is active, if any, so they reflect
        ' saves and deletions made here.
        frm = frmMain.ActiveMdiChild
        ' The null-conditional gives Nothing when no MDI child is active; then no Case matches and
        ' nothing is refreshed.
        Select Case frm?.Name
            Case "frmDaily"
                frmDaily.DayMemo조회()
                frmDaily.MonthMemo조회()
            Case "frmMonthly"
                ' The monthly and weekly views reload a memo pane only when their left view is
                ' shown and that pane's checkbox is ticked.
                If frmMonthly.blnLeftView = True Then
                    If frmMonthly.chkDayMemo.Checked = True Then
                        frmMonthly.DayMemoQuery()
                    End If
                    If frmMonthly.chkMonthMemo.Checked = True Then
                        frmMonthly.MonthMemo조회()
                    End If
                End If
            Case "frmWeekly"
                If frmWeekly.blnLeftView = True Then
                    If frmWeekly.chkDayMemo.Checked = True Then
                        frmWeekly.DayMemoQuery()
                    End If
                    If frmWeekly.chkMonthMemo.Checked = True Then
                        frmWeekly.MonthMemo조회()
                    End If
                End If
            Case "frmFind"
                frmFind.Grd통합검색()
            Case "frmRecycle"
                frmRecycle.GrdRecycle조회()
        End Select
        Grd그룹1조회끝남 = False : Grd그룹2조회끝남 = False 'Mono의 DataGridView는 Dispose 중에도 SelectionChanged를 일으킴
        ' The form is disposed as part of its own closing rather than hidden.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs only while KeyPreview is True, and txtMemo turns it off while it has focus. Ctrl
    ''' combinations call the shared actions. Enter runs a search only in search mode and only if
    ''' txtFind was the last box focused. F5 leaves search mode and F6 enters it.
    ''' </summary>
    Private Sub frmDayMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Comparison binds tighter than And, so each test reads as e.Control And (e.KeyCode =
        ' key), which is a Boolean And.
        If e.Control And e.KeyCode = Keys.T Then
            Btn시간넣기()
        ElseIf e.Control And e.KeyCode = Keys.S Then
            Btn저장()
        ElseIf e.Control And e.KeyCode = Keys.G Then
            Btn기호넣기()
        ElseIf e.Control And e.KeyCode = Keys.P Then
            MnuPrint_Click(Nothing, Nothing)
        ElseIf e.Control And e.KeyCode = Keys.F Then
            tbtnFind_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Enter Then
            If btnFind.Visible = True Then
                ' The Tag is written by txtFind's GotFocus and LostFocus handlers. It keeps Enter
                ' pressed on another control, such as the result grid, from starting a search.
                If txtFind.Tag = "포커스인" Then
                    btnFind_Click(Nothing, Nothing)
                End If
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If btnFind.Visible = True Then
                btnFindModeCancel_Click(Nothing, Nothing)
            End If
        ElseIf e.KeyCode = Keys.F6 Then
            tbtnFindMode_Click(Nothing, Nothing)
        End If
    End Sub

    '@@@ 일메모 폼 로드
    Private Sub frmDayMemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Location comes from the ini file, with 0,0 when the key is missing; ReadIni's string
        ' result is converted implicitly to the integer arguments. The maximized state defaults to
        ' True when no value has been saved yet.
        Me.Location = New Point(ReadIni(IniFileName, "fsched", "DaymemoPoX", "0"), ReadIni(IniFileName, "fsched", "DaymemoPoY", "0"))
        If ReadIni(IniFileName, "fsched", "DaymemoMax", "True") = "True" Then
            Me.WindowState = FormWindowState.Maximized
        End If
        ' The default size is 700 by 500 when no width or height has been saved.
        Me.Width = ReadIni(IniFileName, "fsched", "DaymemoWidth", "700")
        Me.Height = ReadIni(IniFileName, "fsched", "DaymemoHeight", "500")

        ' A fixed Panel1 keeps the left-hand pane at its width when the form resizes, so extra
        ' space goes to the right-hand side.
        Spcon1.FixedPanel = FixedPanel.Panel1
        Spcon2.FixedPanel = FixedPanel.Panel1
        spcon3.FixedPanel = FixedPanel.Panel1
        '달력, 메모부분 
        Spcon1.Panel1MinSize = 10
        Spcon2.Panel1MinSize = 10
        spcon3.Panel1MinSize = 20

        ' Splitter positions are restored from the ini file, with defaults of 90, 150 and 200.
        Spcon1.SplitterDistance = ReadIni(IniFileName, "fsched", "DaymemoSp1W", "90")
        Spcon2.SplitterDistance = ReadIni(IniFileName, "fsched", "DaymemoSp2W", "150")
        spcon3.SplitterDistance = ReadIni(IniFileName, "fsched", "DaymemoSp3W", "200")
        ' Raised only after the layout above is applied, so the layout handlers start saving user
        ' changes from this point on.
        Memo_Sp_Load = True
        ' Assigning the picker raises its ValueChanged handler when the value actually changes.
        ' That handler sets txt그룹1위치 and Lbl이전일 and starts the chain GrdGroup1조회 → GrdGroup2조회 →
        ' Memo조회.
        If strGubun = "일메모" Then
            DtpDayMemo.Value = Sdate
        Else
            dtpMonthMemo.Value = Sdate
        End If
    End Sub

    '@@@ Grid 1 조회
    Private Sub GrdGroup1조회()
        Try
            If GrdGroup_Stop Then Exit Sub
            ' Cleared before the refill so that selection events raised by Rows.Add and
            ' ClearSelection neither move the picker nor build GrdGroup2 from a half-filled list.
            Grd그룹1조회끝남 = False

            Dim DayOrMonth As String = ""
            Dim Fsearch As String
            Dim iMdate As Date
            Dim ReSdateIm As Date
            Dim Pp As Integer = 0

            GrdGroup1초기화()
            If strGubun = "일메모" Then
                If Db_Open_Plag = False Then DbOpen()
                ' This local string shadows the Date field of the same name and holds the picker
                ' date as eight digits, yyyyMMdd.
                Dim Sdate As String = DtpDayMemo.Value.Year.ToString("0000") & DtpDayMemo.Value.Month.ToString("00") & DtpDayMemo.Value.Day.ToString("00")
                DayOrMonth = Sdate
                '-12 부터 +12 까지.....
                Dim j As Short
                ' Counting j down from 12 to 0 adds the oldest month first, so rows run in
                ' ascending order and the picker's own month lands at index 12. The second loop
                ' then adds the 12 following months, making 25 rows in all.
                For j = 12 To 0 Step -1
                    Dim MM As String
                    ' The key is rebuilt as yyyy-MM-dd for CDate on each pass. DateAdd by months
                    ' clamps the day when needed: day 31 moved into a 30-day month becomes day 30.
                    ' Only the year and month of the result are used.
                    MM = Mid(DayOrMonth, 1, 4) & "-" & Mid(DayOrMonth, 5, 2) & "-" & Mid(DayOrMonth, 7, 2)
                    iMdate = CDate(MM)
                    ReSdateIm = DateAdd(DateInterval.Month, -j, iMdate)
                    '재설정된 날짜.......
                    MM = ReSdateIm.Year.ToString("0000") & ReSdateIm.Month.ToString("00")
                    ' The database's mid takes the first six characters of the stored yyyyMMdd
                    ' key, so every memo in that month is counted. Deleted rows hold a timestamp
                    ' instead of '0' and are left out.
                    Fsearch = "Select count(f_id) from T_Daymemo where mid(f_년월일,1,6) = '" & MM & "' and f_삭제여부 = '0'"
                    Pp = db.ExecuteScalar(Fsearch)
                    GrdGroup1.Rows.Add(MM, Mid(MM, 1, 4) & "년 " & Mid(MM, 5, 2) & "월(" & Pp & ")")
                Next
                DayOrMonth = Sdate
                For j = 1 To 12
                    Dim MM As String
                    MM = Mid(DayOrMonth, 1, 4) & "-" & Mid(DayOrMonth, 5, 2) & "-" & Mid(DayOrMonth, 7, 2)
                    iMdate = CDate(MM)
                    ReSdateIm = DateAdd(DateInterval.Month, j, iMdate)
                    '재설정된 날짜.......
                    MM = ReSdateIm.Year.ToString("0000") & ReSdateIm.Month.ToString("00")
                    Fsearch = "Select count(f_id) from T_Daymemo where mid(f_년월일,1,6) = '" & MM & "' and f_삭제여부 = '0'"
                    Pp = db.ExecuteScalar(Fsearch)
                    GrdGroup1.Rows.Add(MM, Mid(MM, 1, 4) & "년 " & Mid(MM, 5, 2) & "월(" & Pp & ")")
                Next
            Else
                If Db_Open_Plag = False Then DbOpen()
                Dim Sdate As String = dtpMonthMemo.Value.Year.ToString("0000") & dtpMonthMemo.Value.Month.ToString("00") & dtpMonthMemo.Value.Day.ToString("00")
                DayOrMonth = Sdate

                Dim j As Short
                For j = 12 To 0 Step -1
                    Dim MM As String
                    MM = Mid(DayOrMonth, 1, 4) & "-" & Mid(DayOrMonth, 5, 2) & "-" & Mid(DayOrMonth, 7, 2)
                    iMdate = CDate(MM)
                    ' In month mode the same centring is done in whole years. The key is the
                    ' four-digit year, and the count covers T_Monthmemo rows whose yyyyMM key
                    ' starts with that year.
                    ReSdateIm = DateAdd(DateInterval.Year, -j, iMdate)
                    '재설정된 날짜.......
                    MM = ReSdateIm.Year.ToString("0000")
                    Fsearch = "Select count(f_id) from T_Monthmemo where mid(f_년월,1,4) = '" & MM & "' and f_삭제여부 = '0'"
                    Pp = db.ExecuteScalar(Fsearch)

                    GrdGroup1.Rows.Add(MM, Mid(MM, 1, 4) & "년(" & Pp & ")")
                Next
                DayOrMonth = Sdate
                For j = 1 To 12
                    Dim MM As String
                    MM = Mid(DayOrMonth, 1, 4) & "-" & Mid(DayOrMonth, 5, 2) & "-" & Mid(DayOrMonth, 7, 2)
                    iMdate = CDate(MM)
                    ReSdateIm = DateAdd(DateInterval.Year, j, iMdate)
                    '재설정된 날짜.......
                    MM = ReSdateIm.Year.ToString("0000")
                    Fsearch = "Select count(f_id) from T_Monthmemo where mid(f_년월,1,4) = '" & MM & "' and f_삭제여부 = '0'"
                    Pp = db.ExecuteScalar(Fsearch)
                    GrdGroup1.Rows.Add(MM, Mid(MM, 1, 4) & "년(" & Pp & ")")
                Next

            End If

            Dim F, i As Short
            ' The row count is turned into a string and back to a number by implicit conversion.
            ' The row found is the one whose key equals txt그룹1위치, which the picker's ValueChanged
            ' set to the same period the list is centred on.
            For F = 0 To GrdGroup1.Rows.Count.ToString - 1
                If txt그룹1위치.Text = Trim(CStr(GrdGroup1(0, F).Value)) Then
                    GrdGroup1.ClearSelection()
                    GrdGroup1.Rows(F).Selected = True
                    ' The row is scrolled into view only when it is not already displayed.
                    If GrdGroup1.Rows(F).Displayed = True Then Exit For
                    GrdGroup1.FirstDisplayedScrollingRowIndex = F
                    Exit For
                End If
            Next F

            ' The flag must be true before the call, because GrdGroup2조회 exits while it is false.
            Grd그룹1조회끝남 = True
            GrdGroup2조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            ' Also set true on failure, so a failed query does not block GrdGroup2조회 for good.
            Grd그룹1조회끝남 = True
        End Try
    End Sub
    '그룹2조회
    Private Sub GrdGroup2조회()
        Try
            If GrdGroup_Stop Then Exit Sub
            If Not Grd그룹1조회끝남 Then Exit Sub
            Grd그룹2조회끝남 = False
            GrdGroup2초기화()
            If strGubun = "일메모" Then
                If Db_Open_Plag = False Then DbOpen()
                Dim DayOrMonth As String
                ' Reads the key of the first selected GrdGroup1 row. GetFirstRow returns -1 when
                ' nothing is selected, and the index error then lands in the Catch.
                DayOrMonth = Mid(Trim(CStr(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)), 1, 6)
                Dim DaySum As Short
                Dim Yoil As String
                ' Selectday's result, given the month and then the year, is the loop's last day
                ' number.
                DaySum = Selectday(Val(Mid(DayOrMonth, 5, 2)), Val(Mid(DayOrMonth, 1, 4)))
                Dim i As Short
                Dim TmpYMD As String
                For i = 1 To DaySum
                    TmpYMD = DayOrMonth & Format(i, "00")
                    Yoil = Mdl1.Yoil(Val(Mid(TmpYMD, 1, 4)), Val(Mid(TmpYMD, 5, 2)), Val(Mid(TmpYMD, 7, 2)))
                    Dim sql As String
                    ' One query per day of the month, so a month of 31 days makes 31 round trips.
                    sql = "Select f_년월일, f_일메모 from T_Daymemo where f_년월일 = '" & TmpYMD & "' and f_삭제여부 = '0'"
                    Dim SimpleData As OleDb.OleDbDataReader = db.ExecuteReader2(sql)
                    Dim Md As String
                    If SimpleData.Read Then
                        ' Carriage returns and line feeds become spaces so the summary stays on
                        ' one grid line. It is then cut to 70 characters and trimmed.
                        Md = Replace(SimpleData.Item("f_일메모"), vbCr, " ")
                        Md = Replace(Md, vbLf, " ")
                        GrdGroup2.Rows.Add(SimpleData.Item("f_년월일"), Mid(SimpleData.Item("f_년월일"), 7, 2) & "일(" & Yoil & ") " & Trim(Strings.Left(Md, 70)))
                        ' Days run in ascending order, so the row just added is the last one, and
                        ' it is selected when it is the picker's day.
                        If i = DtpDayMemo.Value.Day() Then
                            GrdGroup2.ClearSelection()
                            GrdGroup2.Rows(GrdGroup2.Rows.Count - 1).Selected = True
                        End If
                    Else
                        ' A day with no memo is listed only when it is the picker's own day. It
                        ' gets a "[메모 없음]" placeholder row keyed by its eight-digit date, so it
                        ' can still be selected and then written by DaySave.
                        If i = DtpDayMemo.Value.Day() Then
                            GrdGroup2.Rows.Add(DayOrMonth & Format(i, "00"), Format(i, "00") & "일(" & Yoil & ") [메모 없음]")
                            GrdGroup2.ClearSelection()
                            GrdGroup2.Rows(GrdGroup2.Rows.Count - 1).Selected = True
                        End If
                    End If
                    SimpleData.Close()
                Next
            Else
                If Db_Open_Plag = False Then DbOpen()
                Dim DayOrMonth As String
                ' In month mode the GrdGroup1 key is the four-digit year, and the loop appends 01
                ' to 12 to form each yyyyMM key.
                DayOrMonth = Mid(Trim(CStr(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)), 1, 4)
                Dim tmpMonth As String
                Dim i As Short
                For i = 1 To 12
                    tmpMonth = DayOrMonth & Format(i, "00")
                    Dim sql As String
                    sql = "Select f_년월, f_월메모 from T_Monthmemo where f_년월 = '" & tmpMonth & "' and f_삭제여부 = '0'"
                    Dim SimpleData As OleDb.OleDbDataReader = db.ExecuteReader2(sql)
                    Dim Md As String
                    If SimpleData.Read Then
                        Md = Replace(SimpleData.Item("f_월메모"), vbCr, " ")
                        Md = Replace(Md, vbLf, " ")
                        GrdGroup2.Rows.Add(SimpleData.Item("f_년월"), Mid(SimpleData.Item("f_년월"), 5, 2) & "월 " & Trim(Strings.Left(Md, 70)))
                        If i = dtpMonthMemo.Value.Month() Then
                            GrdGroup2.ClearSelection()
                            GrdGroup2.Rows(GrdGroup2.Rows.Count - 1).Selected = True
                        End If
                    Else
                        ' As in day mode, a month with no memo gets a placeholder row only when it
                        ' is the picker's month.
                        If i = dtpMonthMemo.Value.Month() Then
                            GrdGroup2.Rows.Add(tmpMonth, Mid(tmpMonth, 5, 2) & "월  [메모 없음]")
                            GrdGroup2.ClearSelection()
                            GrdGroup2.Rows(GrdGroup2.Rows.Count - 1).Selected = True
                        End If
                    End If
                    SimpleData.Close()
                Next
            End If
            Grd그룹2조회끝남 = True
            ' Memo조회 exits unless the flag set just above is true.
            Memo조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Grd그룹2조회끝남 = True
        End Try
    End Sub

    '@@@ Memo 조회
    Private Sub Memo조회()
        Try
            If GrdGroup_Stop Then Exit Sub
            If Not Grd그룹2조회끝남 Then Exit Sub
            Dim DayOrMonth As String = ""
            If strGubun = "일메모" Then
                If Db_Open_Plag = False Then DbOpen()
                DayOrMonth = Trim(CStr(GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
                Dim SimpleData As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_일메모 from T_Daymemo where f_년월일 = '" & DayOrMonth & "' and f_삭제여부 = '0'")
                If SimpleData.Read Then
                    txtMemo.Text = SimpleData.Item("f_일메모")
                Else
                    txtMemo.Text = ""
                End If
                SimpleData.Close()
            Else
                If Db_Open_Plag = False Then DbOpen()
                DayOrMonth = Trim(CStr(GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
                Dim SimpleData As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_월메모 from T_Monthmemo where f_년월 = '" & DayOrMonth & "' and f_삭제여부 = '0'")
                If SimpleData.Read Then
                    txtMemo.Text = SimpleData.Item("f_월메모")
                Else
                    txtMemo.Text = ""
                End If
                SimpleData.Close()
            End If
            ' Assigning txtMemo.Text raised TextChanged and set the flag. Clearing it afterwards
            ' keeps a freshly loaded memo from counting as an edit, so this line must stay after
            ' the assignments.
            MemoChange_Plag = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    '@@@ 그리드 1 초기화
    Private Sub GrdGroup1초기화()
        Try
            GrdGroup_Stop = True


            With GrdGroup1
                .SuspendLayout()

                .Rows.Clear()
                .Columns.Clear()
                .ColumnCount = 2

                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False

                '공통
                .Columns(0).Visible = False
                .Columns(0).Name = "id"
                .Columns(1).Name = "시간"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True

                .ResumeLayout()
            End With

            GrdGroup_Stop = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    '그리드 2 초기화
    Private Sub GrdGroup2초기화()
        Try
            GrdGroup_Stop = True

            With GrdGroup2
                .SuspendLayout()

                .Rows.Clear()
                .Columns.Clear()
                .ColumnCount = 2

                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False

                '공통
                .Columns(0).Visible = False
                .Columns(0).Name = "id"
                .Columns(1).Name = "시간"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True

                .ResumeLayout()
            End With

            GrdGroup_Stop = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Saves txtMemo under the eight-digit key in Lbl이전일. A picker's ValueChanged asks to save
    ''' before it updates that label, so a save started there writes to the day being left. Text
    ''' that is blank after SpaceDel is refused with a message and nothing is written.
    ''' </summary>
    Private Sub DaySave()
        Try
            SpaceDel(txtMemo)
            If Len(Trim(txtMemo.Text)) = 0 Then
                MsgBox("내용을 입력하지 않았습니다.")
                txtMemo.Focus()
                Exit Sub
            End If
            Dim strSql As String
            Dim UpdateCont As Integer
            ' A 14-digit yyyyMMddHHmmss stamp of the current time, stored in f_입력일시 on insert
            ' only.
            Dim Reg_Time As String = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.TimeOfDay.Hours, "00") & Format(Now.TimeOfDay.Minutes, "00") & Format(Now.TimeOfDay.Seconds, "00")
            Dim tmpDateTime As String = ""
            tmpDateTime = Lbl이전일.Text
            If Db_Open_Plag = False Then DbOpen()
            ' Updates the live row for this day if one exists; otherwise it inserts a new row with
            ' f_삭제여부 '0'. Rows already stamped as deleted are never touched, so they stay separate
            ' from the new memo.
            Dim SimpleData As OleDb.OleDbDataReader = db.ExecuteReader("Select f_id from T_Daymemo where f_년월일 = '" & tmpDateTime & "' and f_삭제여부 = '0'")
            If SimpleData.Read Then
                SimpleData.Close()
                ' Single quotes in the text are doubled so an apostrophe stays inside the SQL
                ' string literal.
                strSql = "Update T_Daymemo set f_일메모 = '" & Replace(txtMemo.Text, "'", "''") & "'where f_년월일 = '" & tmpDateTime & "' and f_삭제여부 = '0'"
                UpdateCont = db.ExecuteNonQuery(strSql)
            Else
                SimpleData.Close()
                strSql = "insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부)values ('" & tmpDateTime & "','" & Replace(txtMemo.Text, "'", "''") & "','" & Reg_Time & "','0')"
                UpdateCont = db.ExecuteNonQuery(strSql)
            End If
            ' Cleared after the write so that the close, date-change and search-mode prompts do
            ' not ask again.
            MemoChange_Plag = False
        Catch ex As Exception
            ' Cleared on failure too, after which no further save prompt appears for this text.
            MemoChange_Plag = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Search-mode save: writes txtMemoFind to the memo whose f_id is in the selected result row,
    ''' comparing str(f_id) with Str(ID) as strings. The memo's date key is not changed. It refuses
    ''' when there are no results or the text is blank.
    ''' </summary>
    Private Sub FindSave()
        Try
            If Me.grdMemoFind.Rows.Count = 0 Then
                MsgBox("저장할 검색된 내용이 없습니다.")
                txtFind.Focus()
                Exit Sub
            End If
            SpaceDel(txtMemoFind)
            If Len(Trim(txtMemoFind.Text)) = 0 Then
                MsgBox("내용을 입력하지 않았습니다.")
                txtMemoFind.Focus()
                Exit Sub
            End If
            Dim ID As String
            ID = Trim(CStr(grdMemoFind(0, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
            If Db_Open_Plag = False Then DbOpen()
            Dim strSql As String
            Dim UpdateCont As Integer
            If strGubun = "일메모" Then
                strSql = "Update T_Daymemo set f_일메모 = '" & Replace(txtMemoFind.Text, "'", "''") & "'where str(f_id) = '" & Str(ID) & "'"
                UpdateCont = db.ExecuteNonQuery(strSql)
            Else
                strSql = "Update T_Monthmemo set f_월메모 = '" & Replace(txtMemoFind.Text, "'", "''") & "'where str(f_id) = '" & Str(ID) & "'"
                UpdateCont = db.ExecuteNonQuery(strSql)
            End If

            Dim vidx As Long = 0
            Dim vRow As String
            Dim vid As String

            ' Refreshes the summary cell of the matching result row. The text is built the same
            ' way btnFind_Click builds it: line breaks become spaces and the first 20 characters
            ' are kept.
            For vidx = 0 To grdMemoFind.RowCount - 1
                vid = Trim(CStr(grdMemoFind.Rows(vidx).Cells(0).Value))

                If ID = vid Then
                    vRow = Replace(txtMemoFind.Text, vbCr, " ")
                    vRow = Replace(vRow, vbLf, " ")
                    vRow = Mid(vRow, 1, 20)
                    grdMemoFind.Rows(vidx).Cells(2).Value = vRow
                End If
            Next
        Catch ex As Exception
            MemoChange_Plag = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Month counterpart of DaySave: it upserts T_Monthmemo under the six-digit yyyyMM key in
    ''' Lbl이전일, with the same blank check, quote doubling and flag handling.
    ''' </summary>
    Private Sub MonthSave()
        Try
            SpaceDel(txtMemo)
            If Len(Trim(txtMemo.Text)) = 0 Then
                MsgBox("내용을 입력하지 않았습니다.")
                txtMemo.Focus()
                Exit Sub
            End If
            Dim strSql As String
            Dim UpdateCont As Integer
            Dim Reg_Time As String = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.TimeOfDay.Hours, "00") & Format(Now.TimeOfDay.Minutes, "00") & Format(Now.TimeOfDay.Seconds, "00")
            Dim tmpDateTime As String = ""
            tmpDateTime = Lbl이전일.Text
            If Db_Open_Plag = False Then DbOpen()
            Dim SimpleData As OleDb.OleDbDataReader = db.ExecuteReader("Select f_id from T_Monthmemo where f_년월 = '" & tmpDateTime & "' and f_삭제여부 = '0'")
            If SimpleData.Read Then
                SimpleData.Close()
                strSql = "Update T_Monthmemo set f_월메모 = '" & Replace(txtMemo.Text, "'", "''") & "'where f_년월 = '" & tmpDateTime & "' and f_삭제여부 = '0'"
                UpdateCont = db.ExecuteNonQuery(strSql)
            Else
                SimpleData.Close()
                strSql = "insert into T_Monthmemo (f_년월,f_월메모,f_입력일시,f_삭제여부)values ('" & tmpDateTime & "','" & Replace(txtMemo.Text, "'", "''") & "','" & Reg_Time & "','0')"
                UpdateCont = db.ExecuteNonQuery(strSql)
            End If
            MemoChange_Plag = False
        Catch ex As Exception
            MemoChange_Plag = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


    Private Sub btn닫기_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Tab from the month picker goes straight to the memo box.
    ''' </summary>
    Private Sub dtpMonthMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpMonthMemo.KeyDown
        If e.KeyCode = Keys.Tab Then
            txtMemo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' By the time this runs the picker already holds the new month, so the prompt offers only Yes
    ''' or No. A save goes to the month still held in Lbl이전일, which is updated only afterwards.
    ''' </summary>
    Private Sub dtpMonthMemo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpMonthMemo.ValueChanged
        If MemoChange_Plag = True Then
            Dim xMsg As String
            xMsg = Mid(Lbl이전일.Text, 1, 4) & "년 " & Mid(Lbl이전일.Text, 5, 2) & "월 메모 내용이 변경되었습니다." & vbCrLf & "변경된 내용을 저장하시겠습니까?."
            xMsg = MsgBox(xMsg, MsgBoxStyle.YesNo)
            If xMsg = 6 Then
                Btn저장()
            End If
        End If

        ' GrdGroup1조회 selects the row matching this value, which in month mode is the four-digit
        ' year.
        txt그룹1위치.Text = dtpMonthMemo.Value.Year.ToString("0000")
        lbl선택일.Text = dtpMonthMemo.Value.Year & "년 " & dtpMonthMemo.Value.Month & "월  월메모"
        ' From here Lbl이전일 holds the key used by save, delete and the next prompt.
        Lbl이전일.Text = dtpMonthMemo.Value.Year.ToString("0000") & dtpMonthMemo.Value.Month.ToString("00")
        ' When the change came from a grid selection, the grids are already positioned, and
        ' rebuilding them would restart the chain under the user's click.
        If bln그룹변경중 = True Then Exit Sub
        GrdGroup1조회()
    End Sub

    Private Sub DtpDayMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDayMemo.KeyDown
        If e.KeyCode = Keys.Tab Then
            txtMemo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Day-mode counterpart: it offers to save the day still held in Lbl이전일, then resets the
    ''' labels. txt그룹1위치 becomes yyyyMM and Lbl이전일 becomes yyyyMMdd.
    ''' </summary>
    Private Sub DtpDayMemo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpDayMemo.ValueChanged
        If MemoChange_Plag = True Then
            Dim xMsg As String
            xMsg = Mid(Lbl이전일.Text, 1, 4) & "년 " & Mid(Lbl이전일.Text, 5, 2) & "월 " & _
            Mid(Lbl이전일.Text, 7, 2) & "일 메모 내용이 변경되었습니다." & vbCrLf & "변경된 내용을 저장하시겠습니까?."
            xMsg = MsgBox(xMsg, MsgBoxStyle.YesNo)
            If xMsg = 6 Then
                Btn저장()
            End If
        End If

        txt그룹1위치.Text = DtpDayMemo.Value.Year.ToString("0000") & DtpDayMemo.Value.Month.ToString("00")
        lbl선택일.Text = DtpDayMemo.Value.Year & "년 " & DtpDayMemo.Value.Month & "월 " & DtpDayMemo.Value.Day & "일  일메모"
        Lbl이전일.Text = DtpDayMemo.Value.Year.ToString("0000") & DtpDayMemo.Value.Month.ToString("00") & DtpDayMemo.Value.Day.ToString("00")
        If bln그룹변경중 Then Exit Sub
        GrdGroup1조회()

    End Sub

    ''' <summary>
    ''' Tab moves through GrdGroup1, then GrdGroup2, then the memo box.
    ''' </summary>
    Private Sub GrdGroup1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdGroup1.KeyDown
        If e.KeyCode = Keys.Tab Then
            GrdGroup2.Focus()
        End If
    End Sub

    '그룹1 선택 변경.....그룹2 조회
    Private Sub GrdGroup1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdGroup1.SelectionChanged
        If GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected) < 0 Then Exit Sub ' Mono: no row is selected mid-change
        If Grd그룹1조회끝남 = True Then
            bln그룹변경중 = True
            If strGubun = "일메모" Then
                DtpDayMemo.Value = New Date(Val(Mid(CStr(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 1, 4)), Val(Mid(CStr(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 5, 2)), 1)
            Else
                ' Month mode keeps the picker's month and day and changes only the year; 29 February
                ' becomes the 28th in a common year.
                dtpMonthMemo.Value = dtpMonthMemo.Value.AddYears(Val(Mid(CStr(GrdGroup1(0, GrdGroup1.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 1, 4)) - dtpMonthMemo.Value.Year)
            End If
            bln그룹변경중 = False
        End If
        ' Runs even when the picker was not moved. GrdGroup2조회 itself exits unless GrdGroup1 has
        ' finished filling.
        GrdGroup2조회()
    End Sub

    Private Sub GrdGroup2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdGroup2.KeyDown
        If e.KeyCode = Keys.Tab Then
            txtMemo.Focus()
        End If
    End Sub

    '그룹2 선택 변경.....메모조회
    Private Sub GrdGroup2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdGroup2.SelectionChanged
        If GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected) < 0 Then Exit Sub ' Mono: no row is selected mid-change
        If Grd그룹2조회끝남 = True Then
            bln그룹변경중 = True
            If strGubun = "일메모" Then
                DtpDayMemo.Value = New Date(DtpDayMemo.Value.Year, Val(Mid(CStr(GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 5, 2)), Val(Mid(CStr(GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 7, 2)))
            Else
                dtpMonthMemo.Value = dtpMonthMemo.Value.AddMonths(Val(Mid(CStr(GrdGroup2(0, GrdGroup2.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 5, 2)) - dtpMonthMemo.Value.Month)
            End If
            bln그룹변경중 = False
        End If
        ' Any save prompt in the picker's ValueChanged runs before this load replaces txtMemo's
        ' text.
        Memo조회()
    End Sub

    ''' <summary>
    ''' The position is saved only in the normal window state, so a maximized or minimized position
    ''' never overwrites the stored one.
    ''' </summary>
    Private Sub frmDayMemo_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        If Not Memo_Sp_Load Then Exit Sub
        Select Case Me.WindowState
            Case FormWindowState.Normal
                WriteIni(IniFileName, "fsched", "DaymemoPoX", Me.Location.X)
                WriteIni(IniFileName, "fsched", "DaymemoPoY", Me.Location.Y)

            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Both panels take the form's size minus fixed margins. The label and toolbar are placed at
    ''' the container's width minus the memo box's width. btnFind's visibility decides which pair
    ''' applies: Spcon1 with txtMemo in normal mode, or spcon3 with txtMemoFind in search mode.
    ''' </summary>
    Private Sub frmDayMemo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Panel2.Width = Me.Width - 17
        Panel2.Height = Me.Height - 102
        Panel3.Width = Me.Width - 17
        Panel3.Height = Me.Height - 102
        If btnFind.Visible = False Then
            Lbl메모내용.Left = Spcon1.Width - txtMemo.Width
            ToolStrip1.Left = Spcon1.Width - txtMemo.Width
        Else
            Lbl메모내용.Left = spcon3.Width - txtMemoFind.Width
            ToolStrip1.Left = spcon3.Width - txtMemoFind.Width
        End If
    End Sub

    ''' <summary>
    ''' Moving either splitter saves the distances of both Spcon1 and Spcon2.
    ''' </summary>
    Private Sub Spcon2_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Spcon2.SplitterMoved
        If Not Memo_Sp_Load Then Exit Sub
        Lbl메모내용.Left = Spcon1.Width - txtMemo.Width
        ToolStrip1.Left = Spcon1.Width - txtMemo.Width

        WriteIni(IniFileName, "fsched", "DaymemoSp1W", Spcon1.SplitterDistance)
        WriteIni(IniFileName, "fsched", "DaymemoSp2W", Spcon2.SplitterDistance)
    End Sub

    Private Sub Spcon1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Spcon1.SplitterMoved
        If Not Memo_Sp_Load Then Exit Sub
        Lbl메모내용.Left = Spcon1.Width - txtMemo.Width
        ToolStrip1.Left = Spcon1.Width - txtMemo.Width

        WriteIni(IniFileName, "fsched", "DaymemoSp1W", Spcon1.SplitterDistance)
        WriteIni(IniFileName, "fsched", "DaymemoSp2W", Spcon2.SplitterDistance)
    End Sub

    ''' <summary>
    ''' Runs each time the form is shown and sets the same background colour on all three split
    ''' containers.
    ''' </summary>
    Private Sub frmDayMemo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Spcon1.BackColor = Color.FromArgb(-5856009)
        Spcon2.BackColor = Color.FromArgb(-5856009)
        spcon3.BackColor = Color.FromArgb(-5856009)

    End Sub

    ''' <summary>
    ''' Width and height are saved only in the normal state; the maximized flag is written in
    ''' FormClosing.
    ''' </summary>
    Private Sub frmDayMemo_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If Not Memo_Sp_Load Then Exit Sub
        Select Case Me.WindowState
            Case FormWindowState.Normal
                WriteIni(IniFileName, "fsched", "DaymemoWidth", Me.Width)
                WriteIni(IniFileName, "fsched", "DaymemoHeight", Me.Height)
            Case FormWindowState.Maximized
            Case FormWindowState.Minimized
        End Select
    End Sub

    Private Sub tbtn시간_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn시간.Click
        Btn시간넣기()
    End Sub

    Private Sub tbtn저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn저장.Click
        Btn저장()
    End Sub

    Private Sub Mnu저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu저장.Click
        Btn저장()
    End Sub

    Private Sub Mnu시간넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu시간넣기.Click
        Btn시간넣기()
    End Sub

    ''' <summary>
    ''' In search mode, FindSave writes the selected result. Otherwise the day or month save runs
    ''' and the grids are rebuilt so counts and summaries show the new text. The rebuild ends in
    ''' Memo조회, which reloads txtMemo from the database, including after a blank save was refused.
    ''' </summary>
    Private Sub Btn저장()
        Try
            If btnFind.Visible = True Then
                FindSave()
            Else
                If strGubun = "일메모" Then
                    DaySave()
                Else
                    MonthSave()
                End If
                GrdGroup1조회()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the current date and time, in the "general date" format, at the caret of the memo
    ''' box for the current mode, replacing any selected text.
    ''' </summary>
    Private Sub Btn시간넣기()
        If btnFind.Visible = False Then
            txtMemo.SelectedText = Format(Now, "general date")
            txtMemo.Focus()
        Else
            txtMemoFind.SelectedText = Format(Now, "general date")
            txtMemoFind.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens frmGiho modally with this form as owner, passing a string that says which memo box is
    ''' in use.
    ''' </summary>
    Private Sub Btn기호넣기()
        Try
            If btnFind.Visible = False Then
                frmGiho.ShowDialog(Me, "일별메모")
            Else
                frmGiho.ShowDialog(Me, "일별메모검색모드")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Turning KeyPreview off while the memo box has focus keeps the form's KeyDown shortcuts, such
    ''' as Enter and F5, from acting on keys typed into the memo.
    ''' </summary>
    Private Sub txtMemo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo.GotFocus
        KeyPreview = False
    End Sub
    ''' <summary>
    ''' Holds the process started by the last link click.
    ''' </summary>
    Public p As New Process
    Private Sub txtMemo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles txtMemo.LinkClicked

        ' Opens the clicked link text by starting IExplore.exe with it as the argument.
        p = Process.Start("IExplore.exe", e.LinkText)
    End Sub

    Private Sub txtMemo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo.LostFocus
        KeyPreview = True
    End Sub

    ''' <summary>
    ''' Set by every change, whether typed or loaded in code; Memo조회 clears it after a load.
    ''' </summary>
    Private Sub txtMemo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo.TextChanged
        MemoChange_Plag = True
    End Sub

    ''' <summary>
    ''' Paste, copy and cut all target the memo box of the current mode, using btnFind's visibility
    ''' as the search-mode test.
    ''' </summary>
    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        If btnFind.Visible = True Then
            txtMemoFind.Paste()
        Else
            txtMemo.Paste()
        End If
    End Sub

    Private Sub 복사ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사ToolStripMenuItem.Click
        If btnFind.Visible = True Then
            My.Computer.Clipboard.SetText(txtMemoFind.SelectedText, TextDataFormat.Text)
        Else
            My.Computer.Clipboard.SetText(txtMemo.SelectedText, TextDataFormat.Text)
        End If
    End Sub

    Private Sub Mnu일메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu메모인쇄.Click
        MnuPrint_Click(Nothing, Nothing)
    End Sub

    Private Sub 잘라내기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 잘라내기ToolStripMenuItem.Click
        If btnFind.Visible = True Then
            txtMemoFind.Cut()
        Else
            txtMemo.Cut()
        End If
    End Sub

    ''' <summary>
    ''' In search mode the work goes to FindDelete. Otherwise, after confirmation, the live row for
    ''' the key in Lbl이전일 gets a 14-digit yyyyMMddHHmmss deletion stamp in place of '0'. The row
    ''' then fails every '0' filter, so the rebuild drops it from counts and summaries and empties
    ''' the memo box.
    ''' </summary>
    Private Sub tbtn삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn삭제.Click
        Try
            If btnFind.Visible = True Then
                FindDelete()
                Exit Sub
            End If
            Dim vDateTime As String = ""
            Dim vMsgStr As String
            Dim vMsgret As Integer
            Dim strSql, temp1 As String
            Dim UpdateCont As Integer
            Dim vDelTime As String
            If strGubun = "일메모" Then
                vDateTime = Lbl이전일.Text
                vMsgStr = Mid(vDateTime, 1, 4) & "년 " & Mid(vDateTime, 5, 2) & "월 " & Mid(vDateTime, 7, 2) & "일자 일메모를 휴지통에 버리겠습니까?"
                vMsgret = MsgBox(vMsgStr, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                ' The dialog offers only Yes or No, so anything other than No goes on to delete.
                If vMsgret = MsgBoxResult.No Then Exit Sub
                If Db_Open_Plag = False Then DbOpen()
                vDelTime = Format(Now.Date(), "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                strSql = "Update T_Daymemo set f_삭제여부 = '" & vDelTime & "'where f_년월일 = '" & vDateTime & "' and f_삭제여부 = '0'"
                UpdateCont = db.ExecuteNonQuery(strSql)
                ' Cleared so the discarded text does not trigger a save prompt later.
                MemoChange_Plag = False
            Else
                vDateTime = Lbl이전일.Text
                vMsgStr = Mid(vDateTime, 1, 4) & "년 " & Mid(vDateTime, 5, 2) & "월 월메모를 휴지통에 버리겠습니까?"
                vMsgret = MsgBox(vMsgStr, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                If vMsgret = MsgBoxResult.No Then Exit Sub
                If Db_Open_Plag = False Then DbOpen()
                vDelTime = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                strSql = "Update T_Monthmemo set f_삭제여부 = '" & vDelTime & "'where f_년월 = '" & vDateTime & "' and f_삭제여부 = '0'"
                UpdateCont = db.ExecuteNonQuery(strSql)
                MemoChange_Plag = False
            End If
            GrdGroup1조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected search result by f_id. The prompt's date comes from the dotted display
    ''' text in column 1: characters 6–7 give the month and 9–10 the day. After the stamp is written
    ''' the search runs again, so the row drops out of the results.
    ''' </summary>
    Private Sub FindDelete()


        If Me.grdMemoFind.Rows.Count = 0 Then
            MsgBox("삭제할 검색된 내용이 없습니다.")
            txtFind.Focus()
            Exit Sub
        End If
        Dim ID As String = Trim(CStr(grdMemoFind(0, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
        Dim vData As String = Trim(CStr(grdMemoFind(1, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
        Dim strSql As String
        Dim UpdateCont As Integer
        Dim vMsgStr, vMsgStr2 As String
        Dim vMsgret As Integer
        If strGubun = "일메모" Then
            vMsgStr = "선택하신 " & Mid(vData, 1, 4) & "년 " & Mid(vData, 6, 2) & "월 " & Mid(vData, 9, 2) & "일자 일메모를 휴지통에 버리겠습니까?"
            vMsgret = MsgBox(vMsgStr, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
            If vMsgret = MsgBoxResult.Yes Then
                If Db_Open_Plag = False Then DbOpen()
                Dim vDelTime As String = Format(Now.Date(), "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                strSql = "Update T_Daymemo set f_삭제여부 = '" & vDelTime & "'where str(f_id) = '" & Str(ID) & "'"
                UpdateCont = db.ExecuteNonQuery(strSql)
                btnFind_Click(Nothing, Nothing)
            End If
        Else
            vMsgStr2 = "선택하신 " & Mid(vData, 1, 4) & "년 " & Mid(vData, 6, 2) & "월의 월메모를 휴지통에 버리겠습니까?"
            vMsgret = MsgBox(vMsgStr2, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
            If vMsgret = MsgBoxResult.Yes Then
                If Db_Open_Plag = False Then DbOpen()
                Dim vDelTime As String = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                strSql = "Update T_Monthmemo set f_삭제여부 = '" & vDelTime & "'where str(f_id) = '" & Str(ID) & "'"
                UpdateCont = db.ExecuteNonQuery(strSql)
                btnFind_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub tbtn기호넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn기호넣기.Click
        Btn기호넣기()
    End Sub

    Private Sub Mnu기호넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu기호넣기.Click
        Btn기호넣기()
    End Sub

    ''' <summary>
    ''' In search mode the print date comes from the selected result's display text. "yyyy.MM.dd"
    ''' becomes that day, and "yyyy.MM" becomes the first of that month. Outside search mode the
    ''' date part of the current picker is passed. The mode string tells frmPrint which kind of memo
    ''' to print.
    ''' </summary>
    Private Sub MnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuPrint.Click
        If btnFind.Visible = True Then
            If Me.grdMemoFind.Rows.Count = 0 Then
                MsgBox("인쇄할 검색된 내용이 없습니다.")
                txtFind.Focus()
                Exit Sub
            End If
            Dim vData As String = Trim(CStr(grdMemoFind(1, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
            If strGubun = "일메모" Then
                Dim iMdate As Date
                iMdate = CDate(Mid(vData, 1, 4) & "-" & Mid(vData, 6, 2) & "-" & Mid(vData, 9, 2))
                frmPrint.ShowDialog(Me, "일메모", iMdate)
            Else
                Dim iMdate As Date
                iMdate = CDate(Mid(vData, 1, 4) & "-" & Mid(vData, 6, 2) & "-1")
                frmPrint.ShowDialog(Me, "월메모", iMdate)
            End If
        ElseIf strGubun = "일메모" Then
            frmPrint.ShowDialog(Me, "일메모", DtpDayMemo.Value.Date())
        Else
            frmPrint.ShowDialog(Me, "월메모", dtpMonthMemo.Value.Date)
        End If
    End Sub

    '검색모드 켜기..........
    Private Sub tbtnFindMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnFindMode.Click
        ' Does nothing when search mode is already on; a visible btnFind is the mode flag.
        If btnFind.Visible = True Then Exit Sub

        ' Panel3 takes Panel2's position and size so it can replace Panel2 in place when the two
        ' swap visibility.
        Panel3.Left = Panel2.Left
        Panel3.Top = Panel2.Top
        Panel3.Width = Me.Width - 17
        Panel3.Height = Me.Height - 102
        Lbl메모내용.Left = spcon3.Width - txtMemoFind.Width
        ToolStrip1.Left = spcon3.Width - txtMemoFind.Width
        Dim vMsgStr As String
        If MemoChange_Plag = True Then
            If strGubun = "일메모" Then
                vMsgStr = Mid(Lbl이전일.Text, 1, 4) & "년 " & Mid(Lbl이전일.Text, 5, 2) & "월 " & Mid(Lbl이전일.Text, 7, 2) & "일 메모 내용이 변경되었습니다." & vbCrLf & "변경된 내용을 저장하시겠습니까?."
                vMsgStr = MsgBox(vMsgStr, MsgBoxStyle.YesNoCancel)
            Else
                vMsgStr = Mid(Lbl이전일.Text, 1, 4) & "년 " & Mid(Lbl이전일.Text, 5, 2) & "월 메모 내용이 변경되었습니다." & vbCrLf & "변경된 내용을 저장하시겠습니까?."
                vMsgStr = MsgBox(vMsgStr, MsgBoxStyle.YesNoCancel)
            End If
            ' Yes saves through Btn저장, which takes the normal-mode branch here because btnFind is
            ' still hidden. No enters search mode without saving. Cancel returns and stays in
            ' normal mode.
            If vMsgStr = 6 Then
                Btn저장()
            ElseIf vMsgStr = 7 Then
            Else
                Exit Sub
            End If
        End If

        ' The result grid and memo box start empty; nothing is searched until btnFind runs.
        GrdMemoFind셀초기화()
        txtMemoFind.Text = ""
        DtpDayMemo.Visible = False
        dtpMonthMemo.Visible = False
        lbl선택일.Visible = False
        btnFindModeCancel.Left = 10
        btnFindModeCancel.Top = DtpDayMemo.Top
        btnFindModeCancel.Visible = True
        txtFind.Visible = True
        btnFind.Visible = True
        txtFind.Left = 10
        ' The search button sits 5 pixels to the right of the search box.
        btnFind.Left = txtFind.Left + txtFind.Width + 5
        txtFind.Top = btnFind.Top
        Panel2.Visible = False
        Panel3.Visible = True
        txtFind.Focus()
    End Sub

    ''' <summary>
    ''' Clears the result rows and lays out three columns: a hidden f_id, the dotted date and the
    ''' 20-character summary. The iMGrdFind조정중 flag keeps the grid's SelectionChanged handler from
    ''' loading a memo during the reset.
    ''' </summary>
    Private Sub GrdMemoFind셀초기화()

        iMGrdFind조정중 = True

        With grdMemoFind
            .Rows.Clear()
            .ColumnCount = 3
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.White
                .Font = New Font(grdMemoFind.Font, FontStyle.Bold)
            End With
            ' Changes only the control's Name property; code refers to the grid through its
            ' grdMemoFind field.
            .Name = "GrdTitle"

            .Columns(0).Visible = False
            .Columns(1).Width = .Width * 0.4
            .Columns(2).Width = .Width * 0.6

            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders

            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            '공통
            .Columns(0).Name = "id"
            .Columns(1).Name = "년월일이름"
            .Columns(2).Name = "메모제목"
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .BackgroundColor = Color.Honeydew

        End With

        iMGrdFind조정중 = False
    End Sub

    Private Sub grdMemoFind_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMemoFind.CellContentClick

    End Sub

    ''' <summary>
    ''' Ignored while the grid is being reset. Otherwise it empties the memo box and, when there are
    ''' rows, loads the memo of the newly selected result; the row count's string is compared to 0
    ''' by implicit numeric conversion.
    ''' </summary>
    Private Sub grdMemoFind_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMemoFind.SelectionChanged
        If iMGrdFind조정중 Then Exit Sub
        txtMemoFind.Text = ""
        If grdMemoFind.RowCount.ToString > 0 Then
            MemoFind조회()
        End If
    End Sub
    ''' <summary>
    ''' Loads the full record of the selected result by f_id and shows its memo column in
    ''' txtMemoFind. An id with no matching row empties the box.
    ''' </summary>
    Private Sub MemoFind조회()
        Try
            Dim ID As String = ""
            If strGubun = "일메모" Then
                If Db_Open_Plag = False Then DbOpen()
                ID = Trim(CStr(grdMemoFind(0, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
                Dim SimpleData As OleDb.OleDbDataReader = db.ExecuteReader2("Select * from T_DayMemo where str(f_id) = '" & Str(ID) & "'")
                If SimpleData.Read Then
                    txtMemoFind.Text = SimpleData.Item("f_일메모")
                Else
                    txtMemoFind.Text = ""
                End If
                SimpleData.Close()
            Else
                If Db_Open_Plag = False Then DbOpen()
                ID = Trim(CStr(grdMemoFind(0, grdMemoFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))
                Dim SimpleData As OleDb.OleDbDataReader = db.ExecuteReader2("Select * from T_Monthmemo where str(f_id) = '" & Str(ID) & "'")
                If SimpleData.Read Then
                    txtMemoFind.Text = SimpleData.Item("f_월메모")
                Else
                    txtMemoFind.Text = ""
                End If
                SimpleData.Close()
            End If
            MemoFindChange_Plag = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Restores the normal layout: it resizes Panel2, shows the picker for the mode, hides the
    ''' search controls and swaps the panels back. It then rebuilds the grids from the picker, so
    ''' saves and deletes made in search mode show up. No save prompt is made for unsaved search-box
    ''' edits.
    ''' </summary>
    Private Sub btnFindModeCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindModeCancel.Click
        Panel2.Width = Me.Width - 17
        Panel2.Height = Me.Height - 102
        Lbl메모내용.Left = Spcon1.Width - txtMemo.Width
        ToolStrip1.Left = Spcon1.Width - txtMemo.Width
        If strGubun = "일메모" Then
            DtpDayMemo.Visible = True
            dtpMonthMemo.Visible = False
        Else
            DtpDayMemo.Visible = False
            dtpMonthMemo.Visible = True
        End If
        lbl선택일.Visible = True
        btnFindModeCancel.Visible = False
        txtFind.Visible = False
        btnFind.Visible = False
        Panel2.Visible = True
        Panel3.Visible = False
        GrdGroup1조회()
        txtMemo.Focus()
    End Sub

    ''' <summary>
    ''' Finds every live memo whose text contains the trimmed search text, with quotes doubled, in
    ''' key order so results are chronological. Each result row holds the f_id, a dotted date
    ''' ("yyyy.MM.dd" or "yyyy.MM") and the first 20 characters with line breaks turned into spaces.
    ''' Empty search text matches every live memo.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Try
            If Db_Open_Plag = False Then DbOpen()
            Dim x As Short
            Dim FindSql As String = ""
            Dim VrowStr As String = ""
            GrdMemoFind셀초기화()
            Dim SimpleData As System.Data.OleDb.OleDbDataReader
            If strGubun = "일메모" Then
                SimpleData = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" & Replace(Trim(txtFind.Text), "'", "''") & _
                                              "%' and f_삭제여부 = '0' order by f_년월일")
                While SimpleData.Read()
                    Dim ddat As String
                    ddat = Mid(SimpleData.Item("f_년월일"), 1, 4) & "." & _
                    Mid(SimpleData.Item("f_년월일"), 5, 2) & "." & Mid(SimpleData.Item("f_년월일"), 7, 2)
                    VrowStr = SimpleData.Item("f_일메모")
                    VrowStr = Replace(VrowStr, vbCr, " ")
                    VrowStr = Replace(VrowStr, vbLf, " ")
                    VrowStr = Mid(VrowStr, 1, 20)
                    grdMemoFind.Rows.Add(SimpleData.Item("f_id"), ddat, VrowStr)
                End While
                SimpleData.Close()
            Else
                SimpleData = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" & Replace(Trim(txtFind.Text), "'", "''") & _
                                              "%' and f_삭제여부 = '0' order by f_년월")
                While SimpleData.Read()
                    Dim ddat As String
                    ddat = Mid(SimpleData.Item("f_년월"), 1, 4) & "." & Mid(SimpleData.Item("f_년월"), 5, 2)

                    VrowStr = SimpleData.Item("f_월메모")
                    VrowStr = Replace(VrowStr, vbCr, " ")
                    VrowStr = Replace(VrowStr, vbLf, " ")
                    VrowStr = Mid(VrowStr, 1, 20)
                    grdMemoFind.Rows.Add(SimpleData.Item("f_id"), ddat, VrowStr)
                End While
                SimpleData.Close()
            End If
            txtMemoFind.Text = ""
            ' Loads the selected result's memo explicitly; when there are none, it says nothing
            ' was found.
            If grdMemoFind.RowCount.ToString > 0 Then
                MemoFind조회()
            Else
                MsgBox("검색된 메모가 없습니다.")
            End If
            ' The query is selected so the next typing replaces it.
            txtFind.SelectAll()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Saves only spcon3's distance, and aligns the label and toolbar to the search memo box.
    ''' </summary>
    Private Sub spcon3_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles spcon3.SplitterMoved
        If Not Memo_Sp_Load Then Exit Sub
        Lbl메모내용.Left = spcon3.Width - txtMemoFind.Width
        ToolStrip1.Left = spcon3.Width - txtMemoFind.Width
        WriteIni(IniFileName, "fsched", "DaymemoSp3W", spcon3.SplitterDistance)
    End Sub

    ''' <summary>
    ''' The Tag records that txtFind has focus, which KeyDown needs before Enter starts a search;
    ''' selecting all lets a new query replace the old one.
    ''' </summary>
    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.GotFocus
        txtFind.Tag = "포커스인"
        txtFind.SelectAll()
    End Sub

    Private Sub txtFind_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.LostFocus
        txtFind.Tag = "포커스아웃"
    End Sub

    ''' <summary>
    ''' Opens frmMemoFind as an owned, non-modal window, passing a mode string that depends on
    ''' whether search mode is on.
    ''' </summary>
    Private Sub tbtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnFind.Click
        If btnFind.Visible = True Then
            frmMemoFind.Show(Me, "일메모검색모드")
        Else
            frmMemoFind.Show(Me, "일메모")
        End If
    End Sub

    ''' <summary>
    ''' These menu items reuse the toolbar and button handlers, which ignore their sender and event
    ''' arguments.
    ''' </summary>
    Private Sub Mnu검색모드_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu검색모드.Click
        tbtnFindMode_Click(Nothing, Nothing)
    End Sub

    Private Sub Mnu찾기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu찾기.Click
        tbtnFind_Click(Nothing, Nothing)
    End Sub

    Private Sub 검색모드취소ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 검색모드취소ToolStripMenuItem.Click
        btnFindModeCancel_Click(Nothing, Nothing)
    End Sub

    Private Sub GrdGroup2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdGroup2.CellContentClick

    End Sub

    Private Sub txtMemoFind_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMemoFind.TextChanged

    End Sub

End Class
