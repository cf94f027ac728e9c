<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdeletemove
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
        Me.Pnl일정삭제 = New System.Windows.Forms.Panel()
        Me.btn취소 = New System.Windows.Forms.Button()
        Me.btn삭제 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Rbtn모두삭제 = New System.Windows.Forms.RadioButton()
        Me.Rbtn이후삭제 = New System.Windows.Forms.RadioButton()
        Me.Rbtn이전삭제 = New System.Windows.Forms.RadioButton()
        Me.Rbtn한건삭제 = New System.Windows.Forms.RadioButton()
        Me.Lbl선택일정 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pnl일정삭제.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pnl일정삭제
        '
        Me.Pnl일정삭제.Controls.Add(Me.btn취소)
        Me.Pnl일정삭제.Controls.Add(Me.btn삭제)
        Me.Pnl일정삭제.Controls.Add(Me.GroupBox1)
        Me.Pnl일정삭제.Controls.Add(Me.Lbl선택일정)
        Me.Pnl일정삭제.Controls.Add(Me.Label1)
        Me.Pnl일정삭제.Location = New System.Drawing.Point(9, 6)
        Me.Pnl일정삭제.Name = "Pnl일정삭제"
        Me.Pnl일정삭제.Size = New System.Drawing.Size(475, 231)
        Me.Pnl일정삭제.TabIndex = 0
        '
        'btn취소
        '
        Me.btn취소.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn취소.Location = New System.Drawing.Point(336, 201)
        Me.btn취소.Name = "btn취소"
        Me.btn취소.Size = New System.Drawing.Size(120, 24)
        Me.btn취소.TabIndex = 150
        Me.btn취소.Text = "취소"
        Me.btn취소.UseVisualStyleBackColor = True
        '
        'btn삭제
        '
        Me.btn삭제.Location = New System.Drawing.Point(204, 201)
        Me.btn삭제.Name = "btn삭제"
        Me.btn삭제.Size = New System.Drawing.Size(120, 24)
        Me.btn삭제.TabIndex = 149
        Me.btn삭제.Text = "삭제"
        Me.btn삭제.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Rbtn모두삭제)
        Me.GroupBox1.Controls.Add(Me.Rbtn이후삭제)
        Me.GroupBox1.Controls.Add(Me.Rbtn이전삭제)
        Me.GroupBox1.Controls.Add(Me.Rbtn한건삭제)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(438, 114)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Rbtn모두삭제
        '
        Me.Rbtn모두삭제.AutoSize = True
        Me.Rbtn모두삭제.Location = New System.Drawing.Point(27, 87)
        Me.Rbtn모두삭제.Name = "Rbtn모두삭제"
        Me.Rbtn모두삭제.Size = New System.Drawing.Size(199, 16)
        Me.Rbtn모두삭제.TabIndex = 3
        Me.Rbtn모두삭제.TabStop = True
        Me.Rbtn모두삭제.Text = "이전 이후 모든 반복된 일정 삭제"
        Me.Rbtn모두삭제.UseVisualStyleBackColor = True
        '
        'Rbtn이후삭제
        '
        Me.Rbtn이후삭제.AutoSize = True
        Me.Rbtn이후삭제.Location = New System.Drawing.Point(27, 63)
        Me.Rbtn이후삭제.Name = "Rbtn이후삭제"
        Me.Rbtn이후삭제.Size = New System.Drawing.Size(175, 16)
        Me.Rbtn이후삭제.TabIndex = 2
        Me.Rbtn이후삭제.TabStop = True
        Me.Rbtn이후삭제.Text = "이후의 반복된 모든일정삭제"
        Me.Rbtn이후삭제.UseVisualStyleBackColor = True
        '
        'Rbtn이전삭제
        '
        Me.Rbtn이전삭제.AutoSize = True
        Me.Rbtn이전삭제.Location = New System.Drawing.Point(27, 39)
        Me.Rbtn이전삭제.Name = "Rbtn이전삭제"
        Me.Rbtn이전삭제.Size = New System.Drawing.Size(175, 16)
        Me.Rbtn이전삭제.TabIndex = 1
        Me.Rbtn이전삭제.TabStop = True
        Me.Rbtn이전삭제.Text = "이전의 반복된 모든일정삭제"
        Me.Rbtn이전삭제.UseVisualStyleBackColor = True
        '
        'Rbtn한건삭제
        '
        Me.Rbtn한건삭제.AutoSize = True
        Me.Rbtn한건삭제.Location = New System.Drawing.Point(27, 18)
        Me.Rbtn한건삭제.Name = "Rbtn한건삭제"
        Me.Rbtn한건삭제.Size = New System.Drawing.Size(149, 16)
        Me.Rbtn한건삭제.TabIndex = 0
        Me.Rbtn한건삭제.TabStop = True
        Me.Rbtn한건삭제.Text = "선택된 일정 1건만 삭제"
        Me.Rbtn한건삭제.UseVisualStyleBackColor = True
        '
        'Lbl선택일정
        '
        Me.Lbl선택일정.Location = New System.Drawing.Point(18, 45)
        Me.Lbl선택일정.Name = "Lbl선택일정"
        Me.Lbl선택일정.Size = New System.Drawing.Size(390, 27)
        Me.Lbl선택일정.TabIndex = 1
        Me.Lbl선택일정.Text = "선택된 일정"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.Font = New System.Drawing.Font("굴림", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(164, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "일  정  삭  제"
        '
        'frmdeletemove
        '
        Me.AcceptButton = Me.btn삭제
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn취소
        Me.ClientSize = New System.Drawing.Size(499, 244)
        Me.Controls.Add(Me.Pnl일정삭제)
        Me.Name = "frmdeletemove"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmdelete"
        Me.Pnl일정삭제.ResumeLayout(False)
        Me.Pnl일정삭제.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pnl일정삭제 As System.Windows.Forms.Panel
    Friend WithEvents Lbl선택일정 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbtn모두삭제 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn이후삭제 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn이전삭제 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn한건삭제 As System.Windows.Forms.RadioButton
    Friend WithEvents btn취소 As System.Windows.Forms.Button
    Friend WithEvents btn삭제 As System.Windows.Forms.Button
End Class
