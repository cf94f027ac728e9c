''' <summary>
''' Dialog that moves or copies a set of selected schedule entries to a date the user picks. The
''' caller passes a base date and a count through the ShowDialog overload. Load lists the entries
''' from column 1 of strMoveidArr. On confirmation, btnOk_Click passes each id from column 0 to
''' SUB일정이동및복사, which copies the T_Task row and its alarm, link and participant rows to the target
''' date, shifting their dates by the same day gap. It then deletes the original, keeps it, or marks
''' it, depending on the checked radio button, and finally refreshes the active MDI child of
''' frmMain.
''' </summary>
Public Class frmMove
    ''' <summary>
    ''' Base date of the selection; Load sets the picker to the day after it, and
    ''' dtp이동일자_ValueChanged measures the gap from it.
    ''' </summary>
    Dim sdate As Date
    ''' <summary>
    ''' Upper bound for every loop over the rows of strMoveidArr, both when listing and when
    ''' processing.
    ''' </summary>
    Dim selectedRowCount As Int16

    ''' <summary>
    ''' Stores both values before calling the base ShowDialog, so Load can use them. imdate is a
    ''' String converted implicitly to Date on assignment, so text that does not parse as a date
    ''' throws here. Unlike the base method, this overload returns nothing.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal imdate As String, ByVal imcount As Int16)
        sdate = imdate
        selectedRowCount = imcount

        MyBase.ShowDialog(parent)

    End Sub

    ''' <summary>
    ''' Disposing on close means a form instance cannot be shown a second time.
    ''' </summary>
    Private Sub frmMove_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub


    Private Sub frmMove_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' With nothing selected, Load exits after the message, so the picker and layout keep their
        ' designer values and the dialog still opens.
        If selectedRowCount < 1 Then
            MsgBox("선택한 일정이 없습니다.")
            Exit Sub
        End If

        ' Setting Value normally raises ValueChanged, which updates lbl날짜상태 against sdate.
        dtp이동일자.Value = DateAdd(DateInterval.Day, 1, sdate)

        Dim i As Int16
        Dim j As Int16 : j = 0
        ' 건수 제한 10건
        lbl설명.Text = "선택된 일정 총 : " & selectedRowCount & " 건" & vbCrLf
        ' j numbers the listed entries. When it reaches 11, a dotted line is added and the loop
        ' stops, so at most ten entries appear. For example, with 12 selected the label shows the
        ' total, items 1 to 10, then "11. ......".
        For i = 0 To selectedRowCount - 1
            j += 1
            If j > 10 Then
                lbl설명.Text = lbl설명.Text & vbCrLf & j & ". .................."
                Exit For
            End If
            ' Titles longer than 15 characters are cut to their first 15 characters plus "..". A
            ' 20-character title therefore shows 15 characters and "..".
            Select Case Len(strMoveidArr(i, 1))
                Case Is > 15
                    lbl설명.Text = lbl설명.Text & vbCrLf & j & ". " & Microsoft.VisualBasic.Left(strMoveidArr(i, 1), 15) & ".."
                Case Else
                    lbl설명.Text = lbl설명.Text & vbCrLf & j & ". " & strMoveidArr(i, 1)
            End Select
        Next

        ' The groups and buttons are stacked below the label using its current height, with gaps
        ' of 30 and 20. The form ends 80 below the buttons, so the dialog grows with the list.
        GroupBox1.Top = lbl설명.Top + lbl설명.Height + 30
        GroupBox2.Top = GroupBox1.Top + GroupBox1.Height + 20
        btnOk.Top = GroupBox2.Top + GroupBox2.Height + 20
        btnCancel.Top = GroupBox2.Top + GroupBox2.Height + 20
        Me.Height = btnOk.Top + 80

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim frm As Form
        Dim i As Int16
        Dim j_rtn As MsgBoxResult
        Dim strJ As String
        If rbtnMove.Checked = True Then
            strJ = lbl설명.Text & "을 " & dtp이동일자.Value.Year & "년 " & dtp이동일자.Value.Month & "월 " & dtp이동일자.Value.Day & "일로 이동하시겠습니까? (기존일정 삭제)"
            ' Style 36 is 32 (question icon) plus 4 (Yes/No buttons). The whole listing label is
            ' embedded in the question.
            j_rtn = MsgBox(strJ, 36, "이동")
        ElseIf rbtnCopy1.Checked = True Then
            strJ = lbl설명.Text & "을 " & dtp이동일자.Value.Year & "년 " & dtp이동일자.Value.Month & "월 " & dtp이동일자.Value.Day & "일로 복사하시겠습니까? (기존일정 보존)"
            j_rtn = MsgBox(strJ, 36, "복사")
        ElseIf rbtnCopy2.Checked = True Then
            strJ = lbl설명.Text & "을 " & dtp이동일자.Value.Year & "년 " & dtp이동일자.Value.Month & "월 " & dtp이동일자.Value.Day & "일로 복사하시겠습니까? (기존일정 변경표시 후 보존)"
            j_rtn = MsgBox(strJ, 36, "변경표시 후 복사")
        End If

        If j_rtn = MsgBoxResult.No Then ' 6(yes),7(no)
            Exit Sub
        End If

        ' Each id is processed independently; an error in one call is shown by that call's Catch,
        ' and the loop continues with the next id.
        For i = 0 To selectedRowCount - 1
            SUB일정이동및복사(strMoveidArr(i, 0))
        Next
        ' After the database changes, the alarm grid and the active child's view are rebuilt. The
        ' child is chosen by its Name, and any other child gets no extra refresh.
        frmMain.grd오늘알람조회()
        frm = frmMain.ActiveMdiChild

        Select Case frm.Name
            Case "frmDaily"
                frmDaily.Grd할일조회()
                frmDaily.Grd특기사항조회()
                frmDaily.BackgroundWorker2.RunWorkerAsync()
            Case "frmMonthly"
                frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
            Case "frmWeekly"
                frmWeekly.Calender_build()
            Case "frmFind"
                frmFind.Grd통합검색()
        End Select

        ' The per-entry routine sets WaitCursor, so the cursor is restored here before closing.
        Me.Cursor = Cursors.Default
        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies one task (given by id) to the date in dtp이동일자. It reads the source row, shifts its
    ''' notice dates and alarm by the day gap, inserts the new task, then the new task's links,
    ''' alarm and participants, then applies move, keep or mark to the original. Last, it re-keys
    ''' the task's link group.
    ''' </summary>
    Sub SUB일정이동및복사(ByVal striMid As String)
        Dim i, h_cnt, h_id As Int16
        Dim datT0 As Date
        Dim striMovedate, strcMovedate, stris, strcs As String
        Dim stri일정내용, stri년월일, stri시분초, stri이전예고일, stri이후예고일 As String
        Dim stri알람유무, stri연결문자, stri카테고리 As String
        Dim stri입력일시, stri글자굵게, stri글자색, stri글자색여부 As String
        Dim stri우선순위, stri완료 As String
        Dim stri종료시간, stri하루종일, stri링크유무 As String
        Dim stri알람시간, stri알람몇분전, stri알람소리 As String
        Dim stri링크, stri링크1, stri링크2, stri링크3, stri링크4, stri링크5 As String
        Dim stri인명참여여부, striT, Sql, stri마지막연결문자일, stri As String
        Dim rtn, j, j_new, j_link, maxid, j_halid, j_juso As Integer
        Dim datmoved, dati년월일, dati이전예고일, dati이후예고일, dati종료일, dati종료이전예고일, dati종료이후예고일 As Date
        Dim dbrT As OleDb.OleDbDataReader

        Try
            ' Every field starts as an empty string, so an id with no matching row leaves these
            ' values empty rather than unassigned.
            stri일정내용 = "" : stri카테고리 = "" : stri이후예고일 = "" : stri이전예고일 = ""
            stri알람유무 = "" : stri연결문자 = "" : stri알람시간 = "" : stri알람몇분전 = ""
            stri알람소리 = "" : stri글자색 = "" : stri우선순위 = "" : stri입력일시 = ""
            stri링크1 = "" : stri링크2 = "" : stri링크3 = "" : stri링크4 = "" : stri링크5 = ""
            stri링크유무 = "" : stri글자굵게 = "" : stri완료 = "" : stri종료시간 = ""
            stri하루종일 = "" : stri글자색여부 = "" : stri인명참여여부 = "" : stri년월일 = "" : stri시분초 = ""
            stri = "" : stri링크 = "" : strcs = ""
            stris = striMid

            ' Opens the shared connection only when its flag shows it closed.
            If mdl1.Db_Open_Plag = False Then mdl1.DbOpen()
            Me.Cursor = Cursors.WaitCursor
            ' The id is compared as text through str() on the column and Str() on the value, so
            ' both sides are formatted the same way.
            dbrT = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(stris) & "'")

            If dbrT.Read Then
                stri일정내용 = dbrT.Item("f_일정내용")
                stri년월일 = dbrT.Item("f_년월일")
                stri시분초 = dbrT.Item("f_시분초")
                stri이전예고일 = dbrT.Item("f_이전예고일")
                stri이후예고일 = dbrT.Item("f_이후예고일")
                stri알람유무 = dbrT.Item("f_알람유무")
                stri연결문자 = dbrT.Item("f_연결문자")
                stri카테고리 = dbrT.Item("f_카테고리")
                stri입력일시 = dbrT.Item("f_입력일시")

                stri글자굵게 = dbrT.Item("f_글자굵게")
                stri글자색 = dbrT.Item("f_글자색")

                ' Only the colour flag and the participant flag allow NULL here, defaulting to
                ' "0"; every other column is assigned directly.
                If IsDBNull(dbrT.Item("f_글자색여부")) = True Then
                    stri글자색여부 = "0"
                Else
                    stri글자색여부 = dbrT.Item("f_글자색여부")
                End If

                stri우선순위 = dbrT.Item("f_우선순위")
                stri완료 = dbrT.Item("f_완료")

                stri종료시간 = dbrT.Item("f_종료시간")
                stri하루종일 = dbrT.Item("f_하루종일")
                stri링크유무 = dbrT.Item("f_링크유무")

                If IsDBNull(dbrT.Item("f_인명참여여부")) = True Then
                    stri인명참여여부 = "0"
                Else
                    stri인명참여여부 = Trim(dbrT.Item("f_인명참여여부"))
                End If
            End If
            dbrT.Close()

            ' Target date as an 8-character yyyyMMdd string; month 3 and day 5 become "03" and
            ' "05".
            strcMovedate = Format(dtp이동일자.Value.Year, "0000") & Format(dtp이동일자.Value.Month, "00") & Format(dtp이동일자.Value.Day, "00")

            ' A value of "0" means there is no earlier notice date. Otherwise it moves by the same
            ' number of days as the task. For a task on day D moved to D+3, a notice on D-2
            ' becomes D+1.
            If stri이전예고일 = "0" Then
            Else
                ' Despite its name, dati이전예고일 holds the target date here, and rtn is the day gap
                ' from the original date to it.
                dati이전예고일 = CDate(Mid(strcMovedate, 1, 4) & "-" & Mid(strcMovedate, 5, 2) & "-" & Mid(strcMovedate, 7, 2)) ' 이동일
                dati년월일 = CDate(Mid(stri년월일, 1, 4) & "-" & Mid(stri년월일, 5, 2) & "-" & Mid(stri년월일, 7, 2)) ' 당일
                datmoved = CDate(Mid(stri이전예고일, 1, 4) & "-" & Mid(stri이전예고일, 5, 2) & "-" & Mid(stri이전예고일, 7, 2))
                rtn = DateDiff(DateInterval.Day, dati년월일, dati이전예고일)
                datmoved = DateAdd(DateInterval.Day, rtn, datmoved)
                stri이전예고일 = Format(datmoved.Year, "0000") & Format(datmoved.Month, "00") & Format(datmoved.Day, "00")
            End If

            ' The later notice date is shifted the same way, with "0" again meaning none.
            If stri이후예고일 = "0" Then
            Else
                dati이후예고일 = CDate(Mid(strcMovedate, 1, 4) & "-" & Mid(strcMovedate, 5, 2) & "-" & Mid(strcMovedate, 7, 2)) ' 이동일
                dati년월일 = CDate(Mid(stri년월일, 1, 4) & "-" & Mid(stri년월일, 5, 2) & "-" & Mid(stri년월일, 7, 2)) ' 당일
                datmoved = CDate(Mid(stri이후예고일, 1, 4) & "-" & Mid(stri이후예고일, 5, 2) & "-" & Mid(stri이후예고일, 7, 2))
                rtn = DateDiff(DateInterval.Day, dati년월일, dati이후예고일)
                datmoved = DateAdd(DateInterval.Day, rtn, datmoved)
                stri이후예고일 = Format(datmoved.Year, "0000") & Format(datmoved.Month, "00") & Format(datmoved.Day, "00")
            End If

            ' Alarm rows whose lead value is "000n" are skipped. For the others, the date part is
            ' shifted by the day gap. Each matching row overwrites the same three variables, so
            ' only the last one reaches the single insert below.
            If stri알람유무 = "0" Then
            Else
                dbrT = db.ExecuteReader("Select * from T_Halalarm where str(f_일정코드) = '" & Str(stris) & "'")
                While dbrT.Read
                    If dbrT.Item("f_알람몇분전") <> "000n" Then
                        datT0 = CDate(Mid(strcMovedate, 1, 4) & "-" & Mid(strcMovedate, 5, 2) & "-" & Mid(strcMovedate, 7, 2)) ' 이동일
                        dati년월일 = CDate(Mid(stri년월일, 1, 4) & "-" & Mid(stri년월일, 5, 2) & "-" & Mid(stri년월일, 7, 2))
                        dati종료일 = CDate(Mid(dbrT.Item("f_알람시간"), 1, 4) & "-" & Mid(dbrT.Item("f_알람시간"), 5, 2) & "-" & Mid(dbrT.Item("f_알람시간"), 7, 2))
                        rtn = DateDiff(DateInterval.Day, dati년월일, datT0)
                        datmoved = DateAdd(DateInterval.Day, rtn, dati종료일)
                        ' The first 8 characters are the shifted date; the up to 14 characters
                        ' from position 9 onward are kept unchanged.
                        stri알람시간 = Format(datmoved.Year, "0000") & Format(datmoved.Month, "00") & Format(datmoved.Day, "00") & Mid(dbrT.Item("f_알람시간"), 9, 14)
                        stri알람몇분전 = dbrT.Item("f_알람몇분전")
                        stri알람소리 = dbrT.Item("f_알람소리")
                    End If
                End While
                dbrT.Close()
            End If


            ' Links are read in f_순서 order into five slots; a sixth or later row is ignored, and a
            ' NULL link leaves its slot empty.
            If Trim(stri링크유무) = "1" Then
                i = 0
                dbrT = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(stris) & "' and  f_구분 = '일정' order by f_순서")
                While dbrT.Read
                    i = i + 1
                    If i = 1 Then
                        stri링크1 = If(IsDBNull(dbrT.Item("f_링크")), "", Trim(dbrT.Item("f_링크")))
                    ElseIf i = 2 Then
                        stri링크2 = If(IsDBNull(dbrT.Item("f_링크")), "", Trim(dbrT.Item("f_링크")))
                    ElseIf i = 3 Then
                        stri링크3 = If(IsDBNull(dbrT.Item("f_링크")), "", Trim(dbrT.Item("f_링크")))
                    ElseIf i = 4 Then
                        stri링크4 = If(IsDBNull(dbrT.Item("f_링크")), "", Trim(dbrT.Item("f_링크")))
                    ElseIf i = 5 Then
                        stri링크5 = If(IsDBNull(dbrT.Item("f_링크")), "", Trim(dbrT.Item("f_링크")))
                    End If
                End While
                dbrT.Close()
            End If

            ' The new row takes the target date and a deleted flag of '0'; all other values are
            ' copied. Content is escaped inline, and the rest through SqlText.
            Sql = "insert into T_Task " & _
            "(f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료," & _
            "f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무," & _
            "f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" & _
            "values " & _
            "('" & strcMovedate & "','" & SqlText(stri시분초) & "','" & stri일정내용.Replace("'", "''") & "','" & SqlText(stri카테고리) & "','" & SqlText(stri연결문자) & "','" & SqlText(stri완료) & "',"

            Sql = Sql & _
            "'" & SqlText(stri이전예고일) & "','" & SqlText(stri이후예고일) & "','" & SqlText(stri글자굵게) & "',"
            Sql = Sql & _
            "'" & SqlText(stri글자색) & "','" & SqlText(stri글자색여부) & "','" & SqlText(stri알람유무) & "','" & SqlText(stri링크유무) & "',"
            Sql = Sql & _
            "'" & SqlText(stri종료시간) & "','" & SqlText(stri하루종일) & "','" & SqlText(stri우선순위) & "','" & SqlText(stri입력일시) & "','0','" & SqlText(stri인명참여여부) & "')"

            rtn = db.ExecuteNonQuery(Sql)

            ' The new task's id is taken as max(f_id) right after the insert, which assumes the
            ' inserted row holds the highest id.
            If Trim(stri링크유무) = "1" Then
                stri = "select max(f_id) from T_Task"
                maxid = db.ExecuteScalar(stri)

                ' Empty slots are skipped, and each inserted link keeps its slot number as f_순서,
                ' so the numbering can have gaps.
                If stri링크1 = "" Then
                Else
                    Sql = "insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')"
                    Sql = String.Format(Sql, maxid, Replace(stri링크1, "'", "''"), "1", "일정")
                    rtn = db.ExecuteNonQuery(Sql)
                End If

                If stri링크2 = "" Then
                Else
                    Sql = "insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')"
                    Sql = String.Format(Sql, maxid, Replace(stri링크2, "'", "''"), "2", "일정")
                    rtn = db.ExecuteNonQuery(Sql)
                End If

                If stri링크3 = "" Then
                Else
                    Sql = "insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')"
                    Sql = String.Format(Sql, maxid, Replace(stri링크3, "'", "''"), "3", "일정")
                    rtn = db.ExecuteNonQuery(Sql)
                End If

                If stri링크4 = "" Then
                Else
                    Sql = "insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')"
                    Sql = String.Format(Sql, maxid, Replace(stri링크4, "'", "''"), "4", "일정")
                    rtn = db.ExecuteNonQuery(Sql)
                End If

                If stri링크5 = "" Then
                Else
                    Sql = "insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')"
                    Sql = String.Format(Sql, maxid, Replace(stri링크5, "'", "''"), "5", "일정")
                    rtn = db.ExecuteNonQuery(Sql)
                End If

            End If

            ' Insertion needs the flag to be exactly "1", while the read above ran for anything
            ' other than "0". If every alarm row was "000n", the alarm time, lead value and sound
            ' stay empty.
            If stri알람유무 = "1" Then
                stri = "select max(f_id) from T_Task"
                j_halid = db.ExecuteScalar(stri)
                Sql = "insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values ('{0}','{1}','{2}','{3}')"
                Sql = String.Format(Sql, j_halid, SqlText(stri알람시간), SqlText(stri알람몇분전), SqlText(stri알람소리))
                rtn = db.ExecuteNonQuery(Sql)
            End If

            ' Participants of the original are copied row by row under the new task id, with 구분
            ' '일정'.
            If stri인명참여여부 = "1" Then
                stri = "select max(f_id) from T_Task"
                j_juso = db.ExecuteScalar(stri)
                dbrT = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(stris) & "' and f_구분 = '일정'")
                While dbrT.Read
                    Sql = "insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)values ('{0}','{1}','{2}','{3}','{4}')"
                    Sql = String.Format(Sql, j_juso, SqlText(dbrT.Item("f_주소록코드")), SqlText(dbrT.Item("f_이름")), SqlText(dbrT.Item("f_그룹")), "일정")
                    rtn = db.ExecuteNonQuery(Sql)
                End While
                dbrT.Close()
            End If

            ' Move removes the original's alarms, links and participants before the task row
            ' itself; the first copy option leaves the original untouched.
            If rbtnMove.Checked Then
                Sql = "delete from T_Halalarm where str(f_일정코드) = '" & Str(stris) & "'"
                rtn = db.ExecuteNonQuery(Sql)

                Sql = "delete from T_Link where str(f_코드) = '" & Str(stris) & "' and f_구분 = '일정'"
                rtn = db.ExecuteNonQuery(Sql)

                Sql = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(stris) & "' and f_구분 = '일정'"
                rtn = db.ExecuteNonQuery(Sql)

                Sql = "delete from T_Task where str(f_id) = '" & Str(stris) & "'"
                rtn = db.ExecuteNonQuery(Sql)

            ElseIf rbtnCopy1.Checked Then
            ElseIf rbtnCopy2.Checked Then
                ' The second copy option prefixes the original's content with the header text box
                ' and sets its f_완료 to '1'.
                stri일정내용 = Replace(txt머리글.Text, "'", "''") & " " & Replace(stri일정내용, "'", "''")
                Sql = "Update T_Task set f_일정내용 = '" & stri일정내용 & "',f_완료 = '1'where str(f_id) = '" & Str(stris) & "'"
                rtn = db.ExecuteNonQuery(Sql)
            End If

            ' Every task sharing this link string is re-keyed to its first 20 characters plus the
            ' latest f_년월일 in the group. Because the copy is already inserted, that latest date
            ' can be the new target date.
            If Trim(stri연결문자) = "" Then
            Else '연결문자도 날자 변경 되어야한다.
                dbrT = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & SqlText(stri연결문자) & "'")
                If dbrT.Read Then
                    stri마지막연결문자일 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & SqlText(stri연결문자) & "'")
                    striT = Mid(stri연결문자, 1, 20) & Mid(stri마지막연결문자일, 1, 4) & Mid(stri마지막연결문자일, 5, 2) & Mid(stri마지막연결문자일, 7, 2)
                    Sql = "Update T_Task set f_연결문자 = '" & SqlText(striT) & "'where f_연결문자 = '" & SqlText(stri연결문자) & "'"
                    rtn = db.ExecuteNonQuery(Sql)
                End If
                dbrT.Close()
            End If

        Catch ex As Exception
            ' On any error the open reader is closed and the cursor reset. The message is shown
            ' and the routine returns, so btnOk_Click goes on with the next id.
            If dbrT IsNot Nothing AndAlso Not dbrT.IsClosed Then dbrT.Close()
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing or DBNull; otherwise the value as a string with each single quote
    ''' doubled for use inside a quoted SQL literal.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value).Replace("'", "''")
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the day gap between the picked date and sdate. A negative gap keeps its sign, so three
    ''' days before shows "설정일 -3일 전".
    ''' </summary>
    Private Sub dtp이동일자_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp이동일자.ValueChanged
        Dim gap As Integer
        gap = DateDiff(DateInterval.Day, sdate, dtp이동일자.Value.Date)
        If gap = 0 Then
            lbl날짜상태.Text = "설정 당일"
        ElseIf gap < 0 Then
            lbl날짜상태.Text = "설정일 " & gap & "일 전"
        ElseIf gap > 0 Then
            lbl날짜상태.Text = "설정일 " & gap & "일 후"
        End If
    End Sub


End Class
