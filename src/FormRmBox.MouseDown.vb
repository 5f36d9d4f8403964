Partial Class FormRmBox

    ''' <summary>
    ''' Wired in New for the RM-300MF panel, picture and label. Keeps the press point, from which
    ''' MouseMove starts the drag, and tells the VA/VE panels to highlight the free slots (onOff 1);
    ''' MouseUp or the end of the drag sends 0.
    ''' </summary>
    Private Sub PanelRM300MF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouseDownPoint = e.Location
        m_EventHandler.InvokeEventRmBox(enumRmBoxID.ID_RM300MF, 1)
    End Sub

    ''' <summary>
    ''' The same for the RM-200M tile.
    ''' </summary>
    Private Sub PanelRM200M_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouseDownPoint = e.Location
        m_EventHandler.InvokeEventRmBox(enumRmBoxID.ID_RM200M, 1)
    End Sub

End Class
