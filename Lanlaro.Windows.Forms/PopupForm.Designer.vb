<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PopupForm
    Inherits SkinForm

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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PopupForm))
		Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
		Me.ToolStripButtonInit = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripButtonFind = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripButtonBeFore = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonAffter = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripButtonExit = New System.Windows.Forms.ToolStripButton()
		Me.MenuStripMain = New System.Windows.Forms.MenuStrip()
		Me.ToolStripMenuItemFile = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemNew = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemSearch = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemFind = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripMenuItemBefore = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemNext = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemInfo = New System.Windows.Forms.ToolStripMenuItem()
		Me.PanelMenu.SuspendLayout()
		Me.ToolStripMain.SuspendLayout()
		Me.MenuStripMain.SuspendLayout()
		Me.SuspendLayout()
		'
		'PanelMenu
		'
		Me.PanelMenu.Controls.Add(Me.ToolStripMain)
		Me.PanelMenu.Controls.Add(Me.MenuStripMain)
		Me.PanelMenu.Size = New System.Drawing.Size(392, 548)
		'
		'ToolStripMain
		'
		Me.ToolStripMain.ImageScalingSize = New System.Drawing.Size(32, 32)
		Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonInit, Me.ToolStripSeparator1, Me.ToolStripButtonFind, Me.ToolStripSeparator3, Me.ToolStripButtonBeFore, Me.ToolStripButtonAffter, Me.ToolStripSeparator5, Me.ToolStripButtonExit})
		Me.ToolStripMain.Location = New System.Drawing.Point(0, 24)
		Me.ToolStripMain.Name = "ToolStripMain"
		Me.ToolStripMain.Padding = New System.Windows.Forms.Padding(2)
		Me.ToolStripMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.ToolStripMain.Size = New System.Drawing.Size(392, 55)
		Me.ToolStripMain.TabIndex = 15
		Me.ToolStripMain.Text = "전체메뉴"
		'
		'ToolStripButtonInit
		'
		Me.ToolStripButtonInit.Image = CType(resources.GetObject("ToolStripButtonInit.Image"), System.Drawing.Image)
		Me.ToolStripButtonInit.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonInit.Name = "ToolStripButtonInit"
		Me.ToolStripButtonInit.Size = New System.Drawing.Size(45, 48)
		Me.ToolStripButtonInit.Tag = "NEW"
		Me.ToolStripButtonInit.Text = "초기화"
		Me.ToolStripButtonInit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 51)
		'
		'ToolStripButtonFind
		'
		Me.ToolStripButtonFind.Image = My.Resources.Resources.MenuFind
		Me.ToolStripButtonFind.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonFind.Name = "ToolStripButtonFind"
		Me.ToolStripButtonFind.Size = New System.Drawing.Size(37, 48)
		Me.ToolStripButtonFind.Tag = "FIND"
		Me.ToolStripButtonFind.Text = "조 회"
		Me.ToolStripButtonFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.ToolStripButtonFind.ToolTipText = "조회"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 51)
		'
		'ToolStripButtonBeFore
		'
		Me.ToolStripButtonBeFore.Image = My.Resources.Resources.MenuBefore
		Me.ToolStripButtonBeFore.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonBeFore.Name = "ToolStripButtonBeFore"
		Me.ToolStripButtonBeFore.Size = New System.Drawing.Size(37, 48)
		Me.ToolStripButtonBeFore.Tag = "BEFORE"
		Me.ToolStripButtonBeFore.Text = "이 전"
		Me.ToolStripButtonBeFore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripButtonAffter
		'
		Me.ToolStripButtonAffter.Image = My.Resources.Resources.MenuAfter
		Me.ToolStripButtonAffter.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonAffter.Name = "ToolStripButtonAffter"
		Me.ToolStripButtonAffter.Size = New System.Drawing.Size(37, 48)
		Me.ToolStripButtonAffter.Tag = "NEXT"
		Me.ToolStripButtonAffter.Text = "이 후"
		Me.ToolStripButtonAffter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 51)
		'
		'ToolStripButtonExit
		'
		Me.ToolStripButtonExit.Image = My.Resources.Resources.MenuExit
		Me.ToolStripButtonExit.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonExit.Name = "ToolStripButtonExit"
		Me.ToolStripButtonExit.Size = New System.Drawing.Size(45, 48)
		Me.ToolStripButtonExit.Tag = "EXIT"
		Me.ToolStripButtonExit.Text = "나가기"
		Me.ToolStripButtonExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'MenuStripMain
		'
		Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFile, Me.ToolStripMenuItemSearch, Me.ToolStripMenuItemHelp})
		Me.MenuStripMain.Location = New System.Drawing.Point(0, 0)
		Me.MenuStripMain.Name = "MenuStripMain"
		Me.MenuStripMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.MenuStripMain.Size = New System.Drawing.Size(392, 24)
		Me.MenuStripMain.TabIndex = 14
		Me.MenuStripMain.Text = "MenuStripMain"
		'
		'ToolStripMenuItemFile
		'
		Me.ToolStripMenuItemFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNew, Me.ToolStripSeparator7, Me.ToolStripMenuItemExit})
		Me.ToolStripMenuItemFile.Name = "ToolStripMenuItemFile"
		Me.ToolStripMenuItemFile.Size = New System.Drawing.Size(37, 20)
		Me.ToolStripMenuItemFile.Text = "&File"
		'
		'ToolStripMenuItemNew
		'
		Me.ToolStripMenuItemNew.Image = CType(resources.GetObject("ToolStripMenuItemNew.Image"), System.Drawing.Image)
		Me.ToolStripMenuItemNew.Name = "ToolStripMenuItemNew"
		Me.ToolStripMenuItemNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
		Me.ToolStripMenuItemNew.Size = New System.Drawing.Size(190, 22)
		Me.ToolStripMenuItemNew.Tag = "NEW"
		Me.ToolStripMenuItemNew.Text = "초기화"
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		Me.ToolStripSeparator7.Size = New System.Drawing.Size(187, 6)
		'
		'ToolStripMenuItemExit
		'
		Me.ToolStripMenuItemExit.Image = My.Resources.Resources.MenuExit
		Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
		Me.ToolStripMenuItemExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
		Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(190, 22)
		Me.ToolStripMenuItemExit.Tag = "EXIT"
		Me.ToolStripMenuItemExit.Text = "프로그램 종료"
		'
		'ToolStripMenuItemSearch
		'
		Me.ToolStripMenuItemSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFind, Me.ToolStripSeparator10, Me.ToolStripMenuItemBefore, Me.ToolStripMenuItemNext})
		Me.ToolStripMenuItemSearch.Name = "ToolStripMenuItemSearch"
		Me.ToolStripMenuItemSearch.Size = New System.Drawing.Size(57, 20)
		Me.ToolStripMenuItemSearch.Text = "&Search"
		'
		'ToolStripMenuItemFind
		'
		Me.ToolStripMenuItemFind.Image = My.Resources.Resources.MenuFind
		Me.ToolStripMenuItemFind.Name = "ToolStripMenuItemFind"
		Me.ToolStripMenuItemFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
		Me.ToolStripMenuItemFind.Size = New System.Drawing.Size(152, 22)
		Me.ToolStripMenuItemFind.Tag = "FIND"
		Me.ToolStripMenuItemFind.Text = "조회"
		'
		'ToolStripSeparator10
		'
		Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
		Me.ToolStripSeparator10.Size = New System.Drawing.Size(149, 6)
		'
		'ToolStripMenuItemBefore
		'
		Me.ToolStripMenuItemBefore.Image = My.Resources.Resources.MenuBefore
		Me.ToolStripMenuItemBefore.Name = "ToolStripMenuItemBefore"
		Me.ToolStripMenuItemBefore.Size = New System.Drawing.Size(152, 22)
		Me.ToolStripMenuItemBefore.Tag = "BEFORE"
		Me.ToolStripMenuItemBefore.Text = "이전(&B)"
		'
		'ToolStripMenuItemNext
		'
		Me.ToolStripMenuItemNext.Image = My.Resources.Resources.MenuAfter
		Me.ToolStripMenuItemNext.Name = "ToolStripMenuItemNext"
		Me.ToolStripMenuItemNext.Size = New System.Drawing.Size(152, 22)
		Me.ToolStripMenuItemNext.Tag = "NEXT"
		Me.ToolStripMenuItemNext.Text = "다음(&N)"
		'
		'ToolStripMenuItemHelp
		'
		Me.ToolStripMenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemInfo})
		Me.ToolStripMenuItemHelp.Name = "ToolStripMenuItemHelp"
		Me.ToolStripMenuItemHelp.Size = New System.Drawing.Size(42, 20)
		Me.ToolStripMenuItemHelp.Text = "&Help"
		'
		'ToolStripMenuItemInfo
		'
		Me.ToolStripMenuItemInfo.Name = "ToolStripMenuItemInfo"
		Me.ToolStripMenuItemInfo.Size = New System.Drawing.Size(165, 22)
		Me.ToolStripMenuItemInfo.Tag = "INFO"
		Me.ToolStripMenuItemInfo.Text = "프로그램 정보(&I)"
		'
		'PopupForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(400, 600)
		Me.Name = "PopupForm"
		Me.Text = "PopupForm"
		Me.PanelMenu.ResumeLayout(False)
		Me.PanelMenu.PerformLayout()
		Me.ToolStripMain.ResumeLayout(False)
		Me.ToolStripMain.PerformLayout()
		Me.MenuStripMain.ResumeLayout(False)
		Me.MenuStripMain.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonInit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonBeFore As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonAffter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStripMain As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItemSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemBefore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
End Class
