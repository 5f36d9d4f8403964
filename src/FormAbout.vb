''' <summary>
''' Help > Version: FormInformation showing the program's version.
''' </summary>
Public Class FormAbout
    Inherits FormInformation

    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ClsLanguage.FormAbout
        LabelMsg.Text = My.Application.Info.Title & vbCrLf & ClsLanguage.LabelVersion & " " & My.Application.Info.Version.ToString()
    End Sub
End Class
