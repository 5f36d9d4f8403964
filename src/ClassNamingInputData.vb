''' <summary>
''' Serializable naming entry holding a single name, which starts as an empty string rather than
''' Nothing.
''' </summary>
<Serializable()> Public Class ClassNamingInputData

    Private m_Name As String = ""                   '名称

    Public Property Name() As String
        Get
            Name = m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property
End Class
