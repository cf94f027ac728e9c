<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimerAlarm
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nud분 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nud초 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn시작 = New System.Windows.Forms.Button()
        Me.lbl남은시간 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt알람제목 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt알람소리 = New System.Windows.Forms.TextBox()
        Me.btn알람소리 = New System.Windows.Forms.Button()
        Me.chk항상위 = New System.Windows.Forms.CheckBox()
        Me.tmr카운트 = New System.Windows.Forms.Timer(Me.components)
        Me.OFDial = New System.Windows.Forms.OpenFileDialog()
        CType(Me.nud분, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud초, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.Text = "시간"
        '
        'nud분
        '
        Me.nud분.Location = New System.Drawing.Point(70, 12)
        Me.nud분.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nud분.Name = "nud분"
        Me.nud분.Size = New System.Drawing.Size(55, 21)
        Me.nud분.TabIndex = 0
        Me.nud분.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(128, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.Text = "분"
        '
        'nud초
        '
        Me.nud초.Location = New System.Drawing.Point(152, 12)
        Me.nud초.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nud초.Name = "nud초"
        Me.nud초.Size = New System.Drawing.Size(45, 21)
        Me.nud초.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(200, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.Text = "초"
        '
        'btn시작
        '
        Me.btn시작.Location = New System.Drawing.Point(232, 10)
        Me.btn시작.Name = "btn시작"
        Me.btn시작.Size = New System.Drawing.Size(70, 25)
        Me.btn시작.TabIndex = 2
        Me.btn시작.Text = "시작"
        Me.btn시작.UseVisualStyleBackColor = True
        '
        'lbl남은시간
        '
        Me.lbl남은시간.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl남은시간.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl남은시간.Location = New System.Drawing.Point(12, 44)
        Me.lbl남은시간.Name = "lbl남은시간"
        Me.lbl남은시간.Size = New System.Drawing.Size(290, 56)
        Me.lbl남은시간.Text = "00:00"
        Me.lbl남은시간.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.Text = "알람제목"
        '
        'txt알람제목
        '
        Me.txt알람제목.Location = New System.Drawing.Point(70, 110)
        Me.txt알람제목.Name = "txt알람제목"
        Me.txt알람제목.Size = New System.Drawing.Size(232, 21)
        Me.txt알람제목.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.Text = "알람소리"
        '
        'txt알람소리
        '
        Me.txt알람소리.Location = New System.Drawing.Point(70, 137)
        Me.txt알람소리.Name = "txt알람소리"
        Me.txt알람소리.Size = New System.Drawing.Size(200, 21)
        Me.txt알람소리.TabIndex = 4
        '
        'btn알람소리
        '
        Me.btn알람소리.Location = New System.Drawing.Point(274, 136)
        Me.btn알람소리.Name = "btn알람소리"
        Me.btn알람소리.Size = New System.Drawing.Size(28, 23)
        Me.btn알람소리.TabIndex = 5
        Me.btn알람소리.Text = "..."
        Me.btn알람소리.UseVisualStyleBackColor = True
        '
        'chk항상위
        '
        Me.chk항상위.AutoSize = True
        Me.chk항상위.Location = New System.Drawing.Point(70, 166)
        Me.chk항상위.Name = "chk항상위"
        Me.chk항상위.Size = New System.Drawing.Size(88, 16)
        Me.chk항상위.TabIndex = 6
        Me.chk항상위.Text = "항상 위"
        Me.chk항상위.UseVisualStyleBackColor = True
        '
        'tmr카운트
        '
        Me.tmr카운트.Interval = 500
        '
        'OFDial
        '
        Me.OFDial.Filter = "소리 파일 (*.wav)|*.wav"
        '
        'frmTimerAlarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 192)
        Me.Controls.Add(Me.chk항상위)
        Me.Controls.Add(Me.btn알람소리)
        Me.Controls.Add(Me.txt알람소리)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt알람제목)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl남은시간)
        Me.Controls.Add(Me.btn시작)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nud초)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nud분)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmTimerAlarm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FS 타이머 알람"
        CType(Me.nud분, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud초, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nud분 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nud초 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn시작 As System.Windows.Forms.Button
    Friend WithEvents lbl남은시간 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt알람제목 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt알람소리 As System.Windows.Forms.TextBox
    Friend WithEvents btn알람소리 As System.Windows.Forms.Button
    Friend WithEvents chk항상위 As System.Windows.Forms.CheckBox
    Friend WithEvents tmr카운트 As System.Windows.Forms.Timer
    Friend WithEvents OFDial As System.Windows.Forms.OpenFileDialog
End Class
