''' <summary>
''' Serializable holder for one control value and five priority values, read and written through a
''' default indexed property that returns 0 for bad indexes and ignores writes to them.
''' </summary>
<Serializable()> Public Class ClassEmgPriorityData
    Private m_Control As Integer = 0
    ''' <summary>
    ''' The bound 4 gives five elements, indexes 0 through 4.
    ''' </summary>
    Private m_Priority(4) As Integer

    Public Property Control() As Integer
        Get
            Return m_Control
        End Get
        Set(ByVal Value As Integer)
            m_Control = Value
        End Set
    End Property

    Default Public Property Priority(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_Priority) And idx <= UBound(m_Priority) Then
                Return m_Priority(idx)
            End If
            ' An index outside 0 to 4, such as 5 or -1, falls through to here and reads as 0
            ' instead of throwing.
            Return 0
        End Get
        Set(ByVal Value As Integer)
            ' Out-of-range writes are discarded silently.
            If idx >= LBound(m_Priority) And idx <= UBound(m_Priority) Then
                m_Priority(idx) = Value
            End If
        End Set
    End Property


End Class
