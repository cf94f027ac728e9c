' Arranges the monthly form's side panel and handles the day-memo and month-memo menu commands.
' MonthLeftSort gathers the memo, to-do and category sections whose check boxes are ticked, nests
' as many split containers under spcMonth2 as it needs, and docks each header-and-body pair into
' its own pane; it reloads each section's data only once frmload_plag is set. The check box
' handler calls MonthLeftSort and then saves the ticked states with WriteIni. The menu handlers
' open the shared frmDayMemo or frmPrint in day or month mode, or move the current day's or
' month's memo to the bin and re-query it. Memo rows are keyed by zero-padded date strings built
' from DtpMdate, and an f_삭제여부 value of '0' marks a live row.
Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    Sub MonthLeftSort()
        ' Counts the ticked sections; it is both the size of pnlcontroll's second dimension and
        ' the key of the Select Case below.
        Dim panel_val As Short = 0
        ''동적으로 판넬 및 그리드 위치변경 비쥬얼비식 스튜디어 2010 이상부터 형식을 지원함

        Dim pnlcontroll(1, 0) As System.Windows.Forms.Control

        Try

            ' Everything is hidden first so that only the sections re-added below become visible
            ' again.
            pnlDayMemo.Visible = False
            txtDayMemo.Visible = False
            pnlMonthMemo.Visible = False
            txtMonthMemo.Visible = False
            pnlTodo.Visible = False
            GrdTodo.Visible = False
            pnlCategoryiLjung.Visible = False
            GrdCategoryiLjung.Visible = False
            pnlCategoryHoliday.Visible = False
            GrdCategoryHoliday.Visible = False

            ' Emptying these panes detaches the nested split containers and section controls from
            ' their old parents, so each call rebuilds the layout from scratch and no control is
            ' left under a pane it no longer belongs to.
            spcMonth2.Panel2.Controls.Clear()
            spcMonth3.Panel2.Controls.Clear()
            spcMonth4.Panel2.Controls.Clear()
            spcMonth5.Panel2.Controls.Clear()
            spcMonth6.Panel2.Controls.Clear()
            spcMonth3.Visible = False
            spcMonth4.Visible = False
            spcMonth5.Visible = False
            spcMonth6.Visible = False

            ' Sections are appended in a fixed order (day memo, month memo, to-do, then the two
            ' category grids), so that is their top-to-bottom order for whatever subset is ticked.
            If chkDayMemo.Checked = True Then
                panel_val = panel_val + 1
                ReDim Preserve pnlcontroll(1, panel_val - 1)
                pnlcontroll(0, panel_val - 1) = pnlDayMemo
                pnlcontroll(1, panel_val - 1) = txtDayMemo
                pnlDayMemo.Visible = True
                txtDayMemo.Visible = True
                ' Data is queried only after the form has finished loading; calls made during
                ' startup only lay out the controls.
                If frmload_plag = True Then DayMemoQuery()


            End If

            If chkMonthMemo.Checked = True Then
                panel_val = panel_val + 1
                ReDim Preserve pnlcontroll(1, panel_val - 1)
                pnlcontroll(0, panel_val - 1) = pnlMonthMemo
                pnlcontroll(1, panel_val - 1) = txtMonthMemo
                pnlMonthMemo.Visible = True
                txtMonthMemo.Visible = True
                If frmload_plag = True Then MonthMemo조회()
            End If

            If chkTodo.Checked = True Then
                panel_val = panel_val + 1
                ReDim Preserve pnlcontroll(1, panel_val - 1)
                pnlcontroll(0, panel_val - 1) = pnlTodo
                pnlcontroll(1, panel_val - 1) = GrdTodo
                pnlTodo.Visible = True
                GrdTodo.Visible = True
                If frmload_plag = True Then GrdTodoQuery()
            End If

            If chkCategoryiLjung.Checked = True Then
                panel_val = panel_val + 1
                ReDim Preserve pnlcontroll(1, panel_val - 1)
                pnlcontroll(0, panel_val - 1) = pnlCategoryiLjung
                pnlcontroll(1, panel_val - 1) = GrdCategoryiLjung
                pnlCategoryiLjung.Visible = True
                GrdCategoryiLjung.Visible = True
                ' Both category grids are reloaded whenever either category section is shown.
                If frmload_plag = True Then
                    GrdCategoryiLjungView()
                    GrdCategoryHolidayView()
                End If
            End If

            If chkCategoriHoliday.Checked = True Then
                panel_val = panel_val + 1
                ReDim Preserve pnlcontroll(1, panel_val - 1)
                pnlcontroll(0, panel_val - 1) = pnlCategoryHoliday
                pnlcontroll(1, panel_val - 1) = GrdCategoryHoliday
                pnlCategoryHoliday.Visible = True
                GrdCategoryHoliday.Visible = True
                If frmload_plag = True Then
                    GrdCategoryiLjungView()
                    GrdCategoryHolidayView()
                End If
            End If

            ' With nothing ticked the panes stay empty and the column-width adjustment at the end
            ' is skipped.
            If panel_val = 0 Then
                Exit Sub
            End If

            ' Each extra section nests one more split container into the previous container's
            ' Panel2. The splitter fractions (50; 33/50; 25/33/50; 20/25/33/50) give each section
            ' roughly an equal share of the height.
            Select Case panel_val
                Case 1
                    spcMonth2.Panel2.Controls.Add(pnlcontroll(0, 0))
                    spcMonth2.Panel2.Controls.Add(pnlcontroll(1, 0))
                    ' Docking is applied in reverse z-order, so bringing the body to the front
                    ' makes it dock last and fill the space left below the top-docked header.
                    pnlcontroll(0, 0).Dock = DockStyle.Top
                    pnlcontroll(1, 0).BringToFront()
                    pnlcontroll(1, 0).Dock = DockStyle.Fill
                Case 2
                    ''20130118
                    spcMonth3.Visible = True
                    spcMonth2.Panel2.Controls.Add(spcMonth3)
                    spcMonth3.Dock = DockStyle.Fill
                    ' The / operator yields a Double that is converted to Integer on assignment; a
                    ' 400-pixel container puts the splitter at 200.
                    spcMonth3.SplitterDistance = spcMonth3.Height * 50 / 100

                    spcMonth3.Panel1.Controls.Add(pnlcontroll(0, 0))
                    spcMonth3.Panel1.Controls.Add(pnlcontroll(1, 0))
                    spcMonth3.Panel2.Controls.Add(pnlcontroll(0, 1))
                    spcMonth3.Panel2.Controls.Add(pnlcontroll(1, 1))
                    pnlcontroll(0, 0).Dock = DockStyle.Top
                    pnlcontroll(1, 0).BringToFront()
                    pnlcontroll(1, 0).Dock = DockStyle.Fill
                    pnlcontroll(0, 1).Dock = DockStyle.Top
                    pnlcontroll(1, 1).BringToFront()
                    pnlcontroll(1, 1).Dock = DockStyle.Fill
                Case 3
                    '20130118
                    spcMonth3.Visible = True
                    spcMonth4.Visible = True

                    spcMonth2.Panel2.Controls.Add(spcMonth3)
                    spcMonth3.Panel2.Controls.Add(spcMonth4)
                    spcMonth3.Dock = DockStyle.Fill
                    spcMonth4.Dock = DockStyle.Fill
                    ' With a 600-pixel spcMonth3, the first pane gets 600*33/100 = 198 pixels.
                    ' spcMonth4 fills the remainder and splits it in half, so each of the three
                    ' sections gets about a third.
                    spcMonth3.SplitterDistance = spcMonth3.Height * 33 / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * 50 / 100

                    spcMonth3.Panel1.Controls.Add(pnlcontroll(0, 0))
                    spcMonth3.Panel1.Controls.Add(pnlcontroll(1, 0))
                    spcMonth4.Panel1.Controls.Add(pnlcontroll(0, 1))
                    spcMonth4.Panel1.Controls.Add(pnlcontroll(1, 1))
                    spcMonth4.Panel2.Controls.Add(pnlcontroll(0, 2))
                    spcMonth4.Panel2.Controls.Add(pnlcontroll(1, 2))
                    pnlcontroll(0, 0).Dock = DockStyle.Top
                    pnlcontroll(1, 0).BringToFront()
                    pnlcontroll(1, 0).Dock = DockStyle.Fill
                    pnlcontroll(0, 1).Dock = DockStyle.Top
                    pnlcontroll(1, 1).BringToFront()
                    pnlcontroll(1, 1).Dock = DockStyle.Fill
                    pnlcontroll(0, 2).Dock = DockStyle.Top
                    pnlcontroll(1, 2).BringToFront()
                    pnlcontroll(1, 2).Dock = DockStyle.Fill

                Case 4
                    spcMonth3.Visible = True
                    spcMonth4.Visible = True
                    spcMonth5.Visible = True

                    spcMonth2.Panel2.Controls.Add(spcMonth3)
                    spcMonth3.Panel2.Controls.Add(spcMonth4)
                    spcMonth4.Panel2.Controls.Add(spcMonth5)
                    spcMonth3.Dock = DockStyle.Fill
                    spcMonth4.Dock = DockStyle.Fill
                    spcMonth5.Dock = DockStyle.Fill
                    ' Same scheme for four sections: 25% on top, then 33% of the rest, then half
                    ' of what remains.
                    spcMonth3.SplitterDistance = spcMonth3.Height * 25 / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * 33 / 100
                    spcMonth5.SplitterDistance = spcMonth5.Height * 50 / 100

                    spcMonth3.Panel1.Controls.Add(pnlcontroll(0, 0))
                    spcMonth3.Panel1.Controls.Add(pnlcontroll(1, 0))
                    spcMonth4.Panel1.Controls.Add(pnlcontroll(0, 1))
                    spcMonth4.Panel1.Controls.Add(pnlcontroll(1, 1))
                    spcMonth5.Panel1.Controls.Add(pnlcontroll(0, 2))
                    spcMonth5.Panel1.Controls.Add(pnlcontroll(1, 2))
                    spcMonth5.Panel2.Controls.Add(pnlcontroll(0, 3))
                    spcMonth5.Panel2.Controls.Add(pnlcontroll(1, 3))

                    pnlcontroll(0, 0).Dock = DockStyle.Top
                    pnlcontroll(1, 0).BringToFront()
                    pnlcontroll(1, 0).Dock = DockStyle.Fill
                    pnlcontroll(0, 1).Dock = DockStyle.Top
                    pnlcontroll(1, 1).BringToFront()
                    pnlcontroll(1, 1).Dock = DockStyle.Fill
                    pnlcontroll(0, 2).Dock = DockStyle.Top
                    pnlcontroll(1, 2).BringToFront()
                    pnlcontroll(1, 2).Dock = DockStyle.Fill
                    pnlcontroll(0, 3).Dock = DockStyle.Top
                    pnlcontroll(1, 3).BringToFront()
                    pnlcontroll(1, 3).Dock = DockStyle.Fill
                Case 5
                    '20130118
                    spcMonth3.Visible = True
                    spcMonth4.Visible = True
                    spcMonth5.Visible = True
                    spcMonth6.Visible = True
                    spcMonth2.Panel2.Controls.Add(spcMonth3)
                    spcMonth3.Panel2.Controls.Add(spcMonth4)
                    spcMonth4.Panel2.Controls.Add(spcMonth5)
                    spcMonth5.Panel2.Controls.Add(spcMonth6)
                    spcMonth3.Dock = DockStyle.Fill
                    spcMonth4.Dock = DockStyle.Fill
                    spcMonth5.Dock = DockStyle.Fill
                    spcMonth6.Dock = DockStyle.Fill
                    ' For five sections, a 500-pixel spcMonth3 gives 100 pixels to the first pane;
                    ' the remainder is split again at 25%, 33% and 50%.
                    spcMonth3.SplitterDistance = spcMonth3.Height * 20 / 100
                    spcMonth4.SplitterDistance = spcMonth4.Height * 25 / 100
                    spcMonth5.SplitterDistance = spcMonth5.Height * 33 / 100
                    spcMonth6.SplitterDistance = spcMonth6.Height * 50 / 100

                    spcMonth3.Panel1.Controls.Add(pnlcontroll(0, 0))
                    spcMonth3.Panel1.Controls.Add(pnlcontroll(1, 0))
                    spcMonth4.Panel1.Controls.Add(pnlcontroll(0, 1))
                    spcMonth4.Panel1.Controls.Add(pnlcontroll(1, 1))
                    spcMonth5.Panel1.Controls.Add(pnlcontroll(0, 2))
                    spcMonth5.Panel1.Controls.Add(pnlcontroll(1, 2))
                    spcMonth6.Panel1.Controls.Add(pnlcontroll(0, 3))
                    spcMonth6.Panel1.Controls.Add(pnlcontroll(1, 3))
                    spcMonth6.Panel2.Controls.Add(pnlcontroll(0, 4))
                    spcMonth6.Panel2.Controls.Add(pnlcontroll(1, 4))

                    pnlcontroll(0, 0).Dock = DockStyle.Top
                    pnlcontroll(1, 0).BringToFront()
                    pnlcontroll(1, 0).Dock = DockStyle.Fill
                    pnlcontroll(0, 1).Dock = DockStyle.Top
                    pnlcontroll(1, 1).BringToFront()
                    pnlcontroll(1, 1).Dock = DockStyle.Fill
                    pnlcontroll(0, 2).Dock = DockStyle.Top
                    pnlcontroll(1, 2).BringToFront()
                    pnlcontroll(1, 2).Dock = DockStyle.Fill
                    pnlcontroll(0, 3).Dock = DockStyle.Top
                    pnlcontroll(1, 3).BringToFront()
                    pnlcontroll(1, 3).Dock = DockStyle.Fill
                    pnlcontroll(0, 4).Dock = DockStyle.Top
                    pnlcontroll(1, 4).BringToFront()
                    pnlcontroll(1, 4).Dock = DockStyle.Fill

            End Select

            ' Stretches the named column to the full grid width; this runs even for grids whose
            ' sections are hidden.
            GrdTodo.Columns(1).Width = GrdTodo.Width
            GrdCategoryiLjung.Columns(3).Width = GrdCategoryiLjung.Width
            GrdCategoryHoliday.Columns(3).Width = GrdCategoryHoliday.Width
        Catch ex As Exception
            ' Shows the full exception text, including the stack trace, rather than only the
            ' message.
            MsgBox(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Shared by all five section check boxes. With the default AutoCheck, the box has already
    ''' toggled when Click fires, so Checked holds the new state.
    ''' </summary>
    Private Sub chkDayMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                        Handles chkDayMemo.Click, _
                                                                                chkMonthMemo.Click, _
                                                                                chkTodo.Click, _
                                                                                chkCategoryiLjung.Click, _
                                                                                chkCategoriHoliday.Click

        ' Unticking the last remaining section is undone by re-ticking the box that was clicked,
        ' so at least one section always stays visible.
        If chkDayMemo.Checked = False And _
                  chkMonthMemo.Checked = False And _
                  chkTodo.Checked = False And _
                  chkCategoryiLjung.Checked = False And _
                  chkCategoriHoliday.Checked = False Then
            MsgBox("하나이상은 선택되어야 합니다.")
            Dim chk As CheckBox

            ' The assignment relies on an implicit conversion; it works because only check boxes
            ' are wired to this handler.
            chk = sender
            chk.Checked = True
        End If
        ' The layout is rebuilt first. All five states are then written to the fsched section of
        ' IniFileName, including a box that was just re-ticked.
        MonthLeftSort()
        WriteIni(IniFileName, "fsched", "blnMonthDayMemo", chkDayMemo.Checked)
        WriteIni(IniFileName, "fsched", "blnMonthMonthMemo", chkMonthMemo.Checked)
        WriteIni(IniFileName, "fsched", "blnMonthTodo", chkTodo.Checked)
        WriteIni(IniFileName, "fsched", "blnMonthCategoryiLjung", chkCategoryiLjung.Checked)
        WriteIni(IniFileName, "fsched", "blnMonthCategoryHoliday", chkCategoriHoliday.Checked)
    End Sub

    Private Sub MnuLunarView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLunarView.Click
        ' The calendar is redrawn only after the form has loaded; the menu's Checked state is
        ' saved to the INI file either way.
        If frmload_plag = True Then
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
        End If

        WriteIni(IniFileName, "fsched", "bln월간음력표시", MnuLunarView.Checked)
    End Sub

    Private Sub MnuTimeView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTimeView.Click
        If frmload_plag = True Then
            Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)
        End If
        ' Opens the database connection on first use, if it is not already open.
        If Db_Open_Plag = False Then DbOpen()
        Dim chk As String
        ' The setting is stored as '1' or '0'. The UPDATE has no WHERE clause, so every T_Option
        ' row receives the value.
        chk = IIf(MnuTimeView.Checked = True, "1", "0")

        Dim Strsql As String = "Update T_Option set f_월간시간표시 = '" & chk & "'"
        Dim Update_check As Integer = db.ExecuteNonQuery(Strsql)

    End Sub

    ''' <summary>
    ''' Also fires when the day memo box is double-clicked. frmDayMemo serves both memo kinds and
    ''' its caption tells them apart, so an instance already open in month mode is only brought
    ''' forward, with a warning, rather than reopened.
    ''' </summary>
    Private Sub Mnu일메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모추가.Click, txtDayMemo.DoubleClick
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "일메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            ' Opens the memo form owned by this form, passing the mode text and the selected date.
            frmDayMemo.Show(Me, "일메모", DtpMdate.Value.Date)
        End If

    End Sub

    ''' <summary>
    ''' Loads the live memo for DtpMdate's day into txtDayMemo, or clears the box when there is
    ''' none, and relabels the section header with the month and day.
    ''' </summary>
    Sub DayMemoQuery()
        Dim dr As OleDb.OleDbDataReader = Nothing
        Dim StrSql As String
        Dim row As Object

        Try
            ' Single-digit months and days get a leading zero, so the key is always eight
            ' characters long and matches the f_년월일 format.
            Dim p_day As String = Format(DtpMdate.Value.Year, "0000") & _
                                  Format(DtpMdate.Value.Month, "00") & _
                                  Format(DtpMdate.Value.Day, "00")

            If Db_Open_Plag = False Then DbOpen()

            lblDayMe.Text = "일메모 (" & DtpMdate.Value.Month & "월 " & DtpMdate.Value.Day & "일)"

            ' Rows whose f_삭제여부 holds a bin timestamp instead of '0' are excluded, so binned memos
            ' drop out of the view.
            StrSql = "Select f_일메모 from T_Daymemo where f_년월일 = '" & p_day & "'" & _
                     " and f_삭제여부 = '0'"
            dr = db.ExecuteReader2(StrSql)
            ' Only the first matching row is read.
            If dr.Read Then
                ' Bare line feeds are turned into CR/LF so the multiline TextBox shows the stored
                ' line breaks.
                row = Replace(dr.Item("f_일메모"), vbLf, vbCrLf)
                txtDayMemo.Text = row
            Else
                txtDayMemo.Text = ""
            End If

            ' The tooltip shows the memo text after it passes through SetWidth with the text box's
            ' font.
            ToolTipGita.SetToolTip(txtDayMemo, SetWidth(txtDayMemo.Text, txtDayMemo.Font, 630, "월별화면"))
            dr.Close()
            ' Puts the caret at the start with nothing selected after each refresh.
            txtDayMemo.SelectionStart = 0
            txtDayMemo.SelectionLength = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            ' Closes the reader when an exception skipped the Close call above.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try

    End Sub

    Private Sub Mnu월메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모추가.Click
        ' Mirrors the day memo handler, but treats an instance with the month caption as the
        ' match; the same warning text is shown in both handlers.
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            frmDayMemo.Show(Me, "월메모", DtpMdate.Value.Date)
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected month's memo to the bin after a Yes/No confirmation, then reloads the
    ''' month memo section.
    ''' </summary>
    Private Sub Mnu월메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모삭제.Click
        Try
            Dim p_day As String
            Dim Strsql As String
            Dim Update_check As Integer
            Dim msgstr As String
            Dim dial As MsgBoxResult

            msgstr = "월메모를 휴지통에 버리겠습니까?"
            ' The month key is yyyyMM only, so the UPDATE hits every row for that month not yet
            ' in the bin.
            p_day = Format(DtpMdate.Value.Year, "0000") & _
                    Format(DtpMdate.Value.Month, "00")

            ' Nothing is changed unless the user answers Yes.
            dial = MsgBox(msgstr, vbQuestion + vbYesNo, "삭제")

            If dial = vbYes Then
                If Db_Open_Plag = False Then DbOpen()
                ' The bin marker is the current time as yyyyMMddHHmmss, a 14-digit string; once
                ' written, the row no longer matches the live value '0'.
                Dim my_day As String = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                Strsql = "Update T_Monthmemo set f_삭제여부 = '" & my_day & "'" & _
                         "where f_년월 = '" & p_day & "' and f_삭제여부 = '0'"

                Update_check = db.ExecuteNonQuery(Strsql)

                ' Re-querying refreshes the month memo section so the binned memo disappears.
                MonthMemo조회()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Mnu월메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모인쇄.Click
        ' Opens the print form modally in month memo mode for the selected date.
        frmPrint.ShowDialog(Me, "월메모", DtpMdate.Value.Date)
    End Sub

    ''' <summary>
    ''' Moves the selected day's memo to the bin after a Yes/No confirmation. The key includes the
    ''' day, so only that day's live rows are marked.
    ''' </summary>
    Private Sub Mnu일메모삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모삭제.Click
        Try
            Dim p_day As String
            Dim Strsql As String
            Dim Update_check As Integer
            Dim msgstr As String
            Dim dial As MsgBoxResult

            msgstr = "일메모를 휴지통에 버리겠습니까?"
            p_day = Format(DtpMdate.Value.Year, "0000") & _
                    Format(DtpMdate.Value.Month, "00") & _
                    Format(DtpMdate.Value.Day, "00")

            dial = MsgBox(msgstr, vbQuestion + vbYesNo, "삭제")

            If dial = vbYes Then
                If Db_Open_Plag = False Then DbOpen()
                ' Uses the same 14-digit timestamp format as the month memo bin marker.
                Dim my_day As String = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

                Strsql = "Update T_Daymemo set f_삭제여부 = '" & my_day & "'" & _
                         "where f_년월일 = '" & p_day & "' and f_삭제여부 = '0'"

                Update_check = db.ExecuteNonQuery(Strsql)

                ' Reloads txtDayMemo, which comes back empty once the row is marked.
                DayMemoQuery()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Mnu일메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일메모인쇄.Click
        ' Opens the print form modally in day memo mode for the selected date.
        frmPrint.ShowDialog(Me, "일메모", DtpMdate.Value.Date)
    End Sub


End Class
