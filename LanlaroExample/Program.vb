Imports Lanlaro.Windows.Forms

' Opens each form type of Lanlaro.Windows.Forms from one button; a form's name as the first
' argument opens that form alone.
Module Program

    Sub Main(ByVal args() As String)
        Application.EnableVisualStyles()
        ' A name on the command line runs that form as the main window, so closing it ends the
        ' program.
        If args.Length > 0 Then
            Application.Run(Make(args(0)))
            Return
        End If
        ' The height fits seven buttons 34 pixels apart; the last starts at 10 + 6 * 34 = 214.
        Dim launcher As New Form With {.Text = "Lanlaro.Windows.Forms", .Size = New Size(240, 300)}
        Dim names() As String = {"SkinForm", "SingleForm", "MultiForm", "PopupForm", "LoginForm", "SkinPanel", "SkinSingleForm"}
        For i As Integer = 0 To names.Length - 1
            Dim b As New Button With {.Text = names(i), .Tag = names(i), .Location = New Point(20, 10 + i * 34), .Size = New Size(180, 28)}
            ' Each click makes a new form from the button's Tag; s is an Object, so Tag reaches
            ' Make by late binding.
            AddHandler b.Click, Sub(s, e) Make(s.Tag).Show()
            launcher.Controls.Add(b)
        Next
        Application.Run(launcher)
    End Sub

    Function Make(ByVal name As String) As Form
        Select Case name
            Case "SkinForm" : Return New SkinForm With {.ParentCaption = name}
            Case "SingleForm" : Return New SingleForm With {.ParentCaption = name}
            Case "MultiForm" : Return New MultiForm With {.ParentCaption = name}
            Case "PopupForm" : Return New PopupForm With {.ParentCaption = name}
            Case "LoginForm" : Return New LoginForm With {.ParentCaption = name}
            Case "SkinSingleForm" : Return New SkinSingleForm With {.ParentCaption = name}
            ' SkinPanel and any unknown name both land here, giving a plain form with a docked
            ' SkinPanel.
            Case Else
                Dim f As New Form With {.Text = "SkinPanel", .Size = New Size(320, 240)}
                f.Controls.Add(New SkinPanel With {.Dock = DockStyle.Fill})
                Return f
        End Select
    End Function

End Module
