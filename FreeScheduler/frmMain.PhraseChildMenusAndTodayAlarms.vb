' Extends the main MDI form with a rotating phrase banner, menus that follow the active child
' window, saving of the window position and a grid of today's alarms. Sub_Phrase reads its display
' settings and the index of the last phrase shown from the fsched section of the INI file. It then
' picks the next phrase from phrase.txt beside the executable and writes the new index back, so
' each call moves the rotation on. grd오늘알람조회 first calls grd오늘알람초기화 to clear the grid and name its
' eight columns, then fills rows from three tables in that column order. The phrase code and the
' alarm code both call DbOpen when Db_Open_Plag is False.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows one phrase in Lbl경구 and moves the saved position on. The stored int경구순서 is the line
    ''' number of the phrase shown last. It goes up by one, or stays the same in daily mode on the
    ''' same day, and is then matched against the running line count of phrase.txt. Any error is
    ''' swallowed by the outer Catch, which leaves the label as it was.
    ''' </summary>
    Public Sub Sub_Phrase()
        Dim int_Cnt As Short = 1

        Try

            ' When display is off, the label is hidden and nothing else runs, so the saved index
            ' does not move.
            If CBool(ReadIni(IniFileName, "fsched", "bln경구보이기", "")) = True Then
                Lbl경구.Visible = True
            Else
                Lbl경구.Visible = False
                Exit Sub
            End If

            ' Color rotation: each call applies the color pair for the stored order value and
            ' writes the next one (1 to 2, 2 to 3, anything else to 1), so consecutive calls cycle
            ' through three pairs. The INI values go straight into Color.FromArgb, so they must
            ' convert to integer ARGB values or the outer Catch ends the method.
            If CBool(ReadIni(IniFileName, "fsched", "bln경구배경색바뀜", "")) = True Then
                '1: 1번째 배경색, 2: 2번째 배경색, 3:3번째 배경색, 1번째, 2번째, 3번째 순서로
                If CDbl(ReadIni(IniFileName, "fsched", "str경구배경색순서", "")) = 1 Then
                    Lbl경구.BackColor = System.Drawing.Color.FromArgb(ReadIni(IniFileName, "fsched", "str경구배경색", ""))
                    Lbl경구.ForeColor = System.Drawing.Color.FromArgb(ReadIni(IniFileName, "fsched", "str경구글자색", ""))
                    WriteIni(IniFileName, "fsched", "str경구배경색순서", "2")
                ElseIf CDbl(ReadIni(IniFileName, "fsched", "str경구배경색순서", "")) = 2 Then
                    Lbl경구.BackColor = System.Drawing.Color.FromArgb(ReadIni(IniFileName, "fsched", "str경구배경색2", ""))
                    Lbl경구.ForeColor = System.Drawing.Color.FromArgb(ReadIni(IniFileName, "fsched", "str경구글자색2", ""))
                    WriteIni(IniFileName, "fsched", "str경구배경색순서", "3")
                Else
                    Lbl경구.BackColor = System.Drawing.Color.FromArgb(ReadIni(IniFileName, "fsched", "str경구배경색3", ""))
                    Lbl경구.ForeColor = System.Drawing.Color.FromArgb(ReadIni(IniFileName, "fsched", "str경구글자색3", ""))
                    WriteIni(IniFileName, "fsched", "str경구배경색순서", "1")
                End If
            Else
                Lbl경구.BackColor = System.Drawing.Color.FromArgb(ReadIni(IniFileName, "fsched", "str경구배경색", ""))
                Lbl경구.ForeColor = System.Drawing.Color.FromArgb(ReadIni(IniFileName, "fsched", "str경구글자색", ""))
            End If

            ' A fixed height applies only when fit-to-text is off. Settings 1 to 4 map to 22, 35,
            ' 47 and 60 pixels, and any other value falls back to 22.
            If CBool(ReadIni(IniFileName, "fsched", "bln경구높이글자에맞게", "")) <> True Then
                If Trim(ReadIni(IniFileName, "fsched", "str경구높이", "")) = "1" Then
                    Lbl경구.Height = 22
                ElseIf Trim(ReadIni(IniFileName, "fsched", "str경구높이", "")) = "2" Then
                    Lbl경구.Height = 35
                ElseIf Trim(ReadIni(IniFileName, "fsched", "str경구높이", "")) = "3" Then
                    Lbl경구.Height = 47
                ElseIf Trim(ReadIni(IniFileName, "fsched", "str경구높이", "")) = "4" Then
                    Lbl경구.Height = 60
                Else
                    Lbl경구.Height = 22
                End If
            End If

            ' Line number of the phrase shown last time, or 1 when the key is missing.
            int_Cnt = CShort(ReadIni(IniFileName, "fsched", "int경구순서", "1"))

            If CBool(ReadIni(IniFileName, "fsched", "bln경구글자굵기", "")) = True Then
                Lbl경구.Font = New System.Drawing.Font(Lbl경구.Font.FontFamily, 9.5, FontStyle.Bold)
            Else
                Lbl경구.Font = New System.Drawing.Font(Lbl경구.Font.FontFamily, 9.5, FontStyle.Regular)
            End If

            Dim Str_Today As String
            Dim str_Options_Close_Date As String
            ' Period 8 means the phrase changes once a day. The index moves on only when the first
            ' eight characters of the recorded close date differ from today, so restarting on the
            ' same day shows the same phrase again. Any other period moves on at every call.
            ' Example: saved index 5 becomes 6 if the close date is from an earlier day, and 5 is
            ' shown again if it is today.
            If CDbl(ReadIni(IniFileName, "fsched", "str경구변경주기", "1")) = 8 Then '매일 바뀜
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                ' A past fallback date, so when T_Option has no row the comparison below fails and
                ' the index moves on.
                str_Options_Close_Date = "20080101"
                Dim sr As OleDb.OleDbDataReader
                sr = db.ExecuteReader2("Select f_프로그램종료일자 from T_Option")
                If sr.Read() Then
                    str_Options_Close_Date = sr("f_프로그램종료일자")
                End If
                sr.Close()

                ' yyyyMMdd with zero padding, so it matches the format of the stored close-date
                ' prefix.
                Str_Today = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
                If Mid(str_Options_Close_Date, 1, 8) <> Str_Today Then '프로그램 실행한날이 아니면
                    int_Cnt = int_Cnt + 1
                End If
            Else
                int_Cnt = int_Cnt + 1
            End If

            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\phrase.txt") Then

                Dim int_Phrase_Cnt As Short = 0

                ' Each line of phrase.txt is one record, and the long delimiter normally leaves a
                ' whole line as a single field, so int_Phrase_Cnt acts as the line number.
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\phrase.txt", System.Text.Encoding.Default)
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.SetDelimiters("%%%%%%%")
                    While Not MyReader.EndOfData
                        Try
                            ' The count goes up before ReadFields, so a line that raises
                            ' MalformedLineException still uses up a number.
                            int_Phrase_Cnt = int_Phrase_Cnt + 1 '카운트 증가
                            Dim currentRow As String() = MyReader.ReadFields()
                            For Each sRE_Print_Phrase As String In currentRow
                                If sRE_Print_Phrase = "" Or Mid(sRE_Print_Phrase, 1, 2) = "//" Then
                                    If int_Cnt <= int_Phrase_Cnt Then
                                        int_Cnt = int_Cnt + 1
                                    End If
                                    Continue For
                                Else
                                    ' When the target equals this line, the phrase is shown and
                                    ' the index is saved for the next call. The method then ends,
                                    ' which skips the wrap-around below.
                                    If int_Cnt = int_Phrase_Cnt Then
                                        Lbl경구.Text = sRE_Print_Phrase
                                        WriteIni(IniFileName, "fsched", "int경구순서", CStr(int_Cnt))
                                        Exit Sub
                                    End If
                                End If
                            Next
                            If MyReader.LineNumber - 1 = -2 Then
                                ' The first parser is closed before the same file is opened again
                                ' in the nested Using.
                                MyReader.Close()
                                ' Both counters restart so the second pass numbers lines from 1.
                                int_Cnt = 1
                                int_Phrase_Cnt = 0
                                Using MyReader2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\phrase.txt", System.Text.Encoding.Default)

                                    MyReader2.TextFieldType = FileIO.FieldType.Delimited
                                    MyReader2.SetDelimiters("%%%%%%%")
                                    ' As in the first pass, "//" lines are read and counted in
                                    ' int_Phrase_Cnt, so the numbering matches the first pass.
                                    MyReader2.CommentTokens = New String() {}

                                    ' The second pass follows the same rules. If every line is
                                    ' empty or commented, it ends without a match: the label keeps
                                    ' its previous text and no index is saved.
                                    While Not MyReader2.EndOfData
                                        Try
                                            int_Phrase_Cnt = int_Phrase_Cnt + 1
                                            Dim currentRow2 As String() = MyReader2.ReadFields()
                                            For Each sRE_Print_Phrase As String In currentRow2
                                                If sRE_Print_Phrase = "" Or Mid(sRE_Print_Phrase, 1, 2) = "//" Then
                                                    If int_Cnt <= int_Phrase_Cnt Then
                                                        int_Cnt = int_Cnt + 1
                                                    End If
                                                    Continue For
                                                Else
                                                    If int_Cnt = int_Phrase_Cnt Then
                                                        Lbl경구.Text = sRE_Print_Phrase
                                                        WriteIni(IniFileName, "fsched", "int경구순서", CStr(int_Cnt))
                                                        Exit Sub
                                                    End If
                                                End If
                                            Next
                                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException

                                        End Try
                                    End While

                                End Using
                            End If

                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException

                        End Try
                    End While

                End Using

            Else
                ' When the file is missing, the label shows its full expected path instead of a
                ' phrase.
                Lbl경구.Text = My.Application.Info.DirectoryPath & "\phrase.txt  파일이 없습니다. 텍스트파일로 새로만드세요."
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fits the main menu to the active child. The date-navigation items and FilterMenu are enabled
    ''' for frmDaily, frmWeekly and frmMonthly and disabled for frmFind and frmRecycle. The
    ''' orientation, selection-view and width-reset items and the separator are shown only for
    ''' frmDaily. Child names not listed leave the menus unchanged. When no child is active,
    ''' ActiveMdiChild is Nothing, the Name access throws, and the empty Catch keeps the menus as
    ''' they were.
    ''' </summary>
    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate

        Try
            Dim frm As Form = ActiveMdiChild '자식 폼 개체 변수에 대입

            If ActiveMdiChild.Name = "frmFind" Then

                MnuD오늘이동.Enabled = False
                MnuD이전달이동.Enabled = False
                MnuD다음달이동.Enabled = False
                MnuD이전해이동.Enabled = False
                MnuD다음해이동.Enabled = False

                FilterMenu.Enabled = False

                Mnu가로방향.Visible = False
                tMnu선택보기.Visible = False
                Mnu선택보기.Visible = False
                Mnu일별넓이초기화.Visible = False
                MnuSeporate1.Visible = False
                Exit Sub
            ElseIf ActiveMdiChild.Name = "frmDaily" Then
                MnuD오늘이동.Enabled = True
                MnuD이전달이동.Enabled = True
                MnuD다음달이동.Enabled = True
                MnuD이전해이동.Enabled = True
                MnuD다음해이동.Enabled = True

                FilterMenu.Enabled = True
                Mnu가로방향.Visible = True
                tMnu선택보기.Visible = True
                Mnu선택보기.Visible = True
                Mnu일별넓이초기화.Visible = True
                MnuSeporate1.Visible = True
                ' The check mark follows strSpc세로: "1", which is also the default, means vertical,
                ' so the item is unchecked; any other value checks it.
                If Trim(ReadIni(IniFileName, "fsched", "strSpc세로", "1")) = "1" Then
                    Mnu가로방향.Checked = False '세로
                Else
                    Mnu가로방향.Checked = True '가로
                End If

                Exit Sub

            ElseIf ActiveMdiChild.Name = "frmWeekly" Then

                MnuD오늘이동.Enabled = True
                MnuD이전달이동.Enabled = True
                MnuD다음달이동.Enabled = True
                MnuD이전해이동.Enabled = True
                MnuD다음해이동.Enabled = True

                FilterMenu.Enabled = True

                Mnu가로방향.Visible = False
                tMnu선택보기.Visible = False
                Mnu선택보기.Visible = False
                Mnu일별넓이초기화.Visible = False
                MnuSeporate1.Visible = False
                Exit Sub
            ElseIf ActiveMdiChild.Name = "frmMonthly" Then

                MnuD오늘이동.Enabled = True
                MnuD이전달이동.Enabled = True
                MnuD다음달이동.Enabled = True
                MnuD이전해이동.Enabled = True
                MnuD다음해이동.Enabled = True

                FilterMenu.Enabled = True

                Mnu가로방향.Visible = False
                tMnu선택보기.Visible = False
                Mnu선택보기.Visible = False
                Mnu일별넓이초기화.Visible = False
                MnuSeporate1.Visible = False
                Exit Sub

            ElseIf ActiveMdiChild.Name = "frmRecycle" Then

                MnuD오늘이동.Enabled = False
                MnuD이전달이동.Enabled = False
                MnuD다음달이동.Enabled = False
                MnuD이전해이동.Enabled = False
                MnuD다음해이동.Enabled = False

                FilterMenu.Enabled = False

                Mnu가로방향.Visible = False
                tMnu선택보기.Visible = False
                Mnu선택보기.Visible = False
                Mnu일별넓이초기화.Visible = False
                MnuSeporate1.Visible = False
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Stores the position only in Normal state, so the saved coordinates are those of the restored
    ''' window, never those of a minimized or maximized one.
    ''' </summary>
    Private Sub frmMain_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If Me.WindowState = FormWindowState.Minimized Then '최소화 이면
            Exit Sub
        ElseIf Me.WindowState = FormWindowState.Maximized Then
            Exit Sub
        ElseIf Me.WindowState = FormWindowState.Normal Then '보통화면
            WriteIni(IniFileName, "fsched", "PgmPositionX", Me.Location.X)
            WriteIni(IniFileName, "fsched", "PgmPositionY", Me.Location.Y)
        End If
    End Sub

    Private Sub 월간보기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월간보기.Click
        Go월별보기()
    End Sub


    ''' <summary>
    ''' Rebuilds the today-alarm grid from three sources, adding values in the column order named by
    ''' grd오늘알람초기화. Column 6 marks the source ("일정" or "매일의알람"). Column 7 holds the time slot, 1 to
    ''' 5, or 9 for a delayed alarm. Column 5 always starts empty. "Today" means the first eight
    ''' characters of a stored alarm time equal today's yyyyMMdd.
    ''' </summary>
    Public Sub grd오늘알람조회()
        Dim StrPrint As String = ""
        Dim Strsplit As String
        Dim Str_Task_todaytime As String = ""
        Dim Str_Occur_time As String = ""
        Dim sr, sr2 As OleDb.OleDbDataReader
        Dim 오늘 As String

        grd오늘알람초기화()
        오늘 = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        If Db_Open_Plag = False Then
            DbOpen()
        End If


        ' One-time task alarms for today, in time order.
        sr = db.ExecuteReader("Select * from T_Halalarm where left(f_알람시간,8) = '" & 오늘 & "' order by f_알람시간")
        Do While sr.Read()
            ' For each alarm, the linked task is read through the second reader while the first is
            ' still open. Only tasks that are neither completed nor deleted produce a row, so
            ' alarms of finished or deleted tasks are left out.
            sr2 = db.ExecuteReader2("Select f_id,f_일정내용,f_년월일,f_시분초 from T_Task where str(f_id) = '" & Str(sr("f_일정코드")) & "' and f_완료 = '0' and f_삭제여부 = '0'")
            If sr2.Read() Then
                ' Line breaks become spaces so the task text stays on one grid line.
                Strsplit = Replace(sr2("f_일정내용"), vbCr, " ")
                Strsplit = Replace(Strsplit, vbLf, " ")
                '한번울림 5번 필드
                Grd오늘알람.Rows.Add(sr("f_id"), sr("f_알람시간"), Strsplit, sr2("f_년월일") & sr2("f_시분초"), sr("f_알람소리"), "", "일정", "")
            End If
            ' Closed on every pass so the next lookup can use ExecuteReader2 again.
            sr2.Close()
        Loop
        sr.Close()

        Dim CurrentDate As Date = Now '현재일
        Dim ThisWeekDay As Short = 0

        ' With default settings Weekday returns 1 for Sunday through 7 for Saturday, which picks
        ' the matching day-flag column of T_Mailalarm.
        ThisWeekDay = Weekday(CurrentDate)
        Select Case ThisWeekDay '이번주 요일
            Case 1 '1:일요일
                sr = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_일 = '1'")
            Case 2 '2:월요일
                sr = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_월 = '1'")
            Case 3 '3:화요일
                sr = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_화 = '1'")
            Case 4 '4:수요일
                sr = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_수 = '1'")
            Case 5 '5:목요일
                sr = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_목 = '1'")
            Case 6 '6:금요일
                sr = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_금 = '1'")
            Case 7 '7:토요일
                sr = db.ExecuteReader("Select f_id, f_사용, f_내용, f_소리, f_시분초1, f_시분초2, f_시분초3, f_시분초4, f_시분초5 from T_Mailalarm where f_사용 = '1' and f_토 = '1'")
        End Select

        Do While sr.Read()
            ' Each weekday alarm has five time slots. A slot holding "00000n" is skipped, and each
            ' other slot becomes its own row, with today's date put in front of the stored time
            ' and the same value placed in columns 1 and 3.
            If sr("f_시분초1") <> "00000n" Then '1번째
                Str_Occur_time = CStr(오늘 & sr("f_시분초1"))
                '한번울림 5번 필드
                Grd오늘알람.Rows.Add(sr("f_id"), Str_Occur_time, sr("f_내용"), Str_Occur_time, sr("f_소리"), "", "매일의알람", "1")
            End If
            If sr("f_시분초2") <> "00000n" Then '2번째
                Str_Occur_time = CStr(오늘 & sr("f_시분초2"))
                '한번울림 5번 필드
                Grd오늘알람.Rows.Add(sr("f_id"), Str_Occur_time, sr("f_내용"), Str_Occur_time, sr("f_소리"), "", "매일의알람", "2")
            End If
            If sr("f_시분초3") <> "00000n" Then '3번째
                Str_Occur_time = CStr(오늘 & sr("f_시분초3"))
                '한번울림 5번 필드
                Grd오늘알람.Rows.Add(sr("f_id"), Str_Occur_time, sr("f_내용"), Str_Occur_time, sr("f_소리"), "", "매일의알람", "3")
            End If
            If sr("f_시분초4") <> "00000n" Then '4번째
                Str_Occur_time = CStr(오늘 & sr("f_시분초4"))
                '한번울림 5번 필드
                Grd오늘알람.Rows.Add(sr("f_id"), Str_Occur_time, sr("f_내용"), Str_Occur_time, sr("f_소리"), "", "매일의알람", "4")
            End If
            If sr("f_시분초5") <> "00000n" Then '5번째
                Str_Occur_time = CStr(오늘 & sr("f_시분초5"))
                '한번울림 5번 필드
                Grd오늘알람.Rows.Add(sr("f_id"), Str_Occur_time, sr("f_내용"), Str_Occur_time, sr("f_소리"), "", "매일의알람", "5")
            End If
        Loop
        sr.Close()

        '매일의알람 -> 지연실행
        sr = db.ExecuteReader("Select f_id,f_매일알람코드,f_알람시간,f_설정시간 from T_Mailalarmdelay where left(f_알람시간,8) = '" & 오늘 & "' order by f_알람시간")
        ' Delayed occurrences of weekday alarms that fall today. Text and sound come from the
        ' parent T_Mailalarm row, the time comes from the delay row, and column 3 holds f_설정시간.
        Do While sr.Read()
            sr2 = db.ExecuteReader2("Select f_id, f_내용, f_소리 from T_Mailalarm where str(f_id) = '" & Str(sr("f_매일알람코드")) & "'")
            If sr2.Read() Then
                '한번울림 5번 필드
                Grd오늘알람.Rows.Add(sr("f_id"), sr("f_알람시간"), sr2("f_내용"), sr("f_설정시간"), sr2("f_소리"), "", "매일의알람", "9")
            End If
            sr2.Close()
        Loop
        sr.Close()

    End Sub

    ''' <summary>
    ''' Clears the rows and sets exactly eight columns, named in the order grd오늘알람조회 adds values; a
    ''' change to one needs the same change in the other. It runs at the start of every refresh, so
    ''' rows never build up.
    ''' </summary>
    Public Sub grd오늘알람초기화()

        Grd오늘알람.Rows.Clear()
        Grd오늘알람.ColumnCount = 8

        With Grd오늘알람
            .RowHeadersVisible = False
            .Columns(0).Name = "id"
            .Columns(1).Name = "알람년월일시분초"
            .Columns(2).Name = "일정내용"
            .Columns(3).Name = "일정설정일자시간"
            .Columns(4).Name = "알람소리"
            .Columns(5).Name = "한번울림"
            .Columns(6).Name = "구분"
            .Columns(7).Name = "구분2"

        End With

    End Sub

    Public Sub ChangeDate_View()

    End Sub

    Private Sub Display_CurTime()
        ' The hour, minute and second are not zero-padded, so 9:05:03 shows as "9시 5분 3초".
        Me.Text = "프리스케줄러  " & Now.Hour & "시 " & Now.Minute & "분 " & Now.Second & "초"
    End Sub


End Class
