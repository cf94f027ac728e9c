' Builds, orders and fills the daily schedule grid Grd할일 from an OleDb database, using the form's
' shared connection db. Grd할일조회 is the entry point: it empties the grid, builds the columns
' through Grd할일초기화 only while iM폼완전실행이후 is false, then applies the saved column order from
' T_Option and the widths and visibility from T_Columnwv. It then reads the display options and
' adds one styled row per undeleted task of the chosen day. Each method calls DbOpen first when
' Db_Open_Plag is false, and each catches its own exceptions and reports them in a message box
' instead of passing them up. iM할일칼럼순서조정 is set true while columns are rebuilt or reordered, and
' is cleared on both the normal and the Catch path.
Imports Microsoft.Reporting.WinForms

Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads f_일정란표시순서 as a run of two-digit display indexes, one pair for each of columns 0 to 10
    ''' in turn. For example, a value starting "0201" gives column 0 display index 2 and column 1
    ''' display index 1. A pair past the end of the string, or one that is not a number, gives Val
    ''' 0. Column 11 is never repositioned here.
    ''' </summary>
    Private Sub Grd할일칼럼순서조정()
        Try
            Dim iDr As System.Data.OleDb.OleDbDataReader
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            ' The flag stays true for the whole time DisplayIndex values are assigned, and the
            ' Catch also resets it, so no path leaves it set.
            iM할일칼럼순서조정 = True
            iDr = db.ExecuteReader2("Select f_일정란표시순서 from T_Option")
            If iDr.Read Then
                With Grd할일
                    .Columns(0).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 1, 2))
                    .Columns(1).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 3, 2))
                    .Columns(2).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 5, 2))
                    .Columns(3).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 7, 2))
                    .Columns(4).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 9, 2))
                    .Columns(5).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 11, 2))
                    .Columns(6).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 13, 2))
                    .Columns(7).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 15, 2))
                    .Columns(8).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 17, 2))
                    .Columns(9).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 19, 2))
                    .Columns(10).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 21, 2))
                End With
            End If
            iDr.Close()
            If iM할일칼럼순서조정 = True Then iM할일칼럼순서조정 = False

        Catch ex As Exception
            If iM할일칼럼순서조정 = True Then iM할일칼럼순서조정 = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the saved layout from the T_Columnwv row named '일정'. f_colNv equal to "1" shows
    ''' column N. f_colNw is a percentage of the grid's current width, so a grid 800 wide with
    ''' f_col5w "30" makes column 5 240 wide. Columns 0 and 11 are not touched, so they keep the
    ''' hidden state Grd할일초기화 gives them.
    ''' </summary>
    Private Sub Grd할일칼럼넓이와보이기()
        ' Does nothing until the form has fully run. On the first load, Grd할일조회 builds the columns
        ' and skips this layout step, so the default widths stay.
        If iM폼완전실행이후 = False Then Exit Sub
        Try
            Dim iDr As System.Data.OleDb.OleDbDataReader
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            iDr = db.ExecuteReader2("Select * from T_Columnwv where f_name = '일정'")
            If iDr.Read Then
                With Grd할일
                    .Columns(1).Visible = IIf(Trim(iDr("f_col1v")) = "1", True, False)
                    .Columns(2).Visible = IIf(Trim(iDr("f_col2v")) = "1", True, False)
                    .Columns(3).Visible = IIf(Trim(iDr("f_col3v")) = "1", True, False)
                    .Columns(4).Visible = IIf(Trim(iDr("f_col4v")) = "1", True, False)
                    .Columns(5).Visible = IIf(Trim(iDr("f_col5v")) = "1", True, False)
                    .Columns(6).Visible = IIf(Trim(iDr("f_col6v")) = "1", True, False)
                    .Columns(7).Visible = IIf(Trim(iDr("f_col7v")) = "1", True, False)
                    .Columns(8).Visible = IIf(Trim(iDr("f_col8v")) = "1", True, False)
                    .Columns(9).Visible = IIf(Trim(iDr("f_col9v")) = "1", True, False)
                    .Columns(10).Visible = IIf(Trim(iDr("f_col10v")) = "1", True, False)
                    .Columns(1).Width = .Width * (Val(iDr("f_col1w")) / 100)
                    .Columns(2).Width = .Width * (Val(iDr("f_col2w")) / 100)
                    .Columns(3).Width = .Width * (Val(iDr("f_col3w")) / 100)
                    .Columns(4).Width = .Width * (Val(iDr("f_col4w")) / 100)
                    .Columns(5).Width = .Width * (Val(iDr("f_col5w")) / 100)
                    .Columns(6).Width = .Width * (Val(iDr("f_col6w")) / 100)
                    .Columns(7).Width = .Width * (Val(iDr("f_col7w")) / 100)
                    .Columns(8).Width = .Width * (Val(iDr("f_col8w")) / 100)
                    .Columns(9).Width = .Width * (Val(iDr("f_col9w")) / 100)
                    .Columns(10).Width = .Width * (Val(iDr("f_col10w")) / 100)
                End With
            End If
            iDr.Close()
        Catch ex As Exception
            ' Exceptions with Err.Number 5 are dropped without a message; every other failure
            ' shows its error number and message.
            If Err.Number <> 5 Then
                MsgBox(CStr(Err.Number) & " " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the schedule grid from nothing: eleven text columns plus a link column inserted at
    ''' index 9, giving columns 0 to 11. Column 11 holds "Y" for the last entry of a repeat series.
    ''' </summary>
    Private Sub Grd할일초기화()

        Try

            ' Held true during the whole rebuild and cleared at the end of the With block, or in
            ' the Catch on failure.
            iM할일칼럼순서조정 = True

            ' Rows are cleared before columns. ColumnCount then creates eleven text columns,
            ' numbered 0 to 10.
            Grd할일.Rows.Clear()
            Grd할일.Columns.Clear()
            Grd할일.ColumnCount = 11

            Dim DataGridViewLinkColumn1 As New System.Windows.Forms.DataGridViewLinkColumn

            ' The insert moves the former columns 9 and 10 to 10 and 11, so the names below are
            ' given only after it.
            Grd할일.Columns.Insert(9, DataGridViewLinkColumn1)

            With Grd할일
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "Grd할일"

                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False

                .Columns(0).Name = "id"

                .Columns(1).Name = "시간"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(2).Name = "종료시간"
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(3).Name = "우선순위"
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(4).Name = "카테고리"
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).Name = "일정내용"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.True

                .Columns(6).Name = "알람"
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(7).Name = "예고"
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(8).Name = "완료"
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(9).Name = "링크"

                .Columns(10).Name = "반복기간"
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(11).Name = "마지막일정"

                ' The hidden columns still receive values from Rows.Add: column 0 holds the task's
                ' f_id, and column 11 holds the last-of-series marker.
                .Columns(0).Visible = False
                .Columns(11).Visible = False

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill

                iM할일칼럼순서조정 = False

            End With

        Catch ex As Exception
            If iM할일칼럼순서조정 = True Then iM할일칼럼순서조정 = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the schedules of the day chosen in MCalen from T_Task, with the filter, sort and
    ''' one-line options of T_Option. Row values follow the twelve columns of Grd할일초기화.
    ''' </summary>
    Sub Grd할일조회()

        ' rs2 is reused three times, for the options row, the first link and the later-series
        ' check, and it is closed after each use before the next one opens.
        Dim rs, rs2 As System.Data.OleDb.OleDbDataReader
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim filtercheck As String = "0"
        Dim 완료보기 As String = "0"
        Dim 미완료보기 As String = "0"
        Dim Description_aline As String = ""
        Dim Strtring_Order_by As String = ""
        Dim 완료시글자색 As String = ""
        Dim 완료조건 As String = ""
        Dim rg행삭제번호 As Integer

        Try
            ' Rows are removed from the last index down, so each index stays valid while earlier
            ' rows remain.
            For rg행삭제번호 = Grd할일.RowCount - 1 To 0 Step -1
                Me.Grd할일.Rows.RemoveAt(rg행삭제번호)
            Next

            ' Columns are rebuilt only before the form has fully run. Later reloads keep the
            ' existing columns, together with their order and widths.
            If iM폼완전실행이후 = False Then Grd할일초기화()
            Grd할일칼럼순서조정()
            Grd할일칼럼넓이와보이기()

            ' The day key is zero-padded yyyyMMdd, the text form f_년월일 is stored in.
            Dim 날자문자열 As String = Format(MCalen.SelectionStart.Year, "0000") + Format(MCalen.SelectionStart.Month, "00") + Format(MCalen.SelectionStart.Day, "00")

            If Db_Open_Plag = False Then DbOpen()

            ' If T_Option has no row, the defaults stay in force: no filter, wrapped text, sorting
            ' by priority and then time, and strike-out for done schedules. For example, f_필터유무
            ' "110" turns the filter on and shows only done schedules.
            rs2 = db.ExecuteReader2("Select f_필터유무,f_일정내용한줄,f_일정정렬,f_완료시글자색,f_홀수줄배경색여부,f_홀수줄배경색 from T_Option")
            If rs2.Read() = True Then
                ' Position 1 turns the category filter on; 2 and 3 choose whether done and open
                ' schedules show.
                filtercheck = IIf(Mid(Trim(rs2("f_필터유무")), 1, 1) = "1", "1", "0")
                완료보기 = IIf(Mid(Trim(rs2("f_필터유무")), 2, 1) = "1", "1", "0")
                미완료보기 = IIf(Mid(Trim(rs2("f_필터유무")), 3, 1) = "1", "1", "0")
                Description_aline = Trim(rs2("f_일정내용한줄"))
                Strtring_Order_by = Trim(rs2("f_일정정렬"))
                완료시글자색 = Trim(rs2("f_완료시글자색"))
                If Trim(rs2("f_홀수줄배경색여부")) = "1" Then
                    ' f_홀수줄배경색 is read as a stored ARGB integer. With the option off, alternate
                    ' rows take the grid background, so no banding shows.
                    Grd할일.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(rs2("f_홀수줄배경색"))
                Else
                    Grd할일.AlternatingRowsDefaultCellStyle.BackColor = Grd할일.BackgroundColor
                End If
            End If
            rs2.Close()

            ' One-line mode only turns wrapping off. AutoSizeRowsMode is set to AllCells only in
            ' the wrapped case, so in one-line mode it keeps whatever value it had before.
            If Description_aline = "1" Then
                Grd할일.Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                Grd할일.Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                Grd할일.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If

            ' f_일정정렬 "1" puts the time ahead of the priority. Open schedules come first.
            If Strtring_Order_by = "1" Then
                Strtring_Order_by = " order by f_완료, f_시분초, f_우선순위"
            Else
                Strtring_Order_by = " order by f_완료, f_우선순위, f_시분초"
            End If

            ' As in the weekly view, with the filter on only done ("10") or only open ("01")
            ' schedules can be asked for; any other mix shows both.
            If filtercheck = "1" And 완료보기 = "1" And 미완료보기 = "0" Then
                완료조건 = " and f_완료 <> '0'"
            ElseIf filtercheck = "1" And 완료보기 = "0" And 미완료보기 = "1" Then
                완료조건 = " and f_완료 = '0'"
            End If

            ' The completion condition and the ORDER BY clause are appended as text, and both come
            ' only from the fixed literals above. The day itself is bound to the ? placeholder,
            ' which OleDb fills by position.
            cmd = db.CreateCommand("Select * from T_Task where f_년월일 = ? and f_삭제여부 = '0'" & 완료조건 & Strtring_Order_by)
            cmd.Parameters.AddWithValue("@f_년월일", 날자문자열)
            rs = cmd.ExecuteReader()

            Do While rs.Read = True
                Dim stime As String = ""
                Dim etime As String = ""
                Dim Priority As String = ""
                Dim Description As String
                Dim sbell As String = ""
                Dim sbells As String = ""
                Dim schuldday As String = ""
                Dim linkstr As String = ""
                Dim skradd As String = ""
                Dim sgro As String = ""
                ' Category1 is the task's category code. Category and the three colour and flag
                ' strings get defaults before fun카테고리조회 is called, and the row then uses whatever
                ' values they hold after the call.
                Dim Category1 As String = rs("f_카테고리")
                Dim Category As String = "일정"
                Dim cobackcolor As String = " "
                Dim coforecolor As String = " "
                Dim 셀색 As String = " "
                Dim 글자색여부 As String

                fun카테고리조회(Category1, Category, cobackcolor, coforecolor, 셀색)

                ' With the filter on, only schedules whose category display flag is "1" show.
                If filtercheck = "0" Or (filtercheck = "1" And 셀색 = "1") Then

                    ' An all-day schedule shows no times. "1430" is shown as "14:30".
                    If Trim(rs("f_하루종일")) <> "1" Then
                        ' f_시분초 is read as HHmm from its first four characters. Seconds, if
                        ' stored, are ignored.
                        stime = Mid(rs("f_시분초"), 1, 2) & ":" & Mid(rs("f_시분초"), 3, 2)
                        ' An empty end time leaves the end column blank, even for a timed
                        ' schedule.
                        If Trim(rs("f_종료시간")) <> "" Then etime = Mid(rs("f_종료시간"), 1, 2) & ":" & Mid(rs("f_종료시간"), 3, 2)
                    End If

                    ' Priority "1" is high and shows A, as in the todo grid; "9" means none.
                    If Trim(rs("f_우선순위")) = "3" Then
                        Priority = "C"
                    ElseIf Trim(rs("f_우선순위")) = "2" Then
                        Priority = "B"
                    ElseIf Trim(rs("f_우선순위")) = "1" Then
                        Priority = "A"
                    End If

                    ' Carriage returns and line feeds are each replaced with a space, so a CRLF
                    ' pair becomes two spaces.
                    If Description_aline = "1" Then
                        Description = Replace(rs("f_일정내용"), vbCr, " ")
                        Description = Replace(Description, vbLf, " ")
                    Else
                        Description = rs("f_일정내용")
                    End If

                    If Trim(rs("f_알람유무")) = "1" Then sbell = "Yes"
                    ' The notice column shows Yes when either the before-notice or the
                    ' after-notice day count is not "0".
                    If Trim(rs("f_이전예고일")) <> "0" Or Trim(rs("f_이후예고일")) <> "0" Then sbells = "Yes"
                    ' f_완료 holds the completion date, shown from its characters 3 to 8 as
                    ' "yy.mm.dd"; "0" means open.
                    If Trim(rs("f_완료")) <> "0" Then
                        schuldday = Mid(rs("f_완료"), 3, 2) & "." & Mid(rs("f_완료"), 5, 2) & "." & Mid(rs("f_완료"), 7, 2)
                    End If

                    ' Only the first link by f_순서 is shown in the link column.
                    If Trim(rs("f_링크유무")) = "1" Then
                        ' Str(f_id) puts a leading space before a positive number, as in Str(42) =
                        ' " 42". The comparison is therefore made as text against str(f_코드) on the
                        ' database side.
                        cmd = db.CreateCommand("Select * from T_Link where str(f_코드) = ? and f_구분 = '일정' order by f_순서")
                        cmd.Parameters.AddWithValue("@f_코드", Str(rs("f_id")))
                        rs2 = cmd.ExecuteReader()
                        If rs2.Read Then
                            ' A null f_링크 in the first link row shows as an empty link cell.
                            linkstr = If(IsDBNull(rs2("f_링크")) = True, "", Trim(rs2("f_링크")))
                        End If
                        rs2.Close()
                    End If

                    ' Characters 23 to 28 of f_연결문자 are the end of the repeat, shown as
                    ' "yy.mm.dd". A schedule is the last of its series when no undeleted one with
                    ' the same f_연결문자 has a later day.
                    If Trim(rs("f_연결문자")) <> "" Then
                        ' For example, characters 23 to 28 reading "abcdef" show as "ab.cd.ef".
                        skradd = Mid(rs("f_연결문자"), 23, 2) & "." & Mid(rs("f_연결문자"), 25, 2) & "." & Mid(rs("f_연결문자"), 27, 2)
                        ' The text comparison f_년월일 > ? orders days correctly only because the day
                        ' keys are zero-padded yyyyMMdd strings of equal length.
                        cmd = db.CreateCommand("Select f_년월일,f_연결문자 from T_Task where f_년월일 > ? and f_연결문자 = ? and f_삭제여부 = '0'")
                        cmd.Parameters.AddWithValue("@f_년월일", rs("f_년월일"))
                        cmd.Parameters.AddWithValue("@f_연결문자", rs("f_연결문자"))
                        rs2 = cmd.ExecuteReader()
                        If rs2.Read = False Then sgro = "Y"
                        rs2.Close()
                    End If

                    ' The values follow the column order 0 to 11. The link text goes into the link
                    ' column at index 9.
                    Grd할일.Rows.Add(rs("f_id"), stime, etime, Priority, Category, Description, sbell, sbells, schuldday, linkstr, skradd, sgro)

                    '------------------------------------------------------------------------
                    '       글자굵게 글자색 배경색:
                    '------------------------------------------------------------------------
                    Dim rowstyle As New DataGridViewCellStyle

                    ' Done schedules are struck out unless a done-text colour is set; then they
                    ' take that colour instead.
                    If schuldday <> "" And 완료시글자색 = "" Then
                        ' A done schedule that is also marked bold gets both bold and strike-out.
                        rowstyle.Font = New Font(Grd할일.Font, IIf(Trim(rs("f_글자굵게")) = "1", FontStyle.Bold Or FontStyle.Strikeout, FontStyle.Strikeout))
                    ElseIf Trim(rs("f_글자굵게")) = "1" Then
                        rowstyle.Font = New Font(Grd할일.Font, FontStyle.Bold)
                    End If

                    ' A null f_글자색여부 counts as "0", so the category colour is used.
                    If IsDBNull(rs("f_글자색여부")) = True Then
                        글자색여부 = "0"
                    Else
                        글자색여부 = Trim(rs("f_글자색여부"))
                    End If

                    ' Flag "1" uses the schedule's own colour, any other value the category's.
                    If schuldday <> "" And 완료시글자색 <> "" Then
                        ' The colour strings are converted to integers for FromArgb. A value that
                        ' is not numeric throws, which ends the whole load in the outer Catch;
                        ' rows already added stay in the grid.
                        rowstyle.ForeColor = Color.FromArgb(완료시글자색)
                    ElseIf 글자색여부 = "1" Then
                        rowstyle.ForeColor = Color.FromArgb(rs("f_글자색"))
                    Else
                        rowstyle.ForeColor = Color.FromArgb(coforecolor)
                    End If

                    ' The last schedule of a series takes the last-schedule colour; category "i0"
                    ' and a category colour of "-1" leave the background alone.
                    If sgro = "Y" Then
                        ' The last-of-series colour takes priority over the category background.
                        rowstyle.BackColor = Color.FromArgb(str마지막일정배경색)
                    ElseIf Category1 <> "i0" And cobackcolor <> "-1" Then
                        rowstyle.BackColor = Color.FromArgb(cobackcolor)
                    End If

                    ' The row just added is always the last one, so this style applies only to
                    ' that task's row.
                    Grd할일.Rows(Grd할일.Rows.Count - 1).DefaultCellStyle = rowstyle
                    rowstyle = Nothing
                End If
            Loop
            rs.Close()

            ' Cleared so that no row appears selected after a reload.
            Grd할일.ClearSelection()

        Catch ex As Exception
            ' Any failure stops the loop at that task and shows its message; rows added before the
            ' failure remain in the grid.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

End Class
