' Runs the to-do grid (GrdTodo) on the weekly form: its right-click menu, the actions behind each
' menu item, and picture-box clicks that toggle the panel checkboxes. A right click reloads
' display options from T_Option into the menu, enables row actions only when rows are selected,
' and fills up to five link items from T_Link for the first selected row, storing each full path
' in the item's Tag for the shared link handler. Delete, complete and bold actions gather the
' selected row indexes, read each row's id from column 0, update T_TodoTask per id, then call
' GrdTodoQuery to reload the grid. The option items write their checked state back to T_Option
' before reloading. During deletion bln삭제중 is raised so the LostFocus handler leaves the selection
' alone.
Imports System.Data.OleDb
Imports System.xml
Imports System
Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the highlight when focus leaves the grid, except while a deletion is running and its
    ''' confirmation box takes focus.
    ''' </summary>
    Private Sub GrdTodo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdTodo.LostFocus
        If bln삭제중 Then Exit Sub
        GrdTodo.ClearSelection()
    End Sub

    Private Sub Mnu추진추가_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진추가.Click
        Call AddTodo()
    End Sub

    ''' <summary>
    ''' Opens the entry dialog modally in add mode: the False flag and empty id mean no existing row
    ''' is loaded.
    ''' </summary>
    Public Sub AddTodo()
        frmTodoadd.ShowDialog(Me, False, "")

    End Sub

    Private Sub Mnu추진수정_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진수정.Click
        Call EditTodo()
    End Sub

    ''' <summary>
    ''' Edits only the first selected row, even when several are selected; its column 0 value,
    ''' trimmed, is the id passed to the dialog with the edit flag True.
    ''' </summary>
    Public Sub EditTodo()
        Dim Todo번호 As String

        ' 자료가 없으면
        If GrdTodo.Rows.Count.ToString = 0 Then Exit Sub


        ' 아무것도 선택되어져 있지않으면
        If GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub
        ' GetFirstRow returns -1 when nothing is selected, which the check above turns into an
        ' early exit before the row lookup.
        Todo번호 = Trim(GrdTodo.Item(0, GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
        frmTodoadd.ShowDialog(Me, True, Todo번호)
    End Sub

    Private Sub GrdTodo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdTodo.MouseDown
    End Sub

    ''' <summary>
    ''' The header-click flag is reset on every mouse-up; a left click then stops, a right click
    ''' prepares the menu, and any other button changes nothing more.
    ''' </summary>
    Private Sub GrdTodo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdTodo.MouseUp
        Grd추진헤더클릭 = False
        Try

            If e.Button = MouseButtons.Left Then Exit Sub
            If e.Button = MouseButtons.Right Then

                ' The connection is opened lazily, only when the shared Db_Open_Plag flag shows it
                ' closed.
                If Db_Open_Plag = False Then Call DbOpen()
                Dim dbdatareader As OleDbDataReader

                '옵션로드
                dbdatareader = db.ExecuteReader("Select f_추진내용한줄,f_완료추진숨김,f_완료추진숨김일 from T_Option")
                ' Only the first T_Option row is read; if the table is empty the menu keeps its
                ' previous check states and label. A stored "1" checks an item, any other value
                ' unchecks it.
                If dbdatareader.Read Then
                    Mnu추진내용한줄.Checked = IIf(Trim(dbdatareader("f_추진내용한줄")) = "1", True, False)
                    Mnu완료숨김.Checked = IIf(Trim(dbdatareader("f_완료추진숨김")) = "1", True, False)
                    ' The label embeds the stored day count, so a value of 3 shows "완료 3일후 부터" in
                    ' the text.
                    Mnu완료숨김.Text = "추진사항 완료시 숨김(완료 " & dbdatareader("f_완료추진숨김일") & "일후 부터)"
                End If
                dbdatareader.Close()

                ' Starts disabled and is enabled further down only when the first selected row has
                ' attachments.
                Mnu추진링크연결.Enabled = False

                '선택된 행의 수를 구함.
                Dim SelectedRowCount = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)

                ' With no selected row, the row actions are disabled and the handler stops here.
                If SelectedRowCount < 1 Then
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
                End If

                ' All five link items are hidden first so links left from a previously
                ' right-clicked row do not remain in the menu.
                Mnu추진링크1.Visible = False
                Mnu추진링크2.Visible = False
                Mnu추진링크3.Visible = False
                Mnu추진링크4.Visible = False
                Mnu추진링크5.Visible = False

                Dim FIRST_SELECTED_ROW As Int16
                ' 일정구분에 첨부사항이 있으면 링크연결 메뉴 활성화
                FIRST_SELECTED_ROW = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' A non-empty column 2 marks a row with attachments; column 0 holds the code that
                ' keys its T_Link rows.
                If GrdTodo.Rows(FIRST_SELECTED_ROW).Cells(2).Value <> "" Then
                    Dim 링크문자열1() As String
                    Dim 링크파일명 As String
                    Dim 링크번호 As Int16


                    링크번호 = 0

                    Mnu추진링크연결.Enabled = True       ' 첨부사항 있으면 첨부사항 보기 Enabled 로 변경

                    ' T_Link 에서 링크문자열 구하기

                    Dim 일정코드 As String

                    '우측 선택된 행의 첫번째 컬럼 값이 일정코드
                    일정코드 = GrdTodo.Rows(FIRST_SELECTED_ROW).Cells(0).Value


                    If Db_Open_Plag = False Then Call DbOpen()
                    ' Only links of kind '추진' for this code are read, ordered by f_순서, so the menu
                    ' lists them in their stored order.
                    dbdatareader = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(일정코드) & "' and  f_구분 = '추진' order by f_순서")
                    ' 링크번호 counts rows read; only rows 1 to 5 fill a menu item, and any later rows
                    ' are read and ignored.
                    Do While dbdatareader.Read
                        링크번호 = 링크번호 + 1
                        ' The item text is the last backslash-separated segment, so
                        ' "C:\docs\plan.xlsx" shows as "plan.xlsx", while the Tag keeps the full
                        ' trimmed path for the click handler.
                        If 링크번호 = 1 Then
                            링크문자열1 = Split(Trim(dbdatareader("f_링크")), "\")
                            링크파일명 = 링크문자열1(UBound(링크문자열1))
                            Mnu추진링크1.Text = 링크파일명
                            Mnu추진링크1.Tag = Trim(dbdatareader("f_링크"))
                            Mnu추진링크1.Visible = True                            '화면에 보여짐
                        ElseIf 링크번호 = 2 Then
                            링크문자열1 = Split(Trim(dbdatareader("f_링크")), "\")
                            링크파일명 = 링크문자열1(UBound(링크문자열1))
                            Mnu추진링크2.Text = 링크파일명
                            Mnu추진링크2.Tag = Trim(dbdatareader("f_링크"))
                            Mnu추진링크2.Visible = True                            '화면에 보여짐
                        ElseIf 링크번호 = 3 Then
                            링크문자열1 = Split(Trim(dbdatareader("f_링크")), "\")
                            링크파일명 = 링크문자열1(UBound(링크문자열1))
                            Mnu추진링크3.Text = 링크파일명
                            Mnu추진링크3.Tag = Trim(dbdatareader("f_링크"))
                            Mnu추진링크3.Visible = True                            '화면에 보여짐
                        ElseIf 링크번호 = 4 Then
                            링크문자열1 = Split(Trim(dbdatareader("f_링크")), "\")
                            링크파일명 = 링크문자열1(UBound(링크문자열1))
                            Mnu추진링크4.Text = 링크파일명
                            Mnu추진링크4.Tag = Trim(dbdatareader("f_링크"))
                            Mnu추진링크4.Visible = True                            '화면에 보여짐
                        ElseIf 링크번호 = 5 Then
                            링크문자열1 = Split(Trim(dbdatareader("f_링크")), "\")
                            링크파일명 = 링크문자열1(UBound(링크문자열1))
                            Mnu추진링크5.Text = 링크파일명
                            Mnu추진링크5.Tag = Trim(dbdatareader("f_링크"))
                            Mnu추진링크5.Visible = True                            '화면에 보여짐
                        End If
                    Loop
                    dbdatareader.Close()
                End If

            End If

        Catch ex As Exception
            ' Any error during menu preparation is shown in a warning box captioned with the
            ' form's title instead of propagating.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    '*****************************************************************************************************************
    ' 추진사항에서 마우스 우클릭-삭제
    '*****************************************************************************************************************
    Private Sub Mnu추진삭제_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진삭제.Click
        ' Marks every selected to-do as deleted after one confirmation, then reloads the grid.
        Dim First_선택행, Last_Seleted_Row, Selected_행수 As Integer
        Dim 추진번호 As String
        Dim HAP As MsgBoxResult
        Dim 메세지 As String

        Try

            '선택된 행의 수를 구함.
            Selected_행수 = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)

            '첫번째 선택된 행의 위치
            First_선택행 = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)

            '마지막 선택된 행의 위치
            Last_Seleted_Row = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)

            '선택자료가 우측그리드의 처음이나 마지막이면 할일목록에서 현재선택되어진
            '위치를 유지 할 수 없다.
            bln삭제중 = True

            '넘어온 인자 체크
            Dim arr_get_select_row(1) As Integer
            ' The array is resized to the selection count, so with nothing selected it becomes
            ' empty and the confirmation below is skipped.
            ReDim arr_get_select_row(Selected_행수 - 1)

            Dim rowcount, 지금행 As Int16
            rowcount = 0
            지금행 = 0

            '우측 그리드에서 선택된 행의 위치를 배열에 입력
            Dim 선택된_행번호 As Int16
            선택된_행번호 = -1

            ' The bounds only set how many times the loop runs; the indexes come from GetNextRow
            ' starting at -1. With rows 2, 5 and 7 selected, three passes store 2, 5 and 7 in
            ' ascending order.
            For rowcount = First_선택행 To First_선택행 + Selected_행수 - 1
                If 지금행 = -1 Then Exit For
                선택된_행번호 = GrdTodo.Rows.GetNextRow(선택된_행번호, DataGridViewElementStates.Selected)
                arr_get_select_row(지금행) = 선택된_행번호
                지금행 = 지금행 + 1
            Next

            If Selected_행수 > 0 Then

                메세지 = "선택하신 " & Selected_행수 & "개의 추진사항을 휴지통에 버리겠습니까?"

                ' Answering No leaves every row untouched; the Finally block still lowers the
                ' flag.
                HAP = MsgBox(메세지, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")

                If HAP = MsgBoxResult.Yes Then

                    If Db_Open_Plag = False Then Call DbOpen()

                    ' Indexes were captured before the dialog, so the ids are read from the same
                    ' rows that were selected when the menu was used.
                    For rowcount = 0 To Selected_행수 - 1
                        추진번호 = Trim(GrdTodo.Item(0, arr_get_select_row(rowcount)).Value)


                        ' The timestamp is built per row as yyyyMMddHHmmss, a 14-digit value such
                        ' as date 8 digits plus hour, minute and second 2 digits each.
                        Dim 현재년월일시분초 As String
                        Dim 년 As String
                        Dim 시 As String
                        Dim 분 As String
                        Dim 초 As String
                        년 = Format(Now.Date, "yyyyMMdd")
                        시 = Format(Now.Hour, "00")
                        분 = Format(Now.Minute, "00")
                        초 = Format(Now.Second, "00")

                        현재년월일시분초 = 년 & 시 & 분 & 초

                        Dim Delete_Query As String
                        Dim ExecuteNonQueryReturn As Integer


                        ' Deletion is a soft delete: f_삭제여부 receives the timestamp instead of the
                        ' row being removed, and the print query selects only rows where it is
                        ' '0'.
                        Delete_Query = "Update T_Todotask set f_삭제여부 = '" & 현재년월일시분초 & "'" & _
                                       "where str(f_id) = '" & Str(추진번호) & "'"

                        ExecuteNonQueryReturn = db.ExecuteNonQuery(Delete_Query)
                    Next

                    ' The grid is reloaded once, after all updates have run.
                    GrdTodoQuery()

                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        Finally
            ' Cleared in Finally so the LostFocus handler behaves normally again after success,
            ' refusal or an error.
            bln삭제중 = False
        End Try

    End Sub

    ''' <summary>
    ''' Toggles completion for each selected row, deciding per row from its stored f_상태.
    ''' </summary>
    Private Sub Mnu추진완료표시_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진완료표시.Click
        Try
            Dim Todo번호 As String
            Dim Todo상태 As String = ""

            ' 자료가 없으면
            If GrdTodo.Rows.Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            ' 여러개 선택되어져 있나 체크
            Dim First_Select_Data_Position As Integer
            Dim Last_Select_Data_Position As Integer
            Dim Select_Data_Count As Integer

            '선택된 행의 수를 구함.
            Select_Data_Count = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)

            '첫번째 선택된 행의 위치
            First_Select_Data_Position = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)

            '마지막 선택된 행의 위치
            Last_Select_Data_Position = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)


            '넘어 온 인자 세팅
            Dim arr_get_select_row(1) As Integer
            ' Same selection capture as in the delete handler: the array holds the selected row
            ' indexes in ascending order.
            ReDim arr_get_select_row(Select_Data_Count - 1)

            Dim i As Integer
            Dim rowcount As Int16
            rowcount = 0

            '우측 그리드에서 선택된 행의 위치를 배열에 입력
            Dim selected_row As Int16
            selected_row = -1


            For i = First_Select_Data_Position To First_Select_Data_Position + Select_Data_Count - 1
                If rowcount = -1 Then Exit For
                selected_row = GrdTodo.Rows.GetNextRow(selected_row, DataGridViewElementStates.Selected)
                arr_get_select_row(rowcount) = selected_row
                rowcount = rowcount + 1
            Next

            If Db_Open_Plag = False Then Call DbOpen()
            Dim dbdatareader As OleDbDataReader

            For i = 0 To Select_Data_Count - 1

                Todo번호 = Trim(GrdTodo.Item(0, arr_get_select_row(i)).Value)

                ' The row's current status is read fresh from the database rather than from the
                ' grid.
                dbdatareader = db.ExecuteReader("Select f_id, f_상태 from T_TodoTask where str(f_id) = '" & Str(Todo번호) & "'")

                If dbdatareader.Read Then
                    Todo상태 = Trim(dbdatareader("f_상태"))
                End If
                dbdatareader.Close()

                Dim Set_Query As String
                Dim ExecuteNonQueryReturn As Integer

                ' "100" means complete. Any other status, say "40", becomes "100" with f_완료 '1'
                ' and a yyyyMMddHHmmss time; a "100" row is reset to status "0", f_완료 '0' and an
                ' empty time, so the earlier partial status is not restored.
                If Todo상태 <> "100" Then
                    '현재일자 구하기
                    Dim v_Date As String

                    v_Date = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

                    ' 상태, 완료, 완료일을 모두 변경한다.
                    Set_Query = "Update T_TodoTask set f_상태 = '100', f_완료 = '1', f_완료일시 = '" & v_Date & "' where str(f_id) = " & "'" & Str(Todo번호) & "'"
                    ExecuteNonQueryReturn = db.ExecuteNonQuery(Set_Query)
                Else
                    Set_Query = "Update T_TodoTask set f_상태 = '0', f_완료 = '0', f_완료일시 = '' where str(f_id) = " & "'" & Str(Todo번호) & "'"
                    ExecuteNonQueryReturn = db.ExecuteNonQuery(Set_Query)
                End If
            Next

            ' After reloading this grid, the main form's today-alarm list is refreshed too so
            ' completed items drop out of it.
            GrdTodoQuery()

            '오늘 할일 알람에서 제거
            frmMain.grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a report of all tasks not marked deleted, ordered by their content, independent of the
    ''' selection; the empty-grid check only guards against an empty screen.
    ''' </summary>
    Private Sub Mnu추진사항인쇄_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진사항인쇄.Click
        Dim 보고서이름 As String
        Dim 보고서그룹 As String

        Try

            ' 자료가 없으면
            If GrdTodo.Rows.Count.ToString = 0 Then
                MsgBox("조회된 추진사항이 없습니다.")
                Exit Sub
            End If

            ' QUERY_STRING and DATATABLE_NAME are shared values set before the report form opens,
            ' and the query is also passed to it directly.
            QUERY_STRING = "Select * from T_TodoTask where f_삭제여부 = '0' order by f_추진내용"
            DATATABLE_NAME = "T_TodoTask"
            보고서이름 = "추진사항 자료"
            보고서그룹 = ""

            ' The report form shows the data with the RptTodo.rdlc layout and the given title and
            ' empty group.
            frmReport.Show(Me, QUERY_STRING, 보고서이름, 보고서그룹, "RptTodo.rdlc")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub



    ''' <summary>
    ''' One handler serves all five link items; the sender's Name picks which Tag holds the path,
    ''' and an unmatched name leaves the path empty.
    ''' </summary>
    Private Sub Mnu추진링크1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진링크5.Click, Mnu추진링크4.Click, Mnu추진링크3.Click, Mnu추진링크2.Click, Mnu추진링크1.Click
        Try
            Dim path As String = ""

            If CType(sender, ToolStripMenuItem).Name = "Mnu추진링크1" Then
                path = Mnu추진링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크2" Then
                path = Mnu추진링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크3" Then
                path = Mnu추진링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크4" Then
                path = Mnu추진링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크5" Then
                path = Mnu추진링크5.Tag
            End If

            ' The trimmed full path stored when the menu was prepared is handed to
            ' Process_Start_Link to open.
            Call Process_Start_Link(Trim(path))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try


    End Sub


    ' **********************************************************************************
    ' 추진사항 글자 굵게 표시 혹은 취소
    ' **********************************************************************************
    Private Sub Mnu추진글자굵게_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진글자굵게.Click
        ' Toggles bold display for each selected row using the stored f_글자굵게 value.
        Dim Todo번호 As String
        Dim Todo글자굵게 As String = ""

        Try

            ' 자료가 없으면
            If GrdTodo.Rows.Count.ToString = 0 Then
                MsgBox("선택된 추진사항이 없습니다.")
                Exit Sub
            End If

            ' 여러개 선택되어져 있나 체크
            Dim First_Select_Data_Position As Integer
            Dim Last_Select_Data_Position As Integer
            Dim Select_Data_Count As Integer

            '선택된 행의 수를 구함.
            Select_Data_Count = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)

            '첫번째 선택된 행의 위치
            First_Select_Data_Position = GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)

            '마지막 선택된 행의 위치
            Last_Select_Data_Position = GrdTodo.Rows.GetLastRow(DataGridViewElementStates.Selected)


            '넘어 온 인자 세팅
            Dim arr_get_select_row(1) As Integer
            ' The selected row indexes are captured in ascending order, the same way as in the
            ' delete and completion handlers.
            ReDim arr_get_select_row(Select_Data_Count - 1)

            Dim i As Integer
            Dim rowcount As Int16
            rowcount = 0

            '우측 그리드에서 선택된 행의 위치를 배열에 입력
            Dim selected_row As Int16
            selected_row = -1


            For i = First_Select_Data_Position To First_Select_Data_Position + Select_Data_Count - 1
                If rowcount = -1 Then Exit For
                selected_row = GrdTodo.Rows.GetNextRow(selected_row, DataGridViewElementStates.Selected)
                arr_get_select_row(rowcount) = selected_row
                rowcount = rowcount + 1
            Next

            If Db_Open_Plag = False Then Call DbOpen()
            Dim dbdatareader As OleDbDataReader

            For i = 0 To Select_Data_Count - 1

                Todo번호 = Trim(GrdTodo.Item(0, arr_get_select_row(i)).Value)

                dbdatareader = db.ExecuteReader("Select f_id, f_글자굵게 from T_TodoTask where str(f_id) = '" & Str(Todo번호) & "'")

                If dbdatareader.Read Then
                    Todo글자굵게 = Trim(dbdatareader("f_글자굵게"))
                End If
                dbdatareader.Close()

                Dim Set_Query As String
                Dim ExecuteNonQueryReturn As Integer

                ' Only an exact "0" turns bold on; "1" or any other stored value, including an
                ' empty one, is written back as "0".
                If Todo글자굵게 = "0" Then                    ' 글자 굵게 표시가 아니면?.
                    Set_Query = "Update T_TodoTask set f_글자굵게 = '1' where str(f_id) = '" & Str(Todo번호) & "'"
                    ExecuteNonQueryReturn = db.ExecuteNonQuery(Set_Query)
                Else                                        ' 글자 굵게표시
                    Set_Query = "Update T_TodoTask set f_글자굵게 = '0' where str(f_id) = '" & Str(Todo번호) & "'"
                    ExecuteNonQueryReturn = db.ExecuteNonQuery(Set_Query)
                End If
            Next

            ' Reloads the grid once after all rows are updated so the new font weights appear.
            GrdTodoQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ' ************************************************************************************
    ' 추진사항 내용을 한줄로 표시
    ' 메뉴를 선택하면 옵션에 저장하며, 다음 로드시에 표시하는 방법을 선택함.
    ' ************************************************************************************
    Private Sub Mnu추진내용한줄_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu추진내용한줄.Click
        ' Saves the single-line display option and reloads the grid so it takes effect.
        Dim 내용한줄 As String

        Try

            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            내용한줄 = IIf(Mnu추진내용한줄.Checked = True, "1", "0")

            Dim Set_Query As String
            Dim ExecuteNonQueryReturn As Integer

            ' With no WHERE clause every T_Option row is updated, while the right-click handler
            ' reads only the first.
            Set_Query = "Update T_Option set f_추진내용한줄 = '" & 내용한줄 & "'"
            ExecuteNonQueryReturn = db.ExecuteNonQuery(Set_Query)

            GrdTodoQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the hide-completed option the same way as the single-line option, then reloads the
    ''' grid.
    ''' </summary>
    Private Sub Mnu완료숨김_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu완료숨김.Click
        Dim 완료추진숨김 As String

        Try

            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            완료추진숨김 = IIf(Mnu완료숨김.Checked = True, "1", "0")

            Dim Set_Query As String
            Dim ExecuteNonQueryReturn As Integer

            Set_Query = "Update T_Option set f_완료추진숨김 = '" & 완료추진숨김 & "'"
            ExecuteNonQueryReturn = db.ExecuteNonQuery(Set_Query)

            GrdTodoQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ' #############################################################################################
    ' CheckBox 클릭 이벤트
    ' #############################################################################################
    Private Sub picDayMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDayMemo.Click
        ' Each picture box acts as a clickable label: it flips its checkbox and then calls the
        ' shared chkDayMemo_Click with that checkbox as sender, because setting Checked in code
        ' does not raise the Click event.
        If chkDayMemo.Checked = True Then
            chkDayMemo.Checked = False
        Else
            chkDayMemo.Checked = True
        End If
        Call chkDayMemo_Click(chkDayMemo, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same pattern for the month memo checkbox, using the shared handler.
    ''' </summary>
    Private Sub picMonthMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMonthMemo.Click
        If chkMonthMemo.Checked = True Then
            chkMonthMemo.Checked = False
        Else
            chkMonthMemo.Checked = True
        End If
        Call chkDayMemo_Click(chkMonthMemo, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same pattern for the to-do checkbox.
    ''' </summary>
    Private Sub picTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTodo.Click
        If chkTodo.Checked = True Then
            chkTodo.Checked = False
        Else
            chkTodo.Checked = True
        End If
        Call chkDayMemo_Click(chkTodo, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same pattern for the category checkbox chkCategoryiLjung.
    ''' </summary>
    Private Sub picCategoryiLjung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCategoryiLjung.Click
        If chkCategoryiLjung.Checked = True Then
            chkCategoryiLjung.Checked = False
        Else
            chkCategoryiLjung.Checked = True
        End If
        Call chkDayMemo_Click(chkCategoryiLjung, System.EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Same pattern for the holiday checkbox chkCategoriHoliday, whose picture box is
    ''' pinCategoryHoliday.
    ''' </summary>
    Private Sub pinCategoryHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pinCategoryHoliday.Click
        If chkCategoriHoliday.Checked = True Then
            chkCategoriHoliday.Checked = False
        Else
            chkCategoriHoliday.Checked = True
        End If
        Call chkDayMemo_Click(chkCategoriHoliday, System.EventArgs.Empty)
    End Sub

End Class
