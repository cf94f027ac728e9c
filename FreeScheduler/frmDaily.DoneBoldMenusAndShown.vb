' Context-menu handlers for the daily form's schedule grid (Grd할일) and progress grid (Grd추진사항),
' plus its Shown and right-click handling. The toggle handlers share one path: collect the indices
' of the selected rows, open the database when Db_Open_Plag is False, read the current value for
' each row's id from column 0, write the opposite value, then reload the grid. The completion
' toggles also call frmMain.grd오늘알람조회 so the main form's today list sees the change. Right-click
' selects the clicked row first, so the menu handlers act on it. Shown finishes layout and closes
' the splash screen.
Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form

    Private Sub Mnu완료표시_Click(sender As Object, e As EventArgs) Handles Mnu완료표시.Click
        Dim rowsTotal As Short, grid_i As Integer, row_index As Integer, dRow_Index As Short
        Dim aStr As String, sql As String, 선택번호() As Integer, get_checknum As String
        Dim iResult As Integer
        Dim iRow_Index, iRowTotal, iSelectCnt As Integer
        Dim rd As OleDb.OleDbDataReader
        Dim Answer As MsgBoxResult
        Dim msg1 As String

        Try
            get_checknum = ""
            ' The count is turned into text and compared with 0 through Visual Basic's implicit
            ' conversion; an empty grid shows a message and the handler leaves.
            If Grd할일.Rows.Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            ' GetFirstRow returns -1 when rows exist but none is selected, and the handler then
            ' exits without a message.
            iSelectCnt = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If iSelectCnt = -1 Then
                Exit Sub
            End If

            ' The number of selected rows sizes the index array and bounds both loops below.
            iRowTotal = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)

            iRow_Index = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            iSelectCnt = Grd할일.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ReDim 선택번호(1)
            ' The second ReDim replaces the first, leaving exactly one slot per selected row
            ' (indices 0 to iRowTotal - 1).
            ReDim 선택번호(iRowTotal - 1)

            rowsTotal = 0
            ' Starting from -1 lets the first GetNextRow call search from row 0, so it returns the
            ' first selected row.
            dRow_Index = -1

            ' The loop runs once per selected row, and each GetNextRow call returns the next
            ' selected row after the previous one, giving ascending grid indices. Example: rows 2,
            ' 5 and 6 selected gives first = 2 and count = 3, so grid_i runs 2 to 4 and 선택번호
            ' becomes {2, 5, 6}.
            For grid_i = iRow_Index To iRow_Index + iRowTotal - 1
                If rowsTotal = -1 Then Exit For
                dRow_Index = Grd할일.Rows.GetNextRow(dRow_Index, DataGridViewElementStates.Selected)
                선택번호(rowsTotal) = dRow_Index
                rowsTotal = rowsTotal + 1
            Next grid_i

            ' The connection is opened only when the shared flag says it is not open yet; both the
            ' reads and the updates below go through db.
            If Db_Open_Plag = False Then DbOpen()
            For row_index = 0 To iRowTotal - 1
                ' Column 0 holds the record id, which keys both the select and the update for this
                ' row.
                aStr = Trim(Grd할일.Item(0, 선택번호(row_index)).Value)

                If Trim(Grd할일.Item(11, 선택번호(row_index)).Value) = "Y" Then   '화면에 반복일정 있을경우 1번째 이후의 일정은 수정 안됨
                    ' The prompt shows at most the first 20 characters of column 5. Choosing No
                    ' skips the row and writes nothing for it.
                    msg1 = Microsoft.VisualBasic.Left(Grd할일.Item(5, 선택번호(row_index)).Value, 20) + vbCrLf + vbCrLf + "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." + vbCrLf + vbCrLf + "위의 마지막 일정을 완료표시 및 해제 하시겠습니까?"

                    Answer = MsgBox(msg1, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "완료표시")

                    If Answer = MsgBoxResult.Yes Then
                        ' The id is matched as text: Str on this side and str() in the query each
                        ' render the number with a leading sign space, so the two forms line up.
                        rd = db.ExecuteReader("Select f_id, f_완료 from T_Task " + "where str(f_id) = '" & Str(aStr) & "'")
                        If rd.Read Then
                            get_checknum = Trim(rd.Item("f_완료").ToString)
                        End If

                        ' The reader is closed before ExecuteNonQuery runs on the same db object.
                        rd.Close()


                        ' "0" means not done and is replaced by today's date as eight digits
                        ' (year, month, day). Any other stored value counts as done and is reset
                        ' to "0", so each click flips the state.
                        If get_checknum = "0" Then
                            sql = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(aStr) & "'"
                        Else
                            sql = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(aStr) & "'"
                        End If
                        iResult = db.ExecuteNonQuery(sql)
                    End If

                Else
                    rd = db.ExecuteReader("Select f_id, f_완료 from T_Task " + "where str(f_id) = '" & Str(aStr) & "'")
                    If rd.Read Then
                        get_checknum = Trim(rd.Item("f_완료").ToString)
                    End If
                    rd.Close()

                    ' Same toggle as above for rows without the column 11 mark, applied without
                    ' asking.
                    If get_checknum = "0" Then
                        sql = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(aStr) & "'"
                    Else
                        sql = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(aStr) & "'"
                    End If

                    iResult = db.ExecuteNonQuery(sql)
                End If

            Next row_index
            ' The reloads run once, after every selected row is written, not once per row.
            Grd할일조회()
            frmMain.grd오늘알람조회()
        Catch ex As Exception
            ' An exception stops the remaining rows. Updates already executed for earlier rows
            ' stay in the table.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the bold flag of the selected schedule rows, using the same selection and lookup
    ''' steps as the completion handler.
    ''' </summary>
    Private Sub Mnu글자굵게_Click(sender As Object, e As EventArgs) Handles Mnu글자굵게.Click
        Dim rowsTotal As Short, grid_i As Integer, row_index As Integer, dRow_Index As Short
        Dim aStr As String, sql As String, 선택번호() As Integer, get_checknum As String
        Dim iResult As Integer
        Dim iRow_Index, iRowTotal, iSelectCnt As Integer
        Dim rd As OleDb.OleDbDataReader

        Try
            get_checknum = ""
            If Grd할일.Rows.Count.ToString = 0 Then
                MsgBox("선택된 일정이 없습니다.")
                Exit Sub
            End If

            iSelectCnt = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If iSelectCnt = -1 Then
                Exit Sub
            End If

            iRowTotal = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)

            iRow_Index = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            iSelectCnt = Grd할일.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ReDim 선택번호(1)
            ReDim 선택번호(iRowTotal - 1)

            rowsTotal = 0
            dRow_Index = -1

            For grid_i = iRow_Index To iRow_Index + iRowTotal - 1
                If rowsTotal = -1 Then Exit For
                dRow_Index = Grd할일.Rows.GetNextRow(dRow_Index, DataGridViewElementStates.Selected)
                선택번호(rowsTotal) = dRow_Index
                rowsTotal = rowsTotal + 1
            Next grid_i

            If Db_Open_Plag = False Then DbOpen()
            For row_index = 0 To iRowTotal - 1
                aStr = Trim(Grd할일.Item(0, 선택번호(row_index)).Value)

                rd = db.ExecuteReader("Select f_id, f_글자굵게 from T_Task " + "where str(f_id) = '" & Str(aStr) & "'")
                If rd.Read Then
                    get_checknum = Trim(rd.Item("f_글자굵게").ToString)
                End If
                rd.Close()

                ' A stored "0" becomes "1". Any other value, including an empty one, becomes "0".
                If get_checknum = "0" Then
                    sql = "Update T_Task set f_글자굵게 = '1' where str(f_id) = '" & Str(aStr) & "'"
                Else
                    sql = "Update T_Task set f_글자굵게 = '0' where str(f_id) = '" & Str(aStr) & "'"
                End If

                iResult = db.ExecuteNonQuery(sql)
            Next row_index
            Grd할일조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub frmDaily_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    Private Sub frmDaily_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The flag is set first, before the sizing and column-layout methods below run.
        Me.iM폼완전실행이후 = True

        CalenSize()

        Grd할일칼럼넓이와보이기()
        Grd추진칼럼넓이와보이기()
        Grd특기칼럼넓이와보이기()

        ' All five splitters get the same packed ARGB colour value.
        Spc1.BackColor = Color.FromArgb(-5856009)
        Spc2.BackColor = Color.FromArgb(-5856009)
        Spc3.BackColor = Color.FromArgb(-5856009)
        Spc4.BackColor = Color.FromArgb(-5856009)
        Spc5.BackColor = Color.FromArgb(-5856009)

        ' Selections are cleared so no row starts out highlighted in any of the three grids.
        Grd특기사항.ClearSelection()
        Grd할일.ClearSelection()
        Grd추진사항.ClearSelection()

        Me.UpdateStyles()

        ' An exception while closing the splash screen is swallowed, so it cannot interrupt the
        ' form being shown.
        Try

            SplashScreen1.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three grids, and the sender's Name picks which grid is acted on.
    ''' </summary>
    Private Sub Grd할일_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd추진사항.CellMouseDown, Grd특기사항.CellMouseDown, Grd할일.CellMouseDown

        Try
            Dim selectrowcount As Integer

            If CType(sender, DataGridView).Name = "Grd할일" Then
                selectrowcount = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
            ElseIf CType(sender, DataGridView).Name = "Grd추진사항" Then
                selectrowcount = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            ElseIf CType(sender, DataGridView).Name = "Grd특기사항" Then
                selectrowcount = Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected)
            End If

            ' When more than one row is already selected, the selection is kept, so a menu opened
            ' now acts on the whole multi-row selection.
            If selectrowcount > 1 Then
                Exit Sub
            End If
            ' A right-click on a data row (RowIndex of -1 is the header) replaces the selection
            ' with that row and focuses the grid. The menu handlers then find exactly this row
            ' through GetFirstRow and GetNextRow.
            If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then
                If CType(sender, DataGridView).Name = "Grd할일" Then
                    Grd할일.ClearSelection()
                    Grd할일.Rows(e.RowIndex).Selected = True
                    Grd할일.Select()
                ElseIf CType(sender, DataGridView).Name = "Grd특기사항" Then
                    Grd특기사항.ClearSelection()
                    Grd특기사항.Rows(e.RowIndex).Selected = True
                    Grd특기사항.Select()
                ElseIf CType(sender, DataGridView).Name = "Grd추진사항" Then
                    Grd추진사항.ClearSelection()
                    Grd추진사항.Rows(e.RowIndex).Selected = True
                    Grd추진사항.Select()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' All five link items share this handler. The target string is stored in each item's Tag and
    ''' is trimmed before Process_Start_Link receives it.
    ''' </summary>
    Private Sub Mnu추진링크1_Click(sender As Object, e As EventArgs) Handles Mnu추진링크1.Click, Mnu추진링크2.Click, Mnu추진링크3.Click, Mnu추진링크4.Click, Mnu추진링크5.Click
        Dim aStr As String
        Try
            aStr = ""
            If CType(sender, ToolStripMenuItem).Name = "Mnu추진링크1" Then
                aStr = Mnu추진링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크2" Then
                aStr = Mnu추진링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크3" Then
                aStr = Mnu추진링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크4" Then
                aStr = Mnu추진링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu추진링크5" Then
                aStr = Mnu추진링크5.Tag
            End If
            Process_Start_Link(Trim(aStr))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub Mnu일정내용한줄_Click(sender As Object, e As EventArgs) Handles Mnu일정내용한줄.Click
        Try
            Dim curlinecheck, sql As String
            Dim result As Integer

            If Db_Open_Plag = False Then DbOpen()

            ' Checked is read after the click has changed it, so the new state is what gets
            ' stored.
            curlinecheck = IIf(Mnu일정내용한줄.Checked = True, "1", "0")

            ' The statement has no WHERE clause, so every row of T_Option receives the value. The
            ' schedule grid is then reloaded.
            sql = "Update T_Option set f_일정내용한줄 = '" & curlinecheck & "'"

            result = db.ExecuteNonQuery(sql)
            Grd할일조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try

    End Sub

    Private Sub Mnu추진내용한줄_Click(sender As Object, e As EventArgs) Handles Mnu추진내용한줄.Click
        Try
            Dim curlinecheck, sql As String
            Dim result As Integer

            If Db_Open_Plag = False Then DbOpen()

            curlinecheck = IIf(Mnu추진내용한줄.Checked = True, "1", "0")

            ' Same as the schedule option, for the progress-content setting; the progress grid is
            ' reloaded afterwards.
            sql = "Update T_Option set f_추진내용한줄 = '" & curlinecheck & "'"

            result = db.ExecuteNonQuery(sql)
            Grd추진사항조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles completion of the selected progress rows in T_TodoTask. Completing a row sets f_상태
    ''' to "100", f_완료 to "1" and stamps f_완료일시. Undoing it resets the status and flag to "0" and
    ''' empties the timestamp.
    ''' </summary>
    Private Sub Mnu추진완료표시_Click(sender As Object, e As EventArgs) Handles Mnu추진완료표시.Click
        Dim rowsTotal As Short, grid_i As Integer, row_index As Integer, dRow_Index As Short
        Dim aStr As String, sql As String, 선택번호() As Integer, get_checknum As String
        Dim iResult As Integer
        Dim iRow_Index, iRowTotal, iSelectCnt As Integer
        Dim rd As OleDb.OleDbDataReader
        Dim str완료일시 As String

        Try
            get_checknum = ""
            If Me.Grd추진사항.Rows.Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            iSelectCnt = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If iSelectCnt = -1 Then
                Exit Sub
            End If

            iRowTotal = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)

            iRow_Index = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            iSelectCnt = Grd추진사항.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ReDim 선택번호(1)
            ReDim 선택번호(iRowTotal - 1)

            rowsTotal = 0
            dRow_Index = -1

            For grid_i = iRow_Index To iRow_Index + iRowTotal - 1
                If rowsTotal = -1 Then Exit For
                dRow_Index = Grd추진사항.Rows.GetNextRow(dRow_Index, DataGridViewElementStates.Selected)
                선택번호(rowsTotal) = dRow_Index
                rowsTotal = rowsTotal + 1
            Next grid_i

            If Db_Open_Plag = False Then DbOpen()
            For row_index = 0 To iRowTotal - 1
                aStr = Trim(Grd추진사항.Item(0, 선택번호(row_index)).Value)

                rd = db.ExecuteReader("Select f_id, f_상태 from T_TodoTask " + "where str(f_id) = '" & Str(aStr) & "'")
                If rd.Read Then
                    get_checknum = Trim(rd.Item("f_상태").ToString)
                End If
                rd.Close()

                ' Only "100" counts as complete. Any other status, for example "40", is treated as
                ' incomplete and jumps straight to "100".
                If get_checknum <> "100" Then
                    ' Each part is zero-padded, so month 3 becomes "03" and the result is always
                    ' 14 digits in year, month, day, hour, minute, second order.
                    str완료일시 = Format(Now.Year, "0000") + Format(Now.Month, "00") + Format(Now.Day, "00") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                    sql = "Update T_TodoTask set f_상태 = '100', f_완료 = '1', f_완료일시 = '" & str완료일시 & "' where str(f_id) = '" & Str(aStr) & "'"
                Else
                    sql = "Update T_TodoTask set f_상태 = '0', f_완료 = '0', f_완료일시 = '' where str(f_id) = '" & Str(aStr) & "'"
                End If

                iResult = db.ExecuteNonQuery(sql)

            Next row_index
            Grd추진사항조회()
            ' The main form's today list is refreshed as well, as with schedule completion.
            frmMain.grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the bold flag of the selected progress rows in T_TodoTask. Selection gathering and
    ''' the "0"/"1" flip match the schedule bold handler.
    ''' </summary>
    Private Sub Mnu추진글자굵게_Click(sender As Object, e As EventArgs) Handles Mnu추진글자굵게.Click
        Dim rowsTotal As Short, grid_i As Integer, row_index As Integer, dRow_Index As Short
        Dim aStr As String, sql As String, 선택번호() As Integer, get_checknum As String
        Dim iResult As Integer
        Dim iRow_Index, iRowTotal, iSelectCnt As Integer
        Dim rd As OleDb.OleDbDataReader

        Try
            get_checknum = ""
            If Me.Grd추진사항.Rows.Count.ToString = 0 Then
                MsgBox("선택된 추진사항이 없습니다.")
                Exit Sub
            End If

            iSelectCnt = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If iSelectCnt = -1 Then
                Exit Sub
            End If

            iRowTotal = Grd추진사항.Rows.GetRowCount(DataGridViewElementStates.Selected)

            iRow_Index = Grd추진사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            iSelectCnt = Grd추진사항.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ReDim 선택번호(1)
            ReDim 선택번호(iRowTotal - 1)

            rowsTotal = 0
            dRow_Index = -1

            For grid_i = iRow_Index To iRow_Index + iRowTotal - 1
                If rowsTotal = -1 Then Exit For
                dRow_Index = Grd추진사항.Rows.GetNextRow(dRow_Index, DataGridViewElementStates.Selected)
                선택번호(rowsTotal) = dRow_Index
                rowsTotal = rowsTotal + 1
            Next grid_i

            If Db_Open_Plag = False Then DbOpen()
            For row_index = 0 To iRowTotal - 1
                aStr = Trim(Grd추진사항.Item(0, 선택번호(row_index)).Value)

                rd = db.ExecuteReader("Select f_id, f_글자굵게 from T_TodoTask " + "where str(f_id) = '" & Str(aStr) & "'")
                If rd.Read Then
                    get_checknum = Trim(rd.Item("f_글자굵게").ToString)
                End If
                rd.Close()

                ' A stored "0" becomes "1". Any other value becomes "0", so each click flips the
                ' flag.
                If get_checknum = "0" Then
                    sql = "Update T_TodoTask set f_글자굵게 = '1' where str(f_id) = '" & Str(aStr) & "'"
                Else
                    sql = "Update T_TodoTask set f_글자굵게 = '0' where str(f_id) = '" & Str(aStr) & "'"
                End If

                iResult = db.ExecuteNonQuery(sql)
            Next row_index
            Grd추진사항조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub
End Class
