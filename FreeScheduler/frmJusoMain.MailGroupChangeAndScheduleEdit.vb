' Holds the address-book form's handlers for search-box focus, row selection, birthday and
' anniversary registration, web and mail actions, group change, and the schedule grid grdiLjung.
' Most handlers read the selection of GrdJuso or grdiLjung, query T_Juso or T_Task through the
' shared db reader, then open a modal dialog or refresh the body with BonmunLoad. Option
' checkboxes save their state with WriteIni under the fsched section. The group change passes the
' selected ids to the category dialog through the form-level strMoveidArr array.
Imports System.Data.OleDb

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reloads the body, then shows the position of the first selected row and the total row count.
    ''' GetFirstRow is zero-based and returns -1 when no row is selected, so index 4 shows "5 /
    ''' total" and no selection shows "0 / total".
    ''' </summary>
    Public Sub Grd검색후본문조회()
        Dim strTemp As String
        Dim i As Int32
        Call BonmunLoad()
        i = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        strTemp = i + 1
        Lbl건수.Text = "현위치/총건수  :  " & strTemp & " / " & GrdJuso.Rows.Count
    End Sub


    ''' <summary>
    ''' MouseDown is handled as well as GotFocus, so clicking into a box that already has focus
    ''' still selects all of its text. The Tag records whether a search box is active.
    ''' </summary>
    Private Sub txt검색_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt검색.MouseDown, txt검색.GotFocus
        txt검색.Tag = "검색"
        txt검색.SelectAll()
    End Sub

    Private Sub txt검색2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt검색2.MouseDown, txt검색2.GotFocus
        txt검색.Tag = "검색"
        txt검색2.SelectAll()
    End Sub

    ''' <summary>
    ''' Either search box losing focus resets the shared marker in txt검색.Tag.
    ''' </summary>
    Private Sub txt검색_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt검색.LostFocus, txt검색2.LostFocus
        txt검색.Tag = "미검색"

    End Sub

    Private Sub chk전체선택_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk전체선택.CheckedChanged

        If chk전체선택.Checked = True Then
            GrdJuso.SelectAll()
        Else

            ' Unchecking clears the selection and then reselects row 0, so there is still one
            ' current row. Nothing happens on an empty grid.
            If GrdJuso.RowCount.ToString > 0 Then
                ' The flag is raised only while ClearSelection runs, so code that checks
                ' GrdSelectChangeStop can ignore the selection events it fires.
                GrdSelectChangeStop = True
                GrdJuso.ClearSelection()
                GrdSelectChangeStop = False
                GrdJuso.Rows(0).Selected = True
            End If
        End If

    End Sub

    Private Sub btn생일등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn생일등록.Click
        Dim c20Data As Data.OleDb.OleDbDataReader
        If txt생일.Text = "" Then
            MsgBox("먼저 등록할 날자를 입력하세요.")
            Exit Sub
        End If
        ' Registration only goes ahead when btnAdd.Tag is "추가" and the grid has rows. Otherwise
        ' the user is asked to save the contact first.
        If btnAdd.Tag = "추가" And GrdJuso.Rows.Count.ToString > 0 Then

            frmHolidayadd.ShowDialog(Me, "생일", False)
            ' After the dialog closes, T_Juso is queried again for the current id. The button
            ' turns hot pink when a row comes back and gets the close button's colour when none
            ' does.
            c20Data = db.ExecuteReader("Select f_특기연결1 from T_Juso where str(f_id) = '" & Str(txtiMiD.Text) & "'")

            If c20Data.Read Then
                btn생일등록.BackColor = Color.HotPink
            Else
                btn생일등록.BackColor = btnClose.BackColor
            End If
            c20Data.Close()

        Else
            MsgBox("먼저 주소록을 저장한 후 등록하셔야 합니다.")
        End If

    End Sub


    Private Sub btn기념일등록_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn기념일등록.Click
        Dim c20Data As Data.OleDb.OleDbDataReader
        If txt기념일.Text = "" Then
            MsgBox("먼저 등록할 날자를 입력하세요.")
            Exit Sub
        End If

        ' Follows the same flow as the birthday button, but uses the anniversary dialog mode and
        ' the f_특기연결2 column.
        If btnAdd.Tag = "추가" And GrdJuso.Rows.Count.ToString > 0 Then

            frmHolidayadd.ShowDialog(Me, "기념일", False)
            c20Data = db.ExecuteReader("Select f_특기연결2 from T_Juso where str(f_id) = '" & Str(txtiMiD.Text) & "'")
            If c20Data.Read Then
                btn기념일등록.BackColor = Color.HotPink
            Else
                btn기념일등록.BackColor = btnClose.BackColor
            End If
            c20Data.Close()
        Else
            MsgBox("먼저 주소록을 저장한 후 등록하셔야 합니다.")
        End If

    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        FastFind()
    End Sub

    Private Sub btn우편찾기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn우편찾기.Click
        MsgBox("아직 구성되지 않았습니다.")

    End Sub

    Private Sub Mnu엑셀출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu엑셀출력.Click
        frmJusoExcelEx.ShowDialog()
    End Sub

    Private Sub Mnu엑셀자료가져오기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu엑셀자료가져오기.Click
        frmJusoExcelim.ShowDialog()
    End Sub

    Private Sub chk고정_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk고정.CheckedChanged
        ' The checkbox state is saved at once, so it is restored on the next start.
        WriteIni(IniFileName, "fsched", "bln주소고정", chk고정.Checked)
    End Sub

    Private Sub btn인터넷이동_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn인터넷이동.Click
        Try
            If Trim(txt홈페이지.Text) = "" Then
                MsgBox("입력된 홈페이지 주소가 없습니다.")
                Exit Sub
            End If

            ' The address is trimmed before being opened, and an empty or whitespace-only entry is
            ' rejected above. Any failure while launching is shown as a message.
            Process_Start_Link(Trim(txt홈페이지.Text))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub txt메모_GotFocus(sender As System.Object, e As System.EventArgs) Handles txt메모.GotFocus
        ' While the memo has focus, KeyPreview is off, so the form's key handlers do not catch
        ' keys typed into the memo. LostFocus turns it back on.
        Me.KeyPreview = False
        txt메모.Tag = "수정중"
    End Sub

    Private Sub txt메모_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt메모.LostFocus
        Me.KeyPreview = True
        txt메모.Tag = ""
    End Sub

    Private Sub btn날짜_Click(sender As System.Object, e As System.EventArgs) Handles btn날짜.Click

        ' Inserts the current date and time at the caret, replacing any selected text, then
        ' returns focus to the memo.
        txt메모.SelectedText = Date.Now
        txt메모.Focus()

    End Sub

    Private Sub txt검색_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt검색.TextChanged
        ' Typing in the first search box empties the second one, so only one search term is in
        ' effect at a time.
        txt검색2.Text = ""
    End Sub

    Private Sub btnMail_Click(sender As System.Object, e As System.EventArgs) Handles btnMail.Click

        Try
            Process.Start("mailto:" & Trim(txt이메일.Text))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub 선택한대상에메일보내기ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 선택한대상에메일보내기ToolStripMenuItem.Click
        Dim KK As String
        Dim SelIng As MsgBoxResult
        Dim intFirstSelRow, intLastSelRow As Int32
        Dim appendCnt As Int16
        Dim IntRows() As Int32
        Dim strMail As String
        Dim intSelCnt As Int16
        Dim intTopRows As Int16
        Dim intNoMailCnt As Int16

        Dim strId As String
        Dim myData As Data.OleDb.OleDbDataReader
        Dim intSelItemCount As Int32

        Try
            ' The selected rows may not be contiguous, so their indices are collected by chaining
            ' GetNextRow from -1. For example, with rows 2 and 5 selected, the calls return 2 and
            ' then 5. The loop runs once per selected row.
            intSelItemCount = GrdJuso.Rows.GetRowCount(DataGridViewElementStates.Selected)

            intFirstSelRow = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            intLastSelRow = GrdJuso.Rows.GetLastRow(DataGridViewElementStates.Selected)
            ReDim IntRows(1)
            ReDim IntRows(intSelItemCount - 1)
            appendCnt = 0
            intSelCnt = 0
            intTopRows = -1
            intNoMailCnt = 0

            For appendCnt = intFirstSelRow To intFirstSelRow + intSelItemCount - 1
                If intSelCnt = -1 Then
                    Exit For
                End If

                intTopRows = GrdJuso.Rows.GetNextRow(intTopRows, DataGridViewElementStates.Selected)
                IntRows(intSelCnt) = intTopRows
                intSelCnt = intSelCnt + 1
            Next appendCnt

            If intSelItemCount > 0 Then

                KK = "선택하신 " & intSelItemCount & "명의 메일 주소를 윈도우 기본 메일프로그램 으로 보내시겠습니까?)"

                SelIng = MsgBox(KK, vbYesNo + vbQuestion, "메일주소 보냄")

                If SelIng = vbYes Then

                    If Db_Open_Plag = False Then
                        DbOpen()
                    End If

                    strMail = ""

                    ' Each selected row's id from column 0 is looked up in T_Juso. A blank f_이메일
                    ' is counted as missing, and every other address is added with a leading
                    ' semicolon.
                    For appendCnt = 0 To intSelItemCount - 1
                        strId = Trim(GrdJuso.Item(0, IntRows(appendCnt)).Value)

                        myData = db.ExecuteReader("Select f_이메일 from T_Juso where str(f_id) = '" & Str(strId) & "'")
                        If myData.Read Then
                            If Trim(myData.Item("f_이메일")) = "" Then
                                intNoMailCnt = intNoMailCnt + 1
                            Else
                                strMail = strMail & ";" & Trim(myData.Item("f_이메일"))
                            End If
                        End If
                        myData.Close()
                    Next appendCnt

                    If strMail = "" Then
                        MsgBox("선택한 대상에 보낼 메일 주소가 없습니다.")
                        Exit Sub
                    End If

                    ' The first address added left a leading separator. For example, ";a@x;b@y"
                    ' becomes "a@x;b@y" before it is handed to the default mail client.
                    If Mid(strMail, 1, 1) = ";" Then
                        strMail = Microsoft.VisualBasic.Right(strMail, Len(strMail) - 1)
                    End If

                    ' Contacts without an address are reported but do not stop the mail from
                    ' opening.
                    If intNoMailCnt <> 0 Then
                        MsgBox("선택한 대상 중에 " & intNoMailCnt & "명이 메일 주소가 없어 누락되었습니다.")
                    End If


                    Process.Start("mailto:" & strMail)

                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub Mnu상세검색_Click(sender As System.Object, e As System.EventArgs) Handles Mnu상세검색.Click
        frmJusoFind.ShowDialog()
    End Sub

    Private Sub Mnu라벨인쇄_Click(sender As System.Object, e As System.EventArgs) Handles Mnu라벨인쇄.Click
        Try
            frmLabelPrint.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try


    End Sub

    Private Sub chk추가시화면지움_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk추가시화면지움.CheckedChanged
        WriteIni(IniFileName, "fsched", "Ju추가시화면지움", chk추가시화면지움.Checked)
    End Sub

    Private Sub txt메모2_GotFocus(sender As System.Object, e As System.EventArgs) Handles txt메모2.GotFocus
        Me.KeyPreview = False
        txt메모.Tag = "수정중"
    End Sub

    Private Sub txt메모2_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt메모2.LostFocus
        Me.KeyPreview = True
        txt메모.Tag = ""
    End Sub

    Private Sub txt메모2_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt메모2.TextChanged
        txt메모.Text = txt메모2.Text
    End Sub

    Private Sub txt메모_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt메모.TextChanged
        txt메모2.Text = txt메모.Text
    End Sub

    Private Sub btn그룹명관리_Click(sender As System.Object, e As System.EventArgs) Handles btn그룹명관리.Click
        frmCategori.ShowDialog(Me, "주소록추가")
    End Sub

    Private Sub Mnu주소록선택항목그룹변경_Click(sender As System.Object, e As System.EventArgs) Handles Mnu주소록선택항목그룹변경.Click
        SUB선택항목그룹변경()
    End Sub

    Private Sub Mnu선택주소록2그룹변경_Click(sender As System.Object, e As System.EventArgs) Handles Mnu선택주소록2그룹변경.Click
        SUB선택항목그룹변경()
    End Sub

    ''' <summary>
    ''' Collects the id and the second-column value of every selected row into strMoveidArr, then
    ''' opens the category-change dialog with the row count. An empty grid or no selection ends
    ''' early. Two menu items share this routine.
    ''' </summary>
    Private Sub SUB선택항목그룹변경()
        Dim intTopRows As Int16
        Dim appendcnt As Int16
        Dim intSelCnt As Int16
        Dim mintFirstSelRow, mintLastSelRow As Int16
        Dim intSelItemCount As Int32

        Try

            If GrdJuso.Rows.Count.ToString = 0 Then
                MsgBox("카테고리 변경 할 선택된 일정이 없습니다.")
                Exit Sub
            End If

            If GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
                Exit Sub
            End If

            intSelItemCount = GrdJuso.Rows.GetRowCount(DataGridViewElementStates.Selected)

            mintFirstSelRow = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            mintLastSelRow = GrdJuso.Rows.GetLastRow(DataGridViewElementStates.Selected)

            intTopRows = -1
            intSelCnt = 0
            For appendcnt = mintFirstSelRow To mintFirstSelRow + intSelItemCount - 1
                If intSelCnt = -1 Then
                    Exit For
                End If
                intTopRows = GrdJuso.Rows.GetNextRow(intTopRows, DataGridViewElementStates.Selected)

                ' ReDim Preserve can only grow the last dimension, so the array is laid out as two
                ' fixed rows, index 0 for the id and index 1 for the column-1 value, and the
                ' selection count is the growing index.
                ReDim Preserve strMoveidArr(1, intSelCnt)

                strMoveidArr(0, intSelCnt) = Trim(GrdJuso.Item(0, intTopRows).Value)
                strMoveidArr(1, intSelCnt) = Trim(GrdJuso.Item(1, intTopRows).Value)
                intSelCnt = intSelCnt + 1
            Next appendcnt

            ' The dialog receives the number of filled entries, which is the size of
            ' strMoveidArr's second dimension.
            frmCategoriChage.ShowDialog(Me, "주소록", intSelCnt)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the schedule grid from scratch with four columns. The id and linked-schedule
    ''' columns are hidden, so only date and content show. Row selection is whole-row and
    ''' multi-select.
    ''' </summary>
    Public Sub GrdiLjung초기화()
        Try

            grdiLjung.Rows.Clear()
            grdiLjung.Columns.Clear()
            grdiLjung.ColumnCount = 4
            With grdiLjung

                .Name = "grdjuso2"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False
                .Columns(0).Visible = False '고유번호
                .Columns(3).Visible = False

                .Columns(0).Name = "id"
                .Columns(1).Name = "일자"
                .Columns(2).Name = "일정내용"
                .Columns(3).Name = "연결일정"

                ' The date column width comes from the grid width at this moment, so a 600-pixel
                ' grid gives 90 pixels. The content column fills the remaining space.
                .Columns(1).Width = CInt(.Width * 0.15)
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True
                .DefaultCellStyle.WrapMode = DataGridViewTriState.False

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try


    End Sub

    Private Sub chk일정내용한줄표시_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk일정내용한줄표시.CheckedChanged

        ' Changes made while the form is still loading saved settings are ignored, so restoring
        ' the checkbox neither writes to the ini file nor reloads the body.
        If iM폼완전실행이후 = False Then
            Exit Sub
        End If


        WriteIni(IniFileName, "fsched", "bln주소록일정내용한줄", chk일정내용한줄표시.Checked)
        Call BonmunLoad()

    End Sub

    Private Sub grdiLjung_DoubleClick(sender As Object, e As System.EventArgs) Handles grdiLjung.DoubleClick
        If grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
            Exit Sub
        End If

        ' Both guards stop the edit when nothing is selected, because Edit일정 reads the id of the
        ' first selected row.
        If grdiLjung.Rows.Count.ToString = 0 Then Exit Sub

        Edit일정()

    End Sub

    Private Sub Edit일정()

        Try
            ' Only the first selected schedule is edited, even when several rows are selected.
            Dim strIMID As String = Trim(grdiLjung.Item(0, grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)

            Edit일정frmTaskAddShow(strIMID)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub


    ''' <summary>
    ''' Looks up the task by id among rows whose f_삭제여부 is '0', then opens frmTaskadd in an edit
    ''' mode. "0" is used for a plain task. For a recurring task, "1" edits only this occurrence and
    ''' "2" edits it and the later repeats.
    ''' </summary>
    Public Sub Edit일정frmTaskAddShow(ByVal iMid As String)
        Dim strDp As Date
        Dim strCnt As String
        Dim 반복일정묻기 As String

        Dim TaskData As Data.OleDb.OleDbDataReader
        Try

            strCnt = "0"

            If Db_Open_Plag = False Then
                DbOpen()
            End If

            TaskData = db.ExecuteReader("Select f_년월일, f_연결문자 from T_Task where str(f_id) = '" & Str(iMid) & "' and f_삭제여부 = '0'")

            If TaskData.Read Then
                ' f_년월일 is read as an eight-character year-month-day string. It is cut at
                ' positions 1, 5 and 7 into 4-, 2- and 2-character parts, which are joined with
                ' hyphens before CDate parses them.
                strDp = CDate(Mid(TaskData.Item("f_년월일"), 1, 4) & "-" & Mid(TaskData.Item("f_년월일"), 5, 2) & "-" & Mid(TaskData.Item("f_년월일"), 7, 2))
                If Trim(TaskData.Item("f_연결문자")) = "" Then
                    strCnt = "0"
                Else
                    strCnt = TaskData.Item("f_연결문자")
                End If
                TaskData.Close()
            Else
                ' A task that is missing or marked deleted gets a message, and the body is
                ' reloaded so the stale row disappears from the grid.
                MsgBox("존재하지 않는 일정입니다.")
                TaskData.Close()
                BonmunLoad()
                Exit Sub
            End If

            ' This is a text comparison, so any non-blank f_연결문자 that sorts after "0" is treated
            ' as recurring. A blank value was already turned into "0" above.
            If strCnt > "0" Then '반복일정
                반복일정묻기 = MsgBox("반복일정 수정을 선택했습니다." & vbCrLf & vbCrLf & "선택한 일정과 이후 반복된 일정을 함께 일괄 수정하시겠습니까?" & vbCrLf & vbCrLf & _
                "선택한 일정 한건만 수정할려면 '아니오'를 선택하십시오.", vbYesNoCancel)

                If 반복일정묻기 = vbNo Then
                    frmTaskadd.ShowDialog(Me, strCnt, "1", iMid, strDp)
                    Exit Sub
                ElseIf 반복일정묻기 = vbYes Then
                    frmTaskadd.ShowDialog(Me, strCnt, "2", iMid, strDp)
                    Exit Sub
                Else
                    ' Cancel leaves the task unchanged and opens no dialog.
                    Exit Sub
                End If
            Else
                frmTaskadd.ShowDialog(Me, strCnt, "0", iMid, strDp)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try

    End Sub

    Private Sub chk반복일정하나만_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk반복일정하나만.CheckedChanged
        If iM폼완전실행이후 = False Then
            Exit Sub
        End If

        ' Saved and applied only after the form has fully loaded, like the one-line display
        ' option, and the body is reloaded so the list reflects the new setting.
        WriteIni(IniFileName, "fsched", "bln주소록반복일정하나", chk반복일정하나만.Checked)
        Call BonmunLoad()
    End Sub

    ''' <summary>
    ''' The context-menu edit uses the same guards and path as a double-click on the schedule grid.
    ''' </summary>
    Private Sub Mnu선택일정수정_Click(sender As System.Object, e As System.EventArgs) Handles Mnu선택일정수정.Click

        If grdiLjung.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
            Exit Sub
        End If

        If grdiLjung.Rows.Count.ToString = 0 Then Exit Sub

        Edit일정()

    End Sub


End Class
