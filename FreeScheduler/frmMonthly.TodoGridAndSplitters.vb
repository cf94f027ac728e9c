' Loads the monthly form's to-do grid from the database and keeps the left-side split panes sized
' and saved. GrdTodoSet builds a three-column grid: a hidden id, the visible text and a hidden
' link marker. GrdTodoQuery refills that grid, so it needs those three columns to exist first. It
' reads display options from T_Option, picks a sort order, reads undeleted rows from T_TodoTask
' and styles each row from its status, bold flag and category colours. Mouse handlers select rows
' for the context menu, show a tooltip looked up by the hidden id, and send double-clicks to add
' or edit, both of which open frmTodoadd.
Imports System.Data.OleDb

Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    Public Sub GrdTodoQuery()
        Dim bln완료숨김 As Boolean = False
        Dim row As Int16
        Dim sDate_완료숨김 As Date
        Dim SelectCategory_ForeColorYN As String = ""
        Dim okDB1 As Boolean
        Dim DrTodo As OleDbDataReader = Nothing
        Dim DrOption As OleDbDataReader = Nothing
        Dim LinkInfo As String = ""
        Dim StrState As String = ""
        Dim StrPercent As String = ""
        Dim StrColor As String = ""
        Dim StrDone As String
        Dim str_완료숨김 As String = ""
        Dim StrPriority As String = ""
        Dim Strn As String = ""
        Dim Strp As String = ""
        Dim TodoText As String
        Dim Strw As String = ""
        Dim SelectCategory_ForeNewColor As String
        Dim SelectCategory_BackNewColor As String
        Dim SelectCategory_new As String = ""
        Dim SelectCategory As String
        Dim SelectCategory_Check As String = ""
        Dim SelectData As String = ""
        Dim tmp As String = ""

        ' Rows are removed from last to first so that each removal leaves the indexes still to be
        ' visited unchanged.
        For row = GrdTodo.RowCount - 1 To 0 Step -1
            GrdTodo.Rows.RemoveAt(row)
        Next

        GrdTodo.Columns(1).Width = GrdTodo.Width

        Try
            tmp = Format(DtpMdate.Value.Year, "0000") & Format(DtpMdate.Value.Month, "00") & Format(DtpMdate.Value.Day, "00")

            ' The connection is opened only when the shared flag says it is not open yet.
            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' If T_Option has no row, filtering is off and Strw and Strp stay empty, which means
            ' wrapped text and the default priority sort below.
            DrOption = db.ExecuteReader2("Select f_필터유무,f_추진내용한줄,f_추진정렬,f_완료추진숨김,f_완료추진숨김일,f_홀수줄배경색여부, f_홀수줄배경색 from T_Option")
            If DrOption.Read Then
                ' Only the first character of the filter flag is checked, so any value starting
                ' with "1" turns category filtering on.
                If Mid(Trim(DrOption("f_필터유무")), 1, 1) = "1" Then
                    SelectData = "1"
                Else
                    SelectData = "0"
                End If
                Strw = Trim(DrOption("f_추진내용한줄"))
                Strp = Trim(DrOption("f_추진정렬"))
                bln완료숨김 = CBool(IIf(Trim(DrOption("f_완료추진숨김")) = "1", True, False))
                ' The day count is joined to "-" and DateAdd converts the result to a number, so a
                ' setting of 7 gives a cutoff seven days before today.
                sDate_완료숨김 = DateAdd("d", "-" & DrOption("f_완료추진숨김일"), Now.Date)
                ' The cutoff is kept as yyyyMMdd text so the query can compare it as a string with
                ' the first eight characters of f_완료일시.
                str_완료숨김 = Format(sDate_완료숨김, "yyyyMMdd")
                If Trim(DrOption("f_홀수줄배경색여부")) = "1" Then
                    ' The option column stores the colour as an integer ARGB value.
                    GrdTodo.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(DrOption("f_홀수줄배경색"))
                Else
                    ' Setting the alternating colour to the grid background makes odd rows look
                    ' the same as the others.
                    GrdTodo.AlternatingRowsDefaultCellStyle.BackColor = GrdTodo.BackgroundColor
                End If
            Else
                SelectData = "0"
            End If
            DrOption.Close()

            ' "1" means single-line mode with no wrapping; any other value wraps text and sizes
            ' every row to fit its cells.
            If Strw = "1" Then
                GrdTodo.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                GrdTodo.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                GrdTodo.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If

            ' Every order starts with f_완료 so rows are grouped by completion flag, and f_추진내용
            ' breaks ties; an unknown or empty setting sorts the same way as "1".
            If Strp = "1" Then
                Strn = "order by f_완료,f_우선순위,f_추진내용"
            ElseIf Strp = "2" Then
                Strn = "order by f_완료,f_입력일시,f_추진내용"
            ElseIf Strp = "3" Then
                Strn = "order by f_완료,f_시작일시,f_추진내용"
            ElseIf Strp = "4" Then
                Strn = "order by f_완료,f_예정일시,f_추진내용"
            Else
                Strn = "order by f_완료,f_우선순위,f_추진내용"
            End If

            If bln완료숨김 Then
                ' Keeps rows whose completion flag compares as text at or below '0', or that were
                ' completed strictly after the cutoff day. Completions on the cutoff day itself
                ' are hidden.
                DrTodo = db.ExecuteReader("Select * from T_TodoTask where (f_완료 <= '0' or mid(f_완료일시,1,8) > '" & str_완료숨김 & "') and f_삭제여부 = '0' " & Strn)
            Else
                DrTodo = db.ExecuteReader("Select * from T_TodoTask where f_삭제여부 = '0' " & Strn)
            End If

            Do While DrTodo.Read
                ' The category outputs are reset to these defaults for each row before the lookup
                ' call receives them.
                SelectCategory = DrTodo("f_카테고리")
                SelectCategory_new = "일정"
                SelectCategory_BackNewColor = " "
                SelectCategory_ForeNewColor = " "
                SelectCategory_Check = " "

                okDB1 = fun카테고리조회(SelectCategory, SelectCategory_new, SelectCategory_BackNewColor, SelectCategory_ForeNewColor, SelectCategory_Check)

                If Trim(DrTodo("f_우선순위")) = "3" Then
                    StrPriority = "C"
                ElseIf Trim(DrTodo("f_우선순위")) = "2" Then
                    StrPriority = "B"
                ElseIf Trim(DrTodo("f_우선순위")) = "1" Then
                    StrPriority = "A"
                Else
                    StrPriority = ""
                End If
                ' Cleared for each row so a completion colour from an earlier row is not carried
                ' over.
                StrColor = ""

                ' Status holds a percentage as text. Only "100" after trimming counts as done, and
                ' the completion font colour is read again from T_Option for each completed row.
                ' "100.0" is not "100", and Val gives 100, which is not below 100, so it falls to
                ' the last branch. Non-numeric text gives Val 0, so "abc" is shown as in progress
                ' with "abc%".
                If Trim(DrTodo("f_상태")) = "100" Then
                    DrOption = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If DrOption.Read Then
                        StrColor = DrOption("f_완료시글자색")
                    End If
                    DrOption.Close()
                    StrDone = "Yes"
                    StrPercent = "100%"
                    StrState = "완료"
                ElseIf Val(DrTodo("f_상태")) >= 0 And Val(DrTodo("f_상태")) < 100 Then
                    StrDone = ""
                    StrPercent = DrTodo("f_상태") & "%"
                    StrState = "진행중"
                ElseIf Val(DrTodo("f_상태")) = 999 Then
                    StrDone = ""
                    StrPercent = "0"
                    StrState = ""
                ElseIf Val(DrTodo("f_상태")) = 998 Then
                    StrDone = ""
                    StrPercent = "0"
                    StrState = "취소"
                Else
                    StrDone = ""
                    StrPercent = "0"
                    StrState = ""
                End If

                ' CR and LF are replaced separately, so a CRLF pair becomes two spaces.
                If Strw = "1" Then
                    TodoText = Replace(DrTodo("f_추진내용"), vbCr, " ")
                    TodoText = Replace(TodoText, vbLf, " ")
                Else
                    TodoText = DrTodo("f_추진내용")
                End If

                LinkInfo = ""
                If Trim(DrTodo("f_링크유무")) = "1" Then LinkInfo = "링크있음"

                ' With filtering off every row is shown; with it on, only rows whose category
                ' check came back as "1" are shown.
                If SelectData = "0" Or (SelectData = "1" And SelectCategory_Check = "1") Then
                    ' The cell order must match GrdTodoSet: id in hidden column 0, text in column
                    ' 1, link marker in hidden column 2.
                    GrdTodo.Rows.Add(DrTodo("f_id"), TodoText, LinkInfo)
                    Dim CellStyle As DataGridViewCellStyle = New DataGridViewCellStyle()
                    ' For completed rows, a set completion colour replaces strikeout: bold rows
                    ' become coloured bold, and plain rows become coloured only. Without that
                    ' colour, completed rows are struck through. Flag values other than "0" or "1"
                    ' leave the font unchanged.
                    If Trim(DrTodo("f_글자굵게")) = "1" And StrDone = "Yes" Then
                        If StrColor = "" Then
                            CellStyle.Font = New Font(GrdTodo.Font, FontStyle.Bold Or FontStyle.Strikeout)
                        Else
                            CellStyle.ForeColor = Color.FromArgb(StrColor)
                            CellStyle.Font = New Font(GrdTodo.Font, FontStyle.Bold)
                        End If
                    ElseIf Trim(DrTodo("f_글자굵게")) = "1" And StrDone = "" Then
                        CellStyle.Font = New Font(GrdTodo.Font, FontStyle.Bold)
                    ElseIf Trim(DrTodo("f_글자굵게")) = "0" And StrDone = "Yes" Then
                        If StrColor = "" Then
                            CellStyle.Font = New Font(GrdTodo.Font, FontStyle.Strikeout)
                        Else
                            CellStyle.ForeColor = Color.FromArgb(StrColor)
                        End If
                    ElseIf Trim(DrTodo("f_글자굵게")) = "0" And StrDone = "" Then
                    End If

                    ' A null font-colour flag is treated as "0", so the category colours are used.
                    If IsDBNull(DrTodo("f_글자색여부")) Then
                        SelectCategory_ForeColorYN = "0"
                    Else
                        SelectCategory_ForeColorYN = Trim(DrTodo("f_글자색여부"))
                    End If
                    ' The row's own colour applies unless the row is done and already uses the
                    ' completion colour. Category "i0" and a category back colour of "-1" both
                    ' leave the back colour unset.
                    If SelectCategory_ForeColorYN = "1" Then
                        If StrDone = "Yes" And StrColor <> "" Then
                        Else
                            CellStyle.ForeColor = Color.FromArgb(DrTodo("f_글자색"))
                        End If

                        If SelectCategory <> "i0" Then
                            If SelectCategory_BackNewColor <> "-1" Then
                                CellStyle.BackColor = Color.FromArgb(SelectCategory_BackNewColor)
                            End If
                        End If
                    Else
                        ' Same precedence as above, but the foreground comes from the category
                        ' instead of the row.
                        If StrDone = "Yes" And StrColor <> "" Then
                        Else
                            CellStyle.ForeColor = Color.FromArgb(SelectCategory_ForeNewColor)
                        End If

                        If SelectCategory <> "i0" Then
                            If SelectCategory_BackNewColor <> "-1" Then
                                CellStyle.BackColor = Color.FromArgb(SelectCategory_BackNewColor)
                            End If
                        End If
                    End If

                    ' The row just added is always the last one, so the style goes to that row.
                    GrdTodo.Rows(GrdTodo.Rows.Count - 1).DefaultCellStyle = CellStyle
                    CellStyle = Nothing
                End If
            Loop
            DrTodo.Close()
            ' Clearing the selection after the reload means no row looks selected until the user
            ' picks one.
            GrdTodo.ClearSelection()
        Catch ex As Exception
            ' Readers may be open or already closed, depending on where the failure happened, so
            ' each is closed only if it is still open.
            If DrOption IsNot Nothing AndAlso Not DrOption.IsClosed Then DrOption.Close()
            If DrTodo IsNot Nothing AndAlso Not DrTodo.IsClosed Then DrTodo.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch. Headers are hidden, and grid lines take the background
    ''' colour so they are invisible. Column 1 fills the grid width, and GrdTodoQuery and the
    ''' splitter handler reset that width.
    ''' </summary>
    Private Sub GrdTodoSet()
        Try
            GrdTodo.Rows.Clear()
            GrdTodo.Columns.Clear()
            GrdTodo.ColumnCount = 3
            With GrdTodo
                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "GrdTodo"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .RowHeadersVisible = False
                .ColumnHeadersVisible = False
                .Columns(0).Name = "id"
                .Columns(1).Name = "추진내용"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                .Columns(2).Name = "링크"
                .Columns(0).Visible = False
                .Columns(1).Width = GrdTodo.Width
                .Columns(2).Visible = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill
                .GridColor = .BackgroundColor
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the menu item's Checked state as it stands when Click fires to show or hide the day
    ''' memo's vertical scroll bar.
    ''' </summary>
    Private Sub MnuDayMemoScrollBar_Click(sender As Object, e As EventArgs) Handles MnuDayMemoScrollBar.Click
        If MnuDayMemoScrollBar.Checked = True Then
            txtDayMemo.ScrollBars = ScrollBars.Vertical
        Else
            txtDayMemo.ScrollBars = ScrollBars.None
        End If
    End Sub

    ''' <summary>
    ''' Same as the day memo toggle, for the month memo box.
    ''' </summary>
    Private Sub MnuMonthMemoScrollBar_Click(sender As Object, e As EventArgs) Handles MnuMonthMemoScrollBar.Click
        If MnuMonthMemoScrollBar.Checked = True Then
            txtMonthMemo.ScrollBars = ScrollBars.Vertical
        Else
            txtMonthMemo.ScrollBars = ScrollBars.None
        End If
    End Sub

    ''' <summary>
    ''' Shared by all six splitters, and does nothing until frmload_plag is set, so layout changes
    ''' made during loading are not written to the INI file.
    ''' </summary>
    Private Sub spcMonth1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles spcMonth1.SplitterMoved, _
        spcMonth2.SplitterMoved, spcMonth3.SplitterMoved, spcMonth4.SplitterMoved, spcMonth5.SplitterMoved, spcMonth6.SplitterMoved
        If frmload_plag = False Then Exit Sub
        If blnLeftView = True Then
            GrdTodo.Columns(1).Width = GrdTodo.Width
            GrdCategoryiLjung.Columns(3).Width = GrdCategoryiLjung.Width
            GrdCategoryHoliday.Columns(3).Width = GrdCategoryHoliday.Width
            ' A pane dragged to under 5 pixels is reset to 20 so its splitter can still be
            ' grabbed.
            If spcMonth1.SplitterDistance < 5 Then
                spcMonth1.SplitterDistance = 20
            End If
            If spcMonth2.SplitterDistance < 5 Then
                spcMonth2.SplitterDistance = 20
            End If
            If spcMonth3.SplitterDistance < 5 Then
                spcMonth3.SplitterDistance = 20
            End If
            If spcMonth4.SplitterDistance < 5 Then
                spcMonth4.SplitterDistance = 20
            End If
            If spcMonth5.SplitterDistance < 5 Then
                spcMonth5.SplitterDistance = 20
            End If
            If spcMonth6.SplitterDistance < 5 Then
                spcMonth6.SplitterDistance = 20
            End If
            ' Splitters 1 and 2 are stored in pixels. Splitters 3 to 6 are stored as a percentage
            ' of their container's height, rounded to two places: a distance of 150 in a 600-high
            ' container is saved as 25. Str puts a leading space before positive numbers, which
            ' Trim removes.
            WriteIni(IniFileName, "fsched", "spcMonth1_Width", Trim(Str(spcMonth1.SplitterDistance)))
            WriteIni(IniFileName, "fsched", "spcMonth2_Height", Trim(Str(spcMonth2.SplitterDistance)))
            WriteIni(IniFileName, "fsched", "spcMonth3_Height", Trim(Str(Math.Round((spcMonth3.SplitterDistance / spcMonth3.Height) * 100, 2))))
            WriteIni(IniFileName, "fsched", "spcMonth4_Height", Trim(Str(Math.Round((spcMonth4.SplitterDistance / spcMonth4.Height) * 100, 2))))
            WriteIni(IniFileName, "fsched", "spcMonth5_Height", Trim(Str(Math.Round((spcMonth5.SplitterDistance / spcMonth5.Height) * 100, 2))))
            WriteIni(IniFileName, "fsched", "spcMonth6_Height", Trim(Str(Math.Round((spcMonth6.SplitterDistance / spcMonth6.Height) * 100, 2))))


            Dim tmp_x, tmp_y As Integer
            ' Centres pnlDtpMonth across spcMonth1's left panel and vertically in the space above
            ' pnlSelect, using 0 when it does not fit. Assigning the halved value to an Integer
            ' rounds it, so (300 - 201) / 2 = 49.5 becomes 50.
            If spcMonth1.Panel1.Width - pnlDtpMonth.Width > 0 Then
                tmp_x = (spcMonth1.Panel1.Width - pnlDtpMonth.Width) / 2
            Else
                tmp_x = 0
            End If
            If spcMonth2.Panel1.Height - pnlSelect.Height - pnlDtpMonth.Height > 0 Then
                tmp_y = (spcMonth2.Panel1.Height - pnlSelect.Height - pnlDtpMonth.Height) / 2
            Else
                tmp_y = 0
            End If
            pnlDtpMonth.Location = New Point(tmp_x, tmp_y)
            If spcMonth1.Panel1.Width - pnlSelect.Width > 0 Then
                tmp_x = (spcMonth1.Panel1.Width - pnlSelect.Width) / 2
            Else
                tmp_x = 0
            End If
            ' pnlSelect is pinned to the bottom of spcMonth2's top panel.
            tmp_y = spcMonth2.Panel1.Height - pnlSelect.Height
            pnlSelect.Location = New Point(tmp_x, tmp_y)
            ' picLeftHide is placed at the top-right corner of spcMonth1's left panel.
            tmp_x = spcMonth1.Panel1.Width - picLeftHide.Width
            picLeftHide.Location = New Point(tmp_x, 0)
        End If

    End Sub

    ''' <summary>
    ''' A right-click selects only the clicked row, unless several rows are already selected; in
    ''' that case the multi-selection is kept for the context menu. Header clicks, with row index
    ''' -1, are ignored.
    ''' </summary>
    Private Sub GrdTodo_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdTodo.CellMouseDown
        Dim SelectROWCount As Integer = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If SelectROWCount > 1 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 Then
            Me.GrdTodo.ClearSelection()
            Me.GrdTodo.Rows(e.RowIndex).Selected = True
            Me.GrdTodo.Select() '반드시 포커스를 설정해주어야 한다.
        End If
    End Sub


    Private Sub GrdTodo_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTodo.CellMouseEnter
        Dim colIdx As Integer = e.ColumnIndex
        Dim rowIdx As Integer = e.RowIndex
        Dim strId As String
        Dim DrTodo As OleDbDataReader

        ' The header row and empty cells clear the tooltip instead of querying the database.
        If rowIdx = -1 Then
            ToolTipCell.SetToolTip(GrdTodo, "")
            Exit Sub
        Else
            If IsDBNull(GrdTodo.Item(colIdx, rowIdx).Value) Then
                ToolTipCell.SetToolTip(GrdTodo, "")
                Exit Sub
            End If
        End If

        ToolTipCell.Active = True
        ' The full text is fetched by the id in hidden column 0, so the tooltip shows the original
        ' line breaks even in single-line mode.
        strId = Trim(GrdTodo.Item(0, rowIdx).Value)
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        DrTodo = db.ExecuteReader("Select f_추진내용 from T_TodoTask where str(f_id) = '" & Str(strId) & "'")
        If DrTodo.Read Then
            ' The text is passed through SetWidth with the grid's font and 630 before being shown.
            ToolTipCell.SetToolTip(GrdTodo, SetWidth(DrTodo("f_추진내용"), GrdTodo.Font, 630, "월별화면"))
        End If
        DrTodo.Close()
    End Sub

    Private Sub GrdTodo_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTodo.CellMouseLeave
        ToolTipCell.SetToolTip(GrdTodo, "")
    End Sub

    ''' <summary>
    ''' With no row selected, a double-click adds a new item; otherwise it edits the first selected
    ''' row.
    ''' </summary>
    Private Sub GrdTodo_DoubleClick(sender As Object, e As EventArgs) Handles GrdTodo.DoubleClick
        Dim SelectROWCount As Integer = GrdTodo.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If SelectROWCount < 1 Then
            AddTodo()
        Else
            EditTodo()
        End If
    End Sub

    Private Sub GrdTodo_LostFocus(sender As Object, e As EventArgs) Handles GrdTodo.LostFocus
        ' Selection is kept while a delete is in progress, so the rows being deleted stay
        ' selected.
        If bln삭제중 = True Then Exit Sub
        GrdTodo.ClearSelection()
    End Sub

    Private Sub Mnu추진추가_Click(sender As Object, e As EventArgs) Handles Mnu추진추가.Click
        AddTodo()
    End Sub
    ''' <summary>
    ''' Opens the entry dialog modally with False and an empty id; EditTodo passes True and an
    ''' existing id.
    ''' </summary>
    Public Sub AddTodo()
        frmTodoadd.ShowDialog(Me, False, "")
    End Sub

    Private Sub Mnu추진수정_Click(sender As Object, e As EventArgs) Handles Mnu추진수정.Click
        EditTodo()
    End Sub
    Public Sub EditTodo()
        Dim strId As String
        ' The row count is compared as text with 0, so an empty grid exits early.
        If GrdTodo.Rows.Count.ToString = 0 Then Exit Sub
        If GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub
        ' The id comes from hidden column 0 of the first selected row; with several rows selected,
        ' only that one is edited.
        strId = Trim(GrdTodo.Item(0, GrdTodo.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
        frmTodoadd.ShowDialog(Me, True, strId)
    End Sub
    Private Sub GrdTodo_MouseDown(sender As Object, e As MouseEventArgs) Handles GrdTodo.MouseDown
    End Sub
End Class
