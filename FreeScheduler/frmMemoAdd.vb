' Runs a small modal dialog that adds a folder, adds a memo, or renames the selected node in
' frmMemo's TreeView1, depending on the mode string passed to ShowDialog. ShowDialog stores that
' mode in strGubun and adjusts the captions and visible controls. btnOk_Click then branches on the
' same strGubun value. Each branch writes to T_MemoChul or T_Memo through the shared db object,
' then inserts or renames the matching tree node. Tree node keys are a one-letter prefix plus the
' row's f_id: "G" for folders and "M" for memos.
Imports System.Data.OleDb

Public Class frmMemoAdd
    ''' <summary>
    ''' Mode chosen in ShowDialog and read again in btnOk_Click; only "폴더", "메모" and "이름변경" do
    ''' anything.
    ''' </summary>
    Dim strGubun As String
    ''' <summary>
    ''' Must be called instead of the plain ShowDialog so strGubun is set before the user can press
    ''' OK; any other mode leaves the designer layout unchanged.
    ''' </summary>
    Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String)
        strGubun = imGubun
        If strGubun = "폴더" Then
            Me.Text = "폴더 추가"
            lblMemo.Text = "폴더 이름"
        ElseIf strGubun = "메모" Then
            Me.Text = "메모 추가"
            lblMemo.Text = "메모 이름"
            chk루트.Visible = False
            Me.Height = 120
        ElseIf strGubun = "이름변경" Then
            ' The first character of the selected node's key decides the captions, so rename mode
            ' expects a node to be selected in frmMemo.
            If Microsoft.VisualBasic.Left(frmMemo.TreeView1.SelectedNode.Name, 1) = "M" Then
                Me.Text = "메모 이름변경"
                lblMemo.Text = "메모 이름"
            Else
                Me.Text = "폴더 이름변경"
                lblMemo.Text = "폴더 이름"
            End If
            txtMemo.Text = frmMemo.TreeView1.SelectedNode.Text
            txtMemo.SelectAll()
            chk루트.Visible = False
            btn날짜.Visible = False
            btnOk.Text = "이름변경(&O)"
            Me.Height = 120
        End If

        ' Blocks until the dialog closes.
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim strMemoChul, strMemoChulCode, strMemo_Memo, stralmsg As String, strCount As Integer
        Dim strLastMemoChulCode, strMemoChulId As String
        Dim dr_Memochul As OleDbDataReader
        Dim strSql, strFind, strSangweMemoChulId, strUpdateSql, strDonghyang, str코드구분, stropt_id As String

        strMemoChul = "" : strMemoChulCode = "" : strFind = ""
        stralmsg = "" : strLastMemoChulCode = "" : strMemoChulId = "" : strUpdateSql = ""
        Dim strNowData, stryear, strmonth, strday, strhour, strminute, strsecond As String
        Dim NodeKeys() As TreeNode
        ' Any exception, including a missing selected node, is shown with the dialog's caption and
        ' leaves the dialog open.
        Try
            If strGubun = "이름변경" Then
                strMemoChul = Trim(txtMemo.Text)
                If strMemoChul = "" Then
                    MsgBox("변경 할 이름을 입력해 주세요")
                    txtMemo.Focus()
                    Exit Sub
                End If
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                ' Strips the one-letter prefix from the node key, e.g. "G12" gives "12".
                strMemoChulId = Microsoft.VisualBasic.Right(frmMemo.TreeView1.SelectedNode.Name, Len(frmMemo.TreeView1.SelectedNode.Name) - 1)
                If Microsoft.VisualBasic.Left(frmMemo.TreeView1.SelectedNode.Name, 1) = "M" Then
                    ' VB's Str gives a positive number a leading space (" 12"), so this match
                    ' depends on the database's str(f_id) formatting the same way.
                    strUpdateSql = "Update T_Memo set f_제목 = '" & Replace(txtMemo.Text.Trim, "'", "''") & "' where str(f_id) = '" & Str(strMemoChulId) & "'"
                    strCount = db.ExecuteNonQuery(strUpdateSql)
                    frmMemo.TreeView1.SelectedNode.Text = txtMemo.Text.Trim
                    frmMemo.txtTitle.Text = txtMemo.Text.Trim
                Else
                    dr_Memochul = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where str(f_id) = '" & Str(strMemoChulId) & "'")
                    If dr_Memochul.Read Then
                        ' A folder already titled with the reserved name is never renamed, but the
                        ' dialog still reloads and closes as if it had succeeded.
                        If Trim(dr_Memochul("f_메모철제목")) <> "휴지통복원메모" Then
                            If txtMemo.Text.Trim = "휴지통복원메모" Then
                                MsgBox("휴지통복원메모 이름으로 변경할 수 없습니다.")
                                dr_Memochul.Close()
                                Exit Sub
                            End If
                            strUpdateSql = "Update T_MemoChul set f_메모철제목 = '" + Replace(txtMemo.Text.Trim, "'", "''") + "' where str(f_id) = '" + Str(strMemoChulId) + "'"
                            strCount = db.ExecuteNonQuery(strUpdateSql)
                            frmMemo.TreeView1.SelectedNode.Text = txtMemo.Text.Trim
                            frmMemo.txtTitle.Text = txtMemo.Text.Trim
                        End If
                    End If
                    dr_Memochul.Close()
                End If

            ElseIf strGubun = "폴더" Then
                strMemoChul = Trim(txtMemo.Text)
                If strMemoChul = "" Then
                    MsgBox("폴더 이름을 입력해 주세요")
                    txtMemo.Focus()
                    Exit Sub
                End If
                ' The reserved name is refused for new folders just as it is for renames.
                If strMemoChul.Trim = "휴지통복원메모" Then
                    MsgBox("휴지통복원메모 이름은 사용할 수 없습니다.")
                    Exit Sub
                End If
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                ' The next folder code comes from a counter in T_JusoOption, e.g. a stored "41"
                ' gives Val 41 + 1 = 42, Str " 42", trimmed "42", code "M42".
                dr_Memochul = db.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")
                If dr_Memochul.Read Then
                    str코드구분 = "M" '-- 메모코드
                    stropt_id = Trim(Str(Val(dr_Memochul("f_메모코드증가번호")) + 1))
                    strMemoChulCode = str코드구분 & stropt_id
                End If
                dr_Memochul.Close()
                ' New folders start at top level ('0' parent) and are not deleted; the parent link
                ' is filled in afterwards once the new f_id is known.
                strSql = "insert into T_MemoChul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용,f_삭제여부)" & _
                "values ('" & strMemoChulCode & "','" & Replace(strMemoChul, "'", "''") & "','0','','0')"
                strCount = db.ExecuteNonQuery(strSql)
                ' Writes the counter back only after the insert, so a failed insert leaves the
                ' counter unchanged.
                strUpdateSql = "Update T_JusoOption set f_메모코드증가번호 = '" & stropt_id & "'"
                strCount = db.ExecuteNonQuery(strUpdateSql)

                ' Reads back the database-assigned f_id through the unique code just generated,
                ' because the tree key must be "G" plus that id.
                dr_Memochul = db.ExecuteReader("Select f_id from T_MemoChul where f_메모철코드 = '" & strMemoChulCode & "'")
                If dr_Memochul.Read Then
                    strFind = "G" & dr_Memochul("f_id")
                    strLastMemoChulCode = dr_Memochul("f_id")
                    ' This sets the selected image for the whole tree, not only the new node.
                    frmMemo.TreeView1.SelectedImageIndex = 1
                    If chk루트.Checked = True Then
                        ' An empty parent id skips the parent update below, leaving the row's
                        ' parent as '0'.
                        strSangweMemoChulId = ""
                        frmMemo.TreeView1.Nodes.Add(strFind, strMemoChul, 0)
                    Else
                        ' When a memo is selected, the new folder goes under the folder that holds
                        ' that memo.
                        If Microsoft.VisualBasic.Left(frmMemo.TreeView1.SelectedNode.Name, 1) = "M" Then
                            frmMemo.TreeView1.SelectedNode = frmMemo.TreeView1.SelectedNode.Parent
                        End If
                        strDonghyang = frmMemo.TreeView1.SelectedNode.Name
                        strSangweMemoChulId = Microsoft.VisualBasic.Right(strDonghyang, Len(strDonghyang) - 1)
                        NodeKeys = frmMemo.TreeView1.Nodes.Find(strDonghyang, True)
                        ' Find searches all levels; the first match receives the new child with
                        ' image index 0.
                        NodeKeys(0).Nodes.Add(strFind, strMemoChul, 0)
                    End If
                    frmMemo.PreNodeKey = strFind
                End If
                dr_Memochul.Close()
                If strSangweMemoChulId <> "" Then
                    dr_Memochul = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(strSangweMemoChulId) & "'")
                    If dr_Memochul.Read Then
                        ' The parent is stored as the parent's f_메모철코드 text, not as its numeric
                        ' id.
                        stralmsg = "Update T_MemoChul set f_상위메모철 = '" + dr_Memochul("f_메모철코드") + "' where str(f_id) = '" + Str(strLastMemoChulCode) + "'"
                        strCount = db.ExecuteNonQuery(stralmsg)
                    End If
                    dr_Memochul.Close()
                End If
                ' Selects the new node so frmMemo shows it after the dialog closes.
                frmMemo.TreeView1.SelectedNode = frmMemo.TreeView1.Nodes.Find(strFind, True)(0)
            ElseIf strGubun = "메모" Then
                strMemo_Memo = Trim(txtMemo.Text)
                If strMemo_Memo = "" Then
                    MsgBox("메모 이름을 입력해 주세요")
                    txtMemo.Focus()
                    Exit Sub
                End If
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                '그날의 날짜(년, 월, 일)와 시간(시, 분, 초)을 구한다(테이블에 입력될 문자열)
                stryear = Format(Now().Date.Year, "0000")
                strmonth = Format(Now().Date.Month, "00")
                strday = Format(Now().Date.Day, "00")
                strhour = Format(Now().TimeOfDay.Hours, "00")
                strminute = Format(Now().TimeOfDay.Minutes, "00")
                strsecond = Format(Now().TimeOfDay.Seconds, "00")
                ' Builds a 14-digit timestamp (year, month, day, hour, minute, second), e.g. 9
                ' seconds becomes "09"; it is used for both the created and modified fields.
                strNowData = stryear & strmonth & strday & strhour & strminute & strsecond

                ' The memo is inserted with an empty folder code and an empty body, and is then
                ' linked to its folder below.
                strSql = "insert into T_Memo (f_제목,f_본문,f_본문텍스트,f_메모철코드,f_입력일,f_수정일,f_비밀글,f_삭제여부)" & _
                "values ('" & Replace(strMemo_Memo, "'", "''") & "','" & _
                          "','" & _
                          "','','" & strNowData & "','" & strNowData & "','0','0')"
                strCount = db.ExecuteNonQuery(strSql)
                strUpdateSql = "select max(f_id) from T_Memo"
                ' The new memo's id is taken as the largest f_id, so this relies on the insert
                ' just made having the highest id.
                strMemoChulId = CStr(CInt(db.ExecuteScalar(strUpdateSql)))
                strFind = "M" & strMemoChulId
                ' As with folders, a selected memo is replaced by its parent so the new memo
                ' becomes its sibling.
                If Microsoft.VisualBasic.Left(frmMemo.TreeView1.SelectedNode.Name, 1) = "M" Then
                    frmMemo.TreeView1.SelectedNode = frmMemo.TreeView1.SelectedNode.Parent
                End If
                strDonghyang = frmMemo.TreeView1.SelectedNode.Name
                strSangweMemoChulId = Microsoft.VisualBasic.Right(strDonghyang, Len(strDonghyang) - 1)
                NodeKeys = frmMemo.TreeView1.Nodes.Find(strDonghyang, True)
                ' Image index 2 is used for memo nodes, unlike 0 for folders.
                NodeKeys(0).Nodes.Add(strFind, strMemo_Memo, 2)
                frmMemo.PreNodeKey = strFind
                If strSangweMemoChulId <> "" Then
                    dr_Memochul = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(strSangweMemoChulId) & "'")
                    If dr_Memochul.Read Then
                        ' The memo is linked to the folder's f_메모철코드, the same text used as a
                        ' folder's parent link.
                        stralmsg = "Update T_Memo set f_메모철코드 = '" + dr_Memochul("f_메모철코드") + "' where str(f_id) = '" + Str(strMemoChulId) + "'"
                        strCount = db.ExecuteNonQuery(stralmsg)
                    End If
                    dr_Memochul.Close()
                End If
                frmMemo.TreeView1.SelectedNode = frmMemo.TreeView1.Nodes.Find(strFind, True)(0)
            End If
            ' Runs after every mode that did not exit early, before the dialog closes.
            frmMemo.LoadBonmun()

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub frmMemoAdd_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on close means a closed instance cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub btn날짜_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn날짜.Click
        ' Inserts the current date as text at the caret, replacing any selection, so the user can
        ' build a dated name.
        txtMemo.SelectedText = Now().Date
        txtMemo.Focus()
    End Sub

    Private Sub frmMemoAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
