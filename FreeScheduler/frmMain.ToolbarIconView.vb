' Switches the main form's toolbar between captioned icons and bare icons, based on the checked
' state of one menu item. The click handler first saves that state to the settings file under
' section "fsched". It then applies the matching display style to the same thirteen toolbar items
' in both branches, so an item added to one branch must also be added to the other.
Option Explicit On

Imports System.Windows.Forms.VisualStyles
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Imports System.Drawing.Drawing2D


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "상단 툴바 아이콘보기 옵션"

    ''' <summary>
    ''' Reads the menu item's Checked value after the click. Checked means icons only, and unchecked
    ''' means an icon with its caption.
    ''' </summary>
    Private Sub MnuToolbariConView_Click(sender As System.Object, e As System.EventArgs) Handles MnuToolbariConView.Click


        ' CStr of a Boolean produces "True" or "False", so the code that restores this setting
        ' must parse that text. The value is saved before the styles change, so the stored setting
        ' matches the look applied below.
        WriteIni(IniFileName, "fsched", "bnlToolbarIconView", CStr(MnuToolbariConView.Checked))

        If MnuToolbariConView.Checked = False Then

            ' Each item gets both properties. ImageAndText makes the caption visible, and
            ' ImageAboveText places the caption underneath the icon instead of beside it.
            Me.TbtnDaily.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.TbtnDaily.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.TbtnWeekly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.TbtnWeekly.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.TbtnMonthly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.TbtnMonthly.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.TbtnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.TbtnFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.TbtnBackup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.TbtnBackup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.Tbtn인쇄.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.Tbtn인쇄.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.TbtnHoliday.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.TbtnHoliday.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.TbtnAlarm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.TbtnAlarm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.tbtn주소록.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.tbtn주소록.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.tbtn메모관리.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.tbtn메모관리.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.Tbtn휴지통.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.Tbtn휴지통.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            ' Mnu선택보기 is styled exactly like the tbtn items here, and leaving it out of either
            ' branch would give it a different look from its neighbours.
            Me.Mnu선택보기.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.Mnu선택보기.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.tbtn트레이.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
            Me.tbtn트레이.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Else
            ' Only DisplayStyle changes in this branch. TextImageRelation is left as it is, which
            ' has no visible effect while no caption is drawn.
            Me.TbtnDaily.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TbtnWeekly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TbtnMonthly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TbtnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TbtnBackup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.Tbtn인쇄.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TbtnHoliday.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TbtnAlarm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.tbtn주소록.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.tbtn메모관리.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.Tbtn휴지통.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.Mnu선택보기.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.tbtn트레이.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        End If

    End Sub

#End Region
End Class
