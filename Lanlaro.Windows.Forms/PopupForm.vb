''' <summary>
''' Runs a popup window whose toolbar buttons and menu items all send their Tag string to one
''' command dispatcher. The window also exposes the text of its caption label as a property. As
''' shown, the dispatcher only displays the command word in a message box. Because it is
''' Overridable, a derived form can handle the same keys with real actions.
''' </summary>
Public Class PopupForm
	Private Sub ToolStripButtonMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAffter.Click, ToolStripButtonBeFore.Click, ToolStripButtonExit.Click, ToolStripButtonInit.Click, ToolStripButtonFind.Click
		' Reading Tag through an Object is late-bound, so the assigned Tag must be one of
		' ProCommand's key strings for anything to happen.
		ProCommand(sender.tag)
	End Sub

	Private Sub ToolStripMenuItemMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemNext.Click, ToolStripMenuItemInfo.Click, ToolStripMenuItemExit.Click, ToolStripMenuItemNew.Click, ToolStripMenuItemFind.Click, ToolStripMenuItemBefore.Click
		ProCommand(sender.tag)
	End Sub

	Public Overridable Sub ProCommand(ByVal strGubun As String)
		' A key that matches no case, such as an empty string or Nothing, falls through and does
		' nothing.
		Select Case strGubun
			Case "NEW"
				MsgBox(strGubun)
			Case "ADD"
				MsgBox(strGubun)
			Case "DELETE"
				MsgBox(strGubun)
			Case "SAVE"
				MsgBox(strGubun)
			Case "PRINTSETUP"
				MsgBox(strGubun)
			Case "PRINT"
				MsgBox(strGubun)
			Case "EXCEL"
				MsgBox(strGubun)
			Case "EXIT"
				MsgBox(strGubun)
			Case "FIND"
				MsgBox(strGubun)
			Case "BEFORE"
				MsgBox(strGubun)
			Case "NEXT"
				MsgBox(strGubun)
			Case "CELLADD"
				MsgBox(strGubun)
			Case "CELLCANCEL"
				MsgBox(strGubun)
			Case "CELLDELETE"
				MsgBox(strGubun)
			Case "SORTC"
				MsgBox(strGubun)
			Case "SORTH"
				MsgBox(strGubun)
			Case "SORTV"
				MsgBox(strGubun)
			Case "INFO"
				MsgBox(strGubun)
		End Select
	End Sub

	Public Property ParentCaption() As Object
		Get
			Return LabelCaption.Text
		End Get
		Set(ByVal Value As Object)
			' Value is an Object, so it is converted to a String when it is assigned to the label
			' text.
			LabelCaption.Text = Value
		End Set
	End Property
End Class
