' Sets up the address-book main form when it loads, and fills its search and group lists and label
' styling from the database. frmJusoMain_Load restores window size, position and options from the
' INI file. It then calls frm이름색깔위치로드 to style the labels from T_JusoName, and cmb그룹조회 and cmb검색조회
' to fill the combo boxes. After that it restores the last chosen group and search indexes and
' loads the grid. Each method opens the shared db connection on demand through
' Db_Open_Plag/DbOpen, so each can also be called on its own later.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the search-field list: index 0 is "항목전체", followed by 24 captions taken from the '이름'
    ''' row of T_JusoName. If that row is missing, only index 0 exists. Load restores the saved
    ''' Ju마지막검색항목 by position in this list.
    ''' </summary>
    Public Sub cmb검색조회()

        ' Opens the connection lazily; every method in this class repeats this check, so none
        ' relies on another having run first.
        If Db_Open_Plag = False Then DbOpen()

        cmb검색.Items.Clear()
        cmb검색.Items.Add("항목전체")
        Dim dr As OleDb.OleDbDataReader

        ' Only the first row whose f_구분 is '이름' is read, because the If takes a single dr.Read.
        dr = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")
        If dr.Read Then
            With cmb검색.Items
                ' The order here differs from the SELECT column order and sets each caption's
                ' index. For example 1 is from f_성명, 17 is from f_자택주소, 18 is from f_메모, and 19 to
                ' 24 are from f_사용자1 to f_사용자6.
                .Add(dr("f_성명"))
                .Add(dr("f_회사명"))
                .Add(dr("f_그룹"))
                .Add(dr("f_직책"))
                .Add(dr("f_부서"))
                .Add(dr("f_회사전화"))
                .Add(dr("f_자택전화"))
                .Add(dr("f_휴대폰"))
                .Add(dr("f_팩스"))
                .Add(dr("f_홈페이지"))
                .Add(dr("f_이메일"))
                .Add(dr("f_생일"))
                .Add(dr("f_기념일"))
                .Add(dr("f_회사우편"))
                .Add(dr("f_회사주소"))
                .Add(dr("f_자택우편"))
                .Add(dr("f_자택주소"))
                .Add(dr("f_메모"))
                .Add(dr("f_사용자1"))
                .Add(dr("f_사용자2"))
                .Add(dr("f_사용자3"))
                .Add(dr("f_사용자4"))
                .Add(dr("f_사용자5"))
                .Add(dr("f_사용자6"))
            End With
        End If
        dr.Close()

        ' Tag is reset to "j0", the same value Load assigns when a group name has no matching
        ' code.
        cmb검색.SelectedIndex = 0
        cmb검색.Tag = "j0"

    End Sub

    ''' <summary>
    ''' Fills both group combos from T_Categori rows with f_소속 = '주소록', sorted by f_이름. Cmb조회그룹 gets
    ''' a leading "그룹전체 조회" entry and cmb그룹 does not, so the same group sits one index higher in
    ''' Cmb조회그룹 than in cmb그룹.
    ''' </summary>
    Public Sub cmb그룹조회()

        If Db_Open_Plag = False Then DbOpen()
        Dim dr As OleDb.OleDbDataReader

        dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")

        Cmb조회그룹.Items.Clear()
        Cmb조회그룹.Items.Add("그룹전체 조회")

        cmb그룹.Items.Clear()

        ' Each category name is added to both lists in the same pass, so the two lists stay in the
        ' same order.
        While dr.Read
            Cmb조회그룹.Items.Add(dr("f_이름"))
            cmb그룹.Items.Add(dr("f_이름"))
        End While
        dr.Close()
        Cmb조회그룹.SelectedIndex = 0 'SelectIndexChanged 발생하면서 그리드조회 발생
        Cmb조회그룹.Tag = "j0"
        ' Needs at least one category row: on an empty cmb그룹, setting index 0 raises
        ' ArgumentOutOfRangeException.
        cmb그룹.SelectedIndex = 0
        cmb그룹.Tag = "j0"

    End Sub

    ''' <summary>
    ''' The order of steps matters here. Labels are styled first, then the combos are filled, then
    ''' the saved selections are checked against the new item counts. Next the group code is
    ''' resolved into Tag before the grid query, and finally the first row's details and the
    ''' position counter are shown.
    ''' </summary>
    Private Sub frmJusoMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Missing INI keys fall back to position 0,0 and a size of 800 by 600.
        Me.Location = New Point(ReadIni(IniFileName, "fsched", "JusoPoX", "0"), ReadIni(IniFileName, "fsched", "JusoPoY", "0"))
        Me.Width = ReadIni(IniFileName, "fsched", "JusoWidth", "800")
        Me.Height = ReadIni(IniFileName, "fsched", "JusoHeight", "600")
        ' The form is maximized only when the trimmed stored text is exactly "True"; any other
        ' text leaves the normal window state.
        If Trim(ReadIni(IniFileName, "fsched", "JusoMax", "False")) = "True" Then Me.WindowState = FormWindowState.Maximized

        Me.chk일정내용한줄표시.Checked = ReadIni(IniFileName, "fsched", "bln주소록일정내용한줄", "True")
        Me.chk반복일정하나만.Checked = ReadIni(IniFileName, "fsched", "bln주소록반복일정하나", "True")

        '➡ 환경설정에서 위치 및 색깔 일단 갖고있을때까지는 이름으로
        frm이름색깔위치로드()

        ' Both combos must be filled before the saved indexes below are compared with their item
        ' counts.
        cmb그룹조회() '콤보박스에 데이타 세팅
        cmb검색조회()

        chk추가시화면지움.Checked = ReadIni(IniFileName, "fsched", "Ju추가시화면지움", "True") '여기에 먼저 조회 해 와야 한다.
        chk회사명탐색.Checked = ReadIni(IniFileName, "fsched", "Ju회사명탐색", "False") '여기에 먼저 조회 해 와야 한다.
        chk고정.Checked = ReadIni(IniFileName, "fsched", "bln주소고정", "False") '여기에 먼저 조회 해 와야 한다.

        'Cmb조회그룹 add 0번째 자동으로 select, SelectIndexChanged 실행되서 그리드 조회
        If Cmb조회그룹.Items.Count - 1 >= Val(ReadIni(IniFileName, "fsched", "Ju마지막조회그룹", "0")) Then '시점에 따라 새로운 콤보박스의 아이템 갯수가 다를 수 있다.
            ' A saved index is used only if it fits the current list. For example, with 3 groups
            ' Count is 4, so saved values 0 to 3 are restored and a saved 5 falls back to 0. Val
            ' turns non-numeric text into 0.
            Cmb조회그룹.SelectedIndex = Val(ReadIni(IniFileName, "fsched", "Ju마지막조회그룹", "0"))
            ' A saved -1 passes the bounds check but leaves nothing selected, so it is forced back
            ' to the first entry.
            If Cmb조회그룹.SelectedIndex = -1 Then Cmb조회그룹.SelectedIndex = 0
        Else
            Cmb조회그룹.SelectedIndex = 0
        End If
        ' The same bounds check applies here: the list has 25 entries when the '이름' row exists and
        ' 1 entry otherwise.
        If cmb검색.Items.Count - 1 >= Val(ReadIni(IniFileName, "fsched", "Ju마지막검색항목", "0")) Then
            cmb검색.SelectedIndex = Val(ReadIni(IniFileName, "fsched", "Ju마지막검색항목", "0"))
        Else
            cmb검색.SelectedIndex = 0
        End If
        ' Each radio button is set explicitly so its group starts in a known state.
        rbtn회사주소.Checked = True '디자인이 체크되어 있어 false로 변경되지 않아 추가
        rbtn라벨회사.Checked = True '디자인이 체크되어 있어 false로 변경되지 않아 추가

        If Db_Open_Plag = False Then DbOpen()
        Dim dr As OleDb.OleDbDataReader
        ' Looks up the code of the selected group name, doubling single quotes so a name that
        ' contains an apostrophe stays one SQL string literal. For "그룹전체 조회" no row matches, so
        ' Tag becomes "j0".
        dr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Cmb조회그룹.Text, "'", "''") & "'")
        If dr.Read Then Cmb조회그룹.Tag = dr("f_코드") Else Cmb조회그룹.Tag = "j0"
        dr.Close()

        GrdJuso조회() '조회그룹.seledIndex = 0 할 때 그리드조회가 될 수 있지만 앞서 같은값을 세팅하면 조회가 안 되므로 한번 더 해준다.
        ' The detail area is cleared first, so it stays empty when the grid returns no rows.
        BonmunClear()
        If GrdJuso.Rows.Count.ToString > 0 Then
            ' GrdSelectChangeStop is true only while the selection is moved to row 0; BonmunLoad
            ' is then called directly for that row.
            GrdSelectChangeStop = True '로드할때 조회는 맨 첫번째 로우만 
            GrdJuso.ClearSelection()
            GrdJuso.Rows(0).Selected = True
            GrdSelectChangeStop = False
            BonmunLoad()
        End If

        Dim Ju_SelectedRow As Integer
        ' GetFirstRow returns -1 when no row is selected, so the position shows 0. With row 0
        ' selected among 12 rows, the label reads "1 / 12".
        Ju_SelectedRow = GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) + 1
        Lbl건수.Text = "현위치/총건수  :  " & Ju_SelectedRow & " / " & GrdJuso.Rows.Count
    End Sub

    ''' <summary>
    ''' Reads every T_JusoName row and acts on its f_구분. The '이름' row sets label captions and
    ''' borders, and the '배경색' and '글자색' rows set back and fore colors. '위치', '길이' and '탭순서' rows
    ''' match a branch but change nothing. Rows are applied in reader order, so a later row of the
    ''' same kind overwrites an earlier one.
    ''' </summary>
    Public Sub frm이름색깔위치로드()

        Try

            If Db_Open_Plag = False Then DbOpen()
            Dim data As String = ""
            Dim dr As OleDb.OleDbDataReader
            dr = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName")

            While dr.Read

                If dr("f_구분") = "이름" Then
                    lbl그룹.Text = dr("f_그룹")
                    lbl성명.Text = dr("f_성명")
                    lbl직책.Text = dr("f_직책")
                    lbl회사명.Text = dr("f_회사명")
                    lbl부서.Text = dr("f_부서")
                    lbl회사전화.Text = dr("f_회사전화")
                    lbl자택전화.Text = dr("f_자택전화")
                    lbl휴대폰.Text = dr("f_휴대폰")
                    lbl팩스.Text = dr("f_팩스")
                    lbl홈페이지.Text = dr("f_홈페이지")
                    lbl이메일.Text = dr("f_이메일")
                    lbl생일.Text = dr("f_생일")
                    lbl기념일.Text = dr("f_기념일")
                    lbl회사우편.Text = dr("f_회사우편")
                    lbl회사주소.Text = dr("f_회사주소")
                    lbl자택우편.Text = dr("f_자택우편")
                    lbl자택주소.Text = dr("f_자택주소")
                    lbl라벨인쇄.Text = dr("f_라벨인쇄")
                    lbl사용자1.Text = dr("f_사용자1")
                    lbl사용자2.Text = dr("f_사용자2")
                    lbl사용자3.Text = dr("f_사용자3")
                    lbl사용자4.Text = dr("f_사용자4")
                    lbl사용자5.Text = dr("f_사용자5")
                    lbl사용자6.Text = dr("f_사용자6")

                    ' The trimmed value "0" removes the border from all 25 labels, lbl메모2
                    ' included; any other value, empty included, gives each label a single-line
                    ' border.
                    If Trim(dr("f_테두리옵션")) = "0" Then
                        lbl그룹.BorderStyle = BorderStyle.None
                        lbl성명.BorderStyle = BorderStyle.None
                        lbl직책.BorderStyle = BorderStyle.None
                        lbl회사명.BorderStyle = BorderStyle.None
                        lbl부서.BorderStyle = BorderStyle.None
                        lbl회사전화.BorderStyle = BorderStyle.None
                        lbl자택전화.BorderStyle = BorderStyle.None
                        lbl휴대폰.BorderStyle = BorderStyle.None
                        lbl팩스.BorderStyle = BorderStyle.None
                        lbl홈페이지.BorderStyle = BorderStyle.None
                        lbl이메일.BorderStyle = BorderStyle.None
                        lbl생일.BorderStyle = BorderStyle.None
                        lbl기념일.BorderStyle = BorderStyle.None
                        lbl회사우편.BorderStyle = BorderStyle.None
                        lbl회사주소.BorderStyle = BorderStyle.None
                        lbl자택우편.BorderStyle = BorderStyle.None
                        lbl자택주소.BorderStyle = BorderStyle.None
                        lbl라벨인쇄.BorderStyle = BorderStyle.None
                        lbl사용자1.BorderStyle = BorderStyle.None
                        lbl사용자2.BorderStyle = BorderStyle.None
                        lbl사용자3.BorderStyle = BorderStyle.None
                        lbl사용자4.BorderStyle = BorderStyle.None
                        lbl사용자5.BorderStyle = BorderStyle.None
                        lbl사용자6.BorderStyle = BorderStyle.None
                        lbl메모2.BorderStyle = BorderStyle.None
                    Else
                        lbl그룹.BorderStyle = BorderStyle.FixedSingle
                        lbl성명.BorderStyle = BorderStyle.FixedSingle
                        lbl직책.BorderStyle = BorderStyle.FixedSingle
                        lbl회사명.BorderStyle = BorderStyle.FixedSingle
                        lbl부서.BorderStyle = BorderStyle.FixedSingle
                        lbl회사전화.BorderStyle = BorderStyle.FixedSingle
                        lbl자택전화.BorderStyle = BorderStyle.FixedSingle
                        lbl휴대폰.BorderStyle = BorderStyle.FixedSingle
                        lbl팩스.BorderStyle = BorderStyle.FixedSingle
                        lbl홈페이지.BorderStyle = BorderStyle.FixedSingle
                        lbl이메일.BorderStyle = BorderStyle.FixedSingle
                        lbl생일.BorderStyle = BorderStyle.FixedSingle
                        lbl기념일.BorderStyle = BorderStyle.FixedSingle
                        lbl회사우편.BorderStyle = BorderStyle.FixedSingle
                        lbl회사주소.BorderStyle = BorderStyle.FixedSingle
                        lbl자택우편.BorderStyle = BorderStyle.FixedSingle
                        lbl자택주소.BorderStyle = BorderStyle.FixedSingle
                        lbl라벨인쇄.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자1.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자2.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자3.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자4.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자5.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자6.BorderStyle = BorderStyle.FixedSingle
                        lbl메모2.BorderStyle = BorderStyle.FixedSingle

                    End If

                    '//////////////////////////////////////////////////////////////////////////////////////////////
                ElseIf dr("f_구분") = "배경색" Then

                    ' Each cell holds a colour as one integer, which CInt converts and FromArgb
                    ' reads as 0xAARRGGBB. For example -16777216 gives opaque black and -1 gives
                    ' opaque white. Text that is not a number makes CInt throw, which ends the
                    ' loop in the Catch.
                    lbl그룹.BackColor = Color.FromArgb(CInt(dr("f_그룹")))
                    lbl성명.BackColor = Color.FromArgb(CInt(dr("f_성명")))
                    lbl직책.BackColor = Color.FromArgb(CInt(dr("f_직책")))
                    lbl회사명.BackColor = Color.FromArgb(CInt(dr("f_회사명")))
                    lbl부서.BackColor = Color.FromArgb(CInt(dr("f_부서")))
                    lbl회사전화.BackColor = Color.FromArgb(CInt(dr("f_회사전화")))
                    lbl자택전화.BackColor = Color.FromArgb(CInt(dr("f_자택전화")))
                    lbl휴대폰.BackColor = Color.FromArgb(CInt(dr("f_휴대폰")))
                    lbl팩스.BackColor = Color.FromArgb(CInt(dr("f_팩스")))
                    lbl홈페이지.BackColor = Color.FromArgb(CInt(dr("f_홈페이지")))
                    lbl이메일.BackColor = Color.FromArgb(CInt(dr("f_이메일")))
                    lbl생일.BackColor = Color.FromArgb(CInt(dr("f_생일")))
                    lbl기념일.BackColor = Color.FromArgb(CInt(dr("f_기념일")))
                    lbl회사우편.BackColor = Color.FromArgb(CInt(dr("f_회사우편")))
                    lbl회사주소.BackColor = Color.FromArgb(CInt(dr("f_회사주소")))
                    lbl자택우편.BackColor = Color.FromArgb(CInt(dr("f_자택우편")))
                    lbl자택주소.BackColor = Color.FromArgb(CInt(dr("f_자택주소")))
                    lbl라벨인쇄.BackColor = Color.FromArgb(CInt(dr("f_라벨인쇄")))
                    lbl사용자1.BackColor = Color.FromArgb(CInt(dr("f_사용자1")))
                    lbl사용자2.BackColor = Color.FromArgb(CInt(dr("f_사용자2")))
                    lbl사용자3.BackColor = Color.FromArgb(CInt(dr("f_사용자3")))
                    lbl사용자4.BackColor = Color.FromArgb(CInt(dr("f_사용자4")))
                    lbl사용자5.BackColor = Color.FromArgb(CInt(dr("f_사용자5")))
                    lbl사용자6.BackColor = Color.FromArgb(CInt(dr("f_사용자6")))
                    ' lbl메모2 takes its colour from the f_메모 column.
                    lbl메모2.BackColor = Color.FromArgb(CInt(dr("f_메모")))

                    '//////////////////////////////////////////////////////////////////////////////////////////////
                ElseIf dr("f_구분") = "글자색" Then

                    ' Foreground colours use the same integer ARGB encoding as the 배경색 row.
                    lbl그룹.ForeColor = Color.FromArgb(CInt(dr("f_그룹")))
                    lbl성명.ForeColor = Color.FromArgb(CInt(dr("f_성명")))
                    lbl직책.ForeColor = Color.FromArgb(CInt(dr("f_직책")))
                    lbl회사명.ForeColor = Color.FromArgb(CInt(dr("f_회사명")))
                    lbl부서.ForeColor = Color.FromArgb(CInt(dr("f_부서")))
                    lbl회사전화.ForeColor = Color.FromArgb(CInt(dr("f_회사전화")))
                    lbl자택전화.ForeColor = Color.FromArgb(CInt(dr("f_자택전화")))
                    lbl휴대폰.ForeColor = Color.FromArgb(CInt(dr("f_휴대폰")))
                    lbl팩스.ForeColor = Color.FromArgb(CInt(dr("f_팩스")))
                    lbl홈페이지.ForeColor = Color.FromArgb(CInt(dr("f_홈페이지")))
                    lbl이메일.ForeColor = Color.FromArgb(CInt(dr("f_이메일")))
                    lbl생일.ForeColor = Color.FromArgb(CInt(dr("f_생일")))
                    lbl기념일.ForeColor = Color.FromArgb(CInt(dr("f_기념일")))
                    lbl회사우편.ForeColor = Color.FromArgb(CInt(dr("f_회사우편")))
                    lbl회사주소.ForeColor = Color.FromArgb(CInt(dr("f_회사주소")))
                    lbl자택우편.ForeColor = Color.FromArgb(CInt(dr("f_자택우편")))
                    lbl자택주소.ForeColor = Color.FromArgb(CInt(dr("f_자택주소")))
                    lbl라벨인쇄.ForeColor = Color.FromArgb(CInt(dr("f_라벨인쇄")))
                    lbl사용자1.ForeColor = Color.FromArgb(CInt(dr("f_사용자1")))
                    lbl사용자2.ForeColor = Color.FromArgb(CInt(dr("f_사용자2")))
                    lbl사용자3.ForeColor = Color.FromArgb(CInt(dr("f_사용자3")))
                    lbl사용자4.ForeColor = Color.FromArgb(CInt(dr("f_사용자4")))
                    lbl사용자5.ForeColor = Color.FromArgb(CInt(dr("f_사용자5")))
                    lbl사용자6.ForeColor = Color.FromArgb(CInt(dr("f_사용자6")))
                    lbl메모2.ForeColor = Color.FromArgb(CInt(dr("f_메모")))

                ElseIf dr("f_구분") = "위치" Then

                ElseIf dr("f_구분") = "길이" Then

                ElseIf dr("f_구분") = "탭순서" Then

                End If

            End While

            ' The reader is closed here, after the last row has been read.
            dr.Close()


        Catch ex As Exception
            ' Any failure is shown as a warning box titled with the form caption. Rows applied
            ' before the failure keep their effect, and the rows after it are not read.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub


End Class
