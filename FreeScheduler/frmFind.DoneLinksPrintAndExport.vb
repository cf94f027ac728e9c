' Handlers for the search result grid GrdFind. They toggle the completion state of the selected
' rows in T_Task or T_TodoTask, open the link stored in a menu item's Tag, print the grid through
' the T_PrintTask table and frmReport, export it to Word, jump to frmDaily on a row's date,
' rebalance column widths, sort the grid and pass rows on for a category change. Both the print
' and the Word export read the INI key bln통합검색일정형 to choose their layout. Grd추진헤더클릭 is set in
' MouseDown and read, then cleared, in ColumnWidthChanged. Database calls go through the shared db
' object and open it first when Db_Open_Plag is False.
Imports System.Data.OleDb

Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in two passes. The first pass records each selected row's index and a kind code. The
    ''' second pass flips that row's completion state in the database, then re-runs Grd통합검색 and
    ''' frmMain.grd오늘알람조회.
    ''' </summary>
    Private Sub Mnu검색완료표시_Click(sender As Object, e As EventArgs) Handles Mnu검색완료표시.Click

        Dim Link_Or_Startdate, Comment_Or_AlarmTime As String
        Dim Tid, Query_Srting, strCompleateState, strMsg As String
        Dim ReturnValue As MsgBoxResult
        Dim Reader, Reader2, Reader3 As OleDbDataReader
        Dim iRecordCnt, i, intCnt, ij As Integer
        Dim Row_Cnt, StRow_Cnt, EnRow_Cnt As Integer
        Dim Date_Time As String
        ' Row 0 of this array holds grid row indices and row 1 holds kind codes, with one column
        ' per selected row.
        Dim MoveIdArry(,) As Integer
        ' These are Int16, so a grid row index above 32767 overflows, and the Catch below reports
        ' it.
        Dim iMRow_Idx, IMoveIdArrCnt As Int16
        Dim iMRow_Idx_2 As Int16

        Try
            ' The count is compared as text against 0, so this is the empty-grid check.
            If GrdFind.Rows.Count.ToString = 0 Then
                MsgBox("완료표시 할 선택된 일정이 없습니다.")
                Exit Sub
            End If
            If GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

            strCompleateState = ""

            Row_Cnt = GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)
            StRow_Cnt = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            EnRow_Cnt = GrdFind.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ReDim MoveIdArry(1, 1)
            ' Sized to Row_Cnt columns, so the loop below fills exactly one slot per selected row.
            ReDim MoveIdArry(1, Row_Cnt - 1)

            ' GetNextRow starting from -1 returns the first selected row, so selected rows are
            ' visited in ascending row order, whatever order they were clicked in.
            iMRow_Idx = 0 : iMRow_Idx_2 = -1
            For i = StRow_Cnt To (StRow_Cnt + Row_Cnt - 1)
                If iMRow_Idx = -1 Then Exit For
                iMRow_Idx_2 = GrdFind.Rows.GetNextRow(iMRow_Idx_2, DataGridViewElementStates.Selected)
                MoveIdArry(0, iMRow_Idx) = iMRow_Idx_2
                ' Kind codes: 11 is 일정 with column 12 = "Y", 10 is any other 일정, 2 is 추진, 3 is 일메모
                ' and 4 is 월메모. Any other kind keeps 0, and the second pass skips it, as it does
                ' codes 3 and 4.
                If Trim(GrdFind.Item(1, iMRow_Idx_2).Value) = "일정" Then
                    If Trim(GrdFind.Item(12, iMRow_Idx_2).Value) = "Y" Then
                        MoveIdArry(1, iMRow_Idx) = 11
                    Else
                        MoveIdArry(1, iMRow_Idx) = 10
                    End If
                ElseIf Trim(GrdFind.Item(1, iMRow_Idx_2).Value) = "추진" Then
                    MoveIdArry(1, iMRow_Idx) = 2
                ElseIf Trim(GrdFind.Item(1, iMRow_Idx_2).Value) = "일메모" Then
                    MoveIdArry(1, iMRow_Idx) = 3
                ElseIf Trim(GrdFind.Item(1, iMRow_Idx_2).Value) = "월메모" Then
                    MoveIdArry(1, iMRow_Idx) = 4
                End If

                iMRow_Idx += 1

            Next i

            If Db_Open_Plag = False Then DbOpen()

            For i = 0 To (Row_Cnt - 1)
                ' Column 0 holds the record id. Str(Tid) converts it to a number, so a non-numeric
                ' id raises an error that ends the whole batch in the Catch.
                Tid = Trim(GrdFind.Item(0, MoveIdArry(0, i)).Value)
                ' Code 11 asks for confirmation per row before toggling. Answering No leaves that
                ' row untouched and moves on to the next one.
                If MoveIdArry(1, i) = 11 Then
                    strMsg = Microsoft.VisualBasic.Left(GrdFind.Item(5, MoveIdArry(0, i)).Value, 20) & vbCrLf & vbCrLf & "선택한 위의 일정은 반복일정 중 마지막 일정입니다. ." & vbCrLf & vbCrLf & "위의 마지막 일정을 완료표시 및 해제 하시겠습니까?"
                    ReturnValue = MsgBox(strMsg, vbQuestion + vbYesNo, "완료표시")
                    If ReturnValue = vbYes Then
                        ' Both sides use Str(), which pads non-negative numbers with a leading
                        ' space, so the id text compares in the same form on each side.
                        Reader = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(Tid) & "'")
                        If Reader.Read Then
                            strCompleateState = Trim(Reader.Item("f_완료"))
                        End If
                        Reader.Close()
                        ' f_완료 = "0" means not done, and the row gets today's date as 8 digits in
                        ' yyyyMMdd form. Any other value counts as done and is reset to "0".
                        If strCompleateState = "0" Then
                            Query_Srting = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(Tid) & "'"
                            iRecordCnt = db.ExecuteNonQuery(Query_Srting)
                        Else
                            Query_Srting = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(Tid) & "'"
                            iRecordCnt = db.ExecuteNonQuery(Query_Srting)
                        End If

                    End If
                ElseIf MoveIdArry(1, i) = 10 Then
                    ' Code 10 toggles the same way as code 11, but without asking.
                    Reader2 = db.ExecuteReader("Select f_id, f_완료 from T_Task where str(f_id) = '" & Str(Tid) & "'")
                    If Reader2.Read Then
                        strCompleateState = Trim(Reader2.Item("f_완료"))
                    End If
                    Reader2.Close()
                    If strCompleateState = "0" Then
                        Query_Srting = "Update T_Task set f_완료 = '" & Format(Now.Date, "yyyyMMdd") & "' where str(f_id) = '" & Str(Tid) & "'"
                        iRecordCnt = db.ExecuteNonQuery(Query_Srting)
                    Else
                        Query_Srting = "Update T_Task set f_완료 = '0' where str(f_id) = '" & Str(Tid) & "'"
                        iRecordCnt = db.ExecuteNonQuery(Query_Srting)
                    End If
                ElseIf MoveIdArry(1, i) = 2 Then
                    ' For 추진 rows the state lives in T_TodoTask.f_상태, where "100" means finished.
                    Reader3 = db.ExecuteReader("Select f_id, f_상태 from T_TodoTask where str(f_id) = '" & Str(Tid) & "'")
                    If Reader3.Read Then
                        strCompleateState = Trim(Reader3.Item("f_상태"))
                    End If
                    Reader3.Close()
                    ' Any value other than "100" becomes 100 with f_완료 = '1' and a timestamp.
                    ' "100" is reset to 0 with an empty timestamp.
                    If strCompleateState <> "100" Then
                        ' Builds a 14-digit yyyyMMddHHmmss stamp from zero-padded parts.
                        Date_Time = Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        Query_Srting = "Update T_TodoTask set f_상태 = '100',f_완료 = '1', f_완료일시 = '" & Date_Time & "' where str(f_id) = '" & Str(Tid) & "'"
                        iRecordCnt = db.ExecuteNonQuery(Query_Srting)
                    Else
                        Query_Srting = "Update T_TodoTask set f_상태 = '0',f_완료 = '0', f_완료일시 = '' where str(f_id) = '" & Str(Tid) & "'"
                        iRecordCnt = db.ExecuteNonQuery(Query_Srting)
                    End If

                End If
            Next i
            ' The grid is re-queried only after every selected row has been processed.
            Grd통합검색()
            frmMain.grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)

        End Try

    End Sub


    ''' <summary>
    ''' One handler serves all five link menu items. The item's Name picks which Tag holds the link.
    ''' </summary>
    Private Sub Mnu검색링크1_Click(sender As Object, e As EventArgs) Handles Mnu검색링크1.Click, Mnu검색링크2.Click, Mnu검색링크3.Click, Mnu검색링크4.Click, Mnu검색링크5.Click
        Try
            Dim 링크 As String = ""
            If CType(sender, ToolStripMenuItem).Name = "Mnu검색링크1" Then
                링크 = Mnu검색링크1.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu검색링크2" Then
                링크 = Mnu검색링크2.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu검색링크3" Then
                링크 = Mnu검색링크3.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu검색링크4" Then
                링크 = Mnu검색링크4.Tag
            ElseIf CType(sender, ToolStripMenuItem).Name = "Mnu검색링크5" Then
                링크 = Mnu검색링크5.Tag
            End If
            ' The trimmed Tag text is handed to Process_Start_Link. Any exception from it shows in
            ' the message box below.
            Process_Start_Link(Trim(링크))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)

        End Try


    End Sub

    ''' <summary>
    ''' Copies every grid row, not just the selected ones, into T_PrintTask, then opens frmReport on
    ''' that table with a title and a search-period caption.
    ''' </summary>
    Private Sub Mnu검색인쇄_Click(sender As Object, e As EventArgs) Handles Mnu검색인쇄.Click
        Dim strSql, DataTbName, ResultValue As String
        Dim Reader, Reader2, Reader3 As OleDbDataReader
        Dim i, iRecordCnt, intCnt As Integer
        If GrdFind.Rows.Count.ToString = 0 Then
            MsgBox("검색된 내용이 없습니다.")
            Exit Sub
        End If

        If Db_Open_Plag = False Then DbOpen()
        ' Empties the staging table first, so the report shows only the current grid.
        strSql = "delete from T_PrintTask"
        iRecordCnt = db.ExecuteNonQuery(strSql)

        ' Grid columns 1 to 9 map in order onto the nine f_ fields. Each value has its single
        ' quotes doubled before it goes into the SQL text.
        For i = 0 To (GrdFind.RowCount - 1)
            ' Every column has its single quotes doubled before it goes into the SQL text.
            strSql = "insert into T_PrintTask (f_종류,f_일자,f_시간,f_카테고리,f_내용,f_알람,f_예고일,f_완료,f_반복기간)" & _
                         "values ('" + Replace(Trim(GrdFind.Item(1, i).Value), "'", "''") + "','" + Replace(GrdFind.Item(2, i).Value, "'", "''") + "','" + Replace(GrdFind.Item(3, i).Value, "'", "''") + "','" + _
                    Replace(GrdFind.Item(4, i).Value, "'", "''") + "','" + Replace(GrdFind.Item(5, i).Value, "'", "''") + "','" + Replace(GrdFind.Item(6, i).Value, "'", "''") + "','" + Replace(GrdFind.Item(7, i).Value, "'", "''") + "','" + Replace(GrdFind.Item(8, i).Value, "'", "''") + "','" + _
                    Replace(GrdFind.Item(9, i).Value, "'", "''") + "')"
            iRecordCnt = db.ExecuteNonQuery(strSql)
        Next i

        ' The connection is closed and reopened before the report query, so frmReport reads
        ' through a fresh connection after the inserts.
        If Db_Open_Plag Then DbClose()

        If Db_Open_Plag = False Then DbOpen()

        ' QUERY_STRING and DATATABLE_NAME are shared variables that hold the query and table for
        ' the report.
        QUERY_STRING = "SELECT * FROM T_PrintTask"
        DATATABLE_NAME = "T_PrintTask"

        Dim strTitle, strDate As String

        strTitle = "통합검색 자료"
        ' The caption follows the search options: the full period, everything up to dtp이전까지, or
        ' the dtpFindFirst to dtpFindLast range.
        If chk전체검색.Checked = True Then
            strDate = "(검색기간 : 전체기간)"
        Else
            If chk이전까지.Checked = True Then
                ' Month and day are not zero-padded, so single-digit values print as one digit.
                strDate = "(검색기간 : " & dtp이전까지.Value.Year & "." & dtp이전까지.Value.Month & "." & dtp이전까지.Value.Day & " 이전까지)"
            Else
                strDate = "(검색기간 : " & dtpFindFirst.Value.Year & "." & dtpFindFirst.Value.Month & "." & dtpFindFirst.Value.Day & " ~ " & dtpFindLast.Value.Year & "." & dtpFindLast.Value.Month & "." & dtpFindLast.Value.Day & ")"
            End If
        End If

        ' When the INI key is missing the default "True" applies, and RptFind1.rdlc is used. Any
        ' other stored value selects RptFind2.rdlc.
        If (Trim(ReadIni(IniFileName, "fsched", "bln통합검색일정형", "True"))) = "True" Then
            frmReport.Show(Me, QUERY_STRING, strTitle, strDate, "RptFind1.rdlc")
        Else
            frmReport.Show(Me, QUERY_STRING, strTitle, strDate, "RptFind2.rdlc")
        End If

    End Sub

    ''' <summary>
    ''' Exports every row in the grid to a Word document, in the layout the print picks: a table of
    ''' the shown columns for 일정형, the kind and day over the content for 메모형.
    ''' </summary>
    Private Sub MnuWordExport_Click(sender As Object, e As EventArgs) Handles MnuWordExport.Click
        If GrdFind.Rows.Count.ToString = 0 Then
            MsgBox("검색된 내용이 없습니다.")
            Exit Sub
        End If

        Try
            ' The file is written to the report folder under the application directory,
            ' overwriting the same name each time.
            Dim save_file As String = My.Application.Info.DirectoryPath & "\report\통합검색.docx"
            Dim oWord, oDoc, oTable
            Dim i, j As Integer

            ' Word is driven by late-bound COM, so the calls below are resolved at run time and
            ' fail into the Catch if Word is not installed.
            oWord = CreateObject("Word.Application")
            oWord.Visible = False
            oDoc = oWord.Documents.Add

            oWord.Selection.TypeText("통합검색 자료")
            oWord.Selection.TypeParagraph()

            If (Trim(ReadIni(IniFileName, "fsched", "bln통합검색일정형", "True"))) = "True" Then
                Dim Cols As New List(Of Integer)
                ' Only the columns among 1 to 10 that are currently visible are exported, in
                ' column index order, not display order.
                For j = 1 To 10
                    If GrdFind.Columns(j).Visible = True Then Cols.Add(j)
                Next j
                ' One header row plus one row per grid row. Word table cells are 1-based, hence
                ' the +1 and +2 offsets below.
                oTable = oDoc.Tables.Add(oWord.Selection.Range, GrdFind.RowCount + 1, Cols.Count)
                For j = 0 To Cols.Count - 1
                    ' The header uses the column's Name, not its HeaderText.
                    oTable.Cell(1, j + 1).Range.Text = GrdFind.Columns(Cols(j)).Name
                    For i = 0 To GrdFind.RowCount - 1
                        oTable.Cell(i + 2, j + 1).Range.Text = CStr(GrdFind.Item(Cols(j), i).Value)
                    Next i
                Next j
            Else
                ' The memo layout writes the kind and column 2 on one line, then the content from
                ' column 5 as the next paragraph.
                For i = 0 To GrdFind.RowCount - 1
                    oWord.Selection.TypeText("▶" & Trim(GrdFind.Item(1, i).Value) & " " & GrdFind.Item(2, i).Value)
                    oWord.Selection.TypeParagraph()
                    ' Carriage returns are removed from the content, so the text goes into Word as
                    ' a single paragraph.
                    oWord.Selection.TypeText(Replace(CStr(GrdFind.Item(5, i).Value), vbCr, ""))
                    oWord.Selection.TypeParagraph()
                Next i
            End If

            ' After saving, Word is made visible with the document still open and is not quit
            ' here.
            oDoc.SaveAs(save_file)
            oWord.Visible = True
            MsgBox(save_file & " 파일로 내보냈습니다.")

        Catch ex As Exception
            ' Shows the full exception text, including the stack trace, unlike the other handlers.
            MsgBox(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Stores the menu's checked state under bln통합검색내용한줄, then refills the grid with Grd통합검색.
    ''' </summary>
    Private Sub Mnu검색내용한줄_Click(sender As Object, e As EventArgs) Handles Mnu검색내용한줄.Click
        '검색내용1줄로 보기....
        WriteIni(IniFileName, "fsched", "bln통합검색내용한줄", Mnu검색내용한줄.Checked)
        Grd통합검색()
    End Sub

    ''' <summary>
    ''' Acts only when exactly one row is selected. It hides this form and shows frmDaily with its
    ''' calendar set to that row's date.
    ''' </summary>
    Private Sub Mnu검색일별이동_Click(sender As Object, e As EventArgs) Handles Mnu검색일별이동.Click
        Dim iRow_Cnt, iStRow_Cnt As Integer
        Dim strDate As String
        Dim iYear, iMonth, iDay As Int16
        Dim Pobit As Byte
        Dim Str강조 As String
        Dim OpenDate As DateTime

        If GrdFind.Rows.Count.ToString = 0 Then Exit Sub
        If GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub

        iRow_Cnt = GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If iRow_Cnt = 1 Then
            iStRow_Cnt = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            strDate = Trim(GrdFind.Item(2, iStRow_Cnt).Value)
            If Trim(GrdFind.Item(1, iStRow_Cnt).Value) = "월메모" Then
                ' Column 2 is read as yyyy?MM?dd: characters 1-4, 6-7 and 9-10 are taken and
                ' characters 5 and 8 are skipped. Text that does not fit makes CDate throw.
                OpenDate = CDate(Mid(strDate, 1, 4) & "-" & Mid(strDate, 6, 2) & "-" & Mid(strDate, 9, 2))   '=>strDate
                Me.Visible = False
                frmDaily.Visible = True
                frmDaily.MCalen.SetDate(OpenDate)
            ElseIf Trim(GrdFind.Item(1, iStRow_Cnt).Value) = "" Then

            Else
                OpenDate = CDate(Mid(strDate, 1, 4) & "-" & Mid(strDate, 6, 2) & "-" & Mid(strDate, 9, 2))   '=>strDate
                Me.Visible = False
                frmDaily.Visible = True
                frmDaily.MCalen.SetDate(OpenDate)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Double-clicking opens the edit handler Mnu검색수정_Click when at least one row is selected.
    ''' </summary>
    Private Sub GrdFind_DoubleClick(sender As Object, e As EventArgs) Handles GrdFind.DoubleClick
        Dim iSelRowCnt As Integer

        iSelRowCnt = GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If iSelRowCnt > 0 Then
            Mnu검색수정_Click(Nothing, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' After the user drags a header border, the rightmost visible column (highest DisplayIndex)
    ''' absorbs the difference, so the visible columns fill the grid width.
    ''' </summary>
    Private Sub GrdFind_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GrdFind.ColumnWidthChanged
        Dim Grd전체width As Integer = 0
        Dim SetColumn As DataGridViewColumn = Nothing
        Dim i, iMDispIdx As Integer

        ' Skipped before the form is fully up, while columns are being reordered, when the drag
        ' did not start on the header, and in 메모형 view.
        If iM폼완전실행이후 = False Then Exit Sub
        If iM검색칼럼순서조정 = True Then Exit Sub
        If Grd추진헤더클릭 = False Then Exit Sub

        If Mnu메모형보기.Checked = True Then Exit Sub

        i = 0 : iMDispIdx = 0
        ' Sums the widths of the visible columns and finds the one with the largest DisplayIndex.
        For i = 0 To GrdFind.ColumnCount - 1
            If GrdFind.Columns(i).Visible = True Then
                Grd전체width += GrdFind.Columns(i).Width
                If GrdFind.Columns(i).DisplayIndex > iMDispIdx Then
                    SetColumn = GrdFind.Columns(i)
                    iMDispIdx = GrdFind.Columns(i).DisplayIndex
                End If
            End If
        Next i

        ' Cleared before the widths are set below, because those changes raise this event again.
        ' With the flag off, those nested calls exit at the guard.
        Grd추진헤더클릭 = False

        If Grd전체width = GrdFind.Width Then
            Exit Sub
        ElseIf Grd전체width > GrdFind.Width Then
            Dim TotCount As Integer = GrdFind.Width - Grd전체width
            ' Example: grid 500, total 530, so TotCount = -30. If the last column is 60, it
            ' becomes 40. If it is 15, the dragged column shrinks by 25 and the last column
            ' becomes 10, which brings the total to 500.
            If (SetColumn.Width + 10 + TotCount) < 0 Then
                GrdFind.Columns(e.Column.Index).Width = GrdFind.Columns(e.Column.Index).Width + TotCount + (SetColumn.Width - 10)
                SetColumn.Width = 10
            Else
                SetColumn.Width = SetColumn.Width + 10 + TotCount
            End If
        Else
            ' When the columns are narrower than the grid, the last column grows by exactly the
            ' gap.
            Dim AddCount As Integer = GrdFind.Width - Grd전체width
            SetColumn.Width = SetColumn.Width + AddCount
        End If
    End Sub

    ''' <summary>
    ''' Marks a mouse-down on the header row so that the next column width change is treated as a
    ''' user drag.
    ''' </summary>
    Private Sub GrdFind_MouseDown(sender As Object, e As MouseEventArgs) Handles GrdFind.MouseDown
        Grd추진헤더클릭 = False
        Dim hti As DataGridView.HitTestInfo = GrdFind.HitTest(e.X, e.Y)
        ' Determine if the mouse is down on the column headers.
        If hti.RowIndex = -1 Then Grd추진헤더클릭 = True : Exit Sub
    End Sub

    Private Sub btn기호_Click_1(sender As Object, e As EventArgs) Handles btn기호.Click
        Try
            ' Opens frmGiho modally with "통합검색" as its mode argument.
            frmGiho.ShowDialog(Me, "통합검색")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub rbtn완료검색_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn완료검색.CheckedChanged

    End Sub

    ''' <summary>
    ''' Sorts the grid on column 11, ascending when rbtn정순 is checked. Any sort error is swallowed.
    ''' </summary>
    Private Sub rbtn정순_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn정순.CheckedChanged
        '순서 바뀌는지 체크한다.....
        Dim newColumn As System.Windows.Forms.DataGridViewColumn
        Dim newOrder As System.ComponentModel.ListSortDirection

        Try
            newColumn = GrdFind.Columns.Item(11)
            If rbtn정순.Checked Then
                newOrder = System.ComponentModel.ListSortDirection.Ascending
            Else
                newOrder = System.ComponentModel.ListSortDirection.Descending
            End If
            GrdFind.Sort(newColumn, newOrder)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same logic as rbtn정순, so whichever button fires, the direction comes from
    ''' rbtn정순.Checked.
    ''' </summary>
    Private Sub rbtn역순_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn역순.CheckedChanged
        '순서 바뀌는지 체크한다.....
        Dim newColumn As System.Windows.Forms.DataGridViewColumn
        Dim newOrder As System.ComponentModel.ListSortDirection

        Try
            newColumn = GrdFind.Columns.Item(11)
            If rbtn정순.Checked Then
                newOrder = System.ComponentModel.ListSortDirection.Ascending
            Else
                newOrder = System.ComponentModel.ListSortDirection.Descending
            End If
            GrdFind.Sort(newColumn, newOrder)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Collects the id and kind of the selected 일정 and 추진 rows into strMoveidArr, then opens
    ''' frmCategoriChage with that count.
    ''' </summary>
    Private Sub Mnu검색카테고리변경_Click(sender As Object, e As EventArgs) Handles Mnu검색카테고리변경.Click
        Dim Row_Cnt As Integer
        Dim ChkArrCnt, StRow_Cnt, EnRow_Cnt As Int16
        Dim i, iChkRowCnt As Int16

        Try
            If GrdFind.Rows.Count.ToString = 0 Then
                MsgBox("카테고리 변경 할 선택된 일정이 없습니다.")
                Exit Sub
            End If
            If GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then Exit Sub


            Row_Cnt = GrdFind.Rows.GetRowCount(DataGridViewElementStates.Selected)
            StRow_Cnt = GrdFind.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            EnRow_Cnt = GrdFind.Rows.GetLastRow(DataGridViewElementStates.Selected)

            iChkRowCnt = -1 : ChkArrCnt = 0
            ' Walks the selected rows in ascending order with GetNextRow, starting from -1.
            For i = StRow_Cnt To (StRow_Cnt + Row_Cnt - 1)
                If ChkArrCnt = -1 Then Exit For
                iChkRowCnt = GrdFind.Rows.GetNextRow(iChkRowCnt, DataGridViewElementStates.Selected)
                If Trim(GrdFind.Item(1, iChkRowCnt).Value) = "일정" Or Trim(GrdFind.Item(1, iChkRowCnt).Value) = "추진" Then
                    ' ReDim Preserve can grow only the last dimension, so each matching row adds
                    ' one column and keeps the earlier entries.
                    ReDim Preserve strMoveidArr(1, ChkArrCnt)
                    strMoveidArr(0, ChkArrCnt) = Trim(GrdFind.Item(0, iChkRowCnt).Value)
                    strMoveidArr(1, ChkArrCnt) = Trim(GrdFind.Item(1, iChkRowCnt).Value)
                    ChkArrCnt += 1

                End If
            Next i

            ' ChkArrCnt is the number of matching rows. It is 0 when no selected row is 일정 or 추진.
            frmCategoriChage.ShowDialog(Me, "통합검색", ChkArrCnt)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)

        End Try

    End Sub

End Class
