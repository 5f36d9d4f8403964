''' <summary>
''' Keeps the cursor positions of the menu, setting and display screens as plain integers, and each
''' one starts at 0. Every property reads or writes its backing field directly, with no range check.
''' The code that draws a screen must therefore keep each index within that screen's item count.
''' Unlike the setting classes beside it, this class is not marked Serializable, so the runtime
''' serializer rejects it.
''' </summary>
Public Class ClassDisplayData

    Inherits System.Object

#Region "変数"

    ''' <summary>メインメニュー表示時の選択項目</summary>
    Private m_SelectMainMenu As Integer = 0
    ''' <summary>メニュー選択項目(R99/R50/C300)</summary>
    Private m_SelectMenu As Integer = 0
    ''' <summary>設定時の選択項目(R99/R50/C300)</summary>
    Private m_SelectSetData As Integer = 0
    ''' <summary>VaVe表示項目(遮断器)</summary>
    Private m_DispVaVeIdx As Integer = 0
    ''' <summary>RmMf表示項目</summary>
    Private m_DispRmMfIdx As Integer = 0
    ''' <summary>室モード/ZONEモード(0:室 / 1:ZONE)</summary>
    Private m_DispRmOrMf As Integer = 0
    ''' <summary>設定室(ZONENo)</summary>
    Private m_DispSelRmMfIdx As Integer = 0
    ''' <summary>時間設定表示項目(SW項目)</summary>
    Private m_DispTmSwIdx As Integer = 0
    ''' <summary>操作履歴表示時の項目</summary>
    Private m_LogContent As Integer = 0

#End Region

#Region "プロパティー"

    ''' <summary>メインメニュー表示時の選択項目</summary>
    Public Property SelectMainMenu() As Integer
        Get
            Return Me.m_SelectMainMenu
        End Get
        Set(ByVal Value As Integer)
            ' Any value is stored, negatives included. A screen that uses this value as an index
            ' must clamp it first, because a value kept from a longer menu can point past the end
            ' of a shorter one.
            Me.m_SelectMainMenu = Value
        End Set
    End Property

    ''' <summary>メニュー選択項目(R99/R50/C300)</summary>
    Public Property SelectMenu() As Integer
        Get
            Return Me.m_SelectMenu
        End Get
        Set(ByVal Value As Integer)
            Me.m_SelectMenu = Value
        End Set
    End Property

    ''' <summary>設定時の選択項目(R99/R50/C300)</summary>
    Public Property SelectSetData() As Integer
        Get
            Return Me.m_SelectSetData
        End Get
        Set(ByVal Value As Integer)
            Me.m_SelectSetData = Value
        End Set
    End Property

    ''' <summary>VaVe表示項目(遮断器)</summary>
    Public Property DispVaVeIdx() As Integer
        Get
            Return Me.m_DispVaVeIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_DispVaVeIdx = Value
        End Set
    End Property

    ''' <summary>RmMf表示項目</summary>
    Public Property DispRmMfIdx() As Integer
        Get
            Return Me.m_DispRmMfIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_DispRmMfIdx = Value
        End Set
    End Property

    ''' <summary>室モード/ZONEモード(0:室 / 1:ZONE)</summary>
    Public Property DispRmOrMf() As Integer
        Get
            Return Me.m_DispRmOrMf
        End Get
        Set(ByVal Value As Integer)
            ' Any Integer is accepted, although only 0 (room) and 1 (ZONE) are documented. Nothing
            ' here rejects other values, so writers must keep to those two.
            Me.m_DispRmOrMf = Value
        End Set
    End Property

    ''' <summary>設定室(ZONENo)</summary>
    Public Property DispSelRmMfIdx() As Integer
        Get
            Return Me.m_DispSelRmMfIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_DispSelRmMfIdx = Value
        End Set
    End Property

    ''' <summary>時間設定表示項目(SW項目)</summary>
    Public Property DispTmSwIdx() As Integer
        Get
            Return Me.m_DispTmSwIdx
        End Get
        Set(ByVal Value As Integer)
            Me.m_DispTmSwIdx = Value
        End Set
    End Property

    ''' <summary>操作履歴表示時の項目</summary>
    Public Property LogContent() As Integer
        Get
            Return Me.m_LogContent
        End Get
        Set(ByVal Value As Integer)
            ' Nothing in this class resets the value, so it holds whatever was last written until
            ' a caller writes 0 again.
            Me.m_LogContent = Value
        End Set
    End Property

#End Region

End Class
