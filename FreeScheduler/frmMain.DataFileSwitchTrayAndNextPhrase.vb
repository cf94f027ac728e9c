' Handles the main form's menu and tray actions: switching the data source to the second or third
' data file, refreshing the active calendar view, starting the timer alarm helper, guarding the
' data cleanup form and the tray restore with the stored password, and moving the phrase label
' through phrase.txt. A data-file switch closes the child forms and the current connection,
' rebuilds m_strConn and m_strConn2, and then hands off to MainSijak. Shared state is kept in the
' INI file (file paths, window state, phrase position, color order) and in form-level flags such
' as Bln_DB처음연결, Db_Open_Plag, blnPass_Plag and intActiveChild_Flag. Each password check reads
' T_Option, clears blnPass_Plag, and opens frmLogin as a modal dialog; the caller then reads the
' flag to decide what to show.
Option Explicit On
Option Strict On
Imports System.Data.OleDb
Imports System.Text
Imports Microsoft.Office.Interop

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub MMnu자료파일2_Click(sender As Object, e As EventArgs) Handles MMnu자료파일2.Click

        Try
            ' Choosing the item for the file that is already connected only warns. Any other
            ' state, including a first connection, goes through the full switch.
            If Bln_DB처음연결 = True And MMnu자료파일2.Checked = True Then
                MsgBox("이미 자료파일2가 실행중입니다.")

                Exit Sub

            Else

                Dim Msg As String

                Msg = "자료파일 선택은 주의 하셔야 합니다." & vbCrLf & vbCrLf &
                    "현재 실행중인 자료파일이 있다면 종료하고 선택한 자료파일2를 실행합니다." & vbCrLf & vbCrLf &
                    vbCrLf & "선택하신 자료파일2를 불러오시겠습니까?"

                ' Answering No leaves the current file and connection as they are.
                Dim result = MsgBox(Msg, CType(vbYesNo + vbQuestion, MsgBoxStyle), "확인") '경고창 사용
                If result = vbNo Then '버튼 사용
                    Exit Sub
                End If

                ' The path is checked before anything is torn down, so a missing or unreachable
                ' file leaves the current session running. Null characters are stripped from the
                ' ReadIni result before the check.
                If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")) = False Then
                    MsgBox("[자료파일2]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                    Exit Sub
                End If

                'DB가 연결되어 있다면 DB연결 해제
                frmJusoMain.Close()
                ' The child forms are closed before the connection is released, so none of them
                ' keeps running against the old file.
                frmMemo.Close()
                frmDaily.Close()
                frmWeekly.Close()
                frmMonthly.Close()
                frmFind.Close()

                ' Main종료시실행 runs only when a file had been connected, and DbClose only when
                ' Db_Open_Plag shows an open connection, so a first selection skips both.
                If Bln_DB처음연결 = True Then Main종료시실행()
                If Db_Open_Plag = True Then DbClose()

                ' The flag is cleared here so that an early exit below doesn't leave the top guard
                ' reporting the old file as running.
                Bln_DB처음연결 = False

                ' The menus and the tool strip stay disabled until MainSijak runs.
                MMnu인쇄.Enabled = False
                Mnu자료파일압축.Enabled = False
                MMnu자료백업.Enabled = False
                MMnu자료복구.Enabled = False
                Mnu트레이.Enabled = False
                EditMenu.Enabled = False
                ViewMenu.Enabled = False
                ToolsMenu.Enabled = False
                FilterMenu.Enabled = False
                HelpMenu.Enabled = False
                HelpMenu.Enabled = False
                ToolStrip.Enabled = False
                DbFile_Path = ""

                ' The path is read again after teardown. If it fails at this point, the old file
                ' is already closed, DbFile_Path is empty and the menus stay disabled.
                If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")) = False Then
                    MsgBox("[자료파일2]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                    Exit Sub
                Else

                    DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")

                    ' Single quotes in the path are doubled because the Data Source value sits
                    ' inside single quotes; for example, C:\O'Data\a.mdb becomes C:\O''Data\a.mdb.
                    ' Mode=Share Deny None lets other connections open the same file.
                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"

                    ' Only one of the three file items is left checked, and the guard at the top
                    ' depends on that to detect the running file.
                    MMnu자료파일1.Checked = False
                    MMnu자료파일2.Checked = True
                    MMnu자료파일3.Checked = False

                    ' MainSijak starts with DbFile_Path and both connection strings already
                    ' pointing at the third-party-free local file chosen above.
                    Call MainSijak()

                End If

            End If

        Catch ex As Exception
            ' A failure at any step is shown with the form's title. Depending on where it
            ' happened, the old connection may already be closed.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same sequence as MMnu자료파일2_Click, but reads the fsDbPath3 INI key and checks the
    ''' third file item.
    ''' </summary>
    Private Sub MMnu자료파일3_Click(sender As Object, e As EventArgs) Handles MMnu자료파일3.Click

        Try

            If Bln_DB처음연결 = True And MMnu자료파일3.Checked = True Then
                MsgBox("이미 자료파일3이 실행중입니다.")

                Exit Sub

            Else

                Dim Msg As String

                Msg = "자료파일 선택은 주의 하셔야 합니다." & vbCrLf & vbCrLf &
                   "현재 실행중인 자료파일이 있다면 종료하고 선택한 자료파일3을 실행합니다." & vbCrLf & vbCrLf &
                   vbCrLf & "선택하신 자료파일3을 불러오시겠습니까?"

                Dim result = MsgBox(Msg, CType(vbYesNo + vbQuestion, MsgBoxStyle), "확인") '경고창 사용
                If result = vbNo Then '버튼 사용
                    Exit Sub
                End If

                ' As in the second-file handler, this early check protects the current session
                ' when the third file can't be found.
                If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")) = False Then
                    MsgBox("[자료파일3]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                    Exit Sub
                End If

                'DB가 연결되어 있다면 DB연결 해제
                frmJusoMain.Close()
                frmMemo.Close()
                frmDaily.Close()
                frmWeekly.Close()
                frmMonthly.Close()
                frmFind.Close()

                If Bln_DB처음연결 = True Then Main종료시실행()
                If Db_Open_Plag = True Then DbClose()

                Bln_DB처음연결 = False

                MMnu인쇄.Enabled = False
                Mnu자료파일압축.Enabled = False
                MMnu자료백업.Enabled = False
                MMnu자료복구.Enabled = False
                Mnu트레이.Enabled = False
                EditMenu.Enabled = False
                ViewMenu.Enabled = False
                ToolsMenu.Enabled = False
                FilterMenu.Enabled = False
                HelpMenu.Enabled = False
                HelpMenu.Enabled = False
                ToolStrip.Enabled = False
                DbFile_Path = ""

                ' A failure here, after teardown, leaves no file connected and the menus disabled.
                If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")) = False Then
                    MsgBox("[자료파일3]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                    Exit Sub
                Else
                    DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")

                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"

                    MMnu자료파일1.Checked = False
                    MMnu자료파일2.Checked = False
                    ' Leaves the third item as the only checked one, which the guard at the top of
                    ' this handler reads.
                    MMnu자료파일3.Checked = True

                    Call MainSijak()

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub Mnu새로고침_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu새로고침.Click

        Call DataReflash()

    End Sub

    ''' <summary>
    ''' Rebuilds only the child view that intActiveChild_Flag marks as active: 1 for daily, 2 for
    ''' weekly, 3 for monthly. Any other value does nothing.
    ''' </summary>
    Private Sub DataReflash()

        ' Any failure during the refresh is swallowed, so the view stays as it was with no
        ' message.
        Try
            If intActiveChild_Flag = 1 Then
                frmDaily.Sub일별자료조회()
            ElseIf intActiveChild_Flag = 2 Then
                frmWeekly.Calender_build()
            ElseIf intActiveChild_Flag = 3 Then
                ' The monthly view is rebuilt from its own date picker, with year, month and day
                ' passed as strings; for example, 2024-03-05 becomes "2024", "3", "5".
                frmMonthly.Calender_build(CStr(frmMonthly.DtpMdate.Value.Year), CStr(frmMonthly.DtpMdate.Value.Month), CStr(frmMonthly.DtpMdate.Value.Day))
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Mnu자료파일압축_Click(sender As Object, e As EventArgs) Handles Mnu자료파일압축.Click
        ' Shown modally, so the main form is blocked until the compaction dialog closes.
        frmDbCompact.ShowDialog()
    End Sub

    Private Sub tbtnTimerAlarm_Click(sender As Object, e As EventArgs)
        'ToolStripbutton 이벤트

        Call TimerAlarmStart()

    End Sub

    Private Sub ctMnuTimerAlarm_Click(sender As Object, e As EventArgs) Handles ctMnuTimerAlarm.Click
        'ContextMenuStrip1 이벤트

        Call TimerAlarmStart()

    End Sub

    ''' <summary>
    ''' Shared by the tool strip button and both context menu entries, so the launch path and its
    ''' error handling are kept in one place.
    ''' </summary>
    Private Sub TimerAlarmStart()

        Try

            ' The helper is expected in the application's own directory, not in the working
            ' directory.
            Call Process_Start_Link(IO.Path.Combine(My.Application.Info.DirectoryPath, "FsTimerAlarm.exe"))
        Catch ex As Exception

            ' When Err.Number is 5, the message names the expected executable path. Any other
            ' error shows the exception text.
            If Err.Number = 5 Then
                MsgBox(My.Application.Info.DirectoryPath & "\FsTimerAlarm.exe" & " 파일을 찾을 수 없습니다.")
            Else
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End If

        End Try

    End Sub

    Private Sub tMnuTimerAlarm_Click(sender As Object, e As EventArgs) Handles tMnuTimerAlarm.Click
        'ContextMenu 이벤트

        Call TimerAlarmStart()

    End Sub

    ''' <summary>
    ''' Opens frmDataDel, asking for the stored password first when one is set.
    ''' </summary>
    Private Sub Mnu자료정리_Click(sender As Object, e As EventArgs) Handles Mnu자료정리.Click

        Dim pass As String = ""
        Dim tPass As String = ""
        Dim rs As OleDbDataReader = Nothing

        Try
            'DB열기
            If Db_Open_Plag = False Then DbOpen()

            ' Only the first row of T_Option is read. If there is no row, tPass stays blank and
            ' the form opens without a prompt.
            rs = db.ExecuteReader("Select f_비번 from T_Option")
            If rs.Read Then
                tPass = Trim(rs.Item("f_비번").ToString)

            End If
            rs.Close()
        Catch ex As Exception
            ' The reader is closed on failure so it isn't left open, and the form is never shown
            ' after a read error.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            Exit Sub
        End Try

        If Trim(tPass) = "" Then
            frmDataDel.Show()
        Else

            ' The flag is cleared before the dialog, so only a True set during this dialog opens
            ' the form.
            blnPass_Plag = False
            frmLogin.ShowDialog(Me, tPass, "tray")

            ' A cancelled or wrong password leaves the flag False, and nothing opens.
            If blnPass_Plag = False Then
                '비밀변호 체크
            Else
                frmDataDel.Show()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only a left-button release restores the window here; the right button is left to the context
    ''' menu.
    ''' </summary>
    Private Sub Nficon_MouseUp(sender As Object, e As MouseEventArgs) Handles Nficon.MouseUp

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            'ContextMenu 이벤트
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
            Call NFShow()
        End If

    End Sub

    Private Sub Nficon_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Nficon.MouseDoubleClick
        Call NFShow()

    End Sub

    ''' <summary>
    ''' Restores the main window from the tray. A visible window is only un-minimized. A hidden
    ''' window is shown after the password checks in T_Option.
    ''' </summary>
    Private Sub NFShow()

        Dim pass As String = ""
        Dim tPass As String = ""
        Dim rs As OleDbDataReader = Nothing

        Try

            ' A visible window that isn't minimized is left as it is.
            If Me.Visible = True Then
                If Me.WindowState = FormWindowState.Minimized Then
                    ' Only the exact INI value "Max" maximizes. A missing or different value
                    ' restores to Normal.
                    If ReadIni(IniFileName, "fsched", "PgmWinstate", "") = "Max" Then
                        Me.WindowState = FormWindowState.Maximized
                    Else
                        Me.WindowState = FormWindowState.Normal
                    End If
                End If
            Else
                'DB열기
                If Db_Open_Plag = False Then DbOpen()

                ' f_트레이비번 decides whether the tray restore asks at all, and f_비번 is the password
                ' it asks for.
                rs = db.ExecuteReader2("Select f_비번,f_트레이비번 from T_Option")
                If rs.Read Then
                    tPass = Trim(CStr(rs.Item("f_비번")))
                    pass = Trim(CStr(rs.Item("f_트레이비번")))

                End If
                rs.Close()

                '트레이에서 자료정리를 할 경우 비밀번호 묻지 않으면
                If Trim(pass) = "0" Then
                    ' A tray setting of "0" shows the form with no prompt. Any other value, blank
                    ' included, moves on to the main password check.
                    Me.Show()
                Else

                    '아래 2줄 추가(비번을 사용했지만 트레이에서 사용하지 않으면 비번을 빈색으로 바뀜
                    If Trim(tPass) = "" Then
                        Me.Show()
                    Else

                        ' As in Mnu자료정리_Click, the flag is cleared first so a stale True can't
                        ' show the window.
                        blnPass_Plag = False
                        frmLogin.ShowDialog(Me, tPass, "tray")

                        If blnPass_Plag = False Then
                            '비밀변호 체크
                        Else
                            Me.Show()
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub Lbl경구_TextChanged1(sender As Object, e As EventArgs) Handles Lbl경구.TextChanged
        ' The height adjustment runs only when the INI flag is "True", which is also the default
        ' when the key is missing.
        If ReadIni(IniFileName, "fsched", "bln경구높이글자에맞게", "True") = "True" Then
            ' The text is measured against the label's current size with word breaking, so the
            ' width stays fixed and only the number of wrapped lines changes the height.
            Dim Size As System.Drawing.Size = System.Windows.Forms.TextRenderer.MeasureText(CType(sender, Label).Text, CType(sender, Label).Font, CType(sender, Label).Size, System.Windows.Forms.TextFormatFlags.TextBoxControl Or System.Windows.Forms.TextFormatFlags.WordBreak)
            ' A padding of 10 pixels is added; a measured height of 38 gives a label 48 high.
            CType(sender, Label).Height = Size.Height + 10
        End If

    End Sub

    Private Sub 경구내용처음부터시작ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 경구내용처음부터시작ToolStripMenuItem.Click
        Call sub경구내용처음부터()
    End Sub

    Private Sub sub경구내용처음부터()

        Try
            ' Writing "1" resets the stored position. Because sub다음경구로이동 adds 1 to this value, its
            ' next lookup targets record 2. Write errors are ignored.
            WriteIni(IniFileName, "fsched", "int경구순서", "1")

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Mnu경구내용편집_Click(sender As Object, e As EventArgs) Handles Mnu경구내용편집.Click
        Call sub경구편집()
    End Sub

    Private Sub Mnu경구내용처음부터_Click(sender As Object, e As EventArgs) Handles Mnu경구내용처음부터.Click
        Call sub경구내용처음부터()
    End Sub

    Private Sub Mnu메인경구변경정지_Click(sender As Object, e As EventArgs) Handles Mnu메인경구변경정지.Click
        ' The item's text is the only pause state shown here. Both items are switched together so
        ' they always show the same label.
        If Mnu메인경구변경정지.Text = "경구변경 일시정지" Then
            Mnu메인경구변경정지.Text = "경구변경 재시작"
            Mnu경구내용변경정지.Text = "경구변경 재시작"
        Else
            Mnu메인경구변경정지.Text = "경구변경 일시정지"
            Mnu경구내용변경정지.Text = "경구변경 일시정지"
        End If
    End Sub

    Private Sub Mnu경구내용변경정지_Click(sender As Object, e As EventArgs) Handles Mnu경구내용변경정지.Click
        ' Checks the main item's text, not its own, so this handler and the main-menu handler flip
        ' the same state.
        If Mnu메인경구변경정지.Text = "경구변경 일시정지" Then
            Mnu메인경구변경정지.Text = "경구변경 재시작"
            Mnu경구내용변경정지.Text = "경구변경 재시작"
        Else
            Mnu메인경구변경정지.Text = "경구변경 일시정지"
            Mnu경구내용변경정지.Text = "경구변경 일시정지"
        End If


    End Sub

    Private Sub Mnu다음경구_Click(sender As Object, e As EventArgs) Handles Mnu다음경구.Click
        Sub_Phrase()
    End Sub

    Private Sub CMnu다음경구로_Click(sender As Object, e As EventArgs) Handles CMnu다음경구로.Click
        Sub_Phrase()
    End Sub

    ''' <summary>
    ''' Reads the position from INI, cycles the label colors, then scans phrase.txt for the target
    ''' record. It wraps to the top once the target lies past the end.
    ''' </summary>
    Private Sub sub다음경구로이동()
        'phrase.txt의 내용을 읽어서 옵션설정의 경구순서로 보여준다.

        Try
            Dim phrase As Integer
            Dim read_Phrase As Short = 0
            Dim Lines_head As String()
            Dim Line_head As String

            ' Val of an empty or missing value is 0, so a first run targets record 1; a stored 3
            ' targets 4.
            phrase = CInt(Val(ReadIni(IniFileName, "fsched", "int경구순서", "")) + 1) '경구순서 가져오기

            '경구 배경색이 바뀌는 경우
            If ReadIni(IniFileName, "fsched", "bln경구배경색바뀜", "True") = "True" Then
                ' Cycles the order 1→2→3→1 and stores the next step. Any value other than 1 or 2
                ' uses color set 3 and resets the order to 1. A non-numeric value makes CDbl
                ' throw, which ends up in the outer Catch.
                If CDbl(ReadIni(IniFileName, "fsched", "str경구배경색순서", "1")) = 1 Then
                    ' Colors are stored as ARGB integers. The default "0" gives FromArgb(0), which
                    ' has alpha 0.
                    Lbl경구.BackColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구배경색", "0")))
                    Lbl경구.ForeColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구글자색", "0")))
                    WriteIni(IniFileName, "fsched", "str경구배경색순서", "2")
                ElseIf CDbl(ReadIni(IniFileName, "fsched", "str경구배경색순서", "1")) = 2 Then
                    Lbl경구.BackColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구배경색2", "0")))
                    Lbl경구.ForeColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구글자색2", "0")))
                    WriteIni(IniFileName, "fsched", "str경구배경색순서", "3")
                Else
                    Lbl경구.BackColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구배경색3", "0")))
                    Lbl경구.ForeColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구글자색3", "0")))
                    WriteIni(IniFileName, "fsched", "str경구배경색순서", "1")
                End If
            Else
                ' With cycling off, the first color set is always used and the order key is left
                ' unchanged.
                Lbl경구.BackColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구배경색", "0")))
                Lbl경구.ForeColor = Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구글자색", "0")))
            End If

            ' Colors are applied before this check, so they still change when phrase.txt is
            ' missing.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\phrase.txt") Then

                read_Phrase = 0

                ' The delimiter is a run of seven percent signs, so a line normally parses as one
                ' field. The file is read with the system default encoding.
                Using MyReader_head As New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\phrase.txt", Encoding.Default)
                    MyReader_head.TextFieldType = FileIO.FieldType.Delimited
                    MyReader_head.SetDelimiters("%%%%%%%")

                    While Not MyReader_head.EndOfData
                        Try
                            ' The count is raised before ReadFields, so a malformed record that is
                            ' skipped below still uses up a position.
                            read_Phrase += 1S
                            Lines_head = MyReader_head.ReadFields()
                            For Each Line_head In Lines_head
                                ' Blank fields and lines starting with "//" never display. When
                                ' one falls at or before the target, the target moves one record
                                ' later. Example: stored 3 gives target 4; if record 4 is "//x"
                                ' and record 5 is "c", the target becomes 5, "c" is shown and 5 is
                                ' saved.
                                If Line_head = "" Or Mid(Line_head, 1, 2) = "//" Then
                                    '[제목줄]이면 패스
                                    If phrase <= read_Phrase Then
                                        phrase += 1
                                    End If

                                ElseIf phrase = read_Phrase Then
                                    ' The first displayable field at the target is shown, and its
                                    ' record number becomes the new stored position.
                                    Lbl경구.Text = Line_head
                                    WriteIni(IniFileName, "fsched", "int경구순서", CStr(phrase))
                                    Exit Sub
                                End If
                            Next
                            '영역에서 한건씩 읽어오기. LineNumber에서 이전 라인 번호 이용
                            If MyReader_head.LineNumber - 1 = -2 Then
                                ' Reaching this point means LineNumber is -1, which
                                ' TextFieldParser reports when no characters remain. The target
                                ' was past the last record, so the file is scanned again from the
                                ' start.
                                MyReader_head.Close()


                                ' On the second pass the target is record 1, so the first
                                ' displayable record is shown, after the same skip rule moves past
                                ' any leading "//" or blank records.
                                phrase = 1
                                read_Phrase = 0
                                Using MyReader_head2 As New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\phrase.txt", Encoding.Default)
                                    MyReader_head2.TextFieldType = FileIO.FieldType.Delimited
                                    MyReader_head2.SetDelimiters("%%%%%%%")
                                    ' In this pass, as in the first, lines starting with "//" are
                                    ' read and counted in read_Phrase. The stored position
                                    ' then counts every record.
                                    MyReader_head2.CommentTokens = New String() {}

                                    While Not MyReader_head2.EndOfData
                                        Try
                                            read_Phrase += 1S
                                            Lines_head = MyReader_head2.ReadFields()
                                            For Each Line_head In Lines_head
                                                ' Same skip-and-advance rule as the first pass. If
                                                ' every record is skipped, the label text stays
                                                ' unchanged.
                                                If Line_head = "" Or Mid(Line_head, 1, 2) = "//" Then
                                                    '[제목줄]이면 패스
                                                    If phrase <= read_Phrase Then
                                                        phrase += 1
                                                    End If
                                                ElseIf phrase = read_Phrase Then
                                                    Lbl경구.Text = Line_head
                                                    WriteIni(IniFileName, "fsched", "int경구순서", CStr(phrase))
                                                    Exit Sub
                                                End If
                                            Next
                                        Catch ex As FileIO.MalformedLineException
                                        End Try
                                    End While
                                End Using


                                '다시 읽어
                            End If
                        Catch ex As FileIO.MalformedLineException
                        End Try
                    End While
                End Using
            Else

                ' Only the message is shown. The label text and the stored position stay as they
                ' were.
                MsgBox(My.Application.Info.DirectoryPath & "\phrase.txt " & " 파일이 없습니다. 텍스트파일로 새로만드세요.")
            End If


        Catch ex As Exception
            ' Covers INI conversion errors and file errors; the label may already have new colors
            ' at that point.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    ''' <summary>
    ''' The main menu and the context menu both route to sub이전경구로이동.
    ''' </summary>
    Private Sub Mnu이전경구_Click(sender As Object, e As EventArgs) Handles Mnu이전경구.Click
        Call sub이전경구로이동()
    End Sub

    Private Sub Cmnu이전경구로_Click(sender As Object, e As EventArgs) Handles Cmnu이전경구로.Click
        Call sub이전경구로이동()
    End Sub


End Class
