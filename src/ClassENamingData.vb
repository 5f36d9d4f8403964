''' <summary>
''' Holds the naming entries for five groups of points, each an array of ClassNamingInputData: 6
''' emergency-area inputs, 8 normal-area and 6 emergency-area panel inputs, and 8 normal-area and 3
''' emergency-area panel outputs. The constructor fills every slot with a new object, so right after
''' construction each getter returns an instance for any in-range index. All five indexed properties
''' follow the same bounds rule: a read outside the array returns Nothing, and a write outside it is
''' dropped without error. AOName is the default property, so naming(i) reads the emergency-area
''' input entry.
''' </summary>
<Serializable()> Public Class ClassENamingData

#Region "変数"

    ''' <summary>緊急放送エリア用INPUT (ZONE-6)</summary>
    Private m_AOName(5) As ClassNamingInputData
    ''' <summary>通常放送エリア操作盤(C300)用INPUT (ZONE-7)</summary>
    Private m_CIGenName(7) As ClassNamingInputData
    ''' <summary>緊急放送エリア操作盤(C300)用INPUT (ZONE-3)</summary>
    Private m_CIEmgName(5) As ClassNamingInputData

    ''' <summary>通常放送エリア操作盤(C300)用Output</summary>
    Private m_COGenName(7) As ClassNamingInputData
    ''' <summary>緊急放送エリア操作盤(C300)用Output</summary>
    Private m_COEmgName(2) As ClassNamingInputData

#End Region

    ''' <summary>
    ''' Each loop runs from LBound to UBound, so resizing a declaration changes how many slots get
    ''' filled. Without these loops every slot would be Nothing, and callers using a getter result
    ''' would fail.
    ''' </summary>
    Public Sub New()

        For i As Integer = LBound(m_AOName) To UBound(m_AOName)
            m_AOName(i) = New ClassNamingInputData
        Next

        For i As Integer = LBound(m_CIGenName) To UBound(m_CIGenName)
            m_CIGenName(i) = New ClassNamingInputData
        Next

        For i As Integer = LBound(m_CIEmgName) To UBound(m_CIEmgName)
            m_CIEmgName(i) = New ClassNamingInputData
        Next

        For i As Integer = LBound(m_COGenName) To UBound(m_COGenName)
            m_COGenName(i) = New ClassNamingInputData
        Next

        For i As Integer = LBound(m_COEmgName) To UBound(m_COEmgName)
            m_COEmgName(i) = New ClassNamingInputData
        Next

    End Sub

#Region "プロパティー"

    ''' <summary>緊急放送エリア用INPUT (ZONE-6)</summary>
    Default Public Property AOName(ByVal idx As Integer) As ClassNamingInputData
        Get
            ' A VB array declared (5) holds indexes 0 to 5. So idx 0 to 5 returns the stored
            ' entry, while idx 6 or -1 returns Nothing; callers must test for Nothing, because no
            ' exception is thrown.
            If idx >= LBound(m_AOName) And idx <= UBound(m_AOName) Then
                Return Me.m_AOName(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            ' An out-of-range write is ignored without error. An in-range write may store Nothing,
            ' after which the getter returns Nothing for that valid index too.
            If idx >= LBound(m_AOName) And idx <= UBound(m_AOName) Then
                Me.m_AOName(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>通常放送エリア操作盤(C300)用INPUT (ZONE-7)</summary>
    Public Property CIGenName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_CIGenName) And idx <= UBound(m_CIGenName) Then
                Return Me.m_CIGenName(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            If idx >= LBound(m_CIGenName) And idx <= UBound(m_CIGenName) Then
                Me.m_CIGenName(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>緊急放送エリア操作盤(C300)用INPUT (ZONE-3)</summary>
    Public Property CIEmgName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_CIEmgName) And idx <= UBound(m_CIEmgName) Then
                Return Me.m_CIEmgName(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            If idx >= LBound(m_CIEmgName) And idx <= UBound(m_CIEmgName) Then
                Me.m_CIEmgName(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>通常放送エリア操作盤(C300)用Output</summary>
    Public Property COGenName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_COGenName) And idx <= UBound(m_COGenName) Then
                Return Me.m_COGenName(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            ' The same bounds rule applies here, with indexes 0 to 7; COEmgName below allows only
            ' 0 to 2.
            If idx >= LBound(m_COGenName) And idx <= UBound(m_COGenName) Then
                Me.m_COGenName(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>緊急放送エリア操作盤(C300)用Output</summary>
    Public Property COEmgName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_COEmgName) And idx <= UBound(m_COEmgName) Then
                Return Me.m_COEmgName(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            If idx >= LBound(m_COEmgName) And idx <= UBound(m_COEmgName) Then
                Me.m_COEmgName(idx) = Value
            End If
        End Set
    End Property

#End Region

End Class
