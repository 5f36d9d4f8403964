' Holds a zone name and 60 integer line values indexed 0 to 59, with Line as the default indexer.
' The empty constructor relies on field defaults: the name initialiser gives "" and the new
' Integer array starts all zero.
Option Strict On

<Serializable()> Public Class ClassZoneData

    'ゾーンデータ格納クラス

#Region "メンバ変数定義"

    '*****************************
    '***   メンバー変数宣言  ****
    '***          m_○○○  ****
    '***        Public ○○○ ****
    '*****************************
    Private m_Name As String = ""   'ゾーンネーム(15文字)
    Private m_Line(59) As Integer   'ラインON OFF 0:OFF 1:ON  LBound ( MatrixTable, 1 ) :ZMC ... ( ZWSR-SW60 : 59 )

#End Region

#Region "コンストラクタ"

    '*****************************
    '***   コンストラクタ       ***
    '*****************************
    Public Sub New()
    End Sub

#End Region

#Region "プロパティ定義"

    '*******************************
    '***   プロパティー定義    ***
    '***         Pro○○○   ***
    '*******************************
    Public Property Name() As String                     'ゾーンネーム
        Get
            Return Me.m_Name
        End Get
        Set(ByVal Value As String)
            Me.m_Name = Value
        End Set
    End Property

#End Region

#Region "インデックスプロパティ定義(2 ビット)"
    '**************************************************
    '***   配列プロパティをインデックスプロパティとして　****
    '***         宣言                             ***
    '**************************************************
    Default Public Property Line(ByVal idx As Integer) As Integer 'インデックスプロパティ
        Get
            ' Zone(59) reads the last line. Zone(60) or Zone(-1) returns 0, which looks the same
            ' as an off line.
            If idx >= LBound(Me.m_Line) And idx <= UBound(Me.m_Line) Then
                Return Me.m_Line(idx)
            End If
            Return 0
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(Me.m_Line) And idx <= UBound(Me.m_Line) Then
                ' Any integer is stored; the 0 and 1 meanings are not enforced.
                Me.m_Line(idx) = Value
            End If
        End Set
    End Property

#End Region

End Class
