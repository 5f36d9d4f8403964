Imports System.Linq

''' <summary>
''' The Event screen (UserControlOperation with its UserControlInputEvent) in the program as
''' FormMain joins it: reached with its main-menu button, its pages with their menu buttons.
''' </summary>
Public Class EventTests

    ' The index of the item numbered no in an input combo (its items are the screen's InputItems).
    Private Shared Function IndexOfNo(ByVal cmb As ComboBox, ByVal no As Integer) As Integer
        Return cmb.Items.Cast(Of ClassCtrlInputItems.InputItem)().ToList().FindIndex(Function(i) i.No = no)
    End Function

    Private Shared Sub LeftClick(ByVal ctl As Control)
        Raise(ctl, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' General input 1 of the VA gets a name, EV1 and zone 3; the emergency switch picture sets
    ''' "start"; the first switch row of an RM-300MF toggles its function. The saved file has them.
    ''' </summary>
    <Fact>
    Public Sub InputAndSwitchSettingsLandInSetDataAndInTheSetDataFile()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim f As String = Path.Combine(Path.GetTempPath(), "vm3000-event-test.vmd")
        Try
            StartFromNew()
            DropRm300MF()
            ' Zone 3 holds VA line 1, so the screen offers it.
            SetData(2)(0) = 1
            MainForm.ButtonOperation.PerformClick()
            Application.DoEvents()
            Dim op As UserControlOperation = mUserControlOperation1
            Dim ev As UserControlInputEvent = op.UserControlInputEvent1
            Assert.True(op.Visible)
            Assert.Equal(UserControlOperation.enumPage.GeneralInput, op.Page)

            ev.TextBoxName1.Text = "Door"
            ev.ComboBoxFunction1.SelectedIndex = IndexOfNo(ev.ComboBoxFunction1, ClassCtrlInputItems.FuncNo.EV1)
            ev.ComboBoxContents1_1.SelectedIndex = IndexOfNo(ev.ComboBoxContents1_1, 3)
            Assert.Equal("Door", SetData.Naming.VaCIGenName(0).Name)
            Assert.Equal(CInt(ClassCtrlInputItems.FuncNo.EV1), SetData.General(0).SoundSourceNameIdx)
            Assert.Equal(3, SetData.General(0).ZoneNameIdx)

            LeftClick(op.ButtonOperationMenuEmg)
            Assert.Equal(UserControlOperation.enumPage.EmergencyInput, op.Page)
            LeftClick(op.PictureBoxDispEmergencySw)
            Assert.Equal(CInt(ClassEmgSwData.EmergencyKind.Start), SetData.Emergency.Sw.Emergency)

            LeftClick(op.ButtonOperationMenuRm)
            Assert.Equal(UserControlOperation.enumPage.MFSwitch, op.Page)
            ' The emergency switch row of the RM-300MF flips from its first function (0) to its second.
            Assert.Equal(0, SetData.Configuration.VaMf(0)(0).FuncIdx)
            LeftClick(ev.PictureBoxMfSwFunction1)
            Assert.Equal(1, SetData.Configuration.VaMf(0)(0).FuncIdx)

            WriteSetDataFileText(f, System.Text.Encoding.UTF8)
            Dim lines As String() = File.ReadAllLines(f)
            Assert.Contains("-CIN1 = Door,5,0,3", lines)
            Assert.Contains("-EMERGENCY = 1", lines)
        Finally
            File.Delete(f)
            ProgramSetData.Restore(saved)
        End Try
    End Sub

End Class
