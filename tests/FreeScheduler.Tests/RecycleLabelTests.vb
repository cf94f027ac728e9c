Imports FreeScheduler

''' <summary>
''' The recycle bin (frmRecycle) restoring one deleted schedule and purging another, each question
''' answered 예 by 대화응답, and the address book's label print (frmLabelPrint) handing the
''' contacts selected in frmJusoMain to frmReport. Each test works on a copy of the shipped data file.
''' </summary>
Public Class RecycleLabelTests
    Implements IDisposable

    Private ReadOnly m_자료 As New 자료파일사본("fsrecycle_")
    Private ReadOnly m_상자 As New 대화응답

    Public Sub Dispose() Implements IDisposable.Dispose
        FreeScheduler.My.MyProject.Forms.frmMain = Nothing
        m_자료.Dispose()
        m_상자.Dispose()
    End Sub

    Private Shared Sub 행선택(ByVal g As DataGridView, ByVal 열 As Integer, ByVal 값 As String)
        g.ClearSelection()
        g.Rows.Cast(Of DataGridViewRow)().First(Function(r) Trim(r.Cells(열).Value & "") = 값).Selected = True
    End Sub

    <Fact>
    Public Sub 휴지통에서_하나는_복원되고_하나는_영구삭제됨()
        Dim 복원id As String = 자료파일사본.일정추가("20240110", "0930", "1030", "복원할 일정", 삭제여부:="20240105120000"), 삭제id As String = 자료파일사본.일정추가("20240110", "0930", "1030", "지울 일정", 삭제여부:="20240105120000")
        Using f As New frmRecycle
            f.GrdRecycle조회()
            Assert.Equal(2, f.GrdRecycle.Rows.Count)
            ' btn복원 and btnDel call these two.
            행선택(f.GrdRecycle, 0, 복원id)
            f.sub복원()
            행선택(f.GrdRecycle, 0, 삭제id)
            f.Sub삭제()
            Assert.Equal(0, f.GrdRecycle.Rows.Count)
        End Using
        ' The two questions, each answered 예, and no error.
        Assert.Equal({"복원하시겠습니까?", "삭제하시겠습니까?"}, m_상자.글.Select(Function(t) t.Split(CChar(vbLf)).Last()).ToArray())
        Assert.Equal("0", mdl1.db.ExecuteScalar("select f_삭제여부 from T_Task where f_id = " & 복원id))
        Assert.Equal(0, mdl1.db.ExecuteScalar("select count(f_id) from T_Task where f_id = " & 삭제id))
    End Sub

    <Fact>
    Public Sub 특기연결이_없는_주소록도_영구삭제됨()
        ' f_특기연결1 and f_특기연결2 are left null.
        mdl1.db.ExecuteNonQuery("insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_사진주소,f_삭제여부) values " &
            "('j1','20240101','20240101','홍길동','','','','','','','','','','','','0','0','1','님','1','','','','','','','','','','','','','','','20240105120000')")
        Using f As New frmRecycle
            f.GrdRecycle조회()
            행선택(f.GrdRecycle, 2, "주소록")
            f.Sub삭제()
        End Using
        Assert.Equal(0, mdl1.db.ExecuteScalar("select count(f_id) from T_Juso"))
        Assert.Equal(1, m_상자.메시지수)
    End Sub

    <Fact>
    Public Sub 라벨인쇄는_선택한_주소록을_라벨주소와_함께_보고서로_넘김()
        ' f_라벨인쇄회사 '1' labels the company address, '0' the home one.
        For Each c As String() In {New String() {"홍길동", "1"}, New String() {"김철수", "0"}, New String() {"이영희", "1"}}
            mdl1.db.ExecuteNonQuery("insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_특기연결1,f_특기연결2,f_사진주소,f_삭제여부) values " &
                "('j1','20240101','20240101','" & c(0) & "','과장','한빛','','','','','','','','','','0','0','" & c(1) & "','님','1','04520','서울시 중구','" & c(0) & " 회사','48094','부산시 해운대구','" & c(0) & " 집','','','','','','','','','','','0')")
        Next
        Dim 주소록 As frmJusoMain = FreeScheduler.My.MyProject.Forms.frmJusoMain
        주소록.Show()
        Application.DoEvents()
        행선택(주소록.GrdJuso, 1, "홍길동")
        주소록.GrdJuso.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(1).Value = "김철수").Selected = True

        Dim 행 As DataTable = Nothing
        Dim lp As New frmLabelPrint
        대화응답.보이면(Sub()
                                ' frmReport shows as a modal dialog here; the label dialog closes after it.
                                lp.btn인쇄.PerformClick()
                                lp.Close()
                            End Sub)
        대화응답.열리면(Of frmReport)(Sub(r)
                                행 = CType(r.ReportViewer1.LocalReport.DataSources(0).Value, DataTable)
                                r.Close()
                            End Sub)
        lp.ShowDialog()
        FreeScheduler.My.MyProject.Forms.frmJusoMain = Nothing

        Assert.Empty(m_상자.글)
        Assert.Equal({"김철수|48094|부산시 해운대구|김철수 집|", "홍길동|04520|서울시 중구|홍길동 회사|한빛"},
                     행.Rows.Cast(Of DataRow)().Select(Function(d) String.Join("|", d("성명"), d("우편번호"), d("주소1"), d("주소2"), d("회사명"))).ToArray())
    End Sub

End Class
