' Applies the weekly form's view options: menu clicks copy their Checked state into memo word wrap
' and calendar week numbers, and week-start or week-button clicks rebuild the calendar through
' Calender_build. Word-wrap choices are saved to the ini file section fsched, and the week-number
' choice is saved to the database.
Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    Private Sub mnuDayWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayWordWrap.Click
        If mnuDayWordWrap.Checked = False Then
            Me.txtDayMemo.WordWrap = False
        Else
            Me.txtDayMemo.WordWrap = True
        End If

        ' CStr stores the Checked value as text, so the ini entry holds True or False.
        WriteIni(IniFileName, "fsched", "blnDayWordWrap", CStr(mnuDayWordWrap.Checked))

    End Sub

    Private Sub mnuMonthWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMonthWordWrap.Click
        If mnuMonthWordWrap.Checked = False Then
            Me.txtMonthMemo.WordWrap = False
        Else
            Me.txtMonthMemo.WordWrap = True
        End If

        WriteIni(IniFileName, "fsched", "blnMonthWordWrap", CStr(mnuMonthWordWrap.Checked))
    End Sub


    ''' <summary>
    ''' Every branch calls Calender_build, so any checked week button triggers the same rebuild.
    ''' </summary>
    Private Sub rbtnW1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnW1.Click, rbtnW4.Click, rbtnW3.Click, rbtnW2.Click
        If rbtnW1.Checked = True Then

            Calender_build()

        ElseIf rbtnW2.Checked = True Then

            Calender_build()

        ElseIf rbtnW3.Checked = True Then

            Calender_build()

        ElseIf rbtnW4.Checked = True Then

            Calender_build()

        End If

    End Sub

    Private Sub mnuStartSunday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartSunday.Click

        Calender_build()

    End Sub

    Private Sub mnuWeekNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWeekNum.Click
        If mnuWeekNum.Checked = True Then
            WeekCalen.ShowWeekNumbers = True
        Else
            WeekCalen.ShowWeekNumbers = False
        End If

        ' The database connection is opened on demand before the update, guarded by the
        ' Db_Open_Plag flag.
        If Db_Open_Plag = False Then
            DbOpen()
        End If

        Dim str주번표시 As String
        Dim sql As String
        Dim retV As Integer
        str주번표시 = IIf(mnuWeekNum.Checked = True, "1", "0")

        ' The statement has no WHERE clause, so every row of T_Option receives '1' or '0'.
        sql = "Update T_Option set f_주간달력주번표시 = '" & str주번표시 & "'"
        retV = db.ExecuteNonQuery(sql)

    End Sub
End Class
