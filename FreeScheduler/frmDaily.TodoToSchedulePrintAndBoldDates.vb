' Turns a to-do record into a task on the calendar's selected date, copies its links, and can then
' delete the to-do. It also starts printing of the day's tasks or of all to-dos, and bolds
' calendar dates that have tasks by way of a background worker that hands control back to the
' calendar's thread. It keeps the to-do grid's visible columns filling the grid width and handles
' menus for options, moving to the monthly form and copying tasks. Most methods open the database
' through DbOpen when Db_Open_Plag is False, and then use the shared db object. Loaded-state flags
' such as iM폼완전실행이후 decide whether the resize and column handlers do anything.
Imports System.Math
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb

Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form

#Region "변수선언부"
#End Region

    ''' <summary>
    ''' imText has a three-character prefix followed by the to-do id. Its third character selects
    ''' the follow-up: "1" keeps the to-do and refreshes the task grid, and "2" also deletes the
    ''' to-do and its links. Any other character only inserts the task. Any exception closes the
    ''' reader, restores the cursor and shows the message.
    ''' </summary>
    Public Sub SUB추진일정(ByVal imText As String)
        Dim imD_또Dr As OleDbDataReader = Nothing
        Try
            Dim ImQuery As String
            Dim ImInsertCnt As Integer
            Dim im링크카운트 As Int16

            Dim imFstr추진내용 As String = ""
            Dim imFstr링크유무 As String = ""
            Dim imFstr링크1 As String = ""
            Dim imFstr링크2 As String = ""
            Dim imFstr링크3 As String = ""
            Dim imFstr링크4 As String = ""
            Dim imFstr링크5 As String = ""
            Dim imFstr카테고리 As String = ""
            Dim imFstr입력일시 As String = ""
            Dim imFstr글자굵게 As String = ""
            Dim imFstr글자색 As String = ""
            Dim imFstr글자색여부 As String = ""
            Dim imFstr우선순위 As String = ""
            Dim imFstr완료 As String = ""
            Dim imFstr연결문자 As String = ""
            Dim imFstr년월일 As String = ""
            Dim imFstr시분초 As String = ""
            Dim imFstr종료시간 As String = ""

            Dim imFint코드 As Integer
            Dim imFstr원본코드 As String
            Dim ImFstr카운트쿼리 As String = ""


            ' Takes everything after the first three characters as the id, so "AB2457" gives
            ' "457". Input shorter than three characters makes Right throw, and the Catch reports
            ' it.
            imFstr원본코드 = Microsoft.VisualBasic.Right(imText, Microsoft.VisualBasic.Len(imText) - 3)

            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            Me.Cursor = Cursors.WaitCursor

            ' Both sides pass through Str, so the id is matched as text in the same number format.
            imD_또Dr = db.ExecuteReader("Select * from T_TodoTask where str(f_id) = '" & Str(imFstr원본코드) & "'")
            ' If no row matches, every field stays empty and the task insert below still runs with
            ' empty values.
            If imD_또Dr.Read Then
                imFstr추진내용 = imD_또Dr.Item("f_추진내용")
                imFstr카테고리 = imD_또Dr.Item("f_카테고리")
                imFstr입력일시 = imD_또Dr.Item("f_입력일시")
                imFstr글자굵게 = imD_또Dr.Item("f_글자굵게")
                imFstr글자색 = imD_또Dr.Item("f_글자색")
                If IsDBNull(imD_또Dr.Item("f_글자색여부")) Then
                    imFstr글자색여부 = "0"
                Else
                    imFstr글자색여부 = imD_또Dr.Item("f_글자색여부")
                End If
                imFstr우선순위 = imD_또Dr.Item("f_우선순위")
                ' A not-completed to-do stores "0". A completed one stores the first eight
                ' characters of its completion timestamp instead.
                If imD_또Dr.Item("f_완료") = "0" Then
                    imFstr완료 = imD_또Dr.Item("f_완료")
                Else
                    imFstr완료 = Mid(imD_또Dr.Item("f_완료일시"), 1, 8)
                End If

                imFstr링크유무 = imD_또Dr.Item("f_링크유무")
            End If
            imD_또Dr.Close()
            ' Builds a yyyyMMdd key from the selected date, zero-padded, so month 3 becomes "03".
            imFstr년월일 = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")
            '입력일시에서 분리
            imFstr시분초 = Mid(imFstr입력일시, 9, 2) & Mid(imFstr입력일시, 11, 2) & Mid(imFstr입력일시, 13, 2)
            ' Start and end time both come from characters 9–14 of the to-do's entry timestamp.
            ' Positions 9–14 reading 143005 give "143005" for both, so the task has no length.
            imFstr종료시간 = Mid(imFstr입력일시, 9, 2) & Mid(imFstr입력일시, 11, 2) & Mid(imFstr입력일시, 13, 2)

            ' Links are read only when the link flag is "1", in f_순서 order. Only the first five
            ' rows fill slots 1–5, later rows are read and dropped, and a null link becomes an
            ' empty string.
            If imFstr링크유무 = "1" Then
                im링크카운트 = 0
                imD_또Dr = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(imFstr원본코드) & "' and  f_구분 = '추진' order by f_순서")
                Do While imD_또Dr.Read
                    im링크카운트 = im링크카운트 + 1
                    If im링크카운트 = 1 Then
                        imFstr링크1 = If(IsDBNull(imD_또Dr.Item("f_링크")) = True, "", Trim(imD_또Dr.Item("f_링크")))
                    ElseIf im링크카운트 = 2 Then
                        imFstr링크2 = If(IsDBNull(imD_또Dr.Item("f_링크")) = True, "", Trim(imD_또Dr.Item("f_링크")))
                    ElseIf im링크카운트 = 3 Then
                        imFstr링크3 = If(IsDBNull(imD_또Dr.Item("f_링크")) = True, "", Trim(imD_또Dr.Item("f_링크")))
                    ElseIf im링크카운트 = 4 Then
                        imFstr링크4 = If(IsDBNull(imD_또Dr.Item("f_링크")) = True, "", Trim(imD_또Dr.Item("f_링크")))
                    ElseIf im링크카운트 = 5 Then
                        imFstr링크5 = If(IsDBNull(imD_또Dr.Item("f_링크")) = True, "", Trim(imD_또Dr.Item("f_링크")))
                    End If
                Loop
                imD_또Dr.Close()
            End If
            '일정등록
            ImQuery = "insert into T_Task " & _
                      "(f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)" & _
                      "values " & _
                      "('" & imFstr년월일 & "','" & imFstr시분초 & "','" & imFstr추진내용.Replace("'", "''") & "','" & imFstr카테고리 & "',' ','" & imFstr완료 & "','0','0','" & imFstr글자굵게 & "','" & imFstr글자색 & "','" & imFstr글자색여부 & "','0','" & imFstr링크유무 & "','" & imFstr종료시간 & "','0','" & imFstr우선순위 & "','" & imFstr입력일시 & "','0','0')"


            ' Only the content text has its quotes doubled. The task gets a single-space 연결문자, and
            ' its notice, alarm, all-day, deleted and name-participation flags are all "0".
            ImInsertCnt = db.ExecuteNonQuery(ImQuery)
            If imFstr링크유무 = "1" Then

                ' The links attach to the largest f_id in T_Task, read right after the insert.
                ImFstr카운트쿼리 = "select max(f_id) from T_Task"
                imFint코드 = db.ExecuteScalar(ImFstr카운트쿼리)

                ' Each non-empty slot is saved with its slot number as f_순서 and 구분 "일정". Empty
                ' slots are skipped, so an empty slot 2 leaves orders 1 and 3.
                If imFstr링크1 <> "" Then
                    ImQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & _
                                            "values " & _
                                            "('{0}','{1}','{2}','{3}')", imFint코드, Replace(imFstr링크1, "'", "''"), "1", "일정")
                    ImInsertCnt = db.ExecuteNonQuery(ImQuery)
                End If

                If imFstr링크2 <> "" Then
                    ImQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & _
                                            "values " & _
                                            "('{0}','{1}','{2}','{3}')", imFint코드, Replace(imFstr링크2, "'", "''"), "2", "일정")
                    ImInsertCnt = db.ExecuteNonQuery(ImQuery)
                End If

                If imFstr링크3 <> "" Then
                    ImQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & _
                                            "values " & _
                                            "('{0}','{1}','{2}','{3}')", imFint코드, Replace(imFstr링크3, "'", "''"), "3", "일정")
                    ImInsertCnt = db.ExecuteNonQuery(ImQuery)
                End If

                If imFstr링크4 <> "" Then
                    ImQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & _
                                            "values " & _
                                            "('{0}','{1}','{2}','{3}')", imFint코드, Replace(imFstr링크4, "'", "''"), "4", "일정")
                    ImInsertCnt = db.ExecuteNonQuery(ImQuery)
                End If

                If imFstr링크5 <> "" Then
                    ImQuery = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)" & _
                                            "values " & _
                                            "('{0}','{1}','{2}','{3}')", imFint코드, Replace(imFstr링크5, "'", "''"), "5", "일정")
                    ImInsertCnt = db.ExecuteNonQuery(ImQuery)
                End If
            End If

            ' Mode "2" removes the to-do's "추진" links before the to-do row itself, then reloads
            ' both grids so the moved item disappears from the to-do list.
            If Mid(imText, 3, 1) = "1" Then
                Call Grd할일조회()
            ElseIf Mid(imText, 3, 1) = "2" Then
                '추진링크자료삭제
                ImQuery = "delete from T_Link where str(f_코드) = '" & Str(imFstr원본코드) & "' and f_구분 = '추진'"
                ImInsertCnt = db.ExecuteNonQuery(ImQuery)
                '추진사항자료삭제
                ImQuery = "delete from T_Todotask where str(f_id) = '" & Str(imFstr원본코드) & "'"
                ImInsertCnt = db.ExecuteNonQuery(ImQuery)

                Call Grd할일조회()
                Call Grd추진사항조회()
            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' Closes a reader left open by a failed step before reporting the error.
            If imD_또Dr IsNot Nothing AndAlso Not imD_또Dr.IsClosed Then imD_또Dr.Close()
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub



    ''' <summary>
    ''' Prints the selected day's tasks through frmReport. It stops with a message when the task
    ''' grid has no rows.
    ''' </summary>
    Private Sub Mnu오늘일정인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu오늘일정인쇄.Click
        Dim imChar As String
        Dim imChar제목 As String
        Dim imChar일 As String

        Try
            '선택된 날짜
            Dim im수량 As Integer
            im수량 = Grd할일.Rows.Count
            If im수량.ToString = 0 Then
                MsgBox(MCalen.SelectionStart.Year & "년 " & MCalen.SelectionStart.Month & "월 " & MCalen.SelectionStart.Day & "일 인쇄 할 일정이 없습니다.")
                Exit Sub
            End If

            imChar = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")


            ' QUERY_STRING and DATATABLE_NAME are shared fields set before frmReport.Show. The
            ' report takes non-deleted tasks of the selected date, ordered by time.
            QUERY_STRING = "Select * from T_Task where f_년월일 = '" & imChar & "' and f_삭제여부 = '0' order by f_년월일, f_시분초"
            DATATABLE_NAME = "T_Task"
            imChar제목 = "일정 자료"
            ' The date label shown in the report heading, built from the calendar selection.
            imChar일 = "(" & MCalen.SelectionStart.Year & "년 " & MCalen.SelectionStart.Month & "월 " & MCalen.SelectionStart.Day & "일" & ")"

            frmReport.Show(Me, QUERY_STRING, imChar제목, imChar일, "RptTask.rdlc")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Prints every non-deleted to-do ordered by content, whatever the grid is currently filtering,
    ''' as long as the grid shows at least one row.
    ''' </summary>
    Private Sub Mnu추진사항인쇄_Click(sender As Object, e As EventArgs) Handles Mnu추진사항인쇄.Click
        Dim im제목 As String
        Dim im일 As String

        Try
            If Grd추진사항.Rows.Count.ToString = 0 Then
                MsgBox("조회된 추진사항이 없습니다.")
                Exit Sub
            End If


            QUERY_STRING = "Select * from T_TodoTask where f_삭제여부 = '0' order by f_추진내용"
            DATATABLE_NAME = "T_TodoTask"
            im제목 = "추진사항 자료"
            ' The to-do report has no date label.
            im일 = ""

            frmReport.Show(Me, QUERY_STRING, im제목, im일, "RptTodo.rdlc")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


    ''' <summary>
    ''' Lets the worker thread post CalenGetday back to the calendar's thread.
    ''' </summary>
    Private Delegate Sub CalenGetdayHandler()

    ''' <summary>
    ''' Clears the calendar's bold dates, then bolds each date in the fully displayed months that
    ''' has a non-deleted task.
    ''' </summary>
    Private Sub CalenGetday()
        Try
            Dim im년월일 As String
            Dim im끝년월일 As String

            Dim im년 As Integer
            Dim im월 As Integer
            Dim im일 As Integer

            Dim ImQuery As String
            Dim iM순환카운트 As Integer
            Dim im년월수량 As Integer
            Dim im일정Dr As OleDbDataReader
            Dim im걸린날짜() As DateTime

            ' From the worker thread, this only posts itself to the calendar's thread and returns,
            ' so the queries and control updates run on the UI thread.
            If MCalen.InvokeRequired Then
                Dim d As New CalenGetdayHandler(AddressOf CalenGetday)
                MCalen.BeginInvoke(d)
                Exit Sub
            End If


            ' GetDisplayRange(True) covers the months shown in full. Its start and end become
            ' yyyyMMdd keys for a text range comparison.
            im년월일 = Format(MCalen.GetDisplayRange(True).Start.Date.Year, "0000") & Format(MCalen.GetDisplayRange(True).Start.Date.Month, "00") & Format(MCalen.GetDisplayRange(True).Start.Date.Day, "00")
            im끝년월일 = Format(MCalen.GetDisplayRange(True).End.Date.Year, "0000") & Format(MCalen.GetDisplayRange(True).End.Date.Month, "00") & Format(MCalen.GetDisplayRange(True).End.Date.Day, "00")

            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            ' Clearing first removes bold from dates that no longer have tasks. When the count
            ' below is zero, nothing is bolded again.
            MCalen.RemoveAllBoldedDates()


            ImQuery = "Select count(f_id) from T_Task where f_년월일 >= '" & im년월일 & "' and f_년월일 <= '" & im끝년월일 & "' and f_삭제여부 = '0'"
            ' The count is of task rows, not distinct dates, so the array is at least as long as
            ' the date list. For 5 tasks on 2 days, the array has 5 slots, 2 are filled and 3 keep
            ' the default DateTime.
            im년월수량 = db.ExecuteScalar(ImQuery)


            If im년월수량 > 0 Then
                ReDim im걸린날짜(im년월수량 - 1)


                im일정Dr = db.ExecuteReader("Select distinct f_년월일 from T_Task where f_년월일 >= '" & im년월일 & "' and f_년월일 <= '" & im끝년월일 & "' and f_삭제여부 = '0' order by f_년월일")
                iM순환카운트 = 0

                Do While im일정Dr.Read
                    im년 = Val(Mid(im일정Dr.Item("f_년월일"), 1, 4))
                    im월 = Val(Mid(im일정Dr.Item("f_년월일"), 5, 2))
                    im일 = Val(Mid(im일정Dr.Item("f_년월일"), 7, 2))

                    ' Splits yyyyMMdd at positions 1, 5 and 7 and rebuilds it as "year-month-day"
                    ' for Convert.ToDateTime. Val drops leading zeros, so "03" becomes 3.
                    im걸린날짜(iM순환카운트) = Convert.ToDateTime("" & Val(im년) & "-" & Val(im월) & "-" & Val(im일) & "")
                    iM순환카운트 = iM순환카운트 + 1
                Loop
                im일정Dr.Close()
                MCalen.Refresh()
                ' Assigning the array replaces the whole bold-date set in one step.
                MCalen.BoldedDates = im걸린날짜
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Runs CalenGetday on the worker thread, which at once hands the work back to the calendar's
    ''' thread.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try
            Call CalenGetday()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
    End Sub

    Private Sub MCalen_SizeChanged(sender As Object, e As EventArgs) Handles MCalen.SizeChanged
        Try
            ' Runs only after the form has fully loaded. If the worker is still busy,
            ' RunWorkerAsync throws and the empty Catch ignores it.
            If iM폼완전실행이후 Then BackgroundWorker2.RunWorkerAsync()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmDaily_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Skips column layout while the form is still loading.
        If iM폼완전실행이후 = False Then Exit Sub

        Call Grd할일칼럼넓이와보이기()
        Call Grd추진칼럼넓이와보이기()
        Call Grd특기칼럼넓이와보이기()


    End Sub

    ''' <summary>
    ''' Writes the hide-completed flag as "1" or "0" to every T_Option row, since there is no where
    ''' clause, then reloads the to-do grid so the setting takes effect.
    ''' </summary>
    Private Sub Mnu완료숨김_Click(sender As Object, e As EventArgs) Handles Mnu완료숨김.Click
        Try
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            Dim imFstr As String = IIf(Mnu완료숨김.Checked = True, "1", "0")

            Dim imQuery As String
            imQuery = "Update T_Option set f_완료추진숨김 = '" & imFstr & "'"
            Dim imInsertCnt As Integer = db.ExecuteNonQuery(imQuery)

            Call Grd추진사항조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Grd특기사항_DoubleClick(sender As Object, e As EventArgs) Handles Grd특기사항.DoubleClick

    End Sub

    Private Sub Mnu날짜우측정렬_CheckedChanged(sender As Object, e As EventArgs) Handles Mnu날짜우측정렬.CheckedChanged
        ' Saves the right-aligned-date option to the INI file, then reloads the notes grid so it
        ' shows the change.
        WriteIni(IniFileName, "fsched", "str일별날짜우측정렬", IIf(Mnu날짜우측정렬.Checked = True, "1", "0"))
        Call Grd특기사항조회()

    End Sub


    ''' <summary>
    ''' Acts only after a header interaction set Grd추진헤더클릭 and outside column reordering. It resizes
    ''' the visible column with the highest DisplayIndex so the columns fill the grid width.
    ''' </summary>
    Private Sub Grd추진사항_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Grd추진사항.ColumnWidthChanged

        If iM폼완전실행이후 = False Then Exit Sub
        If iM추진칼럼순서조정 = True Then Exit Sub
        If Grd추진헤더클릭 = False Then Exit Sub

        Dim imChar너비 As Integer = 0
        Dim im차이 As Integer
        Dim im마지막칼럼인덱스 As Integer
        Dim im마지막칼럼 As DataGridViewColumn

        Dim i As Integer
        Dim im칼럼인덱스 As Integer

        im마지막칼럼 = Nothing
        im마지막칼럼인덱스 = 0
        im칼럼인덱스 = 0
        i = 0

        For im칼럼인덱스 = 0 To Grd추진사항.ColumnCount - 1
            If Grd추진사항.Columns(im칼럼인덱스).Visible = True Then
                imChar너비 = imChar너비 + Grd추진사항.Columns(im칼럼인덱스).Width
                '마지막칼럼 찾기
                If Grd추진사항.Columns(im칼럼인덱스).DisplayIndex > im마지막칼럼인덱스 Then
                    im마지막칼럼 = Grd추진사항.Columns(im칼럼인덱스)
                    im마지막칼럼인덱스 = Grd추진사항.Columns(im칼럼인덱스).DisplayIndex
                End If
            End If
        Next im칼럼인덱스
        ' Resets the flag so the width changes made below don't run this logic again.
        Grd추진헤더클릭 = False

        '넓이가 변경되지 않았으면 빠저나감
        If imChar너비 = Grd추진사항.Width Then Exit Sub

        '추진사항 전체 넓이와 변경된 칼럼넓이와 차이 계산
        im차이 = Grd추진사항.Width - imChar너비
        '차이가 존재하면 마지막칼럼 넓이 조정
        If im차이 > 0 Then
            ' When the columns got narrower than the grid, the last column takes up all the spare
            ' width.
            im마지막칼럼.Width = im마지막칼럼.Width + im차이
        Else
            '추진사항 넓이는 양수인데,마지막 칼럼 넓이가 음수가 되는 것을 방지
            Dim 임시마지막칼럼사이즈 As Integer
            임시마지막칼럼사이즈 = im마지막칼럼.Width + 10 + im차이
            ' Shrink case with a grid of 500, columns totalling 540 (a difference of -40) and a
            ' last column of 20: 20+10-40 = -10. The resized column loses 30 and the last column
            ' becomes 10, so the total is 500 again.
            If 임시마지막칼럼사이즈 < 0 Then
                Grd추진사항.Columns(e.Column.Index).Width = Grd추진사항.Columns(e.Column.Index).Width + im차이 + (im마지막칼럼.Width - 10)
                im마지막칼럼.Width = 10
            Else
                ' A last column of 60 with a difference of -40 becomes 30, which leaves the
                ' columns 10 wider than the grid.
                im마지막칼럼.Width = im마지막칼럼.Width + 10 + im차이
            End If
        End If

    End Sub


    ''' <summary>
    ''' Hides this form and shows the monthly form at the selected date.
    ''' </summary>
    Private Sub Mnu월별보기이동_Click(sender As Object, e As EventArgs) Handles Mnu월별보기이동.Click
        Try
            Me.Visible = False
            frmMonthly.Visible = True
            frmMonthly.DtpMdate.Value = MCalen.SelectionStart.Date
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu달력에서월별보기이동_Click(sender As Object, e As EventArgs) Handles Mnu달력에서월별보기이동.Click
        Try
            Me.Visible = False
            frmMonthly.Visible = True
            frmMonthly.DtpMdate.Value = MCalen.SelectionStart.Date
            ' Also rebuilds the monthly calendar for that year, month and day, so it doesn't keep
            ' its earlier layout.
            frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the quick date-move dialog modally.
    ''' </summary>
    Private Sub Mnu달력날짜빠른이동_Click(sender As Object, e As EventArgs) Handles Mnu달력날짜빠른이동.Click
        '달력에서날짜빠른이동
        frmDateMove.ShowDialog()
    End Sub


    Private Sub Mnu일정복사_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정복사.Click
        Dim imFstr일정고유번호 As String
        Dim im첫행 As Integer

        If Grd할일.Rows.Count.ToString = 0 Then
            MsgBox("선택된 일정이 없습니다.")
            Exit Sub
        End If

        ' GetFirstRow returns -1 when no row is selected, and the copy is then skipped.
        im첫행 = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        If im첫행 = -1 Then Exit Sub
        ' The task's id is read from column 0 of the first selected row.
        imFstr일정고유번호 = Trim(Grd할일.Item(0, Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)


        ' Passes the grid along with the id so SUB일정복사 can work with the same grid.
        Call SUB일정복사(imFstr일정고유번호, Grd할일)

    End Sub

End Class
