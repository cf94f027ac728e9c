''' <summary>
''' Shared globals and helper routines used across the scheduler's forms. DbOpen builds the
''' module-wide db object from m_strConn and DbClose releases it, with Db_Open_Plag recording which
''' happened last; fun카테고리조회 reads through that db object, so m_strConn must be set and DbOpen
''' called before it runs. Settings go through ReadIni and WriteIni, which wrap the kernel32 profile
''' functions; IniFileFirstSave fills IniFileName with a complete set of defaults that later ReadIni
''' calls expect. The date helpers cover days per month, weekday letters, alarm offsets and
''' solar–lunar conversion with KoreanLunisolarCalendar. SetWidth wraps text by measured pixel width
''' on one of the program's forms.
''' </summary>
Module mdl1

#Region "대문자 변수"
    Public Const imVersion As String = "4.1.3"
    Public DbFile_Path As String
    Public m_strConn As String
    Public m_strConn2 As String
    Public QUERY_STRING As String
    Public DATATABLE_NAME As String
    Public im_Sp_Load As Boolean = False
    Public strMoveidArr(1, 2) As String

#End Region

    ''' <summary>
    ''' Resolved once from the executable's folder; IniFileFirstSave writes every default into this
    ''' file, and ReadIni reads from whatever file name it is given.
    ''' </summary>
    Public IniFileName As String = My.Application.Info.DirectoryPath & "\fschedset.ini"

#Region "api 선언"

    ''' <summary>
    ''' The ANSI "A" entry points are bound, so Declare marshals the String arguments as ANSI text.
    ''' The return value is the number of characters copied into lpReturnedString, not counting the
    ''' terminating null, and ReadIni relies on that count.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

