''' <summary>
''' Shows the alarms that are due in a grid, keeps each row's remaining or elapsed time current,
''' plays the alarm sound, and lets the user snooze or dismiss rows. Load creates the player, reads
''' the ringing options, builds the grid and starts both timers. Timer1 rewrites the time column,
''' and Timer2 updates the clock, the playback label and the track bar. Snoozing writes a new
''' yyyyMMddHHmmss time to the database and removes the row, dismissing only removes it, and either
''' closes the form once the grid is empty. The window position is saved to the ini file only after
''' Load has finished.
''' </summary>
Public Class frmAlarm
    ''' <summary>
    ''' Ringing mode read from T_Option by Alarm울림모드, where "1" turns repeat off and any other value
    ''' turns it on.
    ''' </summary>
    Dim str울림모드 As String
    ''' <summary>
    ''' Path used when a row's sound column says "기본소리": either bell.wav in the application folder
    ''' or the path stored in T_Option.
    ''' </summary>
    Dim str알람기본소리 As String
    ''' <summary>
    ''' True only between the end of Load and FormClosing, so frmAlarm_Move does not write the
    ''' position that Load sets, or any move during teardown, to the ini file.
    ''' </summary>
    Private FrmLd_plag As Boolean = False

    ''' <summary>
    ''' Created in frmAlarm_Load, and every handler that touches it expects Load to have run first.
    ''' </summary>
    Dim norrarixMP3 As clsMp3 = Nothing

    ''' <summary>
    ''' Display_Position moves picTrackBar.Left from 203 at the start of a track to 293 at its end.
    ''' </summary>
    Const TRACKBAR_XPOS As Integer = 203      ' The X-coordinates of the Track bar
    Const TRACKBAR_YPOS As Integer = 87       ' The Y-coordinates of the Track bar
    Const TRACKBAR_WIDTH As Integer = 90      ' The width of the Track bar

    Const MP3NAMERECT_LEFT As Integer = 170
    Const MP3NAMERECT_RIGHT As Integer = 290
    Const MP3NAMERECT_TOP As Integer = 64
    Const MP3NAMERECT_SPEED As Integer = 10
    ''' <summary>
    ''' "elapsed/total" text last shown in lblCurPos.
    ''' </summary>
    Dim strCurPos As String = ""
    ''' <summary>
    ''' Path last passed to Play_MP3, and only a single selected row changes it, so playing with
    ''' several rows selected replays this value.
    ''' </summary>
    Dim strMP3FilePath As String = ""
    Dim intCurListPos As Integer = 0


    ''' <summary>
    ''' Refreshes the clock on every tick, but moves the track bar and checks for the end of a track
    ''' only while the player reports Running.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Display_CurTime()


        Try
            ' Read Current Position and if music is playing then set
            ' song's text on display and track bar's X-position
            If (norrarixMP3.playerStatus = Player_Status.Running) Then


                ' TRACKBAR_XPOS + TRACKBAR_WIDTH - 1 is 292. Display_Position places the bar at
                ' 293 when the position reaches the total, so passing this test means the track
                ' has ended. In repeat mode it then restarts the selected row's sound.
                If picTrackBar.Left > TRACKBAR_XPOS + TRACKBAR_WIDTH - 1 Then
                    If (norrarixMP3.bRepeat = True) Then
                        btnPlay_Click(Nothing, Nothing)
                    End If
                End If

                ' Runs after the end-of-track test, so that test sees the bar position set on the
                ' previous tick.
                Display_Position()
            End If

        Catch ex As Exception
            ' Any error from the player during the tick closes it.
            norrarixMP3.Close_MP3()
        End Try
    End Sub

    ''' <summary>
    ''' Example: at position 30 of 120 the bar goes to 203 + 30*90/120 = 225.5, and Convert.ToInt32
    ''' rounds half to even, giving 226.
    ''' </summary>
    Public Sub Display_Position()
        Try
            strCurPos = String.Format("{0}/{1}", norrarixMP3.Convert_Position_To_Time(Convert.ToInt32(norrarixMP3.Get_CurPosition)), _
                               norrarixMP3.Convert_Position_To_Time(Convert.ToInt32(norrarixMP3.Get_TotalDuration)))

            lblCurPos.Text = strCurPos
            ' The catch below swallows any failure here, so the label and bar keep their last
            ' values and the timer carries on.
            picTrackBar.Left = Convert.ToInt32(TRACKBAR_XPOS + (norrarixMP3.Get_CurPosition * TRACKBAR_WIDTH) / norrarixMP3.Get_TotalDuration)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Display_CurTime()
        ' The D02 specifiers pad the time parts, so 9:05:03 prints as 09:05:03.
        lblCurTime.Text = String.Format("{0}년 {1}월 {2}일 {3:D02}:{4:D02}:{5:D02}", DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day, DateTime.Now.Hour, DateTime.Now.Minute, DateTime.Now.Second)
    End Sub
    ''' <summary>
    ''' Also called by Timer2_Tick with Nothing arguments to restart a track in repeat mode. It
    ''' rereads the options each time, so a changed ringing mode or default sound applies to the
    ''' next play.
    ''' </summary>
    Public Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        If grdAlarm.RowCount < 1 Then
            Exit Sub
        End If

        Alarm울림모드()
        Dim RowCnt As Integer = grdAlarm.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If RowCnt < 1 Then
            Exit Sub
        End If
        If RowCnt = 1 Then
            ' Column 4 holds the row's sound, and the literal "기본소리" stands for the default sound
            ' from the options.
            If Trim(grdAlarm.Item(4, grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "기본소리" Then
                strMP3FilePath = str알람기본소리
            Else
                strMP3FilePath = grdAlarm.Item(4, grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
            End If

        End If

        norrarixMP3.Play_MP3(strMP3FilePath)

    End Sub

    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Pause_MP3()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Stop_MP3()
        End If
    End Sub

    ''' <summary>
    ''' Drops always-on-top once the user activates the window.
    ''' </summary>
    Private Sub frmAlarm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TopMost = False
    End Sub

    ''' <summary>
    ''' Stops playback, then clears the load flag before Dispose so moves during teardown are not
    ''' saved.
    ''' </summary>
    Private Sub frmAlarm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Stop_MP3()
        End If

        FrmLd_plag = False

        Me.Dispose()
    End Sub

    Private Sub frmAlarm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A negative stored X puts the form at 0,0, and otherwise both stored coordinates are
        ' used.
        If (ReadIni(IniFileName, "fsched", "AlarmPoX", "0") < 0) Then
            Me.Location = New Point(0, 0)
        Else
            Me.Location = New Point(ReadIni(IniFileName, "fsched", "AlarmPoX", "0"), ReadIni(IniFileName, "fsched", "AlarmPoY", "0"))
        End If

        ' Must come before Alarm울림모드, which sets bRepeat on this object.
        norrarixMP3 = New clsMp3()

        Alarm울림모드()
        GrdAlarm초기화()

        ' The order of these eleven entries matches the SelectedIndex cases in btn연기확인_Click,
        ' which map 0 to 10 onto 5 through 2880 minutes.
        With cmbAlarmDelay.Items
            .Add("5분뒤")
            .Add("10분뒤")
            .Add("15분뒤")
            .Add("30분뒤")
            .Add("1시간뒤")
            .Add("2시간뒤")
            .Add("4시간뒤")
            .Add("8시간뒤")
            .Add("12시간뒤")
            .Add("24시간뒤")
            .Add("48시간뒤")
        End With
        cmbAlarmDelay.SelectedIndex = 0

        ' Timers start only after the player and the grid exist, because both tick handlers use
        ' them.
        Timer1.Enabled = True
        Timer2.Enabled = True

        ' Set last, so the Move events raised while Load set Location were ignored.
        FrmLd_plag = True

    End Sub

    ''' <summary>
    ''' Reads the first T_Option row. If no row exists, the two strings keep their earlier values,
    ''' and the repeat flag is still set from the mode.
    ''' </summary>
    Sub Alarm울림모드()
        Try
            Dim mdr As OleDb.OleDbDataReader
            If Db_Open_Plag = False Then DbOpen()
            mdr = db.ExecuteReader("Select f_알람울림모드, f_알람기본소리 from T_Option")
            If mdr.Read Then
                str울림모드 = mdr("f_알람울림모드")
                ' A stored value beginning with "기본파일" selects the bundled bell.wav instead of a
                ' stored path.
                If Strings.Left(mdr("f_알람기본소리"), 4) = "기본파일" Then
                    str알람기본소리 = My.Application.Info.DirectoryPath & "\bell.wav"
                Else
                    str알람기본소리 = mdr("f_알람기본소리")
                End If
            End If
            mdr.Close()
            If str울림모드 = "1" Then
                norrarixMP3.bRepeat = False
            Else
                norrarixMP3.bRepeat = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Builds seven columns: id, content, remaining time, set time as yyyyMMddHHmmss, sound path,
    ''' type and type2. The three hidden ones carry data that the handlers read by index.
    ''' </summary>
    Private Sub GrdAlarm초기화()
        grdAlarm.Rows.Clear()
        grdAlarm.ColumnCount = 7

        With grdAlarm
            .Name = "grdAlarm"

            .Columns(0).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False

            .Columns(1).Width = .Width * 0.7
            .Columns(2).Width = .Width * 0.15
            .Columns(2).Width = .Width * 0.15
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single

            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = True

            .Columns(0).Name = "id"
            .Columns(1).Name = "내용"
            .Columns(2).Name = "남은시간"
            .Columns(3).Name = "설정시간"
            .Columns(4).Name = "알람소리"
            .Columns(5).Name = "구분"
            ' A value of "9" here makes snoozing update the existing T_Mailalarmdelay row instead
            ' of inserting one.
            .Columns(6).Name = "구분2"     '또다음에 알림주기.

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Multiple selection lets the snooze and dismiss buttons act on several rows at once.
            .MultiSelect = True
            .BackgroundColor = Color.Honeydew

        End With
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Alarm몇분전()
    End Sub

    ''' <summary>
    ''' For each row with a set time, compares it with the current time to whole seconds and writes
    ''' text such as "1시간 10분 지남" or "25분 전" into column 2.
    ''' </summary>
    Public Sub Alarm몇분전()

        Dim tmpalarmtime1 As Date
        Dim tmppresenttime As Date

        Try


            Dim int알람기준분 As Integer
            Dim int몇시간전 As Integer
            Dim int몇분전 As Integer

            Dim str몇시간전 As String
            Dim str몇분전 As String
            Dim str몇시전 As String

            Me.TopMost = False
            If grdAlarm.RowCount.ToString = 0 Then
                Exit Sub
            End If
            For i As Int16 = 0 To grdAlarm.RowCount.ToString - 1
                ' Rows with a blank set time are skipped and keep their column 2 text.
                If Not Trim(grdAlarm.Item(3, i).Value) = "" Then
                    ' Cuts column 3 at fixed offsets (4-digit year, then two digits each for
                    ' month, day, hour, minute and second) and lets the string convert to Date.
                    tmpalarmtime1 = Val(Mid(grdAlarm.Item(3, i).Value, 1, 4)) & "-" & Val(Mid(grdAlarm.Item(3, i).Value, 5, 2)) & "-" & _
                                    Val(Mid(grdAlarm.Item(3, i).Value, 7, 2)) & " " & Val(Mid(grdAlarm.Item(3, i).Value, 9, 2)) & _
                                    ":" & Val(Mid(grdAlarm.Item(3, i).Value, 11, 2)) & ":" & _
                                    Val(Mid(grdAlarm.Item(3, i).Value, 13, 2))

                    tmppresenttime = Now.Date.Year & "-" & Now.Date.Month & "-" & Now.Date.Day & " " & _
                                     Now.TimeOfDay.Hours & ":" & _
                                     Now.TimeOfDay.Minutes & ":" & _
                                     Now.TimeOfDay.Seconds

                    ' The result is present minus alarm, so it is positive once the alarm time has
                    ' passed. Example: alarm 14:00:00, now 13:35:00 gives -25.
                    int알람기준분 = DateAndTime.DateDiff(DateInterval.Minute, tmpalarmtime1, tmppresenttime)    '차이분구하기 

                    ' Fix and Mod both keep the sign, so -25 gives 0 hours and -25 minutes, and 70
                    ' gives 1 hour and 10 minutes.
                    int몇시간전 = Fix(int알람기준분 / 60) '몇시간 전인지
                    int몇분전 = int알람기준분 Mod 60                '몇분전인지

                    If int몇시간전 = 0 Then
                        str몇시간전 = ""
                    Else
                        ' The sign is dropped for display, and the words 전 or 지남 below carry the
                        ' direction instead.
                        str몇시간전 = IIf(int몇시간전 < 0, 0 - int몇시간전, int몇시간전) & "시간 "

                    End If


                    If int몇분전 = 0 Then
                        str몇분전 = ""
                    Else
                        str몇분전 = IIf(int몇분전 < 0, 0 - int몇분전, int몇분전) & "분 "
                    End If
                    If int알람기준분 < 0 Then
                        str몇시전 = str몇시간전 & str몇분전 & "전"
                    ElseIf int알람기준분 = 0 Then
                        ' Exactly zero minutes shows "지금" in place of any numbers.
                        str몇시전 = "지금"
                    Else
                        str몇시전 = str몇시간전 & str몇분전 & "지남"
                    End If
                    grdAlarm.Item(2, i).Value = str몇시전
                End If
            Next
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub grdAlarm_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAlarm.CellContentClick

    End Sub

    ''' <summary>
    ''' With one row selected, shows its content and its set time split into year, month, day, hour,
    ''' minute and second parts. With several selected, shows the count.
    ''' </summary>
    Private Sub grdAlarm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAlarm.MouseUp
        Try
            Dim RowCnt As Integer = grdAlarm.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If RowCnt < 1 Then
                Lbl내용.Text = ""
                Lbl설정시간.Text = ""
                Exit Sub
            End If

            If RowCnt = 1 Then
                Lbl내용.Text = grdAlarm.Item(1, grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
                Dim str시간 As String = grdAlarm.Item(3, grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
                If str시간 = "" Then
                    Lbl설정시간.Text = ""
                Else
                    Lbl설정시간.Text = Mid(str시간, 1, 4) & "년 " & Mid(str시간, 5, 2) & "월 " & Mid(str시간, 7, 2) & "일 " & Mid(str시간, 9, 2) & "시 " & Mid(str시간, 11, 2) & "분 " & Mid(str시간, 13, 2) & "초"
                End If
            ElseIf RowCnt > 1 Then
                Lbl내용.Text = ""
                Lbl설정시간.Text = RowCnt & "개의 항목이 선택되었습니다."
            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Snoozes the selected rows by the chosen delay, writes the new time to the database, removes
    ''' those rows, refreshes frmMain's list, and closes this form when the grid is empty.
    ''' </summary>
    Private Sub btn연기확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn연기확인.Click
        Try
            Dim iRowCount As Integer = grdAlarm.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If iRowCount < 1 Then
                MsgBox("선택된 항목이 없습니다.")
                Exit Sub
            End If

            Dim int알람분 As Int16
            Dim sel_id As String
            Dim Int_row As Int16
            Dim str알람시간 As String

            If iRowCount = 1 Then
                Select Case cmbAlarmDelay.SelectedIndex
                    Case 0
                        int알람분 = 5
                    Case 1
                        int알람분 = 10
                    Case 2
                        int알람분 = 15
                    Case 3
                        int알람분 = 30
                    Case 4
                        int알람분 = 60
                    Case 5
                        int알람분 = 120
                    Case 6
                        int알람분 = 240
                    Case 7
                        int알람분 = 480
                    Case 8
                        int알람분 = 720
                    Case 9
                        int알람분 = 1440
                    Case 10
                        int알람분 = 2880
                    ' A value typed into the combo box has no index and is read as a number of
                    ' minutes with Val.
                    Case Else
                        int알람분 = Val(cmbAlarmDelay.Text)
                End Select
                str알람시간 = fun알람시간계산(int알람분)
                Int_row = grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                sel_id = grdAlarm.Item(0, Int_row).Value
                If Db_Open_Plag = False Then DbOpen()

                Dim 실행sql As String
                Dim aff_count As Integer

                ' "일정" rows update T_HalAlarm by id. "매일의알람" rows either update an existing delay
                ' row (type2 "9") or insert a new one that stores the id as the daily alarm code
                ' and keeps the original set time. Rows of any other type are still removed from
                ' the grid.
                If grdAlarm.Item(5, Int_row).Value = "일정" Then
                    실행sql = "Update T_HalAlarm set f_알람시간 = '" & str알람시간 & "'where str(f_id) = '" & Str(sel_id) & "'"
                    aff_count = db.ExecuteNonQuery(실행sql)
                ElseIf grdAlarm.Item(5, Int_row).Value = "매일의알람" Then

                    If grdAlarm.Item(6, Int_row).Value = "9" Then
                        실행sql = "Update T_Mailalarmdelay set f_알람시간 = '" & str알람시간 & "'where str(f_id) = '" & Str(sel_id) & "'"
                        aff_count = db.ExecuteNonQuery(실행sql)
                    Else
                        실행sql = "insert into T_Mailalarmdelay (f_매일알람코드, f_알람시간, f_설정시간)" & "values ('" & Replace(sel_id, "'", "''") & "','" & str알람시간 & "','" & Replace(grdAlarm.Item(3, Int_row).Value & "", "'", "''") & "')"
                        aff_count = db.ExecuteNonQuery(실행sql)
                    End If
                End If
                grdAlarm.Rows.RemoveAt(Int_row)
            ElseIf iRowCount > 1 Then
                Dim i As Int16

                Dim int첫줄 As Int16 = grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                ' The end index is evaluated once, and each pass either removes the row at int첫줄,
                ' so the next row slides into that index, or steps past it. Example: rows 2 and 4
                ' selected gives pass one removing row 2, pass two skipping the old row 3 now at
                ' 2, and pass three removing the old row 4 now at 3.
                For i = int첫줄 To grdAlarm.Rows.GetLastRow(DataGridViewElementStates.Selected)
                    Select Case cmbAlarmDelay.SelectedIndex
                        Case 0
                            int알람분 = 5
                        Case 1
                            int알람분 = 10
                        Case 2
                            int알람분 = 15
                        Case 3
                            int알람분 = 30
                        Case 4
                            int알람분 = 60
                        Case 5
                            int알람분 = 120
                        Case 6
                            int알람분 = 240
                        Case 7
                            int알람분 = 480
                        Case 8
                            int알람분 = 720
                        Case 9
                            int알람분 = 1440
                        Case 10
                            int알람분 = 2880
                        Case Else
                            int알람분 = Val(cmbAlarmDelay.Text)
                    End Select

                    If Db_Open_Plag = False Then DbOpen()

                    str알람시간 = fun알람시간계산(int알람분)
                    sel_id = grdAlarm.Item(0, int첫줄).Value
                    If Not grdAlarm.Rows(int첫줄).Selected Then
                        int첫줄 = int첫줄 + 1
                    ElseIf grdAlarm.Item(5, int첫줄).Value = "일정" Then
                        Dim 실행sql As String
                        Dim aff_count As Integer

                        실행sql = "Update T_HalAlarm set f_알람시간 = '" & str알람시간 & "'where str(f_id) = '" & Str(sel_id) & "'"
                        aff_count = db.ExecuteNonQuery(실행sql)
                        grdAlarm.Rows.RemoveAt(int첫줄)
                    ElseIf grdAlarm.Item(5, int첫줄).Value = "매일의알람" Then
                        Dim 실행sql As String
                        Dim aff_count As Integer

                        If grdAlarm.Item(6, int첫줄).Value = "9" Then
                            실행sql = "Update T_Mailalarmdelay set f_알람시간 = '" & str알람시간 & "'where str(f_id) = '" & Str(sel_id) & "'"
                            aff_count = db.ExecuteNonQuery(실행sql)
                        Else
                            실행sql = "insert into T_Mailalarmdelay (f_매일알람코드, f_알람시간, f_설정시간)" & "values ('" & Replace(sel_id, "'", "''") & "','" & str알람시간 & "','" & Replace(grdAlarm.Item(3, int첫줄).Value & "", "'", "''") & "')"
                            aff_count = db.ExecuteNonQuery(실행sql)
                        End If

                        grdAlarm.Rows.RemoveAt(int첫줄)
                    Else
                        int첫줄 = int첫줄 + 1
                    End If

                Next

            End If

            ' Refreshes the main form's alarm list so it shows the snoozed times.
            frmMain.grd오늘알람조회()
            If grdAlarm.RowCount.ToString = 0 Then
                Me.Close()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


    ''' <summary>
    ''' Uses the Dtp알람계산 picker as scratch space: now, truncated to whole seconds, plus mm2 minutes
    ''' ("n" is DateAdd's minute unit). The result is in the fixed-width form that Alarm몇분전 parses.
    ''' Example: 23:50:00 plus 15 rolls to the next day with time part 000500.
    ''' </summary>
    Function fun알람시간계산(ByVal mm2 As Integer) As String  'mm2=연기시간
        Dtp알람계산.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
        Dtp알람계산.Value = DateAndTime.DateAdd("n", mm2, Dtp알람계산.Value)
        fun알람시간계산 = Format(Dtp알람계산.Value.Year, "0000") & _
                          Format(Dtp알람계산.Value.Month, "00") & _
                          Format(Dtp알람계산.Value.Day, "00") & _
                          Format(Dtp알람계산.Value.Hour, "00") & _
                          Format(Dtp알람계산.Value.Minute, "00") & _
                          Format(Dtp알람계산.Value.Second, "00")
    End Function

    ''' <summary>
    ''' Dismisses the selected rows from this form only, with no database change, and closes the
    ''' form once nothing is left.
    ''' </summary>
    Private Sub btnOneOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOneOk.Click
        Try
            Dim iRowCount As Integer = grdAlarm.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If iRowCount < 1 Then
                MsgBox("선택된 항목이 없습니다.")
                Exit Sub
            End If

            If iRowCount = 1 Then
                Dim 한줄 As Int16 = grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                grdAlarm.Rows.RemoveAt(한줄)
            ElseIf iRowCount > 1 Then
                Dim i As Int16
                Dim int첫줄 As Int16 = grdAlarm.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' Walks the first-to-last span and removes only the selected rows.
                ' Each removal moves the next row up into that index.
                For i = int첫줄 To grdAlarm.Rows.GetLastRow(DataGridViewElementStates.Selected)
                    If grdAlarm.Rows(int첫줄).Selected Then
                        grdAlarm.Rows.RemoveAt(int첫줄)
                    Else
                        int첫줄 = int첫줄 + 1
                    End If
                Next
            End If

            If grdAlarm.RowCount.ToString = 0 Then
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Removes every row by repeatedly deleting index 0, since each removal shifts the rest up,
    ''' then closes the form.
    ''' </summary>
    Private Sub btnAllOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOk.Click
        Try
            If grdAlarm.RowCount.ToString = 0 Then
                Me.Close()
            End If
            For i As Int16 = 0 To grdAlarm.RowCount.ToString - 1
                grdAlarm.Rows.RemoveAt(0)
            Next
            If grdAlarm.RowCount.ToString = 0 Then
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the position only in the Normal window state, so minimizing or maximizing never
    ''' overwrites the stored location.
    ''' </summary>
    Private Sub frmAlarm_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If FrmLd_plag = False Then Exit Sub

        Select Case Me.WindowState
            Case FormWindowState.Minimized
                Exit Select
            Case FormWindowState.Maximized
                Exit Select
            Case FormWindowState.Normal
                WriteIni(IniFileName, "fsched", "AlarmPoX", Me.Location.X)
                WriteIni(IniFileName, "fsched", "AlarmPoY", Me.Location.Y)
        End Select
    End Sub
End Class
