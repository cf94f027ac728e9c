''' <summary>
''' Sends every toolbar button and menu item through one dispatcher, ProCommand, using the clicked
''' control's Tag string as the command key. ProCommand is Overridable, so derived forms can replace
''' the base behaviour, which only shows the key in a message box. ParentCaption reads and writes
''' the caption label's text.
''' </summary>
Public Class MultiForm

    ''' <summary>
    ''' One handler serves all these toolbar buttons. The command key is read late-bound from the
    ''' sender's Tag, so each button's Tag must hold a string that ProCommand matches.
    ''' </summary>
    Private Sub ToolStripButtonMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonInit.Click, ToolStripButtonCellAdd.Click, ToolStripButtonCellCanCel.Click, ToolStripButtonCellDelete.Click, ToolStripButtonFind.Click, ToolStripButtonSave.Click, ToolStripButtonBeFore.Click, ToolStripButtonAffter.Click, ToolStripButtonPrint.Click, ToolStripButtonExcel.Click, ToolStripButtonExit.Click
        Call ProCommand(sender.tag)
    End Sub

    ''' <summary>
    ''' Menu items follow the same dispatch path as the toolbar, so a menu item and a button with
    ''' equal Tags run the same command.
    ''' </summary>
    Private Sub ToolStripMenuItemMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemNew.Click, ToolStripMenuItemSave.Click, ToolStripMenuItemCellAdd.Click, ToolStripMenuItemCellCancel.Click, ToolStripMenuItemCellDelete.Click, ToolStripMenuItemFind.Click, ToolStripMenuItemInfo.Click, ToolStripMenuItemPrintSetup.Click, ToolStripMenuItemPrint.Click, ToolStripMenuItemBefore.Click, ToolStripMenuItemNext.Click, ToolStripMenuItemExcel.Click, ToolStripMenuItemExit.Click
        Call ProCommand(sender.tag)
    End Sub

    ''' <summary>
    ''' A key that matches no Case, including Nothing, falls through and does nothing.
    ''' </summary>
    Public Overridable Sub ProCommand(ByVal strGubun As String)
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

    ''' <summary>
    ''' The property is typed Object, so Set relies on implicit conversion when it assigns Value to
    ''' the label's Text.
    ''' </summary>
    Public Property ParentCaption() As Object
        Get
            Return Me.LabelCaption.Text
        End Get
        Set(ByVal Value As Object)
            Me.LabelCaption.Text = Value
        End Set
    End Property

End Class
