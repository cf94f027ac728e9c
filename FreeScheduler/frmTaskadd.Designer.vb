<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskadd
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb카테고리 = New System.Windows.Forms.ComboBox()
        Me.btn카테고리변경 = New System.Windows.Forms.Button()
        Me.Chk글자색 = New System.Windows.Forms.CheckBox()
        Me.Lbl글자색 = New System.Windows.Forms.Label()
        Me.chk글자굵게 = New System.Windows.Forms.CheckBox()
        Me.btn기호 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt일정내용 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dtp년월일 = New System.Windows.Forms.DateTimePicker()
        Me.chk하루종일 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Dtp시작시간 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Dtp종료시간 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb우선순위 = New System.Windows.Forms.ComboBox()
        Me.chk완료 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt이전예고일 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt이후예고일 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb알람 = New System.Windows.Forms.ComboBox()
        Me.txt알람시 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt알람분 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btn알람소리 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb반복 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Dtp반복종료일 = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lst참여자 = New System.Windows.Forms.CheckedListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btn파일링크 = New System.Windows.Forms.Button()
        Me.lbl링크1 = New System.Windows.Forms.Label()
        Me.lbl링크2 = New System.Windows.Forms.Label()
        Me.lbl링크3 = New System.Windows.Forms.Label()
        Me.lbl링크4 = New System.Windows.Forms.Label()
        Me.lbl링크5 = New System.Windows.Forms.Label()
        Me.lbl입력일시 = New System.Windows.Forms.Label()
        Me.btn저장 = New System.Windows.Forms.Button()
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.tt1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "카테고리(&C)"
        '
        'cmb카테고리
        '
        Me.cmb카테고리.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb카테고리.FormattingEnabled = True
        Me.cmb카테고리.Location = New System.Drawing.Point(92, 18)
        Me.cmb카테고리.Name = "cmb카테고리"
        Me.cmb카테고리.Size = New System.Drawing.Size(241, 20)
        Me.cmb카테고리.TabIndex = 1
        '
        'btn카테고리변경
        '
        Me.btn카테고리변경.Location = New System.Drawing.Point(336, 18)
        Me.btn카테고리변경.Name = "btn카테고리변경"
        Me.btn카테고리변경.Size = New System.Drawing.Size(28, 20)
        Me.btn카테고리변경.TabIndex = 2
        Me.btn카테고리변경.Text = "..."
        Me.btn카테고리변경.UseVisualStyleBackColor = True
        Me.tt1.SetToolTip(Me.btn카테고리변경, "카테고리를 추가하거나 변경합니다.")
        '
        'Chk글자색
        '
        Me.Chk글자색.AutoSize = True
        Me.Chk글자색.Location = New System.Drawing.Point(400, 25)
        Me.Chk글자색.Name = "Chk글자색"
        Me.Chk글자색.Size = New System.Drawing.Size(60, 16)
        Me.Chk글자색.TabIndex = 3
        Me.Chk글자색.Text = "글자색"
        Me.Chk글자색.UseVisualStyleBackColor = True
        '
        'Lbl글자색
        '
        Me.Lbl글자색.BackColor = System.Drawing.Color.Black
        Me.Lbl글자색.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl글자색.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl글자색.Location = New System.Drawing.Point(466, 24)
        Me.Lbl글자색.Name = "Lbl글자색"
        Me.Lbl글자색.Size = New System.Drawing.Size(30, 16)
        Me.Lbl글자색.TabIndex = 4
        '
        'chk글자굵게
        '
        Me.chk글자굵게.AutoSize = True
        Me.chk글자굵게.Location = New System.Drawing.Point(510, 25)
        Me.chk글자굵게.Name = "chk글자굵게"
        Me.chk글자굵게.Size = New System.Drawing.Size(90, 16)
        Me.chk글자굵게.TabIndex = 5
        Me.chk글자굵게.Text = "글자굵게(&B)"
        Me.chk글자굵게.UseVisualStyleBackColor = True
        '
        'btn기호
        '
        Me.btn기호.Location = New System.Drawing.Point(640, 18)
        Me.btn기호.Name = "btn기호"
        Me.btn기호.Size = New System.Drawing.Size(64, 22)
        Me.btn기호.TabIndex = 6
        Me.btn기호.Text = "기호(&G)"
        Me.btn기호.UseVisualStyleBackColor = True
        Me.tt1.SetToolTip(Me.btn기호, "기호를 내용에 넣습니다.")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 12)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "내      용(&T)"
        '
        'txt일정내용
        '
        Me.txt일정내용.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt일정내용.Location = New System.Drawing.Point(92, 46)
        Me.txt일정내용.Multiline = True
        Me.txt일정내용.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt일정내용.Name = "txt일정내용"
        Me.txt일정내용.Size = New System.Drawing.Size(612, 84)
        Me.txt일정내용.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "날      짜(&D)"
        '
        'Dtp년월일
        '
        Me.Dtp년월일.CustomFormat = "yyyy년M월d일 ddd"
        Me.Dtp년월일.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.Dtp년월일.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp년월일.Location = New System.Drawing.Point(92, 142)
        Me.Dtp년월일.Name = "Dtp년월일"
        Me.Dtp년월일.Size = New System.Drawing.Size(150, 21)
        Me.Dtp년월일.TabIndex = 10
        '
        'chk하루종일
        '
        Me.chk하루종일.AutoSize = True
        Me.chk하루종일.Location = New System.Drawing.Point(252, 145)
        Me.chk하루종일.Name = "chk하루종일"
        Me.chk하루종일.Size = New System.Drawing.Size(72, 16)
        Me.chk하루종일.TabIndex = 11
        Me.chk하루종일.Text = "하루종일"
        Me.chk하루종일.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(340, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "시      간"
        '
        'Dtp시작시간
        '
        Me.Dtp시작시간.CustomFormat = "tt h:mm"
        Me.Dtp시작시간.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.Dtp시작시간.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp시작시간.Location = New System.Drawing.Point(400, 142)
        Me.Dtp시작시간.ShowUpDown = True
        Me.Dtp시작시간.Name = "Dtp시작시간"
        Me.Dtp시작시간.Size = New System.Drawing.Size(100, 21)
        Me.Dtp시작시간.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(506, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "~"
        '
        'Dtp종료시간
        '
        Me.Dtp종료시간.CustomFormat = "tt h:mm"
        Me.Dtp종료시간.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.Dtp종료시간.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp종료시간.Location = New System.Drawing.Point(524, 142)
        Me.Dtp종료시간.ShowUpDown = True
        Me.Dtp종료시간.Name = "Dtp종료시간"
        Me.Dtp종료시간.Size = New System.Drawing.Size(100, 21)
        Me.Dtp종료시간.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "우선순위(&Y)"
        '
        'cmb우선순위
        '
        Me.cmb우선순위.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb우선순위.FormattingEnabled = True
        Me.cmb우선순위.Location = New System.Drawing.Point(92, 169)
        Me.cmb우선순위.Name = "cmb우선순위"
        Me.cmb우선순위.Size = New System.Drawing.Size(150, 20)
        Me.cmb우선순위.TabIndex = 17
        '
        'chk완료
        '
        Me.chk완료.AutoSize = True
        Me.chk완료.Location = New System.Drawing.Point(252, 171)
        Me.chk완료.Name = "chk완료"
        Me.chk완료.Size = New System.Drawing.Size(72, 16)
        Me.chk완료.TabIndex = 18
        Me.chk완료.Text = "완료(&E)"
        Me.chk완료.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(340, 173)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 12)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "예 고 일"
        '
        'txt이전예고일
        '
        Me.txt이전예고일.Location = New System.Drawing.Point(400, 169)
        Me.txt이전예고일.Name = "txt이전예고일"
        Me.txt이전예고일.Size = New System.Drawing.Size(36, 21)
        Me.txt이전예고일.TabIndex = 20
        Me.txt이전예고일.Text = "0"
        Me.tt1.SetToolTip(Me.txt이전예고일, "일정 며칠 전부터 미리 보여줄지 정합니다.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(440, 173)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 12)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "일 전부터"
        '
        'txt이후예고일
        '
        Me.txt이후예고일.Location = New System.Drawing.Point(524, 169)
        Me.txt이후예고일.Name = "txt이후예고일"
        Me.txt이후예고일.Size = New System.Drawing.Size(36, 21)
        Me.txt이후예고일.TabIndex = 22
        Me.txt이후예고일.Text = "0"
        Me.tt1.SetToolTip(Me.txt이후예고일, "완료되지 않은 일정을 며칠 후까지 보여줄지 정합니다.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(564, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 12)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "일 후까지"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 12)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "알      람(&A)"
        '
        'cmb알람
        '
        Me.cmb알람.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb알람.FormattingEnabled = True
        Me.cmb알람.Location = New System.Drawing.Point(92, 195)
        Me.cmb알람.Name = "cmb알람"
        Me.cmb알람.Size = New System.Drawing.Size(150, 20)
        Me.cmb알람.TabIndex = 25
        '
        'txt알람시
        '
        Me.txt알람시.Enabled = False
        Me.txt알람시.Location = New System.Drawing.Point(252, 195)
        Me.txt알람시.Name = "txt알람시"
        Me.txt알람시.Size = New System.Drawing.Size(30, 21)
        Me.txt알람시.TabIndex = 26
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(285, 199)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "시간"
        '
        'txt알람분
        '
        Me.txt알람분.Enabled = False
        Me.txt알람분.Location = New System.Drawing.Point(318, 195)
        Me.txt알람분.Name = "txt알람분"
        Me.txt알람분.Size = New System.Drawing.Size(30, 21)
        Me.txt알람분.TabIndex = 28
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(351, 199)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 12)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "분 전"
        '
        'btn알람소리
        '
        Me.btn알람소리.Location = New System.Drawing.Point(400, 194)
        Me.btn알람소리.Name = "btn알람소리"
        Me.btn알람소리.Size = New System.Drawing.Size(100, 22)
        Me.btn알람소리.TabIndex = 30
        Me.btn알람소리.Text = "알람소리(&P)"
        Me.btn알람소리.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 12)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "반      복(&R)"
        '
        'cmb반복
        '
        Me.cmb반복.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb반복.FormattingEnabled = True
        Me.cmb반복.Location = New System.Drawing.Point(92, 221)
        Me.cmb반복.Name = "cmb반복"
        Me.cmb반복.Size = New System.Drawing.Size(150, 20)
        Me.cmb반복.TabIndex = 32
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(252, 225)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 12)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "반복 종료일"
        '
        'Dtp반복종료일
        '
        Me.Dtp반복종료일.CustomFormat = "yyyy년M월d일 ddd"
        Me.Dtp반복종료일.Enabled = False
        Me.Dtp반복종료일.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.Dtp반복종료일.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp반복종료일.Location = New System.Drawing.Point(324, 221)
        Me.Dtp반복종료일.Name = "Dtp반복종료일"
        Me.Dtp반복종료일.Size = New System.Drawing.Size(150, 21)
        Me.Dtp반복종료일.TabIndex = 34
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 251)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 12)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "참 여 자(&J)"
        '
        'lst참여자
        '
        Me.lst참여자.CheckOnClick = True
        Me.lst참여자.FormattingEnabled = True
        Me.lst참여자.Location = New System.Drawing.Point(92, 248)
        Me.lst참여자.MultiColumn = True
        Me.lst참여자.Name = "lst참여자"
        Me.lst참여자.Size = New System.Drawing.Size(612, 52)
        Me.lst참여자.TabIndex = 36
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 312)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 12)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "링      크(&L)"
        '
        'btn파일링크
        '
        Me.btn파일링크.Location = New System.Drawing.Point(92, 307)
        Me.btn파일링크.Name = "btn파일링크"
        Me.btn파일링크.Size = New System.Drawing.Size(100, 22)
        Me.btn파일링크.TabIndex = 38
        Me.btn파일링크.Text = "파일링크無"
        Me.btn파일링크.UseVisualStyleBackColor = True
        '
        'lbl링크1
        '
        Me.lbl링크1.AutoSize = True
        Me.lbl링크1.Location = New System.Drawing.Point(240, 312)
        Me.lbl링크1.Name = "lbl링크1"
        Me.lbl링크1.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크1.TabIndex = 39
        Me.lbl링크1.Text = "링크1"
        Me.lbl링크1.Visible = False
        '
        'lbl링크2
        '
        Me.lbl링크2.AutoSize = True
        Me.lbl링크2.Location = New System.Drawing.Point(280, 312)
        Me.lbl링크2.Name = "lbl링크2"
        Me.lbl링크2.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크2.TabIndex = 40
        Me.lbl링크2.Text = "링크2"
        Me.lbl링크2.Visible = False
        '
        'lbl링크3
        '
        Me.lbl링크3.AutoSize = True
        Me.lbl링크3.Location = New System.Drawing.Point(320, 312)
        Me.lbl링크3.Name = "lbl링크3"
        Me.lbl링크3.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크3.TabIndex = 41
        Me.lbl링크3.Text = "링크3"
        Me.lbl링크3.Visible = False
        '
        'lbl링크4
        '
        Me.lbl링크4.AutoSize = True
        Me.lbl링크4.Location = New System.Drawing.Point(360, 312)
        Me.lbl링크4.Name = "lbl링크4"
        Me.lbl링크4.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크4.TabIndex = 42
        Me.lbl링크4.Text = "링크4"
        Me.lbl링크4.Visible = False
        '
        'lbl링크5
        '
        Me.lbl링크5.AutoSize = True
        Me.lbl링크5.Location = New System.Drawing.Point(400, 312)
        Me.lbl링크5.Name = "lbl링크5"
        Me.lbl링크5.Size = New System.Drawing.Size(35, 12)
        Me.lbl링크5.TabIndex = 43
        Me.lbl링크5.Text = "링크5"
        Me.lbl링크5.Visible = False
        '
        'lbl입력일시
        '
        Me.lbl입력일시.AutoSize = True
        Me.lbl입력일시.Location = New System.Drawing.Point(7, 350)
        Me.lbl입력일시.Name = "lbl입력일시"
        Me.lbl입력일시.Size = New System.Drawing.Size(57, 12)
        Me.lbl입력일시.TabIndex = 44
        Me.lbl입력일시.Text = "입력 일시"
        Me.lbl입력일시.Visible = False
        '
        'btn저장
        '
        Me.btn저장.Location = New System.Drawing.Point(538, 343)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Size = New System.Drawing.Size(80, 25)
        Me.btn저장.TabIndex = 45
        Me.btn저장.Text = "저장(&S)"
        Me.btn저장.UseVisualStyleBackColor = True
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(624, 343)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(80, 25)
        Me.btn닫기.TabIndex = 46
        Me.btn닫기.Text = "닫기(&X)"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'frmTaskadd
        '
        Me.AcceptButton = Me.btn저장
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(726, 380)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn저장)
        Me.Controls.Add(Me.lbl입력일시)
        Me.Controls.Add(Me.lbl링크5)
        Me.Controls.Add(Me.lbl링크4)
        Me.Controls.Add(Me.lbl링크3)
        Me.Controls.Add(Me.lbl링크2)
        Me.Controls.Add(Me.lbl링크1)
        Me.Controls.Add(Me.btn파일링크)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lst참여자)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Dtp반복종료일)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmb반복)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn알람소리)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt알람분)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt알람시)
        Me.Controls.Add(Me.cmb알람)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt이후예고일)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt이전예고일)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chk완료)
        Me.Controls.Add(Me.cmb우선순위)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Dtp종료시간)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Dtp시작시간)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chk하루종일)
        Me.Controls.Add(Me.Dtp년월일)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt일정내용)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.btn기호)
        Me.Controls.Add(Me.chk글자굵게)
        Me.Controls.Add(Me.Lbl글자색)
        Me.Controls.Add(Me.Chk글자색)
        Me.Controls.Add(Me.btn카테고리변경)
        Me.Controls.Add(Me.cmb카테고리)
        Me.Controls.Add(Me.Label18)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTaskadd"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "일정"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmb카테고리 As System.Windows.Forms.ComboBox
    Friend WithEvents btn카테고리변경 As System.Windows.Forms.Button
    Friend WithEvents Chk글자색 As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl글자색 As System.Windows.Forms.Label
    Friend WithEvents chk글자굵게 As System.Windows.Forms.CheckBox
    Friend WithEvents btn기호 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt일정내용 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dtp년월일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk하루종일 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Dtp시작시간 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Dtp종료시간 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb우선순위 As System.Windows.Forms.ComboBox
    Friend WithEvents chk완료 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt이전예고일 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt이후예고일 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmb알람 As System.Windows.Forms.ComboBox
    Friend WithEvents txt알람시 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt알람분 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btn알람소리 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmb반복 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Dtp반복종료일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lst참여자 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btn파일링크 As System.Windows.Forms.Button
    Friend WithEvents lbl링크1 As System.Windows.Forms.Label
    Friend WithEvents lbl링크2 As System.Windows.Forms.Label
    Friend WithEvents lbl링크3 As System.Windows.Forms.Label
    Friend WithEvents lbl링크4 As System.Windows.Forms.Label
    Friend WithEvents lbl링크5 As System.Windows.Forms.Label
    Friend WithEvents lbl입력일시 As System.Windows.Forms.Label
    Friend WithEvents btn저장 As System.Windows.Forms.Button
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
    Friend WithEvents tt1 As System.Windows.Forms.ToolTip
    Friend WithEvents colordialog As System.Windows.Forms.ColorDialog
End Class
