' Fills the monthly calendar's day grids with tasks and handles mouse-downs on those grids.
' View_일정 first builds a yyyyMMdd date for every calendar cell and reads display options from
' T_Option. It then loads the non-deleted tasks in the visible date range from T_Task into
' parallel arrays. Finally it matches each cell's date against those arrays and adds one styled
' row per task to that cell's grid in MyGrdArray. GrdDay_CellMouseDown stores the clicked grid in
' SelectedGrid and moves DtpMdate to that grid's date. For a single selection it also handles
' right-click row selection and a pending calendar rebuild through Calender_build.
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports Microsoft.Office.Interop
Imports System.Media
Imports System.Data.Common


Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects strsqlYmd1 and strsqlYmd2 as yyyyMMdd, with strsqlYmd1 the date of the first
    ''' calendar cell. MyWeekDay is the weekday number of the month's first day (1 for the first
    ''' column) and last_day the month's day count. Rows are only added to the grids here, never
    ''' removed.
    ''' </summary>
    Private Sub View_일정(ByVal ls_Year As String, ByVal ls_mon As String, ByVal last_day As Integer, ByVal MyWeekDay As Integer, ByVal strsqlYmd1 As String, ByVal strsqlYmd2 As String)
        Dim RsTemp As OleDbDataReader
        Dim ls_Year_int, rs_MonthWeek, date_int As Integer
        Dim start_date, end_date As Date
        Dim strOrderBy As String
        Dim f_필터유무 As String = ""
        Dim f_w달간일정내용볼드 As String = ""
        Dim f_w달력요일 As String = ""
        Dim f_w월간일정내용 As String = ""
        Dim f_일정정렬 As String = ""
        Dim f_완료별도색 As String = ""
        Dim f_년월일_array(1) As String
        Dim f_시분초_array(1) As String
        Dim f_하루종일_array(1) As String
        Dim f_w시분초(1) As String
        Dim f_w표시시간(1) As String
        Dim f_w글자색여부(1) As String
        Dim f_완료_array(1) As String
        Dim 분류(1) As String
        Dim f_필터_array(1) As String
        Dim f카테고리코드(1) As String
        Dim i_배경색(1) As String
        Dim f카테고리글자색(1) As String
        Dim f_우선순위_array(1) As String
        Dim f_연결문자_array(1) As String
        Dim f_연결문자flag(1) As String
        Dim f_일정내용_array(1) As String
        Dim f_글자굵게_array(1) As String
        Dim f_글자색_array(1) As String
        Dim f_글자색여부_array(1) As String
        Dim f_id_array(1) As String
        ' ls_Year_int is still 0 at this point, so this starts as a one-element array; it is
        ' resized below once the cell count is known.
        Dim date_int_array(ls_Year_int) As String
        Dim str_카테고리 As String
        Dim str_구분 As String
        Dim str_배경색 As String
        Dim str_글자색 As String
        Dim str_필터 As String

        Dim RsTemp3 As OleDbDataReader
        Dim 반복일정존재 As Boolean

        Try

            ' 전체 달력크기
            ls_Year_int = 35 - (MyWeekDay - 1) - last_day ' 1일이 시작된 요일
            ' ls_Year_int first holds the number of trailing cells after month end in a 5-week
            ' (35-cell) grid, and a negative value means the month doesn't fit. Example: a month
            ' starting on Saturday (MyWeekDay 7) with 31 days gives 35-6-31 = -2, so a 6-week grid
            ' is used with 42-6-31 = 5 trailing cells.
            If ls_Year_int < 0 Then         '달력에서 6주로 주어진 행이 필요한 경우(1개 행이 더 필요)
                ls_Year_int = 42 - (MyWeekDay - 1) - last_day
            End If

            ' 지난달의 마지막 요일 ~ 해당달의 마지막 날짜   까지로 배열을 만든다.
            date_int = MyWeekDay - 1 + last_day + ls_Year_int
            ' date_int is always 35 or 42: leading cells plus days plus trailing cells, e.g.
            ' 6+31+5 = 42.
            ReDim Preserve date_int_array(date_int - 1)

            ' 테이블에서 지난달 마지막 요일 ~ 해당달의 마지막 날짜 의 데이터가 있으면 배열에 채운다.

            start_date = CDate(Mid(strsqlYmd1, 1, 4) & "-" & Mid(strsqlYmd1, 5, 2) & "-" & Mid(strsqlYmd1, 7, 2))

            ' Each cell gets start_date plus its index, formatted as yyyyMMdd like f_년월일, so cells
            ' and tasks can later be matched by plain string equality. ls_Year_int is reused as
            ' the loop index.
            For ls_Year_int = 0 To date_int - 1

                end_date = DateAdd(DateInterval.Day, ls_Year_int, start_date)
                date_int_array(ls_Year_int) = Format(end_date.Year, "0000") & Format(end_date.Month, "00") & Format(end_date.Day, "00")

            Next ls_Year_int

            ' f_필터유무 is read as a flag string: character 1 switches category filtering on, and
            ' characters 2 and 3 choose whether only completed or only uncompleted tasks are
            ' queried.
            RsTemp = mdl1.db.ExecuteReader2("Select f_필터유무,f_월간일정내용한줄,f_일정정렬 from T_Option")
            If RsTemp.Read Then


                If Mid(Trim(RsTemp("f_필터유무")), 1, 1) = "1" Then
                    f_필터유무 = "1"
                Else
                    f_필터유무 = "0"
                End If
                If Mid(Trim(RsTemp("f_필터유무")), 2, 1) = "1" Then
                    f_w달간일정내용볼드 = "1"
                Else
                    f_w달간일정내용볼드 = "0"
                End If
                If Mid(Trim(RsTemp("f_필터유무")), 3, 1) = "1" Then
                    f_w달력요일 = "1"
                Else
                    f_w달력요일 = "0"
                End If
                f_w월간일정내용 = Trim(RsTemp("f_월간일정내용한줄"))
                f_일정정렬 = Trim(RsTemp("f_일정정렬"))

            Else
                ' With no option row, filtering and the completed-only choice are off. The other
                ' options stay empty, so task text keeps its line breaks and priority sorts before
                ' time.
                f_필터유무 = "0"
                f_w달간일정내용볼드 = "0"
            End If
            RsTemp.Close()

            f_완료별도색 = ""
            ' A non-empty f_완료시글자색 is used as an ARGB number. Completed tasks then get this text
            ' color instead of strike-through, and it takes precedence over both the task's and
            ' the category's color.
            RsTemp = mdl1.db.ExecuteReader2("Select f_완료시글자색 from T_Option")
            If RsTemp.Read Then
                f_완료별도색 = RsTemp("f_완료시글자색")
            End If
            RsTemp.Close()


            ' Within each date and completion state, f_일정정렬 = "1" sorts by time before priority,
            ' and any other value sorts by priority first. Dates are yyyyMMdd strings, so the
            ' string range comparisons below also work chronologically.
            strOrderBy = IIf(f_일정정렬 = "1", " order by f_년월일, f_완료, f_시분초, f_우선순위", " order by f_년월일, f_완료, f_우선순위, f_시분초")
            ' With filtering on, flag characters 2 and 3 equal to "1","0" keep only tasks whose
            ' f_완료 isn't "0", and "0","1" keep only those equal to "0". Any other combination
            ' keeps all tasks, and deleted tasks (f_삭제여부 not "0") are excluded in every branch.
            If f_필터유무 = "1" Then
                If f_w달간일정내용볼드 = "1" And f_w달력요일 = "0" Then
                    RsTemp = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and f_완료 <> '0' and f_삭제여부 = '0'" & strOrderBy)

                ElseIf f_w달간일정내용볼드 = "0" And f_w달력요일 = "1" Then
                    RsTemp = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and f_완료 = '0' and f_삭제여부 = '0'" & strOrderBy)
                Else
                    RsTemp = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and f_삭제여부 = '0'" & strOrderBy)
                End If
            Else
                RsTemp = mdl1.db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task where f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and f_삭제여부 = '0'" & strOrderBy)
            End If

            ' Each row read grows every parallel array by one slot at index ls_Year_int, so after
            ' n rows each array holds exactly n entries. With no rows they keep their two initial
            ' empty slots, which is why oChecked guards the matching loop.
            ls_Year_int = 0
            While RsTemp.Read     '' f_년월일 내림차순


                ReDim Preserve f_년월일_array(ls_Year_int)
                ReDim Preserve f_시분초_array(ls_Year_int)
                ReDim Preserve f_하루종일_array(ls_Year_int)
                ReDim Preserve f_w시분초(ls_Year_int)
                ReDim Preserve f_w표시시간(ls_Year_int)
                ReDim Preserve f_w글자색여부(ls_Year_int)
                ReDim Preserve f_완료_array(ls_Year_int)
                ReDim Preserve 분류(ls_Year_int)
                ReDim Preserve f_필터_array(ls_Year_int)
                ReDim Preserve f카테고리코드(ls_Year_int)
                ReDim Preserve i_배경색(ls_Year_int)
                ReDim Preserve f카테고리글자색(ls_Year_int)
                ReDim Preserve f_우선순위_array(ls_Year_int)
                ReDim Preserve f_연결문자flag(ls_Year_int)

                ReDim Preserve f_일정내용_array(ls_Year_int)

                ReDim Preserve f_글자굵게_array(ls_Year_int)
                ReDim Preserve f_id_array(ls_Year_int)

                ReDim Preserve f_글자색_array(ls_Year_int)
                ReDim Preserve f_글자색여부_array(ls_Year_int)
                ReDim Preserve f_연결문자_array(ls_Year_int)

                f_년월일_array(ls_Year_int) = RsTemp("f_년월일")
                f_id_array(ls_Year_int) = RsTemp("f_id")
                f_글자굵게_array(ls_Year_int) = RsTemp("f_글자굵게")
                f_글자색_array(ls_Year_int) = RsTemp("f_글자색")
                If IsDBNull(RsTemp("f_글자색여부")) Then
                    f_글자색여부_array(ls_Year_int) = "0"
                Else
                    f_글자색여부_array(ls_Year_int) = RsTemp("f_글자색여부")
                End If

                ' All-day tasks have no time, so blanks stand in for the time prefix. Otherwise an
                ' f_시분초 of "0930..." becomes "09:30   " for normal rows and "09:30 " for bold
                ' rows.
                If Trim(RsTemp("f_하루종일")) = "1" Then
                    f_시분초_array(ls_Year_int) = ""
                    f_w시분초(ls_Year_int) = "          "
                    f_w표시시간(ls_Year_int) = "        "
                Else
                    f_시분초_array(ls_Year_int) = RsTemp("f_시분초")
                    f_w시분초(ls_Year_int) = Mid(RsTemp("f_시분초"), 1, 2) & ":" & Mid(RsTemp("f_시분초"), 3, 2) & "   "
                    f_w표시시간(ls_Year_int) = Mid(RsTemp("f_시분초"), 1, 2) & ":" & Mid(RsTemp("f_시분초"), 3, 2) & " "
                End If
                ' Option value "1" flattens CR and LF to spaces so the text stays on one line; it
                ' pairs with the no-wrap column setting applied below.
                If f_w월간일정내용 = "1" Then
                    f_일정내용_array(ls_Year_int) = Replace(RsTemp("f_일정내용"), Chr(13), " ")
                    f_일정내용_array(ls_Year_int) = Replace(f_일정내용_array(ls_Year_int), Chr(10), " ")
                Else
                    f_일정내용_array(ls_Year_int) = RsTemp("f_일정내용")
                End If
                ' Any priority other than 1, 2 or 3 is stored as empty.
                If Trim(RsTemp("f_우선순위")) = "3" Then
                    f_우선순위_array(ls_Year_int) = "3"
                ElseIf Trim(RsTemp("f_우선순위")) = "2" Then
                    f_우선순위_array(ls_Year_int) = "2"
                ElseIf Trim(RsTemp("f_우선순위")) = "1" Then
                    f_우선순위_array(ls_Year_int) = "1"
                Else
                    f_우선순위_array(ls_Year_int) = ""
                End If

                ' Any completion value except "0" counts as completed.
                If Trim(RsTemp("f_완료")) <> "0" Then
                    f_완료_array(ls_Year_int) = "Yes"
                Else
                    f_완료_array(ls_Year_int) = ""
                End If

                ' The category lookup starts from single-space placeholders. Whatever values it
                ' leaves in these variables supply the category filter flag and the background and
                ' text colors used in the styling below.
                str_카테고리 = RsTemp("f_카테고리")
                str_구분 = "일정"
                str_배경색 = " "
                str_글자색 = " "
                str_필터 = " "
                반복일정존재 = fun카테고리조회(str_카테고리, str_구분, str_배경색, str_글자색, str_필터)

                분류(ls_Year_int) = str_카테고리
                f_필터_array(ls_Year_int) = str_필터
                f카테고리코드(ls_Year_int) = str_카테고리
                i_배경색(ls_Year_int) = str_배경색
                f카테고리글자색(ls_Year_int) = str_글자색


                f_연결문자_array(ls_Year_int) = ""
                f_연결문자flag(ls_Year_int) = ""
                ' For a task linked by f_연결문자, looks for a later non-deleted task with the same
                ' link value. If none exists, this is the chain's last task: it is flagged "Y" and
                ' later painted with str마지막일정배경색.
                If Trim(RsTemp("f_연결문자")) <> "" Then
                    f_연결문자_array(ls_Year_int) = Mid(RsTemp("f_연결문자"), 23, 2) & "." & Mid(RsTemp("f_연결문자"), 25, 2) & "." & Mid(RsTemp("f_연결문자"), 27, 2)

                    RsTemp3 = mdl1.db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + Replace(RsTemp("f_년월일"), "'", "''") + "' and f_연결문자 = '" + Replace(RsTemp("f_연결문자"), "'", "''") + "' and f_삭제여부 = '" + "0" + "'")
                    If RsTemp3.Read Then
                        f_연결문자flag(ls_Year_int) = ""
                    Else
                        f_연결문자flag(ls_Year_int) = "Y"
                    End If
                    RsTemp3.Close()
                End If
                ls_Year_int = ls_Year_int + 1
            End While

            Dim oChecked As Boolean
            If ls_Year_int = 0 Then
                oChecked = False
            Else
                oChecked = True
            End If

            Dim GrdDay As DataGridView

            ' For each calendar cell, scans all loaded tasks and adds a row for each one whose
            ' date equals the cell's date. The cost is cells × tasks, e.g. 42 × 100 comparisons.
            For rs_MonthWeek = 0 To date_int - 1
                GrdDay = MyGrdArray.Item(rs_MonthWeek)

                For ls_Year_int = 0 To f_년월일_array.Length - 1
                    If oChecked = False Then Exit For
                    If date_int_array(rs_MonthWeek) = f_년월일_array(ls_Year_int) Then      '날자 비교해서 같은지

                        ' With filtering on, only tasks whose category filter flag is "1" are
                        ' shown.
                        If (f_필터유무 = "0") Or (f_필터유무 = "1" And f_필터_array(ls_Year_int) = "1") Then
                            ' Row columns are id, display text (with the time prefix when
                            ' MnuTimeView is checked), "02" followed by the time (just "02" for
                            ' all-day tasks), priority, the last-in-chain flag and an empty sixth
                            ' value.
                            If MnuTimeView.Checked Then
                                If Trim(f_글자굵게_array(ls_Year_int)) = "1" Then
                                    GrdDay.Rows.Add(f_id_array(ls_Year_int), f_w표시시간(ls_Year_int) & f_일정내용_array(ls_Year_int), "02" & f_시분초_array(ls_Year_int), f_우선순위_array(ls_Year_int), f_연결문자flag(ls_Year_int), "")
                                Else
                                    GrdDay.Rows.Add(f_id_array(ls_Year_int), f_w시분초(ls_Year_int) & f_일정내용_array(ls_Year_int), "02" & f_시분초_array(ls_Year_int), f_우선순위_array(ls_Year_int), f_연결문자flag(ls_Year_int), "")
                                End If
                            Else
                                GrdDay.Rows.Add(f_id_array(ls_Year_int), f_일정내용_array(ls_Year_int), "02" & f_시분초_array(ls_Year_int), f_우선순위_array(ls_Year_int), f_연결문자flag(ls_Year_int), "")
                            End If
                            ' Appends the first 50 characters of the new row's text to the grid's
                            ' tooltip, one line per task.
                            ToolTip1.SetToolTip(GrdDay, ToolTip1.GetToolTip(GrdDay) & Chr(13) + Chr(10) + Strings.Left(GrdDay.Rows(GrdDay.Rows.Count - 1).Cells(1).Value, 50))

                            Dim aCellStyle As New DataGridViewCellStyle

                            ' Bold and completion combine into a font style. Completed tasks are
                            ' struck through unless a completion color is set, in which case only
                            ' the color changes; plain uncompleted tasks keep the default font.
                            If Trim(f_글자굵게_array(ls_Year_int)) = "1" And f_완료_array(ls_Year_int) = "Yes" Then
                                If f_완료별도색 = "" Then
                                    aCellStyle.Font = New Font(GrdDay.DefaultCellStyle.Font, FontStyle.Strikeout Or FontStyle.Bold)
                                Else
                                    aCellStyle.ForeColor = Color.FromArgb(f_완료별도색)
                                    aCellStyle.Font = New Font(GrdDay.DefaultCellStyle.Font, FontStyle.Bold)
                                End If
                            ElseIf Trim(f_글자굵게_array(ls_Year_int)) = "1" And f_완료_array(ls_Year_int) = "" Then

                                aCellStyle.Font = New Font(GrdDay.DefaultCellStyle.Font, FontStyle.Bold)

                            ElseIf Trim(f_글자굵게_array(ls_Year_int)) = "0" And f_완료_array(ls_Year_int) = "Yes" Then

                                If f_완료별도색 = "" Then
                                    aCellStyle.Font = New Font(GrdDay.DefaultCellStyle.Font, FontStyle.Strikeout)
                                Else
                                    aCellStyle.ForeColor = Color.FromArgb(f_완료별도색)
                                End If

                            ElseIf Trim(f_글자굵게_array(ls_Year_int)) = "0" And f_완료_array(ls_Year_int) = "" Then

                            End If

                            ' Text color comes from the task's own color when f_글자색여부 is "1",
                            ' otherwise from the category; either is skipped for completed tasks
                            ' when a completion color was already applied. For the background, the
                            ' last task of a chain comes first; otherwise category "i0" gets the
                            ' grid's background and other categories get their color unless it is
                            ' "-1".
                            If Trim(f_글자색여부_array(ls_Year_int)) = "1" Then
                                If f_완료_array(ls_Year_int) = "Yes" And f_완료별도색 <> "" Then
                                Else
                                    aCellStyle.ForeColor = Color.FromArgb(f_글자색_array(ls_Year_int))
                                End If

                                If f_연결문자flag(ls_Year_int) = "Y" Then
                                    aCellStyle.BackColor = Color.FromArgb(str마지막일정배경색)
                                Else
                                    If f카테고리코드(ls_Year_int) <> "i0" Then
                                        If i_배경색(ls_Year_int) <> "-1" Then
                                            aCellStyle.BackColor = Color.FromArgb(i_배경색(ls_Year_int))
                                        End If
                                    Else
                                        aCellStyle.BackColor = GrdDay.BackgroundColor
                                    End If
                                End If

                            Else
                                If f_완료_array(ls_Year_int) = "Yes" And f_완료별도색 <> "" Then
                                Else
                                    aCellStyle.ForeColor = Color.FromArgb(f카테고리글자색(ls_Year_int))
                                End If

                                If f_연결문자flag(ls_Year_int) = "Y" Then
                                    aCellStyle.BackColor = Color.FromArgb(str마지막일정배경색)
                                Else
                                    If f카테고리코드(ls_Year_int) <> "i0" Then
                                        If i_배경색(ls_Year_int) <> "-1" Then
                                            aCellStyle.BackColor = Color.FromArgb(i_배경색(ls_Year_int))
                                        End If
                                    Else
                                        aCellStyle.BackColor = GrdDay.BackgroundColor
                                    End If
                                End If

                            End If
                            GrdDay.Rows(GrdDay.Rows.Count - 1).DefaultCellStyle = aCellStyle
                            aCellStyle = Nothing
                        End If

                        ' Wrapping follows the one-line option, and rows auto-size so wrapped text
                        ' shows in full.
                        If f_w월간일정내용 = "1" Then
                            GrdDay.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.False
                        Else
                            GrdDay.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        End If
                        GrdDay.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
                    End If

                Next

                ' Leaves no row preselected in the cell's grid.
                GrdDay.ClearSelection()
            Next rs_MonthWeek

            ' The task reader stays open for the whole rendering loop and is closed only here or
            ' in the Catch.
            RsTemp.Close()

        Catch ex As Exception
            If RsTemp3 IsNot Nothing Then RsTemp3.Close()
            If RsTemp IsNot Nothing Then RsTemp.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on mouse-down in a day grid; sender becomes SelectedGrid, which the rest of the form
    ''' can then use.
    ''' </summary>
    Private Sub GrdDay_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Dim SelectedCount As Integer
        Try
            SelectedGrid = sender

            ' An empty grid has no row to read a date from, so nothing is done.
            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub

            DayClick_plag = True

            With DtpMdate
                ' Takes the date from the sixth cell of the grid's first row, which must hold a
                ' yyyyMMdd string. A non-date value makes the DateTime constructor throw, and the
                ' error ends in the message box.
                .Value = New DateTime(Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 1, 4)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 5, 2)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 7, 2)))
            End With

            '다중선택 처리

            SelectedCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            ' With several rows selected, stops here so the multi-selection is not replaced by
            ' right-click handling or a calendar rebuild.
            If SelectedCount > 1 Then Exit Sub


            ' A right-click on a data row makes that row the only selection and gives the grid
            ' focus; header clicks (row index -1) are ignored.
            If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then

                SelectedGrid.ClearSelection()
                SelectedGrid.Rows(e.RowIndex).Selected = True
                SelectedGrid.Select()

            End If

            ' When bln다른달날짜선택 is set, the calendar is rebuilt around the picker's new date. The
            ' flag is then reset so the rebuild happens only once.
            If bln다른달날짜선택 = True Then

                Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
                bln다른달날짜선택 = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' No body: mouse-up and click on a day grid do nothing beyond CellMouseDown's work.
    ''' </summary>
    Private Sub GrdDay_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

    End Sub

    Private Sub GrdDay_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

    End Sub


End Class
