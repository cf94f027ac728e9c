Imports FreeScheduler

''' <summary>
''' frmFtp: the data file uploaded to an FTP server (Debian's python3-pyftpdlib on 127.0.0.1, a free
''' port) and downloaded back over a changed file, each through the dialog's own 파일올림/다운로드 button;
''' the month view then shows the downloaded data.
''' </summary>
Public Class FtpTests
    Implements IDisposable

    Private ReadOnly m_자료 As New 자료파일사본("fsftp_")
    Private ReadOnly m_server As 로컬서버

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(m_자료.폴더, "root", "fsched"))
        m_server = New 로컬서버(Function(port) "-m pyftpdlib -i 127.0.0.1 -p " & port & " -w -u fsuser -P fspass -d """ & Path.Combine(m_자료.폴더, "root") & """")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_server.Dispose()
        m_자료.Dispose()
    End Sub

    ''' <summary>Opens the dialog as frmMain's FtpUp/FtpDown do, presses its OK button once shown and
    ''' answers the message boxes it raises.</summary>
    Private Sub 전송(ByVal 구분 As String)
        Dim f As New frmFtp
        대화응답.보이면(Sub()
                                f.btnOk.PerformClick()
                            End Sub)
        ' Answered apart: the timer does not tick again while its own Tick is still running.
        Dim 답 As New 대화응답
        Dim 종료일자 As String = mdl1.db.ExecuteScalar("select f_프로그램종료일자 from T_Option")
        f.ShowDialog(Nothing, 구분, 종료일자, "", "127.0.0.1:" & m_server.포트, "fsched", "fsuser", "fspass")
        답.Dispose()
    End Sub

    <Fact>
    Public Sub 올린자료파일을_내려받으면_이전자료로_돌아간다()
        Dim 오늘 As String = Format(Now, "yyyyMMdd")
        mdl1.db.ExecuteNonQuery("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('" & 오늘 & "','올리기 전','20300105093000','0')")
        전송("전송")
        Assert.True(File.Exists(Path.Combine(m_자료.폴더, "root", "fsched", "ftp_fsched.bck")))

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

    <Fact>
    Public Sub 올리기에_실패하면_자료파일사본을_닫는다()
        Dim f As New frmFtp
        Dim 열림 As Boolean
        대화응답.보이면(Sub()
                          f.btnOk.PerformClick()
                          ' Still open, the copy would refuse the next try's delete under Windows.
                          Try
                              File.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ftp_fsched.bck"), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
                          Catch ex As IOException
                              열림 = True
                          End Try
                          f.Close()
                      End Sub)
        Dim 답 As New 대화응답
        f.ShowDialog(Nothing, "전송", "", "", "127.0.0.1:" & m_server.포트, "fsched", "fsuser", "틀린비번")
        답.Dispose()
        Assert.False(열림)
    End Sub

End Class
