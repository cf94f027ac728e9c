Imports System.Data.OleDb

''' <summary>
''' 일정 추가/수정 대화상자. T_Task 한 행(반복일정이면 연결문자가 같은 여러 행)과 그에 딸린 T_Halalarm,
''' T_Link, T_TaskJuso 행을 쓴다. 값의 형식은 보기, 검색, 휴지통, 알람이 읽는 형식 그대로이다.
''' </summary>
Public Class frmTaskadd

    Dim Task_Mode As String '"" : 추가, "0" : 단일일정 수정, "1" : 반복일정 중 선택한 일정만 수정, "2" : 선택한 일정과 이후 반복일정 수정
    Dim Task_연결문자 As String '수정할 일정의 f_연결문자 (반복이 아니면 "0")
    Dim Task_iD As String '수정할 일정의 f_id
    Dim Task_Date As Date '추가할 때의 기본 날짜
    Dim 원래년월일 As String = "" '수정할 일정의 읽어온 f_년월일
    Dim 원래완료 As String = "0" '수정할 일정의 읽어온 f_완료
    Dim acmb As clsColorCombo
    Dim Taskadd_FormLoad As Boolean = False '폼의 load 상태
    ''' <summary>참여자 목록의 항목마다 주소록코드, 이름, 그룹을 담는다. lst참여자의 항목 순서와 같다.</summary>
    Dim 참여자목록 As New List(Of String())

    ''' <summary>
    ''' Load runs inside MyBase.ShowDialog and reads these, so they are stored first. ToDb is the
    ''' row's f_연결문자 ("0" or "" for a single schedule), imMode is "" for add, "0" for a single edit,
    ''' "1" for the chosen repeat only and "2" for the chosen repeat and the later ones; iMid is the
    ''' f_id to edit and imDate the day a new schedule starts on.
    ''' </summary>
    Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal ToDb As String, ByVal imMode As String, ByVal iMid As String, ByVal imDate As Date)
        Task_연결문자 = ToDb
        Task_Mode = imMode
        Task_iD = iMid
        Task_Date = imDate
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub frmTaskadd_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txt일정내용.Focus()
    End Sub

    Private Sub frmTaskadd_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Taskadd_FormLoad = False
        ' The form disposes itself on every close, so the next call gets a fresh default instance.
        Me.Dispose()
    End Sub

    Private Sub frmTaskadd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.Control = True AndAlso e.KeyCode = Keys.S) Then
            Call btn저장.PerformClick()
        End If
    End Sub

    Private Sub frmTaskadd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim str카테고리 As String = "i0"
        Dim str알람 As String = "000n"
        Dim cnt1 As Int16

        cmb우선순위.Items.Add("지정안함")
        cmb우선순위.Items.Add("낮음")
        cmb우선순위.Items.Add("중간")
        cmb우선순위.Items.Add("높음")
        cmb우선순위.SelectedIndex = 0
        ' Same list and codes as the schedule defaults in frmOption.
        cmb알람.Items.Add("알람없음")
        cmb알람.Items.Add("0분전 알람")
        cmb알람.Items.Add("3분전 알람")
        cmb알람.Items.Add("5분전 알람")
        cmb알람.Items.Add("10분전 알람")
        cmb알람.Items.Add("15분전 알람")
        cmb알람.Items.Add("30분전 알람")
        cmb알람.Items.Add("1시간전 알람")
        cmb알람.Items.Add("24시간전알람")
        cmb알람.Items.Add("사용자 지정")
        cmb반복.Items.Add("반복없음")
        cmb반복.Items.Add("매일")
        cmb반복.Items.Add("매주")
        cmb반복.Items.Add("2주마다")
        cmb반복.Items.Add("매월")
        cmb반복.Items.Add("매년")
        cmb반복.SelectedIndex = 0

        acmb = New clsColorCombo(cmb카테고리)
        Call cmb카테고리조회()
        Call 참여자조회()

        lbl링크1.Text = ""
        lbl링크2.Text = ""
        lbl링크3.Text = ""
        lbl링크4.Text = ""
        lbl링크5.Text = ""
        btn파일링크.Text = "파일링크無"
        tt1.SetToolTip(btn파일링크, "파일링크 없음")
        tt1.SetToolTip(btn알람소리, "기본소리")
        lbl입력일시.Visible = False

        If Db_Open_Plag = False Then DbOpen()
        ' New schedules take the defaults set in the options (일정추가 settings).
        dr = db.ExecuteReader("Select * from T_Option")
        If dr.Read = True Then
            chk글자굵게.Checked = (Trim(dr.Item("f_일추글자굵게")) = "1")
            Lbl글자색.BackColor = System.Drawing.Color.FromArgb(dr.Item("f_일추글자색"))
            str카테고리 = dr.Item("f_일추카테고리")
            txt이전예고일.Text = Val(dr.Item("f_일추이전예고일"))
            txt이후예고일.Text = Val(dr.Item("f_일추이후예고일"))
            chk하루종일.Checked = (Trim(dr.Item("f_일추하루종일")) = "1")
            str알람 = Trim(dr.Item("f_일추알람"))
        End If
        dr.Close()

        If Task_Mode = "" Then
            Me.Text = "일정 추가"
            btn저장.Tag = "추가"
            Dtp년월일.Value = Task_Date
            Dtp시작시간.Value = Today.AddHours(Now.Hour)
            Dtp종료시간.Value = Dtp시작시간.Value.AddHours(1)
            Dtp반복종료일.Value = Task_Date
        Else
            btn저장.Tag = "수정"
            btn저장.Text = "수정(&O)"
            If Task_Mode = "2" Then
                Me.Text = "일정 수정 (선택한 일정과 이후 반복일정)"
            ElseIf Task_Mode = "1" Then
                Me.Text = "일정 수정 (선택한 반복일정 한건)"
            Else
                Me.Text = "일정 수정"
            End If
            ' A repeat series is made only when adding.
            cmb반복.Enabled = False
            Dtp반복종료일.Enabled = False
            Call 일정읽기(str카테고리, str알람)
        End If

        ' The category code is shown by its name; an unknown code falls back to "없음" at index 0.
        cnt1 = 0
        cmd = db.CreateCommand("Select f_이름 from T_Categori where f_소속 = '일정' and f_코드 = ?")
        cmd.Parameters.AddWithValue("@f_코드", str카테고리)
        dr = cmd.ExecuteReader()
        If dr.Read Then
            For i As Int16 = 1 To cmb카테고리.Items.Count - 1
                If Trim(cmb카테고리.Items(i)) = dr.Item("f_이름") Then
                    cnt1 = i
                    Exit For
                End If
            Next
        End If
        dr.Close()
        If cmb카테고리.Items.Count > 0 Then cmb카테고리.SelectedIndex = cnt1
        Call 알람코드표시(str알람)
        Lbl글자색.Visible = Chk글자색.Checked
        Me.txt일정내용.SelectionStart = 0
        Me.txt일정내용.SelectionLength = 0
        Taskadd_FormLoad = True
    End Sub

    ''' <summary>
    ''' Loads the row Task_iD and its alarm, links and participants into the controls. The category
    ''' code and the alarm code are handed back for Load to show.
    ''' </summary>
    Private Sub 일정읽기(ByRef str카테고리 As String, ByRef str알람 As String)
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim str1 As String
        Dim obj1() As String
        Dim strLink As String = ""
        Dim cnt2 As Int16 = 0
        Dim dt년월일 As Date

        If Db_Open_Plag = False Then DbOpen()
        cmd = db.CreateCommand("Select * from T_Task where f_id = ?")
        cmd.Parameters.AddWithValue("@f_id", CInt(Val(Task_iD)))
        dr = cmd.ExecuteReader()
        If dr.Read = True Then
            ' f_년월일 is yyyyMMdd and f_시분초/f_종료시간 start with HHmm.
            원래년월일 = Trim(dr.Item("f_년월일"))
            dt년월일 = New Date(Val(Mid(원래년월일, 1, 4)), Val(Mid(원래년월일, 5, 2)), Val(Mid(원래년월일, 7, 2)))
            Dtp년월일.Value = dt년월일
            Dtp반복종료일.Value = dt년월일
            str1 = Trim(dr.Item("f_시분초"))
            Dtp시작시간.Value = dt년월일.AddHours(Val(Mid(str1, 1, 2))).AddMinutes(Val(Mid(str1, 3, 2)))
            str1 = Trim(dr.Item("f_종료시간") & "")
            Dtp종료시간.Value = dt년월일.AddHours(Val(Mid(str1, 1, 2))).AddMinutes(Val(Mid(str1, 3, 2)))
            chk하루종일.Checked = (Trim(dr.Item("f_하루종일")) = "1")
            txt일정내용.Text = dr.Item("f_일정내용")
            str카테고리 = dr.Item("f_카테고리")
            ' f_완료 is "0" or the completion day as yyyyMMdd.
            원래완료 = Trim(dr.Item("f_완료"))
            chk완료.Checked = (원래완료 <> "0")
            chk글자굵게.Checked = (Trim(dr.Item("f_글자굵게")) = "1")
            Try
                Lbl글자색.BackColor = System.Drawing.Color.FromArgb(dr.Item("f_글자색"))
            Catch eey As Exception
            End Try
            If IsDBNull(dr.Item("f_글자색여부")) = True Then
                Chk글자색.Checked = False
            Else
                Chk글자색.Checked = (Trim(dr.Item("f_글자색여부")) <> "0")
            End If
            If Trim(dr.Item("f_우선순위")) = "3" Then
                cmb우선순위.SelectedIndex = 1
            ElseIf Trim(dr.Item("f_우선순위")) = "2" Then
                cmb우선순위.SelectedIndex = 2
            ElseIf Trim(dr.Item("f_우선순위")) = "1" Then
                cmb우선순위.SelectedIndex = 3
            Else
                cmb우선순위.SelectedIndex = 0
            End If
            ' "0" means no notice day; otherwise the notice days are yyyyMMdd and shown as a count
            ' of days before and after the schedule.
            str1 = Trim(dr.Item("f_이전예고일"))
            If str1 = "0" Then
                txt이전예고일.Text = "0"
            Else
                txt이전예고일.Text = DateDiff(DateInterval.Day, New Date(Val(Mid(str1, 1, 4)), Val(Mid(str1, 5, 2)), Val(Mid(str1, 7, 2))), dt년월일)
            End If
            str1 = Trim(dr.Item("f_이후예고일"))
            If str1 = "0" Then
                txt이후예고일.Text = "0"
            Else
                txt이후예고일.Text = DateDiff(DateInterval.Day, dt년월일, New Date(Val(Mid(str1, 1, 4)), Val(Mid(str1, 5, 2)), Val(Mid(str1, 7, 2))))
            End If
            str1 = Trim(dr.Item("f_입력일시"))
            lbl입력일시.Text = "입력 일시 : " & Mid(str1, 1, 4) & "년 " & Mid(str1, 5, 2) & "월 " & Mid(str1, 7, 2) & "일 " & Mid(str1, 9, 2) & "시 " & Mid(str1, 11, 2) & "분 " & Mid(str1, 13, 2) & "초"
            lbl입력일시.Visible = True
            If Trim(dr.Item("f_알람유무")) <> "1" Then str알람 = "000n"
        End If
        dr.Close()

        '알람
        If str알람 <> "000n" Then
            str알람 = "000n"
            cmd = db.CreateCommand("Select f_알람몇분전, f_알람소리 from T_Halalarm where f_일정코드 = ?")
            cmd.Parameters.AddWithValue("@f_일정코드", Trim(Str(Val(Task_iD))))
            dr = cmd.ExecuteReader()
            Do While dr.Read = True
                If Trim(dr.Item("f_알람몇분전")) <> "000n" Then
                    str알람 = Trim(dr.Item("f_알람몇분전"))
                    tt1.SetToolTip(btn알람소리, Trim(dr.Item("f_알람소리") & ""))
                End If
            Loop
            dr.Close()
        End If

        '링크 표시 : the first five rows in f_순서 order fill lbl링크1 to lbl링크5.
        cmd = db.CreateCommand("Select f_링크 from T_Link where f_코드 = ? and f_구분 = '일정' order by f_순서")
        cmd.Parameters.AddWithValue("@f_코드", Trim(Str(Val(Task_iD))))
        dr = cmd.ExecuteReader()
        Do While dr.Read = True
            cnt2 = cnt2 + 1
            If cnt2 > 5 Then Exit Do
            str1 = Trim(dr.Item("f_링크") & "")
            Me.Controls("lbl링크" & cnt2).Text = str1
            If UCase(Strings.Left(str1, 4)) <> "HTTP" Then
                obj1 = Split(str1, "\")
                str1 = obj1(UBound(obj1))
            End If
            strLink = IIf(strLink = "", str1, strLink & vbNewLine & str1)
        Loop
        dr.Close()
        If cnt2 > 0 Then
            btn파일링크.Text = "파일링크有"
            tt1.SetToolTip(btn파일링크, strLink)
        End If

        '참여자 : a contact no longer in the address book is still listed with its stored name.
        cmd = db.CreateCommand("Select f_주소록코드, f_이름, f_그룹 from T_TaskJuso where f_일정코드 = ? and f_구분 = '일정'")
        cmd.Parameters.AddWithValue("@f_일정코드", Trim(Str(Val(Task_iD))))
        dr = cmd.ExecuteReader()
        Do While dr.Read = True
            Dim found As Boolean = False
            For i As Integer = 0 To 참여자목록.Count - 1
                If 참여자목록(i)(0) = Trim(dr.Item("f_주소록코드") & "") Then
                    lst참여자.SetItemChecked(i, True)
                    found = True
                    Exit For
                End If
            Next
            If found = False Then
                참여자목록.Add(New String() {Trim(dr.Item("f_주소록코드") & ""), Trim(dr.Item("f_이름") & ""), Trim(dr.Item("f_그룹") & "")})
                lst참여자.Items.Add(Trim(dr.Item("f_이름") & ""), True)
            End If
        Loop
        dr.Close()
    End Sub

    ''' <summary>
    ''' Fills cmb카테고리 through clsColorCombo with the '일정' categories in f_카테고리순서 order, with
    ''' "없음" first for the code "i0", as frmTodoadd does. frmCategori calls it after editing.
    ''' </summary>
    Sub cmb카테고리조회()
        Dim str1(), str2() As String
        Dim cnt1 As Int16
        Dim dr As OleDbDataReader
        If Db_Open_Plag = False Then DbOpen()
        dr = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_카테고리순서")
        cmb카테고리.Items.Clear()
        cnt1 = 0
        ReDim str1(1)
        ReDim str2(1)
        Do While dr.Read
            If cnt1 = 0 Then
                ReDim Preserve str1(cnt1)
                ReDim Preserve str2(cnt1)
                str1(cnt1) = "-1"
                str2(cnt1) = "없음"
                cnt1 = cnt1 + 1
            End If
            If dr.Item("f_코드") <> "i0" Then
                ReDim Preserve str1(cnt1)
                ReDim Preserve str2(cnt1)
                str1(cnt1) = dr.Item("f_카테고리색")
                str2(cnt1) = dr.Item("f_이름")
                cnt1 = cnt1 + 1
            End If
        Loop
        dr.Close()
        acmb.cmbLoad(str1, str2, cmb카테고리)
    End Sub

    ''' <summary>Lists the address-book contacts that are not deleted, for the participants.</summary>
    Private Sub 참여자조회()
        Dim dr As OleDbDataReader
        If Db_Open_Plag = False Then DbOpen()
        lst참여자.Items.Clear()
        참여자목록.Clear()
        dr = db.ExecuteReader("Select f_id, f_성명, f_그룹 from T_Juso where f_삭제여부 = '0' order by f_성명")
        Do While dr.Read
            참여자목록.Add(New String() {Trim(Str(dr.Item("f_id"))), Trim(dr.Item("f_성명") & ""), Trim(dr.Item("f_그룹") & "")})
            lst참여자.Items.Add(Trim(dr.Item("f_성명") & ""))
        Loop
        dr.Close()
    End Sub

    ''' <summary>
    ''' The alarm as the four-character code T_Halalarm.f_알람몇분전 and T_Option.f_일추알람 hold:
    ''' HHMM before the start, "000n" for no alarm.
    ''' </summary>
    Function 알람코드() As String
        Select Case cmb알람.SelectedIndex
            Case 1 : Return "0000"
            Case 2 : Return "0003"
            Case 3 : Return "0005"
            Case 4 : Return "0010"
            Case 5 : Return "0015"
            Case 6 : Return "0030"
            Case 7 : Return "0100"
            Case 8 : Return "2400"
            Case 9 : Return Format(Val(txt알람시.Text), "00") & Format(Val(txt알람분.Text), "00")
            Case Else : Return "000n"
        End Select
    End Function

    Private Sub 알람코드표시(ByVal str알람 As String)
        Select Case Trim(str알람)
            Case "000n" : cmb알람.SelectedIndex = 0
            Case "0000" : cmb알람.SelectedIndex = 1
            Case "0003" : cmb알람.SelectedIndex = 2
            Case "0005" : cmb알람.SelectedIndex = 3
            Case "0010" : cmb알람.SelectedIndex = 4
            Case "0015" : cmb알람.SelectedIndex = 5
            Case "0030" : cmb알람.SelectedIndex = 6
            Case "0100" : cmb알람.SelectedIndex = 7
            Case "2400" : cmb알람.SelectedIndex = 8
            Case Else
                cmb알람.SelectedIndex = 9
                txt알람시.Text = Val(Mid(Trim(str알람), 1, 2))
                txt알람분.Text = Val(Mid(Trim(str알람), 3, 2))
        End Select
    End Sub

    ''' <summary>
    ''' The alarm moment as T_Halalarm.f_알람시간 holds it, yyyyMMddHHmmss: the schedule's day and start
    ''' time less the HHMM of the code. Tmr알람 fires on an exact match with the clock.
    ''' </summary>
    Shared Function 알람시간계산(ByVal str년월일 As String, ByVal str시분초 As String, ByVal str알람 As String) As String
        Dim dt As Date
        dt = New Date(Val(Mid(str년월일, 1, 4)), Val(Mid(str년월일, 5, 2)), Val(Mid(str년월일, 7, 2)), Val(Mid(str시분초, 1, 2)), Val(Mid(str시분초, 3, 2)), 0)
        dt = dt.AddMinutes(-(Val(Mid(str알람, 1, 2)) * 60 + Val(Mid(str알람, 3, 2))))
        Return Format(dt, "yyyyMMddHHmmss")
    End Function

    ''' <summary>
    ''' The days of a repeat series from its first day to the end day: 0 none, 1 daily, 2 weekly,
    ''' 3 every two weeks, 4 monthly, 5 yearly. Months and years count from the first day, so the
    ''' 31st falls on the last day of a shorter month.
    ''' </summary>
    Shared Function 반복일자목록(ByVal dt시작 As Date, ByVal int반복 As Integer, ByVal dt종료 As Date) As List(Of Date)
        Dim lst As New List(Of Date)
        Dim dt As Date = dt시작.Date
        Dim n As Integer = 0
        Do
            lst.Add(dt)
            If int반복 = 0 Then Exit Do
            n = n + 1
            Select Case int반복
                Case 1 : dt = dt시작.Date.AddDays(n)
                Case 2 : dt = dt시작.Date.AddDays(7 * n)
                Case 3 : dt = dt시작.Date.AddDays(14 * n)
                Case 4 : dt = dt시작.Date.AddMonths(n)
                Case 5 : dt = dt시작.Date.AddYears(n)
            End Select
        Loop While dt <= dt종료.Date
        Return lst
    End Function

    ''' <summary>
    ''' The rule of a repeat series: f_연결문자 is 20 characters of its own (the time it was made,
    ''' "-", four random digits, "-") followed by the last day, yyyyMMdd, of its rows not deleted.
    ''' After a change the whole series, deleted rows too, takes the key with the new last day, as
    ''' the delete, move and restore jobs do. Returns the key now in use.
    ''' </summary>
    Shared Function 연결문자정리(ByVal str연결문자 As String) As String
        Dim cmd As OleDbCommand
        Dim obj As Object
        Dim str새연결문자 As String
        If Trim(str연결문자) = "" Or Trim(str연결문자) = "0" Then Return str연결문자
        cmd = db.CreateCommand("select max(f_년월일) from T_Task where f_연결문자 = ? and f_삭제여부 = '0'")
        cmd.Parameters.AddWithValue("@f_연결문자", str연결문자)
        obj = cmd.ExecuteScalar()
        If IsDBNull(obj) OrElse obj Is Nothing Then Return str연결문자
        str새연결문자 = Mid(str연결문자, 1, 20) & Mid(obj, 1, 8)
        If str새연결문자 <> str연결문자 Then
            cmd = db.CreateCommand("Update T_Task set f_연결문자 = ? where f_연결문자 = ?")
            cmd.Parameters.AddWithValue("@new", str새연결문자)
            cmd.Parameters.AddWithValue("@old", str연결문자)
            cmd.ExecuteNonQuery()
        End If
        Return str새연결문자
    End Function

    Private Sub btn저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn저장.Click
        Call SpaceDel(Me.txt일정내용)
        If Len(Trim(txt일정내용.Text)) = 0 Then
            MsgBox("일정의 내용을 입력하지 않았습니다.")
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            Call Save일정저장()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End Try
        Call 화면갱신()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the schedule. Adding inserts one row per day of the series; mode "0" and "1" update the
    ''' chosen row; mode "2" updates the chosen row and the later rows of its series, moving their
    ''' days by as many days as the chosen one moved. Each row's alarm, links and participants are
    ''' rewritten with it.
    ''' </summary>
    Sub Save일정저장()
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim str카테고리 As String
        Dim str연결문자 As String
        Dim str완료 As String
        Dim str년월일 As String
        Dim lst일자 As List(Of Date)
        Dim lstiD As New List(Of String)
        Dim lst년월일 As New List(Of String)
        Dim int이동일 As Long
        Dim idx As Integer

        If Db_Open_Plag = False Then DbOpen()
        ' The category code is looked up by its display name; a name with no match is saved as "i0".
        cmd = db.CreateCommand("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = ? order by f_이름")
        cmd.Parameters.AddWithValue("@f_이름", Trim(cmb카테고리.Text))
        dr = cmd.ExecuteReader()
        If dr.Read Then
            str카테고리 = dr.Item("f_코드")
        Else
            str카테고리 = "i0"
        End If
        dr.Close()

        If btn저장.Tag = "추가" Then
            lst일자 = 반복일자목록(Dtp년월일.Value, cmb반복.SelectedIndex, Dtp반복종료일.Value)
            If lst일자.Count > 1 Then
                Randomize()
                str연결문자 = Format(Now, "yyyyMMddHHmmss") & "-" & Format(Int(9998 * Rnd() + 1), "0000") & "-" & Format(lst일자(lst일자.Count - 1), "yyyyMMdd")
            Else
                ' A single schedule keeps a blank key, as the other inserts write it.
                str연결문자 = " "
            End If
            str완료 = IIf(chk완료.Checked, Format(Now.Date, "yyyyMMdd"), "0")
            For Each dt As Date In lst일자
                Call 일정행쓰기("", Format(dt, "yyyyMMdd"), str연결문자, str카테고리, str완료)
            Next
        Else
            ' A completion day already stored is kept; a newly ticked one is today.
            If chk완료.Checked Then
                str완료 = IIf(원래완료 <> "0" And 원래완료 <> "", 원래완료, Format(Now.Date, "yyyyMMdd"))
            Else
                str완료 = "0"
            End If
            str년월일 = Format(Dtp년월일.Value, "yyyyMMdd")
            If Task_Mode = "2" And Task_연결문자 > "0" Then
                int이동일 = DateDiff(DateInterval.Day, New Date(Val(Mid(원래년월일, 1, 4)), Val(Mid(원래년월일, 5, 2)), Val(Mid(원래년월일, 7, 2))), Dtp년월일.Value.Date)
                cmd = db.CreateCommand("Select f_id, f_년월일 from T_Task where f_연결문자 = ? and f_년월일 >= ? and f_삭제여부 = '0' order by f_년월일")
                cmd.Parameters.AddWithValue("@f_연결문자", Task_연결문자)
                cmd.Parameters.AddWithValue("@f_년월일", 원래년월일)
                dr = cmd.ExecuteReader()
                Do While dr.Read
                    lstiD.Add(Trim(Str(dr.Item("f_id"))))
                    lst년월일.Add(Trim(dr.Item("f_년월일")))
                Loop
                dr.Close()
                For idx = 0 To lstiD.Count - 1
                    Dim dt As Date = New Date(Val(Mid(lst년월일(idx), 1, 4)), Val(Mid(lst년월일(idx), 5, 2)), Val(Mid(lst년월일(idx), 7, 2))).AddDays(int이동일)
                    If lstiD(idx) = Trim(Str(Val(Task_iD))) Then
                        Call 일정행쓰기(lstiD(idx), Format(dt, "yyyyMMdd"), Task_연결문자, str카테고리, str완료)
                    Else
                        ' The other rows of the series keep their own completion.
                        Call 일정행쓰기(lstiD(idx), Format(dt, "yyyyMMdd"), Task_연결문자, str카테고리, Nothing)
                    End If
                Next
            Else
                Call 일정행쓰기(Trim(Str(Val(Task_iD))), str년월일, Nothing, str카테고리, str완료)
            End If
            If Task_연결문자 > "0" Then Call 연결문자정리(Task_연결문자)
        End If
    End Sub

    ''' <summary>
    ''' Inserts (striD "") or updates (striD the f_id) one T_Task row with the form's values on the day
    ''' str년월일, then rewrites its T_Halalarm, T_Link and T_TaskJuso rows. str연결문자 Nothing keeps
    ''' the stored key, str완료 Nothing the stored completion.
    ''' </summary>
    Private Sub 일정행쓰기(ByVal striD As String, ByVal str년월일 As String, ByVal str연결문자 As String, ByVal str카테고리 As String, ByVal str완료 As String)
        Dim cmd As OleDbCommand
        Dim dt As Date = New Date(Val(Mid(str년월일, 1, 4)), Val(Mid(str년월일, 5, 2)), Val(Mid(str년월일, 7, 2)))
        Dim str시분초 As String = Format(Dtp시작시간.Value, "HHmm") & "00"
        Dim str종료시간 As String = Format(Dtp종료시간.Value, "HHmm") & "00"
        Dim str이전예고일 As String = "0"
        Dim str이후예고일 As String = "0"
        Dim str알람 As String = 알람코드()
        Dim str알람소리 As String = Trim(tt1.GetToolTip(btn알람소리))
        Dim str우선순위 As String = "9"
        Dim str링크유무 As String = "0"
        Dim str인명 As String = IIf(lst참여자.CheckedIndices.Count > 0, "1", "0")
        Dim i As Integer

        ' Notice days are stored as yyyyMMdd, "0" when none.
        If Val(txt이전예고일.Text) > 0 Then str이전예고일 = Format(dt.AddDays(-Val(txt이전예고일.Text)), "yyyyMMdd")
        If Val(txt이후예고일.Text) > 0 Then str이후예고일 = Format(dt.AddDays(Val(txt이후예고일.Text)), "yyyyMMdd")
        If cmb우선순위.SelectedIndex = 1 Then
            str우선순위 = "3"
        ElseIf cmb우선순위.SelectedIndex = 2 Then
            str우선순위 = "2"
        ElseIf cmb우선순위.SelectedIndex = 3 Then
            str우선순위 = "1"
        End If
        If lbl링크1.Text <> "" Or lbl링크2.Text <> "" Or lbl링크3.Text <> "" Or lbl링크4.Text <> "" Or lbl링크5.Text <> "" Then str링크유무 = "1"
        If str알람소리 = "" Then str알람소리 = "기본소리"

        If striD = "" Then
            cmd = db.CreateCommand("insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_글자색여부,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시,f_삭제여부,f_인명참여여부)values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'0',?)")
            cmd.Parameters.AddWithValue("@f_년월일", str년월일)
            cmd.Parameters.AddWithValue("@f_시분초", str시분초)
            cmd.Parameters.AddWithValue("@f_일정내용", txt일정내용.Text)
            cmd.Parameters.AddWithValue("@f_카테고리", str카테고리)
            cmd.Parameters.AddWithValue("@f_연결문자", str연결문자)
            cmd.Parameters.AddWithValue("@f_완료", str완료)
        Else
            ' Nothing leaves the stored key or completion as it is.
            cmd = db.CreateCommand("Update T_Task set f_년월일 = ?,f_시분초 = ?,f_일정내용 = ?,f_카테고리 = ?" & IIf(str연결문자 Is Nothing, "", ",f_연결문자 = ?") & IIf(str완료 Is Nothing, "", ",f_완료 = ?") & ",f_이전예고일 = ?,f_이후예고일 = ?,f_글자굵게 = ?,f_글자색 = ?,f_글자색여부 = ?,f_알람유무 = ?,f_링크유무 = ?,f_종료시간 = ?,f_하루종일 = ?,f_우선순위 = ?,f_인명참여여부 = ? where f_id = ?")
            cmd.Parameters.AddWithValue("@f_년월일", str년월일)
            cmd.Parameters.AddWithValue("@f_시분초", str시분초)
            cmd.Parameters.AddWithValue("@f_일정내용", txt일정내용.Text)
            cmd.Parameters.AddWithValue("@f_카테고리", str카테고리)
            If str연결문자 IsNot Nothing Then cmd.Parameters.AddWithValue("@f_연결문자", str연결문자)
            If str완료 IsNot Nothing Then cmd.Parameters.AddWithValue("@f_완료", str완료)
        End If
        cmd.Parameters.AddWithValue("@f_이전예고일", str이전예고일)
        cmd.Parameters.AddWithValue("@f_이후예고일", str이후예고일)
        cmd.Parameters.AddWithValue("@f_글자굵게", IIf(chk글자굵게.Checked, "1", "0"))
        ' The colour is stored as an ARGB integer even when Chk글자색 is off; f_글자색여부 decides.
        cmd.Parameters.AddWithValue("@f_글자색", CStr(Lbl글자색.BackColor.ToArgb))
        cmd.Parameters.AddWithValue("@f_글자색여부", IIf(Chk글자색.Checked, "1", "0"))
        cmd.Parameters.AddWithValue("@f_알람유무", IIf(str알람 = "000n", "0", "1"))
        cmd.Parameters.AddWithValue("@f_링크유무", str링크유무)
        cmd.Parameters.AddWithValue("@f_종료시간", str종료시간)
        cmd.Parameters.AddWithValue("@f_하루종일", IIf(chk하루종일.Checked, "1", "0"))
        cmd.Parameters.AddWithValue("@f_우선순위", str우선순위)
        If striD = "" Then
            cmd.Parameters.AddWithValue("@f_입력일시", Format(Now, "yyyyMMddHHmmss"))
            cmd.Parameters.AddWithValue("@f_인명참여여부", str인명)
            cmd.ExecuteNonQuery()
            ' The new row's id is the largest f_id, taken on the same connection right after the
            ' insert, as the other inserts of T_Task take it.
            cmd = db.CreateCommand("select max(f_id) from T_Task")
            striD = Trim(Str(cmd.ExecuteScalar()))
        Else
            cmd.Parameters.AddWithValue("@f_인명참여여부", str인명)
            cmd.Parameters.AddWithValue("@f_id", CInt(Val(striD)))
            cmd.ExecuteNonQuery()
            cmd = db.CreateCommand("delete from T_Halalarm where f_일정코드 = ?")
            cmd.Parameters.AddWithValue("@f_일정코드", striD)
            cmd.ExecuteNonQuery()
            cmd = db.CreateCommand("delete from T_Link where f_코드 = ? and f_구분 = '일정'")
            cmd.Parameters.AddWithValue("@f_코드", striD)
            cmd.ExecuteNonQuery()
            cmd = db.CreateCommand("delete from T_TaskJuso where f_일정코드 = ? and f_구분 = '일정'")
            cmd.Parameters.AddWithValue("@f_일정코드", striD)
            cmd.ExecuteNonQuery()
        End If

        '알람 입력
        If str알람 <> "000n" Then
            cmd = db.CreateCommand("insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values (?,?,?,?)")
            cmd.Parameters.AddWithValue("@f_일정코드", striD)
            cmd.Parameters.AddWithValue("@f_알람시간", 알람시간계산(str년월일, str시분초, str알람))
            cmd.Parameters.AddWithValue("@f_알람몇분전", str알람)
            cmd.Parameters.AddWithValue("@f_알람소리", str알람소리)
            cmd.ExecuteNonQuery()
        End If

        '링크 입력 : f_순서 follows the label slot, so an empty slot leaves a gap.
        For i = 1 To 5
            If Me.Controls("lbl링크" & i).Text <> "" Then
                cmd = db.CreateCommand("insert into T_Link (f_코드,f_링크,f_순서,f_구분)values (?,?,?,'일정')")
                cmd.Parameters.AddWithValue("@f_코드", striD)
                cmd.Parameters.AddWithValue("@f_링크", Me.Controls("lbl링크" & i).Text)
                cmd.Parameters.AddWithValue("@f_순서", CStr(i))
                cmd.ExecuteNonQuery()
            End If
        Next

        '일정참여자 입력
        For Each i In lst참여자.CheckedIndices
            cmd = db.CreateCommand("insert into T_TaskJuso (f_일정코드,f_주소록코드,f_이름,f_그룹,f_구분)values (?,?,?,?,'일정')")
            cmd.Parameters.AddWithValue("@f_일정코드", striD)
            cmd.Parameters.AddWithValue("@f_주소록코드", 참여자목록(i)(0))
            cmd.Parameters.AddWithValue("@f_이름", 참여자목록(i)(1))
            cmd.Parameters.AddWithValue("@f_그룹", 참여자목록(i)(2))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Refreshes the view that opened the dialog (from the main window, its active view) and the main
    ''' window's list of today's alarms.
    ''' </summary>
    Private Sub 화면갱신()
        Dim frm As Form = Me.Owner
        Try
            If frm IsNot Nothing AndAlso frm.Name = "frmMain" Then frm = frmMain.ActiveMdiChild
            If frm IsNot Nothing Then
                Select Case frm.Name
                    Case "frmDaily"
                        Call frmDaily.Grd할일조회()
                        Try
                            frmDaily.BackgroundWorker2.RunWorkerAsync()
                        Catch ex As Exception
                        End Try
                    Case "frmWeekly"
                        Call frmWeekly.Calender_build()
                    Case "frmMonthly"
                        Call frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)
                    Case "frmFind"
                        Call frmFind.Grd통합검색()
                    Case "frmJusoMain"
                        Call frmJusoMain.BonmunLoad()
                End Select
            End If
            If frm IsNot Nothing Then frmMain.grd오늘알람조회()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btn닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn닫기.Click
        Me.Close()
    End Sub

    Private Sub btn카테고리변경_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn카테고리변경.Click
        frmCategori.ShowDialog(Me, "일정추가")
    End Sub

    Private Sub cmb카테고리_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb카테고리.SelectedIndexChanged
        '선택아이템에대한 태그에 코드를 입력 (frmCategori reselects it by this code)
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        If Db_Open_Plag = False Then DbOpen()
        cmd = db.CreateCommand("Select f_코드 from T_Categori where f_소속 = '일정' and f_이름 = ?")
        cmd.Parameters.AddWithValue("@f_이름", Trim(cmb카테고리.Text))
        dr = cmd.ExecuteReader()
        If dr.Read Then
            cmb카테고리.Tag = dr.Item("f_코드")
        Else
            cmb카테고리.Tag = "i0"
        End If
        dr.Close()
    End Sub

    Private Sub btn파일링크_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn파일링크.Click
        frmLink.ShowDialog(Me, "일정", Me.btn파일링크)
    End Sub

    Private Sub btn알람소리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn알람소리.Click
        frmLink.ShowDialog(Me, "일정알람", Me.btn알람소리)
    End Sub

    Private Sub btn기호_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn기호.Click
        Try
            Call frmGiho.ShowDialog(Me, "일정추가")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Lbl글자색_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl글자색.Click
        If (colordialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Lbl글자색.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Chk글자색_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk글자색.CheckedChanged
        If Me.Chk글자색.Checked = True Then
            Me.Lbl글자색.Visible = True
            If Taskadd_FormLoad = False Then Exit Sub '-- Load 중 발생시 컬러다이아로그 실행 안함 --
            If (colordialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Lbl글자색.BackColor = colordialog.Color
            End If
        Else
            Me.Lbl글자색.Visible = False
        End If
    End Sub

    Private Sub chk하루종일_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk하루종일.CheckedChanged
        Dtp시작시간.Enabled = Not chk하루종일.Checked
        Dtp종료시간.Enabled = Not chk하루종일.Checked
    End Sub

    Private Sub cmb알람_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb알람.SelectedIndexChanged
        ' Hours and minutes are typed only for "사용자 지정".
        txt알람시.Enabled = (cmb알람.SelectedIndex = 9)
        txt알람분.Enabled = (cmb알람.SelectedIndex = 9)
        btn알람소리.Enabled = (cmb알람.SelectedIndex > 0)
    End Sub

    Private Sub cmb반복_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb반복.SelectedIndexChanged
        Dtp반복종료일.Enabled = (cmb반복.SelectedIndex > 0 And Task_Mode = "")
    End Sub

    Private Sub Dtp시작시간_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dtp시작시간.ValueChanged
        If Format(Dtp시작시간.Value, "HHmm") > Format(Dtp종료시간.Value, "HHmm") Then Dtp종료시간.Value = Dtp시작시간.Value
    End Sub

    Private Sub txt일정내용_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt일정내용.GotFocus
        ' Enter inserts a line break in the content box, so the accept button is off while it has focus.
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txt일정내용_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt일정내용.LostFocus
        Me.AcceptButton = Me.btn저장
    End Sub

End Class
