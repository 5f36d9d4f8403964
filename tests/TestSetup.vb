<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once for all tests the way it starts itself: FormMain's Load runs the
''' start-up (Init.txt, language, set data) and builds the screens.
''' </summary>
Public Module TestSetup
    Private m_Started As Boolean
    ' The screen and RM box state right after the start-up, before any test moved on.
    Public StartMainMenu As Integer
    Public StartRmBoxVisible As Boolean
    Public StartLanguageIdx As Integer

    ''' <summary>The program's main window (its default instance).</summary>
    Public ReadOnly Property MainForm() As FormMain
        Get
            Return Global.VM3000.My.MyProject.Forms.FormMain
        End Get
    End Property

    Public Sub StartProgram()
        If Not m_Started Then
            MainForm.Show()
            Application.DoEvents()
            StartMainMenu = Display.SelectMainMenu
            StartLanguageIdx = SetData.SelectLanguageIdx
            StartRmBoxVisible = Global.VM3000.My.MyProject.Forms.FormRmBox.Visible
            m_Started = True
        End If
    End Sub
End Module
