''' <summary>
''' FormMain's menu: Communication > Network Setting (FormNetwork) and File > Exit, chosen as the
''' user chooses them; the dialogs they open are answered from timers (PrintTests.WhileModalOpen,
''' DialogAnswers).
''' </summary>
Public Class MainMenuTests

    ''' <summary>
    ''' With no address set the dialog shows the default one. OK with "300.1.1.1" is refused with the
    ''' program's warning and stores nothing; OK with " 127.000.0.001 " stores 127.0.0.1.
    ''' </summary>
    <Fact>
    Public Sub NetworkSettingRefusesAnInvalidAddressAndStoresAValidOneWithoutZeros()
        StartProgram()
        Dim net As ClassNetwork = SetData.Network
        Dim old() As String = {net.Ip, net.PortHttp, net.PortFtp}
        Dim shown As String = Nothing, refusedIp As String = Nothing
        Dim refusedOpen As Boolean
        net.Ip = ""
        Try
            Using answers As New DialogAnswers(DialogResult.OK)
                PrintTests.WhileModalOpen(Of FormNetwork)(
                    Sub() MainForm.NetworkToolStripMenuItem.PerformClick(),
                    Sub(dlg)
                        shown = dlg.TextBoxIp.Text
                        dlg.TextBoxIp.Text = "300.1.1.1"
                        dlg.ButtonOk.PerformClick()
                        refusedIp = net.Ip
                        refusedOpen = dlg.DialogResult = DialogResult.None
                        dlg.TextBoxIp.Text = " 127.000.0.001 "
                        dlg.ButtonOk.PerformClick()
                    End Sub)
                Assert.Equal(New String() {ClsLanguage.ErrorMessageIp}, answers.Messages.ToArray())
            End Using
            Assert.Equal(DEFAULT_IP.Replace(" ", ""), shown)
            Assert.Equal("", refusedIp)
            Assert.True(refusedOpen)
            Assert.Equal("127.0.0.1", net.Ip)
        Finally
            net.Ip = old(0)
            net.PortHttp = old(1)
            net.PortFtp = old(2)
        End Try
    End Sub

    ''' <summary>
    ''' After a change on the System screen, File > Exit asks whether to save; Cancel keeps the
    ''' program open.
    ''' </summary>
    <Fact>
    Public Sub ExitWithUnsavedChangesAsksAndCancelKeepsTheProgramOpen()
        StartProgram()
        Dim saved As ClassSetData = ProgramSetData.Save()
        Dim main As FormMain = MainForm
        Try
            ShowSystemScreen()
            Dim cb As ComboBox = mUserControlSystem1.ComboBoxENum
            cb.SelectedIndex = (cb.SelectedIndex + 1) Mod cb.Items.Count
            Using answers As New DialogAnswers(DialogResult.Cancel)
                main.ExitToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Assert.Equal(New String() {ClsLanguage.MessageSetDataFileSaveQuestion}, answers.Messages.ToArray())
            End Using
            Assert.False(main.IsDisposed)
            Assert.True(main.Visible)
        Finally
            ProgramSetData.Restore(saved)
        End Try
    End Sub

End Class
