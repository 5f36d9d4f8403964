''' <summary>
''' A modeless progress window with a message, a progress bar and a Cancel button, shown over an
''' owner form while ClassHttpFtp talks to the main unit. The transfer runs on the UI thread, so
''' reading Canceled lets the window handle its pending clicks, and every change is painted at
''' once. The owner is disabled while the window is shown, so nothing else starts meanwhile.
''' </summary>
Public Class ClassProgressDialog
    Private m_Form As Form
    Private m_LabelMsg As Label
    Private m_ProgressBar As ProgressBar
    Private m_ButtonCancel As Button
    Private m_Owner As Form = Nothing
    Private m_Canceled As Boolean = False
    Private m_Closing As Boolean = False

    Public Sub New()
        m_LabelMsg = New Label
        m_LabelMsg.AutoEllipsis = True
        m_LabelMsg.BackColor = Color.Transparent
        m_LabelMsg.ForeColor = Color.White
        m_LabelMsg.Font = ClsLanguage.Font10
        m_LabelMsg.Location = New Point(16, 16)
        m_LabelMsg.Size = New Size(340, 36)
        m_LabelMsg.Text = ClsLanguage.MessageProgressBar

        m_ProgressBar = New ProgressBar
        m_ProgressBar.Location = New Point(16, 58)
        m_ProgressBar.Size = New Size(340, 18)

        m_ButtonCancel = New Button
        m_ButtonCancel.AutoEllipsis = True
        m_ButtonCancel.BackgroundImage = My.Resources.Resources.button_ok
        m_ButtonCancel.Cursor = Cursors.Hand
        m_ButtonCancel.FlatAppearance.BorderSize = 0
        m_ButtonCancel.FlatStyle = FlatStyle.Flat
        m_ButtonCancel.Font = ClsLanguage.Font9Bold
        m_ButtonCancel.ForeColor = Color.White
        m_ButtonCancel.Location = New Point(131, 88)
        m_ButtonCancel.Size = New Size(112, 25)
        m_ButtonCancel.Text = ClsLanguage.ButtonCancel
        AddHandler m_ButtonCancel.Click, AddressOf ButtonCancel_Click

        m_Form = New Form
        m_Form.AutoScaleMode = AutoScaleMode.None
        m_Form.BackColor = Color.FromArgb(51, 51, 51)
        m_Form.BackgroundImage = My.Resources.Resources.back
        m_Form.Font = ClsLanguage.Font9
        m_Form.FormBorderStyle = FormBorderStyle.FixedSingle
        m_Form.ClientSize = New Size(374, 124)
        m_Form.ShowIcon = False
        m_Form.ShowInTaskbar = False
        m_Form.StartPosition = FormStartPosition.CenterScreen
        m_Form.Text = ClsLanguage.FormProgress
        m_Form.Controls.Add(m_LabelMsg)
        m_Form.Controls.Add(m_ProgressBar)
        m_Form.Controls.Add(m_ButtonCancel)
        AddHandler m_Form.FormClosing, AddressOf Form_FormClosing
        Call ModuleCommon.InitFormControls(m_Form)
    End Sub

    Public Property Title() As String
        Get
            Return m_Form.Text
        End Get
        Set(ByVal value As String)
            m_Form.Text = value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return m_LabelMsg.Text
        End Get
        Set(ByVal value As String)
            m_LabelMsg.Text = value
            m_LabelMsg.Refresh()
        End Set
    End Property

    Public Property Minimum() As Integer
        Get
            Return m_ProgressBar.Minimum
        End Get
        Set(ByVal value As Integer)
            m_ProgressBar.Minimum = value
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return m_ProgressBar.Maximum
        End Get
        Set(ByVal value As Integer)
            m_ProgressBar.Maximum = value
        End Set
    End Property

    ''' <summary>
    ''' The callers count 1024-byte records and can run one past Maximum when a read returns
    ''' less than a full record, so the value is kept within the bar's range.
    ''' </summary>
    Public Property Value() As Integer
        Get
            Return m_ProgressBar.Value
        End Get
        Set(ByVal value As Integer)
            m_ProgressBar.Value = Math.Max(m_ProgressBar.Minimum, Math.Min(m_ProgressBar.Maximum, value))
            m_ProgressBar.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' True once Cancel has been clicked. Reading it first handles the clicks waiting for the
    ''' window.
    ''' </summary>
    Public ReadOnly Property Canceled() As Boolean
        Get
            Application.DoEvents()
            Return m_Canceled
        End Get
    End Property

    Public Sub Show(ByVal owner As IWin32Window)
        m_Owner = TryCast(owner, Form)
        If m_Owner IsNot Nothing Then
            m_Owner.Enabled = False
        End If
        m_Form.Show(owner)
        ' Opened from a menu item's Click, the window gets no clicks on Mono: the menu keeps the
        ' pointer grabbed until the handler returns. Taking and releasing the capture ends that
        ' grab, so Cancel can be clicked.
        m_Form.Capture = True
        m_Form.Capture = False
        m_Form.Refresh()
    End Sub

    Public Sub Close()
        m_Closing = True
        If m_Owner IsNot Nothing Then
            m_Owner.Enabled = True
            m_Owner = Nothing
        End If
        If Not m_Form.IsDisposed Then
            m_Form.Close()
            m_Form.Dispose()
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        m_Canceled = True
        m_ButtonCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' The window's close box works as Cancel; only Close closes the window.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If Not m_Closing AndAlso e.CloseReason = CloseReason.UserClosing Then
            m_Canceled = True
            m_ButtonCancel.Enabled = False
            e.Cancel = True
        End If
    End Sub
End Class
