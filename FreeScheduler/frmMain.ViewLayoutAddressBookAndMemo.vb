' Handles menu, tray-menu and link-label events for the main MDI form. Year buttons move the
' active daily, weekly or monthly child one year back or forward. The view handlers rearrange
' frmDaily's three split containers and store splitter positions as percentages in the INI file
' under section fsched, so the restore and reset handlers share the same keys. The address book
' and memo windows are gated by flags and a password read from T_Option and T_Option2, and
' frmLogin reports success through the shared blnPass_Plag flag. Switching to data file 1 closes
' every child form, ends the current database session, rebuilds both connection strings and calls
' MainSijak to start again.
Imports System.Data.OleDb
Imports ADOX 'MsAccess의 아이디! 비밀번호를 변경할때 사용합니다

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '이전해 이동
    Private Sub MnuD이전해이동_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuD이전해이동.Click
        '이동일자 만큼 이동한다.

        Dim frm As Form = ActiveMdiChild
        ' With no MDI child open there is nothing to move, so the handler returns before any child
        ' form is touched.
        If frm Is Nothing Then Exit Sub

        ' An active frmFind matches this branch and does nothing, so the find window is left
        ' unchanged.
        If ActiveMdiChild.Name = "frmFind" Then
        ElseIf ActiveMdiChild.Name = "frmDaily" Then

            ' DateAdd keeps month and day where it can and clamps otherwise, so 2024-02-29 becomes
            ' 2023-02-28. SetDate then moves the calendar's selection to that date.
            frmDaily.MCalen.SetDate(DateAdd(DateInterval.Year, -1, frmDaily.MCalen.SelectionStart))

        ElseIf ActiveMdiChild.Name = "frmWeekly" Then

            frmWeekly.WeekCalen.SetDate(DateAdd(DateInterval.Year, -1, frmWeekly.WeekCalen.SelectionStart))

        ElseIf ActiveMdiChild.Name = "frmMonthly" Then

            ' The monthly view does its own year step through its Move이전해 method instead of a
            ' calendar SetDate call.
            frmMonthly.Move이전해()

        End If


    End Sub

    ''' <summary>
    ''' Mirrors the previous-year handler with +1 years, dispatching on the active child's Name in
    ''' the same order.
    ''' </summary>
    Private Sub MnuD다음해이동_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuD다음해이동.Click
        '이동일자 만큼 이동한다.

        Dim frm As Form = ActiveMdiChild
        If frm Is Nothing Then Exit Sub

        If ActiveMdiChild.Name = "frmFind" Then
        ElseIf ActiveMdiChild.Name = "frmDaily" Then

            ' Same clamping as the backward step: 2024-02-29 plus one year gives 2025-02-28.
            frmDaily.MCalen.SetDate(DateAdd(DateInterval.Year, 1, frmDaily.MCalen.SelectionStart))

        ElseIf ActiveMdiChild.Name = "frmWeekly" Then

            frmWeekly.WeekCalen.SetDate(DateAdd(DateInterval.Year, 1, frmWeekly.WeekCalen.SelectionStart))

        ElseIf ActiveMdiChild.Name = "frmMonthly" Then

            frmMonthly.Move다음해()

        End If


    End Sub




#Region "----- 메뉴 보기 -------"

    Private Sub lblLink2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblLink2.LinkClicked
        ' Hands the homepage address to Process_Start_Link, the same helper that opens the phrase
        ' file further down.
        Process_Start_Link("http://www.homepage.example")
    End Sub

    ''' <summary>
    ''' The handler tests Checked as it is when this code runs. False shows the toolbar and hides
    ''' the link label, and True does the reverse, so exactly one of the two is visible.
    ''' </summary>
    Private Sub Mnu툴바숨기기_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu툴바숨기기.Click
        '툴바
        If Mnu툴바숨기기.Checked = False Then
            ToolStrip.Visible = True
            WriteIni(IniFileName, "fsched", "bnl메인툴바숨기기", "True")
            lblLink2.Visible = False
        Else
            ToolStrip.Visible = False
            WriteIni(IniFileName, "fsched", "bnl메인툴바숨기기", "False")
            lblLink2.Visible = True
        End If
        ' This last write stores the menu's Checked value under the same key, replacing whatever
        ' the branch above just wrote.
        WriteIni(IniFileName, "fsched", "bnl메인툴바숨기기", Mnu툴바숨기기.Checked)
    End Sub

