' Clears the f_삭제여부 flag back to '0' for the rows selected in GrdRecycle. For each row, the table
' comes from its kind column (T_Task, T_Todotask, T_Daymemo, T_Monthmemo, T_Juso, T_Holiday or
' T_Memo) and the record comes from the id in column 0. sub복원 first gathers the selected row
' indexes and asks for a Yes/No confirmation, then runs one of two parallel branches. The
' single-row branch reports a day- or month-memo conflict at once and stops; the multi-row branch
' collects such conflicts in smsg0 and shows them together at the end. Schedule rows may have
' their f_연결문자 rewritten, and a memo whose folder code has no T_MemoChul row is moved into a
' folder titled 휴지통복원메모, which is created when missing. Afterwards the grid is reloaded, a row
' near the old selection is reselected, and the alarm grid and count label are refreshed, while
' the shared flags bln삭제중 and GrdSelectChangeStop are reset in Finally.
Partial Public Class frmRecycle
    Inherits System.Windows.Forms.Form

   
    ''' <summary>
    ''' Takes no arguments; the current selection in GrdRecycle is its input. It relies on the
    ''' column positions sht항목종류칼럼위치 and sht항목일자칼럼위치, the db object and Db_Open_Plag, none of which
    ''' are declared in this method, and its results appear only in the database, the reloaded grid
    ''' and message boxes.
    ''' </summary>
    Sub sub복원()

        Dim sSql As String
        Dim sql_삭제 As String
        Dim sql_옵션 As String
        Dim rs_Juso As OleDb.OleDbDataReader
        Dim rs_옵션 As OleDb.OleDbDataReader
        Dim rs_Tmp1 As OleDb.OleDbDataReader
        Dim rs_Tmp2 As OleDb.OleDbDataReader
        Dim srs1 As String
        Dim srs2 As String
        Dim srsMax As String
        Dim sID As String
        Dim sMemoCode As String
        Dim sChulID As String
        Dim sResult As String
        Dim iRetu As Integer
        Dim i As Integer
        Dim iFrom As Integer
        Dim iTo As Integer
        Dim iTotCount As Integer
        Dim iSelRow(1) As Integer
        Dim iRowCnt As Short
        Dim iRowCnt_plus As Short
        Dim mstrMemoChul As String = ""
        Dim tstrMemoCode As String = ""
        Dim tstrChulID As String = ""
       

        Dim NewBtn As MsgBoxResult
        Dim sMsg As String
        Dim smsg0 As String

        Try

            ' An empty grid returns here; because the return is inside Try, the Finally block
            ' still runs and resets both flags.
            If GrdRecycle.Rows.Count.ToString = 0 Then
                Exit Sub
            Else
                GrdSelectChangeStop = True
            End If

            smsg0 = ""
            bln삭제중 = True

            ' Only selected rows are counted. iFrom and iTo are the lowest and highest selected
            ' indexes, so rows between them need not all be selected.
            iTotCount = GrdRecycle.Rows.GetRowCount(DataGridViewElementStates.Selected)
            iFrom = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            iTo = GrdRecycle.Rows.GetLastRow(DataGridViewElementStates.Selected)

            ' Resizes the array to exactly the number of selected rows. With rows present but none
            ' selected, iTotCount is 0, the array is empty, the loop below makes no passes and the
            ' final Else returns.
            ReDim iSelRow(iTotCount - 1)

            iRowCnt = 0
            iRowCnt_plus = -1

            ' The loop counter only fixes the number of passes; the indexes come from GetNextRow,
            ' which, starting from -1, returns the first selected row and then each following one.
            ' Example: rows 2, 5 and 9 selected gives iFrom 2, three passes and iSelRow holding 2,
            ' 5 and 9.
            For i = iFrom To iFrom + iTotCount - 1

                If iRowCnt = -1 Then Exit For

                iRowCnt_plus = GrdRecycle.Rows.GetNextRow(iRowCnt_plus, DataGridViewElementStates.Selected)

                iSelRow(iRowCnt) = iRowCnt_plus

                iRowCnt = iRowCnt + 1

            Next

            ' One selected row takes this path, which reads the id and kind from row iFrom and
            ' returns with a message on a memo conflict; two or more rows take the ElseIf path
            ' further down.
            If iTotCount = 1 Then

                sMsg = "선택한 항목을 복원합니다." & vbCrLf & vbCrLf & "복원하시겠습니까?"

                NewBtn = MsgBox(sMsg, vbQuestion + vbYesNo, "복원")

                ' Answering No returns before any database work, and Finally then clears the
                ' flags.
                If NewBtn = vbNo Then Exit Sub

                ' Column 0 holds the record id used in every WHERE clause of this branch.
                sID = Trim(GrdRecycle.Item(0, iFrom).Value)

                If Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then

                    If Db_Open_Plag = False Then DbOpen()

                    sSql = "Select f_id, f_년월일, f_연결문자 from T_Task where str(f_id) = '" & Str(sID) & "'"

                    rs_Tmp1 = db.ExecuteReader(sSql)

                    ' A schedule row whose id is not found in T_Task is left unchanged.
                    If rs_Tmp1.Read = True Then

                        ' A row with an empty f_연결문자 skips the link check and only has its flag
                        ' cleared in the Else below.
                        If Trim(rs_Tmp1.Item("f_연결문자")) <> "" Then

                            srs1 = Trim(rs_Tmp1.Item("f_연결문자"))
                            srs2 = Trim(rs_Tmp1.Item("f_년월일"))

                            '//반복설정된 것을 수정하면서 '년월일'이 변경되거나 '연결문자'가 변경된 것이 있으면 다음 프로그램을 실행한다.
                            '//연결문자의 년월일이 다른 데이타와 충돌이 되면 연결문자는 충돌되지 않도록 일을 하고
                            '//년월일은 중복되게 만들어 동일한 일에 2건이 나타났다가 다시 수정하면 한건만 남게된다.
                            '//이리되면 동일한 항목에 중복된 데이타가 많이 발생성하므로
                            '//충돌이 날때마다 년월일을 변경해주고 연결문자도 충돌되는지 않도록 한다.

                            sSql = "Select f_년월일 from T_Task where f_연결문자 = '" & Replace(srs1, "'", "''") & "' and f_삭제여부 = '0'"
                            rs_Tmp1 = db.ExecuteReader(sSql)

                            ' A collision is possible only when at least one row with the same
                            ' link is live (f_삭제여부 = '0'); with none, the flag is cleared and the
                            ' link is left as it is.
                            If rs_Tmp1.Read = True Then

                                sSql = "select max(f_년월일) from T_Task where f_연결문자 = '" & Replace(srs1, "'", "''") & "' and f_삭제여부 = '0'"
                                srsMax = db.ExecuteScalar(sSql)

                                ' Val compares the two date strings as numbers, so eight-digit
                                ' year-month-day values order correctly; an equal or smaller date
                                ' keeps the existing link.
                                If Val(srs2) > Val(srsMax) Then '//'년월일'이 변경되고 기존의 년월일보다 크면 변경된 '년월일'월 사용하여 '연결문자'를 만든다.

                                    Dim srs3, srs4 As String

                                    ' Keeps the first 20 characters of the old link and appends
                                    ' the item's 8-character date, taken as characters 1-4, 5-6
                                    ' and 7-8. Example: link 'AAAAAAAAAAAAAAAAAAAABBBBBBBB' with
                                    ' f_년월일 '12345678' becomes 'AAAAAAAAAAAAAAAAAAAA12345678'.
                                    srs3 = Mid(srs1, 1, 20) & Mid(srs2, 1, 4) & Mid(srs2, 5, 2) & Mid(srs2, 7, 2)

                                    ' The WHERE clause has no f_삭제여부 condition, so every row
                                    ' carrying the old link, whatever its flag and including this
                                    ' item, is given the new link.
                                    sSqL = "Update T_Task set f_연결문자 = '" & Replace(srs3, "'", "''") & "'where f_연결문자 = '" & Replace(srs1, "'", "''") & "'"

                                    iRetu = db.ExecuteNonQuery(sSqL)

                                    '//일정자료의 '연결문자'를 '년월일'을 포함한 '연결문자'로 수정한다.

                                    sSql = "Update T_Task set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                    ' The flag is cleared after the link update, so the restored
                                    ' row already carries the new link when it becomes live.
                                    iRetu = db.ExecuteNonQuery(sSql)

                                Else
                                    sSql = "Update T_Task set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                    iRetu = db.ExecuteNonQuery(sSql)

                                End If

                            Else
                                sSql = "Update T_Task set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                iRetu = db.ExecuteNonQuery(sSql)

                            End If

                            rs_Tmp1.Close()

                        Else

                            sSql = "Update T_Task set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                            iRetu = db.ExecuteNonQuery(sSql)

                        End If


                    End If

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then

                    ' To-do, address and special-day kinds have no conflict check; their flag is
                    ' simply cleared by id.
                    sSql = "Update T_Todotask set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                    iRetu = db.ExecuteNonQuery(sSql)

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일메모" Then

                    ' Builds an eight-character key from the date column by taking characters 1-4,
                    ' 6-7 and 9-10, which drops the separators; a value shaped 'YYYY-MM-DD' gives
                    ' 'YYYYMMDD'.
                    sResult = Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 1, 4)) & _
                                    Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 6, 2)) & _
                                    Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 9, 2))

                    sSql = "Select f_id from T_Daymemo where f_년월일 = '" & sResult & "' and f_삭제여부 = '0'"

                    rs_Tmp1 = db.ExecuteReader(sSql)

                    ' Only one live day memo per f_년월일 is allowed here. If one exists, this path
                    ' closes the reader, shows a message and returns without restoring anything.
                    If rs_Tmp1.Read = True Then

                        rs_Tmp1.Close()

                        sMsg = "동일한 일자에 이미 일 메모가 저장되어 있어 복원할 수 없습니다."

                        MsgBox(sMsg)

                        Exit Sub
                    Else

                        rs_Tmp1.Close()

                        sSql = "Update T_Daymemo set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                        iRetu = db.ExecuteNonQuery(sSql)

                    End If

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "월메모" Then

                    ' The month key uses characters 1-4 and 6-7 of the same column, so a value
                    ' starting 'YYYY-MM' gives 'YYYYMM'.
                    sResult = Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 1, 4)) & _
                                    Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value, 6, 2))

                    sSql = "Select f_id from T_Monthmemo where f_년월 = '" & sResult & "' and f_삭제여부 = '0'"

                    rs_Tmp1 = db.ExecuteReader(sSql)

                    ' As with day memos, an existing live memo for the same f_년월 blocks the
                    ' restore and ends the method.
                    If rs_Tmp1.Read = True Then

                        rs_Tmp1.Close()

                        sMsg = "동일한 월에 새로저장된 메모가 있어 복원할 수 없습니다."

                        MsgBox(sMsg)

                        Exit Sub
                    Else

                        rs_Tmp1.Close()

                        sSql = "Update T_Monthmemo set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                        iRetu = db.ExecuteNonQuery(sSql)

                    End If

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "주소록" Then

                    sSql = "Update T_Juso set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                    iRetu = db.ExecuteNonQuery(sSql)

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "특기" Then

                    sSql = "Update T_Holiday set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                    iRetu = db.ExecuteNonQuery(sSql)

                ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "메모관리" Then

                    '//메모가 소속된 철이 삭제여부가 0이면 복원하고 다음철이 삭제된 상태이면 소속메모를 '임시저장메모'철에 포함시킨다.

                    sSql = "Select f_id,f_메모철코드 from T_Memo where str(f_id) = '" & Str(sID) & "'"

                    rs_Tmp1 = db.ExecuteReader(sSql)

                    If rs_Tmp1.Read = True Then

                        ' The match is on f_메모철코드 alone; any folder row found with that code,
                        ' whatever its own f_삭제여부, lets the memo be restored in place.
                        sSql = "Select f_id from T_MemoChul where f_메모철코드 = '" + rs_Tmp1.Item("f_메모철코드") + "'"

                        rs_Tmp2 = db.ExecuteReader(sSql)

                        If rs_Tmp2.Read = True Then

                            '소속메모의 철 삭제가 0이면 메모만 복원한다.

                            sSql = "Update T_Memo set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                            iRetu = db.ExecuteNonQuery(sSql)

                            rs_Tmp2.Close()

                        Else

                            rs_Tmp2.Close()

                            '//'임시저장메모' 철을 찾는다. 이철은 최초 1건만 존재한다.

                            sSql = "Select f_id, f_메모철코드 from T_MemoChul where f_메모철제목 = '" & "휴지통복원메모" & "'"

                            ' Reuses the first folder titled 휴지통복원메모 when one exists, so repeated
                            ' restores share the same fallback folder.
                            rs_Tmp2 = db.ExecuteReader(sSql)

                            If rs_Tmp2.Read = False Then

                                rs_Tmp2.Close()

                                sSql = "Select f_메모코드증가번호 from T_JusoOption"

                                rs_옵션 = db.ExecuteReader(sSql)

                                If rs_옵션.Read = True Then

                                    '//메모증가번호를 갖고와서 1을 더하여 저장하고 다시 업데이트한다.

                                    tstrMemoCode = Trim(Str(Val(rs_옵션.Item("f_메모코드증가번호")) + 1))

                                    ' The counter is read as a number, incremented and trimmed of
                                    ' the leading space that Str adds to positive values; a stored
                                    ' '41' gives tstrMemoCode '42' and folder code 'M42'.
                                    tstrChulID = "M" & tstrMemoCode

                                End If

                                rs_옵션.Close()

                                mstrMemoChul = "insert into T_MemoChul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용,f_삭제여부)" & _
                                           "values ('" & tstrChulID & "','" & "휴지통복원메모" & "','" & "0" & "','" & "" & "','0')"

                                ' The new fallback folder is inserted live, with parent '0' and
                                ' empty content.
                                iRetu = db.ExecuteNonQuery(mstrMemoChul)

                                mstrMemoChul = "Update T_JusoOption set f_메모코드증가번호 = '" & tstrMemoCode & "'"

                                ' The incremented counter is written back after the insert so the
                                ' next generated folder code does not reuse this one. The
                                ' statement has no WHERE clause, so every T_JusoOption row
                                ' receives the value.
                                iRetu = db.ExecuteNonQuery(mstrMemoChul)

                            Else

                                ' An existing fallback folder supplies its own code, and the
                                ' counter is left unchanged.
                                tstrChulID = Trim(rs_Tmp2.Item("f_메모철코드"))

                                rs_Tmp2.Close()

                            End If

                            '//소속메모의 철 삭제가 1이면 메모를 '임시저장메모'철로 변경하고 복원한다.

                            srs1 = "Update T_Memo set f_삭제여부 = '0',f_메모철코드 = '" & tstrChulID & "'where str(f_id) = '" & Str(sID) & "'"

                            ' Moves the memo into the fallback folder and clears its flag in a
                            ' single statement.
                            iRetu = db.ExecuteNonQuery(srs1)


                        End If
                        rs_Tmp2.Close()

                    End If

                    rs_Tmp1.Close()

                End If

            ElseIf iTotCount > 1 Then

                ' Recomputes the same bounds and index list as at the top of the method, which
                ' gives the same result while the selection is unchanged.
                iFrom = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                iTo = GrdRecycle.Rows.GetLastRow(DataGridViewElementStates.Selected)

                ReDim iSelRow(iTotCount - 1)

                iRowCnt = 0
                iRowCnt_plus = -1

                For i = iFrom To iFrom + iTotCount - 1

                    If iRowCnt = -1 Then Exit For

                    iRowCnt_plus = GrdRecycle.Rows.GetNextRow(iRowCnt_plus, DataGridViewElementStates.Selected)

                    iSelRow(iRowCnt) = iRowCnt_plus

                    iRowCnt = iRowCnt + 1

                Next
                

                sMsg = "선택하신  " & iTotCount & "개의 항목을 복원합니다." & vbCrLf & vbCrLf & "복원하시겠습니까?"

                NewBtn = MsgBox(sMsg, vbQuestion + vbYesNo, "복원")

                ' Any answer other than Yes reaches the inner Else and returns with nothing
                ' changed.
                If NewBtn = vbYes Then

                    If Db_Open_Plag = False Then DbOpen()

                    For i = 0 To iTotCount - 1

                        ' Each pass reads the id and kind from its own selected row through
                        ' iSelRow, so selections that are not adjacent are still handled.
                        sID = Trim(GrdRecycle.Item(0, iSelRow(i)).Value)

                        ' The schedule handling repeats the single-row logic for each row. A link
                        ' rewritten while handling one row is already in place when a later row in
                        ' the same loop is handled.
                        If Trim(GrdRecycle.Item(sht항목종류칼럼위치, iSelRow(i)).Value) = "일정" Then

                            sSql = "Select f_id, f_년월일, f_연결문자 from T_Task where str(f_id) = '" & Str(sID) & "'"

                            rs_Tmp1 = db.ExecuteReader(sSql)

                            If rs_Tmp1.Read = True Then

                                If Trim(rs_Tmp1.Item("f_연결문자")) <> "" Then

                                    srs1 = Trim(rs_Tmp1.Item("f_연결문자"))
                                    srs2 = Trim(rs_Tmp1.Item("f_년월일"))

                                    '//반복설정된 것을 수정하면서 '년월일'이 변경되거나 '연결문자'가 변경된 것이 있으면 다음 프로그램을 실행한다.
                                    '//연결문자의 년월일이 다른 데이타와 충돌이 되면 연결문자는 충돌되지 않도록 일을 하고
                                    '//년월일은 중복되게 만들어 동일한 일에 2건이 나타났다가 다시 수정하면 한건만 남게된다.
                                    '//이리되면 동일한 항목에 중복된 데이타가 많이 발생성하므로
                                    '//충돌이 날때마다 년월일을 변경해주고 연결문자도 충돌되는지 않도록 한다.

                                    sSql = "Select f_년월일 from T_Task where f_연결문자 = '" & Replace(srs1, "'", "''") & "' and f_삭제여부 = '0'"
                                    rs_Tmp1 = db.ExecuteReader(sSql)

                                    If rs_Tmp1.Read = True Then

                                        sSql = "select max(f_년월일) from T_Task where f_연결문자 = '" & Replace(srs1, "'", "''") & "' and f_삭제여부 = '0'"
                                        srsMax = db.ExecuteScalar(sSql)

                                        If Val(srs2) > Val(srsMax) Then '//'년월일'이 변경되고 기존의 년월일보다 크면 변경된 '년월일'월 사용하여 '연결문자'를 만든다.

                                            Dim srs3, srs4 As String

                                            srs3 = Mid(srs1, 1, 20) & Mid(srs2, 1, 4) & Mid(srs2, 5, 2) & Mid(srs2, 7, 2)

                                            sSqL = "Update T_Task set f_연결문자 = '" & Replace(srs3, "'", "''") & "'where f_연결문자 = '" & Replace(srs1, "'", "''") & "'"

                                            iRetu = db.ExecuteNonQuery(sSqL)

                                            '//일정자료의 '연결문자'를 '년월일'을 포함한 '연결문자'로 수정한다.

                                            sSql = "Update T_Task set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                            iRetu = db.ExecuteNonQuery(sSql)

                                        Else
                                            sSql = "Update T_Task set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                            iRetu = db.ExecuteNonQuery(sSql)

                                        End If

                                    Else
                                        sSql = "Update T_Task set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                        iRetu = db.ExecuteNonQuery(sSql)

                                    End If

                                    rs_Tmp1.Close()

                                Else

                                    sSql = "Update T_Task set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                    iRetu = db.ExecuteNonQuery(sSql)

                                End If

                            End If

                        ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, iSelRow(i)).Value) = "추진" Then

                            sSql = "Update T_Todotask set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                            iRetu = db.ExecuteNonQuery(sSql)

                        ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, iSelRow(i)).Value) = "일메모" Then

                            sResult = Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, iSelRow(i)).Value, 1, 4)) & _
                                        Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, iSelRow(i)).Value, 6, 2)) & _
                                        Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, iSelRow(i)).Value, 9, 2))

                            sSql = "Select f_id from T_Daymemo where f_년월일 = '" & sResult & "' and f_삭제여부 = '0'"

                            rs_Tmp1 = db.ExecuteReader(sSql)

                            ' A conflict does not stop the loop here. A dated line is appended to
                            ' smsg0 and the remaining rows are still processed.
                            If rs_Tmp1.Read = True Then

                                rs_Tmp1.Close()

                                ' Splits the 'YYYYMMDD' key back into year, month and day
                                ' (characters 1-4, 5-6 and 7-8) for the message line.
                                smsg0 = smsg0 & Mid(sResult, 1, 4) & "년 " & Mid(sResult, 5, 2) & "월 " & Mid(sResult, 7, 2) & "일에 일메모가 이미 새롭게 저장되어 있어 복원할 수 없습니다." & vbCrLf
                            Else

                                rs_Tmp1.Close()

                                sSql = "Update T_Daymemo set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                iRetu = db.ExecuteNonQuery(sSql)

                            End If

                        ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, iSelRow(i)).Value) = "월메모" Then

                            sResult = Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, iSelRow(i)).Value, 1, 4)) & _
                                        Trim(Mid(GrdRecycle.Item(sht항목일자칼럼위치, iSelRow(i)).Value, 6, 2))

                            sSql = "Select f_id from T_Monthmemo where f_년월 = '" & sResult & "' and f_삭제여부 = '0'"

                            rs_Tmp1 = db.ExecuteReader(sSql)

                            If rs_Tmp1.Read = True Then

                                rs_Tmp1.Close()

                                ' Same collect-and-continue handling as for day memos, using the
                                ' six-character year-month key.
                                smsg0 = smsg0 & Mid(sResult, 1, 4) & "년 " & Mid(sResult, 5, 2) & "월에 월메모가 이미 새롭게 저장되어 있어 복원할 수 없습니다." & vbCrLf
                            Else

                                rs_Tmp1.Close()

                                sSql = "Update T_Monthmemo set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                iRetu = db.ExecuteNonQuery(sSql)

                            End If

                        ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, iSelRow(i)).Value) = "주소록" Then

                            sSql = "Update T_Juso set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                            iRetu = db.ExecuteNonQuery(sSql)

                        ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, iSelRow(i)).Value) = "특기" Then

                            sSql = "Update T_Holiday set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                            iRetu = db.ExecuteNonQuery(sSql)

                        ElseIf Trim(GrdRecycle.Item(sht항목종류칼럼위치, iSelRow(i)).Value) = "메모관리" Then

                            '//메모가 소속된 철이 삭제여부가 0이면 복원하고 다음철이 삭제된 상태이면 소속메모를 '임시저장메모'철에 포함시킨다.

                            sSql = "Select f_id,f_메모철코드 from T_Memo where str(f_id) = '" & Str(sID) & "'"

                            rs_Tmp1 = db.ExecuteReader(sSql)

                            If rs_Tmp1.Read = True Then

                                ' Same folder lookup as in the single-row path: a folder found by
                                ' code means the memo is restored where it is.
                                sSql = "Select f_id from T_MemoChul where f_메모철코드 = '" + rs_Tmp1.Item("f_메모철코드") + "'"

                                rs_Tmp2 = db.ExecuteReader(sSql)

                                If rs_Tmp2.Read = True Then

                                    '소속메모의 철 삭제가 0이면 메모만 복원한다.

                                    sSql = "Update T_Memo set f_삭제여부 = '0'where str(f_id) = '" & Str(sID) & "'"

                                    iRetu = db.ExecuteNonQuery(sSql)

                                Else

                                    rs_Tmp2.Close()

                                    '//'임시저장메모' 철을 찾는다. 이철은 최초 1건만 존재한다.

                                    sSql = "Select f_id, f_메모철코드 from T_MemoChul where f_메모철제목 = '" & "휴지통복원메모" & "'"

                                    rs_Tmp2 = db.ExecuteReader(sSql)

                                    ' When no fallback folder exists, one is created from the
                                    ' counter in T_JusoOption. tstrChulID keeps its value across
                                    ' passes, and a later pass finds the new folder by its title.
                                    If rs_Tmp2.Read = False Then

                                        rs_Tmp2.Close()

                                        sSql = "Select f_메모코드증가번호 from T_JusoOption"

                                        rs_옵션 = db.ExecuteReader(sSql)

                                        If rs_옵션.Read = True Then

                                            '//메모증가번호를 갖고와서 1을 더하여 저장하고 다시 업데이트한다.

                                            tstrMemoCode = Trim(Str(Val(rs_옵션.Item("f_메모코드증가번호")) + 1))

                                            tstrChulID = "M" & tstrMemoCode

                                        End If

                                        rs_옵션.Close()

                                        mstrMemoChul = "insert into T_MemoChul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용,f_삭제여부)" & _
                                                   "values ('" & tstrChulID & "','" & "휴지통복원메모" & "','" & "0" & "','" & "" & "','0')"

                                        iRetu = db.ExecuteNonQuery(mstrMemoChul)

                                        mstrMemoChul = "Update T_JusoOption set f_메모코드증가번호 = '" & tstrMemoCode & "'"

                                        iRetu = db.ExecuteNonQuery(mstrMemoChul)

                                    Else

                                        tstrChulID = Trim(rs_Tmp2.Item("f_메모철코드"))

                                        rs_Tmp2.Close()

                                    End If

                                    '//소속메모의 철 삭제가 1이면 메모를 '임시저장메모'철로 변경하고 복원한다.

                                    srs1 = "Update T_Memo set f_삭제여부 = '0',f_메모철코드 = '" & tstrChulID & "'where str(f_id) = '" & Str(sID) & "'"

                                    iRetu = db.ExecuteNonQuery(srs1)

                                End If

                                rs_Tmp2.Close()

                            End If

                            rs_Tmp1.Close()

                        End If
                    Next
                Else
                    Exit Sub
                End If

            Else
                Exit Sub
            End If

            ' Conflict lines from the multi-row loop are shown together once all rows have been
            ' processed; the single-row path returns before reaching this point when it finds a
            ' conflict.
            If smsg0 <> "" Then
                MsgBox(smsg0)
            End If

            ' Reloads the grid, so the old row indexes no longer point at the same items; iFrom is
            ' used afterwards only to place the new selection.
            GrdRecycle조회()

            If GrdRecycle.Rows.Count.ToString > 0 Then

                ' The flag is raised while the old selection is cleared and lowered before the new
                ' row is selected, so only the new selection is made with it False.
                GrdSelectChangeStop = True
                GrdRecycle.ClearSelection()
                GrdSelectChangeStop = False

                ' Selects the row just above the old first selection so the highlight stays near
                ' where the user was. An iFrom of 0 becomes 1 so that row 0 is chosen; a first
                ' selected row of 5 selects row 4.
                If iFrom = 0 Then
                    iFrom = iFrom + 1
                End If

                GrdRecycle.Rows(iFrom - 1).Selected = True

                ' Scrolls the chosen row to the top of the grid only when it is not already
                ' visible.
                If GrdRecycle.Rows(iFrom - 1).Displayed = False Then
                    GrdRecycle.FirstDisplayedScrollingRowIndex = iFrom - 1
                End If

            End If

            frmMain.grd오늘알람조회()  '//오늘알람을 갱신합니다.

            ' iTotCount is reused to hold the value returned by TotGunsu조회, which the label then
            ' shows.
            iTotCount = TotGunsu조회()

            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & iTotCount


        Catch ex As Exception

            ' Any exception ends the method at this point and shows its message with the form
            ' title as caption; Finally still runs afterwards.
            MsgBox(ex.Message, vbOKOnly + vbExclamation, Me.Text)

        Finally
            ' Runs on every exit, including the early Exit Sub returns inside Try, so both flags
            ' are always cleared when the method ends.
            bln삭제중 = False
            GrdSelectChangeStop = False
        End Try

    End Sub

End Class
