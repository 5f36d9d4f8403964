''' <summary>
''' Serializable holder for network settings: an IP address and two port numbers, all kept as
''' strings. Nothing is parsed or validated here. The fields start as Nothing until set, so callers
''' must convert and check the text themselves.
''' </summary>
<Serializable()> Public Class ClassNetwork
    Private m_Ip As String                      'SSV-FIの固定IPアドレス
    Private m_PortHttp As String                'SSV-FIの固定Webサーバポート番号
    Private m_PortFtp As String                 'SSV-FIの固定FTPサーバポート番号

    Public Property Ip() As String                  'SSV-FIの固定IPアドレス
        Get
            Ip = m_Ip
        End Get
        Set(ByVal Value As String)
            m_Ip = Value
        End Set
    End Property
    Public Property PortHttp() As String                'SSV-FIの固定Webサーバポート番号
        Get
            PortHttp = m_PortHttp
        End Get
        Set(ByVal Value As String)
            m_PortHttp = Value
        End Set
    End Property
    Public Property PortFtp() As String                 'SSV-FIの固定FTPサーバポート番号
        Get
            PortFtp = m_PortFtp
        End Get
        Set(ByVal Value As String)
            m_PortFtp = Value
        End Set
    End Property
End Class
