Partial Class frmmailalarm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.chk금19.TabIndex = 315
        Me.chk금19.Tag = "702"
        Me.chk금19.UseVisualStyleBackColor = True
        '
        'chk목19
        '
        Me.chk목19.AutoSize = True
        Me.chk목19.Location = New System.Drawing.Point(281, 51)
        Me.chk목19.Name = "chk목19"
        Me.chk목19.Size = New System.Drawing.Size(15, 14)
        Me.chk목19.TabIndex = 314
        Me.chk목19.Tag = "602"
        Me.chk목19.UseVisualStyleBackColor = True
        '
        'chk수19
        '
        Me.chk수19.AutoSize = True
        Me.chk수19.Location = New System.Drawing.Point(266, 51)
        Me.chk수19.Name = "chk수19"
        Me.chk수19.Size = New System.Drawing.Size(15, 14)
        Me.chk수19.TabIndex = 313
        Me.chk수19.Tag = "502"
        Me.chk수19.UseVisualStyleBackColor = True
        '
        'chk화19
        '
        Me.chk화19.AutoSize = True
        Me.chk화19.Location = New System.Drawing.Point(251, 51)
        Me.chk화19.Name = "chk화19"
        Me.chk화19.Size = New System.Drawing.Size(15, 14)
        Me.chk화19.TabIndex = 312
        Me.chk화19.Tag = "402"
        Me.chk화19.UseVisualStyleBackColor = True
        '
        'chk월19
        '
        Me.chk월19.AutoSize = True
        Me.chk월19.Location = New System.Drawing.Point(236, 51)
        Me.chk월19.Name = "chk월19"
        Me.chk월19.Size = New System.Drawing.Size(15, 14)
        Me.chk월19.TabIndex = 311
        Me.chk월19.Tag = "302"
        Me.chk월19.UseVisualStyleBackColor = True
        '
        'chk일19
        '
        Me.chk일19.AutoSize = True
        Me.chk일19.Location = New System.Drawing.Point(221, 51)
        Me.chk일19.Name = "chk일19"
        Me.chk일19.Size = New System.Drawing.Size(15, 14)
        Me.chk일19.TabIndex = 310
        Me.chk일19.Tag = "202"
        Me.chk일19.UseVisualStyleBackColor = True
        '
        'txt내용19
        '
        Me.txt내용19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용19.Location = New System.Drawing.Point(26, 47)
        Me.txt내용19.Name = "txt내용19"
        Me.txt내용19.Size = New System.Drawing.Size(177, 21)
        Me.txt내용19.TabIndex = 309
        Me.txt내용19.Tag = "2"
        '
        'dtp시간a19
        '
        Me.dtp시간a19.Checked = False
        Me.dtp시간a19.CustomFormat = ""
        Me.dtp시간a19.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a19.Location = New System.Drawing.Point(395, 47)
        Me.dtp시간a19.Name = "dtp시간a19"
        Me.dtp시간a19.ShowCheckBox = True
        Me.dtp시간a19.ShowUpDown = True
        Me.dtp시간a19.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a19.TabIndex = 308
        Me.dtp시간a19.Tag = "102"
        '
        'chk사용19
        '
        Me.chk사용19.AutoSize = True
        Me.chk사용19.Location = New System.Drawing.Point(8, 50)
        Me.chk사용19.Name = "chk사용19"
        Me.chk사용19.Size = New System.Drawing.Size(15, 14)
        Me.chk사용19.TabIndex = 307
        Me.chk사용19.Tag = "902"
        Me.chk사용19.UseVisualStyleBackColor = True
        '
        'btnYChk18
        '
        Me.btnYChk18.Image = My.Resources.Resources.Chk2
        Me.btnYChk18.Location = New System.Drawing.Point(205, 25)
        Me.btnYChk18.Name = "btnYChk18"
        Me.btnYChk18.Size = New System.Drawing.Size(15, 18)
        Me.btnYChk18.TabIndex = 306
        Me.btnYChk18.Tag = "101"
        Me.ToolTip1.SetToolTip(Me.btnYChk18, "요일 전체 선택 및 해제")
        Me.btnYChk18.UseVisualStyleBackColor = True
        '
        'dtp시간e18
        '
        Me.dtp시간e18.Checked = False
        Me.dtp시간e18.CustomFormat = ""
        Me.dtp시간e18.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간e18.Location = New System.Drawing.Point(851, 24)
        Me.dtp시간e18.Name = "dtp시간e18"
        Me.dtp시간e18.ShowCheckBox = True
        Me.dtp시간e18.ShowUpDown = True
        Me.dtp시간e18.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간e18.TabIndex = 305
        Me.dtp시간e18.Tag = "501"
        '
        'dtp시간d18
        '
        Me.dtp시간d18.Checked = False
        Me.dtp시간d18.CustomFormat = ""
        Me.dtp시간d18.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간d18.Location = New System.Drawing.Point(737, 24)
        Me.dtp시간d18.Name = "dtp시간d18"
        Me.dtp시간d18.ShowCheckBox = True
        Me.dtp시간d18.ShowUpDown = True
        Me.dtp시간d18.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간d18.TabIndex = 304
        Me.dtp시간d18.Tag = "401"
        '
        'dtp시간c18
        '
        Me.dtp시간c18.Checked = False
        Me.dtp시간c18.CustomFormat = ""
        Me.dtp시간c18.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간c18.Location = New System.Drawing.Point(623, 24)
        Me.dtp시간c18.Name = "dtp시간c18"
        Me.dtp시간c18.ShowCheckBox = True
        Me.dtp시간c18.ShowUpDown = True
        Me.dtp시간c18.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간c18.TabIndex = 303
        Me.dtp시간c18.Tag = "301"
        '
        'dtp시간b18
        '
        Me.dtp시간b18.Checked = False
        Me.dtp시간b18.CustomFormat = ""
        Me.dtp시간b18.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간b18.Location = New System.Drawing.Point(509, 24)
        Me.dtp시간b18.Name = "dtp시간b18"
        Me.dtp시간b18.ShowCheckBox = True
        Me.dtp시간b18.ShowUpDown = True
        Me.dtp시간b18.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간b18.TabIndex = 302
        Me.dtp시간b18.Tag = "201"
        '
        'btn소리18
        '
        Me.btn소리18.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn소리18.Location = New System.Drawing.Point(326, 24)
        Me.btn소리18.Name = "btn소리18"
        Me.btn소리18.Size = New System.Drawing.Size(54, 21)
        Me.btn소리18.TabIndex = 301
        Me.btn소리18.Tag = "218"
        Me.btn소리18.Text = "기본"
        Me.ToolTip1.SetToolTip(Me.btn소리18, "기본소리")
        Me.btn소리18.UseVisualStyleBackColor = True
        '
        'chk토18
        '
        Me.chk토18.AutoSize = True
        Me.chk토18.Location = New System.Drawing.Point(311, 28)
        Me.chk토18.Name = "chk토18"
        Me.chk토18.Size = New System.Drawing.Size(15, 14)
        Me.chk토18.TabIndex = 300
        Me.chk토18.Tag = "801"
        Me.chk토18.UseVisualStyleBackColor = True
        '
        'chk금18
        '
        Me.chk금18.AutoSize = True
        Me.chk금18.Location = New System.Drawing.Point(296, 28)
        Me.chk금18.Name = "chk금18"
        Me.chk금18.Size = New System.Drawing.Size(15, 14)
        Me.chk금18.TabIndex = 299
        Me.chk금18.Tag = "701"
        Me.chk금18.UseVisualStyleBackColor = True
        '
        'chk목18
        '
        Me.chk목18.AutoSize = True
        Me.chk목18.Location = New System.Drawing.Point(281, 28)
        Me.chk목18.Name = "chk목18"
        Me.chk목18.Size = New System.Drawing.Size(15, 14)
        Me.chk목18.TabIndex = 298
        Me.chk목18.Tag = "601"
        Me.chk목18.UseVisualStyleBackColor = True
        '
        'chk수18
        '
        Me.chk수18.AutoSize = True
        Me.chk수18.Location = New System.Drawing.Point(266, 28)
        Me.chk수18.Name = "chk수18"
        Me.chk수18.Size = New System.Drawing.Size(15, 14)
        Me.chk수18.TabIndex = 297
        Me.chk수18.Tag = "501"
        Me.chk수18.UseVisualStyleBackColor = True
        '
        'chk화18
        '
        Me.chk화18.AutoSize = True
        Me.chk화18.Location = New System.Drawing.Point(251, 28)
        Me.chk화18.Name = "chk화18"
        Me.chk화18.Size = New System.Drawing.Size(15, 14)
        Me.chk화18.TabIndex = 296
        Me.chk화18.Tag = "401"
        Me.chk화18.UseVisualStyleBackColor = True
        '
        'chk월18
        '
        Me.chk월18.AutoSize = True
        Me.chk월18.Location = New System.Drawing.Point(236, 28)
        Me.chk월18.Name = "chk월18"
        Me.chk월18.Size = New System.Drawing.Size(15, 14)
        Me.chk월18.TabIndex = 295
        Me.chk월18.Tag = "301"
        Me.chk월18.UseVisualStyleBackColor = True
        '
        'chk일18
        '
        Me.chk일18.AutoSize = True
        Me.chk일18.Location = New System.Drawing.Point(221, 28)
        Me.chk일18.Name = "chk일18"
        Me.chk일18.Size = New System.Drawing.Size(15, 14)
        Me.chk일18.TabIndex = 294
        Me.chk일18.Tag = "201"
        Me.chk일18.UseVisualStyleBackColor = True
        '
        'txt내용18
        '
        Me.txt내용18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt내용18.Location = New System.Drawing.Point(26, 24)
        Me.txt내용18.Name = "txt내용18"
        Me.txt내용18.Size = New System.Drawing.Size(177, 21)
        Me.txt내용18.TabIndex = 293
        Me.txt내용18.Tag = "1"
        '
        'dtp시간a18
        '
        Me.dtp시간a18.Checked = False
        Me.dtp시간a18.CustomFormat = ""
        Me.dtp시간a18.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp시간a18.Location = New System.Drawing.Point(395, 24)
        Me.dtp시간a18.Name = "dtp시간a18"
        Me.dtp시간a18.ShowCheckBox = True
        Me.dtp시간a18.ShowUpDown = True
        Me.dtp시간a18.Size = New System.Drawing.Size(111, 21)
        Me.dtp시간a18.TabIndex = 292
        Me.dtp시간a18.Tag = "101"
        '
        'chk사용18
        '
        Me.chk사용18.AutoSize = True
        Me.chk사용18.Location = New System.Drawing.Point(8, 27)
        Me.chk사용18.Name = "chk사용18"
        Me.chk사용18.Size = New System.Drawing.Size(15, 14)
        Me.chk사용18.TabIndex = 290
        Me.chk사용18.Tag = "901"
        Me.chk사용18.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Navy
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(927, 12)
        Me.Label2.TabIndex = 291
        Me.Label2.Tag = ""
        Me.Label2.Text = "사용                설   명                      일 월 화수 목 금 토    소리             알람시간1                 시 간 2                시 간 3                     시 간 4                    시 간 5   "
        Me.ToolTip1.SetToolTip(Me.Label2, "기본소리")
        '
        'btn닫기
        '
        Me.btn닫기.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn닫기.Location = New System.Drawing.Point(834, 507)
        Me.btn닫기.Name = "btn닫기"
        Me.btn닫기.Size = New System.Drawing.Size(100, 24)
        Me.btn닫기.TabIndex = 28
        Me.btn닫기.Text = "닫기"
        Me.btn닫기.UseVisualStyleBackColor = True
        '
        'btn저장
        '
        Me.btn저장.Location = New System.Drawing.Point(711, 507)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Size = New System.Drawing.Size(100, 24)
        Me.btn저장.TabIndex = 27
        Me.btn저장.Text = "확인(&O)"
        Me.btn저장.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn저장.UseVisualStyleBackColor = True
        '
        'frmmailalarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn닫기
        Me.ClientSize = New System.Drawing.Size(980, 536)
        Me.Controls.Add(Me.btn닫기)
        Me.Controls.Add(Me.btn저장)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmmailalarm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "매일의 알람"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
