''' <summary>
''' Serializable container of ten Sw entries, indices 0 to 9, all created in the constructor. The
''' default indexed property returns Nothing for any other index and ignores writes to it.
''' </summary>
<Serializable()> Public Class ClassRm210
    Public Sub New()
        Dim idx As Integer
        For idx = LBound(m_Sw) To UBound(m_Sw)
            m_Sw(idx) = New ClassSwData
        Next

    End Sub
    Private m_Sw(9) As ClassSwData      'SW1～SW10

    Default Public Property Sw(ByVal idx As Integer) As ClassSwData
        Get
            If idx >= LBound(m_Sw) And idx <= UBound(m_Sw) Then
                Sw = m_Sw(idx)
            Else
                Sw = Nothing
            End If
        End Get
        Set(ByVal Value As ClassSwData)
            If idx >= LBound(m_Sw) And idx <= UBound(m_Sw) Then
                m_Sw(idx) = Value
            End If
        End Set
    End Property
End Class
