' Builds and edits a grid of input rows held in m_Rows, where each row has a name box, a function
' combo (Func) and up to four dependent combos (Mode, Cont1, Cont2, Cont3). The display type in
' m_DispType and the indices m_UnitNo and m_ExtNo decide which records of m_SetData the rows read
' and write. Each Display routine first rebuilds the item lists in m_InputItems for one function
' type, then fills every row and cascades from the selected function into the dependent combos
' through the Set*Items helpers. The event handlers write user edits back into m_SetData, zero the
' dependent fields when a function changes, and rebuild those combos. Owner drawing greys out
' entries that IsDisableItem reports as disabled.
Partial Public Class UserControlInputEvent
    Inherits System.Windows.Forms.UserControl

#Region "Pragte Constants or Variables"
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Fills the emergency rows for the VA side. After m_InputItems is rebuilt for EmergencyVA,
    ''' each row gets its name from Naming.VaCIEmgName and a fresh Func list with the stored
    ''' SoundSourceNameIdx selected. The Mode, Cont1, Cont2 and Cont3 combos are then rebuilt from
    ''' that selection.
    ''' </summary>
    Private Sub DisplayEmergencyVA()
        Dim n As Integer
        Dim lineMax As Integer
        Dim repeatLineNo As Integer = 5
        Dim defaultIndex As Integer = 0

        ' Get Max Line
        lineMax = GetLineMax()

        ' The line count is read first, but nothing is drawn when no setting data is assigned. All
        ' four Display routines in this file return at this check without touching m_Rows.
        If m_SetData Is Nothing Then
            Return
        End If

        ' Display Header
        SetDisplayHeader()

        ' Create Display Items
        m_InputItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.EmergencyVA, m_UnitNo)

        ' Set Function
        For n = 0 To lineMax - 1

            ' Setting Object Position
            SetDisplayRowPosition(n)

            ' Set Input Name
            m_Rows(n).Name.Text = m_SetData.Naming.VaCIEmgName(n).Name

            ' BeginUpdate suspends repainting while the list is cleared, refilled and selected.
            ' The matching EndUpdate must be reached for the combo to repaint, so no early exit
            ' belongs between the two calls.
            m_Rows(n).Func.BeginUpdate()

            ' Set Func Item
            m_Rows(n).Func.Items.Clear()
            ' AddRange copies the shared FuncItems into this combo's own collection, so the later
            ' removal from one row's list leaves the other rows untouched.
            m_Rows(n).Func.Items.AddRange(m_InputItems.FuncItems)

            ' Set Default Function No
            m_Rows(n).Func.SelectedIndex = m_InputItems.IndexOfFuncItems( _
                                m_SetData.Emergency.Input(n).SoundSourceNameIdx)
            ' Setting SelectedIndex above raises ComboBoxFunction_SelectedIndexChanged. That
            ' handler writes and zeroes fields only when the selected item's No differs from the
            ' stored SoundSourceNameIdx, so re-showing the stored value leaves the dependent
            ' fields as they are.
            m_Rows(n).Func.EndUpdate()

            ' Set Conttion Item1
            SetModeItems(n, m_Rows(n).Func.SelectedItem)

            ' Set Conttion Item2
            SetCont1Items(n, m_Rows(n).Func.SelectedItem)

            ' Set Conttion Item3
            SetCont2Items(n, m_Rows(n).Func.SelectedItem)

            ' Set Conttion Item3
            SetCont3Items(n, m_Rows(n).Func.SelectedItem)

        Next

        'Remove Repeat(EOL)
        defaultIndex = m_InputItems.IndexOfFuncItems(5)
        ' The entry whose function number is 5 is looked up once and removed only from row
        ' repeatLineNo (index 5, the sixth row). This runs after the loop, so the refill does not
        ' put it back. A lookup result of 0 skips the removal, so an entry sitting at index 0 is
        ' never removed.
        If defaultIndex <> 0 Then
            m_Rows(repeatLineNo).Func.Items.RemoveAt(defaultIndex)
        End If

    End Sub

    ''' <summary>
    ''' Same flow as DisplayEmergencyVA, but per unit. Names come from Naming.E(m_UnitNo).CIEmgName
    ''' and stored values from Emergency.Ve(m_UnitNo), so m_UnitNo must index both before this is
    ''' called.
    ''' </summary>
    Private Sub DisplayEmergencyE()
        Dim n As Integer
        Dim lineMax As Integer
        Dim repeatLineNo As Integer = 5
        Dim defaultIndex As Integer = 0

        ' Get Max Line
        lineMax = GetLineMax()

        If m_SetData Is Nothing Then
            Return
        End If

        ' Display Header
        SetDisplayHeader()

        ' Create Display Items
        m_InputItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.EmergencyE, m_UnitNo)

        ' Set Function
        For n = 0 To lineMax - 1

            ' Setting Object Position
            SetDisplayRowPosition(n)

            ' Set Input Name
            m_Rows(n).Name.Text = m_SetData.Naming.E(m_UnitNo).CIEmgName(n).Name

            m_Rows(n).Func.BeginUpdate()

            ' Set Func Item
            m_Rows(n).Func.Items.Clear()
            m_Rows(n).Func.Items.AddRange(m_InputItems.FuncItems)

            ' Set Default Function No
            m_Rows(n).Func.SelectedIndex = m_InputItems.IndexOfFuncItems( _
                                m_SetData.Emergency.Ve(m_UnitNo)(n).SoundSourceNameIdx)
            ' EndUpdate comes before the dependent combos are filled, because each Set*Items
            ' helper wraps its own combo in BeginUpdate and EndUpdate.
            m_Rows(n).Func.EndUpdate()

            ' Set Conttion Item1
            SetModeItems(n, m_Rows(n).Func.SelectedItem)

            ' Set Conttion Item2
            SetCont1Items(n, m_Rows(n).Func.SelectedItem)

            ' Set Conttion Item3
            SetCont2Items(n, m_Rows(n).Func.SelectedItem)

            ' Set Conttion Item3
            SetCont3Items(n, m_Rows(n).Func.SelectedItem)

        Next

        'Remove Repeat(EOL)
        defaultIndex = m_InputItems.IndexOfFuncItems(5)
        ' Same single-row removal as the VA routine, applied to row 5 of the per-unit list.
        If defaultIndex <> 0 Then
            m_Rows(repeatLineNo).Func.Items.RemoveAt(defaultIndex)
        End If

    End Sub

    ''' <summary>
    ''' With m_ExtNo 0 this shows the main unit's VaMf inputs with fixed labels, check images and an
    ''' empty function list. A nonzero m_ExtNo selects an extension: items are built as RM320F, and
    ''' names and functions come from Rm320(cfgIdx), offset by rmIdx.
    ''' </summary>
    Private Sub DisplayRM300MF()
        Dim n As Integer
        Dim lineMax As Integer
        Dim repeatLineNo As Integer = 5
        Dim cfgIdx As Integer = 0
        Dim rmIdx As Integer = 0
        Dim defaultIndex As Integer = 0
        ' Get Max Line
        lineMax = GetLineMax()

        ' m_SetData isn't set
        If m_SetData Is Nothing Then
            Return
        End If

        ' Display Header
        SetDisplayHeader()

        ' Create Display Items
        If m_ExtNo = 0 Then
            m_InputItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM300MF, m_UnitNo)
        Else
            m_InputItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM320F, m_UnitNo)
        End If

        ' 本体モードの場合
        If (m_ExtNo <> 0) Then
            ' Two extension numbers share one Rm320 entry. cfgIdx is (m_ExtNo - 1) \ 2, and rmIdx
            ' is 0 for odd and 10 for even m_ExtNo: 1 gives (0, 0), 2 gives (0, 10) and 3 gives
            ' (1, 0). The same arithmetic is repeated in SetCont1Items, SetCont2Items and both
            ' handlers, and all copies must stay in step.
            cfgIdx = CInt(Math.Truncate((m_ExtNo - 1) / 2))
            rmIdx = CInt(((m_ExtNo - 1) Mod 2) * 10)
        End If

        ' Set Function
        For n = 0 To lineMax - 1
            ' Setting Object Position
            SetDisplayRowPosition(n)

            ' Set Input Name
            If m_ExtNo = 0 Then
                m_Rows(n).Name.Text = m_SetData.Configuration.VaMf(m_UnitNo)(n).Name
            Else
                ' When (m_ExtNo - 1) Mod 2 is 0, rmIdx is 0. Indexing with n here therefore reads
                ' the same element as the rmIdx + n form used in the other branch and in the
                ' handlers.
                If ((m_ExtNo - 1) Mod 2) = 0 Then
                    ' 65以降
                    m_Rows(n).Name.Text = m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(n).Name
                Else
                    ' 1-64
                    m_Rows(n).Name.Text = m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx + n).Name
                End If
            End If
            ' Unlike the emergency routines, EndUpdate for this Func combo comes only after Cont1
            ' and Cont2 have been set.
            m_Rows(n).Func.BeginUpdate()

            ' Set Func Item
            m_Rows(n).Func.Items.Clear()


            ' Set Mf Label
            If m_ExtNo = 0 Then
                ' Only rows 0 to 3 get a fixed label. DisplayMfLabels still runs for each row, so
                ' m_MfCtrls and VaMf(m_UnitNo) need an entry for every index below lineMax.
                Select Case n
                    Case 0  ' 2H
                        m_MfCtrls(n).Text.Text = ModuleCommon.ClsLanguage.LabelOperationEmergencySw2
                    Case 1
                        m_MfCtrls(n).Text.Text = ModuleCommon.ClsLanguage.LabelOperationEvacuateSw1
                    Case 2
                        m_MfCtrls(n).Text.Text = ModuleCommon.ClsLanguage.LabelOperationAlertSw1
                    Case 3
                        m_MfCtrls(n).Text.Text = ModuleCommon.ClsLanguage.LabelOperationResetSw1
                End Select

                ' Set Mf Label
                DisplayMfLabels(n)

                ' RM200Mのline３,２のセット
                SetCont1Items(n, Nothing)
                ' Passing Nothing makes both helpers hide Cont1 and Cont2. Together with the
                ' cleared Func list, main-unit rows offer only the name and the check image.
                SetCont2Items(n, Nothing)

            Else

                m_Rows(n).Func.Items.AddRange(m_InputItems.FuncItems)
                ' The stored FuncIdx is read from the same Rm320 element the name came from, and
                ' the dependent combos below cascade from that selection.
                m_Rows(n).Func.SelectedIndex = m_InputItems.IndexOfFuncItems( _
                            m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx + n).FuncIdx)

                ' RM200Mのline３,２のセット
                SetCont1Items(n, m_Rows(n).Func.SelectedItem)
                SetCont2Items(n, m_Rows(n).Func.SelectedItem)
            End If

            m_Rows(n).Func.EndUpdate()

        Next

    End Sub

    ''' <summary>
    ''' With m_ExtNo 0 this shows the main unit: the first four rows read Configuration(m_UnitNo)(n)
    ''' and the later rows read RSw(n - 4). A nonzero m_ExtNo shows extension Rm210(m_ExtNo - 1),
    ''' with items built as RM210.
    ''' </summary>
    Private Sub DisplayRM200M()
        Dim n As Integer
        Dim lineMax As Integer
        Dim idx As Integer
        Dim defaultIndex As Integer = 0

        ' Get Max Line
        lineMax = GetLineMax()

        ' m_SetData isn't set
        If m_SetData Is Nothing Then
            Return
        End If

        ' Display Header
        SetDisplayHeader()

        ' Create Display Items
        If m_ExtNo = 0 Then
            m_InputItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM200M, m_UnitNo)
        Else
            m_InputItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM210, m_UnitNo)
        End If

        ' Set Function
        For n = 0 To lineMax - 1

            ' Setting Object Position
            SetDisplayRowPosition(n)

            ' Set Input Name
            If m_ExtNo = 0 Then
                ' Rows map onto two arrays. Rows 0 to 3 are the fixed inputs, and from row 4 on
                ' the index shifts: row 6 reads RSw(2).
                If n < 4 Then
                    m_Rows(n).Name.Text = m_SetData.Configuration(m_UnitNo)(n).Name
                Else
                    m_Rows(n).Name.Text = m_SetData.Configuration(m_UnitNo).RSw(n - 4).Name
                End If
            Else
                idx = m_ExtNo - 1
                m_Rows(n).Name.Text = m_SetData.Configuration(m_UnitNo).Rm210(idx)(n).Name
            End If
            m_Rows(n).Func.BeginUpdate()

            ' Set Func Item
            m_Rows(n).Func.Items.Clear()

            ' Set Mf Label
            If m_ExtNo = 0 Then
                ' Rows 0 to 3 get an empty Func list and hidden Cont1 and Cont2. This matches the
                ' handlers, which also ignore tag values below 4 on the main unit.
                If n < 4 Then ' Line1から3

                    ' RM200Mのline３のセット
                    SetCont1Items(n, Nothing)

                    ' RM200Mのline２のセット
                    SetCont2Items(n, Nothing)

                Else
                    m_Rows(n).Func.Items.AddRange(m_InputItems.FuncItems)
                    m_Rows(n).Func.SelectedIndex = m_InputItems.IndexOfFuncItems( _
                                m_SetData.Configuration(m_UnitNo).RSw(n - 4).FuncIdx)

                    ' RM200Mのline３のセット
                    SetCont1Items(n, m_Rows(n).Func.SelectedItem)

                    ' RM200Mのline２のセット
                    SetCont2Items(n, m_Rows(n).Func.SelectedItem)
                End If
            Else
                ' Extension k is stored at Rm210(k - 1), so m_ExtNo 1 reads Rm210(0).
                idx = m_ExtNo - 1
                m_Rows(n).Func.Items.AddRange(m_InputItems.FuncItems)
                m_Rows(n).Func.SelectedIndex = m_InputItems.IndexOfFuncItems( _
                            m_SetData.Configuration(m_UnitNo).Rm210(idx)(n).FuncIdx)

                ' RM210のline３のセット
                SetCont1Items(n, m_Rows(n).Func.SelectedItem)

                ' RM210のline２のセット
                SetCont2Items(n, m_Rows(n).Func.SelectedItem)
            End If

            m_Rows(n).Func.EndUpdate()

        Next

    End Sub

    ''' <summary>
    ''' Chooses the row's check image by comparing the stored FuncIdx with the value
    ''' m_InputItems.RM300MF_MngSw(idx, 1) gives: on when equal, off otherwise. It reads data only
    ''' and changes no combo.
    ''' </summary>
    Private Sub DisplayMfLabels(ByVal idx As Integer)
        If m_SetData.Configuration.VaMf(m_UnitNo)(idx).FuncIdx = m_InputItems.RM300MF_MngSw(idx, 1) Then
            m_MfCtrls(idx).Check.Image = My.Resources.check_on
        Else
            m_MfCtrls(idx).Check.Image = My.Resources.check_off
        End If
    End Sub

    ''' <summary>
    ''' Hides Cont1 when there is no function item or m_InputItems has no Cont1 list for its number.
    ''' Otherwise it fills the list, selects the stored zone for the current display type and shows
    ''' the combo. For a display type or row with no case below, the list is filled but no selection
    ''' is made.
    ''' </summary>
    Private Sub SetCont1Items(ByVal idx As Integer, ByVal item As ClassCtrlInputItems.InputItem)

        Dim items() As ClassCtrlInputItems.InputItem
        Dim cfgIdx As Integer = 0
        Dim rmIdx As Integer = 0

        ' The main-unit paths of the RM routines pass Nothing here, which routes them to the hide
        ' branch.
        If item Is Nothing Then
            items = Nothing
        Else
            items = m_InputItems.Cont1Items(item.No)
        End If

        If items Is Nothing Then
            m_Rows(idx).Cont1.Visible = False
            Return
        End If

        m_Rows(idx).Cont1.BeginUpdate()

        m_Rows(idx).Cont1.Items.Clear()
        m_Rows(idx).Cont1.Items.AddRange(items)
        ' The selection source depends on m_DispType. Each case reads ZoneNameIdx from a different
        ' record, so idx and m_UnitNo must be valid indices for that record.
        Select Case m_DispType
            Case UserControlInputEvent.DispType.GeneralVA
                m_Rows(idx).Cont1.SelectedIndex = m_InputItems.IndexOfCont1Items(item.No, m_SetData.General.Input(idx).ZoneNameIdx)

            Case UserControlInputEvent.DispType.GeneralE
                m_Rows(idx).Cont1.SelectedIndex = m_InputItems.IndexOfCont1Items(item.No, m_SetData.General.Ve(m_UnitNo)(idx).ZoneNameIdx)

            Case UserControlInputEvent.DispType.EmergencyVA
                m_Rows(idx).Cont1.SelectedIndex = m_InputItems.IndexOfCont1Items(item.No, m_SetData.Emergency.Input(idx).ZoneNameIdx)

            Case UserControlInputEvent.DispType.EmergencyE
                m_Rows(idx).Cont1.SelectedIndex = m_InputItems.IndexOfCont1Items(item.No, m_SetData.Emergency.Ve(m_UnitNo)(idx).ZoneNameIdx)

            Case UserControlInputEvent.DispType.RM300MF
                ' 本体モードの場合
                If (m_ExtNo <> 0) Then
                    ' Same extension pairing as DisplayRM300MF, with the row folded into rmIdx.
                    ' For example, m_ExtNo 2 and row 3 read Rm320(0)(13).
                    cfgIdx = CInt(Math.Truncate((m_ExtNo - 1) / 2))
                    rmIdx = CInt(idx + ((m_ExtNo - 1) Mod 2) * 10)
                    m_Rows(idx).Cont1.SelectedIndex = m_InputItems.IndexOfCont1Items(item.No, m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx).ZoneNameIdx)
                End If

            Case UserControlInputEvent.DispType.RM200M
                If m_ExtNo = 0 Then
                    ' Main-unit rows below 4 have no RSw entry, so they get no selection.
                    If idx >= 4 Then
                        m_Rows(idx).Cont1.SelectedIndex = m_InputItems.IndexOfCont1Items(item.No, m_SetData.Configuration(m_UnitNo).RSw(idx - 4).ZoneNameIdx)
                    End If
                Else
                    cfgIdx = m_ExtNo - 1
                    m_Rows(idx).Cont1.SelectedIndex = m_InputItems.IndexOfCont1Items(item.No, m_SetData.Configuration(m_UnitNo).Rm210(cfgIdx)(idx).ZoneNameIdx)
                End If
        End Select
        m_Rows(idx).Cont1.EndUpdate()

        ' Visible is set only after EndUpdate, so the combo appears with its list and selection
        ' already in place.
        m_Rows(idx).Cont1.Visible = True


    End Sub

    ''' <summary>
    ''' Works like SetCont1Items but with output-terminal indices. In the emergency types it can
    ''' also keep Cont2 hidden and zero the stored value.
    ''' </summary>
    Private Sub SetCont2Items(ByVal idx As Integer, ByVal item As ClassCtrlInputItems.InputItem)

        Dim items() As ClassCtrlInputItems.InputItem
        Dim cfgIdx As Integer = 0
        Dim rmIdx As Integer = 0
        Dim enabled As Boolean = True

        If item Is Nothing Then
            items = Nothing
        Else
            items = m_InputItems.Cont2Items(item.No)
        End If

        If items Is Nothing Then
            m_Rows(idx).Cont2.Visible = False
            Return
        End If

        m_Rows(idx).Cont2.BeginUpdate()

        m_Rows(idx).Cont2.Items.Clear()
        m_Rows(idx).Cont2.Items.AddRange(items)

        Select Case m_DispType
            Case UserControlInputEvent.DispType.GeneralVA
                m_Rows(idx).Cont2.SelectedIndex = _
                        m_InputItems.IndexOfCont2Items(item.No, m_SetData.General.Input(idx).OutputTerminalNameIdx)

            Case UserControlInputEvent.DispType.GeneralE
                m_Rows(idx).Cont2.SelectedIndex = _
                        m_InputItems.IndexOfCont2Items(item.No, m_SetData.General.Ve(m_UnitNo)(idx).OutputTerminalNameIdx)

            Case UserControlInputEvent.DispType.EmergencyVA
                ' For sound sources 1, 2, 6 and 7 with ZoneNameIdx equal to 255, showing the row
                ' writes OutputTerminalNameIdx back to 0 in m_SetData and hides Cont2. enabled is
                ' set to False so the final step does not make Cont2 visible again. The list is
                ' still filled and the selection is taken from the zeroed value.
                Select Case m_SetData.Emergency.Input(idx).SoundSourceNameIdx
                    Case 1, 2, 6, 7
                        ' Zone が無設定の場合にText与えない
                        If m_SetData.Emergency.Input(idx).ZoneNameIdx = 255 Then
                            ' フラグを倒す
                            enabled = False
                            ' 値を初期化
                            m_SetData.Emergency.Input(idx).OutputTerminalNameIdx = 0
                            ' Cont2を不可視に設定
                            m_Rows(idx).Cont2.Visible = False
                        End If
                    Case Else

                End Select
                m_Rows(idx).Cont2.SelectedIndex = _
                        m_InputItems.IndexOfCont2Items(item.No, m_SetData.Emergency.Input(idx).OutputTerminalNameIdx)

            Case UserControlInputEvent.DispType.EmergencyE
                ' The per-unit emergency type uses the set 1, 6, 7 and 8 rather than 1, 2, 6 and
                ' 7, so the two lists must be edited separately.
                Select Case m_SetData.Emergency.Ve(m_UnitNo)(idx).SoundSourceNameIdx
                    Case 1, 6, 7, 8
                        ' Zone が無設定の場合にText与えない
                        If m_SetData.Emergency.Ve(m_UnitNo)(idx).ZoneNameIdx = 255 Then
                            ' フラグを倒す
                            enabled = False
                            ' 値を初期化
                            m_SetData.Emergency.Ve(m_UnitNo)(idx).OutputTerminalNameIdx = 0
                            ' Cont2を不可視に設定
                            m_Rows(idx).Cont2.Visible = False
                        End If
                    Case Else

                End Select
                m_Rows(idx).Cont2.SelectedIndex = _
                        m_InputItems.IndexOfCont2Items(item.No, m_SetData.Emergency.Ve(m_UnitNo)(idx).OutputTerminalNameIdx)

            Case UserControlInputEvent.DispType.RM300MF
                ' 本体モードの場合
                If (m_ExtNo <> 0) Then
                    cfgIdx = CInt(Math.Truncate((m_ExtNo - 1) / 2))
                    ' For example, m_ExtNo 4 and row 1 give cfgIdx 1 and rmIdx 11.
                    rmIdx = CInt(idx + ((m_ExtNo - 1) Mod 2) * 10)
                    m_Rows(idx).Cont2.SelectedIndex = m_InputItems.IndexOfCont2Items(item.No, _
                    m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx).OutputTerminalIdx)
                End If

            Case UserControlInputEvent.DispType.RM200M
                If m_ExtNo = 0 Then
                    If idx >= 4 Then
                        m_Rows(idx).Cont2.SelectedIndex = m_InputItems.IndexOfCont2Items(item.No, m_SetData.Configuration(m_UnitNo).RSw(idx - 4).OutputTerminalIdx)
                    End If
                Else
                    cfgIdx = m_ExtNo - 1
                    m_Rows(idx).Cont2.SelectedIndex = m_InputItems.IndexOfCont2Items(item.No, m_SetData.Configuration(m_UnitNo).Rm210(cfgIdx)(idx).OutputTerminalIdx)
                End If
        End Select
        m_Rows(idx).Cont2.EndUpdate()

        ' When enabled is still True, Cont2 becomes visible. When it is False, the Visible = False
        ' set in the zone check stays in force.
        If enabled = True Then
            m_Rows(idx).Cont2.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Same hide-or-fill pattern for the Cont3 list. A stored BreakFuncIdx is selected only for the
    ''' two emergency display types.
    ''' </summary>
    Private Sub SetCont3Items(ByVal idx As Integer, ByVal item As ClassCtrlInputItems.InputItem)

        Dim items() As ClassCtrlInputItems.InputItem

        If item Is Nothing Then
            items = Nothing
        Else
            items = m_InputItems.Cont3Items(item.No)
        End If

        If items Is Nothing Then
            m_Rows(idx).Cont3.Visible = False
            Return
        End If

        m_Rows(idx).Cont3.BeginUpdate()
        m_Rows(idx).Cont3.Items.Clear()
        m_Rows(idx).Cont3.Items.AddRange(items)

        Select Case m_DispType
            Case UserControlInputEvent.DispType.EmergencyVA
                m_Rows(idx).Cont3.SelectedIndex = _
                    m_InputItems.IndexOfCont3Items(item.No, m_SetData.Emergency.Input(idx).BreakFuncIdx)
            Case UserControlInputEvent.DispType.EmergencyE
                m_Rows(idx).Cont3.SelectedIndex = _
                    m_InputItems.IndexOfCont3Items(item.No, m_SetData.Emergency.Ve(m_UnitNo)(idx).BreakFuncIdx)
        End Select

        m_Rows(idx).Cont3.EndUpdate()
        m_Rows(idx).Cont3.Visible = True

    End Sub

    ''' <summary>
    ''' Same pattern for the Mode list, using ModeIdx. None of the four helpers reads a field
    ''' another one writes (only SetCont2Items writes, and only OutputTerminalNameIdx), so the order
    ''' of calls between them does not change the result.
    ''' </summary>
    Private Sub SetModeItems(ByVal idx As Integer, ByVal item As ClassCtrlInputItems.InputItem)

        Dim items() As ClassCtrlInputItems.InputItem

        If item Is Nothing Then
            items = Nothing
        Else
            items = m_InputItems.ModeItems(item.No)
        End If

        If items Is Nothing Then
            m_Rows(idx).Mode.Visible = False
            Return
        End If

        m_Rows(idx).Mode.BeginUpdate()
        m_Rows(idx).Mode.Items.Clear()
        m_Rows(idx).Mode.Items.AddRange(items)

        Select Case m_DispType
            Case UserControlInputEvent.DispType.EmergencyVA
                m_Rows(idx).Mode.SelectedIndex = _
                    m_InputItems.IndexOfModeItems(item.No, m_SetData.Emergency.Input(idx).ModeIdx)
            Case UserControlInputEvent.DispType.EmergencyE
                m_Rows(idx).Mode.SelectedIndex = _
                    m_InputItems.IndexOfModeItems(item.No, m_SetData.Emergency.Ve(m_UnitNo)(idx).ModeIdx)
        End Select

        m_Rows(idx).Mode.EndUpdate()
        m_Rows(idx).Mode.Visible = True

    End Sub

    ''' <summary>
    ''' Owner-draw routine that paints one combo entry centred in its bounds. The entry is drawn in
    ''' grey when IsDisableItem reports it as disabled and in the normal foreground colour
    ''' otherwise.
    ''' </summary>
    Public Sub ComboBox_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

        e.DrawBackground()

        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim txt As String
        Dim brush As Object
        Dim txtArea As RectangleF
        Dim sf As StringFormat
        Dim posX As Single
        Dim posY As Single
        Dim sizeWidth As Single
        Dim sizeHeight As Single

        ' Index -1 means there is no list entry to draw, so the combo's current Text is painted
        ' instead.
        If e.Index > -1 Then
            txt = cmb.Items(e.Index).ToString()
        Else
            txt = cmb.Text
        End If

        If IsDisableItem(cmb, e.Index) Then
            brush = New SolidBrush(Color.Gray)
        Else
            brush = New SolidBrush(e.ForeColor)
        End If

        sf = New StringFormat()
        sf.Alignment = StringAlignment.Center

        posX = e.Bounds.X
        posY = e.Bounds.Y
        sizeWidth = e.Bounds.Width
        sizeHeight = e.Bounds.Height

        txtArea = New RectangleF(posX, posY, sizeWidth, sizeHeight)
        e.Graphics.DrawString(txt, e.Font, brush, txtArea, sf)

        ' The StringFormat and brush are created for each draw call and disposed here, after
        ' DrawString has used them.
        sf.Dispose()
        brush.Dispose()
        e.DrawFocusRectangle()

    End Sub

    ''' <summary>
    ''' The combo's Tag must parse as an integer row index, because Integer.Parse throws otherwise.
    ''' Whether an entry is disabled depends on that row's selected function. Only Cont1 and Cont2
    ''' are checked; Cont1 also passes the row number, and every other combo gets False.
    ''' </summary>
    Private Function IsDisableItem(ByVal cmb As ComboBox, ByVal idx As Integer) As Boolean

        Dim tag As Integer
        Dim item As ClassCtrlInputItems.InputItem
        Dim fitem As ClassCtrlInputItems.InputItem

        tag = Integer.Parse(cmb.Tag)
        fitem = m_Rows(tag).Func.SelectedItem

        If fitem Is Nothing Then
            Return False
        End If

        ' No entry is being drawn at -1, so there is nothing to look up.
        If idx = -1 Then
            Return False
        End If

        ' Equals compares the sender with the row's own combos to find out which column is being
        ' drawn.
        If m_Rows(tag).Cont1.Equals(cmb) Then
            item = cmb.Items(idx)
            Return m_InputItems.IsDisableItemCont1(fitem.No, item.No, tag)
        ElseIf m_Rows(tag).Cont2.Equals(cmb) Then
            item = cmb.Items(idx)
            Return m_InputItems.IsDisableItemCont2(fitem.No, item.No)
        End If

        Return False

    End Function

#End Region

#Region "Event Functions"
    ''' <summary>
    ''' On each text change, writes the box's text into the name field that m_DispType and the box's
    ''' Tag (the row index) select. The value is compared first, so an unchanged name is not
    ''' rewritten.
    ''' </summary>
    Private Sub TextBoxName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TextBoxName1.TextChanged, _
        TextBoxName2.TextChanged, _
        TextBoxName3.TextChanged, _
        TextBoxName4.TextChanged, _
        TextBoxName5.TextChanged, _
        TextBoxName6.TextChanged, _
        TextBoxName7.TextChanged, _
        TextBoxName8.TextChanged, _
        TextBoxName9.TextChanged, _
        TextBoxName10.TextChanged, _
        TextBoxName11.TextChanged, _
        TextBoxName12.TextChanged, _
        TextBoxName13.TextChanged, _
        TextBoxName14.TextChanged

        Dim extNo As Integer
        Dim cfgIdx As Integer
        Dim rmIdx As Integer

        Dim box As TextBox = CType(sender, TextBox)

        ' Get Type
        Dim tag As Integer = Integer.Parse(box.Tag)

        ' A name that CheckInputName refuses is not stored; Validating warns and keeps the focus.
        If CheckInputName(box.Text) = INPUTNAME_ERROR Then Exit Sub

        ' Setting Main or Sub No
        extNo = m_ExtNo

        Select Case m_DispType
            Case UserControlInputEvent.DispType.GeneralVA
                If Not m_SetData.Naming.VaCIGenName(tag).Name = box.Text Then
                    m_SetData.Naming.VaCIGenName(tag).Name = box.Text
                End If

            Case UserControlInputEvent.DispType.GeneralE
                If Not m_SetData.Naming.E(m_UnitNo).CIGenName(tag).Name = box.Text Then
                    m_SetData.Naming.E(m_UnitNo).CIGenName(tag).Name = box.Text
                End If

            Case UserControlInputEvent.DispType.EmergencyVA
                If Not m_SetData.Naming.VaCIEmgName(tag).Name = box.Text Then
                    m_SetData.Naming.VaCIEmgName(tag).Name = box.Text
                End If

            Case UserControlInputEvent.DispType.EmergencyE
                If Not m_SetData.Naming.E(m_UnitNo).CIEmgName(tag).Name = box.Text Then
                    m_SetData.Naming.E(m_UnitNo).CIEmgName(tag).Name = box.Text
                End If

            Case UserControlInputEvent.DispType.RM300MF
                If m_ExtNo = 0 Then
                    If Not m_SetData.Configuration.VaMf(m_UnitNo)(tag).Name = box.Text Then
                        m_SetData.Configuration.VaMf(m_UnitNo)(tag).Name = box.Text
                    End If
                Else
                    ' Same extension pairing as the display routine, always applied as rmIdx +
                    ' tag. For example, m_ExtNo 4 and tag 2 write Rm320(1)(12).
                    cfgIdx = CInt(Math.Truncate((m_ExtNo - 1) / 2))
                    rmIdx = CInt(((m_ExtNo - 1) Mod 2) * 10)

                    If Not m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx + tag). _
                        Name = box.Text Then
                        m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx + tag).Name = box.Text
                    End If
                End If

            Case UserControlInputEvent.DispType.RM200M
                If m_ExtNo = 0 Then
                    ' Tags below 4 go to Configuration(m_UnitNo)(tag); larger tags shift into RSw,
                    ' so tag 9 writes RSw(5).
                    If tag < 4 Then
                        ' 1-4
                        If Not m_SetData.Configuration(m_UnitNo)(tag).Name = box.Text Then
                            m_SetData.Configuration(m_UnitNo)(tag).Name = box.Text
                        End If
                    Else
                        ' 5-14
                        If Not m_SetData.Configuration(m_UnitNo).RSw(tag - 4).Name = box.Text Then
                            m_SetData.Configuration(m_UnitNo).RSw(tag - 4).Name = box.Text
                        End If
                    End If
                Else
                    cfgIdx = m_ExtNo - 1
                    If Not m_SetData.Configuration(m_UnitNo).Rm210(cfgIdx)(tag).Name = box.Text Then
                        m_SetData.Configuration(m_UnitNo).Rm210(cfgIdx)(tag).Name = box.Text
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Checks the name when focus is about to leave the box. Disabled or read-only boxes skip the
    ''' check and show no warning. Codes 0 and 1 let focus leave, code 2 warns, and any other code
    ''' leaves e.Cancel as it was.
    ''' </summary>
    Private Sub TextBoxName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles TextBoxName1.Validating, _
        TextBoxName2.Validating, _
        TextBoxName3.Validating, _
        TextBoxName4.Validating, _
        TextBoxName5.Validating, _
        TextBoxName6.Validating, _
        TextBoxName7.Validating, _
        TextBoxName8.Validating, _
        TextBoxName9.Validating, _
        TextBoxName10.Validating, _
        TextBoxName11.Validating, _
        TextBoxName12.Validating, _
        TextBoxName13.Validating, _
        TextBoxName14.Validating

        Dim box As TextBox = CType(sender, TextBox)
        Dim ret As Integer = 0

        If Not box.Enabled Then Return

        If box.ReadOnly Then Return

        Dim text As String = box.Text
        ret = CheckInputName(text)

        Select Case ret
            Case 0
                e.Cancel = False
            Case 1
                e.Cancel = False
            Case 2
                ShowWarning(ClsLanguage.ErrorMessageInputOutOfRange, Me)
                ' Cancelling keeps focus in this box until CheckInputName stops returning 2.
                e.Cancel = True
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' When a function combo changes, stores the new function number and zeroes the fields that
    ''' depend on it. It then rebuilds the dependent combos, clears a repeated row and refreshes the
    ''' error list button.
    ''' </summary>
    Private Sub ComboBoxFunction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles ComboBoxFunction1.SelectedIndexChanged, _
                    ComboBoxFunction2.SelectedIndexChanged, _
                    ComboBoxFunction3.SelectedIndexChanged, _
                    ComboBoxFunction4.SelectedIndexChanged, _
                    ComboBoxFunction5.SelectedIndexChanged, _
                    ComboBoxFunction6.SelectedIndexChanged, _
                    ComboBoxFunction7.SelectedIndexChanged, _
                    ComboBoxFunction8.SelectedIndexChanged, _
                    ComboBoxFunction9.SelectedIndexChanged, _
                    ComboBoxFunction10.SelectedIndexChanged, _
                    ComboBoxFunction11.SelectedIndexChanged, _
                    ComboBoxFunction12.SelectedIndexChanged, _
                    ComboBoxFunction13.SelectedIndexChanged, _
                    ComboBoxFunction14.SelectedIndexChanged

        Dim box As ComboBox = CType(sender, ComboBox)
        Dim item As ClassCtrlInputItems.InputItem
        Dim tag As Integer = Integer.Parse(box.Tag)
        Dim rmIdx As Integer
        Dim cfgIdx As Integer
        Dim change As Boolean
        Dim repeatLineNo As Integer
        item = Nothing
        change = False

        ' Get Selected Item
        If box.SelectedIndex = -1 Then
            ' With no selection there is no item to store, so nothing is written and no combo is
            ' rebuilt.
            Return
        End If
        item = box.Items(box.SelectedIndex)

        Select Case m_DispType
            Case UserControlInputEvent.DispType.GeneralVA
                ' The value is compared before writing. Re-selecting the stored function, as the
                ' Display routines do, leaves zone and terminal intact and keeps change False.
                If m_SetData.General.Input(tag).SoundSourceNameIdx <> item.No Then
                    m_SetData.General.Input(tag).SoundSourceNameIdx = item.No
                    m_SetData.General.Input(tag).ZoneNameIdx = 0
                    m_SetData.General.Input(tag).OutputTerminalNameIdx = 0
                    change = True
                End If

            Case UserControlInputEvent.DispType.GeneralE

                ' The change is stored only while Configuration.Ve(m_UnitNo).LocalInput is 0.
                ' Otherwise change stays False and the dependent combos are not rebuilt, even
                ' though the combo shows the new choice.
                If m_SetData.Configuration.Ve(m_UnitNo).LocalInput = 0 Then
                    If m_SetData.General.Ve(m_UnitNo)(tag).SoundSourceNameIdx <> item.No Then
                        m_SetData.General.Ve(m_UnitNo)(tag).SoundSourceNameIdx = item.No
                        m_SetData.General.Ve(m_UnitNo)(tag).ZoneNameIdx = 0
                        m_SetData.General.Ve(m_UnitNo)(tag).OutputTerminalNameIdx = 0
                        change = True
                    End If
                End If

            Case UserControlInputEvent.DispType.EmergencyVA
                If m_SetData.Emergency.Input(tag).SoundSourceNameIdx <> item.No Then
                    m_SetData.Emergency.Input(tag).SoundSourceNameIdx = item.No
                    m_SetData.Emergency.Input(tag).ZoneNameIdx = 0
                    m_SetData.Emergency.Input(tag).OutputTerminalNameIdx = 0
                    m_SetData.Emergency.Input(tag).ModeIdx = 0
                    m_SetData.Emergency.Input(tag).BreakFuncIdx = 0
                    change = True
                End If

            Case UserControlInputEvent.DispType.EmergencyE
                If m_SetData.Emergency.Ve(m_UnitNo)(tag).SoundSourceNameIdx <> item.No Then
                    m_SetData.Emergency.Ve(m_UnitNo)(tag).SoundSourceNameIdx = item.No
                    m_SetData.Emergency.Ve(m_UnitNo)(tag).ZoneNameIdx = 0
                    m_SetData.Emergency.Ve(m_UnitNo)(tag).OutputTerminalNameIdx = 0
                    m_SetData.Emergency.Ve(m_UnitNo)(tag).ModeIdx = 0
                    m_SetData.Emergency.Ve(m_UnitNo)(tag).BreakFuncIdx = 0
                    change = True
                End If

            ' The main unit writes nothing here, which matches its empty Func list.
            Case UserControlInputEvent.DispType.RM300MF
                ' 本体モードの場合
                If (m_ExtNo <> 0) Then
                    cfgIdx = CInt(Math.Truncate((m_ExtNo - 1) / 2))
                    rmIdx = CInt(tag + ((m_ExtNo - 1) Mod 2) * 10)

                    If m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx). _
                    FuncIdx <> item.No Then

                        m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx).FuncIdx = item.No
                        m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx).ZoneNameIdx = 0
                        m_SetData.Configuration.VaMf(m_UnitNo).Rm320(cfgIdx)(rmIdx).OutputTerminalIdx = 0
                        change = True
                    End If
                End If

            Case UserControlInputEvent.DispType.RM200M
                If m_ExtNo = 0 Then
                    If tag >= 4 Then
                        If m_SetData.Configuration(m_UnitNo).RSw(tag - 4).FuncIdx <> item.No Then
                            m_SetData.Configuration(m_UnitNo).RSw(tag - 4).FuncIdx = item.No
                            m_SetData.Configuration(m_UnitNo).RSw(tag - 4).ZoneNameIdx = 0
                            m_SetData.Configuration(m_UnitNo).RSw(tag - 4).OutputTerminalIdx = 0
                            change = True
                        End If
                    End If
                Else
                    cfgIdx = m_ExtNo - 1
                    If m_SetData.Configuration(m_UnitNo).Rm210(cfgIdx)(tag).FuncIdx <> item.No Then
                        m_SetData.Configuration(m_UnitNo).Rm210(cfgIdx)(tag).FuncIdx = item.No
                        m_SetData.Configuration(m_UnitNo).Rm210(cfgIdx)(tag).ZoneNameIdx = 0
                        m_SetData.Configuration(m_UnitNo).Rm210(cfgIdx)(tag).OutputTerminalIdx = 0
                        change = True
                    End If
                End If
        End Select


        ' Rebuilding happens only after a real change, so the new lists select from the fields
        ' that were just zeroed. The emergency types additionally get Cont3 and Mode.
        If change Then

            ' Set Conttion Item2
            SetCont1Items(tag, item)

            ' Set Conttion Item3
            SetCont2Items(tag, item)

            If ((m_DispType = UserControlInputEvent.DispType.EmergencyVA) _
                Or (m_DispType = UserControlInputEvent.DispType.EmergencyE)) Then
                ' Set Conttion Item3
                SetCont3Items(tag, item)
                SetModeItems(tag, item)
            End If

            ' Check Shown Equal No
            repeatLineNo = m_InputItems.CheckRepeatingEOL(tag)

            ' CheckRepeatingEOL returns another row index or -1. Setting that row's Func to index
            ' 0 raises this handler again for that row whenever its index actually changes. That
            ' nested call stores the first entry's number, zeroes the row's fields and rebuilds
            ' its combos before this call continues.
            If Not repeatLineNo = -1 Then
                m_Rows(repeatLineNo).Func.SelectedIndex = 0
            End If


            ' The error list button is refreshed only after a stored value has changed.
            UpdateErrorListButton()

        End If

    End Sub

#End Region

End Class
