Imports FreeScheduler

''' <summary>
''' Alarms as the main window rings them: its alarm timer (Tmr알람) runs over today's alarm grid and
''' opens frmAlarm when an alarm's second comes. A schedule's alarm and a daily alarm saved through
''' frmmailalarm, each due two seconds ahead, on a copy of the shipped data file.
''' </summary>
Public Class AlarmTests
    Implements IDisposable

    Private ReadOnly m_자료 As New 자료파일사본("fsalarm_")
    Private ReadOnly m_상자 As New 대화응답

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As frmAlarm In Application.OpenForms.OfType(Of frmAlarm)().ToArray()
            f.Close()
        Next
        ' The main window's alarm timer stops with it.
        FreeScheduler.My.MyProject.Forms.frmMain = Nothing
        m_자료.Dispose()
        m_상자.Dispose()
    End Sub

    ''' <summary>Lets the main window's timers run until frmAlarm is shown (10 s at most).</summary>
    Private Shared Function 알람창() As frmAlarm
        Dim 끝 As Date = Now.AddSeconds(10)
        Do While Now < 끝
            Application.DoEvents()
            Dim a As frmAlarm = Application.OpenForms.OfType(Of frmAlarm)().FirstOrDefault()
            If a IsNot Nothing AndAlso a.Visible Then Return a
            Threading.Thread.Sleep(20)
        Loop
        Return Nothing
    End Function

    <Fact>
    Public Sub 일정의_알람시각에_알람창이_그일정을_보여줌()
        Dim 메인 As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
        Dim 때 As Date = Now.AddSeconds(2)
        Dim id As String = 자료파일사본.일정추가(Format(때, "yyyyMMdd"), Format(때, "HHmmss"), "235900", "거래처 방문", 알람유무:="1")
        mdl1.db.ExecuteNonQuery("insert into T_Halalarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리) values (" & id & ",'" & Format(때, "yyyyMMddHHmmss") & "','0000','기본소리')")
        메인.grd오늘알람조회()

        Dim a As frmAlarm = 알람창()

        Assert.Empty(m_상자.글)
        Assert.NotNull(a)
        Assert.Equal("거래처 방문", a.Lbl내용.Text)
        Assert.Equal(1, a.grdAlarm.Rows.Count)
        Assert.Equal("일정", a.grdAlarm.Item(5, 0).Value)
    End Sub

    <Fact>
    Public Sub 저장한_매일의알람이_그시각에_울림()
        Dim 메인 As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
        Dim 때 As Date
        Dim f As New frmmailalarm
        ' Filled once Load has read the alarms (Shown), not on a timer that Load may outlast.
        AddHandler f.Shown, Sub() 대화응답.보이면(Sub()
                               때 = Now.AddSeconds(2)
                               f.chk사용1.Checked = True
                               f.txt내용1.Text = "약 먹기"
                               For Each c As CheckBox In {f.chk일1, f.chk월1, f.chk화1, f.chk수1, f.chk목1, f.chk금1, f.chk토1}
                                   c.Checked = True
                               Next
                               f.dtp시간a1.Value = 때
                               f.dtp시간a1.Checked = True
                               f.btn저장.PerformClick()
                           End Sub)
        f.ShowDialog()
        Assert.Equal(Format(때, "HHmmss"), mdl1.db.ExecuteScalar("select f_시분초1 from T_Mailalarm where f_순서 = '1' and f_사용 = '1'"))

        Dim a As frmAlarm = 알람창()

        Assert.Empty(m_상자.글)
        Assert.NotNull(a)
        Assert.Equal("약 먹기", a.Lbl내용.Text)
        Assert.Equal("매일의알람", a.grdAlarm.Item(5, 0).Value)
    End Sub

    <Fact>
    Public Sub 떨어진_두줄을_연기하면_사이의_알람은_그대로()
        Dim a As frmAlarm = FreeScheduler.My.MyProject.Forms.frmAlarm
        a.Show()
        For Each 내용 As String In {"가", "나", "다"}
            mdl1.db.ExecuteNonQuery("insert into T_Halalarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리) values (1,'20300101090000','0000','기본소리')")
            a.grdAlarm.Rows.Add(mdl1.db.ExecuteScalar("select max(f_id) from T_Halalarm"), 내용, "", "20300101090000", "기본소리", "일정", "")
        Next
        ' 가 clicked, then 다 with Ctrl: 다 is the current row.
        a.grdAlarm.CurrentCell = a.grdAlarm.Item(1, 2)
        a.grdAlarm.ClearSelection()
        a.grdAlarm.Rows(0).Selected = True
        a.grdAlarm.Rows(2).Selected = True
        a.cmbAlarmDelay.SelectedIndex = 0
        a.btn연기확인.PerformClick()

        Assert.Empty(m_상자.글)
        Assert.Equal(1, a.grdAlarm.Rows.Count)
        Assert.Equal("나", a.grdAlarm.Item(1, 0).Value)
        Assert.Equal("20300101090000", mdl1.db.ExecuteScalar("select f_알람시간 from T_Halalarm where f_id = " & a.grdAlarm.Item(0, 0).Value))
    End Sub

End Class
