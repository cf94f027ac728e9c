<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategoriChage
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lbl설명 = New System.Windows.Forms.Label()
        Me.GrdCategori = New System.Windows.Forms.DataGridView()
        Me.time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.GrdCategori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.DarkBlue
        Me.lblTitle.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Yellow
        Me.lblTitle.Location = New System.Drawing.Point(68, 24)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(240, 32)
        Me.lblTitle.TabIndex = 278
        Me.lblTitle.Text = "카테고리 변경"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(168, 340)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 28)
        Me.btnOk.TabIndex = 284
        Me.btnOk.Text = "변경(&O)"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(264, 340)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 283
        Me.btnCancel.Text = "취소(Esc)"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lbl설명
        '
        Me.lbl설명.AutoSize = True
        Me.lbl설명.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbl설명.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl설명.Location = New System.Drawing.Point(20, 88)
        Me.lbl설명.Name = "lbl설명"
        Me.lbl설명.Size = New System.Drawing.Size(273, 12)
        Me.lbl설명.TabIndex = 285
        Me.lbl설명.Text = "선택한 항목 총 00건 아래 카테고리로 변경합니다."
        '
        'GrdCategori
        '
        Me.GrdCategori.AllowUserToAddRows = False
        Me.GrdCategori.AllowUserToDeleteRows = False
        Me.GrdCategori.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrdCategori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdCategori.ColumnHeadersVisible = False
        Me.GrdCategori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.time})
        Me.GrdCategori.Location = New System.Drawing.Point(24, 116)
        Me.GrdCategori.Name = "GrdCategori"
        Me.GrdCategori.ReadOnly = True
        Me.GrdCategori.RowTemplate.Height = 23
        Me.GrdCategori.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrdCategori.Size = New System.Drawing.Size(320, 208)
        Me.GrdCategori.TabIndex = 286
        '
        'time
        '
        Me.time.Frozen = True
        Me.time.HeaderText = "시간"
        Me.time.Name = "time"
        Me.time.ReadOnly = True
        '
        'frmCategoriChage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 382)
        Me.Controls.Add(Me.GrdCategori)
        Me.Controls.Add(Me.lbl설명)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "frmCategoriChage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "카테고리 변경"
        CType(Me.GrdCategori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lbl설명 As System.Windows.Forms.Label
    Friend WithEvents GrdCategori As System.Windows.Forms.DataGridView
    Friend WithEvents time As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
