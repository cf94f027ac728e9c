''' <summary>
''' Draws a skinned window with its own title strip, caption label and picture-box buttons for
''' minimize, expand, restore and close. A left-button mouse move over the title area is handed to
''' Windows as a press on a title bar, so the system moves the window. The button pictures swap
''' images on hover, and clicks are routed by control name into ProCommandCtlBox. Expand and restore
''' run either from that method or from a title double-click; both paths share FormSize and
''' FormLocation, and both act only while PictureBoxMin is visible.
''' </summary>
Public Class SkinSingleForm

#Region "변수선언"
    ''' <summary>
    ''' Bounds saved just before expanding and put back on restore; until the first expand they hold
    ''' the default empty size and the point (0, 0).
    ''' </summary>
    Dim FormSize As System.Drawing.Size
    Dim FormLocation As System.Drawing.Point
#End Region

#Region "초기화"
    Public Sub New()
        InitializeComponent()

        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        PictureBoxTitle.BackColor = System.Drawing.Color.Transparent
        FlowLayoutPanelControlBox.BackColor = System.Drawing.Color.Transparent
        LabelCaption.BackColor = System.Drawing.Color.Transparent
        ' Start in the normal state, offering only the expand button PictureBoxMdi; PictureBoxMax
        ' appears once the window has been expanded.
        PictureBoxMax.Visible = False
    End Sub
#End Region

#Region "폼 끌기"
    '윈도우 폼 선택시에 타이틀바를 안클릭하고 끌을경우에는 드레그 기능이 작동되지않는다
    '윈도우 타이틀바를 사용하지않을때 마우스 드레그에 대해서 이벤트를 정의함

    '윈도우 상단 타이틀바에서 마우스 클륵이 되었을경우 드레그 기능 사용가능하게 윈도우 메시지를 전송함
    Private Sub PanelTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseMove, PictureBoxTitle.MouseMove, FlowLayoutPanelControlBox.MouseMove, LabelCaption.MouseMove
        '윈도우 드레그 Sub

        '윈도우 상단 타이틀바에서 마우스 클륵이 되었을경우 드레그 기능 사용가능하게 윈도우 메시지를 전송함
        If e.Button = System.Windows.Forms.MouseButtons.Left Then '좌측클릭

            ' Releasing the mouse capture first lets the sent caption press start the system's own
            ' move loop. WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat the press as one on a
            ' title bar, so the window follows the mouse until the button is released.
            Call WinAPI.ReleaseCapture()
            Dim RET As Long '리턴값
            RET = WinAPI.SendMessage(Me.Handle.ToInt32, WinAPI.WM_NCLBUTTONDOWN, WinAPI.HTCAPTION, 0) '형태 1

        End If
    End Sub

    ''' <summary>
    ''' Uses the same technique as the title drag, but HTBOTTOMRIGHT makes Windows start a resize
    ''' from the bottom-right corner instead of a move.
    ''' </summary>
    Private Sub PanelBottomMove_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '윈도우 드레그 Sub

        '윈도우 하단에서 마우스 클릭이 되었을경우 크기조절 기능 사용가능하게 윈도우 메시지를 전송함
        If e.Button = System.Windows.Forms.MouseButtons.Left Then '좌측클릭

            Call WinAPI.ReleaseCapture()
            Dim RET As Long '리턴값
            RET = WinAPI.SendMessage(Me.Handle.ToInt32, WinAPI.WM_NCLBUTTONDOWN, WinAPI.HTBOTTOMRIGHT, 0) '형태 1

        End If
    End Sub

#End Region

