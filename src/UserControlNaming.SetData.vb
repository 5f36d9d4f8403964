' Windows Forms user control part exposing a ClassSetData object through a read-write property
' kept in m_SetData.
Partial Public Class UserControlNaming
    Inherits System.Windows.Forms.UserControl

    Private WithEvents PanelVaErm3 As System.Windows.Forms.Panel

    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal Value As ClassSetData)
            ' Stored with no check, so Nothing is accepted and returned as is.
            m_SetData = Value
        End Set
    End Property

End Class
