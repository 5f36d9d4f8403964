' Bundles two untyped collections, an ArrayList and a Hashtable, both created with each instance.
' The setters replace a whole collection, and readers must cast the items they take out.
Imports System.Collections

Public Class ClassLogInfo
    Private m_LogBinArray As New ArrayList

    Public Sub New()
    End Sub

    Private m_LogHash As New Hashtable

    Public Property LogBinArray() As ArrayList
        Get
            LogBinArray = m_LogBinArray
        End Get
        Set(ByVal value As ArrayList)
            m_LogBinArray = value
        End Set
    End Property

    Public Property LogHash() As Hashtable
        Get
            LogHash = m_LogHash
        End Get
        Set(ByVal value As Hashtable)
            m_LogHash = value
        End Set
    End Property
End Class
