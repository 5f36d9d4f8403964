Imports System.IO

Public Class FormMain

    ' Path of the set data file last opened or saved; Save writes there.
    Private m_SetDataFilePath As String = ""

#Region "Start-up"
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitApplication()

        ' enumMAINMENU order
        Dim buttons() As Button = {ButtonSystem, ButtonZone, ButtonOperation, ButtonPriority, ButtonSeverance, ButtonLog, ButtonErrorList}
        Dim pictures() As PictureBox = {PictureBoxSystem, PictureBoxZone, PictureBoxOperation, PictureBoxPriority, PictureBoxSeverance, PictureBoxLog, PictureBoxErrorList}
        For i As Integer = 0 To enumMAINMENU.MAX - 1
            ButtonMainMenu(i) = buttons(i)
            PictureBoxMainMenu(i) = pictures(i)
            AddHandler buttons(i).Click, AddressOf ButtonMainMenu_Click
        Next

        mUserControlSystem1 = New UserControlSystem
        mUserControlNaming1 = New UserControlNaming
        mUserControlMatrix1 = New UserControlMatrix
        mUserControlZoneTool1 = New UserControlZoneTool
        mUserControlErrorListTool1 = New UserControlErrorListTool
        mUserControlOperation1 = New UserControlOperation
        mUserControlPriority1 = New UserControlPriority
        mUserControlLogMenu1 = New UserControlLogMenu
        mUserControlSurv1 = New UserControlSurv
        mUserControlZoneTool1.Left = mUserControlMatrix1.Right
        mUserControlErrorListTool1.Left = mUserControlMatrix1.Right
        ' Added while visible so that each control loads (its Load fills its tables) before use.
        PanelContent.Controls.AddRange(New Control() {mUserControlSystem1, mUserControlNaming1, mUserControlMatrix1, _
            mUserControlZoneTool1, mUserControlErrorListTool1, mUserControlOperation1, mUserControlPriority1, _
            mUserControlLogMenu1, mUserControlSurv1})
        SetUserControlSetData()
        SetUserControlNonVisible()

        FileUploadToolStripMenuItem.Visible = (FileUploadTool <> "")
        SetLanguage()
        mUserControlSystem1.SetLanguage()
        mUserControlNaming1.SetLanguage()
        mUserControlLogMenu1.SetLanguage()
        mUserControlSystem1.InitSystem()
        ShowSystem()
        UpdateErrorListButton()
    End Sub

    ''' <summary>
    ''' Hands the current set data to every screen (after it was replaced by New, Open or download).
    ''' </summary>
    Private Sub SetUserControlSetData()
        mUserControlSystem1.SetData = SetData
        mUserControlNaming1.SetData = SetData
        mUserControlMatrix1.SetData = SetData
        mUserControlZoneTool1.SetData = SetData
        mUserControlErrorListTool1.SetData = SetData
        mUserControlOperation1.SetData = SetData
        mUserControlPriority1.SetData = SetData
        mUserControlLogMenu1.SetData = SetData
        mUserControlSurv1.SetData = SetData
    End Sub

    ''' <summary>
    ''' Shows the System screen with the RM box beside it.
    ''' </summary>
    Private Sub ShowSystem()
        JumpToSelectDisplay(enumSETDATA.SYSTEM, 0, 0, 0, 0)
        mUserControlSystem1.SetVisibleRm(True)
        mUserControlSystem1.SetVisibleRm()
        SetFormRmBoxLocation()
        FormRmBox.SetData = SetData
        FormRmBox.Show()
        Me.AddOwnedForm(FormRmBox)
    End Sub

    ''' <summary>
    ''' After the set data changed as a whole: screens get the data and the System screen shows it.
    ''' </summary>
    Private Sub RefreshScreens()
        SetUserControlSetData()
        mUserControlSystem1.InitSystem()
        ShowSystem()
        UpdateErrorListButton()
    End Sub

    Public Sub ButtonMainMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case Array.IndexOf(ButtonMainMenu, sender)
            Case enumMAINMENU.SYSTEM
                ShowSystem()
            Case enumMAINMENU.ZONE
                JumpToSelectDisplay(enumSETDATA.ZONE_ZONE, 0, 0, 0, 0)
            Case enumMAINMENU.OPERATION
                JumpToSelectDisplay(enumSETDATA.OPERATION_GN_TERMINAL, 0, 0, 0, 0)
            Case enumMAINMENU.PRIORITY
                JumpToSelectDisplay(enumSETDATA.PRIORITY_GEN, 0, 0, 0, 0)
            Case enumMAINMENU.SEVERANCE
                JumpToSelectDisplay(enumSETDATA.SEVERANCE, 0, 0, 0, 0)
            Case enumMAINMENU.LOG
                JumpToSelectDisplay(enumSETDATA.LOG, 0, 0, 0, 0)
            Case enumMAINMENU.ERROR_LIST
                JumpToSelectDisplay(enumSETDATA.ERROR_LIST, 0, 0, 0, 0)
        End Select
    End Sub

    Public Sub SetLanguage()
        Me.Text = ClsLanguage.FormMain
        FileToolStripMenuItem.Text = ClsLanguage.FileToolStripMenuItem
        NewToolStripMenuItem.Text = ClsLanguage.NewToolStripMenuItem
        OpenToolStripMenuItem.Text = ClsLanguage.OpenToolStripMenuItem
        SaveToolStripMenuItem.Text = ClsLanguage.SaveToolStripMenuItem
        SaveAsToolStripMenuItem.Text = ClsLanguage.SaveAsToolStripMenuItem
        DataOutputToolStripMenuItem.Text = ClsLanguage.DataOutputToolStripMenuItem
        PrintSetDataMenuItem.Text = ClsLanguage.PrintSetDataMenuItem
        CsvSetDataMenuItem.Text = ClsLanguage.CsvSetDataMenuItem
        RMLabelToolStripMenuItem.Text = ClsLanguage.RMLabelToolStripMenuItem
        ExitToolStripMenuItem.Text = ClsLanguage.ExitToolStripMenuItem
        LanguageToolStripMenuItem.Text = ClsLanguage.LanguageToolStripMenuItem
        OpenToolStripMenuItem1.Text = ClsLanguage.OpenToolStripMenuItem1
        CommunicationToolStripMenuItem.Text = ClsLanguage.CommunicationToolStripMenuItem
        DownloadToolStripMenuItem.Text = ClsLanguage.DownloadToolStripMenuItem
        UploadToolStripMenuItem.Text = ClsLanguage.UploadToolStripMenuItem
        NetworkToolStripMenuItem.Text = ClsLanguage.NetworkToolStripMenuItem
        UtilityToolStripMenuItem.Text = ClsLanguage.UtilityToolStripMenuItem
        EVToolStripMenuItem.Text = ClsLanguage.EVToolStripMenuItem
        FileUploadToolStripMenuItem.Text = FormFileUpload.Text
        HelpToolStripMenuItem.Text = ClsLanguage.HelpToolStripMenuItem
        VersionToolStripMenuItem.Text = ClsLanguage.VersionToolStripMenuItem
        ButtonSystem.Text = ClsLanguage.ButtonSystem
        ButtonZone.Text = ClsLanguage.ButtonZone
        ButtonOperation.Text = ClsLanguage.ButtonOperation
        ButtonPriority.Text = ClsLanguage.ButtonPriority
        ButtonSeverance.Text = ClsLanguage.ButtonSurv
        ButtonLog.Text = ClsLanguage.ButtonLog
        ButtonErrorList.Text = ClsLanguage.ButtonErrorList
        Me.Font = ClsLanguage.Font9
        MenuStrip1.Font = ClsLanguage.Font9
        For Each btn As Button In ButtonMainMenu
            btn.Font = ClsLanguage.Font9Bold
        Next
    End Sub
#End Region

#Region "Set data"
    ''' <summary>
    ''' Replaces setData by the program's built-in defaults; language and network stay.
    ''' </summary>
    Public Sub SetDefaultSetData(ByRef setData As ClassSetData)
        Dim oldData As ClassSetData = setData
        setData = New ClassSetData
        If oldData IsNot Nothing Then
            setData.SelectLanguageIdx = oldData.SelectLanguageIdx
            setData.Network = oldData.Network
        End If
        For i As Integer = 0 To GEN_INPUT_IDX_MAX
            setData.General(i).No = i + 1
            For e As Integer = 0 To VE_NUMBER_MAX - 1
                setData.General.Ve(e)(i).No = i + 1
                setData.Emergency.Ve(e)(i).No = i + 1
            Next
        Next
        For i As Integer = 0 To EMG_INPUT_IDX_MAX
            setData.Emergency(i).No = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Default texts of the set data that come from the language.
    ''' </summary>
    Public Sub InitSetDataWithMessageData()
        If SetData.Configuration.VaName = "" Then
            SetData.Configuration.VaName = ClsLanguage.LabelVa
        End If
        For n As Integer = 0 To VE_IDX_MAX
            If SetData.Configuration.Ve(n).EName = "" Then
                SetData.Configuration.Ve(n).EName = ClsLanguage.LabelVe & "(" & (n + 1) & ")"
            End If
        Next
        For g As Integer = 0 To SURV_GROUP_IDX_MAX
            For n As Integer = 0 To SURV_ITEM_IDX_MAX
                SetData.SurvGroup(g)(n).Item = TB_SurvItemInfo(n, 0)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads a set data file the way File > Open does, with the reader's warnings and the
    ''' error-list repair.
    ''' </summary>
    Private Function ReadSetDataFile(ByVal fName As String) As Boolean
        Dim ret As Integer = ReadSetDataFileTextAfterFileInit(fName, System.Text.Encoding.GetEncoding(EncodeName))
        If ret = enumSetDataText.ERR AndAlso Not File.Exists(fName) Then
            ShowWarning(ClsLanguage.ErrorMessageFileRead, Me)
        ElseIf ret <> enumSetDataText.OK Then
            ShowWarning(ClsLanguage.ErrorMessageSetFileBroken, Me)
        End If
        If ret <> enumSetDataText.OK Then
            ' Only part of a file was read: Save goes through Save As, as after New.
            m_SetDataFilePath = ""
        End If
        If isErrorListInfo() Then
            SaveErrorSummaryInfo()
            ResetErrorInfo()
            ShowInformation(ClsLanguage.MessageSetDataReadRepair, Me)
        End If
        WriteSetDataFileTextTemp()
        RefreshScreens()
        Return ret = enumSetDataText.OK
    End Function

    Private Function WriteSetDataFile(ByVal fName As String) As Boolean
        Try
            WriteSetDataFileText(fName, System.Text.Encoding.GetEncoding(EncodeName))
        Catch ex As Exception
            Logger.Error(ex.ToString())
            ShowWarning(ClsLanguage.ErrorMessageSetFileSave, Me)
            Return False
        End Try
        m_SetDataFilePath = fName
        WriteSetDataFileTextTemp()
        ShowInformation(ClsLanguage.MessageSetDataFileSaveCompleted, Me)
        Return True
    End Function

    ''' <summary>
    ''' True when the set data differs from the last read, saved or initialized state.
    ''' </summary>
    Private Function IsSetDataChanged() As Boolean
        Dim tmpFile As String = Path.Combine(m_FolderTmp, SETDATAFILE_TMP)
        WriteSetDataFileText(tmpFile, System.Text.Encoding.GetEncoding(EncodeName))
        Return Not FileCompareSetDataText(tmpFile, Path.Combine(m_FolderTmp, SETDATAFILE_NOEDIT))
    End Function

    ''' <summary>
    ''' Asks to save unsaved changes; False when the user cancels.
    ''' </summary>
    Private Function ConfirmSetDataSave() As Boolean
        If Not IsSetDataChanged() Then Return True
        Select Case ShowYesNoCancel(ClsLanguage.MessageSetDataFileSaveQuestion, Me)
            Case DialogResult.Yes
                Return SaveSetData(m_SetDataFilePath)
            Case DialogResult.No
                Return True
        End Select
        Return False
    End Function

    Private Function SaveSetData(ByVal fName As String) As Boolean
        If fName = "" Then
            If ShowSaveDialog(ClsLanguage.FileFilterSetData, m_DirSetDataFileWrite, SETDATAFILE_VMD, Me, fName) <> DialogResult.OK Then
                Return False
            End If
            m_DirSetDataFileWrite = Path.GetDirectoryName(fName)
        End If
        Return WriteSetDataFile(fName)
    End Function

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        If ShowQuestion(ClsLanguage.MessageSetDataFileInitialQuestion, Me) <> DialogResult.Yes Then Return
        InitSetData()
        m_SetDataFilePath = ""
        RefreshScreens()
        ShowInformation(ClsLanguage.MessageSetDataFileInitialCompleted, Me)
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If Not ConfirmSetDataSave() Then Return
        Dim fName As String = ShowOpenDialog(ClsLanguage.FileFilterSetData, m_DirSetDataFileRead)
        If fName = "" Then Return
        m_DirSetDataFileRead = Path.GetDirectoryName(fName)
        If ReadSetDataFile(fName) Then
            m_SetDataFilePath = fName
            ShowInformation(ClsLanguage.MessageSetDataFileReadCompleted, Me)
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveSetData(m_SetDataFilePath)
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveSetData("")
    End Sub

    Private Sub CsvSetDataMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CsvSetDataMenuItem.Click
        Dim fName As String = ""
        If ShowSaveDialog(ClsLanguage.FileFilterSetDataCSV, m_DirSetDataFileCsvWrite, SETDATAFILE_CSV_OUTPUT, Me, fName) <> DialogResult.OK Then Return
        m_DirSetDataFileCsvWrite = Path.GetDirectoryName(fName)
        If New ClassSetDataCsvOutput(SetData).SetDataCsvOutput(fName) = 0 Then
            ShowInformation(ClsLanguage.MessageSetDataFileCsvOutputCompleted, Me)
        Else
            ShowWarning(ClsLanguage.ErrorMessageCSVCreate, Me)
        End If
    End Sub

    Private Sub RMLabelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RMLabelToolStripMenuItem.Click
        If Not isInstalledPrinter() Then
            ShowWarning(ClsLanguage.MessageInstalledPrinterNone, Me)
            Return
        End If
        Dim print As New ClassRmLabelPrint(SetData)
    End Sub

    Private Sub PrintSetDataMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetDataMenuItem.Click
        If Not isInstalledPrinter() Then
            ShowWarning(ClsLanguage.MessageInstalledPrinterNone, Me)
            Return
        End If
        Dim print As New ClassSetDataPrint(SetData)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not ConfirmSetDataSave() Then
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "Language, communication, utility, help"
    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        Dim f As New FormLanguage
        f.SetData = SetData
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    Private Sub DownloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadToolStripMenuItem.Click
        Select Case New ClassHttpFtp(SetData).DownloadSetData()
            Case 0
                If ReadSetDataFile(Path.Combine(m_FolderTmp, SETDATAFILE_DOWNLOAD)) Then
                    ShowInformation(ClsLanguage.MessageSetDataFileReadCompleted, Me)
                End If
            Case 1, 2
                ' cancelled, or the network warning was shown already
            Case 5
                ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
            Case Else
                ShowWarning(ClsLanguage.ErrorMessageSeDataDownload, Me)
        End Select
    End Sub

    Private Sub UploadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadToolStripMenuItem.Click
        Select Case ErrorListAutoRepair()
            Case 1
                Return
            Case 2
                SaveErrorSummaryInfo()
                ResetErrorInfo()
                RefreshScreens()
        End Select
        Select Case New ClassHttpFtp(SetData).UploadSetData()
            Case 0, 1, 2
            Case 5
                ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
            Case Else
                ShowWarning(ClsLanguage.ErrorMessageSeDataUpload, Me)
        End Select
    End Sub

    Private Sub NetworkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetworkToolStripMenuItem.Click
        Dim f As New FormNetwork
        f.SetData = SetData
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    Private Sub EVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EVToolStripMenuItem.Click
        FormEv.SetData = SetData
        FormEv.ShowDialog(Me)
    End Sub

    Private Sub FileUploadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileUploadToolStripMenuItem.Click
        FormFileUpload.SetData = SetData
        FormFileUpload.ShowDialog(Me)
    End Sub

    Private Sub VersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionToolStripMenuItem.Click
        Dim f As New FormAbout
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    Public Function ShowOkCancel(ByVal msg As String) As DialogResult
        Dim rs As DialogResult
        Dim myFormOkCancel = New FormOkCancel()
        myFormOkCancel.QuestionMessage = msg
        rs = myFormOkCancel.ShowDialog()
        myFormOkCancel.Dispose()
        Return rs
    End Function
#End Region

End Class
