''' <summary>
''' Set data files: the writer (OutputSetDataFileText through WriteSetDataFileText) against the
''' program's own reader (ReadSetDataFileText = SaveSetDataFileText + SetMemoryFromSetDataFileText),
''' and the CSV output of ClassSetDataCsvOutput.
''' </summary>
Public Class SetDataFileTests

    Private Shared Function TempFile(ByVal name As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "vm3000-setdata-tests")
        Directory.CreateDirectory(dir)
        Return Path.Combine(dir, name)
    End Function

    Private Shared ReadOnly Utf8 As System.Text.Encoding = System.Text.Encoding.GetEncoding(EncodeName)

    ''' <summary>
    ''' A set data with a non-default value in every block of the file: configuration (2 VE units,
    ''' 2 RM-300MF with one RM-320F, 1 RM-200M with one RM-210, per-output ATT), zone, emergency
    ''' switches, input and output names, RM switches, general and emergency terminals, priority and
    ''' surveillance (times and two groups).
    ''' </summary>
    Private Shared Sub FillSample(ByVal sd As ClassSetData)
        With sd.Configuration
            .CmnVeNumber = 2
            .SystemType = 2
            .CmnExternalAtt = 2
            .CmnEOL = 0
            .VaMfNumber = 2
            .VaRmNumber = 1
            .VaRmKind(0, 0) = 1      ' RM-300MF 1 at position 1
            .VaRmKind(0, 2) = 2      ' RM-300MF 2 at position 3
            .VaRmKind(1, 1) = 6      ' RM-200M 1 at position 6
            .VaMf(0).Rm320Number = 1
            .VaRm(0).Rm210Number = 1
            .Ve(0).RmNumber = 1
            .Ve(1).LocalInput = 1
        End With
        sd.Emergency.TalkChime = 2
        sd.Att(3) = False
        sd.Att.E(1, 5) = False

        sd(0).Name = "Lobby"
        sd(0)(0) = 1
        sd(0)(6) = 1
        sd(0)(17) = 1
        sd(89).Name = "Last"
        sd(89)(1) = 1

        sd.Emergency.Sw.Emergency = 2
        sd.Emergency.Sw.Evacuate = 1
        sd.Emergency.Sw.Alert = 1
        sd.Emergency.Sw.Reset = 1

        sd.Naming(0).Name = "Mic A"
        sd.Naming(0).PreAnnounceTone = 2
        sd.Naming.VaAIBgm(1).Name = "BGM B"
        sd.Naming.VaAOName(2).Name = "Out3"
        sd.Naming.E(1).AOName(5).Name = "E2 Out6"

        With sd.Configuration.VaMf(0)
            .Sw(1).Name = "Call"
            .Sw(1).FuncIdx = 1
            .Rm320(0).Sw(3).Name = "Zone sel"
            .Rm320(0).Sw(3).FuncIdx = 1
            .Rm320(0).Sw(3).OutputTerminalIdx = 2
            .Rm320(0).Sw(3).ZoneNameIdx = 5
            .Rm320(0).Sw(4).FuncIdx = 2
            .Rm320(0).Sw(4).OutputTerminalIdx = 0
            .Rm320(0).Sw(4).ZoneNameIdx = 3
        End With
        sd.Configuration.VaMf(1).Sw(0).FuncIdx = 3
        With sd.Configuration.VaRm(0)
            .LSw(2).Name = "L3"
            .LSw(2).FuncIdx = 1
            .RSw(9).Name = "EV start"
            .RSw(9).FuncIdx = 2
            .RSw(9).OutputTerminalIdx = 1
            .RSw(9).ZoneNameIdx = 4
            .Rm210(0).Sw(9).Name = "Ext 10"
            .Rm210(0).Sw(9).FuncIdx = 1
            .Rm210(0).Sw(9).OutputTerminalIdx = 3
            .Rm210(0).Sw(9).ZoneNameIdx = 90
        End With

        sd.Naming.VaCIGenName(2).Name = "Door"
        sd.General(2).SoundSourceNameIdx = 3
        sd.General(2).OutputTerminalNameIdx = 4
        sd.General(2).ZoneNameIdx = 6
        sd.Naming.E(1).CIGenName(7).Name = "E2 CIN8"
        sd.General.Ve(1)(7).SoundSourceNameIdx = 12
        sd.Naming.VaCOGenName(0).Name = "Lamp"
        sd.Naming.E(0).COGenName(3).Name = "E1 COUT4"
        sd.Naming.VaCIEmgName(1).Name = "Fire"
        sd.Emergency(1).SoundSourceNameIdx = 1
        sd.Emergency(1).ZoneNameIdx = 7
        sd.Emergency(1).OutputTerminalNameIdx = 2
        sd.Emergency(1).ModeIdx = 1
        sd.Emergency(1).BreakFuncIdx = 1
        sd.Naming.E(0).CIEmgName(5).Name = "E1 EMG6"
        sd.Emergency.Ve(0)(5).SoundSourceNameIdx = 4
        sd.Naming.VaCOEmgName(2).Name = "Siren"
        sd.Naming.E(1).COEmgName(0).Name = "E2 Siren"

        sd.General.Priority(0) = 3
        sd.General.Priority(5) = 6
        sd.General.Priority(10) = 4
        sd.General.Priority.LocalInputPriority(1) = 5
        sd.General.Priority.Control = 1

        sd.SurvTime(0).Hour = 7
        sd.SurvTime(0).Interval = 1
        sd.SurvTime(1).Hour = -1
        sd.SurvTime(1).Interval = 2
        With sd.SurvGroup(0)
            .GroupName = "Main hall"
            .StatusOutput = 2
            .Surv(0).OnOff(0, 0) = 1
            .Surv(1).OnOff(0, 0) = 1
            .Surv(2).OnOff(0, 1) = 1
            .Surv(3).OnOff(0, 0) = 1
            .Surv(4).OnOff(0, 1) = 1
            .Surv(5).OnOff(1, 0) = 1
            .Surv(5).OnOff(4, 2) = 1
            .Surv(6).OnOff(0, 0) = 1
            .Surv(7).OnOff(0, 2) = 1
            .Surv(8).OnOff(0, 1) = 1
            .Surv(9).OnOff(0, 0) = 1
            .Surv(10).OnOff(0, 0) = 1
            .Surv(11).OnOff(0, 0) = 1
        End With
        sd.SurvGroup(63).GroupName = "Last group"
        sd.SurvGroup(63).StatusOutput = 255
    End Sub

    ''' <summary>
    ''' The RM name and pre-announce tone sit on the VaAIRm slot that GetAiRmInfo gives the unit's
    ''' kind code, so they are set once the placement is in SetData.
    ''' </summary>
    Private Shared Function AiRmSlot(ByVal kind As Integer) As Integer
        Dim info(7) As Integer
        GetAiRmInfo(info)
        Return Array.IndexOf(info, kind)
    End Function

    ''' <summary>
    ''' Runs body with SetData replaced by a fresh set data, and puts the program's set data back
    ''' afterwards.
    ''' </summary>
    Private Shared Sub WithSetData(ByVal body As Action)
        StartProgram()
        Dim saved As ClassSetData = SetData
        Try
            SetData = New ClassSetData
            body()
        Finally
            SetData = saved
        End Try
    End Sub

    Private Shared Function WriteSample(ByVal name As String) As String
        Dim f As String = TempFile(name)
        SetData = New ClassSetData
        FillSample(SetData)
        SetData.Naming.VaAIRm(AiRmSlot(1)).Name = "MF one"
        SetData.Naming.VaAIRm(AiRmSlot(6)).Name = "RM one"
        SetData.Naming.VaAIRm(AiRmSlot(6)).PreAnnounceTone = 4
        WriteSetDataFileText(f, Utf8)
        Return f
    End Function

    <Fact>
    Public Sub WrittenSetDataReadsBackWithEveryBlock()
        WithSetData(
            Sub()
                Dim f1 As String = WriteSample("roundtrip1.vmd")

                SetData = New ClassSetData
                Assert.Equal(CInt(enumSetDataText.OK), ReadSetDataFileText(f1, Utf8))
                Dim sd As ClassSetData = SetData

                ' CONFIGURATION
                Assert.Equal(2, sd.Configuration.CmnVeNumber)
                Assert.Equal(2, sd.Configuration.SystemType)
                Assert.Equal(1, sd.Configuration.VaSubAmpNumber)
                Assert.Equal(2, sd.Configuration.CmnExternalAtt)
                Assert.Equal(2, sd.Configuration.VaMfNumber)
                Assert.Equal(1, sd.Configuration.VaRmNumber)
                Assert.Equal(1, sd.Configuration.VaRmKind(0, 0))
                Assert.Equal(2, sd.Configuration.VaRmKind(0, 2))
                Assert.Equal(6, sd.Configuration.VaRmKind(1, 1))
                Assert.Equal(0, sd.Configuration.VaRmKind(0, 1))
                Assert.Equal(1, sd.Configuration.VaMf(0).Rm320Number)
                Assert.Equal(1, sd.Configuration.VaRm(0).Rm210Number)
                Assert.Equal(1, sd.Configuration.Ve(0).RmNumber)
                Assert.Equal(1, sd.Configuration.Ve(1).LocalInput)
                Assert.Equal(2, sd.Emergency.TalkChime)
                Assert.False(sd.Att(3))
                Assert.True(sd.Att(2))
                Assert.False(sd.Att.E(1, 5))
                Assert.True(sd.Att.E(0, 5))
                ' ZONE
                Assert.Equal("Lobby", sd(0).Name)
                Assert.Equal(1, sd(0)(0))
                Assert.Equal(1, sd(0)(6))
                Assert.Equal(1, sd(0)(17))
                Assert.Equal(0, sd(0)(1))
                Assert.Equal("Last", sd(89).Name)
                Assert.Equal(1, sd(89)(1))
                ' EMERGENCY SW
                Assert.Equal(2, sd.Emergency.Sw.Emergency)
                Assert.Equal(1, sd.Emergency.Sw.Evacuate)
                Assert.Equal(1, sd.Emergency.Sw.Alert)
                Assert.Equal(1, sd.Emergency.Sw.Reset)
                ' INPUT / OUTPUT
                Assert.Equal("Mic A", sd.Naming(0).Name)
                Assert.Equal("BGM B", sd.Naming.VaAIBgm(1).Name)
                Assert.Equal("MF one", sd.Naming.VaAIRm(AiRmSlot(1)).Name)
                Assert.Equal("RM one", sd.Naming.VaAIRm(AiRmSlot(6)).Name)
                Assert.Equal("Out3", sd.Naming.VaAOName(2).Name)
                Assert.Equal("E2 Out6", sd.Naming.E(1).AOName(5).Name)
                ' RM
                Assert.Equal("Call", sd.Configuration.VaMf(0).Sw(1).Name)
                Assert.Equal(1, sd.Configuration.VaMf(0).Sw(1).FuncIdx)
                Assert.Equal(3, sd.Configuration.VaMf(1).Sw(0).FuncIdx)
                With sd.Configuration.VaMf(0).Rm320(0)
                    Assert.Equal("Zone sel", .Sw(3).Name)
                    Assert.Equal(1, .Sw(3).FuncIdx)
                    Assert.Equal(2, .Sw(3).OutputTerminalIdx)
                    Assert.Equal(5, .Sw(3).ZoneNameIdx)
                    Assert.Equal(2, .Sw(4).FuncIdx)
                    Assert.Equal(3, .Sw(4).ZoneNameIdx)
                End With
                With sd.Configuration.VaRm(0)
                    Assert.Equal("L3", .LSw(2).Name)
                    Assert.Equal(1, .LSw(2).FuncIdx)
                    Assert.Equal("EV start", .RSw(9).Name)
                    Assert.Equal(2, .RSw(9).FuncIdx)
                    Assert.Equal(1, .RSw(9).OutputTerminalIdx)
                    Assert.Equal(4, .RSw(9).ZoneNameIdx)
                    Assert.Equal("Ext 10", .Rm210(0).Sw(9).Name)
                    Assert.Equal(1, .Rm210(0).Sw(9).FuncIdx)
                    Assert.Equal(3, .Rm210(0).Sw(9).OutputTerminalIdx)
                    Assert.Equal(90, .Rm210(0).Sw(9).ZoneNameIdx)
                End With
                ' IO
                Assert.Equal("Door", sd.Naming.VaCIGenName(2).Name)
                Assert.Equal(3, sd.General(2).SoundSourceNameIdx)
                Assert.Equal(4, sd.General(2).OutputTerminalNameIdx)
                Assert.Equal(6, sd.General(2).ZoneNameIdx)
                Assert.Equal("E2 CIN8", sd.Naming.E(1).CIGenName(7).Name)
                Assert.Equal(12, sd.General.Ve(1)(7).SoundSourceNameIdx)
                Assert.Equal("Lamp", sd.Naming.VaCOGenName(0).Name)
                Assert.Equal("E1 COUT4", sd.Naming.E(0).COGenName(3).Name)
                Assert.Equal("Fire", sd.Naming.VaCIEmgName(1).Name)
                Assert.Equal(1, sd.Emergency(1).SoundSourceNameIdx)
                Assert.Equal(7, sd.Emergency(1).ZoneNameIdx)
                Assert.Equal(2, sd.Emergency(1).OutputTerminalNameIdx)
                Assert.Equal(1, sd.Emergency(1).ModeIdx)
                Assert.Equal(1, sd.Emergency(1).BreakFuncIdx)
                Assert.Equal("E1 EMG6", sd.Naming.E(0).CIEmgName(5).Name)
                Assert.Equal(4, sd.Emergency.Ve(0)(5).SoundSourceNameIdx)
                Assert.Equal("Siren", sd.Naming.VaCOEmgName(2).Name)
                Assert.Equal("E2 Siren", sd.Naming.E(1).COEmgName(0).Name)
                ' PRIORITY
                Assert.Equal(3, sd.General.Priority(0))
                Assert.Equal(2, sd.Naming(0).PreAnnounceTone)
                Assert.Equal(6, sd.General.Priority(5))
                Assert.Equal(4, sd.General.Priority(10))
                Assert.Equal(4, sd.Naming.VaAIRm(AiRmSlot(6)).PreAnnounceTone)
                Assert.Equal(5, sd.General.Priority.LocalInputPriority(1))
                Assert.Equal(1, sd.General.Priority.Control)
                ' MAINTENANCE
                Assert.Equal(7, sd.SurvTime(0).Hour)
                Assert.Equal(1, sd.SurvTime(0).Interval)
                Assert.Equal(-1, sd.SurvTime(1).Hour)
                Assert.Equal(2, sd.SurvTime(1).Interval)
                With sd.SurvGroup(0)
                    Assert.Equal("Main hall", .GroupName)
                    Assert.Equal(2, .StatusOutput)
                    For item As Integer = 0 To 11
                        Select Case item
                            Case 5
                                Assert.Equal(1, .Surv(5).OnOff(1, 0))
                                Assert.Equal(1, .Surv(5).OnOff(4, 2))
                                Assert.Equal(0, .Surv(5).OnOff(0, 0))
                            Case 2, 4, 8
                                Assert.Equal(1, .Surv(item).OnOff(0, 1))
                            Case 7
                                Assert.Equal(1, .Surv(7).OnOff(0, 2))
                            Case Else
                                Assert.Equal(1, .Surv(item).OnOff(0, 0))
                        End Select
                    Next
                End With
                Assert.Equal("Last group", sd.SurvGroup(63).GroupName)
                Assert.Equal(255, sd.SurvGroup(63).StatusOutput)

                ' Written again from what was read, the file is the same but for its date line.
                Dim f2 As String = TempFile("roundtrip2.vmd")
                WriteSetDataFileText(f2, Utf8)
                Assert.True(FileCompareSetDataText(f1, f2))
            End Sub)
    End Sub

    <Fact>
    Public Sub WrittenFileHasTheReadersLayout()
        WithSetData(
            Sub()
                Dim lines() As String = File.ReadAllLines(WriteSample("layout.vmd"), Utf8)
                Assert.Equal("VM-3000 SET DATA", lines(0))
                Assert.Equal("[HEADER]", lines(1))
                Assert.StartsWith("DATE = ", lines(2))
                Assert.Equal("NAME = VM3000", lines(4))
                Assert.Contains("[CONFIGURATION]", lines)
                Assert.Contains("VM3000E = 2", lines)
                Assert.Contains("-RM1 = 1,1", lines)
                Assert.Contains("ZONE1 = Lobby,1,7,18", lines)
                Assert.Contains("-COM_TIME1 = 07:00,1", lines)
                Assert.Contains("-COM_TIME2 = --:--,2", lines)
                Assert.Contains("-SPSHORT = 2,17", lines)
            End Sub)
    End Sub

    <Fact>
    Public Sub EolAudioOutputOfGeneralInputReadsBack()
        WithSetData(
            Sub()
                Dim f As String = TempFile("eol.vmd")
                SetData.Configuration.CmnVeNumber = 1
                SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNetwork
                SetData.General(4).SoundSourceNameIdx = 11
                SetData.General(4).ZoneNameIdx = 1
                SetData.General.Ve(0)(2).SoundSourceNameIdx = 11
                SetData.General.Ve(0)(2).ZoneNameIdx = 1
                WriteSetDataFileText(f, Utf8)

                SetData = New ClassSetData
                Assert.Equal(CInt(enumSetDataText.OK), ReadSetDataFileText(f, Utf8))
                Assert.Equal(CInt(ENUM_CONF_EOL.EnumConfEolNetwork), SetData.Configuration.CmnEOL)
                Assert.Equal(11, SetData.General(4).SoundSourceNameIdx)
                Assert.Equal(1, SetData.General(4).ZoneNameIdx)
                Assert.Equal(11, SetData.General.Ve(0)(2).SoundSourceNameIdx)
                Assert.Equal(1, SetData.General.Ve(0)(2).ZoneNameIdx)
            End Sub)
    End Sub

    ''' <summary>
    ''' A value out of range is reported as 1 (ERR) and leaves the field as it was; a value that is
    ''' no integer as 4 (NO_INT).
    ''' </summary>
    <Fact>
    Public Sub BrokenValueIsReportedWithTheReadersCode()
        WithSetData(
            Sub()
                Dim f As String = WriteSample("broken.vmd")
                Dim text As String = File.ReadAllText(f, Utf8)

                File.WriteAllText(f, text.Replace("VM3000E = 2", "VM3000E = 12"), Utf8)
                SetData = New ClassSetData
                Assert.Equal(CInt(enumSetDataText.ERR), ReadSetDataFileText(f, Utf8))
                Assert.Equal(0, SetData.Configuration.CmnVeNumber)

                File.WriteAllText(f, text.Replace("EXT_AMP = 2", "EXT_AMP = two"), Utf8)
                SetData = New ClassSetData
                Assert.Equal(CInt(enumSetDataText.NO_INT), ReadSetDataFileText(f, Utf8))
                Assert.Equal(0, SetData.Configuration.SystemType)
                Assert.Equal("Lobby", SetData(0).Name)
            End Sub)
    End Sub

    ''' <summary>
    ''' File > Open of a good file, then of a broken one: File > Save then asks for a file name, as
    ''' after New, and the good file stays as it was.
    ''' </summary>
    <Fact>
    Public Sub SaveAfterAFailedOpenDoesNotWriteTheEarlierFile()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim good As String = TempFile("good.vmd")
        Dim broken As String = TempFile("broken-open.vmd")
        Try
            StartFromNew()
            SetData.Configuration.CmnVeNumber = 2
            WriteSetDataFileText(good, Utf8)
            Dim goodText As String = File.ReadAllText(good, Utf8)
            File.WriteAllText(broken, goodText.Replace("VM3000E = 2", "VM3000E = two"), Utf8)
            StartFromNew()
            Using answers As New DialogAnswers(DialogResult.No)
                answers.FileName = good
                MainForm.OpenToolStripMenuItem.PerformClick()
                Assert.Equal(2, SetData.Configuration.CmnVeNumber)
                answers.FileName = broken
                MainForm.OpenToolStripMenuItem.PerformClick()
                Assert.Contains(ClsLanguage.ErrorMessageSetFileBroken, answers.Messages)

                answers.Messages.Clear()
                answers.FileName = ""
                MainForm.SaveToolStripMenuItem.PerformClick()
                Assert.Equal(New String() {ClsLanguage.MessageSaveFileDialogTitle}, answers.Messages.ToArray())
            End Using
            Assert.Equal(goodText, File.ReadAllText(good, Utf8))
        Finally
            ProgramSetData.Restore(saved)
        End Try
    End Sub

    ''' <summary>
    ''' A name that a set data value can't hold (the value delimiter, a line break) or that is too
    ''' long is refused by CheckInputName (an empty name, as files hold, is not); the Zone, Naming and Event screens' name boxes don't
    ''' store it and warn, and the reader reports a file that holds one.
    ''' </summary>
    <Fact>
    Public Sub NameThatASetDataValueCannotHoldIsRefused()
        StartProgram()
        Assert.Equal(0, CheckInputName(""))
        Assert.Equal(1, CheckInputName("  "))
        Assert.Equal(0, CheckInputName("Room 5 = Hall"))
        Assert.Equal(0, CheckInputName(New String("x"c, STRING_LENGTH_MAX)))
        Assert.Equal(INPUTNAME_ERROR, CheckInputName(New String("x"c, STRING_LENGTH_MAX + 1)))
        Assert.Equal(INPUTNAME_ERROR, CheckInputName("Room" & vbLf & "5"))

        Dim saved As ClassSetData = ProgramSetData.Save()
        Try
            StartFromNew()
            Using answers As New DialogAnswers(DialogResult.OK)
                JumpToSelectDisplay(enumSETDATA.ZONE_ZONE, 0, 0, 0, 0)
                mUserControlMatrix1.DataGridView1.CurrentCell = mUserControlMatrix1.DataGridView1(0, 8)
                mUserControlZoneTool1.TextBoxZoneName.Text = "Room"
                mUserControlZoneTool1.TextBoxZoneName.Text = "Room,5"
                Assert.Equal("Room", SetData(8).Name)
                Assert.False(NamingTests.LeaveBox(mUserControlZoneTool1.TextBoxZoneName))

                mUserControlNaming1.TextBoxVaAOName1.Text = "Room,5"
                Assert.Equal("", SetData.Naming.VaAOName(0).Name)
                Assert.False(NamingTests.LeaveBox(mUserControlNaming1.TextBoxVaAOName1))

                JumpToSelectDisplay(enumSETDATA.OPERATION_GN_TERMINAL, 0, 0, 0, 0)
                mUserControlOperation1.UserControlInputEvent1.TextBoxName1.Text = "Fire,Alarm"
                Assert.Equal("", SetData.Naming.VaCIGenName(0).Name)
                Assert.False(NamingTests.LeaveBox(mUserControlOperation1.UserControlInputEvent1.TextBoxName1))
                Assert.Equal(Enumerable.Repeat(ClsLanguage.ErrorMessageInputOutOfRange, 3), answers.Messages)
            End Using
        Finally
            ' No refused text is left in a box, where a later Validating would warn again.
            mUserControlZoneTool1.TextBoxZoneName.Text = ""
            mUserControlNaming1.TextBoxVaAOName1.Text = ""
            mUserControlOperation1.UserControlInputEvent1.TextBoxName1.Text = ""
            ProgramSetData.Restore(saved)
        End Try

        WithSetData(
            Sub()
                Dim f As String = WriteSample("name.vmd")
                File.WriteAllText(f, File.ReadAllText(f, Utf8).Replace("OUTPUT3 = Out3", "OUTPUT3 = Room,5"), Utf8)
                SetData = New ClassSetData
                Assert.Equal(CInt(enumSetDataText.ERR), ReadSetDataFileText(f, Utf8))
                Assert.Equal("", SetData.Naming.VaAOName(2).Name)
            End Sub)
    End Sub

    <Fact>
    Public Sub MissingKeyIsReportedWithTheReadersCode()
        WithSetData(
            Sub()
                Dim f As String = WriteSample("missing.vmd")
                Dim lines As New List(Of String)(File.ReadAllLines(f, Utf8))
                Assert.True(lines.Remove("-BGM2 = BGM B"))
                File.WriteAllLines(f, lines.ToArray(), Utf8)

                Dim mem As New log4net.Appender.MemoryAppender()
                Dim repo As log4net.Repository.Hierarchy.Hierarchy = CType(log4net.LogManager.GetRepository(GetType(ModuleCommon).Assembly), log4net.Repository.Hierarchy.Hierarchy)
                repo.Root.AddAppender(mem)
                Try
                    SetData = New ClassSetData
                    Assert.Equal(CInt(enumSetDataText.NO_KEY), ReadSetDataFileText(f, Utf8))
                Finally
                    repo.Root.RemoveAppender(mem)
                End Try
                Assert.Contains(mem.GetEvents(), Function(ev) ev.RenderedMessage.Contains("キー(INPUT=VA_AI=BGM2)が無い"))
                Assert.Equal("Mic A", SetData.Naming(0).Name)
            End Sub)
    End Sub

    <Fact>
    Public Sub OtherHeaderNameStopsReading()
        WithSetData(
            Sub()
                Dim f As String = WriteSample("header.vmd")
                File.WriteAllText(f, File.ReadAllText(f, Utf8).Replace("NAME = VM3000", "NAME = VM2000"), Utf8)
                SetData = New ClassSetData
                Assert.Equal(SURV_ITEM_IDX_MAX, ReadSetDataFileText(f, Utf8))
                Assert.Equal(0, SetData.Configuration.CmnVeNumber)
            End Sub)
    End Sub

    ''' <summary>
    ''' A file in the old surveillance format (one setting straight under SURVEILLANCE, with TIME,
    ''' and no COM_TIME or groups) is read as surveillance group 1 and the first surveillance time,
    ''' and an RM-320F Fault ACK switch without a group is pointed at group 1.
    ''' </summary>
    <Fact>
    Public Sub OldFormatSurveillanceIsReadAsGroupOne()
        WithSetData(
            Sub()
                Dim f As String = TempFile("old.vmd")
                SetData.Configuration.CmnVeNumber = 1
                SetData.Configuration.VaMfNumber = 1
                SetData.Configuration.VaRmKind(0, 0) = 1
                SetData.Configuration.VaMf(0).Rm320Number = 1
                SetData.Configuration.VaMf(0).Rm320(0).Sw(2).FuncIdx = 2
                SetData.Configuration.VaMf(0).Rm320(0).Sw(2).ZoneNameIdx = 0
                WriteSetDataFileText(f, Utf8)
                ' The MAINTENANCE block in the old format.
                Dim lines As New List(Of String)(File.ReadAllLines(f, Utf8))
                Dim i As Integer = lines.IndexOf("[MAINTENANCE]")
                lines.RemoveRange(i, lines.Count - i)
                lines.AddRange({"[MAINTENANCE]", "SURVEILLANCE", "-VA = 1", "-EVDATA = 0", "-E1 = 1", "-EMG_RM1 = 1", "-BATTERY0 = 1", "-BATTERY1 = 0",
                                "-SPSHORT = 3,8", "-EARTH0 = 0", "-EARTH1 = 1", "-DS0 = 0", "-DS1 = 0", "-EMGCIN = 2", "-EXTAMP0 = 0", "-EXTAMP1 = 0", "-STANDBY = 1", "-TIME = 05:00,2"})
                File.WriteAllLines(f, lines.ToArray(), Utf8)

                SetData = New ClassSetData
                Assert.Equal(CInt(enumSetDataText.OK), ReadSetDataFileText(f, Utf8))
                With SetData.SurvGroup(0)
                    Assert.Equal(1, .Surv(0).OnOff(0, 0))
                    Assert.Equal(1, .Surv(2).OnOff(0, 0))
                    Assert.Equal(1, .Surv(3).OnOff(0, 0))
                    Assert.Equal(1, .Surv(4).OnOff(0, 0))
                    Assert.Equal(1, .Surv(5).OnOff(2, 0))
                    Assert.Equal(1, .Surv(5).OnOff(1, 1))
                    Assert.Equal(1, .Surv(6).OnOff(0, 1))
                    Assert.Equal(1, .Surv(8).OnOff(1, 0))
                    Assert.Equal(1, .Surv(11).OnOff(0, 0))
                End With
                Assert.Equal(5, SetData.SurvTime(0).Hour)
                Assert.Equal(2, SetData.SurvTime(0).Interval)
                Assert.Equal(1, SetData.Configuration.VaMf(0).Rm320(0).Sw(2).ZoneNameIdx)
            End Sub)
    End Sub

    <Fact>
    Public Sub CsvOfAKnownSetData()
        WithSetData(
            Sub()
                Dim f As String = TempFile("setdata.csv")
                SetData.Configuration.CmnVeNumber = 1
                SetData.Configuration.VaMfNumber = 1
                SetData.Configuration.VaRmKind(0, 0) = 1
                SetData.Configuration.VaMf(0).Rm320Number = 2
                SetData(0).Name = "Hall ""A"", east"
                SetData(0)(0) = 1
                SetData(0)(7) = 1
                SetData.Naming.VaAOName(0).Name = "Out 1"

                Assert.Equal(0, New ClassSetDataCsvOutput(SetData).SetDataCsvOutput(f))

                Dim lines() As String = File.ReadAllLines(f, Utf8)
                Assert.Equal("# " & ClsLanguage.FileCsvOutSetDataTitle, lines(0))
                Assert.Equal("", lines(1))
                Assert.Equal("# " & ClsLanguage.ButtonSystem, lines(2))
                Assert.Equal(TB_SystemItem(0) & ",1," & TB_ATTItem(0) & "," & TB_EOLItem(0), lines(4))
                ' RM-300MF table: unit 1 with 2 RM-320F
                Dim mf As Integer = Array.IndexOf(lines, "# " & ClsLanguage.LabelRM300MF)
                Assert.Equal("1,2", lines(mf + 2))
                ' Zone table: the header row names the 12 outputs of VA and VE 1, and a name with a
                ' comma and quotes is quoted with its quotes doubled.
                Dim zone As Integer = Array.IndexOf(lines, "# " & ClsLanguage.LabelZoneSet)
                Assert.StartsWith(ClsLanguage.LabelZone & "," & ClsLanguage.LabelZoneName & ",Out 1,", lines(zone + 1))
                Assert.Equal("1,""Hall """"A"""", east"",1,0,0,0,0,0,0,1,0,0,0,0", lines(zone + 2))
                Assert.Equal("90,,0,0,0,0,0,0,0,0,0,0,0,0", lines(zone + 91))
                Assert.Equal(File.ReadAllBytes(f).Take(3).ToArray(), New Byte() {&HEF, &HBB, &HBF})
            End Sub)
    End Sub

End Class
