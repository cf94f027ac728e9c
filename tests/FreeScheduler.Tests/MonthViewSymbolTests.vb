Imports System.Reflection
Imports FreeScheduler

''' <summary>
''' Jobs that went wrong in Mono's event order, on a copy of the shipped data file: the month view
''' built before its Load (Activated comes first under Mono), the quick date move after the month
''' view was activated again, the symbol dialog reopened on its last cell, and a month past the
''' lunar calendar's last year.
''' </summary>
Public Class MonthViewSymbolTests
    Implements IDisposable

    Private ReadOnly m_자료 As New 자료파일사본("fsmonob_")
    Private ReadOnly m_ini As String = mdl1.IniFileName

    Public Sub New()
        mdl1.IniFileName = Path.Combine(m_자료.폴더, "fschedset.ini")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        FreeScheduler.My.MyProject.Forms.frmMonthly.Close()
        m_자료.Dispose()
        mdl1.IniFileName = m_ini
    End Sub

    ''' <summary>What the day grids of a view show, row by row.</summary>
    Private Shared Function 칸내용(ByVal c As Control) As String
        Dim s As String = ""
        For Each k As Control In c.Controls
            If TypeOf k Is DataGridView Then
                For Each r As DataGridViewRow In CType(k, DataGridView).Rows
                    s &= CStr(r.Cells(1).Value) & "|"
                Next
            End If
            s &= 칸내용(k)
        Next
        Return s
    End Function

    <Fact>
    Public Sub 월별보기는_Load보다_먼저_활성화되어도_일정시간을_보인다()
        자료파일사본.일정추가(Format(Now, "yyyyMMdd"), "0400", "2359", "새벽 회의")
        Dim 월별 As frmMonthly = FreeScheduler.My.MyProject.Forms.frmMonthly
        ' Mono raises an MDI child's Activated before its Load.
        For Each 이벤트 As String In {"OnActivated", "OnLoad"}
            GetType(Form).GetMethod(이벤트, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(월별, {EventArgs.Empty})
        Next

        Assert.Contains("04:00", 칸내용(월별))
    End Sub

    <Fact>
    Public Sub 빠른날짜이동은_다시_활성화된_월별보기를_그달로_다시_그린다()
        자료파일사본.일정추가("20200715", "0930", "2359", "칠월 일정")
        Dim 월별 As frmMonthly = FreeScheduler.My.MyProject.Forms.frmMonthly
        ' Activated again (F3, then F4).
        월별.MonthAck()

        Call New frmDateMove().날짜이동(New Date(2020, 7, 15))

        Assert.Equal("월메모 (2020년7월)", 월별.lblMonthMe.Text)
        Assert.Contains("칠월 일정", 칸내용(월별))
    End Sub

    <Fact>
    Public Sub 음력달력_범위밖의_달도_모든_날을_보인다()
        Dim 월별 As frmMonthly = FreeScheduler.My.MyProject.Forms.frmMonthly
        Using 응답 As New 대화응답
            월별.MonthAck()
            Call New frmDateMove().날짜이동(New Date(2051, 3, 15))
            Assert.Equal(0, 응답.메시지수)
            Assert.Contains("|31|", 칸내용(월별))
            Assert.DoesNotContain("(/)", 칸내용(월별))
        End Using
    End Sub

    <Fact>
    Public Sub 다시_연_기호넣기는_보이는_기호를_넣는다()
        ' ★, row 1 and column 1, as the dialog saved it when it was picked last time.
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "GihoGrd1Last", "0101")
        Dim f As New frmGiho
        대화응답.보이면(Sub()
                                f.btnOk.PerformClick()
                            End Sub)
        f.ShowDialog(Nothing, "추진추가")

        Assert.Equal("★", FreeScheduler.My.MyProject.Forms.frmTodoadd.txt추진내용.Text)
        FreeScheduler.My.MyProject.Forms.frmTodoadd.Dispose()
    End Sub

End Class
