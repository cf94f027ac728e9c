<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFtp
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.txtFtpFolder = New System.Windows.Forms.TextBox()
        Me.TxtFtpHost = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.pgbCurrentFile = New System.Windows.Forms.ProgressBar()
        Me.txtCurrentFileSize = New System.Windows.Forms.TextBox()
        Me.txtCurrentFileName = New System.Windows.Forms.TextBox()
        Me.lbl상태 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.txtid)
        Me.GroupBox1.Controls.Add(Me.txtFtpFolder)
        Me.GroupBox1.Controls.Add(Me.TxtFtpHost)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 228)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(303, 198)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 24)
        Me.btnSave.TabIndex = 278
        Me.btnSave.Text = "저장(&S)"
        Me.ToolTip1.SetToolTip(Me.btnSave, "설정된 값을 저장합니다.")
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(116, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 12)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "예 : user01"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(116, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(157, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "예 : /schedule   (생략가능)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(116, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "예 :  ftp.example"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(116, 167)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(272, 21)
        Me.txtPassword.TabIndex = 7
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(116, 119)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(272, 21)
        Me.txtid.TabIndex = 6
        '
        'txtFtpFolder
        '
        Me.txtFtpFolder.Location = New System.Drawing.Point(116, 73)
        Me.txtFtpFolder.Name = "txtFtpFolder"
        Me.txtFtpFolder.Size = New System.Drawing.Size(272, 21)
        Me.txtFtpFolder.TabIndex = 5
        '
        'TxtFtpHost
        '
        Me.TxtFtpHost.Location = New System.Drawing.Point(116, 24)
        Me.TxtFtpHost.Name = "TxtFtpHost"
        Me.TxtFtpHost.Size = New System.Drawing.Size(272, 21)
        Me.TxtFtpHost.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "비밀번호"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "사용자 ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Ftp 저장폴더"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ftp 주소"
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.DarkBlue
        Me.lblTitle.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Yellow
        Me.lblTitle.Location = New System.Drawing.Point(20, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(400, 23)
        Me.lblTitle.TabIndex = 276
        Me.lblTitle.Text = "자료파일을 FTP를 이용해 송수신합니다."
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(296, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(124, 24)
        Me.btnCancel.TabIndex = 277
        Me.btnCancel.Text = "닫기"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(164, 327)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(124, 24)
        Me.btnOk.TabIndex = 278
        Me.btnOk.Text = "전송(&O)"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'pgbCurrentFile
        '
        Me.pgbCurrentFile.Location = New System.Drawing.Point(24, 276)
        Me.pgbCurrentFile.Name = "pgbCurrentFile"
        Me.pgbCurrentFile.Size = New System.Drawing.Size(400, 18)
        Me.pgbCurrentFile.TabIndex = 279
        '
        'txtCurrentFileSize
        '
        Me.txtCurrentFileSize.Location = New System.Drawing.Point(68, 316)
        Me.txtCurrentFileSize.Name = "txtCurrentFileSize"
        Me.txtCurrentFileSize.Size = New System.Drawing.Size(52, 21)
        Me.txtCurrentFileSize.TabIndex = 281
        Me.txtCurrentFileSize.Visible = False
        '
        'txtCurrentFileName
        '
        Me.txtCurrentFileName.Location = New System.Drawing.Point(12, 316)
        Me.txtCurrentFileName.Name = "txtCurrentFileName"
        Me.txtCurrentFileName.Size = New System.Drawing.Size(56, 21)
        Me.txtCurrentFileName.TabIndex = 280
        Me.txtCurrentFileName.Visible = False
        '
        'lbl상태
        '
        Me.lbl상태.AutoEllipsis = True
        Me.lbl상태.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl상태.Location = New System.Drawing.Point(24, 300)
        Me.lbl상태.Name = "lbl상태"
        Me.lbl상태.Size = New System.Drawing.Size(402, 12)
        Me.lbl상태.TabIndex = 282
        Me.lbl상태.Text = "대기"
        Me.lbl상태.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmFtp
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(446, 369)
        Me.Controls.Add(Me.lbl상태)
        Me.Controls.Add(Me.txtCurrentFileSize)
        Me.Controls.Add(Me.txtCurrentFileName)
        Me.Controls.Add(Me.pgbCurrentFile)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmFtp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FTP 자료파일 송수신"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents txtFtpFolder As System.Windows.Forms.TextBox
    Friend WithEvents TxtFtpHost As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents pgbCurrentFile As System.Windows.Forms.ProgressBar
    Friend WithEvents txtCurrentFileSize As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrentFileName As System.Windows.Forms.TextBox
    Friend WithEvents lbl상태 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
