' Fills the address-book grid with the result of a quick search: it resets the grid, picks a sort
' field from the leftmost visible grid column, builds one SQL query from the search combo and the
' one or two search boxes, and adds one grid row per matching T_Juso record. The grid column order
' is shared by three parts of the code: the sort-field Select Case, the Rows.Add argument list and
' the grid itself. Each record's group code is turned into a display name through a second query
' on T_Categori while the main reader is still open. Birthday and anniversary values are
' reformatted before display. The GrdSelectChangeStop flag is held True during each row insert,
' and the text in the first search box is selected at the end.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from txt검색, txt검색2, cmb검색 and the
    ''' current column layout of GrdJuso, and all output goes into GrdJuso.
    ''' </summary>
    Private Sub FastFind()

        ' i is the grid column index in the sort-field search. That loop sets it back to -1 to
        ' start over, so it must stay a signed type.
        Dim i As Short
        Dim Reader As OleDb.OleDbDataReader
        ' Reader2 is opened and closed once per row of Reader, so only one Reader2 is ever open at
        ' a time.
        Dim Reader2 As OleDb.OleDbDataReader

        Dim SortName As String
        ' t_Juso and t_Juso2 hold the display text for the birthday and anniversary columns of the
        ' current row.
        Dim t_Juso As String
        Dim t_Juso2 As String

        ' The grid is rebuilt before anything is read, so the DisplayIndex and Visible values
        ' checked below come from the layout these calls set up.
        GrdJuso초기화()
        GrdJuso칼럼순서조정()
        GrdJuso칼럼넓이와보이기()

        ' The database is opened only when the shared flag says it is not open yet, so repeated
        ' searches reuse the same connection.
        If Db_Open_Plag = False Then DbOpen()

        Dim iDisplayColumIndex As Short
        Dim iVisibled As Short
        Dim FindOrderField As String '주소록올리고
        Dim FindGroup As String      '대상그룹명
        ' f_성명 is the fallback sort field if the loop below ends without finding a visible column.
        FindOrderField = "f_성명"
        FindGroup = ""
        iDisplayColumIndex = 0
        iVisibled = 0

        '정렬필드 선정^
        '들어오는 인덱스 자리수는 0부터이고 보이기메소드는 1부터 조사하므로
        For i = 0 To 27
            ' The loop looks for the column whose DisplayIndex equals iVisibled, the display slot
            ' now being checked, starting with slot 0, the leftmost.
            iDisplayColumIndex = GrdJuso.Columns(i).DisplayIndex
            If iDisplayColumIndex = iVisibled Then
                ' A visible column in this slot ends the search. A hidden one moves the check one
                ' slot to the right, so the result is the leftmost visible column on screen, not
                ' the lowest column index.
                If GrdJuso.Columns(i).Visible = True Then
                    ' The case numbers follow the grid's own column indices, which are the same
                    ' positions used by the Rows.Add call below. Column 4 shows the group name but
                    ' sorts by the stored group code, and columns 12 and 13 sort by the raw stored
                    ' date strings rather than the formatted text.
                    Select Case i
                        Case 1
                            FindOrderField = "f_성명"
                        Case 2
                            FindOrderField = "f_휴대폰"
                        Case 3
                            FindOrderField = "f_회사명"
                        Case 4
                            FindOrderField = "f_그룹" '그룹코드순
                        Case 5
                            FindOrderField = "f_직책"
                        Case 6
                            FindOrderField = "f_부서"
                        Case 7
                            FindOrderField = "f_회사전화"
                        Case 8
                            FindOrderField = "f_자택전화"
                        Case 9
                            FindOrderField = "f_팩스"
                        Case 10
                            FindOrderField = "f_홈페이지"
                        Case 11
                            FindOrderField = "f_이메일"
                        Case 12
                            FindOrderField = "f_생일"
                        Case 13
                            FindOrderField = "f_기념일"
                        Case 14
                            FindOrderField = "f_회사우편"
                        Case 15
                            FindOrderField = "f_회사주소1"
                        Case 16
                            FindOrderField = "f_회사주소2"
                        Case 17
                            FindOrderField = "f_자택우편"
                        Case 18
                            FindOrderField = "f_자택주소1"
                        Case 19
                            FindOrderField = "f_자택주소2"
                        Case 20
                            FindOrderField = "f_사용자1"
                        Case 21
                            FindOrderField = "f_사용자2"
                        Case 22
                            FindOrderField = "f_사용자3"
                        Case 23
                            FindOrderField = "f_사용자4"
                        Case 24
                            FindOrderField = "f_사용자5"
                        Case 25
                            FindOrderField = "f_사용자6"
                        Case 26
                            FindOrderField = "f_라벨인쇄회사"
                        Case 27
                            FindOrderField = "f_라벨인쇄존칭"
                        ' Column 0 lands here, along with any index with no mapping. For example,
                        ' if column 0 sits leftmost and is visible, the result is sorted by name.
                        Case Else
                            FindOrderField = "f_성명"
                    End Select

                    ' Exit For keeps the first match. Without it a later column sharing the loop
                    ' could overwrite the choice.
                    Exit For

                Else
                    ' Example: if display slot 0 holds a hidden column, iVisibled becomes 1, and
                    ' the next pass finds the column with DisplayIndex 1, say column 2, which
                    ' gives f_휴대폰.
                    iVisibled = iVisibled + 1
                    ' Setting i to -1 makes Next raise it to 0, so every column is scanned again
                    ' for the next display slot.
                    i = -1
                End If
            End If
        Next

        '주소록 데이터 조회
        SortName = " order by " & FindOrderField & ""

        Dim sFind As String
        Dim sFind2 As String
        ' Both search terms are trimmed, and every single quote is doubled so the text stays
        ' inside the quoted SQL literal. For example, O'Neil becomes O''Neil.
        sFind = Replace(Trim(txt검색.Text), "'", "''")
        sFind2 = Replace(Trim(txt검색2.Text), "'", "''")

        ' Index 0 searches every text field. Indexes 1 to 24 each search one field, or both lines
        ' of an address. Any other index lists every undeleted record. Each branch keeps only rows
        ' where f_삭제여부 is '0'.
        If cmb검색.SelectedIndex = 0 Then
            ' The empty test reads the untrimmed second box. A box holding only spaces therefore
            ' takes the two-term branch with an empty sFind2, and like '%%' then matches any
            ' non-null value.
            If txt검색2.Text = "" Then
                ' The two parenthesized groups are joined by AND, so every search term must appear
                ' in at least one of the listed fields, not necessarily the same field.
                Reader = db.ExecuteReader("Select * from T_Juso where (f_성명 like '%" & sFind & "%' or f_회사명 like '%" & sFind & "%' or f_그룹 like '%" & sFind & "%' or f_직책 like '%" & sFind & "%' or f_부서 like '%" & sFind & "%' or f_회사전화 like '%" & sFind & "%' or f_자택전화 like '%" & sFind & "%' or f_휴대폰 like '%" & sFind & "%' or f_팩스 like '%" & sFind & "%' or f_홈페이지 like '%" & sFind & "%' or f_이메일 like '%" & sFind & "%' or f_생일 like '%" & sFind & "%' or f_기념일 like '%" & sFind & "%' or f_회사우편 like '%" & sFind & "%' or f_회사주소1 like '%" & sFind & "%' or f_회사주소2 like '%" & sFind & "%' or f_자택우편 like '%" & sFind & "%' or f_자택주소1 like '%" & sFind & "%' or f_자택주소2 like '%" & sFind & "%' or f_메모 like '%" & sFind & "%' or f_사용자1 like '%" & sFind & "%' or f_사용자2 like '%" & sFind & "%' or f_사용자3 like '%" & sFind & "%' or f_사용자4 like '%" & sFind & "%' or f_사용자5 like '%" & sFind & "%' or f_사용자6 like '%" & sFind & "%') and (f_삭제여부 = '0')" & SortName)
            Else
                ' With two terms, each term must appear somewhere among the fields, possibly in
                ' different fields. For example, a record with a name containing the first term
                ' and an email containing the second term matches.
                Reader = db.ExecuteReader("Select * from T_Juso where (f_성명 like '%" & sFind & "%' or f_회사명 like '%" & sFind & "%' or f_그룹 like '%" & sFind & "%' or f_직책 like '%" & sFind & "%' or f_부서 like '%" & sFind & "%' or f_회사전화 like '%" & sFind & "%' or f_자택전화 like '%" & sFind & "%' or f_휴대폰 like '%" & sFind & "%' or f_팩스 like '%" & sFind & "%' or f_홈페이지 like '%" & sFind & "%' or f_이메일 like '%" & sFind & "%' or f_생일 like '%" & sFind & "%' or f_기념일 like '%" & sFind & "%' or f_회사우편 like '%" & sFind & "%' or f_회사주소1 like '%" & sFind & "%' or f_회사주소2 like '%" & sFind & "%' or f_자택우편 like '%" & sFind & "%' or f_자택주소1 like '%" & sFind & "%' or f_자택주소2 like '%" & sFind & "%' or f_메모 like '%" & sFind & "%' or f_사용자1 like '%" & sFind & "%' or f_사용자2 like '%" & sFind & "%' or f_사용자3 like '%" & sFind & "%' or f_사용자4 like '%" & sFind & "%' or f_사용자5 like '%" & sFind & "%' or f_사용자6 like '%" & sFind & "%') and (f_성명 like '%" & sFind2 & "%' or f_회사명 like '%" & sFind2 & "%' or f_그룹 like '%" & sFind2 & "%' or f_직책 like '%" & sFind2 & "%' or f_부서 like '%" & sFind2 & "%' or f_회사전화 like '%" & sFind2 & "%' or f_자택전화 like '%" & sFind2 & "%' or f_휴대폰 like '%" & sFind2 & "%' or f_팩스 like '%" & sFind2 & "%' or f_홈페이지 like '%" & sFind2 & "%' or f_이메일 like '%" & sFind2 & "%' or f_생일 like '%" & sFind2 & "%' or f_기념일 like '%" & sFind2 & "%' or f_회사우편 like '%" & sFind2 & "%' or f_회사주소1 like '%" & sFind2 & "%' or f_회사주소2 like '%" & sFind2 & "%' or f_자택우편 like '%" & sFind2 & "%' or f_자택주소1 like '%" & sFind2 & "%' or f_자택주소2 like '%" & sFind2 & "%' or f_메모 like '%" & sFind2 & "%' or f_사용자1 like '%" & sFind2 & "%' or f_사용자2 like '%" & sFind2 & "%' or f_사용자3 like '%" & sFind2 & "%' or f_사용자4 like '%" & sFind2 & "%' or f_사용자5 like '%" & sFind2 & "%' or f_사용자6 like '%" & sFind2 & "%') and (f_삭제여부 = '0')" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 1 Then '이름
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_성명 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                ' In the single-field branches, both terms must appear in that one field in any
                ' order. For example, terms "kim" and "min" both match "kim minsu".
                Reader = db.ExecuteReader("Select * from T_Juso where f_성명 like '%" & sFind & "%' and f_성명 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If

        ElseIf cmb검색.SelectedIndex = 2 Then '회사명
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_회사명 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_회사명 like '%" & sFind & "%' and f_회사명 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 3 Then '그룹
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_그룹 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_그룹 like '%" & sFind & "%' and f_그룹 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 4 Then '직책
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_직책 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_직책 like '%" & sFind & "%' and f_직책 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 5 Then '부서
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_부서 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_부서 like '%" & sFind & "%' and f_부서 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 6 Then '회사전화
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_회사전화 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_회사전화 like '%" & sFind & "%' and f_회사전화 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 7 Then '자택전화
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_자택전화 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_자택전화 like '%" & sFind & "%' and f_자택전화 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 8 Then '휴대폰
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_휴대폰 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_휴대폰 like '%" & sFind & "%' and f_휴대폰 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If

        ElseIf cmb검색.SelectedIndex = 9 Then '팩스
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_팩스 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_팩스 like '%" & sFind & "%' and f_팩스 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 10 Then '홈페이지
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_홈페이지 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_홈페이지 like '%" & sFind & "%' and f_홈페이지 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If

        ElseIf cmb검색.SelectedIndex = 11 Then '이메일
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_이메일 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_이메일 like '%" & sFind & "%' and f_이메일 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If

        ElseIf cmb검색.SelectedIndex = 12 Then '생일
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_생일 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_생일 like '%" & sFind & "%' and f_생일 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 13 Then '기념일
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_기념일 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_기념일 like '%" & sFind & "%' and f_기념일 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 14 Then '회사우편
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_회사우편 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_회사우편 like '%" & sFind & "%' and f_회사우편 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 15 Then '회사주소
            If txt검색2.Text = "" Then
                ' The address choice tests both address lines, so a term found in either line is
                ' enough.
                Reader = db.ExecuteReader("Select * from T_Juso where (f_회사주소1 like '%" & sFind & "%' or f_회사주소2 like '%" & sFind & "%') and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where (f_회사주소1 like '%" & sFind & "%' or f_회사주소2 like '%" & sFind & "%') and (f_회사주소1 like '%" & sFind2 & "%' or f_회사주소2 like '%" & sFind2 & "%') and (f_삭제여부 = '0')" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 16 Then '자택우편
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_자택우편 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_자택우편 like '%" & sFind & "%' and f_자택우편 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 17 Then '자택주소
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where (f_자택주소1 like '%" & sFind & "%' or f_자택주소2 like '%" & sFind & "%') and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where (f_자택주소1 like '%" & sFind & "%' or f_자택주소2 like '%" & sFind & "%') and (f_자택주소1 like '%" & sFind2 & "%' or f_자택주소2 like '%" & sFind2 & "%') and (f_삭제여부 = '0')" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 18 Then '메모
            If txt검색2.Text = "" Then
                ' The memo field can be searched but is not put into the grid, so a memo match
                ' shows a row without the text that matched.
                Reader = db.ExecuteReader("Select * from T_Juso where f_메모 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_메모 like '%" & sFind & "%' and f_메모 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If

        ElseIf cmb검색.SelectedIndex = 19 Then '사용자1
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자1 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자1 like '%" & sFind & "%' and f_사용자1 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 20 Then '사용자2
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자2 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자2 like '%" & sFind & "%' and f_사용자2 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If

        ElseIf cmb검색.SelectedIndex = 21 Then '사용자3
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자3 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자3 like '%" & sFind & "%' and f_사용자3 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 22 Then '사용자4
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자4 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자4 like '%" & sFind & "%' and f_사용자4 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 23 Then '사용자5
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자5 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자5 like '%" & sFind & "%' and f_사용자5 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        ElseIf cmb검색.SelectedIndex = 24 Then '사용자6
            If txt검색2.Text = "" Then
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자6 like '%" & sFind & "%' and f_삭제여부 = '0'" & SortName)
            Else
                Reader = db.ExecuteReader("Select * from T_Juso where f_사용자6 like '%" & sFind & "%' and f_사용자6 like '%" & sFind2 & "%' and f_삭제여부 = '0'" & SortName)
            End If
        Else
            ' This fallback query has no SortName, so rows arrive in whatever order the database
            ' returns them, not in the grid's leftmost-column order.
            Reader = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0'")
        End If

        While Reader.Read
            ' FindGroup is reset for each row, so a group code with no category entry shows as
            ' blank rather than as the previous row's group name.
            FindGroup = ""
            ' The group code of the current record is looked up among the categories whose f_소속 is
            ' 주소록. The name of the first matching category becomes the displayed group.
            Reader2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '" + "주소록" + "' and f_코드 = '" + Reader("f_그룹") + "'")
            If Reader2.Read Then
                FindGroup = Reader2("f_이름")
            End If
            ' Reader2 is closed before the next Reader.Read, which keeps only one lookup reader
            ' open per row.
            Reader2.Close()

            ' A blank date, after trimming, shows as an empty cell.
            If Trim(Reader("f_생일")) = "" Then
                t_Juso = ""
            Else
                ' The stored value is read as eight characters, with the year, month and day in
                ' that order. For example, 19850312 becomes 1985.03.12, and 1985.03.12(-) when the
                ' 음력 flag is not 0. A shorter value yields empty parts, such as 1985.. for 1985.
                t_Juso = Mid(Reader("f_생일"), 1, 4) & "." & Mid(Reader("f_생일"), 5, 2) & "." & Mid(Reader("f_생일"), 7, 2) & IIf(Reader("f_생일음력") = 0, "", "(-)")
            End If
            If Trim(Reader("f_기념일")) = "" Then
                t_Juso2 = ""
            Else
                ' The anniversary gets the same year.month.day layout, and the same (-) suffix
                ' when its own 음력 flag is not 0.
                t_Juso2 = Mid(Reader("f_기념일"), 1, 4) & "." & Mid(Reader("f_기념일"), 5, 2) & "." & Mid(Reader("f_기념일"), 7, 2) & IIf(Reader("f_기념일음력") = 0, "", "(-)")
            End If

            ' The form-level flag is True only while a row is being added, so any code that reads
            ' it during Rows.Add sees True.
            GrdSelectChangeStop = True
            ' The values are passed by position and must stay in grid column order 0 through 25,
            ' the same order the sort-field Select Case maps. The group column gets the looked-up
            ' name instead of the raw code, and columns 26 and 27 are left for the grid to fill.
            GrdJuso.Rows.Add(Reader("f_id") _
                          , Reader("f_성명") _
                          , Reader("f_휴대폰") _
                          , Reader("f_회사명") _
                          , FindGroup _
                          , Reader("f_직책") _
                          , Reader("f_부서") _
                          , Reader("f_회사전화") _
                          , Reader("f_자택전화") _
                          , Reader("f_팩스") _
                          , Reader("f_홈페이지") _
                          , Reader("f_이메일") _
                          , t_Juso _
                          , t_Juso2 _
                          , Reader("f_회사우편") _
                          , Reader("f_회사주소1") _
                          , Reader("f_회사주소2") _
                          , Reader("f_자택우편") _
                          , Reader("f_자택주소1") _
                          , Reader("f_자택주소2") _
                          , Reader("f_사용자1") _
                          , Reader("f_사용자2") _
                          , Reader("f_사용자3") _
                          , Reader("f_사용자4") _
                          , Reader("f_사용자5") _
                          , Reader("f_사용자6"))
            ' The flag is cleared after each insert, so it is False again by the time the next
            ' record is read.
            GrdSelectChangeStop = False
        End While
        ' Reader is closed only after every row has been added, and after its per-row Reader2
        ' lookups have all been closed.
        Reader.Close()

        '주소록 데이터 조회 종료^

        Grd검색후본문조회()
        ' Selecting the first box's text after the grid is refreshed lets the next typed query
        ' replace the old one directly.
        txt검색.SelectAll()

    End Sub

End Class
