Imports FreeScheduler

' mdl1 (db, m_strConn, DbFile_Path) is one shared state of the program: tests that open a data file
' through it must not run at the same time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The data file as the program opens it: a copy of the shipped fsched.mdb, opened through
''' mdl1.m_strConn and DbOpen (clscdb), with the Jet connection string frmFileSel builds.
''' </summary>
Public Class DataFileTests
    Implements IDisposable

    Private ReadOnly m_자료 As New 자료파일사본("fsdata_")

    Public Sub Dispose() Implements IDisposable.Dispose
        m_자료.Dispose()
    End Sub

    Private Shared Function Scalar(ByVal sql As String) As Object
        Return mdl1.db.ExecuteScalar(sql)
    End Function

    <Fact>
    Public Sub UpgradeAddsTheCategoryTextColour()
        ' A file from before 2015-02-01 has no f_카테고리글자색.
        mdl1.db.ExecuteNonQuery("ALTER TABLE T_Categori DROP COLUMN f_카테고리글자색")
        Using f As New frmMain
            Assert.True(f.DbsuJung20150201())
        End Using
        ' 공휴일's colour is one of the dark ones, so its text turns white; 업무 keeps black.
        Assert.Equal("-1", Scalar("select f_카테고리글자색 from T_Categori where f_이름 = '공휴일'"))
        Assert.Equal("-16777216", Scalar("select f_카테고리글자색 from T_Categori where f_이름 = '업무'"))
    End Sub

    <Fact>
    Public Sub Upgrade20120701TurnsTheDoneFlagIntoADate()
        ' A file from before 2012-07-01: none of the columns and tables that upgrade adds.
        For Each t As String In {"T_Task", "T_TodoTask", "T_Holiday", "T_Juso", "T_Daymemo", "T_Memo", "T_MemoChul", "T_MonthMemo"}
            mdl1.db.ExecuteNonQuery("ALTER TABLE " & t & " DROP COLUMN f_삭제여부")
        Next
        For Each c As String In {"T_Task DROP COLUMN f_인명참여여부", "T_Categori DROP COLUMN f_카테고리색", "T_Categori DROP COLUMN f_카테고리순서"}
            mdl1.db.ExecuteNonQuery("ALTER TABLE " & c)
        Next
        mdl1.db.ExecuteNonQuery("DROP TABLE T_TaskJuso")
        mdl1.db.ExecuteNonQuery("insert into T_Task (f_년월일,f_일정내용,f_완료) values ('2012070109','끝난 일','1')")
        Using 답 As New 대화응답, f As New frmMain
            GetType(frmMain).GetMethod("DbsuJung20120701", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
            Assert.Equal(0, 답.메시지수)
        End Using
        Assert.Equal("20120701", Scalar("select f_완료 from T_Task where f_일정내용 = '끝난 일'"))
    End Sub

    <Fact>
    Public Sub RepairAfter352TurnsANullDoneFlagIntoZero()
        ' No view is open here (an earlier test may have left another's flag), so its closing DataReflash refreshes none.
        mdl1.intActiveChild_Flag = 0
        mdl1.db.ExecuteNonQuery("insert into T_Task (f_년월일,f_일정내용,f_연결문자,f_완료) values ('2013050109','완료 없음',' ',NULL)")
        mdl1.db.ExecuteNonQuery("insert into T_Task (f_년월일,f_일정내용,f_연결문자,f_완료) values ('2013050210','끝난 일',' ','1')")
        Using 답 As New 대화응답, f As New frmMain
            ' Its question is answered Yes; "작업 완료" follows.
            GetType(frmMain).GetMethod("Mnu352에서360업그레이드임시_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
            Assert.Equal(2, 답.메시지수)
        End Using
        Assert.Equal("0", Scalar("select f_완료 from T_Task where f_일정내용 = '완료 없음'"))
        Assert.Equal("20130502", Scalar("select f_완료 from T_Task where f_일정내용 = '끝난 일'"))
    End Sub

    <Fact>
    Public Sub Upgrade20130201ShowsAFailedRename()
        ' T_TaskJuso without f_이름: the first rename can't be done.
        mdl1.db.ExecuteNonQuery("ALTER TABLE T_TaskJuso DROP COLUMN f_이름")
        Using 답 As New 대화응답, f As New frmMain
            GetType(frmMain).GetMethod("DbsuJung20130201", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
            Assert.Equal(1, 답.메시지수)
        End Using
    End Sub

    <Fact>
    Public Sub CompactionKeepsTheRows()
        For i As Integer = 1 To 30
            mdl1.db.ExecuteNonQuery("insert into T_Memo (f_제목,f_본문,f_삭제여부) values ('메모" & i & "','" & New String("x"c, 2000) & "','0')")
        Next
        mdl1.db.ExecuteNonQuery("delete from T_Memo where f_제목 <> '메모7'")
        Dim before As Long = New FileInfo(mdl1.DbFile_Path).Length
        Using f As New frmRecycle
            f.CompactRepair()
        End Using
        Assert.True(mdl1.Db_Open_Plag)
        Assert.True(New FileInfo(mdl1.DbFile_Path).Length < before)
        Assert.Equal(1, Scalar("select count(f_id) from T_Memo"))
        Assert.Equal("메모7", Scalar("select f_제목 from T_Memo"))
    End Sub

    <Fact>
    Public Sub RefusedOldFileLeavesTheDataFileOpen()
        ' A 2.7 file (db수정일자 20060801) offered as 2.82 is refused after the data file was closed.
        Dim 옛 As String = Path.Combine(m_자료.폴더, "schedule.mdb")
        File.WriteAllBytes(옛, {})
        Dim c As New clscdb("Data Source=" & 옛)
        c.ExecuteNonQuery("create table T_Option (db수정일자 text)")
        c.ExecuteNonQuery("insert into T_Option values ('20060801')")
        c.Close()
        Using 답 As New 대화응답
            Dim f As New frmFileTran
            f.Show()
            f.txtFileName.Text = 옛
            f.txtFileName2.Text = 옛
            f.btn변환.PerformClick()
            Assert.Equal(2, 답.메시지수)
            ' Closing deletes the work copies.
            f.Close()
        End Using
        Assert.True(mdl1.Db_Open_Plag)
    End Sub

End Class
