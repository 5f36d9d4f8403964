Partial Public Class ClassLanguage

#Region " Printing "

    Public ReadOnly Property PrintTitleSetData() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintTitleSetData"))
                If str IsNot Nothing Then
                    m_PrintTitleSetData = str
                End If
            End If
            Return m_PrintTitleSetData
        End Get
    End Property

    Public ReadOnly Property PrintTitleCompositionFigure() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintTitleCompositionFigure"))
                If str IsNot Nothing Then
                    m_PrintTitleCompositionFigure = str
                End If
            End If
            Return m_PrintTitleCompositionFigure
        End Get
    End Property

    Public ReadOnly Property PrintTitleSystem() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintTitleSystem"))
                If str IsNot Nothing Then
                    m_PrintTitleSystem = str
                End If
            End If
            Return m_PrintTitleSystem
        End Get
    End Property

    Public ReadOnly Property PrintNumberOfVM3000E() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintNumberOfVM3000E"))
                If str IsNot Nothing Then
                    m_PrintNumberOfVM3000E = str
                End If
            End If
            Return m_PrintNumberOfVM3000E
        End Get
    End Property

    Public ReadOnly Property PrintNumberOfRM300MF() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintNumberOfRM300MF"))
                If str IsNot Nothing Then
                    m_PrintNumberOfRM300MF = str
                End If
            End If
            Return m_PrintNumberOfRM300MF
        End Get
    End Property

    Public ReadOnly Property PrintNumberOfRM320() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintNumberOfRM320"))
                If str IsNot Nothing Then
                    m_PrintNumberOfRM320 = str
                End If
            End If
            Return m_PrintNumberOfRM320
        End Get
    End Property

    Public ReadOnly Property PrintNumberOfRM200M() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintNumberOfRM200M"))
                If str IsNot Nothing Then
                    m_PrintNumberOfRM200M = str
                End If
            End If
            Return m_PrintNumberOfRM200M
        End Get
    End Property

    Public ReadOnly Property PrintNumberOfRM210() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintNumberOfRM210"))
                If str IsNot Nothing Then
                    m_PrintNumberOfRM210 = str
                End If
            End If
            Return m_PrintNumberOfRM210
        End Get
    End Property

#End Region

End Class
