' Moves voice message WAV files between the form and the device's web service, and between a local
' temporary folder and folders the user picks. Six general slots (VMEVMSG1–6.WAV) and two
' emergency slots (VMEVEMG1–2.WAV) are tracked in m_GenFilePath/m_EmgFilePath and their labels,
' and an empty label marks a slot with no file. Downloads land in m_FolderEvTmp and refill those
' arrays and labels, while uploads read them and send empty slots by name only. UploadEv and
' DownloadEv return a code that callers turn into messages: 0 success, 5 LCD mode, 11–19 failure.
' A full download runs when the form is first shown.
Imports System.IO

Partial Public Class FormEv
    Inherits System.Windows.Forms.Form

    ' メッセージファイルのアップロード
    Private Function UploadEmgEvFile(ByVal idx As Integer) As Boolean
        ' Returns False at once when the network check fails, because Exit Function leaves before
        ' ret is returned and a Boolean defaults to False; an empty slot path or a missing file
        ' returns True without uploading.
        Dim ret As Boolean = True
        Dim title As String

        If IsNetworkAvailable(Me) = False Then Exit Function

        ' The target URL comes from ClassHttpFtp for upload.aspx; idx is 0-based into
        ' m_EmgFilePath, so idx 1 is the second emergency slot.
        title = New ClassHttpFtp(m_SetData).GetHttpUrl("upload.aspx")

        If m_EmgFilePath(idx) <> "" Then
            If System.IO.File.Exists(m_EmgFilePath(idx)) = True Then
                Try
                    ' Uploads synchronously with a 60000 ms timeout and no progress dialog; Catch
                    ' ex As Exception maps every exception, a timeout included, to False, so the
                    ' caller learns only success or failure.
                    My.Computer.Network.UploadFile(m_EmgFilePath(idx), title, "", "", False, 60000, FileIO.UICancelOption.ThrowException)
                Catch ex As System.Security.SecurityException
                    ret = False
                Catch ex As System.Net.WebException
                    ret = False
                Catch ex As Exception
                    ret = False
                End Try
            End If
        End If

        Return ret
    End Function

    Private Sub ButtonGenUpload1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonGenUpload1.Click, _
    ButtonGenUpload2.Click, ButtonGenUpload3.Click, ButtonGenUpload4.Click, _
    ButtonGenUpload5.Click, ButtonGenUpload6.Click
        Dim button As Button = CType(sender, Button)
        ' The slot number from GetStringNumber is used 1-based for the WAV name and 0-based (idx)
        ' for the label array; for example a number of 3 gives VMEVMSG3.WAV and m_GenFileLabel(2).
        Dim no As Integer = GetStringNumber(button.Name)
        Dim idx As Integer = no - 1
        Dim ecd As Integer = 0
        Dim hs As New Hashtable
        Dim line As String = ""
        Dim fld As String = ""
        Dim fpath As String = ""
        Dim i As Integer = 0

        Logger.Debug("")

        ' The wait cursor and disabled button cover the blocking UploadEv call; both are restored
        ' at the end for every result code.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        button.Enabled = False

        Dim http As New ClassHttpFtp(m_SetData)

        ' An empty label means the slot has no file, so only the bare standard file name goes into
        ' the first table, and success is reported with the deletion message.
        If m_GenFileLabel(idx).Text.CompareTo("") = 0 Then
            'ファイルが存在しない
            i = 1
            hs.Clear()
            line = String.Format("VMEVMSG{0}.WAV", no)
            hs.Add(i.ToString, line)
            ecd = http.UploadEv(hs, Nothing)
            Select Case ecd
                Case 0          '成功
                    ShowInformation(ClsLanguage.MessageEvFileDeleted, Me)
                Case 5
                    ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
                Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                    ShowWarning(ClsLanguage.ErrorMessageEvDelete, Me)
                ' Codes 6 to 10 and any code not listed end without a message.
                Case 6, 7, 8, 9, 10 ' タイムアウト
            End Select
        Else
            i = 1
            ' The path handed to UploadEv is built from m_FolderEvTmp and the slot's standard
            ' name, not from m_GenFilePath(idx), so whatever sits in the temp folder under that
            ' name is what is sent.
            fld = m_FolderEvTmp & Path.DirectorySeparatorChar
            fpath = ""
            hs.Clear()
            fpath = fld & String.Format("VMEVMSG{0}.WAV", no)
            hs.Add(i.ToString, fpath)
            ecd = http.UploadEv(Nothing, hs)
            Select Case ecd
                ' A successful upload is silent; only codes 5 and 11–19 produce a warning in this
                ' branch.
                Case 0          '成功
                Case 5
                    ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
                Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                    ShowWarning(ClsLanguage.ErrorMessageEvUpload, Me)
            End Select
        End If

        button.Enabled = True
        button.Focus()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub ButtonEmgUpload1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEmgUpload1.Click, _
    ButtonEmgUpload2.Click
        Dim button As Button = CType(sender, Button)
        ' Same flow as the general-slot handler for the two emergency slots; a number of 2 gives
        ' VMEVEMG2.WAV and m_EmgFileLabel(1).
        Dim no As Integer = GetStringNumber(button.Name)
        Dim idx As Integer = no - 1
        Dim ecd As Integer = 0
        Dim hs As New Hashtable
        Dim line As String = ""
        Dim fld As String = ""
        Dim fpath As String = ""
        Dim i As Integer = 0

        Logger.Debug("")

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        button.Enabled = False

        Dim http As New ClassHttpFtp(m_SetData)

        ' An empty emergency label is sent by name only in the first table and reported with the
        ' deletion message on success.
        If m_EmgFileLabel(idx).Text.CompareTo("") = 0 Then
            'ファイルが存在しない
            i = 1
            hs.Clear()
            line = String.Format("VMEVEMG{0}.WAV", no)
            hs.Add(i.ToString, line)
            ecd = http.UploadEv(hs, Nothing)
            Select Case ecd
                Case 0          '成功
                    ShowInformation(ClsLanguage.MessageEvFileDeleted, Me)
                Case 5
                    ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
                Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                    ShowWarning(ClsLanguage.ErrorMessageEvDelete, Me)
                Case 6, 7, 8, 9, 10 ' タイムアウト
            End Select
        Else
            i = 1
            ' As for general slots, the emergency file sent is the temp-folder copy under its
            ' standard name.
            fld = m_FolderEvTmp & Path.DirectorySeparatorChar
            fpath = ""
            hs.Clear()
            fpath = fld & String.Format("VMEVEMG{0}.WAV", no)
            hs.Add(i.ToString, fpath)
            ecd = http.UploadEv(Nothing, hs)
            Select Case ecd
                Case 0          '成功
                Case 5
                    ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
                Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                    ShowWarning(ClsLanguage.ErrorMessageEvUpload, Me)
            End Select
        End If

        button.Enabled = True
        button.Focus()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ' 全てのメッセージファイルをアップロードする
    Private Sub ButtonAllUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAllUpload.Click
        Dim button As Button = CType(sender, Button)

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Resets the button colour before the blocking bulk upload; Refresh afterwards repaints
        ' the form once the call returns.
        button.BackColor = BUTTON_BACK_COLOR
        button.Enabled = False

        UploadAllEv()

        Me.Refresh()
        button.Enabled = True
        button.Focus()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes 1 into genFile/emgFile for each slot whose path is set and whose file exists, 0
    ''' otherwise, and returns how many were marked; three existing general files and one emergency
    ''' file give 4. The arrays need at least 6 and 2 elements, since indexes 0–5 and 0–1 are
    ''' written.
    ''' </summary>
    Private Function GetSendEv(ByRef genFile As Integer(), ByRef emgFile As Integer()) As Integer
        Dim EvNum As Integer = 0
        Dim i As Integer = 0

        EvNum = 0

        For i = 0 To 5
            If m_GenFilePath(i) <> "" Then
                If IO.File.Exists(m_GenFilePath(i)) = True Then
                    genFile(i) = 1
                    EvNum = EvNum + 1
                Else
                    genFile(i) = 0
                End If
            Else
                genFile(i) = 0
            End If
        Next

        i = 0

        For i = 0 To 1
            If m_EmgFilePath(i) <> "" Then
                If IO.File.Exists(m_EmgFilePath(i)) = True Then
                    emgFile(i) = 1
                    EvNum = EvNum + 1
                Else
                    emgFile(i) = 0
                End If
            Else
                emgFile(i) = 0
            End If
        Next

        Return EvNum
    End Function

    ''' <summary>
    ''' Builds two tables for one UploadEv call: hs holds standard names of slots with an empty
    ''' label, and files holds full paths of labelled slots whose file exists, each keyed "1", "2",
    ''' … by its own counter (idx and i).
    ''' </summary>
    Private Sub UploadAllEv()
        Dim idx As Integer = 0
        Dim http As ClassHttpFtp
        Dim ecd As Integer = 0
        Dim files As New Hashtable
        Dim title As String = ""
        Dim line As String = ""
        Dim hs As New Hashtable
        Dim i As Integer = 0

        Logger.Debug("")

        http = New ClassHttpFtp(m_SetData)

        hs.Clear()
        idx = 1 ' 送信するファイルの数
        files.Clear()
        i = 1   ' インクリメントされている
        ' Example: general slots 1 and 3 and emergency slot 2 empty give hs = {"1": VMEVMSG1.WAV,
        ' "2": VMEVMSG3.WAV, "3": VMEVEMG2.WAV}; a labelled slot whose file is gone lands in
        ' neither table, so nothing is sent for it.
        For k As Integer = LBound(m_GenFilePath) To UBound(m_GenFilePath)
            If m_GenFileLabel(k).Text.CompareTo("") = 0 Then            ' ファイル名がない場合
                title = String.Format("VMEVMSG{0}.WAV", k + 1)
                hs.Add(idx.ToString, title)
                idx = idx + 1
            ElseIf m_GenFileLabel(k).Text.CompareTo("") <> 0 Then       ' ファイル名がある場合
                ' Unlike the per-slot buttons, the path comes from m_GenFilePath, so the file is
                ' sent from wherever the slot points.
                If IO.File.Exists(m_GenFilePath(k)) = True Then
                    line = m_GenFilePath(k)
                    files.Add(i.ToString, line)
                    i = i + 1
                End If
            End If
        Next
        For k As Integer = LBound(m_EmgFilePath) To UBound(m_EmgFilePath)
            If m_EmgFileLabel(k).Text.CompareTo("") = 0 Then    ' ファイル名がない場合
                title = String.Format("VMEVEMG{0}.WAV", k + 1)
                hs.Add(idx.ToString, title)
                idx = idx + 1
            ElseIf m_EmgFileLabel(k).Text.CompareTo("") <> 0 Then
                If IO.File.Exists(m_EmgFilePath(k)) = True Then
                    line = m_EmgFilePath(k)
                    files.Add(i.ToString, line)
                    i = i + 1
                End If
            End If
        Next

        ecd = http.UploadEv(hs, files)

        Select Case ecd
            Case 0
                ' The deletion message appears only when no file was sent, that is when the call
                ' carried only empty-slot names; a successful upload of files is silent.
                If (files Is Nothing) OrElse (files.Count = 0) Then
                    ShowInformation(ClsLanguage.MessageEvFileDeleted, Me)
                End If
            Case 5
                ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
            Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                ShowWarning(ClsLanguage.ErrorMessageEvUpload, Me)
        End Select
    End Sub

    Private Sub ButtonAllDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAllDownload.Click
        Dim button As Button = CType(sender, Button)

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        button.BackColor = BUTTON_BACK_COLOR
        button.Enabled = False

        ' Runs the whole download sequence synchronously, including its network check; the button
        ' is re-enabled even if nothing was downloaded.
        DownloadAllEvStart()

        Me.Refresh()
        button.Enabled = True
        button.Focus()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub DownloadAllEv()
        Dim idx As Integer = 0
        Dim http As ClassHttpFtp
        Dim ecd As Integer = 0
        Dim hs As New Hashtable
        Dim line As String = ""
        Dim fld As String = m_FolderEvTmp & Path.DirectorySeparatorChar
        Dim i As Integer = 0

        Logger.Debug("")

        ' Empties the temp folder of matching WAV files first, so the existence checks below see
        ' only files this download produced.
        DeleteAllEvFile(m_FolderEvTmp)

        http = New ClassHttpFtp(m_SetData)

        hs.Clear()
        i = 1   ' インクリメントされている
        ' Every TB_EVFILE entry goes into hs keyed "1" upward; afterwards keys 1–6 are read back
        ' as general slots and 7–8 as emergency slots, so TB_EVFILE's order decides which name
        ' lands in which slot.
        For k As Integer = LBound(TB_EVFILE) To UBound(TB_EVFILE)
            line = TB_EVFILE(k)
            hs.Add(i.ToString, line)
            i = i + 1
        Next

        ecd = http.DownloadEv(hs)

        ' Slots are refilled from the files present in the temp folder whatever ecd says, so a
        ' partial download still shows the files that arrived.
        i = 1
        For k As Integer = 1 To 6
            idx = k - 1
            ' A slot with no file in the temp folder gets an empty label and path, which the
            ' upload handlers then send by name only.
            line = fld + hs(i.ToString)
            If File.Exists(line) Then
                m_GenFileLabel(idx).Text = IO.Path.GetFileName(line)
                m_GenFilePath(idx) = line
            Else
                m_GenFileLabel(idx).Text = ""
                m_GenFilePath(idx) = ""
            End If
            i = i + 1
        Next
        For k As Integer = 1 To 2
            idx = k - 1
            line = fld + hs(i.ToString)
            If File.Exists(line) Then
                m_EmgFileLabel(idx).Text = IO.Path.GetFileName(line)
                m_EmgFilePath(idx) = line
            Else
                m_EmgFileLabel(idx).Text = ""
                m_EmgFilePath(idx) = ""
            End If
            i = i + 1
        Next

        ' Messages are chosen only after the slots have been refreshed, so the labels are already
        ' current when a warning appears.
        Select Case ecd
            Case 0
            Case 5
                ShowWarning(ClsLanguage.ErrorMessageLcdMode, Me)
            Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                ShowWarning(ClsLanguage.ErrorMessageEvDownload, Me)
        End Select

    End Sub

    ' 一つのメッセージファイルをダウンロードする
    Private Function DownloadGenEv(ByVal no As Integer) As Boolean
        ' Downloads general slot no (1-based) from downloadEv1.aspx into the temp folder under its
        ' standard name, overwriting any copy there; idx = no - 1 selects the label and path to
        ' set.
        Dim ret As Boolean = True
        Dim idx As Integer = no - 1
        Dim title As String = New ClassHttpFtp(m_SetData).GetHttpUrl("downloadEv1.aspx")
        Dim fpath As String = m_FolderEvTmp & System.IO.Path.DirectorySeparatorChar & String.Format("VMEVMSG{0}.WAV", no)

        Try
            My.Computer.Network.DownloadFile(title, fpath, "", "", False, 60000, True, FileIO.UICancelOption.ThrowException)
            ' Only a file actually present after the call updates the slot; on an exception or a
            ' missing file the result is False and the slot keeps its previous label and path.
            If IO.File.Exists(fpath) = True Then
                m_GenFileLabel(idx).Text = IO.Path.GetFileName(fpath)
                m_GenFilePath(idx) = fpath
            Else
                ret = False
            End If
        Catch ex As Exception
            ret = False
        Finally

        End Try

        Return ret
    End Function

    Private Function DownloadEmgEv(ByVal no As Integer) As Boolean
        ' Same as DownloadGenEv for an emergency slot, using downloadEv2.aspx and VMEVEMG{no}.WAV.
        Dim ret As Boolean = True
        Dim idx As Integer = no - 1
        Dim title As String = New ClassHttpFtp(m_SetData).GetHttpUrl("downloadEv2.aspx")
        Dim fpath As String = m_FolderEvTmp & System.IO.Path.DirectorySeparatorChar & String.Format("VMEVEMG{0}.WAV", no)

        Try
            My.Computer.Network.DownloadFile(title, fpath, "", "", False, 60000, True, FileIO.UICancelOption.ThrowException)
            If IO.File.Exists(fpath) = True Then
                m_EmgFileLabel(idx).Text = IO.Path.GetFileName(fpath)
                m_EmgFilePath(idx) = fpath
            Else
                ret = False
            End If
        Catch ex As Exception
            ret = False
        Finally

        End Try

        Return ret
    End Function

    Private Sub StopMediaPlayer()
        ' Stops sound played through My.Computer.Audio; callers run it before copying, saving or
        ' downloading WAV files.
        My.Computer.Audio.Stop()
    End Sub

    Private Sub SetNoneEvFile()
        Dim i As Integer = 0

        ' Clears only the paths; labels keep their text until DownloadAllEv sets them again.
        For i = LBound(m_GenFilePath) To UBound(m_GenFilePath)
            m_GenFilePath(i) = ""
        Next

        For i = LBound(m_EmgFilePath) To UBound(m_EmgFilePath)
            m_EmgFilePath(i) = ""
        Next
    End Sub

    ' 全てのメッセージファイルをダウンロードす
    Private Sub DownloadAllEvStart()

        ' When offline nothing changes; otherwise playback stops and all paths are cleared before
        ' the download refills them, and UpdateEvButton runs last so the buttons match the new
        ' slot state.
        If IsNetworkAvailable(Me) = False Then Exit Sub

        StopMediaPlayer()

        SetNoneEvFile()

        DownloadAllEv()

        UpdateEvButton()
    End Sub

    Private Sub FormEv_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Refresh()

        ' 処理の切り替わりでフリーズしているように思えるため、画面の再描画を入れる

        ' ダウンロード
        DownloadAllEvStart()

        ' Repaints again once the labels hold the downloaded file names.
        Me.Refresh()
    End Sub

    ' メッセージファイルの容量を取得する
    Private Function GetEvFileSize(ByVal fPath As String) As Long
        ' FileInfo.Length throws FileNotFoundException for a path that does not exist, so callers
        ' pass paths they have just listed.
        Dim fcls As New IO.FileInfo(fPath)
        Dim file_size As Long = 0

        file_size = fcls.Length

        Return file_size
    End Function

    'メッセージファイル総容量を更新する
    Private Function UpdateEvTotalSize() As Long
        Dim i As Integer = 0
        Dim file_size As Long = 0

        i = 0
        ' Sums the stored sizes m_GenFileSize and m_EmgFileSize, not the files on disk; the loops
        ' use the path arrays' bounds, so the size arrays must be at least as long. For example
        ' 300000 and 120000 bytes total 420000, which GetKbSize formats for the label.
        For i = LBound(m_GenFilePath) To UBound(m_GenFilePath)
            file_size = file_size + m_GenFileSize(i)
        Next
        For i = LBound(m_EmgFilePath) To UBound(m_EmgFilePath)
            file_size = file_size + m_EmgFileSize(i)
        Next

        LabelEvFileTotalValue.Text = GetKbSize(file_size)

        ' EV_TOTAL_SIZE_MAX is 60 × 1024 × 1024 bytes (60 MiB). Only a total above this turns the label
        ' red; exactly 60 MiB stays black.
        If file_size > EV_TOTAL_SIZE_MAX Then
            LabelEvFileTotalValue.ForeColor = Color.Red
        ElseIf file_size = 0 Then
            LabelEvFileTotalValue.ForeColor = Color.Black
        Else
            LabelEvFileTotalValue.ForeColor = Color.Black
        End If

        Return file_size
    End Function

    Private Sub CopyEvFile(ByVal srcFile As String, ByVal dstFile As String)
        ' Playback stops before the copy, and an existing destination is overwritten without
        ' asking.
        StopMediaPlayer()

        ' ファイルのコピー
        My.Computer.FileSystem.CopyFile(srcFile, dstFile, True)
    End Sub

    Private Sub CopyDir(ByVal fromDir As String, ByVal toDir As String)
        ' Shows the shell's progress and error dialogs; a user cancel ends the copy without
        ' raising an exception.
        My.Computer.FileSystem.CopyDirectory(fromDir, toDir, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
    End Sub

    Private Sub CopyAllEvFile(ByVal fromDir As String, ByVal toDir As String)
        Dim srcFile As String = ""
        Dim dstFile As String = ""
        Dim msg As String = ""
        Dim srcinfo As System.IO.DirectoryInfo
        Dim evMsgFile As System.IO.FileInfo()
        Dim evEmgFile As System.IO.FileInfo()
        Dim i As Integer = 0
        Dim result As DialogResult

        ' フォルダの情報を取得
        srcinfo = My.Computer.FileSystem.GetDirectoryInfo(fromDir)

        ' evEmgFile receives the VMEVMSG (general) files and evMsgFile the VMEVEMG (emergency)
        ' files; only names matching these two patterns are copied.
        evEmgFile = srcinfo.GetFiles("VMEVMSG*.WAV")
        evMsgFile = srcinfo.GetFiles("VMEVEMG*.WAV")

        ' ファイルのコピー
        For i = LBound(evEmgFile) To UBound(evEmgFile)
            srcFile = fromDir & IO.Path.DirectorySeparatorChar & evEmgFile(i).Name
            ' An existing destination needs a Yes from the user and any other answer skips only
            ' that file; an empty match array gives UBound -1, so the loop body never runs.
            If IO.File.Exists(srcFile) = True Then
                dstFile = toDir & IO.Path.DirectorySeparatorChar & evEmgFile(i).Name
                If IO.File.Exists(dstFile) = True Then
                    msg = String.Format(ClsLanguage.QustionMessageFileOverWrite, dstFile)
                    result = ShowQuestion(msg, Me)
                    If result = Windows.Forms.DialogResult.Yes Then
                        My.Computer.FileSystem.CopyFile(srcFile, dstFile, True)
                    End If
                Else
                    My.Computer.FileSystem.CopyFile(srcFile, dstFile, True)
                End If
            Else
                Logger.Debug("コピー元のEVファイルが有りません：" & srcFile)
            End If
        Next
        ' Same copy-and-confirm steps for the second pattern's files.
        For i = LBound(evMsgFile) To UBound(evMsgFile)
            srcFile = fromDir & IO.Path.DirectorySeparatorChar & evMsgFile(i).Name
            If IO.File.Exists(srcFile) = True Then
                dstFile = toDir & IO.Path.DirectorySeparatorChar & evMsgFile(i).Name
                If IO.File.Exists(dstFile) = True Then
                    msg = String.Format(ClsLanguage.QustionMessageFileOverWrite, dstFile)
                    result = ShowQuestion(msg, Me)
                    If result = Windows.Forms.DialogResult.Yes Then
                        My.Computer.FileSystem.CopyFile(srcFile, dstFile, True)
                    End If
                Else
                    My.Computer.FileSystem.CopyFile(srcFile, dstFile, True)
                End If
            Else
                Logger.Debug("コピー元のEVファイルが有りません：" & srcFile)
            End If
        Next

    End Sub

    Private Sub DeleteAllEvFile(ByVal fromDir As String)
        Dim srcFile As String = ""
        Dim srcinfo As System.IO.DirectoryInfo
        Dim evMsgFile As System.IO.FileInfo()
        Dim evEmgFile As System.IO.FileInfo()
        Dim i As Integer = 0

        srcinfo = My.Computer.FileSystem.GetDirectoryInfo(fromDir)

        ' Every file in fromDir matching either pattern is deleted permanently, not to the recycle
        ' bin, with dialogs only on errors and a cancel ignored; other files stay.
        evEmgFile = srcinfo.GetFiles("VMEVMSG*.WAV")
        evMsgFile = srcinfo.GetFiles("VMEVEMG*.WAV")

        For i = LBound(evEmgFile) To UBound(evEmgFile)
            srcFile = fromDir & IO.Path.DirectorySeparatorChar & evEmgFile(i).Name
            My.Computer.FileSystem.DeleteFile(srcFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
        Next
        For i = LBound(evMsgFile) To UBound(evMsgFile)
            srcFile = fromDir & IO.Path.DirectorySeparatorChar & evMsgFile(i).Name
            My.Computer.FileSystem.DeleteFile(srcFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
        Next
    End Sub

    Private Function isAllEvFileSizeOver(ByVal fromDir As String) As Boolean
        Dim srcFile As String = ""
        Dim srcinfo As System.IO.DirectoryInfo
        Dim evMsgFile As System.IO.FileInfo()
        Dim evEmgFile As System.IO.FileInfo()
        Dim i As Integer = 0
        Dim ret As Boolean = False
        Dim total_size As Long = 0

        srcFile = ""
        total_size = 0
        i = 0

        ' フォルダの情報を取得
        srcinfo = My.Computer.FileSystem.GetDirectoryInfo(fromDir)

        ' Sums the on-disk sizes of all matching files in fromDir, unlike UpdateEvTotalSize which
        ' adds stored sizes, and returns True only for a total above EV_TOTAL_SIZE_MAX.
        evEmgFile = srcinfo.GetFiles("VMEVMSG*.WAV")
        evMsgFile = srcinfo.GetFiles("VMEVEMG*.WAV")

        For i = LBound(evEmgFile) To UBound(evEmgFile)
            srcFile = fromDir & IO.Path.DirectorySeparatorChar & evEmgFile(i).Name
            total_size = total_size + GetEvFileSize(srcFile)
        Next
        For i = LBound(evMsgFile) To UBound(evMsgFile)
            srcFile = fromDir & IO.Path.DirectorySeparatorChar & evMsgFile(i).Name
            total_size = total_size + GetEvFileSize(srcFile)
        Next

        ' total_size holds the summed size of all matching files in the folder.
        If total_size > EV_TOTAL_SIZE_MAX Then
            ret = True
            ' Sets only the total label's colour; its text still comes from UpdateEvTotalSize.
            LabelEvFileTotalValue.ForeColor = Color.Red
        Else
            LabelEvFileTotalValue.ForeColor = Color.Black
        End If

        Return ret
    End Function

    ' メッセージファイルを保存する
    Private Sub ButtonEvFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEvFileSave.Click
        Dim msg As String = ""

        StopMediaPlayer()

        ' True makes SaveEvFile show the completion message after copying.
        SaveEvFile(True)
    End Sub

    Private Sub SaveEvFile(ByVal msgFlag As Boolean)
        Dim dialog As New FolderBrowserDialog
        Dim dir As String = ""

        dialog.Description = ClsLanguage.FolderDescription
        dialog.RootFolder = System.Environment.SpecialFolder.Desktop
        ' The dialog opens on the folder chosen last time, and m_DirEvFileWrite changes only when
        ' the user confirms, so a cancel keeps the previous folder.
        dir = m_DirEvFileWrite      ' 前回選択したフォルダ
        dialog.SelectedPath = dir
        dialog.ShowNewFolderButton = True

        If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            m_DirEvFileWrite = dialog.SelectedPath
            ' Copies every matching WAV from the temp folder, asking before each overwrite; the
            ' completion message still appears if the user declined some overwrites.
            CopyAllEvFile(m_FolderEvTmp, m_DirEvFileWrite)
            If msgFlag Then
                ShowInformation(ClsLanguage.MessageEvSaveCompleted, Me)
            End If
        End If
    End Sub

    Private Function isEvFile() As Boolean
        Dim ret As Boolean = False
        Dim srcinfo As System.IO.DirectoryInfo
        Dim evMsgFile As System.IO.FileInfo()
        Dim evEmgFile As System.IO.FileInfo()

        ' フォルダの情報を取得
        srcinfo = My.Computer.FileSystem.GetDirectoryInfo(m_FolderEvTmp)

        ' True when the temp folder holds at least one file matching either pattern, general or
        ' emergency.
        evEmgFile = srcinfo.GetFiles("VMEVMSG*.WAV")
        evMsgFile = srcinfo.GetFiles("VMEVEMG*.WAV")

        If evEmgFile.Length > 0 OrElse evMsgFile.Length > 0 Then
            ret = True
        End If

        Return ret
    End Function

    ' 音声ファイル名をツールチップする
    Private Sub LabelGenFile1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    LabelGenFile1.MouseEnter, LabelGenFile2.MouseEnter, LabelGenFile3.MouseEnter, _
    LabelGenFile4.MouseEnter, LabelGenFile5.MouseEnter, LabelGenFile6.MouseEnter, _
    LabelEmgFile1.MouseEnter, LabelEmgFile2.MouseEnter

        Dim label As Label = CType(sender, Label)

        ' The tooltip is reset from the label's current text on each mouse entry, so it follows
        ' the file name now in the slot, or is empty for an empty slot.
        ToolTip1.SetToolTip(label, label.Text)
    End Sub

End Class
