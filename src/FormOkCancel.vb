''' <summary>
''' OK/Cancel question: FormYesNoCancel whose Yes answers OK and whose No button is hidden.
''' </summary>
Public Class FormOkCancel
    Inherits FormYesNoCancel

    Private Sub FormOkCancel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonNo.Visible = False
        ButtonYes.Text = ClsLanguage.ButtonOk
    End Sub

    ' Runs after the base handler, so OK replaces the Yes it set.
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYes.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
