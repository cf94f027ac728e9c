Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A server the tests start with Debian's python3 on 127.0.0.1 (the FTP server, the update server):
''' on a free port, each line of its standard error handed to 기록, ready once the port takes a
''' connection; Dispose ends it.
''' </summary>
Friend NotInheritable Class 로컬서버
    Implements IDisposable

    Public ReadOnly 포트 As Integer
    Private ReadOnly m_p As Process

    ''' <summary>Starts python3 with 인수(the port).</summary>
    Public Sub New(ByVal 인수 As Func(Of Integer, String), Optional ByVal 기록 As Action(Of String) = Nothing)
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        포트 = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Dim psi As New ProcessStartInfo("/usr/bin/python3", 인수(포트))
        psi.UseShellExecute = False
        psi.RedirectStandardError = True
        m_p = Process.Start(psi)
        If 기록 IsNot Nothing Then AddHandler m_p.ErrorDataReceived, Sub(s, e) 기록(e.Data)
        m_p.BeginErrorReadLine()
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", 포트)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    ''' <summary>The checkout's top folder (that of build-and-test.sh and stubs), above the tests' folder.</summary>
    Public Shared Function 최상위() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(d, "build-and-test.sh"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return d
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_p.Kill()
        m_p.WaitForExit()
    End Sub

End Class
