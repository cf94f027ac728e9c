Imports System.IO


Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the phrase settings from this form onto frmMain.Lbl경구 immediately. The two colour
    ''' labels' BackColor values become the label's background and text colours, and then height,
    ''' visibility and font are set. Any exception is caught and ignored with no message, so a
    ''' failure part way through leaves the label partly updated.
    ''' </summary>
    Private Sub Sub_Phrase_change()
        Dim FtNew As Font
        Try
            frmMain.Lbl경구.BackColor = Lbl경구배경색.BackColor
            frmMain.Lbl경구.ForeColor = Lbl경구글자색.BackColor

            ' The text is normalised through Val and then Str before it is compared. For example,
            ' "03" gives 3 and matches "3", so the height is 47.
            If Trim(Str(Val(txt경구높이.Text))) = "1" Then   '1줄일 경우
                frmMain.Lbl경구.Height = 22
            ElseIf Trim(Str(Val(txt경구높이.Text))) = "2" Then '2줄
                frmMain.Lbl경구.Height = 35
            ElseIf Trim(Str(Val(txt경구높이.Text))) = "3" Then '3줄
                frmMain.Lbl경구.Height = 47
            ElseIf Trim(Str(Val(txt경구높이.Text))) = "4" Then '4줄
                frmMain.Lbl경구.Height = 60
            Else
                ' Anything outside 1 to 4 lands here, such as empty text (Val 0), "2.5" or "5",
                ' and gives a height of 21. That is one pixel less than the one-line height.
                frmMain.Lbl경구.Height = 21
            End If
            If Chk화면상단경구.Checked Then
                frmMain.Lbl경구.Visible = True
            Else
                frmMain.Lbl경구.Visible = False
            End If

            ' The label's current font family is kept, but the size is always 9.5. The style is
            ' either Bold or Regular, so any other style the label had is dropped.
            If Chk경구글자굵게.Checked Then
                FtNew = New Font(frmMain.Lbl경구.Font.FontFamily, 9.5, FontStyle.Bold)
                frmMain.Lbl경구.Font = FtNew
            Else
                FtNew = New Font(frmMain.Lbl경구.Font.FontFamily, 9.5, FontStyle.Regular)
                frmMain.Lbl경구.Font = FtNew
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnBell_Click(sender As Object, e As EventArgs) Handles btnBell.Click
        Try

            ' OFDial is shared with btn특기Bell_Click. Reset clears the filter, title and paths left
            ' by the previous use before this dialog sets its own.
            With OFDial
                .Reset() 'Reset first
                If txtAlarm.Text = "" Then
                    .InitialDirectory = My.Application.Info.DirectoryPath
                Else
                    ' The dialog starts from the current text of txtAlarm. When the box is empty,
                    ' it starts from the application folder instead.
                    .InitialDirectory = txtAlarm.Text
                End If

                .AddExtension = False
                .CheckFileExists = True ' must exist to be a valid selection
                .CheckPathExists = True ' must exist to be a valid selection
                .DefaultExt = ""
                .DereferenceLinks = True
                .Filter = "음악파일(mp3,wav)|*.mp3;*.wav|All Files|*.*"
                .Multiselect = False ' only allow one file to be selected
                .RestoreDirectory = True ' restore to original directory after selecting from diff
                .ShowReadOnly = False ' don't allow read only to be selected
                .Title = "Select a file" ' default is Open
                .ValidateNames = True

                ' On Cancel, txtAlarm keeps its old text. btnBell.Click is also handled by
                ' Chk일정내용한줄_CheckedChanged, so the Apply button is enabled even when the dialog is
                ' cancelled.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtAlarm.Text = .FileName
                Else
                    Exit Sub
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub rbtn사용자파일_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn사용자파일.CheckedChanged
        ' The path box can be edited only while the user-file option is selected.
        If rbtn사용자파일.Checked = True Then
            txtAlarm.Enabled = True
        Else
            txtAlarm.Enabled = False
        End If
    End Sub

    Private Sub rbtn기본파일_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn기본파일.CheckedChanged
        ' The default-file label is enabled only while the default-file option is selected.
        If rbtn기본파일.Checked = True Then
            Lbl기본파일.Enabled = True
        Else
            Lbl기본파일.Enabled = False
        End If
    End Sub

    Private Sub Lbl글자색_Click(sender As Object, e As EventArgs) Handles Lbl글자색.Click
        ' The chosen colour is kept only as the label's BackColor. That colour is what
        ' Sub_Phrase_change and the other colour labels read as the setting. On Cancel the colour
        ' is left as it was.
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl글자색.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub cmb알람_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb알람.SelectedIndexChanged
        ' Any other index hides the hour and minute boxes and their labels, but their text is
        ' kept.
        If cmb알람.SelectedIndex = 9 Then           '특정시간 일경우
            txt알람시.Visible = True
            lbl알람시.Visible = True
            txt알람분.Visible = True
            lbl알람분.Visible = True
        Else
            txt알람시.Visible = False
            lbl알람시.Visible = False
            txt알람분.Visible = False
            lbl알람분.Visible = False
        End If
    End Sub

    Private Sub frmOption_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
    End Sub

    Private Sub frmOption_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' This clears Change_Plag and disables Apply once the form is first shown. Change events
        ' raised while the controls were being filled before that therefore do not count as user
        ' changes.
        Change_Plag = False
        btn적용.Enabled = False
    End Sub

    Private Sub Chk일정내용한줄_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn완료색.CheckedChanged, Rbtn완료줄.CheckedChanged, _
        rbtn주간일토.CheckedChanged, rbtn주간월일.CheckedChanged, chk주간주번호.CheckedChanged, chk주간시간표시.CheckedChanged, _
        chk월간시간표시.CheckedChanged, chk월간일정한줄.CheckedChanged, chk주간일정한줄.CheckedChanged, Chk추진내용한줄.CheckedChanged, _
        Chk일정내용한줄.CheckedChanged, chk일간주번호.CheckedChanged, rbtnAlarm9.CheckedChanged, rbtnAlarm1.CheckedChanged, _
        btnBell.Click, rbtn사용자파일.CheckedChanged, rbtn기본파일.CheckedChanged, chk글자굵게.CheckedChanged, _
        chk하루종일.CheckedChanged, Txt예고일2.ValueChanged, Txt예고일1.ValueChanged, cmb알람.SelectedIndexChanged, _
        cmb카테고리.SelectedIndexChanged, Lbl글자색.Click, txt알람분.TextChanged, txt알람시.TextChanged, _
        rbtn일정정렬우선순위.CheckedChanged, rbtn일정정렬시간.CheckedChanged, rbtn추진정렬시작일시.CheckedChanged, _
        rbtn추진정렬우선순위.CheckedChanged, rbtn추진정렬입력일시.CheckedChanged, rbtn월별시작.CheckedChanged, _
        rbtn주별시작.CheckedChanged, rbtn일별시작.CheckedChanged, txtPgmName.TextChanged, chk트레이비번.CheckedChanged, _
        chk트레이종료.CheckedChanged, cmb웹실행.SelectedIndexChanged, rbtn숨기지않음.CheckedChanged, rbtn숨김.CheckedChanged, _
        lbl배경색주월평일.Click, lbl배경색주월휴일.Click, lbl배경색일월메모.Click, lbl배경색일일메모.Click, _
        lbl배경색일추진.Click, lbl배경색일일정.Click, lbl배경색일특기.Click, lbl배경색마지막일정.Click, _
        lbl배경색주월오늘.Click, Lbl특기글자색.Click, Lbl추진글자색.Click, txt경구높이.ValueChanged, _
        Lbl경구글자색.Click, Lbl경구배경색.Click, Chk경구글자굵게.CheckedChanged, Chk화면상단경구.CheckedChanged, _
        txt일메모.TextChanged, txt월메모.TextChanged, Chk메모비번.CheckedChanged, Chk주소록비번.CheckedChanged, _
        chkFtp종료시자동전송.CheckedChanged, chkFtp화면띄움.CheckedChanged, cmb월별fontsize.SelectedIndexChanged, _
        cmb주별fontsize.SelectedIndexChanged, cmb일별fontsize.SelectedIndexChanged, chk일정초표시.CheckedChanged, _
        Lbl경구글자색3.Click, Lbl경구배경색3.Click, Lbl경구글자색2.Click, Lbl경구배경색2.Click, _
        chk경구배경색바뀜.CheckedChanged, cmb경구변경주기.SelectedIndexChanged, chk글자에맞춤.CheckedChanged, _
        txt자동백업폴더.TextChanged, cmb자료갱신주기.SelectedIndexChanged, lbl배경색홀수줄.Click, _
        lbl배경색다른달날짜.Click, chk일정추가커서위치내용.CheckedChanged
        ' One handler serves every listed control, so any edit, selection or colour-label click
        ' marks the options as changed. Colour-label clicks count even when the colour dialog is
        ' cancelled.
        Change_Plag = True
        btn적용.Enabled = True
    End Sub
    Private Sub txtpass1_GotFocus(sender As Object, e As EventArgs) Handles txtpass1.GotFocus
        ' The whole text is selected on focus, so typing replaces the old entry instead of adding
        ' to it.
        txtpass1.SelectAll()
    End Sub
    Private Sub DbPassCon()
        ' The database is opened only when Db_Open_Plag reports it closed.
        If Db_Open_Plag = False Then    'DB 가 열려있지않으면
            DbOpen()
        End If
    End Sub
    Private Sub txtpass2_GotFocus(sender As Object, e As EventArgs) Handles txtpass2.GotFocus
        txtpass2.SelectAll()
    End Sub

    Private Sub txtpass3_GotFocus(sender As Object, e As EventArgs) Handles txtpass3.GotFocus
        txtpass3.SelectAll()
    End Sub

    Private Sub btnPass_Click(sender As Object, e As EventArgs) Handles btnPass.Click
        Dim ds As Protects.DesPr
        Try

            'msgbox 값을 보고 변경할 경우 다음 변경
            Dim mValue As String = MsgBox("비밀번호를 변경하시겠습니까?" & vbCrLf & vbCrLf & "비밀번호를 분실하면 프로그램을 실행할 수 없습니다. 주의하십시오", MsgBoxStyle.YesNo)
            ' MsgBox returns a MsgBoxResult, which is stored as text here and then compared with
            ' vbNo. Answering No leaves before any database access.
            If mValue = vbNo Then Exit Sub

            Dim dr As System.Data.OleDb.OleDbDataReader
            Dim Sqlstr As String
            Dim resultn As Integer
            Dim pass As String = ""

            If Db_Open_Plag = False Then    'DB 가 열려있지않으면
                DbOpen()
            End If

            ' One DesPr object is used both to unprotect the stored password and to protect the
            ' new one. Both directions use the same key string and the same salt string.
            ds = New Protects.DesPr("YOUR_DES_KEY")

            Sqlstr = "Select f_비번 from T_Option"
            dr = db.ExecuteReader2(Sqlstr)

            ' If T_Option has no row, pass stays empty, so the current-password check below is
            ' skipped.
            If dr.Read Then
                pass = Trim(dr.Item("f_비번"))    'Read Option DB Value
            End If
            dr.Close()

            ' The current password is checked only when a non-empty value is stored. With none
            ' stored, txtpass1 is ignored.
            If pass <> "" Then
                pass = ds.UnProtectSt(pass, "YOUR_DES_SALT")
                If txtpass1.Text <> pass Then
                    MsgBox("입력하신 현재 비밀번호가 정확하지 않습니다. 다시 입력해 주세요.")
                    txtpass1.Focus()
                    Exit Sub
                End If
            End If

            ' The two new entries must match exactly, including spaces. On a mismatch both boxes
            ' are cleared, focus returns to the first one, and nothing is written.
            If txtpass2.Text <> txtpass3.Text Then
                MsgBox("[새비밀번호]와 [새비밀번호 확인]이 일치하지 않습니다.", MsgBoxStyle.Information)
                txtpass2.Text = ""
                txtpass3.Text = ""
                txtpass2.Focus()
                Exit Sub
            End If

            ' A new password made only of spaces counts as empty and is stored as empty text.
            ' Afterwards, the check above is skipped on the next change.
            If Trim(txtpass2.Text) = "" Then
                pass = ""
            Else
                pass = ds.ProtectSt(txtpass2.Text, "YOUR_DES_SALT")
            End If

            ' The UPDATE has no WHERE clause, so it sets f_비번 on every T_Option row. Doubling the
            ' single quotes keeps the value inside the SQL string literal. No message is shown
            ' after a successful update.
            Sqlstr = "Update T_Option set f_비번 = '" & pass.Replace("'", "''") & "'"
            resultn = db.ExecuteNonQuery(Sqlstr)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub

    Private Sub txtPgmName_TextChanged(sender As Object, e As EventArgs) Handles txtPgmName.TextChanged
        Try
            Const PgmName As String = "프리스케줄러"

            Try
                ' The report folder is created if it is missing. If that fails, its own message is
                ' shown, and the copy below then fails too, which shows the invalid-name message
                ' as well.
                If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\report") Then
                    Try
                        System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\report")
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    End Try
                End If

                Dim strSourcefile As String = My.Application.Info.DirectoryPath & "\phrase.txt"
                ' The typed name becomes part of a test file name. For example, "abc" gives
                ' report\testabc.tst.
                Dim strDestFile As String = My.Application.Info.DirectoryPath & "\report\test" & txtPgmName.Text & ".tst"

                ' The name is tested by copying phrase.txt to the test file, overwriting any
                ' existing one, and then deleting that file. If either step throws, the name is
                ' treated as invalid. This runs on every keystroke, and if phrase.txt is missing,
                ' every name is rejected.
                File.Copy(strSourcefile, strDestFile, True)

                File.Delete(strDestFile)
                ' The label shows the typed name followed by the constant. For example, "My" gives
                ' "My프리스케줄러".
                lblPgmName.Text = txtPgmName.Text & PgmName
            Catch ex As Exception
                MsgBox("입력하신 " & txtPgmName.Text & "는 잘못된 이름입니다. 특수문자 등을 빼고 다시 입력하세요")
                ' Clearing a non-empty box raises TextChanged again, this time with an empty name,
                ' which tests report\test.tst.
                txtPgmName.Text = ""
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rbtn숨기지않음_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn숨기지않음.CheckedChanged
        ' This handler and the one below both keep txt완료일 enabled only while the hide option is
        ' selected.
        If rbtn숨기지않음.Checked = False Then
            txt완료일.Enabled = True
        Else
            txt완료일.Enabled = False
        End If
    End Sub

    Private Sub rbtn숨김_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn숨김.CheckedChanged
        If rbtn숨김.Checked = True Then
            txt완료일.Enabled = True
        Else
            txt완료일.Enabled = False
        End If
    End Sub

    Private Sub txt완료일_GotFocus(sender As Object, e As EventArgs) Handles txt완료일.GotFocus
        txt완료일.SelectAll()
    End Sub

    Private Sub txt완료일_LostFocus(sender As Object, e As EventArgs) Handles txt완료일.LostFocus
        ' The text is replaced by its leading numeric value and then limited to 0 to 10000. For
        ' example, "7일" becomes 7, "abc" becomes 0, "-3" becomes 0 and "20000" becomes 10000. A
        ' fraction such as "3.5" is kept as it is.
        txt완료일.Text = Val(txt완료일.Text)
        If Val(txt완료일.Text) < 0 Then
            txt완료일.Text = 0
        ElseIf Val(txt완료일.Text) > 10000 Then
            txt완료일.Text = 10000
        End If
    End Sub

    Private Sub btn배경색초기화_Click(sender As Object, e As EventArgs) Handles btn배경색초기화.Click

        If Db_Open_Plag = False Then    'DB 가 열려있지않으면
            DbOpen()
        End If
        ' Each colour label is reset to fixed opaque RGB values. Several of them are reset to
        ' white (255,255,255).
        lbl배경색마지막일정.BackColor = Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
        lbl배경색주월평일.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        lbl배경색주월오늘.BackColor = Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(245, Byte), Integer))
        lbl배경색주월휴일.BackColor = Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(181, Byte), Integer))
        lbl배경색일특기.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        lbl배경색일일정.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        lbl배경색일추진.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        lbl배경색일일메모.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        lbl배경색일월메모.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        lbl배경색홀수줄.BackColor = Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer))
        lbl배경색다른달날짜.BackColor = Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))

        ' Only the label colours change here. Nothing is written to the database; the form is just
        ' marked as changed and Apply is enabled.
        Change_Plag = True
        btn적용.Enabled = True
    End Sub


    ''' <summary>
    ''' This and each colour-label handler below open the shared colordialog and store the choice as
    ''' that label's BackColor. Cancelling leaves the label unchanged.
    ''' </summary>
    Private Sub Lbl배경색일특기_Click(sender As Object, e As EventArgs) Handles lbl배경색일특기.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일특기.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색일일정_Click(sender As Object, e As EventArgs) Handles lbl배경색일일정.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일일정.BackColor = colordialog.Color
        End If
    End Sub


    Private Sub Lbl배경색일추진_Click(sender As Object, e As EventArgs) Handles lbl배경색일추진.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일추진.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색일일메모_Click(sender As Object, e As EventArgs) Handles lbl배경색일일메모.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일일메모.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색일월메모_Click(sender As Object, e As EventArgs) Handles lbl배경색일월메모.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색일월메모.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색마지막일정_Click(sender As Object, e As EventArgs) Handles lbl배경색마지막일정.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색마지막일정.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색주월오늘_Click(sender As Object, e As EventArgs) Handles lbl배경색주월오늘.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색주월오늘.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색주월평일_Click(sender As Object, e As EventArgs) Handles lbl배경색주월평일.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색주월평일.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl배경색주월휴일_Click(sender As Object, e As EventArgs) Handles lbl배경색주월휴일.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색주월휴일.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub lbl배경색홀수줄_Click(sender As Object, e As EventArgs) Handles lbl배경색홀수줄.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색홀수줄.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub lbl배경색다른달날짜_Click(sender As Object, e As EventArgs) Handles lbl배경색다른달날짜.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl배경색다른달날짜.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl특기글자색_Click(sender As Object, e As EventArgs) Handles Lbl특기글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' These text-colour labels hold their colour in BackColor as well, so the setting is
            ' read from the label's background.
            Lbl특기글자색.BackColor = colordialog.Color
        End If
    End Sub


    Private Sub Lbl추진글자색_Click(sender As Object, e As EventArgs) Handles Lbl추진글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl추진글자색.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구글자색_Click(sender As Object, e As EventArgs) Handles Lbl경구글자색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구글자색.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구배경색_Click(sender As Object, e As EventArgs) Handles Lbl경구배경색.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The phrase colours chosen here take effect on frmMain only when Sub_Phrase_change
            ' runs.
            Lbl경구배경색.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구배경색2_Click(sender As Object, e As EventArgs) Handles Lbl경구배경색2.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구배경색2.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구글자색2_Click(sender As Object, e As EventArgs) Handles Lbl경구글자색2.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구글자색2.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구배경색3_Click(sender As Object, e As EventArgs) Handles Lbl경구배경색3.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구배경색3.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Lbl경구글자색3_Click(sender As Object, e As EventArgs) Handles Lbl경구글자색3.Click
        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Lbl경구글자색3.BackColor = colordialog.Color
        End If
    End Sub

    Private Sub Chk메모비번_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk메모비번.CheckStateChanged
        ' Unchecking the memo-password option asks for the stored password first. Checking it
        ' needs no prompt.
        If Chk메모비번.Checked = False Then
            Dim dr As System.Data.OleDb.OleDbDataReader
            Dim Sqlstr As String
            Dim pass As String = ""

            If Db_Open_Plag = False Then    'DB 가 열려있지않으면
                DbOpen()
            End If

            Sqlstr = "Select f_비번 from T_Option"
            ' The stored f_비번 value is passed to frmLogin as read, without UnProtectSt, unlike
            ' btnPass_Click.
            dr = db.ExecuteReader(Sqlstr)

            If dr.Read Then
                pass = Trim(dr.Item("f_비번"))    'Read Option DB Value
            End If
            dr.Close()

            ' When no password is stored, the box can be unchecked with no prompt.
            If Trim(pass) = "" Then
            Else
                ' blnPass_Plag is cleared before the dialog and read after it. The box stays
                ' unchecked only if it is True once the dialog closes.
                blnPass_Plag = False
                frmLogin.ShowDialog(Me, pass, "tray")
                If blnPass_Plag = False Then
                    ' Re-checking raises CheckStateChanged again, but with Checked True the test
                    ' at the top skips everything, so the prompt is not repeated.
                    Chk메모비번.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub Chk주소록비번_Click(ByVal sender As Object, e As EventArgs) Handles Chk주소록비번.CheckStateChanged
        ' This does the same for the address-book password option. The handler is named _Click but
        ' runs on CheckStateChanged.
        If Chk주소록비번.Checked = False Then
            Dim dr As System.Data.OleDb.OleDbDataReader
            Dim Sqlstr As String
            Dim pass As String = ""

            If Db_Open_Plag = False Then    'DB 가 열려있지않으면
                DbOpen()
            End If

            Sqlstr = "Select f_비번 from T_Option"
            dr = db.ExecuteReader(Sqlstr)

            If dr.Read Then
                pass = Trim(dr.Item("f_비번"))    'Read Option DB Value
            End If
            dr.Close()

            If Trim(pass) = "" Then
            Else
                blnPass_Plag = False
                frmLogin.ShowDialog(Me, pass, "tray")
                If blnPass_Plag = False Then
                    Chk주소록비번.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub chk글자에맞춤_CheckedChanged(sender As Object, e As EventArgs) Handles chk글자에맞춤.CheckedChanged
        ' When the phrase fits its text, the fixed line-count height box is disabled. Its value is
        ' kept.
        If chk글자에맞춤.Checked = True Then
            txt경구높이.Enabled = False
        Else
            txt경구높이.Enabled = True
        End If
    End Sub

    Private Sub cmd찾기_Click(sender As Object, e As EventArgs) Handles cmd찾기.Click
        Try
            With FBDial
                .Reset() 'Reset first
                ' The folder dialog starts from the current backup folder, or from the application
                ' folder when the box is empty.
                If txt자동백업폴더.Text = "" Then
                    .SelectedPath = My.Application.Info.DirectoryPath
                Else
                    .SelectedPath = txt자동백업폴더.Text ' last saved folder
                End If

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    txt자동백업폴더.Text = .SelectedPath
                    ' After a folder is chosen, lbl백업폴더 is cleared. On Cancel both the box and the
                    ' label keep their values.
                    lbl백업폴더.Text = ""
                Else
                    Exit Sub
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub chk배경색홀수줄_CheckedChanged(sender As Object, e As EventArgs) Handles chk배경색홀수줄.CheckedChanged
        ' The alternating-row colour label can be clicked only while the option is checked.
        If chk배경색홀수줄.Checked = True Then
            lbl배경색홀수줄.Enabled = True
        Else
            lbl배경색홀수줄.Enabled = False
        End If
    End Sub

    Private Sub btn특기Bell_Click(sender As Object, e As EventArgs) Handles btn특기Bell.Click
        Try

            ' This uses the same OFDial as btnBell_Click. After Reset, only .wav files can be
            ' chosen.
            With OFDial
                .Reset() 'Reset first
                If txt특기알람.Text = "" Then
                    .InitialDirectory = My.Application.Info.DirectoryPath
                Else
                    .InitialDirectory = txt특기알람.Text
                End If

                .AddExtension = False
                .CheckFileExists = True ' must exist to be a valid selection
                .CheckPathExists = True ' must exist to be a valid selection
                .DefaultExt = ""
                .DereferenceLinks = True
                .Filter = "wav파일(wav)|*.wav"
                .Multiselect = False ' only allow one file to be selected
                .RestoreDirectory = True ' restore to original directory after selecting from diff
                .ShowReadOnly = False ' don't allow read only to be selected
                .Title = "Select a file" ' default is Open
                .ValidateNames = True

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Cancelling leaves txt특기알람 unchanged.
                    txt특기알람.Text = .FileName
                Else
                    Exit Sub
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub rbtn특기사용자파일_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn특기사용자파일.CheckedChanged
        ' The path box is editable only while the user-file option is selected.
        If rbtn특기사용자파일.Checked = True Then
            txt특기알람.Enabled = True
        Else
            txt특기알람.Enabled = False
        End If
    End Sub

    Private Sub rbtn특기기본파일_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn특기기본파일.CheckedChanged
        ' The default-file label is enabled only while the default-file option is selected.
        If rbtn특기기본파일.Checked = True Then
            Lbl특기기본파일.Enabled = True
        Else
            Lbl특기기본파일.Enabled = False
        End If
    End Sub

    Private Sub rbtn프로그램실행_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn프로그램실행.CheckedChanged
    End Sub

    Private Sub rbtn프로그램실행안함_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn프로그램실행안함.CheckedChanged
    End Sub


End Class
