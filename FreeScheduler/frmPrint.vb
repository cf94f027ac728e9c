' Lets the user pick one of five report kinds on the tabs of tbc1, filter it by category and date
' range, and pass a SQL query, a title, a range caption and an RDLC file name to frmReport.Show.
' The ShowDialog overload stores a mode string and a date in fields that the Load handler reads to
' preselect a tab and its date pickers. Load fills the three category combo boxes, each with an
' all-categories entry at index 0, and the print button treats index 0 as no category filter. Four
' report kinds query their table directly. The fifth first copies formatted T_Holiday rows into
' T_PrintTask and reports on that table.
Imports System.Data.OleDb

Public Class frmPrint

    ''' <summary>
    ''' Date copied in by the ShowDialog overload; Load uses it only when strGubun is "일메모" or
    ''' "월메모".
    ''' </summary>
    Dim aDate1 As Date
    ''' <summary>
    ''' Mode passed to the ShowDialog overload; Load maps "일메모" to tab 2, "월메모" to tab 3 and "특기" to
    ''' tab 4, and any other value leaves tab 0.
    ''' </summary>
    Dim strGubun As String

    ''' <summary>
    ''' The fields are set before Me.ShowDialog because the Load handler, which runs during that
    ''' call, reads them. For any mode other than the two memo modes, aDate1 keeps its previous
    ''' value.
    ''' </summary>
    Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imgubun As String, ByVal imdate1 As Date)
        strGubun = imgubun
        If strGubun = "일메모" Then
            aDate1 = imdate1
        ElseIf strGubun = "월메모" Then
            aDate1 = imdate1
        End If
        '--- 폼 모달로 띄우기
        Me.ShowDialog(parent)
    End Sub

    ''' <summary>
    ''' Builds the query for whichever tab is selected. The five If blocks test distinct indices, so
    ''' at most one report opens per click.
    ''' </summary>
    Private Sub btn출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn출력.Click

        Dim sCode As String
        Dim sendDate As String
        Dim sStartDate As String
        Dim strschd As String
        Dim sdate2 As String

        Dim aSQLStr As String
        Dim aDbDataReader As OleDbDataReader
        Dim aDbDataReader2 As OleDbDataReader

        Dim nResult As Integer

        Dim strBuf1 As String
        Dim strBuf2 As String
        Dim strBuf3 As String
        Dim strBuf4 As String
        Dim strBuf5 As String
        Dim strBuf6 As String

        Try

            ' Stays empty when the all-categories entry is chosen, because the category lookups
            ' below run only for other entries.
            sCode = ""  '--- 카테고리코드

            '--- 일정
            If tbc1.SelectedIndex = 0 Then

                ' Index 0 is the all-categories entry added first in Load, so no f_카테고리 filter is
                ' applied.
                If cmb일정카테고리.SelectedIndex = 0 Then
                    strschd = "일정 자료(카테고리 전체)"
                    If rbtn일정기간.Checked = True Then
                        ' Zero-padded parts give yyyyMMdd text, so the string comparisons in the
                        ' query order dates correctly: month 3 becomes "03", and a day "09" sorts
                        ' before "10", whereas unpadded "39" would sort after "310".
                        sStartDate = Format(dtp일정1.Value.Year, "0000") & Format(dtp일정1.Value.Month, "00") & Format(dtp일정1.Value.Day, "00")
                        sendDate = Format(dtp일정2.Value.Year, "0000") & Format(dtp일정2.Value.Month, "00") & Format(dtp일정2.Value.Day, "00")
                        ' The caption uses unpadded parts joined by dots, so month 3 and day 5
                        ' appear as "3.5" after the year.
                        sdate2 = "기간 : " & dtp일정1.Value.Year & "." & dtp일정1.Value.Month & "." & dtp일정1.Value.Day & " ~ " & dtp일정2.Value.Year & "." & dtp일정2.Value.Month & "." & dtp일정2.Value.Day
                        ' Both ends of the range are inclusive, and only rows with f_삭제여부 '0' are
                        ' listed, ordered by date then time.
                        QUERY_STRING = "Select * from T_Task where " & "f_년월일 >= '" & sStartDate & "' and f_년월일 <= '" & sendDate & "' and f_삭제여부 = '0' order by f_년월일,f_시분초"
                    Else
                        sdate2 = "기간 : 전체"
                        QUERY_STRING = "Select * from T_Task where f_삭제여부 = '0' order by f_년월일,f_시분초"
                    End If
                Else
                    ' The connection is opened only when the shared flag reports it closed.
                    If Db_Open_Plag = False Then DbOpen()
                    ' Looks up the category code by its displayed name; single quotes in the name
                    ' are doubled so the SQL literal stays intact.
                    aDbDataReader = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '" & "일정" & "' and f_이름 = '" & Replace(Me.cmb일정카테고리.Text, "'", "''") & "'")
                    ' No row matches the "없음" entry, the default category with an empty name.
                    If aDbDataReader.Read Then sCode = aDbDataReader("f_코드") Else sCode = "i0"
                    aDbDataReader.Close()

                    strschd = "일정 자료(" & Me.cmb일정카테고리.Text & ")"
                    If rbtn일정기간.Checked = True Then
                        sStartDate = Format(dtp일정1.Value.Year, "0000") & Format(dtp일정1.Value.Month, "00") & Format(dtp일정1.Value.Day, "00")
                        sendDate = Format(dtp일정2.Value.Year, "0000") & Format(dtp일정2.Value.Month, "00") & Format(dtp일정2.Value.Day, "00")
                        sdate2 = "기간 : " & dtp일정1.Value.Year & "." & dtp일정1.Value.Month & "." & dtp일정1.Value.Day & " ~ " & dtp일정2.Value.Year & "." & dtp일정2.Value.Month & "." & dtp일정2.Value.Day
                        QUERY_STRING = "Select * from T_Task where " & "f_카테고리 = '" & Replace(sCode, "'", "''") & "' and f_년월일 >= '" & sStartDate & "' and f_년월일 <= '" & sendDate & "' and f_삭제여부 = '0' order by f_년월일, f_시분초"
                    Else
                        sdate2 = "기간 : 전체"
                        QUERY_STRING = "Select * from T_Task where f_카테고리 = '" & Replace(sCode, "'", "''") & "' and f_삭제여부 = '0' order by f_년월일,f_시분초"
                    End If
                End If

                '--- 출력
                DATATABLE_NAME = "T_Task"
                ' QUERY_STRING and DATATABLE_NAME are shared values set just before this call; the
                ' last argument names the report layout file.
                frmReport.Show(Me, QUERY_STRING, strschd, sdate2, "RptTask.rdlc")

            End If


            '--- 추진사항
            If tbc1.SelectedIndex = 1 Then

                ' Index 0 is the all-categories entry, so no category filter is added.
                If cmb추진카테고리.SelectedIndex = 0 Then
                    strschd = "추진사항(카테고리 전체)"
                    ' The radio button only chooses the ordering: by f_추진내용, or otherwise by
                    ' f_입력일시.
                    If rbtn추진내용순.Checked = True Then
                        QUERY_STRING = "Select f_추진내용,f_상태,f_완료 from T_TodoTask" & " where f_삭제여부 = '0' order by f_추진내용"
                    Else
                        QUERY_STRING = "Select f_추진내용,f_상태,f_완료 from T_TodoTask" & " where f_삭제여부 = '0' order by f_입력일시"
                    End If
                Else
                    If Db_Open_Plag = False Then DbOpen()
                    ' The lookup uses f_소속 '일정', the same group Load uses to fill this combo box,
                    ' so the names offered match the rows searched.
                    aDbDataReader = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '" & "일정" & "' and f_이름 = '" & Replace(Me.cmb추진카테고리.Text, "'", "''") & "'")
                    If aDbDataReader.Read Then sCode = aDbDataReader("f_코드") Else sCode = "i0"
                    aDbDataReader.Close()

                    strschd = "추진사항(" & Me.cmb추진카테고리.Text & ")"
                    If rbtn추진내용순.Checked = True Then
                        QUERY_STRING = "Select f_추진내용,f_상태,f_완료 from T_TodoTask where f_카테고리 = '" & Replace(sCode, "'", "''") & "' and f_삭제여부 = '0' order by f_추진내용"
                    Else
                        QUERY_STRING = "Select f_추진내용,f_상태,f_완료 from T_TodoTask where f_카테고리 = '" & Replace(sCode, "'", "''") & "' and f_삭제여부 = '0' order by f_입력일시"
                    End If
                End If

                DATATABLE_NAME = "T_TodoTask"
                ' This report has no date range, so the caption is empty.
                sdate2 = ""
                '--- 출력
                frmReport.Show(Me, QUERY_STRING, strschd, sdate2, "RptTodo.rdlc")

            End If

            '--- 일메모
            If tbc1.SelectedIndex = 2 Then
                ' Uses the same inclusive yyyyMMdd range as the schedule tab, applied to f_년월일 of
                ' T_Daymemo.
                If rbtn일메모기간.Checked = True Then
                    sStartDate = Format(dtp일메모1.Value.Year, "0000") & Format(dtp일메모1.Value.Month, "00") & Format(dtp일메모1.Value.Day, "00")
                    sendDate = Format(dtp일메모2.Value.Year, "0000") & Format(dtp일메모2.Value.Month, "00") & Format(dtp일메모2.Value.Day, "00")
                    sdate2 = "기간 : " & dtp일메모1.Value.Year & "." & dtp일메모1.Value.Month & "." & dtp일메모1.Value.Day & " ~ " & dtp일메모2.Value.Year & "." & dtp일메모2.Value.Month & "." & dtp일메모2.Value.Day
                    QUERY_STRING = "Select f_일메모,f_년월일 " & _
                                    "from T_Daymemo " & _
                                    "where f_년월일 >= '" & sStartDate & "' and f_년월일 <= '" & sendDate & "' and f_삭제여부 = '0' " & _
                                    "order by f_년월일"
                Else
                    sdate2 = "기간 : 전체"
                    QUERY_STRING = "Select f_일메모,f_년월일 " & _
                                    "from T_Daymemo " & _
                                    "where f_삭제여부 = '0' " & _
                                    "order by f_년월일"
                End If


                DATATABLE_NAME = "T_Daymemo"
                strschd = "일 메 모"
                frmReport.Show(Me, QUERY_STRING, strschd, sdate2, "RptDaymemo.rdlc")
            End If

            '--- 월메모
            If tbc1.SelectedIndex = 3 Then
                If rbtn월메모기간.Checked = True Then
                    ' Only the year and month are used, giving yyyyMM text compared against f_년월.
                    ' A range from month 3 to month 11 compares as "yyyy03" to "yyyy11".
                    sStartDate = Format(dtp월메모1.Value.Year, "0000") & Format(dtp월메모1.Value.Month, "00")
                    sendDate = Format(dtp월메모2.Value.Year, "0000") & Format(dtp월메모2.Value.Month, "00")
                    sdate2 = "기간 : " & dtp월메모1.Value.Year & "년 " & dtp월메모1.Value.Month & "월 ~ " & dtp월메모2.Value.Year & "년 " & dtp월메모2.Value.Month & "월"
                    QUERY_STRING = "Select f_월메모,f_년월 " & _
                                    "from T_Monthmemo " & _
                                    "where f_년월 >= '" & sStartDate & "' and f_년월 <= '" & sendDate & "' and f_삭제여부 = '0' " & _
                                    "order by f_년월"
                Else
                    sdate2 = "기간 : 전체"
                    QUERY_STRING = "Select f_월메모,f_년월 " & _
                                    "from T_Monthmemo " & _
                                    "where f_삭제여부 = '0' " & _
                                    "order by f_년월"
                End If

                DATATABLE_NAME = "T_Monthmemo"
                strschd = "월 메 모"
                frmReport.Show(Me, QUERY_STRING, strschd, sdate2, "RptMonmemo.rdlc")

            End If

            '--- 특기사항
            If tbc1.SelectedIndex = 4 Then
                ' Gives the variable a value before the loop fills it for each row.
                strBuf1 = ""

                If Db_Open_Plag = False Then DbOpen()

                '--- 임시파일 삭제
                aSQLStr = "delete from T_PrintTask"
                ' T_PrintTask is emptied first so that the report shows only the rows inserted
                ' during this click.
                nResult = db.ExecuteNonQuery(aSQLStr)

                ' Index 0 reads all T_Holiday rows. rbtn제목 sorts by f_특기내용 first; otherwise rows
                ' are sorted by date.
                If cmb특기카테고리.SelectedIndex = 0 Then
                    '--- 카테고리 전체
                    If rbtn제목.Checked = True Then
                        aDbDataReader = db.ExecuteReader("select * from T_Holiday where f_삭제여부 = '0'" & " order by f_특기내용,f_년월일,f_음력")
                    Else
                        aDbDataReader = db.ExecuteReader("select * from T_Holiday where f_삭제여부 = '0'" & " order by f_년월일,f_음력")
                    End If
                Else
                    '--- 카테고리 선택
                    aDbDataReader = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '" & "특기" & "' and f_이름 = '" & Replace(Me.cmb특기카테고리.Text, "'", "''") & "'")
                    ' When no code matches, "t0" is used, in the same way as the "i0" fallback on
                    ' the other tabs.
                    If aDbDataReader.Read Then sCode = aDbDataReader("f_코드") Else sCode = "t0"
                    aDbDataReader.Close()

                    If rbtn제목.Checked = True Then
                        aDbDataReader = db.ExecuteReader("select * from T_Holiday where f_카테고리 = '" & Replace(sCode, "'", "''") & "' and f_삭제여부 = '0'" & " order by f_특기내용,f_년월일,f_음력")
                    Else
                        aDbDataReader = db.ExecuteReader("select * from T_Holiday where f_카테고리 = '" & Replace(sCode, "'", "''") & "' and f_삭제여부 = '0'" & " order by f_년월일,f_음력")
                    End If
                End If

                ' Each T_Holiday row becomes one T_PrintTask row, with display text computed here.
                ' The category name is read through ExecuteReader2 while the outer reader is still
                ' open.
                While (aDbDataReader.Read)
                    aDbDataReader2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '특기' and f_코드 = '" + Replace(aDbDataReader("f_카테고리").ToString(), "'", "''") + "'")
                    ' When no name is found, strBuf1 is "".
                    If aDbDataReader2.Read Then strBuf1 = aDbDataReader2("f_이름") Else strBuf1 = ""
                    aDbDataReader2.Close()

                    ' An f_반복 of '0' gives "한해"; any other value gives "매년".
                    strBuf2 = IIf(Trim(aDbDataReader("f_반복")) = "0", "한해", "매년") 'T_Holiday.f_반복

                    ' Only '1' adds the "(음)" marker; '0' and every other value leave it empty.
                    If Trim(aDbDataReader("f_음력")) = "0" Then 'T_Holiday.f_음력
                        strBuf3 = ""
                    ElseIf Trim(aDbDataReader("f_음력")) = "1" Then
                        strBuf3 = "(음)"
                    Else
                        strBuf3 = ""
                    End If

                    ' When f_요일 is "9", the date is shown by splitting f_년월일 as yyyyMMdd into
                    ' "yyyy.MM.dd".
                    If Trim(aDbDataReader("f_요일")) = "9" Then 'T_Holiday.f_요일
                        strBuf4 = Mid(aDbDataReader("f_년월일"), 1, 4) & "." & Mid(aDbDataReader("f_년월일"), 5, 2) & "." & Mid(aDbDataReader("f_년월일"), 7, 2)
                        strBuf5 = Mid(aDbDataReader("f_년월일"), 5, 2) & "." & Mid(aDbDataReader("f_년월일"), 7, 2)
                    Else
                        ' Otherwise the text is the month, a week ordinal and a weekday name.
                        ' Str(Val("03")) gives " 3" with a leading space, an f_주순서 of 2 picks the
                        ' second ordinal, and an f_요일 of 1 picks the first weekday name. Choose
                        ' returns Nothing for an index outside its list, which & adds as empty
                        ' text.
                        strBuf4 = Str(Val(Mid(aDbDataReader("f_년월일"), 5, 2))) & "월 " _
                                 & Choose(Val(aDbDataReader("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") _
                                 & Choose(Val(aDbDataReader("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")
                        ' strBuf5 is "MM.dd" in both branches and is stored in f_시간. The report
                        ' query sorts by that column, so rows are ordered by month and day
                        ' regardless of year.
                        strBuf5 = Mid(aDbDataReader("f_년월일"), 5, 2) & "." & Mid(aDbDataReader("f_년월일"), 7, 2)
                    End If
                    ' Appends the lunar marker computed above, after a space.
                    strBuf4 = strBuf4 & " " & strBuf3
                    ' A non-zero f_이전예고일 such as "3" becomes "3일전" and is stored in f_예고일.
                    If Trim(aDbDataReader("f_이전예고일")) = "0" Then 'T_Holiday.f_이전예고일
                        strBuf6 = ""
                    Else
                        strBuf6 = Trim(aDbDataReader("f_이전예고일")) & "일전"
                    End If
                    If Trim(aDbDataReader("f_이후예고일")) = "0" Then 'T_Holiday.f_이후예고일
                        strBuf3 = ""
                    Else
                        strBuf3 = Trim(aDbDataReader("f_이후예고일")) & "일후"
                    End If
                    If Val(aDbDataReader("f_알람예고일")) < "9999" Then 'T_Holiday.f_알람예고일
                        sdate2 = Trim(aDbDataReader("f_알람예고일"))
                    Else
                        sdate2 = ""
                    End If

                    ' Every value goes into a quoted literal. f_특기내용 and the category name have
                    ' their quotes doubled; the other values come from the formatting above.
                    aSQLStr = "insert into T_PrintTask (f_내용,f_종류,f_일자,f_카테고리,f_예고일,f_시간)" & _
                                ("values ('" + Replace(aDbDataReader("f_특기내용").ToString(), "'", "''") + "','" + strBuf2 + "','" + strBuf4 + "','" + Replace(strBuf1, "'", "''") + "','" + strBuf6 + "','" + strBuf5 + "')")

                    nResult = db.ExecuteNonQuery(aSQLStr)

                End While

                ' The outer reader is closed before DbClose. The flag is checked again afterwards,
                ' and DbOpen is called if it reports closed, so the report query runs with the
                ' connection open.
                aDbDataReader.Close()
                If Db_Open_Plag = True Then DbClose()

                If Db_Open_Plag = False Then DbOpen()

                ' The report reads back the rows just inserted, ordered by the "MM.dd" text in
                ' f_시간.
                QUERY_STRING = "SELECT * FROM T_PrintTask order by f_시간"
                DATATABLE_NAME = "T_PrintTask"
                If cmb특기카테고리.SelectedIndex = 0 Then
                    strschd = "특기사항(종류 전체)"
                Else
                    strschd = "특기사항(" & cmb특기카테고리.Text & ")"
                End If

                ' No range caption is passed for this report.
                sdate2 = ""
                '--- 출력
                frmReport.Show(Me, QUERY_STRING, strschd, sdate2, "RptHoliday.rdlc")

            End If

        Catch ex As Exception
            ' Shows the error text with the form's title; no report opens for the failing tab, and
            ' T_PrintTask may already hold some rows.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub frmPrint_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing on close releases the form and its controls once the dialog ends.
        Me.Dispose()
    End Sub

    Private Sub frmPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim aDbDataReader As OleDbDataReader

        ' Every date picker starts at today; for the memo modes, the values below replace the memo
        ' pickers' dates with aDate1.
        dtp일정1.Value = Now.Date
        dtp일정2.Value = Now.Date
        dtp일메모1.Value = Now.Date
        dtp일메모2.Value = Now.Date
        dtp월메모1.Value = Now.Date
        dtp월메모2.Value = Now.Date

        ' Tab 0 is the default; the mode string may select tab 2, 3 or 4 instead.
        tbc1.SelectedIndex = 0
        If strGubun = "일메모" Then
            tbc1.SelectedIndex = 2
            dtp일메모1.Value = aDate1
            dtp일메모2.Value = aDate1
        ElseIf strGubun = "월메모" Then
            tbc1.SelectedIndex = 3
            dtp월메모1.Value = aDate1
            dtp월메모2.Value = aDate1
        ElseIf strGubun = "특기" Then
            tbc1.SelectedIndex = 4
        End If


        If Db_Open_Plag = False Then DbOpen()

        '--- 일정 카테고리 select box 만들기
        Me.cmb일정카테고리.Items.Clear()
        ' This entry must stay at index 0 because the print button treats SelectedIndex 0 as no
        ' category filter.
        Me.cmb일정카테고리.Items.Add("카테고리 전체")

        aDbDataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '" & "일정" & "' order by f_이름")
        While aDbDataReader.Read
            ' An empty category name is listed as "없음"; looking up that text later finds no row,
            ' so the print button falls back to its default code.
            Me.cmb일정카테고리.Items.Add(IIf(aDbDataReader("f_이름") = "", "없음", aDbDataReader("f_이름")))
        End While
        aDbDataReader.Close()

        Me.cmb일정카테고리.SelectedIndex = 0


        '--- 추진사항 카테고리 select box 만들기
        Me.cmb추진카테고리.Items.Clear()
        Me.cmb추진카테고리.Items.Add("카테고리 전체")

        ' Filled from the same '일정' category group as the schedule combo box.
        aDbDataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '" & "일정" & "' order by f_이름")
        While aDbDataReader.Read
            Me.cmb추진카테고리.Items.Add(IIf(aDbDataReader("f_이름") = "", "없음", aDbDataReader("f_이름")))
        End While
        aDbDataReader.Close()

        Me.cmb추진카테고리.SelectedIndex = 0

        '--- 특기사항 카테고리 select box 만들기
        Me.cmb특기카테고리.Items.Clear()
        Me.cmb특기카테고리.Items.Add("특기사항 종류 전체")

        ' Only '특기' categories are listed here, matching the lookup the print button uses for tab
        ' 4.
        aDbDataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '" & "특기" & "' order by f_이름")
        While aDbDataReader.Read
            cmb특기카테고리.Items.Add(IIf(aDbDataReader("f_이름") = "", "없음", aDbDataReader("f_이름")))
        End While
        aDbDataReader.Close()

        Me.cmb특기카테고리.SelectedIndex = 0
        Me.cmb특기카테고리.Tag = "i0"

    End Sub

    Private Sub rbtn일정기간_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn일정기간.CheckedChanged
        ' Only the schedule tab's pickers are toggled here; when the other option is checked, that
        ' tab's query ignores the dates.
        If rbtn일정기간.Checked Then
            dtp일정1.Enabled = True : dtp일정2.Enabled = True
        Else
            dtp일정1.Enabled = False : dtp일정2.Enabled = False
        End If
    End Sub

End Class
