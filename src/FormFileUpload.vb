' Lets the user pick one local file and send it to the device through ClassHttpFtp, and shows the
' device's files in a checked list that can be downloaded or deleted. The single upload slot is
' held in parallel one-element arrays (labels, buttons, path, size). SetControlToTable fills these
' on Load before Init clears them; GetFile and ResetFile change the slot, and UpdateButton then
' rebuilds its display from the label and path. GetListInfo fills the list when the form is first
' shown and again after each successful upload or delete. Every network action builds a new
' ClassHttpFtp from m_SetData and turns its status code into a warning. Closing the form hands
' m_SetData back to FormRmBox when the main menu selection is SYSTEM.
Imports System.IO

Public Class FormFileUpload

#Region "宣言"
  '***********************
  '* 定数                *
  '***********************
  Private m_FileFilter As String = "All File (*.*)|*.*"                                  'ファイルフィルタ("All File (*.*)|*.*")
  ''' <summary>
  ''' Shown only after a delete that returns NORMAL.
  ''' </summary>
  Private Const m_MessageDeleted As String = "The deletion of the file was completed."

  ''' <summary>
  ''' Shown for the LCD-mode status code by all four device actions: list, upload, download and
  ''' delete.
  ''' </summary>
  Private Const m_ErrorMessageLcdMode As String = "VM-3000VA is not prepared about the data sending and receiving."
  Private Const m_ErrorMessageFtpList As String = "The file list cannot be acquired."
  Private Const m_ErrorMessageFtpUpload As String = "It failed in the sending of the file."
  Private Const m_ErrorMessageFtpDownload As String = "It failed in the recieving of the file."
  Private Const m_ErrorMessageFtpDelete As String = "It failed in the deletion of the file."
  Private Const m_QustionMessageDelete As String = "It deletes a file. Do you execute it?"

  '***********************
  '* マージ用宣言
  '***********************
#Region "下位フォームマージ"

  '***********************
  '* 変数                *
  '***********************
  Public m_CurrentDirectory As String = Environment.CurrentDirectory                      'ファイル保存先のカレントディレクトリ
  ''' <summary>
  ''' Folder the open dialog starts in. GetFile overwrites it with the folder of each chosen file,
  ''' so the next browse reopens there.
  ''' </summary>
  Private m_DirFileRead As String = Environment.CurrentDirectory                          '読込みファイルのカレントディレクトリ

  ''' <summary>
  ''' Parallel arrays indexed by slot, one slot each. The control entries stay Nothing until
  ''' SetControlToTable runs. m_FilePath and m_FileSize keep the chosen path and its byte count
  ''' until UpdateButton clears them.
  ''' </summary>
  Private m_FileLabel() As Label = New Label(0) {}                                        '読込みファイル名のLabel()
  Private m_ReferenceButton() As Button = New Button(0) {}                                '参照Button()
  Private m_ResetButton() As Button = New Button(0) {}                                    '解除Button()
  Private m_UploadButton() As Button = New Button(0) {}                                   'Upload()
  Private m_FileSizeLabel() As Label = New Label(0) {}                                    'ファイルサイズLabel()
  Private m_FilePath() As String = New String(0) {}                                       'ファイルパス配列
  Private m_FileSize() As Long = New Long(0) {}                                           'ファイルサイズ配列

  ''' <summary>
  ''' Passed to every ClassHttpFtp this form creates and handed back to FormRmBox on close. It must
  ''' be set through SetData before the form is shown, because Shown fetches the list at once.
  ''' </summary>
  Private m_SetData As ClassSetData                                                       '設定データ


#End Region

#End Region

#Region "プロパティ"
  ''' <summary>設定データ</summary>
  ''' <remarks></remarks>
  Public Property SetData() As ClassSetData
    Get
      Return m_SetData
    End Get
    Set(ByVal value As ClassSetData)
      m_SetData = value
    End Set
  End Property
#End Region

#Region "コンストラクタ"
  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub New()
    InitializeComponent()
  End Sub '<<New>>

#End Region

