' Fills two category filter grids from T_Categori, one for schedule categories ('일정', with the
' special code "i0") and one for holiday categories ('특기', with "t0"). Every checkbox change is
' written back to the database through CategoryChange. That method also rebuilds a three-character
' flag in T_Option, updates the main form's filter menu, and refreshes the alarm grid and the
' calendar. The rest of the file handles the month navigation buttons and switches the layout
' between a left-side panel and a top bar, moving the date picker and buttons between containers
' and saving the choice to the ini file. Each View method calls its Set method first, because Set
' clears the rows and rebuilds the columns; state is shared through the db connection,
' Db_Open_Plag, bln삭제중, blnLeftView and the picture-box Tag values.
Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form


#Region "카테고리 영역"

    ''' <summary>
    ''' The character positions of f_필터유무 match what CategoryChange writes: position 1 is the
    ''' overall filter, 2 is 완료 and 3 is 미완료. For example "101" leaves chk완료 unchecked and checks
    ''' chk미완료.
    ''' </summary>
    Sub GrdCategoryiLjungView()
        '카테고리명칭 DB 조회및 출력
        Dim rs As OleDb.OleDbDataReader
        Dim intI As Int16
        Dim II As Int16
        Dim blnTF(0) As Boolean
        Dim strid(0) As String
        Dim strNo(0) As String
        Dim strName(0) As String
        Dim strColor(0) As String
        Dim strTextColor(0) As String
        Dim cellstyle As DataGridViewCellStyle

        Try
            '그리드 설정
            Call GrdCategoryiLjungSet()

            'DB Open체크
            If Db_Open_Plag = False Then Call DbOpen()

            '필터 및 체크박스 설정값 가져오기
            rs = db.ExecuteReader("Select f_필터유무 from T_Option")

            If rs.Read Then
                If Mid(Trim(rs.Item("f_필터유무")), 2, 1) = "1" Then
                    chk완료.Checked = True
                Else
                    chk완료.Checked = False
                End If
                If Mid(Trim(rs.Item("f_필터유무")), 3, 1) = "1" Then
                    chk미완료.Checked = True
                Else
                    chk미완료.Checked = False
                End If
            End If
            rs.Close()

            ' Slot 0 is reserved for the "i0" row, so that row always comes first whatever its
            ' f_카테고리순서. Other rows start at index 1. If no "i0" row exists, slot 0 keeps its
            ' default values and is still added as the first grid row.
            intI = 1
            rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
            Do Until rs.Read = False
                If rs.Item("f_코드") = "i0" Then
                    blnTF(0) = IIf(Trim(rs.Item("f_필터")) = "1", True, False)
                    strid(0) = rs.Item("f_id")
                    strNo(0) = rs.Item("f_코드")
                    ' A blank category name is displayed as "카테고리없음" instead of an empty cell.
                    strName(0) = IIf(Trim(rs.Item("f_이름")) = "", "카테고리없음", rs.Item("f_이름"))
                    strColor(0) = rs.Item("f_카테고리색")
                    strTextColor(0) = rs.Item("f_카테고리글자색")
                Else
                    ' The six arrays are parallel and are read with the same index below, so each
                    ' one must grow by one element for every non-"i0" row.
                    ReDim Preserve blnTF(intI)
                    ReDim Preserve strid(intI)
                    ReDim Preserve strNo(intI)
                    ReDim Preserve strName(intI)
                    ReDim Preserve strColor(intI)
                    ReDim Preserve strTextColor(intI)

                    blnTF(intI) = IIf(Trim(rs.Item("f_필터")) = "1", True, False)
                    strid(intI) = rs.Item("f_id")
                    strNo(intI) = rs.Item("f_코드")
                    strName(intI) = IIf(Trim(rs.Item("f_이름")) = "", "카테고리없음", rs.Item("f_이름"))
                    strColor(intI) = rs.Item("f_카테고리색")
                    strTextColor(intI) = rs.Item("f_카테고리글자색")
                    intI = intI + 1
                End If
            Loop
            rs.Close()

            '전체 선택 여부 
            For II = 0 To intI - 1
                With GrdCategoryiLjung.Rows
                    ' The values go to the checkbox column 0 and then to text columns 1 to 3 (id,
                    ' code, name), matching the layout built in GrdCategoryiLjungSet.
                    .Add(blnTF(II), strid(II), strNo(II), strName(II))
                End With

                cellstyle = New DataGridViewCellStyle
                ' The "i0" row and any row whose stored color is "-1" keep an empty style and so
                ' use the grid's default colors. Other rows convert the stored text to an ARGB
                ' integer.
                If Not strNo(II) = "i0" Then
                    If Not strColor(II) = "-1" Then
                        cellstyle.BackColor = Color.FromArgb(strColor(II))
                        cellstyle.ForeColor = Color.FromArgb(strTextColor(II))
                    End If
                End If
                GrdCategoryiLjung.Rows(GrdCategoryiLjung.Rows.Count - 1).DefaultCellStyle = cellstyle
                cellstyle = Nothing
            Next

            'SELECT색상 고정
            GrdCategoryiLjung.ColumnHeadersVisible = True
            GrdCategoryiLjung.ColumnHeadersVisible = False
            GrdCategoryiLjung.ClearSelection()

        Catch ex As Exception
            ' Any exception, including one from the database, is reported in a message box, and
            ' the grid keeps whatever rows were added before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the schedule grid, but for '특기' with "t0" as the pinned first row. It
    ''' has no Try block, so exceptions reach the caller, and it does not touch the 완료/미완료
    ''' checkboxes.
    ''' </summary>
    Sub GrdCategoryHolidayView()
        '카테고리명칭 DB 조회및 출력
        Dim rs As OleDb.OleDbDataReader
        Dim intI As Int16
        Dim II As Int16
        Dim blnTF(0) As Boolean
        Dim strid(0) As String
        Dim strNo(0) As String
        Dim strName(0) As String
        Dim strColor(0) As String
        Dim strTextColor(0) As String
        Dim cellstyle As DataGridViewCellStyle
        '그리드 설정
        GrdCategoryHolidaySet()

        'DB Open체크
        If Db_Open_Plag = False Then Call DbOpen()

        intI = 1
        rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
        Do Until rs.Read = False
            If rs.Item("f_코드") = "t0" Then
                blnTF(0) = IIf(Trim(rs.Item("f_필터")) = "1", True, False)
                strid(0) = rs.Item("f_id")
                strNo(0) = rs.Item("f_코드")
                strName(0) = IIf(Trim(rs.Item("f_이름")) = "", "카테고리없음", rs.Item("f_이름"))
                strColor(0) = rs.Item("f_카테고리색")
                strTextColor(0) = rs.Item("f_카테고리글자색")
            Else
                ReDim Preserve blnTF(intI)
                ReDim Preserve strid(intI)
                ReDim Preserve strNo(intI)
                ReDim Preserve strName(intI)
                ReDim Preserve strColor(intI)
                ReDim Preserve strTextColor(intI)

                blnTF(intI) = IIf(Trim(rs.Item("f_필터")) = "1", True, False)
                strid(intI) = rs.Item("f_id")
                strNo(intI) = rs.Item("f_코드")
                strName(intI) = IIf(Trim(rs.Item("f_이름")) = "", "카테고리없음", rs.Item("f_이름"))
                strColor(intI) = rs.Item("f_카테고리색")
                strTextColor(intI) = rs.Item("f_카테고리글자색")
                intI = intI + 1
            End If
        Loop
        rs.Close()

        '전체 선택 여부 
        For II = 0 To intI - 1
            With GrdCategoryHoliday.Rows
                .Add(blnTF(II), strid(II), strNo(II), strName(II))
            End With

            cellstyle = New DataGridViewCellStyle
            If Not strNo(II) = "t0" Then
                If Not strColor(II) = "-1" Then
                    cellstyle.BackColor = Color.FromArgb(strColor(II))
                    cellstyle.ForeColor = Color.FromArgb(strTextColor(II))
                End If
            End If
            GrdCategoryHoliday.Rows(GrdCategoryHoliday.Rows.Count - 1).DefaultCellStyle = cellstyle
            cellstyle = Nothing
        Next

        'SELECT색상 고정
        GrdCategoryHoliday.ClearSelection()

    End Sub

    ''' <summary>
    ''' ColumnCount = 3 creates three text columns. Inserting the checkbox column at index 0 shifts
    ''' them to 1 to 3, which is why column 3 is the name column and is sized to the full grid
    ''' width.
    ''' </summary>
    Private Sub GrdCategoryiLjungSet()
        GrdCategoryiLjung.Rows.Clear()
        GrdCategoryiLjung.Columns.Clear()

        GrdCategoryiLjung.ColumnCount = 3

        Dim chk = New DataGridViewCheckBoxColumn
        With chk
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate = New DataGridViewCheckBoxCell
            .CellTemplate.Style.BackColor = Color.Beige
        End With
        GrdCategoryiLjung.Columns.Insert(0, chk)

        With GrdCategoryiLjung.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GrdCategoryiLjung.Font, FontStyle.Bold)
        End With

        With GrdCategoryiLjung
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "grdCategoryiLjung"

            .Columns(0).Visible = True
            .Columns(1).Visible = False
            .Columns(2).Visible = False

            .Columns(0).Width = 5
            .Columns(3).Width = .Width

            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False

            .ColumnHeadersVisible = False

            .Columns(0).Name = "0"
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' This second assignment overrides the ActiveBorder color set above, so the grid lines
            ' take the background color.
            .GridColor = .BackgroundColor
        End With
    End Sub

    ''' <summary>
    ''' Same layout as GrdCategoryiLjungSet, except that the checkbox column keeps its default width
    ''' and name.
    ''' </summary>
    Private Sub GrdCategoryHolidaySet()
        GrdCategoryHoliday.Rows.Clear()
        GrdCategoryHoliday.Columns.Clear()

        GrdCategoryHoliday.ColumnCount = 3

        Dim chk = New DataGridViewCheckBoxColumn
        With chk
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate = New DataGridViewCheckBoxCell
            .CellTemplate.Style.BackColor = Color.Beige
        End With
        GrdCategoryHoliday.Columns.Insert(0, chk)

        With GrdCategoryHoliday.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GrdCategoryHoliday.Font, FontStyle.Bold)
        End With

        With GrdCategoryHoliday
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "grdCategoryHoliday"

            .Columns(1).Visible = False
            .Columns(2).Visible = False

            .Columns(3).Width = .Width

            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False

            .ColumnHeadersVisible = False

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .GridColor = .BackgroundColor
        End With
    End Sub

    Private Sub GrdCategoryiLjung_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GrdCategoryiLjung.CellClick
        GrdCategoryiLjung.ClearSelection()
    End Sub
    ''' <summary>
    ''' Column 0 of the clicked row is toggled in code whichever cell's content was clicked. The
    ''' full state of both grids is then saved and applied.
    ''' </summary>
    Private Sub GrdCategoryiLjung_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GrdCategoryiLjung.CellContentClick
        With GrdCategoryiLjung.Rows.Item(e.RowIndex).Cells(0)
            .Value = Not .Value
        End With
        Call CategoryChange()
    End Sub

    ''' <summary>
    ''' Rewrites f_필터 for every row of both grids rather than only the changed row. It then derives
    ''' the T_Option flag and refreshes the main form. It is the single path from any checkbox
    ''' action to the database and the display.
    ''' </summary>
    Sub CategoryChange()
        Dim II As Int16 = 0
        Dim Ischeck As Boolean = False
        Dim 완료 As String = ""
        Dim 미완료 As String = ""
        Dim 전체보기 As String
        Dim ALLFilter As String = ""
        Dim intChkCount As Int16 = 0
        Dim CategoriCount As Int16 = 0
        Dim ret As Integer
        Dim strSql As String
        Dim intchkCount_H As Int16 = 0

        If Db_Open_Plag = False Then Call DbOpen()
        '일정 카테고리 체크
        For II = 0 To GrdCategoryiLjung.Rows.Count - 1
            If GrdCategoryiLjung.Rows(II).Cells(0).Value = True Then
                intChkCount = intChkCount + 1
                ' Both sides are turned into text with str before comparing. The grid's id column
                ' 1 must therefore hold a value whose Str text matches the database's str(f_id).
                strSql = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(GrdCategoryiLjung.Item(1, II).Value) & "'"
                ret = db.ExecuteNonQuery(strSql)
                Ischeck = True
            Else
                strSql = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(GrdCategoryiLjung.Item(1, II).Value) & "'"
                ret = db.ExecuteNonQuery(strSql)
            End If
        Next
        '휴일 카테고리 체크
        For intchkCount_H = 0 To GrdCategoryHoliday.Rows.Count - 1
            If GrdCategoryHoliday.Rows(intchkCount_H).Cells(0).Value = True Then
                CategoriCount = CategoriCount + 1
                strSql = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(GrdCategoryHoliday.Item(1, intchkCount_H).Value) & "'"
                ret = db.ExecuteNonQuery(strSql)
                Ischeck = True
            Else
                strSql = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(GrdCategoryHoliday.Item(1, intchkCount_H).Value) & "'"
                ret = db.ExecuteNonQuery(strSql)
            End If
        Next

        '완료 미완료 전체보기 필터 유무 체크
        If Ischeck = True Or chk미완료.Checked = True Or chk완료.Checked = True Then
            If chk미완료.Checked = True Then
                미완료 = "1"
            Else
                미완료 = "0"
            End If
            If chk완료.Checked = True Then
                완료 = "1"
            Else
                완료 = "0"
            End If
            전체보기 = "1"
        Else
            완료 = "0"
            전체보기 = "0"
        End If

        ' After a For loop finishes, its counter is one past the last index, so II and
        ' intchkCount_H equal the row counts. For example, 4 of 4 schedule rows and 3 of 3 holiday
        ' rows checked, with both status boxes checked, means nothing is excluded, so the filter
        ' is reported as off.
        If intChkCount = II And chk미완료.Checked = True And chk완료.Checked = True And CategoriCount = intchkCount_H Then
            전체보기 = "0"
        End If

        ' With nothing checked anywhere, the else branch above has already left 미완료 as its initial
        ' empty string. The stored flag is then the two-character "00", and reading position 3
        ' later yields empty, so chk미완료 comes back unchecked.
        If intChkCount = 0 And chk미완료.Checked = False And chk완료.Checked = False And CategoriCount = 0 Then
            전체보기 = "0"
        End If

        ' The order 전체보기, 완료, 미완료 gives the positions that GrdCategoryiLjungView reads back. For
        ' example "110" means filter on, 완료 checked, 미완료 unchecked.
        ALLFilter = 전체보기 & 완료 & 미완료
        strSql = "Update T_Option set f_필터유무 = '" & ALLFilter & "'"
        ret = db.ExecuteNonQuery(strSql)

        ' The main form's filter menu is highlighted in pink with bold 12-point text while any
        ' filter is active. The alarm grid and the calendar for DtpMdate's date are then rebuilt
        ' under the new filter.
        If 전체보기 = "1" Then
            frmMain.FilterMenu.Text = "필터ON(&C)"
            frmMain.FilterMenu.BackColor = Color.Pink
            frmMain.FilterMenu.Font = New Font(frmMain.FilterMenu.Font.FontFamily, 12, FontStyle.Bold)

        Else
            frmMain.FilterMenu.Text = "필터(&C)"
            frmMain.FilterMenu.BackColor = Color.Transparent
            frmMain.FilterMenu.Font = New Font(frmMain.FilterMenu.Font.FontFamily, 9, FontStyle.Regular)
        End If

        '메인의 알람 그리드 새로고침
        frmMain.grd오늘알람조회()

        '메인달력 새로고침
        Calender_build(DtpMdate.Value.Year, DtpMdate.Value.Month, DtpMdate.Value.Day)

    End Sub
    Private Sub GrdCategoryHoliday_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GrdCategoryHoliday.CellClick
        GrdCategoryHoliday.ClearSelection()
    End Sub
    Private Sub GrdCategoryHoliday_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GrdCategoryHoliday.CellContentClick
        With GrdCategoryHoliday.Rows.Item(e.RowIndex).Cells(0)
            .Value = Not .Value
        End With
        Call CategoryChange()
    End Sub

    ''' <summary>
    ''' One handler covers both status checkboxes. It runs on Click, so the Checked value it reads
    ''' has already changed.
    ''' </summary>
    Private Sub chk완료_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk완료.Click, chk미완료.Click
        Call CategoryChange()
    End Sub


    Private Sub chkCategoryiLjung_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCategoryiLjung.CheckedChanged
    End Sub

    ''' <summary>
    ''' The Tag acts as a toggle. "A" checks every row and sets the Tag to "N"; any other value,
    ''' including an unset Tag, unchecks every row and sets it to "A". Either way the result is
    ''' saved through CategoryChange.
    ''' </summary>
    Private Sub piciLjungAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles piciLjungAll.Click
        Dim II As Int16
        If piciLjungAll.Tag = "A" Then
            piciLjungAll.Tag = "N"
            For II = 0 To GrdCategoryiLjung.Rows.Count - 1
                GrdCategoryiLjung.Rows(II).Cells(0).Value = True
            Next
        Else
            piciLjungAll.Tag = "A"
            For II = 0 To GrdCategoryiLjung.Rows.Count - 1
                GrdCategoryiLjung.Rows(II).Cells(0).Value = False
            Next
        End If
        Call CategoryChange()
    End Sub
    ''' <summary>
    ''' Same toggle as piciLjungAll_Click, applied to the holiday grid.
    ''' </summary>
    Private Sub picHolidayAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHolidayAll.Click
        Dim II As Int16
        If picHolidayAll.Tag = "A" Then
            picHolidayAll.Tag = "N"
            For II = 0 To GrdCategoryHoliday.Rows.Count - 1
                GrdCategoryHoliday.Rows(II).Cells(0).Value = True
            Next
        Else
            picHolidayAll.Tag = "A"
            For II = 0 To GrdCategoryHoliday.Rows.Count - 1
                GrdCategoryHoliday.Rows(II).Cells(0).Value = False
            Next
        End If
        Call CategoryChange()
    End Sub
    ''' <summary>
    ''' Clearing the selection when focus leaves keeps the grid free of a highlighted row.
    ''' </summary>
    Private Sub GrdCategoryiLjung_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles GrdCategoryiLjung.LostFocus
        '삭제 메세지 출력중 GRID의 선택색이 USE에 포커스가 주어져 변경 되는것을 방지하기위한 분기처리
        If bln삭제중 = False Then
            CType(sender, DataGridView).ClearSelection()
        End If
    End Sub
    Private Sub GrdCategoryHoliday_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles GrdCategoryHoliday.LostFocus
        '삭제 메세지 출력중 GRID의 선택색이 USE에 포커스가 주어져 변경 되는것을 방지하기위한 분기처리
        If bln삭제중 = False Then
            CType(sender, DataGridView).ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' The three navigation buttons only delegate to the form's Move methods, so they behave the
    ''' same in both layouts.
    ''' </summary>
    Private Sub btn이전달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이전달.Click
        Move이전달()
    End Sub

    Private Sub btn오늘로_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn오늘로.Click
        Move오늘()
    End Sub

    Private Sub btn다음달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn다음달.Click
        Move다음달()
    End Sub

    ''' <summary>
    ''' The names are crossed: picLeftHide switches to the top-bar layout and picTopHide switches
    ''' back to the left-panel layout.
    ''' </summary>
    Private Sub picLeftHide_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picLeftHide.Click
        subTopView()
    End Sub

    Private Sub picTopHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTopHide.Click
        subLeftView()
    End Sub

    ''' <summary>
    ''' MytableLayoutPanel is hidden while controls are moved and shown again at the end.
    ''' Controls.Add moves the date picker and the three buttons out of their current container into
    ''' pnlDtpMonth, where they get fixed positions.
    ''' </summary>
    Sub subLeftView()
        MytableLayoutPanel.Visible = False
        picTopHide.Visible = False
        spcMonth2.Visible = True
        pnlDtpMonth.Controls.Add(DtpMdate)
        pnlDtpMonth.Controls.Add(btn이전달)
        pnlDtpMonth.Controls.Add(btn오늘로)
        pnlDtpMonth.Controls.Add(btn다음달)

        DtpMdate.Location = New Point(14, 12)
        btn이전달.Location = New Point(42, 56)
        btn오늘로.Location = New Point(79, 56)
        btn다음달.Location = New Point(116, 56)
        spcMonth1.Orientation = Orientation.Vertical

        ' The layout choice is saved to the ini file before any content is reloaded.
        Call WriteIni(IniFileName, "fsched", "bnlMonthLeftView", "True")
        '왼쪽에 트리,그리드 창이 나올때 보이기
        If chkDayMemo.Checked = True Then Call DayMemoQuery()
        If chkMonthMemo.Checked = True Then Call MonthMemo조회()
        If chkTodo.Checked = True Then Call GrdTodoQuery()
        ' Both category grids are rebuilt if either category checkbox is checked.
        If chkCategoryiLjung.Checked = True Or chkCategoriHoliday.Checked = True Then
            GrdCategoryiLjungView()
            GrdCategoryHolidayView()
        End If

        ' The splitter position comes from the ini file with a default of 222. Val returns 0 for
        ' text that is not numeric.
        spcMonth1.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "spcMonth1_Width", "222"))

        blnLeftView = True
        ' The SplitterMoved handler is called directly with Nothing as its event arguments, so
        ' that handler must work without them.
        Call spcMonth1_SplitterMoved(spcMonth1, Nothing)
        MytableLayoutPanel.Visible = True
    End Sub

    ''' <summary>
    ''' Reverses subLeftView by moving the date picker and buttons into spcMonth1.Panel1 and hiding
    ''' spcMonth2.
    ''' </summary>
    Sub subTopView()
        MytableLayoutPanel.Visible = False
        blnLeftView = False
        Call WriteIni(IniFileName, "fsched", "bnlMonthLeftView", "False")
        spcMonth2.Visible = False
        spcMonth1.Panel1.Controls.Add(DtpMdate)
        spcMonth1.Panel1.Controls.Add(btn이전달)
        spcMonth1.Panel1.Controls.Add(btn오늘로)
        spcMonth1.Panel1.Controls.Add(btn다음달)


        DtpMdate.Location = New Point(10, 4)
        ' Each control is placed to the right of the one before it. For example, a picker at X 10
        ' that is 120 wide puts btn이전달 at X 140, and if that button is 30 wide btn오늘로 goes to X
        ' 175.
        btn이전달.Location = New Point(DtpMdate.Location.X + DtpMdate.Width + 10, 8)
        btn오늘로.Location = New Point(btn이전달.Location.X + btn이전달.Width + 5, 8)
        btn다음달.Location = New Point(btn오늘로.Location.X + btn오늘로.Width + 5, 8)
        picTopHide.Location = New Point(btn다음달.Location.X + btn다음달.Width + 12, 12)
        picTopHide.Visible = True
        spcMonth1.Orientation = Orientation.Horizontal
        ' A distance of 40 limits Panel1 to a thin bar that holds only the picker and buttons.
        spcMonth1.SplitterDistance = 40
        MytableLayoutPanel.Visible = True
    End Sub

    ''' <summary>
    ''' The menu's Checked state is only read here, never toggled: False selects the left view and
    ''' True selects the top view.
    ''' </summary>
    Private Sub mnuLeftHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLeftHide.Click
        If mnuLeftHide.Checked = False Then
            subLeftView()
        Else
            subTopView()
        End If


    End Sub


#End Region

End Class
