' Builds and fills two DataGridViews on the daily form from an OleDb database: the grid Grd특기사항
' gets its columns and layout, and the grid Grd추진사항 gets its columns, visibility and one row per
' live T_TodoTask record. Grd추진사항조회 is the entry point for the task grid. It clears old rows,
' rebuilds or reorders columns depending on whether iM폼완전실행이후 is set, then reads display options
' from T_Option. It then streams tasks, looking up each task's category colors and its first
' T_Link entry before adding a styled row. The shared connection in db is opened on demand
' whenever Db_Open_Plag is False.
Imports System.Data.OleDb


Partial Class frmDaily
    Inherits System.Windows.Forms.Form

#Region "추진사항 그리드 초기화,칼럼순서조정,보이기,및 조회"

    Private Sub Grd특기사항초기화()

        Try

            ' Existing rows are removed before the column count is reset, so the grid never holds
            ' rows whose cells no longer match the columns.
            Grd특기사항.Rows.Clear()
            Grd특기사항.ColumnCount = 6

            Dim DataGridViewLinkColumn1 As New System.Windows.Forms.DataGridViewLinkColumn

            With DataGridViewLinkColumn1
            End With

            ' Six text columns plus the link column inserted at index 5 give seven columns,
            ' indexes 0 to 6; the sixth text column is pushed to index 6. Every Columns(n) access
            ' below relies on that count.
            Grd특기사항.Columns.Insert(5, DataGridViewLinkColumn1)


            With Grd특기사항
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "Grd특기사항"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False

                .Columns(0).Visible = False
                ' Width is set here, but Columns(1) is switched to Fill mode further down, which
                ' then sizes it to share the leftover space.
                .Columns(1).Width = .Width
                .Columns(2).Visible = True
                .Columns(3).Visible = False
                .Columns(4).Visible = False
                .Columns(5).Visible = False
                .Columns(6).Visible = False

                .Columns(0).Name = "id"
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).Name = "특기사항"

                .Columns(2).Name = "링크"
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


                .Columns(3).Name = "정렬"
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(4).Name = "예고일"
                .Columns(4).DefaultCellStyle.WrapMode = DataGridViewTriState.True

                .Columns(5).Name = "반복일정"
                .Columns(6).Name = "일정"

                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub Grd특기칼럼넓이와보이기()

        ' Until iM폼완전실행이후 is True, saved widths are not applied, because the grid size is not
        ' final while the form is still loading.
        If iM폼완전실행이후 = False Then Exit Sub

        Dim rs As OleDbDataReader = Nothing
        Try

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' One settings row per grid is keyed by f_name; '특기' selects the row for this grid. If
            ' no row matches, the grid keeps the layout from Grd특기사항초기화.
            rs = db.ExecuteReader2("Select * from T_Columnwv where f_name = " & "'" & "특기" & "'")

            If rs.Read = True Then

                With Grd특기사항

                    ' A flag counts only when its trimmed text is exactly "1"; any other value,
                    ' including "0", hides the column.
                    .Columns(1).Visible = IIf(Trim(rs("f_col1v")) = "1", True, False)
                    .Columns(2).Visible = IIf(Trim(rs("f_col2v")) = "1", True, False)

                    ' Stored widths are percentages of the grid's current width. For example,
                    ' f_col1w = "30" on a 600-pixel grid gives 600 * 0.30 = 180 pixels. Val of a
                    ' non-numeric value returns 0, which gives a width of 0.
                    .Columns(1).Width = .Width * (Val(rs("f_col1w")) / 100)
                    .Columns(2).Width = .Width * (Val(rs("f_col2w")) / 100)

                End With

            End If
            rs.Close()

        Catch ex As Exception
            ' Errors with Err.Number 5 are silently ignored; any other error is shown in a message
            ' box titled with the form caption.
            If Err.Number <> 5 Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End If
        Finally
            ' The reader is closed on every path, including after an exception thrown between
            ' ExecuteReader2 and the explicit Close.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try

    End Sub
    Sub Grd추진사항조회()

        Dim idNum As String = ""
        Dim Category As String
        Dim Category1 As String = ""

        Dim Start_DateTime As String
        Dim late_DateTime As String
        Dim completion As String
        Dim Completion_Text As String
        Dim rs As OleDbDataReader = Nothing
        Dim rs3 As OleDbDataReader = Nothing
        Dim Description As String
        Dim filtercheck As String = ""
        Dim 글자색여부 As String = ""

        Dim 주기일자 As Date
        Dim 회색줄색 As String = ""


        completion = ""
        Category = ""

        Dim SQ As String = ""

        Dim Strtring_Order_by As String = ""

        Dim Priority As String
        Dim Development_Text As String
        Dim Description_aline As String = ""

        Dim 완전완료추진숨김일법위 As String

        Dim 완료제외포함 As Boolean
        Dim rg행삭제번호 As Int16

        '------------------------------------------------------------------------
        '       기존행 삭제:
        '------------------------------------------------------------------------

        For rg행삭제번호 = Grd추진사항.RowCount - 1 To 0 Step -1

            ' Rows are removed from the last index down to 0 so that removing one row never shifts
            ' the index of a row still to be removed.
            Me.Grd추진사항.Rows.RemoveAt(rg행삭제번호)

        Next

        Grd추진칼럼순서조정()
        '-----------------------------------------------------------------------------------------

        If iM폼완전실행이후 = False Then
            ' On the first load the columns do not exist yet, so they are built before being
            ' ordered and sized. Later calls keep the existing columns and only reapply the order
            ' and the saved widths.
            Grd추진사항초기화()
            Grd추진칼럼순서조정()
            Grd추진칼럼넓이와보이기()
        Else
            Grd추진칼럼순서조정()
            Grd추진칼럼넓이와보이기()
        End If

        Try
            ' 날자문자열 holds the calendar's selected date as yyyyMMdd but is not read again in this
            ' method.
            Dim 날자문자열 As String = Format(MCalen.SelectionStart.Year, "0000") + Format(MCalen.SelectionStart.Month, "00") + Format(MCalen.SelectionStart.Day, "00")

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            Dim rs2 As OleDbDataReader
            ' A single T_Option row supplies every display setting. If the table is empty, only
            ' filtercheck is set, and the other options keep their defaults: no one-line mode,
            ' priority sort and completed tasks not hidden.
            rs2 = db.ExecuteReader2("Select f_필터유무,f_추진내용한줄,f_추진정렬,f_완료추진숨김,f_완료추진숨김일,f_홀수줄배경색여부, f_홀수줄배경색 from T_Option")
            If rs2.Read() = True Then
                '필터
                If Mid(Trim(rs2("f_필터유무")), 1, 1) = "1" Then
                    filtercheck = "1"
                Else : filtercheck = "0"
                End If


                Description_aline = Trim(rs2("f_추진내용한줄"))
                Strtring_Order_by = Trim(rs2("f_추진정렬"))

                완료제외포함 = IIf(Trim(rs2("f_완료추진숨김")) = "1", True, False)

                주기일자 = DateAdd("d", "-" & rs2("f_완료추진숨김일"), Now.Date)
                완전완료추진숨김일법위 = Format(주기일자, "yyyyMMdd")

                If Trim(rs2("f_홀수줄배경색여부")) = "1" Then
                    ' f_홀수줄배경색 is a stored ARGB integer. When the option is off, alternating rows
                    ' reuse the grid background so that they look the same as ordinary rows.
                    Grd추진사항.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(rs2("f_홀수줄배경색"))
                Else
                    Grd추진사항.AlternatingRowsDefaultCellStyle.BackColor = Grd추진사항.BackgroundColor
                End If

            Else
                '필터
                filtercheck = "0"
            End If
            rs2.Close()

            '1.우선순위,입력일,시작일,예정일 순

            If Description_aline = "1" Then '한줄로 표시
                ' In one-line mode the description column does not wrap. Otherwise it wraps and
                ' rows auto-size to all cells, so multi-line descriptions become fully visible.
                Grd추진사항.Columns(3).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                Grd추진사항.Columns(3).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                Grd추진사항.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If

            ' Sort codes 1 to 4 choose priority, entry time, start time or due time as the second
            ' key. Any other value falls back to priority. f_완료 always sorts first, so unfinished
            ' tasks group ahead of finished ones.
            If Strtring_Order_by = "1" Then
                Strtring_Order_by = "order by f_완료,f_우선순위,f_추진내용"
            ElseIf Strtring_Order_by = "2" Then
                Strtring_Order_by = "order by f_완료,f_입력일시,f_추진내용"
            ElseIf Strtring_Order_by = "3" Then
                Strtring_Order_by = "order by f_완료,f_시작일시,f_추진내용"
            ElseIf Strtring_Order_by = "4" Then
                Strtring_Order_by = "order by f_완료,f_예정일시,f_추진내용"
            Else
                Strtring_Order_by = "order by f_완료,f_우선순위,f_추진내용"
            End If


            If 완료제외포함 = True Then
                ' The comparisons are on text; a yyyyMMdd prefix compares in the same order as the
                ' dates. A task passes if f_완료 is '0' or lower, or if it was completed after the
                ' cutoff; deleted tasks are always excluded.
                rs3 = db.ExecuteReader("Select * from T_TodoTask where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" & 완전완료추진숨김일법위 & "') and f_삭제여부 = '0' " & Strtring_Order_by)
            Else
                rs3 = db.ExecuteReader("Select * from T_TodoTask where f_삭제여부 = '0' " & Strtring_Order_by)
            End If

            Do While rs3.Read = True
                Category1 = rs3("f_카테고리")
                Category = "일정"
                Dim cobackcolor As String = " "
                Dim coforecolor As String = " "
                Dim 셀색 As String = " "

                ' The three color variables start as a single space and are passed to fun카테고리조회.
                ' Their values afterwards drive the category filter and the row colors below.
                fun카테고리조회(Category1, Category, cobackcolor, coforecolor, 셀색)

                '우선순위
                If Trim(rs3("f_우선순위")) = "3" Then
                    Priority = "C"
                ElseIf Trim(rs3("f_우선순위")) = "2" Then
                    Priority = "B"
                ElseIf Trim(rs3("f_우선순위")) = "1" Then
                    Priority = "A"
                Else
                    Priority = ""
                End If

                '시작일시
                If Trim(rs3("f_시작일시")) <> "" Then
                    ' The timestamp is expected to be a digit string laid out as yyyyMMddHHmm.
                    ' Characters 1-4, 5-6, 7-8, 9-10 and 11-12 are rejoined as "yyyy/MM/dd HH:mm".
                    ' Shorter strings give truncated output and raise no error.
                    Start_DateTime = Mid(rs3("f_시작일시"), 1, 4) + "/" + Mid(rs3("f_시작일시"), 5, 2) + "/" + Mid(rs3("f_시작일시"), 7, 2) + " " + Mid(rs3("f_시작일시"), 9, 2) + ":" + Mid(rs3("f_시작일시"), 11, 2)
                Else
                    Start_DateTime = ""
                End If

                '예정일시

                If Trim(rs3("f_예정일시")) <> "" Then
                    late_DateTime = Mid(rs3("f_예정일시"), 1, 4) + "/" + Mid(rs3("f_예정일시"), 5, 2) + "/" + Mid(rs3("f_예정일시"), 7, 2) + " " + Mid(rs3("f_예정일시"), 9, 2) + ":" + Mid(rs3("f_예정일시"), 11, 2)
                Else
                    late_DateTime = ""
                End If

                회색줄색 = ""

                'completion
                If Trim(rs3("f_상태")) = "100" Then    '완료일때
                    Dim rs_End As OleDbDataReader

                    rs_End = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If rs_End.Read() = True Then
                        회색줄색 = rs_End("f_완료시글자색")
                    End If
                    rs_End.Close()

                    Completion_Text = "Yes"
                    completion = "100%"
                    Development_Text = "완료"


                ElseIf Val(rs3("f_상태")) >= 0 And Val(rs3("f_상태")) < 100 Then '진행중일때
                    Completion_Text = ""
                    completion = rs3("f_상태") & "%"
                    Development_Text = "진행중"
                ElseIf Val(rs3("f_상태")) = 999 Then      '미결일때
                    Completion_Text = ""
                    completion = "0"
                    Development_Text = ""

                ElseIf Val(rs3("f_상태")) = 998 Then    '중단.대기.취소
                    Completion_Text = ""
                    completion = "0"
                    Development_Text = "취소"
                Else                                    '보류:
                    Completion_Text = ""
                    completion = "0"
                    Development_Text = ""
                End If


                If Description_aline = "1" Then
                    ' CR and LF are replaced separately, so a Windows line break (CR+LF) becomes
                    ' two spaces.
                    Description = Replace(rs3("f_추진내용"), vbCr, " ")
                    Description = Replace(Description, vbLf, " ")
                Else
                    Description = rs3("f_추진내용")
                End If


                Dim linkstr As String
                linkstr = ""

                If Trim(rs3("f_링크유무")) = "1" Then

                    ' rg행삭제번호 is reused here as a row counter. Every branch exits on the first row
                    ' read, so linkstr is always the first link by f_순서, or empty when there are
                    ' no rows or the value is null.
                    rg행삭제번호 = 0
                    idNum = rs3("f_id")
                    rs = db.ExecuteReader("Select * from T_Link where str(f_코드) = " & "'" & Str(idNum) & "' and  f_구분 = '추진' order by f_순서")
                    Do While rs.Read
                        rg행삭제번호 = rg행삭제번호 + 1
                        If rg행삭제번호 = 1 Then
                            linkstr = If(IsDBNull(rs("f_링크")) = True, "", Trim(rs("f_링크")))
                            Exit Do
                        ElseIf rg행삭제번호 = 2 Then
                            linkstr = If(IsDBNull(rs("f_링크")) = True, "", Trim(rs("f_링크")))
                            Exit Do
                        ElseIf rg행삭제번호 = 3 Then
                            linkstr = If(IsDBNull(rs("f_링크")) = True, "", Trim(rs("f_링크")))
                            Exit Do
                        ElseIf rg행삭제번호 = 4 Then
                            linkstr = If(IsDBNull(rs("f_링크")) = True, "", Trim(rs("f_링크")))
                            Exit Do
                        ElseIf rg행삭제번호 = 5 Then
                            linkstr = If(IsDBNull(rs("f_링크")) = True, "", Trim(rs("f_링크")))
                            Exit Do
                        End If
                    Loop

                    rs.Close()
                End If


                ' With the filter off, every task is added. With it on, only tasks whose 셀색 came
                ' back as "1" are added; the others are skipped, and no row or style is created
                ' for them.
                If filtercheck = "0" Or (filtercheck = "1" And 셀색 = "1") Then
                    ' The argument order must match the nine columns built in Grd추진사항초기화: hidden
                    ' id, priority, category, description, start, due, percent, status text and
                    ' link.
                    Grd추진사항.Rows.Add(rs3("f_id"), Priority, Category, Description, Start_DateTime, late_DateTime, completion, Development_Text, linkstr)

                    '------------------------------------------------------------------------
                    '       글자굵게 글자색 배경색:
                    '------------------------------------------------------------------------

                    Dim rowstyle As New DataGridViewCellStyle


                    ' If a completed task has a completion color, that color marks it. Without
                    ' one, strikeout marks it, combined with bold when the task is flagged bold.
                    If Trim(rs3("f_글자굵게")) = "1" And Completion_Text = "Yes" Then
                        If 회색줄색 = "" Then
                            rowstyle.Font = New Font(Grd추진사항.Font, FontStyle.Bold Or FontStyle.Strikeout)
                        Else
                            rowstyle.ForeColor = Color.FromArgb(회색줄색)
                            rowstyle.Font = New Font(Grd추진사항.Font, FontStyle.Bold)
                        End If

                    ElseIf Trim(rs3("f_글자굵게")) = "1" And Completion_Text = "" Then
                        '굵게
                        rowstyle.Font = New Font(Grd추진사항.Font, FontStyle.Bold)

                    ElseIf Trim(rs3("f_글자굵게")) = "0" And Completion_Text = "Yes" Then
                        '취소선
                        If 회색줄색 = "" Then
                            rowstyle.Font = New Font(Grd추진사항.Font, FontStyle.Strikeout)
                        Else
                            rowstyle.ForeColor = Color.FromArgb(회색줄색)
                        End If

                    ElseIf Trim(rs3("f_글자굵게")) = "0" And Completion_Text = "" Then
                        '기존글자

                    End If

                    ' A null f_글자색여부 is treated as "0", so the task falls back to the category
                    ' text color.
                    If IsDBNull(rs3("f_글자색여부")) = True Then
                        글자색여부 = "0"
                    Else
                        글자색여부 = Trim(rs3("f_글자색여부"))
                    End If

                    If 글자색여부 = "1" Then
                        ' The completion color takes priority: when it applies, neither the task's
                        ' own color nor the category text color overwrites it.
                        If Completion_Text = "Yes" And 회색줄색 <> "" Then
                        Else
                            rowstyle.ForeColor = Color.FromArgb(rs3("f_글자색"))
                        End If
                        ' Category "i0" and a category back color of "-1" both leave the row on
                        ' the grid's default background.
                        If Category1 <> "i0" Then
                            If cobackcolor <> "-1" Then
                                rowstyle.BackColor = Color.FromArgb(cobackcolor)
                            End If
                        End If
                    Else
                        If Completion_Text = "Yes" And 회색줄색 <> "" Then
                        Else
                            rowstyle.ForeColor = Color.FromArgb(coforecolor)
                        End If
                        If Category1 <> "i0" Then
                            If cobackcolor <> "-1" Then
                                rowstyle.BackColor = Color.FromArgb(cobackcolor)
                            End If

                        End If


                    End If

                    ' The newly added row is always the last one, so the style is applied by index
                    ' right after Rows.Add.
                    Grd추진사항.Rows(Grd추진사항.Rows.Count - 1).DefaultCellStyle = rowstyle
                    rowstyle = Nothing


                    '-------------------------------------------------------------------------------------------------
                End If


            Loop

            rs3.Close()


            ' Rows.Add can leave a row selected, so the selection is cleared and the grid opens
            ' with nothing highlighted.
            Grd추진사항.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            ' Readers are closed on every path so that an exception in the middle of the loop does
            ' not leave a reader open on the shared connection.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            If rs3 IsNot Nothing AndAlso Not rs3.IsClosed Then rs3.Close()
        End Try

    End Sub

    Private Sub Grd추진사항초기화()

        Try

            ' iM추진칼럼순서조정 is True while the columns are being rebuilt and is reset at the end of
            ' the With block.
            iM추진칼럼순서조정 = True

            Grd추진사항.Rows.Clear()
            ' Columns are fully cleared, unlike in Grd특기사항초기화, so repeated calls rebuild exactly
            ' eight text columns plus the link column at index 8.
            Grd추진사항.Columns.Clear()
            Grd추진사항.ColumnCount = 8

            Dim DataGridViewLinkColumn1 As New System.Windows.Forms.DataGridViewLinkColumn

            With DataGridViewLinkColumn1
            End With

            Grd추진사항.Columns.Insert(8, DataGridViewLinkColumn1)

            With Grd추진사항
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "Grd추진사항"

                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False

                .Columns(0).Name = "id"

                .Columns(1).Name = "우선순위"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(2).Name = "카테고리"
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(3).Name = "추진내용"
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).DefaultCellStyle.WrapMode = DataGridViewTriState.True

                .Columns(4).Name = "시작일시"
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(5).Name = "예정일시"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(6).Name = "완료(%)"
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(7).Name = "상태"
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(8).Name = "링크"

                ' This overrides the centered alignment set for column 2 above, so category text
                ' ends up left-aligned.
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' The id column stays hidden but still holds each task's f_id for code that needs
                ' to identify the selected row.
                .Columns(0).Visible = False


                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill

                iM추진칼럼순서조정 = False

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

#End Region

End Class
