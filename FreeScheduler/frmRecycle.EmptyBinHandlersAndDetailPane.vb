' Empties the recycle bin, routes its menu and button clicks, sizes the grid columns and fills the
' detail pane for the selected row. Emptying walks the rows of each table whose f_삭제여부 is not '0'
' and deletes their dependent alarm, link, task-address and holiday rows before the rows
' themselves. It then requeries the grid and the count and calls CompactRepair.
' GrdSelectChangeStop is held True during emptying so that SelectionChanged does not call
' BonmunLoad partway through. iM폼완전실행이후 turns True in Shown, so column sizing runs only once the
' form is on screen.
Option Explicit On

Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class frmRecycle
    Inherits System.Windows.Forms.Form

    '그리드의 칼럼 넓이를 조정하는 변수

    Public Sub Sub휴지통비우기()
        Dim 일련번호 As String
        Dim SQL As String, ireturn As Integer
        Dim Mb As Microsoft.VisualBasic.MsgBoxResult
        Dim rs As OleDbDataReader
        Dim i As Integer
        Dim 특기연결1 As String, 특기연결2 As String

        특기연결1 = ""
        특기연결2 = ""
        Try
            ' An empty grid means there is nothing in the bin, so the method returns before asking
            ' anything.
            If GrdRecycle.Rows.Count.ToString = 0 Then Exit Sub
            SQL = "휴지통에 버려진 모든 항목을 영구히 삭제합니다." & vbCrLf & vbCrLf & "삭제하시겠습니까?"
            Mb = MsgBox(SQL, vbYesNo + MsgBoxStyle.Question, "삭제")
            If Mb = MsgBoxResult.No Then Exit Sub

            Cursor = Cursors.WaitCursor
            ' GrdRecycle조회 below reloads the grid and can raise SelectionChanged, so this flag
            ' makes that handler return early until Finally clears it.
            GrdSelectChangeStop = True

            'T_task와 T_Halalarm, T_Link를 정리
            rs = db.ExecuteReader("Select f_id from T_Task where f_삭제여부 <> '0'")
            ' For each binned task, its alarms, its links tagged '일정' and its T_TaskJuso rows
            ' tagged '일정' are removed. Both sides of each match are compared as text through str
            ' and Str.
            Do Until rs.Read = False
                일련번호 = rs("f_id")
                SQL = "delete from T_Halalarm where str(f_일정코드) = '" & Str(일련번호) & "'"
                ireturn = db.ExecuteNonQuery(SQL)
                SQL = "delete from T_Link where str(f_코드) = '" & Str(일련번호) & "' and f_구분 = '일정'"
                ireturn = db.ExecuteNonQuery(SQL)
                SQL = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(일련번호) & "' and f_구분 = '일정'"
                ireturn = db.ExecuteNonQuery(SQL)
            Loop
            rs.Close()
            ' The binned tasks are deleted only after the reader is closed and their child rows
            ' are gone. Deleting them first would leave no f_id values to find the children by.
            SQL = "delete from T_Task where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)

            ' For to-do tasks, only the links tagged '추진' hang off each row.
            rs = db.ExecuteReader("Select f_id from T_TodoTask where f_삭제여부 <> '0'")
            Do Until rs.Read = False
                일련번호 = rs("f_id")
                SQL = "delete from T_Link where str(f_코드) = '" & Str(일련번호) & "' and f_구분 = '추진'"
                ireturn = db.ExecuteNonQuery(SQL)
            Loop
            rs.Close()
            SQL = "delete from T_Todotask where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)

            'T_Daymemo 정리
            SQL = "delete from T_Daymemo where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)


            'T_Monthmemo
            SQL = "delete from T_Monthmemo where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)


            'T_Juso와 T_Holiday 정리
            rs = db.ExecuteReader("Select f_특기연결1, f_특기연결2 from T_Juso where f_삭제여부 <> '0'")
            ' Each binned contact's two link keys delete the T_Holiday rows that share them.
            ' Quotes are doubled so that a key such as O'Neil becomes 'O''Neil' inside the
            ' literal. Blank keys are skipped, so holidays with a blank key are left alone.
            Do Until rs.Read = False
                특기연결1 = Trim(rs("f_특기연결1").ToString())
                특기연결2 = Trim(rs("f_특기연결2").ToString())

                If 특기연결1 <> "" Then
                    SQL = "delete from T_Holiday where f_특기연결1 = '" & Replace(특기연결1, "'", "''") & "'"
                    ireturn = db.ExecuteNonQuery(SQL)
                End If

                If 특기연결2 <> "" Then
                    SQL = "delete from T_Holiday where f_특기연결2 = '" & Replace(특기연결2, "'", "''") & "'"
                    ireturn = db.ExecuteNonQuery(SQL)
                End If
            Loop
            rs.Close()
            SQL = "delete from T_Juso where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)
            ' Runs after the contact pass, removing the holidays that were binned on their own.
            SQL = "delete from T_Holiday where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)

            'T_Memo정리
            SQL = "delete from T_Memo where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)

            ' The grid and the count label are refreshed only after every delete has run, and
            ' CompactRepair comes last.
            GrdRecycle조회()
            i = TotGunsu조회()
            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & i

            CompactRepair()
        Catch ex As Exception
            ' No transaction is opened here, so an exception stops the remaining deletes while
            ' those already executed stay done.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' Finally also runs on the early Exit Sub paths, so the cursor and the selection flag
            ' are reset there too.
            Cursor = Cursors.Default
            GrdSelectChangeStop = False
        End Try
    End Sub

    ''' <summary>
    ''' The context menu and the buttons call the same routines, so both entry points behave alike.
    ''' </summary>
    Private Sub Mnu복원_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu복원.Click
        sub복원()
    End Sub

    Private Sub Mnu삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu삭제.Click
        Sub삭제()
    End Sub

    Private Sub btn복원_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn복원.Click
        sub복원()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Sub삭제()
    End Sub

    Private Sub Mnu휴지통비우기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu휴지통비우기.Click
        Sub휴지통비우기()
    End Sub

    Private Sub btnAllDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllDel.Click
        Sub휴지통비우기()
    End Sub

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Spc1.SplitterMoved
        Try
            ' SplitterMoved can fire while the form is still being laid out. The flag set in Shown
            ' keeps grd칼럼조정 from running before then.
            If iM폼완전실행이후 = False Then Exit Sub
            grd칼럼조정()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Public Sub grd칼럼조정()
        With GrdRecycle
            ' Each width is the grid width times that column's fraction, with the Single product
            ' converted to an integer. For example, a grid 800 wide with a fraction of 0.15 gives
            ' 120.
            .Columns(sht항목종류칼럼위치).Width = .Width * sng항목종류칼럼넓이
            .Columns(sht삭제일자칼럼위치).Width = .Width * sng삭제일자칼럼넓이
            .Columns(sht카테고리칼럼위치).Width = .Width * sng카테고리칼럼넓이
            .Columns(sht항목일자칼럼위치).Width = .Width * sng항목일자칼럼넓이
            .Columns(sht내용칼럼위치).Width = .Width * sng내용칼럼넓이
            .Columns(sht항목1칼럼위치).Width = .Width * sng항목1칼럼넓이
            .Columns(sht항목2칼럼위치).Width = .Width * sng항목2칼럼넓이
            .Columns(sht항목3칼럼위치).Width = .Width * sng항목3칼럼넓이
        End With

        ' txt22 runs from lbl1's left edge to 10 pixels short of the panel's right edge, and lbl종류
        ' sits 20 pixels right of the grid.
        txt22.Width = pnlBonmun.Width - lbl1.Left - 10
        lbl종류.Left = GrdRecycle.Left + GrdRecycle.Width + 20
    End Sub

    Private Sub frmRecycle_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MaximumSizeChanged

    End Sub

    Private Sub frmRecycle_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub frmRecycle_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The flag is set before the first sizing, so later splitter moves resize the columns as
        ' well.
        iM폼완전실행이후 = True
        grd칼럼조정()
    End Sub

    Private Sub GrdRecycle_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdRecycle.SelectionChanged
        ' Skipped while the bin is being emptied.
        If GrdSelectChangeStop = True Then Exit Sub
        BonmunLoad()
    End Sub

    ''' <summary>
    ''' Shows the first selected row in pnlBonmun: its kind in lbl종류, one "caption : value" line
    ''' per label from lbl1 down (the grid's deletion date, category and date; for a contact its
    ''' filled fields, captioned from T_JusoName), and the item's whole text in txt22. With no row
    ''' selected the panel stays blank.
    ''' </summary>
    Sub BonmunLoad()
        ' There are 21 label slots, so any lines past the 21st are not shown.
        Dim lbls() As Label = {lbl1, lbl2, lbl3, lbl4, lbl5, lbl6, lbl7, lbl8, lbl9, lbl10, lbl11, lbl12, lbl13, lbl14, lbl15, lbl16, lbl17, lbl18, lbl19, lbl20, lbl21}
        Dim 줄 As New List(Of String)
        Dim iRow, i As Integer
        Dim s종류, s테이블, s본문칼럼, s값 As String
        Dim con As OleDb.OleDbConnection = Nothing
        Dim cmd As OleDb.OleDbCommand
        Dim rs, rs이름 As OleDb.OleDbDataReader

        lbl초기화()
        If GrdRecycle.Rows.GetRowCount(DataGridViewElementStates.Selected) = 0 Then Exit Sub
        Try
            iRow = GrdRecycle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            s종류 = Trim(GrdRecycle.Item(sht항목종류칼럼위치, iRow).Value)
            ' Each kind selects the table to read and the column that holds the body text. An
            ' unknown kind leaves the already cleared panel blank.
            Select Case s종류
                Case "일정" : s테이블 = "T_Task" : s본문칼럼 = "f_일정내용"
                Case "추진" : s테이블 = "T_TodoTask" : s본문칼럼 = "f_추진내용"
                Case "일메모" : s테이블 = "T_Daymemo" : s본문칼럼 = "f_일메모"
                Case "월메모" : s테이블 = "T_Monthmemo" : s본문칼럼 = "f_월메모"
                Case "특기" : s테이블 = "T_Holiday" : s본문칼럼 = "f_특기내용"
                Case "주소록" : s테이블 = "T_Juso" : s본문칼럼 = "f_메모"
                Case "메모관리" : s테이블 = "T_Memo" : s본문칼럼 = "f_본문텍스트"
                Case Else : Exit Sub
            End Select
            lbl종류.Text = s종류
            lbl종류.Visible = True

            줄.Add(GrdRecycle.Columns(sht삭제일자칼럼위치).Name & " : " & GrdRecycle.Item(sht삭제일자칼럼위치, iRow).Value)
            If s종류 <> "주소록" Then
                ' Appending "" turns an empty or null cell into a string, so Trim does not fail
                ' and empty values add no line.
                If Trim(GrdRecycle.Item(sht카테고리칼럼위치, iRow).Value & "") <> "" Then 줄.Add(GrdRecycle.Columns(sht카테고리칼럼위치).Name & " : " & GrdRecycle.Item(sht카테고리칼럼위치, iRow).Value)
                If Trim(GrdRecycle.Item(sht항목일자칼럼위치, iRow).Value & "") <> "" Then 줄.Add(GrdRecycle.Columns(sht항목일자칼럼위치).Name & " : " & GrdRecycle.Item(sht항목일자칼럼위치, iRow).Value)
            End If

            con = New OleDb.OleDbConnection(m_strConn)
            con.Open()
            cmd = New OleDb.OleDbCommand("Select * from " & s테이블 & " where f_id = ?", con)
            ' The grid's first column holds the record id. Val keeps the leading number, so
            ' "12abc" gives 12 and text with no number gives 0. OleDb binds parameters by
            ' position, so the name is only a label.
            cmd.Parameters.AddWithValue("@f_id", CInt(Val(GrdRecycle.Item(0, iRow).Value)))
            rs = cmd.ExecuteReader()
            If rs.Read Then
                Select Case s종류
                    Case "일정"
                        ' Times are read as digits whose first four are hours and minutes. For
                        ' example, f_시분초 "0930" and f_종료시간 "1100" show as "09:30 ~ 11:00".
                        If Trim(rs("f_하루종일")) = "1" Then
                            줄.Add("시간 : 하루종일")
                        Else
                            줄.Add("시간 : " & Mid(rs("f_시분초"), 1, 2) & ":" & Mid(rs("f_시분초"), 3, 2) & " ~ " & Mid(rs("f_종료시간"), 1, 2) & ":" & Mid(rs("f_종료시간"), 3, 2))
                        End If
                        If Trim(rs("f_알람유무")) = "1" Then 줄.Add("알람 : Yes")
                        If Trim(rs("f_완료")) = "1" Then 줄.Add("완료 : Yes")
                        If Trim(rs("f_연결문자")) <> "" Then 줄.Add("반복 : Yes")
                    Case "추진"
                        ' A state outside 0 to 100 adds no progress line.
                        If Val(rs("f_상태")) >= 0 And Val(rs("f_상태")) <= 100 Then 줄.Add("진행 : " & Trim(rs("f_상태")) & "%")
                    Case "주소록"
                        ' The captions are the ones the address book shows, from the '이름' row of T_JusoName.
                        cmd = New OleDb.OleDbCommand("Select * from T_JusoName where f_구분 = ?", con)
                        cmd.Parameters.AddWithValue("@f_구분", "이름")
                        rs이름 = cmd.ExecuteReader()
                        If rs이름.Read Then
                            줄.Add(rs이름("f_그룹") & " : " & GrdRecycle.Item(sht카테고리칼럼위치, iRow).Value)
                            ' The caption for each field comes from the column of the same name in
                            ' the T_JusoName row. The two address fields join their parts 1 and 2.
                            For Each s칼럼 As String In New String() {"f_성명", "f_직책", "f_회사명", "f_부서", "f_회사전화", "f_자택전화", "f_휴대폰", "f_팩스", "f_홈페이지", "f_이메일", "f_생일", "f_기념일", "f_회사우편", "f_회사주소", "f_자택우편", "f_자택주소", "f_사용자1", "f_사용자2", "f_사용자3", "f_사용자4", "f_사용자5", "f_사용자6"}
                                If s칼럼 = "f_회사주소" Or s칼럼 = "f_자택주소" Then
                                    s값 = Trim(rs(s칼럼 & "1") & " " & rs(s칼럼 & "2"))
                                ElseIf (s칼럼 = "f_생일" Or s칼럼 = "f_기념일") And Len(Trim(rs(s칼럼))) = 8 Then
                                    ' An eight-digit value such as 19900512 shows as 1990.05.12,
                                    ' with "(-)" added when the matching 음력 column is "1". Any
                                    ' other length falls to the Else branch and shows as is.
                                    s값 = Mid(rs(s칼럼), 1, 4) & "." & Mid(rs(s칼럼), 5, 2) & "." & Mid(rs(s칼럼), 7, 2) & IIf(Trim(rs(s칼럼 & "음력")) = "1", "(-)", "")
                                Else
                                    s값 = Trim(rs(s칼럼))
                                End If
                                If s값 <> "" Then 줄.Add(rs이름(s칼럼) & " : " & s값)
                            Next
                        End If
                        rs이름.Close()
                    Case "메모관리"
                        줄.Add("제목 : " & rs("f_제목"))
                End Select
                ' Appending "" shows a null body as empty text.
                txt22.Text = rs(s본문칼럼) & ""
            End If
            rs.Close()

            ' Each filled label takes the panel's width, as txt22 does; the rest stay hidden.
            For i = 0 To Math.Min(줄.Count, lbls.Length) - 1
                lbls(i).Text = 줄(i)
                lbls(i).Width = pnlBonmun.Width - lbls(i).Left - 10
                lbls(i).Visible = True
            Next
            ' The deletion-date line is always added first, so the index is never below zero.
            ' txt22 starts 10 pixels under the last filled label and is kept at least 44 high.
            txt22.Top = lbls(Math.Min(줄.Count, lbls.Length) - 1).Top + lbl1.Height + 10
            txt22.Height = Math.Max(44, pnlBonmun.Height - txt22.Top - 10)
            txt22.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' The connection opened in this method is closed here whether or not an exception
            ' occurred.
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub
End Class
