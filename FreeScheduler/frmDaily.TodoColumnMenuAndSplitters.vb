' Lets the user show or hide columns of the 추진 grid, restore its default layout, remember splitter
' positions, clear grid selections on focus loss and open link menu entries. Column widths live as
' percentage text in the one T_Columnwv row whose f_name is '추진', in f_col1w..f_col8w, with
' visibility flags in f_col1v..f_col8v. Each column toggle reads that row, rescales the visible
' widths so they total 100, writes them back, and then calls Grd추진칼럼넓이와보이기 to apply them to the
' grid. Database work goes through the shared db helper, and DbOpen is called first whenever
' Db_Open_Plag is False. Splitter positions are written to the INI file named by IniFileName.
Imports System.Data.OleDb
Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds or removes one column of Grd추진사항. It rebalances the other columns' stored percentages
    ''' so the visible set still totals 100, and column 3 absorbs any rounding remainder.
    ''' </summary>
    Private Sub Mnu추진칼럼_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles Mnu추진우선순위.Click, _
                                    Mnu추진카테고리.Click, _
                                    Mnu추진시작일시.Click, _
                                    Mnu추진예정일시.Click, _
                                    Mnu추진완료.Click, _
                                    Mnu추진상태.Click, _
                                    Mnu추진링크.Click
        ' Work table of up to 11 rows, filled from row 0 with no gaps. Column 0 holds the grid
        ' column number as text, and column 1 holds its width percentage as text; the first row
        ' with an empty number marks the end of the list.
        Dim strColtxt(10, 1) As String
        ' 선택칼럼행번호 and 추진내용행번호 are row indexes into strColtxt, not grid column numbers, and they
        ' stay 0 when the searched column is not in the list.
        Dim i As Integer, 선택칼럼행번호 As Short
        Dim i순서, n번호 As Short
        Dim myReader As OleDbDataReader
        Dim 칼럼번호 As Short
        Dim 비율합계 As Single
        Dim 추진내용행번호 As Short
        Dim 비율변경 As Single
        Dim SQL As String = ""
        ' The numbers 1..8 match both the grid column index and the N in the f_colNw and f_colNv
        ' field names, so one number drives the grid and the SQL.
        If DirectCast(sender, ToolStripMenuItem).Name = "Mnu추진우선순위" Then
            칼럼번호 = 1
        ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu추진카테고리" Then
            칼럼번호 = 2
        ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu추진내용" Then
            칼럼번호 = 3
        ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu추진시작일시" Then
            칼럼번호 = 4
        ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu추진예정일시" Then
            칼럼번호 = 5
        ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu추진완료" Then
            칼럼번호 = 6
        ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu추진상태" Then
            칼럼번호 = 7
        ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu추진링크" Then
            칼럼번호 = 8
        End If

        ' Checked means show the column and unchecked means hide it. Both paths rebuild the same
        ' work table, but they rescale in opposite directions.
        If DirectCast(sender, ToolStripMenuItem).Checked Then
            Try
                ' 2차원배열 초기화
                For n번호 = 0 To 1
                    For i순서 = 0 To 10
                        strColtxt(i순서, n번호) = ""
                    Next i순서
                Next n번호
                '
                If Db_Open_Plag = False Then Call DbOpen()
                '
                n번호 = 0
                ' Only the first matching row is read; if there is none, the table stays empty.
                myReader = db.ExecuteReader2("Select * from T_Columnwv where f_name = '추진'")
                If myReader.Read = True Then
                    ' DB값 배열로 전환
                    If Grd추진사항.Columns(1).Visible = True Or 칼럼번호 = 1 Then
                        strColtxt(n번호, 0) = "1"
                        strColtxt(n번호, 1) = myReader("f_col1w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(2).Visible = True Or 칼럼번호 = 2 Then
                        strColtxt(n번호, 0) = "2"
                        strColtxt(n번호, 1) = myReader("f_col2w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(3).Visible = True Or 칼럼번호 = 3 Then
                        strColtxt(n번호, 0) = "3"
                        strColtxt(n번호, 1) = myReader("f_col3w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(4).Visible = True Or 칼럼번호 = 4 Then
                        strColtxt(n번호, 0) = "4"
                        strColtxt(n번호, 1) = myReader("f_col4w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(5).Visible = True Or 칼럼번호 = 5 Then
                        strColtxt(n번호, 0) = "5"
                        strColtxt(n번호, 1) = myReader("f_col5w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(6).Visible = True Or 칼럼번호 = 6 Then
                        strColtxt(n번호, 0) = "6"
                        strColtxt(n번호, 1) = myReader("f_col6w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(7).Visible = True Or 칼럼번호 = 7 Then
                        strColtxt(n번호, 0) = "7"
                        strColtxt(n번호, 1) = myReader("f_col7w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(8).Visible = True Or 칼럼번호 = 8 Then
                        strColtxt(n번호, 0) = "8"
                        strColtxt(n번호, 1) = myReader("f_col8w")
                        n번호 = n번호 + 1
                    End If
                End If
                myReader.Close()
                n번호 = 0
                ' Finds where the selected column and column 3 sit in the compacted table, since
                ' hidden columns leave no row.
                Do Until Trim(strColtxt(n번호, 0)) = ""
                    If Val(strColtxt(n번호, 0)) = 칼럼번호 Then
                        선택칼럼행번호 = n번호
                    End If
                    If Val(strColtxt(n번호, 0)) = 3 Then
                        추진내용행번호 = n번호
                    End If
                    n번호 = n번호 + 1
                    ' Stops at row 10, so the loop cannot index past the 11-row table.
                    If n번호 > 10 Then Exit Do
                Loop
                n번호 = 0
                '비율구하기
                Do Until Trim(strColtxt(n번호, 0)) = ""
                    If n번호 <> 선택칼럼행번호 Then
                        strColtxt(n번호, 1) = Trim(Str(Math.Round(Val(strColtxt(n번호, 1)) - Val(strColtxt(선택칼럼행번호, 1)) * Val(strColtxt(n번호, 1)) / 100, 2)))
                    End If
                    n번호 = n번호 + 1
                    If n번호 > 10 Then Exit Do
                Loop
                '비율합계
                비율합계 = 0
                n번호 = 0
                Do Until strColtxt(n번호, 0) = ""
                    비율합계 = 비율합계 + CSng(strColtxt(n번호, 1))
                    n번호 = n번호 + 1
                    If n번호 > 10 Then Exit Do
                Loop
                비율변경 = 100 - 비율합계
                ' Continuing the example, 5.0+8.0+46.02+13.0+13.0+5.0+5.0 plus the shown 5 makes
                ' 100.02. 비율변경 is then -0.02, and column 3 ends at 46.0.
                strColtxt(추진내용행번호, 1) = Trim(Str(Math.Round(CSng(strColtxt(추진내용행번호, 1)) + 비율변경, 2)))
                '
                n번호 = 0
                ' Writes back every width except the selected column's. Its f_colNw is not
                ' rewritten here or in the hide path, so a column reappears with the width it had
                ' when it was hidden.
                Do Until strColtxt(n번호, 0) = ""
                    If strColtxt(n번호, 0) = 1 And 칼럼번호 <> 1 Then
                        SQL = "Update T_Columnwv set f_col1w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 2 And 칼럼번호 <> 2 Then
                        SQL = "Update T_Columnwv set f_col2w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 3 And 칼럼번호 <> 3 Then
                        SQL = "Update T_Columnwv set f_col3w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 4 And 칼럼번호 <> 4 Then
                        SQL = "Update T_Columnwv set f_col4w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 5 And 칼럼번호 <> 5 Then
                        SQL = "Update T_Columnwv set f_col5w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 6 And 칼럼번호 <> 6 Then
                        SQL = "Update T_Columnwv set f_col6w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 7 And 칼럼번호 <> 7 Then
                        SQL = "Update T_Columnwv set f_col7w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 8 And 칼럼번호 <> 8 Then
                        SQL = "Update T_Columnwv set f_col8w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    End If
                    n번호 = n번호 + 1
                    If n번호 > 10 Then Exit Do
                Loop
                '
                If 칼럼번호 = 1 Then
                    SQL = "Update T_Columnwv set f_col1v = '1' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 2 Then
                    SQL = "Update T_Columnwv set f_col2v = '1' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 3 Then
                    SQL = "Update T_Columnwv set f_col3v = '1' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 4 Then
                    SQL = "Update T_Columnwv set f_col4v = '1' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 5 Then
                    SQL = "Update T_Columnwv set f_col5v = '1' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 6 Then
                    SQL = "Update T_Columnwv set f_col6v = '1' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 7 Then
                    SQL = "Update T_Columnwv set f_col7v = '1' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 8 Then
                    SQL = "Update T_Columnwv set f_col8v = '1' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try
            ' These two lines sit outside the Try, so the grid column is shown and refreshed even
            ' after a database error.
            Grd추진사항.Columns(칼럼번호).Visible = True
            Call Grd추진칼럼넓이와보이기()
        Else
            Try
                ' 2차원배열 초기화
                For n번호 = 0 To 1
                    For i순서 = 0 To 10
                        strColtxt(i순서, n번호) = ""
                    Next i순서
                Next n번호
                '
                If Db_Open_Plag = False Then Call DbOpen()
                '
                n번호 = 0
                ' Here only currently visible columns are listed; the column being hidden is still
                ' visible, so it is included.
                myReader = db.ExecuteReader2("Select * from T_Columnwv where f_name = '추진'")
                If myReader.Read = True Then
                    ' DB값 배열로 전환
                    If Grd추진사항.Columns(1).Visible = True Then
                        strColtxt(n번호, 0) = "1"
                        strColtxt(n번호, 1) = myReader("f_col1w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(2).Visible = True Then
                        strColtxt(n번호, 0) = "2"
                        strColtxt(n번호, 1) = myReader("f_col2w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(3).Visible = True Then
                        strColtxt(n번호, 0) = "3"
                        strColtxt(n번호, 1) = myReader("f_col3w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(4).Visible = True Then
                        strColtxt(n번호, 0) = "4"
                        strColtxt(n번호, 1) = myReader("f_col4w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(5).Visible = True Then
                        strColtxt(n번호, 0) = "5"
                        strColtxt(n번호, 1) = myReader("f_col5w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(6).Visible = True Then
                        strColtxt(n번호, 0) = "6"
                        strColtxt(n번호, 1) = myReader("f_col6w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(7).Visible = True Then
                        strColtxt(n번호, 0) = "7"
                        strColtxt(n번호, 1) = myReader("f_col7w")
                        n번호 = n번호 + 1
                    End If
                    '
                    If Grd추진사항.Columns(8).Visible = True Then
                        strColtxt(n번호, 0) = "8"
                        strColtxt(n번호, 1) = myReader("f_col8w")
                        n번호 = n번호 + 1
                    End If
                End If
                myReader.Close()
                n번호 = 0
                Do Until Trim(strColtxt(n번호, 0)) = ""
                    If Val(strColtxt(n번호, 0)) = 칼럼번호 Then
                        선택칼럼행번호 = n번호
                    End If
                    If Val(strColtxt(n번호, 0)) = 3 Then
                        추진내용행번호 = n번호
                    End If
                    n번호 = n번호 + 1
                    If n번호 > 10 Then Exit Do
                Loop
                ' Repeatedly hands the selected column's width to the others in proportion, until
                ' what it holds drops below 0.1. With the default widths, hiding column 6 (5)
                ' scales the others by 1.05 and leaves it 0.25; a second pass scales them by
                ' 1.0025 and leaves 0.000625, which rounds to 0.
                Do Until Val(strColtxt(선택칼럼행번호, 1)) < 0.1
                    n번호 = 0
                    Do Until Trim(strColtxt(n번호, 0)) = ""
                        If n번호 <> 선택칼럼행번호 Then
                            ' Grows each other width by sel*w/100, the opposite of the shrink in
                            ' the show path.
                            strColtxt(n번호, 1) = Trim(Str(Math.Round(Val(strColtxt(n번호, 1)) + Val(strColtxt(선택칼럼행번호, 1)) * Val(strColtxt(n번호, 1)) / 100, 2)))
                        End If
                        n번호 = n번호 + 1
                        If n번호 > 10 Then Exit Do
                    Loop
                    n번호 = 0
                    Do Until Trim(strColtxt(n번호, 0)) = ""
                        If n번호 = 선택칼럼행번호 Then
                            ' The selected width becomes sel*sel/100. This is exactly the share
                            ' the other columns did not gain, since they were scaled by
                            ' (1+sel/100) while holding 100-sel in total.
                            strColtxt(선택칼럼행번호, 1) = Trim(Str(Math.Round(Val(strColtxt(선택칼럼행번호, 1)) * Val(strColtxt(선택칼럼행번호, 1) / 100), 2)))
                        End If
                        n번호 = n번호 + 1
                        If n번호 > 10 Then Exit Do
                    Loop
                Loop
                '
                strColtxt(추진내용행번호, 1) = Trim(Str(CSng(strColtxt(추진내용행번호, 1)) + CSng(strColtxt(선택칼럼행번호, 1))))
                '비율합계
                비율합계 = 0
                n번호 = 0
                Do Until strColtxt(n번호, 0) = ""
                    비율합계 = 비율합계 + CSng(strColtxt(n번호, 1))
                    n번호 = n번호 + 1
                    If n번호 > 10 Then Exit Do
                Loop
                비율변경 = 100 - 비율합계
                ' In the example the widths sum to 99.98, so column 3 gains 0.02 and reaches
                ' 48.44, and the visible columns total 100.
                strColtxt(추진내용행번호, 1) = Trim(Str(Math.Round(CSng(strColtxt(추진내용행번호, 1)) + 비율변경, 2)))
                '
                n번호 = 0
                ' Same write-back as the show path; the hidden column's stored width keeps its
                ' value from before the hide.
                Do Until strColtxt(n번호, 0) = ""
                    If strColtxt(n번호, 0) = 1 And 칼럼번호 <> 1 Then
                        SQL = "Update T_Columnwv set f_col1w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 2 And 칼럼번호 <> 2 Then
                        SQL = "Update T_Columnwv set f_col2w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 3 And 칼럼번호 <> 3 Then
                        SQL = "Update T_Columnwv set f_col3w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 4 And 칼럼번호 <> 4 Then
                        SQL = "Update T_Columnwv set f_col4w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 5 And 칼럼번호 <> 5 Then
                        SQL = "Update T_Columnwv set f_col5w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 6 And 칼럼번호 <> 6 Then
                        SQL = "Update T_Columnwv set f_col6w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 7 And 칼럼번호 <> 7 Then
                        SQL = "Update T_Columnwv set f_col7w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    ElseIf strColtxt(n번호, 0) = 8 And 칼럼번호 <> 8 Then
                        SQL = "Update T_Columnwv set f_col8w = '" & strColtxt(n번호, 1) & "' where f_name = '추진'"
                        i = db.ExecuteNonQuery(SQL)
                    End If
                    n번호 = n번호 + 1
                    If n번호 > 10 Then Exit Do
                Loop
                '
                If 칼럼번호 = 1 Then
                    SQL = "Update T_Columnwv set f_col1v = '0' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 2 Then
                    SQL = "Update T_Columnwv set f_col2v = '0' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 3 Then
                    SQL = "Update T_Columnwv set f_col3v = '0' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 4 Then
                    SQL = "Update T_Columnwv set f_col4v = '0' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 5 Then
                    SQL = "Update T_Columnwv set f_col5v = '0' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 6 Then
                    SQL = "Update T_Columnwv set f_col6v = '0' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 7 Then
                    SQL = "Update T_Columnwv set f_col7v = '0' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                ElseIf 칼럼번호 = 8 Then
                    SQL = "Update T_Columnwv set f_col8v = '0' where f_name = '추진'"
                    i = db.ExecuteNonQuery(SQL)
                End If
                ' In this path the grid update is inside the Try, so a database error leaves the
                ' column visible.
                Grd추진사항.Columns(칼럼번호).Visible = False
                Call Grd추진칼럼넓이와보이기()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Restores the 추진 grid to its default column order, widths and visibility, then reapplies them
    ''' to the grid.
    ''' </summary>
    Private Sub Mnu추진기본상태로복원_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진기본상태로복원.Click
        Dim ireturn As Integer
        Dim strSql As String
        If Db_Open_Plag = False Then Call DbOpen()
        Try
            ' Two digits per position, 00 through 27 in ascending order, stored as the grid's
            ' display order.
            Dim 추진기본표시순서 As String = "00010203040506070809101112131415161718192021222324252627"
            strSql = "Update T_Option set f_추진란표시순서 = '" & 추진기본표시순서 & "'"
            ireturn = db.ExecuteNonQuery(strSql)
            '
            strSql = "Update T_Columnwv set " & _
                     "f_col1w = '5'," & _
                     "f_col2w = '8'," & _
                     "f_col3w = '46'," & _
                     "f_col4w = '13'," & _
                     "f_col5w = '13'," & _
                     "f_col6w = '5'," & _
                     "f_col7w = '5'," & _
                     "f_col8w = '5'," & _
                     "f_col1v = '1'," & _
                     "f_col2v = '1'," & _
                     "f_col3v = '1'," & _
                     "f_col4v = '1'," & _
                     "f_col5v = '1'," & _
                     "f_col6v = '1'," & _
                     "f_col7v = '1'," & _
                     "f_col8v = '1'" & _
                     "where f_name = '추진'"
            ireturn = db.ExecuteNonQuery(strSql)
            ' Applies the restored order first, then the widths and visibility read back from
            ' T_Columnwv.
            Call Grd추진칼럼순서조정()
            Call Grd추진칼럼넓이와보이기()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for all five splitters. It refits the three grids' columns to the new space
    ''' and stores the new position in the INI file.
    ''' </summary>
    Private Sub Spc1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) _
                                                   Handles Spc1.SplitterMoved,
                                                           Spc2.SplitterMoved,
                                                           Spc3.SplitterMoved,
                                                           Spc4.SplitterMoved,
                                                           Spc5.SplitterMoved
        Try
            ' Ignores moves raised before im_Sp_Load is set, so positions assigned during load are
            ' not saved back.
            If im_Sp_Load = False Then
                Exit Sub
            End If
            ' While iM_선택사항보기 is set, nothing is refitted or saved.
            If iM_선택사항보기 Then Exit Sub
            ' Column refits happen only once iM폼완전실행이후 is set. Past this point the three grids are
            ' refitted even when im_가로세로전환 stops the save.
            If iM폼완전실행이후 = True Then
                Call Grd할일칼럼넓이와보이기()
                Call Grd추진칼럼넓이와보이기()
                Call Grd특기칼럼넓이와보이기()
            End If
            ' During a horizontal/vertical switch, the splitters are refitted but their positions
            ' are not saved.
            If im_가로세로전환 Then Exit Sub
            If DirectCast(sender, SplitContainer).Name = "Spc1" Then
                ' Spc1 is stored as an absolute SplitterDistance in pixels.
                Call WriteIni(IniFileName, "fsched", "strSpc1높이", Trim(Str(Spc1.SplitterDistance)))
            ElseIf DirectCast(sender, SplitContainer).Name = "Spc2" Then
                ' strSpc세로 defaults to "1" when absent. With "1", Spc2 is saved as a percentage of
                ' its height, otherwise of its width. For example, a distance of 300 on a height
                ' of 800 is stored as 37.5.
                If Trim(ReadIni(IniFileName, "fsched", "strSpc세로", "1")) = "1" Then
                    Call WriteIni(IniFileName, "fsched", "strSpc2높이", Trim(Str(Math.Round(Spc2.SplitterDistance / Spc2.Height * 100, 2))))
                Else
                    Call WriteIni(IniFileName, "fsched", "strSpc2넓이", Trim(Str(Math.Round(Spc2.SplitterDistance / Spc2.Width * 100, 2))))
                End If
            ElseIf DirectCast(sender, SplitContainer).Name = "Spc3" Then
                If Trim(ReadIni(IniFileName, "fsched", "strSpc세로", "1")) = "1" Then
                    Call WriteIni(IniFileName, "fsched", "strSpc3높이", Trim(Str(Math.Round(Spc3.SplitterDistance / Spc3.Height * 100, 2))))
                Else
                    Call WriteIni(IniFileName, "fsched", "strSpc3넓이", Trim(Str(Math.Round(Spc3.SplitterDistance / Spc3.Width * 100, 2))))
                End If
            ElseIf DirectCast(sender, SplitContainer).Name = "Spc4" Then
                ' Spc4 is stored in pixels like Spc1, while Spc5 below is always a percentage of
                ' its height.
                Call WriteIni(IniFileName, "fsched", "strSpc4높이", Trim(Str(Spc4.SplitterDistance)))
            ElseIf DirectCast(sender, SplitContainer).Name = "Spc5" Then
                Call WriteIni(IniFileName, "fsched", "strSpc5높이", Trim(Str(Math.Round(Spc5.SplitterDistance / Spc5.Height * 100, 2))))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the selection when Grd할일 loses focus, except while bln삭제중 is set, so a running delete
    ''' keeps its selected rows.
    ''' </summary>
    Private Sub Grd할일_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd할일.LostFocus
        If bln삭제중 = True Then Exit Sub
        Grd할일.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same rule for Grd추진사항: the selection survives only while bln삭제중 is set.
    ''' </summary>
    Private Sub Grd추진사항_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd추진사항.LostFocus
        If bln삭제중 = True Then Exit Sub
        Grd추진사항.ClearSelection()
    End Sub

    ''' <summary>
    ''' Opens the link stored in the Tag of whichever of the five link menu items was clicked.
    ''' </summary>
    Private Sub Mnu일정링크1_Click(sender As System.Object, e As System.EventArgs) Handles Mnu일정링크4.Click, Mnu일정링크3.Click, Mnu일정링크2.Click, Mnu일정링크1.Click, Mnu일정링크5.Click
        Dim strLink As String = ""
        Try
            If DirectCast(sender, ToolStripMenuItem).Name = "Mnu일정링크1" Then
                ' The target comes from the Tag, not from the Text. If the sender's name matches
                ' none of the five, strLink stays empty.
                strLink = Mnu일정링크1.Tag
            ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu일정링크2" Then
                strLink = Mnu일정링크2.Tag
            ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu일정링크3" Then
                strLink = Mnu일정링크3.Tag
            ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu일정링크4" Then
                strLink = Mnu일정링크4.Tag
            ElseIf DirectCast(sender, ToolStripMenuItem).Name = "Mnu일정링크5" Then
                strLink = Mnu일정링크5.Tag
            End If
            ' Trim returns an empty string for a Nothing Tag, so an unset Tag passes "" to
            ' Process_Start_Link.
            Call Process_Start_Link(Trim(strLink))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub
End Class
