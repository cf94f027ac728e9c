' Handles the daily form's grid column layout, calendar date changes and the dialogs that add or
' edit rows. The 추진 grid's column order is saved to T_Option as two-digit display indices whenever
' a column moves, and Grd추진칼럼순서조정 reads it back while the iM추진칼럼순서조정 flag keeps that reapply from
' being saved again. Column visibility and width come from T_Columnwv, with widths stored as
' percentages of the grid width. A calendar date change recolors the calendar, starts
' BackgroundWorker2 and runs ChangeDate_View, which reruns every list query for the new day.
' Double-clicks on either grid open the add or edit dialog, and editing a linked (recurring) task
' first asks whether to change one occurrence or the whole series.
Partial Class frmDaily
    Inherits System.Windows.Forms.Form

    Private Sub Grd추진칼럼순서조정()

        Dim rd As OleDb.OleDbDataReader = Nothing

        Try

            ' While this is True, setting DisplayIndex below does not save the order back.
            ' ColumnDisplayIndexChanged exits at its iM추진칼럼순서조정 check. Both the normal path and the error path
            ' reset it.
            iM추진칼럼순서조정 = True

            ' Opens the shared connection only when the flag shows it closed, so repeated calls
            ' reuse one connection.
            If Db_Open_Plag = False Then
                DbOpen()
            End If


            rd = db.ExecuteReader2("Select f_추진란표시순서 from T_Option")

            If rd.Read Then

                With Grd추진사항
                    ' The stored order is two-digit display indices, one pair per column starting
                    ' with column 0. Example: "0200..." puts column 0 at display position 2. It is
                    ' written in this layout by the Buf lines of the save below, and only the first 18 characters are
                    ' read.
                    .Columns(0).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 1, 2))
                    .Columns(1).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 3, 2))
                    .Columns(2).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 5, 2))
                    .Columns(3).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 7, 2))
                    .Columns(4).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 9, 2))
                    .Columns(5).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 11, 2))
                    .Columns(6).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 13, 2))
                    .Columns(7).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 15, 2))
                    .Columns(8).DisplayIndex = Val(Mid(rd("f_추진란표시순서"), 17, 2))
                End With

            End If

            ' The reader is closed here on success and in the Catch on failure, so it is not left
            ' open on either path.
            rd.Close()

            If iM추진칼럼순서조정 = True Then
                iM추진칼럼순서조정 = False
            End If

        Catch ex As Exception
            If rd IsNot Nothing Then rd.Close()
            If iM추진칼럼순서조정 = True Then
                iM추진칼럼순서조정 = False
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub Grd추진칼럼넓이와보이기()
        ' Skipped until the form has fully loaded; the grid width used for the percentages below
        ' may not be final before then.
        If iM폼완전실행이후 = False Then Exit Sub


        Dim rd As OleDb.OleDbDataReader = Nothing
        Try

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' Only the first row named '추진' is used; if none exists the grid keeps its current
            ' visibility and widths. Column 0 is never changed here.
            rd = db.ExecuteReader2("Select * from T_Columnwv where f_name = '추진'")

            If rd.Read Then

                With Grd추진사항

                    ' A column is shown only when its trimmed flag is exactly "1"; any other
                    ' value, including blank, hides it.
                    .Columns(1).Visible = IIf(Trim(rd("f_col1v")) = "1", True, False)
                    .Columns(2).Visible = IIf(Trim(rd("f_col2v")) = "1", True, False)
                    .Columns(3).Visible = IIf(Trim(rd("f_col3v")) = "1", True, False)
                    .Columns(4).Visible = IIf(Trim(rd("f_col4v")) = "1", True, False)
                    .Columns(5).Visible = IIf(Trim(rd("f_col5v")) = "1", True, False)
                    .Columns(6).Visible = IIf(Trim(rd("f_col6v")) = "1", True, False)
                    .Columns(7).Visible = IIf(Trim(rd("f_col7v")) = "1", True, False)
                    .Columns(8).Visible = IIf(Trim(rd("f_col8v")) = "1", True, False)

                    'grid width 속성은 double 로 형변환 할수 없다. 정수로 보아야 하는가 ?? ㅉㅉ
                    .Columns(1).Width = .Width * (Val(rd("f_col1w")) / 100)
                    .Columns(2).Width = .Width * (Val(rd("f_col2w")) / 100)
                    .Columns(3).Width = .Width * (Val(rd("f_col3w")) / 100)
                    .Columns(4).Width = .Width * (Val(rd("f_col4w")) / 100)
                    .Columns(5).Width = .Width * (Val(rd("f_col5w")) / 100)
                    .Columns(6).Width = .Width * (Val(rd("f_col6w")) / 100)
                    .Columns(7).Width = .Width * (Val(rd("f_col7w")) / 100)
                    .Columns(8).Width = .Width * (Val(rd("f_col8w")) / 100)

                End With

            End If

            rd.Close()



        Catch ex As Exception
            If rd IsNot Nothing Then rd.Close()
            ' Errors with Err.Number 5 are dropped without a message; every other error is shown.
            If Err.Number <> 5 Then ' 폼클로즈중 처리
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End If
        End Try
    End Sub

    Private Sub Add추진사항()
        frmTodoadd.ShowDialog(Me, False, "")
    End Sub

    Private Sub Edit추진사항()

        Dim ThisId As String

        ' The row count is compared as text against 0 through implicit conversion, so this exits
        ' when the grid has no rows.
        If Grd추진사항.Rows.Count.ToString = 0 Then Exit Sub '------> 행이 없으면

        If Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub '------> 행선택이 없으면

        ' The id is the trimmed column-0 value of the first selected row; it is passed to
        ' frmTodoadd with True to open it in edit mode.
        ThisId = Trim(Grd추진사항.Item(0, Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)

        frmTodoadd.ShowDialog(Me, True, ThisId)


    End Sub

    Private Sub MCalen_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MCalen.DateChanged
        ' The color is set before the same-date check below, so it reflects the selection even
        ' when no refresh follows. Today gets one background and every other date gets another, on
        ' both the calendar and its panel.
        If MCalen.SelectionStart.Date = Now.Date Then
            MCalen.BackColor = Color.FromArgb(-1)
            PnlCalen.BackColor = Color.FromArgb(-1)
        Else
            MCalen.BackColor = Color.FromArgb("-128")
            PnlCalen.BackColor = Color.FromArgb("-128")
        End If

        If Str이전날짜 = MCalen.SelectionStart.Date Then Exit Sub


        If iM폼완전실행이후 Then

            Try

                ' If RunWorkerAsync throws, for example because the worker is still busy, the
                ' Catch still refreshes the view, so a date change is never left unshown.
                BackgroundWorker2.RunWorkerAsync()

                ChangeDate_View()
            Catch ex As Exception
                ChangeDate_View()
            End Try
        End If
    End Sub

    Sub ChangeDate_View()

        Try

            ' Recorded before the queries run, so a repeated DateChanged for the same day exits at
            ' its Str이전날짜 check.
            Str이전날짜 = MCalen.SelectionStart.Date
            ' The first date of the visible calendar range is kept next to the selected date.
            Str달력이전시작날짜 = MCalen.GetDisplayRange(True).Start.Date

            ' The refreshes run in this order; an exception in any one skips the rest, including
            ' the alarm list on frmMain, and shows its message.
            Grd할일조회()
            Grd특기사항조회()
            DayMemo조회()
            MonthMemo조회()
            Grd추진사항조회()

            frmMain.grd오늘알람조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub PnlCalen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlCalen.Resize
        If iM폼완전실행이후 = False Then Exit Sub
        CalenSize()
    End Sub

    Sub CalenSize()

        Dim BufWcnt As Short = 1
        Dim BufHcnt As Short = 1

        ' Counts how many whole calendars of MCalen_W by MCalen_H fit in the panel, never fewer
        ' than one. Example: panel 500 wide and MCalen_W 200 gives Floor(2.5) = 2 calendars
        ' across.
        BufWcnt = Math.Max(1.0, Math.Floor(PnlCalen.Width / MCalen_W))
        BufHcnt = Math.Max(1.0, Math.Floor(PnlCalen.Height / MCalen_H))

        MCalen.CalendarDimensions = New Size(BufWcnt, BufHcnt)
        ' Uses the calendar's width after the new dimensions are set, so the block of months stays
        ' centered horizontally in the panel.
        MCalen.Left = (PnlCalen.Width - MCalen.Width) / 2

    End Sub


    Private Sub Grd추진사항_ColumnDisplayIndexChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Grd추진사항.ColumnDisplayIndexChanged

        Dim strupdate As String
        Dim rowCnt As Integer
        Dim Buf As String

        Try

            ' Moves made during loading or during the reapply in Grd추진칼럼순서조정 are not written back.
            If iM폼완전실행이후 = False Then Exit Sub
            If iM추진칼럼순서조정 = True Then Exit Sub

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            Buf = ""
            ' Each column index 0 to 8 is written as a two-digit display index. Example: the
            ' default order gives "000102030405060708".
            Buf = Format(Grd추진사항.Columns(0).DisplayIndex, "00")
            Buf = Buf + Format(Grd추진사항.Columns(1).DisplayIndex, "00")
            Buf = Buf + Format(Grd추진사항.Columns(2).DisplayIndex, "00")
            Buf = Buf + Format(Grd추진사항.Columns(3).DisplayIndex, "00")
            Buf = Buf + Format(Grd추진사항.Columns(4).DisplayIndex, "00")
            Buf = Buf + Format(Grd추진사항.Columns(5).DisplayIndex, "00")
            Buf = Buf + Format(Grd추진사항.Columns(6).DisplayIndex, "00")
            Buf = Buf + Format(Grd추진사항.Columns(7).DisplayIndex, "00")
            Buf = Buf + Format(Grd추진사항.Columns(8).DisplayIndex, "00")
            ' A fixed tail of pairs 10 through 27 follows the 18 characters that Grd추진칼럼순서조정 reads
            ' back.
            Buf = Buf & "101112131415161718192021222324252627"

            ' There is no WHERE clause, so every T_Option row gets the same order. Grd추진칼럼순서조정's read
            ' uses the first row returned.
            strupdate = "Update T_Option set " & _
                         "f_추진란표시순서 = '" & Buf & "'"

            rowCnt = mdl1.db.ExecuteNonQuery(strupdate)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub Grd추진사항_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd추진사항.DoubleClick

        ' With no selected row a new item is added; otherwise the selected row is edited.
        If Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
            Add추진사항()
        ElseIf Grd추진사항.Rows.Count.ToString = 0 Then
            Add추진사항()  '------> 행이 없으면
        Else
            Edit추진사항()
        End If


    End Sub

    Private Sub Mnu일정추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정추가.Click
        Add일정()
    End Sub

    Private Sub Mnu일정수정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정수정.Click
        Edit일정()
    End Sub

    Private Sub Grd할일_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grd할일.ColumnHeaderMouseClick

    End Sub

    ''' <summary>
    ''' Runs only after a header drag sets Grd할일헤더클릭. The flag is cleared before any width is set, so the width
    ''' changes made below re-enter here and exit at the Grd할일헤더클릭 check. The visible columns are stretched or
    ''' shrunk through the rightmost one so their total matches the grid width.
    ''' </summary>
    Private Sub Grd할일_ColumnWidthChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Grd할일.ColumnWidthChanged

        If iM폼완전실행이후 = False Then Exit Sub
        If iM할일칼럼순서조정 = True Then Exit Sub
        ' Grd할일헤더클릭 is cleared below, before any width changes, so the widths set here do not run
        ' this balancing again.
        If Grd할일헤더클릭 = False Then Exit Sub

        Dim width As Integer = 0
        Dim cBig As DataGridViewColumn = Nothing
        Dim bufIdx As Integer = 0
        Dim idx As Integer = 0
        Dim ix As Integer = 0
        Dim wx As Integer = 0
        Dim mok As Integer = 0
        Dim namuji As Integer = 0

        ' Sums the widths of the visible columns and picks, as cBig, the visible column with the
        ' highest DisplayIndex; the strict comparison against a start of 0 means a column at
        ' DisplayIndex 0 is never picked.
        For idx = 0 To Grd할일.ColumnCount - 1
            With Grd할일
                If .Columns(idx).Visible = True Then
                    width += .Columns(idx).Width
                    If .Columns(idx).DisplayIndex > bufIdx Then
                        cBig = .Columns(idx)
                        bufIdx = .Columns(idx).DisplayIndex
                    End If
                End If
            End With
        Next idx

        Grd할일헤더클릭 = False
        If width = Grd할일.Width Then Exit Sub
        ' namuji is the gap between grid width and column total; positive means columns are too
        ' narrow. Example: grid 600 and total 550 gives 50, and cBig grows by 50.
        namuji = Grd할일.Width - width
        If namuji > 0 Then
            cBig.Width = cBig.Width + namuji
        Else
            ' When shrinking, cBig is tried at its width plus 10 plus namuji. Example: cBig 100
            ' and namuji -50 gives 60, which leaves the total 10 below the grid width.
            wx = cBig.Width + 10 + namuji
            If wx < 0 Then
                ' If cBig would go below zero it is set to 10 and the column just resized absorbs
                ' the rest. Example: cBig 30 and namuji -50 makes cBig 10 (-20) and the resized
                ' column -30, so the total drops by exactly 50.
                Grd할일.Columns(e.Column.Index).Width = Grd할일.Columns(e.Column.Index).Width + namuji + (cBig.Width - 10)

                cBig.Width = 10
            Else
                cBig.Width = cBig.Width + 10 + namuji
            End If
        End If

    End Sub

    Private Sub Grd할일_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd할일.DoubleClick

        ' Same routing as the 추진 grid: no selection adds a task for the selected date, otherwise
        ' the selected task is edited.
        If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then ' selection index is -1
            Add일정()
        ElseIf Grd할일.Rows.Count.ToString = 0 Then
            Add일정() 'Grd할일.Rows.Count.ToString = 0 이게 선택한 행이 0이라는 말이 여기선 절대 아님
        Else
            Edit일정()
        End If


    End Sub


    Private Sub Add일정()

        Try

            ' Three empty strings open frmTaskadd for a new task on the calendar's selected date.
            frmTaskadd.ShowDialog(Me, "", "", "", MCalen.SelectionStart.Date)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub Edit일정()

        Dim ThisId As String

        Try
            If Grd할일.Rows.Count.ToString = 0 Then Exit Sub '------> 행이 없으면

            If Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub '------> 행선택이 없으면

            ' The trimmed column-0 value of the first selected row is the task id passed on for
            ' the edit.
            ThisId = Trim(Grd할일.Item(0, Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)

            Edit일정frmTaskAddShow(ThisId)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


    Sub Edit일정frmTaskAddShow(ByVal iMid As String)
        Dim ToDb As String
        Dim rd As OleDb.OleDbDataReader

        Dim bufstr As String

        Try

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' "0" marks a task with no link string, which opens the edit dialog without the
            ' recurrence question.
            ToDb = "0"

            ' Str converts iMid to a number first, so a non-numeric id throws and is reported by
            ' the Catch below. Deleted tasks are excluded. If no row matches, no dialog opens.
            rd = db.ExecuteReader("Select f_연결문자 from T_Task where str(f_id) = '" & Str(iMid) & "'" & " and f_삭제여부 = '0'")

            If rd.Read Then

                If Trim(rd("f_연결문자")) = "" Then
                    ToDb = "0"
                Else
                    ToDb = rd("f_연결문자")
                End If
                rd.Close()
            Else
                rd.Close()
                Exit Sub
            End If

            ' This is a string comparison, so any non-blank link string that sorts after "0"
            ' counts as a recurring task.
            If ToDb > "0" Then

                bufstr = MsgBox("반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf & "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf & "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", MsgBoxStyle.YesNoCancel)

                ' The second argument tells frmTaskadd the scope: "1" edits only this occurrence,
                ' "2" this one and later repeats, and "0" a task with no link. Cancel opens
                ' nothing.
                If bufstr = vbNo Then '7
                    frmTaskadd.ShowDialog(Me, ToDb, "1", iMid, MCalen.SelectionStart.Date)
                ElseIf bufstr = vbYes Then '6
                    frmTaskadd.ShowDialog(Me, ToDb, "2", iMid, MCalen.SelectionStart.Date)
                Else
                    Exit Sub
                End If

            Else
                frmTaskadd.ShowDialog(Me, ToDb, "0", iMid, MCalen.SelectionStart.Date)
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


End Class
