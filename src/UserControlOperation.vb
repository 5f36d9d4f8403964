''' <summary>
''' Shows the operation settings screen: three menu buttons pick a page, header combos pick a VA/VE
''' unit or an MF/RM unit, and UserControlInputEvent1 draws that unit's data. The Page setter runs
''' ChangeDisplayPage, which highlights the menu, fills the header combos and calls
''' ChangeDisplayPageData; that method passes a display type and indices to
''' UserControlInputEvent1.SetDisplayType and redraws only when it returns True. m_Page, m_ExtRMNo
''' and the combo selections together decide what is drawn, and the RM combo handler itself moves
''' m_Page between MFSwitch and RMSwitch. SetData must be assigned before Page, SetLanguage or
''' showing the control, since all of them read m_SetData.
''' </summary>
Public Class UserControlOperation

#Region "Enum"

    ''' <summary>
    ''' None is set while the control is hidden. MFSwitch and RMSwitch share the RM menu button and
    ''' header, and the RM combo selection decides which one is current.
    ''' </summary>
    Public Enum enumPage As Integer
        None
        GeneralInput
        EmergencyInput
        RMSwitch
        MFSwitch
    End Enum

#End Region

#Region "Property"

    ''' <summary>
    ''' Zero-based page within the selected MF/RM unit, passed as the third argument to
    ''' SetDisplayType. It runs from 0 to GetRMPageMax() - 1 and is reset to 0 whenever the selected
    ''' unit or its extension count changes.
    ''' </summary>
    Private m_ExtRMNo As Integer = 0
    Private m_SetData As ClassSetData
    ''' <summary>
    ''' Also written directly, bypassing the Page setter, by the hide handler and the RM combo
    ''' handler, so those writes never trigger a full page rebuild.
    ''' </summary>
    Private m_Page As enumPage

    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
            ' The inner control gets the same value, so both controls read the settings assigned
            ' here.
            UserControlInputEvent1.Data = value
        End Set
    End Property

    Public Property Page() As enumPage
        Get
            Return m_Page
        End Get
        Set(ByVal value As enumPage)
            ' Setting the current page again does nothing, so the combos are not rebuilt and their
            ' selections are not reset to the first entry.
            If m_Page = value Then
                Return
            Else
                m_Page = value
                ChangeDisplayPage()
            End If
        End Set
    End Property

#End Region

#Region "Methods/Functions"

    Public Sub SetDisplayUnit(ByVal no As Integer)
        Select Case m_Page
            Case enumPage.GeneralInput
                ' Changing SelectedIndex raises ComboBoxOperationVaVe_SelectedIndexChanged, which
                ' redraws. Setting the same index raises no event, so the Else branch redraws
                ' directly.
                If ComboBoxOperationVaVe.SelectedIndex <> no Then
                    ComboBoxOperationVaVe.SelectedIndex = no
                Else
                    ChangeDisplayPageData()
                    DisplayVaVeChangeButton()
                End If
            ' Unlike GeneralInput, this branch does not redraw when unit no is already selected.
            Case enumPage.EmergencyInput
                If ComboBoxOperationVaVe.SelectedIndex <> no Then
                    ComboBoxOperationVaVe.SelectedIndex = no
                End If
            Case enumPage.MFSwitch
                If ComboBoxOperationRmType.SelectedIndex <> no Then
                    ComboBoxOperationRmType.SelectedIndex = no
                End If
            Case enumPage.RMSwitch
                ' MF units come first in the RM combo, so RM unit no sits after them. For example,
                ' with VaMfNumber 2 and no 1 the index is 3.
                Dim t As Integer = m_SetData.Configuration.VaMfNumber + no
                If ComboBoxOperationRmType.SelectedIndex <> t Then
                    ComboBoxOperationRmType.SelectedIndex = t
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Moves to the extended page that matches unit no and sw, and redraws only when the page
    ''' changes.
    ''' </summary>
    Public Sub SetDisplayExt(ByVal no As Integer, ByVal sw As Integer)
        Select Case m_Page
            Case enumPage.MFSwitch
                Dim t As Integer
                ' On MF pages, page 0 is the MF unit itself and each extension owns two pages, odd
                ' then even. For example, no 2 with sw 5 gives page 3, and no 2 with sw 12 gives
                ' page 4.
                If no = 0 Then
                    t = 0
                Else
                    If sw < 10 Then
                        t = no * 2 - 1
                    Else
                        t = no * 2
                    End If
                End If
                If m_ExtRMNo <> t Then
                    m_ExtRMNo = t
                    SetRMExtButton()
                    ChangeDisplayPageData()
                End If
            Case enumPage.RMSwitch
                ' On RM pages, each extension owns one page, so no is the page index unchanged.
                If m_ExtRMNo <> no Then
                    m_ExtRMNo = no
                    SetRMExtButton()
                    ChangeDisplayPageData()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Reapplies every caption and font from ModuleCommon.ClsLanguage and refills the talk chime
    ''' list. It runs each time the control becomes visible, so m_SetData must already be set.
    ''' </summary>
    Public Sub SetLanguage()
        'Menu
        LabelOperationMenuMain.Text = ModuleCommon.ClsLanguage.LabelOperationSet
        ButtonOperationMenuGen.Text = ModuleCommon.ClsLanguage.ButtonMainMenuGeneral
        ButtonOperationMenuEmg.Text = ModuleCommon.ClsLanguage.ButtonMainMenuEmergency
        ButtonOperationMenuRm.Text = ModuleCommon.ClsLanguage.ButtonMainMenuRM

        'Vave
        LabelOperationVaVe.Text = ModuleCommon.ClsLanguage.LabelSubMenuVaVe
        LabelEmgTalkChime.Text = ModuleCommon.ClsLanguage.LabelEmgTalkChime
        ComboBoxEmgTalkChime.Items.Clear()
        ComboBoxEmgTalkChime.Items.AddRange(ModuleCommon.TB_EmgTalkChime)
        ' Setting the index raises ComboBoxEmgTalkChime_SelectedIndexChanged, which writes the
        ' same value back to Emergency.TalkChime. A stored value outside the list's range throws
        ' here.
        ComboBoxEmgTalkChime.SelectedIndex = m_SetData.Emergency.TalkChime

        ''VA VE
        LabelOperationRmVaVe.Text = ModuleCommon.ClsLanguage.LabelVa

        'RM
        LabelOperationRmType.Text = ModuleCommon.ClsLanguage.LabelSubMenuMfRm
        LabelPrevious.Text = ModuleCommon.ClsLanguage.LabelPreviousButton
        LabelNext.Text = ModuleCommon.ClsLanguage.LabelNextButton

        'Switch
        LabelEmgSwitchDisp.Text = ModuleCommon.ClsLanguage.LabelSwitch
        LabelDispEmergency.Text = ModuleCommon.ClsLanguage.LabelOperationSwEmergency
        LabelDispEvacuate.Text = ModuleCommon.ClsLanguage.LabelOperationSwEvacuate
        LabelDispAlert.Text = ModuleCommon.ClsLanguage.LabelOperationSwAlert
        LabelDispReset.Text = ModuleCommon.ClsLanguage.LabelOperationSwReset
        LabelDispEmergencySw.Text = ModuleCommon.ClsLanguage.LabelOperationEmergencySw2
        LabelDispEvacuateSw.Text = ModuleCommon.ClsLanguage.LabelOperationEvacuateSw1
        LabelDispAlertSw.Text = ModuleCommon.ClsLanguage.LabelOperationAlertSw1
        LabelDispResetSw.Text = ModuleCommon.ClsLanguage.LabelOperationResetSw1

        'Font
        Me.Font = ModuleCommon.ClsLanguage.Font9
        LabelOperationMenuMain.Font = ModuleCommon.ClsLanguage.Font9Bold
        ButtonOperationMenuGen.Font = ModuleCommon.ClsLanguage.Font9
        ButtonOperationMenuEmg.Font = ModuleCommon.ClsLanguage.Font9
        ButtonOperationMenuRm.Font = ModuleCommon.ClsLanguage.Font9
        LabelOperationVaVe.Font = ModuleCommon.ClsLanguage.Font9
        ComboBoxOperationVaVe.Font = ModuleCommon.ClsLanguage.Font9
        LabelEmgTalkChime.Font = ModuleCommon.ClsLanguage.Font9
        ComboBoxEmgTalkChime.Font = ModuleCommon.ClsLanguage.Font9
        LabelOperationRmVaVe.Font = ModuleCommon.ClsLanguage.Font9

        LabelOperationRmType.Font = ModuleCommon.ClsLanguage.Font9
        ComboBoxOperationRmType.Font = ModuleCommon.ClsLanguage.Font9
        LabelGenEmg.Font = ModuleCommon.ClsLanguage.Font9
        LabelOperationExtendedRmNumber.Font = ModuleCommon.ClsLanguage.Font9
        ComboBoxOperationExtendedRmNumber.Font = ModuleCommon.ClsLanguage.Font9

        LabelPrevious.Font = ModuleCommon.ClsLanguage.Font9
        LabelNext.Font = ModuleCommon.ClsLanguage.Font9

        LabelEmgSwitchDisp.Font = ModuleCommon.ClsLanguage.Font10Bold
        LabelDispEmergency.Font = ModuleCommon.ClsLanguage.Font10Bold
        LabelDispEvacuate.Font = ModuleCommon.ClsLanguage.Font10Bold
        LabelDispAlert.Font = ModuleCommon.ClsLanguage.Font10Bold
        LabelDispReset.Font = ModuleCommon.ClsLanguage.Font10Bold

        LabelDispEmergencySw.Font = ModuleCommon.ClsLanguage.Font9
        LabelDispEvacuateSw.Font = ModuleCommon.ClsLanguage.Font9
        LabelDispAlertSw.Font = ModuleCommon.ClsLanguage.Font9
        LabelDispResetSw.Font = ModuleCommon.ClsLanguage.Font9

        ' The inner input control refreshes its own captions as well.
        UserControlInputEvent1.SetLanguage()

    End Sub

    ''' <summary>
    ''' Fully rebuilds the control for a new m_Page: menu highlight, header panels, combo contents
    ''' and data. It runs only from the Page setter.
    ''' </summary>
    Private Sub ChangeDisplayPage()
        'ボタン表示修正
        ChangeDisplayMenuButton()

        ' PanelData is hidden while the headers and combos are rebuilt and shown again once the
        ' data is set at the end.
        If Me.Visible = True Then PanelData.Visible = False
        PanelUnitHeader.Visible = False
        PanelRMHeader.Visible = False
        PanelEmgSwitch.Visible = False

        'Vave TalkChime
        If m_Page.Equals(enumPage.EmergencyInput) Then
            ' The sub-menu row is 400 wide and grows by the chime panel's width on the emergency
            ' page only. The chime combo is resynced from the settings each time that page opens.
            PanelOperationSubMenu2Row.Width = 400 + PanelEmgTalkChime.Width
            ComboBoxEmgTalkChime.SelectedIndex = m_SetData.Emergency.TalkChime
            PanelEmgTalkChime.Visible = True
        Else
            PanelOperationSubMenu2Row.Width = 400
            PanelEmgTalkChime.Visible = False
        End If

        '画面遷移先を更新
        Select Case m_Page
            Case enumPage.GeneralInput
                PanelUnitHeader.Visible = True
                ' Refilling the list selects index 0, which raises the VaVe combo handler, so the
                ' data is drawn once during this call.
                SetVaVeComboList()
            Case enumPage.EmergencyInput
                PanelUnitHeader.Visible = True
                SetVaVeComboList()
            Case enumPage.MFSwitch
                PanelRMHeader.Visible = True
                ' Selecting the first entry raises ComboBoxOperationRmType_SelectedIndexChanged,
                ' which may move m_Page to MFSwitch or RMSwitch and resets m_ExtRMNo to 0.
                SetRMComboList()
            Case enumPage.RMSwitch
                PanelRMHeader.Visible = True
                SetRMComboList()
        End Select

        DisplayVaVeChangeButton()
        ChangeDisplayPageData()
        PanelData.Visible = True

    End Sub

    ''' <summary>
    ''' Turns m_Page and the combo selections into a display type and indices for the inner control.
    ''' On page None, disp stays False and nothing is redrawn.
    ''' </summary>
    Private Sub ChangeDisplayPageData()
        ' The switch panel is hidden first and shown again only for emergency VA. Its
        ' VisibleChanged handler then resyncs the switch images from the settings.
        PanelEmgSwitch.Visible = False

        Dim disp As Boolean
        'Dataセット
        Select Case m_Page
            Case enumPage.GeneralInput
                If ComboBoxOperationVaVe.SelectedIndex = 0 Then
                    disp = UserControlInputEvent1.SetDisplayType(UserControlInputEvent.DispType.GeneralVA, 0, 0)
                Else
                    ' VaVe index 0 is VA and index k is VE(k), which is passed as VE index k - 1.
                    ' For example, "VE(2)" at index 2 is passed as 1.
                    disp = UserControlInputEvent1.SetDisplayType(UserControlInputEvent.DispType.GeneralE, ComboBoxOperationVaVe.SelectedIndex - 1, 0)
                End If
            Case enumPage.EmergencyInput
                If ComboBoxOperationVaVe.SelectedIndex = 0 Then
                    PanelEmgSwitch.Visible = True
                    disp = UserControlInputEvent1.SetDisplayType(UserControlInputEvent.DispType.EmergencyVA, 0, 0)
                Else
                    disp = UserControlInputEvent1.SetDisplayType(UserControlInputEvent.DispType.EmergencyE, ComboBoxOperationVaVe.SelectedIndex - 1, 0)
                End If
            Case enumPage.MFSwitch
                ' GetRmMfIndex gives the slot in VaMf or VaRm, and m_ExtRMNo gives the page within
                ' that unit.
                disp = UserControlInputEvent1.SetDisplayType(UserControlInputEvent.DispType.RM300MF, GetRmMfIndex, m_ExtRMNo)
            Case enumPage.RMSwitch
                disp = UserControlInputEvent1.SetDisplayType(UserControlInputEvent.DispType.RM200M, GetRmMfIndex, m_ExtRMNo)
        End Select

        ' SetDisplayType decides whether a redraw is needed; DisplayControl runs only when it
        ' returns True.
        If disp Then UserControlInputEvent1.DisplayControl()

    End Sub

    ''' <summary>
    ''' Clears all three highlights and then sets the one for m_Page, so both RM pages light the
    ''' same button.
    ''' </summary>
    Private Sub ChangeDisplayMenuButton()
        ButtonOperationMenuGen.BackgroundImage = My.Resources.button_menu_no_select_green
        ButtonOperationMenuEmg.BackgroundImage = My.Resources.button_menu_no_select_green
        ButtonOperationMenuRm.BackgroundImage = My.Resources.button_menu_no_select_green

        Select Case m_Page
            Case enumPage.GeneralInput
                ButtonOperationMenuGen.BackgroundImage = My.Resources.button_menu_select_green
            Case enumPage.EmergencyInput
                ButtonOperationMenuEmg.BackgroundImage = My.Resources.button_menu_select_green
            Case enumPage.MFSwitch
                ButtonOperationMenuRm.BackgroundImage = My.Resources.button_menu_select_green
            Case enumPage.RMSwitch
                ButtonOperationMenuRm.BackgroundImage = My.Resources.button_menu_select_green
        End Select

        ' The RM button is disabled when no MF or RM units are configured. This matches the empty
        ' case in SetRMComboList.
        If m_SetData.Configuration.VaMfNumber + m_SetData.Configuration.VaRmNumber <> 0 Then
            ButtonOperationMenuRm.Enabled = True
        Else
            ButtonOperationMenuRm.Enabled = False
        End If

        ' Refresh repaints the buttons now, so the new background images appear at once.
        ButtonOperationMenuGen.Refresh()
        ButtonOperationMenuEmg.Refresh()
        ButtonOperationMenuRm.Refresh()
    End Sub

    ''' <summary>
    ''' Builds CmnVeNumber + 1 entries, VA first and then VE(1) to VE(n). For example, CmnVeNumber 3
    ''' gives VA, VE(1), VE(2), VE(3); with 0 only VA is listed.
    ''' </summary>
    Private Sub SetVaVeComboList()
        ComboBoxOperationVaVe.Items.Clear()
        Dim Data(0 To m_SetData.Configuration.CmnVeNumber + 1 - 1) As String
        Data(0) = ModuleCommon.ClsLanguage.LabelVa
        Dim i As Integer
        For i = 1 To UBound(Data)
            Data(i) = ModuleCommon.ClsLanguage.LabelVe & "(" & i & ")"
        Next i
        ComboBoxOperationVaVe.Items.AddRange(Data)
        ComboBoxOperationVaVe.SelectedIndex = 0

    End Sub

    Private Sub SetRMComboList()
        'RM設定セット
        ComboBoxOperationRmType.Items.Clear()

        ' MF entries take indices 0 to VaMfNumber - 1 and RM entries follow. Names are read from
        ' Naming.VaAIRm in that same order.
        Dim rm As Integer = m_SetData.Configuration.VaMfNumber + m_SetData.Configuration.VaRmNumber
        Dim i As Integer
        If rm <> 0 Then
            For i = 0 To rm - 1
                ComboBoxOperationRmType.Items.Add(m_SetData.Naming.VaAIRm(i).Name)
            Next i
            'Page別選択行った場合指定の項目表示
            If m_Page = enumPage.RMSwitch Then
                ' RMSwitch opens on the first RM entry, at index VaMfNumber. For example, 1 MF
                ' unit and 2 RM units give 3 entries, and RMSwitch selects index 1.
                ComboBoxOperationRmType.SelectedIndex = m_SetData.Configuration.VaMfNumber + 0
            Else
                ComboBoxOperationRmType.SelectedIndex = 0
            End If
        Else
            ' With no units, the list stays empty and nothing is selected.
            ComboBoxOperationRmType.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Previous is hidden on page 0 and Next on the last page, max - 1. Both are hidden when max is
    ''' 0.
    ''' </summary>
    Private Sub SetRMExtButton()
        Dim max As Integer = GetRMPageMax()

        If m_ExtRMNo = 0 Or max = 0 Then
            LabelPrevious.Visible = False
            ButtonPagePrevious.Visible = False
        Else
            LabelPrevious.Visible = True
            ButtonPagePrevious.Visible = True
        End If

        If m_ExtRMNo = max - 1 Or max = 0 Then
            LabelNext.Visible = False
            ButtonPageNext.Visible = False
        Else
            LabelNext.Visible = True
            ButtonPageNext.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Counts the pages of the selected unit: one for the unit plus two per Rm320Number on MF, or
    ''' one per Rm210Number on RM. For example, Rm320Number 3 gives 7 pages (0 to 6), and
    ''' Rm210Number 4 gives 5 pages.
    ''' </summary>
    Private Function GetRMPageMax() As Integer
        Dim rm As Integer
        Dim ext As Integer = 1
        rm = ComboBoxOperationRmType.SelectedIndex
        If rm < m_SetData.Configuration.VaMfNumber Then
            ext = ext + m_SetData.Configuration.VaMf(GetRmMfIndex()).Rm320Number * 2
        Else
            ext = ext + m_SetData.Configuration.VaRm(GetRmMfIndex()).Rm210Number
        End If
        Return ext
    End Function

    Private Sub DisplayVaVeChangeButton()
        ' The unit arrows follow the VaVe combo's ends; Previous is hidden at VA, and Next at the
        ' last VE.
        If ComboBoxOperationVaVe.SelectedIndex = 0 Then
            ButtonUnitPrevious.Visible = False
        Else
            ButtonUnitPrevious.Visible = True
        End If

        If ComboBoxOperationVaVe.SelectedIndex = ComboBoxOperationVaVe.Items.Count - 1 Then
            ButtonUnitNext.Visible = False
        Else
            ButtonUnitNext.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Maps the RM combo selection to a slot 0 to 3 in VaMf or VaRm. Every VaRmKind cell of the
    ''' right family marks its 1-based VaRmId as used. The method then returns the position of the
    ''' n-th used id, counted in id order, and returns 0 when there is no match.
    ''' </summary>
    Private Function GetRmMfIndex() As Integer
        Dim iIndex As Integer
        Dim n As Integer
        Dim i As Integer
        Dim j As Integer

        'inisial
        Dim no(0 To 3) As Integer
        Dim no2(0 To 3) As Integer
        For i = 0 To 3
            no(i) = -1
            no2(i) = -1
        Next i

        Dim type As Integer    'VaVErm,VaFDMFrm,RISING,LANCET

        If ComboBoxOperationRmType.SelectedIndex < m_SetData.Configuration.VaMfNumber Then
            'MF
            For i = 0 To 1
                For eachEnd As Integer = 0 To 1
                    type = m_SetData.Configuration.VaRmKind(i, eachEnd)
                    Select Case type
                        Case ModuleCommon.enumRM.VaVaMF_SP, ModuleCommon.enumRM.VaVaMF_FD, ModuleCommon.enumRM.FdMF, ModuleCommon.enumRM.VaMF_MC
                            n = m_SetData.Configuration.VaRmId(i, eachEnd)
                            ' VaRmId must be 1 to 4, or this index is out of range.
                            no(n - 1) = i
                            no2(n - 1) = eachEnd
                    End Select
                Next eachEnd
            Next i
            ' For MF, n is the selected index itself, because MF entries start the combo.
            n = ComboBoxOperationRmType.SelectedIndex
        Else
            'RM
            For i = 0 To 1
                ' The RM scan reads four end columns per row, while the MF scan reads two.
                For eachEnd As Integer = 0 To 3
                    type = m_SetData.Configuration.VaRmKind(i, eachEnd)
                    Select Case type
                        Case ModuleCommon.enumRM.VaRMVa, ModuleCommon.enumRM.VaRMVe, ModuleCommon.enumRM.Rising, ModuleCommon.enumRM.Lancet
                            n = m_SetData.Configuration.VaRmId(i, eachEnd)
                            no(n - 1) = i
                            no2(n - 1) = eachEnd
                    End Select
                Next eachEnd
            Next i
            n = ComboBoxOperationRmType.SelectedIndex - m_SetData.Configuration.VaMfNumber
        End If

        iIndex = 0
        For j = 0 To 3
            ' Only ids marked by the scan are counted. For example, if RM ids 1 and 3 are used and
            ' the second RM entry is selected (n = 1), the loop returns 2.
            If no(j) <> -1 And no2(j) <> -1 Then
                If iIndex = n Then
                    Return j
                End If
                iIndex = iIndex + 1
            End If
        Next j

        Return 0
    End Function

#End Region

#Region "Panel Display"

    ''' <summary>
    ''' On show, captions and menu state are refreshed but the page is not rebuilt. On hide, m_Page
    ''' is set to None without the setter, so the next menu click always counts as a change and
    ''' rebuilds.
    ''' </summary>
    Private Sub UserControlOperation_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            SetLanguage()
            ChangeDisplayMenuButton()
        Else
            m_Page = enumPage.None
            UserControlInputEvent1.SetDisplayType(UserControlInputEvent.DispType.None, 0, 0)
        End If
    End Sub
