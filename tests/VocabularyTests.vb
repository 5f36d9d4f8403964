''' <summary>
''' Where two vocabularies meet: a value one screen writes is the value the set data
''' reader, the CSV output, the priority tables and the Event screen's items read. Each test works
''' in the program (StartProgram) and puts its set data back (ProgramSetData).
''' </summary>
Public Class VocabularyTests

    Private Shared Function TempFile(ByVal name As String) As String
        Return Path.Combine(Path.GetTempPath(), name)
    End Function

    <Fact>
    Public Sub Rm300MFPlacedOnTheSystemScreenIsFoundCountedAndNamed()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim f As String = TempFile("vm3000-vocabulary.csv")
        Try
            StartFromNew()
            DropRm300MF()

            ' The VA's placement code writes kind RM300MF_1 and counts it as an MF.
            Assert.Equal(CInt(enumRmKind.RM300MF_1), SetData.Configuration.VaRmKind(0, 0))
            Assert.Equal(1, SetData.Configuration.VaMfNumber)
            Dim row As Integer = -1, col As Integer = -1
            Assert.True(GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100MRDMDS, row, col))
            Assert.Equal(0, row)
            Assert.Equal(0, col)

            ' GetAiRmInfo lists it first, and the VA named it on that VaAIRm slot.
            Dim info(7) As Integer
            GetAiRmInfo(info)
            Assert.Equal(New Integer() {ModuleConstantCommon.VA_RM_KIND_RM100MRDMDS, 0, 0, 0, 0, 0, 0, 0}, info)
            Dim name As String = SetData.Naming.VaAIRm(0).Name
            Assert.Equal(ClsLanguage.LabelRM300MF & "1", name)

            ' The emergency priority table has its row (RM 1) with that name.
            JumpToSelectDisplay(enumSETDATA.PRIORITY_EMG, 0, 0, 0, 0)
            Assert.Equal(TB_EmgSoundSourceName(0), mUserControlPriority1.LabelEmgName1.Text)
            Assert.Equal(name, mUserControlPriority1.LabelEmgGivenName1.Text)
            Assert.Equal(TB_EmgPriority(0).ToString, mUserControlPriority1.LabelEmgPriority1.Text)

            ' The CSV output counts it, names it in the inputs and in the emergency priorities.
            Assert.Equal(0, New ClassSetDataCsvOutput(SetData).SetDataCsvOutput(f))
            Dim lines As String() = File.ReadAllLines(f)
            Dim va As Integer = Array.IndexOf(lines, "# " & ClsLanguage.LabelVa)
            Assert.Equal("1,0", lines(va + 2))
            Assert.Contains(ClsLanguage.LabelRM300MF & String.Format(RM_ID_STR, 1) & "," & name & ",", lines)
            Assert.Contains(lines, Function(l) l.StartsWith(TB_EmgSoundSourceName(0) & "," & name & "," & TB_EmgPriority(0) & ","))
        Finally
            File.Delete(f)
            ProgramSetData.Restore(saved)
        End Try
    End Sub

    <Fact>
    Public Sub EolModeOfTheSystemScreenIsReadBackAndOfferedByTheEventItems()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim f As String = TempFile("vm3000-vocabulary-eol.vmd")
        Try
            StartFromNew()
            mUserControlSystem1.ComboBoxENum.SelectedIndex = 1
            ' "One system", the last EOL mode; it locks the external ATT.
            mUserControlSystem1.ComboBoxEOL.SelectedIndex = enumEOL.System
            Assert.Equal(CInt(enumEOL.System), SetData.Configuration.CmnEOL)
            Assert.False(mUserControlSystem1.ComboBoxAtt.Enabled)

            ' The reader takes it as a valid mode.
            WriteSetDataFileText(f, System.Text.Encoding.UTF8)
            SetData.Configuration.CmnEOL = enumEOL.NOT_USED
            Assert.Equal(CInt(enumSetDataText.OK), ReadSetDataFileText(f, System.Text.Encoding.UTF8))
            Assert.Equal(CInt(enumEOL.System), SetData.Configuration.CmnEOL)

            ' One end-of-line input in the system: the VA's general and emergency inputs offer it
            ' without an output choice, a VE's general inputs do not offer it.
            Dim items As New ClassCtrlInputItems
            items.CreateItems(SetData, ClassCtrlInputItems.FunctionType.GeneralVA)
            Assert.Equal(ClassCtrlInputItems.Contents1Type.None, items.GetFuncItem(ClassCtrlInputItems.FuncNo.EOL).Cont1)
            items.CreateItems(SetData, ClassCtrlInputItems.FunctionType.EmergencyVA)
            Assert.Equal(ClassCtrlInputItems.Contents1Type.None, items.GetFuncItem(ClassCtrlInputItems.FuncNo.EmgEOL).Cont1)
            items.CreateItems(SetData, ClassCtrlInputItems.FunctionType.GeneralE)
            Assert.Null(items.GetFuncItem(ClassCtrlInputItems.FuncNo.EOL))
        Finally
            File.Delete(f)
            ProgramSetData.Restore(saved)
        End Try
    End Sub

    <Fact>
    Public Sub ExternalAttOfTheSystemScreenIsReadBackWithItsLinesAndListedInTheCsv()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim f As String = TempFile("vm3000-vocabulary-att.vmd")
        Dim csv As String = TempFile("vm3000-vocabulary-att.csv")
        Try
            StartFromNew()
            ' ATT set per output line; it locks the EOL mode.
            mUserControlSystem1.ComboBoxAtt.SelectedIndex = enumExternalATT.EACH_DEVICE
            Assert.Equal(CInt(enumExternalATT.EACH_DEVICE), SetData.Configuration.CmnExternalAtt)
            Assert.False(mUserControlSystem1.ComboBoxEOL.Enabled)
            SetData.Att(3) = False

            ' The reader takes the mode with the per-line list.
            WriteSetDataFileText(f, System.Text.Encoding.UTF8)
            SetData.Configuration.CmnExternalAtt = enumExternalATT.NOT_USED
            SetData.Att(3) = True
            Assert.Equal(CInt(enumSetDataText.OK), ReadSetDataFileText(f, System.Text.Encoding.UTF8))
            Assert.Equal(CInt(enumExternalATT.EACH_DEVICE), SetData.Configuration.CmnExternalAtt)
            Assert.False(SetData.Att(3))
            Assert.True(SetData.Att(2))

            ' The CSV output lists the per-line ATT of that mode.
            Assert.Equal(0, New ClassSetDataCsvOutput(SetData).SetDataCsvOutput(csv))
            Dim lines As String() = File.ReadAllLines(csv)
            Dim att As Integer = Array.IndexOf(lines, ClsLanguage.LabelAtt & " (" & TB_ATTItem(enumExternalATT.EACH_DEVICE) & ")")
            Assert.True(att > 0)
            Assert.Equal(ClsLanguage.LabelVa & "," & ClsLanguage.ComboBoxItemUsed & "," & ClsLanguage.ComboBoxItemUsed & "," & _
                         ClsLanguage.ComboBoxItemUsed & "," & ClsLanguage.ComboBoxItemNotUsed & "," & _
                         ClsLanguage.ComboBoxItemUsed & "," & ClsLanguage.ComboBoxItemUsed, lines(att + 2))
        Finally
            File.Delete(f)
            File.Delete(csv)
            ProgramSetData.Restore(saved)
        End Try
    End Sub

End Class
