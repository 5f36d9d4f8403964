' Holds four LSw switches, ten RSw switches and a single ClassRm210 slot, plus an Rm210Number
' count. The layout matches ClassVaRm except for the one-element Rm210 array. The constructor
' fills each slot with a new object. The indexed properties return Nothing for out-of-range
' indices and ignore writes there, and LSw is the default indexer.
Option Strict On

<Serializable()> Public Class ClassVeRm

#Region "メンバー変数宣言"

    '*****************************
    '***   メンバー変数宣言   ***
    '***         m_○○○   ***
    '***       Public ○○○  ***
    '*****************************

    Private m_Rm210Number As Integer           'RM-210の数　(1~2)
    Private m_LSw(3) As ClassSwData            'Lsw ( 0 ~ 3 )
    Private m_RSw(9) As ClassSwData            'Rsw ( 0 ~ 9 )
    ''' <summary>
    ''' Declared with upper bound 0, so the array has exactly one slot, and Rm210(0) is the only
    ''' index the properties accept.
    ''' </summary>
    Private m_Rm210(0) As ClassRm210           'Rm210(VERMはRM-210を持たない)

#End Region

#Region "コンストラクタ"

    '*****************************
    '***   コンストラクタ       ***
    '*****************************
    Public Sub New()

        Dim i As Integer = 0

        For i = LBound(Me.m_LSw) To UBound(Me.m_LSw)
            Me.m_LSw(i) = New ClassSwData
        Next

        For i = LBound(Me.m_RSw) To UBound(Me.m_RSw)
            Me.m_RSw(i) = New ClassSwData
        Next

        ' This loop runs once, for index 0, so the single slot still holds an object.
        For i = LBound(Me.m_Rm210) To UBound(Me.m_Rm210)
            Me.m_Rm210(i) = New ClassRm210
        Next

    End Sub

#End Region

#Region "プロパティの定義　（９ビット）"

    '*****************************
    '***   プロパティーの定義 ***
    '***         Pro○○○  ***
    '*****************************
    Public Property Rm210Number() As Integer                     'RM-210の数　(1~2)
        Get
            Return Me.m_Rm210Number
        End Get
        Set(ByVal Value As Integer)
            ' Kept as given; it starts at 0 and is not compared with the one-slot array.
            Me.m_Rm210Number = Value
        End Set
    End Property

#End Region

#Region "インデックスプロパティ宣言　(4 ビット)"

    '**************************************************
    '***                                      ****
    '***   配列プロパティをインデックス付きプロパティとして ****
    '***         宣言                            **** 
    '**************************************************
    Default Public Property LSw(ByVal idx As Integer) As ClassSwData
        Get
            If idx >= LBound(Me.m_LSw) And idx <= UBound(Me.m_LSw) Then
                Return Me.m_LSw(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassSwData)
            If idx >= LBound(Me.m_LSw) And idx <= UBound(Me.m_LSw) Then
                Me.m_LSw(idx) = Value
            End If
        End Set
    End Property

    Public Property [RSw](ByVal idx As Integer) As ClassSwData
        Get
            If idx >= LBound(Me.m_RSw) And idx <= UBound(Me.m_RSw) Then
                Return Me.m_RSw(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassSwData)
            ' Valid indices are 0 to 9; a write to RSw(10) is silently ignored.
            If idx >= LBound(Me.m_RSw) And idx <= UBound(Me.m_RSw) Then
                Me.m_RSw(idx) = Value
            End If
        End Set
    End Property

    Public Property [Rm210](ByVal idx As Integer) As ClassRm210
        Get
            If idx >= LBound(Me.m_Rm210) And idx <= UBound(Me.m_Rm210) Then
                Return Me.m_Rm210(idx)
            End If
            ' For example Rm210(1) returns Nothing here, whereas ClassVaRm returns its second
            ' object for the same index.
            Return Nothing
        End Get
        Set(ByVal Value As ClassRm210)
            If idx >= LBound(Me.m_Rm210) And idx <= UBound(Me.m_Rm210) Then
                Me.m_Rm210(idx) = Value
            End If
        End Set
    End Property

#End Region

End Class