#End Region

#Region "Menu Button"

    Private Sub ButtonOperationMenuGen_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonOperationMenuGen.MouseClick
        ' Only left clicks switch pages.
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Return
        End If
        If m_Page = enumPage.GeneralInput Then
            Return
        End If
        Page = enumPage.GeneralInput
    End Sub

    Private Sub ButtonOperationMenuEmg_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonOperationMenuEmg.MouseClick
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Return
        End If
        If m_Page = enumPage.EmergencyInput Then
            Return
        End If
        Page = enumPage.EmergencyInput
    End Sub

    Private Sub ButtonOperationMenuRm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonOperationMenuRm.MouseClick
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Return
        End If
        If m_Page = enumPage.MFSwitch Or m_Page = enumPage.RMSwitch Then
            Return
        End If
        ' The RM menu opens on MF when any MF units exist, otherwise on RM.
        If m_SetData.Configuration.VaMfNumber <> 0 Then
            Page = enumPage.MFSwitch
        Else
            Page = enumPage.RMSwitch
        End If
    End Sub

#End Region

#Region "Unit"

    Private Sub ButtonUnitPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUnitPrevious.Click
        ' Stops at the first entry, so the index never goes below 0.
        If ComboBoxOperationVaVe.SelectedIndex <= 0 Then Return
        ComboBoxOperationVaVe.SelectedIndex = ComboBoxOperationVaVe.SelectedIndex - 1
    End Sub

    Private Sub ButtonUnitNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUnitNext.Click
        ' Stops at the last entry, so the index never passes the list's end.
        If ComboBoxOperationVaVe.SelectedIndex + 1 >= ComboBoxOperationVaVe.Items.Count Then Return
        ComboBoxOperationVaVe.SelectedIndex = ComboBoxOperationVaVe.SelectedIndex + 1
    End Sub

    Private Sub ComboBoxOperationVaVe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOperationVaVe.SelectedIndexChanged
        ChangeDisplayPageData()
        DisplayVaVeChangeButton()
    End Sub

    Private Sub ComboBoxEmgTalkChime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEmgTalkChime.SelectedIndexChanged
        ' The chime choice is written to the settings as soon as it changes.
        m_SetData.Emergency.TalkChime = ComboBoxEmgTalkChime.SelectedIndex
    End Sub

