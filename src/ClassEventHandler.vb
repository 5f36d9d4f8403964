''' <summary>
''' Raises an event carrying a room type and an on/off value. InvokeEventRmBox packs both into an
''' EventArgsRmBox and raises EventRmBox on the calling thread, with this object as sender.
''' </summary>
Public Class EventArgsRmBox
    Inherits System.EventArgs
    Private m_OnOff As Integer
    Private m_RmType As Integer

    Public Property OnOff() As Integer
        Get
            Return m_OnOff
        End Get
        Set(ByVal value As Integer)
            m_OnOff = value
        End Set
    End Property
    Public Property RmType() As Integer
        Get
            Return m_RmType
        End Get
        Set(ByVal value As Integer)
            m_RmType = value
        End Set
    End Property

End Class

Public Class ClassEventHandler

    Public Event EventRmBox(ByVal sender As Object, ByVal e As EventArgsRmBox)

    ''' <summary>
    ''' The parameters come rmType first, the reverse of the property order. If no handler is
    ''' subscribed, RaiseEvent does nothing.
    ''' </summary>
    Public Sub InvokeEventRmBox(ByVal rmType As Integer, ByVal onOff As Integer)
        Dim args As New EventArgsRmBox
        args.OnOff = onOff
        args.RmType = rmType
        RaiseEvent EventRmBox(Me, args)
    End Sub

End Class
