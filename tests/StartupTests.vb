Public Class StartupTests

    <Fact>
    Public Sub StartUpEndsOnSystemScreenWithRmBoxInInitLanguage()
        StartProgram()
        Assert.Equal(CInt(enumMAINMENU.SYSTEM), StartMainMenu)
        Assert.True(StartRmBoxVisible)
        Assert.Equal("English", LanguageInfo(StartLanguageIdx).Name)
        Assert.Equal(ClsLanguage.FormMain, MainForm.Text)
        Assert.Same(ButtonMainMenu(enumMAINMENU.SYSTEM), MainForm.ButtonSystem)
    End Sub

    <Fact>
    Public Sub LanguageSwitchRelabelsMenusAndScreens()
        StartProgram()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        File.WriteAllText(Path.Combine(dir, "Test.txt"), "FileToolStripMenuItem = Datei" & vbCrLf & "LabelSystemType = Systemtyp\nA" & vbCrLf)
        Dim info As New ClassLangInfo With {.Name = "Test", .FileName = "Test.txt", .FileExist = True}
        Try
            MsgFileRead(info)
            SetLanguageToDisplay()
            Assert.Equal("Datei", MainForm.FileToolStripMenuItem.Text)
            Assert.Equal("Systemtyp" & vbCrLf & "A", mUserControlSystem1.LabelSystem.Text)
            Assert.Equal(ClsLanguage.ButtonZone, MainForm.ButtonZone.Text)
        Finally
            MsgFileRead(LanguageInfo(0))
            SetLanguageToDisplay()
        End Try
    End Sub

End Class
