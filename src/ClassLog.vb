''' <summary>
''' Serializable holder for one integer setting, the log ON/OFF flag, read and written through
''' LogOnOff.
''' </summary>
<Serializable()> Public Class ClassLog
    Private m_LogOnOff As Integer                           'ログ　ON/OFF

    Public Property LogOnOff() As Integer
        Get
            LogOnOff = m_LogOnOff
        End Get
        Set(ByVal Value As Integer)
            m_LogOnOff = Value
        End Set
    End Property
End Class
