Imports Microsoft.Reporting.WinForms

Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form

    Private Sub Grd할일칼럼순서조정()
        Try
            Dim iDr As System.Data.OleDb.OleDbDataReader
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            ' Stays True while display indexes are assigned, and is cleared on both the success
            ' and error paths.
            iM할일칼럼순서조정 = True
            iDr = db.ExecuteReader2("Select f_일정란표시순서 from T_Option")
            If iDr.Read Then
                With Grd할일
                    ' The setting holds 11 two-digit fields, one per column in grid order. Column
                    ' n reads characters 2n+1 to 2n+2. For example, "0300…" sets column 0 to
                    ' display index 3 and column 1 to 0.
                    .Columns(0).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 1, 2))
                    .Columns(1).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 3, 2))
                    .Columns(2).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 5, 2))
                    .Columns(3).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 7, 2))
                    .Columns(4).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 9, 2))
                    .Columns(5).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 11, 2))
                    .Columns(6).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 13, 2))
                    .Columns(7).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 15, 2))
                    .Columns(8).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 17, 2))
                    .Columns(9).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 19, 2))
                    .Columns(10).DisplayIndex = Val(Mid(CStr(iDr("f_일정란표시순서")), 21, 2))
                End With
            End If
            iDr.Close()
            If iM할일칼럼순서조정 = True Then iM할일칼럼순서조정 = False

        Catch ex As Exception
            If iM할일칼럼순서조정 = True Then iM할일칼럼순서조정 = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub Grd할일칼럼넓이와보이기()
        ' Does nothing until the form has finished its full start-up.
        If iM폼완전실행이후 = False Then Exit Sub
        Try
            Dim iDr As System.Data.OleDb.OleDbDataReader
            If Db_Open_Plag = False Then
                Call DbOpen()
            End If
            iDr = db.ExecuteReader2("Select * from T_Columnwv where f_name = '일정'")
            If iDr.Read Then
                With Grd할일
                    ' Column 0's visibility and width are never changed here. Only a trimmed "1"
                    ' shows a column; any other value hides it.
                    .Columns(1).Visible = IIf(Trim(iDr("f_col1v")) = "1", True, False)
                    .Columns(2).Visible = IIf(Trim(iDr("f_col2v")) = "1", True, False)
                    .Columns(3).Visible = IIf(Trim(iDr("f_col3v")) = "1", True, False)
                    .Columns(4).Visible = IIf(Trim(iDr("f_col4v")) = "1", True, False)
                    .Columns(5).Visible = IIf(Trim(iDr("f_col5v")) = "1", True, False)
                    .Columns(6).Visible = IIf(Trim(iDr("f_col6v")) = "1", True, False)
                    .Columns(7).Visible = IIf(Trim(iDr("f_col7v")) = "1", True, False)
                    .Columns(8).Visible = IIf(Trim(iDr("f_col8v")) = "1", True, False)
                    .Columns(9).Visible = IIf(Trim(iDr("f_col9v")) = "1", True, False)
                    .Columns(10).Visible = IIf(Trim(iDr("f_col10v")) = "1", True, False)
                    ' Stored widths are percentages of the grid's current width. For example, 25
                    ' on an 800-pixel grid gives 200 pixels.
                    .Columns(1).Width = .Width * (Val(iDr("f_col1w")) / 100)
                    .Columns(2).Width = .Width * (Val(iDr("f_col2w")) / 100)
                    .Columns(3).Width = .Width * (Val(iDr("f_col3w")) / 100)
                    .Columns(4).Width = .Width * (Val(iDr("f_col4w")) / 100)
                    .Columns(5).Width = .Width * (Val(iDr("f_col5w")) / 100)
                    .Columns(6).Width = .Width * (Val(iDr("f_col6w")) / 100)
                    .Columns(7).Width = .Width * (Val(iDr("f_col7w")) / 100)
                    .Columns(8).Width = .Width * (Val(iDr("f_col8w")) / 100)
                    .Columns(9).Width = .Width * (Val(iDr("f_col9w")) / 100)
                    .Columns(10).Width = .Width * (Val(iDr("f_col10w")) / 100)
                End With
            End If
            iDr.Close()
        Catch ex As Exception
            ' Errors with number 5 are dropped silently. Any other error shows its number and
            ' message.
            If Err.Number <> 5 Then
                MsgBox(CStr(Err.Number) & " " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End If
        End Try
    End Sub

End Class
