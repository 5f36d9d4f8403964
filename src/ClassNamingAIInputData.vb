''' <summary>
''' Serializable naming entry for one input: a name that starts as an empty string and an integer
''' tone setting that starts at zero, both stored without checks.
''' </summary>
<Serializable()> Public Class ClassNamingAIInputData

    Private m_Name As String = ""           '入力端名称
    Private m_PreAnnounceTone As Integer = 0 '事前通告チャイム

    Public Property Name() As String
        Get
            Name = m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property
    Public Property PreAnnounceTone() As Integer
        Get
            PreAnnounceTone = m_PreAnnounceTone
        End Get
        Set(ByVal Value As Integer)
            m_PreAnnounceTone = Value
        End Set
    End Property
End Class
