Imports System.Net
Imports System.Data.OleDb
Imports System.IO
Public Class frmFtp
    ''' <summary>
    ''' Local staging copy in the application folder: the upload source and the download target,
    ''' removed before each transfer and on closing.
    ''' </summary>
    Dim filepath As String = My.Application.Info.DirectoryPath & "\ftp_fsched.bck"
    Dim Remotefilepath As String
    Dim filename As String = "ftp_fsched.bck"
    Dim FtpADDR As String
    Dim UserID As String
    Dim UserPWD As String
    Dim UpdateFolder As String
    Dim imGubun As String
    Dim LastUseTime As String
    Dim s_Password As String
    ''' <summary>
    ''' Set to True only at the end of a completed download. The overload clears it before showing
    ''' the dialog and reads it once the dialog returns.
    ''' </summary>
    Dim bln다운 As Boolean

    ''' <summary>
    ''' Use this overload rather than plain ShowDialog: Load, btnOk and Activated all branch on
    ''' imGubun, and a mode that is not set matches none of their branches, so OK would transfer
    ''' nothing.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal s_Gubun As String, ByVal s_LastUseTime As String, ByVal s_pass As String, ByVal s_ftphost As String, ByVal s_ftpFolder As String, ByVal s_ftpid As String, ByVal s_ftpPass As String)
        TxtFtpHost.Text = s_ftphost
        txtFtpFolder.Text = s_ftpFolder
        txtid.Text = s_ftpid
        txtPassword.Text = s_ftpPass
        imGubun = s_Gubun
        LastUseTime = s_LastUseTime
        s_Password = s_pass
        bln다운 = False
        ShowDialog(parent)
        ' The views are closed and the start is run again on the downloaded file once the dialog
        ' is gone: while a dialog is up, the windows behind it take no Close.
        If bln다운 Then
            Try
                frmDaily.Close()
                frmWeekly.Close()
                frmMonthly.Close()
                frmFind.Close()
                frmRecycle.Close()
            Catch ex As System.Exception
            End Try
            ' Ftp_Plag is True only while frmMain.MainSijak runs and is cleared straight after it.
            Ftp_Plag = True
            frmMain.MainSijak()
            Ftp_Plag = False
            frmMain.grd오늘알람조회()
            MsgBox("자료파일 다운로드 완료")
        End If

    End Sub

    Private Sub frmFtp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "종료전송" hides btnSave because that mode uploads by itself from Activated and closes
        ' without waiting for the user.
        If imGubun = "전송" Or imGubun = "종료전송" Then
            If imGubun = "전송" Then
                btnSave.Visible = True
            Else
                btnSave.Visible = False
            End If
            Me.Text = "FTP 업로드 ↑"
            lblTitle.Text = "자료파일을 FTP를 이용해 업로드(파일올림)합니다."
            btnOk.Text = "파일올림↑(&O)"
        ElseIf imGubun = "다운" Then
            btnSave.Visible = True
            Me.Text = "FTP 다운로드 ↓"
            lblTitle.Text = "자료파일을 FTP를 이용해 다운로드합니다."
            btnOk.Text = "다운로드↓(&O)"
        End If
        pgbCurrentFile.Value = 0
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        btnOk.Enabled = False
        btnCancel.Enabled = False
        btnSave.Enabled = False
        pgbCurrentFile.Value = 0
        ' The old staging copy is removed first, so a file left by an earlier run is never sent or
        ' checked. File.Delete raises no error when the file is absent.
        System.IO.File.Delete(filepath)

        FtpADDR = Trim(TxtFtpHost.Text)
        UpdateFolder = Trim(txtFtpFolder.Text)
        If Mid(UpdateFolder, 1, 1) <> "/" Then
            UpdateFolder = "/" & UpdateFolder
        End If
        If Strings.Right(UpdateFolder, 1) <> "/" Then
            UpdateFolder = UpdateFolder & "/"
        End If
        Remotefilepath = "ftp://" & FtpADDR & UpdateFolder & filename
        UserID = txtid.Text
        UserPWD = txtPassword.Text
        Me.Cursor = Cursors.WaitCursor
        ' Only the two upload modes and "다운" start a transfer. The buttons and cursor are restored
        ' below whatever the outcome.
        If imGubun = "전송" Or imGubun = "종료전송" Then
            lbl상태.Text = "파일 업로드 중....."
            FileUpLoad()
        ElseIf imGubun = "다운" Then
            lbl상태.Text = "파일 다운로드 중....."
            FileDownLoad()
        End If


        btnSave.Enabled = True
        btnOk.Enabled = True
        btnCancel.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub FileUpLoad()

        ' The database file is copied to the staging path. When Db_Open_Plag is set, DbClose runs
        ' before the copy and DbOpen after it, so the copy is taken with the connection shut.
        If Db_Open_Plag = True Then
            DbClose()
            System.IO.File.Copy(DbFile_Path, filepath, True)
            DbOpen()
        Else
            System.IO.File.Copy(DbFile_Path, filepath, True)
        End If

        Dim fileInf As New System.IO.FileInfo(filepath)
        Dim reqFTP As System.Net.FtpWebRequest
        reqFTP = CType(FtpWebRequest.Create(Remotefilepath), FtpWebRequest)
        reqFTP.Credentials = New System.Net.NetworkCredential(UserID, UserPWD)
        reqFTP.KeepAlive = False
        reqFTP.Method = System.Net.WebRequestMethods.Ftp.UploadFile
        reqFTP.UseBinary = True
        ' The declared upload length comes from the staged copy, not from the live database file.
        reqFTP.ContentLength = fileInf.Length
        Dim buffLength As Integer = 2048
        Dim buff(buffLength) As Byte
        Dim contentLen As Integer
        Dim fs As FileStream = fileInf.OpenRead()
        Dim totalBytesSent As Integer
        Dim dValue As Integer
        pgbCurrentFile.Maximum = 100
        pgbCurrentFile.Value = 0

        Dim strm As Stream = Nothing
        Try
            strm = reqFTP.GetRequestStream()
            ' Each pass writes the block just read and then reads the next one. The loop ends when
            ' Read returns 0 at end of file, and a zero-length file sends nothing.
            contentLen = fs.Read(buff, 0, buffLength)
            Do While contentLen <> 0
                strm.Write(buff, 0, contentLen)
                contentLen = fs.Read(buff, 0, buffLength)
                totalBytesSent += contentLen
                dValue += contentLen
                ' Progress is the bytes counted divided by the file length, times 100, capped at
                ' 100. For example, 4096 of 10240 bytes gives 40. DoEvents keeps the form
                ' repainting during the blocking transfer.
                pgbCurrentFile.Value = IIf(totalBytesSent / fs.Length * 100 > 100, 100, totalBytesSent / fs.Length * 100)
                Application.DoEvents()
            Loop
            strm.Close()
            fs.Close()

            lbl상태.Text = "자료파일 업로드 성공!"
            Application.DoEvents()

            Me.Cursor = Cursors.Default
            ' Only "전송" shows the message and closes here. "종료전송" closes from Activated after
            ' FileUpLoad returns.
            If imGubun = "전송" Then
                MsgBox("자료파일 업로드 완료!")
                Me.Close()
            End If
        Catch ex As System.Exception
            ' On failure the buttons come back, both streams are closed and the exception text is
            ' shown. Closing the request stream is wrapped so a second error cannot hide the
            ' first.
            btnSave.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
            lbl상태.Text = "자료파일 업로드 실패!"
            fs.Close()
            If strm IsNot Nothing Then
                Try
                    strm.Close()
                Catch
                End Try
            End If
            System.Windows.Forms.MessageBox.Show("다음 오류로 인해 정상적으로 파일을 업로드 하지 못했습니다." + ControlChars.NewLine + "설정값과 인터넷 연결 여부를 체크해보세요." + ControlChars.NewLine + ControlChars.NewLine + ex.ToString, "파일 업로드 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub FileDownLoad()


        Dim reqFTP As FtpWebRequest


        Dim buffer() As Byte
        Dim readCount As Integer

        Dim fileSize As Long
        Dim Length As Integer
        Dim fs As FileStream
        Dim resstm As Stream
        Dim myftpresponse As FtpWebResponse
        Dim totalReadBytesCount As Integer
        Dim dValue As Integer
        Try
            ' The outer Try catches errors raised while building the request, such as a host that
            ' makes new Uri throw. The inner Try handles errors during the transfer itself.
            reqFTP = CType(FtpWebRequest.Create(New System.Uri(Remotefilepath)), FtpWebRequest)
            Try
                ' FileMode.Create makes the staging file new or truncates an existing one, so no
                ' stale bytes remain past the downloaded length.
                fs = New FileStream(filepath, FileMode.Create)
                reqFTP.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
                reqFTP.UseBinary = True
                reqFTP.Credentials = New System.Net.NetworkCredential(UserID, UserPWD)
                myftpresponse = CType(reqFTP.GetResponse(), FtpWebResponse)
                resstm = myftpresponse.GetResponseStream()
                fileSize = myftpresponse.ContentLength

                Length = 2048
                buffer = New Byte(Length) {}
                pgbCurrentFile.Maximum = 100
                pgbCurrentFile.Value = 0
                ' Sets the denominator for the progress bar. The server size is asked for first;
                ' when GetFileSize yields 0, the local database file's size is used as an
                ' estimate.
                Dim iFileSize As Integer = GetFileSize(filename)
                If iFileSize = 0 Then
                    Dim fi As New System.IO.FileInfo(DbFile_Path)
                    iFileSize = fi.Length
                End If

                readCount = resstm.Read(buffer, 0, Length)

                Do While readCount > 0

                    fs.Write(buffer, 0, readCount)
                    readCount = resstm.Read(buffer, 0, Length)

                    totalReadBytesCount += readCount
                    dValue += readCount
                    ' The cap at 100 matters when the estimate is smaller than the real download.
                    ' For example, with an estimate of 5000 and 6000 bytes read, the bar stays at
                    ' 100.
                    pgbCurrentFile.Value = IIf(totalReadBytesCount / iFileSize * 100 > 100, 100, totalReadBytesCount / iFileSize * 100)
                    lbl상태.Text = "파일 다운로드 중입니다...."
                    Application.DoEvents()
                Loop
                resstm.Close()
                fs.Close()
                myftpresponse.Close()

                ' Forces a full bar, since the counted total and the estimate need not meet
                ' exactly.
                pgbCurrentFile.Value = pgbCurrentFile.Maximum
                lbl상태.Text = "다운로드 파일 처리 중....."
                Application.DoEvents()
                If My.Computer.FileSystem.FileExists(Trim(Application.StartupPath & "\" & filename)) Then

                    ' This connection string points the Jet provider at the downloaded copy in the
                    ' data directory, so it can be inspected before it replaces the live file.
                    Dim source_DbFile_Path As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\ftp_fsched.bck;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"

                    Dim db1 As New clscdb(source_DbFile_Path)

                    Dim dr As OleDbDataReader
                    Dim blnProcess As Boolean = True
                    Dim s_LastUseTime As String = ""
                    Dim s_FilePassword As String = ""

                    ' Reads the first T_Option row of the downloaded file. If there is no row,
                    ' both the password and the last-exit time stay "".
                    dr = db1.ExecuteReader("Select f_비번,f_프로그램종료일자 from T_Option")
                    If dr.Read Then
                        s_FilePassword = Trim(dr("f_비번"))
                        s_LastUseTime = Trim(dr("f_프로그램종료일자"))
                    End If
                    dr.Close()

                    ' A last-use time shorter than 10 characters is padded, so an 8-digit YYYYMMDD
                    ' value becomes 14 characters and the hour and minute offsets in the message
                    ' below find digits.
                    If Len(LastUseTime) < 10 Then
                        LastUseTime = LastUseTime & "010101"
                    End If

                    ' Compares only the first 8 characters, as strings. For equal-length digit
                    ' strings this follows date order, so an older time on the same day does not
                    ' prompt. An empty downloaded value sorts before any date and always prompts.
                    If (Mid(s_LastUseTime, 1, 8) < Mid(LastUseTime, 1, 8)) Then
                        Dim Msg As String = "다운로드할 파일이 현재 파일보다 오래된 것입니다." + ControlChars.NewLine + "다운로드할 파일의 마지막 종료일시 : " + Mid(s_LastUseTime, 1, 4) + "년 " + Mid(s_LastUseTime, 5, 2) + "월 " + Mid(s_LastUseTime, 7, 2) + "일 " + Mid(s_LastUseTime, 9, 2) + "시 " + Mid(s_LastUseTime, 11, 2) + "분" + ControlChars.NewLine + "현      재 파일의 마지막 종료일시 : " + Mid(LastUseTime, 1, 4) + "년 " + Mid(LastUseTime, 5, 2) + "월 " + Mid(LastUseTime, 7, 2) + "일 " + Mid(LastUseTime, 9, 2) + "시 " + Mid(LastUseTime, 11, 2) + "분" + ControlChars.NewLine + ControlChars.NewLine + "그래도 다운로드 하시겠습니까?."
                        Dim Result As MsgBoxResult = MsgBox(Msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "다운로드 확인")
                        ' Declining deletes the downloaded copy and restores the form. The live
                        ' database is untouched because the copy onto DbFile_Path has not happened
                        ' yet.
                        If Result = MsgBoxResult.No Then
                            db1.Close()
                            Try
                                Dim fName As String = My.Application.Info.DirectoryPath & "\" & filename
                                System.IO.File.Delete(fName)
                            Catch ex As System.Exception
                            End Try
                            lbl상태.Text = "다운받을 파일이 현재파일보다 오래되어 취소"
                            pgbCurrentFile.Value = 0
                            btnSave.Enabled = True
                            btnOk.Enabled = True
                            btnCancel.Enabled = True
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                    End If


                    ' The download passes when the file has no password or its password matches
                    ' the one given to ShowDialog. Otherwise blnPass_Plag is cleared, and only a
                    ' True value after frmLogin returns lets it continue.
                    If Trim(s_FilePassword) = "" Or Trim(s_FilePassword) = Trim(s_Password) Then
                    Else
                        blnPass_Plag = False
                        frmLogin.ShowDialog(Me, s_FilePassword, "tray")
                        If blnPass_Plag = False Then
                            db1.Close()
                            Try
                                Dim fName As String = My.Application.Info.DirectoryPath & "\" & filename
                                System.IO.File.Delete(fName)
                            Catch ex As System.Exception
                            End Try
                            lbl상태.Text = "다운받을 파일의 비번이 틀려 다운로드 실패!"
                            pgbCurrentFile.Value = 0
                            btnSave.Enabled = True
                            btnOk.Enabled = True
                            btnCancel.Enabled = True
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If

                    End If
                    ' db1 is closed before the downloaded file is copied over DbFile_Path.
                    db1.Close()
                    blnProcess = False

                    If Db_Open_Plag Then
                        DbClose()
                    End If
                    ' Overwrites the live database file with the checked download. The open
                    ' connection is shut around this step when Db_Open_Plag is set.
                    System.IO.File.Copy(My.Application.Info.DirectoryPath & "\" & filename, DbFile_Path, True)
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    bln특기사항알림 = False

                    pgbCurrentFile.Value = pgbCurrentFile.Maximum
                    btnOk.Enabled = True
                    btnCancel.Enabled = True
                    lbl상태.Text = "자료파일 다운로드 성공!"
                    Application.DoEvents()
                    Me.Cursor = Cursors.Default
                    ' bln다운 is set before Close so that, once ShowDialog returns, the overload
                    ' closes the views and runs the restart.
                    bln다운 = True
                    Me.Close()
                Else
                    ' This branch is reached when the transfer ended but no file is found under
                    ' the startup path.
                    btnSave.Enabled = True
                    btnOk.Enabled = True
                    btnCancel.Enabled = True
                    Me.Cursor = Cursors.Default
                    lbl상태.Text = "자료파일 다운로드 실패!"
                    MsgBox("자료파일 다운로드 실패!")


                End If
            Catch ex As System.Exception
                btnSave.Enabled = True
                btnOk.Enabled = True
                btnCancel.Enabled = True
                Me.Cursor = Cursors.Default
                lbl상태.Text = "자료파일 다운로드 실패!"
                MsgBox(ex.Message)
                ' fs, resstm and myftpresponse may still be Nothing if the failure came before
                ' they were assigned, so each is checked before closing.
                If fs IsNot Nothing Then fs.Close()
                Try
                    If resstm IsNot Nothing Then resstm.Close()
                    If myftpresponse IsNot Nothing Then myftpresponse.Close()
                Catch
                End Try
            End Try
        Catch ex As System.Exception
            btnSave.Enabled = True
            btnOk.Enabled = True
            btnCancel.Enabled = True
            Me.Cursor = Cursors.Default
            lbl상태.Text = "자료파일 다운로드 실패!"
            System.Windows.Forms.MessageBox.Show("다음 오류로 인해 정상적으로 파일을 다운로드 하지 못했습니다." + ControlChars.NewLine + "설정값과 인터넷 연결 여부를 체크해보세요." + ControlChars.NewLine + ControlChars.NewLine + ex.ToString, "파일 다운로드 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)


        End Try

    End Sub
    ''' <summary>
    ''' Sends a separate SIZE request for Remotefilepath and returns the reported ContentLength. On
    ''' any error the function ends without Return, so it yields 0, which FileDownLoad treats as
    ''' unknown.
    ''' </summary>
    Public Function GetFileSize(ByVal filename As String) As Long
        Dim reqFTP As FtpWebRequest

        Dim outputStream As Stream
        Dim fileSize As Long
        Dim response As FtpWebResponse

        reqFTP = CType(FtpWebRequest.Create(New Uri(Remotefilepath)), FtpWebRequest)
        fileSize = 0
        Try
            reqFTP.Method = WebRequestMethods.Ftp.GetFileSize
            reqFTP.UseBinary = True
            reqFTP.UsePassive = True
            reqFTP.Credentials = New System.Net.NetworkCredential(UserID, UserPWD)
            Dim str As Stream
            response = CType(reqFTP.GetResponse(), FtpWebResponse)

            str = response.GetResponseStream()
            fileSize = response.ContentLength

            str.Close()
            response.Close()

            Return fileSize
        Catch ex As System.Exception

            fileSize = 0
        End Try

    End Function

    Private Sub frmFtp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' In "종료전송" mode the upload starts as soon as the form is activated, with every button
        ' disabled, and the form closes itself when FileUpLoad returns, whether or not it
        ' succeeded.
        If imGubun = "종료전송" Then
            btnOk.Enabled = False
            btnCancel.Enabled = False
            btnSave.Enabled = False
            lbl상태.Text = "파일 업로드 중....."
            pgbCurrentFile.Value = 0
            System.IO.File.Delete(filepath)
            FtpADDR = TxtFtpHost.Text
            UpdateFolder = Trim(txtFtpFolder.Text)
            If Mid(UpdateFolder, 1, 1) <> "/" Then
                UpdateFolder = "/" & UpdateFolder
            End If
            If Strings.Right(UpdateFolder, 1) <> "/" Then
                UpdateFolder = UpdateFolder & "/"
            End If
            Remotefilepath = "ftp://" & FtpADDR & UpdateFolder & filename
            UserID = txtid.Text
            UserPWD = txtPassword.Text
            Me.Cursor = Cursors.WaitCursor
            FileUpLoad()
            Me.Cursor = Cursors.Default
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' Deletes the staging copy on every close path, so no local copy is left after the dialog,
    ''' then disposes the form.
    ''' </summary>
    Private Sub frmFtp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            System.IO.File.Delete(filepath)
        Catch ex As System.Exception
        End Try
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            Dim s_ftppassword As String = Trim(txtPassword.Text)


            ' A single UPDATE with no WHERE clause, so every row of T_Option2 gets these values.
            ' Single quotes are doubled to keep the literals intact, and the FTP password is
            ' stored as typed.
            Dim s_Sql As String = "Update T_Option2 set f_ftp주소 = '" & Replace(Trim(TxtFtpHost.Text), "'", "''") & "',f_ftp저장폴더 = '" & Replace(Trim(txtFtpFolder.Text), "'", "''") & _
            "',f_ftp사용자id = '" & Replace(Trim(txtid.Text), "'", "''") & "',f_ftp비번 = '" & Replace(s_ftppassword, "'", "''") & "'"

            Dim dbaffect As Integer = db.ExecuteNonQuery(s_Sql)
            MsgBox("설정값이 저장되었습니다.")

        Catch ex As System.Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
