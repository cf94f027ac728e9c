''' <summary>
''' Maintains the category rows of T_Categori for one group at a time, '일정', '특기' or '주소록', in a
''' modal dialog whose behaviour is chosen by the mode string passed to the ShowDialog overload.
''' Every add, delete, rename, reorder and colour handler writes straight to the database through
''' the shared db object and then calls GrdCategori조회, which reloads the grid in f_카테고리순서 order.
''' After a reload, the current row is the one whose f_id is held in GrdCategori.Tag. The
''' selectChangeStop flag keeps the single checked checkbox in column 2 in step with the current row
''' while the grid is rebuilt. When the dialog closes, the form or view that opened it is refreshed
''' and its previous choice is selected again.
''' </summary>
Public Class frmCategori
    ''' <summary>
    ''' Mode string set by the ShowDialog overload ("일정추가", "추진추가", "일정메인", "특기추가", "특기메인" or
    ''' "주소록추가"). Every handler branches on it, so it must be set before Load runs; with any other
    ''' value no branch matches and the grid stays empty.
    ''' </summary>
    Dim Categori_plag As String
    ''' <summary>
    ''' While True, GrdCategori_SelectionChanged does nothing. It starts True so the events raised
    ''' while the grid is first built are ignored. GrdCategori조회 sets it to False only after the
    ''' rows and the current cell are in place.
    ''' </summary>
    Dim selectChangeStop As Boolean = True

    ''' <summary>
    ''' Opens the dialog in the given mode. The mode has to be stored before the base ShowDialog
    ''' call, because Load reads it to choose the group, the title and the visible columns.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal imGubun As String)
        Categori_plag = imGubun
        Me.ShowDialog(parent)
    End Sub

    ''' <summary>
    ''' Runs on every close, whether from btn닫기 or the window's close box. It pushes the edited
    ''' categories back to the caller, and the mode decides which form is refreshed.
    ''' </summary>
    Private Sub frmCategori_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim i As Short
        Dim strsql2 As String = ""
        Dim strsql As String = ""
        Dim imxx As Short = 0

        If Db_Open_Plag = False Then
            DbOpen()
        End If

        ' The caller's combo box keeps the selected category code in its Tag. The list is rebuilt
        ' first so that added or renamed names appear. The code is then mapped to its current
        ' name, and that name's index is found. For example, if Tag holds "i7" and that row has
        ' since been renamed, the new name is matched. If the code no longer exists, Read fails
        ' and index 0 is selected.
        If Categori_plag = "일정추가" Then
            frmTaskadd.cmb카테고리조회()
            Dim dataReader As OleDb.OleDbDataReader
            dataReader = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" +
                                          Trim(frmTaskadd.cmb카테고리.Tag) + "'")
            If dataReader.Read() = True Then
                ' Items are compared by trimmed text, so the first item whose name equals the
                ' looked-up name wins, and imxx stays 0 when no item matches.
                For i = 0 To frmTaskadd.cmb카테고리.Items.Count - 1
                    If Trim(frmTaskadd.cmb카테고리.Items(i)) = Trim(dataReader.Item("f_이름")) Then
                        imxx = i
                        Exit For
                    End If
                Next
            Else
                imxx = 0
            End If
            dataReader.Close()
            frmTaskadd.cmb카테고리.SelectedIndex = imxx
        Else
            ' Looks up the '일정' group, the same group as "일정추가", so schedule and progress entries
            ' share one set of categories.
            If Categori_plag = "추진추가" Then
                frmTodoadd.cmb카테고리조회()
                Dim dataReader As OleDb.OleDbDataReader
                dataReader = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = '" +
                                              Trim(frmTodoadd.cmb카테고리.Tag) + "'")
                If dataReader.Read() = True Then

                    For i = 0 To frmTodoadd.cmb카테고리.Items.Count - 1
                        If Trim(frmTodoadd.cmb카테고리.Items(i)) = Trim(dataReader.Item("f_이름")) Then
                            imxx = i
                            Exit For
                        End If
                    Next
                Else
                    imxx = 0
                End If
                dataReader.Close()
                frmTodoadd.cmb카테고리.SelectedIndex = imxx
            Else
                ' Same restore as above for frmHolidayadd, but against the '특기' group.
                If Categori_plag = "특기추가" Then
                    frmHolidayadd.cmb카테고리조회()
                    Dim dataReader As OleDb.OleDbDataReader
                    dataReader = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '특기' and f_코드 = '" +
                                                  Trim(frmHolidayadd.cmb카테고리.Tag) + "'")
                    If dataReader.Read() = True Then
                        For i = 0 To frmHolidayadd.cmb카테고리.Items.Count - 1
                            If Trim(frmHolidayadd.cmb카테고리.Items(i)) = Trim(dataReader.Item("f_이름")) Then
                                imxx = i
                                Exit For
                            End If
                        Next
                    Else
                        imxx = 0
                    End If
                    dataReader.Close()
                    frmHolidayadd.cmb카테고리.SelectedIndex = imxx
                Else
                    ' Both group names are read before cmb그룹조회 rebuilds the two combo lists,
                    ' because the rebuild replaces the items the Tag codes would otherwise be
                    ' matched against.
                    If Categori_plag = "주소록추가" Then
                        Dim dataReader As OleDb.OleDbDataReader
                        Dim strBackupSearch As String
                        Dim strBackupGroup As String
                        dataReader = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" +
                                                      Trim(frmJusoMain.Cmb조회그룹.Tag) + "'")
                        If dataReader.Read() = True Then
                            strBackupSearch = dataReader.Item("f_이름")
                        Else
                            ' A search-group code that is no longer found falls back to the text
                            ' "그룹전체 조회", so the search combo shows that entry after the rebuild.
                            strBackupSearch = "그룹전체 조회"
                        End If
                        dataReader = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" +
                                                      Trim(frmJusoMain.cmb그룹.Tag) + "'")
                        If dataReader.Read() = True Then
                            strBackupGroup = dataReader.Item("f_이름")
                        Else
                            strBackupGroup = ""
                        End If
                        dataReader.Close()

                        frmJusoMain.cmb그룹조회()
                        frmJusoMain.Cmb조회그룹.Text = strBackupSearch
                        ' An empty name means the group code was not found, so the first group is
                        ' selected instead of setting Text to a name that no longer exists.
                        If strBackupGroup = "" Then
                            frmJusoMain.cmb그룹.SelectedIndex = 0
                        Else
                            frmJusoMain.cmb그룹.Text = strBackupGroup
                        End If
                    Else
                        ' In the main-screen modes the currently active MDI child is reloaded by
                        ' its Name, so new colours and names show without reopening the view. A
                        ' "frmFind" child is matched but gets no reload.
                        If Categori_plag = "일정메인" Or Categori_plag = "특기메인" Then
                            Dim activeForm As Form
                            activeForm = frmMain.ActiveMdiChild
                            If activeForm.Name = "frmDaily" Then
                                frmDaily.Grd할일조회()
                                frmDaily.Grd특기사항조회()
                                frmDaily.Grd추진사항조회()
                                frmDaily.DayMemo조회()
                                frmDaily.MonthMemo조회()
                            ElseIf activeForm.Name = "frmMonthly" Then
                                frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month,
                                               frmMonthly.DtpMdate.Value.Day)
                                ' The side category grids of the monthly and weekly views are
                                ' reloaded only while blnLeftView is True.
                                If frmMonthly.blnLeftView = True Then
                                    frmMonthly.GrdCategoryiLjungView()
                                    frmMonthly.GrdCategoryHolidayView()
                                End If
                            ElseIf activeForm.Name = "frmWeekly" Then
                                frmWeekly.Calender_build()
                                If frmWeekly.blnLeftView = True Then
                                    frmWeekly.GrdCategoryiLjungView()
                                    frmWeekly.GrdCategoryHolidayView()
                                End If
                            ElseIf activeForm.Name = "frmFind" Then
                            End If

                        End If
                    End If
                End If
            End If
        End If
        ' Disposes the form after the caller has been refreshed, so its resources are released
        ' rather than the form merely being hidden.
        Me.Dispose()
    End Sub

    Private Sub frmCategori_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Tag holds the f_id of the row to select after a reload. Unless some row's id is 0,
        ' nothing matches and GrdCategori조회 falls back to the first row and stores that row's id.
        GrdCategori.Tag = 0
        GrdCategori조회()

        ' The window title and caption follow the mode. The two '일정' modes and "일정메인" share one
        ' caption because they edit the same group.
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            Me.Text = "일정 추진 카테고리 관리"
            lbl제목.Text = "일정 추진 카테고리"
        Else
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                Me.Text = "특기사항 카테고리 관리"
                lbl제목.Text = "특기사항 카테고리"
            Else
                If Categori_plag = "주소록추가" Then
                    Me.Text = "주소록 그룹관리"
                    lbl제목.Text = "주소록 그룹 종류"
                    ' Address-book groups are loaded without colour values, and the colour
                    ' handlers write nothing in this mode, so the two colour buttons are hidden.
                    btn색이름변경.Visible = False
                    btnFontColor.Visible = False
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from T_Categori for the current mode's group and restores the current row
    ''' from GrdCategori.Tag. Every editing handler calls this after changing the database, so it is
    ''' the single place where grid contents and database stay in step.
    ''' </summary>
    Private Sub GrdCategori조회()
        Dim i As Short
        Dim dataReader As OleDb.OleDbDataReader
        Dim iError As Boolean

        If Db_Open_Plag = False Then
            DbOpen()
        End If
        ' Suppresses SelectionChanged while rows are cleared and added, because each change would
        ' otherwise run the handler against a half-built grid.
        selectChangeStop = True
        GrdCategori초기화()

        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            ' Rows come back sorted by f_카테고리순서, so a grid row's index is its position in that
            ' order, and the move buttons rely on that.
            dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
            While dataReader.Read()
                ' The row with code "i0" is never listed, so it cannot be renamed, moved,
                ' recoloured or deleted from this dialog.
                If Trim(dataReader.Item("f_코드")) <> "i0" Then
                    ' Column layout: 0 = f_id, 1 = f_코드, 2 = check box, 3 = hidden blank, 4 =
                    ' name, 5 = background swatch, 6 = text-colour swatch.
                    GrdCategori.Rows.Add(dataReader.Item("f_id"), dataReader.Item("f_코드"), False, "",
                                         dataReader.Item("f_이름"), "", "")
                    ' The colour fields hold the integer produced by Color.ToArgb in the colour
                    ' handlers, and Color.FromArgb turns it back into the same colour for the name
                    ' cell.
                    GrdCategori.Rows((GrdCategori.Rows.Count - 1)).Cells(4).Style.BackColor =
                        Color.FromArgb(dataReader.Item("f_카테고리색"))
                    GrdCategori.Rows((GrdCategori.Rows.Count - 1)).Cells(4).Style.ForeColor =
                        Color.FromArgb(dataReader.Item("f_카테고리글자색"))
                    GrdCategori.Rows((GrdCategori.Rows.Count - 1)).Cells(5).Style.BackColor =
                        Color.FromArgb(dataReader.Item("f_카테고리색"))
                    ' Column 6 is painted with the text colour as its background, so it works as a
                    ' swatch for the stored text colour.
                    GrdCategori.Rows((GrdCategori.Rows.Count - 1)).Cells(6).Style.BackColor =
                        Color.FromArgb(dataReader.Item("f_카테고리글자색"))
                End If

            End While
            dataReader.Close()
        Else
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")
                While dataReader.Read()
                    ' Same load as the '일정' branch for the '특기' group, hiding the row with code
                    ' "t0".
                    If Trim(dataReader.Item("f_코드")) <> "t0" Then
                        GrdCategori.Rows.Add(dataReader.Item("f_id"), dataReader.Item("f_코드"), False, "",
                                             dataReader.Item("f_이름"), "", "")
                        GrdCategori.Rows((GrdCategori.Rows.Count - 1)).Cells(4).Style.BackColor =
                            Color.FromArgb(dataReader.Item("f_카테고리색"))
                        GrdCategori.Rows((GrdCategori.Rows.Count - 1)).Cells(4).Style.ForeColor =
                            Color.FromArgb(dataReader.Item("f_카테고리글자색"))
                        GrdCategori.Rows((GrdCategori.Rows.Count - 1)).Cells(5).Style.BackColor =
                            Color.FromArgb(dataReader.Item("f_카테고리색"))
                        GrdCategori.Rows((GrdCategori.Rows.Count - 1)).Cells(6).Style.BackColor =
                            Color.FromArgb(dataReader.Item("f_카테고리글자색"))
                    End If

                End While
                dataReader.Close()
            Else
                If Categori_plag = "주소록추가" Then
                    dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_카테고리순서")
                    While dataReader.Read()
                        ' Address-book groups are filtered by blank name rather than by a reserved
                        ' code, and only five cells are filled, with no colours applied.
                        If Trim(dataReader.Item("f_이름")) <> "" Then
                            GrdCategori.Rows.Add(dataReader.Item("f_id"), dataReader.Item("f_코드"), False, "",
                                                 dataReader.Item("f_이름"))
                        End If
                    End While
                    dataReader.Close()
                End If
            End If
        End If
        ' iError is True once the row whose f_id equals Tag is found. Both sides are trimmed,
        ' because Tag may hold the number 0 or text produced by Str.
        iError = False
        If GrdCategori.RowCount > 0 Then
            GrdCategori.ClearSelection()
            For i = 0 To GrdCategori.RowCount - 1
                If Trim(GrdCategori(0, i).Value) = Trim(GrdCategori.Tag) Then
                    ' Setting CurrentCell makes that row current. Its SelectionChanged event is
                    ' ignored here because the flag is still True.
                    GrdCategori.CurrentCell = GrdCategori.Rows(i).Cells(2)
                    iError = True
                    Exit For
                End If
            Next
            ' If the remembered id is gone, for example after a delete, the first row is selected
            ' and its id becomes the new Tag.
            If Not iError Then
                GrdCategori.Rows(0).Cells(2).Selected = True
                ' Str puts a leading space before a non-negative number, and Trim removes it so
                ' the later comparisons against trimmed ids match.
                GrdCategori.Tag = Trim(Str(GrdCategori(0, 0).Value))
            End If
        End If
        ' Re-enables the handler and runs it once by hand, so the current row ends up as the only
        ' checked row.
        selectChangeStop = False
        GrdCategori_SelectionChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Clears the rows and sets up the columns for the current mode. Column 5 stays hidden in every
    ''' mode, while column 6 shows the text-colour swatch except for address-book groups.
    ''' </summary>
    Private Sub GrdCategori초기화()
        GrdCategori.Rows.Clear()
        With GrdCategori
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "GrdCategori"
            .Columns(2).HeaderText = "선택"
            .Columns(3).HeaderText = ""
            .Columns(4).HeaderText = "카테고리 이름"
            .Columns(5).HeaderText = "배경"
            .Columns(6).HeaderText = "글자"
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(3).Visible = False
            .Columns(2).Visible = True
            .Columns(2).Width = 50
            If Categori_plag = "주소록추가" Then
                .ColumnHeadersVisible = False
                .Columns(5).Visible = False
                .Columns(6).Visible = False
            Else
                .ColumnHeadersVisible = True
                .Columns(5).Visible = False
                .Columns(6).Visible = True
                .Columns(6).Width = 35
            End If
            ' The name column takes up whatever width the fixed-width columns leave.
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .BackgroundColor = Color.Honeydew
        End With
    End Sub

    ''' <summary>
    ''' Adds a category to the current group. After checking for a duplicate name it takes the next
    ''' number from the shared counter in T_Option, builds the code, inserts the row at the end of
    ''' the order, saves the counter, reloads, and selects the new row by name.
    ''' </summary>
    Private Sub btn추가_Click(sender As System.Object, e As System.EventArgs) Handles btn추가.Click
        Dim i As Integer
        Dim Str카테고리명 As String = ""
        Dim strsql As String
        Dim Strsql1 As String = ""
        Dim sgscode As String = ""
        Dim imxx As Integer
        Dim imorder As String
        Dim sbackColor As String = "-1"
        Dim sfrontColor As String = "-16777216"
        Dim dataReader As OleDb.OleDbDataReader
        Dim strUpdate As String

        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            ' InputBox returns an empty string when cancelled, so after trimming, both Cancel and
            ' a blank entry end the handler without changes.
            Str카테고리명 = InputBox("" + vbCrLf + "추가할 카테고리 이름을 입력하고 확인을 눌러주세요.", "카테고리 이름 추가")
            Str카테고리명 = Trim(Str카테고리명)
            If Str카테고리명 = "" Then Exit Sub
            ' lblTitle carries the new name through the reload so that the new row can be found
            ' and selected afterwards.
            lblTitle.Text = Str카테고리명

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' Names must be unique within the group. Doubling single quotes keeps a name that
            ' contains an apostrophe inside the SQL string literal.
            dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' and f_이름 = '" +
                                          Replace(Str카테고리명, "'", "''") + "'")
            If dataReader.Read() = True Then
                MsgBox("기존에 있는 이름을 사용할 수 없습니다." + vbCrLf + vbCrLf + "다른 이름을 사용하세요.")
                Exit Sub
            End If
            dataReader.Close()

            ' A single counter serves all three groups, so numbers are never reused across them.
            ' For example, a stored counter of 12 gives imxx 13 and the code "i13", and 13 is
            ' written back. With no T_Option row the code is "i1".
            dataReader = db.ExecuteReader("Select f_카테고리증가값 from T_Option")
            If dataReader.Read() = True Then
                imxx = Trim(Str(Val(dataReader.Item("f_카테고리증가값")) + 1))
                sgscode = "i" & imxx
            Else
                sgscode = "i1"
            End If
            dataReader.Close()
            ' The new row is placed after the visible ones: with 5 rows shown, its f_카테고리순서 is 6.
            imorder = Trim(Str(GrdCategori.RowCount + 1))
            ' New rows start with f_필터 '1' and the default colour values held in sbackColor and
            ' sfrontColor, which the grid turns back into colours with Color.FromArgb.
            strsql = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서)" + _
                     "values ('일정','" + sgscode + "','" + Replace(Str카테고리명, "'", "''") + "','1','" + sbackColor + "','" + sfrontColor + "','" + imorder + "')"
            i = db.ExecuteNonQuery(strsql)
            ' The counter is saved after the insert, so the next add continues from the number
            ' just used.
            strUpdate = "Update T_Option set f_카테고리증가값 = '" + Trim(Str(imxx)) + "'"
            i = db.ExecuteNonQuery(strUpdate)
        Else
            ' Same add steps for the '특기' group, with codes prefixed "t".
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                Str카테고리명 = InputBox("" + vbCrLf + "추가할 특기사항 카테고리를 입력하고 확인을 눌러주세요.", "특기사항 카테고리 추가")
                Str카테고리명 = Trim(Str카테고리명)
                If Str카테고리명 = "" Then Exit Sub
                lblTitle.Text = Str카테고리명


                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' and f_이름 = '" +
                                              Replace(Str카테고리명, "'", "''") + "'")
                If dataReader.Read() = True Then
                    MsgBox("기존에 있는 이름을 사용할 수 없습니다." + vbCrLf + vbCrLf + "다른 이름을 사용하세요.")
                    Exit Sub
                End If
                dataReader.Close()

                dataReader = db.ExecuteReader("Select f_카테고리증가값 from T_Option")
                If dataReader.Read() = True Then
                    imxx = Trim(Str(Val(dataReader.Item("f_카테고리증가값")) + 1))
                    sgscode = "t" & imxx
                Else
                    sgscode = "t1"
                End If
                dataReader.Close()
                imorder = Trim(Str(GrdCategori.RowCount + 1))
                strsql = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서)" + _
                     "values ('특기','" + sgscode + "','" + Replace(Str카테고리명, "'", "''") + "','1','" + sbackColor + "','" + sfrontColor + "','" + imorder + "')"

                i = db.ExecuteNonQuery(strsql)
                strUpdate = "Update T_Option set f_카테고리증가값 = '" + Trim(Str(imxx)) + "'"
                i = db.ExecuteNonQuery(strUpdate)
            Else
                ' Same add steps for the '주소록' group, with codes prefixed "j".
                If Categori_plag = "주소록추가" Then
                    Str카테고리명 = InputBox("" + vbCrLf + "추가할 명함관리/주소록의 그룹명을 입력하고 확인을 눌러주세요.", "명함관리/주소록 그룹명 추가")
                    Str카테고리명 = Trim(Str카테고리명)
                    If Str카테고리명 = "" Then Exit Sub
                    lblTitle.Text = Str카테고리명

                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' and f_이름 = '" +
                                                  Replace(Str카테고리명, "'", "''") + "'")
                    If dataReader.Read() = True Then
                        MsgBox("기존에 있는 이름을 사용할 수 없습니다." + vbCrLf + vbCrLf + "다른 이름을 사용하세요.")
                        Exit Sub
                    End If
                    dataReader.Close()

                    dataReader = db.ExecuteReader("Select f_카테고리증가값 from T_Option")
                    If dataReader.Read() = True Then
                        imxx = Trim(Str(Val(dataReader.Item("f_카테고리증가값")) + 1))
                        sgscode = "j" & imxx
                    Else
                        sgscode = "j1"
                    End If
                    dataReader.Close()
                    imorder = Trim(Str(GrdCategori.RowCount + 1))
                    strsql = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리글자색,f_카테고리순서)" + _
                             "values ('주소록','" + sgscode + "','" + Replace(Str카테고리명, "'", "''") + "','1','" + sbackColor + "','" + sfrontColor + "','" + imorder + "')"

                    i = db.ExecuteNonQuery(strsql)
                    strUpdate = "Update T_Option set f_카테고리증가값 = '" + Trim(Str(imxx)) + "'"
                    i = db.ExecuteNonQuery(strUpdate)
                End If
            End If
        End If

        GrdCategori조회()

        ' Finds the new row by the name stored in lblTitle and makes it current, because the
        ' reload reselected whatever row Tag pointed to before.
        Dim imIndexkl As Integer
        imIndexkl = GrdCategori.Rows.Count
        If imIndexkl.ToString > 0 Then
            For imIndexkl = 0 To GrdCategori.Rows.Count.ToString - 1
                If lblTitle.Text = Trim(GrdCategori.Item(4, imIndexkl).Value) Then
                    ' ClearSelection is done with the flag set so that it raises no handler run.
                    ' Setting CurrentCell afterwards does run the handler, which checks the new
                    ' row.
                    selectChangeStop = True
                    GrdCategori.ClearSelection()
                    selectChangeStop = False
                    GrdCategori.CurrentCell = GrdCategori.Rows(imIndexkl).Cells(4)
                    GrdCategori.Rows(imIndexkl).Cells(2).Selected = True
                    ' Storing the new id in Tag keeps this row selected across later reloads.
                    GrdCategori.Tag = Trim(Str(GrdCategori.Item(0, imIndexkl).Value))
                    If Not GrdCategori.Rows(imIndexkl).Displayed Then _
                        GrdCategori.FirstDisplayedScrollingRowIndex = imIndexkl
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current row after three checks: at least two rows exist, the category is not
    ''' used by any stored record, and the user confirms. Usage is counted by code (column 1), while
    ''' the delete targets the id (column 0).
    ''' </summary>
    Private Sub btn삭제_Click(sender As System.Object, e As System.EventArgs) Handles btn삭제.Click
        Dim imid As String
        Dim strsql As String
        Dim i As Integer
        Dim rcount As Integer = 0
        Dim rcount1 As Integer = 0
        Dim rcount2 As Integer = 0
        Dim strsql2 As String = ""

        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then

            If GrdCategori.Rows.Count.ToString = 0 Then Exit Sub

            ' The last remaining category of a group cannot be deleted; it can only be renamed.
            If GrdCategori.Rows.Count.ToString = 1 Then
                MsgBox("마지막 한건은 삭제할 수 없습니다." + vbCrLf + vbCrLf + "이름을 변경해 사용하세요.")
                Exit Sub
            End If

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' Both schedule and progress records refer to '일정' categories by code, so both tables
            ' must have zero matches before the delete goes ahead.
            strsql2 = "Select count(f_id) from T_Task where f_카테고리 = '" + GrdCategori(1, GrdCategori.CurrentRow.Index).Value + "'"
            rcount1 = db.ExecuteScalar(strsql2)
            strsql2 = "Select count(f_id) from T_TodoTask where f_카테고리 = '" + GrdCategori(1, GrdCategori.CurrentRow.Index).Value + "'"
            rcount2 = db.ExecuteScalar(strsql2)
            If rcount1 <> 0 Or rcount2 <> 0 Then
                MsgBox("삭제할 카테고리는 현재 일정에  " & rcount1 & "건 추진사항에 " & rcount2 & "건이 입력되어 있어 삭제할 수 없습니다." + vbCrLf + vbCrLf +
                       "카테고리가 사용된 일정이나 추진사항을 삭제하거나 변경한 후 삭제하십시오.(휴지통에 있는 항목 포함)",
                       MsgBoxStyle.OkOnly, "삭제불가""")
                Exit Sub
            End If

            Dim Msg As String = "선택한 카테고리 :  " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & "  을(를)" &
                                 vbCrLf & vbCrLf & "삭제하시겠습니까?"
            Dim result As MsgBoxResult = MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
            If result = MsgBoxResult.No Then Exit Sub

            ' Both sides of the WHERE go through Str, the database's str on f_id and VB's Str on
            ' the grid value, so the id is compared as text in the same number format.
            imid = Trim(GrdCategori(0, GrdCategori.CurrentRow.Index).Value)
            strsql = "delete from T_Categori where str(f_id) = '" + Str(imid) + "'"
            i = db.ExecuteNonQuery(strsql)
        Else
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then

                If GrdCategori.Rows.Count.ToString = 0 Then Exit Sub
                ' The category named "공휴일" is fixed in the '특기' group, and this check comes before
                ' the row-count check.
                If GrdCategori(4, GrdCategori.CurrentRow.Index).Value = "공휴일" Then
                    MsgBox("공휴일은 삭제할 수 없습니다.")
                    Exit Sub
                End If
                If GrdCategori.Rows.Count.ToString = 1 Then
                    MsgBox("마지막 한건은 삭제할 수 없습니다." + vbCrLf + vbCrLf + "이름을 변경해 사용하세요.")
                    Exit Sub
                End If

                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                ' '특기' categories are checked for use in T_Holiday only.
                strsql2 = "Select count(f_id) from T_Holiday where f_카테고리 = '" + GrdCategori(1, GrdCategori.CurrentRow.Index).Value + "'"
                rcount = db.ExecuteScalar(strsql2)
                If rcount <> 0 Then
                    MsgBox(
                        "삭제할 특기사항 카테고리는 현재 " & rcount & "건이 입력되어 있어 삭제할 수 없습니다." + vbCrLf + vbCrLf +
                        " 사용된 특기사항을 삭제하거나 변경한 후 삭제하십시오.(휴지통에 있는 항목 포함)", MsgBoxStyle.OkOnly, "삭제불가""")
                    Exit Sub
                End If

                Dim Msg As String = "선택한 특기사항 카테고리 :  " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & "  을(를)" &
                                     vbCrLf & vbCrLf & "삭제하시겠습니까?"
                Dim result As MsgBoxResult = MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                If result = MsgBoxResult.No Then Exit Sub

                imid = Trim(GrdCategori(0, GrdCategori.CurrentRow.Index).Value)
                strsql = "delete from T_Categori where str(f_id) = '" + Str(imid) + "'"
                i = db.ExecuteNonQuery(strsql)
            Else
                If Categori_plag = "주소록추가" Then

                    If GrdCategori.Rows.Count.ToString = 0 Then Exit Sub

                    If GrdCategori.Rows.Count.ToString = 1 Then
                        MsgBox("마지막 한건은 삭제할 수 없습니다." + vbCrLf + vbCrLf + "이름을 변경해 사용하세요.")
                        Exit Sub
                    End If

                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    ' Address-book groups are checked for use through T_Juso.f_그룹.
                    strsql2 = "Select count(f_id) from T_Juso where f_그룹 = '" + GrdCategori(1, GrdCategori.CurrentRow.Index).Value + "'"
                    rcount = db.ExecuteScalar(strsql2)
                    If rcount <> 0 Then
                        MsgBox(
                            "삭제할 명함관리/주소록의 그룹명은 현재 " & rcount & "건이 사용되고 있어 삭제할 수 없습니다." + vbCrLf + vbCrLf +
                            " 사용되고 있는 명함관리/주소록의 그룹명을 삭제하거나 변경한 후 해당 그룹명을 삭제하십시오.(휴지통에 있는 항목 포함)", MsgBoxStyle.OkOnly, "삭제불가""")
                        Exit Sub
                    End If

                    Dim Msg As String = "선택한 명함관리/주소록 그룹명 :  " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & "  을(를)" &
                                         vbCrLf & vbCrLf & "삭제하시겠습니까?"
                    Dim result As MsgBoxResult = MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                    If result = MsgBoxResult.No Then Exit Sub

                    imid = Trim(GrdCategori(0, GrdCategori.CurrentRow.Index).Value)
                    strsql = "delete from T_Categori where str(f_id) = '" + Str(imid) + "'"
                    i = db.ExecuteNonQuery(strsql)
                End If
            End If
        End If
        ' Tag is not updated by clicking rows, so after the reload the selected row is the one
        ' whose id Tag last held, or the first row if that row was the one deleted.
        GrdCategori조회()
    End Sub

    ''' <summary>
    ''' Renames the current row. The prompt is pre-filled with the old name, the new name is checked
    ''' for uniqueness within the group, and the row is updated by id before the grid is reloaded.
    ''' </summary>
    Private Sub btn이름변경_Click(sender As Object, e As System.EventArgs) Handles btn이름변경.Click
        Dim i As Integer
        Dim StrId As String = ""
        Dim strsql As String
        Dim Str새이름 As String = ""
        Dim dataReader As OleDb.OleDbDataReader

        If GrdCategori.Rows.Count.ToString = 0 Then
            MsgBox("변경할 이름이 선택되지 않았습니다.")
            Exit Sub
        End If

        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            Str새이름 = InputBox("" + vbCrLf + "선택한 카테고리 : " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & vbCrLf & vbCrLf & "위의 이름을 아래 입력하는 이름으로 변경합니다.",
                                "카테고리 이름변경", GrdCategori(4, GrdCategori.CurrentRow.Index).Value)
            Str새이름 = Trim(Str새이름)
            If Str새이름 = "" Then Exit Sub

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' The duplicate check also finds the row itself, so confirming the unchanged name
            ' shows the duplicate message and nothing is written.
            dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' and f_이름 = '" + Replace(Str새이름, "'", "''") + "'")
            If dataReader.Read() = True Then
                MsgBox("기존에 있는 이름을 사용할 수 없습니다." + vbCrLf + vbCrLf + "다른 이름을 사용하세요.")
                Exit Sub
            End If
            dataReader.Close()
            strsql = "Update T_Categori set f_이름 = '" + Replace(Str새이름, "'", "''") + "'where str(f_id) = '" +
                     Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
            i = db.ExecuteNonQuery(strsql)
        Else
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                ' "공휴일" can be neither renamed nor chosen as a new name, so exactly one row keeps
                ' that name.
                If GrdCategori(4, GrdCategori.CurrentRow.Index).Value = "공휴일" Then
                    MsgBox("공휴일은 변경 할 수 없습니다.")
                    Exit Sub
                End If

                Str새이름 = InputBox("" + vbCrLf + "선택한 특기사항 카테고리 : " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & vbCrLf & vbCrLf & "위의 이름을 아래 입력하는 이름으로 변경합니다.", "특기사항 카테고리 변경",
                                    GrdCategori(4, GrdCategori.CurrentRow.Index).Value)
                Str새이름 = Trim(Str새이름)
                If Str새이름 = "" Then Exit Sub
                If Str새이름 = "공휴일" Then
                    MsgBox("[공휴일]이라는 이름을 쓸수 없습니다.")
                    Exit Sub
                End If
                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' and f_이름 = '" + Replace(Str새이름, "'", "''") + "'")
                If dataReader.Read() = True Then
                    MsgBox("기존에 있는 이름을 사용할 수 없습니다." + vbCrLf + vbCrLf + "다른 이름을 사용하세요.")
                    Exit Sub
                End If
                dataReader.Close()
                strsql = "Update T_Categori set f_이름 = '" + Replace(Str새이름, "'", "''") + "'where str(f_id) = '" +
                         Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                i = db.ExecuteNonQuery(strsql)
            Else
                If Categori_plag = "주소록추가" Then
                    Str새이름 = InputBox("" + vbCrLf + "선택한 명함관리/주소록의 그룹명 : " & GrdCategori(4, GrdCategori.CurrentRow.Index).Value & vbCrLf & vbCrLf &
                                        "위의 이름을 아래 입력하는 이름으로 변경합니다.", "명함관리/주소록 그룹명 변경",
                                        GrdCategori(4, GrdCategori.CurrentRow.Index).Value)
                    Str새이름 = Trim(Str새이름)
                    If Str새이름 = "" Then Exit Sub

                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    dataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' and f_이름 = '" + Replace(Str새이름, "'", "''") + "'")
                    If dataReader.Read() = True Then
                        MsgBox("기존에 있는 이름을 사용할 수 없습니다." + vbCrLf + vbCrLf + "다른 이름을 사용하세요.")
                        Exit Sub
                    End If
                    dataReader.Close()
                    strsql = "Update T_Categori set f_이름 = '" + Replace(Str새이름, "'", "''") + "'where str(f_id) = '" +
                             Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                    i = db.ExecuteNonQuery(strsql)
                End If
            End If
        End If
        ' As after a delete, the reload reselects the row whose id Tag holds, which need not be
        ' the renamed row.
        GrdCategori조회()
    End Sub

    Private Sub btn닫기_Click(sender As System.Object, e As System.EventArgs) Handles btn닫기.Click
        ' Closing raises FormClosing, which refreshes the calling form before the dialog is
        ' disposed.
        Me.Close()
    End Sub

    Private Sub GrdCategori_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles GrdCategori.CellClick
        ' Clicks on the header row have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' Clicking the name or a swatch moves the selection highlight to the check-box cell,
        ' matching what SelectionChanged does for keyboard moves.
        If e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 6 Then
            GrdCategori.ClearSelection()
            GrdCategori.Rows(e.RowIndex).Cells(2).Selected = True
        End If
        ' Unchecking every row before checking the clicked one keeps exactly one row checked.
        grdCheckAllFalse()
        GrdCategori.Rows(e.RowIndex).Cells(2).Value = True
    End Sub

    ''' <summary>
    ''' Moves the current row up one place by rewriting f_카테고리순서 for every row from its grid
    ''' position, which also closes any gaps left by deletes.
    ''' </summary>
    Private Sub btn위로_Click(sender As Object, e As System.EventArgs) Handles btn위로.Click
        Dim i As Short
        Dim imcount As Integer
        Dim iorder As String

        imcount = GrdCategori.Rows.Count
        ' Reordering needs at least two rows.
        If imcount.ToString < 2 Then Exit Sub
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            If GrdCategori.CurrentRow.Index < 1 Then Exit Sub
            ' Rows other than the pair keep their index, the row above gets index+1 and the
            ' current row gets index-1. For example, with 4 rows and the current row at index 2:
            ' row0→0, row1→2, row2→1, row3→3, so the current row now sorts before its old
            ' neighbour.
            For i = 0 To GrdCategori.RowCount - 1
                If i = GrdCategori.CurrentRow.Index - 1 Then
                    iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                             Str(GrdCategori(0, i).Value) + "'"
                    imcount = db.ExecuteNonQuery(iorder)
                Else
                    If i = GrdCategori.CurrentRow.Index Then
                        iorder = "Update T_Categori set f_카테고리순서 = " & i - 1 & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    Else
                        iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    End If
                End If
            Next
        Else
            ' Same renumbering as above for the '특기' group.
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                If GrdCategori.CurrentRow.Index < 1 Then Exit Sub
                For i = 0 To GrdCategori.RowCount - 1
                    If i = GrdCategori.CurrentRow.Index - 1 Then
                        iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    Else
                        If i = GrdCategori.CurrentRow.Index Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i - 1 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        Else
                            iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        End If
                    End If
                Next
            Else
                ' Same renumbering as above for the '주소록' group.
                If Categori_plag = "주소록추가" Then
                    If GrdCategori.CurrentRow.Index < 1 Then Exit Sub
                    For i = 0 To GrdCategori.RowCount - 1
                        If i = GrdCategori.CurrentRow.Index - 1 Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        Else
                            If i = GrdCategori.CurrentRow.Index Then
                                iorder = "Update T_Categori set f_카테고리순서 = " & i - 1 & " where str(f_id) = '" +
                                         Str(GrdCategori(0, i).Value) + "'"
                                imcount = db.ExecuteNonQuery(iorder)
                            Else
                                iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                         Str(GrdCategori(0, i).Value) + "'"
                                imcount = db.ExecuteNonQuery(iorder)
                            End If
                        End If
                    Next
                End If
            End If
        End If
        ' Tag takes the moved row's id so the reload keeps it current at its new position.
        GrdCategori.Tag = Trim(Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value))
        GrdCategori조회()

    End Sub

    ''' <summary>
    ''' Moves the current row to the top. The current row gets 1 and every other row gets its
    ''' index+2, which keeps their relative order.
    ''' </summary>
    Private Sub btn처음_Click(sender As Object, e As System.EventArgs) Handles btn처음.Click
        Dim i As Short
        Dim imcount As Integer
        Dim iorder As String

        imcount = GrdCategori.Rows.Count
        If imcount.ToString < 2 Then Exit Sub
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            If GrdCategori.CurrentRow.Index < 1 Then Exit Sub
            For i = 0 To GrdCategori.RowCount - 1
                ' For example, with 4 rows and the current row at index 2: current→1, row0→2,
                ' row1→3, row3→5. Sorted, this gives current, row0, row1, row3. The current row is
                ' skipped when the loop reaches its own index because it was already set here.
                If i = 0 Then
                    iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                             Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                    imcount = db.ExecuteNonQuery(iorder)
                    iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                             Str(GrdCategori(0, i).Value) + "'"
                    imcount = db.ExecuteNonQuery(iorder)
                Else
                    If i < GrdCategori.CurrentRow.Index Then
                        iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    Else
                        If i > GrdCategori.CurrentRow.Index Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        End If
                    End If
                End If
            Next
        Else
            ' Same move-to-top renumbering for the '특기' group.
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                If GrdCategori.CurrentRow.Index < 1 Then Exit Sub
                For i = 0 To GrdCategori.RowCount - 1
                    If i = 0 Then
                        iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                 Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                        iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    Else
                        If i < GrdCategori.CurrentRow.Index Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        Else
                            If i > GrdCategori.CurrentRow.Index Then
                                iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                         Str(GrdCategori(0, i).Value) + "'"
                                imcount = db.ExecuteNonQuery(iorder)
                            End If
                        End If
                    End If
                Next
            Else
                ' Same move-to-top renumbering for the '주소록' group.
                If Categori_plag = "주소록추가" Then
                    If GrdCategori.CurrentRow.Index < 1 Then Exit Sub
                    For i = 0 To GrdCategori.RowCount - 1
                        If i = 0 Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                            iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        Else
                            If i < GrdCategori.CurrentRow.Index Then
                                iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                         Str(GrdCategori(0, i).Value) + "'"
                                imcount = db.ExecuteNonQuery(iorder)
                            Else
                                If i > GrdCategori.CurrentRow.Index Then
                                    iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                             Str(GrdCategori(0, i).Value) + "'"
                                    imcount = db.ExecuteNonQuery(iorder)
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        End If
        ' Keeps the moved row selected after the reload.
        GrdCategori.Tag = Trim(Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value))
        GrdCategori조회()
    End Sub

    ''' <summary>
    ''' Moves the current row down one place. The last row cannot move, which is why the guard
    ''' compares against RowCount - 2.
    ''' </summary>
    Private Sub btn아래로_Click(sender As Object, e As System.EventArgs) Handles btn아래로.Click
        Dim i As Short
        Dim imcount As Integer
        Dim iorder As String

        imcount = GrdCategori.Rows.Count
        If imcount.ToString < 2 Then Exit Sub
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then Exit Sub
            For i = 0 To GrdCategori.RowCount - 1
                ' Rows outside the pair get index+1, the current row gets index+2 and the row
                ' below gets its own index. For example, with 4 rows and the current row at index
                ' 1: row0→1, row1→3, row2→2, row3→4, so the two swap.
                If i < GrdCategori.CurrentRow.Index Or i > GrdCategori.CurrentRow.Index + 1 Then
                    iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                             Str(GrdCategori(0, i).Value) + "'"
                    imcount = db.ExecuteNonQuery(iorder)
                Else
                    If i = GrdCategori.CurrentRow.Index Then
                        iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    Else
                        If i = GrdCategori.CurrentRow.Index + 1 Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        End If
                    End If
                End If
            Next
        Else
            ' Same swap for the '특기' group.
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then Exit Sub
                For i = 0 To GrdCategori.RowCount - 1
                    If i < GrdCategori.CurrentRow.Index Or i > GrdCategori.CurrentRow.Index + 1 Then
                        iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    Else
                        If i = GrdCategori.CurrentRow.Index Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        Else
                            If i = GrdCategori.CurrentRow.Index + 1 Then
                                iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                         Str(GrdCategori(0, i).Value) + "'"
                                imcount = db.ExecuteNonQuery(iorder)
                            End If
                        End If
                    End If
                Next
            Else
                ' Same swap for the '주소록' group.
                If Categori_plag = "주소록추가" Then
                    If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then Exit Sub
                    For i = 0 To GrdCategori.RowCount - 1
                        If i < GrdCategori.CurrentRow.Index Or i > GrdCategori.CurrentRow.Index + 1 Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        Else
                            If i = GrdCategori.CurrentRow.Index Then
                                iorder = "Update T_Categori set f_카테고리순서 = " & i + 2 & " where str(f_id) = '" +
                                         Str(GrdCategori(0, i).Value) + "'"
                                imcount = db.ExecuteNonQuery(iorder)
                            Else
                                If i = GrdCategori.CurrentRow.Index + 1 Then
                                    iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                             Str(GrdCategori(0, i).Value) + "'"
                                    imcount = db.ExecuteNonQuery(iorder)
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        End If
        ' Keeps the moved row selected after the reload.
        GrdCategori.Tag = Trim(Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value))
        GrdCategori조회()
    End Sub

    ''' <summary>
    ''' Moves the current row to the bottom, walking from the last row upward.
    ''' </summary>
    Private Sub btn마지막_Click(sender As Object, e As System.EventArgs) Handles btn마지막.Click
        Dim i As Short
        Dim imcount As Integer
        Dim iorder As String

        imcount = GrdCategori.Rows.Count
        If imcount.ToString < 2 Then Exit Sub
        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then Exit Sub
            ' The current row gets RowCount and the last row keeps its index. Rows between them
            ' keep their index, and rows above get index+1. For example, with 4 rows and the
            ' current row at index 1: current→4, row3→3, row2→2, row0→1, so the current row sorts
            ' last.
            For i = GrdCategori.RowCount - 1 To 0 Step -1
                If i = GrdCategori.RowCount - 1 Then
                    iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                             Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                    imcount = db.ExecuteNonQuery(iorder)
                    iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                             Str(GrdCategori(0, i).Value) + "'"
                    imcount = db.ExecuteNonQuery(iorder)
                Else
                    If i > GrdCategori.CurrentRow.Index Then
                        iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    Else
                        If i <> GrdCategori.CurrentRow.Index Then
                            If i < GrdCategori.CurrentRow.Index Then
                                iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                         Str(GrdCategori(0, i).Value) + "'"
                                imcount = db.ExecuteNonQuery(iorder)
                            End If
                        End If
                    End If
                End If
            Next
        Else
            ' Same move-to-bottom renumbering for the '특기' group.
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then Exit Sub
                For i = GrdCategori.RowCount - 1 To 0 Step -1
                    If i = GrdCategori.RowCount - 1 Then
                        iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                 Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                        iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                 Str(GrdCategori(0, i).Value) + "'"
                        imcount = db.ExecuteNonQuery(iorder)
                    Else
                        If i > GrdCategori.CurrentRow.Index Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        Else
                            If i <> GrdCategori.CurrentRow.Index Then
                                If i < GrdCategori.CurrentRow.Index Then
                                    iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                             Str(GrdCategori(0, i).Value) + "'"
                                    imcount = db.ExecuteNonQuery(iorder)
                                End If
                            End If
                        End If
                    End If
                Next
            Else
                ' Same move-to-bottom renumbering for the '주소록' group.
                If Categori_plag = "주소록추가" Then
                    If GrdCategori.CurrentRow.Index > GrdCategori.RowCount - 2 Then Exit Sub
                    For i = GrdCategori.RowCount - 1 To 0 Step -1
                        If i = GrdCategori.RowCount - 1 Then
                            iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                     Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                            iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                     Str(GrdCategori(0, i).Value) + "'"
                            imcount = db.ExecuteNonQuery(iorder)
                        Else
                            If i > GrdCategori.CurrentRow.Index Then
                                iorder = "Update T_Categori set f_카테고리순서 = " & i & " where str(f_id) = '" +
                                         Str(GrdCategori(0, i).Value) + "'"
                                imcount = db.ExecuteNonQuery(iorder)
                            Else
                                If i <> GrdCategori.CurrentRow.Index Then
                                    If i < GrdCategori.CurrentRow.Index Then
                                        iorder = "Update T_Categori set f_카테고리순서 = " & i + 1 & " where str(f_id) = '" +
                                                 Str(GrdCategori(0, i).Value) + "'"
                                        imcount = db.ExecuteNonQuery(iorder)
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        End If
        ' Keeps the moved row selected after the reload.
        GrdCategori.Tag = Trim(Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value))
        GrdCategori조회()
    End Sub

    ''' <summary>
    ''' Fills the palette labels with their fixed colours and toggles the palette panel. A click on
    ''' one of those labels then applies that label's BackColor as the category background.
    ''' </summary>
    Private Sub btn색이름변경_Click(sender As Object, e As System.EventArgs) Handles btn색이름변경.Click
        If GrdCategori.Rows.Count.ToString = 0 Then Exit Sub
        lbl빨간색.BackColor = Color.FromArgb(231, 161, 162)
        lbl빨간색.BackColor = Color.FromArgb(-1597022)
        lbl주황색.BackColor = Color.FromArgb(249, 186, 137)
        lbl살색.BackColor = Color.FromArgb(247, 221, 143)
        lbl노란색.BackColor = Color.FromArgb(252, 250, 144)
        lbl녹색.BackColor = Color.FromArgb(120, 209, 104)
        lbl청록색.BackColor = Color.FromArgb(159, 220, 201)
        lbl올리브색.BackColor = Color.FromArgb(198, 210, 176)
        lbl파란색.BackColor = Color.FromArgb(157, 183, 232)
        lbl자주색.BackColor = Color.FromArgb(181, 161, 226)
        lbl적갈색.BackColor = Color.FromArgb(218, 174, 194)
        lbl강철색.BackColor = Color.FromArgb(218, 217, 220)
        lbl진한강철색.BackColor = Color.FromArgb(107, 121, 148)
        lbl회색.BackColor = Color.FromArgb(191, 191, 191)
        lbl진한회색.BackColor = Color.FromArgb(111, 111, 111)
        lbl검정.BackColor = Color.FromArgb(79, 79, 79)
        lbl진한빨강.BackColor = Color.FromArgb(193, 26, 37)
        lbl진한주황.BackColor = Color.FromArgb(226, 98, 13)
        lbl진한살색.BackColor = Color.FromArgb(199, 153, 48)
        lbl진한노랑.BackColor = Color.FromArgb(185, 179, 0)
        lbl진한녹색.BackColor = Color.FromArgb(54, 143, 43)
        lbl진한청록.BackColor = Color.FromArgb(50, 155, 122)
        lbl진한올리브.BackColor = Color.FromArgb(119, 139, 69)
        lbl진한파랑.BackColor = Color.FromArgb(40, 88, 165)
        lbl진한자주.BackColor = Color.FromArgb(92, 63, 163)
        lbl진한적갈.BackColor = Color.FromArgb(147, 68, 107)
        lbl흰색.BackColor = Color.FromArgb(255, 255, 255)
        ' The same button both opens and closes the palette.
        If PnlColor.Visible = False Then
            PnlColor.Visible = True
        Else
            PnlColor.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Shared handler for every palette label, so the colour applied is whichever label raised the
    ''' click.
    ''' </summary>
    Private Sub lbl빨간색_Click(sender As System.Object, e As System.EventArgs) _
        Handles lbl빨간색.Click, lbl빨간색.Click, lbl흰색.Click, lbl주황색.Click,
                lbl살색.Click, lbl노란색.Click, lbl녹색.Click, lbl청록색.Click,
                lbl올리브색.Click,
                lbl파란색.Click, lbl자주색.Click, lbl적갈색.Click, lbl강철색.Click, lbl진한강철색.Click,
                lbl회색.Click, lbl진한회색.Click, lbl검정.Click, lbl진한빨강.Click, lbl진한주황.Click, lbl진한살색.Click,
                lbl진한노랑.Click, lbl진한녹색.Click, lbl진한청록.Click, lbl진한올리브.Click, lbl진한파랑.Click,
                lbl진한자주.Click, lbl진한적갈.Click
        Dim myLabel As Label = sender
        Dim i As Integer
        Dim strsql As String
        Dim sbackColor As String

        ' Needs a current row, since its id is the target of the update.
        If GrdCategori.Rows.Count.ToString = 0 Then
            MsgBox("선택된 카테고리가 없습니다.")
            Exit Sub
        End If

        sbackColor = "-1"
        ' The grid cells are recoloured at once, without a reload, so the current row and
        ' selection stay as they are.
        GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(4).Style.BackColor = myLabel.BackColor
        GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(5).Style.BackColor = myLabel.BackColor
        ' ToArgb gives a signed integer that is stored as text and read back through
        ' Color.FromArgb when the grid loads.
        sbackColor = myLabel.BackColor.ToArgb

        If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
            strsql = "Update T_Categori set f_카테고리색 = '" + sbackColor + "'where str(f_id) = '" +
                     Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
            i = db.ExecuteNonQuery(strsql)
        Else
            If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                strsql = "Update T_Categori set f_카테고리색 = '" + sbackColor + "'where str(f_id) = '" +
                         Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                i = db.ExecuteNonQuery(strsql)
            Else
                ' Address-book groups get no colour update; only the grid cells change.
                If Categori_plag = "주소록추가" Then
                End If
            End If
        End If
        ' The panel closes after a pick, so each colour choice needs another press of btn색이름변경.
        PnlColor.Visible = False

    End Sub

    ''' <summary>
    ''' Same background update as the palette, but the colour comes from the colour dialog, and
    ''' nothing changes unless the dialog returns OK.
    ''' </summary>
    Private Sub btnBackColor_Click(sender As System.Object, e As System.EventArgs) Handles btnBackColor.Click
        Dim i As Integer
        Dim strsql As String
        Dim sbackColor As String

        If GrdCategori.Rows.Count.ToString = 0 Then
            MsgBox("선택된 카테고리가 없습니다.")
            Exit Sub
        End If

        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            sbackColor = "-1"
            GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(4).Style.BackColor = colordialog.Color
            GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(5).Style.BackColor = colordialog.Color
            ' The picked colour is stored in the same signed ARGB text form that the palette
            ' handler uses.
            sbackColor = colordialog.Color.ToArgb
            If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
                strsql = "Update T_Categori set f_카테고리색 = '" + sbackColor + "'where str(f_id) = '" +
                         Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                i = db.ExecuteNonQuery(strsql)
            Else
                If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                    strsql = "Update T_Categori set f_카테고리색 = '" + sbackColor + "'where str(f_id) = '" +
                             Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                    i = db.ExecuteNonQuery(strsql)
                Else
                    If Categori_plag = "주소록추가" Then
                    End If
                End If
            End If
            ' Closes the palette in case it was open when the dialog was used.
            PnlColor.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the category's text colour: the name cell's ForeColor and the column 6 swatch change at
    ''' once, and f_카테고리글자색 stores the ARGB value.
    ''' </summary>
    Private Sub btnFontColor_Click(sender As Object, e As System.EventArgs) Handles btnFontColor.Click

        ' Any exception in the body is caught and discarded, so the handler returns without a
        ' message.
        Try
            Dim i As Integer
            Dim strsql As String
            Dim sfrontColor As String

            If GrdCategori.Rows.Count.ToString = 0 Then
                MsgBox("선택된 카테고리가 없습니다.")
                Exit Sub
            End If

            ' The palette is hidden before the dialog opens, because it applies only to background
            ' colours.
            PnlColor.Visible = False

            If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                sfrontColor = "-16777216"
                GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(4).Style.ForeColor = colordialog.Color
                GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(6).Style.BackColor = colordialog.Color
                ' Stored in the same signed ARGB text form that the grid load turns back into a
                ' colour for the name cell's text.
                sfrontColor = colordialog.Color.ToArgb
                If Categori_plag = "일정추가" Or Categori_plag = "추진추가" Or Categori_plag = "일정메인" Then
                    strsql = "Update T_Categori set f_카테고리글자색 = '" + sfrontColor + "'where str(f_id) = '" +
                             Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                    i = db.ExecuteNonQuery(strsql)
                Else
                    If Categori_plag = "특기추가" Or Categori_plag = "특기메인" Then
                        strsql = "Update T_Categori set f_카테고리글자색 = '" + sfrontColor + "'where str(f_id) = '" +
                                 Str(GrdCategori(0, GrdCategori.CurrentRow.Index).Value) + "'"
                        i = db.ExecuteNonQuery(strsql)
                    Else
                        If Categori_plag = "주소록추가" Then
                        End If
                    End If
                End If
                PnlColor.Visible = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unchecks column 2 in every row, so callers can then check a single row and keep one checked
    ''' row. Exceptions are caught and ignored.
    ''' </summary>
    Private Sub grdCheckAllFalse()
        Dim i As Short
        Try
            For i = 0 To GrdCategori.Rows.Count - 1
                GrdCategori.Rows(i).Cells(2).Value = False
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GrdCategori_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles GrdCategori.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the check box and the selection highlight on the current row whenever the selection
    ''' moves. GrdCategori조회 also calls it directly with Nothing arguments.
    ''' </summary>
    Private Sub GrdCategori_SelectionChanged(sender As Object, e As System.EventArgs) Handles GrdCategori.SelectionChanged
        If selectChangeStop = False Then
            ' Setting the flag first stops the nested SelectionChanged events raised by
            ' ClearSelection and by selecting the cell from running this body again.
            selectChangeStop = True
            grdCheckAllFalse()
            GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(2).Value = True
            GrdCategori.ClearSelection()
            ' Only the check-box cell stays selected, so the highlight marks the same row as the
            ' check.
            GrdCategori.Rows(GrdCategori.CurrentRow.Index).Cells(2).Selected = True
            selectChangeStop = False
        End If
    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
