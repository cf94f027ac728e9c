' A dialog form that the caller opens through a ShowDialog overload, passing a mode string that
' the Load handler reads to pick what to show. In mode "이름", Load makes Panel1 visible, hides
' Panel2 and calls frm이름색깔로드; the "위치" branch does nothing yet. Any exception raised during Load
' is shown in a message box captioned with the form's title. Closing the form disposes it, so each
' showing needs a new instance.
Partial Public Class frmJusoname
  Inherits System.Windows.Forms.Form

  Friend WithEvents cmb주소 As System.Windows.Forms.ComboBox
  Friend WithEvents chk짧게회사명 As System.Windows.Forms.CheckBox
  Friend WithEvents cmb회사명 As System.Windows.Forms.ComboBox
  Friend WithEvents chk짧게우편 As System.Windows.Forms.CheckBox
  Friend WithEvents cmb우편 As System.Windows.Forms.ComboBox
  Friend WithEvents chk짧게직책 As System.Windows.Forms.CheckBox
  Friend WithEvents cmb직책 As System.Windows.Forms.ComboBox
  Friend WithEvents chk짧게기념일 As System.Windows.Forms.CheckBox
  Friend WithEvents cmb기념일 As System.Windows.Forms.ComboBox
  Friend WithEvents chk짧게성명 As System.Windows.Forms.CheckBox
  Friend WithEvents cmb성명 As System.Windows.Forms.ComboBox
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents btn이동적용 As System.Windows.Forms.Button
  Friend WithEvents btn이동확인 As System.Windows.Forms.Button
  Friend WithEvents btn이동닫기 As System.Windows.Forms.Button
  Friend WithEvents cmb주소b As System.Windows.Forms.ComboBox
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents btn위치초기화 As System.Windows.Forms.Button
  Friend WithEvents Label36 As System.Windows.Forms.Label
  Friend WithEvents Label38 As System.Windows.Forms.Label
  Friend WithEvents Label40 As System.Windows.Forms.Label
  Friend WithEvents Label42 As System.Windows.Forms.Label
  Friend WithEvents Label44 As System.Windows.Forms.Label
  Friend WithEvents Label46 As System.Windows.Forms.Label
  Friend WithEvents Label59 As System.Windows.Forms.Label
  Friend WithEvents Label60 As System.Windows.Forms.Label
  Friend WithEvents Label61 As System.Windows.Forms.Label
  Friend WithEvents Label62 As System.Windows.Forms.Label
  Friend WithEvents Label63 As System.Windows.Forms.Label
  Friend WithEvents Label64 As System.Windows.Forms.Label
  Friend WithEvents Label65 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents Label30 As System.Windows.Forms.Label
  Friend WithEvents Label34 As System.Windows.Forms.Label
  Friend WithEvents Label32 As System.Windows.Forms.Label
  Friend WithEvents Label27 As System.Windows.Forms.Label
  Friend WithEvents Label28 As System.Windows.Forms.Label
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents Label19 As System.Windows.Forms.Label

  ''' <summary>
  ''' Set only by the ShowDialog overload; if the standard ShowDialog is called instead, it stays
  ''' Nothing, Load matches neither branch and both panels keep their designer visibility.
  ''' </summary>
  Private strGubun As String                        '위치 변경 구분

  ''' <summary>
  ''' The mode must be stored before the base ShowDialog runs, because Load fires inside that call
  ''' and reads strGubun. The base call's DialogResult is discarded here.
  ''' </summary>
  Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String)
    strGubun = imGubun
    Me.ShowDialog(parent)
  End Sub

  ''' <summary>
  ''' After Dispose the instance cannot be shown again, so callers must create a fresh form rather
  ''' than reuse this one.
  ''' </summary>
  Private Sub frmJusoname_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    Me.Dispose()
  End Sub

  Private Sub frmJusoname_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      If strGubun = "이름" Then                                         '이름 위치 변경 구분
        Panel1.Visible = True
        Panel2.Visible = False
        Call frm이름색깔로드()
      ElseIf strGubun = "위치" Then                                     '주소 위치 변경 구분
      End If

    Catch ex As Exception
      ' Because the exception is caught here, the dialog still opens even if frm이름색깔로드 fails, with
      ' Panel1 and Panel2 already switched.
      MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
    End Try
  End Sub


End Class
