' Copies a stored schedule entry into a new T_Task row, handles a menu command that gathers the
' selected task rows for the move dialog, shows cell tooltips on three grids, and applies memo-box
' wrap and scroll-bar menu settings. The copy reads the source task, its alarm, links and
' participant rows, then writes new rows keyed to the new task id and refreshes this form's task
' grid and the main form's alarm list. All database work goes through the shared db object, which
' is opened on demand when Db_Open_Plag is False. The tooltip handlers share one ToolTipCell and
' clear its text on mouse leave, so text from one cell never stays on the next.
Imports System.Data.OleDb

Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one copy of task strid: it loads every column into local strings, shifts the notice
    ''' and alarm dates, inserts the new task, then inserts links, one alarm and participants under
    ''' the id returned by max(f_id). The statements run one after another with no transaction, so
    ''' an error part way through leaves the rows already written and only shows the message from
    ''' the Catch block.
    ''' </summary>
    Public Sub SUB일정복사(ByVal strid As String, ByVal selectGrd As DataGridView)
        Dim li_count As Int16
        Dim dt예고입력, dt우선입력, dt현재입력 As Date
        Dim imsiohdate As String
        Dim strIlyudate, strIlmoonname, strYebogoil, strYehuyebogoil, strImpgubun, strLink1, strLink3, strLink4 As String
        Dim strYullink, strManguemnyun, strLink5, strManguesi As String
        Dim strAlhalnyun, strHalalram, strAlhaltime, strAlhaltimeBefore, strHalallamsound, strLastupdate, strLinkstate As String
        Dim strCategory, StrBold, Strcolor, strcolorstate, strTaskcompletestate As String
        Dim strLink2 As String
        Dim strEndTime, strAllday, strinmyungset As String

        Dim strSQL As String
        Dim strSQL11 As String
        Dim li_ret As Integer

        Dim reader As OleDbDataReader = Nothing
        Dim vEveCount, vAftCount, vCount As Integer

        Try

            ' Each value starts as an empty string, so the insert text can still be built for
            ' parts the source row or the later lookups never fill, such as unused link slots or
            ' an absent alarm.
            strIlmoonname = ""
            strCategory = ""
            strYebogoil = ""
            strYehuyebogoil = ""
            strAlhalnyun = ""
            strAlhaltimeBefore = ""
            strYullink = ""
            strHalalram = ""
            strHalallamsound = ""
            strAllday = ""
            strEndTime = ""
            strLinkstate = ""
            strLink1 = ""
            strLink2 = ""
            strLink3 = ""
            strLink4 = ""
            strLink5 = ""
            strLastupdate = ""
            StrBold = ""
            Strcolor = ""
            strImpgubun = ""
            strManguemnyun = ""
            strAlhaltime = ""
            strTaskcompletestate = ""
            strIlyudate = ""
            strManguesi = ""
            strSQL11 = ""
            strinmyungset = ""
            strcolorstate = ""

            ' The shared connection is opened only on first need, and the other database handlers
            ' here do the same.
            If Db_Open_Plag = False Then DbOpen()

            Me.Cursor = Cursors.WaitCursor

            ' 업무일정 조회
            '-------------------------------------------------------
            reader = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(strid) & "'")
            ' Both sides of the match go through Str, which in VB and in Access SQL puts a leading
            ' space before a non-negative number, so the text forms of the id line up. If no row
            ' matches, every field stays empty, and the notice-date branch below fails to convert
            ' an empty date; the Catch block then reports that error.
            If reader.Read Then
                strIlmoonname = reader.Item("f_일정내용")
                strIlyudate = reader.Item("f_년월일")
                strManguesi = reader.Item("f_시분초")
                strYebogoil = reader.Item("f_이전예고일")
                strYehuyebogoil = reader.Item("f_이후예고일")
                strAlhalnyun = reader.Item("f_알람유무")
                strYullink = reader.Item("f_연결문자")
                strCategory = reader.Item("f_카테고리")
                strLastupdate = reader.Item("f_입력일시")
                StrBold = reader.Item("f_글자굵게")
                Strcolor = reader.Item("f_글자색")

                ' Only the colour flag and the participant flag are null-checked and default to
                ' "0". A null in any other column fails the conversion to String and is reported
                ' by the Catch block.
                If IsDBNull(reader.Item("f_글자색여부")) Then
                    strcolorstate = "0"
                Else
                    strcolorstate = Trim(reader.Item("f_글자색여부"))
                End If
                strImpgubun = reader.Item("f_우선순위")
                strTaskcompletestate = reader.Item("f_완료")
                strEndTime = reader.Item("f_종료시간")
                strAllday = reader.Item("f_하루종일")
                strLinkstate = reader.Item("f_링크유무")

                If IsDBNull(reader.Item("f_인명참여여부")) Then
                    strinmyungset = "0"
                Else
                    strinmyungset = Trim(reader.Item("f_인명참여여부"))
                End If

            End If

            ' The reader must be closed before db runs the next query, which reuses the same
            ' variable.
            reader.Close()


            ' 예고일자 처리 : 날짜를 계산하여 ... 계산된 날자로 .... 일정에 대한 날자 차이 일수로 계산하여 처리할 것
            '--------------------------------------------------------------------------------------------------

            imsiohdate = strIlyudate

            ' 이전예고일
            If strYebogoil = "0" Then
            Else
                ' "0" means no notice date is set. Otherwise each yyyyMMdd string is turned into a
                ' yyyy-MM-dd text that converts to a Date. The offset is the day count from the
                ' source date to the copy date (imsiohdate). Because imsiohdate is assigned the
                ' source date, the offset here is 0 and the notice date is written back unchanged.
                dt우선입력 = Mid(imsiohdate, 1, 4) & "-" & Mid(imsiohdate, 5, 2) & "-" & Mid(imsiohdate, 7, 2)

                dt현재입력 = Mid(strIlyudate, 1, 4) & "-" & Mid(strIlyudate, 5, 2) & "-" & Mid(strIlyudate, 7, 2)

                dt예고입력 = Mid(strYebogoil, 1, 4) & "-" & Mid(strYebogoil, 5, 2) & "-" & Mid(strYebogoil, 7, 2)

                ' ("D: 일수차이, d: 날짜차이 구함
                vEveCount = DateDiff(DateInterval.Day, dt현재입력, dt우선입력)

                ' 예고일 계산처리(이전예고일)
                dt현재입력 = DateAdd(DateInterval.Day, vEveCount, dt예고입력)

                ' The shifted date is rebuilt as a zero-padded 8-digit yyyyMMdd string, the same
                ' form as the stored value.
                strYebogoil = Format(dt현재입력.Year, "0000") + Format(dt현재입력.Month, "00") + Format(dt현재입력.Day, "00")

            End If

            ' 이후예고일
            If strYehuyebogoil = "0" Then
            Else
                ' The after-notice date gets the same treatment as the before-notice date: it is
                ' skipped on "0" and otherwise shifted by the day offset between the source and
                ' copy dates.
                dt우선입력 = Mid(imsiohdate, 1, 4) & "-" & Mid(imsiohdate, 5, 2) & "-" & Mid(imsiohdate, 7, 2)

                dt현재입력 = Mid(strIlyudate, 1, 4) & "-" & Mid(strIlyudate, 5, 2) & "-" & Mid(strIlyudate, 7, 2)

                dt예고입력 = Mid(strYehuyebogoil, 1, 4) & "-" & Mid(strYehuyebogoil, 5, 2) & "-" & Mid(strYehuyebogoil, 7, 2)

                ' ("D: 일수차이, d: 날짜차이 구함
                vAftCount = DateDiff(DateInterval.Day, dt현재입력, dt우선입력)
                ' 예고일 계산처리(이후예고일)
                dt현재입력 = DateAdd(DateInterval.Day, vAftCount, dt예고입력)
                strYehuyebogoil = Format(dt현재입력.Year, "0000") + Format(dt현재입력.Month, "00") + Format(dt현재입력.Day, "00")

            End If

            '  알림주기 조회
            '---------------------------------------------------
            If strAlhalnyun = "0" Then
            Else
                ' This runs for any alarm flag other than "0", but an alarm row is only written
                ' back when the flag is exactly "1".
                reader = db.ExecuteReader("Select * from T_Halalarm where str(f_일정코드) = '" & Str(strid) & "'")
                While reader.Read
                    ' Rows whose minutes-before value is "000n" are skipped. Each remaining row
                    ' overwrites the same three variables, so only the last such row read reaches
                    ' the insert.
                    If reader.Item("f_알람몇분전") <> "000n" Then
                        ' 알림 날자 계산처리
                        dt우선입력 = Mid(imsiohdate, 1, 4) & "-" & Mid(imsiohdate, 5, 2) & "-" & Mid(imsiohdate, 7, 2)

                        ' 일정의 날자와 알림날자의 차이를 계산하여 적용 처리
                        '-------------------------------------------------------------

                        dt현재입력 = Mid(strIlyudate, 1, 4) & "-" & Mid(strIlyudate, 5, 2) & "-" & Mid(strIlyudate, 7, 2)

                        dt예고입력 = Mid(reader.Item("f_알람시간"), 1, 4) & "-" & Mid(reader.Item("f_알람시간"), 5, 2) & "-" & Mid(reader.Item("f_알람시간"), 7, 2)

                        vCount = DateDiff(DateInterval.Day, dt현재입력, dt우선입력)
                        dt현재입력 = DateAdd(DateInterval.Day, vCount, dt예고입력)
                        ' Mid from position 9 keeps whatever follows the 8-digit date in f_알람시간,
                        ' up to 14 characters, and appends it to the shifted date.
                        strAlhaltimeBefore = Format(dt현재입력.Year, "0000") + Format(dt현재입력.Month, "00") + Format(dt현재입력.Day, "00") + Mid(reader.Item("f_알람시간"), 9, 14)
                        strHalalram = reader.Item("f_알람몇분전")
                        strHalallamsound = reader.Item("f_알람소리")
                    End If
                End While

                reader.Close()
            End If

            '  링크 처리
            '-------------------------------------
            If Trim(strLinkstate) = "1" Then
                ' li_count numbers the links in the order f_순서 returns them, and each of the first
                ' five goes into its own slot variable.
                li_count = 0

                ' Any link past the fifth is read but not kept, and a null link becomes an empty
                ' string so the copy step can skip it.
                reader = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strid) & "' and  f_구분 = '일정' order by f_순서")
                While reader.Read
                    li_count = li_count + 1
                    If li_count = 1 Then
                        strLink1 = If(IsDBNull(reader.Item("f_링크")), "", Trim(reader.Item("f_링크")))
                    ElseIf li_count = 2 Then
                        strLink2 = If(IsDBNull(reader.Item("f_링크")), "", Trim(reader.Item("f_링크")))
                    ElseIf li_count = 3 Then
                        strLink3 = If(IsDBNull(reader.Item("f_링크")), "", Trim(reader.Item("f_링크")))
                    ElseIf li_count = 4 Then
                        strLink4 = If(IsDBNull(reader.Item("f_링크")), "", Trim(reader.Item("f_링크")))
                    ElseIf li_count = 5 Then
                        strLink5 = If(IsDBNull(reader.Item("f_링크")), "", Trim(reader.Item("f_링크")))
                    End If

                End While

                reader.Close()
            End If

            '  업무일정 입력
            '-------------------------------------------------
            strSQL = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" _
                   & "values ('" & Replace(imsiohdate, "'", "''") & "','" & Replace(strManguesi, "'", "''") & "','" & strIlmoonname.Replace("'", "''") & "','" & Replace(strCategory, "'", "''") & "','" & Replace(strYullink, "'", "''") & "','" _
                   & Replace(strTaskcompletestate, "'", "''") & "','" & Replace(strYebogoil, "'", "''") & "','" & Replace(strYehuyebogoil, "'", "''") & "','" & Replace(StrBold, "'", "''") & "','" _
                   & Replace(Strcolor, "'", "''") & "','" & Replace(strcolorstate, "'", "''") & "','" & Replace(strAlhalnyun, "'", "''") & "','" & Replace(strLinkstate, "'", "''") & "','" & Replace(strEndTime, "'", "''") & "','" & Replace(strAllday, "'", "''") & "','" & Replace(strImpgubun, "'", "''") & "','" & Replace(strLastupdate, "'", "''") & "','0','" & Replace(strinmyungset, "'", "''") & "')"

            ' The copy always gets f_삭제여부 '0' and keeps the source's f_입력일시. Embedded apostrophes
            ' are doubled so the quoted values stay inside their SQL literals.
            li_ret = db.ExecuteNonQuery(strSQL)


            ' The new row's id is taken as the highest f_id in T_Task, which treats the row just
            ' inserted as holding the top id.
            If strLinkstate = "1" Then
                ' 입력된 최대 일련번호 조회
                Dim lngIDMax As Integer
                strSQL11 = "select max(f_id) from T_Task"
                lngIDMax = db.ExecuteScalar(strSQL11)

                ' Empty slots are skipped, and each link keeps its slot number as f_순서. For
                ' example, with slots 1 and 3 filled, rows are written with orders "1" and "3".
                If strLink1 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" _
                   & "values ('{0}','{1}','{2}','{3}')", lngIDMax, Replace(strLink1, "'", "''"), "1", "일정")
                    li_ret = db.ExecuteNonQuery(strSQL)
                End If

                If strLink2 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" _
                  & "values ('{0}','{1}','{2}','{3}')", lngIDMax, Replace(strLink2, "'", "''"), "2", "일정")
                    li_ret = db.ExecuteNonQuery(strSQL)
                End If

                If strLink3 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" _
                 & "values ('{0}','{1}','{2}','{3}')", lngIDMax, Replace(strLink3, "'", "''"), "3", "일정")
                    li_ret = db.ExecuteNonQuery(strSQL)
                End If

                If strLink4 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" _
                  & "values ('{0}','{1}','{2}','{3}')", lngIDMax, Replace(strLink4, "'", "''"), "4", "일정")
                    li_ret = db.ExecuteNonQuery(strSQL)
                End If

                If strLink5 <> "" Then
                    strSQL = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" _
                 & "values ('{0}','{1}','{2}','{3}')", lngIDMax, Replace(strLink5, "'", "''"), "5", "일정")
                    li_ret = db.ExecuteNonQuery(strSQL)
                End If

            End If


            '  알림 입력
            '--------------------------------------------
            If strAlhalnyun = "1" Then
                ' 입력된 최대 ID 에 해당하는 번호로 처리
                Dim lngIDMax As Integer
                ' At most one alarm row is written, built from the last non-"000n" alarm read
                ' earlier.
                strSQL11 = "select max(f_id) from T_Task"
                lngIDMax = db.ExecuteScalar(strSQL11)

                ' If no alarm row was kept earlier, the time, minutes and sound values are still
                ' empty strings when this row is written.
                strSQL = String.Format("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)" _
               & "values ('{0}','{1}','{2}','{3}')", lngIDMax, Replace(strAlhaltimeBefore, "'", "''"), Replace(strHalalram, "'", "''"), Replace(strHalallamsound, "'", "''"))
                li_ret = db.ExecuteNonQuery(strSQL)

            End If


            '  일정참여자 입력 : 참고인명을 위한 테이블
            '-----------------------------------------------------------
            If strinmyungset = "1" Then

                Dim lngIDMax As Integer
                strSQL11 = "select max(f_id) from T_Task"
                lngIDMax = db.ExecuteScalar(strSQL11)

                ' Every participant row of the source task with 구분 '일정' is re-inserted under the
                ' new id. Values are taken with ToString, so nulls become empty strings.
                reader = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(strid) & "' and f_구분 = '일정'")
                While reader.Read
                    strSQL = String.Format("insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)" _
                   & "values ('{0}','{1}','{2}','{3}','{4}')", lngIDMax, Replace(reader.Item("f_주소록코드").ToString, "'", "''"), Replace(reader.Item("f_이름").ToString, "'", "''"), Replace(reader.Item("f_그룹").ToString, "'", "''"), "일정")
                    li_ret = db.ExecuteNonQuery(strSQL)
                End While

                reader.Close()
            End If

            ' 리스트 처리
            '---------------------------------------------------

            If Trim(strYullink) = "" Then
                ' Both branches refresh the same way: the task grid on this form first, then
                ' today's alarm list on the main form.
                Grd할일조회()

                frmMain.grd오늘알람조회()

            Else
                Grd할일조회()

                frmMain.grd오늘알람조회()
            End If

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is reset here because the normal reset at the end of the Try block is
            ' skipped. The reader is closed only if it is still open, to free it for the next
            ' query.
            Me.Cursor = Cursors.Default
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Stores the id (column 0) and column 5 of every selected task row in the shared strMoveidArr,
    ''' then opens frmMove with the calendar's selected date and the number of rows.
    ''' </summary>
    Private Sub Mnu일정이동및복사_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정이동및복사.Click
        Try
            Dim x As Int16
            Dim li_cnt As Integer
            Dim li_row As Int16
            Dim li_tmprow As Int16, li_row2 As Int16
            Dim i As Int16

            ' Without rows or a selected row there is nothing to move, and GetFirstRow returns -1
            ' when nothing is selected.
            If Grd할일.Rows.Count.ToString = 0 Then Exit Sub
            If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            ' 선택된 갯수 확인
            li_cnt = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
            li_row = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            li_row2 = Grd할일.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' 이동할 자료 임시저장
            ReDim strMoveidArr(li_cnt - 1, 2)
            ' x is the array slot. li_tmprow starts at -1 so the first GetNextRow call returns the
            ' first selected row.
            x = 0
            li_tmprow = -1

            ' i only counts li_cnt passes, and the actual rows come from GetNextRow. For example,
            ' with rows 2, 5 and 7 selected, li_cnt is 3 and the rows 2, 5 and 7 fill slots 0, 1
            ' and 2.
            For i = li_row To li_row + li_cnt - 1
                If x = -1 Then Exit For
                li_tmprow = Grd할일.Rows.GetNextRow(li_tmprow, DataGridViewElementStates.Selected)
                strMoveidArr(x, 0) = Grd할일.Item(0, li_tmprow).Value
                strMoveidArr(x, 1) = Grd할일.Item(5, li_tmprow).Value

                x = x + 1

            Next

            ' The array is filled before the dialog opens, so frmMove can read all selected
            ' entries as soon as it shows.
            frmMove.ShowDialog(Me, Me.MCalen.SelectionStart.Date, li_cnt)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sets the special-notes tooltip: the header row and null cells clear it, and row 0 turns the
    ''' tooltip off. For other rows, column 6 decides where the text comes from.
    ''' </summary>
    Private Sub Grd특기사항_CellMouseEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd특기사항.CellMouseEnter
        '특기사항 셀의 정보가 길면 팁 표시 
        '---------------------------------------------------------
        Dim column As Integer = e.ColumnIndex
        Dim row As Integer = e.RowIndex
        Dim reader3 As OleDbDataReader
        Dim strDataId As String

        ' 정보 "없음" 출력
        If row = -1 Then
            ' RowIndex is -1 on the header row, which holds no data to show.
            ToolTipCell.SetToolTip(Grd특기사항, "")
            Exit Sub
        End If

        If IsDBNull(Grd특기사항(column, row).Value) = True Then
            ToolTipCell.SetToolTip(Grd특기사항, "")
            Exit Sub
        End If

        ' Row 0 deactivates the shared tooltip. It stays inactive until the pointer enters another
        ' row of this grid or a data cell of the task grid, since those set Active back to True.
        If row = 0 Then
            ToolTipCell.Active = False
        Else
            ToolTipCell.Active = True

            ' When column 6 is not "Y", the tip shows column 1 as it is. When it is "Y", the full
            ' task text is read from T_Task using the id in column 0.
            If Trim(Grd특기사항.Item(6, row).Value) <> "Y" Then
                ToolTipCell.SetToolTip(Grd특기사항, Grd특기사항.Item(1, row).Value)

            Else
                strDataId = Trim(Grd특기사항.Item(0, row).Value)

                If Db_Open_Plag = False Then DbOpen()

                reader3 = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(strDataId) & "'")

                If reader3.Read Then
                    ' The text is passed through SetWidth with the grid font and 630 before it is
                    ' shown.
                    ToolTipCell.SetToolTip(Grd특기사항, SetWidth(reader3.Item("f_일정내용"), Grd특기사항.Font, 630, "일별화면"))
                End If

                reader3.Close()

            End If


        End If

    End Sub

    ''' <summary>
    ''' Clearing on leave means a cell without its own tip shows nothing instead of the previous
    ''' cell's text.
    ''' </summary>
    Private Sub Grd특기사항_CellMouseLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd특기사항.CellMouseLeave
        ToolTipCell.SetToolTip(Grd특기사항, "")
    End Sub


    ''' <summary>
    ''' Sets the task-grid tooltip. Only column 5 fetches the full task text by the row id in column
    ''' 0. Other data cells just reactivate the tooltip, and since the last leave cleared its text,
    ''' they show nothing.
    ''' </summary>
    Private Sub Grd할일_CellMouseEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd할일.CellMouseEnter
        '할일 셀의 정보가 길면 팁 표시 
        '-------------------------------------------------
        Dim column As Integer = e.ColumnIndex
        Dim row As Integer = e.RowIndex
        Dim reader3 As OleDbDataReader
        Dim strDataId As String

        ' 정보 "없음" 출력
        If row = -1 Then
            ToolTipCell.SetToolTip(Grd할일, "")
            Exit Sub
        End If

        If IsDBNull(Grd할일(column, row).Value) = True Then
            ToolTipCell.SetToolTip(Grd할일, "")
            Exit Sub
        End If

        ToolTipCell.Active = True

        ' Column 5 holds the task text that the tip shows in full.
        If column = 5 Then

            strDataId = Trim(Grd할일.Item(0, row).Value)

            If Db_Open_Plag = False Then DbOpen()

            reader3 = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(strDataId) & "'")

            If reader3.Read Then
                ToolTipCell.SetToolTip(Grd할일, SetWidth(reader3.Item("f_일정내용"), Grd할일.Font, 630, "일별화면"))
            End If

            reader3.Close()
        End If
    End Sub

    Private Sub Grd할일_CellMouseLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd할일.CellMouseLeave
        ToolTipCell.SetToolTip(Grd할일, "")
    End Sub


    ''' <summary>
    ''' Works like the task-grid handler, but reads f_추진내용 from T_TodoTask and only for column 3.
    ''' </summary>
    Private Sub Grd추진사항_CellMouseEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd추진사항.CellMouseEnter
        '추진사항 셀의 정보가 길면 팁 표시 
        '----------------------------------------------------
        Dim column As Integer = e.ColumnIndex
        Dim row As Integer = e.RowIndex
        Dim reader3 As OleDbDataReader
        Dim strDataId As String

        ' 정보 "없음" 출력
        If row = -1 Then
            ToolTipCell.SetToolTip(Grd추진사항, "")
            Exit Sub
        End If

        If IsDBNull(Grd추진사항(column, row).Value) = True Then
            ToolTipCell.SetToolTip(Grd추진사항, "")
            Exit Sub
        End If

        ' Only column 3 turns the tooltip on here. Other columns leave Active as the last handler
        ' set it.
        If column = 3 Then
            ToolTipCell.Active = True
            strDataId = Trim(Grd추진사항.Item(0, row).Value)

            If Db_Open_Plag = False Then DbOpen()

            reader3 = db.ExecuteReader("Select f_추진내용 from T_TodoTask where str(f_id) = '" & Str(strDataId) & "'")

            If reader3.Read Then
                ToolTipCell.SetToolTip(Grd추진사항, SetWidth(reader3.Item("f_추진내용"), Grd추진사항.Font, 630, "일별화면"))
            End If

            reader3.Close()
        End If
    End Sub


    Private Sub Grd추진사항_CellMouseLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd추진사항.CellMouseLeave
        ToolTipCell.SetToolTip(Grd추진사항, "")
    End Sub
    ''' <summary>
    ''' Reads the menu's Checked state after the click, applies it to the daily memo box and saves
    ''' it under the fsched section of the settings file.
    ''' </summary>
    Private Sub mnuDayWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayWordWrap.Click
        If mnuDayWordWrap.Checked = False Then
            txt일별메모.WordWrap = False
        Else
            txt일별메모.WordWrap = True
        End If

        ' CStr gives "True" or "False", which is the text saved under blnDayWordWrap.
        WriteIni(IniFileName, "fsched", "blnDayWordWrap", CStr(mnuDayWordWrap.Checked))
    End Sub

    ''' <summary>
    ''' The monthly memo box gets the same treatment, saved under blnMonthWordWrap.
    ''' </summary>
    Private Sub mnuMonthWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonthWordWrap.Click
        If mnuMonthWordWrap.Checked = False Then
            txt월별메모.WordWrap = False
        Else
            txt월별메모.WordWrap = True
        End If

        WriteIni(IniFileName, "fsched", "blnMonthWordWrap", CStr(mnuMonthWordWrap.Checked))
    End Sub

    ''' <summary>
    ''' The scroll-bar choices only change the text boxes, and unlike the wrap settings they are not
    ''' written to the settings file.
    ''' </summary>
    Private Sub MnuDayMemoScrollBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDayMemoScrollBar.Click
        If Me.MnuDayMemoScrollBar.Checked = True Then
            txt일별메모.ScrollBars = ScrollBars.Vertical

        Else
            txt일별메모.ScrollBars = ScrollBars.None
        End If
    End Sub

    Private Sub MnuMonthMemoScrollBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMonthMemoScrollBar.Click
        If Me.MnuMonthMemoScrollBar.Checked = True Then
            txt월별메모.ScrollBars = ScrollBars.Vertical
        Else
            txt월별메모.ScrollBars = ScrollBars.None
        End If
    End Sub

End Class
