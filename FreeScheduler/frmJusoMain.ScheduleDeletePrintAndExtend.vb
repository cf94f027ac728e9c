' Handles the schedule grid grdiLjung on this form: moving selected schedules to the trash,
' printing the grid, toggling the left/right expansion checkboxes and showing a tooltip with a
' schedule's full content. A schedule is trashed by overwriting the T_Task column f_삭제여부, which
' holds '0' while the row is live, with a yyyyMMddHHmmss stamp. Rows that share a f_연결문자 value
' form a repeating series, and the code treats specially the one with no later live date. After
' any deletion, the alarm list, the active MDI child view and this grid are all reloaded, and the
' selection is restored near where it was.
Imports System.Data.OleDb
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Single selection either opens frmdeletemove for a linked row or trashes a plain row after
    ''' one confirmation. Multiple selection first classifies every selected row, asks once, then
    ''' deletes row by row. Every exception ends up in one message box.
    ''' </summary>
    Private Sub Mnu선택일정삭제_Click(sender As Object, e As EventArgs) Handles Mnu선택일정삭제.Click
        Dim f As Form
        Dim nRowcnt As Integer
        Dim i As Integer
        Dim j As Integer
        Dim strid As String
        Dim shtRow As Short
        Dim strDate As String
        Dim strSeq As String
        Dim strMaxDate As String
        Dim sno As Integer
        Dim dr As OleDbDataReader
        Dim dr1 As OleDbDataReader
        Dim strnewer As String
        Dim strChongadan As String
        Dim intfirst As Integer
        Dim intlast As Integer
        Dim longName As String
        Dim dtpDate As DateTime
        Dim msgret As MsgBoxResult
        Dim array_check(,) As Integer
        Dim EditCount1 As Short
        Dim EditCount3 As Short
        Dim m_bdel As MsgBoxResult
        Dim strUpdate As String

        Try
            nRowcnt = grdiLjung.Rows.Count
            ' The integer is compared through its string form; VB's loose comparison still makes
            ' this a numeric test against zero.
            If nRowcnt.ToString = 0 Then
                MsgBox("삭제할 선택된 일정이 없습니다.")
                Exit Sub
            End If
            j = grdiLjung.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If j = 1 Then
                ' Column 0 of the grid holds the T_Task f_id used in every query below.
                strid = Trim(grdiLjung(0, grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                shtRow = grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                intfirst = grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                If Db_Open_Plag = False Then DbOpen()

                ' Only live rows (f_삭제여부 = '0') are found, so a row already in the trash is
                ' reported as missing.
                dr = db.ExecuteReader("Select f_id, f_연결문자, f_년월일 from T_Task where str(f_id) = '" & Str(strid) & "' and f_삭제여부 = '0'")
                If dr.Read Then
                    strChongadan = Trim(dr("f_연결문자"))
                    strDate = Trim(dr("f_년월일"))
                    strSeq = ""
                    ' A nonblank f_연결문자 marks a repeating series. strSeq becomes "Y" only when no
                    ' live row in that series has a later f_년월일, meaning the selected row is the
                    ' last one.
                    If strChongadan <> "" Then
                        dr1 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + dr("f_년월일") + "' and f_연결문자 = '" + dr("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                        If dr1.Read Then
                            strSeq = ""
                        Else
                            strSeq = "Y"
                        End If
                        dr1.Close()
                    End If
                Else
                    MsgBox("존재하지 않는 일정입니다.")
                    dr.Close()
                    Exit Sub
                End If
                dr.Close()

                If strSeq = "Y" Then
                    ' Column 2 text, cut to 20 characters, names the schedule in the extra warning
                    ' for the last item of a series.
                    strnewer = Microsoft.VisualBasic.Left(grdiLjung(2, shtRow).Value, 20) & vbNewLine & vbNewLine & _
                    "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbNewLine & vbNewLine & _
                    "위의 일정을 휴지통에 버리겠습니까?"
                    msgret = MsgBox(strnewer, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If msgret = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
                If strChongadan <> "" Then
                    longName = Microsoft.VisualBasic.Left(grdiLjung(2, shtRow).Value, 20)
                    ' f_년월일 starts with yyyyMMdd. The first eight characters are rebuilt as
                    ' yyyy-MM-dd so CDate can parse them for the dialog.
                    dtpDate = CDate(Mid(strDate, 1, 4) & "-" & Mid(strDate, 5, 2) & "-" & Mid(strDate, 7, 2))
                    ' A linked schedule is not updated here. The dialog gets the link, id and date
                    ' and carries out the deletion itself.
                    frmdeletemove.ShowDialog(Me, strChongadan, "일정삭제", longName, strid, dtpDate)
                Else
                    strnewer = "선택한 일정을 휴지통에 버립니다." & vbNewLine & vbNewLine & _
                    "휴지통에 버리겠습니까?"
                    msgret = MsgBox(strnewer, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If msgret = MsgBoxResult.Yes Then
                        ' Builds a 14-character stamp. Format(…, "00") pads each time part, so
                        ' 9:05:07 becomes "090507" after the eight date digits.
                        strUpdate = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strnewer = "Update T_Task set f_삭제여부 = '" & strUpdate & "'where str(f_id) = '" & Str(strid) & "'"
                        sno = db.ExecuteNonQuery(strnewer)
                    Else
                        Exit Sub
                    End If
                End If


            Else
                intfirst = grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                intlast = grdiLjung.Rows.GetLastRow(DataGridViewElementStates.Selected)
                ' Column 0 of array_check keeps each selected grid row index. Column 1 keeps its
                ' action: 10 trashes it directly, 11 marks the last live item of a series, which
                ' needs its own confirmation.
                ReDim array_check(1, 1)
                ReDim array_check(1, j - 1)
                EditCount1 = 0
                ' GetNextRow starting from -1 returns the first selected row. Each pass then
                ' advances from the previous selected index, so selected rows are visited in grid
                ' order regardless of i.
                EditCount3 = -1
                For i = intfirst To (intfirst + j - 1)
                    If EditCount1 = -1 Then Exit For
                    EditCount3 = grdiLjung.Rows.GetNextRow(EditCount3, DataGridViewElementStates.Selected)
                    strid = Trim(grdiLjung(0, EditCount3).Value)
                    array_check(0, EditCount1) = EditCount3
                    ' A blank column 3 is treated as a non-repeating schedule and needs no lookup.
                    If Trim(grdiLjung(3, EditCount3).Value) <> "" Then
                        dr = db.ExecuteReader("Select f_id, f_연결문자, f_년월일 from T_Task where str(f_id) = '" & Str(strid) & "' and f_삭제여부 = '0'")
                        If dr.Read Then
                            strChongadan = Trim(dr("f_연결문자"))
                            If strChongadan <> "" Then
                                dr1 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + dr("f_년월일") + "' and f_연결문자 = '" + dr("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")
                                If dr1.Read Then
                                    array_check(1, EditCount1) = 10
                                Else
                                    array_check(1, EditCount1) = 11
                                End If
                                dr1.Close()
                            End If
                        Else
                            ' If a selected row no longer exists as a live row, the whole
                            ' multi-delete stops before anything is changed.
                            dr.Close()
                            Exit Sub
                        End If
                        dr.Close()
                    Else
                        array_check(1, EditCount1) = 10
                    End If
                    EditCount1 = EditCount1 + 1
                Next
                strnewer = "다중삭제를 선택하셨습니다." & vbNewLine & _
                        "다중삭제시 반복일정의 경우 마지막반복일정이면 삭제여부 재 확인 후 휴지통에 버립니다." & vbNewLine & _
                        vbNewLine & "선택하신  " & j & "개의 항목을 휴지통에 버리겠습니까?"
                m_bdel = MsgBox(strnewer, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                If m_bdel = MsgBoxResult.No Then
                    Exit Sub
                End If
                If Db_Open_Plag = False Then DbOpen()
                ' Rows are processed in the order they were collected. A "No" on a code-11 row
                ' stops the loop, but rows handled before it stay in the trash.
                For i = 0 To (j - 1)
                    strid = Trim(grdiLjung(0, array_check(0, i)).Value)
                    If array_check(1, i) = 11 Then
                        strnewer = Microsoft.VisualBasic.Left(grdiLjung(2, array_check(0, i)).Value, 20) & vbNewLine & vbNewLine & _
                        "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbNewLine & vbNewLine & _
                        "선택한 마지막 반복일정을 휴지통에 버리겠습니까?"
                        m_bdel = MsgBox(strnewer, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                        If m_bdel = MsgBoxResult.No Then
                            ' Even on cancel, the views are refreshed, because earlier rows in
                            ' this loop may already be deleted.
                            frmMain.grd오늘알람조회()
                            f = frmMain.ActiveMdiChild
                            If f.Name = "frmDaily" Then
                                frmDaily.Grd할일조회()
                                frmDaily.Grd특기사항조회()
                                frmDaily.BackgroundWorker2.RunWorkerAsync()
                            ElseIf f.Name = "frmMonthly" Then
                                frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
                            ElseIf f.Name = "frmWeekly" Then
                                frmWeekly.Calender_build()
                            ElseIf f.Name = "frmFind" Then
                                frmFind.Grd통합검색()
                            End If
                            Call BonmunLoad()
                            nRowcnt = grdiLjung.Rows.Count
                            If nRowcnt.ToString > 0 Then
                                grdiLjung.ClearSelection()
                                If intfirst = 0 Then
                                    intfirst += 1
                                End If
                                grdiLjung.Rows(intfirst - 1).Selected = True
                                If grdiLjung.Rows(intfirst - 1).Displayed = False Then
                                    grdiLjung.FirstDisplayedScrollingRowIndex = intfirst - 1
                                End If
                            End If
                            Exit Sub
                        End If
                        strChongadan = "90129334562456743322123"
                        ' The link is read again without the deletion filter so it can be used
                        ' after this row is trashed.
                        dr = db.ExecuteReader("Select f_id, f_연결문자 from T_Task where str(f_id) = '" & Str(strid) & "'")
                        If dr.Read Then
                            strChongadan = Trim(dr("f_연결문자"))
                        End If
                        dr.Close()
                        strUpdate = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strnewer = "Update T_Task set f_삭제여부 = '" & strUpdate & "'where str(f_id) = '" & Str(strid) & "'"
                        sno = db.ExecuteNonQuery(strnewer)
                        ' If other live rows remain in the series, every row with the old link,
                        ' including the one just trashed, is relinked. The new link is the old
                        ' link's first 20 characters followed by the yyyyMMdd of the latest
                        ' remaining live date, so the link's tail follows the series' new end.
                        dr = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & strChongadan & "' and f_삭제여부 = '0'")
                        If dr.Read Then
                            strMaxDate = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & strChongadan & "' and f_삭제여부 = '0'")
                            strnewer = Mid(strChongadan, 1, 20) & Mid(strMaxDate, 1, 4) & Mid(strMaxDate, 5, 2) & Mid(strMaxDate, 7, 2)
                            strnewer = "Update T_Task set f_연결문자 = '" & strnewer & "'where f_연결문자 = '" & strChongadan & "'"
                            sno = db.ExecuteNonQuery(strnewer)
                        End If
                        dr.Close()
                    ElseIf array_check(1, i) = 10 Then
                        strUpdate = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        strnewer = "Update T_Task set f_삭제여부 = '" & strUpdate & "'where str(f_id) = '" & Str(strid) & "'"
                        sno = db.ExecuteNonQuery(strnewer)
                    End If
                Next
            End If
            ' Reloads the alarm list and whichever of the daily, monthly, weekly or search views
            ' is the active MDI child, so they stop showing trashed rows.
            frmMain.grd오늘알람조회()
            f = frmMain.ActiveMdiChild
            If f.Name = "frmDaily" Then
                frmDaily.Grd할일조회()
                frmDaily.Grd특기사항조회()
                frmDaily.BackgroundWorker2.RunWorkerAsync()
            ElseIf f.Name = "frmMonthly" Then
                frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
            ElseIf f.Name = "frmWeekly" Then
                frmWeekly.Calender_build()
            ElseIf f.Name = "frmFind" Then
                frmFind.Grd통합검색()
            End If
            ' After BonmunLoad repopulates the grid, the row just above the first previously
            ' selected one is selected. If the first selected row was row 0, row 0 is selected
            ' instead. The view scrolls to it if it is off screen.
            Call BonmunLoad()
            nRowcnt = grdiLjung.Rows.Count
            If nRowcnt.ToString > 0 Then
                grdiLjung.ClearSelection()
                If intfirst = 0 Then
                    intfirst += 1
                End If
                grdiLjung.Rows(intfirst - 1).Selected = True
                If grdiLjung.Rows(intfirst - 1).Displayed = False Then
                    grdiLjung.FirstDisplayedScrollingRowIndex = intfirst - 1
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every grid row, not only the selected ones, into T_PrintTask and opens the report on
    ''' that table.
    ''' </summary>
    Private Sub Mnu선택일정인쇄_Click(sender As Object, e As EventArgs) Handles Mnu선택일정인쇄.Click
        Dim i As Integer
        Dim strSQL As String
        Dim retResults As Integer
        Dim Conditions2 As String
        Dim ReportTitle2 As String

        If grdiLjung.Rows.Count.ToString = 0 Then
            MsgBox("선택된 일정이 없습니다.")
            Exit Sub
        End If
        If Db_Open_Plag = False Then DbOpen()
        ' T_PrintTask is emptied first, so the report holds only this grid's rows.
        strSQL = "delete from T_PrintTask"
        retResults = db.ExecuteNonQuery(strSQL)
        For i = 0 To grdiLjung.RowCount - 1
            ' Only the date (column 1) and content (column 2) are stored. The other fields get a
            ' single space, and single quotes in the content are doubled so the SQL literal stays
            ' intact.
            strSQL = "insert into T_PrintTask (f_종류,f_일자,f_시간,f_카테고리,f_내용,f_알람,f_예고일,f_완료,f_반복기간)" & _
                     ("values ('일정','" + grdiLjung(1, i).Value + "','" + " " + "','" + " " + "','" + Replace(grdiLjung(2, i).Value, "'", "''") + "','" + " " + "','" + " " + "','" + " " + "','" + " " + "')")
            retResults = db.ExecuteNonQuery(strSQL)
        Next
        ' The connection is closed and reopened before the report reads T_PrintTask.
        If Db_Open_Plag = True Then DbClose()
        If Db_Open_Plag = False Then DbOpen()
        ' QUERY_STRING and DATATABLE_NAME are shared values set here before frmReport is shown
        ' with RptFind2.rdlc.
        QUERY_STRING = "SELECT * FROM T_PrintTask"
        DATATABLE_NAME = "T_PrintTask"
        Conditions2 = txt성명.Text & "의 일정 자료"
        ReportTitle2 = " "
        frmReport.Show(Me, QUERY_STRING, Conditions2, ReportTitle2, "RptFind2.rdlc")
    End Sub
    ''' <summary>
    ''' The two extension checkboxes are mutually exclusive. Checking one clears the other, and the
    ''' resize handler is rerun to lay the form out again.
    ''' </summary>
    Private Sub chkRightExtend_Click(sender As Object, e As EventArgs) Handles chkRightExtend.Click
        If chkRightExtend.Checked = True Then
            chkLeftExtend.Checked = False
        End If
        Call frmJusoMain_Resize(Nothing, Nothing)
    End Sub


    Private Sub chkLeftExtend_Click(sender As Object, e As EventArgs) Handles chkLeftExtend.Click
        If chkLeftExtend.Checked = True Then
            chkRightExtend.Checked = False
        End If
        Call frmJusoMain_Resize(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The picture acts as a toggle for chkLeftExtend. Setting Checked in code does not raise
    ''' Click, so the checkbox handler is called directly to apply the exclusivity and the relayout.
    ''' </summary>
    Private Sub picLeftExtend_Click(sender As Object, e As EventArgs) Handles picLeftExtend.Click
        If chkLeftExtend.Checked = True Then
            chkLeftExtend.Checked = False
        Else
            chkLeftExtend.Checked = True
        End If
        Call chkLeftExtend_Click(chkLeftExtend, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The picture acts as a toggle for chkRightExtend, calling its Click handler for the same
    ''' reason as the left one.
    ''' </summary>
    Private Sub picRightExtend_Click(sender As Object, e As EventArgs) Handles picRightExtend.Click
        If chkRightExtend.Checked = True Then
            chkRightExtend.Checked = False
        Else
            chkRightExtend.Checked = True
        End If
        Call chkRightExtend_Click(chkRightExtend, System.EventArgs.Empty)
    End Sub
    Private Sub grdiLjung_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdiLjung.CellContentClick

    End Sub

    ''' <summary>
    ''' Sets one tooltip for the whole grid from the hovered cell. Only column 2 sets text, which is
    ''' that row's full f_일정내용 from T_Task, wrapped by SetWidth. Hovering any other cell leaves the
    ''' text as it was until the mouse leaves.
    ''' </summary>
    Private Sub grdiLjung_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdiLjung.CellMouseEnter
        Dim i As Integer
        Dim j As Integer
        Dim strid As String
        Dim dr As OleDbDataReader

        i = e.ColumnIndex
        j = e.RowIndex

        ' Row index -1 is the column header, which has no schedule to show.
        If j = -1 Then
            Me.ToolTipCell.SetToolTip(Me.grdiLjung, "")
            Exit Sub
        End If

        If IsDBNull(grdiLjung(i, j).Value) Then
            Me.ToolTipCell.SetToolTip(Me.grdiLjung, "")
            Exit Sub
        End If
        Me.ToolTipCell.Active = True
        If i = 2 Then
            strid = Trim(grdiLjung(0, j).Value)
            If Db_Open_Plag = False Then DbOpen()
            dr = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(strid) & "'")
            If dr.Read Then
                Me.ToolTipCell.SetToolTip(Me.grdiLjung, SetWidth(dr("f_일정내용"), grdiLjung.Font, 630, "주소록"))
            End If
            dr.Close()
        End If

    End Sub

    ''' <summary>
    ''' Clearing on leave keeps a content tooltip from staying on the next cell.
    ''' </summary>
    Private Sub grdiLjung_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles grdiLjung.CellMouseLeave
        Me.ToolTipCell.SetToolTip(Me.grdiLjung, "")
    End Sub

End Class
