Imports System.Drawing.Drawing2D

''' <summary>
''' A label that paints its background as a gradient from GradientColorOne to GradientColorTwo in
''' the direction GradientMode. clsLabelArray makes it for the week and month day headers.
''' </summary>
Public Class clsGradationLabel
    Inherits Label

    ''' <summary>
    ''' Until these are set, the background fades vertically from white at the top to light grey at
    ''' the bottom.
    ''' </summary>
    Private m_GradientMode As LinearGradientMode = LinearGradientMode.Vertical
    Private m_GradientColorOne As Color = Color.White
    Private m_GradientColorTwo As Color = Color.LightGray

    Public Property GradientMode() As LinearGradientMode
        Get
            Return m_GradientMode
        End Get
        Set(ByVal value As LinearGradientMode)
            m_GradientMode = value
            ' Invalidate queues a repaint so the new value shows at once; the other two setters do
            ' the same.
            Me.Invalidate()
        End Set
    End Property

    Public Property GradientColorOne() As Color
        Get
            Return m_GradientColorOne
        End Get
        Set(ByVal value As Color)
            m_GradientColorOne = value
            Me.Invalidate()
        End Set
    End Property

    Public Property GradientColorTwo() As Color
        Get
            Return m_GradientColorTwo
        End Get
        Set(ByVal value As Color)
            m_GradientColorTwo = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
        ' LinearGradientBrush throws on a rectangle with zero width or height, so a collapsed
        ' label paints its plain BackColor instead.
        If Me.ClientRectangle.Width <= 0 OrElse Me.ClientRectangle.Height <= 0 Then
            MyBase.OnPaintBackground(pevent)
            Exit Sub
        End If
        ' The brush spans exactly the client area, so GradientColorOne lands on one edge and
        ' GradientColorTwo on the opposite edge; the base BackColor paint is skipped on this path.
        Using br As New LinearGradientBrush(Me.ClientRectangle, m_GradientColorOne, m_GradientColorTwo, m_GradientMode)
            pevent.Graphics.FillRectangle(br, Me.ClientRectangle)
        End Using
    End Sub
End Class
