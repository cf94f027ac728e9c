' Lets the address grid GrdJuso show or hide columns from a column menu, resets column layout, and
' remembers where the window sits and how large it is. Every visibility change is written to two
' rows of T_Columnwv: grid columns 1–13 go to row '주소록1' and columns 14–25 go to row '주소록2'. The
' reset handler rewrites those rows and T_JusoOption, then calls GrdJuso칼럼순서조정 and
' GrdJuso칼럼넓이와보이기. Move and resize events save the location and size to the ini file only while
' the window is in the Normal state. The date boxes get a dot inserted after the year and again
' after the month as the user types.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    '폼 완전실행이후

    Private Sub Mnu그룹_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Mnu그룹.Click, Mnu회사명.Click, Mnu부서.Click, Mnu직책.Click, Mnu성명.Click, Mnu회사전화.Click, Mnu자택전화.Click, _
    Mnu휴대폰.Click, Mnu팩스.Click, Mnu홈페이지.Click, Mnu이메일.Click, Mnu생일.Click, Mnu기념일.Click, Mnu회사우편.Click, _
    Mnu회사주소1.Click, Mnu회사주소2.Click, Mnu자택우편.Click, Mnu자택주소1.Click, Mnu자택주소2.Click, Mnu사용자1.Click, _
    Mnu사용자2.Click, Mnu사용자3.Click, Mnu사용자4.Click, Mnu사용자5.Click, Mnu사용자6.Click

        ' One handler serves every column menu item and branches on the item's Name. The whole
        ' grid's visibility is saved after each click, not just the column that changed. Any
        ' exception, including a failed database write, is shown in a message box and nothing is
        ' retried.
        Try
            ' Connects first if the shared flag says the database is closed, so both
            ' ExecuteNonQuery calls below have an open connection.
            If Db_Open_Plag = False Then DbOpen()
            ' An unchecked item makes its column visible and a checked item hides it. The Checked
            ' value is read as it is at click time.
            If CType(sender, ToolStripMenuItem).Checked = False Then
                Select Case CType(sender, ToolStripMenuItem).Name
                    ' Mnu성명 matches but has no statement, so clicking it changes no column. The
                    ' save below still runs. Column 1 is never toggled by any item here, yet its
                    ' state is still saved.
                    Case "Mnu성명"
                    Case "Mnu휴대폰"
                        Me.GrdJuso.Columns(2).Visible = True
                    Case "Mnu회사명"
                        Me.GrdJuso.Columns(3).Visible = True
                    Case "Mnu그룹"
                        Me.GrdJuso.Columns(4).Visible = True
                    Case "Mnu직책"
                        Me.GrdJuso.Columns(5).Visible = True
                    Case "Mnu부서"
                        Me.GrdJuso.Columns(6).Visible = True
                    Case "Mnu회사전화"
                        Me.GrdJuso.Columns(7).Visible = True
                    Case "Mnu자택전화"
                        Me.GrdJuso.Columns(8).Visible = True
                    Case "Mnu팩스"
                        Me.GrdJuso.Columns(9).Visible = True
                    Case "Mnu홈페이지"
                        Me.GrdJuso.Columns(10).Visible = True
                    Case "Mnu이메일"
                        Me.GrdJuso.Columns(11).Visible = True
                    Case "Mnu생일"
                        Me.GrdJuso.Columns(12).Visible = True
                    Case "Mnu기념일"
                        Me.GrdJuso.Columns(13).Visible = True
                    Case "Mnu회사우편"
                        Me.GrdJuso.Columns(14).Visible = True
                    Case "Mnu회사주소1"
                        Me.GrdJuso.Columns(15).Visible = True
                    Case "Mnu회사주소2"
                        Me.GrdJuso.Columns(16).Visible = True
                    Case "Mnu자택우편"
                        Me.GrdJuso.Columns(17).Visible = True
                    Case "Mnu자택주소1"
                        Me.GrdJuso.Columns(18).Visible = True
                    Case "Mnu자택주소2"
                        Me.GrdJuso.Columns(19).Visible = True
                    Case "Mnu사용자1"
                        Me.GrdJuso.Columns(20).Visible = True
                    Case "Mnu사용자2"
                        Me.GrdJuso.Columns(21).Visible = True
                    Case "Mnu사용자3"
                        Me.GrdJuso.Columns(22).Visible = True
                    Case "Mnu사용자4"
                        Me.GrdJuso.Columns(23).Visible = True
                    Case "Mnu사용자5"
                        Me.GrdJuso.Columns(24).Visible = True
                    Case "Mnu사용자6"
                        Me.GrdJuso.Columns(25).Visible = True
                End Select
            Else
                ' Same name-to-index table as the branch above, with Visible set to False. A new
                ' menu item needs a case in both branches.
                Select Case CType(sender, ToolStripMenuItem).Name
                    Case "Mnu성명"
                    Case "Mnu휴대폰"
                        Me.GrdJuso.Columns(2).Visible = False
                    Case "Mnu회사명"
                        Me.GrdJuso.Columns(3).Visible = False
                    Case "Mnu그룹"
                        Me.GrdJuso.Columns(4).Visible = False
                    Case "Mnu직책"
                        Me.GrdJuso.Columns(5).Visible = False
                    Case "Mnu부서"
                        Me.GrdJuso.Columns(6).Visible = False
                    Case "Mnu회사전화"
                        Me.GrdJuso.Columns(7).Visible = False
                    Case "Mnu자택전화"
                        Me.GrdJuso.Columns(8).Visible = False
                    Case "Mnu팩스"
                        Me.GrdJuso.Columns(9).Visible = False
                    Case "Mnu홈페이지"
                        Me.GrdJuso.Columns(10).Visible = False
                    Case "Mnu이메일"
                        Me.GrdJuso.Columns(11).Visible = False
                    Case "Mnu생일"
                        Me.GrdJuso.Columns(12).Visible = False
                    Case "Mnu기념일"
                        Me.GrdJuso.Columns(13).Visible = False
                    Case "Mnu회사우편"
                        Me.GrdJuso.Columns(14).Visible = False
                    Case "Mnu회사주소1"
                        Me.GrdJuso.Columns(15).Visible = False
                    Case "Mnu회사주소2"
                        Me.GrdJuso.Columns(16).Visible = False
                    Case "Mnu자택우편"
                        Me.GrdJuso.Columns(17).Visible = False
                    Case "Mnu자택주소1"
                        Me.GrdJuso.Columns(18).Visible = False
                    Case "Mnu자택주소2"
                        Me.GrdJuso.Columns(19).Visible = False
                    Case "Mnu사용자1"
                        Me.GrdJuso.Columns(20).Visible = False
                    Case "Mnu사용자2"
                        Me.GrdJuso.Columns(21).Visible = False
                    Case "Mnu사용자3"
                        Me.GrdJuso.Columns(22).Visible = False
                    Case "Mnu사용자4"
                        Me.GrdJuso.Columns(23).Visible = False
                    Case "Mnu사용자5"
                        Me.GrdJuso.Columns(24).Visible = False
                    Case "Mnu사용자6"
                        Me.GrdJuso.Columns(25).Visible = False
                End Select
            End If

            ' iQryValue receives the affected-row count but is never checked, so a missing '주소록1'
            ' or '주소록2' row fails silently.
            Dim sSql As String
            Dim iQryValue As Integer

            '칼럼환경 변경 설정---------------------------------------------------------------------
            sSql = "Update T_Columnwv set " & _
                                "f_col1v = '" & IIf(Me.GrdJuso.Columns(1).Visible = True, "1", "0") & "'," & _
                                "f_col2v = '" & IIf(Me.GrdJuso.Columns(2).Visible = True, "1", "0") & "'," & _
                                "f_col3v = '" & IIf(Me.GrdJuso.Columns(3).Visible = True, "1", "0") & "'," & _
                                "f_col4v = '" & IIf(Me.GrdJuso.Columns(4).Visible = True, "1", "0") & "'," & _
                                "f_col5v = '" & IIf(Me.GrdJuso.Columns(5).Visible = True, "1", "0") & "'," & _
                                "f_col6v = '" & IIf(Me.GrdJuso.Columns(6).Visible = True, "1", "0") & "'," & _
                                "f_col7v = '" & IIf(Me.GrdJuso.Columns(7).Visible = True, "1", "0") & "'," & _
                                "f_col8v = '" & IIf(Me.GrdJuso.Columns(8).Visible = True, "1", "0") & "'," & _
                                "f_col9v = '" & IIf(Me.GrdJuso.Columns(9).Visible = True, "1", "0") & "'," & _
                                "f_col10v = '" & IIf(Me.GrdJuso.Columns(10).Visible = True, "1", "0") & "'," & _
                                "f_col11v = '" & IIf(Me.GrdJuso.Columns(11).Visible = True, "1", "0") & "'," & _
                                "f_col12v = '" & IIf(Me.GrdJuso.Columns(12).Visible = True, "1", "0") & "'," & _
                                "f_col13v = '" & IIf(Me.GrdJuso.Columns(13).Visible = True, "1", "0") & "'" & _
                            "where f_name = '주소록1'"
            ' Grid columns 1 through 13 map one-to-one onto f_col1v–f_col13v of row '주소록1', each
            ' stored as the text "1" or "0". For example, hiding column 5 writes f_col5v = '0'.
            iQryValue = db.ExecuteNonQuery(sSql)

            ' The second row restarts numbering at f_col1v: grid column N is stored in
            ' f_col(N−13)v. For example, column 15 goes to f_col2v, and column 25 to f_col12v.
            sSql = "Update T_Columnwv set " & _
                                "f_col1v = '" & IIf(Me.GrdJuso.Columns(14).Visible = True, "1", "0") & "'," & _
                                "f_col2v = '" & IIf(Me.GrdJuso.Columns(15).Visible = True, "1", "0") & "'," & _
                                "f_col3v = '" & IIf(Me.GrdJuso.Columns(16).Visible = True, "1", "0") & "'," & _
                                "f_col4v = '" & IIf(Me.GrdJuso.Columns(17).Visible = True, "1", "0") & "'," & _
                                "f_col5v = '" & IIf(Me.GrdJuso.Columns(18).Visible = True, "1", "0") & "'," & _
                                "f_col6v = '" & IIf(Me.GrdJuso.Columns(19).Visible = True, "1", "0") & "'," & _
                                "f_col7v = '" & IIf(Me.GrdJuso.Columns(20).Visible = True, "1", "0") & "'," & _
                                "f_col8v = '" & IIf(Me.GrdJuso.Columns(21).Visible = True, "1", "0") & "'," & _
                                "f_col9v = '" & IIf(Me.GrdJuso.Columns(22).Visible = True, "1", "0") & "'," & _
                                "f_col10v = '" & IIf(Me.GrdJuso.Columns(23).Visible = True, "1", "0") & "'," & _
                                "f_col11v = '" & IIf(Me.GrdJuso.Columns(24).Visible = True, "1", "0") & "'," & _
                                "f_col12v = '" & IIf(Me.GrdJuso.Columns(25).Visible = True, "1", "0") & "'" & _
                            "where f_name = '주소록2'"
            ' The two updates are separate statements. If this one fails after the first
            ' succeeded, row '주소록1' keeps its new values while row '주소록2' keeps its old ones.
            iQryValue = db.ExecuteNonQuery(sSql)
        Catch oExcept As Exception
            ' The form's own title is the caption, so the error message shows which window failed.
            MsgBox(oExcept.Message, vbExclamation + vbOKOnly, Me.Text)
        End Try
    End Sub

    Private Sub Mnu칼럼초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu칼럼초기화.Click
        ' Restores column order, widths and visibility, but only after the user confirms. Any
        ' failure goes to the message box below, and writes already made stay in place.
        Try
            Dim sMsg As String = "변경된 칼럼 선택 및 순서를 초기화 하시겠습니까?"
            Dim iQuestion As MsgBoxResult = MsgBox(sMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "초기화")
            ' Answering No returns before the database is opened, so a cancelled reset touches
            ' nothing.
            If iQuestion = MsgBoxResult.No Then Exit Sub

            If Db_Open_Plag = False Then DbOpen()

            Dim sSql As String
            Dim iQryValue As Integer


            ' The default order is 36 two-digit codes counting up from 00 to 35, concatenated into
            ' 72 characters.
            Dim strAnysis As String = "000102030405060708091011121314151617181920212223242526272829303132333435"
            ' This update has no WHERE clause, so it sets the order string on every row of
            ' T_JusoOption.
            sSql = "Update T_JusoOption set f_주소란표시순서 = '" & strAnysis & "'"
            iQryValue = db.ExecuteNonQuery(sSql)

            ' Every width column in both rows gets this same text value "100".
            Dim sDefaultValue As String = "100"

            '칼럼환경 변경 설정---------------------------------------------------------------------
            sSql = "Update T_Columnwv set " & _
                                "f_col1w = '" & sDefaultValue & "'," & _
                                "f_col2w = '" & sDefaultValue & "'," & _
                                "f_col3w = '" & sDefaultValue & "'," & _
                                "f_col4w = '" & sDefaultValue & "'," & _
                                "f_col5w = '" & sDefaultValue & "'," & _
                                "f_col6w = '" & sDefaultValue & "'," & _
                                "f_col7w = '" & sDefaultValue & "'," & _
                                "f_col8w = '" & sDefaultValue & "'," & _
                                "f_col9w = '" & sDefaultValue & "'," & _
                                "f_col10w = '" & sDefaultValue & "'," & _
                                "f_col11w = '" & sDefaultValue & "'," & _
                                "f_col12w = '" & sDefaultValue & "'," & _
                                "f_col13w = '" & sDefaultValue & "'," & _
                                "f_col1v = '1'," & _
                                "f_col2v = '1'," & _
                                "f_col3v = '1'," & _
                                "f_col4v = '1'," & _
                                "f_col5v = '1'," & _
                                "f_col6v = '1'," & _
                                "f_col7v = '1'," & _
                                "f_col8v = '1'," & _
                                "f_col9v = '1'," & _
                                "f_col10v = '1'," & _
                                "f_col11v = '1'," & _
                                "f_col12v = '1'," & _
                                "f_col13v = '1'" & _
                            "where f_name = '주소록1'"
            ' Row '주소록1' gets 13 widths and 13 visibility flags, matching the 13 grid columns it
            ' stores.
            iQryValue = db.ExecuteNonQuery(sSql)

            ' Row '주소록2' gets 12 widths (f_col1w–f_col12w) but 13 visibility flags, including
            ' f_col13v, which no grid column maps to.
            sSql = "Update T_Columnwv set " & _
                                "f_col1w = '" & sDefaultValue & "'," & _
                                "f_col2w = '" & sDefaultValue & "'," & _
                                "f_col3w = '" & sDefaultValue & "'," & _
                                "f_col4w = '" & sDefaultValue & "'," & _
                                "f_col5w = '" & sDefaultValue & "'," & _
                                "f_col6w = '" & sDefaultValue & "'," & _
                                "f_col7w = '" & sDefaultValue & "'," & _
                                "f_col8w = '" & sDefaultValue & "'," & _
                                "f_col9w = '" & sDefaultValue & "'," & _
                                "f_col10w = '" & sDefaultValue & "'," & _
                                "f_col11w = '" & sDefaultValue & "'," & _
                                "f_col12w = '" & sDefaultValue & "'," & _
                                "f_col1v = '1'," & _
                                "f_col2v = '1'," & _
                                "f_col3v = '1'," & _
                                "f_col4v = '1'," & _
                                "f_col5v = '1'," & _
                                "f_col6v = '1'," & _
                                "f_col7v = '1'," & _
                                "f_col8v = '1'," & _
                                "f_col9v = '1'," & _
                                "f_col10v = '1'," & _
                                "f_col11v = '1'," & _
                                "f_col12v = '1'," & _
                                "f_col13v = '1'" & _
                            "where f_name = '주소록2'"
            iQryValue = db.ExecuteNonQuery(sSql)

            ' The order routine runs first and the width/visibility routine second, after both
            ' tables have been rewritten.
            GrdJuso칼럼순서조정()
            GrdJuso칼럼넓이와보이기()
        Catch oExcept As Exception
            ' Same error display as the column toggle handler.
            MsgBox(oExcept.Message, vbExclamation + vbOKOnly, Me.Text)
        End Try
    End Sub

    Private Sub frmJusoMain_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Position is saved only in Normal state. This keeps the last restored location from being
        ' overwritten with minimized or maximized coordinates.
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        ElseIf Me.WindowState = FormWindowState.Maximized Then
            Exit Sub
        ElseIf Me.WindowState = FormWindowState.Normal Then
            ' Each move writes both X and Y as strings under section "fsched". Unlike the size
            ' handler, there is no startup guard, so moves during startup are saved too.
            WriteIni(IniFileName, "fsched", "JusoPoX", CType(Me.Location.X, String))
            WriteIni(IniFileName, "fsched", "JusoPoY", CType(Me.Location.Y, String))
        End If
    End Sub

    Private Sub frmJusoMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Sizes are ignored until iM폼완전실행이후 is True, so size changes before that point do not
        ' overwrite the saved JusoWidth/JusoHeight.
        If iM폼완전실행이후 = False Then Exit Sub
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        ElseIf Me.WindowState = FormWindowState.Maximized Then
            Exit Sub
        Else
            ' Any state other than Minimized or Maximized reaches here. The outer Width and Height
            ' are saved as strings.
            WriteIni(IniFileName, "fsched", "JusoWidth", CType(Me.Width, String))
            WriteIni(IniFileName, "fsched", "JusoHeight", CType(Me.Height, String))
        End If
    End Sub

    Private Sub txt생일_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt기념일.KeyPress, txt생일.KeyPress
        ' Shared by txt생일 and txt기념일. The handler builds a year.month.day pattern by inserting
        ' dots at fixed lengths, but it does not filter which characters are typed.
        Dim txtControl As TextBox = CType(sender, TextBox)
        ' Trimming happens on every keystroke, before the length test. For example, " 1990" counts
        ' as length 4 and gets its dot.
        txtControl.Text = Trim(txtControl.Text)
        ' Example: after typing "1990", the fifth key makes it "1990." before the key lands,
        ' giving "1990.0". At "1990.01" the next key gives "1990.01.1". Text reaching these
        ' lengths by paste or deletion gets no dot until a key other than Backspace is pressed.
        If (Len(txtControl.Text) = 4 Or Len(txtControl.Text) = 7) And e.KeyChar <> ControlChars.Back Then
            ' The dot is appended before the pressed key is added, so the key lands after it.
            txtControl.Text = txtControl.Text & "."
            ' The caret is moved to the end after Text is reassigned, so the typed character
            ' follows the dot instead of going to the start.
            txtControl.SelectionStart = Len(txtControl.Text)
        End If
    End Sub

End Class
