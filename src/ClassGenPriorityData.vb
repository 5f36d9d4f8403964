''' <summary>
''' Stores the normal-broadcast priority settings: a control value, sixteen priority levels and nine
''' local input priorities. The constructor sets every priority entry to 1, while Control stays 0.
''' Priority is the default property. Both indexed properties return 0 for an index outside their
''' array and ignore writes there, so a read of 0 can mean either an out-of-range index or a stored
''' 0.
''' </summary>
<Serializable()> Public Class ClassGenPriorityData

#Region "変数"

    ''' <summary>優先制御</summary>
    Private m_Control As Integer = 0
    ''' <summary>優先順位 (0～15)</summary>
    Private m_Priority(15) As Integer
    ''' <summary>発呼優先順位</summary>
    Private m_LocalInputPriority(8) As Integer

#End Region

#Region "プロパティー"

    Public Sub New()
        Dim i As Integer
        ' The literal bounds 15 and 8 match the declarations m_Priority(15) and
        ' m_LocalInputPriority(8), which give 16 and 9 entries. Resizing either array means
        ' changing these loops too.
        For i = 0 To 15
            m_Priority(i) = 1
        Next
        For i = 0 To 8
            m_LocalInputPriority(i) = 1
        Next
    End Sub

    ''' <summary>優先制御</summary>
    Public Property Control() As Integer
        Get
            Return Me.m_Control
        End Get
        Set(ByVal Value As Integer)
            Me.m_Control = Value
        End Set
    End Property

    ''' <summary>優先順位 (0～15)</summary>
    Default Public Property Priority(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_Priority) And idx <= UBound(m_Priority) Then
                Return Me.m_Priority(idx)
            Else
                Return 0
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_Priority) And idx <= UBound(m_Priority) Then
                Me.m_Priority(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>発呼優先順位</summary>
    Public Property LocalInputPriority(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_LocalInputPriority) And idx <= UBound(m_LocalInputPriority) Then
                Return Me.m_LocalInputPriority(idx)
            Else
                Return 0
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_LocalInputPriority) And idx <= UBound(m_LocalInputPriority) Then
                Me.m_LocalInputPriority(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>Entries of Priority (16)</summary>
    Public ReadOnly Property MAX_PRIORITY_COUNT() As Integer
        Get
            ' Returns 16, which suits a loop over Priority from 0 to MAX_PRIORITY_COUNT - 1. It
            ' does not apply to LocalInputPriority, which has 9 entries.
            Return m_Priority.Length
        End Get
    End Property

#End Region

End Class
