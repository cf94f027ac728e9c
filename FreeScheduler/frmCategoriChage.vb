''' <summary>
''' Lets the user pick one category, group or kind from a list and reassigns every selected record
''' to it. The ShowDialog overload stores the mode string (strJong) and the selection count before
''' showing the form modally. Load then fills the grid from T_Categori, filtered by that mode. The
''' OK button confirms, calls SUB카테고리변경 once for each entry in strMoveidArr, then refreshes
''' whichever window launched the change. All three steps branch on the same strJong value, so it
''' must be set before the form loads.
''' </summary>
Public Class frmCategoriChage
    Private strJong As String
    Private selectedRowCount As Integer
    ''' <summary>
    ''' Callers must use this overload rather than the plain ShowDialog, because Load and
    ''' btnOk_Click both read strJong and selectedRowCount. Without them, no mode branch matches and
    ''' the grid stays empty.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal imJong As String, ByVal imcount As Integer)
        strJong = imJong
        selectedRowCount = imcount
        Me.ShowDialog(parent)
    End Sub

    Private Sub frmCategoriChage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on close releases the form's resources as soon as it shuts, so a closed
        ' instance should not be shown again.
        Me.Dispose()
    End Sub

    Private Sub frmCategoriChage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim rs As OleDb.OleDbDataReader
        If Db_Open_Plag = False Then DbOpen()
        Call GrdCategori초기화()
        ' Each mode reads a different f_소속 set. A grid row holds id, code and name, and it is the
        ' code in column 1 that is later written to the records.
        If strJong = "통합검색" Then
            Me.Text = "카테고리 변경"
            lblTitle.Text = "카테고리 변경"
            lbl설명.Text = "선택한 항목 총 " & selectedRowCount & "건을 아래 선택한 카테고리로 변경합니다."
            '카테고리
            rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_이름")
            Do Until rs.Read = False
                ' In schedule mode a row with an empty name is kept and shown as "카테고리 없음", so
                ' records can be moved to the empty category. The other two modes skip blank names
                ' instead.
                GrdCategori.Rows.Add(rs!f_id, rs!f_코드, IIf(rs!f_이름 = "", "카테고리 없음", rs!f_이름))
            Loop : rs.Close()
        ElseIf strJong = "주소록" Then
            Me.Text = "그룹 변경"
            lblTitle.Text = "그룹 변경"
            lbl설명.Text = "선택한 항목 총 " & selectedRowCount & "건을 아래 선택한 그룹으로 변경합니다."
            '그룹
            rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
            Do Until rs.Read = False
                If Trim(rs!f_이름) <> "" Then GrdCategori.Rows.Add(rs!f_id, rs!f_코드, rs!f_이름)
            Loop : rs.Close()
        ElseIf strJong = "특기사항" Then
            Me.Text = "종류 변경"
            lblTitle.Text = "종류 변경"
            lbl설명.Text = "선택한 항목 총 " & selectedRowCount & "건을 아래 선택한 종류로 변경합니다."
            '종류
            rs = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_이름")
            Do Until rs.Read = False
                If Trim(rs!f_이름) <> "" Then GrdCategori.Rows.Add(rs!f_id, rs!f_코드, rs!f_이름)
            Loop : rs.Close()
        End If
    End Sub

    ''' <summary>
    ''' Columns 0 and 1 are hidden, so the user sees and picks by name only, while the id and code
    ''' stay available to btnOk_Click and SUB카테고리변경.
    ''' </summary>
    Private Sub GrdCategori초기화()
        GrdCategori.Rows.Clear()
        GrdCategori.ColumnCount = 3
        With Me.GrdCategori.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GrdCategori.Font, FontStyle.Bold)
        End With
        With Me.GrdCategori
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "GrdCategori"
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            ' Multiplying by 1 makes the visible name column exactly as wide as the grid.
            .Columns(2).Width = .Width * (1)
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False    '선택한 마크 제거
            .ColumnHeadersVisible = False    '헤더 제거
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .BackgroundColor = Color.Honeydew
        End With
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim strMsg1 As String
        Dim intRtn1 As MsgBoxResult
        Dim i As Int16
        Dim stritmeName As String
        Dim frmChild As Form

        ' This label is used only inside the confirmation message and stays empty for an unknown
        ' mode.
        stritmeName = ""
        If strJong = "통합검색" Then
            stritmeName = "카테고리"
        ElseIf strJong = "주소록" Then
            stritmeName = "그룹"
        ElseIf strJong = "특기사항" Then
            stritmeName = "종류"
        End If

        ' With no grid row selected, the click returns silently and nothing is changed.
        If GrdCategori.CurrentRow Is Nothing Then Exit Sub

        '변경하시겠습니까?
        strMsg1 = selectedRowCount & "개의 선택한 항목의 " & stritmeName & "를 [" & Trim(GrdCategori.Item(2, GrdCategori.CurrentRow.Index).Value) & "]로 변경하시겠습니까?"
        intRtn1 = MsgBox(strMsg1, vbYesNo + vbQuestion, "변경")
        If intRtn1 = vbNo Then Exit Sub

        ' Row 0 of strMoveidArr holds each record id and row 1 its kind (for example "일정" or
        ' "추진"). With a count of 3 the loop runs i = 0, 1, 2.
        For i = 0 To selectedRowCount - 1
            Call SUB카테고리변경(strMoveidArr(0, i), strMoveidArr(1, i))
        Next
        If strJong = "통합검색" Then
            ' Only the active MDI child is refreshed, matched by its Name. Other open views keep
            ' showing the old values until they reload.
            frmChild = frmMain.ActiveMdiChild
            If frmChild.Name = "frmDaily" Then
                frmDaily.Grd할일조회()
                frmDaily.Grd특기사항조회()
                frmDaily.BackgroundWorker2.RunWorkerAsync()

            ElseIf frmChild.Name = "frmMonthly" Then
                frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
            ElseIf frmChild.Name = "frmWeekly" Then
                frmWeekly.Calender_build()

            ElseIf frmChild.Name = "frmFind" Then
                '그리드에 통합검색
                frmFind.Grd통합검색()
            End If
        ElseIf strJong = "주소록" Then
            frmJusoMain.SUB그룹변경조회()
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the code of the currently selected grid row into a single record. For the text-built
    ''' queries, the id is compared as text through str() on both sides.
    ''' </summary>
    Private Sub SUB카테고리변경(ByVal striMid As String, ByVal strGubun As String)
        Dim strSql As String
        Dim rs As OleDb.OleDbDataReader
        Dim imsi As Integer
        Dim strYunGuan As String
        Dim strCate As String
        Dim cmd As OleDb.OleDbCommand

        Dim strMid As String
        strMid = striMid

        strYunGuan = ""
        strCate = ""

        If Db_Open_Plag = False Then DbOpen()
        If strJong = "통합검색" Then
            '카테고리
            If strGubun = "일정" Then
                '옮길 id 가 속한 그룹연결문자를 구하자
                rs = db.ExecuteReader("Select f_연결문자,f_카테고리 from T_Task where str(f_id) = '" & Str(strMid) & "'")
                If rs.Read = True Then
                    strCate = rs!f_카테고리
                    ' A blank link string is stored as "0", which marks the task as standalone.
                    If Trim(rs!f_연결문자) = "" Then
                        strYunGuan = "0"
                    Else
                        strYunGuan = rs!f_연결문자
                    End If
                Else
                    MsgBox("선택한 항목이 존재하지 않습니다.")
                    rs.Close()
                    Exit Sub
                End If
                rs.Close()

                ' A standalone task updates just its own row. A linked task updates every row that
                ' shares its f_연결문자, but only when the category actually differs. For example, a
                ' linked task already in "A" with "A" picked issues no update.
                If strYunGuan = "0" Then    '단독 수정일 경우
                    strSql = "Update T_Task set f_카테고리 = '" & Replace(Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value), "'", "''") & "'where str(f_id) = '" & Str(strMid) & "'"
                    imsi = db.ExecuteNonQuery(strSql)
                Else
                    If Trim(strCate) <> Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value) Then
                        strSql = "Update T_Task set f_카테고리 = '" & Replace(Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value), "'", "''") & "'where f_연결문자 = '" & Replace(strYunGuan, "'", "''") & "'"
                        imsi = db.ExecuteNonQuery(strSql)
                    End If
                End If

            ElseIf strGubun = "추진" Then
                '추진
                strSql = "Update T_TodoTask set f_카테고리 = '" & Replace(Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value), "'", "''") & "'where str(f_id) = '" & Str(strMid) & "'"
                imsi = db.ExecuteNonQuery(strSql)
            End If
        ElseIf strJong = "주소록" Then
            '그룹
            strSql = "Update T_Juso set f_그룹 = '" & Replace(Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value), "'", "''") & "'where str(f_id) = '" & Str(strMid) & "'"
            imsi = db.ExecuteNonQuery(strSql)
        ElseIf strJong = "특기사항" Then
            '종류
            cmd = db.CreateCommand("Update T_Holiday set f_카테고리 = ? where f_id = ?")
            cmd.Parameters.AddWithValue("@f_카테고리", Trim(GrdCategori.Item(1, GrdCategori.CurrentRow.Index).Value))
            cmd.Parameters.AddWithValue("@f_id", CInt(Val(strMid)))
            imsi = cmd.ExecuteNonQuery()
        End If
    End Sub
End Class
