' The designer half of a partial options form: it declares the controls, as WithEvents fields, for
' several tab pages, plus two private state fields. The constructor calls InitializeComponent
' before anything else. Dispose releases the components container and then hands off to the base
' Form. Because the fields are WithEvents, handlers elsewhere in the class can bind to them with
' Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each field below is Friend, so other code in the same assembly can read or replace these
    ''' controls directly. Reassigning a WithEvents field detaches its Handles-bound handlers from
    ''' the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents txt일메모 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt월메모 As System.Windows.Forms.TextBox
    Friend WithEvents rbtn추진정렬예정일시 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk메모비번 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk주소록비번 As System.Windows.Forms.CheckBox
    Friend WithEvents TPage6 As System.Windows.Forms.TabPage
    Friend WithEvents chkFtp종료시자동전송 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFtp화면띄움 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmb월별fontsize As System.Windows.Forms.ComboBox
    Friend WithEvents cmb주별fontsize As System.Windows.Forms.ComboBox
    Friend WithEvents cmb일별fontsize As System.Windows.Forms.ComboBox
    Friend WithEvents chk일정초표시 As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl경구글자색3 As System.Windows.Forms.Label
    Friend WithEvents Lbl경구배경색3 As System.Windows.Forms.Label
    Friend WithEvents Lbl경구글자색2 As System.Windows.Forms.Label
    Friend WithEvents Lbl경구배경색2 As System.Windows.Forms.Label
    Friend WithEvents chk경구배경색바뀜 As System.Windows.Forms.CheckBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmb경구변경주기 As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents chk글자에맞춤 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents txt자동백업폴더 As System.Windows.Forms.TextBox
    Friend WithEvents cmd찾기 As System.Windows.Forms.Button
    Friend WithEvents FBDial As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lbl백업폴더 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb자료갱신주기 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl배경색홀수줄 As System.Windows.Forms.Label
    Friend WithEvents chk배경색홀수줄 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl배경색다른달날짜 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents chk일정추가커서위치내용 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Only one ToolTip component is declared here, so any tooltips on these controls would come
    ''' from this single instance.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl특기기본파일 As System.Windows.Forms.Label
    Friend WithEvents rbtn특기사용자파일 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn특기기본파일 As System.Windows.Forms.RadioButton
    Friend WithEvents btn특기Bell As System.Windows.Forms.Button
    Friend WithEvents txt특기알람 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTooltipPopDelay As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label

    ''' <summary>
    ''' Nothing in this part assigns either field, so they start at the language defaults, False and
    ''' 0.
    ''' </summary>
    Private Change_Plag As Boolean
    Private shtTabinx As Short 'TAB의 index값

    ''' <summary>
    ''' Until something assigns them, every WithEvents control field above is Nothing. Any code that
    ''' runs before InitializeComponent returns would therefore find the controls unset.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which is the path from an
        ' explicit Dispose call and not from finalization. The IsNot Nothing check covers a form
        ' whose components container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the Form's own cleanup is
        ' never skipped.
        MyBase.Dispose(disposing)
    End Sub
End Class
