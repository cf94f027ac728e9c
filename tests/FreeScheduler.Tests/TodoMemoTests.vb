Imports FreeScheduler

''' <summary>
''' Todos (frmTodoadd from the daily view's menu), the text memo (frmTxtmemo) that writes a link
''' file, and a locked memo in the memo manager (frmMemo), each on a copy of the shipped data file.
''' </summary>
Public Class TodoMemoTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so every test gets its own data copy
    ''' and its own answerer.
    ''' </summary>
    Private ReadOnly m_자료 As New 자료파일사본("fstodo_")
    Private ReadOnly m_답 As New 대화응답

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Released in the reverse order of their creation.
        m_답.Dispose()
        m_자료.Dispose()
    End Sub

    <Fact>
    Public Sub 추진사항_저장_완료_삭제()
        ' Each test that reads 메시지수 or queues into 파일이름 calls 주창 first.
        m_답.주창()
        ' The default instance is shown, and DoEvents lets pending window messages settle before
        ' its menus are clicked.
        Dim 일별 As frmDaily = FreeScheduler.My.MyProject.Forms.frmDaily
        일별.Show()
        Application.DoEvents()

        대화응답.열리면(Of frmTodoadd)(Sub(f)
                                  ' The handler is registered before the menu click that opens the
                                  ' dialog, so it is already in place when the dialog appears.
                                  f.txt추진내용.Text = "보고서 제출"
                                  f.btn저장.PerformClick()
                              End Sub)
        일별.Mnu추진추가.PerformClick()
        Assert.Equal("0", mdl1.db.ExecuteScalar("select f_완료 from T_TodoTask where f_추진내용 = '보고서 제출'"))
        Dim 행 = 일별.Grd추진사항.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(3).Value) = "보고서 제출")

        일별.Grd추진사항.ClearSelection()
        행.Selected = True
        대화응답.열리면(Of frmTodoadd)(Sub(f)
                                  ' Per the inline label, index 2 is 완료됨. The checks below expect
                                  ' it to be stored as 상태 '100', 완료 '1' and a completion stamp.
                                  f.cmb상태.SelectedIndex = 2 ' 완료됨
                                  f.btn저장.PerformClick()
                              End Sub)
        일별.Mnu추진수정.PerformClick()
        Dim dr = mdl1.db.ExecuteReader("select f_상태, f_완료, f_완료일시 from T_TodoTask where f_추진내용 = '보고서 제출'")
        Assert.True(dr.Read())
        Assert.Equal("100", dr("f_상태"))
        Assert.Equal("1", dr("f_완료"))
        ' Fourteen characters, the same length as stamps such as '20300301090000'.
        Assert.Equal(14, CStr(dr("f_완료일시")).Length)
        dr.Close()

        일별.Grd추진사항.ClearSelection()
        일별.Grd추진사항.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(3).Value) = "보고서 제출").Selected = True
        일별.Mnu추진삭제.PerformClick()
        ' The delete is soft: the row stays with 삭제여부 other than '0'. The next check shows that
        ' the grid no longer lists it.
        Assert.NotEqual("0", mdl1.db.ExecuteScalar("select f_삭제여부 from T_TodoTask where f_추진내용 = '보고서 제출'"))
        Assert.DoesNotContain(일별.Grd추진사항.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(3).Value) = "보고서 제출")
        일별.Close()
    End Sub

    <Fact>
    Public Sub 진행중_100으로_저장한_추진사항의_수정창이_열린다()
        ' The row is written directly with 상태 '100' but 완료 '0' and an empty completion date, a mix
        ' the edit dialog must still open on.
        m_답.주창()
        ' 진행 중 with 100 typed is saved as f_상태 '100' with no completion date.
        mdl1.db.ExecuteNonQuery("insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_완료,f_상태,f_우선순위,f_링크유무,f_글자굵게,f_글자색,f_글자색여부,f_입력일시,f_삭제여부) values ('다 된 일','i0','','','','0','100','9','0','0','-16777216','0','20300301090000','0')")
        ' -1 makes the final assertion fail if the handler never ran.
        Dim 상태 As Integer = -1
        대화응답.열리면(Of frmTodoadd)(Sub(f)
                                  상태 = f.cmb상태.SelectedIndex
                                  f.btn닫기.PerformClick()
                              End Sub)
        ' The id is read back because the insert leaves it to the database.
        FreeScheduler.My.MyProject.Forms.frmTodoadd.ShowDialog(Nothing, True, CStr(mdl1.db.ExecuteScalar("select f_id from T_TodoTask where f_추진내용 = '다 된 일'")))
        ' No message means the dialog opened without complaint.
        Assert.Equal(0, m_답.메시지수)
        Assert.Equal(2, 상태) ' 완료됨
    End Sub

    <Fact>
    Public Sub 빈_추진사항은_저장되지_않는다()
        m_답.주창()
        Dim 일별 As frmDaily = FreeScheduler.My.MyProject.Forms.frmDaily
        일별.Show()
        Application.DoEvents()
        Dim 닫힘 As Boolean
        대화응답.열리면(Of frmTodoadd)(Sub(f)
                                  ' Whitespace-only content is what must be refused.
                                  f.txt추진내용.Text = "   "
                                  f.btn저장.PerformClick()
                                  ' Refused with a message; the dialog stays open until closed.
                                  닫힘 = f.IsDisposed
                                  f.btn닫기.PerformClick()
                              End Sub)
        일별.Mnu추진추가.PerformClick()
        Assert.False(닫힘)
        Assert.Equal(1, m_답.메시지수)
        ' The count covers the whole table, so any stray save would show up here.
        Assert.Equal(0, mdl1.db.ExecuteScalar("select count(f_id) from T_TodoTask"))
        일별.Close()
    End Sub

    <Fact>
    Public Sub 메모장링크는_파일로_쓰여_추진사항에_걸린다()
        m_답.주창()
        Dim 일별 As frmDaily = FreeScheduler.My.MyProject.Forms.frmDaily
        일별.Show()
        Application.DoEvents()
        Dim 파일 As String = Path.Combine(m_자료.폴더, "회의록.txt")
        ' The queued path is where the later assertions expect the memo text to land.
        m_답.파일이름.Enqueue(파일)
        대화응답.열리면(Of frmTodoadd)(Sub(f)
                                  대화응답.열리면(Of frmTxtmemo)(Sub(m)
                                                                  m.txt메모.Text = "안건 1" & vbCrLf & "안건 2"
                                                                  m.btn저장.PerformClick()
                                                              End Sub)
                                  f.btn메모장.PerformClick()
                                  f.txt추진내용.Text = "회의 준비"
                                  f.btn저장.PerformClick()
                              End Sub)
        일별.Mnu추진추가.PerformClick()
        ' The file is read with the system default encoding, and the CRLF between the lines must
        ' survive.
        Assert.Equal("안건 1" & vbCrLf & "안건 2", File.ReadAllText(파일, System.Text.Encoding.Default))
        Dim id = mdl1.db.ExecuteScalar("select f_id from T_TodoTask where f_추진내용 = '회의 준비'")
        Assert.Equal(파일, mdl1.db.ExecuteScalar("select f_링크 from T_Link where f_구분 = '추진' and f_코드 = '" & id & "'"))
        일별.Close()
    End Sub

    <Fact>
    Public Sub 암호화저장한_메모는_잠겨_저장되고_비밀번호로_열린다()
        ' The password as the options set it, and the memo manager's 암호인증 on.
        대화응답.열리면(Of frmOption)(Sub(o)
                                  ' The same password goes in both fields before btnPass applies
                                  ' it.
                                  o.txtpass2.Text = "pw1234"
                                  o.txtpass3.Text = "pw1234"
                                  o.btnPass.PerformClick()
                                  o.Close()
                              End Sub)
        FreeScheduler.My.MyProject.Forms.frmOption.ShowDialog(Nothing, 5)
        ' Turns on the memo manager's password check directly in the options table.
        mdl1.db.ExecuteNonQuery("update T_JusoOption set f_메모인증여부 = '1'")

        Dim 메모 As frmMemo = FreeScheduler.My.MyProject.Forms.frmMemo
        메모.Show()
        Application.DoEvents()
        메모.TreeView1.SelectedNode = 메모.TreeView1.Nodes.Find("G1", True)(0)
        대화응답.열리면(Of frmMemoAdd)(Sub(a)
                                   a.txtMemo.Text = "잠긴 메모"
                                   ' The new memo goes under the folder selected just before, node
                                   ' G1.
                                   a.btnOk.PerformClick()
                               End Sub)
        메모.tbtnNewmemo.PerformClick()
        메모.rtxtMemo.Text = "금고 번호 2580 é12"
        메모.chk암호화.Checked = True
        메모.tlsSave.PerformClick()
        메모.Close()

        Dim dr = mdl1.db.ExecuteReader("select f_본문, f_비밀글 from T_Memo where f_제목 = '잠긴 메모'")
        Assert.True(dr.Read())
        Assert.Equal("1", dr("f_비밀글"))
        ' Neither the plain digits nor RTF markup may appear in the stored body.
        Assert.DoesNotContain("2580", CStr(dr("f_본문")))
        Assert.DoesNotContain("rtf", CStr(dr("f_본문")))
        dr.Close()

        ' Opened again, the memo manager shows its last memo once the password is given.
        Dim 물음 As Boolean
        대화응답.열리면(Of frmLogin)(Sub(l)
                                 물음 = True
                                 l.txtPass.Text = "pw1234"
                                 l.OK.PerformClick()
                                 ' If OK leaves the login open, Cancel closes it so the test does
                                 ' not hang.
                                 If Not l.IsDisposed Then l.Cancel.PerformClick()
                             End Sub)
        메모 = FreeScheduler.My.MyProject.Forms.frmMemo
        메모.Show()
        Application.DoEvents()
        Assert.True(물음)
        Assert.Equal("잠긴 메모", 메모.txtTitle.Text)
        Assert.False(메모.lbl보호중.Visible)
        ' The é checks that non-ASCII text survives the round trip; trailing line ends are trimmed
        ' before comparing.
        Assert.Equal("금고 번호 2580 é12", 메모.rtxtMemo.Text.TrimEnd())
        메모.Close()
    End Sub

End Class