#Region "デストラクタ"
  ''' <summary>フォームクローズ時処理(デストラクタ)</summary>
  ''' <remarks></remarks>
  Private Sub FormFileUpload_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' Only when the main menu selection is SYSTEM does closing reopen FormRmBox. It is placed
    ' first, gets the same setting data back, and is owned by FormMain.
    If Display.SelectMainMenu = ModuleCommon.enumMAINMENU.SYSTEM Then         'メニューRm Box選択
      SetFormRmBoxLocation()                                                    'Rm Box FormLocation移動
      FormRmBox.SetData = m_SetData
      FormRmBox.Show()
      FormMain.AddOwnedForm(FormRmBox)
    End If
  End Sub

#End Region

#Region "処理開始"
  ''' <summary>処理開始処理</summary>
  ''' <remarks></remarks>
  Private Sub FormFileUpload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    'Table情報へコントロール格納
    SetControlToTable()

    'フォントの設定
    Me.Font = ClsLanguage.Font9
    ListViewList.Font = ClsLanguage.Font10
    ButtonAll.Font = ClsLanguage.Font9
    ButtonClear.Font = ClsLanguage.Font9
    ButtonListUpdate.Font = ClsLanguage.Font9
    ButtonFileDownload.Font = ClsLanguage.Font9
    ButtonFileDelete.Font = ClsLanguage.Font9
    LabelFileUpload.Font = ClsLanguage.Font9Bold
    LabelRegister.Font = ClsLanguage.Font9Bold
    LabelUpload.Font = ClsLanguage.Font9Bold
    LabelFileSize.Font = ClsLanguage.Font9Bold
    LabelFileName1.Font = ClsLanguage.Font9
    ButtonReference1.Font = ClsLanguage.Font9
    ButtonReset1.Font = ClsLanguage.Font9
    ButtonUpload1.Font = ClsLanguage.Font9
    LabelSize1.Font = ClsLanguage.Font9
    ButtonClose.Font = ClsLanguage.Font9Bold

    ' Init must come after SetControlToTable: it loops over the control arrays, whose entries are
    ' Nothing until that call fills them.
    Init()
  End Sub

#End Region

#Region "SetControlToTable(それぞれのコントロールをTableに格納する。)"
  ''' <summary>
  ''' それぞれのコントロールをTableに格納する。
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub SetControlToTable()
    ' Maps slot 0 to the designer controls whose names end in 1. The click handlers find the slot
    ' from that trailing number.
    m_FileLabel(0) = LabelFileName1                                       'ファイル名Label
    m_ReferenceButton(0) = ButtonReference1                               '参照Button
    m_ResetButton(0) = ButtonReset1                                       '解除Button
    m_UploadButton(0) = ButtonUpload1
    m_FileSizeLabel(0) = LabelSize1                                       'ファイルサイズLabel
  End Sub
#End Region

#Region "初期処理"
  ''' <summary>初期処理</summary>
  ''' <remarks></remarks>
  Private Sub Init()
    'FilelistNameのLabel初期化
    Dim i As Integer = 0
    ' Starts every slot with empty labels and hidden Reset/Upload buttons, because nothing has
    ' been picked yet.
    For i = LBound(m_FileLabel) To UBound(m_FileLabel)
      m_FileLabel(i).Text = ""
    Next
    'FilelistSizeのLabel初期化
    For i = LBound(m_FileSizeLabel) To UBound(m_FileSizeLabel)
      m_FileSizeLabel(i).Text = ""
    Next
    'RbReset非表示
    For i = LBound(m_ResetButton) To UBound(m_ResetButton)
      m_ResetButton(i).Visible = False
    Next
    'UploadReset非表示
    For i = LBound(m_UploadButton) To UBound(m_UploadButton)
      m_UploadButton(i).Visible = False
    Next
  End Sub
#End Region

