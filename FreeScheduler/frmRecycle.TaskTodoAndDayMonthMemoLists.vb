' Fills the recycle grid GrdRecycle with soft-deleted rows from T_Task, T_TodoTask, T_Daymemo and
' T_Monthmemo, each handled by its own routine that appends rows without clearing the grid first.
' Each routine opens the shared db connection when Db_Open_Plag is false and then picks one of two
' queries based on rbtn전체조회. One query takes every row whose f_삭제여부 is not '0'; the other takes
' only rows whose first eight characters fall between thirty days ago and today as yyyyMMdd text.
' Each row is turned into dotted dates, a day marker from Yoil and shortened single-line content,
' and then added to the grid by column position.
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports Microsoft.Office.Interop 'Excel 직접 제어 필수 추가
Imports Microsoft.Office.Interop.Excel


Partial Public Class frmRecycle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists deleted T_Task rows, running up to two extra lookups per row on the second reader: one
    ''' into T_Option when the row is marked done, and one into T_Categori for the category name.
    ''' </summary>
    Private Sub Grid일정조회()

        Dim rs As OleDbDataReader = Nothing
        Dim rs1 As OleDbDataReader = Nothing
        Dim Rtime1, Rtime2, Stime As String
        Dim Gday_youil, Gday_Sigan As String
        Dim Cate_cd As String, Cate_name As String = ""
        Dim Til_suffer, Til_gubun, Til_content As String
        Dim From_Date, From_date2 As Date
        Dim nowdate, nowdate2, last_date As String
        Dim Color_Done As String = ""
        Dim Cate_name2 As String = ""
        Try

            If Not Db_Open_Plag Then Call DbOpen()

            If rbtn전체조회.Checked = True Then
                rs = db.ExecuteReader("Select * from T_Task where f_삭제여부 <> '0' order by f_삭제여부, f_년월일, f_시분초")
            Else
                From_Date = DateAdd("d", -30, Now.Date)
                nowdate = Format(From_Date, "yyyyMMdd")

                nowdate2 = Format(Now.Date, "yyyyMMdd")

                ' Comparing the yyyyMMdd prefix as text works because fixed-width digits sort in
                ' the same order as the dates they encode, and both ends of the range are
                ' included.
                rs = db.ExecuteReader("Select * from T_Task where Mid(f_삭제여부,1,8) >= '" & nowdate & "' and Mid(f_삭제여부,1,8) <= '" & nowdate2 & "' order by f_삭제여부, f_년월일, f_시분초")


            End If


            While rs.Read
                ' All-day entries get no start or end time text.
                If Trim(rs("f_하루종일")) = "1" Then
                    Rtime1 = ""
                    Rtime2 = ""

                Else

                    ' Converts the HHmm text to a 12-hour form: "0905" gives hour 9 and "오전9:05",
                    ' "1430" gives 14-12 and "오후2:30", hour 00 becomes "오전12" and hour 12 becomes
                    ' "오후12"; an hour outside 0–23 matches no case and leaves Rtime1 as it was.
                    Select Case Val(Mid(rs("f_시분초"), 1, 2))

                        Case 1 To 11
                            Rtime1 = "오전" & (Val(Mid(rs("f_시분초"), 1, 2))) & ":" & Mid(rs("f_시분초"), 3, 2)

                        Case 12
                            Rtime1 = "오후12:" & Mid(rs("f_시분초"), 3, 2)

                        Case 13 To 23
                            Rtime1 = "오후" & Val(Mid(rs("f_시분초"), 1, 2)) - 12 & ":" & Mid(rs("f_시분초"), 3, 2)

                        Case 0
                            Rtime1 = "오전12:" & Mid(rs("f_시분초"), 3, 2)
                    End Select


                    ' Same conversion for the end time stored in f_종료시간.
                    Select Case Val(Mid(rs("f_종료시간"), 1, 2))
                        Case 1 To 11
                            Rtime2 = "오전" & (Val(Mid(rs("f_종료시간"), 1, 2))) & ":" & Mid(rs("f_종료시간"), 3, 2)

                        Case 12
                            Rtime2 = "오후12:" & Mid(rs("f_종료시간"), 3, 2)

                        Case 13 To 23
                            Rtime2 = "오후" & (Val(Mid(rs("f_종료시간"), 1, 2))) - 12 & ":" & Mid(rs("f_종료시간"), 3, 2)

                        Case 0
                            Rtime2 = "오전12:" & Mid(rs("f_종료시간"), 3, 2)
                    End Select

                End If

                ' Only the first eight characters of f_삭제여부 are used, shown as yyyy.MM.dd, and
                ' anything after them is ignored.
                Stime = Mid(rs("f_삭제여부"), 1, 4) & "." & Mid(rs("f_삭제여부"), 5, 2) & "." & Mid(rs("f_삭제여부"), 7, 2)

                Gday_youil = Mid(rs("f_년월일"), 1, 4) & "." & Mid(rs("f_년월일"), 5, 2) & "." & Mid(rs("f_년월일"), 7, 2)
                ' Year, month and day are read back from offsets 1, 6 and 9 of the dotted string,
                ' so f_년월일 must start with a full eight-digit date for these to line up.
                Til_suffer = Yoil(Val(Mid(Gday_youil, 1, 4)), Val(Mid(Gday_youil, 6, 2)), Val(Mid(Gday_youil, 9, 2)))
                Gday_youil = Gday_youil & "(" & Til_suffer & ")"

                ' Content is cut to 30 characters and line breaks become spaces, so each grid cell
                ' shows a single line.
                Til_content = Mid(rs("f_일정내용"), 1, 30)
                Til_content = Replace(Til_content, vbCr, " ")
                Til_content = Replace(Til_content, vbLf, " ")

                If Trim(rs("f_알람유무")) = "1" Then Til_gubun = "Yes" Else Til_gubun = ""
                If Trim(rs("f_완료")) = "1" Then

                    Color_Done = "Yes"

                    ' This lookup runs through ExecuteReader2 while rs is still open on the outer
                    ' query, and rs1 is closed right after so the category lookup can reuse it.
                    rs1 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If rs1.Read Then Cate_cd = rs1("f_완료시글자색")
                    rs1.Close()
                Else
                    Color_Done = ""
                End If

                ' Single quotes in the category code are doubled so the value stays inside the SQL
                ' literal; a code with no match leaves both names blank.
                rs1 = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" & Replace(rs("f_카테고리").ToString, "'", "''") & "'")
                If rs1.Read Then
                    Cate_name = rs1("f_이름")
                    Cate_name2 = Trim(rs1("f_필터"))
                Else
                    Cate_name = ""
                    Cate_name2 = ""
                End If
                rs1.Close()

                With GrdRecycle.Rows '그룹종류
                    ' Values are placed by column position: id, a blank, the kind label, deletion
                    ' date, category name, scheduled date, content, alarm flag and done flag.
                    .Add(rs("f_id"), "", "일정", Stime, Cate_name, Gday_youil, Til_content, Til_gubun, Color_Done)
                    If Color_Done = "Yes" Then
                        ' Done rows get a fixed background colour; the row just added is always
                        ' the last one in the grid.
                        GrdRecycle.Rows(GrdRecycle.Rows.Count - 1).DefaultCellStyle.BackColor = Color.FromArgb("-2039584")
                    End If
                End With


            End While

            rs.Close()

        Catch Ex As Exception
            ' A failure stops the fill and shows the message, and rows already added stay in the
            ' grid.
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' Closing here covers readers left open when an exception skipped the Close calls in
            ' the loop.
            If rs1 IsNot Nothing AndAlso Not rs1.IsClosed Then rs1.Close()
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Lists deleted T_TodoTask rows, ordered by deletion stamp, then start date, then content.
    ''' </summary>
    Private Sub Grid추진조회()

        Dim rs As OleDbDataReader = Nothing
        Dim rs1 As OleDbDataReader = Nothing
        Dim Gday_youil, Stime As String
        Dim Gday2_youil, Til_suffer, Til_gubun, Til_content, Til_percent, Til_repeat As String
        Dim From_Date, From_date2 As Date
        Dim nowdate, nowdate2, last_date As String
        Dim Color_Done As String = ""
        Dim Cate_name As String = ""
        Dim Cate_name2 As String = ""
        Try

            If Not Db_Open_Plag Then Call DbOpen()

            If rbtn전체조회.Checked = True Then
                rs = db.ExecuteReader("Select * from T_TodoTask where f_삭제여부 <> '0' order by f_삭제여부, f_시작일시, f_추진내용")
            Else

                From_Date = DateAdd("d", -30, Now.Date)
                nowdate = Format(From_Date, "yyyyMMdd")

                nowdate2 = Format(Now.Date, "yyyyMMdd")

                rs = db.ExecuteReader("Select * from T_TodoTask where Mid(f_삭제여부,1,8) >= '" & nowdate & "' and Mid(f_삭제여부,1,8) <= '" & nowdate2 & "' order by f_삭제여부, f_시작일시, f_추진내용")

            End If


            While rs.Read

                Stime = Mid(rs("f_삭제여부"), 1, 4) & "." & Mid(rs("f_삭제여부"), 5, 2) & "." & Mid(rs("f_삭제여부"), 7, 2)

                ' An empty start date gives an empty date column instead of a malformed dotted
                ' string.
                If Trim(rs("f_시작일시")) = "" Then
                    Gday_youil = ""
                Else
                    Gday_youil = Mid(rs("f_시작일시"), 1, 4) & "." & Mid(rs("f_시작일시"), 5, 2) & "." & Mid(rs("f_시작일시"), 7, 2)
                    Til_suffer = Yoil(Val(Mid(Gday_youil, 1, 4)), Val(Mid(Gday_youil, 6, 2)), Val(Mid(Gday_youil, 9, 2)))
                    Gday_youil = Gday_youil & "(" & Til_suffer & ")"

                End If

                Gday2_youil = ""


                Til_content = Mid(rs("f_추진내용"), 1, 30)
                Til_content = Replace(Til_content, vbCr, " ")
                Til_content = Replace(Til_content, vbLf, " ")
                '--------------------------------------------------------------------------------------
                Til_gubun = ""
                Til_repeat = ""

                ' f_상태 is treated as a percentage. Exactly "100" shows "100%" and triggers the
                ' T_Option lookup, 0 to 99 shows the raw value with a percent sign, and 998, 999
                ' or any other value shows nothing.
                If Trim(rs("f_상태")) = "100" Then
                    Til_percent = "100%"

                    rs1 = db.ExecuteReader2("Select f_완료시글자색 from T_Option")
                    If rs1.Read Then Color_Done = rs1("f_완료시글자색")
                    rs1.Close()

                ElseIf Val(rs("f_상태")) >= 0 And Val(rs("f_상태")) < 100 Then

                    Til_percent = rs("f_상태") & "%"
                ElseIf Val(rs("f_상태")) = 999 Then
                    Til_percent = "" 'WAIT
                ElseIf Val(rs("f_상태")) = 998 Then
                    Til_percent = "" 'hold
                Else
                    Til_percent = ""
                End If

                '--------------------------------------------------------------------------------------

                rs1 = db.ExecuteReader2("Select f_이름,f_필터 from T_Categori where f_소속 = '일정' and f_코드 = '" & Replace(rs("f_카테고리").ToString, "'", "''") & "'")
                If rs1.Read Then
                    Cate_name = rs1("f_이름")
                    Cate_name2 = Trim(rs1("f_필터"))
                Else
                    Cate_name = ""
                    Cate_name2 = ""
                End If
                rs1.Close()


                Til_gubun = ""
                Til_repeat = ""
                '--------------------------------------------------------------------------------------

                With GrdRecycle.Rows
                    ' To-do rows leave the alarm and done columns empty and pass a single space in
                    ' the second column.
                    .Add(rs("f_id"), " ", "추진", Stime, Cate_name, Gday_youil, Til_content, "", "", "")

                End With


            End While

            rs.Close()

        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            If rs1 IsNot Nothing AndAlso Not rs1.IsClosed Then rs1.Close()
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Lists deleted day memos from T_Daymemo; no category lookup is made, so the category column
    ''' gets a single space.
    ''' </summary>
    Private Sub Grid일메모조회()

        Dim rs As OleDbDataReader = Nothing
        Dim Gday_youil As String
        Dim Gday2_youil, s삭제일자, Til_content As String
        Dim From_Date, From_date2 As Date
        Dim nowdate, nowdate2, last_date As String
        Try

            If Not Db_Open_Plag Then Call DbOpen()


            If rbtn전체조회.Checked = True Then
                rs = db.ExecuteReader("Select * from T_Daymemo where f_삭제여부 <> '0' order by f_삭제여부, f_년월일")
            Else

                From_Date = DateAdd("d", -30, Now.Date)
                nowdate = Format(From_Date, "yyyyMMdd")
                nowdate2 = Format(Now.Date, "yyyyMMdd")

                rs = db.ExecuteReader("Select * from T_Daymemo where Mid(f_삭제여부,1,8) >= '" & nowdate & "' and Mid(f_삭제여부,1,8) <= '" & nowdate2 & "' order by f_삭제여부, f_년월일")
            End If


            While rs.Read

                s삭제일자 = Mid(rs("f_삭제여부"), 1, 4) & "." & Mid(rs("f_삭제여부"), 5, 2) & "." & Mid(rs("f_삭제여부"), 7, 2)

                Gday_youil = Mid(rs("f_년월일"), 1, 4) & "." & Mid(rs("f_년월일"), 5, 2) & "." & Mid(rs("f_년월일"), 7, 2)
                Gday2_youil = Yoil(Val(Mid(Gday_youil, 1, 4)), Val(Mid(Gday_youil, 6, 2)), Val(Mid(Gday_youil, 9, 2)))
                Gday_youil = Gday_youil & "(" & Gday2_youil & ")"

                Til_content = Mid(rs("f_일메모"), 1, 30)
                Til_content = Replace(Til_content, vbCr, " ")
                Til_content = Replace(Til_content, vbLf, " ")

                '--------------------------------------------------------------------------------------

                With GrdRecycle.Rows
                    ' Day memos are added with the label "일메모" and their f_년월일 date followed by
                    ' the day marker.
                    .Add(rs("f_id"), " ", "일메모", s삭제일자, " ", Gday_youil, Til_content, "", "", "", "")

                End With
            End While

            rs.Close()

        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lists deleted month memos from T_Monthmemo, ordered by deletion stamp and then f_년월.
    ''' </summary>
    Private Sub Grid월메모조회()

        Dim rs As OleDbDataReader = Nothing
        Dim Gday_youil As String
        Dim Gday2_youil, s삭제일자, Til_content As String
        Dim From_Date, From_date2 As Date
        Dim nowdate, nowdate2, last_date As String
        Try

            If Not Db_Open_Plag Then Call DbOpen()


            If rbtn전체조회.Checked = True Then
                rs = db.ExecuteReader("Select * from T_Monthmemo where f_삭제여부 <> '0' order by f_삭제여부, f_년월")
            Else
                From_Date = DateAdd("d", -30, Now.Date)
                nowdate = Format(From_Date, "yyyyMMdd")
                nowdate2 = Format(Now.Date, "yyyyMMdd")

                rs = db.ExecuteReader("Select * from T_Monthmemo where Mid(f_삭제여부,1,8) >= '" & nowdate & "' and Mid(f_삭제여부,1,8) <= '" & nowdate2 & "' order by f_삭제여부, f_년월")
            End If


            While rs.Read

                s삭제일자 = Mid(rs("f_삭제여부"), 1, 4) & "." & Mid(rs("f_삭제여부"), 5, 2) & "." & Mid(rs("f_삭제여부"), 7, 2)

                ' f_년월 carries only year and month, so the date column shows yyyy.MM and no Yoil
                ' marker is added.
                Gday_youil = Mid(rs("f_년월"), 1, 4) & "." & Mid(rs("f_년월"), 5, 2)

                Til_content = Mid(rs("f_월메모"), 1, 30)
                Til_content = Replace(Til_content, vbCr, " ")
                Til_content = Replace(Til_content, vbLf, " ")

                '--------------------------------------------------------------------------------------

                With GrdRecycle.Rows
                    .Add(rs("f_id"), " ", "월메모", s삭제일자, " ", Gday_youil, Til_content, "", "", "", "")

                End With
            End While

            rs.Close()

        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' The IsClosed check prevents a second close, since rs is already closed on the normal
            ' path.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try
    End Sub
End Class
