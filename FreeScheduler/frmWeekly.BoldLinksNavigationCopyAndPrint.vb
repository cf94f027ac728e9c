' Handles the weekly schedule form's menu commands. These toggle bold text on the selected tasks,
' store the one-line-content option, open link menu items, and print the selected day or the
' visible screen. Others step the week calendar, jump to the daily view or the month memo, and
' pass the selected tasks to copy and move dialogs. Most handlers read SelectedGrid, where column
' 0 holds the task id, column 2 a type code and column 5 of row 0 a yyyyMMdd date. Handlers that
' change the database call Calender_build afterwards so the weekly grids show the new values.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports system.Data
Imports System.Data.OleDb
Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flips f_글자굵게 for every selected row, but only when the first selected row's column 2 starts
    ''' with "02". Other selected rows are not checked for that prefix.
    ''' </summary>
    Private Sub Mnu글자굵게_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu글자굵게.Click

        Dim iArr() As Integer
        Dim i As Integer
        Dim strid As String
        Dim dr As OleDbDataReader
        Dim strfont As String = ""
        Dim cmdstr As String
        Dim cmdcount As Integer

        Dim tmplng_loop As Short
        Dim tmplng_idx As Short
        Dim tmplng_first As Integer
        Dim tmplng_last As Integer
        Dim tmplng_tot As Integer

        Try

            If SelectedGrid.Rows.Count.ToString = 0 Then
                MsgBox("선택된 일정이 없습니다.")
                Exit Sub
            End If

            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If

            If Strings.Left(Trim(SelectedGrid(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
                Exit Sub
            End If

            ' The selected row count sizes iArr, and the loop below runs once per selected row.
            tmplng_tot = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            tmplng_first = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            tmplng_last = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ReDim iArr(1)
            ReDim iArr(tmplng_tot - 1)

            tmplng_idx = 0
            ' GetNextRow(-1, Selected) returns the first selected row index, and each later call
            ' returns the next one in index order. For selected rows 2, 5 and 6, iArr becomes {2,
            ' 5, 6}.
            tmplng_loop = -1              '다음 Row를 찾는다.

            For i = tmplng_first To tmplng_first + tmplng_tot - 1
                If tmplng_idx = -1 Then Exit For
                tmplng_loop = CShort(SelectedGrid.Rows.GetNextRow(tmplng_loop, DataGridViewElementStates.Selected))
                iArr(tmplng_idx) = tmplng_loop
                tmplng_idx = CShort(tmplng_idx + 1)
            Next

            ' Opens the shared connection only when the flag shows it is closed, so repeated
            ' clicks reuse it.
            If Db_Open_Plag = False Then Call DbOpen()

            For i = 0 To tmplng_tot - 1

                strid = Trim(SelectedGrid(0, iArr(i)).Value)

                ' Str is applied on both sides of the comparison, so the stored number and the
                ' grid id are matched as the same formatted text.
                dr = db.ExecuteReader("Select f_id, f_글자굵게 from T_Task where str(f_id) = '" & Str(strid) & "'")
                If dr.Read Then
                    strfont = Trim(dr("f_글자굵게"))
                End If
                dr.Close()

                ' "0" becomes "1", and any other stored value becomes "0". Each selected task's
                ' bold state is inverted independently.
                If strfont = "0" Then
                    cmdstr = "Update T_Task set f_글자굵게 = '1' where str(f_id) = '" & Str(strid) & "'"
                    cmdcount = db.ExecuteNonQuery(cmdstr)
                Else
                    cmdstr = "Update T_Task set f_글자굵게 = '0' where str(f_id) = '" & Str(strid) & "'"
                    cmdcount = db.ExecuteNonQuery(cmdstr)
                End If

            Next


            Call Calender_build()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub Mnu내용한줄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu내용한줄.Click
        Dim strvalue As String
        Dim sqlstr As String
        Dim idbret As Integer

        Try
            If Db_Open_Plag = False Then Call DbOpen()

            ' The menu item's Checked state is stored as "1" or "0".
            strvalue = IIf(Mnu내용한줄.Checked, "1", "0")

            ' The UPDATE has no WHERE clause, so every T_Option row receives the value.
            sqlstr = "Update T_Option set f_주간일정내용한줄 = '" & strvalue & "'"
            idbret = db.ExecuteNonQuery(sqlstr)

            Call Calender_build()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all five link items. The sender's Name picks which item's Tag holds the
    ''' target, and a name that matches none leaves the string empty.
    ''' </summary>
    Private Sub Mnu링크1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu링크5.Click, Mnu링크4.Click, Mnu링크3.Click, Mnu링크2.Click, Mnu링크1.Click
        Dim strlist As String
        Try
            strlist = ""
            If CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크1" Then
                strlist = Mnu링크1.Tag
            ElseIf CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크2" Then
                strlist = Mnu링크2.Tag
            ElseIf CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크3" Then
                strlist = Mnu링크3.Tag
            ElseIf CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크4" Then
                strlist = Mnu링크4.Tag
            ElseIf CType(sender, System.Windows.Forms.ToolStripMenuItem).Name = "Mnu링크5" Then
                strlist = Mnu링크5.Tag
            End If

            Call Process_Start_Link(Trim(strlist))

        Catch ex1 As Exception
            MsgBox(ex1.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub frmWeekly_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Pnlcalen.Visible = True
        spcWeekly1.Visible = True
        ' Mono raises no SplitterMoved once the panels are shown and sized; that lays out the left view.
        Call spcWeekly1_SplitterMoved(spcWeekly1, Nothing)

        If blnLeftView = False Then
            Call subTopView()
        End If

        ' Clears the selection on all 28 weekly grids and the three side grids, so no cell shows
        ' as selected when the form first appears.
        Dim lngLoop_Idx As Integer
        For lngLoop_Idx = 0 To 27
            MyGrdArray(lngLoop_Idx).ClearSelection()
        Next
        GrdCategoryiLjung.ClearSelection()
        GrdCategoryHoliday.ClearSelection()
        GrdTodo.ClearSelection()

        ' An error from closing the splash screen is caught and ignored, so showing the form never
        ' fails because of it.
        Try
            SplashScreen1.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Mnu선택일인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu선택일인쇄.Click
        Dim strTitle As String
        Dim strAdd As String
        Dim strtmp As String
        Dim strtmp2 As String

        Try

            ' An empty grid returns without a message.
            Dim i As Integer = SelectedGrid.Rows.Count
            If i.ToString = 0 Then
                Exit Sub
            End If

            i = SelectedGrid.Rows.Count
            ' A grid with exactly one row is treated as having no tasks to print. The message
            ' reports row 0's date, split by Mid into year (characters 1-4), month (5-6) and day
            ' (7-8).
            If i.ToString = 1 Then
                strtmp2 = SelectedGrid(5, 0).Value
                MsgBox(Mid(strtmp2, 1, 4) & "년 " & Mid(strtmp2, 5, 2) & "월 " & Mid(strtmp2, 7, 2) & "일 인쇄 할 일정이 없습니다.")
                Exit Sub
            End If

            strtmp = SelectedGrid(5, 0).Value
            ' Prints only undeleted tasks (f_삭제여부 = '0') whose f_년월일 equals row 0's date. Single
            ' quotes in the date are doubled before it goes into the SQL text.
            QUERY_STRING = "Select f_일정내용,f_완료,f_년월일,f_시분초,f_하루종일 from T_Task where f_년월일 = '" & Replace(strtmp, "'", "''") & "' and f_삭제여부 = '0' order by f_년월일"
            DATATABLE_NAME = "T_Task"
            strTitle = "일정 자료"
            strAdd = "(" & Mid(strtmp, 1, 4) & "년 " & Mid(strtmp, 5, 2) & "월 " & Mid(strtmp, 7, 2) & "일)"
            ' QUERY_STRING and DATATABLE_NAME are set before the report form is shown, and the
            ' title suffix carries the same split date.
            frmReport.Show(Me, QUERY_STRING, strTitle, strAdd, "RptTask.rdlc")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try

    End Sub

    Public Sub Move오늘()
        WeekCalen.SetDate(Now())
        ' WeekCalen.Tag keeps the selection start as yyyyMMdd. Every navigation method here
        ' rewrites it after SetDate so the two stay in step.
        WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")

    End Sub

    Public Sub Move이전주()
        Dim xDate As Date

        ' The step is 7 days times the number of the checked rbtnW option, so rbtnW3 moves back 21
        ' days from the current selection start.
        If rbtnW1.Checked = True Then
            xDate = DateAdd("d", -7, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW2.Checked = True Then
            xDate = DateAdd("d", -14, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW3.Checked = True Then
            xDate = DateAdd("d", -21, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW4.Checked = True Then
            xDate = DateAdd("d", -28, WeekCalen.SelectionRange.Start)
        End If

        WeekCalen.SetDate(xDate)
        WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")

    End Sub
    Public Sub Move다음주()
        Dim xDate As Date

        ' Mirrors Move이전주 with positive steps. With rbtnW2 checked, the selection start moves
        ' forward 14 days.
        If rbtnW1.Checked = True Then
            xDate = DateAdd("d", 7, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW2.Checked = True Then
            xDate = DateAdd("d", 14, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW3.Checked = True Then
            xDate = DateAdd("d", 21, WeekCalen.SelectionRange.Start)
        ElseIf rbtnW4.Checked = True Then
            xDate = DateAdd("d", 28, WeekCalen.SelectionRange.Start)
        End If

        WeekCalen.SetDate(xDate)
        WeekCalen.Tag = Format(WeekCalen.SelectionRange.Start, "yyyyMMdd")
    End Sub

    Private Sub Mnu일별화면이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일별화면이동.Click
        Dim strdate As Date

        ' Hides the weekly form and shows frmDaily. DoEvents then lets pending window messages run
        ' before the daily calendar date is set.
        Me.Visible = False

        frmDaily.Visible = True
        System.Windows.Forms.Application.DoEvents()

        ' Rebuilds row 0's yyyyMMdd text as yyyy-MM-dd so CDate can parse it.
        strdate = CDate(Mid(SelectedGrid(5, 0).Value, 1, 4) & "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & "-" & Mid(SelectedGrid(5, 0).Value, 7, 2))
        frmDaily.MCalen.SetDate(strdate)

    End Sub

    Private Sub txt월메모_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMonthMemo.DoubleClick
        Dim strdate As Date

        ' frmDayMemo serves both day and month memos, told apart by its Text. When it is already
        ' open, it is only activated, and a warning is shown first if it is in day-memo mode.
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If

        Else
            strdate = CDate(Mid(SelectedGrid(5, 0).Value, 1, 4) & "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & "-" & Mid(SelectedGrid(5, 0).Value, 7, 2))
            frmDayMemo.Show(Me, "월메모", strdate)
        End If
    End Sub

    ''' <summary>
    ''' Maps a two-digit tag "00" to "27" to row and column positions through ByRef arguments. Row
    ''' is 3 + 2 × (tag \ 7) and column is 1 + 2 × (tag Mod 7), so "16" gives row 7, column 5. The
    ''' return value is always 0, and an unmatched tag leaves irow and icol unchanged.
    ''' </summary>
    Private Function Xl위치할당(ByVal itag As String, ByRef irow As Short, ByRef icol As Short) As Short

        Xl위치할당 = 0

        Select Case itag

            Case "00"
                irow = 3
                icol = 1
            Case "01"
                irow = 3
                icol = 3
            Case "02"
                irow = 3
                icol = 5
            Case "03"
                irow = 3
                icol = 7
            Case "04"
                irow = 3
                icol = 9
            Case "05"
                irow = 3
                icol = 11
            Case "06"
                irow = 3
                icol = 13
            Case "07"
                irow = 5
                icol = 1
            Case "08"
                irow = 5
                icol = 3
            Case "09"
                irow = 5
                icol = 5
            Case "10"
                irow = 5
                icol = 7
            Case "11"
                irow = 5
                icol = 9
            Case "12"
                irow = 5
                icol = 11
            Case "13"
                irow = 5
                icol = 13
            Case "14"
                irow = 7
                icol = 1
            Case "15"
                irow = 7
                icol = 3
            Case "16"
                irow = 7
                icol = 5
            Case "17"
                irow = 7
                icol = 7
            Case "18"
                irow = 7
                icol = 9
            Case "19"
                irow = 7
                icol = 11
            Case "20"
                irow = 7
                icol = 13
            Case "21"
                irow = 9
                icol = 1
            Case "22"
                irow = 9
                icol = 3
            Case "23"
                irow = 9
                icol = 5
            Case "24"
                irow = 9
                icol = 7
            Case "25"
                irow = 9
                icol = 9
            Case "26"
                irow = 9
                icol = 11
            Case "27"
                irow = 9
                icol = 13
        End Select

    End Function

    Private Sub Mnu일정복사_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정복사.Click
        Dim strtaskid As String
        Dim strWaitId As String

        ' Same guards as the bold toggle: the grid must have rows and a selection, and the first
        ' selected row's type must start with "02".
        If SelectedGrid.Rows.Count.ToString = 0 Then
            Exit Sub
        End If

        If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
            Exit Sub
        End If


        If Strings.Left(Trim(SelectedGrid(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
            Exit Sub
        End If

        ' Only the first selected row's id is used, even when several rows are selected.
        strtaskid = Trim(SelectedGrid(0, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)

        ' Prefixes the id with "aa1" before passing it, along with the grid, to SUB일정to일정.
        strWaitId = "aa1" & strtaskid

        SUB일정to일정(strWaitId, SelectedGrid)

    End Sub

    Private Sub Mnu일정이동및복사_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정이동및복사.Click
        Dim strDate As Date
        Dim lngLoop_Idx As Short
        Dim tmplng_loop As Short
        Dim tmplng_idx As Short
        Dim tmplng_first As Short
        Dim tmplng_last As Short
        Dim tmplng_tot As Integer
        Try

            Dim i As Integer = SelectedGrid.Rows.Count
            If i.ToString = 0 Then
                Exit Sub
            End If

            If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If

            ' strMoveidArr is not declared in this method, so it is state shared beyond it. It is
            ' resized to one row per selected task and filled before frmMove opens.
            tmplng_tot = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            tmplng_first = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            tmplng_last = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ReDim strMoveidArr(tmplng_tot - 1, 2)

            tmplng_idx = 0
            tmplng_loop = -1              '다음 Row를 찾는다.
            For lngLoop_Idx = tmplng_first To tmplng_first + tmplng_tot - 1
                If tmplng_idx = -1 Then Exit For
                tmplng_loop = CShort(SelectedGrid.Rows.GetNextRow(tmplng_loop, DataGridViewElementStates.Selected))
                ' Stores columns 0 and 1 of each selected row. Index 2 of each entry is not
                ' written here.
                strMoveidArr(tmplng_idx, 0) = SelectedGrid(0, tmplng_loop).Value
                strMoveidArr(tmplng_idx, 1) = SelectedGrid(1, tmplng_loop).Value
                tmplng_idx = CShort(tmplng_idx + 1)
            Next

            strDate = CDate(Mid(SelectedGrid(5, 0).Value, 1, 4) & "-" & Mid(SelectedGrid(5, 0).Value, 5, 2) & "-" & Mid(SelectedGrid(5, 0).Value, 7, 2))
            ' The dialog receives row 0's date as text and the number of entries in strMoveidArr.
            frmMove.ShowDialog(Me, CStr(strDate), tmplng_tot)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub MnuScreenPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuScreenPrint.Click
        Dim ret As MsgBoxResult
        Dim msg As String
        msg = "현재 보이는 화면을 인쇄하시겠습니까?"
        ' Nothing prints in this method; answering Yes only enables frmMain.Tmr화면인쇄.
        ret = MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "인쇄")
        If ret = MsgBoxResult.No Then
            Exit Sub
        Else
            frmMain.Tmr화면인쇄.Enabled = True
        End If
    End Sub

End Class
