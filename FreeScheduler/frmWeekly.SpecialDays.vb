' Fills the weekly view's day grids with special-day entries ("특기사항") taken from T_Holiday. It
' first builds strHolidayYmd, a per-day table with the solar date, the converted lunar date and a
' flag for each of the 7 to 28 shown days. It then gathers four kinds of undeleted rows into
' parallel arrays that share one index: single-date solar rows, single-date lunar rows, yearly
' solar rows and yearly lunar rows. Lunar and yearly dates are rewritten to the matching shown
' solar date. Finally each day's grid gets a header row, the matching entries with their colours
' and fonts, a tooltip and weekday or holiday colours, and today's entries with an alert value are
' collected into msg특기사항알림.
Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strsqlYmd1 and strsqlYmd2 are yyyyMMdd strings. The shown days are counted from strsqlYmd1
    ''' alone, and strsqlYmd2 only bounds the solar queries. The grids in MyGrdArray are expected to
    ''' be empty, because each one gets its header row added here as row 0.
    ''' </summary>
    Private Sub View_특기사항(ByVal strsqlYmd1 As String, ByVal strsqlYmd2 As String)
        Dim m_strFilterYN As String = ""
        Dim strsqlYmdEn As String = ""
        Dim strsqlYmdEn2 As String = ""
        Dim i As Integer
        Dim aryHoliday_ymd(1) As String
        ' Holds one column per shown day. Row 0 is the lunar yyyyMMdd, row 1 the solar yyyyMMdd
        ' and row 2 the "1"/"0" flag from fun양음변환. It is resized to cntindex columns before use.
        Dim strHolidayYmd(2, 1) As String
        Dim aryHoliday_Lunar(i) As String
        Dim aryHoliday_refer(1) As String
        Dim aryHoliday_category(1) As String
        Dim aryHoliday_filter(1) As String
        Dim aryHoliday_color_back(1) As String
        Dim aryHoliday_color_cat(1) As String
        Dim holi글자색(1) As String
        Dim holi카테고리색(1) As String
        Dim holi배경색(1) As String
        Dim aryHoliday_content(1) As String
        Dim aryHoliday_bold(1) As String
        Dim aryHoliday_color(1) As String
        Dim aryHoliday_colorYN(1) As String
        Dim aryHoliday_ID(1) As String
        Dim aryHoliday_pre(1) As String
        Dim strSpace As String
        Dim strSpace2 As String
        Dim cDgvCellStyle As DataGridViewCellStyle

        ' boolToday marks the first day whose conversion flag is False. boolTomorrow marks the
        ' first flag-True day after that one, and together they fix the lunar query range
        ' strsqlYmdEn..strsqlYmdEn2.
        Dim boolToday As Boolean = False
        Dim boolTomorrow As Boolean = False
        Dim dtpDateTime_Now As Date
        Dim lngRefer As Long
        Dim strRefer As String
        Dim KDate As Globalization.KoreanLunisolarCalendar

        Dim hDgv As DataGridView
        Dim cntindex As Integer

        Try
            Dim bool휴일 As Boolean = False
            Dim bool포함필터 As Boolean
            Dim oReader1 As System.Data.OleDb.OleDbDataReader
            Dim strCategory As String
            Dim str구분 As String
            Dim strCatBack As String
            Dim strCatColor As String
            Dim strCatFilter As String
            Dim returnvalue As Boolean
            ' Only the first character of f_필터유무 counts. "1" turns on category filtering, while
            ' any other value or a missing T_Option row turns it off.
            oReader1 = db.ExecuteReader2("Select f_필터유무 from T_Option")
            If oReader1.Read Then
                If Mid(Trim(oReader1("f_필터유무")), 1, 1) = "1" Then
                    m_strFilterYN = "1"
                Else
                    m_strFilterYN = "0"
                End If
            Else
                m_strFilterYN = "0"
            End If
            oReader1.Close()

            '양력을 음력으로 전환하면 음력날짜를 화, 목 요일과 같이 알수가 없다
            '양력 7일사이중에 음력날짜가 있는다면 양력을 음력으로 변환해야한다
            Dim boolYN As Boolean
            Dim iYear As Short, iMonth As Short, iDay As Short
            KDate = New Globalization.KoreanLunisolarCalendar
            msg특기사항알림 = ""
            ' The checked radio button sets how many days are shown: 7, 14, 21 or 28. The same
            ' count sizes strHolidayYmd and picks how many grids from MyGrdArray are filled.
            If rbtnW1.Checked Then
                cntindex = 7
            ElseIf rbtnW2.Checked Then
                cntindex = 14
            ElseIf rbtnW3.Checked Then
                cntindex = 21
            ElseIf rbtnW4.Checked Then
                cntindex = 28
            End If
            ' strSpace holds ten spaces and strSpace2 holds eight. One of them is put in front of
            ' an entry's text when MnuTimeView is checked, and bold entries get the shorter one.
            strSpace = "          "
            strSpace2 = "        "

            '해당년월에 음력이 포함되어 있나 확인
            '포함되어 있다면 첫번째 음력이 있는년월일부터 끝나는 년월일을 산출
            bool휴일 = False

            Dim idx1 As Integer, idx2 As Integer
            boolYN = True
            ' Lunar conversion is done only for a start year strictly between 1000 and the last
            ' year KoreanLunisolarCalendar supports. Otherwise the lunar bounds become "1000" and
            ' strHolidayYmd gets the solar dates alone.
            If Val(Mid(strsqlYmd1, 1, 4)) > 1000 And Val(Mid(strsqlYmd1, 1, 4)) < KDate.MaxSupportedDateTime.Year.ToString Then
                ' ReDim Preserve can change only the last dimension, so the three-row shape stays
                ' and only the day count grows to cntindex.
                ReDim Preserve strHolidayYmd(2, cntindex - 1)
                ' strsqlYmd1 is rebuilt as "yyyy-MM-dd" for CDate. For example, "20240225" becomes
                ' 2024-02-25.
                Dim calday1 As Date = CDate(Mid(strsqlYmd1, 1, 4) & "-" & Mid(strsqlYmd1, 5, 2) & "-" & Mid(strsqlYmd1, 7, 2))
                Dim calday1_temp As Date
                boolToday = False
                boolTomorrow = False
                For i = 0 To cntindex - 1
                    calday1_temp = DateAdd(DateInterval.Day, i, calday1)
                    iYear = calday1_temp.Year
                    iMonth = calday1_temp.Month
                    iDay = calday1_temp.Day
                    ' The values left in iYear, iMonth and iDay after this call are stored below
                    ' as the day's lunar date, and the returned flag lands in boolYN.
                    returnvalue = fun양음변환(iYear, iMonth, iDay, boolYN)
                    ' The first flag-False day gives the lunar lower bound strsqlYmdEn.
                    If boolToday = False And boolYN = False Then    '음력의 첫번째 날자
                        strsqlYmdEn = Microsoft.VisualBasic.Format(iYear, "0000") & _
                                     Microsoft.VisualBasic.Format(iMonth, "00") & _
                                     Microsoft.VisualBasic.Format(iDay, "00")
                        boolToday = True
                    End If
                    ' Once a lower bound exists, the next flag-True day stops strsqlYmdEn2 from
                    ' moving further.
                    If boolToday = True And boolTomorrow = False And boolYN = True Then
                        boolTomorrow = True
                    End If
                    ' strsqlYmdEn2 keeps the lunar date of the last day before boolTomorrow turns
                    ' on. If no flag-True day follows, that is the lunar date of the last shown
                    ' day.
                    If Not boolTomorrow Then
                        strsqlYmdEn2 = Microsoft.VisualBasic.Format(iYear, "0000") & _
                                     Microsoft.VisualBasic.Format(iMonth, "00") & _
                                     Microsoft.VisualBasic.Format(iDay, "00")
                    End If
                    ' Row 0 is what single-date lunar rows are matched against in full, and yearly
                    ' lunar rows by its MMDD part.
                    strHolidayYmd(0, i) = Microsoft.VisualBasic.Format(iYear, "0000") & _
                                    Microsoft.VisualBasic.Format(iMonth, "00") & _
                                    Microsoft.VisualBasic.Format(iDay, "00")   '음력 양력 전환후 일자
                    strHolidayYmd(1, i) = Microsoft.VisualBasic.Format(calday1_temp.Year, "0000") & _
                                Microsoft.VisualBasic.Format(calday1_temp.Month, "00") & _
                                Microsoft.VisualBasic.Format(calday1_temp.Day, "00") '양력일자
                    ' Row 2 later shows the "(윤)" marker in the header and hides lunar-dated
                    ' entries on that day.
                    If boolYN Then
                        strHolidayYmd(2, i) = "1"
                    Else

                        strHolidayYmd(2, i) = "0"
                    End If
                Next
            Else
                ReDim Preserve strHolidayYmd(2, cntindex - 1)
                For i = 0 To cntindex - 1
                    ' Outside the supported years only the solar dates are filled. Row 0 stays
                    ' Nothing, which VB compares equal to "", and the header check for lunar text
                    ' relies on that.
                    strHolidayYmd(1, i) = Format(DateAdd(DateInterval.Day, i, CDate(Mid(strsqlYmd1, 1, 4) & "-" & Mid(strsqlYmd1, 5, 2) & "-" & Mid(strsqlYmd1, 7, 2))), "yyyyMMdd")
                Next
                strsqlYmdEn = 1000
                strsqlYmdEn2 = 1000
            End If

            '양력 기본
            oReader1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strsqlYmd1 & "' and f_년월일 <= '" & strsqlYmd2 & "' and f_반복 = '0' and f_음력 = '0') and f_삭제여부 = '0' order by f_년월일")
            ' idx1 is shared by all four queries and always equals the number of stored entries.
            ' Each later query appends after the earlier ones.
            idx1 = 0
            Do While oReader1.Read
                ' All thirteen arrays are grown to idx1 together so that one index addresses the
                ' same entry in each of them.
                ReDim Preserve aryHoliday_ID(idx1)
                ReDim Preserve aryHoliday_content(idx1)
                ReDim Preserve aryHoliday_ymd(idx1)
                ReDim Preserve aryHoliday_bold(idx1)
                ReDim Preserve aryHoliday_color(idx1)
                ReDim Preserve aryHoliday_colorYN(idx1)
                ReDim Preserve aryHoliday_Lunar(idx1)
                ReDim Preserve aryHoliday_pre(idx1)
                ReDim Preserve aryHoliday_refer(idx1)
                ReDim Preserve aryHoliday_category(idx1)
                ReDim Preserve aryHoliday_filter(idx1)
                ReDim Preserve aryHoliday_color_back(idx1)
                ReDim Preserve aryHoliday_color_cat(idx1)
                aryHoliday_ID(idx1) = oReader1("f_id")
                aryHoliday_content(idx1) = oReader1("f_특기내용")
                aryHoliday_ymd(idx1) = oReader1("f_년월일")
                aryHoliday_color(idx1) = oReader1("f_글자색")
                ' A NULL colour flag becomes "0", so the category text colour is used instead of
                ' f_글자색.
                If IsDBNull(oReader1("f_글자색여부")) Then
                    aryHoliday_colorYN(idx1) = "0"
                Else
                    aryHoliday_colorYN(idx1) = oReader1("f_글자색여부")
                End If
                aryHoliday_bold(idx1) = Trim(oReader1("f_글자굵게"))
                ' "9999" stands for a NULL alert value. The today check later only alerts when the
                ' value is below 9999.
                If IsDBNull(oReader1("f_알람예고일")) Then
                    aryHoliday_pre(idx1) = "9999"
                Else
                    aryHoliday_pre(idx1) = Trim(oReader1("f_알람예고일"))
                End If
                aryHoliday_Lunar(idx1) = Trim(oReader1("f_음력"))

                '카테고리 색
                strCategory = oReader1("f_카테고리")
                str구분 = "특기"
                strCatBack = " "
                strCatColor = " "
                strCatFilter = " "
                ' The three outputs are preset to " " before the lookup. The values left in
                ' strCatBack, strCatColor and strCatFilter after it become the entry's background
                ' colour, category colour and filter flag.
                returnvalue = fun카테고리조회(strCategory, str구분, strCatBack, strCatColor, strCatFilter)
                aryHoliday_category(idx1) = strCategory
                aryHoliday_filter(idx1) = strCatFilter
                '해당 카테고리의 배경색
                aryHoliday_refer(idx1) = strCategory
                aryHoliday_color_back(idx1) = strCatBack
                aryHoliday_color_cat(idx1) = strCatColor
                idx1 = idx1 + 1
            Loop
            oReader1.Close()

            '음력기본
            oReader1 = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & strsqlYmdEn & _
                    "' and f_년월일 <= '" & strsqlYmdEn2 & _
                   "' and f_반복 = '0' and f_음력 = '1') and f_삭제여부 = '0' order by f_년월일")
            ' These rows are single-date lunar rows (f_반복 '0', f_음력 '1') whose lunar date lies
            ' between strsqlYmdEn and strsqlYmdEn2, so the bounds must already be set by the day
            ' loop above.
            Do While oReader1.Read
                ReDim Preserve aryHoliday_ID(idx1)
                ReDim Preserve aryHoliday_content(idx1)
                ReDim Preserve aryHoliday_ymd(idx1)
                ReDim Preserve aryHoliday_bold(idx1)
                ReDim Preserve aryHoliday_color(idx1)
                ReDim Preserve aryHoliday_colorYN(idx1)
                ReDim Preserve aryHoliday_Lunar(idx1)
                ReDim Preserve aryHoliday_pre(idx1)
                ReDim Preserve aryHoliday_refer(idx1)
                ReDim Preserve aryHoliday_category(idx1)
                ReDim Preserve aryHoliday_filter(idx1)
                ReDim Preserve aryHoliday_color_back(idx1)
                ReDim Preserve aryHoliday_color_cat(idx1)
                aryHoliday_ID(idx1) = oReader1("f_id")
                aryHoliday_content(idx1) = oReader1("f_특기내용")
                aryHoliday_ymd(idx1) = oReader1("f_년월일")
                aryHoliday_color(idx1) = oReader1("f_글자색")
                If IsDBNull(oReader1("f_글자색여부")) Then
                    aryHoliday_colorYN(idx1) = "0"
                Else
                    aryHoliday_colorYN(idx1) = oReader1("f_글자색여부")
                End If
                aryHoliday_bold(idx1) = Trim(oReader1("f_글자굵게"))
                If IsDBNull(oReader1("f_알람예고일")) Then
                    aryHoliday_pre(idx1) = "9999"
                Else
                    aryHoliday_pre(idx1) = Trim(oReader1("f_알람예고일"))
                End If
                '카테고리 색
                strCategory = oReader1("f_카테고리")
                str구분 = "특기"
                strCatBack = " "
                strCatColor = " "
                strCatFilter = " "
                returnvalue = fun카테고리조회(strCategory, str구분, strCatBack, strCatColor, strCatFilter)
                aryHoliday_category(idx1) = strCategory
                aryHoliday_filter(idx1) = strCatFilter
                '해당 카테고리의 배경색
                aryHoliday_refer(idx1) = strCategory
                aryHoliday_color_back(idx1) = strCatBack
                aryHoliday_color_cat(idx1) = strCatColor
                aryHoliday_Lunar(idx1) = Trim(oReader1("f_음력"))
                ' The stored lunar yyyyMMdd is replaced by the solar date of the shown day whose
                ' row 0 equals it. If no day matches, the lunar date stays and can match a grid
                ' day only if it equals that day's solar date.
                If aryHoliday_Lunar(idx1) = "1" Then
                    For cnt = 0 To cntindex - 1
                        If strHolidayYmd(0, cnt) = aryHoliday_ymd(idx1) Then
                            aryHoliday_ymd(idx1) = strHolidayYmd(1, cnt)
                            Exit For
                        End If
                    Next

                End If
                idx1 = idx1 + 1
            Loop
            oReader1.Close()

            '양력 특기사항중 요일지정의 경우
            '새해나 지지난해에서 올해 혹은 내년를 보여주는 경우가 있기에 기본적으로 기준년도를 사용할수없다
            '한주중 연도가 일요일 기준으로 바뀔뿐 나머지는 모두 같다
            '첫번째년도와 끝나는 년도를 구해서 시작년도는 끝나는년도로 마무리년도는 처음년도로 처리를 해준다
            strRefer = ""
            ' A start month greater than the end month means the range crosses a new year, so the
            ' MMDD window wraps and needs OR. For example, 20231228..20240103 gives MMDD >= "1228"
            ' or <= "0103".
            If Microsoft.VisualBasic.Mid(strsqlYmd1, 5, 2) > Microsoft.VisualBasic.Mid(strsqlYmd2, 5, 2) Then
                ' Only yearly rows with f_요일 = '9' are read here, compared by the MMDD part of
                ' f_년월일 alone so that any origin year matches.
                oReader1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & _
                       "' or mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & _
                       "') and f_삭제여부 = '0' order by f_년월일")
            Else
                oReader1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmd1, 5, 4) & _
                       "' and mid(f_년월일,5,4) <= '" & Mid(strsqlYmd2, 5, 4) & _
                       "' and f_음력 = '0') and f_삭제여부 = '0' order by f_년월일")
            End If
            ' Each row is matched to a shown day by MMDD. The year of that shown day decides the
            ' anniversary count.
            Do While oReader1.Read
                ReDim Preserve aryHoliday_ID(idx1)
                ReDim Preserve aryHoliday_content(idx1)
                ReDim Preserve aryHoliday_ymd(idx1)
                ReDim Preserve aryHoliday_bold(idx1)
                ReDim Preserve aryHoliday_color(idx1)
                ReDim Preserve aryHoliday_colorYN(idx1)
                ReDim Preserve aryHoliday_Lunar(idx1)
                ReDim Preserve aryHoliday_pre(idx1)
                ReDim Preserve aryHoliday_refer(idx1)
                ReDim Preserve aryHoliday_category(idx1)
                ReDim Preserve aryHoliday_filter(idx1)
                ReDim Preserve aryHoliday_color_back(idx1)
                ReDim Preserve aryHoliday_color_cat(idx1)
                ' "5000" stays as the reference year when no shown day has this row's MMDD.
                strRefer = "5000"
                'Next년도 다음년도 이지만 그다음년도에서 구하여진 년도를 가저온다
                For cnt = 0 To cntindex - 1
                    ' The row's MMDD is looked up among the solar dates of the shown days, and the
                    ' year of the first match is taken.
                    If Mid(strHolidayYmd(1, cnt), 5, 4) = Microsoft.VisualBasic.Mid(oReader1("f_년월일"), 5, 4) Then
                        strRefer = Mid(strHolidayYmd(1, cnt), 1, 4)
                        Exit For
                    End If
                Next
                '보여주어야 할 기준년도에서 원년도의 년차를 구해서 주년 이라는 표시를 해준다
                lngRefer = strRefer - Val(Mid(oReader1("f_년월일"), 1, 4))
                ' Rows whose origin year is after the shown year are dropped. idx1 is not advanced
                ' for them, so the slot just grown is reused by the next row.
                If lngRefer >= 0 Then
                    aryHoliday_ID(idx1) = oReader1("f_id")

                    '2015.09.18 주년표시는 단기나 주중은 모두 같게
                    If Trim(oReader1("f_주년표시")) = "1" Then
                        ' With f_주년표시 = "1", a count of 0 shows the plain text, and 14 shows "text
                        ' [14주년]".
                        If lngRefer = 0 Then
                            aryHoliday_content(idx1) = oReader1("f_특기내용")
                        Else
                            aryHoliday_content(idx1) = oReader1("f_특기내용") & " [" & lngRefer & "주년]"
                        End If
                    Else
                        aryHoliday_content(idx1) = oReader1("f_특기내용")
                    End If

                    ' The stored date still carries the origin year. The loop below replaces it
                    ' with the shown solar date that has the same MMDD, so the per-day comparison
                    ' can use whole dates.
                    aryHoliday_ymd(idx1) = oReader1("f_년월일")
                    aryHoliday_color(idx1) = oReader1("f_글자색")
                    If IsDBNull(oReader1("f_글자색여부")) Then
                        aryHoliday_colorYN(idx1) = "0"
                    Else
                        aryHoliday_colorYN(idx1) = oReader1("f_글자색여부")
                    End If
                    aryHoliday_bold(idx1) = Trim(oReader1("f_글자굵게"))
                    If IsDBNull(oReader1("f_알람예고일")) Then
                        aryHoliday_pre(idx1) = "9999"
                    Else
                        aryHoliday_pre(idx1) = Trim(oReader1("f_알람예고일"))
                    End If
                    '카테고리 색
                    strCategory = oReader1("f_카테고리")
                    str구분 = "특기"
                    strCatBack = " "
                    strCatColor = " "
                    strCatFilter = " "
                    returnvalue = fun카테고리조회(strCategory, str구분, strCatBack, strCatColor, strCatFilter)
                    aryHoliday_category(idx1) = strCategory
                    aryHoliday_filter(idx1) = strCatFilter
                    '해당 카테고리의 배경색
                    aryHoliday_refer(idx1) = strCategory
                    aryHoliday_color_back(idx1) = strCatBack
                    aryHoliday_color_cat(idx1) = strCatColor
                    aryHoliday_Lunar(idx1) = Trim(oReader1("f_음력"))
                    For cnt = 0 To cntindex - 1
                        If aryHoliday_Lunar(idx1) = "1" Then
                            If Mid(strHolidayYmd(0, cnt), 5, 4) = Microsoft.VisualBasic.Mid(aryHoliday_ymd(idx1), 5, 4) Then
                                aryHoliday_ymd(idx1) = strHolidayYmd(1, cnt)
                                Exit For
                            End If
                        Else
                            ' For solar rows the match is on row 1 (solar) MMDD. For example,
                            ' 20100315 becomes 20240315 when that day is shown.
                            If Mid(strHolidayYmd(1, cnt), 5, 4) = Microsoft.VisualBasic.Mid(aryHoliday_ymd(idx1), 5, 4) Then
                                aryHoliday_ymd(idx1) = strHolidayYmd(1, cnt)
                                Exit For
                            End If
                        End If
                    Next
                    idx1 = idx1 + 1
                End If
            Loop
            oReader1.Close()

            '음력 특기사항중 요일지정의 경우 년도가 틀린다
            If Microsoft.VisualBasic.Mid(strsqlYmdEn, 5, 2) > Microsoft.VisualBasic.Mid(strsqlYmdEn2, 5, 2) Then
                ' This is the same wrap test as for solar yearly rows, but on the lunar bounds
                ' strsqlYmdEn and strsqlYmdEn2. Lunar month and day are compared, not solar ones.
                oReader1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmdEn, 5, 4) & _
                       "' or mid(f_년월일,5,4) <= '" & Mid(strsqlYmdEn2, 5, 4) & _
                       "') and f_삭제여부 = '0' order by f_년월일")
            Else
                oReader1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(strsqlYmdEn, 5, 4) & _
                       "' and mid(f_년월일,5,4) <= '" & Mid(strsqlYmdEn2, 5, 4) & _
                       "' and f_음력 = '1') and f_삭제여부 = '0' order by f_년월일")
            End If
            ' Yearly lunar rows are matched on lunar MMDD (row 0), and their anniversary is
            ' counted from the lunar year of the matching day.
            Do While oReader1.Read
                ReDim Preserve aryHoliday_ID(idx1)
                ReDim Preserve aryHoliday_content(idx1)
                ReDim Preserve aryHoliday_ymd(idx1)
                ReDim Preserve aryHoliday_bold(idx1)
                ReDim Preserve aryHoliday_color(idx1)
                ReDim Preserve aryHoliday_colorYN(idx1)
                ReDim Preserve aryHoliday_Lunar(idx1)
                ReDim Preserve aryHoliday_pre(idx1)
                ReDim Preserve aryHoliday_refer(idx1)
                ReDim Preserve aryHoliday_category(idx1)
                ReDim Preserve aryHoliday_filter(idx1)
                ReDim Preserve aryHoliday_color_back(idx1)
                ReDim Preserve aryHoliday_color_cat(idx1)
                strRefer = "5000"
                'Next년도 다음년도 이지만 그다음년도에서 구하여진 년도를 가저온다
                For cnt = 0 To cntindex - 1
                    ' The reference year is taken from the lunar date of the matching day, not
                    ' from its solar date.
                    If Mid(strHolidayYmd(0, cnt), 5, 4) = Microsoft.VisualBasic.Mid(oReader1("f_년월일"), 5, 4) Then
                        strRefer = Mid(strHolidayYmd(0, cnt), 1, 4)
                        Exit For
                    End If
                Next
                '보여주어야 할 기준년도에서 원년도의 년차를 구해서 주년 이라는 표시를 해준다
                lngRefer = Val(strRefer) - Val(Mid(oReader1("f_년월일"), 1, 4))
                ' As with yearly solar rows, a negative year difference drops the row and leaves
                ' idx1 unchanged.
                If lngRefer >= 0 Then
                    aryHoliday_ID(idx1) = oReader1("f_id")

                    '2015.09.18 주년표시는 단기나 주중은 모두 같게
                    If Trim(oReader1("f_주년표시")) = "1" Then
                        If lngRefer = 0 Then
                            aryHoliday_content(idx1) = oReader1("f_특기내용")
                        Else
                            aryHoliday_content(idx1) = oReader1("f_특기내용") & " [" & lngRefer & "주년]"
                        End If
                    Else
                        aryHoliday_content(idx1) = oReader1("f_특기내용")
                    End If
                    aryHoliday_ymd(idx1) = oReader1("f_년월일")
                    aryHoliday_color(idx1) = oReader1("f_글자색")
                    If IsDBNull(oReader1("f_글자색여부")) Then
                        aryHoliday_colorYN(idx1) = "0"
                    Else
                        aryHoliday_colorYN(idx1) = oReader1("f_글자색여부")
                    End If
                    aryHoliday_bold(idx1) = Trim(oReader1("f_글자굵게"))
                    If IsDBNull(oReader1("f_알람예고일")) Then
                        aryHoliday_pre(idx1) = "9999"
                    Else
                        aryHoliday_pre(idx1) = Trim(oReader1("f_알람예고일"))
                    End If
                    '카테고리 색
                    strCategory = oReader1("f_카테고리")
                    str구분 = "특기"
                    strCatBack = " "
                    strCatColor = " "
                    strCatFilter = " "
                    returnvalue = fun카테고리조회(strCategory, str구분, strCatBack, strCatColor, strCatFilter)
                    aryHoliday_category(idx1) = strCategory
                    aryHoliday_filter(idx1) = strCatFilter
                    '해당 카테고리의 배경색
                    aryHoliday_refer(idx1) = strCategory
                    aryHoliday_color_back(idx1) = strCatBack
                    aryHoliday_color_cat(idx1) = strCatColor
                    aryHoliday_Lunar(idx1) = Trim(oReader1("f_음력"))
                    ' The lunar MMDD is mapped to the solar date of the first shown day whose
                    ' lunar MMDD matches, so the row is shown on that solar day.
                    For cnt = 0 To cntindex - 1
                        If aryHoliday_Lunar(idx1) = "1" Then
                            If Mid(strHolidayYmd(0, cnt), 5, 4) = Microsoft.VisualBasic.Mid(aryHoliday_ymd(idx1), 5, 4) Then
                                aryHoliday_ymd(idx1) = strHolidayYmd(1, cnt)
                                Exit For
                            End If
                        Else
                            If Mid(strHolidayYmd(1, cnt), 5, 4) = Microsoft.VisualBasic.Mid(aryHoliday_ymd(idx1), 5, 4) Then
                                aryHoliday_ymd(idx1) = strHolidayYmd(1, cnt)
                                Exit For
                            End If
                        End If
                    Next
                    idx1 = idx1 + 1
                End If
            Loop
            oReader1.Close()

            ' With no entries, the arrays keep their declared sizes and hold no records, so the
            ' per-day entry loop is skipped entirely.
            If idx1 = 0 Then
                bool포함필터 = False
            Else
                bool포함필터 = True
            End If

            For idx2 = 0 To cntindex - 1  '몇주동안을 보여줄것인가를 위해 cntindex = 7, 14 등으로 사용
                ' MyGrdArray(idx2) is the grid for the idx2-th shown day. Its order must follow
                ' the day order in strHolidayYmd.
                hDgv = MyGrdArray(idx2)
                ' The grid whose solar date equals WeekCalen.Tag becomes SelectedGrid.
                If strHolidayYmd(1, idx2) = WeekCalen.Tag Then
                    Me.SelectedGrid = hDgv
                End If
                hDgv.AllowDrop = True
                ' The header shows "M/D" on the first of a month and the bare day otherwise. For
                ' example, 20240301 shows "3/1" and 20240302 shows "2". The last column keeps the
                ' full yyyyMMdd.
                If Mid(strHolidayYmd(1, idx2), 7, 2) = "01" Then
                    hDgv.Rows.Add("", Val(Mid(strHolidayYmd(1, idx2), 5, 2)) & "/" & Val(Mid(strHolidayYmd(1, idx2), 7, 2)), "", "", "", strHolidayYmd(1, idx2))
                Else
                    hDgv.Rows.Add("", Val(Mid(strHolidayYmd(1, idx2), 7, 2)), "", "", "", strHolidayYmd(1, idx2))
                End If
                '전체 추가사건
                ToolTip1.SetToolTip(hDgv, "[ " & Mid(strHolidayYmd(1, idx2), 1, 4) & "년 " & Mid(strHolidayYmd(1, idx2), 5, 2) & "월 " & Mid(strHolidayYmd(1, idx2), 7, 2) & "일 전체자료 ]")
                ' The tooltip starts with the day's full date plus a blank line. Each entry added
                ' below appends one more line to it.
                ToolTip1.SetToolTip(hDgv, ToolTip1.GetToolTip(hDgv) & vbCrLf & "              ")
                ' Freezing row 0 keeps the date header in place while the entries scroll.
                hDgv.Rows(0).Frozen = True

                ' An empty row 0 means no lunar date was computed for this day, so no lunar text
                ' is appended.
                If strHolidayYmd(0, idx2) = "" Then
                    ' Past the lunar calendar's last year there is no lunar date to show.
                ElseIf MnuLunarView.Checked Then
                    '2014.11.07
                    If strHolidayYmd(2, idx2) = "1" Then
                        ' Val then Format "##" drops leading zeros from the lunar month and day.
                        ' For example, lunar "0211" is shown as "2/11". Flag-"1" days get the
                        ' "(윤)" prefix instead of brackets.
                        hDgv.Rows(0).Cells(1).Value = hDgv.Rows(0).Cells(1).Value & "    (윤)" & Microsoft.VisualBasic.Format(Val(Microsoft.VisualBasic.Mid(strHolidayYmd(0, idx2), 5, 2)), "##") & "/" & Microsoft.VisualBasic.Format(Val(Microsoft.VisualBasic.Mid(strHolidayYmd(0, idx2), 7, 2)), "##")
                    Else
                        hDgv.Rows(0).Cells(1).Value = hDgv.Rows(0).Cells(1).Value & "    (" & Microsoft.VisualBasic.Format(Val(Microsoft.VisualBasic.Mid(strHolidayYmd(0, idx2), 5, 2)), "##") & "/" & Microsoft.VisualBasic.Format(Val(Microsoft.VisualBasic.Mid(strHolidayYmd(0, idx2), 7, 2)), "##") & ")"
                    End If
                    '2014.11.07
                ElseIf Mid(strHolidayYmd(1, idx2), 7, 2) = "01" Or Mid(strHolidayYmd(1, idx2), 7, 2) = "07" Or Mid(strHolidayYmd(1, idx2), 7, 2) = "13" Or Mid(strHolidayYmd(1, idx2), 7, 2) = "19" Or Mid(strHolidayYmd(1, idx2), 7, 2) = "25" Then
                    '2014.11.07
                    If strHolidayYmd(2, idx2) = "1" Then
                        ' Without MnuLunarView, the lunar date is still shown on solar days 1, 7,
                        ' 13, 19 and 25, so a few lunar dates appear in each month.
                        hDgv.Rows(0).Cells(1).Value = hDgv.Rows(0).Cells(1).Value & "    (윤)" & Microsoft.VisualBasic.Format(Val(Microsoft.VisualBasic.Mid(strHolidayYmd(0, idx2), 5, 2)), "##") & "/" & Microsoft.VisualBasic.Format(Val(Microsoft.VisualBasic.Mid(strHolidayYmd(0, idx2), 7, 2)), "##")
                    Else
                        hDgv.Rows(0).Cells(1).Value = hDgv.Rows(0).Cells(1).Value & "    (" & Microsoft.VisualBasic.Format(Val(Microsoft.VisualBasic.Mid(strHolidayYmd(0, idx2), 5, 2)), "##") & "/" & Microsoft.VisualBasic.Format(Val(Microsoft.VisualBasic.Mid(strHolidayYmd(0, idx2), 7, 2)), "##") & ")"
                    End If
                    '2014.11.07
                End If
                For i = 0 To (aryHoliday_ymd.Length) - 1
                    ' A flag-"1" day never shows lunar-dated entries. Each row is compared with
                    ' this day's solar date.
                    If bool포함필터 = False Then
                        Exit For
                    End If
                    ' Lunar-dated entries are never listed on flag-"1" days, the same days whose
                    ' header shows "(윤)".
                    If aryHoliday_Lunar(i) = "1" And strHolidayYmd(2, idx2) = "1" Then
                        GoTo NextI
                    End If

                    ' And binds tighter than Or here. With filtering off every entry passes, and
                    ' with filtering on only entries whose category filter is "1" pass.
                    If m_strFilterYN = "0" Or m_strFilterYN = "1" And aryHoliday_filter(i) = "1" Then
                        If strHolidayYmd(1, idx2) = aryHoliday_ymd(i) Then
                            ' Column 3 is "01" followed by the date and column 4 is "0". Only the
                            ' text column gets the space padding that MnuTimeView selects.
                            If MnuTimeView.Checked Then
                                If aryHoliday_bold(i) = "1" Then
                                    hDgv.Rows.Add(aryHoliday_ID(i), strSpace2 & aryHoliday_content(i), "01" & aryHoliday_ymd(i), "0", "", "")
                                Else
                                    hDgv.Rows.Add(aryHoliday_ID(i), strSpace & aryHoliday_content(i), "01" & aryHoliday_ymd(i), "0", "", "")
                                End If
                            Else
                                hDgv.Rows.Add(aryHoliday_ID(i), aryHoliday_content(i), "01" & aryHoliday_ymd(i), "0", "", "")
                            End If
                            ' A new style per row lets each entry keep its own font and colours.
                            ' That style replaces the row's default style.
                            cDgvCellStyle = New DataGridViewCellStyle
                            If aryHoliday_bold(i) = "1" Then
                                cDgvCellStyle.Font = New Font(hDgv.DefaultCellStyle.Font, FontStyle.Bold)
                            End If
                            ' A colour flag of "1" uses the entry's own f_글자색, and any other value
                            ' uses the category text colour. The numeric strings are converted to
                            ' Integer for FromArgb.
                            If Trim(aryHoliday_colorYN(i)) = "1" Then
                                cDgvCellStyle.ForeColor = Color.FromArgb(aryHoliday_color(i))
                                ' The category background is applied unless the category value is
                                ' "t0" or the background value is "-1".
                                If aryHoliday_refer(i) <> "t0" Then
                                    If aryHoliday_color_back(i) <> "-1" Then
                                        cDgvCellStyle.BackColor = Color.FromArgb(aryHoliday_color_back(i))
                                    End If
                                End If
                            Else
                                cDgvCellStyle.ForeColor = Color.FromArgb(aryHoliday_color_cat(i))
                                If aryHoliday_refer(i) <> "t0" Then
                                    If aryHoliday_color_back(i) <> "-1" Then
                                        cDgvCellStyle.BackColor = Color.FromArgb(aryHoliday_color_back(i))
                                    End If
                                End If
                            End If
                            hDgv.Rows(hDgv.Rows.Count - 1).DefaultCellStyle = cDgvCellStyle
                            cDgvCellStyle = Nothing

                            ' Each entry adds at most its first 50 characters to the day's
                            ' tooltip.
                            ToolTip1.SetToolTip(hDgv, ToolTip1.GetToolTip(hDgv) & vbCrLf & Microsoft.VisualBasic.Left(hDgv.Rows(hDgv.Rows.Count - 1).Cells(1).Value, 50))
                            dtpDateTime_Now = Now()    '2010.06.25
                            ' Only the grid for the current system date collects alerts.
                            If strHolidayYmd(1, idx2) = Format(dtpDateTime_Now.Date, "yyyyMMdd") Then
                                ' Entries with a NULL alert value (stored as 9999) or a value of
                                ' 9999 or more are left out of msg특기사항알림.
                                If Val(aryHoliday_pre(i)) < 9999 Then
                                    '특기사항알림
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & aryHoliday_content(i)
                                End If
                            End If
                            ' A "t1" entry on this day sets bool휴일, so the day gets holiday
                            ' colours below. The flag is cleared again once those colours are
                            ' applied.
                            If aryHoliday_refer(i) = "t1" Then
                                bool휴일 = True
                            End If
                        End If
                    End If
NextI:
                Next

                ' With mnuStartSunday checked, Tags 0, 7, 14 and 21 (the first grid of each week)
                ' get the holiday colours. Otherwise Tags 6, 13, 20 and 27 (the last grid of each
                ' week) get them. Any day with a "t1" entry gets them as well.
                If mnuStartSunday.Checked Then
                    If bool휴일 Or hDgv.Tag = 0 Or hDgv.Tag = 7 Or hDgv.Tag = 14 Or hDgv.Tag = 21 Then
                        hDgv.BackgroundColor = Color.FromArgb(iM일요일배경색)
                        hDgv.DefaultCellStyle.BackColor = hDgv.BackgroundColor
                        cDgvCellStyle = New DataGridViewCellStyle
                        cDgvCellStyle.ForeColor = Color.FromArgb(str휴일글자색)
                        ' The header row gets the holiday text colour and a bold font. Entry rows
                        ' keep the styles set above, and only the background of cells without
                        ' their own colour changes.
                        hDgv.Rows(0).DefaultCellStyle = cDgvCellStyle
                        cDgvCellStyle.Font = New Font(hDgv.DefaultCellStyle.Font, FontStyle.Bold)
                        hDgv.Rows(0).DefaultCellStyle = cDgvCellStyle
                        cDgvCellStyle = Nothing
                        bool휴일 = False
                    Else
                        ' Ordinary days get the weekday background, and their header is set bold
                        ' with the default text colour.
                        hDgv.BackgroundColor = Color.FromArgb(iM평일배경색)
                        hDgv.DefaultCellStyle.BackColor = hDgv.BackgroundColor
                        cDgvCellStyle = New DataGridViewCellStyle
                        cDgvCellStyle.Font = New Font(hDgv.DefaultCellStyle.Font, FontStyle.Bold)
                        hDgv.Rows(0).DefaultCellStyle = cDgvCellStyle
                        cDgvCellStyle = Nothing
                    End If
                Else
                    If bool휴일 Or hDgv.Tag = 6 Or hDgv.Tag = 13 Or hDgv.Tag = 20 Or hDgv.Tag = 27 Then
                        hDgv.BackgroundColor = Color.FromArgb(iM일요일배경색)
                        hDgv.DefaultCellStyle.BackColor = hDgv.BackgroundColor
                        cDgvCellStyle = New DataGridViewCellStyle
                        cDgvCellStyle.ForeColor = Color.FromArgb(str휴일글자색)
                        hDgv.Rows(0).DefaultCellStyle = cDgvCellStyle
                        cDgvCellStyle.Font = New Font(hDgv.DefaultCellStyle.Font, FontStyle.Bold)
                        hDgv.Rows(0).DefaultCellStyle = cDgvCellStyle
                        cDgvCellStyle = Nothing
                        bool휴일 = False
                    Else
                        hDgv.BackgroundColor = Color.FromArgb(iM평일배경색)
                        hDgv.DefaultCellStyle.BackColor = hDgv.BackgroundColor
                        cDgvCellStyle = New DataGridViewCellStyle
                        cDgvCellStyle.Font = New Font(hDgv.DefaultCellStyle.Font, FontStyle.Bold)
                        hDgv.Rows(0).DefaultCellStyle = cDgvCellStyle
                        cDgvCellStyle = Nothing
                    End If
                End If

                ' Today's grid is recoloured after the weekday and holiday colours, so the today
                ' colour always wins.
                dtpDateTime_Now = Now()
                If strHolidayYmd(1, idx2) = Format(dtpDateTime_Now.Date, "yyyyMMdd") Then
                    hDgv.BackgroundColor = Color.FromArgb(str주월오늘배경색)
                    hDgv.DefaultCellStyle.BackColor = hDgv.BackgroundColor
                End If
                ' Grid lines are painted in the background colour, so no cell borders show.
                hDgv.GridColor = hDgv.BackgroundColor
                hDgv.DefaultCellStyle.BackColor = hDgv.BackgroundColor
                hDgv.GridColor = hDgv.BackgroundColor
                ' ClearSelection leaves no cell highlighted after filling.
                hDgv.ClearSelection()
            Next

        Catch ex As Exception
            ' Any exception stops the filling at the current day and shows the message with the
            ' form's title. Grids already filled keep their rows.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


End Class
