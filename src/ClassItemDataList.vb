''' <summary>
''' 文字列(表示)とデータ(インデックス)をセットにして返す
''' </summary>
''' <remarks></remarks>
Public Class ClassItemDataList

    ''' <summary>
    ''' Display text, which ToString returns.
    ''' </summary>
    Private sVal As String

    ''' <summary>
    ''' Index carried alongside the text.
    ''' </summary>
    Private iId As Integer


    ''' <summary>
    ''' Defaults to empty text and index 0.
    ''' </summary>
    Public Sub New()
        sVal = ""
        iId = 0
    End Sub

    Public Sub New(ByVal val As String, ByVal id As Integer)
        sVal = val
        iId = id
    End Sub

    ''' <summary>
    ''' 表示値
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Val() As String
        Get
            Return sVal
        End Get
        Set(ByVal Value As String)
            sVal = Value
        End Set
    End Property

    ''' <summary>
    ''' インデックス
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ItemData() As Integer
        Get
            Return iId
        End Get
        Set(ByVal Value As Integer)
            iId = Value
        End Set
    End Property

    ''' <summary>
    ''' Returning the text lets list controls that show items through ToString display it, while
    ''' ItemData carries the index.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return sVal
    End Function 'ToString
End Class
