''' <summary>
''' Quick move to a date (frmMain's 빠른 날짜 이동 and frmDaily's calendar menu). The chosen date is
''' set on every open view, the same way frmMain's clock moves them at midnight.
''' </summary>
Public Class frmDateMove

    Private Sub frmDateMove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts from the date the active view shows, or today when no view is active.
        dtp이동날짜.Value = Now.Date
        Try
            Select Case frmMain.ActiveMdiChild.Name
                Case "frmDaily" : dtp이동날짜.Value = frmDaily.MCalen.SelectionStart.Date
                Case "frmWeekly" : dtp이동날짜.Value = frmWeekly.WeekCalen.SelectionStart.Date
                Case "frmMonthly" : dtp이동날짜.Value = frmMonthly.DtpMdate.Value.Date
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            날짜이동(dtp이동날짜.Value.Date)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Only open MDI children are moved; each view reloads itself from its own date-change event.
    ''' The month view is also rebuilt, as frmDaily's move to it does: after an activation or a day
    ''' click its date-change event only reloads the day memo.
    ''' </summary>
    Sub 날짜이동(ByVal imDate As Date)
        For i As Integer = 0 To frmMain.MdiChildren.Length - 1
            Select Case frmMain.MdiChildren(i).Name
                Case "frmDaily" : frmDaily.MCalen.SetDate(imDate)
                Case "frmWeekly" : frmWeekly.WeekCalen.SetDate(imDate)
                Case "frmMonthly" : frmMonthly.DtpMdate.Value = imDate : frmMonthly.Calender_build(imDate.Year, imDate.Month, imDate.Day)
            End Select
        Next
    End Sub
End Class
