''' <summary>
''' Holds eight input entries for one emergency VE unit, and the constructor creates each one so
''' that every in-range slot starts non-Nothing. Input is the default property: out-of-range reads
''' give Nothing and out-of-range writes are ignored.
''' </summary>
<Serializable()> Public Class ClassEmgVeOpeData

#Region "変数"

    ''' <summary>INPUT (ZONE-8)</summary>
    Private m_Input(7) As ClassInputData

#End Region

    Public Sub New()

        For i As Integer = LBound(m_Input) To UBound(m_Input)
            m_Input(i) = New ClassInputData
        Next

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

#End Region

End Class
