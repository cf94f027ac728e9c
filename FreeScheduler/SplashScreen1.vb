''' <summary>
''' Start-up screen that My.Application shows while frmMain loads the data file. The first view to
''' be shown (frmDaily, frmWeekly or frmMonthly) closes it in its Shown handler.
''' </summary>
Public NotInheritable Class SplashScreen1

End Class
