''' <summary>
''' Gathers the emergency broadcast settings: six input entries, one switch record, nine VE records
''' of eight inputs each, and a chime value. The constructor builds every nested object, so in-range
''' indexed reads return an instance. Out-of-range reads return Nothing and out-of-range writes are
''' ignored. The two read-only counts give callers loop limits derived from the array sizes.
''' </summary>
<Serializable()> Public Class ClassEmergency

#Region "変数"

    ''' <summary>INPUT (ZONE-6)</summary>
    Private m_Input(5) As ClassInputData
    ''' <summary>SW</summary>
    Private m_Sw As ClassEmgSwData
    ''' <summary>VE動作 (ZONE-9)</summary>
    Private m_Ve(8) As ClassEmgVeOpeData
    ''' <summary>チャイム鳴動</summary>
    Private m_TalkChime As Integer

#End Region

    Public Sub New()

        ' The literal bound 5 matches the declaration m_Input(5). If that declaration changes,
        ' this loop must change with it, unlike the LBound/UBound loop below.
        For i As Integer = 0 To 5
            m_Input(i) = New ClassInputData
        Next

        m_Sw = New ClassEmgSwData

        For i As Integer = LBound(m_Ve) To UBound(m_Ve)
            m_Ve(i) = New ClassEmgVeOpeData
        Next

    End Sub

#Region "プロパティー"

    ''' <summary>INPUT (ZONE-6)</summary>
    Default Public Property Input(ByVal idx As Integer) As ClassInputData
        Get
            If idx >= LBound(m_Input) And idx <= UBound(m_Input) Then
                Return Me.m_Input(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassInputData)
            If idx >= LBound(m_Input) And idx <= UBound(m_Input) Then
                Me.m_Input(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>SW</summary>
    Public Property Sw() As ClassEmgSwData
        Get
            Return Me.m_Sw
        End Get
        Set(ByVal Value As ClassEmgSwData)
            Me.m_Sw = Value
        End Set
    End Property

    ''' <summary>VE動作 (ZONE-9)</summary>
    Public Property Ve(ByVal idx As Integer) As ClassEmgVeOpeData
        Get
            If idx >= LBound(m_Ve) And idx <= UBound(m_Ve) Then
                Return Me.m_Ve(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassEmgVeOpeData)
            If idx >= LBound(m_Ve) And idx <= UBound(m_Ve) Then
                Me.m_Ve(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>チャイム鳴動</summary>
    Public Property TalkChime() As Integer
        Get
            Return Me.m_TalkChime
        End Get
        Set(ByVal Value As Integer)
            Me.m_TalkChime = Value
        End Set
    End Property

    ''' <summary>Entries of Input (6)</summary>
    Public ReadOnly Property MAX_EVAC_INDEX() As Integer
        Get
            Return m_Input.Length
        End Get
    End Property

    ''' <summary>Units: the VA (0) and the VE entries of Ve, VE n being n (enumVAVE.MAX = 10)</summary>
    Public ReadOnly Property MAX_EMG_INDEX() As Integer
        Get
            ' m_Ve has 9 entries (indexes 0 to 8), so this returns 10. That is a unit count, not
            ' an upper bound for the Ve indexer, which returns Nothing from index 9 upward.
            Return m_Ve.Length + 1
        End Get
    End Property

#End Region

End Class
