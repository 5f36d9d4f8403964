''' <summary>
''' Serializable set of naming tables: one fixed-size array per input or output group plus an
''' extension array, each exposed by an indexed property. The constructor fills every slot, so an
''' in-range read returns an object unless a caller has stored Nothing there. Reads outside an
''' array's bounds return Nothing and writes there are dropped without error, so callers must test
''' the result rather than expect an exception.
''' </summary>
<Serializable()> Public Class ClassNamingData
    Public Sub New()
        Dim idx As Integer
        ' Each loop runs from LBound to UBound, so it follows the declared size; changing a
        ' declaration below needs no change here.
        For idx = LBound(m_VaAIInput) To UBound(m_VaAIInput)
            m_VaAIInput(idx) = New ClassNamingAIInputData
        Next
        For idx = LBound(m_VaAIBgm) To UBound(m_VaAIBgm)
            m_VaAIBgm(idx) = New ClassNamingAIInputData
        Next
        For idx = LBound(m_VaAIRm) To UBound(m_VaAIRm)
            m_VaAIRm(idx) = New ClassNamingAIInputData
        Next
        ' The output and control tables use ClassNamingInputData, which carries only a name, while
        ' the three input tables above use the type that also holds a tone value.
        For idx = LBound(m_VaAOName) To UBound(m_VaAOName)
            m_VaAOName(idx) = New ClassNamingInputData
        Next
        For idx = LBound(m_VaCIGenName) To UBound(m_VaCIGenName)
            m_VaCIGenName(idx) = New ClassNamingInputData
        Next
        For idx = LBound(m_VaCIEmgName) To UBound(m_VaCIEmgName)
            m_VaCIEmgName(idx) = New ClassNamingInputData
        Next
        For idx = LBound(m_VaCOGenName) To UBound(m_VaCOGenName)
            m_VaCOGenName(idx) = New ClassNamingInputData
        Next
        For idx = LBound(m_VaCOEmgName) To UBound(m_VaCOEmgName)
            m_VaCOEmgName(idx) = New ClassNamingInputData
        Next
        For idx = LBound(m_E) To UBound(m_E)
            m_E(idx) = New ClassENamingData
        Next
    End Sub
    ''' <summary>
    ''' A declared bound is the last index, giving these slot counts: 4 voice inputs, 2 BGM inputs,
    ''' 8 RM inputs and 6 voice outputs. The rest are 8 general and 6 emergency control inputs, 8
    ''' general and 3 emergency control outputs, and 9 extension entries.
    ''' </summary>
    Private m_VaAIInput(3) As ClassNamingAIInputData        '音声入力
    Private m_VaAIBgm(1) As ClassNamingAIInputData          'BGM入力
    Private m_VaAIRm(7) As ClassNamingAIInputData           'RM入力
    Private m_VaAOName(5) As ClassNamingInputData           '音声出力
    Private m_VaCIGenName(7) As ClassNamingInputData        '一般制御入力
    Private m_VaCIEmgName(5) As ClassNamingInputData        '緊急制御入力
    Private m_VaCOGenName(7) As ClassNamingInputData        '一般制御出力
    Private m_VaCOEmgName(2) As ClassNamingInputData        '緊急制御出力
    Private m_E(8) As ClassENamingData                       '拡張

    ''' <summary>
    ''' Default property, so nd(i) means nd.VaAIInput(i); valid i is 0 to 3, and nd(4) returns
    ''' Nothing.
    ''' </summary>
    Default Public Property VaAIInput(ByVal idx As Integer) As ClassNamingAIInputData
        Get
            If idx >= LBound(m_VaAIInput) And idx <= UBound(m_VaAIInput) Then
                VaAIInput = m_VaAIInput(idx)
            Else
                VaAIInput = Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingAIInputData)
            ' An out-of-range write falls through this If and is discarded, so a bad index loses
            ' the value silently.
            If idx >= LBound(m_VaAIInput) And idx <= UBound(m_VaAIInput) Then
                m_VaAIInput(idx) = Value
            End If
        End Set
    End Property
    Public Property VaAIBgm(ByVal idx As Integer) As ClassNamingAIInputData
        Get
            If idx >= LBound(m_VaAIBgm) And idx <= UBound(m_VaAIBgm) Then
                VaAIBgm = m_VaAIBgm(idx)
            Else
                VaAIBgm = Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingAIInputData)
            If idx >= LBound(m_VaAIBgm) And idx <= UBound(m_VaAIBgm) Then
                m_VaAIBgm(idx) = Value
            End If
        End Set
    End Property
    Public Property VaAIRm(ByVal idx As Integer) As ClassNamingAIInputData
        Get
            If idx >= LBound(m_VaAIRm) And idx <= UBound(m_VaAIRm) Then
                VaAIRm = m_VaAIRm(idx)
            Else
                VaAIRm = Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingAIInputData)
            If idx >= LBound(m_VaAIRm) And idx <= UBound(m_VaAIRm) Then
                m_VaAIRm(idx) = Value
            End If
        End Set
    End Property
    Public Property VaAOName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_VaAOName) And idx <= UBound(m_VaAOName) Then
                VaAOName = m_VaAOName(idx)
            Else
                VaAOName = Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            If idx >= LBound(m_VaAOName) And idx <= UBound(m_VaAOName) Then
                m_VaAOName(idx) = Value
            End If
        End Set
    End Property
    Public Property VaCIGenName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_VaCIGenName) And idx <= UBound(m_VaCIGenName) Then
                VaCIGenName = m_VaCIGenName(idx)
            Else
                VaCIGenName = Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            If idx >= LBound(m_VaCIGenName) And idx <= UBound(m_VaCIGenName) Then
                m_VaCIGenName(idx) = Value
            End If
        End Set
    End Property
    Public Property VaCIEmgName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_VaCIEmgName) And idx <= UBound(m_VaCIEmgName) Then
                VaCIEmgName = m_VaCIEmgName(idx)
            Else
                VaCIEmgName = Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            If idx >= LBound(m_VaCIEmgName) And idx <= UBound(m_VaCIEmgName) Then
                m_VaCIEmgName(idx) = Value
            End If
        End Set
    End Property
    Public Property VaCOGenName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_VaCOGenName) And idx <= UBound(m_VaCOGenName) Then
                VaCOGenName = m_VaCOGenName(idx)
            Else
                VaCOGenName = Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            If idx >= LBound(m_VaCOGenName) And idx <= UBound(m_VaCOGenName) Then
                m_VaCOGenName(idx) = Value
            End If
        End Set
    End Property
    Public Property VaCOEmgName(ByVal idx As Integer) As ClassNamingInputData
        Get
            If idx >= LBound(m_VaCOEmgName) And idx <= UBound(m_VaCOEmgName) Then
                VaCOEmgName = m_VaCOEmgName(idx)
            Else
                VaCOEmgName = Nothing
            End If
        End Get
        Set(ByVal Value As ClassNamingInputData)
            If idx >= LBound(m_VaCOEmgName) And idx <= UBound(m_VaCOEmgName) Then
                m_VaCOEmgName(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Indices 0 to 8, following the same bounds rules as the other tables.
    ''' </summary>
    Public Property E(ByVal idx As Integer) As ClassENamingData
        Get
            If idx >= LBound(m_E) And idx <= UBound(m_E) Then
                E = m_E(idx)
            Else
                E = Nothing
            End If
        End Get
        Set(ByVal Value As ClassENamingData)
            If idx >= LBound(m_E) And idx <= UBound(m_E) Then
                m_E(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>Entries of VaAIRm (8)</summary>
    Public ReadOnly Property AI_IDX_MAX() As Integer
        Get
            ' The count, not the highest index: with 8 entries the valid indices are 0 to 7, so a
            ' loop over VaAIRm should stop at AI_IDX_MAX - 1.
            Return m_VaAIRm.Length
        End Get
    End Property

End Class
