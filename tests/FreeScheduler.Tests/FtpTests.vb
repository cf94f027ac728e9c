Imports System.Net
Imports System.Net.Sockets
Imports FreeScheduler

''' <summary>
''' frmFtp: the data file uploaded to an FTP server (Debian's python3-pyftpdlib on 127.0.0.1, a free
''' port) and downloaded back over a changed file, each through the dialog's own 파일올림/다운로드 button;
''' the month view then shows the downloaded data.
''' </summary>
Public Class FtpTests
    Implements IDisposable

    Private ReadOnly m_dir As String
    Private ReadOnly m_port As Integer
    Private ReadOnly m_server As Process

    Public Sub New()
        m_dir = Path.Combine(Path.GetTempPath(), "fsftp_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(m_dir, "root", "fsched"))
        mdl1.DbFile_Path = Path.Combine(m_dir, "fsched.mdb")
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(frmFtp).Assembly.Location), "fsched.mdb"), mdl1.DbFile_Path)
        mdl1.m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & mdl1.DbFile_Path & "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
        mdl1.DbOpen()

        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        m_port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim psi As New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & m_port & " -w -u fsuser -P fspass -d """ & Path.Combine(m_dir, "root") & """")
        psi.UseShellExecute = False
        psi.RedirectStandardError = True
        m_server = Process.Start(psi)
        m_server.BeginErrorReadLine()
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", m_port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_server.Kill()
        m_server.WaitForExit()
        If mdl1.Db_Open_Plag Then mdl1.DbClose()
        Directory.Delete(m_dir, True)
    End Sub

    ''' <summary>Opens the dialog as frmMain's FtpUp/FtpDown do, presses its OK button once shown and
    ''' answers the message boxes it raises.</summary>
    Private Sub 전송(ByVal 구분 As String)
        Dim f As New frmFtp
        Dim 누름 As New Timer With {.Interval = 200}
        AddHandler 누름.Tick, Sub()
                                누름.Stop()
                                f.btnOk.PerformClick()
                            End Sub
        ' A second timer: the first one does not tick again while its own Tick is still running.
        Dim 답 As New Timer With {.Interval = 200}
        AddHandler 답.Tick, Sub()
                              For Each m As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                  If m.GetType().Name.Contains("MessageBox") Then m.Close()
                              Next
                          End Sub
        누름.Start()
        답.Start()
        Dim 종료일자 As String = mdl1.db.ExecuteScalar("select f_프로그램종료일자 from T_Option")
        f.ShowDialog(Nothing, 구분, 종료일자, "", "127.0.0.1:" & m_port, "fsched", "fsuser", "fspass")
        답.Stop()
    End Sub

    <Fact>
    Public Sub 올린자료파일을_내려받으면_이전자료로_돌아간다()
        Dim 오늘 As String = Format(Now, "yyyyMMdd")
        mdl1.db.ExecuteNonQuery("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('" & 오늘 & "','올리기 전','20300105093000','0')")
        전송("전송")
        Assert.True(File.Exists(Path.Combine(m_dir, "root", "fsched", "ftp_fsched.bck")))

        mdl1.db.ExecuteNonQuery("update T_Daymemo set f_일메모 = '바뀐 뒤' where f_년월일 = '" & 오늘 & "'")
        ' The month view has its window, as in the program, so it is one of the windows behind
        ' the dialog (which, under a window manager, take no Close while it is up).
        Dim 월별 As frmMonthly = FreeScheduler.My.MyProject.Forms.frmMonthly
        Dim h As IntPtr = 월별.Handle
        월별.Show()
        전송("다운")
        Assert.Equal("올리기 전", mdl1.db.ExecuteScalar("select f_일메모 from T_Daymemo where f_년월일 = '" & 오늘 & "'"))
        ' The month view open behind the dialog is closed and opened again on the downloaded file.
        Assert.True(월별.IsDisposed)
        FreeScheduler.My.MyProject.Forms.frmMonthly.MonthAck()
        Assert.Equal("올리기 전", FreeScheduler.My.MyProject.Forms.frmMonthly.txtDayMemo.Text)
        FreeScheduler.My.MyProject.Forms.frmMonthly.Close()
    End Sub

End Class
