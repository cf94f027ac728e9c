' Runs the main window's once-a-second housekeeping and switches between its day, week, month,
' search and recycle-bin views. Each timer tick builds the clock as HHMMSS and does three jobs in
' order: a midnight rollover that reloads today's alarms, the icons and the calendars; a data
' refresh and a quote rotation, each paced by an INI setting; and a check of today's alarm grid
' against the current yyyyMMddHHmmss to raise the alarm window. All five view-switch routines
' share the bln화면실행중 flag, so only one switch runs at a time. Each hides whichever other views are
' open, then shows the one chosen.
Option Explicit On


Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Every job here is keyed to the exact second in sTime, so a second the timer skips is never
    ''' caught up later.
    ''' </summary>
    Private Sub Tmr알람_Tick(sender As Object, e As EventArgs) Handles Tmr알람.Tick
        Dim sTime As String
        Dim i As Int16
        Dim strWDate As String
        Dim strDateTime As String


        ' Zero padding fixes the Mid offsets used below: characters 1-2 are the hour, 3-4 the
        ' minute and 5-6 the second.
        sTime = Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

        '자정에 자동으로 오늘알림을 조회한다.
        If sTime = "000000" And str타이머초단위체크 <> sTime Then
            ' This guard is also used by the quote-rotation branches below, so on the midnight
            ' tick that sets it here, a rotation due at "000000" finds it already equal.
            str타이머초단위체크 = sTime
            grd오늘알람조회()

            '날짜가 변경되면 아이콘도 변경한다.
            Dim 날자 As Int16 = Now.Day

            ' The icon file is picked by day of month without padding, so on day 7 the path ends
            ' in image\Dal7.ico.
            Nficon.Icon = New System.Drawing.Icon(My.Application.Info.DirectoryPath & "\image\Dal" & 날자 & ".ico")
            Me.Icon = New System.Drawing.Icon(My.Application.Info.DirectoryPath & "\image\Dal" & 날자 & ".ico")

            '날짜가 변경되면 달력도 변경한다.
            Try
                ' Errors in the date push are swallowed, so a view whose calendar control rejects
                ' the date does not stop the rest of the tick.
                dtpMainDate.Value = Now()


                ' Views are matched by form Name, and only views open as MDI children get the new
                ' date.
                For i = 0 To MdiChildren.Length - 1
                    Select Case MdiChildren(i).Name
                        Case "frmDaily" : frmDaily.MCalen.SetDate(dtpMainDate.Value)
                        Case "frmWeekly" : frmWeekly.WeekCalen.SetDate(dtpMainDate.Value)
                        Case "frmMonthly" : frmMonthly.DtpMdate.Value = dtpMainDate.Value
                    End Select
                Next
            Catch ex As Exception
            End Try

            bln특기사항알림 = False
        End If

        ' The setting is compared as a number, so it must hold a numeric string. The default "0"
        ' means no periodic refresh; 1 to 6 are the intervals frmOption's list offers, 10 seconds
        ' to an hour.
        Select Case ReadIni(IniFileName, "fsched", "str자료갱신주기", "0")
            Case 0 '갱신주기 상관없음
            Case 1 ' 10초
                ' Fires when the seconds are a multiple of 10, for example at seconds "40", since
                ' 40 Mod 10 = 0.
                If Val(Mid(sTime, 5, 2)) Mod 10 = 0 Then
                    ' If the timer fires more than once within the same second, sTime repeats, and
                    ' this guard stops a second refresh.
                    If str타이머초단위체크2 <> sTime Then
                        str타이머초단위체크2 = sTime
                        DataReflash()
                    End If
                End If
            Case 2 ' 30초
                If Val(Mid(sTime, 5, 2)) Mod 30 = 0 Then
                    If str타이머초단위체크2 <> sTime Then
                        str타이머초단위체크2 = sTime
                        DataReflash()
                    End If
                End If
            Case 3 ' 1분
                ' Any minute value Mod 1 is 0, so this fires at every "00" second, once a minute.
                If Val(Mid(sTime, 3, 2)) Mod 1 = 0 And Mid(sTime, 5, 2) = "00" Then
                    If str타이머초단위체크2 <> sTime Then
                        str타이머초단위체크2 = sTime
                        DataReflash()
                    End If
                End If
            Case 4 ' 10분
                ' At 14:30:00, sTime is "143000", minute "30" Mod 10 = 0 and the seconds are "00",
                ' so the refresh runs.
                If Val(Mid(sTime, 3, 2)) Mod 10 = 0 And Mid(sTime, 5, 2) = "00" Then
                    If str타이머초단위체크2 <> sTime Then
                        str타이머초단위체크2 = sTime
                        DataReflash()
                    End If
                End If
            Case 5 ' 30분
                If Val(Mid(sTime, 3, 2)) Mod 30 = 0 And Mid(sTime, 5, 2) = "00" Then
                    If str타이머초단위체크2 <> sTime Then
                        str타이머초단위체크2 = sTime
                        DataReflash()
                    End If
                End If
            Case 6 '1시간
                ' Any hour Mod 1 is 0, so only the "00" minute and second parts decide this: it
                ' runs once per hour, on the hour.
                If Val(Mid(sTime, 1, 2)) Mod 1 = 0 And Mid(sTime, 3, 2) = "00" And Mid(sTime, 5, 2) = "00" Then
                    If str타이머초단위체크2 <> sTime Then
                        str타이머초단위체크2 = sTime
                        DataReflash()
                    End If
                End If
        End Select


        ' Quotes rotate only while the INI flag is "True" (the default), rotation is not paused
        ' from the menu and the window is not minimized.
        If ReadIni(IniFileName, "fsched", "bln경구보이기", "True") = "True" Then ' 경구보이기
            If Mnu메인경구변경정지.Text = "경구변경 일시정지" Then '상태바에 보여지는 메뉴값이 '경구변경 실행'이면 일시정지 중이다.
                If Me.WindowState = FormWindowState.Minimized Then
                Else
                    ' The default "1" rotates every 10 seconds; 7 rotates at noon and midnight, 8
                    ' at midnight only, and 9 or any unlisted value never rotates.
                    Select Case ReadIni(IniFileName, "fsched", "str경구변경주기", "1")
                        Case 0 ' 5초마다 
                            If Val(Mid(sTime, 5, 2)) Mod 5 = 0 Then
                                ' Rotation uses the first guard, so the guard is shared with the
                                ' midnight rollover and a rotation runs at most once per distinct
                                ' second.
                                If str타이머초단위체크 <> sTime Then

                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 1 ' 10초마다 
                            If Val(Mid(sTime, 5, 2)) Mod 10 = 0 Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 2 ' 30초마다 
                            If Val(Mid(sTime, 5, 2)) Mod 30 = 0 Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 3 ' 1분마다 
                            If Val(Mid(sTime, 3, 2)) Mod 1 = 0 And Mid(sTime, 5, 2) = "00" Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 4 ' 10분마다 
                            If Val(Mid(sTime, 3, 2)) Mod 10 = 0 And Mid(sTime, 5, 2) = "00" Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 5 ' 30분마다 
                            If Val(Mid(sTime, 3, 2)) Mod 30 = 0 And Mid(sTime, 5, 2) = "00" Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 6 ' 1시간마다 
                            If Val(Mid(sTime, 1, 2)) Mod 1 = 0 And Mid(sTime, 3, 2) = "00" And Mid(sTime, 5, 2) = "00" Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 7 ' 12시간마다
                            If sTime = "120000" Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                            If sTime = "000000" Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 8
                            If sTime = "000000" Then
                                If str타이머초단위체크 <> sTime Then
                                    str타이머초단위체크 = sTime
                                    Call Sub_Phrase()
                                End If
                            End If
                        Case 9
                    End Select
                End If

            End If


        End If


        ' strDateTime is 14 digits, yyyyMMddHHmmss, the same form the alarm grid's column 1 is
        ' compared against.
        strWDate = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00")
        strDateTime = strWDate & sTime

        ' The string row count is compared with 0 through implicit conversion, so an empty grid
        ' ends the tick here.
        If Grd오늘알람.Rows.Count.ToString = 0 Then Exit Sub

        For i = 0 To Grd오늘알람.RowCount - 1
            ' Only an exact, trimmed match with the current second fires an alarm, so an alarm
            ' time whose second the timer skips is missed.
            If strDateTime = Trim(Grd오늘알람.Item(1, i).Value) Then

                ' Column 5 set to "1" marks the row as fired, so the same alarm is not raised
                ' again while that row stays in the grid.
                If Trim(Grd오늘알람.Item(5, i).Value) <> "1" Then

                    Grd오늘알람.Item(5, i).Value = "1"

                    '다시 숨겼던 알림창을 보여준다.
                    frmAlarm.Show()
                    frmAlarm.TopMost = True
                    If frmAlarm.WindowState = FormWindowState.Minimized Then frmAlarm.WindowState = FormWindowState.Normal

                    '시간이 일치하는 Row가 알림창에 올라오도록 한다.
                    frmAlarm.grdAlarm.Rows.Insert(0, Grd오늘알람.Item(0, i).Value, Grd오늘알람.Item(2, i).Value, "", Grd오늘알람.Item(3, i).Value, Grd오늘알람.Item(4, i).Value, Grd오늘알람.Item(6, i).Value, Grd오늘알람.Item(7, i).Value)
                    ' The message label reads grdAlarm column 1, which the insert just filled from
                    ' column 2 of today's grid.
                    frmAlarm.Lbl내용.Text = frmAlarm.grdAlarm.Item(1, 0).Value

                    ' grdAlarm column 3 holds today's grid column 3, the set time as
                    ' yyyyMMddHHmmss.
                    Dim str설정시간 = frmAlarm.grdAlarm.Item(3, 0).Value
                    If str설정시간 = "" Then
                        frmAlarm.Lbl설정시간.Text = ""
                    Else
                        ' Characters 1-4, 5-6, 7-8, 9-10, 11-12 and 13-14 become year, month, day,
                        ' hour, minute and second, each followed by its Korean unit.
                        frmAlarm.Lbl설정시간.Text = Mid(str설정시간, 1, 4) & "년 " & Mid(str설정시간, 5, 2) & "월 " & Mid(str설정시간, 7, 2) & "일 " & Mid(str설정시간, 9, 2) & "시 " & Mid(str설정시간, 11, 2) & "분 " & Mid(str설정시간, 13, 2) & "초"
                    End If

                    ' The newly inserted row is at index 0, so clearing the selection and then
                    ' selecting row 0 leaves only the new alarm selected.
                    frmAlarm.grdAlarm.ClearSelection()
                    frmAlarm.grdAlarm.Rows.Item(0).Selected = True

                    ' Calls frmAlarm's play-button handler directly, passing no sender or event
                    ' args.
                    frmAlarm.btnPlay_Click(Nothing, Nothing)

                    '알림 창 위치 설정
                    Call frmAlarm.Display_Position()

                    '몇분전 인가 체크
                    Call frmAlarm.Alarm몇분전()
                End If
            End If
        Next i

    End Sub

    Private Sub FilterMenu_Click(sender As Object, e As EventArgs) Handles FilterMenu.Click
        ' ShowDialog blocks the main window until the filter form closes.
        frmFilter.ShowDialog() 'Form 을 Modal 방법으로 띄움
    End Sub

    Private Sub 주간보기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Mnu주간보기.Click
        Go주별보기()
    End Sub

    Private Sub Mnu일간보기_Click(sender As Object, e As EventArgs) Handles Mnu일간보기.Click
        Go일별보기()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click

        ' Opens the options form modally, with this window as owner and 0 as the second argument.
        frmOption.ShowDialog(Me, 0)
    End Sub

    Private Sub TbtnDaily_Click(sender As Object, e As EventArgs) Handles TbtnDaily.Click
        Go일별보기()

    End Sub

    Private Sub TbtnWeekly_Click(sender As Object, e As EventArgs) Handles TbtnWeekly.Click
        Go주별보기()
    End Sub

    Private Sub TbtnMonthly_Click(sender As Object, e As EventArgs) Handles TbtnMonthly.Click
        Go월별보기()
    End Sub

    Private Sub tbtnFind_Click(sender As Object, e As EventArgs) Handles TbtnFind.Click
        Go통합검색()

    End Sub

    ''' <summary>
    ''' Shows the daily view and hides the other four views; returns at once if another switch is
    ''' already running.
    ''' </summary>
    Sub Go일별보기()
        If bln화면실행중 Then Exit Sub
        bln화면실행중 = True

        Dim i As Int16
        Dim frm As Form
        ' The array is sized to the open-form count, and the loop copies each form's name into it
        ' before any form is hidden.
        Dim strFormName(My.Application.OpenForms.Count - 1) As String

        For Each frm In My.Application.OpenForms
            strFormName(i) = frm.Name
            i = i + 1
        Next

        ' Only views whose names appear among the open forms are hidden, so a view that was never
        ' opened is not created just to be hidden.
        For i = 0 To strFormName.Length - 1
            Select Case strFormName(i)
                Case "frmWeekly" : frmWeekly.Visible = False
                Case "frmMonthly" : frmMonthly.Visible = False
                Case "frmFind" : frmFind.Visible = False
                Case "frmRecycle" : frmRecycle.Visible = False
            End Select
        Next

        ' Setting Visible on the default instance creates the daily view if it is not open yet.
        frmDaily.Visible = True
        ' Clearing the flag lets the next switch run; an exception before this line would leave it
        ' set and block every later switch.
        bln화면실행중 = False
    End Sub

    ''' <summary>
    ''' Same steps as Go일별보기, with the weekly view as the one shown.
    ''' </summary>
    Sub Go주별보기()
        If bln화면실행중 Then Exit Sub
        bln화면실행중 = True

        Dim i As Int16
        Dim frm As Form
        Dim strFormName(My.Application.OpenForms.Count - 1) As String

        For Each frm In My.Application.OpenForms
            strFormName(i) = frm.Name
            i = i + 1
        Next

        For i = 0 To strFormName.Length - 1
            Select Case strFormName(i)
                Case "frmDaily" : frmDaily.Visible = False
                Case "frmMonthly" : frmMonthly.Visible = False
                Case "frmFind" : frmFind.Visible = False
                Case "frmRecycle" : frmRecycle.Visible = False
            End Select
        Next

        frmWeekly.Visible = True
        bln화면실행중 = False
    End Sub

    ''' <summary>
    ''' Same steps as Go일별보기, with the monthly view as the one shown.
    ''' </summary>
    Sub Go월별보기()
        If bln화면실행중 Then Exit Sub
        bln화면실행중 = True

        Dim i As Int16
        Dim frm As Form
        Dim strFormName(My.Application.OpenForms.Count - 1) As String

        For Each frm In My.Application.OpenForms
            strFormName(i) = frm.Name
            i = i + 1
        Next

        For i = 0 To strFormName.Length - 1
            Select Case strFormName(i)
                Case "frmDaily" : frmDaily.Visible = False
                Case "frmWeekly" : frmWeekly.Visible = False
                Case "frmFind" : frmFind.Visible = False
                Case "frmRecycle" : frmRecycle.Visible = False
            End Select
        Next


        frmMonthly.Visible = True
        bln화면실행중 = False
    End Sub

    ''' <summary>
    ''' Same steps as Go일별보기, with the search view as the one shown.
    ''' </summary>
    Sub Go통합검색()
        If bln화면실행중 Then Exit Sub
        bln화면실행중 = True

        Dim i As Int16
        Dim frm As Form
        Dim strFormName(My.Application.OpenForms.Count - 1) As String


        For Each frm In My.Application.OpenForms
            strFormName(i) = frm.Name
            i = i + 1
        Next

        For i = 0 To strFormName.Length - 1
            Select Case strFormName(i)
                Case "frmDaily" : frmDaily.Visible = False
                Case "frmWeekly" : frmWeekly.Visible = False
                Case "frmMonthly" : frmMonthly.Visible = False
                Case "frmRecycle" : frmRecycle.Visible = False
            End Select
        Next

        frmFind.Visible = True
        bln화면실행중 = False
    End Sub

    ''' <summary>
    ''' Same steps as Go일별보기, with the recycle-bin view as the one shown.
    ''' </summary>
    Sub Go휴지통()
        If bln화면실행중 Then Exit Sub
        bln화면실행중 = True

        Dim i As Int16
        Dim frm As Form
        Dim strFormName(My.Application.OpenForms.Count - 1) As String


        For Each frm In My.Application.OpenForms
            strFormName(i) = frm.Name
            i = i + 1
        Next

        For i = 0 To strFormName.Length - 1
            Select Case strFormName(i)
                Case "frmDaily" : frmDaily.Visible = False
                Case "frmWeekly" : frmWeekly.Visible = False
                Case "frmMonthly" : frmMonthly.Visible = False
                Case "frmFind" : frmFind.Visible = False
            End Select
        Next

        frmRecycle.Visible = True
        bln화면실행중 = False
    End Sub

    Private Sub tbtnHoliday_Click(sender As Object, e As EventArgs) Handles TbtnHoliday.Click
        ' Shows the holiday form modally, blocking the main window until it closes.
        frmHoliday.ShowDialog()
    End Sub

End Class
