''' <summary>
''' A dialog that moves one scheduled task, or part or all of a series of repeated tasks sharing a
''' link string, to the trash by stamping f_삭제여부 with a timestamp instead of '0'. The ShowDialog
''' overload stores the caller's link string, mode, text, id and date in fields and then shows the
''' form. In "일정삭제" mode, Load counts the series' non-deleted rows before, after and across the
''' selected date to label and enable the radio buttons, and notes whether the selected row is the
''' series' last one. The delete button runs the chosen update, may rename the link string of the
''' rows that remain, refreshes the main form and the active MDI child, and closes.
''' </summary>
Public Class frmdeletemove
    Private SujungiD As String
    ''' <summary>
    ''' Filled only by the ShowDialog overload; str연결문자 groups the rows of one repeated series and
    ''' striD picks the single row for one-row deletion.
    ''' </summary>
    Private str연결문자, str구분, str내용, striD As String
    ''' <summary>
    ''' Formatted as yyyyMMdd text so it can be compared with f_년월일; zero padding (month 3 becomes
    ''' "03") makes text order match date order.
    ''' </summary>
    Private iMdate As Date
    ''' <summary>
    ''' The fields must be assigned before Me.ShowDialog(parent), because that call raises Load,
    ''' which reads them.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal im연결문자 As String, ByVal im구분 As String, ByVal im내용 As String, ByVal imiD As String, ByVal idate As Date)

        str연결문자 = im연결문자
        str구분 = im구분
        str내용 = im내용
        striD = imiD
        iMdate = idate

        Me.ShowDialog(parent)
    End Sub
    ''' <summary>
    ''' Set to "Y" by Load when no non-deleted row of the series has a later date; only the one-row
    ''' delete reads it.
    ''' </summary>
    Dim str마지막반복일정 As String = ""

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a SQL string literal, e.g. a'b becomes a''b.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub frmdeletemove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any mode other than "일정삭제" leaves the panel hidden and the radio buttons unlabeled.
        Pnl일정삭제.Visible = False

        If str구분 = "일정삭제" Then
            Me.Text = "일정 삭제"
            Pnl일정삭제.Visible = True
            Rbtn한건삭제.Checked = True
            Lbl선택일정.Text = str내용

            Dim Sql, Scheduleymd As String
            Scheduleymd = Format(iMdate.Date.Year, "0000") & Format(iMdate.Date.Month, "00") & Format(iMdate.Date.Day, "00")
            Dim rds As OleDb.OleDbDataReader

            If Db_Open_Plag = False Then Call DbOpen()
            rds = db.ExecuteReader("Select f_년월일,f_연결문자 from T_Task where f_년월일 > '" & Scheduleymd & "' and f_연결문자 = '" & SqlText(str연결문자) & "' and " _
                                   & "f_삭제여부 = '0'")

            ' Any later non-deleted row means the selected row is not the last one of its series.
            If rds.Read = True Then
                str마지막반복일정 = ""
            Else
                str마지막반복일정 = "Y"
            End If

            rds.Close()

            Dim g As Short

            Sql = "select count(f_id) from T_Task where f_년월일 >= '" & Scheduleymd & "' and f_연결문자 = '" & SqlText(str연결문자) & "' and " _
            & "f_삭제여부 = '0'"

            ' The count uses >= and so includes the selected row itself, which is why the label
            ' shows g - 1; e.g. g = 4 reads as 3 other rows.
            g = CInt(db.ExecuteScalar(Sql))


            If g = 0 Then
                Rbtn이후삭제.Text = "이후 반복일자 없음"
                Rbtn이후삭제.Enabled = False

            Else
                Rbtn이후삭제.Text = "선택된 일정과 그 [이후]의 반복된 " & g - 1 & "건 일정 모두 삭제"
            End If

            ' Uses <=, so the selected row is again counted once and removed by g - 1.
            Sql = "select count(f_id) from T_Task where f_년월일 <= '" & Scheduleymd & "' and f_연결문자 = '" & SqlText(str연결문자) & "'and " _
            & "f_삭제여부 = '0'"

            g = CInt(db.ExecuteScalar(Sql))
            If g = 0 Then
                Rbtn이전삭제.Text = "이전 반복일자 없음"
                Rbtn이전삭제.Enabled = False
            Else
                Rbtn이전삭제.Text = "선택된 일정과 그 [이전]의 반복된 " & g - 1 & "건 일정 모두 삭제"
            End If

            ' Counts the whole series regardless of date; the selected row is one of the g rows.
            Sql = "select count(f_id) from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and " _
            & "f_삭제여부 = '0'"

            g = CInt(db.ExecuteScalar(Sql))
            If g = 0 Then
                Rbtn모두삭제.Text = "이전 이후 반복일자 없음"
                Rbtn모두삭제.Enabled = False

            Else
                Rbtn모두삭제.Text = "선택된 일정과 그 [이전]과 [이후]의 반복된 " & g - 1 & "건 일정 모두 삭제"
            End If

        End If


    End Sub

    Private Sub btn삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn삭제.Click
        Try

            If Rbtn한건삭제.Checked = True Then

                Dim str이후마지막날자 As String
                Dim Sql As String
                Dim Cnt As Integer
                Dim Rds As OleDb.OleDbDataReader

                Dim a As String
                Dim b As MsgBoxResult
                Dim strMid As String
                a = Lbl선택일정.Text & " 를(을)" & vbNewLine & vbNewLine & "한건만 휴지통에 버립니다.(다른 반복된 일정은 그대로둠)" & vbNewLine & vbNewLine & "휴지통에 버리겠습니까?"
                b = MsgBox(a, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                If b = MsgBoxResult.No Then Exit Sub
                If Db_Open_Plag = False Then Call DbOpen()


                Dim 삭제여부키 As String
                삭제여부키 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                ' Stamps only the row with the caller's id; the other rows of the series keep
                ' f_삭제여부 = '0'.
                Sql = "Update T_Task set f_삭제여부 = '" & 삭제여부키 & "'" & "where str(f_id) = '" & Str(striD) & "'"
                Cnt = db.ExecuteNonQuery(Sql)

                ' If the trashed row was the series' last one, the link string is rebuilt from its
                ' first 20 characters plus the first 8 characters of the new latest f_년월일.
                If str마지막반복일정 = "Y" Then
                    Rds = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and " _
                                           & "f_삭제여부 = '0'")
                    ' When no non-deleted row remains, the link string is left unchanged.
                    If Rds.Read() = True Then

                        str이후마지막날자 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and " _
                       & "f_삭제여부 = '0'")

                        strMid = Mid(str연결문자, 1, 20) & Mid(str이후마지막날자, 1, 4) & Mid(str이후마지막날자, 5, 2) & Mid(str이후마지막날자, 7, 2)
                        ' Matches on the old link string alone, so trashed rows of the series are
                        ' renamed along with the rest.
                        Sql = "Update T_Task set f_연결문자 = '" & SqlText(strMid) & "'" & "where f_연결문자 = '" & SqlText(str연결문자) & "'"
                        Cnt = db.ExecuteNonQuery(Sql)
                    End If
                    Rds.Close()
                End If

            ElseIf Rbtn이전삭제.Checked = True Then
                Dim Sql, a, 삭제여부키 As String
                Dim Cnt As Integer
                Dim b As MsgBoxResult
                Dim str년월일 As String
                a = Rbtn이전삭제.Text & "를 합니다." & vbNewLine & vbNewLine & "이전의 반복된 모든 일정을 휴지통에 버리겠습니까?"
                b = MsgBox(a, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                If b = MsgBoxResult.No Then Exit Sub

                str년월일 = Format(iMdate.Date.Year, "0000") & Format(iMdate.Date.Month, "00") & Format(iMdate.Date.Day, "00")

                If Db_Open_Plag = False Then Call DbOpen()

                삭제여부키 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                ' Only the selected and earlier rows are stamped; the latest date of the series
                ' does not change, so no renaming follows.
                Sql = "Update T_Task set f_삭제여부 = '" & 삭제여부키 & "'" & "where f_년월일 <= '" & str년월일 & "' and f_연결문자 = '" & SqlText(str연결문자) & "' and " _
                     & "f_삭제여부 = '0'"

                Cnt = db.ExecuteNonQuery(Sql)

            ElseIf Rbtn이후삭제.Checked = True Then
                Dim str이후마지막날자 As String
                Dim Sql, a, 삭제여부키 As String
                Dim Cnt As Integer
                Dim b As MsgBoxResult
                Dim str년월일 As String

                a = Rbtn이후삭제.Text & "를 합니다." & vbNewLine & vbNewLine & "이후의 반복된 모든 일정을 휴지통에 버리겠습니까?"
                b = MsgBox(a, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                If b = MsgBoxResult.No Then Exit Sub

                str년월일 = Format(iMdate.Date.Year, "0000") & Format(iMdate.Date.Month, "00") & Format(iMdate.Date.Day, "00")

                If Db_Open_Plag = False Then Call DbOpen()

                삭제여부키 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                ' Stamps the selected and later rows; the remaining rows now end earlier, so the
                ' link string is rebuilt below.
                Sql = "Update T_Task set f_삭제여부 = '" & 삭제여부키 & "'" & "where f_년월일 >= '" & str년월일 & "' and f_연결문자 = '" & SqlText(str연결문자) & "' and " _
                     & "f_삭제여부 = '0'"

                Cnt = db.ExecuteNonQuery(Sql)

                Dim rds As OleDb.OleDbDataReader
                Dim str새연결문자 As String

                rds = db.ExecuteReader("Select f_년월일 from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and " _
                                       & "f_삭제여부 = '0'")

                ' Renames only when some non-deleted rows remain; otherwise the link string is
                ' kept.
                If rds.Read() = True Then
                    str이후마지막날자 = db.ExecuteScalar("select max(f_년월일) from T_Task where f_연결문자 = '" & SqlText(str연결문자) & "' and " _
                            & "f_삭제여부 = '0'")
                    str새연결문자 = Mid(str연결문자, 1, 20) & Mid(str이후마지막날자, 1, 4) & Mid(str이후마지막날자, 5, 2) & Mid(str이후마지막날자, 7, 2)
                    Sql = "Update T_Task set f_연결문자 = '" & SqlText(str새연결문자) & "'" & "where f_연결문자 = '" & SqlText(str연결문자) & "'"
                    Cnt = db.ExecuteNonQuery(Sql)
                End If
                rds.Close()

            ElseIf Rbtn모두삭제.Checked = True Then
                Dim Sql, a, 삭제여부키 As String
                Dim Cnt As Integer
                Dim b As MsgBoxResult
                Dim str년월일 As String
                a = Rbtn모두삭제.Text & "를 합니다." & vbNewLine & vbNewLine & "이전 이후의 반복된 모든 일정을 휴지통에 버리겠습니까?"
                b = MsgBox(a, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "삭제")
                If b = MsgBoxResult.No Then Exit Sub


                str년월일 = Format(iMdate.Date.Year, "0000") & Format(iMdate.Date.Month, "00") & Format(iMdate.Date.Day, "00")

                If Db_Open_Plag = False Then Call DbOpen()

                삭제여부키 = Format(Now.Date, "yyyyMMdd") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                ' Stamps every non-deleted row of the series regardless of date, so nothing is
                ' left to rename.
                Sql = "Update T_Task set f_삭제여부 = '" & 삭제여부키 & "'" & "where f_연결문자 = '" & SqlText(str연결문자) & "' and " _
                   & "f_삭제여부 = '0'"

                Cnt = db.ExecuteNonQuery(Sql)
            End If

            '새로고침
            Call frmMain.grd오늘알람조회()

            ' The view to refresh is chosen by the active child's Name; an active frmFind, or any
            ' unlisted name, gets no extra refresh.
            Dim aa As Form = frmMain.ActiveMdiChild

            If aa.Name = "frmDaily" Then
                Call frmDaily.Grd할일조회()
                Call frmDaily.Grd특기사항조회()
            ElseIf aa.Name = "frmMonthly" Then
                Call frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
            ElseIf aa.Name = "frmWeekly" Then
                Call frmWeekly.Calender_build()
            ElseIf aa.Name = "frmFind" Then

            End If
            ' Reached only after every step succeeds; on an exception the message is shown and the
            ' dialog stays open.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.ApplicationModal, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without touching the database or refreshing any view.
    ''' </summary>
    Private Sub btn취소_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn취소.Click
        Me.Close()
    End Sub

End Class
