''' <summary>
''' A Yes/No/Cancel question dialog. The caller sets QuestionMessage before showing it. On Load the
''' form applies ClsLanguage texts and fonts, draws the system question icon and fills the label.
''' Each button records its answer as the DialogResult.
''' </summary>
Public Class FormYesNoCancel

#Region " Fields "
    Private m_QuestionMessage As String
#End Region
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Call ModuleCommon.InitFormControls(Me)
    End Sub
    'Remove Close button from Form
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' CS_NOCLOSE is the Win32 class style that disables the title-bar close button and the
            ' Close item on the window menu.
            Const CS_NOCLOSE As Integer = &H200
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR-ing keeps the class styles the base form already set.
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property

    Private Sub FormYesNoCancel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetLanguage()
        ' SystemIcons gives an Icon, but PictureBox.Image needs an Image, so the icon is drawn
        ' into a 32x32 bitmap. The Graphics is disposed once drawing is done.
        Dim WarningIcon As Bitmap = New Bitmap(32, 32)
        Dim g As Graphics = Graphics.FromImage(WarningIcon)
        g.DrawIcon(SystemIcons.Question, 0, 0)
        g.Dispose()
        PictureBoxIcon.Image = WarningIcon
        ' As with the icon, the message is read only at load time.
        LabelMsg.Text = QuestionMessage
        ActiveControl = Me.ButtonYes
    End Sub

#Region " Properties "
    Public Property QuestionMessage() As String
        Get
            Return Me.m_QuestionMessage
        End Get
        Set(ByVal value As String)
            Me.m_QuestionMessage = value
        End Set
    End Property
#End Region

    Private Sub ButtonYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonYes.Click
        ' On a form shown with ShowDialog, setting DialogResult closes the form and returns this
        ' value to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub ButtonNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNo.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Public Sub SetLanguage()
        Me.Text = ClsLanguage.FormQuestion
        ButtonYes.Text = ClsLanguage.ButtonYes
        ButtonNo.Text = ClsLanguage.ButtonNo
        ButtonCancel.Text = ClsLanguage.ButtonCancel
        Me.Font = ClsLanguage.Font9
        LabelMsg.Font = ClsLanguage.Font10
        ButtonYes.Font = ClsLanguage.Font9Bold
        ButtonNo.Font = ClsLanguage.Font9Bold
        ButtonCancel.Font = ClsLanguage.Font9Bold
    End Sub

End Class
