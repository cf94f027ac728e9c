' Event handlers for the address-book main form: checking date text boxes, showing the grid
' position, moving selected entries to the trash, remembering the search field, filling the
' toolbar column menu, and adding or removing a contact photo. Every database call first opens the
' connection through DbOpen when Db_Open_Plag is False, then uses the shared db object.
' GrdSelectChangeStop is shared with the grid's SelectionChanged handler. While it is set,
' selections made by code skip the detail reload, so the caller must run BonmunLoad itself.
Imports System.Data.OleDb

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks a birthday or anniversary box when it loses focus. Empty text is accepted. Anything
    ''' else must be exactly 10 characters in yyyy.MM.dd form. On a failed check a message is shown,
    ''' focus returns to the box and the text is left unchanged.
    ''' </summary>
    Private Sub txt생일_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt생일.LostFocus, txt기념일.LostFocus
        Dim txt As TextBox
        txt = sender
        Dim s2 As String

        ' The trimmed text is written back so surrounding spaces do not count against the
        ' 10-character length.
        txt.Text = Trim(txt.Text)

        If Len(txt.Text) = 0 Then
            Exit Sub
        End If

        If Len(txt.Text) <> 10 Then
            MsgBox("날자 입력형태가 잘못 되었습니다." + vbCrLf + vbCrLf + "다음과 같은 형태로 입력해 주세요." + vbCrLf + vbCrLf + "2004.02.09  (중간자 . 은 자동입력됨)" + vbCrLf + vbCrLf + "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        ' Val reads only leading digits, so a year part such as "20a4" becomes 20 and fails the
        ' 1000–5000 range.
        If Val(Mid(txt.Text, 1, 4)) < 1000 Or Val(Mid(txt.Text, 1, 4)) > 5000 Then
            MsgBox("유효한 년도가 아닙니다." + vbCrLf + vbCrLf + "다음과 같은 형태로 입력해 주세요." + vbCrLf + vbCrLf + "2004.02.09  (중간자 . 은 자동입력됨)" + vbCrLf + vbCrLf + "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If
        If Mid(txt.Text, 5, 1) <> "." Then
            MsgBox("날자 입력형태가 잘못 되었습니다." + vbCrLf + vbCrLf + "다음과 같은 형태로 입력해 주세요." + vbCrLf + vbCrLf + "2004.02.09  (중간자 . 은 자동입력됨)" + vbCrLf + vbCrLf + "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If


        If Val(Mid(txt.Text, 6, 2)) < 1 Or Val(Mid(txt.Text, 6, 2)) > 12 Then
            MsgBox("유효한 월이 아닙니다." + vbCrLf + vbCrLf + "다음과 같은 형태로 입력해 주세요." + vbCrLf + vbCrLf + "2004.02.09  (중간자 . 은 자동입력됨)" + vbCrLf + vbCrLf + "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        If Mid(txt.Text, 8, 1) <> "." Then
            MsgBox("날자 입력형태가 잘못 되었습니다." + vbCrLf + vbCrLf + "다음과 같은 형태로 입력해 주세요." + vbCrLf + vbCrLf + "2004.02.09  (중간자 . 은 자동입력됨)" + vbCrLf + vbCrLf + "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If

        If Val(Mid(txt.Text, 9, 2)) < 1 Or Val(Mid(txt.Text, 9, 2)) > 31 Then
            MsgBox("유효한 일자가 아닙니다." + vbCrLf + vbCrLf + "다음과 같은 형태로 입력해 주세요." + vbCrLf + vbCrLf + "2004.02.09  (중간자 . 은 자동입력됨)" + vbCrLf + vbCrLf + "입력을 원하지 않으면 날자를 지우고 공백으로 남겨두세요.")
            txt.Focus()
            Exit Sub
        End If
        ' Rebuilds the text as a month/day/year date literal, e.g. "2004.02.09" becomes
        ' "#02/09/2004#". IsDate then rejects days past the end of the month, such as
        ' "2004.02.30", which passed the 1–31 range check.
        s2 = "#" + Mid(txt.Text, 6, 2) + "/" + Mid(txt.Text, 9, 2) + "/" + Mid(txt.Text, 1, 4) + "#"
        If IsDate(s2) = False Then
            MsgBox("입력한 날짜는 유효한 날짜가아닙니다.")
            txt.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' A selection change reloads the detail panel unless column reordering or a selection made by
    ''' code is in progress.
    ''' </summary>
    Private Sub GrdJuso_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdJuso.SelectionChanged
        If iMJuso칼럼순서조정 Then
            Exit Sub
        End If
        If GrdSelectChangeStop Then Exit Sub

        Call BonmunLoad()

        Dim ln현위치 As Integer
        ' GetFirstRow is zero-based, so 1 is added for display; with nothing selected it returns
        ' -1 and the label shows 0.
        ln현위치 = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
        Lbl건수.Text = "현위치/총건수  :  " & ln현위치 & " / " & GrdJuso.Rows.Count
    End Sub

    ''' <summary>
    ''' Soft-deletes every selected row after a Yes/No confirmation. Each row is stamped with a
    ''' deletion time rather than removed. The grid is then requeried and a row near the old
    ''' position is selected again.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim fc, lc As Integer
        Dim intSelectRow() As Integer
        Dim i, ii, iii As Short
        Dim ln행선택갯수 As Integer
        Dim msRe As MsgBoxResult
        Dim s문자열 As String
        Dim s제거검사문자열 As String
        Dim n레코드수 As Integer
        Dim msql As String

        Try
            ln행선택갯수 = GrdJuso.Rows.GetRowCount(DataGridViewElementStates.Selected)
            fc = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) '아무거나 몇개 선택후 처음 선택된 행
            lc = GrdJuso.Rows.GetLastRow(DataGridViewElementStates.Selected) ' 아무거나 몇개 선택후 마지막 선택된 항목의 값임 - 글이 아니라 행번호
            ReDim intSelectRow(1)
            ' The array is sized to the number of selected rows; the first ReDim is overwritten at
            ' once.
            ReDim intSelectRow(ln행선택갯수 - 1)

            i = 0
            ii = 0
            iii = -1

            ' Runs once per selected row. GetNextRow starting from -1 walks selected rows in
            ' ascending index order, so the array is sorted whatever order the user clicked in.
            ' For example, with rows 7, 2 and 5 selected it holds 2, 5, 7.
            For i = fc To fc + ln행선택갯수 - 1
                If ii = -1 Then Exit For
                iii = GrdJuso.Rows.GetNextRow(iii, DataGridViewElementStates.Selected)
                intSelectRow(ii) = iii
                ii = ii + 1
            Next

            If ln행선택갯수 > 0 Then
                s문자열 = "선택하신 " & ln행선택갯수 & "개의 항목을 휴지통에 버리겠습니까?"

                msRe = MsgBox(s문자열, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                If msRe = MsgBoxResult.Yes Then
                    If Db_Open_Plag = False Then
                        Call DbOpen()
                    End If

                    ' Column 0 of each selected row holds the record id used in the WHERE clause.
                    For i = 0 To ln행선택갯수 - 1
                        s제거검사문자열 = Trim(GrdJuso.Item(0, intSelectRow(i)).Value)
                        ' The deletion mark is the current time as a 14-digit yyyyMMddHHmmss
                        ' string built from the zero-padded hour, minute and second. Rows are
                        ' matched by comparing the id as text on both sides.
                        s문자열 = "Update T_Juso set f_삭제여부 = '" & Format(Now.Date, "yyyyMMdd") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00") & "'where str(f_id) = '" & Str(s제거검사문자열) & "'"

                        n레코드수 = db.ExecuteNonQuery(s문자열)
                    Next
                    ' The detail panel is cleared before the requery so it does not keep showing a
                    ' deleted entry.
                    Call BonmunClear()

                    Call GrdJuso조회()

                    If GrdJuso.Rows.Count.ToString > 0 Then
                        ' The flag stops ClearSelection and the Selected assignment below from
                        ' each firing BonmunLoad; it is called once afterwards instead.
                        GrdSelectChangeStop = True
                        GrdJuso.ClearSelection()
                        ' fc is the zero-based index of the first deleted row, so the row just
                        ' above it is reselected. If that was row 0, it is raised to 1 so index 0
                        ' is used. For example, deleting from index 3 selects index 2, and the
                        ' label then shows fc, 3, as its one-based position.
                        If fc = 0 Then fc = fc + 1
                        GrdJuso.Rows(fc - 1).Selected = True
                        GrdSelectChangeStop = False
                        If GrdJuso.Rows(fc - 1).Displayed = False Then
                            GrdJuso.FirstDisplayedScrollingRowIndex = fc - 1
                        End If
                        Call BonmunLoad()
                        Lbl건수.Text = "현위치/총건수  :  " & fc & " / " & GrdJuso.Rows.Count
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    Private Sub cmb검색_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb검색.SelectedIndexChanged
        ' Only saved once the form has fully started, so setting the combo during load does not
        ' overwrite the stored choice.
        If iM폼완전실행이후 Then
            WriteIni(IniFileName, "fsched", "Ju마지막검색항목", cmb검색.SelectedIndex)
        End If
    End Sub

#Region "리본메뉴출력표시"

    ''' <summary>
    ''' Fills the column menu. Captions come from the T_JusoName row whose f_구분 is '이름'. Check marks
    ''' come from the T_Columnwv rows '주소록1', with 13 flags, and '주소록2', with 12 flags.
    ''' </summary>
    Private Sub TSMenu1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMenu1.Click
        If Db_Open_Plag = False Then
            Call DbOpen()
        End If
        Dim DR As OleDbDataReader
        DR = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")

        If DR.Read Then
            Mnu성명.Text = DR("f_성명")
            Mnu휴대폰.Text = DR("f_휴대폰")

            Mnu회사명.Text = DR("f_회사명")
            Mnu그룹.Text = DR("f_그룹")
            Mnu직책.Text = DR("f_직책")
            Mnu부서.Text = DR("f_부서")
            Mnu회사전화.Text = DR("f_회사전화")
            Mnu자택전화.Text = DR("f_자택전화")

            Mnu팩스.Text = DR("f_팩스")
            Mnu홈페이지.Text = DR("f_홈페이지")
            Mnu이메일.Text = DR("f_이메일")
            Mnu생일.Text = DR("f_생일")
            Mnu기념일.Text = DR("f_기념일")


            Mnu회사우편.Text = DR("f_회사우편")
            Mnu회사주소1.Text = DR("f_회사주소")
            ' Both address menu items share one caption field, so "2" is appended to tell the
            ' second item apart.
            Mnu회사주소2.Text = DR("f_회사주소") & "2"
            Mnu자택우편.Text = DR("f_자택우편")
            Mnu자택주소1.Text = DR("f_자택주소")
            Mnu자택주소2.Text = DR("f_자택주소") & "2"


            Mnu사용자1.Text = DR("f_사용자1")
            Mnu사용자2.Text = DR("f_사용자2")
            Mnu사용자3.Text = DR("f_사용자3")
            Mnu사용자4.Text = DR("f_사용자4")
            Mnu사용자5.Text = DR("f_사용자5")
            Mnu사용자6.Text = DR("f_사용자6")

        End If
        DR.Close()

        DR = db.ExecuteReader("Select * from T_Columnwv where f_name = '주소록1' or f_name = '주소록2'")

        ' Rows are matched by name, so their order in the result does not matter; a missing row
        ' leaves its items' check marks unchanged.
        Do While DR.Read

            If DR("f_name") = "주소록1" Then
                ' Only a trimmed value of "1" counts as checked; any other value clears the check.
                Mnu성명.Checked = IIf(Trim(DR("f_col1v")) = "1", True, False)
                Mnu휴대폰.Checked = IIf(Trim(DR("f_col2v")) = "1", True, False)
                Mnu회사명.Checked = IIf(Trim(DR("f_col3v")) = "1", True, False)
                Mnu그룹.Checked = IIf(Trim(DR("f_col4v")) = "1", True, False)
                Mnu직책.Checked = IIf(Trim(DR("f_col5v")) = "1", True, False)
                Mnu부서.Checked = IIf(Trim(DR("f_col6v")) = "1", True, False)
                Mnu회사전화.Checked = IIf(Trim(DR("f_col7v")) = "1", True, False)
                Mnu자택전화.Checked = IIf(Trim(DR("f_col8v")) = "1", True, False)
                Mnu팩스.Checked = IIf(Trim(DR("f_col9v")) = "1", True, False)
                Mnu홈페이지.Checked = IIf(Trim(DR("f_col10v")) = "1", True, False)
                Mnu이메일.Checked = IIf(Trim(DR("f_col11v")) = "1", True, False)
                Mnu생일.Checked = IIf(Trim(DR("f_col12v")) = "1", True, False)
                Mnu기념일.Checked = IIf(Trim(DR("f_col13v")) = "1", True, False)
            ElseIf DR("f_name") = "주소록2" Then
                Mnu회사우편.Checked = IIf(Trim(DR("f_col1v")) = "1", True, False)
                Mnu회사주소1.Checked = IIf(Trim(DR("f_col2v")) = "1", True, False)
                Mnu회사주소2.Checked = IIf(Trim(DR("f_col3v")) = "1", True, False)
                Mnu자택우편.Checked = IIf(Trim(DR("f_col4v")) = "1", True, False)
                Mnu자택주소1.Checked = IIf(Trim(DR("f_col5v")) = "1", True, False)
                Mnu자택주소2.Checked = IIf(Trim(DR("f_col6v")) = "1", True, False)
                Mnu사용자1.Checked = IIf(Trim(DR("f_col7v")) = "1", True, False)
                Mnu사용자2.Checked = IIf(Trim(DR("f_col8v")) = "1", True, False)
                Mnu사용자3.Checked = IIf(Trim(DR("f_col9v")) = "1", True, False)
                Mnu사용자4.Checked = IIf(Trim(DR("f_col10v")) = "1", True, False)
                Mnu사용자5.Checked = IIf(Trim(DR("f_col11v")) = "1", True, False)
                Mnu사용자6.Checked = IIf(Trim(DR("f_col12v")) = "1", True, False)

            End If

        Loop
        DR.Close()

    End Sub

    Private Sub Mnu주소록옵션_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mnu주소록옵션.Click
        frmJusoOption.ShowDialog()
    End Sub

    ''' <summary>
    ''' Lets the user pick a photo, but only from the drive set in the address-book options.
    ''' </summary>
    Private Sub btn사진추가_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn사진추가.Click
        Dim s시작파일 As String
        Dim sSajinDr As String = ""

        ' The value "fsd" means the drive of the application folder: its first three characters,
        ' such as "C:\". Otherwise the stored drive is used with null characters stripped.
        If ReadIni(IniFileName, "fsched", "str사진드라이브", "") = "fsd" Then
            sSajinDr = Mid(My.Application.Info.DirectoryPath, 1, 3)
        Else
            sSajinDr = Trim(ReadIni(IniFileName, "fsched", "str사진드라이브", "").Replace(vbNullChar, ""))
        End If

        Try
            ' Opens in the last photo folder, or in the application folder when none is stored or
            ' reading it fails.
            s시작파일 = IIf(ReadIni(IniFileName, "fsched", "str사진마지막폴더", "").Replace(vbNullChar, "") = "", My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "str사진마지막폴더", "").Replace(vbNullChar, ""))
        Catch ex As Exception
            s시작파일 = My.Application.Info.DirectoryPath
        End Try

        With OFDial
            .Reset()
            .InitialDirectory = s시작파일
            .AddExtension = False
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ""
            .DereferenceLinks = True
            .Filter = "그림파일(jpg,bmp,gif)|*.jpg;*.bmp;*.gif"
            .Multiselect = False
            .RestoreDirectory = True
            .ShowReadOnly = False
            .Title = "주소록옵션에 설정된 " & sSajinDr & "드라이브에 있는 파일만 선택 가능."
            .ValidateNames = True
        End With

        If OFDial.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Compares the first three characters of the chosen path with the configured drive
            ' string and rejects files elsewhere.
            If sSajinDr <> Strings.Left(OFDial.FileName, 3) Then
                MsgBox("주소록 옵션에서 설정한 [사진파일 드라이브 위치]와 일치하지 않습니다." + vbCrLf + vbCrLf + "오랜기간의 유지관리를 위해 사진파일이 위치하는 드라이브를 통일해 저장하고자 합니다." + vbCrLf + vbCrLf + "[매뉴]-[주소록 옵션]에서 설정한 드라이브와 동일한 위치에 있는 사진을 선택해 주십시오.")
                Exit Sub
            End If

            ' The previous image is disposed only after the new one is shown, which releases its
            ' resources and any file lock Image.FromFile holds.
            Dim imgOld As Image = PBSajin.Image
            PBSajin.Image = Image.FromFile(OFDial.FileName)
            If imgOld IsNot Nothing Then imgOld.Dispose()
            ' Tag keeps the path without its first three characters, e.g. "D:\pics\a.jpg" becomes
            ' "pics\a.jpg", so the drive is taken from the options.
            PBSajin.Tag = Strings.Right(OFDial.FileName, Len(OFDial.FileName) - 3)
            Lbl사진없음.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Removes the photo from the form. An empty Tag marks the entry as having no photo.
    ''' </summary>
    Private Sub btn사진삭제_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn사진삭제.Click
        Dim imgOld As Image = PBSajin.Image
        PBSajin.Image = Nothing
        If imgOld IsNot Nothing Then imgOld.Dispose()
        PBSajin.Refresh()
        PBSajin.Tag = ""
        Lbl사진없음.Visible = True
        Lbl사진없음.Text = "사진없음"

    End Sub

#End Region

End Class
