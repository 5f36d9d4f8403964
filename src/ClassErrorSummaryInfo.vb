''' <summary>
''' Wraps one ArrayList, created empty, which the property returns directly and lets callers replace
''' entirely.
''' </summary>
Public Class ClassErrorSummaryInfo

    Private m_ErrorSummaryArray As New System.Collections.ArrayList
    Property ErrorSummaryArray() As System.Collections.ArrayList
        Get
            Return m_ErrorSummaryArray
        End Get
        Set(ByVal value As ArrayList)
            m_ErrorSummaryArray = value
        End Set
    End Property

End Class
