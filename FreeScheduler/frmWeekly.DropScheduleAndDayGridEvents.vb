' Handles drops, clicks and hovering on the per-day grids of the weekly view. Dropping a task onto
' another day's grid copies its T_Task row and its alarm, link and address-book rows to the target
' date. The notice dates and the alarm date are shifted by the same number of days, and for a move
' the source rows are deleted afterward. Click and double-click share the form-level SelectedGrid.
' All handlers read a grid's date from row 0, column 5, and treat a row whose column 2 starts with
' "02" as a stored task with its id in column 0. After a copy or move, the calendar and today's
' alarm list are rebuilt.
Imports System.Data.OleDb

Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The drag text starts with two characters that are compared against the target grid's Tag, so
    ''' a drop onto a grid whose Tag matches them is ignored and nothing is copied or moved.
    ''' </summary>
    Private Sub GrdDay_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If Strings.Left(e.Data.GetData(DataFormats.Text).ToString, 2) <> CType(sender, DataGridView).Tag Then
            '서로 다른 날짜로 이동쳐리
            SUB일정to일정(e.Data.GetData(DataFormats.Text).ToString, sender)
        End If
    End Sub
    ''' <summary>
    ''' Copies or moves one task to the date of TargetGrid. imText carries a third character that
    ''' chooses copy ("1") or move ("2"), followed by the task id. Everything is copied before
    ''' anything is deleted, so the source rows are still readable while their copies are inserted.
    ''' Any failure ends in the message box below, and statements already executed against the
    ''' database stay applied.
    ''' </summary>
    Public Sub SUB일정to일정(ByVal imText As String, ByVal TargetGrid As DataGridView)

        Try
            Dim str내용 As String = ""
            Dim strID As String = ""
            Dim str이전예고일 As String = ""
            Dim str이후예고일 As String = ""
            Dim str알람유무 As String = ""
            Dim str알람시간 As String = ""
            Dim str연결문자 As String = ""
            Dim str알람몇분전 As String = ""
            Dim str알람소리 As String = ""
            Dim str카테고리 As String = ""
            Dim str종료시 As String = ""
            Dim str하루종일 As String = ""
            Dim str링크유무 As String = ""
            Dim strLink1 As String = ""
            Dim strLink2 As String = ""
            Dim strLink3 As String = ""
            Dim strLink4 As String = ""
            Dim strLink5 As String = ""
            Dim str입력일시 As String = ""
            Dim str글자굵게 As String = ""
            Dim str글자색 As String = ""
            Dim str글자색여부 As String = ""
            Dim str완료 As String = ""
            Dim str우선순위 As String = ""
            Dim str년월일 As String = ""
            Dim str시분초 As String = ""
            Dim str이동날짜 As String = ""
            Dim str함수 As String = ""
            Dim str인명참여여부 As String = ""
            Dim 코드 As Short
            Dim strSQL As String

            Dim id As Integer
            Dim int새일정ID As Integer
            Dim dtm이전이후 As Date
            Dim dtm이전이후원본 As Date
            Dim dtm원본날짜 As Date
            Dim dtm대상날짜 As Date
            Dim intDiff As Integer
            Dim Reader_ID As OleDbDataReader
            Dim str대상년월일 As String
            Dim tag_id As String

            ' Drops the first three characters: two for the grid comparison and one for the
            ' copy/move mode read near the end. The rest is the source task id used in every
            ' lookup.
            tag_id = Strings.Right(imText, Len(imText) - 3)
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            Me.Cursor = Cursors.WaitCursor
            ' If no row matches the id, every field keeps its empty initial value.
            Reader_ID = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(tag_id) & "'")
            Try
                If Reader_ID.Read Then
                    str내용 = Reader_ID.Item("f_일정내용")
                    str년월일 = Reader_ID.Item("f_년월일")
                    str시분초 = Reader_ID.Item("f_시분초")
                    str이전예고일 = Reader_ID.Item("f_이전예고일")
                    str이후예고일 = Reader_ID.Item("f_이후예고일")
                    str알람유무 = Reader_ID.Item("f_알람유무")
                    str연결문자 = Reader_ID.Item("f_연결문자")
                    str카테고리 = Reader_ID.Item("f_카테고리")
                    str입력일시 = Reader_ID.Item("f_입력일시")
                    str글자굵게 = Reader_ID.Item("f_글자굵게")
                    str글자색 = Reader_ID.Item("f_글자색")
                    ' A null colour flag or participant flag becomes "0". With a "0" participant
                    ' flag the address-book copy further down is skipped.
                    If IsDBNull(Reader_ID.Item("f_글자색여부")) Then
                        str글자색여부 = "0"
                    Else
                        str글자색여부 = Trim(Reader_ID.Item("f_글자색여부"))
                    End If
                    str우선순위 = Reader_ID.Item("f_우선순위")
                    str완료 = Reader_ID.Item("f_완료")
                    str종료시 = Reader_ID.Item("f_종료시간")
                    str하루종일 = Reader_ID.Item("f_하루종일")
                    str링크유무 = Reader_ID.Item("f_링크유무")
                    If IsDBNull(Reader_ID.Item("f_인명참여여부")) Then
                        str인명참여여부 = "0"
                    Else
                        str인명참여여부 = Trim(Reader_ID.Item("f_인명참여여부"))
                    End If
                End If
            Finally
                Reader_ID.Close()
            End Try

            ' The target date is the first eight characters of row 0, column 5 of the target grid,
            ' read as yyyymmdd. The same cell is stored into WeekCalen.Tag on click.
            str대상년월일 = Mid(TargetGrid(5, 0).Value, 1, 4) & Mid(TargetGrid(5, 0).Value, 5, 2) & Mid(TargetGrid(5, 0).Value, 7, 2)

            '-----------------------------이전예고일 값 구하기----------------------------------
            If str이전예고일 = "0" Then

            Else
                '년월일 변화량 구하기
                dtm대상날짜 = Mid(str대상년월일, 1, 4) & "-" & Mid(str대상년월일, 5, 2) & "-" & Mid(str대상년월일, 7, 2)
                ' The notice date moves by the same day count as the task. For example, a task
                ' dragged three days later with a notice two days before it gets a notice date
                ' three days later, so it is still two days before. A value of "0" means no notice
                ' date and is left as is.
                dtm원본날짜 = Mid(str년월일, 1, 4) & "-" & Mid(str년월일, 5, 2) & "-" & Mid(str년월일, 7, 2)
                dtm이전이후원본 = Mid(str이전예고일, 1, 4) & "-" & Mid(str이전예고일, 5, 2) & "-" & Mid(str이전예고일, 7, 2)
                intDiff = DateDiff(DateInterval.Day, dtm원본날짜, dtm대상날짜)
                dtm이전이후 = DateAdd(DateInterval.Day, intDiff, dtm이전이후원본)
                str이전예고일 = Format(dtm이전이후.Year, "0000") & (Format(dtm이전이후.Month, "00")) & Format(dtm이전이후.Day, "00")

            End If
            '-----------------------------이후예고일 값 구하기----------------------------------
            If str이후예고일 = "0" Then

            Else
                '년월일 변화량 구하기
                dtm대상날짜 = Mid(str대상년월일, 1, 4) & "-" & Mid(str대상년월일, 5, 2) & "-" & Mid(str대상년월일, 7, 2)
                dtm원본날짜 = Mid(str년월일, 1, 4) & "-" & Mid(str년월일, 5, 2) & "-" & Mid(str년월일, 7, 2)
                dtm이전이후원본 = Mid(str이후예고일, 1, 4) & "-" & Mid(str이후예고일, 5, 2) & "-" & Mid(str이후예고일, 7, 2)
                intDiff = DateDiff(DateInterval.Day, dtm원본날짜, dtm대상날짜)
                dtm이전이후 = DateAdd(DateInterval.Day, intDiff, dtm이전이후원본)
                str이후예고일 = Format(dtm이전이후.Year, "0000") & (Format(dtm이전이후.Month, "00")) & Format(dtm이전이후.Day, "00")
            End If
            '------------------------알람유무 '1' 일 경우 알람테이블 옮기기--------------------
            '------------------------현재 getText 값으로 일정의 위치값 구하기-------------
            If str알람유무 = "0" Then

            Else
                ' Alarm rows are read only when the alarm flag is not "0". The new alarm row is
                ' written further down only when the flag is exactly "1".
                Reader_ID = db.ExecuteReader("Select * from T_Halalarm where str(f_일정코드) = '" & Str(tag_id) & "'")
                Try
                    Do While Reader_ID.Read
                        ' Rows whose minutes-before value is "000n" are skipped. Each qualifying
                        ' row overwrites the previous values, so the last one read is the one
                        ' copied. If none qualify, the alarm fields stay empty.
                        If Reader_ID.Item("f_알람몇분전") <> "000n" Then
                            '년월일 변화량 구하기
                            dtm대상날짜 = Mid(str대상년월일, 1, 4) & "-" & Mid(str대상년월일, 5, 2) & "-" & Mid(str대상년월일, 7, 2)
                            dtm원본날짜 = Mid(str년월일, 1, 4) & "-" & Mid(str년월일, 5, 2) & "-" & Mid(str년월일, 7, 2)
                            dtm이전이후원본 = Mid(Reader_ID.Item("f_알람시간"), 1, 4) & "-" & Mid(Reader_ID.Item("f_알람시간"), 5, 2) & "-" & Mid(Reader_ID.Item("f_알람시간"), 7, 2)
                            intDiff = DateDiff(DateInterval.Day, dtm원본날짜, dtm대상날짜)
                            dtm이전이후 = DateAdd(DateInterval.Day, intDiff, dtm이전이후원본)
                            ' Only the leading yyyymmdd part of the alarm time is shifted; the
                            ' characters from position 9 onward are copied unchanged.
                            str알람시간 = Format(dtm이전이후.Year, "0000") & (Format(dtm이전이후.Month, "00")) & Format(dtm이전이후.Day, "00") & Mid(Reader_ID.Item("f_알람시간"), 9, 14)
                            str알람몇분전 = Reader_ID.Item("f_알람몇분전")
                            str알람소리 = Reader_ID.Item("f_알람소리")
                        End If
                    Loop
                Finally
                    Reader_ID.Close()
                End Try

            End If
            '----------------------링크유무
            If Trim(str링크유무) = "1" Then
                코드 = 0
                '현재 일정 tag 값으로 일정 id 값 구하기
                Reader_ID = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(tag_id) & "'" & _
                                            " and  f_구분 = '일정' order by f_순서")
                ' Links arrive in f_순서 order and fill five slots in turn; a sixth or later link is
                ' not copied. A null link becomes an empty string, and an empty slot is not
                ' inserted later.
                Do While Reader_ID.Read
                    코드 = 코드 + 1
                    If 코드 = 1 Then
                        strLink1 = If(IsDBNull(Reader_ID.Item("f_링크")), "", Trim(Reader_ID.Item("f_링크")))
                    ElseIf 코드 = 2 Then
                        strLink2 = If(IsDBNull(Reader_ID.Item("f_링크")), "", Trim(Reader_ID.Item("f_링크")))
                    ElseIf 코드 = 3 Then
                        strLink3 = If(IsDBNull(Reader_ID.Item("f_링크")), "", Trim(Reader_ID.Item("f_링크")))
                    ElseIf 코드 = 4 Then
                        strLink4 = If(IsDBNull(Reader_ID.Item("f_링크")), "", Trim(Reader_ID.Item("f_링크")))
                    ElseIf 코드 = 5 Then
                        strLink5 = If(IsDBNull(Reader_ID.Item("f_링크")), "", Trim(Reader_ID.Item("f_링크")))
                    End If
                Loop
                Reader_ID.Close()


            End If


            ' The new task row gets the target date, all other source fields unchanged (including
            ' the entry timestamp), and f_삭제여부 '0'. Single quotes in the content are doubled so
            ' the literal stays intact.
            strSQL = "insert into T_Task " & _
                                    "(f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부," & _
                                    "f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" & _
                                    "values ('" & str대상년월일 & "','" & _
                                                str시분초 & "','" & _
                                                str내용.Replace("'", "''") & "','" & _
                                                str카테고리 & "','" & _
                                                str연결문자 & "','" & _
                                                str완료 & "','" & _
                                                str이전예고일 & "','" & _
                                                str이후예고일 & "','" & _
                                                str글자굵게 & "','" & _
                                                str글자색 & "','" & _
                                                str글자색여부 & "','" & _
                                                str알람유무 & "','" & _
                                                str링크유무 & "','" & _
                                                str종료시 & "','" & _
                                                str하루종일 & "','" & _
                                                str우선순위 & "','" & _
                                                str입력일시 & "','0','" & _
                                                str인명참여여부 & "')"
            id = db.ExecuteNonQuery(strSQL)

            If Trim(str링크유무) = "1" Then
                str함수 = "select max(f_id) from T_Task"
                ' The new task's id is taken as the largest f_id, which relies on the row just
                ' inserted having the highest id.
                int새일정ID = db.ExecuteScalar(str함수)
                If strLink1 <> "" Then
                    strSQL = "insert into T_Link " & _
                                            "(f_코드,f_링크,f_순서,f_구분)" & _
                                            "values ('{0}','{1}','{2}','{3}')"
                    ' Each slot keeps its own order number, so if slot 1 is empty, slot 2 is still
                    ' stored with order 2.
                    strSQL = String.Format(strSQL, int새일정ID, Replace(strLink1, "'", "''"), "1", "일정")
                    id = db.ExecuteNonQuery(strSQL)
                End If
                If strLink2 <> "" Then
                    strSQL = "insert into T_Link " & _
                                            "(f_코드,f_링크,f_순서,f_구분)" & _
                                            "values ('{0}','{1}','{2}','{3}')"
                    strSQL = String.Format(strSQL, int새일정ID, Replace(strLink2, "'", "''"), "2", "일정")
                    id = db.ExecuteNonQuery(strSQL)
                End If
                If strLink3 <> "" Then
                    strSQL = "insert into T_Link " & _
                                            "(f_코드,f_링크,f_순서,f_구분)" & _
                                            "values ('{0}','{1}','{2}','{3}')"
                    strSQL = String.Format(strSQL, int새일정ID, Replace(strLink3, "'", "''"), "3", "일정")
                    id = db.ExecuteNonQuery(strSQL)
                End If
                If strLink4 <> "" Then
                    strSQL = "insert into T_Link " & _
                                            "(f_코드,f_링크,f_순서,f_구분)" & _
                                            "values ('{0}','{1}','{2}','{3}')"
                    strSQL = String.Format(strSQL, int새일정ID, Replace(strLink4, "'", "''"), "4", "일정")
                    id = db.ExecuteNonQuery(strSQL)
                End If
                If strLink5 <> "" Then
                    strSQL = "insert into T_Link " & _
                                            "(f_코드,f_링크,f_순서,f_구분)" & _
                                            "values ('{0}','{1}','{2}','{3}')"
                    strSQL = String.Format(strSQL, int새일정ID, Replace(strLink5, "'", "''"), "5", "일정")
                    id = db.ExecuteNonQuery(strSQL)
                End If
            End If
            If str알람유무 = "1" Then
                str함수 = "select max(f_id) from T_Task"
                ' A single alarm row is written, using the values from the last qualifying source
                ' alarm row.
                int새일정ID = db.ExecuteScalar(str함수)
                strSQL = "insert into T_HalAlarm " & _
                                                            "(f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)" & _
                                                            "values ('{0}','{1}','{2}','{3}')"
                strSQL = String.Format(strSQL, int새일정ID, str알람시간, str알람몇분전, str알람소리)
                id = db.ExecuteNonQuery(strSQL)
            End If
            '--------------------- 주소록
            If str인명참여여부 = "1" Then
                str함수 = "select max(f_id) from T_Task"
                int새일정ID = db.ExecuteScalar(str함수)
                ' Each address-book entry of the source task is re-inserted under the new task id,
                ' with quotes in name and group doubled.
                Reader_ID = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(tag_id) & _
                                                    "' and f_구분 = '일정'")
                Do While Reader_ID.Read
                    strSQL = "insert into T_TaskJuso " & _
                                           "(f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)" & _
                                           "values ('{0}','{1}','{2}','{3}','{4}')"
                    strSQL = String.Format(strSQL, int새일정ID, Reader_ID.Item("f_주소록코드"), Reader_ID.Item("f_이름").ToString.Replace("'", "''"), Reader_ID.Item("f_그룹").ToString.Replace("'", "''"), "일정")
                    id = db.ExecuteNonQuery(strSQL)
                Loop
                Reader_ID.Close()

            End If

            ' Mode "1" leaves the source task in place, making this a copy. Mode "2" deletes the
            ' source alarm, link, address-book and task rows, child rows first. This runs only
            ' after every copy above has read from those rows.
            If Mid(imText, 3, 1) = "1" Then
            ElseIf Mid(imText, 3, 1) = "2" Then
                strSQL = "delete from T_Halalarm where str(f_일정코드) = '" & Str(tag_id) & "'"
                id = db.ExecuteNonQuery(strSQL)
                strSQL = "delete from T_Link where str(f_코드) = '" & Str(tag_id) & "'" & _
                                                    " and f_구분 = '일정'"
                id = db.ExecuteNonQuery(strSQL)
                strSQL = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(tag_id) & "'" & _
                                                    " and f_구분 = '일정'"
                id = db.ExecuteNonQuery(strSQL)
                strSQL = "delete from T_Task where str(f_id) = '" & Str(tag_id) & "'"
                id = db.ExecuteNonQuery(strSQL)
            End If

            '-----------------------------연결문자 값 변경
            If Trim(str연결문자) <> "" Then
                ' Tasks sharing a non-empty linking string are regrouped after the copy or move.
                ' If any non-deleted task in the group remains, the string becomes its first 20
                ' characters plus the latest remaining yyyymmdd. For example, moving the last task
                ' of a group later raises that suffix. The update matches the old string
                ' regardless of the deleted flag.
                Reader_ID = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & str연결문자 & "' and f_삭제여부 = '0'")
                If Reader_ID.Read Then
                    Dim str최대년월일 As String = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & str연결문자 & "' and f_삭제여부 = '0'")
                    Dim str변경연결문자 As String = Mid(str연결문자, 1, 20) & Mid(str최대년월일, 1, 4) & Mid(str최대년월일, 5, 2) & Mid(str최대년월일, 7, 2)
                    strSQL = "Update T_Task set " & _
                                            "f_연결문자 = '" & str변경연결문자 & "'" & _
                                            "where f_연결문자 = '" & str연결문자 & "'"
                    id = db.ExecuteNonQuery(strSQL)
                End If
                Reader_ID.Close()
            End If

            ' The calendar and today's alarm list are rebuilt so the copied or moved task appears
            ' at its new date.
            Call Calender_build()
            frmMain.grd오늘알람조회()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The wait cursor is restored before the error message so the form does not stay busy.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the clicked grid the form's SelectedGrid, which the double-click handler then uses.
    ''' Its row 0, column 5 date goes into WeekCalen.Tag.
    ''' </summary>
    Private Sub GrdDay_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectedGrid = sender
        WeekCalen.Tag = SelectedGrid.Rows.Item(0).Cells(5).Value
        If SelectedGrid.Rows.Count.ToString = 0 Then
            '선택일정이 없으면 나감

        Else
            ' Day and month memos are re-queried only while the left panel is shown, and each only
            ' if its checkbox is ticked.
            If blnLeftView Then

                If chkDayMemo.Checked = True Then
                    DayMemoQuery()
                End If
                If chkMonthMemo.Checked = True Then
                    MonthMemo조회()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clearing the selection on focus loss keeps only one day grid showing a selection at a time.
    ''' </summary>
    Private Sub GrdDay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        '삭제시에는 선택해제 막는다.
        '그렇지 않으면 빈문서가 화면에 나타나 버린다.
        If bln삭제중 = False Then
            CType(sender, DataGridView).ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' Picks which tooltip to show for the hovered cell. ToolTip1 is used for row 0 and ToolTipCell
    ''' for the other rows. The tooltip text is cleared for the column header, for a grid with only
    ''' row 0, and for null cells.
    ''' </summary>
    Private Sub GrdDay_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Dim intColumn As Integer = e.ColumnIndex
        Dim intROW As Integer = e.RowIndex
        Dim Target_Grid As DataGridView

        Target_Grid = sender
        '마우스커서 잡을 때
        ToolTip1.Active = False
        ' A count of 1 means the grid holds only row 0, so there is no task to describe.
        If Target_Grid.Rows.Count.ToString = 1 Then
            ToolTipCell.SetToolTip(Target_Grid, "")
            Exit Sub
        End If
        '첫리턴
        If intROW = -1 Then
            ToolTipCell.SetToolTip(Target_Grid, "")
            Exit Sub
        End If
        If IsDBNull(Target_Grid(intColumn, intROW).Value) Then
            ToolTipCell.SetToolTip(Target_Grid, "")
            Exit Sub
        End If
        ' Row 0 activates the general ToolTip1 and turns the cell tooltip off, so the two never
        ' show together.
        If intROW = 0 Then
            ToolTip1.Active = True
            ToolTipCell.Active = False
        Else
            ToolTip1.Active = False
            ToolTipCell.Active = True
            '종료형태이면
            If Mid(Target_Grid(2, intROW).Value, 1, 2) <> "02" Then
                ' Rows not starting with "02" show the cell's own text.
                ToolTipCell.SetToolTip(Target_Grid, Target_Grid(intColumn, intROW).Value)
            Else
                '종료형태가 아니면
                Dim str_id As String = Trim(Target_Grid(0, intROW).Value)
                Dim Reader_ID As OleDbDataReader
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                ' For "02" rows the full content is fetched from T_Task by the id in column 0,
                ' then wrapped by SetWidth to width 630 so long text fits the tooltip.
                Reader_ID = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(str_id) & "'")
                If Reader_ID.Read Then
                    ToolTipCell.SetToolTip(Target_Grid, SetWidth(Reader_ID.Item("f_일정내용"), Target_Grid.Font, 630, "주별화면"))
                End If
                Reader_ID.Close()
            End If
        End If
    End Sub

    Private Sub GrdDay_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Clearing the text and turning ToolTip1 off on leave stops a tip from lingering over the
        ' next cell.
        ToolTipCell.SetToolTip(CType(sender, DataGridView), "")
        ToolTip1.Active = False
    End Sub
    ''' <summary>
    ''' Uses the SelectedGrid from the last click. An empty grid does nothing. Otherwise the action
    ''' depends on the first selected row, as below.
    ''' </summary>
    Private Sub GrdDay_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intselectRow As Integer = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If SelectedGrid.Rows.Count.ToString = 0 Then
            '선택일정이 없을 때
            Exit Sub
        End If
        ' With no row selected, a new task is added. If the first selected row's column 2 starts
        ' with "02", that task is edited; any other row also leads to adding a new task.
        If intselectRow < 1 Then
            Call Add일정()
        Else
            '선택일정이 있을 때
            If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                Call Add일정()
            Else
                Call Edit일정()
            End If
        End If
    End Sub
End Class
