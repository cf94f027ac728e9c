' Handles mouse release on the address grid. A left click anywhere but a data row saves the
' current widths of grid columns 1 to 25 into two T_Columnwv rows keyed by f_name: columns 1 to 13
' go under '주소록1' and 14 to 25 under '주소록2'. A right click refreshes the context menu, taking
' captions from the T_JusoName row whose f_구분 is '이름' and check marks from the f_colNv flags of
' the same two T_Columnwv rows. Both paths call DbOpen first when Db_Open_Plag is False, and any
' error ends the handler in one message box.
Imports System.Data.OleDb

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    Private Sub GrdJuso_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdJuso.MouseUp
        Dim aHti As System.Windows.Forms.DataGridView.HitTestInfo
        Dim aCnt As Integer
        Dim aSQL As String
        ' Starts as Nothing so the Finally block can test it even on the left-click path, which
        ' never opens a reader.
        Dim rs As OleDbDataReader = Nothing
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                aHti = GrdJuso.HitTest(e.X, e.Y)
                ' HitTest gives RowIndex -1 for the column header row, where a resize drag ends,
                ' and also for blank grid area, so releasing the mouse on either saves the widths.
                If aHti.RowIndex = -1 Then
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If
                    ' Str of a non-negative Integer has a leading space, e.g. Str(120) gives "
                    ' 120", and Trim makes it "120" before it is quoted as text. Column 0 is not
                    ' saved, and a grid with fewer than 14 columns throws here and goes to the
                    ' Catch.
                    aSQL = "Update T_Columnwv set f_col1w = '" & Trim(Str(GrdJuso.Columns(1).Width)) & "',f_col2w = '" & Trim(Str(GrdJuso.Columns(2).Width)) & "',f_col3w = '" & Trim(Str(GrdJuso.Columns(3).Width)) & "',f_col4w = '" & Trim(Str(GrdJuso.Columns(4).Width)) & "',f_col5w = '" & Trim(Str(GrdJuso.Columns(5).Width)) & "',f_col6w = '" & Trim(Str(GrdJuso.Columns(6).Width)) & "',f_col7w = '" & Trim(Str(GrdJuso.Columns(7).Width)) & "',f_col8w = '" & Trim(Str(GrdJuso.Columns(8).Width)) & "',f_col9w = '" & Trim(Str(GrdJuso.Columns(9).Width)) & "',f_col10w = '" & Trim(Str(GrdJuso.Columns(10).Width)) & "',f_col11w = '" & Trim(Str(GrdJuso.Columns(11).Width)) & "',f_col12w = '" & Trim(Str(GrdJuso.Columns(12).Width)) & "',f_col13w = '" & Trim(Str(GrdJuso.Columns(13).Width)) & "'where f_name = '주소록1'"
                    ' The affected-row count is not checked, so if no '주소록1' row exists nothing is
                    ' updated and no error is shown.
                    aCnt = db.ExecuteNonQuery(aSQL)

                    ' The index shifts for this row: grid column 14 goes to f_col1w and column 25
                    ' to f_col12w. Only twelve widths are written, so f_col13w of this row keeps
                    ' its value.
                    aSQL = "Update T_Columnwv set f_col1w = '" & Trim(Str(GrdJuso.Columns(14).Width)) & "',f_col2w = '" & Trim(Str(GrdJuso.Columns(15).Width)) & "',f_col3w = '" & Trim(Str(GrdJuso.Columns(16).Width)) & "',f_col4w = '" & Trim(Str(GrdJuso.Columns(17).Width)) & "',f_col5w = '" & Trim(Str(GrdJuso.Columns(18).Width)) & "',f_col6w = '" & Trim(Str(GrdJuso.Columns(19).Width)) & "',f_col7w = '" & Trim(Str(GrdJuso.Columns(20).Width)) & "',f_col8w = '" & Trim(Str(GrdJuso.Columns(21).Width)) & "',f_col9w = '" & Trim(Str(GrdJuso.Columns(22).Width)) & "',f_col10w = '" & Trim(Str(GrdJuso.Columns(23).Width)) & "',f_col11w = '" & Trim(Str(GrdJuso.Columns(24).Width)) & "',f_col12w = '" & Trim(Str(GrdJuso.Columns(25).Width)) & "'where f_name = '주소록2'"
                    ' If this statement fails, the '주소록1' update above has already run and is not
                    ' undone.
                    aCnt = db.ExecuteNonQuery(aSQL)
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                If Db_Open_Plag = False Then
                    Call DbOpen()
                End If
                '******************************************************
                '컬럼명 변경
                rs = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")
                ' Only the first matching row is read; if there is none, every menu caption stays
                ' as it was.
                If rs.Read Then
                    ' Each Object value is converted to String on assignment, so a DBNull field
                    ' throws and the remaining captions are not set.
                    Mnu성명.Text = rs.Item("f_성명")
                    Mnu휴대폰.Text = rs.Item("f_휴대폰")
                    Mnu회사명.Text = rs.Item("f_회사명")
                    Mnu그룹.Text = rs.Item("f_그룹")
                    Mnu직책.Text = rs.Item("f_직책")
                    Mnu부서.Text = rs.Item("f_부서")
                    Mnu회사전화.Text = rs.Item("f_회사전화")
                    Mnu자택전화.Text = rs.Item("f_자택전화")
                    Mnu팩스.Text = rs.Item("f_팩스")
                    Mnu홈페이지.Text = rs.Item("f_홈페이지")
                    Mnu이메일.Text = rs.Item("f_이메일")
                    Mnu생일.Text = rs.Item("f_생일")
                    Mnu기념일.Text = rs.Item("f_기념일")
                    Mnu회사우편.Text = rs.Item("f_회사우편")
                    Mnu회사주소1.Text = rs.Item("f_회사주소")
                    ' Both address items for one address share the base caption, the second with
                    ' "2" appended, e.g. caption X gives X and X2.
                    Mnu회사주소2.Text = rs.Item("f_회사주소") & "2"
                    Mnu자택우편.Text = rs.Item("f_자택우편")
                    Mnu자택주소1.Text = rs.Item("f_자택주소")
                    Mnu자택주소2.Text = rs.Item("f_자택주소") & "2"
                    Mnu사용자1.Text = rs.Item("f_사용자1")
                    Mnu사용자2.Text = rs.Item("f_사용자2")
                    Mnu사용자3.Text = rs.Item("f_사용자3")
                    Mnu사용자4.Text = rs.Item("f_사용자4")
                    Mnu사용자5.Text = rs.Item("f_사용자5")
                    Mnu사용자6.Text = rs.Item("f_사용자6")
                End If
                ' Closed before rs is reused for the next query, because an OleDb connection
                ' allows one open reader at a time.
                rs.Close()
                '******************************************************

                '******************************************************
                '컬럼 hide
                rs = db.ExecuteReader("Select * from T_Columnwv where f_name = '주소록1' or f_name = '주소록2'")
                ' Rows are matched by f_name, so their order does not matter. A missing row leaves
                ' those items' check marks unchanged.
                While rs.Read
                    If rs.Item("f_name") = "주소록1" Then
                        ' An item is checked only when the trimmed flag is exactly "1"; "0", an
                        ' empty string or any other text clears it.
                        Mnu성명.Checked = IIf(Trim(rs.Item("f_col1v")) = "1", True, False)
                        Mnu휴대폰.Checked = IIf(Trim(rs.Item("f_col2v")) = "1", True, False)
                        Mnu회사명.Checked = IIf(Trim(rs.Item("f_col3v")) = "1", True, False)
                        Mnu그룹.Checked = IIf(Trim(rs.Item("f_col4v")) = "1", True, False)
                        Mnu직책.Checked = IIf(Trim(rs.Item("f_col5v")) = "1", True, False)
                        Mnu부서.Checked = IIf(Trim(rs.Item("f_col6v")) = "1", True, False)
                        Mnu회사전화.Checked = IIf(Trim(rs.Item("f_col7v")) = "1", True, False)
                        Mnu자택전화.Checked = IIf(Trim(rs.Item("f_col8v")) = "1", True, False)
                        Mnu팩스.Checked = IIf(Trim(rs.Item("f_col9v")) = "1", True, False)
                        Mnu홈페이지.Checked = IIf(Trim(rs.Item("f_col10v")) = "1", True, False)
                        Mnu이메일.Checked = IIf(Trim(rs.Item("f_col11v")) = "1", True, False)
                        Mnu생일.Checked = IIf(Trim(rs.Item("f_col12v")) = "1", True, False)
                        Mnu기념일.Checked = IIf(Trim(rs.Item("f_col13v")) = "1", True, False)
                    ElseIf rs.Item("f_name") = "주소록2" Then
                        ' This row supplies twelve flags, f_col1v to f_col12v; f_col13v is not
                        ' read.
                        Mnu회사우편.Checked = IIf(Trim(rs.Item("f_col1v")) = "1", True, False)
                        Mnu회사주소1.Checked = IIf(Trim(rs.Item("f_col2v")) = "1", True, False)
                        Mnu회사주소2.Checked = IIf(Trim(rs.Item("f_col3v")) = "1", True, False)
                        Mnu자택우편.Checked = IIf(Trim(rs.Item("f_col4v")) = "1", True, False)
                        Mnu자택주소1.Checked = IIf(Trim(rs.Item("f_col5v")) = "1", True, False)
                        Mnu자택주소2.Checked = IIf(Trim(rs.Item("f_col6v")) = "1", True, False)
                        Mnu사용자1.Checked = IIf(Trim(rs.Item("f_col7v")) = "1", True, False)
                        Mnu사용자2.Checked = IIf(Trim(rs.Item("f_col8v")) = "1", True, False)
                        Mnu사용자3.Checked = IIf(Trim(rs.Item("f_col9v")) = "1", True, False)
                        Mnu사용자4.Checked = IIf(Trim(rs.Item("f_col10v")) = "1", True, False)
                        Mnu사용자5.Checked = IIf(Trim(rs.Item("f_col11v")) = "1", True, False)
                        Mnu사용자6.Checked = IIf(Trim(rs.Item("f_col12v")) = "1", True, False)
                    End If
                End While
                rs.Close()
                '******************************************************


            End If
        Catch ex As Exception
            ' The form's Text is used as the box title.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            ' Closes a reader left open when an exception happened between ExecuteReader and its
            ' Close call.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then
                rs.Close()
            End If
        End Try
    End Sub

End Class
