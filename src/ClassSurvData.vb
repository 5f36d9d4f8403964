' Stores one survey memory entry: a title, ten name slots and a 6 by 10 on/off table. The
' constructor fills every slot. The indexed properties guard their bounds, so reads outside the
' arrays return 0 and writes there are dropped without error.
Option Strict On

<Serializable()> Public Class ClassSurvData

    'サーベイメモリデータ格納クラス

#Region "メンバ変数宣言"

    '*****************************
    '***   メンバ変数宣言      ***
    '***         m_○○      ***
    '***       Public ○○   ***
    '*****************************
    Private m_Item As String                   'サーベイメモリタイトル
    ''' <summary>
    ''' Indices run 0 to 9. The values are kept as text but read and written as integers through
    ''' Name, and an empty string reads as 0.
    ''' </summary>
    Private m_Name(9) As String                'サーベイメモリニア名称
    ''' <summary>
    ''' The first index runs 0 to 5 and selects a column; the second runs 0 to 9 and selects a row.
    ''' VB array bounds are inclusive, so this gives 60 cells.
    ''' </summary>
    Private m_OnOff(5, 9) As Integer           'サーベイメモリオンオフ(6*10)

    '[0] : 1-6  [1] : 7-12 [2] : 13-18 [3] : 19-24 [4] : 25-30 [5] : 31-36
    '0:off     1:on      2:stay1   3:stay2

#End Region

#Region "コンストラクタ"

    Public Sub New()
        Dim i As Integer = 0
        Dim j As Integer = 0

        ' Empty strings rather than Nothing give Item and Name defined values before any setter
        ' runs.
        m_Item = ""

        For i = 0 To 9
            m_Name(i) = ""
        Next

        For i = 0 To 5
            For j = 0 To 9
                m_OnOff(i, j) = 0
            Next
        Next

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

#End Region

#Region "インデックスプロパティの宣言　（９ビット）"

    '*****************************
    '***   Ｎａｍｅ           ***
    '*****************************
    Default Public Property Name(ByVal idx As Integer) As Integer            'サーベイメモリニア名称
        Get
            ' An out-of-range index skips this block; for example Name(10) returns 0.
            If idx >= 0 And idx <= 9 Then
                If m_Name(idx) = "" Then Return 0
                ' Only the constructor and the setter write m_Name, so this converts digits
                ' produced by CStr. For example, Name(3) = 12 stores "12" and reads back 12.
                Return CInt(m_Name(idx))
            End If
            Return 0
        End Get
        Set(ByVal Value As Integer)
            If idx >= 0 And idx <= 9 Then
                m_Name(idx) = CStr(Value)
            End If
        End Set
    End Property

    '*****************************
    '***   OnOff Proterty   ***
    '*****************************
    Public Property OnOff(ByVal colIdx As Integer, ByVal rowIdx As Integer) As Integer  'サーベイメモリニアオンオフ
        Get

            ' For example OnOff(2, 4) reads m_OnOff(2, 4), while OnOff(6, 0) falls through and
            ' returns 0.
            If colIdx >= 0 AndAlso colIdx <= 5 AndAlso rowIdx >= 0 AndAlso rowIdx <= 9 Then
                Return Me.m_OnOff(colIdx, rowIdx)
            End If
            Return 0

            '[0] : 1-6  [1] : 7-12 [2] : 13-18 [3] : 19-24 [4] : 25-30 [5] : 31-36
            '0:off     1:on      2:stay1   3:stay2
        End Get
        Set(ByVal Value As Integer)
            ' The value is stored as given; nothing limits it to the 0 to 3 codes listed above.
            If colIdx >= 0 AndAlso colIdx <= 5 AndAlso rowIdx >= 0 AndAlso rowIdx <= 9 Then
                Me.m_OnOff(colIdx, rowIdx) = Value
            End If
        End Set
    End Property

#End Region

End Class
