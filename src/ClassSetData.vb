''' <summary>
''' Holds one complete settings set as a serializable object graph: a language index, configuration
''' and naming data, 90 zones, general and emergency data, 64 surveillance groups, two
''' surveillance-time entries, and the Ev, Log, Network and Att sections. Serializing it also
''' requires every referenced class to be serializable. The constructor creates every member, so a
''' fresh instance has no empty slots until a setter stores Nothing. Array members are reached
''' through indexed properties that check bounds, returning Nothing or ignoring the write when the
''' index is out of range. IsSurvValid asks ModuleCommon about each group index in turn.
''' </summary>
<Serializable()> _
Public Class ClassSetData
    Private m_SelectLanguageIdx As Integer
    Private m_Configuration As ClassConfigurationData
    Private m_Naming As ClassNamingData
    ''' <summary>
    ''' Zone indexes run 0 to 89, giving 90 entries.
    ''' </summary>
    Private m_Zone(89) As ClassZoneData
    Private m_General As ClassGeneral
    Private m_Emergency As ClassEmergency
    ''' <summary>
    ''' There are 64 groups, at indexes 0 to 63.
    ''' </summary>
    Private m_SurvGroup(63) As ClassSurvGroup
    Private m_SurvTime(1) As ClassSurvTime
    Private m_Ev As ClassEv
    Private m_Log As ClassLog
    Private m_Network As ClassNetwork
    Private m_Att As ClassAtt

    Public Sub New()
        m_Configuration = New ClassConfigurationData
        m_Naming = New ClassNamingData
        ' Each slot gets its own instance, so zones never share one object.
        For i As Integer = 0 To 89
            m_Zone(i) = New ClassZoneData
        Next
        m_General = New ClassGeneral
        m_Emergency = New ClassEmergency
        For i As Integer = 0 To 63
            ' The value i + 1 is passed, so index 0 gets 1 and index 63 gets 64, while the array
            ' itself stays zero-based.
            m_SurvGroup(i) = New ClassSurvGroup(i + 1)
        Next
        For i As Integer = 0 To 1
            m_SurvTime(i) = New ClassSurvTime
        Next
        m_Ev = New ClassEv
        m_Log = New ClassLog
        m_Network = New ClassNetwork
        m_Att = New ClassAtt
    End Sub

    ''' <summary>
    ''' The value is stored without any range check.
    ''' </summary>
    Public Property SelectLanguageIdx() As Integer
        Get
            Return m_SelectLanguageIdx
        End Get
        Set(ByVal value As Integer)
            m_SelectLanguageIdx = value
        End Set
    End Property

    Public Property Configuration() As ClassConfigurationData
        Get
            Return m_Configuration
        End Get
        Set(ByVal value As ClassConfigurationData)
            m_Configuration = value
        End Set
    End Property

    Public Property Naming() As ClassNamingData
        Get
            Return m_Naming
        End Get
        Set(ByVal value As ClassNamingData)
            m_Naming = value
        End Set
    End Property

    ''' <summary>
    ''' As the default property, data(5) reads zone index 5. An index such as 90 or -1 returns
    ''' Nothing, so callers must check the result before using it, and a write with such an index is
    ''' dropped silently.
    ''' </summary>
    Default Public Property Zone(ByVal idx As Integer) As ClassZoneData
        Get
            If idx >= LBound(m_Zone) And idx <= UBound(m_Zone) Then
                Return m_Zone(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal value As ClassZoneData)
            If idx >= LBound(m_Zone) And idx <= UBound(m_Zone) Then
                m_Zone(idx) = value
            End If
        End Set
    End Property

    Public Property General() As ClassGeneral
        Get
            Return m_General
        End Get
        Set(ByVal value As ClassGeneral)
            m_General = value
        End Set
    End Property

    Public Property Emergency() As ClassEmergency
        Get
            Return m_Emergency
        End Get
        Set(ByVal value As ClassEmergency)
            m_Emergency = value
        End Set
    End Property

    ''' <summary>
    ''' This uses the same guard as Zone, over indexes 0 to 63.
    ''' </summary>
    Public Property SurvGroup(ByVal idx As Integer) As ClassSurvGroup
        Get
            If idx >= LBound(m_SurvGroup) And idx <= UBound(m_SurvGroup) Then
                Return m_SurvGroup(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassSurvGroup)
            If idx >= LBound(m_SurvGroup) And idx <= UBound(m_SurvGroup) Then
                m_SurvGroup(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only indexes 0 and 1 are accepted.
    ''' </summary>
    Public Property SurvTime(ByVal idx As Integer) As ClassSurvTime
        Get
            If idx >= LBound(m_SurvTime) And idx <= UBound(m_SurvTime) Then
                Return m_SurvTime(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassSurvTime)
            If idx >= LBound(m_SurvTime) And idx <= UBound(m_SurvTime) Then
                m_SurvTime(idx) = Value
            End If
        End Set
    End Property

    Public Property Ev() As ClassEv
        Get
            Return m_Ev
        End Get
        Set(ByVal value As ClassEv)
            m_Ev = value
        End Set
    End Property

    Public Property Log() As ClassLog
        Get
            Return m_Log
        End Get
        Set(ByVal Value As ClassLog)
            m_Log = Value
        End Set
    End Property

    Public Property Network() As ClassNetwork
        Get
            Return m_Network
        End Get
        Set(ByVal Value As ClassNetwork)
            m_Network = Value
        End Set
    End Property

    Public Property Att() As ClassAtt
        Get
            Return m_Att
        End Get
        Set(ByVal value As ClassAtt)
            m_Att = value
        End Set
    End Property

    ''' <summary>
    ''' It passes each index from 0 to 63, not the group object, to ModuleCommon.IsValidSurv. It
    ''' returns True at the first index that qualifies and False only after all 64 fail.
    ''' </summary>
    Public Function IsSurvValid() As Boolean
        Dim i As Integer
        For i = 0 To UBound(m_SurvGroup)
            If ModuleCommon.IsValidSurv(i) Then
                Return True
            End If
        Next
        Return False
    End Function
End Class
