' Shows the options form modally after recording a tab index in shtTabinx, lets a click on Lbl완료색
' pick its background color, enables that label only while Rbtn완료색 is checked, and disposes the
' form as it closes.
Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imTab As Short)
        ' Set before the modal call, which blocks until the form closes.
        Me.shtTabinx = imTab
        Me.ShowDialog(parent)
    End Sub

    Private Sub Lbl완료색_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl완료색.Click
        ' Cancelling leaves the previous color unchanged.
        If colordialog.ShowDialog() = DialogResult.OK Then
            Me.Lbl완료색.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Rbtn완료줄_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rbtn완료줄.CheckedChanged
        ' Both radio buttons raise CheckedChanged on a switch, so only the newly checked one acts.
        If Rbtn완료줄.Checked = True Then
            Me.Lbl완료색.Enabled = False
        End If
    End Sub

    Private Sub Rbtn완료색_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rbtn완료색.CheckedChanged
        If Rbtn완료색.Checked = True Then
            Me.Lbl완료색.Enabled = True
        End If
    End Sub

    Private Sub frmOption_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

End Class
