' Handles the day grids of the monthly form: clicks and hovers, the right-click menu, and moving
' tasks to the trash. A grid click stores the grid in SelectedGrid, which the double-click,
' menu-building and delete code then read. DayClick_plag tells DtpMdate_ValueChanged whether a
' date change came from a grid or from the picker, so only picker changes rebuild the calendar.
' bln삭제중 keeps the grid selection alive while delete dialogs take focus. Task data is read and
' written through db on T_Task, T_Link and T_Option, opening the connection first when
' Db_Open_Plag is False.
Imports System.Data.OleDb

Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The clicked grid becomes SelectedGrid for later handlers. The picker is then set from the
    ''' text in column 5 of row 0: characters 1–4 give the year, 5–6 the month and 7–8 the day.
    ''' </summary>
    Private Sub GrdDay_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectedGrid = CType(sender, System.Windows.Forms.DataGridView)
        ' An empty grid has no row 0 to take a date from.
        If SelectedGrid.Rows.Count.ToString = 0 Then
            Exit Sub
        End If

        ' Set before the picker changes so that DtpMdate_ValueChanged skips the calendar rebuild.
        ' If the date is unchanged, ValueChanged does not fire, so the flag stays True until
        ' DtpMdate_GotFocus clears it.
        DayClick_plag = True

        DtpMdate.Value = New Date(Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 1, 4)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 5, 2)), Val(Mid(SelectedGrid.Rows(0).Cells(5).Value, 7, 2)))

    End Sub

    ''' <summary>
    ''' Leaving the grid normally drops its selection. During a delete the selection must survive,
    ''' because the delete code still reads the selected rows after a message box has taken focus.
    ''' </summary>
    Private Sub GrdDay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        If bln삭제중 = False Then
            ' 셀삭제가 진행중이면 다른 컨트롤로 포커스가 이동해도 selected상태가 사라지지 않는다.
            CType(sender, DataGridView).ClearSelection()
        End If

    End Sub
    ''' <summary>
    ''' Two tooltips share the grid. ToolTip1 is switched on only for row 0, and ToolTipCell serves
    ''' the other rows. Its text depends on the row's column 2.
    ''' </summary>
    Private Sub GrdDay_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim intCol As Integer = e.ColumnIndex
        Dim intRow As Integer = e.RowIndex
        Dim dg As DataGridView
        Dim S As OleDbDataReader

        Dim strTaskid As String

        dg = CType(sender, System.Windows.Forms.DataGridView)

        ToolTip1.Active = False

        ' A grid holding only one row gets no tooltip.
        If dg.Rows.Count.ToString = 1 Then
            ToolTipCell.SetToolTip(dg, "")
            Exit Sub
        End If
        ' Row -1 is the column header.
        If intRow = -1 Then
            ToolTipCell.SetToolTip(dg, "")
            Exit Sub
        End If
        If IsDBNull(dg.Item(intCol, intRow).Value) Then
            ToolTipCell.SetToolTip(dg, "")
            Exit Sub
        Else

            If intRow = 0 Then
                ToolTip1.Active = True
                ToolTipCell.Active = False
            Else
                ToolTip1.Active = False
                ToolTipCell.Active = True

                ' For rows whose column 2 starts with "02", the full f_일정내용 is read from T_Task by
                ' the id in column 0. It is passed through SetWidth with the grid font and width
                ' 630 before being shown. Other rows show the hovered cell's own value.
                If Mid(dg.Item(2, intRow).Value, 1, 2) = "02" Then
                    strTaskid = (Trim(dg.Item(0, intRow).Value))
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If
                    S = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(strTaskid) & "'")
                    If S.Read = True Then
                        ToolTipCell.SetToolTip(dg, SetWidth(S.Item("f_일정내용"), dg.Font, 630, "월별화면"))
                    End If
                    S.Close()

                Else
                    ToolTipCell.SetToolTip(dg, dg.Item(intCol, intRow).Value)

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clears ToolTipCell's text and switches ToolTip1 off, so neither tooltip stays up once the
    ''' pointer leaves a cell.
    ''' </summary>
    Private Sub GrdDay_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ToolTipCell.SetToolTip(CType(sender, DataGridView), "")
        ToolTip1.Active = False
    End Sub

    ''' <summary>
    ''' Works on SelectedGrid, not on sender, so it relies on the preceding click having set it. It
    ''' adds a new task when nothing is selected or the first selected row's column 2 doesn't start
    ''' with "02". Otherwise it edits that task.
    ''' </summary>
    Private Sub GrdDay_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim RowsCount As Integer

        RowsCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If SelectedGrid.Rows.Count.ToString = 0 Then
            Exit Sub

        End If
        If RowsCount < 1 Then
            Add일정()
            Exit Sub
        End If

        If Microsoft.VisualBasic.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
            Add일정()
            Exit Sub

        End If
        Edit일정()


    End Sub
    ''' <summary>
    ''' Only the right button builds the context menu. Any button, including the left, reaches the
    ''' bln다른달날짜선택 check at the end.
    ''' </summary>
    Private Sub GrdDay_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim RowsCount As Integer
        Dim 링크갯수 As Short
        Dim 일정코드 As String
        Dim 첫선택행 As Short
        Dim F As OleDbDataReader
        Dim strSplit() As String
        Dim strLink As String
        Dim intLastIndex As Short

        Try
            If e.Button = System.Windows.Forms.MouseButtons.Left Then

            Else
                If e.Button = System.Windows.Forms.MouseButtons.Right Then
                    '오른쪽버튼 클릭
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If
                    F = db.ExecuteReader("Select f_월간일정내용한줄 from T_Option")
                    If F.Read = True Then
                        ' The menu item is checked only when the T_Option value, trimmed, is "1".
                        Mnu내용한줄.Checked = IIf(Trim(F.Item("f_월간일정내용한줄")) = "1", True, False)
                    End If
                    F.Close()
                    If blnLeftView Then
                        ' 비주엘로 비쥬얼용 월별화면일경우 월간에서 LEFT숨기기 메뉴 사용할수 없음.
                        mnuLeftHide.Checked = False
                    Else
                        mnuLeftHide.Checked = True
                    End If

                    ' Stays disabled unless at least one link row is found below.
                    Mnu링크연결.Enabled = False

                    ' If SelectedGrid has not been set yet, reading it throws, so the grid that
                    ' was clicked is used instead.
                    Try
                        RowsCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                    Catch ex As Exception
                        SelectedGrid = CType(sender, System.Windows.Forms.DataGridView)
                        RowsCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
                    End Try

                    ' With no selection, or a first selected row not starting with "02", the six
                    ' task commands are disabled. Exit Sub here also skips the calendar rebuild at
                    ' the end.
                    If RowsCount < 1 Then
                        Mnu일정수정.Enabled = False
                        Mnu일정복사.Enabled = False
                        Mnu일정이동및복사.Enabled = False
                        Mnu일정삭제.Enabled = False
                        Mnu완료표시.Enabled = False
                        Mnu글자굵게.Enabled = False
                        Exit Sub
                    Else

                        If Microsoft.VisualBasic.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                            Mnu일정수정.Enabled = False
                            Mnu일정복사.Enabled = False
                            Mnu일정이동및복사.Enabled = False
                            Mnu일정삭제.Enabled = False
                            Mnu완료표시.Enabled = False
                            Mnu글자굵게.Enabled = False
                            Exit Sub
                        Else
                            Mnu일정수정.Enabled = True
                            Mnu일정복사.Enabled = True
                            Mnu일정이동및복사.Enabled = True
                            Mnu일정삭제.Enabled = True
                            Mnu완료표시.Enabled = True
                            Mnu글자굵게.Enabled = True


                            ' All five link items are hidden and then refilled from T_Link rows
                            ' for the task id in column 0. Only rows with f_구분 '일정' are used, in
                            ' f_순서 order. Each item shows the last backslash-separated part as its
                            ' text, so "C:\docs\plan.xls" shows "plan.xls". The full trimmed path
                            ' goes into Tag. Rows past the fifth are read but not shown.
                            Mnu링크1.Visible = False
                            Mnu링크2.Visible = False
                            Mnu링크3.Visible = False
                            Mnu링크4.Visible = False
                            Mnu링크5.Visible = False

                            첫선택행 = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                            링크갯수 = 0
                            일정코드 = SelectedGrid.Rows(첫선택행).Cells(0).Value
                            F = db.ExecuteReader("Select f_id, f_링크 from T_Link where str(f_코드) = '" & Str(일정코드) & "' and  f_구분 = '일정' order by f_순서")
                            While F.Read = True
                                링크갯수 = 링크갯수 + 1
                                If 링크갯수 = 1 Then
                                    strSplit = Split(Trim(F.Item("f_링크")), "\")
                                    intLastIndex = UBound(strSplit)
                                    strLink = strSplit(intLastIndex)

                                    Mnu링크1.Text = strLink
                                    Mnu링크1.Tag = Trim(F.Item("f_링크"))
                                    Mnu링크연결.Enabled = True
                                    Mnu링크1.Visible = True
                                ElseIf 링크갯수 = 2 Then
                                    strSplit = Split(Trim(F.Item("f_링크")), "\")
                                    intLastIndex = UBound(strSplit)
                                    strLink = strSplit(intLastIndex)
                                    Mnu링크2.Text = strLink
                                    Mnu링크2.Tag = Trim(F.Item("f_링크"))
                                    Mnu링크연결.Enabled = True
                                    Mnu링크2.Visible = True
                                ElseIf 링크갯수 = 3 Then
                                    strSplit = Split(Trim(F.Item("f_링크")), "\")
                                    intLastIndex = UBound(strSplit)
                                    strLink = strSplit(intLastIndex)
                                    Mnu링크3.Text = strLink
                                    Mnu링크3.Tag = Trim(F.Item("f_링크"))
                                    Mnu링크연결.Enabled = True
                                    Mnu링크3.Visible = True
                                ElseIf 링크갯수 = 4 Then
                                    strSplit = Split(Trim(F.Item("f_링크")), "\")
                                    intLastIndex = UBound(strSplit)
                                    strLink = strSplit(intLastIndex)
                                    Mnu링크4.Text = strLink
                                    Mnu링크4.Tag = Trim(F.Item("f_링크"))
                                    Mnu링크연결.Enabled = True
                                    Mnu링크4.Visible = True
                                ElseIf 링크갯수 = 5 Then
                                    strSplit = Split(Trim(F.Item("f_링크")), "\")
                                    intLastIndex = UBound(strSplit)
                                    strLink = strSplit(intLastIndex)
                                    Mnu링크5.Text = strLink
                                    Mnu링크5.Tag = Trim(F.Item("f_링크"))
                                    Mnu링크연결.Enabled = True
                                    Mnu링크5.Visible = True

                                End If

                            End While
                            F.Close()
                        End If

                    End If

                End If
            End If

            ' Rebuilds the calendar on the picker's date once, then clears the flag.
            If bln다른달날짜선택 = True Then

                Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
                bln다른달날짜선택 = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub


    ''' <summary>
    ''' Focus on the picker means the next change comes from the user, so ValueChanged will rebuild
    ''' the calendar.
    ''' </summary>
    Private Sub DtpMdate_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpMdate.GotFocus
        DayClick_plag = False
    End Sub

    ''' <summary>
    ''' Changes are ignored until frmload_plag is True. A change started by a grid click only reruns
    ''' DayMemoQuery, and only when blnLeftView and chkDayMemo are both set. Any other change
    ''' rebuilds the calendar. The flag is reset either way.
    ''' </summary>
    Private Sub DtpMdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpMdate.ValueChanged
        If frmload_plag = False Then
            Exit Sub
        End If
        If DayClick_plag = True Then
            If blnLeftView Then
                If chkDayMemo.Checked Then

                    DayMemoQuery()
                End If

            End If

        Else

            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
        End If

        DayClick_plag = False

    End Sub

    ''' <summary>
    ''' Moves tasks to the trash by writing a yyyyMMddHHmmss timestamp into f_삭제여부 rather than
    ''' deleting rows. The Finally block resets bln삭제중 and closes any open reader, even after the
    ''' Exit Sub and Exit Try paths.
    ''' </summary>
    Private Sub Mnu일정삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정삭제.Click


        Dim i As Integer
        Dim strWorkID As String
        Dim 총행수 As Integer
        Dim strDeletedate As String
        Dim strsql As String
        Dim intRtn As Integer
        Dim intRowCnt_Selected As Integer
        Dim intMinRowIndex As Integer
        Dim intMaxRowIndex As Integer
        Dim arrRowindex() As Integer
        Dim intArrCount As Short
        Dim intRowindex As Short
        Dim F As OleDbDataReader
        Dim MsgInfo As String
        Dim targetItem_link As String

        Try

            bln삭제중 = True

            총행수 = SelectedGrid.Rows.Count
            If 총행수.ToString = 0 Then
                Exit Sub

            End If

            intRowCnt_Selected = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            '선택된 첫번째 행번호
            intMinRowIndex = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            '선택된 마지막 행번호
            intMaxRowIndex = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' Only the first selected row is checked for the "02" prefix.
            If Microsoft.VisualBasic.Left(Trim(SelectedGrid.Item(2, intMinRowIndex).Value), 2) <> "02" Then
                Exit Sub
            End If
            '선택시 인덱스 배열생성
            ReDim arrRowindex(intRowCnt_Selected - 1)
            ' GetNextRow from -1 collects the selected row indices in grid order, once per
            ' selected row. The loop bounds serve only as a count: with rows 1, 3 and 4 selected,
            ' i runs 1 to 3 and the array becomes {1, 3, 4}.
            intArrCount = 0
            intRowindex = -1

            For i = intMinRowIndex To intMinRowIndex + intRowCnt_Selected - 1
                If intArrCount = -1 Then
                    Exit For

                Else
                    intRowindex = SelectedGrid.Rows.GetNextRow(intRowindex, DataGridViewElementStates.Selected)
                    arrRowindex(intArrCount) = intRowindex
                    intArrCount = intArrCount + 1
                End If

            Next


            ' A single selection whose column 4 is "Y" needs an extra confirmation first. The
            ' task's f_연결문자 then decides the path. If it is non-empty, frmdeletemove gets the link
            ' text, the first 20 characters of column 1, the id and the picker date, and no update
            ' is made here. If it is empty, the task is stamped after a second confirmation.
            If intRowCnt_Selected = 1 Then
                '한건 선택시

                If Trim(SelectedGrid.Item(4, intMinRowIndex).Value) = "Y" Then
                    MsgInfo = Microsoft.VisualBasic.Left(SelectedGrid.Item(1, intMinRowIndex).Value, 20) & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & "위의 일정을 휴지통에 버리겠습니까?"
                    If MsgBox(MsgInfo, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.Yes Then
                    Else
                        Exit Try

                    End If

                End If

                strWorkID = Trim(SelectedGrid.Item(0, intMinRowIndex).Value)
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                F = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(strWorkID) & "'")
                If F.Read = True Then
                    If Trim(F.Item("f_연결문자")) <> "" Then
                        targetItem_link = Trim(F.Item("f_연결문자"))
                        F.Close()
                        '연결삭제 관련작업
                        Dim str삭제대상일정 As String
                        str삭제대상일정 = Microsoft.VisualBasic.Left(SelectedGrid.Item(1, intMinRowIndex).Value, 20)
                        frmdeletemove.ShowDialog(Me, targetItem_link, "일정삭제", str삭제대상일정, strWorkID, DtpMdate.Value)
                    Else
                        F.Close()
                        MsgInfo = "선택한 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?"
                        If MsgBox(MsgInfo, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.Yes Then

                        Else
                            Exit Try
                        End If

                        ' The date gives 8 digits, then hour, minute and second give two each. At
                        ' 14:05:09 the suffix is "140509", making 14 characters in all.
                        strDeletedate = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strsql = "Update T_Task set f_삭제여부 = '" & strDeletedate & "'" & "where str(f_id) = '" & Str(strWorkID) & "'"
                        intRtn = db.ExecuteNonQuery(strsql)
                    End If
                Else
                    F.Close()
                    ' A task id not found in T_Task ends the delete without refreshing the
                    ' calendar.
                    Exit Try
                End If


            ElseIf intRowCnt_Selected > 1 Then
                '다중선택시

                '경고창

                MsgInfo = "다중삭제를 선택하셨습니다." & vbCrLf & "다중삭제는 반복된 이전 이후의 다른 일정은 함께 삭제할 수 없습니다." & vbCrLf & "반복된 이전 이후의 다른 일정을 휴지통에 버릴려면 일정 1건을 선택해 휴지통에 버려야 합니다." & vbCrLf & vbCrLf & "선택하신  " & intRowCnt_Selected & "개의 일정을 휴지통에 버립니다." & vbCrLf & vbCrLf & "휴지통에 버리겠습니까?"
                If MsgBox(MsgInfo, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제") = MsgBoxResult.Yes Then

                Else
                    Exit Try
                End If

                ' Each selected row is stamped in grid order. The first row with "Y" in column 4
                ' stops the loop with a message. Rows already stamped stay in the trash, and the
                ' calendar and today's alarm grid are refreshed before exiting.
                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                For i = 0 To intRowCnt_Selected - 1
                    strWorkID = Trim(SelectedGrid.Item(0, arrRowindex(i)).Value)
                    If Trim(SelectedGrid.Item(4, arrRowindex(i)).Value) = "Y" Then
                        MsgBox(Microsoft.VisualBasic.Left(SelectedGrid.Item(1, arrRowindex(i)).Value, 20) & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & "마지막 일정은 개별적으로 휴지통에 버리십시오. 삭제가 종료됩니다.")
                        Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
                        frmMain.grd오늘알람조회()
                        Exit Sub
                    Else
                        strDeletedate = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strsql = "Update T_Task set f_삭제여부 = '" & strDeletedate & "'" & "where str(f_id) = '" & Str(strWorkID) & "'"
                        intRtn = db.ExecuteNonQuery(strsql)
                    End If

                Next

            Else
                ' Reached only when no row is selected.
                Exit Sub
            End If

            ' Redraws the month and refreshes frmMain's alarm grid so the trashed tasks disappear
            ' from both.
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
            frmMain.grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        Finally
            ' An exception can leave the reader open before it reaches its own Close.
            If F IsNot Nothing AndAlso Not F.IsClosed Then
                F.Close()
            End If
            bln삭제중 = False

        End Try

    End Sub

End Class
