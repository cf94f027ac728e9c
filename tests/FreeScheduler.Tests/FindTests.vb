Imports FreeScheduler

''' <summary>
''' Integrated search (frmFind) on a copy of the shipped data file: a word in two schedules and a
''' day memo found, exported to Word (MnuWordExport) and printed (Mnu검색인쇄, through T_PrintTask).
''' </summary>
Public Class FindTests
    Implements IDisposable

    ''' <summary>
    ''' A copy of the shipped data file, under the "fsfind_" prefix, that every query in these tests
    ''' runs against; Dispose removes it after the dialog answerer.
    ''' </summary>
    Private ReadOnly m_자료 As New 자료파일사본("fsfind_")
    Private ReadOnly m_답 As New 대화응답

    ''' <summary>
    ''' Seeds three schedules, of which only two contain 워크숍, and one day memo that contains it.
    ''' Each entry splits at "|": "20300105|신입 워크숍 준비" gives the date 20300105 and the text.
    ''' </summary>
    Public Sub New()
        For Each 일정 In {"20300105|신입 워크숍 준비", "20300212|워크숍 결과 보고", "20300301|주간 회의"}
            자료파일사본.일정추가(일정.Split("|"c)(0), "093000", "103000", 일정.Split("|"c)(1))
        Next
        mdl1.db.ExecuteNonQuery("insert into T_Daymemo (f_년월일,f_일메모,f_입력일시,f_삭제여부) values ('20300120','워크숍 장소 예약','20300120093000','0')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_답.Dispose()
        m_자료.Dispose()
    End Sub

    <Fact>
    Public Sub 검색어가_든_일정과_일메모를_찾아_워드와_인쇄로_보낸다()
        m_답.주창()
        Dim 찾기 As frmFind = FreeScheduler.My.MyProject.Forms.frmFind
        찾기.Visible = True
        Application.DoEvents()
        찾기.chk일정.Checked = True
        찾기.chk일메모.Checked = True
        찾기.txtFind.Text = "워크숍"
        찾기.btnFind.PerformClick()

        ' Flattens each grid row to kind|date|content, with the date cut to 10 characters, e.g.
        ' "2030.01.05". The day memo dated 01.20 is expected after both schedules, so rows come
        ' grouped by kind rather than sorted by date.
        Dim 찾은것 = 찾기.GrdFind.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & "|" & Left(r.Cells(2).Value, 10) & "|" & r.Cells(5).Value).ToArray()
        Assert.Equal({"일정|2030.01.05|신입 워크숍 준비", "일정|2030.02.12|워크숍 결과 보고", "일메모|2030.01.20|워크숍 장소 예약"}, 찾은것)

        Dim 문서 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "report", "통합검색.docx")
        ' Deleting any earlier file first means that the file opened below can only have been
        ' written by this export.
        If File.Exists(문서) Then File.Delete(문서)
        찾기.MnuWordExport.PerformClick()
        Using s = File.OpenRead(문서), d As New NPOI.XWPF.UserModel.XWPFDocument(s)
            Dim 글 As String = New NPOI.XWPF.Extractor.XWPFWordExtractor(d).Text
            For Each 내용 In {"신입 워크숍 준비", "워크숍 결과 보고", "워크숍 장소 예약"}
                Assert.Contains(내용, 글)
            Next
            ' "주간 회의" lacks the search word, so its absence shows that the export holds only the
            ' matched rows.
            Assert.DoesNotContain("주간 회의", 글)
        End Using
        File.Delete(문서)

        ' The report is a modal dialog; it is closed once shown.
        대화응답.열리면(Of frmReport)(Sub(r) r.Close())
        찾기.Mnu검색인쇄.PerformClick()
        Dim 인쇄 As New List(Of String)
        ' Ordering by f_id gives the rows in the order the print step inserted them.
        Dim dr = mdl1.db.ExecuteReader("select f_종류, f_내용 from T_PrintTask order by f_id")
        Do While dr.Read
            인쇄.Add(dr("f_종류") & "|" & dr("f_내용"))
        Loop
        dr.Close()
        Assert.Equal({"일정|신입 워크숍 준비", "일정|워크숍 결과 보고", "일메모|워크숍 장소 예약"}, 인쇄.ToArray())
        찾기.Close()
    End Sub

    <Fact>
    Public Sub 선택한_줄_없이_삭제하면_알리고_끝난다()
        m_답.주창()
        Dim 찾기 As frmFind = FreeScheduler.My.MyProject.Forms.frmFind
        찾기.Visible = True
        찾기.chk일정.Checked = True
        찾기.txtFind.Text = "워크숍"
        찾기.btnFind.PerformClick()
        찾기.GrdFind.ClearSelection()
        ' Clearing the recorded texts leaves only the message raised by the delete click for the
        ' assertion.
        m_답.글.Clear()
        찾기.Mnu검색삭제.PerformClick()
        Assert.Equal({"삭제할 선택된 일정이 없습니다."}, m_답.글.ToArray())
        찾기.Close()
    End Sub

    <Fact>
    Public Sub 추진만_골라도_추진을_찾는다()
        m_답.주창()
        mdl1.db.ExecuteNonQuery("insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_상태,f_삭제여부) values ('워크숍 자료 정리','i0','20300110','0','0')")
        Dim 찾기 As frmFind = FreeScheduler.My.MyProject.Forms.frmFind
        찾기.Visible = True
        찾기.chk일정.Checked = False
        찾기.chk추진.Checked = True
        찾기.chk일메모.Checked = False
        찾기.chk월메모.Checked = False
        찾기.txtFind.Text = "워크숍"
        찾기.btnFind.PerformClick()
        Assert.Equal({"추진|워크숍 자료 정리"}, 찾기.GrdFind.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & "|" & r.Cells(5).Value).ToArray())
        찾기.Close()
    End Sub

End Class
