' Handles the right-click menu of the weekly day grids and the task commands on that menu: delete
' to the trash, toggle completion, add, and edit. A right-click sets menu check marks, enables
' items and loads link items from T_Option and T_Link. The command handlers then act on the rows
' selected in the shared SelectedGrid. A row is treated as a task only when its column 2 text
' starts with "02". Column 0 holds the T_Task id, column 4 holds "Y" on the last occurrence of a
' repeating series, and row 0 of column 5 holds the grid's date as yyyyMMdd. After any database
' change, Calender_build and frmMain.grd오늘알람조회 are called so both views redraw.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb


Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares the context menu before it is shown. A left-button release returns at once, and
    ''' other buttons fall through and do nothing. Only the right button reads options, checks the
    ''' selection and loads up to five attachment links for the first selected task.
    ''' </summary>
    Private Sub GrdDay_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim strData As String
        Dim li_rowcount As Short
        Dim li_rowcount2 As Short
        Dim strdata2 As String
        Dim dr As OleDbDataReader = Nothing
        Dim strGuBun() As String
        Dim strFileName As String
        Dim li_rowno As Integer


        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Exit Sub
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then

                'Mnu내용한줄 Setting
                If Db_Open_Plag = False Then DbOpen()
                ' The stored option "1" checks the one-line-content menu item, and any other value
                ' unchecks it.
                dr = db.ExecuteReader("Select f_주간일정내용한줄 from T_Option")
                If dr.Read() Then Mnu내용한줄.Checked = IIf(Trim(dr.Item("f_주간일정내용한줄")) = "1", True, False)
                dr.Close()

                ' The hide-left item is checked exactly when the left panel is not currently
                ' shown.
                If blnLeftView = True Then
                    mnuLeftHide.Checked = False
                Else
                    mnuLeftHide.Checked = True

                End If

                ' Link connection stays disabled unless at least one T_Link row is read for the
                ' selected task below.
                Mnu링크연결.Enabled = False


                ' If reading the selection count from SelectedGrid throws, the grid that raised
                ' this event becomes SelectedGrid and the count is read again from it.
                Try
                    li_rowno = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                Catch ex As Exception
                    SelectedGrid = sender
                    li_rowno = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                End Try

                ' With nothing selected, every task command is disabled, so the later handlers are
                ' only reached from the menu with a selection.
                If li_rowno < 1 Then
                    Mnu일정수정.Enabled = False
                    Mnu일정복사.Enabled = False
                    Mnu일정이동및복사.Enabled = False
                    Mnu일정삭제.Enabled = False
                    Mnu완료표시.Enabled = False
                    Mnu글자굵게.Enabled = False

                    Exit Sub
                End If

                ' 일정이 있는 최상단 위치
                If Microsoft.VisualBasic.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                    ' Reached when the first selected row's column 2 does not begin with "02",
                    ' meaning it is not a task row, so task commands are disabled and no links are
                    ' loaded.
                    Mnu일정수정.Enabled = False
                    Mnu일정복사.Enabled = False
                    Mnu일정이동및복사.Enabled = False
                    Mnu일정삭제.Enabled = False
                    Mnu완료표시.Enabled = False
                    Mnu글자굵게.Enabled = False


                    Exit Sub
                End If

                ' The first selected row is a task, so all task commands become available.
                Mnu일정수정.Enabled = True
                Mnu일정복사.Enabled = True
                Mnu일정이동및복사.Enabled = True
                Mnu일정삭제.Enabled = True
                Mnu완료표시.Enabled = True
                Mnu글자굵게.Enabled = True


                ' 링크 로드
                Mnu링크1.Visible = False
                ' All five link slots are hidden first so that links left over from a previously
                ' right-clicked task never show.
                Mnu링크2.Visible = False
                Mnu링크3.Visible = False
                Mnu링크4.Visible = False
                Mnu링크5.Visible = False

                li_rowcount = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                li_rowcount2 = 0
                ' Column 0 of the first selected row is the task id, used as f_코드 when looking up
                ' that task's links.
                strdata = SelectedGrid.Rows(li_rowcount).Cells(0).Value

                ' Both sides of the match pass through str, so the stored code and the grid id are
                ' compared as the same formatted text. Only rows of kind 일정 are read, ordered by
                ' f_순서 so slot 1 is the lowest order.
                dr = db.ExecuteReader("Select f_id, f_링크 from T_Link where str(f_코드) = '" & Str(strdata) & "' and  f_구분 = '일정' order by f_순서")
                ' The counter maps the nth link row to slot n. A sixth or later row is still read
                ' but matches no branch, so at most five links appear.
                While dr.Read()
                    li_rowcount2 = li_rowcount2 + 1
                    If li_rowcount2 = 1 Then
                        ' The menu text is the last backslash-separated segment of the path, so
                        ' "C:\docs\plan.xlsx" shows as "plan.xlsx". A value with no backslash
                        ' shows whole. The full trimmed path is kept in Tag for opening.
                        strGuBun = Split(Trim(dr.Item("f_링크")), "\")
                        strFileName = strGuBun(UBound(strGuBun))
                        Mnu링크1.Text = strFileName
                        Mnu링크1.Tag = Trim(dr.Item("f_링크"))
                        Mnu링크연결.Enabled = True
                        Mnu링크1.Visible = True

                    ElseIf li_rowcount2 = 2 Then
                        strGuBun = Split(Trim(dr.Item("f_링크")), "\")
                        strFileName = strGuBun(UBound(strGuBun))
                        Mnu링크2.Text = strFileName
                        Mnu링크2.Tag = Trim(dr.Item("f_링크"))
                        Mnu링크연결.Enabled = True
                        Mnu링크2.Visible = True


                    ElseIf li_rowcount2 = 3 Then
                        strGuBun = Split(Trim(dr.Item("f_링크")), "\")
                        strFileName = strGuBun(UBound(strGuBun))
                        Mnu링크3.Text = strFileName
                        Mnu링크3.Tag = Trim(dr.Item("f_링크"))
                        Mnu링크연결.Enabled = True
                        Mnu링크3.Visible = True

                    ElseIf li_rowcount2 = 4 Then
                        strGuBun = Split(Trim(dr.Item("f_링크")), "\")
                        strFileName = strGuBun(UBound(strGuBun))
                        Mnu링크4.Text = strFileName
                        Mnu링크4.Tag = Trim(dr.Item("f_링크"))
                        Mnu링크연결.Enabled = True
                        Mnu링크4.Visible = True

                    ElseIf li_rowcount2 = 5 Then
                        strGuBun = Split(Trim(dr.Item("f_링크")), "\")
                        strFileName = strGuBun(UBound(strGuBun))
                        Mnu링크5.Text = strFileName
                        Mnu링크5.Tag = Trim(dr.Item("f_링크"))
                        Mnu링크연결.Enabled = True
                        Mnu링크5.Visible = True
                    End If

                End While
                dr.Close()


            End If


        Catch e1 As Exception
            ' Any failure while building the menu is shown with the form title as caption, and the
            ' menu state stays as far as it got.
            MsgBox(e1.Message, MsgBoxStyle.Exclamation, Me.Text)

            Exit Sub
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Ignored until the form has finished loading. Only when DateChange_plag is set does the
    ''' picked start date go into the calendar's Tag as yyyyMMdd before the week is rebuilt.
    ''' </summary>
    Private Sub WeekCalen_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles WeekCalen.DateChanged
        If frmload_plag = False Then Exit Sub

        If DateChange_plag = True Then
            WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")
            Calender_build()
        End If
    End Sub
    ''' <summary>
    ''' Moves the selected tasks to the trash by stamping f_삭제여부 with the current time; no row is
    ''' removed. A single task that belongs to a repeating series is handed to frmdeletemove so the
    ''' user can choose how much of the series to delete.
    ''' </summary>
    Private Sub Mnu일정삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정삭제.Click
        Dim firstrow As Integer
        Dim li_i As Integer
        Dim group_id As String
        Dim delete_code As String
        Dim rowcount As Integer
        Dim li_delcount As Integer
        Dim strSQL As String

        Dim idx As Integer
        Dim dr As OleDbDataReader = Nothing

        Dim str평년윤년 As String

        Dim li_leftrow As Short
        Dim li_leftrow_cnt As Short

        Dim li_j As Integer
        Dim intAnswer As MsgBoxResult
        Dim ls_date As Date
        Dim date1, Date2, str연결문자 As String
        Dim strMessage, strAction, strToday, str작성일 As String
        Dim k_msgval As MsgBoxResult
        Dim u_msgval As MsgBoxResult
        Try

            Dim r As Integer = SelectedGrid.Rows.Count

            ' An empty grid leaves before the deleting flag is set.
            If r.ToString = 0 Then Exit Sub

            ' Marks a delete in progress; the Finally block clears it on every exit path,
            ' including the early Exit Sub calls.
            bln삭제중 = True

            rowcount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            firstrow = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            li_delcount = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' Only checks the first selected row; if it is not a task row ("02" prefix), nothing
            ' is deleted.
            If Microsoft.VisualBasic.Left(Trim(SelectedGrid.Item(2, firstrow).Value), 2) <> "02" Then
                Exit Sub
            End If


            ' Collects the selected row indexes in ascending order. Walking GetNextRow from -1
            ' returns each selected row in turn, and the loop runs rowcount times, so selecting
            ' rows 3, 5 and 6 yields {3, 5, 6}.
            Dim selectrow(1) As Integer
            ReDim selectrow(rowcount - 1)

            li_leftrow_cnt = 0
            li_leftrow = -1
            For idx = firstrow To firstrow + rowcount - 1
                If li_leftrow_cnt = -1 Then Exit For
                li_leftrow = SelectedGrid.Rows.GetNextRow(li_leftrow, DataGridViewElementStates.Selected)
                selectrow(li_leftrow_cnt) = li_leftrow
                li_leftrow_cnt = li_leftrow_cnt + 1
            Next

            If rowcount = 1 Then
                ' Column 4 "Y" marks the last occurrence of a repeating series, which needs an
                ' extra confirmation before anything else happens.
                If Trim(SelectedGrid.Item(4, firstrow).Value) = "Y" Then
                    strMessage = Microsoft.VisualBasic.Left(SelectedGrid.Item(1, firstrow).Value, 20) & vbCrLf & vbCrLf _
                                & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf _
                                & "위의 일정을 휴지통에 버리겠습니까?"
                    intAnswer = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                    If intAnswer = MsgBoxResult.No Then Exit Sub
                End If

                delete_code = Trim(SelectedGrid.Item(0, firstrow).Value)

                If Db_Open_Plag = False Then DbOpen()
                ' Looks the task up again to read its series link text; a non-empty f_연결문자 means
                ' the task is part of a repeating series.
                dr = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(delete_code) & "'")

                If dr.Read() Then

                    If Trim(dr.Item("f_연결문자")) <> "" Then  '디테일 일정 삭제
                        str연결문자 = Trim(dr.Item("f_연결문자"))
                        ' The reader is closed before the dialog opens so the connection is free
                        ' for whatever the dialog runs.
                        dr.Close()

                        ' Date2 is the task title cut to 20 characters, passed to the dialog for
                        ' display.
                        Date2 = Microsoft.VisualBasic.Left(SelectedGrid.Item(1, firstrow).Value, 20)
                        date1 = Trim(SelectedGrid.Item(5, 0).Value)

                        ' The yyyyMMdd text in row 0 of column 5 is rearranged to yyyy-MM-dd so
                        ' CDate can parse it as the grid's day.
                        ls_date = CDate(Mid(date1, 1, 4) & "-" & Mid(date1, 5, 2) & "-" & Mid(date1, 7, 2))

                        ' Deletion of series members is left entirely to frmdeletemove, which
                        ' receives the series link, the mode text 일정삭제, the title, the id and the
                        ' day.
                        frmdeletemove.ShowDialog(Me, str연결문자, "일정삭제", Date2, delete_code, ls_date)

                    Else
                        dr.Close()


                        strMessage = "선택한 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf _
                                            & "휴지통에 버리겠습니까?"
                        k_msgval = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")

                        If k_msgval = MsgBoxResult.Yes Then

                            str작성일 = Format(Now.Date, "yyyyMMdd")
                            ' The stamp is yyyyMMddHHmmss, 14 digits. Writing it into f_삭제여부 both
                            ' moves the task to the trash and records when.
                            strToday = str작성일 & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")


                            strSQL = "Update T_Task set f_삭제여부 = '" & strToday & "'" & _
                                             "where str(f_id) = '" & Str(delete_code) & "'"
                            li_i = db.ExecuteNonQuery(strSQL)

                        Else
                            Exit Sub
                        End If

                    End If


                Else
                    ' If the id is no longer in T_Task, the handler leaves without redrawing.
                    dr.Close()
                    Exit Sub

                End If

            ElseIf rowcount > 1 Then
                ' Multi-row delete only trashes the selected rows themselves, never the other
                ' occurrences of their series, and the message tells the user so.
                strMessage = "다중삭제를 선택하셨습니다." & vbCrLf _
                    & "다중삭제는 반복된 이전 이후의 다른 일정은 함께 삭제할 수 없습니다." & vbCrLf _
                    & "반복된 이전 이후의 다른 일정을 휴지통에 버릴려면 일정 1건을 선택해 휴지통에 버려야 합니다." & vbCrLf & vbCrLf _
                    & "선택하신  " & rowcount & "개의 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf _
                    & "휴지통에 버리겠습니까?"
                u_msgval = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                If u_msgval = MsgBoxResult.Yes Then
                    If Db_Open_Plag = False Then DbOpen()
                    For li_i = 0 To rowcount - 1
                        delete_code = Trim(SelectedGrid.Item(0, selectrow(li_i)).Value)

                        ' 반복일정 marking
                        If Trim(SelectedGrid.Item(4, selectrow(li_i)).Value) = "Y" Then  'Y : 반복일정 마지막일정
                            MsgBox(Microsoft.VisualBasic.Left(SelectedGrid.Item(1, selectrow(li_i)).Value, 20) & vbCrLf & vbCrLf _
                                & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf _
                                & "마지막 일정은 개별적으로 휴지통에 버리십시오. 삭제가 종료됩니다.")
                            Calender_build()
                            frmMain.grd오늘알람조회()
                            Exit Sub
                        End If

                        ' The timestamp is taken per row, so rows trashed in one run can carry
                        ' stamps a second apart.
                        str작성일 = Format(Now.Date, "yyyyMMdd")
                        strToday = str작성일 & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

                        strSQL = "Update T_Task set f_삭제여부 = '" & strToday & "'" & _
                             "where str(f_id) = '" & Str(delete_code) & "'"
                        li_j = db.ExecuteNonQuery(strSQL)
                    Next

                Else
                    Exit Sub

                End If

            Else
                Exit Sub

            End If

            ' Redraws the weekly grid and the main form's alarm list so trashed tasks disappear
            ' from both.
            Calender_build()
            frmMain.grd오늘알람조회()

        Catch e1 As Exception
            MsgBox(e1.Message, MsgBoxStyle.Exclamation, Me.Text)

            Exit Sub
        Finally
            bln삭제중 = False

        End Try

    End Sub
    ''' <summary>
    ''' Toggles completion for every selected task. A stored f_완료 of "0" becomes today's yyyyMMdd,
    ''' and any other value is reset to "0". Each row is handled independently.
    ''' </summary>
    Private Sub Mnu완료표시_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu완료표시.Click
        Dim firstrow As Integer
        Dim li_selrow As Integer
        Dim group_id As String
        Dim delete_code As String
        Dim rowcount As Integer
        Dim li_i As Integer
        Dim strSQL As String
        Dim finishdate As String
        Dim idx As Integer
        Dim dr As OleDbDataReader = Nothing
        Dim strMessage As String

        Dim li_leftrow As Short
        Dim li_leftrow_cnt As Short
        Dim li_msgval As MsgBoxResult

        Dim li_delcount As Integer


        Try
            finishdate = ""

            ' An empty grid gets a message, while a grid with no selection just returns on the
            ' next check.
            If SelectedGrid.Rows.Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            If Microsoft.VisualBasic.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                Exit Sub
            End If

            rowcount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            firstrow = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            li_delcount = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' Builds the ascending list of selected row indexes the same way as the delete
            ' handler.
            Dim selectrow(1) As Integer
            ReDim selectrow(rowcount - 1)

            li_leftrow_cnt = 0
            li_leftrow = -1

            For idx = firstrow To firstrow + rowcount - 1
                If li_leftrow_cnt = -1 Then Exit For
                li_leftrow = SelectedGrid.Rows.GetNextRow(li_leftrow, DataGridViewElementStates.Selected)
                selectrow(li_leftrow_cnt) = li_leftrow
                li_leftrow_cnt = li_leftrow_cnt + 1
            Next


            If Db_Open_Plag = False Then DbOpen()


            ' Each selected row is read and updated on its own, so a mixed selection flips each
            ' task's state rather than setting all to one value.
            For idx = 0 To rowcount - 1
                group_id = Trim(SelectedGrid.Item(0, selectrow(idx)).Value)

                ' 반복일정 marking
                If Trim(SelectedGrid.Item(4, selectrow(idx)).Value) = "Y" Then  'Y : 반복일정 마지막일정
                    strMessage = Microsoft.VisualBasic.Left(SelectedGrid.Item(1, selectrow(idx)).Value, 20) & vbCrLf & vbCrLf _
                                & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf _
                                & "위의 마지막 일정을 완료표시 및 해제 하시겠습니까?"
                    li_msgval = MsgBox(strMessage, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "완료표시")
                    If li_msgval = MsgBoxResult.Yes Then
                        dr = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(group_id) & "'")
                        If dr.Read() Then
                            finishdate = Trim(dr.Item("f_완료"))
                        End If
                        dr.Close()

                        ' "0" means not done, so it is replaced by today's date; a stored date
                        ' means done, so it is cleared back to "0".
                        If finishdate = "0" Then
                            strSQL = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(group_id) & "'"
                            li_i = db.ExecuteNonQuery(strSQL)

                        Else
                            strSQL = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(group_id) & "'"
                            li_i = db.ExecuteNonQuery(strSQL)

                        End If

                    End If
                Else
                    dr = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(group_id) & "'")
                    If dr.Read() Then
                        finishdate = Trim(dr.Item("f_완료"))
                    End If
                    dr.Close()

                    If finishdate = "0" Then
                        strSQL = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(group_id) & "'"
                        li_i = db.ExecuteNonQuery(strSQL)

                    Else
                        strSQL = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(group_id) & "'"
                        li_i = db.ExecuteNonQuery(strSQL)

                    End If

                End If
            Next idx

            ' Redraws both views so the new completion marks show.
            Calender_build()
            frmMain.grd오늘알람조회()



        Catch e1 As Exception
            MsgBox(e1.Message, MsgBoxStyle.Exclamation, Me.Text)

            Exit Sub
        Finally

        End Try
    End Sub

    Private Sub Mnu일정추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정추가.Click
        Call Add일정()
    End Sub

    ''' <summary>
    ''' Opens the add dialog for the day shown in this grid. Row 0 of column 5 gives the yyyyMMdd
    ''' date, and the empty link, mode and id arguments mean a new task rather than an edit.
    ''' </summary>
    Private Sub Add일정()
        Dim ls_date As Date
        Dim strDate As String

        Try
            strDate = Trim(SelectedGrid.Item(5, 0).Value)
            ls_date = CDate(Mid(strDate, 1, 4) & "-" & Mid(strDate, 5, 2) & "-" & Mid(strDate, 7, 2))
            frmTaskAdd.ShowDialog(Me, "", "", "", ls_date)

        Catch e1 As Exception
            MsgBox(e1.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub
    Private Sub Mnu일정수정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정수정.Click
        Call Edit일정()
    End Sub
    ''' <summary>
    ''' Edits only the first selected row, and only when it is a task row; the rest of a multi-row
    ''' selection is ignored.
    ''' </summary>
    Private Sub Edit일정()
        Try
            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            If Microsoft.VisualBasic.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                Exit Sub
            End If

            Edit일정frmTaskAddShow(Trim(SelectedGrid.Item(0, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))

        Catch e1 As Exception
            MsgBox(e1.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Opens the task dialog for one task id and decides the edit mode from the task's series link.
    ''' It is Public, so it can be called for an id other than the grid's selection, but it still
    ''' takes the day from this form's grid.
    ''' </summary>
    Public Sub Edit일정frmTaskAddShow(ByVal iMid2 As String)
        Dim drMid1 As String
        Dim dr As OleDbDataReader = Nothing
        Dim strSQL As String
        Dim response As String
        Dim str기준일자 As String
        Dim date1, Date2 As String
        Dim ls_date As Date


        Try
            If Db_Open_Plag = False Then DbOpen()
            drMid1 = "0"
            dr = db.ExecuteReader("Select f_연결문자 from T_Task where str(f_id) = '" & Str(iMid2) & "'")

            If dr.Read() Then
                ' An empty link is normalised to "0" so the series test below has one value
                ' meaning not repeating.
                If Trim(dr.Item("f_연결문자")) = "" Then
                    drMid1 = "0"
                Else
                    drMid1 = dr.Item("f_연결문자")
                End If
                dr.Close()

            Else
                dr.Close()
                ' An unknown id opens no dialog.
                Exit Sub

            End If

            date1 = Trim(SelectedGrid.Item(5, 0).Value)

            ls_date = CDate(Mid(date1, 1, 4) & "-" & Mid(date1, 5, 2) & "-" & Mid(date1, 7, 2))

            ' The test compares text, so any link string that sorts after "0" counts as a
            ' repeating series. The normalised "0" of a non-repeating task never does.
            If drMid1 > "0" Then '> 0 이면 반복일정으로 보고 선택 화면 띄우기
                response = MsgBox("반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf & _
                        "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf & _
                        "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", MsgBoxStyle.YesNoCancel)

                ' No passes mode "1" to edit just this occurrence, Yes passes "2" to edit it
                ' together with later occurrences, and Cancel opens nothing.
                If response = MsgBoxResult.No Then
                    frmTaskAdd.ShowDialog(Me, drMid1, "1", iMid2, ls_date)
                ElseIf response = MsgBoxResult.Yes Then
                    frmTaskAdd.ShowDialog(Me, drMid1, "2", iMid2, ls_date)
                Else
                    Exit Sub
                End If

            Else  'group id = "0"이면 반복일정아님.

                ' Mode "0" with link "0" opens a plain single-task edit.
                frmTaskAdd.ShowDialog(Me, drMid1, "0", iMid2, ls_date)

            End If

        Catch E1 As Exception
                ' Errors from the lookup or from parsing the grid date are reported with the form
                ' title, and no dialog opens.
                MsgBox(E1.Message, MsgBoxStyle.Exclamation, Me.Text)


            Exit Sub

        End Try
    End Sub
End Class
