' Holds VE settings: counts of RM and sub-amp units, two ClassVeRm objects each paired with a
' kind, name and ID, six output names, an equipment name and a local input flag. The constructor
' fills every array slot, so in-range reads return a ClassVeRm, 0 or an empty string. Every
' indexed property checks LBound and UBound. Outside those bounds, string and object reads give
' Nothing, integer reads give 0, and writes are dropped. Rm is the default indexer, so obj(i)
' reads Rm(i).
Option Strict On

<Serializable()> Public Class ClassVeData

    'VEデータ格納クラス

#Region "メンバー変数宣言"

    '*****************************
    '***   メンバー変数宣言   ***
    '***         m_○○○   ***
    '***       Public ○○○  ***
    '*****************************
    Private m_RmNumber As Integer               'RMの数(0~2)
    Private m_SubAmpNumber As Integer           'SUB-AMPの数（0~8）
    ''' <summary>
    ''' Two slots, indices 0 and 1. m_RmKind, m_RmName and m_RmId are sized the same and read with
    ''' the same idx.
    ''' </summary>
    Private m_Rm(1) As ClassVeRm                'RM
    Private m_RmKind(1) As Integer              'RM種類 0: AVO-10A  1: AVR-10A
    Private m_RmName(1) As String               'RMニアネーム 15文字 （VM3000のみ）
    Private m_RmId(1) As Integer                'RM ID 1~255(各々のRM は１個ずつプリセットされている) VM3000の場合は RM-100A のピアリング用
    ''' <summary>
    ''' Six slots, indices 0 to 5.
    ''' </summary>
    Private m_OutputName(5) As String           'アウトプット端子ニアネーム 15文字
    ''' <summary>
    ''' Initialised inline because the constructor does not set it, so EName reads empty rather than
    ''' Nothing on a new instance.
    ''' </summary>
    Private m_EName As String = ""              'エクイップメント ニア ネーム　15文字（VM3000のみ）
    Private m_LocalInput As Integer = 0         'VM3000のローカルインプット 0:OFF 1: ON

#End Region

#Region "コンストラクタ"

    '*****************************
    '***   コンストラクタ       ***
    '*****************************
    Public Sub New()

        Dim i As Integer = 0

        ' Each slot gets its own ClassVeRm, so changes made through Rm(0) never show up in Rm(1).
        For i = LBound(Me.m_Rm) To UBound(Me.m_Rm)
            Me.m_Rm(i) = New ClassVeRm
        Next

        For i = LBound(Me.m_RmKind) To UBound(Me.m_RmKind)
            Me.m_RmKind(i) = 0
        Next

        ' With empty strings here, in-range RmName reads return "" while out-of-range reads return
        ' Nothing, so a caller can tell the two apart.
        For i = LBound(Me.m_RmName) To UBound(Me.m_RmName)
            Me.m_RmName(i) = ""
        Next

        For i = LBound(Me.m_RmId) To UBound(Me.m_RmId)
            Me.m_RmId(i) = 0
        Next

        For i = LBound(Me.m_OutputName) To UBound(Me.m_OutputName)
            Me.m_OutputName(i) = ""
        Next

    End Sub

#End Region

#Region "プロパティ定義（９ビット）"

    '*******************************
    '***  プロパティー定義    ***
    '***                      ***
    '*******************************
    Public Property RmNumber() As Integer               'RMの数(0~2)
        Get
            Return Me.m_RmNumber
        End Get

        Set(ByVal Value As Integer)
            ' Not checked against the 0 to 2 range or against the two Rm slots; Rm(0) and Rm(1)
            ' exist whatever this holds.
            Me.m_RmNumber = Value
        End Set
    End Property

    Public Property SubAmpNumber() As Integer               'SUB-AMPの数(0~8)
        Get
            Return Me.m_SubAmpNumber
        End Get
        Set(ByVal Value As Integer)
            Me.m_SubAmpNumber = Value
        End Set
    End Property

#End Region

#Region "インデックスプロパティ定義 (1 ビット)"

    '**************************************************
    '***   配列プロパティをインデックス付きプロパテイとして　****
    '***    宣言                                      ***
    '**************************************************
    Default Public Property Rm(ByVal idx As Integer) As ClassVeRm
        Get
            If idx >= LBound(Me.m_Rm) And idx <= UBound(Me.m_Rm) Then
                Return Me.m_Rm(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassVeRm)
            If idx >= LBound(Me.m_Rm) And idx <= UBound(Me.m_Rm) Then
                Me.m_Rm(idx) = Value
            End If
        End Set
    End Property

    Public Property RmKind(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(Me.m_RmKind) And idx <= UBound(Me.m_RmKind) Then
                Return Me.m_RmKind(idx)
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            If idx >= LBound(Me.m_RmKind) And idx <= UBound(Me.m_RmKind) Then
                Me.m_RmKind(idx) = value
            End If
        End Set
    End Property

    Public Property RmName(ByVal idx As Integer) As String          'RMニアネーム 15文字
        Get
            If idx >= LBound(Me.m_RmName) And idx <= UBound(Me.m_RmName) Then
                Return Me.m_RmName(idx)
            End If
            ' Nothing, not an empty string, comes back for an idx outside 0 to 1, for example
            ' RmName(2).
            Return Nothing
        End Get
        Set(ByVal value As String)
            If idx >= LBound(Me.m_RmName) And idx <= UBound(Me.m_RmName) Then
                Me.m_RmName(idx) = value
            End If
        End Set
    End Property

    Public Property RmId(ByVal idx As Integer) As Integer    'RM ID 1~255(各々のRM は１個ずつプリセットされている)?
        Get
            If idx >= LBound(Me.m_RmId) And idx <= UBound(Me.m_RmId) Then
                Return Me.m_RmId(idx)
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            If idx >= LBound(Me.m_RmId) And idx <= UBound(Me.m_RmId) Then
                ' Stored as given; the 1 to 255 ID range noted on the field is not checked here.
                Me.m_RmId(idx) = value
            End If
        End Set
    End Property

    Public Property OutputName(ByVal idx As Integer) As String          'アウトプットニアネーム 15文字
        Get
            If idx >= LBound(Me.m_OutputName) And idx <= UBound(Me.m_OutputName) Then
                Return Me.m_OutputName(idx)
            End If
            ' OutputName(6) lands here and returns Nothing, while indices 0 to 5 return a string.
            Return Nothing
        End Get
        Set(ByVal value As String)
            If idx >= LBound(Me.m_OutputName) And idx <= UBound(Me.m_OutputName) Then
                Me.m_OutputName(idx) = value
            End If
        End Set
    End Property

    Public Property EName() As String                   'エクイップメント ニア ネーム　15文字（VM3000のみ？）
        Get
            Return Me.m_EName
        End Get

        Set(ByVal value As String)
            Me.m_EName = value
        End Set
    End Property

    Public Property LocalInput() As Integer             'VM3000のローカルインプット 0:OFF 1: ON
        Get
            Return Me.m_LocalInput
        End Get

        Set(ByVal value As Integer)
            ' Any integer is kept; the 0 and 1 meanings come only from the field comment.
            Me.m_LocalInput = value
        End Set
    End Property

#End Region

End Class
