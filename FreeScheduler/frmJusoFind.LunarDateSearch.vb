' Searches the address-book table T_Juso for contacts whose birthday, anniversary, or both are
' flagged lunar and fall in the date ranges picked on the form, and appends each match to
' frmJusoMain.GrdJuso. The picker dates are first checked against the year range of
' KoreanLunisolarCalendar, passed through fun양음변환 and packed into eight-digit yyyyMMdd strings. In
' month-day mode these are further split into one or two MMdd ranges, so a range that crosses New
' Year still works. The chosen group name becomes a category code from T_Categori, and one of
' several near-identical SQL strings is picked by group choice and by which date boxes are
' checked. Each returned row then has its group code looked up again in T_Categori and its dates
' reformatted for display. The whole method relies on the shared db object, kept open through the
' Db_Open_Plag flag and DbOpen.
Option Explicit On

Partial Public Class frmJusoFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; every input comes from the form's controls: cmb그룹,
    ''' chk생일, chk기념일, chk월일, the four date pickers and the text boxes. Any checked date whose year
    ''' is out of range stops the method with a message box before a contact query runs, so the grid
    ''' is left exactly as it was. Otherwise the results are appended row by row to the grid on
    ''' frmJusoMain.
    ''' </summary>
    Sub Find음력일자검색()
        ' The birthday range bounds, filled in only when chk생일 is checked, as eight-character
        ' yyyyMMdd strings. The full-date birthday queries compare f_생일 directly against them, and
        ' the month-day split below takes their last four characters.
        Dim StartDate As String = ""
        Dim FinishDate As String = ""
        ' Category code of the chosen group. It stays empty when the all-groups entry is selected,
        ' and only the group-filtered queries put it into their f_그룹 = '...' test.
        Dim Start그룹 As String = ""
        ' Anniversary counterparts of StartDate and FinishDate. They are filled only when chk기념일
        ' is checked and are read only by the queries that test f_기념일.
        Dim Start기념일, Finish기념일 As String
        ' Two MMdd ranges for the month-day birthday search. A row qualifies when its month-day
        ' lies in 생일1..생일2 or in 생일3..생일4. When the picked range does not cross New Year, both
        ' pairs hold the same range, so the second test repeats the first. With chk월일 unchecked
        ' they stay empty and no query reads them.
        Dim 생일1, 생일2, 생일3, 생일4 As String
        ' The same two-range pair for anniversaries, built in the same way from Start기념일 and
        ' Finish기념일.
        Dim 기념1, 기념2, 기념3, 기념4 As String
        생일1 = ""
        생일2 = ""
        생일3 = ""
        생일4 = ""
        Start기념일 = ""
        Finish기념일 = ""
        기념1 = ""
        기념2 = ""
        기념3 = ""
        기념4 = ""

        ' Only the years of MinSupportedDateTime and MaxSupportedDateTime are read from this
        ' object, to bound the picker years accepted below. No date conversion goes through it
        ' here; conversion is left to fun양음변환.
        Dim oKorCal As New Globalization.KoreanLunisolarCalendar
        Dim 음력 As Boolean
        ' Scratch values shared by all four picker blocks. Each block sets Year, Month and Day
        ' before calling fun양음변환 and formatting, so no value leaks from one picker into the next.
        Dim Month, Day As Integer
        Dim Year As Integer
        ' Main reader. It is reassigned several times: for the category list, for the group-code
        ' lookup, and finally for the contact query that the loop at the end walks. Each earlier
        ' use is closed before the next assignment.
        Dim mrd As System.Data.OleDb.OleDbDataReader
        ' Display name of the current row's group. It is reset for every row from the T_Categori
        ' lookup, and set to an empty string when no category matches.
        Dim 그룹 As String = ""
        ' Inner reader for the per-row category lookup. It is opened and closed once per contact
        ' inside the result loop, while mrd stays open.
        Dim mrd2 As System.Data.OleDb.OleDbDataReader
        ' Birthday and anniversary text shown in the grid, rebuilt for every row: yyyy.MM.dd with
        ' "(-)" appended when the row's lunar flag is not 0, or empty when the stored date is
        ' blank.
        Dim 생일월일 As String = ""
        Dim 기념월일 As String = ""

        ' The db object is used immediately after this, so the connection is opened here if the
        ' shared flag says it is not open yet.
        If Db_Open_Plag = False Then
            Call DbOpen()
        End If
        mrd = db.ExecuteReader("Select f_코드 from T_Categori")
        mrd.Close()

        '예) 문자열 "0900" 값을  숫자형 900 으로 변환시키기 위해 사전 체크...
        If chk생일.Checked = True Then
            ' Both comparisons are strict, so a picker set in the calendar's first or last
            ' supported year is rejected along with years outside that span. VB's And does not
            ' short-circuit, so both bounds are evaluated every time. A failure on any one of the
            ' checked pickers aborts the whole search, not just that date.
            If dtp생일1.Value.Year > CDbl(oKorCal.MinSupportedDateTime.Year.ToString) And dtp생일1.Value.Year < CDbl(oKorCal.MaxSupportedDateTime.Year.ToString) Then
                ' Val receives the picker's Integer year through its string form and returns a
                ' Double, which is narrowed back into Integer. Year ends up equal to the picker
                ' year, for example 1985, and Month and Day work the same way.
                Year = Val(dtp생일1.Value.Year)
                Month = Val(dtp생일1.Value.Month)
                Day = Val(dtp생일1.Value.Day)
                '음력 양력 날자를 변환시킴
                음력 = fun양음변환(Year, Month, Day, False)
                ' Built from Year, Month and Day as they stand after fun양음변환, each zero-padded so
                ' the result is always eight digits. For example, 1985, 3 and 7 give "19850307".
                ' This fixed width is what lets the SQL text comparisons and the Mid(…,5,4) slices
                ' below order and cut dates correctly.
                StartDate = Format$(Year, "0000") + Format$(Month, "00") + Format$(Day, "00")
            Else
                ' The message names the supported year span from the calendar object itself, so
                ' the shown limits always match the test above. Exit Sub follows at once, before
                ' any contact query.
                MsgBox("생일이나 기념일 중 하나라도 년도가 " & oKorCal.MinSupportedDateTime.Year.ToString & "부터 " & oKorCal.MaxSupportedDateTime.Year.ToString & "년을 벗어나면" & vbCrLf & vbCrLf & "음력은 검색되지 않습니다.")
                Exit Sub
            End If

            '예)문자열 "0900" 값을  숫자형 900 으로 변환시키기 위해 사전 체크...
            If dtp생일2.Value.Year > CDbl(oKorCal.MinSupportedDateTime.Year.ToString) And dtp생일2.Value.Year < CDbl(oKorCal.MaxSupportedDateTime.Year.ToString) Then
                ' Second birthday picker: the end of the birthday range. It gets the same year
                ' check, conversion and padding as the start.
                Year = Val(dtp생일2.Value.Year)
                Month = Val(dtp생일2.Value.Month)
                Day = Val(dtp생일2.Value.Day)
                '음력 양력 날자를 변환시킴
                음력 = fun양음변환(Year, Month, Day, False)
                ' Later compared against f_생일 as the upper bound, or cut to MMdd for month-day
                ' mode.
                FinishDate = Format$(Year, "0000") + Format$(Month, "00") + Format$(Day, "00")
            Else
                ' Same message and early exit as for the first picker, so a valid start date alone
                ' never runs a search.
                MsgBox("생일이나 기념일 중 하나라도 년도가 " & oKorCal.MinSupportedDateTime.Year.ToString & "부터 " & oKorCal.MaxSupportedDateTime.Year.ToString & "년을 벗어나면" & vbCrLf & vbCrLf & "음력은 검색되지 않습니다.")
                Exit Sub
            End If

            ' Month-day mode ignores the year. Only characters 5 to 8 (MMdd) of each bound are
            ' used, so contacts born in any year can match.
            If chk월일.Checked = True Then
                ' Because both strings are zero-padded, comparing their MMdd parts as text orders
                ' them by month and then day. A start later than the finish means the range
                ' crosses New Year. For example, start 20231120 and finish 20240210 compare as
                ' "1120" > "0210", giving ranges 1120..1231 and 0101..0210, so a stored month-day
                ' of 0105 matches the second range. Otherwise both pairs get the same range. Equal
                ' start and finish select a single day.
                If Mid(StartDate, 5, 4) > Mid(FinishDate, 5, 4) Then
                    생일1 = Mid(StartDate, 5, 4) : 생일2 = "1231"
                    생일3 = "0101" : 생일4 = Mid(FinishDate, 5, 4)
                Else
                    생일1 = Mid(StartDate, 5, 4) : 생일2 = Mid(FinishDate, 5, 4)
                    생일3 = Mid(StartDate, 5, 4) : 생일4 = Mid(FinishDate, 5, 4)
                End If
            End If
        End If

        ' Anniversary handling mirrors the birthday block and runs independently of it. When only
        ' anniversaries are searched, the birthday pickers are never checked, so an out-of-range
        ' birthday year does not block the search.
        If chk기념일.Checked = True Then
            '예) 문자열 "0900" 값을  숫자형 900 으로 변환시키기 위해 사전 체크...
            If dtp기념일1.Value.Year > CDbl(oKorCal.MinSupportedDateTime.Year.ToString) And dtp기념일1.Value.Year < CDbl(oKorCal.MaxSupportedDateTime.Year.ToString) Then
                ' Scratch values are overwritten here, so the birthday values computed above
                ' survive only in StartDate and FinishDate.
                Year = Val(dtp기념일1.Value.Year)
                Month = Val(dtp기념일1.Value.Month)
                Day = Val(dtp기념일1.Value.Day)
                '음력 양력 날자를 변환시킴
                음력 = fun양음변환(Year, Month, Day, False)
                ' Eight-digit anniversary start, for example 2010, 5 and 1 give "20100501". It is
                ' compared as text against f_기념일 in full-date mode.
                Start기념일 = Format$(Year, "0000") + Format$(Month, "00") + Format$(Day, "00")

            Else
                ' Same message and early exit as in the birthday checks.
                MsgBox("생일이나 기념일 중 하나라도 년도가 " & oKorCal.MinSupportedDateTime.Year.ToString & "부터 " & oKorCal.MaxSupportedDateTime.Year.ToString & "년을 벗어나면" & vbCrLf & vbCrLf & "음력은 검색되지 않습니다.")
                Exit Sub
            End If

            ' End of the anniversary range, checked with the same strict year bounds.
            If dtp기념일2.Value.Year > CDbl(oKorCal.MinSupportedDateTime.Year.ToString) And dtp기념일2.Value.Year < CDbl(oKorCal.MaxSupportedDateTime.Year.ToString) Then
                Year = Val(dtp기념일2.Value.Year)
                Month = Val(dtp기념일2.Value.Month)
                Day = Val(dtp기념일2.Value.Day)
                '음력 양력 날자를 변환시킴
                음력 = fun양음변환(Year, Month, Day, False)
                ' Upper anniversary bound in yyyyMMdd form.
                Finish기념일 = Format$(Year, "0000") + Format$(Month, "00") + Format$(Day, "00")
            Else
                MsgBox("생일이나 기념일 중 하나라도 년도가 " & oKorCal.MinSupportedDateTime.Year.ToString & "부터 " & oKorCal.MaxSupportedDateTime.Year.ToString & "년을 벗어나면" & vbCrLf & vbCrLf & "음력은 검색되지 않습니다.")
                Exit Sub
            End If

            If chk월일.Checked = True Then
                ' Same New Year split as for birthdays. For example, start 20231201 and finish
                ' 20240115 give ranges 1201..1231 and 0101..0115. A non-wrapping range such as
                ' 0301..0331 is stored in both pairs.
                If Mid(Start기념일, 5, 4) > Mid(Finish기념일, 5, 4) Then
                    기념1 = Mid(Start기념일, 5, 4) : 기념2 = "1231"
                    기념3 = "0101" : 기념4 = Mid(Finish기념일, 5, 4)
                Else
                    기념1 = Mid(Start기념일, 5, 4) : 기념2 = Mid(Finish기념일, 5, 4)
                    기념3 = Mid(Start기념일, 5, 4) : 기념4 = Mid(Finish기념일, 5, 4)
                End If
            End If
        End If

        ' Same connection guard as at the start of the method, placed again before the group
        ' lookup and the contact queries.
        If Db_Open_Plag = False Then
            Call DbOpen()
        End If

        '==================================================================================
        '처리순서 그룹과 년월일로 검색
        If cmb그룹.SelectedIndex = 0 Then '전체그룹
            ' Index 0 is the all-groups entry. The all-groups queries below carry no f_그룹
            ' condition at all, so this empty code is never put into SQL.
            Start그룹 = "" '전체그룹
        Else
            ' Categories are matched on f_소속 '주소록' and the trimmed combo text. Single quotes are
            ' doubled so that a name containing an apostrophe still forms a valid SQL literal.
            ' Only the first matching row is read.
            mrd = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '" & "주소록" & "' and f_이름 = '" & Trim(Replace(cmb그룹.Text, "'", "''")) & "'")
            If mrd.Read Then
                ' The code is turned into a string because it is concatenated into the f_그룹 test
                ' of the group-filtered queries.
                Start그룹 = CStr(mrd.Item("f_코드"))
            Else
                ' When no category row carries the chosen name, this fixed literal is used as the
                ' group code, and the f_그룹 test of the group queries compares against it.
                Start그룹 = "ioioio"
            End If
            ' Closed before mrd is reassigned to the contact query.
            mrd.Close()
        End If

        '============================== 전체그룹 ==========================================
        If cmb그룹.SelectedIndex = 0 And chk생일.Checked = True And chk기념일.Checked = True Then
            ' chk월일 selects between two forms of date test. The month-day form compares
            ' mid(f_생일,5,4) and mid(f_기념일,5,4) with the MMdd ranges, so the stored year is
            ' ignored. The full-date form compares the whole eight-character value with the
            ' yyyyMMdd bounds.
            If chk월일.Checked = True Then
                ' Both fields are joined with AND, so a contact is listed only when its birthday
                ' and its anniversary both fall in their month-day ranges and both are marked
                ' lunar. Every text filter is a LIKE '%text%' test. An empty box still requires
                ' the column to be non-null, because NULL LIKE anything is not true. The phone
                ' text may match any one of the four phone columns, and the company address text
                ' may match either company address line, and likewise for the home address.
                ' Trim(Str(1)) yields "1", since Str puts a leading space before positive numbers.
                ' Only rows whose f_삭제여부 is '0' are returned.
                mrd = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & "%" & _
                                       "' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & "%" & _
                                       "' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & "%" & _
                                       "' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & "%" & _
                                       "' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                       "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                       "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                       "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                       "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                       "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                       "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                       "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                       "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                       "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                       "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                       "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                       "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                       "%') and ((mid(f_생일,5,4) >= '" & 생일1 & _
                                       "' and mid(f_생일,5,4) <= '" & 생일2 & _
                                       "') or (mid(f_생일,5,4) >= '" & 생일3 & _
                                       "' and mid(f_생일,5,4) <= '" & 생일4 & _
                                       "')) and ((mid(f_기념일,5,4) >= '" & 기념1 & _
                                       "' and mid(f_기념일,5,4) <= '" & 기념2 & _
                                       "') or (mid(f_기념일,5,4) >= '" & 기념3 & _
                                       "' and mid(f_기념일,5,4) <= '" & 기념4 & _
                                       "')) and trim(f_생일음력) = '" & Trim(Str(1)) & _
                                       "' and trim(f_기념일음력) = '" & Trim(Str(1)) & _
                                       "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                       "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                       "%' and f_삭제여부 = '0'")
            Else
                ' Full-date form for both dates, without a group filter. f_생일 and f_기념일 are
                ' compared as text with the eight-digit bounds, which orders them by date because
                ' of the zero-padding. For example, with StartDate 19800101 and FinishDate
                ' 19891231, a birthday stored as 19850315 passes. There is no New Year split here,
                ' so a start later than the finish matches no row.
                mrd = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & "%" & _
                                        "' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & "%" & _
                                        "' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & "%" & _
                                        "' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & "%" & _
                                        "' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                               "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                               "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                               "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                               "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                               "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                               "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                               "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                               "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and f_생일 >= '" & StartDate & _
                                               "' and f_생일 <= '" & FinishDate & _
                                               "' and f_기념일 >= '" & Start기념일 & _
                                               "' and f_기념일 <= '" & Finish기념일 & _
                                               "' and trim(f_생일음력) = '" & Trim(Str(1)) & _
                                               "' and trim(f_기념일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")
            End If
            '============================== 전체그룹 ==========================================
        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = True And chk기념일.Checked = False Then
            If chk월일.Checked = True Then
                ' Birthday-only month-day search over all groups. Only the birthday range and
                ' f_생일음력 are tested, so a contact's anniversary and its lunar flag do not affect
                ' whether it is listed. The empty 기념 variables do not appear in this SQL.
                mrd = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & "%" & _
                                        "' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & "%" & _
                                        "' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & "%" & _
                                        "' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & "%" & _
                                        "' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                               "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                               "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                               "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                               "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                               "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                               "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                               "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                               "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and ((mid(f_생일,5,4) >= '" & 생일1 & _
                                               "' and mid(f_생일,5,4) <= '" & 생일2 & _
                                               "') or (mid(f_생일,5,4) >= '" & 생일3 & _
                                               "' and mid(f_생일,5,4) <= '" & 생일4 & _
                                               "')) and trim(f_생일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")
            Else
                ' Birthday-only full-date search over all groups. StartDate and FinishDate bound
                ' the whole yyyyMMdd value, so the year counts here. For example,
                ' 19850101..19851231 admits only birthdays stored in 1985, and the birthday must
                ' also be flagged lunar.
                mrd = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & "%" & _
                                        "' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & "%" & _
                                        "' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & "%" & _
                                        "' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & "%" & _
                                        "' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                               "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                               "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                               "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                               "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                               "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                               "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                               "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                               "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and f_생일 >= '" & StartDate & _
                                               "' and f_생일 <= '" & FinishDate & _
                                               "' and trim(f_생일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")

            End If
            '============================== 그룹선택 ==========================================
        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = True And chk기념일.Checked = True Then
            If chk월일.Checked = True Then
                ' Group-filtered version of the both-dates month-day query. It differs from the
                ' all-groups form only by the leading f_그룹 test against Start그룹; the text filters
                ' and date ranges are the same set.
                mrd = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Start그룹 & "' and f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & _
                                      "%' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & _
                                      "%' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & _
                                      "%' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & _
                                      "%' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                               "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                               "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                               "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                              "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                              "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                              "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                              "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                              "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                              "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                              "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                              "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                              "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                              "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                              "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                              "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and ((mid(f_생일,5,4) >= '" & 생일1 & _
                                               "' and mid(f_생일,5,4) <= '" & 생일2 & _
                                               "') or (mid(f_생일,5,4) >= '" & 생일3 & _
                                               "' and mid(f_생일,5,4) <= '" & 생일4 & _
                                               "')) and ((mid(f_기념일,5,4) >= '" & 기념1 & _
                                               "' and mid(f_기념일,5,4) <= '" & 기념2 & _
                                               "') or (mid(f_기념일,5,4) >= '" & 기념3 & _
                                               "' and mid(f_기념일,5,4) <= '" & 기념4 & _
                                               "')) and trim(f_생일음력) = '" & Trim(Str(1)) & _
                                               "' and trim(f_기념일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")

                '============================== 그룹선택 ==========================================
            Else
                ' Group-filtered, both dates, full-date form. A contact must belong to the group
                ' and have both the birthday and the anniversary inside their yyyyMMdd ranges,
                ' each flagged lunar.
                mrd = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Start그룹 & "' and f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & _
                                       "%' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & _
                                       "%' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & _
                                       "%' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & _
                                       "%' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                               "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                               "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                               "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                               "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                               "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                               "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                               "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                               "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and f_생일 >= '" & StartDate & _
                                               "' and f_생일 <= '" & FinishDate & _
                                               "' and f_기념일 >= '" & Start기념일 & _
                                               "' and f_기념일 <= '" & Finish기념일 & _
                                               "' and trim(f_생일음력) = '" & Trim(Str(1)) & _
                                               "' and trim(f_기념일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")
            End If
            '============================== 그룹선택 ==========================================
        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = False And chk기념일.Checked = True Then
            If chk월일.Checked = True Then
                ' Group-filtered, anniversary-only, month-day form. Only mid(f_기념일,5,4) against
                ' the 기념 ranges and f_기념일음력 are tested. For example, ranges 1201..1231 and
                ' 0101..0115 admit a stored anniversary of 19990110 whatever its year.
                mrd = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Start그룹 & "' and f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & _
                                     "%' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & _
                                     "%' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & _
                                     "%' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & _
                                     "%' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                              "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                              "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                              "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                             "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                             "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                             "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                             "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                             "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                             "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                             "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                             "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                             "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                             "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                             "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                             "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and ((mid(f_기념일,5,4) >= '" & 기념1 & _
                                               "' and mid(f_기념일,5,4) <= '" & 기념2 & _
                                               "') or (mid(f_기념일,5,4) >= '" & 기념3 & _
                                               "' and mid(f_기념일,5,4) <= '" & 기념4 & _
                                               "')) and trim(f_기념일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")
            Else
                ' Group-filtered, anniversary-only, full-date form. f_기념일 must lie between
                ' Start기념일 and Finish기념일 as text, and birthday columns are not tested.
                mrd = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Start그룹 & "' and f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & _
                                        "%' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & _
                                        "%' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & _
                                        "%' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & _
                                        "%' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                               "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                               "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                               "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                               "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                               "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                               "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                               "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                               "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and f_기념일 >= '" & Start기념일 & _
                                               "' and f_기념일 <= '" & Finish기념일 & _
                                               "' and trim(f_기념일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")
            End If
            '============================== 그룹선택 ==========================================
        ElseIf cmb그룹.SelectedIndex <> 0 And chk생일.Checked = True And chk기념일.Checked = False Then
            If chk월일.Checked = True Then
                ' Group-filtered, birthday-only, month-day form. It pairs the f_그룹 test with the
                ' two MMdd birthday ranges; when the range does not wrap, the OR repeats the same
                ' range twice.
                mrd = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Start그룹 & _
                                        "' and f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & _
                                        "%' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & _
                                        "%' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & _
                                        "%' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & _
                                        "%' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                               "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                               "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                               "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                               "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                               "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                               "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                               "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                               "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and ((mid(f_생일,5,4) >= '" & 생일1 & _
                                               "' and mid(f_생일,5,4) <= '" & 생일2 & _
                                               "') or (mid(f_생일,5,4) >= '" & 생일3 & _
                                               "' and mid(f_생일,5,4) <= '" & 생일4 & _
                                               "')) and trim(f_생일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")
            Else
                ' Group-filtered, birthday-only, full-date form. The birthday must be in the
                ' chosen group, inside StartDate..FinishDate and flagged lunar.
                mrd = db.ExecuteReader("select * from T_Juso where f_그룹 = '" & Start그룹 & _
                                        "' and f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & _
                                        "%' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & _
                                        "%' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & _
                                        "%' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & _
                                        "%' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                 "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                               "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                               "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                               "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                               "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                               "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                               "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                               "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                               "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                               "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                               "%') and f_생일 >= '" & StartDate & _
                                               "' and f_생일 <= '" & FinishDate & _
                                               "' and trim(f_생일음력) = '" & Trim(Str(1)) & _
                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                               "%' and f_삭제여부 = '0'")
            End If
            '============================== 전체그룹 ==========================================
        ElseIf cmb그룹.SelectedIndex = 0 And chk생일.Checked = False And chk기념일.Checked = True Then
            If chk월일.Checked = True Then
                ' All groups, anniversary-only, month-day form. It has the same conditions as the
                ' group version above, minus the f_그룹 test.
                mrd = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & "%" & _
                                                         "' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & "%" & _
                                                         "' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & "%" & _
                                                         "' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & "%" & _
                                                         "' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                                  "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                                  "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                                  "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                                                "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                                                "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                                                "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                                                "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                                                "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                                                "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                                                "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                                                "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                                                "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                                                "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                                               "%') and ((mid(f_기념일,5,4) >= '" & 기념1 & _
                                                               "' and mid(f_기념일,5,4) <= '" & 기념2 & _
                                                               "') or (mid(f_기념일,5,4) >= '" & 기념3 & _
                                                               "' and mid(f_기념일,5,4) <= '" & 기념4 & _
                                                               "')) and trim(f_기념일음력) = '" & Trim(Str(1)) & _
                                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                                               "%' and f_삭제여부 = '0'")
            Else
                ' All groups, anniversary-only, full-date form. The whole eight-character
                ' anniversary must fall between Start기념일 and Finish기념일.
                mrd = db.ExecuteReader("select * from T_Juso where f_성명 like '%" & Trim(Replace(txt성명.Text, "'", "''")) & "%" & _
                                                         "' and f_직책 like '%" & Trim(Replace(txt직책.Text, "'", "''")) & "%" & _
                                                         "' and f_부서 like '%" & Trim(Replace(txt부서.Text, "'", "''")) & "%" & _
                                                         "' and f_회사명 like '%" & Trim(Replace(txt회사명.Text, "'", "''")) & "%" & _
                                                         "' and (f_회사전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                                  "%' or f_자택전화 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                                  "%' or f_휴대폰 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & _
                                                                  "%' or f_팩스 like '%" & Trim(Replace(txt통합전화.Text, "'", "''")) & "%') and f_홈페이지 like '%" & Trim(Replace(txt홈페이지.Text, "'", "''")) & _
                                                                "%' and f_이메일 like '%" & Trim(Replace(txt이메일.Text, "'", "''")) & _
                                                                "%' and f_사용자1 like '%" & Trim(Replace(txt사용자1.Text, "'", "''")) & _
                                                                "%' and f_사용자2 like '%" & Trim(Replace(txt사용자2.Text, "'", "''")) & _
                                                                "%' and f_사용자3 like '%" & Trim(Replace(txt사용자3.Text, "'", "''")) & _
                                                                "%' and f_사용자4 like '%" & Trim(Replace(txt사용자4.Text, "'", "''")) & _
                                                                "%' and f_사용자5 like '%" & Trim(Replace(txt사용자5.Text, "'", "''")) & _
                                                                "%' and f_사용자6 like '%" & Trim(Replace(txt사용자6.Text, "'", "''")) & _
                                                                "%' and (f_회사주소1 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                                                "%' or f_회사주소2 like '%" & Trim(Replace(txt회사주소.Text, "'", "''")) & _
                                                                "%') and f_회사우편 like '%" & Trim(Replace(txt회사우편.Text, "'", "''")) & _
                                                               "%' and (f_자택주소1 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                                               "%' or f_자택주소2 like '%" & Trim(Replace(txt자택주소.Text, "'", "''")) & _
                                                               "%') and f_기념일 >= '" & Start기념일 & _
                                                               "' and f_기념일 <= '" & Finish기념일 & _
                                                               "' and trim(f_기념일음력) = '" & Trim(Str(1)) & _
                                                               "' and f_자택우편 like '%" & Trim(Replace(txt자택우편.Text, "'", "''")) & _
                                                               "%' and f_메모 like '%" & Trim(Replace(txt메모.Text, "'", "''")) & _
                                                               "%' and f_삭제여부 = '0'")
            End If
        End If

        ' Walks every row returned by the selected query. Each row causes one more T_Categori
        ' lookup, so the category table is queried once per listed contact.
        Do While mrd.Read '쿼리된 자료건수가 있으면
            ' The row's f_그룹 code is resolved back to a display name within the '주소록' categories.
            ' ExecuteReader2 is used here while mrd is still open and positioned on the current
            ' row.
            mrd2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + mrd.Item("f_그룹") + "'")
            ' A contact whose code has no matching category is still listed, with a blank group
            ' column.
            If mrd2.Read Then
                그룹 = mrd2.Item("f_이름")
            Else
                그룹 = ""
            End If
            ' Closed every iteration before the next lookup reuses mrd2. The date strings built
            ' after this slice the stored yyyyMMdd value into year, month and day with dots. For
            ' example, 19850315 with a lunar flag of 1 shows as "1985.03.15(-)", and a flag of 0
            ' adds nothing.
            mrd2.Close()
            '생일
            If Trim(mrd!f_생일) = "" Then
                생일월일 = ""
            Else
                생일월일 = Mid(mrd.Item("f_생일"), 1, 4) + "." + Mid(mrd.Item("f_생일"), 5, 2) + "." + Mid(mrd.Item("f_생일"), 7, 2) & IIf(mrd!f_생일음력 = 0, "", "(-)")
            End If
            '기념일
            If Trim(mrd!f_기념일) = "" Then
                기념월일 = ""
            Else
                기념월일 = Mid(mrd.Item("f_기념일"), 1, 4) + "." + Mid(mrd.Item("f_기념일"), 5, 2) + "." + Mid(mrd.Item("f_기념일"), 7, 2) & IIf(mrd!f_기념일음력 = 0, "", "(-)")
            End If
            '생일,기념일 표시 처리
            frmJusoMain.GrdSelectChangeStop = True
            ' GrdSelectChangeStop is True only for the duration of this Rows.Add, so code on
            ' frmJusoMain that checks it sees True exactly while the row is being inserted. The 26
            ' values fill the grid's columns by position, so their order (id, name, mobile,
            ' company, group name, …, 사용자1 to 사용자6) must match the grid's column order. Rows are
            ' appended, and nothing in this method clears the grid first.
            frmJusoMain.GrdJuso.Rows.Add(mrd.Item("f_id"), mrd.Item("f_성명"), mrd.Item("f_휴대폰"), mrd.Item("f_회사명"), 그룹, mrd.Item("f_직책"), mrd.Item("f_부서"), mrd.Item("f_회사전화"), mrd.Item("f_자택전화"), _
                                    mrd.Item("f_팩스"), mrd.Item("f_홈페이지"), mrd.Item("f_이메일"), 생일월일, 기념월일, mrd.Item("f_회사우편"), mrd.Item("f_회사주소1"), mrd.Item("f_회사주소2"), mrd.Item("f_자택우편"), _
                                      mrd.Item("f_자택주소1"), mrd.Item("f_자택주소2"), mrd.Item("f_사용자1"), mrd.Item("f_사용자2"), mrd.Item("f_사용자3"), mrd.Item("f_사용자4"), mrd.Item("f_사용자5"), mrd.Item("f_사용자6"))

            ' Reset right after each insert, so the flag is False again whenever the loop ends or
            ' moves to the next row.
            frmJusoMain.GrdSelectChangeStop = False

        Loop 'while 종료
        ' Released after the last row is read. mrd2 has already been closed inside the loop.
        mrd.Close()

    End Sub

End Class
