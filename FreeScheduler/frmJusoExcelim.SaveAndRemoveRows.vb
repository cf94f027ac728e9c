' Maps the columns of a grid of loaded Excel data to address-book fields, then inserts each grid
' row into T_Juso. Each combo box Cmb0 to Cmb26 is tied by its Tag to one grid column. Picking an
' item renames that column. The save handler uses those column names to skip unmapped columns and
' reject duplicates, then reads each combo's SelectedIndex to decide which field a cell fills.
' Group names become codes through T_Categori, with the default group combo as a fallback, and
' dates are normalised to yyyymmdd.
Imports System.Data.OleDb

Partial Public Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All 27 combos share this handler. The combo's Tag holds the grid column index, and the
    ''' chosen item's text becomes that column's Name. btn저장_Click relies on these names: "선택안함"
    ''' marks a column to ignore, and two equal names block the save.
    ''' </summary>
    Private Sub Cmb0_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Cmb1.SelectedIndexChanged, Cmb2.SelectedIndexChanged, Cmb3.SelectedIndexChanged, Cmb4.SelectedIndexChanged, Cmb5.SelectedIndexChanged, Cmb6.SelectedIndexChanged, Cmb7.SelectedIndexChanged, Cmb8.SelectedIndexChanged, Cmb9.SelectedIndexChanged, Cmb10.SelectedIndexChanged, Cmb11.SelectedIndexChanged, Cmb12.SelectedIndexChanged, Cmb13.SelectedIndexChanged, Cmb14.SelectedIndexChanged, Cmb15.SelectedIndexChanged, Cmb16.SelectedIndexChanged, Cmb17.SelectedIndexChanged, Cmb18.SelectedIndexChanged, Cmb19.SelectedIndexChanged, Cmb20.SelectedIndexChanged, Cmb21.SelectedIndexChanged, Cmb22.SelectedIndexChanged, Cmb23.SelectedIndexChanged, Cmb24.SelectedIndexChanged, Cmb25.SelectedIndexChanged, Cmb0.SelectedIndexChanged, Cmb26.SelectedIndexChanged
        Dim 선택Cmb As ComboBox = CType(sender, ComboBox)
        ' The Tag must hold a whole number that fits a Short, or this conversion throws.
        Dim 열번호 As Short = CShort(선택Cmb.Tag)
        GrdJuso.Columns(열번호).Name = 선택Cmb.Text
    End Sub

    ''' <summary>
    ''' Confirms with the user, validates the column mapping, then builds and runs one INSERT per
    ''' grid row. The field variables are declared once, outside the row loop. A field that no
    ''' column feeds keeps its empty start value, and the others hold whatever the last cell read
    ''' put there.
    ''' </summary>
    Private Sub btn저장_Click(sender As Object, e As System.EventArgs) Handles btn저장.Click

        Dim 찾은Cmb As ComboBox '콤보를 찾아서 이름을 읽고

        Dim Grp_Code As String = "" '그룹코드
        Dim JUSO_NAME As String = "" '성명
        Dim JUSO_HP As String = "" '휴대폰
        Dim JUSO_JIK As String = "" '직책
        Dim JUSO_COMPANY As String = "" '회사명
        Dim JUSO_BUSEO As String = "" '부서명
        Dim JUSO_COMTEL As String = "" '회사전화
        Dim JUSO_HOMETEL As String = "" '자택전화
        Dim JUSO_FAX As String = "" '팩스
        Dim JUSO_EMAIL As String = "" 'email
        Dim JUSO_HOMEPAGE As String = "" '홈페이지
        Dim JUSO_BIRTH As String = "" '생일
        Dim JUSO_BRIDAY As String = "" '기념일
        Dim JUSO_COMZIP As String = "" '회사우편
        Dim JUSO_COMADDR1 As String = "" '회사주소1
        Dim JUSO_COMADDR2 As String = "" '희사주소2
        Dim JUSO_HOMEZIP As String = "" '집우편
        Dim JUSO_HOMEADDR1 As String = "" '자택주소1
        Dim JUSO_HOMEADDR2 As String = "" '자택주소2
        Dim JUSO_BIGO As String = "" '메모
        Dim R_Label As String = "" '라벨인쇄

        Dim JUSO_MODIFIDATE As String = ""   '수정일
        Dim JUSO_REGDATE As String = "" '엑셀 등록일
        Dim JUSO_User1 As String = ""
        Dim JUSO_User2 As String = ""
        Dim JUSO_User3 As String = ""
        Dim JUSO_User4 As String = ""
        Dim JUSO_User5 As String = ""
        Dim JUSO_User6 As String = ""
        Dim JusoList As String
        Dim Ijuso1 As Integer
        Dim Result As MsgBoxResult
        Dim msg1 As String
        Dim rdr As OleDbDataReader
        msg1 = "필요없는 제목 등은 항목 제거 후 저장하세요." & vbCrLf & vbCrLf & "불러온 엑셀자료를 데이타베이스에 저장하시겠습니까?"
        ' Answering No leaves without touching the database.
        Result = MsgBox(msg1, MsgBoxStyle.YesNo + MsgBoxStyle.[Question], "삭제")
        If Result = MsgBoxResult.No Then
            Return
        End If

        ' An empty grid stops here, before the duplicate check or any database work.
        If Me.GrdJuso.Rows.Count < 1 Then '로딩한 자료가 없으면,
            MsgBox("저장할 자료가 없습니다.")
            Exit Sub
        End If

        Dim Ixii, CmbIdx, Iy As Short
        ' Every ordered pair of the 27 columns is compared, so each pair is seen twice. A column
        ' against itself, or any column named "선택안함", jumps to ii01, which acts as a continue. For
        ' example, if Cmb2 and Cmb5 pick the same item, columns 2 and 5 share a Name and the save
        ' stops before any row is written.
        For Ixii = 0 To 26
            For CmbIdx = 0 To 26
                '선택안함은 판정하지 말것 //같은것은 판정하지 말것
                If Ixii = CmbIdx Or Me.GrdJuso.Columns.Item(Ixii).Name = "선택안함" Or Me.GrdJuso.Columns.Item(CmbIdx).Name = "선택안함" Then
                    GoTo ii01
                Else '같은게 있으면 판정한다 
                    If Me.GrdJuso.Columns.Item(Ixii).Name = Me.GrdJuso.Columns.Item(CmbIdx).Name Then
                        MsgBox(Me.GrdJuso.Columns.Item(Ixii).Name & "이(가) 두번 선택되었습니다." & vbCrLf & vbCrLf & "하나만 선택하세요.")
                        Exit Sub
                    End If
                End If
ii01:
            Next
        Next

        ' The connection is opened once, before the row loop, and only when Db_Open_Plag is False.
        If (Db_Open_Plag = False) Then
            DbOpen()
        End If

        '각각 행별 저장
        For Iy = 0 To GrdJuso.Rows.Count - 1 '지정행
            '컬럼별
            For Ixii = 0 To 26

                ' Unmapped columns are skipped by name. For the rest, the combo with the same Tag
                ' is found, and its SelectedIndex, not its text, chooses the target field. cmbFind
                ' returns Nothing when no combo carries that Tag.
                If Me.GrdJuso.Columns.Item(Ixii).Name <> "선택안함" Then

                    찾은Cmb = cmbFind(Ixii)
                    ' Index 1 is the group, 2 to 26 are plain text or date fields, and 27 is the
                    ' registration date. Any other index assigns nothing for that cell.
                    Select Case 찾은Cmb.SelectedIndex
                        Case "1"
                            ' An empty group cell jumps to Ali01, the continue point of the column
                            ' loop, so Grp_Code stays empty and the default group is looked up
                            ' after the loop.
                            Grp_Code = Trim(GrdJuso.Item(Ixii, Iy).Value)
                            If Grp_Code = "" Then GoTo Ali01
                            ' Only categories whose f_소속 is '주소록' are searched. The first match's
                            ' f_코드 replaces the name, and an unknown name leaves Grp_Code empty,
                            ' which also leads to the default group.
                            rdr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & SqlText(Grp_Code) & "'")
                            If rdr.Read Then
                                Grp_Code = rdr.Item("f_코드")
                            Else
                                Grp_Code = ""
                            End If
                            rdr.Close()
                        Case 2
                            JUSO_NAME = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 3
                            JUSO_JIK = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 4
                            JUSO_COMPANY = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 5
                            JUSO_BUSEO = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 6
                            JUSO_COMTEL = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 7
                            JUSO_HOMETEL = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 8
                            JUSO_HP = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 9
                            JUSO_FAX = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 10
                            JUSO_HOMEPAGE = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 11
                            JUSO_EMAIL = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 12
                            ' A date cell is accepted only when its trimmed text is exactly 10
                            ' characters, with numeric parts at positions 1-4, 6-7 and 9-10.
                            ' Characters 5 and 8 may be any separator. The parts then compare as
                            ' numbers: year 1000 to 9999, month 1 to 12, and day 1 to 31 whatever
                            ' the month. A kept value joins the parts as yyyymmdd, while
                            ' "2000-13-01" fails the month test and becomes "".
                            If Len(Trim(GrdJuso.Item(Ixii, Iy).Value)) = 10 AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2)) Then
                                If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) > 9999 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) < 1000 Then
                                    JUSO_BIRTH = ""
                                Else
                                    If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) > 12 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) < 1 Then
                                        JUSO_BIRTH = ""
                                    Else
                                        If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2) > 31 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2) < 1 Then
                                            JUSO_BIRTH = ""
                                        Else
                                            JUSO_BIRTH = Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) & Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) & Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2)
                                        End If
                                    End If
                                End If
                            Else
                                JUSO_BIRTH = ""
                            End If
                        Case 13
                            ' Same check and yyyymmdd form as the birthday case, stored as the
                            ' anniversary.
                            If Len(Trim(GrdJuso.Item(Ixii, Iy).Value)) = 10 AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2)) Then
                                If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) > 9999 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) < 1000 Then
                                    JUSO_BRIDAY = ""
                                Else
                                    If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) > 12 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) < 1 Then
                                        JUSO_BRIDAY = ""
                                    Else
                                        If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2) > 31 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2) < 1 Then
                                            JUSO_BRIDAY = ""
                                        Else
                                            JUSO_BRIDAY = Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) & Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) & Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2)
                                        End If
                                    End If
                                End If
                            Else
                                JUSO_BRIDAY = ""
                            End If
                        Case 14
                            JUSO_COMZIP = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 15
                            JUSO_COMADDR1 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 16
                            JUSO_COMADDR2 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 17
                            JUSO_HOMEZIP = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 18
                            JUSO_HOMEADDR1 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 19
                            JUSO_HOMEADDR2 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 20
                            JUSO_BIGO = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 21
                            JUSO_User1 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 22
                            JUSO_User2 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 23
                            JUSO_User3 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 24
                            JUSO_User4 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 25
                            JUSO_User5 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 26
                            JUSO_User6 = Trim(GrdJuso.Item(Ixii, Iy).Value)
                        Case 27
                            ' Same check again for the registration date. An empty result is
                            ' replaced after the column loop by the default date picker's value.
                            If Len(Trim(GrdJuso.Item(Ixii, Iy).Value)) = 10 AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2)) AndAlso IsNumeric(Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2)) Then
                                If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) > 9999 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) < 1000 Then
                                    JUSO_REGDATE = ""
                                Else
                                    If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) > 12 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) < 1 Then
                                        JUSO_REGDATE = ""
                                    Else
                                        If Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2) > 31 Or Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2) < 1 Then
                                            JUSO_REGDATE = ""
                                        Else
                                            JUSO_REGDATE = Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 1, 4) & Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 6, 2) & Mid(Trim(GrdJuso.Item(Ixii, Iy).Value), 9, 2)
                                        End If
                                    End If
                                End If
                            Else
                                JUSO_REGDATE = ""
                            End If
                        End Select
                End If
Ali01:
            Next

            ' The modification date is today as yyyymmdd, built from the zero-padded year, month
            ' and day.
            JUSO_MODIFIDATE = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(DateAndTime.Now.Date.Day, "00")
            ' Falls back to the group named in Cmb기본그룹. Grp_Code is not cleared between rows, so
            ' when no column maps to the group, the code found for the first row is reused and
            ' this lookup runs only once. With a group column, an empty or unknown cell resets it
            ' to "" and triggers the lookup for that row.
            If Grp_Code = "" Then
                rdr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & SqlText(Me.Cmb기본그룹.Text) & "'")
                If rdr.Read Then
                    Grp_Code = rdr.Item("f_코드")
                Else
                    Grp_Code = ""
                End If
                rdr.Close()

            End If

            ' A missing or rejected registration date takes the date from dtp기본입력일 in the same
            ' yyyymmdd form.
            If JUSO_REGDATE = "" Then
                JUSO_REGDATE = Format(Me.dtp기본입력일.Value.Year, "0000") & Format(Me.dtp기본입력일.Value.Month, "00") & Format(Me.dtp기본입력일.Value.Day, "00")
            End If

            ' The label flag is "1" when rbtn회사 is checked and "0" otherwise. The honorific is
            ' read from Cmb기본라벨존칭 and is the same for every row.
            R_Label = IIf(Me.rbtn회사.Checked, "1", "0")

            ' The 37 column names and the 37 values must stay in the same order. The lunar flags
            ' are fixed at "0", 주소전환회사 at "1", the two link fields and the photo path are empty,
            ' and 삭제여부 is '0'. JUSO_User1 to JUSO_User6 go into 사용자1 to 사용자6.
            JusoList = "insert into T_Juso (" & _
                "f_그룹," & _
                "f_입력일," & _
                "f_수정일," & _
                "f_성명," & _
                "f_직책," & _
                "f_회사명," & _
                "f_부서," & _
                "f_회사전화," & _
                "f_자택전화," & _
                "f_휴대폰," & _
                "f_팩스," & _
                "f_홈페이지," & _
                "f_이메일," & _
                "f_생일," & _
                "f_기념일," & _
                "f_생일음력," & _
                "f_기념일음력," & _
                "f_라벨인쇄회사," & _
                "f_라벨인쇄존칭," & _
                "f_주소전환회사," & _
                "f_회사우편," & _
                "f_회사주소1," & _
                "f_회사주소2," & _
                "f_자택우편," & _
                "f_자택주소1," & _
                "f_자택주소2," & _
                "f_사용자1," & _
                "f_사용자2," & _
                "f_사용자3," & _
                "f_사용자4," & _
                "f_사용자5," & _
                "f_사용자6," & _
                "f_메모," & _
                "f_특기연결1," & _
                "f_특기연결2," & _
                "f_사진주소," & _
                "f_삭제여부" & _
                ")values ('" & _
                SqlText(Grp_Code) & "','" & _
                SqlText(JUSO_REGDATE) & "','" & _
                SqlText(JUSO_MODIFIDATE) & "','" & _
                SqlText(JUSO_NAME) & "','" & _
                SqlText(JUSO_JIK) & "','" & _
                SqlText(JUSO_COMPANY) & "','" & _
                SqlText(JUSO_BUSEO) & "','" & _
                SqlText(JUSO_COMTEL) & "','" & _
                SqlText(JUSO_HOMETEL) & "','" & _
                SqlText(JUSO_HP) & "','" & _
                SqlText(JUSO_FAX) & "','" & _
                SqlText(JUSO_HOMEPAGE) & "','" & _
                SqlText(JUSO_EMAIL) & "','" & _
                SqlText(JUSO_BIRTH) & "','" & _
                SqlText(JUSO_BRIDAY) & "','" & _
                "0" & "','" & _
                "0" & "','" & _
                SqlText(R_Label) & "','" & _
                SqlText(Trim(Cmb기본라벨존칭.Text)) & "','" & _
                "1" & "','" & _
                SqlText(JUSO_COMZIP) & "','" & _
                SqlText(JUSO_COMADDR1) & "','" & _
                SqlText(JUSO_COMADDR2) & "','" & _
                SqlText(JUSO_HOMEZIP) & "','" & _
                SqlText(JUSO_HOMEADDR1) & "','" & _
                SqlText(JUSO_HOMEADDR2) & "','" & _
                SqlText(JUSO_User1) & "','" & _
                SqlText(JUSO_User2) & "','" & _
                SqlText(JUSO_User3) & "','" & _
                SqlText(JUSO_User4) & "','" & _
                SqlText(JUSO_User5) & "','" & _
                SqlText(JUSO_User6) & "','" & _
                Trim(Replace(JUSO_BIGO, "'", "''")) & "','" & _
                "" & "','" & _
                "" & "','" & _
                "" & "','0')"

            ' Each row is sent as its own statement. Every text value has already passed through
            ' SqlText or the matching Replace, so an apostrophe cannot end its quoted literal
            ' early.
            Ijuso1 = db.ExecuteNonQuery(JusoList)

        Next
        ' Runs only after every row has been inserted, then closes this form.
        frmJusoMain.cmb그룹조회()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal: it's becomes
    ''' it''s.
    ''' </summary>
    Private Function SqlText(값 As String) As String
        Return Replace(값, "'", "''")
    End Function

    ''' <summary>
    ''' Looks only at direct children of pnlExcel and returns the first ComboBox whose Tag equals
    ''' aidx, the same Tag that ties a combo to its grid column. Returns Nothing when none matches.
    ''' </summary>
    Private Function cmbFind(aidx As Int16) As ComboBox
        For Each acmb As Control In pnlExcel.Controls
            If TypeOf acmb Is ComboBox Then
                If acmb.Tag = aidx Then
                    Return acmb
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Removes the row holding the current cell, then refreshes the loaded-count label. Any
    ''' exception, such as there being no current cell, is caught and shown with the Err description
    ''' and number.
    ''' </summary>
    Private Sub btn선택건수제거_Click(sender As Object, e As EventArgs) Handles btn선택건수제거.Click
        Try
            If Me.GrdJuso.Rows.Count = 0 Then
                MsgBox("제거할 데이타가 없습니다.")
                Exit Sub
            End If
            ' Only the one row holding the current cell is removed, however many rows are
            ' selected.
            Me.GrdJuso.Rows.RemoveAt(Me.GrdJuso.CurrentCell.RowIndex)
            If Me.GrdJuso.Rows.Count <> 0 Then
                Me.lbl로딩건수.Text = "로딩된 자료 : " & Me.GrdJuso.Rows.Count & "건"
            Else
                Me.lbl로딩건수.Text = "로딩된 자료 : 0건"
            End If
        Catch ex As Exception
            MsgBox(Err.Description, , Err.Number)
        End Try
    End Sub
End Class
