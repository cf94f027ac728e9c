' Fills each day cell of the month view with its special-day entries from T_Holiday, along with
' the cell's solar day number, its converted (lunar) date and its background colours. The work
' runs in stages inside one method. First it builds a day table with, for each visible cell, the
' solar date, the date returned by fun양음변환 and a leap flag. Then four queries (one-time solar,
' one-time lunar, yearly solar, yearly lunar) append into one set of parallel arrays through a
' shared counter. Last, it walks MyGrdArray cell by cell, adding rows, tooltips and styles. The
' lunar queries use the firstday/endday range found while building the day table, and the method
' also sets the form's SelectedGrid and msg특기사항알림.
Option Explicit On
Imports System.Globalization
Imports System.Data.OleDb

Partial Public Class frmMonthly
    Inherits Form

    ''' <summary>
    ''' strsqlYmd1 is the yyyyMMdd of the first visible cell and the start of the day table;
    ''' strsqlYmd2 is only the upper bound of the solar queries. (MyWeekDay - 1) + last_day counts
    ''' leading cells plus the month's days, which fixes how many cells are filled; ls_Year and
    ''' ls_mon are not read.
    ''' </summary>
    Private Sub View_특기사항(ls_Year As String, ls_mon As String, last_day As Integer, MyWeekDay As Integer, strsqlYmd1 As String,
                             strsqlYmd2 As String)
        Dim rtn As Boolean
        Dim i As Integer, k As Integer, knn As Integer
        Dim SumDay As Integer = 0
        Dim DayCnt As Integer
        Dim firstday As String = ""
        Dim endday As String = ""
        Dim grd As DataGridView
        Dim dt1 As DateTime
        Dim csd As DateTime
        Dim moon_sunday As Boolean
        Dim rs, rs2 As OleDbDataReader
        ' AA has one column per visible cell: row 0 holds the date returned by fun양음변환, shown
        ' later as the lunar date; row 1 holds the solar yyyyMMdd; row 2 holds "1" or "0" from
        ' mark. It is resized once DayCnt is known.
        Dim AA(2, 1) As String
        Dim mark0 As String
        Dim mark1 As String
        ' s_sdate and the single-dimension arrays up to CCC are parallel per-entry arrays indexed
        ' by k; all four query loops grow them together, so they must keep the same length.
        Dim s_sdate(1) As String
        Dim BB(1) As String
        Dim CC(1) As String
        Dim DD(1) As String
        Dim KK(1) As String
        Dim LL(1) As String
        Dim NN(1) As String
        Dim PP(1) As String
        Dim QQ(1) As String
        ' SumDay is still 0 here, so SS starts with a single slot and is later resized with the
        ' others.
        Dim SS(SumDay) As String
        Dim SS_Class(1) As String
        Dim Rangedate1 As String
        Dim BBB(1) As String
        Dim CCC(1) As String
        Dim ss_CC_id As String
        Dim ss_Cname As String
        Dim bRtn As Boolean
        Dim ss_Option_filter As String = ""
        Dim ln_year As Long
        Dim calendar As KoreanLunisolarCalendar
        Dim ssdate As Boolean
        Dim yy, mm, dy As Short
        Dim mark As Boolean
        Dim bStart As Boolean = False
        Dim bEnd As Boolean = False
        Try
            moon_sunday = False
            ' The filter is on only when the first character of f_필터유무 is "1"; a missing T_Option
            ' row or any other value leaves it off.
            rs2 = db.ExecuteReader2("Select f_필터유무 from T_Option")
            If rs2.Read Then
                If Mid(Trim(rs2("f_필터유무")), 1, 1) = "1" Then
                    ss_Option_filter = "1"
                Else
                    ss_Option_filter = "0"
                End If
            Else
                ss_Option_filter = "0"
            End If
            rs2.Close()
            calendar = New System.Globalization.KoreanLunisolarCalendar
            msg특기사항알림 = ""
            ' The cell count is the leading days plus the month's days, padded to 35 or, when that
            ' overflows, to 42. Example: MyWeekDay 7 and last_day 31 give 6 + 31 = 37, so SumDay
            ' is -2, becomes 42 - 37 = 5, and DayCnt is 42. MyWeekDay 4 and last_day 30 give 33,
            ' SumDay 2 and DayCnt 35.
            SumDay = 35 - ((MyWeekDay - 1) + last_day)
            If SumDay < 0 Then SumDay = 42 - ((MyWeekDay - 1) + last_day)
            DayCnt = (MyWeekDay - 1) + last_day + SumDay '해당월의 총일수
            mark0 = "          "
            mark1 = "        "
            moon_sunday = False
            mark = True

            ' Lunar dates are filled in only for start years above 1000 and below the last year
            ' KoreanLunisolarCalendar supports. Otherwise only the solar dates are filled in, and
            ' firstday and endday are set to "1000".
            If Val(Mid(strsqlYmd1, 1, 4)) > 1000 And Val(Mid(strsqlYmd1, 1, 4)) < calendar.MaxSupportedDateTime.Year.ToString Then
                ' Only the last dimension grows, which ReDim Preserve allows on a two-dimensional
                ' array.
                ReDim Preserve AA(2, DayCnt - 1)
                dt1 = Mid(strsqlYmd1, 1, 4) + "-" + Mid(strsqlYmd1, 5, 2) + "-" + Mid(strsqlYmd1, 7, 2)

                bStart = False
                bEnd = False
                For i = 0 To DayCnt - 1
                    ' Cell i is the start date plus i days, so AA column i lines up with
                    ' MyGrdArray(i) in the display loop.
                    csd = DateAdd(DateInterval.Day, i, dt1)
                    yy = csd.Year
                    mm = csd.Month
                    dy = csd.Day

                    ' yy, mm and dy start as the solar date and go with mark to fun양음변환. Whatever
                    ' they and mark hold afterwards fills AA rows 0 and 2, while row 1 is rebuilt
                    ' from csd and so keeps the solar date.
                    ssdate = fun양음변환(yy, mm, dy, mark)   ' true 양력을 음력
                    ' firstday is the row-0 date of the first cell whose mark is False. With the
                    ' next two blocks it brackets the first unbroken run of such cells, which
                    ' becomes the date range of both lunar queries.
                    If bStart = False And mark = False Then
                        firstday = (Format(yy, "0000")) + (Format(mm, "00")) + (Format(dy, "00"))
                        bStart = True
                    End If

                    ' The first marked cell after the run starts closes the range. This check
                    ' comes before the endday update, so that marked cell is left out.
                    If bStart = True And bEnd = False And mark = True Then
                        bEnd = True
                    End If

                    If bEnd = False Then
                        endday = (Format(yy, "0000")) + (Format(mm, "00")) + (Format(dy, "00"))
                    End If


                    AA(0, i) = Format(yy, "0000") + Format(mm, "00") + Format(dy, "00")
                    AA(1, i) = Format(csd.Year, "0000") + Format(csd.Month, "00") + Format(csd.Day, "00")
                    If mark Then
                        AA(2, i) = "1"
                    Else
                        AA(2, i) = "0"
                    End If
                Next i
                '-----------------------------------------
            Else
                ' Row 0 is never set on this path, so the display loop treats every cell as having
                ' no lunar date.
                ReDim Preserve AA(2, DayCnt - 1)
                dt1 = Mid(strsqlYmd1, 1, 4) + "-" + Mid(strsqlYmd1, 5, 2) + "-" + Mid(strsqlYmd1, 7, 2)
                For i = 0 To DayCnt - 1
                    csd = DateAdd(DateInterval.Day, i, dt1)
                    AA(1, i) = Format(csd.Year, "0000") + Format(csd.Month, "00") + Format(csd.Day, "00")
                    AA(2, i) = "0"
                Next i
                ' With no converted dates, the one-time lunar range collapses to the single value
                ' "1000". The repeating lunar query then compares month-day against empty strings,
                ' because Mid of "1000" from position 5 is empty.
                firstday = 1000
                endday = 1000
            End If
            ' One-time solar entries are those whose stored date lies between the first and last
            ' visible dates. The comparison is on strings, which keeps date order for fixed-width
            ' yyyyMMdd values.
            rs = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & Replace(strsqlYmd1, "'", "''") & "' and f_년월일 <= '" & Replace(strsqlYmd2, "'", "''") & "' and f_반복 = '0' and f_음력 = '0') and f_삭제여부 = '0' order by f_년월일")
            k = 0
            While rs.Read()
                ' ReDim Preserve to k makes the length k + 1, so after the first row the arrays
                ' shrink from their initial two slots to the number of entries read. With no rows
                ' at all the initial empty slots remain, which is why rtn guards the display loop.
                ReDim Preserve BB(k)
                ReDim Preserve CC(k)
                ReDim Preserve s_sdate(k)
                ReDim Preserve DD(k)
                ReDim Preserve KK(k)
                ReDim Preserve LL(k)
                ReDim Preserve SS(k)
                ReDim Preserve SS_Class(k)
                ReDim Preserve NN(k)
                ReDim Preserve PP(k)
                ReDim Preserve QQ(k)
                ReDim Preserve BBB(k)
                ReDim Preserve CCC(k)
                BB(k) = rs("f_id")
                CC(k) = rs("f_특기내용")
                s_sdate(k) = rs("f_년월일")
                DD(k) = rs("f_글자색")
                ' A null colour-choice flag counts as "0", so the category's text colour is used
                ' later.
                If IsDBNull(rs("f_글자색여부")) Then
                    PP(k) = "0"
                Else
                    PP(k) = rs("f_글자색여부")
                End If

                KK(k) = Trim(rs("f_글자굵게"))
                ' A null alarm value becomes 9999, the sentinel that the daily alarm check treats
                ' as no alarm.
                If IsDBNull(rs("f_알람예고일")) Then
                    NN(k) = "9999"
                Else
                    NN(k) = Trim(rs("f_알람예고일"))
                End If

                SS(k) = Trim(rs("f_음력"))

                ss_CC_id = rs("f_카테고리")
                ss_Cname = "특기"
                Dim ss_CC_color As String, ss_CC_Forecolor As String, ss_CC_Filter As String
                ss_CC_color = " "
                ss_CC_Forecolor = " "
                ss_CC_Filter = " "
                ' The colour and filter variables start as a single space and keep it if the
                ' lookup leaves them unchanged. Whatever they hold afterwards goes to LL, BBB and
                ' CCC, and ss_CC_id goes to both QQ and SS_Class.
                bRtn = fun카테고리조회(ss_CC_id, ss_Cname, ss_CC_color, ss_CC_Forecolor, ss_CC_Filter)
                QQ(k) = ss_CC_id
                LL(k) = ss_CC_Filter
                SS_Class(k) = ss_CC_id
                BBB(k) = ss_CC_color
                CCC(k) = ss_CC_Forecolor
                k = k + 1
            End While
            rs.Close()
            ' One-time lunar entries are matched against the converted range firstday..endday, not
            ' the solar range.
            rs = db.ExecuteReader("select * from T_Holiday where (f_년월일 >= '" & firstday & "' and f_년월일 <= '" & endday & "' and f_반복 = '0' and f_음력 = '1') and f_삭제여부 = '0' order by f_년월일")
            While rs.Read()
                ReDim Preserve BB(k)
                ReDim Preserve CC(k)
                ReDim Preserve s_sdate(k)
                ReDim Preserve DD(k)
                ReDim Preserve KK(k)
                ReDim Preserve LL(k)
                ReDim Preserve SS(k)
                ReDim Preserve SS_Class(k)
                ReDim Preserve NN(k)
                ReDim Preserve PP(k)
                ReDim Preserve QQ(k)
                ReDim Preserve BBB(k)
                ReDim Preserve CCC(k)

                BB(k) = rs("f_id")
                CC(k) = rs("f_특기내용")
                s_sdate(k) = rs("f_년월일")
                DD(k) = rs("f_글자색")
                If IsDBNull(rs("f_글자색여부")) Then
                    PP(k) = "0"
                Else
                    PP(k) = rs("f_글자색여부")
                End If

                KK(k) = Trim(rs("f_글자굵게"))
                If IsDBNull(rs("f_알람예고일")) Then
                    NN(k) = "9999"
                Else
                    NN(k) = Trim(rs("f_알람예고일"))
                End If

                ss_CC_id = rs("f_카테고리")
                ss_Cname = "특기"
                Dim ss_CC_color As String, ss_CC_Forecolor As String, ss_CC_Filter As String

                ss_CC_color = " "
                ss_CC_Forecolor = " "
                ss_CC_Filter = " "
                bRtn = fun카테고리조회(ss_CC_id, ss_Cname, ss_CC_color, ss_CC_Forecolor, ss_CC_Filter)

                QQ(k) = ss_CC_id
                LL(k) = ss_CC_Filter
                SS_Class(k) = ss_CC_id
                BBB(k) = ss_CC_color
                CCC(k) = ss_CC_Forecolor

                SS(k) = Trim(rs("f_음력"))
                ' The stored date is a converted date, so it is replaced by the solar date of the
                ' cell whose row-0 value equals it. If no cell matches, it keeps the converted
                ' value and is later compared with solar cell dates as it stands.
                If SS(k) = "1" Then
                    For knn = 0 To DayCnt - 1
                        If AA(0, knn) = s_sdate(k) Then
                            s_sdate(k) = AA(1, knn)
                            Exit For
                        End If
                    Next knn
                End If
                k = k + 1
            End While
            rs.Close()

            Rangedate1 = ""
            ' Yearly solar entries are matched on MMDD only. When the visible range crosses a year
            ' end, for example 1228 to 0207, the start month is greater than the end month, so the
            ' bounds are joined with OR to wrap around the year.
            If Mid(strsqlYmd1, 5, 2) > Mid(strsqlYmd2, 5, 2) Then
                rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '0') and (mid(f_년월일,5,4) >= '" & Replace(Mid(strsqlYmd1, 5, 4), "'", "''") & "' or mid(f_년월일,5,4) <= '" & Replace(Mid(strsqlYmd2, 5, 4), "'", "''") & "') and f_삭제여부 = '0' order by f_년월일")
            Else
                rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Replace(Mid(strsqlYmd1, 5, 4), "'", "''") & "' and mid(f_년월일,5,4) <= '" & Replace(Mid(strsqlYmd2, 5, 4), "'", "''") & "' and f_음력 = '0') and f_삭제여부 = '0' order by f_년월일")
            End If
            While rs.Read()

                ReDim Preserve BB(k)
                ReDim Preserve CC(k)
                ReDim Preserve s_sdate(k)
                ReDim Preserve DD(k)
                ReDim Preserve KK(k)
                ReDim Preserve LL(k)
                ReDim Preserve SS(k)
                ReDim Preserve SS_Class(k)
                ReDim Preserve NN(k)
                ReDim Preserve PP(k)
                ReDim Preserve QQ(k)
                ReDim Preserve BBB(k)
                ReDim Preserve CCC(k)
                ' 5000 is the fallback year when no visible cell has the entry's month and day.
                ' For example, 0229 falls between 0201 and 0306 as a string, yet there is no such
                ' cell in a non-leap year.
                Rangedate1 = "5000"
                For knn = 0 To DayCnt - 1
                    If Mid(AA(1, knn), 5, 4) = Mid(rs("f_년월일"), 5, 4) Then
                        '양력을 음력으로 변환한 값이 있으면
                        Rangedate1 = Mid(AA(1, knn), 1, 4)
                        Exit For
                    End If

                Next knn
                ' ln_year is the anniversary count: the matching cell's year minus the stored
                ' start year. Example: stored 20100315 and a visible 20240315 give 14, shown as
                ' "[14주년]" when f_주년표시 is "1"; year 0 shows the plain text.
                ln_year = Rangedate1 - Val(Mid(rs("f_년월일"), 1, 4))
                ' Entries that start after the visible year are dropped. k does not advance for
                ' them, so the slot already added is reused by the next row, or left empty at the
                ' end, where its empty date matches no cell.
                If ln_year >= 0 Then
                    BB(k) = rs("f_id")
                    If Trim(rs("f_주년표시")) = "1" Then
                        If ln_year = 0 Then
                            CC(k) = rs("f_특기내용")
                        Else
                            CC(k) = rs("f_특기내용") & " [" & ln_year & "주년]"
                        End If
                    Else
                        CC(k) = rs("f_특기내용")
                    End If

                    s_sdate(k) = rs("f_년월일")
                    DD(k) = rs("f_글자색")
                    If IsDBNull(rs("f_글자색여부")) Then
                        PP(k) = "0"
                    Else
                        PP(k) = rs("f_글자색여부")
                    End If

                    KK(k) = Trim(rs("f_글자굵게"))
                    If IsDBNull(rs("f_알람예고일")) Then
                        NN(k) = "9999"
                    Else
                        NN(k) = Trim(rs("f_알람예고일"))
                    End If

                    '///////////////////
                    ss_CC_id = rs("f_카테고리")
                    ss_Cname = "특기"
                    Dim ss_CC_color As String, ss_CC_Forecolor As String, ss_CC_Filter As String
                    ss_CC_color = " "
                    ss_CC_Forecolor = " "
                    ss_CC_Filter = " "
                    bRtn = fun카테고리조회(ss_CC_id, ss_Cname, ss_CC_color, ss_CC_Forecolor, ss_CC_Filter)
                    QQ(k) = ss_CC_id
                    LL(k) = ss_CC_Filter
                    SS_Class(k) = ss_CC_id
                    BBB(k) = ss_CC_color
                    CCC(k) = ss_CC_Forecolor
                    '/////////////////////////
                    SS(k) = Trim(rs("f_음력"))
                    ' The stored date keeps its original year, so it is rewritten to the full
                    ' solar date of the visible cell with the same MMDD. Only after this rewrite
                    ' can it equal a cell's date in the display loop. Lunar-flagged entries match
                    ' on the row-0 MMDD instead.
                    For knn = 0 To DayCnt - 1
                        If SS(k) = "1" Then
                            If Mid(AA(0, knn), 5, 4) = Mid(s_sdate(k), 5, 4) Then
                                '양력을 음력으로 변환한 값이 있으면
                                s_sdate(k) = AA(1, knn)
                                Exit For
                            End If
                        Else
                            If Mid(AA(1, knn), 5, 4) = Mid(s_sdate(k), 5, 4) Then
                                '양력을 음력으로 변환한 값이 있으면
                                s_sdate(k) = AA(1, knn)
                                Exit For
                            End If

                        End If

                    Next knn
                    k = k + 1
                End If
            End While
            rs.Close()

            ' Yearly lunar entries use the same wrap rule, applied to the converted range
            ' firstday..endday.
            If Mid(firstday, 5, 2) > Mid(endday, 5, 2) Then
                rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9' and f_음력 = '1') and (mid(f_년월일,5,4) >= '" & Mid(firstday, 5, 4) & "' or mid(f_년월일,5,4) <= '" & Mid(endday, 5, 4) & "') and f_삭제여부 = '0' order by f_년월일")
            Else
                rs = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and (mid(f_년월일,5,4) >= '" & Mid(firstday, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(endday, 5, 4) & "' and f_음력 = '1') and f_삭제여부 = '0' order by f_년월일")
            End If
            While rs.Read()

                ReDim Preserve BB(k)
                ReDim Preserve CC(k)
                ReDim Preserve s_sdate(k)
                ReDim Preserve DD(k)
                ReDim Preserve KK(k)
                ReDim Preserve LL(k)
                ReDim Preserve SS(k)
                ReDim Preserve SS_Class(k)
                ReDim Preserve NN(k)
                ReDim Preserve PP(k)
                ReDim Preserve QQ(k)
                ReDim Preserve BBB(k)
                ReDim Preserve CCC(k)

                Rangedate1 = "5000"
                For knn = 0 To DayCnt - 1
                    If Mid(AA(0, knn), 5, 4) = Mid(rs("f_년월일"), 5, 4) Then
                        '양력을 음력으로 변환한 값이 있으면
                        Rangedate1 = Mid(AA(0, knn), 1, 4)
                        Exit For
                    End If

                Next knn
                ' Here the anniversary year comes from row 0, so it counts in the converted year
                ' of the matching cell.
                ln_year = Rangedate1 - Val(Mid(rs("f_년월일"), 1, 4))
                If ln_year >= 0 Then
                    BB(k) = rs("f_id")
                    If Trim(rs("f_주년표시")) = "1" Then
                        If ln_year = 0 Then
                            CC(k) = rs("f_특기내용")
                        Else
                            CC(k) = rs("f_특기내용") & " [" & ln_year & "주년]"
                        End If
                    Else
                        CC(k) = rs("f_특기내용")
                    End If
                    s_sdate(k) = rs("f_년월일")
                    DD(k) = rs("f_글자색")
                    If IsDBNull(rs("f_글자색여부")) Then
                        PP(k) = "0"
                    Else
                        PP(k) = rs("f_글자색여부")
                    End If

                    KK(k) = Trim(rs("f_글자굵게"))
                    If IsDBNull(rs("f_알람예고일")) Then
                        NN(k) = "9999"
                    Else
                        NN(k) = Trim(rs("f_알람예고일"))
                    End If

                    '/////////////////////////
                    ss_CC_id = rs("f_카테고리")
                    ss_Cname = "특기"
                    Dim ss_CC_color As String, ss_CC_Forecolor As String, ss_CC_Filter As String
                    ss_CC_color = " "
                    ss_CC_Forecolor = " "
                    ss_CC_Filter = " "
                    bRtn = fun카테고리조회(ss_CC_id, ss_Cname, ss_CC_color, ss_CC_Forecolor, ss_CC_Filter)
                    QQ(k) = ss_CC_id
                    LL(k) = ss_CC_Filter
                    SS_Class(k) = ss_CC_id
                    BBB(k) = ss_CC_color
                    CCC(k) = ss_CC_Forecolor

                    '/////////////////////////
                    SS(k) = Trim(rs("f_음력"))
                    ' The lunar MMDD is mapped to the solar date of the cell whose row-0 value
                    ' shares it, so the entry lands on that solar day.
                    For knn = 0 To DayCnt - 1
                        If SS(k) = "1" Then
                            If Mid(AA(0, knn), 5, 4) = Mid(s_sdate(k), 5, 4) Then
                                '양력을 음력으로 변환한 값이 있으면
                                s_sdate(k) = AA(1, knn)
                                Exit For
                            End If
                        Else
                            If Mid(AA(1, knn), 5, 4) = Mid(s_sdate(k), 5, 4) Then
                                '양력을 음력으로 변환한 값이 있으면
                                s_sdate(k) = AA(1, knn)
                                Exit For
                            End If

                        End If

                    Next knn

                    k = k + 1
                End If
            End While

            rs.Close()

            ' rtn is False only when none of the four queries added an entry.
            If k = 0 Then
                rtn = False
            Else
                rtn = True
            End If

            ' Each cell is rebuilt in this pass: first the header row, then the entry rows, then
            ' the colours.
            For i = 0 To DayCnt - 1
                grd = MyGrdArray(i)
                ' The cell whose date equals the picker's date becomes SelectedGrid; if no cell
                ' matches, SelectedGrid keeps its previous value.
                If AA(1, i) = Format(DtpMdate.Value, "yyyyMMdd") Then
                    SelectedGrid = grd
                End If
                grd.AllowDrop = True
                ' The 1st of a month shows as month/day so the change of month is visible, while
                ' other days show only the day number. The full solar date goes in the last column
                ' for later lookups.
                If Mid(AA(1, i), 7, 2) = "01" Then

                    grd.Rows.Add("", Val(Mid(AA(1, i), 5, 2)) & "/" & Val(Mid(AA(1, i), 7, 2)), "", "", "", AA(1, i))
                Else
                    grd.Rows.Add("", Val(Mid(AA(1, i), 7, 2)), "", "", "", AA(1, i))

                End If
                ' The tooltip starts with a full-date header and a padded line, and each entry
                ' added below appends its first 50 characters.
                ToolTip1.SetToolTip(grd, "[ " & Mid(AA(1, i), 1, 4) & "년 " & Mid(AA(1, i), 5, 2) & "월 " & Mid(AA(1, i), 7, 2) & "일 전체자료 ]")
                ToolTip1.SetToolTip(grd, ToolTip1.GetToolTip(grd) & vbCrLf + "              ")


                grd.Rows(0).Frozen = 1
                If AA(0, i) = "" Then
                    ' Past the lunar calendar's last year there is no lunar date to show.
                ElseIf MnuLunarView.Checked() Then
                    If AA(2, i) = "1" Then
                        grd.Rows(0).Cells(1).Value = grd.Rows(0).Cells(1).Value & "    (윤)" & Format(Val(Mid(AA(0, i), 5, 2)), "##") & "/" & Format(Val(Mid(AA(0, i), 7, 2)), "##")
                    Else
                        grd.Rows(0).Cells(1).Value = grd.Rows(0).Cells(1).Value & "    (" & Format(Val(Mid(AA(0, i), 5, 2)), "##") & "/" & Format(Val(Mid(AA(0, i), 7, 2)), "##") & ")"
                    End If
                Else
                    ' With the lunar view off, the converted date is appended only on solar days
                    ' 1, 10 and 20. Leap-flagged cells get the "(윤)" prefix instead of
                    ' parentheses.
                    If Mid(AA(1, i), 7, 2) = "01" Or Mid(AA(1, i), 7, 2) = "10" Or Mid(AA(1, i), 7, 2) = "20" Then
                        If AA(2, i) = "1" Then
                            grd.Rows(0).Cells(1).Value = grd.Rows(0).Cells(1).Value & "    (윤)" & Format(Val(Mid(AA(0, i), 5, 2)), "##") & "/" & Format(Val(Mid(AA(0, i), 7, 2)), "##")
                        Else
                            grd.Rows(0).Cells(1).Value = grd.Rows(0).Cells(1).Value & "    (" & Format(Val(Mid(AA(0, i), 5, 2)), "##") & "/" & Format(Val(Mid(AA(0, i), 7, 2)), "##") & ")"
                        End If
                    End If
                End If

                ' Every entry is tested against every cell, so the cost grows with cells times
                ' entries.
                For ii As Integer = 0 To s_sdate.Length - 1
                    If rtn = False Then Exit For
                    ' A lunar entry is skipped on any cell whose leap flag is "1", so lunar
                    ' entries never appear on those days.
                    If SS(ii) = "1" And AA(2, i) = "1" Then
                    Else
                        ' With the filter option on, only records whose category lookup returned
                        ' "1" as its filter flag are shown.
                        If ss_Option_filter = "0" Or (ss_Option_filter = "1" And LL(ii) = "1") Then
                            If AA(1, i) = s_sdate(ii) Then
                                ' With the time view on, the text gets a leading space pad, two
                                ' spaces shorter for bold entries. The third column carries "01"
                                ' followed by the entry's solar date.
                                If MnuTimeView.Checked() Then
                                    If KK(ii) = "1" Then
                                        grd.Rows.Add(BB(ii), mark1 + CC(ii), "01" + s_sdate(ii), "0", "", "")
                                    Else
                                        grd.Rows.Add(BB(ii), mark0 + CC(ii), "01" + s_sdate(ii), "0", "", "")
                                    End If
                                Else
                                    grd.Rows.Add(BB(ii), CC(ii), "01" + s_sdate(ii), "0", "", "")
                                End If


                                Dim oldstyle As DataGridViewCellStyle = New DataGridViewCellStyle()
                                If KK(ii) = "1" Then
                                    oldstyle.Font = New Font(grd.DefaultCellStyle.Font, FontStyle.Bold)
                                End If
                                ' When f_글자색여부 is "1", the record's own f_글자색 is the text colour.
                                ' Otherwise the text takes the value fun카테고리조회 returned in its
                                ' text-colour argument. Category "t0" or a value of "-1" leaves
                                ' the row background unchanged. These strings pass through
                                ' Color.FromArgb, so a non-numeric one throws, and the Catch then
                                ' stops filling the remaining cells.
                                If Trim(PP(ii)) = "1" Then
                                    oldstyle.ForeColor = Color.FromArgb(DD(ii))
                                    If QQ(ii) <> "t0" Then
                                        If BBB(ii) <> "-1" Then oldstyle.BackColor = Color.FromArgb(BBB(ii))
                                    End If
                                Else
                                    oldstyle.ForeColor = Color.FromArgb(CCC(ii))
                                    If QQ(ii) <> "t0" Then
                                        If BBB(ii) <> "-1" Then oldstyle.BackColor = Color.FromArgb(BBB(ii))
                                    End If
                                End If
                                grd.Rows(grd.Rows.Count - 1).DefaultCellStyle = oldstyle
                                oldstyle = Nothing
                                ToolTip1.SetToolTip(grd, ToolTip1.GetToolTip(grd) & vbCrLf + Microsoft.VisualBasic.Left(grd.Rows(grd.Rows.Count - 1).Cells(1).Value, 50))

                                '데일리 알람 설정
                                If AA(1, i) = Format(Now.Date, "yyyyMMdd") Then
                                    ' An entry joins msg특기사항알림 only on today's cell and only with
                                    ' an alarm value below the 9999 sentinel; each one goes on a
                                    ' new line with a "▷ " marker.
                                    If Val(NN(ii)) < 9999 Then
                                        msg특기사항알림 = msg특기사항알림 + vbCrLf + "▷ " & CC(ii)
                                    End If
                                End If

                                '요일설정을 위하여
                                If SS_Class(ii) = "t1" Then moon_sunday = True

                            End If
                        End If
                    End If
                Next ii


                ' A cell gets the holiday colours when one of its entries had category "t1", or
                ' when its Tag is a multiple of 7 from 0 to 35.
                If moon_sunday = True Or
                    grd.Tag() = 0 Or grd.Tag() = 7 Or grd.Tag() = 14 Or grd.Tag() = 21 Or grd.Tag() = 28 Or grd.Tag() = 35 Then
                    grd.BackgroundColor = Color.FromArgb(iM일요일배경색)
                    grd.DefaultCellStyle.BackColor = grd.BackgroundColor
                    Dim oldstyle As DataGridViewCellStyle = New DataGridViewCellStyle()
                    oldstyle.ForeColor = Color.FromArgb(str휴일글자색)
                    grd.Rows(0).DefaultCellStyle = oldstyle
                    oldstyle.Font = New Font(grd.DefaultCellStyle.Font, FontStyle.Bold)
                    grd.Rows(0).DefaultCellStyle = oldstyle
                    oldstyle = Nothing
                    ' moon_sunday is shared across cells, so it is cleared here. Without this, one
                    ' holiday would colour every following cell.
                    moon_sunday = False
                Else
                    grd.BackgroundColor = Color.FromArgb(iM평일배경색)
                    grd.DefaultCellStyle.BackColor = grd.BackgroundColor
                    Dim oldstyle As DataGridViewCellStyle = New DataGridViewCellStyle()
                    oldstyle.Font = New Font(grd.DefaultCellStyle.Font, FontStyle.Bold)
                    grd.Rows(0).DefaultCellStyle = oldstyle
                    oldstyle = Nothing
                End If

                ' Later steps override earlier ones. The other-month colour wins over today's
                ' colour, which wins over the holiday or weekday colour.
                If AA(1, i) = Format(Now.Date, "yyyyMMdd") Then
                    grd.BackgroundColor = Color.FromArgb(str주월오늘배경색)
                    grd.DefaultCellStyle.BackColor = grd.BackgroundColor
                End If
                grd.GridColor = grd.BackgroundColor

                If Mid(AA(1, i), 1, 6) <> Format(DtpMdate.Value.Year, "0000") + Format(DtpMdate.Value.Month, "00") Then
                    grd.BackgroundColor = Color.FromArgb(str다른달날짜배경색)
                End If

                ' Cell backgrounds and grid lines are set again to match the final background,
                ' because the other-month step changes only BackgroundColor.
                grd.DefaultCellStyle.BackColor = grd.BackgroundColor
                grd.GridColor = grd.BackgroundColor
                grd.ClearSelection()

            Next

        Catch ex As Exception
            ' Any failure, such as a non-numeric colour string, stops the fill at that point and
            ' leaves later cells unfilled; the error is shown in a message box.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
