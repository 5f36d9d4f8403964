Public Class FormRmBox
    Inherits System.Windows.Forms.Form

    Public WithEvents m_EventHandler As New ClassEventHandler

    ''' <summary>
    ''' Nine slots, indices 0 to 8, filled by SetControlToTable.
    ''' </summary>
    Private m_VM3000EUserControl(8) As UserControlVM3000E

    Private mouseDownPoint As Point = Point.Empty
    Private m_SetData As ClassSetData = Nothing
    Private m_OnDisp As Integer = 0
    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal Value As ClassSetData)
            m_SetData = Value
        End Set
    End Property
    ''' <summary>
    ''' 1 while the form is loaded and 0 after it closes.
    ''' </summary>
    Public Property OnDisp() As Integer
        Get
            Return m_OnDisp
        End Get
        Set(ByVal Value As Integer)
            m_OnDisp = Value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' A press on the picture or label starts a drag the same way as a press on its panel.
        AddHandler PanelRM300MF.MouseDown, AddressOf PanelRM300MF_MouseDown
        AddHandler PictureBoxRM300MF.MouseDown, AddressOf PanelRM300MF_MouseDown
        AddHandler LabelRM300MF.MouseDown, AddressOf PanelRM300MF_MouseDown
        AddHandler PanelRM200M.MouseDown, AddressOf PanelRM200M_MouseDown
        AddHandler PictureBoxRM200M.MouseDown, AddressOf PanelRM200M_MouseDown
        AddHandler LabelRM200M.MouseDown, AddressOf PanelRM200M_MouseDown
    End Sub

    Private Sub FormRmBox_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        OnDisp = 0
    End Sub

    Private Sub FormRmBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer = 0

        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        ' This must run before the loop below, which reads the table.
        SetControlToTable()
        mUserControlSystem1.UserControlVM3000VA1.EventHandler = Me.m_EventHandler
        ' All nine panels are hooked, hidden ones included, so a unit shown later through the
        ' Number of VM-3000Es combo takes an RM-200M without the RM BOX being opened again.
        For i = 0 To UBound(m_VM3000EUserControl)
            m_VM3000EUserControl(i).EventHandler = Me.m_EventHandler
        Next

        Me.Text = ClsLanguage.FormRMBOX
        Me.Font = ClsLanguage.Font9
        ' The labels set their own Font in the designer, so they do not follow Me.Font and need it
        ' set here.
        LabelRM300MF.Font = ClsLanguage.Font10
        LabelRM200M.Font = ClsLanguage.Font10
        SetRmBoxEnabled()
        OnDisp = 1
    End Sub

    Private Sub SetControlToTable()
        m_VM3000EUserControl(0) = mUserControlSystem1.UserControlVM3000E1
        m_VM3000EUserControl(1) = mUserControlSystem1.UserControlVM3000E2
        m_VM3000EUserControl(2) = mUserControlSystem1.UserControlVM3000E3
        m_VM3000EUserControl(3) = mUserControlSystem1.UserControlVM3000E4
        m_VM3000EUserControl(4) = mUserControlSystem1.UserControlVM3000E5
        m_VM3000EUserControl(5) = mUserControlSystem1.UserControlVM3000E6
        m_VM3000EUserControl(6) = mUserControlSystem1.UserControlVM3000E7
        m_VM3000EUserControl(7) = mUserControlSystem1.UserControlVM3000E8
        m_VM3000EUserControl(8) = mUserControlSystem1.UserControlVM3000E9
    End Sub

    Private Sub PanelRM300MF_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRM300MF.MouseMove, PictureBoxRM300MF.MouseMove, LabelRM300MF.MouseMove
        If Not mouseDownPoint.IsEmpty Then
            ' The drag starts only after the pointer leaves a DragSize box centred on the press
            ' point. With a 4x4 drag size and a press at (50,30), the box spans X 48 to 52 and Y
            ' 28 to 32.
            Dim dragBoxFromMouseDown As Rectangle = New Rectangle(CInt(mouseDownPoint.X - (SystemInformation.DragSize.Width / 2)), CInt(mouseDownPoint.Y - (SystemInformation.DragSize.Height / 2)), SystemInformation.DragSize.Width, SystemInformation.DragSize.Height)
            If Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                Dim bmp As Image = My.Resources.Resources.RM_300MF
                ' Stored under its type, which is what the VA/VE drop targets ask for
                ' (GetType(Bitmap)); Mono does not map the "Bitmap" format name to that type.
                Dim dgcopy As New DataObject(bmp)
                ' The drop target reads the module type from the string format; the bitmap is
                ' the picture the slot then shows.
                dgcopy.SetData(DataFormats.StringFormat, enumRmType.RM300MF)
                ' Clearing the point stops further moves from starting a second drag until the
                ' next press. It is cleared before the drag, not after: Mono ends its drag loop with
                ' Application.DoEvents, which can deliver a queued move here before DoDragDrop
                ' returns, and a second drag started then swallows the drop.
                mouseDownPoint = Point.Empty
                ' DoDragDrop blocks until the drop or cancel, so the next call runs only after the
                ' drag has ended.
                PanelRM300MF.DoDragDrop(dgcopy, DragDropEffects.All)

                m_EventHandler.InvokeEventRmBox(enumRmBoxID.ID_RM300MF, 0)
            End If
        End If
    End Sub

    Private Sub PanelRM300MF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRM300MF.MouseUp, PictureBoxRM300MF.MouseUp, LabelRM300MF.MouseUp
        m_EventHandler.InvokeEventRmBox(enumRmBoxID.ID_RM300MF, 0)
        mouseDownPoint = Point.Empty
    End Sub
    Private Sub PanelRM300MF_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles PanelRM300MF.QueryContinueDrag, PictureBoxRM300MF.QueryContinueDrag, LabelRM300MF.QueryContinueDrag
        ' Bit 2 of KeyState is the right mouse button; pressing it during a drag cancels the drop.
        If (e.KeyState And 2) = 2 Then
            e.Action = DragAction.Cancel
        End If
    End Sub

    Private Sub PanelRM200M_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRM200M.MouseMove, PictureBoxRM200M.MouseMove, LabelRM200M.MouseMove
        If Not mouseDownPoint.IsEmpty Then
            Dim dragBoxFromMouseDown As Rectangle = New Rectangle(CInt(mouseDownPoint.X - (SystemInformation.DragSize.Width / 2)), CInt(mouseDownPoint.Y - (SystemInformation.DragSize.Height / 2)), SystemInformation.DragSize.Width, SystemInformation.DragSize.Height)
            If Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                Dim bmp As Image = My.Resources.Resources.RM_200M
                ' Stored under its type, which is what the VA/VE drop targets ask for
                ' (GetType(Bitmap)); Mono does not map the "Bitmap" format name to that type.
                Dim dgcopy As New DataObject(bmp)
                dgcopy.SetData(DataFormats.StringFormat, enumRmType.RM200M)
                mouseDownPoint = Point.Empty
                PanelRM200M.DoDragDrop(dgcopy, DragDropEffects.All)
                m_EventHandler.InvokeEventRmBox(enumRmBoxID.ID_RM200M, 0)
            End If
        End If
    End Sub
    Private Sub PanelRM200M_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRM200M.MouseUp, PictureBoxRM200M.MouseUp, LabelRM200M.MouseUp
        m_EventHandler.InvokeEventRmBox(enumRmBoxID.ID_RM200M, 0)
        mouseDownPoint = Point.Empty
    End Sub
    Private Sub PanelRM200M_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles PanelRM200M.QueryContinueDrag, PictureBoxRM200M.QueryContinueDrag, LabelRM200M.QueryContinueDrag
        If (e.KeyState And 2) = 2 Then
            e.Action = DragAction.Cancel
        End If
    End Sub


    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim Param As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Adds the Win32 CS_NOCLOSE class style, which turns off the Close item on the window
            ' menu and the title-bar close button.
            Param.ClassStyle = Param.ClassStyle Or &H200
            Return Param
        End Get
    End Property

End Class
