' Lays out and clears the address book detail panel of this form and reacts to its group filter.
' sub위치조정 places one label and control pair at a row-column slot and applies the home-or-company
' address choice, which rbtn자택주소_CheckedChanged also applies when the radio buttons change.
' Choosing a group in Cmb조회그룹 saves the choice to the ini file and stores the group code in the
' combo's Tag. It then reloads the grid through GrdJuso조회 and empties the detail fields with
' BonmunClear. If rows exist, it selects the first one and loads it with BonmunLoad. SUB그룹변경조회
' repeats that reload path for outside callers.
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System
Imports System.Environment.SpecialFolder
Imports System.Math


Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

#Region " m_변수공통 "
#End Region
    ''' <summary>
    ''' Positions are strings of the form "row-column". Row n sits at Top 8 + 24*(n-1), so "7-2"
    ''' gives Top 152. Column 1 puts the label at Left 6 and the control at 78, and column 2 puts
    ''' them at 244 and 316. Rows 1 to 5 have only column 1, and rows stop at 17. An unknown string
    ''' leaves the position unchanged, keeps the visibility already set and skips the label raise at
    ''' the end.
    ''' </summary>
    Private Sub sub위치조정(ByVal ctlLabel As Label, ByVal ctlCtrl As Control, ByVal iMPos As String)
        Try
            ' Both are made visible first so a control hidden by an earlier layout comes back. This
            ' pair is then hidden if it belongs to the address set that is not chosen, and "숨김"
            ' hides last, so the order matters.
            ctlLabel.Visible = True : ctlCtrl.Visible = True
            If rbtn자택주소.Checked = True Then '해당되는 옵션을 선택여부에 따라 숨기기
                If ctlCtrl Is txt회사우편 OrElse ctlCtrl Is txt회사주소1 OrElse ctlCtrl Is txt회사주소2 Then ctlLabel.Visible = False : ctlCtrl.Visible = False
            Else
                If ctlCtrl Is txt자택우편 OrElse ctlCtrl Is txt자택주소1 OrElse ctlCtrl Is txt자택주소2 Then ctlLabel.Visible = False : ctlCtrl.Visible = False
            End If
            ' "숨김" exits early, so the label raise at the end never applies to a hidden pair.
            Select Case iMPos
                Case "숨김"
                    ctlLabel.Visible = False : ctlCtrl.Visible = False : Exit Sub
                Case "1-1"
                    ctlLabel.Top = 8 : ctlCtrl.Top = 8 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "2-1"
                    ctlLabel.Top = 32 : ctlCtrl.Top = 32 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "3-1"
                    ctlLabel.Top = 56 : ctlCtrl.Top = 56 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "4-1"
                    ctlLabel.Top = 80 : ctlCtrl.Top = 80 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "5-1"
                    ctlLabel.Top = 104 : ctlCtrl.Top = 104 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "6-1"
                    ctlLabel.Top = 128 : ctlCtrl.Top = 128 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "6-2"
                    ctlLabel.Top = 128 : ctlCtrl.Top = 128 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "7-1"
                    ctlLabel.Top = 152 : ctlCtrl.Top = 152 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "7-2"
                    ctlLabel.Top = 152 : ctlCtrl.Top = 152 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "8-1"
                    ctlLabel.Top = 176 : ctlCtrl.Top = 176 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "8-2"
                    ctlLabel.Top = 176 : ctlCtrl.Top = 176 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "9-1"
                    ctlLabel.Top = 200 : ctlCtrl.Top = 200 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "9-2"
                    ctlLabel.Top = 200 : ctlCtrl.Top = 200 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "10-1"
                    ctlLabel.Top = 224 : ctlCtrl.Top = 224 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "10-2"
                    ctlLabel.Top = 224 : ctlCtrl.Top = 224 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "11-1"
                    ctlLabel.Top = 248 : ctlCtrl.Top = 248 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "11-2"
                    ctlLabel.Top = 248 : ctlCtrl.Top = 248 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "12-1"
                    ctlLabel.Top = 272 : ctlCtrl.Top = 272 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "12-2"
                    ctlLabel.Top = 272 : ctlCtrl.Top = 272 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "13-1"
                    ctlLabel.Top = 296 : ctlCtrl.Top = 296 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "13-2"
                    ctlLabel.Top = 296 : ctlCtrl.Top = 296 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "14-1"
                    ctlLabel.Top = 320 : ctlCtrl.Top = 320 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "14-2"
                    ctlLabel.Top = 320 : ctlCtrl.Top = 320 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "15-1"
                    ctlLabel.Top = 344 : ctlCtrl.Top = 344 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "15-2"
                    ctlLabel.Top = 344 : ctlCtrl.Top = 344 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "16-1"
                    ctlLabel.Top = 368 : ctlCtrl.Top = 368 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "16-2"
                    ctlLabel.Top = 368 : ctlCtrl.Top = 368 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case "17-1"
                    ctlLabel.Top = 392 : ctlCtrl.Top = 392 : ctlLabel.Left = 6 : ctlCtrl.Left = 78
                Case "17-2"
                    ctlLabel.Top = 392 : ctlCtrl.Top = 392 : ctlLabel.Left = 244 : ctlCtrl.Left = 316
                Case Else
                    Exit Sub
            End Select
            ' The label of a second address line is raised one row step (24 px). With "9-1" the
            ' control stays at 200 and the label moves to 176. This runs only for the listed
            ' positions, so a repeated layout does not move the label again.
            If ctlCtrl.Name = "txt회사주소2" Or ctlCtrl.Name = "txt자택주소2" Then
                ctlLabel.Top = ctlLabel.Top - 24
            End If
        Catch ex As Exception
            ' An exception is shown in a warning box titled with the form caption, and only this
            ' pair's layout is abandoned.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' This handler is bound to both radio buttons, so it runs for each button whose state flips.
    ''' It reads only rbtn자택주소, so both runs give the same result: the chosen address set and its
    ''' labels are shown and the other set is hidden.
    ''' </summary>
    Private Sub rbtn자택주소_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn자택주소.CheckedChanged, rbtn회사주소.CheckedChanged
        If rbtn자택주소.Checked = True Then
            lbl자택우편.Visible = True : lbl자택주소.Visible = True : txt자택우편.Visible = True : txt자택주소1.Visible = True : txt자택주소2.Visible = True
            Lbl회사우편.Visible = False : Lbl회사주소.Visible = False : txt회사우편.Visible = False : txt회사주소1.Visible = False : txt회사주소2.Visible = False
        Else
            lbl자택우편.Visible = False : lbl자택주소.Visible = False : txt자택우편.Visible = False : txt자택주소1.Visible = False : txt자택주소2.Visible = False
            Lbl회사우편.Visible = True : Lbl회사주소.Visible = True : txt회사우편.Visible = True : txt회사주소1.Visible = True : txt회사주소2.Visible = True
        End If
    End Sub
    Private Sub chk회사명탐색_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk회사명탐색.CheckedChanged
        ' The checkbox state is written on every change, under section fsched and key Ju회사명탐색 of
        ' the program's ini file.
        mdl1.WriteIni(mdl1.IniFileName, "fsched", "Ju회사명탐색", chk회사명탐색.Checked)
    End Sub
    Private Sub Mnu항목이름변경_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu항목이름변경.Click
        frmJusoname.ShowDialog(Me, "이름")
    End Sub
    Private Sub Mnu항목위치변경_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mnu항목위치변경.Click
        ' Only shows a notice and changes no layout.
        MsgBox("윈도 비스타와 호환문제로 이기능은 일시 정지됩니다.")
    End Sub
    Private Sub Cmb조회그룹_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb조회그룹.SelectedIndexChanged
        Dim iM현위치 As Integer
        ' While this flag is false during form start-up, index changes neither write the ini file
        ' nor query the database.
        If iM폼완전실행이후 Then
            mdl1.WriteIni(mdl1.IniFileName, "fsched", "Ju마지막조회그룹", Cmb조회그룹.SelectedIndex)
            If mdl1.Db_Open_Plag = False Then mdl1.DbOpen()
            ' Apostrophes in the group name are doubled so the name fits inside the quoted SQL
            ' literal, e.g. a'b becomes a''b.
            Dim rs As OleDbDataReader = mdl1.db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Cmb조회그룹.Text, "'", "''") & "'")
            If rs.Read Then
                Cmb조회그룹.Tag = rs("f_코드")
            Else
                ' With no matching category row, the Tag falls back to j0.
                Cmb조회그룹.Tag = "j0"
            End If
            rs.Close()
            GrdJuso조회()
            BonmunClear()
            If GrdJuso.Rows.Count.ToString > 0 Then
                ' GrdSelectChangeStop is true only while the first row is being selected.
                ' BonmunLoad is then called directly to fill the detail panel.
                GrdSelectChangeStop = True : GrdJuso.ClearSelection() : GrdJuso.Rows.Item(0).Selected = True : GrdSelectChangeStop = False : BonmunLoad()
            End If
            ' GetFirstRow returns -1 when no row is selected, so an empty grid shows "0 / 0". With
            ' the first row selected, it shows "1 / total".
            iM현위치 = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
            Lbl건수.Text = "현위치/총건수  :  " & iM현위치 & " / " & GrdJuso.Rows.Count
        End If
    End Sub
    ''' <summary>
    ''' Same reload as a group change, but it does not write the ini file, look up the group code or
    ''' update the count label, and it leaves Cmb조회그룹.Tag as it is.
    ''' </summary>
    Public Sub SUB그룹변경조회()
        GrdJuso조회() : BonmunClear()
        If GrdJuso.Rows.Count.ToString > 0 Then
            GrdSelectChangeStop = True : GrdJuso.ClearSelection() : GrdJuso.Rows.Item(0).Selected = True : GrdSelectChangeStop = False : BonmunLoad()
        End If
    End Sub
    Private Sub BonmunClear()
        ' The group combo is offset by one from the filter combo. Filter index 3 selects group
        ' index 2, while index 0 or -1 (nothing chosen) selects 0.
        If Cmb조회그룹.SelectedIndex <= 0 Then
            cmb그룹.SelectedIndex = 0
        Else
            cmb그룹.SelectedIndex = Cmb조회그룹.SelectedIndex - 1
        End If
        txtiMiD.Text = "" : Lbl입력일.Text = ""
        txt성명.Text = "" : txt직책.Text = "" : txt회사명.Text = "" : txt부서.Text = ""
        txt회사전화.Text = "" : txt자택전화.Text = "" : txt휴대폰.Text = "" : txt팩스.Text = "" : txt홈페이지.Text = "" : txt이메일.Text = ""
        txt생일.Text = "" : txt기념일.Text = "" : chk생일음력.Checked = False : chk기념일음력.Checked = False
        txt회사우편.Text = "" : txt회사주소1.Text = "" : txt회사주소2.Text = ""
        txt자택우편.Text = "" : txt자택주소1.Text = "" : txt자택주소2.Text = ""
        txt사용자1.Text = "" : txt사용자2.Text = "" : txt사용자3.Text = "" : txt사용자4.Text = "" : txt사용자5.Text = "" : txt사용자6.Text = ""
        ' The photo box is emptied and its Tag reset, and the 사진없음 label is shown in its place.
        PBSajin.Image = Nothing : PBSajin.Refresh() : PBSajin.Tag = "" : Lbl사진없음.Text = "사진없음" : Lbl사진없음.Visible = True
        txt메모.Text = "" : txt메모2.Text = "" : Lbl메모이름.Text = "" : lbl일정이름.Text = ""
        GrdiLjung초기화()
        ' The honorific list is emptied and rebuilt on every clear, so it lists only values found
        ' by the query below.
        cmb라벨존칭.Text = "" : cmb라벨존칭.Items.Clear()
        ' Any database error is swallowed. The list stays empty, and the field clearing above is
        ' already done.
        Try
            Using rs As OleDbDataReader = mdl1.db.ExecuteReader("Select distinct f_라벨인쇄존칭 from T_Juso where f_삭제여부 = '0' order by f_라벨인쇄존칭")
                While rs.Read()
                    ' Only distinct values from rows with f_삭제여부 '0' are read, in sorted order.
                    ' Values that trim to empty are skipped.
                    If Trim(rs("f_라벨인쇄존칭")) <> "" Then
                        cmb라벨존칭.Items.Add(rs("f_라벨인쇄존칭"))
                    End If
                End While : rs.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub
End Class
