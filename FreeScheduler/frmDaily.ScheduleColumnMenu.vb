' Keeps the schedule grid's column widths in the T_Columnwv row whose f_name is '일정', stored as
' percentages of the grid. When a column is shown or hidden from the menu, the widths of the other
' visible columns are rescaled so the visible set still adds up to 100. A reset item restores the
' default order, widths and visibility. Each handler opens the database through DbOpen when
' Db_Open_Plag is false, writes the row, and then calls Grd할일칼럼넓이와보이기. Column 5 takes up any
' rounding remainder, and the toggled column's own stored width is never rewritten, so hiding a
' column and showing it again gives back its earlier share.
Imports System.Data.OleDb
Partial Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves nine menu items. The Checked state of the clicked item picks the show
    ''' path or the hide path, and flg is the grid column index being toggled. No handled item sets
    ''' flg to 5, so column 5 is never toggled here and always serves as the column that takes the
    ''' remainder.
    ''' </summary>
    Private Sub Mnu할일칼럼_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu완료.Click, Mnu예고.Click, Mnu반복기간.Click, Mnu링크.Click, Mnu알람.Click, Mnu카테고리.Click, Mnu우선순위.Click, Mnu종료시간.Click, Mnu시간.Click
        ' Each row of tmp is one column. Column 0 of tmp holds the grid column number as a string
        ' and column 1 holds its width percentage. Rows are filled in ascending column order, and
        ' the first empty row marks the end, so every scan below stops there. At most 10 of the 16
        ' rows are used.
        Dim intPos As Short, intDrawPos As Short, tmp(,) As String = New String(15, 1) {}
        Dim cnt As Short = 0, flg As Short = 0, oldcol As Short
        Dim sngtotal As Single, i As Short = 0
        Dim rowCnt As Integer
        Dim rsColumnWv As OleDbDataReader
        Dim strSql As String = ""

        ' If the sender name matches none of these, flg stays 0. The code below then works on grid
        ' column 0 and writes no visibility flag.
        If CType(sender, ToolStripMenuItem).Name = "Mnu시간" Then flg = 1
        If CType(sender, ToolStripMenuItem).Name = "Mnu종료시간" Then flg = 2
        If CType(sender, ToolStripMenuItem).Name = "Mnu우선순위" Then flg = 3
        If CType(sender, ToolStripMenuItem).Name = "Mnu카테고리" Then flg = 4
        If CType(sender, ToolStripMenuItem).Name = "Mnu알람" Then flg = 6
        If CType(sender, ToolStripMenuItem).Name = "Mnu예고" Then flg = 7
        If CType(sender, ToolStripMenuItem).Name = "Mnu완료" Then flg = 8
        If CType(sender, ToolStripMenuItem).Name = "Mnu링크" Then flg = 9
        If CType(sender, ToolStripMenuItem).Name = "Mnu반복기간" Then flg = 10


        ' If the item is now checked, the column is being shown, and the other columns shrink to
        ' make room for it.
        If CType(sender, ToolStripMenuItem).Checked Then
            Try
                ' Both halves of tmp are cleared, because the scans stop at the first empty entry
                ' and need blanks after the last column.
                For cnt = 0 To 1
                    For i = 0 To 15
                        tmp(i, cnt) = ""
                    Next
                Next
                If Db_Open_Plag = False Then DbOpen()
                cnt = 0
                ' If no row matches, tmp stays empty. The later CSng on an empty width then
                ' throws, and the Catch reports it in a message box.
                rsColumnWv = db.ExecuteReader2("Select * from T_Columnwv where f_name = '일정'")
                If rsColumnWv.Read Then
                    ' The toggled column is added even though it is still hidden. Its new share is
                    ' the width it had stored when it was last visible.
                    If Grd할일.Columns(1).Visible = True Or flg = 1 Then
                        tmp(cnt, 0) = "1"
                        tmp(cnt, 1) = rsColumnWv("f_col1w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(2).Visible = True Or flg = 2 Then
                        tmp(cnt, 0) = "2"
                        tmp(cnt, 1) = rsColumnWv("f_col2w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(3).Visible = True Or flg = 3 Then
                        tmp(cnt, 0) = "3"
                        tmp(cnt, 1) = rsColumnWv("f_col3w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(4).Visible = True Or flg = 4 Then
                        tmp(cnt, 0) = "4"
                        tmp(cnt, 1) = rsColumnWv("f_col4w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(5).Visible = True Or flg = 5 Then
                        tmp(cnt, 0) = "5"
                        tmp(cnt, 1) = rsColumnWv("f_col5w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(6).Visible = True Or flg = 6 Then
                        tmp(cnt, 0) = "6"
                        tmp(cnt, 1) = rsColumnWv("f_col6w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(7).Visible = True Or flg = 7 Then
                        tmp(cnt, 0) = "7"
                        tmp(cnt, 1) = rsColumnWv("f_col7w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(8).Visible = True Or flg = 8 Then
                        tmp(cnt, 0) = "8"
                        tmp(cnt, 1) = rsColumnWv("f_col8w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(9).Visible = True Or flg = 9 Then
                        tmp(cnt, 0) = "9"
                        tmp(cnt, 1) = rsColumnWv("f_col9w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(10).Visible = True Or flg = 10 Then
                        tmp(cnt, 0) = "10"
                        tmp(cnt, 1) = rsColumnWv("f_col10w")
                        cnt += 1
                    End If
                End If
                rsColumnWv.Close()

                ' oldcol becomes the tmp row of the toggled column, and intDrawPos becomes the row
                ' of column 5. If column 5 is not listed, intDrawPos keeps its initial 0, so the
                ' first listed column takes the remainder.
                For intPos = 0 To 15
                    If Trim(tmp(intPos, 0)) = "" Then Exit For
                    If Val(tmp(intPos, 0)) = flg Then oldcol = intPos
                    If Val(tmp(intPos, 0)) = 5 Then intDrawPos = intPos
                Next intPos

                For intPos = 0 To 15
                    If Trim(tmp(intPos, 0)) = "" Then Exit For
                    If intPos <> oldcol Then
                        ' Each other column is scaled by (100 - new column's width)/100 and
                        ' rounded to 2 places. Example: a new column at 10 takes 4.8 from a 48
                        ' column, leaving 43.2. If the old visible widths summed to 100, the
                        ' others now sum to 90.
                        tmp(intPos, 1) = Trim(Str(Math.Round(Val(tmp(intPos, 1)) - (Val(tmp(oldcol, 1)) * Val(tmp(intPos, 1))) / 100, 2)))

                    End If
                Next intPos

                ' Unlike the hide path, this sum includes the newly shown column. The difference
                ' from 100 comes only from the 2-place rounding above, and it is added to column
                ' 5.
                sngtotal = 0
                For intPos = 0 To 15
                    If tmp(intPos, 0) = "" Then Exit For
                    sngtotal += CSng(tmp(intPos, 1))
                Next intPos
                sngtotal = 100 - sngtotal
                tmp(intDrawPos, 1) = Trim(Str(Math.Round(CSng(tmp(intDrawPos, 1)) + sngtotal, 2)))

                ' The comparison with a number converts the stored string to a number. The toggled
                ' column's width is skipped because it already equals the stored value.
                For intPos = 0 To 15
                    If tmp(intPos, 0) = "" Then Exit For
                    If tmp(intPos, 0) = 1 And flg <> 1 Then
                        strSql = "Update T_Columnwv set f_col1w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 2 And flg <> 2 Then
                        strSql = "Update T_Columnwv set f_col2w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 3 And flg <> 3 Then
                        strSql = "Update T_Columnwv set f_col3w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 4 And flg <> 4 Then
                        strSql = "Update T_Columnwv set f_col4w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 5 And flg <> 5 Then
                        strSql = "Update T_Columnwv set f_col5w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 6 And flg <> 6 Then
                        strSql = "Update T_Columnwv set f_col6w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 7 And flg <> 7 Then
                        strSql = "Update T_Columnwv set f_col7w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 8 And flg <> 8 Then
                        strSql = "Update T_Columnwv set f_col8w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 9 And flg <> 9 Then
                        strSql = "Update T_Columnwv set f_col9w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 10 And flg <> 10 Then
                        strSql = "Update T_Columnwv set f_col10w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    End If
                Next intPos
                ' The visibility field of the toggled column is set to '1'.
                If flg = 1 Then
                    strSql = "Update T_Columnwv set f_col1v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 2 Then
                    strSql = "Update T_Columnwv set f_col2v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 3 Then
                    strSql = "Update T_Columnwv set f_col3v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 4 Then
                    strSql = "Update T_Columnwv set f_col4v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 5 Then
                    strSql = "Update T_Columnwv set f_col5v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 6 Then
                    strSql = "Update T_Columnwv set f_col6v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 7 Then
                    strSql = "Update T_Columnwv set f_col7v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 8 Then
                    strSql = "Update T_Columnwv set f_col8v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 9 Then
                    strSql = "Update T_Columnwv set f_col9v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 10 Then
                    strSql = "Update T_Columnwv set f_col10v = '1' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, Me.Text)
            End Try

            ' These two calls sit after End Try, so they run even when the database work failed
            ' and showed a message.
            Grd할일.Columns(flg).Visible = True
            Grd할일칼럼넓이와보이기()

        Else

            ' Here the item is unchecked, so the column is being hidden, and its width is shared
            ' among the columns that stay.
            Try
                For cnt = 0 To 1
                    For i = 0 To 15
                        tmp(i, cnt) = ""
                    Next
                Next
                If Db_Open_Plag = False Then DbOpen()
                cnt = 0
                rsColumnWv = db.ExecuteReader2("Select * from T_Columnwv where f_name = '일정'")
                If rsColumnWv.Read Then
                    ' Only currently visible columns are listed, which includes the one being
                    ' hidden.
                    If Grd할일.Columns(1).Visible = True Then
                        tmp(cnt, 0) = "1"
                        tmp(cnt, 1) = rsColumnWv("f_col1w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(2).Visible = True Then
                        tmp(cnt, 0) = "2"
                        tmp(cnt, 1) = rsColumnWv("f_col2w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(3).Visible = True Then
                        tmp(cnt, 0) = "3"
                        tmp(cnt, 1) = rsColumnWv("f_col3w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(4).Visible = True Then
                        tmp(cnt, 0) = "4"
                        tmp(cnt, 1) = rsColumnWv("f_col4w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(5).Visible = True Then
                        tmp(cnt, 0) = "5"
                        tmp(cnt, 1) = rsColumnWv("f_col5w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(6).Visible = True Then
                        tmp(cnt, 0) = "6"
                        tmp(cnt, 1) = rsColumnWv("f_col6w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(7).Visible = True Then
                        tmp(cnt, 0) = "7"
                        tmp(cnt, 1) = rsColumnWv("f_col7w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(8).Visible = True Then
                        tmp(cnt, 0) = "8"
                        tmp(cnt, 1) = rsColumnWv("f_col8w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(9).Visible = True Then
                        tmp(cnt, 0) = "9"
                        tmp(cnt, 1) = rsColumnWv("f_col9w")
                        cnt += 1
                    End If
                    If Grd할일.Columns(10).Visible = True Then
                        tmp(cnt, 0) = "10"
                        tmp(cnt, 1) = rsColumnWv("f_col10w")
                        cnt += 1
                    End If
                End If
                rsColumnWv.Close()

                ' oldcol and intDrawPos are found the same way as in the show path.
                For intPos = 0 To 15
                    If Trim(tmp(intPos, 0)) = "" Then Exit For
                    If Val(tmp(intPos, 0)) = flg Then oldcol = intPos
                    If Val(tmp(intPos, 0)) = 5 Then intDrawPos = intPos
                Next intPos
                '  삭제되는 칼럼을 제외한 칼럼들의 넓이합을 구한뒤
                '  삭제안되는 칼럼들의 기존 넓이에 비례하여 넓이를
                '  계산하여 나준다. 단. 넓이에서 소숫점이하는 길아도
                '  무방하다.
                While Val(tmp(oldcol, 1)) >= 0.1
                    ' On each pass, every other column grows by the hidden width as a percentage
                    ' of itself, and then the hidden width is replaced by its square divided by
                    ' 100. Example: hidden 10 with the others summing to 90. The first pass gives
                    ' 99 and 1, and the second gives 99.99 and 0.01, which ends the loop.
                    For intPos = 0 To 15
                        If Trim(tmp(intPos, 0)) = "" Then Exit For
                        If intPos <> oldcol Then
                            tmp(intPos, 1) = Trim(Str(Math.Round(Val(tmp(intPos, 1)) + (Val(tmp(oldcol, 1)) * Val(tmp(intPos, 1))) / 100, 2)))
                        End If
                    Next intPos
                    ' This scan only finds oldcol again; the hidden row's width is the only value
                    ' changed.
                    For intPos = 0 To 15
                        If Trim(tmp(intPos, 0)) = "" Then Exit For
                        If intPos = oldcol Then tmp(oldcol, 1) = Trim(Str(Math.Round(Val(tmp(oldcol, 1)) * Val(CDbl(tmp(oldcol, 1)) / 100), 2)))
                    Next intPos
                End While

                ' The leftover fraction of the hidden width is added to column 5 without rounding.
                ' In the example above, this moves 0.01 to column 5.
                tmp(intDrawPos, 1) = Trim(Str(CSng(tmp(intDrawPos, 1)) + CSng(tmp(oldcol, 1))))


                ' The sum skips the hidden column's leftover entry. Whatever differs from
                ' 100 goes to column 5.
                sngtotal = 0
                For intPos = 0 To 15
                    If tmp(intPos, 0) = "" Then Exit For
                    If intPos <> oldcol Then sngtotal += CSng(tmp(intPos, 1))
                Next intPos
                sngtotal = 100 - sngtotal
                ' In the 10-and-90 example the sum is already 100 at this point, so sngtotal is 0
                ' unless rounding of single columns left a small difference.
                tmp(intDrawPos, 1) = Trim(Str(Math.Round(CSng(tmp(intDrawPos, 1)) + sngtotal, 2)))


                ' The hidden column is skipped, so its stored width keeps the value it had before
                ' hiding. The show path reads that value back when the column is checked again.
                For intPos = 0 To 15
                    If tmp(intPos, 0) = "" Then Exit For
                    If tmp(intPos, 0) = 1 And flg <> 1 Then
                        strSql = "Update T_Columnwv set f_col1w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 2 And flg <> 2 Then
                        strSql = "Update T_Columnwv set f_col2w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 3 And flg <> 3 Then
                        strSql = "Update T_Columnwv set f_col3w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 4 And flg <> 4 Then
                        strSql = "Update T_Columnwv set f_col4w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 5 And flg <> 5 Then
                        strSql = "Update T_Columnwv set f_col5w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 6 And flg <> 6 Then
                        strSql = "Update T_Columnwv set f_col6w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 7 And flg <> 7 Then
                        strSql = "Update T_Columnwv set f_col7w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 8 And flg <> 8 Then
                        strSql = "Update T_Columnwv set f_col8w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 9 And flg <> 9 Then
                        strSql = "Update T_Columnwv set f_col9w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    ElseIf tmp(intPos, 0) = 10 And flg <> 10 Then
                        strSql = "Update T_Columnwv set f_col10w = '" & tmp(intPos, 1) & "' where f_name = '일정'"
                        rowCnt = db.ExecuteNonQuery(strSql)
                    End If
                Next intPos
                ' The visibility field of the toggled column is set to '0'.
                If flg = 1 Then
                    strSql = "Update T_Columnwv set f_col1v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 2 Then
                    strSql = "Update T_Columnwv set f_col2v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 3 Then
                    strSql = "Update T_Columnwv set f_col3v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 4 Then
                    strSql = "Update T_Columnwv set f_col4v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 5 Then
                    strSql = "Update T_Columnwv set f_col5v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 6 Then
                    strSql = "Update T_Columnwv set f_col6v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 7 Then
                    strSql = "Update T_Columnwv set f_col7v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 8 Then
                    strSql = "Update T_Columnwv set f_col8v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 9 Then
                    strSql = "Update T_Columnwv set f_col9v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                ElseIf flg = 10 Then
                    strSql = "Update T_Columnwv set f_col10v = '0' where f_name = '일정'"
                    rowCnt = db.ExecuteNonQuery(strSql)
                End If
                ' Here the grid update is inside the Try, so a database failure leaves the grid
                ' column visible.
                Grd할일.Columns(flg).Visible = False
                Grd할일칼럼넓이와보이기()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, Me.Text)

            End Try
        End If


    End Sub

    ''' <summary>
    ''' Sets the display order, the widths and the visibility back to fixed defaults in one update
    ''' of each table.
    ''' </summary>
    Private Sub Mnu기본상태로_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu기본상태로.Click
        Dim rowCnt As Integer, strSql As String

        ' DbOpen runs before the Try, so an error here is not caught by this handler's message
        ' box.
        If Db_Open_Plag = False Then DbOpen()
        Try
            Dim strChar1 As String

            ' The string holds the two-digit indices 00 through 27 in ascending order.
            strChar1 = "00010203040506070809101112131415161718192021222324252627"
            strSql = "Update T_Option set f_일정란표시순서 = '" & strChar1 & "'"
            rowCnt = db.ExecuteNonQuery(strSql)
            ' The ten default widths add up to 110. Column 2 is stored as hidden with width 10, so
            ' the visible columns add up to 100, and column 2 gets back 10 if it is shown later.
            strSql = "Update T_Columnwv set " & _
                            "f_col1w = '10'" & _
                            ",f_col2w = '10'" & _
                            ",f_col3w = '4'" & _
                            ",f_col4w = '8'" & _
                            ",f_col5w = '48'" & _
                            ",f_col6w = '5'" & _
                            ",f_col7w = '5'" & _
                            ",f_col8w = '5'" & _
                            ",f_col9w = '5'" & _
                            ",f_col10w = '10'" & _
                            ",f_col1v = '1'" & _
                            ",f_col2v = '0'" & _
                            ",f_col3v = '1'" & _
                            ",f_col4v = '1'" & _
                            ",f_col5v = '1'" & _
                            ",f_col6v = '1'" & _
                            ",f_col7v = '1'" & _
                            ",f_col8v = '1'" & _
                            ",f_col9v = '1'" & _
                            ",f_col10v = '1'" & _
                            "where f_name = '일정'"
            rowCnt = db.ExecuteNonQuery(strSql)
            ' The order update comes first, and the width and visibility update follows, both
            ' after the table writes.
            Grd할일칼럼순서조정()
            Grd할일칼럼넓이와보이기()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


End Class
