' Event handlers for the search form's options. Check boxes and menu items save their state to the
' ini file under the "fsched" section, and the three search boxes select all their text when
' focused or clicked. The view menus and column menus change the GrdFind grid. Column widths are
' stored as percentages in the single T_Columnwv row whose f_name is '통합검색', with one width field
' and one visibility field for each grid column from 1 to 10. Showing or hiding a column rescales
' the other visible widths so they total 100, writes them back, and ends by calling
' GrdFind칼럼넓이와보이기; the reset menu ends the same way. Every database step first calls DbOpen if
' Db_Open_Plag is False.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb
Imports ADOX
Imports System.Net.Mail
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the check state to the ini file on every change, so no separate save step is needed.
    ''' </summary>
    Private Sub chk일메모_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk일메모.CheckedChanged
        WriteIni(IniFileName, "fsched", "bln통합검색일메모", chk일메모.Checked)
    End Sub

    Private Sub chk월메모_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk월메모.CheckedChanged
        WriteIni(IniFileName, "fsched", "bln통합검색월메모", chk월메모.Checked)

    End Sub

    ''' <summary>
    ''' Handles MouseDown as well as GotFocus, so a click into a box that already has focus still
    ''' selects all of its text, and typing then replaces the old text.
    ''' </summary>
    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.GotFocus, txtFind.MouseDown
        txtFind.SelectAll()

    End Sub

    Private Sub txtFind2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind2.GotFocus, txtFind2.MouseDown
        txtFind2.SelectAll()

    End Sub

    Private Sub txtFind3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind3.GotFocus, txtFind3.MouseDown
        txtFind3.SelectAll()

    End Sub

    ''' <summary>
    ''' Keeps the two view menus mutually exclusive: this click flips Mnu일정형보기 and sets Mnu메모형보기 to
    ''' the opposite state. Users can drag column widths only while Mnu일정형보기 is checked.
    ''' </summary>
    Private Sub Mnu일정형보기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정형보기.Click
        If Mnu일정형보기.Checked = True Then
            Mnu일정형보기.Checked = False
            Mnu메모형보기.Checked = True
            GrdFind.AllowUserToResizeColumns = False
        Else
            Mnu일정형보기.Checked = True
            Mnu메모형보기.Checked = False
            GrdFind.AllowUserToResizeColumns = True
        End If
        ' Both view handlers write Mnu일정형보기's state to this one key, so a single value records
        ' which view is active; CStr stores it as "True" or "False".
        WriteIni(IniFileName, "fsched", "bln통합검색일정형", CStr(Mnu일정형보기.Checked))
        GrdFind칼럼넓이와보이기()
    End Sub

    ''' <summary>
    ''' Mirror image of Mnu일정형보기_Click: the clicked item flips, the other takes the opposite state,
    ''' and column resizing follows Mnu일정형보기. Either handler leaves the same pair of states and
    ''' writes the same ini key.
    ''' </summary>
    Private Sub Mnu메모형보기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu메모형보기.Click
        If Mnu메모형보기.Checked = True Then
            Mnu일정형보기.Checked = True
            Mnu메모형보기.Checked = False
            GrdFind.AllowUserToResizeColumns = True
        Else
            Mnu일정형보기.Checked = False
            Mnu메모형보기.Checked = True
            GrdFind.AllowUserToResizeColumns = False
        End If
        WriteIni(IniFileName, "fsched", "bln통합검색일정형", CStr(Mnu일정형보기.Checked))
        GrdFind칼럼넓이와보이기()
    End Sub

    ''' <summary>
    ''' Stores the item's Checked value as it stands when the handler runs; this handler does not
    ''' toggle the item itself.
    ''' </summary>
    Private Sub Mnu반복일정한건_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu반복일정한건.Click
        WriteIni(IniFileName, "fsched", "bln통합검색반복한건", Mnu반복일정한건.Checked)
    End Sub

    ''' <summary>
    ''' Shows or hides one grid column and redistributes the percentage widths. The sender's name
    ''' selects the grid column number ColTitle, and the sender's Checked value is read as the
    ''' wanted state: True shows the column, False hides it. Both branches read the widths of the
    ''' listed columns from T_Columnwv and rescale the others so that all visible widths total 100.
    ''' They then write the new widths back, set the column's visibility flag and update the grid.
    ''' </summary>
    Private Sub Mnu시간_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu반복기간.Click, Mnu참여자.Click, Mnu시간.Click, Mnu종류.Click, Mnu일자.Click, Mnu카테고리.Click, Mnu알람.Click, Mnu예고.Click, Mnu완료.Click
        Dim Cnt As Short
        Dim Cnt2 As Short
        Dim CellPointer As Single
        ' Work table with one row per listed column in grid order. Field 0 holds the grid column
        ' number as text; field 1 holds its width percentage as text. The first row with an empty
        ' field 0 ends the list, which is why both branches clear the table before filling it.
        Dim aaa(15, 1) As String
        Dim aCnt As Short = 0
        Dim reCnt As Integer
        Dim ColPos As Short
        Dim ColTitle As Short

        Dim colNo As Short
        Dim i As Short
        Dim rst As OleDbDataReader

        Dim strSql As String = ""
        Select Case CType(sender, ToolStripMenuItem).Name

            Case "Mnu종류"
                ColTitle = 1
            Case "Mnu일자"
                ColTitle = 2
            Case "Mnu시간"
                ColTitle = 3
            Case "Mnu카테고리"
                ColTitle = 4
            Case "Mnu내용"
                ColTitle = 5
            Case "Mnu알람"
                ColTitle = 6
            Case "Mnu예고"
                ColTitle = 7
            Case "Mnu완료"
                ColTitle = 8
            Case "Mnu반복기간"
                ColTitle = 9
            Case "Mnu참여자"
                ColTitle = 10
        End Select

        If CType(sender, ToolStripMenuItem).Checked = True Then
            Try
                aCnt = 0
                For Cnt2 = 0 To 1
                    For i = 0 To 15
                        aaa(i, Cnt2) = ""
                    Next
                Next

                ' Both branches open the connection here only when the flag shows it closed,
                ' before the layout row is read.
                If Db_Open_Plag = False Then
                    Call DbOpen()
                End If

                aCnt = 0

                ' Reads the single layout row. If no row matches, the list stays empty, the later
                ' CSng on an empty width throws, and the Catch shows the message.
                rst = db.ExecuteReader2("Select * from T_Columnwv where f_name = '통합검색'")
                If rst.Read = True Then


                    ' The column being shown is still hidden in the grid, so the ColTitle test
                    ' adds it anyway; its stored width becomes its share of the new layout.
                    If GrdFind.Columns(1).Visible = True Or ColTitle = 1 Then
                        aaa(aCnt, 0) = "1"
                        aaa(aCnt, 1) = rst!f_col1w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(2).Visible = True Or ColTitle = 2 Then
                        aaa(aCnt, 0) = "2"
                        aaa(aCnt, 1) = rst!f_col2w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(3).Visible = True Or ColTitle = 3 Then
                        aaa(aCnt, 0) = "3"
                        aaa(aCnt, 1) = rst!f_col3w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(4).Visible = True Or ColTitle = 4 Then
                        aaa(aCnt, 0) = "4"
                        aaa(aCnt, 1) = rst!f_col4w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(5).Visible = True Or ColTitle = 5 Then
                        aaa(aCnt, 0) = "5"
                        aaa(aCnt, 1) = rst!f_col5w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(6).Visible = True Or ColTitle = 6 Then
                        aaa(aCnt, 0) = "6"
                        aaa(aCnt, 1) = rst!f_col6w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(7).Visible = True Or ColTitle = 7 Then
                        aaa(aCnt, 0) = "7"
                        aaa(aCnt, 1) = rst!f_col7w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(8).Visible = True Or ColTitle = 8 Then
                        aaa(aCnt, 0) = "8"
                        aaa(aCnt, 1) = rst!f_col8w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(9).Visible = True Or ColTitle = 9 Then
                        aaa(aCnt, 0) = "9"
                        aaa(aCnt, 1) = rst!f_col9w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(10).Visible = True Or ColTitle = 10 Then
                        aaa(aCnt, 0) = "10"
                        aaa(aCnt, 1) = rst!f_col10w
                        aCnt = aCnt + 1
                    End If


                End If
                rst.Close()

                ' ColPos is the list index of the toggled column, and colNo is the index of column
                ' 5, which later takes any remainder. If column 5 is not listed, colNo stays 0 and
                ' the remainder goes to the first listed column.
                For Cnt = 0 To 15
                    If Trim(aaa(Cnt, 0)) = "" Then Exit For
                    If Val(aaa(Cnt, 0)) = ColTitle Then
                        ColPos = Cnt
                    End If
                    If Val(aaa(Cnt, 0)) = 5 Then
                        colNo = Cnt
                    End If
                Next


                ' Shrinks every other column in proportion to make room for the new column's
                ' stored width. Example: visible widths are col1 10 and col5 90, and col6 is shown
                ' with a stored width of 5. Col1 becomes 10 - 5*10/100 = 9.5, col5 becomes 90 -
                ' 4.5 = 85.5, and 9.5 + 85.5 + 5 = 100.
                For Cnt = 0 To 15
                    If Trim(aaa(Cnt, 0)) = "" Then Exit For
                    If Cnt <> ColPos Then
                        aaa(Cnt, 1) = Trim(Str(Math.Round(Val(aaa(Cnt, 1)) - ((Val(aaa(ColPos, 1)) * Val(aaa(Cnt, 1))) / 100), 2)))
                    End If
                Next

                ' Sums every listed width, the new column included. Any shortfall from 100 left by
                ' rounding to two decimals is added to colNo's column, so the stored widths total
                ' 100 again.
                CellPointer = 0
                For Cnt = 0 To 15
                    If aaa(Cnt, 0) = "" Then Exit For
                    CellPointer = CellPointer + CSng(aaa(Cnt, 1))
                Next
                CellPointer = 100 - CellPointer
                aaa(colNo, 1) = Trim(Str(Math.Round(CSng(aaa(colNo, 1)) + CellPointer, 2)))


                ' Writes back each listed width except the toggled column's. That stored value is
                ' left as it was; each column's field is updated by its own statement.
                For Cnt = 0 To 15
                    If aaa(Cnt, 0) = "" Then Exit For
                    If aaa(Cnt, 0) = 1 And ColTitle <> 1 Then
                        strSql = "Update T_Columnwv set f_col1w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 2 And ColTitle <> 2 Then
                        strSql = "Update T_Columnwv set f_col2w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 3 And ColTitle <> 3 Then
                        strSql = "Update T_Columnwv set f_col3w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 4 And ColTitle <> 4 Then
                        strSql = "Update T_Columnwv set f_col4w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 5 And ColTitle <> 5 Then
                        strSql = "Update T_Columnwv set f_col5w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 6 And ColTitle <> 6 Then
                        strSql = "Update T_Columnwv set f_col6w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 7 And ColTitle <> 7 Then
                        strSql = "Update T_Columnwv set f_col7w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 8 And ColTitle <> 8 Then
                        strSql = "Update T_Columnwv set f_col8w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 9 And ColTitle <> 9 Then
                        strSql = "Update T_Columnwv set f_col9w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 10 And ColTitle <> 10 Then
                        strSql = "Update T_Columnwv set f_col10w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    End If
                Next
                ' f_colNv holds '1' for shown and '0' for hidden. Only the toggled column's flag
                ' changes.
                If ColTitle = 1 Then
                    strSql = "Update T_Columnwv set f_col1v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 2 Then
                    strSql = "Update T_Columnwv set f_col2v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 3 Then
                    strSql = "Update T_Columnwv set f_col3v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 4 Then
                    strSql = "Update T_Columnwv set f_col4v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 5 Then
                    strSql = "Update T_Columnwv set f_col5v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 6 Then
                    strSql = "Update T_Columnwv set f_col6v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 7 Then
                    strSql = "Update T_Columnwv set f_col7v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 8 Then
                    strSql = "Update T_Columnwv set f_col8v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 9 Then
                    strSql = "Update T_Columnwv set f_col9v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 10 Then
                    strSql = "Update T_Columnwv set f_col10v = '1' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End Try
            ' This sits outside the Try, so the grid column is shown even when a database step
            ' above failed. GrdFind칼럼넓이와보이기 then runs on whatever the table holds.
            GrdFind.Columns(ColTitle).Visible = True

            GrdFind칼럼넓이와보이기()
        Else
            Try
                aCnt = 0
                For Cnt2 = 0 To 1
                    For i = 0 To 15
                        aaa(i, Cnt2) = ""
                    Next
                Next

                If Db_Open_Plag = False Then
                    Call DbOpen()
                End If

                aCnt = 0

                rst = db.ExecuteReader2("Select * from T_Columnwv where f_name = '통합검색'")
                If rst.Read = True Then
                    If GrdFind.Columns(1).Visible = True Then
                        aaa(aCnt, 0) = "1"
                        aaa(aCnt, 1) = rst!f_col1w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(2).Visible = True Then
                        aaa(aCnt, 0) = "2"
                        aaa(aCnt, 1) = rst!f_col2w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(3).Visible = True Then
                        aaa(aCnt, 0) = "3"
                        aaa(aCnt, 1) = rst!f_col3w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(4).Visible = True Then
                        aaa(aCnt, 0) = "4"
                        aaa(aCnt, 1) = rst!f_col4w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(5).Visible = True Then
                        aaa(aCnt, 0) = "5"
                        aaa(aCnt, 1) = rst!f_col5w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(6).Visible = True Then
                        aaa(aCnt, 0) = "6"
                        aaa(aCnt, 1) = rst!f_col6w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(7).Visible = True Then
                        aaa(aCnt, 0) = "7"
                        aaa(aCnt, 1) = rst!f_col7w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(8).Visible = True Then
                        aaa(aCnt, 0) = "8"
                        aaa(aCnt, 1) = rst!f_col8w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(9).Visible = True Then
                        aaa(aCnt, 0) = "9"
                        aaa(aCnt, 1) = rst!f_col9w
                        aCnt = aCnt + 1
                    End If
                    If GrdFind.Columns(10).Visible = True Then
                        aaa(aCnt, 0) = "10"
                        aaa(aCnt, 1) = rst!f_col10w
                        aCnt = aCnt + 1
                    End If

                End If
                rst.Close()

                For Cnt = 0 To 15
                    If Trim(aaa(Cnt, 0)) = "" Then Exit For
                    If Val(aaa(Cnt, 0)) = ColTitle Then
                        ColPos = Cnt
                    End If
                    If Val(aaa(Cnt, 0)) = 5 Then
                        colNo = Cnt
                    End If

                Next

                ' Gives the hidden column's width back to the others in passes. In each pass,
                ' every other width grows by the fraction w/100, where w is the hidden column's
                ' current width; then w becomes w*w/100. Example: col1 10, col5 85, col6 5 being
                ' hidden. Pass one gives 10.5 and 89.25 with w 0.25. Pass two gives 10.53 and
                ' 89.47, and w rounds to 0, which ends the loop.
                Do Until Val(aaa(ColPos, 1)) < 0.1

                    For Cnt = 0 To 15
                        If Trim(aaa(Cnt, 0)) = "" Then Exit For
                        If Cnt <> ColPos Then
                            aaa(Cnt, 1) = Trim(Str(Math.Round(Val(aaa(Cnt, 1)) + ((Val(aaa(ColPos, 1)) * Val(aaa(Cnt, 1))) / 100), 2)))
                        End If
                    Next


                    For Cnt = 0 To 15

                        If Trim(aaa(Cnt, 0)) = "" Then Exit For

                        If Cnt = ColPos Then
                            ' Squaring over 100 makes any width below 100 fall under 0.1 within a
                            ' few passes. If the list is empty, Val of the empty width is 0 and
                            ' the loop never runs.
                            aaa(ColPos, 1) = Trim(Str(Math.Round(Val(aaa(ColPos, 1)) * Val(aaa(ColPos, 1) / 100), 2)))
                        End If
                    Next
                Loop

                ' Whatever is left on the hidden column, which is under 0.1, is added to colNo's
                ' column.
                aaa(colNo, 1) = Trim(Str(CSng(aaa(colNo, 1)) + CSng(aaa(ColPos, 1))))

                ' Recomputes the total of the remaining columns, leaving out the hidden one, and
                ' adds the difference from 100 to colNo's column. In the example above the total
                ' is already 100, so nothing changes.
                CellPointer = 0

                For Cnt = 0 To 15
                    If aaa(Cnt, 0) = "" Then Exit For
                    If Cnt <> ColPos Then CellPointer = CellPointer + CSng(aaa(Cnt, 1))
                Next

                CellPointer = 100 - CellPointer


                aaa(colNo, 1) = Trim(Str(Math.Round(CSng(aaa(colNo, 1)) + CellPointer, 2)))

                ' As in the show branch, the toggled column's stored width is not overwritten.
                ' Showing the column later reuses the width it had before it was hidden.
                For Cnt = 0 To 15
                    If aaa(Cnt, 0) = "" Then Exit For
                    If aaa(Cnt, 0) = 1 And ColTitle <> 1 Then
                        strSql = "Update T_Columnwv set f_col1w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 2 And ColTitle <> 2 Then
                        strSql = "Update T_Columnwv set f_col2w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 3 And ColTitle <> 3 Then
                        strSql = "Update T_Columnwv set f_col3w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 4 And ColTitle <> 4 Then
                        strSql = "Update T_Columnwv set f_col4w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 5 And ColTitle <> 5 Then
                        strSql = "Update T_Columnwv set f_col5w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 6 And ColTitle <> 6 Then
                        strSql = "Update T_Columnwv set f_col6w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 7 And ColTitle <> 7 Then
                        strSql = "Update T_Columnwv set f_col7w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 8 And ColTitle <> 8 Then
                        strSql = "Update T_Columnwv set f_col8w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 9 And ColTitle <> 9 Then
                        strSql = "Update T_Columnwv set f_col9w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    ElseIf aaa(Cnt, 0) = 10 And ColTitle <> 10 Then
                        strSql = "Update T_Columnwv set f_col10w = '" & aaa(Cnt, 1) & "' where f_name = '통합검색'"
                        reCnt = db.ExecuteNonQuery(strSql)
                    End If
                Next
                If ColTitle = 1 Then
                    strSql = "Update T_Columnwv set f_col1v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 2 Then
                    strSql = "Update T_Columnwv set f_col2v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 3 Then
                    strSql = "Update T_Columnwv set f_col3v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 4 Then
                    strSql = "Update T_Columnwv set f_col4v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 5 Then
                    strSql = "Update T_Columnwv set f_col5v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 6 Then
                    strSql = "Update T_Columnwv set f_col6v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 7 Then
                    strSql = "Update T_Columnwv set f_col7v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 8 Then
                    strSql = "Update T_Columnwv set f_col8v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 9 Then
                    strSql = "Update T_Columnwv set f_col9v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                ElseIf ColTitle = 10 Then
                    strSql = "Update T_Columnwv set f_col10v = '0' where f_name = '통합검색'"
                    reCnt = db.ExecuteNonQuery(strSql)
                End If

                ' This is inside the Try, unlike the show branch, so a database failure leaves the
                ' column visible in the grid.
                GrdFind.Columns(ColTitle).Visible = False
                GrdFind칼럼넓이와보이기()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End Try


        End If

    End Sub


    ''' <summary>
    ''' Resets the layout row to default widths 6, 9, 8, 8 and 44 for columns 1 to 5 and 5 for each
    ''' of columns 6 to 10, which totals 100. Every column is marked visible, then GrdFind칼럼넓이와보이기
    ''' is called. DbOpen runs before the Try, so a failure to open the connection is not caught
    ''' here.
    ''' </summary>
    Private Sub Mnu기본상태로_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu기본상태로.Click
        Dim sql As String
        Dim reCnt As Integer
        If Db_Open_Plag = False Then
            Call DbOpen()
        End If

        Try

            sql = "Update T_Columnwv set f_col1w = '6',f_col2w = '9',f_col3w = '8',f_col4w = '8',f_col5w = '44',f_col6w = '5',f_col7w = '5',f_col8w = '5',f_col9w = '5',f_col10w = '5',f_col1v = '1',f_col2v = '1',f_col3v = '1',f_col4v = '1',f_col5v = '1',f_col6v = '1',f_col7v = '1',f_col8v = '1',f_col9v = '1',f_col10v = '1'" & "where f_name = '통합검색'"
            reCnt = db.ExecuteNonQuery(sql)
            GrdFind칼럼넓이와보이기()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
