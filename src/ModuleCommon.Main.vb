Imports System.IO
Imports log4net

Partial Public Module ModuleCommon

#Region "Start-up"
    ''' <summary>
    ''' Start-up of the program, run once from FormMain's Load: logger, folders, Init.txt, language,
    ''' display data and the set data (defaults, then SetData_Default.vmd when present).
    ''' </summary>
    Public Sub InitApplication()
        SCREEN_WIDTH = Screen.PrimaryScreen.Bounds.Width
        SCREEN_HEIGHT = Screen.PrimaryScreen.Bounds.Height
        BUTTON_BACK_COLOR = Color.FromArgb(51, 51, 51)

        ' Init.txt, the language files and SetData_Default.vmd lie beside the program.
        m_FolderApl = AppDomain.CurrentDomain.BaseDirectory
        Directory.CreateDirectory(m_FolderTmp)

        Dim appender As New log4net.Appender.FileAppender()
        appender.File = Path.Combine(m_FolderTmp, "VM3000.log")
        appender.Layout = New log4net.Layout.PatternLayout("%date %-5level %method - %message%newline")
        appender.ActivateOptions()
        log4net.Config.BasicConfigurator.Configure(appender)
        Logger = LogManager.GetLogger("VM3000")
        Logger.Info("start")

        ReadInitFile(Path.Combine(m_FolderApl, DEFINE_FILE))

        Display = New ClassDisplayData
        ErrorSummaryInfo = New ClassErrorSummaryInfo
        SetData = New ClassSetData
        SetDataDefault = New ClassSetData
        SetData.SelectLanguageIdx = m_SelectLanguageNo
        If SetData.SelectLanguageIdx >= m_LanguageNum Then
            SetData.SelectLanguageIdx = LANGUAGE_DEFAULT
        End If
        MsgFileRead(LanguageInfo(SetData.SelectLanguageIdx))
        ' The main unit's address: Init.txt MainUnitIp, else the main unit's factory default.
        SetData.Network.Ip = If(m_MainUnitIp <> "", m_MainUnitIp, DEFAULT_IP)
        SetData.Network.PortHttp = DEFAULT_PORT_HTTP
        SetData.Network.PortFtp = DEFAULT_PORT_FTP
        InitSetData()
    End Sub

    ''' <summary>
    ''' The set data at start and after File > New: the built-in defaults, overlaid by
    ''' SetData_Default.vmd when it lies beside the program.
    ''' </summary>
    Public Sub InitSetData()
        Dim defaultFile As String = Path.Combine(m_FolderApl, SETDATAFILE_DEFAULT)
        If File.Exists(defaultFile) Then
            ' The file's values become the defaults that File > New returns to.
            ReadSetDataFileTextAfterDefaultInit(defaultFile, System.Text.Encoding.GetEncoding(EncodeName))
            CopyDefaultSetData(m_SetData, m_SetDataDefault)
        Else
            InitSetDataFromDefault()
        End If
        WriteSetDataFileTextTemp()
    End Sub

    Private m_SelectLanguageNo As Integer
    Private m_MainUnitIp As String

    ''' <summary>
    ''' Reads Init.txt ("key = value" lines) into the language list, the folders and the options.
    ''' </summary>
    Private Sub ReadInitFile(ByVal fName As String)
        Dim ht As Hashtable = ReadKeyValueFile(fName)
        Dim dir As String

        m_LanguageNum = CInt(Val(ht(INIT_KEY_LANGUAGE_NUM)))
        ReDim m_LangInfo(Math.Max(m_LanguageNum, 1) - 1)
        For i As Integer = 0 To m_LangInfo.Length - 1
            m_LangInfo(i) = New ClassLangInfo
            m_LangInfo(i).No = i
            m_LangInfo(i).Name = CStr(ht(String.Format(INIT_KEY_LANGUAGE_NAME, i + 1)))
            m_LangInfo(i).FileName = CStr(ht(String.Format(INIT_KEY_LANGUAGE_FILE, i + 1)))
            m_LangInfo(i).FontString = CStr(ht(String.Format(INIT_KEY_LANGUAGE_FONT, i + 1)))
            m_LangInfo(i).FileExist = m_LangInfo(i).FileName <> "" AndAlso File.Exists(Path.Combine(m_FolderApl, m_LangInfo(i).FileName))
        Next
        m_LanguageColNum = Math.Max(CInt(Val(ht(INIT_KEY_LANGUAGE_COLNUM))), 1)
        m_SelectLanguageNo = CInt(Val(ht(INIT_KEY_LANGUAGE_SELECT_NO)))

        dir = CStr(ht(INIT_KEY_DIR_SETDATA_READ))
        If dir <> "" Then m_DirSetDataFileRead = dir
        dir = CStr(ht(INIT_KEY_DIR_SETDATA_WRITE))
        If dir <> "" Then m_DirSetDataFileWrite = dir
        dir = CStr(ht(INIT_KEY_DIR_SETDATA_CSV_WRITE))
        If dir <> "" Then m_DirSetDataFileCsvWrite = dir
        dir = CStr(ht(INIT_KEY_DIR_LOG_CSV_READ))
        If dir <> "" Then m_DirLogCsvFileRead = dir
        dir = CStr(ht(INIT_KEY_DIR_LOG_CSV_WRITE))
        If dir <> "" Then m_DirLogCsvFileWrite = dir
        dir = CStr(ht(INIT_KEY_DIR_EV_READ))
        If dir <> "" Then m_DirEvFileRead = dir
        dir = CStr(ht(INIT_KEY_DIR_EV_WRITE))
        If dir <> "" Then m_DirEvFileWrite = dir

        m_ShowEvTransWarning = CInt(Val(ht(INIT_KEY_EV_UPLOAD_WARNING)))
        m_Rm300MF_RerLink = CInt(Val(ht(INIT_KEY_RM300MAX_PER_LINK)))
        m_FileUploadTool = CStr(ht(INIT_KEY_FILE_UPLOAD_TOOL))
        m_MainUnitIp = CStr(ht(INIT_KEY_MAIN_UNIT_IP))
    End Sub

    ''' <summary>
    ''' Reads "key = value" lines (Init.txt, language files); lines without '=' are skipped and a
    ''' repeated key keeps its last value.
    ''' </summary>
    Private Function ReadKeyValueFile(ByVal fName As String) As Hashtable
        Dim ht As New Hashtable
        If File.Exists(fName) Then
            For Each line As String In File.ReadAllLines(fName, System.Text.Encoding.UTF8)
                Dim pos As Integer = line.IndexOf("="c)
                If pos > 0 Then
                    ht(line.Substring(0, pos).Trim()) = line.Substring(pos + 1).Trim()
                End If
            Next
        End If
        Return ht
    End Function

    ''' <summary>
    ''' Replaces the value of key in Init.txt, so that the setting holds at the next start.
    ''' </summary>
    Friend Sub WriteInitValue(ByVal key As String, ByVal value As String)
        Dim fName As String = Path.Combine(m_FolderApl, DEFINE_FILE)
        Dim lines As New List(Of String)(File.ReadAllLines(fName, System.Text.Encoding.UTF8))
        Dim idx As Integer = lines.FindIndex(Function(l) l.Split("="c)(0).Trim() = key)
        If idx < 0 Then
            lines.Add(key & " = " & value)
        Else
            lines(idx) = key & " = " & value
        End If
        File.WriteAllLines(fName, lines.ToArray())
    End Sub

    ''' <summary>
    ''' Loads the language file of info into the message table; "\n" in a text is a line break.
    ''' </summary>
    Public Sub MsgFileRead(ByVal info As ClassLangInfo)
        m_HashMsg = New Hashtable
        If info IsNot Nothing AndAlso info.FileExist Then
            Dim ht As Hashtable = ReadKeyValueFile(Path.Combine(m_FolderApl, info.FileName))
            For Each key As String In ht.Keys
                m_HashMsg(key) = CStr(ht(key)).Replace("\n", vbCrLf)
            Next
        End If
        ' Init.txt LanguageFont_n: the screens' fonts in that family, in the default sizes and styles.
        If info IsNot Nothing AndAlso info.FontString <> "" Then
            Dim def As New ClassLanguage
            For Each key As String In New String() {"Font9", "Font9Bold", "Font10", "Font10Bold", "Font11Bold", "Font12Bold"}
                Dim fnt As Font = CType(CallByName(def, key, CallType.Get), Font)
                m_HashMsg(key) = New Font(info.FontString, fnt.Size, fnt.Style)
            Next
        End If
        ClsLanguage = New ClassLanguage(m_HashMsg)
        InitTables()
    End Sub
#End Region

#Region "Properties"
    Public ReadOnly Property HashMsg() As Hashtable
        Get
            Return m_HashMsg
        End Get
    End Property

    Public Property PreviousSelectMenu() As Integer
        Get
            Return m_PreviousSelectMenu
        End Get
        Set(ByVal value As Integer)
            m_PreviousSelectMenu = value
        End Set
    End Property

    Public ReadOnly Property LanguageNum() As Integer
        Get
            Return m_LanguageNum
        End Get
    End Property

    Public ReadOnly Property LanguageColNum() As Integer
        Get
            Return m_LanguageColNum
        End Get
    End Property

    Public ReadOnly Property LanguageInfo(ByVal idx As Integer) As ClassLangInfo
        Get
            Return m_LangInfo(idx)
        End Get
    End Property

    ''' <summary>
    ''' Number of languages whose file exists.
    ''' </summary>
    Public ReadOnly Property LanguageInfoValidCount() As Integer
        Get
            Dim cnt As Integer = 0
            For i As Integer = 0 To m_LanguageNum - 1
                If m_LangInfo(i).FileExist Then cnt += 1
            Next
            Return cnt
        End Get
    End Property

    Public Property ShowEvTransWarning() As Boolean
        Get
            Return m_ShowEvTransWarning = 1
        End Get
        Set(ByVal value As Boolean)
            m_ShowEvTransWarning = If(value, 1, 0)
            WriteInitValue(INIT_KEY_EV_UPLOAD_WARNING, CStr(m_ShowEvTransWarning))
        End Set
    End Property

    Public ReadOnly Property Rm300MFMax_RerLink() As Integer
        Get
            Return m_Rm300MF_RerLink
        End Get
    End Property

    ''' <summary>
    ''' Init.txt FileUploadTool: when set, the Utility menu offers the file tool.
    ''' </summary>
    Public ReadOnly Property FileUploadTool() As String
        Get
            Return m_FileUploadTool
        End Get
    End Property
#End Region

#Region "Main menu and screens"
    Private Function AllUserControls() As Control()
        Return New Control() {mUserControlSystem1, mUserControlNaming1, mUserControlMatrix1, mUserControlZoneTool1, _
                              mUserControlErrorListTool1, mUserControlOperation1, mUserControlPriority1, _
                              mUserControlLogMenu1, mUserControlSurv1}
    End Function

    Public Sub SetUserControlNonVisible()
        For Each uc As Control In AllUserControls()
            uc.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Shows the group of controls of Display.SelectMainMenu (enumMAINMENU).
    ''' </summary>
    Public Sub SetUserControlVisible()
        Select Case Display.SelectMainMenu
            Case enumMAINMENU.SYSTEM
                mUserControlSystem1.Visible = True
            Case enumMAINMENU.ZONE
                mUserControlMatrix1.Top = 0
                mUserControlMatrix1.Visible = True
                mUserControlZoneTool1.Visible = True
            Case enumMAINMENU.OPERATION
                mUserControlOperation1.Visible = True
            Case enumMAINMENU.PRIORITY
                mUserControlPriority1.Visible = True
            Case enumMAINMENU.SEVERANCE
                mUserControlSurv1.Visible = True
            Case enumMAINMENU.LOG
                ' The log grid lies below the log menu.
                mUserControlMatrix1.Top = mUserControlLogMenu1.Bottom
                mUserControlLogMenu1.Visible = True
                mUserControlMatrix1.Visible = True
            Case enumMAINMENU.ERROR_LIST
                mUserControlMatrix1.Top = 0
                mUserControlMatrix1.Visible = True
                mUserControlErrorListTool1.Visible = True
        End Select
        ' The grid ends where the tools end.
        mUserControlMatrix1.Height = mUserControlZoneTool1.Bottom - mUserControlMatrix1.Top
    End Sub

    ''' <summary>
    ''' Marks btn's menu as selected; the error list keeps its error mark while there are errors.
    ''' </summary>
    Public Sub SelectButtonMainMenu(ByVal btn As Button)
        For i As Integer = 0 To ButtonMainMenu.Length - 1
            If i = enumMAINMENU.ERROR_LIST AndAlso m_ErrorListStatus = 1 Then
                PictureBoxMainMenu(i).BackgroundImage = My.Resources.menuErrorDisp
            ElseIf ButtonMainMenu(i) Is btn Then
                PictureBoxMainMenu(i).BackgroundImage = My.Resources.menuSelect
            Else
                PictureBoxMainMenu(i).BackgroundImage = My.Resources.menuNonSelect
            End If
        Next
    End Sub

    Public Sub UpdateErrorListButton()
        DispErrorForErrorList(isErrorListInfo())
    End Sub

    ''' <summary>
    ''' Re-labels the main window and every screen after the language changed.
    ''' </summary>
    Public Sub SetLanguageToDisplay()
        FormMain.SetLanguage()
        mUserControlSystem1.SetLanguage()
        mUserControlNaming1.SetLanguage()
        mUserControlOperation1.SetLanguage()
        mUserControlLogMenu1.SetLanguage()
        mUserControlSurv1.SetLanguage()
        If Display.SelectMainMenu >= 0 Then
            FormMain.ButtonMainMenu_Click(ButtonMainMenu(Display.SelectMainMenu), EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' The number at the end of a control or row name, e.g. 12 for "ComboBoxGenPriority12".
    ''' </summary>
    Public Function GetStringNumber(ByVal name As String) As Integer
        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(name, "\d+$")
        If m.Success Then
            Return CInt(m.Value)
        End If
        Return 0
    End Function
#End Region

End Module
