''' <summary>
''' Lets the user choose which of three database file locations the scheduler uses: the fsched.mdb
''' beside the executable, or one of two user-entered paths. The choice and both paths are kept in
''' the "fsched" section of the INI file. Load reads these settings into the controls, and the pick
''' buttons fill the path boxes. Save validates the choice and writes it to the INI. OK does the
''' same, then closes the open connection, disables frmMain's menus and reconnects from the values
''' just written, so the INI is the one source both buttons share.
''' </summary>
Public Class frmFileSel

    Private Sub frmFileSel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblFs.Text = My.Application.Info.DirectoryPath & "\fsched.mdb"
        ' Null characters in the value returned by ReadIni are removed before trimming, so the
        ' text box holds only the path.
        txtUser2.Text = Trim(ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, ""))
        txtUser3.Text = Trim(ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, ""))
        ' An empty or "1" setting selects the executable-folder database, and "2" or "3" select a
        ' user path. Any other value checks no radio button here.
        If Trim(ReadIni(IniFileName, "fsched", "fsDbPathStart", "")) = "" Or Trim(ReadIni(IniFileName, "fsched", "fsDbPathStart", "")) = "1" Then
            rbtnFsPath.Checked = True
        ElseIf Trim(ReadIni(IniFileName, "fsched", "fsDbPathStart", "")) = "2" Then
            rbtnUser2.Checked = True
        ElseIf Trim(ReadIni(IniFileName, "fsched", "fsDbPathStart", "")) = "3" Then
            rbtnUser3.Checked = True
        End If
    End Sub

    Private Sub rbtnFsPath_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnFsPath.CheckedChanged, rbtnUser2.CheckedChanged, rbtnUser3.CheckedChanged
    End Sub

    ''' <summary>
    ''' Validates and saves exactly as btnSave does, then tears down the current session and
    ''' reconnects. If the user answers No or validation fails, nothing is written and the form
    ''' stays open.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim nres As MsgBoxResult
        Dim str As String
        str = "자료파일 위치 변경은 주의 하셔야 합니다." & vbCrLf & vbCrLf
        str = str & "자료파일 위치 변경후 옵션에서 프리스케줄러 타이틀 변경을 하시면 구분이 편합니다." & vbCrLf & vbCrLf
        str = str & vbCrLf & "선택하신 설정대로 자료파일 위치를 저장 후 해당파일로 실행하시겠습니까?"
        nres = MsgBox(str, vbQuestion + vbYesNo, "확인")
        If nres = vbNo Then Exit Sub
        ' A user path is accepted only when it is non-blank and names an existing file.
        ' fsDbPathStart is written only after those checks pass.
        If rbtnUser2.Checked = True Then
            If Trim(txtUser2.Text) = "" Then
                MsgBox("선택한 자료파일2의 지정 위치의 내용이 없습니다.")
                Exit Sub
            End If
            If My.Computer.FileSystem.FileExists(Me.txtUser2.Text) = False Then
                MsgBox("선택한 자료파일2의 지정 위치가 잘못 되었습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "2")
        ElseIf rbtnUser3.Checked = True Then
            If Trim(txtUser3.Text) = "" Then
                MsgBox("선택한 자료파일3의 지정 위치의 내용이 없습니다.")
                Exit Sub
            End If
            If My.Computer.FileSystem.FileExists(Me.txtUser3.Text) = False Then
                MsgBox("선택한 자료파일3의 지정 위치가 잘못 되었습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "3")
        Else
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\fsched.mdb") = False Then
                MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "1")
        End If
        ' Both user paths are saved trimmed, whichever option is selected, so an unselected box
        ' may store a blank or invalid path.
        WriteIni(IniFileName, "fsched", "fsDbPath2", Trim(Me.txtUser2.Text))
        WriteIni(IniFileName, "fsched", "fsDbPath3", Trim(Me.txtUser3.Text))

        ' The dependent windows are closed before the database is closed.
        frmJusoMain.Close()
        frmMemo.Close()
        frmDaily.Close()
        frmWeekly.Close()
        frmMonthly.Close()
        frmFind.Close()

        ' The main shutdown routine runs only when the first-connection flag is set, and DbClose
        ' runs only when the open flag is set. The routine runs before the connection is closed.
        If Bln_DB처음연결 Then frmMain.Main종료시실행()
        If Db_Open_Plag Then DbClose()

        ' The flag is cleared, the menus disabled and all three data-file checks cleared before
        ' reconnecting. If a branch below exits early, frmMain stays in this disabled state with
        ' DbFile_Path empty. On success, only the chosen data-file menu item is checked again.
        Bln_DB처음연결 = False
        frmMain.MMnu인쇄.Enabled = False
        frmMain.Mnu자료파일압축.Enabled = False
        frmMain.MMnu자료백업.Enabled = False
        frmMain.MMnu자료복구.Enabled = False
        frmMain.Mnu트레이.Enabled = False
        frmMain.EditMenu.Enabled = False
        frmMain.ViewMenu.Enabled = False
        frmMain.ToolsMenu.Enabled = False
        frmMain.FilterMenu.Enabled = False
        frmMain.HelpMenu.Enabled = False
        frmMain.HelpMenu.Enabled = False
        frmMain.ToolStrip.Enabled = False
        frmMain.MMnu자료파일1.Checked = False
        frmMain.MMnu자료파일2.Checked = False
        frmMain.MMnu자료파일3.Checked = False

        ' The selection is read back from the INI just written rather than from the radio buttons.
        If ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "" Or ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "1" Then
            DbFile_Path = My.Application.Info.DirectoryPath & "\fsched.mdb"
            If My.Computer.FileSystem.FileExists(DbFile_Path) = False Then
                MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                DbFile_Path = ""
                Exit Sub
            End If
            ' Single quotes in the path are doubled because Data Source is quoted. For example,
            ' C:\Bob's\fsched.mdb becomes 'C:\Bob''s\fsched.mdb'. Both connection strings are
            ' identical. Share Deny None lets other processes open the same file at the same time.
            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
            frmMain.MMnu자료파일1.Checked = True
            frmMain.MainSijak()
        ElseIf ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "2" Then
            ' The existence check uses a non-empty default, so a missing key does not reach the
            ' empty-string read on the next path line.
            If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath2", "없음").Replace(vbNullChar, "")) = False Then
                MsgBox("[자료파일2]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                DbFile_Path = ""
                Exit Sub
            End If
            DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath2", "").Replace(vbNullChar, "")
            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
            frmMain.MMnu자료파일2.Checked = True
            frmMain.MainSijak()
        ElseIf ReadIni(IniFileName, "fsched", "fsDbPathStart", "") = "3" Then
            If My.Computer.FileSystem.FileExists(ReadIni(IniFileName, "fsched", "fsDbPath3", "없음").Replace(vbNullChar, "")) = False Then
                MsgBox("[자료파일3]의 지정 위치를 연결할 수 없거나 자료파일이 없습니다.")
                DbFile_Path = ""
                Exit Sub
            End If
            DbFile_Path = ReadIni(IniFileName, "fsched", "fsDbPath3", "").Replace(vbNullChar, "")
            m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
            m_strConn2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
            frmMain.MMnu자료파일3.Checked = True
            frmMain.MainSijak()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' OFDial is shared with btnFind3, so Reset clears earlier settings first. The filter matches
    ''' only files named exactly fsched.mdb. CheckFileExists makes the dialog return only existing
    ''' files. On Cancel, txtUser2 keeps its text.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind2.Click
        With OFDial
            .Reset()
            .InitialDirectory = Me.txtUser2.Text
            .AddExtension = False
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            .Filter = "스케줄러자료파일1(fsched.mdb)|fsched.mdb"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .Title = "프리스케줄러 파일(fsched.mdb)을 선택하세요."
            .ValidateNames = True

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.txtUser2.Text = .FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs the same confirmation, validation and INI writes as BtnOk_Click but does not reconnect:
    ''' the open database stays in use. Afterwards frmMain.Mnu자료파일활성화 is called.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim nres As MsgBoxResult
        Dim str As String
        str = "자료파일 위치 변경은 주의 하셔야 합니다." & vbCrLf & vbCrLf
        str = str & "자료파일 위치 변경후 옵션에서 프리스케줄러 타이틀 변경을 하시면 구분이 편합니다." & vbCrLf & vbCrLf
        str = str & vbCrLf & "선택하신 설정대로 자료파일 위치를 저장하시겠습니까?"
        nres = MsgBox(str, vbQuestion + vbYesNo, "확인")
        If nres = vbNo Then Exit Sub
        If rbtnUser2.Checked = True Then
            If Trim(txtUser2.Text) = "" Then
                MsgBox("선택한 자료파일2의 지정 위치의 내용이 없습니다.")
                Exit Sub
            End If
            If My.Computer.FileSystem.FileExists(Me.txtUser2.Text) = False Then
                MsgBox("선택한 자료파일2의 지정 위치가 잘못 되었습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "2")
        ElseIf rbtnUser3.Checked = True Then
            If Trim(txtUser3.Text) = "" Then
                MsgBox("선택한 자료파일3의 지정 위치의 내용이 없습니다.")
                Exit Sub
            End If
            If My.Computer.FileSystem.FileExists(Me.txtUser3.Text) = False Then
                MsgBox("선택한 자료파일3의 지정 위치가 잘못 되었습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "3")
        Else
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\fsched.mdb") = False Then
                MsgBox("프리스케줄러 실행폴더에 자료파일이 없습니다.")
                Exit Sub
            End If
            WriteIni(IniFileName, "fsched", "fsDbPathStart", "1")
        End If
        WriteIni(IniFileName, "fsched", "fsDbPath2", Trim(Me.txtUser2.Text))
        WriteIni(IniFileName, "fsched", "fsDbPath3", Trim(Me.txtUser3.Text))
        frmMain.Mnu자료파일활성화()
    End Sub

    ''' <summary>
    ''' Same picker as btnFind_Click, but it reads its starting point from txtUser3 and writes the
    ''' result back to it.
    ''' </summary>
    Private Sub btnFind3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind3.Click
        With OFDial
            .Reset()
            .InitialDirectory = Me.txtUser3.Text
            .AddExtension = False
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            .Filter = "스케줄러자료파일1(fsched.mdb)|fsched.mdb"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .Title = "프리스케줄러 파일(fsched.mdb)을 선택하세요."
            .ValidateNames = True

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.txtUser3.Text = .FileName
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only warns about a non-blank path that does not exist. The text is kept and focus moves on,
    ''' and a blank box raises no warning. BtnOk_Click and btnSave_Click repeat the check before
    ''' saving.
    ''' </summary>
    Private Sub txtUser2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUser2.LostFocus
        If Trim(txtUser2.Text) <> "" Then
            If My.Computer.FileSystem.FileExists(Me.txtUser2.Text) = False Then
                MsgBox("자료파일2의 설정이 잘못 되었습니다. 확인하세요.")
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same check as txtUser2_LostFocus, applied to the third path.
    ''' </summary>
    Private Sub txtUser3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUser3.LostFocus
        If Trim(txtUser3.Text) <> "" Then
            If My.Computer.FileSystem.FileExists(Me.txtUser3.Text) = False Then
                MsgBox("자료파일3의 설정이 잘못 되었습니다. 확인하세요.")
                Exit Sub
            End If
        End If
    End Sub
End Class
