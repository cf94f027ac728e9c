''' <summary>
''' Routes clicks on the save checkbox and login label, and Enter in the password box, into
''' ProCommand as a command string taken from the control's Tag or fixed as "LOGIN". ProCommand and
''' ProCommandControlBox only show that string in a message box and are Overridable for derived
''' forms to act on it. Control-box commands run the base handler before ProCommandControlBox.
''' </summary>
Public Class LoginForm
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' The transparent back colors rely on the SupportsTransparentBackColor style set just
        ' above.
        CheckBoxSave.BackColor = Color.Transparent
        lblLogin.BackColor = Color.Transparent


        'SET
        Me.PictureBoxMdi.Enabled = False
        Me.PanelBottomMove.Visible = False

    End Sub

    Private Sub CheckBoxSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSave.Click
        ' Tag is read through late binding on Object, so it must convert to String.
        ProCommand(sender.tag)
    End Sub

    Private Sub lblLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLogin.Click
        ProCommand(sender.tag)
    End Sub

    Public Overridable Sub ProCommand(ByVal strGubun As String)
        MsgBox(strGubun)
    End Sub
    Public Overrides Sub ProCommandCtlBox(ByVal strGubun As String)
        MyBase.ProCommandCtlBox(strGubun)
        ProCommandControlBox(strGubun)
    End Sub
    Public Overridable Sub ProCommandControlBox(ByVal strGubun As String)
        MsgBox(strGubun)
    End Sub


    Private Sub txtUserPwd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserPwd.KeyDown
        ' Key code 13 is Enter, which goes to ProCommand like the login label click.
        If e.KeyCode = 13 Then
            ProCommand("LOGIN")
        End If
    End Sub


    Property ParentCaption() As Object
        Get
            Return LabelCaption.Text
        End Get
        Set(ByVal value As Object)
            LabelCaption.Text = value
        End Set
    End Property

End Class
