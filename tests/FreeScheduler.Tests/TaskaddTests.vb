Imports FreeScheduler

''' <summary>
''' frmTaskadd: a schedule added through the dialog's own save button, and the repeat-series key
''' rule. Each test works on a copy of the shipped data file.
''' </summary>
Public Class TaskaddTests
    Implements IDisposable

    Private ReadOnly m_자료 As New 자료파일사본("taskadd_")

    Public Sub Dispose() Implements IDisposable.Dispose
        m_자료.Dispose()
    End Sub

    ''' <summary>Fills the dialog as a user would and presses 저장 once it is shown.</summary>
    Private Shared Sub 대화상자저장(ByVal f As frmTaskadd, ByVal 채우기 As Action)
        대화응답.보이면(Sub()
                               채우기()
                               f.btn저장.PerformClick()
                           End Sub)
    End Sub

    <Fact>
    Public Sub 반복일정추가_알람과_연결문자()
        Dim 첫날 As New Date(2030, 3, 4)
        Dim f As New frmTaskadd
        대화상자저장(f, Sub()
                       f.txt일정내용.Text = "주간 회의"
                       f.Dtp시작시간.Value = 첫날.AddHours(9)
                       f.Dtp종료시간.Value = 첫날.AddHours(10)
                       f.cmb알람.SelectedIndex = 4 ' 10분전
                       f.cmb반복.SelectedIndex = 2 ' 매주
                       f.Dtp반복종료일.Value = 첫날.AddDays(15)
                   End Sub)
        f.ShowDialog(Nothing, "", "", "", 첫날)

        Dim ids As New List(Of String), 일자 As New List(Of String), 연결 As New List(Of String)
        Dim dr = mdl1.db.ExecuteReader("Select * from T_Task where f_일정내용 = '주간 회의' order by f_년월일")
        Do While dr.Read
            ids.Add(Trim(Str(dr("f_id"))))
            일자.Add(dr("f_년월일"))
            연결.Add(dr("f_연결문자"))
            Assert.Equal("090000", dr("f_시분초"))
            Assert.Equal("0", dr("f_삭제여부"))
            Assert.Equal("1", dr("f_알람유무"))
        Loop
        dr.Close()
        Assert.Equal({"20300304", "20300311", "20300318"}, 일자.ToArray())
        ' One key for the series: 20 characters of its own, then the last day.
        Assert.Equal(1, 연결.Distinct().Count())
        Assert.Equal(28, 연결(0).Length)
        Assert.EndsWith("20300318", 연결(0))

        dr = mdl1.db.ExecuteReader("Select f_알람시간, f_알람몇분전 from T_Halalarm where f_일정코드 = '" & ids(1) & "'")
        Assert.True(dr.Read())
        Assert.Equal("20300311085000", dr("f_알람시간"))
        Assert.Equal("0010", dr("f_알람몇분전"))
        dr.Close()
    End Sub

    <Fact>
    Public Sub 연결문자정리_마지막일자를_따른다()
        Dim 키 As String = "20300101120000-1234-20300120"
        For Each d In {"20300106", "20300113", "20300120"}
            mdl1.db.ExecuteNonQuery("insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)values ('" & d & "','090000','x','i0','" & 키 & "','0','0','0','0','-16777216','0','0','0','100000','0','9','20300101120000','" & IIf(d = "20300120", "20300102120000", "0") & "','0')")
        Next
        ' The last live day is now the 13th, so every row of the series takes that tail.
        Assert.Equal("20300101120000-1234-20300113", frmTaskadd.연결문자정리(키))
        Assert.Equal(3, CInt(mdl1.db.ExecuteScalar("select count(f_id) from T_Task where f_연결문자 = '20300101120000-1234-20300113'")))
    End Sub

End Class
