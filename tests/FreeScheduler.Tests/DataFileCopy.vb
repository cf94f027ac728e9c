Imports FreeScheduler

''' <summary>
''' A copy of the shipped fsched.mdb in a temporary folder of its own, opened as mdl1 opens it
''' (DbFile_Path, m_strConn, DbOpen); closed and deleted with its folder afterwards.
''' </summary>
Friend NotInheritable Class 자료파일사본
    Implements IDisposable

    Public ReadOnly 폴더 As String

    Public Sub New(ByVal 이름 As String)
        폴더 = Path.Combine(Path.GetTempPath(), 이름 & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(폴더)
        열기(Path.Combine(폴더, "fsched.mdb"))
    End Sub

    ''' <summary>Copies the shipped data file to 파일 and opens the copy.</summary>
    Public Shared Sub 열기(ByVal 파일 As String)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "fsched.mdb"), 파일)
        mdl1.DbFile_Path = 파일
        mdl1.m_strConn = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & 파일.Replace("'", "''") & "' ;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"
        mdl1.DbOpen()
    End Sub

    ''' <summary>Adds a schedule (T_Task) to the open data file, its other columns as a new one has
    ''' them; returns its id.</summary>
    Public Shared Function 일정추가(ByVal 년월일 As String, ByVal 시분초 As String, ByVal 종료시간 As String, ByVal 내용 As String, Optional ByVal 카테고리 As String = "i0", Optional ByVal 알람유무 As String = "0", Optional ByVal 삭제여부 As String = "0") As String
        mdl1.db.ExecuteNonQuery("insert into T_Task (f_년월일,f_시분초,f_종료시간,f_하루종일,f_일정내용,f_연결문자,f_카테고리,f_완료,f_우선순위,f_이전예고일,f_이후예고일,f_알람유무,f_링크유무,f_글자굵게,f_글자색,f_글자색여부,f_입력일시,f_삭제여부,f_인명참여여부) values ('" & 년월일 & "','" & 시분초 & "','" & 종료시간 & "','0','" & 내용 & "',' ','" & 카테고리 & "','0','9','0','0','" & 알람유무 & "','0','0','-16777216','0','20190101090000','" & 삭제여부 & "','0')")
        Return Trim(Str(mdl1.db.ExecuteScalar("select max(f_id) from T_Task")))
    End Function

    ''' <summary>
    ''' Lets the daily view's calendar refresh end while the data file is still open: its worker
    ''' (BackgroundWorker2) hands CalenGetday back through BeginInvoke, which would otherwise run in
    ''' a later test's message loop, on a file gone by then, and raise an error box there.
    ''' </summary>
    Public Shared Sub 일별보기작업끝내기()
        Dim 일별 As frmDaily = FreeScheduler.My.MyProject.Forms.m_frmDaily
        If 일별 Is Nothing Then Exit Sub
        Dim 끝 As Date = Now.AddSeconds(10)
        Do While 일별.BackgroundWorker2.IsBusy AndAlso Now < 끝
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        일별보기작업끝내기()
        If mdl1.Db_Open_Plag Then mdl1.DbClose()
        Directory.Delete(폴더, True)
    End Sub

End Class
