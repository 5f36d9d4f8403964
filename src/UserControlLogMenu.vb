' Drives a log menu: it fetches two fixed log files into a temporary folder, reads one into the
' grid, lets the user load or save a CSV copy, and switches between the two fetched logs.
' Display.LogContent is the shared state that selects what is shown: 0 and 1 are the two fetched
' files, 2 is a CSV chosen by the user, and 3 is the default view with nothing loaded. After each
' successful read, the matrix row selection is reset, LogDispChange is set to 2 and the grid is
' rebuilt. SetControlWithDispSelect then aligns the label and the Save button with the mode.
' Whether a fetched log is available is judged only by whether its file exists in m_FolderLogTmp.
Imports System
Imports System.IO
Imports System.Resources
Imports System.Collections
Imports log4net
Imports log4net.Config


Public Class UserControlLogMenu
    Enum enumSearchResult
        MATCH
        NO_MATCH
        SEARCH_ERROR
        NOT_SPECIFIED
    End Enum

#Region "<< メンバー変数 >>"
	''' <summary>
	''' Path of the last CSV opened through ButtonRead, kept so that a failed switch in
	''' ButtonDispChange_Click can restore the label to that file name.
	''' </summary>
	Private m_LogCsvFile As String = ""					' ログCSVファイル
	Private m_SearchStartIdx As Integer = 0
	Private m_SearchIdx As Integer = 0
	Private toolTipMsg As New ToolTip
	Private m_Error As Integer = 0
	Private m_SearchVal1 As String = ""
	Private m_SearchVal2 As String = ""
	''' <summary>
	''' Filled by SetLanguage and shared by the open and save dialogs.
	''' </summary>
	Private m_FileFilterLog As String = ""
#End Region

#Region "<< プロパティ >>"

    Private m_SetData As ClassSetData
    ''' <summary>
    ''' Connection settings passed to ClassHttpFtp on every download, so they are assigned before
    ''' the download button is used.
    ''' </summary>
    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
        End Set
    End Property
#End Region

#Region "<< Methods >>"
    Public Sub New()
        'このデザイナは、Windows フォーム デザイナで必要です。
        InitializeComponent()


    End Sub
#End Region
	''' <summary>
	''' 'ログダウンロードボタンが押された時の処理
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントパラメータ</param>
	''' <remarks></remarks>
	Private Sub ButtonLogDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLogDownload.Click
        ' The button comes from sender, so this handler disables and restores whichever button
        ' raised it.
        Dim clickedButton As Button = CType(sender, Button)

        Cursor = Cursors.WaitCursor		' =砂時計マウスにする

		' The button stays disabled for the whole synchronous download and read, which blocks a
		' second click until the Enabled reset near the end.
		clickedButton.BackColor = BUTTON_BACK_COLOR			' ↑↑↑↑↑ボタンの色を変更
		clickedButton.Enabled = False					' 操作不能

		Dim result As Integer
		Dim httpFtp As ClassHttpFtp
		Dim tableDirectory As Hashtable
		Dim selPath1 As String
		Dim selPath2 As String
		Dim retVal As Integer = 0

		tableDirectory = New Hashtable()

		result = 0

		' 選択されたログファイルのパス
		selPath1 = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KOP.M3L"
		selPath2 = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KFA_N.M3L"
		Logger.Debug("")
		'
		' VM3に接続してログをダウンロードする
		'
		httpFtp = New ClassHttpFtp(m_SetData)
        ' Keys are the strings "1" and "2" and the values are the file names to fetch; the table
        ' is cleared first so only these two entries are sent.
        result = 1
        tableDirectory.Clear()
        tableDirectory.Add(result.ToString, "VM3KOP.M3L")
        result += 1
        tableDirectory.Add(result.ToString, "VM3KFA_N.M3L")
        '
        ' VM3に接続してログをダウンロードする
        '
        retVal = httpFtp.DownloadLog(tableDirectory)
        ' Only 0 goes on to read a file; 5 shows the LCD-mode warning, 11 to 19 show the
        ' download-error warning, and other codes close without a message.
        Select Case retVal
            Case 0
                ' VM3KOP.M3L is preferred; VM3KFA_N.M3L is read only when the first is not on
                ' disk, and if neither exists the default view (mode 3) is shown with Disp Change
                ' hidden.
                If isSelectLogFile(0) Then
                    retVal = ReadLogFile(selPath1)
                    Select Case retVal
                        Case 0
                            ' -1 clears the selected row before the grid is rebuilt from the newly
                            ' read data.
                            mUserControlMatrix1.LogSelectRowIdx = -1
                            LogDispChange = 2
                            CreateDataGridView()
                            ButtonDispChange.Visible = True
                            Display.LogContent = 0
                            SetControlWithDispSelect(Display.LogContent, "")
                        Case 1
                            ShowWarning(ClsLanguage.ErrorMessageFileRead, Me)
                        Case 2

                        Case 3

                        Case 4

                        Case 5

                        Case 6
                            ShowWarning(ClsLanguage.ErrorMessageLogFileBroken, Me)
                    End Select
                ElseIf isSelectLogFile(1) Then
                    retVal = ReadLogFile(selPath2)
                    Select Case retVal
                        Case 0
                            mUserControlMatrix1.LogSelectRowIdx = -1
                            LogDispChange = 2
                            CreateDataGridView()
                            ButtonDispChange.Visible = True
                            Display.LogContent = 1
                            SetControlWithDispSelect(Display.LogContent, "")
                        Case 1
                            ShowWarning(ClsLanguage.ErrorMessageFileRead, Me)
                        Case 2

                        Case 3

                        Case 4

                        Case 5

                        Case 6
                            ShowWarning(ClsLanguage.ErrorMessageLogFileBroken, Me)
                    End Select
                Else
					' デフォルト画面も表示していいとのことです
					ButtonDispChange.Visible = False
					Display.LogContent = 3
					SetControlWithDispSelect(Display.LogContent, "")
				End If
			Case 1

            Case 2

            Case 3

            Case 4

            Case 5
                ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
            Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                ShowWarning(ClsLanguage.ErrorMessageLogDownload, Me)
        End Select

		' Reached after every DownloadLog result code, so the button and cursor are restored even
		' when a warning was shown.
		clickedButton.Enabled = True						' ↓↓↓↓↓ボタン操作を元に戻す
		Cursor = Cursors.Default

	End Sub

	''' <summary>
	''' ログファイルリードボタンが押された時の処理
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントパラメータ</param>
	''' <remarks></remarks>
	Private Sub ButtonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRead.Click
		Dim filePath As String

		Logger.Debug("")
		' An empty path from the dialog leaves the current display and stored folders untouched.
		filePath = ShowOpenDialog(m_FileFilterLog, m_DirLogCsvFileRead)
        If filePath <> "" Then
            m_LogCsvFile = filePath
            ' The folder is remembered so the next open dialog starts there.
            m_DirLogCsvFileRead = GetFileDir(filePath)
            ' On success the view becomes mode 2 with the label set to the CSV file name; Disp
            ' Change visibility is not altered here.
            Select Case LogCsvInput(filePath)
                Case 0
                    mUserControlMatrix1.LogSelectRowIdx = -1
                    LogDispChange = 2
                    CreateDataGridView()
                    Display.LogContent = 2
                    SetControlWithDispSelect(Display.LogContent, filePath)
                Case 1
                    ShowWarning(ClsLanguage.ErrorMessageFileRead, Me)
            End Select
        End If

	End Sub

	''' <summary>
	''' ログファイルセーブボタンが押された時の処理
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントパラメータ</param>
	''' <remarks></remarks>
	Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
		Dim retVal As Integer
		Dim filePath As String
		Dim defaultName As String
        Dim retDlg As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.OK

		Logger.Debug("")
		retVal = 0
		filePath = ""
		defaultName = ""

		' The suggested save name follows the shown content: the fixed CSV names for modes 0 and
		' 1, and the label text (the opened CSV's file name) for mode 2; mode 3 leaves it empty.
		Select Case Display.LogContent
			Case 0
                defaultName = "VM3KOP.csv"
			Case 1
                defaultName = "VM3KFA_N.csv"
            Case 2
                defaultName = LabelDispContent.Text
            Case Else
        End Select

        retDlg = ShowSaveDialog(m_FileFilterLog, m_DirLogCsvFileWrite, defaultName, FormMain, filePath)

        ' Both an OK result and a non-empty path are required before anything is written.
        If (retDlg = Windows.Forms.DialogResult.OK AndAlso filePath <> "") Then
            m_DirLogCsvFileWrite = GetFileDir(filePath)
            retVal = LogCsvOutput(filePath)
            Select Case retVal
                Case 0
                    ShowWarning(ClsLanguage.MessageLogSaveCompleted, Me)
                Case 1
                    ShowWarning(ClsLanguage.ErrorMessageFileWrite, Me)
            End Select
        End If
	End Sub

	''' <summary>
	''' 言語設定取得関数
	''' </summary>
	''' <remarks></remarks>
	Public Sub SetLanguage()
		Dim hash As Hashtable = HashMsg

		LabelLog.Text = ClsLanguage.LabelLogSet
		ButtonLogDownload.Text = ClsLanguage.ButtonLogDownload
		ButtonRead.Text = ClsLanguage.ButtonRead
		ButtonSave.Text = ClsLanguage.ButtonSave
		ButtonDispChange.Text = ClsLanguage.ButtonDispChange
		' Only modes 0 and 1 take their label from TB_LogContent, so only they are re-labelled; a
		' mode 2 label holds a file name, and in mode 3 the label is hidden.
		If (Display.LogContent = 0) OrElse (Display.LogContent = 1) Then
			LabelDispContent.Text = CStr(TB_LogContent(Display.LogContent))
		End If

		m_FileFilterLog = ClsLanguage.FileFilterLogCSV

		Me.Font = ClsLanguage.Font9
		LabelLog.Font = ClsLanguage.Font9Bold
		ButtonLogDownload.Font = ClsLanguage.Font9Bold
		ButtonRead.Font = ClsLanguage.Font9Bold
		ButtonSave.Font = ClsLanguage.Font9Bold
		ButtonDispChange.Font = ClsLanguage.Font9Bold
		LabelDispContent.Font = ClsLanguage.Font9
	End Sub

	''' <summary>
	''' Disp Changeが押された時の処理
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントパラメータ</param>
	''' <remarks></remarks>
	Private Sub ButtonDispChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDispChange.Click
        ' idx captures the mode before ChangeLogAllErr alters it. For example, showing 0 with
        ' VM3KFA_N.M3L present, the mode becomes 1; if the read then returns 6, the warning is
        ' shown and the label and Display.LogContent go back to 0.
        Dim result As Boolean = False
		Dim retVal As Integer = 0
		Dim idx As Integer = Display.LogContent
		Dim LogContentOld As String = LabelDispContent.Text

        result = ChangeLogAllErr()
        If (result = True) Then
            retVal = ReadSelectLogFileAndDisplay(Display.LogContent)
            ' ReadSelectLogFileAndDisplay returns 0 when the target file is missing, so only a
            ' failed read of an existing file causes the rollback.
            If (retVal <> 0) Then
                Select Case idx
                    Case 2
                        SetControlWithDispSelect(idx, m_LogCsvFile)
                    Case Else
                        SetControlWithDispSelect(idx, "")
                        mUserControlMatrix1.LogDispSelectIdx = idx
                End Select
                Display.LogContent = idx
            End If
        End If
	End Sub
	''' <summary>
	''' Picks the other log: 0 and 1 swap with each other, and 2 or 3 try 0 first and then 1. When
	''' the target file is absent it returns False and leaves the mode, label and matrix index
	''' unchanged.
	''' </summary>
	Private Function ChangeLogAllErr() As Boolean
		Dim result As Boolean = True					' 結果格納用

		Select Case Display.LogContent
			Case 0
                If (isSelectLogFile(1) = True) Then
                    Display.LogContent = 1
                Else
					result = False
				End If
			Case 1
                If (isSelectLogFile(0) = True) Then
                    Display.LogContent = 0
                Else
					result = False
				End If
			Case 3
                If (isSelectLogFile(0) = True) Then
                    Display.LogContent = 0
                ElseIf (isSelectLogFile(1) = True) Then
                    Display.LogContent = 1
                Else
					result = False
				End If
			Case 2
                If (isSelectLogFile(0) = True) Then
                    Display.LogContent = 0
                ElseIf (isSelectLogFile(1) = True) Then
                    Display.LogContent = 1
                Else
					result = False
				End If
		End Select

		If (result = True) Then
			SetControlWithDispSelect(Display.LogContent, "")
			' The matrix is told the new index only after a successful switch, keeping it in step
			' with the label.
			mUserControlMatrix1.LogDispSelectIdx = Display.LogContent
		End If

		Return result
	End Function

	''' <summary>
	''' log ファイル確認関数
	''' </summary>
	''' <param name="fileKind">確認ファイル種類</param>
	''' <returns>True:選択済 False:未選択</returns>
	''' <remarks></remarks>
    Public Function isSelectLogFile(ByVal fileKind As Integer) As Boolean
        ' Only kinds 0 and 1 map to a path; any other kind keeps the path empty, so the result is
        ' False without touching the disk.
        Dim result As Boolean = False
        Dim filePath As String = ""

        Select Case fileKind
            Case 0
                filePath = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KOP.M3L"
            Case 1
                filePath = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KFA_N.M3L"
        End Select

        If (filePath <> "") AndAlso (File.Exists(filePath) = True) Then
            result = True
        Else
            result = False
        End If

        Return result
    End Function

	''' <summary>
	''' 選択されたログ表示機能
	''' </summary>
	''' <param name="fileKind">ファイル種別</param>
	''' <returns>0:成功</returns>
	''' <remarks></remarks>
	Private Function ReadSelectLogFileAndDisplay(ByVal fileKind As Integer) As Integer
		' The grid is rebuilt only when the read returns 0; a read code of 1 or 6 shows its
		' warning, and the code is passed back to the caller.
		Dim retVal As Integer = 0
		Dim filePath As String
		Dim errMessage As String = ""
        Dim result As Boolean = False

		filePath = ""

		Select Case fileKind
			Case 0
				filePath = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KOP.M3L"
			Case 1
				filePath = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KFA_N.M3L"
		End Select

        result = isSelectLogFile(fileKind)
        If (result = True) Then
            retVal = ReadLogFile(filePath)
			Select Case retVal
				Case 0

                    mUserControlMatrix1.LogSelectRowIdx = -1
                    LogDispChange = 2
					CreateDataGridView()
				Case 1
					ShowWarning(ClsLanguage.ErrorMessageFileRead, Me)
				Case 6
					ShowWarning(ClsLanguage.ErrorMessageLogFileBroken, Me)
			End Select
		End If

		Return retVal
	End Function

	''' <summary>
	''' 選択Log読み込み(初期)
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function ReadSelectLogFile(ByVal chg As Boolean) As Boolean
		' With chg True the log is switched first, as in ChangeLogAllErr; with chg False the file
		' for the current Display.LogContent is read as is.
		Dim result As Boolean = False					' 結果格納用
		Dim filePath As String							' ファイルパス
		Dim retVal As Integer = 0						' 関数戻り値格納用

		filePath = ""

        If (chg = True) Then
            result = ChangeLogAllErr()
        Else
            result = True
        End If

        If (result = True) Then
            Select Case Display.LogContent
                Case 0
                    filePath = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KOP.M3L"
                Case 1
                    filePath = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KFA_N.M3L"
            End Select
			retVal = ReadLogFile(filePath)
			Select Case retVal
				Case 0
					ButtonDispChange.Visible = True
				Case 1
					ShowWarning(ClsLanguage.ErrorMessageFileRead, Me)
					' Read codes 1 and 6 make the result False, after their warning, so the caller
					' can tell the log was not loaded.
					result = False
				Case 2

				Case 3

				Case 4

				Case 5

				Case 6
					ShowWarning(ClsLanguage.ErrorMessageLogFileBroken, Me)
					result = False
			End Select
		Else
            ' When no switch is possible, Disp Change is hidden and the controls show the default
            ' view, but Display.LogContent itself is left as it was.
            ButtonDispChange.Visible = False
            SetControlWithDispSelect(3, "")
        End If
		Return result
	End Function

	''' <summary>
	''' Reads the given kind without changing Display.LogContent or rebuilding the grid; if that
	''' file is absent, the controls fall back to the default view.
	''' </summary>
	Public Sub ReadLogFileFromKind(ByVal fileKind As Integer)
		Dim result As Boolean = False					' 結果格納用
		Dim filePath As String							' ファイルパス
		Dim retVal As Integer = 0						' 関数戻り値格納用

		filePath = ""

		result = isSelectLogFile(fileKind)
        If (result = True) Then
            Select Case fileKind
                Case 0
                    filePath = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KOP.M3L"
                Case 1
                    filePath = m_FolderLogTmp + Path.DirectorySeparatorChar + "VM3KFA_N.M3L"
            End Select
            retVal = ReadLogFile(filePath)
            Select Case retVal
                Case 0
                    ButtonDispChange.Visible = True
                Case 1
                    ShowWarning(ClsLanguage.ErrorMessageFileRead, Me)
                Case 2

                Case 3

                Case 4

                Case 5

                Case 6
                    ShowWarning(ClsLanguage.ErrorMessageLogFileBroken, Me)
                Case Else
            End Select
        Else
            SetControlWithDispSelect(3, "")
        End If
	End Sub

	''' <summary>
	''' Runs the conversion of the log files and ignores its Boolean result.
	''' </summary>
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		Dim wResult As Boolean = False
		wResult = ConvertLogBinFileFromCsv()
	End Sub

	''' <summary>
	''' 選択状況により、コントロール表示内容変更
	''' </summary>
	''' <param name="mode">表示モード</param>
	''' <param name="filePath">ファイルパス</param>
	''' <remarks></remarks>
	Private Sub SetControlWithDispSelect(ByVal mode As Integer, ByVal filePath As String)
		' Mode 2 shows only the file name, for example D:\work\run1.csv becomes run1.csv; every
		' other mode takes its text from TB_LogContent by index.
		Select Case mode
			Case 2
				LabelDispContent.Text = Path.GetFileName(filePath)
			Case Else
				LabelDispContent.Text = CStr(TB_LogContent(mode))
		End Select

        ' Mode 3 hides the label and the Save button, since no log is loaded then.
        If mode = 3 Then
            LabelDispContent.Visible = False
        Else
            LabelDispContent.Visible = True
        End If

		Select Case mode
			Case 3
                ButtonSave.Visible = False
			Case Else
				ButtonSave.Visible = True
		End Select
	End Sub

	''' <summary>
	''' ログ表示変更のテキストチェンジ時の処理
	''' </summary>
	''' <param name="sender">イベントソース</param>
	''' <param name="e">イベントパラメータ</param>
	''' <remarks></remarks>
	Private Sub LabelDispContent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelDispContent.TextChanged
		' ラベルのテキストに応じてTooltipのテキストを変更する
		Dim dispLabel As Label = CType(sender, Label)
		' The tooltip mirrors the label text, so the full name is still shown on hover after any
		' change of mode or language.
		ToolTip1.SetToolTip(dispLabel, dispLabel.Text)
	End Sub

End Class
