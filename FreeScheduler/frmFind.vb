' Provides an MDI child search form that takes up to three search terms and a choice of targets,
' fills the GrdFind grid with matches and sorts it by a hidden column. Load restores saved options
' from the INI file, creates the colour combo helper and then fills the category list through
' cmb카테고리조회, which needs acmb to exist already. A search runs through Grd통합검색: it rebuilds the
' 13-column grid with GrdFind초기화, packs the non-empty terms into strFind1 to strFind3, runs the
' loader for each chosen target, then sorts and sets the wrap mode. Resize keeps the result panel
' fitted to the form and refreshes column widths once iM폼완전실행이후 is True.
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    Friend WithEvents Mnu검색카테고리변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu참여자 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuWordExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTipCell As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFind3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFind2 As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents txtFind As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Until this is True, Resize only lays out the panel and skips the column-width refresh.
    ''' </summary>
    Dim iM폼완전실행이후 As Boolean = False
    ''' <summary>
    ''' Set True only while GrdFind초기화 rebuilds the grid's columns, and set back to False once the
    ''' rebuild completes.
    ''' </summary>
    Dim iM검색칼럼순서조정 As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' The form always opens inside frmMain as an MDI child.
        MdiParent = My.Forms.frmMain
    End Sub

    Private Sub frmFind_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Every activation writes 4 into this shared flag.
        intActiveChild_Flag = 4
        ' The INI value is in seconds and AutoPopDelay takes milliseconds, so the default "20"
        ' gives 20000; a non-numeric value makes Val return 0.
        ToolTipCell.AutoPopDelay = Val(ReadIni(IniFileName, "fsched", "strTooltipPopDelay", "20")) * 1000

        If TxtFind.Visible = True Then
            txtFind.Focus()
        End If
    End Sub

    Private strFind1 As String
    Private strFind2 As String
    Private strFind3 As String

    Dim acmb As clsColorCombo

    Private Sub frmFind_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Fixed offsets keep the panel below the search controls; for example, a 1000 by 800 form
        ' gives a panel 988 wide and 680 high.
        PnlFind.Top = 97
        PnlFind.Left = 7
        PnlFind.Width = Me.Width - 12
        PnlFind.Height = Me.Height - 120
        LblFindSu.Left = Me.Width - LblFindSu.Width - 20

        If iM폼완전실행이후 = False Then
            Exit Sub
        End If

        GrdFind칼럼넓이와보이기()
    End Sub

    Private Sub frmFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid's columns must exist before the search options below are applied.
        GrdFind초기화()

        Me.WindowState = FormWindowState.Maximized

        rbtn내용검색.Checked = True

        ' Each INI string such as "True" or "False" is converted to Boolean when assigned to
        ' Checked.
        chk일정.Checked = ReadIni(IniFileName, "fsched", "bln통합검색일정", "True")
        chk추진.Checked = ReadIni(IniFileName, "fsched", "bln통합검색추진", "False")
        chk일메모.Checked = ReadIni(IniFileName, "fsched", "bln통합검색일메모", "False")
        chk월메모.Checked = ReadIni(IniFileName, "fsched", "bln통합검색월메모", "False")

        Mnu검색내용한줄.Checked = ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "True")
        Mnu반복일정한건.Checked = ReadIni(IniFileName, "fsched", "bln통합검색반복한건", "False")

        ' Only a trimmed value of exactly "True" selects the 일정형 view, and only that view lets the
        ' user resize columns; anything else, including the empty default, selects the 메모형 view.
        If Trim(ReadIni(IniFileName, "fsched", "bln통합검색일정형", "")) = "True" Then
            Me.Mnu일정형보기.Checked = True
            Me.Mnu메모형보기.Checked = False
            Me.GrdFind.AllowUserToResizeColumns = True
        Else
            Me.Mnu메모형보기.Checked = True
            Me.Mnu일정형보기.Checked = False
            Me.GrdFind.AllowUserToResizeColumns = False
        End If

        ' acmb must be created here, before cmb카테고리조회, because that method passes its arrays to
        ' acmb.cmbLoad.
        acmb = New clsColorCombo(cmb일정카테고리)

        cmb카테고리조회()

        ' Index 0 is the 카테고리 전체 entry that the loader adds ahead of the database rows.
        Me.cmb일정카테고리.SelectedIndex = 0

        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Builds parallel colour and text arrays, two fixed entries followed by one entry per category
    ''' row, and hands both to the colour combo helper.
    ''' </summary>
    Public Sub cmb카테고리조회()

        ' The database is opened on demand if it is not already open.
        If Db_Open_Plag = False Then
            Call DbOpen()
        End If

        cmb일정카테고리.Items.Clear()

        Dim rst = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")

        Dim i As Int16 = 0

        Dim strColor(1) As String
        Dim strText(1) As String

        ' The two fixed entries are added only when the first row is read, and each carries colour
        ' "-1". Rows with code "i0" are skipped, so the rows i0, B and C produce 카테고리 전체, 없음, B,
        ' C.
        While rst.Read
            If i = 0 Then
                ' ReDim Preserve grows each array by one slot per entry while keeping the earlier
                ' entries.
                ReDim Preserve strColor(i)
                ReDim Preserve strText(i)
                strColor(i) = "-1"
                strText(i) = "카테고리 전체"
                i = i + 1
            End If
            If i = 1 Then
                ReDim Preserve strColor(i)
                ReDim Preserve strText(i)
                strColor(i) = "-1"
                strText(i) = "없음"
                i = i + 1
            End If
            If rst("f_코드") <> "i0" Then
                ReDim Preserve strColor(i)
                ReDim Preserve strText(i)
                strColor(i) = rst("f_카테고리색")
                strText(i) = rst("f_이름")
                i = i + 1
            End If
        End While
        rst.Close()

        acmb.cmbLoad(strColor, strText, cmb일정카테고리)
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' Column widths are recalculated after the search because Grd통합검색 rebuilds the columns.
        Grd통합검색()
        GrdFind칼럼넓이와보이기()
        If txtFind.Visible = True Then
            txtFind.Focus()
        End If

    End Sub

    Sub Grd통합검색()

        Try

            ' The confirmation appears only when all three boxes are empty, content search is
            ' selected and the whole period is chosen; answering No cancels the search before the
            ' grid is touched.
            If txtFind.Text = "" And txtFind2.Text = "" And txtFind3.Text = "" And rbtn내용검색.Checked = True And chk전체검색.Checked = True Then
                Dim msg As String
                Dim Style As Microsoft.VisualBasic.MsgBoxStyle
                Dim Title As String
                Dim Response As Microsoft.VisualBasic.MsgBoxResult

                msg = "전체기간에 검색어가 입력되지 않았습니다." & vbCrLf & vbCrLf & "전체 내용에서 검색하시겠습니까? (검색시간 지연가능)"    ' 정의할 메시지 설정
                Style = vbQuestion + vbYesNo ' 대화 상자의 나타낼 단추 및 아이콘 정의
                Title = "전체검색" ' 대화 상자의 제목을 정의합니다.

                Response = MsgBox(msg, Style, Title)   ' 대화 상자 표시
                If Response = vbNo Then   ' 사용자가 아니오 단추를 눌렀는지 확인합니다.
                    Exit Sub
                End If
            End If

            ' The grid is cleared and rebuilt before each search, so results never accumulate
            ' across searches.
            GrdFind초기화()

            GrdFind칼럼넓이와보이기()

            LblFindSu.Text = "현위치/총건수  :  0 / 0"

            ' Lets the cleared grid and the reset counter repaint before the possibly slow queries
            ' start.
            Application.DoEvents()

            Cursor = Cursors.WaitCursor
            GrdFind.SuspendLayout()

            ' Non-empty trimmed terms are packed toward strFind1 in box order. For example, an
            ' empty first box with "a" in the second and "b" in the third gives strFind1 = "a",
            ' strFind2 = "b", strFind3 = "". All eight empty and filled combinations are covered.
            If Trim(txtFind.Text) <> "" And Trim(txtFind2.Text) <> "" And Trim(txtFind3.Text) <> "" Then
                strFind1 = Trim(txtFind.Text)
                strFind2 = Trim(txtFind2.Text)
                strFind3 = Trim(txtFind3.Text)
            ElseIf Trim(txtFind.Text) <> "" And Trim(txtFind2.Text) <> "" And Trim(txtFind3.Text) = "" Then
                strFind1 = Trim(txtFind.Text)
                strFind2 = Trim(txtFind2.Text)
                strFind3 = ""
            ElseIf Trim(txtFind.Text) <> "" And Trim(txtFind2.Text) = "" And Trim(txtFind3.Text) <> "" Then
                strFind1 = Trim(txtFind.Text)
                strFind2 = Trim(txtFind3.Text)
                strFind3 = ""
            ElseIf Trim(txtFind.Text) <> "" And Trim(txtFind2.Text) = "" And Trim(txtFind3.Text) = "" Then
                strFind1 = Trim(txtFind.Text)
                strFind2 = ""
                strFind3 = ""
            ElseIf Trim(txtFind.Text) = "" And Trim(txtFind2.Text) <> "" And Trim(txtFind3.Text) <> "" Then
                strFind1 = Trim(txtFind2.Text)
                strFind2 = Trim(txtFind3.Text)
                strFind3 = ""
            ElseIf Trim(txtFind.Text) = "" And Trim(txtFind2.Text) <> "" And Trim(txtFind3.Text) = "" Then
                strFind1 = Trim(txtFind2.Text)
                strFind2 = ""
                strFind3 = ""
            ElseIf Trim(txtFind.Text) = "" And Trim(txtFind2.Text) = "" And Trim(txtFind3.Text) <> "" Then
                strFind1 = Trim(txtFind3.Text)
                strFind2 = ""
                strFind3 = ""
            ElseIf Trim(txtFind.Text) = "" And Trim(txtFind2.Text) = "" And Trim(txtFind3.Text) = "" Then
                strFind1 = ""
                strFind2 = ""
                strFind3 = ""
            End If

            ' Selecting each box's text means the next term typed replaces the old one.
            txtFind.SelectAll()
            txtFind2.SelectAll()
            txtFind3.SelectAll()

            If rbtn내용검색.Checked = True Then
                ' All four targets count toward this check, so any one of them checked is enough.
                ' Layout and cursor are restored here because Exit Sub skips the restore
                ' further down.
                If chk일정.Checked = False And chk추진.Checked = False And chk일메모.Checked = False And chk월메모.Checked = False Then
                    MsgBox("검색대상이 하나이상은 선택되어야 합니다.", MsgBoxStyle.OkOnly)
                    GrdFind.ResumeLayout()
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Each checked target's loader runs in this fixed order, into the same grid.
                If chk일정.Checked = True Then
                    Grid일정조회()
                End If

                If chk추진.Checked = True Then
                    Grid추진조회()
                End If

                If chk일메모.Checked = True Then
                    Grid일메모조회()
                End If

                If chk월메모.Checked = True Then
                    Grid월메모조회()
                End If

            Else
                ' Any search other than content search queries only the 일정 loader, whatever the
                ' target boxes say.
                Grid일정조회()
            End If

            Try
                ' Column 11 is the hidden 정렬 column. Any sort failure is swallowed, so the results
                ' still display unsorted.
                Dim SortColumn As Windows.Forms.DataGridViewColumn = GrdFind.Columns(11)
                Dim SortOrder As System.ComponentModel.ListSortDirection
                If rbtn정순.Checked = True Then
                    SortOrder = System.ComponentModel.ListSortDirection.Ascending
                Else
                    SortOrder = System.ComponentModel.ListSortDirection.Descending
                End If
                GrdFind.Sort(SortColumn, SortOrder)
            Catch ex As Exception

            End Try


            ' This reads the saved INI value rather than the menu item. Only "True" keeps content
            ' on one line; otherwise content wraps and rows grow to fit every cell.
            If Trim(ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "")) = "True" Then
                '내용칼럼 내용한줄 보기
                GrdFind.Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                '내용칼럼 전체내용보기
                GrdFind.Columns(5).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                GrdFind.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If

            GrdFind.ResumeLayout()
            Cursor = Cursors.Default

            If GrdFind.RowCount = 0 Then
                LblFindSu.Text = "현위치/총건수 : 0/0"
                MsgBox("검색된 내용이 없습니다.", MsgBoxStyle.OkOnly)
            Else
                ' The counter shows the current row's 1-based position; with 25 rows and the first
                ' row current it reads 1/25.
                LblFindSu.Text = "현위치/총건수 : " & (GrdFind.CurrentRow.Index + 1) & "/" & GrdFind.RowCount
            End If
        Catch ex As Exception
            ' Layout and cursor are restored on failure so the grid is not left suspended behind a
            ' wait cursor.
            GrdFind.ResumeLayout()
            Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the striped row colour from T_Option, then recreates the grid as 13 named columns;
    ''' column 5 is the content column and column 11 is the sort key.
    ''' </summary>
    Private Sub GrdFind초기화()

        Try
            iM검색칼럼순서조정 = True
            GrdFind.SuspendLayout()

            Dim rst2 = db.ExecuteReader2("Select f_홀수줄배경색, f_홀수줄배경색여부 from T_Option")
            ' If T_Option returns no row, the alternating colour keeps its previous value.
            If rst2.Read Then
                If CBool(rst2("f_홀수줄배경색여부")) Then
                    ' The stored value is used as a packed ARGB integer.
                    GrdFind.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(rst2("f_홀수줄배경색"))
                Else
                    GrdFind.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
                End If
            End If
            rst2.Close()

            ' Rows are cleared before columns so the column reset starts from an empty grid.
            GrdFind.Rows.Clear()

            GrdFind.Columns.Clear()

            GrdFind.ColumnCount = 13

            With GrdFind
                .Name = "GrdFind"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False

                ' Columns 0, 10, 11 and 12 hold data for code use and are hidden from the user.
                .Columns(0).Visible = False

                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False

                .Columns(0).Name = "id"
                .Columns(1).Name = "종류"
                .Columns(2).Name = "일자"
                .Columns(3).Name = "시간"


                .Columns(4).Name = "카테고리"

                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(5).Name = "내용"
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft



                .Columns(6).Name = "알람"
                .Columns(7).Name = "예고"
                .Columns(8).Name = "완료"
                .Columns(9).Name = "반복기간"
                .Columns(10).Name = "참여자"
                .Columns(11).Name = "정렬"
                .Columns(12).Name = "반복마지막일"

                .DefaultCellStyle.WrapMode = DataGridViewTriState.False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill

            End With

            GrdFind.ResumeLayout()
            iM검색칼럼순서조정 = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


End Class