#End Region


#Region "----- 트레이 메뉴 이벤트 ----"

    Private Sub CtMenu_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CtMenu.Opening

    End Sub

#End Region


#Region "----- 보기 메뉴 ---------------"
    Private Sub Mnu이전데이타_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이전데이타.Click
    End Sub

    ''' <summary>
    ''' Shared by the main menu item and its tMnu counterpart. Moving Spc2's splitter to the
    ''' container's full width gives the space to Spc2's first panel.
    ''' </summary>
    Private Sub Mnu특기사항만_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu특기사항만.Click, tMnu특기사항만.Click

        Try
            ' The flag is raised before the splitters move and is not lowered again in this
            ' handler. Any exception from setting the distance is swallowed by the empty Catch.
            iM_선택사항보기 = True

            frmDaily.Spc2.SplitterDistance = frmDaily.Spc2.Width

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Mnu일정만_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정만.Click, tMnu일정만.Click

        Try
            iM_선택사항보기 = True

            ' Spc2's splitter goes to 0 and Spc3's to its full width, which leaves Spc3's first
            ' panel as the visible area.
            frmDaily.Spc2.SplitterDistance = 0
            frmDaily.Spc3.SplitterDistance = frmDaily.Spc3.Width

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Mnu추진사항만_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu추진사항만.Click, tMnu추진사항만.Click
        Try
            iM_선택사항보기 = True

            ' Both splitters go to 0, which gives the space to Spc3's second panel.
            frmDaily.Spc2.SplitterDistance = 0
            frmDaily.Spc3.SplitterDistance = 0
        Catch ex As Exception
        End Try


    End Sub


    '처음화면
    Private Sub Mnu화면복귀_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu화면복귀.Click, tMnu화면복귀.Click
        '화면배율을 복귀한다.

        Try
            ' Re-applies the saved layout. Spc1 takes an absolute height (default 200), while Spc2
            ' and Spc3 take percentages of their current size. The flag is raised for the whole
            ' rebuild and lowered on both exits.
            iM_선택사항보기 = True
            Dim li_y As Integer = Val(ReadIni(IniFileName, _
                        "fsched", "strSpc1높이", "200"))
            frmDaily.Spc1.SplitterDistance = li_y

            ' The strSpc세로 value "1" (the default) selects horizontal splitters sized by the 높이
            ' keys. Any other value selects vertical splitters sized by the 넓이 keys.
            If Trim(ReadIni(IniFileName, "fsched", "strSpc세로", "1")) = "1" Then

                Try
                    frmDaily.Spc2.Orientation = System.Windows.Forms.Orientation.Horizontal
                    frmDaily.Spc3.Orientation = System.Windows.Forms.Orientation.Horizontal
                    ' Example: Spc2 height 400 with a stored 29.1 gives 116.4, which is converted
                    ' to a whole-pixel distance when assigned.
                    frmDaily.Spc2.SplitterDistance = CDbl(frmDaily.Spc2.Height) * Val(ReadIni(IniFileName,
             "fsched", "strSpc2높이", "50")) / 100
                    frmDaily.Spc3.SplitterDistance = CDbl(frmDaily.Spc3.Height) * Val(ReadIni(IniFileName,
            "fsched", "strSpc3높이", "50")) / 100
                Catch ex As Exception
                    ' Fallback when a saved value cannot be applied: split both containers at half
                    ' and write "50" back, so the next restore reads the same values.
                    frmDaily.Spc2.SplitterDistance = frmDaily.Spc2.Height * 50 / 100
                    frmDaily.Spc3.SplitterDistance = frmDaily.Spc3.Height * 50 / 100
                    frmDaily.Spc2.Orientation = System.Windows.Forms.Orientation.Horizontal
                    frmDaily.Spc3.Orientation = System.Windows.Forms.Orientation.Horizontal
                    WriteIni(IniFileName,
             "fsched", "strSpc2높이", "50")
                    WriteIni(IniFileName,
            "fsched", "strSpc3높이", "50")
                End Try
            Else
                Try
                    frmDaily.Spc2.Orientation = System.Windows.Forms.Orientation.Vertical
                    frmDaily.Spc3.Orientation = System.Windows.Forms.Orientation.Vertical
                    ' Vertical case, the same arithmetic on widths. For example, width 800 with a
                    ' stored 27.22 gives about 217 pixels.
                    frmDaily.Spc2.SplitterDistance = CDbl(frmDaily.Spc2.Width) * Val(ReadIni(IniFileName, _
            "fsched", "strSpc2넓이", "50")) / 100
                    frmDaily.Spc3.SplitterDistance = CDbl(frmDaily.Spc3.Width) * Val(ReadIni(IniFileName, _
           "fsched", "strSpc3넓이", "50")) / 100
                Catch ex As Exception
                    frmDaily.Spc2.SplitterDistance = frmDaily.Spc2.Width * 50 / 100
                    frmDaily.Spc3.SplitterDistance = frmDaily.Spc3.Width * 50 / 100
                    frmDaily.Spc2.Orientation = System.Windows.Forms.Orientation.Vertical
                    frmDaily.Spc3.Orientation = System.Windows.Forms.Orientation.Vertical
                    WriteIni(IniFileName, "fsched", "strSpc2넓이", "50")
                    WriteIni(IniFileName, "fsched", "strSpc3넓이", "50")
                End Try
            End If
            iM_선택사항보기 = False
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here, so an outer failure
            ' is shown to the user before the flag is cleared.
            MsgBox(Err.Description)
            iM_선택사항보기 = False
        End Try

    End Sub

    ''' <summary>
    ''' Resets the daily layout to fixed percentages and saves them under the same keys Mnu화면복귀
    ''' reads, so a later restore reproduces this layout. Unlike the restore handler, it has no Try.
    ''' </summary>
    Private Sub Mnu일별넓이초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일별넓이초기화.Click
        iM_선택사항보기 = True

        Dim li_y As Integer = Val(ReadIni(IniFileName, _
                "fsched", "strSpc1높이", "200"))
        frmDaily.Spc1.SplitterDistance = li_y

        If Trim(ReadIni(IniFileName, "fsched", "strSpc세로", "1")) = "1" Then
            ' Distances are set before the orientation changes, so they are computed from the
            ' height the containers have at that moment.
            frmDaily.Spc2.SplitterDistance = CDbl(frmDaily.Spc2.Height) * 29.1 / 100
            frmDaily.Spc3.SplitterDistance = CDbl(frmDaily.Spc3.Height) * 48.25 / 100
            frmDaily.Spc2.Orientation = System.Windows.Forms.Orientation.Horizontal
            frmDaily.Spc3.Orientation = System.Windows.Forms.Orientation.Horizontal
            WriteIni(IniFileName, "fsched", "strSpc2높이", "29.1")
            WriteIni(IniFileName, "fsched", "strSpc3높이", "48.25")
        Else
            ' Vertical defaults: 27.22% of Spc2's width and 54.77% of Spc3's width, saved right
            ' below.
            frmDaily.Spc2.SplitterDistance = CDbl(frmDaily.Spc2.Width) * 27.22 / 100
            frmDaily.Spc3.SplitterDistance = CDbl(frmDaily.Spc3.Width) * 54.77 / 100
            frmDaily.Spc2.Orientation = System.Windows.Forms.Orientation.Vertical
            frmDaily.Spc3.Orientation = System.Windows.Forms.Orientation.Vertical
            WriteIni(IniFileName, "fsched", "strSpc2넓이", "27.22")
            WriteIni(IniFileName, "fsched", "strSpc3넓이", "54.77")
        End If

        iM_선택사항보기 = False


    End Sub

