' Loads an address-card layout from table T_JusoName into this form: field captions, a border
' option, and a background and text colour for each field. One reader walks every row. Each row's
' f_구분 value decides which properties the same set of field columns feeds: captions for "이름",
' background colours for "배경색", text colours for "글자색". Each value goes both to an input control
' (a text box or a colour button) and to the matching label. The three kinds of row touch
' different properties, so their order does not matter, but a later row of the same kind
' overwrites an earlier one.
Imports System.Data.OleDb
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only output is the control state it sets. Rows
    ''' whose f_구분 matches none of the three keys are read and ignored. An empty table leaves every
    ''' control as it was before the call.
    ''' </summary>
    Private Sub frm이름색깔로드()
        ' Declared before Try and set to Nothing so that the catch block can tell whether the
        ' query ever produced a reader.
        Dim rs As OleDbDataReader = Nothing
        Try
            ' Opens the connection only when the flag reads False, so repeated loads reuse a
            ' connection that is already open. db is the object the query then runs through.
            If Db_Open_Plag = False Then DbOpen()
            Dim SelectCmd As String = ""
            ' Every column except f_구분 and f_테두리옵션 stands for one card field. What a column holds,
            ' caption text or a colour number, depends on the row, so the branches below read the
            ' same columns as text in one case and as integers in the others.
            rs = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName")

            ' Read advances one row at a time and returns False after the last one, which ends the
            ' loop. Nothing is cached, so the controls end up holding whatever the last matching
            ' row of each kind wrote.
            Do While rs.Read()
                ' The key is compared against three fixed strings. A key that matches none of them
                ' falls through every branch, and the row is skipped without any message.
                If rs("f_구분") = "이름" Then
                    ' The caption row fills the text boxes first. The same column values then go
                    ' to the matching labels further down.
                    txt그룹.Text = rs("f_그룹")
                    txt성명.Text = rs("f_성명")
                    txt직책.Text = rs("f_직책")
                    txt회사명.Text = rs("f_회사명")
                    txt부서.Text = rs("f_부서")
                    txt회사전화.Text = rs("f_회사전화")
                    txt자택전화.Text = rs("f_자택전화")
                    txt휴대폰.Text = rs("f_휴대폰")
                    txt팩스.Text = rs("f_팩스")
                    txt홈페이지.Text = rs("f_홈페이지")
                    txt이메일.Text = rs("f_이메일")
                    txt생일.Text = rs("f_생일")
                    txt기념일.Text = rs("f_기념일")
                    txt회사우편.Text = rs("f_회사우편")
                    txt회사주소.Text = rs("f_회사주소")
                    txt자택우편.Text = rs("f_자택우편")
                    txt자택주소.Text = rs("f_자택주소")
                    txt라벨인쇄.Text = rs("f_라벨인쇄")
                    txt사용자1.Text = rs("f_사용자1")
                    txt사용자2.Text = rs("f_사용자2")
                    txt사용자3.Text = rs("f_사용자3")
                    txt사용자4.Text = rs("f_사용자4")
                    txt사용자5.Text = rs("f_사용자5")
                    txt사용자6.Text = rs("f_사용자6")

                    txt사용자6.Text = "메  모"

                    ' Label captions come from the same row as the text boxes. The border choice
                    ' that follows is applied only to these labels, never to the text boxes.
                    Lbl그룹.Text = rs("f_그룹")
                    Lbl성명.Text = rs("f_성명")
                    Lbl직책.Text = rs("f_직책")
                    Lbl회사명.Text = rs("f_회사명")
                    Lbl부서.Text = rs("f_부서")
                    Lbl회사전화.Text = rs("f_회사전화")
                    Lbl자택전화.Text = rs("f_자택전화")
                    Lbl휴대폰.Text = rs("f_휴대폰")
                    Lbl팩스.Text = rs("f_팩스")
                    Lbl홈페이지.Text = rs("f_홈페이지")
                    Lbl이메일.Text = rs("f_이메일")
                    Lbl생일.Text = rs("f_생일")
                    Lbl기념일.Text = rs("f_기념일")
                    Lbl회사우편.Text = rs("f_회사우편")
                    Lbl회사주소.Text = rs("f_회사주소")
                    lbl자택우편.Text = rs("f_자택우편")
                    lbl자택주소.Text = rs("f_자택주소")
                    lbl라벨인쇄.Text = rs("f_라벨인쇄")
                    lbl사용자1.Text = rs("f_사용자1")
                    lbl사용자2.Text = rs("f_사용자2")
                    lbl사용자3.Text = rs("f_사용자3")
                    lbl사용자4.Text = rs("f_사용자4")
                    lbl사용자5.Text = rs("f_사용자5")
                    lbl사용자6.Text = rs("f_사용자6")
                    lbl사용자6.Text = rs("f_메모")
                    ' Only a value that is exactly "0" after trimming removes the borders. Any
                    ' other value, including an empty string, gives FixedSingle, and the box that
                    ' the save writes back shows the same.
                    chk테두리.Checked = Trim(rs("f_테두리옵션")) <> "0"
                    ' This test repeats the trimmed comparison used for the check box, so after a
                    ' caption row the check box state and the label borders always agree.
                    If Trim(rs("f_테두리옵션")) = "0" Then
                        Lbl그룹.BorderStyle = BorderStyle.None
                        Lbl성명.BorderStyle = BorderStyle.None
                        Lbl직책.BorderStyle = BorderStyle.None
                        Lbl회사명.BorderStyle = BorderStyle.None
                        Lbl부서.BorderStyle = BorderStyle.None
                        Lbl회사전화.BorderStyle = BorderStyle.None
                        Lbl자택전화.BorderStyle = BorderStyle.None
                        Lbl휴대폰.BorderStyle = BorderStyle.None
                        Lbl팩스.BorderStyle = BorderStyle.None
                        Lbl홈페이지.BorderStyle = BorderStyle.None
                        Lbl이메일.BorderStyle = BorderStyle.None
                        Lbl생일.BorderStyle = BorderStyle.None
                        Lbl기념일.BorderStyle = BorderStyle.None
                        Lbl회사우편.BorderStyle = BorderStyle.None
                        Lbl회사주소.BorderStyle = BorderStyle.None
                        lbl자택우편.BorderStyle = BorderStyle.None
                        lbl자택주소.BorderStyle = BorderStyle.None
                        lbl라벨인쇄.BorderStyle = BorderStyle.None
                        lbl사용자1.BorderStyle = BorderStyle.None
                        lbl사용자2.BorderStyle = BorderStyle.None
                        lbl사용자3.BorderStyle = BorderStyle.None
                        lbl사용자4.BorderStyle = BorderStyle.None
                        lbl사용자5.BorderStyle = BorderStyle.None
                        lbl사용자6.BorderStyle = BorderStyle.None
                    Else
                        ' FixedSingle is written explicitly rather than left alone, so a reload
                        ' after a "0" setting restores borders that an earlier load removed.
                        Lbl그룹.BorderStyle = BorderStyle.FixedSingle
                        Lbl성명.BorderStyle = BorderStyle.FixedSingle
                        Lbl직책.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사명.BorderStyle = BorderStyle.FixedSingle
                        Lbl부서.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사전화.BorderStyle = BorderStyle.FixedSingle
                        Lbl자택전화.BorderStyle = BorderStyle.FixedSingle
                        Lbl휴대폰.BorderStyle = BorderStyle.FixedSingle
                        Lbl팩스.BorderStyle = BorderStyle.FixedSingle
                        Lbl홈페이지.BorderStyle = BorderStyle.FixedSingle
                        Lbl이메일.BorderStyle = BorderStyle.FixedSingle
                        Lbl생일.BorderStyle = BorderStyle.FixedSingle
                        Lbl기념일.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사우편.BorderStyle = BorderStyle.FixedSingle
                        Lbl회사주소.BorderStyle = BorderStyle.FixedSingle
                        lbl자택우편.BorderStyle = BorderStyle.FixedSingle
                        lbl자택주소.BorderStyle = BorderStyle.FixedSingle
                        lbl라벨인쇄.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자1.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자2.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자3.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자4.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자5.BorderStyle = BorderStyle.FixedSingle
                        lbl사용자6.BorderStyle = BorderStyle.FixedSingle
                    End If
                ElseIf rs("f_구분") = "배경색" Then
                    ' Colours are stored as 32-bit ARGB integers. CInt converts the column value,
                    ' and FromArgb splits it into alpha, red, green and blue bytes. For example,
                    ' -16777216 (&HFF000000) gives opaque black and -1 gives opaque white. A
                    ' positive value below 16777216, such as 255, has alpha 0 and yields a fully
                    ' transparent blue. A value that cannot be converted to Integer throws, which
                    ' jumps to the catch block and leaves the remaining rows unread.
                    btn배경그룹.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_그룹")))
                    btn배경성명.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_성명")))
                    btn배경직책.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_직책")))
                    btn배경회사명.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사명")))
                    btn배경부서.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_부서")))
                    btn배경회사전화.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사전화")))
                    btn배경자택전화.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택전화")))
                    btn배경휴대폰.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_휴대폰")))
                    btn배경팩스.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_팩스")))
                    btn배경홈페이지.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_홈페이지")))
                    btn배경이메일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_이메일")))
                    btn배경생일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_생일")))
                    btn배경기념일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_기념일")))
                    btn배경회사우편.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사우편")))
                    btn배경회사주소.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사주소")))
                    btn배경자택우편.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택우편")))
                    btn배경자택주소.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택주소")))
                    btn배경라벨인쇄.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_라벨인쇄")))
                    btn배경사용자1.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자1")))
                    btn배경사용자2.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자2")))
                    btn배경사용자3.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자3")))
                    btn배경사용자4.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자4")))
                    btn배경사용자5.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자5")))
                    btn배경사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자6")))
                    btn배경사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_메모")))

                    ' The labels receive the same background numbers as the buttons above, column
                    ' by column, so each button's face matches the label fed from the same column.
                    Lbl그룹.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_그룹")))
                    Lbl성명.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_성명")))
                    Lbl직책.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_직책")))
                    Lbl회사명.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사명")))
                    Lbl부서.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_부서")))
                    Lbl회사전화.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사전화")))
                    Lbl자택전화.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택전화")))
                    Lbl휴대폰.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_휴대폰")))
                    Lbl팩스.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_팩스")))
                    Lbl홈페이지.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_홈페이지")))
                    Lbl이메일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_이메일")))
                    Lbl생일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_생일")))
                    Lbl기념일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_기념일")))
                    Lbl회사우편.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사우편")))
                    Lbl회사주소.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사주소")))
                    lbl자택우편.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택우편")))
                    lbl자택주소.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택주소")))
                    lbl라벨인쇄.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_라벨인쇄")))
                    lbl사용자1.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자1")))
                    lbl사용자2.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자2")))
                    lbl사용자3.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자3")))
                    lbl사용자4.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자4")))
                    lbl사용자5.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자5")))
                    lbl사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자6")))
                    lbl사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_메모")))
                ElseIf rs("f_구분") = "글자색" Then
                    ' Text colours also go into the buttons' BackColor, not their ForeColor, so
                    ' the button face itself shows the colour. Only the labels below receive it as
                    ' ForeColor.
                    btn글자그룹.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_그룹")))
                    btn글자성명.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_성명")))
                    btn글자직책.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_직책")))
                    btn글자회사명.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사명")))
                    btn글자부서.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_부서")))
                    btn글자회사전화.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사전화")))
                    btn글자자택전화.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택전화")))
                    btn글자휴대폰.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_휴대폰")))
                    btn글자팩스.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_팩스")))
                    btn글자홈페이지.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_홈페이지")))
                    btn글자이메일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_이메일")))
                    btn글자생일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_생일")))
                    btn글자기념일.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_기념일")))
                    btn글자회사우편.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사우편")))
                    btn글자회사주소.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사주소")))
                    btn글자자택우편.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택우편")))
                    btn글자자택주소.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택주소")))
                    btn글자라벨인쇄.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_라벨인쇄")))
                    btn글자사용자1.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자1")))
                    btn글자사용자2.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자2")))
                    btn글자사용자3.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자3")))
                    btn글자사용자4.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자4")))
                    btn글자사용자5.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자5")))
                    btn글자사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자6")))
                    btn글자사용자6.BackColor = System.Drawing.Color.FromArgb(CInt(rs("f_메모")))

                    ' ForeColor is the only label property this branch touches. Text-colour rows
                    ' therefore never disturb the captions, borders or backgrounds set by the
                    ' other kinds of row.
                    Lbl그룹.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_그룹")))
                    Lbl성명.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_성명")))
                    Lbl직책.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_직책")))
                    Lbl회사명.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사명")))
                    Lbl부서.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_부서")))
                    Lbl회사전화.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사전화")))
                    Lbl자택전화.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택전화")))
                    Lbl휴대폰.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_휴대폰")))
                    Lbl팩스.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_팩스")))
                    Lbl홈페이지.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_홈페이지")))
                    Lbl이메일.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_이메일")))
                    Lbl생일.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_생일")))
                    Lbl기념일.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_기념일")))
                    Lbl회사우편.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사우편")))
                    Lbl회사주소.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_회사주소")))
                    lbl자택우편.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택우편")))
                    lbl자택주소.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_자택주소")))
                    lbl라벨인쇄.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_라벨인쇄")))
                    lbl사용자1.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자1")))
                    lbl사용자2.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자2")))
                    lbl사용자3.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자3")))
                    lbl사용자4.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자4")))
                    lbl사용자5.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자5")))
                    lbl사용자6.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_사용자6")))
                    lbl사용자6.ForeColor = System.Drawing.Color.FromArgb(CInt(rs("f_메모")))
                End If

            Loop
            ' Closing the reader on the normal path frees the connection for the next command,
            ' because an OleDb connection can carry only one open reader at a time.
            rs.Close()

        Catch ex As Exception
            ' On error the reader may still be Nothing, if the query itself failed, or it may be
            ' open mid-loop. The guard closes it only when it exists and is still open.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            ' The exception message is shown with the form's caption as the title, and the
            ' exception goes no further. The method returns normally, and any controls set before
            ' the failing row keep their new values.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
End Class
