' Month and day memos are moved to the trash by writing a time stamp into f_삭제여부 in place of the
' live value '0', after which the memo view is reloaded; the print menus turn the selected cell's
' text into a date and open frmPrint with it. GrdTodoSet lays out three columns, and GrdTodoQuery,
' the splitter handler and the mouse handlers all reach them by index: 0 is the id, 1 the task
' text and 2 the link marker. GrdTodoQuery reads display settings from T_Option, then refills the
' grid from T_TodoTask with per-row fonts and colours. The shared splitter handler, active only
' once frmload_plag is set and while blnLeftView holds, reopens collapsed splitters, saves
' positions to the INI file and refits the calendar through CalenSize. Every database handler
' opens the connection first when Db_Open_Plag is False.
Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

#Region "메모 삭제"
    Private Sub Mnu월메모삭제_Click(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) Handles Mnu월메모삭제.Click
        Dim MyMemoYear As String
        Dim BackUpTime As String
        Dim I As Integer

        Dim msg As String
        Dim Ret As MsgBoxResult

        Dim SQL As String

        Try

            msg = "월메모를 휴지통에 버리겠습니까?"
            ' The first six characters of cell (5,0), the year and month part of its value, become
            ' the f_년월 key of the memo to trash.
            MyMemoYear = Mid(SelectedGrid(5, 0).Value, 1, 6)
            Ret = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
            ' Answering No leaves before the database is touched.
            If Ret = MsgBoxResult.No Then
                Exit Sub
            End If

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' A 14-digit yyyyMMddHHmmss stamp; storing it marks the row as trashed and records
            ' when, while live rows keep '0'.
            BackUpTime = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
            ' Only rows still at '0' are stamped, so a memo already in the trash keeps its first
            ' stamp; apostrophes in the key are doubled so they cannot end the SQL literal.
            SQL = "Update T_Monthmemo" &
                 " set f_삭제여부 = '" & BackUpTime & "'where f_년월 = '" & Replace(MyMemoYear, "'", "''") & "' and f_삭제여부 = '0'"
            ' The count of changed rows is not checked, so a month with no live memo finishes
            ' without any message.
            I = db.ExecuteNonQuery(SQL)

            ' Reloading makes the trashed memo disappear from the view.
            MonthMemo조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub Mnu월메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모인쇄.Click
        Dim SearchDate As Date
        Dim strDate As String

        ' Builds a yyyy-MM-dd string from the first eight characters of cell (5,0); CDate throws
        ' if they are not a valid date, and this handler has no Try to catch it.
        strDate = Mid(SelectedGrid(5, 0).Value, 1, 4) & _
            "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & _
            "-" & Mid(SelectedGrid(5, 0).Value, 7, 2)
        SearchDate = CDate(strDate)
        ' Opened modally with this form as owner and a label telling frmPrint which memo kind to
        ' print.
        frmPrint.ShowDialog(Me, "월메모", SearchDate)

    End Sub

    Private Sub Mnu일메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모삭제.Click
        Dim MyMemoDay As String
        Dim BackUpTime As String
        Dim I As Integer

        Dim msg As String
        Dim Ret As MsgBoxResult

        Dim SQL As String

        Try

            msg = "일메모를 휴지통에 버리겠습니까?"
            ' Unlike the month handler, the whole cell value is used as the f_년월일 key.
            MyMemoDay = SelectedGrid(5, 0).Value
            Ret = MsgBox(msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
            If Ret = MsgBoxResult.No Then
                Exit Sub
            End If

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            BackUpTime = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
            ' Same soft-delete rule as the month memo: only live rows are stamped, and quotes in
            ' the key are doubled.
            SQL = "Update T_Daymemo" &
                 " set f_삭제여부 = '" & BackUpTime & "'where f_년월일 = '" & Replace(MyMemoDay, "'", "''") & "' and f_삭제여부 = '0'"
            I = db.ExecuteNonQuery(SQL)

            ' Reload so the trashed day memo leaves the view.
            DayMemoQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub Mnu일메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모인쇄.Click
        Dim SearchDate As Date
        Dim strDate As String

        strDate = Mid(SelectedGrid(5, 0).Value, 1, 4) & _
                "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & _
                "-" & Mid(SelectedGrid(5, 0).Value, 7, 2)
        SearchDate = CDate(strDate)
        frmPrint.ShowDialog(Me, "일메모", SearchDate)

    End Sub

#End Region

    ''' <summary>
    ''' Settings are read first because they decide the filter, wrapping, sort and hiding used for
    ''' the task query; each surviving task then becomes one row with its own cell style.
    ''' </summary>
    Public Sub GrdTodoQuery()
        Dim SQL As String
        Dim DBr As OleDb.OleDbDataReader = Nothing, DBr_Option As OleDb.OleDbDataReader = Nothing

        Dim B_추진, B_추진1 As String
        Dim B_카테고리, B_카테고리2, B_카테고리_상위 As String
        Dim B_카테고리색 As String
        Dim B_카테고리글자색 As String
        Dim B_우선순위 As String
        Dim B_완료 As String
        Dim B_상태 As String
        Dim B_진도 As String
        Dim B_메뉴, B_orderby As String
        Dim B_완료시글자색 As String
        Dim B_글자색사용 As String
        Dim B_필터 As String
        Dim B_필터1 As String
        Dim B_우선 As String = "", B_완료숨김일 As String = "", B_완료숨김일자 As String = ""
        Dim B_완료숨김 As Boolean
        Dim B_한줄표시, B_추진정렬 As String
        Dim N As Short
        Dim Ret As Boolean
        Dim ImsiDate As Date = Nothing
        Dim Imsilink As String = ""
        Dim B_HolyCheck As String = ""

        B_추진 = ""
        B_카테고리 = ""
        B_카테고리색 = ""
        B_카테고리글자색 = ""
        B_orderby = ""
        B_카테고리2 = ""
        B_필터 = ""
        B_우선 = ""
        B_상태 = ""
        B_진도 = ""
        B_우선순위 = ""
        B_완료 = ""
        B_추진1 = ""
        B_한줄표시 = ""
        B_추진정렬 = ""
        B_완료숨김 = False
        B_완료숨김일자 = ""
        B_완료시글자색 = ""
        B_글자색사용 = ""

        ' Rows go from the last index down so removing one does not shift the indexes still to be
        ' removed.
        For N = GrdTodo.RowCount - 1 To 0 Step -1
            GrdTodo.Rows.RemoveAt(N)
        Next
        ' The text column takes the full grid width because the other two columns are hidden.
        GrdTodo.Columns(1).Width = GrdTodo.Width

        Try
            B_메뉴 = WeekCalen.Tag

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' Only the first T_Option row is read; with no row, filtering is off and the other
            ' settings stay at their empty defaults: wrapping on, priority sort, nothing hidden.
            DBr_Option = db.ExecuteReader2("Select f_필터유무,f_추진내용한줄,f_추진정렬,f_완료추진숨김,f_완료추진숨김일," &
                                           "f_홀수줄배경색여부, f_홀수줄배경색 from T_Option")
            If DBr_Option.Read = True Then
                ' Only the first character of f_필터유무 decides: "1" turns category filtering on,
                ' anything else leaves it off.
                If Mid(Trim(DBr_Option("f_필터유무")), 1, 1) = "1" Then
                    B_필터 = "1"
                Else
                    B_필터 = "0"
                End If
                B_한줄표시 = Trim(DBr_Option("f_추진내용한줄"))
                B_추진정렬 = Trim(DBr_Option("f_추진정렬"))
                B_완료숨김 = IIf(Trim(DBr_Option("f_완료추진숨김")) = "1", True, False)
                ' Prefixing "-" before CDbl negates the stored day count, so 7 gives a cutoff of
                ' today minus seven days, kept as yyyyMMdd for a string compare.
                ImsiDate = DateAdd("d", CDbl("-" & DBr_Option("f_완료추진숨김일")), Now.Date)
                B_완료숨김일자 = Format(ImsiDate, "yyyyMMdd")
                If Trim(DBr_Option("f_홀수줄배경색여부")) = "1" Then
                    ' The stored option is an ARGB integer; when striping is off, odd rows get the
                    ' grid's background colour, so no stripes show.
                    GrdTodo.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(DBr_Option("f_홀수줄배경색"))
                Else
                    GrdTodo.AlternatingRowsDefaultCellStyle.BackColor = GrdTodo.BackgroundColor
                End If
            Else
                B_필터 = "0"
            End If
            DBr_Option.Close()

            ' Single-line mode turns wrapping off; otherwise text wraps and rows size to all cells
            ' so wrapped lines are shown.
            If B_한줄표시 = "1" Then
                GrdTodo.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.[False]
            Else
                GrdTodo.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.[True]
                GrdTodo.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.[AllCells]
            End If

            ' The completion flag is the first key in every choice, so rows group by it before the
            ' chosen field; "1" or any unknown value sorts by priority.
            If B_추진정렬 = "1" Then
                B_orderby = "order by f_완료,f_우선순위,f_추진내용"
            ElseIf B_추진정렬 = "2" Then
                B_orderby = "order by f_완료,f_입력일시,f_추진내용"
            ElseIf B_추진정렬 = "3" Then
                B_orderby = "order by f_완료,f_시작일시,f_추진내용"
            ElseIf B_추진정렬 = "4" Then
                B_orderby = "order by f_완료,f_예정일시,f_추진내용"
            Else
                B_orderby = "order by f_완료,f_우선순위,f_추진내용"
            End If
            ' With hiding on, a task stays if f_완료 compares as at most '0' or the first eight
            ' characters of its completion stamp are later than the cutoff; a task completed on
            ' the cutoff day itself is hidden. Trashed tasks are excluded either way.
            If B_완료숨김 = True Then
                DBr = db.ExecuteReader("Select * from T_TodoTask" &
                        " where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" & B_완료숨김일자 & "') and f_삭제여부 = '0' " & B_orderby)
            Else
                DBr = db.ExecuteReader("Select * from T_TodoTask" &
                        " where f_삭제여부 = '0' " & B_orderby)
            End If

            Do While DBr.Read

                ' The lookup outputs are reset for every task so values from the previous row do
                ' not carry over when fun카테고리조회 leaves them as they are.
                B_카테고리 = DBr("f_카테고리")
                B_카테고리2 = "일정"
                B_카테고리색 = " "
                B_카테고리글자색 = " "
                B_필터1 = " "
                Ret = fun카테고리조회(B_카테고리, B_카테고리2, B_카테고리색, B_카테고리글자색, B_필터1)

                ' Priority "1", "2" and "3" map to A, B and C; any other value maps to blank.
                If Trim(DBr("f_우선순위")) = "3" Then
                    B_우선순위 = "C"
                ElseIf Trim(DBr("f_우선순위")) = "2" Then
                    B_우선순위 = "B"
                ElseIf Trim(DBr("f_우선순위")) = "1" Then
                    B_우선순위 = "A"
                Else
                    B_우선순위 = ""
                End If
                B_완료시글자색 = ""
                ' f_상태 is a progress percentage or a code: "100" is done, 0 to 99 in progress, 999
                ' blank and 998 cancelled. "100.0" fails the trimmed text test and, since Val
                ' gives 100, is not below 100, so it falls to the last branch and does not count
                ' as done.
                If Trim(DBr("f_상태")) = "100" Then
                    ' The completion colour is read again for each finished task and stays empty
                    ' when T_Option has no row.
                    DBr_Option = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If DBr_Option.Read = True Then
                        B_완료시글자색 = DBr_Option("f_완료시글자색")
                    End If
                    DBr_Option.Close()
                    B_완료 = "Yes"
                    B_진도 = "100%"
                    B_상태 = "완료"
                ElseIf Val(DBr("f_상태")) >= 0 And Val(DBr("f_상태")) < 100 Then
                    B_완료 = ""
                    B_진도 = DBr("f_상태") & "%"
                    B_상태 = "진행중"
                ElseIf Val(DBr("f_상태")) = 999 Then
                    B_완료 = ""
                    B_진도 = "0"
                    B_상태 = ""
                ElseIf Val(DBr("f_상태")) = 998 Then
                    B_완료 = ""
                    B_진도 = "0"
                    B_상태 = "취소"
                Else
                    B_완료 = ""
                    B_진도 = "0"
                    B_상태 = ""
                End If

                If B_한줄표시 = "1" Then
                    ' In single-line mode CR and LF are each replaced by a space, so a CRLF pair
                    ' becomes two spaces.
                    B_추진1 = Replace(DBr("f_추진내용"), Chr(13), " ")
                    B_추진1 = Replace(B_추진1, Chr(10), " ")
                Else
                    B_추진1 = DBr("f_추진내용")
                End If
                Imsilink = ""
                ' The marker goes into the hidden column 2.
                If Trim(DBr("f_링크유무")) = "1" Then
                    Imsilink = "링크있음"
                End If

                ' With filtering on, a task is shown only when the category lookup set B_필터1 to
                ' "1"; its starting value " " therefore hides it.
                If B_필터 = "0" Or (B_필터 = "1" And B_필터1 = "1") Then
                    GrdTodo.Rows.Add(DBr("f_id"), B_추진1, Imsilink)
                    ' The font comes from the bold flag and completion: done tasks are struck out
                    ' unless a completion colour exists, in which case they take that colour
                    ' instead. A bold flag other than "0" or "1" changes nothing.
                    Dim mystyle2 As New DataGridViewCellStyle
                    If Trim(DBr("f_글자굵게")) = "1" And B_완료 = "Yes" Then
                        If B_완료시글자색 = "" Then
                            mystyle2.Font = New Font(GrdTodo.Font, FontStyle.Bold Or FontStyle.Strikeout)
                        Else
                            ' The stored colour text is converted to an ARGB integer; a value that
                            ' cannot be converted raises an error, and the Catch then ends the
                            ' whole refresh.
                            mystyle2.ForeColor = Color.FromArgb(B_완료시글자색)
                            mystyle2.Font = New Font(GrdTodo.Font, FontStyle.Bold)
                        End If
                    ElseIf Trim(DBr("f_글자굵게")) = "1" And B_완료 = "" Then
                        mystyle2.Font = New Font(GrdTodo.Font, FontStyle.Bold)
                    ElseIf Trim(DBr("f_글자굵게")) = "0" And B_완료 = "Yes" Then
                        If B_완료시글자색 = "" Then
                            mystyle2.Font = New Font(GrdTodo.Font, FontStyle.Strikeout)
                        Else
                            mystyle2.ForeColor = Color.FromArgb(B_완료시글자색)
                        End If
                    ElseIf Trim(DBr("f_글자굵게")) = "0" And B_완료 = "" Then
                    End If
                    If IsDBNull(DBr("f_글자색여부")) = True Then
                        B_글자색사용 = "0"
                    Else
                        B_글자색사용 = Trim(DBr("f_글자색여부"))
                    End If
                    ' A null flag counts as "0". When the task is finished and a completion colour
                    ' is set, the text keeps that colour. Otherwise the text uses the task's own
                    ' f_글자색 when the flag is "1", and the category's B_카테고리글자색 when it is not. The
                    ' background takes the category colour except for category i0 or a value of
                    ' -1.
                    If B_글자색사용 = "1" Then
                        If B_완료 = "Yes" And B_완료시글자색 <> "" Then
                        Else
                            mystyle2.ForeColor = Color.FromArgb(DBr("f_글자색"))
                        End If
                        If B_카테고리 <> "i0" Then
                            If B_카테고리색 <> "-1" Then
                                mystyle2.BackColor = Color.FromArgb(B_카테고리색)
                            End If
                        End If
                    Else
                        If B_완료 = "Yes" And B_완료시글자색 <> "" Then
                        Else
                            mystyle2.ForeColor = Color.FromArgb(B_카테고리글자색)
                        End If
                        If B_카테고리 <> "i0" Then
                            If B_카테고리색 <> "-1" Then
                                mystyle2.BackColor = Color.FromArgb(B_카테고리색)
                            End If
                        End If
                    End If

                    ' The row just added is always the last one, so the style goes onto it and
                    ' covers all its cells.
                    GrdTodo.Rows(GrdTodo.Rows.Count - 1).DefaultCellStyle = mystyle2
                    mystyle2 = Nothing

                End If

            Loop

            DBr.Close()
            ' Clearing the selection leaves no task highlighted after the refill.
            GrdTodo.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            ' On the error path either reader may still be open; the IsClosed test keeps readers
            ' already closed on the normal path from being closed again.
            If DBr_Option IsNot Nothing AndAlso Not DBr_Option.IsClosed Then DBr_Option.Close()
            If DBr IsNot Nothing AndAlso Not DBr.IsClosed Then DBr.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Existing rows and columns are dropped and three unbound columns are made.
    ''' </summary>
    Private Sub GrdTodoSet()

        Try
            GrdTodo.Rows.Clear()
            GrdTodo.Columns.Clear()
            GrdTodo.ColumnCount = 3
            With GrdTodo
                ' Cells go into edit mode as soon as they are entered.
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "GrdTodo"
                ' Row heights are sized from the displayed cells, leaving out headers.
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False

                .Columns(0).Name = "id"
                .Columns(1).Name = "추진내용"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.[True]
                .Columns(2).Name = "링크"

                ' Only the text column is visible, and it spans the grid.
                .Columns(0).Visible = False
                .Columns(1).Width = GrdTodo.Width
                .Columns(2).Visible = False

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                ' Multi-select is on; CellMouseDown and DoubleClick both act on how many rows are
                ' selected.
                .MultiSelect = True

                .Dock = DockStyle.Fill
                ' Grid lines take the background colour, so cell borders do not show.
                .GridColor = .BackgroundColor

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

#Region "일메모/월메모 스크롤바 보기/숨김"
    ''' <summary>
    ''' The scroll bar follows the menu item's Checked state as it stands when the click is handled.
    ''' </summary>
    Private Sub MnuDayMemoScrollBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDayMemoScrollBar.Click
        If MnuDayMemoScrollBar.Checked = True Then
            txtDayMemo.ScrollBars = ScrollBars.Vertical
        Else
            txtDayMemo.ScrollBars = ScrollBars.None
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the month memo box.
    ''' </summary>
    Private Sub MnuMonthMemoScrollBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMonthMemoScrollBar.Click
        If MnuMonthMemoScrollBar.Checked = True Then
            txtMonthMemo.ScrollBars = ScrollBars.Vertical
        Else
            txtMonthMemo.ScrollBars = ScrollBars.None
        End If
    End Sub

#End Region

    ''' <summary>
    ''' One handler serves all six splitters; it does nothing until frmload_plag is True, so
    ''' splitter moves made while the form is loading are not written to the INI file.
    ''' </summary>
    Private Sub spcWeekly1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles spcWeekly1.SplitterMoved, spcWeekly2.SplitterMoved, spcWeekly3.SplitterMoved,
        spcWeekly4.SplitterMoved, spcWeekly5.SplitterMoved, spcWeekly6.SplitterMoved
        Dim X, y As Integer

        If frmload_plag = False Then
            Exit Sub
        End If

        If blnLeftView Then
            ' The visible text columns of the three grids are refitted to their new grid widths.
            GrdTodo.Columns(1).Width = GrdTodo.Width
            GrdCategoryiLjung.Columns(3).Width = GrdCategoryiLjung.Width
            GrdCategoryHoliday.Columns(3).Width = GrdCategoryHoliday.Width

            ' A distance below 5 counts as collapsed and is reset to 20 so the panel can be
            ' grabbed again.
            If spcWeekly1.SplitterDistance < 5 Then
                spcWeekly1.SplitterDistance = 20
            End If
            If spcWeekly2.SplitterDistance < 5 Then
                spcWeekly2.SplitterDistance = 20
            End If
            If spcWeekly3.SplitterDistance < 5 Then
                spcWeekly3.SplitterDistance = 20
            End If
            If spcWeekly4.SplitterDistance < 5 Then
                spcWeekly4.SplitterDistance = 20
            End If
            If spcWeekly5.SplitterDistance < 5 Then
                spcWeekly5.SplitterDistance = 20
            End If
            If spcWeekly6.SplitterDistance < 5 Then
                spcWeekly6.SplitterDistance = 20
            End If
            ' Splitters 1 and 2 are saved in pixels, 3 to 6 as a percentage of their height
            ' rounded to two places: 150 in a height of 400 gives 37.5. Trim removes the leading
            ' space that Str puts before positive numbers.
            WriteIni(IniFileName, "fsched", "spcWeekly1_Width",
                     Trim(Str(spcWeekly1.SplitterDistance)))
            WriteIni(IniFileName, "fsched", "spcWeekly2_Height",
                     Trim(Str(spcWeekly2.SplitterDistance)))
            WriteIni(IniFileName, "fsched", "spcWeekly3_Height",
                     Trim(Str(Math.Round(spcWeekly3.SplitterDistance / spcWeekly3.Height * 100, 2))))
            WriteIni(IniFileName, "fsched", "spcWeekly4_Height",
                     Trim(Str(Math.Round(spcWeekly4.SplitterDistance / spcWeekly4.Height * 100, 2))))
            WriteIni(IniFileName, "fsched", "spcWeekly5_Height",
                     Trim(Str(Math.Round(spcWeekly5.SplitterDistance / spcWeekly5.Height * 100, 2))))
            WriteIni(IniFileName, "fsched", "spcWeekly6_Height",
                     Trim(Str(Math.Round(spcWeekly6.SplitterDistance / spcWeekly6.Height * 100, 2))))

            ' pnlSelect is centred in the left panel when it fits, or placed at the left edge;
            ' assigning to an Integer rounds half to even, so 41 / 2 = 20.5 becomes 20. Vertically
            ' it sits at the bottom of spcWeekly2.Panel1.
            If spcWeekly1.Panel1.Width - pnlSelect.Width > 0 Then
                X = (spcWeekly1.Panel1.Width - pnlSelect.Width) / 2
            Else
                X = 0
            End If
            y = spcWeekly2.Panel1.Height - pnlSelect.Height
            pnlSelect.Location = New Point(X, y)
            ' The top panel is kept at least one calendar plus the selector tall, and the left
            ' panel at least one calendar wide.
            If spcWeekly2.Panel1.Height - (WCalen_H + pnlSelect.Height) < 0 Then
                spcWeekly2.SplitterDistance = WCalen_H + pnlSelect.Height
            End If
            If spcWeekly1.Panel1.Width - WCalen_W < 0 Then
                spcWeekly1.SplitterDistance = WCalen_W
            End If
            ' After the calendar is refitted, the hide button is put at the left panel's right
            ' edge, level with the selector, and brought in front.
            CalenSize()
            picLeftHide.Visible = True
            X = spcWeekly1.Panel1.Width - picLeftHide.Width
            picLeftHide.Location = New Point(X, pnlSelect.Location.Y)
            picLeftHide.BringToFront()
        End If

    End Sub


    ''' <summary>
    ''' Months across are the whole number of WCalen_W widths in the left panel, and months down the
    ''' whole number of WCalen_H heights above the selector, each at least 1: a width of 500 with
    ''' WCalen_W 220 gives 2.
    ''' </summary>
    Public Sub CalenSize()
        Dim hor, ver As Short
        hor = 1
        ver = 1

        hor = Math.Floor(spcWeekly1.Panel1.Width / WCalen_W)
        If hor < 1 Then
            hor = 1
        End If

        ver = Math.Floor((spcWeekly2.Panel1.Height - pnlSelect.Height) / WCalen_H)
        If ver < 1 Then
            ver = 1
        End If
        WeekCalen.CalendarDimensions = New Size(hor, ver)

        ' The calendar is centred across the panel, and vertically within the area above the
        ' selector.
        WeekCalen.Left = (spcWeekly1.Panel1.Width - WeekCalen.Width) / 2
        WeekCalen.Top = (spcWeekly2.Panel1.Height - WeekCalen.Height - pnlSelect.Height) / 2

    End Sub

    ''' <summary>
    ''' With more than one row selected the handler leaves, so a right-click does not collapse a
    ''' multi-row selection; otherwise a right-click on a data row makes it the only selected row.
    ''' </summary>
    Private Sub GrdTodo_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdTodo.CellMouseDown


        Dim rowCount As Integer = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If rowCount > 1 Then
            Exit Sub
        End If

        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            GrdTodo.ClearSelection()
            GrdTodo.Rows(e.RowIndex).Selected = True
            GrdTodo.Select()   '이거없으면 먼가 밀려서 표시됨
        End If

    End Sub

    ''' <summary>
    ''' The tooltip shows the task's full text, read fresh from T_TodoTask by id; the header row and
    ''' DBNull cells clear it instead.
    ''' </summary>
    Private Sub GrdTodo_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTodo.CellMouseEnter
        Dim X3, Y3 As Integer
        Dim SearchID As String
        Dim DBr_Task As OleDb.OleDbDataReader

        X3 = e.ColumnIndex
        Y3 = e.RowIndex
        If Y3 = -1 Then
            ToolTipCell.SetToolTip(GrdTodo, "")
            Exit Sub
        End If
        If IsDBNull(GrdTodo(X3, Y3).Value) Then
            ToolTipCell.SetToolTip(GrdTodo, "")
            Exit Sub
        End If

        ToolTipCell.Active = True
        ' Both sides go through Str, which puts a leading space before positive numbers, so an id
        ' of 42 becomes " 42" on each side and they match. This handler has no Try, so a failing
        ' conversion or query is not caught here.
        SearchID = Trim(GrdTodo(0, Y3).Value)
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        DBr_Task = db.ExecuteReader("Select f_추진내용 from T_TodoTask" &
                                    " where str(f_id) = '" & Str(SearchID) & "'")
        If DBr_Task.Read = True Then
            ' SetWidth gets the task text, the grid font, 630 and the screen label, and its result
            ' becomes the tooltip text.
            ToolTipCell.SetToolTip(GrdTodo, SetWidth(DBr_Task("f_추진내용"), GrdTodo.Font, 630, "주별화면"))
        End If

        DBr_Task.Close()

    End Sub

    Private Sub GrdTodo_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTodo.CellMouseLeave
        ' Leaving a cell clears the tooltip so it does not linger over another cell.
        ToolTipCell.SetToolTip(GrdTodo, "")
    End Sub

    Private Sub GrdTodo_DoubleClick(sender As Object, e As EventArgs) Handles GrdTodo.DoubleClick
        Dim rowCount As Integer = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)

        ' With no row selected a double-click adds a task; with one or more selected it edits, and
        ' EditTodo decides which row.
        If rowCount < 1 Then
            AddTodo()
        Else
            EditTodo()
        End If
    End Sub
End Class
