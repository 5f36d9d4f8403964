Imports System.Configuration.Install

''' <summary>
''' The installer custom action (ClassInstaller) driven through the class itself on temporary
''' folders: a target folder holding Init.txt and a source folder holding the language files.
''' The shipped Init.txt and English.txt are taken from the test output folder, where the program's
''' build copies them.
''' </summary>
Public Class InstallerTests

    Private Const TimeFormat As String = "yyyy/MM/dd HH:mm:ss"

    ''' <summary>The fixed backup folder Install uses under the system temp path.</summary>
    Private Shared ReadOnly BackupDir As String = Path.Combine(Path.GetTempPath(), "VM3000_Language")

    Private Shared Function NewTempDir(ByVal root As String, ByVal name As String) As String
        Dim dir As String = Path.Combine(root, name)
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' A ClassInstaller whose context carries the two parameters an installer passes, each ending
    ''' in the path separator. The parameters are put into the context directly: Mono's
    ''' InstallContext(logFile, commandLine) keeps the leading "/" in the names and lower-cases the
    ''' values.
    ''' </summary>
    Private Shared Function NewInstaller(ByVal targetDir As String, ByVal sourceDir As String) As ClassInstaller
        Dim inst As New ClassInstaller()
        inst.Context = New InstallContext()
        inst.Context.Parameters("VM3000TargetDir") = targetDir & Path.DirectorySeparatorChar
        inst.Context.Parameters("VM3000SourceDir") = sourceDir & Path.DirectorySeparatorChar
        Return inst
    End Function

    Private Shared Function SumLine(ByVal n As Integer, ByVal file As String) As String
        Dim fi As New FileInfo(file)
        Return String.Format("LanguageFile_{0} = {1}, {2}, {3}", n, fi.Name, fi.Length, fi.LastWriteTime.ToString(TimeFormat))
    End Function

    <Fact>
    Public Sub InstallCopiesLanguageFilesAndRollbackRestoresTheTarget()
        Dim root As String = NewTempDir(Path.GetTempPath(), "vm3000-inst-" & Guid.NewGuid().ToString("N"))
        Try
            Dim target As String = NewTempDir(root, "target")
            Dim source As String = NewTempDir(root, "source")
            Dim baseDir As String = AppDomain.CurrentDomain.BaseDirectory
            File.Copy(Path.Combine(baseDir, "Init.txt"), Path.Combine(target, "Init.txt"))
            File.Copy(Path.Combine(baseDir, "English.txt"), Path.Combine(source, "English.txt"))
            ' An earlier install left its own English.txt and VM3000.sum in the target.
            File.WriteAllText(Path.Combine(target, "English.txt"), "old language file")
            File.WriteAllText(Path.Combine(target, "VM3000.sum"), "old sum")

            Dim inst As ClassInstaller = NewInstaller(target, source)
            Dim state As New Hashtable()
            inst.Install(state)

            ' The listed file is copied and VM3000.sum lists it with its size and time.
            Dim installed As String = Path.Combine(target, "English.txt")
            Assert.Equal(File.ReadAllBytes(Path.Combine(source, "English.txt")), File.ReadAllBytes(installed))
            Assert.Equal(New String() {"NumberOfLanguages = 1", SumLine(1, installed)},
                         File.ReadAllLines(Path.Combine(target, "VM3000.sum")))
            ' The replaced files wait in the backup folder.
            Assert.Equal("old language file", File.ReadAllText(Path.Combine(BackupDir, "English.txt")))
            Assert.Equal("old sum", File.ReadAllText(Path.Combine(BackupDir, "VM3000.sum")))

            inst.Rollback(state)

            ' The target is as before the install and the backup folder is gone.
            Assert.Equal("old language file", File.ReadAllText(installed))
            Assert.Equal("old sum", File.ReadAllText(Path.Combine(target, "VM3000.sum")))
            Assert.Equal(3, Directory.GetFiles(target).Length)
            Assert.False(Directory.Exists(BackupDir))
        Finally
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub MissingSourceFileFailsTheInstallAndRollbackUndoesIt()
        Dim root As String = NewTempDir(Path.GetTempPath(), "vm3000-inst-" & Guid.NewGuid().ToString("N"))
        Try
            Dim target As String = NewTempDir(root, "target")
            Dim source As String = NewTempDir(root, "source")
            ' Two languages are listed; the second one is not in the source folder.
            File.WriteAllLines(Path.Combine(target, "Init.txt"), New String() {
                "NumberOfLanguages = 2",
                "LanguageFile_1 = English.txt",
                "LanguageFile_2 = Japanese.txt"})
            File.WriteAllText(Path.Combine(source, "English.txt"), "new English")
            File.WriteAllText(Path.Combine(target, "Japanese.txt"), "old Japanese")
            File.WriteAllText(Path.Combine(target, "VM3000.sum"), "old sum")

            Dim inst As ClassInstaller = NewInstaller(target, source)
            Dim state As New Hashtable()
            Assert.Throws(Of InstallException)(Sub() inst.Install(state))
            ' English.txt was copied before the failure, and no new VM3000.sum was written.
            Assert.Equal("new English", File.ReadAllText(Path.Combine(target, "English.txt")))
            Assert.False(File.Exists(Path.Combine(target, "VM3000.sum")))

            inst.Rollback(state)

            ' The copied file is removed and the moved files are back under their own names.
            Assert.False(File.Exists(Path.Combine(target, "English.txt")))
            Assert.Equal("old Japanese", File.ReadAllText(Path.Combine(target, "Japanese.txt")))
            Assert.Equal("old sum", File.ReadAllText(Path.Combine(target, "VM3000.sum")))
            Assert.Equal(3, Directory.GetFiles(target).Length)
            Assert.False(Directory.Exists(BackupDir))

            ' Without Init.txt the install fails before any language file, and Rollback still
            ' moves the sum file back into the target.
            File.Delete(Path.Combine(target, "Init.txt"))
            state = New Hashtable()
            Assert.ThrowsAny(Of Exception)(Sub() inst.Install(state))
            inst.Rollback(state)
            Assert.Equal("old sum", File.ReadAllText(Path.Combine(target, "VM3000.sum")))
        Finally
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub UninstallRemovesOnlyFilesThatStillMatchTheInstall()
        Dim root As String = NewTempDir(Path.GetTempPath(), "vm3000-inst-" & Guid.NewGuid().ToString("N"))
        Try
            Dim target As String = NewTempDir(root, "target")
            Dim source As String = NewTempDir(root, "source")
            File.WriteAllLines(Path.Combine(target, "Init.txt"), New String() {
                "NumberOfLanguages = 2",
                "LanguageFile_1 = English.txt",
                "LanguageFile_2 = Japanese.txt"})
            File.WriteAllText(Path.Combine(source, "English.txt"), "English")
            File.WriteAllText(Path.Combine(source, "Japanese.txt"), "Japanese")

            Dim inst As ClassInstaller = NewInstaller(target, source)
            Dim state As New Hashtable()
            inst.Install(state)
            inst.Commit(state)
            Assert.False(Directory.Exists(BackupDir))

            ' The user changes Japanese.txt afterwards (longer, so the size differs).
            File.AppendAllText(Path.Combine(target, "Japanese.txt"), " edited")

            inst.Uninstall(state)

            Assert.False(File.Exists(Path.Combine(target, "English.txt")))
            Assert.False(File.Exists(Path.Combine(target, "VM3000.sum")))
            Assert.Equal("Japanese edited", File.ReadAllText(Path.Combine(target, "Japanese.txt")))
            Assert.True(File.Exists(Path.Combine(target, "Init.txt")))
        Finally
            Directory.Delete(root, True)
        End Try
    End Sub
End Class
