' Two menu handlers set each memo box's word wrap to match its menu item's Checked value, then
' write that value to the ini file under section "fsched", one key per box.
Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    Private Sub mnuDayWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayWordWrap.Click
        If Not mnuDayWordWrap.Checked Then
            txtDayMemo.WordWrap = False
        Else
            txtDayMemo.WordWrap = True
        End If
        ' CStr turns the Boolean into the text "True" or "False", which is what the ini key
        ' stores.
        Call WriteIni(IniFileName, "fsched", "blnDayWordWrap", CStr(mnuDayWordWrap.Checked))
    End Sub

    Private Sub mnuMonthWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonthWordWrap.Click
        If Not mnuMonthWordWrap.Checked Then
            txtMonthMemo.WordWrap = False
        Else
            txtMonthMemo.WordWrap = True
        End If
        ' This uses the same pattern as the day memo, with its own key for the month memo.
        Call WriteIni(IniFileName, "fsched", "blnMonthWordWrap", CStr(mnuMonthWordWrap.Checked))
    End Sub

End Class
