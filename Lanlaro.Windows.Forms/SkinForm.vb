''' <summary>
''' Gives a window a custom title bar and control box. The top panel, caption label, title picture
''' and control-box panel drag the form, and a bottom panel resizes it from the lower-right corner.
''' Four picture boxes act as minimize, enlarge, restore and close buttons; their clicks pass the
''' sender's name to ProCommandCtlBox, which a derived form can override. Double-clicking the title
''' area runs the same enlarge/restore toggle. The visible one of PictureBoxMax and PictureBoxMdi
''' records the state: Max shows while the form fills the screen, Mdi while it sits at its normal
''' bounds, which FormSize and FormLocation keep across the toggle.
''' </summary>
Public Class SkinForm

    ''' <summary>
    ''' Normal size and location, saved just before the form is enlarged and reapplied on restore.
    ''' Until the first enlarge they hold the empty defaults, so a restore after
    ''' PictureBoxMaxVisible is set True from outside would apply those.
    ''' </summary>
    Private FormSize As Size
    Private FormLocation As Point

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' Transparent title parts let the panel behind them show through. Max starts hidden
        ' because the form opens at its normal bounds, so only the enlarge button (Mdi) is
        ' offered.
        PictureBoxTitle.BackColor = Color.Transparent
        FlowLayoutPanelControlBox.BackColor = Color.Transparent
        LabelCaption.BackColor = Color.Transparent
        PictureBoxMax.Visible = False

    End Sub

    Private Sub PanelTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseMove, _
                                                                                                                  LabelCaption.MouseMove, _
                                                                                                                  PictureBoxTitle.MouseMove, _
                                                                                                                  FlowLayoutPanelControlBox.MouseMove

        ' Only the left button starts a drag. Releasing the capture and then sending a non-client
        ' left-button-down with the caption hit code makes Windows run its own move loop, so the
        ' form follows the mouse until the button is released.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            WinAPI.ReleaseCapture()

            Dim a As Long

            a = WinAPI.SendMessage(Me.Handle.ToInt32, WinAPI.WM_NCLBUTTONDOWN, WinAPI.HTCAPTION, 0)
        End If

    End Sub

    Private Sub PanelBottomMove_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelBottomMove.MouseMove

        ' Same technique with the bottom-right hit code, so Windows resizes the form from that
        ' corner; each resize raises SizeChanged, which rescales the title picture.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            WinAPI.ReleaseCapture()

            Dim a As Long

            a = WinAPI.SendMessage(Me.Handle.ToInt32, WinAPI.WM_NCLBUTTONDOWN, WinAPI.HTBOTTOMRIGHT, 0)
        End If

    End Sub

    Private Sub PictureBoxCtlBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxCls.MouseClick, _
                                                                                                                            PictureBoxMax.MouseClick, _
                                                                                                                            PictureBoxMdi.MouseClick, _
                                                                                                                            PictureBoxMin.MouseClick
        ' The sender is late-bound and its Name string, e.g. "PictureBoxCls", selects the action,
        ' so renaming a button in the designer cuts it off from its command.
        ProCommandCtlBox(sender.name)
    End Sub

    Private Sub PictureBoxCtlBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxCls.MouseEnter, _
                                                                                                        PictureBoxMax.MouseEnter, _
                                                                                                        PictureBoxMdi.MouseEnter, _
                                                                                                        PictureBoxMin.MouseEnter
        ' Hovering swaps in the DeActive image and leaving restores the Active one; a name not
        ' listed is ignored.
        Select Case sender.name
            Case "PictureBoxMin"
                PictureBoxMin.Image = My.Resources.Resources.MinDeActive
            Case "PictureBoxMax"
                PictureBoxMax.Image = My.Resources.Resources.MaxDeActive
            Case "PictureBoxMdi"
                PictureBoxMdi.Image = My.Resources.Resources.MdiDeActive
            Case "PictureBoxCls"
                PictureBoxCls.Image = My.Resources.Resources.ClsDeActive
        End Select
    End Sub

    Private Sub PictureBoxCtlBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxCls.MouseLeave, _
                                                                                                        PictureBoxMax.MouseLeave, _
                                                                                                        PictureBoxMdi.MouseLeave, _
                                                                                                        PictureBoxMin.MouseLeave
        Select Case sender.name
            Case "PictureBoxMin"
                PictureBoxMin.Image = My.Resources.Resources.MinActive
            Case "PictureBoxMax"
                PictureBoxMax.Image = My.Resources.Resources.MaxActive
            Case "PictureBoxMdi"
                PictureBoxMdi.Image = My.Resources.Resources.MdiActive
            Case "PictureBoxCls"
                PictureBoxCls.Image = My.Resources.Resources.ClsActive
        End Select
    End Sub

    Private Sub PanelTop_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseDoubleClick, _
                                                                                                                           LabelCaption.MouseDoubleClick, _
                                                                                                                           PictureBoxTitle.MouseDoubleClick, _
                                                                                                                           FlowLayoutPanelControlBox.MouseDoubleClick
        ' Mirrors the Max and Mdi branches of ProCommandCtlBox; while PictureBoxMin is hidden,
        ' neither direction does anything.
        If PictureBoxMax.Visible = True Then
            If PictureBoxMin.Visible = True Then
                PictureBoxMax.Visible = False
                PictureBoxMdi.Visible = True
                Me.Size = FormSize
                Me.Location = FormLocation
            End If
        Else
            If PictureBoxMin.Visible = True Then
                PictureBoxMax.Visible = True
                PictureBoxMdi.Visible = False
                FormSize = Me.Size
                FormLocation = Me.Location
                Me.Size = New Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height - 30)
                Me.Location = New Point(0, 0)
            End If
        End If

    End Sub

    Private Sub SkinForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The width is 70% of the form's width, converted to Integer with banker's rounding: 800
        ' gives 560, and 805 gives 563.5, which rounds to 564.
        PictureBoxTitle.Size = New Size(Me.Size.Width * 0.7, PictureBoxTitle.Height)
    End Sub

    ''' <summary>
    ''' A derived form can override this to intercept the commands; a name that matches no case is
    ''' ignored.
    ''' </summary>
    Public Overridable Sub ProCommandCtlBox(ByVal strGubun As String)
        Select Case strGubun
            Case "PictureBoxMin"
                Me.WindowState = FormWindowState.Minimized
            Case "PictureBoxMax"
                ' A visible Max means the form is enlarged, so this restores the saved bounds and
                ' shows Mdi again. Enlarge and restore are both skipped while PictureBoxMin is
                ' hidden.
                If PictureBoxMin.Visible = True Then
                    PictureBoxMax.Visible = False
                    PictureBoxMdi.Visible = True
                    Me.Size = FormSize
                    Me.Location = FormLocation
                End If
            Case "PictureBoxMdi"
                If PictureBoxMin.Visible = True Then
                    PictureBoxMax.Visible = True
                    PictureBoxMdi.Visible = False
                    ' The current bounds are saved before being overwritten. The form then takes
                    ' the primary screen's width and its height less 30 pixels, placed at the
                    ' top-left corner; e.g. 1920x1080 becomes 1920x1050 at (0,0).
                    FormSize = Me.Size
                    FormLocation = Me.Location
                    Me.Size = New Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height - 30)
                    Me.Location = New Point(0, 0)
                End If
            Case "PictureBoxCls"
                Me.Close()
        End Select
    End Sub

#Region "프로퍼티 생성"

    ''' <summary>
    ''' Typed as Object, so the setter relies on late conversion of the value to the label's String
    ''' text.
    ''' </summary>
    Public Property ParentCaption As Object
        Get
            Return LabelCaption.Text
        End Get
        Set(ByVal value As Object)
            LabelCaption.Text = value
        End Set
    End Property
    ''' <summary>
    ''' These untyped properties let a caller show or hide buttons; hiding PictureBoxMin also turns
    ''' off the enlarge/restore toggle.
    ''' </summary>
    Public Property PictureBoxMinVisible
        Get
            Return PictureBoxMin.Visible
        End Get
        Set(ByVal value)
            PictureBoxMin.Visible = value
        End Set
    End Property
    Public Property PictureBoxMaxVisible
        Get
            Return PictureBoxMax.Visible
        End Get
        Set(ByVal value)
            PictureBoxMax.Visible = value
        End Set
    End Property
    Public Property PictureBoxMdiVisible
        Get
            Return PictureBoxMdi.Visible
        End Get
        Set(ByVal value)
            PictureBoxMdi.Visible = value
        End Set
    End Property

#End Region

End Class
