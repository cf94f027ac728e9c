' Fills the options dialog when it opens, from two stores: an INI file read through mdl1.ReadIni,
' and the single rows of the T_Option and T_Option2 tables read through the shared db object. The
' INI display settings load in their own Try block, so a failure there is reported and the
' database part still runs. T_Option must be read before the T_Categori query, because it supplies
' the category code that query looks up. A registry check of the current user's Run key then
' chooses between the start-with-Windows radio buttons, and Finally closes any reader left open by
' an error.
Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control keeps its designer default whenever a value is missing, because nothing here
    ''' resets controls before filling them.
    ''' </summary>
    Private Sub frmOption_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Try
            ' SelectTab with an index outside the tab range throws, which skips every remaining
            ' step of this first Try block, font sizes included.
            Me.TabControl1.SelectTab(shtTabinx)

            ' Each font size list gets the values 8 through 25, which is 18 entries per combo.
            For i = 8 To 25
                cmb일별fontsize.Items.Add(i)
                cmb주별fontsize.Items.Add(i)
                cmb월별fontsize.Items.Add(i)
            Next

            cmb일별fontsize.Text = mdl1.ReadIni(IniFileName, "fsched", "fontsize일별", "10")
            cmb주별fontsize.Text = mdl1.ReadIni(IniFileName, "fsched", "fontsize주별", "10")
            cmb월별fontsize.Text = mdl1.ReadIni(IniFileName, "fsched", "fontsize월별", "9")

            ' The INI string is converted to Boolean implicitly, so only text such as "True" or
            ' "False" works; any other text throws and leaves the rest of this block unset.
            chk일정초표시.Checked = mdl1.ReadIni(IniFileName, "fsched", "bln일정추가시작시간초표시", "False")

            chk일정추가커서위치내용.Checked = mdl1.ReadIni(IniFileName, "fsched", "bln일정추가커서위치내용", "False")

            ' The tooltip delay offers five fixed choices, and the stored text (default "20") is
            ' shown even if it is not one of them.
            cmbTooltipPopDelay.Items.Add(3)
            cmbTooltipPopDelay.Items.Add(5)
            cmbTooltipPopDelay.Items.Add(10)
            cmbTooltipPopDelay.Items.Add(20)
            cmbTooltipPopDelay.Items.Add(30)
            cmbTooltipPopDelay.Text = mdl1.ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")
        Catch ex As Exception
            ' Errors are shown under the form's caption and loading continues with the database
            ' settings below.
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try

        '//옵션 설정

        Dim db_rs As OleDbDataReader = Nothing

        Try
            ' The connection is opened only when Db_Open_Plag says it is not yet open, so this
            ' form can reuse an existing connection.
            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' category1 carries the category code from T_Option to the T_Categori lookup further
            ' down; it stays empty when T_Option has no row, and the lookup then shows "없음".
            Dim category1 As String = ""

            db_rs = db.ExecuteReader("Select * from T_Option")

            ' Only the first row is used, and an empty table leaves every control below untouched.
            If db_rs.Read Then

                '//일정설정
                If Trim(db_rs("f_완료시글자색")) = "" Then
                    ' A blank stored color selects Rbtn완료줄 and shows gray as the swatch.
                    Rbtn완료줄.Checked = True
                    Lbl완료색.BackColor = System.Drawing.Color.Gray

                Else
                    Rbtn완료색.Checked = True
                    ' A stored color that cannot be converted falls back to gray here instead of
                    ' aborting the whole load.
                    Try
                        Lbl완료색.BackColor = System.Drawing.Color.FromArgb(db_rs("f_완료시글자색"))
                    Catch ex As Exception
                        Lbl완료색.BackColor = System.Drawing.Color.Gray
                    End Try
                End If

                ' Only "1" selects rbtnAlarm1; any other value selects rbtnAlarm9.
                If Trim(db_rs("f_알람울림모드")) = "1" Then
                    rbtnAlarm1.Checked = True
                Else
                    rbtnAlarm9.Checked = True
                End If

                Chk일정내용한줄.Checked = IIf(Trim(db_rs("f_일정내용한줄")) = "1", True, False)
                Chk추진내용한줄.Checked = IIf(Trim(db_rs("f_추진내용한줄")) = "1", True, False)
                chk일간주번호.Checked = IIf(Trim(db_rs("f_일간달력주번표시")) = "1", True, False)

                If Trim(db_rs("f_주간보기일토")) = "1" Then
                    rbtn주간일토.Checked = True
                Else
                    rbtn주간월일.Checked = True
                End If

                chk주간일정한줄.Checked = IIf(Trim(db_rs("f_주간일정내용한줄")) = "1", True, False)
                chk주간시간표시.Checked = IIf(Trim(db_rs("f_주간시간표시")) = "1", True, False)
                chk주간주번호.Checked = IIf(Trim(db_rs("f_주간달력주번표시")) = "1", True, False)
                chk월간일정한줄.Checked = IIf(Trim(db_rs("f_월간일정내용한줄")) = "1", True, False)
                chk월간시간표시.Checked = IIf(Trim(db_rs("f_월간시간표시")) = "1", True, False)

                If Trim(db_rs("f_일정정렬")) = "1" Then
                    rbtn일정정렬시간.Checked = True
                Else
                    rbtn일정정렬우선순위.Checked = True
                End If

                ' Codes "1" to "4" map to the four sort buttons, and any other value falls back to
                ' the same button as "1".
                If Trim(db_rs("f_추진정렬")) = "1" Then
                    rbtn추진정렬우선순위.Checked = True
                ElseIf Trim(db_rs("f_추진정렬")) = "2" Then
                    rbtn추진정렬입력일시.Checked = True
                ElseIf Trim(db_rs("f_추진정렬")) = "3" Then
                    rbtn추진정렬시작일시.Checked = True
                ElseIf Trim(db_rs("f_추진정렬")) = "4" Then
                    rbtn추진정렬예정일시.Checked = True
                Else
                    rbtn추진정렬우선순위.Checked = True
                End If

                If Trim(db_rs("f_완료추진숨김")) = "1" Then
                    rbtn숨김.Checked = True
                Else
                    rbtn숨기지않음.Checked = True
                End If

                ' Val reads leading digits and yields 0 for non-numeric text, so "7" gives 7 and
                ' "x" gives 0.
                txt완료일.Text = Val(db_rs("f_완료추진숨김일"))

                '//초기화면
                If Trim(db_rs("f_첫화면")) = "일별" Then
                    rbtn일별시작.Checked = True
                ElseIf Trim(db_rs("f_첫화면")) = "주별" Then
                    rbtn주별시작.Checked = True
                ElseIf Trim(db_rs("f_첫화면")) = "월별" Then
                    rbtn월별시작.Checked = True
                Else
                    ' An unrecognised first-screen value opens on the daily view.
                    rbtn일별시작.Checked = True
                End If

                ' The label always shows the bell.wav path in the application folder, whatever
                ' mode is stored.
                Lbl기본파일.Text = My.Application.Info.DirectoryPath & "\bell.wav"
                ' A stored sound that starts with the four-character marker "기본파일" selects the
                ' built-in file, and only the text after the marker goes into txtAlarm; for
                ' example "기본파일abc" has length 7, so Right(…, 3) gives "abc".
                If Microsoft.VisualBasic.Left(db_rs("f_알람기본소리"), 4) = "기본파일" Then
                    rbtn기본파일.Checked = True
                    Dim strLen As Int16
                    strLen = Len(db_rs("f_알람기본소리"))
                    txtAlarm.Text = Microsoft.VisualBasic.Right(db_rs("f_알람기본소리"), strLen - 4)
                Else
                    rbtn사용자파일.Checked = True
                    ' Without the marker the whole stored value is taken as a user file path.
                    txtAlarm.Text = db_rs("f_알람기본소리")
                End If

                Lbl특기기본파일.Text = My.Application.Info.DirectoryPath & "\bell_t.wav"
                ' Same marker rule as the normal alarm sound, applied to the special-day alarm and
                ' bell_t.wav.
                If Microsoft.VisualBasic.Left(db_rs("f_특기알람기본소리"), 4) = "기본파일" Then
                    rbtn특기기본파일.Checked = True
                    Dim strLen As Int16
                    strLen = Len(db_rs("f_특기알람기본소리"))
                    txt특기알람.Text = Microsoft.VisualBasic.Right(db_rs("f_특기알람기본소리"), strLen - 4)
                Else
                    rbtn특기사용자파일.Checked = True
                    txt특기알람.Text = db_rs("f_특기알람기본소리")
                End If


                If Trim(db_rs("f_일추글자굵게")) = "1" Then
                    chk글자굵게.Checked = True
                Else
                    chk글자굵게.Checked = False
                End If
                ' Color columns hold signed ARGB integers; unlike the completed color above, an
                ' unconvertible value here throws and aborts all remaining loading through the
                ' outer Catch.
                Lbl글자색.BackColor = System.Drawing.Color.FromArgb(db_rs("f_일추글자색"))
                category1 = db_rs("f_일추카테고리")

                Txt예고일1.Text = Trim(db_rs("f_일추이전예고일"))
                Txt예고일2.Text = Trim(db_rs("f_일추이후예고일"))

                If Trim(db_rs("f_일추하루종일")) = "1" Then
                    chk하루종일.Checked = True
                Else
                    chk하루종일.Checked = False
                End If


                cmb알람.Items.Add("알람없음")
                cmb알람.Items.Add("0분전 알람")
                cmb알람.Items.Add("3분전 알람")
                cmb알람.Items.Add("5분전 알람")
                cmb알람.Items.Add("10분전 알람")
                cmb알람.Items.Add("15분전 알람")
                cmb알람.Items.Add("30분전 알람")
                cmb알람.Items.Add("1시간전 알람")
                cmb알람.Items.Add("24시간전알람")
                cmb알람.Items.Add("사용자 지정")

                ' Alarm codes are four characters in HHMM form, with "000n" meaning no alarm; each
                ' preset code maps to its combo index in list order.
                If Trim(db_rs("f_일추알람")) = "000n" Then
                    cmb알람.SelectedIndex = 0
                ElseIf Trim(db_rs("f_일추알람")) = "0000" Then
                    cmb알람.SelectedIndex = 1
                ElseIf Trim(db_rs("f_일추알람")) = "0003" Then
                    cmb알람.SelectedIndex = 2
                ElseIf Trim(db_rs("f_일추알람")) = "0005" Then
                    cmb알람.SelectedIndex = 3
                ElseIf Trim(db_rs("f_일추알람")) = "0010" Then
                    cmb알람.SelectedIndex = 4
                ElseIf Trim(db_rs("f_일추알람")) = "0015" Then
                    cmb알람.SelectedIndex = 5
                ElseIf Trim(db_rs("f_일추알람")) = "0030" Then
                    cmb알람.SelectedIndex = 6
                ElseIf Trim(db_rs("f_일추알람")) = "0100" Then
                    cmb알람.SelectedIndex = 7
                ElseIf Trim(db_rs("f_일추알람")) = "2400" Then
                    cmb알람.SelectedIndex = 8
                Else
                    cmb알람.SelectedIndex = 9
                    ' Any other code is taken as a custom offset: "0145" gives hours Val("01") = 1
                    ' and minutes Val("45") = 45.
                    txt알람시.Text = Val(Mid(Trim(db_rs("f_일추알람")), 1, 2))
                    txt알람분.Text = Val(Mid(Trim(db_rs("f_일추알람")), 3, 2))
                End If

                txtPgmName.Text = db_rs("f_스케줄러이름")
                ' The preview label shows the entered name with the fixed suffix appended.
                lblPgmName.Text = txtPgmName.Text & "프리스케줄러"


                cmb웹실행.Items.Add("3")
                cmb웹실행.Items.Add("5")
                cmb웹실행.Items.Add("10")
                cmb웹실행.Items.Add("15")

                ' The stored interval "3", "5", "10" or "15" selects its index, and any other
                ' value selects index 3 ("15").
                If Trim(db_rs("f_알림실행간격")) = "3" Then
                    cmb웹실행.SelectedIndex = 0
                ElseIf Trim(db_rs("f_알림실행간격")) = "5" Then
                    cmb웹실행.SelectedIndex = 1
                ElseIf Trim(db_rs("f_알림실행간격")) = "10" Then
                    cmb웹실행.SelectedIndex = 2
                ElseIf Trim(db_rs("f_알림실행간격")) = "15" Then
                    cmb웹실행.SelectedIndex = 3
                Else
                    cmb웹실행.SelectedIndex = 3
                End If

                chk트레이종료.Checked = IIf(Trim(db_rs("f_트레이종료")) = "1", True, False)
                chk트레이비번.Checked = IIf(Trim(db_rs("f_트레이비번")) = "1", True, False)
                lbl배경색마지막일정.BackColor = System.Drawing.Color.FromArgb(db_rs("f_마지막일정배경색"))

                Lbl특기글자색.BackColor = System.Drawing.Color.FromArgb(db_rs("f_특기기본글자색"))
                Lbl추진글자색.BackColor = System.Drawing.Color.FromArgb(db_rs("f_추진기본글자색"))
                lbl배경색홀수줄.BackColor = System.Drawing.Color.FromArgb(db_rs("f_홀수줄배경색"))
                chk배경색홀수줄.Checked = IIf(Trim(db_rs("f_홀수줄배경색여부")) = "1", True, False)

            End If


            ' The reader is closed before db_rs is reassigned; otherwise the Finally block would
            ' only see the newest reader and this one would stay open.
            db_rs.Close()

            db_rs = db.ExecuteReader("Select * from T_Option2")
            If db_rs.Read Then
                lbl배경색주월평일.BackColor = System.Drawing.Color.FromArgb(db_rs("f_주월평일배경색"))
                lbl배경색주월오늘.BackColor = System.Drawing.Color.FromArgb(db_rs("f_주월오늘배경색"))
                lbl배경색다른달날짜.BackColor = System.Drawing.Color.FromArgb(db_rs("f_월간다른달배경색"))
                lbl배경색주월휴일.BackColor = System.Drawing.Color.FromArgb(db_rs("f_주월일요일배경색"))

                lbl배경색일특기.BackColor = System.Drawing.Color.FromArgb(db_rs("f_특기배경색"))
                lbl배경색일일정.BackColor = System.Drawing.Color.FromArgb(db_rs("f_일정배경색"))
                lbl배경색일추진.BackColor = System.Drawing.Color.FromArgb(db_rs("f_추진배경색"))
                lbl배경색일일메모.BackColor = System.Drawing.Color.FromArgb(db_rs("f_일메모배경색"))
                lbl배경색일월메모.BackColor = System.Drawing.Color.FromArgb(db_rs("f_월메모배경색"))

                txt일메모.Text = Trim(db_rs("f_일메모이름"))
                txt월메모.Text = Trim(db_rs("f_월메모이름"))
                Chk메모비번.Checked = IIf(Trim(db_rs("f_메모열람확인")) = "1", True, False)
                Chk주소록비번.Checked = IIf(Trim(db_rs("f_명함열람확인")) = "1", True, False)

                ' Column f_ftp포트 drives chkFtp화면띄움 and f_ftp연결모드 drives chkFtp종료시자동전송, each
                ' checked only for "1".
                If Trim(db_rs("f_ftp포트")) = "1" Then
                    chkFtp화면띄움.Checked = True
                Else
                    chkFtp화면띄움.Checked = False
                End If

                If Trim(db_rs("f_ftp연결모드")) = "1" Then
                    chkFtp종료시자동전송.Checked = True
                Else
                    chkFtp종료시자동전송.Checked = False
                End If


            End If

            db_rs.Close()

            '경구 배경색, 글자색, 경구배경색 바뀜
            Chk화면상단경구.Checked = mdl1.ReadIni(IniFileName, "fsched", "bln경구보이기", "True")

            ' The defaults are signed ARGB integers written as strings, which FromArgb receives
            ' through implicit conversion.
            Lbl경구배경색.BackColor = System.Drawing.Color.FromArgb(mdl1.ReadIni(IniFileName, "fsched", "str경구배경색", "-16777088"))
            Lbl경구글자색.BackColor = System.Drawing.Color.FromArgb(mdl1.ReadIni(IniFileName, "fsched", "str경구글자색", "-128"))
            txt경구높이.Text = mdl1.ReadIni(IniFileName, "fsched", "str경구높이", "1")

            Chk경구글자굵게.Checked = mdl1.ReadIni(IniFileName, "fsched", "bln경구글자굵기", "True")

            Lbl경구배경색2.BackColor = System.Drawing.Color.FromArgb(mdl1.ReadIni(IniFileName, "fsched", "str경구배경색2", "-128"))
            Lbl경구글자색2.BackColor = System.Drawing.Color.FromArgb(mdl1.ReadIni(IniFileName, "fsched", "str경구글자색2", "-16777088"))

            Lbl경구배경색3.BackColor = System.Drawing.Color.FromArgb(mdl1.ReadIni(IniFileName, "fsched", "str경구배경색3", "-32513"))
            Lbl경구글자색3.BackColor = System.Drawing.Color.FromArgb(mdl1.ReadIni(IniFileName, "fsched", "str경구글자색3", "-16777216"))
            chk경구배경색바뀜.Checked = mdl1.ReadIni(IniFileName, "fsched", "bln경구배경색바뀜", "True")

            chk글자에맞춤.Checked = mdl1.ReadIni(IniFileName, "fsched", "bln경구높이글자에맞게", "True")

            cmb경구변경주기.Items.Clear()
            cmb경구변경주기.Items.Add("5초")
            cmb경구변경주기.Items.Add("10초")
            cmb경구변경주기.Items.Add("30초")
            cmb경구변경주기.Items.Add("1분")
            cmb경구변경주기.Items.Add("10분")
            cmb경구변경주기.Items.Add("30분")
            cmb경구변경주기.Items.Add("1시간")
            cmb경구변경주기.Items.Add("12시간")
            cmb경구변경주기.Items.Add("하루에 한번")
            cmb경구변경주기.Items.Add("프로그램실행시마다")
            ' The INI stores the list position, not the text; the default 1 selects "10초", and a
            ' value outside 0–9 throws, skipping the category lookup and the registry check.
            cmb경구변경주기.SelectedIndex = CInt(mdl1.ReadIni(IniFileName, "fsched", "str경구변경주기", "1"))

            ' This runs before cmb카테고리.Text is assigned at the lookup below.
            cmb카테고리조회()

            cmb자료갱신주기.Items.Add("자동갱신하지 않음(기본설정)")
            cmb자료갱신주기.Items.Add("10초  마다 갱신")
            cmb자료갱신주기.Items.Add("30초  마다 갱신")
            cmb자료갱신주기.Items.Add("1분   마다 갱신")
            cmb자료갱신주기.Items.Add("10분  마다 갱신")
            cmb자료갱신주기.Items.Add("30분  마다 갱신")
            cmb자료갱신주기.Items.Add("1시간 마다 갱신")

            ' The stored value is an index from 0 to 6, and the default 0 means no automatic
            ' refresh.
            cmb자료갱신주기.SelectedIndex = CInt(mdl1.ReadIni(IniFileName, "fsched", "str자료갱신주기", "0"))

            Try
                ' Null characters are stripped from the INI value before Dir tests for the folder,
                ' and this inner Try keeps a bad path from aborting the load; the textbox still
                ' shows the stored path even when the folder is missing.
                If Dir(ReadIni(IniFileName, "fsched", "str자동백업폴더", "").Replace(vbNullChar, ""), vbDirectory) = "" Then
                    txt자동백업폴더.Text = ReadIni(IniFileName, "fsched", "str자동백업폴더", "")
                    lbl백업폴더.Text = "설정된 폴더가 잘못되었습니다. 정상적인 폴더를 선택해 주세요."
                    Exit Try
                Else
                    txt자동백업폴더.Text = ReadIni(IniFileName, "fsched", "str자동백업폴더", "")
                    lbl백업폴더.Text = ""
                End If
            Catch ex As Exception
                lbl백업폴더.Text = "설정된 폴더가 잘못되었습니다. 정상적인 폴더를 선택해 주세요."
            End Try

            ' Single quotes in the code are doubled so they cannot end the SQL literal, and a code
            ' with no matching 일정 category shows "없음".
            db_rs = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" & category1.Replace("'", "''") & "'")

            If db_rs.Read Then
                cmb카테고리.Text = db_rs("f_이름")
            Else
                cmb카테고리.Text = "없음"
            End If
            db_rs.Close()

            '윈도우시작프로그램 실행
            Dim strRegCheck As String

            ' Creating the Run key first means the OpenSubKey chain below never meets a missing
            ' key; the returned handle is closed at once.
            Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").Close() 'Mono의 레지스트리에는 Run 키가 없음
            ' The keys are declared As Object, so these calls are late-bound, and each Using
            ' disposes its key in reverse order of opening.
            Using regKey As Object = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
                Using regKey1 As Object = regKey.OpenSubKey("Microsoft", True)
                    Using regKey2 As Object = regKey1.OpenSubKey("Windows", True)
                        Using regKey3 As Object = regKey2.OpenSubKey("CurrentVersion", True)
                            Using regKey4 As Object = regKey3.OpenSubKey("Run", True)
                                strRegCheck = regKey4.GetValue("FreeSchedulerStart", Nothing)
                                ' In VB an empty string equals Nothing, so an empty
                                ' FreeSchedulerStart value counts as not registered, the same as a
                                ' missing one.
                                If strRegCheck = Nothing Then
                                    rbtn프로그램실행안함.Checked = True
                                Else
                                    rbtn프로그램실행.Checked = True
                                End If
                            End Using
                        End Using
                    End Using
                End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, Me.Text)
        Finally
            ' Closes whichever reader an exception left open partway through a query.
            If db_rs IsNot Nothing AndAlso Not db_rs.IsClosed Then
                db_rs.Close()
            End If
        End Try


    End Sub


End Class
