''' <summary>
''' Creates or edits rows in T_Holiday from the values on this form, in one of three modes fixed by
''' the fields set in the ShowDialog overload before Load runs. When Holiday_Plag is "생일" or "기념일",
''' the text and date come from frmJusoMain, and Save주소록 stores the row together with a link key on
''' the contact's T_Juso row. When Sujung_Plag is True, Load copies the row selected in frmHoliday's
''' grid into the controls, and Edit특기사항수정 writes them back by SujungiD. Otherwise btn저장_Click
''' inserts a new row and keeps the form open for the next entry. Each save, and every close,
''' re-queries frmHoliday's list and grid, with its search text kept.
''' </summary>
Public Class frmHolidayadd
    ''' <summary>
    ''' Mode string. Only "생일" and "기념일" are tested. Any other value, including Nothing when the
    ''' plain ShowDialog is used, selects the ordinary add or edit path.
    ''' </summary>
    Private Holiday_Plag As String
    ''' <summary>
    ''' Id of the row being edited. Load reads it from column 0 of frmHoliday's current grid row,
    ''' and Edit특기사항수정 uses it in its WHERE clause. It is set only in edit mode.
    ''' </summary>
    Private SujungiD As String
    Private Sujung_Plag As Boolean
    ''' <summary>
    ''' Created in Load before cmb카테고리조회 runs. Calling cmb카테고리조회 earlier would find this still
    ''' Nothing.
    ''' </summary>
    Dim acmb As clsColorCombo

    ''' <summary>
    ''' Both fields must be set before the base ShowDialog, because the Load handler reads them
    ''' while that call runs. A caller using the plain ShowDialog gets the default add mode.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String, ByVal imSujung_plag As Boolean)
        Holiday_Plag = imGubun
        Sujung_Plag = imSujung_plag

        ShowDialog(parent)
    End Sub

    ''' <summary>
    ''' Puts the selected category's code into the combo's Tag, or "t0" when no 특기 category has that
    ''' name, such as the placeholder entry. The save methods look the code up again from the combo
    ''' text and do not read this Tag.
    ''' </summary>
    Private Sub cmb카테고리_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb카테고리.SelectedIndexChanged
        Dim dr_Categori As OleDb.OleDbDataReader
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        Try
            ' Doubling single quotes keeps a name that contains an apostrophe inside the SQL
            ' literal, so it still matches.
            dr_Categori = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "'")
            If dr_Categori.Read Then
                cmb카테고리.Tag = dr_Categori.Item("f_코드")
            Else
                cmb카테고리.Tag = "t0"
            End If

            dr_Categori.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cmb카테고리 through acmb from two parallel arrays: colour values from f_카테고리색 and names
    ''' from f_이름, in f_카테고리순서 order. Index 0 is always the "-1"/"없음" placeholder when the query
    ''' returns at least one row. Rows whose code is "t0" are skipped. Example: rows t0, A, B give
    ''' lstcmb = {"-1", colourA, colourB} and txtcmb = {"없음", A, B}.
    ''' </summary>
    Sub cmb카테고리조회()
        Dim dr_Categori As OleDb.OleDbDataReader
        Dim lstcmb() As String, txtcmb() As String
        Dim ci As Int16
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        cmb카테고리.Items.Clear()

        dr_Categori = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
        ' Two empty slots. They remain only when the query returns no rows. Otherwise the first
        ' pass shrinks each array to one element.
        ReDim lstcmb(1)
        ReDim txtcmb(1)
        ci = 0
        Do While dr_Categori.Read
            ' ci is 0 only on the first row read, so the placeholder is added once and always sits
            ' at index 0. Load's category search therefore starts at 1.
            If ci = 0 Then
                ReDim Preserve lstcmb(ci)
                ReDim Preserve txtcmb(ci)
                lstcmb(ci) = "-1"
                txtcmb(ci) = "없음"
                ci = ci + 1
            End If

            If dr_Categori.Item("f_코드") <> "t0" Then
                ReDim Preserve lstcmb(ci)
                ReDim Preserve txtcmb(ci)
                lstcmb(ci) = dr_Categori.Item("f_카테고리색")
                txtcmb(ci) = dr_Categori.Item("f_이름")
                ci = ci + 1
            End If

        Loop

        dr_Categori.Close()

        acmb.cmbLoad(lstcmb, txtcmb, cmb카테고리)

    End Sub

    ''' <summary>
    ''' Runs each time the form regains focus. Focusing the text box also selects all of its text
    ''' through the GotFocus handler.
    ''' </summary>
    Private Sub frmHolidayadd_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txt특기사항내용.Focus()
    End Sub

    ''' <summary>
    ''' Every way of closing, including Me.Close after a save, refreshes frmHoliday. The search text
    ''' is saved before Lst특기종류조회 and written back afterwards, so whatever the refresh does to
    ''' txtFind, the user's filter survives. The list is refreshed before the grid.
    ''' </summary>
    Private Sub frmHolidayadd_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim s검색문자 As String = ""
        If frmHoliday.txtFind.Text <> "" Then
            s검색문자 = frmHoliday.txtFind.Text
            frmHoliday.Lst특기종류조회()
            frmHoliday.txtFind.Text = s검색문자
        Else
            frmHoliday.Lst특기종류조회()
        End If

        frmHoliday.Grd특기사항조회()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Order matters here. The combo must be built and filled before an index is selected. The
    ''' default colour is read before edit mode may overwrite it. Any exception skips the remaining
    ''' steps and only shows a message box.
    ''' </summary>
    Private Sub frmHalidayadd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim si As Short
        Dim s카테고리 As String = ""
        Dim i카테고리 As Int16
        Dim dr As OleDb.OleDbDataReader
        Dim s글자색여부 As String = ""
        Try
            acmb = New clsColorCombo(cmb카테고리)

            Call cmb카테고리조회()

            ' Selecting the placeholder raises SelectedIndexChanged, which sets Tag. Tag is then
            ' forced to "t0" again.
            cmb카테고리.SelectedIndex = 0
            cmb카테고리.Tag = "t0"

            ' Stays hidden until Chk글자색 is checked, either by the user or by edit-mode loading.
            Lbl글자색.Visible = False

            ' Setting Checked in code does not raise Opt매년반복_Click, so the pickers are enabled or
            ' disabled here directly.
            Opt매년반복.Checked = True
            dtp한해만적용.Enabled = False
            chk한해음력.Enabled = False

            ' Both pickers start on the date selected in frmDaily's calendar.
            dtp고정된날.Value = frmDaily.MCalen.SelectionStart.Date
            dtp한해만적용.Value = frmDaily.MCalen.SelectionStart.Date

            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' Default text colour from T_Option, stored as an ARGB integer. Edit mode may replace
            ' it with the row's own f_글자색.
            dr = db.ExecuteReader("Select f_특기기본글자색 from T_Option")
            If dr.Read Then
                Lbl글자색.BackColor = Color.FromArgb(dr.Item("f_특기기본글자색"))
            End If
            dr.Close()

            If Holiday_Plag = "생일" Or Holiday_Plag = "기념일" Then
                txt특기사항내용.Focus()
                If Holiday_Plag = "생일" Then
                    If frmJusoMain.chk생일음력.Checked = True Then
                        ' The Mid calls assume text shaped like "yyyy-MM-dd", with separators at
                        ' positions 5 and 8. For example, "1980-03-15" gives 1980, 03 and 15.
                        ' chk생일음력 selects the lunar or solar marker in the title.
                        Me.Text = "특기사항란에 " & frmJusoMain.Lbl생일.Text & " 추가 (음)" & Mid(frmJusoMain.txt생일.Text, 1, 4) & "년" & Mid(frmJusoMain.txt생일.Text, 6, 2) & "월" & Mid(frmJusoMain.txt생일.Text, 9, 2) & "일"
                        ' For a lunar date, the full date text is appended in parentheses to the
                        ' suggested content.
                        txt특기사항내용.Text = frmJusoMain.txt성명.Text & " " & frmJusoMain.Lbl생일.Text & " (음력" & frmJusoMain.txt생일.Text & ")"
                    Else
                        Me.Text = "특기사항란에 " & frmJusoMain.Lbl생일.Text & " 추가 (양)" & Mid(frmJusoMain.txt생일.Text, 1, 4) & "년" & Mid(frmJusoMain.txt생일.Text, 6, 2) & "월" & Mid(frmJusoMain.txt생일.Text, 9, 2) & "일"
                        txt특기사항내용.Text = frmJusoMain.txt성명.Text & " " & frmJusoMain.Lbl생일.Text
                    End If
                Else
                    If frmJusoMain.chk기념일음력.Checked = True Then
                        Me.Text = "특기사항란에 " & frmJusoMain.Lbl기념일.Text & " 추가 (음)" & Mid(frmJusoMain.txt기념일.Text, 1, 4) & "년" & Mid(frmJusoMain.txt기념일.Text, 6, 2) & "월" & Mid(frmJusoMain.txt기념일.Text, 9, 2) & "일"
                        txt특기사항내용.Text = frmJusoMain.txt성명.Text & " " & frmJusoMain.Lbl기념일.Text & " (음력" & frmJusoMain.txt기념일.Text & ")"
                    Else
                        Me.Text = "특기사항란에 " & frmJusoMain.Lbl기념일.Text & " 추가 (양)" & Mid(frmJusoMain.txt기념일.Text, 1, 4) & "년" & Mid(frmJusoMain.txt기념일.Text, 6, 2) & "월" & Mid(frmJusoMain.txt기념일.Text, 9, 2) & "일"
                        txt특기사항내용.Text = frmJusoMain.txt성명.Text & " " & frmJusoMain.Lbl기념일.Text
                    End If
                End If

                ' This mode does not use GroupBox2's controls. Its date comes from frmJusoMain.
                ' Hiding the box, moving both buttons and shrinking the form to 230 px keeps the
                ' layout compact.
                GroupBox2.Visible = False
                Me.btn저장.Top = 160
                Me.btn닫기.Top = 160
                Me.Height = 230
            Else
                If Sujung_Plag = True Then
                    btn저장.Text = "수정"
                    Me.Text = "특기사항 수정"
                    ' Column 0 holds the id. If the grid has no current row, CurrentRow is Nothing
                    ' and the outer Catch reports the exception.
                    SujungiD = Trim(frmHoliday.Grd특기사항.Item(0, frmHoliday.Grd특기사항.CurrentRow.Index).Value)
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If
                    ' Both sides go through Str, so the id is compared as text with the same
                    ' leading-space format for positive numbers on each side.
                    dr = db.ExecuteReader("Select * from T_Holiday where str(f_id) = '" & Str(SujungiD) & "'")
                    If dr.Read Then
                        txt특기사항내용.Text = dr.Item("f_특기내용")
                        ' This must be set before txt알람예고일 below. Setting that value raises its
                        ' ValueChanged handler, which caps it at Txt예고일1.
                        Txt예고일1.Text = dr.Item("f_이전예고일")
                        If Trim(dr.Item("f_주년표시")) = "1" Then
                            Me.chk주년표시.Checked = True
                        Else
                            Me.chk주년표시.Checked = False
                        End If
                        ' If f_글자색 is null or cannot be converted, the exception is ignored and
                        ' the T_Option default colour stays.
                        Try
                            Lbl글자색.BackColor = Color.FromArgb(dr.Item("f_글자색"))
                        Catch ex As Exception

                        End Try

                        ' A null flag is treated as "0", meaning no custom colour. Any other
                        ' non-"0" value shows the colour label.
                        If IsDBNull(dr.Item("f_글자색여부")) Then
                            s글자색여부 = "0"
                        Else
                            s글자색여부 = Trim(dr.Item("f_글자색여부"))
                        End If
                        If s글자색여부 <> "0" Then
                            Me.Chk글자색.Checked = True
                            Lbl글자색.Visible = True
                        Else
                            Me.Chk글자색.Checked = False
                            Lbl글자색.Visible = False
                        End If
                        Me.Chk글자굵게.Checked = IIf(Trim(dr.Item("f_글자굵게")) = "1", True, False)
                        s카테고리 = dr.Item("f_카테고리")
                        ' Null and "9999" both load as alarm off with value 0. Any other value
                        ' turns the alarm on with Val of the stored text. Saving writes "9999"
                        ' whenever the alarm is off, so the two directions match.
                        If IsDBNull(dr.Item("f_알람예고일")) = False Then
                            If Trim(dr.Item("f_알람예고일")) = "9999" Then
                                chk프로그램실행시알림.Checked = False
                                txt알람예고일.Value = 0
                                txt알람예고일.Enabled = False
                                lbl알람예고일.Enabled = False
                            Else
                                chk프로그램실행시알림.Checked = True
                                txt알람예고일.Value = Val(dr.Item("f_알람예고일"))
                                txt알람예고일.Enabled = True
                                lbl알람예고일.Enabled = True
                            End If
                        Else
                            chk프로그램실행시알림.Checked = False
                            txt알람예고일.Value = 0
                            txt알람예고일.Enabled = False
                            lbl알람예고일.Enabled = False
                        End If

                        ' f_반복 "0" loads the date into the one-year picker. Otherwise only f_요일
                        ' "9" rows load into the yearly picker. Any other row keeps the default
                        ' pickers, and saving it anyway rewrites f_요일 as '9' with the picker date.
                        If Trim(dr.Item("f_반복")) = "0" Then
                            Opt한해만적용.Enabled = True
                            Opt한해만적용.Checked = True
                            dtp한해만적용.Enabled = True
                            chk한해음력.Enabled = True
                            dtp고정된날.Enabled = False
                            chk매년음력.Enabled = False
                            ' f_년월일 is read as yyyyMMdd. For example, "20240315" becomes New
                            ' Date(2024, 3, 15). A malformed value throws and ends Load in the
                            ' outer Catch.
                            dtp한해만적용.Value = New Date(Val(Mid(dr.Item("f_년월일"), 1, 4)), Val(Mid(dr.Item("f_년월일"), 5, 2)), Val(Mid(dr.Item("f_년월일"), 7, 2)))
                            chk한해음력.Checked = IIf(Val(IIf(Trim(dr.Item("f_음력")) = "1", True, False)) = 0, False, True)
                        ElseIf Trim(dr.Item("f_요일")) = "9" Then
                            dtp고정된날.Enabled = True
                            chk매년음력.Enabled = True
                            dtp한해만적용.Enabled = False
                            chk한해음력.Enabled = False
                            dtp고정된날.Value = New Date(Val(Mid(dr.Item("f_년월일"), 1, 4)), Val(Mid(dr.Item("f_년월일"), 5, 2)), Val(Mid(dr.Item("f_년월일"), 7, 2)))
                            chk매년음력.Checked = IIf(Val(IIf(Trim(dr.Item("f_음력")) = "1", True, False)) = 0, False, True)
                        Else
                            MsgBox("매년반복되면서 변동되는 특기사항은 설정할 수 없습니다. 2010.01.01")

                        End If

                    End If
                    dr.Close()

                    ' Turns the stored category code back into a name, so the matching combo entry
                    ' can be selected.
                    dr = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '특기' and f_코드 = '" & s카테고리 & "'")
                    If dr.Read Then
                        ' Starts at 1 to skip the placeholder. If no name matches, i카테고리 keeps its
                        ' initial 0, which selects the placeholder.
                        For si = 1 To cmb카테고리.Items.Count - 1
                            If Trim(cmb카테고리.Items(si)) = dr.Item("f_이름") Then
                                i카테고리 = si
                                Exit For
                            End If
                        Next si
                    Else
                        i카테고리 = 0
                    End If
                    dr.Close()

                    ' Raises SelectedIndexChanged, which sets Tag to the code for this name.
                    cmb카테고리.SelectedIndex = i카테고리
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btn닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn닫기.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks for empty content first, before any mode. Then it hands off to Save주소록 in contact
    ''' mode or Edit특기사항수정 in edit mode. Only the remaining add mode inserts here, and it leaves the
    ''' form open.
    ''' </summary>
    Private Sub btn저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn저장.Click
        Dim sCategori_Code As String
        Dim sBold As String
        Dim sColor As String
        Dim sColorUse As String
        Dim s음력 As String
        Dim s주년표시 As String
        Dim s알람예고일 As String = "9999"
        Dim s년월일 As String
        Dim s시분초 As String
        Dim i As Int32
        Dim s알람구분 As String
        Dim dr_CateCode As OleDb.OleDbDataReader
        Dim sQuery As String
        Try
            If Len(Trim(txt특기사항내용.Text)) = 0 Then
                MsgBox("내용을 입력하지 않았습니다.")
                txt특기사항내용.Focus()
                Exit Sub
            End If
            If Holiday_Plag = "생일" Or Holiday_Plag = "기념일" Then
                Call Save주소록()
                Exit Sub

            End If
            If Sujung_Plag = True Then
                Call Edit특기사항수정()
                Exit Sub

            End If

            If Opt매년반복.Checked = True Then
                sQuery = "위의 내용을 매년 " & dtp고정된날.Value.Month & "월 " & dtp고정된날.Value.Day & "일로 저장하시겠습니까?"
            Else
                sQuery = "위의 내용을 한해만 " & dtp한해만적용.Value.Year & "년 " & dtp한해만적용.Value.Month & "월 " & dtp한해만적용.Value.Day & "일로 저장하시겠습니까?"
            End If
            If MsgBox(sQuery, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "저장") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Stored as the signed ARGB integer in text form; opaque black, for example, is
            ' "-16777216". Load turns it back with Color.FromArgb.
            sColor = Lbl글자색.BackColor.ToArgb
            If Chk글자색.Checked = True Then
                sColorUse = "1"
            Else
                sColorUse = "0"
            End If
            sBold = IIf(Chk글자굵게.Checked = True, "1", "0")
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            ' Looks the code up from the visible combo text. Any name without a 특기 match,
            ' including the placeholder, is saved as "t0".
            dr_CateCode = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")
            If dr_CateCode.Read Then
                sCategori_Code = dr_CateCode.Item("f_코드")
            Else
                sCategori_Code = "t0"
            End If
            dr_CateCode.Close()

            '매년반복 일시 
            If Opt매년반복.Checked = True Then
                ' Builds an 8-character yyyyMMdd string, for example 2024-03-05 becomes
                ' "20240305". Load parses it by fixed positions 1–4, 5–6 and 7–8. DateTimePicker
                ' years are always four digits, so the positions hold.
                s년월일 = dtp고정된날.Value.Year & Format(dtp고정된날.Value.Month, "00") & Format(dtp고정된날.Value.Day, "00")
                ' HHmmss from the alarm time picker, for example 09:05:00 becomes "090500".
                s시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                s음력 = IIf(chk매년음력.Checked = True, "1", "0")
                s주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                ' When the alarm is off, "9999" is stored, and Load reads that back as alarm off.
                ' Otherwise the whole-number text of the advance days is stored.
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        s알람예고일 = "9999"
                    Else
                        s알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    s알람예고일 = "9999"
                End If
                s알람구분 = "0"

                ' The yearly row gets f_반복 '1' and f_요일 '9', which Load needs to restore it into
                ' the yearly picker. Both link columns are empty, so the row is tied to no
                ' contact. f_삭제여부 starts at '0'.
                sQuery = "insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자색여부,f_글자굵게,f_삭제여부)"
                sQuery = sQuery & "values ('" & s년월일 & "','" & s시분초 & "','" & Replace(txt특기사항내용.Text, "'", "''") & "','" & s음력 & "','1','','9','"
                sQuery = sQuery & sCategori_Code & "','" & Trim(Txt예고일1.Text) & "','" & Trim(txt예고일2.Text) & "','','','" & s주년표시 & "','"
                sQuery = sQuery & s알람구분 & "','" & s알람예고일 & "','" & sColor & "','" & sColorUse & "','" & sBold & "','0')"

                i = db.ExecuteNonQuery(sQuery)

            Else
                ' One-year branch. The year matters here, f_반복 is '0', and the anniversary flag is
                ' always stored as "0", since that checkbox is disabled in this mode.
                s년월일 = dtp한해만적용.Value.Year & Format(dtp한해만적용.Value.Month, "00") & Format(dtp한해만적용.Value.Day, "00")
                s시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                s음력 = IIf(chk한해음력.Checked = True, "1", "0")
                s주년표시 = "0"
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        s알람예고일 = "9999"
                    Else
                        s알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    s알람예고일 = "9999"
                End If
                s알람구분 = "0"

                sQuery = "insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자색여부,f_글자굵게,f_삭제여부)"
                sQuery = sQuery & "values ('" & s년월일 & "','" & s시분초 & "','" & Replace(txt특기사항내용.Text, "'", "''") & "','" & s음력 & "','0','','9','"
                sQuery = sQuery & sCategori_Code & "','" & Trim(Txt예고일1.Text) & "','" & Trim(txt예고일2.Text) & "','','','" & s주년표시 & "','"
                sQuery = sQuery & s알람구분 & "','" & s알람예고일 & "','" & sColor & "','" & sColorUse & "','" & sBold & "','0')"

                i = db.ExecuteNonQuery(sQuery)

            End If

            ' Same refresh as FormClosing, so frmHoliday shows the new row while this form stays
            ' open.
            Dim s검색문자 As String = ""
            If frmHoliday.txtFind.Text <> "" Then
                s검색문자 = frmHoliday.txtFind.Text
                frmHoliday.Lst특기종류조회()
                frmHoliday.txtFind.Text = s검색문자
            Else
                frmHoliday.Lst특기종류조회()
            End If
            frmHoliday.Grd특기사항조회()
            ' Clearing and refocusing readies the form for another entry. All other settings are
            ' kept.
            txt특기사항내용.Text = ""
            txt특기사항내용.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Derives every field exactly as the insert path does, then updates the single row whose id
    ''' matches SujungiD. The link columns and f_삭제여부 are not written, so a contact link on the row
    ''' survives the edit. Answering No leaves the form open and changes nothing.
    ''' </summary>
    Sub Edit특기사항수정()
        Dim sCategori_Code As String
        Dim sBold As String
        Dim sColor As String
        Dim sColorUse As String
        Dim s음력 As String
        Dim s주년표시 As String
        Dim s알람예고일 As String = "9999"
        Dim s년월일 As String
        Dim s시분초 As String
        Dim i As Int32
        Dim dr_CateCode As OleDb.OleDbDataReader
        Dim sQuery As String
        Dim s알람구분 As String
        Try

            If Opt매년반복.Checked = True Then
                sQuery = "위의 내용을 매년 " & dtp고정된날.Value.Month & "월 " & dtp고정된날.Value.Day & "일로 수정하시겠습니까?."
            Else
                sQuery = "위의 내용을 한해만 " & dtp한해만적용.Value.Year & "년 " & dtp한해만적용.Value.Month & "월 " & dtp한해만적용.Value.Day & "일로 수정하시겠습니까?"
            End If
            If MsgBox(sQuery, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "수정") = MsgBoxResult.No Then
                Exit Sub
            End If

            sColor = Lbl글자색.BackColor.ToArgb
            If Chk글자색.Checked = True Then
                sColorUse = "1"
            Else
                sColorUse = "0"
            End If

            sBold = IIf(Chk글자굵게.Checked = True, "1", "0")

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            dr_CateCode = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")
            If dr_CateCode.Read Then
                sCategori_Code = dr_CateCode.Item("f_코드")
            Else
                sCategori_Code = "t0"
            End If
            dr_CateCode.Close()

            '매년반복 일시 
            If Opt매년반복.Checked = True Then

                s년월일 = dtp고정된날.Value.Year & Format(dtp고정된날.Value.Month, "00") & Format(dtp고정된날.Value.Day, "00")
                s시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                s음력 = IIf(chk매년음력.Checked = True, "1", "0")
                s주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        s알람예고일 = "9999"
                    Else
                        s알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    s알람예고일 = "9999"
                End If
                s알람구분 = "0"

                ' The yearly update also sets f_요일 to '9' and clears f_주순서, whatever the row held
                ' before.
                sQuery = "update T_Holiday set f_년월일 = '" & s년월일 & "',f_시분초 = '" & s시분초 & "',f_특기내용 = '" & Replace(txt특기사항내용.Text, "'", "''") & "',f_음력 = '" & s음력 & "',f_반복 = '1',f_주순서 = '',"
                sQuery = sQuery & "f_요일 = '9',f_카테고리 = '" & sCategori_Code & "',f_이전예고일 = '" & Trim(Txt예고일1.Text) & "',f_이후예고일 = '" & Trim(txt예고일2.Text) & "',"
                sQuery = sQuery & "f_글자색 = '" & sColor & "',f_글자색여부 = '" & sColorUse & "',f_글자굵게 = '" & sBold & "',f_주년표시 = '" & s주년표시 & "',f_알람예고일 = '" & s알람예고일 & "',f_알람구분 = '" & s알람구분 & "'"
                sQuery = sQuery & "where str(f_id) = '" & Str(SujungiD) & "'"

                i = db.ExecuteNonQuery(sQuery)
            Else
                s년월일 = dtp한해만적용.Value.Year & Format(dtp한해만적용.Value.Month, "00") & Format(dtp한해만적용.Value.Day, "00")
                s시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                s음력 = IIf(chk한해음력.Checked = True, "1", "0")
                s주년표시 = "0"
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        s알람예고일 = "9999"
                    Else
                        s알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If

                Else
                    s알람예고일 = "9999"
                End If
                s알람구분 = "0"

                ' The one-year update writes f_반복 '0', so an edit can move a row between the
                ' yearly and one-year forms.
                sQuery = "update T_Holiday set f_년월일 = '" & s년월일 & "',f_시분초 = '" & s시분초 & "',f_특기내용 = '" & Replace(txt특기사항내용.Text, "'", "''") & "',f_음력 = '" & s음력 & "',f_반복 = '0',f_주순서 = '',"
                sQuery = sQuery & "f_요일 = '9',f_카테고리 = '" & sCategori_Code & "',f_이전예고일 = '" & Trim(Txt예고일1.Text) & "',f_이후예고일 = '" & Trim(txt예고일2.Text) & "',"
                sQuery = sQuery & "f_주년표시 = '" & s주년표시 & "',f_글자굵게 = '" & sBold & "',f_글자색 = '" & sColor & "',f_글자색여부 = '" & sColorUse & "',f_알람예고일 = '" & s알람예고일 & "',f_알람구분 = '" & s알람구분 & "'"
                sQuery = sQuery & "where str(f_id) = '" & Str(SujungiD) & "'"

                i = db.ExecuteNonQuery(sQuery)
            End If
            Dim s검색문자 As String = ""
            If frmHoliday.txtFind.Text <> "" Then
                s검색문자 = frmHoliday.txtFind.Text
                frmHoliday.Lst특기종류조회()
                frmHoliday.txtFind.Text = s검색문자
            Else
                frmHoliday.Lst특기종류조회()
            End If
            frmHoliday.Grd특기사항조회()
            ' Closing raises FormClosing, which refreshes frmHoliday again after the refresh just
            ' above.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps one T_Holiday row per contact date, tied by a shared key. The contact's T_Juso f_특기연결1
    ''' (birthday) or f_특기연결2 (other date) holds the same value as that column on the T_Holiday row.
    ''' If the contact already has a key, after confirmation the matching holiday rows and the
    ''' contact's date are updated. Otherwise a row is inserted under a new timestamp key, which is
    ''' then written to the contact. This method has no Try, so database errors surface in
    ''' btn저장_Click's Catch.
    ''' </summary>
    Private Sub Save주소록()
        Dim s생일특기연결 As String = ""
        Dim s기념일특기연결 As String = ""
        Dim i As Int32
        Dim dr_주소 As OleDb.OleDbDataReader
        Dim sCategori_Code As String
        Dim sBold As String
        Dim sColor As String
        Dim sColorUse As String
        Dim s음력 As String
        Dim s주년표시 As String
        Dim sHyeonjae As String
        Dim s시분초 As String = ""
        Dim s고유ID As String
        Dim s알람예고일 As String = "9999"
        Dim s알람구분 As String = "0"
        Dim sMessage As String
        Dim sQuery As String
        Dim s변환생일 As String
        If Holiday_Plag = "생일" Then
            sMessage = MsgBox("위의 내용을 " & Mid(frmJusoMain.txt생일.Text, 1, 4) & "년 " & Mid(frmJusoMain.txt생일.Text, 6, 2) & "월 " & Mid(frmJusoMain.txt생일.Text, 9, 2) & "일에 저장하시겠습니까?.", MsgBoxStyle.YesNo)
        Else
            sMessage = MsgBox("위의 내용을 " & Mid(frmJusoMain.txt기념일.Text, 1, 4) & "년 " & Mid(frmJusoMain.txt기념일.Text, 6, 2) & "월 " & Mid(frmJusoMain.txt기념일.Text, 9, 2) & "일에 저장하시겠습니까?.", MsgBoxStyle.YesNo)
        End If
        If sMessage = MsgBoxResult.No Then
            Exit Sub
        End If

        If Db_Open_Plag = False Then
            DbOpen()
        End If

        sColor = Lbl글자색.BackColor.ToArgb
        If Chk글자색.Checked = True Then
            sColorUse = "1"
        Else
            sColorUse = "0"
        End If

        sBold = IIf(Chk글자굵게.Checked = True, "1", "0")

        dr_주소 = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(Trim(cmb카테고리.Text), "'", "''") & "' order by f_이름")
        If dr_주소.Read Then
            sCategori_Code = dr_주소.Item("f_코드")
        Else
            sCategori_Code = "t0"
        End If
        dr_주소.Close()

        ' A 14-digit timestamp used as the new link key. For example, 2024-03-05 14:07:09 gives
        ' "20240305140709".
        sHyeonjae = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & _
            Format(Now.TimeOfDay.Hours, "00") & Format(Now.TimeOfDay.Minutes, "00") & Format(Now.TimeOfDay.Seconds, "00")

        If Holiday_Plag = "생일" Then
            ' Removes the separators to get yyyyMMdd. For example, "1980-03-15" gives "19800315",
            ' the same layout T_Holiday dates use.
            s변환생일 = Mid(frmJusoMain.txt생일.Text, 1, 4) & Mid(frmJusoMain.txt생일.Text, 6, 2) & Mid(frmJusoMain.txt생일.Text, 9, 2)

            dr_주소 = db.ExecuteReader("Select f_특기연결1 from T_Juso where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'")
            If dr_주소.Read Then
                ' An empty key or a missing contact becomes the literal "연결안됨". The check below
                ' then matches only a T_Juso row that stores that literal.
                If dr_주소.Item("f_특기연결1") = "" Then
                    s생일특기연결 = "연결안됨"
                Else
                    s생일특기연결 = dr_주소.Item("f_특기연결1")
                End If
            Else
                s생일특기연결 = "연결안됨"
            End If
            dr_주소.Close()

            ' Tests whether any contact carries this key. A hit leads to an update of the existing
            ' link, and no hit leads to a fresh insert.
            dr_주소 = db.ExecuteReader("Select f_id from T_Juso where f_특기연결1 = '" & s생일특기연결 & "'")
            If dr_주소.Read Then
                dr_주소.Close()
                ' Answering No abandons the save and keeps the form open. FormClosing is not
                ' reached.
                Select Case MsgBox("이미 등록된 " & frmJusoMain.Lbl생일.Text & "입니다." & vbCrLf & vbCrLf & "덮어쓰시겠습니까?", MsgBoxStyle.YesNo)
                    Case MsgBoxResult.No
                        Exit Sub
                End Select

                s시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                ' The lunar flag comes from frmJusoMain's checkbox, not from this form's lunar
                ' checkboxes, which this mode hides.
                s음력 = IIf(frmJusoMain.chk생일음력.Checked = True, "1", "0")
                s주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        s알람예고일 = "9999"
                    Else
                        s알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    s알람예고일 = "9999"
                End If
                s알람구분 = "0"

                ' Updates every T_Holiday row carrying this key. f_반복 is not written, so the rows
                ' keep their repeat setting.
                sQuery = "update T_Holiday set f_년월일 = '" & s변환생일 & "',f_시분초 = '" & s시분초 & "',f_특기내용 = '" & Replace(txt특기사항내용.Text, "'", "''") & "',f_음력 = '" & s음력 & "',f_요일 = '9',f_카테고리 = '"
                sQuery = sQuery & sCategori_Code & "',f_이전예고일 = '" & Trim(Txt예고일1.Text) & "',f_이후예고일 = '" & Trim(txt예고일2.Text) & "',f_글자색 = '" & sColor & "',f_글자색여부 = '" & sColorUse & "',f_글자굵게 = '" & sBold & "',f_주년표시 = '" & s주년표시 & "',f_알람예고일 = '" & s알람예고일 & "',f_알람구분 = '" & s알람구분
                sQuery = sQuery & "'where f_특기연결1 = '" & s생일특기연결 & "'"
                i = db.ExecuteNonQuery(sQuery)

                ' Only the contact's date and lunar flag change here, because the key is already
                ' in place.
                sQuery = "Update T_Juso set f_생일 = '" & s변환생일 & "',f_생일음력 = '" & s음력 & "'where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'"
                i = db.ExecuteNonQuery(sQuery)
            Else
                dr_주소.Close()

                s시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                s음력 = IIf(frmJusoMain.chk생일음력.Checked = True, "1", "0")
                s주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        s알람예고일 = "9999"
                    Else
                        s알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    s알람예고일 = "9999"
                End If
                s알람구분 = "0"

                ' A new contact row is always yearly (f_반복 '1', f_요일 '9'). The timestamp key goes
                ' into f_특기연결1, and f_특기연결2 stays empty.
                sQuery = "insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자색여부,f_글자굵게,f_삭제여부)values ('"
                sQuery = sQuery & s변환생일 & "','" & s시분초 & "','" & Replace(txt특기사항내용.Text, "'", "''") & "','" & s음력 & "','1','','9','"
                sQuery = sQuery & sCategori_Code & "','" & Trim(Txt예고일1.Text) & "','" & Trim(txt예고일2.Text) & "','" & sHyeonjae & "','','" & s주년표시 & "','" & s알람구분 & "','" & s알람예고일 & "','" & sColor & "','" & sColorUse & "','" & sBold & "','0')"
                i = db.ExecuteNonQuery(sQuery)

                ' Storing the same key on the contact lets the next save for this contact take the
                ' update branch.
                sQuery = "Update T_Juso set f_생일 = '" & s변환생일 & "',f_생일음력 = '" & s음력 & "',f_특기연결1 = '" & sHyeonjae & "'where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'"
                i = db.ExecuteNonQuery(sQuery)

            End If
        Else
            ' Same flow as the birthday branch above, but using frmJusoMain's second date fields
            ' and f_특기연결2 on both tables.
            s변환생일 = Mid(frmJusoMain.txt기념일.Text, 1, 4) & Mid(frmJusoMain.txt기념일.Text, 6, 2) & Mid(frmJusoMain.txt기념일.Text, 9, 2)
            dr_주소 = db.ExecuteReader("Select f_특기연결2 from T_Juso where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'")
            If dr_주소.Read Then
                If dr_주소.Item("f_특기연결2") = "" Then
                    s기념일특기연결 = "연결안됨"
                Else
                    s기념일특기연결 = dr_주소.Item("f_특기연결2")
                End If
            Else
                s기념일특기연결 = "연결안됨"
            End If
            dr_주소.Close()

            dr_주소 = db.ExecuteReader("Select f_id from T_Juso where f_특기연결2 = '" & s기념일특기연결 & "'")
            If dr_주소.Read Then
                dr_주소.Close()
                Select Case MsgBox("이미 등록된 " & frmJusoMain.Lbl기념일.Text & "입니다." & vbCrLf & vbCrLf & "덮어쓰시겠습니까?", MsgBoxStyle.YesNo)
                    Case MsgBoxResult.No
                        Exit Sub
                End Select

                s시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                s음력 = IIf(frmJusoMain.chk기념일음력.Checked = True, "1", "0")
                s주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        s알람예고일 = "9999"
                    Else
                        s알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    s알람예고일 = "9999"
                End If
                s알람구분 = "0"

                sQuery = "update T_Holiday set f_년월일 = '" & s변환생일 & "',f_시분초 = '" & s시분초 & "',f_특기내용 = '" & Replace(txt특기사항내용.Text, "'", "''") & "',f_음력 = '" & s음력 & "',f_요일 = '9',f_카테고리 = '"
                sQuery = sQuery & sCategori_Code & "',f_이전예고일 = '" & Trim(Txt예고일1.Text) & "',f_이후예고일 = '" & Trim(txt예고일2.Text) & "',"
                sQuery = sQuery & "f_글자굵게 = '" & sBold & "',f_글자색 = '" & sColor & "',f_글자색여부 = '" & sColorUse & "',f_주년표시 = '" & s주년표시 & "',f_알람예고일 = '" & s알람예고일 & "',f_알람구분 = '" & s알람구분
                sQuery = sQuery & "'where f_특기연결2 = '" & s기념일특기연결 & "'"
                i = db.ExecuteNonQuery(sQuery)

                sQuery = "Update T_Juso set f_기념일 = '" & s변환생일 & "',f_기념일음력 = '" & s음력 & "'where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'"
                i = db.ExecuteNonQuery(sQuery)

            Else
                dr_주소.Close()

                s시분초 = Format(Dtp알람시분초.Value.Hour, "00") & Format(Dtp알람시분초.Value.Minute, "00") & Format(Dtp알람시분초.Value.Second, "00")
                s음력 = IIf(frmJusoMain.chk기념일음력.Checked = True, "1", "0")
                s주년표시 = IIf(chk주년표시.Checked = True, "1", "0")
                If chk프로그램실행시알림.Checked = True Then
                    If Trim(txt알람예고일.Value) = "" Then
                        s알람예고일 = "9999"
                    Else
                        s알람예고일 = Trim(Val(txt알람예고일.Value))
                    End If
                Else
                    s알람예고일 = "9999"
                End If
                s알람구분 = "0"

                sQuery = "insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자색여부,f_글자굵게,f_삭제여부)values ('"
                sQuery = sQuery & s변환생일 & "','" & s시분초 & "','" & Replace(txt특기사항내용.Text, "'", "''") & "','" & s음력 & "','1','','9','"
                ' Here the timestamp key goes into the second link column, and the first stays
                ' empty.
                sQuery = sQuery & sCategori_Code & "','" & Trim(Txt예고일1.Text) & "','" & Trim(txt예고일2.Text) & "','','" & sHyeonjae & "','" & s주년표시 & "','" & s알람구분 & "','" & s알람예고일 & "','" & sColor & "','" & sColorUse & "','" & sBold & "','0')"
                i = db.ExecuteNonQuery(sQuery)

                sQuery = "Update T_Juso set f_기념일 = '" & s변환생일 & "',f_기념일음력 = '" & s음력 & "',f_특기연결2 = '" & sHyeonjae & "'where str(f_id) = '" & Str(frmJusoMain.txtiMiD.Text) & "'"
                i = db.ExecuteNonQuery(sQuery)


            End If
        End If
        ' Reached only after a write. Closing triggers FormClosing's refresh of frmHoliday.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs only on a user click. Load sets the matching enabled state itself. The anniversary
    ''' option applies only to yearly entries, and the advance-day box stays enabled in both modes.
    ''' </summary>
    Private Sub Opt매년반복_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt매년반복.Click
        dtp고정된날.Enabled = True
        chk매년음력.Enabled = True
        dtp한해만적용.Enabled = False
        chk한해음력.Enabled = False
        chk주년표시.Enabled = True
        Txt예고일1.Enabled = True
        lbl예고일1.Enabled = True
        lbl예고일2.Enabled = True

    End Sub

    ''' <summary>
    ''' Mirrors Opt매년반복_Click. The one-year picker and its lunar box become active, and the
    ''' anniversary box is disabled, matching the "0" the save paths store for this mode.
    ''' </summary>
    Private Sub Opt한해만적용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt한해만적용.Click
        dtp한해만적용.Enabled = True
        chk한해음력.Enabled = True
        dtp고정된날.Enabled = False
        chk매년음력.Enabled = False
        chk주년표시.Enabled = False
        Txt예고일1.Enabled = True
        lbl예고일1.Enabled = True
        lbl예고일2.Enabled = True

    End Sub

    ''' <summary>
    ''' Selecting everything means new typing replaces the suggested or loaded text. It also fires
    ''' on Load's and Activated's focus calls.
    ''' </summary>
    Private Sub txt특기사항내용_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt특기사항내용.GotFocus
        txt특기사항내용.SelectAll()
    End Sub

    Private Sub btn카테고리변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn카테고리변경.Click
        frmCategori.ShowDialog(Me, "특기추가")
    End Sub

    ''' <summary>
    ''' Keeps the advance days within 0–200. Assigning Value here raises this event once more, but
    ''' with an in-range value, so it stops.
    ''' </summary>
    Private Sub Txt예고일1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt예고일1.ValueChanged

        If Val(Txt예고일1.Value) > 200 Then
            Txt예고일1.Value = 200
        ElseIf Val(Txt예고일1.Value) < 0 Then
            Txt예고일1.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' The advance-day box is usable only while the alarm is on. The save paths store "9999"
    ''' otherwise, whatever the box shows.
    ''' </summary>
    Private Sub chk프로그램실행시알림_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk프로그램실행시알림.CheckedChanged
        If chk프로그램실행시알림.Checked = True Then
            txt알람예고일.Enabled = True
            lbl알람예고일.Enabled = True
        Else
            txt알람예고일.Enabled = False
            lbl알람예고일.Enabled = False
        End If

    End Sub

    Private Sub btn기호_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn기호.Click
        Try
            frmGiho.ShowDialog(Me, "특기추가")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' The label's BackColor is the value saved as f_글자색, so picking a colour here sets what is
    ''' stored.
    ''' </summary>
    Private Sub Lbl글자색_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl글자색.Click
        If colordialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Lbl글자색.BackColor = colordialog.Color
        End If
    End Sub

    ''' <summary>
    ''' Clamps to 0–200, then caps at Txt예고일1. For example, with Txt예고일1 at 3, entering 5 shows the
    ''' message and resets the value to 3. The re-raised event then finds 3 not greater than 3 and
    ''' stops.
    ''' </summary>
    Private Sub txt알람예고일_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt알람예고일.ValueChanged
        If Val(txt알람예고일.Value) > 200 Then
            txt알람예고일.Value = 200
        ElseIf Val(txt알람예고일.Value) < 0 Then
            txt알람예고일.Value = 0
        End If

        If Val(txt알람예고일.Value) > Val(Txt예고일1.Value) Then
            MsgBox("프로그램시작시 알림일은 예고일보다는 같거나 작아야 합니다.")
            txt알람예고일.Value = Txt예고일1.Value
        End If
    End Sub

    ''' <summary>
    ''' Keeps the colour label's visibility in step with the checkbox. The label is the only way to
    ''' pick the colour.
    ''' </summary>
    Private Sub Chk글자색_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk글자색.CheckedChanged
        If Chk글자색.Checked = True Then
            Lbl글자색.Visible = True
        Else
            Lbl글자색.Visible = False
        End If
    End Sub

End Class
