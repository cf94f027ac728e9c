<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabelPrint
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
        Me.btn닫기 = New System.Windows.Forms.Button()
        Me.btn인쇄 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtn조회전체출력 = New System.Windows.Forms.RadioButton()
        Me.rbtn선택영역출력 = New System.Windows.Forms.RadioButton()
        Me.lbl라벨안내 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(230, 216)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(120, 24)
        Me.btn닫기.TabIndex = 3
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'btn인쇄
        '
        Me.btn인쇄.Location = New System.Drawing.Point(102, 216)
        Me.btn인쇄.Name = "btn인쇄"
        Me.btn인쇄.Size = New System.Drawing.Size(120, 24)
        Me.btn인쇄.TabIndex = 2
        Me.btn인쇄.Text = "인쇄(&P)"
        Me.btn인쇄.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkBlue
        Me.Label8.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(12, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(338, 30)
        Me.Label8.TabIndex = 276
        Me.Label8.Text = "명함관리/주소록 우편라벨 인쇄"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn조회전체출력)
        Me.GroupBox1.Controls.Add(Me.rbtn선택영역출력)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(338, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "인쇄할 범위"
        '
        'rbtn조회전체출력
        '
        Me.rbtn조회전체출력.AutoSize = True
        Me.rbtn조회전체출력.Location = New System.Drawing.Point(16, 44)
        Me.rbtn조회전체출력.Name = "rbtn조회전체출력"
        Me.rbtn조회전체출력.Size = New System.Drawing.Size(115, 16)
        Me.rbtn조회전체출력.TabIndex = 1
        Me.rbtn조회전체출력.Text = "조회된 주소록 전체"
        Me.rbtn조회전체출력.UseVisualStyleBackColor = True
        '
        'rbtn선택영역출력
        '
        Me.rbtn선택영역출력.AutoSize = True
        Me.rbtn선택영역출력.Checked = True
        Me.rbtn선택영역출력.Location = New System.Drawing.Point(16, 20)
        Me.rbtn선택영역출력.Name = "rbtn선택영역출력"
        Me.rbtn선택영역출력.Size = New System.Drawing.Size(103, 16)
        Me.rbtn선택영역출력.TabIndex = 0
        Me.rbtn선택영역출력.TabStop = True
        Me.rbtn선택영역출력.Text = "선택한 주소록"
        Me.rbtn선택영역출력.UseVisualStyleBackColor = True
        '
        'lbl라벨안내
        '
        Me.lbl라벨안내.Location = New System.Drawing.Point(14, 136)
        Me.lbl라벨안내.Name = "lbl라벨안내"
        Me.lbl라벨안내.Size = New System.Drawing.Size(336, 72)
        Me.lbl라벨안내.TabIndex = 4
        Me.lbl라벨안내.Text = "라벨인쇄"
        '
        'frmLabelPrint
        '
        Me.AcceptButton = Me.btn인쇄
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(362, 252)
        Me.Controls.Add(Me.lbl라벨안내)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn인쇄)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLabelPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "라벨인쇄"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
    Friend WithEvents btn인쇄 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn선택영역출력 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn조회전체출력 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl라벨안내 As System.Windows.Forms.Label
End Class
