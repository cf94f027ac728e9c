' Saves the form's alarm rows into the T_Mailalarm table when the save button is clicked. The
' click handler goes through rows 1 to 17 every time, and through rows 18 to 34 only when
' Page2Click is set. For each row whose Sujung_Plag entry is true, it calls AlarmSave, which
' checks an enabled row and turns its checkboxes and time pickers into fixed string codes.
' AlarmSave then updates the record keyed by the row number, or inserts one. On update it also
' deletes T_Mailalarmdelay rows tied to that record's f_id. A failed check sets NotExit_Plag,
' which the handler reads afterwards to keep the form open instead of refreshing the main screen
' and closing.
Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are saved one at a time with no transaction. When one row fails validation, AlarmSave
    ''' only exits itself, so every later flagged row is still written and every earlier one stays
    ''' written.
    ''' </summary>
    Private Sub btn저장_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn저장.Click

        Try

            '저장
            If Sujung_Plag(0) Then AlarmSave("1", chk사용1, txt내용1, chk일1, chk월1, chk화1, chk수1, chk목1, chk금1, chk토1, btn소리1, dtp시간a1, dtp시간b1, dtp시간c1, dtp시간d1, dtp시간e1)
            If Sujung_Plag(1) Then AlarmSave("2", chk사용2, txt내용2, chk일2, chk월2, chk화2, chk수2, chk목2, chk금2, chk토2, btn소리2, dtp시간a2, dtp시간b2, dtp시간c2, dtp시간d2, dtp시간e2)
            If Sujung_Plag(2) Then AlarmSave("3", chk사용3, txt내용3, chk일3, chk월3, chk화3, chk수3, chk목3, chk금3, chk토3, btn소리3, dtp시간a3, dtp시간b3, dtp시간c3, dtp시간d3, dtp시간e3)
            If Sujung_Plag(3) Then AlarmSave("4", chk사용4, txt내용4, chk일4, chk월4, chk화4, chk수4, chk목4, chk금4, chk토4, btn소리4, dtp시간a4, dtp시간b4, dtp시간c4, dtp시간d4, dtp시간e4)
            If Sujung_Plag(4) Then AlarmSave("5", chk사용5, txt내용5, chk일5, chk월5, chk화5, chk수5, chk목5, chk금5, chk토5, btn소리5, dtp시간a5, dtp시간b5, dtp시간c5, dtp시간d5, dtp시간e5)
            If Sujung_Plag(5) Then AlarmSave("6", chk사용6, txt내용6, chk일6, chk월6, chk화6, chk수6, chk목6, chk금6, chk토6, btn소리6, dtp시간a6, dtp시간b6, dtp시간c6, dtp시간d6, dtp시간e6)
            If Sujung_Plag(6) Then AlarmSave("7", chk사용7, txt내용7, chk일7, chk월7, chk화7, chk수7, chk목7, chk금7, chk토7, btn소리7, dtp시간a7, dtp시간b7, dtp시간c7, dtp시간d7, dtp시간e7)
            If Sujung_Plag(7) Then AlarmSave("8", chk사용8, txt내용8, chk일8, chk월8, chk화8, chk수8, chk목8, chk금8, chk토8, btn소리8, dtp시간a8, dtp시간b8, dtp시간c8, dtp시간d8, dtp시간e8)
            If Sujung_Plag(8) Then AlarmSave("9", chk사용9, txt내용9, chk일9, chk월9, chk화9, chk수9, chk목9, chk금9, chk토9, btn소리9, dtp시간a9, dtp시간b9, dtp시간c9, dtp시간d9, dtp시간e9)
            If Sujung_Plag(9) Then AlarmSave("10", chk사용10, txt내용10, chk일10, chk월10, chk화10, chk수10, chk목10, chk금10, chk토10, btn소리10, dtp시간a10, dtp시간b10, dtp시간c10, dtp시간d10, dtp시간e10)
            If Sujung_Plag(10) Then AlarmSave("11", chk사용11, txt내용11, chk일11, chk월11, chk화11, chk수11, chk목11, chk금11, chk토11, btn소리11, dtp시간a11, dtp시간b11, dtp시간c11, dtp시간d11, dtp시간e11)
            If Sujung_Plag(11) Then AlarmSave("12", chk사용12, txt내용12, chk일12, chk월12, chk화12, chk수12, chk목12, chk금12, chk토12, btn소리12, dtp시간a12, dtp시간b12, dtp시간c12, dtp시간d12, dtp시간e12)
            If Sujung_Plag(12) Then AlarmSave("13", chk사용13, txt내용13, chk일13, chk월13, chk화13, chk수13, chk목13, chk금13, chk토13, btn소리13, dtp시간a13, dtp시간b13, dtp시간c13, dtp시간d13, dtp시간e13)
            If Sujung_Plag(13) Then AlarmSave("14", chk사용14, txt내용14, chk일14, chk월14, chk화14, chk수14, chk목14, chk금14, chk토14, btn소리14, dtp시간a14, dtp시간b14, dtp시간c14, dtp시간d14, dtp시간e14)
            If Sujung_Plag(14) Then AlarmSave("15", chk사용15, txt내용15, chk일15, chk월15, chk화15, chk수15, chk목15, chk금15, chk토15, btn소리15, dtp시간a15, dtp시간b15, dtp시간c15, dtp시간d15, dtp시간e15)
            If Sujung_Plag(15) Then AlarmSave("16", chk사용16, txt내용16, chk일16, chk월16, chk화16, chk수16, chk목16, chk금16, chk토16, btn소리16, dtp시간a16, dtp시간b16, dtp시간c16, dtp시간d16, dtp시간e16)
            If Sujung_Plag(16) Then AlarmSave("17", chk사용17, txt내용17, chk일17, chk월17, chk화17, chk수17, chk목17, chk금17, chk토17, btn소리17, dtp시간a17, dtp시간b17, dtp시간c17, dtp시간d17, dtp시간e17)

            ' The second block of rows, 18 to 34, is saved only when Page2Click is true. Otherwise
            ' those rows are neither checked nor written on this click.
            If Page2Click Then
                If Sujung_Plag(17) Then AlarmSave("18", chk사용18, txt내용18, chk일18, chk월18, chk화18, chk수18, chk목18, chk금18, chk토18, btn소리18, dtp시간a18, dtp시간b18, dtp시간c18, dtp시간d18, dtp시간e18)
                If Sujung_Plag(18) Then AlarmSave("19", chk사용19, txt내용19, chk일19, chk월19, chk화19, chk수19, chk목19, chk금19, chk토19, btn소리19, dtp시간a19, dtp시간b19, dtp시간c19, dtp시간d19, dtp시간e19)
                If Sujung_Plag(19) Then AlarmSave("20", chk사용20, txt내용20, chk일20, chk월20, chk화20, chk수20, chk목20, chk금20, chk토20, btn소리20, dtp시간a20, dtp시간b20, dtp시간c20, dtp시간d20, dtp시간e20)
                If Sujung_Plag(20) Then AlarmSave("21", chk사용21, txt내용21, chk일21, chk월21, chk화21, chk수21, chk목21, chk금21, chk토21, btn소리21, dtp시간a21, dtp시간b21, dtp시간c21, dtp시간d21, dtp시간e21)
                If Sujung_Plag(21) Then AlarmSave("22", chk사용22, txt내용22, chk일22, chk월22, chk화22, chk수22, chk목22, chk금22, chk토22, btn소리22, dtp시간a22, dtp시간b22, dtp시간c22, dtp시간d22, dtp시간e22)
                If Sujung_Plag(22) Then AlarmSave("23", chk사용23, txt내용23, chk일23, chk월23, chk화23, chk수23, chk목23, chk금23, chk토23, btn소리23, dtp시간a23, dtp시간b23, dtp시간c23, dtp시간d23, dtp시간e23)
                If Sujung_Plag(23) Then AlarmSave("24", chk사용24, txt내용24, chk일24, chk월24, chk화24, chk수24, chk목24, chk금24, chk토24, btn소리24, dtp시간a24, dtp시간b24, dtp시간c24, dtp시간d24, dtp시간e24)
                If Sujung_Plag(24) Then AlarmSave("25", chk사용25, txt내용25, chk일25, chk월25, chk화25, chk수25, chk목25, chk금25, chk토25, btn소리25, dtp시간a25, dtp시간b25, dtp시간c25, dtp시간d25, dtp시간e25)
                If Sujung_Plag(25) Then AlarmSave("26", chk사용26, txt내용26, chk일26, chk월26, chk화26, chk수26, chk목26, chk금26, chk토26, btn소리26, dtp시간a26, dtp시간b26, dtp시간c26, dtp시간d26, dtp시간e26)
                If Sujung_Plag(26) Then AlarmSave("27", chk사용27, txt내용27, chk일27, chk월27, chk화27, chk수27, chk목27, chk금27, chk토27, btn소리27, dtp시간a27, dtp시간b27, dtp시간c27, dtp시간d27, dtp시간e27)
                If Sujung_Plag(27) Then AlarmSave("28", chk사용28, txt내용28, chk일28, chk월28, chk화28, chk수28, chk목28, chk금28, chk토28, btn소리28, dtp시간a28, dtp시간b28, dtp시간c28, dtp시간d28, dtp시간e28)
                If Sujung_Plag(28) Then AlarmSave("29", chk사용29, txt내용29, chk일29, chk월29, chk화29, chk수29, chk목29, chk금29, chk토29, btn소리29, dtp시간a29, dtp시간b29, dtp시간c29, dtp시간d29, dtp시간e29)
                If Sujung_Plag(29) Then AlarmSave("30", chk사용30, txt내용30, chk일30, chk월30, chk화30, chk수30, chk목30, chk금30, chk토30, btn소리30, dtp시간a30, dtp시간b30, dtp시간c30, dtp시간d30, dtp시간e30)
                If Sujung_Plag(30) Then AlarmSave("31", chk사용31, txt내용31, chk일31, chk월31, chk화31, chk수31, chk목31, chk금31, chk토31, btn소리31, dtp시간a31, dtp시간b31, dtp시간c31, dtp시간d31, dtp시간e31)
                If Sujung_Plag(31) Then AlarmSave("32", chk사용32, txt내용32, chk일32, chk월32, chk화32, chk수32, chk목32, chk금32, chk토32, btn소리32, dtp시간a32, dtp시간b32, dtp시간c32, dtp시간d32, dtp시간e32)
                If Sujung_Plag(32) Then AlarmSave("33", chk사용33, txt내용33, chk일33, chk월33, chk화33, chk수33, chk목33, chk금33, chk토33, btn소리33, dtp시간a33, dtp시간b33, dtp시간c33, dtp시간d33, dtp시간e33)
                If Sujung_Plag(33) Then AlarmSave("34", chk사용34, txt내용34, chk일34, chk월34, chk화34, chk수34, chk목34, chk금34, chk토34, btn소리34, dtp시간a34, dtp시간b34, dtp시간c34, dtp시간d34, dtp시간e34)

                ' Reset after the second block is saved, so the next save skips rows 18 to 34
                ' unless Page2Click is set again.
                Page2Click = False
            End If

            ' NotExit_Plag is set by AlarmSave when any row fails its checks. It is cleared before
            ' leaving so the next click starts fresh, and the form stays open without reloading
            ' the main grid.
            If NotExit_Plag Then
                NotExit_Plag = False
                Exit Sub
            End If

            '메인화면으로reload
            My.Forms.frmMain.grd오늘알람조회()
            ' The main form's today-alarm grid is refreshed before closing, so it shows what was
            ' just written.
            Close()

        Catch ex As Exception
            ' Any exception, such as a database error, is only shown as a message and the form
            ' stays open. Rows already written before the failure are not rolled back.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    ''' <summary>
    ''' iM순서 is the row number as text. It is used in the messages and as the f_순서 key, so row "7"
    ''' always maps to the record whose f_순서 is '7'. The other parameters are that row's controls.
    ''' </summary>
    Private Sub AlarmSave(ByVal iM순서 As String, ByVal Chk사용 As CheckBox, ByVal Txt내용 As TextBox, ByVal chk일 As CheckBox, ByVal chk월 As CheckBox, ByVal chk화 As CheckBox, ByVal chk수 As CheckBox, ByVal chk목 As CheckBox, ByVal chk금 As CheckBox, ByVal chk토 As CheckBox, ByVal btn소리 As Button, ByVal dtp시간1 As DateTimePicker, ByVal dtp시간2 As DateTimePicker, ByVal dtp시간3 As DateTimePicker, ByVal dtp시간4 As DateTimePicker, ByVal dtp시간5 As DateTimePicker)


        '사용에 체크했으면서 비어있는경우
        If Chk사용.Checked Then
            ' Checks run only when the row is enabled. A disabled row is saved as it is, even with
            ' empty text, no days and no times. Trim makes whitespace-only text count as empty.
            If Trim(Txt내용.Text) = "" Then
                MsgBox("사용에 체크했으면서 " & iM순서 & "번째줄의 내용을 입력하지 않았습니다.")
                Txt내용.Focus()
                NotExit_Plag = True
                Exit Sub
            End If
            ' An enabled row needs at least one of the seven day boxes checked.
            If Not chk일.Checked And Not chk월.Checked And Not chk화.Checked And Not chk수.Checked And Not chk목.Checked And Not chk금.Checked And Not chk토.Checked Then
                MsgBox("사용에 체크했으면서 " & iM순서 & "번째줄의 요일이 하나도 선택되지 않았습니다.")
                NotExit_Plag = True
                Exit Sub

            End If
            ' DateTimePicker.Checked is the state of each picker's own checkbox. An enabled row
            ' needs at least one of the five time slots turned on.
            If Not dtp시간1.Checked And Not dtp시간2.Checked And Not dtp시간3.Checked And Not dtp시간4.Checked And Not dtp시간5.Checked Then
                MsgBox("사용에 체크했으면서 " & iM순서 & "번째줄의 시간이 하나도 선택되지 않았습니다.")
                NotExit_Plag = True
                Exit Sub
            End If
        End If

        ' Each checkbox becomes the string "1" or "0", which is the form the SQL below quotes into
        ' the table.
        Dim iM사용 As String = IIf(Chk사용.Checked, "1", "0")
        Dim iM일 As String = IIf(chk일.Checked, "1", "0")
        Dim iM월 As String = IIf(chk월.Checked, "1", "0")
        Dim iM화 As String = IIf(chk화.Checked, "1", "0")
        Dim iM수 As String = IIf(chk수.Checked, "1", "0")
        Dim iM목 As String = IIf(chk목.Checked, "1", "0")
        Dim iM금 As String = IIf(chk금.Checked, "1", "0")
        Dim iM토 As String = IIf(chk토.Checked, "1", "0")


        Dim FullTime1 As String
        Dim FullTime2 As String
        Dim FullTime3 As String
        Dim FullTime4 As String
        Dim FullTime5 As String

        ' A checked slot is stored as six digits HHmmss, for example 9:05:03 becomes "090503". An
        ' unchecked slot is stored as "00000n", the same length but ending in a non-digit, so it
        ' cannot equal any real time.
        If dtp시간1.Checked = True Then
            FullTime1 = Format(dtp시간1.Value.Hour, "00") & Format(dtp시간1.Value.Minute, "00") & Format(dtp시간1.Value.Second, "00")
        Else
            FullTime1 = "00000n"
        End If

        If dtp시간2.Checked = True Then
            FullTime2 = Format(dtp시간2.Value.Hour, "00") & Format(dtp시간2.Value.Minute, "00") & Format(dtp시간2.Value.Second, "00")
        Else
            FullTime2 = "00000n"
        End If

        If dtp시간3.Checked = True Then
            FullTime3 = Format(dtp시간3.Value.Hour, "00") & Format(dtp시간3.Value.Minute, "00") & Format(dtp시간3.Value.Second, "00")
        Else
            FullTime3 = "00000n"
        End If

        If dtp시간4.Checked = True Then
            FullTime4 = Format(dtp시간4.Value.Hour, "00") & Format(dtp시간4.Value.Minute, "00") & Format(dtp시간4.Value.Second, "00")
        Else
            FullTime4 = "00000n"
        End If

        If dtp시간5.Checked = True Then
            FullTime5 = Format(dtp시간5.Value.Hour, "00") & Format(dtp시간5.Value.Minute, "00") & Format(dtp시간5.Value.Second, "00")
        Else
            FullTime5 = "00000n"
        End If

        ' Opens the shared database only when Db_Open_Plag shows it is not open yet.
        If Db_Open_Plag = False Then Call DbOpen()
        Dim strSql As String

        Dim reader As OleDb.OleDbDataReader

        ' Looks up an existing record for this row number. Its presence decides between update and
        ' insert.
        reader = db.ExecuteReader("Select f_id, f_순서 from T_Mailalarm where f_순서 = '" & iM순서 & "'")
        Dim rRows As Int32
        Dim iDId As Int32
        If reader.Read = True Then
            ' The record's f_id is kept so the linked delay rows can be deleted after the update.
            iDId = reader("f_id")
            ' The reader is closed before any other command runs, so it is no longer open on the
            ' connection when the update and delete execute.
            reader.Close()
            '업데이트
            strSql = "Update T_Mailalarm set f_사용 = '" & iM사용 & "',f_내용 = '" & Replace(Txt내용.Text, "'", "''") & "',f_일 = '" & iM일 & "',f_월 = '" & iM월 & "',f_화 = '" & iM화 & "',f_수 = '" & iM수 & "',f_목 = '" & iM목 & "',f_금 = '" & iM금 & "',f_토 = '" & iM토 & "',f_소리 = '" & Replace(ToolTip1.GetToolTip(btn소리), "'", "''") & "',f_시분초1 = '" & FullTime1 & "',f_시분초2 = '" & FullTime2 & "',f_시분초3 = '" & FullTime3 & "',f_시분초4 = '" & FullTime4 & "',f_시분초5 = '" & FullTime5 & "'where f_순서 = '" & iM순서 & "'"
            ' Single quotes in the content and in the sound value are doubled so they stay inside
            ' the SQL string literal. The sound value is the text of the sound button's tooltip.
            rRows = db.ExecuteNonQuery(strSql)

            ' Changing an existing alarm clears its T_Mailalarmdelay rows, so no delay entries
            ' tied to the old settings remain. Str(iDId) adds a leading space for non-negative
            ' numbers, for example 12 becomes " 12". The column is passed through the SQL str
            ' function before the comparison.
            strSql = "delete from T_Mailalarmdelay where str(f_매일알람코드) = '" & Str(iDId) & "'"
            rRows = db.ExecuteNonQuery(strSql)

        Else
            ' No record exists for this row number yet, so there are no delay rows to clear. Only
            ' the insert is needed.
            reader.Close()
            '추가
            strSql = "insert into T_Mailalarm (f_순서, f_사용, f_내용, f_일, f_월, f_화, f_수, f_목, f_금, f_토, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5)" &
                                       "values ('" & iM순서 & "','" & iM사용 & "','" & Replace(Txt내용.Text, "'", "''") & "','" & iM일 & "','" & iM월 & "','" & iM화 & "','" & iM수 & "','" & iM목 & "','" & iM금 & "','" & iM토 & "','" & Replace(ToolTip1.GetToolTip(btn소리), "'", "''") & "','" & FullTime1 & "','" & FullTime2 & "','" & FullTime3 & "','" & FullTime4 & "','" & FullTime5 & "')"
            ' The new record takes its f_순서 from the row number, so the next save of this row
            ' finds it and updates it instead of inserting again.
            rRows = db.ExecuteNonQuery(strSql)

        End If

    End Sub

End Class
