Imports System.Reflection

''' <summary>
''' System screen, RM box (VA and VM-3000E), ATT menu and the zone / surveillance validity. Each
''' test starts the program (TestSetup.StartProgram) and works on the program's own
''' set data and controls; the validity tests put a fresh ClassSetData in place and restore the
''' program's afterwards.
''' </summary>
Public Class SystemTests

    ' The slot's right-click menu, shown on the slot, and its (only) item clicked.
    Private Shared Sub RemoveByContextMenu(ByVal menu As ContextMenuStrip, ByVal slot As Panel)
        menu.Show(slot, New Point(2, 2))
        ' Mono records the slot as the menu's SourceControl only on a real right-click, not on Show
        ' (its field is source_control; .NET sets it in Show).
        Dim source As FieldInfo = GetType(ContextMenuStrip).GetField("source_control", BindingFlags.Instance Or BindingFlags.NonPublic)
        If source IsNot Nothing Then
            source.SetValue(menu, slot)
        End If
        GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(menu, New Object() {New ToolStripItemClickedEventArgs(menu.Items(0))})
        menu.Close()
    End Sub

    <Fact>
    Public Sub Rm300MFDraggedFromRmBoxIsPlacedOnVaSlotAndRemovedByContextMenu()
        StartProgram()
        Dim va As UserControlVM3000VA = mUserControlSystem1.UserControlVM3000VA1
        Assert.Equal(0, SetData.Configuration.VaRmKind(0, 0))
        Dim mfBefore As Integer = SetData.Configuration.VaMfNumber

        ' Press on the RM box tile (FormRmBox's MouseDown tells the VA to offer its free slots),
        ' drop on the first slot.
        DropFromRmBox(RmBox.PanelRM300MF, enumRmType.RM300MF, va.PanelRm11)

        Assert.Equal(1, SetData.Configuration.VaRmKind(0, 0))
        Assert.Equal(1, SetData.Configuration.VaRmId(0, 0))
        Assert.Equal(mfBefore + 1, SetData.Configuration.VaMfNumber)
        Assert.NotNull(va.PanelRm11.BackgroundImage)
        Assert.Same(va.ContextMenuStrip1, va.PanelRm11.ContextMenuStrip)

        ' Right-click menu on the slot: its item removes the module again.
        RemoveByContextMenu(va.ContextMenuStrip1, va.PanelRm11)
        Assert.Equal(0, SetData.Configuration.VaRmKind(0, 0))
        Assert.Equal(mfBefore, SetData.Configuration.VaMfNumber)
        Assert.Null(va.PanelRm11.BackgroundImage)
    End Sub

    <Fact>
    Public Sub Rm200MDraggedFromRmBoxIsPlacedOnFreeSlotOfTheSecondLine()
        StartProgram()
        Dim va As UserControlVM3000VA = mUserControlSystem1.UserControlVM3000VA1
        Assert.Equal(0, SetData.Configuration.VaRmKind(1, 0))
        Dim rmBefore As Integer = SetData.Configuration.VaRmNumber

        DropFromRmBox(RmBox.PictureBoxRM200M, enumRmType.RM200M, va.PanelRm21)
        Try
            Assert.Equal(CInt(enumRmKind.RM200M_1), SetData.Configuration.VaRmKind(1, 0))
            Assert.Equal(rmBefore + 1, SetData.Configuration.VaRmNumber)
            Assert.NotNull(va.PanelRm21.BackgroundImage)
        Finally
            RemoveByContextMenu(va.ContextMenuStrip1, va.PanelRm21)
        End Try
        Assert.Equal(0, SetData.Configuration.VaRmKind(1, 0))
        Assert.Equal(rmBefore, SetData.Configuration.VaRmNumber)
    End Sub

    <Fact>
    Public Sub Rm200MDraggedFromRmBoxIsPlacedOnVm3000ESavedAndRemovedByContextMenu()
        StartProgram()
        Dim cnf As ClassConfigurationData = SetData.Configuration
        Dim veBefore As Integer = cnf.CmnVeNumber
        Dim e1 As UserControlVM3000E = mUserControlSystem1.UserControlVM3000E1
        Dim f As String = Path.Combine(Path.GetTempPath(), "vm3000-system-localrm.vmd")
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(EncodeName)
        ' One VM-3000E, chosen on the System screen while the RM box is open.
        mUserControlSystem1.ComboBoxENum.SelectedIndex = 1
        Try
            Assert.Equal(ClsLanguage.LabelVe & "(1)", e1.LabelVM3000E.Text)
            Assert.Equal(0, cnf.Ve(0).RmNumber)

            DropFromRmBox(RmBox.PictureBoxRM200M, enumRmType.RM200M, e1.PanelRm1)

            Assert.Equal(CInt(enumRmKind.RM200M_1), cnf.Ve(0).RmKind(0))
            Assert.Equal(1, cnf.Ve(0).RmId(0))
            Assert.Equal(1, cnf.Ve(0).RmNumber)
            Assert.Equal(ClsLanguage.LabelRM200M & "1", e1.LabelRm1.Text)
            WriteSetDataFileText(f, enc)
            Assert.Contains("-VM1 = 1", File.ReadAllText(f, enc))

            ' Right-click menu on the slot: Delete, confirmed with Yes.
            Using New DialogAnswers(DialogResult.Yes)
                RemoveByContextMenu(e1.ContextMenuStrip1, e1.PanelRm1)
            End Using
            Assert.Equal(0, cnf.Ve(0).RmKind(0))
            Assert.Equal(0, cnf.Ve(0).RmNumber)
            Assert.Equal("", e1.LabelRm1.Text)
        Finally
            mUserControlSystem1.ComboBoxENum.SelectedIndex = veBefore
            File.Delete(f)
        End Try
    End Sub

    ''' <summary>
    ''' Two RM-200M on VM-3000E(1), saved: after File > New the unit holds none, and File > Open of
    ''' the file shows both again with their names and IDs, so that Delete works on them.
    ''' </summary>
    <Fact>
    Public Sub Rm200MOnVm3000EAreShownAgainWhenTheFileIsOpened()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim e1 As UserControlVM3000E = mUserControlSystem1.UserControlVM3000E1
        Dim f As String = Path.Combine(Path.GetTempPath(), "vm3000-system-localrm-open.vmd")
        Try
            StartFromNew()
            mUserControlSystem1.ComboBoxENum.SelectedIndex = 1
            DropFromRmBox(RmBox.PictureBoxRM200M, enumRmType.RM200M, e1.PanelRm1)
            DropFromRmBox(RmBox.PictureBoxRM200M, enumRmType.RM200M, e1.PanelRm2)
            WriteSetDataFileText(f, System.Text.Encoding.GetEncoding(EncodeName))
            Using answers As New DialogAnswers(DialogResult.Yes)
                MainForm.NewToolStripMenuItem.PerformClick()
                mUserControlSystem1.ComboBoxENum.SelectedIndex = 1
                Assert.Equal(0, SetData.Configuration.Ve(0).RmNumber)
                answers.Answer = DialogResult.No
                answers.FileName = f
                MainForm.OpenToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal(2, SetData.Configuration.Ve(0).RmNumber)
            Assert.Equal(ClsLanguage.LabelRM200M & "2", e1.LabelRm2.Text)
            Assert.Equal(String.Format(RM_ID, 1), e1.LabelRmId1.Text)
            Assert.Equal(String.Format(RM_ID, 2), e1.LabelRmId2.Text)
            Using New DialogAnswers(DialogResult.Yes)
                RemoveByContextMenu(e1.ContextMenuStrip1, e1.PanelRm2)
            End Using
            Assert.Equal(1, SetData.Configuration.Ve(0).RmNumber)
        Finally
            ProgramSetData.Restore(saved)
            File.Delete(f)
        End Try
    End Sub

    ' The panel's right-click menu, shown on the panel, and the given item clicked.
    Private Shared Sub ClickPanelMenu(ByVal panel As Panel, ByVal item As ToolStripMenuItem)
        panel.ContextMenuStrip.Show(panel, New Point(2, 2))
        item.PerformClick()
        panel.ContextMenuStrip.Close()
    End Sub

    <Fact>
    Public Sub AttMenuOfEachOutputSetsAndClearsEveryLineOfTheUnit()
        StartProgram()
        Dim va As UserControlVM3000VA = mUserControlSystem1.UserControlVM3000VA1
        Dim e1 As UserControlVM3000E = mUserControlSystem1.UserControlVM3000E1
        Dim veBefore As Integer = SetData.Configuration.CmnVeNumber
        mUserControlSystem1.ComboBoxENum.SelectedIndex = 1
        mUserControlSystem1.ComboBoxAtt.SelectedIndex = enumExternalATT.EACH_DEVICE
        Try
            Assert.Same(va.cmsATT, va.PanelAtt1.ContextMenuStrip)
            Assert.Same(e1.cmsATT, e1.PanelAtt6.ContextMenuStrip)

            ClickPanelMenu(e1.PanelAtt6, e1.tsmiATTUnused)
            ClickPanelMenu(va.PanelAtt1, va.tsmiATTUnused)
            For line As Integer = 0 To 5
                Assert.False(SetData.Att.E(0, line))
                Assert.False(SetData.Att(line))
            Next
            ClickPanelMenu(e1.PanelAtt1, e1.tsmiAllUsed)
            For line As Integer = 0 To 5
                Assert.True(SetData.Att.E(0, line))
                Assert.False(SetData.Att(line))
            Next
        Finally
            ' Back to "not used", which also resets every line (Att.Clear).
            mUserControlSystem1.ComboBoxAtt.SelectedIndex = 0
            mUserControlSystem1.ComboBoxENum.SelectedIndex = veBefore
        End Try
    End Sub

    <Fact>
    Public Sub SystemTypeWithStandbyAmplifierRemovesAmplifierCutInputs()
        StartProgram()
        Dim sd As ClassSetData = SetData
        Dim cb As ComboBox = mUserControlSystem1.ComboBoxSystem
        Assert.Equal(0, sd.Configuration.SystemType)
        sd.Emergency(2).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.AmplifierCut_Level
        sd.Emergency(2).ModeIdx = 1
        sd.Emergency.Ve(0)(1).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.AmplifierCut_Pulse
        sd.Emergency(3).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EvacuationEV_Pulse
        sd.Emergency(3).ZoneNameIdx = 5
        Try
            cb.SelectedIndex = enumSystemType.ONE_STANDBY_AMP

            Assert.Equal(1, sd.Configuration.SystemType)
            Assert.Equal(1, sd.Configuration.CmnStanbyAmpNumber)
            Assert.Equal(0, sd.Emergency(2).SoundSourceNameIdx)
            Assert.Equal(0, sd.Emergency(2).ModeIdx)
            Assert.Equal(0, sd.Emergency.Ve(0)(1).SoundSourceNameIdx)
            Assert.Equal(CInt(ClassCtrlInputItems.FuncNo.EvacuationEV_Pulse), sd.Emergency(3).SoundSourceNameIdx)
            Assert.Equal(5, sd.Emergency(3).ZoneNameIdx)
        Finally
            cb.SelectedIndex = 0
            sd.Emergency(3).SoundSourceNameIdx = 0
            sd.Emergency(3).ZoneNameIdx = 0
        End Try
        Assert.Equal(0, sd.Configuration.CmnStanbyAmpNumber)
    End Sub

    <Fact>
    Public Sub BackToSystemTypeZeroKeepsAmplifierCut()
        StartProgram()
        Dim sd As ClassSetData = SetData
        mUserControlSystem1.ComboBoxSystem.SelectedIndex = enumSystemType.TWO_BGM_PAGE
        Try
            sd.Emergency(4).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.AmplifierCut_Pulse
            mUserControlSystem1.ComboBoxSystem.SelectedIndex = 0
            Assert.Equal(CInt(ClassCtrlInputItems.FuncNo.AmplifierCut_Pulse), sd.Emergency(4).SoundSourceNameIdx)
        Finally
            mUserControlSystem1.ComboBoxSystem.SelectedIndex = 0
            sd.Emergency(4).SoundSourceNameIdx = 0
        End Try
    End Sub

    <Fact>
    Public Sub RemoveEventEOLClearsOnlyEndOfLineInputs()
        StartProgram()
        Dim saved As ClassSetData = mUserControlSystem1.SetData
        Dim sd As New ClassSetData
        sd.Configuration.CmnEOL = 1
        sd.General(0).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EOL
        sd.General(0).ZoneNameIdx = 2
        sd.General(1).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.Input1
        sd.General(1).ZoneNameIdx = 3
        sd.General(1).OutputTerminalNameIdx = 2
        sd.General.Ve(0)(7).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EOL
        sd.General.Ve(0)(7).ZoneNameIdx = 6
        sd.Emergency(0).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EmgEOL
        sd.Emergency(0).ZoneNameIdx = 1
        sd.Emergency(1).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EvacuationEV_Level
        sd.Emergency(1).ZoneNameIdx = 4
        sd.Emergency(1).ModeIdx = 1
        sd.Emergency.Ve(8)(5).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EmgEOL
        ' EmgEOL's number (5) is EV2 on a general input: not an end-of-line input there.
        sd.General(2).SoundSourceNameIdx = ClassCtrlInputItems.FuncNo.EmgEOL
        Try
            mUserControlSystem1.SetData = sd
            mUserControlSystem1.RemoveEventEOL()
        Finally
            mUserControlSystem1.SetData = saved
        End Try

        Assert.Equal(0, sd.General(0).SoundSourceNameIdx)
        Assert.Equal(0, sd.General(0).ZoneNameIdx)
        Assert.Equal(0, sd.General.Ve(0)(7).SoundSourceNameIdx)
        Assert.Equal(0, sd.General.Ve(0)(7).ZoneNameIdx)
        Assert.Equal(0, sd.Emergency(0).SoundSourceNameIdx)
        Assert.Equal(0, sd.Emergency(0).ZoneNameIdx)
        Assert.Equal(0, sd.Emergency.Ve(8)(5).SoundSourceNameIdx)
        Assert.Equal(CInt(ClassCtrlInputItems.FuncNo.Input1), sd.General(1).SoundSourceNameIdx)
        Assert.Equal(3, sd.General(1).ZoneNameIdx)
        Assert.Equal(2, sd.General(1).OutputTerminalNameIdx)
        Assert.Equal(CInt(ClassCtrlInputItems.FuncNo.EvacuationEV_Level), sd.Emergency(1).SoundSourceNameIdx)
        Assert.Equal(4, sd.Emergency(1).ZoneNameIdx)
        Assert.Equal(1, sd.Emergency(1).ModeIdx)
        Assert.Equal(5, sd.General(2).SoundSourceNameIdx)
    End Sub

    <Fact>
    Public Sub ZoneIsValidWithAnOutputLineOfAConfiguredUnit()
        StartProgram()
        Dim saved As ClassSetData = SetData
        Dim sd As New ClassSetData
        sd.Configuration.CmnVeNumber = 1
        sd(0)(3) = 1      ' VA output 4
        sd(1)(8) = 1      ' VE1 output 3
        sd(2)(20) = 1     ' VE3 output 3: VE3 is not configured
        Try
            SetData = sd
            Assert.True(IsValidZone(0))
            Assert.True(IsValidZone(1))
            Assert.False(IsValidZone(2))
            Assert.False(IsValidZone(3))
            Assert.False(IsValidZone(90))

            ' The event screen offers only valid zones (the zone combo's item No is zone index + 1).
            Dim items As New ClassCtrlInputItems
            items.CreateItems(sd, ClassCtrlInputItems.FunctionType.GeneralVA)
            Assert.False(items.IsDisableItemCont1(ClassCtrlInputItems.FuncNo.EV1, 1, 0))
            Assert.True(items.IsDisableItemCont1(ClassCtrlInputItems.FuncNo.EV1, 3, 0))
            Assert.False(items.IsDisableItemCont1(ClassCtrlInputItems.FuncNo.EV1, 0, 0))

            sd.Configuration.CmnVeNumber = 3
            Assert.True(IsValidZone(2))
        Finally
            SetData = saved
        End Try
    End Sub

    <Fact>
    Public Sub SurveillanceGroupIsValidWithAnItemOnForTheConfiguration()
        StartProgram()
        Dim saved As ClassSetData = SetData
        Dim sd As New ClassSetData
        sd.SurvGroup(0)(enumSurvItem.VM3000VA).OnOff(0, 0) = 1
        sd.SurvGroup(2)(enumSurvItem.STANDBY_AMP).OnOff(0, 0) = 1
        sd.SurvGroup(3)(enumSurvItem.EMG_RM).OnOff(0, 0) = 1       ' RM-300MF 1
        sd.SurvGroup(4)(enumSurvItem.VM3000E).OnOff(0, 0) = 1      ' VE1
        sd.SurvGroup(5)(enumSurvItem.SP1).OnOff(5, 2) = 1          ' VE2 line 6
        Try
            SetData = sd
            Assert.True(IsValidSurv(0))
            Assert.False(IsValidSurv(1))
            Assert.False(IsValidSurv(2))
            Assert.False(IsValidSurv(3))
            Assert.False(IsValidSurv(4))
            Assert.False(IsValidSurv(5))
            Assert.False(IsValidSurv(64))

            sd.Configuration.SystemType = enumSystemType.ONE_STANDBY_AMP
            sd.Configuration.VaRmKind(0, 0) = 1
            sd.Configuration.CmnVeNumber = 2
            Assert.True(IsValidSurv(2))
            Assert.True(IsValidSurv(3))
            Assert.True(IsValidSurv(4))
            Assert.True(IsValidSurv(5))

            ' The program's users of the check: the set data's own test and the event screen's
            ' surveillance group choice (item No is group index + 1).
            Assert.True(sd.IsSurvValid())
            Dim items As New ClassCtrlInputItems
            items.CreateItems(sd, ClassCtrlInputItems.FunctionType.RM320F)
            Assert.False(items.IsDisableItemCont1(ClassCtrlInputItems.FuncNo.FailureReceipt, 1, 0))
            Assert.True(items.IsDisableItemCont1(ClassCtrlInputItems.FuncNo.FailureReceipt, 2, 0))
            Assert.False(items.IsDisableItemCont1(ClassCtrlInputItems.FuncNo.FailureReceipt, ClassCtrlInputItems.RM_ExternalFailure, 0))

            Dim empty As New ClassSetData
            SetData = empty
            Assert.False(empty.IsSurvValid())
        Finally
            SetData = saved
        End Try
    End Sub

End Class