#Region "컨트롤박스"
    '컨트롤박스의 이벤트
    '마우스 클릭, 마우스 엔터, 마우스 리브
    Private Sub PictureBoxCtlBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxMin.MouseClick, PictureBoxCls.MouseClick, PictureBoxMdi.MouseClick, PictureBoxMax.MouseClick
        ' Dispatch is by the sender's Name string, read late-bound, so renaming any of the four
        ' picture boxes stops its click from matching a case in ProCommandCtlBox.
        Call ProCommandCtlBox(sender.name)
    End Sub
    Private Sub PictureBoxCtlBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxMin.MouseEnter, PictureBoxCls.MouseEnter, PictureBoxMdi.MouseEnter, PictureBoxMax.MouseEnter
        ' Hover swaps each button to its DeActive image and MouseLeave puts the Active image back;
        ' names outside the four cases are ignored.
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
    Private Sub PictureBoxCtlBox_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxMin.MouseLeave, PictureBoxCls.MouseLeave, PictureBoxMdi.MouseLeave, PictureBoxMax.MouseLeave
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

    '최대화 Or 확장이 된 상태에서 타이틀바를 더블클릭했을때 이벤트가 발생함
    Private Sub PanelTop_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseDoubleClick, PictureBoxTitle.MouseDoubleClick, FlowLayoutPanelControlBox.MouseDoubleClick, LabelCaption.MouseDoubleClick
        ' A visible PictureBoxMax means the window is currently expanded, so a double-click
        ' restores it; otherwise it expands. These branches repeat the PictureBoxMax and
        ' PictureBoxMdi cases of ProCommandCtlBox and must stay in step with them.
        If PictureBoxMax.Visible = True Then
            If PictureBoxMin.Visible = True Then
                PictureBoxMax.Visible = False '최대화 Visible False
                PictureBoxMdi.Visible = True '확장 Visible True
                Me.Size = FormSize

                Me.Location = FormLocation
            End If
        Else
            If PictureBoxMin.Visible = True Then
                PictureBoxMax.Visible = True '최대화 Visible True
                PictureBoxMdi.Visible = False '확장 Visible False
                ' The current bounds are stored before they are overwritten, so the restore branch
                ' can put them back.
                FormSize = Me.Size
                FormLocation = Me.Location


                ' Fills the primary screen's width and its height less 30 pixels; on a 1920 by
                ' 1080 screen the form becomes 1920 by 1050 at (0, 0).
                Me.Size = New System.Drawing.Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height - 30)

                '좌표 (0, 0) 으로 이동
                Me.Location = New System.Drawing.Point(0, 0)
            End If
        End If
    End Sub
#End Region

#Region "폼리사이즈 타이틀 제목 사이즈변경 이벤트"
    Private Sub SkinForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The title image keeps 70 percent of the form width and its own height. A 1000-pixel form
        ' gives 700, and the Double result is rounded to an Integer, so 1005 gives 703.5, stored
        ' as 704.
        PictureBoxTitle.Size = New System.Drawing.Size(Me.Size.Width * 0.7, PictureBoxTitle.Height)
    End Sub

#End Region

#Region "컨트롤박스 커맨드"
    ''' <summary>
    ''' Overridable so a derived form can change what each button does; strGubun is a control name,
    ''' and any other string does nothing.
    ''' </summary>
    Public Overridable Sub ProCommandCtlBox(ByVal strGubun As String)
        Select Case strGubun
            Case "PictureBoxMin"
                Me.WindowState = FormWindowState.Minimized

            Case "PictureBoxMax"
                ' The Min visibility check gates both size changes, so hiding PictureBoxMin
                ' through PictureBoxMinVisible also turns off expand and restore.
                If PictureBoxMin.Visible = True Then
                    PictureBoxMax.Visible = False '최대화 Visible False
                    PictureBoxMdi.Visible = True '확장 Visible True
                    Me.Size = FormSize

                    Me.Location = FormLocation
                End If
            Case "PictureBoxMdi"
                If PictureBoxMin.Visible = True Then
                    PictureBoxMax.Visible = True '최대화 Visible True
                    PictureBoxMdi.Visible = False '확장 Visible False
                    FormSize = Me.Size
                    FormLocation = Me.Location


                    Me.Size = New System.Drawing.Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height - 30)

                    '좌표 (0, 0) 으로 이동
                    Me.Location = New System.Drawing.Point(0, 0)
                End If
            Case "PictureBoxCls"
                Me.Close()
        End Select
    End Sub
#End Region


#Region "Public Properties"
    '신규 추가 프로퍼티
    Property ParentCaption() As Object
        Get
            ' Typed as Object, so the setter converts whatever is passed to text and the getter
            ' returns the label text boxed.
            ParentCaption = LabelCaption.Text
        End Get
        Set(ByVal Value As Object)
            LabelCaption.Text = Value
        End Set
    End Property
    Property PictureBoxMinVisible() As Object
        Get
            PictureBoxMinVisible = PictureBoxMin.Visible
        End Get
        Set(ByVal Value As Object)
            ' Value is converted to Boolean at run time, so a value that cannot convert throws;
            ' strings such as "True" are accepted.
            PictureBoxMin.Visible = Value
        End Set
    End Property
    Property PictureBoxMaxVisible() As Object
        Get
            PictureBoxMaxVisible = PictureBoxMax.Visible
        End Get
        Set(ByVal Value As Object)
            ' Changing this changes which state the form takes itself to be in, because the
            ' double-click handler reads PictureBoxMax.Visible to choose between restore and
            ' expand.
            PictureBoxMax.Visible = Value
        End Set
    End Property
    Property PictureBoxMdiVisible() As Object
        Get
            PictureBoxMdiVisible = PictureBoxMdi.Visible
        End Get
        Set(ByVal Value As Object)
            PictureBoxMdi.Visible = Value
        End Set
    End Property
#End Region
End Class
