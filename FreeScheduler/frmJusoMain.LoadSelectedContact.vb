' Fills the contact detail panel from the row selected in the contact grid and lists that
' contact's linked schedule entries. BonmunLoad reads the id from the selected grid row and loads
' the matching T_Juso record into the panel's controls. It also turns the stored group code into a
' name, shows the photo, and walks the T_TaskJuso links to fetch each T_Task row into grdiLjung.
' The group combo's handler does the reverse lookup and keeps the chosen group's code in the
' combo's Tag. Both open the shared database connection first when the open flag is false.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BonmunClear runs first, so an early exit or a missing record leaves the panel as BonmunClear
    ''' left it rather than showing the previous contact.
    ''' </summary>
    Public Sub BonmunLoad()

        Dim stri As String
        ' A single style instance that is shared by every row marked as completed.
        Dim oStyle_완료 As DataGridViewCellStyle

        Dim DR As OleDb.OleDbDataReader
        Dim DR2 As OleDb.OleDbDataReader
        Dim strMemo As String

        ' Link string of the last linked entry added, used to show one row per repeat group.
        Dim Old연결문자 As String
        Dim str홀수줄배경색여부 As String
        Dim Fold As String
        Dim str홀수줄배경색 As String

        BonmunClear()

        ' Mono's grid also raises SelectionChanged while a click has cleared the old selection and
        ' not yet set the new one, so no selected row means nothing to load.
        If CDbl(GrdJuso.Rows.Count.ToString) = 0 Or GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) < 0 Then
            Exit Sub
        End If

        Try
            If Not Db_Open_Plag Then
                Call DbOpen()
            End If

            ' Column 0 of the selected row holds the record id. It is trimmed and kept in txtiMiD
            ' for both the contact query and the link query below.
            txtiMiD.Text = Trim((GrdJuso.Item(0, GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value))

            DR = db.ExecuteReader("Select * from T_Juso where str(f_id) = '" & Str(txtiMiD.Text) & "'")
            If DR.Read = True Then

                ' Resolves the stored group code to its display name, looking only at categories
                ' whose owner is '주소록'. With no match the combo text stays as it was.
                DR2 = db.ExecuteReader("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + DR("f_그룹") + "'")
                If DR2.Read = True Then
                    cmb그룹.Text = DR2("f_이름")
                End If
                DR2.Close()

                ' An empty photo path shows the placeholder label and tooltip and clears Tag so it
                ' holds no path.
                If Trim(DR("f_사진주소")) = "" Then
                    PBSajin.Image = Nothing
                    PBSajin.Refresh()
                    PBSajin.Tag = ""
                    Lbl사진없음.Visible = True
                    Lbl사진없음.Text = "사진없음"
                    ToolTip1.SetToolTip(PBSajin, "설정된 사진이 없습니다.")
                Else
                    ' The ini value "fsd", which is also the default when the key is absent, means
                    ' the photo root is the drive of the program folder. The first three
                    ' characters of the app directory give a root such as "C:\", and the stored
                    ' relative path is appended to it.
                    If ReadIni(IniFileName, "fsched", "str사진드라이브", "fsd") = "fsd" Then
                        stri = Mid(My.Application.Info.DirectoryPath, 1, 3)
                    Else
                        ' Otherwise the configured root is used, with NUL characters stripped from
                        ' the raw ini read.
                        stri = Trim(ReadIni(IniFileName, "fsched", "str사진드라이브", "").Replace(vbNullChar, ""))
                    End If
                    ToolTip1.SetToolTip(PBSajin, stri & DR("f_사진주소"))
                    ' When the file is missing, the label tells the user to check the photo drive
                    ' in the options. Tag still keeps the stored path.
                    If My.Computer.FileSystem.FileExists(stri & DR("f_사진주소")) = True Then
                        PBSajin.Image = Image.FromFile(stri & DR("f_사진주소"))
                        PBSajin.Tag = DR("f_사진주소")
                        Lbl사진없음.Visible = False
                    Else
                        Lbl사진없음.Text = "사진위치틀림" & vbCrLf & vbCrLf & "옵션-사진위치" & vbCrLf & "드라이브확인"
                        PBSajin.Tag = DR("f_사진주소")
                        Lbl사진없음.Visible = True
                    End If
                End If

                ' Dates are stored as yyyyMMdd text. Mid at 3,2 / 5,2 / 7,2 takes yy, MM and dd,
                ' so the label reads "yy.MM.dd / yy.MM.dd".
                Lbl입력일.Text = "입력일/수정일 : " & Mid(DR("f_입력일"), 3, 2) & "." & Mid(DR("f_입력일"), 5, 2) & "." & Mid(DR("f_입력일"), 7, 2) & " / " & Mid(DR("f_수정일"), 3, 2) & "." & Mid(DR("f_수정일"), 5, 2) & "." & Mid(DR("f_수정일"), 7, 2)
                txt성명.Text = DR("f_성명")
                txt직책.Text = DR("f_직책")
                txt회사명.Text = DR("f_회사명")
                txt부서.Text = DR("f_부서")
                txt회사전화.Text = DR("f_회사전화")
                txt자택전화.Text = DR("f_자택전화")
                txt휴대폰.Text = DR("f_휴대폰")
                txt팩스.Text = DR("f_팩스")
                txt홈페이지.Text = DR("f_홈페이지")
                txt이메일.Text = DR("f_이메일")
                ' A value shorter than 7 characters shows blank. Anything longer is reformatted as
                ' yyyy.MM.dd from its first eight characters.
                If Len(DR("f_생일")) < 7 Then
                    txt생일.Text = ""
                Else
                    txt생일.Text = Mid(DR("f_생일"), 1, 4) & "." & Mid(DR("f_생일"), 5, 2) & "." & Mid(DR("f_생일"), 7, 2)
                End If

                If Len(DR("f_기념일")) < 7 Then
                    txt기념일.Text = ""
                Else
                    txt기념일.Text = Mid(DR("f_기념일"), 1, 4) & "." & Mid(DR("f_기념일"), 5, 2) & "." & Mid(DR("f_기념일"), 7, 2)
                End If
                ' Only the exact flag "1", after trimming, checks the lunar box.
                chk생일음력.Checked = IIf(Trim(DR("f_생일음력")) = "1", True, False)
                chk기념일음력.Checked = IIf(Trim(DR("f_기념일음력")) = "1", True, False)
                ' The button turns HotPink when the record has a value in its first link field and
                ' otherwise takes the close button's color. The next block does the same for the
                ' second link field.
                If Trim(DR("f_특기연결1").ToString()) = "" Then
                    btn생일등록.BackColor = btnClose.BackColor
                Else
                    btn생일등록.BackColor = Color.HotPink
                End If
                If Trim(DR("f_특기연결2").ToString()) = "" Then
                    btn기념일등록.BackColor = btnClose.BackColor
                Else
                    btn기념일등록.BackColor = Color.HotPink
                End If

                If Trim(DR("f_라벨인쇄회사")) = "1" Then
                    rbtn라벨회사.Checked = True
                Else
                    rbtn라벨자택.Checked = True
                End If
                ' While chk고정 is checked, the company/home address choice is left untouched, so it
                ' carries over from one contact to the next.
                If chk고정.Checked = False Then
                    If Trim(DR("f_주소전환회사")) = "1" Then
                        rbtn회사주소.Checked = True
                    Else
                        rbtn자택주소.Checked = True
                    End If
                End If

                cmb라벨존칭.Text = DR("f_라벨인쇄존칭")
                Fold = DR("f_라벨인쇄존칭")
                txt회사우편.Text = DR("f_회사우편")
                txt회사주소1.Text = DR("f_회사주소1")
                txt회사주소2.Text = DR("f_회사주소2")
                txt자택우편.Text = DR("f_자택우편")
                txt자택주소1.Text = DR("f_자택주소1")
                txt자택주소2.Text = DR("f_자택주소2")
                txt사용자1.Text = DR("f_사용자1")
                txt사용자2.Text = DR("f_사용자2")
                txt사용자3.Text = DR("f_사용자3")
                txt사용자4.Text = DR("f_사용자4")
                txt사용자5.Text = DR("f_사용자5")
                txt사용자6.Text = DR("f_사용자6")
                txt메모.Text = DR("f_메모")
                ' The same memo text fills both memo boxes.
                txt메모2.Text = DR("f_메모")
                Lbl메모이름.Text = Lbl성명.Text & " : " & txt성명.Text

                lbl일정이름.Text = Lbl성명.Text & " : " & txt성명.Text
            End If

            DR.Close()

            ' These defaults leave alternate-row coloring off when T_Option has no row.
            Old연결문자 = ""
            str홀수줄배경색 = "0"
            str홀수줄배경색여부 = "0"
            DR2 = db.ExecuteReader2("Select f_홀수줄배경색,f_홀수줄배경색여부 from T_Option")
            If DR2.Read = True Then
                str홀수줄배경색여부 = Trim(DR2("f_홀수줄배경색여부"))
                str홀수줄배경색 = Trim(DR2("f_홀수줄배경색"))
            End If
            DR2.Close()

            oStyle_완료 = New DataGridViewCellStyle

            DR = db.ExecuteReader("Select * from T_TaskJuso where str(f_주소록코드) = '" & Str(txtiMiD.Text) & "' and f_구분 = '일정'")
            Do Until DR.Read = False
                If Trim(str홀수줄배경색여부) = "1" Then
                    ' The option stores the color as an integer ARGB value. Because it is set
                    ' inside the loop, it only takes effect when the contact has at least one link
                    ' row.
                    grdiLjung.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CInt(str홀수줄배경색))
                Else
                    grdiLjung.AlternatingRowsDefaultCellStyle.BackColor = grdiLjung.BackgroundColor
                End If

                ' When unchecked, every linked entry gets a row. When checked, an entry with an
                ' empty link string always gets a row, but an entry whose link string equals the
                ' last one added is skipped, so consecutive repeats sharing a link show once.
                If chk반복일정하나만.Checked = False Then
                    ' Fetches the linked task by id, excluding rows whose deletion flag is not
                    ' '0'. Only the first row read is used.
                    DR2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(DR("f_일정코드")) & "' and f_삭제여부 = '0' order by f_년월일 DESC, f_시분초")
                    If DR2.Read = True Then
                        If chk일정내용한줄표시.Checked = True Then
                            ' In one-line mode, CR and LF each become a space so the memo fits on
                            ' a single grid line.
                            strMemo = Replace(DR2("f_일정내용"), Chr(13), " ")
                            strMemo = Replace(strMemo, Chr(10), " ")
                            grdiLjung.Rows.Add(DR2("f_id"), Mid(DR2("f_년월일"), 1, 4) & "." & Mid(DR2("f_년월일"), 5, 2) & "." & Mid(DR2("f_년월일"), 7, 2), strMemo, DR2("f_연결문자"))
                        Else
                            strMemo = DR2("f_일정내용")
                            grdiLjung.Rows.Add(DR2("f_id"), Mid(DR2("f_년월일"), 1, 4) & "." & Mid(DR2("f_년월일"), 5, 2) & "." & Mid(DR2("f_년월일"), 7, 2), strMemo, DR2("f_연결문자"))
                        End If

                        ' Any completion value other than "0" counts as done and gets the
                        ' strikeout style.
                        If Trim(DR2("f_완료")) <> "0" Then
                            oStyle_완료.Font = New Font(grdiLjung.Font, FontStyle.Strikeout)
                            grdiLjung.Rows.Item(grdiLjung.Rows.Count - 1).DefaultCellStyle = oStyle_완료
                        End If
                    End If

                    DR2.Close()
                Else
                    DR2 = db.ExecuteReader("Select f_id, f_년월일, f_일정내용, f_연결문자, f_완료 from T_Task where str(f_id) = '" & Str(DR("f_일정코드")) & "' and f_삭제여부 = '0' order by f_연결문자 desc, f_년월일 desc, f_시분초")
                    If DR2.Read = True Then
                        If chk일정내용한줄표시.Checked = True Then
                            If Trim(DR2("f_연결문자")) = "" Then
                                strMemo = Replace(DR2("f_일정내용"), Chr(13), " ")
                                strMemo = Replace(strMemo, Chr(10), " ")
                                grdiLjung.Rows.Add(DR2("f_id"), Mid(DR2("f_년월일"), 1, 4) & "." & Mid(DR2("f_년월일"), 5, 2) & "." & Mid(DR2("f_년월일"), 7, 2), strMemo, DR2("f_연결문자"))
                            Else
                                If Trim(DR2("f_연결문자")) <> Old연결문자 Then
                                    Old연결문자 = Trim(DR2("f_연결문자"))
                                    strMemo = Replace(DR2("f_일정내용"), Chr(13), " ")
                                    strMemo = Replace(strMemo, Chr(10), " ")
                                    grdiLjung.Rows.Add(DR2("f_id"), Mid(DR2("f_년월일"), 1, 4) & "." & Mid(DR2("f_년월일"), 5, 2) & "." & Mid(DR2("f_년월일"), 7, 2), strMemo, DR2("f_연결문자"))
                                End If
                            End If
                        Else
                            If Trim(DR2("f_연결문자")) = "" Then
                                strMemo = DR2("f_일정내용")
                                grdiLjung.Rows.Add(DR2("f_id"), Mid(DR2("f_년월일"), 1, 4) & "." & Mid(DR2("f_년월일"), 5, 2) & "." & Mid(DR2("f_년월일"), 7, 2), strMemo, DR2("f_연결문자"))
                            Else
                                If Trim(DR2("f_연결문자")) <> Old연결문자 Then
                                    Old연결문자 = Trim(DR2("f_연결문자"))
                                    strMemo = DR2("f_일정내용")
                                    grdiLjung.Rows.Add(DR2("f_id"), Mid(DR2("f_년월일"), 1, 4) & "." & Mid(DR2("f_년월일"), 5, 2) & "." & Mid(DR2("f_년월일"), 7, 2), strMemo, DR2("f_연결문자"))
                                End If
                            End If
                        End If
                        If Trim(DR2("f_완료")) <> "0" Then
                            oStyle_완료.Font = New Font(grdiLjung.Font, FontStyle.Strikeout)
                            grdiLjung.Rows.Item(grdiLjung.Rows.Count - 1).DefaultCellStyle = oStyle_완료
                        End If
                    End If

                    DR2.Close()
                End If

            Loop

            DR.Close()

            If chk일정내용한줄표시.Checked = True Then
                ' One-line mode turns wrapping off. Otherwise the memo column wraps and rows grow
                ' to fit the full text.
                grdiLjung.Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.False
            Else
                grdiLjung.Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.True
                grdiLjung.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            End If

            Try
                Dim SortColumn As DataGridViewColumn
                Dim SortOrder As System.ComponentModel.ListSortDirection

                ' Column 1 holds fixed-width yyyy.MM.dd text, so a descending text sort puts the
                ' newest entries first. A sort error is ignored and the rows stay in load order.
                SortColumn = grdiLjung.Columns(1)
                SortOrder = System.ComponentModel.ListSortDirection.Descending
                grdiLjung.Sort(SortColumn, SortOrder)
            Catch ex As Exception

            End Try
        Catch ex As Exception
            ' Any failure while loading ends here with a message box titled with the form caption.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Maps the chosen group name back to its code in Tag, doubling quotes for the SQL literal.
    ''' When no category matches, Tag falls back to "j0".
    ''' </summary>
    Private Sub cmb그룹_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb그룹.SelectedIndexChanged

        Dim DR As OleDb.OleDbDataReader

        If Not Db_Open_Plag Then
            Call DbOpen()
        End If

        DR = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(cmb그룹.Text, "'", "''") & "'")
        If DR.Read = True Then
            cmb그룹.Tag = DR("f_코드")
        Else
            cmb그룹.Tag = "j0"
        End If
        DR.Close()

    End Sub

    Private Sub Mnu주소록명변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu주소록명변경.Click
        ' Opens the category dialog modally over this form, passing the mode string "주소록추가".
        frmCategori.ShowDialog(Me, "주소록추가")
    End Sub

End Class
