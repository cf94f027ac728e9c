' Rebuilds the recycle-bin grid each time this MDI child form is activated and shows how many
' deleted items exist. GrdRecycle조회 drives the refresh: it blanks the detail labels, recreates the
' grid's 13 columns, calls seven loaders in turn, sorts by deletion date and counts flagged rows
' across seven tables. The count sets the initial radio-button choice, and BonmunLoad always runs
' last. GrdSelectChangeStop is True only while this rebuild is running.
Partial Public Class frmRecycle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only in GrdRecycle조회, where the radio button is chosen by item count only while this is
    ''' False.
    ''' </summary>
    Private iM폼완전실행이후 As Boolean = False

    Private Sub frmRecycle_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        intActiveChild_Flag = 5
    End Sub

    Private bln삭제중 As Boolean = False
    Private GrdSelectChangeStop As Boolean = False

    ''' <summary>
    ''' Docks the grid into the first split-container panel at construction, so later refreshes only
    ''' rebuild its columns and rows.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 디자이너에 꼭 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        MdiParent = frmMain
        Spc1.Panel1.Controls.Add(GrdRecycle)
        GrdRecycle.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Reloads everything on every activation, so returning to the form shows deletions or restores
    ''' made elsewhere.
    ''' </summary>
    Private Sub frmRecycle_Activated1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        GrdRecycle조회()
    End Sub

    Private Sub frmRecycle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The Finally lowers GrdSelectChangeStop and calls BonmunLoad even when a loader throws, so
    ''' the flag cannot stay raised after a failed refresh.
    ''' </summary>
    Sub GrdRecycle조회()
        Try
            GrdSelectChangeStop = True
            lbl초기화()
            GrdRecycle초기화()
            Grid일정조회()
            Grid추진조회()
            Grid일메모조회()
            Grid월메모조회()
            Grd특기사항조회()
            Grid주소록조회()
            Grid메모관리조회()

            ' Sorts newest deletions first. A sort failure only goes to debug output, so the count
            ' and label below still update.
            Try '정렬하기 (3번열-삭제일-내림차순)
                GrdRecycle.Sort(GrdRecycle.Columns(sht삭제일자칼럼위치), System.ComponentModel.ListSortDirection.Descending)
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try

            ' With 499 items rbtn전체조회 is checked; with 500 or more, rbtn한달조회 is checked.
            Dim totGunsu As Integer = TotGunsu조회()
            If Not iM폼완전실행이후 Then
                If totGunsu < 500 Then
                    rbtn전체조회.Checked = True
                Else
                    rbtn한달조회.Checked = True
                End If
            End If
            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & totGunsu
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            GrdSelectChangeStop = False
            BonmunLoad()
        End Try
    End Sub

    ''' <summary>
    ''' Counts rows whose f_삭제여부 is anything but '0' in seven tables and sums them. Under SQL
    ''' comparison rules, rows with a NULL flag are not counted.
    ''' </summary>
    Function TotGunsu조회() As Integer
        Dim sql As String
        Dim irc1 As Integer = 0
        Dim irc2 As Integer = 0
        Dim irc3 As Integer = 0
        Dim irc4 As Integer = 0
        Dim irc5 As Integer = 0
        Dim irc6 As Integer = 0
        Dim irc7 As Integer = 0
        '휴지통에 있는 항목수
        sql = "Select count(f_id) from T_Task where f_삭제여부 <> '0'"
        irc1 = CInt(db.ExecuteScalar(sql))
        sql = "Select count(f_id) from T_TodoTask where f_삭제여부 <> '0'"
        irc2 = CInt(db.ExecuteScalar(sql))
        sql = "Select count(f_id) from T_Daymemo where f_삭제여부 <> '0'"
        irc3 = CInt(db.ExecuteScalar(sql))
        sql = "Select count(f_id) from T_Monthmemo where f_삭제여부 <> '0'"
        irc4 = CInt(db.ExecuteScalar(sql))
        sql = "Select count(f_id) from T_Holiday where f_삭제여부 <> '0'"
        irc5 = CInt(db.ExecuteScalar(sql))
        sql = "Select count(f_id) from T_Juso where f_삭제여부 <> '0'"
        irc6 = CInt(db.ExecuteScalar(sql))
        sql = "Select count(f_id) from T_Memo where f_삭제여부 <> '0'"
        irc7 = CInt(db.ExecuteScalar(sql))
        ' The order of the terms does not matter; every table count is included exactly once.
        TotGunsu조회 = irc1 + irc2 + irc3 + irc4 + irc6 + irc5 + irc7
    End Function

    ''' <summary>
    ''' Hides and empties all detail fields, then restacks them from lbl1 downward. Each field is
    ''' placed 10 pixels below the one above it. For example, with lbl1.Top 20 and Height 15,
    ''' lbl2.Top becomes 45.
    ''' </summary>
    Sub lbl초기화()
        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False
        lbl6.Visible = False
        lbl7.Visible = False
        lbl8.Visible = False
        lbl9.Visible = False
        lbl10.Visible = False
        lbl11.Visible = False
        lbl12.Visible = False
        lbl13.Visible = False
        lbl14.Visible = False
        lbl15.Visible = False
        lbl16.Visible = False
        lbl17.Visible = False
        lbl18.Visible = False
        lbl19.Visible = False
        lbl20.Visible = False
        lbl21.Visible = False
        txt22.Visible = False
        lbl종류.Visible = False

        lbl1.Text = ""
        lbl2.Text = ""
        lbl3.Text = ""
        lbl4.Text = ""
        lbl5.Text = ""
        lbl6.Text = ""
        lbl7.Text = ""
        lbl8.Text = ""
        lbl9.Text = ""
        lbl10.Text = ""
        lbl11.Text = ""
        lbl12.Text = ""
        lbl13.Text = ""
        lbl14.Text = ""
        lbl15.Text = ""
        lbl16.Text = ""
        lbl17.Text = ""
        lbl18.Text = ""
        lbl19.Text = ""
        lbl20.Text = ""
        lbl21.Text = ""
        txt22.Text = ""
        lbl종류.Text = ""
        ' These assignments must stay in this order, because each one reads the Top that the line
        ' before it just set.
        lbl2.Top = lbl1.Top + lbl1.Height + 10
        lbl3.Top = lbl2.Top + lbl2.Height + 10
        lbl4.Top = lbl3.Top + lbl3.Height + 10
        lbl5.Top = lbl4.Top + lbl4.Height + 10
        lbl6.Top = lbl5.Top + lbl5.Height + 10
        lbl7.Top = lbl6.Top + lbl6.Height + 10
        lbl8.Top = lbl7.Top + lbl7.Height + 10
        lbl9.Top = lbl8.Top + lbl8.Height + 10
        lbl10.Top = lbl9.Top + lbl9.Height + 10
        lbl11.Top = lbl10.Top + lbl10.Height + 10
        lbl12.Top = lbl11.Top + lbl11.Height + 10
        lbl13.Top = lbl12.Top + lbl12.Height + 10
        lbl14.Top = lbl13.Top + lbl13.Height + 10
        lbl15.Top = lbl14.Top + lbl14.Height + 10
        lbl16.Top = lbl15.Top + lbl15.Height + 10
        lbl17.Top = lbl16.Top + lbl16.Height + 10
        lbl18.Top = lbl17.Top + lbl17.Height + 10
        lbl19.Top = lbl18.Top + lbl18.Height + 10
        lbl20.Top = lbl19.Top + lbl19.Height + 10
        lbl21.Top = lbl20.Top + lbl20.Height + 10
        txt22.Top = lbl21.Top + lbl21.Height + 10
    End Sub
    ''' <summary>
    ''' Exceptions are shown here and not rethrown, so GrdRecycle조회 goes on to call the loaders even
    ''' if the column setup fails.
    ''' </summary>
    Private Sub GrdRecycle초기화()

        Try
            GrdRecycle.SuspendLayout()
            ' Only the first T_Option row is read. If the table is empty, the grid keeps its
            ' previous alternating-row colour.
            Dim rdr As OleDb.OleDbDataReader = db.ExecuteReader2("Select f_홀수줄배경색, f_홀수줄배경색여부 from T_Option")
            Try
                If rdr.Read() Then
                    If CBool(rdr!f_홀수줄배경색여부) Then
                        ' The stored integer is treated as a packed ARGB value.
                        GrdRecycle.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CInt(rdr!f_홀수줄배경색))
                    Else
                        GrdRecycle.AlternatingRowsDefaultCellStyle.BackColor = Color.Empty
                    End If
                End If
            Finally
                ' Closed in Finally so the reader is released even if a conversion above throws.
                rdr.Close()
            End Try

            ' Rows are cleared before columns, so the columns are removed from an empty grid.
            GrdRecycle.Rows.Clear()
            GrdRecycle.Columns.Clear()

            ' Setting ColumnCount creates 13 fresh text columns. Indexes 0, 1, 10, 11 and 12 stay
            ' hidden; the visible columns come from the sht constants.
            GrdRecycle.ColumnCount = 13
            With GrdRecycle
                .Name = "GrdFind"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder

                .RowHeadersVisible = False
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False

                .Columns(0).Name = "id"
                .Columns(1).Name = "아이콘"
                .Columns(sht항목종류칼럼위치).Name = "종류"
                .Columns(sht삭제일자칼럼위치).Name = "삭제일"
                .Columns(sht카테고리칼럼위치).Name = "카테고리"
                .Columns(sht항목일자칼럼위치).Name = "일자"
                .Columns(sht항목일자칼럼위치).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(sht내용칼럼위치).Name = "내용"
                .Columns(sht내용칼럼위치).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(sht항목1칼럼위치).Name = "항목1"
                .Columns(sht항목2칼럼위치).Name = "항목2"
                .Columns(sht항목3칼럼위치).Name = "항목3"
                .Columns(10).Name = "정렬1"
                .Columns(11).Name = "정렬2"
                .Columns(12).Name = "반복마지막일"
                .DefaultCellStyle.WrapMode = DataGridViewTriState.False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .Dock = DockStyle.Fill
            End With
            GrdRecycle.ResumeLayout()
            ' Runs after ResumeLayout, so column adjustment works on the finished column set.
            grd칼럼조정()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


End Class
