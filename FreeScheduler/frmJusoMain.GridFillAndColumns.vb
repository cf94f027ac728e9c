' Builds and fills the address-book grid GrdJuso from the OleDb tables. GrdJuso조회 drives the
' sequence. First GrdJuso초기화 rebuilds the 28 columns and names them from T_JusoName. Then
' GrdJuso칼럼순서조정 applies the saved display order from T_JusoOption. Finally the sort field is taken
' from the first visible column in display order, and the T_Juso rows with f_삭제여부 = '0' are added
' one grid row each. Both setup methods raise iMJuso칼럼순서조정 while they change the columns and clear
' it at the end of their normal path.
Option Explicit On
Imports System.Data.OleDb

Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads every row. The column setup calls must come first, because the sort search below
    ''' reads DisplayIndex and Visible from the rebuilt columns, and the row array below is laid out
    ''' by those column indices.
    ''' </summary>
    Private Sub GrdJuso조회()
        Dim re As OleDbDataReader
        Dim i As Short
        Dim R, R2 As OleDbDataReader
        Dim 그룹코드 As String = ""
        Dim 그룹변환 As String = ""
        Dim Sql순서 As String = ""
        Dim fld As String
        Dim CurCol, TargetCol As Short
        Dim S1, S2 As String

        GrdJuso초기화()
        GrdJuso칼럼순서조정()
        GrdJuso칼럼넓이와보이기()

        If Not Db_Open_Plag Then DbOpen()

        i = 0 : CurCol = 0 : TargetCol = 0
        fld = "f_성명"
        ' Finds the visible column that appears first on screen. For each TargetCol, starting at
        ' 0, it scans the 28 columns for the one shown at that position. If that column is hidden,
        ' TargetCol moves on and i = -1 makes Next restart the scan at 0. Example: hidden column 0
        ' at position 0 and column 2 at position 1 give a match on the second pass and fld =
        ' f_휴대폰. If no column matches any position, fld keeps f_성명.
        For i = 0 To 27  '칼럼은 28개
            CurCol = CType(GrdJuso.Columns(i).DisplayIndex, Short)
            If CurCol = TargetCol Then
                If GrdJuso.Columns(i).Visible Then
                    Select Case i
                        Case 1 : fld = "f_성명"
                        Case 2 : fld = "f_휴대폰"
                        Case 3 : fld = "f_회사명"
                        Case 4 : fld = "f_그룹"
                        Case 5 : fld = "f_직책"
                        Case 6 : fld = "f_부서"
                        Case 7 : fld = "f_회사전화"
                        Case 8 : fld = "f_자택전화"
                        Case 9 : fld = "f_팩스"
                        Case 10 : fld = "f_홈페이지"
                        Case 11 : fld = "f_이메일"
                        Case 12 : fld = "f_생일"
                        Case 13 : fld = "f_기념일"
                        Case 14 : fld = "f_회사우편"
                        Case 15 : fld = "f_회사주소1"
                        Case 16 : fld = "f_회사주소2"
                        Case 17 : fld = "f_자택우편"
                        Case 18 : fld = "f_자택주소1"
                        Case 19 : fld = "f_자택주소2"
                        Case 20 : fld = "f_사용자1"
                        Case 21 : fld = "f_사용자2"
                        Case 22 : fld = "f_사용자3"
                        Case 23 : fld = "f_사용자4"
                        Case 24 : fld = "f_사용자5"
                        Case 25 : fld = "f_사용자6"
                        Case 26 : fld = "f_라벨인쇄회사"
                        Case 27 : fld = "f_라벨인쇄존칭"
                        ' Reached only for column 0, the id column, which GrdJuso초기화 hides.
                        Case Else : fld = "f_성명"
                    End Select
                    Exit For
                End If
                TargetCol = CType(TargetCol + 1, Short)
                i = -1
            End If
        Next i

        Sql순서 = " order by " & fld
        ' Index 0 of Cmb조회그룹 lists all groups; any other choice is turned from its name into a
        ' group code first.
        If Cmb조회그룹.SelectedIndex = 0 Then
            re = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0'" & Sql순서)
        Else
            ' Single quotes in the name are doubled so it can sit inside the SQL literal.
            R = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Cmb조회그룹.Text, "'", "''") & "'")
            ' If no category has that name, 그룹코드 stays empty and the query below filters on an
            ' empty group code.
            If R.Read Then
                그룹코드 = CType(R("f_코드"), String)
            End If
            R.Close()
            re = db.ExecuteReader("Select * from T_Juso where f_그룹 = '" & Replace(그룹코드, "'", "''") & "' and f_삭제여부 = '0'" & Sql순서)
        End If

        Do While re.Read()

            그룹변환 = ""
            ' Converts the stored group code into its name for column 4, one lookup per row while
            ' re is still open; with no match the cell is empty.
            R2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + re("f_그룹") + "'")
            If R2.Read Then
                그룹변환 = CType(R2("f_이름"), String)
            End If
            R2.Close()

            ' Dates are read by position as yyyymmdd: 19850312 becomes 1985.03.12, with (-) added
            ' when f_생일음력 is non-zero. A blank value gives an empty cell.
            If Trim(CType(re("f_생일"), String)) = "" Then
                S1 = ""
            Else
                S1 = Mid(CType(re("f_생일"), String), 1, 4) & "." & Mid(CType(re("f_생일"), String), 5, 2) & "." & Mid(CType(re("f_생일"), String), 7, 2) & IIf(re("f_생일음력") = 0, "", "(-)")
            End If
            ' Same layout for the second date, with (-) driven by f_기념일음력.
            If Trim(CType(re("f_기념일"), String)) = "" Then
                S2 = ""
            Else
                S2 = Mid(CType(re("f_기념일"), String), 1, 4) & "." & Mid(CType(re("f_기념일"), String), 5, 2) & "." & Mid(CType(re("f_기념일"), String), 7, 2) & IIf(re("f_기념일음력") = 0, "", "(-)")
            End If

            ' The flag is raised only for the duration of each Add, so it is True only while that
            ' row is being inserted.
            GrdSelectChangeStop = True
            ' The 28 values follow the column indices from GrdJuso초기화: the id goes to hidden
            ' column 0, the group name to 4, the homepage to link column 10, the formatted dates
            ' to 12 and 13, and the two label fields to 26 and 27.
            GrdJuso.Rows.Add(New Object() {re("f_id"), re("f_성명"), re("f_휴대폰"), re("f_회사명"), 그룹변환, re("f_직책"), re("f_부서"), re("f_회사전화"),
                                        re("f_자택전화"), re("f_팩스"), re("f_홈페이지"), re("f_이메일"), S1, S2,
                                        re("f_회사우편"), re("f_회사주소1"), re("f_회사주소2"), re("f_자택우편"), re("f_자택주소1"), re("f_자택주소2"),
                                        re("f_사용자1"), re("f_사용자2"), re("f_사용자3"), re("f_사용자4"), re("f_사용자5"), re("f_사용자6"), re("f_라벨인쇄회사"), re("f_라벨인쇄존칭")})
            GrdSelectChangeStop = False

        Loop
        re.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from nothing. Rows and columns are cleared, 27 text columns are created
    ''' and one link column is inserted, so later code indexes columns 0 to 27. Layout is suspended
    ''' until the end.
    ''' </summary>
    Sub GrdJuso초기화()
        Dim R, R2 As OleDbDataReader
        Dim 링크칼럼 As DataGridViewLinkColumn

        Try
            GrdJuso.SuspendLayout()
            iMJuso칼럼순서조정 = True
            GrdJuso.Rows.Clear()
            GrdJuso.Columns.Clear()
            GrdJuso.ColumnCount = 27
            ' When f_주소록홀수줄배경색여부 is 1, the stored integer is used as an ARGB colour for alternate
            ' rows. Otherwise alternate rows take the grid's background colour, which removes the
            ' striping. With no option row, the alternating style keeps whatever it had before.
            R = db.ExecuteReader2("Select f_주소록홀수줄배경색, f_주소록홀수줄배경색여부 from T_JusoOption")
            If R.Read Then
                If Trim(CType(R("f_주소록홀수줄배경색여부"), String)) = "1" Then
                    GrdJuso.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CType(R("f_주소록홀수줄배경색"), Integer))
                Else
                    GrdJuso.AlternatingRowsDefaultCellStyle.BackColor = GrdJuso.BackgroundColor
                End If
            End If
            R.Close()


            링크칼럼 = New DataGridViewLinkColumn()
            ' Inserting shifts the text columns from 10 onward up by one, so the homepage column
            ' at index 10 is this link column. It is in the grid before its colours are set: Mono's
            ' link column repaints its grid when they change, and has none before.
            GrdJuso.Columns.Insert(10, 링크칼럼)
            With 링크칼럼
                .ActiveLinkColor = Color.White
                .LinkBehavior = LinkBehavior.SystemDefault
                .LinkColor = Color.Blue
                .TrackVisitedState = True
            End With


            With GrdJuso
                .Name = "GrdJuso"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.[Single]
                .GridColor = SystemColors.ActiveBorder
                .RowHeadersVisible = False '사이즈변경못함

                ' Column 0 holds the record id and column 26 a label field; both stay in the row
                ' data but are not shown.
                .Columns(0).Visible = False
                .Columns(26).Visible = False  '01/06행추가 반드시

                If Not Db_Open_Plag Then DbOpen()
                Dim 정보 As String = ""

                ' Column names come from the first T_JusoName row with f_구분 = '이름'. If that row is
                ' missing, the columns keep their default names.
                R2 = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")
                If R2.Read Then
                    .Columns(0).Name = "id"
                    .Columns(1).Name = CType(R2("f_성명"), String)
                    .Columns(2).Name = CType(R2("f_휴대폰"), String)
                    .Columns(3).Name = CType(R2("f_회사명"), String)
                    .Columns(4).Name = CType(R2("f_그룹"), String)
                    .Columns(5).Name = CType(R2("f_직책"), String)
                    .Columns(6).Name = CType(R2("f_부서"), String)
                    .Columns(7).Name = CType(R2("f_회사전화"), String)
                    .Columns(8).Name = CType(R2("f_자택전화"), String)
                    .Columns(9).Name = CType(R2("f_팩스"), String)
                    .Columns(10).Name = CType(R2("f_홈페이지"), String)
                    .Columns(11).Name = CType(R2("f_이메일"), String)

                    .Columns(12).Name = CType(R2("f_생일"), String)
                    .Columns(13).Name = CType(R2("f_기념일"), String)

                    .Columns(14).Name = CType(R2("f_회사우편"), String)
                    .Columns(15).Name = CType(R2("f_회사주소"), String)
                    ' The name row has one address field each for company and home, so the detail
                    ' columns 16 and 19 reuse those names with (상세) added.
                    .Columns(16).Name = CType(R2("f_회사주소") & "(상세)", String)
                    .Columns(17).Name = CType(R2("f_자택우편"), String)
                    .Columns(18).Name = CType(R2("f_자택주소"), String)
                    .Columns(19).Name = CType(R2("f_자택주소") & "(상세)", String)

                    .Columns(20).Name = CType(R2("f_사용자1"), String)
                    .Columns(21).Name = CType(R2("f_사용자2"), String)
                    .Columns(22).Name = CType(R2("f_사용자3"), String)
                    .Columns(23).Name = CType(R2("f_사용자4"), String)
                    .Columns(24).Name = CType(R2("f_사용자5"), String)
                    .Columns(25).Name = CType(R2("f_사용자6"), String)

                    ' The two label columns get fixed names, not names from the table.
                    .Columns(26).Name = "우편라벨위치"
                    .Columns(27).Name = "우편라벨인쇄존칭"

                End If
                R2.Close()

                ' Left alignment is set on columns 1–4 and 6–11; column 5 and columns 12 onward
                ' keep the default alignment.
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Clicking selects whole rows, and several rows can be selected at once.
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = True

            End With

            GrdJuso.ResumeLayout()
            iMJuso칼럼순서조정 = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the saved column order. f_주소란표시순서 is read as two-digit display positions, one per
    ''' column: column n takes characters 2n+1 and 2n+2. So a string starting 000201 puts column 0
    ''' at position 0, column 1 at 2 and column 2 at 1. Val turns a missing or non-numeric pair into
    ''' 0. Columns 26 and 27 are not set from the string.
    ''' </summary>
    Sub GrdJuso칼럼순서조정()
        Dim R As OleDbDataReader

        Try

            If Not Db_Open_Plag Then DbOpen()
            iMJuso칼럼순서조정 = True
            R = db.ExecuteReader2("Select f_주소란표시순서 from T_JusoOption")
            If R.Read Then
                With GrdJuso
                    ' The grid renumbers other columns each time one DisplayIndex is set, so these
                    ' assignments run in index order. The stored string reproduces its layout when
                    ' its positions are distinct.
                    .Columns(0).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 1, 2)))
                    .Columns(1).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 3, 2)))
                    .Columns(2).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 5, 2)))
                    .Columns(3).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 7, 2)))
                    .Columns(4).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 9, 2)))
                    .Columns(5).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 11, 2)))
                    .Columns(6).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 13, 2)))
                    .Columns(7).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 15, 2)))
                    .Columns(8).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 17, 2)))
                    .Columns(9).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 19, 2)))
                    .Columns(10).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 21, 2)))
                    .Columns(11).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 23, 2)))
                    .Columns(12).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 25, 2)))
                    .Columns(13).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 27, 2)))
                    .Columns(14).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 29, 2)))
                    .Columns(15).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 31, 2)))
                    .Columns(16).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 33, 2)))
                    .Columns(17).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 35, 2)))
                    .Columns(18).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 37, 2)))
                    .Columns(19).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 39, 2)))
                    .Columns(20).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 41, 2)))
                    .Columns(21).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 43, 2)))
                    .Columns(22).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 45, 2)))
                    .Columns(23).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 47, 2)))
                    .Columns(24).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 49, 2)))
                    .Columns(25).DisplayIndex = CInt(Val(Mid(CType(R("f_주소란표시순서"), String), 51, 2)))
                End With
            End If
            R.Close()
            ' Freezing column 0 also freezes every column shown to its left, so its display
            ' position decides how much of the grid stays fixed when scrolling sideways.
            GrdJuso.Columns(0).Frozen = True  '0번째칼럼  0609
            If iMJuso칼럼순서조정 Then iMJuso칼럼순서조정 = False
        Catch ex As Exception
            ' The flag is cleared on failure as well, so a bad option row does not leave it
            ' raised.
            If iMJuso칼럼순서조정 Then iMJuso칼럼순서조정 = False
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

End Class
