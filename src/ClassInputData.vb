Option Explicit On
Option Strict On
#Region "ClassInputData"
''' <summary>
''' Binary serialization stores the private fields by name, so renaming them breaks data serialized
''' earlier.
''' </summary>
<Serializable()> _
Public Class ClassInputData
    ''' <summary>
    ''' Every field starts at 0, so a row that was never filled reads as index 0 everywhere.
    ''' </summary>
    Private m_No As Integer = 0 '行番号
    ''' <summary>
    ''' These hold indexes, not names, and the setters accept any integer without checking it
    ''' against a list.
    ''' </summary>
    Private m_SoundSourceNameIdx As Integer = 0   '音源名
    Private m_OutputTerminalNameIdx As Integer = 0   '出力端子名
    Private m_ZoneNameIdx As Integer = 0   'エリア名
    ''' <summary>
    ''' The setter does not limit the value to 0 or 1.
    ''' </summary>
    Private m_ModeIdx As Integer = 0   'MOdeIdx(0:Pri 1:Sec)
    Private m_BreakFuncIdx As Integer = 0   'BreakFuncIdx
    
    ''' <summary>
    ''' 行番号　(* No *)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property No() As Integer
        Get
            Return m_No
        End Get
        Set(ByVal Value As Integer)
            m_No = Value
        End Set
    End Property

    ''' <summary>
    ''' 音源名　(* SoundSourceNameIdx *)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SoundSourceNameIdx() As Integer
        Get
            Return m_SoundSourceNameIdx
        End Get
        Set(ByVal Value As Integer)
            m_SoundSourceNameIdx = Value
        End Set
    End Property

    ''' <summary>
    ''' 出力端子名　(* OutputTerminalNameIdx *)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property OutputTerminalNameIdx() As Integer
        Get
            Return m_OutputTerminalNameIdx
        End Get
        Set(ByVal Value As Integer)
            m_OutputTerminalNameIdx = Value
        End Set
    End Property

    ''' <summary>
    ''' エリア名　(* ZoneNameIdx *)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ZoneNameIdx() As Integer
        Get
            Return m_ZoneNameIdx
        End Get
        Set(ByVal Value As Integer)
            m_ZoneNameIdx = Value
        End Set
    End Property

    ''' <summary>
    ''' モード　(* ModeIdx *)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ModeIdx() As Integer
        Get
            Return m_ModeIdx
        End Get
        Set(ByVal Value As Integer)
            m_ModeIdx = Value
        End Set
    End Property

    ''' <summary>
    ''' 割り込み機能　(* BreakFuncIdx *)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BreakFuncIdx() As Integer
        Get
            Return m_BreakFuncIdx
        End Get
        Set(ByVal Value As Integer)
            m_BreakFuncIdx = Value
        End Set
    End Property

End Class
#End Region
