' Reads display settings from T_JusoName and applies them to this form's field labels. The value
' of f_구분 on each row chooses how the row is used: "이름" sets caption text and borders, "배경색" sets
' back colors and "글자색" sets fore colors. Most columns map one-to-one onto a label, but the four
' phone columns feed a single combined phone label. Rows are applied in reader order, so a later
' row with the same f_구분 overwrites an earlier one. Any error ends the load early and is shown in
' a message box.
Imports System.Data.OleDb
Partial Public Class frmJusoFind
    Inherits System.Windows.Forms.Form

    Public Sub frm이름색깔로드()
        Try
            ' DbOpen runs only when Db_Open_Plag is False; when the flag is True, db is used as it
            ' stands.
            If Db_Open_Plag = False Then DbOpen()

            Dim sel구분 As String = ""
            ' The column names here must match the names read below; asking the reader for a
            ' column this query doesn't return throws, and the outer Catch reports it.
            Dim rs색깔 = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일" & _
                                          ",f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName")

            ' The Finally closes the reader even when a conversion below throws partway through a
            ' row; the exception then reaches the outer Catch.
            Try
                Do While rs색깔.Read
                    ' Rows are matched on exact text, so a row whose f_구분 matches none of the
                    ' three values changes nothing.
                    If rs색깔("f_구분") = "이름" Then
                        Me.Lbl그룹.Text = rs색깔("f_그룹")
                        Me.Lbl성명.Text = rs색깔("f_성명")
                        Me.Lbl직책.Text = rs색깔("f_직책")
                        Me.Lbl회사명.Text = rs색깔("f_회사명")
                        Me.Lbl부서.Text = rs색깔("f_부서")
                        ' The caption is fixed text because the row holds four separate phone
                        ' captions, and they are combined into the description label below.
                        Me.Lbl통합전화.Text = "전화(통합)"
                        ' For example, phone captions "A", "B", "C" and "D" produce "(A,B,C,D
                        ' 통합)".
                        Me.lbl통합전화설명.Text = "(" & rs색깔("f_회사전화") & "," & rs색깔("f_자택전화") & "," & rs색깔("f_휴대폰") & "," & rs색깔("f_팩스") & " 통합)"
                        Me.Lbl홈페이지.Text = rs색깔("f_홈페이지")
                        Me.Lbl이메일.Text = rs색깔("f_이메일")
                        Me.Lbl생일.Text = rs색깔("f_생일")
                        Me.Lbl기념일.Text = rs색깔("f_기념일")
                        Me.lbl회사우편.Text = rs색깔("f_회사우편")
                        Me.lbl회사주소.Text = rs색깔("f_회사주소")
                        Me.lbl자택우편.Text = rs색깔("f_자택우편")
                        Me.lbl자택주소.Text = rs색깔("f_자택주소")
                        Me.lbl사용자1.Text = rs색깔("f_사용자1")
                        Me.lbl사용자2.Text = rs색깔("f_사용자2")
                        Me.lbl사용자3.Text = rs색깔("f_사용자3")
                        Me.lbl사용자4.Text = rs색깔("f_사용자4")
                        Me.lbl사용자5.Text = rs색깔("f_사용자5")
                        Me.lbl사용자6.Text = rs색깔("f_사용자6")

                        ' The option is trimmed before the comparison, so " 0 " also counts as
                        ' "0".
                        If Trim(rs색깔("f_테두리옵션")) = "0" Then
                            ' lbl그룹 and Lbl그룹 refer to the same control, because Visual Basic
                            ' identifiers ignore case.
                            lbl그룹.BorderStyle = BorderStyle.None
                            lbl성명.BorderStyle = BorderStyle.None
                            lbl직책.BorderStyle = BorderStyle.None
                            lbl회사명.BorderStyle = BorderStyle.None
                            lbl부서.BorderStyle = BorderStyle.None
                            lbl통합전화.BorderStyle = BorderStyle.None
                            lbl홈페이지.BorderStyle = BorderStyle.None
                            lbl이메일.BorderStyle = BorderStyle.None
                            lbl생일.BorderStyle = BorderStyle.None
                            lbl기념일.BorderStyle = BorderStyle.None
                            lbl회사우편.BorderStyle = BorderStyle.None
                            lbl회사주소.BorderStyle = BorderStyle.None
                            lbl자택우편.BorderStyle = BorderStyle.None
                            lbl자택주소.BorderStyle = BorderStyle.None
                            lbl사용자1.BorderStyle = BorderStyle.None
                            lbl사용자2.BorderStyle = BorderStyle.None
                            lbl사용자3.BorderStyle = BorderStyle.None
                            lbl사용자4.BorderStyle = BorderStyle.None
                            lbl사용자5.BorderStyle = BorderStyle.None
                            lbl사용자6.BorderStyle = BorderStyle.None
                        Else
                            ' Any value that isn't "0" after trimming, including an empty value,
                            ' gives single-line borders.
                            lbl그룹.BorderStyle = BorderStyle.FixedSingle
                            lbl성명.BorderStyle = BorderStyle.FixedSingle
                            lbl직책.BorderStyle = BorderStyle.FixedSingle
                            lbl회사명.BorderStyle = BorderStyle.FixedSingle
                            lbl부서.BorderStyle = BorderStyle.FixedSingle
                            lbl통합전화.BorderStyle = BorderStyle.FixedSingle
                            lbl홈페이지.BorderStyle = BorderStyle.FixedSingle
                            lbl이메일.BorderStyle = BorderStyle.FixedSingle
                            lbl생일.BorderStyle = BorderStyle.FixedSingle
                            lbl기념일.BorderStyle = BorderStyle.FixedSingle
                            lbl회사우편.BorderStyle = BorderStyle.FixedSingle
                            lbl회사주소.BorderStyle = BorderStyle.FixedSingle
                            lbl자택우편.BorderStyle = BorderStyle.FixedSingle
                            lbl자택주소.BorderStyle = BorderStyle.FixedSingle
                            lbl사용자1.BorderStyle = BorderStyle.FixedSingle
                            lbl사용자2.BorderStyle = BorderStyle.FixedSingle
                            lbl사용자3.BorderStyle = BorderStyle.FixedSingle
                            lbl사용자4.BorderStyle = BorderStyle.FixedSingle
                            lbl사용자5.BorderStyle = BorderStyle.FixedSingle
                            lbl사용자6.BorderStyle = BorderStyle.FixedSingle
                        End If
                    ElseIf rs색깔("f_구분") = "배경색" Then
                        ' Color.FromArgb takes a packed 32-bit ARGB integer, and the column value
                        ' is converted to one implicitly. Alpha comes from the high byte, so
                        ' -16777216 (0xFF000000) gives opaque black while 255 gives a fully
                        ' transparent blue. A null or non-numeric value throws here, and labels
                        ' set before that point keep their new values.
                        Me.Lbl그룹.BackColor = Color.FromArgb(rs색깔("f_그룹"))
                        Me.Lbl성명.BackColor = Color.FromArgb(rs색깔("f_성명"))
                        Me.Lbl직책.BackColor = Color.FromArgb(rs색깔("f_직책"))
                        Me.Lbl회사명.BackColor = Color.FromArgb(rs색깔("f_회사명"))
                        Me.Lbl부서.BackColor = Color.FromArgb(rs색깔("f_부서"))
                        ' The combined phone label takes its color from f_회사전화 alone; the other
                        ' three phone columns don't affect color.
                        Me.Lbl통합전화.BackColor = Color.FromArgb(rs색깔("f_회사전화"))
                        Me.Lbl홈페이지.BackColor = Color.FromArgb(rs색깔("f_홈페이지"))
                        Me.Lbl이메일.BackColor = Color.FromArgb(rs색깔("f_이메일"))
                        Me.Lbl생일.BackColor = Color.FromArgb(rs색깔("f_생일"))
                        Me.Lbl기념일.BackColor = Color.FromArgb(rs색깔("f_기념일"))
                        Me.lbl회사우편.BackColor = Color.FromArgb(rs색깔("f_회사우편"))
                        Me.lbl회사주소.BackColor = Color.FromArgb(rs색깔("f_회사주소"))
                        Me.lbl자택우편.BackColor = Color.FromArgb(rs색깔("f_자택우편"))
                        Me.lbl자택주소.BackColor = Color.FromArgb(rs색깔("f_자택주소"))
                        Me.lbl사용자1.BackColor = Color.FromArgb(rs색깔("f_사용자1"))
                        Me.lbl사용자2.BackColor = Color.FromArgb(rs색깔("f_사용자2"))
                        Me.lbl사용자3.BackColor = Color.FromArgb(rs색깔("f_사용자3"))
                        Me.lbl사용자4.BackColor = Color.FromArgb(rs색깔("f_사용자4"))
                        Me.lbl사용자5.BackColor = Color.FromArgb(rs색깔("f_사용자5"))
                        Me.lbl사용자6.BackColor = Color.FromArgb(rs색깔("f_사용자6"))

                    ElseIf rs색깔("f_구분") = "글자색" Then
                        ' The same ARGB conversion and failure behavior as the background row
                        ' apply to foreground colors.
                        Me.Lbl그룹.ForeColor = Color.FromArgb(rs색깔("f_그룹"))
                        Me.Lbl성명.ForeColor = Color.FromArgb(rs색깔("f_성명"))
                        Me.Lbl직책.ForeColor = Color.FromArgb(rs색깔("f_직책"))
                        Me.Lbl회사명.ForeColor = Color.FromArgb(rs색깔("f_회사명"))
                        Me.Lbl부서.ForeColor = Color.FromArgb(rs색깔("f_부서"))
                        ' As with the background, only f_회사전화 colors the combined phone label.
                        Me.Lbl통합전화.ForeColor = Color.FromArgb(rs색깔("f_회사전화"))
                        Me.Lbl홈페이지.ForeColor = Color.FromArgb(rs색깔("f_홈페이지"))
                        Me.Lbl이메일.ForeColor = Color.FromArgb(rs색깔("f_이메일"))
                        Me.Lbl생일.ForeColor = Color.FromArgb(rs색깔("f_생일"))
                        Me.Lbl기념일.ForeColor = Color.FromArgb(rs색깔("f_기념일"))
                        Me.lbl회사우편.ForeColor = Color.FromArgb(rs색깔("f_회사우편"))
                        Me.lbl회사주소.ForeColor = Color.FromArgb(rs색깔("f_회사주소"))
                        Me.lbl자택우편.ForeColor = Color.FromArgb(rs색깔("f_자택우편"))
                        Me.lbl자택주소.ForeColor = Color.FromArgb(rs색깔("f_자택주소"))
                        Me.lbl사용자1.ForeColor = Color.FromArgb(rs색깔("f_사용자1"))
                        Me.lbl사용자2.ForeColor = Color.FromArgb(rs색깔("f_사용자2"))
                        Me.lbl사용자3.ForeColor = Color.FromArgb(rs색깔("f_사용자3"))
                        Me.lbl사용자4.ForeColor = Color.FromArgb(rs색깔("f_사용자4"))
                        Me.lbl사용자5.ForeColor = Color.FromArgb(rs색깔("f_사용자5"))
                        Me.lbl사용자6.ForeColor = Color.FromArgb(rs색깔("f_사용자6"))
                    End If
                Loop
            Finally
                ' Runs whether the loop finishes or throws, so the reader is closed before any
                ' error reaches the outer handler.
                rs색깔.Close()
            End Try

        Catch ex As Exception
            ' Errors from opening the database, running the query or converting values all end
            ' here, with the form caption as the box title. The method then returns normally, and
            ' the form may be left partly styled.
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub


End Class
