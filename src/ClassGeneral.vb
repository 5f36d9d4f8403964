''' <summary>
''' Gathers the normal-broadcast settings: eight inputs, six ZONE switches, nine VE unit records and
''' one priority record. Each VE record is a ClassGenVeOpeData that itself holds eight inputs and
''' six ZONE switches. The constructor therefore creates 8 + 6 + 9 × (8 + 6) + 1 = 141 setting
''' objects in total. Indexed reads outside bounds give Nothing, writes there are ignored, and Input
''' is the default property.
''' </summary>
<Serializable()> Public Class ClassGeneral

#Region "変数"

    ''' <summary>INPUT (ZONE-8)</summary>
    Private m_Input(7) As ClassInputData
    ''' <summary>ZONEスイッチ (ZONE-6)</summary>
    Private m_ZoneSw(5) As ClassZoneSwData
    ''' <summary>VE動作 (ZONE-9)</summary>
    Private m_Ve(8) As ClassGenVeOpeData
    ''' <summary>優先順位</summary>
    Private m_Priority As ClassGenPriorityData

#End Region

    ''' <summary>
    ''' Because everything is built here, a new instance can be read through any in-range index
    ''' without null checks. Each loop follows its array's LBound and UBound.
    ''' </summary>
    Public Sub New()

        For i As Integer = LBound(m_Input) To UBound(m_Input)
            m_Input(i) = New ClassInputData
        Next

        For i As Integer = LBound(m_ZoneSw) To UBound(m_ZoneSw)
            m_ZoneSw(i) = New ClassZoneSwData
        Next

        For i As Integer = LBound(m_Ve) To UBound(m_Ve)
            m_Ve(i) = New ClassGenVeOpeData
        Next

        m_Priority = New ClassGenPriorityData

    End Sub

#Region "プロパティー"

    ''' <summary>INPUT (ZONE-8)</summary>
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

    ''' <summary>ZONEスイッチ (ZONE-6)</summary>
    Public Property ZoneSw(ByVal idx As Integer) As ClassZoneSwData
        Get
            If idx >= LBound(m_ZoneSw) And idx <= UBound(m_ZoneSw) Then
                Return Me.m_ZoneSw(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassZoneSwData)
            If idx >= LBound(m_ZoneSw) And idx <= UBound(m_ZoneSw) Then
                Me.m_ZoneSw(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>VE動作 (ZONE-9)</summary>
    Public Property Ve(ByVal idx As Integer) As ClassGenVeOpeData
        Get
            If idx >= LBound(m_Ve) And idx <= UBound(m_Ve) Then
                Return Me.m_Ve(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassGenVeOpeData)
            If idx >= LBound(m_Ve) And idx <= UBound(m_Ve) Then
                Me.m_Ve(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>優先順位</summary>
    Public Property Priority() As ClassGenPriorityData
        Get
            Return Me.m_Priority
        End Get
        Set(ByVal Value As ClassGenPriorityData)
            ' Any object or Nothing is accepted. After Nothing is stored, a caller reaching
            ' Priority.Control or Priority(i) gets a NullReferenceException.
            Me.m_Priority = Value
        End Set
    End Property

    ''' <summary>Entries of Input (8)</summary>
    Public ReadOnly Property MAX_GENERAL_INDEX() As Integer
        Get
            ' Returns 8, the length of m_Input. The ZoneSw and Ve arrays have their own sizes (6
            ' and 9), so this limit does not apply to them.
            Return m_Input.Length
        End Get
    End Property

#End Region

End Class
