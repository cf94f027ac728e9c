' Resets the contact-field layout settings to fixed default captions, colours and borders, and
' validates user-edited field names before applying them. The reset handler works in layers. It
' writes a caption into each text box and its matching label, then sets the background and text
' colour swatch buttons and the labels to paired values, then clears every label border. The apply
' handler refuses to continue while two text boxes in Panel1 share the same text, and only then
' calls Save이름색깔. Reset itself saves nothing, so its defaults last only if apply is pressed
' afterwards. The move-confirm button only shows a notice.
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    Private Sub btn초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn초기화.Click
        ' Any exception from the assignments or the string-to-number conversions below is caught
        ' and shown in a warning box titled with the form caption; a failure partway leaves the
        ' fields before it already reset.
        Try

            '이름/내용 초기화
            txt그룹.Text = "그    룹"
            ' Each text box and its same-named label get the identical caption, so the editable
            ' name and its preview start in step. The spaces inside the short captions are part of
            ' the text, and btn적용_Click compares these strings exactly, spaces included.
            txt성명.Text = "성    명"
            txt직책.Text = "직    책"
            txt회사명.Text = "회 사 명"
            txt부서.Text = "부    서"
            txt회사전화.Text = "전화(회사)"
            txt자택전화.Text = "전화(자택)"
            txt휴대폰.Text = "휴 대 폰"
            txt팩스.Text = "팩    스"
            txt홈페이지.Text = "홈페이지"
            txt이메일.Text = "이 메 일"
            txt생일.Text = "생    일"
            txt기념일.Text = "결혼기념일"

            txt회사우편.Text = "회사우편"
            txt회사주소.Text = "회사주소"
            txt자택우편.Text = "자택우편"
            txt자택주소.Text = "자택주소"

            txt라벨인쇄.Text = "라벨인쇄"
            txt사용자1.Text = "사용자1"
            txt사용자2.Text = "사용자2"
            txt사용자3.Text = "사용자3"
            txt사용자4.Text = "사용자4"
            txt사용자5.Text = "사용자5"
            txt사용자6.Text = "사용자6"


            txt사용자6.Text = "메   모"

            ' The label block repeats the text box captions one for one, in the same order, so
            ' each preview shows the default name of its field.
            Lbl그룹.Text = "그    룹"
            Lbl성명.Text = "성    명"
            Lbl직책.Text = "직    책"
            Lbl회사명.Text = "회 사 명"
            Lbl부서.Text = "부    서"
            Lbl회사전화.Text = "전화(회사)"
            Lbl자택전화.Text = "전화(자택)"
            Lbl휴대폰.Text = "휴 대 폰"
            Lbl팩스.Text = "팩    스"
            Lbl홈페이지.Text = "홈페이지"
            Lbl이메일.Text = "이 메 일"
            Lbl생일.Text = "생    일"
            Lbl기념일.Text = "결혼기념일"

            Lbl회사우편.Text = "회사우편"
            Lbl회사주소.Text = "회사주소"
            lbl자택우편.Text = "자택우편"
            lbl자택주소.Text = "자택주소"

            lbl라벨인쇄.Text = "라벨인쇄"
            lbl사용자1.Text = "사용자1"
            lbl사용자2.Text = "사용자2"
            lbl사용자3.Text = "사용자3"
            lbl사용자4.Text = "사용자4"
            lbl사용자5.Text = "사용자5"
            lbl사용자6.Text = "사용자6"


            lbl사용자6.Text = "메   모"


            '전체 배경
            btn배경그룹.BackColor = Color.FromArgb(CInt("-16744448"))
            ' Color.FromArgb here takes a single packed ARGB integer, which CInt parses from the
            ' string. Two values are used: one for group through e-mail and both home address
            ' fields, the other for birthday, anniversary, company postcode and address, label
            ' printing and the user fields.
            btn배경성명.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경직책.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경회사명.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경부서.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경회사전화.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경자택전화.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경휴대폰.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경팩스.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경홈페이지.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경이메일.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경생일.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경기념일.BackColor = Color.FromArgb(CInt("-16776961"))

            btn배경회사우편.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경회사주소.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경자택우편.BackColor = Color.FromArgb(CInt("-16744448"))
            btn배경자택주소.BackColor = Color.FromArgb(CInt("-16744448"))

            btn배경라벨인쇄.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경사용자1.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경사용자2.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경사용자3.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경사용자4.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경사용자5.BackColor = Color.FromArgb(CInt("-16776961"))
            btn배경사용자6.BackColor = Color.FromArgb(CInt("-16776961"))

            ' Each label background gets the same value as its background swatch button above, so
            ' the swatch keeps showing the colour the label really uses; changing one without the
            ' other would make them disagree.
            Lbl그룹.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl성명.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl직책.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl회사명.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl부서.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl회사전화.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl자택전화.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl휴대폰.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl팩스.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl홈페이지.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl이메일.BackColor = Color.FromArgb(CInt("-16744448"))
            Lbl생일.BackColor = Color.FromArgb(CInt("-16776961"))
            Lbl기념일.BackColor = Color.FromArgb(CInt("-16776961"))

            Lbl회사우편.BackColor = Color.FromArgb(CInt("-16776961"))
            Lbl회사주소.BackColor = Color.FromArgb(CInt("-16776961"))
            lbl자택우편.BackColor = Color.FromArgb(CInt("-16744448"))
            lbl자택주소.BackColor = Color.FromArgb(CInt("-16744448"))

            lbl라벨인쇄.BackColor = Color.FromArgb(CInt("-16776961"))
            lbl사용자1.BackColor = Color.FromArgb(CInt("-16776961"))
            lbl사용자2.BackColor = Color.FromArgb(CInt("-16776961"))
            lbl사용자3.BackColor = Color.FromArgb(CInt("-16776961"))
            lbl사용자4.BackColor = Color.FromArgb(CInt("-16776961"))
            lbl사용자5.BackColor = Color.FromArgb(CInt("-16776961"))
            lbl사용자6.BackColor = Color.FromArgb(CInt("-16776961"))

            '전체글자 색

            btn글자그룹.BackColor = Color.FromArgb(CInt("-1"))
            ' The text-colour swatches show their colour through BackColor, while the labels
            ' further down take the same value as ForeColor. Keeping both blocks in the same field
            ' order pairs each swatch with its label.
            btn글자성명.BackColor = Color.FromArgb(CInt("-1"))
            btn글자직책.BackColor = Color.FromArgb(CInt("-1"))
            btn글자회사명.BackColor = Color.FromArgb(CInt("-1"))
            btn글자부서.BackColor = Color.FromArgb(CInt("-1"))
            btn글자회사전화.BackColor = Color.FromArgb(CInt("-1"))
            btn글자자택전화.BackColor = Color.FromArgb(CInt("-1"))
            btn글자휴대폰.BackColor = Color.FromArgb(CInt("-1"))
            btn글자팩스.BackColor = Color.FromArgb(CInt("-1"))
            btn글자홈페이지.BackColor = Color.FromArgb(CInt("-1"))
            btn글자이메일.BackColor = Color.FromArgb(CInt("-1"))
            btn글자생일.BackColor = Color.FromArgb(CInt("-1"))
            btn글자기념일.BackColor = Color.FromArgb(CInt("-1"))

            btn글자회사우편.BackColor = Color.FromArgb(CInt("-1"))
            btn글자회사주소.BackColor = Color.FromArgb(CInt("-1"))
            btn글자자택우편.BackColor = Color.FromArgb(CInt("-1"))
            btn글자자택주소.BackColor = Color.FromArgb(CInt("-1"))

            btn글자라벨인쇄.BackColor = Color.FromArgb(CInt("-1"))
            btn글자사용자1.BackColor = Color.FromArgb(CInt("-1"))
            btn글자사용자2.BackColor = Color.FromArgb(CInt("-1"))
            btn글자사용자3.BackColor = Color.FromArgb(CInt("-1"))
            btn글자사용자4.BackColor = Color.FromArgb(CInt("-1"))
            btn글자사용자5.BackColor = Color.FromArgb(CInt("-1"))
            btn글자사용자6.BackColor = Color.FromArgb(CInt("-1"))

            Lbl그룹.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl성명.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl직책.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl회사명.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl부서.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl회사전화.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl자택전화.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl휴대폰.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl팩스.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl홈페이지.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl이메일.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl생일.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl기념일.ForeColor = Color.FromArgb(CInt("-1"))

            Lbl회사우편.ForeColor = Color.FromArgb(CInt("-1"))
            Lbl회사주소.ForeColor = Color.FromArgb(CInt("-1"))
            lbl자택우편.ForeColor = Color.FromArgb(CInt("-1"))
            lbl자택주소.ForeColor = Color.FromArgb(CInt("-1"))

            lbl라벨인쇄.ForeColor = Color.FromArgb(CInt("-1"))
            lbl사용자1.ForeColor = Color.FromArgb(CInt("-1"))
            lbl사용자2.ForeColor = Color.FromArgb(CInt("-1"))
            lbl사용자3.ForeColor = Color.FromArgb(CInt("-1"))
            lbl사용자4.ForeColor = Color.FromArgb(CInt("-1"))
            lbl사용자5.ForeColor = Color.FromArgb(CInt("-1"))
            lbl사용자6.ForeColor = Color.FromArgb(CInt("-1"))

            '글자 테두리 초기화
            chk테두리.Checked = False

            ' Borders are cleared on every label in the set after the border check box is
            ' unchecked, so the check box and the labels agree regardless of which labels had a
            ' border before.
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


        Catch exc As Exception
            MsgBox(exc.Message, vbExclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Save이름색깔 runs only when no two text boxes directly inside Panel1 hold the same text. On the
    ''' first clash found, a message naming that text is shown and the method returns without saving
    ''' anything.
    ''' </summary>
    Private Sub btn적용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn적용.Click
        '같은 이름 체크
        For Each ctrlA As Control In Panel1.Controls
            If TypeOf ctrlA Is TextBox Then
                For Each ctrlB As Control In Panel1.Controls
                    If TypeOf ctrlB Is TextBox Then
                        ' This parses as (Not names equal) And (texts equal), because = binds
                        ' tighter than Not; the name test stops a box from matching itself.
                        ' Example: if txt사용자1 and txt사용자2 both hold "사용자1", the pair passes and
                        ' the message reports "사용자1". Two boxes left empty also count as
                        ' duplicates.
                        If Not ctrlA.Name = ctrlB.Name And ctrlA.Text = ctrlB.Text Then
                            MsgBox(ctrlA.Text & "이라는 이름이 하나보다 많습니다." & vbCrLf & vbCrLf & "항목 이름을 동일하게 할 수 없습니다.")
                            Exit Sub
                        End If
                    End If
                Next
            End If
        Next
        ' Reached only after every pair has been compared without a match. After a reset, all
        ' default captions are distinct, so this point is reached unless other text boxes in the
        ' panel repeat one of them.
        Save이름색깔()
    End Sub

    Private Sub btn이동확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이동확인.Click
        ' The handler does nothing beyond this notice, which tells the user the function is
        ' suspended because of a compatibility problem with Windows Vista.
        MsgBox("윈도 비스타와 호환문제로 기능을 일시 중지합니다.")
    End Sub

End Class
