''' <summary>
''' Records how the emergency switches behave as four integer settings, each documented by an enum
''' whose members map to 0 and 1. All fields start at 0, the first member of each enum: Confirm,
''' AlertEV, EvacuateEV and EmergencyReset. The properties are typed Integer rather than as the
''' enums, so callers convert explicitly; for example, CInt(EmergencyKind.Start) gives 1. Nothing
''' stops a value other than 0 or 1 from being stored.
''' </summary>
<Serializable()> Public Class ClassEmgSwData

#Region "列挙"

    ''' <summary>緊急エリア</summary>
    Public Enum EmergencyKind
        ''' <summary>確認後、開始操作</summary>
        Confirm
        ''' <summary>緊急エリア開始</summary>
        Start
    End Enum

    ''' <summary>警戒エリア</summary>
    Public Enum AlertKind
        ''' <summary>緊急放送エリアVE</summary>
        AlertEV
        ''' <summary>無効</summary>
        Disable
    End Enum

    ''' <summary>避難エリア</summary>
    Public Enum EvacuateKind
        ''' <summary>緊急放送エリアVE</summary>
        EvacuateEV
        ''' <summary>無効</summary>
        Disable
    End Enum

    ''' <summary>緊急リセット</summary>
    Public Enum ResetKind
        ''' <summary>緊急エリアVE解除</summary>
        EmergencyReset
        ''' <summary>無効</summary>
        Disable
    End Enum

#End Region

#Region "変数"

    ''' <summary>緊急エリア (0:確認後、開始操作 / 1:緊急エリア開始)</summary>
    Private m_Emergency As Integer = 0
    ''' <summary>警戒エリア (0:緊急放送エリアVE / 1:無効)</summary>
    Private m_Alert As Integer = 0
    ''' <summary>避難エリア (0:緊急放送エリアVE / 1:無効)</summary>
    Private m_Evacuate As Integer = 0
    ''' <summary>緊急リセット (0:緊急エリアVE解除 / 1:無効)</summary>
    Private m_Reset As Integer = 0

#End Region

#Region "プロパティー"

    ''' <summary>緊急エリア</summary>
    Public Property Emergency() As Integer
        Get
            Return Me.m_Emergency
        End Get
        Set(ByVal Value As Integer)
            ' Any Integer is stored, including values outside the 0 to 1 range of EmergencyKind.
            Me.m_Emergency = Value
        End Set
    End Property

    ''' <summary>警戒エリア</summary>
    Public Property Alert() As Integer
        Get
            Return Me.m_Alert
        End Get
        Set(ByVal Value As Integer)
            Me.m_Alert = Value
        End Set
    End Property

    ''' <summary>避難エリア</summary>
    Public Property Evacuate() As Integer
        Get
            Return Me.m_Evacuate
        End Get
        Set(ByVal Value As Integer)
            Me.m_Evacuate = Value
        End Set
    End Property

    ''' <summary>緊急リセット</summary>
    Public Property Reset() As Integer
        Get
            Return Me.m_Reset
        End Get
        Set(ByVal Value As Integer)
            ' Like the other three setters, this one stores the value as given; 0 means
            ' EmergencyReset and 1 means Disable.
            Me.m_Reset = Value
        End Set
    End Property

#End Region

End Class
