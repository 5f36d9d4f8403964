''' <summary>
''' Holds one log record in two forms: raw integer fields and display strings in the Str-prefixed
''' fields. The integer fields cover date and time parts, code values and high/low pairs. The class
''' only stores values and never converts between the two forms, so a caller that changes a raw
''' field must also refresh the matching string itself. Every field starts at zero or an empty
''' string, and both arrays are allocated with each instance, so a freshly created record can be
''' read without null checks.
''' </summary>
Public Class ClassLogBinData
    ''' <summary>
    ''' Date and time parts are separate integers with no range checks, so a value such as month 13
    ''' is kept exactly as given.
    ''' </summary>
    Private m_Year As Integer = 0
    Private m_Month As Integer = 0
    Private m_Day As Integer = 0
    Private m_Hour As Integer = 0
    Private m_Minute As Integer = 0
    Private m_Second As Integer = 0
    ''' <summary>
    ''' TimeStamp is an independent string; it is not built from Year through Second, and nothing
    ''' here keeps the two in agreement.
    ''' </summary>
    Private m_TimeStamp As String = ""
    Private m_Mode As Integer = 0
    Private m_Kind As Integer = 0
    ''' <summary>
    ''' DataKind, TimeStamp and Extra are the raw fields with no Str-prefixed counterpart below.
    ''' </summary>
    Private m_DataKind As Integer = 0
    Private m_DataEquipment As Integer = 0
    ''' <summary>
    ''' Address, No and Note each arrive split into high and low integers, while the display side
    ''' keeps a single string per pair (StrDataAddress, StrDataNo, StrDataNote).
    ''' </summary>
    Private m_DataAddressH As Integer = 0
    Private m_DataAddressL As Integer = 0
    Private m_DataFactor As Integer = 0
    Private m_DataDetail As Integer = 0
    Private m_DataNoH As Integer = 0
    Private m_DataNoL As Integer = 0
    Private m_DataNoteH As Integer = 0
    Private m_DataNoteL As Integer = 0
    Private m_DataAction As Integer = 0
    ''' <summary>
    ''' Name is a fixed 32-byte buffer (indices 0 to 31) and Extra holds 12 integers (indices 0 to
    ''' 11).
    ''' </summary>
    Private m_Name(31) As Byte
    Private m_Extra(11) As Integer

    ''' <summary>
    ''' Display strings start empty rather than Nothing, so measuring or concatenating them on a new
    ''' record needs no null check.
    ''' </summary>
    Private m_StrDate As String = ""
    Private m_StrTime As String = ""
    Private m_StrMode As String = ""
    Private m_StrKind As String = ""
    Private m_StrDataEquipment As String = ""
    Private m_StrDataAddress As String = ""
    Private m_StrDataFactor As String = ""
    Private m_StrDataDetail As String = ""
    Private m_StrDataNo As String = ""
    Private m_StrDataNote As String = ""
    Private m_StrDataAction As String = ""
    Private m_StrName As String = ""

    Public Property Year() As Integer
        Get
            Year = m_Year
        End Get
        Set(ByVal Value As Integer)
            m_Year = Value
        End Set
    End Property

    Public Property Month() As Integer
        Get
            Month = m_Month
        End Get
        Set(ByVal Value As Integer)
            m_Month = Value
        End Set
    End Property

    Public Property Day() As Integer
        Get
            Day = m_Day
        End Get
        Set(ByVal Value As Integer)
            m_Day = Value
        End Set
    End Property

    Public Property Hour() As Integer
        Get
            Hour = m_Hour
        End Get
        Set(ByVal Value As Integer)
            m_Hour = Value
        End Set
    End Property

    Public Property Minute() As Integer
        Get
            Minute = m_Minute
        End Get
        Set(ByVal Value As Integer)
            m_Minute = Value
        End Set
    End Property

    Public Property Second() As Integer
        Get
            Second = m_Second
        End Get
        Set(ByVal Value As Integer)
            m_Second = Value
        End Set
    End Property

    Public Property TimeStamp() As String
        Get
            TimeStamp = m_TimeStamp
        End Get
        Set(ByVal Value As String)
            m_TimeStamp = Value
        End Set
    End Property

    Public Property Mode() As Integer
        Get
            Mode = m_Mode
        End Get
        Set(ByVal Value As Integer)
            m_Mode = Value
        End Set
    End Property

    Public Property Kind() As Integer
        Get
            Kind = m_Kind
        End Get
        Set(ByVal Value As Integer)
            m_Kind = Value
        End Set
    End Property

    Public Property DataKind() As Integer
        Get
            DataKind = m_DataKind
        End Get
        Set(ByVal Value As Integer)
            m_DataKind = Value
        End Set
    End Property

    Public Property DataEquipment() As Integer
        Get
            DataEquipment = m_DataEquipment
        End Get
        Set(ByVal Value As Integer)
            m_DataEquipment = Value
        End Set
    End Property

    Public Property DataAddressH() As Integer
        Get
            DataAddressH = m_DataAddressH
        End Get
        Set(ByVal Value As Integer)
            m_DataAddressH = Value
        End Set
    End Property

    Public Property DataAddressL() As Integer
        Get
            DataAddressL = m_DataAddressL
        End Get
        Set(ByVal Value As Integer)
            m_DataAddressL = Value
        End Set
    End Property

    Public Property DataFactor() As Integer
        Get
            DataFactor = m_DataFactor
        End Get
        Set(ByVal Value As Integer)
            m_DataFactor = Value
        End Set
    End Property

    Public Property DataDetail() As Integer
        Get
            DataDetail = m_DataDetail
        End Get
        Set(ByVal Value As Integer)
            m_DataDetail = Value
        End Set
    End Property

    Public Property DataNoH() As Integer
        Get
            DataNoH = m_DataNoH
        End Get
        Set(ByVal Value As Integer)
            m_DataNoH = Value
        End Set
    End Property

    Public Property DataNoL() As Integer
        Get
            DataNoL = m_DataNoL
        End Get
        Set(ByVal Value As Integer)
            m_DataNoL = Value
        End Set
    End Property

    Public Property DataNoteH() As Integer
        Get
            DataNoteH = m_DataNoteH
        End Get
        Set(ByVal Value As Integer)
            m_DataNoteH = Value
        End Set
    End Property

    Public Property DataNoteL() As Integer
        Get
            DataNoteL = m_DataNoteL
        End Get
        Set(ByVal Value As Integer)
            m_DataNoteL = Value
        End Set
    End Property

    Public Property DataAction() As Integer
        Get
            DataAction = m_DataAction
        End Get
        Set(ByVal Value As Integer)
            m_DataAction = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the internal array itself, so writing into the returned bytes changes
    ''' this record. The setter stores whatever array it receives, of any length or Nothing, in
    ''' place of the 32-byte buffer.
    ''' </summary>
    Public Property Name() As Byte()
        Get
            Name = m_Name
        End Get
        Set(ByVal Value As Byte())
            m_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' Same rules as Name: callers get the live 12-element array, and an assigned array replaces it
    ''' without any length check.
    ''' </summary>
    Public Property Extra() As Integer()
        Get
            Extra = m_Extra
        End Get
        Set(ByVal Value As Integer())
            m_Extra = Value
        End Set
    End Property

    ''' <summary>
    ''' StrDate and StrTime are plain strings; assigning them leaves Year through Second untouched,
    ''' and the reverse also holds.
    ''' </summary>
    Public Property StrDate() As String
        Get
            StrDate = m_StrDate
        End Get
        Set(ByVal Value As String)
            m_StrDate = Value
        End Set
    End Property

    Public Property StrTime() As String
        Get
            StrTime = m_StrTime
        End Get
        Set(ByVal Value As String)
            m_StrTime = Value
        End Set
    End Property

    Public Property StrMode() As String
        Get
            StrMode = m_StrMode
        End Get
        Set(ByVal Value As String)
            m_StrMode = Value
        End Set
    End Property

    Public Property StrKind() As String
        Get
            StrKind = m_StrKind
        End Get
        Set(ByVal Value As String)
            m_StrKind = Value
        End Set
    End Property

    Public Property StrDataEquipment() As String
        Get
            StrDataEquipment = m_StrDataEquipment
        End Get
        Set(ByVal Value As String)
            m_StrDataEquipment = Value
        End Set
    End Property

    Public Property StrDataAddress() As String
        Get
            StrDataAddress = m_StrDataAddress
        End Get
        Set(ByVal Value As String)
            m_StrDataAddress = Value
        End Set
    End Property

    Public Property StrDataFactor() As String
        Get
            StrDataFactor = m_StrDataFactor
        End Get
        Set(ByVal Value As String)
            m_StrDataFactor = Value
        End Set
    End Property

    Public Property StrDataDetail() As String
        Get
            StrDataDetail = m_StrDataDetail
        End Get
        Set(ByVal Value As String)
            m_StrDataDetail = Value
        End Set
    End Property

    Public Property StrDataNo() As String
        Get
            StrDataNo = m_StrDataNo
        End Get
        Set(ByVal Value As String)
            m_StrDataNo = Value
        End Set
    End Property

    Public Property StrDataNote() As String
        Get
            StrDataNote = m_StrDataNote
        End Get
        Set(ByVal Value As String)
            m_StrDataNote = Value
        End Set
    End Property

    Public Property StrDataAction() As String
        Get
            StrDataAction = m_StrDataAction
        End Get
        Set(ByVal Value As String)
            m_StrDataAction = Value
        End Set
    End Property

    Public Property StrName() As String
        Get
            StrName = m_StrName
        End Get
        Set(ByVal Value As String)
            m_StrName = Value
        End Set
    End Property
End Class
