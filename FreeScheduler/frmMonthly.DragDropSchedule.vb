' Lets the user drag a schedule entry from one day grid of the monthly calendar to another,
' copying it when Ctrl is held and moving it otherwise. A mouse press on a day grid makes that
' grid the SelectedGrid and updates the month-change flag and the date picker. It then starts a
' drag whose text is the grid's Tag, a mode digit ("1" copy, "2" move) and the task id. The drop
' handler ignores drops on the source grid and passes the text to SUB일정to일정. That routine reads
' the task with its alarm, link and participant rows, inserts copies dated to the target grid's
' day, and deletes the originals on a move. It then rebuilds the calendar and the main form's
' alarm list.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every press in a day grid. It switches SelectedGrid to the pressed grid, keeps one
    ''' row selected, and starts a drag only for a plain single left click on a draggable row below
    ''' row 0.
    ''' </summary>
    Private Sub GrdDay_MouseDown(sender As Object, e As MouseEventArgs)
        Dim hti As DataGridView.HitTestInfo
        Dim str다른달여부 As String = ""
        Dim selCnt As Integer

        ' SelectedGrid is still the previously pressed grid here. On the first press, or if that
        ' grid has no rows, the exception is swallowed and the value stays "".
        Try
            str다른달여부 = SelectedGrid.Rows(0).Cells(5).Value
        Catch ex As Exception
        End Try

        SelectedGrid = sender

        ' Compares the first six characters (year and month) of the old and new grids' column 5
        ' dates. An empty previous value therefore always counts as a different month.
        If Mid(str다른달여부, 1, 6) <> Mid(SelectedGrid.Rows(0).Cells(5).Value, 1, 6) Then
            bln다른달날짜선택 = True
        Else
            bln다른달날짜선택 = False
        End If

        ' The row count is converted for the comparison, so this returns only when the grid has no
        ' rows.
        If SelectedGrid.Rows.Count.ToString = 0 Then Return

        selCnt = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

        ' With several rows selected, no drag starts and the selection is left untouched.
        If selCnt > 1 Then  '여러개 선택되어 있을 경우
            Exit Sub
        ElseIf selCnt < 1 Then '한개도 선택 되어 있지 않을 경우
            ' With nothing selected, row 0 is selected and the grid is focused. The picker is set
            ' from row 0's column 5 text read as yyyymmdd, e.g. "20240315" gives year 2024, month
            ' 3, day 15.
            SelectedGrid.ClearSelection()
            SelectedGrid.Rows(0).Selected = True
            SelectedGrid.Select()
            DayClick_plag = True
            DtpMdate.Value = New Date(Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 1, 4)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 5, 2)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 7, 2)))
        End If

        ' Right clicks and double clicks never start a drag, though the selection work above has
        ' already run.
        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        If e.Clicks = 2 Then Exit Sub

        hti = SelectedGrid.HitTest(e.X, e.Y)

        ' Row 0 is the row whose column 5 carries the grid's date; it is never dragged.
        If hti.RowIndex = 0 Then Exit Sub

        ' RowIndex is -1 when the press lands outside any row.
        If hti.RowIndex <> -1 Then
            ' Only rows whose column 2 text starts with "02" can be dragged.
            If Mid(SelectedGrid(2, hti.RowIndex).Value, 1, 2) <> "02" Then Exit Sub
            Dim strDrag As String
            If My.Computer.Keyboard.CtrlKeyDown Then
                ' Drag text is Tag, then the mode digit, then the column 0 id. The receiving side
                ' reads the mode as the third character and the id as everything after it, so this
                ' layout assumes a two-character Tag.
                strDrag = SelectedGrid.Tag & "1" & SelectedGrid(0, hti.RowIndex).Value
                SelectedGrid.DoDragDrop(strDrag, DragDropEffects.Copy)
            Else
                strDrag = SelectedGrid.Tag & "2" & SelectedGrid(0, hti.RowIndex).Value
                SelectedGrid.DoDragDrop(strDrag, DragDropEffects.Move)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses the cursor effect from the Ctrl key at the moment the drag enters. Non-text data
    ''' gets no effect, so it cannot be dropped.
    ''' </summary>
    Private Sub GrdDay_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.Text) And My.Computer.Keyboard.CtrlKeyDown Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub GrdDay_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        ' The first two characters of the text are the source grid's Tag. Dropping back onto the
        ' same grid therefore does nothing.
        If Microsoft.VisualBasic.Left(e.Data.GetData(DataFormats.Text).ToString, 2) <> sender.Tag Then
            Call SUB일정to일정(e.Data.GetData(DataFormats.Text).ToString, sender)
        End If
    End Sub

    ''' <summary>
    ''' Copies or moves the task whose id is in imText onto the day in TargetGrid's row 0 column 5,
    ''' along with its alarm, links and participants. Any exception restores the cursor and shows a
    ''' message box. Statements already executed before the failure are not undone here.
    ''' </summary>
    Sub SUB일정to일정(ByVal imText As String, ByVal TargetGrid As DataGridView)
        Try
            Dim tagNam As Short

            Dim il_ld_str일정내용 As String
            Dim il_ld_str년월일 As String
            Dim il_ld_str시분초 As String
            Dim il_ld_str이전예고일 As String
            Dim il_ld_str이후예고일 As String
            Dim il_ld_str알람유무 As String
            Dim il_ld_str알람시간 As String
            Dim il_ld_str알람몇분전 As String
            Dim il_ld_str알람소리 As String
            Dim il_ld_str연결문자 As String
            Dim il_ld_str카테고리 As String
            Dim il_ld_str입력일시 As String  '입력일시
            Dim il_ld_str글자굵게 As String
            Dim il_ld_str글자색 As String
            Dim il_ld_str글자색여부 As String
            Dim il_ld_str우선순위 As String
            Dim il_ld_str완료 As String
            Dim il_ld_str종료시간 As String
            Dim il_ld_str하루종일 As String
            Dim il_ld_str링크1 As String
            Dim il_ld_str링크2 As String
            Dim il_ld_str링크3 As String
            Dim il_ld_str링크4 As String
            Dim il_ld_str링크5 As String
            Dim il_ld_str링크유무 As String
            Dim il_ld_str인명참여여부 As String

            il_ld_str일정내용 = ""
            il_ld_str카테고리 = ""
            il_ld_str이전예고일 = ""
            il_ld_str이후예고일 = ""
            il_ld_str알람유무 = ""
            il_ld_str알람시간 = ""
            il_ld_str연결문자 = ""
            il_ld_str알람몇분전 = ""
            il_ld_str알람소리 = ""
            il_ld_str완료 = ""
            il_ld_str시분초 = ""
            il_ld_str종료시간 = ""
            il_ld_str하루종일 = ""
            il_ld_str년월일 = ""
            il_ld_str링크1 = ""
            il_ld_str링크2 = ""
            il_ld_str링크3 = ""
            il_ld_str링크4 = ""
            il_ld_str링크5 = ""
            il_ld_str입력일시 = ""
            il_ld_str글자굵게 = ""
            il_ld_str글자색 = ""
            il_ld_str글자색여부 = ""
            il_ld_str우선순위 = ""
            il_ld_str링크유무 = ""
            il_ld_str인명참여여부 = ""

            ' Strips the two-character Tag and the mode digit. For example, "072153" yields the id
            ' "153".
            Dim il_ld_str속성 As String = Microsoft.VisualBasic.Right(imText, Len(imText) - 3)


            If db_Open_Plag = False Then DbOpen()
            Me.Cursor = Cursors.WaitCursor

            Dim reader_sub As OleDbDataReader

            ' Both sides are passed through Str, so the numeric id and the text id are compared in
            ' the same textual form.
            reader_sub = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(il_ld_str속성) & "'")

            Try
                ' If no row is found, every field keeps its empty default.
                If reader_sub.Read = True Then
                    il_ld_str일정내용 = reader_sub("f_일정내용")
                    il_ld_str년월일 = reader_sub("f_년월일")
                    il_ld_str시분초 = reader_sub("f_시분초")
                    il_ld_str이전예고일 = reader_sub("f_이전예고일")
                    il_ld_str이후예고일 = reader_sub("f_이후예고일")
                    il_ld_str알람유무 = reader_sub("f_알람유무")
                    il_ld_str연결문자 = reader_sub("f_연결문자")
                    il_ld_str카테고리 = reader_sub("f_카테고리")
                    il_ld_str입력일시 = reader_sub("f_입력일시")
                    il_ld_str글자굵게 = reader_sub("f_글자굵게")
                    il_ld_str글자색 = reader_sub("f_글자색")
                    ' A null font-colour flag becomes "0". The participant flag below is handled
                    ' the same way.
                    If IsDBNull(reader_sub("f_글자색여부")) Then
                        il_ld_str글자색여부 = "0"
                    Else
                        il_ld_str글자색여부 = Trim(reader_sub("f_글자색여부"))
                    End If
                    il_ld_str우선순위 = reader_sub("f_우선순위")
                    il_ld_str완료 = reader_sub("f_완료")
                    il_ld_str종료시간 = reader_sub("f_종료시간")
                    il_ld_str하루종일 = reader_sub("f_하루종일")
                    il_ld_str링크유무 = reader_sub("f_링크유무")
                    If IsDBNull(reader_sub("f_인명참여여부")) Then
                        il_ld_str인명참여여부 = "0"
                    Else
                        il_ld_str인명참여여부 = Trim(reader_sub("f_인명참여여부"))
                    End If
                End If
            Finally
                reader_sub.Close()
            End Try

            ' Rebuilds yyyymmdd from the first eight characters of the target grid's date cell.
            ' This becomes the new task's f_년월일.
            Dim strTarget As String = Mid(TargetGrid(5, 0).Value, 1, 4) & Mid(TargetGrid(5, 0).Value, 5, 2) & Mid(TargetGrid(5, 0).Value, 7, 2)
            Dim Check_Date As Date
            Dim strFirstTargetDate As Date
            Dim iElapsedDay As Integer
            Dim AddedDate As DateTime


            ' "0" means there is no notice day. Otherwise the notice day is shifted by the number
            ' of days between the task's own date and the target date. For example, a task on the
            ' 10th dragged to the 15th gives 5 days, so a notice day on the 8th becomes the 13th.
            If il_ld_str이전예고일 = "0" Then
            Else
                Check_Date = CDate(Mid(strTarget, 1, 4) & "-" & Mid(strTarget, 5, 2) & "-" & Mid(strTarget, 7, 2))
                strFirstTargetDate = CDate(Mid(il_ld_str년월일, 1, 4) & "-" & Mid(il_ld_str년월일, 5, 2) & "-" & Mid(il_ld_str년월일, 7, 2))
                AddedDate = CDate(Mid(il_ld_str이전예고일, 1, 4) & "-" & Mid(il_ld_str이전예고일, 5, 2) & "-" & Mid(il_ld_str이전예고일, 7, 2))
                iElapsedDay = DateDiff(DateInterval.Day, strFirstTargetDate, Check_Date)
                AddedDate = DateAdd(DateInterval.Day, iElapsedDay, AddedDate)
                il_ld_str이전예고일 = Format(AddedDate.Year, "0000") & Format(AddedDate.Month, "00") & Format(AddedDate.Day, "00")
            End If

            ' Same shift as above, applied to the later notice day.
            If il_ld_str이후예고일 = "0" Then
            Else
                Check_Date = CDate(Mid(strTarget, 1, 4) & "-" & Mid(strTarget, 5, 2) & "-" & Mid(strTarget, 7, 2))
                strFirstTargetDate = CDate(Mid(il_ld_str년월일, 1, 4) & "-" & Mid(il_ld_str년월일, 5, 2) & "-" & Mid(il_ld_str년월일, 7, 2))
                AddedDate = CDate(Mid(il_ld_str이후예고일, 1, 4) & "-" & Mid(il_ld_str이후예고일, 5, 2) & "-" & Mid(il_ld_str이후예고일, 7, 2))
                iElapsedDay = DateDiff(DateInterval.Day, strFirstTargetDate, Check_Date)
                AddedDate = DateAdd(DateInterval.Day, iElapsedDay, AddedDate)
                il_ld_str이후예고일 = Format(AddedDate.Year, "0000") & Format(AddedDate.Month, "00") & Format(AddedDate.Day, "00")
            End If

            ' With alarms on, each alarm row for the task is read. The rows are processed in a
            ' loop, but each pass overwrites the same variables, so only the last row whose
            ' f_알람몇분전 is not "000n" is kept for the single alarm inserted later.
            If il_ld_str알람유무 = "0" Then

            Else
                reader_sub = db.ExecuteReader("Select * from T_Halalarm where str(f_일정코드) = '" & Str(il_ld_str속성) & "'")
                Try
                    While reader_sub.Read = True
                        If reader_sub("f_알람몇분전") <> "000n" Then
                            Check_Date = CDate(Mid(strTarget, 1, 4) & "-" & Mid(strTarget, 5, 2) & "-" & Mid(strTarget, 7, 2))
                            strFirstTargetDate = CDate(Mid(il_ld_str년월일, 1, 4) & "-" & Mid(il_ld_str년월일, 5, 2) & "-" & Mid(il_ld_str년월일, 7, 2))
                            AddedDate = CDate(Mid(reader_sub("f_알람시간"), 1, 4) & "-" & Mid(reader_sub("f_알람시간"), 5, 2) & "-" & Mid(reader_sub("f_알람시간"), 7, 2))
                            iElapsedDay = DateDiff(DateInterval.Day, strFirstTargetDate, Check_Date)
                            AddedDate = DateAdd(DateInterval.Day, iElapsedDay, AddedDate)
                            ' The date part of the alarm time is shifted by the same day count.
                            ' Characters from position 9 onward (up to 14 of them) are kept
                            ' unchanged.
                            il_ld_str알람시간 = Format(AddedDate.Year, "0000") & Format(AddedDate.Month, "00") & Format(AddedDate.Day, "00") & Mid(reader_sub("f_알람시간"), 9, 14)
                            il_ld_str알람몇분전 = reader_sub("f_알람몇분전")
                            il_ld_str알람소리 = reader_sub("f_알람소리")
                        End If
                    End While
                Finally
                    reader_sub.Close()
                End Try
            End If


            ' Links are read in f_순서 order into at most five slots. Rows beyond the fifth are
            ' ignored, and a null link becomes "".
            If Trim(il_ld_str링크유무) = "1" Then
                tagNam = 0
                reader_sub = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(il_ld_str속성) & "' and  f_구분 = '일정' order by f_순서")
                While reader_sub.Read = True
                    tagNam = tagNam + 1
                    If tagNam = 1 Then
                        il_ld_str링크1 = If(IsDBNull(reader_sub("f_링크")), "", Trim(reader_sub("f_링크")))
                    ElseIf tagNam = 2 Then
                        il_ld_str링크2 = If(IsDBNull(reader_sub("f_링크")), "", Trim(reader_sub("f_링크")))
                    ElseIf tagNam = 3 Then
                        il_ld_str링크3 = If(IsDBNull(reader_sub("f_링크")), "", Trim(reader_sub("f_링크")))
                    ElseIf tagNam = 4 Then
                        il_ld_str링크4 = If(IsDBNull(reader_sub("f_링크")), "", Trim(reader_sub("f_링크")))
                    ElseIf tagNam = 5 Then
                        il_ld_str링크5 = If(IsDBNull(reader_sub("f_링크")), "", Trim(reader_sub("f_링크")))
                    End If
                End While
                reader_sub.Close()
            End If

            Dim strSQL As String

            ' The new row keeps every original field except the date, which becomes strTarget, and
            ' the delete flag, which becomes '0'. Only the content and category have their single
            ' quotes doubled.
            strSQL = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" _
                   & "values ('" & strTarget & "','" & il_ld_str시분초 & "','" & il_ld_str일정내용.Replace("'", "''") & "','" & Replace(il_ld_str카테고리, "'", "''") & "','" & il_ld_str연결문자 & "','" _
                   & il_ld_str완료 & "','" & il_ld_str이전예고일 & "','" & il_ld_str이후예고일 & "','" & il_ld_str글자굵게 & "','" & il_ld_str글자색 & "','" & il_ld_str글자색여부 & "','" & il_ld_str알람유무 & "','" & il_ld_str링크유무 & "','" & il_ld_str종료시간 & "','" & il_ld_str하루종일 & "','" & il_ld_str우선순위 & "','" & il_ld_str입력일시 & "','0','" & il_ld_str인명참여여부 & "')"

            Dim res As Integer

            res = db.ExecuteNonQuery(strSQL)

            Dim strSQL_tmp As String
            Dim intTaskID As Integer
            Dim intHalID As Integer

            ' The new task's id is taken as the largest f_id. This relies on the row just inserted
            ' having the highest id.
            If Trim(il_ld_str링크유무) = "1" Then
                strSQL_tmp = "select max(f_id) from T_Task"
                intTaskID = db.ExecuteScalar(strSQL_tmp)
                If il_ld_str링크1 <> "" Then
                    ' Each non-empty slot keeps its slot number as f_순서. A blank slot leaves a gap
                    ' in the numbering.
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", intTaskID, Replace(il_ld_str링크1, "'", "''"), "1", "일정")
                    res = db.ExecuteNonQuery(strSQL)
                End If
                If il_ld_str링크2 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", intTaskID, Replace(il_ld_str링크2, "'", "''"), "2", "일정")
                    res = db.ExecuteNonQuery(strSQL)
                End If
                If il_ld_str링크3 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", intTaskID, Replace(il_ld_str링크3, "'", "''"), "3", "일정")
                    res = db.ExecuteNonQuery(strSQL)
                End If
                If il_ld_str링크4 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", intTaskID, Replace(il_ld_str링크4, "'", "''"), "4", "일정")
                    res = db.ExecuteNonQuery(strSQL)
                End If
                If il_ld_str링크5 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", intTaskID, Replace(il_ld_str링크5, "'", "''"), "5", "일정")
                    res = db.ExecuteNonQuery(strSQL)
                End If
            End If

            ' Only the flag value "1" recreates the alarm. It uses the shifted time and the last
            ' qualifying alarm row chosen above.
            If il_ld_str알람유무 = "1" Then
                strSQL_tmp = "select max(f_id) from T_Task"
                intHalID = db.ExecuteScalar(strSQL_tmp)
                strSQL = String.Format("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values ('{0}','{1}','{2}','{3}')", intHalID, il_ld_str알람시간, il_ld_str알람몇분전, Replace(il_ld_str알람소리, "'", "''"))
                res = db.ExecuteNonQuery(strSQL)
            End If

            ' Participant rows are read from the original task and reinserted under the new id.
            ' This must happen before a move deletes the originals.
            If il_ld_str인명참여여부 = "1" Then
                strSQL_tmp = "select max(f_id) from T_Task"
                intTaskID = db.ExecuteScalar(strSQL_tmp)
                reader_sub = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(il_ld_str속성) & "' and f_구분 = '일정'")
                While reader_sub.Read = True
                    strSQL = String.Format("insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)values ('{0}','{1}','{2}','{3}','{4}')", intTaskID, reader_sub("f_주소록코드"), Replace(reader_sub("f_이름").ToString, "'", "''"), Replace(reader_sub("f_그룹").ToString, "'", "''"), "일정")
                    res = db.ExecuteNonQuery(strSQL)
                End While
                reader_sub.Close()
            End If

            ' Copy mode leaves the source task in place.
            If Mid(imText, 3, 1) = "1" Then  '복사
            ElseIf Mid(imText, 3, 1) = "2" Then  '이동

                ' Move mode deletes the child rows first and then the source task, all matched by
                ' the old id. This runs only after every copy above has been made.
                strSQL = "delete from T_Halalarm where str(f_일정코드) = '" & Str(il_ld_str속성) & "'"
                res = db.ExecuteNonQuery(strSQL)

                strSQL = "delete from T_Link where str(f_코드) = '" & Str(il_ld_str속성) & "' and f_구분 = '일정'"
                res = db.ExecuteNonQuery(strSQL)

                strSQL = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(il_ld_str속성) & "' and f_구분 = '일정'"
                res = db.ExecuteNonQuery(strSQL)

                strSQL = "delete from T_Task where str(f_id) = '" & Str(il_ld_str속성) & "'"
                res = db.ExecuteNonQuery(strSQL)
            End If

            ' Tasks sharing a non-empty link code are re-keyed if any undeleted task still carries
            ' the code. The code's first 20 characters are kept and the latest f_년월일 among those
            ' tasks is appended. For example, if the latest is "20240320", the code becomes its
            ' first 20 characters followed by "20240320".
            If Trim(il_ld_str연결문자) <> "" Then
                reader_sub = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & il_ld_str연결문자 & "' and f_삭제여부 = '0'")
                If reader_sub.Read = True Then
                    Dim strLastedDay As String = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & il_ld_str연결문자 & "' and f_삭제여부 = '0'")
                    Dim strConn As String = Mid(il_ld_str연결문자, 1, 20) & Mid(strLastedDay, 1, 4) & Mid(strLastedDay, 5, 2) & Mid(strLastedDay, 7, 2)
                    ' The update matches the old code without checking f_삭제여부, so deleted rows
                    ' with that code are re-keyed too.
                    strSQL = "Update T_Task set f_연결문자 = '" & strConn & "'" & "where f_연결문자 = '" & il_ld_str연결문자 & "'"
                    res = db.ExecuteNonQuery(strSQL)
                End If
                reader_sub.Close()
            End If

            ' Redraws the calendar around the picker's date so the copied or moved task appears
            ' and a moved original disappears.
            Call Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)

            ' Refreshes the main form's today-alarm grid, since an alarm may have been inserted or
            ' deleted.
            frmMain.grd오늘알람조회()

            Me.Cursor = Cursors.Default


        Catch ex As Exception
            ' Restores the cursor that was set to waiting before the database work, then shows the
            ' error text.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
