' Holds four LSw switches, ten RSw switches and four ClassRm210 objects, together with an
' Rm210Number count. The constructor puts a new object in every array slot, so each in-range read
' returns an object until a caller stores Nothing. The three indexed properties share one pattern:
' indices outside the array give Nothing on read and are ignored on write. LSw is the default
' indexer, so obj(i) means obj.LSw(i).
Option Strict On

<Serializable()> Public Class ClassVaRm

    'ビデオアラームRMデータ格納クラス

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
    ''' Four slots, indices 0 to 3, are filled regardless of Rm210Number; nothing here ties the
    ''' count to the array.
    ''' </summary>
    Private m_Rm210(3) As ClassRm210           'Rm210


#End Region

#Region "コンストラクタ"

    '*****************************
    '***   コンストラクタ       ***
    '*****************************
    Public Sub New()

        Dim i As Integer = 0

        ' LBound and UBound keep these loops in step with the array declarations if their sizes
        ' change.
        For i = LBound(Me.m_LSw) To UBound(Me.m_LSw)
            Me.m_LSw(i) = New ClassSwData
        Next

        For i = LBound(Me.m_RSw) To UBound(Me.m_RSw)
            Me.m_RSw(i) = New ClassSwData
        Next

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
            ' Stored without checking the 1 to 2 range; the value stays 0 until set.
            Me.m_Rm210Number = Value
        End Set
    End Property

#End Region

#Region "インデックスプロパティ宣言 (4 ビット) "

    '**************************************************
    '***   配列プロパティをインデックス付きプロパティとして　****
    '***                                              ***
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

    ''' <summary>
    ''' The brackets only escape the identifier, so callers write RSw(i). Valid indices are 0 to 9,
    ''' and RSw(10) returns Nothing.
    ''' </summary>
    Public Property [RSw](ByVal idx As Integer) As ClassSwData
        Get
            If idx >= LBound(Me.m_RSw) And idx <= UBound(Me.m_RSw) Then
                Return Me.m_RSw(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassSwData)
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
            Return Nothing
        End Get
        Set(ByVal Value As ClassRm210)
            ' Valid indices are 0 to 3; a write to Rm210(4) is silently dropped.
            If idx >= LBound(Me.m_Rm210) And idx <= UBound(Me.m_Rm210) Then
                Me.m_Rm210(idx) = Value
            End If
        End Set
    End Property

#End Region

End Class
