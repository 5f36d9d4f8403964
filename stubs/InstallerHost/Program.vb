' Stand-in for the installer host (an MSI's custom-action runner, or Windows' InstallUtil): runs the
' installer classes of an assembly with InstallUtil's command line. Mono's installutil can't do it
' (it passes no parameters to the installer and its /u runs Install).
'   InstallerHost [/u] [/Name=Value ...] Assembly.exe
' Install runs Install then Commit, or Rollback when Install fails (exit code 1). The saved state
' is kept in Assembly.InstallState, for /u (Uninstall).
Imports System.Configuration.Install
Imports System.Runtime.Serialization.Formatters.Binary

Module Program
    Function Main(ByVal args() As String) As Integer
        Dim exe As String = Path.GetFullPath(args(args.Length - 1))
        Dim stateFile As String = Path.ChangeExtension(exe, ".InstallState")
        Dim installers As New TransactionInstallers
        Dim ctx As New InstallContext()
        For Each a As String In args
            If a.StartsWith("/") AndAlso a.Contains("=") Then
                ctx.Parameters(a.Substring(1, a.IndexOf("="c) - 1)) = a.Substring(a.IndexOf("="c) + 1)
            End If
        Next
        For Each t As Type In Reflection.Assembly.LoadFrom(exe).GetTypes()
            Dim attr = CType(Attribute.GetCustomAttribute(t, GetType(ComponentModel.RunInstallerAttribute)), ComponentModel.RunInstallerAttribute)
            If attr IsNot Nothing AndAlso attr.RunInstaller Then
                Dim inst As Installer = CType(Activator.CreateInstance(t), Installer)
                inst.Context = ctx
                installers.Add(inst)
            End If
        Next
        Dim state As IDictionary = New Hashtable
        Try
            If Array.IndexOf(args, "/u") >= 0 Then
                Using fs As FileStream = File.OpenRead(stateFile)
                    state = CType(New BinaryFormatter().Deserialize(fs), IDictionary)
                End Using
                installers.Run(Sub(i) i.Uninstall(state))
                File.Delete(stateFile)
                Console.WriteLine("The uninstall completed.")
            Else
                Try
                    installers.Run(Sub(i) i.Install(state))
                Catch
                    installers.Run(Sub(i) i.Rollback(state))
                    Console.Error.WriteLine("The install failed and was rolled back.")
                    Throw
                End Try
                installers.Run(Sub(i) i.Commit(state))
                Using fs As FileStream = File.Create(stateFile)
                    Call New BinaryFormatter().Serialize(fs, state)
                End Using
                Console.WriteLine("The install completed.")
            End If
        Catch e As Exception
            Console.Error.WriteLine(e.GetType().FullName & ": " & e.Message)
            Return 1
        End Try
        Return 0
    End Function

    Private Class TransactionInstallers
        Inherits List(Of Installer)
        Public Sub Run(ByVal action As Action(Of Installer))
            For Each i As Installer In Me
                action(i)
            Next
        End Sub
    End Class
End Module
