' Handles the main MDI window's menu, toolbar and tray-menu commands, plus its one-time startup
' work when first shown. Most handlers open a dialog or child form, often passing a date taken
' from whichever MDI child is active: the daily calendar selection, the monthly date picker, a
' weekly grid cell, or today. Layout and window sizes are saved and restored through
' ReadIni/WriteIni under the "fsched" section. The Shown handler sets Main_Load, which SizeChanged
' checks before saving sizes. It then checks the backup folder, shows any pending alert with
' sound, and reads T_Option2 to decide whether to call FtpDown.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When checked, the two splitters become side by side and each splitter distance is its stored
    ''' percentage of the width; otherwise they are stacked and the percentage applies to the
    ''' height. For example, a width of 800 with a stored "30" gives 800*30/100 = 240. Panel1 is
    ''' hidden and im_가로세로전환 is set while the switch is in progress.
    ''' </summary>
    Private Sub Mnu가로방향_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu가로방향.Click

        Try
            im_가로세로전환 = True

            frmDaily.Panel1.Visible = False

            If Mnu가로방향.Checked Then


                ' If reading or applying the stored percentage raises, for example because the
                ' result is outside the splitter's allowed range, the catch falls back to half and
                ' writes "50" back, so later switches start from a usable value.
                Try
                    frmDaily.Spc2.Orientation = Orientation.Vertical
                    frmDaily.Spc3.Orientation = Orientation.Vertical
                    frmDaily.Spc2.SplitterDistance = frmDaily.Spc2.Width * Val(ReadIni(IniFileName, "fsched", "strSpc2넓이", "50")) / 100
                    frmDaily.Spc3.SplitterDistance = frmDaily.Spc3.Width * Val(ReadIni(IniFileName, "fsched", "strSpc3넓이", "50")) / 100

                Catch ex As Exception
                    frmDaily.Spc2.Orientation = Orientation.Vertical
                    frmDaily.Spc3.Orientation = Orientation.Vertical
                    frmDaily.Spc2.SplitterDistance = frmDaily.Spc2.Width * 50 / 100
                    frmDaily.Spc3.SplitterDistance = frmDaily.Spc3.Width * 50 / 100

                    WriteIni(IniFileName, "fsched", "strSpc2넓이", "50")
                    WriteIni(IniFileName, "fsched", "strSpc3넓이", "50")
                End Try

            Else

                Try
                    frmDaily.Spc2.Orientation = Orientation.Horizontal
                    frmDaily.Spc3.Orientation = Orientation.Horizontal
                    frmDaily.Spc2.SplitterDistance = frmDaily.Spc2.Height * Val(ReadIni(IniFileName, "fsched", "strSpc2높이", "50")) / 100
                    frmDaily.Spc3.SplitterDistance = frmDaily.Spc3.Height * Val(ReadIni(IniFileName, "fsched", "strSpc3높이", "50")) / 100

                Catch ex As Exception
                    frmDaily.Spc2.SplitterDistance = frmDaily.Spc2.Height * 50 / 100
                    frmDaily.Spc3.SplitterDistance = frmDaily.Spc3.Height * 50 / 100
                    frmDaily.Spc2.Orientation = Orientation.Horizontal
                    frmDaily.Spc3.Orientation = Orientation.Horizontal

                    WriteIni(IniFileName, "fsched", "strSpc2높이", "50")
                    WriteIni(IniFileName, "fsched", "strSpc3높이", "50")
                End Try

            End If

            If Mnu가로방향.Checked Then
                'strSpc세로값 : 1 : 세로방향, "0" : 가로방향
                WriteIni(IniFileName, "fsched", "strSpc세로", "0")
            Else
                WriteIni(IniFileName, "fsched", "strSpc세로", "1")
            End If

            ' The flag is cleared and Panel1 shown again only after both splitters have their
            ' final orientation and distance.
            im_가로세로전환 = False
            frmDaily.Panel1.Visible = True
        Catch ex As Exception
            frmDaily.Panel1.Visible = True
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the holiday dialog modally; nothing is passed in or read back.
    ''' </summary>
    Private Sub MMnu특기관리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu특기관리.Click
        frmHoliday.ShowDialog()
    End Sub

    ''' <summary>
    ''' Picks the start date for the new task from the active MDI child. Any exception, including
    ''' one from reading the weekly grid, is shown in a message box and the task dialog is not
    ''' opened.
    ''' </summary>
    Private Sub MMnu일정추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu일정추가.Click
        Try
            Dim frm As System.Windows.Forms.Form
            Dim selDay As Date

            frm = Me.ActiveMdiChild

            If frm.Name = "frmDaily" Then
                selDay = frmDaily.MCalen.SelectionStart.Date
            ElseIf frm.Name = "frmMonthly" Then
                selDay = frmMonthly.DtpMdate.Value
            ElseIf frm.Name = "frmWeekly" Then
                Dim strWeekDay As String
                ' Cell (5,0) of the weekly grid holds a compact date string. Characters 1–4, 5–6
                ' and 7–8 are joined with hyphens (YYYYMMDD becomes YYYY-MM-DD) so CDate can parse
                ' it.
                strWeekDay = Trim(frmWeekly.SelectedGrid(5, 0).Value)
                selDay = CDate(Mid(strWeekDay, 1, 4) & "-" & Mid(strWeekDay, 5, 2) & "-" & Mid(strWeekDay, 7, 2))
            ElseIf frm.Name = "frmFind" Then
                selDay = Now.Date
            End If
            frmTaskadd.ShowDialog(Me, "", "", "", selDay)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub MMnu추진추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu추진추가.Click
        frmTodoadd.ShowDialog(Me, False, "")
    End Sub

    Private Sub Mnuabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnuabout.Click
        ' The second argument is the caption or mode string the about dialog receives.
        frmAbout.ShowDialog(Me, "정보")
    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    ''' <summary>
    ''' Startup work runs only when Bln_DB처음연결 is true; otherwise the handler returns before setting
    ''' Main_Load, so SizeChanged never saves window sizes.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown


        Dim strFtp다운여부 As String = "0"
        If Not Bln_DB처음연결 Then Exit Sub

        Main_Load = True
        Me.Visible = True

        Try
            ' Null characters are removed from the INI value before the existence check, so they
            ' cannot make a real folder look missing. A missing folder shows an explanation first
            ' and then opens the option dialog.
            If Not My.Computer.FileSystem.DirectoryExists(ReadIni(IniFileName, "fsched", "str자동백업폴더", "").Replace(Chr(0), "")) Then
                MsgBox("현재 설정된 자동백업폴더 : [" & ReadIni(IniFileName, "fsched", "str자동백업폴더", "").Replace(Chr(0), "") & "]는 존재하지 않는 폴더 입니다." & vbCrLf & vbCrLf & _
                "잠시후 뜨는 [옵션]화면에서 정상적인 자동백업폴더를 입력해주세요." & vbCrLf & vbCrLf & _
                "자동백업은 프리스케줄러 종료시 D드라이브 등 안전한 곳에 자동으로 백업받는 기능입니다.")

                frmOption.ShowDialog(Me, 2)
            End If

            '특기사항 알림
            If Trim(msg특기사항알림) <> "" And Not bln특기사항알림 Then
                Dim Dr As OleDb.OleDbDataReader
                Dim 알람소리 As String = ""
                Dim 알람울림모드 As String = ""

                '알람소리 불러오기
                Dr = db.ExecuteReader("Select f_알람울림모드, f_특기알람기본소리 from T_Option")
                If Dr.Read Then
                    알람울림모드 = Dr.Item("f_알람울림모드")

                    If Strings.Left(Dr.Item("f_특기알람기본소리"), 4) = "기본파일" Then
                        알람소리 = My.Application.Info.DirectoryPath & "\bell_t.wav"
                    Else
                        알람소리 = Dr.Item("f_특기알람기본소리")
                    End If
                End If
                Dr.Close()

                ' No sound plays when its file is missing, as when T_Option has no row. Mode "1" plays
                ' it once; any other value loops it until Audio.Stop runs after the message box closes.
                If 알람소리 = "" OrElse Not My.Computer.FileSystem.FileExists(알람소리) Then
                ElseIf 알람울림모드 = "1" Then
                    My.Computer.Audio.Play(알람소리, AudioPlayMode.Background)
                Else
                    My.Computer.Audio.Play(알람소리, AudioPlayMode.BackgroundLoop)
                End If

                ' A header and today's year, month and day are placed before the message. The
                ' numbers are not zero-padded, so month 3 appears as "3".
                msg특기사항알림 = "【 특기사항 알림입니다 】" & vbCrLf & Now.Date.Year & "." & Now.Date.Month & "." & Now.Date.Day & vbCrLf & msg특기사항알림
                MsgBox(msg특기사항알림)
                msg특기사항알림 = ""
                bln특기사항알림 = True
                My.Computer.Audio.Stop()
            End If

            '옵션 - 자동 ftp 업다운 시행 여부 확인
            Dim Dr_Option2 As OleDb.OleDbDataReader

            ' The f_ftp포트 column of the first T_Option2 row acts as the auto-download switch here:
            ' only "1" triggers FtpDown. If there is no row, the default "0" is kept.
            Dr_Option2 = db.ExecuteReader("Select f_ftp포트 from T_Option2")
            If Dr_Option2.Read Then
                strFtp다운여부 = Trim(Dr_Option2.Item("f_ftp포트"))
            End If
            Dr_Option2.Close()

            If strFtp다운여부 = "1" Then
                FtpDown() '데이터 업다운 체크 후 FTP 다운로드
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' The link label is kept 10 pixels from the right edge on every size change, even before
    ''' startup has finished.
    ''' </summary>
    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        lblLink2.Left = Me.Width - lblLink2.Width - 10

        If Not Main_Load Then Exit Sub

        ' Only the Normal state is saved, so minimizing or maximizing never overwrites the
        ' restored window dimensions.
        If Me.WindowState = FormWindowState.Minimized Then
        ElseIf Me.WindowState = FormWindowState.Maximized Then

        ElseIf Me.WindowState = FormWindowState.Normal Then
            WriteIni(IniFileName, "fsched", "PgmWidth", Me.Width)
            WriteIni(IniFileName, "fsched", "PgmHieght", Me.Height)
        End If
    End Sub

    Private Sub 통합검색ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 통합검색ToolStripMenuItem.Click
        Go통합검색()
    End Sub

    Private Sub TSlblLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSlblLink.Click
        Process_Start_Link("http://www.belmetra.example")
    End Sub

    ''' <summary>
    ''' Uses the same date choice as task adding, but falls back to today when there is no active
    ''' child, when the child is unknown, or when the weekly grid cannot be parsed.
    ''' </summary>
    Private Sub MMnu일메모_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu일메모.Click
        Dim frm As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim SelDay As Date

        If frm Is Nothing Then
            SelDay = Now.Date
        ElseIf frm.Name = "frmDaily" Then
            SelDay = frmDaily.MCalen.SelectionStart.Date
        ElseIf frm.Name = "frmMonthly" Then
            SelDay = frmMonthly.DtpMdate.Value
        ElseIf frm.Name = "frmWeekly" Then
            Try
                Dim strWeekDay As String
                strWeekDay = Trim(frmWeekly.SelectedGrid(5, 0).Value)
                SelDay = CDate(Mid(strWeekDay, 1, 4) & "-" & Mid(strWeekDay, 5, 2) & "-" & Mid(strWeekDay, 7, 2))
            Catch ex As Exception
                SelDay = Now.Date
            End Try
        ElseIf frm.Name = "frmFind" Then
            SelDay = Now.Date
        Else
            SelDay = Now.Date
        End If


        ' One frmDayMemo instance serves both memo kinds, and its Text tells which kind is open.
        ' If it is already open as the other kind, a warning is shown and the existing window is
        ' brought forward instead of being reopened.
        If frmDayMemo.Visible Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "일메모", SelDay)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the day memo handler, but opens or checks the form in "월메모" mode. The warning text
    ''' shown is the same one the day memo handler uses.
    ''' </summary>
    Private Sub MMnu월메모_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu월메모.Click

        Dim frm As System.Windows.Forms.Form = Me.ActiveMdiChild
        Dim SelDay As Date

        If frm Is Nothing Then
            SelDay = Now.Date
        ElseIf frm.Name = "frmDaily" Then
            SelDay = frmDaily.MCalen.SelectionStart.Date
        ElseIf frm.Name = "frmMonthly" Then
            SelDay = frmMonthly.DtpMdate.Value
        ElseIf frm.Name = "frmWeekly" Then
            Try
                Dim strWeekDay As String
                strWeekDay = Trim(frmWeekly.SelectedGrid(5, 0).Value)
                SelDay = CDate(Mid(strWeekDay, 1, 4) & "-" & Mid(strWeekDay, 5, 2) & "-" & Mid(strWeekDay, 7, 2))
            Catch ex As Exception
                SelDay = Now.Date
            End Try
        ElseIf frm.Name = "frmFind" Then
            SelDay = Now.Date
        Else
            SelDay = Now.Date
        End If


        If frmDayMemo.Visible Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", SelDay)
        End If
    End Sub

    Private Sub TbtnAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtnAlarm.Click
        ' This toolbar button and the daily-alarm menu item open the same dialog.
        frmmailalarm.ShowDialog()
    End Sub

    Private Sub TbtnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbtnBackup.Click
        ' The string argument selects the backup dialog's mode. The toolbar button and the backup
        ' menu item both pass "백업"; the restore menu item passes "복구".
        frmBackup.ShowDialog(Me, "백업")
    End Sub

    Private Sub MMnu매일의알람_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu매일의알람.Click
        frmmailalarm.ShowDialog()
    End Sub

    Private Sub MMnu자료백업_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu자료백업.Click
        frmBackup.ShowDialog(Me, "백업")
    End Sub

    Private Sub MMnu자료복구_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu자료복구.Click
        frmBackup.ShowDialog(Me, "복구")
    End Sub

    Private Sub Mnu도움말_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu도움말.Click
        Dim ShellID As Integer

        ' Asks explorer to open the help page, which hands it to the system's default handler.
        ShellID = Shell("explorer ""http://belmetra.example/bbs/board.php?bo_table=help""", vbNormalFocus)
    End Sub

    Private Sub MMnu인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu인쇄.Click
        ' The print menu item and the print toolbar button both open the same dialog.
        frmPrint.ShowDialog()
    End Sub

    Private Sub Tbtn인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbtn인쇄.Click
        frmPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs the shutdown routine, closes the database if it is open, and disposes the tray icon
    ''' before End stops the process at once. The Catch also calls End, so the program exits even if
    ''' a shutdown step raises.
    ''' </summary>
    Private Sub Ctmnu종료_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ctmnu종료.Click
        Try

            Main종료시실행()
            If Db_Open_Plag Then DbClose()
            Nficon.Dispose()
            End
        Catch ex As Exception
            End
        End Try
    End Sub

    Private Sub Ctmnu숨기기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ctmnu숨기기.Click
        ' Hiding leaves the process running. The tray menu's show command, NFShow, brings the
        ' window back; the tray menu item and toolbar button below hide it the same way.
        Me.Hide()
    End Sub

    Private Sub Ctmnu보이기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ctmnu보이기.Click
        NFShow()
    End Sub

    Private Sub tbtn주소록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn주소록.Click
        Show주소록()
    End Sub

    Private Sub tbtn메모관리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn메모관리.Click
        Show메모관리()
    End Sub

    Private Sub Mnu트레이_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu트레이.Click
        Me.Hide()
    End Sub

    Private Sub tbtn트레이_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtn트레이.Click
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Reads the FTP address, folder, user and password from the first T_Option2 row, and the
    ''' f_프로그램종료일자 value from T_Option. It then opens the transfer form in "전송" mode. An empty
    ''' string fills the password slot that FtpDown fills with f_비번. Fields stay empty when a table
    ''' has no row.
    ''' </summary>
    Private Sub FtpUp()

        Dim strFtp주소 As String = ""
        Dim strFtp저장폴더 As String = ""
        Dim strFtpUserID As String = ""
        Dim strFtpUserPW As String = ""
        Dim ftpcn As OleDb.OleDbDataReader
        Dim strOption2종료일자 As String = ""

        ftpcn = db.ExecuteReader("Select * from T_Option2")

        If ftpcn.Read Then
            strFtp주소 = Trim(ftpcn.Item("f_ftp주소"))
            strFtp저장폴더 = Trim(ftpcn.Item("f_ftp저장폴더"))
            strFtpUserID = Trim(ftpcn.Item("f_ftp사용자id"))
            strFtpUserPW = Trim(ftpcn.Item("f_ftp비번"))
        End If
        ftpcn.Close()

        ftpcn = db.ExecuteReader("Select f_프로그램종료일자 from T_Option")
        If ftpcn.Read Then
            strOption2종료일자 = Trim(ftpcn.Item("f_프로그램종료일자"))
        End If
        ftpcn.Close()

        '자료전송 폼
        frmFtp.ShowDialog(Me, "전송", strOption2종료일자, "", strFtp주소, strFtp저장폴더, strFtpUserID, strFtpUserPW)
    End Sub

    ''' <summary>
    ''' Same reads as FtpUp, plus f_비번 from T_Option, passed to the transfer form in "다운" mode. This
    ''' method is called from the Shown handler when the auto-download switch is "1".
    ''' </summary>
    Private Sub FtpDown()
        Dim ftpcn As OleDb.OleDbDataReader
        Dim strFtp주소 As String = ""
        Dim strFtp저장폴더 As String = ""
        Dim strFtpUserID As String = ""
        Dim strFtpUserPW As String = ""
        Dim strOption2종료일자 As String = ""
        Dim strOption2비번 As String = ""

        ftpcn = db.ExecuteReader("Select * from T_Option2")
        If ftpcn.Read Then
            strFtp주소 = Trim(ftpcn.Item("f_ftp주소"))
            strFtp저장폴더 = Trim(ftpcn.Item("f_ftp저장폴더"))
            strFtpUserID = Trim(ftpcn.Item("f_ftp사용자id"))
            strFtpUserPW = Trim(ftpcn.Item("f_ftp비번"))
        End If
        ftpcn.Close()

        ftpcn = db.ExecuteReader("Select f_프로그램종료일자,f_비번 from T_Option")
        If ftpcn.Read Then
            strOption2종료일자 = Trim(ftpcn.Item("f_프로그램종료일자"))
            strOption2비번 = Trim(ftpcn.Item("f_비번"))
        End If
        ftpcn.Close()

        frmFtp.ShowDialog(Me, "다운", strOption2종료일자, strOption2비번, strFtp주소, strFtp저장폴더, strFtpUserID, strFtpUserPW)
    End Sub


    ''' <summary>
    ''' Moves the active view to today. The search form and the case with no active child are
    ''' ignored. The daily and weekly views set their calendar directly, while the monthly view uses
    ''' its own Move오늘.
    ''' </summary>
    Private Sub MnuD오늘이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuD오늘이동.Click
        Dim frm As System.Windows.Forms.Form = Me.ActiveMdiChild
        If frm Is Nothing Then Exit Sub

        If ActiveMdiChild.Name = "frmFind" Then
            Exit Sub
        ElseIf ActiveMdiChild.Name = "frmDaily" Then
            frmDaily.MCalen.SetDate(Now.Date)
        ElseIf ActiveMdiChild.Name = "frmWeekly" Then
            frmWeekly.WeekCalen.SetDate(Now.Date)
        ElseIf ActiveMdiChild.Name = "frmMonthly" Then
            frmMonthly.Move오늘()
        End If
    End Sub

    ''' <summary>
    ''' Moves back one month from the calendar's selection start. DateAdd keeps the day where
    ''' possible and clamps it to the last day of a shorter month, so day 31 becomes 30, 29 or 28.
    ''' </summary>
    Private Sub MnuD이전달이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuD이전달이동.Click
        Dim frm As System.Windows.Forms.Form = Me.ActiveMdiChild
        If frm Is Nothing Then Exit Sub

        If ActiveMdiChild.Name = "frmFind" Then
            Exit Sub
        ElseIf ActiveMdiChild.Name = "frmDaily" Then
            frmDaily.MCalen.SetDate(DateAdd(DateInterval.Month, -1, frmDaily.MCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "frmWeekly" Then
            frmWeekly.WeekCalen.SetDate(DateAdd(DateInterval.Month, -1, frmWeekly.WeekCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "frmMonthly" Then
            frmMonthly.Move이전달()
        End If
    End Sub

    ''' <summary>
    ''' Moves forward one month, with the same clamping of the day; the monthly view uses its own
    ''' Move다음달 instead.
    ''' </summary>
    Private Sub MnuD다음달이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuD다음달이동.Click
        Dim frm As System.Windows.Forms.Form = Me.ActiveMdiChild
        If frm Is Nothing Then Exit Sub

        If ActiveMdiChild.Name = "frmFind" Then
            Exit Sub
        ElseIf ActiveMdiChild.Name = "frmDaily" Then
            frmDaily.MCalen.SetDate(DateAdd(DateInterval.Month, 1, frmDaily.MCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "frmWeekly" Then
            frmWeekly.WeekCalen.SetDate(DateAdd(DateInterval.Month, 1, frmWeekly.WeekCalen.SelectionStart))
        ElseIf ActiveMdiChild.Name = "frmMonthly" Then
            frmMonthly.Move다음달()
        End If
    End Sub
End Class
