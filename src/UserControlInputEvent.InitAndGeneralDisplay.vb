' A Windows Forms user control that lays out and fills a fixed set of input rows and four MF
' function panels, changing columns, header text, row numbers and visibility by display type, unit
' number and extension number. A caller assigns Data, calls SetDisplayType, then DisplayControl.
' DisplayControl asks GetLineMax how many rows to show, runs the display method for the current
' type, and hides the remaining rows. Each display method calls SetDisplayHeader, builds the
' function items for the unit, then lays out and fills each shown row through
' SetDisplayRowPosition and SetCont1Items/SetCont2Items. The type, unit, extension, data and item
' builder are shared by all of these methods.
Partial Public Class UserControlInputEvent
    Inherits System.Windows.Forms.UserControl

    ' ------------------------------------------------------------------
    ' Class Variables
    ' ------------------------------------------------------------------
    Dim m_Rows(INPUT_LINE_MAX - 1) As RowControls
    ''' <summary>
    ''' Declared with upper bound 3, so it holds four entries, indices 0 to 3; SetLanguage loops to
    ''' 3 and SetDisplayRowPosition checks UBound before indexing it by row.
    ''' </summary>
    Dim m_MfCtrls(3) As MFFuncControls
    ''' <summary>
    ''' Starts as None, so GetLineMax returns 0 and no display method matches until SetDisplayType
    ''' sets a real type; DisplayControl would then hide every row.
    ''' </summary>
    Dim m_DispType As DispType = DispType.None

    ''' <summary>
    ''' Unit index used to pick Naming.E, Configuration.Ve and General.Ve entries for the GeneralE
    ''' type.
    ''' </summary>
    Dim m_UnitNo As Integer = 0
    ''' <summary>
    ''' Zero selects the base layout for RM300MF and RM200M; any other value switches to the
    ''' extension row count, label and numbering.
    ''' </summary>
    Dim m_ExtNo As Integer = 0

    ' ------------------------------------------------------------------
    ' Property Procedure
    ' ------------------------------------------------------------------
    Public Property Data() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            ' Assigning new data replaces the item builder, so function items built from earlier
            ' data are discarded; they are rebuilt by CreateItems on the next display call.
            m_SetData = value
            m_InputItems = New ClassCtrlInputItems()
        End Set
    End Property


    ' ------------------------------------------------------------------
    ' Constructer
    ' ------------------------------------------------------------------
    Public Sub New()

        ' Initialize.
        InitializeComponent()

        ' Initialize controls.
        m_Rows(0) = New RowControls( _
                PanelInput1, LabelNo1, TextBoxName1, ComboBoxFunction1, ComboBoxMode1, ComboBoxContents1_1, ComboBoxContents2_1, ComboBoxContents3_1, _
                AddressOf ComboBox_DrawItem, LabelFunc1)
        ' Each RowControls bundles one row's panel, number label, name box, function, mode and
        ' three contents combos in that order, plus the shared owner-draw handler and the row's
        ' local-function label.
        m_Rows(1) = New RowControls( _
                PanelInput2, LabelNo2, TextBoxName2, ComboBoxFunction2, ComboBoxMode2, ComboBoxContents1_2, ComboBoxContents2_2, ComboBoxContents3_2, _
                AddressOf ComboBox_DrawItem, LabelFunc2)
        m_Rows(2) = New RowControls( _
                PanelInput3, LabelNo3, TextBoxName3, ComboBoxFunction3, ComboBoxMode3, ComboBoxContents1_3, ComboBoxContents2_3, ComboBoxContents3_3, _
                AddressOf ComboBox_DrawItem, LabelFunc3)
        m_Rows(3) = New RowControls( _
                PanelInput4, LabelNo4, TextBoxName4, ComboBoxFunction4, ComboBoxMode4, ComboBoxContents1_4, ComboBoxContents2_4, ComboBoxContents3_4, _
                AddressOf ComboBox_DrawItem, LabelFunc4)
        m_Rows(4) = New RowControls( _
                PanelInput5, LabelNo5, TextBoxName5, ComboBoxFunction5, ComboBoxMode5, ComboBoxContents1_5, ComboBoxContents2_5, ComboBoxContents3_5, _
                AddressOf ComboBox_DrawItem, LabelFunc5)
        m_Rows(5) = New RowControls( _
                PanelInput6, LabelNo6, TextBoxName6, ComboBoxFunction6, ComboBoxMode6, ComboBoxContents1_6, ComboBoxContents2_6, ComboBoxContents3_6, _
                AddressOf ComboBox_DrawItem, LabelFunc6)
        m_Rows(6) = New RowControls( _
                PanelInput7, LabelNo7, TextBoxName7, ComboBoxFunction7, ComboBoxMode7, ComboBoxContents1_7, ComboBoxContents2_7, ComboBoxContents3_7, _
                AddressOf ComboBox_DrawItem, LabelFunc7)
        m_Rows(7) = New RowControls( _
                PanelInput8, LabelNo8, TextBoxName8, ComboBoxFunction8, ComboBoxMode8, ComboBoxContents1_8, ComboBoxContents2_8, ComboBoxContents3_8, _
                AddressOf ComboBox_DrawItem, LabelFunc8)
        ' From this row onward no local-function label is passed, so Lfunc is Nothing here and
        ' every use of Lfunc checks for Nothing first.
        m_Rows(8) = New RowControls( _
                PanelInput9, LabelNo9, TextBoxName9, ComboBoxFunction9, ComboBoxMode9, ComboBoxContents1_9, ComboBoxContents2_9, ComboBoxContents3_9, _
                AddressOf ComboBox_DrawItem, Nothing)
        m_Rows(9) = New RowControls( _
                PanelInput10, LabelNo10, TextBoxName10, ComboBoxFunction10, ComboBoxMode10, ComboBoxContents1_10, ComboBoxContents2_10, ComboBoxContents3_10, _
                AddressOf ComboBox_DrawItem, Nothing)
        m_Rows(10) = New RowControls( _
                PanelInput11, LabelNo11, TextBoxName11, ComboBoxFunction11, ComboBoxMode11, ComboBoxContents1_11, ComboBoxContents2_11, ComboBoxContents3_11, _
                AddressOf ComboBox_DrawItem, Nothing)
        m_Rows(11) = New RowControls( _
                PanelInput12, LabelNo12, TextBoxName12, ComboBoxFunction12, ComboBoxMode12, ComboBoxContents1_12, ComboBoxContents2_12, ComboBoxContents3_12, _
                AddressOf ComboBox_DrawItem, Nothing)
        m_Rows(12) = New RowControls( _
                PanelInput13, LabelNo13, TextBoxName13, ComboBoxFunction13, ComboBoxMode13, ComboBoxContents1_13, ComboBoxContents2_13, ComboBoxContents3_13, _
                AddressOf ComboBox_DrawItem, Nothing)
        ' The loops in DisplayControl and SetLanguage walk 0 to INPUT_LINE_IDX_MAX and dereference
        ' each slot, so every index up to it must be assigned in this constructor.
        m_Rows(INPUT_LINE_IDX_MAX) = New RowControls( _
                PanelInput14, LabelNo14, TextBoxName14, ComboBoxFunction14, ComboBoxMode14, ComboBoxContents1_14, ComboBoxContents2_14, ComboBoxContents3_14, _
                AddressOf ComboBox_DrawItem, Nothing)
        ' The four MF panels pair with rows 0 to 3 by index in SetDisplayRowPosition.
        m_MfCtrls(0) = New MFFuncControls(PanelMfSwFunction1, LabelMfSwFunction1, PictureBoxMfSwFunction1)
        m_MfCtrls(1) = New MFFuncControls(PanelMfSwFunction2, LabelMfSwFunction2, PictureBoxMfSwFunction2)
        m_MfCtrls(2) = New MFFuncControls(PanelMfSwFunction3, LabelMfSwFunction3, PictureBoxMfSwFunction3)
        m_MfCtrls(3) = New MFFuncControls(PanelMfSwFunction4, LabelMfSwFunction4, PictureBoxMfSwFunction4)

    End Sub

    ''' <summary>
    ''' Returns True when any of type, unit or extension differs from the stored value, so the
    ''' caller can skip a redisplay when nothing changed. Each value is compared and stored on its
    ''' own; for example stored (GeneralVA, 0, 0) and a call with (GeneralVA, 1, 0) stores unit 1
    ''' and returns True.
    ''' </summary>
    Public Function SetDisplayType(ByVal type As DispType, ByVal unit As Integer, ByVal ext As Integer) As Boolean
        Dim ret = False

        If (m_DispType <> type) Then
            m_DispType = type
            ret = True
        End If

        If (m_UnitNo <> unit) Then
            m_UnitNo = unit
            ret = True
        End If

        If (m_ExtNo <> ext) Then
            m_ExtNo = ext
            ret = True
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Row count for the current type and extension: general types show 8, emergency 6, RM300MF
    ''' shows 4 at extension 0 and 10 otherwise, RM200M shows every row at extension 0 and 10
    ''' otherwise; None and any unlisted type give 0.
    ''' </summary>
    Public Function GetLineMax() As Integer
        Dim rowMax As Integer = 0

        Select Case m_DispType
            Case DispType.GeneralVA, DispType.GeneralE
                rowMax = 8

            Case DispType.EmergencyVA, DispType.EmergencyE
                rowMax = 6

            Case DispType.RM300MF
                If (m_ExtNo = 0) Then
                    rowMax = 4
                Else
                    rowMax = 10
                End If

            Case DispType.RM200M
                If (m_ExtNo = 0) Then
                    ' With all rows shown, SetDisplayRowPosition numbers rows 0 to 3 as the left
                    ' group 1 to 4 and restarts at 1 from row 4 for the right group.
                    rowMax = INPUT_LINE_MAX
                Else
                    rowMax = 10
                End If

        End Select

        Return rowMax
    End Function

    ''' <summary>
    ''' The row count is read before the data check, and visibility is set only after the type's
    ''' display method has laid out and filled the shown rows.
    ''' </summary>
    Public Sub DisplayControl()
        Dim rowMax As Integer = GetLineMax()

        ' Without data nothing is redrawn and rows keep whatever visibility they had.
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        ' Layout is suspended while many child controls move and resize; ResumeLayout(True) then
        ' performs one pending layout pass.
        PanelBody.SuspendLayout()

        Select Case m_DispType
            Case DispType.GeneralVA
                DisplayGeneralVA()
            Case DispType.GeneralE
                DiaplayGeneralE()
            Case DispType.EmergencyVA
                DisplayEmergencyVA()
            Case DispType.EmergencyE
                DisplayEmergencyE()
            Case DispType.RM300MF
                DisplayRM300MF()
            Case DispType.RM200M
                DisplayRM200M()
        End Select

        ' Rows below the count are shown and the rest hidden; hidden rows keep their earlier
        ' contents because the display methods only touch rows 0 to count minus 1.
        For i As Integer = 0 To INPUT_LINE_IDX_MAX
            If (i < rowMax) Then
                m_Rows(i).Row.Visible = True
            Else
                m_Rows(i).Row.Visible = False
            End If
        Next

        PanelBody.ResumeLayout(True)

    End Sub

    ' ------------------------------------------------------------------
    ' Language
    ' ------------------------------------------------------------------
    Public Sub SetLanguage()

        ' Only the first eight rows have a local-function label; their text is set here and their
        ' visibility is decided per row in SetDisplayRowPosition.
        LabelFunc1.Text = ClsLanguage.CtrlInputItemLocalInput1
        LabelFunc2.Text = ClsLanguage.CtrlInputItemLocalInput2
        LabelFunc3.Text = ClsLanguage.CtrlInputItemLocalInput3
        LabelFunc4.Text = ClsLanguage.CtrlInputItemLocalInput4
        LabelFunc5.Text = ClsLanguage.CtrlInputItemLocalInput5
        LabelFunc6.Text = ClsLanguage.CtrlInputItemLocalInput6
        LabelFunc7.Text = ClsLanguage.CtrlInputItemLocalInput7
        LabelFunc8.Text = ClsLanguage.CtrlInputItemLocalInput8

        ' The control font is set before the child fonts, so the bold and size-specific fonts
        ' assigned below override what children would inherit.
        Me.Font = ClsLanguage.Font9
        LabelTitle.Font = ClsLanguage.Font10Bold

        LabelNoTitle.Font = ClsLanguage.Font9Bold
        LabelNameTitle.Font = ClsLanguage.Font9Bold
        LabelFunctionTitle.Font = ClsLanguage.Font9Bold
        LabelModeTitle.Font = ClsLanguage.Font9Bold
        LabelContents1Title.Font = ClsLanguage.Font9Bold
        LabelContents2Title.Font = ClsLanguage.Font9Bold
        LabelContents3Title.Font = ClsLanguage.Font9Bold

        For i As Integer = 0 To INPUT_LINE_IDX_MAX
            m_Rows(i).No.Font = ClsLanguage.Font9Bold
            m_Rows(i).Name.Font = ClsLanguage.Font9
            m_Rows(i).Func.Font = ClsLanguage.Font9
            m_Rows(i).Mode.Font = ClsLanguage.Font9
            m_Rows(i).Cont1.Font = ClsLanguage.Font9
            m_Rows(i).Cont2.Font = ClsLanguage.Font9
            m_Rows(i).Cont3.Font = ClsLanguage.Font9
            ' Rows from the ninth onward were built with no label, so the check avoids a null
            ' dereference.
            If (m_Rows(i).Lfunc IsNot Nothing) Then
                m_Rows(i).Lfunc.Font = ClsLanguage.Font9
            End If
        Next

        LabelRMType.Font = ClsLanguage.Font9Bold
        LabelLeft.Font = ClsLanguage.Font9Bold
        LabelRight.Font = ClsLanguage.Font9Bold

        ' Runs over the same four indices the MF panel array was declared with.
        For i As Integer = 0 To 3
            m_MfCtrls(i).Text.Font = ClsLanguage.Font9
        Next

    End Sub


    ''' <summary>
    ''' Works in two passes: the first positions header columns, the second sets visibility and
    ''' text. Each PictureBoxPoint sits 15 pixels left of its title, e.g. 8 and 23, 79 and 94. For
    ''' None neither pass matches and the header is left unchanged.
    ''' </summary>
    Private Sub SetDisplayHeader()

        Select Case m_DispType
            Case DispType.GeneralVA, DispType.GeneralE
                PictureBoxPoint1.Left = 8
                LabelNoTitle.Left = 23
                PictureBoxPoint2.Left = 79
                LabelNameTitle.Left = 94
                PictureBoxPoint3.Left = 271
                LabelFunctionTitle.Left = 286
                PictureBoxPoint4.Left = 439
                LabelContents1Title.Left = 454
                PictureBoxPoint5.Left = 607
                LabelContents2Title.Left = 622
                LabelNoTitle.MaximumSize = New System.Drawing.Size(50, 15)
                LabelNoTitle.Width = 50
            ' Emergency types insert the Mode and Contents3 columns, pushing Contents1 to 552 and
            ' Contents2 to 828.
            Case DispType.EmergencyVA, DispType.EmergencyE
                PictureBoxPoint1.Left = 8
                LabelNoTitle.Left = 23
                PictureBoxPoint2.Left = 79
                LabelNameTitle.Left = 94
                PictureBoxPoint3.Left = 271
                LabelFunctionTitle.Left = 286
                PictureBoxPoint6.Left = 439
                LabelModeTitle.Left = 454
                PictureBoxPoint4.Left = 537
                LabelContents1Title.Left = 552
                PictureBoxPoint7.Left = 675
                LabelContents3Title.Left = 690
                PictureBoxPoint5.Left = 813
                LabelContents2Title.Left = 828
                LabelNoTitle.MaximumSize = New System.Drawing.Size(50, 15)
                LabelNoTitle.Width = 50
            ' RM types widen the number column to 140 to fit the type label, shifting the
            ' remaining columns right by 158, e.g. name point 79 becomes 237.
            Case DispType.RM300MF, DispType.RM200M
                PictureBoxPoint1.Left = 8
                LabelNoTitle.Left = 23
                PictureBoxPoint2.Left = 237
                LabelNameTitle.Left = 252
                PictureBoxPoint3.Left = 426
                LabelFunctionTitle.Left = 441
                PictureBoxPoint4.Left = 594
                LabelContents1Title.Left = 609
                PictureBoxPoint5.Left = 762
                LabelContents2Title.Left = 777
                LabelNoTitle.MaximumSize = New System.Drawing.Size(140, 15)
                LabelNoTitle.Width = 140
        End Select

        Select Case m_DispType
            Case DispType.GeneralVA, DispType.GeneralE
                PanelTitle.Visible = True
                PictureBoxPoint6.Visible = False
                LabelModeTitle.Visible = False
                PictureBoxPoint7.Visible = False
                LabelContents3Title.Visible = False
                LabelTitle.Text = ClsLanguage.LabelTerminal
                LabelNoTitle.Text = ClsLanguage.LabelItemGenInputNo
                LabelNameTitle.Text = ClsLanguage.LabelItemGenInputName
                LabelFunctionTitle.Text = ClsLanguage.LabelItemGenSoundSourceName
                LabelContents1Title.Text = ClsLanguage.LabelItemGenZone
                LabelContents2Title.Text = ClsLanguage.LabelItemGenControlOut
            Case DispType.EmergencyVA, DispType.EmergencyE
                PanelTitle.Visible = True
                PictureBoxPoint6.Visible = True
                LabelModeTitle.Visible = True
                PictureBoxPoint7.Visible = True
                LabelContents3Title.Visible = True
                LabelTitle.Text = ClsLanguage.LabelTerminal
                LabelNoTitle.Text = ClsLanguage.LabelItemEmgInputNo
                LabelNameTitle.Text = ClsLanguage.LabelItemEmgInputName
                LabelFunctionTitle.Text = ClsLanguage.LabelItemEmgSoundSourceName
                LabelModeTitle.Text = ClsLanguage.LabelItemEmgMode
                LabelContents1Title.Text = ClsLanguage.LabelItemEmgZone
                LabelContents2Title.Text = ClsLanguage.LabelItemEmgControlOut
                LabelContents3Title.Text = ClsLanguage.LabelItemEmgBreak
            ' RM types hide the title panel, so LabelTitle text is not set for them.
            Case DispType.RM300MF
                PanelTitle.Visible = False
                PictureBoxPoint6.Visible = False
                LabelModeTitle.Visible = False
                PictureBoxPoint7.Visible = False
                LabelContents3Title.Visible = False
                LabelNoTitle.Text = ClsLanguage.LabelItemMfType
                LabelNameTitle.Text = ClsLanguage.LabelItemMfName
                LabelFunctionTitle.Text = ClsLanguage.LabelItemMfFunction
                LabelContents1Title.Text = ClsLanguage.LabelItemMfZone
                LabelContents2Title.Text = ClsLanguage.LabelItemMfControlOut
            Case DispType.RM200M
                PanelTitle.Visible = False
                PictureBoxPoint6.Visible = False
                LabelModeTitle.Visible = False
                PictureBoxPoint7.Visible = False
                LabelContents3Title.Visible = False
                LabelNoTitle.Text = ClsLanguage.LabelItemRmType
                LabelNameTitle.Text = ClsLanguage.LabelItemRmName
                LabelFunctionTitle.Text = ClsLanguage.LabelItemRmFunction
                LabelContents1Title.Text = ClsLanguage.LabelItemRmZone
                LabelContents2Title.Text = ClsLanguage.LabelItemRmControlOut
        End Select

    End Sub

    ''' <summary>
    ''' Lays out and configures one row for the current type; it reads m_SetData for GeneralE, so
    ''' data must be set, and it also sets the MF panels, the type label and the left and right
    ''' group labels when idx reaches the rows that own them.
    ''' </summary>
    Private Sub SetDisplayRowPosition(ByVal idx As Integer)

        Select Case m_DispType
            Case DispType.GeneralVA, DispType.GeneralE
                m_Rows(idx).Row.Width = 770
                m_Rows(idx).Row.BackgroundImage = My.Resources.panel_input_operation
                m_Rows(idx).No.Left = 40
                m_Rows(idx).Name.Left = 71
                m_Rows(idx).Func.Left = 263
                m_Rows(idx).Cont1.Left = 431
                m_Rows(idx).Cont1.Width = 160
                m_Rows(idx).Cont2.Left = 599
                m_Rows(idx).Cont2.Width = 160
                m_Rows(idx).Cont3.Visible = False
                m_Rows(idx).Mode.Visible = False
            Case DispType.EmergencyVA, DispType.EmergencyE
                m_Rows(idx).Row.Width = 938
                m_Rows(idx).Row.BackgroundImage = My.Resources.panel_input_operation_emg
                m_Rows(idx).No.Left = 40
                m_Rows(idx).Name.Left = 71
                m_Rows(idx).Func.Left = 263
                m_Rows(idx).Mode.Left = 431
                m_Rows(idx).Cont1.Left = 529
                m_Rows(idx).Cont1.Width = 130
                m_Rows(idx).Cont3.Left = 667
                m_Rows(idx).Cont3.Width = 130
                m_Rows(idx).Cont2.Left = 805
                m_Rows(idx).Cont2.Width = 120
                m_Rows(idx).Cont3.Visible = True
                m_Rows(idx).Mode.Visible = True
            Case DispType.RM300MF, DispType.RM200M
                m_Rows(idx).Row.Width = 925
                m_Rows(idx).Row.BackgroundImage = My.Resources.panel_input_operation_rm2
                m_Rows(idx).No.Left = 190
                m_Rows(idx).Name.Left = 229
                m_Rows(idx).Func.Left = 418
                m_Rows(idx).Cont1.Left = 586
                m_Rows(idx).Cont1.Width = 160
                m_Rows(idx).Cont2.Left = 754
                m_Rows(idx).Cont2.Width = 160
                m_Rows(idx).Cont3.Visible = False
                m_Rows(idx).Mode.Visible = False
        End Select

        ' Defaults show and enable the function combo and hide the local-function label; at most
        ' one branch below overrides them.
        Dim bFuncVisible As Boolean = True
        Dim bFuncEnabled As Boolean = True
        Dim bLfuncVisble As Boolean = False

        ' RM300MF base hides the function combo and shows MF panels instead; RM200M base disables
        ' it on rows 0 to 3; GeneralE with LocalInput 1 swaps the combo for the label. AndAlso
        ' means the configuration is only read for GeneralE.
        If (m_DispType = DispType.RM300MF And m_ExtNo = 0) Then
            bFuncVisible = False
        ElseIf (m_DispType = DispType.RM200M And m_ExtNo = 0 And idx < 4) Then
            bFuncEnabled = False
        ElseIf (m_DispType = DispType.GeneralE AndAlso m_SetData.Configuration.Ve(m_UnitNo).LocalInput = 1) Then
            bFuncVisible = False
            bLfuncVisble = True
        End If

        m_Rows(idx).Func.Visible = bFuncVisible
        m_Rows(idx).Func.Enabled = bFuncEnabled
        If Not (m_Rows(idx).Lfunc Is Nothing) Then
            m_Rows(idx).Lfunc.Visible = bLfuncVisble
        End If

        ' Only rows 0 to 3 touch an MF panel, and panels are visible only for RM300MF at extension
        ' 0, which also shows exactly four rows.
        If (idx <= UBound(m_MfCtrls)) Then
            If (m_DispType = DispType.RM300MF And m_ExtNo = 0) Then
                m_MfCtrls(idx).Panel.Visible = True
            Else
                m_MfCtrls(idx).Panel.Visible = False
            End If
        End If

        ' The type label is set once per display, on the first row.
        If (idx = 0) Then
            Select Case m_DispType
                Case DispType.RM300MF
                    LabelRMType.Visible = True
                    LabelRMType.Left = 19
                    If (m_ExtNo = 0) Then
                        LabelRMType.Text = ModuleCommon.MF_NAME
                    Else
                        LabelRMType.Text = ModuleCommon.MF_ENH_NAME
                    End If
                Case DispType.RM200M
                    LabelRMType.Visible = True
                    LabelRMType.Left = 19
                    If (m_ExtNo = 0) Then
                        LabelRMType.Text = ModuleCommon.RM_NAME
                    Else
                        LabelRMType.Text = ModuleCommon.RM_ENH_NAME
                    End If
                Case Else
                    LabelRMType.Visible = False
            End Select
        End If

        ' For RM300MF extensions the left label shows Int((ext - 1) / 2) + 1, so extensions 1 and
        ' 2 show 1 and extensions 3 and 4 show 2; RM200M shows the extension number itself.
        If (idx = 0) Then
            Select Case m_DispType
                Case DispType.RM200M
                    LabelLeft.Visible = True
                    LabelLeft.Left = 103
                    If (m_ExtNo = 0) Then
                        LabelLeft.Text = ClsLanguage.LabelRM200MLSw
                    Else
                        LabelLeft.Text = String.Format("{0}", m_ExtNo)
                    End If
                Case DispType.RM300MF
                    If (m_ExtNo > 0) Then
                        LabelLeft.Visible = True
                        LabelLeft.Left = 103
                        Dim tmp As Integer = Int((m_ExtNo - 1) / 2)
                        LabelLeft.Text = String.Format("{0}", tmp + 1)
                    Else
                        LabelLeft.Visible = False
                    End If
                Case Else
                    LabelLeft.Visible = False
            End Select
        End If

        ' Row 4 is where the right group starts in RM200M base, so the right label is set only
        ' there.
        If (idx = 4) Then
            If (m_DispType = DispType.RM200M And m_ExtNo = 0) Then
                LabelRight.Visible = True
                LabelRight.Left = 103
                LabelRight.Text = ClsLanguage.LabelRM200MRSw
            Else
                LabelRight.Visible = False
            End If
        End If

        ' RM300MF extensions are numbered by parity: odd extensions give 1 to 10, even ones add
        ' 10, so extension 2 row 0 shows 11. RM200M base restarts at row 4, so row 5 shows 2.
        Select Case m_DispType
            Case DispType.RM300MF
                If (m_ExtNo = 0) Then
                    m_Rows(idx).No.Text = String.Format("{0}", idx + 1)
                Else
                    If ((m_ExtNo - 1) Mod 2 = 0) Then
                        m_Rows(idx).No.Text = String.Format("{0}", idx + 1)
                    Else
                        m_Rows(idx).No.Text = String.Format("{0}", 10 + idx + 1)
                    End If
                End If
            Case DispType.RM200M
                If (m_ExtNo = 0) Then
                    If (idx < 4) Then
                        m_Rows(idx).No.Text = String.Format("{0}", idx + 1)
                    Else
                        m_Rows(idx).No.Text = String.Format("{0}", idx - 4 + 1)
                    End If
                Else
                    m_Rows(idx).No.Text = String.Format("{0}", idx + 1)
                End If
            Case Else
                m_Rows(idx).No.Text = String.Format("{0}", idx + 1)
        End Select

    End Sub

    ''' <summary>
    ''' Fills the general VA rows: header first, then the function items for this unit, then per row
    ''' the layout, name, function selection and contents combos. The data check repeats
    ''' DisplayControl's so the method also stands alone.
    ''' </summary>
    Private Sub DisplayGeneralVA()
        Dim rowMax As Integer = GetLineMax()

        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        ' OK - Set display type/position
        SetDisplayHeader()

        ' OK - Set items of "sound source".
        m_InputItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.GeneralVA, m_UnitNo)

        For i As Integer = 0 To rowMax - 1
            ' OK - Set display position
            SetDisplayRowPosition(i)

            ' Set value
            m_Rows(i).Name.Text = m_SetData.Naming.VaCIGenName(i).Name
            ' BeginUpdate and EndUpdate suppress repainting while the list is cleared and
            ' refilled.
            m_Rows(i).Func.BeginUpdate()
            m_Rows(i).Func.Items.Clear()
            m_Rows(i).Func.Items.AddRange(m_InputItems.FuncItems)
            ' IndexOfFuncItems converts the stored sound source index into the position of that
            ' item in the rebuilt list.
            m_Rows(i).Func.SelectedIndex = m_InputItems.IndexOfFuncItems(m_SetData.General(i).SoundSourceNameIdx)
            m_Rows(i).Func.EndUpdate()

            ' Contents combos are filled after the selection is set because their items depend on
            ' the selected function item.
            SetCont1Items(i, m_Rows(i).Func.SelectedItem)
            SetCont2Items(i, m_Rows(i).Func.SelectedItem)
        Next

    End Sub

    ''' <summary>
    ''' Same flow as the VA method, but names and sound sources come from the entries of the current
    ''' unit.
    ''' </summary>
    Private Sub DiaplayGeneralE()
        Dim rowMax As Integer = GetLineMax()

        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        ' OK - Set display type/position
        SetDisplayHeader()

        ' OK - Set items of "sound source".
        m_InputItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.GeneralE, m_UnitNo)

        For i As Integer = 0 To rowMax - 1
            ' OK - Set display position
            SetDisplayRowPosition(i)

            ' Set value
            m_Rows(i).Name.Text = m_SetData.Naming.E(m_UnitNo).CIGenName(i).Name
            m_Rows(i).Func.BeginUpdate()
            m_Rows(i).Func.Items.Clear()
            m_Rows(i).Func.Items.AddRange(m_InputItems.FuncItems)
            ' When the unit uses local input, the selection is forced to the first item;
            ' SetDisplayRowPosition hides this combo and shows the local-function label in that
            ' case.
            If (m_SetData.Configuration.Ve(m_UnitNo).LocalInput = 0) Then
                m_Rows(i).Func.SelectedIndex = m_InputItems.IndexOfFuncItems(m_SetData.General.Ve(m_UnitNo)(i).SoundSourceNameIdx)
            Else
                m_Rows(i).Func.SelectedIndex = 0
            End If
            m_Rows(i).Func.EndUpdate()

            SetCont1Items(i, m_Rows(i).Func.SelectedItem)
            SetCont2Items(i, m_Rows(i).Func.SelectedItem)
        Next

    End Sub

End Class
