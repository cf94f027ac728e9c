' Handles the right-click menu of the to-do grid GrdTodo and the picture buttons that toggle the
' side panels of the monthly form. Opening the menu reloads display options from T_Option, enables
' or disables items by how many rows are selected, and fills up to five link items from T_Link.
' The delete, complete and bold actions each capture the selected row indices first, run one
' UPDATE per row keyed on the id in column 0, and then call GrdTodoQuery to rebuild the grid. The
' option items write their check state back to T_Option, and the picture buttons flip a checkbox
' and forward to the shared chkDayMemo_Click handler.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic 'Val 문제
Imports System.Windows.Forms.DataGridViewAutoSizeColumnMode
Imports System.Windows.Forms.DataGridViewAutoSizeRowMode
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO 'For file open


Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the header-click flag on every mouse-up, whichever button was pressed. Only a right
    ''' click rebuilds the menu state; a left click leaves it untouched.
    ''' </summary>
    Private Sub GrdTodo_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles GrdTodo.MouseUp
        Grd추진헤더클릭 = False
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then Exit Sub
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If Db_Open_Plag = False Then DbOpen()
                Dim dr As OleDbDataReader
                ' Only the first row of T_Option is read, so the option values come from that row
                ' alone.
                dr = db.ExecuteReader("Select f_추진내용한줄,f_완료추진숨김,f_완료추진숨김일 from T_Option")
                If dr.Read = True Then
                    ' The stored flags are text, and only the exact value "1" after trimming
                    ' counts as checked; anything else unchecks the item.
                    Mnu추진내용한줄.Checked = IIf(Trim(dr!f_추진내용한줄) = "1", True, False)
                    Mnu완료숨김.Checked = IIf(Trim(dr!f_완료추진숨김) = "1", True, False)
                    ' The caption shows the stored day count from f_완료추진숨김일, so the menu reflects
                    ' the current threshold each time it opens.
                    Mnu완료숨김.Text = "추진사항 완료시 숨김(완료 " & dr!f_완료추진숨김일 & "일후 부터)"
                End If
                dr.Close()
                ' Link connection starts disabled and is enabled again only when the first
                ' selected row has a non-empty third column.
                Mnu추진링크연결.Enabled = False
                Dim iCount As Integer
                iCount = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If iCount < 1 Then
                    Mnu추진수정.Enabled = False
                    Mnu추진삭제.Enabled = False
                    Mnu추진완료표시.Enabled = False
                    Mnu추진글자굵게.Enabled = False
                Else
                    Mnu추진수정.Enabled = True
                    Mnu추진삭제.Enabled = True
                    Mnu추진완료표시.Enabled = True
                    Mnu추진글자굵게.Enabled = True
                    ' All five link items are hidden before the T_Link query, so items left over
                    ' from a previous row disappear when the current row has fewer links.
                    Mnu추진링크1.Visible = False
                    Mnu추진링크2.Visible = False
                    Mnu추진링크3.Visible = False
                    Mnu추진링크4.Visible = False
                    Mnu추진링크5.Visible = False
                    Dim idx As Short
                    ' Only the first selected row drives the link items, even when several rows
                    ' are selected.
                    idx = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    If GrdTodo.Rows(idx).Cells(2).Value <> "" Then
                        Dim g_astrStrings() As String
                        Dim sLinkCount As Short = 0
                        Dim s추진단위 As String
                        Dim strLink명 As String
                        Mnu추진링크연결.Enabled = True
                        If Db_Open_Plag = False Then DbOpen()
                        s추진단위 = GrdTodo.Rows(idx).Cells(0).Value
                        ' Links are matched by comparing the row's code to f_코드 in string form,
                        ' limited to f_구분 = '추진', and taken in f_순서 order.
                        dr = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(s추진단위) & "' and  f_구분 = '추진' order by f_순서")
                        ' Each returned row advances the counter, but only counts 1 to 5 have a
                        ' branch. A sixth or later link is read and ignored, so at most five links
                        ' are offered.
                        Do While dr.Read
                            sLinkCount += 1
                            If sLinkCount = 1 Then
                                ' The caption is the text after the last backslash; for example,
                                ' C:\Docs\plan.xlsx shows as plan.xlsx. The Tag keeps the whole
                                ' trimmed path for the click handler. A value with no backslash is
                                ' used whole.
                                g_astrStrings = Split(Trim(dr!f_링크), "\")
                                strLink명 = g_astrStrings(UBound(g_astrStrings))
                                Mnu추진링크1.Text = strLink명
                                Mnu추진링크1.Tag = Trim(dr!f_링크)
                                Mnu추진링크1.Visible = True
                            ElseIf sLinkCount = 2 Then
                                g_astrStrings = Split(Trim(dr!f_링크), "\")
                                strLink명 = g_astrStrings(UBound(g_astrStrings))
                                Mnu추진링크2.Text = strLink명
                                Mnu추진링크2.Tag = Trim(dr!f_링크)
                                Mnu추진링크2.Visible = True
                            ElseIf sLinkCount = 3 Then
                                g_astrStrings = Split(Trim(dr!f_링크), "\")
                                strLink명 = g_astrStrings(UBound(g_astrStrings))
                                Mnu추진링크3.Text = strLink명
                                Mnu추진링크3.Tag = Trim(dr!f_링크)
                                Mnu추진링크3.Visible = True
                            ElseIf sLinkCount = 4 Then
                                g_astrStrings = Split(Trim(dr!f_링크), "\")
                                strLink명 = g_astrStrings(UBound(g_astrStrings))
                                Mnu추진링크4.Text = strLink명
                                Mnu추진링크4.Tag = Trim(dr!f_링크)
                                Mnu추진링크4.Visible = True
                            ElseIf sLinkCount = 5 Then
                                g_astrStrings = Split(Trim(dr!f_링크), "\")
                                strLink명 = g_astrStrings(UBound(g_astrStrings))
                                Mnu추진링크5.Text = strLink명
                                Mnu추진링크5.Tag = Trim(dr!f_링크)
                                Mnu추진링크5.Visible = True
                            End If
                        Loop
                        dr.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub Mnu추진삭제_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진삭제.Click
        Try
            Dim i As Short
            Dim firstrow As Integer
            Dim lastrow As Integer
            Dim iCount As Integer
            iCount = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
            ' The first and last selected indices only bound the loop count; the actual indices
            ' come from walking GetNextRow.
            firstrow = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            lastrow = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ' bln삭제중 stays True from here, through the confirmation prompt and the updates, until
            ' the Finally block clears it, including when an exception is raised.
            bln삭제중 = True
            Dim arrival(1) As Integer
            ' With no selection iCount is 0, so this makes an empty array, the collection loop
            ' does not run, and the iCount check below skips the prompt.
            ReDim arrival(iCount - 1)
            Dim index As Short = 0
            Dim noI As Short = 0
            Dim rowIndex As Short = -1
            ' The loop runs iCount times. Each GetNextRow call starts after the previous index,
            ' beginning from -1, so arrival receives the selected row indices in ascending grid
            ' order.
            For i = firstrow To firstrow + iCount - 1
                If index = -1 Then Exit For
                rowIndex = GrdTodo.Rows.GetNextRow(rowIndex, DataGridViewElementStates.Selected)
                arrival(index) = rowIndex
                index += 1
            Next
            If iCount > 0 Then
                Dim msg As String
                Dim reply As MsgBoxResult
                msg = "선택하신 " & iCount & "개의 추진사항을 휴지통에 버리겠습니까?"
                reply = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                If reply = MsgBoxResult.Yes Then
                    Dim d_id As String
                    Dim rows As Integer
                    Dim strSQL As String
                    Dim str삭제일시 As String
                    If Db_Open_Plag = False Then DbOpen()
                    ' The indices were captured before the prompt and before GrdTodoQuery, because
                    ' the refresh at the end rebuilds the rows they point to.
                    For i = 0 To iCount - 1
                        d_id = Trim(GrdTodo.Item(0, arrival(i)).Value)
                        ' The delete stamp is the date as yyyyMMdd plus two-digit hour, minute and
                        ' second. For example, 9:05:07 appends 090507, giving a 14-character
                        ' value.
                        str삭제일시 = Strings.Format(Now.Date, "yyyyMMdd") & Strings.Format(Now.Hour, "00") & Strings.Format(Now.Minute, "00") & Strings.Format(Now.Second, "00")
                        ' Rows are not removed. f_삭제여부 changes from '0' to the stamp, which drops
                        ' them out of queries that filter on f_삭제여부 = '0', such as the print query
                        ' below.
                        strSQL = "Update T_Todotask set f_삭제여부 = '" & str삭제일시 & "'where str(f_id) = '" & Str(d_id) & "'"
                        rows = db.ExecuteNonQuery(strSQL)
                    Next
                    GrdTodoQuery()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            bln삭제중 = False
        End Try
    End Sub

    Private Sub Mnu추진완료표시_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진완료표시.Click
        Try
            Dim d_id As String
            Dim rows As Integer
            Dim strSQL As String
            Dim strDone As String = ""
            ' The count is converted to text and compared with 0, so this only tests whether the
            ' grid is empty, not whether any row is selected. With rows but no selection, both
            ' loops are skipped and the grid is still re-queried.
            If GrdTodo.Rows.Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
            Else
                Dim firstrow As Integer
                Dim lastrow As Integer
                Dim iCount As Integer
                Dim i As Integer
                iCount = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
                firstrow = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                lastrow = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)
                Dim arrival(1) As Integer
                ReDim arrival(iCount - 1)
                Dim index As Short = 0
                Dim rowIndex As Short = -1

                ' The same selected-index collection as in the delete handler: iCount steps of
                ' GetNextRow starting from -1.
                For i = firstrow To firstrow + iCount - 1
                    If index = -1 Then Exit For
                    rowIndex = GrdTodo.Rows.GetNextRow(rowIndex, DataGridViewElementStates.Selected)
                    arrival(index) = rowIndex
                    index += 1
                Next
                If Db_Open_Plag = False Then DbOpen()
                Dim dr As OleDbDataReader
                For i = 0 To iCount - 1
                    d_id = Trim(GrdTodo.Item(0, arrival(i)).Value)
                    ' Each row's current f_상태 is read first so the update can toggle it rather
                    ' than always set it.
                    dr = db.ExecuteReader("Select f_id, f_상태 from T_TodoTask where str(f_id) = '" & Str(d_id) & "'")
                    If dr.Read = True Then
                        strDone = Trim(dr!f_상태)
                    End If
                    dr.Close()
                    ' The action toggles. A status other than "100" becomes completed, with f_완료
                    ' '1' and a 14-character yyyyMMddHHmmss stamp. A status of exactly "100" is
                    ' reset to '0', with an empty completion stamp.
                    If strDone <> "100" Then
                        Dim str완료일시 As String
                        str완료일시 = Strings.Format(Now.Year, "0000") & Strings.Format(Now.Month, "00") & Strings.Format(Now.Day, "00") & Strings.Format(Now.Hour, "00") & Strings.Format(Now.Minute, "00") & Strings.Format(Now.Second, "00")
                        strSQL = "Update T_TodoTask set f_상태 = '100', f_완료 = '1', f_완료일시 = '" & str완료일시 & "' where str(f_id) = '" & Str(d_id) & "'"
                        rows = db.ExecuteNonQuery(strSQL)
                    Else
                        strSQL = "Update T_TodoTask set f_상태 = '0', f_완료 = '0', f_완료일시 = '' where str(f_id) = '" & Str(d_id) & "'"
                        rows = db.ExecuteNonQuery(strSQL)
                    End If
                Next
                GrdTodoQuery()
                ' After the local grid refresh, the main form's today-alarm list is also
                ' re-queried, since completion state affects it.
                frmMain.grd오늘알람조회()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu추진사항인쇄_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진사항인쇄.Click
        Try
            ' The empty check looks at the grid, but the report query is independent of it and
            ' covers every non-deleted to-do row, ordered by f_추진내용, not just the shown or
            ' selected rows.
            If GrdTodo.Rows.Count.ToString = 0 Then
                MsgBox("조회된 추진사항이 없습니다.")
                Exit Sub
            End If
            ' QUERY_STRING and DATATABLE_NAME are shared variables that must be set before
            ' frmReport.Show is called; the query is also passed as an argument.
            QUERY_STRING = "Select * from T_TodoTask where f_삭제여부 = '0' order by f_추진내용"
            DATATABLE_NAME = "T_TodoTask"
            Dim strReportTitle As String
            Dim sortDescription As String
            strReportTitle = "추진사항 자료"
            sortDescription = ""
            frmReport.Show(Me, QUERY_STRING, strReportTitle, sortDescription, "RptTodo.rdlc")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five link items. The sender's Name picks which item's Tag, filled by
    ''' the MouseUp handler with the full link path, is opened.
    ''' </summary>
    Private Sub Mnu추진링크1_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진링크1.Click, Mnu추진링크2.Click, Mnu추진링크3.Click, Mnu추진링크4.Click, Mnu추진링크5.Click
        Try
            Dim strLink As String = ""
            ' If the sender matches none of the five names, strLink stays empty and is still
            ' passed on.
            If CType(sender, ToolStripMenuItem).Name = "Mnu추진링크1" Then
                strLink = Mnu추진링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크2" Then
                strLink = Mnu추진링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크3" Then
                strLink = Mnu추진링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크4" Then
                strLink = Mnu추진링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크5" Then
                strLink = Mnu추진링크5.Tag
            End If
            Process_Start_Link(Trim(strLink))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub Mnu추진글자굵게_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진글자굵게.Click
        Try
            Dim d_id As String
            Dim rows As Integer
            Dim strSQL As String
            Dim str글자굵게 As String = ""
            If GrdTodo.Rows.Count.ToString = 0 Then
                MsgBox("선택된 추진사항이 없습니다.")
            Else
                Dim firstrow As Integer
                Dim lastrow As Integer
                Dim iCount As Integer
                Dim i As Integer
                iCount = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
                firstrow = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                lastrow = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)
                Dim arrival(1) As Integer
                ReDim arrival(iCount - 1)
                Dim index As Short = 0
                Dim rowIndex As Short = -1


                For i = firstrow To firstrow + iCount - 1
                    If index = -1 Then Exit For
                    rowIndex = GrdTodo.Rows.GetNextRow(rowIndex, DataGridViewElementStates.Selected)
                    arrival(index) = rowIndex
                    index += 1
                Next
                If Db_Open_Plag = False Then DbOpen()
                Dim dr As OleDbDataReader
                For i = 0 To iCount - 1
                    d_id = Trim(GrdTodo.Item(0, arrival(i)).Value)
                    ' The current f_글자굵게 value is read per row so each row flips independently of
                    ' the others.
                    dr = db.ExecuteReader("Select f_id, f_글자굵게 from T_TodoTask where str(f_id) = '" & Str(d_id) & "'")
                    If dr.Read = True Then
                        str글자굵게 = Trim(dr!f_글자굵게)
                    End If
                    dr.Close()
                    ' Only a stored "0" becomes "1". Any other value, including "1" or an
                    ' unexpected one, is written as "0", so mixed selections are inverted row by
                    ' row.
                    If str글자굵게 = "0" Then
                        strSQL = "Update T_TodoTask set f_글자굵게 = '1' where str(f_id) = '" & Str(d_id) & "'"
                        rows = db.ExecuteNonQuery(strSQL)
                    Else
                        strSQL = "Update T_TodoTask set f_글자굵게 = '0' where str(f_id) = '" & Str(d_id) & "'"
                        rows = db.ExecuteNonQuery(strSQL)
                    End If
                Next
                GrdTodoQuery()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub Mnu추진내용한줄_Click(sender As System.Object, e As System.EventArgs) Handles Mnu추진내용한줄.Click
        Try
            Dim str한줄 As String
            If Db_Open_Plag = False Then DbOpen()
            ' The item's Checked state as it stands when Click fires is stored as "1" or "0".
            ' MouseUp reloads it from T_Option the next time the menu opens.
            str한줄 = IIf(Mnu추진내용한줄.Checked = True, "1", "0")
            Dim rows As Integer
            ' The UPDATE has no WHERE clause, so every row of T_Option receives the value. The
            ' grid is then re-queried so the line display takes effect at once.
            Dim strSQL As String = "Update T_Option set f_추진내용한줄 = '" & str한줄 & "'"
            rows = db.ExecuteNonQuery(strSQL)
            GrdTodoQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu완료숨김_Click(sender As System.Object, e As System.EventArgs) Handles Mnu완료숨김.Click
        Try
            Dim str완료숨김 As String
            If Db_Open_Plag = False Then DbOpen()
            str완료숨김 = IIf(Mnu완료숨김.Checked = True, "1", "0")
            Dim rows As Integer
            ' Like the line option, this writes to all T_Option rows. Only the on/off flag is
            ' stored here; the day count shown in the caption is left unchanged.
            Dim strSQL As String = "Update T_Option set f_완료추진숨김 = '" & str완료숨김 & "'"
            rows = db.ExecuteNonQuery(strSQL)
            GrdTodoQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Each picture button mirrors its checkbox: it inverts Checked and then calls chkDayMemo_Click
    ''' directly with that checkbox as sender.
    ''' </summary>
    Private Sub picDayMemo_Click(sender As Object, e As EventArgs) Handles picDayMemo.Click
        If chkDayMemo.Checked = True Then
            chkDayMemo.Checked = False
        Else
            chkDayMemo.Checked = True
        End If

        ' Setting Checked in code does not raise Click, so the shared handler is invoked
        ' explicitly to apply the new state.
        chkDayMemo_Click(chkDayMemo, EventArgs.Empty)
    End Sub

    Private Sub picMonthMemo_Click(sender As Object, e As EventArgs) Handles picMonthMemo.Click
        If chkMonthMemo.Checked = True Then
            chkMonthMemo.Checked = False
        Else
            chkMonthMemo.Checked = True
        End If

        ' The month-memo checkbox is also routed through chkDayMemo_Click, which receives it as
        ' sender.
        chkDayMemo_Click(chkMonthMemo, EventArgs.Empty)
    End Sub
    Private Sub picTodo_Click(sender As Object, e As EventArgs) Handles picTodo.Click
        If chkTodo.Checked = True Then
            chkTodo.Checked = False
        Else
            chkTodo.Checked = True
        End If

        ' chkTodo goes to the same shared handler, passed as sender.
        chkDayMemo_Click(chkTodo, EventArgs.Empty)
    End Sub
    Private Sub picCategoryiLjung_Click(sender As Object, e As EventArgs) Handles picCategoryiLjung.Click
        If chkCategoryiLjung.Checked = True Then
            chkCategoryiLjung.Checked = False
        Else
            chkCategoryiLjung.Checked = True
        End If

        ' chkCategoryiLjung follows the same pattern as the other panel toggles.
        chkDayMemo_Click(chkCategoryiLjung, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The picture named pinCategoryHoliday drives chkCategoriHoliday and forwards it to the same
    ''' shared handler as the other toggles.
    ''' </summary>
    Private Sub pinCategoryHoliday_Click(sender As Object, e As EventArgs) Handles pinCategoryHoliday.Click
        If chkCategoriHoliday.Checked = True Then
            chkCategoriHoliday.Checked = False
        Else
            chkCategoriHoliday.Checked = True
        End If

        chkDayMemo_Click(chkCategoriHoliday, EventArgs.Empty)
    End Sub

End Class
