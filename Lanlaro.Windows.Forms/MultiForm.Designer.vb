<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiForm
    Inherits Lanlaro.Windows.Forms.SkinForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MultiForm))
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonInit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonCellAdd = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonCellCanCel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonCellDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonFind = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonBeFore = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonAffter = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonExcel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonExit = New System.Windows.Forms.ToolStripButton
        Me.MenuStripMain = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItemFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNew = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemPrintSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemCellAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCellCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCellDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemFind = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItemBefore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemNext = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelDetail = New System.Windows.Forms.Panel
        Me.PanelMenu.SuspendLayout()
        Me.ToolStripMain.SuspendLayout()
        Me.MenuStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMenu
        '
        Me.PanelMenu.Controls.Add(Me.PanelDetail)
        Me.PanelMenu.Controls.Add(Me.ToolStripMain)
        Me.PanelMenu.Controls.Add(Me.MenuStripMain)
        '
        'ToolStripMain
        '
        Me.ToolStripMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonInit, Me.ToolStripSeparator1, Me.ToolStripButtonCellAdd, Me.ToolStripButtonCellCanCel, Me.ToolStripButtonCellDelete, Me.ToolStripSeparator2, Me.ToolStripButtonSave, Me.ToolStripSeparator4, Me.ToolStripButtonFind, Me.ToolStripSeparator3, Me.ToolStripButtonBeFore, Me.ToolStripButtonAffter, Me.ToolStripSeparator5, Me.ToolStripButtonExcel, Me.ToolStripButtonPrint, Me.ToolStripSeparator6, Me.ToolStripButtonExit})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStripMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripMain.Size = New System.Drawing.Size(754, 55)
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
        Me.ToolStripButtonInit.ToolTipText = "초기화"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButtonCellAdd
        '
        Me.ToolStripButtonCellAdd.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuCellInsert
        Me.ToolStripButtonCellAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCellAdd.Name = "ToolStripButtonCellAdd"
        Me.ToolStripButtonCellAdd.Size = New System.Drawing.Size(45, 48)
        Me.ToolStripButtonCellAdd.Tag = "CELLADD"
        Me.ToolStripButtonCellAdd.Text = "행추가"
        Me.ToolStripButtonCellAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButtonCellCanCel
        '
        Me.ToolStripButtonCellCanCel.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuCellCancel
        Me.ToolStripButtonCellCanCel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCellCanCel.Name = "ToolStripButtonCellCanCel"
        Me.ToolStripButtonCellCanCel.Size = New System.Drawing.Size(45, 48)
        Me.ToolStripButtonCellCanCel.Tag = "CELLCANCEL"
        Me.ToolStripButtonCellCanCel.Text = "행취소"
        Me.ToolStripButtonCellCanCel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButtonCellDelete
        '
        Me.ToolStripButtonCellDelete.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuCellDelete
        Me.ToolStripButtonCellDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCellDelete.Name = "ToolStripButtonCellDelete"
        Me.ToolStripButtonCellDelete.Size = New System.Drawing.Size(45, 48)
        Me.ToolStripButtonCellDelete.Tag = "CELLDELETE"
        Me.ToolStripButtonCellDelete.Text = "행삭제"
        Me.ToolStripButtonCellDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuSave
        Me.ToolStripButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        Me.ToolStripButtonSave.Size = New System.Drawing.Size(37, 48)
        Me.ToolStripButtonSave.Tag = "SAVE"
        Me.ToolStripButtonSave.Text = "저 장"
        Me.ToolStripButtonSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButtonSave.ToolTipText = "저장"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButtonFind
        '
        Me.ToolStripButtonFind.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuFind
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
        Me.ToolStripButtonBeFore.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuBefore
        Me.ToolStripButtonBeFore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBeFore.Name = "ToolStripButtonBeFore"
        Me.ToolStripButtonBeFore.Size = New System.Drawing.Size(37, 48)
        Me.ToolStripButtonBeFore.Tag = "BEFORE"
        Me.ToolStripButtonBeFore.Text = "이 전"
        Me.ToolStripButtonBeFore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButtonAffter
        '
        Me.ToolStripButtonAffter.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuAfter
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
        'ToolStripButtonExcel
        '
        Me.ToolStripButtonExcel.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuExcel
        Me.ToolStripButtonExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonExcel.Name = "ToolStripButtonExcel"
        Me.ToolStripButtonExcel.Size = New System.Drawing.Size(37, 48)
        Me.ToolStripButtonExcel.Tag = "EXCEL"
        Me.ToolStripButtonExcel.Text = "엑 셀"
        Me.ToolStripButtonExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButtonPrint
        '
        Me.ToolStripButtonPrint.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuPrint
        Me.ToolStripButtonPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        Me.ToolStripButtonPrint.Size = New System.Drawing.Size(37, 48)
        Me.ToolStripButtonPrint.Tag = "PRINT"
        Me.ToolStripButtonPrint.Text = "인 쇄"
        Me.ToolStripButtonPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 51)
        '
        'ToolStripButtonExit
        '
        Me.ToolStripButtonExit.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuExit
        Me.ToolStripButtonExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonExit.Name = "ToolStripButtonExit"
        Me.ToolStripButtonExit.Size = New System.Drawing.Size(45, 48)
        Me.ToolStripButtonExit.Tag = "EXIT"
        Me.ToolStripButtonExit.Text = "나가기"
        Me.ToolStripButtonExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'MenuStripMain
        '
        Me.MenuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFile, Me.ToolStripMenuItemEdit, Me.ToolStripMenuItemSearch, Me.ToolStripMenuItemHelp})
        Me.MenuStripMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripMain.Name = "MenuStripMain"
        Me.MenuStripMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStripMain.Size = New System.Drawing.Size(754, 24)
        Me.MenuStripMain.TabIndex = 14
        Me.MenuStripMain.Text = "MenuStripMain"
        '
        'ToolStripMenuItemFile
        '
        Me.ToolStripMenuItemFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemNew, Me.ToolStripSeparator7, Me.ToolStripMenuItemPrintSetup, Me.ToolStripMenuItemPrint, Me.ToolStripSeparator13, Me.ToolStripMenuItemExcel, Me.ToolStripSeparator9, Me.ToolStripMenuItemExit})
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
        'ToolStripMenuItemPrintSetup
        '
        Me.ToolStripMenuItemPrintSetup.Name = "ToolStripMenuItemPrintSetup"
        Me.ToolStripMenuItemPrintSetup.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemPrintSetup.Tag = "PRINTSETUP"
        Me.ToolStripMenuItemPrintSetup.Text = "인쇄설정"
        '
        'ToolStripMenuItemPrint
        '
        Me.ToolStripMenuItemPrint.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuPrint
        Me.ToolStripMenuItemPrint.Name = "ToolStripMenuItemPrint"
        Me.ToolStripMenuItemPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemPrint.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemPrint.Tag = "PRINT"
        Me.ToolStripMenuItemPrint.Text = "인쇄"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(187, 6)
        '
        'ToolStripMenuItemExcel
        '
        Me.ToolStripMenuItemExcel.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuExcel
        Me.ToolStripMenuItemExcel.Name = "ToolStripMenuItemExcel"
        Me.ToolStripMenuItemExcel.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemExcel.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemExcel.Tag = "EXCEL"
        Me.ToolStripMenuItemExcel.Text = "엑셀"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(187, 6)
        '
        'ToolStripMenuItemExit
        '
        Me.ToolStripMenuItemExit.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuExit
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemExit.Tag = "EXIT"
        Me.ToolStripMenuItemExit.Text = "프로그램 종료"
        '
        'ToolStripMenuItemEdit
        '
        Me.ToolStripMenuItemEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemSave, Me.ToolStripSeparator12, Me.ToolStripMenuItemCellAdd, Me.ToolStripMenuItemCellCancel, Me.ToolStripMenuItemCellDelete})
        Me.ToolStripMenuItemEdit.Name = "ToolStripMenuItemEdit"
        Me.ToolStripMenuItemEdit.Size = New System.Drawing.Size(38, 20)
        Me.ToolStripMenuItemEdit.Text = "&Edit"
        '
        'ToolStripMenuItemSave
        '
        Me.ToolStripMenuItemSave.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuSave
        Me.ToolStripMenuItemSave.Name = "ToolStripMenuItemSave"
        Me.ToolStripMenuItemSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemSave.Size = New System.Drawing.Size(156, 22)
        Me.ToolStripMenuItemSave.Tag = "SAVE"
        Me.ToolStripMenuItemSave.Text = "저장"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(153, 6)
        '
        'ToolStripMenuItemCellAdd
        '
        Me.ToolStripMenuItemCellAdd.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuCellInsert
        Me.ToolStripMenuItemCellAdd.Name = "ToolStripMenuItemCellAdd"
        Me.ToolStripMenuItemCellAdd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemCellAdd.Size = New System.Drawing.Size(156, 22)
        Me.ToolStripMenuItemCellAdd.Tag = "CELLADD"
        Me.ToolStripMenuItemCellAdd.Text = "행 추가"
        '
        'ToolStripMenuItemCellCancel
        '
        Me.ToolStripMenuItemCellCancel.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuCellCancel
        Me.ToolStripMenuItemCellCancel.Name = "ToolStripMenuItemCellCancel"
        Me.ToolStripMenuItemCellCancel.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemCellCancel.Size = New System.Drawing.Size(156, 22)
        Me.ToolStripMenuItemCellCancel.Tag = "CELLCANCEL"
        Me.ToolStripMenuItemCellCancel.Text = "행 취소"
        '
        'ToolStripMenuItemCellDelete
        '
        Me.ToolStripMenuItemCellDelete.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuCellDelete
        Me.ToolStripMenuItemCellDelete.Name = "ToolStripMenuItemCellDelete"
        Me.ToolStripMenuItemCellDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemCellDelete.Size = New System.Drawing.Size(156, 22)
        Me.ToolStripMenuItemCellDelete.Tag = "CELLDELETE"
        Me.ToolStripMenuItemCellDelete.Text = "행 삭제"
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
        Me.ToolStripMenuItemFind.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuFind
        Me.ToolStripMenuItemFind.Name = "ToolStripMenuItemFind"
        Me.ToolStripMenuItemFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemFind.Size = New System.Drawing.Size(137, 22)
        Me.ToolStripMenuItemFind.Tag = "FIND"
        Me.ToolStripMenuItemFind.Text = "조회"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(134, 6)
        '
        'ToolStripMenuItemBefore
        '
        Me.ToolStripMenuItemBefore.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuBefore
        Me.ToolStripMenuItemBefore.Name = "ToolStripMenuItemBefore"
        Me.ToolStripMenuItemBefore.Size = New System.Drawing.Size(137, 22)
        Me.ToolStripMenuItemBefore.Tag = "BEFORE"
        Me.ToolStripMenuItemBefore.Text = "이전(&B)"
        '
        'ToolStripMenuItemNext
        '
        Me.ToolStripMenuItemNext.Image = Global.Lanlaro.Windows.Forms.My.Resources.Resources.MenuAfter
        Me.ToolStripMenuItemNext.Name = "ToolStripMenuItemNext"
        Me.ToolStripMenuItemNext.Size = New System.Drawing.Size(137, 22)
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
        'PanelDetail
        '
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetail.Location = New System.Drawing.Point(0, 79)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelDetail.Size = New System.Drawing.Size(754, 322)
        Me.PanelDetail.TabIndex = 16
        '
        'MultiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 453)
        Me.Name = "MultiForm"
        Me.Text = "MultiForm"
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
    Friend WithEvents ToolStripButtonCellAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonCellCanCel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonCellDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonBeFore As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonAffter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStripMain As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItemFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemPrintSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemCellAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCellCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCellDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemBefore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemInfo As System.Windows.Forms.ToolStripMenuItem
    Protected WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItemSave As System.Windows.Forms.ToolStripMenuItem
End Class
