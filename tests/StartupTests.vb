Imports System.Reflection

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

    <Fact>
    Public Sub ChoosingSecondLanguageTakesItsFontAndKeepsItInInit()
        StartProgram()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim initFile As String = Path.Combine(dir, "Init.txt")
        Dim initText As String = File.ReadAllText(initFile)
        Dim readInit As MethodInfo = GetType(ModuleCommon).GetMethod("ReadInitFile", BindingFlags.NonPublic Or BindingFlags.Static)
        File.WriteAllText(Path.Combine(dir, "Serif.txt"), "ButtonClose = Schliessen" & vbCrLf)
        File.WriteAllText(initFile, initText.Replace("NumberOfLanguages = 1", "NumberOfLanguages = 2") & vbCrLf &
                          "LanguageName_2 = Serif" & vbCrLf & "LanguageFile_2 = Serif.txt" & vbCrLf & "LanguageFont_2 = DejaVu Serif" & vbCrLf)
        readInit.Invoke(Nothing, New Object() {initFile})
        Dim f As New FormLanguage
        Try
            f.SetData = SetData
            f.Show()
            Application.DoEvents()
            CType(f.Controls("ButtonLanguage2"), Button).PerformClick()
            Assert.Equal("DejaVu Serif", ClsLanguage.Font9.FontFamily.Name)
            Assert.Contains("SelectLanguageNo = 1", File.ReadAllLines(initFile))
        Finally
            f.Close()
            File.WriteAllText(initFile, initText)
            File.Delete(Path.Combine(dir, "Serif.txt"))
            readInit.Invoke(Nothing, New Object() {initFile})
            SetData.SelectLanguageIdx = StartLanguageIdx
            MsgFileRead(LanguageInfo(StartLanguageIdx))
            SetLanguageToDisplay()
        End Try
    End Sub

End Class
