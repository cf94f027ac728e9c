Imports FreeScheduler

''' <summary>
''' Categories (frmCategori from the main window's menu) and special days (frmHolidayadd from the
''' daily view's 특기사항 관리), with the daily view open, on a copy of the shipped data file.
''' </summary>
Public Class CategoryHolidayTests
    Implements IDisposable

    ''' <summary>
    ''' The field initializer runs before the constructor body, so the data file copy is already
    ''' open in mdl1 when the main window and the daily view come up.
    ''' </summary>
    Private ReadOnly m_자료 As New 자료파일사본("fscatg_")
    Private ReadOnly m_답 As 대화응답
    Private ReadOnly m_주창 As frmMain
    Private ReadOnly m_일별 As frmDaily

    ''' <summary>
    ''' The box answerer starts its timer before 주창 shows the main window, so the startup message is
    ''' answered; 주창 then resets 메시지수 to zero, and each test counts only its own boxes.
    ''' </summary>
    Public Sub New()
        m_답 = New 대화응답()
        m_주창 = m_답.주창()
        m_일별 = FreeScheduler.My.MyProject.Forms.frmDaily
        m_일별.Show()
        ' Lets the daily view's Load and first refresh run before a test clicks anything.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The daily view closes first and the data copy goes last: 대화응답.Dispose waits for the daily
    ''' view's worker while the file is still open, and only then does 자료파일사본 close the database and
    ''' delete its folder.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        m_일별.Close()
        m_답.Dispose()
        m_자료.Dispose()
    End Sub

    <Fact>
    Public Sub 일정카테고리_추가_이름변경_사용중삭제거부()
        Dim 코드 As String = Nothing
        대화응답.열리면(Of frmCategori)(Sub(f)
                                    ' The add button asks for the name in an InputBox, which the
                                    ' answerer's timer fills from this queue, so the text must be
                                    ' queued before the click.
                                    m_답.입력.Enqueue("출장")
                                    f.btn추가.PerformClick()
                                    코드 = mdl1.db.ExecuteScalar("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '출장'")
                                    ' The new row is the selected one: renamed, then given a schedule.
                                    m_답.입력.Enqueue("해외 출장")
                                    ' Works on the row the add left selected, taking the next
                                    ' queued text as the new name.
                                    f.btn이름변경.PerformClick()
                                    자료파일사본.일정추가("20300105", "0930", "1030", "파리 방문", 코드)
                                    ' Resets the count so that the assertion on 메시지수 sees only the
                                    ' boxes raised by the delete click.
                                    m_답.메시지수 = 0
                                    f.btn삭제.PerformClick()
                                    ' Closing the dialog ends its modal loop, so the menu click at
                                    ' the end of this test returns.
                                    f.btn닫기.PerformClick()
                                End Sub)
        ' The click blocks in frmCategori's modal loop, and the 열리면 timer set up above drives the
        ' dialog from inside that loop.
        m_주창.Mnu일정카테고리.PerformClick()

        Assert.StartsWith("i", 코드)
        ' The rename keeps the row's code and only changes its name.
        Assert.Equal("해외 출장", mdl1.db.ExecuteScalar("select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" & 코드 & "'"))
        ' No row in any section is left with the old name, so the rename replaced the name and did
        ' not add a row.
        Assert.Equal(0, mdl1.db.ExecuteScalar("select count(f_id) from T_Categori where f_이름 = '출장'"))
        ' Refused with one message, no confirmation asked.
        Assert.Equal(1, m_답.메시지수)
    End Sub

    <Fact>
    Public Sub 양력과_음력_특기사항은_그날에_보이고_빈내용은_거부된다()
        대화응답.열리면(Of frmHoliday)(Sub(h)
                                   대화응답.열리면(Of frmHolidayadd)(Sub(f)
                                                                 ' The first save is made with the content still
                                                                 ' empty; the count of three at the end expects it to
                                                                 ' be refused with one box before any confirmation.
                                                                 f.btn저장.PerformClick()
                                                                 f.txt특기사항내용.Text = "창립 기념일"
                                                                 f.Opt한해만적용.PerformClick()
                                                                 f.dtp한해만적용.Value = New Date(2030, 3, 15)
                                                                 f.btn저장.PerformClick()
                                                                 f.txt특기사항내용.Text = "추석 성묘"
                                                                 f.Opt매년반복.PerformClick()
                                                                 ' With the lunar check set, the month and day 8.15
                                                                 ' count as lunar, and the test finds the item on
                                                                 ' 2024-09-17.
                                                                 f.dtp고정된날.Value = New Date(2024, 8, 15)
                                                                 f.chk매년음력.Checked = True
                                                                 f.btn저장.PerformClick()
                                                                 f.btn닫기.PerformClick()
                                                             End Sub)
                                   ' Opens frmHolidayadd modally from inside frmHoliday's own
                                   ' modal loop; the inner 열리면 timer was set up before this click.
                                   h.btn추가.PerformClick()
                                   h.btn닫기.PerformClick()
                               End Sub)
        m_일별.Mnu특기사항관리.PerformClick()

        ' The empty save was refused before its confirmation; each of the two saves asked one.
        Assert.Equal(3, m_답.메시지수)
        ' Each of the two real saves stored exactly one row.
        Assert.Equal(2, mdl1.db.ExecuteScalar("select count(f_id) from T_Holiday where f_특기내용 in ('창립 기념일','추석 성묘')"))
        ' The empty save wrote no row, not even one with a blank or whitespace-only text.
        Assert.Equal(0, mdl1.db.ExecuteScalar("select count(f_id) from T_Holiday where trim(f_특기내용) = ''"))
        m_일별.MCalen.SetDate(New Date(2030, 3, 15))
        ' The test reads the grid right after SetDate, so it relies on the grid being filled
        ' before SetDate returns; cell 1 holds the special day's text.
        Assert.Contains(m_일별.Grd특기사항.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "창립 기념일")
        ' 2024.9.17 is the 15th of the 8th lunar month.
        m_일별.MCalen.SetDate(New Date(2024, 9, 17))
        Assert.Contains(m_일별.Grd특기사항.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "추석 성묘")
        ' The one-year item on 2030-03-15 is not listed on another day.
        Assert.DoesNotContain(m_일별.Grd특기사항.Rows.Cast(Of DataGridViewRow), Function(r) CStr(r.Cells(1).Value) = "창립 기념일")
    End Sub

    <Fact>
    Public Sub 주소록에서_만든_특기사항을_고쳐도_연결은_남는다()
        ' The row carries a value in f_특기연결1 and has f_반복 set to '1'; the edit below must leave
        ' that link value unchanged.
        mdl1.db.ExecuteNonQuery("insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자굵게,f_글자색여부,f_삭제여부) values ('19800102','000000','홍길동 생일','0','1','','9','t0','0','0','20240101120000','','0','0','9999','-16777216','0','0','0')")
        대화응답.열리면(Of frmHoliday)(Sub(h)
                                   ' Makes the row current so that 수정 opens it for editing.
                                   h.Grd특기사항.CurrentCell = h.Grd특기사항.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "홍길동 생일").Cells(1)
                                   대화응답.열리면(Of frmHolidayadd)(Sub(f)
                                                                 f.txt특기사항내용.Text = "길동 생일"
                                                                 f.btn저장.PerformClick()
                                                             End Sub)
                                   h.btn수정.PerformClick()
                                   h.btn닫기.PerformClick()
                               End Sub)
        m_일별.Mnu특기사항관리.PerformClick()

        ' After the text change the link column still holds its original value.
        Assert.Equal("20240101120000", mdl1.db.ExecuteScalar("select f_특기연결1 from T_Holiday where f_특기내용 = '길동 생일'"))
    End Sub

    <Fact>
    Public Sub 특기사항_종류변경은_고른_종류를_저장한다()
        mdl1.db.ExecuteNonQuery("insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자굵게,f_글자색여부,f_삭제여부) values ('20300315','000000','창립 기념일','0','0','','9','t1','0','0','','','0','0','9999','-16777216','0','0','0')")
        ' Layout (field, item): row 0 holds the record id.
        ReDim mdl1.strMoveidArr(1, 0)
        ' Only the first element of the one-item array is filled, and it holds the record id the
        ' dialog acts on.
        mdl1.strMoveidArr(0, 0) = CStr(mdl1.db.ExecuteScalar("select f_id from T_Holiday where f_특기내용 = '창립 기념일'"))
        대화응답.열리면(Of frmCategoriChage)(Sub(f)
                                         ' Picks the row whose cell 1 reads "t2"; the current cell
                                         ' is placed in column 2 of that row.
                                         f.GrdCategori.CurrentCell = f.GrdCategori.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = "t2").Cells(2)
                                         f.btnOk.PerformClick()
                                     End Sub)
        ' ShowDialog blocks until btnOk closes the dialog, and the 열리면 timer clicks it from inside
        ' the modal loop.
        Call New frmCategoriChage().ShowDialog(m_주창, "특기사항", 1)

        ' The stored category is the one that was picked, not the one the row had before.
        Assert.Equal("t2", mdl1.db.ExecuteScalar("select f_카테고리 from T_Holiday where f_특기내용 = '창립 기념일'"))
    End Sub

End Class
