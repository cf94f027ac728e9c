<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
    Inherits Lanlaro.Windows.Forms.SkinForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBoxSave = New System.Windows.Forms.CheckBox
        Me.txtUserId = New System.Windows.Forms.TextBox
        Me.txtUserPwd = New System.Windows.Forms.TextBox
        Me.lblLogin = New System.Windows.Forms.Label
        Me.PanelMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMenu
        '
        Me.PanelMenu.BackgroundImage = My.Resources.Resources.loginImage
        Me.PanelMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelMenu.Controls.Add(Me.lblLogin)
        Me.PanelMenu.Controls.Add(Me.txtUserPwd)
        Me.PanelMenu.Controls.Add(Me.txtUserId)
        Me.PanelMenu.Controls.Add(Me.CheckBoxSave)
        Me.PanelMenu.Size = New System.Drawing.Size(602, 327)
        '
        'CheckBoxSave
        '
        Me.CheckBoxSave.AutoSize = True
        Me.CheckBoxSave.Location = New System.Drawing.Point(338, 158)
        Me.CheckBoxSave.Margin = New System.Windows.Forms.Padding(0)
        Me.CheckBoxSave.Name = "CheckBoxSave"
        Me.CheckBoxSave.Size = New System.Drawing.Size(56, 16)
        Me.CheckBoxSave.TabIndex = 0
        Me.CheckBoxSave.Tag = "SAVEID"
        Me.CheckBoxSave.Text = "        "
        Me.CheckBoxSave.UseVisualStyleBackColor = True
        '
        'txtUserId
        '
        Me.txtUserId.Location = New System.Drawing.Point(196, 155)
        Me.txtUserId.MaxLength = 8
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.Size = New System.Drawing.Size(137, 21)
        Me.txtUserId.TabIndex = 1
        '
        'txtUserPwd
        '
        Me.txtUserPwd.Location = New System.Drawing.Point(196, 178)
        Me.txtUserPwd.MaxLength = 20
        Me.txtUserPwd.Name = "txtUserPwd"
        Me.txtUserPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUserPwd.Size = New System.Drawing.Size(137, 21)
        Me.txtUserPwd.TabIndex = 2
        '
        'lblLogin
        '
        Me.lblLogin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLogin.Location = New System.Drawing.Point(336, 178)
        Me.lblLogin.Name = "lblLogin"
        Me.lblLogin.Size = New System.Drawing.Size(49, 21)
        Me.lblLogin.TabIndex = 3
        Me.lblLogin.Tag = "LOGIN"
        '
        'LoginForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 379)
        Me.Name = "LoginForm"
        Me.Text = "LoginForm"
        Me.PanelMenu.ResumeLayout(False)
        Me.PanelMenu.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLogin As System.Windows.Forms.Label
    Public WithEvents CheckBoxSave As System.Windows.Forms.CheckBox
    Public WithEvents txtUserPwd As System.Windows.Forms.TextBox
    Public WithEvents txtUserId As System.Windows.Forms.TextBox
End Class
