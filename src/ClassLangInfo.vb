' Holds one localization language's number, display name, file name, font string and a flag for
' whether its file exists, all as plain get/set properties with no validation or side effects.
Option Explicit On 
Option Strict On
''' <summary>
''' ローカライズする言語の情報クラス
''' </summary>
''' <remarks></remarks>
Public Class ClassLangInfo
    Private m_No As Integer
    ''' <summary>
    ''' Name, file name and font string start as Nothing until assigned.
    ''' </summary>
    Private m_Name As String
    Private m_FileName As String
    Private m_FontStr As String
    ''' <summary>
    ''' Nothing in this class checks the file system; the flag is whatever the caller assigns and is
    ''' False by default.
    ''' </summary>
    Private m_FileExist As Boolean

    ''' <summary>
    ''' 言語番号
    ''' </summary>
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
    ''' 言語名
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' 言語ファイル名
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FileName() As String
        Get
            Return m_FileName
        End Get
        Set(ByVal Value As String)
            m_FileName = Value
        End Set
    End Property

    ''' <summary>
    ''' 言語フォント
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FontString() As String
        Get
            Return m_FontStr
        End Get
        Set(ByVal Value As String)
            m_FontStr = Value
        End Set
    End Property

    ''' <summary>
    ''' 言語ファイルがあるかどうか示すFlag
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FileExist() As Boolean
        Get
            Return m_FileExist
        End Get
        Set(ByVal Value As Boolean)
            m_FileExist = Value
        End Set
    End Property
End Class
