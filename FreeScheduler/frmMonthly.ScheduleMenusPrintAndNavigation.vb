' Handles the monthly calendar form's context-menu and navigation commands: toggling completion
' and bold flags on selected tasks, opening the task editor, printing a day, following link menus
' and moving between months and years. The row-based commands first check that the first selected
' row in SelectedGrid has a column-2 value starting with "02"; they then read ids from column 0
' and run OleDb SQL through db, opening it first when Db_Open_Plag is False. After a write,
' Calender_build is called with DtpMdate's year, month and day to redraw the month. The navigation
' methods only set DayClick_plag to False and change DtpMdate.Value.
Imports FreeScheduler.mdl1

Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the completion field of every selected task, asking for confirmation first on rows
    ''' whose column 4 is "Y". Rows are processed in grid index order, not in the order they were
    ''' clicked.
    ''' </summary>
    Private Sub Mnu완료표시_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu완료표시.Click
        Try
            Dim MaxGs As Integer, Gs As Integer, CurrRow As Integer
            Dim Chk완료Now As String = ""
            ' An empty grid shows a message; a grid with rows but no selection exits silently on
            ' the next check.
            If SelectedGrid.Rows.Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If
            ' Only the first selected row's column 2 is checked; the remaining selected rows are
            ' assumed to be of the same kind.
            If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then Exit Sub
            '-----------------------------------------
            MaxGs = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            ' CurrRow only bounds the loop count below; the row indices themselves come from
            ' GetNextRow.
            CurrRow = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim MaxCurrRow = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)
            Dim WhileRow(1) As Integer
            ' The array is resized to exactly one slot per selected row.
            ReDim WhileRow(MaxGs - 1)
            Dim CurrRow2 As Int16 = 0
            Dim oldRow As Int16 = -1
            ' Walks the selected rows by chaining GetNextRow from -1, so WhileRow holds their
            ' indices in ascending order. Example: if rows 3, 5 and 8 are selected, MaxGs is 3 and
            ' WhileRow becomes {3, 5, 8}.
            For Gs = CurrRow To CurrRow + MaxGs - 1
                If CurrRow2 = -1 Then Exit For
                oldRow = SelectedGrid.Rows.GetNextRow(oldRow, DataGridViewElementStates.Selected)
                WhileRow(CurrRow2) = oldRow
                CurrRow2 = CurrRow2 + 1
            Next
            '--------------------------------------------
            If Db_Open_Plag = False Then DbOpen()
            Dim g_id As String, nRtn As Integer
            Dim sQry As String, myReader As System.Data.OleDb.OleDbDataReader
            For Gs = 0 To MaxGs - 1
                g_id = Trim(SelectedGrid.Item(0, WhileRow(Gs)).Value)
                ' A "Y" in column 4 marks the last occurrence of a repeating task, per the prompt
                ' text. Choosing No leaves that row unchanged while the loop goes on to the other
                ' rows.
                If Trim(SelectedGrid.Item(4, WhileRow(Gs)).Value) = "Y" Then
                    '반복일정 중마지막 날
                    Dim Msg As String, Stlye As MsgBoxStyle, Response As MsgBoxResult
                    Msg = Strings.Left(SelectedGrid.Item(1, WhileRow(Gs)).Value, 20) & vbCrLf & vbCrLf & _
                                   "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & _
                                   "위의 마지막 일정을 완료표시 및 해제 하시겠습니까?"
                    Stlye = MsgBoxStyle.YesNo + vbQuestion
                    Response = MsgBox(Msg, Stlye, "완료표시")
                    If Response = vbYes Then
                        ' The id is compared as text through str(f_id) on the database side and
                        ' Str(g_id) on this side. Str adds a leading space for a non-negative
                        ' number, so the two formats must keep matching.
                        sQry = "Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(g_id) & "'"
                        myReader = db.ExecuteReader(sQry)
                        If myReader.Read Then
                            Chk완료Now = Trim(myReader("f_완료"))
                        End If
                        myReader.Close()

                        ' A stored "0" means not completed, so it is replaced with today's date as
                        ' yyyyMMdd. Any other value, including an existing completion date, is
                        ' reset to "0".
                        If Chk완료Now = "0" Then
                            sQry = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(g_id) & "'"
                            nRtn = db.ExecuteNonQuery(sQry)
                        Else
                            sQry = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(g_id) & "'"
                            nRtn = db.ExecuteNonQuery(sQry)
                        End If
                    End If
                Else
                    sQry = "Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(g_id) & "'"
                    myReader = db.ExecuteReader(sQry)
                    If myReader.Read Then
                        Chk완료Now = Trim(myReader("f_완료"))
                    End If
                    myReader.Close()
                    ' Same toggle as the repeating branch, but without a confirmation prompt.
                    If Chk완료Now = "0" Then
                        sQry = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(g_id) & "'"
                        nRtn = db.ExecuteNonQuery(sQry)
                    Else
                        sQry = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(g_id) & "'"
                        nRtn = db.ExecuteNonQuery(sQry)
                    End If
                End If
            Next
            ' The month is rebuilt only once, after all rows are written, and then the main form's
            ' today-alarm grid is refreshed too, because completion state can change what it
            ' shows.
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
            frmMain.grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Mnu일정추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정추가.Click
        Add일정()
    End Sub
    Private Sub Add일정()
        Try
            ' Empty id strings open the task dialog in add mode, with the currently shown date as
            ' the default.
            frmTaskadd.ShowDialog(Me, "", "", "", DtpMdate.Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
    Private Sub Mnu일정수정_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu일정수정.Click
        Edit일정()
    End Sub
    ''' <summary>
    ''' Edits only the first selected row, even when several rows are selected. The same "02" check
    ''' as the other row commands applies.
    ''' </summary>
    Private Sub Edit일정()
        Try
            Dim iMid As String
            If SelectedGrid.Rows.Count.ToString = 0 Then Exit Sub
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If
            If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then Exit Sub
            iMid = Trim(SelectedGrid.Item(0, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
            Edit일정frmTaskAddShow(iMid)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the task's link string (f_연결문자) to decide which edit mode to pass to frmTaskadd.
    ''' The dialog receives the link string, a mode code and the task id.
    ''' </summary>
    Sub Edit일정frmTaskAddShow(ByVal iMid2 As String)
        Try
            If Db_Open_Plag = False Then DbOpen()
            Dim sQry As String, myReader As System.Data.OleDb.OleDbDataReader
            Dim iMid3 As String
            iMid3 = "0"
            sQry = "Select f_연결문자 from T_Task where str(f_id) = '" & Str(iMid2) & "'"
            myReader = db.ExecuteReader(sQry)
            ' A blank link string is normalised to "0". If no row matches the id, the reader is
            ' closed and no dialog opens.
            If myReader.Read Then
                If Trim(myReader("f_연결문자")) = "" Then
                    iMid3 = "0"
                Else
                    iMid3 = myReader("f_연결문자")
                End If
                myReader.Close()
            Else
                myReader.Close()
                Exit Sub
            End If

            ' This is a string comparison, so any link string that sorts after "0" counts as part
            ' of a repeating series.
            If iMid3 > "0" Then
                Dim Msg As String, Stlye As MsgBoxStyle, Response As String
                Msg = "반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf & _
                     "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf & _
                     "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오."
                Stlye = MsgBoxStyle.YesNoCancel
                Response = MsgBox(Msg, Stlye)
                ' Mode "1" edits only this occurrence and mode "2" edits it together with the
                ' later repeats, as the prompt explains. Cancel falls through and opens nothing.
                If Response = vbNo Then    ' User chose No.
                    frmTaskadd.ShowDialog(Me, iMid3, "1", iMid2, DtpMdate.Value)
                ElseIf Response = vbYes Then    ' User chose Yes.
                    frmTaskadd.ShowDialog(Me, iMid3, "2", iMid2, DtpMdate.Value)
                End If
            Else
                ' Mode "0" is used for tasks that have no link string.
                frmTaskadd.ShowDialog(Me, iMid3, "0", iMid2, DtpMdate.Value)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the bold flag f_글자굵게 on every selected task. It collects rows the same way as the
    ''' completion toggle: "0" becomes "1", and any other value becomes "0". There is no
    ''' confirmation and no refresh of the main form.
    ''' </summary>
    Private Sub Mnu글자굵게_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu글자굵게.Click
        Try
            Dim MaxGs As Integer, Gs As Integer, CurrRow As Integer
            Dim Chk굵게Now As String = ""
            If SelectedGrid.Rows.Count.ToString = 0 Then
                MsgBox("선택된 일정이 없습니다.")
                Exit Sub
            End If
            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If
            If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then Exit Sub
            '-----------------------------------------
            MaxGs = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)
            CurrRow = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim MaxCurrRow = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)
            Dim WhileRow(1) As Integer
            ReDim WhileRow(MaxGs - 1)
            Dim CurrRow2 As Int16 = 0
            Dim oldRow As Int16 = -1
            For Gs = CurrRow To CurrRow + MaxGs - 1
                If CurrRow2 = -1 Then Exit For
                oldRow = SelectedGrid.Rows.GetNextRow(oldRow, DataGridViewElementStates.Selected)
                WhileRow(CurrRow2) = oldRow
                CurrRow2 = CurrRow2 + 1
            Next
            '--------------------------------------------
            If Db_Open_Plag = False Then DbOpen()
            Dim g_id As String, nRtn As Integer
            Dim sQry As String, myReader As System.Data.OleDb.OleDbDataReader
            For Gs = 0 To MaxGs - 1
                g_id = Trim(SelectedGrid.Item(0, WhileRow(Gs)).Value)
                sQry = "Select f_id, f_글자굵게 from T_Task where str(f_id) = '" & Str(g_id) & "'"
                myReader = db.ExecuteReader(sQry)
                If myReader.Read Then
                    Chk굵게Now = Trim(myReader("f_글자굵게"))
                End If
                myReader.Close()
                If Chk굵게Now = "0" Then
                    sQry = "Update T_Task set f_글자굵게 = '1' where str(f_id) = '" & Str(g_id) & "'"
                    nRtn = db.ExecuteNonQuery(sQry)
                Else
                    sQry = "Update T_Task set f_글자굵게 = '0' where str(f_id) = '" & Str(g_id) & "'"
                    nRtn = db.ExecuteNonQuery(sQry)
                End If
            Next
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Mnu내용한줄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu내용한줄.Click
        Try
            Dim sVal As String, nRtn As Integer
            Dim sQry As String
            If Db_Open_Plag = False Then DbOpen()
            ' Reads the menu item's Checked state at click time and stores it as "1" or "0".
            sVal = IIf(Mnu내용한줄.Checked, "1", "0")
            ' The UPDATE has no WHERE clause, so every row in T_Option receives the setting.
            sQry = "Update T_Option set f_월간일정내용한줄 = '" & sVal & "'"
            nRtn = db.ExecuteNonQuery(sQry)
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
#Region " grd링크 "
    ''' <summary>
    ''' All five link menu items share this handler. The sender's Name selects which item's Tag
    ''' holds the target. If the name matches none of them, an empty string is passed on.
    ''' </summary>
    Private Sub Mnu링크1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu링크1.Click, Mnu링크2.Click, Mnu링크3.Click, Mnu링크4.Click, Mnu링크5.Click
        Try
            Dim sVal As String = ""
            If CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크1" Then
                sVal = Mnu링크1.Tag
            ElseIf CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크2" Then
                sVal = Mnu링크2.Tag
            ElseIf CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크3" Then
                sVal = Mnu링크3.Tag
            ElseIf CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크4" Then
                sVal = Mnu링크4.Tag
            ElseIf CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크5" Then
                sVal = Mnu링크5.Tag
            End If
            Process_Start_Link(Trim(sVal))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
