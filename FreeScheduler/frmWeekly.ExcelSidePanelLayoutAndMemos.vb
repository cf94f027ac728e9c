' Lays out and fills the weekly form's side panels, and exports the week to Excel. MonthLeftSort
' rebuilds the side area from five checkboxes: it stacks the chosen header/content pairs in a
' chain of nested SplitContainers and reloads their data once frmload_plag is set. The checkbox
' handler calls it and saves the choices to the INI file. The Excel export copies a template,
' opens it through late-bound COM and writes each DataGridView in MytableLayoutPanel into cells
' placed by the grid's Tag. The memo handlers share one frmDayMemo window between day and month
' modes, and take the selected date from WeekCalen.Tag as an eight-character yyyymmdd string.
Option Explicit On

Imports System.IO

Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the template over the report file, then fills the first sheet from the grids while
    ''' Excel is hidden. At the end Excel is shown with the workbook left open for the user. The
    ''' outer Try catches anything outside the two inner blocks.
    ''' </summary>
    Private Sub MnuExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExcel.Click
        Try
            Dim copy_file As String = My.Application.Info.DirectoryPath & "\rptmonthxls.rpt"
            Dim move_file As String = My.Application.Info.DirectoryPath & "\report\주간보기.xls"

            Try
                ' Overwrite is True, so each export starts from a fresh copy of the template.
                System.IO.File.Copy(copy_file, move_file, True)

            Catch ex As Exception
                ' A failed copy is reported and the export stops, so the earlier sheet is not
                ' reused.
                MsgBox(ex.ToString())
                Exit Sub

            End Try

            ' Declared without As, so these are Object and every Excel call below is late bound
            ' through COM; this needs Option Strict Off.
            Dim oXL, oWB, oWSs, oWS, range

            'create an Excel application
            Try
                oXL = CreateObject("excel.application")
                oWB = oXL.Workbooks
                oWSs = oWB
                oWSs = oWB.open(move_file)
                oWS = oWSs.Worksheets.Item(1)

                ' Kept hidden while cells are written so the user does not watch the sheet fill;
                ' it is made visible after the loop.
                oXL.Visible = False

                Dim row As Integer
                row = 1
                Dim col As Integer
                col = 0
                oWS.Cells(1, 1) = "주간일정"

                Dim ctl As Control
                Dim StCol As Short, StRow As Short
                ' Only DataGridView children are exported, in the panel's control order; other
                ' controls are skipped.
                For Each ctl In MytableLayoutPanel.Controls
                    If TypeOf (ctl) Is DataGridView Then

                        Dim oGrdView As DataGridView
                        oGrdView = CType(ctl, DataGridView)

                        ' Xl위치할당 derives StCol and StRow from the grid's Tag. StCol goes into the
                        ' row position of Cells and StRow into the column position, so StCol + 1
                        ' is the cell below and StRow + 1 is the cell to the right.
                        Xl위치할당(CStr(oGrdView.Tag), StCol, StRow)
                        For i As Integer = 0 To oGrdView.RowCount - 1
                            If i = 0 Then
                                ' Grid row 0 is treated as a heading: characters 7 and 8 of column
                                ' 5 go into the anchor cell, so an eight-character value ending in
                                ' "15" writes "15".
                                oWS.Cells(StCol, StRow) = Mid(CStr(oGrdView.Item(5, i).Value), 7, 2)  '날자짜
                                ' When the trimmed column 1 text ends with ")", its last seven
                                ' characters go into the cell to the right; otherwise that cell is
                                ' left untouched.
                                If Microsoft.VisualBasic.Right(Trim(CStr(oGrdView.Item(1, i).Value)), 1) = ")" Then
                                    oWS.Cells(StCol, StRow + 1) = Microsoft.VisualBasic.Right(Trim(CStr(oGrdView.Item(1, i).Value)), 7)
                                End If
                            ElseIf i = 1 Then
                                ' Every row from 1 onward lands in the one cell below the anchor,
                                ' each prefixed with "▶".
                                oWS.Cells(StCol + 1, StRow) = "▶" & Replace(CStr(oGrdView.Item(1, i).Value), vbCr, "")
                            Else
                                ' Later rows are appended to that cell's current value after
                                ' Chr(10), Excel's in-cell line break, and carriage returns are
                                ' stripped from the text. For example, entry rows a, b, c give
                                ' "▶a" LF "▶b" LF "▶c".
                                oWS.Cells(StCol + 1, StRow) = oWS.Cells(StCol + 1, StRow).value & Chr(10) & "▶" & Replace(CStr(oGrdView.Item(1, i).Value), vbCr, "")
                            End If
                        Next

                    End If

                Next

                oXL.Visible = True

            Catch ex As Exception
                MsgBox(ex.ToString())
                ' oXL stays Nothing if CreateObject failed, so only a started instance is closed.
                ' DisplayAlerts is turned off first so Quit does not stop on a save prompt for the
                ' half-filled workbook.
                If oXL IsNot Nothing Then
                    oXL.DisplayAlerts = False
                    oXL.Quit()
                End If
            End Try

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub MonthLeftSort()
        Dim lngX As Short = 0
        ' Row 0 holds a section's header panel and row 1 its content control. The count runs along
        ' the second dimension because ReDim Preserve can only grow the last dimension.
        Dim Contrl(1, 0) As Control
        Try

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

            ' Clearing each Panel2 detaches the nested splitters and sections placed by the
            ' previous call, so re-running never stacks them twice.
            spcWeekly2.Panel2.Controls.Clear()
            spcWeekly3.Panel2.Controls.Clear()
            spcWeekly4.Panel2.Controls.Clear()
            spcWeekly5.Panel2.Controls.Clear()
            spcWeekly6.Panel2.Controls.Clear()

            spcWeekly3.Visible = False
            spcWeekly4.Visible = False
            spcWeekly5.Visible = False
            spcWeekly6.Visible = False

            If chkDayMemo.Checked = True Then
                lngX = lngX + 1
                ReDim Preserve Contrl(1, lngX - 1)
                Contrl(0, lngX - 1) = pnlDayMemo
                Contrl(1, lngX - 1) = txtDayMemo

                pnlDayMemo.Visible = True
                txtDayMemo.Visible = True
                ' Data is loaded only once frmload_plag is True; before that, only the layout is
                ' built.
                If frmload_plag = True Then
                    DayMemoQuery()
                End If
            End If

            If chkMonthMemo.Checked = True Then
                lngX = lngX + 1
                ReDim Preserve Contrl(1, lngX - 1)
                Contrl(0, lngX - 1) = pnlMonthMemo
                Contrl(1, lngX - 1) = txtMonthMemo

                pnlMonthMemo.Visible = True
                txtMonthMemo.Visible = True
                If frmload_plag = True Then
                    MonthMemo조회()
                End If
            End If

            If chkTodo.Checked = True Then
                lngX = lngX + 1
                ReDim Preserve Contrl(1, lngX - 1)
                Contrl(0, lngX - 1) = pnlTodo
                Contrl(1, lngX - 1) = GrdTodo

                pnlTodo.Visible = True
                GrdTodo.Visible = True
                If frmload_plag = True Then
                    GrdTodoQuery()
                End If
            End If

            If chkCategoryiLjung.Checked = True Then
                lngX = lngX + 1
                ReDim Preserve Contrl(1, lngX - 1)
                Contrl(0, lngX - 1) = pnlCategoryiLjung
                Contrl(1, lngX - 1) = GrdCategoryiLjung

                pnlCategoryiLjung.Visible = True
                GrdCategoryiLjung.Visible = True
                If frmload_plag = True Then
                    GrdCategoryiLjungView()
                    GrdCategoryHolidayView()
                End If
            End If

            If chkCategoriHoliday.Checked = True Then
                lngX = lngX + 1
                ReDim Preserve Contrl(1, lngX - 1)
                Contrl(0, lngX - 1) = pnlCategoryHoliday
                Contrl(1, lngX - 1) = GrdCategoryHoliday

                pnlCategoryHoliday.Visible = True
                GrdCategoryHoliday.Visible = True
                If frmload_plag = True Then
                    GrdCategoryiLjungView()
                    GrdCategoryHolidayView()
                End If
            End If

            ' Returning here also skips the column width settings at the end.
            If lngX = 0 Then Exit Sub

            Select Case lngX
                ' A single section goes straight into spcWeekly2.Panel2 with no inner splitter.
                Case 1
                    spcWeekly2.Panel2.Controls.Add(Contrl(0, 0))
                    spcWeekly2.Panel2.Controls.Add(Contrl(1, 0))

                    Contrl(0, 0).Dock = DockStyle.Top
                    ' BringToFront puts the content at the front of the z-order, which WinForms
                    ' docks last, so Fill takes only the space left below the Top header. Without
                    ' it, the Fill control could claim the whole panel under the header.
                    Contrl(1, 0).BringToFront()
                    Contrl(1, 0).Dock = DockStyle.Fill

                ' For n sections, n-1 splitters are chained, each one's Panel2 hosting the next;
                ' the last splitter's two panels hold the final two sections.
                Case 2
                    spcWeekly3.Visible = True

                    spcWeekly2.Panel2.Controls.Add(spcWeekly3)
                    spcWeekly3.Dock = DockStyle.Fill
                    ' Half the height goes to each of the two sections; the Double result is
                    ' converted to Integer on assignment.
                    spcWeekly3.SplitterDistance = spcWeekly3.Height * 50 / 100

                    spcWeekly3.Panel1.Controls.Add(Contrl(0, 0))
                    spcWeekly3.Panel1.Controls.Add(Contrl(1, 0))
                    spcWeekly3.Panel2.Controls.Add(Contrl(0, 1))
                    spcWeekly3.Panel2.Controls.Add(Contrl(1, 1))

                    Contrl(0, 0).Dock = DockStyle.Top
                    Contrl(1, 0).BringToFront()
                    Contrl(1, 0).Dock = DockStyle.Fill

                    Contrl(0, 1).Dock = DockStyle.Top
                    Contrl(1, 1).BringToFront()
                    Contrl(1, 1).Dock = DockStyle.Fill
                Case 3
                    spcWeekly3.Visible = True
                    spcWeekly4.Visible = True

                    spcWeekly2.Panel2.Controls.Add(spcWeekly3)
                    spcWeekly3.Panel2.Controls.Add(spcWeekly4)
                    spcWeekly3.Dock = DockStyle.Fill
                    spcWeekly4.Dock = DockStyle.Fill

                    ' Each splitter gives its Panel1 about 1/k of its height, where k is the
                    ' number of sections still to place, so the sections come out about equal.
                    ' With 3 sections in 300 px, spcWeekly3 splits at 300*33/100 = 99, then
                    ' spcWeekly4 halves the remaining part.
                    spcWeekly3.SplitterDistance = spcWeekly3.Height * 33 / 100
                    spcWeekly4.SplitterDistance = spcWeekly4.Height * 50 / 100

                    spcWeekly3.Panel1.Controls.Add(Contrl(0, 0))
                    spcWeekly3.Panel1.Controls.Add(Contrl(1, 0))
                    spcWeekly4.Panel1.Controls.Add(Contrl(0, 1))
                    spcWeekly4.Panel1.Controls.Add(Contrl(1, 1))
                    spcWeekly4.Panel2.Controls.Add(Contrl(0, 2))
                    spcWeekly4.Panel2.Controls.Add(Contrl(1, 2))

                    Contrl(0, 0).Dock = DockStyle.Top
                    Contrl(1, 0).BringToFront()
                    Contrl(1, 0).Dock = DockStyle.Fill

                    Contrl(0, 1).Dock = DockStyle.Top
                    Contrl(1, 1).BringToFront()
                    Contrl(1, 1).Dock = DockStyle.Fill

                    Contrl(0, 2).Dock = DockStyle.Top
                    Contrl(1, 2).BringToFront()
                    Contrl(1, 2).Dock = DockStyle.Fill
                Case 4
                    spcWeekly3.Visible = True
                    spcWeekly4.Visible = True
                    spcWeekly5.Visible = True

                    spcWeekly2.Panel2.Controls.Add(spcWeekly3)
                    spcWeekly3.Panel2.Controls.Add(spcWeekly4)
                    spcWeekly4.Panel2.Controls.Add(spcWeekly5)
                    spcWeekly3.Dock = DockStyle.Fill
                    spcWeekly4.Dock = DockStyle.Fill
                    spcWeekly5.Dock = DockStyle.Fill

                    spcWeekly3.SplitterDistance = spcWeekly3.Height * 25 / 100
                    spcWeekly4.SplitterDistance = spcWeekly4.Height * 33 / 100
                    spcWeekly5.SplitterDistance = spcWeekly5.Height * 50 / 100

                    spcWeekly3.Panel1.Controls.Add(Contrl(0, 0))
                    spcWeekly3.Panel1.Controls.Add(Contrl(1, 0))
                    spcWeekly4.Panel1.Controls.Add(Contrl(0, 1))
                    spcWeekly4.Panel1.Controls.Add(Contrl(1, 1))
                    spcWeekly5.Panel1.Controls.Add(Contrl(0, 2))
                    spcWeekly5.Panel1.Controls.Add(Contrl(1, 2))
                    spcWeekly5.Panel2.Controls.Add(Contrl(0, 3))
                    spcWeekly5.Panel2.Controls.Add(Contrl(1, 3))

                    Contrl(0, 0).Dock = DockStyle.Top
                    Contrl(1, 0).BringToFront()
                    Contrl(1, 0).Dock = DockStyle.Fill

                    Contrl(0, 1).Dock = DockStyle.Top
                    Contrl(1, 1).BringToFront()
                    Contrl(1, 1).Dock = DockStyle.Fill

                    Contrl(0, 2).Dock = DockStyle.Top
                    Contrl(1, 2).BringToFront()
                    Contrl(1, 2).Dock = DockStyle.Fill

                    Contrl(0, 3).Dock = DockStyle.Top
                    Contrl(1, 3).BringToFront()
                    Contrl(1, 3).Dock = DockStyle.Fill

                Case 5
                    spcWeekly3.Visible = True
                    spcWeekly4.Visible = True
                    spcWeekly5.Visible = True
                    spcWeekly6.Visible = True

                    spcWeekly2.Panel2.Controls.Add(spcWeekly3)
                    spcWeekly3.Panel2.Controls.Add(spcWeekly4)
                    spcWeekly4.Panel2.Controls.Add(spcWeekly5)
                    spcWeekly5.Panel2.Controls.Add(spcWeekly6)

                    spcWeekly3.Dock = DockStyle.Fill
                    spcWeekly4.Dock = DockStyle.Fill
                    spcWeekly5.Dock = DockStyle.Fill
                    spcWeekly6.Dock = DockStyle.Fill

                    ' The 20/25/33/50 steps give each of the five sections about a fifth: the
                    ' first takes 20%, the second 25% of the remaining 80%, and so on.
                    spcWeekly3.SplitterDistance = spcWeekly3.Height * 20 / 100
                    spcWeekly4.SplitterDistance = spcWeekly4.Height * 25 / 100
                    spcWeekly5.SplitterDistance = spcWeekly5.Height * 33 / 100
                    spcWeekly6.SplitterDistance = spcWeekly6.Height * 50 / 100

                    spcWeekly3.Panel1.Controls.Add(Contrl(0, 0))
                    spcWeekly3.Panel1.Controls.Add(Contrl(1, 0))
                    spcWeekly4.Panel1.Controls.Add(Contrl(0, 1))
                    spcWeekly4.Panel1.Controls.Add(Contrl(1, 1))
                    spcWeekly5.Panel1.Controls.Add(Contrl(0, 2))
                    spcWeekly5.Panel1.Controls.Add(Contrl(1, 2))
                    spcWeekly6.Panel1.Controls.Add(Contrl(0, 3))
                    spcWeekly6.Panel1.Controls.Add(Contrl(1, 3))
                    spcWeekly6.Panel2.Controls.Add(Contrl(0, 4))
                    spcWeekly6.Panel2.Controls.Add(Contrl(1, 4))

                    Contrl(0, 0).Dock = DockStyle.Top
                    Contrl(1, 0).BringToFront()
                    Contrl(1, 0).Dock = DockStyle.Fill

                    Contrl(0, 1).Dock = DockStyle.Top
                    Contrl(1, 1).BringToFront()
                    Contrl(1, 1).Dock = DockStyle.Fill

                    Contrl(0, 2).Dock = DockStyle.Top
                    Contrl(1, 2).BringToFront()
                    Contrl(1, 2).Dock = DockStyle.Fill

                    Contrl(0, 3).Dock = DockStyle.Top
                    Contrl(1, 3).BringToFront()
                    Contrl(1, 3).Dock = DockStyle.Fill

                    Contrl(0, 4).Dock = DockStyle.Top
                    Contrl(1, 4).BringToFront()
                    Contrl(1, 4).Dock = DockStyle.Fill

            End Select

            ' Runs after docking so the widened column matches the grid's new width. These lines
            ' run even for grids that are hidden.
            GrdTodo.Columns(1).Width = GrdTodo.Width
            GrdCategoryiLjung.Columns(3).Width = GrdCategoryiLjung.Width
            GrdCategoryHoliday.Columns(3).Width = GrdCategoryHoliday.Width

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles all five checkboxes. Checked has already changed when Click fires, so if this click
    ''' unchecked the last one, the sender is re-checked and at least one section stays. The layout
    ''' is then rebuilt and every flag is written, as "True" or "False", to the fsched section of
    ''' the INI file.
    ''' </summary>
    Private Sub chkDayMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCategoriHoliday.Click, chkTodo.Click, chkMonthMemo.Click, chkDayMemo.Click, chkCategoryiLjung.Click
        If chkDayMemo.Checked = False And chkMonthMemo.Checked = False And chkTodo.Checked = False And chkCategoryiLjung.Checked = False And chkCategoriHoliday.Checked = False Then
            MsgBox("하나이상은 선택되어야 합니다.")
            CType(sender, CheckBox).Checked = True
        End If
        Call MonthLeftSort()

        WriteIni(IniFileName, "fsched", "blnMonthDayMemo", CStr(chkDayMemo.Checked))
        WriteIni(IniFileName, "fsched", "blnMonthMonthMemo", CStr(chkMonthMemo.Checked))
        WriteIni(IniFileName, "fsched", "blnMonthTodo", CStr(chkTodo.Checked))
        WriteIni(IniFileName, "fsched", "blnMonthCategoryiLjung", CStr(chkCategoryiLjung.Checked))
        WriteIni(IniFileName, "fsched", "blnMonthCategoryHoliday", CStr(chkCategoriHoliday.Checked))
    End Sub

    Private Sub MnuLunarView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuLunarView.Click
        ' Calender_build is skipped until the form has loaded; the setting is saved either way.
        If frmload_plag = True Then
            Calender_build()
        End If
        WriteIni(IniFileName, "fsched", "bln주간음력표시", CStr(MnuLunarView.Checked))
    End Sub

    Private Sub MnuTimeView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTimeView.Click
        Dim StrTemp As String
        Dim LongTemp As Integer
        Dim StrSql As String
        If frmload_plag = True Then
            Calender_build()
        End If
        If Db_Open_Plag = False Then DbOpen()
        ' Checked becomes "1" or "0", the only values concatenated into the SQL. The UPDATE has no
        ' WHERE, so every row of T_Option gets the value.
        StrTemp = CStr(IIf(MnuTimeView.Checked, "1", "0"))
        StrSql = "Update T_Option set f_주간시간표시 = '" & StrTemp & "'"
        LongTemp = db.ExecuteNonQuery(StrSql)
    End Sub

    ''' <summary>
    ''' Also runs on a double-click in the day memo box. frmDayMemo serves both day and month memos,
    ''' told apart by its Text. If it is already open in either mode, it is activated rather than
    ''' opened again.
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
            Dim dtDay As Date
            ' WeekCalen.Tag is split as characters 1-4, 5-6 and 7-8 and joined with dashes for
            ' CDate. A Tag that doesn't parse makes CDate throw, and this handler has no Try
            ' around it.
            dtDay = CDate(Mid$(CStr(WeekCalen.Tag), 1, 4) & "-" & Mid$(CStr(WeekCalen.Tag), 5, 2) & "-" & Mid$(CStr(WeekCalen.Tag), 7, 2))
            frmDayMemo.Show(Me, "일메모", dtDay)
        End If
    End Sub

    ''' <summary>
    ''' Shows the memo for the date in WeekCalen.Tag and sets the label and tooltip. On any error,
    ''' the reader is closed if still open and the message is shown.
    ''' </summary>
    Public Sub DayMemoQuery()
        Dim RstIn As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            Dim StrTemp As String
            Dim StrTemp2 As Object
            If Db_Open_Plag = False Then DbOpen()

            StrTemp = CStr(WeekCalen.Tag)
            lblDayMe.Text = "일메모 (" & Mid$(StrTemp, 5, 2) & "월 " & Mid$(StrTemp, 7, 2) & "일)"

            ' Only rows with f_삭제여부 = '0' count, and only the first row read is shown; with none,
            ' the box is emptied.
            RstIn = db.ExecuteReader2("Select f_일메모 from T_Daymemo where f_년월일 = '" & StrTemp & "' and f_삭제여부 = '0'")
            If RstIn.Read Then
                ' Each LF becomes CRLF, the break a multiline TextBox shows as a new line. A NULL
                ' memo makes CStr throw and ends in the Catch.
                StrTemp2 = Replace(CStr(RstIn("f_일메모")), vbLf, vbCrLf)
                txtDayMemo.Text = CStr(StrTemp2)

            Else
                txtDayMemo.Text = ""
            End If

            ' The tooltip text comes from SetWidth, given the memo text, the box's font and the
            ' other values passed. It is refreshed on every query, including when the memo is
            ' empty.
            ToolTipGita.SetToolTip(txtDayMemo, SetWidth(txtDayMemo.Text, txtDayMemo.Font, 630, "주별화면"))

            RstIn.Close()
            ' Reset after loading so the caret sits at the start and no text is selected.
            txtDayMemo.SelectionStart = 0
            txtDayMemo.SelectionLength = 0
        Catch ex As Exception
            If RstIn IsNot Nothing AndAlso Not RstIn.IsClosed Then RstIn.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Month-memo counterpart of the day memo handler, opened for the same WeekCalen date. It shows
    ''' the same conflict message text as the day handler.
    ''' </summary>
    Private Sub Mnu월메모추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu월메모추가.Click
        If frmDayMemo.Visible = True Then
            If frmDayMemo.Text = "월메모" Then
                frmDayMemo.Activate()
            Else
                MsgBox("일메모와 월메모를 동시에 실행할 수없습니다. 일메모 종료 후 월메모 실행하세요")
                frmDayMemo.Activate()
            End If
        Else
            Dim dtDay As Date
            dtDay = CDate(Mid$(CStr(WeekCalen.Tag), 1, 4) & "-" & Mid$(CStr(WeekCalen.Tag), 5, 2) & "-" & Mid$(CStr(WeekCalen.Tag), 7, 2))
            frmDayMemo.Show(Me, "월메모", dtDay)
        End If
    End Sub

End Class
