' Keeps the GrdFind column layout in step with the T_Columnwv row whose f_name is '통합검색', and
' drives the grid's mouse handling and context menu. GrdFind칼럼넓이와보이기 reads per-column visibility
' flags and percentage widths from that row and applies them, first when the form is shown. A left
' mouse-up outside the data rows writes the current widths back as percentages, so the layout
' round-trips through the table. A right mouse-up rebuilds the context menu: column check marks
' come from the same row, action items from the type text of the first selected row, and up to
' five link items from T_Link.
Imports System.Data.OleDb

Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies visibility and width to grid columns 1 through 10; column 0 is never touched here.
    ''' Widths are fractions of the grid's current Width, so the result depends on when this runs.
    ''' </summary>
    Private Sub GrdFind칼럼넓이와보이기()
        Dim dr As OleDbDataReader = Nothing

        ' iM검색칼럼순서조정 stays True while columns are being changed. The normal path and the Catch
        ' path both lower it again.
        iM검색칼럼순서조정 = True
        Try
            '메모형에서는 벌어진차이가 있어 넓이를 조정하지 않는다. 
            If Mnu메모형보기.Checked = True Then
                With GrdFind
                    .Columns(1).Visible = True
                    .Columns(2).Visible = True
                    .Columns(3).Visible = False
                    .Columns(4).Visible = False
                    .Columns(5).Visible = True
                    .Columns(6).Visible = False
                    .Columns(7).Visible = False
                    .Columns(8).Visible = False
                    .Columns(9).Visible = False
                    .Columns(10).Visible = False
                    ' Memo view uses a fixed 10/10/80 split over the three visible columns. It
                    ' reads nothing from the database, and the saved widths stay untouched.
                    .Columns(1).Width = .Width * 0.1
                    .Columns(2).Width = .Width * 0.1
                    .Columns(5).Width = .Width * 0.8
                End With
                Exit Sub
            Else
                ' The database connection is opened on demand only when Db_Open_Plag says it is
                ' closed.
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                dr = db.ExecuteReader2("Select * from T_Columnwv where f_name = '통합검색'")
                ' If no '통합검색' row exists, the grid keeps whatever layout it already has.
                If dr.Read Then
                    With GrdFind
                        ' A column is visible only when its stored flag, after trimming, is
                        ' exactly "1". Any other value hides it.
                        .Columns(1).Visible = IIf(Trim(dr("f_col1v")) = "1", True, False)
                        .Columns(2).Visible = IIf(Trim(dr("f_col2v")) = "1", True, False)
                        .Columns(3).Visible = IIf(Trim(dr("f_col3v")) = "1", True, False)
                        .Columns(4).Visible = IIf(Trim(dr("f_col4v")) = "1", True, False)
                        .Columns(5).Visible = IIf(Trim(dr("f_col5v")) = "1", True, False)
                        .Columns(6).Visible = IIf(Trim(dr("f_col6v")) = "1", True, False)
                        .Columns(7).Visible = IIf(Trim(dr("f_col7v")) = "1", True, False)
                        .Columns(8).Visible = IIf(Trim(dr("f_col8v")) = "1", True, False)
                        .Columns(9).Visible = IIf(Trim(dr("f_col9v")) = "1", True, False)
                        .Columns(10).Visible = IIf(Trim(dr("f_col10v")) = "1", True, False)
                        ' Stored widths are percentages. For example, a grid 800 wide with f_col1w
                        ' "12.5" gives 800 * 12.5 / 100 = 100. Val yields 0 for non-numeric text,
                        ' which gives a zero-width column.
                        .Columns(1).Width = .Width * (Val(dr("f_col1w")) / 100)
                        .Columns(2).Width = .Width * (Val(dr("f_col2w")) / 100)
                        .Columns(3).Width = .Width * (Val(dr("f_col3w")) / 100)
                        .Columns(4).Width = .Width * (Val(dr("f_col4w")) / 100)
                        .Columns(5).Width = .Width * (Val(dr("f_col5w")) / 100)
                        .Columns(6).Width = .Width * (Val(dr("f_col6w")) / 100)
                        .Columns(7).Width = .Width * (Val(dr("f_col7w")) / 100)
                        .Columns(8).Width = .Width * (Val(dr("f_col8w")) / 100)
                        .Columns(9).Width = .Width * (Val(dr("f_col9w")) / 100)
                        .Columns(10).Width = .Width * (Val(dr("f_col10w")) / 100)
                    End With
                End If
                dr.Close()
            End If

            iM검색칼럼순서조정 = False
        Catch ex As Exception
            iM검색칼럼순서조정 = False
            ' Errors with Err.Number 5 are swallowed silently; any other error is shown in a
            ' message box titled with the form caption.
            If Err.Number <> 5 Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End If
        Finally
            ' Closes the reader if an exception skipped the Close call in the Try block.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Shown fires once the form is first displayed, so the grid has its real Width before the
    ''' percentage widths are applied.
    ''' </summary>
    Private Sub frmFind_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        iM폼완전실행이후 = True
        GrdFind칼럼넓이와보이기()
    End Sub

    Private Sub GrdFind_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrdFind.CellMouseDown
        Try
            Dim Nums As Integer
            ' When more than one row is already selected, the handler does nothing for any button.
            ' This preserves a multi-row selection for the context menu.
            Nums = GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)
            If Nums > 1 Then Exit Sub
            ' A right-click on a data row replaces the selection with that single row, so the menu
            ' built on mouse-up acts on the row under the pointer. Clicks on headers (RowIndex -1)
            ' are ignored.
            If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then
                GrdFind.ClearSelection()
                GrdFind.Rows(e.RowIndex).Selected = True
                GrdFind.Select()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub GrdFind_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdFind.MouseUp
        Dim TheHitTest As DataGridView.HitTestInfo
        Dim i_rd As Integer
        Dim sqlA As String
        Try
            Grd추진헤더클릭 = False
            If e.Button = MouseButtons.Left Then
                TheHitTest = GrdFind.HitTest(e.X, e.Y)
                ' RowIndex -1 means the click landed outside the data rows, for example on the
                ' column header where columns are resized. Only then are widths saved.
                If TheHitTest.RowIndex = -1 Then
                    If GrdFind.RowCount = 0 Then
                        LblFindSu.Text = "현위치/총건수 : 0/0"
                    Else
                        ' Position is shown 1-based: current row index 4 of 20 rows reads "5/20".
                        LblFindSu.Text = "현위치/총건수 : " & CStr(GrdFind.CurrentRow.Index + 1) & "/" & CStr(GrdFind.RowCount)
                    End If

                    ' Memo view has an ad-hoc layout, so it is not saved. This keeps the stored
                    ' widths for the normal view.
                    If Mnu메모형보기.Checked = True Then Exit Sub
                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If
                    ' Each width is saved as a percentage of grid width rounded to two places. For
                    ' example, 100 / 800 * 100 = 12.5. Str puts a leading space before positive
                    ' numbers, which Trim removes. Str and Val both use "." as the decimal point,
                    ' so the value reads back unchanged.
                    sqlA = "Update T_Columnwv set f_col1w = '" & Trim(Str(Math.Round(GrdFind.Columns(1).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col2w = '" & Trim(Str(Math.Round(GrdFind.Columns(2).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col3w = '" & Trim(Str(Math.Round(GrdFind.Columns(3).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col4w = '" & Trim(Str(Math.Round(GrdFind.Columns(4).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col5w = '" & Trim(Str(Math.Round(GrdFind.Columns(5).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col6w = '" & Trim(Str(Math.Round(GrdFind.Columns(6).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col7w = '" & Trim(Str(Math.Round(GrdFind.Columns(7).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col8w = '" & Trim(Str(Math.Round(GrdFind.Columns(8).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col9w = '" & Trim(Str(Math.Round(GrdFind.Columns(9).Width / GrdFind.Width * 100, 2))) & "',"
                    sqlA = sqlA & "f_col10w = '" & Trim(Str(Math.Round(GrdFind.Columns(10).Width / GrdFind.Width * 100, 2))) & "'"
                    sqlA = sqlA & "where f_name = '통합검색'"
                    i_rd = db.ExecuteNonQuery(sqlA)
                End If
                Exit Sub

            ElseIf e.Button = MouseButtons.Right Then
                ' The one-line check mark is restored from the INI file, with "True" as the
                ' default when the key is absent.
                Mnu검색내용한줄.Checked = ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "True")
                If Mnu메모형보기.Checked = True Then
                    Mnu검색칼럼선택.Enabled = False
                Else
                    Mnu검색칼럼선택.Enabled = True
                End If
                Dim dr As OleDbDataReader
                If Db_Open_Plag = False Then
                    DbOpen()
                End If
                dr = db.ExecuteReader("Select * from T_Columnwv where f_name = '통합검색'")
                If dr.Read Then

                    ' The column menu check marks mirror the same f_colNv flags that
                    ' GrdFind칼럼넓이와보이기 uses for visibility. Mnu종류 through Mnu참여자 correspond to
                    ' columns 1 to 10 in order.
                    Mnu종류.Checked = IIf(Trim(dr("f_col1v")) = "1", True, False)
                    Mnu일자.Checked = IIf(Trim(dr("f_col2v")) = "1", True, False)
                    Mnu시간.Checked = IIf(Trim(dr("f_col3v")) = "1", True, False)
                    Mnu카테고리.Checked = IIf(Trim(dr("f_col4v")) = "1", True, False)
                    Mnu내용.Checked = IIf(Trim(dr("f_col5v")) = "1", True, False)
                    Mnu알람.Checked = IIf(Trim(dr("f_col6v")) = "1", True, False)
                    Mnu예고.Checked = IIf(Trim(dr("f_col7v")) = "1", True, False)
                    Mnu완료.Checked = IIf(Trim(dr("f_col8v")) = "1", True, False)
                    Mnu반복기간.Checked = IIf(Trim(dr("f_col9v")) = "1", True, False)
                    Mnu참여자.Checked = IIf(Trim(dr("f_col10v")) = "1", True, False)
                End If
                dr.Close()
                ' The link menu starts disabled and is enabled only when at least one T_Link row
                ' is read below.
                Mnu검색링크.Enabled = False
                Dim i_num As Integer

                i_num = GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)
                ' With nothing selected, every row action is disabled and link loading is skipped.
                If i_num < 1 Then
                    Mnu검색수정.Enabled = False
                    Mnu검색삭제.Enabled = False
                    Mnu검색완료표시.Enabled = False
                    Mnu검색인쇄.Enabled = False
                    Mnu검색일별이동.Enabled = False
                    Exit Sub
                Else
                    ' Only the first selected row decides which actions are enabled. Its column 1
                    ' text is compared against "일정" and "추진".
                    If Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "일정" Then
                        Mnu검색수정.Enabled = True
                        Mnu검색삭제.Enabled = True
                        Mnu검색완료표시.Enabled = True
                        Mnu검색인쇄.Enabled = True
                        Mnu검색일별이동.Enabled = True
                    ElseIf Trim(GrdFind.Item(1, GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value) = "추진" Then
                        Mnu검색수정.Enabled = True
                        Mnu검색삭제.Enabled = True
                        Mnu검색완료표시.Enabled = True
                        Mnu검색인쇄.Enabled = True
                        Mnu검색일별이동.Enabled = False
                    Else
                        ' Rows of any other type enable all actions except the completion mark.
                        ' They also leave before the link lookup, so their link menu stays
                        ' disabled.
                        Mnu검색수정.Enabled = True
                        Mnu검색삭제.Enabled = True
                        Mnu검색완료표시.Enabled = False
                        Mnu검색인쇄.Enabled = True
                        Mnu검색일별이동.Enabled = True
                        Exit Sub
                    End If
                End If
                Dim strLinkV As String
                Dim iNum As Short
                Dim i As Short
                Dim strCodeK As String
                ' All five link slots are hidden first so that links from a previously selected
                ' row do not linger.
                Mnu검색링크1.Visible = False
                Mnu검색링크2.Visible = False
                Mnu검색링크3.Visible = False
                Mnu검색링크4.Visible = False
                Mnu검색링크5.Visible = False
                i = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                iNum = 0
                ' Cell 0 holds the code used to match T_Link.f_코드. Cell 1 chooses the f_구분 value.
                strCodeK = GrdFind.Rows(i).Cells(0).Value
                Select Case CStr(GrdFind.Rows(i).Cells(1).Value)
                    Case "일정"
                        ' Links are read in f_순서 order, so the first five by that order fill slots
                        ' 1 to 5.
                        dr = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strCodeK) & "' and  f_구분 = '" & "일정" & "' order by f_순서")
                    Case "추진"
                        dr = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(strCodeK) & "' and  f_구분 = '" & "추진" & "' order by f_순서")
                End Select
                Do While dr.Read()
                    iNum = iNum + 1
                    ' Only the first five rows fill menu slots; any further rows are read and
                    ' ignored.
                    If iNum = 1 Then
                        Dim strV As String()
                        ' The menu text is the last backslash-separated segment, while Tag keeps
                        ' the full trimmed path. For example, "C:\docs\a.txt" shows as "a.txt". A
                        ' value with no backslash is shown whole.
                        strV = Split(Trim(dr("f_링크")), "\")
                        strLinkV = strV(UBound(strV))
                        Mnu검색링크1.Text = strLinkV
                        Mnu검색링크1.Tag = Trim(dr("f_링크"))
                        Mnu검색링크.Enabled = True
                        Mnu검색링크1.Visible = True
                    ElseIf iNum = 2 Then
                        Dim strV As String()
                        strV = Split(Trim(dr("f_링크")), "\")
                        strLinkV = strV(UBound(strV))
                        Mnu검색링크2.Text = strLinkV
                        Mnu검색링크2.Tag = Trim(dr("f_링크"))
                        Mnu검색링크.Enabled = True
                        Mnu검색링크2.Visible = True
                    ElseIf iNum = 3 Then
                        Dim strV As String()
                        strV = Split(Trim(dr("f_링크")), "\")
                        strLinkV = strV(UBound(strV))
                        Mnu검색링크3.Text = strLinkV
                        Mnu검색링크3.Tag = Trim(dr("f_링크"))
                        Mnu검색링크.Enabled = True
                        Mnu검색링크3.Visible = True
                    ElseIf iNum = 4 Then
                        Dim strV As String()
                        strV = Split(Trim(dr("f_링크")), "\")
                        strLinkV = strV(UBound(strV))
                        Mnu검색링크4.Text = strLinkV
                        Mnu검색링크4.Tag = Trim(dr("f_링크"))
                        Mnu검색링크.Enabled = True
                        Mnu검색링크4.Visible = True
                    ElseIf iNum = 5 Then
                        Dim strV As String()
                        strV = Split(Trim(dr("f_링크")), "\")
                        strLinkV = strV(UBound(strV))
                        Mnu검색링크5.Text = strLinkV
                        Mnu검색링크5.Tag = Trim(dr("f_링크"))
                        Mnu검색링크.Enabled = True
                        Mnu검색링크5.Visible = True
                    End If
                Loop
                dr.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Mnu새로고침_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu새로고침.Click
        Grd통합검색()
    End Sub

    Private Sub GrdFind_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdFind.SelectionChanged
        ' This handler refreshes the same position label as the left-click path whenever the
        ' selection changes. It shows "0/0" for an empty grid.
        If GrdFind.RowCount = 0 Then
            LblFindSu.Text = "현위치/총건수 : 0/0"
        Else
            LblFindSu.Text = "현위치/총건수 : " & CStr(GrdFind.CurrentRow.Index + 1) & "/" & CStr(GrdFind.RowCount)
        End If
    End Sub

End Class
