Imports FreeScheduler

''' <summary>
''' The start and the options: data file 2 chosen in frmFileSel opens the program on it; a setting
''' saved in frmOption (INI and T_Option) and a password set there are what the start reads and
''' asks (frmMain's Load / MainSijak, frmLogin). Each test works on copies of the shipped data file
''' and on its own INI file.
''' </summary>
Public Class StartOptionsTests
    Implements IDisposable

    Private ReadOnly m_시작 As New 프로그램("fsstart_")

    Public Sub Dispose() Implements IDisposable.Dispose
        m_시작.Dispose()
    End Sub

    <Fact>
    Public Sub 자료파일2를_고르면_그파일로_열린다()
        Dim 파일2 As String = m_시작.자료파일("2'", "둘째") ' a quote in the path, doubled in Data Source
        m_시작.시작(m_시작.자료파일("3", "셋째"))
        Dim 메인 As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
        Assert.StartsWith("셋째프리스케줄러", 메인.Text)

        Dim f As New frmFileSel
        대화응답.보이면(Sub()
                        f.rbtnUser2.Checked = True
                        f.txtUser2.Text = 파일2
                        f.BtnOk.PerformClick()
                    End Sub)
        f.ShowDialog()

        Assert.Equal("2", mdl1.ReadIni(mdl1.IniFileName, "fsched", "fsDbPathStart", ""))
        Assert.Equal(파일2, mdl1.ReadIni(mdl1.IniFileName, "fsched", "fsDbPath2", ""))
        Assert.Equal(파일2, mdl1.DbFile_Path)
        Assert.StartsWith("둘째프리스케줄러", 메인.Text)
        Assert.True(메인.MMnu자료파일2.Checked)
        Assert.True(메인.EditMenu.Enabled)
    End Sub

    <Fact>
    Public Sub 자료파일2가_없으면_쓰던_파일이_남는다()
        ' File 2 was there at the start (its menu enabled) and is gone when it is chosen.
        Dim 파일2 As String = m_시작.자료파일("2", "둘째")
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "fsDbPath2", 파일2)
        Dim 파일 As String = m_시작.자료파일("3", "셋째")
        m_시작.시작(파일)
        File.Delete(파일2)
        Dim 메인 As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
        메인.MMnu자료파일2.PerformClick()

        Assert.Equal(파일, mdl1.DbFile_Path)
        Assert.True(mdl1.Db_Open_Plag)
        Assert.True(메인.EditMenu.Enabled)
    End Sub

    <Fact>
    Public Sub 종료때_백업복사가_실패해도_종료작업이_끝난다()
        ' A scheduler name too long for a file name makes the backup copy fail.
        m_시작.시작(m_시작.자료파일("1", New String("x"c, 300)))
        Dim 물음 As Integer = m_시작.답.메시지수
        FreeScheduler.My.MyProject.Forms.frmMain.Main종료시실행()
        Assert.Equal(물음 + 1, m_시작.답.메시지수)
    End Sub

    <Fact>
    Public Sub 옵션에서_저장한_설정과_암호를_시작때_읽는다()
        Dim 파일 As String = m_시작.자료파일("1", "")
        m_시작.시작(파일)
        FreeScheduler.My.MyProject.Forms.frmMonthly.Close() ' the options are saved with no view open
        Dim f As New frmOption
        대화응답.보이면(Sub()
                        f.rbtn일별시작.Checked = True      ' T_Option f_첫화면
                        f.cmb일별fontsize.Text = "12"      ' INI fontsize일별
                        f.TabControl1.SelectedTab = f.TPage4
                        f.txtpass2.Text = "열쇠"
                        f.txtpass3.Text = "열쇠"
                        f.btnPass.PerformClick()
                        f.BtnOk.PerformClick()
                    End Sub)
        f.ShowDialog(Nothing, 0)

        ' The start asks for the password: a wrong one is refused, the right one lets it go on.
        Dim 틀린답거절 As Boolean = False
        Dim 로그인 As Timer = 대화응답.열리면(Of frmLogin)(Sub(l)
                                 Dim 물음 As Integer = m_시작.답.제목.Count
                                 l.txtPass.Text = "틀림"
                                 l.OK.PerformClick()
                                 틀린답거절 = Not mdl1.blnPass_Plag AndAlso l.Visible AndAlso m_시작.답.제목.Count = 물음 + 1
                                 l.txtPass.Text = "열쇠"
                                 l.OK.PerformClick()
                             End Sub)
        m_시작.시작(파일)
        로그인.Stop()

        Assert.True(틀린답거절)
        Assert.Equal({"FreeScheduler", "에러메시지"}, m_시작.답.제목) ' the change asked, the wrong password refused
        Assert.True(mdl1.blnPass_Plag)
        Assert.True(FreeScheduler.My.MyProject.Forms.frmMain.EditMenu.Enabled)
        Dim 일별 As frmDaily = FreeScheduler.My.MyProject.Forms.frmDaily
        Assert.True(일별.Visible)
        Assert.Equal(12.0F, 일별.Grd할일.Font.Size)
    End Sub

End Class

''' <summary>
''' The program as it starts (frmMain shown, its Load reading the INI and opening the data file),
''' on copies of the shipped data file and an INI file of its own in a temporary folder. Message
''' boxes are answered by 답 (Yes / OK, their captions kept).
''' </summary>
Friend NotInheritable Class 프로그램
    Implements IDisposable

    Private ReadOnly m_ini As String = mdl1.IniFileName
    Public ReadOnly 답 As New 대화응답
    Public ReadOnly 폴더 As String

    Public Sub New(ByVal 이름 As String)
        폴더 = Path.Combine(Path.GetTempPath(), 이름 & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(폴더)
        mdl1.IniFileName = 폴더 & "\fschedset.ini"
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "str자동백업폴더", 폴더)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        메인닫기()
        답.Dispose()
        If mdl1.Db_Open_Plag Then mdl1.DbClose()
        mdl1.IniFileName = m_ini
        Directory.Delete(폴더, True)
    End Sub

    ''' <summary>A copy of the shipped data file in its own folder, left open, with a scheduler
    ''' name; today's exit date keeps the start from its once-a-day web visit.</summary>
    Public Function 자료파일(ByVal 번호 As String, ByVal 이름 As String) As String
        Dim 파일 As String = Path.Combine(폴더, 번호, "fsched.mdb")
        Directory.CreateDirectory(Path.GetDirectoryName(파일))
        If mdl1.Db_Open_Plag Then mdl1.DbClose()
        자료파일사본.열기(파일)
        mdl1.db.ExecuteNonQuery("update T_Option set f_스케줄러이름 = '" & 이름 & "', f_프로그램종료일자 = '" & Format(Now, "yyyyMMdd") & "000000'")
        Return 파일
    End Function

    ''' <summary>Starts the program on 파일 as data file 3: a new main window, whose Load reads the
    ''' INI, opens the file and runs MainSijak.</summary>
    Public Sub 시작(ByVal 파일 As String)
        If mdl1.Db_Open_Plag Then mdl1.DbClose()
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "fsDbPathStart", "3")
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "fsDbPath3", 파일)
        메인닫기()
        Dim 메인 As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
        메인.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Ends the main window and its views without the exit's own work (Bln_DB처음연결
    ''' cleared), so that the next start makes a new one.</summary>
    Private Shared Sub 메인닫기()
        mdl1.Bln_DB처음연결 = False
        For Each f As Form In FreeScheduler.My.MyProject.Forms.frmMain.MdiChildren
            f.Close()
            f.Dispose()
        Next
        FreeScheduler.My.MyProject.Forms.frmMain = Nothing
    End Sub

End Class
