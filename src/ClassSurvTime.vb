' Holds one survey timer setting: a title, an hour and a sending interval. All three are stored
' and returned through plain properties without range checks.
Option Strict On

Public Class ClassSurvTime

    'サーベイタイマーデータ格納クラス

#Region "メンバ変数宣言"

    '*****************************
    '***   メンバ変数宣言      ***
    '***         m_○○      ***
    '***       Public ○○   ***
    '*****************************
    Private m_Item As String                   'サーベイメモリタイトル
    Private m_Hour As Integer                  '設定時刻 (hh)
    Private m_Interval As Integer              '送出インターバル(1~50分 0.5～24時間 30分単位のコマンドが無くなるため)

#End Region

#Region "コンストラクタ"

    Public Sub New()
        Dim i As Integer = 0
        Dim j As Integer = 0

        m_Item = ""
        ' -1 lies outside the 0 to 23 hours of a clock, so a fresh instance can be told apart from
        ' any set hour.
        m_Hour = -1
        ' Zero is below the 1 to 50 minute range noted in the field comment.
        m_Interval = 0

    End Sub

#End Region

#Region "プロパティ宣言"

    '*****************************
    '***   プロパティ宣言      ***
    '***        Public Pro○○  ***
    '*****************************
    Public Property Item() As String                     'サーベイメモリタイトル
        Get
            Return m_Item
        End Get
        Set(ByVal Value As String)
            m_Item = Value
        End Set
    End Property

    Public Property Hour() As Integer                    '設定時刻 (hh)
        Get
            Return m_Hour
        End Get
        Set(ByVal Value As Integer)
            ' The value is not validated; any integer, including -1, is kept.
            m_Hour = Value
        End Set
    End Property

    Public Property Interval() As Integer                '送出インターバル(1~50分 0.5～24時間 30分単位のコマンドが無くなるため)
        Get
            Return m_Interval
        End Get
        Set(ByVal Value As Integer)
            ' Stored unchanged; neither the minute range nor the 30-minute steps in the field
            ' comment are checked here.
            m_Interval = Value
        End Set
    End Property

#End Region


End Class
