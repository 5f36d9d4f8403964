Imports System.ComponentModel

''' <summary>
''' The Naming screen (UserControlNaming): its name boxes and tone boxes write SetData.Naming
''' through the control's own handlers, for the VA and for an extension unit (VE).
''' </summary>
Public Class NamingTests

    ''' <summary>
    ''' Raises Validating on a box and, when it is not cancelled, Validated, as WinForms does when
    ''' the focus leaves the box. Returns False when the box refused to let the focus go.
    ''' </summary>
    Friend Shared Function LeaveBox(ByVal box As TextBox) As Boolean
        Dim args As New CancelEventArgs()
        Raise(box, "OnValidating", args)
        If Not args.Cancel Then
            Raise(box, "OnValidated", EventArgs.Empty)
        End If
        Return Not args.Cancel
    End Function

    <Fact>
    Public Sub NameAndToneBoxesWriteNamingForVaAndVe()
        StartProgram()

        ' The control gets its own set data, so the program's data is left as it is.
        Dim data As New ClassSetData
        data.Configuration.CmnVeNumber = 1

        Dim frm As New Form
        Dim ctl As New UserControlNaming
        Try
            frm.Controls.Add(ctl)
            ctl.SetData = data
            frm.Show()

            ' VA page
            ctl.UpdateDisplay(0)
            Assert.Equal(2, ctl.ComboBoxVaVe.Items.Count)

            ctl.TextBoxVaAIInputName1.Text = "Lobby Mic"
            Assert.True(LeaveBox(ctl.TextBoxVaAIInputName1))
            Assert.Equal("Lobby Mic", data.Naming.VaAIInput(0).Name)

            ctl.TextBoxVaAOName2.Text = "Hall"
            Assert.True(LeaveBox(ctl.TextBoxVaAOName2))
            Assert.Equal("Hall", data.Naming.VaAOName(1).Name)

            ctl.ComboBoxVaAIInputTone2.SelectedIndex = 2
            Assert.Equal(2, data.Naming.VaAIInput(1).PreAnnounceTone)

            ' A name longer than STRING_LENGTH_MAX is marked, keeps the focus with a warning and is
            ' not stored.
            ctl.TextBoxVaAIInputName1.Text = New String("A"c, STRING_LENGTH_MAX + 1)
            Assert.NotEqual("", ctl.ErrorProvider1.GetError(ctl.TextBoxVaAIInputName1))
            Using answers As New DialogAnswers(DialogResult.OK)
                Assert.False(LeaveBox(ctl.TextBoxVaAIInputName1))
                Assert.Equal(New String() {ClsLanguage.ErrorMessageInputOutOfRange}, answers.Messages.ToArray())
            End Using
            Assert.Equal("Lobby Mic", data.Naming.VaAIInput(0).Name)

            ' STRING_LENGTH_MAX characters are accepted and the mark goes.
            ctl.TextBoxVaAIInputName1.Text = New String("B"c, STRING_LENGTH_MAX)
            Assert.True(LeaveBox(ctl.TextBoxVaAIInputName1))
            Assert.Equal("", ctl.ErrorProvider1.GetError(ctl.TextBoxVaAIInputName1))
            Assert.Equal(New String("B"c, STRING_LENGTH_MAX), data.Naming.VaAIInput(0).Name)

            ' Extension unit 1
            ctl.UpdateDisplay(1)
            Assert.Equal(1, ctl.ComboBoxVaVe.SelectedIndex)

            ctl.TextBoxECIGenName1.Text = "Door"
            Assert.True(LeaveBox(ctl.TextBoxECIGenName1))
            Assert.Equal("Door", data.Naming.E(0).CIGenName(0).Name)

            ctl.TextBoxEAOName3.Text = "Stairs"
            Assert.True(LeaveBox(ctl.TextBoxEAOName3))
            Assert.Equal("Stairs", data.Naming.E(0).AOName(2).Name)

            ' The VA names stay as they were, and going back shows them.
            Assert.Equal("", data.Naming.VaCIGenName(0).Name)
            ctl.UpdateDisplay(0)
            Assert.Equal("Hall", ctl.TextBoxVaAOName2.Text)
            Assert.Equal(2, ctl.ComboBoxVaAIInputTone2.SelectedIndex)
        Finally
            frm.Close()
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A click on the VA panel of the System screen opens the Naming screen on the VA page.
    ''' </summary>
    <Fact>
    Public Sub VaPanelClickOpensNamingOnTheVaPage()
        StartProgram()

        Try
            MainForm.ButtonSystem.PerformClick()
            Application.DoEvents()
            Assert.True(mUserControlSystem1.Visible)

            Raise(mUserControlSystem1.UserControlVM3000VA1.PanelVM3000VA, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Application.DoEvents()

            Assert.False(mUserControlSystem1.Visible)
            Assert.True(mUserControlNaming1.Visible)
            Assert.True(mUserControlNaming1.PanelVa.Visible)
            Assert.False(mUserControlNaming1.PanelE.Visible)
            Assert.Equal(0, mUserControlNaming1.ComboBoxVaVe.SelectedIndex)
        Finally
            MainForm.ButtonSystem.PerformClick()
            Application.DoEvents()
        End Try
    End Sub

End Class
