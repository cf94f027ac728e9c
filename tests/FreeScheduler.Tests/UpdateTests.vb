''' <summary>
''' The two programs FreeScheduler starts from its folder: AutoUpdate.exe run against the local update
''' server (stubs/updateserver on 127.0.0.1, a free port, as its HTTP proxy), and FsTimerAlarm's countdown.
''' </summary>
Public Class UpdateTests
    Implements IDisposable

    Private ReadOnly m_dir As String = Path.Combine(Path.GetTempPath(), "fsupdate_" & Guid.NewGuid().ToString("N"))
    Private m_server As 로컬서버
    Private ReadOnly m_log As New Concurrent.ConcurrentQueue(Of String)

    Public Sub New()
        Directory.CreateDirectory(m_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        서버종료()
        Directory.Delete(m_dir, True)
    End Sub

    Private Sub 서버종료()
        If m_server IsNot Nothing Then
            m_server.Dispose()
            m_server = Nothing
        End If
    End Sub

    Private Shared Function 실행(ByVal 파일 As String, ByVal 인수 As String) As ProcessStartInfo
        Dim psi As New ProcessStartInfo(파일, 인수)
        psi.UseShellExecute = False
        psi.RedirectStandardError = True
        Return psi
    End Function

    ''' <summary>Starts the update server on 127.0.0.1 (a free port) for 사이트, and returns how to run 프로그램
    ''' in 앱 with the server as its HTTP proxy.</summary>
    Private Function 서버를_거쳐_실행(ByVal 사이트 As String, ByVal run As String, ByVal 앱 As String, ByVal 프로그램 As String) As ProcessStartInfo
        Dim 서버 As String = 로컬서버.최상위()
        m_server = New 로컬서버(Function(port) """" & Path.Combine(서버, "stubs", "updateserver", "updateserver.py") & """ --port " & port & " --root """ & 사이트 & """ --run " & run,
                                Sub(줄) If 줄 IsNot Nothing Then m_log.Enqueue(줄))

        Dim psi As ProcessStartInfo = 실행("mono", 프로그램)
        psi.WorkingDirectory = 앱
        psi.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & m_server.포트
        psi.EnvironmentVariables.Remove("no_proxy")
        psi.EnvironmentVariables.Remove("NO_PROXY")
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return psi
    End Function

    <Fact>
    Public Sub 새파일이_없으면_업데이트창없이_RunApplication을_실행()
        Dim 앱 As String = Path.Combine(m_dir, "app"), 사이트 As String = Path.Combine(m_dir, "site")
        Directory.CreateDirectory(앱)
        Directory.CreateDirectory(사이트)
        For Each n As String In {"AutoUpdate.exe", "AutoUpdate.exe.config", "System.Resources.Extensions.dll", "System.Memory.dll", "System.Buffers.dll", "System.Numerics.Vectors.dll", "System.Runtime.CompilerServices.Unsafe.dll"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, n), Path.Combine(앱, n))
        Next
        ' The server's notes.txt is from 2020, the local one from now: nothing to download.
        File.WriteAllText(Path.Combine(사이트, "notes.txt"), "server")
        File.SetLastWriteTime(Path.Combine(사이트, "notes.txt"), New Date(2020, 1, 1))
        File.WriteAllText(Path.Combine(앱, "notes.txt"), "local")
        ' RunApplication: a script that leaves a mark beside itself.
        File.WriteAllText(Path.Combine(앱, "mark.sh"), "#!/bin/sh" & vbLf & "touch ""$(dirname ""$0"")/started""" & vbLf)
        Process.Start(실행("/bin/chmod", "+x """ & Path.Combine(앱, "mark.sh") & """")).WaitForExit()

        Using p As Process = Process.Start(서버를_거쳐_실행(사이트, "mark.sh", 앱, "AutoUpdate.exe"))
            p.BeginErrorReadLine()
            ' An update dialog or an error box would keep it open.
            Dim 끝남 As Boolean = p.WaitForExit(30000)
            If Not 끝남 Then p.Kill() : p.WaitForExit()
            Assert.True(끝남, "AutoUpdate.exe did not exit (a dialog is open)")
            Assert.Equal(0, p.ExitCode)
        End Using
        For i As Integer = 1 To 50
            If File.Exists(Path.Combine(앱, "started")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(Path.Combine(앱, "started")), "RunApplication was not started")
        Assert.True(File.Exists(Path.Combine(앱, "UpdateList.xml")))
        Assert.Equal("local", File.ReadAllText(Path.Combine(앱, "notes.txt")))
        Assert.False(File.Exists(Path.Combine(앱, "notes.tx_")))
    End Sub

    ''' <summary>
    ''' FreeScheduler's version check at its first start of a day (MainSijak → suB버전확인), run in a copy
    ''' of the program's folder whose AutoUpdate.exe is a script that leaves a mark beside itself: started
    ''' when the site's fsver.txt is newer than 4.1.3, not when it is the same (the notice fsjuso.txt is
    ''' read instead).
    ''' </summary>
    <Fact>
    Public Sub 시작할때_새버전이_있을때만_AutoUpdate를_실행()
        Assert.Equal("AutoUpdate", 버전확인("4.1.4"))
        Assert.Equal("fsjuso.txt", 버전확인("4.1.3"))
    End Sub

    ''' <summary>What the check did: started AutoUpdate, read the notice instead, or neither in 30 s.</summary>
    Private Function 버전확인(ByVal 버전 As String) As String
        Dim 앱 As String = Path.Combine(m_dir, "app" & 버전), 사이트 As String = Path.Combine(m_dir, "site" & 버전)
        Directory.CreateDirectory(앱)
        Directory.CreateDirectory(사이트)
        For Each n As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            If n.EndsWith(".dll") OrElse n.EndsWith(".so") OrElse Path.GetFileName(n).StartsWith("FreeScheduler.exe") OrElse n.EndsWith("fsched.mdb") Then File.Copy(n, Path.Combine(앱, Path.GetFileName(n)))
        Next
        File.WriteAllText(Path.Combine(앱, "AutoUpdate.exe"), "#!/bin/sh" & vbLf & "touch ""$(dirname ""$0"")/started""" & vbLf)
        Process.Start(실행("/bin/chmod", "+x """ & Path.Combine(앱, "AutoUpdate.exe") & """")).WaitForExit()
        File.WriteAllText(Path.Combine(사이트, "fsver.txt"), 버전)
        File.WriteAllText(Path.Combine(사이트, "fsjuso.txt"), "")

        Dim 표시 As String = Path.Combine(앱, "started")
        Using p As Process = Process.Start(서버를_거쳐_실행(사이트, "FreeScheduler.exe", 앱, "FreeScheduler.exe"))
            p.BeginErrorReadLine()
            Dim 끝 As Date = Now.AddSeconds(30)
            Do Until File.Exists(표시) OrElse m_log.Any(Function(l) l.Contains("fsjuso.txt")) OrElse Now > 끝
                Threading.Thread.Sleep(100)
            Loop
            If Not p.HasExited Then p.Kill()
            p.WaitForExit()
        End Using
        서버종료()
        Return If(File.Exists(표시), "AutoUpdate", If(m_log.Any(Function(l) l.Contains("fsjuso.txt")), "fsjuso.txt", ""))
    End Function

    <Fact>
    Public Sub 타이머가_0이되면_알람제목을_보여줌()
        Dim f As New frmTimerAlarm
        Dim 남은시간 As Label = f.Controls("lbl남은시간")
        Dim 시작직후 As String = Nothing, 알림때 As String = Nothing
        대화응답.보이면(Sub()
                                f.Controls("txt알람제목").Text = "회의 시작"
                                CType(f.Controls("nud분"), NumericUpDown).Value = 0
                                CType(f.Controls("nud초"), NumericUpDown).Value = 2
                                CType(f.Controls("btn시작"), Button).PerformClick()
                                시작직후 = 남은시간.Text
                            End Sub)
        ' A second timer answers the message box the alarm raises, then closes the window (or gives up).
        Dim 시작 As Date = Now
        Dim 답 As New Timer With {.Interval = 200}
        AddHandler 답.Tick, Sub()
                              If 알림때 IsNot Nothing OrElse (Now - 시작).TotalSeconds > 15 Then f.Close()
                              For Each m As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                  If m.GetType().Name.Contains("MessageBox") Then
                                      알림때 = 남은시간.Text
                                      m.Close()
                                  End If
                              Next
                          End Sub
        답.Start()
        f.ShowDialog()
        답.Stop()
        f.Dispose()

        Assert.Equal("00:01", 시작직후)
        Assert.Equal("회의 시작", 알림때)
    End Sub

End Class
