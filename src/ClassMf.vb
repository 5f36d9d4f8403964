''' <summary>
''' Serializable container holding four Sw entries and three Rm320 entries, all created in the
''' constructor, plus a separately stored count. The indexed properties return Nothing for an index
''' outside the array and silently ignore writes there.
''' </summary>
<Serializable()> Public Class ClassMf
    Public Sub New()
        Dim idx As Integer
        For idx = LBound(m_Sw) To UBound(m_Sw)
            m_Sw(idx) = New ClassSwData
        Next
        For idx = LBound(m_Rm320) To UBound(m_Rm320)
            m_Rm320(idx) = New ClassRm320
        Next

    End Sub

    ''' <summary>
    ''' Rm320Number is stored as given; it is neither limited to the three slots of m_Rm320 nor used
    ''' to size that array.
    ''' </summary>
    Private m_Rm320Number As Integer                            'RM-320の台数
    Private m_Sw(3) As ClassSwData                          'SW-1～SW-4
    Private m_Rm320(2) As ClassRm320                        'RM-320

    Public Property Rm320Number As Integer
        Get
            Rm320Number = m_Rm320Number
        End Get
        Set(ByVal Value As Integer)
            m_Rm320Number = Value
        End Set
    End Property
    ''' <summary>
    ''' Default property, so mf(2) means mf.Sw(2); valid indices are 0 to 3, and mf(4) yields
    ''' Nothing instead of raising an error.
    ''' </summary>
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
    ''' <summary>
    ''' Valid indices are 0 to 2, whatever value Rm320Number holds.
    ''' </summary>
    Public Property Rm320(ByVal idx As Integer) As ClassRm320
        Get
            If idx >= LBound(m_Rm320) And idx <= UBound(m_Rm320) Then
                Rm320 = m_Rm320(idx)
            Else
                Rm320 = Nothing
            End If
        End Get
        Set(ByVal Value As ClassRm320)
            If idx >= LBound(m_Rm320) And idx <= UBound(m_Rm320) Then
                m_Rm320(idx) = Value
            End If
        End Set
    End Property
End Class
