Imports System.Environment
Imports System.IO

Partial Public Module ModuleCommon

#Region "File/Dir"
    '           *       *       *       *       *       *       *      
    '   Define  * File/Dir							                    *
    '           *       *       *       *       *       *       *    .。
    ''' <summary>
    ''' key : Number of Languages
    ''' </summary>
    Public ReadOnly INIT_KEY_LANGUAGE_NUM As String = "NumberOfLanguages"

    ''' <summary>
    ''' key : LanguageName_*　* = language No
    ''' </summary>
    Public ReadOnly INIT_KEY_LANGUAGE_NAME As String = "LanguageName_{0}"

    ''' <summary>
    ''' key : LanguageFile_* 　* = language No
    ''' </summary>
    Public ReadOnly INIT_KEY_LANGUAGE_FILE As String = "LanguageFile_{0}"

    ''' <summary>
    ''' key : LanguageFont_*　* = language No
    ''' </summary>
    Public ReadOnly INIT_KEY_LANGUAGE_FONT As String = "LanguageFont_{0}"

    ''' <summary>
    ''' key : Columnumber of languages
    ''' </summary>
    Public ReadOnly INIT_KEY_LANGUAGE_COLNUM As String = "ColumnNumberOfLanguages"

    ''' <summary>
    ''' key : Select Language No
    ''' </summary>
    Public ReadOnly INIT_KEY_LANGUAGE_SELECT_NO As String = "SelectLanguageNo"

    ''' <summary>
    ''' key : Set Data File Read Dir
    ''' </summary>
    Public ReadOnly INIT_KEY_DIR_SETDATA_READ As String = "DirSetDataFileRead"

    ''' <summary>
    ''' key : Set Data File Write Dir
    ''' </summary>
    Public ReadOnly INIT_KEY_DIR_SETDATA_WRITE As String = "DirSetDataFileWrite"

    ''' <summary>
    ''' key : Set Data File CSV Write Dir
    ''' </summary>
    Public ReadOnly INIT_KEY_DIR_SETDATA_CSV_WRITE As String = "DirSetDataFileCsvWrite"

    ''' <summary>
    ''' key : Log File Read Dir
    ''' </summary>
    Public ReadOnly INIT_KEY_DIR_LOG_CSV_READ As String = "DirLogCsvFileRead"

    ''' <summary>
    ''' key : Log File Write Dir
    ''' </summary>
    Public ReadOnly INIT_KEY_DIR_LOG_CSV_WRITE As String = "DirLogCsvFileWrite"

    ''' <summary>
    ''' key : Ev File Read Dir
    ''' </summary>
    Public ReadOnly INIT_KEY_DIR_EV_READ As String = "DirEvFileRead"

    ''' <summary>
    ''' key : Ev File Write Dir
    ''' </summary>
    Public ReadOnly INIT_KEY_DIR_EV_WRITE As String = "DirEvFileWrite"

    ''' <summary>
    ''' key : Ev Upload Warning
    ''' </summary>
    Public ReadOnly INIT_KEY_EV_UPLOAD_WARNING As String = "ShowEvTransWarning"

    ''' <summary>
    ''' key : 1 link max Rm300MF
    ''' </summary>
    Public ReadOnly INIT_KEY_RM300MAX_PER_LINK As String = "RM300MFPerLink"

    ''' <summary>
    ''' key : File Upload Tool
    ''' </summary>
    Public ReadOnly INIT_KEY_FILE_UPLOAD_TOOL As String = "FileUploadTool"

    ''' <summary>
    ''' key : Main Unit IP Address
    ''' </summary>
    Public ReadOnly INIT_KEY_MAIN_UNIT_IP As String = "MainUnitIp"

    ''' <summary>
    ''' Tmp Upload Set Data File Dir
    ''' </summary>
    Public m_FolderTmp As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData

    Public ReadOnly Property FolderTmp() As String
        Get
            Return m_FolderTmp
        End Get
    End Property
    ''' <summary>
    ''' Tmp Upload Log File Dir
    ''' </summary>
    Public m_FolderLogTmp As String = m_FolderTmp

    Public ReadOnly Property FolderLogTmp() As String
        Get
            ' Holds the value m_FolderTmp had when module fields were first set up. It depends on
            ' being declared after m_FolderTmp, and later changes to m_FolderTmp do not reach it.
            Return m_FolderLogTmp
        End Get
    End Property
    ''' <summary>
    ''' Tmp Upload Ev File Dir
    ''' </summary>
    Public m_FolderEvTmp As String = m_FolderTmp

    Public ReadOnly Property FolderEvTmp() As String
        Get
            ' Same rule as FolderLogTmp: it copies m_FolderTmp once, when fields are set up, and
            ' does not follow later changes.
            Return m_FolderEvTmp
        End Get
    End Property
    ''' <summary>
    ''' Temp Ev File
    ''' </summary>
    Public TB_EVFILE() As String = {"VMEVMSG1.WAV", "VMEVMSG2.WAV", "VMEVMSG3.WAV", "VMEVMSG4.WAV", _
                               "VMEVMSG5.WAV", "VMEVMSG6.WAV", "VMEVEMG1.WAV", "VMEVEMG2.WAV"}


    Public ReadOnly Property VMEVMSG1() As String
        Get
            ' Each VMEV property reads a fixed position in TB_EVFILE, so reordering or shortening
            ' the array changes what these properties return. The array is public and can be
            ' changed at run time.
            Return TB_EVFILE(0)
        End Get
    End Property

    Public ReadOnly Property VMEVMSG2() As String
        Get
            Return TB_EVFILE(1)
        End Get
    End Property

    Public ReadOnly Property VMEVMSG3() As String
        Get
            Return TB_EVFILE(2)
        End Get
    End Property

    Public ReadOnly Property VMEVMSG4() As String
        Get
            Return TB_EVFILE(3)
        End Get
    End Property

    Public ReadOnly Property VMEVMSG5() As String
        Get
            Return TB_EVFILE(4)
        End Get
    End Property

    Public ReadOnly Property VMEVMSG6() As String
        Get
            Return TB_EVFILE(5)
        End Get
    End Property

    Public ReadOnly Property VMEVEMG1() As String
        Get
            Return TB_EVFILE(6)
        End Get
    End Property

    Public ReadOnly Property VMEVEMG2() As String
        Get
            Return TB_EVFILE(7)
        End Get
    End Property

#End Region

#Region "Definition of SetData "
    '           *       *       *       *       *       *       *      
    '   Define  * SetData    							                *
    '           *       *       *       *       *       *       *    .。
    ''' <summary>
    ''' current set data
    ''' </summary>
    Public Property SetData() As ClassSetData
        Get
            ' Returns Nothing until something assigns it, and TB_EmgPriority reads m_SetData
            ' directly.
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
        End Set
    End Property

    ''' <summary>
    ''' default set data
    ''' </summary>
    Public Property SetDataDefault() As ClassSetData
        Get
            Return m_SetDataDefault
        End Get
        Set(ByVal value As ClassSetData)
            m_SetDataDefault = value
        End Set
    End Property

    ''' <summary>
    ''' display data
    ''' </summary>
    Public Property Display() As ClassDisplayData
        Get
            Return m_Display
        End Get
        Set(ByVal value As ClassDisplayData)
            m_Display = value
        End Set
    End Property

