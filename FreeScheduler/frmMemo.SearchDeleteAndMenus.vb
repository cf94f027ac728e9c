' Handles the memo form's text search, moves memos and folders to the trash, and routes menu and
' toolbar items to their handlers. A search fills GrdTitle from T_Memo and looks up each hit's
' folder title in T_MemoChul. Picking a grid row copies its memo id into txtFindMemoid, clears the
' body and calls LoadBonmun. The flag iMJuso칼럼순서조정 is raised while the grid is rebuilt or filled,
' and the SelectionChanged handler checks it to skip those events. BonmunChange marks unsaved
' edits: search and row changes offer to save first, and deletion clears it. Database work first
' calls DbOpen when Db_Open_Plag is False.
Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the result grid as three columns: a hidden id, then the folder title and the memo
    ''' title, in the same order btnFind_Click adds its row values.
    ''' </summary>
    Private Sub Grd셀초기화()
        ' Raised before Rows.Clear so the selection events raised by clearing are ignored by
        ' GrdTitle_SelectionChanged. It is lowered again only at the end of the setup.
        iMJuso칼럼순서조정 = True
        GrdTitle.Rows.Clear()
        GrdTitle.ColumnCount = 3

        With GrdTitle.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(GrdTitle.Font, FontStyle.Bold)
        End With

        With GrdTitle
            .Name = "GrdTitle"
            .Columns(0).Visible = False
            .Columns(1).Width = .Width * 0.4
            .Columns(2).Width = .Width * 0.6
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            .CellBorderStyle = DataGridViewCellBorderStyle.Single
            .GridColor = SystemColors.ActiveBorder
            .RowHeadersVisible = False
            .ColumnHeadersVisible = True
            ' btnFind_Click and GrdTitle_SelectionChanged read cells by index (0 for id, 2 for
            ' title), not by these names, so the column order must not change.
            .Columns(0).Name = "id"
            .Columns(1).Name = "폴더이름"
            .Columns(2).Name = "메모이름"
            .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .BackgroundColor = Color.Honeydew
        End With
        iMJuso칼럼순서조정 = False
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim sCode As String
        Dim rs1, rs2 As System.Data.OleDb.OleDbDataReader
        Dim strLogo As String
        Dim Ans As MsgBoxResult
        Dim sTitle As String
        Try
            ' The save prompt appears only when there are unsaved edits, the protection label is
            ' hidden and the tree is hidden, so the grid is what drives the shown memo.
            If BonmunChange And lbl보호중.Visible = False And TreeView1.Visible = False Then
                If GrdTitle.RowCount > 0 Then
                    ' GetFirstRow returns -1 when no row is selected. The memo name in the prompt
                    ' is then left empty instead of indexing a missing row.
                    Dim selRow As Integer = GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    strLogo = "메모 : [" & If(selRow >= 0, Trim(GrdTitle.Item(2, selRow).Value), "")
                    sTitle = strLogo & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & _
                             "변경된 내용을 저장하시겠습니까?"
                    Ans = MsgBox(sTitle, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "저장")
                    If Ans = MsgBoxResult.Yes Then
                        SaveMemo()
                    End If
                End If
            End If

            If Db_Open_Plag = False Then DbOpen()

            sCode = ""
            txtFindMemoid.Text = ""
            Grd셀초기화()
            ' Single quotes in the search text are doubled so they stay inside the SQL literal;
            ' for example it's becomes '%it''s%'. A memo matches on its title or its body text,
            ' and only rows whose f_삭제여부 is still '0' are found. Trashed rows hold a timestamp
            ' there instead.
            rs1 = db.ExecuteReader("Select * from T_Memo where (f_제목 like '%" & txtFind.Text.Trim().Replace("'", "''") & "%' or f_본문텍스트 like '%" & txtFind.Text.Trim().Replace("'", "''") & "%') and f_삭제여부 = '0'")
            ' The flag is held for the whole fill loop, so no row is loaded until every hit has
            ' been added.
            iMJuso칼럼순서조정 = True ' Mono raises SelectionChanged from Rows.Add before the row's cells hold values.
            Do While rs1.Read
                ' Each hit costs one extra query for its folder title. The title is left empty
                ' when the folder row no longer exists.
                rs2 = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where f_메모철코드 = '" + rs1("f_메모철코드") + "'")
                If rs2.Read Then
                    sCode = rs2("f_메모철제목")
                Else
                    sCode = ""
                End If
                rs2.Close()
                ' The values line up with the hidden id, folder and title columns set up in
                ' Grd셀초기화.
                GrdTitle.Rows.Add(rs1("f_id"), sCode, rs1("f_제목"))
            Loop
            iMJuso칼럼순서조정 = False
            rs1.Close()
            BonmunClear()
            ' With hits, the body is loaded for the row the grid selects. With no hits, the body
            ' stays cleared and a message is shown.
            If GrdTitle.RowCount.ToString > 0 Then
                LoadBonmun()
            Else
                MsgBox("검색된 메모가 없습니다. 현재 폴더내용은 검색되지 않습니다.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub tbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnDelete.Click
        MemoDel()
    End Sub

    ''' <summary>
    ''' Tree nodes named with a leading "M" are memos and are trashed alone. Any other node is
    ''' treated as a folder: its row is deleted and every memo under it and its subfolders is
    ''' trashed. In both cases the rest of the node name is the f_id. Trashing writes a timestamp
    ''' into f_삭제여부 instead of deleting the row.
    ''' </summary>
    Private Sub MemoDel()
        Dim sSN As String
        Dim sCode As String
        Dim sSql As String
        Dim sSQL1 As String
        Dim cnt As Integer
        Dim rs1 As System.Data.OleDb.OleDbDataReader
        Dim Ans As MsgBoxResult
        Dim strMessage As String
        Dim sTime As String

        If Mid(TreeView1.SelectedNode.Name, 1, 1) = "M" Then
            ' A node named M12 yields the id text 12. Str formats it here and again in the SQL,
            ' matching the str(f_id) on the database side.
            sSN = Str(Mid(TreeView1.SelectedNode.Name, 2, Len(TreeView1.SelectedNode.Name) - 1))
            strMessage = "선택하신 메모 [" & TreeView1.SelectedNode.Text & "]을(를) 휴지통에 버립니다." & vbCrLf & vbCrLf _
                       & "휴지통에 버리겠습니까?"
            Ans = MsgBox(strMessage, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
            If Ans = MsgBoxResult.No Then Exit Sub

            If Db_Open_Plag = False Then DbOpen()
            ' The stamp is yyyyMMdd followed by two-digit hour, minute and second, so 9:05:03 ends
            ' in 090503. Any value other than '0' keeps the memo out of searches.
            sTime = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
            sSQL1 = "Update T_Memo set f_삭제여부 = '" & sTime & "'" & _
                    "where str(f_id) = '" & Str(sSN) & "'"
            cnt = db.ExecuteNonQuery(sSQL1)
            TreeView1.SelectedNode.Remove()
        Else
            ' The first root node cannot be deleted.
            If TreeView1.SelectedNode.Name = TreeView1.Nodes(0).Name Then
                MsgBox("첫번째 ROOT는 삭제할 수 없습니다.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            sSN = Str(Mid(TreeView1.SelectedNode.Name, 2, Len(TreeView1.SelectedNode.Name) - 1))

            rs1 = db.ExecuteReader("Select f_메모철코드,f_메모철제목 from T_MemoChul where str(f_id) = '" & Str(sSN) & "'")
            If rs1.Read Then
                ' A folder titled 휴지통복원메모 is left alone without any prompt.
                If Trim(rs1("f_메모철제목")) = "휴지통복원메모" Then
                    rs1.Close()
                    Exit Sub
                Else
                    sCode = rs1("f_메모철코드")
                End If
            End If
            rs1.Close()

            strMessage = "선택하신 폴드 [" & TreeView1.SelectedNode.Text & "]를(을) 삭제하고 그 하위의 모든 메모를 휴지통에 버립니다." & vbCrLf & vbCrLf _
                       & "휴지통에 버리겠습니까?"
            Ans = MsgBox(strMessage, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
            If Ans = MsgBoxResult.No Then Exit Sub

            ' The node leaves the tree before the database rows change. The folder's code is then
            ' read again, its row is deleted, its memos are stamped, and DbDelete descends into
            ' its subfolders.
            TreeView1.SelectedNode.Remove()

            If Db_Open_Plag = False Then DbOpen()
            rs1 = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(sSN) & "'")
            If rs1.Read Then
                sCode = Trim(rs1("f_메모철코드"))
                sSql = "delete from T_MemoChul where str(f_id) = '" & Str(sSN) & "'"
                cnt = db.ExecuteNonQuery(sSql)
                sTime = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                sSQL1 = "Update T_Memo set f_삭제여부 = '" & sTime & "'" & _
                        "where f_메모철코드 = '" & sCode & "'"
                cnt = db.ExecuteNonQuery(sSQL1)

                DbDelete(sCode)
            End If
            rs1.Close()
        End If

        If TreeView1.SelectedNode Is Nothing Then TreeView1.SelectedNode = TreeView1.Nodes(0) 'Mono의 TreeView는 지운 노드 대신 다른 노드를 선택하지 않음
        ' The remembered key and the cleared edit flag follow whichever node is now selected, so
        ' LoadBonmun shows that node without a save prompt.
        PreNodeKey = TreeView1.SelectedNode.Name
        BonmunChange = False
        LoadBonmun()
    End Sub

    ''' <summary>
    ''' Depth-first recursion: each folder whose f_상위메모철 equals the given code is deleted, its memos
    ''' are stamped, and then its own children are handled. It ends at folders with no children. The
    ''' outer reader stays open while the nested queries run. Each level takes its own timestamp, so
    ''' stamps can differ by a few seconds.
    ''' </summary>
    Private Sub DbDelete(ByVal iMCode As String)
        Dim rs1 As System.Data.OleDb.OleDbDataReader
        Dim sSql As String
        Dim sSQL1 As String
        Dim sTime As String
        Dim sCode As String
        Dim cnt As Integer
        If Db_Open_Plag = False Then DbOpen()
        rs1 = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where f_상위메모철 = '" & iMCode & "'")
        Do While rs1.Read
            sCode = Trim(rs1("f_메모철코드"))
            sSql = "delete from T_MemoChul where f_메모철코드 = '" & sCode & "'"
            cnt = db.ExecuteNonQuery(sSql)
            sTime = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
            sSQL1 = "Update T_Memo set f_삭제여부 = '" & sTime & "'" & _
                    "where f_메모철코드 = '" & sCode & "'"
            cnt = db.ExecuteNonQuery(sSQL1)

            DbDelete(sCode)
        Loop
        rs1.Close()
    End Sub
    ''' <summary>
    ''' The three tree menu items open the same frmMemoAdd dialog with a mode string: 메모, 폴더 or
    ''' 이름변경.
    ''' </summary>
    Private Sub Mnu새메모_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu새메모.Click
        frmMemoAdd.ShowDialog(Me, "메모")
    End Sub   '새메모
    Private Sub Mnu새폴더_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu새폴더.Click
        frmMemoAdd.ShowDialog(Me, "폴더")
    End Sub   '새폴더
    Private Sub Mnu선택항목삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu선택항목삭제.Click
        MemoDel()
    End Sub   '선택항목삭제
    Private Sub Mnu이름변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu이름변경.Click
        frmMemoAdd.ShowDialog(Me, "이름변경")
    End Sub    '이름변경
    ''' <summary>
    ''' A checked item means no word wrap. The handler flips Checked itself after saving f_메모자동줄바꿈
    ''' ('0' for no wrap, '1' for wrap) and applying it to rtxtMemo. It ignores its arguments, so
    ''' the menu item can call it with Nothing.
    ''' </summary>
    Private Sub tls자동줄바꿈안함_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tls자동줄바꿈안함.Click
        Dim cnt As Integer
        Dim stSql As String

        If Db_Open_Plag = False Then DbOpen()

        If tls자동줄바꿈안함.Checked = False Then
            stSql = "Update T_JusoOption set f_메모자동줄바꿈 = '0'"
            cnt = db.ExecuteNonQuery(stSql)
            rtxtMemo.WordWrap = False
            tls자동줄바꿈안함.Checked = True
        Else
            stSql = "Update T_JusoOption set f_메모자동줄바꿈 = '1'"
            cnt = db.ExecuteNonQuery(stSql)
            rtxtMemo.WordWrap = True
            tls자동줄바꿈안함.Checked = False
        End If
    End Sub
    Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        ' Any change to the title counts as an unsaved edit, the same as a body change.
        BonmunChange = True
    End Sub
    Private Sub tls기호넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tls기호넣기.Click
        Try
            frmGiho.ShowDialog(Me, "메모관리")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub tlsOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsOption.Click
    End Sub

    Private Sub 잘라내기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 잘라내기ToolStripMenuItem.Click
        Me.rtxtMemo.Cut()
        ' SetAll runs after the text is changed by the cut. The paste handler below does the same.
        SetAll()
    End Sub

    Private Sub 복사ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사ToolStripMenuItem.Click
        ClipText쓰기()
    End Sub

    Private Sub 붙여넣기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 붙여넣기ToolStripMenuItem.Click
        Me.rtxtMemo.Paste()
        SetAll()
    End Sub

    Private Sub Mnu저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu저장.Click
        SaveMemo()
    End Sub

    Private Sub Mnu시간넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu시간넣기.Click
        ' The current date and time are converted to text and replace the selection, or are
        ' inserted at the caret if nothing is selected.
        Me.rtxtMemo.SelectedText = Date.Now()
    End Sub

    ''' <summary>
    ''' These menu items reuse the toolbar handlers, passing Nothing for both arguments.
    ''' </summary>
    Private Sub Mnu메모인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu메모인쇄.Click
        tlsPrint_Click(Nothing, Nothing)
    End Sub

    Private Sub 찾기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 찾기ToolStripMenuItem.Click
        tlsFind_Click(Nothing, Nothing)
    End Sub

    Private Sub 줄바꾸지않음ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 줄바꾸지않음ToolStripMenuItem.Click
        tls자동줄바꿈안함_Click(Nothing, Nothing)
    End Sub

    Private Sub Mnu기호넣기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu기호넣기.Click
        tls기호넣기_Click(Nothing, Nothing)
    End Sub

    Private Sub RTF저장ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTF저장ToolStripMenuItem.Click
        tlsRtfSave_Click(Nothing, Nothing)
    End Sub

    Private Sub 들여쓰기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 들여쓰기ToolStripMenuItem.Click
        tlsIncIndent_Click(Nothing, Nothing)
    End Sub

    Private Sub 내어쓰기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 내어쓰기ToolStripMenuItem.Click
        tlsDecIndent_Click(Nothing, Nothing)
    End Sub

    Private Sub 재실행ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 재실행ToolStripMenuItem.Click
        tlsRedo_Click(Nothing, Nothing)
    End Sub

    Private Sub txtFind_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.GotFocus
        txtFind.SelectAll()
    End Sub

    Private Sub GrdTitle_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdTitle.SelectionChanged
        Dim strLogo As String
        Dim Ans As MsgBoxResult
        Dim sTitle As String
        ' Skips selection events raised while the grid is rebuilt or filled, and Mono's with no row selected.
        If iMJuso칼럼순서조정 = True Or GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected) < 0 Then Exit Sub
        ' The prompt repeats btnFind_Click's save check, but the selection has already moved by
        ' the time this runs.
        If BonmunChange And lbl보호중.Visible = False And TreeView1.Visible = False Then
            If GrdTitle.RowCount > 0 Then
                strLogo = "메모 : [" & Trim(GrdTitle.Item(2, GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                sTitle = strLogo & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & _
                         "변경된 내용을 저장하시겠습니까?"
                Ans = MsgBox(sTitle, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "저장")
                If Ans = MsgBoxResult.Yes Then
                    SaveMemo()
                End If
            End If
        End If

        ' The hidden id of the selected row goes into txtFindMemoid. The body is then cleared and
        ' reloaded.
        txtFindMemoid.Text = Trim(GrdTitle.Item(0, GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
        BonmunClear()
        If GrdTitle.RowCount.ToString > 0 Then
            LoadBonmun()
        End If

    End Sub

    Private Sub Clip읽기()
        ' Plain text from the clipboard is assigned through SelectedRtf, not SelectedText.
        Me.rtxtMemo.SelectedRtf = My.Computer.Clipboard.GetText()
    End Sub

    Private Sub chk암호화_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk암호화.Click

    End Sub

    Private Sub chk암호화_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk암호화.CheckedChanged

    End Sub

    '최상위폴더이동
    Private Sub Mnu최상위폴더이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu최상위폴더이동.Click
        Try
            ' Memo nodes are ignored; only folders can be moved to the top level.
            If Mid(TreeView1.SelectedNode.Name, 1, 1) = "M" Then Exit Sub

            Dim DeletCode As String
            Dim sSql As String
            Dim cnt As Integer

            DeletCode = Str(Mid(TreeView1.SelectedNode.Name, 2, Len(TreeView1.SelectedNode.Name) - 1))

            ' Setting the parent code to '0' moves the folder to the top level, and TreeGusung
            ' then rebuilds the tree from the database.
            sSql = "Update T_MemoChul set f_상위메모철 = '0' where str(f_id) = '" & Str(DeletCode) & "'"
            cnt = db.ExecuteNonQuery(sSql)

            TreeGusung()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    '텍스트영역에서 새메모
    Private Sub Mnutxt새메모_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnutxt새메모.Click
        If TreeView1.Visible = True Then
            frmMemoAdd.ShowDialog(Me, "메모")
        End If
    End Sub

    '텍스트영역에서 새폴더
    Private Sub Mnutxt새폴더_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnutxt새폴더.Click
        If TreeView1.Visible = True Then
            frmMemoAdd.ShowDialog(Me, "폴더")
        End If
    End Sub

    Private Sub ClipText쓰기()
        ' Copies only the plain text of the selection. ClipRtf쓰기 below keeps the formatting by
        ' putting the RTF on the clipboard.
        My.Computer.Clipboard.SetText(Me.rtxtMemo.SelectedText, TextDataFormat.Text)
    End Sub

    Private Sub ClipRtf쓰기()
        My.Computer.Clipboard.SetText(Me.rtxtMemo.SelectedRtf, TextDataFormat.Rtf)
    End Sub

    Private Sub 복사서식포함ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 복사서식포함ToolStripMenuItem.Click
        ClipRtf쓰기()
    End Sub
    Private Sub Mnu검색모드_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu검색모드.Click
        btn검색모드_Click(Nothing, Nothing)
    End Sub

    Private Sub Mnu일반모드_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일반모드.Click
        btn일반모드_Click(Nothing, Nothing)
    End Sub

    Private Sub tlsFontSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsFontSize.Click
    End Sub

    Private Sub chk암호인증_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk암호인증.Click
        Dim cnt As Integer
        Dim stSql As String

        ' Turning the option on saves '1' even when no password exists; the user only gets a
        ' warning.
        If chk암호인증.Checked = True Then
            If Trim(str비번) = "" Then
                MsgBox("비밀번호가 설정되지 않았습니다. 메인화면의 옵션창에서 비번을 먼저 설정하세요.")
            End If
            stSql = "Update T_JusoOption set f_메모인증여부 = '1'"
            cnt = db.ExecuteNonQuery(stSql)
        Else
            ' Turning it off without a password saves '0' at once. With a password set, frmLogin
            ' must set blnPass_Plag to True. Otherwise the box is checked again and the stored
            ' setting stays '1'.
            If Trim(str비번) = "" Then
                stSql = "Update T_JusoOption set f_메모인증여부 = '0'"
                cnt = db.ExecuteNonQuery(stSql)
            Else
                blnPass_Plag = False
                frmLogin.ShowDialog(Me, str비번, "tray")
                If blnPass_Plag = True Then
                    stSql = "Update T_JusoOption set f_메모인증여부 = '0'"
                    cnt = db.ExecuteNonQuery(stSql)
                Else
                    chk암호인증.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub lbl보호중_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl보호중.Click
        ' Clicking the protection label reloads the body through LoadBonmun.
        LoadBonmun()
    End Sub

    Private Sub tlsRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsRefresh.Click
        ' Rebuilds the tree from the database.
        TreeGusung()
    End Sub

End Class
