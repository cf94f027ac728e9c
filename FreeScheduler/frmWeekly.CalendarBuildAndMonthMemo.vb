' Rebuilds the weekly calendar view. It optionally refreshes the left-side day-memo and month-memo
' panels, then reads background colours from T_Option2 and clears all 28 day grids. It moves the
' calendar selection back to the first day of the week and stretches it to one, two, three or four
' weeks. Notes and schedules for that range are loaded, and the table rows are then sized to match
' the week count. Grd초기화 gives each grid its six-column layout, and MonthMemo조회 loads the memo for
' the year and month at the start of WeekCalen.Tag. DateChange_plag stays False while the rebuild
' runs.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

#Region "Varialble define"

#End Region

    ''' <summary>
    ''' Expects MyGrdArray to hold at least 28 grids, MyLabelArray at least 7 labels and
    ''' MytableLayoutPanel at least 5 row styles, because those indexes are used directly.
    ''' </summary>
    Sub Calender_build()

        Try

            ' Opens the connection only when the flag says it is not already open, so repeated
            ' rebuilds reuse one connection.
            If Db_Open_Plag = False Then DbOpen()

            '초기화
            If blnLeftView = True Then

                ''''고객동향
                If chkDayMemo.Checked = True Then
                    DayMemoQuery()
                End If
                ''''고객동향

                ''''월메모
                If chkMonthMemo.Checked = True Then
                    MonthMemo조회()
                End If
                ''''월메모

            End If
            '초기화

            msg특기사항알림 = ""

            ' Held False for the whole rebuild and set back to True on both the normal path and
            ' the exception path.
            DateChange_plag = False

            Dim S As Integer
            Dim dow As Integer

            '환경설정
            Dim DR1 As Data.OleDb.OleDbDataReader

            ' Only the first row is read. If the table is empty, the three colour variables keep
            ' their previous values. A null column value would raise an error and jump to the
            ' Catch block.
            DR1 = db.ExecuteReader2("Select f_주월일요일배경색,f_주월평일배경색,f_주월오늘배경색 from T_Option2")
            If DR1.Read = True Then
                str주월오늘배경색 = DR1.Item("f_주월오늘배경색")
                iM일요일배경색 = DR1.Item("f_주월일요일배경색")
                iM평일배경색 = DR1.Item("f_주월평일배경색")
            End If
            DR1.Close()
            '환경설정

            Me.SuspendLayout()


            ' All 28 grids (four weeks of seven days) are cleared and drop is disabled, even when
            ' fewer weeks are shown.
            For S = 0 To 27
                Grd초기화(MyGrdArray(S))
                MyGrdArray(S).AllowDrop = False
            Next

            ' With Sunday as the first day, Weekday returns 1 for Sunday through 7 for Saturday.
            dow = Weekday(WeekCalen.SelectionStart, FirstDayOfWeek.Sunday)

            If mnuStartSunday.Checked = True Then
                ' Sunday-start order puts MyLabelArray(0) in the first column. The Monday-start
                ' branch below moves it to the last column.
                MytableLayoutPanel.Controls.Add(MyLabelArray(0), 0, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(1), 1, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(2), 2, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(3), 3, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(4), 4, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(5), 5, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(6), 6, 0)

                ' Steps back dow - 1 days to reach Sunday. For example, a Wednesday gives dow = 4,
                ' so the start moves back 3 days.
                Select Case dow
                    Case 1
                        WeekCalen.SelectionStart = WeekCalen.SelectionStart
                    Case 2
                        WeekCalen.SelectionStart = DateAdd("d", -1, WeekCalen.SelectionStart)
                    Case 3
                        WeekCalen.SelectionStart = DateAdd("d", -2, WeekCalen.SelectionStart)
                    Case 4
                        WeekCalen.SelectionStart = DateAdd("d", -3, WeekCalen.SelectionStart)
                    Case 5
                        WeekCalen.SelectionStart = DateAdd("d", -4, WeekCalen.SelectionStart)
                    Case 6
                        WeekCalen.SelectionStart = DateAdd("d", -5, WeekCalen.SelectionStart)
                    Case 7
                        WeekCalen.SelectionStart = DateAdd("d", -6, WeekCalen.SelectionStart)
                End Select
            Else
                MytableLayoutPanel.Controls.Add(MyLabelArray(1), 0, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(2), 1, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(3), 2, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(4), 3, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(5), 4, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(6), 5, 0)
                MytableLayoutPanel.Controls.Add(MyLabelArray(0), 6, 0)

                ' Steps back dow - 2 days to reach Monday, except Sunday (dow = 1), which goes
                ' back 6 days to the previous Monday. For example, a Thursday (5) moves back 3
                ' days.
                Select Case dow
                    Case 1
                        WeekCalen.SelectionStart = DateAdd("d", -6, WeekCalen.SelectionStart)
                    Case 2
                        WeekCalen.SelectionStart = WeekCalen.SelectionStart
                    Case 3
                        WeekCalen.SelectionStart = DateAdd("d", -1, WeekCalen.SelectionStart)
                    Case 4
                        WeekCalen.SelectionStart = DateAdd("d", -2, WeekCalen.SelectionStart)
                    Case 5
                        WeekCalen.SelectionStart = DateAdd("d", -3, WeekCalen.SelectionStart)
                    Case 6
                        WeekCalen.SelectionStart = DateAdd("d", -4, WeekCalen.SelectionStart)
                    Case 7
                        WeekCalen.SelectionStart = DateAdd("d", -5, WeekCalen.SelectionStart)
                End Select
            End If


            ' The end is start + 7n - 1 days, so two weeks gives +13 and a 14-day inclusive range.
            ' If no button is checked, SelectionEnd is left as the control has it.
            If rbtnW1.Checked = True Then
                WeekCalen.SelectionEnd = DateAdd("d", 6, WeekCalen.SelectionStart)
            ElseIf rbtnW2.Checked = True Then
                WeekCalen.SelectionEnd = DateAdd("d", 13, WeekCalen.SelectionStart)
            ElseIf rbtnW3.Checked = True Then
                WeekCalen.SelectionEnd = DateAdd("d", 20, WeekCalen.SelectionStart)
            ElseIf rbtnW4.Checked = True Then
                WeekCalen.SelectionEnd = DateAdd("d", 27, WeekCalen.SelectionStart)
            End If

            ' Eight-digit year-month-day strings, the form the range is passed in to the note and
            ' schedule loaders.
            Dim strStartDate = Format(WeekCalen.SelectionStart, "yyyyMMdd")
            Dim strEndDate = Format(WeekCalen.SelectionEnd, "yyyyMMdd")

            ' Notes are loaded before schedules for the same inclusive range.
            View_특기사항(strStartDate, strEndDate)

            View_일정(strStartDate, strEndDate)

            ' Row 0 holds the day labels and row 1 is the first week. Rows 2 to 4 are either set
            ' to 0 height to hide unused weeks, or copied from row 1 so every visible week gets
            ' the same height.
            If rbtnW1.Checked = True Then
                ''''rowstyle height 조절 ------
                MytableLayoutPanel.RowStyles(2).Height = 0.0
                MytableLayoutPanel.RowStyles(3).Height = 0.0
                MytableLayoutPanel.RowStyles(4).Height = 0.0
            ElseIf rbtnW2.Checked = True Then
                MytableLayoutPanel.RowStyles(3).Height = 0.0
                MytableLayoutPanel.RowStyles(4).Height = 0.0
                MytableLayoutPanel.RowStyles(2).Height = MytableLayoutPanel.RowStyles(1).Height
            ElseIf rbtnW3.Checked = True Then
                MytableLayoutPanel.RowStyles(4).Height = 0.0
                MytableLayoutPanel.RowStyles(2).Height = MytableLayoutPanel.RowStyles(1).Height
                MytableLayoutPanel.RowStyles(3).Height = MytableLayoutPanel.RowStyles(1).Height
            ElseIf rbtnW4.Checked = True Then
                MytableLayoutPanel.RowStyles(2).Height = MytableLayoutPanel.RowStyles(1).Height
                MytableLayoutPanel.RowStyles(3).Height = MytableLayoutPanel.RowStyles(1).Height
                MytableLayoutPanel.RowStyles(4).Height = MytableLayoutPanel.RowStyles(1).Height
            End If

            ' Layout is applied once all row heights and label positions are set, so the table is
            ' not redrawn at each step.
            MytableLayoutPanel.ResumeLayout(False)
            MytableLayoutPanel.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

            DateChange_plag = True
        Catch ex As Exception
            ' The error path also resumes layout and restores DateChange_plag before showing the
            ' message, so the form is not left suspended.
            MytableLayoutPanel.ResumeLayout(False)
            MytableLayoutPanel.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

            DateChange_plag = True
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Removes every row and column and rebuilds exactly six. Only column 1 is visible and it fills
    ''' the width; the other five are hidden and carry the values noted beside them. The grid's
    ''' tooltip is also emptied.
    ''' </summary>
    Private Sub Grd초기화(ByVal GrdDay As DataGridView)

        Try
            GrdDay.Rows.Clear()
            GrdDay.Columns.Clear()
            GrdDay.ColumnCount = 6


            Me.ToolTip1.ToolTipTitle = ""
            ToolTip1.SetToolTip(GrdDay, "")

            With GrdDay
                .EditMode = DataGridViewEditMode.EditOnEnter
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .GridColor = System.Drawing.SystemColors.ActiveBorder

                .RowHeadersVisible = False
                .ColumnHeadersVisible = False

                .Columns().Item(0).Visible = False '투두 id

                .Columns().Item(1).Visible = True '내용

                .Columns().Item(2).Visible = False '완료간소 배치순서 
                .Columns().Item(3).Visible = False 'T_투두rate
                .Columns().Item(4).Visible = False '투두 마지막반복일
                .Columns().Item(5).Visible = False '해당 날짜이 반복일이다.

                .Columns().Item(0).Name = "id"
                .Columns().Item(1).Name = "내용"
                .Columns().Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns().Item(2).Name = "정렬"
                .Columns().Item(3).Name = "우선순위"
                .Columns().Item(4).Name = "마지막반복"
                .Columns().Item(5).Name = "해당날짜들어갈곳"
                .Columns().Item(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                ' This overrides the ActiveBorder colour set above, so grid lines blend into the
                ' background and are not visible.
                .GridColor = .BackgroundColor

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

#Region "           월메모"


    ''' <summary>
    ''' Characters 1 to 4 of the trimmed Tag are used as the year and characters 5 to 6 as the
    ''' month, both for the label and the lookup key. A Tag shorter than six characters gives a
    ''' shorter key.
    ''' </summary>
    Sub MonthMemo조회()

        Try
            Dim strTag As String
            strTag = Trim(WeekCalen.Tag)

            Dim thisYearMonth As String

            thisYearMonth = Mid(strTag, 1, 6)

            lblMonthMe.Text = "월메모 (" & Mid(thisYearMonth, 1, 4) & "년" & Mid(thisYearMonth, 5, 2) & "월)"

            Dim DR2 As Data.OleDb.OleDbDataReader
            ' Single quotes in the key are doubled before it is added to the SQL. Only rows with
            ' f_삭제여부 = '0' match, and only the first match is used.
            DR2 = db.ExecuteReader2("Select f_월메모 from T_Monthmemo where f_년월 = '" & Replace(thisYearMonth, "'", "''") & "' and f_삭제여부 = '0'")
            If DR2.Read = True Then
                ' Bare LF characters are turned into CRLF so the TextBox shows the stored line
                ' breaks. If no row matches, the box is cleared.
                txtMonthMemo.Text = Replace(DR2.Item("f_월메모"), Chr(10), vbCrLf)
            Else
                txtMonthMemo.Text = ""
            End If

            ' The tooltip is rebuilt from the memo text now in the box, so an empty memo gives a
            ' tooltip built from empty text.
            ToolTipGita.SetToolTip(txtMonthMemo, SetWidth(txtMonthMemo.Text, txtMonthMemo.Font, 630, "주별화면"))

            DR2.Close()

            ' Places the caret at the start with nothing selected, so a long memo is shown from
            ' its first line.
            txtMonthMemo.SelectionStart = 0
            txtMonthMemo.SelectionLength = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub

#End Region


End Class
