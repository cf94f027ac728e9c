' Fills the address grid GrdJuso from table T_Juso when one of the initial-letter buttons is
' clicked. It keeps only rows whose deletion flag is '0' and whose name, or company when chk회사명탐색
' is checked, falls in that letter's range, and it can also narrow the rows to the group chosen in
' Cmb조회그룹. The click handler first resets the grid layout, then reads the matching rows and looks
' up each row's group name in T_Categori with a second reader. It formats the two date columns and
' adds each grid row while GrdSelectChangeStop is raised. After loading it calls BonmunLoad and
' writes the position/total label; the refresh button reruns the group combo's change handler
' instead.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

#Region "고객관리 Tab"
    '-------------------------------------------------------------------
#Region "가나다순 버튼터치일경우"
    '-------------------------------------------------------------------
    ' - 가 ~ ㅎ 까지의 Char Button Touch시 작동 Coding
    '-------------------------------------------------------------------
    Private Sub btn가_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn가.Click, btn나.Click, btn다.Click, btn라.Click, btn마.Click, btn바.Click, btn사.Click, btn아.Click, btn자.Click, btn차.Click, btn카.Click, btn타.Click, btn파.Click, btn하.Click, btnA.Click
        Const strProcName As String = "m주소록/btn가_Click"
        ' Holds the Name of the clicked button; all fifteen buttons share this handler, so this
        ' string alone picks the query branch below.
        Dim plag_select As String

        ' Stays empty when the selected group text has no row in T_Categori, and the group queries
        ' then compare f_그룹 with an empty string.
        Dim StrGroupCode As String = "" '선택된 Cmb그룹명의 코드
        ' One-based position of the first selected grid row, used only for the count label at the
        ' end.
        Dim i_selectRowCount As Integer
        Dim str_GroupName As String = "" '=f_그룹
        Dim str기념일 As String
        Dim str생일 As String
        ' rd is the main reader over the contact rows; it is also reused briefly for the
        ' group-code lookup before being reassigned.
        Dim rd As System.Data.OleDb.OleDbDataReader
        ' rd2 is opened and closed once per contact row while rd is still open, which is why it
        ' goes through ExecuteReader2 rather than ExecuteReader.
        Dim rd2 As System.Data.OleDb.OleDbDataReader

        ' Opens the database only when the flag says it is closed; every query below depends on
        ' the connection being open.
        If Db_Open_Plag = False Then Call DbOpen()

        '-------------------------------------------------------------------
        ' - 클릭된 Button Name
        plag_select = CType(sender, Button).Name
        '-------------------------------------------------------------------
        Call GrdJuso초기화()
        Call GrdJuso칼럼순서조정()
        Call GrdJuso칼럼넓이와보이기()

        ' Index 0 of the group combo means no group filter; any other index makes the code look up
        ' a group code from the combo's text.
        If Cmb조회그룹.SelectedIndex = 0 Then
            If Me.chk회사명탐색.Checked = False Then
                ' Case labels must equal the button Names exactly; a renamed button would fall
                ' through to Case Else.
                Select Case plag_select
                    ' Each range is half-open, from one syllable up to but not including the next,
                    ' so it covers syllables that share an initial consonant, e.g. '김' sorts
                    ' between '가' and '나' and lands under btn가. This works only if the database
                    ' compares strings in Hangul syllable order.
                    Case "btn가" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '가' and f_성명 < '나' and f_삭제여부 = '0' order by f_성명")
                    Case "btn나" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '나' and f_성명 < '다' and f_삭제여부 = '0' order by f_성명")
                    Case "btn다" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '다' and f_성명 < '라' and f_삭제여부 = '0' order by f_성명")
                    Case "btn라" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '라' and f_성명 < '마' and f_삭제여부 = '0' order by f_성명")
                    Case "btn마" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '마' and f_성명 < '바' and f_삭제여부 = '0' order by f_성명")
                    Case "btn바" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '바' and f_성명 < '사' and f_삭제여부 = '0' order by f_성명")
                    Case "btn사" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '사' and f_성명 < '아' and f_삭제여부 = '0' order by f_성명")
                    Case "btn아" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '아' and f_성명 < '자' and f_삭제여부 = '0' order by f_성명")
                    Case "btn자" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '자' and f_성명 < '차' and f_삭제여부 = '0' order by f_성명")
                    Case "btn차" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '차' and f_성명 < '카' and f_삭제여부 = '0' order by f_성명")
                    Case "btn카" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '카' and f_성명 < '타' and f_삭제여부 = '0' order by f_성명")
                    Case "btn타" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '타' and f_성명 < '파' and f_삭제여부 = '0' order by f_성명")
                    Case "btn파" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '파' and f_성명 < '하' and f_삭제여부 = '0' order by f_성명")
                    ' The last Hangul range has no next letter to stop at, so it ends inclusively
                    ' at '힣', the last precomposed syllable.
                    Case "btn하" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '하' and f_성명 <= '힣' and f_삭제여부 = '0' order by f_성명")
                    ' Latin names are taken from 'A' up to a long run of 'z'; whether names
                    ' starting with lowercase letters fall inside depends on the database's string
                    ' comparison.
                    Case "btnA" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= 'A' and f_성명 <= 'zzzzzzzzzzzzzzzzzzz' and f_삭제여부 = '0' order by f_성명")
                    ' An unmatched button name loads every non-deleted row, and in this name
                    ' branch without any ORDER BY.
                    Case Else : rd = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0'")
                End Select
            Else
                Select Case plag_select
                    ' Same letter ranges as the name branch, applied to f_회사명 and sorted by
                    ' company instead.
                    Case "btn가" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '가' and f_회사명 < '나' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn나" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '나' and f_회사명 < '다' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn다" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '다' and f_회사명 < '라' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn라" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '라' and f_회사명 < '마' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn마" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '마' and f_회사명 < '바' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn바" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '바' and f_회사명 < '사' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn사" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '사' and f_회사명 < '아' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn아" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '아' and f_회사명 < '자' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn자" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '자' and f_회사명 < '차' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn차" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '차' and f_회사명 < '카' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn카" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '카' and f_회사명 < '타' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn타" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '타' and f_회사명 < '파' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn파" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '파' and f_회사명 < '하' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn하" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '하' and f_회사명 <= '힣' and f_삭제여부 = '0' order by f_회사명")
                    Case "btnA" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= 'A' and f_회사명 <= 'zzzzzzzzzzzzzzzzzzz' and f_삭제여부 = '0' order by f_회사명")
                    ' Unlike the name branch, the fallback here still sorts by company.
                    Case Else : rd = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0' order by f_회사명")
                End Select
            End If
        Else
            '-------------------------------------------------------------------
            ' - 그룹명을 사용하여 그룹을 찾아준다.
            rd = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Me.Cmb조회그룹.Text, "'", "''") & "'")
            ' The group code is found by the combo's visible text, with single quotes doubled so a
            ' name containing an apostrophe stays inside the SQL literal; when no row matches,
            ' StrGroupCode keeps its empty value.
            If rd.Read = True Then
                StrGroupCode = rd!f_코드
            End If
            ' The lookup reader is closed before rd is reassigned to the contact query.
            rd.Close()
            '-------------------------------------------------------------------
            ' - 가 ~ ㅎ 까지의 Char Button Touch시 작동 Coding
            '-------------------------------------------------------------------
            If Me.chk회사명탐색.Checked = False Then
                Select Case plag_select
                    ' Same ranges as the ungrouped name queries, with the extra condition that
                    ' f_그룹 equals the looked-up group code.
                    Case "btn가" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '가' and f_성명 < '나' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn나" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '나' and f_성명 < '다' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn다" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '다' and f_성명 < '라' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn라" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '라' and f_성명 < '마' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn마" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '마' and f_성명 < '바' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn바" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '바' and f_성명 < '사' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn사" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '사' and f_성명 < '아' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn아" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '아' and f_성명 < '자' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn자" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '자' and f_성명 < '차' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn차" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '차' and f_성명 < '카' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn카" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '카' and f_성명 < '타' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn타" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '타' and f_성명 < '파' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn파" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '파' and f_성명 < '하' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btn하" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= '하' and f_성명 <= '힣' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    Case "btnA" : rd = db.ExecuteReader("Select * from T_Juso where f_성명 >= 'A' and f_성명 <= 'zzzzzzzzzzzzzzzzzzz' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_성명")
                    ' The fallback ignores the group filter and returns every non-deleted row,
                    ' unsorted.
                    Case Else : rd = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0'")
                End Select
            Else
                Select Case plag_select
                    ' Company-range queries restricted to the chosen group, mirroring the
                    ' ungrouped company branch.
                    Case "btn가" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '가' and f_회사명 < '나' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn나" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '나' and f_회사명 < '다' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn다" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '다' and f_회사명 < '라' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn라" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '라' and f_회사명 < '마' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn마" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '마' and f_회사명 < '바' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn바" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '바' and f_회사명 < '사' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn사" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '사' and f_회사명 < '아' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn아" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '아' and f_회사명 < '자' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn자" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '자' and f_회사명 < '차' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn차" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '차' and f_회사명 < '카' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn카" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '카' and f_회사명 < '타' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn타" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '타' and f_회사명 < '파' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn파" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '파' and f_회사명 < '하' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btn하" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= '하' and f_회사명 <= '힣' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    Case "btnA" : rd = db.ExecuteReader("Select * from T_Juso where f_회사명 >= 'A' and f_회사명 <= 'zzzzzzzzzzzzzzzzzzz' and " & _
                                                                " f_그룹 = '" & StrGroupCode & "' and f_삭제여부 = '0' order by f_회사명")
                    ' As in the name branch, the fallback drops the group condition but keeps
                    ' sorting by company.
                    Case Else : rd = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0' order by f_회사명")
                End Select
            End If
        End If


        '-------------------------------------------------------------------
        Do While rd.Read
            ' Each contact stores only a group code, so its display name is read from T_Categori
            ' rows under '주소록' for every row added.
            rd2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + rd!f_그룹 + "'")
            ' Reset on every row so a contact whose code has no category row shows a blank group
            ' rather than the previous row's name.
            str_GroupName = ""
            ' rd2 is closed right away so the next iteration can open it again.
            If rd2.Read Then str_GroupName = rd2!f_이름
            rd2.Close()

            ' The birthday is read as digits laid out year, month, day; e.g. "19850312" becomes
            ' "1985.03.12", and with f_생일음력 non-zero it becomes "1985.03.12(-)". A blank value
            ' after trimming leaves the column empty.
            If Trim(rd("f_생일")) = "" Then
                str생일 = ""
            Else
                ' str생일 holds the formatted birthday and str기념일 holds the formatted anniversary.
                ' Both feed the grid columns that come after the e-mail column.
                str생일 = Mid(rd("f_생일"), 1, 4) & "." & _
                           Mid(rd("f_생일"), 5, 2) & "." & _
                           Mid(rd("f_생일"), 7, 2) & IIf(rd("f_생일음력") = 0, "", "(-)")
            End If
            ' The anniversary uses the same layout, with f_기념일음력 deciding whether "(-)" is
            ' appended, e.g. "20100605" with a flag of 1 shows "2010.06.05(-)".
            If Trim(rd("f_기념일")) = "" Then
                str기념일 = ""
            Else
                str기념일 = Mid(rd("f_기념일"), 1, 4) & "." & _
                        Mid(rd("f_기념일"), 5, 2) & "." & _
                        Mid(rd("f_기념일"), 7, 2) & IIf(rd("f_기념일음력") = 0, "", "(-)")
            End If


            ' The flag is true only while a row is being added and false again right after, so
            ' code that checks it can tell the selection moved because rows were being inserted.
            GrdSelectChangeStop = True
            ' Values are positional, 26 in total, and must stay in the same order as the grid
            ' columns set up by GrdJuso칼럼순서조정; adding or moving a column means changing this list
            ' too.
            GrdJuso.Rows.Add( _
                 rd!f_id, rd!f_성명, rd!f_휴대폰, _
                 rd!f_회사명, str_GroupName, rd!f_직책, rd!f_부서, rd!f_회사전화, rd!f_자택전화, rd!f_팩스, rd!f_홈페이지, rd!f_이메일, _
                 str생일, str기념일, rd!f_회사우편, rd!f_회사주소1, rd!f_회사주소2, rd!f_자택우편, rd!f_자택주소1, rd!f_자택주소2, _
                 rd!f_사용자1, rd!f_사용자2, rd!f_사용자3, rd!f_사용자4, rd!f_사용자5, rd!f_사용자6)
            GrdSelectChangeStop = False
        Loop
        ' The main reader is closed only after every row has been added.
        rd.Close()

        ' BonmunLoad runs after the grid is filled, so it sees the newly loaded rows.
        Call BonmunLoad()


        ' GetFirstRow returns -1 when no row is selected, so the label then shows 0; with the
        ' first of 42 rows selected it shows "1 / 42".
        i_selectRowCount = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
        Lbl건수.Text = "현위치/총건수  :  " & i_selectRowCount & " / " & GrdJuso.Rows.Count
    End Sub
#End Region

    ''' <summary>
    ''' Refresh does no query of its own and reloads through the group combo's change handler
    ''' instead.
    ''' </summary>
    Private Sub btn새로고침_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn새로고침.Click
        ' The handler is called with Nothing for both sender and e, so it must not read either
        ' argument.
        Call Cmb조회그룹_SelectedIndexChanged(Nothing, Nothing)

    End Sub

#End Region
End Class
