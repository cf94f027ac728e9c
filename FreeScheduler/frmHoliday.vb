''' <summary>
''' Shows the stored special-day records (T_Holiday) in a grid, filtered by a category list built
''' from T_Categori or by a search text. Load fills the category list and then the grid. Changing
''' the category, the search, the base year, or deleting rows calls Grd특기사항조회 again, which clears
''' the columns and rebuilds every row. Adding and editing go through the modal frmHolidayadd, and
''' closing calls HolidayRefresh so frmMain and its active MDI child redraw. Deletion only stamps
''' f_삭제여부 with a timestamp, and the grid queries list only rows where it equals '0'.
''' </summary>
Public Class frmHoliday

    ''' <summary>
    ''' Stays False until Shown fires, so the height set from the INI during Load does not get
    ''' written straight back by SizeChanged.
    ''' </summary>
    Dim bln폼완전실행 As Boolean = False

    Private Sub btn추가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn추가.Click
        ' btn추가 and btn수정 differ only in the third argument, False or True; the double-click
        ' handler chooses between the same two calls.
        frmHolidayadd.ShowDialog(Me, "특기관리", False)
    End Sub
    Private Sub btn수정_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn수정.Click
        frmHolidayadd.ShowDialog(Me, "특기관리", True)
    End Sub

    Private Sub frmHoliday_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        '리스트박스와 그리드뷰의 높이조절
        LstCategori.Height = Me.Height - 110
        Grd특기사항.Height = LstCategori.Height
    End Sub

    Private Sub frmHoliday_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'frmMain 을 리프레쉬
        Call HolidayRefresh()
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' If assigning today's date changes the picker's value, dtp기준년도_ValueChanged also reloads the
    ''' grid. Selecting index 0 in Lst특기종류조회 reloads it through SelectedIndexChanged as well, so the
    ''' grid can be filled more than once during Load.
    ''' </summary>
    Private Sub frmHoliday_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '기준년도 세팅
        dtp기준년도.Value = Now.Date

        '특기종류를 리스트박스에 로딩
        Call Lst특기종류조회()

        '특기사항을 DataGridView에 로딩
        Call Grd특기사항조회()

        '폼크기 세팅
        Me.Height = ReadIni(IniFileName, "fsched", "int특기폼높이", "600")


    End Sub

    ''' <summary>
    ''' Index 0 "카테고리 전체" and index 1 "카테고리없음" are fixed entries. Grd특기사항조회 recognizes them by index
    ''' 0 and by their text, and the stored category names follow from index 2 in f_카테고리순서 order.
    ''' </summary>
    Sub Lst특기종류조회()
        Dim dbReader As OleDb.OleDbDataReader

        If Not Db_Open_Plag Then Call DbOpen()

        LstCategori.Items.Clear()
        LstCategori.Items.Add("카테고리 전체")
        LstCategori.Items.Add("카테고리없음")

        dbReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '특기' order by f_카테고리순서")

        While dbReader.Read()
            ' Category rows whose code is "t0" are not listed.
            If Trim(dbReader("f_코드")) = "t0" Then       '삭제된 아이템은 제외
            Else
                LstCategori.Items.Add(dbReader("f_이름"))
            End If
        End While
        dbReader.Close()

        ' Selecting index 0 fires SelectedIndexChanged, which clears the search text and reloads
        ' the grid.
        LstCategori.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Picks one of three queries. A non-empty search text does a LIKE on f_특기내용 across all
    ''' categories and ignores the list. Otherwise index 0 lists everything, and any other entry is
    ''' first resolved from its name to a category code. Each record is then formatted into the nine
    ''' grid columns and given a row style.
    ''' </summary>
    Sub Grd특기사항조회()

        Dim strSolar As String
        Dim strSolar_out As String
        Dim str옵션 As String = ""
        Dim str예고 As String
        Dim str이전예고 As String
        Dim str이후예고 As String
        Dim str알람 As String
        Dim str년월 As String
        Dim arr주순서(1, 0) As String
        Dim blnFlag As Boolean
        Dim nYY As Integer
        Dim nMM As Integer
        Dim nDD As Integer
        Dim dbReader As OleDb.OleDbDataReader = Nothing
        Dim str양음력 As String
        Dim str전체카테고리 As String = ""
        Dim bln카테고리존재 As Boolean
        Dim strBackcolor_ID As String
        Dim strForecolor_ID As String
        Dim str기존색여부 As String = ""
        Dim rowStyle As DataGridViewCellStyle
        Dim str검색선택 As String = ""
        Dim str카테고리 As String


        Try

            Call Grd특기사항초기화()
            Grd특기사항.SuspendLayout()

            If Not Db_Open_Plag Then Call DbOpen()


            ' "카테고리없음" becomes an empty name. If no category row has an empty f_이름, str전체카테고리
            ' stays empty and the query selects records whose f_카테고리 is empty.
            If LstCategori.Text = "카테고리없음" Then
                str카테고리 = ""
            Else
                str카테고리 = LstCategori.Text
            End If

            If Trim(txtFind.Text) = "" Then

                ' Sorting by mid(f_년월일,5,4) orders by month and day and ignores the year, so
                ' 20230505 sorts as 0505.
                If LstCategori.SelectedIndex = 0 Then

                    '전부
                    dbReader = db.ExecuteReader("select * from T_Holiday where f_삭제여부 = '0' order by f_카테고리,mid(f_년월일,5,4),f_특기내용,f_음력")

                Else

                    ' Single quotes are doubled so the name stays inside the SQL string literal;
                    ' the search text is escaped the same way.
                    dbReader = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '특기' and f_이름 = '" & Replace(str카테고리, "'", "''") & "'")
                    If dbReader.Read Then
                        str전체카테고리 = dbReader("f_코드")
                    End If
                    dbReader.Close()

                    dbReader = db.ExecuteReader("select * from T_Holiday where f_카테고리 = '" & str전체카테고리 & "' and f_삭제여부 = '0' order by mid(f_년월일,5,4),f_특기내용,f_음력")

                End If

            Else

                dbReader = db.ExecuteReader("select * from T_Holiday where f_특기내용 like '%" & Replace(Trim(txtFind.Text), "'", "''") & "%' and f_삭제여부 = '0' order by f_카테고리,mid(f_년월일,5,4),f_특기내용,f_음력")

            End If


            While dbReader.Read()

                '반복유무
                str예고 = IIf(Trim(dbReader("f_반복")) = "0", "한해", "매년")

                '양음력구분
                If Trim(dbReader("f_음력")) = "0" Then '양력
                    str년월 = ""
                ElseIf Trim(dbReader("f_음력")) = "1" Then
                    str년월 = "(음)"
                Else
                    str년월 = ""
                End If

                '양력지정일로 날짜 표현
                If Trim(dbReader("f_요일")) = "9" Then

                    ' For example, f_년월일 "20240315" becomes "2024.03.15".
                    str양음력 = Mid(dbReader("f_년월일"), 1, 4) & "." & Mid(dbReader("f_년월일"), 5, 2) & "." & Mid(dbReader("f_년월일"), 7, 2)

                    If Trim(dbReader("f_음력")) = "1" Then

                        ' Takes the year from the base-year picker, not from the record, with the
                        ' stored lunar month and day.
                        nYY = dtp기준년도.Value.Year
                        nMM = Val(Mid(dbReader("f_년월일"), 5, 2))
                        nDD = Val(Mid(dbReader("f_년월일"), 7, 2))

                        Try

                            ' strSolar_out is built from nMM and nDD as they stand after fun음양변환
                            ' returns. Any exception in the conversion shows 양력변환 오류 in that cell
                            ' instead.
                            blnFlag = fun음양변환(nYY, nMM, nDD)

                            strSolar = Format(nYY, "0000") & Format(nMM, "00") & Format(nDD, "00")

                            '음력 지정일을 양력으로 변환후, 화면에 표시할 날짜를 구함.
                            strSolar_out = Format(nMM, "00") & "월 " & Format(nDD, "00") & "일"

                        Catch ex As Exception
                            strSolar_out = "양력변환 오류"
                        End Try

                    Else
                        ' A solar fixed date shows its stored month and day whatever the base
                        ' year, so "20240315" becomes "03월 15일".
                        strSolar_out = Mid(dbReader("f_년월일"), 5, 2) & "월 " & Mid(dbReader("f_년월일"), 7, 2) & "일"
                    End If

                Else        '주단위로 날짜 표현

                    ' For example, month "05" with f_주순서 2 and f_요일 1 gives "05월 둘째주 일요일". Choose
                    ' yields Nothing for an index outside its list, leaving that part blank.
                    str양음력 = Mid(dbReader("f_년월일"), 5, 2) & "월 " & _
                    Microsoft.VisualBasic.Choose(Val(dbReader("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") & _
                    Microsoft.VisualBasic.Choose(Val(dbReader("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")

                    strSolar_out = Mid(dbReader("f_년월일"), 5, 2) & "월 " & _
                    Microsoft.VisualBasic.Choose(Val(dbReader("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") & _
                    Microsoft.VisualBasic.Choose(Val(dbReader("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")

                End If

                ' Lunar records get " (음)" appended, and the others get a trailing space.
                str양음력 = str양음력 & " " & str년월

                ' "0" days shows nothing; "3" shows "3일전", and the after-notice column likewise
                ' shows "3일후".
                If Trim(dbReader("f_이전예고일")) = "0" Then
                    str이전예고 = ""
                Else
                    str이전예고 = Trim(dbReader("f_이전예고일")) & "일전"
                End If

                If Trim(dbReader("f_이후예고일")) = "0" Then
                    str이후예고 = ""
                Else
                    str이후예고 = Trim(dbReader("f_이후예고일")) & "일후"
                End If

                ' A null alarm, or a value of 9999 or more, leaves the alarm column blank.
                If Not IsDBNull(dbReader("f_알람예고일")) Then
                    If Val(dbReader("f_알람예고일")) < "9999" Then
                        str알람 = Trim(dbReader("f_알람예고일"))
                    Else
                        str알람 = ""
                    End If
                Else
                    str알람 = ""
                End If

                '카테고리에 대한 색지정여부 및 색확인 (삭제된 카테고리코드는 존재하지않으므로 false를 반환)
                str카테고리 = dbReader("f_카테고리")       '카테고리코드가 전달됨.
                str옵션 = "특기"
                strBackcolor_ID = " "
                strForecolor_ID = " "
                str검색선택 = " "
                bln카테고리존재 = fun카테고리조회(str카테고리, str옵션, strBackcolor_ID, strForecolor_ID, str검색선택)
                If str옵션 = "" Then str옵션 = "카테고리없음"


                ' The values follow the column order set in Grd특기사항초기화. The hidden columns 0, 7
                ' and 8 still carry data, and btn삭제 reads the id from column 0.
                Grd특기사항.Rows.Add(dbReader("f_id"), _
                                        dbReader("f_특기내용"), _
                                        str예고, _
                                        str양음력, _
                                        strSolar_out, _
                                        str옵션, _
                                        str이전예고, _
                                        str이후예고, _
                                        str알람)

                '강제 색지정
                rowStyle = New System.Windows.Forms.DataGridViewCellStyle
                '굵게지정
                Try
                    If Trim(dbReader("f_글자굵게")) = "1" Then
                        rowStyle.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                    End If
                Finally

                End Try

                '글자색 지정
                If IsDBNull(dbReader("f_글자색여부")) Then
                    str기존색여부 = "0"
                Else
                    str기존색여부 = Trim(dbReader("f_글자색여부"))
                End If


                ' When f_글자색여부 is "1" the record's own f_글자색 is used; otherwise the category's
                ' foreground is used. Both branches take the category back color, except for code
                ' "i0" or a back color ID of "-1".
                If str기존색여부 = "1" Then
                    rowStyle.ForeColor = Color.FromArgb(dbReader("f_글자색"))
                    If str카테고리 <> "i0" Then
                        If strBackcolor_ID <> "-1" Then
                            rowStyle.BackColor = Color.FromArgb(strBackcolor_ID)
                        End If
                    End If

                Else
                    rowStyle.ForeColor = Color.FromArgb(strForecolor_ID)
                    If str카테고리 <> "i0" Then
                        If strBackcolor_ID <> "-1" Then
                            rowStyle.BackColor = Color.FromArgb(strBackcolor_ID)
                        End If
                    End If

                End If

                ' The row just added is the last one, so the style is applied to it as its
                ' default.
                Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = rowStyle
                '단건처리후 곧바로 초기화하는 것이 바람직함.
                rowStyle = Nothing
            End While

            dbReader.Close()

            Dim i As Integer
            Grd특기사항.ResumeLayout()
            ' GetFirstRow returns -1 when nothing is selected, giving 0. With row 0 selected among
            ' 12 rows, the label reads "1 / 12".
            i = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
            Lbl건수.Text = "현위치/총건수  :  " & i & " / " & Grd특기사항.Rows.Count

        Catch ex As Exception
            ' Closes a reader left open when an exception stops the read loop partway.
            If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the rows before resetting the columns, so a reload replaces the grid instead of
    ''' appending to it. The column 4 header takes the last two digits of the base year, so 2024
    ''' gives "24년기준".
    ''' </summary>
    Private Sub Grd특기사항초기화()

        Dim str기준년도 As String

        Try
            Grd특기사항.Rows.Clear()

            ' Nine columns, matching the nine values passed to Rows.Add.
            Grd특기사항.ColumnCount = 9

            With Grd특기사항

                .EditMode = DataGridViewEditMode.EditOnEnter
                .Name = "Grd특기사항"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False

                .Columns(0).Name = "id"
                .Columns(1).Name = "특기사항 내용"
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).Name = "반복"
                .Columns(3).Name = "지정일"

                str기준년도 = Format(dtp기준년도.Value.Year, "0000")
                .Columns(4).Name = Mid(str기준년도, 3, 2) & "년기준"
                .Columns(5).Name = "카테고리"
                .Columns(6).Name = "예고"
                .Columns(7).Name = "+예고"
                .Columns(8).Name = "알람"

                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(0).Visible = False
                .Columns(7).Visible = False
                .Columns(8).Visible = False

                .Columns(1).Width = 220
                .Columns(2).Width = 50
                .Columns(3).Width = 120
                .Columns(4).Width = 60
                .Columns(5).Width = 90
                .Columns(6).Width = 100

                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                ' Multiple selection lets btn삭제 act on several rows at once.
                .MultiSelect = True
                .BackgroundColor = Color.White

                '각 Row의 색정보는 그리드가 로딩될때 지정됨.

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Gathers the indices of the selected rows, asks for confirmation, then stamps f_삭제여부 on each
    ''' one so it drops out of queries that require '0'. For example, with rows 1 and 4 selected,
    ''' int개수 is 2 and int행번호 becomes {1, 4}.
    ''' </summary>
    Private Sub btn삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn삭제.Click

        Dim int카운트 As Short
        Dim int개수 As Integer
        Dim int시작 As Integer
        Dim int종료 As Integer
        Dim str고유키 As String
        Dim retVal As Integer
        Dim str수정일 As String
        Dim str즉시실행문자열 As String
        Dim int행번호(1) As Integer
        Dim int지역카운트 As Short
        Dim int행번호카운트 As Short
        Dim strMsg As String
        Dim Answer As MsgBoxResult

        Try

            '선택되어진 행갯수를 센다.
            int개수 = Grd특기사항.Rows.GetRowCount(DataGridViewElementStates.Selected)

            If int개수 > 0 Then

                int시작 = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                int종료 = Grd특기사항.Rows.GetLastRow(DataGridViewElementStates.Selected)

                '배열크기 재정의
                ReDim int행번호(int개수 - 1)

                int지역카운트 = 0
                int행번호카운트 = -1
                '첫행부터 마지막행까지의 갯수만큼 실행 
                For int카운트 = int시작 To int시작 + int개수 - 1

                    If int지역카운트 = -1 Then Exit For

                    '선택되어진 다음행의 번호를 얻어오고 + 선택되어진 갯수
                    int행번호카운트 = Grd특기사항.Rows.GetNextRow(int행번호카운트, DataGridViewElementStates.Selected)
                    int행번호(int지역카운트) = int행번호카운트
                    int지역카운트 = int지역카운트 + 1

                Next

                strMsg = "선택하신 " & int개수 & "개의 특기사항을 휴지통에 버리겠습니까?"

                Answer = MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")

                If Answer = MsgBoxResult.Yes Then

                    If Not Db_Open_Plag Then Call DbOpen()     'MDB가 Open되지 않았으면 연결.

                    For int카운트 = 0 To int개수 - 1
                        str고유키 = Trim(Grd특기사항(0, int행번호(int카운트)).Value)
                        ' For example, 2024-03-15 09:05:07 gives "20240315090507". The stamp is
                        ' recomputed for each row, so rows deleted together can differ by a
                        ' second.
                        str수정일 = Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        ' Both sides of the comparison go through str, so the id is matched as
                        ' text.
                        str즉시실행문자열 = "Update T_Holiday set f_삭제여부 = '" & str수정일 & "'" & "where str(f_id) = '" & Str(str고유키) & "'"
                        retVal = db.ExecuteNonQuery(str즉시실행문자열)
                    Next

                Else
                    ' Answering No returns without reloading the grid.
                    Exit Sub
                End If


            End If

            '해당내용을 다시 읽어들임.
            Call Grd특기사항조회()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub
    Private Sub LstCategori_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstCategori.SelectedIndexChanged

        '해당내용을 다시 읽어들임.
        txtFind.Text = ""
        Call Grd특기사항조회()

    End Sub

    Private Sub Grd특기사항_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd특기사항.CellContentClick

    End Sub
    Private Sub Grd특기사항_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd특기사항.DoubleClick

        ' An empty grid opens the dialog in the same mode as btn추가, and a grid with rows opens it
        ' as btn수정 does.
        If Grd특기사항.Rows.Count.ToString = 0 Then
            frmHolidayadd.ShowDialog(Me, "특기관리", False)
        Else
            frmHolidayadd.ShowDialog(Me, "특기관리", True)
        End If

    End Sub
    Private Sub btn닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn닫기.Click
        'frmMain 을 리프레쉬
        Call HolidayRefresh()

    End Sub
    ''' <summary>
    ''' Refreshes frmMain's alarm list, then redraws the active MDI child according to its Name.
    ''' frmFind gets no action, and inactive children keep their earlier contents.
    ''' </summary>
    Private Sub HolidayRefresh()
        Dim frm As Form

        '일정조회폼을 refresh함.
        frmMain.grd오늘알람조회()

        frm = frmMain.ActiveMdiChild
        If frm.Name = "frmDaily" Then
            frmDaily.Grd특기사항조회()
        ElseIf frm.Name = "frmMonthly" Then
            frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
        ElseIf frm.Name = "frmWeekly" Then
            frmWeekly.Calender_build()
        ElseIf frm.Name = "frmFind" Then
        ElseIf frm.Name = "frmRecycle" Then
            frmRecycle.GrdRecycle조회()
        End If

    End Sub
    Private Sub btn인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn인쇄.Click
        ' Opens the print dialog modally, passing "특기" and today's date.
        frmPrint.ShowDialog(Me, "특기", Now.Date)
    End Sub
    Private Sub frmHoliday_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        bln폼완전실행 = True
    End Sub
    Private Sub frmHoliday_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If bln폼완전실행 = True Then
            ' After Shown, every resize saves the height under section fsched, key int특기폼높이, which
            ' Load reads back.
            WriteIni(IniFileName, "fsched", "int특기폼높이", Me.Height)
        End If
        '리스트박스와 그리드뷰의 높이조절
        LstCategori.Height = Me.Height - 110
        Grd특기사항.Height = LstCategori.Height
    End Sub

    Private Sub dtp기준년도_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp기준년도.ValueChanged
        ' Reloads because the column 4 header and the lunar date shown both depend on the base
        ' year.
        Grd특기사항조회()
    End Sub
    Private Sub Grd특기사항_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Grd특기사항.SelectionChanged
        Dim i As Integer
        ' Same counter as the one set at the end of Grd특기사항조회, updated as the selection moves.
        i = Grd특기사항.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
        Lbl건수.Text = "현위치/총건수  :  " & i & " / " & Grd특기사항.Rows.Count
    End Sub

    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFind.Click
        Call Grd특기사항조회()
    End Sub

    Private Sub txtFind_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFind.GotFocus
        txtFind.SelectAll()
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFind.TextChanged
        ' The yellow background stays while there is search text, which is exactly when Grd특기사항조회
        ' uses the search query.
        If Trim(txtFind.Text) = "" Then
            txtFind.BackColor = Color.White
        Else
            txtFind.BackColor = Color.Yellow
        End If
    End Sub
End Class
