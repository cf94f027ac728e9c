' Designer-side part of the memo form: it holds WithEvents references to the form's menu items,
' toolbar buttons, context menu, text boxes, check boxes, label and tooltip, plus some form-level
' state fields. Dispose releases the designer component container before the base form cleans up,
' and the constructor builds the controls first.
Imports System.Data.OleDb
Imports System.IO.Compression

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing is True) and only
        ' if it was created; on the finalizer path other managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whatever the disposing flag is, after the container, so the form and
        ' its controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls; assigning a new
    ''' instance to a field moves the handlers to it.
    ''' </summary>
    Friend WithEvents Mnu이름변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu선택항목삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tls자동줄바꿈안함 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tls기호넣기 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Cmu메모란 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 잘라내기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 복사ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 붙여넣기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu저장 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu시간넣기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu기호넣기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu메모인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 찾기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄바꾸지않음ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTF저장ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 들여쓰기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 내어쓰기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 재실행ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents chk암호화 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Mnu최상위폴더이동 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnutxt새메모 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnutxt새폴더 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 복사서식포함ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu검색모드 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일반모드 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chk암호인증 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl보호중 As System.Windows.Forms.Label
    Friend WithEvents txtFindMemoid As System.Windows.Forms.TextBox
    Friend WithEvents tlsRefresh As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Created with the form but not started; it runs nothing until it is configured and started.
    ''' </summary>
    Public p As New Process()
    Private str비번 As String
    ''' <summary>
    ''' These Boolean flags start False; NoChange_Plag has no initializer, so it also defaults to
    ''' False.
    ''' </summary>
    Private Memo_Sp_Load As Boolean = False
    Private BonmunChange As Boolean = False
    Public PreNodeKey As String
    Private strNodeMach As String
    Private tndNodeMach As TreeNode
    Private iMJuso칼럼순서조정 As Boolean = False
    Private NoChange_Plag As Boolean

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold controls before any other
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
