''' <summary>
''' The Priority screen (UserControlPriority): its combo boxes write SetData.General.Priority and the
''' VE local-input priority, and its rows follow the units and modules of the configuration.
''' </summary>
Public Class PriorityTests

    ''' <summary>
    ''' Runs body with the program's set data and menu replaced, as the screen reads the module's
    ''' SetData (GetVaRmKindPos, names) and Display.SelectMenu; both are put back afterwards.
    ''' </summary>
    Private Shared Sub WithScreen(ByVal data As ClassSetData, ByVal body As Action(Of UserControlPriority))
        Dim oldData As ClassSetData = SetData
        Dim oldMenu As Integer = Display.SelectMenu
        Dim frm As New Form
        Dim ctl As New UserControlPriority
        Try
            SetData = data
            frm.Size = New Size(1000, 800)
            frm.Controls.Add(ctl)
            ctl.SetData = data
            frm.Show()
            Application.DoEvents()
            body(ctl)
        Finally
            frm.Close()
            frm.Dispose()
            SetData = oldData
            Display.SelectMenu = oldMenu
        End Try
    End Sub

    Private Shared Sub ShowMenu(ByVal ctl As UserControlPriority, ByVal menu As Integer)
        Display.SelectMenu = menu
        ctl.InitPriority()
        Application.DoEvents()
    End Sub

    Private Shared Function Info(ByVal priority As Integer) As String()
        Dim intAtt As String = "", extAtt As String = "", mstVol As String = ""
        GetGenPriorityInfo(priority, intAtt, extAtt, mstVol)
        Return New String() {intAtt, extAtt, mstVol}
    End Function

    <Fact>
    Public Sub GeneralPriorityComboWritesSetDataAndRowInfo()
        StartProgram()

        Dim data As New ClassSetData
        ' A contact input of the VA and one of VE 1 use INPUT1 as their function; another uses INPUT2.
        data.Configuration.CmnVeNumber = 1
        data.General.Input(2).SoundSourceNameIdx = 1
        data.General.Input(2).ZoneNameIdx = 3
        data.General.Input(3).SoundSourceNameIdx = 2
        data.General.Ve(0)(0).SoundSourceNameIdx = 1

        WithScreen(data, Sub(ctl)
                             ShowMenu(ctl, 7)
                             Assert.True(ctl.PanelGenData.Visible)
                             Assert.False(ctl.PanelEmgData.Visible)

                             ' Every general combo offers the TB_GenPriority rows marked "1".
                             Assert.Equal(7, ctl.ComboBoxGenPriority2.Items.Count)
                             Assert.Equal(0, ctl.ComboBoxGenPriority2.SelectedIndex)

                             ctl.LabelGenIntAtt2.Text = "x"
                             ctl.LabelGenExtAtt2.Text = "x"
                             ctl.LabelGenMstVol2.Text = "x"
                             ctl.ComboBoxGenPriority2.SelectedIndex = 4
                             Assert.Equal(5, data.General.Priority(1))
                             Dim expected As String() = Info(5)
                             Assert.Equal(expected(0), ctl.LabelGenIntAtt2.Text)
                             Assert.Equal(expected(1), ctl.LabelGenExtAtt2.Text)
                             Assert.Equal(expected(2), ctl.LabelGenMstVol2.Text)
                             Assert.Equal(1, data.General.Input(2).SoundSourceNameIdx)

                             ' INPUT1 set to 7 (MIX): the contact inputs using INPUT1 are cleared.
                             ctl.ComboBoxGenPriority1.SelectedIndex = 6
                             Assert.Equal(7, data.General.Priority(0))
                             Assert.Equal(0, data.General.Input(2).SoundSourceNameIdx)
                             Assert.Equal(0, data.General.Input(2).ZoneNameIdx)
                             Assert.Equal(0, data.General.Ve(0)(0).SoundSourceNameIdx)
                             Assert.Equal(2, data.General.Input(3).SoundSourceNameIdx)

                             ' Opening the page again shows the stored values.
                             ShowMenu(ctl, 7)
                             Assert.Equal(4, ctl.ComboBoxGenPriority2.SelectedIndex)
                             Assert.Equal(6, ctl.ComboBoxGenPriority1.SelectedIndex)

                             ' LIFO/FIFO control
                             Raise(ctl.PictureBoxPriorityControl2, "OnClick", EventArgs.Empty)
                             Assert.Equal(1, data.General.Priority.Control)
                             Raise(ctl.LabelPriorityControl1, "OnClick", EventArgs.Empty)
                             Assert.Equal(0, data.General.Priority.Control)
                         End Sub)
    End Sub

    <Fact>
    Public Sub LocalInputPriorityComboWritesVePriority()
        StartProgram()

        Dim data As New ClassSetData
        data.Configuration.CmnVeNumber = 3
        data.Configuration.Ve(1).LocalInput = 1

        WithScreen(data, Sub(ctl)
                             ShowMenu(ctl, 7)

                             ' Only VE 2 uses its local input, so only its row is shown.
                             Assert.False(ctl.PanelLocalInputnRow1.Visible)
                             Assert.True(ctl.PanelLocalInputnRow2.Visible)
                             Assert.False(ctl.PanelLocalInputnRow3.Visible)
                             Assert.Equal(ClsLanguage.LabelVe & "(2)", ctl.LabelLocalInputName2.Text)
                             ' MIX (7) is not offered for a local input.
                             Assert.Equal(6, ctl.ComboBoxLocalInputPriority2.Items.Count)

                             ctl.LabelLocalInputAtt2.Text = "x"
                             ctl.LabelLocalInputExtAtt2.Text = "x"
                             ctl.LabelLocalInputMstVol2.Text = "x"
                             ctl.ComboBoxLocalInputPriority2.SelectedIndex = 2
                             Assert.Equal(3, data.General.Priority.LocalInputPriority(1))
                             Assert.Equal(1, data.General.Priority.LocalInputPriority(0))
                             Dim expected As String() = Info(3)
                             Assert.Equal(expected(0), ctl.LabelLocalInputAtt2.Text)
                             Assert.Equal(expected(1), ctl.LabelLocalInputExtAtt2.Text)
                             Assert.Equal(expected(2), ctl.LabelLocalInputMstVol2.Text)

                             ShowMenu(ctl, 7)
                             Assert.Equal(2, ctl.ComboBoxLocalInputPriority2.SelectedIndex)
                         End Sub)
    End Sub

    ''' <summary>
    ''' The setting file reader bounds a local input priority by INPUT1's range, which allows 7 (MIX);
    ''' the local-input list does not offer 7, so such a file shows the row with no entry chosen.
    ''' </summary>
    <Fact>
    Public Sub LocalInputPriorityOfSevenFromAFileSelectsNothing()
        StartProgram()

        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(EncodeName)
        Dim f As String = Path.Combine(Path.GetTempPath(), "vm3000-priority-localinput7.vmd")
        Dim oldData As ClassSetData = SetData
        Dim data As ClassSetData
        Try
            SetData = New ClassSetData
            SetData.Configuration.CmnVeNumber = 1
            SetData.Configuration.Ve(0).LocalInput = 1
            SetData.General.Priority.LocalInputPriority(0) = 5
            WriteSetDataFileText(f, enc)
            Dim text As String = File.ReadAllText(f, enc)
            Assert.Contains("-E1 = 5", text)
            File.WriteAllText(f, text.Replace("-E1 = 5", "-E1 = 7"), enc)

            SetData = New ClassSetData
            Assert.Equal(CInt(enumSetDataText.OK), ReadSetDataFileText(f, enc))
            data = SetData
        Finally
            SetData = oldData
        End Try
        Assert.Equal(7, data.General.Priority.LocalInputPriority(0))

        WithScreen(data, Sub(ctl)
                             ShowMenu(ctl, 7)
                             Assert.True(ctl.PanelLocalInputnRow1.Visible)
                             Assert.Equal(-1, ctl.ComboBoxLocalInputPriority1.SelectedIndex)
                             Assert.Equal(7, data.General.Priority.LocalInputPriority(0))
                             Dim expected As String() = Info(7)
                             Assert.Equal(expected(0), ctl.LabelLocalInputAtt1.Text)
                             Assert.Equal(expected(2), ctl.LabelLocalInputMstVol1.Text)

                             ' Choosing an entry replaces the 7.
                             ctl.ComboBoxLocalInputPriority1.SelectedIndex = 1
                             Assert.Equal(2, data.General.Priority.LocalInputPriority(0))
                         End Sub)
    End Sub

    <Fact>
    Public Sub RowsFollowPlacedModules()
        StartProgram()

        Dim data As New ClassSetData
        ' One RM-300MF (emergency RM 1) and one RM-200M in the second RM slot.
        data.Configuration.VaMfNumber = 1
        data.Configuration.VaRmNumber = 1
        data.Configuration.VaRmKind(0, 0) = enumRmKind.RM300MF_1
        data.Configuration.VaRmKind(0, 1) = enumRmKind.RM200M_2
        data.Naming.VaAIRm(0).Name = "Front MF"
        data.Naming.VaAIRm(1).Name = "Lobby RM"

        WithScreen(data, Sub(ctl)
                             ShowMenu(ctl, 7)
                             ' General: only the RM 2 row is shown, in the first slot after the EV rows.
                             Assert.False(ctl.PanelGenRow11.Visible)
                             Assert.True(ctl.PanelGenRow12.Visible)
                             Assert.False(ctl.PanelGenRow13.Visible)
                             Assert.False(ctl.PanelGenRow14.Visible)
                             Assert.Equal(303, ctl.PanelGenRow12.Top)
                             Assert.Equal("Lobby RM", ctl.LabelGenGivenName12.Text)
                             ' The BGM rows follow the RM rows.
                             Assert.Equal(333, ctl.PanelGenRow15.Top)
                             Assert.Equal(363, ctl.PanelGenRow16.Top)

                             ' Emergency: RM 1 first, then FM (RM 3 is absent), read-only order.
                             ShowMenu(ctl, 8)
                             Assert.True(ctl.PanelEmgData.Visible)
                             Assert.False(ctl.PanelGenData.Visible)
                             Assert.Equal(TB_EmgSoundSourceName(0), ctl.LabelEmgName1.Text)
                             Assert.Equal("Front MF", ctl.LabelEmgGivenName1.Text)
                             Assert.Equal(TB_EmgPriority(0).ToString, ctl.LabelEmgPriority1.Text)
                             Assert.Equal(TB_EmgSoundSourceName(2), ctl.LabelEmgName2.Text)
                             Assert.Equal(TB_EmgPriority(2).ToString, ctl.LabelEmgPriority2.Text)
                             Assert.True(ctl.PanelEmgRow4.Visible)
                             Assert.False(ctl.PanelEmgRow5.Visible)
                             Assert.False(ctl.PanelLocalInputnRow1.Visible)
                         End Sub)
    End Sub

End Class