#End Region
    Private Sub frmMonthly_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Pnlcalen.Visible = True
        spcMonth1.Visible = True
        ' MyGrdArray has 42 entries (indices 0 to 41), and each one is deselected so that no day
        ' starts out with a highlighted row.
        For aa As Int32 = 0 To 41
            MyGrdArray(aa).ClearSelection()
        Next
        GrdCategoryiLjung.ClearSelection()
        GrdCategoryHoliday.ClearSelection()
        GrdTodo.ClearSelection()
        Try
            ' Any failure while closing the splash screen is ignored, so showing the form never
            ' fails because of it.
            SplashScreen1.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a report of the tasks on the date currently shown in DtpMdate. The query goes through
    ''' the shared QUERY_STRING and DATATABLE_NAME values, and the report uses RptTask.rdlc.
    ''' </summary>
    Private Sub Mnu선택일인쇄_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu선택일인쇄.Click
        Try
            Dim SelectValue As String, ReportTitle As String, OutDateYmd As String, cFmt As String

            Dim ncnt As Integer = SelectedGrid.Rows.Count
            If ncnt.ToString = 0 Then
                Exit Sub
            End If
            ncnt = SelectedGrid.Rows.Count

            ' A grid with exactly one row is treated as having nothing to print, and the user is
            ' told so with the date in Korean year/month/day form.
            If ncnt.ToString = 1 Then
                Dim Taskfd1 As String = SelectedGrid(5, 0).Value
                MsgBox(Format(DtpMdate.Value.Year, "0000") & "년 " _
                        & Format(DtpMdate.Value.Month, "00") & "월 " _
                        & Format(DtpMdate.Value.Day, "00") & "일" _
                        & " 인쇄 할 일정이 없습니다.")
                Exit Sub
            End If
            ' Builds the date key as four-digit year, two-digit month and two-digit day, which is
            ' the format compared against f_년월일.
            OutDateYmd = Format(DtpMdate.Value.Year, "0000") & Format(DtpMdate.Value.Month, "00") & Format(DtpMdate.Value.Day, "00")

            ' Only rows with f_삭제여부 = '0' are included.
            SelectValue = "Select f_일정내용,f_완료,f_년월일,f_시분초,f_하루종일 from T_Task where f_년월일 = '" & OutDateYmd & "' and f_삭제여부 = '0' order by f_년월일"
            ' These shared values are assigned before frmReport is shown, so they hold this query
            ' when the report form opens.
            QUERY_STRING = SelectValue
            DATATABLE_NAME = "T_Task"
            ReportTitle = "일정 자료"
            ' Mid takes characters 1–4, 5–6 and 7–8 of the key to build the parenthesised subtitle
            ' with Korean year/month/day units.
            cFmt = "(" & Mid(OutDateYmd, 1, 4) & "년 " _
                 & Mid(OutDateYmd, 5, 2) & "월 " _
                 & Mid(OutDateYmd, 7, 2) & "일)"
            frmReport.Show(Me, QUERY_STRING, ReportTitle, cFmt, "RptTask.rdlc")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Mnu이동오늘_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이동오늘.Click
        Move오늘()
    End Sub
    Public Sub Move오늘()
        ' Each navigation method clears DayClick_plag before it changes DtpMdate.Value.
        DayClick_plag = False
        DtpMdate.Value = Now
    End Sub
    Public Sub Move이전달()
        DayClick_plag = False
        ' DateAdd by month clamps to the end of the target month. For example, the 31st of a month
        ' moved to a 30-day month lands on the 30th.
        DtpMdate.Value = DateAdd("m", -1, DtpMdate.Value)
    End Sub

    Public Sub Move다음달()
        DayClick_plag = False
        DtpMdate.Value = DateAdd("m", 1, DtpMdate.Value)
    End Sub

    Public Sub Move이전해()
        DayClick_plag = False
        ' Adding years clamps the same way, so February 29 becomes February 28 in a non-leap year.
        DtpMdate.Value = DateAdd(DateInterval.Year, -1, DtpMdate.Value)
    End Sub

    Public Sub Move다음해()
        DayClick_plag = False
        DtpMdate.Value = DateAdd(DateInterval.Year, 1, DtpMdate.Value)
    End Sub

    Private Sub Mnu이동이전해_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이동이전해.Click
        Move이전해()
    End Sub

    Private Sub Mnu이동다음해_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이동다음해.Click
        Move다음해()
    End Sub

    Private Sub Mnu이동이전달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이동이전달.Click
        Move이전달()
    End Sub

    Private Sub Mnu이동다음달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이동다음달.Click
        Move다음달()
    End Sub

    ''' <summary>
    ''' Switches to the daily form at the same date. The monthly form is hidden rather than closed.
    ''' </summary>
    Private Sub Mnu일별화면이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일별화면이동.Click
        Me.Visible = False
        frmDaily.Visible = True
        ' Pending window messages are processed so that frmDaily finishes becoming visible before
        ' its calendar's date is set.
        My.Application.DoEvents()
        frmDaily.MCalen.SetDate(DtpMdate.Value)
    End Sub

    ''' <summary>
    ''' frmDayMemo is shared by the day memo and the month memo, and its window title tells which
    ''' one is open. If it already shows the month memo, it is brought to front. If it shows the day
    ''' memo, the user is warned and that memo is brought to front, and no new memo opens.
    ''' </summary>
    Private Sub txt월메모_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMonthMemo.DoubleClick
        If frmDayMemo.Visible Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
            Exit Sub
        End If
        ' Opens the month memo for the date shown in DtpMdate, with this form as owner.
        frmDayMemo.Show(Me, "월메모", DtpMdate.Value.Date)
    End Sub
End Class
