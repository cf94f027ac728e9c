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
            If GrdRecycle.Rows.Count.ToString = 0 Then Exit Sub
            SQL = "휴지통에 버려진 모든 항목을 영구히 삭제합니다." & vbCrLf & vbCrLf & "삭제하시겠습니까?"
            Mb = MsgBox(SQL, vbYesNo + MsgBoxStyle.Question, "삭제")
            If Mb = MsgBoxResult.No Then Exit Sub

            Cursor = Cursors.WaitCursor
            ' Stops SelectionChanged from loading the detail pane while rows vanish and the grid
            ' reloads. Finally clears it even when a delete fails.
            GrdSelectChangeStop = True

            'T_task와 T_Halalarm, T_Link를 정리
            rs = db.ExecuteReader("Select f_id from T_Task where f_삭제여부 <> '0'")
            ' The trashed ids are read before T_Task is deleted at the end, because the linked
            ' alarm, link and address rows can only be found by those ids.
            Do Until rs.Read = False
                일련번호 = rs("f_id")
                ' Both sides pass through Str, so the code is compared as the same text form.
                SQL = "delete from T_Halalarm where str(f_일정코드) = '" & Str(일련번호) & "'"
                ireturn = db.ExecuteNonQuery(SQL)
                ' f_구분 '일정' limits this to schedule links. To-do links use '추진' below.
                SQL = "delete from T_Link where str(f_코드) = '" & Str(일련번호) & "' and f_구분 = '일정'"
                ireturn = db.ExecuteNonQuery(SQL)
                SQL = "delete from T_TaskJuso where str(f_일정코드) = '" & Str(일련번호) & "' and f_구분 = '일정'"
                ireturn = db.ExecuteNonQuery(SQL)
            Loop
            rs.Close()
            SQL = "delete from T_Task where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)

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
            ' Holidays tied to a trashed contact go too. A blank key is skipped so it cannot match
            ' every holiday whose key is blank.
            Do Until rs.Read = False
                특기연결1 = Trim(rs("f_특기연결1"))
                특기연결2 = Trim(rs("f_특기연결2"))

                If 특기연결1 <> "" Then
                    ' Quotes are doubled so the key stays one SQL string literal.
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
            ' Holidays trashed on their own, not through a contact, are removed here.
            SQL = "delete from T_Holiday where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)

            'T_Memo정리
            SQL = "delete from T_Memo where f_삭제여부 <> '0'"
            ireturn = db.ExecuteNonQuery(SQL)

            GrdRecycle조회()
            i = TotGunsu조회()
            lbl전체건수.Text = "휴지통에 있는 전체항목 수  :  " & i

            ' Compaction runs only after every delete has succeeded, so the file shrinks by the
            ' removed rows.
            CompactRepair()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            Cursor = Cursors.Default
            GrdSelectChangeStop = False
        End Try
    End Sub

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
            ' Until Shown sets the flag, splitter moves leave the columns alone.
            If iM폼완전실행이후 = False Then Exit Sub
            grd칼럼조정()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Columns 2–9 share the whole grid width: 0.08+0.1+0.1+0.12+0.36+0.08×3 = 1.0. A 1000 px grid
    ''' gives 120 px for the date column and 360 px for the content column.
    ''' </summary>
    Public Sub grd칼럼조정()
        With GrdRecycle
            .Columns(2).Width = .Width * 0.08F
            .Columns(3).Width = .Width * 0.1F
            .Columns(4).Width = .Width * 0.1F
            .Columns(5).Width = .Width * sng항목일자칼럼넓이
            .Columns(6).Width = .Width * sng내용칼럼넓이
            .Columns(7).Width = .Width * 0.08F
            .Columns(8).Width = .Width * 0.08F
            .Columns(9).Width = .Width * 0.08F
        End With

        ' The text box runs from lbl1's left edge to 10 px short of the panel's right edge.
        txt22.Width = pnlBonmun.Width - lbl1.Left - 10
        lbl종류.Left = GrdRecycle.Left + GrdRecycle.Width + 20
    End Sub

    Private Sub frmRecycle_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MaximumSizeChanged

    End Sub

    Private Sub frmRecycle_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub frmRecycle_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The flag is set before the first adjustment so later splitter moves resize too.
        iM폼완전실행이후 = True
        grd칼럼조정()
    End Sub

    Private Sub GrdRecycle_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdRecycle.SelectionChanged
        If GrdSelectChangeStop = True Then Exit Sub
        BonmunLoad()
    End Sub
End Class
