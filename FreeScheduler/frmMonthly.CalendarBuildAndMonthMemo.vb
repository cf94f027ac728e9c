' Builds the monthly calendar view. Calender_build loads colour options and resets a 42-cell array
' of per-day DataGridViews (six weeks of seven days). It then works out the first and last dates
' shown and passes that range to the routines that fill notes and schedules. Every day grid is
' reset through Grd초기화, so each one has the same six named columns before new rows arrive. When
' the left panel is shown, the month memo for the month picked in DtpMdate is reloaded by
' MonthMemo조회 before the grid is rebuilt.
Imports System

Imports System.Data.OleDb 'DB
Imports System.Drawing
Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    Sub Calender_build(ByVal ls_Year As String, ByVal ls_mon As String, ByVal ls_day As String)
        Try
            ' Opens the connection only when the flag says it is closed, so repeated rebuilds
            ' reuse it.
            If Db_Open_Plag = False Then DbOpen()
            If blnLeftView = True Then
                If chkDayMemo.Checked Then DayMemoQuery()
                If chkMonthMemo.Checked Then MonthMemo조회()
            End If
            Dim intTotalDay As Integer
            Dim strRDate As String

            '----Option에서 설정되어 있는 배경색을 가지고 온다.-----------------
            Dim datareader2 As OleDbDataReader
            datareader2 = db.ExecuteReader2("Select f_주월일요일배경색,f_주월평일배경색,f_주월오늘배경색,f_월간다른달배경색 from T_Option2")

            ' When T_Option2 returns no row, the colour fields keep whatever values they already
            ' held.
            If datareader2.Read Then
                str주월오늘배경색 = datareader2("f_주월오늘배경색")
                iM일요일배경색 = datareader2("f_주월일요일배경색")
                iM평일배경색 = datareader2("f_주월평일배경색")
                str다른달날짜배경색 = datareader2("f_월간다른달배경색")
            End If
            datareader2.Close()
            Dim insert_flag As Boolean = False
            Dim strDate, strwhere, strCdate, strEdate As String
            Dim interYoil, iday As Integer
            Dim dtDate As Date
            strDate = ls_Year & Format(Val(ls_mon), "00")   '해당월
            ' Weekday counts Sunday as 1 by default, so interYoil - 1 is the number of leading
            ' cells taken by the previous month.
            interYoil = Weekday(CDate(ls_Year & "-" & Format(Val(ls_mon), "00") & "-01"))
            intTotalDay = Selectday(ls_mon, ls_Year)

            Me.SuspendLayout()
            '먼저 그리드를 Clear 시킨다.
            Dim intRow As Integer
            For intRow = 0 To 41
                Grd초기화(MyGrdArray(intRow))
                MyGrdArray(intRow).AllowDrop = False
            Next
            dtDate = Format(Val(ls_Year), "0000") & "-" & Format(Val(ls_mon), "00") & "-" & "01"
            ' Steps back to the Sunday on or before the 1st, which is the first cell and the start
            ' of the query range.
            dtDate = DateAdd(DateInterval.Day, -(interYoil - 1), dtDate)
            strCdate = Format(dtDate.Year, "0000") & Format(dtDate.Month, "00") & Format(dtDate.Day, "00")
            ' Trailing cells after the month's last day fill out five weeks (35 cells), or six
            ' weeks (42) when five are too few. For a 31-day month starting on Saturday, 35-6-31 =
            ' -2, so 42-6-31 = 5 and the range ends five days into the next month.
            intRow = 35 - (interYoil - 1) - intTotalDay
            If intRow < 0 Then intRow = 42 - (interYoil - 1) - intTotalDay
            dtDate = Format(Val(ls_Year), "0000") & "-" & Format(Val(ls_mon), "00") & "-" & intTotalDay
            dtDate = DateAdd(DateInterval.Day, intRow, dtDate)
            strEdate = Format(dtDate.Year, "0000") & Format(dtDate.Month, "00") & Format(dtDate.Day, "00")
            ' Both fill routines get the same yyyyMMdd range, so notes and schedules cover exactly
            ' the visible cells.
            View_특기사항(ls_Year, ls_mon, intTotalDay, interYoil, strCdate, strEdate)
            View_일정(ls_Year, ls_mon, intTotalDay, interYoil, strCdate, strEdate)
            ' Cell 35 is the first day of the sixth week. If it holds no rows, the sixth layout
            ' row is collapsed; otherwise it takes the height of layout row 2.
            If MyGrdArray(35).Rows.Count.ToString = 0 Then       ' '--800*600해상도에서 마지막줄에 일정이 없으면 안보인다.
                MytableLayoutPanel.RowStyles(6).Height = 0
            Else
                MytableLayoutPanel.RowStyles(6).Height = MytableLayoutPanel.RowStyles(2).Height
            End If
            MytableLayoutPanel.ResumeLayout(False)
            MytableLayoutPanel.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()
        Catch ex As Exception
            ' Layout is resumed here as well, so a failed build does not leave the form with
            ' layout suspended.
            MytableLayoutPanel.ResumeLayout(False)
            MytableLayoutPanel.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub Grd초기화(ByVal GrdDay As DataGridView)
        Try
            ' Columns are removed and recreated on every call, so rows and column settings from
            ' the previous month are dropped.
            GrdDay.Rows.Clear()
            GrdDay.Columns.Clear()
            GrdDay.ColumnCount = 6

            ToolTip1.ToolTipTitle = ""
            ToolTip1.SetToolTip(GrdDay, "")
            With GrdDay
                .EditMode = DataGridViewEditMode.EditOnEnter
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .GridColor = System.Drawing.SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False

                ' Only the content column is shown; the hidden columns carry values that are
                ' looked up by the names set below.
                .Columns(0).Visible = False    'ID
                .Columns(1).Visible = True     '일정내용
                .Columns(2).Visible = False    '정렬
                .Columns(3).Visible = False    '우선순위
                .Columns(4).Visible = False   '반복할 마지막 날
                .Columns(5).Visible = False   '해당날짜

                .Columns(0).Name = "id"     'id 없으면 추가, 수정 할때 문제가 생긴다.
                .Columns(1).Name = "내용"     '일정내용
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).Name = "정렬"   '정렬
                .Columns(3).Name = "우선순위"    '우선순위
                .Columns(4).Name = "마지막반복"
                .Columns(5).Name = "해당날짜들어갈곳"

                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .GridColor = .BackgroundColor
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect '줄전체가 선택되게한다.
                .MultiSelect = True
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Sub MonthMemo조회()
        Try
            Dim Srdr As OleDbDataReader
            Dim StrYYYYMM As String
            ' Pads the month to two digits to form the yyyyMM key compared with f_년월, so month 3
            ' becomes 03.
            StrYYYYMM = Format(DtpMdate.Value.Year, "0000") & Format(DtpMdate.Value.Month, "00")
            lblMonthMe.Text = "월메모 (" & DtpMdate.Value.Year & "년" & DtpMdate.Value.Month & "월" & ")"

            ' Only memos whose deletion flag is '0' are read; when none matches, the box is
            ' emptied.
            Srdr = db.ExecuteReader2("Select f_월메모 from T_Monthmemo where f_년월 = '" & StrYYYYMM & "' and f_삭제여부 = '0'")
            If Srdr.Read Then
                ' Stored line breaks are bare LF and become CRLF so the multiline TextBox shows
                ' them as new lines.
                txtMonthMemo.Text = Replace(Srdr("f_월메모"), Chr(10), vbCrLf)
            Else
                txtMonthMemo.Text = ""
            End If
            ToolTipGita.SetToolTip(txtMonthMemo, SetWidth(txtMonthMemo.Text, txtMonthMemo.Font, 630, "월별화면"))
            Srdr.Close()
            ' Moves the caret to the start so the loaded text is not left selected.
            txtMonthMemo.SelectionStart = 0
            txtMonthMemo.SelectionLength = 0
        Catch ex As Exception
            MsgBox(ex.Message(), vbExclamation, Me.Text)
        End Try
    End Sub

End Class
