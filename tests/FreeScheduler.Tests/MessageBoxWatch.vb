''' <summary>
''' Answers the program's message boxes while a test drives it, in whatever message loop they come
''' up: 예 to a question, OK to any other. It keeps each box's text, so that an error box makes the
''' test fail instead of waiting for a hand that never comes.
''' </summary>
Friend Class MessageBoxWatch
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly m_timer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler m_timer.Tick, AddressOf Look
        m_timer.Start()
    End Sub

    Private Sub Look(ByVal sender As Object, ByVal e As EventArgs)
        For Each m As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If m.GetType().Name.Contains("MessageBox") Then
                ' Mono's message box keeps its text in this field.
                Dim f = m.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(If(f Is Nothing, m.Text, CStr(f.GetValue(m))))
                Dim yes As Button = m.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                If yes IsNot Nothing Then yes.PerformClick() Else m.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_timer.Dispose()
    End Sub

End Class
