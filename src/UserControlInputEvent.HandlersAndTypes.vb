' Writes the user's choices from a grid of per-row combo boxes, and from clicks on multi-function
' switch panels, into m_SetData, at a location picked by m_DispType, m_UnitNo and m_ExtNo. Each
' handler finds its row either by parsing the control's Tag or by searching m_Rows for the sender.
' Each handler writes a value only when it differs from the stored one. A real change in the first
' content column rebuilds that row's dependent lists, resets any row that CheckRepeatingEOL
' reports, and refreshes the error list button. The handlers read m_SetData, m_Rows and
' m_InputItems, so these must be filled before any of these events fire.
Partial Public Class UserControlInputEvent
    Inherits UserControl

    ''' <summary>
    ''' Chooses which branch of m_SetData the rows edit. The VA kinds index General or Emergency by
    ''' row directly, and the E kinds go through Ve(m_UnitNo). RM300MF and RM200M write into
    ''' Configuration. None matches no Case in the handlers, so selections made under it are not
    ''' stored.
    ''' </summary>
    Public Enum DispType
        None
        GeneralVA
        GeneralE
        EmergencyVA
        EmergencyE
        RM300MF
        RM200M
    End Enum

    Private Sub ComboBoxContents1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ComboBoxContents1_14.SelectedIndexChanged, ComboBoxContents1_13.SelectedIndexChanged, _
                ComboBoxContents1_12.SelectedIndexChanged, ComboBoxContents1_11.SelectedIndexChanged, _
                ComboBoxContents1_10.SelectedIndexChanged, ComboBoxContents1_9.SelectedIndexChanged, _
                ComboBoxContents1_8.SelectedIndexChanged, ComboBoxContents1_7.SelectedIndexChanged, _
                ComboBoxContents1_6.SelectedIndexChanged, ComboBoxContents1_5.SelectedIndexChanged, _
                ComboBoxContents1_4.SelectedIndexChanged, ComboBoxContents1_3.SelectedIndexChanged, _
                ComboBoxContents1_2.SelectedIndexChanged, ComboBoxContents1_1.SelectedIndexChanged
        Dim changed As Boolean
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim repeatIdx, extIdx As Integer
        Dim item As ClassCtrlInputItems.InputItem
        ' The Tag must hold the row number as text, or Integer.Parse throws.
        Dim rowIdx As Integer = Integer.Parse(CStr(cmb.Tag))
        ' A selection is required here, because a SelectedIndex of -1 makes this Items lookup
        ' throw.
        item = CType(cmb.Items(cmb.SelectedIndex), ClassCtrlInputItems.InputItem)
        changed = False
        Select Case m_DispType
            Case DispType.GeneralVA
                ' The value is compared before it is assigned, so choosing the item already stored
                ' leaves changed False and skips the follow-up work at the end.
                If m_SetData.General(rowIdx).ZoneNameIdx <> item.No Then
                    m_SetData.General(rowIdx).ZoneNameIdx = item.No
                    changed = True
                End If
            Case DispType.GeneralE
                If m_SetData.General.Ve(m_UnitNo)(rowIdx).ZoneNameIdx <> item.No Then
                    m_SetData.General.Ve(m_UnitNo)(rowIdx).ZoneNameIdx = item.No
                    changed = True
                End If
            Case DispType.EmergencyVA
                If m_SetData.Emergency(rowIdx).ZoneNameIdx <> item.No Then
                    m_SetData.Emergency(rowIdx).ZoneNameIdx = item.No
                    changed = True
                End If
            Case DispType.EmergencyE
                If m_SetData.Emergency.Ve(m_UnitNo)(rowIdx).ZoneNameIdx <> item.No Then
                    m_SetData.Emergency.Ve(m_UnitNo)(rowIdx).ZoneNameIdx = item.No
                    changed = True
                End If
            Case DispType.RM300MF
                ' With m_ExtNo 0 there is no RM320 block to address, so nothing is written.
                If m_ExtNo <> 0 Then
                    ' Each RM320 block is shared by two extension numbers. With m_ExtNo 3, extIdx
                    ' is Truncate(2/2)=1 and swIdx is rowIdx + 0. With m_ExtNo 4, extIdx is
                    ' Truncate(3/2)=1 and swIdx is rowIdx + 10, so the even number uses the upper
                    ' ten switches.
                    extIdx = CInt(Math.Truncate((m_ExtNo - 1) / 2))
                    Dim swIdx As Integer = CInt(rowIdx + ((m_ExtNo - 1) Mod 2) * 10.0)
                    If m_SetData.Configuration.VaMf(m_UnitNo).Rm320(extIdx)(swIdx).ZoneNameIdx <> item.No Then
                        m_SetData.Configuration.VaMf(m_UnitNo).Rm320(extIdx)(swIdx).ZoneNameIdx = item.No
                        changed = True
                    End If
                End If
            Case DispType.RM200M
                If m_ExtNo = 0 Then
                    ' On the base unit, rows 0 to 3 have no RSw entry and are ignored. Row 4 maps
                    ' to RSw(0), row 5 to RSw(1), and so on.
                    If rowIdx >= 4 Then
                        If m_SetData.Configuration(m_UnitNo).RSw(rowIdx - 4).ZoneNameIdx <> item.No Then
                            m_SetData.Configuration(m_UnitNo).RSw(rowIdx - 4).ZoneNameIdx = item.No
                            changed = True
                        End If
                    End If
                Else
                    ' Extension numbers start at 1, so m_ExtNo 1 addresses Rm210(0).
                    extIdx = m_ExtNo - 1
                    If m_SetData.Configuration(m_UnitNo).Rm210(extIdx)(rowIdx).ZoneNameIdx <> item.No Then
                        m_SetData.Configuration(m_UnitNo).Rm210(extIdx)(rowIdx).ZoneNameIdx = item.No
                        changed = True
                    End If
                End If
        End Select
        If changed Then
            ' The second and third content lists of this row depend on the first content choice.
            ' They are rebuilt against the function item currently selected in the same row.
            SetCont2Items(rowIdx, CType(m_Rows(rowIdx).Func.SelectedItem, ClassCtrlInputItems.InputItem))
            SetCont3Items(rowIdx, CType(m_Rows(rowIdx).Func.SelectedItem, ClassCtrlInputItems.InputItem))
            ' CheckRepeatingEOL returns -1 when no conflict exists. Otherwise it returns the index
            ' of another row, whose function selection is then put back to the first item.
            repeatIdx = m_InputItems.CheckRepeatingEOL(rowIdx)
            If repeatIdx <> -1 Then
                m_Rows(repeatIdx).Func.SelectedIndex = 0
            End If
            ModuleCommon.UpdateErrorListButton()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same row and address mapping as the first content column but stores the output
    ''' terminal index. A change here only refreshes the error list button and rebuilds no other
    ''' lists.
    ''' </summary>
    Private Sub ComboBoxContents2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ComboBoxContents2_14.SelectedIndexChanged, ComboBoxContents2_13.SelectedIndexChanged, _
                ComboBoxContents2_12.SelectedIndexChanged, ComboBoxContents2_11.SelectedIndexChanged, _
                ComboBoxContents2_10.SelectedIndexChanged, ComboBoxContents2_9.SelectedIndexChanged, _
                ComboBoxContents2_8.SelectedIndexChanged, ComboBoxContents2_7.SelectedIndexChanged, _
                ComboBoxContents2_6.SelectedIndexChanged, ComboBoxContents2_5.SelectedIndexChanged, _
                ComboBoxContents2_4.SelectedIndexChanged, ComboBoxContents2_3.SelectedIndexChanged, _
                ComboBoxContents2_2.SelectedIndexChanged, ComboBoxContents2_1.SelectedIndexChanged
        Dim changed As Boolean
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim extIdx As Integer
        Dim item As ClassCtrlInputItems.InputItem
        Dim rowIdx As Integer = Integer.Parse(CStr(cmb.Tag))
        item = CType(cmb.Items(cmb.SelectedIndex), ClassCtrlInputItems.InputItem)
        changed = False
        Select Case m_DispType
            Case DispType.GeneralVA
                If m_SetData.General(rowIdx).OutputTerminalNameIdx <> item.No Then
                    m_SetData.General(rowIdx).OutputTerminalNameIdx = item.No
                    changed = True
                End If
            Case DispType.GeneralE
                If m_SetData.General.Ve(m_UnitNo)(rowIdx).OutputTerminalNameIdx <> item.No Then
                    m_SetData.General.Ve(m_UnitNo)(rowIdx).OutputTerminalNameIdx = item.No
                    changed = True
                End If
            Case DispType.EmergencyVA
                If m_SetData.Emergency(rowIdx).OutputTerminalNameIdx <> item.No Then
                    m_SetData.Emergency(rowIdx).OutputTerminalNameIdx = item.No
                    changed = True
                End If
            Case DispType.EmergencyE
                If m_SetData.Emergency.Ve(m_UnitNo)(rowIdx).OutputTerminalNameIdx <> item.No Then
                    m_SetData.Emergency.Ve(m_UnitNo)(rowIdx).OutputTerminalNameIdx = item.No
                    changed = True
                End If
            Case DispType.RM300MF
                If m_ExtNo <> 0 Then
                    extIdx = CInt(Math.Truncate((m_ExtNo - 1) / 2))
                    Dim swIdx As Integer = CInt(rowIdx + ((m_ExtNo - 1) Mod 2) * 10.0)
                    ' In the Configuration branches the field is OutputTerminalIdx, while the
                    ' General and Emergency branches use OutputTerminalNameIdx.
                    If m_SetData.Configuration.VaMf(m_UnitNo).Rm320(extIdx)(swIdx).OutputTerminalIdx <> item.No Then
                        m_SetData.Configuration.VaMf(m_UnitNo).Rm320(extIdx)(swIdx).OutputTerminalIdx = item.No
                        changed = True
                    End If
                End If
            Case DispType.RM200M
                If m_ExtNo = 0 Then
                    If rowIdx >= 4 Then
                        If m_SetData.Configuration(m_UnitNo).RSw(rowIdx - 4).OutputTerminalIdx <> item.No Then
                            m_SetData.Configuration(m_UnitNo).RSw(rowIdx - 4).OutputTerminalIdx = item.No
                            changed = True
                        End If
                    End If
                Else
                    extIdx = m_ExtNo - 1
                    If m_SetData.Configuration(m_UnitNo).Rm210(extIdx)(rowIdx).OutputTerminalIdx <> item.No Then
                        m_SetData.Configuration(m_UnitNo).Rm210(extIdx)(rowIdx).OutputTerminalIdx = item.No
                        changed = True
                    End If
                End If
        End Select
        If changed Then
            ModuleCommon.UpdateErrorListButton()
        End If
    End Sub

    ''' <summary>
    ''' The row is found by comparing the sender with each row's Cont3 rather than by reading the
    ''' Tag, so the search reads up to 13 entries of m_Rows.
    ''' </summary>
    Private Sub ComboBoxContents3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ComboBoxContents3_6.SelectedIndexChanged, ComboBoxContents3_5.SelectedIndexChanged, _
                ComboBoxContents3_4.SelectedIndexChanged, ComboBoxContents3_3.SelectedIndexChanged, _
                ComboBoxContents3_2.SelectedIndexChanged, ComboBoxContents3_1.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim item As ClassCtrlInputItems.InputItem = CType(cmb.Items(cmb.SelectedIndex), ClassCtrlInputItems.InputItem)
        Dim rowIdx As Integer
        For rowIdx = 0 To 12
            If sender.Equals(m_Rows(rowIdx).Cont3) Then
                Exit For
            End If
        Next
        ' If the sender matches no row, the loop finishes with rowIdx at 13. That value and any
        ' match past row 5 return here, so only the first six rows can be stored.
        If rowIdx > 5 Then
            Return
        End If
        ' Only the emergency kinds keep a break function index; for every other DispType the
        ' selection is not stored and the error list is not refreshed.
        Select Case m_DispType
            Case DispType.EmergencyVA
                If m_SetData.Emergency(rowIdx).BreakFuncIdx <> item.No Then
                    m_SetData.Emergency(rowIdx).BreakFuncIdx = item.No
                End If
            Case DispType.EmergencyE
                If m_SetData.Emergency.Ve(m_UnitNo)(rowIdx).BreakFuncIdx <> item.No Then
                    m_SetData.Emergency.Ve(m_UnitNo)(rowIdx).BreakFuncIdx = item.No
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same sender search and six-row limit as the third content column, but stores
    ''' ModeIdx for the emergency kinds only.
    ''' </summary>
    Private Sub ComboBoxMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ComboBoxMode6.SelectedIndexChanged, ComboBoxMode5.SelectedIndexChanged, _
                ComboBoxMode4.SelectedIndexChanged, ComboBoxMode3.SelectedIndexChanged, _
                ComboBoxMode2.SelectedIndexChanged, ComboBoxMode1.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim item As ClassCtrlInputItems.InputItem = CType(cmb.Items(cmb.SelectedIndex), ClassCtrlInputItems.InputItem)
        Dim rowIdx As Integer
        For rowIdx = 0 To 12
            If sender.Equals(m_Rows(rowIdx).Mode) Then
                Exit For
            End If
        Next
        If rowIdx > 5 Then
            Return
        End If
        Select Case m_DispType
            Case DispType.EmergencyVA
                If m_SetData.Emergency(rowIdx).ModeIdx <> item.No Then
                    m_SetData.Emergency(rowIdx).ModeIdx = item.No
                End If
            Case DispType.EmergencyE
                If m_SetData.Emergency.Ve(m_UnitNo)(rowIdx).ModeIdx <> item.No Then
                    m_SetData.Emergency.Ve(m_UnitNo)(rowIdx).ModeIdx = item.No
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Handles a click on the panel, label or picture box of any of four switches, all sharing one
    ''' Tag. A click toggles the switch's FuncIdx between the two values in RM300MF_MngSw for that
    ''' switch.
    ''' </summary>
    Private Sub LabelMfSwFunction_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) _
        Handles PanelMfSwFunction1.MouseClick, LabelMfSwFunction1.MouseClick, PictureBoxMfSwFunction1.MouseClick, _
                PanelMfSwFunction4.MouseClick, LabelMfSwFunction4.MouseClick, PictureBoxMfSwFunction4.MouseClick, _
                PanelMfSwFunction3.MouseClick, LabelMfSwFunction3.MouseClick, PictureBoxMfSwFunction3.MouseClick, _
                PanelMfSwFunction2.MouseClick, LabelMfSwFunction2.MouseClick, PictureBoxMfSwFunction2.MouseClick
        If e.Button <> MouseButtons.Left Then
            Return
        End If
        Dim swIdx As Integer = Integer.Parse(CStr(CType(sender, Control).Tag))
        ' Only a value equal to column 1 turns into column 0. Any other stored value, including
        ' one matching neither column, becomes column 1, so the first click always ends in a known
        ' state.
        If m_SetData.Configuration.VaMf(m_UnitNo)(swIdx).FuncIdx = m_InputItems.RM300MF_MngSw(swIdx, 1) Then
            m_SetData.Configuration.VaMf(m_UnitNo)(swIdx).FuncIdx = m_InputItems.RM300MF_MngSw(swIdx, 0)
        Else
            m_SetData.Configuration.VaMf(m_UnitNo)(swIdx).FuncIdx = m_InputItems.RM300MF_MngSw(swIdx, 1)
        End If
        ' The labels are redrawn after the change so the panel reflects the new FuncIdx.
        DisplayMfLabels(swIdx)
    End Sub

    ''' <summary>
    ''' Bundles the controls of one grid row so that handlers can reach them through m_Rows and find
    ''' a row by comparing the sender with its combo boxes.
    ''' </summary>
    Private Class RowControls
        Public Row As Panel
        Public No As Label
        Public Name As TextBox
        Public Func As ComboBox
        Public Mode As ComboBox
        Public Cont1 As ComboBox
        Public Cont2 As ComboBox
        Public Cont3 As ComboBox
        Public Lfunc As Label
        Public Sub New(ByVal _row As Panel, _
                       ByVal _no As Label, _
                       ByVal _name As TextBox, _
                       ByVal _func As ComboBox, _
                       ByVal _mode As ComboBox, _
                       ByVal _cont1 As ComboBox, _
                       ByVal _cont2 As ComboBox, _
                       ByVal _cont3 As ComboBox, _
                       ByVal _draw As DrawItemEventHandler, _
                       ByVal _lfunc As Label)
            Row = _row
            No = _no
            Name = _name
            ' MaxLength limits what the user types, but text assigned in code is not cut to 16
            ' characters.
            Name.MaxLength = 16
            Func = _func
            Mode = _mode
            Cont1 = _cont1
            Cont2 = _cont2
            Cont3 = _cont3
            ' OwnerDrawFixed is what makes each combo box raise DrawItem, so the shared _draw
            ' handler paints the items of all five lists.
            Func.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler Func.DrawItem, _draw
            Mode.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler Mode.DrawItem, _draw
            Cont1.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler Cont1.DrawItem, _draw
            Cont2.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler Cont2.DrawItem, _draw
            Cont3.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler Cont3.DrawItem, _draw
            Lfunc = _lfunc
            Mode.Width = 90

            ' Tab order runs through Name, Func, Mode and Cont1, then Cont3 before Cont2, which
            ' differs from the order the fields are declared in.
            Name.TabIndex = 1
            Func.TabIndex = 2
            Mode.TabIndex = 3
            Cont1.TabIndex = 4
            Cont3.TabIndex = 5
            Cont2.TabIndex = 6
        End Sub
    End Class

    '****************************************
    '* RM300 マルチファンクション制御スイッチ
    '****************************************
    Private Class MFFuncControls
        ''' <summary>
        ''' These fields hold the same three controls of one switch that the switch click handler
        ''' listens on.
        ''' </summary>
        Public Panel As Panel
        Public Text As Label
        Public Check As PictureBox
        Public Sub New(ByVal _panel As Panel, _
                       ByVal _text As Label, _
                       ByVal _check As PictureBox)
            Panel = _panel
            Text = _text
            Check = _check
        End Sub
    End Class

End Class
