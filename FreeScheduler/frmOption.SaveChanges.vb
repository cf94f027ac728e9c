' Saves the options dialog in two stages: font sizes and tooltip delay go to the INI file first,
' then everything else goes to the T_Option and T_Option2 tables, more INI keys and the Windows
' Run key. After saving, it pushes the new values into the main window and refreshes whichever MDI
' child view is active. Each stage has its own Try block, so a failure in the INI stage is
' reported but does not stop the database stage. The Opt수정 flags set at the start record which
' views still need to pick up the changes.
Imports System.Data.OleDb


Partial Public Class frmOption
    Inherits System.Windows.Forms.Form


    Private Sub ChangeSave()
        ' All three view flags are set True here. Only the view that is active and refreshed at
        ' the end gets its flag set back to False, so the other views keep True.
        Opt수정일별 = True
        Opt수정주별 = True
        Opt수정월별 = True
        Try
            ' CDbl throws on text that is not numeric. That jumps straight to the Catch and skips
            ' every later write in this block, including the tooltip delay.
            If CDbl(cmb일별fontsize.Text) < 8 Or CDbl(cmb일별fontsize.Text) > 25 Then WriteIni(IniFileName, "fsched", "fontsize일별", "9")
            If CDbl(cmb주별fontsize.Text) < 8 Or CDbl(cmb주별fontsize.Text) > 25 Then WriteIni(IniFileName, "fsched", "fontsize주별", "9")
            If CDbl(cmb월별fontsize.Text) < 8 Or CDbl(cmb월별fontsize.Text) > 25 Then WriteIni(IniFileName, "fsched", "fontsize월별", "9")
            WriteIni(IniFileName, "fsched", "fontsize일별", cmb일별fontsize.Text)
            WriteIni(IniFileName, "fsched", "fontsize주별", cmb주별fontsize.Text)
            WriteIni(IniFileName, "fsched", "fontsize월별", cmb월별fontsize.Text)
            WriteIni(IniFileName, "fsched", "bln일정추가시작시간초표시", chk일정초표시.Checked)
            WriteIni(IniFileName, "fsched", "bln일정추가커서위치내용", chk일정추가커서위치내용.Checked)
            WriteIni(IniFileName, "fsched", "strTooltipPopDelay", cmbTooltipPopDelay.Text)
        Catch ex As Exception
            ' This only reports INI errors. The database stage below still runs.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

        Try
            Dim t As String = "일별"
            Dim s As String = ""
            Dim s특기 As String = ""
            Dim s추진 As String = ""
            Dim s카테고리 As String

            ' A phrase-bar height outside 1..4 is reset to 1, not clamped to the nearest limit.
            ' For example, 7 becomes 1.
            If Val(txt경구높이.Value) < 1 Or Val(txt경구높이.Value) > 4 Then
                txt경구높이.Value = 1
            End If

            ' If no start-view radio button is checked, t keeps its initial value "일별".
            If rbtn일별시작.Checked Then
                t = "일별"
            ElseIf rbtn주별시작.Checked Then
                t = "주별"
            ElseIf rbtn월별시작.Checked Then
                t = "월별"
            End If

            '알람소리 옵션값
            If rbtn기본파일.Checked Then
                ' The "기본파일" prefix is stored with the name, so the saved value records which
                ' radio button was chosen without a separate column.
                s = "기본파일" + Trim(txtAlarm.Text)
            Else
                s = Trim(txtAlarm.Text)
            End If

            '특기사항 알람소리
            If rbtn특기기본파일.Checked Then
                s특기 = "기본파일" + Trim(txt특기알람.Text)
            Else
                s특기 = Trim(txt특기알람.Text)
            End If

            ' Sort order is stored as a code from "1" to "4". The Else branch only runs when none
            ' of the four is checked and falls back to "1".
            If rbtn추진정렬우선순위.Checked Then
                s추진 = "1"
            ElseIf rbtn추진정렬입력일시.Checked Then
                s추진 = "2"
            ElseIf rbtn추진정렬시작일시.Checked Then
                s추진 = "3"
            ElseIf rbtn추진정렬예정일시.Checked Then
                s추진 = "4"
            Else
                s추진 = "1"
            End If

            ' The database connection is opened only when the flag says it is not open yet.
            If Db_Open_Plag = False Then DbOpen()
            ' Single quotes in the category name are doubled so the name stays inside the SQL
            ' literal. Only the first matching row is read. An unknown name falls back to the code
            ' "i0".
            Dim rs As OleDbDataReader = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Trim(cmb카테고리.Text).Replace("'", "''") & "' order by f_이름")
            If rs.Read Then
                s카테고리 = rs.Item("f_코드")
            Else
                s카테고리 = "i0"
            End If
            ' The reader is closed before the UPDATE statements run on the same db object.
            rs.Close()

            ' Alarm lead time is a four-digit hour-and-minute string. Index 6 gives "0030" and
            ' index 8 gives "2400". The string stays "000n" for index 0 and for any index outside
            ' 0..9, including -1 when nothing is selected.
            Dim s일추알람 As String
            s일추알람 = "000n"
            If cmb알람.SelectedIndex = 0 Then
                s일추알람 = "000n"
            ElseIf cmb알람.SelectedIndex = 1 Then
                s일추알람 = "0000"
            ElseIf cmb알람.SelectedIndex = 2 Then
                s일추알람 = "0003"
            ElseIf cmb알람.SelectedIndex = 3 Then
                s일추알람 = "0005"
            ElseIf cmb알람.SelectedIndex = 4 Then
                s일추알람 = "0010"
            ElseIf cmb알람.SelectedIndex = 5 Then
                s일추알람 = "0015"
            ElseIf cmb알람.SelectedIndex = 6 Then
                s일추알람 = "0030"
            ElseIf cmb알람.SelectedIndex = 7 Then
                s일추알람 = "0100"
            ElseIf cmb알람.SelectedIndex = 8 Then
                s일추알람 = "2400"
            ElseIf cmb알람.SelectedIndex = 9 Then
                ' This is the custom entry. Hour 2 and minute 5 give "02" & "05" = "0205". Text
                ' that is not numeric gives Val = 0, so it becomes "00".
                s일추알람 = Format(Val(txt알람시.Text), "00") & Format(Val(txt알람분.Text), "00")
            End If

            Dim sSql As String
            ' The UPDATE has no WHERE clause, so it writes every row of T_Option. Colours are
            ' stored as ARGB integers in text form. Str puts a leading space before non-negative
            ' numbers, and Trim removes it. An opaque colour has its alpha byte at 255, so ToArgb
            ' is negative; white, for example, is "-1". The completed-item colour is stored empty
            ' when Rbtn완료줄 is checked.
            sSql = "Update T_Option set f_완료시글자색 = '" & IIf(Rbtn완료줄.Checked, "", Trim(Str(Lbl완료색.BackColor.ToArgb))) & "'," & _
            "f_알람울림모드 = '" & (IIf(rbtnAlarm1.Checked, "1", "9")) & "'," & _
            "f_일정내용한줄 = '" & (IIf(Chk일정내용한줄.Checked, "1", "0")) & "'," & _
            "f_일간달력주번표시 = '" & (IIf(chk일간주번호.Checked, "1", "0")) & "'," & _
            "f_주간보기일토 = '" & (IIf(rbtn주간일토.Checked, "1", "0")) & "'," & _
            "f_주간일정내용한줄 = '" & (IIf(chk주간일정한줄.Checked, "1", "0")) & "'," & _
            "f_주간시간표시 = '" & (IIf(chk주간시간표시.Checked, "1", "0")) & "'," & _
            "f_주간달력주번표시 = '" & (IIf(chk주간주번호.Checked, "1", "0")) & "'," & _
            "f_월간일정내용한줄 = '" & (IIf(chk월간일정한줄.Checked, "1", "0")) & "'," & _
            "f_첫화면 = '" & t & "'," & _
            "f_월간시간표시 = '" & (IIf(chk월간시간표시.Checked, "1", "0")) & "'," & _
            "f_알람기본소리 = '" & s.Replace("'", "''") & "'," & _
            "f_특기알람기본소리 = '" & s특기.Replace("'", "''") & "'," & _
            "f_일추하루종일 = '" & (IIf(chk하루종일.Checked, "1", "0")) & "'," & _
            "f_일추글자굵게 = '" & (IIf(chk글자굵게.Checked, "1", "0")) & "'," & _
            "f_일추글자색 = '" & Trim(Str(Lbl글자색.BackColor.ToArgb)) & "'," & _
            "f_일추이전예고일 = '" & Trim(Str(Val(Txt예고일1.Text))) & "'," & _
            "f_일추이후예고일 = '" & Trim(Str(Val(Txt예고일2.Text))) & "'," & _
            "f_일추알람 = '" & s일추알람 & "'," & _
            "f_일추카테고리 = '" & s카테고리.Replace("'", "''") & "'," & _
            "f_일정정렬 = '" & (IIf(rbtn일정정렬시간.Checked, "1", "2")) & "'," & _
            "f_추진정렬 = '" & s추진 & "'," & _
            "f_트레이비번 = '" & (IIf(chk트레이비번.Checked, "1", "0")) & "'," & _
            "f_트레이종료 = '" & (IIf(chk트레이종료.Checked, "1", "0")) & "'," & _
            "f_알림실행간격 = '" & cmb웹실행.Text.Replace("'", "''") & "'," & _
            "f_완료추진숨김 = '" & (IIf(rbtn숨김.Checked, "1", "0")) & "'," & _
            "f_완료추진숨김일 = '" & Trim(txt완료일.Text).Replace("'", "''") & "'," & _
            "f_스케줄러이름 = '" & txtPgmName.Text.Replace("'", "''") & "'," & _
            "f_마지막일정배경색 = '" & Trim(Str(lbl배경색마지막일정.BackColor.ToArgb)) & "'," & _
            "f_홀수줄배경색 = '" & Trim(Str(lbl배경색홀수줄.BackColor.ToArgb)) & "'," & _
            "f_홀수줄배경색여부 = '" & (IIf(chk배경색홀수줄.Checked, "1", "0")) & "'," & _
            "f_특기기본글자색 = '" & Trim(Str(Lbl특기글자색.BackColor.ToArgb)) & "'," & _
            "f_추진기본글자색 = '" & Trim(Str(Lbl추진글자색.BackColor.ToArgb)) & "'," & _
            "f_추진내용한줄 = '" & (IIf(Chk추진내용한줄.Checked, "1", "0")) & "'"
            Dim i As Integer = db.ExecuteNonQuery(sSql)

            ' Same pattern for T_Option2: no WHERE clause, with colours as trimmed ARGB strings
            ' and checkboxes as "1" or "0".
            sSql = "Update T_Option2 set f_주월평일배경색 = '" & Trim(Str(lbl배경색주월평일.BackColor.ToArgb)) & "'," & _
                   "f_주월오늘배경색 = '" & Trim(Str(lbl배경색주월오늘.BackColor.ToArgb)) & "'," & _
                   "f_주월일요일배경색 = '" & Trim(Str(lbl배경색주월휴일.BackColor.ToArgb)) & "'," & _
                   "f_월간다른달배경색 = '" & Trim(Str(lbl배경색다른달날짜.BackColor.ToArgb)) & "'," & _
                   "f_특기배경색 = '" & Trim(Str(lbl배경색일특기.BackColor.ToArgb)) & "'," & _
                   "f_일정배경색 = '" & Trim(Str(lbl배경색일일정.BackColor.ToArgb)) & "'," & _
                   "f_추진배경색 = '" & Trim(Str(lbl배경색일추진.BackColor.ToArgb)) & "'," & _
                   "f_일메모배경색 = '" & Trim(Str(lbl배경색일일메모.BackColor.ToArgb)) & "'," & _
                   "f_일메모이름 = '" & Trim(txt일메모.Text).Replace("'", "''") & "'," & _
                   "f_월메모이름 = '" & Trim(txt월메모.Text).Replace("'", "''") & "'," & _
                   "f_메모열람확인 = '" & (IIf(Chk메모비번.Checked, "1", "0")) & "'," & _
                   "f_명함열람확인 = '" & (IIf(Chk주소록비번.Checked, "1", "0")) & "'," & _
                   "f_ftp포트 = '" & (IIf(chkFtp화면띄움.Checked, "1", "0")) & "'," & _
                   "f_ftp연결모드 = '" & (IIf(chkFtp종료시자동전송.Checked, "1", "0")) & "'," & _
                   "f_월메모배경색 = '" & Trim(Str(lbl배경색일월메모.BackColor.ToArgb)) & "'"
            i = db.ExecuteNonQuery(sSql)

            ' The phrase-bar settings live in the INI file, not the database. The main menu's
            ' check mark is synced to match.
            frmMain.MnuPhraseView.Checked = Chk화면상단경구.Checked
            WriteIni(IniFileName, "fsched", "bln경구보이기", Chk화면상단경구.Checked)
            WriteIni(IniFileName, "fsched", "str경구배경색", Trim(Str(Lbl경구배경색.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "str경구글자색", Trim(Str(Lbl경구글자색.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "str경구높이", Trim(Str(Val(txt경구높이.Text))))
            WriteIni(IniFileName, "fsched", "bln경구글자굵기", Chk경구글자굵게.Checked)
            WriteIni(IniFileName, "fsched", "str경구배경색2", Trim(Str(Lbl경구배경색2.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "str경구글자색2", Trim(Str(Lbl경구글자색2.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "str경구배경색3", Trim(Str(Lbl경구배경색3.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "str경구글자색3", Trim(Str(Lbl경구글자색3.BackColor.ToArgb)))
            WriteIni(IniFileName, "fsched", "bln경구배경색바뀜", chk경구배경색바뀜.Checked)
            WriteIni(IniFileName, "fsched", "bln경구높이글자에맞게", chk글자에맞춤.Checked)
            WriteIni(IniFileName, "fsched", "str경구변경주기", cmb경구변경주기.SelectedIndex)
            ' Empty combo text stores "0" instead of the selected index.
            If cmb자료갱신주기.Text = "" Then
                WriteIni(IniFileName, "fsched", "str자료갱신주기", "0")
            Else
                WriteIni(IniFileName, "fsched", "str자료갱신주기", cmb자료갱신주기.SelectedIndex)
            End If
            WriteIni(IniFileName, "fsched", "str자동백업폴더", txt자동백업폴더.Text)
            ' The folder path is read back from the INI file just written, with null characters
            ' removed. Dir with vbDirectory returns an empty string when the folder does not
            ' exist, and in that case a warning appears under the field.
            If Dir(ReadIni(IniFileName, "fsched", "str자동백업폴더", "").Replace(vbNullChar, ""), vbDirectory) = "" Then
                lbl백업폴더.Text = "설정된 폴더가 잘못되었습니다. 정상적인 폴더를 선택해 주세요."
            Else
                lbl백업폴더.Text = ""
            End If

            Try
                ' Opens the current user's Run key for writing, one level at a time. Checking the
                ' option stores the executable path under FreeSchedulerStart. Otherwise the value
                ' is removed; passing False means a missing value raises no error.
                Using key As Object = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
                    Using key2 As Object = key.OpenSubKey("Microsoft", True)
                        Using key3 As Object = key2.OpenSubKey("Windows", True)
                            Using key4 As Object = key3.OpenSubKey("CurrentVersion", True)
                                Using key5 As Object = key4.OpenSubKey("Run", True)
                                    If rbtn프로그램실행.Checked Then
                                        key5.SetValue("FreeSchedulerStart", My.Application.Info.DirectoryPath & "\FreeScheduler.exe")
                                    Else
                                        key5.DeleteValue("FreeSchedulerStart", False)
                                    End If
                                End Using
                            End Using
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                ' 시스템 관리자 권한으로 실행시 HKEY_CURRENT_USER 에서 인식오류 발생. Catch
            End Try

            ' The module-level copy of the last-item background colour is updated so other code
            ' sees the new value without rereading the database.
            str마지막일정배경색 = Trim(Str(lbl배경색마지막일정.BackColor.ToArgb))
            Sub_Phrase_change()
            ' The custom name is put in front of the fixed suffix. An empty name leaves only
            ' "프리스케줄러" in the title, the tag and the tray icon text.
            frmMain.Text = txtPgmName.Text & "프리스케줄러"
            frmMain.Tag = txtPgmName.Text & "프리스케줄러"
            frmMain.Nficon.Text = txtPgmName.Text & "프리스케줄러"

            '시스템트레이 알람설정값 다시 읽어오기 및 알람 조회
            frmMain.grd오늘알람조회()

            ' With no MDI child open there is no view to refresh.
            Dim ac As Form
            ' Exit Try skips every refresh below and leaves all three Opt수정 flags True.
            ac = frmMain.ActiveMdiChild
            If ac Is Nothing Then Exit Try
            ' The open view is identified by its form Name. Each branch updates only the controls
            ' that form has.
            If ac.Name = "frmDaily" Then
                Opt수정일별 = False
                frmDaily.Grd특기사항.BackgroundColor = lbl배경색일특기.BackColor
                frmDaily.Grd특기사항.DefaultCellStyle.BackColor = lbl배경색일특기.BackColor
                frmDaily.Grd할일.BackgroundColor = lbl배경색일일정.BackColor
                frmDaily.Grd할일.DefaultCellStyle.BackColor = lbl배경색일일정.BackColor
                frmDaily.Grd추진사항.BackgroundColor = lbl배경색일추진.BackColor
                frmDaily.Grd추진사항.DefaultCellStyle.BackColor = lbl배경색일추진.BackColor
                frmDaily.txt일별메모.BackColor = lbl배경색일일메모.BackColor
                frmDaily.txt월별메모.BackColor = lbl배경색일월메모.BackColor

                ' The combo holds seconds and AutoPopDelay takes milliseconds, so "5" becomes
                ' 5000. Text that is not numeric gives 0.
                frmDaily.ToolTip1.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                frmDaily.ToolTipCell.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000

                '글자 폰트크기 옵션 변경시 설정
                frmDaily.DayFontSize()


                ' The grids and memos are queried again so the new sort order, colours and
                ' one-line settings take effect.
                frmDaily.Grd할일조회()
                frmDaily.Grd특기사항조회()
                frmDaily.Grd추진사항조회()
                frmDaily.DayMemo조회()
                frmDaily.MonthMemo조회()

                If chk일간주번호.Checked Then
                    frmDaily.MCalen.ShowWeekNumbers = True
                Else
                    frmDaily.MCalen.ShowWeekNumbers = False
                End If

            ElseIf ac.Name = "frmMonthly" Then

                frmMonthly.ToolTip1.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                frmMonthly.ToolTipCell.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                frmMonthly.ToolTipGita.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000

                Opt수정월별 = False
                frmMonthly.MnuTimeView.Checked = chk월간시간표시.Checked
                '글자 폰트크기 옵션 변경시 설정
                frmMonthly.MonthFontSize()
                ' The month calendar is rebuilt for the date currently in the view's date picker,
                ' so the user stays on the same month.
                frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
            ElseIf ac.Name = "frmWeekly" Then

                frmWeekly.ToolTip1.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                frmWeekly.ToolTipCell.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000

                Opt수정주별 = False
                frmWeekly.WeekCalen.ShowWeekNumbers = chk주간주번호.Checked
                frmWeekly.mnuWeekNum.Checked = chk주간주번호.Checked
                frmWeekly.MnuTimeView.Checked = chk주간시간표시.Checked
                If rbtn주간일토.Checked = True Then
                    frmWeekly.mnuStartSunday.Checked = True
                Else
                    frmWeekly.mnuStartSunday.Checked = False
                End If

                '글자 폰트크기 옵션 변경시 설정
                frmWeekly.WeekFontSize_apply()
                ' The week view is rebuilt after its fonts and menu checks are set, so the new
                ' layout uses them.
                frmWeekly.Calender_build()
            ElseIf ac.Name = "frmFind" Then

                ' The search form only gets the tooltip delays. No Opt수정 flag belongs to it, so
                ' none is cleared.
                frmFind.TT1.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000
                frmFind.ToolTipCell.AutoPopDelay = Val(cmbTooltipPopDelay.Text) * 1000

            End If
        Catch ex As Exception
            ' Errors are reported here after the fact. An UPDATE or INI write that already ran
            ' before the failure is not undone.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
