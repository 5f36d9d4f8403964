''' <summary>
''' A warning dialog. The caller sets WarningMessage before showing it. On Load the form applies
''' ClsLanguage texts and fonts, shows the system warning icon and displays the message.
''' </summary>
Public Class FormWarning 

#Region " Fields "
    Private m_WarningMessage As String
#End Region
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Call ModuleCommon.InitFormControls(Me)
    End Sub
    Private Sub FormWarning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetLanguage()
        Me.PictureBoxIcon.Image = SystemIcons.Warning.ToBitmap
        ' The label is filled only here, so WarningMessage must be set before the form loads.
        ' Later changes to the property are not shown.
        LabelMsg.Text = WarningMessage
    End Sub
#Region " Properties "
    Public Property WarningMessage() As String
        Get
            Return Me.m_WarningMessage
        End Get
        Set(ByVal value As String)
            Me.m_WarningMessage = value
        End Set
    End Property
#End Region

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Sub SetLanguage()
        Me.Text = ClsLanguage.FormWarning
        ButtonOk.Text = ClsLanguage.ButtonOk
        Me.Font = ClsLanguage.Font9
        LabelMsg.Font = ClsLanguage.Font10
        ButtonOk.Font = ClsLanguage.Font9Bold 
    End Sub
End Class
