' Declares one part of a Windows Forms form: the control and component references it exposes, and
' private state fields. The controls include a grid, menu items, separators, two timers, a
' background worker and a tooltip. Each control is declared WithEvents, so Handles clauses bind to
' whatever instance is stored in the field. Dispose releases the designer's component container
' and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDaily
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the managed components are left alone. The Nothing check covers
        ' the case where no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs whether or not disposing is True, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Grd할일 As DataGridView
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents Mnu추진사항인쇄 As ToolStripMenuItem
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ToolStripSeparator18 As ToolStripSeparator
    Friend WithEvents Mnu완료숨김 As ToolStripMenuItem
    Friend WithEvents Mnu날짜우측정렬 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator20 As ToolStripSeparator
    Friend WithEvents Mnu월별보기이동 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As ToolStripSeparator
    Friend WithEvents Mnu달력에서월별보기이동 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As ToolStripSeparator
    Friend WithEvents Mnu달력날짜빠른이동 As ToolStripMenuItem
    Friend WithEvents Mnu일정복사 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As ToolStripSeparator
    Friend WithEvents Mnu일정이동및복사 As ToolStripMenuItem
    Friend WithEvents Tmr특기알람임시 As Timer
    Friend WithEvents ToolTipCell As ToolTip
    Friend WithEvents mnuDayWordWrap As ToolStripMenuItem
    Friend WithEvents MnuDayMemoScrollBar As ToolStripMenuItem
    Friend WithEvents mnuMonthWordWrap As ToolStripMenuItem
    Friend WithEvents MnuMonthMemoScrollBar As ToolStripMenuItem

#Region "Memebers"
    ' 폼 완전 실행 이후
    Private iM폼완전실행이후 As Boolean

    ' 할일칼럼순서조정
    Private iM할일칼럼순서조정 As Boolean

    ' 추진사항칼럼순서조정
    Private iM추진칼럼순서조정 As Boolean

    '달력에서 이전날짜
    Private Str이전날짜 As Date

    ' 달력 이전 시작날짜
    Private Str달력이전시작날짜 As Date

    ' 스레드실행중
    Private bln스레드실행중 As Boolean

    ' 삭제중
    Private bln삭제중 As Boolean

    ' MCalen W, H (double)
    Private MCalen_W As Double
    ''' <summary>
    ''' Until assigned, these two default to 0.0, the Boolean fields to False and the Date fields to
    ''' Date.MinValue.
    ''' </summary>
    Private MCalen_H As Double
#End Region

End Class
