Imports System.Drawing
Imports System.Reflection
Imports FreeScheduler

''' <summary>
''' Jobs that Mono's event order and X server broke, on a copy of the shipped data file: the memo
''' search, the day memo's day list, the weekly view's day cells and the screen print of a
''' maximized main window; and the schedule print of the "없음" category and the weekly view of a
''' year past the lunar calendar.
''' </summary>
Public Class MemoWeeklyPrintTests
    Implements IDisposable

    Private ReadOnly m_자료 As New 자료파일사본("fsmonoa_")
    Private ReadOnly m_ini As String = mdl1.IniFileName

    Public Sub Dispose() Implements IDisposable.Dispose
        mdl1.IniFileName = m_ini
        m_자료.Dispose()
    End Sub

    <Fact>
    Public Sub 메모검색은_메시지없이_결과를_보이고_고른_메모를_연다()
        For Each 제목 In {"장보기", "회의"}
            mdl1.db.ExecuteNonQuery("insert into T_Memo (f_메모철코드,f_제목,f_본문,f_본문텍스트,f_비밀글,f_입력일,f_수정일,f_삭제여부) values ('M0','" & 제목 & "','{\rtf1\ansi " & 제목 & " apple\par}','" & 제목 & " apple','0','20300101','20300101','0')")
        Next
        Dim f As New frmMemo
        f.Show()
        Application.DoEvents()
        Dim 답 As New 대화응답
        f.btn검색모드.PerformClick()
        f.txtFind.Text = "apple"
        f.btnFind.PerformClick()
        Application.DoEvents()

        Assert.Empty(답.제목)
        Assert.Equal(2, f.GrdTitle.Rows.Count)
        Assert.Equal("장보기", f.txtTitle.Text)
        ' A click clears the selection before it selects the other row.
        f.GrdTitle.ClearSelection()
        f.GrdTitle.Rows(1).Selected = True
        Assert.Equal("회의", f.txtTitle.Text)
        Assert.Contains("apple", f.rtxtMemo.Text)
        f.Close()
        답.Dispose()
    End Sub

    <Fact>
    Public Sub 일메모는_고른_날의_메모로_바뀐다()
        mdl1.db.ExecuteNonQuery("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('20300310','열흘 메모','20300310090000','0')")
        mdl1.db.ExecuteNonQuery("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('20300312','열이틀 메모','20300312090000','0')")
        Dim f As New frmDayMemo
        f.Show(Nothing, "일메모", New Date(2030, 3, 10))
        Application.DoEvents()
        Assert.Equal("열흘 메모", f.txtMemo.Text)

        ' A click on the 12th's row in the day list: the selection is cleared, then that row selected.
        Dim 행 As DataGridViewRow = f.GrdGroup2.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "20300312")
        f.GrdGroup2.ClearSelection()
        행.Selected = True
        Application.DoEvents()

        Assert.Equal(New Date(2030, 3, 12), f.DtpDayMemo.Value.Date)
        Assert.Equal("열이틀 메모", f.txtMemo.Text)
        ' Close refreshes the main window's active view, which the test has none of.
        f.Dispose()
    End Sub

    <Fact>
    Public Sub 주별보기_일정칸은_글자가_들어갈_높이다()
        ' The settings a first start writes, with the weekly font at 10 pt.
        mdl1.IniFileName = Path.Combine(m_자료.폴더, "fschedset.ini")
        mdl1.IniFileFirstSave()
        For Each 시각 In {"093000", "140000"}
            자료파일사본.일정추가(Today.ToString("yyyyMMdd"), 시각, "150000", "주간 일정")
        Next
        ' The weekly view is an MDI child; a bare MDI window holds it in place of the main window.
        Dim 틀 As New Form With {.IsMdiContainer = True, .Size = New Size(1280, 1000)}
        틀.Show()
        Dim w As frmWeekly = FreeScheduler.My.MyProject.Forms.frmWeekly
        w.MdiParent = 틀
        w.Show()
        Application.DoEvents()

        Dim 일정칸 As Integer = 0
        For i = 0 To 27
            Dim g = CType(w.Controls.Find("GrdDay" & i, True)(0), DataGridView)
            For Each r As DataGridViewRow In g.Rows
                Dim 글 As String = CStr(r.Cells(1).Value)
                If 글.Contains("주간 일정") Then 일정칸 += 1
                ' Mono draws a cell's text inside the row less 4 px (border and margin), and draws
                ' nothing of a line that does not fit.
                Assert.True(r.Height >= TextRenderer.MeasureText(글, r.Cells(1).InheritedStyle.Font).Height + 4, "GrdDay" & i & ": " & 글 & " " & r.Height)
            Next
        Next
        Assert.Equal(2, 일정칸)
        w.Close()
        틀.Close()
    End Sub

    <Fact>
    Public Sub 주별보기는_음력달력_범위밖의_주도_모든_날을_보인다()
        Dim 틀 As New Form With {.IsMdiContainer = True}
        틀.Show()
        Dim w As frmWeekly = FreeScheduler.My.MyProject.Forms.frmWeekly
        w.MdiParent = 틀
        Using 응답 As New 대화응답
            w.Show()
            w.WeekCalen.SetDate(New Date(2051, 3, 15))
            Application.DoEvents()
            Assert.Equal(0, 응답.메시지수)
        End Using
        Dim 머리 = Enumerable.Range(0, 7).Select(Function(i) CStr(CType(w.Controls.Find("GrdDay" & i, True)(0), DataGridView).Rows(0).Cells(1).Value)).ToList()
        Assert.Equal({"12", "13", "14", "15", "16", "17", "18"}, 머리)
        w.Close()
        틀.Close()
    End Sub

    <Fact>
    Public Sub 일정인쇄는_없음_카테고리의_일정을_고른다()
        Dim f As New frmPrint
        f.Show()
        Application.DoEvents()
        f.cmb일정카테고리.Text = "없음"
        대화응답.열리면(Of frmReport)(Sub(r) r.Close())
        f.btn출력.PerformClick()

        Assert.Contains("f_카테고리 = 'i0'", mdl1.QUERY_STRING)
        f.Close()
    End Sub

    <Fact>
    Public Sub 최대화한_창의_화면인쇄는_화면안만_담는다()
        Dim m As frmMain = FreeScheduler.My.MyProject.Forms.frmMain
        Dim 화면 As Rectangle = Screen.FromControl(m).Bounds
        ' A maximized window's frame reaches past the screen (seen: 1288x1032 at 0,0 on 1280x1024).
        m.Bounds = New Rectangle(0, 0, 화면.Width + 8, 화면.Height + 8)

        GetType(frmMain).GetMethod("CaptureScreen", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, Nothing)

        Dim 그림 = CType(GetType(frmMain).GetField("memoryImage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m), Bitmap)
        Assert.Equal(화면.Size, 그림.Size)
    End Sub

End Class
