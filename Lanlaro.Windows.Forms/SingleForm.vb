' Provides a skinned single-document form whose toolbar buttons and menu items all send their Tag
' string to one overridable command dispatcher. The base dispatcher only echoes the command in a
' message box, so derived forms override ProCommand to do real work. The constructor disables the
' MDI picture box and hides the bottom move panel. ParentCaption exposes the caption label's text.
Imports System.Windows.Forms

Partial Public Class SingleForm
    Inherits SkinForm


    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.PictureBoxMdi.Enabled = False
        Me.PanelBottomMove.Visible = False

    End Sub

    Private Sub ToolStripButtonMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                    ToolStripButtonInit.Click, ToolStripButtonAdd.Click, ToolStripButtonSave.Click, _
                                    ToolStripButtonDelete.Click, ToolStripButtonPrint.Click, ToolStripButtonExcel.Click, ToolStripButtonExit.Click, _
                                    ToolStripButtonFind.Click, ToolStripButtonBeFore.Click, ToolStripButtonAffter.Click

        ' Tag is read late-bound, so each wired button's Tag must hold one of ProCommand's case
        ' strings, such as "SAVE".
        ProCommand(sender.tag)

    End Sub

    Private Sub ToolStripMenuItemMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                ToolStripMenuItemNew.Click, ToolStripMenuItemSave.Click, ToolStripMenuItemAdd.Click, _
                                ToolStripMenuItemDelete.Click, ToolStripMenuItemFind.Click, ToolStripMenuItemBefore.Click, ToolStripMenuItemNext.Click, _
                                ToolStripMenuItemPrint.Click, ToolStripMenuItemPrintSetup.Click, ToolStripMenuItemExcel.Click, ToolStripMenuItemExit.Click, ToolStripMenuItemInfo.Click
        ' Menu items share the same Tag-based routing, so a button and a menu item with equal tags
        ' run the same command.
        ProCommand(sender.tag)
    End Sub

    ''' <summary>
    ''' The base version shows a message box naming the command. A string that matches no case, such
    ''' as "COPY", does nothing.
    ''' </summary>
    Public Overridable Sub ProCommand(ByVal strGubun As String)

        Select Case strGubun
            Case "NEW"          '초기화
                MsgBox(strGubun)
            Case "ADD"
                '팝업창 생성
                MsgBox(strGubun)
            Case "DELETE"
                '선택데이타 삭제
                MsgBox(strGubun)
            Case "SAVE"
                '저장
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
            Case "CELLADD"          '셀수정
                MsgBox(strGubun)
            Case "CELLCANCEL"       '셀수정취소
                MsgBox(strGubun)
            Case "CELLDELETE"       '선택셀삭제
                MsgBox(strGubun)
            Case "SORTC"            '컬럼소트
                MsgBox(strGubun)
            Case "SORTH"            '열별 헤더소트
                MsgBox(strGubun)
            Case "SORTV"            '선택열 밸류 소트
                MsgBox(strGubun)
            Case "INFO"
                MsgBox(strGubun)
        End Select

    End Sub

    Public Property ParentCaption() As Object
        Get
            Return LabelCaption.Text
        End Get
        Set(ByVal value As Object)
            ' The setter takes Object and converts it implicitly to the label's String text.
            LabelCaption.Text = value
        End Set
    End Property

End Class
