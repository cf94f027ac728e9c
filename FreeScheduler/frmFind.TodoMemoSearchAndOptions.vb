' Searches three tables, T_TodoTask, T_Daymemo and T_Monthmemo, for rows whose text contains up to
' three search terms, and appends each match as a row of GrdFind. It also holds the handlers that
' switch the find form's controls between content search and completion search. Each search method
' opens the connection if needed and picks one of several fixed query shapes from the terms in
' strFind1 to strFind3, the chk전체검색 box and the date pickers. It then formats each returned row
' into the same thirteen-column layout. Rows with f_삭제여부 other than '0' are excluded, and each
' method tags its rows with its own type label and marker text. Readers are closed in Finally, and
' an error shows a message box after the rows already read have been added.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class frmFind
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example it's
    ''' becomes it''s. The result is still concatenated into the query text, so % and _ inside a
    ''' term keep their LIKE meaning.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Fills GrdFind with matching T_TodoTask rows: the query is chosen first, then each row is
    ''' reformatted. rs2 carries the per-row option and category lookups made through ExecuteReader2
    ''' while rs is still open.
    ''' </summary>
    Private Sub Grid추진조회()
        Dim rs As OleDbDataReader = Nothing, rs2 As OleDbDataReader = Nothing
        Try
            Dim strDeviceTime As String
            Dim strYoil As String
            Dim strCategoriCode As String
            Dim Deviceid As String
            Dim strStatus As String
            Dim strShortInfo As String
            Dim strFilter As String
            Dim strBackColor As String
            Dim strForeColor As String
            Dim strCategori As String
            Dim strCategoriName As String
            Dim strTemp As String
            Dim strStartDate As String
            Dim strEndDate As String
            Deviceid = ""
            strShortInfo = ""
            strCategoriName = ""
            strFilter = ""
            strEndDate = ""
            strBackColor = ""
            strCategoriCode = ""
            strStartDate = ""

            If Db_Open_Plag = False Then DbOpen()

            ' Index 0 of cmb일정카테고리 searches across categories; any other selection adds an f_카테고리
            ' condition.
            If cmb일정카테고리.SelectedIndex = 0 Then
                If chk전체검색.Checked = True Then
                    ' Terms are tested from the last one back. A non-empty strFind3 adds three
                    ' LIKE conditions even when strFind2 is empty, in which case the middle
                    ' condition becomes like '%%' and only drops rows whose text is null. An empty
                    ' strFind1 likewise matches any non-null text.
                    If strFind3 <> "" Then
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_추진내용 like '%" & SqlText(strFind2) & "%' and f_추진내용 like '%" & SqlText(strFind3) & "%' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    ElseIf strFind2 <> "" Then
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_추진내용 like '%" & SqlText(strFind2) & "%' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    Else
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    End If
                Else
                    ' Limits the search to start values between the two pickers, both ends
                    ' inclusive.
                    Dim FirstDate As String
                    Dim EndDate As String

                    ' Builds a year key followed by month and day padded to two digits, so month
                    ' 3, day 5 ends in "0305". String comparison with >= and <= then orders the
                    ' same way as the dates, provided the year has four digits. If stored values
                    ' run past eight characters, those on the last day compare greater than
                    ' EndDate and fall outside the range.
                    FirstDate = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                    EndDate = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")

                    If strFind3 <> "" Then
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_추진내용 like '%" & SqlText(strFind2) & "%' and f_추진내용 like '%" & SqlText(strFind3) & "%' and f_시작일시 >= '" & FirstDate & "' and f_시작일시 <= '" & EndDate & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    ElseIf strFind2 <> "" Then
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_추진내용 like '%" & SqlText(strFind2) & "%' and f_시작일시 >= '" & FirstDate & "' and f_시작일시 <= '" & EndDate & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    Else
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_시작일시 >= '" & FirstDate & "' and f_시작일시 <= '" & EndDate & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    End If
                End If
            Else
                If Db_Open_Plag = False Then DbOpen()

                ' Resolves the selected category name to its code among categories whose f_소속 is
                ' '일정'; the name is trimmed and quote-doubled the same way SqlText does.
                rs = db.ExecuteReader("select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = '" & Replace(Trim(cmb일정카테고리.Text), "'", "''") & "'")
                If rs.Read = True Then
                    strCategoriCode = rs.Item("f_코드")
                Else
                    ' When no category matches, code "i0" is used, so the search still filters on
                    ' a category code.
                    strCategoriCode = "i0"
                End If
                ' Closed here because rs is reused for the main query below.
                rs.Close()

                If chk전체검색.Checked = True Then
                    If strFind3 <> "" Then
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_추진내용 like '%" & SqlText(strFind2) & "%' and f_추진내용 like '%" & SqlText(strFind3) & "%' and f_카테고리 = '" & strCategoriCode & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    ElseIf strFind2 <> "" Then
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_추진내용 like '%" & SqlText(strFind2) & "%' and f_카테고리 = '" & strCategoriCode & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    Else
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_카테고리 = '" & strCategoriCode & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    End If
                Else
                    Dim FirstDate As String
                    Dim EndDate As String

                    FirstDate = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                    EndDate = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")

                    If strFind3 <> "" Then
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_추진내용 like '%" & SqlText(strFind2) & "%' and f_추진내용 like '%" & SqlText(strFind3) & "%' and f_시작일시 >= '" & FirstDate & "' and f_시작일시 <= '" & EndDate & "' and f_카테고리 = '" & strCategoriCode & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    ElseIf strFind2 <> "" Then
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_추진내용 like '%" & SqlText(strFind2) & "%' and f_시작일시 >= '" & FirstDate & "' and f_시작일시 <= '" & EndDate & "' and f_카테고리 = '" & strCategoriCode & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    Else
                        rs = db.ExecuteReader("Select * from T_TodoTask where f_추진내용 like '%" & SqlText(strFind1) & "%' and f_시작일시 >= '" & FirstDate & "' and f_시작일시 <= '" & EndDate & "' and f_카테고리 = '" & strCategoriCode & "' and f_삭제여부 = '0' order by f_시작일시, f_추진내용")
                    End If
                End If
            End If

            ' Each row is reformatted for display in the query's order: start value first, then
            ' content text.
            Do While rs.Read = True
                ' A blank start value gives an empty date column and skips the Yoil call.
                If Trim(rs.Item("f_시작일시")) = "" Then
                    strDeviceTime = ""
                Else
                    ' Joins characters 1-4, 5-6 and 7-8 with dots, so a value beginning yyyyMMdd
                    ' becomes yyyy.MM.dd. The next line reads year, month and day back from
                    ' positions 1, 6 and 9 of that dotted text and passes them through Val to
                    ' Yoil. Yoil's result is then appended in parentheses.
                    strDeviceTime = Mid(rs.Item("f_시작일시"), 1, 4) & "." & Mid(rs.Item("f_시작일시"), 5, 2) & "." & Mid(rs.Item("f_시작일시"), 7, 2)
                    strYoil = Yoil(Val(Mid(strDeviceTime, 1, 4)), Val(Mid(strDeviceTime, 6, 2)), Val(Mid(strDeviceTime, 9, 2)))
                    strDeviceTime = strDeviceTime & "(" & strYoil & ")"
                End If
                Deviceid = ""

                ' The INI option is read again for each row, defaulting to "True". When it is on,
                ' CR and LF are each replaced by a space, so a CRLF pair becomes two spaces and
                ' the content fits on one grid line.
                If Trim(ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "True")) = "True" Then
                    strTemp = Replace(rs.Item("f_추진내용"), vbCr, " ")
                    strTemp = Replace(strTemp, vbLf, " ")
                Else
                    strTemp = rs.Item("f_추진내용")
                End If

                strCategori = ""
                strShortInfo = ""
                ' Status is first matched as the exact trimmed text "100", and only then is
                ' T_Option read. Values that Val turns into 0 up to below 100 show the raw text
                ' with a percent sign. Because Val reads only a leading number, non-numeric text
                ' counts as 0 here. 999, 998 and anything else give an empty status.
                If Trim(rs.Item("f_상태")) = "100" Then
                    strStatus = "100%"
                    rs2 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If rs2.Read = True Then
                        strBackColor = rs2.Item("f_완료시글자색")
                    End If
                    rs2.Close()
                ElseIf Val(rs.Item("f_상태")) >= 0 And Val(rs.Item("f_상태")) < 100 Then
                    strStatus = rs.Item("f_상태") & "%"
                ElseIf Val(rs.Item("f_상태")) = 999 Then
                    strStatus = ""
                ElseIf Val(rs.Item("f_상태")) = 998 Then
                    strStatus = ""
                Else
                    strStatus = ""
                End If

                strCategoriName = ""
                ' Looks up the display name for the row's category code. If none is found,
                ' strCategoriName stays empty from the reset above, and strFilter keeps the value
                ' from the previous row.
                rs2 = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" + rs.Item("f_카테고리") + "'")
                If rs2.Read = True Then
                    strCategoriName = rs2.Item("f_이름")
                    strFilter = Trim(rs2.Item("f_필터"))
                End If
                rs2.Close()

                strEndDate = ""
                strForeColor = ""
                ' Thirteen values in grid column order: id, type label "추진", formatted date, then
                ' category name, content and status among mostly empty text columns, with marker
                ' "2_" in the twelfth position. The other two searches fill the same positions
                ' with their own label and marker.
                GrdFind.Rows.Add(rs.Item("f_id"), "추진", strDeviceTime, Deviceid, strCategoriName, strTemp, strShortInfo, strCategori, strStatus, strEndDate, "", "2_", strForeColor)

                ' A completed row is the last row just added, at GrdFind.Rows.Count - 1. Its
                ' background is set from a fixed ARGB integer that CInt parses from text.
                If strStatus = "100%" Then
                    GrdFind.Rows(GrdFind.Rows.Count - 1).DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CInt("-2039584"))
                End If
            Loop
            rs.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            ' Closing in Finally covers the exception path, where a reader may still be open. The
            ' IsClosed checks avoid a second Close after the normal path has already closed rs.
            If rs2 IsNot Nothing AndAlso Not rs2.IsClosed Then rs2.Close()
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try
    End Sub
    Private Sub Grid일메모조회()
        Dim mrs As OleDbDataReader = Nothing
        Try
            Dim DTNumString As String
            Dim strYoil As String
            Dim strMemo As String

            If Db_Open_Plag = False Then DbOpen()

            If chk전체검색.Checked = True Then
                If strFind3 <> "" Then
                    mrs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" & SqlText(strFind1) & "%' and f_일메모 like '%" & SqlText(strFind2) & "%' and f_일메모 like '%" & SqlText(strFind3) & "%' and f_삭제여부 = '0' order by f_년월일")
                ElseIf strFind2 <> "" Then
                    mrs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" & SqlText(strFind1) & "%' and f_일메모 like '%" & SqlText(strFind2) & "%' and f_삭제여부 = '0' order by f_년월일")
                Else
                    mrs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" & SqlText(strFind1) & "%' and f_삭제여부 = '0' order by f_년월일")
                End If
            Else
                Dim FirstDate As String
                Dim EndDate As String

                FirstDate = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00") & Format(dtpFindFirst.Value.Day, "00")
                EndDate = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00") & Format(dtpFindLast.Value.Day, "00")

                If strFind3 <> "" Then
                    mrs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" & SqlText(strFind1) & "%' and f_일메모 like '%" & SqlText(strFind2) & "%' and f_일메모 like '%" & SqlText(strFind3) & "%' and f_년월일 >= '" & FirstDate & "' and f_년월일 <= '" & EndDate & "' and f_삭제여부 = '0' order by f_년월일")
                ElseIf strFind2 <> "" Then
                    mrs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" & SqlText(strFind1) & "%' and f_일메모 like '%" & SqlText(strFind2) & "%' and f_년월일 >= '" & FirstDate & "' and f_년월일 <= '" & EndDate & "' and f_삭제여부 = '0' order by f_년월일")
                Else
                    mrs = db.ExecuteReader("Select * from T_Daymemo where f_일메모 like '%" & SqlText(strFind1) & "%' and f_년월일 >= '" & FirstDate & "' and f_년월일 <= '" & EndDate & "' and f_삭제여부 = '0' order by f_년월일")
                End If
            End If

            Do While mrs.Read = True
                DTNumString = Mid(mrs.Item("f_년월일"), 1, 4) & "." & Mid(mrs.Item("f_년월일"), 5, 2) & "." & Mid(mrs.Item("f_년월일"), 7, 2)
                strYoil = Yoil(Val(Mid(DTNumString, 1, 4)), Val(Mid(DTNumString, 6, 2)), Val(Mid(DTNumString, 9, 2)))
                DTNumString = DTNumString & "(" & strYoil & ")"

                If Trim(ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "True")) = "True" Then
                    strMemo = Replace(mrs.Item("f_일메모"), vbCr, " ")
                    strMemo = Replace(strMemo, vbLf, " ")
                Else
                    strMemo = mrs.Item("f_일메모")
                End If

                ' Memo rows fill only id, label "일메모", date, text and marker "3_"; the other
                ' columns get empty strings.
                GrdFind.Rows.Add(mrs.Item("f_id"), "일메모", DTNumString, "", "", strMemo, "", "", "", "", "", "3_", "")
            Loop
            mrs.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            If mrs IsNot Nothing AndAlso Not mrs.IsClosed Then mrs.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fills GrdFind with matching T_Monthmemo rows, keyed by a year-month value instead of a full
    ''' date.
    ''' </summary>
    Private Sub Grid월메모조회()
        Dim mrs As OleDbDataReader = Nothing
        Try
            Dim DTNumString As String
            Dim strMemo As String
            Dim strFirstDate As String
            Dim strEndDate As String

            If Db_Open_Plag = False Then DbOpen()

            If chk전체검색.Checked = True Then
                If strFind3 <> "" Then
                    mrs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" & SqlText(strFind1) & "%' and f_월메모 like '%" & SqlText(strFind2) & "%' and f_월메모 like '%" & SqlText(strFind3) & "%' and f_삭제여부 = '0' order by f_년월")
                ElseIf strFind2 <> "" Then
                    mrs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" & SqlText(strFind1) & "%' and f_월메모 like '%" & SqlText(strFind2) & "%' and f_삭제여부 = '0' order by f_년월")
                Else
                    mrs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" & SqlText(strFind1) & "%' and f_삭제여부 = '0' order by f_년월")
                End If
            Else
                ' Only the year and two-digit month are used, so the range covers whole months:
                ' any day in the first picker's month through any day in the last picker's month.
                strFirstDate = dtpFindFirst.Value.Year & Format(dtpFindFirst.Value.Month, "00")
                strEndDate = dtpFindLast.Value.Year & Format(dtpFindLast.Value.Month, "00")

                If strFind3 <> "" Then
                    mrs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" & SqlText(strFind1) & "%' and f_월메모 like '%" & SqlText(strFind2) & "%' and f_월메모 like '%" & SqlText(strFind3) & "%' and f_년월 >= '" & strFirstDate & "' and f_년월 <= '" & strEndDate & "' and f_삭제여부 = '0' order by f_년월")
                ElseIf strFind2 <> "" Then
                    mrs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" & SqlText(strFind1) & "%' and f_월메모 like '%" & SqlText(strFind2) & "%' and f_년월 >= '" & strFirstDate & "' and f_년월 <= '" & strEndDate & "' and f_삭제여부 = '0' order by f_년월")
                Else
                    mrs = db.ExecuteReader("Select * from T_Monthmemo where f_월메모 like '%" & SqlText(strFind1) & "%' and f_년월 >= '" & strFirstDate & "' and f_년월 <= '" & strEndDate & "' and f_삭제여부 = '0' order by f_년월")
                End If
            End If

            Do While mrs.Read = True
                ' Shows the first six characters as yyyy.MM, with no Yoil call.
                DTNumString = Mid(mrs.Item("f_년월"), 1, 4) & "." & Mid(mrs.Item("f_년월"), 5, 2)

                If Trim(ReadIni(IniFileName, "fsched", "bln통합검색내용한줄", "True")) = "True" Then
                    strMemo = Replace(mrs.Item("f_월메모"), vbCr, " ")
                    strMemo = Replace(strMemo, vbLf, " ")
                Else
                    strMemo = mrs.Item("f_월메모")
                End If

                ' Label "월메모" and marker "4_" set these rows apart from those of the other two
                ' searches.
                GrdFind.Rows.Add(mrs.Item("f_id"), "월메모", DTNumString, "", "", strMemo, "", "", "", "", "", "4_", "")
            Loop
            mrs.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        Finally
            If mrs IsNot Nothing AndAlso Not mrs.IsClosed Then mrs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The date pickers are disabled while the unrestricted search is checked, since those query
    ''' branches use no date range.
    ''' </summary>
    Private Sub chk전체검색_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk전체검색.CheckedChanged
        If chk전체검색.Checked Then
            dtpFindFirst.Enabled = False
            dtpFindLast.Enabled = False
        Else
            dtpFindFirst.Enabled = True
            dtpFindLast.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Switches between the two range pickers and the single dtp이전까지 picker.
    ''' </summary>
    Private Sub chk이전까지_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk이전까지.CheckedChanged
        If chk이전까지.Checked Then
            dtpFindFirst.Enabled = False
            dtpFindLast.Enabled = False
            dtp이전까지.Enabled = True
        Else
            dtpFindFirst.Enabled = True
            dtpFindLast.Enabled = True
            dtp이전까지.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Handles both completion radio buttons. Setting chk이전까지.Checked raises its CheckedChanged
    ''' handler only if the value actually changes, so the range pickers are also disabled
    ''' explicitly afterwards. The term boxes and chk전체검색 are hidden, and the type checkboxes and
    ''' btn기호 are disabled.
    ''' </summary>
    Private Sub rbtn완료검색_Click(sender As System.Object, e As System.EventArgs) Handles rbtn미완료검색.Click, rbtn완료검색.Click
        Pnl이전까지.Visible = True
        chk이전까지.Checked = True
        dtpFindFirst.Enabled = False
        dtpFindLast.Enabled = False
        txtFind.Visible = False
        txtFind2.Visible = False
        txtFind3.Visible = False
        chk일정.Enabled = False
        chk추진.Enabled = False
        chk일메모.Enabled = False
        chk월메모.Enabled = False
        btn기호.Enabled = False
        chk전체검색.Visible = False
    End Sub
    ''' <summary>
    ''' Restores content search mode. Checking chk전체검색 keeps the date pickers disabled, and they are
    ''' also disabled directly for the case where the box was already checked and no change event
    ''' fires. Focus goes to the first term box last, once it is visible again.
    ''' </summary>
    Private Sub rbtn내용검색_Click(sender As System.Object, e As System.EventArgs) Handles rbtn내용검색.Click
        Pnl이전까지.Visible = False
        txtFind.Visible = True
        txtFind2.Visible = True
        txtFind3.Visible = True
        chk일정.Enabled = True
        chk추진.Enabled = True
        chk일메모.Enabled = True
        chk월메모.Enabled = True
        btn기호.Enabled = True
        chk전체검색.Visible = True
        chk전체검색.Checked = True
        dtpFindFirst.Enabled = False
        dtpFindLast.Enabled = False
        txtFind.Focus()
    End Sub

    ''' <summary>
    ''' Stores the checkbox state under key bln통합검색일정 in the fsched section on every change,
    ''' including changes made from code.
    ''' </summary>
    Private Sub chk일정_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk일정.CheckedChanged
        WriteIni(IniFileName, "fsched", "bln통합검색일정", chk일정.Checked)
    End Sub
    ''' <summary>
    ''' Does the same for chk추진 under key bln통합검색추진.
    ''' </summary>
    Private Sub chk추진_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk추진.CheckedChanged
        WriteIni(IniFileName, "fsched", "bln통합검색추진", chk추진.Checked)
    End Sub
End Class
