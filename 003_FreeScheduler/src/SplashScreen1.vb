''' <summary>
''' Start-up screen that My.Application shows while frmMain loads the data file. The first view to
''' be shown (frmDaily, frmWeekly or frmMonthly) closes it in its Shown handler.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The title comes from the assembly, falling back to the file name when none is set.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
    End Sub

End Class
