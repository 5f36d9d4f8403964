<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once for all tests the way it starts itself: FormMain's Load runs the
''' start-up (Init.txt, language, set data) and builds the screens.
''' </summary>
Public Module TestSetup
    Private m_Started As Boolean

    Public Sub StartProgram()
        If Not m_Started Then
            FormMain.Show()
            Application.DoEvents()
            m_Started = True
        End If
    End Sub
End Module
