' Lets the user reorganise a tree of memo folders and memos by dragging, and runs the editing
' toolbar for the rich text memo. A left-button drag first settles unsaved edits of the node in
' PreNodeKey and then starts a move. DragOver selects the node under the cursor. DragDrop resolves
' a folder target, uses ContainsNode to refuse drops onto the node itself or its descendants,
' writes the new parent to the database and moves the node. Node names carry a one-letter prefix,
' "G" for folders and "M" for memos, followed by the row id. Several toolbar handlers act on
' rtxtMemo and finish by calling SetAll.
Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

    Private Sub treeView1_ItemDrag(sender1 As Object, e As ItemDragEventArgs) Handles TreeView1.ItemDrag

        ' Runs only when the body has changed and the protection label is hidden. Yes saves,
        ' naming an empty title first; No reloads the stored body. Either way, no edits are left
        ' pending when the drag starts.
        If BonmunChange And lbl보호중.Visible = False Then

            ' The prompt names the node found by PreNodeKey anywhere in the tree; Find returns an
            ' array and its first match is used.
            Dim str As String = "[" & TreeView1.Nodes.Find(PreNodeKey, True)(0).Text & "]의 내용이 변경되었습니다." & vbNewLine & vbNewLine & "변경된 내용을 저장하시겠습니까?" & vbNewLine & vbNewLine & "아니오를 선택하면 수정되기 전의 내용으로 되돌아갑니다."
            Dim Res = MsgBox(str, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "저장")
            If Res = vbYes Then
                If Trim(txtTitle.Text) = "" Then txtTitle.Text = "이름없음"
                SaveMemo()

            Else
                LoadBonmun()
            End If

        End If

        ' A left drag with Ctrl held starts nothing; a plain left drag hands the node itself to
        ' DoDragDrop as a move.
        If e.Button = MouseButtons.Left And My.Computer.Keyboard.CtrlKeyDown Then

        ElseIf e.Button = MouseButtons.Left Then
            Me.DoDragDrop(e.Item, DragDropEffects.Move)
        End If

    End Sub 'treeView1_ItemDrag

    Private Sub treeView1_DragEnter(sender1 As Object, e As DragEventArgs) Handles TreeView1.DragEnter


        ' Accepts whatever effect the source allows, which is Move because the drag is started
        ' with Move alone.
        e.Effect = e.AllowedEffect
    End Sub 'treeView1_DragEnter

    Private Sub treeView1_DragOver(sender1 As Object, e As DragEventArgs) Handles TreeView1.DragOver

        ' Screen coordinates from the event are converted to tree coordinates before hit-testing.
        Dim targetPoint As Point = TreeView1.PointToClient(New Point(e.X, e.Y))


        ' Highlights the node under the cursor as the drop target; over empty space GetNodeAt
        ' yields Nothing and the selection is cleared.
        TreeView1.SelectedNode = TreeView1.GetNodeAt(targetPoint)

    End Sub 'treeView1_DragOver

    Private Sub treeView1_DragDrop(sender1 As Object, e As DragEventArgs) Handles TreeView1.DragDrop

        Dim targetPoint As Point = TreeView1.PointToClient(New Point(e.X, e.Y))

        Dim targetNode As TreeNode = TreeView1.GetNodeAt(targetPoint)

        If targetNode Is Nothing Then Exit Sub

        ' A drop on any non-"G" node is redirected to its parent, e.g. dropping on "M7" inside
        ' "G3" targets "G3". A top-level non-folder has no parent, so the next check ends the
        ' drop.
        If Not Microsoft.VisualBasic.Left(targetNode.Name, 1) = "G" Then
            targetNode = targetNode.Parent
        End If

        If targetNode Is Nothing Then Exit Sub

        ' The dragged TreeNode arrives in the drag data exactly as ItemDrag passed it.
        Dim newNode As TreeNode = DirectCast(e.Data.GetData(GetType(TreeNode)), TreeNode)


        Dim 철코드, 상위메모철 As String

        철코드 = ""
        상위메모철 = ""




        ' Refuses a drop onto the dragged node or any node below it, which would make a folder its
        ' own ancestor.
        If Not newNode.Equals(targetNode) AndAlso Not ContainsNode(newNode, targetNode) Then

            If Db_Open_Plag = False Then
                Call DbOpen()
            End If

            If e.Effect = DragDropEffects.Move Then

                ' For a memo, the target folder's f_메모철코드 is read and written into the memo's own
                ' f_메모철코드. Str turns the id after the prefix letter into text, e.g. "G12" gives "
                ' 12" with a leading space, and the queries compare that with str(f_id).
                If Microsoft.VisualBasic.Left(newNode.Name, 1) = "M" Then
                    철코드 = Str(Microsoft.VisualBasic.Right(targetNode.Name, Len(targetNode.Name) - 1))
                    Dim dr = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(철코드) & "'")
                    If dr.Read Then
                        상위메모철 = dr("f_메모철코드")
                    End If
                    dr.Close()
                    철코드 = Str(Microsoft.VisualBasic.Right(newNode.Name, Len(newNode.Name) - 1))
                    Dim query As String = "Update T_Memo set f_메모철코드 = '" & 상위메모철 & "' where str(f_id) = '" & Str(철코드) & "'"
                    Dim result = db.ExecuteNonQuery(query)
                Else

                    철코드 = Str(Microsoft.VisualBasic.Right(newNode.Name, Len(newNode.Name) - 1))
                    Dim dr = db.ExecuteReader("Select f_메모철제목 from T_MemoChul where str(f_id) = '" & Str(철코드) & "'")
                    If dr.Read Then
                        ' Closes the reader before leaving, so the early exit does not leave it
                        ' open.
                        If Trim(dr("f_메모철제목")) = "휴지통복원메모" Then
                            dr.Close()
                            Exit Sub
                        End If
                    End If
                    dr.Close()

                    철코드 = Str(Microsoft.VisualBasic.Right(targetNode.Name, Len(targetNode.Name) - 1))
                    dr = db.ExecuteReader("Select f_메모철코드 from T_MemoChul where str(f_id) = '" & Str(철코드) & "'")
                    If dr.Read Then
                        상위메모철 = dr("f_메모철코드")
                    End If
                    dr.Close()
                    철코드 = Str(Microsoft.VisualBasic.Right(newNode.Name, Len(newNode.Name) - 1))
                    Dim query As String = "Update T_MemoChul set f_상위메모철 = '" & 상위메모철 & "' where str(f_id) = '" & Str(철코드) & "'"
                    Dim result = db.ExecuteNonQuery(query)

                End If
                ' The node is detached before being added under the target, since a TreeNode can
                ' sit in only one collection at a time.
                newNode.Remove()
                targetNode.Nodes.Add(newNode)

            ElseIf e.Effect = DragDropEffects.Copy Then
            End If

            ' Expands the target so the moved node is visible.
            targetNode.Expand()


        End If



    End Sub 'treeView1_DragDrop

    ' Returns true if node2 is a child or grandchild of node1.
    Private Function ContainsNode(ByVal node1 As TreeNode, ByVal node2 As TreeNode) As Boolean

        ' A root node has no ancestors, so the recursion ends with False.
        If node2.Parent Is Nothing Then Return False

        If node2.Parent.Equals(node1) Then Return True

        ' Walks up one level per call; for A > B > C, ContainsNode(A, C) checks C's parent B, then
        ' B's parent A, and returns True.
        Return ContainsNode(node1, node2.Parent)
    End Function 'ContainsNode

    Private Sub tlsRtfSave_Click(sender As System.Object, e As System.EventArgs) Handles tlsRtfSave.Click
        Dim sw As System.IO.StreamWriter = Nothing


        Try


            With SaveFileDialog1
                .FileName = txtTitle.Text
                .Filter = "Rich Text (*.rtf)|*.rtf"

                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Dim strSavePath As String = .FileName
                    Dim SaveName As String = SaveFileDialog1.FileName

                    Dim T As String = SaveName
                    ' Creating the writer creates or truncates the chosen file; it is closed again
                    ' before SaveFile writes the RTF content.
                    sw = New System.IO.StreamWriter(strSavePath)

                    Dim filename As String = SaveName.Substring(SaveName.LastIndexOf("\") + 1)

                    ' Both branches save as RTF, so a name containing ".txt" still receives rich
                    ' text.
                    If filename.Contains(".txt") Then

                        sw.Close()
                        rtxtMemo.SaveFile(T, RichTextBoxStreamType.RichText)

                    Else

                        sw.Close()

                        rtxtMemo.SaveFile(T, RichTextBoxStreamType.RichText)

                    End If


                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Also closes the writer here when an exception came before either explicit Close.
            If sw IsNot Nothing Then
                sw.Close()
            End If
        End Try


    End Sub

    Private Sub tlsDateTime_Click(sender As system.object, e As system.eventargs) handles tlsDateTime.Click

        ' Replaces the selection, or inserts at the caret, with the current date and time
        ' converted to text in the current culture's format.
        rtxtMemo.SelectedText = Date.Now
    End Sub

    Private Sub tlsPrint_Click(sender As System.Object, e As System.EventArgs) Handles tlsPrint.Click

        ' Whitespace-only memos count as empty, and nothing is printed.
        If Trim(rtxtMemo.Text) = "" Then

            MsgBox("인쇄할 내용이 없습니다.")
            Exit Sub

        End If

        If Db_Open_Plag = False Then
            Call DbOpen()
        End If

        ' T_PrintTask holds only the current job: it is emptied, then one row with the trimmed
        ' text is inserted, with single quotes doubled so it's becomes it''s inside the SQL
        ' literal.
        Dim query As String = "delete from T_PrintTask"
        Dim result As Integer = db.ExecuteNonQuery(query)
        query = "insert into T_PrintTask (f_내용)values ('" & rtxtMemo.Text.Trim.Replace("'", "''") & "')"
        result = db.ExecuteNonQuery(query)

        ' The connection is closed and reopened between writing the row and opening the report.
        If Db_Open_Plag Then
            Call DbClose()
        End If


        If Db_Open_Plag = False Then
            Call DbOpen()
        End If

        '사용하는 테이블의 이름을 할당합니다.
        QUERY_STRING = "SELECT * FROM T_PrintTask"
        ' QUERY_STRING and DATATABLE_NAME are shared values for the report form, so they are set
        ' before Show.
        DATATABLE_NAME = "T_PrintTask"
        '리포트에 텍스트박스에 입력할 문자열을 할당 합니다.
        Dim s1 = txtTitle.Text
        Dim S2 = ""
        '이제 리포트를 띄워봅시다.
        With frmReport

            ' The report receives the query, the memo title and an empty second text, and is
            ' rendered with RptMemo.rdlc.
            .Show(Me, QUERY_STRING, s1, S2, "RptMemo.rdlc")

        End With

    End Sub

    Private Sub tlsCut_Click(sender As System.Object, e As System.EventArgs) Handles tlsCut.Click

        rtxtMemo.Cut()
        ' Cut, Paste, Undo, Redo and the alignment buttons all follow the edit with SetAll.
        SetAll()

    End Sub

    Private Sub tlsCopy_Click(sender As System.Object, e As System.EventArgs) Handles tlsCopy.Click
        ' Copying goes through ClipText쓰기 rather than rtxtMemo.Copy.
        ClipText쓰기()

    End Sub

    Private Sub tlsPaste_Click(sender As System.Object, e As System.EventArgs) Handles tlsPaste.Click

        rtxtMemo.Paste()
        SetAll()
    End Sub

    Private Sub tlsUndo_Click(sender As System.Object, e As System.EventArgs) Handles tlsUndo.Click
        rtxtMemo.Undo()
        rtxtMemo.Refresh()
        ' After an undo there is something to redo, so Redo is enabled.
        tlsRedo.Enabled = True
        SetAll()

    End Sub

    Private Sub tlsRedo_Click(sender As System.Object, e As System.EventArgs) Handles tlsRedo.Click

        rtxtMemo.Redo()
        SetAll()
    End Sub

    Private Sub tlsFind_Click(sender As System.Object, e As System.EventArgs) Handles tlsFind.Click
        ' Opens the find form owned by this form, passing a context string.
        frmMemoFind.Show(Me, "메모관리")

    End Sub

    Private Sub tlsLeftAlign_Click(sender As System.Object, e As System.EventArgs) Handles tlsLeftAlign.Click

        rtxtMemo.SelectionAlignment = HorizontalAlignment.Left
        ' Left alignment disables its own button; the center and right handlers re-enable it.
        If rtxtMemo.SelectionAlignment = HorizontalAlignment.Left Then
            tlsLeftAlign.Enabled = False
        End If
        SetAll()
    End Sub

    Private Sub tlsCenterAlign_Click(sender As System.Object, e As System.EventArgs) Handles tlsCenterAlign.Click

        rtxtMemo.SelectionAlignment = HorizontalAlignment.Center
        tlsLeftAlign.Enabled = True
        SetAll()
    End Sub

    Private Sub tlsRightAlign_Click(sender As System.Object, e As System.EventArgs) Handles tlsRightAlign.Click

        rtxtMemo.SelectionAlignment = HorizontalAlignment.Right
        tlsLeftAlign.Enabled = True
        SetAll()
    End Sub


End Class
