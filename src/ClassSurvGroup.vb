' Collects twelve ClassSurvData entries under one group with a number, a name and a status output
' value. Both constructors run CreateSurv, so every slot holds its own empty ClassSurvData before
' a caller indexes it. The default indexer then guards indices 0 to 11. While no name is set,
' GroupName builds one from a default prefix and the group number.
Option Strict On

Public Class ClassSurvGroup

    'サーベイグループデータ格納クラス

#Region "メンバー変数宣言"

    '****************************************************
    '***   メンバー変数宣言                   ****
    '***         m_○○○    ****
    '***        Public  ○○○ ****
    '****************************************************
    Private m_Surv(11) As ClassSurvData          'サーベイメモリタイトル 0:NO1 1:NO2 ・・・ 11:NO12
    Private m_GroupName As String                'グループニア名称30文字
    Private m_Number As Integer                  'グループ番号
    Private m_StatusOutput As Integer            'ステータスアウトプット 0:OFF 1:On

#End Region

#Region "コンストラクタ"

    Public Sub New()
        ' Leaving this as Nothing is what makes GroupName generate its fallback name.
        m_GroupName = Nothing
        m_Number = 0
        ' Assigning Nothing to an Integer yields 0.
        m_StatusOutput = Nothing

        CreateSurv()

    End Sub

    Public Sub New(ByVal no As Integer)

        m_GroupName = Nothing
        m_Number = 0
        m_StatusOutput = Nothing

        ' The caller's number overwrites the zero set just above.
        m_Number = no

        CreateSurv()

    End Sub

#End Region

    ''' <summary>
    ''' Each constructor must run this. Without it the slots stay Nothing and the indexer hands
    ''' Nothing to callers.
    ''' </summary>
    Private Sub CreateSurv()
        Dim i As Integer = 0

        For i = 0 To 11
            Me.m_Surv(i) = New ClassSurvData
        Next

    End Sub

#Region "プロパティ定義"

    '*******************************
    '***   プロパティー定義    ***
    '***         Pro○○○    ***
    '*******************************
    Public Property Number() As Integer                 ''グループ番号
        Get
            Return m_Number
        End Get
        Set(ByVal Value As Integer)
            m_Number = Value
        End Set
    End Property

    Public Property GroupName() As String            'グループニア名称30文字
        Get
            ' With m_Number 3 and no name set, this returns the ClsLanguage.SurvGrpNameDefault
            ' text followed by 3. Setting GroupName back to Nothing brings the generated name
            ' back.
            If m_GroupName Is Nothing Then
                Return String.Format("{0}{1}", ClsLanguage.SurvGrpNameDefault, m_Number)
            End If
            Return m_GroupName
        End Get
        Set(ByVal Value As String)
            m_GroupName = Value
        End Set
    End Property

    Public Property StatusOutput() As Integer            'ステータスアウトプット
        Get
            Return m_StatusOutput
        End Get
        Set(ByVal Value As Integer)
            m_StatusOutput = Value
        End Set
    End Property

#End Region

#Region "インデックスプロパティ定義（２ビット）"

    '**************************************************
    '***   配列プロパティをインデックス付きプロパティとして宣言 　****
    '**************************************************
    Default Public Property Surv(ByVal idx As Integer) As ClassSurvData      'サーベイメモリメモリタイトル0:NO1 1:NO2 ・・・ 11:NO12
        Get
            ' The bounds here are 0 and 11, so Surv(12) returns Nothing.
            If idx >= LBound(Me.m_Surv) And idx <= UBound(Me.m_Surv) Then
                Return Me.m_Surv(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassSurvData)
            If idx >= LBound(Me.m_Surv) And idx <= UBound(Me.m_Surv) Then
                ' A caller may store Nothing here, after which reads of this in-range index also
                ' return Nothing.
                Me.m_Surv(idx) = Value
            End If
        End Set
    End Property

#End Region
End Class
