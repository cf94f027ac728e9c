Public Class frmTodoadd

    ''' <summary>
    ''' Read only in Load, which switches the title, the save button caption and its Tag on it, so
    ''' it must be set before the base ShowDialog raises Load.
    ''' </summary>
    Dim Edit추진사항여부 As Boolean '수정 : True, 추가 : False
    ''' <summary>
    ''' Passed through Str() and compared with str(f_id) in every SQL statement that targets the
    ''' edited row, and written as f_코드 when links are re-inserted on update.
    ''' </summary>
    Dim SujungiD As String 'Edit인 경우 수정할 Todo의 ID값을 갖는다.
    ''' <summary>
    ''' Created in Load around cmb카테고리; it must exist before cmb카테고리조회 runs, because that routine
    ''' hands its arrays to acmb.cmbLoad.
    ''' </summary>
    Dim acmb As clsColorCombo
    ''' <summary>
    ''' Becomes True only as the last step of Load and goes back to False in FormClosing;
    ''' SizeChanged and Chk글자색_CheckedChanged check it so that events fired while controls are being
    ''' filled do nothing extra.
    ''' </summary>
    Dim Todoadd_FormLoad As Boolean = False '폼의 load 상태
    ''' <summary>
    ''' Stores the mode and record ID in fields first, because the form's Load event fires inside
    ''' MyBase.ShowDialog and reads them there.
    ''' </summary>
    Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As Boolean, ByVal iMid As String)
        Edit추진사항여부 = imGubun
        SujungiD = iMid
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub frmTodoadd_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focusing the content box also runs txt추진내용_GotFocus, which sets AcceptButton to Nothing
        ' while the user types.
        Me.txt추진내용.Focus()
    End Sub
    Private Sub frmTodoadd_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' ChkMainOp can set the main window's opacity to 0; restoring it here, and again in
            ' the Catch, keeps the main window from staying invisible after the dialog closes.
            frmMain.Opacity = 1
            Todoadd_FormLoad = False
            ' Only the maximized state is written here; normal-state width and height are written
            ' separately by frmTodoadd_SizeChanged.
            If (Me.WindowState = FormWindowState.Maximized) Then
                Call WriteIni(IniFileName, "fsched", "blnTodoaddMax", "True")
            Else
                Call WriteIni(IniFileName, "fsched", "blnTodoaddMax", "False")
            End If
        Catch ex As Exception
            frmMain.Opacity = 1
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
        ' Dispose sits after the Try block, so it runs even when the INI write throws.
        Me.Dispose()
    End Sub
    Private Sub frmTodoadd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '해당폼 키 다운 이벤트
        If (e.Control = True AndAlso e.KeyCode = Keys.S) Then
            ' PerformClick sends Ctrl+S through btn저장_Click, so link validation and the add/edit
            ' routing are the same as a mouse click.
            Call btn저장.PerformClick()
        End If
    End Sub
    Private Sub frmTodoadd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim cnt1, cnt2 As Int16
        Dim str1, str2 As String
        Dim obj1() As String
        Dim intCnt As Int16 = 27
        Dim strLink As String = "" '-- 바로실행할 링크 list --
        Dim dr As System.Data.OleDb.OleDbDataReader
        str1 = ""
        str2 = ""
        '폼조절
        If Trim(ReadIni(IniFileName, "fsched", "blnTodoaddMax", "True")) = "True" Then
            Me.WindowState = FormWindowState.Maximized
        End If
        ' INI values come back as text and are converted implicitly; the defaults give an 800 by
        ' 600 window.
        Me.Width = ReadIni(IniFileName, "fsched", "intTodoaddWidth", "800")
        Me.Height = ReadIni(IniFileName, "fsched", "intTodoaddHeight", "600")

        '객체 초기화
        Me.Dtp시작일시.Value = frmDaily.MCalen.SelectionStart.Date
        acmb = New clsColorCombo(cmb카테고리)
        Call cmb카테고리조회()
        ' The order of these items is a contract: save maps indexes 0–3 to priority codes
        ' "9","3","2","1", and the edit branch below maps them back.
        cmb우선순위.Items.Add("지정안함")
        cmb우선순위.Items.Add("낮음")
        cmb우선순위.Items.Add("중간")
        cmb우선순위.Items.Add("높음")
        cmb우선순위.SelectedIndex = 0
        ' Indexes here map to stored f_상태 values: 0 → "999", 1 → a percentage 0–99 from txt완료, 2 →
        ' "100", 3 → "998".
        cmb상태.Items.Add("지정안함")
        cmb상태.Items.Add("진행 중")
        cmb상태.Items.Add("완료됨")
        cmb상태.Items.Add("취소됨")
        cmb상태.SelectedIndex = 0
        Me.Text = "추진사항 추가"
        ' btn저장_Click reads this Tag to choose between Save한번저장 and Save수정저장; the edit branch
        ' overwrites it with "수정".
        btn저장.Tag = "추가"
        ' Clearing lbl링크1 also clears txt링크1 through lbl링크1_TextChanged.
        lbl링크1.Text = ""
        lbl링크2.Text = ""
        lbl링크3.Text = ""
        lbl링크4.Text = ""
        lbl링크5.Text = ""
        Dtp예정일시.Value = Now
        ' The planned picker was set to Now just before, so if the selected calendar day is later
        ' than today, Dtp시작일시_ValueChanged moves the planned value up to this start value. For
        ' example, selected day tomorrow at 00:00 plus a current time of 14:05:30 gives tomorrow
        ' 14:05:30 for both.
        Dtp시작일시.Value = frmDaily.MCalen.SelectionStart.Date.Add(Now.TimeOfDay)
        Dtp완료일시.Value = Now
        Lbl글자색.Visible = False
        If Db_Open_Plag = False Then DbOpen()
        ' The default text color is stored as an ARGB integer in the first T_Option row; if there
        ' is no row, the label keeps its designer color.
        dr = db.ExecuteReader("Select f_추진기본글자색 from T_Option")
        If dr.Read = True Then
            Lbl글자색.BackColor = System.Drawing.Color.FromArgb(dr.Item("f_추진기본글자색"))

        End If
        dr.Close()
        If Edit추진사항여부 = True Then
            '수정시 해당정보 표시
            Me.Text = "추진사항 수정"
            btn저장.Text = "수정(&O)"
            btn저장.Tag = "수정"
            If Db_Open_Plag = False Then DbOpen()
            ' Both the stored ID and SujungiD are turned into text with str/Str, so the match is a
            ' text comparison.
            dr = db.ExecuteReader("Select * from T_TodoTask where str(f_id) = '" & Str(SujungiD) & "'")
            If dr.Read = True Then

                ' Dates are stored as 14 characters, yyyyMMddHHmmss; Mid slices 4,2,2,2,2,2
                ' characters from positions 1,5,7,9,11,13. An empty string means the date was not
                ' set, and the checkbox is left unchecked. Setting Checked also enables or
                ' disables the picker through chk시작_CheckedChanged.
                If dr.Item("f_시작일시") <> "" Then
                    chk시작.Checked = True
                    Dtp시작일시.Value = New Date(Val(Mid(dr.Item("f_시작일시"), 1, 4)), Val(Mid(dr.Item("f_시작일시"), 5, 2)), Val(Mid(dr.Item("f_시작일시"), 7, 2)), Val(Mid(dr.Item("f_시작일시"), 9, 2)), Val(Mid(dr.Item("f_시작일시"), 11, 2)), Val(Mid(dr.Item("f_시작일시"), 13, 2)))

                Else
                    chk시작.Checked = False
                End If
                If dr.Item("f_예정일시") <> "" Then
                    chk예정.Checked = True
                    Dtp예정일시.Value = New Date(Val(Mid(dr.Item("f_예정일시"), 1, 4)), Val(Mid(dr.Item("f_예정일시"), 5, 2)), Val(Mid(dr.Item("f_예정일시"), 7, 2)), Val(Mid(dr.Item("f_예정일시"), 9, 2)), Val(Mid(dr.Item("f_예정일시"), 11, 2)), Val(Mid(dr.Item("f_예정일시"), 13, 2)))
                Else
                    chk예정.Checked = False
                End If
                ' "100" means completed (index 2) and is the only case that restores the
                ' completion date; "999" maps to index 0 and "998" to index 3. Other values from 0
                ' to 99, including text that Val reads as 0, give index 1 with the percentage
                ' shown. Anything else gives index 1 with no percentage.
                If dr.Item("f_상태") = "100" Then
                    If dr.Item("f_완료일시") <> "" Then
                        Dtp완료일시.Value = New Date(Val(Mid(dr.Item("f_완료일시"), 1, 4)), Val(Mid(dr.Item("f_완료일시"), 5, 2)), Val(Mid(dr.Item("f_완료일시"), 7, 2)), Val(Mid(dr.Item("f_완료일시"), 9, 2)), Val(Mid(dr.Item("f_완료일시"), 11, 2)), Val(Mid(dr.Item("f_완료일시"), 13, 2)))
                    End If
                    ' Selecting index 2 runs cmb상태_SelectedIndexChanged, which writes "100" into
                    ' txt완료 and enables the completion picker.
                    cmb상태.SelectedIndex = 2
                ElseIf dr.Item("f_상태") = "999" Then
                    cmb상태.SelectedIndex = 0
                ElseIf dr.Item("f_상태") = "998" Then
                    cmb상태.SelectedIndex = 3
                ElseIf Val(dr.Item("f_상태")) >= 0 And Val(dr.Item("f_상태")) < 100 Then
                    cmb상태.SelectedIndex = 1
                    ' This must come after SelectedIndex = 1, because the SelectedIndexChanged
                    ' handler clears txt완료 for index 1.
                    txt완료.Text = dr.Item("f_상태")
                Else
                    cmb상태.SelectedIndex = 1
                End If
                ' These are the inverse of the save mapping; an unknown code leaves the default
                ' index 0 from the combo setup.
                If dr.Item("f_우선순위") = "9" Then
                    cmb우선순위.SelectedIndex = 0
                ElseIf dr.Item("f_우선순위") = "3" Then
                    cmb우선순위.SelectedIndex = 1
                ElseIf dr.Item("f_우선순위") = "2" Then
                    cmb우선순위.SelectedIndex = 2
                ElseIf dr.Item("f_우선순위") = "1" Then
                    cmb우선순위.SelectedIndex = 3
                End If
                ' The input timestamp uses the same 14-character layout, shown with Korean unit
                ' suffixes; the label is made visible only in edit mode.
                lbl입력일시.Text = "입력 일시 : " & Mid(dr.Item("f_입력일시"), 1, 4) & "년 " & Mid(dr.Item("f_입력일시"), 5, 2) & "월 " & Mid(dr.Item("f_입력일시"), 7, 2) & "일 " & Mid(dr.Item("f_입력일시"), 9, 2) & "시 " & Mid(dr.Item("f_입력일시"), 11, 2) & "분 " & Mid(dr.Item("f_입력일시"), 13, 2) & "초"
                lbl입력일시.Visible = True
                Me.txt추진내용.Text = dr.Item("f_추진내용")
                ' The category code is kept in str1 because the reader is closed before the
                ' category name lookup below.
                str1 = dr.Item("f_카테고리")
                If Trim(dr.Item("f_글자굵게")) = "1" Then
                    Me.chk글자굵게.Checked = True
                Else
                    Me.chk글자굵게.Checked = False
                End If
                ' A stored color that FromArgb cannot take, such as a null or non-numeric value,
                ' is ignored and the T_Option default color stays.
                Try
                    Me.Lbl글자색.BackColor = System.Drawing.Color.FromArgb(dr.Item("f_글자색"))
                Catch eey As Exception
                End Try

                ' A null flag counts as "0", so the color label stays hidden.
                If IsDBNull(dr.Item("f_글자색여부")) = True Then
                    str2 = "0"
                Else
                    str2 = dr.Item("f_글자색여부")
                End If
                If str2 <> "0" Then
                    Me.Chk글자색.Checked = True
                    Me.Lbl글자색.Visible = True
                Else
                    Me.Chk글자색.Checked = False
                    Me.Lbl글자색.Visible = False
                End If
            End If
            ' Each reader is closed before the next ExecuteReader on the same db object.
            dr.Close()

            ' This turns the stored code back into a category name, then searches the combo by
            ' name from index 1, skipping the "없음" entry at index 0. If no row is found, or no
            ' item matches, cnt1 stays 0 and "없음" is selected.
            dr = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" & Replace(str1, "'", "''") & "'")

            If dr.Read Then
                For cnt2 = 1 To cmb카테고리.Items.Count - 1
                    If Trim(cmb카테고리.Items(cnt2)) = dr.Item("f_이름") Then
                        cnt1 = cnt2
                        Exit For
                    End If
                Next
            Else
                cnt1 = 0
            End If
            dr.Close()
            ' This fires cmb카테고리_SelectedIndexChanged, which puts the selected category's code
            ' into cmb카테고리.Tag.
            cmb카테고리.SelectedIndex = cnt1
            '링크 표시
            cnt2 = 0
            ' Links come back ordered by f_순서 and fill the five labels in read order; rows after
            ' the fifth are read but not shown. strLink builds the button tooltip, one line per
            ' link.
            dr = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(SujungiD) & "' and  f_구분 = '추진' order by f_순서")

            Do While dr.Read = True
                cnt2 = cnt2 + 1
                If cnt2 = 1 Then
                    Me.lbl링크1.Text = Trim(dr.Item("f_링크"))
                    Me.txt링크1.Text = Trim(dr.Item("f_링크"))
                    If Me.lbl링크1.Text <> "" Then
                        ' A link starting with "http" in any case (which also matches "https") is
                        ' listed in full; any other link is listed by its last backslash-separated
                        ' part. For example, "C:\docs\plan.xlsx" is listed as "plan.xlsx".
                        If UCase(Strings.Left(Me.lbl링크1.Text, 4)) <> "HTTP" Then
                            obj1 = Split(Trim(Me.lbl링크1.Text), "\")
                            strLink = obj1(UBound(obj1))
                        Else
                            strLink = Trim(Me.lbl링크1.Text)
                        End If
                    Else
                        strLink = ""
                    End If
                ElseIf cnt2 = 2 Then
                    Me.lbl링크2.Text = Trim(dr.Item("f_링크"))
                    If Me.lbl링크2.Text <> "" Then
                        If UCase(Strings.Left(Me.lbl링크2.Text, 4)) <> "HTTP" Then
                            obj1 = Split(Trim(Me.lbl링크2.Text), "\")
                            strLink = strLink & vbNewLine & obj1(UBound(obj1))
                        Else
                            strLink = strLink & vbNewLine & Trim(Me.lbl링크2.Text)
                        End If
                    Else
                        ' An empty link in slots 2–5 adds nothing, not even a blank line.
                        strLink = strLink + ""
                    End If
                ElseIf cnt2 = 3 Then
                    Me.lbl링크3.Text = Trim(dr.Item("f_링크"))
                    If Me.lbl링크3.Text <> "" Then
                        If UCase(Strings.Left(Me.lbl링크3.Text, 4)) <> "HTTP" Then
                            obj1 = Split(Trim(Me.lbl링크3.Text), "\")
                            strLink = strLink & vbNewLine & obj1(UBound(obj1))
                        Else
                            strLink = strLink & vbNewLine & Trim(Me.lbl링크3.Text)
                        End If
                    Else
                        strLink = strLink + ""
                    End If
                ElseIf cnt2 = 4 Then
                    Me.lbl링크4.Text = Trim(dr.Item("f_링크"))
                    If Me.lbl링크4.Text <> "" Then
                        If UCase(Strings.Left(Me.lbl링크4.Text, 4)) <> "HTTP" Then
                            obj1 = Split(Trim(Me.lbl링크4.Text), "\")
                            strLink = strLink & vbNewLine & obj1(UBound(obj1))
                        Else
                            strLink = strLink & vbNewLine & Trim(Me.lbl링크4.Text)
                        End If
                    Else
                        strLink = strLink + ""
                    End If
                ElseIf cnt2 = 5 Then
                    Me.lbl링크5.Text = Trim(dr.Item("f_링크"))
                    If Me.lbl링크5.Text <> "" Then
                        If UCase(Strings.Left(Me.lbl링크5.Text, 4)) <> "HTTP" Then
                            obj1 = Split(Trim(Me.lbl링크5.Text), "\")
                            strLink = strLink & vbNewLine & obj1(UBound(obj1))
                        Else
                            strLink = strLink & vbNewLine & Trim(Me.lbl링크5.Text)
                        End If
                    Else
                        strLink = strLink + ""
                    End If

                End If

            Loop
            tt1.SetToolTip(btn파일링크, strLink)
            dr.Close()

            Me.Text = "추진사항 수정"
        Else
            ' In add mode the first entry is selected, which is "없음" whenever cmb카테고리조회 read at
            ' least one category row.
            Me.cmb카테고리.SelectedIndex = 0
        End If
        Me.txt추진내용.SelectionStart = 0
        Me.txt추진내용.SelectionLength = 0
        ' Set last so that events raised while Load fills the controls do not write sizes to the
        ' INI file or open the color dialog.
        Todoadd_FormLoad = True

    End Sub
    ''' <summary>
    ''' Builds parallel arrays of colors and names for the schedule categories, ordered by f_카테고리순서,
    ''' and passes them to acmb.cmbLoad. A "-1"/"없음" pair is put first, but only once the first row
    ''' is read. Rows with code "i0" are skipped because "없음" stands for that code. Example: rows
    ''' i0, A, B give colors ["-1", colorA, colorB] and names ["없음","A","B"].
    ''' </summary>
    Sub cmb카테고리조회()
        Dim str1(), str2() As String
        Dim cnt1 As Int16
        Dim dr As System.Data.OleDb.OleDbDataReader
        If Db_Open_Plag = False Then DbOpen()
        dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
        ' Items are cleared first so a repeat call rebuilds the list instead of adding to it.
        cmb카테고리.Items.Clear()
        cnt1 = 0
        ' The starting size is replaced by ReDim Preserve to size 0 when the first row is read, so
        ' the arrays grow by exactly one element per kept row.
        ReDim str1(1)
        ReDim str2(1)
        Do While dr.Read
            If cnt1 = 0 Then
                ReDim Preserve str1(cnt1)
                ReDim Preserve str2(cnt1)
                str1(cnt1) = "-1"
                str2(cnt1) = "없음"
                cnt1 = cnt1 + 1
            End If
            If dr.Item("f_코드") <> "i0" Then
                ReDim Preserve str1(cnt1)
                ReDim Preserve str2(cnt1)
                str1(cnt1) = dr.Item("f_카테고리색")
                str2(cnt1) = dr.Item("f_이름")
                cnt1 = cnt1 + 1
            End If
        Loop
        dr.Close()
        acmb.cmbLoad(str1, str2, cmb카테고리)
    End Sub

    Private Sub btn저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn저장.Click
        Dim strResult As MsgBoxResult, strMessage As String, li As String
        Call SpaceDel(Me.txt추진내용)
        ' Only local links are checked; a link starting with "http" or "www" in any case is saved
        ' without checking.
        If Trim(txt링크1.Text) <> "" Then
            If Strings.Left(UCase(txt링크1.Text), 4) <> "HTTP" And Strings.Left(UCase(txt링크1.Text), 3) <> "WWW" Then
                '-- 링크의 존재 유무를 확인한다 --
                li = ""
                '-- 링크의 마지막에 \ 가 들어오면 삭제 --
                txt링크1.Text = Trim(txt링크1.Text)
                ' A trailing backslash is removed so a folder path can match Dir's directory
                ' search; for example, "C:\docs\" becomes "C:\docs".
                If Strings.Right(txt링크1.Text, 1) = "\" Then txt링크1.Text = Mid(txt링크1.Text, 1, Len(txt링크1.Text) - 1)
                li = Dir(txt링크1.Text, FileAttribute.Normal)
                ' If no normal file matches, a directory search follows, so both existing files
                ' and existing folders pass.
                If li = "" Then li = Dir(txt링크1.Text, FileAttribute.Directory)
                ' A link that was only a backslash is now empty and skips the question below.
                If Me.txt링크1.Text = "" Then li = ""
                If Me.txt링크1.Text <> "" And li = "" Then
                    strMessage = "입력된 파일링크의 주소가 현재 컴퓨터에서 정확하지 않습니다." & vbNewLine & vbNewLine & "그래도 저장을 진행하시겠습니까?"
                    strResult = MsgBox(strMessage, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "삭제")
                    ' Answering No stops the save and leaves the dialog open for correction.
                    If strResult = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' If the Tag holds neither value, the click does nothing.
        If btn저장.Tag = "추가" Then
            Call Save한번저장()
        ElseIf btn저장.Tag = "수정" Then
            Call Save수정저장()
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new T_TodoTask row from the controls, then its links, then refreshes the visible
    ''' list and closes. Any runtime error jumps to H999, which shows the message and leaves the
    ''' dialog open. Rows written before the failing statement are not rolled back.
    ''' </summary>
    Private Sub Save한번저장()

        Dim str1, str2, str3 As String
        Dim str_start, str_ye, str_wancr, str_input, str_word1, str_word2 As String
        Dim str_link As String
        Dim obj3() As String
        Dim intCnit, cnt1 As Integer
        Dim dr As System.Data.OleDb.OleDbDataReader
        On Error GoTo H999
        Dim str_priori As String = ""
        Dim str_sangtae As String = ""
        Dim str_wancur As String = ""
        ' Empty or whitespace-only content is rejected before any database work.
        If Len(Trim(txt추진내용.Text)) = 0 Then
            MsgBox("추진사항의 내용을 입력하지 않았습니다.")
            Exit Sub
        End If

        If Me.chk시작.Checked = True Then
            ReDim obj3(5)
            ' Zero-padded parts join into a 14-character key. For example, 9:05:03 on the 7th of
            ' March gives "…0307090503", which is the layout Load slices back apart.
            obj3(0) = Format(Me.Dtp시작일시.Value.Year, "0000")
            obj3(1) = Format(Me.Dtp시작일시.Value.Month, "00")
            obj3(2) = Format(Me.Dtp시작일시.Value.Day, "00")
            obj3(3) = Format(Me.Dtp시작일시.Value.Hour, "00")
            obj3(4) = Format(Me.Dtp시작일시.Value.Minute, "00")
            obj3(5) = Format(Me.Dtp시작일시.Value.Second, "00")
            str_start = obj3(0) & obj3(1) & obj3(2) & obj3(3) & obj3(4) & obj3(5)
        Else
            str_start = ""
        End If
        '--------- 변경:2010.9.29 22:17------------
        If Me.chk예정.Checked = True Then
            ReDim obj3(5)
            obj3(0) = Format(Me.Dtp예정일시.Value.Year, "0000")
            obj3(1) = Format(Me.Dtp예정일시.Value.Month, "00")
            obj3(2) = Format(Me.Dtp예정일시.Value.Day, "00")
            obj3(3) = Format(Me.Dtp예정일시.Value.Hour, "00")
            obj3(4) = Format(Me.Dtp예정일시.Value.Minute, "00")
            obj3(5) = Format(Me.Dtp예정일시.Value.Second, "00")
            str_ye = obj3(0) & obj3(1) & obj3(2) & obj3(3) & obj3(4) & obj3(5)
        Else
            str_ye = ""
        End If
        '---------------------------------------------
        If cmb상태.SelectedIndex = 2 Then
            ReDim obj3(5)
            obj3(0) = Format(Me.Dtp완료일시.Value.Year, "0000")
            obj3(1) = Format(Me.Dtp완료일시.Value.Month, "00")
            obj3(2) = Format(Me.Dtp완료일시.Value.Day, "00")
            obj3(3) = Format(Me.Dtp완료일시.Value.Hour, "00")
            obj3(4) = Format(Me.Dtp완료일시.Value.Minute, "00")
            obj3(5) = Format(Me.Dtp완료일시.Value.Second, "00")
            str_wancr = obj3(0) & obj3(1) & obj3(2) & obj3(3) & obj3(4) & obj3(5)
        Else
            str_wancr = ""
        End If
        ReDim obj3(5)
        ' The input timestamp is always the current time and is written only on insert; the update
        ' routine does not touch f_입력일시.
        obj3(0) = Format(Now.Date.Year, "0000")
        obj3(1) = Format(Now.Date.Month, "00")
        obj3(2) = Format(Now.Date.Day, "00")
        obj3(3) = Format(Now.TimeOfDay.Hours, "00")
        obj3(4) = Format(Now.TimeOfDay.Minutes, "00")
        obj3(5) = Format(Now.TimeOfDay.Seconds, "00")
        str_input = obj3(0) & obj3(1) & obj3(2) & obj3(3) & obj3(4) & obj3(5)

        ' The link flag is "1" if any of the five labels holds text; these labels, not txt링크1, are
        ' the source of the T_Link rows below.
        If lbl링크1.Text = "" And lbl링크2.Text = "" And lbl링크3.Text = "" And lbl링크4.Text = "" And lbl링크5.Text = "" Then
            str_link = "0"
        Else
            str_link = "1"
        End If
        If Me.chk글자굵게.Checked = True Then
            str_word1 = "1"
        Else
            str_word1 = "0"
        End If
        ' The ARGB integer is stored as its decimal text; opaque black, for example, is
        ' "-16777216".
        str_word2 = Me.Lbl글자색.BackColor.ToArgb
        If Me.Chk글자색.Checked = True Then
            str2 = "1"
        Else
            str2 = "0"
        End If

        '--------- 변경:2010.9.29 22:17------------
        If cmb우선순위.SelectedIndex = 0 Then
            str_priori = "9"
        ElseIf cmb우선순위.SelectedIndex = 1 Then
            str_priori = "3"
        ElseIf cmb우선순위.SelectedIndex = 2 Then
            str_priori = "2"
        ElseIf cmb우선순위.SelectedIndex = 3 Then
            str_priori = "1"
        End If

        If cmb상태.SelectedIndex = 0 Then
            str_sangtae = "999"
            str_wancur = "0"
        ElseIf cmb상태.SelectedIndex = 1 Then
            ' Val and Str turn free text into a plain number: "45" → 45 → " 45" → "45", and empty
            ' or non-numeric text becomes "0".
            str_sangtae = Trim(Str(Val(txt완료.Text)))
            str_wancur = "0"
        ElseIf cmb상태.SelectedIndex = 2 Then
            str_sangtae = "100"
            str_wancur = "1"
        ElseIf cmb상태.SelectedIndex = 3 Then
            str_sangtae = "998"
            str_wancur = "0"
        End If
        '---------------------------------------------
        If Db_Open_Plag = False Then DbOpen()
        ' The category is found by the name shown in the combo; "없음", or any name not in
        ' T_Categori, is stored as "i0".
        dr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")
        If dr.Read Then
            str1 = dr.Item("f_코드")
        Else
            str1 = "i0"
        End If
        dr.Close()
        '-- T_TodoTask에 먼저 입력 --
        str3 = "insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_입력일시,f_글자굵게,f_글자색,f_글자색여부,f_우선순위,f_상태,f_완료,f_링크유무,f_삭제여부)values ('" & Replace(txt추진내용.Text, "'", "''") & "','" & str1 & "','" & str_start & "','" & str_ye & "','" & str_wancr & "','" & str_input & "','" & str_word1 & "','" & str_word2 & "','" & str2 & "','" & str_priori & "','" & str_sangtae & "','" & str_wancur & "','" & str_link & "','0')"
        intCnit = db.ExecuteNonQuery(str3)

        If str_link = "1" Then
            '-- T_Link에 입력 --
            str3 = "select max(f_id) from T_TodoTask"
            ' The largest f_id is taken as the ID of the row just inserted and becomes f_코드 of its
            ' links.
            cnt1 = db.ExecuteScalar(str3)
            If lbl링크1.Text <> "" Then
                ' f_순서 is the label slot number, so empty slots leave gaps. Load numbers rows in
                ' read order, so links saved in slots 1 and 3 come back in lbl링크1 and lbl링크2.
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", cnt1, Replace(lbl링크1.Text, "'", "''"), "1", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
            If lbl링크2.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", cnt1, Replace(lbl링크2.Text, "'", "''"), "2", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
            If lbl링크3.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", cnt1, Replace(lbl링크3.Text, "'", "''"), "3", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
            If lbl링크4.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", cnt1, Replace(lbl링크4.Text, "'", "''"), "4", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
            If lbl링크5.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", cnt1, Replace(lbl링크5.Text, "'", "''"), "5", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
        End If
        ' Only these four MDI children are refreshed, and the monthly and weekly views only when
        ' their left pane is shown.
        With frmMain.ActiveMdiChild
            If .Name = "frmDaily" Then
                Call frmDaily.Grd추진사항조회()
            ElseIf .Name = "frmFind" Then
                Call frmFind.Grd통합검색()
            ElseIf .Name = "frmMonthly" Then
                If frmMonthly.blnLeftView Then
                    Call frmMonthly.GrdTodoQuery()
                End If
            ElseIf .Name = "frmWeekly" Then
                If frmWeekly.blnLeftView Then
                    Call frmWeekly.GrdTodoQuery()
                End If
            End If
        End With
        ' Close runs frmTodoadd_FormClosing, which saves the maximized state and disposes the
        ' form.
        Me.Close()

        Exit Sub
