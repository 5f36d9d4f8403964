''' <summary>
''' Network Setting: the main unit's IP address and its HTTP and FTP port numbers, kept in
''' SetData.Network. SetData must be assigned before showing. OK checks the entries and stores
''' them; a bad entry is refused with its warning and the dialog stays open.
''' </summary>
Public Class FormNetwork

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call ModuleCommon.InitFormControls(Me)

    End Sub

    ''' <summary>
    ''' Unset values show the defaults. The address is shown without the padding spaces that
    ''' DEFAULT_IP carries.
    ''' </summary>
    Private Sub FormNetwork_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetLanguage()

        Dim net As ClassNetwork = m_SetData.Network
        TextBoxIp.Text = If(String.IsNullOrEmpty(net.Ip), DEFAULT_IP, net.Ip).Replace(" ", "")
        TextBoxPortHttp.Text = If(String.IsNullOrEmpty(net.PortHttp), DEFAULT_PORT_HTTP, net.PortHttp)
        TextBoxPortFtp.Text = If(String.IsNullOrEmpty(net.PortFtp), DEFAULT_PORT_FTP, net.PortFtp)
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Dim ip As String = GetIp(TextBoxIp.Text)
        Dim portHttp As String = GetPort(TextBoxPortHttp.Text)
        Dim portFtp As String = GetPort(TextBoxPortFtp.Text)

        If ip Is Nothing Then
            ShowWarning(ClsLanguage.ErrorMessageIp, Me)
            TextBoxIp.Focus()
            TextBoxIp.SelectAll()
            Return
        End If
        If portHttp Is Nothing OrElse portFtp Is Nothing Then
            ShowWarning(ClsLanguage.ErrorMessagePort, Me)
            Dim bad As TextBox = If(portHttp Is Nothing, TextBoxPortHttp, TextBoxPortFtp)
            bad.Focus()
            bad.SelectAll()
            Return
        End If

        Logger.Debug(ip & " " & portHttp & " " & portFtp)
        m_SetData.Network.Ip = ip
        m_SetData.Network.PortHttp = portHttp
        m_SetData.Network.PortFtp = portFtp
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Four numbers 0 to 255 (one to three digits each) joined by dots; spaces are ignored.
    ''' Returns the address without spaces or leading zeros, e.g. "192.168. 14.  1" gives
    ''' "192.168.14.1", or Nothing when the text is not such an address.
    ''' </summary>
    Private Function GetIp(ByVal text As String) As String
        Dim parts As String() = text.Replace(" ", "").Split("."c)
        If parts.Length <> 4 Then
            Return Nothing
        End If
        For i As Integer = 0 To parts.Length - 1
            If Not IsDigits(parts(i), 3) OrElse CInt(parts(i)) > 255 Then
                Return Nothing
            End If
            parts(i) = CInt(parts(i)).ToString()
        Next
        Return String.Join(".", parts)
    End Function

    ''' <summary>
    ''' A port number 1 to 65535 as text without spaces or leading zeros, or Nothing.
    ''' </summary>
    Private Function GetPort(ByVal text As String) As String
        Dim port As String = text.Trim()
        If Not IsDigits(port, 5) OrElse CInt(port) < 1 OrElse CInt(port) > 65535 Then
            Return Nothing
        End If
        Return CInt(port).ToString()
    End Function

    Private Function IsDigits(ByVal text As String, ByVal maxLength As Integer) As Boolean
        If text.Length = 0 OrElse text.Length > maxLength Then
            Return False
        End If
        For Each c As Char In text
            If c < "0"c OrElse c > "9"c Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Sub SetLanguage()
        Me.Text = ClsLanguage.FormNetwork
        LabelIp.Text = ClsLanguage.LabelIp
        LabelPort.Text = ClsLanguage.LabelPort
        ButtonOk.Text = ClsLanguage.ButtonOk
        ButtonCancel.Text = ClsLanguage.ButtonCancel
        Me.Font = ClsLanguage.Font9
        LabelIp.Font = ClsLanguage.Font10
        LabelPort.Font = ClsLanguage.Font10
        ButtonOk.Font = ClsLanguage.Font9Bold
        ButtonCancel.Font = ClsLanguage.Font9Bold
    End Sub

    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
        End Set
    End Property

    Private m_SetData As ClassSetData
End Class
