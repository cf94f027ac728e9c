' Keeps the daily schedule grid Grd할일 and its menus in step with settings stored in the database
' tables T_Columnwv, T_Option and T_Link. A left mouse-up on the header row saves each column's
' width as a percentage of the grid width. A right mouse-up loads the saved column-visibility
' flags and the f_일정내용한줄 option into the menu check marks, enables the row commands when a row is
' selected, and fills up to five link menu items for that row. Dragging a column saves the display
' order of all columns as one string, and links in Grd특기사항 open through Process_Start_Link.
Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both mouse buttons call DbOpen first when Db_Open_Plag is False, so the shared db object has
    ''' an open connection before any query runs.
    ''' </summary>
    Private Sub Grd할일_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd할일.MouseUp
        Dim ht As System.Windows.Forms.DataGridView.HitTestInfo
        Dim result As Integer
        Dim strq As String
        Dim cnt As Int32
        Dim j As Int16
        Dim dr As OleDb.OleDbDataReader
        Dim arrLinkListItem() As String '선택된 링크 문자열을 저장할 배열 링크문자열같은 경우 경로와 파일명이 \로 서로 연결되어 있음
        Dim a2 As String
        Dim w_temp As String
        Dim irowindex As Int16
        Grd할일헤더클릭 = False

        Try
            If e.Button = MouseButtons.Left Then
                ht = Grd할일.HitTest(e.X, e.Y)
                ' RowIndex -1 means the header row was hit, so only header clicks save widths.
                ' Clicks on data rows with the left button change nothing.
                If ht.RowIndex = -1 Then
                    If Db_Open_Plag = False Then DbOpen()


                    ' Each width is stored as a share of the grid width. A 150-pixel column in a
                    ' 600-pixel grid gives 25, and Trim removes the leading space that Str puts
                    ' before positive numbers. Column 0 is not saved.
                    strq = "Update T_Columnwv" & _
                   " set f_col1w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(1).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col2w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(2).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col3w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(3).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col4w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(4).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col5w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(5).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col6w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(6).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col7w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(7).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col8w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(8).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col9w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(9).Width / Grd할일.Width) * 100, 2))) & "'," & _
                           "f_col10w = '" & Trim(Str(Math.Round((Grd할일.Columns.Item(10).Width / Grd할일.Width) * 100, 2))) & "'" & _
                          "where f_name = '일정'"

                    result = db.ExecuteNonQuery(strq)

                    ' The connection is closed and then opened again, so it is open when the
                    ' handler returns.
                    DbClose()

                    DbOpen()

                    Exit Sub

                End If


            ElseIf e.Button = MouseButtons.Right Then

                If Db_Open_Plag = False Then DbOpen()
                dr = db.ExecuteReader("Select * from T_Columnwv where f_name = '일정'")

                If dr.Read Then

                    ' Only a trimmed value of exactly "1" checks a menu. Any other value leaves it
                    ' unchecked. The flags f_col1v to f_col10v map in order to the ten column
                    ' menus.
                    Mnu시간.Checked = IIf((Trim((dr.Item("f_col1v"))) = "1"), True, False)
                    Mnu종료시간.Checked = IIf((Trim((dr.Item("f_col2v"))) = "1"), True, False)
                    Mnu우선순위.Checked = IIf((Trim((dr.Item("f_col3v"))) = "1"), True, False)
                    Mnu카테고리.Checked = IIf((Trim((dr.Item("f_col4v"))) = "1"), True, False)
                    Mnu일정내용.Checked = IIf((Trim((dr.Item("f_col5v"))) = "1"), True, False)
                    Mnu알람.Checked = IIf((Trim((dr.Item("f_col6v"))) = "1"), True, False)
                    Mnu예고.Checked = IIf((Trim((dr.Item("f_col7v"))) = "1"), True, False)
                    Mnu완료.Checked = IIf((Trim((dr.Item("f_col8v"))) = "1"), True, False)
                    Mnu링크.Checked = IIf((Trim((dr.Item("f_col9v"))) = "1"), True, False)
                    Mnu반복기간.Checked = IIf((Trim((dr.Item("f_col10v"))) = "1"), True, False)

                End If
                dr.Close()

                dr = db.ExecuteReader("Select f_일정내용한줄 from T_Option")


                If dr.Read Then
                    Mnu일정내용한줄.Checked = IIf((Trim((dr.Item("f_일정내용한줄"))) = "1"), True, False)
                End If
                dr.Close()


                ' The link submenu stays disabled unless the first selected row has a non-empty
                ' cell 9.
                Mnu일정링크.Enabled = False


                ' With no row selected, the row commands are disabled and the handler returns
                ' before any link lookup.
                cnt = Grd할일.Rows.GetRowCount(DataGridViewElementStates.Selected)
                If cnt < 1 Then
                    Mnu일정수정.Enabled = False
                    Mnu일정복사.Enabled = False
                    Mnu일정이동및복사.Enabled = False
                    Mnu일정삭제.Enabled = False
                    Mnu완료표시.Enabled = False
                    Mnu글자굵게.Enabled = False
                    Exit Sub
                Else
                    Mnu일정수정.Enabled = True
                    Mnu일정복사.Enabled = True
                    Mnu일정이동및복사.Enabled = True
                    Mnu일정삭제.Enabled = True
                    Mnu완료표시.Enabled = True
                    Mnu글자굵게.Enabled = True


                    ' All five link items are hidden first, so entries left over from a previously
                    ' selected row do not show.
                    Mnu일정링크1.Visible = False
                    Mnu일정링크2.Visible = False
                    Mnu일정링크3.Visible = False
                    Mnu일정링크4.Visible = False
                    Mnu일정링크5.Visible = False

                    ' Only the first selected row is used for links, even when several rows are
                    ' selected. Its cell 0 gives the code that is matched against f_코드.
                    irowindex = Grd할일.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    If Grd할일.Rows.Item(irowindex).Cells(9).Value <> "" Then
                        j = 0
                        Mnu일정링크.Enabled = True
                        If Db_Open_Plag = False Then DbOpen()

                        w_temp = Grd할일.Rows.Item(irowindex).Cells(0).Value

                        ' Both sides are compared as strings through str and Str. Ordering by f_순서
                        ' sets which link goes into which of the five slots.
                        dr = db.ExecuteReader("Select * from T_Link " & _
                                              "where str(f_코드) = '" & Str(w_temp) & "' and " & _
                                                    " f_구분 = '일정' " & _
                                                    "order by f_순서")

                        Do While dr.Read

                            ' j numbers the links as they are read. Rows after the fifth are still
                            ' read but get no menu item.
                            j = j + 1
                            If j = 1 Then
                                ' The caption is the text after the last backslash. For example,
                                ' "C:\docs\a.txt" shows as "a.txt", and a link with no backslash
                                ' shows in full. Tag keeps the whole trimmed link.
                                arrLinkListItem = Split(Trim((dr.Item("f_링크"))), "\")
                                a2 = arrLinkListItem(UBound(arrLinkListItem))
                                Mnu일정링크1.Text = a2
                                Mnu일정링크1.Tag = Trim(dr.Item("f_링크"))
                                Mnu일정링크1.Visible = True
                            ElseIf j = 2 Then
                                arrLinkListItem = Split(Trim((dr.Item("f_링크"))), "\")
                                a2 = arrLinkListItem(UBound(arrLinkListItem))
                                Mnu일정링크2.Text = a2
                                Mnu일정링크2.Tag = Trim(dr.Item("f_링크"))
                                Mnu일정링크2.Visible = True
                            ElseIf j = 3 Then
                                arrLinkListItem = Split(Trim((dr.Item("f_링크"))), "\")
                                a2 = arrLinkListItem(UBound(arrLinkListItem))
                                Mnu일정링크3.Text = a2
                                Mnu일정링크3.Tag = Trim(dr.Item("f_링크"))
                                Mnu일정링크3.Visible = True
                            ElseIf j = 4 Then
                                arrLinkListItem = Split(Trim((dr.Item("f_링크"))), "\")
                                a2 = arrLinkListItem(UBound(arrLinkListItem))
                                Mnu일정링크4.Text = a2
                                Mnu일정링크4.Tag = Trim(dr.Item("f_링크"))
                                Mnu일정링크4.Visible = True
                            ElseIf j = 5 Then
                                arrLinkListItem = Split((Trim(dr.Item("f_링크"))), "\")
                                a2 = arrLinkListItem(UBound(arrLinkListItem))
                                Mnu일정링크5.Text = a2
                                Mnu일정링크5.Tag = Trim(dr.Item("f_링크"))
                                Mnu일정링크5.Visible = True

                            End If

                        Loop
                        dr.Close()

                    End If

                End If
            End If


        Catch ex As Exception
            ' Any failure in either branch is shown in a message box titled with the form's
            ' caption, and the menus stay as far as they were updated.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub

        End Try
    End Sub


    ''' <summary>
    ''' Opens the link in column 2 of Grd특기사항 when a cell's content is clicked.
    ''' </summary>
    Private Sub Grd특기사항_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd특기사항.CellContentClick
        Try

            ' Header clicks and clicks made when no row is selected are ignored.
            If e.RowIndex = -1 Then Exit Sub
            If Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub


            If e.ColumnIndex = 2 Then
                ' Blank or whitespace-only cells are not passed to Process_Start_Link.
                If Trim(Grd특기사항.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then

                    Process_Start_Link(Grd특기사항.Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Value)
                End If

            End If
            ' The arrow cursor is set on Grd할일, not on Grd특기사항, after each click that passes the
            ' checks.
            Grd할일.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try

    End Sub

    ''' <summary>
    ''' Clearing the selection when focus leaves means a later content click passes the check on the
    ''' first selected row only after a row has been selected again.
    ''' </summary>
    Private Sub Grd특기사항_LostFocus(sender As Object, e As System.EventArgs) Handles Grd특기사항.LostFocus
        Grd특기사항.ClearSelection()

    End Sub

    Private Sub Grd특기사항_SizeChanged(sender As Object, e As System.EventArgs) Handles Grd특기사항.SizeChanged

    End Sub


    ''' <summary>
    ''' Saves the column display order of Grd할일 whenever a column moves.
    ''' </summary>
    Private Sub Grd할일_ColumnDisplayIndexChanged(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles Grd할일.ColumnDisplayIndexChanged
        Try

            ' Nothing is saved unless iM폼완전실행이후 is True and iM할일칼럼순서조정 is False.
            If iM폼완전실행이후 = False Then Exit Sub
            If iM할일칼럼순서조정 = True Then Exit Sub

            '칼럼드레그 이벤트 
            If Db_Open_Plag = False Then DbOpen()

            Dim result As Integer
            Dim strq As String

            ' Column i's DisplayIndex is written as two digits at position i, which covers columns
            ' 0 to 11. For example, if columns 1 and 2 are swapped, the string starts "00020103".
            Dim orderN As New System.Text.StringBuilder
            orderN.Append(Format(Grd할일.Columns.Item(0).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(1).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(2).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(3).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(4).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(5).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(6).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(7).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(8).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(9).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(10).DisplayIndex, "00"))
            orderN.Append(Format(Grd할일.Columns.Item(11).DisplayIndex, "00"))
            ' Columns 12 to 27 are always written in their identity order, so the stored string
            ' always has 28 two-digit entries (56 characters).
            orderN.Append("12131415161718192021222324252627")

            ' The UPDATE has no WHERE clause, so it writes the order to every row of T_Option.
            strq = "Update T_Option" & _
                     " set f_일정란표시순서 = '" & orderN.ToString() & "'"

            result = db.ExecuteNonQuery(strq)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try
    End Sub
End Class
