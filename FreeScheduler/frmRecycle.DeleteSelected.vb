' Permanently removes the items selected in the grid GrdRecycle from the database. It picks the
' tables to clear from the kind label in column sht항목종류칼럼위치 and uses the key in column 0. A single
' selected row gets a Yes/No prompt for its kind. Several selected rows are first recorded as row
' index and kind code in DelSetArr, then confirmed with one prompt and deleted in a loop. After
' deleting, GrdRecycle조회 reloads the grid, the row just above the first deleted one is reselected
' and scrolled into view, and the total label is refreshed from TotGunsu조회; GrdSelectChangeStop is
' raised while the grid changes and lowered in Finally on every exit.
Partial Public Class frmRecycle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is deleted unless the user answers Yes. Each path calls DbOpen only when
    ''' Db_Open_Plag is False, so an already open connection is not reopened.
    ''' </summary>
    Public Sub Sub삭제()
        Try
            Dim mcnt1 As Integer
            Dim strDel As String
            Dim mRow As Short
            Dim Del_TopfirstRow As Integer
            Dim Del_TopLastRow As Integer
            Dim mSQL As String
            Dim rst As Integer
            Dim mSelectRowCount As Integer
            Dim msgstr As String
            Dim mAsk As MsgBoxResult
            Dim mAsk2 As MsgBoxResult
            Dim mAsk3 As MsgBoxResult
            Dim mAsk4 As MsgBoxResult
            Dim rs As OleDb.OleDbDataReader
            Dim 특기연결1 As String
            Dim 특기연결2 As String
            Dim mAsk5 As MsgBoxResult
            Dim mAsk6 As MsgBoxResult
            Dim DelSetArr(,) As Integer
            Dim mcnt2 As Short
            Dim mTemp2 As Short
            Dim mAsk7 As MsgBoxResult
            Dim 특기연결1_2 As String
            Dim 특기연결2_2 As String
            Dim rs2 As OleDb.OleDbDataReader

            ' An empty grid returns at once, before the flag is raised; the Finally block still
            ' runs and leaves GrdSelectChangeStop False.
            If GrdRecycle.Rows.Count.ToString = 0 Then
                Exit Sub
            End If

            ' Raised before any grid or database work. Every Exit Sub below passes through
            ' Finally, which lowers it again.
            GrdSelectChangeStop = True

            ' The count decides the path: exactly 1 takes the per-kind branches below, and any
            ' other count takes the batch path that builds DelSetArr.
            mSelectRowCount = GrdRecycle.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If mSelectRowCount = 1 Then
                ' Column 0 holds the item key used in every delete statement; it is trimmed and
                ' then passed through Str when the SQL is built.
                strDel = Trim(GrdRecycle.Item(0, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)

                mRow = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' Remembered so the selection can be restored near the same position after the
                ' grid is reloaded.
                Del_TopfirstRow = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                ' The kind label chooses the tables. A label matching none of the seven branches
                ' deletes nothing, but the grid is still reloaded and recounted.
                If Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then
                    ' For this kind the connection is opened before the prompt, while the other
                    ' kinds open it only after Yes.
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    msgstr = "선택한 일정을 영구히 삭제합니다." & vbCrLf & vbCrLf & "삭제하시겠습니까?"
                    mAsk = MsgBox(msgstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If mAsk = vbYes Then
                        ' Dependent rows keyed by the schedule code are removed from T_Halalarm,
                        ' T_Link and T_TaskJuso before the T_Task row itself; the last two deletes
                        ' are limited to rows tagged 일정.
                        mSQL = "delete from T_Halalarm where str(f_일정코드) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                        mSQL = "delete from T_Link where str(f_코드) = '" & Str(strDel) & "' and f_구분 = '일정'"
                        rst = db.ExecuteNonQuery(mSQL)
                        mSQL = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(strDel) & "' and f_구분 = '일정'"
                        rst = db.ExecuteNonQuery(mSQL)
                        mSQL = "delete from T_Task where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)

                    Else
                        ' Declining leaves the database untouched and skips the reload, and
                        ' Finally still clears the flag.
                        Exit Sub
                    End If

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then
                    ' mSelectRowCount is always 1 in this branch, so the prompt names a single
                    ' item.
                    msgstr = "선택하신 " & mSelectRowCount & "개의 추진사항을 영구히 삭제하시겠습니까?"
                    mAsk2 = MsgBox(msgstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If mAsk2 = vbYes Then
                        If Db_Open_Plag = False Then
                            DbOpen()
                        End If
                        ' Link rows tagged 추진 for this key go first, then the T_Todotask row.
                        mSQL = "delete from T_Link where str(f_코드) = '" & Str(strDel) & "' and f_구분 = '추진'"
                        rst = db.ExecuteNonQuery(mSQL)
                        mSQL = "delete from T_Todotask where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일메모" Then
                    msgstr = "선택하신 " & mSelectRowCount & "개의 일메모를 영구히 삭제하시겠습니까?"
                    mAsk3 = MsgBox(msgstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If mAsk3 = vbYes Then
                        If Db_Open_Plag = False Then
                            DbOpen()
                        End If
                        mSQL = "delete from T_Daymemo where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "월메모" Then
                    msgstr = "선택하신 " & mSelectRowCount & "개의 월메모를 영구히 삭제하시겠습니까?"
                    mAsk4 = MsgBox(msgstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If mAsk4 = vbYes Then
                        If Db_Open_Plag = False Then
                            DbOpen()
                        End If
                        mSQL = "delete from T_Monthmemo where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "주소록" Then
                    msgstr = "선택하신 " & mSelectRowCount & "개의 주소록을 영구히 삭제하시겠습니까?"
                    mAsk5 = MsgBox(msgstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    특기연결1 = ""
                    특기연결2 = ""
                    If mAsk5 = vbYes Then
                        If Db_Open_Plag = False Then
                            DbOpen()
                        End If
                        ' The two link values must be read before the T_Juso row is deleted,
                        ' because they select the T_Holiday rows removed with it. If no row is
                        ' found, both values stay empty.
                        rs = db.ExecuteReader("Select f_특기연결1, f_특기연결2 from T_Juso where str(f_id) = '" & Str(strDel) & "'")
                        If rs.Read = True Then
                            특기연결1 = Trim(rs.Item("f_특기연결1").ToString())
                            특기연결2 = Trim(rs.Item("f_특기연결2").ToString())
                        End If
                        ' The reader is closed before any further command is issued on db.
                        rs.Close()

                        ' Each link value is used only when it is non-empty. Single quotes are
                        ' doubled so the value stays inside the SQL string literal; one apostrophe
                        ' in the value is sent as two.
                        If 특기연결1 <> "" Then
                            mSQL = "delete from T_Holiday where f_특기연결1 = '" & Replace(특기연결1, "'", "''") & "'"
                            rst = db.ExecuteNonQuery(mSQL)
                        End If

                        If 특기연결2 <> "" Then
                            mSQL = "delete from T_Holiday where f_특기연결2 = '" & Replace(특기연결2, "'", "''") & "'"
                            rst = db.ExecuteNonQuery(mSQL)
                        End If

                        ' The address row is removed last, after the holiday rows found through
                        ' its link values.
                        mSQL = "delete from T_Juso where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "특기" Then
                    msgstr = "선택하신 " & mSelectRowCount & "개의 특기사항을 영구히 삭제하시겠습니까?"
                    mAsk6 = MsgBox(msgstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If mAsk6 = vbYes Then
                        If Db_Open_Plag = False Then
                            DbOpen()
                        End If
                        mSQL = "delete from T_Holiday where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                    Else
                        Exit Sub
                    End If
                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "메모관리" Then
                    msgstr = "선택하신 " & mSelectRowCount & "개의 메모를 영구히 삭제하시겠습니까?"
                    mAsk7 = MsgBox(msgstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If mAsk7 = vbYes Then
                        If Db_Open_Plag = False Then
                            DbOpen()
                        End If
                        mSQL = "delete from T_Memo where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                    Else
                        Exit Sub
                    End If

                End If
            Else
                ' These are the first and last selected indexes; only the first is used later, to
                ' restore the selection.
                Del_TopfirstRow = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Del_TopLastRow = GrdRecycle.Rows.GetLastRow(DataGridViewElementStates.Selected)

                ReDim DelSetArr(1, 1)
                ' Sized to 2 rows by mSelectRowCount columns. Row 0 holds the grid row index and
                ' row 1 holds the kind code from the legend below.
                ReDim DelSetArr(1, mSelectRowCount - 1)

                ''임시로  2행 배열로 DelSetArr 에 지우고자하는 일정,추진,주소록   코드와  구분을 기록한다.
                ''Set   DelSetArr(0, tKey)  = 선택넘버 Rowkey
                '' DelSetArr(1, tKey)  =  구분     ==> 1:일정, 2: 추진, 3 : 일메모, 4 : 월메모, 5 : 주소록 ,6: 특기,  7 : 메모관리
                mcnt2 = 0
                ' Starting from -1 makes GetNextRow return the first selected row, and each later
                ' call continues after the previous index. Selected rows 2, 5 and 7 fill
                ' DelSetArr(0, 0..2) with 2, 5 and 7, in index order.
                mTemp2 = -1
                ' The bounds only count mSelectRowCount passes; the rows themselves come from
                ' GetNextRow, so a selection with gaps is still walked correctly.
                For mcnt1 = Del_TopfirstRow To Del_TopfirstRow + mSelectRowCount - 1
                    If mcnt2 = -1 Then
                        Exit For
                    End If

                    mTemp2 = GrdRecycle.Rows.GetNextRow(mTemp2, DataGridViewElementStates.Selected)
                    DelSetArr(0, mcnt2) = mTemp2

                    ' A label matching none of the seven kinds leaves the code at its default 0,
                    ' which the delete loop below ignores.
                    If Trim(GrdRecycle.Item(sht항목종류칼럼위치, mTemp2).Value) = "일정" Then
                        DelSetArr(1, mcnt2) = 1
                    ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, mTemp2).Value) = "추진" Then
                        DelSetArr(1, mcnt2) = 2
                    ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, mTemp2).Value) = "일메모" Then
                        DelSetArr(1, mcnt2) = 3
                    ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, mTemp2).Value) = "월메모" Then
                        DelSetArr(1, mcnt2) = 4
                    ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, mTemp2).Value) = "주소록" Then
                        DelSetArr(1, mcnt2) = 5
                    ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, mTemp2).Value) = "특기" Then
                        DelSetArr(1, mcnt2) = 6
                    ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, mTemp2).Value) = "메모관리" Then
                        DelSetArr(1, mcnt2) = 7
                    End If

                    mcnt2 = mcnt2 + 1
                Next


                ' One prompt covers the whole batch. Answering No exits before any connection is
                ' opened or any row is deleted.
                msgstr = "선택하신  " & mSelectRowCount & "개의 항목을 영구히 삭제합니다." & vbCrLf & vbCrLf & "삭제하시겠습니까?"
                mAsk = MsgBox(msgstr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                If mAsk = vbNo Then
                    Exit Sub
                End If

                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                ' Keys are read back from the grid through the stored row indexes. This works
                ' because the grid is not reloaded until after the loop, so each index still
                ' points at the same row.
                For mcnt1 = 0 To mSelectRowCount - 1
                    strDel = Trim(GrdRecycle.Item(0, DelSetArr(0, mcnt1)).Value)
                    If DelSetArr(1, mcnt1) = 1 Then
                        ' Same table order as the single-row schedule branch: dependent rows
                        ' first, the T_Task row last.
                        mSQL = "delete from T_Halalarm where str(f_일정코드) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                        mSQL = "delete from T_Link where str(f_코드) = '" & Str(strDel) & "' and f_구분 = '일정'"
                        rst = db.ExecuteNonQuery(mSQL)
                        mSQL = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(strDel) & "' and f_구분 = '일정'"
                        rst = db.ExecuteNonQuery(mSQL)
                        mSQL = "delete from T_Task where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)

                    ElseIf DelSetArr(1, mcnt1) = 2 Then
                        mSQL = "delete from T_Link where str(f_코드) = '" & Str(strDel) & "' and f_구분 = '추진'"
                        rst = db.ExecuteNonQuery(mSQL)
                        mSQL = "delete from T_Todotask where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)

                    ElseIf DelSetArr(1, mcnt1) = 3 Then
                        mSQL = "delete from T_Daymemo where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)

                    ElseIf DelSetArr(1, mcnt1) = 4 Then
                        mSQL = "delete from T_Monthmemo where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)

                    ElseIf DelSetArr(1, mcnt1) = 5 Then
                        특기연결1_2 = ""
                        특기연결2_2 = ""
                        ' Same link lookup as the single-row branch. Its variables are reset for
                        ' each address row, so values from an earlier row cannot carry over.
                        rs2 = db.ExecuteReader("Select f_특기연결1, f_특기연결2 from T_Juso where str(f_id) = '" & Str(strDel) & "'")
                        If rs2.Read = True Then
                            특기연결1_2 = Trim(rs2.Item("f_특기연결1").ToString())
                            특기연결2_2 = Trim(rs2.Item("f_특기연결2").ToString())
                        End If
                        rs2.Close()

                        If 특기연결1_2 <> "" Then
                            mSQL = "delete from T_Holiday where f_특기연결1 = '" & Replace(특기연결1_2, "'", "''") & "'"
                            rst = db.ExecuteNonQuery(mSQL)
                        End If

                        If 특기연결2_2 <> "" Then
                            mSQL = "delete from T_Holiday where f_특기연결2 = '" & Replace(특기연결2_2, "'", "''") & "'"
                            rst = db.ExecuteNonQuery(mSQL)
                        End If

                        mSQL = "delete from T_Juso where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                    ElseIf DelSetArr(1, mcnt1) = 6 Then
                        mSQL = "delete from T_Holiday where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)

                    ElseIf DelSetArr(1, mcnt1) = 7 Then
                        mSQL = "delete from T_Memo where str(f_id) = '" & Str(strDel) & "'"
                        rst = db.ExecuteNonQuery(mSQL)
                    End If
                Next
            End If

            ' The grid is reloaded only once, after all deletes have run, which keeps the row
            ' indexes in DelSetArr valid during the loop.
            GrdRecycle조회()

            '기존 row position 에 select 해주자.
            If GrdRecycle.Rows.Count.ToString > 0 Then

                ' The flag is raised only around ClearSelection and lowered before the single row
                ' is selected, so that selection happens with the flag off.
                GrdSelectChangeStop = True

                '>>전체  unselect
                GrdRecycle.ClearSelection()

                GrdSelectChangeStop = False

                ' The row just above the first deleted one is selected; when deletion started at
                ' row 0, the index is bumped to 1 so that row 0 is selected. For example, deleting
                ' rows 3 to 5 selects row 2 in the reloaded grid.
                If Del_TopfirstRow = 0 Then
                    Del_TopfirstRow = Del_TopfirstRow + 1
                End If
                GrdRecycle.Rows.Item(Del_TopfirstRow - 1).Selected = True

                ' Scrolls only when the chosen row is off-screen, making it the first visible row.
                If Not GrdRecycle.Rows.Item(Del_TopfirstRow - 1).Displayed Then
                    GrdRecycle.FirstDisplayedScrollingRowIndex = Del_TopfirstRow - 1
                End If
            End If

            Dim cnt As Integer
            ' The total is recounted after the reload rather than reduced by the number of rows
            ' deleted.
            cnt = TotGunsu조회()
            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & cnt

        Catch ex As Exception
            ' Any failure is shown in a message box titled with the form caption. Deletes that
            ' already ran are not undone here.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' Runs on every exit, including the early returns, so the flag is never left True.
            GrdSelectChangeStop = False

        End Try
    End Sub


End Class
