''' <summary>
''' Carries one error record as ten integer fields. They are filled either all at once by the
''' ten-argument constructor, or one by one through the properties after the empty constructor. Most
''' properties have no access modifier, which in a VB class makes them Public, the same as
''' ExpandedRmNo. ClassErrorSummaryCompare sorts these records by No.
''' </summary>
Public Class ClassErrorDataInfo

    Private m_No As Integer 'エラーの発生No(1～)
    Private m_MessageIdx As Integer 'メッセージIdx(CODE)
    Private m_SetDataKind As Integer '室モード:0x80、ZONEモード:0x40
    Private m_Unit As Integer '親機１～５・増設１～25
    Private m_RmMf As Integer '0:室 １:ZONE(場所)
    Private m_RmMfNo As Integer 'ZONENo/室番号
    Private m_ExpandedRmNo As Integer '拡張室のモジュール番号(0～7)
    Private m_PositionIdx As Integer '無線感度の設置箇所Idx
    Private m_Data As Integer 'データ部１
    Private m_Data2 As Integer 'データ部２

    ''' <summary>
    ''' Leaves every field at 0, so the record reads as No 0 with message index 0 until the
    ''' properties set it.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' All ten parameters are positional Integers, so two swapped arguments still compile. Each one
    ''' is copied into its field in the order the fields are declared.
    ''' </summary>
    Public Sub New(ByVal no As Integer, ByVal messageIdx As Integer, ByVal setDataKind As Integer, _
                   ByVal unit As Integer, ByVal rmmf As Integer, ByVal rmMfNo As Integer, ByVal expandedRmNo As Integer, _
                   ByVal positionIdx As Integer, ByVal data As Integer, ByVal data2 As Integer)

        m_No = no
        m_MessageIdx = messageIdx
        m_SetDataKind = setDataKind
        m_Unit = unit
        m_RmMf = rmmf
        m_RmMfNo = rmMfNo
        m_ExpandedRmNo = expandedRmNo
        m_PositionIdx = positionIdx
        m_Data = data
        m_Data2 = data2

    End Sub

    ''' <summary>
    ''' ClassErrorSummaryCompare orders records by this value, so set it before sorting. Records
    ''' left at 0 sort ahead of all positive numbers in ascending order.
    ''' </summary>
    Property No() As Integer
        Get
            Return Me.m_No
        End Get
        Set(ByVal Value As Integer)
            Me.m_No = Value
        End Set
    End Property

    Property MessageIdx() As Integer
        Get
            Return Me.m_MessageIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_MessageIdx = Value
        End Set
    End Property

    Property SetDataKind() As Integer
        Get
            Return Me.m_SetDataKind
        End Get
        Set(ByVal Value As Integer)
            Me.m_SetDataKind = Value
        End Set
    End Property

    Property Unit() As Integer
        Get
            Return Me.m_Unit
        End Get
        Set(ByVal Value As Integer)
            Me.m_Unit = Value
        End Set
    End Property

    Property RmMf() As Integer
        Get
            Return Me.m_RmMf
        End Get
        Set(ByVal Value As Integer)
            Me.m_RmMf = Value
        End Set
    End Property

    Property RmMfNo() As Integer
        Get
            Return Me.m_RmMfNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_RmMfNo = Value
        End Set
    End Property

    Public Property ExpandedRmNo() As Integer
        Get
            Return Me.m_ExpandedRmNo
        End Get
        Set(ByVal Value As Integer)
            Me.m_ExpandedRmNo = Value
        End Set
    End Property

    Property PositionIdx() As Integer
        Get
            Return Me.m_PositionIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_PositionIdx = Value
        End Set
    End Property

    Property Data() As Integer
        Get
            Return Me.m_Data
        End Get
        Set(ByVal Value As Integer)
            Me.m_Data = Value
        End Set
    End Property

    Property Data2() As Integer
        Get
            Return Me.m_Data2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Data2 = Value
        End Set
    End Property

End Class
