<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form에서 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.txt안내 = New System.Windows.Forms.TextBox()
        Me.btn확인 = New System.Windows.Forms.Button()
        Me.txt후원 = New System.Windows.Forms.TextBox()
        Me.lblLink2 = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'txt안내
        '
        Me.txt안내.Font = New System.Drawing.Font("Gulim", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt안내.Location = New System.Drawing.Point(15, 20)
        Me.txt안내.Multiline = True
        Me.txt안내.Name = "txt안내"
        Me.txt안내.Size = New System.Drawing.Size(470, 300)
        Me.txt안내.TabIndex = 1
        Me.txt안내.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn확인
        '
        Me.btn확인.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn확인.Location = New System.Drawing.Point(368, 407)
        Me.btn확인.Name = "btn확인"
        Me.btn확인.Size = New System.Drawing.Size(120, 24)
        Me.btn확인.TabIndex = 0
        Me.btn확인.Text = "확인"
        Me.btn확인.UseVisualStyleBackColor = True
        '
        'txt후원
        '
        Me.txt후원.Font = New System.Drawing.Font("Gulim", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txt후원.Location = New System.Drawing.Point(12, 24)
        Me.txt후원.Multiline = True
        Me.txt후원.Name = "txt후원"
        Me.txt후원.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt후원.Size = New System.Drawing.Size(476, 368)
        Me.txt후원.TabIndex = 2
        Me.txt후원.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLink2
        '
        Me.lblLink2.AutoSize = True
        Me.lblLink2.BackColor = System.Drawing.SystemColors.Control
        Me.lblLink2.Font = New System.Drawing.Font("Gulim", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblLink2.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblLink2.Location = New System.Drawing.Point(13, 407)
        Me.lblLink2.Name = "lblLink2"
        Me.lblLink2.Size = New System.Drawing.Size(200, 12)
        Me.lblLink2.TabIndex = 19
        Me.lblLink2.TabStop = True
        Me.lblLink2.Text = "홈페이지 : www.homepage.example"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btn확인
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn확인
        Me.ClientSize = New System.Drawing.Size(500, 443)
        Me.Controls.Add(Me.lblLink2)
        Me.Controls.Add(Me.txt후원)
        Me.Controls.Add(Me.btn확인)
        Me.Controls.Add(Me.txt안내)
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "안내"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt안내 As System.Windows.Forms.TextBox
    Friend WithEvents btn확인 As System.Windows.Forms.Button
    Friend WithEvents txt후원 As System.Windows.Forms.TextBox
    Friend WithEvents lblLink2 As System.Windows.Forms.LinkLabel
End Class
