<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileSel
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
        Me.components = New System.ComponentModel.Container
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnFind3 = New System.Windows.Forms.Button
        Me.txtUser3 = New System.Windows.Forms.TextBox
        Me.LblFs = New System.Windows.Forms.Label
        Me.btnFind2 = New System.Windows.Forms.Button
        Me.txtUser2 = New System.Windows.Forms.TextBox
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.OFDial = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtnUser3 = New System.Windows.Forms.RadioButton
        Me.rbtnUser2 = New System.Windows.Forms.RadioButton
        Me.rbtnFsPath = New System.Windows.Forms.RadioButton
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkBlue
        Me.Label8.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(68, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(548, 24)
        Me.Label8.TabIndex = 277
        Me.Label8.Text = "자료파일 위치 설정"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(105, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(463, 12)
        Me.Label5.TabIndex = 284
        Me.Label5.Text = "(자료파일의 혼동없이 없도록 옵션에서 프리스케줄러 타이틀을 변경해 사용하십시오)"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.btnFind3)
        Me.GroupBox7.Controls.Add(Me.txtUser3)
        Me.GroupBox7.Controls.Add(Me.LblFs)
        Me.GroupBox7.Controls.Add(Me.btnFind2)
        Me.GroupBox7.Controls.Add(Me.txtUser2)
        Me.GroupBox7.Location = New System.Drawing.Point(15, 152)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(656, 159)
        Me.GroupBox7.TabIndex = 285
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "프리스케줄러 자료파일 위치설정"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label4.Location = New System.Drawing.Point(21, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 290
        Me.Label4.Text = "자료파일3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label3.Location = New System.Drawing.Point(21, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 289
        Me.Label3.Text = "자료파일2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label2.Location = New System.Drawing.Point(18, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(217, 12)
        Me.Label2.TabIndex = 288
        Me.Label2.Text = "자료파일1 (프리스케줄러 실행폴더 내) "
        '
        'btnFind3
        '
        Me.btnFind3.Location = New System.Drawing.Point(594, 127)
        Me.btnFind3.Name = "btnFind3"
        Me.btnFind3.Size = New System.Drawing.Size(55, 24)
        Me.btnFind3.TabIndex = 287
        Me.btnFind3.Text = "찾기..."
        Me.btnFind3.UseVisualStyleBackColor = True
        '
        'txtUser3
        '
        Me.txtUser3.BackColor = System.Drawing.SystemColors.Window
        Me.txtUser3.Location = New System.Drawing.Point(19, 128)
        Me.txtUser3.Name = "txtUser3"
        Me.txtUser3.Size = New System.Drawing.Size(573, 21)
        Me.txtUser3.TabIndex = 286
        '
        'LblFs
        '
        Me.LblFs.Location = New System.Drawing.Point(19, 37)
        Me.LblFs.Name = "LblFs"
        Me.LblFs.Size = New System.Drawing.Size(629, 23)
        Me.LblFs.TabIndex = 41
        Me.LblFs.Text = ".........."
        '
        'btnFind2
        '
        Me.btnFind2.Location = New System.Drawing.Point(594, 84)
        Me.btnFind2.Name = "btnFind2"
        Me.btnFind2.Size = New System.Drawing.Size(55, 24)
        Me.btnFind2.TabIndex = 38
        Me.btnFind2.Text = "찾기..."
        Me.btnFind2.UseVisualStyleBackColor = True
        '
        'txtUser2
        '
        Me.txtUser2.BackColor = System.Drawing.SystemColors.Window
        Me.txtUser2.Location = New System.Drawing.Point(19, 85)
        Me.txtUser2.Name = "txtUser2"
        Me.txtUser2.Size = New System.Drawing.Size(573, 21)
        Me.txtUser2.TabIndex = 37
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(400, 352)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(131, 23)
        Me.BtnOk.TabIndex = 287
        Me.BtnOk.Text = "저장 후 실행(&O)"
        Me.ToolTip1.SetToolTip(Me.BtnOk, "설정값을 저장 후 선택한 파일로 실행합니다.")
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(540, 352)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(130, 23)
        Me.BtnCancel.TabIndex = 30
        Me.BtnCancel.Text = "닫기"
        '
        'OFDial
        '
        Me.OFDial.FileName = "OpenFileDialog1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 316)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(346, 12)
        Me.Label1.TabIndex = 288
        Me.Label1.Text = "바꾸고자 하는 폴더에 자료파일(fsched.mdb)이 있어야 함니다."
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(260, 352)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(132, 23)
        Me.btnSave.TabIndex = 289
        Me.btnSave.Text = "설정값저장(&S)"
        Me.ToolTip1.SetToolTip(Me.btnSave, "설정값을 저장합니다.")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtnUser3)
        Me.GroupBox1.Controls.Add(Me.rbtnUser2)
        Me.GroupBox1.Controls.Add(Me.rbtnFsPath)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(653, 45)
        Me.GroupBox1.TabIndex = 290
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "프리스케줄러 시작 시 실행할 자료파일"
        '
        'rbtnUser3
        '
        Me.rbtnUser3.AutoSize = True
        Me.rbtnUser3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtnUser3.Location = New System.Drawing.Point(276, 19)
        Me.rbtnUser3.Name = "rbtnUser3"
        Me.rbtnUser3.Size = New System.Drawing.Size(77, 16)
        Me.rbtnUser3.TabIndex = 291
        Me.rbtnUser3.TabStop = True
        Me.rbtnUser3.Text = "자료파일3"
        Me.rbtnUser3.UseVisualStyleBackColor = True
        '
        'rbtnUser2
        '
        Me.rbtnUser2.AutoSize = True
        Me.rbtnUser2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtnUser2.Location = New System.Drawing.Point(147, 19)
        Me.rbtnUser2.Name = "rbtnUser2"
        Me.rbtnUser2.Size = New System.Drawing.Size(77, 16)
        Me.rbtnUser2.TabIndex = 290
        Me.rbtnUser2.TabStop = True
        Me.rbtnUser2.Text = "자료파일2"
        Me.rbtnUser2.UseVisualStyleBackColor = True
        '
        'rbtnFsPath
        '
        Me.rbtnFsPath.AutoSize = True
        Me.rbtnFsPath.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.rbtnFsPath.Location = New System.Drawing.Point(18, 19)
        Me.rbtnFsPath.Name = "rbtnFsPath"
        Me.rbtnFsPath.Size = New System.Drawing.Size(77, 16)
        Me.rbtnFsPath.TabIndex = 289
        Me.rbtnFsPath.TabStop = True
        Me.rbtnFsPath.Text = "자료파일1"
        Me.rbtnFsPath.UseVisualStyleBackColor = True
        '
        'frmFileSel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(687, 395)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmFileSel"
        Me.Text = "자료파일 위치를 설정합니다."
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents LblFs As System.Windows.Forms.Label
    Friend WithEvents btnFind2 As System.Windows.Forms.Button
    Friend WithEvents txtUser2 As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents OFDial As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnFind3 As System.Windows.Forms.Button
    Friend WithEvents txtUser3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnUser3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnUser2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnFsPath As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
