' Shows a tooltip with a record's full text when the mouse enters column 5 of the find grid, and
' clears it when the mouse leaves a cell. Column 0 of the hovered row holds the record id, and
' column 1 holds its kind. The kind picks one of four tables to read from through the shared db
' connection, which is opened first if Db_Open_Plag is False. Typing in the first search box
' empties the other two.
Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    Private Sub GrdFind_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdFind.CellMouseEnter
        Dim strMsg As String
        Dim r As OleDb.OleDbDataReader

        Dim ColumnIndex As Integer
        Dim RowIndex As Integer

        ColumnIndex = e.ColumnIndex
        RowIndex = e.RowIndex
        ' The header row reports index -1 and has no data cell, so the tooltip is cleared and no
        ' lookup is made.
        If RowIndex = -1 Then
            ToolTipCell.SetToolTip(Me.GrdFind, "")
            Exit Sub
        End If
        ' A DBNull cell also clears the tooltip and exits before any database work.
        If IsDBNull(Me.GrdFind.Item(ColumnIndex, RowIndex).Value) Then
            ToolTipCell.SetToolTip(Me.GrdFind, "")
            Exit Sub
        End If
        ToolTipCell.Active = True

        ' Only column 5 triggers a lookup.
        If ColumnIndex = 5 Then
            Dim strId As String
            strId = Trim(Me.GrdFind.Rows(RowIndex).Cells(0).Value)
            If Db_Open_Plag = False Then
                DbOpen()
            End If

            ' The trimmed text of column 1 selects the table. A value matching none of the four
            ' branches leaves the tooltip text as it was.
            If Trim(Me.GrdFind.Rows(RowIndex).Cells(1).Value) = "일정" Then
                r = db.ExecuteReader("Select f_일정내용 from T_Task where str(f_id) = '" & Str(strId) & "'")
                If (r.Read) Then
                    strMsg = r("f_일정내용")
                    ToolTipCell.SetToolTip(Me.GrdFind, SetWidth(strMsg, Me.GrdFind.Font, 630, "통합검색"))
                End If
                ' The reader is closed whether or not a row came back, so it does not stay open on
                ' the shared connection.
                r.Close()
            ElseIf Trim(Me.GrdFind.Rows(RowIndex).Cells(1).Value) = "추진" Then
                r = db.ExecuteReader("Select f_추진내용 from T_TodoTask where str(f_id) = '" & Str(strId) & "'")
                If (r.Read) Then
                    strMsg = r("f_추진내용")
                    ToolTipCell.SetToolTip(Me.GrdFind, SetWidth(strMsg, Me.GrdFind.Font, 630, "통합검색"))
                End If
                r.Close()
            ElseIf Trim(Me.GrdFind.Rows(RowIndex).Cells(1).Value) = "일메모" Then
                r = db.ExecuteReader("Select f_년월일, f_일메모 from T_Daymemo where str(f_id) = '" & Str(strId) & "'")
                If (r.Read) Then
                    ' Line feeds in the stored memo become CR LF pairs before the text is shown.
                    strMsg = Replace(r("f_일메모"), vbLf, vbCrLf)
                    ToolTipCell.SetToolTip(Me.GrdFind, SetWidth(strMsg, Me.GrdFind.Font, 630, "통합검색"))
                End If
                r.Close()
            ElseIf Trim(Me.GrdFind.Rows(RowIndex).Cells(1).Value) = "월메모" Then
                ' Month memos are read through ExecuteReader2 instead of ExecuteReader.
                r = db.ExecuteReader2("Select f_년월, f_월메모 from T_Monthmemo where str(f_id) = '" & Str(strId) & "'")
                If (r.Read) Then
                    strMsg = Replace(r("f_월메모"), vbLf, vbCrLf)
                    ToolTipCell.SetToolTip(Me.GrdFind, SetWidth(strMsg, Me.GrdFind.Font, 630, "통합검색"))
                End If
                r.Close()
            End If

        End If
    End Sub

    Private Sub GrdFind_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdFind.CellMouseLeave
        ' Clearing on leave keeps one cell's tooltip from showing over the next cell.
        ToolTipCell.SetToolTip(Me.GrdFind, "")
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        Me.txtFind2.Text = ""
        Me.txtFind3.Text = ""
    End Sub

    Private Sub txtFind2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind2.TextChanged

    End Sub

    Private Sub GrdFind_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdFind.CellContentClick

    End Sub

End Class