#Region "参照ボタンクリック処理"
  ''' <summary>参照ボタンクリック処理</summary>
  ''' <remarks></remarks>
  Private Sub ButtonReference1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReference1.Click

    Dim btn As Button = DirectCast(sender, Button)
    Dim idx As Integer
    ' GetStringNumber's result is treated as 1-based, so subtracting one gives the 0-based array
    ' slot. For ButtonReference1 this is slot 0.
    idx = GetStringNumber(btn.Name) - 1

    GetFile(idx)
  End Sub

  ''' <summary>ファイル取得</summary>
  ''' <param name="idx"></param>
  ''' <remarks></remarks>
  Private Sub GetFile(ByVal idx As Integer)

    Dim sPath As String = ""
    ' An empty result from the dialog leaves the slot's label and path unchanged.
    sPath = ShowOpenDialog(m_FileFilter, m_DirFileRead)

    If sPath <> "" Then
      ' Remembers the chosen file's folder for the next open dialog.
      m_DirFileRead = ModuleCommon.GetFileDir(sPath)

      'ファイル名の取得
      m_FileLabel(idx).Text = Path.GetFileName(sPath)

      'ファイルパスの格納
      m_FilePath(idx) = sPath
    End If
    ' Runs even when the dialog returned nothing, so the slot display always matches the stored
    ' label and path.
    UpdateButton()
  End Sub

  ''' <summary>
  ''' ボタン更新処理(FilelistのTextBoxとButtonの表示更新)
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub UpdateButton()
    Dim i As Integer

    For i = LBound(m_FilePath) To UBound(m_FilePath)

      ' A slot counts as filled only if its label has text and the stored path still exists on
      ' disk. A file removed after it was picked therefore resets the slot on the next update.
      If (m_FileLabel(i).Text.CompareTo("") <> 0) _
        AndAlso (File.Exists(m_FilePath(i))) Then

        'UploadResetText
        m_UploadButton(i).Text = "PC -> VM-3000"

        'ファイルサイズの取得
        m_FileSize(i) = GetFileSize(m_FilePath(i))
        ' The raw byte count from GetFileSize is kept in m_FileSize, and only its GetKbSize text
        ' is shown.
        m_FileSizeLabel(i).Text = ModuleCommon.GetKbSize(m_FileSize(i))

        'Resetボタンの表示
        m_ResetButton(i).Visible = True

        'Uploadボタンの表示
        m_UploadButton(i).Visible = True

      Else
        ' Any slot that fails the test is cleared completely: path, label, size, and both buttons
        ' hidden.
        m_FilePath(i) = ""
        m_FileLabel(i).Text = ""

        ''ファイルサイズの初期化
        m_FileSize(i) = 0
        m_FileSizeLabel(i).Text = ""

        'Resetボタンの非表示
        m_ResetButton(i).Visible = False

        'Uploadボタンの非表示
        m_UploadButton(i).Visible = False
      End If
    Next
  End Sub

  ''' <summary>
  ''' ファイルサイズ取得
  ''' </summary>
  ''' <param name="fPath">ファイルパス</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function GetFileSize(ByVal fPath As String) As Long
    ' FileInfo.Length gives the file's size in bytes.
    Dim fi As New FileInfo(fPath)
    Dim Size As Long = fi.Length
    Return Size
  End Function
#End Region

#Region "解除ボタンクリック処理"
  ''' <summary>解除ボタンクリック処理</summary>
  ''' <remarks></remarks>
  Private Sub ButtonReset1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReset1.Click

    Dim btn As Button = DirectCast(sender, Button)
    Dim idx As Integer
    idx = GetStringNumber(btn.Name) - 1

    ResetFile(idx)
  End Sub

  ''' <summary>ファイル解除</summary>
  ''' <param name="idx"></param>
  ''' <remarks></remarks>
  Private Sub ResetFile(ByVal idx As Integer)
    ' Clears only the label. UpdateButton then sees the empty label and clears the path, size and
    ' buttons for this slot.
    m_FileLabel(idx).Text = ""
    UpdateButton()
  End Sub

#End Region

