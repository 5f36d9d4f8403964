''' <summary>
''' Holds one log row entirely as text, apart from the integer No. Values are either passed together
''' to the full constructor or set one by one through the properties after the empty constructor. No
''' field is checked or converted on the way in or out.
''' </summary>
Public Class ClassLogData
    Private m_No As Integer
    Private m_dat As String
    Private m_Tim As String
    Private m_Mode As String
    Private m_Kind As String
    Private m_Equipment As String
    Private m_Address As String
    Private m_Factor As String
    Private m_Content1 As String
    Private m_Content2 As String
    Private m_Content3 As String
    Private m_Action As String
    Private m_Name As String

    ''' <summary>
    ''' After this constructor every string field stays Nothing, not an empty string, until its
    ''' property is set, so readers must allow for Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Arguments are copied straight into the fields in declaration order, which is not the
    ''' property order. Here dat is second and tim third, although the Tim property is declared
    ''' before Dat.
    ''' </summary>
    Public Sub New(ByVal no As Integer, ByVal dat As String, ByVal tim As String, ByVal mode As String, ByVal kind As String, ByVal equipment As String, ByVal address As String, ByVal factor As String, ByVal content1 As String, ByVal content2 As String, ByVal content3 As String, ByVal action As String, ByVal name As String)
        m_No = no
        m_dat = dat
        m_Tim = tim
        m_Mode = mode
        m_Kind = kind
        m_Equipment = equipment
        m_Address = address
        m_Factor = factor
        m_Content1 = content1
        m_Content2 = content2
        m_Content3 = content3
        m_Action = action
        m_Name = name
    End Sub

    ''' <summary>
    ''' No is the only numeric field; it takes whatever the caller supplies, with no uniqueness or
    ''' ordering enforced here.
    ''' </summary>
    Public Property No() As Integer
        Get
            No = m_No
        End Get
        Set(ByVal Value As Integer)
            m_No = Value
        End Set
    End Property

    Public Property Tim() As String
        Get
            Tim = m_Tim
        End Get
        Set(ByVal Value As String)
            m_Tim = Value
        End Set
    End Property

    Public Property Dat() As String
        Get
            Dat = m_dat
        End Get
        Set(ByVal Value As String)
            m_dat = Value
        End Set
    End Property

    Public Property Mode() As String
        Get
            Mode = m_Mode
        End Get
        Set(ByVal Value As String)
            m_Mode = Value
        End Set
    End Property

    Public Property Kind() As String
        Get
            Kind = m_Kind
        End Get
        Set(ByVal Value As String)
            m_Kind = Value
        End Set
    End Property

    Public Property Equipment() As String
        Get
            Equipment = m_Equipment
        End Get
        Set(ByVal Value As String)
            m_Equipment = Value
        End Set
    End Property

    Public Property Address() As String
        Get
            Address = m_Address
        End Get
        Set(ByVal Value As String)
            m_Address = Value
        End Set
    End Property

    Public Property Factor() As String
        Get
            Factor = m_Factor
        End Get
        Set(ByVal Value As String)
            m_Factor = Value
        End Set
    End Property

    ''' <summary>
    ''' Content1 to Content3 are three independent text slots that this class treats identically.
    ''' </summary>
    Public Property Content1() As String
        Get
            Content1 = m_Content1
        End Get
        Set(ByVal Value As String)
            m_Content1 = Value
        End Set
    End Property

    Public Property Content2() As String
        Get
            Content2 = m_Content2
        End Get
        Set(ByVal Value As String)
            m_Content2 = Value
        End Set
    End Property

    Public Property Content3() As String
        Get
            Content3 = m_Content3
        End Get
        Set(ByVal Value As String)
            m_Content3 = Value
        End Set
    End Property

    Public Property Action() As String
        Get
            Action = m_Action
        End Get
        Set(ByVal Value As String)
            m_Action = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Name = m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property
End Class