#End Region

#Region "Emergency Priority"

    ''' <summary>
    ''' emergency priority of a sound source
    ''' </summary>
    ''' <param name="idx">sound source index</param>
    Public ReadOnly Property TB_EmgPriority(ByVal idx As Integer) As Integer
        Get
            Dim rmKindFound As Boolean = False
            Dim priority As Integer
            ' Recomputed on every read. Scans all 2 x 4 VaRmKind entries and needs m_SetData and
            ' its Configuration to be set.
            For vaIdx As Integer = 0 To 1
                For rmIdx As Integer = 0 To 3
                    ' Kind 3 or kind 4 in any slot switches the whole lookup to the full
                    ' seven-source table. Both values count the same.
                    If m_SetData.Configuration.VaRmKind(vaIdx, rmIdx) = 3 Then
                        rmKindFound = True
                    End If
                    If m_SetData.Configuration.VaRmKind(vaIdx, rmIdx) = 4 Then
                        rmKindFound = True
                    End If
                Next
            Next
            ' Default for any index not listed below, including negative or out-of-range indices,
            ' which never raise an error.
            priority = 1
            If rmKindFound Then
                ' With kind 3 or 4 present, priority is idx + 1 for idx 0 to 6. For example, idx 4
                ' gives 5.
                Select Case idx
                    Case 0
                        priority = 1
                    Case 1
                        priority = 2
                    Case 2
                        priority = 3
                    Case 3
                        priority = 4
                    Case 4
                        priority = 5
                    Case 5
                        priority = 6
                    Case 6
                        priority = 7
                End Select
            Else
                ' Without kind 3 or 4, sources 1 and 4 are left out and the rest are numbered
                ' closely. 0, 2, 3, 5 and 6 become 1 to 5, and 1 and 4 fall back to 1.
                Select Case idx
                    Case 0
                        priority = 1
                    Case 2
                        priority = 2
                    Case 3
                        priority = 3
                    Case 5
                        priority = 4
                    Case 6
                        priority = 5
                End Select
            End If
            Return priority
        End Get
    End Property

#End Region

#Region " Main Menu "

    '           *       *       *       *       *       *       *      
    '  Define   *                Main _Menu                           *
    '           *       *       *       *       *       *       *    .。

    Public ButtonMainMenu(6) As Button
    ''' <summary>
    ''' pictrueBox List in MainMenu
    ''' </summary>
    Public PictureBoxMainMenu(6) As PictureBox
#End Region

#Region "Dir Init"

    ''' <summary>
    ''' Environment.CurrentDirectory is read once, when module fields are first set up, not each
    ''' time a folder is used. This and the other folder fields start as that working directory
    ''' until something assigns them.
    ''' </summary>
    Public m_DirSetDataFileRead As String = Environment.CurrentDirectory

    ''' <summary>
    ''' SetDataFileWriteDirectory
    ''' </summary>
    Public m_DirSetDataFileWrite As String = Environment.CurrentDirectory
    ''' <summary>
    ''' SetDataFileCsvWriteDirectory
    ''' </summary>
    Public m_DirSetDataFileCsvWrite As String = Environment.CurrentDirectory

    Public m_DirLogCsvFileRead As String = Environment.CurrentDirectory

    ''' <summary>
    ''' LogCsvFileWriteDirectory
    ''' </summary>
    Public m_DirLogCsvFileWrite As String = Environment.CurrentDirectory

    Public m_DirEvFileRead As String = Environment.CurrentDirectory

    ''' <summary>
    ''' EvFileWriteDirectory
    ''' </summary>
    Public m_DirEvFileWrite As String = Environment.CurrentDirectory

#End Region

#Region "Logger"

    ''' <summary>
    ''' application logger
    ''' </summary>
    Public Property Logger() As log4net.ILog
        Get
            Return m_Logger
        End Get
        Set(ByVal value As log4net.ILog)
            m_Logger = value
        End Set
    End Property

#End Region

End Module
