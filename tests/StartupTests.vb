Public Class StartupTests

    <Fact>
    Public Sub StartUpEndsOnSystemScreenWithRmBoxInInitLanguage()
        StartProgram()
        Assert.Equal(CInt(enumMAINMENU.SYSTEM), Display.SelectMainMenu)
        Assert.True(mUserControlSystem1.Visible)
        Assert.True(FormRmBox.Visible)
        Assert.Equal("English", LanguageInfo(SetData.SelectLanguageIdx).Name)
        Assert.Equal(ClsLanguage.FormMain, FormMain.Text)
        Assert.Same(ButtonMainMenu(enumMAINMENU.SYSTEM), FormMain.ButtonSystem)
    End Sub

    <Fact>
    Public Sub LanguageSwitchRelabelsMenusAndScreens()
        StartProgram()
        Dim dir As String = Path.GetDirectoryName(GetType(ModuleCommon).Assembly.Location)
        File.WriteAllText(Path.Combine(dir, "Test.txt"), "FileToolStripMenuItem = Datei" & vbCrLf & "LabelSystemType = Systemtyp\nA" & vbCrLf)
        Dim info As New ClassLangInfo With {.Name = "Test", .FileName = "Test.txt", .FileExist = True}
        Try
            MsgFileRead(info)
            SetLanguageToDisplay()
            Assert.Equal("Datei", FormMain.FileToolStripMenuItem.Text)
            Assert.Equal("Systemtyp" & vbCrLf & "A", mUserControlSystem1.LabelSystem.Text)
            Assert.Equal(ClsLanguage.ButtonZone, FormMain.ButtonZone.Text)
        Finally
            MsgFileRead(LanguageInfo(0))
            SetLanguageToDisplay()
        End Try
    End Sub

End Class
