''' <summary>
''' Yes/No question: FormYesNoCancel without its Cancel button.
''' </summary>
Public Class FormQuestion
    Inherits FormYesNoCancel

    Private Sub FormQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonCancel.Visible = False
    End Sub
End Class