#End Region


#Region "------ 도구  ᆞᆞ"

    Private Sub Mnu경구편집_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu경구편집.Click
        sub경구편집()
    End Sub

    Private Sub sub경구편집()
        Try
            ' Opens phrase.txt in the application folder through Process_Start_Link. Any exception
            ' is shown in a warning box titled with this form's caption.
            Process_Start_Link(My.Application.Info.DirectoryPath + "\phrase.txt")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


#End Region


#Region "----- 도움말 --- "

    Private Sub Mnu기부안내_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu후원안내.Click
        ' Shows frmAbout modally with this form as owner and passes the "후원" text as an extra
        ' argument.
        frmAbout.ShowDialog(Me, "후원")
    End Sub

#End Region


#Region "------- 주소록, 메모관리 ---------"


    Private Sub Mnu주소록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu주소록.Click
        Show주소록()
    End Sub


    Private Sub Mnu메모관리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu메모관리.Click
        Show메모관리()
    End Sub

    ''' <summary>
    ''' Decides whether the address book opens without a login. The database is opened first if
    ''' needed. Only the first row of each option table is read; if a table has no rows, its value
    ''' stays "".
    ''' </summary>
    Private Sub Show주소록()
        Dim rsn As OleDbDataReader
        Dim strOldPass As String
        Dim strOldPass3 As String
        strOldPass3 = ""

        strOldPass = ""
        '자료파일 열기
        If Db_Open_Plag = False Then Call DbOpen()

        '< 인증번호 체크 >
        rsn = db.ExecuteReader("Select f_비번 from T_Option")
        If rsn.Read = True Then
            strOldPass = Trim(rsn("f_비번"))
        End If
        rsn.Close()

        rsn = db.ExecuteReader("Select f_명함열람확인 from T_Option2")
        If rsn.Read = True Then
            strOldPass3 = Trim(rsn("f_명함열람확인"))
        End If
        rsn.Close()

        ' An access flag of "0" skips the password entirely. An empty string does not count as "0"
        ' and falls through to the password check.
        If Trim(strOldPass3) = "0" Then
            If frmJusoMain.Visible Then
                frmJusoMain.Activate()
            Else
                frmJusoMain.Show()
            End If
            Exit Sub
        End If

        ' With no password stored, the window opens directly. A window that is already visible is
        ' activated instead of shown a second time.
        If Trim(strOldPass) = "" Then
            If frmJusoMain.Visible Then
                frmJusoMain.Activate()
            Else
                frmJusoMain.Show()
            End If
        Else
            ' The flag is cleared before the modal login, so a True left over from an earlier
            ' login cannot open the window. Only frmLogin setting it to True lets the window open.
            blnPass_Plag = False
            frmLogin.ShowDialog(Me, strOldPass, "tray")
            If blnPass_Plag = True Then
                If frmJusoMain.Visible Then
                    frmJusoMain.Activate()
                Else
                    frmJusoMain.Show()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same gate as Show주소록, but it reads the memo access flag f_메모열람확인 from T_Option2 and opens
    ''' frmMemo.
    ''' </summary>
    Private Sub Show메모관리()
        Dim rsn As OleDbDataReader
        Dim strOldPass3 As String
        Dim strOldPass As String
        strOldPass3 = ""
        strOldPass = ""

        '자료파일 열기
        If Db_Open_Plag = False Then Call DbOpen()

        '< 인증번호 체크 >
        rsn = db.ExecuteReader("Select f_비번 from T_Option")
        If rsn.Read = True Then
            strOldPass = Trim(rsn("f_비번"))
        End If
        rsn.Close()

        rsn = db.ExecuteReader("Select f_메모열람확인 from T_Option2")
        If rsn.Read = True Then
            strOldPass3 = Trim(rsn("f_메모열람확인"))
        End If
        rsn.Close()

        ' "0" opens the memo window without asking for the password.
        If Trim(strOldPass3) = "0" Then
            If frmMemo.Visible Then
                frmMemo.Activate()
            Else
                frmMemo.Show()
            End If
            Exit Sub
        End If

        If Trim(strOldPass) = "" Then
            If frmMemo.Visible Then
                frmMemo.Activate()
            Else
                frmMemo.Show()
            End If
        Else
            ' The login is modal, so blnPass_Plag is read only after the dialog closes.
            blnPass_Plag = False
            frmLogin.ShowDialog(Me, strOldPass, "tray")
            If blnPass_Plag = True Then
                If frmMemo.Visible Then
                    frmMemo.Activate()
                Else
                    frmMemo.Show()
                End If
            End If
        End If
    End Sub


#End Region


    Private Sub Mnu빠른날짜이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu빠른날짜이동.Click
        ' Opens the quick date-move dialog modally, with no owner argument.
        frmDateMove.ShowDialog()
    End Sub

    Private Sub FTP자료업로드ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTP자료업로드ToolStripMenuItem.Click
        ' The upload and download menu items only call FtpUp and FtpDown. Any transfer logic and
        ' error reporting live in those routines.
        FtpUp()
    End Sub

    Private Sub FTP자료다운로드ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTP자료다운로드ToolStripMenuItem.Click
        FtpDown()
    End Sub

    ''' <summary>
    ''' Tray entry for the address book. When the main window is visible, it uses the normal Show주소록
    ''' gate.
    ''' </summary>
    Private Sub ctMnu주소록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctMnu주소록.Click
        Try
            If Me.Visible Then
                Show주소록()
            Else
                Dim rsn As OleDbDataReader
                Dim strOldPass As String
                Dim strOldPass3 As String
                strOldPass3 = ""

                strOldPass = ""
                '자료파일 열기
                If Db_Open_Plag = False Then Call DbOpen()

                '< 인증번호 체크 >
                rsn = db.ExecuteReader2("Select f_비번,f_트레이비번 from T_Option")
                If rsn.Read = True Then
                    strOldPass = Trim(rsn("f_비번"))
                    strOldPass3 = Trim(rsn("f_트레이비번"))
                End If
                rsn.Close()
                ' A tray flag of "0" delegates to Show주소록, which still applies its own T_Option2
                ' flag and password check, so a prompt can still appear.
                If Trim(strOldPass3) = "0" Then
                    Show주소록()
                    Exit Sub
                End If
                If Trim(strOldPass) = "" Then
                    Show주소록()
                Else
                    blnPass_Plag = False
                    frmLogin.ShowDialog(Me, strOldPass, "tray")
                    ' After a successful tray login, frmJusoMain is shown directly, without
                    ' Show주소록's checks or its Activate branch.
                    If blnPass_Plag = True Then
                        frmJusoMain.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Tray entry for memos, following the same pattern as ctMnu주소록_Click with frmMemo and
    ''' Show메모관리.
    ''' </summary>
    Private Sub ctMnu메모관리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctMnu메모관리.Click
        Try
            If Me.Visible Then
                Show메모관리()
            Else
                Dim rsn As OleDbDataReader
                Dim strOldPass3 As String
                Dim strOldPass As String
                strOldPass3 = ""
                strOldPass = ""

                '자료파일 열기
                If Db_Open_Plag = False Then Call DbOpen()

                '< 인증번호 체크 >
                rsn = db.ExecuteReader2("Select f_비번,f_트레이비번 from T_Option")
                If rsn.Read = True Then
                    strOldPass = Trim(rsn("f_비번"))
                    strOldPass3 = Trim(rsn("f_트레이비번"))
                End If
                rsn.Close()

                If Trim(strOldPass3) = "0" Then
                    Show메모관리()
                    Exit Sub
                End If
                If Trim(strOldPass) = "" Then
                    Show메모관리()
                Else
                    blnPass_Plag = False
                    frmLogin.ShowDialog(Me, strOldPass, "tray")
                    ' A successful login here calls frmMemo.Show directly, as the address-book
                    ' tray handler does.
                    If blnPass_Plag = True Then
                        frmMemo.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub MMnu자료파일변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu자료파일변경.Click
        frmFileSel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Switches the session to the fsched.mdb file in the application folder. It refuses if that
    ''' file is already active, then asks for confirmation before changing anything.
    ''' </summary>
    Private Sub Mnu자료파일1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMnu자료파일1.Click
        '자료파일1을 선택한다.

        Try
            If Bln_DB처음연결 And MMnu자료파일1.Checked Then
                MsgBox("이미 자료파일1이 실행중입니다.")
                Exit Sub
            End If

            Dim msg As String
            Dim Style, Response As MsgBoxResult
            Style = MsgBoxStyle.YesNo + MsgBoxStyle.Question

            msg = "자료파일 선택은 주의 하셔야 합니다." & vbCrLf & vbCrLf & "현재 실행중인 자료파일이 있다면 종료하고 선택한 자료파일1(프리스케줄러 실행폴더에 있는 파일)을 실행합니다." & vbCrLf & vbCrLf & vbCrLf & "선택하신 자료파일1을 불러오시겠습니까?"

            Response = MsgBox(msg, Style, "확인")
            If Response = MsgBoxResult.No Then
                '아니요를 선택하면
                Exit Sub    ' 프로시저 실행을 종료합니다.
            End If

            ' All child windows close before the database session ends, so none of them is still
            ' using the old connection.
            frmJusoMain.Close()
            frmMemo.Close()
            frmDaily.Close()
            frmWeekly.Close()
            frmMonthly.Close()
            frmFind.Close()

            ' The shutdown routine runs only when a connection was made, and DbClose only when the
            ' open flag is set. The first-connection flag is then cleared.
            If Bln_DB처음연결 Then Main종료시실행()
            If Db_Open_Plag Then Call DbClose()
            Bln_DB처음연결 = False

            ' Menus that need a data file stay disabled until MainSijak runs. If the file check
            ' below fails, they remain disabled.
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

            DbFile_Path = My.Application.Info.DirectoryPath + "\fsched.mdb"

            ' A missing file clears DbFile_Path and stops here, leaving no data file selected.
            If My.Computer.FileSystem.FileExists(DbFile_Path) = False Then
                MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                DbFile_Path = ""
                Exit Sub
            End If

            ' Single quotes in the path are doubled because the path sits inside a quoted Data
            ' Source value. For example, a folder named O'Neil becomes O''Neil. Both connection
            ' strings use the same settings.
            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & _
                    DbFile_Path.Replace("'", "''") & _
                    "' ;Jet OLEDB:Database Password=" & "DB_PASSWORD_PLACEHOLDER" & "; Mode=Share Deny None"

            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & _
                        DbFile_Path.Replace("'", "''") & _
                        "' ;Jet OLEDB:Database Password=" & "DB_PASSWORD_PLACEHOLDER" & "; Mode=Share Deny None"

            ' Only item 1 stays checked, so the menu shows which data file is active, and the
            ' guard at the top of this handler can detect a repeat selection.
            MMnu자료파일1.Checked = True
            MMnu자료파일2.Checked = False
            MMnu자료파일3.Checked = False

            ' MainSijak restarts the application state with the new connection strings. Its
            ' exceptions are shown by the Catch below.
            MainSijak()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
