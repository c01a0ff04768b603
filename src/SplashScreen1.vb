Public Class SplashScreen1

    ''' <summary>
    ''' The application model shows this form at start and closes it once Form1 has loaded.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplicationTitle.Text = My.Application.Info.Title
        Version.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

End Class
