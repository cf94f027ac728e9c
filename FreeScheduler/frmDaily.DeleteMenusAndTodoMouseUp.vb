' Handles the daily form's delete menus for schedule items and progress items, the progress grid's
' mouse-up and link-cell clicks, and a few simple menu shortcuts. Deleting never removes a row; it
' stamps f_삭제여부 with the current time, so only rows still holding '0' count as live. While a
' delete runs, bln삭제중 is set and is always cleared in a Finally block. After schedule items
' change, the schedule grid, the special-notes grid and the main form's alarm grid are reloaded,
' and BackgroundWorker2 is started. Column widths and context-menu states for the progress grid
' are saved to and read from T_Columnwv and T_Option.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Partial Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the selected schedule rows of Grd할일 to the trash. One selected row may go through
    ''' frmdeletemove when it has linked entries; several rows are stamped one by one after a single
    ''' confirmation.
    ''' </summary>
    Private Sub Mnu일정삭제_Click(sender As System.Object, e As System.EventArgs) Handles Mnu일정삭제.Click
        Try
            Dim i As Integer
            Dim shtRow As Short
            Dim strSystime As String
            Dim strCode As String
            Dim intDel As Integer
            Dim strSql As String
            Dim intRow As Integer
            Dim Reader As OleDb.OleDbDataReader
            Dim Answer As MsgBoxResult
            Dim strLink As String
            Dim Answer1 As MsgBoxResult
            Dim shtFirst, shtLast As Integer
            Dim shtarrcnt As Short
            Dim shtarridx As Short
            Dim int다중삭제 As Integer
            Dim Answer3 As MsgBoxResult
            Dim strJunc As String

            Try
                intRow = Grd할일.Rows.Count
                ' An empty grid stops here, before bln삭제중 is set; the Finally block still clears
                ' it.
                If intRow.ToString = "0" Then
                    MsgBox("삭제할 선택된 일정이 없습니다.")
                    Exit Sub
                End If
                ' Raised for the whole delete and cleared in the outer Finally, even on early Exit
                ' Sub.
                bln삭제중 = True
                ' The number of selected rows picks the path: one row, several rows, or none (the
                ' final Else exits without touching the database).
                int다중삭제 = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If int다중삭제 = 1 Then
                    strCode = Trim(Grd할일.Item(0, Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                    shtRow = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    ' Column 11 holding "Y" marks the last entry of a repeating schedule, so the
                    ' user must confirm it separately; answering No ends the delete with nothing
                    ' changed.
                    If Trim(Grd할일.Item(11, shtRow).Value) = "Y" Then
                        strLink = VB.Left(Grd할일.Item(5, shtRow).Value, 20) + vbCrLf + vbCrLf + "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf + vbCrLf + _
                        "위의 일정을 휴지통에 버리겠습니까?"
                        Answer1 = MsgBox(strLink, vbQuestion + vbYesNo, "삭제")
                        If Answer1 = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If
                    ' Only a row whose f_삭제여부 is still '0' matches, so an item already in the
                    ' trash falls to the Else branch and nothing happens. Str is applied on both
                    ' sides so the id is compared in the same text form.
                    Reader = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" + Str(strCode) + "' and f_삭제여부 = '0'")
                    If Reader.Read Then
                        ' A non-empty f_연결문자 means the item belongs to a linked group. The reader
                        ' is closed first, and the dialog receives the link text, the item code
                        ' and the calendar's selected date to decide what else is removed.
                        If Trim(Reader("f_연결문자")) <> "" Then
                            strJunc = Trim(Reader("f_연결문자"))
                            Reader.Close()
                            strLink = VB.Left(Grd할일.Item(5, shtRow).Value, 20)
                            frmdeletemove.ShowDialog(Me, strJunc, "일정삭제", strLink, strCode, MCalen.SelectionStart.Date)
                        Else
                            Reader.Close()
                            strLink = "선택한 일정을 휴지통에 버립니다." + vbCrLf + vbCrLf + "휴지통에 버리겠습니까?"
                            Answer = MsgBox(strLink, vbQuestion + vbYesNo, "삭제")
                            If Answer = vbYes Then
                                ' Builds a yyyyMMddHHmmss stamp, fourteen digits, from the current
                                ' time. Storing it in f_삭제여부 both marks the row deleted and
                                ' records when.
                                strSystime = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                                strSql = "Update T_Task set f_삭제여부 = '" + strSystime + "'" + _
                                    "where str(f_id) = '" + Str(strCode) + "'"
                                intDel = db.ExecuteNonQuery(strSql)
                            Else
                                Exit Sub
                            End If
                        End If
                    Else
                        ' With no live row found, the handler exits without refreshing the grids.
                        Reader.Close()
                        Exit Sub
                    End If
                ElseIf int다중삭제 > 1 Then
                    ' Selected row indexes are collected first, because the grids are reloaded
                    ' while the loop runs and selection would not survive that.
                    shtFirst = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    shtLast = Grd할일.Rows.GetLastRow(DataGridViewElementStates.Selected)
                    Dim arrCode(1) As Integer
                    ReDim arrCode(int다중삭제 - 1)
                    shtarrcnt = 0
                    shtarridx = -1
                    ' GetNextRow starting from -1 returns the first selected row, then each
                    ' following one, so arrCode ends up in ascending row order. Example: rows 2, 5
                    ' and 7 selected gives int다중삭제 = 3 and arrCode = {2, 5, 7}. The For bounds
                    ' only fix the number of passes.
                    For i = shtFirst To shtFirst + int다중삭제 - 1
                        If shtarrcnt = -1 Then
                            Exit For
                        End If
                        shtarridx = Grd할일.Rows.GetNextRow(shtarridx, DataGridViewElementStates.Selected)
                        arrCode(shtarrcnt) = shtarridx
                        shtarrcnt = shtarrcnt + 1
                    Next

                    strLink = "다중삭제를 선택하셨습니다." + vbCrLf + "다중삭제는 반복된 이전 이후의 다른 일정은 함께 휴지통에 버릴 수 없습니다." _
                    + vbCrLf + "반복된 이전 이후의 다른 일정을 휴지통에 버릴려면 일정 1건을 선택해 삭제하셔야 합니다." + _
                    vbCrLf + vbCrLf + "선택하신  " & int다중삭제 & "개의 일정을 휴지통에 버리립니다." + vbCrLf + vbCrLf + "휴지통에 버리겠습니까?"
                    Answer3 = MsgBox(strLink, vbQuestion + vbYesNo, "삭제")
                    If Answer3 = vbYes Then
                        If Db_Open_Plag = False Then
                            Call DbOpen()
                        End If
                        ' Each selected row gets its own timestamp and its own UPDATE, all run
                        ' after the single confirmation.
                        For i = 0 To int다중삭제 - 1
                            strCode = Trim(Grd할일.Item(0, arrCode(i)).Value)
                            ' Reaching a last-of-repeat row ends the whole batch. Rows earlier in
                            ' arrCode have already been stamped and stay in the trash; the grids
                            ' are reloaded so they disappear from view.
                            If Trim(Grd할일.Item(11, arrCode(i)).Value) = "Y" Then
                                MsgBox(VB.Left(Grd할일.Item(5, arrCode(i)).Value, 20) + vbCrLf + vbCrLf + "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf + vbCrLf + _
                                "마지막 일정은 개별적으로 삭제하십시오. 삭제가 종료됩니다.")
                                Grd할일조회()
                                Grd특기사항조회()
                                frmMain.grd오늘알람조회()
                                Exit Sub
                            End If
                            strSystime = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                            strSql = "Update T_Task set f_삭제여부 = '" + strSystime + "'" + _
                                "where str(f_id) = '" + Str(strCode) + "'"
                            intDel = db.ExecuteNonQuery(strSql)
                        Next
                    Else
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
                ' Reached only after a real delete or the linked-delete dialog; every early exit
                ' above skips these reloads.
                Grd할일조회()
                Grd특기사항조회()
                frmMain.grd오늘알람조회()
                ' RunWorkerAsync throws if the worker is still busy from an earlier run; that
                ' error is swallowed so the delete itself is not reported as failed.
                Try
                    BackgroundWorker2.RunWorkerAsync()
                Catch ex As Exception
                End Try
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try
        Finally
            ' Clears the delete flag on every exit path, including errors and early returns.
            bln삭제중 = False
        End Try
    End Sub

    Private Sub Mnu추진추가_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진추가.Click
        Call Add추진사항()
    End Sub

    Private Sub Mnu추진수정_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진수정.Click
        Call Edit추진사항()
    End Sub

    ''' <summary>
    ''' Moves all selected rows of Grd추진사항 to the trash by stamping f_삭제여부 in T_Todotask, after one
    ''' confirmation that states the count.
    ''' </summary>
    Private Sub Mnu추진삭제_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진삭제.Click
        Try
            Dim shtRow As Integer
            Dim intFrom As Integer
            Dim intTo As Integer
            Dim shtRow2 As Short
            Dim arrRow(1) As Integer
            Dim shtArrayCnt As Short
            Dim shtarrIndex As Short
            Dim strDbCode As String
            Dim Answer As MsgBoxResult
            Dim strMsg As String
            Dim strSystime As String
            Dim strSql As String
            Dim intDel As Integer
            Try
                ' With nothing selected the count is 0 and GetFirstRow returns -1. ReDim
                ' arrRow(-1) then makes an empty array, the For loop runs from -1 to -2 with no
                ' passes, and the shtRow > 0 test skips the prompt.
                shtRow = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
                intFrom = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                intTo = Grd추진사항.Rows.GetLastRow(DataGridViewElementStates.Selected)
                bln삭제중 = True
                ReDim arrRow(shtRow - 1)
                shtRow2 = 0
                shtArrayCnt = 0
                shtarrIndex = -1
                ' Same collection as the schedule delete: GetNextRow walks the selected rows in
                ' ascending order, and the loop bounds only control how many indexes are stored.
                For shtRow2 = intFrom To intFrom + shtRow - 1
                    If shtArrayCnt = -1 Then
                        Exit For
                    End If
                    shtarrIndex = Grd추진사항.Rows.GetNextRow(shtarrIndex, DataGridViewElementStates.Selected)
                    arrRow(shtArrayCnt) = shtarrIndex
                    shtArrayCnt = shtArrayCnt + 1
                Next
                If shtRow > 0 Then
                    strMsg = "선택하신 " & shtRow & "개의 추진사항을 휴지통에 버리겠습니까?"
                    Answer = MsgBox(strMsg, vbQuestion + vbYesNo, "삭제")
                    If Answer = vbYes Then
                        If Db_Open_Plag = False Then
                            Call DbOpen()
                        End If
                        shtRow2 = 0
                        ' Each stored row index is turned into its column-0 id and stamped with
                        ' its own current timestamp.
                        Do While shtRow2 <= shtRow - 1
                            strDbCode = Trim(Grd추진사항.Item(0, arrRow(shtRow2)).Value)
                            strSystime = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                            strSql = "Update T_Todotask set f_삭제여부 = '" + strSystime + "'" + _
                              "where str(f_id) = '" + Str(strDbCode) + "'"
                            intDel = db.ExecuteNonQuery(strSql)
                            shtRow2 = shtRow2 + 1
                        Loop
                        ' Only the progress grid is reloaded here; the schedule grid and the alarm
                        ' grid are not touched by this delete.
                        Grd추진사항조회()
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try
        Finally
            bln삭제중 = False
        End Try
    End Sub

    ''' <summary>
    ''' Left button up on the header saves the column-width ratios; right button up prepares the
    ''' context menu from stored settings and the selected row.
    ''' </summary>
    Private Sub Grd추진사항_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd추진사항.MouseUp
        ' Cleared on every mouse-up, whichever button is released.
        Grd추진헤더클릭 = False
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim hti As DataGridView.HitTestInfo = Grd추진사항.HitTest(e.X, e.Y)
                Dim intheader As Integer
                Dim strSql As String
                ' RowIndex -1 means the release happened on the column header, for example after a
                ' resize; releases on data rows do nothing.
                If hti.RowIndex = -1 Then
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If
                    ' Each of columns 1 to 8 is stored as a percentage of the grid width, rounded
                    ' to two decimals. Example: a 150-pixel column in a 600-pixel grid is saved as
                    ' 25.
                    strSql = "Update T_Columnwv set f_col1w = '" + Trim(Str(Math.Round((Grd추진사항.Columns(1).Width / Grd추진사항.Width) * 100, 2))) + "'," + _
                         "f_col2w = '" + Trim(Str(Math.Round((Grd추진사항.Columns(2).Width / Grd추진사항.Width) * 100, 2))) + "'," + _
                         "f_col3w = '" + Trim(Str(Math.Round((Grd추진사항.Columns(3).Width / Grd추진사항.Width) * 100, 2))) + "'," + _
                         "f_col4w = '" + Trim(Str(Math.Round((Grd추진사항.Columns(4).Width / Grd추진사항.Width) * 100, 2))) + "'," + _
                         "f_col5w = '" + Trim(Str(Math.Round((Grd추진사항.Columns(5).Width / Grd추진사항.Width) * 100, 2))) + "'," + _
                         "f_col6w = '" + Trim(Str(Math.Round((Grd추진사항.Columns(6).Width / Grd추진사항.Width) * 100, 2))) + "'," + _
                         "f_col7w = '" + Trim(Str(Math.Round((Grd추진사항.Columns(7).Width / Grd추진사항.Width) * 100, 2))) + "'," + _
                         "f_col8w = '" + Trim(Str(Math.Round((Grd추진사항.Columns(8).Width / Grd추진사항.Width) * 100, 2))) + "'" + _
                         "where f_name = '추진'"
                    intheader = db.ExecuteNonQuery(strSql)
                Else
                    Exit Sub
                End If
                Exit Sub
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                If Db_Open_Plag = False Then
                    Call DbOpen()
                End If
                Dim reader As OleDb.OleDbDataReader
                reader = db.ExecuteReader("Select * from T_Columnwv where f_name = '추진'")
                If reader.Read Then
                    ' Each column-visibility flag is checked only when the stored value trims to
                    ' "1". The eight menu items follow f_col1v to f_col8v in order.
                    Mnu추진우선순위.Checked = IIf(Trim(reader.Item("f_col1v")) = "1", True, False)
                    Mnu추진카테고리.Checked = IIf(Trim(reader.Item("f_col2v")) = "1", True, False)
                    Mnu추진내용.Checked = IIf(Trim(reader.Item("f_col3v")) = "1", True, False)
                    Mnu추진시작일시.Checked = IIf(Trim(reader.Item("f_col4v")) = "1", True, False)
                    Mnu추진예정일시.Checked = IIf(Trim(reader.Item("f_col5v")) = "1", True, False)
                    Mnu추진완료.Checked = IIf(Trim(reader.Item("f_col6v")) = "1", True, False)
                    Mnu추진상태.Checked = IIf(Trim(reader.Item("f_col7v")) = "1", True, False)
                    Mnu추진링크.Checked = IIf(Trim(reader.Item("f_col8v")) = "1", True, False)
                End If
                reader.Close()
                reader = db.ExecuteReader("Select f_추진내용한줄,f_완료추진숨김,f_완료추진숨김일 from T_Option")
                If reader.Read Then
                    Mnu추진내용한줄.Checked = IIf(Trim(reader.Item("f_추진내용한줄")) = "1", True, False)
                    Mnu완료숨김.Checked = IIf(Trim(reader.Item("f_완료추진숨김")) = "1", True, False)
                    ' The hide-completed item shows the stored day count in its caption.
                    Mnu완료숨김.Text = "추진사항 완료시 숨김(완료 " & reader.Item("f_완료추진숨김일") & "일후 부터)"
                End If
                reader.Close()
                ' Link opening stays off unless the selected row below turns out to have a link.
                Mnu추진링크연결.Enabled = False
                Dim intRecord As Integer
                intRecord = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
                ' With no selection, the row-specific items are disabled and the link items keep
                ' whatever visibility they had before.
                If intRecord < 1 Then
                    Mnu추진수정.Enabled = False
                    Mnu추진삭제.Enabled = False
                    Mnu추진완료표시.Enabled = False
                    Mnu추진글자굵게.Enabled = False
                    Exit Sub
                Else
                    Mnu추진수정.Enabled = True
                    Mnu추진삭제.Enabled = True
                    Mnu추진완료표시.Enabled = True
                    Mnu추진글자굵게.Enabled = True
                    ' All five link items are hidden first, so links from a previously selected
                    ' row do not stay visible.
                    Mnu추진링크1.Visible = False
                    Mnu추진링크2.Visible = False
                    Mnu추진링크3.Visible = False
                    Mnu추진링크4.Visible = False
                    Mnu추진링크5.Visible = False
                End If
                Dim shtRow As Short

                shtRow = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' Only the first selected row is looked at; column 8 holds its link text.
                If Grd추진사항.Rows(shtRow).Cells(8).Value <> "" Then
                    Dim shtcnt As Short
                    Dim arrlink() As String
                    Dim strTempLink As String
                    Dim strLink As String
                    shtcnt = 0
                    Mnu추진링크연결.Enabled = True
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If
                    strTempLink = Grd추진사항.Rows(shtRow).Cells(0).Value
                    ' Links are matched by the row's column-0 code and the '추진' category, in f_순서
                    ' order, so menu item 1 gets the lowest order value.
                    reader = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" + Str(strTempLink) + "' and  f_구분 = '추진' order by f_순서")
                    Do While reader.Read
                        shtcnt = shtcnt + 1
                        ' Only the first five links fill menu items; any further rows are read and
                        ' ignored.
                        If shtcnt = 1 Then
                            ' The caption is the last backslash-separated segment and the Tag
                            ' keeps the full path. Example: a\b\c.txt shows as c.txt with Tag
                            ' a\b\c.txt.
                            arrlink = Split(Trim(reader.Item("f_링크")), "\")
                            strLink = arrlink(UBound(arrlink))
                            Mnu추진링크1.Text = strLink
                            Mnu추진링크1.Tag = Trim(reader.Item("f_링크"))
                            Mnu추진링크1.Visible = True
                        ElseIf shtcnt = 2 Then
                            arrlink = Split(Trim(reader.Item("f_링크")), "\")
                            strLink = arrlink(UBound(arrlink))
                            Mnu추진링크2.Text = strLink
                            Mnu추진링크2.Tag = Trim(reader.Item("f_링크"))
                            Mnu추진링크2.Visible = True
                        ElseIf shtcnt = 3 Then
                            arrlink = Split(Trim(reader.Item("f_링크")), "\")
                            strLink = arrlink(UBound(arrlink))
                            Mnu추진링크3.Text = strLink
                            Mnu추진링크3.Tag = Trim(reader.Item("f_링크"))
                            Mnu추진링크3.Visible = True
                        ElseIf shtcnt = 4 Then
                            arrlink = Split(Trim(reader.Item("f_링크")), "\")
                            strLink = arrlink(UBound(arrlink))
                            Mnu추진링크4.Text = strLink
                            Mnu추진링크4.Tag = Trim(reader.Item("f_링크"))
                            Mnu추진링크4.Visible = True
                        ElseIf shtcnt = 5 Then
                            arrlink = Split(Trim(reader.Item("f_링크")), "\")
                            strLink = arrlink(UBound(arrlink))
                            Mnu추진링크5.Text = strLink
                            Mnu추진링크5.Tag = Trim(reader.Item("f_링크"))
                            Mnu추진링크5.Visible = True
                        End If
                    Loop
                    reader.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Mnu특기사항관리_Click(sender As System.Object, e As System.EventArgs) Handles Mnu특기사항관리.Click
        frmHoliday.ShowDialog()
    End Sub

    ''' <summary>
    ''' A click on the link cell of a progress row opens its stored link; header clicks are ignored.
    ''' </summary>
    Private Sub Grd추진사항_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd추진사항.CellContentClick
        Try
            If e.RowIndex = -1 Then
                Exit Sub
            End If
            If e.ColumnIndex = 8 Then
                If Trim(Grd추진사항.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then
                    Process_Start_Link(Grd추진사항.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                End If
            End If
            ' Resets the cursor after a content click, whether or not a link was opened.
            Grd추진사항.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the progress grid handler, except that the schedule grid keeps its link in column 9.
    ''' </summary>
    Private Sub Grd할일_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd할일.CellContentClick
        Try
            If e.RowIndex = -1 Then
                Exit Sub
            End If
            If e.ColumnIndex = 9 Then
                If Trim(Grd할일.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then
                    Call Process_Start_Link(Grd할일.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                End If
            End If
            Grd할일.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

End Class