#End Region

    Public im_가로세로전환 As Boolean

    Public iM_선택사항보기 As Boolean
    Public Color배경어두운색() As String = {"-9733740", "-9474193", "-11579569", "-4122075", "-1940979", "-13201621", "-13460614", "-8942779", "-14133083", "-10731613", "-7125909"}

    ''' <summary>
    ''' Buffer length used by ReadIni. The API keeps one slot for the terminating null, so a stored
    ''' value longer than 254 characters comes back cut to 254.
    ''' </summary>
    Private Const Max_Path As Integer = 255

    Public db As clscdb

    Public Alarm_plag As Boolean
    Public blnPass_Plag As Boolean
    Public Db_Open_Plag As Boolean

    ''' <summary>
    ''' Each call creates a new clscdb from the current m_strConn, so the connection string must be
    ''' assigned before the first call. Db_Open_Plag lets other code check whether the connection is
    ''' open.
    ''' </summary>
    Public Sub DbOpen()
        Db_Open_Plag = True
        db = New clscdb(m_strConn)
    End Sub
    ''' <summary>
    ''' Only valid after DbOpen: if db is still Nothing, db.Close throws. The flag is cleared before
    ''' Close runs, so it reads False even if Close raises an error.
    ''' </summary>
    Public Sub DbClose()
        Db_Open_Plag = False
        db.Close()
    End Sub
    ''' <summary>
    ''' Strips trailing spaces and trailing CR LF pairs, repeating until the text ends in neither.
    ''' Txt_Ctl is late bound, so any object with a settable Text property works. Example: "ab "
    ''' &amp; vbCrLf &amp; vbCrLf (length 7) loses one CR LF at i = 7, then the second one and the
    ''' space at i = 5, and the loop exits at i = 2 with "ab".
    ''' </summary>
    Public Sub SpaceDel(ByVal Txt_Ctl As Object)
        Dim i As Integer
        Dim intT As Integer

        Txt_Ctl.Text = RTrim(Txt_Ctl.Text)
        intT = Len(Txt_Ctl.Text)

        For i = intT To 1 Step -2
            If Right(Txt_Ctl.Text, 2) = vbCrLf Then
                Txt_Ctl.Text = Left(Txt_Ctl.Text, i - 2)
                Txt_Ctl.Text = RTrim(Txt_Ctl.Text)
                ' i has to match the current text length at the top of each pass. When RTrim has
                ' also removed spaces, i is set to the new length plus 2, so the loop's Step -2
                ' brings it back to exactly that length.
                If i - 2 > Len(Txt_Ctl.Text) Then
                    i = Len(Txt_Ctl.Text) + 2
                End If
            Else
                Exit For
            End If

        Next

    End Sub
    ''' <summary>
    ''' Gregorian leap rule applied in order: divisible by 4 gives 29, by 100 resets to 28, by 400
    ''' restores 29. So 1900 yields 28 and 2000 yields 29. A month outside 1 to 12 matches no
    ''' branch, and the function returns 0.
    ''' </summary>
    Public Function Selectday(ByVal mo As Short, ByVal ye As Short) As Short
        ' 달 마다 일자 구하기
        If mo = 1 Or mo = 3 Or mo = 5 Or mo = 7 Or mo = 8 Or mo = 10 Or mo = 12 Then
            Selectday = 31
        ElseIf mo = 4 Or mo = 6 Or mo = 9 Or mo = 11 Then
            Selectday = 30
        End If
        If mo = 2 Then
            Selectday = 28
            If ye Mod 4 = 0 Then
                Selectday = 29
            End If
            If ye Mod 100 = 0 Then
                Selectday = 28
            End If
            If ye Mod 400 = 0 Then
                Selectday = 29
            End If
        End If
    End Function
    ''' <summary>
    ''' Weekday is counted with Sunday as day 1, so the results 1 through 7 map in order to the
    ''' Korean single-letter day names from Sunday to Saturday. The date is built by parsing a
    ''' "year-month-day" string, so the parts must form a valid date.
    ''' </summary>
    Public Function Yoil(ByVal bY As Short, ByVal bM As Short, ByVal bD As Short) As String
        Dim D As Integer
        D = Weekday(CDate(bY & "-" & bM & "-" & bD), FirstDayOfWeek.Sunday)
        Select Case D
            Case 1
                Yoil = "일"
            Case 2
                Yoil = "월"
            Case 3
                Yoil = "화"
            Case 4
                Yoil = "수"
            Case 5
                Yoil = "목"
            Case 6
                Yoil = "금"
            Case 7
                Yoil = "토"
            Case Else
                Yoil = ""
        End Select
    End Function
    '=======================================
    Public Function fun알람시간계산(ByVal yy As Integer, ByVal mo As Integer, ByVal dd As Integer, ByVal hh As Integer, ByVal mm As Integer, ByVal ss As Integer, ByVal hh2 As Integer, ByVal mm2 As Integer) As String
        Dim imWbun As Short

        ' The alarm lead time in minutes is negated so that DateAdd moves the event time earlier.
        ' It is stored in a Short, so hh2 * 60 + mm2 has to stay within 32767.
        imWbun = (hh2 * 60 + mm2) * -1
        ' The date picker on frmMain is used only as a scratch holder for the calculation, so
        ' frmMain must exist, and its Value changes as a side effect.
        frmMain.Dtp알람계산용.Value = New Date(yy, mo, dd, hh, mm, ss)
        frmMain.Dtp알람계산용.Value = DateAdd("n", imWbun, frmMain.Dtp알람계산용.Value)

        ' Returns a 14-digit yyyyMMddHHmmss string. Example: an event at 00:20:00 with hh2 = 0 and
        ' mm2 = 30 becomes 23:50:00 on the previous day, and the year, month and day digits roll
        ' back with it.
        fun알람시간계산 = Format(frmMain.Dtp알람계산용.Value.Year, "0000") & Format(frmMain.Dtp알람계산용.Value.Month, "00") & Format(frmMain.Dtp알람계산용.Value.Day, "00") & Format(frmMain.Dtp알람계산용.Value.Hour, "00") & Format(frmMain.Dtp알람계산용.Value.Minute, "00") & Format(frmMain.Dtp알람계산용.Value.Second, "00")

    End Function
    '==========================================
    ' 양력 -> 음력 변환
    '==========================================
    Public Function fun양음변환(ByRef aYear As Short, ByRef aMonth As Short, ByRef aDay As Short, ByRef aYundal As Boolean) As Short

        ' Converts a solar date to a lunar date in place through the ByRef arguments. The function
        ' value is always Nothing, which is 0 for a Short, so callers read the results from the
        ' variables they passed in.
        Dim kc As New System.Globalization.KoreanLunisolarCalendar
        Dim aDate As Date
        Dim nFlag As Boolean
        Dim MaxMonthInYear As Integer
        Dim Yundal As Integer
        Dim mFlag As Boolean
        Dim lYear As Integer
        Dim lMonth As Integer
        Dim lDay As Integer

        '년도 구하기
        lYear = Val(aYear)
        lMonth = Val(aMonth)
        lDay = Val(aDay)

        aDate = CDate(lYear & "-" & lMonth & "-" & lDay)

        '양력을 음력으로 변환
        lYear = kc.GetYear(aDate)
        lMonth = kc.GetMonth(aDate)
        lDay = kc.GetDayOfMonth(aDate)

        '년도에 해당하는 음력 월수 구하기
        mFlag = False
        MaxMonthInYear = kc.GetMonthsInYear(lYear)
        ' In a 13-month lunar year the calendar numbers months 1 to 13, and GetLeapMonth gives the
        ' position of the leap month. With a leap month at 5, months 1 to 4 stay as they are, 5
        ' becomes 4 with aYundal set to True, and 6 to 13 become 5 to 12. In a 12-month year no
        ' adjustment is made and aYundal stays False.
        If MaxMonthInYear > 12 Then
            Yundal = kc.GetLeapMonth(lYear)
            nFlag = kc.IsLeapMonth(lYear, lMonth)
            If nFlag Then
                lMonth -= 1
                mFlag = True
            ElseIf lMonth > Yundal Then
                lMonth -= 1
            End If
        End If
        aYear = lYear
        aMonth = lMonth
        aDay = lDay

        aYundal = mFlag

        fun양음변환 = Nothing
    End Function

    '==========================================
    ' 음력->양력 변환
    '==========================================
    Public Function fun음양변환(ByRef aYear As Short, ByRef aMonth As Short, ByRef aDay As Short) As Short
        ' Converts a lunar date, given with a month from 1 to 12, back to a solar date in place
        ' through the ByRef arguments. The return value is always Nothing (0).
        Dim kc As New System.Globalization.KoreanLunisolarCalendar
        Dim aDate As Date
        Dim nFlag As Boolean
        Dim MaxMonthInYear As Integer
        Dim Yundal As Integer
        Dim lyear As Integer
        Dim lMonth As Integer
        Dim lDay As Integer

        nFlag = False
        '년도 구하기
        lyear = Val(aYear)
        lMonth = Val(aMonth)
        lDay = Val(aDay)

        '년도에 해당하는 음력 월수 구하기
        MaxMonthInYear = kc.GetMonthsInYear(lyear)
        ' This maps a 1 to 12 lunar month onto the calendar's 1 to 13 numbering. With a leap month
        ' at position 5, month 4 stays 4, and month 5 and every later month are raised by one, so
        ' 5 becomes 6.
        If MaxMonthInYear > 12 Then
            Yundal = kc.GetLeapMonth(lyear)
            If nFlag Then
                lMonth = lMonth + 1
            ElseIf lMonth > Yundal - 1 Then
                lMonth = lMonth + 1
            End If
        End If

        '음력을 양력으로 변환
        aDate = kc.ToDateTime(lyear, lMonth, lDay, 0, 0, 0, 0)

        ' aDate is the Gregorian date produced by ToDateTime. The formatted year, month and day
        ' strings are converted implicitly to Short when assigned back to the ByRef arguments.
        aYear = Format(aDate, "yyyy")
        aMonth = Format(aDate, "MM")
        aDay = Format(aDate, "dd")

        fun음양변환 = Nothing
    End Function

#Region "카테고리조회"
    ''' <summary>
    ''' Every argument is both input and output. The code and the affiliation name select the row,
    ''' and on a match all five arguments are overwritten with that row's values. The function value
    ''' is Nothing, so callers read only the arguments.
    ''' </summary>
    Public Function fun카테고리조회(ByRef a카테고리코드 As String, ByRef a카테고리소속이름 As String, ByRef a카테고리색 As String, ByRef a카테고리글자색 As String, ByRef a필터 As String) As Boolean
        Dim imDr As OleDb.OleDbDataReader
        Dim im카테고리코드 As String
        Dim im카테고리소속이름 As String
        Dim im카테고리색 As String
        Dim im카테고리글자색 As String
        Dim im필터 As String

        im카테고리코드 = a카테고리코드
        im카테고리소속이름 = a카테고리소속이름
        im카테고리색 = a카테고리색
        im카테고리글자색 = a카테고리글자색
        im필터 = a필터

        ' Single quotes are doubled so that names containing an apostrophe stay inside the SQL
        ' string literals. Needs the db object from DbOpen.
        imDr = db.ExecuteReader2("Select * from T_Categori where f_소속 = '" & Replace(im카테고리소속이름, "'", "''") & "' and f_코드 = '" & Replace(im카테고리코드, "'", "''") & "'")

        ' Only the first matching row is read. If there is no match, all five arguments keep their
        ' input values. On a match, a카테고리소속이름 is replaced by the f_이름 column and not by f_소속, and
        ' the filter text is trimmed.
        If imDr.Read Then
            im카테고리소속이름 = imDr("f_이름")
            im카테고리코드 = imDr("f_코드")
            im카테고리색 = imDr("f_카테고리색")
            im카테고리글자색 = imDr("f_카테고리글자색")
            im필터 = Trim(imDr("f_필터"))
        End If

        ' The reader is closed before the ByRef copies are made, so a missing row still releases
        ' it.
        imDr.Close()
        fun카테고리조회 = Nothing

        a카테고리코드 = im카테고리코드
        a카테고리소속이름 = im카테고리소속이름
        a카테고리색 = im카테고리색
        a카테고리글자색 = im카테고리글자색
        a필터 = im필터
    End Function

