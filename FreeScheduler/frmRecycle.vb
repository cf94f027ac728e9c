' Declares the pieces of a Windows Forms window built around the GrdRecycle grid: a context menu
' with three items, a count label, a panel, numbered labels, a group box with two radio buttons, a
' type label and a rich text box. It also defines column-index and column-width constants for that
' grid. Dispose releases the designer's component container before handing off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRecycle
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees MyBase.Dispose runs even if releasing the container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True). It stays
            ' Nothing when no component needed it, so the check avoids a null call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrdRecycle As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Mnu복원, Mnu삭제 and Mnu휴지통비우기 are menu items, and ToolStripSeparator5 is a separator. The
    ''' declarations do not attach them to CMU휴지통 or attach the menu to the grid.
    ''' </summary>
    Friend WithEvents CMU휴지통 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu복원 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu휴지통비우기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl전체건수 As System.Windows.Forms.Label
    Friend WithEvents pnlBonmun As System.Windows.Forms.Panel
    ''' <summary>
    ''' The numbered labels are declared out of numeric order (lbl12 through lbl19, then lbl2
    ''' through lbl11, lbl1, lbl20, lbl21). Declaration order has no effect on layout.
    ''' </summary>
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents gb조회기간 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn전체조회 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn한달조회 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl종류 As System.Windows.Forms.Label
    Friend WithEvents txt22 As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' The positions run consecutively from 2 to 9, one per column.
    ''' </summary>
    Private Const sht항목종류칼럼위치 As Short = 2
    Private Const sht삭제일자칼럼위치 As Short = 3
    Private Const sht카테고리칼럼위치 As Short = 4
    Private Const sht항목일자칼럼위치 As Short = 5
    Private Const sht내용칼럼위치 As Short = 6
    Private Const sht항목1칼럼위치 As Short = 7
    Private Const sht항목2칼럼위치 As Short = 8
    Private Const sht항목3칼럼위치 As Short = 9

    ''' <summary>
    ''' The eight widths add up to exactly 1.0 (0.08 + 0.1 + 0.1 + 0.12 + 0.36 + 3 × 0.08). Changing
    ''' one means rebalancing the others to keep that total.
    ''' </summary>
    Private Const sng항목종류칼럼넓이 As Single = 0.08
    Private Const sng삭제일자칼럼넓이 As Single = 0.1
    Private Const sng카테고리칼럼넓이 As Single = 0.1
    Private Const sng항목일자칼럼넓이 As Single = 0.12
    Private Const sng내용칼럼넓이 As Single = 0.36
    Private Const sng항목1칼럼넓이 As Single = 0.08
    Private Const sng항목2칼럼넓이 As Single = 0.08
    Private Const sng항목3칼럼넓이 As Single = 0.08
End Class
