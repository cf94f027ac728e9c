' Handles the address-book form's save, add/cancel, close and keyboard events, and writes T_Juso
' rows through db using SQL built from the edit controls. btnAdd.Tag holds the mode. "추가" means a
' selected record is being viewed, so btnSave_Click updates it by the id in txtiMiD. "취소" means a
' new entry is open, so it inserts a row and reads back the highest f_id. btnAdd_Click switches
' between these modes and disables navigation during entry so the grid selection cannot move.
' After each save the grid is reloaded with GrdJuso조회 and the row whose id is in txtiMiD is
' selected again, which makes txtiMiD the value that save, refresh and reselection share.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the form, warns about duplicate names, and then either updates the selected record
    ''' or inserts a new one, depending on btnAdd.Tag. It finishes by refreshing and reselecting the
    ''' grid row.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            Dim strBava As String = ""                          '입력일
            Dim strBirthDay As String = ""
            Dim strCelebration As String = ""
            Dim strCategori As String = ""
            Dim sql As String
            Dim cnt As Integer
            Dim Rs As OleDb.OleDbDataReader
            Dim str_Bonmun As String

            ' A name or a company alone is enough; the save is abandoned only when both trim to
            ' empty.
            If Trim(txt성명.Text) = "" And Trim(txt회사명.Text) = "" Then
                MsgBox(Lbl성명.Text + "이나 " + Lbl회사명.Text + "을(를) 모두 생략할 수는 없습니다.")
                Exit Sub
            End If

            If Db_Open_Plag = False Then DbOpen()

            ' Update mode takes the record id from column 0 of the first selected row. The
            ' duplicate search excludes that id, so saving a record under its own name does not
            ' warn about itself. Only rows with f_삭제여부 = '0' count as existing.
            If btnAdd.Tag = "추가" And GrdJuso.Rows.Count.ToString > 0 Then
                txtiMiD.Text = Trim(GrdJuso.Item(0, GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Rs = db.ExecuteReader("Select f_성명 from T_Juso where f_성명 = '" & Trim(txt성명.Text.Replace("'", "''")) & "' and str(f_id) <> '" & Str(txtiMiD.Text) & "' and f_삭제여부 = '0'")
                If Rs.Read Then
                    Dim str성명 As String = txt성명.Text + " 이라는 " + Lbl성명.Text + "이 이미 존재합니다." + vbCrLf + vbCrLf + "계속하시겠습니까?"
                    Dim lRTn As Long = MsgBox(str성명, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "중복확인")
                    ' Answering No closes the reader, returns focus to the name box and writes
                    ' nothing. Yes keeps the duplicate name and continues the save.
                    If lRTn = MsgBoxResult.No Then Rs.Close() : txt성명.Focus() : Exit Sub
                End If
                Rs.Close()
            Else
                ' A new entry has no id yet, so any live row with the same trimmed name raises the
                ' same prompt.
                Rs = db.ExecuteReader("Select f_성명 from T_Juso where f_성명 = '" & Trim(txt성명.Text.Replace("'", "''")) & "' and f_삭제여부 = '0'")
                If Rs.Read Then
                    Dim str성명 As String = txt성명.Text + " 이라는 " + Lbl성명.Text + "이 이미 존재합니다." + vbCrLf + vbCrLf + "계속하시겠습니까?"
                    Dim lRTn As Long = MsgBox(str성명, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "중복확인")
                    If lRTn = MsgBoxResult.No Then Rs.Close() : txt성명.Focus() : Exit Sub
                End If
                Rs.Close()
            End If

            ' strBava is today as an eight-character yyyyMMdd string; the padding turns month 3
            ' into "03". The insert stores it as both f_입력일 and f_수정일, while the update changes
            ' only f_수정일.
            Dim Year = Format(Now.Date.Year, "0000")
            Dim Month = Format(Now.Date.Month, "00")
            strBava = Year + Month + Format(Now.Date.Day, "00")
            ' Converts the chosen group name into its code. If no category matches, strCategori
            ' stays empty and an empty group is stored.
            Rs = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & cmb그룹.Text.Replace("'", "''") & "'")
            If Rs.Read() Then strCategori = Rs("f_코드")
            Rs.Close()
            ' A blank birthday also clears its lunar checkbox, so the stored f_생일음력 flag becomes
            ' "0".
            If Trim(txt생일.Text) = "" Then
                strBirthDay = ""
                chk생일음력.Checked = False
            Else
                ' Text laid out as yyyy-MM-dd gives characters 1-4, 6-7 and 9-10, which drops the
                ' separators at positions 5 and 8 and yields yyyyMMdd. Shorter text yields a
                ' shorter string because Mid returns only the characters present.
                strBirthDay = Mid(txt생일.Text, 1, 4) & Mid(txt생일.Text, 6, 2) & Mid(txt생일.Text, 9, 2)
            End If
            If Trim(txt기념일.Text) = "" Then
                strCelebration = ""
                chk기념일음력.Checked = False
            Else
                strCelebration = Mid(txt기념일.Text, 1, 4) & Mid(txt기념일.Text, 6, 2) & Mid(txt기념일.Text, 9, 2)
            End If

            If btnAdd.Tag = "추가" And GrdJuso.Rows.Count.ToString > 0 Then
                '수정시
                Dim str_특기연결1 As String = ""
                Dim str_특기연결2 As String = ""
                ' Reads the record's current link values so that holiday rows belonging to a
                ' cleared date can be removed before the update.
                Rs = db.ExecuteReader("Select f_특기연결1,f_특기연결2 from T_Juso where str(f_id) = '" & Str(txtiMiD.Text) & "'")
                If Rs.Read Then
                    str_특기연결1 = Rs("f_특기연결1").ToString()
                    str_특기연결2 = Rs("f_특기연결2").ToString()
                End If
                Rs.Close()
                ' When the birthday has been cleared, the T_Holiday rows tied to its link are
                ' deleted and the link is blanked, so the update stores an empty link. A birthday
                ' that is still filled keeps its existing link.
                If Trim(txt생일.Text) = "" And str_특기연결1 <> "" Then
                    sql = "delete from T_Holiday where f_특기연결1 = '" & str_특기연결1.Replace("'", "''") & "'"
                    cnt = db.ExecuteNonQuery(sql)
                    str_특기연결1 = ""
                End If
                ' Does the same cleanup for a cleared anniversary, using the second link column.
                If Trim(txt기념일.Text) = "" And str_특기연결2 <> "" Then
                    sql = "delete from T_Holiday where f_특기연결2 = '" & str_특기연결2.Replace("'", "''") & "'"
                    cnt = db.ExecuteNonQuery(sql)
                    str_특기연결2 = ""
                End If

                ' Rewrites every editable column, matching the row on its id compared as text.
                ' Check and radio states are stored as "1" or "0", and single quotes are doubled
                ' so a value containing an apostrophe stays inside its SQL literal.
                str_Bonmun = "Update T_Juso set f_그룹 = '" & strCategori & "'," _
                    + "f_수정일 = '" & strBava & "'," _
                    + "f_성명 = '" & Trim(txt성명.Text.Replace("'", "''")) & "'," _
                    + "f_직책 = '" & txt직책.Text.Replace("'", "''") & "'," _
                    + "f_회사명 = '" & txt회사명.Text.Replace("'", "''") & "'," _
                    + "f_부서 = '" & txt부서.Text.Replace("'", "''") & "'," _
                    + "f_회사전화 = '" & txt회사전화.Text.Replace("'", "''") & "'," _
                    + "f_자택전화 = '" & txt자택전화.Text.Replace("'", "''") & "'," _
                    + "f_휴대폰 = '" & txt휴대폰.Text.Replace("'", "''") & "'," _
                    + "f_팩스 = '" & txt팩스.Text.Replace("'", "''") & "'," _
                    + "f_홈페이지 = '" & txt홈페이지.Text.Replace("'", "''") & "'," _
                    + "f_이메일 = '" & txt이메일.Text.Replace("'", "''") & "'," _
                    + "f_생일 = '" & strBirthDay & "'," _
                    + "f_기념일 = '" & strCelebration & "'," _
                    + "f_생일음력 = '" & IIf(chk생일음력.Checked, "1", "0") & "'," _
                    + "f_기념일음력 = '" & IIf(chk기념일음력.Checked, "1", "0") & "'," _
                    + "f_라벨인쇄회사 = '" & IIf(rbtn라벨회사.Checked, "1", "0") & "'," _
                    + "f_라벨인쇄존칭 = '" & cmb라벨존칭.Text.Replace("'", "''") & "'," _
                    + "f_주소전환회사 = '" & IIf(rbtn회사주소.Checked, "1", "0") & "'," _
                    + "f_회사우편 = '" & txt회사우편.Text.Replace("'", "''") & "'," _
                    + "f_회사주소1 = '" & txt회사주소1.Text.Replace("'", "''") & "'," _
                    + "f_회사주소2 = '" & txt회사주소2.Text.Replace("'", "''") & "'," _
                    + "f_자택우편 = '" & txt자택우편.Text.Replace("'", "''") & "'," _
                    + "f_자택주소1 = '" & txt자택주소1.Text.Replace("'", "''") & "'," _
                    + "f_자택주소2 = '" & txt자택주소2.Text.Replace("'", "''") & "'," _
                    + "f_사용자1 = '" & txt사용자1.Text.Replace("'", "''") & "'," _
                    + "f_사용자2 = '" & txt사용자2.Text.Replace("'", "''") & "'," _
                    + "f_사용자3 = '" & txt사용자3.Text.Replace("'", "''") & "'," _
                    + "f_사용자4 = '" & txt사용자4.Text.Replace("'", "''") & "'," _
                    + "f_사용자5 = '" & txt사용자5.Text.Replace("'", "''") & "'," _
                    + "f_사용자6 = '" & txt사용자6.Text.Replace("'", "''") & "'," _
                    + "f_사진주소 = '" & PBSajin.Tag.Replace("'", "''") & "'," _
                    + "f_메모 = '" & Trim(Replace(txt메모.Text, "'", "''")) & "'," _
                    + "f_특기연결1 = '" & str_특기연결1.Replace("'", "''") & "'," _
                    + "f_특기연결2 = '" & str_특기연결2.Replace("'", "''") & "'" _
                    + "where str(f_id) = '" & Str(txtiMiD.Text) & "'"

                cnt = db.ExecuteNonQuery(str_Bonmun)
                '입력시
            Else
                ' The new row uses the same date for input and modification, leaves both link
                ' columns empty, and sets f_삭제여부 to "0" so the duplicate checks above treat it as
                ' live.
                str_Bonmun = "insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_특기연결1,f_특기연결2,f_사진주소,f_삭제여부)" _
                           + "values ('" & strCategori & "','" _
                           + strBava & "','" _
                           + strBava & "','" _
                           + Trim(txt성명.Text.Replace("'", "''")) & "','" _
                           + txt직책.Text.Replace("'", "''") & "','" _
                           + txt회사명.Text.Replace("'", "''") & "','" _
                           + txt부서.Text.Replace("'", "''") & "','" _
                           + txt회사전화.Text.Replace("'", "''") & "','" _
                           + txt자택전화.Text.Replace("'", "''") & "','" _
                           + txt휴대폰.Text.Replace("'", "''") & "','" _
                           + txt팩스.Text.Replace("'", "''") & "','" _
                           + txt홈페이지.Text.Replace("'", "''") & "','" _
                           + txt이메일.Text.Replace("'", "''") & "','" _
                           + strBirthDay & "','" _
                           + strCelebration & "','" _
                           + IIf(chk생일음력.Checked, "1", "0") & "','" _
                           + IIf(chk기념일음력.Checked, "1", "0") & "','" _
                           + IIf(rbtn라벨회사.Checked, "1", "0") & "','" _
                           + cmb라벨존칭.Text.Replace("'", "''") & "','" _
                           + IIf(rbtn회사주소.Checked, "1", "0") & "','" _
                           + txt회사우편.Text.Replace("'", "''") & "','" _
                           + txt회사주소1.Text.Replace("'", "''") & "','" _
                           + txt회사주소2.Text.Replace("'", "''") & "','" _
                           + txt자택우편.Text.Replace("'", "''") & "','" _
                           + txt자택주소1.Text.Replace("'", "''") & "','" _
                           + txt자택주소2.Text.Replace("'", "''") & "','" _
                           + txt사용자1.Text.Replace("'", "''") & "','" _
                           + txt사용자2.Text.Replace("'", "''") & "','" _
                           + txt사용자3.Text.Replace("'", "''") & "','" _
                           + txt사용자4.Text.Replace("'", "''") & "','" _
                           + txt사용자5.Text.Replace("'", "''") & "','" _
                           + txt사용자6.Text.Replace("'", "''") & "','" _
                           + Trim(Replace(txt메모.Text, "'", "''")) & "','" _
                           + "" & "','" _
                           + "" & "','" _
                           + Replace(CStr(PBSajin.Tag), "'", "''") & "','" _
                           + "0" & "')"

                cnt = db.ExecuteNonQuery(str_Bonmun)
                ' Returns the form to "추가" mode and re-enables the controls that btnAdd_Click
                ' disabled for entry. Unlike cancel, it does not reload the fields, because they
                ' already show the saved values.
                btnAdd.Text = "추가(&A)"
                btnAdd.Tag = "추가"
                Cmb조회그룹.Enabled = True
                ToolStrip1.Enabled = True
                gbExtend.Enabled = True
                pnl탐색.Enabled = True
                pnl새로고침.Enabled = True
                GrdJuso.Enabled = True
                btnDelete.Enabled = True

                ' The new record's id is taken as the highest f_id. Reselection below therefore
                ' finds the new row only if each insert receives the largest id.
                str_Bonmun = "select max(f_id) from T_Juso"
                Dim intfid As Integer = db.ExecuteScalar(str_Bonmun)
                txtiMiD.Text = Trim(intfid)
            End If

            txt성명.Focus()
            ' When the lookup combo is not on its first entry, it is moved to one past the saved
            ' record's group index. This keeps the saved record inside the filtered list, with
            ' index 0 kept as a separate choice.
            If Cmb조회그룹.SelectedIndex <> 0 Then
                Cmb조회그룹.SelectedIndex = cmb그룹.SelectedIndex + 1
            End If
            ' Reloads the grid so it shows the saved values before the saved row is searched for.
            GrdJuso조회()

            If GrdJuso.Rows.Count.ToString > 0 Then
                ' Scans column 0 for the id in txtiMiD and stops at the first match.
                For i As Integer = 0 To GrdJuso.Rows.Count.ToString - 1
                    If txtiMiD.Text = Trim(CStr(GrdJuso.Item(0, i).Value)) Then
                        ' GrdSelectChangeStop is True only while the selection is cleared, and it
                        ' is reset before the matching row is selected.
                        GrdSelectChangeStop = True
                        GrdJuso.ClearSelection()
                        GrdSelectChangeStop = False

                        GrdJuso.Rows(i).Selected = True
                        ' A row that is already visible is not scrolled to; otherwise it becomes
                        ' the first displayed row.
                        If GrdJuso.Rows(i).Displayed = True Then Exit For
                        GrdJuso.FirstDisplayedScrollingRowIndex = i
                        Exit For
                    End If
                Next i
            End If

            ' GetFirstRow returns -1 when nothing is selected, so the position label then shows 0.
            Dim int_Curnt As Integer = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
            Lbl건수.Text = "현위치/총건수  :  " & int_Curnt & " / " & GrdJuso.Rows.Count

        Catch ex As Exception
            ' Any failure is shown with the form caption as title. Statements that already ran,
            ' such as holiday deletes, are not undone.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles between viewing a record and entering a new one. btnAdd.Tag decides which way, and
    ''' btnSave_Click reads the same Tag to choose between update and insert.
    ''' </summary>
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Try
            '========추가버튼=================
            If btnAdd.Tag = "추가" Then
                ' When chk추가시화면지움 is unchecked, only the name is cleared, so the other fields can
                ' be reused as a template for the new entry.
                If chk추가시화면지움.Checked = True Then
                    BonmunClear()
                Else
                    txt성명.Text = ""
                End If
                btnAdd.Tag = "취소"
                btnAdd.Text = "취소(&A)"
                ' Blocks group filtering, the toolbar, navigation, the grid and delete during
                ' entry, so the selected row cannot change under an unsaved new record.
                Cmb조회그룹.Enabled = False
                ToolStrip1.Enabled = False
                gbExtend.Enabled = False
                pnl탐색.Enabled = False
                pnl새로고침.Enabled = False
                GrdJuso.Enabled = False
                btnDelete.Enabled = False
                ToolTip1.SetToolTip(btnAdd, "신규입력을 취소할때 클릭하세요")
                '============취소버튼=================
            ElseIf btnAdd.Tag = "취소" Then
                ' Cancelling reloads the selected record into the fields, discarding the partly
                ' typed entry before the controls are re-enabled.
                BonmunLoad()
                btnAdd.Tag = "추가"
                btnAdd.Text = "추가(&A)"
                Cmb조회그룹.Enabled = True
                ToolStrip1.Enabled = True
                gbExtend.Enabled = True
                pnl탐색.Enabled = True
                pnl새로고침.Enabled = True
                GrdJuso.Enabled = True
                btnDelete.Enabled = True
                ToolTip1.SetToolTip(btnAdd, "새로입력할때 클릭하세요.")
            End If
            txt성명.Focus()
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)

        End Try
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub frmJusoMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Re-reads the tooltip delay in seconds from the ini file each time the form is activated.
        ' The default "20" becomes 20000 ms, and a non-numeric value makes Val return 0.
        ToolTipCell.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000%
    End Sub

    Private Sub frmJusoMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the flag that frmJusoMain_Shown sets, marking the form as no longer fully
        ' running.
        iM폼완전실행이후 = False

        '주소록최대화
        If WindowState = FormWindowState.Maximized Then
            ' The maximized state is written on every close so the next opening can restore it.
            WriteIni(IniFileName, "fsched", "JusoMax", "True")
        Else
            WriteIni(IniFileName, "fsched", "JusoMax", "False")
        End If
        Dim f As Form = frmMain.ActiveMdiChild
        ' Refreshes the recycle-bin grid only when that window is the active MDI child (none when no view is open).
        If Not f Is Nothing AndAlso f.Name = "frmRecycle" Then
            frmRecycle.GrdRecycle조회()
        End If
        ' Disposes the form explicitly once the settings are saved and the recycle grid is
        ' refreshed.
        Me.Dispose()
    End Sub

    Private Sub frmJusoMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Sets the flag only once the form is visible, then sizes and shows the grid columns
        ' before focus goes to the search box.
        iM폼완전실행이후 = True
        GrdJuso칼럼넓이와보이기()
        txt검색.Focus()
    End Sub

    Private Sub frmJusoMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        Select Case e.KeyChar
            Case Chr(13)
                ' Enter runs a quick search when the search box is tagged "검색". It passes through
                ' untouched while the memo is tagged "수정중", so the memo can take new lines.
                If txt검색.Tag = "검색" Then
                    FastFind()
                    Exit Sub
                ElseIf txt메모.Tag = "수정중" Then
                    Exit Sub
                End If
                ' In any other case Enter is swallowed and replaced with Tab, which moves focus to
                ' the next field.
                e.Handled = True
                SendKeys.Send(vbTab)
        End Select
    End Sub

    Private Sub frmJusoMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.F5 '새로고침
                ' F5 refreshes by calling the group combo's change handler directly; it passes
                ' Nothing for both arguments, so that handler must not rely on them.
                Cmb조회그룹_SelectedIndexChanged(Nothing, Nothing)
        End Select
    End Sub

End Class
