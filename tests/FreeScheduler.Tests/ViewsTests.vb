Imports FreeScheduler

''' <summary>
''' The views' dialogs on a copy of the shipped data file, opened as mdl1 opens it: backup and
''' restore (frmBackup), the clean-up of old rows (frmDataDel) and the move to a date (frmDateMove).
''' </summary>
Public Class ViewsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test runs on its own copy of the data file, removed in Dispose.
    ''' </summary>
    Private ReadOnly m_자료 As New 자료파일사본("fsviews_")

    Public Sub Dispose() Implements IDisposable.Dispose
        m_자료.Dispose()
    End Sub

    <Fact>
    Public Sub 백업한파일을_복구하면_이전자료가_돌아온다()
        자료파일사본.일정추가("20240105", "0930", "1030", "백업 전 일정")
        ' The backup file is written inside the copy's folder.
        Dim bak As String = Path.Combine(m_자료.폴더, "1_fsched.bck")
        Dim f As New frmBackup
        f.자료백업(bak)
        mdl1.db.ExecuteNonQuery("update T_Task set f_일정내용 = '바뀐 일정' where f_년월일 = '20240105'")

        ' The restore runs after the row was changed, so the old text coming back proves it
        ' restored the backup.
        f.자료복구(bak)

        ' The database must be open again after the restore.
        Assert.True(mdl1.Db_Open_Plag)
        Assert.Equal("백업 전 일정", mdl1.db.ExecuteScalar("select f_일정내용 from T_Task where f_년월일 = '20240105'"))
    End Sub

    <Fact>
    Public Sub 자료정리는_기준일_이전만_지운다()
        자료파일사본.일정추가("20190305", "0930", "1030", "지울 일정")
        자료파일사본.일정추가("20200101", "0930", "1030", "남을 일정")
        ' Str keeps a leading space for positive numbers. The id is trimmed for the insert but
        ' kept as is for the later match against the database's own str().
        Dim 옛일정 As String = Str(mdl1.db.ExecuteScalar("select f_id from T_Task where f_년월일 = '20190305'"))
        mdl1.db.ExecuteNonQuery("insert into T_Link (f_코드,f_링크,f_순서,f_구분) values ('" & Trim(옛일정) & "','a.txt','1','일정')")
        mdl1.db.ExecuteNonQuery("insert into T_TodoTask (f_추진내용,f_완료,f_완료일시,f_삭제여부) values ('끝난 추진','1','20190401120000','0')")
        mdl1.db.ExecuteNonQuery("insert into T_TodoTask (f_추진내용,f_완료,f_완료일시,f_삭제여부) values ('진행 추진','0','','0')")
        mdl1.db.ExecuteNonQuery("insert into T_Monthmemo (f_년월,f_월메모,f_삭제여부) values ('201912','지울 월메모','0')")
        mdl1.db.ExecuteNonQuery("insert into T_Monthmemo (f_년월,f_월메모,f_삭제여부) values ('202001','남을 월메모','0')")

        ' Rows are seeded on both sides of the cutoff 20200101.
        Assert.Equal(3, New frmDataDel().자료정리("20200101", True, True, False, True))

        Assert.Equal(0, mdl1.db.ExecuteScalar("select count(f_id) from T_Task where f_년월일 < '20200101'"))
        ' The cutoff itself is kept: the removal is strictly before it.
        Assert.Equal(1, mdl1.db.ExecuteScalar("select count(f_id) from T_Task where f_년월일 = '20200101'"))
        Assert.Equal(0, mdl1.db.ExecuteScalar("select count(f_id) from T_Link where str(f_코드) = '" & 옛일정 & "'"))
        Assert.Equal("진행 추진", mdl1.db.ExecuteScalar("select f_추진내용 from T_TodoTask"))
        Assert.Equal("남을 월메모", mdl1.db.ExecuteScalar("select f_월메모 from T_Monthmemo"))
    End Sub

    <Fact>
    Public Sub 날짜이동은_열린_일별보기를_그날로_옮긴다()
        Dim 일별 As frmDaily = FreeScheduler.My.MyProject.Forms.frmDaily
        일별.Show()
        Application.DoEvents()

        Call New frmDateMove().날짜이동(New Date(2020, 7, 15))
        ' DoEvents lets the open daily view process the move before it is checked.
        Application.DoEvents()

        Assert.Equal(New Date(2020, 7, 15), 일별.MCalen.SelectionStart.Date)
        일별.Close()
    End Sub

End Class
