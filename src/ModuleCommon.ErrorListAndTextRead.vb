' Handles the main-screen views (Surve, log, error list), the file dialogs, a check of the setting
' data for disabled function items, and reading a sectioned text settings file into a Hashtable.
' Each Disp routine hides every user control, sets Display.SelectMainMenu, updates the menu, shows
' the controls again and then prepares and shows the view it owns. SaveErrorContentsInfo walks the
' shared m_SetData section by section and either fills ErrorSummaryInfo.ErrorSummaryArray or only
' reports whether an error exists, which in turn drives the error-list menu image.
' SaveSetDataFileText builds keys from block and item names, and the GetHash helpers read typed
' values back out of that table using numeric result codes.
Imports System.Text
Imports System.IO
Imports log4net

Partial Public Module ModuleCommon

    'テキスト区切り文字

    'データアクセス

    '操作対象

    'パソコンリソースの共通データの格納場所

    'システムの文字表示できる位置サイズ---disp
    '選択言語---disp
    Public Property ClsLanguage As ClassLanguage

    'ログの表示変更状態---disp 内部
    Public Property LogDispChange As Integer

    'エラーサマーリ情報 外部へ共有する
    Public Property ErrorSummaryInfo As ClassErrorSummaryInfo

    'エラーサマリの表示変更状態---disp 内部
    Public Property ErrorSummaryDispChange As Integer

    ''' <summary>
    ''' Surve表示
    ''' </summary>
    ''' <param name="dataIdx"></param>
    ''' <remarks></remarks>
    Private Sub DispSeverance(ByVal dataIdx As Integer)
        'UserControlNo(0:Matrix 1:Surve 2:Log 3:ErrorList 4:Test 5:Connect 6:CodeArrangement 7:SettingCheck 8:SoftKey)

        'すべてのUserControlを非表示
        SetUserControlNonVisible()

        'メインメニュー設定
        Display.SelectMainMenu = 4  'Serveナンバー

        ' The order is fixed in every Disp routine: hide all controls, set the main menu
        ' selection, update the menu, show the controls, then prepare the view. The value passed
        ' here (9) is separate from the SelectMainMenu value (4) set just above.
        Call UpdateSelectMenu(9)
        'UserControlを表示
        SetUserControlVisible()

        ' The grid is initialised before the control is made visible, so the view appears already
        ' set up.
        mUserControlSurv1.InitSurvGrid()
        mUserControlSurv1.Visible = True

        ' The main menu button is highlighted only after the view is ready, and it takes focus.
        SelectButtonMainMenu(FormMain.ButtonSeverance)
        FormMain.ButtonSeverance.Focus()
    End Sub

    ''' <summary>
    ''' ログメニュー
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DispLog()
        Dim ret As Boolean = False
        'すべてのUserControlを非表示
        SetUserControlNonVisible()

        'メインメニュー設定
        Display.SelectMainMenu = 5  'メインメニュー選択をログへ
        Call UpdateSelectMenu(11)

        'UserControlを表示
        SetUserControlVisible()

        ' LogContent 3 reads with True and 0 or 1 read with False. Any other value reads nothing
        ' and goes straight to the grid.
        If Display.LogContent = 3 Then
            'エラーログ一覧のみ選択の場合
            ret = mUserControlLogMenu1.ReadSelectLogFile(True)
        ElseIf Display.LogContent = 0 _
            OrElse Display.LogContent = 1 Then
            'システムログかオペレータログのみ選択の場合
            ret = mUserControlLogMenu1.ReadSelectLogFile(False)
        Else
            ret = True
        End If

        ' The log change flag is set before CreateDataGridView runs, so it is already in place
        ' when the grid is rebuilt.
        LogDispChange = 1
        CreateDataGridView()

        ' The log view has no control of its own and is shown through the Matrix control.
        mUserControlMatrix1.Visible = True

        SelectButtonMainMenu(FormMain.ButtonLog)
        FormMain.ButtonLog.Focus()
    End Sub


    ''' <summary>
    ''' エラーリスト一覧
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DispErrorList()
        'すべてのUserControlを非表示
        SetUserControlNonVisible()

        'メインメニュー設定
        Display.SelectMainMenu = 6

        Call UpdateSelectMenu(12)

        'UserControlを表示
        SetUserControlVisible()

        ' The error-summary change flag is set before the grid is rebuilt, in the same way DispLog
        ' sets its log flag.
        ErrorSummaryDispChange = 1

        ' Unlike DispLog, the Matrix grid reference is dropped before CreateDataGridView, so the
        ' error list is not drawn onto the grid left by an earlier view.
        mUserControlMatrix1.DataGridView1 = Nothing
        CreateDataGridView()

        ' The tool is initialised before it is shown, and the Matrix grid is shown beside it.
        mUserControlErrorListTool1.InitErrorListTool()
        mUserControlMatrix1.Visible = True
        mUserControlErrorListTool1.Visible = True

        SelectButtonMainMenu(FormMain.ButtonErrorList)
        FormMain.ButtonErrorList.Focus()
    End Sub

    ''' <summary>
    ''' 保存ファイルダイアログ表示をする
    ''' </summary>
    ''' <param name="filter">フィルタ</param>
    ''' <param name="fileDir">初期フォルダ</param>
    ''' <param name="fileName">初期ファイル名</param>
    ''' <returns>保存ファイルパス</returns>
    ''' <remarks></remarks>
    Public Function ShowSaveDialog(ByVal filter As String, ByVal fileDir As String, ByVal fileName As String, _
                                   ByVal owner As IWin32Window, ByRef filePath As String) As DialogResult
        ' The result is OK only when the user picked a file and it either does not exist yet or
        ' the overwrite question was answered Yes. In every other case the result is Cancel.
        Dim dialog As New SaveFileDialog
        Dim msgTxt As String = ""
        Dim result As DialogResult = DialogResult.OK

        ' filePath is cleared first, so a cancelled dialog leaves it empty. If the user picks an
        ' existing file and then declines to overwrite, filePath still holds that path even though
        ' the result is Cancel, so callers must test the result rather than the path.
        filePath = ""
        With dialog
            .Title = ClsLanguage.MessageSaveFileDialogTitle
            .FileName = fileName
            .InitialDirectory = fileDir
            .Filter = filter
            .RestoreDirectory = True
            ' The built-in overwrite warning is switched off because the code asks its own
            ' question below, using the language text and the given owner.
            .OverwritePrompt = False    '存在するファイル名を指定した場合の警告メッセージ処理はしない
            ' The dialog itself is always parented to FormMain. The owner argument is used only
            ' for the overwrite question.
            If .ShowDialog(FormMain) = DialogResult.OK Then
                filePath = .FileName
                If System.IO.File.Exists(.FileName) Then
                    'メッセージ表示
                    msgTxt = String.Format(ClsLanguage.QustionMessageFileOverWrite, .FileName)

                    ' Only Yes is mapped to OK. No, or closing the question box, gives Cancel.
                    result = ShowQuestion(msgTxt, owner)
                    If result = DialogResult.Yes Then
                        'ファイルを上書き保存する
                        result = DialogResult.OK
                    Else
                        result = DialogResult.Cancel
                    End If
                End If
            Else
                'ダイアログがキャンセルされたとき
                result = DialogResult.Cancel
            End If
        End With

        ' The dialog is disposed after its values have been read, on both the OK path and the
        ' cancel path.
        dialog.Dispose()
        dialog = Nothing

        Return result
    End Function

    ''' <summary>
    ''' 開くファイルダイアログ表示をする
    ''' </summary>
    ''' <param name="filter">フィルタ</param>
    ''' <param name="fileDir">初期フォルダ</param>
    ''' <returns>読込みファイルパス</returns>
    ''' <remarks></remarks>
    Public Function ShowOpenDialog(ByVal filter As String, ByVal fileDir As String) As String
        ' An empty string is returned when the dialog is cancelled. The chosen path is not checked
        ' for existence.
        Dim dialog As New OpenFileDialog
        Dim filePath As String = ""

        With dialog
            .Title = ClsLanguage.MessageOpenFileDialogTitle
            .InitialDirectory = fileDir
            .Filter = filter
            .RestoreDirectory = True

            If .ShowDialog(FormMain) = DialogResult.OK Then
                filePath = .FileName
            End If
        End With

        dialog.Dispose()
        dialog = Nothing

        Return filePath
    End Function

    ''' <summary>
    ''' システム名、機器名、ユニット名の重複チェック(システム内で重複不可）エラー処理
    ''' </summary>
    ''' <param name="name">入力されたシステム名,機器名,ユニット名</param>
    ''' <remarks></remarks>
    Public Sub CheckName(ByVal name As String)
        ' Only state 2 from CheckInputName throws. Every other state returns normally, so callers
        ' handle the error by catching the Exception and using its language-specific message.
        Dim nameState As Integer = 0

        nameState = CheckInputName(name)

        If nameState = 2 Then
            'システム名登録済みエラー
            Throw New Exception(ClsLanguage.ErrorMessageInputOutOfRange)
        End If
    End Sub

    ''' <summary>
    ''' 入力されたmmをパソコンの単位で返す
    ''' </summary>
    ''' <param name="mm">メートルの単位(mm)</param>
    ''' <returns>パソコンの単位</returns>
    ''' <remarks></remarks>
    Public Function mmConvUnit(ByVal mm As Double) As Integer
        ' The value is multiplied by 10 and rounded by CInt, which rounds halves to even. For
        ' example, 12.34 mm gives 123.4, which becomes 123, and 0.25 mm gives 2.5, which becomes
        ' 2. A result outside the Integer range raises OverflowException.
        mmConvUnit = CInt(mm * 10)
    End Function

    ''' <summary>
    ''' 標準の設定の時、RMの名称を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitRmNameForRmSwL()
        Dim nBankIdx As Integer
        Dim nSwIdx As Integer
        Dim nSwNumIdx As Integer

        ' There is one empty name per switch position 0 to 3, and it is indexed by the switch
        ' number in both loops below.
        Dim emptyName() As String = New String(3) {}
        emptyName(0) = ""
        emptyName(1) = ""
        emptyName(2) = ""
        emptyName(3) = ""

        ' Clears switches 0 to 3 in banks 0 to 3 of VaRm. The arrays must be at least that large.
        For nBankIdx = 0 To 3
            For nSwNumIdx = 0 To 3
                m_SetData.Configuration.VaRm(nBankIdx).LSw(nSwNumIdx).Name = emptyName(nSwNumIdx)
            Next nSwNumIdx
        Next nBankIdx

        ' nSwIdx runs from 1 to 9 and is shifted down by one, so Ve(0) to Ve(8) are cleared, each
        ' with two Rm banks of four LSw names. That is 72 names, on top of the 16 cleared above.
        ' Ve must therefore hold at least 9 entries.
        For nSwIdx = 1 To 9
            For nBankIdx = 0 To 1
                For nSwNumIdx = 0 To 3
                    m_SetData.Configuration.Ve(nSwIdx - 1).Rm(nBankIdx).LSw(nSwNumIdx).Name = emptyName(nSwNumIdx)
                Next nSwNumIdx
            Next nBankIdx
        Next nSwIdx
    End Sub

    ''' <summary>
    ''' エラー発生時のエラーサマリ情報を保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveErrorSummaryInfo()
        ' The list is emptied before it is rebuilt. Without this, entries would pile up and the
        ' numbering, which restarts at 1 on every run, would repeat.
        ErrorSummaryInfo.ErrorSummaryArray.Clear()

        SaveErrorContentsInfo(True)
    End Sub

    ''' <summary>
    ''' With bSave True, an entry is added to ErrorSummaryInfo.ErrorSummaryArray for every disabled
    ''' item found, and the function returns True if any was added. With bSave False, nothing is
    ''' added and True is returned at the first error. Sections are checked in this order: general
    ''' (8), general per Ve (CmnVeNumber × 8), emergency (6), emergency per Ve (CmnVeNumber × 6),
    ''' RM320 units per VaMf, and RM200M switches plus RM210 units per VaRm. In both modes an index
    ''' that maps to no function item is reset to 0 in m_SetData.
    ''' </summary>
    Public Function SaveErrorContentsInfo(ByVal bSave As Boolean) As Boolean
        Dim tmpList As ArrayList

        Dim funcCtrl As ClassCtrlInputItems
        Dim funcCtrl320 As ClassCtrlInputItems

        Dim err_cnt As Integer
        Dim vaNo, idx, num, n As Integer
        Dim vc As Integer

        Dim isDisEnableCont1 As Boolean
        Dim isDisEnableCont2 As Boolean

        Dim funcItem As ClassCtrlInputItems.FuncItem

        Dim type As Integer

        isDisEnableCont1 = False
        isDisEnableCont2 = False

        ' err_cnt numbers the entries from 1 upward across all sections. It serves as the first
        ' argument of each ClassErrorDataInfo and is the final test for the return value.
        err_cnt = 0
        tmpList = ErrorSummaryInfo.ErrorSummaryArray

        funcCtrl = New ClassCtrlInputItems
        funcCtrl320 = New ClassCtrlInputItems

        '汎用VA
        funcCtrl.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.GeneralVA, 0)

        ' These are the eight general entries. Their ClassErrorDataInfo rows are passed 3 as the
        ' third argument and 0 as the fourth.
        For idx = 0 To 7
            ' Both disable checks use the sound source index as stored, before any reset to 0
            ' further down.
            isDisEnableCont1 = funcCtrl.IsDisableItemCont1(m_SetData.General(idx).SoundSourceNameIdx, m_SetData.General(idx).ZoneNameIdx, idx)
            isDisEnableCont2 = funcCtrl.IsDisableItemCont2(m_SetData.General(idx).SoundSourceNameIdx, m_SetData.General(idx).OutputTerminalNameIdx)

            funcItem = funcCtrl.GetFuncItem(m_SetData.General(idx).SoundSourceNameIdx)
            ' When the stored index no longer yields an item, it is written back as 0 in m_SetData
            ' and the item for index 0 is used instead. This happens even in check mode.
            If funcItem Is Nothing Then
                '無効になったとき初期値にする（１項目しか選択できないやつ）
                m_SetData.General(idx).SoundSourceNameIdx = 0
                funcItem = funcCtrl.GetFuncItem(m_SetData.General(idx).SoundSourceNameIdx)
            End If

            ' When Cont1 is disabled, Zone and ZoneStop give error type 0, Surve and SurveEx give
            ' type 2, and any other Cont1 kind leaves type at -1, so no error is recorded.
            If isDisEnableCont1 = True Then
                type = -1
                Select Case funcItem.Cont1
                    Case ClassCtrlInputItems.Contents1Type.Zone, _
                         ClassCtrlInputItems.Contents1Type.ZoneStop
                        type = 0

                    Case ClassCtrlInputItems.Contents1Type.Surve, _
                         ClassCtrlInputItems.Contents1Type.SurveEx
                        type = 2
                End Select

                If type <> -1 Then
                    err_cnt = err_cnt + 1
                    If bSave = True Then
                        ' The arguments are the counter, the type, 3, the Ve number (0 here),
                        ' three zeros, the entry index, and the zone index that was found
                        ' disabled.
                        tmpList.Add(New ClassErrorDataInfo(err_cnt, type, 3, 0, 0, 0, 0, idx, m_SetData.General(idx).ZoneNameIdx, 0))
                    Else
                        Return True
                    End If
                End If
            End If

            If isDisEnableCont2 = True Then
                ' A disabled Cont2 is counted only when the function's Cont2 is CtrlOut or
                ' EmgCtrlOut. It is recorded as type 1 together with the output terminal index.
                If funcItem.Cont2 = ClassCtrlInputItems.Contents2Type.CtrlOut Or funcItem.Cont2 = ClassCtrlInputItems.Contents2Type.EmgCtrlOut Then
                    err_cnt = err_cnt + 1
                    If bSave = True Then
                        tmpList.Add(New ClassErrorDataInfo(err_cnt, 1, 3, 0, 0, 0, 0, idx, m_SetData.General(idx).OutputTerminalNameIdx, 0))
                    Else
                        Return True
                    End If
                End If
            End If
        Next

        '汎用UNIT VA
        funcCtrl.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.GeneralE, 0)

        ' With CmnVeNumber at 0 this section is skipped entirely.
        For vc = 0 To m_SetData.Configuration.CmnVeNumber - 1
            For idx = 0 To 7
                isDisEnableCont1 = funcCtrl.IsDisableItemCont1(m_SetData.General.Ve(vc)(idx).SoundSourceNameIdx, m_SetData.General.Ve(vc)(idx).ZoneNameIdx, idx)
                isDisEnableCont2 = funcCtrl.IsDisableItemCont2(m_SetData.General.Ve(vc)(idx).SoundSourceNameIdx, m_SetData.General.Ve(vc)(idx).OutputTerminalNameIdx)

                funcItem = funcCtrl.GetFuncItem(m_SetData.General.Ve(vc)(idx).SoundSourceNameIdx)
                If funcItem Is Nothing Then
                    '無効になったとき初期値にする（１項目しか選択できないやつ）
                    m_SetData.General.Ve(vc)(idx).SoundSourceNameIdx = 0
                    funcItem = funcCtrl.GetFuncItem(m_SetData.General.Ve(vc)(idx).SoundSourceNameIdx)
                End If

                If isDisEnableCont1 = True Then
                    type = -1
                    Select Case funcItem.Cont1
                        Case ClassCtrlInputItems.Contents1Type.Zone, _
                             ClassCtrlInputItems.Contents1Type.ZoneStop
                            type = 0

                        Case ClassCtrlInputItems.Contents1Type.Surve, _
                             ClassCtrlInputItems.Contents1Type.SurveEx
                            type = 2
                    End Select

                    If type <> -1 Then
                        err_cnt = err_cnt + 1
                        If bSave = True Then
                            ' vc + 1 gives a 1-based unit number, so Ve(2) is reported as 3. The
                            ' base section above passes 0 in this position.
                            tmpList.Add(New ClassErrorDataInfo(err_cnt, type, 3, 0 + (vc + 1), 0, 0, 0, idx, m_SetData.General.Ve(vc)(idx).ZoneNameIdx, 0))
                        Else
                            Return True
                        End If
                    End If
                End If

                If isDisEnableCont2 = True Then
                    If funcItem.Cont2 = ClassCtrlInputItems.Contents2Type.CtrlOut Or funcItem.Cont2 = ClassCtrlInputItems.Contents2Type.EmgCtrlOut Then
                        err_cnt = err_cnt + 1
                        If bSave = True Then
                            tmpList.Add(New ClassErrorDataInfo(err_cnt, 1, 3, 0 + (vc + 1), 0, 0, 0, idx, m_SetData.General.Ve(vc)(idx).OutputTerminalNameIdx, 0))
                        Else
                            Return True
                        End If
                    End If
                End If
            Next
        Next

        '非常VA
        funcCtrl.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.EmergencyVA, 0)

        ' The six emergency entries use the same checks as the general ones, but pass 5 as the
        ' third argument instead of 3.
        For idx = 0 To 5
            isDisEnableCont1 = funcCtrl.IsDisableItemCont1(m_SetData.Emergency(idx).SoundSourceNameIdx, m_SetData.Emergency(idx).ZoneNameIdx, idx)
            isDisEnableCont2 = funcCtrl.IsDisableItemCont2(m_SetData.Emergency(idx).SoundSourceNameIdx, m_SetData.Emergency(idx).OutputTerminalNameIdx)

            funcItem = funcCtrl.GetFuncItem(m_SetData.Emergency(idx).SoundSourceNameIdx)
            If funcItem Is Nothing Then
                '無効になったとき初期値にする（１項目しか選択できないやつ）
                m_SetData.Emergency(idx).SoundSourceNameIdx = 0
                funcItem = funcCtrl.GetFuncItem(m_SetData.Emergency(idx).SoundSourceNameIdx)
            End If

            If isDisEnableCont1 = True Then
                type = -1
                Select Case funcItem.Cont1
                    Case ClassCtrlInputItems.Contents1Type.Zone, _
                         ClassCtrlInputItems.Contents1Type.ZoneStop
                        type = 0

                    Case ClassCtrlInputItems.Contents1Type.Surve, _
                         ClassCtrlInputItems.Contents1Type.SurveEx
                        type = 2
                End Select

                If type <> -1 Then
                    err_cnt = err_cnt + 1
                    If bSave = True Then
                        tmpList.Add(New ClassErrorDataInfo(err_cnt, type, 5, 0, 0, 0, 0, idx, m_SetData.Emergency(idx).ZoneNameIdx, 0))
                    Else
                        Return True
                    End If
                End If
            End If

            If isDisEnableCont2 = True Then
                If funcItem.Cont2 = ClassCtrlInputItems.Contents2Type.CtrlOut Or funcItem.Cont2 = ClassCtrlInputItems.Contents2Type.EmgCtrlOut Then
                    err_cnt = err_cnt + 1
                    If bSave = True Then
                        tmpList.Add(New ClassErrorDataInfo(err_cnt, 1, 5, 0, 0, 0, 0, idx, m_SetData.Emergency(idx).OutputTerminalNameIdx, 0))
                    Else
                        Return True
                    End If
                End If
            End If
        Next

        '非常UNIT VA
        funcCtrl.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.EmergencyE, 0)

        ' The emergency entries per Ve pass 5 together with the 1-based Ve number.
        For vc = 0 To m_SetData.Configuration.CmnVeNumber - 1
            For idx = 0 To 5
                isDisEnableCont1 = funcCtrl.IsDisableItemCont1(m_SetData.Emergency.Ve(vc)(idx).SoundSourceNameIdx, m_SetData.Emergency.Ve(vc)(idx).ZoneNameIdx, idx)
                isDisEnableCont2 = funcCtrl.IsDisableItemCont2(m_SetData.Emergency.Ve(vc)(idx).SoundSourceNameIdx, m_SetData.Emergency.Ve(vc)(idx).OutputTerminalNameIdx)

                funcItem = funcCtrl.GetFuncItem(m_SetData.Emergency.Ve(vc)(idx).SoundSourceNameIdx)
                If funcItem Is Nothing Then
                    '無効になったとき初期値にする（１項目しか選択できないやつ）
                    m_SetData.Emergency.Ve(vc)(idx).SoundSourceNameIdx = 0
                    funcItem = funcCtrl.GetFuncItem(m_SetData.Emergency.Ve(vc)(idx).SoundSourceNameIdx)
                End If

                If isDisEnableCont1 = True Then
                    type = -1
                    Select Case funcItem.Cont1
                        Case ClassCtrlInputItems.Contents1Type.Zone, _
                             ClassCtrlInputItems.Contents1Type.ZoneStop
                            type = 0

                        Case ClassCtrlInputItems.Contents1Type.Surve, _
                             ClassCtrlInputItems.Contents1Type.SurveEx
                            type = 2
                    End Select

                    If type <> -1 Then
                        err_cnt = err_cnt + 1
                        If bSave = True Then
                            tmpList.Add(New ClassErrorDataInfo(err_cnt, type, 5, 0 + (vc + 1), 0, 0, 0, idx, m_SetData.Emergency.Ve(vc)(idx).ZoneNameIdx, 0))
                        Else
                            Return True
                        End If
                    End If
                End If

                If isDisEnableCont2 = True Then
                    If funcItem.Cont2 = ClassCtrlInputItems.Contents2Type.CtrlOut Or funcItem.Cont2 = ClassCtrlInputItems.Contents2Type.EmgCtrlOut Then
                        err_cnt = err_cnt + 1
                        If bSave = True Then
                            tmpList.Add(New ClassErrorDataInfo(err_cnt, 1, 5, 0 + (vc + 1), 0, 0, 0, idx, m_SetData.Emergency.Ve(vc)(idx).OutputTerminalNameIdx, 0))
                        Else
                            Return True
                        End If
                    End If
                End If
            Next
        Next

        'RM300M
        funcCtrl.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM300MF, 0)
        funcCtrl320.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM320F, 0)

        ' For each VaMf, only funcCtrl320 (built from the RM320F items) decides whether a switch
        ' is disabled and which item it has. The rows pass 8, 0, 1 and vaNo + 1.
        For vaNo = 0 To m_SetData.Configuration.VaMfNumber - 1
            num = m_SetData.Configuration.VaMf(vaNo).Rm320Number

            ' n restarts at 4 for each VaMf and grows by one per switch across all of its Rm320
            ' units. Switch s of unit i therefore gets n = 4 + i × (RM320_SW_IDX_MAX + 1) + s.
            n = 4
            For idx = 0 To num - 1  'Rm320Number
                For nSwIdx As Integer = 0 To ModuleCommon.RM320_SW_IDX_MAX
                    isDisEnableCont1 = funcCtrl320.IsDisableItemCont1(m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).FuncIdx, m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).ZoneNameIdx, nSwIdx)
                    isDisEnableCont2 = funcCtrl320.IsDisableItemCont2(m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).FuncIdx, m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).OutputTerminalIdx)

                    funcItem = funcCtrl320.GetFuncItem(m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).FuncIdx)
                    If funcItem Is Nothing Then
                        '無効になったとき初期値にする（１項目しか選択できないやつ）
                        m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).FuncIdx = 0
                        funcItem = funcCtrl.GetFuncItem(m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).FuncIdx)
                    End If

                    If isDisEnableCont1 = True Then
                        type = -1
                        Select Case funcItem.Cont1
                            Case ClassCtrlInputItems.Contents1Type.Zone, _
                                 ClassCtrlInputItems.Contents1Type.ZoneStop
                                type = 0

                            Case ClassCtrlInputItems.Contents1Type.Surve, _
                                 ClassCtrlInputItems.Contents1Type.SurveEx
                                type = 2
                        End Select

                        If type <> -1 Then
                            err_cnt = err_cnt + 1
                            If bSave = True Then
                                ' idx + 1 gives the 1-based Rm320 unit, and n gives the running
                                ' switch position computed above.
                                tmpList.Add(New ClassErrorDataInfo(err_cnt, type, 8, 0, 1, vaNo + 1, idx + 1, n, m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).ZoneNameIdx, 0))
                            Else
                                Return True
                            End If
                        End If
                    End If

                    ' Unlike the general and emergency sections, a disabled Cont2 here is counted
                    ' whatever the function's Cont2 kind is.
                    If isDisEnableCont2 = True Then
                        err_cnt = err_cnt + 1
                        If bSave = True Then
                            tmpList.Add(New ClassErrorDataInfo(err_cnt, 1, 8, 0, 1, vaNo + 1, idx + 1, n, m_SetData.Configuration.VaMf(vaNo).Rm320(idx)(nSwIdx).OutputTerminalIdx, 0))
                        Else
                            Return True
                        End If
                    End If

                    ' n advances on every switch, whether or not an error was found, so positions
                    ' stay stable.
                    n = n + 1
                Next
            Next
        Next

        'RM200M
        funcCtrl.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM200M, 0)
        funcCtrl320.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM210, 0)

        ' For each VaRm, the ten RSw switches are checked against the RM200M items first, then
        ' every Rm210 unit against the RM210 items. The rows pass 7, 0, 2 and vaNo + 1.
        For vaNo = 0 To m_SetData.Configuration.VaRmNumber - 1
            ' n starts at 4, so the RSw switches take positions 4 to 13 and the Rm210 switches
            ' continue from 14. For example, unit 1, switch 2 gets 14 + 10 + 2 = 26.
            n = 4

            For idx = 0 To 9
                isDisEnableCont1 = funcCtrl.IsDisableItemCont1(m_SetData.Configuration.VaRm(vaNo).RSw(idx).FuncIdx, m_SetData.Configuration.VaRm(vaNo).RSw(idx).ZoneNameIdx, idx)
                isDisEnableCont2 = funcCtrl.IsDisableItemCont2(m_SetData.Configuration.VaRm(vaNo).RSw(idx).FuncIdx, m_SetData.Configuration.VaRm(vaNo).RSw(idx).OutputTerminalIdx)

                funcItem = funcCtrl.GetFuncItem(m_SetData.Configuration.VaRm(vaNo).RSw(idx).FuncIdx)
                If funcItem Is Nothing Then
                    '無効になったとき初期値にする（１項目しか選択できないやつ）
                    m_SetData.Configuration.VaRm(vaNo).RSw(idx).FuncIdx = 0
                    funcItem = funcCtrl.GetFuncItem(m_SetData.Configuration.VaRm(vaNo).RSw(idx).FuncIdx)
                End If

                If isDisEnableCont1 = True Then
                    type = -1
                    Select Case funcItem.Cont1
                        Case ClassCtrlInputItems.Contents1Type.Zone, _
                             ClassCtrlInputItems.Contents1Type.ZoneStop
                            type = 0

                        Case ClassCtrlInputItems.Contents1Type.Surve, _
                             ClassCtrlInputItems.Contents1Type.SurveEx
                            type = 2
                    End Select

                    If type <> -1 Then
                        err_cnt = err_cnt + 1
                        If bSave = True Then
                            ' The unit argument is 0 for the RSw switches, which sets them apart
                            ' from the Rm210 rows below, where it is idx + 1.
                            tmpList.Add(New ClassErrorDataInfo(err_cnt, type, 7, 0, 2, vaNo + 1, 0, n, m_SetData.Configuration.VaRm(vaNo).RSw(idx).ZoneNameIdx, 0))
                        Else
                            Return True
                        End If
                    End If
                End If

                If isDisEnableCont2 = True Then
                    err_cnt = err_cnt + 1
                    If bSave = True Then
                        tmpList.Add(New ClassErrorDataInfo(err_cnt, 1, 7, 0, 2, vaNo + 1, 0, n, m_SetData.Configuration.VaRm(vaNo).RSw(idx).OutputTerminalIdx, 0))
                    Else
                        Return True
                    End If
                End If
                n = n + 1
            Next

            ' Rm210Number can be 0, in which case only the RSw switches are checked for that VaRm.
            num = m_SetData.Configuration.VaRm(vaNo).Rm210Number
            For idx = 0 To num - 1
                For nSwIdx As Integer = 0 To 9
                    isDisEnableCont1 = funcCtrl320.IsDisableItemCont1(m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).FuncIdx, m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).ZoneNameIdx, nSwIdx)
                    isDisEnableCont2 = funcCtrl320.IsDisableItemCont2(m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).FuncIdx, m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).OutputTerminalIdx)

                    funcItem = funcCtrl320.GetFuncItem(m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).FuncIdx)
                    If funcItem Is Nothing Then
                        '無効になったとき初期値にする（１項目しか選択できないやつ）
                        m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).FuncIdx = 0
                        funcItem = funcCtrl.GetFuncItem(m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).FuncIdx)
                    End If

                    If isDisEnableCont1 = True Then
                        type = -1
                        Select Case funcItem.Cont1
                            Case ClassCtrlInputItems.Contents1Type.Zone, _
                                 ClassCtrlInputItems.Contents1Type.ZoneStop
                                type = 0

                            Case ClassCtrlInputItems.Contents1Type.Surve, _
                                 ClassCtrlInputItems.Contents1Type.SurveEx
                                type = 2
                        End Select

                        If type <> -1 Then
                            err_cnt = err_cnt + 1
                            If bSave = True Then
                                tmpList.Add(New ClassErrorDataInfo(err_cnt, type, 7, 0, 2, vaNo + 1, idx + 1, n, m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).ZoneNameIdx, 0))
                            Else
                                Return True
                            End If
                        End If
                    End If

                    If isDisEnableCont2 = True Then
                        err_cnt = err_cnt + 1
                        If bSave = True Then
                            tmpList.Add(New ClassErrorDataInfo(err_cnt, 1, 7, 0, 2, vaNo + 1, idx + 1, n, m_SetData.Configuration.VaRm(vaNo).Rm210(idx)(nSwIdx).OutputTerminalIdx, 0))
                        Else
                            Return True
                        End If
                    End If

                    n = n + 1
                Next
            Next
        Next

        ' In check mode the code reaches this point only when err_cnt is 0, because it returns as
        ' soon as an error is found. So False here means no error, and True can only come from
        ' save mode.
        If err_cnt > 0 Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' エラーリスト情報がどうか
    ''' </summary>
    ''' <remarks></remarks>
    Public Function isErrorListInfo() As Boolean
        ' This runs in check mode, so the summary list is left unchanged. Any function index that
        ' maps to no item is still reset to 0 in m_SetData.
        Return SaveErrorContentsInfo(False)
    End Function

    ''' <summary>
    ''' エラーリスト一覧のため、メニューバーのエラーリストを更新
    ''' </summary>
    ''' <param name="err">エラーの有無</param>
    ''' <remarks></remarks>
    Public Sub DispErrorForErrorList(ByVal err As Boolean)
        ' An error always shows the error image, whatever menu is selected. With no error, the
        ' image depends on whether the error list (menu 6, as set by DispErrorList) is the current
        ' selection. m_ErrorListStatus mirrors the result as 1 or 0.
        If err = True Then
            PictureBoxMainMenu(6).BackgroundImage = My.Resources.menuErrorDisp
            m_ErrorListStatus = 1
        Else
            If Display.SelectMainMenu = 6 Then
                PictureBoxMainMenu(6).BackgroundImage = My.Resources.menuSelect
            Else
                PictureBoxMainMenu(6).BackgroundImage = My.Resources.menuNonSelect
            End If
            m_ErrorListStatus = 0
        End If
    End Sub
#Region "設定データファイル（テキスト）保存"
    ''' <summary>
    ''' 設定データファイル保存（テキスト）
    ''' </summary>
    ''' <param name="fName">設定データファイル名絶対パス</param>
    ''' <param name="enc">エンコーディング</param>
    ''' <param name="hash">ディクショナリー登録先</param>
    ''' <returns>成否</returns>
    ''' <remarks>
    ''' 戻り値
    ''' 0:成功、1:例外エラー、2:キー重複
    ''' </remarks>
    Public Function SaveSetDataFileText(ByVal fName As String, ByVal enc As Encoding, ByRef hash As Hashtable) As Integer
        ' The file is read, not written. Each line is trimmed and blank lines are skipped. A line
        ' that starts with SDF_LITEM_ID(0) and ends with SDF_LITEM_ID(1) opens a block. Other
        ' lines with "=" become entries keyed by the block name, SDF_KEY_DELIMITATION and the item
        ' name. Lines that start with SDF_SITEM_ID also get the last plain item name as a middle
        ' key segment. The return code is 0, 1 on an exception (possibly leaving a partly filled
        ' table) or 2 when a key repeated.
        Dim key As String = ""
        Dim val As String = ""
        Dim val_dbl As Double
        Dim str As String
        Dim reader As StreamReader = Nothing

        Dim subRet As Integer
        Dim ret As Integer = 0

        Dim LItemKey As String = ""
        Dim SItemKey As String = ""
        Dim KeySItemID As String = ""
        Dim KeyTitle As String = ""

        Dim foundDelim As Integer = 0

        Dim SubItemName As String = ""
        Dim LBlockName As String = ""

        Dim sw As Stopwatch

        '検索キー
        foundDelim = 0
        subRet = 0

        str = ""

        'ファイル読込み用
        sw = New Stopwatch
        sw.Start()

        Try
            ' Opening the file happens before the table is cleared, so a file that cannot be
            ' opened leaves the caller's old entries in hash and returns 1.
            reader = New StreamReader(fName, enc)

            hash.Clear()

            '設定データを得る
            LItemKey = reader.ReadLine
            Do While LItemKey IsNot Nothing
                str = LItemKey.Trim
                If str.CompareTo("") = 0 Then
                    'ブランク行なので次の行を読み込む
                    LItemKey = reader.ReadLine
                    Continue Do
                End If

                ' Exactly one character is removed from each end to get the block name, so the
                ' block markers must be single characters.
                If str.StartsWith(SDF_LITEM_ID(0)) = True AndAlso str.EndsWith(SDF_LITEM_ID(1)) = True Then
                    '大項目
                    LBlockName = str.Substring(1, str.Length - 2)
                ElseIf str.StartsWith(SDF_SITEM_ID) = True Then
                    '小項目
                    SubItemName = str.Replace(" ", "")
                    ' Spaces are removed from the key text but not from the value. The value is
                    ' cut from the trimmed original line after its first "=", so spaces inside a
                    ' value are kept.
                    foundDelim = SubItemName.IndexOf("=")
                    If foundDelim >= 0 Then
                        ' The first character (the SDF_SITEM_ID prefix) is dropped. For example,
                        ' if the block is A, KeySItemID is B, and the line is the prefix followed
                        ' by "C = 2", the key becomes A, delimiter, B, delimiter, C, and the value
                        ' is "2".
                        SItemKey = SubItemName.Substring(1, foundDelim - 1)

                        key = LBlockName
                        ' KeySItemID is not cleared when a new block begins, so it carries over
                        ' until another plain item line sets it.
                        If KeySItemID.CompareTo("") <> 0 Then
                            key = key + SDF_KEY_DELIMITATION + KeySItemID
                        End If
                        key = key + SDF_KEY_DELIMITATION + SItemKey
                        foundDelim = str.IndexOf("=")
                        If foundDelim >= 0 Then
                            val = str.Substring(foundDelim + 1).Trim
                            Try
                                hash.Add(key, val)
                            Catch ex As ArgumentException
                                ' For a repeated key the later value replaces the earlier one.
                                ' Reading continues, but the result becomes 2.
                                hash.Remove(key)
                                hash.Add(key, val)
                                Logger.Debug("設定データキー重複エラー:" + key + "=" + val)
                                ret = 2
                            End Try
                        End If
                    End If
                Else
                    '小項目
                    If LBlockName.CompareTo("") = 0 Then
                        'タイトル
                        KeyTitle = str

                        ' ArgumentException を処理するブロック
                        Try
                            ' Lines before the first block are titles. Only the first is kept, and
                            ' each later title sets the result to 2.
                            hash.Add(SDF_KEY_TITLE, KeyTitle)
                        Catch ex As ArgumentException
                            Logger.Debug("設定データキー重複エラー:Title=" + KeyTitle)
                            ret = 2
                        End Try

                        GoTo NextLine
                    End If

                    SubItemName = str.Replace(" ", "")
                    foundDelim = SubItemName.IndexOf("=")
                    If foundDelim >= 0 Then
                        ' A plain item line with "=" stores its own value and also becomes the
                        ' middle segment for the SDF_SITEM_ID lines that follow it.
                        KeySItemID = SubItemName.Substring(0, foundDelim)

                        ' 大項目とキーを指定し、値を取り出す
                        key = LBlockName + SDF_KEY_DELIMITATION + KeySItemID
                        foundDelim = str.IndexOf("=")
                        If foundDelim >= 0 Then
                            val = str.Substring(foundDelim + 1).Trim
                            Try
                                hash.Add(key, val)
                            Catch ex As ArgumentException
                                hash.Remove(key)
                                hash.Add(key, val)
                                Logger.Debug("設定データキー重複エラー:" + key + "=" + val)
                                ret = 2
                            End Try
                        End If
                    Else
                        ' A plain line without "=" stores nothing and only sets the middle key
                        ' segment.
                        KeySItemID = SubItemName
                    End If
                End If
NextLine:
                LItemKey = reader.ReadLine
            Loop
        Catch ex As Exception
            '例外発生
            Logger.Debug("設定データ例外発生")
            ret = 1
        Finally
            ' The reader is closed whether reading finished or failed part way.
            If reader Is Nothing = False Then
                reader.Close()
            End If
        End Try
        sw.Stop()
        val_dbl = sw.ElapsedTicks / Stopwatch.Frequency             '処理時間（秒単位）

        Return ret
    End Function


    ''' <summary>
    ''' ログ出力
    ''' </summary>
    ''' <param name="lbl">出力レベル</param>
    ''' <param name="msg">出力メッセージ</param>
    ''' <remarks></remarks>
    Public Sub Logging(ByVal lbl As Integer, ByVal msg As String)
        ' Levels 0 to 4 map to Debug, Info, Warn, Error and Fatal. Any other level drops the
        ' message without logging it.
        Select Case lbl
            Case 0
                Logger.Debug(msg)
            Case 1
                Logger.Info(msg)
            Case 2
                Logger.Warn(msg)
            Case 3
                Logger.Error(msg)
            Case 4
                Logger.Fatal(msg)
        End Select
    End Sub

    ''' <summary>
    ''' 指定したキーの値を返す(1項目）
    ''' </summary>
    ''' <param name="hash">設定データを格納したディクショナリー</param>
    ''' <param name="key">キー</param>
    ''' <param name="val">値（この変数へ結果が返る）</param>
    ''' <returns>成功時：0、不成功時：不成功理由コード</returns>
    ''' <remarks></remarks>
    Private Function GetHashStrValue(ByVal hash As Hashtable, ByVal key As String, _
                                      ByRef val As String) As Integer
        ' The result codes are 0 for found, 3 for a missing key, 5 for a Nothing key
        ' (Hashtable.ContainsKey throws ArgumentNullException) and 1 for any other exception. val
        ' is left unchanged on every failure.
        Dim ret As Integer = 0

        Try
            If hash.ContainsKey(key) Then
                val = CStr(hash(key))
            Else
                Logging(2, "警告：設定データファイル（テキスト）：キー(" + key + ")が無い")
                ret = 3
            End If
        Catch nullex As ArgumentNullException
            Logging(2, "警告：設定データファイル（テキスト）：キー(" + key + ")でNull参照")
            ret = 5
        Catch ex As Exception
            ' 予期しないエラー
            Logging(2, "警告：設定データファイル（テキスト）：キー(" + key + ")で例外発生")
            ret = 1
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' 指定したキーの値を返す（整数型、データ個数：1個）
    ''' </summary>
    ''' <param name="hash">設定データを格納したディクショナリー</param>
    ''' <param name="key">キー</param>
    ''' <param name="val">値（この変数へ結果が返る）</param>
    ''' <returns>成功時：0、不成功時：不成功理由コード</returns>
    ''' <remarks></remarks>
    Private Function GetHashIntValue(ByVal hash As Hashtable, ByVal key As String, _
                                      ByRef val As Integer) As Integer
        ' The result is 3 for a missing key and 4 for any exception, including a Nothing key and
        ' values that Integer.Parse rejects such as "1.5", an empty string or a number too large.
        ' Surrounding whitespace is accepted. val changes only on success.
        Dim ret As Integer = 0

        Try
            If hash.ContainsKey(key) Then
                val = Integer.Parse(CStr(hash(key)))
            Else
                Logging(2, "警告：設定データファイル（テキスト）：キー(" + key + ")が無い")
                ret = 3
            End If
        Catch ex As Exception
            ' 予期しないエラー
            Logging(2, "警告：設定データファイル（テキスト）：キー(" + key + ")で例外発生")
            ret = 4
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' 指定したキーの値を返す（整数型、データ個数:複数）
    ''' </summary>
    ''' <param name="hash">設定データを格納したディクショナリー</param>
    ''' <param name="key">キー</param>
    ''' <param name="intVals">結果を返す配列</param>
    ''' <returns>成功時：0、不成功時：不成功理由コード</returns>
    ''' <remarks></remarks>
    Private Function GetHashIntValueSplit(ByVal hash As Hashtable, _
                                          ByVal key As String, _
                                          ByRef intVals() As Integer) _
                                          As Integer
        Dim i As Integer = 0
        Dim str As String = ""
        Dim vals() As String
        Dim intVal As Integer = 0
        Dim ret As Integer = 0

        ' Only code 3 is returned as is. After code 5 or 1, str is still empty, so the caller
        ' receives 6 instead.
        ret = GetHashStrValue(hash, key, str)
        If ret = 3 Then
            Return ret
        End If

        If str.CompareTo("") = 0 Then
            ret = 6
            Return ret
        End If

        If ret = 0 Then
            ' Only the first character of SDF_VAL_DELIMITATION is used to split. The result array
            ' is resized to the number of pieces, which discards anything it held before.
            vals = str.Split(CChar(SDF_VAL_DELIMITATION))
            ReDim intVals(UBound(vals))
            For i = LBound(vals) To UBound(vals)
                Try
                    ' An empty piece, such as one between two adjacent delimiters, fails to parse
                    ' and gives 4. For a three-piece value whose third piece is not an integer,
                    ' intVals has length 3 with the first two filled, the third 0, and the result
                    ' 4.
                    intVal = Integer.Parse(vals(i))
                Catch nex As FormatException
                    Logging(2, "警告：設定データファイル（テキスト）：キー(" + key + ")の値が整数でない")
                    ret = 4
                    Exit For
                Catch ex As Exception
                    Logging(2, "警告：設定データファイル（テキスト）：キー(" + key + ")で例外発生")
                    ret = 1
                    Exit For
                End Try
                intVals(i) = intVal
            Next i
        End If

        Return ret
    End Function

    ''' <summary>
    ''' 指定したキーの値を返す(文字列、データ個数:複数）
    ''' </summary>
    ''' <param name="hash">設定データのディクショナリ</param>
    ''' <param name="key">キー</param>
    ''' <param name="strVals">結果を返す配列</param>
    ''' <returns>成功時：0、不成功時：不成功理由コード</returns>
    ''' <remarks></remarks>
    Private Function GetHashStrValueSplit(ByVal hash As Hashtable, ByVal key As String, ByRef strVals() As String) As Integer
        ' There is no empty check here: an empty value splits into one empty string with result 0.
        ' strVals is left unchanged when the lookup fails.
        Dim ret As Integer = 0
        Dim str As String = ""

        ret = GetHashStrValue(hash, key, str)
        If ret = 0 Then
            strVals = str.Split(CChar(SDF_VAL_DELIMITATION))
        End If
        Return ret
    End Function

#End Region
End Module
