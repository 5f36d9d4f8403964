Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            ' This is set before the base call so the splash screen shows for at least 500 ms.
            Me.MinimumSplashScreenDisplayTime = 500
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            ' With IsSingleInstance set, this runs in the copy already open when a second copy
            ' starts.
            Dim msg As String = CStr(Global.VM3000.ModuleCommon.HashMsg("ErrorMessageAppDoubleStart"))
            MessageBox.Show(msg, Me.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Sub

    End Class

End Namespace
