''' <summary>
''' Shows the schedule ('일정') and special-note ('특기') categories from T_Categori as two checkbox
''' grids, and saves the user's choices as each category's f_필터 flag. It also saves a
''' three-character flag string in T_Option.f_필터유무. On load, each grid is first rebuilt with fixed
''' columns and then filled from the database; the fill relies on that column layout. The confirm
''' button writes every row back and derives the overall on/off flag from the checked counts and the
''' two completion checkboxes. It then updates the main form's filter menu and refreshes whichever
''' calendar view is the active MDI child.
''' </summary>
Public Class frmFilter
    Private Sub frmFilter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Column setup must run before the fills, because Rows.Add passes values positionally into the
    ''' four columns that the setup methods create.
    ''' </summary>
    Private Sub frmFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Grd필터초기화()
        Call Grd특기필터초기화()
        Call Grd필터조회()
        Call Grd특기필터조회()
    End Sub
    ''' <summary>
    ''' Restores the saved state from T_Option and fills Grd필터 with the schedule categories in
    ''' f_카테고리순서 order, except that the "i0" row is always placed first.
    ''' </summary>
    Private Sub Grd필터조회()
        Dim bCheck(0 To 0) As Boolean
        Dim iId(0 To 0) As String
        Dim sCode(0 To 0), sName(0 To 0), sCol(0 To 0), sFont(0 To 0) As String
        Dim rs As OleDb.OleDbDataReader
        Dim i As Short
        Dim n As Short

        If Db_Open_Plag = False Then Call DbOpen()

        ' f_필터유무 is read one position at a time: character 1 is the overall on/off flag shown in
        ' the label, character 2 drives chk완료 and character 3 drives chk미완료. A checkbox is only
        ' ever set here, never cleared.
        rs = db.ExecuteReader("Select f_필터유무 from T_Option")
        If rs.Read Then
            If Mid(Trim(rs.Item("F_필터유무")), 1, 1) = "1" Then
                Lbl필터.Text = "일정ㆍ특기사항 필터적용 : ON"
            Else
                Lbl필터.Text = "일정ㆍ특기사항 필터적용 : OFF"
            End If
            If Mid(Trim(rs.Item("F_필터유무")), 2, 1) = "1" Then
                chk완료.Checked = True
            End If
            If Mid(Trim(rs.Item("F_필터유무")), 3, 1) = "1" Then
                chk미완료.Checked = True
            End If
        End If
        rs.Close()

        ' Slot 0 is reserved for the "i0" row and other rows are appended from 1. For example,
        ' with the order a, i0, b, a goes to 1, i0 to 0 and b to 2, i ends at 3 and the grid shows
        ' i0, a, b.
        i = 1
        rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
        Do While rs.Read
            If rs.Item("F_코드") = "i0" Then
                ' An empty or blank f_이름 is displayed as "카테고리없음".
                bCheck(0) = IIf(Trim(rs.Item("F_필터")) = "1", True, False)
                iId(0) = rs.Item("F_id")
                sCode(0) = rs.Item("F_코드")
                sName(0) = IIf(Trim(rs.Item("f_이름")) = "", "카테고리없음", rs.Item("f_이름"))
                sCol(0) = rs.Item("F_카테고리색")
                sFont(0) = rs.Item("F_카테고리글자색")
            Else
                'gCategori이용하기 때문에 index = 0(빈값)을 띄음
                ReDim Preserve bCheck(0 To i)
                ReDim Preserve iId(0 To i)
                ReDim Preserve sCode(0 To i)
                ReDim Preserve sName(0 To i)
                ReDim Preserve sCol(0 To i)
                ReDim Preserve sFont(0 To i)
                bCheck(i) = IIf(Trim(rs.Item("F_필터")) = "1", True, False)
                iId(i) = rs.Item("F_id")
                sCode(i) = rs.Item("F_코드")
                sName(i) = IIf(Trim(rs.Item("f_이름")) = "", "카테고리없음", rs.Item("f_이름"))
                sCol(i) = rs.Item("F_카테고리색")
                sFont(i) = rs.Item("F_카테고리글자색")
                i = i + 1
            End If
        Loop
        rs.Close()

        ' Slot 0 is always added, so the grid has i rows. Colours are stored as ARGB integers in
        ' text form and converted implicitly by FromArgb.
        For n = 0 To i - 1
            Grd필터.Rows.Add(bCheck(n), iId(n), sCode(n), sName(n))
            Dim rowStyle As New DataGridViewCellStyle
            ' The "i0" row keeps the default style. For other rows, a stored background of "-1"
            ' means that only the font colour is applied.
            If sCode(n) <> "i0" Then
                rowStyle.ForeColor = Color.FromArgb(sFont(n))
                If sCol(n) <> "-1" Then
                    rowStyle.BackColor = Color.FromArgb(sCol(n))
                End If
            End If
            ' The style is assigned to the row just added, which is the last row.
            Grd필터.Rows(Grd필터.Rows.Count - 1).DefaultCellStyle = rowStyle
            rowStyle = Nothing
        Next
        Grd필터.ClearSelection()
    End Sub
    ''' <summary>
    ''' Same procedure as Grd필터조회 for '특기' categories, with "t0" as the code pinned to slot 0. It
    ''' does not touch T_Option.
    ''' </summary>
    Private Sub Grd특기필터조회()
        Dim bCheck(0 To 0) As Boolean
        Dim iId(0 To 0) As String
        Dim sCode(0 To 0), sName(0 To 0), sCol(0 To 0), sFont(0 To 0) As String
        Dim rs As OleDb.OleDbDataReader
        Dim i As Short
        Dim n As Short

        If Db_Open_Plag = False Then Call DbOpen()

        i = 1
        rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
        Do While rs.Read
            If rs.Item("F_코드") = "t0" Then
                bCheck(0) = IIf(Trim(rs.Item("F_필터")) = "1", True, False)
                iId(0) = rs.Item("F_id")
                sCode(0) = rs.Item("F_코드")
                sName(0) = IIf(Trim(rs.Item("f_이름")) = "", "카테고리없음", rs.Item("f_이름"))
                sCol(0) = rs.Item("F_카테고리색")
                sFont(0) = rs.Item("F_카테고리글자색")
            Else
                'gCategori이용하기 때문에 index = 0(빈값)을 띄음
                ReDim Preserve bCheck(0 To i)
                ReDim Preserve iId(0 To i)
                ReDim Preserve sCode(0 To i)
                ReDim Preserve sName(0 To i)
                ReDim Preserve sCol(0 To i)
                ReDim Preserve sFont(0 To i)
                bCheck(i) = IIf(Trim(rs.Item("F_필터")) = "1", True, False)
                iId(i) = rs.Item("F_id")
                sCode(i) = rs.Item("F_코드")
                sName(i) = IIf(Trim(rs.Item("f_이름")) = "", "카테고리없음", rs.Item("f_이름"))
                sCol(i) = rs.Item("F_카테고리색")
                sFont(i) = rs.Item("F_카테고리글자색")
                i = i + 1
            End If
        Loop
        rs.Close()

        For n = 0 To i - 1
            Grd특기필터.Rows.Add(bCheck(n), iId(n), sCode(n), sName(n))
            Dim rowStyle As New DataGridViewCellStyle
            If sCode(n) <> "t0" Then
                rowStyle.ForeColor = Color.FromArgb(sFont(n))
                If sCol(n) <> "-1" Then
                    rowStyle.BackColor = Color.FromArgb(sCol(n))
                End If
            End If
            Grd특기필터.Rows(Grd특기필터.Rows.Count - 1).DefaultCellStyle = rowStyle
            rowStyle = Nothing
        Next
        Grd특기필터.ClearSelection()
    End Sub
    ''' <summary>
    ''' Setting ColumnCount to 3 creates three text columns, and inserting the checkbox column at 0
    ''' shifts them. The result is 0 = check, 1 = hidden f_id, 2 = hidden code and 3 = visible name.
    ''' btn확인 reads the id from column 1.
    ''' </summary>
    Private Sub Grd필터초기화()
        Dim rowStyle3 As DataGridViewCellStyle

        Grd필터.Rows.Clear()
        Grd필터.Columns.Clear()
        Grd필터.ColumnCount = 3
        Dim column1 As New DataGridViewCheckBoxColumn
        With column1
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate = New DataGridViewCheckBoxCell
            .CellTemplate.Style.BackColor = Color.Beige
        End With
        Grd필터.Columns.Insert(0, column1)

        ' The header style is configured even though ColumnHeadersVisible is set to False further
        ' down.
        rowStyle3 = Grd필터.ColumnHeadersDefaultCellStyle
        rowStyle3.BackColor = Color.Navy
        rowStyle3.ForeColor = Color.White
        rowStyle3.Font = New Font(Grd필터.Font, FontStyle.Bold)

        With Grd필터
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "grd필터"
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            ' The name column takes the grid's full width at setup time.
            .Columns(3).Width = .Width
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True
            .BackgroundColor = Color.Honeydew
            ' GridColor is set to the background colour here, which overrides the ActiveBorder
            ' value set a few lines above.
            .GridColor = .BackgroundColor
        End With
        rowStyle3 = Nothing
    End Sub
    ''' <summary>
    ''' Identical layout to Grd필터초기화, applied to Grd특기필터.
    ''' </summary>
    Private Sub Grd특기필터초기화()
        Dim rowStyle3 As DataGridViewCellStyle

        Grd특기필터.Rows.Clear()
        Grd특기필터.Columns.Clear()
        Grd특기필터.ColumnCount = 3
        Dim column1 As New DataGridViewCheckBoxColumn
        With column1
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = FlatStyle.Standard
            .CellTemplate = New DataGridViewCheckBoxCell
            .CellTemplate.Style.BackColor = Color.Beige
        End With
        Grd특기필터.Columns.Insert(0, column1)

        rowStyle3 = Grd특기필터.ColumnHeadersDefaultCellStyle
        rowStyle3.BackColor = Color.Navy
        rowStyle3.ForeColor = Color.White
        rowStyle3.Font = New Font(Grd특기필터.Font, FontStyle.Bold)

        With Grd특기필터
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "grd특기필터"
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
            .MultiSelect = True
            .BackgroundColor = Color.Honeydew
            .GridColor = .BackgroundColor
        End With
        rowStyle3 = Nothing
    End Sub

    ''' <summary>
    ''' Closes without writing anything. FormClosing then disposes the form, so the next opening
    ''' reloads the state from the database.
    ''' </summary>
    Private Sub btn취소_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn취소.Click
        Grd필터.Rows.Clear()
        Me.Close()
    End Sub

    Private Sub Grd필터_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd필터.CellClick
        Grd필터.ClearSelection()
    End Sub

    Private Sub Grd필터_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd필터.CellContentClick
        ' Flips the check cell of the clicked row, whichever cell's content was clicked.
        With Grd필터.Rows(e.RowIndex).Cells(0)
            .Value = Not (.Value)
        End With
    End Sub

    ''' <summary>
    ''' Saves every row's f_필터, builds the three-character f_필터유무, updates the main menu and
    ''' refreshes the open view.
    ''' </summary>
    Private Sub btn확인_Click(sender As System.Object, e As System.EventArgs) Handles btn확인.Click
        Dim i As Short = 0
        Dim iCnt As Integer
        Dim j As Short = 0
        Dim isYes As Boolean = False
        Dim sCompl As String = ""
        Dim iCompl As String = ""
        Dim sql As String
        Dim sFilterValue As String = ""
        Dim icnt1 As Short = 0
        Dim icnt2 As Short = 0
        Dim ifilterYN As String
        Dim frmActive As Form

        If Db_Open_Plag = False Then Call DbOpen()

        ' Every row is written, both checked and unchecked, so the table ends up matching the grid
        ' exactly. Rows are matched by comparing the text form of f_id on both sides.
        For i = 0 To Grd필터.Rows.Count - 1
            If Grd필터.Rows(i).Cells(0).Value = True Then
                icnt1 = icnt1 + 1
                sql = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(Grd필터(1, i).Value) & "'"
                iCnt = db.ExecuteNonQuery(sql)
                isYes = True
            Else
                sql = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(Grd필터(1, i).Value) & "'"
                iCnt = db.ExecuteNonQuery(sql)
            End If
        Next
        ' After each For loop, i and j equal the row counts of their grids. The all-checked test
        ' below depends on this.
        For j = 0 To Grd특기필터.Rows.Count - 1
            If Grd특기필터.Rows(j).Cells(0).Value = True Then
                icnt2 = icnt2 + 1
                sql = "Update T_Categori set f_필터 = '1'where str(f_id) = '" & Str(Grd특기필터(1, j).Value) & "'"
                iCnt = db.ExecuteNonQuery(sql)
                isYes = True
            Else
                sql = "Update T_Categori set f_필터 = '0'where str(f_id) = '" & Str(Grd특기필터(1, j).Value) & "'"
                iCnt = db.ExecuteNonQuery(sql)
            End If
        Next
        ' The filter counts as on if any category is checked or either completion box is checked.
        If isYes = True Or chk미완료.Checked = True Or chk완료.Checked = True Then
            If chk미완료.Checked = True Then
                iCompl = "1"
            Else
                iCompl = "0"
            End If
            If chk완료.Checked = True Then
                sCompl = "1"
            Else
                sCompl = "0"
            End If
            ifilterYN = "1"
        Else
            ' In this branch iCompl stays "", so the value saved is just "00". A later load then
            ' leaves chk미완료 unchecked, because character 3 is empty.
            sCompl = "0"
            ifilterYN = "0"
        End If
        ' Every category in both grids checked plus both completion boxes checked filters nothing
        ' out, so the overall flag is forced to "0". For example, with 5 and 3 rows all checked, i
        ' = icnt1 = 5 and j = icnt2 = 3.
        If icnt1 = i And chk미완료.Checked = True And chk완료.Checked = True And icnt2 = j Then
            ifilterYN = "0"
        End If
        ' Nothing selected at all also means that no filter is applied.
        If icnt1 = 0 And chk미완료.Checked = False And chk완료.Checked = False And icnt2 = 0 Then
            ifilterYN = "0"
        End If

        ' The order matches what Grd필터조회 reads: on/off, then chk완료, then chk미완료. For example, some
        ' categories checked with only chk완료 ticked gives "110".
        sFilterValue = ifilterYN & sCompl & iCompl
        sql = "Update T_Option set f_필터유무 = '" & sFilterValue & "'"
        iCnt = db.ExecuteNonQuery(sql)

        ' The main menu item is shown bold and pink at size 12 while the filter is on, and regular
        ' at size 9 while it is off.
        If ifilterYN = "1" Then
            frmMain.FilterMenu.Text = "필터ON(&C)"
            frmMain.FilterMenu.BackColor = Color.Pink
            Dim LabelFont As Font = New Font(frmMain.FilterMenu.Font.FontFamily, 12, FontStyle.Bold)
            frmMain.FilterMenu.Font = LabelFont
        Else
            frmMain.FilterMenu.Text = "필터(&C)"
            frmMain.FilterMenu.BackColor = Color.Transparent
            Dim LabelFont As Font = New Font(frmMain.FilterMenu.Font.FontFamily, 9, FontStyle.Regular)
            frmMain.FilterMenu.Font = LabelFont
        End If
        frmMain.grd오늘알람조회()

        ' The active MDI child is identified by its Name, and only the daily, monthly or weekly
        ' view is redrawn. Any other child is left as it is.
        frmActive = frmMain.ActiveMdiChild

        If frmActive IsNot Nothing Then
            If frmActive.Name = "frmDaily" Then
                frmDaily.Grd할일조회()
                frmDaily.Grd특기사항조회()
                frmDaily.Grd추진사항조회()
            ElseIf frmActive.Name = "frmMonthly" Then
                ' The monthly calendar is rebuilt for the date currently selected in its picker.
                ' The side category grids are refreshed only when the left panel is shown.
                frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
                If frmMonthly.blnLeftView = True Then
                    If frmMonthly.chkCategoryiLjung.Checked = True Or frmMonthly.chkCategoryiLjung.Checked = True Then
                        frmMonthly.GrdCategoryiLjungView()
                        frmMonthly.GrdCategoryHolidayView()
                    End If
                End If
            ElseIf frmActive.Name = "frmWeekly" Then
                frmWeekly.Calender_build()
                If frmWeekly.blnLeftView = True Then
                    If frmWeekly.chkCategoryiLjung.Checked = True Or frmWeekly.chkCategoryiLjung.Checked = True Then
                        frmWeekly.GrdCategoryiLjungView()
                        frmWeekly.GrdCategoryHolidayView()
                    End If
                End If
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Selects everything in both grids and both checkboxes, then runs the confirm logic. The
    ''' all-checked rule then saves "011", which turns the filter off while keeping every category
    ''' marked.
    ''' </summary>
    Private Sub btnNo필터_Click(sender As System.Object, e As System.EventArgs) Handles btnNo필터.Click
        Dim j As Short
        For j = 0 To Grd필터.Rows.Count - 1
            Grd필터.Rows(j).Cells(0).Value = True
        Next
        chk미완료.Checked = True
        chk완료.Checked = True
        For j = 0 To Grd특기필터.Rows.Count - 1
            Grd특기필터.Rows(j).Cells(0).Value = True
        Next
        btn확인_Click(btn확인, e)
    End Sub

    ''' <summary>
    ''' Affects only the schedule grid. Nothing is saved until the confirm button is pressed.
    ''' </summary>
    Private Sub bntAll_Click(sender As System.Object, e As System.EventArgs) Handles bntAll.Click
        Dim i As Short
        For i = 0 To Grd필터.Rows.Count - 1
            Grd필터.Rows(i).Cells(0).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Clears only the schedule grid's checks and leaves the special-note grid as it is.
    ''' </summary>
    Private Sub bntNone_Click(sender As System.Object, e As System.EventArgs) Handles bntNone.Click
        Dim i As Short
        For i = 0 To Grd필터.Rows.Count - 1
            Grd필터.Rows(i).Cells(0).Value = False
        Next
    End Sub

    ''' <summary>
    ''' Clearing the selection keeps the full-row highlight from hiding the category colours.
    ''' </summary>
    Private Sub Grd특기필터_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd특기필터.CellClick
        Grd특기필터.ClearSelection()
    End Sub

    Private Sub Grd특기필터_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd특기필터.CellContentClick
        With Grd특기필터.Rows(e.RowIndex).Cells(0)
            .Value = Not (.Value)
        End With
    End Sub
    ''' <summary>
    ''' Checks every special-note category. The change is saved only through the confirm button.
    ''' </summary>
    Private Sub btn특기All_Click(sender As System.Object, e As System.EventArgs) Handles btn특기All.Click
        Dim j As Short
        For j = 0 To Grd특기필터.Rows.Count - 1
            Grd특기필터.Rows(j).Cells(0).Value = True
        Next
    End Sub
    ''' <summary>
    ''' Unchecks every special-note category and leaves the schedule grid as it is.
    ''' </summary>
    Private Sub btn특기None_Click(sender As System.Object, e As System.EventArgs) Handles btn특기None.Click
        Dim j As Short
        For j = 0 To Grd특기필터.Rows.Count - 1
            Grd특기필터.Rows(j).Cells(0).Value = False
        Next
    End Sub
End Class
