Imports System.Net
Imports FreeScheduler

''' <summary>
''' frmMain's phrase label on the shipped phrase.txt, and its 도움말 menu: the help page handed to the
''' explorer stand-in, and the donation notice read from the local update server (stubs/updateserver).
''' </summary>
Public Class HelpPhraseTests
    Implements IDisposable

    Private ReadOnly m_dir As String = Path.Combine(Path.GetTempPath(), "fshelp_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_ini As String = mdl1.IniFileName
    Private ReadOnly m_path As String = Environment.GetEnvironmentVariable("PATH")
    Private ReadOnly m_cwd As String = Environment.CurrentDirectory
    Private ReadOnly m_proxy As IWebProxy = WebRequest.DefaultWebProxy
    Private ReadOnly m_main As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
    Private m_server As 로컬서버

    Public Sub New()
        Directory.CreateDirectory(m_dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If m_server IsNot Nothing Then m_server.Dispose()
        mdl1.IniFileName = m_ini
        Environment.SetEnvironmentVariable("PATH", m_path)
        Environment.CurrentDirectory = m_cwd
        WebRequest.DefaultWebProxy = m_proxy
        Directory.Delete(m_dir, True)
    End Sub

    <Fact>
    Public Sub 경구는_다음_이전_처음으로_옮겨간다()
        ' A fresh install's settings, with the label shown (경구화면 보이기).
        mdl1.IniFileName = Path.Combine(m_dir, "fschedset.ini")
        mdl1.IniFileFirstSave()
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "bln경구보이기", "True")
        Dim 경구 As String() = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "phrase.txt")) _
            .Where(Function(l) l <> "" AndAlso Not l.StartsWith("//") AndAlso Not l.StartsWith("%")).ToArray()
        Assert.Equal(3, 경구.Length)

        m_main.Mnu다음경구.PerformClick()
        Assert.Equal(경구(0), m_main.Lbl경구.Text)
        m_main.Mnu다음경구.PerformClick()
        m_main.Mnu다음경구.PerformClick()
        Assert.Equal(경구(2), m_main.Lbl경구.Text)
        m_main.Mnu이전경구.PerformClick()
        Assert.Equal(경구(1), m_main.Lbl경구.Text)
        m_main.Mnu경구내용처음부터.PerformClick()
        m_main.Mnu다음경구.PerformClick()
        Assert.Equal(경구(0), m_main.Lbl경구.Text)
    End Sub

    <Fact>
    Public Sub 도움말은_탐색기에_주소를_넘긴다()
        ' The stand-in hands the address to xdg-open: the one first on PATH here writes it down.
        File.WriteAllText(Path.Combine(m_dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" > """ & m_dir & "/opened""" & vbLf)
        Process.Start("/bin/chmod", "+x """ & Path.Combine(m_dir, "xdg-open") & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", m_dir & ":" & m_path)
        ' The program's folder, where the build puts the stand-in, as when the program is started there.
        Environment.CurrentDirectory = Path.Combine(로컬서버.최상위(), "FreeScheduler", "bin", "Debug", "net48")

        m_main.Mnu도움말.PerformClick()

        For i As Integer = 1 To 50
            If File.Exists(Path.Combine(m_dir, "opened")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("http://belmetra.example/bbs/board.php?bo_table=help", File.ReadAllText(Path.Combine(m_dir, "opened")).Trim())
    End Sub

    <Fact>
    Public Sub 후원안내는_서버의_안내를_받아_열린다()
        ' The update server, on its shipped site, answers for the homepage host as the proxy; the dialog
        ' opens with its text and asks it for fshuwon.txt.
        Dim 기록 As New List(Of String)
        m_server = New 로컬서버(Function(port) """" & Path.Combine(로컬서버.최상위(), "stubs", "updateserver", "updateserver.py") & """ --port " & port,
                                Sub(줄)
                                    SyncLock 기록
                                        기록.Add(줄)
                                    End SyncLock
                                End Sub)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & m_server.포트)

        Dim 제목 As String = Nothing, 안내 As String = Nothing
        Dim t As Timer = 대화응답.열리면(Of frmAbout)(Sub(f)
                                                      제목 = f.Text
                                                      안내 = f.txt안내.Text
                                                      f.btn확인.PerformClick()
                                                  End Sub)
        m_main.Mnu후원안내.PerformClick()
        t.Stop()

        Assert.Equal("프리스케줄러 후원 안내", 제목)
        Assert.Contains("후원계좌", 안내)
        SyncLock 기록
            Assert.Contains(기록, Function(s) s IsNot Nothing AndAlso s.Contains("/fshuwon.txt HTTP/1.1"" 200"))
        End SyncLock
    End Sub

    <Fact>
    Public Sub 후원안내는_서버가_없어도_열린다()
        ' Nothing answers on port 9: the notice can't be fetched, and the dialog shows its own text.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
        Dim 안내 As String = Nothing
        Dim t As Timer = 대화응답.열리면(Of frmAbout)(Sub(f)
                                                      안내 = f.txt안내.Text
                                                      f.btn확인.PerformClick()
                                                  End Sub)
        m_main.Mnu후원안내.PerformClick()
        t.Stop()

        Assert.Contains("후원계좌", 안내)
    End Sub

End Class
