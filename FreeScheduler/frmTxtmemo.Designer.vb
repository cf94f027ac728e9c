<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTxtmemo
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
        Me.txt메모 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn저장 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SFDial = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'txt메모
        '
        Me.txt메모.AcceptsReturn = True
        Me.txt메모.Location = New System.Drawing.Point(12, 12)
        Me.txt메모.Multiline = True
        Me.txt메모.Name = "txt메모"
        Me.txt메모.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt메모.Size = New System.Drawing.Size(456, 270)
        Me.txt메모.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 290)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(456, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "입력한 내용을 텍스트 파일로 저장하고 그 파일을 링크합니다."
        '
        'btn저장
        '
        Me.btn저장.Location = New System.Drawing.Point(222, 314)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Size = New System.Drawing.Size(120, 24)
        Me.btn저장.TabIndex = 1
        Me.btn저장.Text = "저장 후 링크(&S)"
        Me.btn저장.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(348, 314)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "닫기"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmTxtmemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(480, 350)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btn저장)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt메모)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTxtmemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "메모장 링크"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt메모 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn저장 As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents SFDial As System.Windows.Forms.SaveFileDialog
End Class
