Imports System.Data.OleDb
Imports System.Net

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The flag stays False until MainSijak has opened the database, and it is set back to
            ' False if the password check there fails.
            Bln_DB처음연결 = False

            ' Every working menu and the toolbar start disabled, and only the end of a successful
            ' MainSijak turns them back on, so any early exit here leaves just the data file
            ' choices usable.
            Me.MMnu인쇄.Enabled = False
            Me.Mnu자료파일압축.Enabled = False
            Me.MMnu자료백업.Enabled = False
            Me.MMnu자료복구.Enabled = False
            Me.Mnu트레이.Enabled = False
            Me.EditMenu.Enabled = False
            Me.ViewMenu.Enabled = False
            Me.ToolsMenu.Enabled = False
            Me.FilterMenu.Enabled = False
            Me.HelpMenu.Enabled = False
            Me.HelpMenu.Enabled = False
            Me.ToolStrip.Enabled = False

            ' Enables only the data file menu items whose file exists, so the user can still
            ' switch to another data file when startup stops below.
            Call Mnu자료파일활성화()

            ' An empty or "1" start setting opens fsched.mdb in the program folder, "2" and "3"
            ' open the paths stored under fsDbPath2 and fsDbPath3, and any other value opens
            ' nothing.
            If ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "" _
                Or ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "1" Then

                DbFile_Path = My.Application.Info.DirectoryPath & "\fsched.mdb"
                ' DbFile_Path is cleared when the file is missing, so no later code sees a path
                ' that does not exist.
                If My.Computer.FileSystem.FileExists(DbFile_Path) = False Then
                    MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                    DbFile_Path = ""
                    Exit Sub
                Else
                    ' The path is wrapped in single quotes, so each quote inside it is doubled,
                    ' for example C:\a'b\fsched.mdb becomes C:\a''b\fsched.mdb. Share Deny None
                    ' lets other processes open the same file at the same time.
                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" _
                        & DbFile_Path.Replace("'", "''") & "' ;" _
                       & "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"
                    ' The second connection string is built exactly like the first, for the same
                    ' file.
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" _
                        & DbFile_Path.Replace("'", "''") & "' ;" _
                       & "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"


                    ' The check mark shows which of the three data files is now in use.
                    Me.MMnu자료파일1.Checked = True
                    Me.MainSijak()
                End If

            ElseIf ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "2" Then

                ' The path is cleared before the check, so a failed check leaves it empty.
                DbFile_Path = ""
                ' Null characters are removed from the stored path before the existence check, and
                ' the same cleaning is repeated when the path is kept.
                If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")) = False Then
                    MsgBox("[자료파일2]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                    Exit Sub
                Else
                    DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")


                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" _
                        & DbFile_Path.Replace("'", "''") & "' ;" _
                       & "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" _
                        & DbFile_Path.Replace("'", "''") & "' ;" _
                       & "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"

                    Me.MMnu자료파일2.Checked = True

                    Me.MainSijak()
                End If

            ElseIf ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "3" Then

                DbFile_Path = ""

                If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")) = False Then
                    MsgBox("[자료파일3]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                    Exit Sub
                Else
                    DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")


                    m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" _
                        & DbFile_Path.Replace("'", "''") & "' ;" _
                       & "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"
                    m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" _
                        & DbFile_Path.Replace("'", "''") & "' ;" _
                       & "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"


                    Me.MMnu자료파일3.Checked = True

                    Me.MainSijak()
                End If

            End If

        Catch ex As Exception
            ' Any failure while choosing the file is only reported, and the menus stay disabled.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub


    ''' <summary>
    ''' Needs m_strConn already built. Reads the options row, may stop for version or password,
    ''' upgrades the data file step by step, then enables the menus and opens the first view.
    ''' </summary>
    Public Sub MainSijak()
        Dim Sql, c, 실행일자 As String
        Dim rs As OleDbDataReader
        Dim TmpInt As Integer

        Dim 첫화면보기 As String
        Dim 암호 As String = ""
        Dim 스케줄러이름 As String = ""
        Dim 마지막알림일 As DateTime
        Dim 마지막알림일long As Short
        Dim 종료일자 As String
        Dim 프로그램버전 As String

        Try
            첫화면보기 = "월별"
            암호 = ""
            종료일자 = ""
            스케줄러이름 = ""
            ' These are the values used when T_Option has no row. Val("") is 0, so an empty c
            ' makes every upgrade step below run.
            c = ""
            프로그램버전 = ""

            ' lblLink2 takes the menu strip colour because it is shown in place of the toolbar
            ' when the toolbar is hidden.
            Me.lblLink2.BackColor = Me.MenuStrip.BackColor

            If Db_Open_Plag = False Then Call DbOpen()

            Bln_DB처음연결 = True

            ' Only the first row of T_Option is read, and it holds all the program options.
            rs = db.ExecuteReader2("Select f_db수정일, f_필터유무,f_첫화면,f_비번,f_스케줄러이름,f_마지막알림일,f_알림실행간격,f_프로그램종료일자,f_프로그램버전 from T_Option")

            If rs.Read Then

                ' Only the first character of f_필터유무 decides the filter state, and "1" gives the
                ' pink, bold 12-point menu.
                If Mid(Trim(rs("f_필터유무")), 1, 1) = "1" Then

                    Me.FilterMenu.Text = "필터ON(&C)"
                    Me.FilterMenu.BackColor = Color.Pink
                    Me.FilterMenu.Font = New Font(Me.FilterMenu.Font.FontFamily, 12.0F, FontStyle.Bold)

                Else
                    Me.FilterMenu.Text = "필터(&C)"
                    Me.FilterMenu.BackColor = Color.Transparent
                    Me.FilterMenu.Font = New Font(Me.FilterMenu.Font.FontFamily, 9.0F, FontStyle.Regular)

                End If

                마지막알림일 = Mid(rs("f_마지막알림일"), 1, 4) & "-" & Mid(rs("f_마지막알림일"), 5, 2) & "-" & Mid(rs("f_마지막알림일"), 7, 2)
                마지막알림일long = DateDiff(DateInterval.Day, 마지막알림일, Now.Date)

                ' f_마지막알림일 is stored as yyyyMMdd and is rebuilt as yyyy-MM-dd before the day
                ' count. For example, a last notice 10 days ago with an interval of 7 gives 10 >=
                ' 7, so Web알림실행 becomes True.
                If 마지막알림일long >= Val(rs("f_알림실행간격")) Then
                    Me.Web알림실행 = True
                Else
                    Me.Web알림실행 = False
                End If

                종료일자 = rs("f_프로그램종료일자")
                암호 = Trim(rs("f_비번"))

                첫화면보기 = Trim(rs("f_첫화면"))
                스케줄러이름 = rs("f_스케줄러이름")

                ' c holds the data file's revision mark as yyyyMMdd text, and it drives the
                ' upgrade steps below.
                c = Trim(rs("f_db수정일"))
                프로그램버전 = rs("f_프로그램버전")

            End If
            ' The reader is closed before any other command runs on the connection.
            rs.Close()

            ' Both versions are strings, so they are compared character by character. A data file
            ' stamped higher than this program stops the application at once through End.
            If 프로그램버전 > imVersion Then
                MsgBox("현재 실행한 프리스케줄러 프로그램 버전이 프리스케줄러 자료파일 버전보다 낮아 실행할 수 없습니다." & vbCrLf & vbCrLf & _
                           "프리스케줄러 프로그램을 자료파일의 버전과 같거나 상위 버전으로 업그레이드 한 후 다시 실행해 주세요.(자료파일의 안전한 보존을 위해)" _
                           & vbCrLf & vbCrLf & "현재 프로그램 버전 : 4.1.3" & vbCrLf & "프리스케줄러 자료파일 버전 : " & 프로그램버전)
                End
            End If

            ' Web pages are requested only when a network is available.
            If My.Computer.Network.IsAvailable = True Then
                WebBrowserDayAll.Navigate(New Uri("http://www.scheduler-home.example/dayall.php"))
            End If


            실행일자 = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
            '프로그램 시작기념 방문자 수를 카운트하는 파일이 실행되고 있으므로 파일 삭제금지.ㅋㅋ 
            If 실행일자 <> Mid(종료일자, 1, 8) Then   '날자가 지났는데 프로그램이 종료되지 않았으면..
                ' This runs only when the first 8 characters of the stored close date are not
                ' today's yyyyMMdd. It is the only caller here of the version check.
                If My.Computer.Network.IsAvailable = True Then
                    WebBrowserDayOnce.Navigate(New Uri("http://www.scheduler-home.example/dayonce.php"))
                    Call suB버전확인()
                End If

            End If

            '비번검사 불일치면 종료...
            If Ftp_Plag = False Then
                ' The password prompt is skipped when Ftp_Plag is True or when no password is
                ' stored.
                If 암호 <> "" Then '뷰어모드, ftp다운일때는 패스...
                    ' The flag is reset first, so startup goes on only if it has become True by
                    ' the time the dialog closes.
                    blnPass_Plag = False
                    frmLogin.ShowDialog(Me, 암호, "")

                    If blnPass_Plag = False Then
                        ' When the password is refused, the connection is closed and the flag
                        ' cleared, and the menus stay disabled, so another data file can still be
                        ' chosen.
                        Call Mnu자료파일활성화()
                        Bln_DB처음연결 = False
                        If Db_Open_Plag = True Then DbClose()
                        Exit Sub
                    End If
                End If
            End If

            ' The scheduler name is added in front of the title, the Tag and the tray tooltip.
            Me.Text = 스케줄러이름 & "프리스케줄러"
            Me.Tag = 스케줄러이름 & "프리스케줄러"
            Me.Nficon.Text = 스케줄러이름 & "프리스케줄러"

            ' The upgrade steps run oldest first. Each runs only while the stored mark is below
            ' its threshold, then raises c past that threshold. For example, c "20120801" skips
            ' the first two steps and runs the 20130201 step and every later one.
            If Val(c) < 20101001 Then
                Call DbsuJung20101001()
                c = 20101101
                ' The new mark is written after each step, so a failure in a later step does not
                ' repeat steps that already finished.
                Sql = "Update T_Option set f_db수정일 = '" & c & "'"
                TmpInt = db.ExecuteNonQuery(Sql)
            End If
            If Val(c) < 20120701 Then
                Call DbsuJung20120701()
                c = 20120801
                Sql = "Update T_Option set f_db수정일 = '" & c & "'"
                TmpInt = db.ExecuteNonQuery(Sql)
            End If
            If Val(c) < 20130201 Then
                Call DbsuJung20130201()
                c = 20130301
                Sql = "Update T_Option set f_db수정일 = '" & c & "'"
                TmpInt = db.ExecuteNonQuery(Sql)
            End If
            If Val(c) < 20130501 Then
                Call DbsuJung20130501()
                c = 20130601
                Sql = "Update T_Option set f_db수정일 = '" & c & "'"
                TmpInt = db.ExecuteNonQuery(Sql)
            End If
            ' This step changes no schema. It only stamps the revision mark and the version 4.1.3.
            If Val(c) < 20130701 Then

                c = 20130801
                Sql = "Update T_Option set f_db수정일 = '" & c & "',f_프로그램버전 = '4.1.3'"
                TmpInt = db.ExecuteNonQuery(Sql)
            End If

            If Val(c) < 20150101 Then
                ' The mark is written only when the upgrade reports True. Otherwise c stays below
                ' 20150101 and the step is tried again on the next start.
                If DbsuJung20150201() = True Then
                    c = 20150201
                    Sql = "Update T_Option set f_db수정일 = '" & c & "',f_프로그램버전 = '4.1.3'"
                    TmpInt = db.ExecuteNonQuery(Sql)
                End If
            End If

            ' This turns back on everything that the Load handler disabled.
            Me.MMnu인쇄.Enabled = True
            Me.Mnu자료파일압축.Enabled = True
            Me.MMnu자료백업.Enabled = True
            Me.MMnu자료복구.Enabled = True
            Me.Mnu트레이.Enabled = True
            Me.EditMenu.Enabled = True
            Me.ViewMenu.Enabled = True
            Me.ToolsMenu.Enabled = True
            Me.FilterMenu.Enabled = True
            Me.HelpMenu.Enabled = True
            Me.HelpMenu.Enabled = True
            Me.ToolStrip.Enabled = True
            Call Mnu자료파일활성화()

            ' "일별", "주별" and "월별" open the daily, weekly and monthly views, and any other stored
            ' value falls back to the daily view.
            If 첫화면보기 = "일별" Then
                frmDaily.Show()
            ElseIf 첫화면보기 = "주별" Then
                frmWeekly.Show()
            ElseIf 첫화면보기 = "월별" Then
                frmMonthly.Show()
            Else
                frmDaily.Show() '프리스케줄인 경우...
            End If

            '경구관련 작업 점검.
            Call Sub_Phrase()

            ' Today's alarms are loaded after the first view is open, and the tray icon is shown.
            Call grd오늘알람조회()
            Me.Nficon.Visible = True

            Dim ToDay As Short
            ' Now.Day is used without padding, so on the 7th the icon file is Dal7.ico. A missing
            ' icon is ignored, and the current icon stays.
            ToDay = Now.Day
            Try
                Me.Nficon.Icon = New Icon((My.Application.Info.DirectoryPath & "\image\Dal" & ToDay & ".ico"))
                Me.Icon = New Icon((My.Application.Info.DirectoryPath & "\image\Dal" & ToDay & ".ico"))
            Catch ex As Exception
            End Try

            ' Both settings default to "False" when the INI has no value.
            Me.MnuPhraseView.Checked = CBool(ReadIni(IniFileName, "fsched", "bln경구보이기", "False"))
            Me.MnuToolbariConView.Checked = CBool(ReadIni(IniFileName, "fsched", "bnlToolbarIconView", "False"))

            ' With the icon-only option off, each button shows its image above its text. With it
            ' on, only the image is shown.
            If Me.MnuToolbariConView.Checked = False Then
                Me.TbtnDaily.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.TbtnDaily.TextImageRelation = TextImageRelation.ImageAboveText
                Me.TbtnWeekly.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.TbtnWeekly.TextImageRelation = TextImageRelation.ImageAboveText
                Me.TbtnMonthly.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.TbtnMonthly.TextImageRelation = TextImageRelation.ImageAboveText
                Me.TbtnFind.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.TbtnFind.TextImageRelation = TextImageRelation.ImageAboveText
                Me.TbtnBackup.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.TbtnBackup.TextImageRelation = TextImageRelation.ImageAboveText
                Me.Tbtn인쇄.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.Tbtn인쇄.TextImageRelation = TextImageRelation.ImageAboveText
                Me.TbtnHoliday.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.TbtnHoliday.TextImageRelation = TextImageRelation.ImageAboveText
                Me.TbtnAlarm.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.TbtnAlarm.TextImageRelation = TextImageRelation.ImageAboveText
                Me.tbtn주소록.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.tbtn주소록.TextImageRelation = TextImageRelation.ImageAboveText
                Me.tbtn메모관리.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.tbtn메모관리.TextImageRelation = TextImageRelation.ImageAboveText
                Me.Tbtn휴지통.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.Tbtn휴지통.TextImageRelation = TextImageRelation.ImageAboveText

                Me.Mnu선택보기.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.Mnu선택보기.TextImageRelation = TextImageRelation.ImageAboveText

                Me.tbtn트레이.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Me.tbtn트레이.TextImageRelation = TextImageRelation.ImageAboveText
            Else
                Me.TbtnDaily.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.TbtnWeekly.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.TbtnMonthly.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.TbtnFind.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.TbtnBackup.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.Tbtn인쇄.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.TbtnHoliday.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.TbtnAlarm.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.tbtn주소록.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.tbtn메모관리.DisplayStyle = ToolStripItemDisplayStyle.Image
                Me.Tbtn휴지통.DisplayStyle = ToolStripItemDisplayStyle.Image

                Me.Mnu선택보기.DisplayStyle = ToolStripItemDisplayStyle.Image

                Me.tbtn트레이.DisplayStyle = ToolStripItemDisplayStyle.Image

            End If


            ' A hidden toolbar is replaced by lblLink2, and the two are never shown at the same
            ' time.
            Me.Mnu툴바숨기기.Checked = CBool(ReadIni(IniFileName, "fsched", "bnl메인툴바숨기기", "False"))
            If ReadIni(IniFileName, "fsched", "bnl메인툴바숨기기", "False") = "True" Then
                ToolStrip.Visible = False
                lblLink2.Visible = True
            Else
                ToolStrip.Visible = True
                lblLink2.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Item 1 depends on fsched.mdb in the program folder, and items 2 and 3 on the INI paths. An
    ''' empty INI path enables nothing. It is safe to call at any time, and it is called again after
    ''' every connection change.
    ''' </summary>
    Public Sub Mnu자료파일활성화()
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\fsched.mdb") = True Then
            Me.MMnu자료파일1.Enabled = True
        Else
            Me.MMnu자료파일1.Enabled = False
        End If

        If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")) = True Then
            Me.MMnu자료파일2.Enabled = True
        Else
            Me.MMnu자료파일2.Enabled = False
        End If

        If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")) = True Then
            Me.MMnu자료파일3.Enabled = True
        Else
            Me.MMnu자료파일3.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Downloads a short version text and does nothing else when it is longer than 20 characters.
    ''' "0" as its first character opens an information page. The update or notice path runs only
    ''' when Web알림실행 is set. Any failure here is ignored.
    ''' </summary>
    Public Sub suB버전확인()
        Dim OBJ As System.Net.WebClient

        Dim a As Integer
        Dim 버전확인, s, SQl As String
        Dim 공지주소 As Uri = Nothing

        Try
            OBJ = New System.Net.WebClient
            버전확인 = OBJ.DownloadString("http://www.scheduler-home.example/fsver.txt")

            If Len(버전확인) > 20 Then
                Exit Sub
            ElseIf Mid(버전확인, 1, 1) = "0" Then
                s = "http://www.scheduler-home.example/ver/inforpage.php"

                Process_Start_Link(s)
                Exit Sub
            ElseIf Me.Web알림실행 = True Then
                ' This is a string comparison, the same as the version check in MainSijak.
                If 버전확인 > imVersion Then
                    Try
                        Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "AutoUpdate.exe"), "")
                        ' Today is recorded before End, so the updater is not started again until
                        ' the interval has passed.
                        SQl = "Update T_Option set f_마지막알림일 = '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "'"
                        a = db.ExecuteNonQuery(SQl)

                        End
                    Catch ex As Exception
                        ' An error number of 5 is reported as a missing AutoUpdate.exe, and
                        ' anything else is shown as it is.
                        If Err.Number = 5 Then
                            MsgBox(My.Application.Info.DirectoryPath & "\AutoUpdate.exe 파일을 찾을 수 없습니다.")
                        Else
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                        End If
                    End Try

                Else
                    '20070120 업데이트 유무와는 상관없이 무조건 보여서 공지...
                    s = OBJ.DownloadString("http://www.scheduler-home.example/fsjuso.txt")
                    If Trim(s) <> "" Then
                        ' Only an absolute http or https address is opened, and any other text
                        ' from the server is ignored.
                        If Uri.TryCreate(Trim(s), UriKind.Absolute, 공지주소) _
                            AndAlso (공지주소.Scheme = Uri.UriSchemeHttp Or 공지주소.Scheme = Uri.UriSchemeHttps) Then
                            Shell("explorer """ & 공지주소.AbsoluteUri & """", AppWinStyle.NormalFocus)
                        End If
                    End If

                End If

                ' This is reached after the notice, or after a failed attempt to start the
                ' updater, and it restarts the interval count from today.
                SQl = "Update T_Option set f_마지막알림일 = '" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & "'"
                a = db.ExecuteNonQuery(SQl)

            End If

        Catch ex As Exception
        End Try


    End Sub

End Class
