''' <summary>
''' Holds display strings in two arrays: six for calling-in-progress entries and two for emergency
''' answer-back. No constructor fills them, so every element starts as Nothing. A getter therefore
''' returns Nothing both for an unset valid index and for an index outside the array, and callers
''' cannot tell the two apart. GenEvName is the default property, and out-of-range writes are
''' ignored.
''' </summary>
<Serializable()> Public Class ClassEv

#Region "変数"

    ''' <summary>発呼中データ (ZONE-6)</summary>
    Private m_GenEvName(5) As String
    ''' <summary>緊急放送アンサーバック</summary>
    Private m_EmgEvName(1) As String

#End Region

#Region "プロパティー"

    ''' <summary>発呼中データ (ZONE-6)</summary>
    Default Public Property GenEvName(ByVal idx As Integer) As String
        Get
            If idx >= LBound(m_GenEvName) And idx <= UBound(m_GenEvName) Then
                Return m_GenEvName(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            If idx >= LBound(m_GenEvName) And idx <= UBound(m_GenEvName) Then
                Me.m_GenEvName(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>緊急放送アンサーバック</summary>
    Public Property EmgEvName(ByVal idx As Integer) As String
        Get
            If idx >= LBound(m_EmgEvName) And idx <= UBound(m_EmgEvName) Then
                Return Me.m_EmgEvName(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            If idx >= LBound(m_EmgEvName) And idx <= UBound(m_EmgEvName) Then
                Me.m_EmgEvName(idx) = Value
            End If
        End Set
    End Property

#End Region

End Class
