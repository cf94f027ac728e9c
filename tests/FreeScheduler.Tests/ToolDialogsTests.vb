Imports System.Drawing
Imports System.Reflection
Imports FreeScheduler

''' <summary>
''' The tools' dialogs on a copy of the shipped data file, opened as mdl1 opens it: a memo folder
''' added through frmMemoAdd, and the phrase label's font as the options set it.
''' </summary>
Public Class ToolDialogsTests
    Implements IDisposable

    Private ReadOnly m_자료 As New 자료파일사본("fsqatools_")

    Public Sub Dispose() Implements IDisposable.Dispose
        m_자료.Dispose()
    End Sub

    <Fact>
    Public Sub 메모관리_루트폴더추가()
        ' The shipped file's first folder is node G1; the memo manager shows it first.
        Assert.Equal("메모", mdl1.db.ExecuteScalar("select f_메모철제목 from T_MemoChul where f_id = 1"))
        FreeScheduler.My.MyProject.Forms.frmMemo.PreNodeKey = "G1"
        Dim f As New frmMemoAdd
        대화응답.보이면(Sub()
                               f.txtMemo.Text = "새 폴더"
                               f.chk루트.Checked = True
                               f.btnOk.PerformClick()
                           End Sub)
        f.ShowDialog(Nothing, "폴더")

        ' The new folder takes the next code of the counter in T_JusoOption, at the root.
        Assert.Equal("M1", mdl1.db.ExecuteScalar("select f_메모철코드 from T_MemoChul where f_메모철제목 = '새 폴더' and f_상위메모철 = '0'"))
        Assert.Equal("1", mdl1.db.ExecuteScalar("select f_메모코드증가번호 from T_JusoOption"))
    End Sub

    <Fact>
    Public Sub 옵션의_경구글꼴은_그릴수있다()
        Dim f As New frmOption
        f.Chk경구글자굵게.Checked = True
        GetType(frmOption).GetMethod("Sub_Phrase_change", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
        Dim 글꼴 As Font = FreeScheduler.My.MyProject.Forms.frmMain.Lbl경구.Font
        Assert.True(글꼴.Bold)
        Using bmp As New Bitmap(40, 20), g As Graphics = Graphics.FromImage(bmp)
            g.DrawString("경구", 글꼴, Brushes.Black, 0, 0)
        End Using
    End Sub

End Class
