' Searches the address-book table T_Juso using this form's text boxes, an optional category and
' optional birthday and anniversary date ranges, then adds the matching rows to
' frmJusoMain.GrdJuso. The selected category name is first turned into a code from T_Categori, and
' the main grid is prepared. The four date pickers become yyyyMMdd keys, and one query is chosen
' from the category selection, the two date checkboxes and the month-day checkbox. Each result row
' then gets its category name looked up and its dates reformatted before it is appended to the
' grid. All steps share the db connection, the Db_Open_Plag flag and frmJusoMain's controls, and
' rs must stay open until the read loop ends.
Imports System.Data.OleDb

Partial Public Class frmJusoFind
    Inherits Form

    ''' <summary>
    ''' Prepares user text for a single-quoted SQL literal by doubling each apostrophe and dropping
    ''' surrounding spaces, so "O'Neil " becomes "O''Neil". Every text box in the queries below goes
    ''' through this helper except the memo box, which repeats the same Replace and Trim inline with
    ''' the same result.
    ''' </summary>
    Private Function EscapeFindText(ByVal value As String) As String
        Return Trim(Replace(value, "'", "''"))
    End Function

    ''' <summary>
    ''' Builds one SELECT on T_Juso from the current state of this form and appends every returned
    ''' row to frmJusoMain.GrdJuso. cmb그룹 must have a selection, and index 0 means no category
    ''' filter. The four pickers are read even when their checkboxes are off, but their values reach
    ''' the SQL only in branches that filter on dates.
    ''' </summary>
    Public Sub Find양력일자검색()
        ' Holds the category name shown in the grid. The loop sets it again for every row, so one
        ' row's name never carries over to the next.
        Dim Find주소록이름 As String = ""
        ' Only the branches with a selected category read this code. With index 0 it is set to an
        ' empty string that no query uses.
        Dim Find주소록코드 As String
        ' The shared connection is opened only when the flag says it is not open, so repeated
        ' searches reuse the same db object.
        If Db_Open_Plag = False Then
            DbOpen()
        End If
        ' rs starts as a reader that is closed at once. Every later path assigns it again before
        ' any Read.
        Dim rs As OleDbDataReader = db.ExecuteReader("Select f_코드 from T_Categori")
        rs.Close()
        Dim rsNaeyong As OleDbDataReader

        Dim dt생일s, dt생일e, dt기념일s, dt기념일e As String
        ' Copies the chosen index to the main form's group combo so both forms show the same
        ' selection. This only lines up when both combos list the same items in the same order,
        ' because only the index is passed.
        frmJusoMain.Cmb조회그룹.SelectedIndex = cmb그룹.SelectedIndex
        ' Index 0 acts as "all categories": none of the index-0 query branches below has an f_그룹
        ' condition.
        If cmb그룹.SelectedIndex = 0 Then
            Find주소록코드 = ""
        Else
            ' The code is found by display name among T_Categori rows whose f_소속 is '주소록'. The
            ' name is escaped because it is placed inside a quoted literal.
            rs = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & EscapeFindText(cmb그룹.Text) & "'")
            ' If several categories share this name, only the code from the first returned row is
            ' used.
            If rs.Read Then
                Find주소록코드 = rs!f_코드
            Else
                ' When the name is not found, a fixed code is used instead of an empty string, so
                ' the later f_그룹 = '...' test compares against that literal. An empty code would
                ' match rows whose f_그룹 is empty.
                Find주소록코드 = "ioioio"
            End If

            ' The lookup reader is closed before rs is assigned to the search query.
            rs.Close()
        End If

        ' These three frmJusoMain calls prepare GrdJuso before any row is added. The loop below
        ' only appends rows, so any clearing of earlier results has to happen here.
        frmJusoMain.GrdJuso초기화()
        frmJusoMain.GrdJuso칼럼순서조정()
        frmJusoMain.GrdJuso칼럼넓이와보이기()

        If Db_Open_Plag = False Then
            DbOpen()
        End If


        ' Each picker becomes an eight-character yyyyMMdd string, so 5 March 2024 gives "2024" &
        ' "03" & "05" = "20240305". Format's zero padding gives every key the same width, which is
        ' what lets the queries compare dates as text.
        dt생일s = CStr(dtp생일1.Value.Year) & Format(dtp생일1.Value.Month, "00") & Format(dtp생일1.Value.Day, "00")
        ' This is the inclusive upper bound. The queries test it with <=, so a row dated exactly
        ' on the end day is included.
        dt생일e = CStr(dtp생일2.Value.Year) & Format(dtp생일2.Value.Month, "00") & Format(dtp생일2.Value.Day, "00")
        ' The anniversary bounds come from their own pair of pickers and are independent of the
        ' birthday range.
        dt기념일s = CStr(dtp기념일1.Value.Year) & Format(dtp기념일1.Value.Month, "00") & Format(dtp기념일1.Value.Day, "00")
        ' Mid(key, 5, 4) later takes the MMdd part of these keys, so "20240305" gives "0305".
        dt기념일e = CStr(dtp기념일2.Value.Year) & Format(dtp기념일2.Value.Month, "00") & Format(dtp기념일2.Value.Day, "00")

        ' The eight branches cover each combination of category chosen or not and the two date
        ' checkboxes, so rs gets a search reader before the loop. Within a branch, chk월일 chooses
        ' month-day or full-date comparison. When both boxes are checked, the two ranges are
        ' joined with AND, so a row must fall inside both.
        If cmb그룹.SelectedIndex = 0 And chk생일.Checked = True And chk기념일.Checked = True Then
            ' Month-day mode ignores the year by comparing stored characters 5 to 8 with the
            ' pickers' MMdd. A range of 0301 to 0331 matches a stored 19850315 ("0315") from any
            ' year. The comparison is plain text, so a start later than the end, such as 1201 to
            ' 0131, matches no row.
            If chk월일.Checked Then
                ' The phone box is tested against four phone columns inside parentheses. A match
                ' in any one of them is enough, and the parentheses keep that OR from overriding
                ' the surrounding ANDs. Each address box is tested against both address lines with
                ' OR, so either line may contain the text. Trim(Str(0)) gives "0", because Str
                ' adds a leading space for non-negative numbers. As a result, only entries whose
                ' lunar flag is 0 are matched when a date range is applied. f_삭제여부 = '0' limits
                ' every query to rows with that flag.
                rs = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and mid(f_생일,5,4) >= '" & Mid(dt생일s, 5, 4) & "' and mid(f_생일,5,4) <= '" & Mid(dt생일e, 5, 4) & "' and mid(f_기념일,5,4) >= '" & Mid(dt기념일s, 5, 4) & "' and mid(f_기념일,5,4) <= '" & Mid(dt기념일e, 5, 4) & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            Else
                ' Full-date mode compares the whole stored yyyyMMdd text. Both sides are
                ' fixed-width digits, so text order equals calendar order for four-digit years,
                ' and "20240305" falls between "20240301" and "20240331". Both date ranges and
                ' both lunar-flag conditions must hold.
                rs = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and f_생일 >= '" & dt생일s & "' and f_생일 <= '" & dt생일e & "' and f_기념일 >= '" & dt기념일s & "' and f_기념일 <= '" & dt기념일e & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            End If
        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = True And chk기념일.Checked = False Then
            ' Birthday only, across all categories: only f_생일 is bounded and only f_생일음력 must be
            ' '0'. f_기념일 is not tested, so rows with any anniversary value, lunar ones included,
            ' can match.
            If chk월일.Checked Then
                ' Only MMdd is compared here. Pickers of 1990-05-01 and 2000-05-31 give '0501' to
                ' '0531', so the different years have no effect.
                rs = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and mid(f_생일,5,4) >= '" & Mid(dt생일s, 5, 4) & "' and mid(f_생일,5,4) <= '" & Mid(dt생일e, 5, 4) & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            Else
                ' Full-date birthday range, where the picker years matter: bounds of 20000101 to
                ' 20001231 return only birthdays stored in 2000.
                rs = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and f_생일 >= '" & dt생일s & "' and f_생일 <= '" & dt생일e & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            End If

        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = False And chk기념일.Checked = False Then
            ' No category and no date filter, so only the text boxes and the f_삭제여부 flag restrict
            ' rows. With no lunar-flag condition, entries with lunar dates are returned too. With
            ' every box empty, each pattern is '%%', which leaves a column unconstrained as long
            ' as its value is not null.
            rs = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                  "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                  " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                  "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                  "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & "%') and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")

        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = False And chk기념일.Checked = False Then
            ' Same text-only filter, limited to one category by exact f_그룹 equality with the code
            ' resolved earlier. When the name lookup failed, that code is the fixed fallback.
            rs = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Find주소록코드 & "' and f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                  "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                  " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                  "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                  "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & "%') and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")

        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = True And chk기념일.Checked = True Then
            ' Category plus both ranges: the f_그룹 condition comes first, followed by the same date
            ' and lunar conditions used when no category is selected.
            If chk월일.Checked Then
                ' Both MMdd ranges apply together, so a row needs a birthday and an anniversary
                ' that each fall in their own month-day window, within the chosen category.
                rs = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Find주소록코드 & "' and f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and mid(f_생일,5,4) >= '" & Mid(dt생일s, 5, 4) & "' and mid(f_생일,5,4) <= '" & Mid(dt생일e, 5, 4) & "' and mid(f_기념일,5,4) >= '" & Mid(dt기념일s, 5, 4) & "' and mid(f_기념일,5,4) <= '" & Mid(dt기념일e, 5, 4) & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            Else
                ' Full-date version of the category-plus-both-ranges search, where each stored key
                ' must lie between its own pair of yyyyMMdd bounds.
                rs = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Find주소록코드 & "' and f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and f_생일 >= '" & dt생일s & "' and f_생일 <= '" & dt생일e & "' and f_기념일 >= '" & dt기념일s & "' and f_기념일 <= '" & dt기념일e & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            End If

        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = False And chk기념일.Checked = True Then
            ' Category and anniversary only: f_생일 and f_생일음력 are left out, so birthday values do
            ' not affect the result.
            If chk월일.Checked Then
                ' Month-day anniversary range inside one category. Bounds of 0101 to 0107 match
                ' any stored anniversary whose characters 5 to 8 fall in that text range.
                rs = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Find주소록코드 & "' and f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and mid(f_기념일,5,4) >= '" & Mid(dt기념일s, 5, 4) & "' and mid(f_기념일,5,4) <= '" & Mid(dt기념일e, 5, 4) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            Else
                ' Full-date anniversary range inside one category, with only f_기념일음력 required to
                ' be '0'.
                rs = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Find주소록코드 & "' and f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and f_기념일 >= '" & dt기념일s & "' and f_기념일 <= '" & dt기념일e & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            End If

        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = True And chk기념일.Checked = False Then
            ' Category and birthday only, matching the all-categories birthday branch with the
            ' f_그룹 condition added in front.
            If chk월일.Checked Then
                ' Month-day birthday window inside one category. Anniversary columns are not
                ' tested.
                rs = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Find주소록코드 & "' and f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and mid(f_생일,5,4) >= '" & Mid(dt생일s, 5, 4) & "' and mid(f_생일,5,4) <= '" & Mid(dt생일e, 5, 4) & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            Else
                ' Full-date birthday range inside one category, so the picker years limit the
                ' result.
                rs = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Find주소록코드 & "' and f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and f_생일 >= '" & dt생일s & "' and f_생일 <= '" & dt생일e & "' and trim(f_생일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            End If

        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = False And chk기념일.Checked = True Then

            ' Anniversary only across all categories. This last branch completes the eight
            ' combinations, so no path reaches the loop without a new rs.
            If chk월일.Checked Then
                ' Month-day anniversary window with no f_그룹 condition, so rows from every category
                ' are considered.
                rs = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and mid(f_기념일,5,4) >= '" & Mid(dt기념일s, 5, 4) & "' and mid(f_기념일,5,4) <= '" & Mid(dt기념일e, 5, 4) & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            Else
                ' Full-date anniversary range with no category condition. Birthday columns are not
                ' tested.
                rs = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & EscapeFindText(txt성명.Text) & "%' and f_직책 like '%" & EscapeFindText(txt직책.Text) & "%' and f_부서 like '%" & EscapeFindText(txt부서.Text) & "%' and f_회사명 like '%" & EscapeFindText(txt회사명.Text) & _
                                      "%' and (f_회사전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_자택전화 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_휴대폰 like '%" & EscapeFindText(txt통합전화.Text) & "%' or f_팩스 like '%" & EscapeFindText(txt통합전화.Text) & "%')" & _
                                      " and f_홈페이지 like '%" & EscapeFindText(txt홈페이지.Text) & "%' and f_이메일 like '%" & EscapeFindText(txt이메일.Text) & "%' and f_사용자1 like '%" & EscapeFindText(txt사용자1.Text) & "%' and f_사용자2 like '%" & EscapeFindText(txt사용자2.Text) & "%' and f_사용자3 like '%" & EscapeFindText(txt사용자3.Text) & _
                                      "%' and f_사용자4 like '%" & EscapeFindText(txt사용자4.Text) & "%' and f_사용자5 like '%" & EscapeFindText(txt사용자5.Text) & "%' and f_사용자6 like '%" & EscapeFindText(txt사용자6.Text) & "%' and (f_회사주소1 like '%" & EscapeFindText(txt회사주소.Text) & "%' or f_회사주소2 like '%" & EscapeFindText(txt회사주소.Text) & _
                                      "%') and f_회사우편 like '%" & EscapeFindText(txt회사우편.Text) & "%' and (f_자택주소1 like '%" & EscapeFindText(txt자택주소.Text) & "%' or f_자택주소2 like '%" & EscapeFindText(txt자택주소.Text) & _
                                      "%') and f_기념일 >= '" & dt기념일s & "' and f_기념일 <= '" & dt기념일e & "' and trim(f_기념일음력) = '" & Trim(Str(0)) & "' and f_자택우편 like '%" & EscapeFindText(txt자택우편.Text) & "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & "%' and f_삭제여부 = '0'")
            End If
        End If


        ' For each matching row, the group name is looked up while rs is still open and being
        ' read. If a lookup finds nothing, the name is left empty.
        Do While rs.Read = True
            ' The nested lookup goes through ExecuteReader2 while rs stays open. One extra query
            ' runs for each returned row, keyed by that row's f_그룹 text.
            rsNaeyong = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" & rs!f_그룹 & "'")

            ' If several categories share the code, only the first returned name is used.
            If rsNaeyong.Read Then
                Find주소록이름 = rsNaeyong!f_이름
            Else
                Find주소록이름 = ""
            End If
            ' Closed on every pass, so each row's lookup opens a fresh reader.
            rsNaeyong.Close()

            ' Display strings for the two date columns, built again for each row.
            Dim tempArray생일, tempArray기념일 As String

            ' A blank stored date stays blank in the grid. Formatting "" with the Mid calls below
            ' would produce "..".
            If Trim(rs!f_생일) = "" Then
                tempArray생일 = ""
            Else
                ' Turns yyyyMMdd into yyyy.MM.dd and adds "(-)" when the lunar flag is not 0. A
                ' stored "19850315" with flag 1 shows as "1985.03.15(-)", and with flag 0 as
                ' "1985.03.15". A column filtered by a date range shows no "(-)", because those
                ' branches require its flag to be '0'.
                tempArray생일 = Mid(rs!f_생일, 1, 4) & "." & Mid(rs!f_생일, 5, 2) & "." & Mid(rs!f_생일, 7, 2) & IIf(rs!f_생일음력 = 0, "", "(-)")
            End If
            If Trim(rs!f_기념일) = "" Then
                tempArray기념일 = ""
            Else
                ' The anniversary is formatted the same way, using its own lunar flag.
                tempArray기념일 = Mid(rs!f_기념일, 1, 4) & "." & Mid(rs!f_기념일, 5, 2) & "." & Mid(rs!f_기념일, 7, 2) & IIf(rs!f_기념일음력 = 0, "", "(-)")
            End If

            ' GrdSelectChangeStop is set just before Rows.Add and cleared right after, so
            ' frmJusoMain sees it set only while this row is being inserted.
            frmJusoMain.GrdSelectChangeStop = True

            ' Rows.Add places these 26 values into cells by position, so this order has to match
            ' GrdJuso's column order. The looked-up category name goes fifth, and the formatted
            ' date strings go 13th and 14th instead of the raw fields.
            frmJusoMain.GrdJuso.Rows.Add(rs!f_id, rs!f_성명, rs!f_휴대폰, rs!f_회사명, Find주소록이름, rs!f_직책, rs!f_부서, rs!f_회사전화, rs!f_자택전화, rs!f_팩스, rs!f_홈페이지, rs!f_이메일, tempArray생일, tempArray기념일, _
                    rs!f_회사우편, rs!f_회사주소1, rs!f_회사주소2, rs!f_자택우편, rs!f_자택주소1, rs!f_자택주소2, rs!f_사용자1, rs!f_사용자2, rs!f_사용자3, rs!f_사용자4, rs!f_사용자5, rs!f_사용자6)

            ' Cleared before the next Read, so the flag is not left set after the last row.
            frmJusoMain.GrdSelectChangeStop = False
        Loop
        ' The search reader is closed only after Read returns False. If no row matched, the loop
        ' body never runs and the grid keeps whatever the preparation calls left.
        rs.Close()
    End Sub
End Class
