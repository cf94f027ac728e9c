Imports System.Data.OleDb

''' <summary>
''' Data clean-up (frmMain's 자료삭제): removes for good, without the recycle bin, the rows dated
''' before a chosen day. Schedules go with their alarms, links and participants, done todos with
''' their links, and day and month memos alone. Each check box shows how many rows it would
''' remove.
''' </summary>
Public Class frmDataDel

    Private Sub frmDataDel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtp기준일.Value = Now.Date.AddYears(-1)
        건수표시()
    End Sub

    Private Sub dtp기준일_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp기준일.ValueChanged
        건수표시()
    End Sub

    ''' <summary>
    ''' Puts the number of rows before the chosen day into each check box's text.
    ''' </summary>
    Private Sub 건수표시()
        Try
            Dim str기준일 As String = Format(dtp기준일.Value.Date, "yyyyMMdd")
            chk일정.Text = "일정 (" & 건수("select count(f_id) from T_Task where f_년월일 < ?", str기준일) & "건)"
            chk추진.Text = "완료된 추진사항 (" & 건수("select count(f_id) from T_TodoTask where f_완료 <> '0' and mid(f_완료일시,1,8) < ?", str기준일) & "건)"
            chk일메모.Text = "일메모 (" & 건수("select count(f_id) from T_Daymemo where f_년월일 < ?", str기준일) & "건)"
            chk월메모.Text = "월메모 (" & 건수("select count(f_id) from T_Monthmemo where f_년월 < ?", Mid(str기준일, 1, 6)) & "건)"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Function 건수(ByVal strSql As String, ByVal 값 As String) As Integer
        Using cmd As OleDbCommand = db.CreateCommand(strSql)
            cmd.Parameters.AddWithValue("?", 값)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    Private Function 실행(ByVal strSql As String, ByVal 값 As String) As Integer
        Using cmd As OleDbCommand = db.CreateCommand(strSql)
            cmd.Parameters.AddWithValue("?", 값)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Reads the ids that strSql selects for the value given, before anything is deleted.
    ''' </summary>
    Private Function 아이디목록(ByVal strSql As String, ByVal 값 As String) As List(Of String)
        Dim 목록 As New List(Of String)
        Using cmd As OleDbCommand = db.CreateCommand(strSql)
            cmd.Parameters.AddWithValue("?", 값)
            Using rs As OleDbDataReader = cmd.ExecuteReader()
                Do While rs.Read
                    목록.Add(rs("f_id").ToString)
                Loop
            End Using
        End Using
        Return 목록
    End Function

    ''' <summary>
    ''' Deletes the chosen kinds of rows dated before str기준일 (yyyyMMdd) and returns how many
    ''' schedule, todo and memo rows went. A month memo goes when its month is before the month
    ''' of str기준일; a todo when it is done and its completion day is before str기준일.
    ''' </summary>
    Function 자료정리(ByVal str기준일 As String, ByVal bln일정 As Boolean, ByVal bln추진 As Boolean, ByVal bln일메모 As Boolean, ByVal bln월메모 As Boolean) As Integer
        Dim 삭제건수 As Integer = 0

        ' The commands run on db's own connection, as the views' open readers lock out another one.
        If bln일정 Then
            ' The linked rows are matched the way the recycle bin's purge matches them.
            For Each strId As String In 아이디목록("select f_id from T_Task where f_년월일 < ?", str기준일)
                실행("delete from T_Halalarm where str(f_일정코드) = ?", Str(strId))
                실행("delete from T_Link where str(f_코드) = ? and f_구분 = '일정'", Str(strId))
                실행("delete from T_TaskJuso where str(f_일정코드) = ? and f_구분 = '일정'", Str(strId))
                삭제건수 += 실행("delete from T_Task where str(f_id) = ?", Str(strId))
            Next
        End If

        If bln추진 Then
            For Each strId As String In 아이디목록("select f_id from T_TodoTask where f_완료 <> '0' and mid(f_완료일시,1,8) < ?", str기준일)
                실행("delete from T_Link where str(f_코드) = ? and f_구분 = '추진'", Str(strId))
                삭제건수 += 실행("delete from T_Todotask where str(f_id) = ?", Str(strId))
            Next
        End If

        If bln일메모 Then
            삭제건수 += 실행("delete from T_Daymemo where f_년월일 < ?", str기준일)
        End If

        If bln월메모 Then
            삭제건수 += 실행("delete from T_Monthmemo where f_년월 < ?", Mid(str기준일, 1, 6))
        End If

        Return 삭제건수
    End Function

    Private Sub btn삭제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn삭제.Click
        Dim 삭제건수 As Integer

        Try
            If Not (chk일정.Checked Or chk추진.Checked Or chk일메모.Checked Or chk월메모.Checked) Then
                MsgBox("삭제할 자료를 선택하세요.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If

            If MsgBox(Format(dtp기준일.Value.Date, "yyyy년 MM월 dd일") & " 이전의 선택한 자료를 완전히 삭제합니다." & vbCrLf & vbCrLf & _
                      "삭제한 자료는 휴지통에서 복원할 수 없습니다. 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.No Then Exit Sub

            삭제건수 = 자료정리(Format(dtp기준일.Value.Date, "yyyyMMdd"), chk일정.Checked, chk추진.Checked, chk일메모.Checked, chk월메모.Checked)

            '새로고침
            Call frmMain.grd오늘알람조회()
            ' Only the open view is rebuilt.
            Dim aa As Form = frmMain.ActiveMdiChild
            If aa IsNot Nothing Then
                If aa.Name = "frmDaily" Then
                    Call frmDaily.Sub일별자료조회()
                ElseIf aa.Name = "frmMonthly" Then
                    Call frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
                ElseIf aa.Name = "frmWeekly" Then
                    Call frmWeekly.Calender_build()
                End If
            End If

            건수표시()
            MsgBox(삭제건수 & "건의 자료를 삭제했습니다.", MsgBoxStyle.OkOnly, Me.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
