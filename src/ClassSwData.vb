' Holds one switch: its number, a name, and three integer indexes for function, output terminal
' and zone name. The constructor gives each field zero or an empty string. Every property stores
' and returns its value as is.
Option Strict On

<Serializable()> Public Class ClassSwData

    'スイッチデータ格納クラス

#Region "メンバ変数"

    '*****************************
    '***   メンバー変数宣言   ***
    '***         m_○○○   ***
    '***       Public ○○○  ***
    '*****************************
    Private m_No As Integer                'スイッチ番号(0:ZMCより100 - 195:ZWSR-SW10より110)
    ''' <summary>
    ''' Starts as an empty string, not Nothing, so callers can read Name before it is set.
    ''' </summary>
    Private m_Name As String               'スイッチニア名称(15文字)
    ''' <summary>
    ''' A plain integer with no range check; it defaults to 0, like the two indexes below.
    ''' </summary>
    Private m_FuncIdx As Integer           'スイッチファンクション
    Private m_OutputTerminalIdx As Integer
    Private m_ZoneNameIdx As Integer


#End Region

    '*****************************
    '***   コンストラクタ       ***
    '*****************************
    Public Sub New()
        m_No = 0
        m_Name = ""
        m_FuncIdx = 0
        m_OutputTerminalIdx = 0
        m_ZoneNameIdx = 0
    End Sub

#Region "プロパティの定義　（８ビット）"

    '*****************************
    '***   プロパティーの定義 ***
    '***         Pro○○○  ***
    '*****************************
    Public Property No() As Integer                            'スイッチ番号
        Get
            Return Me.m_No
        End Get
        Set(ByVal Value As Integer)
            ' Stored unchanged, with no range check.
            Me.m_No = Value
        End Set
    End Property

    Public Property Name() As String                     'スイッチニア名称(15文字)
        Get
            Return Me.m_Name
        End Get
        Set(ByVal Value As String)
            ' There is no length check here, so callers have to keep the 15-character limit noted
            ' on the field.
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

    Public Property OutputTerminalIdx() As Integer
        Get
            Return Me.m_OutputTerminalIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_OutputTerminalIdx = Value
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
