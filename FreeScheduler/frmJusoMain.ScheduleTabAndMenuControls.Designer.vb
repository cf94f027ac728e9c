Partial Class frmJusoMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Mnu사용자5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu사용자6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu칼럼초기화 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lbl메모2 As System.Windows.Forms.Label
    Friend WithEvents txt메모2 As System.Windows.Forms.TextBox
    Friend WithEvents chk추가시화면지움 As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl건수 As System.Windows.Forms.Label
    Friend WithEvents btn그룹명관리 As System.Windows.Forms.Button
    Friend WithEvents Mnu주소록선택항목그룹변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents grdiLjung As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl일정이름 As System.Windows.Forms.Label
    Friend WithEvents chk일정내용한줄표시 As System.Windows.Forms.CheckBox
    Friend WithEvents chk반복일정하나만 As System.Windows.Forms.CheckBox
    Friend WithEvents CMU주소록일정 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu선택일정수정 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu선택일정삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrClick As System.Windows.Forms.Timer
    Friend WithEvents Mnu선택일정인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu상세검색 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu엑셀출력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu라벨인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu항목이름변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu항목위치변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu주소록명변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu주소록옵션 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu엑셀자료가져오기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu선택주소록2그룹변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbExtend As System.Windows.Forms.GroupBox
    Friend WithEvents chkRightExtend As System.Windows.Forms.CheckBox
    Friend WithEvents chkLeftExtend As System.Windows.Forms.CheckBox
    Friend WithEvents picRightExtend As System.Windows.Forms.PictureBox
    Friend WithEvents picLeftExtend As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTipCell As System.Windows.Forms.ToolTip
    Friend WithEvents txt검색2 As System.Windows.Forms.TextBox

End Class
