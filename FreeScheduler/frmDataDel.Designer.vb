<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataDel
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
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtp기준일 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chk일정 = New System.Windows.Forms.CheckBox()
        Me.chk추진 = New System.Windows.Forms.CheckBox()
        Me.chk일메모 = New System.Windows.Forms.CheckBox()
        Me.chk월메모 = New System.Windows.Forms.CheckBox()
        Me.btn삭제 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkBlue
        Me.Label8.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(60, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(282, 24)
        Me.Label8.TabIndex = 277
        Me.Label8.Text = "자료 삭제"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 278
        Me.Label1.Text = "기준일"
        '
        'dtp기준일
        '
        Me.dtp기준일.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp기준일.Location = New System.Drawing.Point(70, 55)
        Me.dtp기준일.Name = "dtp기준일"
        Me.dtp기준일.Size = New System.Drawing.Size(150, 21)
        Me.dtp기준일.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(226, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 12)
        Me.Label2.TabIndex = 279
        Me.Label2.Text = "이전의 자료를 삭제합니다."
        '
        'chk일정
        '
        Me.chk일정.AutoSize = True
        Me.chk일정.Location = New System.Drawing.Point(30, 92)
        Me.chk일정.Name = "chk일정"
        Me.chk일정.Size = New System.Drawing.Size(48, 16)
        Me.chk일정.TabIndex = 1
        Me.chk일정.Text = "일정"
        Me.chk일정.UseVisualStyleBackColor = True
        '
        'chk추진
        '
        Me.chk추진.AutoSize = True
        Me.chk추진.Location = New System.Drawing.Point(30, 116)
        Me.chk추진.Name = "chk추진"
        Me.chk추진.Size = New System.Drawing.Size(112, 16)
        Me.chk추진.TabIndex = 2
        Me.chk추진.Text = "완료된 추진사항"
        Me.chk추진.UseVisualStyleBackColor = True
        '
        'chk일메모
        '
        Me.chk일메모.AutoSize = True
        Me.chk일메모.Location = New System.Drawing.Point(30, 140)
        Me.chk일메모.Name = "chk일메모"
        Me.chk일메모.Size = New System.Drawing.Size(60, 16)
        Me.chk일메모.TabIndex = 3
        Me.chk일메모.Text = "일메모"
        Me.chk일메모.UseVisualStyleBackColor = True
        '
        'chk월메모
        '
        Me.chk월메모.AutoSize = True
        Me.chk월메모.Location = New System.Drawing.Point(30, 164)
        Me.chk월메모.Name = "chk월메모"
        Me.chk월메모.Size = New System.Drawing.Size(60, 16)
        Me.chk월메모.TabIndex = 4
        Me.chk월메모.Text = "월메모"
        Me.chk월메모.UseVisualStyleBackColor = True
        '
        'btn삭제
        '
        Me.btn삭제.Location = New System.Drawing.Point(126, 198)
        Me.btn삭제.Name = "btn삭제"
        Me.btn삭제.Size = New System.Drawing.Size(120, 24)
        Me.btn삭제.TabIndex = 5
        Me.btn삭제.Text = "삭제(&D)"
        Me.btn삭제.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(252, 198)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 24)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "닫기"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmDataDel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 238)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btn삭제)
        Me.Controls.Add(Me.chk월메모)
        Me.Controls.Add(Me.chk일메모)
        Me.Controls.Add(Me.chk추진)
        Me.Controls.Add(Me.chk일정)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtp기준일)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDataDel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "자료 삭제"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtp기준일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk일정 As System.Windows.Forms.CheckBox
    Friend WithEvents chk추진 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일메모 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월메모 As System.Windows.Forms.CheckBox
    Friend WithEvents btn삭제 As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