#End Region

#Region "RM"

    Private Sub ButtonRmPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRmPrevious.Click
        ' Steps back one MF/RM entry, which raises the RM combo handler; it stops at the first
        ' entry.
        If ComboBoxOperationRmType.SelectedIndex <= 0 Then Return
        ComboBoxOperationRmType.SelectedIndex = ComboBoxOperationRmType.SelectedIndex - 1
    End Sub

    Private Sub ButtonRmNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRmNext.Click
        ' Steps forward one MF/RM entry and stops at the last one.
        If ComboBoxOperationRmType.SelectedIndex + 1 >= ComboBoxOperationRmType.Items.Count Then Return
        ComboBoxOperationRmType.SelectedIndex = ComboBoxOperationRmType.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' Sets the arrows, captions and extension count for the selected MF/RM entry, and changes
    ''' m_Page to match the entry's family. m_ExtRMNo is reset to the unit's first page.
    ''' </summary>
    Private Sub ComboBoxOperationRmType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOperationRmType.SelectedIndexChanged
        Dim cmb As ComboBox = DirectCast(sender, ComboBox)
        Dim i As Integer

        'PreviousNextButton表示修正
        If cmb.SelectedIndex = 0 Then
            ButtonRmPrevious.Visible = False
        Else
            ButtonRmPrevious.Visible = True
        End If
        If cmb.SelectedIndex = (cmb.Items.Count - 1) Then
            ButtonRmNext.Visible = False
        Else
            ButtonRmNext.Visible = True
        End If

        If cmb.SelectedIndex < m_SetData.Configuration.VaMfNumber Then
            LabelGenEmg.Text = ModuleCommon.ClsLanguage.LabelEmergency
            LabelOperationExtendedRmNumber.Text = ModuleCommon.ClsLanguage.LabelSubMenuRM320Number
            ComboBoxOperationExtendedRmNumber.Items.Clear()
            For i = 0 To 3
                ' MF units offer 0 to 3 extensions. The stored Rm320Number must fit this range, or
                ' setting SelectedIndex throws.
                ComboBoxOperationExtendedRmNumber.Items.Add(i.ToString)
            Next i
            ' This raises the extension-count handler while m_ExtRMNo still has its old value. The
            ' stored count is unchanged, so that handler only updates the page arrows.
            ComboBoxOperationExtendedRmNumber.SelectedIndex = m_SetData.Configuration.VaMf(GetRmMfIndex()).Rm320Number
            m_Page = enumPage.MFSwitch
            m_ExtRMNo = 0
        Else
            LabelGenEmg.Text = ModuleCommon.ClsLanguage.LabelGeneral
            LabelOperationExtendedRmNumber.Text = ModuleCommon.ClsLanguage.LabelSubMenuRM210Number
            ComboBoxOperationExtendedRmNumber.Items.Clear()
            ' RM units offer 0 to 4 extensions, so the stored Rm210Number must be in that range.
            For i = 0 To 4
                ComboBoxOperationExtendedRmNumber.Items.Add(i.ToString)
            Next i
            ComboBoxOperationExtendedRmNumber.SelectedIndex = m_SetData.Configuration.VaRm(GetRmMfIndex()).Rm210Number
            m_Page = enumPage.RMSwitch
            m_ExtRMNo = 0
        End If

        ChangeDisplayPageData()
        ' The arrows are computed again here, now that m_ExtRMNo has been reset to 0.
        SetRMExtButton()

    End Sub

    ''' <summary>
    ''' Saves the chosen extension count to the selected unit's configuration. On a real change it
    ''' resets to the first page and redraws.
    ''' </summary>
    Private Sub ComboBoxOperationExtendedRmNumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxOperationExtendedRmNumber.SelectedIndexChanged
        Dim rm As Integer
        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        rm = ComboBoxOperationRmType.SelectedIndex
        If rm < m_SetData.Configuration.VaMfNumber Then
            If m_SetData.Configuration.VaMf(GetRmMfIndex()).Rm320Number <> cmb.SelectedIndex Then
                m_SetData.Configuration.VaMf(GetRmMfIndex()).Rm320Number = cmb.SelectedIndex
                m_ExtRMNo = 0
                ChangeDisplayPageData()
            End If
        Else
            If m_SetData.Configuration.VaRm(GetRmMfIndex()).Rm210Number <> cmb.SelectedIndex Then
                m_SetData.Configuration.VaRm(GetRmMfIndex()).Rm210Number = cmb.SelectedIndex
                m_ExtRMNo = 0
                ChangeDisplayPageData()
            End If
        End If
        ' Runs even when the count did not change, because the page count may differ for a newly
        ' selected unit.
        SetRMExtButton()
    End Sub

    Private Sub ButtonPagePrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPagePrevious.Click
        ' Page 0 is the unit itself, so there is no earlier page.
        If m_ExtRMNo <= 0 Then Return
        m_ExtRMNo = m_ExtRMNo - 1
        SetRMExtButton()
        ChangeDisplayPageData()
    End Sub

    Private Sub ButtonPageNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPageNext.Click
        Dim rm As Integer
        ' max is the last page index, GetRMPageMax() - 1.
        Dim max As Integer = GetRMPageMax() - 1

        rm = ComboBoxOperationRmType.SelectedIndex
        If m_ExtRMNo >= max Then Return

        m_ExtRMNo = m_ExtRMNo + 1
        SetRMExtButton()
        ChangeDisplayPageData()
    End Sub

