Partial Class frmMonthly
    Inherits System.Windows.Forms.Form


    Friend WithEvents picCategoryiLjung As System.Windows.Forms.PictureBox
    Friend WithEvents pinCategoryHoliday As System.Windows.Forms.PictureBox
    Friend WithEvents picTodo As System.Windows.Forms.PictureBox
    Friend WithEvents picMonthMemo As System.Windows.Forms.PictureBox
    Friend WithEvents picDayMemo As System.Windows.Forms.PictureBox

    Friend WithEvents chkCategoriHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents chkTodo As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthMemo As System.Windows.Forms.CheckBox
    Friend WithEvents chkDayMemo As System.Windows.Forms.CheckBox
    Friend WithEvents chkCategoryiLjung As System.Windows.Forms.CheckBox
    Friend WithEvents Cmu월메모 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu월메모추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu월메모삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu월메모인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmu일메모 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu일메모추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu일메모삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu일메모인쇄 As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents MnuDayMemoScrollBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMonthMemoScrollBar As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents CMU추진 As ContextMenuStrip
    Friend WithEvents Mnu추진추가 As ToolStripMenuItem
    Friend WithEvents Mnu추진수정 As ToolStripMenuItem
    Friend WithEvents Mnu추진삭제 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents Mnu추진완료표시 As ToolStripMenuItem
    Friend WithEvents Mnu추진사항인쇄 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents Mnu추진링크연결 As ToolStripMenuItem
    Friend WithEvents Mnu추진링크1 As ToolStripMenuItem
    Friend WithEvents Mnu추진링크2 As ToolStripMenuItem
    Friend WithEvents Mnu추진링크3 As ToolStripMenuItem
    Friend WithEvents Mnu추진링크4 As ToolStripMenuItem
    Friend WithEvents Mnu추진링크5 As ToolStripMenuItem
    Friend WithEvents Mnu추진글자굵게 As ToolStripMenuItem
    Friend WithEvents Mnu추진내용한줄 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As ToolStripSeparator
    Friend WithEvents Mnu완료숨김 As ToolStripMenuItem
    Friend WithEvents pnlCategoryiLjung As System.Windows.Forms.Panel
    Friend WithEvents pnlCategoryHoliday As System.Windows.Forms.Panel
    Friend WithEvents lblCategoryiLju As System.Windows.Forms.Label
    Friend WithEvents lblCategoryHolid As System.Windows.Forms.Label
    Friend WithEvents pnlTodo As System.Windows.Forms.Panel
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents pnlMonthMemo As System.Windows.Forms.Panel
    Friend WithEvents lblMonthMe As System.Windows.Forms.Label
    Friend WithEvents pnlDayMemo As System.Windows.Forms.Panel
    Friend WithEvents lblDayMe As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chk완료 As System.Windows.Forms.CheckBox
    Friend WithEvents chk미완료 As System.Windows.Forms.CheckBox
    Friend WithEvents picHolidayAll As System.Windows.Forms.PictureBox
    Friend WithEvents piciLjungAll As System.Windows.Forms.PictureBox
    Friend WithEvents pnlDtpMonth As System.Windows.Forms.Panel
    Friend WithEvents DtpMdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn오늘로 As System.Windows.Forms.Button
    Friend WithEvents btn다음달 As System.Windows.Forms.Button
    Friend WithEvents btn이전달 As System.Windows.Forms.Button
    Friend WithEvents picLeftHide As System.Windows.Forms.PictureBox
    Friend WithEvents picTopHide As System.Windows.Forms.PictureBox
    Friend WithEvents mnuLeftHide As ToolStripMenuItem
End Class