#Region "Uploadボタンクリック処理"
  ''' <summary>Uploadボタンクリック処理</summary>
  ''' <remarks></remarks>
  Private Sub ButtonUpload1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpload1.Click

    Dim Btn As Button = DirectCast(sender, Button)
    Dim idx As Integer
    ' The slot is found the same way as in the Reference handler: ButtonUpload1 gives slot 0.
    idx = GetStringNumber(Btn.Name) - 1

    ' Starts at 0, which the Select comments mark as NORMAL. If the slot label is empty, no upload
    ' runs and the list is still refreshed below.
    Dim StatusRet As Integer = 0
    Dim FNames As New Hashtable
    Dim FilePath As String = ""

    Dim No As Integer = 0
    Me.Cursor = Cursors.WaitCursor
    ' The button stays disabled for the whole call, so it cannot be clicked again while the upload
    ' is running.
    Btn.Enabled = False

    'HTTPクラス
    Dim HttpFtp As New ClassHttpFtp(m_SetData)

    'Fileのアップロード
    If m_FileLabel(idx).Text.CompareTo("") <> 0 Then
      No = 1

      'アップロード情報の取得
      FNames.Clear()
      FilePath = m_FilePath(idx)

      ' ClassHttpFtp takes files as a Hashtable keyed by 1-based number strings. This single file
      ' goes under key "1".
      FNames.Add(No.ToString, FilePath)

      StatusRet = HttpFtp.UploadFile(FNames, Me)
      ' Codes 1 to 4 end the upload with no message. Only the LCD-mode code and the listed
      ' file-transfer codes show a warning.
      Select Case StatusRet
        Case ClassHttpFtp.eStatusRet.NORMAL                 '0=正常終了
        Case ClassHttpFtp.eStatusRet.ERR_OTHER              '1=何らかのエラーが発生(次の選択ボックスへいくありえない)
        Case ClassHttpFtp.eStatusRet.ERR_NO_SET             '2=設定無しによる中断
        Case ClassHttpFtp.eStatusRet.ERR_HTTP_METHOD        '3=HTTPのメソッドで失敗した
        Case ClassHttpFtp.eStatusRet.ERR_HTTPS_METHOD       '4=HTTPSのメソッドで失敗した
        Case ClassHttpFtp.eStatusRet.ERR_VM3000LCD_MODE     '5=VM-3000のLCDモードでない
          ShowWarning(m_ErrorMessageLcdMode, Me)
        Case ClassHttpFtp.eStatusRet.ERR_FTP_GET_FILELIST, _
             ClassHttpFtp.eStatusRet.ERR_FTP_UPLOAD_FILE, _
             ClassHttpFtp.eStatusRet.ERR_FTP_DOWNLOAD_FILE, _
             ClassHttpFtp.eStatusRet.ERR_FTP_DELETE_FILE, _
             ClassHttpFtp.eStatusRet.ERR_FILE_DELETE_LCD, _
             ClassHttpFtp.eStatusRet.ERR_CREATE_SDHC_FOLDER, _
             ClassHttpFtp.eStatusRet.ERR_FILE_UPLOAD_VOICE, _
             ClassHttpFtp.eStatusRet.ERR_XML_PARSE_ERR_INI, _
             ClassHttpFtp.eStatusRet.ERR_AIR_MAX_OVER       '11～19=FTP関連の失敗
          ShowWarning(m_ErrorMessageFtpUpload, Me)
      End Select

    End If

    ' Re-enabled whatever the result, so a failed upload can be retried.
    Btn.Enabled = True

    'List更新
    If StatusRet = ClassHttpFtp.eStatusRet.NORMAL Then
      ' The device list is fetched again only after a NORMAL result, so it shows the newly sent
      ' file.
      GetListInfo()
    End If

    Me.Cursor = Cursors.Default

  End Sub

#End Region

#Region "閉じるボタンクリック処理"

  ''' <summary>閉じるボタンクリック(Close)処理</summary>
  ''' <remarks></remarks>
  Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click

    Close()

  End Sub

#End Region

#Region "ファイル名表示"

  ''' <summary>
  ''' 読込パス本体表示
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub LabelFileName1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelFileName1.MouseEnter
    Dim lbl As Label = DirectCast(sender, Label)
    Dim idx As Integer
    idx = GetStringNumber(lbl.Name) - 1      'FilelistNameのIndexを求める
    'ファイル全体のパス名表示
    ToolTip1.SetToolTip(lbl, m_FilePath(idx))
  End Sub

