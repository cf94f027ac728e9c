''' <summary>
''' Provides a skinned window that draws its own title bar from a panel, a caption label and
''' picture-box control buttons. Dragging the title parts hands the move to Windows through a
''' non-client mouse message. Double-clicking the title parts, or clicking the control buttons,
''' switches between saved bounds and the screen's working area. The fields FormSize and
''' FormLocation hold the bounds saved just before filling, and the visibility of PictureBoxMax
''' marks which of the two states the form is in. Derived forms can override ProCommandCtlBox and
''' use the visibility properties to adjust the control box.
''' </summary>
Public Class SkinSingleForm
    Dim FormSize As Size
    Dim FormLocation As Point
    Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.PictureBoxTitle.BackColor = Color.Transparent
        Me.FlowLayoutPanelControlBox.BackColor = Color.Transparent
        Me.LabelCaption.BackColor = Color.Transparent
        ' PictureBoxMax starts hidden, which marks the normal, unfilled state that the
        ' double-click and control-box code test.
        PictureBoxMax.Visible = False
    End Sub

    '폼 이동
    Private Sub PanelTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseMove, PictureBoxTitle.MouseMove, FlowLayoutPanelControlBox.MouseMove, LabelCaption.MouseMove
        ' Only a left-button drag moves the form. ReleaseCapture drops the mouse capture the
        ' control took, so the sent WM_NCLBUTTONDOWN with HTCAPTION makes Windows run its own
        ' title-bar move loop. The return value is not used.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ReleaseCapture()
            Dim lngReturnValue As Long = SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, _
                0&)
        End If
    End Sub
    '폼 역시 이동
    Private Sub PanelBottomMove_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ReleaseCapture()
            ' HTBOTTOMRIGHT in place of HTCAPTION makes Windows start a resize from the
            ' bottom-right corner instead of a move.
            Dim lngReturnValue As Long = SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTBOTTOMRIGHT, _
                0&)
        End If
    End Sub
    '마우스 클릭 시 수행
    Private Sub PictureBoxCtlBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxMin.MouseClick, PictureBoxMax.MouseClick, PictureBoxMdi.MouseClick, PictureBoxCls.MouseClick
        ' Dispatch uses the sender's Name through late binding, so a renamed button no longer
        ' matches any case in ProCommandCtlBox.
        ProCommandCtlBox(sender.name)
    End Sub
    '마우스 엔터 시 이미지 변경
    Private Sub PictureBoxCtlBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxMin.MouseEnter, PictureBoxMax.MouseEnter, PictureBoxMdi.MouseEnter, PictureBoxCls.MouseEnter
        ' Hovering shows the DeActive image, and the MouseLeave handler below puts back the Active
        ' one.
        Select Case sender.name
            Case "PictureBoxMin"
                PictureBoxMin.Image = My.Resources.MinDeActive
            Case "PictureBoxMax"
                PictureBoxMax.Image = My.Resources.MaxDeActive
            Case "PictureBoxMdi"
                PictureBoxMdi.Image = My.Resources.MdiDeActive
            Case "PictureBoxCls"
                PictureBoxCls.Image = My.Resources.ClsDeActive
        End Select
    End Sub
    Private Sub PictureBoxCtlBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxMin.MouseLeave, PictureBoxMax.MouseLeave, PictureBoxMdi.MouseLeave, PictureBoxCls.MouseLeave
        Select Case sender.name
            Case "PictureBoxMin"
                PictureBoxMin.Image = My.Resources.MinActive
            Case "PictureBoxMax"
                PictureBoxMax.Image = My.Resources.MaxActive
            Case "PictureBoxMdi"
                PictureBoxMdi.Image = My.Resources.MdiActive
            Case "PictureBoxCls"
                PictureBoxCls.Image = My.Resources.ClsActive
        End Select
    End Sub
    '더불 클릭 시 이벤트 발생
    Private Sub PanelTop_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseDoubleClick, PictureBoxTitle.MouseDoubleClick, FlowLayoutPanelControlBox.MouseDoubleClick, LabelCaption.MouseDoubleClick
        '더블클릭시 폼크기를 변경
        If PictureBoxMax.Visible = True Then
            ' A visible PictureBoxMax means the form fills the working area, so this branch
            ' restores the bounds saved by the other branch. Both branches do nothing while
            ' PictureBoxMin is hidden.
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
                ' The bounds are saved before filling so a later restore can return to them; for
                ' example, an 800x600 form at 100,100 goes back to that size and place.
                FormSize = Me.Size
                FormLocation = Me.Location
                Me.Size = System.Windows.Forms.Screen.GetWorkingArea(Me).Size
                Me.Location = System.Windows.Forms.Screen.GetWorkingArea(Me).Location
            End If
        End If
    End Sub

    Private Sub SkinSingleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBoxMax.Visible = False
    End Sub

    Private Sub SkinForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The title width follows 70% of the form width. A width of 800 gives 560, and 801 gives
        ' 560.7, which the implicit conversion to Integer rounds to 561.
        PictureBoxTitle.Size = New Size(Me.Size.Width * 0.7, PictureBoxTitle.Height)
    End Sub
    '컨트롤박스 클릭 시 실행 프로그래머블
    Public Overridable Sub ProCommandCtlBox(ByVal strGubun As String)
        ' A derived form can override this to change what each button does. The Max and Mdi cases
        ' mirror the two double-click branches.
        Select Case strGubun
            Case "PictureBoxMin"
                Me.WindowState = FormWindowState.Minimized
            Case "PictureBoxMax"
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

                    FormSize = Me.Size
                    FormLocation = Me.Location
                    Me.Size = System.Windows.Forms.Screen.GetWorkingArea(Me).Size
                    Me.Location = System.Windows.Forms.Screen.GetWorkingArea(Me).Location
                End If
            Case "PictureBoxCls"
                Me.Close()

        End Select
    End Sub

    '다른페이지 전지를 위한 공통 프로퍼티
    Public Property ParentCaption()
        Get
            ' These untyped properties are Object, and the setter passes value straight to the
            ' label's Text.
            ParentCaption = LabelCaption.Text
        End Get
        Set(ByVal value)
            LabelCaption.Text = value
        End Set
    End Property
    Public Property PictureBoxMinVisible()
        Get
            PictureBoxMinVisible = PictureBoxMin.Visible
        End Get
        Set(ByVal value)
            ' Hiding PictureBoxMin also turns off the fill and restore toggles, since both check
            ' its visibility.
            PictureBoxMin.Visible = value
        End Set
    End Property
    Public Property PictureBoxMaxVisible()
        Get
            PictureBoxMaxVisible = PictureBoxMax.Visible
        End Get
        Set(ByVal value)
            ' Making PictureBoxMax visible from outside puts the toggles into restore mode.
            PictureBoxMax.Visible = value
        End Set
    End Property
    Public Property PictureBoxMdiVisible()
        Get
            PictureBoxMdiVisible = PictureBoxMdi.Visible
        End Get
        Set(ByVal value)
            PictureBoxMdi.Visible = value
        End Set
    End Property
End Class
