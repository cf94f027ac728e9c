' Handles main window setup and program shutdown. The constructor makes sure the INI file exists,
' then restores the window as maximized or at a saved position and size. Every close path goes
' through frmMain_FormClosing. For a user close, it can hide the window to the tray instead of
' exiting. Otherwise it runs Main종료시실행, which saves the window state, makes a rotating database
' backup copy and may open the FTP transfer dialog. It then closes the database, disposes the tray
' icon and ends the process with End.
Imports System.Data.OleDb
Imports System.IO


Partial Public Class frmMain

    Inherits System.Windows.Forms.Form


    'Boolean값을 가지는 전역변수는 항상 첨에 False로 선언해준다.
    Dim Main_Load As Boolean = False
    Dim str타이머초단위체크 As String = "999999"
    Dim str타이머초단위체크2 As String = "999999"

    Private str타이머초단위체크_쇼핑몰 As String = "999999"

    Private m_ChildFormNumber As Integer = 0


    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        If System.IO.File.Exists(IniFileName) = False Then
            ' Creates the INI file when it is missing, so the ReadIni calls below read from an
            ' existing file.
            IniFileFirstSave()
        End If

        ' Only the value "Max" restores a maximized window. Anything else, including a missing
        ' key, uses the saved position and size, with defaults 0,0 and 800x600. CInt throws if a
        ' stored value is not numeric.
        If ReadIni(IniFileName, "fsched", "PgmWinstate", "") = "Max" Then
            Me.WindowState = FormWindowState.Maximized
            Application.DoEvents()
        Else
            Me.Location = New Point(CInt(MDL1.ReadIni(MDL1.IniFileName, "fsched", "PgmPositionX", "0")), CInt(MDL1.ReadIni(MDL1.IniFileName, "fsched", "PgmPositionY", "0")))
            Me.Width = CInt(MDL1.ReadIni(MDL1.IniFileName, "fsched", "PgmWidth", "800"))
            ' The height key is read under the name "PgmHieght" exactly as spelled. Main종료시실행
            ' writes only PgmWinstate, not position or size.
            Me.Height = CInt(MDL1.ReadIni(MDL1.IniFileName, "fsched", "PgmHieght", "600"))
        End If

    End Sub

    ''' <summary>
    ''' The close reason ApplicationExitCall sends FormClosing into its non-tray branch. That branch
    ''' ends with End, so Application.Exit is reached only when FormClosing returns early or catches
    ''' an exception.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' The exit's work and End run here, outside Mono's Application.Exit, which holds its forms lock.
        frmMain_FormClosing(Me, New FormClosingEventArgs(CloseReason.ApplicationExitCall, False))
        Application.Exit()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)

    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Close all MDI children.
        Dim ChildForm As Form

        ' Loop through all of the MDI children.
        For Each ChildForm In Me.MdiChildren
            ' Each child raises its own closing events, and any of them can cancel its close.
            ChildForm.Close()
        Next

    End Sub

    ''' <summary>
    ''' Runs for window closes and is also called directly by the Exit menu.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' If the database was never connected, it returns without cancelling, so the form
            ' closes without the shutdown work.
            If Bln_DB처음연결 = False Then
                Exit Sub
            End If


            ' Only a close by the user checks the tray option. Any other reason exits at once.
            If e.CloseReason = CloseReason.UserClosing Then

                If Db_Open_Plag = False Then DbOpen()
                Dim rs1 As OleDbDataReader
                rs1 = db.ExecuteReader("Select f_트레이종료 from T_Option")
                If rs1.Read() = True Then
                    ' When f_트레이종료 is "1", the window is hidden and the close is cancelled, so the
                    ' program keeps running behind the tray icon.
                    If Trim(CStr(rs1.Item("f_트레이종료"))) = "1" Then
                        rs1.Close()
                        Me.Hide()
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
                rs1.Close()

                ' Saving settings, backup and FTP must all finish before End, because End stops
                ' the process immediately.
                Main종료시실행()

                If Db_Open_Plag = True Then DbClose()
                ' The tray icon is disposed before End, since End skips the normal form cleanup.
                Me.Nficon.Dispose()

                End


            Else

                '프로그램에서 닫을들어왔다거나, 메뉴에서 종료버튼을 눌러서 종료한거...
                Main종료시실행()

                If Db_Open_Plag = True Then DbClose()
                Me.Nficon.Dispose()

                End

            End If



        Catch ex As System.Exception

            ' An exception is only shown. The catch does not cancel the close.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try

    End Sub


    ''' <summary>
    ''' Order: reset the flag, record today's date as yyyyMMdd, save the window state, back up the
    ''' database, then send by FTP.
    ''' </summary>
    Public Sub Main종료시실행()

        im_Sp_Load = False

        WriteIni(IniFileName, "fsched", "LastChanged", Format(Now.Date(), "yyyyMMdd"))

        If Me.WindowState = FormWindowState.Maximized Then
            WriteIni(IniFileName, "fsched", "PgmWinstate", "Max")
        Else
            WriteIni(IniFileName, "fsched", "PgmWinstate", "")
        End If

        Sub자동백업()

        Ftp종료전송()


    End Sub

    ''' <summary>
    ''' Reads FTP settings from the first T_Option2 row. With no row, the mode stays "0" and nothing
    ''' is sent.
    ''' </summary>
    Private Sub Ftp종료전송()

        Dim f_ftp주소 As String = ""
        Dim f_ftp저장폴더 As String = ""
        Dim f_ftp사용자id As String = ""
        Dim f_ftp비번 As String = ""
        Dim f_ftp연결모드 As String = "0"
        Dim rs1 As OleDbDataReader
        Dim str기준일시 As String = ""

        If Db_Open_Plag = False Then DbOpen()
        rs1 = db.ExecuteReader("Select * from T_Option2")
        If rs1.Read = True Then
            f_ftp주소 = Trim(rs1.Item("f_ftp주소"))
            f_ftp저장폴더 = Trim(rs1.Item("f_ftp저장폴더"))
            f_ftp사용자id = Trim(rs1.Item("f_ftp사용자id"))
            f_ftp비번 = Trim(rs1.Item("f_ftp비번"))
            f_ftp연결모드 = Trim(rs1.Item("f_ftp연결모드"))
        End If
        rs1.Close()

        str기준일시 = "20080301101103"

        If f_ftp연결모드 = "1" Then
            ' Holding Shift while the program closes skips the end-of-program FTP dialog.
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                frmFtp.ShowDialog(Me, "종료전송", str기준일시, "", f_ftp주소, f_ftp저장폴더, f_ftp사용자id, f_ftp비번)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Copies the database file into one of ten rotating backup slots in the configured folder.
    ''' Afterwards it records the slot used and the exit time in T_Option.
    ''' </summary>
    Private Sub Sub자동백업()

        Try

            Dim int다음순서 As Short
            Dim strDb파일 As String
            Dim int백업순서 As Short
            Dim str현재일시 As String
            Dim rs1 As OleDbDataReader
            Dim str스케줄러이름 As String
            Dim str종료일자 As String
            Dim int결과1 As Integer
            Dim strsql1 As String
            Dim strsql2 As String
            Dim str백업경로 As String
            Dim int결과2 As Integer
            Dim str백업파일명 As String

            If MDL1.Db_Open_Plag = False Then Call MDL1.DbOpen()

            str종료일자 = ""
            str스케줄러이름 = ""

            rs1 = MDL1.db.ExecuteReader("Select f_자동백업순서, f_프로그램종료일자,f_스케줄러이름 from T_Option")

            If rs1.Read() = True Then
                int백업순서 = CShort(rs1.Item("f_자동백업순서"))
                str종료일자 = CStr(rs1.Item("f_프로그램종료일자"))
                str스케줄러이름 = CStr(rs1.Item("f_스케줄러이름"))
            End If
            rs1.Close()

            ' The connection is closed before the database file is copied.
            If MDL1.Db_Open_Plag = True Then Call MDL1.DbClose()

            ' Builds a 14-character yyyyMMddHHmmss stamp. Only its first eight characters, the
            ' date, are compared with the last exit.
            str현재일시 = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & _
                              Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
            ' A second exit on the same day reuses the current slot. For example, slot 3 is
            ' rewritten as "3_fsched.bck", or "name_3_fsched.bck" when a scheduler name is set.
            If Mid(str현재일시, 1, 8) = Mid(str종료일자, 1, 8) Then
                If Trim(str스케줄러이름) = "" Then
                    str백업파일명 = CStr(int백업순서) & "_fsched.bck"
                Else
                    str백업파일명 = str스케줄러이름 & "_" & CStr(int백업순서) & "_fsched.bck"
                End If
            Else
                ' On a new day the slot advances: slot 4 becomes 5, and slot 10 wraps to 1.
                If Val(int백업순서) >= 10 Then
                    int백업순서 = "1"
                Else
                    int다음순서 = Val(int백업순서) + 1
                    int백업순서 = Trim(Str(int다음순서))
                End If

                If Trim(str스케줄러이름) = "" Then
                    str백업파일명 = CStr(int백업순서) & "_fsched.bck"
                Else
                    str백업파일명 = str스케줄러이름 & "_" & CStr(int백업순서) & "_fsched.bck"
                End If
            End If


            strDb파일 = MDL1.DbFile_Path

            ' The folder comes from the INI key str자동백업폴더, with null characters stripped. When the
            ' key is absent, the default text is tested as a directory.
            If My.Computer.FileSystem.DirectoryExists(MDL1.ReadIni(MDL1.IniFileName, "fsched", "str자동백업폴더", "임시위치").Replace(Chr(0), "")) = True Then
                str백업경로 = MDL1.ReadIni(MDL1.IniFileName, "fsched", "str자동백업폴더", "임시위치").Replace(Chr(0), "") & "\" & str백업파일명
                ' Overwrite is enabled because each slot file is reused in later rotations.
                File.Copy(strDb파일, str백업경로, True)

                If MDL1.Db_Open_Plag = False Then Call MDL1.DbOpen()
                ' Storing the slot and time makes the next exit on the same day reuse this slot.
                strsql1 = "Update T_Option set f_자동백업순서 = '" & Trim(Str(int백업순서)) & _
                        "',f_프로그램종료일자 = '" & str현재일시 & "'"
                int결과1 = MDL1.db.ExecuteNonQuery(strsql1)
            Else
                If MDL1.Db_Open_Plag = False Then Call MDL1.DbOpen()
                ' Without a valid folder, only the exit time is stored. The slot number is not
                ' advanced, and the user is told to set the folder under Tools, Options.
                strsql2 = "Update T_Option set f_프로그램종료일자 = '" & str현재일시 & "'"
                int결과2 = MDL1.db.ExecuteNonQuery(strsql2)

                MsgBox("[ " & MDL1.ReadIni(MDL1.IniFileName, "fsched", "str자동백업폴더", "없음").Replace(Chr(0), "") & "] 으로 설정된 자동백업폴더가 존재하지 않아 자동백업하지 못했습니다." & vbCrLf &
                       vbCrLf & _
                       "프리스케줄러 메뉴의 [도구] - [옵션]에서 정상적인 자동백업폴더를 입력해주세요.")

            End If

        Catch ex As System.Exception

            ' A backup error is reported here, and shutdown then continues to the FTP step.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try

    End Sub


End Class
