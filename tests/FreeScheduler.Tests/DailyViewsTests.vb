Imports System.Drawing
Imports FreeScheduler

''' <summary>
''' The views as the program shows them once started (StartOptionsTests' 프로그램): the daily view's
''' day (schedules, todos, special days) and its day and month memos written through frmDayMemo;
''' the weekly view's left-panel button at the start; the weekly and monthly views' Excel export.
''' Each test works on a copy of the shipped data file.
''' </summary>
Public Class DailyViewsTests
    Implements IDisposable

    ''' <summary>
    ''' The field initializer runs before the constructor, so 자료파일 below can already use it.
    ''' </summary>
    Private ReadOnly m_시작 As New 프로그램("fsdaily_")
    Private ReadOnly m_파일 As String

    Public Sub New()
        m_파일 = m_시작.자료파일("1", "")
        ' Each entry is "yyyymmdd|hhmm|text"; "0930" becomes "093000" and is used as both the
        ' start and the end time. Two schedules fall on 2030-03-04 and one on 2030-03-06.
        For Each 일정 In {"20300304|0930|아침 회의", "20300304|1400|오후 점검", "20300306|1000|목요 보고"}
            Dim v = 일정.Split("|"c)
            자료파일사본.일정추가(v(0), v(1) & "00", v(1) & "00", v(2))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_시작.Dispose()
    End Sub

    <Fact>
    Public Sub 일별보기는_그날의_일정_추진_특기와_일메모_월메모를_보여준다()
        mdl1.db.ExecuteNonQuery("insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_완료,f_상태,f_우선순위,f_링크유무,f_글자굵게,f_글자색,f_글자색여부,f_입력일시,f_삭제여부) values ('보고서 쓰기','i0','20300301090000','20300310090000','','0','0','5','0','0','-16777216','0','20300301090000','0')")
        mdl1.db.ExecuteNonQuery("insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자굵게,f_글자색여부,f_삭제여부) values ('20300304','000000','창립 기념일','0','0','0','9','t0','0','0','','','0','0','0','-16777216','0','0','0')")
        ' Same day as the row above, but f_삭제여부 holds a timestamp instead of '0', so this row
        ' counts as deleted and must not be listed.
        mdl1.db.ExecuteNonQuery("insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_알람예고일,f_글자색,f_글자굵게,f_글자색여부,f_삭제여부) values ('20300304','000000','버린 기념일','0','0','0','9','t0','0','0','','','0','0','0','-16777216','0','0','20300301090000')")
        mdl1.db.ExecuteNonQuery("update T_Option set f_첫화면 = '일별'")
        m_시작.시작(m_파일)
        Dim 일별 As frmDaily = FreeScheduler.My.MyProject.Forms.frmDaily
        일별.MCalen.SetDate(New Date(2030, 3, 4))
        Application.DoEvents()

        ' Flattens every cell of a grid into one list of strings, row by row; appending "" turns
        ' an empty cell into "".
        Dim 칸 = Function(g As DataGridView) Enumerable.Range(0, g.RowCount).SelectMany(Function(r) Enumerable.Range(0, g.ColumnCount).Select(Function(c) CStr(g.Item(c, r).Value & ""))).ToList()
        ' Only the two 3/4 schedules are listed; the one on 3/6 is not.
        Assert.Equal(2, 일별.Grd할일.RowCount)
        Assert.Contains("아침 회의", 칸(일별.Grd할일))
        Assert.Contains("오후 점검", 칸(일별.Grd할일))
        Assert.Contains(칸(일별.Grd추진사항), Function(s) s.Contains("보고서 쓰기"))
        Assert.Contains(칸(일별.Grd특기사항), Function(s) s.Contains("창립 기념일"))
        Assert.DoesNotContain(칸(일별.Grd특기사항), Function(s) s.Contains("버린 기념일"))

        ' The day memo, then the month memo, each written in frmDayMemo and saved.
        For Each 메뉴 In {일별.Mnu일메모추가, 일별.Mnu월메모추가}
            메뉴.PerformClick()
            ' The menu opens frmDayMemo without blocking, so the test fills its default instance
            ' directly.
            Dim 메모 As frmDayMemo = FreeScheduler.My.MyProject.Forms.frmDayMemo
            Application.DoEvents()
            메모.txtMemo.Text = 메모.Text & " 내용"
            메모.tbtn저장.PerformClick()
            메모.Close()
            Application.DoEvents()
        Next
        ' The saved text is the form's caption plus " 내용", so this assertion expects the captions
        ' "일메모" and "월메모".
        Assert.Equal("일메모 내용", mdl1.db.ExecuteScalar("select f_일메모 from T_Daymemo where f_년월일 = '20300304' and f_삭제여부 = '0'"))
        Assert.Equal("월메모 내용", mdl1.db.ExecuteScalar("select f_월메모 from T_Monthmemo where f_년월 = '203003' and f_삭제여부 = '0'"))
        ' The daily view's memo boxes end with a line break followed by the saved memo.
        Assert.EndsWith(vbCrLf & "일메모 내용", 일별.txt일별메모.Text)
        Assert.EndsWith(vbCrLf & "월메모 내용", 일별.txt월별메모.Text)
    End Sub

    <Fact>
    Public Sub 첫화면_주별보기의_왼쪽숨김단추는_왼쪽칸_오른쪽위에_있다()
        mdl1.db.ExecuteNonQuery("update T_Option set f_첫화면 = '주별'")
        m_시작.시작(m_파일)
        Dim 주별 As frmWeekly = FreeScheduler.My.MyProject.Forms.frmWeekly

        ' Both rectangles are turned into screen coordinates, because the button and the grids sit
        ' in different containers.
        Dim 단추 As Rectangle = 주별.RectangleToScreen(주별.picLeftHide.Bounds)
        ' Checks the 28 grids GrdDay0 to GrdDay27; Find searches nested controls, and indexing
        ' with (0) throws if a grid is missing.
        For i = 0 To 27
            Dim g As Control = 주별.Controls.Find("GrdDay" & i, True)(0)
            Assert.False(단추.IntersectsWith(g.RectangleToScreen(g.ClientRectangle)), "GrdDay" & i)
        Next
        ' Top-right corner of the left panel: x is the panel's width minus the button's width, and
        ' y is the top of pnlSelect.
        Assert.Equal(New Point(주별.spcWeekly1.Panel1.Width - 주별.picLeftHide.Width, 주별.pnlSelect.Location.Y), 주별.picLeftHide.Location)
    End Sub

    ''' <summary>The texts of the cells right below each cell that holds 날 (a day number), in the
    ''' workbook a view's Excel export wrote.</summary>
    Private Shared Function 날아래(ByVal 파일 As String, ByVal 날 As String) As List(Of String)
        Dim 결과 As New List(Of String)
        Using fs As New FileStream(파일, FileMode.Open, FileAccess.Read)
            Dim sh = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
            ' Stops one row short of LastRowNum so that the row below, r + 1, can be read; a day
            ' number in the last row is not collected.
            For r As Integer = 0 To sh.LastRowNum - 1
                If sh.GetRow(r) Is Nothing Then Continue For
                For Each c In sh.GetRow(r).Cells
                    ' A missing row or cell below gives "" instead of Nothing.
                    If c.ToString() = 날 Then 결과.Add(If(sh.GetRow(r + 1)?.GetCell(c.ColumnIndex)?.ToString(), ""))
                Next
            Next
        End Using
        Return 결과
    End Function

    <Fact>
    Public Sub 주별_월별보기의_엑셀은_일정을_그날아래에_담는다()
        m_시작.시작(m_파일)
        Dim 주별 As frmWeekly = FreeScheduler.My.MyProject.Forms.frmWeekly
        주별.Show()
        주별.WeekCalen.SetDate(New Date(2030, 3, 4))
        Application.DoEvents()
        주별.MnuExcel.PerformClick()
        Dim 월별 As frmMonthly = FreeScheduler.My.MyProject.Forms.frmMonthly
        월별.Show()
        월별.DtpMdate.Focus()        ' the picker takes focus before a pick, as when the user opens it
        월별.DtpMdate.Value = New Date(2030, 3, 4)
        Application.DoEvents()
        월별.MnuExcel.PerformClick()

        ' Both views write their files under report in the base folder.
        For Each 파일 In {"주간보기.xls", "월간보기.xls"}
            Dim 경로 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "report", 파일)
            ' The workbooks print day numbers as two digits, "04" and "06".
            Dim 사흘 = 날아래(경로, "04"), 엿새 = 날아래(경로, "06")
            ' The file is deleted before the assertions, so a failed assertion does not leave it
            ' behind for the next run.
            File.Delete(경로)
            ' Each schedule starts with "▶" on its own line: the first at the start of the cell,
            ' the second after a line feed; the 3/6 schedule is not in the 3/4 cell.
            Assert.Contains(사흘, Function(s) s.StartsWith("▶") AndAlso s.Contains("아침 회의") AndAlso s.Contains(vbLf & "▶") AndAlso s.Contains("오후 점검") AndAlso Not s.Contains("목요 보고"))
            Assert.Contains(엿새, Function(s) s.StartsWith("▶") AndAlso s.Contains("목요 보고"))
        Next
    End Sub

    <Fact>
    Public Sub 떨어진_두_지난일정을_고르면_그_둘만_완료표시된다()
        Dim id = Enumerable.Range(1, 3).Select(Function(i) 자료파일사본.일정추가("20300301", "090000", "090000", "지난일정" & i)).ToArray()
        ' With this value in f_이후예고일, the test expects the three 3/1 schedules to be listed on
        ' 2030-03-04 in the special-day grid, with "Y" in cell 6.
        mdl1.db.ExecuteNonQuery("update T_Task set f_이후예고일 = '20300310' where f_년월일 = '20300301'")
        mdl1.db.ExecuteNonQuery("update T_Option set f_첫화면 = '일별'")
        m_시작.시작(m_파일)
        Dim 일별 As frmDaily = FreeScheduler.My.MyProject.Forms.frmDaily
        일별.MCalen.SetDate(New Date(2030, 3, 4))
        Application.DoEvents()

        Dim 행 = 일별.Grd특기사항.Rows.Cast(Of DataGridViewRow)().Where(Function(r) CStr(r.Cells(6).Value) = "Y").ToList()
        Assert.Equal(3, 행.Count)
        일별.Grd특기사항.ClearSelection()
        행(0).Selected = True
        행(2).Selected = True
        일별.Mnu일정완료표시.PerformClick()
        ' Ids are checked in insertion order: the first and third schedules are done, the middle
        ' one is not; any f_완료 other than "0" counts as done.
        Assert.Equal({"1", "0", "1"}, id.Select(Function(x) If(CStr(mdl1.db.ExecuteScalar("select f_완료 from T_Task where f_id = " & x)) = "0", "0", "1")))
    End Sub

    <Fact>
    Public Sub 일메모를_저장해도_휴지통의_그날_메모는_그대로다()
        ' A deleted memo for the same day, marked by a timestamp in f_삭제여부.
        mdl1.db.ExecuteNonQuery("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('20300304','버린 메모','20300301090000','20300302090000')")
        mdl1.db.ExecuteNonQuery("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('20300304','둔 메모','20300303090000','0')")
        Dim f As New frmDayMemo
        f.Show(Nothing, "일메모", New Date(2030, 3, 4))
        Application.DoEvents()
        f.txtMemo.Text = "고친 메모"
        f.tbtn저장.PerformClick()
        f.Dispose()
        ' The deleted memo keeps its text after the live memo of that day is saved.
        Assert.Equal("버린 메모", mdl1.db.ExecuteScalar("select f_일메모 from T_Daymemo where f_삭제여부 <> '0'"))
    End Sub

    <Fact>
    Public Sub 월메모를_31일에_열고_30일까지인_달을_고르면_그달_메모가_열린다()
        mdl1.db.ExecuteNonQuery("insert into T_Monthmemo (f_년월,f_월메모,f_입력일시,f_삭제여부) values ('203004','사월 메모','20300410090000','0')")
        Dim f As New frmDayMemo
        ' Opens the month memo form on January 31, so picking April, which has only 30 days, has
        ' to load April's memo even though there is no April 31.
        f.Show(Nothing, "월메모", New Date(2030, 1, 31))
        Application.DoEvents()
        f.GrdGroup2.ClearSelection()
        ' Single throws unless exactly one row holds "203004".
        f.GrdGroup2.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "203004").Selected = True
        Application.DoEvents()
        Assert.Equal("사월 메모", f.txtMemo.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub 보기가_없을때_메뉴로_연_일메모도_닫힌다()
        m_시작.시작(m_파일)
        Dim 메인 As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
        ' Closes every view, so the menu below opens the day memo with no view open.
        For Each f In 메인.MdiChildren
            f.Close()
        Next
        Application.DoEvents()
        메인.MMnu일메모.PerformClick()
        Dim 메모 As frmDayMemo = FreeScheduler.My.MyProject.Forms.frmDayMemo
        Application.DoEvents()
        메모.Close()
        ' The memo form was shown without being modal, so Close disposes it.
        Assert.True(메모.IsDisposed)
    End Sub

End Class
