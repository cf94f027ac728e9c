Imports FreeScheduler

''' <summary>
''' Address book: the spreadsheet export and import through frmJusoExcelEx's and frmJusoExcelim's
''' own code, a deleted contact in the recycle bin's detail panel, and the count label after a delete
''' in frmJusoMain. Each test works on a copy of the shipped data file (its address-book group 일반)
''' with two contacts.
''' </summary>
Public Class AddressBookTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so the contacts the constructor inserts
    ''' go into this copy; xUnit builds a new instance for each test, and Dispose releases the copy
    ''' afterwards.
    ''' </summary>
    Private ReadOnly m_자료 As New 자료파일사본("fsjuso_")

    Public Sub New()
        연락처추가("홍길동", "010-1111-2222", "19800102", "서울시 중구", "태평로 1")
        연락처추가("김철수", "010-3333-4444", "", "부산시", "")
    End Sub

    ''' <summary>A contact as the address book's own insert writes it: every text column filled.</summary>
    Private Shared Sub 연락처추가(ByVal 성명 As String, ByVal 휴대폰 As String, ByVal 생일 As String, ByVal 주소1 As String, ByVal 주소2 As String)
        ' Only the name, mobile, birthday and the two company-address columns vary. Group j1 is
        ' the group the tests expect to see as 일반, f_생일 is yyyyMMdd text that the forms show as
        ' 1980.01.02, and f_삭제여부 '0' is the not-deleted state that the recycle-bin test replaces
        ' with a date.
        mdl1.db.ExecuteNonQuery("insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_특기연결1,f_특기연결2,f_사진주소,f_삭제여부) values " & _
            "('j1','20240101','20240101','" & 성명 & "','과장','한빛','','','','" & 휴대폰 & "','','','','" & 생일 & "','','0','0','1','님','1','','" & 주소1 & "','" & 주소2 & "','','','','','','','','','','메모 한 줄','','','','0')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_자료.Dispose()
    End Sub

    <Fact>
    Public Sub 엑셀로_내보낸_주소록을_가져오기_표에_불러옴()
        ' The export routine writes its sheet here under the base directory, and the import below
        ' reads the same file back.
        Dim 파일 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "report", "주소록출력.xls")
        Using ex As New frmJusoExcelEx
            ex.Show()
            ex.Chk그룹.Checked = True
            ex.Chk성명.Checked = True
            ex.Chk휴대폰.Checked = True
            ex.Chk생일.Checked = True
            ex.Chk회사주소.Checked = True
            ex.A그룹별출력루틴()
        End Using

        Using im As New frmJusoExcelim
            im.Show()
            im.엑셀불러오기(파일)
            Dim g As DataGridView = im.GrdJuso
            ' Title row, header row, then the contacts by name; the address takes two columns.
            Assert.Equal(4, g.Rows.Count)
            Assert.Equal("명함관리/주소록", g.Item(0, 0).Value)
            Assert.Equal({"그룹", "성명", "휴대폰", "생일", "회사주소", "회사주소2"}, Enumerable.Range(0, 6).Select(Function(i) CStr(g.Item(i, 1).Value)).ToArray())
            ' & "" turns a DBNull or Nothing cell into an empty string before CStr, so 김철수's empty
            ' birthday and second address line compare equal to "".
            Assert.Equal({"일반", "김철수", "010-3333-4444", "", "부산시", ""}, Enumerable.Range(0, 6).Select(Function(i) CStr(g.Item(i, 2).Value & "")).ToArray())
            ' The stored 19800102 comes back as 1980.01.02 after the round trip, and the second
            ' address line fills the 회사주소2 column.
            Assert.Equal({"일반", "홍길동", "010-1111-2222", "1980.01.02", "서울시 중구", "태평로 1"}, Enumerable.Range(0, 6).Select(Function(i) CStr(g.Item(i, 3).Value & "")).ToArray())
            ' The count of 4 includes the title row and the header row, not just the two contacts.
            Assert.Equal("로딩된 자료 : 4건", im.lbl로딩건수.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 휴지통의_주소록은_채워진_항목과_메모를_보여줌()
        ' Setting f_삭제여부 to a yyyyMMdd date moves the contact to the recycle bin, and the detail
        ' panel shows that date as 2024.01.05.
        mdl1.db.ExecuteNonQuery("update T_Juso set f_삭제여부 = '20240105' where f_성명 = '홍길동'")
        Using f As New frmRecycle
            f.GrdRecycle조회()
            f.GrdRecycle.ClearSelection()
            f.GrdRecycle.Rows(0).Selected = True
            f.BonmunLoad()
            Assert.Equal("주소록", f.lbl종류.Text)
            ' Empty labels are dropped so that only filled fields count; the two company-address
            ' parts appear joined by a space on one line.
            Dim 줄 = {f.lbl1, f.lbl2, f.lbl3, f.lbl4, f.lbl5, f.lbl6, f.lbl7, f.lbl8, f.lbl9}.Select(Function(l) l.Text).Where(Function(s) s <> "").ToArray()
            Assert.Equal({"삭제일 : 2024.01.05", "그룹 : 일반", "성명 : 홍길동", "직책 : 과장", "회사명 : 한빛", "휴대폰 : 010-1111-2222", "생일 : 1980.01.02", "회사주소 : 서울시 중구 태평로 1"}, 줄)
            Assert.Equal("메모 한 줄", f.txt22.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 세명중_한명을_지우면_건수는_2()
        연락처추가("이영희", "010-5555-6666", "", "", "")
        Using f As New frmJusoMain
            f.Show()
            f.GrdJuso.ClearSelection()
            f.GrdJuso.Rows(1).Selected = True
            Dim 답 As New 대화응답
            f.btnDelete.PerformClick()
            답.Dispose()
            ' Three contacts less the deleted one leaves 2, and the current position shown is 1.
            Assert.Equal("현위치/총건수  :  1 / 2", f.Lbl건수.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 항목이름을_고치지않고_확인해도_테두리선은_남는다()
        Using f As New frmJusoMain
            f.Show()
            대화응답.열리면(Of frmJusoname)(Sub(n) n.btnSave.PerformClick())
            f.Mnu항목이름변경.PerformClick()
        End Using
        Assert.Equal("1", mdl1.db.ExecuteScalar("select f_테두리옵션 from T_JusoName where f_구분 = '이름'"))
    End Sub

    <Fact>
    Public Sub 그룹을_못찾은_연락처의_그룹칸은_빈칸()
        ' j9 matches no group, so the second row (홍길동, after 김철수) must show a blank group cell in
        ' column 4 instead of failing.
        mdl1.db.ExecuteNonQuery("update T_Juso set f_그룹 = 'j9' where f_성명 = '홍길동'")
        Using f As New frmJusoMain
            f.Show()
            Assert.Equal({"일반", ""}, {CStr(f.GrdJuso.Item(4, 0).Value), CStr(f.GrdJuso.Item(4, 1).Value)})
        End Using
    End Sub

    <Fact>
    Public Sub 날짜가_아닌_열글자_생일은_비우고_가져온다()
        Using im As New frmJusoExcelim
            im.Show()
            im.GrdJuso.Rows.Add("박영수", "abcdefghij")
            ' The test relies on these indices mapping the grid's first column to the name and its
            ' second to the birthday, since the assert reads f_생일 by f_성명.
            im.Cmb0.SelectedIndex = 2
            im.Cmb1.SelectedIndex = 12
            Dim 답 As New 대화응답
            im.btn저장.PerformClick()
            답.Dispose()
        End Using
        Assert.Equal("", mdl1.db.ExecuteScalar("select f_생일 from T_Juso where f_성명 = '박영수'"))
    End Sub

    <Fact>
    Public Sub 상세검색의_회사주소는_첫줄에만_든_글자로도_찾는다()
        ' Both forms are the default instances from My.MyProject.Forms, and the assert reads the
        ' result from this frmJusoMain's grid.
        Using 주 As frmJusoMain = FreeScheduler.My.MyProject.Forms.frmJusoMain
            주.Show()
            Dim 찾기 As frmJusoFind = FreeScheduler.My.MyProject.Forms.frmJusoFind
            찾기.Show()
            찾기.txt회사주소.Text = "중구"
            Dim 답 As New 대화응답
            찾기.btnFind.PerformClick()
            답.Dispose()
            Assert.Equal({"홍길동"}, 주.GrdJuso.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
        End Using
    End Sub

End Class
