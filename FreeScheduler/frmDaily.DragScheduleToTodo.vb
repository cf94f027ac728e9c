Partial Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu's Checked state drives both the calendar's week-number display and the stored
    ''' option. The frmDaily Load and Activated handlers read that option back.
    ''' </summary>
    Private Sub Mnu주번호표시_Click(sender As System.Object, e As System.EventArgs) Handles Mnu주번호표시.Click
        If Mnu주번호표시.Checked Then
            MCalen.ShowWeekNumbers = True
        Else
            MCalen.ShowWeekNumbers = False
        End If
        ' The shared connection is opened on demand. Every database path in this form does the
        ' same check first.
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        Dim iflag As String = IIf(Mnu주번호표시.Checked = True, "1", "0")
        Dim n As Integer
        ' The UPDATE has no WHERE clause, so it writes "1" or "0" into every T_Option row. Load
        ' and Activated read the setting from the first row returned.
        Dim query As String = "Update T_Option set f_일간달력주번표시 = '" & iflag & "'"
        n = db.ExecuteNonQuery(query)

    End Sub
    Private Sub MCalen_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MCalen.MouseUp
        If e.Button <> Windows.Forms.MouseButtons.Left AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            Dim reader As OleDb.OleDbDataReader

            ' Re-reads the stored week-number option, then sets the menu check and the calendar
            ' together so the two agree.
            reader = db.ExecuteReader("Select f_일간달력주번표시 from T_Option")
            If reader.Read Then
                If Trim(reader("f_일간달력주번표시")) = "1" Then
                    Mnu주번호표시.Checked = True
                    MCalen.ShowWeekNumbers = True
                Else
                    Mnu주번호표시.Checked = False
                    MCalen.ShowWeekNumbers = False
                End If

            End If
        End If
    End Sub
    Private Sub Mnu일메모인쇄_Click(sender As System.Object, e As System.EventArgs) Handles Mnu일메모인쇄.Click
        ' The print dialog receives a kind label and the selected calendar date. The monthly
        ' variant below passes the same date with a different label.
        frmPrint.ShowDialog(Me, "일메모", MCalen.SelectionStart.Date)
    End Sub
    Private Sub Mnu월메모인쇄_Click(sender As System.Object, e As System.EventArgs) Handles Mnu월메모인쇄.Click
        frmPrint.ShowDialog(Me, "월메모", MCalen.SelectionStart.Date)
    End Sub
    Private Sub Grd할일_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd할일.MouseDown
        ' The header flag is cleared on every press. It stays True only when the hit test lands
        ' outside the data rows.
        Grd할일헤더클릭 = False
        ' Right-clicks and double-clicks never start a drag, so context menus and cell editing
        ' still work.
        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        If e.Clicks = 2 Then Exit Sub
        Dim info As DataGridView.HitTestInfo = Grd할일.HitTest(e.X, e.Y)
        If info.RowIndex = -1 Then
            Grd할일헤더클릭 = True

        Else
            ' Column 9 is excluded from dragging, so presses there reach the grid normally.
            If info.ColumnIndex = 9 Then Exit Sub
            Dim imText As String

            ' The payload is the source prefix, then "1" for a Ctrl copy or "2" for a move, then
            ' the row id from column 0. For example, id 57 moved gives "일정257". SUB일정추진 reads the
            ' third character and the id back out of this text.
            If My.Computer.Keyboard.CtrlKeyDown = True Then
                imText = "일정1" & Grd할일.Item(0, info.RowIndex).Value
                Grd할일.DoDragDrop(imText, DragDropEffects.Copy)
            Else
                imText = "일정2" & Grd할일.Item(0, info.RowIndex).Value
                Grd할일.DoDragDrop(imText, DragDropEffects.Move)
            End If
        End If


    End Sub
    Private Sub Grd할일_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd할일.DragEnter
        ' The effect follows the Ctrl key at the moment the drag enters. Anything without text
        ' data is refused.
        If e.Data.GetDataPresent(DataFormats.Text) And My.Computer.Keyboard.CtrlKeyDown = True Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub Grd할일_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd할일.DragDrop
        Dim imText As String
        imText = e.Data.GetData(DataFormats.Text).ToString()
        ' Payloads starting with "일정" come from this same grid, so dropping a row back onto its
        ' own list does nothing.
        If Microsoft.VisualBasic.Left(imText, 2) = "일정" Then Exit Sub
        SUB추진일정(e.Data.GetData(DataFormats.Text).ToString())
    End Sub
    Private Sub Grd추진사항_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd추진사항.MouseDown
        Grd추진헤더클릭 = False

        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        If e.Clicks = 2 Then Exit Sub
        Dim info As DataGridView.HitTestInfo = Grd추진사항.HitTest(e.X, e.Y)
        ' Column 8 is tested before the row index. A press on the column-8 header therefore leaves
        ' Grd추진헤더클릭 False.
        If info.ColumnIndex = 8 Then Exit Sub
        If info.RowIndex = -1 Then
            Grd추진헤더클릭 = True

        Else

            Dim imText As String
            If My.Computer.Keyboard.CtrlKeyDown = True Then
                ' Uses the same payload layout as the 할일 grid, with "추진" as the prefix.
                imText = "추진1" & Grd추진사항.Item(0, info.RowIndex).Value
                Grd추진사항.DoDragDrop(imText, DragDropEffects.Copy)
            Else
                imText = "추진2" & Grd추진사항.Item(0, info.RowIndex).Value
                Grd추진사항.DoDragDrop(imText, DragDropEffects.Move)
            End If
        End If


    End Sub
    Private Sub Grd추진사항_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd추진사항.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) And My.Computer.Keyboard.CtrlKeyDown = True Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub Grd추진사항_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grd추진사항.DragDrop
        Dim imText As String
        imText = e.Data.GetData(DataFormats.Text).ToString()
        ' Drops that began in this grid are ignored. Only 일정 payloads reach SUB일정추진.
        If Microsoft.VisualBasic.Left(imText, 2) = "추진" Then Exit Sub
        SUB일정추진(e.Data.GetData(DataFormats.Text).ToString())
    End Sub
    ''' <summary>
    ''' Copies one T_Task row into T_TodoTask along with its links. On a move (third character "2")
    ''' it then deletes the source task, its alarms and its links. Finally it re-keys the linked
    ''' group and refreshes the grids.
    ''' </summary>
    Public Sub SUB일정추진(ByVal imText As String)
        Dim reader As OleDb.OleDbDataReader = Nothing
        Try
            Dim yn As Short, start1 As String, start2 As String
            Dim sContents As String, sLink1 As String, sLink2 As String, sLink3 As String, sLink4 As String, sLink5 As String, sFlag As String, sEndDate As String, sPct As String
            Dim sCategory As String, sBold As String, sColor As String, sTimeC As String, sColorCh As String, sOrder As String, sLInkYn As String, sConCode As String
            Dim ssql As String, sCode1 As String, max As Integer
            Dim n As Integer

            sContents = "" : sLInkYn = ""
            sLink1 = "" : sLink2 = "" : sLink3 = "" : sLink4 = "" : sLink5 = ""
            sCategory = "" : sConCode = "" : sTimeC = "" : sBold = "" : sColor = "" : sColorCh = "" : sOrder = "" : sPct = ""
            sEndDate = ""
            sFlag = ""
            ssql = ""
            ' Drops the two-character prefix and the copy/move digit. For example, "일정257" has
            ' length 6, so the rightmost 3 characters, "57", remain.
            sCode1 = Microsoft.VisualBasic.Right(imText, Len(imText) - 3)

            If Db_Open_Plag = False Then
                DbOpen()
            End If
            Me.Cursor = Cursors.WaitCursor
            ' Both sides of the comparison go through Str, so the id is matched in the same text
            ' form on each side.
            reader = db.ExecuteReader("Select * from T_Task where str(f_id) = '" & Str(sCode1) & "'")
            If reader.Read Then
                sContents = reader("f_일정내용")
                sCategory = reader("f_카테고리")
                sTimeC = reader("f_입력일시")
                sBold = reader("f_글자굵게")
                sColor = reader("f_글자색")
                If IsDBNull(reader("f_글자색여부")) = True Then
                    sColorCh = "0"
                Else
                    sColorCh = reader("f_글자색여부")
                End If

                sConCode = reader("f_연결문자")
                sOrder = reader("f_우선순위")
                ' Any f_완료 value other than "0" is treated as completed.
                If reader("f_완료") = "0" Then
                    sFlag = reader("f_완료")
                Else
                    sFlag = "1"
                End If
                ' A completed task gets status 100 and today's date as yyyyMMdd. Month 3 and day 5
                ' give the tail "0305". An open task gets status 999 and an empty completion date.
                If sFlag = "1" Then
                    sPct = "100"
                    sEndDate = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00")
                Else
                    sPct = "999"
                    sEndDate = ""
                End If
                sLInkYn = reader("f_링크유무")
            End If
            reader.Close()
            If sLInkYn = "1" Then
                yn = 0
                ' Links are read in f_순서 order into five slots. Rows beyond the fifth are ignored,
                ' and a NULL link becomes an empty string.
                reader = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(sCode1) & "' and  f_구분 = '일정' order by f_순서")
                While reader.Read
                    yn = yn + 1
                    If yn = 1 Then
                        sLink1 = If(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))
                    ElseIf yn = 2 Then
                        sLink2 = If(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))
                    ElseIf yn = 3 Then
                        sLink3 = If(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))
                    ElseIf yn = 4 Then
                        sLink4 = If(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))
                    ElseIf yn = 5 Then
                        sLink5 = If(IsDBNull(reader("f_링크")), "", Trim(reader("f_링크")))
                    End If
                End While
                reader.Close()
            End If
            ' Only the task text has its single quotes doubled. The start and due dates are
            ' inserted empty.
            Dim sql As String = "insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_입력일시,f_글자굵게,f_글자색,f_글자색여부,f_우선순위,f_상태,f_완료,f_링크유무,f_삭제여부)values ('" & sContents.Replace("'", "''") & "','" & sCategory & "','','','" & sEndDate & "','" & sTimeC & "','" & sBold & "','" & sColor & "','" & sColorCh & "','" & sOrder & "','" & sPct & "','" & sFlag & "','" & sLInkYn & "','0')"
            n = db.ExecuteNonQuery(sql)
            If sLInkYn = "1" Then
                ssql = "select max(f_id) from T_TodoTask"
                ' The largest T_TodoTask id is taken as the id of the row just inserted, and the
                ' copied links are attached to it under 구분 "추진".
                max = db.ExecuteScalar(ssql)
                ' Empty slots are skipped but the others keep their slot number. If link 2 is
                ' empty, link 3 is still stored with 순서 3.
                If sLink1 <> "" Then
                    sql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", max, Replace(sLink1, "'", "''"), "1", "추진")
                    n = db.ExecuteNonQuery(sql)
                End If
                If sLink2 <> "" Then
                    sql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", max, Replace(sLink2, "'", "''"), "2", "추진")
                    n = db.ExecuteNonQuery(sql)
                End If
                If sLink3 <> "" Then
                    sql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", max, Replace(sLink3, "'", "''"), "3", "추진")
                    n = db.ExecuteNonQuery(sql)
                End If
                If sLink4 <> "" Then
                    sql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", max, Replace(sLink4, "'", "''"), "4", "추진")
                    n = db.ExecuteNonQuery(sql)
                End If
                If sLink5 <> "" Then
                    sql = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", max, Replace(sLink5, "'", "''"), "5", "추진")
                    n = db.ExecuteNonQuery(sql)
                End If


            End If

            ' "1" is a Ctrl copy and leaves the source untouched. "2" is a move and removes the
            ' source.
            If Mid(imText, 3, 1) = "1" Then

            ElseIf Mid(imText, 3, 1) = "2" Then
                ' Alarms and links are deleted before the task row, and all three use the same
                ' Str-based id match. Statements already run are not undone if a later one throws.
                sql = "delete from T_Halalarm where str(f_일정코드) = '" & Str(sCode1) & "'"
                n = db.ExecuteNonQuery(sql)
                sql = "delete from T_Link where str(f_코드) = '" & Str(sCode1) & "' and f_구분 = '일정'"
                n = db.ExecuteNonQuery(sql)
                sql = "delete from T_Task where str(f_id) = '" & Str(sCode1) & "'"
                n = db.ExecuteNonQuery(sql)
            End If
            ' Tasks sharing a 연결문자 form a group. The group's key is rebuilt from the latest
            ' remaining date.
            If Trim(sConCode) <> "" Then
                reader = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & sConCode & "' and f_삭제여부 = '0'")
                If reader.Read Then
                    ' The first 20 characters of the old key are kept, and the latest f_년월일 of the
                    ' group's non-deleted rows is appended as yyyyMMdd.
                    start1 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & sConCode & "' and f_삭제여부 = '0'")
                    start2 = Mid(sConCode, 1, 20) & Mid(start1, 1, 4) & Mid(start1, 5, 2) & Mid(start1, 7, 2)

                    ' Every row carrying the old key is updated, including rows whose f_삭제여부 is
                    ' not "0".
                    sql = "Update T_Task set f_연결문자 = '" & start2 & "'where f_연결문자 = '" & sConCode & "'"
                    n = db.ExecuteNonQuery(sql)
                End If
                reader.Close()
                Grd특기사항조회()
            End If
            ' The 할일 and 추진사항 grids and the main form's alarm list are refreshed after both copies
            ' and moves. The 특기사항 grid is refreshed only when a group key existed.
            Grd할일조회()
            Grd추진사항조회()
            frmMain.grd오늘알람조회()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The reader may still be open if a query threw mid-read. It is closed here before the
            ' message is shown, and the cursor is restored.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub


End Class
