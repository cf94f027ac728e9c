' Loads the tasks in a date range into a row of per-day DataGridViews and starts drag-and-drop of
' a task row out of one of them. View_일정 builds one yyyyMMdd key per shown day and reads display
' options from T_Option. It then loads the matching T_Task rows into parallel arrays and walks
' each grid in MyGrdArray, adding and styling the rows whose date equals that grid's key. The
' mouse handlers store the grid last touched in SelectedGrid and copy its first row's column 5
' into WeekCalen.Tag. GrdDay_MouseDown then sends a text payload of the grid's Tag, a copy or move
' flag and the task id, and GrdDay_DragEnter picks Copy or Move for incoming text by the Ctrl key.
Imports System.Data.OleDb
Imports System

Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes two yyyyMMdd strings: strsqlYmd1 is the first shown day and both bound the task query
    ''' as text comparisons on f_년월일. Any exception is shown in a message box, and Finally closes
    ''' whichever reader is left open.
    ''' </summary>
    Private Sub View_일정(ByVal strsqlYmd1 As String, ByVal strsqlYmd2 As String)

        Dim rs As OleDbDataReader = Nothing
        Dim rs1 As OleDbDataReader = Nothing

        Dim dteCalen As Date
        Dim dteBasic As Date

        ' Parallel arrays indexed by the order in which task rows are read; the read loop regrows
        ' them all together, so one index always refers to the same task in each array.
        Dim strDate1(0 To 1) As String
        Dim strTime(0 To 1) As String
        Dim str카테고리(0 To 1) As String
        Dim strYmdhms(0 To 1) As String
        Dim strMaxOne(0 To 1) As String
        Dim strReserved(0 To 1) As String
        Dim str_완료(0 To 1) As String
        Dim str_글자색(0 To 1) As String
        Dim str_필터(0 To 1) As String
        Dim str카테고리코드(0 To 1) As String
        Dim str배경색(0 To 1) As String
        Dim str기본글자색(0 To 1) As String
        Dim str_우선순위(0 To 1) As String
        Dim str_연결문자(0 To 1) As String
        Dim str마지막일정(0 To 1) As String
        Dim str_일정내용(0 To 1) As String
        Dim str_글자굵게(0 To 1) As String
        Dim str_글자색원색(0 To 1) As String
        Dim str_글자색여부(0 To 1) As String
        Dim strID(0 To 1) As String

        Dim i As Integer
        Dim g As Integer

        Dim dtp_카테고리(0 To g) As String

        Dim str카테고리명 As String
        Dim str구분 As String
        Dim str배경색값 As String
        Dim str글자색값 As String
        Dim str필터값 As String

        Dim boolOK As Boolean
        Dim boolFound As Boolean

        Dim grd_최종 As DataGridView

        Dim strFilter As String = ""
        Dim str완료필터 As String = ""
        Dim str미완료필터 As String = ""
        Dim str내용한줄 As String = ""

        Dim str완료시글자색 As String = ""

        Dim strsql정렬 As String = ""

        Dim nDayCount As Integer '7일 - 일주일, 14일 - 2주, 21일 - 3주, 28일 - 4주

        Try

            ' If no week button is checked, nDayCount stays 0, dtp_카테고리 ends up empty and the fill
            ' loop visits no grid.
            If rbtnW1.Checked = True Then
                nDayCount = 7
            ElseIf rbtnW2.Checked = True Then
                nDayCount = 14
            ElseIf rbtnW3.Checked = True Then
                nDayCount = 21
            ElseIf rbtnW4.Checked = True Then
                nDayCount = 28
            End If

            ' One key per shown day; index i is later paired with the grid MyGrdArray.Item(i).
            ReDim Preserve dtp_카테고리(0 To (nDayCount - 1))

            ' Mid$ cuts characters 1-4, 5-6 and 7-8 of the start string into a year-month-day text
            ' for CDate.
            dteBasic = CDate(Mid$(strsqlYmd1, 1, 4) & "-" & Mid$(strsqlYmd1, 5, 2) & "-" & Mid$(strsqlYmd1, 7, 2))

            For g = 0 To nDayCount - 1

                dteCalen = DateAdd(DateInterval.Day, g, dteBasic)
                ' Padding month and day to two digits lets the key match the f_년월일 text exactly in
                ' the equality test of the fill loop.
                dtp_카테고리(g) = Format$(dteCalen.Year, "0000") & _
                                Format$(dteCalen.Month, "00") & _
                                Format$(dteCalen.Day, "00")
            Next

            ' f_필터유무 is read as three flag characters: position 1 turns category filtering on, and
            ' positions 2 and 3 are the done and open flags that narrow the query.
            rs1 = db.ExecuteReader2("Select f_필터유무,f_주간일정내용한줄,f_일정정렬 from T_Option")
            If rs1.Read = True Then
                If Mid$(Trim$(rs1.Item("f_필터유무")), 1, 1) = "1" Then
                    strFilter = "1"
                Else
                    strFilter = "0"
                End If
                If Mid$(Trim$(rs1.Item("f_필터유무")), 2, 1) = "1" Then
                    str완료필터 = "1"
                Else
                    str완료필터 = "0"
                End If
                If Mid$(Trim$(rs1.Item("f_필터유무")), 3, 1) = "1" Then
                    str미완료필터 = "1"
                Else
                    str미완료필터 = "0"
                End If
                str내용한줄 = Trim$(rs1.Item("f_주간일정내용한줄"))
                strsql정렬 = Trim$(rs1.Item("f_일정정렬"))
            Else
                ' With no T_Option row, filtering is off, so the done and open flags are never
                ' consulted.
                strFilter = "0"
                str완료필터 = "0"
            End If
            rs1.Close()

            str완료시글자색 = ""

            ' An empty value keeps done rows struck out; any other value is parsed as an ARGB
            ' integer and used as the text colour of done rows instead.
            rs1 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
            If rs1.Read = True Then
                str완료시글자색 = rs1.Item("f_완료시글자색")
            End If
            rs1.Close()

            ' Within a day and done state, f_일정정렬 = "1" sorts by time before priority; any other
            ' value sorts by priority first. Rows reach the grids in this order.
            Dim strsql_일정정렬 As String = IIf(strsql정렬 = "1", " order by f_년월일, f_완료, f_시분초, f_우선순위", _
                                                      " order by f_년월일, f_완료, f_우선순위, f_시분초")
            If strFilter = "1" Then
                ' 완료 "1" with 미완료 "0" returns only done tasks (f_완료 not '0'). 완료 "0" with
                ' 미완료 "1" returns only open ones. Any other mix returns both.
                If str완료필터 = "1" And str미완료필터 = "0" Then
                    '                          0                   1         2       3       4         5        6          7             8              9        10          11
                    rs = db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task " & _
                                "where f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and " & _
                                "f_완료 <> '0' and f_삭제여부 = '0'" & strsql_일정정렬)
                ElseIf str완료필터 = "0" And str미완료필터 = "1" Then
                    rs = db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task " & _
                                "where f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and " & _
                                "f_완료 = '0' and f_삭제여부 = '0'" & strsql_일정정렬)
                Else
                    rs = db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task " & _
                                "where f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and " & _
                                "f_삭제여부 = '0'" & strsql_일정정렬)
                End If
            Else
                ' Filter off: every undeleted task in range. Single quotes in the bounds are
                ' doubled before the bounds are spliced into the SQL text.
                rs = db.ExecuteReader("Select f_id, f_년월일, f_시분초, f_일정내용, f_연결문자, f_완료, f_글자굵게, f_글자색, f_글자색여부, f_카테고리, f_우선순위, f_하루종일 from T_Task " & _
                            "where f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and " & _
                            "f_삭제여부 = '0'" & strsql_일정정렬)
            End If

            ' From here g counts the rows read, so after the loop it equals the number of tasks.
            g = 0

            Do While rs.Read = True

                ' Each row grows every array by one slot while keeping earlier entries. Before the
                ' first row the arrays hold two empty slots from their declarations.
                ReDim Preserve strDate1(0 To g)
                ReDim Preserve strTime(0 To g)
                ReDim Preserve str카테고리(0 To g)
                ReDim Preserve strYmdhms(0 To g)
                ReDim Preserve strMaxOne(0 To g)
                ReDim Preserve strReserved(0 To g)
                ReDim Preserve str_완료(0 To g)
                ReDim Preserve str_글자색(0 To g)
                ReDim Preserve str_필터(0 To g)
                ReDim Preserve str카테고리코드(0 To g)
                ReDim Preserve str배경색(0 To g)
                ReDim Preserve str기본글자색(0 To g)
                ReDim Preserve str_우선순위(0 To g)
                ReDim Preserve str마지막일정(0 To g)
                ReDim Preserve str_일정내용(0 To g)
                ReDim Preserve str_글자굵게(0 To g)
                ReDim Preserve strID(0 To g)
                ReDim Preserve str_글자색원색(0 To g)
                ReDim Preserve str_글자색여부(0 To g)
                ReDim Preserve str_연결문자(0 To g)

                strDate1(g) = rs.Item("f_년월일")
                strID(g) = rs.Item("f_id")
                str_글자굵게(g) = rs.Item("f_글자굵게")
                str_글자색원색(g) = rs.Item("f_글자색")
                If IsDBNull(rs.Item("f_글자색여부")) = True Then 'Null이면 디폴트 색상으로
                    str_글자색여부(g) = "0"
                Else
                    str_글자색여부(g) = rs.Item("f_글자색여부")
                End If

                ' All-day rows get no time and a blank prefix. Otherwise the first four characters
                ' of f_시분초 become the prefix, e.g. "1430" gives "14:30" plus three spaces in
                ' strYmdhms and plus one space in strMaxOne, the prefix used for bold rows.
                If Trim$(rs.Item("f_하루종일")) = "1" Then
                    strTime(g) = ""
                    strYmdhms(g) = "          "
                    strMaxOne(g) = "        "
                Else
                    strTime(g) = rs.Item("f_시분초")
                    strYmdhms(g) = Mid$(rs.Item("f_시분초"), 1, 2) & ":" & Mid$(rs.Item("f_시분초"), 3, 2) & "   "
                    strMaxOne(g) = Mid$(rs.Item("f_시분초"), 1, 2) & ":" & Mid$(rs.Item("f_시분초"), 3, 2) & " "
                End If
                ' CR and LF are replaced separately, so a CRLF pair becomes two spaces.
                If str내용한줄 = "1" Then
                    str_일정내용(g) = Replace(rs.Item("f_일정내용"), vbCr, " ")
                    str_일정내용(g) = Replace(str_일정내용(g), vbLf, " ")
                Else
                    str_일정내용(g) = rs.Item("f_일정내용")
                End If


                ' str_우선순위 holds the priority "1" to "3" or "" and fills column 3.
                If Trim$(rs.Item("f_우선순위")) = "3" Then
                    str_우선순위(g) = "3"
                ElseIf Trim$(rs.Item("f_우선순위")) = "2" Then
                    str_우선순위(g) = "2"
                ElseIf Trim$(rs.Item("f_우선순위")) = "1" Then
                    str_우선순위(g) = "1"
                Else
                    str_우선순위(g) = ""
                End If

                ' Any trimmed f_완료 other than "0" counts as done and is stored as "Yes", which
                ' drives the strike-out and colour choices below.
                If Trim$(rs.Item("f_완료")) <> "0" Then
                    str_완료(g) = "Yes"
                Else
                    str_완료(g) = ""
                End If

                str카테고리명 = rs.Item("f_카테고리") 'dbSchedule.tbl카테고리.f_카테고리
                str구분 = "일정"
                str배경색값 = " "
                str글자색값 = " "
                str필터값 = " "
                ' The three colour and filter strings are read back after this call. str필터값
                ' becomes str_필터, which the filter test compares with "1".
                boolFound = fun카테고리조회(str카테고리명, str구분, str배경색값, str글자색값, str필터값)

                ' Both arrays take str카테고리명 as it stands after the lookup; a value of "i0" in
                ' str카테고리코드 later gives the row the grid's own background colour.
                str_글자색(g) = str카테고리명
                str_필터(g) = str필터값

                str카테고리코드(g) = str카테고리명
                str배경색(g) = str배경색값
                str기본글자색(g) = str글자색값


                str_연결문자(g) = ""

                str마지막일정(g) = ""

                ' For a task with f_연결문자, a second query looks for an undeleted task with the same
                ' f_연결문자 on a later f_년월일. If none exists, this task is the last of that group,
                ' str마지막일정 becomes "Y" and the row gets the last-entry background.
                If Trim$(rs.Item("f_연결문자")) <> "" Then

                    str_연결문자(g) = Mid$(rs.Item("f_연결문자"), 23, 2) & "." & Mid$(rs.Item("f_연결문자"), 25, 2) & "." & Mid$(rs.Item("f_연결문자"), 27, 2)
                    rs1 = db.ExecuteReader2("Select f_년월일,f_연결문자 from T_Task " + _
                                            "where f_년월일 > '" + Replace(rs.Item("f_년월일"), "'", "''") + "' and " + _
                                            "f_연결문자 = '" + Replace(rs.Item("f_연결문자"), "'", "''") + "' and " + _
                                            "f_삭제여부 = '" + "0" + "'")
                    If rs1.Read = True Then
                        str마지막일정(g) = ""
                    Else
                        str마지막일정(g) = "Y"
                    End If
                    rs1.Close()
                End If

                g = g + 1
            Loop

            ' boolOK guards the fill loop: with no rows the arrays still hold their two initial
            ' empty slots, which must not be matched against day keys.
            If g = 0 Then
                boolOK = False
            Else
                boolOK = True
            End If

            ' Day i fills grid i with every task whose date equals dtp_카테고리(i), in query order.
            For i = 0 To nDayCount - 1
                grd_최종 = MyGrdArray.Item(i)
                For g = 0 To strDate1.Length - 1

                    If boolOK = False Then
                        Exit For
                    End If

                    If dtp_카테고리(i) = strDate1(g) Then

                        ' Filtering off shows every task; filtering on shows only tasks whose
                        ' looked-up filter value is "1".
                        If strFilter = "0" Or (strFilter = "1" And str_필터(g) = "1") Then

                            If MnuTimeView.Checked = True Then
                                If Trim$(str_글자굵게(g)) = "1" Then
                                    ' Columns: 0 id, 1 text with optional time prefix, 2 "02"
                                    ' followed by the time, 3 priority, 4 last-entry flag, 5
                                    ' empty. GrdDay_MouseDown only drags rows whose column 2
                                    ' starts with "02".
                                    grd_최종.Rows.Add(strID(g), strMaxOne(g) & str_일정내용(g), "02" & strTime(g), str_우선순위(g), str마지막일정(g), "")
                                Else
                                    grd_최종.Rows.Add(strID(g), strYmdhms(g) & str_일정내용(g), "02" & strTime(g), str_우선순위(g), str마지막일정(g), "")
                                End If
                            Else
                                grd_최종.Rows.Add(strID(g), str_일정내용(g), "02" & strTime(g), str_우선순위(g), str마지막일정(g), "")
                            End If

                            ' Each added row appends its first 50 characters of text to the grid's
                            ' tooltip on a new line, so the tooltip lists every shown task.
                            Me.ToolTip1.SetToolTip(grd_최종, Me.ToolTip1.GetToolTip(grd_최종) & vbCrLf & _
                                                             Microsoft.VisualBasic.Left$(grd_최종.Rows(grd_최종.Rows.Count - 1).Cells(1).Value, 50))

                            Dim DefaultCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()


                            ' Bold follows str_글자굵게. Done rows are struck out when no done colour
                            ' is set and are recoloured when one is. Undone, non-bold rows keep
                            ' the grid's default font.
                            If Trim$(str_글자굵게(g)) = "1" And str_완료(g) = "Yes" Then
                                If str완료시글자색 = "" Then
                                    DefaultCellStyle1.Font = New Font(grd_최종.DefaultCellStyle.Font, FontStyle.Strikeout Or FontStyle.Bold)
                                Else
                                    DefaultCellStyle1.ForeColor = Color.FromArgb(CInt(str완료시글자색))
                                    DefaultCellStyle1.Font = New Font(grd_최종.DefaultCellStyle.Font, FontStyle.Bold)
                                End If

                            ElseIf Trim$(str_글자굵게(g)) = "1" And str_완료(g) = "" Then
                                DefaultCellStyle1.Font = New Font(grd_최종.DefaultCellStyle.Font, FontStyle.Bold)

                            ElseIf Trim$(str_글자굵게(g)) = "0" And str_완료(g) = "Yes" Then
                                If str완료시글자색 = "" Then
                                    DefaultCellStyle1.Font = New Font(grd_최종.DefaultCellStyle.Font, FontStyle.Strikeout)
                                Else
                                    DefaultCellStyle1.ForeColor = Color.FromArgb(CInt(str완료시글자색))
                                End If

                            ElseIf Trim$(str_글자굵게(g)) = "0" And str_완료(g) = "" Then
                            End If


                            ' Text colour comes from the task's own f_글자색 when f_글자색여부 is "1" and
                            ' from the category lookup otherwise, but a done row with a done
                            ' colour keeps that colour. Background order: last entry first, then
                            ' category "i0", then the category colour.
                            If Trim$(str_글자색여부(g)) = "1" Then  'Trim$(글자색여부(g)) 사용. 과거 입력 건에 빈칸 때문에 유사 일정 못찾는 경우 업어서 Trim$()
                                If str_완료(g) = "Yes" And str완료시글자색 <> "" Then '완료 및 완료시글자색 옵션체크되어있음
                                Else
                                    DefaultCellStyle1.ForeColor = Color.FromArgb(CInt(str_글자색원색(g)))
                                End If
                                If str마지막일정(g) = "Y" Then
                                    DefaultCellStyle1.BackColor = Color.FromArgb(CInt(str마지막일정배경색))
                                ElseIf str카테고리코드(g) = "i0" Then '공휴일
                                    DefaultCellStyle1.BackColor = grd_최종.BackgroundColor
                                ElseIf str배경색(g) <> "-1" Then '-1은 기타카테고리에서 배경을 없는것으로 지정한 경우
                                    DefaultCellStyle1.BackColor = Color.FromArgb(CInt(str배경색(g)))
                                End If
                            Else
                                If str_완료(g) = "Yes" And str완료시글자색 <> "" Then '완료 및 완료시글자색 옵션체크되어있음
                                Else
                                    DefaultCellStyle1.ForeColor = Color.FromArgb(CInt(str기본글자색(g)))
                                End If
                                If str마지막일정(g) = "Y" Then
                                    DefaultCellStyle1.BackColor = Color.FromArgb(CInt(str마지막일정배경색))
                                ElseIf str카테고리코드(g) = "i0" Then
                                    DefaultCellStyle1.BackColor = grd_최종.BackgroundColor
                                ElseIf str배경색(g) <> "-1" Then
                                    DefaultCellStyle1.BackColor = Color.FromArgb(CInt(str배경색(g)))
                                End If
                            End If
                            ' Rows.Count - 1 is the row just added, so the style lands on the task
                            ' it was built for.
                            grd_최종.Rows(grd_최종.Rows.Count - 1).DefaultCellStyle = DefaultCellStyle1
                            DefaultCellStyle1 = Nothing

                        End If

                        ' This runs for every matched task whether or not the filter showed it, so
                        ' a grid with no match keeps its earlier wrap setting.
                        If str내용한줄 = "1" Then
                            ' str내용한줄 = "1" has already replaced line breaks with spaces, so the
                            ' text column is kept to one line.
                            grd_최종.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.[False] '따옴표 아님!
                        Else
                            grd_최종.Columns(1).DefaultCellStyle.WrapMode = DataGridViewTriState.[True]
                        End If
                        grd_최종.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
                    End If
                Next
                For Each r As DataGridViewRow In grd_최종.Rows : r.MinimumHeight = grd_최종.DefaultCellStyle.Font.Height + 9 : Next ' Mono's AllCells leaves rows too low for their text
                ' After refilling, no row is left highlighted.
                grd_최종.ClearSelection()
            Next
            rs.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' Either reader can still be open if an exception interrupted the read or the
            ' follow-up query.
            If rs1 IsNot Nothing AndAlso Not rs1.IsClosed Then rs1.Close()
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Makes the clicked grid current and copies its row 0, column 5 value into WeekCalen.Tag. On a
    ''' right-click over a data row it selects only that row and focuses the grid. It does nothing
    ''' more while several rows are selected, so a multi-row selection survives the click.
    ''' </summary>
    Private Sub GrdDay_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Dim rowSelectedCount As Integer
        Try

            SelectedGrid = sender
            WeekCalen.Tag = SelectedGrid.Rows(0).Cells(5).Value

            If SelectedGrid.Rows.Count.ToString = 0 Then
                Exit Sub
            End If

            ' Counts only selected rows; a count above one ends the handler before selection is
            ' touched.
            rowSelectedCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If rowSelectedCount > 1 Then
                Exit Sub
            End If

            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Right-clicks on a column header give RowIndex -1 and change nothing.
                If e.RowIndex >= 0 Then '행머리에서 마우스 클릭시 -1
                    SelectedGrid.ClearSelection()
                    SelectedGrid.Rows(e.RowIndex).Selected = True
                    SelectedGrid.Select() '마우스 우측버튼 클릭만으로도 포커스가 되지만, 이게 있어야 단축키도 통함.
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub GrdDay_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
    End Sub

    Private Sub GrdDay_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
    End Sub

    ''' <summary>
    ''' Starts dragging one task row out of the grid under the mouse, after the same grid and
    ''' WeekCalen.Tag bookkeeping as the cell handler.
    ''' </summary>
    Private Sub GrdDay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Hti As DataGridView.HitTestInfo
        Dim dragDeals As String
        Dim rowSelectedCount As Integer
        Dim str이전주간뷰Tag As String = ""

        Try
            str이전주간뷰Tag = SelectedGrid.Rows(0).Cells(5).Value
        Catch ex As Exception

        End Try

        SelectedGrid = sender

        WeekCalen.Tag = SelectedGrid.Rows(0).Cells(5).Value

        If SelectedGrid.Rows.Count.ToString = 0 Then
            Exit Sub
        End If

        rowSelectedCount = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

        If rowSelectedCount > 1 Then
            Exit Sub
        End If

        ' With no row selected, row 0 is selected and the grid focused, so later keyboard actions
        ' have a target.
        If rowSelectedCount < 1 Then
            SelectedGrid.ClearSelection()
            SelectedGrid.Rows(0).Selected = True
            SelectedGrid.Select()
        End If

        ' Right-clicks and double-clicks never start a drag; they are left to the cell handler and
        ' to double-click handling.
        If e.Button = MouseButtons.Right Then
            Exit Sub
        End If

        If e.Clicks = 2 Then
            Exit Sub
        End If

        Hti = SelectedGrid.HitTest(e.X, e.Y)

        ' Row 0 is never dragged, and RowIndex -1 means the point lies outside any row.
        If Hti.RowIndex = 0 Then
            Exit Sub
        End If

        If Hti.RowIndex <> -1 Then

            ' Only rows whose column 2 begins with "02", as View_일정 writes for tasks, can be
            ' dragged.
            If Mid$(SelectedGrid.Item(2, Hti.RowIndex).Value, 1, 2) <> "02" Then Exit Sub

            ' The payload is the grid's Tag text, then "1" when Ctrl is held (copy) or "2"
            ' otherwise (move), then the task id from column 0. For example, Tag "W3" and id "57"
            ' give "W3157" for a copy and "W3257" for a move.
            If My.Computer.Keyboard.CtrlKeyDown = True Then
                dragDeals = SelectedGrid.Tag & "1" & SelectedGrid.Item(0, Hti.RowIndex).Value

                ' DoDragDrop returns only when the drag ends, so nothing else runs in this handler
                ' while dragging.
                SelectedGrid.DoDragDrop(dragDeals, DragDropEffects.Copy)
            Else
                dragDeals = SelectedGrid.Tag & "2" & SelectedGrid.Item(0, Hti.RowIndex).Value

                SelectedGrid.DoDragDrop(dragDeals, DragDropEffects.Move)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Accepts only text data. Ctrl held on entry gives Copy, matching the "1" flag a source sets
    ''' with Ctrl; any other text gives Move, and non-text data is refused.
    ''' </summary>
    Private Sub GrdDay_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        If e.Data.GetDataPresent(DataFormats.Text) And My.Computer.Keyboard.CtrlKeyDown = True Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.Data.GetDataPresent(DataFormats.Text)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub
End Class
