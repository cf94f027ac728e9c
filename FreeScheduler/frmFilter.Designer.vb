<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilter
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
        Me.chk완료 = New System.Windows.Forms.CheckBox()
        Me.chk미완료 = New System.Windows.Forms.CheckBox()
        Me.btn확인 = New System.Windows.Forms.Button()
        Me.btn취소 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Grd필터 = New System.Windows.Forms.DataGridView()
        Me.체크 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.na = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNo필터 = New System.Windows.Forms.Button()
        Me.Lbl필터 = New System.Windows.Forms.Label()
        Me.bntAll = New System.Windows.Forms.Button()
        Me.bntNone = New System.Windows.Forms.Button()
        Me.btn특기None = New System.Windows.Forms.Button()
        Me.btn특기All = New System.Windows.Forms.Button()
        Me.Grd특기필터 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.Grd필터, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd특기필터, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chk완료
        '
        Me.chk완료.AutoSize = True
        Me.chk완료.Location = New System.Drawing.Point(55, 370)
        Me.chk완료.Name = "chk완료"
        Me.chk완료.Size = New System.Drawing.Size(94, 16)
        Me.chk완료.TabIndex = 1
        Me.chk완료.Text = "완료 일정(&D)"
        Me.chk완료.UseVisualStyleBackColor = True
        '
        'chk미완료
        '
        Me.chk미완료.AutoSize = True
        Me.chk미완료.Location = New System.Drawing.Point(168, 370)
        Me.chk미완료.Name = "chk미완료"
        Me.chk미완료.Size = New System.Drawing.Size(109, 16)
        Me.chk미완료.TabIndex = 2
        Me.chk미완료.Text = "미완료 일정(&M)"
        Me.chk미완료.UseVisualStyleBackColor = True
        '
        'btn확인
        '
        Me.btn확인.Location = New System.Drawing.Point(400, 416)
        Me.btn확인.Name = "btn확인"
        Me.btn확인.Size = New System.Drawing.Size(77, 23)
        Me.btn확인.TabIndex = 4
        Me.btn확인.Text = "확인(&O)"
        Me.btn확인.UseVisualStyleBackColor = True
        '
        'btn취소
        '
        Me.btn취소.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn취소.Location = New System.Drawing.Point(484, 416)
        Me.btn취소.Name = "btn취소"
        Me.btn취소.Size = New System.Drawing.Size(77, 23)
        Me.btn취소.TabIndex = 5
        Me.btn취소.Text = "취소"
        Me.btn취소.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "일정관리 카테고리"
        '
        'Grd필터
        '
        Me.Grd필터.AllowUserToAddRows = False
        Me.Grd필터.AllowUserToDeleteRows = False
        Me.Grd필터.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grd필터.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grd필터.ColumnHeadersVisible = False
        Me.Grd필터.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.체크, Me.id, Me.code, Me.na})
        Me.Grd필터.Location = New System.Drawing.Point(24, 81)
        Me.Grd필터.MultiSelect = False
        Me.Grd필터.Name = "Grd필터"
        Me.Grd필터.ReadOnly = True
        Me.Grd필터.RowHeadersVisible = False
        Me.Grd필터.RowTemplate.Height = 23
        Me.Grd필터.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grd필터.Size = New System.Drawing.Size(253, 279)
        Me.Grd필터.TabIndex = 9
        '
        '체크
        '
        Me.체크.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.체크.HeaderText = "Column1"
        Me.체크.Name = "체크"
        Me.체크.ReadOnly = True
        Me.체크.Width = 5
        '
        'id
        '
        Me.id.HeaderText = "Column1"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        '
        'code
        '
        Me.code.HeaderText = "Column1"
        Me.code.Name = "code"
        Me.code.ReadOnly = True
        '
        'na
        '
        Me.na.HeaderText = "Column1"
        Me.na.Name = "na"
        Me.na.ReadOnly = True
        '
        'btnNo필터
        '
        Me.btnNo필터.Location = New System.Drawing.Point(260, 416)
        Me.btnNo필터.Name = "btnNo필터"
        Me.btnNo필터.Size = New System.Drawing.Size(126, 23)
        Me.btnNo필터.TabIndex = 10
        Me.btnNo필터.Text = "필터적용안함(&X)"
        Me.btnNo필터.UseVisualStyleBackColor = True
        '
        'Lbl필터
        '
        Me.Lbl필터.AutoSize = True
        Me.Lbl필터.Font = New System.Drawing.Font("Gulim", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Lbl필터.Location = New System.Drawing.Point(158, 23)
        Me.Lbl필터.Name = "Lbl필터"
        Me.Lbl필터.Size = New System.Drawing.Size(284, 19)
        Me.Lbl필터.TabIndex = 11
        Me.Lbl필터.Text = "일정ㆍ특기사항 필터적용 : ON"
        '
        'bntAll
        '
        Me.bntAll.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.bntAll.Location = New System.Drawing.Point(161, 60)
        Me.bntAll.Name = "bntAll"
        Me.bntAll.Size = New System.Drawing.Size(55, 21)
        Me.bntAll.TabIndex = 12
        Me.bntAll.Text = "&All"
        Me.bntAll.UseVisualStyleBackColor = True
        '
        'bntNone
        '
        Me.bntNone.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.bntNone.Location = New System.Drawing.Point(221, 60)
        Me.bntNone.Name = "bntNone"
        Me.bntNone.Size = New System.Drawing.Size(56, 21)
        Me.bntNone.TabIndex = 13
        Me.bntNone.Text = "&None"
        Me.bntNone.UseVisualStyleBackColor = True
        '
        'btn특기None
        '
        Me.btn특기None.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.btn특기None.Location = New System.Drawing.Point(507, 60)
        Me.btn특기None.Name = "btn특기None"
        Me.btn특기None.Size = New System.Drawing.Size(56, 21)
        Me.btn특기None.TabIndex = 17
        Me.btn특기None.Text = "&None"
        Me.btn특기None.UseVisualStyleBackColor = True
        '
        'btn특기All
        '
        Me.btn특기All.Font = New System.Drawing.Font("Gulim", 9.0!)
        Me.btn특기All.Location = New System.Drawing.Point(447, 60)
        Me.btn특기All.Name = "btn특기All"
        Me.btn특기All.Size = New System.Drawing.Size(55, 21)
        Me.btn특기All.TabIndex = 16
        Me.btn특기All.Text = "&All"
        Me.btn특기All.UseVisualStyleBackColor = True
        '
        'Grd특기필터
        '
        Me.Grd특기필터.AllowUserToAddRows = False
        Me.Grd특기필터.AllowUserToDeleteRows = False
        Me.Grd특기필터.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grd특기필터.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grd특기필터.ColumnHeadersVisible = False
        Me.Grd특기필터.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.Grd특기필터.Location = New System.Drawing.Point(310, 81)
        Me.Grd특기필터.MultiSelect = False
        Me.Grd특기필터.Name = "Grd특기필터"
        Me.Grd특기필터.ReadOnly = True
        Me.Grd특기필터.RowHeadersVisible = False
        Me.Grd특기필터.RowTemplate.Height = 23
        Me.Grd특기필터.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grd특기필터.Size = New System.Drawing.Size(253, 279)
        Me.Grd특기필터.TabIndex = 15
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Width = 5
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(313, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "특기사항 카테고리"
        '
        'frmFilter
        '
        Me.AcceptButton = Me.btn확인
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn취소
        Me.ClientSize = New System.Drawing.Size(594, 456)
        Me.Controls.Add(Me.btn특기None)
        Me.Controls.Add(Me.btn특기All)
        Me.Controls.Add(Me.Grd특기필터)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chk완료)
        Me.Controls.Add(Me.bntNone)
        Me.Controls.Add(Me.bntAll)
        Me.Controls.Add(Me.Lbl필터)
        Me.Controls.Add(Me.btnNo필터)
        Me.Controls.Add(Me.Grd필터)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn취소)
        Me.Controls.Add(Me.btn확인)
        Me.Controls.Add(Me.chk미완료)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFilter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "일정 필터 관리"
        CType(Me.Grd필터, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd특기필터, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk완료 As System.Windows.Forms.CheckBox
    Friend WithEvents chk미완료 As System.Windows.Forms.CheckBox
    Friend WithEvents btn확인 As System.Windows.Forms.Button
    Friend WithEvents btn취소 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Grd필터 As System.Windows.Forms.DataGridView
    Friend WithEvents 체크 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents na As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnNo필터 As System.Windows.Forms.Button
    Friend WithEvents Lbl필터 As System.Windows.Forms.Label
    Friend WithEvents bntAll As System.Windows.Forms.Button
    Friend WithEvents bntNone As System.Windows.Forms.Button
    Friend WithEvents btn특기None As System.Windows.Forms.Button
    Friend WithEvents btn특기All As System.Windows.Forms.Button
    Friend WithEvents Grd특기필터 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