#End Region
    ''' <summary>
    ''' The buffer is pre-filled with nulls, and the API writes the value or defaultValue into it.
    ''' Left with the returned length drops the terminator and the unused buffer. A missing key or
    ''' file therefore yields defaultValue, which is an empty string when it is omitted.
    ''' </summary>
    Public Function ReadIni(ByVal fileName As String, ByVal section As String, ByVal item As String, Optional ByVal defaultValue As String = "") As String
        Dim retVal As String = New String(Chr(0), Max_Path)
        Dim nLen As Integer = GetPrivateProfileString(section, item, defaultValue, retVal, Max_Path, fileName)
        Return Left(retVal, nLen)
    End Function

    ''' <summary>
    ''' The API's return value is discarded, so a failed write is not reported to the caller.
    ''' </summary>
    Public Sub WriteIni(ByVal fileName As String, ByVal section As String, ByVal item As String, ByVal value As String)
        WritePrivateProfileString(section, item, value, fileName)
    End Sub
    ''' <summary>
    ''' Writes the full default set to section fsched of IniFileName. WritePrivateProfileString
    ''' replaces keys that already exist, so calling this on an existing file resets every listed
    ''' setting to its default.
    ''' </summary>
    Public Sub IniFileFirstSave()
        WriteIni(IniFileName, "fsched", "LastChanged", "20071107")

        WriteIni(IniFileName, "fsched", "str알람마지막폴더", "S:\Usbwork\pgm\vb2005\FreeScheduler\FreeScheduler")
        WriteIni(IniFileName, "fsched", "str링크마지막폴더", "S:\FreeSchedule")

        WriteIni(IniFileName, "fsched", "PgmWinstate", "")

        WriteIni(IniFileName, "fsched", "bln통합검색내용한줄", "True")
        WriteIni(IniFileName, "fsched", "str첫화면", "월별")

        WriteIni(IniFileName, "fsched", "bln통합검색일정", "True")
        WriteIni(IniFileName, "fsched", "bln통합검색추진", "True")
        WriteIni(IniFileName, "fsched", "bln통합검색일메모", "True")
        WriteIni(IniFileName, "fsched", "bln통합검색월메모", "True")
        WriteIni(IniFileName, "fsched", "bln통합검색반복한건", "False")
        WriteIni(IniFileName, "fsched", "bln통합검색완료줄제거", "False")
        WriteIni(IniFileName, "fsched", "bln통합검색일정형", "True")

        WriteIni(IniFileName, "fsched", "PgmPositionX", "0")
        WriteIni(IniFileName, "fsched", "PgmPositionY", "0")
        WriteIni(IniFileName, "fsched", "PgmWidth", "800")
        ' Key names have to match the ReadIni calls character for character, including spellings
        ' such as PgmHieght, or the saved value will not be found.
        WriteIni(IniFileName, "fsched", "PgmHieght", "600")

        WriteIni(IniFileName, "fsched", "frmReportWidth", "800")
        WriteIni(IniFileName, "fsched", "frmReportHeight", "600")
        WriteIni(IniFileName, "fsched", "frmReportMax", "False")

        WriteIni(IniFileName, "fsched", "AlarmPoX", "0")
        WriteIni(IniFileName, "fsched", "AlarmPoY", "0")

        WriteIni(IniFileName, "fsched", "GihoGrd1Last", "0000")
        WriteIni(IniFileName, "fsched", "GihoGrd2Last", "0000")
        WriteIni(IniFileName, "fsched", "GihoTabLast", "0")

        WriteIni(IniFileName, "fsched", "bnl메인툴바숨기기", "False")
        WriteIni(IniFileName, "fsched", "int특기폼높이", "550")

        WriteIni(IniFileName, "fsched", "str일별날짜우측정렬", "0")

        WriteIni(IniFileName, "fsched", "fsDbPathStart", "1")
        WriteIni(IniFileName, "fsched", "fsDbPath2", "")
        WriteIni(IniFileName, "fsched", "fsDbPath3", "")

        WriteIni(IniFileName, "fsched", "fontsize일별", "10")
        WriteIni(IniFileName, "fsched", "fontsize주별", "10")
        WriteIni(IniFileName, "fsched", "fontsize월별", "9")
        WriteIni(IniFileName, "fsched", "bln일정추가시작시간초표시", "False")

        WriteIni(IniFileName, "fsched", "str백업폴더", "")

        WriteIni(IniFileName, "fsched", "str경구배경색2", "-128")
        WriteIni(IniFileName, "fsched", "str경구글자색2", "-16777088")
        WriteIni(IniFileName, "fsched", "str경구배경색3", "-32513")
        WriteIni(IniFileName, "fsched", "str경구글자색3", "-16777216")
        WriteIni(IniFileName, "fsched", "str경구변경주기", "1")
        WriteIni(IniFileName, "fsched", "bln경구배경색바뀜", "True")
        WriteIni(IniFileName, "fsched", "bln경구높이글자에맞게", "True")
        WriteIni(IniFileName, "fsched", "str경구배경색순서", "1")

        WriteIni(IniFileName, "fsched", "str자동백업폴더", "D:\프리스케줄러자동백업")

        WriteIni(IniFileName, "fsched", "str경구배경색", "-16777088")
        WriteIni(IniFileName, "fsched", "str경구글자색", "-128")
        WriteIni(IniFileName, "fsched", "str경구높이", "1")
        WriteIni(IniFileName, "fsched", "int경구순서", "1")
        WriteIni(IniFileName, "fsched", "bln경구글자굵기", "True")
        WriteIni(IniFileName, "fsched", "bln경구보이기", "False")


        WriteIni(IniFileName, "fsched", "str자료갱신주기", "0")
        WriteIni(IniFileName, "fsched", "bln월간음력표시", "False")
        WriteIni(IniFileName, "fsched", "bln주간음력표시", "False")

        WriteIni(IniFileName, "fsched", "strSpc1높이", "228")
        WriteIni(IniFileName, "fsched", "strSpc2높이", "28.93")
        WriteIni(IniFileName, "fsched", "strSpc3높이", "47.93")
        WriteIni(IniFileName, "fsched", "strSpc4높이", "320")
        WriteIni(IniFileName, "fsched", "strSpc5높이", "46.12")

        WriteIni(IniFileName, "fsched", "strSpc2넓이", "27.22")
        WriteIni(IniFileName, "fsched", "strSpc3넓이", "54.77")
        WriteIni(IniFileName, "fsched", "strSpc세로", "1")

        WriteIni(IniFileName, "fsched", "bln일정추가커서위치내용", "False")
        WriteIni(IniFileName, "fsched", "intTaskaddWidth", "780")
        WriteIni(IniFileName, "fsched", "intTaskaddHeight", "431")
        WriteIni(IniFileName, "fsched", "intTodoaddWidth", "732")
        WriteIni(IniFileName, "fsched", "intTodoaddHeight", "331")
        WriteIni(IniFileName, "fsched", "blnTaskaddMax", "False")
        WriteIni(IniFileName, "fsched", "blnTodoaddMax", "False")

        WriteIni(IniFileName, "fsched", "DaymemoPoX", "0")
        WriteIni(IniFileName, "fsched", "DaymemoPoY", "0")
        WriteIni(IniFileName, "fsched", "DaymemoWidth", "700")
        WriteIni(IniFileName, "fsched", "DaymemoHeight", "500")
        WriteIni(IniFileName, "fsched", "DaymemoSp1W", "90")
        WriteIni(IniFileName, "fsched", "DaymemoSp2W", "150")
        WriteIni(IniFileName, "fsched", "DaymemoSp3W", "200")
        WriteIni(IniFileName, "fsched", "DaymemoMax", "False")

        WriteIni(IniFileName, "fsched", "MemoPoX", "0")
        WriteIni(IniFileName, "fsched", "MemoPoY", "0")
        WriteIni(IniFileName, "fsched", "MemoWidth", "700")
        WriteIni(IniFileName, "fsched", "MemoHeight", "500")
        WriteIni(IniFileName, "fsched", "MemoSpW", "150")

        WriteIni(IniFileName, "fsched", "MemoMax", "False")

        WriteIni(IniFileName, "fsched", "Memo마지막사용노드", "G1")

        WriteIni(IniFileName, "fsched", "bln메모인증", "True")

        WriteIni(IniFileName, "fsched", "str사진마지막폴더", "D:\")

        WriteIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000")

        WriteIni(IniFileName, "fsched", "bln주소록일정내용한줄", "False")
        WriteIni(IniFileName, "fsched", "bln주소록반복일정하나", "False")
        WriteIni(IniFileName, "fsched", "str사진드라이브", "D:\")

        WriteIni(IniFileName, "fsched", "bln주소고정", "False")

        WriteIni(IniFileName, "fsched", "Ju추가시화면지움", "True")
        WriteIni(IniFileName, "fsched", "Ju회사명탐색", "False")
        WriteIni(IniFileName, "fsched", "Ju마지막조회그룹", "0")
        WriteIni(IniFileName, "fsched", "Ju마지막검색항목", "0")
        WriteIni(IniFileName, "fsched", "JusoPoX", "0")
        WriteIni(IniFileName, "fsched", "JusoPoY", "0")
        WriteIni(IniFileName, "fsched", "JusoWidth", "800")
        WriteIni(IniFileName, "fsched", "JusoHeight", "570")
        WriteIni(IniFileName, "fsched", "JusoMax", "False")

        WriteIni(IniFileName, "fsched", "strJusoLabel기본설정", "0")
        WriteIni(IniFileName, "fsched", "strLabelSet1", "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200")
        WriteIni(IniFileName, "fsched", "strLabelSet2", "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200")
        WriteIni(IniFileName, "fsched", "strLabelSet3", "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200")
        WriteIni(IniFileName, "fsched", "strLabelSet4", "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200")
        WriteIni(IniFileName, "fsched", "intLabelSet5Index", "0")

        WriteIni(IniFileName, "fsched", "strTooltipPopDelay", "20")

        WriteIni(IniFileName, "fsched", "blnMonthDayMemo", "True")
        WriteIni(IniFileName, "fsched", "blnMonthMonthMemo", "True")
        WriteIni(IniFileName, "fsched", "blnMonthTodo", "True")
        WriteIni(IniFileName, "fsched", "blnMonthCategoryiLjung", "True")
        WriteIni(IniFileName, "fsched", "blnMonthCategoryHoliday", "False")
        WriteIni(IniFileName, "fsched", "spcMonth1_Width", "210")
        WriteIni(IniFileName, "fsched", "spcMonth2_Height", "140")
        WriteIni(IniFileName, "fsched", "spcMonth3_Height", "25")
        WriteIni(IniFileName, "fsched", "spcMonth4_Height", "32.87")
        WriteIni(IniFileName, "fsched", "spcMonth5_Height", "50.21")
        WriteIni(IniFileName, "fsched", "spcMonth6_Height", "50")

        WriteIni(IniFileName, "fsched", "blnWeeklyDayMemo", "True")
        WriteIni(IniFileName, "fsched", "blnWeeklyMonthMemo", "True")
        WriteIni(IniFileName, "fsched", "blnWeeklyTodo", "True")
        WriteIni(IniFileName, "fsched", "blnWeeklyCategoryiLjung", "True")
        WriteIni(IniFileName, "fsched", "blnWeeklyCategoryHoliday", "False")
        WriteIni(IniFileName, "fsched", "spcWeekly1_Width", "222")
        WriteIni(IniFileName, "fsched", "spcWeekly2_Height", "240")
        WriteIni(IniFileName, "fsched", "spcWeekly3_Height", "20")
        WriteIni(IniFileName, "fsched", "spcWeekly4_Height", "25")
        WriteIni(IniFileName, "fsched", "spcWeekly5_Height", "33.03")
        WriteIni(IniFileName, "fsched", "spcWeekly6_Height", "50")

        WriteIni(IniFileName, "fsched", "bnlToolbarIconView", "False")
        WriteIni(IniFileName, "fsched", "bnlMonthLeftView", "True")
        WriteIni(IniFileName, "fsched", "bnlWeeklyLeftView", "True")

        WriteIni(IniFileName, "fsched", "blnDayWordWrap", "False")
        WriteIni(IniFileName, "fsched", "blnMonthWordWrap", "False")
        WriteIni(IniFileName, "fsched", "blnWeekView1234", "2")
    End Sub

    ''' <summary>
    ''' frmName only chooses which form supplies the Graphics object used for measuring; an
    ''' unrecognised name falls back to frmMain. The return value is str with line breaks inserted
    ''' so that lines fit within width pixels when drawn in fnt.
    ''' </summary>
    Public Function SetWidth(str As String, ByVal fnt As Font, ByVal width As Integer, frmName As String) As String
        ' A line break is put in front so that InStrRev always finds a line start, even for the
        ' first line. It is removed again before the function returns.
        Dim s As String = Environment.NewLine & str
        Dim i As Integer = 1
        Dim tmp As Integer
        Dim frm As Form = frmMain

        Try
            Select Case frmName
                Case "일별화면"
                    frm = frmDaily
                Case "주별화면"
                    frm = frmWeekly
                Case "월별화면"
                    frm = frmMonthly
                Case "통합검색"
                    frm = frmFind
                Case "주소록"
                    frm = frmJusoMain
            End Select


            ' Each pass moves i just past the next space and measures from the last line break up
            ' to there. When that is wider than width pixels, a line break is inserted after the
            ' space before the last word, if that space lies on the current line. When InStr finds
            ' no space it returns 0, i becomes 1 and the loop ends.
            Using g As Graphics = frm.CreateGraphics
                Do While i < s.Length
                    i = InStr(i, s, " ") + 1
                    If i = 1 Then Exit Do
                    tmp = InStrRev(s, Environment.NewLine, i)
                    If g.MeasureString(Mid(s, tmp, i - tmp + 1), fnt).Width > width Then
                        ' i - 1 is the space just found, so searching backward from i - 2 finds
                        ' the space before the last word. String.Insert counts from 0, so
                        ' inserting at that 1-based position puts the break right after the space.
                        ' A single word wider than width is never split.
                        Dim sp As Integer = InStrRev(s, " ", i - 2)
                        If sp > tmp Then s = s.Insert(sp, Environment.NewLine)
                    End If
                Loop
            End Using
            ' Removes the leading CR LF that was added at the start, returning the text from the
            ' character after it.
            s = Mid(s, InStr(s, vbCr) + 2)
            SetWidth = s
        Catch ex As Exception
            ' If measuring fails, the text is returned as wrapped so far, with the added leading
            ' line break still at the front.
            SetWidth = s
        End Try
    End Function


    ''' <summary>
    ''' The string goes directly to Process.Start, so a file path or a URL opens in whatever the
    ''' shell associates with it. Failures are shown to the user in a message box and are not passed
    ''' on to the caller.
    ''' </summary>
    Public Sub Process_Start_Link(ByVal strLink As String)

        Try
            System.Diagnostics.Process.Start(strLink)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Module-level fields last for the whole run and start as False or 0 until some caller assigns
    ''' them; nothing in this module reads them.
    ''' </summary>
    Public Ftp_Plag As Boolean
    Public Grd할일헤더클릭 As Boolean
    Public Grd추진헤더클릭 As Boolean
    Public Grd검색헤더클릭 As Boolean
    Public Bln_DB처음연결 As Boolean
    Public Opt수정일별 As Boolean
    Public Opt수정주별 As Boolean
    Public Opt수정월별 As Boolean
    Public intActiveChild_Flag As Short
    Public str마지막일정배경색 As String
    Public str높은우선순위배경색 As String
    Public bln특기사항알림 As Boolean
    Public msg특기사항알림 As String

End Module
