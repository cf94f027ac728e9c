' Fills the recycle-bin grid GrdRecycle with soft-deleted rows from three tables: special days
' (T_Holiday), address book entries (T_Juso) and memos (T_Memo). A row counts as deleted when
' f_삭제여부 is not '0', and its first eight characters hold the deletion date as yyyyMMdd, which each
' method shows as yyyy.MM.dd. When rbtn전체조회 is checked every deleted row is loaded; otherwise only
' rows deleted from 30 days ago through today are loaded. Each method appends ten-column rows
' tagged with a kind label (특기, 주소록, 메모관리) and never clears the grid, so the caller decides what
' is cleared and which lists are combined.
Imports System.Data.OleDb
Partial Public Class frmRecycle
    Inherits System.Windows.Forms.Form

    Public Sub Grd특기사항조회()
        Dim i As Integer
        Dim 년월일 As String = ""
        Dim 일자출력 As String
        Dim 음력 As String
        Dim cat(,) As String
        Dim plag카테고리 As Boolean
        Dim rs카테고리, rs As System.Data.OleDb.OleDbDataReader
        Dim 구분 As String
        Dim 속성 As String
        Dim 부속성 As String
        Dim 카테고리입력 As String = ""
        Dim 범위 As String
        Dim S_from As String
        Dim S_To As String
        Dim s카테고리 As String = ""
        Dim Wk_Day As Date
        Dim s삭제일지 As String

        Try
            ' cat keeps codes in row 0 and names in row 1; ReDim Preserve can only resize the last
            ' dimension, so each category read widens the column index i.
            ReDim cat(1, 0)
            i = 0
            rs카테고리 = db.ExecuteReader2("Select f_코드, f_이름 from T_Categori where f_소속 = '특기'")
            Do While rs카테고리.Read = True
                ReDim Preserve cat(1, i)
                cat(0, i) = rs카테고리.Item("f_코드")
                cat(1, i) = rs카테고리.Item("f_이름")
                i = i + 1
            Loop
            rs카테고리.Close()

            If rbtn전체조회.Checked Then
                rs = db.ExecuteReader("select * from T_Holiday where f_삭제여부 <> '0' order by f_삭제여부,f_특기내용")
            Else
                ' yyyyMMdd strings sort in date order, so the string comparisons below keep
                ' deletions from exactly 30 days ago through today, with both ends included.
                Wk_Day = DateAdd("d", -30, Now.Date)
                S_from = Format(Wk_Day, "yyyyMMdd")
                S_To = Format(Now.Date, "yyyyMMdd")
                rs = db.ExecuteReader("select * from T_Holiday where Mid(f_삭제여부,1,8) >= '" & S_from & "' and Mid(f_삭제여부,1,8) <= '" & S_To & "' order by f_삭제여부,f_특기내용")
            End If

            Do While rs.Read = True
                For i = 0 To UBound(cat, 2)
                    If cat(0, i) = Trim(rs!f_카테고리) Then
                        s카테고리 = cat(1, i)
                        Exit For
                    End If
                Next
                범위 = IIf(Trim(rs.Item("f_반복")) = "0", "한해", "매년")
                If Trim(rs.Item("f_음력")) = "0" Then
                    음력 = ""
                ElseIf Trim(rs.Item("f_음력")) = "1" Then
                    음력 = "(음)"
                Else
                    음력 = ""
                End If
                ' An f_요일 of "9" marks a fixed calendar date, shown in full. Any other value
                ' describes a weekday rule: f_주순서 3 with f_요일 2 gives "세째주 월요일". Choose is
                ' 1-based, so an index of 0 or one past the list yields Nothing and adds no text.
                If Trim(rs.Item("f_요일")) = "9" Then
                    일자출력 = Mid(rs.Item("f_년월일"), 1, 4) & "." & Mid(rs.Item("f_년월일"), 5, 2) & "." & Mid(rs.Item("f_년월일"), 7, 2)
                    년월일 = Mid(rs!f_년월일, 5, 2) & "월 " & Mid(rs!f_년월일, 7, 2) & "일"
                Else
                    일자출력 = Mid(rs.Item("f_년월일"), 5, 2) & "월 " & Choose(Val(rs.Item("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") & Choose(Val(rs.Item("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")
                    년월일 = Mid(rs!f_년월일, 5, 2) & "월 " & Choose(Val(rs.Item("f_주순서")), "첫째주 ", "둘째주 ", "세째주 ", "네째주 ", "다섯째주 ", "마지막주 ") & Choose(Val(rs.Item("f_요일")), "일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일")
                End If
                일자출력 = 일자출력 & " " & 음력

                구분 = rs!f_카테고리
                s카테고리 = "특기"
                속성 = " "
                부속성 = " "
                카테고리입력 = " "
                ' The category column of the grid row shows whatever s카테고리 holds after this call.
                ' It was reset to "특기" just before the call.
                plag카테고리 = mdl1.fun카테고리조회(구분, s카테고리, 속성, 부속성, 카테고리입력)
                s삭제일지 = Mid(rs!f_삭제여부, 1, 4) & "." & Mid(rs!f_삭제여부, 5, 2) & "." & Mid(rs!f_삭제여부, 7, 2)
                Me.GrdRecycle.Rows.Add(rs.Item("f_id"), " ", "특기", s삭제일지, s카테고리, 일자출력, rs.Item("f_특기내용"), "", "", "")
            Loop
            rs.Close()
        Catch ex As Exception
            ' Any failure, including a failed query, is shown in a message box and not rethrown.
            ' Rows added before the error stay in the grid.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' rs is still Nothing if the category query fails first, which is why it is checked
            ' before closing.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
        End Try
    End Sub

    Private Sub Grid주소록조회()
        Dim s삭제일자 As String
        Dim wk_name As String = ""
        Dim w_구분 As String = ""

        ' The shared connection is opened on demand. The queries below run outside Try, so their
        ' errors reach the caller.
        If Db_Open_Plag = False Then Call DbOpen()
        Dim rs, rs주소록 As System.Data.OleDb.OleDbDataReader
        Dim s기념일 As String
        Dim s생일 As String
        Dim S_from As String
        Dim S_To As String
        Dim Wk_Day As Date
        Dim w_orderby As String = " order by f_삭제여부, f_성명"

        If rbtn전체조회.Checked Then
            rs = db.ExecuteReader("Select * from T_Juso where f_삭제여부 <> '0'" & w_orderby)
        Else
            Wk_Day = DateAdd("d", -30, Now.Date)
            S_from = Format(Wk_Day, "yyyyMMdd")
            S_To = Format(Now.Date, "yyyyMMdd")
            rs = db.ExecuteReader("Select * from T_Juso where Mid(f_삭제여부,1,8) >= '" & S_from & "' and Mid(f_삭제여부,1,8) <= '" & S_To & "'" & w_orderby)
        End If
        Try
            Do While rs.Read = True
                ' A separate reader looks up the group name for each contact. Single quotes in the
                ' group code are doubled so the code stays inside the SQL literal.
                rs주소록 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" & Replace(rs!f_그룹.ToString(), "'", "''") & "'")

                wk_name = ""
                ' A group code with no matching category leaves the group column empty.
                If rs주소록.Read = True Then
                    wk_name = rs주소록.Item("f_이름")
                End If
                rs주소록.Close()

                If Trim(rs!f_생일) = "" Then
                    s생일 = ""
                Else
                    ' A nonzero lunar flag adds "(-)" after the birthday. The anniversary below
                    ' follows the same rule.
                    s생일 = Mid(rs.Item("f_생일"), 1, 4) & "." & Mid(rs.Item("f_생일"), 5, 2) & "." & Mid(rs.Item("f_생일"), 7, 2) & IIf(rs!f_생일음력 = 0, "", "(-)")
                End If
                If Trim(rs!f_기념일) = "" Then
                    s기념일 = ""
                Else
                    s기념일 = Mid(rs.Item("f_기념일"), 1, 4) & "." & Mid(rs.Item("f_기념일"), 5, 2) & "." & Mid(rs.Item("f_기념일"), 7, 2) & IIf(rs!f_기념일음력 = 0, "", "(-)")
                End If
                s삭제일자 = Mid(rs!f_삭제여부, 1, 4) & "." & Mid(rs!f_삭제여부, 5, 2) & "." & Mid(rs!f_삭제여부, 7, 2)
                Me.GrdRecycle.Rows.Add(rs.Item("f_id"), " ", "주소록", s삭제일자, wk_name, "", rs.Item("f_성명"), rs.Item("f_휴대폰"), rs.Item("f_회사명"), rs.Item("f_직책"))
            Loop
        Finally
            rs.Close()
        End Try
    End Sub
    Public Sub Grid메모관리조회()
        If Db_Open_Plag = False Then Call DbOpen()
        Dim rs As System.Data.OleDb.OleDbDataReader
        Dim s내용 As String
        Dim s삭제일자 As String
        Dim Wk_Day As Date
        Dim S_from As String
        Dim S_To As String

        If rbtn전체조회.Checked Then
            ' Memos are sorted by folder code and title, not by deletion stamp as in the other two
            ' lists.
            rs = db.ExecuteReader("Select f_id,f_메모철코드,f_제목,f_본문텍스트,f_삭제여부 from T_Memo where f_삭제여부 <> '0' order by f_메모철코드,f_제목")
        Else
            Wk_Day = DateAdd("d", -30, Now.Date)
            S_from = Format(Wk_Day, "yyyyMMdd")
            S_To = Format(Now.Date, "yyyyMMdd")
            rs = db.ExecuteReader("Select f_id,f_메모철코드,f_제목,f_본문텍스트,f_삭제여부 from T_Memo where Mid(f_삭제여부,1,8) >= '" & S_from & "' and Mid(f_삭제여부,1,8) <= '" & S_To & "' order by f_메모철코드,f_제목")
        End If
        Try
            Do While rs.Read = True
                ' Only the first 30 characters of the body are kept, and CR and LF become spaces
                ' so the preview fits on one grid line.
                s내용 = Mid(rs!f_본문텍스트, 1, 30)
                s내용 = Replace(s내용, Chr(13), " ")
                s내용 = Replace(s내용, Chr(10), " ")
                s삭제일자 = Mid(rs!f_삭제여부, 1, 4) & "." & Mid(rs!f_삭제여부, 5, 2) & "." & Mid(rs!f_삭제여부, 7, 2)
                Me.GrdRecycle.Rows.Add(rs!f_id, " ", "메모관리", s삭제일자, rs!f_제목, "", s내용, "", "", "")
            Loop
        Finally
            rs.Close()
        End Try
    End Sub

End Class