#End Region

#Region "SW"

    Private Sub PictureBoxDispEmergencySw_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxDispEmergencySw.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A left click flips between Start and Confirm. The on image marks Start, as in
            ' PanelEmgSwitch_VisibleChanged.
            With m_SetData.Emergency.Sw
                ' Any stored value other than Start becomes Start on click, so the toggle only
                ' ever writes Start or Confirm.
                Select Case .Emergency
                    Case ClassEmgSwData.EmergencyKind.Start
                        .Emergency = ClassEmgSwData.EmergencyKind.Confirm
                        PictureBoxDispEmergencySw.Image = My.Resources.radio_button_off
                    Case Else
                        .Emergency = ClassEmgSwData.EmergencyKind.Start
                        PictureBoxDispEmergencySw.Image = My.Resources.radio_button_on
                End Select
            End With
        End If
    End Sub

    Private Sub PictureBoxDispEvacuateSw_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxDispEvacuateSw.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The on image marks EvacuateEV (TB_SwEvacuate(0), the label's text), matching
            ' PanelEmgSwitch_VisibleChanged. Keep both in step.
            With m_SetData.Emergency.Sw
                ' Any stored value other than EvacuateEV becomes EvacuateEV on click, so this
                ' toggle writes only EvacuateEV or Disable.
                Select Case .Evacuate
                    Case ClassEmgSwData.EvacuateKind.EvacuateEV
                        .Evacuate = ClassEmgSwData.EvacuateKind.Disable
                        PictureBoxDispEvacuateSw.Image = My.Resources.radio_button_off
                    Case Else
                        .Evacuate = ClassEmgSwData.EvacuateKind.EvacuateEV
                        PictureBoxDispEvacuateSw.Image = My.Resources.radio_button_on
                End Select
            End With
        End If
    End Sub

    Private Sub PictureBoxDispAlertSw_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxDispAlertSw.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The on image marks AlertEV (TB_SwAlert(0), the label's text), matching PanelEmgSwitch_VisibleChanged.
            With m_SetData.Emergency.Sw
                ' Any value other than AlertEV is treated as off and becomes AlertEV on click.
                Select Case .Alert
                    Case ClassEmgSwData.AlertKind.AlertEV
                        .Alert = ClassEmgSwData.AlertKind.Disable
                        PictureBoxDispAlertSw.Image = My.Resources.radio_button_off
                    Case Else
                        .Alert = ClassEmgSwData.AlertKind.AlertEV
                        PictureBoxDispAlertSw.Image = My.Resources.radio_button_on
                End Select
            End With
        End If
    End Sub

    Private Sub PictureBoxDispResetSw_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxDispResetSw.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The on image marks EmergencyReset (TB_SwReset(0), the label's text), matching PanelEmgSwitch_VisibleChanged.
            With m_SetData.Emergency.Sw
                ' Any value other than EmergencyReset is treated as off and becomes EmergencyReset
                ' on click.
                Select Case .Reset
                    Case ClassEmgSwData.ResetKind.EmergencyReset
                        .Reset = ClassEmgSwData.ResetKind.Disable
                        PictureBoxDispResetSw.Image = My.Resources.radio_button_off
                    Case Else
                        .Reset = ClassEmgSwData.ResetKind.EmergencyReset
                        PictureBoxDispResetSw.Image = My.Resources.radio_button_on
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Resyncs the four switch images from the settings each time the panel becomes visible.
    ''' ChangeDisplayPageData hides and reshows the panel, so the images follow the settings on
    ''' every emergency VA refresh.
    ''' </summary>
    Private Sub PanelEmgSwitch_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelEmgSwitch.VisibleChanged
        If PanelEmgSwitch.Visible = True Then
            With m_SetData.Emergency.Sw
                Select Case .Emergency
                    Case ClassEmgSwData.EmergencyKind.Start
                        PictureBoxDispEmergencySw.Image = My.Resources.radio_button_on
                    Case Else
                        PictureBoxDispEmergencySw.Image = My.Resources.radio_button_off
                End Select
                Select Case .Evacuate
                    Case ClassEmgSwData.EvacuateKind.EvacuateEV
                        PictureBoxDispEvacuateSw.Image = My.Resources.radio_button_on
                    Case Else
                        PictureBoxDispEvacuateSw.Image = My.Resources.radio_button_off
                End Select
                Select Case .Alert
                    Case ClassEmgSwData.AlertKind.AlertEV
                        PictureBoxDispAlertSw.Image = My.Resources.radio_button_on
                    Case Else
                        PictureBoxDispAlertSw.Image = My.Resources.radio_button_off
                End Select
                Select Case .Reset
                    Case ClassEmgSwData.ResetKind.EmergencyReset
                        PictureBoxDispResetSw.Image = My.Resources.radio_button_on
                    Case Else
                        PictureBoxDispResetSw.Image = My.Resources.radio_button_off
                End Select
            End With
        End If
    End Sub

#End Region

End Class