H999:
        ' The error number is used as the message box title.
        MsgBox(Err.Description, , Err.Number)
    End Sub
    ''' <summary>
    ''' Updates the row identified by SujungiD with the same encodings as Save한번저장. It then deletes
    ''' every '추진' link for that ID and inserts the current labels again, so links cleared in the
    ''' form disappear from T_Link. No On Error handler is set, so a failing statement raises an
    ''' exception out of btn저장_Click.
    ''' </summary>
    Private Sub Save수정저장()
        Dim str1, str2, str3 As String
        Dim str_시작, str_예정, str_완료, str_글자굵게 As String
        Dim str_링크 As String
        Dim str일시부분() As String
        Dim intCnit As Integer
        Dim dr As System.Data.OleDb.OleDbDataReader
        Dim str_priori As String = ""
        Dim str_sangtae As String = ""
        Dim str_wancur As String = ""

        If Len(Trim(txt추진내용.Text)) = 0 Then
            MsgBox("추진사항의 내용을 입력하지 않았습니다.")
            Exit Sub
        End If

        If Me.chk시작.Checked = True Then
            ReDim str일시부분(5)
            str일시부분(0) = Format(Me.Dtp시작일시.Value.Year, "0000")
            str일시부분(1) = Format(Me.Dtp시작일시.Value.Month, "00")
            str일시부분(2) = Format(Me.Dtp시작일시.Value.Day, "00")
            str일시부분(3) = Format(Me.Dtp시작일시.Value.Hour, "00")
            str일시부분(4) = Format(Me.Dtp시작일시.Value.Minute, "00")
            str일시부분(5) = Format(Me.Dtp시작일시.Value.Second, "00")
            str_시작 = str일시부분(0) & str일시부분(1) & str일시부분(2) & str일시부분(3) & str일시부분(4) & str일시부분(5)
        Else
            str_시작 = ""
        End If
        '--------- 변경:2010.9.29 22:17------------
        If Me.chk예정.Checked = True Then
            ReDim str일시부분(5)
            str일시부분(0) = Format(Me.Dtp예정일시.Value.Year, "0000")
            str일시부분(1) = Format(Me.Dtp예정일시.Value.Month, "00")
            str일시부분(2) = Format(Me.Dtp예정일시.Value.Day, "00")
            str일시부분(3) = Format(Me.Dtp예정일시.Value.Hour, "00")
            str일시부분(4) = Format(Me.Dtp예정일시.Value.Minute, "00")
            str일시부분(5) = Format(Me.Dtp예정일시.Value.Second, "00")
            str_예정 = str일시부분(0) & str일시부분(1) & str일시부분(2) & str일시부분(3) & str일시부분(4) & str일시부분(5)
        Else
            str_예정 = ""
        End If
        '---------------------------------------------
        If cmb상태.SelectedIndex = 2 Then
            ReDim str일시부분(5)
            str일시부분(0) = Format(Me.Dtp완료일시.Value.Year, "0000")
            str일시부분(1) = Format(Me.Dtp완료일시.Value.Month, "00")
            str일시부분(2) = Format(Me.Dtp완료일시.Value.Day, "00")
            str일시부분(3) = Format(Me.Dtp완료일시.Value.Hour, "00")
            str일시부분(4) = Format(Me.Dtp완료일시.Value.Minute, "00")
            str일시부분(5) = Format(Me.Dtp완료일시.Value.Second, "00")
            str_완료 = str일시부분(0) & str일시부분(1) & str일시부분(2) & str일시부분(3) & str일시부분(4) & str일시부분(5)
        Else
            str_완료 = ""
        End If

        If lbl링크1.Text = "" And lbl링크2.Text = "" And lbl링크3.Text = "" And lbl링크4.Text = "" And lbl링크5.Text = "" Then
            str_링크 = "0"
        Else
            str_링크 = "1"
        End If
        If Me.chk글자굵게.Checked = True Then
            str_글자굵게 = "1"
        Else
            str_글자굵게 = "0"
        End If
        ' str3 first holds the color-enabled flag; it is read into the Update statement below
        ' before being reused for SQL text, so this order must be kept.
        If Me.Chk글자색.Checked = True Then
            str3 = "1"
        Else
            str3 = "0"
        End If

        str2 = Lbl글자색.BackColor.ToArgb

        '--------- 변경:2010.9.29 22:17------------
        If cmb우선순위.SelectedIndex = 0 Then
            str_priori = "9"
        ElseIf cmb우선순위.SelectedIndex = 1 Then
            str_priori = "3"
        ElseIf cmb우선순위.SelectedIndex = 2 Then
            str_priori = "2"
        ElseIf cmb우선순위.SelectedIndex = 3 Then
            str_priori = "1"
        End If

        If cmb상태.SelectedIndex = 0 Then
            str_sangtae = "999"
            str_wancur = "0"
        ElseIf cmb상태.SelectedIndex = 1 Then
            str_sangtae = Trim(Str(Val(txt완료.Text)))
            str_wancur = "0"
        ElseIf cmb상태.SelectedIndex = 2 Then
            str_sangtae = "100"
            str_wancur = "1"
        ElseIf cmb상태.SelectedIndex = 3 Then
            str_sangtae = "998"
            str_wancur = "0"
        End If
        '---------------------------------------------
        If Db_Open_Plag = False Then DbOpen()
        ' The same name-to-code lookup as on insert; "i0" is written when the shown name has no
        ' category row.
        dr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")
        If dr.Read Then
            str1 = dr.Item("f_코드")
        Else
            str1 = "i0"
        End If
        dr.Close()
        ' f_입력일시 and f_삭제여부 are left unchanged; only the fields the dialog edits are set.
        str3 = "Update T_TodoTask set f_추진내용 = '" & Replace(txt추진내용.Text, "'", "''") & "',f_카테고리 = '" & str1 & "',f_시작일시 = '" & str_시작 & "',f_예정일시 = '" & str_예정 & "',f_완료일시 = '" & str_완료 & "',f_글자굵게 = '" & str_글자굵게 & "',f_글자색 = '" & str2 & "',f_글자색여부 = '" & str3 & "',f_우선순위 = '" & str_priori & "',f_상태 = '" & str_sangtae & "',f_완료 = '" & str_wancur & "',f_링크유무 = '" & str_링크 & "'where str(f_id) = '" & Str(SujungiD) & "'"
        intCnit = db.ExecuteNonQuery(str3)
        '-- 링크 삭제
        str3 = "delete from T_Link where str(f_코드) = '" & Str(SujungiD) & "' and f_구분 = '추진'"
        intCnit = db.ExecuteNonQuery(str3)
        If str_링크 = "1" Then

            If lbl링크1.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크1.Text, "'", "''"), "1", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
            If lbl링크2.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크2.Text, "'", "''"), "2", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
            If lbl링크3.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크3.Text, "'", "''"), "3", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
            If lbl링크4.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크4.Text, "'", "''"), "4", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
            If lbl링크5.Text <> "" Then
                str3 = String.Format("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values ('{0}','{1}','{2}','{3}')", SujungiD, Replace(lbl링크5.Text, "'", "''"), "5", "추진")
                intCnit = db.ExecuteNonQuery(str3)
            End If
        End If
        Me.Cursor = Cursors.Default
        ' This is the same refresh as in Save한번저장, so the grid shows the updated row before the
        ' dialog closes.
        With frmMain.ActiveMdiChild
            If .Name = "frmDaily" Then
                Call frmDaily.Grd추진사항조회()
            ElseIf .Name = "frmFind" Then
                Call frmFind.Grd통합검색()
            ElseIf .Name = "frmMonthly" Then
                If frmMonthly.blnLeftView Then
                    Call frmMonthly.GrdTodoQuery()
                End If
            ElseIf .Name = "frmWeekly" Then
                If frmWeekly.blnLeftView Then
                    Call frmWeekly.GrdTodoQuery()
                End If
            End If
        End With
        Me.Close()
    End Sub

    Private Sub btn닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn닫기.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Keeps the percentage between 0 and 100. Assigning Text raises this handler again once, now
    ''' in range; for example, "150" becomes "100", which then enables the completion picker.
    ''' Non-numeric text reads as 0 and stays as typed.
    ''' </summary>
    Private Sub txt완료_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt완료.TextChanged
        If Val(txt완료.Text) > 100 Then
            txt완료.Text = 100
        ElseIf Val(txt완료.Text) < 0 Then
            txt완료.Text = 0
        End If
        ' The completion date can be edited only at exactly 100 percent, which matches the only
        ' state that stores a completion time.
        If Val(txt완료.Text) = 100 Then
            Dtp완료일시.Enabled = True
        Else
            Dtp완료일시.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the dialog keeps the current color.
    ''' </summary>
    Private Sub Lbl글자색_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl글자색.Click
        If (colordialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Lbl글자색.BackColor = colordialog.Color
        End If

    End Sub

    ''' <summary>
    ''' When unchecked, the save routines write an empty string for the start date, which Load reads
    ''' as "not set".
    ''' </summary>
    Private Sub chk시작_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk시작.CheckedChanged
        If chk시작.Checked = True Then
            Dtp시작일시.Enabled = True
        Else
            Dtp시작일시.Enabled = False
        End If
    End Sub

    Private Sub chk예정_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk예정.CheckedChanged
        If chk예정.Checked = True Then
            Dtp예정일시.Enabled = True
        Else
            Dtp예정일시.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Index 2 enables the picker and then writes "100", which txt완료_TextChanged also treats as
    ''' enabling. Indexes 0, 1 and 3 clear the percentage, so code that sets a percentage must
    ''' select the index first.
    ''' </summary>
    Private Sub cmb상태_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb상태.SelectedIndexChanged
        If cmb상태.SelectedIndex = 0 Then
            txt완료.Text = ""
            txt완료.Enabled = False
            Dtp완료일시.Enabled = False
        ElseIf cmb상태.SelectedIndex = 1 Then
            txt완료.Text = ""
            txt완료.Enabled = True
            Dtp완료일시.Enabled = False
        ElseIf cmb상태.SelectedIndex = 2 Then
            Dtp완료일시.Enabled = True
            txt완료.Enabled = True
            txt완료.Text = "100"
        ElseIf cmb상태.SelectedIndex = 3 Then
            txt완료.Text = ""
            txt완료.Enabled = False
            Dtp완료일시.Enabled = False
        End If
    End Sub

    Private Sub btn카테고리변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn카테고리변경.Click
        frmCategori.ShowDialog(Me, "추진추가")
    End Sub

    Private Sub cmb카테고리_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb카테고리.SelectedIndexChanged
        '선택아이템에대한 태크에 코드를 입력
        Dim dr As System.Data.OleDb.OleDbDataReader
        If Db_Open_Plag = False Then DbOpen()
        ' The Tag gets the code of the shown category, or "i0" when no row matches, as with "없음";
        ' the save routines do their own lookup and do not read this Tag.
        dr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "'")
        If dr.Read Then
            cmb카테고리.Tag = dr.Item("f_코드")
        Else
            cmb카테고리.Tag = "i0"
        End If
        dr.Close()
    End Sub

    Private Sub btn파일찾기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn파일찾기.Click
        Dim tmpInifile As String = ""
        Dim strLink() As String

        Try
            ' The starting folder is the last folder stored in the INI file with null characters
            ' removed, or the application folder when none is stored.
            tmpInifile = IIf(Trim(ReadIni(IniFileName, "fsched", "str링크마지막폴더", "")) = "", My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "str링크마지막폴더", "").Replace(vbNullChar, ""))

            With OFDial
                .Reset()
                ' A stored local link replaces that folder as the start location; empty or web
                ' links use the INI folder.
                If Me.txt링크1.Text = "" Or UCase(Strings.Left(Me.txt링크1.Text, 4)) = "HTTP" Then
                    .InitialDirectory = tmpInifile
                Else
                    .InitialDirectory = Me.txt링크1.Text
                End If
                .AddExtension = False
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = ""
                .DereferenceLinks = True
                .Filter = "All files|*.*"
                .Multiselect = False 'single file(s)
                .RestoreDirectory = True
                .ShowReadOnly = False
                .Title = "Select a file"
                .ValidateNames = True
                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    Me.txt링크1.Text = .FileName
                Else
                    ' Cancelling leaves the link and the INI value unchanged.
                    Exit Sub
                End If
            End With
            If Me.txt링크1.Text <> "" Then
                '-- txt링크1의 내용을 lbl링크1 에 대입 --
                Me.lbl링크1.Text = Me.txt링크1.Text
                '-- 선택된 마지막 폴더를 INI에 기록
                strLink = Split(Trim(Me.txt링크1.Text), "\")
                ' The folder is the full path minus its last part and the separator. For
                ' "C:\docs\plan.xlsx" (17 characters) the last part is "plan.xlsx" (9), so Left
                ' keeps 17 − 10 = 7 characters, "C:\docs".
                tmpInifile = strLink(UBound(strLink))
                tmpInifile = Strings.Left(Me.txt링크1.Text, Len(Me.txt링크1.Text) - (Len(tmpInifile) + 1))
                Call WriteIni(IniFileName, "fsched", "str링크마지막폴더", tmpInifile)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    Private Sub btn파일링크_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn파일링크.Click
        frmLink.ShowDialog(Me, "추진", Me.btn파일링크)
    End Sub

    Private Sub btn메모장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn메모장.Click
        '--------- 변경:2010.9.29 22:18------------
        frmTxtmemo.ShowDialog(Me, "추진메인")
    End Sub

    ''' <summary>
    ''' Together with lbl링크1_TextChanged this keeps the text box and the first link label equal, so
    ''' typing a link here is what the save routines store as link slot 1.
    ''' </summary>
    Private Sub txt링크1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt링크1.TextChanged
        '-- txt링크1의 내용을 lbl링크1 에 대입 --
        Me.lbl링크1.Text = Me.txt링크1.Text
    End Sub

    Private Sub lbl링크1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl링크1.Click
    End Sub

    ''' <summary>
    ''' Labels filled by Load or by the file browser are copied back into the editable box this way.
    ''' </summary>
    Private Sub lbl링크1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl링크1.TextChanged
        '-- lbl링크1의 내용을 txt링크1에 대입 --
        Me.txt링크1.Text = Me.lbl링크1.Text

    End Sub

    ''' <summary>
    ''' A start later than the planned date pushes the planned date forward to match; changing the
    ''' planned date has no handler, so it can still be set earlier than the start.
    ''' </summary>
    Private Sub Dtp시작일시_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dtp시작일시.ValueChanged
        '--------- 변경:2010.9.29 22:18------------
        If Me.Dtp시작일시.Value > Me.Dtp예정일시.Value Then
            Me.Dtp예정일시.Value = Me.Dtp시작일시.Value
        End If
    End Sub

    Private Sub btn기호_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn기호.Click
        Try
            Call frmGiho.ShowDialog(Me, "추진추가")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' With no AcceptButton, pressing Enter in the content box does not trigger a save.
    ''' </summary>
    Private Sub txt추진내용_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt추진내용.GotFocus
        Me.AcceptButton = Nothing
    End Sub

    ''' <summary>
    ''' Outside the content box, Enter triggers btn저장 again.
    ''' </summary>
    Private Sub txt추진내용_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt추진내용.LostFocus
        '--------- 변경:2011.1.20  19.07 ------------
        Me.AcceptButton = Me.btn저장
    End Sub

    Private Sub txt추진내용_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt추진내용.TextChanged

    End Sub

    ''' <summary>
    ''' Lays the rows out upward from the bottom edge. The buttons sit 70 pixels above the form
    ''' height, each label row sits 15 pixels above the next one, and each row's inputs sit 4 pixels
    ''' above their label. The content box fills the space down to 20 pixels above the date row; for
    ''' example, a height of 600 puts the buttons at Top 530.
    ''' </summary>
    Private Sub frmTodoadd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        btn저장.Top = Me.Height - 70
        btn닫기.Top = Me.Height - 70
        lbl입력일시.Top = Me.Height - 70
        ChkMainOp.Top = lbl입력일시.Top + lbl입력일시.Height + 3
        Label5.Top = lbl입력일시.Top - Label5.Height - 15
        txt링크1.Top = Label5.Top - 4
        btn파일찾기.Top = Label5.Top - 4
        btn파일링크.Top = Label5.Top - 4
        btn메모장.Top = Label5.Top - 4
        btnLinkOpen.Top = Label5.Top - 4
        Label4.Top = Label5.Top - Label4.Height - 15
        cmb상태.Top = Label4.Top - 4
        txt완료.Top = Label4.Top - 4
        lbl완료.Top = Label4.Top - 4
        Dtp완료일시.Top = Label4.Top - 4
        Label3.Top = Label4.Top - Label3.Height - 15
        cmb우선순위.Top = Label3.Top - 4
        Label1.Top = Label3.Top - Label1.Height - 15
        chk시작.Top = Label1.Top - 4
        Dtp시작일시.Top = Label1.Top - 4
        Label2.Top = Label1.Top
        chk예정.Top = chk시작.Top
        Dtp예정일시.Top = Dtp시작일시.Top
        txt추진내용.Width = Me.Width - txt추진내용.Left - 25
        txt추진내용.Height = Label1.Top - txt추진내용.Top - 20

    End Sub

    ''' <summary>
    ''' Only the normal-state size is saved, and not during Load, so maximizing or minimizing never
    ''' overwrites the remembered size.
    ''' </summary>
    Private Sub frmTodoadd_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Todoadd_FormLoad = False Then Exit Sub
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        If Me.WindowState = FormWindowState.Maximized Then Exit Sub
        Call WriteIni(IniFileName, "fsched", "intTodoaddWidth", Me.Width)
        Call WriteIni(IniFileName, "fsched", "intTodoaddHeight", Me.Height)

    End Sub


    ''' <summary>
    ''' Checking shows the color label and, once Load has finished, opens the color dialog;
    ''' cancelling it keeps the existing color. Unchecking only hides the label, and the color is
    ''' still saved.
    ''' </summary>
    Private Sub Chk글자색_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk글자색.CheckedChanged
        If Me.Chk글자색.Checked = True Then
            Me.Lbl글자색.Visible = True
            If Todoadd_FormLoad = False Then Exit Sub '-- Load 중 발생시 컬러다이아로그 실행 안함 --

            If (colordialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Lbl글자색.BackColor = colordialog.Color
            End If


        Else
            Me.Lbl글자색.Visible = False
        End If
    End Sub

    Private Sub ChkMainOp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkMainOp.CheckedChanged

        ' An opacity of 0 hides the main window without closing it; FormClosing restores it to 1
        ' on every close.
        If Me.ChkMainOp.Checked Then
            frmMain.Opacity = 0
        Else
            frmMain.Opacity = 1
        End If
    End Sub

    Private Sub btnLinkOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLinkOpen.Click
        ' Only a non-blank link is passed on, trimmed, to Process_Start_Link.
        If Trim(Me.txt링크1.Text) <> "" Then
            Call Process_Start_Link(Trim(Me.txt링크1.Text))
        End If
    End Sub


End Class
