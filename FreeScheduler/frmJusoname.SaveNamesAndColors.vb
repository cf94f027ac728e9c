' Persists the form's contents into three rows of T_JusoName, each picked out by its f_구분 value:
' '이름' takes the text boxes and the border check box, while '배경색' and '글자색' take the ARGB colours
' of two sets of 24 buttons. Two shared Click handlers let the user set those button colours
' through one colordialog, so a button's BackColor is the only place a chosen colour lives until
' Save이름색깔 writes it. Save이름색깔 opens the database if needed, runs the three updates in order, then
' reloads this form and frmJusoMain. Any exception is shown in a message box and stops the
' remaining steps.
Option Explicit On

Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    Private Const T_1 As Integer = 20
    Private Const T_2 As Integer = 40
    Private Const L_1 As Integer = 51
    Private Const L_2 As Integer = 213
    Private Const W_1 As Integer = 105
    Private Const W_2 As Integer = 267
    Private Const W_3 As Integer = 156
    Private Const T_3 As Integer = 60
    Private Const T_4 As Integer = 80
    Private Const T_5 As Integer = 100
    Private Const T_6 As Integer = 120
    Private Const T_7 As Integer = 140
    Private Const T_8 As Integer = 160
    Private Const T_9 As Integer = 180
    Private Const T_10 As Integer = 200
    Private Const T_11 As Integer = 220
    Private Const T_12 As Integer = 240
    Private Const T_13 As Integer = 260
    Private Const T_14 As Integer = 280
    Private Const T_15 As Integer = 300
    Private Const T_16 As Integer = 320
    Private Const T_17 As Integer = 340

    ''' <summary>
    ''' Trims the value and doubles each single quote so it can sit between the single quotes of the
    ''' SQL literals built below; for example " O'Neil " becomes O''Neil. A blank text box gives an
    ''' empty string, so that column is set to ''.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(Trim(value), "'", "''")
    End Function

    Private Sub Save이름색깔()
        Try

            ' DbOpen is called only when Db_Open_Plag is False; when it is already True the
            ' updates go straight to db.
            If Db_Open_Plag = False Then DbOpen()

            ' 이름
            Dim My_SQL As String
            Dim k_cnt As Integer
            ' Builds the UPDATE for the '이름' row: every text box goes through SqlText, the border
            ' check box is stored as the string "1" or "0", and f_메모 is set to the fixed text '메모'
            ' rather than taken from the form. The WHERE clause matches every row whose f_구분 is
            ' '이름', however many there are.
            My_SQL = "Update T_JusoName set f_그룹 = '" & SqlText(txt그룹.Text) & "'," _
                                        & "f_성명 = '" & SqlText(txt성명.Text) & "'," _
                                        & "f_직책 = '" & SqlText(txt직책.Text) & "'," _
                                        & "f_회사명 = '" & SqlText(txt회사명.Text) & "'," _
                                        & "f_부서 = '" & SqlText(txt부서.Text) & "'," _
                                        & "f_회사전화 = '" & SqlText(txt회사전화.Text) & "'," _
                                        & "f_자택전화 = '" & SqlText(txt자택전화.Text) & "'," _
                                        & "f_휴대폰 = '" & SqlText(txt휴대폰.Text) & "'," _
                                        & "f_팩스 = '" & SqlText(txt팩스.Text) & "'," _
                                        & "f_홈페이지 = '" & SqlText(txt홈페이지.Text) & "'," _
                                        & "f_이메일 = '" & SqlText(txt이메일.Text) & "'," _
                                        & "f_생일 = '" & SqlText(txt생일.Text) & "'," _
                                        & "f_기념일 = '" & SqlText(txt기념일.Text) & "'," _
                                        & "f_회사우편 = '" & SqlText(txt회사우편.Text) & "'," _
                                        & "f_회사주소 = '" & SqlText(txt회사주소.Text) & "'," _
                                        & "f_자택우편 = '" & SqlText(txt자택우편.Text) & "'," _
                                        & "f_자택주소 = '" & SqlText(txt자택주소.Text) & "'," _
                                        & "f_라벨인쇄 = '" & SqlText(txt라벨인쇄.Text) & "'," _
                                        & "f_사용자1 = '" & SqlText(txt사용자1.Text) & "'," _
                                        & "f_사용자2 = '" & SqlText(txt사용자2.Text) & "'," _
                                        & "f_사용자3 = '" & SqlText(txt사용자3.Text) & "'," _
                                        & "f_사용자4 = '" & SqlText(txt사용자4.Text) & "'," _
                                        & "f_사용자5 = '" & SqlText(txt사용자5.Text) & "'," _
                                        & "f_사용자6 = '" & SqlText(txt사용자6.Text) & "'," _
                                        & "f_테두리옵션 = '" & IIf(chk테두리.Checked = True, "1", "0") & "'," _
                                        & "f_메모 = '메모'" _
                                & "where f_구분 = '이름'"

            ' Nothing here wraps the three updates in a transaction, so if a later one throws, the
            ' rows changed by the earlier ones stay changed.
            k_cnt = db.ExecuteNonQuery(My_SQL)


            ' 배경
            My_SQL = "Update T_JusoName set f_그룹 = '" & Trim(Str(btn배경그룹.BackColor.ToArgb)) & "'," _
                                        & "f_성명 = '" & Trim(Str(btn배경성명.BackColor.ToArgb)) & "'," _
                                        & "f_직책 = '" & Trim(Str(btn배경직책.BackColor.ToArgb)) & "'," _
                                        & "f_회사명 = '" & Trim(Str(btn배경회사명.BackColor.ToArgb)) & "'," _
                                        & "f_부서 = '" & Trim(Str(btn배경부서.BackColor.ToArgb)) & "'," _
                                        & "f_회사전화 = '" & Trim(Str(btn배경회사전화.BackColor.ToArgb)) & "'," _
                                        & "f_자택전화 = '" & Trim(Str(btn배경자택전화.BackColor.ToArgb)) & "'," _
                                        & "f_휴대폰 = '" & Trim(Str(btn배경휴대폰.BackColor.ToArgb)) & "'," _
                                        & "f_팩스 = '" & Trim(Str(btn배경팩스.BackColor.ToArgb)) & "'," _
                                        & "f_홈페이지 = '" & Trim(Str(btn배경홈페이지.BackColor.ToArgb)) & "'," _
                                        & "f_이메일 = '" & Trim(Str(btn배경이메일.BackColor.ToArgb)) & "'," _
                                        & "f_생일 = '" & Trim(Str(btn배경생일.BackColor.ToArgb)) & "'," _
                                        & "f_기념일 = '" & Trim(Str(btn배경기념일.BackColor.ToArgb)) & "'," _
                                        & "f_회사우편 = '" & Trim(Str(btn배경회사우편.BackColor.ToArgb)) & "'," _
                                        & "f_회사주소 = '" & Trim(Str(btn배경회사주소.BackColor.ToArgb)) & "'," _
                                        & "f_자택우편 = '" & Trim(Str(btn배경자택우편.BackColor.ToArgb)) & "'," _
                                        & "f_자택주소 = '" & Trim(Str(btn배경자택주소.BackColor.ToArgb)) & "'," _
                                        & "f_라벨인쇄 = '" & Trim(Str(btn배경라벨인쇄.BackColor.ToArgb)) & "'," _
                                        & "f_사용자1 = '" & Trim(Str(btn배경사용자1.BackColor.ToArgb)) & "'," _
                                        & "f_사용자2 = '" & Trim(Str(btn배경사용자2.BackColor.ToArgb)) & "'," _
                                        & "f_사용자3 = '" & Trim(Str(btn배경사용자3.BackColor.ToArgb)) & "'," _
                                        & "f_사용자4 = '" & Trim(Str(btn배경사용자4.BackColor.ToArgb)) & "'," _
                                        & "f_사용자5 = '" & Trim(Str(btn배경사용자5.BackColor.ToArgb)) & "'," _
                                        & "f_사용자6 = '" & Trim(Str(btn배경사용자6.BackColor.ToArgb)) & "'," _
                                        & "f_메모 = '" & Trim(Str(btn배경사용자6.BackColor.ToArgb)) & "'" _
                                & "where f_구분 = '배경색'"

            ' The '배경색' row stores each background button's BackColor.ToArgb as text; Str puts a
            ' leading space before non-negative numbers and Trim removes it. A fully opaque colour
            ' has alpha 255, so its value is negative: pure red is &HFFFF0000, written as -65536.
            ' f_메모 gets the same value as f_사용자6 because both read btn배경사용자6.
            k_cnt = db.ExecuteNonQuery(My_SQL)

            ' 글자
            My_SQL = "Update T_JusoName set f_그룹 = '" & Trim(Str(btn글자그룹.BackColor.ToArgb)) & "'," _
                                        & "f_성명 = '" & Trim(Str(btn글자성명.BackColor.ToArgb)) & "'," _
                                        & "f_직책 = '" & Trim(Str(btn글자직책.BackColor.ToArgb)) & "'," _
                                        & "f_회사명 = '" & Trim(Str(btn글자회사명.BackColor.ToArgb)) & "'," _
                                        & "f_부서 = '" & Trim(Str(btn글자부서.BackColor.ToArgb)) & "'," _
                                        & "f_회사전화 = '" & Trim(Str(btn글자회사전화.BackColor.ToArgb)) & "'," _
                                        & "f_자택전화 = '" & Trim(Str(btn글자자택전화.BackColor.ToArgb)) & "'," _
                                        & "f_휴대폰 = '" & Trim(Str(btn글자휴대폰.BackColor.ToArgb)) & "'," _
                                        & "f_팩스 = '" & Trim(Str(btn글자팩스.BackColor.ToArgb)) & "'," _
                                        & "f_홈페이지 = '" & Trim(Str(btn글자홈페이지.BackColor.ToArgb)) & "'," _
                                        & "f_이메일 = '" & Trim(Str(btn글자이메일.BackColor.ToArgb)) & "'," _
                                        & "f_생일 = '" & Trim(Str(btn글자생일.BackColor.ToArgb)) & "'," _
                                        & "f_기념일 = '" & Trim(Str(btn글자기념일.BackColor.ToArgb)) & "'," _
                                        & "f_회사우편 = '" & Trim(Str(btn글자회사우편.BackColor.ToArgb)) & "'," _
                                        & "f_회사주소 = '" & Trim(Str(btn글자회사주소.BackColor.ToArgb)) & "'," _
                                        & "f_자택우편 = '" & Trim(Str(btn글자자택우편.BackColor.ToArgb)) & "'," _
                                        & "f_자택주소 = '" & Trim(Str(btn글자자택주소.BackColor.ToArgb)) & "'," _
                                        & "f_라벨인쇄 = '" & Trim(Str(btn글자라벨인쇄.BackColor.ToArgb)) & "'," _
                                        & "f_사용자1 = '" & Trim(Str(btn글자사용자1.BackColor.ToArgb)) & "'," _
                                        & "f_사용자2 = '" & Trim(Str(btn글자사용자2.BackColor.ToArgb)) & "'," _
                                        & "f_사용자3 = '" & Trim(Str(btn글자사용자3.BackColor.ToArgb)) & "'," _
                                        & "f_사용자4 = '" & Trim(Str(btn글자사용자4.BackColor.ToArgb)) & "'," _
                                        & "f_사용자5 = '" & Trim(Str(btn글자사용자5.BackColor.ToArgb)) & "'," _
                                        & "f_사용자6 = '" & Trim(Str(btn글자사용자6.BackColor.ToArgb)) & "'," _
                                        & "f_메모 = '" & Trim(Str(btn글자사용자6.BackColor.ToArgb)) & "'" _
                                & "where f_구분 = '글자색'"

            ' Same encoding for the '글자색' row, read from the text colour buttons; f_메모 again
            ' repeats btn글자사용자6's colour.
            k_cnt = db.ExecuteNonQuery(My_SQL)

            ' The reloads run only after all three updates succeed; an exception in any update
            ' jumps to the handler below and skips every reload.
            frm이름색깔로드()
            ' frmJusoMain is refreshed only after this form's own reload has returned.
            frmJusoMain.frm이름색깔위치로드()

            frmJusoMain.cmb검색조회()


        Catch ee As Exception
            ' Errors are shown with the form title as caption and are not rethrown, so a failed
            ' save returns normally to whoever called Save이름색깔.
            MsgBox(ee.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all 24 background buttons listed in Handles, and sender tells which one
    ''' was clicked. The chosen colour is kept only in that button's BackColor, which Save이름색깔 later
    ''' reads, and Cancel leaves it untouched. The shared colordialog is not primed with the
    ''' button's colour, so it opens on whatever colour it last returned.
    ''' </summary>
    Private Sub btn배경그룹_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn배경사용자6.Click, btn배경사용자5.Click, btn배경사용자4.Click, btn배경사용자3.Click, btn배경사용자2.Click, btn배경사용자1.Click, btn배경라벨인쇄.Click, btn배경회사주소.Click, btn배경회사우편.Click, btn배경자택주소.Click, btn배경자택우편.Click, btn배경기념일.Click, btn배경생일.Click, btn배경이메일.Click, btn배경홈페이지.Click, btn배경팩스.Click, btn배경휴대폰.Click, btn배경자택전화.Click, btn배경회사전화.Click, btn배경부서.Click, btn배경회사명.Click, btn배경직책.Click, btn배경성명.Click, btn배경그룹.Click

        Try

            If colordialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' CType throws InvalidCastException if sender is not a Button; only Button
                ' controls are wired to this handler, and the catch would report any failure.
                Dim fBtn As Button = CType(sender, Button)
                fBtn.BackColor = colordialog.Color

            End If

        Catch ee As Exception
            MsgBox(ee.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try


    End Sub

    ''' <summary>
    ''' Mirrors the background handler for the 24 text colour buttons and shares the same
    ''' colordialog, so a colour just picked for a background is the one preselected here.
    ''' </summary>
    Private Sub btn글자그룹_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn글자사용자6.Click, btn글자사용자5.Click, btn글자사용자4.Click, btn글자사용자3.Click, btn글자사용자2.Click, btn글자사용자1.Click, btn글자라벨인쇄.Click, btn글자회사주소.Click, btn글자회사우편.Click, btn글자자택주소.Click, btn글자자택우편.Click, btn글자기념일.Click, btn글자생일.Click, btn글자이메일.Click, btn글자홈페이지.Click, btn글자팩스.Click, btn글자휴대폰.Click, btn글자자택전화.Click, btn글자회사전화.Click, btn글자부서.Click, btn글자회사명.Click, btn글자직책.Click, btn글자성명.Click, btn글자그룹.Click

        Try

            If colordialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim fBtn As Button = CType(sender, Button)
                fBtn.BackColor = colordialog.Color

            End If

        Catch ee As Exception
            MsgBox(ee.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try


    End Sub

End Class
