Partial Public Class UserControlNaming

    ''' <summary>
    ''' The unit whose names are shown: 0 is the VA, 1 to 9 are extension units (VE) 1 to 9, so
    ''' VE n reads Naming.E(n - 1).
    ''' </summary>
    Private m_DispVaVe As Integer = 0

    '----------------------------------------------------------------------------
    'コンストラクタ
    '----------------------------------------------------------------------------
    Public Sub New()

        InitializeComponent()

        'コントロールをテーブルへ設定
        SetControlToTable()

        '手動イニシャライズ
        ' MaxLength only stops typing and pasting; a longer text set from code is caught by
        ' IsValidName.
        For Each boxes As TextBox() In New TextBox()() {m_VaAiInputName, m_VaAiBgmName, m_VaGrmName, m_VaErmName, _
                                                        m_VaAoOutputName, m_VaCiGenName, m_VaCiEmgName, m_VaCoGenName, m_VaCoEmgName, _
                                                        m_EAoOutputName, m_ECiGenName, m_ECiEmgName, m_ECoGenName, m_ECoEmgName}
            For Each box As TextBox In boxes
                box.MaxLength = STRING_LENGTH_MAX
            Next
        Next

        ComboBoxVaVe.DrawMode = DrawMode.OwnerDrawFixed
        AddHandler ComboBoxVaVe.DrawItem, AddressOf VM3000.ModuleCommon.ComboBoxOrnerDraw_DrawItem_Center
        For Each cmb As ComboBox In m_VaAiInputTone
            cmb.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler cmb.DrawItem, AddressOf VM3000.ModuleCommon.ComboBoxOrnerDraw_DrawItem_Center
        Next
        For Each cmb As ComboBox In m_VaGrmTone
            cmb.DrawMode = DrawMode.OwnerDrawFixed
            AddHandler cmb.DrawItem, AddressOf VM3000.ModuleCommon.ComboBoxOrnerDraw_DrawItem_Center
        Next
    End Sub

    '----------------------------------------------------------------------------
    'コントロールテーブル
    '----------------------------------------------------------------------------
    ''' <summary>
    ''' Index i of every array is row i + 1 of its group, the same index as the Naming array it
    ''' shows. m_VaAiInputBgm stays Nothing: no BGM check box is declared.
    ''' </summary>
    Private Sub SetControlToTable()
        'VA 音声入力
        m_VaAiInputLabel = New Label() {LabelVaAIInput1, LabelVaAIInput2, LabelVaAIInput3, LabelVaAIInput4}
        m_VaAiInputName = New TextBox() {TextBoxVaAIInputName1, TextBoxVaAIInputName2, TextBoxVaAIInputName3, TextBoxVaAIInputName4}
        m_VaAiInputTone = New ComboBox() {ComboBoxVaAIInputTone1, ComboBoxVaAIInputTone2, ComboBoxVaAIInputTone3, ComboBoxVaAIInputTone4}
        'VA BGM入力
        m_VaAiBgmLabel = New Label() {LabelVaAIBGM1, LabelVaAIBGM2}
        m_VaAiBgmName = New TextBox() {TextBoxVaAIBgmName1, TextBoxVaAIBgmName2}
        'VA 一般RM (RM-200M)
        m_VaGrmPanel = New Panel() {PanelVaGrm1, PanelVaGrm2, PanelVaGrm3, PanelVaGrm4}
        m_VaGrmLabel = New Label() {LabelVaGrm1, LabelVaGrm2, LabelVaGrm3, LabelVaGrm4}
        m_VaGrmName = New TextBox() {TextBoxVaGrmName1, TextBoxVaGrmName2, TextBoxVaGrmName3, TextBoxVaGrmName4}
        m_VaGrmTone = New ComboBox() {ComboBoxVaAIRmTone1, ComboBoxVaAIRmTone2, ComboBoxVaAIRmTone3, ComboBoxVaAIRmTone4}
        'VA 緊急RM (RM-300MF)
        m_VaErmPanel = New Panel() {PanelVaErm1, PanelVaErm2, PanelVaErm3, PanelVaErm4}
        m_VaErmLabel = New Label() {LabelVaErm1, LabelVaErm2, LabelVaErm3, LabelVaErm4}
        m_VaErmName = New TextBox() {TextBoxVaErmName1, TextBoxVaErmName2, TextBoxVaErmName3, TextBoxVaErmName4}
        'VA 音声出力
        m_VaAoOutputLabel = New Label() {LabelVaAOOutput1, LabelVaAOOutput2, LabelVaAOOutput3, LabelVaAOOutput4, LabelVaAOOutput5, LabelVaAOOutput6}
        m_VaAoOutputName = New TextBox() {TextBoxVaAOName1, TextBoxVaAOName2, TextBoxVaAOName3, TextBoxVaAOName4, TextBoxVaAOName5, TextBoxVaAOName6}
        'VA 制御入力・制御出力
        m_VaCiGenName = New TextBox() {TextBoxVaCIGenName1, TextBoxVaCIGenName2, TextBoxVaCIGenName3, TextBoxVaCIGenName4, _
                                       TextBoxVaCIGenName5, TextBoxVaCIGenName6, TextBoxVaCIGenName7, TextBoxVaCIGenName8}
        m_VaCiEmgName = New TextBox() {TextBoxVaCIEmgName1, TextBoxVaCIEmgName2, TextBoxVaCIEmgName3, TextBoxVaCIEmgName4, _
                                       TextBoxVaCIEmgName5, TextBoxVaCIEmgName6}
        m_VaCoGenName = New TextBox() {TextBoxVaCOGenName1, TextBoxVaCOGenName2, TextBoxVaCOGenName3, TextBoxVaCOGenName4, _
                                       TextBoxVaCOGenName5, TextBoxVaCOGenName6, TextBoxVaCOGenName7, TextBoxVaCOGenName8}
        m_VaCoEmgName = New TextBox() {TextBoxVaCOEmgName1, TextBoxVaCOEmgName2, TextBoxVaCOEmgName3}

        'VE 音声出力
        m_EAoOutputLabel = New Label() {LabelEAOOutput1, LabelEAOOutput2, LabelEAOOutput3, LabelEAOOutput4, LabelEAOOutput5, LabelEAOOutput6}
        m_EAoOutputName = New TextBox() {TextBoxEAOName1, TextBoxEAOName2, TextBoxEAOName3, TextBoxEAOName4, TextBoxEAOName5, TextBoxEAOName6}
        'VE 制御入力・制御出力
        m_ECiGenName = New TextBox() {TextBoxECIGenName1, TextBoxECIGenName2, TextBoxECIGenName3, TextBoxECIGenName4, _
                                      TextBoxECIGenName5, TextBoxECIGenName6, TextBoxECIGenName7, TextBoxECIGenName8}
        m_ECiEmgName = New TextBox() {TextBoxECIEmgName1, TextBoxECIEmgName2, TextBoxECIEmgName3, TextBoxECIEmgName4, _
                                      TextBoxECIEmgName5, TextBoxECIEmgName6}
        m_ECoGenName = New TextBox() {TextBoxECOGenName1, TextBoxECOGenName2, TextBoxECOGenName3, TextBoxECOGenName4, _
                                      TextBoxECOGenName5, TextBoxECOGenName6, TextBoxECOGenName7, TextBoxECOGenName8}
        m_ECoEmgName = New TextBox() {TextBoxECOEmgName1, TextBoxECOEmgName2, TextBoxECOEmgName3}
    End Sub

    '----------------------------------------------------------------------------
    '言語切替
    '----------------------------------------------------------------------------
    Public Sub SetLanguage()
        Dim i As Integer
        Dim sel As Integer

        LabelTitle.Text = ClsLanguage.LabelNamingSet
        LabelVaVe.Text = ClsLanguage.LabelSubMenuVaVe
        ButtonPrevious.Text = ClsLanguage.LabelPreviousButton
        ButtonNext.Text = ClsLanguage.LabelNextButton

        '見出し
        LabelVaAudioInput.Text = ClsLanguage.LabelTitleAI
        LabelVaGrm.Text = ClsLanguage.LabelItemRmType
        LabelVaErm.Text = ClsLanguage.LabelItemMfType
        LabelVaAudioOutput.Text = ClsLanguage.LabelTitleAO
        LabelVaControlInput.Text = ClsLanguage.LabelTitleCI
        LabelVaControlOutput.Text = ClsLanguage.LabelTitleCO
        LabelEAudioOutput.Text = ClsLanguage.LabelTitleAO
        LabelEControlInput.Text = ClsLanguage.LabelTitleCI
        LabelEControlOutput.Text = ClsLanguage.LabelTitleCO

        For Each lbl As Label In New Label() {LabelVaAIName, LabelVaGrmName, LabelVaErmName, LabelVaAOName, LabelVaCIName, _
                                              LabelVaCOName, LabelEAOName, LabelECIName, LabelECOName}
            lbl.Text = ClsLanguage.LabelItemName
        Next
        LabelVaAIPreAnnounceTone.Text = ClsLanguage.LabelItemPreAnnounceTone
        LabelVaGrmPreAnnounceTone.Text = ClsLanguage.LabelItemPreAnnounceTone

        ' Row labels as the CSV output writes them (Input1, BGM1, Output1). Only the first row of a
        ' general or emergency group carries the group label.
        For i = 0 To UBound(m_VaAiInputLabel)
            m_VaAiInputLabel(i).Text = ClsLanguage.LabelInput & (i + 1)
        Next
        For i = 0 To UBound(m_VaAiBgmLabel)
            m_VaAiBgmLabel(i).Text = ClsLanguage.LabelBgm & (i + 1)
        Next
        For i = 0 To UBound(m_VaGrmLabel)
            m_VaGrmLabel(i).Text = ClsLanguage.LabelRM200M & " " & String.Format(ClsLanguage.LabelBeginingRmId, i + 1)
        Next
        For i = 0 To UBound(m_VaErmLabel)
            m_VaErmLabel(i).Text = ClsLanguage.LabelRM300MF & " " & String.Format(ClsLanguage.LabelBeginingRmId, i + 1)
        Next
        For i = 0 To UBound(m_VaAoOutputLabel)
            m_VaAoOutputLabel(i).Text = ClsLanguage.LabelOutput & (i + 1)
            m_EAoOutputLabel(i).Text = ClsLanguage.LabelOutput & (i + 1)
        Next
        For Each lbl As Label In New Label() {LabelVaCIGeneral, LabelVaCOGeneral, LabelECIGeneral, LabelECOGeneral}
            lbl.Text = ClsLanguage.LabelGeneral
        Next
        For Each lbl As Label In New Label() {LabelVaCIEmergency, LabelVaCOEmergency, LabelECIEmergency, LabelECOEmergency}
            lbl.Text = ClsLanguage.LabelEmergency
        Next

        ' The chime lists are reloaded in the current language; each box keeps the entry it had.
        For Each tones As ComboBox() In New ComboBox()() {m_VaAiInputTone, m_VaGrmTone}
            For Each cmb As ComboBox In tones
                sel = cmb.SelectedIndex
                cmb.Items.Clear()
                If TB_PreAnnounceTone IsNot Nothing Then
                    cmb.Items.AddRange(TB_PreAnnounceTone)
                End If
                If sel < cmb.Items.Count Then
                    cmb.SelectedIndex = sel
                End If
            Next
        Next

        Me.Font = ClsLanguage.Font9
        For Each lbl As Label In New Label() {LabelTitle, LabelVaAudioInput, LabelVaGrm, LabelVaErm, LabelVaAudioOutput, _
                                              LabelVaControlInput, LabelVaControlOutput, LabelEAudioOutput, _
                                              LabelEControlInput, LabelEControlOutput}
            lbl.Font = ClsLanguage.Font9Bold
        Next
    End Sub

    '----------------------------------------------------------------------------
    '更新機能
    '----------------------------------------------------------------------------
    ''' <summary>
    ''' Shows the names of the VA (vave 0) or of extension unit vave (1 to CmnVeNumber). DispNaming
    ''' then sets the Previous/Next buttons and which of PanelVa and PanelE is visible.
    ''' </summary>
    Public Sub UpdateDisplay(ByVal vave As Integer)
        Dim i As Integer

        ' Set first: the name boxes and combos filled below write back through their handlers,
        ' which use this unit.
        m_DispVaVe = vave

        SetLanguage()
        ErrorProvider1.Clear()

        'VA/VE コンボボックス: VA, VE(1) ... VE(CmnVeNumber)
        ReDim TB_VmVeItem(m_SetData.Configuration.CmnVeNumber)
        TB_VmVeItem(0) = ClsLanguage.LabelVa
        For i = 1 To UBound(TB_VmVeItem)
            TB_VmVeItem(i) = ClsLanguage.LabelVe & "(" & i & ")"
        Next
        ComboBoxVaVe.Items.Clear()
        ComboBoxVaVe.Items.AddRange(TB_VmVeItem)
        ComboBoxVaVe.SelectedIndex = vave

        If vave = 0 Then
            DispVa()
        Else
            DispE(vave - 1)
        End If
    End Sub

    Private Sub DispVa()
        Dim i As Integer
        Dim rm As Integer
        Dim naming As ClassNamingData = m_SetData.Naming
        Dim anyRm As Boolean

        For i = 0 To UBound(m_VaAiInputName)
            m_VaAiInputName(i).Text = naming.VaAIInput(i).Name
            SetToneIndex(m_VaAiInputTone(i), naming.VaAIInput(i).PreAnnounceTone)
        Next
        For i = 0 To UBound(m_VaAiBgmName)
            m_VaAiBgmName(i).Text = naming.VaAIBgm(i).Name
        Next

        ' Only the RMs placed on the VA get a row; their group is hidden when none is placed.
        anyRm = False
        For i = 0 To UBound(m_VaGrmName)
            rm = GetVaAIRmIndex(enumRmKind.RM200M_1 + i)
            m_VaGrmPanel(i).Visible = (rm >= 0)
            If rm >= 0 Then
                anyRm = True
                m_VaGrmName(i).Text = naming.VaAIRm(rm).Name
                SetToneIndex(m_VaGrmTone(i), naming.VaAIRm(rm).PreAnnounceTone)
            End If
        Next
        PanelVaGRM.Visible = anyRm

        anyRm = False
        For i = 0 To UBound(m_VaErmName)
            rm = GetVaAIRmIndex(enumRmKind.RM300MF_1 + i)
            m_VaErmPanel(i).Visible = (rm >= 0)
            If rm >= 0 Then
                anyRm = True
                m_VaErmName(i).Text = naming.VaAIRm(rm).Name
            End If
        Next
        PanelVaErm.Visible = anyRm

        For i = 0 To UBound(m_VaAoOutputName)
            m_VaAoOutputName(i).Text = naming.VaAOName(i).Name
        Next
        For i = 0 To UBound(m_VaCiGenName)
            m_VaCiGenName(i).Text = naming.VaCIGenName(i).Name
        Next
        For i = 0 To UBound(m_VaCiEmgName)
            m_VaCiEmgName(i).Text = naming.VaCIEmgName(i).Name
        Next
        For i = 0 To UBound(m_VaCoGenName)
            m_VaCoGenName(i).Text = naming.VaCOGenName(i).Name
        Next
        For i = 0 To UBound(m_VaCoEmgName)
            m_VaCoEmgName(i).Text = naming.VaCOEmgName(i).Name
        Next
    End Sub

    Private Sub DispE(ByVal eIdx As Integer)
        Dim i As Integer
        Dim naming As ClassENamingData = m_SetData.Naming.E(eIdx)

        For i = 0 To UBound(m_EAoOutputName)
            m_EAoOutputName(i).Text = naming.AOName(i).Name
        Next
        For i = 0 To UBound(m_ECiGenName)
            m_ECiGenName(i).Text = naming.CIGenName(i).Name
        Next
        For i = 0 To UBound(m_ECiEmgName)
            m_ECiEmgName(i).Text = naming.CIEmgName(i).Name
        Next
        For i = 0 To UBound(m_ECoGenName)
            m_ECoGenName(i).Text = naming.COGenName(i).Name
        Next
        For i = 0 To UBound(m_ECoEmgName)
            m_ECoEmgName(i).Text = naming.COEmgName(i).Name
        Next
    End Sub

    ''' <summary>
    ''' The tone value is the list index (0 = none). A value outside the list leaves no entry
    ''' selected.
    ''' </summary>
    Private Sub SetToneIndex(ByVal cmb As ComboBox, ByVal tone As Integer)
        If tone >= 0 AndAlso tone < cmb.Items.Count Then
            cmb.SelectedIndex = tone
        Else
            cmb.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Slot in Naming.VaAIRm of the RM of the given kind (enumRmKind), found the way the setting
    ''' file reader and the CSV output find it: the slot whose GetAiRmInfo entry holds the kind.
    ''' -1 when that RM is not placed on the VA.
    ''' </summary>
    Private Function GetVaAIRmIndex(ByVal rmKind As Integer) As Integer
        Dim aiRm(7) As Integer
        GetAiRmInfo(aiRm)
        Return Array.IndexOf(aiRm, rmKind)
    End Function

    '----------------------------------------------------------------------------
    '名称チェック
    '----------------------------------------------------------------------------
    ''' <summary>
    ''' The same check as the setting file reader and the Event screen's name boxes: no
    ''' INPUTNAME_ERROR from CheckInputName (too long, or a character a set data value can't hold).
    ''' </summary>
    Private Function IsValidName(ByVal name As String) As Boolean
        Return CheckInputName(name) <> INPUTNAME_ERROR
    End Function

    ''' <summary>
    ''' Writes a name box's text into the Naming entry it shows. The VE boxes write to the unit on
    ''' display; a general or emergency RM box writes nothing when its RM is not placed.
    ''' </summary>
    Private Sub SetNamingName(ByVal box As TextBox, ByVal name As String)
        Dim idx As Integer
        Dim rm As Integer
        Dim naming As ClassNamingData = m_SetData.Naming

        idx = Array.IndexOf(m_VaAiInputName, box)
        If idx >= 0 Then
            naming.VaAIInput(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_VaAiBgmName, box)
        If idx >= 0 Then
            naming.VaAIBgm(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_VaGrmName, box)
        If idx >= 0 Then
            rm = GetVaAIRmIndex(enumRmKind.RM200M_1 + idx)
            If rm >= 0 Then naming.VaAIRm(rm).Name = name
            Return
        End If
        idx = Array.IndexOf(m_VaErmName, box)
        If idx >= 0 Then
            rm = GetVaAIRmIndex(enumRmKind.RM300MF_1 + idx)
            If rm >= 0 Then naming.VaAIRm(rm).Name = name
            Return
        End If
        idx = Array.IndexOf(m_VaAoOutputName, box)
        If idx >= 0 Then
            naming.VaAOName(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_VaCiGenName, box)
        If idx >= 0 Then
            naming.VaCIGenName(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_VaCiEmgName, box)
        If idx >= 0 Then
            naming.VaCIEmgName(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_VaCoGenName, box)
        If idx >= 0 Then
            naming.VaCOGenName(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_VaCoEmgName, box)
        If idx >= 0 Then
            naming.VaCOEmgName(idx).Name = name
            Return
        End If

        'VE
        If m_DispVaVe < 1 Then
            Return
        End If
        Dim eNaming As ClassENamingData = naming.E(m_DispVaVe - 1)
        idx = Array.IndexOf(m_EAoOutputName, box)
        If idx >= 0 Then
            eNaming.AOName(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_ECiGenName, box)
        If idx >= 0 Then
            eNaming.CIGenName(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_ECiEmgName, box)
        If idx >= 0 Then
            eNaming.CIEmgName(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_ECoGenName, box)
        If idx >= 0 Then
            eNaming.COGenName(idx).Name = name
            Return
        End If
        idx = Array.IndexOf(m_ECoEmgName, box)
        If idx >= 0 Then
            eNaming.COEmgName(idx).Name = name
        End If
    End Sub

    '----------------------------------------------------------------------------
    '名称テキストボックスイベント
    '----------------------------------------------------------------------------
    ''' <summary>
    ''' A valid name is stored at once; an invalid one is marked on ErrorProvider1 and not stored,
    ''' so the entry keeps its last valid name.
    ''' </summary>
    Private Sub TextBoxName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TextBoxVaAIInputName1.TextChanged, TextBoxVaAIInputName2.TextChanged, TextBoxVaAIInputName3.TextChanged, _
        TextBoxVaAIInputName4.TextChanged, TextBoxVaAIBgmName1.TextChanged, TextBoxVaAIBgmName2.TextChanged, _
        TextBoxVaGrmName1.TextChanged, TextBoxVaGrmName2.TextChanged, TextBoxVaGrmName3.TextChanged, _
        TextBoxVaGrmName4.TextChanged, TextBoxVaErmName1.TextChanged, TextBoxVaErmName2.TextChanged, _
        TextBoxVaErmName3.TextChanged, TextBoxVaErmName4.TextChanged, TextBoxVaAOName1.TextChanged, _
        TextBoxVaAOName2.TextChanged, TextBoxVaAOName3.TextChanged, TextBoxVaAOName4.TextChanged, _
        TextBoxVaAOName5.TextChanged, TextBoxVaAOName6.TextChanged, TextBoxVaCIGenName1.TextChanged, _
        TextBoxVaCIGenName2.TextChanged, TextBoxVaCIGenName3.TextChanged, TextBoxVaCIGenName4.TextChanged, _
        TextBoxVaCIGenName5.TextChanged, TextBoxVaCIGenName6.TextChanged, TextBoxVaCIGenName7.TextChanged, _
        TextBoxVaCIGenName8.TextChanged, TextBoxVaCIEmgName1.TextChanged, TextBoxVaCIEmgName2.TextChanged, _
        TextBoxVaCIEmgName3.TextChanged, TextBoxVaCIEmgName4.TextChanged, TextBoxVaCIEmgName5.TextChanged, _
        TextBoxVaCIEmgName6.TextChanged, TextBoxVaCOGenName1.TextChanged, TextBoxVaCOGenName2.TextChanged, _
        TextBoxVaCOGenName3.TextChanged, TextBoxVaCOGenName4.TextChanged, TextBoxVaCOGenName5.TextChanged, _
        TextBoxVaCOGenName6.TextChanged, TextBoxVaCOGenName7.TextChanged, TextBoxVaCOGenName8.TextChanged, _
        TextBoxVaCOEmgName1.TextChanged, TextBoxVaCOEmgName2.TextChanged, TextBoxVaCOEmgName3.TextChanged, _
        TextBoxEAOName1.TextChanged, TextBoxEAOName2.TextChanged, TextBoxEAOName3.TextChanged, _
        TextBoxEAOName4.TextChanged, TextBoxEAOName5.TextChanged, TextBoxEAOName6.TextChanged, _
        TextBoxECIGenName1.TextChanged, TextBoxECIGenName2.TextChanged, TextBoxECIGenName3.TextChanged, _
        TextBoxECIGenName4.TextChanged, TextBoxECIGenName5.TextChanged, TextBoxECIGenName6.TextChanged, _
        TextBoxECIGenName7.TextChanged, TextBoxECIGenName8.TextChanged, TextBoxECIEmgName1.TextChanged, _
        TextBoxECIEmgName2.TextChanged, TextBoxECIEmgName3.TextChanged, TextBoxECIEmgName4.TextChanged, _
        TextBoxECIEmgName5.TextChanged, TextBoxECIEmgName6.TextChanged, TextBoxECOGenName1.TextChanged, _
        TextBoxECOGenName2.TextChanged, TextBoxECOGenName3.TextChanged, TextBoxECOGenName4.TextChanged, _
        TextBoxECOGenName5.TextChanged, TextBoxECOGenName6.TextChanged, TextBoxECOGenName7.TextChanged, _
        TextBoxECOGenName8.TextChanged, TextBoxECOEmgName1.TextChanged, TextBoxECOEmgName2.TextChanged, _
        TextBoxECOEmgName3.TextChanged

        Dim box As TextBox = CType(sender, TextBox)

        If m_SetData Is Nothing Then
            Return
        End If

        If IsValidName(box.Text) Then
            ErrorProvider1.SetError(box, "")
            SetNamingName(box, box.Text)
        Else
            ErrorProvider1.SetError(box, ClsLanguage.ErrorMessageInputOutOfRange)
        End If
    End Sub

    ''' <summary>
    ''' An invalid name keeps the focus in its box until it is corrected.
    ''' </summary>
    Private Sub TextBoxName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
        TextBoxVaAIInputName1.Validating, TextBoxVaAIInputName2.Validating, TextBoxVaAIInputName3.Validating, _
        TextBoxVaAIInputName4.Validating, TextBoxVaAIBgmName1.Validating, TextBoxVaAIBgmName2.Validating, _
        TextBoxVaGrmName1.Validating, TextBoxVaGrmName2.Validating, TextBoxVaGrmName3.Validating, _
        TextBoxVaGrmName4.Validating, TextBoxVaErmName1.Validating, TextBoxVaErmName2.Validating, _
        TextBoxVaErmName3.Validating, TextBoxVaErmName4.Validating, TextBoxVaAOName1.Validating, _
        TextBoxVaAOName2.Validating, TextBoxVaAOName3.Validating, TextBoxVaAOName4.Validating, _
        TextBoxVaAOName5.Validating, TextBoxVaAOName6.Validating, TextBoxVaCIGenName1.Validating, _
        TextBoxVaCIGenName2.Validating, TextBoxVaCIGenName3.Validating, TextBoxVaCIGenName4.Validating, _
        TextBoxVaCIGenName5.Validating, TextBoxVaCIGenName6.Validating, TextBoxVaCIGenName7.Validating, _
        TextBoxVaCIGenName8.Validating, TextBoxVaCIEmgName1.Validating, TextBoxVaCIEmgName2.Validating, _
        TextBoxVaCIEmgName3.Validating, TextBoxVaCIEmgName4.Validating, TextBoxVaCIEmgName5.Validating, _
        TextBoxVaCIEmgName6.Validating, TextBoxVaCOGenName1.Validating, TextBoxVaCOGenName2.Validating, _
        TextBoxVaCOGenName3.Validating, TextBoxVaCOGenName4.Validating, TextBoxVaCOGenName5.Validating, _
        TextBoxVaCOGenName6.Validating, TextBoxVaCOGenName7.Validating, TextBoxVaCOGenName8.Validating, _
        TextBoxVaCOEmgName1.Validating, TextBoxVaCOEmgName2.Validating, TextBoxVaCOEmgName3.Validating, _
        TextBoxEAOName1.Validating, TextBoxEAOName2.Validating, TextBoxEAOName3.Validating, _
        TextBoxEAOName4.Validating, TextBoxEAOName5.Validating, TextBoxEAOName6.Validating, _
        TextBoxECIGenName1.Validating, TextBoxECIGenName2.Validating, TextBoxECIGenName3.Validating, _
        TextBoxECIGenName4.Validating, TextBoxECIGenName5.Validating, TextBoxECIGenName6.Validating, _
        TextBoxECIGenName7.Validating, TextBoxECIGenName8.Validating, TextBoxECIEmgName1.Validating, _
        TextBoxECIEmgName2.Validating, TextBoxECIEmgName3.Validating, TextBoxECIEmgName4.Validating, _
        TextBoxECIEmgName5.Validating, TextBoxECIEmgName6.Validating, TextBoxECOGenName1.Validating, _
        TextBoxECOGenName2.Validating, TextBoxECOGenName3.Validating, TextBoxECOGenName4.Validating, _
        TextBoxECOGenName5.Validating, TextBoxECOGenName6.Validating, TextBoxECOGenName7.Validating, _
        TextBoxECOGenName8.Validating, TextBoxECOEmgName1.Validating, TextBoxECOEmgName2.Validating, _
        TextBoxECOEmgName3.Validating

        Dim box As TextBox = CType(sender, TextBox)

        ' 使用不能または読み取り専用であればチェックを行わない
        If Not box.Enabled OrElse box.ReadOnly Then
            Return
        End If

        If Not IsValidName(box.Text) Then
            ShowWarning(ClsLanguage.ErrorMessageInputOutOfRange, Me)
            e.Cancel = True
        End If
    End Sub

    Private Sub TextBoxName_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TextBoxVaAIInputName1.Validated, TextBoxVaAIInputName2.Validated, TextBoxVaAIInputName3.Validated, _
        TextBoxVaAIInputName4.Validated, TextBoxVaAIBgmName1.Validated, TextBoxVaAIBgmName2.Validated, _
        TextBoxVaGrmName1.Validated, TextBoxVaGrmName2.Validated, TextBoxVaGrmName3.Validated, _
        TextBoxVaGrmName4.Validated, TextBoxVaErmName1.Validated, TextBoxVaErmName2.Validated, _
        TextBoxVaErmName3.Validated, TextBoxVaErmName4.Validated, TextBoxVaAOName1.Validated, _
        TextBoxVaAOName2.Validated, TextBoxVaAOName3.Validated, TextBoxVaAOName4.Validated, _
        TextBoxVaAOName5.Validated, TextBoxVaAOName6.Validated, TextBoxVaCIGenName1.Validated, _
        TextBoxVaCIGenName2.Validated, TextBoxVaCIGenName3.Validated, TextBoxVaCIGenName4.Validated, _
        TextBoxVaCIGenName5.Validated, TextBoxVaCIGenName6.Validated, TextBoxVaCIGenName7.Validated, _
        TextBoxVaCIGenName8.Validated, TextBoxVaCIEmgName1.Validated, TextBoxVaCIEmgName2.Validated, _
        TextBoxVaCIEmgName3.Validated, TextBoxVaCIEmgName4.Validated, TextBoxVaCIEmgName5.Validated, _
        TextBoxVaCIEmgName6.Validated, TextBoxVaCOGenName1.Validated, TextBoxVaCOGenName2.Validated, _
        TextBoxVaCOGenName3.Validated, TextBoxVaCOGenName4.Validated, TextBoxVaCOGenName5.Validated, _
        TextBoxVaCOGenName6.Validated, TextBoxVaCOGenName7.Validated, TextBoxVaCOGenName8.Validated, _
        TextBoxVaCOEmgName1.Validated, TextBoxVaCOEmgName2.Validated, TextBoxVaCOEmgName3.Validated, _
        TextBoxEAOName1.Validated, TextBoxEAOName2.Validated, TextBoxEAOName3.Validated, _
        TextBoxEAOName4.Validated, TextBoxEAOName5.Validated, TextBoxEAOName6.Validated, _
        TextBoxECIGenName1.Validated, TextBoxECIGenName2.Validated, TextBoxECIGenName3.Validated, _
        TextBoxECIGenName4.Validated, TextBoxECIGenName5.Validated, TextBoxECIGenName6.Validated, _
        TextBoxECIGenName7.Validated, TextBoxECIGenName8.Validated, TextBoxECIEmgName1.Validated, _
        TextBoxECIEmgName2.Validated, TextBoxECIEmgName3.Validated, TextBoxECIEmgName4.Validated, _
        TextBoxECIEmgName5.Validated, TextBoxECIEmgName6.Validated, TextBoxECOGenName1.Validated, _
        TextBoxECOGenName2.Validated, TextBoxECOGenName3.Validated, TextBoxECOGenName4.Validated, _
        TextBoxECOGenName5.Validated, TextBoxECOGenName6.Validated, TextBoxECOGenName7.Validated, _
        TextBoxECOGenName8.Validated, TextBoxECOEmgName1.Validated, TextBoxECOEmgName2.Validated, _
        TextBoxECOEmgName3.Validated

        ' Clears the mark of this box only.
        ErrorProvider1.SetError(CType(sender, TextBox), "")
    End Sub

    '----------------------------------------------------------------------------
    '事前通告チャイムコンボボックスイベント
    '----------------------------------------------------------------------------
    Private Sub ComboBoxTone_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        ComboBoxVaAIInputTone1.SelectedIndexChanged, ComboBoxVaAIInputTone2.SelectedIndexChanged, _
        ComboBoxVaAIInputTone3.SelectedIndexChanged, ComboBoxVaAIInputTone4.SelectedIndexChanged, _
        ComboBoxVaAIRmTone1.SelectedIndexChanged, ComboBoxVaAIRmTone2.SelectedIndexChanged, _
        ComboBoxVaAIRmTone3.SelectedIndexChanged, ComboBoxVaAIRmTone4.SelectedIndexChanged

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)
        Dim idx As Integer
        Dim rm As Integer

        ' A reload of the list passes through -1, which is not a tone.
        If m_SetData Is Nothing OrElse cmb.SelectedIndex < 0 Then
            Return
        End If

        idx = Array.IndexOf(m_VaAiInputTone, cmb)
        If idx >= 0 Then
            m_SetData.Naming.VaAIInput(idx).PreAnnounceTone = cmb.SelectedIndex
            Return
        End If
        idx = Array.IndexOf(m_VaGrmTone, cmb)
        If idx >= 0 Then
            rm = GetVaAIRmIndex(enumRmKind.RM200M_1 + idx)
            If rm >= 0 Then m_SetData.Naming.VaAIRm(rm).PreAnnounceTone = cmb.SelectedIndex
        End If
    End Sub

    '----------------------------------------------------------------------------
    'VA/VE 切替
    '----------------------------------------------------------------------------
    Private Sub ButtonPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrevious.Click
        ' The combo handler shows the unit.
        If ComboBoxVaVe.SelectedIndex <= 0 Then Return
        ComboBoxVaVe.SelectedIndex = ComboBoxVaVe.SelectedIndex - 1
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        If Not isNextUnit(m_DispVaVe) Then Return
        ComboBoxVaVe.SelectedIndex = m_DispVaVe + 1
    End Sub

    ''' <summary>
    ''' Shows the chosen unit the way a click on its panel on the System screen does (DispNaming,
    ''' which also sets Previous/Next). UpdateDisplay selects the unit it shows, and that change
    ''' stops at the first check.
    ''' </summary>
    Private Sub ComboBoxVaVe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxVaVe.SelectedIndexChanged
        Dim idx As Integer = ComboBoxVaVe.SelectedIndex

        If idx < 0 OrElse idx = m_DispVaVe Then
            Return
        End If

        JumpToSelectDisplay(enumSETDATA.NAMING, idx, 0, 0, 0)
    End Sub

End Class
