' Fills the GrdFind grid with schedule rows from T_Task that match the search options on the form,
' reading the data through OleDb data readers. The method first picks one SELECT from a tree of
' choices: normal or Mnu반복일정한건 mode, all categories or one looked-up category code, completed,
' uncompleted or keyword search, and a date range, an upper date only or no date limit. It then
' reads the main reader row by row and builds each grid row's text. Extra values such as the
' category name, later linked rows and participant names come from short nested queries on the
' readers rs2 and rs3, each closed before the next lookup. In Mnu반복일정한건 mode, rows that share a
' f_연결문자 value are reduced to the first one read.
Imports System.Data.OleDb

Partial Public Class frmFind
    Inherits Form

    ''' <summary>
    ''' Only adds rows and never clears GrdFind, so any earlier rows stay unless the grid is emptied
    ''' before the call. In keyword mode it reads the search terms from strFind1, strFind2 and
    ''' strFind3, which must already hold the user's input.
    ''' </summary>
    Private Sub Grid일정조회() '일정은 2번째 칼럼

        ' The three readers are declared outside Try so that Finally can close whichever ones a
        ' failure leaves open. rs holds the main result for the whole loop, while rs2 and rs3 are
        ' opened and closed inside it for lookups.
        Dim rs As OleDbDataReader = Nothing, rs2 As OleDbDataReader = Nothing, rs3 As OleDbDataReader = Nothing

        Try
            ' These variables hold the text of one grid row and are reused on every loop pass
            ' rather than re-declared per row.
            Dim hanname, dayname, stime, etime, stitle, sday, sname, scolor As String
            Dim sprice, sguest, schuldday, sopendayyn, sbell, sbells, sreddayyn, scolors, skradd, sgro, sfil, s참여자 As String
            Dim sCode, tmpday2, tmpname, ssday, seday As String

            ' These are only starting values. stime and etime are assigned inside the loop only
            ' when the hour matches one of the time branches, so an hour above 23 leaves the text
            ' from the previous row in place.
            stime = ""
            etime = ""
            sbell = ""
            hanname = ""
            sfil = ""
            sopendayyn = ""
            sreddayyn = ""
            sprice = ""
            sguest = ""
            sname = ""
            skradd = ""
            scolors = ""
            scolor = ""
            tmpday2 = ""
            sCode = ""
            ' tmpname remembers the last f_연결문자 value shown in Mnu반복일정한건 mode. Because it starts
            ' empty, the first linked row always differs from it and is shown.
            tmpname = ""

            ' Opens the connection through DbOpen only when the Db_Open_Plag flag says it is not
            ' yet open, so repeated searches reuse the same connection.
            If Db_Open_Plag = False Then DbOpen()

            ' When unchecked, every matching row is listed. When checked, the queries below add
            ' f_연결문자 as the first sort key so the loop can reduce each linked series to one row.
            If Mnu반복일정한건.Checked = False Then

                ' Index 0 of the category combo means no category filter, so none of the queries
                ' in this branch compare f_카테고리.
                If cmb일정카테고리.SelectedIndex = 0 Then  '전체조회

                    ' There are three search kinds: rows whose f_완료 is not '0', rows whose f_완료 is
                    ' '0', and a keyword search on f_일정내용 when neither radio button is checked.
                    If rbtn완료검색.Checked = True Then

                        If chk이전까지.Checked = True Then
                            ' Builds an eight-digit yyyyMMdd text from the picker. Month 3 and day
                            ' 7 become "03" and "07", so every value has the same width and text
                            ' comparison in SQL follows date order.
                            ssday = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ' With chk이전까지 only an upper bound is used, and <= keeps the chosen
                            ' day itself. Every query also requires f_삭제여부 = '0' and sorts by
                            ' date, then time.
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & ssday & "' and f_완료 <> '0' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            ' The range is inclusive at both ends. If the first picker is later
                            ' than the last one, no row can satisfy both bounds and the grid gets
                            ' no new rows.
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_완료 <> '0' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If


                    ElseIf rbtn미완료검색.Checked = True Then

                        If chk이전까지.Checked = True Then
                            ssday = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ' Same shape as the completed search, except that it keeps only rows
                            ' whose f_완료 equals '0'.
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & ssday & "' and f_완료 = '0' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_완료 = '0' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If

                    Else
                        ' With chk전체검색 checked, the keyword search ignores both date pickers and
                        ' scans every non-deleted row.
                        If chk전체검색.Checked = True Then
                            ' The number of terms is chosen by testing strFind3 first. So a third
                            ' term with an empty second term still builds three LIKE clauses, and
                            ' the empty one becomes '%%', which matches any non-null content.
                            If strFind3 <> "" Then
                                ' Each term has its single quotes doubled so it stays inside the
                                ' SQL string literal. All LIKE clauses are joined with AND, so
                                ' terms "a" and "b" match content that holds both, in any order
                                ' and position.
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind3, "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            ElseIf strFind2 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            Else
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            End If
                        Else
                            ' Without chk전체검색, the keyword search is also limited to the inclusive
                            ' yyyyMMdd range taken from the two pickers.
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            If strFind3 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind3, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            ElseIf strFind2 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            Else
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            End If
                        End If
                    End If

                Else

                    ' The category branch checks the connection again before its own lookup query.
                    If Db_Open_Plag = False Then DbOpen()
                    ' Looks up the category code by the trimmed combo text among the T_Categori
                    ' rows whose f_소속 is '일정'. Quotes in the name are doubled as in the keyword
                    ' terms.
                    rs = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb일정카테고리.Text), "'", "''") & "'")
                    ' Only the first matching row is read. A duplicate name therefore resolves to
                    ' whichever row the reader returns first.
                    If rs.Read Then
                        sCode = rs("f_코드")
                    Else
                        ' When no category has that name, the code "i0" is used, and the queries
                        ' below filter f_카테고리 on that value.
                        sCode = "i0"
                    End If
                    ' The lookup reader must be closed here because rs is reassigned to the main
                    ' query right after.
                    rs.Close()

                    If rbtn완료검색.Checked = True Then

                        If chk이전까지.Checked = True Then
                            ssday = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ' Same queries as the all-category branch, with f_카테고리 = sCode added
                            ' to every one. sCode comes from the database, not the user, and is
                            ' inserted without quote doubling.
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & ssday & "' and f_완료 <> '0' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_완료 <> '0' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If


                    ElseIf rbtn미완료검색.Checked = True Then

                        If chk이전까지.Checked = True Then
                            ssday = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & ssday & "' and f_완료 = '0' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_완료 = '0' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                        End If
                    Else

                        ' The keyword choices here mirror the all-category branch: no date limit
                        ' with chk전체검색, otherwise the picker range, and one to three terms.
                        If chk전체검색.Checked = True Then
                            If strFind3 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind3, "'", "''") & "%' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            ElseIf strFind2 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            Else
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            End If

                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            If strFind3 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind3, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            ElseIf strFind2 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            Else
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_년월일, f_시분초")
                            End If
                        End If
                    End If

                End If


            Else  '반복일정 한건만

                ' Mnu반복일정한건 mode repeats the same choice tree. The only change is the sort order,
                ' which now starts with f_연결문자.
                If cmb일정카테고리.SelectedIndex = 0 Then  '전체조회

                    If rbtn완료검색.Checked = True Then

                        If chk이전까지.Checked = True Then
                            ssday = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            ' Sorting by f_연결문자 first makes rows of the same series arrive one
                            ' after another, earliest date and time first. The tmpname check in
                            ' the loop relies on this grouping to keep only the first row of each
                            ' series.
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & ssday & "' and f_완료 <> '0' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_완료 <> '0' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If

                    ElseIf rbtn미완료검색.Checked = True Then

                        If chk이전까지.Checked = True Then
                            ssday = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & ssday & "' and f_완료 = '0' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_완료 = '0' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If

                    Else
                        If chk전체검색.Checked = True Then
                            If strFind3 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind3, "'", "''") & "%' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            ElseIf strFind2 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            Else
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            End If
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            If strFind3 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind3, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            ElseIf strFind2 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            Else
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            End If
                        End If
                    End If

                Else

                    ' The category lookup in this mode works the same way as the one for normal
                    ' mode, including the "i0" fallback.
                    If Db_Open_Plag = False Then DbOpen()
                    rs = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb일정카테고리.Text), "'", "''") & "'")
                    If rs.Read Then
                        sCode = rs("f_코드")
                    Else
                        sCode = "i0"
                    End If
                    rs.Close()

                    ' The completed, uncompleted and keyword queries below add the category filter
                    ' and keep f_연결문자 as the first sort key.
                    If rbtn완료검색.Checked = True Then

                        If chk이전까지.Checked = True Then
                            ssday = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & ssday & "' and f_완료 <> '0' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_완료 <> '0' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If


                    ElseIf rbtn미완료검색.Checked = True Then

                        If chk이전까지.Checked = True Then
                            ssday = dtp이전까지.Value.Year & Format(dtp이전까지.Value.Month, "00") & Format(dtp이전까지.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 <= '" & ssday & "' and f_완료 = '0' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            rs = db.ExecuteReader("Select * from T_Task where f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_완료 = '0' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                        End If


                    Else

                        If chk전체검색.Checked = True Then
                            If strFind3 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind3, "'", "''") & "%' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            ElseIf strFind2 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            Else
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            End If

                        Else
                            ssday = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                            seday = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")
                            If strFind3 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind3, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            ElseIf strFind2 <> "" Then
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_일정내용 like '%" & Replace(strFind2, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            Else
                                rs = db.ExecuteReader("Select * from T_Task where f_일정내용 like '%" & Replace(strFind1, "'", "''") & "%' and f_년월일 >= '" & ssday & "' and f_년월일 <= '" & seday & "' and f_카테고리 = '" & sCode & "' and f_삭제여부 = '0' order by f_연결문자, f_년월일, f_시분초")
                            End If
                        End If
                    End If

                End If


            End If


            ' Every branch above assigns rs before this loop, so the main reader is always open
            ' here. Each pass turns one T_Task row into at most one grid row.
            Do While rs.Read

                ' In normal mode, every row read becomes a grid row.
                If Mnu반복일정한건.Checked = False Then


                    ' Rows with f_하루종일 equal to "1" get empty start and end texts.
                    If Trim(rs("f_하루종일")) = "1" Then
                        stime = ""
                        etime = ""
                    Else
                        ' The first two characters of f_시분초 give the hour, and characters 3 to 4
                        ' give the minutes. "0930" becomes "오전9:30", "1200" becomes "오후12:00",
                        ' "1545" gives hour 15 minus 12 and so "오후3:45", and "0005" becomes
                        ' "오전12:05". Val of non-numeric text is 0, so that text falls into the
                        ' last case.
                        If Val(Mid(rs("f_시분초"), 1, 2)) >= 1 And Val(Mid(rs("f_시분초"), 1, 2)) <= 11 Then
                            stime = "오전" & Val(Mid(rs("f_시분초"), 1, 2)) & ":" & Mid(rs("f_시분초"), 3, 2)
                        ElseIf Val(Mid(rs("f_시분초"), 1, 2)) = 12 Then
                            stime = "오후" & "12:" & Mid(rs("f_시분초"), 3, 2)
                        ElseIf Val(Mid(rs("f_시분초"), 1, 2)) >= 13 And Val(Mid(rs("f_시분초"), 1, 2)) <= 23 Then
                            stime = "오후" & Val(Mid(rs("f_시분초"), 1, 2)) - 12 & ":" & Mid(rs("f_시분초"), 3, 2)
                        ElseIf Val(Mid(rs("f_시분초"), 1, 2)) = 0 Then
                            stime = "오전" & "12:" & Mid(rs("f_시분초"), 3, 2)
                        End If


                        ' f_종료시간 goes through the same hour rules as the start time.
                        If Val(Mid(rs("f_종료시간"), 1, 2)) >= 1 And Val(Mid(rs("f_종료시간"), 1, 2)) <= 11 Then
                            etime = "오전" & Val(Mid(rs("f_종료시간"), 1, 2)) & ":" & Mid(rs("f_종료시간"), 3, 2)
                        ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) = 12 Then
                            etime = "오후" & "12:" & Mid(rs("f_종료시간"), 3, 2)
                        ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) >= 13 And Val(Mid(rs("f_종료시간"), 1, 2)) <= 23 Then
                            etime = "오후" & Val(Mid(rs("f_종료시간"), 1, 2)) - 12 & ":" & Mid(rs("f_종료시간"), 3, 2)
                        ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) = 0 Then
                            etime = "오전" & "12:" & Mid(rs("f_종료시간"), 3, 2)
                        End If
                    End If

                    ' Inserts dots after the fourth and sixth characters, so an eight-character
                    ' yyyyMMdd value becomes yyyy.MM.dd.
                    sday = Mid(rs("f_년월일"), 1, 4) & "." & Mid(rs("f_년월일"), 5, 2) & "." & Mid(rs("f_년월일"), 7, 2)
                    ' Year, month and day are read back from sday at positions 1 to 4, 6 to 7 and
                    ' 9 to 10, which skips the dots just inserted. The result of Yoil is then
                    ' placed in parentheses after the date.
                    dayname = Yoil(Val(Mid(sday, 1, 4)), Val(Mid(sday, 6, 2)), Val(Mid(sday, 9, 2)))
                    sday = sday & "(" & dayname & ")"

                    ' Only a setting that reads exactly "True" after trimming flattens the text.
                    ' The default here is "", so when the key is missing, normal mode keeps line
                    ' breaks, while both Mnu반복일정한건 paths use the default "True" and flatten them.
                    If Trim(ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "")) = "True" Then
                        ' CR and LF are each replaced separately, so a CRLF pair becomes two
                        ' spaces.
                        stitle = Replace(rs("f_일정내용"), vbCr, " ")
                        stitle = Replace(stitle, vbLf, " ")
                    Else
                        stitle = rs("f_일정내용")
                    End If

                    ' sbells is "Yes" whenever f_이전예고일 is anything but "0" after trimming. sbell
                    ' is "Yes" only when f_알람유무 is exactly "1".
                    If Trim(rs("f_이전예고일")) <> "0" Then sbells = "Yes" Else sbells = ""
                    If Trim(rs("f_알람유무")) = "1" Then sbell = "Yes" Else sbell = ""
                    ' For any f_완료 other than "0", characters 3 to 4, 5 to 6 and 7 to 8 are joined
                    ' with dots. A non-empty schuldday later also decides the row color.
                    If Trim(rs("f_완료")) <> "0" Then
                        schuldday = Mid(rs("f_완료"), 3, 2) & "." & Mid(rs("f_완료"), 5, 2) & "." & Mid(rs("f_완료"), 7, 2)
                        ' T_Option is queried again for each such row, and only its first row is
                        ' read.
                        rs2 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                        If rs2.Read Then
                            scolors = rs2("f_완료시글자색")
                        End If
                        rs2.Close()
                    Else
                        schuldday = ""
                    End If

                    ' If the category code has no matching row, hanname and sfil are left empty.
                    rs2 = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" + rs("f_카테고리") + "'")

                    ' The category name fills the grid's category column.
                    If rs2.Read Then
                        hanname = rs2("f_이름")
                        sfil = Trim(rs2("f_필터"))
                    Else
                        hanname = ""
                        sfil = ""
                    End If
                    ' rs2 is closed after every lookup so it can be reused for the next nested
                    ' query on the same row.
                    rs2.Close()

                    skradd = ""
                    sgro = ""

                    ' Only rows with a non-blank f_연결문자 get link text and the sgro marker. Other
                    ' rows keep both empty, because both were reset just above.
                    If Trim(rs("f_연결문자")) <> "" Then
                        ' Characters 23 to 28 of f_연결문자 are shown as three two-character groups
                        ' joined by dots. A shorter value gives shorter or empty groups, because
                        ' Mid returns what is available.
                        skradd = Mid(rs("f_연결문자"), 23, 2) & "." & Mid(rs("f_연결문자"), 25, 2) & "." & Mid(rs("f_연결문자"), 27, 2)
                        ' Looks for non-deleted rows in the same series with a strictly later
                        ' f_년월일. The strict > excludes the current row and any other row on the
                        ' same day.
                        rs2 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + rs("f_년월일") + "' and f_연결문자 = '" + rs("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")

                        ' sgro becomes "Y" only when no later row of the series remains, which
                        ' marks the last remaining occurrence.
                        If rs2.Read Then '남은 연결 일정이 있으면..
                            sgro = ""
                        Else
                            sgro = "Y"
                        End If
                        rs2.Close()
                    End If

                    '참여자 처리
                    s참여자 = ""

                    ' Participant names are gathered only when f_인명참여여부 is exactly "1".
                    If Trim(rs("f_인명참여여부")) = "1" Then
                        ' Both the stored task code and this row's f_id pass through a str
                        ' conversion, so they are compared as text in the same form.
                        rs2 = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(rs("f_id")) & "' and f_구분 = '일정'")
                        ' When the task has no link rows, the loop body never runs and s참여자 stays
                        ' empty.
                        Do While rs2.Read  '없을 수도 있기에 이렇게 처리한다.
                            ' The name is taken from T_Juso only when that entry is not deleted
                            ' and its f_그룹 matches an address-book category in T_Categori.
                            ' Otherwise the query returns no row.
                            rs3 = db.ExecuteReader3("select a.f_id, a.f_성명, b.f_이름 from T_Juso a, T_Categori b where str(a.f_id) = '" & Str(rs2("f_주소록코드")) & "' and a.f_삭제여부 = '0' and b.f_소속 = '주소록' and b.f_코드 =  a.f_그룹")
                            If rs3.Read Then
                                s참여자 = s참여자 & rs3("f_성명") & ", " '참여자들..
                            Else
                                ' When that lookup fails, the name stored on the T_TaskJuso row is
                                ' used instead, so each link row still adds one name.
                                s참여자 = s참여자 & rs2("f_이름") & ", " '참여자들..
                            End If
                            ' rs3 is closed on each pass before the next link row opens a new
                            ' lookup.
                            rs3.Close()
                        Loop
                        rs2.Close()

                        ' This strips the trailing ", " left by the loop. For example, "A, B, "
                        ' has length 6 and its character 5 is a comma, so the first 4 characters
                        ' "A, B" remain. With no participant rows, s참여자 stays empty and the
                        ' check is skipped.
                        If s참여자.Length > 1 AndAlso Mid(s참여자, s참여자.Length - 1, 1) = "," Then
                            s참여자 = Mid(s참여자, 1, s참여자.Length - 2)
                        End If
                    End If


                    ' Adds 13 values in column order. The text after "1_" joins f_년월일 and f_시분초,
                    ' so a fixed-width date and time sort in order as text.
                    GrdFind.Rows.Add(rs("f_id"), "일정", sday, stime, hanname, stitle, sbell, sbells, schuldday, skradd, s참여자, "1_" & rs("f_년월일") & rs("f_시분초"), sgro)
                    If schuldday <> "" Then
                        ' Rows that have a completion date get a fixed background color from an
                        ' ARGB integer. The string literal is converted implicitly to the Integer
                        ' that Color.FromArgb takes.
                        GrdFind.Rows(GrdFind.Rows.Count - 1).DefaultCellStyle.BackColor = Color.FromArgb("-2039584")
                    End If

                Else '반복일정 한건만

                    ' In Mnu반복일정한건 mode, a row with a blank f_연결문자 is not part of a series and is
                    ' always listed in full.
                    If Trim(rs("f_연결문자")) = "" Then '반복이 아닌 경우..
                        If Trim(rs("f_하루종일")) = "1" Then
                            stime = ""
                            etime = ""
                        Else
                            If Val(Mid(rs("f_시분초"), 1, 2)) >= 1 And Val(Mid(rs("f_시분초"), 1, 2)) <= 11 Then
                                stime = "오전" & Val(Mid(rs("f_시분초"), 1, 2)) & ":" & Mid(rs("f_시분초"), 3, 2)
                            ElseIf Val(Mid(rs("f_시분초"), 1, 2)) = 12 Then
                                stime = "오후" & "12:" & Mid(rs("f_시분초"), 3, 2)
                            ElseIf Val(Mid(rs("f_시분초"), 1, 2)) >= 13 And Val(Mid(rs("f_시분초"), 1, 2)) <= 23 Then
                                stime = "오후" & Val(Mid(rs("f_시분초"), 1, 2)) - 12 & ":" & Mid(rs("f_시분초"), 3, 2)
                            ElseIf Val(Mid(rs("f_시분초"), 1, 2)) = 0 Then
                                stime = "오전" & "12:" & Mid(rs("f_시분초"), 3, 2)
                            End If

                            If Val(Mid(rs("f_종료시간"), 1, 2)) >= 1 And Val(Mid(rs("f_종료시간"), 1, 2)) <= 11 Then
                                etime = "오전" & Val(Mid(rs("f_종료시간"), 1, 2)) & ":" & Mid(rs("f_종료시간"), 3, 2)
                            ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) = 12 Then
                                etime = "오후" & "12:" & Mid(rs("f_종료시간"), 3, 2)
                            ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) >= 13 And Val(Mid(rs("f_종료시간"), 1, 2)) <= 23 Then
                                etime = "오후" & Val(Mid(rs("f_종료시간"), 1, 2)) - 12 & ":" & Mid(rs("f_종료시간"), 3, 2)
                            ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) = 0 Then
                                etime = "오전" & "12:" & Mid(rs("f_종료시간"), 3, 2)
                            End If

                        End If

                        sday = Mid(rs("f_년월일"), 1, 4) & "." & Mid(rs("f_년월일"), 5, 2) & "." & Mid(rs("f_년월일"), 7, 2)
                        dayname = Yoil(Val(Mid(sday, 1, 4)), Val(Mid(sday, 6, 2)), Val(Mid(sday, 9, 2)))
                        sday = sday & "(" & dayname & ")"

                        ' The default "True" means flattening is on unless the ini file stores
                        ' another value.
                        If Trim(ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "True")) = "True" Then
                            stitle = Replace(rs("f_일정내용"), vbCr, " ")
                            stitle = Replace(stitle, vbLf, " ")
                        Else
                            stitle = rs("f_일정내용")
                        End If

                        If Trim(rs("f_이전예고일")) <> "0" Then sbells = "Yes" Else sbells = ""
                        If Trim(rs("f_알람유무")) = "1" Then sbell = "Yes" Else sbell = ""
                        If Trim(rs("f_완료")) <> "0" Then
                            schuldday = Mid(rs("f_완료"), 3, 2) & "." & Mid(rs("f_완료"), 5, 2) & "." & Mid(rs("f_완료"), 7, 2)
                            rs2 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                            If rs2.Read Then
                                scolors = rs2("f_완료시글자색")
                            End If
                            rs2.Close()
                        Else
                            schuldday = ""
                        End If

                        rs2 = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" + rs("f_카테고리") + "'")

                        If rs2.Read Then
                            hanname = rs2("f_이름")
                            sfil = Trim(rs2("f_필터"))
                        Else
                            hanname = ""
                            sfil = ""
                        End If
                        rs2.Close()

                        skradd = ""
                        sgro = ""

                        If Trim(rs("f_연결문자")) <> "" Then
                            skradd = Mid(rs("f_연결문자"), 23, 2) & "." & Mid(rs("f_연결문자"), 25, 2) & "." & Mid(rs("f_연결문자"), 27, 2)
                            rs2 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + rs("f_년월일") + "' and f_연결문자 = '" + rs("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")

                            If rs2.Read Then '남은 연결 일정이 있으면..
                                sgro = ""
                            Else
                                sgro = "Y"
                            End If
                            rs2.Close()
                        End If

                        '참여자 처리
                        s참여자 = ""

                        If Trim(rs("f_인명참여여부")) = "1" Then
                            rs2 = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(rs("f_id")) & "' and f_구분 = '일정'")
                            Do While rs2.Read  '없을 수도 있기에 이렇게 처리한다.
                                rs3 = db.ExecuteReader3("select a.f_id, a.f_성명, b.f_이름 from T_Juso a, T_Categori b where str(a.f_id) = '" & Str(rs2("f_주소록코드")) & "' and a.f_삭제여부 = '0' and b.f_소속 = '주소록' and b.f_코드 =  a.f_그룹")
                                If rs3.Read Then
                                    s참여자 = s참여자 & rs3("f_성명") & ", " '참여자들..
                                Else
                                    s참여자 = s참여자 & rs2("f_이름") & ", " '참여자들..
                                End If
                                rs3.Close()
                            Loop
                            rs2.Close()

                            If s참여자.Length > 1 AndAlso Mid(s참여자, s참여자.Length - 1, 1) = "," Then
                                s참여자 = Mid(s참여자, 1, s참여자.Length - 2)
                            End If
                        End If


                        GrdFind.Rows.Add(rs("f_id"), "일정", sday, stime, hanname, stitle, sbell, sbells, schuldday, skradd, s참여자, "1_" & rs("f_년월일") & rs("f_시분초"), sgro)
                        If schuldday <> "" Then
                            GrdFind.Rows(GrdFind.Rows.Count - 1).DefaultCellStyle.BackColor = Color.FromArgb("-2039584")
                        End If

                    Else

                        ' A linked row is shown only when its f_연결문자 differs from the previous
                        ' linked row's value. Because the query sorts by f_연결문자 first, only the
                        ' earliest row of each series appears, and the later ones are skipped.
                        If tmpname <> Trim(rs("f_연결문자")) Then
                            ' Storing the trimmed value here means every following row of the same
                            ' series compares equal and adds nothing.
                            tmpname = Trim(rs("f_연결문자"))

                            If Trim(rs("f_하루종일")) = "1" Then
                                stime = ""
                                etime = ""
                            Else
                                If Val(Mid(rs("f_시분초"), 1, 2)) >= 1 And Val(Mid(rs("f_시분초"), 1, 2)) <= 11 Then
                                    stime = "오전" & Val(Mid(rs("f_시분초"), 1, 2)) & ":" & Mid(rs("f_시분초"), 3, 2)
                                ElseIf Val(Mid(rs("f_시분초"), 1, 2)) = 12 Then
                                    stime = "오후" & "12:" & Mid(rs("f_시분초"), 3, 2)
                                ElseIf Val(Mid(rs("f_시분초"), 1, 2)) >= 13 And Val(Mid(rs("f_시분초"), 1, 2)) <= 23 Then
                                    stime = "오후" & Val(Mid(rs("f_시분초"), 1, 2)) - 12 & ":" & Mid(rs("f_시분초"), 3, 2)
                                ElseIf Val(Mid(rs("f_시분초"), 1, 2)) = 0 Then
                                    stime = "오전" & "12:" & Mid(rs("f_시분초"), 3, 2)
                                End If

                                If Val(Mid(rs("f_종료시간"), 1, 2)) >= 1 And Val(Mid(rs("f_종료시간"), 1, 2)) <= 11 Then
                                    etime = "오전" & Val(Mid(rs("f_종료시간"), 1, 2)) & ":" & Mid(rs("f_종료시간"), 3, 2)
                                ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) = 12 Then
                                    etime = "오후" & "12:" & Mid(rs("f_종료시간"), 3, 2)
                                ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) >= 13 And Val(Mid(rs("f_종료시간"), 1, 2)) <= 23 Then
                                    etime = "오후" & Val(Mid(rs("f_종료시간"), 1, 2)) - 12 & ":" & Mid(rs("f_종료시간"), 3, 2)
                                ElseIf Val(Mid(rs("f_종료시간"), 1, 2)) = 0 Then
                                    etime = "오전" & "12:" & Mid(rs("f_종료시간"), 3, 2)
                                End If

                            End If

                            sday = Mid(rs("f_년월일"), 1, 4) & "." & Mid(rs("f_년월일"), 5, 2) & "." & Mid(rs("f_년월일"), 7, 2)
                            dayname = Yoil(Val(Mid(sday, 1, 4)), Val(Mid(sday, 6, 2)), Val(Mid(sday, 9, 2)))
                            sday = sday & "(" & dayname & ")"

                            If Trim(ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "True")) = "True" Then
                                stitle = Replace(rs("f_일정내용"), vbCr, " ")
                                stitle = Replace(stitle, vbLf, " ")
                            Else
                                stitle = rs("f_일정내용")
                            End If

                            If Trim(rs("f_이전예고일")) <> "0" Then sbells = "Yes" Else sbells = ""
                            If Trim(rs("f_알람유무")) = "1" Then sbell = "Yes" Else sbell = ""
                            If Trim(rs("f_완료")) <> "0" Then
                                schuldday = Mid(rs("f_완료"), 3, 2) & "." & Mid(rs("f_완료"), 5, 2) & "." & Mid(rs("f_완료"), 7, 2)
                                rs2 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                                If rs2.Read Then
                                    scolors = rs2("f_완료시글자색")
                                End If
                                rs2.Close()
                            Else
                                schuldday = ""
                            End If

                            rs2 = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" + rs("f_카테고리") + "'")

                            If rs2.Read Then
                                hanname = rs2("f_이름")
                                sfil = Trim(rs2("f_필터"))
                            Else
                                hanname = ""
                                sfil = ""
                            End If
                            rs2.Close()

                            skradd = ""
                            sgro = ""

                            If Trim(rs("f_연결문자")) <> "" Then
                                ' For the shown first row, sgro is "Y" only when no later
                                ' non-deleted row of the series exists, that is when it is the
                                ' series' only remaining row.
                                skradd = Mid(rs("f_연결문자"), 23, 2) & "." & Mid(rs("f_연결문자"), 25, 2) & "." & Mid(rs("f_연결문자"), 27, 2)
                                rs2 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" + rs("f_년월일") + "' and f_연결문자 = '" + rs("f_연결문자") + "' and f_삭제여부 = '" + "0" + "'")

                                If rs2.Read Then '남은 연결 일정이 있으면..
                                    sgro = ""
                                Else
                                    sgro = "Y"
                                End If
                                rs2.Close()
                            End If

                            '참여자 처리
                            s참여자 = ""

                            If Trim(rs("f_인명참여여부")) = "1" Then
                                ' Participant collection for the shown series row uses that row's
                                ' f_id, so names linked only to later rows of the series are not
                                ' included.
                                rs2 = db.ExecuteReader("Select * from T_TaskJuso where str(f_일정코드) = '" & Str(rs("f_id")) & "' and f_구분 = '일정'")
                                Do While rs2.Read  '없을 수도 있기에 이렇게 처리한다.
                                    rs3 = db.ExecuteReader3("select a.f_id, a.f_성명, b.f_이름 from T_Juso a, T_Categori b where str(a.f_id) = '" & Str(rs2("f_주소록코드")) & "' and a.f_삭제여부 = '0' and b.f_소속 = '주소록' and b.f_코드 =  a.f_그룹")
                                    If rs3.Read Then
                                        s참여자 = s참여자 & rs3("f_성명") & ", " '참여자들..
                                    Else
                                        s참여자 = s참여자 & rs2("f_이름") & ", " '참여자들..
                                    End If
                                    rs3.Close()
                                Loop
                                rs2.Close()

                                If s참여자.Length > 1 AndAlso Mid(s참여자, s참여자.Length - 1, 1) = "," Then
                                    s참여자 = Mid(s참여자, 1, s참여자.Length - 2)
                                End If
                            End If


                            ' The grid row has the same layout as in normal mode, so code that
                            ' reads the grid columns can treat both modes alike.
                            GrdFind.Rows.Add(rs("f_id"), "일정", sday, stime, hanname, stitle, sbell, sbells, schuldday, skradd, s참여자, "1_" & rs("f_년월일") & rs("f_시분초"), sgro)
                            If schuldday <> "" Then
                                GrdFind.Rows(GrdFind.Rows.Count - 1).DefaultCellStyle.BackColor = Color.FromArgb("-2039584")
                            End If

                        End If

                    End If

                End If

            Loop

            ' Closes the main reader after the last row has been read.
            rs.Close()

        Catch ex As Exception
            ' Any error, from a query or from converting a field value, stops the loop and is
            ' shown in a message box with the form's caption. Rows added before the failure stay
            ' in the grid.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            ' Closes any reader still open after an error, in the order rs3, rs2, then rs. The
            ' IsClosed checks skip readers that were already closed normally.
            If rs3 IsNot Nothing AndAlso Not rs3.IsClosed Then rs3.Close()
            If rs2 IsNot Nothing AndAlso Not rs2.IsClosed Then rs2.Close()
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try


    End Sub


End Class
