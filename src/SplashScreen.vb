''' <summary>
''' Splash window shown while the program starts (placeholder art).
''' </summary>
Public NotInheritable Class SplashScreen

    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LabelTitle.Text = My.Application.Info.Title
        LabelVersion.Text = My.Application.Info.Version.ToString()
    End Sub

End Class
