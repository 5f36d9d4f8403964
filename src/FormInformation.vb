' A small message dialog that shows the InformationMessage text next to the system Information
' icon and closes on OK. The message is copied into the label only when the form loads, so callers
' must set InformationMessage before showing the form.
Imports System.Windows.Forms

Public Class FormInformation


  Public Sub New()

    ' この呼び出しは、Windows フォーム デザイナで必要です。
    InitializeComponent()

    ' InitializeComponent() 呼び出しの後で初期化を追加します。
    ModuleCommon.InitFormControls(Me)

  End Sub

    Private Sub FormInformation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetLanguage()
        ' The system Information icon is drawn into a 32 by 32 bitmap so the PictureBox can
        ' display it as an image. The Graphics object is disposed right after drawing, but the
        ' bitmap stays in use by PictureBoxIcon.
        Dim bmp As New System.Drawing.Bitmap(32,32)
        Dim g As Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
        g.DrawIcon(System.Drawing.SystemIcons.Information, 0, 0)
        g.Dispose()

        PictureBoxIcon.Image = bmp
        LabelMsg.Text = InformationMessage
    End Sub

    Public Property InformationMessage As String
    Get
      Return m_InformationMessage
    End Get
    Set(ByVal value As String)
      m_InformationMessage = value
    End Set
  End Property
  Private m_InformationMessage As String

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Close()
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub


  Public Sub SetLanguage()
        Me.Text = ClsLanguage.FormInformation
        ButtonOk.Text = ClsLanguage.ButtonOk

        Me.Font = ClsLanguage.Font9
        LabelMsg.Font = ClsLanguage.Font10
        ButtonOk.Font = ClsLanguage.Font9Bold
    End Sub

End Class
