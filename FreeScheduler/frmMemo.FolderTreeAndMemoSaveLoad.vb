Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole memo tree from the database and then reselects a node. GroupGusung1 first
    ''' adds every folder reachable from a root as a node keyed "G" plus its f_id. Each memo not
    ''' marked deleted is then added under its folder's node, keyed "M" plus its f_id.
    ''' </summary>
    Private Sub TreeGusung()
        Dim TCnt As Integer = 0
        Try
            ' BeginUpdate holds off redrawing while many nodes are added. EndUpdate below lets the
            ' tree paint once.
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Clear()
            If Db_Open_Plag = False Then
                DbOpen()
            End If
            Call GroupGusung1()

            ' Memos are read sorted by folder code and title, and each Nodes.Add appends, so memos
            ' are listed by title within their folder.
            Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select f_id,f_메모철코드,f_제목 from T_Memo where f_삭제여부 = '0' order by f_메모철코드,f_제목")
            Do Until dr.Read = False
                ' A second reader looks up the folder row with the memo's folder code. A memo
                ' whose code matches no folder row is not added.
                Dim dr2 As OleDb.OleDbDataReader = db.ExecuteReader("Select f_id from T_MemoChul where f_메모철코드 = '" + dr.Item("f_메모철코드") + "'")
                If dr2.Read Then
                    ' Find with True searches every level, so the folder node is found however
                    ' deep GroupGusung2 placed it. Image 2 marks a memo node.
                    TreeView1.Nodes.Find("G" & dr2.Item("f_id"), True)(0).Nodes.Add("M" & dr.Item("f_id"), dr.Item("f_제목"), 2)
                End If
                dr2.Close()
            Loop
            dr.Close()
            TreeView1.EndUpdate()

            Dim blnList As Boolean = False
            Dim blnChk As Boolean = False
            Dim Flect As TreeNode = Nothing

            Dim FlectMokId As Integer = 0
            ' With no stored node, PreNodeKey falls back to the first root's key, but no node is
            ' selected here. A stored key starting with neither "M" nor "G" leaves PreNodeKey
            ' unchanged.
            If ReadIni(IniFileName, "fsched", "Memo마지막사용노드", "") = "" Then
                PreNodeKey = TreeView1.Nodes(0).Name
            ElseIf (Strings.Left(ReadIni(IniFileName, "fsched", "Memo마지막사용노드", ""), 1) = "M") Or (Strings.Left(ReadIni(IniFileName, "fsched", "Memo마지막사용노드", ""), 1) = "G") Then
                Dim Flect1 As TreeNode = Nothing
                ' tndNodeMach starts as the first root, so if neither PreNodeKey nor the stored
                ' key matches any node, that root is selected.
                strNodeMach = ""
                tndNodeMach = TreeView1.Nodes(0)
                ' NodeFind searches each root's subtree. The loop stops at the first root under
                ' which strNodeMach became non-empty.
                For Each node As TreeNode In TreeView1.Nodes
                    NodeFind(node)
                    If strNodeMach <> "" Then
                        Exit For
                    End If
                Next
                PreNodeKey = tndNodeMach.Name
                ' Setting SelectedNode raises AfterSelect, which writes the key back to the INI
                ' file and loads the body through LoadBonmun.
                TreeView1.SelectedNode = tndNodeMach
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Adds root folders, rows whose f_상위메모철 is '0', sorted by title. Each root's whole subtree is
    ''' built depth-first through GroupGusung2 before the next root is added.
    ''' </summary>
    Private Sub GroupGusung1()
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select * from T_MemoChul where f_상위메모철 = '0' order by f_메모철제목")
        Do Until dr.Read = False
            TreeView1.Nodes.Add("G" & dr.Item("f_id"), dr.Item("f_메모철제목"), 0) '초기 트리를 구성한다.
            Dim tnddate As String = "G" & dr.Item("f_id")
            Call GroupGusung2(tnddate, dr.Item("f_메모철코드"))
        Loop
        dr.Close()
    End Sub
    ''' <summary>
    ''' Adds the child folders of the folder with code iM메모철코드 under the node keyed iMkey, then
    ''' recurses into each child with its own code. The recursion ends at folders that no row names
    ''' as a parent.
    ''' </summary>
    Private Sub GroupGusung2(ByVal iMkey As String, ByVal iM메모철코드 As String)
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select * from T_MemoChul where f_상위메모철 = '" + iM메모철코드 + "' order by f_메모철제목")
        Do Until dr.Read = False
            TreeView1.Nodes.Find(iMkey, True)(0).Nodes.Add("G" & dr.Item("f_id"), dr.Item("f_메모철제목"), 0) '초기 트리를 구성한다.
            Dim tnddate As String = "G" & dr.Item("f_id")
            Call GroupGusung2(tnddate, dr.Item("f_메모철코드"))
        Loop
        dr.Close()
    End Sub
    ''' <summary>
    ''' Checks n itself, then each child, recursing depth-first. For each node, PreNodeKey is tried
    ''' before the INI value, and strNodeMach records which of the two matched.
    ''' </summary>
    Private Sub NodeFind(ByVal n As TreeNode)
        ' RECURSIVE SUB TO FIND 
        Dim searchNode As TreeNode
        If n.Name = PreNodeKey AndAlso PreNodeKey <> "" Then
            strNodeMach = "prenodekey"
            tndNodeMach = n
            Exit Sub
        ElseIf n.Name = ReadIni(IniFileName, "fsched", "Memo마지막사용노드", "").Replace(Chr(0), "") Then
            strNodeMach = "settings"
            tndNodeMach = n
            Exit Sub
        End If

        For Each searchNode In n.Nodes
            If searchNode.Name = PreNodeKey AndAlso PreNodeKey <> "" Then
                strNodeMach = "prenodekey"
                tndNodeMach = searchNode
                Exit Sub
            ElseIf searchNode.Name = ReadIni(IniFileName, "fsched", "Memo마지막사용노드", "").Replace(Chr(0), "") Then
                strNodeMach = "settings"
                tndNodeMach = searchNode
                Exit Sub
            End If
            NodeFind(searchNode)
        Next
    End Sub
    ''' <summary>
    ''' Memo_Sp_Load is still False while Load sets the position and during FormClosing, so those
    ''' moves are not written. Only a Normal window's position is stored.
    ''' </summary>
    Private Sub frmMemo_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If Memo_Sp_Load = False Then Exit Sub
        If Me.WindowState <> FormWindowState.Minimized And Me.WindowState <> FormWindowState.Maximized Then
            If Me.WindowState = FormWindowState.Normal Then
                WriteIni(IniFileName, "fsched", "MemoPoX", Me.Location.X)
                WriteIni(IniFileName, "fsched", "MemoPoY", Me.Location.Y)
            End If
        End If
    End Sub
    Private Sub frmMemo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Panel1 follows the form with fixed margins. For example, an 800 by 600 form gives a 783
        ' by 436 panel, and both mode buttons sit 5 pixels below it.
        Panel1.Width = Me.Width - 17
        Panel1.Height = Me.Height - 164

        btn일반모드.Top = Panel1.Top + Panel1.Height + 5
        btn검색모드.Top = Panel1.Top + Panel1.Height + 5

        lbl제목.Left = SpCon.SplitterDistance + 10
        txtTitle.Left = lbl제목.Left + lbl제목.Width + 10
        chk암호화.Left = txtTitle.Left + txtTitle.Width + 20
        chk암호인증.Left = chk암호화.Left + chk암호화.Width + 10

    End Sub
    Private Sub frmMemo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        SetAll()
    End Sub
    Private Sub frmMemo_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Minimized and maximized sizes are not stored, so MemoWidth and MemoHeight keep the last
        ' normal size for Load to restore.
        If Memo_Sp_Load = False Then Exit Sub
        If Me.WindowState <> FormWindowState.Minimized And Me.WindowState <> FormWindowState.Maximized Then
            WriteIni(IniFileName, "fsched", "MemoWidth", Me.Width)
            WriteIni(IniFileName, "fsched", "MemoHeight", Me.Height)
        End If

    End Sub
    Private Sub SpCon_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SpCon.SplitterMoved
        If Memo_Sp_Load = False Then Exit Sub
        lbl제목.Left = SpCon.SplitterDistance + 10
        txtTitle.Left = lbl제목.Left + lbl제목.Width + 10
        chk암호화.Left = txtTitle.Left + txtTitle.Width + 20
        chk암호인증.Left = chk암호화.Left + chk암호화.Width + 10
        ' The stored distance is read back as MemoSpW by Load.
        WriteIni(IniFileName, "fsched", "MemoSpW", SpCon.SplitterDistance)
    End Sub
    ''' <summary>
    ''' Writes the title and body of the node in PreNodeKey. A key starting with "M" updates T_Memo;
    ''' any other key updates the folder row in T_MemoChul. In search mode the work goes to GrdSave
    ''' instead.
    ''' </summary>
    Private Sub SaveMemo()
        Dim MemoPId As String
        Dim kcnt As Integer
        Dim SetystemSql As String

        Try
            ' A memo shown as protected has an empty editor after a failed password check, so
            ' nothing is saved from it.
            If lbl보호중.Visible = True Then Exit Sub
            If TreeView1.Visible = False Then
                Call GrdSave()
                Exit Sub
            End If

            If txtTitle.Text = "" Then
                MsgBox("제목을 입력해주세요")
                txtTitle.Focus()
                Exit Sub
            End If

            Dim cc As New Protects.DesPr("DES_KEY_PLACEHOLDER")
            ' The prefix letter is dropped and Str adds a leading space, as str(f_id) does in the
            ' SQL, so both sides compare equal. For example, "M12" gives " 12".
            MemoPId = Str(Strings.Right(PreNodeKey, Len(PreNodeKey) - 1))

            If Strings.Left(PreNodeKey, 1) = "M" Then
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                ' When encryption is checked, the RTF goes through ProtectSt and f_비밀글 becomes
                ' '1', which LoadBonmun uses to decide whether to unprotect. f_본문텍스트 stores the
                ' plain text either way.
                If chk암호화.Checked = True Then
                    SetystemSql = "Update T_Memo set " _
                    + "f_제목 = '" + txtTitle.Text.Trim.Replace("'", "''") + "'," _
                    + "f_본문 = '" + cc.ProtectSt(본문Rtf().Trim, "MEMO_KEY_PLACEHOLDER") + "'," _
                    + "f_비밀글 = '" + "1" + "'," _
                    + "f_본문텍스트 = '" + rtxtMemo.Text.Trim.Replace("'", "''") + "'" _
                    + "where str(f_id) = '" + Str(MemoPId) + "'"

                    kcnt = db.ExecuteNonQuery(SetystemSql)
                Else
                    SetystemSql = "Update T_Memo set " _
                    + "f_제목 = '" + txtTitle.Text.Trim.Replace("'", "''") + "'," _
                    + "f_본문 = '" + 본문Rtf().Trim.Replace("'", "''") + "'," _
                    + "f_비밀글 = '" + "0" + "'," _
                    + "f_본문텍스트 = '" + rtxtMemo.Text.Trim.Replace("'", "''") + "'" _
                    + "where str(f_id) = '" + Str(MemoPId) + "'"

                    kcnt = db.ExecuteNonQuery(SetystemSql)
                End If

            Else
                ' The folder titled 휴지통복원메모 keeps that title whatever was typed, and no other
                ' folder may be renamed to it.
                Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where str(f_id) = '" + Str(MemoPId) + "'")
                If dr.Read Then
                    If Trim(dr.Item("f_메모철제목")) = "휴지통복원메모" Then
                        txtTitle.Text = "휴지통복원메모"
                    ElseIf txtTitle.Text.Trim = "휴지통복원메모" Then
                        MsgBox("휴지통복원메모 이름은 사용할 수 없습니다.")
                        dr.Close()
                        Exit Sub
                    End If
                End If
                dr.Close()

                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                SetystemSql = "Update T_MemoChul set " _
                + "f_메모철제목 = '" + txtTitle.Text.Trim.Replace("'", "''") + "'," _
                + "f_메모철내용 = '" + 본문Rtf().Trim.Replace("'", "''") + "'" _
                + "where str(f_id) = '" + Str(MemoPId) + "'"

                kcnt = db.ExecuteNonQuery(SetystemSql)
            End If
            ' The node's text follows the saved title, so the tree shows the new name without a
            ' rebuild.
            TreeView1.Nodes.Find(PreNodeKey, True)(0).Text = txtTitle.Text
            ' Clearing the flag stops the next node change or mode switch from prompting again.
            BonmunChange = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' The memo's RTF to store. Mono's RichTextBox writes a character above U+00FF as \' and three or four
    ''' hex digits, which no RTF reader (its own included) reads back: those are written as \uN? instead,
    ''' unless the memo's text holds the two-digit character and digits that they also spell.
    ''' </summary>
    Private Function 본문Rtf() As String
        Return System.Text.RegularExpressions.Regex.Replace(rtxtMemo.Rtf, "\\'([0-9A-F]{3,4})",
            Function(m)
                Dim h As String = m.Groups(1).Value
                ' If the text holds the character for the first two hex digits followed by the
                ' remaining digits, the match is a normal two-digit escape followed by literal
                ' text, and it is kept as is.
                If rtxtMemo.Text.Contains(ChrW(Convert.ToInt32(Mid(h, 1, 2), 16)) & Mid(h, 3)) Then Return m.Value
                Dim n As Integer = Convert.ToInt32(h, 16)
                Return "\u" & IIf(n > 32767, n - 65536, n) & "?"
            End Function)
    End Function
    ''' <summary>
    ''' Saves the memo picked in search mode. Its id comes from txtFindMemoid, and the update always
    ''' targets T_Memo, using the same encrypted and plain forms as SaveMemo.
    ''' </summary>
    Private Sub GrdSave()
        Dim MemoPId As String
        Dim kcnt As Integer
        Dim SetystemSql As String

        ' With no search results there is no memo to save.
        If GrdTitle.Rows.Count = 0 Then
            MsgBox("저장할 검색된 내용이 없습니다.")
            txtFind.Focus()
            Exit Sub
        End If

        If txtTitle.Text = "" Then
            ' An empty title is replaced instead of being refused, unlike in SaveMemo.
            txtTitle.Text = "제목없음"
        End If

        Dim cc As New Protects.DesPr("DES_KEY_PLACEHOLDER")
        MemoPId = txtFindMemoid.Text

        Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where str(f_id) = '" + Str(MemoPId) + "'")
        If dr.Read Then
            If Trim(dr.Item("f_메모철제목")) = "휴지통복원메모" Then
                txtTitle.Text = "휴지통복원메모"
            End If
        End If
        dr.Close()

        If Db_Open_Plag = False Then
            DbOpen()
        End If

        If chk암호화.Checked = True Then
            SetystemSql = "Update T_Memo set " _
            + "f_제목 = '" + txtTitle.Text.Trim.Replace("'", "''") + "'," _
            + "f_본문 = '" + cc.ProtectSt(본문Rtf().Trim, "MEMO_KEY_PLACEHOLDER") + "'," _
            + "f_비밀글 = '" + "1" + "'," _
            + "f_본문텍스트 = '" + rtxtMemo.Text.Trim.Replace("'", "''") + "'" _
            + "where str(f_id) = '" + Str(MemoPId) + "'"

            kcnt = db.ExecuteNonQuery(SetystemSql)
        Else
            SetystemSql = "Update T_Memo set " _
            + "f_제목 = '" + txtTitle.Text.Trim.Replace("'", "''") + "'," _
            + "f_본문 = '" + 본문Rtf().Trim.Replace("'", "''") + "'," _
            + "f_비밀글 = '" + "0" + "'," _
            + "f_본문텍스트 = '" + rtxtMemo.Text.Trim.Replace("'", "''") + "'" _
            + "where str(f_id) = '" + Str(MemoPId) + "'"

            kcnt = db.ExecuteNonQuery(SetystemSql)
        End If
        BonmunChange = False
    End Sub

    ''' <summary>
    ''' Fills the title and body for the current mode. Search mode reads the memo whose id is in
    ''' column 0 of the selected grid row. Tree mode reads the memo or folder named by PreNodeKey.
    ''' Folders are shown grey and cannot be encrypted.
    ''' </summary>
    Public Sub LoadBonmun()
        Dim nID As String
        Try
            BonmunClear()
            If txtFind.Visible = True Then
                chk암호화.Enabled = True
                txtTitle.BackColor = Color.FromArgb(255, 255, 255) '일반모드
                rtxtMemo.BackColor = Color.FromArgb(255, 255, 255) '일반모드
                ' RowCount is compared through its string form, and an empty grid leaves the
                ' cleared editor.
                If GrdTitle.RowCount.ToString = 0 Then Exit Sub
                lbl제목.Text = "메모이름 : "

                If Db_Open_Plag = False Then
                    DbOpen()
                End If

                Dim cc As New Protects.DesPr("DES_KEY_PLACEHOLDER")

                nID = Trim(GrdTitle.Item(0, GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)
                Dim dr1 As OleDb.OleDbDataReader = db.ExecuteReader2("Select * from T_Memo where str(f_id) = '" + Str(nID) + "'")
                If dr1.Read Then
                    txtTitle.Text = dr1.Item("f_제목")
                    If Trim(dr1.Item("f_비밀글")) = "1" Then
                        chk암호화.Checked = True
                        ' The password prompt appears only when 암호인증 is checked and a password was
                        ' read from T_Option in Load. Otherwise an encrypted memo opens directly.
                        If chk암호인증.Checked = True And Trim(str비번) <> "" Then
                            blnPass_Plag = False
                            ' blnPass_Plag is reset before the modal dialog and read after it
                            ' returns. Only True unlocks the body; otherwise the editor stays
                            ' empty and marked protected.
                            frmLogin.ShowDialog(Me, str비번, "tray")
                            If blnPass_Plag = True Then
                                lbl보호중.Visible = False
                            Else
                                lbl보호중.Visible = True
                                dr1.Close()
                                Exit Sub
                            End If
                        Else
                            lbl보호중.Visible = False
                        End If
                        ' The body is unprotected with the same key string that SaveMemo passes to
                        ' ProtectSt.
                        rtxtMemo.Rtf = cc.UnProtectSt(dr1.Item("f_본문"), "MEMO_KEY_PLACEHOLDER")
                    Else
                        chk암호화.Checked = False
                        lbl보호중.Visible = False
                        rtxtMemo.Rtf = dr1.Item("f_본문")
                    End If
                End If
                dr1.Close()
            Else
                If Strings.Left(PreNodeKey, 1) = "M" Then
                    chk암호화.Enabled = True
                    txtTitle.BackColor = Color.FromArgb(255, 255, 255) '일반모드
                    rtxtMemo.BackColor = Color.FromArgb(255, 255, 255) '일반모드
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If
                    lbl제목.Text = "메모이름 : "
                    nID = Str(Strings.Right(PreNodeKey, Len(PreNodeKey) - 1))
                    Dim cc As New Protects.DesPr("DES_KEY_PLACEHOLDER")
                    Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select * from T_Memo where str(f_id) = '" + Str(nID) + "'")
                    If dr.Read Then
                        txtTitle.Text = dr.Item("f_제목")
                        If Trim(dr.Item("f_비밀글")) = "1" Then
                            chk암호화.Checked = True
                            If chk암호인증.Checked = True And Trim(str비번) <> "" Then
                                blnPass_Plag = False
                                frmLogin.ShowDialog(Me, str비번, "tray")
                                If blnPass_Plag = True Then
                                    lbl보호중.Visible = False
                                Else
                                    lbl보호중.Visible = True
                                    dr.Close()
                                    Exit Sub
                                End If
                            Else
                                lbl보호중.Visible = False
                            End If
                            rtxtMemo.Rtf = cc.UnProtectSt(dr.Item("f_본문"), "MEMO_KEY_PLACEHOLDER")
                        Else
                            chk암호화.Checked = False
                            lbl보호중.Visible = False
                            rtxtMemo.Rtf = dr.Item("f_본문")
                        End If
                    End If
                    dr.Close()
                Else
                    ' Folder nodes are shown greyed with encryption disabled, and their
                    ' description comes from f_메모철내용.
                    chk암호화.Enabled = False
                    lbl보호중.Visible = False
                    txtTitle.BackColor = Color.FromArgb(205, 205, 205)
                    rtxtMemo.BackColor = Color.FromArgb(205, 205, 205)
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If
                    lbl제목.Text = "폴더이름 : "
                    nID = Str(Strings.Right(PreNodeKey, Len(PreNodeKey) - 1))
                    Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select * from T_MemoChul where str(f_id) = '" + Str(nID) + "'")
                    If dr.Read Then
                        txtTitle.Text = dr.Item("f_메모철제목")
                        rtxtMemo.Rtf = dr.Item("f_메모철내용")
                    End If
                    dr.Close()
                End If
            End If
            ' Loading the body raises TextChanged, which sets BonmunChange, so it is reset here.
            ' The protected exit paths skip this reset, but they leave lbl보호중 visible, which the
            ' save prompts and SaveMemo check.
            BonmunChange = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Public Sub BonmunClear()
        ' Clearing the body also raises TextChanged, so callers reset BonmunChange afterwards.
        rtxtMemo.Text = ""
        txtTitle.Text = ""
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Dim NewMsg As MsgBoxResult
        ' Selections made while the form is loading, including the reselect in TreeGusung, skip
        ' the save prompt; the node is not stored or loaded.
        If Memo_Sp_Load = False Then Exit Sub
        ' Saving must happen before PreNodeKey changes, because SaveMemo writes to the node that
        ' PreNodeKey still names. An empty title is filled in because SaveMemo refuses one.
        If BonmunChange = True And lbl보호중.Visible = False Then
            Dim strChgMsg As String = "[" & TreeView1.Nodes.Find(PreNodeKey, True)(0).Text & "]" & "의 내용이 변경되었습니다." + vbCrLf + vbCrLf + "변경된 내용을 저장하시겠습니까?"
            NewMsg = MsgBox(strChgMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "저장")
            If NewMsg = MsgBoxResult.Yes Then
                If Trim(txtTitle.Text) = "" Then
                    txtTitle.Text = "이름없음"
                End If
                Call SaveMemo()
            End If
        End If

        ' Folders use selected image 1 and memos use image 3.
        If Strings.Mid(e.Node.Name, 1, 1) = "G" Then
            PreNodeKey = e.Node.Name
            TreeView1.Nodes.Find(PreNodeKey, True)(0).SelectedImageIndex = 1
        Else
            PreNodeKey = e.Node.Name
            TreeView1.Nodes.Find(PreNodeKey, True)(0).SelectedImageIndex = 3
        End If

        ' The key is stored so that the next TreeGusung reselects this node.
        WriteIni(IniFileName, "fsched", "Memo마지막사용노드", PreNodeKey)
        Call LoadBonmun()
    End Sub

    Private Sub tlsSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlsSave.Click
        Call SaveMemo()
    End Sub


    Private Sub tbtnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnNewFolder.Click
        frmMemoAdd.ShowDialog(Me, "폴더")
    End Sub
    Private Sub tbtnNewmemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbtnNewmemo.Click
        frmMemoAdd.ShowDialog(Me, "메모")
    End Sub

    Private Sub btn일반모드_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn일반모드.Click
        Dim NewMsg As MsgBoxResult
        ' The prompt appears only in search mode with results. Tree mode already prompts when a
        ' node changes.
        If BonmunChange = True And lbl보호중.Visible = False AndAlso TreeView1.Visible = False AndAlso GrdTitle.RowCount > 0 Then
            Dim selRow As Integer = GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Dim strChgMsg As String = "메모 : [" & If(selRow >= 0, Trim(GrdTitle.Item(2, selRow).Value), "") & "]의 내용이 변경되었습니다." + vbCrLf + vbCrLf + "변경된 내용을 저장하시겠습니까?"
            NewMsg = MsgBox(strChgMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "저장")
            If NewMsg = MsgBoxResult.Yes Then
                Call SaveMemo()
            End If
        End If
        btn검색모드.Enabled = True
        btn일반모드.Enabled = False
        GrdTitle.Visible = False
        txtFind.Visible = False
        btnFind.Visible = False
        TreeView1.Visible = True
        ToolStrip3.Visible = True
        txtTitle.Enabled = True
        ' Hiding the protected marker before LoadBonmun lets the tree node's own protection be
        ' checked again.
        lbl보호중.Visible = False
        ' With txtFind now hidden, LoadBonmun takes the tree branch and loads PreNodeKey's node.
        Call LoadBonmun()
        rtxtMemo.Focus()
    End Sub

    Private Sub btn검색모드_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn검색모드.Click
        Dim NewMsg As MsgBoxResult
        ' Unsaved tree edits are offered for saving before the editor is cleared. An empty title
        ' is filled in because SaveMemo refuses one.
        If TreeView1.Visible = True Then
            If BonmunChange = True And lbl보호중.Visible = False Then
                Dim strChgMsg As String = TreeView1.Nodes.Find(PreNodeKey, True)(0).Text & "의 내용이 변경되었습니다." + vbCrLf + vbCrLf + "변경된 내용을 저장하시겠습니까?"
                NewMsg = MsgBox(strChgMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "저장확인")
                If NewMsg = MsgBoxResult.Yes Then
                    If Trim(txtTitle.Text) = "" Then
                        txtTitle.Text = "이름없음"
                    End If
                    Call SaveMemo()
                End If
            End If
        End If
        txtFindMemoid.Text = ""
        lbl보호중.Visible = False

        Call BonmunClear()
        Call Grd셀초기화()

        ' BonmunClear raised TextChanged, so the flag is reset after it rather than before.
        BonmunChange = False

        btn검색모드.Enabled = False
        btn일반모드.Enabled = True
        TreeView1.Visible = False
        ToolStrip3.Visible = False
        GrdTitle.Visible = True
        txtFind.Visible = True
        btnFind.Visible = True
        ' The title box is disabled in search mode, so GrdSave does not receive a newly typed
        ' title.
        txtTitle.Enabled = False

        ' The search box sits 8 pixels left of the find button, on the same row.
        txtFind.Left = btnFind.Left - txtFind.Width - 8
        txtFind.Top = btnFind.Top
        lbl제목.Text = "메모 이름 : "
        txtFind.Focus()

    End Sub

End Class
