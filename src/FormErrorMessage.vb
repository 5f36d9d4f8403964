''' <summary>
''' Error message: FormWarning with the error icon.
''' </summary>
Public Class FormErrorMessage
    Inherits FormWarning

    Public Property ErrorMessage() As String
        Get
            Return WarningMessage
        End Get
        Set(ByVal value As String)
            WarningMessage = value
        End Set
    End Property

    Private Sub FormErrorMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PictureBoxIcon.Image = SystemIcons.Error.ToBitmap
    End Sub
End Class
