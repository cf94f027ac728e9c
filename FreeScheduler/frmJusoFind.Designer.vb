<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJusoFind
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl사용자4 As System.Windows.Forms.Label
    Friend WithEvents lbl사용자6 As System.Windows.Forms.Label
    Friend WithEvents lbl사용자5 As System.Windows.Forms.Label
    Friend WithEvents Lbl기념일 As System.Windows.Forms.Label
    Friend WithEvents Lbl성명 As System.Windows.Forms.Label
    Friend WithEvents Lbl직책 As System.Windows.Forms.Label
    Friend WithEvents Lbl회사명 As System.Windows.Forms.Label
    Friend WithEvents Lbl부서 As System.Windows.Forms.Label
    Friend WithEvents Lbl통합전화 As System.Windows.Forms.Label
    Friend WithEvents Lbl홈페이지 As System.Windows.Forms.Label
    Friend WithEvents Lbl이메일 As System.Windows.Forms.Label
    Friend WithEvents Lbl생일 As System.Windows.Forms.Label
    Friend WithEvents lbl사용자2 As System.Windows.Forms.Label
    Friend WithEvents lbl사용자1 As System.Windows.Forms.Label
    Friend WithEvents lbl사용자3 As System.Windows.Forms.Label
    Friend WithEvents Lbl그룹 As System.Windows.Forms.Label
    Friend WithEvents cmb그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl자택주소 As System.Windows.Forms.Label
    Friend WithEvents lbl자택우편 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt사용자3 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자5 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자2 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자4 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자6 As System.Windows.Forms.TextBox
    Friend WithEvents txt사용자1 As System.Windows.Forms.TextBox
    Friend WithEvents txt이메일 As System.Windows.Forms.TextBox
    Friend WithEvents txt홈페이지 As System.Windows.Forms.TextBox
    Friend WithEvents txt통합전화 As System.Windows.Forms.TextBox
    Friend WithEvents txt부서 As System.Windows.Forms.TextBox
    Friend WithEvents txt회사명 As System.Windows.Forms.TextBox
    Friend WithEvents txt직책 As System.Windows.Forms.TextBox
    Friend WithEvents txt성명 As System.Windows.Forms.TextBox
    Friend WithEvents txt자택주소 As System.Windows.Forms.TextBox
    Friend WithEvents lbl통합전화설명 As System.Windows.Forms.Label
    Friend WithEvents dtp생일1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp생일2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp기념일2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp기념일1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt회사주소 As System.Windows.Forms.TextBox
    Friend WithEvents lbl회사주소 As System.Windows.Forms.Label
    Friend WithEvents txt자택우편 As System.Windows.Forms.TextBox
    Friend WithEvents txt회사우편 As System.Windows.Forms.TextBox
    Friend WithEvents lbl회사우편 As System.Windows.Forms.Label
    Friend WithEvents chk생일 As System.Windows.Forms.CheckBox
    Friend WithEvents chk기념일 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월일 As System.Windows.Forms.CheckBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txt메모 As System.Windows.Forms.TextBox
    Friend WithEvents lbl메모 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
