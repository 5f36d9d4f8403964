''' <summary>
''' Holds the settings of one normal-broadcast VE unit: eight input entries and six ZONE switch
''' entries. The constructor creates an object for every slot, so in-range reads return an instance
''' until a setter stores Nothing. Input is the default property, so veData(i) reads an input entry,
''' while ZoneSw must be named. Both indexers return Nothing outside their bounds (0 to 7 and 0 to
''' 5) and ignore out-of-range writes.
''' </summary>
<Serializable()> Public Class ClassGenVeOpeData

#Region "変数"

    ''' <summary>INPUT設定</summary>
    Private m_Input(7) As ClassInputData
    ''' <summary>ZONEスイッチ (ZONE-6)</summary>
    Private m_ZoneSw(5) As ClassZoneSwData

#End Region

#Region "プロパティー"

    Public Sub New()

        For i As Integer = LBound(m_Input) To UBound(m_Input)
            m_Input(i) = New ClassInputData
        Next

        For i As Integer = LBound(m_ZoneSw) To UBound(m_ZoneSw)
            m_ZoneSw(i) = New ClassZoneSwData
        Next

    End Sub

    ''' <summary>INPUT設定</summary>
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

#End Region

End Class
