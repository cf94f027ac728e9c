<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJusoOption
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btn초기화 = New System.Windows.Forms.Button()
        Me.chk주소록배경색홀수줄 = New System.Windows.Forms.CheckBox()
        Me.lbl주소록배경색홀수줄 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbDriver = New System.Windows.Forms.ComboBox()
        Me.btn적용 = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.colordialog = New System.Windows.Forms.ColorDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(16, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(472, 280)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btn초기화)
        Me.TabPage1.Controls.Add(Me.chk주소록배경색홀수줄)
        Me.TabPage1.Controls.Add(Me.lbl주소록배경색홀수줄)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.CmbDriver)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(464, 255)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btn초기화
        '
        Me.btn초기화.Location = New System.Drawing.Point(260, 52)
        Me.btn초기화.Name = "btn초기화"
        Me.btn초기화.Size = New System.Drawing.Size(100, 24)
        Me.btn초기화.TabIndex = 175
        Me.btn초기화.Text = "배경색 초기화"
        Me.btn초기화.UseVisualStyleBackColor = True
        '
        'chk주소록배경색홀수줄
        '
        Me.chk주소록배경색홀수줄.AutoSize = True
        Me.chk주소록배경색홀수줄.Location = New System.Drawing.Point(22, 57)
        Me.chk주소록배경색홀수줄.Name = "chk주소록배경색홀수줄"
        Me.chk주소록배경색홀수줄.Size = New System.Drawing.Size(140, 16)
        Me.chk주소록배경색홀수줄.TabIndex = 174
        Me.chk주소록배경색홀수줄.Text = "주소록 홀수줄 배경색"
        Me.chk주소록배경색홀수줄.UseVisualStyleBackColor = True
        '
        'lbl주소록배경색홀수줄
        '
        Me.lbl주소록배경색홀수줄.BackColor = System.Drawing.Color.Black
        Me.lbl주소록배경색홀수줄.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl주소록배경색홀수줄.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl주소록배경색홀수줄.Location = New System.Drawing.Point(180, 52)
        Me.lbl주소록배경색홀수줄.Name = "lbl주소록배경색홀수줄"
        Me.lbl주소록배경색홀수줄.Size = New System.Drawing.Size(56, 21)
        Me.lbl주소록배경색홀수줄.TabIndex = 173
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 161)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(375, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "(드라이브가 바뀔것을 대비해 지정된 드라이브에서만 사진설정 제한)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "사진파일 드라이브 위치"
        '
        'CmbDriver
        '
        Me.CmbDriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDriver.FormattingEnabled = True
        Me.CmbDriver.Location = New System.Drawing.Point(176, 129)
        Me.CmbDriver.Name = "CmbDriver"
        Me.CmbDriver.Size = New System.Drawing.Size(276, 20)
        Me.CmbDriver.TabIndex = 0
        '
        'btn적용
        '
        Me.btn적용.Location = New System.Drawing.Point(388, 329)
        Me.btn적용.Name = "btn적용"
        Me.btn적용.Size = New System.Drawing.Size(94, 23)
        Me.btn적용.TabIndex = 12
        Me.btn적용.Text = "적용(&A)"
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(164, 330)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(94, 23)
        Me.BtnOk.TabIndex = 11
        Me.BtnOk.Text = "확인(&O)"
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(277, 330)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(94, 23)
        Me.BtnCancel.TabIndex = 10
        Me.BtnCancel.Text = "닫기"
        '
        'frmJusoOption
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(503, 372)
        Me.Controls.Add(Me.btn적용)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmJusoOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "주소록 옵션"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbDriver As System.Windows.Forms.ComboBox
    Friend WithEvents btn적용 As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents chk주소록배경색홀수줄 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl주소록배경색홀수줄 As System.Windows.Forms.Label
    Friend WithEvents colordialog As System.Windows.Forms.ColorDialog
    Friend WithEvents btn초기화 As System.Windows.Forms.Button
End Class
