' Shows the transfer warning dialog, with a checkbox that writes its inverse back to
' ShowEvTransWarning when the form closes.
Partial Public Class FormEvWarning

    Private Sub FormEvWarning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetLanguage()
        PictureBoxIcon.Image = SystemIcons.Warning.ToBitmap
        CheckBoxDontShow.Checked = Not ShowEvTransWarning
        ' Focusing OK lets Enter dismiss the dialog straight away.
        Me.ActiveControl = ButtonOk
    End Sub


    Private Sub FormEvWarning_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Saved on every close path, including the title-bar close, not only on OK.
        ShowEvTransWarning = Not CheckBoxDontShow.Checked
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Me.Close()
        DialogResult = DialogResult.OK
    End Sub

    Public Sub SetLanguage()
        Me.Text = ClsLanguage.FormWarning
        Me.LabelMsg.Text = ClsLanguage.EvTransWarningMessage
        Me.CheckBoxDontShow.Text = ClsLanguage.EvTransWarningShowSetting
        Me.ButtonOk.Text = ClsLanguage.ButtonOk

        Me.Font = ClsLanguage.Font9
        Me.LabelMsg.Font = ClsLanguage.Font10
        Me.CheckBoxDontShow.Font = ClsLanguage.Font10

        Me.ButtonOk.Font = ClsLanguage.Font9Bold
    End Sub
End Class
