''' <summary>
''' A countdown alarm window: Start sets an end time from the minute and second boxes and runs a
''' timer. The timer's ticks show the time left until that moment passes, then play the chosen
''' sound, show the title and pop up a message. Title, sound path, top-most choice and position are
''' written to My.Settings as they change. The Move handler waits for a flag that Load sets last, so
''' moves made while restoring the saved place are not written back.
''' </summary>
Public Class frmTimerAlarm

    Private dt종료시각 As Date
    Private FrmLd_plag As Boolean = False

    Private Sub frmTimerAlarm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The place, title, sound and top-most choice of the last run (My.Settings, saved on exit).
        Me.Location = New Point(My.Settings.AlarmPoX, My.Settings.AlarmPoY)
        txt알람제목.Text = My.Settings.AlarmTitle
        txt알람소리.Text = My.Settings.AlarmSound
        chk항상위.Checked = My.Settings.blnTop
        Me.TopMost = My.Settings.blnTop
        FrmLd_plag = True
    End Sub

    Private Sub btn시작_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn시작.Click
        ' Minutes and seconds simply add, e.g. 2 and 90 end 3 minutes 30 seconds from now.
        dt종료시각 = Now.AddMinutes(nud분.Value).AddSeconds(nud초.Value)
        tmr카운트.Start()
        ' Calls the tick at once so the label shows the full time before the timer's first
        ' interval passes.
        tmr카운트_Tick(tmr카운트, EventArgs.Empty)
    End Sub

    Private Sub tmr카운트_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr카운트.Tick
        Dim ts남은시간 As TimeSpan = dt종료시각 - Now
        If ts남은시간.TotalSeconds > 0 Then
            ' Minutes are not capped at 59, e.g. 3700 seconds left gives Int(61.67) = 61 and shows
            ' 61:40.
            lbl남은시간.Text = Format(Int(ts남은시간.TotalMinutes), "00") & ":" & Format(ts남은시간.Seconds, "00")
            Exit Sub
        End If

        ' Stopped before the message box, since the timer would otherwise keep ticking and alarm
        ' again while the box is open.
        tmr카운트.Stop()
        lbl남은시간.Text = My.Settings.AlarmTitle
        If My.Settings.AlarmSound <> "" Then
            Try
                Dim sp As New System.Media.SoundPlayer(My.Settings.AlarmSound)
                sp.Play()
            Catch ex As Exception
                ' An unplayable sound file only warns; the window is still brought forward and the
                ' title message still appears.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End Try
        End If
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.Activate()
        MsgBox(My.Settings.AlarmTitle, MsgBoxStyle.Information, Me.Text)
    End Sub

    Private Sub txt알람제목_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt알람제목.TextChanged
        My.Settings.AlarmTitle = txt알람제목.Text
    End Sub

    Private Sub txt알람소리_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt알람소리.TextChanged
        My.Settings.AlarmSound = txt알람소리.Text
    End Sub

    Private Sub btn알람소리_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn알람소리.Click
        If OFDial.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt알람소리.Text = OFDial.FileName
        End If
    End Sub

    Private Sub chk항상위_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk항상위.CheckedChanged
        My.Settings.blnTop = chk항상위.Checked
        Me.TopMost = chk항상위.Checked
    End Sub

    Private Sub frmTimerAlarm_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If FrmLd_plag = False Then Exit Sub

        ' Only the Normal state is kept: a minimized window reports far-off negative coordinates.
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.AlarmPoX = Me.Location.X
            My.Settings.AlarmPoY = Me.Location.Y
        End If
    End Sub
End Class
