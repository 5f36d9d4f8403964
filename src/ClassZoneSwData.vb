' Holds one zone switch: its number, name, function index, output terminal name index and zone
' name index. The fields mirror ClassSwData, except that the output index is named
' OutputTerminalNameIdx. The constructor zeroes or empties each field, and the properties pass
' values through unchecked.
Option Strict On

<Serializable()> Public Class ClassZoneSwData

    'ゾーンスイッチデータ格納クラス

#Region "メンバー変数宣言"

    '*****************************
    '***   メンバー変数宣言   ***
    '***         m_○○○   ***
    '***       Public ○○○  ***
    '*****************************
    Private m_No As Integer                'スイッチ番号(0:ZMCより100 - 195:ZWSR-SW10より110)
    Private m_Name As String               'スイッチニア名称(15文字)
    Private m_FuncIdx As Integer           'スイッチファンクション
    Private m_OutputTerminalNameIdx As Integer
    Private m_ZoneNameIdx As Integer

#End Region

#Region "コンストラクタ"

    '*****************************
    '***   コンストラクタ       ***
    '*****************************
    Public Sub New()
        m_No = 0
        ' An empty string rather than Nothing, so Name can be read before any assignment.
        m_Name = ""
        m_FuncIdx = 0
        m_OutputTerminalNameIdx = 0
        m_ZoneNameIdx = 0
    End Sub

#End Region

#Region "プロパティ宣言(５ビット)"

    '*****************************
    '***                  ***
    '***   プロパティー宣言    ***
    '***         Pro○○○  ***
    '*****************************
    Public Property No() As Integer                     'スイッチ No
        Get
            Return Me.m_No
        End Get
        Set(ByVal Value As Integer)
            ' Stored as given; no range from the field comment is checked.
            Me.m_No = Value
        End Set
    End Property

    Public Property Name() As String                     'スイッチニア名称(15文字)
        Get
            Return Me.m_Name
        End Get
        Set(ByVal Value As String)
            ' There is no length check, so the 15-character limit noted on the field is left to
            ' callers.
            Me.m_Name = Value
        End Set
    End Property

    Public Property FuncIdx() As Integer                     'スイッチファンクション
        Get
            Return Me.m_FuncIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_FuncIdx = Value
        End Set
    End Property

    Public Property OutputTerminalNameIdx() As Integer
        Get
            Return Me.m_OutputTerminalNameIdx
        End Get
        Set(ByVal Value As Integer)
            ' Stored as given, with no range check.
            Me.m_OutputTerminalNameIdx = Value
        End Set
    End Property

    Public Property ZoneNameIdx() As Integer
        Get
            Return Me.m_ZoneNameIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_ZoneNameIdx = Value
        End Set
    End Property
#End Region
End Class
