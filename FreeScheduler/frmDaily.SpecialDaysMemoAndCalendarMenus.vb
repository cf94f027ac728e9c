' Handles mouse and context-menu events on frmDaily for the Grd특기사항 grid, the day and month memo
' boxes and the MCalen calendar. Column widths and visibility of Grd특기사항 are saved as percentages
' and flags in the T_Columnwv row whose f_name is '특기'. A right-click reads that row and T_Link to
' enable and fill menu items, and the click handlers then use that state, with each link path
' carried in a menu item's Tag. Memo handlers share one frmDayMemo instance and tell the day and
' month modes apart by its Text, while the memo delete handlers stamp rows rather than removing
' them.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Partial Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reacts to two mouse buttons. A left click outside any row saves the current column widths. A
    ''' right click sets the check, enabled and visible state of the context-menu items, using the
    ''' first selected row.
    ''' </summary>
    Private Sub Grd특기사항_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd특기사항.MouseUp
        Try
            Dim hti As DataGridView.HitTestInfo
            Dim 수정건수 As Int32
            Dim SQL As String
            Dim 선택행 As Int16
            Dim 건수 As Int32
            Dim G As OleDbDataReader
            Dim i As Int16
            Dim 문자열 As String

            If e.Button = Windows.Forms.MouseButtons.Left Then
                hti = Grd특기사항.HitTest(e.X, e.Y)
                ' HitTest gives RowIndex -1 for the column header and for empty grid area, so
                ' width changes made by dragging headers are saved when the button is released
                ' there.
                If hti.RowIndex = -1 Then
                    '복수의 칼럼폭을 변경 한 후에'
                    '라운드 함수 round(첫째자리,둘째자리)함수를 사용 : 첫째자리의 수식을 계산하여 둘째자리 숫자로 반환'
                    If Not Db_Open_Plag Then DbOpen()
                    ' Each width is stored as a percent of the whole grid width, rounded to two
                    ' places. For example, 372 px in a 400 px grid gives 93.0, stored as "93". Str
                    ' puts a leading space before positive numbers, which Trim removes.
                    SQL = "Update T_Columnwv set f_col1w = '" & VB.Trim(Str(Math.Round((Grd특기사항.Columns(1).Width / Grd특기사항.Width * 100), 2))) & _
                          "',f_col2w = '" & VB.Trim(Str(Math.Round((Grd특기사항.Columns(2).Width / Grd특기사항.Width * 100), 2))) & "'where f_name = '특기'"
                    수정건수 = db.ExecuteNonQuery(SQL)
                    Exit Sub
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                ' The INI key defaults to "1" when it is missing, so the right-align item starts
                ' checked.
                Mnu날짜우측정렬.Checked = VB.IIf(VB.Trim(ReadIni(IniFileName, "fsched", "str일별날짜우측정렬", "1")) = "1", True, False)

                If Not Db_Open_Plag Then DbOpen()
                ' The check on Mnu특기링크칼럼 follows the stored visibility flag of column 2. If the
                ' '특기' row is absent, the check keeps its previous state.
                G = db.ExecuteReader("Select f_col2v from T_Columnwv where f_name = '특기'")
                If G.Read = True Then
                    Mnu특기링크칼럼.Checked = VB.IIf(VB.Trim(G.Item("f_col2v")) = "1", True, False)
                End If
                G.Close()

                ' Both items are switched off first so that every early exit below leaves them
                ' disabled unless a later branch turns them back on.
                Mnu예고일이동.Enabled = False
                Mnu특기링크.Enabled = False

                건수 = Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
                ' With no selection, the handler returns before the link slots are hidden or
                ' rebuilt, so Mnu특기링크1 to 5 keep whatever visibility they last had.
                If 건수 < 1 Then
                    Mnu일정완료표시.Enabled = False
                    Mnu특기링크.Enabled = False
                    Exit Sub
                End If

                ' Column 4 holds a day offset used by Mnu예고일이동_Click. A value of "0" leaves
                ' nothing to move to, so the item is disabled. Any other value enables it.
                If VB.Trim(Grd특기사항.Rows(Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Cells(4).Value) = "0" Then
                    Mnu예고일이동.Enabled = False
                Else
                    Mnu예고일이동.Enabled = True
                End If

                ' Completion marking and links are offered only when column 6 of the first
                ' selected row is "Y". Otherwise the handler returns before the link slots are
                ' rebuilt.
                If VB.Trim(Grd특기사항.Rows(Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Cells(6).Value) <> "Y" Then
                    Mnu일정완료표시.Enabled = False
                    Mnu특기링크.Enabled = False
                    Exit Sub
                Else
                    Mnu일정완료표시.Enabled = True
                    Mnu특기링크.Enabled = True
                End If

                '특기사항 링크표시
                '현재 등록된 메뉴를 사라지게 하고, 선택된(링크된) 자료만큼 다시 보이게 한다'
                Mnu특기링크1.Visible = False
                ' The five fixed slots are hidden together and then re-shown one per T_Link row,
                ' so a row with fewer links never shows stale entries from the previous row.
                Mnu특기링크2.Visible = False
                Mnu특기링크3.Visible = False
                Mnu특기링크4.Visible = False
                Mnu특기링크5.Visible = False

                선택행 = CShort(Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected))    '선택된 첫번째 row'

                '첫째로 선택된것이 없다면 '
                If Grd특기사항.Rows(선택행).Cells(2).Value = "" Then
                    ' An empty column 2 leaves the link item disabled, and no T_Link query runs.
                    Mnu특기링크.Enabled = False
                Else
                    i = 0
                    Mnu특기링크.Enabled = True

                    If Not Db_Open_Plag Then DbOpen()
                    문자열 = Grd특기사항.Rows(선택행).Cells(0).Value
                    ' Links are matched on the row's code from column 0. Both sides go through
                    ' str() so they compare as text, and the rows come back in f_순서 order, which
                    ' fixes the slot order.
                    G = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(문자열) & "' and  f_구분 = '일정' order by f_순서")

                    ' Only counts 1 to 5 have a branch, so a sixth and any later link rows are
                    ' read but never shown.
                    Do While G.Read = True
                        i = i + 1
                        If i = 1 Then
                            ' The menu text is the segment after the last backslash, so
                            ' "C:\docs\plan.xlsx" shows as "plan.xlsx" and a path with no
                            ' backslash shows whole. The full trimmed path goes into Tag for
                            ' Mnu특기링크1_Click.
                            Dim txt() = Split(VB.Trim(G.Item("f_링크")), "\")
                            Mnu특기링크1.Text = txt(UBound(txt))
                            Mnu특기링크1.Tag = VB.Trim(G.Item("f_링크"))
                            Mnu특기링크1.Visible = True
                        ElseIf i = 2 Then
                            Dim txt() = Split(VB.Trim(G.Item("f_링크")), "\")
                            Mnu특기링크2.Text = txt(UBound(txt))
                            Mnu특기링크2.Tag = VB.Trim(G.Item("f_링크"))
                            Mnu특기링크2.Visible = True
                        ElseIf i = 3 Then
                            Dim txt() = Split(VB.Trim(G.Item("f_링크")), "\")
                            Mnu특기링크3.Text = txt(UBound(txt))
                            Mnu특기링크3.Tag = VB.Trim(G.Item("f_링크"))
                            Mnu특기링크3.Visible = True
                        ElseIf i = 4 Then
                            Dim txt() = Split(VB.Trim(G.Item("f_링크")), "\")
                            Mnu특기링크4.Text = txt(UBound(txt))
                            Mnu특기링크4.Tag = VB.Trim(G.Item("f_링크"))
                            Mnu특기링크4.Visible = True
                        ElseIf i = 5 Then
                            Dim txt() = Split(VB.Trim(G.Item("f_링크")), "\")
                            Mnu특기링크5.Text = txt(UBound(txt))
                            Mnu특기링크5.Tag = VB.Trim(G.Item("f_링크"))
                            Mnu특기링크5.Visible = True
                        End If
                    Loop
                    G.Close()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the default layout to the '특기' row: column 1 at 93 percent, column 2 at 7 percent,
    ''' both visible. It then calls Grd특기칼럼넓이와보이기 after the update so that it runs against the new
    ''' values.
    ''' </summary>
    Private Sub Mnu특기칼럼기본상태_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu특기칼럼기본상태.Click
        Try
            Dim SQL As String
            Dim 수정건수 As Int32

            If Not Db_Open_Plag Then DbOpen()

            SQL = "Update T_Columnwv set f_col1w = '93',f_col2w = '7',f_col1v = '1',f_col2v = '1'where f_name = '특기'"
            수정건수 = db.ExecuteNonQuery(SQL)

            Grd특기칼럼넓이와보이기()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the item's Checked value as it stands when the click arrives and shows or hides column
    ''' 2 to match. It then saves the widths and both visibility flags. A sender with any other Name
    ''' changes no column but still triggers the save.
    ''' </summary>
    Private Sub Mnu특기링크칼럼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu특기링크칼럼.Click
        Try
            If Not Db_Open_Plag Then DbOpen()

            If CType(sender, ToolStripMenuItem).Checked = True Then
                If CType(sender, ToolStripMenuItem).Name = "Mnu특기링크칼럼" Then
                    Grd특기사항.Columns(2).Visible = True
                End If
            Else
                If CType(sender, ToolStripMenuItem).Name = "Mnu특기링크칼럼" Then
                    Grd특기사항.Columns(2).Visible = False
                End If
            End If

            Dim SQL As String
            Dim 수정건수 As Int32

            ' This uses the same percent formula as the header release in Grd특기사항_MouseUp. A
            ' hidden column's Width still goes into its stored percentage.
            SQL = "Update T_Columnwv set f_col1w = '" & VB.Trim(Str(Math.Round((Grd특기사항.Columns(1).Width / Grd특기사항.Width * 100), 2))) & _
    "',f_col2w = '" & VB.Trim(Str(Math.Round((Grd특기사항.Columns(2).Width / Grd특기사항.Width * 100), 2))) & "'where f_name = '특기'"
            수정건수 = db.ExecuteNonQuery(SQL)

            ' Visibility is stored as the text "1" or "0", the same form that the right-click
            ' handler compares against "1".
            SQL = "Update T_Columnwv set f_col1v = '" & VB.IIf(Grd특기사항.Columns(1).Visible = True, "1", "0") & "'," & _
                  "f_col2v = '" & VB.IIf(Grd특기사항.Columns(2).Visible = True, "1", "0") & "'" & "where f_name = '특기'"
            수정건수 = db.ExecuteNonQuery(SQL)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five link slots. It picks the Tag of the slot whose Name matches the
    ''' sender and passes that path, trimmed, to Process_Start_Link.
    ''' </summary>
    Private Sub Mnu특기링크1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu특기링크1.Click, Mnu특기링크2.Click, Mnu특기링크3.Click, Mnu특기링크4.Click, Mnu특기링크5.Click
        Try
            Dim 문자열 As String

            문자열 = ""
            If CType(sender, ToolStripMenuItem).Name = "Mnu특기링크1" Then
                문자열 = Mnu특기링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu특기링크2" Then
                문자열 = Mnu특기링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu특기링크3" Then
                문자열 = Mnu특기링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu특기링크4" Then
                문자열 = Mnu특기링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu특기링크5" Then
                문자열 = Mnu특기링크5.Tag
            End If
            Process_Start_Link(VB.Trim(문자열))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Shifts the calendar by the number of days in column 4 of the first selected row, counted
    ''' from the current selection. For example, "3" moves from the 10th to the 13th, and "-2" moves
    ''' back two days. Val reads non-numeric text as 0. The five query routines then run so every
    ''' panel shows the new date.
    ''' </summary>
    Private Sub Mnu예고일이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu예고일이동.Click
        '예고일을 이동하여 해당일자를 조회시킨다
        Dim 선택건수 As Int32
        선택건수 = Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If 선택건수 = 0 Then Exit Sub

        MCalen.SetDate(DateAdd("d", Val(Grd특기사항.Rows(Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Cells(4).Value), MCalen.SelectionStart))
        Grd할일조회()
        Grd특기사항조회()
        MonthMemo조회()
        DayMemo조회()
        Grd추진사항조회()
    End Sub

    ''' <summary>
    ''' Stamps today's date into f_완료 of T_Task for each selected row whose column 6 is "Y". Rows
    ''' whose column 5 is "Y" are skipped with a message. The grids and the main form's alarm list
    ''' are then re-queried.
    ''' </summary>
    Private Sub Mnu일정완료표시_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정완료표시.Click
        Try
            Dim i, 건수, j, k As Int32
            Dim Sql As String
            Dim 코드 As String
            Dim 조건 As String

            조건 = ""
            ' The row count is converted to text and compared with 1 through late binding. A grid
            ' with zero or one rows is treated as having nothing to mark.
            If Grd특기사항.Rows.Count.ToString <= 1 Then
                MsgBox("완료표시 할 선택된 항목이 없습니다.")
                Exit Sub
            End If
            '선택된 건수체크 후 선택된것이 없으면 제외시킴'
            If Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub
            건수 = Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected)

            i = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            j = Grd특기사항.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' Selection can be non-contiguous, so the loop walks from the first to the last
            ' selected index and tests Selected on each row. With rows 2 and 5 selected, k runs
            ' from 2 to 5, and rows 3 and 4 are skipped.
            For k = i To j
                If Grd특기사항.Rows(k).Selected AndAlso VB.Trim(Grd특기사항.Item(6, k).Value) = "Y" Then    '완료란'
                    코드 = VB.Trim(Grd특기사항.Item(0, k).Value)
                    If VB.Trim(Grd특기사항.Item(5, k).Value) = "Y" Then  '반복 여부란'
                        ' Only the first 20 characters of column 1 are shown so the message stays
                        ' short. The row is left unchanged.
                        MsgBox(VB.Left(Grd특기사항.Item(1, k).Value, 20) & vbCrLf & vbCrLf & _
                               "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & _
                               "반복일정의 완료표시는 해당 일자에서 확인후 완료처리 하세요.")
                    Else
                        If Not Db_Open_Plag Then DbOpen()
                        ' f_완료 receives an eight-digit yyyyMMdd string. Rows are matched by
                        ' comparing str(f_id) with Str of the code in column 0.
                        Sql = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "'" & _
                              " where str(f_id) = '" & Str(코드) & "'"
                        건수 = db.ExecuteNonQuery(Sql)
                    End If
                End If
            Next

            ' These refreshes run once, after the loop, not once per row.
            Grd할일조회()
            Grd특기사항조회()
            frmMain.grd오늘알람조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub MnuC일정추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuC일정추가.Click
        Add일정()
    End Sub

    Private Sub MnuToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuToday.Click
        ' SetDate moves the selection to today, so whatever MCalen's date handlers do runs for
        ' today.
        MCalen.SetDate(Now.Date)
    End Sub

    ''' <summary>
    ''' A single frmDayMemo instance serves both memo modes, and its Text tells them apart. If it is
    ''' already open in the other mode, a message is shown and the existing window is brought
    ''' forward rather than switched. If it is closed, it opens in day mode for the selected date.
    ''' </summary>
    Private Sub txt일별메모_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt일별메모.DoubleClick
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "일메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    ''' <summary>
    ''' This is the month-mode counterpart of txt일별메모_DoubleClick, and it uses the same rule against
    ''' having both modes open at once.
    ''' </summary>
    Private Sub txt월별메모_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt월별메모.DoubleClick
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    ''' <summary>
    ''' The menu route to day mode behaves the same as double-clicking txt일별메모.
    ''' </summary>
    Private Sub Mnu일메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "일메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    ''' <summary>
    ''' The menu route to month mode behaves the same as double-clicking txt월별메모.
    ''' </summary>
    Private Sub Mnu월메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    ''' <summary>
    ''' Performs a soft delete after confirmation. A live memo has f_삭제여부 = '0', and confirming
    ''' replaces that with a 14-digit yyyyMMddHHmmss stamp. Because of the '0' condition, memos
    ''' already deleted keep their original stamp. The key is the selected date as an eight-digit
    ''' year, month and day string.
    ''' </summary>
    Private Sub Mnu일메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모삭제.Click
        Try
            Dim 년월일 As String
            Dim 삭제일자 As String
            Dim 건수 As Int32
            Dim 응답 As VB.MsgBoxResult
            Dim 문자열1 As String
            Dim SQL As String

            문자열1 = "일메모를 휴지통에 버리겠습니까?"
            년월일 = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")

            응답 = MsgBox(문자열1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
            If 응답 = MsgBoxResult.Yes Then
                If Not Db_Open_Plag Then DbOpen()
                삭제일자 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                SQL = "Update T_Daymemo set f_삭제여부 = '" & 삭제일자 & "'where f_년월일 = '" & 년월일 & "' and f_삭제여부 = '0'"
                건수 = db.ExecuteNonQuery(SQL)
                DayMemo조회()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' This is the month version of Mnu일메모삭제_Click. The key is a six-digit year and month, for
    ''' example 4-digit year plus "07", and live rows are stamped the same way before MonthMemo조회
    ''' reloads the box.
    ''' </summary>
    Private Sub Mnu월메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모삭제.Click
        Try
            Dim 년월 As String
            Dim 삭제일자 As String
            Dim SQL As String
            Dim 건수 As Int32
            Dim 응답 As VB.MsgBoxResult
            Dim 문자열1 As String

            문자열1 = "월메모를 휴지통에 버리겠습니까?"
            년월 = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00")
            응답 = MsgBox(문자열1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
            If 응답 = MsgBoxResult.Yes Then
                If Not Db_Open_Plag Then DbOpen()
                삭제일자 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                SQL = "Update T_Monthmemo set f_삭제여부 = '" & 삭제일자 & "'where f_년월 = '" & 년월 & "' and f_삭제여부 = '0'"
                건수 = db.ExecuteNonQuery(SQL)
                MonthMemo조회()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub MnuC추진사항추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuC추진사항추가.Click
        ' Opens frmTodoadd modally. Nothing runs after it returns, so no grid is re-queried by
        ' this handler.
        frmTodoadd.ShowDialog(Me, False, "")
    End Sub

    ''' <summary>
    ''' The shortcut-menu copy of Mnu일메모추가_Click, with the same single-instance rule.
    ''' </summary>
    Private Sub MnuC일메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuC일메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "일메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    ''' <summary>
    ''' The shortcut-menu copy of Mnu월메모추가_Click, with the same single-instance rule.
    ''' </summary>
    Private Sub MnuC월메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuC월메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", MCalen.SelectionStart.Date)
        End If
    End Sub

    Private Sub Mnu이전달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이전달.Click
        ' DateAdd clamps the day to the length of the target month, so a 31st moved into a 30-day
        ' month lands on the 30th.
        MCalen.SetDate(DateAdd(DateInterval.Month, -1, MCalen.SelectionStart))
    End Sub

    Private Sub Mnu다음달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu다음달.Click
        MCalen.SetDate(DateAdd(DateInterval.Month, 1, MCalen.SelectionStart))
    End Sub

    Private Sub Mnu이전해_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이전해.Click
        ' Moving by whole years keeps the month and day, except that a leap day becomes the last
        ' day of February in a non-leap year.
        MCalen.SetDate(DateAdd(DateInterval.Year, -1, MCalen.SelectionStart))
    End Sub

    Private Sub Mnu다음해_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu다음해.Click
        MCalen.SetDate(DateAdd(DateInterval.Year, 1, MCalen.SelectionStart))
    End Sub

End Class