#End Region

  Private Sub FormFileUpload_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    ' Repainting before the list request lets the form appear fully drawn before a possibly slow
    ' network call. The second repaint then shows the filled list.
    Me.Refresh()
    GetListInfo()
    Me.Refresh()
  End Sub

  ''' <summary>
  ''' データリスト取得&表示
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub GetListInfo()
    'リストの取得
    Dim StatusRet As Integer = 0
    Dim resFNames As New Hashtable
    Dim resFSizes As New Hashtable
    Dim HttpFtp As New ClassHttpFtp(m_SetData)
    ' FtpList fills two Hashtables that share the same 1-based string keys, one holding names and
    ' one holding sizes.
    StatusRet = HttpFtp.FtpList(resFNames, resFSizes)

    '戻り値に合わせた処理
    Select Case StatusRet
      Case ClassHttpFtp.eStatusRet.NORMAL                 '0=正常終了
        ' Only a NORMAL result touches the ListView. On any failure the previous rows are left as
        ' they were.
        DispFileInfo(resFNames, resFSizes)
      Case ClassHttpFtp.eStatusRet.ERR_OTHER              '1=何らかのエラーが発生(次の選択ボックスへいくありえない)
      Case ClassHttpFtp.eStatusRet.ERR_NO_SET             '2=設定無しによる中断
      Case ClassHttpFtp.eStatusRet.ERR_HTTP_METHOD        '3=HTTPのメソッドで失敗した
      Case ClassHttpFtp.eStatusRet.ERR_HTTPS_METHOD       '4=HTTPSのメソッドで失敗した
      Case ClassHttpFtp.eStatusRet.ERR_VM3000LCD_MODE     '5=VM-3000のLCDモードでない
        ShowWarning(m_ErrorMessageLcdMode, Me)
      Case ClassHttpFtp.eStatusRet.ERR_FTP_GET_FILELIST, _
           ClassHttpFtp.eStatusRet.ERR_FTP_UPLOAD_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FTP_DOWNLOAD_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FTP_DELETE_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FILE_DELETE_LCD, _
           ClassHttpFtp.eStatusRet.ERR_CREATE_SDHC_FOLDER, _
           ClassHttpFtp.eStatusRet.ERR_FILE_UPLOAD_VOICE, _
           ClassHttpFtp.eStatusRet.ERR_XML_PARSE_ERR_INI, _
           ClassHttpFtp.eStatusRet.ERR_AIR_MAX_OVER  'Fileリスト取得失敗時
        ShowWarning(m_ErrorMessageFtpList, Me)
    End Select
  End Sub

  ''' <summary>
  ''' リスト表示処理
  ''' </summary>
  ''' <param name="resFNames">リスト用ファイル名</param>
  ''' <param name="resFSizes">リスト用ファイルサイズ</param>
  ''' <remarks></remarks>
  Private Sub DispFileInfo(ByRef resFNames As Hashtable, ByRef resFSizes As Hashtable)
    Dim loop_cnt As Integer = 0     'ループ変数
    ' Cleared first so a refresh replaces the rows instead of adding to them.
    ListViewList.Items.Clear()      'Listクリア
    Dim item As ListViewItem

    'データ設定
    For loop_cnt = 1 To resFNames.Count
      item = New ListViewItem
      ' Keys are read as "1" up to the Count of resFNames. With two files this reads "1" and "2",
      ' and each size is looked up under the same key as its name.
      item.Text = resFNames(loop_cnt.ToString())         'ファイル名
      item.SubItems.Add(resFSizes(loop_cnt.ToString()))      'ファイルサイズ
      ListViewList.Items.Add(item)
    Next

  End Sub

  Private Sub ButtonListUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonListUpdate.Click
    GetListInfo()
  End Sub

  Private Sub ButtonAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAll.Click
    Dim Cnt As Integer = 0
    ' Checks every row so the Download and Delete buttons act on the whole list.
    Cnt = ListViewList.Items.Count
    Dim i As Integer = 0
    For i = 0 To Cnt - 1
      ListViewList.Items(i).Checked = True
    Next
  End Sub

  Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
    Dim Cnt As Integer = 0
    ' Unchecks every row, which makes Download and Delete return at once.
    Cnt = ListViewList.Items.Count
    Dim i As Integer = 0
    For i = 0 To Cnt - 1
      ListViewList.Items(i).Checked = False
    Next
  End Sub

  ''' <summary>
  ''' Listで選択されたファイル情報を取得する処理
  ''' </summary>
  ''' <param name="fNames">取得されるファイル((Key:No)(Value:fName)</param>
  ''' <remarks></remarks>
  Private Sub GetCheckedFile(ByRef fNames As Hashtable)
    ' Renumbers the checked rows from 1, whatever their position in the list. Example: with rows 0
    ' and 2 checked out of three, fNames becomes {"1": name of row 0, "2": name of row 2}. This is
    ' the same key format that upload uses.
    Dim i As Integer
    Dim j As Integer = 0
    Dim NoKey As Integer = 0
    Dim FName As String = ""
    i = 0
    'クリア
    fNames.Clear()

    '未選択ならReturn
    If ListViewList.CheckedItems.Count = 0 Then
      Exit Sub
    End If

    For i = 0 To ListViewList.CheckedItems.Count - 1
      j = ListViewList.CheckedItems(i).Index         'チェックされているIndexを取得
      '通し番号割り当て
      NoKey = i + 1
      'ファイル名取得
      FName = ListViewList.Items(j).Text
      'Hash登録
      fNames.Add(NoKey.ToString, FName)
    Next

  End Sub

  Private Sub ButtonFileDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFileDownload.Click
    ' Steps run in order: require at least one checked row, check the network, ask for a target
    ' folder, then gather the names and download. A cancelled folder dialog stops the flow before
    ' anything is sent.
    Dim btn As Button = DirectCast(sender, Button)
    Dim Dir As String
    Dim fNames As New Hashtable
    Dim OK As Boolean = False

    '0なら処理しない
    If ListViewList.CheckedItems.Count = 0 Then
      Exit Sub
    End If

    'Network確認
    If IsNetworkAvailable(Me) = False Then
      Exit Sub
    End If

    'フォルダ選択
    Dir = GetFileFolder(OK)
    '選択できたら
    If OK = True Then
      'ダウンロード取得
      GetCheckedFile(fNames)
      Me.Cursor = Cursors.WaitCursor
      btn.Enabled = False
      'ファイルダウンロード処理
      DownloadFile(fNames, Dir)
      ' The list is not fetched again after a download, because downloading leaves the device's
      ' files unchanged.
      Me.Refresh()
      btn.Enabled = True
      Me.Cursor = Cursors.Default
    End If
  End Sub

  ''' <summary>
  ''' ファイルダウンロード
  ''' </summary>
  ''' <param name="fNames">選択されたID(Index)リスト</param>
  ''' <param name="fld">選択されたフォルダ</param>
  ''' <remarks></remarks>
  Private Sub DownloadFile(ByVal fNames As Hashtable, ByVal fld As String)
    Dim StatusRet As Integer = 0

    Dim HttpFtp As New ClassHttpFtp(m_SetData)

    '詳細側のファイルダウンロード処理
    StatusRet = HttpFtp.DownloadFile(fNames, fld, Me)
    '戻り値に合わせた処理
    Select Case StatusRet
      ' The status is turned into messages here and is not returned. A successful download shows
      ' no message.
      Case ClassHttpFtp.eStatusRet.NORMAL                 '0=正常終了
      Case ClassHttpFtp.eStatusRet.ERR_OTHER              '1=何らかのエラーが発生(次の選択ボックスへいくありえない)
      Case ClassHttpFtp.eStatusRet.ERR_NO_SET             '2=設定無しによる中断
      Case ClassHttpFtp.eStatusRet.ERR_HTTP_METHOD        '3=HTTPのメソッドで失敗した
      Case ClassHttpFtp.eStatusRet.ERR_HTTPS_METHOD       '4=HTTPSのメソッドで失敗した
      Case ClassHttpFtp.eStatusRet.ERR_VM3000LCD_MODE     '5=VM-3000のLCDモードでない
        ShowWarning(m_ErrorMessageLcdMode, Me)
      Case ClassHttpFtp.eStatusRet.ERR_FTP_GET_FILELIST, _
           ClassHttpFtp.eStatusRet.ERR_FTP_UPLOAD_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FTP_DOWNLOAD_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FTP_DELETE_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FILE_DELETE_LCD, _
           ClassHttpFtp.eStatusRet.ERR_CREATE_SDHC_FOLDER, _
           ClassHttpFtp.eStatusRet.ERR_FILE_UPLOAD_VOICE, _
           ClassHttpFtp.eStatusRet.ERR_XML_PARSE_ERR_INI, _
           ClassHttpFtp.eStatusRet.ERR_AIR_MAX_OVER
        ShowWarning(m_ErrorMessageFtpDownload, Me)
    End Select

  End Sub

  ''' <summary>
  ''' フォルダ選択ダイアログ
  ''' </summary>
  ''' <param name="ok">処理成功可否</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function GetFileFolder(ByRef ok As Boolean) As String
    Dim FolderDlg As FolderBrowserDialog
    Dim fld As String = ""

    ' ok reports whether the user confirmed, because the return value alone cannot show a cancel.
    ok = False
    FolderDlg = New System.Windows.Forms.FolderBrowserDialog
    FolderDlg.Description = ClsLanguage.FolderDescription
    FolderDlg.RootFolder = Environment.SpecialFolder.Desktop
    ' The dialog opens on the last folder chosen for downloads, kept in m_CurrentDirectory.
    fld = m_CurrentDirectory
    FolderDlg.SelectedPath = fld
    FolderDlg.ShowNewFolderButton = True
    If FolderDlg.ShowDialog(Me) = DialogResult.OK Then
      m_CurrentDirectory = FolderDlg.SelectedPath
      ok = True
    End If
    ' On cancel the previous folder is returned unchanged, with ok left False.
    Return m_CurrentDirectory
  End Function

  ''' <summary>
  ''' Delete処理
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub ButtonFileDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFileDelete.Click

    ' Order of checks: at least one checked row, a Yes answer to the confirmation, then the
    ' network check. Only after all three are the names gathered and sent.
    Dim Btn As Button = DirectCast(sender, Button)
    Dim fNames As New Hashtable
    Dim rc As Integer = 0

    '0なら処理しない
    If ListViewList.CheckedItems.Count = 0 Then
      Exit Sub
    End If

    If ShowQuestion(m_QustionMessageDelete, Me) <> DialogResult.Yes Then
      Exit Sub
    End If

    'network確認
    If IsNetworkAvailable(Me) = False Then
      Exit Sub
    End If

    'ファイルのチェックボックスがオンならDelete
    GetCheckedFile(fNames)

    Me.Cursor = Cursors.WaitCursor
    Btn.Enabled = False

    'ファイルの削除処理
    rc = DeleteFile(fNames)

    Me.Refresh()
    Btn.Enabled = True
    Me.Cursor = Cursors.Default

    ' The list is fetched again only when the delete returned NORMAL, so the removed files
    ' disappear from view.
    If rc = ClassHttpFtp.eStatusRet.NORMAL Then
      GetListInfo()
    End If

  End Sub

  ''' <summary>
  ''' ファイル削除処理
  ''' </summary>
  ''' <param name="fNames">ファイル列挙(Hash)</param>
  ''' <remarks></remarks>
  Private Function DeleteFile(ByVal fNames As Hashtable) As Integer

    Dim StatusRet As Integer = 0

    Dim HttpFtp As New ClassHttpFtp(m_SetData)

    '詳細側のファイル削除
    StatusRet = HttpFtp.DeleteFile(fNames)
    '戻り値に合わせた処理
    Select Case StatusRet
      Case ClassHttpFtp.eStatusRet.NORMAL                 '0=正常終了
        ' Only a successful delete shows a confirming message. The other paths either show a
        ' warning or stay silent.
        ShowInformation(m_MessageDeleted, Me)
      Case ClassHttpFtp.eStatusRet.ERR_OTHER              '1=何らかのエラーが発生(次の選択ボックスへいくありえない)
      Case ClassHttpFtp.eStatusRet.ERR_NO_SET             '2=設定無しによる中断
      Case ClassHttpFtp.eStatusRet.ERR_HTTP_METHOD        '3=HTTPのメソッドで失敗した
      Case ClassHttpFtp.eStatusRet.ERR_HTTPS_METHOD       '4=HTTPSのメソッドで失敗した
      Case ClassHttpFtp.eStatusRet.ERR_VM3000LCD_MODE     '5=VM-3000のLCDモードでない
        ShowWarning(m_ErrorMessageLcdMode, Me)
      Case ClassHttpFtp.eStatusRet.ERR_FTP_GET_FILELIST, _
           ClassHttpFtp.eStatusRet.ERR_FTP_UPLOAD_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FTP_DOWNLOAD_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FTP_DELETE_FILE, _
           ClassHttpFtp.eStatusRet.ERR_FILE_DELETE_LCD, _
           ClassHttpFtp.eStatusRet.ERR_CREATE_SDHC_FOLDER, _
           ClassHttpFtp.eStatusRet.ERR_FILE_UPLOAD_VOICE, _
           ClassHttpFtp.eStatusRet.ERR_XML_PARSE_ERR_INI, _
           ClassHttpFtp.eStatusRet.ERR_AIR_MAX_OVER
        ShowWarning(m_ErrorMessageFtpDelete, Me)
    End Select

    ' The status is returned so the click handler can decide whether to fetch the list again.
    Return StatusRet

  End Function


End Class
