' Opens the right editor for the row selected in the search grid, chosen by the trimmed type text
' in column 1 of the first selected row. Column 0 holds the record id and column 2 holds date
' text. For 일정 rows, T_Task is queried to see whether the task repeats, which decides the mode
' passed to frmTaskadd. 추진 rows open frmTodoadd with the id. 일메모 and 월메모 rows share one frmDayMemo
' window, told apart by its caption. Any exception ends in a message box.
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    Private Sub Mnu검색수정_Click(sender As Object, e As EventArgs) Handles Mnu검색수정.Click
        Try
            Dim strFlag As String
            Dim STRPLAG As String
            Dim strDate As String
            Dim curDate As Date
            Dim rs As OleDb.OleDbDataReader

            Dim strTodoId As String
            Dim strDate1 As String
            Dim curDate1 As Date
            Dim strMonth As String
            Dim curMonth As Date

            Dim iRowIndex As Integer
            Dim iRowCnt As Integer

            If Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then
                iRowCnt = GrdFind.Rows.Count
                If iRowCnt.ToString = 0 Then
                    Exit Sub
                End If

                iRowIndex = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                If iRowIndex = -1 Then
                    Exit Sub
                End If

                strFlag = "0"

                ' The connection is opened only when the mdl1 flag says it is not already open, so
                ' the query below has a live connection.
                If mdl1.Db_Open_Plag = False Then
                    mdl1.DbOpen()
                End If
                STRPLAG = Trim(GrdFind.Item(0, iRowIndex).Value)

                ' The id is compared as text through str(f_id). When no task matches, the reader
                ' is closed and no editor opens.
                rs = db.ExecuteReader("Select f_연결문자 from T_Task where str(f_id) = '" + Str(STRPLAG) + "'")
                If rs.Read = True Then
                    ' A null or blank link value is treated as "0", the non-repeating case.
                    If IsDBNull(rs("f_연결문자")) OrElse Trim(rs("f_연결문자")) = "" Then
                        strFlag = "0"
                    Else
                        strFlag = rs("f_연결문자")
                    End If
                    rs.Close()
                Else
                    rs.Close()
                    Exit Sub
                End If

                strDate = Trim(GrdFind.Item(2, iRowIndex).Value)
                ' Characters 1-4, 6-7 and 9-10 are rebuilt with dashes, so whatever separator sits
                ' at positions 5 and 8 is dropped before CDate parses the text.
                curDate = CDate(Mid(strDate, 1, 4) & "-" & Mid(strDate, 6, 2) & "-" & Mid(strDate, 9, 2))

                ' This is a string comparison, so any link text that sorts after "0" counts as a
                ' repeating task.
                If strFlag > "0" Then
                    Dim strM As String
                    ' The MsgBoxResult is held as a string and converted back with CDbl. No passes
                    ' mode "1" to edit only this occurrence, Yes passes "2" to edit this and later
                    ' ones, and Cancel opens nothing.
                    strM = MsgBox("반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf _
                     & "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf _
                     & "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", MsgBoxStyle.YesNoCancel)
                    If CDbl(strM) = MsgBoxResult.No Then
                        frmTaskadd.ShowDialog(Me, strFlag, "1", STRPLAG, curDate)
                    ElseIf CDbl(strM) = MsgBoxResult.Yes Then
                        frmTaskadd.ShowDialog(Me, strFlag, "2", STRPLAG, curDate)
                    Else
                        Exit Sub
                    End If
                Else
                    ' Tasks that do not repeat always open in mode "0".
                    frmTaskadd.ShowDialog(Me, strFlag, "0", STRPLAG, curDate)
                End If
            ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then
                iRowCnt = GrdFind.Rows.Count
                If iRowCnt.ToString = 0 Then
                    Exit Sub
                End If
                If GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                    Exit Sub
                End If
                strTodoId = Trim(GrdFind.Item(0, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                ' True is passed with the trimmed column 0 id.
                frmTodoadd.ShowDialog(Me, True, strTodoId)
            ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일메모" Then
                iRowIndex = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                strDate1 = Trim(GrdFind.Item(2, iRowIndex).Value)
                curDate1 = CDate(Mid(strDate1, 1, 4) & "-" & Mid(strDate1, 6, 2) & "-" & Mid(strDate1, 9, 2))
                ' If the shared window is already showing the same mode, it is only brought
                ' forward. If it is showing the other mode, a message appears and the open window
                ' is activated instead of switching it.
                If frmDayMemo.Visible = True Then
                    If frmDayMemo.Text = "일메모" Then
                        frmDayMemo.Activate()
                    Else
                        MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                        frmDayMemo.Activate()
                        Exit Sub
                    End If
                Else
                    frmDayMemo.Show(Me, "일메모", curDate1)
                End If
            ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "월메모" Then
                iRowIndex = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                strMonth = Trim(GrdFind.Item(2, iRowIndex).Value)
                ' Only the year and month characters are used, and the day is fixed at 1.
                curMonth = CDate(Mid(strMonth, 1, 4) & "-" & Mid(strMonth, 6, 2) & "-1")
                If frmDayMemo.Visible = True Then
                    If frmDayMemo.Text = "월메모" Then
                        frmDayMemo.Activate()
                    Else
                        MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                        frmDayMemo.Activate()
                    End If
                Else
                    frmDayMemo.Show(Me, "월메모", curMonth)
                End If

            End If
        Catch ex As Exception
            ' Failures such as CDate rejecting badly formed column 2 text end here, shown with the
            ' form caption as the title.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

End Class
