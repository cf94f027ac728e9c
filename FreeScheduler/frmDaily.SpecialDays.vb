' Fills the Grd특기사항 grid for the day selected in MCalen. It adds a bold header row with the solar
' date, a relative-day label and the lunar date, then T_Holiday entries that fall on that day and
' advance notices for T_Holiday entries up to 200 days ahead. It also adds T_Task items that are
' overdue or inside their advance window. Each row carries a sort key in column 3 (0000000000000,
' 01, 02 or 03 followed by yyyyMMdd), and a final sort on it groups the rows. The T_Option filter
' flag and the lunar date of the selection are computed first because every later query and loop
' depends on them.
Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Everything runs inside one Try, so an exception from a reader or a date conversion stops the
    ''' rebuild at that point and only shows a message box. Rows already added stay in the grid in
    ''' insertion order, because the sort happens at the very end.
    ''' </summary>
    Public Sub Grd특기사항조회()

        Dim Ftemp As String = ""
        Dim preYear As String
        Dim Tmp_SolDate, Tmp_LunDate, Tmp_Date As String
        Dim temp As Short
        Dim MDate As Date
        Dim MDate3 As Date
        Dim diff_date As Long
        Dim KD As String
        Dim tYear As Integer
        Dim Tmp_Period As Integer
        Dim Kcal As System.Globalization.KoreanLunisolarCalendar
        Dim b_duplication As Boolean

        ' WhenRepeatedMonthMustAbsentDay is preset to True before the lunar conversion and read
        ' afterwards. It chooses the (윤) form of the header text and switches the same-day and
        ' yearly T_Holiday queries to their solar-only forms. It also makes the lunar notice loops
        ' skip records in the current lunar month. The _byDateToLunar variable receives the same
        ' kind of result for the conversion of the window end.
        Dim WhenRepeatedMonthMustAbsentDay, WhenRepeatedMonthMustAbsentDay_byDateToLunar As Boolean
        Dim tMonth, tDay, tLeap As Integer
        Dim RecordSet1, RecordSet2 As System.Data.OleDb.OleDbDataReader
        Dim Ftmp_년월일 As String = ""
        Dim Ftmp_년월일_BC As String
        Dim Ftmp_음력_년월일_BC As String
        Dim Ftmp_내용 As String
        Dim t_Tmp_Year, t_Tmp_Month, t_Tmp_Day As String
        Dim t_Tmp_SolDate As String
        Dim t_Tmp_SolDate2 As String
        Dim t_Tmp_OrgSolDate As String
        Dim t_내용 As String
        Dim s_내용 As String = ""
        Dim f_id, f_구분, f_카테고리, f_아이디, f_일정내용, f_연결문자, f_글자색여부, f_글자색, f_글자배경색, f_글자배경색여부, f_로그인사용자ID, f_로그인사용자ID표시 As String
        Dim f_카테고리표시 As String = ""
        Dim f_년월일, f_주년표시 As String
        Dim f_링크유무 As String = ""
        Dim ReadDbFlag As Boolean
        ' Set to "1" when the first character of T_Option.f_필터유무 is "1", and "0" otherwise,
        ' including when T_Option has no row. With "1", every loop below adds only rows whose
        ' category display flag, as read back from fun카테고리조회, is "1".
        Dim 특기사항숨길유무 As String = ""
        Dim ret_value As String
        Dim f_링크 As String = ""
        Dim f_내용표시 As String
        Dim str일정내용 As String = ""
        f_연결문자 = ""
        temp = 0
        Grd특기칼럼넓이와보이기()
        Kcal = New System.Globalization.KoreanLunisolarCalendar()
        ' The two prefixes differ by one space. Task rows use 일정뒤 when the task is bold and 기념일뒤
        ' otherwise, while T_Holiday notice rows always start with 기념일뒤.
        Dim 기념일뒤 As String = "     "
        Dim 일정뒤 As String = "    "
        ' Reset on every call, so the alarm text only ever holds lines gathered for the current
        ' selection.
        msg특기사항알림 = ""
        Try

            ' Grd특기사항초기화 runs only while iM폼완전실행이후 is False; later calls reuse the grid set-up
            ' already in place.
            If iM폼완전실행이후 = False Then Grd특기사항초기화()
            RecordSet1 = db.ExecuteReader2("Select f_필터유무, f_홀수줄배경색, f_홀수줄배경색여부 from T_Option")
            If RecordSet1.Read = True Then
                ' Only the first character of the trimmed f_필터유무 value is tested, so any value
                ' starting with "1" turns the filter on.
                If Mid$(Trim(RecordSet1("f_필터유무")), 1, 1) = "1" Then
                    특기사항숨길유무 = "1"
                Else
                    특기사항숨길유무 = "0"
                End If
                ' When f_홀수줄배경색여부 is "1", the stored ARGB integer f_홀수줄배경색 colours the alternating
                ' rows. Otherwise they take the grid's own background colour, so no banding is
                ' visible.
                If Trim(RecordSet1("f_홀수줄배경색여부")) = "1" Then
                    Grd특기사항.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(RecordSet1("f_홀수줄배경색"))
                Else
                    Grd특기사항.AlternatingRowsDefaultCellStyle.BackColor = Grd특기사항.BackgroundColor
                End If
            Else
                특기사항숨길유무 = "0"
            End If
            RecordSet1.Close()

            ' Rows are removed from the last index down to 0, so each RemoveAt leaves the lower
            ' indexes that are still to be removed unchanged.
            If Grd특기사항.Rows.Count <> 0 Then
                For temp = Grd특기사항.RowCount - 1 To 0 Step -1
                    Grd특기사항.Rows.RemoveAt(temp)
                Next
            End If

            ' The selected day as an 8-digit yyyyMMdd string; for example, 15 March 2024 gives
            ' "20240315". The queries below compare stored f_년월일 values against it as text, which
            ' orders like dates only while both sides are fixed-width yyyyMMdd.
            Ftmp_년월일 = Format(MCalen.SelectionStart.Year, "0000") & Format(MCalen.SelectionStart.Month, "00") & Format(MCalen.SelectionStart.Day, "00")
            If Db_Open_Plag = False Then DbOpen()
            ' Preset to True. If the year test below fails, no conversion runs, the flag stays
            ' True, and the solar-only query forms further down are used.
            WhenRepeatedMonthMustAbsentDay = True

            ' Only years above 1000 and below the last year that KoreanLunisolarCalendar supports
            ' get a lunar conversion and a header row. Outside that range Tmp_LunDate becomes
            ' "1000", and the lunar notice section is skipped by the same test at its start.
            If Val(Mid$(Ftmp_년월일, 1, 4)) > 1000 And Val(Mid$(Ftmp_년월일, 1, 4)) < Kcal.MaxSupportedDateTime.Year.ToString Then
                tYear = Val(Mid(Ftmp_년월일, 1, 4))
                tMonth = Val(Mid(Ftmp_년월일, 5, 2))
                tDay = Val(Mid(Ftmp_년월일, 7, 2))
                ' tYear, tMonth and tDay go in as the solar date and are read back after fun양음변환
                ' and formatted as the lunar date, so the call overwrites them.
                If fun양음변환(tYear, tMonth, tDay, WhenRepeatedMonthMustAbsentDay) <> 0 Then
                    b_duplication = True
                Else
                    b_duplication = False
                End If
                ' Tmp_LunDate is the lunar date in the same yyyyMMdd form. The lunar queries and
                ' the month comparisons below take its characters 1–4, 5–6 and 5–8.
                Tmp_LunDate = Format(tYear, "0000") & Format(tMonth, "00") & Format(tDay, "00")

                ' For the current day the label is the weekday from Yoil followed by "요일". Any
                ' other day gets the signed day difference: a selection three days back gives
                ' diff_date -3 and "[-3일전]", and five days ahead gives "[5일후]".
                If Date.Now.Date = MCalen.SelectionRange.Start.Date Then
                    KD = Yoil(Val(Mid(Ftmp_년월일, 1, 4)), Val(Mid(Ftmp_년월일, 5, 2)), Val(Mid(Ftmp_년월일, 7, 2))) & "요일"
                Else
                    diff_date = DateDiff(DateInterval.Day, Date.Now.Date, MCalen.SelectionRange.Start.Date)
                    If diff_date < 0 Then
                        KD = "[" & diff_date & "일전" & "]"
                    Else
                        KD = "[" & diff_date & "일후" & "]"
                    End If
                End If

                ' The header row has an empty id and period "0". Its key "0000000000000" sorts
                ' before every key starting with 01, 02 or 03, so it stays on top after the final
                ' sort. The only difference between the two branches is the (윤) mark before the
                ' lunar month.
                If WhenRepeatedMonthMustAbsentDay = True Then
                    Grd특기사항.Rows.Add("", Mid(Ftmp_년월일, 1, 4) & "년 " & Mid(Ftmp_년월일, 5, 2) & "월 " & Mid(Ftmp_년월일, 7, 2) & "일 " & KD & "   (음 " & Mid(Tmp_LunDate, 1, 4) & "년 (윤)" & Mid(Tmp_LunDate, 5, 2) & "월 " & Mid(Tmp_LunDate, 7, 2) & "일)", "", "0000000000000", "0", "", "")
                Else
                    Grd특기사항.Rows.Add("", Mid(Ftmp_년월일, 1, 4) & "년 " & Mid(Ftmp_년월일, 5, 2) & "월 " & Mid(Ftmp_년월일, 7, 2) & "일 " & KD & "   (음 " & Mid(Tmp_LunDate, 1, 4) & "년 " & Mid(Tmp_LunDate, 5, 2) & "월 " & Mid(Tmp_LunDate, 7, 2) & "일)", "", "0000000000000", "0", "", "")
                End If
                ' Rows(0) is the header only because the grid was emptied above and this is the
                ' first row added. The new style gives it the grid font in bold.
                Dim oStyle_특기 As System.Windows.Forms.DataGridViewCellStyle
                oStyle_특기 = New System.Windows.Forms.DataGridViewCellStyle
                oStyle_특기.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                Grd특기사항.Rows(0).DefaultCellStyle = oStyle_특기
                oStyle_특기 = Nothing

                ' Alignment comes from the fsched section's str일별날짜우측정렬 key, read with "1" as the
                ' last argument. Only the value "1" right-aligns the header; anything else
                ' left-aligns it.
                If ReadIni(IniFileName, "fsched", "str일별날짜우측정렬", "1") = "1" Then
                    Grd특기사항.Rows(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Else
                    Grd특기사항.Rows(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If
            Else
                Tmp_LunDate = 1000
            End If


            ' One-time T_Holiday entries (f_반복 = '0') on the selected day. Solar records match
            ' Ftmp_년월일 and lunar records match Tmp_LunDate.
            If WhenRepeatedMonthMustAbsentDay = False Then
                RecordSet1 = db.ExecuteReader("select * from T_Holiday where ((f_년월일 = '" & Ftmp_년월일 & "' and f_반복 = '0' and f_음력 = '0') or (f_년월일 = '" & Tmp_LunDate & "' and f_반복 = '0' and f_음력 = '1')) and f_삭제여부 = '0' order by f_년월일")
                Do While RecordSet1.Read
                    ' f_글자배경색, f_글자색 and f_카테고리표시 are preset to a space before each fun카테고리조회
                    ' call. Afterwards they are read as the category background colour, fore
                    ' colour and display flag, so a stale value from the previous row cannot leak
                    ' through. The same pattern repeats in every loop below.
                    f_카테고리 = RecordSet1("f_카테고리")
                    f_구분 = "특기"
                    f_글자배경색 = " "
                    f_글자색 = " "
                    f_카테고리표시 = " "
                    ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)
                    If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                        ' Same-day rows get key "01" plus the selected date and period "0", so
                        ' after the sort they come right after the header.
                        Grd특기사항.Rows.Add(RecordSet1("f_id"), RecordSet1("f_특기내용"), "", "01" & Ftmp_년월일, "0", "", "")

                        Dim oStyle_기념일 As System.Windows.Forms.DataGridViewCellStyle
                        oStyle_기념일 = New System.Windows.Forms.DataGridViewCellStyle
                        ' A row whose own f_글자색여부 is "1" uses its stored f_글자색; a null f_글자색여부
                        ' counts as "0". Otherwise the row takes the category fore colour. In both
                        ' cases the category background is applied unless the category is t0 or
                        ' its background value is "-1".
                        If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_기념일.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                        If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                            f_글자색여부 = "0"
                        Else
                            f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                        End If
                        If f_글자색여부 = "1" Then
                            oStyle_기념일.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                            If f_카테고리 <> "t0" Then
                                If f_글자배경색 <> "-1" Then oStyle_기념일.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        Else
                            oStyle_기념일.ForeColor = Color.FromArgb(f_글자색)
                            If f_카테고리 <> "t0" Then
                                If f_글자배경색 <> "-1" Then oStyle_기념일.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        End If
                        Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_기념일
                        oStyle_기념일 = Nothing

                        ' An alarm line, "▷ " plus the row text, is added only when the selected
                        ' day is today and f_알람예고일 is non-null and below 9999.
                        If IsDBNull(RecordSet1("f_알람예고일")) = False Then
                            If Ftmp_년월일 = Format(Date.Now.Date, "yyyyMMdd") And Val(RecordSet1("f_알람예고일")) < 9999 Then
                                msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                            End If
                        End If
                    End If
                Loop
                RecordSet1.Close()
            Else
                ' Solar-only form of the query above. Lunar one-time entries are not matched while
                ' the flag is True.
                RecordSet1 = db.ExecuteReader("select * from T_Holiday where f_년월일 = '" & Ftmp_년월일 & "' and f_반복 = '0' and f_음력 = '0' and f_삭제여부 = '0' order by f_년월일")
                Do While RecordSet1.Read
                    f_카테고리 = RecordSet1("f_카테고리")
                    f_구분 = "특기"
                    f_글자배경색 = " "
                    f_글자색 = " "
                    f_카테고리표시 = " "
                    ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)
                    If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                        Grd특기사항.Rows.Add(RecordSet1("f_id"), RecordSet1("f_특기내용"), "", "01" & Ftmp_년월일, "0", "", "")
                        Dim oStyle_기념일 As System.Windows.Forms.DataGridViewCellStyle
                        oStyle_기념일 = New System.Windows.Forms.DataGridViewCellStyle
                        If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_기념일.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                        If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                            f_글자색여부 = "0"
                        Else
                            f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                        End If
                        If f_글자색여부 = "1" Then
                            oStyle_기념일.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                            If f_카테고리 <> "t0" Then
                                If f_글자배경색 <> "-1" Then oStyle_기념일.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        Else
                            oStyle_기념일.ForeColor = Color.FromArgb(f_글자색)
                            If f_카테고리 <> "t0" Then
                                If f_글자배경색 <> "-1" Then oStyle_기념일.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        End If
                        Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_기념일
                        oStyle_기념일 = Nothing

                        If IsDBNull(RecordSet1("f_알람예고일")) = False Then
                            If Ftmp_년월일 = Format(Date.Now.Date, "yyyyMMdd") And Val(RecordSet1("f_알람예고일")) < 9999 Then
                                msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                            End If
                        End If
                    End If
                Loop
                RecordSet1.Close()
            End If

            ' Yearly entries (f_반복 = '1', f_요일 = '9') match on the MMDD part, characters 5–8 of
            ' f_년월일. Solar records are checked against the selected solar date and lunar records
            ' against Tmp_LunDate, so the stored year does not limit the match.
            If WhenRepeatedMonthMustAbsentDay = False Then
                RecordSet1 = db.ExecuteReader("select * from T_Holiday where (f_반복 = '1' and f_요일 = '9') and ((mid(f_년월일,5,4) = '" & Mid(Ftmp_년월일, 5, 4) & "' and f_음력 = '0') or (mid(f_년월일,5,4) = '" & Mid(Tmp_LunDate, 5, 4) & "' and f_음력 = '1')) and f_삭제여부 = '0' order by f_년월일")
                Do While RecordSet1.Read
                    f_카테고리 = RecordSet1("f_카테고리")
                    f_구분 = "특기"
                    f_글자배경색 = " "
                    f_글자색 = " "
                    f_카테고리표시 = " "
                    ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)
                    If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                        If Trim(RecordSet1("f_음력")) = "0" Then
                            ' diff_date is the anniversary count: the selected year, or the lunar
                            ' year for lunar records, minus the record's year. For example, a
                            ' record "20100315" with selection 2024-03-15 gives 14. A negative
                            ' count means the record starts in a later year, and no row is added.
                            diff_date = Val(Mid(Ftmp_년월일, 1, 4)) - Val(Mid(RecordSet1("f_년월일"), 1, 4))
                        Else
                            diff_date = Val(Mid(Tmp_LunDate, 1, 4)) - Val(Mid(RecordSet1("f_년월일"), 1, 4))
                        End If

                        If diff_date >= 0 Then
                            ' With f_주년표시 = "1", a count of 0 (the first year itself) shows the
                            ' plain text, and a positive count appends " [14주년]" for the example
                            ' above.
                            If Trim(RecordSet1("f_주년표시")) = "1" Then
                                If diff_date = 0 Then
                                    Ftmp_내용 = RecordSet1("f_특기내용")
                                Else
                                    Ftmp_내용 = RecordSet1("f_특기내용") & " [" & diff_date & "주년" & "]"
                                End If
                            Else
                                Ftmp_내용 = RecordSet1("f_특기내용")
                            End If
                            Grd특기사항.Rows.Add(RecordSet1("f_id"), Ftmp_내용, "", "01" & Ftmp_년월일, "0", "", "")

                            Dim oStyle_기념일 As System.Windows.Forms.DataGridViewCellStyle
                            oStyle_기념일 = New System.Windows.Forms.DataGridViewCellStyle
                            If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_기념일.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                            If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                                f_글자색여부 = "0"
                            Else
                                f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                            End If
                            If f_글자색여부 = "1" Then
                                oStyle_기념일.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                                If f_카테고리 <> "t0" Then
                                    If f_글자배경색 <> "-1" Then oStyle_기념일.BackColor = Color.FromArgb(f_글자배경색)
                                End If
                            Else
                                oStyle_기념일.ForeColor = Color.FromArgb(f_글자색)
                                If f_카테고리 <> "t0" Then
                                    If f_글자배경색 <> "-1" Then oStyle_기념일.BackColor = Color.FromArgb(f_글자배경색)
                                End If
                            End If
                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_기념일
                            oStyle_기념일 = Nothing

                            If IsDBNull(RecordSet1("f_알람예고일")) = False Then
                                If Ftmp_년월일 = Format(Date.Now.Date, "yyyyMMdd") And Val(RecordSet1("f_알람예고일")) < 9999 Then
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                End If
                            End If
                        End If
                    End If
                Loop
                RecordSet1.Close()
            Else
                ' Solar-only yearly form used while the flag is True; the anniversary count below
                ' always uses the solar year.
                RecordSet1 = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) = '" & Mid(Ftmp_년월일, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_요일 = '9' and f_삭제여부 = '0' order by f_년월일")
                Do While RecordSet1.Read
                    f_카테고리 = RecordSet1("f_카테고리")
                    f_구분 = "특기"
                    f_글자배경색 = " "
                    f_글자색 = " "
                    f_카테고리표시 = " "
                    ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)
                    If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                        diff_date = Val(Mid(Ftmp_년월일, 1, 4)) - Val(Mid(RecordSet1("f_년월일"), 1, 4))
                        If diff_date >= 0 Then
                            If Trim(RecordSet1("f_주년표시")) = "1" Then
                                If diff_date = 0 Then
                                    Ftmp_내용 = RecordSet1("f_특기내용")
                                Else
                                    Ftmp_내용 = RecordSet1("f_특기내용") & " [" & diff_date & "주년" & "]"
                                End If
                            Else
                                Ftmp_내용 = RecordSet1("f_특기내용")
                            End If
                            Grd특기사항.Rows.Add(RecordSet1("f_id"), Ftmp_내용, "", "01" & Ftmp_년월일, "0", "", "")
                            Dim oStyle_기념일 As System.Windows.Forms.DataGridViewCellStyle
                            oStyle_기념일 = New System.Windows.Forms.DataGridViewCellStyle
                            If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_기념일.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                            If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                                f_글자색여부 = "0"
                            Else
                                f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                            End If
                            If f_글자색여부 = "1" Then
                                oStyle_기념일.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                                If f_카테고리 <> "t0" Then
                                    If f_글자배경색 <> "-1" Then oStyle_기념일.BackColor = Color.FromArgb(f_글자배경색)
                                End If
                            Else
                                oStyle_기념일.ForeColor = Color.FromArgb(f_글자색)
                                If f_카테고리 <> "t0" Then
                                    If f_글자배경색 <> "-1" Then oStyle_기념일.BackColor = Color.FromArgb(f_글자배경색)
                                End If
                            End If
                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_기념일
                            oStyle_기념일 = Nothing

                            If IsDBNull(RecordSet1("f_알람예고일")) = False Then
                                If Ftmp_년월일 = Format(Date.Now.Date, "yyyyMMdd") And Val(RecordSet1("f_알람예고일")) < 9999 Then
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                End If
                            End If
                        End If
                    End If
                Loop
                RecordSet1.Close()
            End If

            ' Lunar advance notices. The window runs from the selected day to 200 days later. Its
            ' end is converted to lunar as Ftmp_음력_년월일_BC, so lunar records can be range-checked
            ' in lunar terms.
            If Val(Mid(Ftmp_년월일, 1, 4)) > 1000 And Val(Mid(Ftmp_년월일, 1, 4)) < Kcal.MaxSupportedDateTime.Year.ToString Then
                MDate = DateAdd("d", 200, MCalen.SelectionStart.Date)
                Ftmp_년월일_BC = Format(MDate, "yyyy") & Format(MDate, "MM") & Format(MDate, "dd")
                tYear = Val(Mid(Ftmp_년월일_BC, 1, 4))
                tMonth = Val(Mid(Ftmp_년월일_BC, 5, 2))
                tDay = Val(Mid(Ftmp_년월일_BC, 7, 2))
                If fun양음변환(tYear, tMonth, tDay, WhenRepeatedMonthMustAbsentDay_byDateToLunar) <> 0 Then
                    b_duplication = True
                Else
                    b_duplication = False
                End If
                Ftmp_음력_년월일_BC = Format(tYear, "0000") & Format(tMonth, "00") & Format(tDay, "00")
                If WhenRepeatedMonthMustAbsentDay_byDateToLunar = True Then
                Else
                End If

                ' One-time lunar entries with a positive f_이전예고일 whose lunar date lies after
                ' Tmp_LunDate and no later than the lunar window end, compared as yyyyMMdd text.
                RecordSet1 = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & Tmp_LunDate & "' and f_년월일 <= '" & Ftmp_음력_년월일_BC & "' and f_반복 = '0' and f_음력 = '1' and f_이전예고일 > '0' and f_삭제여부 = '0' order by f_년월일")
                Do While RecordSet1.Read
                    f_카테고리 = RecordSet1("f_카테고리")
                    f_구분 = "특기"
                    f_글자배경색 = " "
                    f_글자색 = " "
                    f_카테고리표시 = " "
                    ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)
                    If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                        ' While the flag is True, records in the same lunar month as Tmp_LunDate
                        ' are skipped by jumping to the label at the end of the loop.
                        If WhenRepeatedMonthMustAbsentDay = True And Mid(Tmp_LunDate, 5, 2) = Mid(RecordSet1("f_년월일"), 5, 2) Then
                            GoTo Readnextrecord1
                        End If
                        '음력을 양력으로 변환한 후   기준일보다 이후날짜이면 표시
                        tYear = Val(Mid(RecordSet1("f_년월일"), 1, 4))
                        tMonth = Val(Mid(RecordSet1("f_년월일"), 5, 2))
                        tDay = Val(Mid(RecordSet1("f_년월일"), 7, 2))
                        ' Each record's lunar date is converted to solar in tYear, tMonth and
                        ' tDay. If the conversion throws and Err reports number 5, it is retried
                        ' with day 1 of the month after the record's month. The retry takes the
                        ' year from Tmp_LunDate, plus one when the current lunar month is later.
                        ' Any other error number is shown, and processing continues with whatever
                        ' tYear, tMonth and tDay then hold.
                        Try
                            If fun음양변환(tYear, tMonth, tDay) <> 0 Then
                                b_duplication = True
                            Else
                                b_duplication = False
                            End If
                        Catch ex As Exception
                            If Err.Number = 5 Then
                                MDate3 = CDate(Mid(RecordSet1("f_년월일"), 1, 4) & "-" & Mid(RecordSet1("f_년월일"), 5, 2) & "-" & "01")
                                MDate3 = DateAdd(DateInterval.Month, 1, MDate3)
                                t_Tmp_SolDate2 = Format(MDate3, "yyyy") & Format(MDate3, "MM") & Format(MDate3, "dd")
                                If Mid(Tmp_LunDate, 5, 2) > Mid(t_Tmp_SolDate2, 5, 2) Then
                                    tYear = Val(Mid(Tmp_LunDate, 1, 4)) + 1
                                Else
                                    tYear = Val(Mid(Tmp_LunDate, 1, 4))
                                End If
                                tMonth = Val(Mid(t_Tmp_SolDate2, 5, 2))
                                tDay = "01"
                                If fun음양변환(tYear, tMonth, tDay) <> 0 Then
                                    b_duplication = True
                                Else
                                    b_duplication = False
                                End If
                            Else
                                MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                            End If
                        End Try

                        ' A day of 0 after conversion is reported and replaced by 1, so the CDate
                        ' below receives a valid day.
                        If tDay = 0 Then
                            MsgBox("음력에서 양력으로 변환중 오류 발생")
                            tDay = 1
                            tLeap = 0
                        Else
                            tLeap = 1
                        End If
                        ' t_Tmp_SolDate is the converted solar target date in yyyyMMdd form; it
                        ' becomes both the notice's target and the suffix of its sort key.
                        t_Tmp_SolDate = Format(tYear, "0000") & Format(tMonth, "00") & Format(tDay, "00")  '변환된 양력날짜
                        MDate3 = CDate(Mid(t_Tmp_SolDate, 1, 4) & "-" & Mid(t_Tmp_SolDate, 5, 2) & "-" & Mid(t_Tmp_SolDate, 7, 2))
                        ' The notice start is the solar target minus f_이전예고일 days; the negative
                        ' offset is built as "-" joined to the column value. For example, target
                        ' 20240320 with notice value 10 gives a start of 20240310. Selecting
                        ' 20240315 passes the test below and adds "예고 D-5]".
                        MDate = DateAdd("d", "-" & RecordSet1("f_이전예고일"), MDate3)
                        Ftmp_년월일_BC = Format(MDate, "yyyy") & Format(MDate, "MM") & Format(MDate, "dd")
                        If Ftmp_년월일 >= Ftmp_년월일_BC Then
                            MDate = CDate(Mid(Ftmp_년월일, 1, 4) & "-" & Mid(Ftmp_년월일, 5, 2) & "-" & Mid(Ftmp_년월일, 7, 2))
                            MDate3 = CDate(Mid(t_Tmp_SolDate, 1, 4) & "-" & Mid(t_Tmp_SolDate, 5, 2) & "-" & Mid(t_Tmp_SolDate, 7, 2))
                            ' Tmp_Period is the whole days from the selected day to the target. It
                            ' goes into column 4 and matches the number shown after "D-".
                            Tmp_Period = DateDiff("d", MDate, MDate3)
                            ' Notice rows get key "03" plus the solar target date, so they sort
                            ' after same-day and overdue rows, earliest target first.
                            Grd특기사항.Rows.Add(RecordSet1("f_id"), 기념일뒤 & "예고 D-" & DateDiff("d", MDate, MDate3) & "] " & RecordSet1("f_특기내용"), "", "03" & t_Tmp_SolDate, Tmp_Period, "", "")

                            Dim oStyle_일정 As System.Windows.Forms.DataGridViewCellStyle
                            oStyle_일정 = New System.Windows.Forms.DataGridViewCellStyle
                            If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_일정.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                            If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                                f_글자색여부 = "0"
                            Else
                                f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                            End If
                            If f_글자색여부 = "1" Then
                                oStyle_일정.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                                If f_카테고리 <> "t0" Then
                                    If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                                End If
                            Else
                                oStyle_일정.ForeColor = Color.FromArgb(f_글자색)
                                If f_카테고리 <> "t0" Then
                                    If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                                End If
                            End If
                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_일정
                            oStyle_일정 = Nothing

                            If IsDBNull(RecordSet1("f_알람예고일")) = False Then
                                ' For notices the alarm also needs f_알람예고일 to be at least the days
                                ' remaining. With alarm 3, a D-5 row adds no line and a D-2 row
                                ' does.
                                If Ftmp_년월일 = Format(Date.Now.Date, "yyyyMMdd") AndAlso (Val(RecordSet1("f_알람예고일")) < 9999 And Val(RecordSet1("f_알람예고일")) >= DateDiff("d", MDate, MDate3)) Then
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                End If
                            End If
                        End If
                    End If
Readnextrecord1:
                Loop
                RecordSet1.Close()

                ' Yearly lunar notices. When the selected lunar month is later than the window
                ' end's lunar month, the window crosses the lunar year end. In that case MMDD must
                ' be after the start or up to the end (the OR form); otherwise both bounds must
                ' hold. For example, start month "11" and end month "06" take the OR form. Months
                ' are compared as two-digit text.
                If Mid(Tmp_LunDate, 5, 2) > Mid(Ftmp_음력_년월일_BC, 5, 2) Then

                    RecordSet1 = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(Tmp_LunDate, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(Ftmp_음력_년월일_BC, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0')) and f_삭제여부 = '0' order by f_년월일 asc")
                Else
                    RecordSet1 = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(Tmp_LunDate, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(Ftmp_음력_년월일_BC, 5, 4) & "' and f_반복 = '1' and f_음력 = '1' and f_이전예고일 > '0' and f_삭제여부 = '0' order by f_년월일 asc")
                End If

                Do While RecordSet1.Read
                    f_카테고리 = RecordSet1("f_카테고리")
                    f_구분 = "특기"
                    f_글자배경색 = " "
                    f_글자색 = " "
                    f_카테고리표시 = " "
                    ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)
                    If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                        ' The count is the lunar year of the selection minus the record year;
                        ' records whose start year is still ahead add no row.
                        diff_date = Val(Mid(Tmp_LunDate, 1, 4)) - Val(Mid(RecordSet1("f_년월일"), 1, 4))
                        If diff_date >= 0 Then
                            If WhenRepeatedMonthMustAbsentDay = True And Mid(Tmp_LunDate, 5, 2) = Mid(RecordSet1("f_년월일"), 5, 2) Then
                                GoTo Readnextrecord2
                            End If
                            ' The target lunar year moves to next year when the record's month is
                            ' earlier than the current lunar month, because this year's date has
                            ' already passed. For example, current lunar month 11 and record month
                            ' 02 give Tmp_LunDate's year plus one.
                            If Mid(Tmp_LunDate, 5, 2) > Mid(RecordSet1("f_년월일"), 5, 2) Then
                                tYear = Val(Mid(Tmp_LunDate, 1, 4)) + 1
                            Else
                                tYear = Val(Mid(Tmp_LunDate, 1, 4))
                            End If
                            tMonth = Val(Mid(RecordSet1("f_년월일"), 5, 2))
                            tDay = Val(Mid(RecordSet1("f_년월일"), 7, 2))
                            ' The same conversion and error-5 fallback as the one-time loop, but
                            ' tYear here is the computed target year rather than the record's own
                            ' year.
                            Try
                                If fun음양변환(tYear, tMonth, tDay) <> 0 Then
                                    b_duplication = True
                                Else
                                    b_duplication = False
                                End If
                            Catch ex As Exception
                                If Err.Number = 5 Then
                                    MDate3 = CDate(Mid(RecordSet1("f_년월일"), 1, 4) & "-" & Mid(RecordSet1("f_년월일"), 5, 2) & "-" & "01")
                                    MDate3 = DateAdd(DateInterval.Month, 1, MDate3)
                                    t_Tmp_SolDate2 = Format(MDate3, "yyyy") & Format(MDate3, "MM") & Format(MDate3, "dd")
                                    If Mid(Tmp_LunDate, 5, 2) > Mid(t_Tmp_SolDate2, 5, 2) Then
                                        tYear = Val(Mid(Tmp_LunDate, 1, 4)) + 1
                                    Else
                                        tYear = Val(Mid(Tmp_LunDate, 1, 4))
                                    End If
                                    tMonth = Val(Mid(t_Tmp_SolDate2, 5, 2))
                                    tDay = "01"
                                    If fun음양변환(tYear, tMonth, tDay) <> 0 Then
                                        b_duplication = True
                                    Else
                                        b_duplication = False
                                    End If
                                Else
                                    MsgBox(Err.Number & "  " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                                End If
                            End Try

                            If tDay = 0 Then
                                MsgBox("음력에서 양력으로 변환중 오류 발생")
                                tDay = 1
                                tLeap = 0
                            Else
                                tLeap = 1
                            End If
                            t_Tmp_SolDate = Format(tYear, "0000") & Format(tMonth, "00") & Format(tDay, "00")  '변환된 양력날짜
                            MDate3 = CDate(Mid(t_Tmp_SolDate, 1, 4) & "-" & Mid(t_Tmp_SolDate, 5, 2) & "-" & Mid(t_Tmp_SolDate, 7, 2))
                            MDate = DateAdd("d", "-" & RecordSet1("f_이전예고일"), MDate3)
                            Ftmp_년월일_BC = Format(MDate, "yyyy") & Format(MDate, "MM") & Format(MDate, "dd")
                            ' The start test, Tmp_Period and the "D-" text work as in the one-time
                            ' lunar loop above.
                            If Ftmp_년월일 >= Ftmp_년월일_BC Then
                                MDate = CDate(Mid(Ftmp_년월일, 1, 4) & "-" & Mid(Ftmp_년월일, 5, 2) & "-" & Mid(Ftmp_년월일, 7, 2))
                                MDate3 = CDate(Mid(t_Tmp_SolDate, 1, 4) & "-" & Mid(t_Tmp_SolDate, 5, 2) & "-" & Mid(t_Tmp_SolDate, 7, 2))
                                diff_date = 0
                                ' With f_주년표시 = "1", the original lunar date is also converted to
                                ' solar, and the count is the difference between the target and
                                ' original solar years. A day of 0 from this conversion is
                                ' replaced by 1 without a message. diff_date is reset to 0 first,
                                ' so with the flag off no suffix appears.
                                If Trim(RecordSet1("f_주년표시")) = "1" Then
                                    tYear = Val(Mid(RecordSet1("f_년월일"), 1, 4))
                                    tMonth = Val(Mid(RecordSet1("f_년월일"), 5, 2))
                                    tDay = Val(Mid(RecordSet1("f_년월일"), 7, 2))
                                    If fun음양변환(tYear, tMonth, tDay) <> 0 Then
                                        b_duplication = True
                                    Else
                                        b_duplication = False
                                    End If
                                    If tDay = 0 Then
                                        tDay = 1
                                        tLeap = 0
                                    Else
                                        tLeap = 1
                                    End If
                                    t_Tmp_OrgSolDate = Format(tYear, "0000") & Format(tMonth, "00") & Format(tDay, "00")
                                    diff_date = Val(Mid(t_Tmp_SolDate, 1, 4)) - Val(Mid(t_Tmp_OrgSolDate, 1, 4))
                                End If
                                Tmp_Period = DateDiff("d", MDate, MDate3)
                                ' A count of 0 gives the plain text. A positive count appends "
                                ' [n주년]" after the content, keeping the "예고 D-n]" prefix.
                                If diff_date = 0 Then
                                    Grd특기사항.Rows.Add(RecordSet1("f_id"), 기념일뒤 & "예고 D-" & DateDiff("d", MDate, MDate3) & "] " & RecordSet1("f_특기내용"), "", "03" & t_Tmp_SolDate, Tmp_Period, "", "")
                                Else
                                    Grd특기사항.Rows.Add(RecordSet1("f_id"), 기념일뒤 & "예고 D-" & DateDiff("d", MDate, MDate3) & "] " & RecordSet1("f_특기내용") & " [" & diff_date & "주년" & "]", "", "03" & t_Tmp_SolDate, Tmp_Period, "", "")
                                End If
                                Dim oStyle_일정 As System.Windows.Forms.DataGridViewCellStyle
                                oStyle_일정 = New System.Windows.Forms.DataGridViewCellStyle
                                If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_일정.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                                If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                                    f_글자색여부 = "0"
                                Else
                                    f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                                End If
                                If f_글자색여부 = "1" Then
                                    oStyle_일정.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                                    If f_카테고리 <> "t0" Then
                                        If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                                    End If
                                Else
                                    oStyle_일정.ForeColor = Color.FromArgb(f_글자색)
                                    If f_카테고리 <> "t0" Then
                                        If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                                    End If
                                End If
                                Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_일정
                                oStyle_일정 = Nothing
                                If IsDBNull(RecordSet1("f_알람예고일")) = False Then
                                    If Ftmp_년월일 = Format(Date.Now.Date, "yyyyMMdd") AndAlso (Val(RecordSet1("f_알람예고일")) < 9999 And Val(RecordSet1("f_알람예고일")) >= DateDiff("d", MDate, MDate3)) Then
                                        msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                    End If
                                End If
                            End If
                        End If
                    End If
Readnextrecord2:
                Loop
                RecordSet1.Close()
            End If

            ' Solar one-time notices: records dated after the selected day and no later than 200
            ' days ahead, with a positive f_이전예고일.
            MDate = DateAdd("d", 200, MCalen.SelectionStart.Date)
            Ftmp_년월일_BC = Format(MDate, "yyyy") & Format(MDate, "MM") & Format(MDate, "dd")
            RecordSet1 = db.ExecuteReader("select * from T_Holiday where f_년월일 > '" & Ftmp_년월일 & "' and f_년월일 <= '" & Ftmp_년월일_BC & "' and f_반복 = '0' and f_음력 = '0' and f_이전예고일 > '0' and f_삭제여부 = '0' order by f_년월일")
            Do While RecordSet1.Read
                f_카테고리 = RecordSet1("f_카테고리")
                f_구분 = "특기"
                f_글자배경색 = " "
                f_글자색 = " "
                f_카테고리표시 = " "
                ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)
                If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                    ' The start is the event date minus f_이전예고일 days. The row is added once the
                    ' selected day reaches it, and its key is "03" plus the stored date.
                    MDate3 = CDate(Mid(RecordSet1("f_년월일"), 1, 4) & "-" & Mid(RecordSet1("f_년월일"), 5, 2) & "-" & Mid(RecordSet1("f_년월일"), 7, 2))
                    MDate = DateAdd("d", "-" & RecordSet1("f_이전예고일"), MDate3)
                    Ftmp_년월일_BC = Format(MDate, "yyyy") & Format(MDate, "MM") & Format(MDate, "dd")
                    If Ftmp_년월일 >= Ftmp_년월일_BC Then
                        MDate = CDate(Mid(Ftmp_년월일, 1, 4) & "-" & Mid(Ftmp_년월일, 5, 2) & "-" & Mid(Ftmp_년월일, 7, 2))
                        MDate3 = CDate(Mid(RecordSet1("f_년월일"), 1, 4) & "-" & Mid(RecordSet1("f_년월일"), 5, 2) & "-" & Mid(RecordSet1("f_년월일"), 7, 2))
                        Tmp_Period = DateDiff("d", MDate, MDate3)
                        Grd특기사항.Rows.Add(RecordSet1("f_id"), 기념일뒤 & "예고 D-" & DateDiff("d", MDate, MDate3) & "] " & RecordSet1("f_특기내용"), "", "03" & RecordSet1("f_년월일"), Tmp_Period, "", "")
                        Dim oStyle_일정 As System.Windows.Forms.DataGridViewCellStyle
                        oStyle_일정 = New System.Windows.Forms.DataGridViewCellStyle
                        If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_일정.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                        If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                            f_글자색여부 = "0"
                        Else
                            f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                        End If
                        If f_글자색여부 = "1" Then
                            oStyle_일정.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                            If f_카테고리 <> "t0" Then
                                If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        Else
                            oStyle_일정.ForeColor = Color.FromArgb(f_글자색)
                            If f_카테고리 <> "t0" Then
                                If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        End If
                        Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_일정
                        oStyle_일정 = Nothing

                        If IsDBNull(RecordSet1("f_알람예고일")) = False Then
                            If Ftmp_년월일 = Format(Date.Now.Date, "yyyyMMdd") AndAlso (Val(RecordSet1("f_알람예고일")) < 9999 And Val(RecordSet1("f_알람예고일")) >= DateDiff("d", MDate, MDate3)) Then
                                msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                            End If
                        End If
                    End If
                End If
            Loop
            RecordSet1.Close()

            ' The window end is recomputed because the previous loop overwrote Ftmp_년월일_BC with
            ' each record's start date.
            MDate = DateAdd("d", 200, MCalen.SelectionStart.Date)
            Ftmp_년월일_BC = Format(MDate, "yyyy") & Format(MDate, "MM") & Format(MDate, "dd")

            ' The same wrap test as the lunar case, on solar months. For example, 20241001 plus
            ' 200 days is 20250419; "10" > "04", so MMDD after 1001 or up to 0419 qualifies.
            If Mid(Ftmp_년월일, 5, 2) > Mid(Ftmp_년월일_BC, 5, 2) Then
                RecordSet1 = db.ExecuteReader("select * from T_Holiday where ((mid(f_년월일,5,4) > '" & Mid(Ftmp_년월일, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0') or (mid(f_년월일,5,4) <= '" & Mid(Ftmp_년월일_BC, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0')) and f_삭제여부 = '0' order by f_년월일 asc")
            Else
                RecordSet1 = db.ExecuteReader("select * from T_Holiday where mid(f_년월일,5,4) > '" & Mid(Ftmp_년월일, 5, 4) & "' and mid(f_년월일,5,4) <= '" & Mid(Ftmp_년월일_BC, 5, 4) & "' and f_반복 = '1' and f_음력 = '0' and f_이전예고일 > '0' and f_삭제여부 = '0' order by f_년월일 asc")
            End If

            Do While RecordSet1.Read
                f_카테고리 = RecordSet1("f_카테고리")
                f_구분 = "특기"
                f_글자배경색 = " "
                f_글자색 = " "
                f_카테고리표시 = " "
                ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)
                If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                    diff_date = Val(Mid(Ftmp_년월일, 1, 4)) - Val(Mid(RecordSet1("f_년월일"), 1, 4))
                    If diff_date >= 0 Then
                        ' The target year is next year when the record's month is earlier than the
                        ' selected month. For a Feb 29 record, when Selectday(2, target year)
                        ' returns 28, Ftmp_년월일_BC becomes the selected date plus 5 as a number.
                        ' For example, "20250210" gives "20250215", so the test below fails and no
                        ' row is added.
                        If Mid(Ftmp_년월일, 5, 2) > Mid(RecordSet1("f_년월일"), 5, 2) Then
                            If Selectday(2, Val(Mid(Ftmp_년월일, 1, 4)) + 1) = 28 And Mid(RecordSet1("f_년월일"), 5, 2) = 2 And Mid(RecordSet1("f_년월일"), 7, 2) = 29 Then
                                Ftmp_년월일_BC = Ftmp_년월일 + 5
                            Else
                                ' MDate3 is the record's month and day in the target year, and the
                                ' notice start is that date minus f_이전예고일 days.
                                MDate3 = CDate(Val(Mid(Ftmp_년월일, 1, 4)) + 1 & "-" & Mid(RecordSet1("f_년월일"), 5, 2) & "-" & Mid(RecordSet1("f_년월일"), 7, 2))
                                MDate = DateAdd("d", "-" & RecordSet1("f_이전예고일"), MDate3)
                                Ftmp_년월일_BC = Format(MDate, "yyyy") & Format(MDate, "MM") & Format(MDate, "dd")
                            End If
                        Else
                            If Selectday(2, Mid(Ftmp_년월일, 1, 4)) = 28 And Mid(RecordSet1("f_년월일"), 5, 2) = 2 And Mid(RecordSet1("f_년월일"), 7, 2) = 29 Then
                                Ftmp_년월일_BC = Ftmp_년월일 + 5
                            Else
                                MDate3 = CDate(Mid(Ftmp_년월일, 1, 4) & "-" & Mid(RecordSet1("f_년월일"), 5, 2) & "-" & Mid(RecordSet1("f_년월일"), 7, 2))
                                MDate = DateAdd("d", "-" & RecordSet1("f_이전예고일"), MDate3)
                                Ftmp_년월일_BC = Format(MDate, "yyyy") & Format(MDate, "MM") & Format(MDate, "dd")
                            End If
                        End If
                        ' MDate3 still holds the target date set in the branch above. The key is
                        ' "03" plus the target year and the record's MMDD, so recurring notices
                        ' sort by their next occurrence.
                        If Ftmp_년월일 >= Ftmp_년월일_BC Then
                            MDate = CDate(Mid(Ftmp_년월일, 1, 4) & "-" & Mid(Ftmp_년월일, 5, 2) & "-" & Mid(Ftmp_년월일, 7, 2))
                            MDate3 = MDate3
                            diff_date = 0
                            ' The count is the selected year minus the record's year, taken only
                            ' when f_주년표시 is "1"; otherwise diff_date stays 0 and no suffix is
                            ' added.
                            If Trim(RecordSet1("f_주년표시")) = "1" Then
                                diff_date = Val(Mid(Ftmp_년월일, 1, 4)) - Val(Mid(RecordSet1("f_년월일"), 1, 4))
                            End If
                            Tmp_Period = DateDiff("d", MDate, MDate3)
                            If diff_date = 0 Then
                                Grd특기사항.Rows.Add(RecordSet1("f_id"), 기념일뒤 & "예고 D-" & DateDiff("d", MDate, MDate3) & "] " & RecordSet1("f_특기내용"), "", "03" & Format(MDate3, "yyyy") & Mid(RecordSet1("f_년월일"), 5, 4), Tmp_Period, "", "")
                            Else
                                Grd특기사항.Rows.Add(RecordSet1("f_id"), 기념일뒤 & "예고 D-" & DateDiff("d", MDate, MDate3) & "] " & RecordSet1("f_특기내용") & " [" & diff_date & "주년" & "]", "", "03" & Format(MDate3, "yyyy") & Mid(RecordSet1("f_년월일"), 5, 4), Tmp_Period, "", "")
                            End If

                            Dim oStyle_일정 As System.Windows.Forms.DataGridViewCellStyle
                            oStyle_일정 = New System.Windows.Forms.DataGridViewCellStyle
                            If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_일정.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                            If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                                f_글자색여부 = "0"
                            Else
                                f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                            End If
                            If f_글자색여부 = "1" Then
                                oStyle_일정.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                                If f_카테고리 <> "t0" Then
                                    If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                                End If
                            Else
                                oStyle_일정.ForeColor = Color.FromArgb(f_글자색)
                                If f_카테고리 <> "t0" Then
                                    If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                                End If
                            End If
                            Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_일정
                            oStyle_일정 = Nothing

                            If IsDBNull(RecordSet1("f_알람예고일")) = False Then
                                If Ftmp_년월일 = Format(Date.Now.Date, "yyyyMMdd") AndAlso (Val(RecordSet1("f_알람예고일")) < 9999 And Val(RecordSet1("f_알람예고일")) >= DateDiff("d", MDate, MDate3)) Then
                                    msg특기사항알림 = msg특기사항알림 & vbCrLf & "▷ " & Trim(Grd특기사항.Item(1, Grd특기사항.Rows.Count - 1).Value)
                                End If
                            End If

                        End If
                    End If
                End If
            Loop
            RecordSet1.Close()

            '일정추가정보(이전 및 이후)
            RecordSet1 = db.ExecuteReader("Select * from T_Task where f_년월일 < '" & Ftmp_년월일 & "' and f_이후예고일 >= '" & Ftmp_년월일 & "' and f_이후예고일 <> '0' and f_완료 = '0' and f_삭제여부 = '0' order by f_년월일,f_일정내용 asc")
            ' Overdue tasks: dated before the selected day, with f_이후예고일 on or after it (compared
            ' as yyyyMMdd text), not completed and not deleted.
            Do While RecordSet1.Read
                f_아이디 = RecordSet1("f_id")
                MDate = CDate(Mid(Ftmp_년월일, 1, 4) & "-" & Mid(Ftmp_년월일, 5, 2) & "-" & Mid(Ftmp_년월일, 7, 2))
                MDate3 = CDate(Val(Mid(RecordSet1("f_년월일"), 1, 4)) & "-" & Val(Mid(RecordSet1("f_년월일"), 5, 2)) & "-" & Val(Mid(RecordSet1("f_년월일"), 7, 2)))
                ' CR and LF are replaced by spaces to keep the text on one grid line. The prefix
                ' shows days since the task date: task 20240310 with selection 20240315 gives
                ' "D+5일 지남]".
                f_일정내용 = Replace(RecordSet1("f_일정내용"), vbCr, " ")
                f_일정내용 = Replace(f_일정내용, vbLf, " ")
                If Trim(RecordSet1("f_글자굵게")) = "1" Then
                    f_일정내용 = 일정뒤 & "D+" & DateDiff("d", MDate3, MDate) & "일 지남] " & f_일정내용
                Else
                    f_일정내용 = 기념일뒤 & "D+" & DateDiff("d", MDate3, MDate) & "일 지남] " & f_일정내용
                End If

                ' Overdue tasks get key "02" plus the task date, placing them between same-day and
                ' notice rows. Tmp_Period is measured from the selection to the task, so it is
                ' negative, -5 in the example.
                f_년월일 = "02" & RecordSet1("f_년월일")
                Tmp_Period = DateDiff("d", MDate, MDate3)
                f_링크 = ""
                If (Trim(RecordSet1("f_링크유무")) = "0") Then
                    f_링크 = ""
                Else
                    temp = 0
                    ' T_Link rows for this task are matched through Str of the id and read in f_순서
                    ' order. The loop exits on the first row read, so only the first link is kept;
                    ' f_링크 stays empty when none exists.
                    RecordSet2 = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(f_아이디) & "' and f_구분 = '일정' order by f_순서")
                    Do While (RecordSet2.Read = True)
                        temp = temp + 1
                        If (temp = 1) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        ElseIf (temp = 2) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        ElseIf (temp = 3) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        ElseIf (temp = 4) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        ElseIf (temp = 5) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        End If
                    Loop
                    RecordSet2.Close()
                End If
                f_내용표시 = ""

                ' f_내용표시 becomes "Y" when the task has a nonempty f_연결문자 and no later, non-deleted
                ' task shares it, making it the last of its chain. Quotes in the values are
                ' doubled before they go into the SQL text.
                If (Trim(RecordSet1("f_연결문자")) <> "") Then
                    RecordSet2 = db.ExecuteReader("Select f_id,f_년월일,f_연결문자 from T_Task where f_년월일 > '" + Replace(RecordSet1("f_년월일"), "'", "''") + "' and f_연결문자 = '" + Replace(RecordSet1("f_연결문자"), "'", "''") + "' and f_삭제여부 = '" + "0" + "'")
                    If (RecordSet2.Read = False) Then
                        f_내용표시 = "Y"
                    End If
                    RecordSet2.Close()
                End If
                f_카테고리 = RecordSet1("f_카테고리")
                f_구분 = "일정"

                f_글자배경색 = " "
                f_글자색 = " "
                f_카테고리표시 = " "
                ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)

                If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                    ' Task rows fill the link column, the last-in-chain flag and "Y" in the final
                    ' column, which T_Holiday rows leave empty.
                    Grd특기사항.Rows.Add(f_아이디, f_일정내용, f_링크, f_년월일, Tmp_Period, f_내용표시, "Y")
                    Dim oStyle_일정 As System.Windows.Forms.DataGridViewCellStyle
                    oStyle_일정 = New System.Windows.Forms.DataGridViewCellStyle
                    If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_일정.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                    If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                        f_글자색여부 = "0"
                    Else
                        f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                    End If
                    If f_글자색여부 = "1" Then
                        oStyle_일정.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                        ' A last-in-chain task takes str마지막일정배경색 as background in place of the
                        ' category's. Otherwise the category background applies unless the
                        ' category is i0 or the value is "-1".
                        If f_내용표시 = "Y" Then
                            oStyle_일정.BackColor = Color.FromArgb(str마지막일정배경색)
                        Else
                            If f_카테고리 <> "i0" Then
                                If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        End If
                    Else
                        oStyle_일정.ForeColor = Color.FromArgb(f_글자색)
                        If f_내용표시 = "Y" Then
                            oStyle_일정.BackColor = Color.FromArgb(str마지막일정배경색)
                        Else
                            If f_카테고리 <> "i0" Then
                                If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        End If
                    End If
                    Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_일정
                    oStyle_일정 = Nothing
                End If

            Loop
            RecordSet1.Close()

            ' Upcoming tasks: dated after the selected day, with f_이전예고일 (a yyyyMMdd start
            ' compared as text) on or before it. For example, task 20240320 with f_이전예고일 20240312
            ' and selection 20240315 gives "예고 D-5]".
            RecordSet1 = db.ExecuteReader("Select * from T_Task where f_년월일 > '" & Ftmp_년월일 & "' and f_이전예고일 <= '" & Ftmp_년월일 & "' and f_이전예고일 <> '0' and f_완료 = '0' and f_삭제여부 = '0' order by f_년월일,f_일정내용 asc")
            Do While RecordSet1.Read
                f_아이디 = RecordSet1("f_id")
                MDate = CDate(Mid(Ftmp_년월일, 1, 4) & "-" & Mid(Ftmp_년월일, 5, 2) & "-" & Mid(Ftmp_년월일, 7, 2))
                MDate3 = CDate(Val(Mid(RecordSet1("f_년월일"), 1, 4)) & "-" & Val(Mid(RecordSet1("f_년월일"), 5, 2)) & "-" & Val(Mid(RecordSet1("f_년월일"), 7, 2)))
                f_일정내용 = Replace(RecordSet1("f_일정내용"), vbCr, " ")
                f_일정내용 = Replace(f_일정내용, vbLf, " ")
                If Trim(RecordSet1("f_글자굵게")) = "1" Then
                    f_일정내용 = 일정뒤 & "예고 D-" & DateDiff("d", MDate, MDate3) & "] " & f_일정내용
                Else
                    f_일정내용 = 기념일뒤 & "예고 D-" & DateDiff("d", MDate, MDate3) & "] " & f_일정내용
                End If
                ' Upcoming tasks get key "03" plus the task date, so they interleave with
                ' T_Holiday notices by target date. Tmp_Period is the positive days remaining.
                f_년월일 = "03" & RecordSet1("f_년월일")
                Tmp_Period = DateDiff("d", MDate, MDate3)
                f_링크 = ""
                If (Trim(RecordSet1("f_링크유무")) = "0") Then
                    f_링크 = ""
                Else
                    temp = 0
                    RecordSet2 = db.ExecuteReader("Select * from T_Link where str(f_코드) = '" & Str(f_아이디) & "' and f_구분 = '일정' order by f_순서")
                    Do While (RecordSet2.Read = True)
                        temp = temp + 1
                        If (temp = 1) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        ElseIf (temp = 2) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        ElseIf (temp = 3) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        ElseIf (temp = 4) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        ElseIf (temp = 5) Then
                            f_링크 = Trim(RecordSet2("f_링크"))
                            Exit Do
                        End If
                    Loop
                    RecordSet2.Close()
                End If
                f_내용표시 = ""

                ' The same last-in-chain check as for overdue tasks.
                If (Trim(RecordSet1("f_연결문자")) <> "") Then
                    RecordSet2 = db.ExecuteReader("Select f_id,f_년월일,f_연결문자 from T_Task where f_년월일 > '" + Replace(RecordSet1("f_년월일"), "'", "''") + "' and f_연결문자 = '" + Replace(RecordSet1("f_연결문자"), "'", "''") + "' and f_삭제여부 = '" + "0" + "'")
                    If (RecordSet2.Read = False) Then
                        f_내용표시 = "Y"
                    End If
                    RecordSet2.Close()
                End If

                f_카테고리 = RecordSet1("f_카테고리")
                f_구분 = "일정"

                f_글자배경색 = " "
                f_글자색 = " "
                f_카테고리표시 = " "
                ReadDbFlag = fun카테고리조회(f_카테고리, f_구분, f_글자배경색, f_글자색, f_카테고리표시)


                If 특기사항숨길유무 = "0" Or (특기사항숨길유무 = "1" And f_카테고리표시 = "1") Then
                    ' Same row layout and colour rules as the overdue task rows.
                    Grd특기사항.Rows.Add(f_아이디, f_일정내용, f_링크, f_년월일, Tmp_Period, f_내용표시, "Y")
                    Dim oStyle_일정 As System.Windows.Forms.DataGridViewCellStyle
                    oStyle_일정 = New System.Windows.Forms.DataGridViewCellStyle
                    If Trim(RecordSet1("f_글자굵게")) = "1" Then oStyle_일정.Font = New Font(Grd특기사항.Font, FontStyle.Bold)
                    If (IsDBNull(RecordSet1("f_글자색여부"))) = True Then
                        f_글자색여부 = "0"
                    Else
                        f_글자색여부 = Trim(RecordSet1("f_글자색여부"))
                    End If
                    If f_글자색여부 = "1" Then
                        oStyle_일정.ForeColor = Color.FromArgb(RecordSet1("f_글자색"))
                        If f_내용표시 = "Y" Then
                            oStyle_일정.BackColor = Color.FromArgb(str마지막일정배경색)
                        Else
                            If f_카테고리 <> "i0" Then
                                If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        End If
                    Else
                        oStyle_일정.ForeColor = Color.FromArgb(f_글자색)
                        If f_내용표시 = "Y" Then
                            oStyle_일정.BackColor = Color.FromArgb(str마지막일정배경색)
                        Else
                            If f_카테고리 <> "i0" Then
                                If f_글자배경색 <> "-1" Then oStyle_일정.BackColor = Color.FromArgb(f_글자배경색)
                            End If
                        End If
                    End If
                    Grd특기사항.Rows(Grd특기사항.Rows.Count - 1).DefaultCellStyle = oStyle_일정
                    oStyle_일정 = Nothing
                End If

            Loop

            RecordSet1.Close()
            ' Sorting on column 3 orders the header, same-day, overdue and notice groups by their
            ' key prefix and date. Exceptions from the sort are discarded, leaving the rows in
            ' insertion order.
            Try
                Grd특기사항.Sort(Grd특기사항.Columns.Item(3), System.ComponentModel.ListSortDirection.Ascending)
            Catch ex As Exception
                '에러는 무시한다.
            End Try
            ' The selection is cleared so no row shows as highlighted after the rebuild.
            Grd특기사항.ClearSelection()

        Catch ex As Exception
            ' Any exception escaping the steps above ends the rebuild here with only its message
            ' shown.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

End Class
