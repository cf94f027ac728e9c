' Loads the schedule ('일정') and special-note ('특기') category lists from T_Categori into two
' checkbox grids, and restores the done and not-done checkboxes from the filter code in T_Option.
' Each grid's View method first calls its Set method to rebuild the columns, then adds the rows.
' Checking a row, a checkbox or an all-toggle picture goes through CategoryChange, which writes
' every row's f_필터 and the three-character f_필터유무 code, updates frmMain's filter menu and redraws
' the calendar. The remaining handlers move between weeks and switch between a left layout and a
' top layout, and the choice is saved to the ini file. All database work uses mdl1.db, which is
' opened on demand when Db_Open_Plag is False.
Imports System.Data.OleDb

Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    '그리드 카테고리 뷰
    Sub GrdCategoryiLjungView()
        ' Any exception here goes to a message box, so a failed load leaves the grid partly filled
        ' and the form still running.
        Try
            ' The six arrays act as parallel columns for one category row; slot 0 is kept for the
            ' row whose code is "i0", and the other rows are appended after it.
            Dim blnfilter(0) As Boolean
            Dim strid(0) As String
            Dim strcode(0) As String
            Dim strName(0) As String
            Dim strcolor(0) As String
            Dim strcharcolor(0) As String

            Call GrdCategoryiLjungSet()

            '디비가 열린상태가 아니면 디비열어준다.
            If mdl1.Db_Open_Plag = False Then mdl1.DbOpen()

            ' f_필터유무 is the three-character code that CategoryChange writes: position 1 is the
            ' overall filter flag, position 2 the done flag and position 3 the not-done flag.
            Dim DbReader As OleDb.OleDbDataReader = mdl1.db.ExecuteReader("Select f_필터유무 from T_Option")
            If DbReader.Read() Then
                '완료체크박스 체크
                If Mid(Trim(DbReader.Item("f_필터유무")), 2, 1) = "1" Then
                    ' Setting Checked from code does not raise the Click event, so restoring these
                    ' boxes does not call CategoryChange.
                    chk완료.Checked = True
                Else
                    chk완료.Checked = False
                End If
                '미완료체크박스 체크
                If Mid(Trim(DbReader.Item("f_필터유무")), 3, 1) = "1" Then
                    chk미완료.Checked = True
                Else
                    chk미완료.Checked = False
                End If

            End If
            DbReader.Close()

            '그리드 카테고리
            Dim intSw As Int16 = 1
            ' Rows come in f_카테고리순서 order, but the "i0" row is always put at index 0 wherever the
            ' query returns it.
            DbReader = mdl1.db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
            While DbReader.Read()
                If DbReader.Item("f_코드") = "i0" Then
                    blnfilter(0) = IIf(Trim(DbReader.Item("f_필터")) = "1", True, False)
                    strid(0) = DbReader.Item("f_id")
                    strcode(0) = DbReader.Item("f_코드")
                    strName(0) = IIf(Trim(DbReader.Item("f_이름")) = "", "카테고리없음", DbReader.Item("f_이름"))
                    strcolor(0) = DbReader.Item("f_카테고리색")
                    strcharcolor(0) = DbReader.Item("f_카테고리글자색")
                Else
                    ' The arrays grow by one element per non-"i0" row; intSw is both the next free
                    ' index and, after the loop, the total row count including slot 0.
                    ReDim Preserve blnfilter(intSw), strid(intSw), strcode(intSw), strName(intSw), strcolor(intSw), strcharcolor(intSw)

                    blnfilter(intSw) = IIf(Trim(DbReader.Item("f_필터")) = "1", True, False)
                    strid(intSw) = DbReader.Item("f_id")
                    strcode(intSw) = DbReader.Item("f_코드")
                    strName(intSw) = IIf(Trim(DbReader.Item("f_이름")) = "", "카테고리없음", DbReader.Item("f_이름"))
                    strcolor(intSw) = DbReader.Item("f_카테고리색")
                    strcharcolor(intSw) = DbReader.Item("f_카테고리글자색")
                    intSw += 1
                End If
            End While
            DbReader.Close()

            Dim intCount As Int16
            ' The loop covers slots 0 to intSw-1. For example, with "i0" plus three other
            ' categories, intSw is 4 and four grid rows are added.
            For intCount = 0 To intSw - 1
                ' The value order must match the columns built in GrdCategoryiLjungSet: check box,
                ' hidden id, hidden code, name.
                GrdCategoryiLjung.Rows.Add(blnfilter(intCount), strid(intCount), strcode(intCount), strName(intCount))
                '그리드 색설정
                Dim style As New DataGridViewCellStyle
                ' The "i0" row and any row whose stored color is "-1" keep the default style;
                ' other colors are stored as ARGB integers in text form and converted back here.
                If strcode(intCount) = "i0" Then
                Else
                    If strcolor(intCount) = "-1" Then
                    Else
                        style.BackColor = Color.FromArgb(CType(strcolor(intCount), Int32))
                        style.ForeColor = Color.FromArgb(CType(strcharcolor(intCount), Int32))
                    End If
                End If
                ' The style is applied to the row just added, which is always the last row because
                ' rows are only appended.
                GrdCategoryiLjung.Rows(GrdCategoryiLjung.Rows.Count - 1).DefaultCellStyle = style
            Next

            '그리드 카테고리 헤더 안보이도록 하기
            GrdCategoryiLjung.ColumnHeadersVisible = True

            GrdCategoryiLjung.ColumnHeadersVisible = False

            GrdCategoryiLjung.ClearSelection()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    '그리드 카테고리 뷰
    Sub GrdCategoryHolidayView()

        ' Mirrors GrdCategoryiLjungView for the '특기' categories, with "t0" taking slot 0. This
        ' method has no Try block, so an error here reaches the caller.
        Dim blnfilter(0) As Boolean
        Dim strid(0) As String
        Dim strcode(0) As String
        Dim strName(0) As String
        Dim strcolor(0) As String
        Dim strcharcolor(0) As String

        ' The grid must be cleared and rebuilt before rows are added; otherwise a second call
        ' would duplicate every category.
        Call GrdCategoryHolidaySet()

        '디비가 열린상태가 아니면 디비열어준다.
        If mdl1.Db_Open_Plag = False Then mdl1.DbOpen()
        '그리드 카테고리
        Dim intSw As Int16 = 1
        Dim DbReader As OleDb.OleDbDataReader = mdl1.db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
        While DbReader.Read()
            If DbReader.Item("f_코드") = "t0" Then
                blnfilter(0) = IIf(Trim(DbReader.Item("f_필터")) = "1", True, False)
                strid(0) = DbReader.Item("f_id")
                strcode(0) = DbReader.Item("f_코드")
                strName(0) = IIf(Trim(DbReader.Item("f_이름")) = "", "카테고리없음", DbReader.Item("f_이름"))
                strcolor(0) = DbReader.Item("f_카테고리색")
                strcharcolor(0) = DbReader.Item("f_카테고리글자색")
            Else
                ReDim Preserve blnfilter(intSw), strid(intSw), strcode(intSw), strName(intSw), strcolor(intSw), strcharcolor(intSw)

                blnfilter(intSw) = IIf(Trim(DbReader.Item("f_필터")) = "1", True, False)
                strid(intSw) = DbReader.Item("f_id")
                strcode(intSw) = DbReader.Item("f_코드")
                strName(intSw) = IIf(Trim(DbReader.Item("f_이름")) = "", "카테고리없음", DbReader.Item("f_이름"))
                strcolor(intSw) = DbReader.Item("f_카테고리색")
                strcharcolor(intSw) = DbReader.Item("f_카테고리글자색")
                intSw += 1
            End If
        End While
        DbReader.Close()

        Dim intCount As Int16
        For intCount = 0 To intSw - 1
            GrdCategoryHoliday.Rows.Add(blnfilter(intCount), strid(intCount), strcode(intCount), strName(intCount))
            '그리드 색설정
            Dim style As New DataGridViewCellStyle
            If strcode(intCount) = "t0" Then
            Else
                If strcolor(intCount) = "-1" Then
                Else
                    style.BackColor = Color.FromArgb(CType(strcolor(intCount), Int32))
                    style.ForeColor = Color.FromArgb(CType(strcharcolor(intCount), Int32))
                End If
            End If
            GrdCategoryHoliday.Rows(GrdCategoryHoliday.Rows.Count - 1).DefaultCellStyle = style
        Next

        GrdCategoryHoliday.ClearSelection()

    End Sub

    '주간 스케줄 카테고리 그리드 셋팅
    Private Sub GrdCategoryiLjungSet()
        ' The grid ends up with four columns: ColumnCount = 3 creates three text columns, and the
        ' checkbox column is then inserted in front of them at index 0.
        GrdCategoryiLjung.Rows.Clear()
        GrdCategoryiLjung.Columns.Clear()  '칼럼초기화
        GrdCategoryiLjung.ColumnCount = 3

        Dim column As New DataGridViewCheckBoxColumn

        With column
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate = New DataGridViewCheckBoxCell
            .CellTemplate.Style.BackColor = Color.Beige '체크테그 셀 색설정
        End With

        GrdCategoryiLjung.Columns.Insert(0, column)

        '그리드 색설정
        With GrdCategoryiLjung.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GrdCategoryiLjung.Font, FontStyle.Bold)
        End With

        With GrdCategoryiLjung
            .EditMode = DataGridViewEditMode.EditOnEnter 'Enter 하면 셀에 있는 텍스트선택(비주얼 스튜디오 설정시) 
            .Name = "grdCategoryiLjung" '그리드의 이름 설정
            .Columns.Item(0).Visible = True
            .Columns.Item(1).Visible = False
            .Columns.Item(2).Visible = False
            .Columns.Item(0).Width = 5
            ' Column 3 holds the category name and takes the full grid width; columns 1 and 2 (id
            ' and code) are hidden but still read by CategoryChange.
            .Columns.Item(3).Width = .Width
            .Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders '로우 사이즈 자동조절 켬(그리드데이터 바인딩후에 사용)
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised '입체감 주기
            .CellBorderStyle = DataGridViewCellBorderStyle.Single '입체감 주기
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False '그리드 row 머릿말 인덱스 표시 제거
            .ColumnHeadersVisible = False
            .Columns.Item(0).Name = "0"
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect '행 선택
            .GridColor = GrdCategoryiLjung.BackgroundColor
        End With
    End Sub

    '주간 스케줄 카테고리 그리드 셋팅
    Private Sub GrdCategoryHolidaySet()
        ' Builds the same four-column layout as GrdCategoryiLjungSet for the '특기' grid.
        GrdCategoryHoliday.Rows.Clear()
        GrdCategoryHoliday.Columns.Clear()  '칼럼초기화
        GrdCategoryHoliday.ColumnCount = 3

        Dim column As New DataGridViewCheckBoxColumn

        With column
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate = New DataGridViewCheckBoxCell
            .CellTemplate.Style.BackColor = Color.Beige '체크테그 셀 색설정
        End With

        GrdCategoryHoliday.Columns.Insert(0, column)

        '그리드 색설정
        With GrdCategoryHoliday.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GrdCategoryHoliday.Font, FontStyle.Bold)
        End With

        With GrdCategoryHoliday
            .EditMode = DataGridViewEditMode.EditOnEnter 'Enter 하면 셀에 있는 텍스트선택(비주얼 스튜디오 설정시) 
            .Name = "grdCategoryHoliday" '그리드의 이름 설정
            .Columns.Item(1).Visible = False
            .Columns.Item(2).Visible = False
            .Columns.Item(3).Width = .Width
            .Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders '로우 사이즈 자동조절 켬(그리드데이터 바인딩후에 사용)
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised '입체감 주기
            .CellBorderStyle = DataGridViewCellBorderStyle.Single '입체감 주기
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False '그리드 row 머릿말 인덱스 표시 제거
            .ColumnHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect '행 선택
            .GridColor = GrdCategoryHoliday.BackgroundColor
        End With
    End Sub

    'WEEK 카테고리 체크박스 클릭 이벤트
    Private Sub GrdCategoryiLjung_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryiLjung.CellClick
        ' Clicking anywhere only clears the highlight; the filter changes through
        ' CellContentClick.
        GrdCategoryiLjung.ClearSelection()
    End Sub

    'WEEK 카테고리 체크박스 클릭 이벤트
    Private Sub GrdCategoryiLjung_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryiLjung.CellContentClick

        ' The check value is flipped here and then saved. CategoryChange reads Cells(0) of every
        ' row, so the new value must be in place before the call.
        GrdCategoryiLjung.Rows(e.RowIndex).Cells(0).Value = Not (GrdCategoryiLjung.Rows(e.RowIndex).Cells(0).Value)

        Call CategoryChange()

    End Sub

    ''' <summary>
    ''' Saves the check state of every row in both grids to T_Categori and then builds the f_필터유무
    ''' code. Example: three schedule rows all checked, two special rows all checked and both boxes
    ''' checked first gives "111", and the all-selected rule below turns it into "011". Two of three
    ''' schedule rows checked with both boxes unchecked gives "100". Nothing checked at all gives
    ''' "00".
    ''' </summary>
    Sub CategoryChange()
        Dim intCount As Int16 = 0
        Dim intSw As Integer
        Dim str필터 As String
        Dim intiLjungCount As Int16 = 0
        Dim intHolidayCount As Int16 = 0
        Dim blnChk As Boolean = False
        Dim str완료필터 As String = ""
        Dim str미완료필터 As String = ""
        Dim intcount1 As Int16 = 0
        Dim strValue As String = ""

        If mdl1.Db_Open_Plag = False Then mdl1.DbOpen()

        '카테고리 필터 변경
        For intCount = 0 To GrdCategoryiLjung.Rows.Count - 1
            ' Each row is written every time, checked or not, so the table always matches the grid
            ' after this loop.
            If GrdCategoryiLjung.Rows(intCount).Cells(0).Value = True Then
                intiLjungCount += 1
                ' The row is matched on the id stored in hidden column 1, with the id in text form
                ' on both sides of the comparison.
                strValue = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(GrdCategoryiLjung.Item(1, intCount).Value) & "'"
                intSw = mdl1.db.ExecuteNonQuery(strValue)
                blnChk = True
            Else
                strValue = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(GrdCategoryiLjung.Item(1, intCount).Value) & "'"
                intSw = mdl1.db.ExecuteNonQuery(strValue)
            End If
        Next

        For intcount1 = 0 To GrdCategoryHoliday.Rows.Count - 1
            If GrdCategoryHoliday.Rows(intcount1).Cells(0).Value = True Then
                intHolidayCount += 1
                strValue = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(GrdCategoryHoliday.Item(1, intcount1).Value) & "'"
                intSw = mdl1.db.ExecuteNonQuery(strValue)
                blnChk = True
            Else
                strValue = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(GrdCategoryHoliday.Item(1, intcount1).Value) & "'"
                intSw = mdl1.db.ExecuteNonQuery(strValue)
            End If
        Next

        '필터정보 셋팅 시작
        If blnChk = True Or chk미완료.Checked = True Or chk완료.Checked = True Then
            If chk미완료.Checked = True Then str미완료필터 = "1" Else str미완료필터 = "0"
            If chk완료.Checked = True Then str완료필터 = "1" Else str완료필터 = "0"
            str필터 = "1"
        Else
            str완료필터 = "0"
            ' str미완료필터 stays "" here, so the stored code is only "00".
            str필터 = "0"
        End If

        ' When a For loop ends normally, its counter equals the row count, so this test means
        ' every row in both grids and both status boxes are checked; selecting everything counts
        ' as no filter.
        If intiLjungCount = intCount And chk미완료.Checked = True And chk완료.Checked = True And intHolidayCount = intcount1 Then
            str필터 = "0"
        End If

        ' This case is the same as the Else branch above, so the overall flag is still "0".
        If intiLjungCount = 0 And chk미완료.Checked = False And chk완료.Checked = False And intHolidayCount = 0 Then
            str필터 = "0"
        End If

        ' The order here (overall, done, not-done) must match the positions that
        ' GrdCategoryiLjungView reads with Mid.
        strValue = str필터 & str완료필터 & str미완료필터

        strValue = "Update T_Option set f_필터유무 = '" & strValue & "'"
        intSw = mdl1.db.ExecuteNonQuery(strValue)

        ' The main form's filter menu shows a bold 12-point pink "필터ON" label only while the
        ' overall flag is "1".
        If str필터 = "1" Then
            frmMain.FilterMenu.Text = "필터ON(&C)"
            frmMain.FilterMenu.BackColor = Color.Pink
            Dim ft1 As New Font(frmMain.FilterMenu.Font.FontFamily, 12, System.Drawing.FontStyle.Bold)
            frmMain.FilterMenu.Font = ft1
        Else
            frmMain.FilterMenu.Text = "필터(&C)"
            frmMain.FilterMenu.BackColor = Color.Transparent
            Dim ft1 As New Font(frmMain.FilterMenu.Font.FontFamily, 9, System.Drawing.FontStyle.Regular)
            frmMain.FilterMenu.Font = ft1
        End If

        '메인폼의 우측메모 세팅
        frmMain.grd오늘알람조회()

        '달력 다시 그림
        Call Calender_build()

    End Sub

    'WEEK 카테고리 체크박스 클릭 이벤트
    Private Sub GrdCategoryHoliday_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryHoliday.CellClick
        GrdCategoryHoliday.ClearSelection()
    End Sub

    'WEEK 카테고리 체크박스 클릭 이벤트
    Private Sub GrdCategoryHoliday_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdCategoryHoliday.CellContentClick

        ' Works the same as the schedule grid's content click: the value is flipped first, then
        ' saved through CategoryChange.
        GrdCategoryHoliday.Rows(e.RowIndex).Cells(0).Value = Not (GrdCategoryHoliday.Rows(e.RowIndex).Cells(0).Value)

        Call CategoryChange()

    End Sub

    '체크박스 완료
    Private Sub chk완료_Click(sender As Object, e As EventArgs) Handles chk완료.Click, chk미완료.Click
        ' Both status checkboxes share this handler, and Click fires after the Checked state has
        ' changed, so CategoryChange sees the new value.
        Call CategoryChange()
    End Sub

    Private Sub chkCategoryiLjung_CheckedChanged(sender As Object, e As EventArgs) Handles chkCategoryiLjung.CheckedChanged

    End Sub

    '카테고리 일정 선택
    Private Sub piciLjungAll_Click(sender As Object, e As EventArgs) Handles piciLjungAll.Click

        ' Tag "A" means the next click checks all rows; any other Tag value, including an unset
        ' one, unchecks all rows. The Tag then switches so that the next click does the opposite.
        If piciLjungAll.Tag = "A" Then
            piciLjungAll.Tag = "N"
            For i As Int16 = 0 To GrdCategoryiLjung.Rows.Count - 1
                GrdCategoryiLjung.Rows(i).Cells(0).Value = True
            Next
        Else
            piciLjungAll.Tag = "A"
            For i As Int16 = 0 To GrdCategoryiLjung.Rows.Count - 1
                GrdCategoryiLjung.Rows(i).Cells(0).Value = False
            Next
        End If

        Call CategoryChange()

    End Sub

    '카테고리 특기사항 선택
    Private Sub picHolidayAll_Click(sender As Object, e As EventArgs) Handles picHolidayAll.Click

        ' Uses the same Tag rule as piciLjungAll_Click, applied to the special-note grid.
        If picHolidayAll.Tag = "A" Then
            picHolidayAll.Tag = "N"
            For i As Int16 = 0 To GrdCategoryHoliday.Rows.Count - 1
                GrdCategoryHoliday.Rows(i).Cells(0).Value = True
            Next
        Else
            picHolidayAll.Tag = "A"
            For i As Int16 = 0 To GrdCategoryHoliday.Rows.Count - 1
                GrdCategoryHoliday.Rows(i).Cells(0).Value = False
            Next
        End If

        Call CategoryChange()

    End Sub

    Private Sub GrdCategoryiLjung_LostFocus(sender As Object, e As EventArgs) Handles GrdCategoryiLjung.LostFocus
        '삭제가 진행중이 아니라면
        If bln삭제중 = False Then
            ' The row selection is kept while bln삭제중 is True and cleared on leaving the grid in
            ' every other case.
            DirectCast(sender, DataGridView).ClearSelection()
        End If
    End Sub

    Private Sub GrdCategoryHoliday_LostFocus(sender As Object, e As EventArgs) Handles GrdCategoryHoliday.LostFocus
        '삭제가 진행중이 아니라면
        If bln삭제중 = False Then
            DirectCast(sender, DataGridView).ClearSelection()
        End If
    End Sub

    '이전주로 이동
    Private Sub btn이전주_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이전주.Click
        ' The three navigation buttons only hand off to the week-moving routines.
        Call Move이전주()
    End Sub

    '오늘날자로 이동
    Private Sub btn오늘로_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn오늘.Click
        Call Move오늘()
    End Sub

    '다음주로 이동
    Private Sub btn다음달_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn다음주.Click
        Call Move다음주()
    End Sub

    '탑뷰로 화면을 바꿈
    Private Sub picLeftHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLeftHide.Click
        Call subTopView()
    End Sub

    '왼쪽뷰로 화면을 바꿈
    Private Sub picTopHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTopHide.Click
        Call subLeftView()
    End Sub

    '뷰를 왼쪽뷰로 세팅
    Sub subLeftView()

        ' The layout panel is hidden while controls are moved and shown again at the end, so the
        ' change is not drawn step by step.
        MytableLayoutPanel.Visible = False
        picTopHide.Visible = False

        spcWeekly2.Visible = True
        ' Adding WeekCalen and pnlSelect to PnlCal takes them out of the splitter panel that
        ' subTopView put them in.
        PnlCal.Controls.Add(WeekCalen)
        PnlCal.Controls.Add(pnlSelect)

        spcWeekly1.Orientation = Orientation.Vertical 'left-right

        '주달력 왼쪽뷰로 설정
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "bnlWeeklyLeftView", True)


        '요약정보 디비조회
        If chkDayMemo.Checked = True Then Call DayMemoQuery()     '데이메모 조회
        If chkMonthMemo.Checked = True Then Call MonthMemo조회()  '먼스메모 조회
        If chkTodo.Checked = True Then Call GrdTodoQuery()        '할것 디비조회
        ' The two category grids are filled only when at least one category pane is enabled, and
        ' then both are filled together.
        If chkCategoryiLjung.Checked = True Or chkCategoriHoliday.Checked = True Then
            Call GrdCategoryiLjungView() '카테고리view
            Call GrdCategoryHolidayView() '카테고리view
        End If

        ' Val turns the ini text into a number; when the key is missing, the default "222" gives a
        ' splitter distance of 222.
        spcWeekly1.SplitterDistance = Val(mdl1.ReadIni(mdl1.IniFileName, "fsched", "spcMonth1_Width", "222"))

        blnLeftView = True

        chkDayMemo.Visible = True
        picDayMemo.Visible = True
        chkMonthMemo.Visible = True
        picMonthMemo.Visible = True
        chkTodo.Visible = True
        picTodo.Visible = True
        chkCategoryiLjung.Visible = True
        picCategoryiLjung.Visible = True
        chkCategoriHoliday.Visible = True
        pinCategoryHoliday.Visible = True

        ' The splitter handler is run directly, so whatever layout it does also happens after this
        ' code-driven change.
        Call spcWeekly1_SplitterMoved(spcWeekly1, Nothing)

        MytableLayoutPanel.Visible = True
    End Sub

    '뷰를 탑뷰로 세팅
    Sub subTopView()
        ' Hides the side panes and places the calendar at the top of spcWeekly1. blnLeftView is
        ' stored as False so that the next start uses this layout.
        MytableLayoutPanel.Visible = False
        '주달력 탑뷰로 설정
        blnLeftView = False

        mdl1.WriteIni(mdl1.IniFileName, "fsched", "bnlWeeklyLeftView", blnLeftView)

        spcWeekly2.Visible = False

        ' A 2×1 calendar shows two months side by side. SplitterDistance is then set from the
        ' calendar's new height plus a 5-pixel margin.
        WeekCalen.CalendarDimensions = New Size(2, 1)
        spcWeekly1.Orientation = Orientation.Horizontal     ' top-btn
        spcWeekly1.SplitterDistance = WeekCalen.Height + 5
        spcWeekly1.Panel1.Controls.Add(WeekCalen)
        spcWeekly1.Panel1.Controls.Add(pnlSelect)

        WeekCalen.Location = New Point(5, 5)
        ' pnlSelect sits 18 pixels to the right of the calendar. For example, a calendar at x = 5
        ' with width 450 puts the panel at x = 473, and 50 pixels below the calendar's top.
        pnlSelect.Location = New Point(WeekCalen.Location.X + WeekCalen.Width + 18, WeekCalen.Location.Y + 50)

        picTopHide.Visible = True
        ' The picture for going back to the left layout is placed at the same x as pnlSelect, 20
        ' pixels above the calendar's bottom, and brought to the front so pnlSelect cannot cover
        ' it.
        picTopHide.Location = New Point(WeekCalen.Location.X + WeekCalen.Width + 18, WeekCalen.Location.Y + WeekCalen.Height - 20)
        picTopHide.BringToFront()

        picLeftHide.Visible = False

        chkDayMemo.Visible = False
        picDayMemo.Visible = False
        chkMonthMemo.Visible = False
        picMonthMemo.Visible = False
        chkTodo.Visible = False
        picTodo.Visible = False
        chkCategoryiLjung.Visible = False
        picCategoryiLjung.Visible = False
        chkCategoriHoliday.Visible = False
        pinCategoryHoliday.Visible = False

        MytableLayoutPanel.Visible = True
    End Sub

    '메뉴-화면-요약정보 왼쪽뷰 or 탑뷰로 바꿈
    Private Sub mnuLeftHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLeftHide.Click
        ' When the menu item is unchecked, the left layout is chosen; when it is checked, the top
        ' layout is chosen. This handler does not change the menu item's Checked value.
        If mnuLeftHide.Checked = False Then
            Call subLeftView()
        Else
            Call subTopView()
        End If
    End Sub

End Class
