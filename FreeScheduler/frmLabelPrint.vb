Public Class frmLabelPrint

    Private Sub frmLabelPrint_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Names the label's parts with the captions of the '이름' row of T_JusoName and counts the
    ''' contacts of frmJusoMain's list, selected and in all, for the two ranges.
    ''' </summary>
    Private Sub frmLabelPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim con As New OleDb.OleDbConnection(m_strConn)
        Dim cmd As OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        Try
            con.Open()
            cmd = New OleDb.OleDbCommand("Select f_성명,f_직책,f_회사명,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄 from T_JusoName where f_구분 = ?", con)
            cmd.Parameters.AddWithValue("@f_구분", "이름")
            dr = cmd.ExecuteReader()
            If dr.Read Then
                Me.Text = dr("f_라벨인쇄")
                ' A contact's own label choice (회사/자택) picks which address set goes on its label.
                lbl라벨안내.Text = "한 사람에 한 장:" & vbCrLf & _
                                   dr("f_회사우편") & " / " & dr("f_회사주소") & " / " & dr("f_회사명") & "  또는  " & dr("f_자택우편") & " / " & dr("f_자택주소") & vbCrLf & _
                                   dr("f_성명") & " " & dr("f_직책") & " 존칭" & vbCrLf & _
                                   "(주소록의 " & dr("f_라벨인쇄") & " 회사/자택 선택에 따름)"
            End If
            dr.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            con.Close()
        End Try
        rbtn선택영역출력.Text = "선택한 주소록 (" & frmJusoMain.GrdJuso.SelectedRows.Count & "건)"
        rbtn조회전체출력.Text = "조회된 주소록 전체 (" & frmJusoMain.GrdJuso.Rows.Count & "건)"
    End Sub

    ''' <summary>
    ''' Prints one label per contact through frmReport's RptLabel1.rdlc: zip code, address lines,
    ''' company, name, title and honorific, from the company or the home address as the contact's
    ''' f_라벨인쇄회사 says ("1" is the company). The ids are frmJusoMain's grid column 0.
    ''' </summary>
    Private Sub btn인쇄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn인쇄.Click
        Dim ids As New List(Of String)
        Dim strIds As String
        Try
            For Each row As DataGridViewRow In frmJusoMain.GrdJuso.Rows
                If rbtn조회전체출력.Checked Or row.Selected Then ids.Add(CInt(Val(row.Cells(0).Value)).ToString())
            Next
            If ids.Count = 0 Then
                MsgBox("인쇄할 주소록이 없습니다.")
                Exit Sub
            End If
            strIds = String.Join(",", ids)
            QUERY_STRING = "Select f_회사우편 as 우편번호,f_회사주소1 as 주소1,f_회사주소2 as 주소2,f_회사명 as 회사명,f_성명 as 성명,f_직책 as 직책,f_라벨인쇄존칭 as 존칭 from T_Juso where f_라벨인쇄회사 = '1' and f_id in (" & strIds & ")" & _
                           " union all Select f_자택우편,f_자택주소1,f_자택주소2,'',f_성명,f_직책,f_라벨인쇄존칭 from T_Juso where f_라벨인쇄회사 <> '1' and f_id in (" & strIds & ") order by 성명"
            DATATABLE_NAME = "T_Juso"
            frmReport.Show(Me, QUERY_STRING, "", "", "RptLabel1.rdlc")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btn닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn닫기.Click
        Me.Close()
    End Sub
End Class
