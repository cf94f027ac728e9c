' Moves the search-result rows the user has selected to the trash. Each handled row is
' soft-deleted by writing a yyyyMMddHHmmss timestamp into its f_삭제여부 column, since live rows are
' read with f_삭제여부 = '0'. The kind of each row comes from grid column 1 and picks the table:
' T_Task, T_Todotask, T_Daymemo or T_Monthmemo. A single selection and a multiple selection take
' separate paths; both then call Grd통합검색, reselect a row near the old position and call
' frmMain.grd오늘알람조회.
Imports System.Runtime.InteropServices.Marshal
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid columns read here: 0 is the record id, 1 is the kind label, 2 is a date text, 5 is the
    ''' content, and 12 holds "Y" when a schedule is the last one in its repeating series.
    ''' </summary>
    Private Sub Mnu검색삭제_Click(sender As Object, e As EventArgs) Handles Mnu검색삭제.Click
        Dim i, K As Integer
        Dim strTaskId, strTimeId As String
        Dim shtRow As Short
        Dim strTaskPstr, strTaskNewPstr As String

        Dim ListRowIndex As Integer

        Dim tempdatareader As OleDb.OleDbDataReader
        Dim sqlerror As String
        Dim strSql As String

        Dim i_Count As Integer
        Dim dateTodomemoDate As Date

        Dim strTaskDate1, strTaskDate2, strTaskContent, strTaskPStrText As String

        Dim strPlaceJoin As String
        Dim strPlaceJoinDateMaxText As String

        Dim Retvarl As MsgBoxResult
        Dim Retvars As MsgBoxResult
        Dim Retvard As MsgBoxResult
        Dim Retvarm As MsgBoxResult

        Dim intSelectRows(1, 1) As Integer
        Dim j_deleteRows As Short
        Dim k_Rows As Short

        Dim Retvar As MsgBoxResult
        Dim strPjoinMax As String
        Dim strlast As String
        Try
            i = GrdFind.Rows.Count
            ' An empty grid stops here before any selection query runs.
            If i.ToString = 0 Then
                MsgBox("삭제할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            ' Counts only the selected rows. This count decides between the single-row branch and
            ' the multi-row branch below.
            i_Count = GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If i_Count = 0 Then
                MsgBox("삭제할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            If i_Count = 1 Then
                ' The id, the row index and the reselect position are all taken from the first
                ' selected row.
                strTaskId = Trim(GrdFind.Item(0, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                shtRow = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ListRowIndex = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                If Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then
                    ' A row flagged as the last in its repeating series gets an extra confirmation
                    ' first, showing its first 20 characters of content. Answering No leaves
                    ' everything unchanged.
                    If Trim(GrdFind.Item(12, shtRow).Value) = "Y" Then
                        strTaskContent = Microsoft.VisualBasic.Left(GrdFind.Item(5, shtRow).Value, 20) & ControlChars.CrLf & ControlChars.CrLf _
                                   & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & ControlChars.CrLf & ControlChars.CrLf _
                                   & "위의 일정을 휴지통에 버리겠습니까?"
                        Retvar = MsgBox(strTaskContent, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                        If Retvar = MsgBoxResult.No Then Exit Sub
                    End If

                    ' Opens the shared connection only if the open flag is not already set; every
                    ' branch below checks this before using db.
                    If Not Db_Open_Plag Then DbOpen()

                    ' The id is compared as text through str() on both sides, and only a live row
                    ' is returned.
                    tempdatareader = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(strTaskId) & "' and f_삭제여부 = '0'")

                    If tempdatareader.Read() Then
                        ' A non-empty link string means the schedule belongs to a linked series.
                        ' That case is handed to frmdeletemove instead of being updated here.
                        If Trim(tempdatareader("f_연결문자")) <> "" Then
                            strPlaceJoin = Trim(tempdatareader("f_연결문자"))
                            ' The reader is closed before the dialog opens, so the dialog can use
                            ' the same connection.
                            tempdatareader.Close()
                            strTaskPStrText = Microsoft.VisualBasic.Left(GrdFind.Item(5, shtRow).Value, 20)     '삭제하려는 일정
                            strTaskNewPstr = Trim(GrdFind.Item(2, shtRow).Value)    '삭제하려는 일정의 날짜
                            Dim dateMove As Date
                            ' Rebuilds a date from fixed positions in column 2, taking characters
                            ' 1-4, 6-7 and 9-10. The text must therefore have one separator at
                            ' positions 5 and 8.
                            dateMove = CDate(Mid(strTaskNewPstr, 1, 4) & "-" & Mid(strTaskNewPstr, 6, 2) & "-" & Mid(strTaskNewPstr, 9, 2))
                            ' Receives the link string, a title, the shortened content, the id and
                            ' the row's date. After the dialog closes, execution falls through to
                            ' the grid refresh.
                            frmdeletemove.ShowDialog(Me, strPlaceJoin, "일정삭제", strTaskPStrText, strTaskId, dateMove)

                        Else
                            tempdatareader.Close()
                            strTaskContent = "선택한 일정을 휴지통에 버립니다." & ControlChars.CrLf & ControlChars.CrLf _
                                   & "휴지통에 버리겠습니까?"
                            Retvars = MsgBox(strTaskContent, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                            If Retvars = MsgBoxResult.Yes Then

                                ' Builds the timestamp from the current time, so a deletion at
                                ' 14:05:09 ends the value with 140509 after the eight date digits.
                                strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                                strSql = "Update T_Task set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                                K = db.ExecuteNonQuery(strSql)
                            Else
                                Exit Sub
                            End If
                        End If
                    Else
                        ' No live row with this id exists, so the method exits without refreshing.
                        tempdatareader.Close()
                        Exit Sub
                    End If

                ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then
                    ' On this single-row path i_Count is always 1, so the prompt reports one item.
                    strTaskContent = "선택하신 " & i_Count & "개의 추진사항을 휴지통에 버리겠습니까?"
                    Retvard = MsgBox(strTaskContent, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                    If Retvard = MsgBoxResult.Yes Then

                        If Not Db_Open_Plag Then DbOpen()

                        strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Todotask set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                        K = db.ExecuteNonQuery(strSql)
                    Else
                        Exit Sub
                    End If

                ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일메모" Then
                    strTaskContent = "선택하신 " & i_Count & "개의 일메모를 휴지통에 버리겠습니까?"
                    Retvarm = MsgBox(strTaskContent, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                    If Retvarm = MsgBoxResult.Yes Then

                        If Not Db_Open_Plag Then DbOpen()

                        strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Daymemo set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                        K = db.ExecuteNonQuery(strSql)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "월메모" Then
                    strTaskContent = "선택하신 " & i_Count & "개의 월메모를 휴지통에 버리겠습니까?"
                    Retvarl = MsgBox(strTaskContent, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                    If Retvarl = MsgBoxResult.Yes Then

                        If Not Db_Open_Plag Then DbOpen()

                        strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Monthmemo set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                        K = db.ExecuteNonQuery(strSql)
                    Else
                        Exit Sub
                    End If
                Else

                End If
            Else
                ' ListRowIndex is kept to choose which row to reselect after the refresh.
                ListRowIndex = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                K = GrdFind.Rows.GetLastRow(DataGridViewElementStates.Selected)

                ReDim intSelectRows(1, 1)
                ' Row 0 of the array holds grid row indexes; row 1 holds a kind code for each
                ' selected row. The codes are 11 for the last repeating schedule, 10 for another
                ' schedule, 2 for 추진, 3 for 일메모 and 4 for 월메모.
                ReDim intSelectRows(1, i_Count - 1)
                j_deleteRows = 0
                k_Rows = -1
                ' The loop bounds only set how many times it runs, i_Count in total. The rows
                ' themselves come from GetNextRow.
                For jjjj As Integer = ListRowIndex To ListRowIndex + i_Count - 1
                    If j_deleteRows = -1 Then Exit For
                    ' Starting from -1, GetNextRow returns the first selected row and then each
                    ' following selected one in index order.
                    k_Rows = GrdFind.Rows.GetNextRow(k_Rows, DataGridViewElementStates.Selected)
                    intSelectRows(0, j_deleteRows) = k_Rows
                    If Trim(GrdFind.Item(1, k_Rows).Value) = "일정" Then
                        If Trim(GrdFind.Item(12, k_Rows).Value) = "Y" Then
                            intSelectRows(1, j_deleteRows) = 11
                        Else
                            intSelectRows(1, j_deleteRows) = 10
                        End If
                    ElseIf Trim(GrdFind.Item(1, k_Rows).Value) = "추진" Then
                        intSelectRows(1, j_deleteRows) = 2

                    ElseIf Trim(GrdFind.Item(1, k_Rows).Value) = "일메모" Then
                        intSelectRows(1, j_deleteRows) = 3
                    ElseIf Trim(GrdFind.Item(1, k_Rows).Value) = "월메모" Then
                        intSelectRows(1, j_deleteRows) = 4
                    Else

                    End If
                    j_deleteRows = j_deleteRows + 1
                Next jjjj


                strTaskContent = "다중삭제를 선택하셨습니다." & ControlChars.CrLf & _
                   "다중삭제시 반복일정의 경우 마지막반복일정이면 삭제여부 재 확인 후 휴지통에 버립니다." & ControlChars.CrLf & _
                   ControlChars.CrLf & "선택하신  " & i_Count & "개의 항목을 휴지통에 버리겠습니까?"
                Retvar = MsgBox(strTaskContent, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                ' One confirmation covers every selected row. Only last-in-series schedules get
                ' asked again inside the loop.
                If Retvar = MsgBoxResult.No Then Exit Sub

                If Not Db_Open_Plag Then DbOpen()

                ' Rows are handled in grid order, using the indexes saved in the first pass.
                For jjjj As Integer = 0 To i_Count - 1
                    strTaskId = Trim(GrdFind.Item(0, intSelectRows(0, jjjj)).Value)
                    If intSelectRows(1, jjjj) = 11 Then
                        strTaskContent = Microsoft.VisualBasic.Left(GrdFind.Item(5, intSelectRows(0, jjjj)).Value, 20) & ControlChars.CrLf & ControlChars.CrLf _
                                   & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & ControlChars.CrLf & ControlChars.CrLf _
                                   & "선택한 마지막 반복일정을 휴지통에 버리겠습니까?"
                        Retvar = MsgBox(strTaskContent, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                        ' Declining stops the loop, but rows handled before this one stay trashed.
                        ' The user is told to search again and the main alarm grid is refreshed
                        ' before exit.
                        If Retvar = MsgBoxResult.No Then
                            MsgBox("삭제도중에 중지했으므로 재 검색하십시오.")
                            frmMain.grd오늘알람조회()
                            Exit Sub
                        End If
                        ' If no live row is found below, this fixed value stays as the link key
                        ' for the queries that follow.
                        strPlaceJoin = "90129334562456743322123"
                        tempdatareader = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(strTaskId) & "' and f_삭제여부 = '0'")
                        If tempdatareader.Read() Then
                            strPlaceJoin = Trim(tempdatareader("f_연결문자"))
                        End If
                        ' The link string is read before the row is trashed, because the lookup
                        ' filters on f_삭제여부 = '0'.
                        tempdatareader.Close()

                        strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Task set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                        K = db.ExecuteNonQuery(strSql)

                        ' Checks whether any live schedule still shares this link after the
                        ' deletion.
                        tempdatareader = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & strPlaceJoin & "' and f_삭제여부 = '0'")
                        If tempdatareader.Read() Then

                            ' Finds the latest f_년월일 among the remaining live schedules in the
                            ' series.
                            strPjoinMax = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & strPlaceJoin & "' and f_삭제여부 = '0'")
                            ' Keeps the first 20 characters of the link and appends the first
                            ' eight characters of that latest date. For a 28-character link, only
                            ' its last eight characters change.
                            strlast = Mid(strPlaceJoin, 1, 20) & Mid(strPjoinMax, 1, 4) & Mid(strPjoinMax, 5, 2) & Mid(strPjoinMax, 7, 2)
                            ' Rewrites the link on every row that carries the old value, trashed
                            ' ones included, so the whole series keeps one shared key.
                            strSql = "Update T_Task set f_연결문자 = '" & strlast & "'where f_연결문자 = '" & strPlaceJoin & "'"
                            K = db.ExecuteNonQuery(strSql)
                        End If
                        tempdatareader.Close()

                    ElseIf intSelectRows(1, jjjj) = 10 Then
                        strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Task set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                        K = db.ExecuteNonQuery(strSql)
                    ElseIf intSelectRows(1, jjjj) = 2 Then
                        strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Todotask set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                        K = db.ExecuteNonQuery(strSql)
                    ElseIf intSelectRows(1, jjjj) = 3 Then
                        strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Daymemo set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                        K = db.ExecuteNonQuery(strSql)
                    ElseIf intSelectRows(1, jjjj) = 4 Then
                        strTimeId = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strSql = "Update T_Monthmemo set f_삭제여부 = '" & strTimeId & "'where str(f_id) = '" & Str(strTaskId) & "'"
                        K = db.ExecuteNonQuery(strSql)
                    End If

                Next jjjj
            End If
            ' Grd통합검색 is called before reselecting, and the row count is read again afterwards.
            Grd통합검색()
            i = GrdFind.Rows.Count
            If i.ToString > 0 Then
                GrdFind.ClearSelection()
                ' Selects the row just above the first deleted position. For example, first
                ' selected row 5 gives row 4, while row 0 stays at row 0.
                If ListRowIndex = 0 Then ListRowIndex = ListRowIndex + 1

                GrdFind.Rows(ListRowIndex - 1).Selected = True
                ' Scrolls only when the reselected row is off screen.
                If GrdFind.Rows(ListRowIndex - 1).Displayed = False Then
                    GrdFind.FirstDisplayedScrollingRowIndex = ListRowIndex - 1
                End If

            End If

            Call frmMain.grd오늘알람조회()

        Catch myException As Exception
            ' Any exception in the steps above ends the method with its message shown in a warning
            ' box titled with the form's caption.
            MsgBox(myException.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

End Class
