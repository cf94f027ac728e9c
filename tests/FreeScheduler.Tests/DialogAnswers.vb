Imports FreeScheduler

''' <summary>
''' Answers the modal boxes the program's code raises while a test drives it, in whatever message loop
''' they come up: a message box with Yes or OK (closed where it has neither), an InputBox with the next
''' queued text, the save-file dialog with the next queued name. It counts the message boxes and keeps
''' each one's text and caption, so that an error box makes the test fail instead of waiting for a hand
''' that never comes.
''' </summary>
Friend Class 대화응답
    Implements IDisposable

    Public ReadOnly 입력 As New Queue(Of String)
    Public ReadOnly 파일이름 As New Queue(Of String)
    Public 메시지수 As Integer
    Public ReadOnly 글 As New List(Of String)
    Public ReadOnly 제목 As New List(Of String)
    Private ReadOnly m_t As New Timer With {.Interval = 150}

    Public Sub New()
        AddHandler m_t.Tick, AddressOf 응답
        m_t.Start()
    End Sub

    Private Sub 응답(ByVal sender As Object, ByVal e As EventArgs)
        For Each m As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If m.GetType().Namespace <> "System.Windows.Forms" OrElse Not m.Visible Then Continue For
            Dim 단추 = m.Controls.OfType(Of Button)()
            If m.GetType().Name = "MessageBoxForm" Then
                메시지수 += 1
                ' Mono's message box keeps its text in this field.
                Dim f = m.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                글.Add(If(f Is Nothing, m.Text, CStr(f.GetValue(m))))
                제목.Add(m.Text)
                Dim 예 = 단추.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes" OrElse b.Text = "OK")
                If 예 Is Nothing Then m.Close() Else 예.PerformClick()
            ElseIf m.GetType().Name = "DialogForm" AndAlso 파일이름.Count > 0 Then
                m.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = 파일이름.Dequeue()
                단추.First(Function(b) b.Text = "Save").PerformClick()
            ElseIf m.Controls.OfType(Of TextBox).Count = 1 AndAlso 입력.Count > 0 Then
                m.Controls.OfType(Of TextBox).First().Text = 입력.Dequeue()
                단추.First(Function(b) b.Text = "OK").PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Runs 채우기 once the dialog about to open is shown.</summary>
    Public Shared Sub 보이면(ByVal 채우기 As Action)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               채우기()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Runs 할일 once, on the first shown form of type T (a dialog the code opens modally);
    ''' the timer that waits for it is returned.</summary>
    Public Shared Function 열리면(Of T As Form)(ByVal 할일 As Action(Of T)) As Timer
        Dim 타이머 As New Timer With {.Interval = 200}
        AddHandler 타이머.Tick, Sub()
                                 Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                 If f Is Nothing Then Exit Sub
                                 타이머.Stop()
                                 할일(f)
                             End Sub
        타이머.Start()
        Return 타이머
    End Function

    ''' <summary>
    ''' Shows the main window, which the dialogs' refresh reads as frmMain.ActiveMdiChild. Its start
    ''' is pointed at a missing data file 3, so it opens none (one message) and mdl1 keeps the test's copy.
    ''' </summary>
    Public Function 주창() As frmMain
        Dim 이전 As String = mdl1.ReadIni(mdl1.IniFileName, "fsched", "fsDbPathStart", "")
        Dim 이전3 As String = mdl1.ReadIni(mdl1.IniFileName, "fsched", "fsDbPath3", "")
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "fsDbPathStart", "3")
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "fsDbPath3", Path.Combine(Path.GetTempPath(), "없는자료파일.mdb"))
        ' A fresh window, whose Load runs on this setting.
        FreeScheduler.My.MyProject.Forms.frmMain = Nothing
        Dim m As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
        m.Show()
        ' Mono may run the window's Load after Show returns, so the setting stays until it refused.
        Dim 끝 As Date = Now.AddSeconds(10)
        Do While 메시지수 = 0 AndAlso Now < 끝
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "fsDbPathStart", 이전)
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "fsDbPath3", 이전3)
        메시지수 = 0
        Return m
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' While boxes are still answered.
        자료파일사본.일별보기작업끝내기()
        m_t.Stop()
        m_t.Dispose()
        FreeScheduler.My.MyProject.Forms.frmMain = Nothing
    End Sub
End Class
