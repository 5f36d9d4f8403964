''' <summary>
''' Holds twenty ClassSwData entries, each created in the constructor, and exposes them through a
''' default indexed property where out-of-range reads return Nothing and out-of-range writes are
''' silently ignored.
''' </summary>
<Serializable()> Public Class ClassRm320
    Private m_Sw(19) As ClassSwData
    Sub New()
        For i As Int32 = LBound(m_Sw) To UBound(m_Sw)
            m_Sw(i) = New ClassSwData
        Next
    End Sub
    Default Public Property Sw(ByVal idx As Int32) As ClassSwData
        Get
            ' Valid indexes run 0 to 19, so idx 20 returns Nothing.
            If idx >= LBound(m_Sw) And idx <= UBound(m_Sw) Then
                Return m_Sw(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As ClassSwData)
            If idx >= LBound(m_Sw) And idx <= UBound(m_Sw) Then
                ' The value is not checked, so storing Nothing makes later reads at this valid
                ' index return Nothing.
                m_Sw(idx) = value
            End If
        End Set
    End Property
End Class
