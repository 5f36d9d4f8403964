' Sets up the event-sound screen and handles its per-slot file buttons for six general and two
' emergency slots, each with a label, reference, reset, play, stop and upload control. On load,
' SetControlToTable copies the designer controls into parallel arrays indexed by slot, so
' SetLanguage, UpdateEvButton and the click handlers can loop over slots instead of naming each
' control. Choosing a file runs CheckWavFile, copies an accepted WAV into a temporary folder under
' a fixed per-slot name and records that copy's path. Reset deletes the copy, while play and
' upload read the same path. After each change UpdateEvButton rebuilds the visible state from the
' label text and whether the temporary file exists.
Imports System.IO
Imports System.Text

Partial Public Class FormEv
    Inherits System.Windows.Forms.Form

    Private m_ImageMenuOn As Image = My.Resources.button_menu_select_green
    Private m_ImageMenuOff As Image = My.Resources.button_menu_no_select_green

    ''' <summary>
    ''' Open-dialog filter for the reference buttons; it stays empty until SetLanguage copies it
    ''' from ClsLanguage, so SetLanguage must run before any file is chosen.
    ''' </summary>
    Private m_FileFilterEv As String = ""

    ''' <summary>
    ''' Declared with upper bound 5, so each general array has six entries, 0 to 5, one per general
    ''' slot; index n belongs to the designer controls numbered n + 1.
    ''' </summary>
    Private m_GenEvSoundSourceLabel(5) As System.Windows.Forms.Label
    Private m_GenFileLabel(5) As System.Windows.Forms.Label
    Private m_GenReferenceButton(5) As System.Windows.Forms.Button
    Private m_GenResetButton(5) As System.Windows.Forms.Button
    Private m_GenPlayButton(5) As System.Windows.Forms.Button
    Private m_GenStopButton(5) As System.Windows.Forms.Button
    Private m_GenUploadButton(5) As System.Windows.Forms.Button
    Private m_GenFileSizeLabel(5) As System.Windows.Forms.Label

    ''' <summary>
    ''' Emergency arrays have upper bound 1, giving two slots, 0 and 1, with the same
    ''' index-to-control-number rule as the general ones.
    ''' </summary>
    Private m_EmgEvSoundSourceLabel(1) As System.Windows.Forms.Label
    Private m_EmgFileLabel(1) As System.Windows.Forms.Label
    Private m_EmgReferenceButton(1) As System.Windows.Forms.Button
    Private m_EmgResetButton(1) As System.Windows.Forms.Button
    Private m_EmgPlayButton(1) As System.Windows.Forms.Button
    Private m_EmgStopButton(1) As System.Windows.Forms.Button
    Private m_EmgUploadButton(1) As System.Windows.Forms.Button
    Private m_EmgFileSizeLabel(1) As System.Windows.Forms.Label

    ''' <summary>
    ''' Per-slot path of the temporary WAV copy, not of the file the user picked; the label array
    ''' shows the picked file's name instead.
    ''' </summary>
    Private m_GenFilePath(5) As String
    ''' <summary>
    ''' Byte sizes from GetEvFileSize, kept at 0 for empty slots so the total-size check adds
    ''' nothing for them.
    ''' </summary>
    Private m_GenFileSize(5) As Long

    Private m_EmgFilePath(1) As String
    Private m_EmgFileSize(1) As Long


    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim index As Integer = 0
        ' Every path starts as an empty string, so each slot begins empty until a file is chosen.
        For index = LBound(m_GenFilePath) To UBound(m_GenFilePath) Step 1
            m_GenFilePath(index) = ""
        Next

        For index = LBound(m_EmgFilePath) To UBound(m_EmgFilePath) Step 1
            m_EmgFilePath(index) = ""
        Next
    End Sub

    '※イベント処理
    Private Sub FormEv_FormClosed(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Brings the box form back only when the main menu is still on the event screen, passing
        ' it the current settings and making it owned by the main form again; FormEv_Load closes
        ' that form, so this restores it.
        If Display.SelectMainMenu = DispType.Event Then
            SetFormRmBoxLocation()
            FormRmBox.SetData = m_SetData
            FormRmBox.Show()
            FormMain.AddOwnedForm(FormRmBox)
        End If

    End Sub

    Private Sub FormEv_FormClosing(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The form is disabled while the save question is open and re-enabled afterwards; Yes
        ' saves and lets the close go on, No closes without saving, and only Cancel stops the
        ' close.
        Me.Enabled = False
        If isEvFile() Then
            Dim result As DialogResult = ShowYesNoCancel(ClsLanguage.MessageEvFileSaveQuestion, Me)
            If result = Windows.Forms.DialogResult.Yes Then
                ' Saving happens here, before the form is gone, because FormClosed can no longer
                ' cancel or prompt.
                SaveEvFile(False)
            ElseIf result = Windows.Forms.DialogResult.No Then

            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                'Formクローズを中止する
                e.Cancel = True
            End If
        End If
        Me.Enabled = True
    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : フォームを初期化する
    ' * 引数           : ByVal sender As Object
    '                  : e As System.EventArgs
    ' * 戻り値         : なし
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Private Sub FormEv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The box form is closed when it is showing as the RM box, so the two screens are not open
        ' together; FormEv_FormClosed shows it again.
        If FormRmBox.OnDisp = DispType.RMBox Then
            FormRmBox.Close()
        End If

        ' The slot arrays must be filled first, because SetLanguage and UpdateEvButton index them
        ' and would hit Nothing entries otherwise.
        SetControlToTable()
        SetLanguage()
        SetNoneEvFile()
        UpdateEvButton()

    End Sub

    ''' <summary>
    ''' Binds the designer controls into the slot arrays, so the number in a control's name minus
    ''' one is its array index, which is the same rule the click handlers use to find their slot.
    ''' </summary>
    Private Sub SetControlToTable()
        m_GenEvSoundSourceLabel(0) = LabelGenEvSoundSource1
        m_GenEvSoundSourceLabel(1) = LabelGenEvSoundSource2
        m_GenEvSoundSourceLabel(2) = LabelGenEvSoundSource3
        m_GenEvSoundSourceLabel(3) = LabelGenEvSoundSource4
        m_GenEvSoundSourceLabel(4) = LabelGenEvSoundSource5
        m_GenEvSoundSourceLabel(5) = LabelGenEvSoundSource6

        m_GenFileLabel(0) = LabelGenFile1
        m_GenFileLabel(1) = LabelGenFile2
        m_GenFileLabel(2) = LabelGenFile3
        m_GenFileLabel(3) = LabelGenFile4
        m_GenFileLabel(4) = LabelGenFile5
        m_GenFileLabel(5) = LabelGenFile6

        m_GenReferenceButton(0) = ButtonGenReference1
        m_GenReferenceButton(1) = ButtonGenReference2
        m_GenReferenceButton(2) = ButtonGenReference3
        m_GenReferenceButton(3) = ButtonGenReference4
        m_GenReferenceButton(4) = ButtonGenReference5
        m_GenReferenceButton(5) = ButtonGenReference6

        m_GenResetButton(0) = ButtonGenReset1
        m_GenResetButton(1) = ButtonGenReset2
        m_GenResetButton(2) = ButtonGenReset3
        m_GenResetButton(3) = ButtonGenReset4
        m_GenResetButton(4) = ButtonGenReset5
        m_GenResetButton(5) = ButtonGenReset6

        m_GenPlayButton(0) = ButtonGenPlay1
        m_GenPlayButton(1) = ButtonGenPlay2
        m_GenPlayButton(2) = ButtonGenPlay3
        m_GenPlayButton(3) = ButtonGenPlay4
        m_GenPlayButton(4) = ButtonGenPlay5
        m_GenPlayButton(5) = ButtonGenPlay6

        m_GenStopButton(0) = ButtonGenStop1
        m_GenStopButton(1) = ButtonGenStop2
        m_GenStopButton(2) = ButtonGenStop3
        m_GenStopButton(3) = ButtonGenStop4
        m_GenStopButton(4) = ButtonGenStop5
        m_GenStopButton(5) = ButtonGenStop6

        m_GenUploadButton(0) = ButtonGenUpload1
        m_GenUploadButton(1) = ButtonGenUpload2
        m_GenUploadButton(2) = ButtonGenUpload3
        m_GenUploadButton(3) = ButtonGenUpload4
        m_GenUploadButton(4) = ButtonGenUpload5
        m_GenUploadButton(5) = ButtonGenUpload6

        m_GenFileSizeLabel(0) = LabelGenSize1
        m_GenFileSizeLabel(1) = LabelGenSize2
        m_GenFileSizeLabel(2) = LabelGenSize3
        m_GenFileSizeLabel(3) = LabelGenSize4
        m_GenFileSizeLabel(4) = LabelGenSize5
        m_GenFileSizeLabel(5) = LabelGenSize6

        '-----
        m_EmgEvSoundSourceLabel(0) = LabelEmgEvSoundSource1
        ' Only two emergency controls per kind exist, matching the two-entry emergency arrays.
        m_EmgEvSoundSourceLabel(1) = LabelEmgEvSoundSource2

        m_EmgFileLabel(0) = LabelEmgFile1
        m_EmgFileLabel(1) = LabelEmgFile2

        m_EmgReferenceButton(0) = ButtonEmgReference1
        m_EmgReferenceButton(1) = ButtonEmgReference2

        m_EmgResetButton(0) = ButtonEmgReset1
        m_EmgResetButton(1) = ButtonEmgReset2

        m_EmgPlayButton(0) = ButtonEmgPlay1
        m_EmgPlayButton(1) = ButtonEmgPlay2

        m_EmgStopButton(0) = ButtonEmgStop1
        m_EmgStopButton(1) = ButtonEmgStop2

        m_EmgUploadButton(0) = ButtonEmgUpload1
        m_EmgUploadButton(1) = ButtonEmgUpload2

        m_EmgFileSizeLabel(0) = LabelEmgSize1
        m_EmgFileSizeLabel(1) = LabelEmgSize2


    End Sub

    '----------------------------------------------------------------
    'メソッド
    '----------------------------------------------------------------
    Public Sub SetLanguage()
        Dim index As Integer = 0

        ' Applies the current language strings and fonts to fixed labels, every slot control and
        ' the file filter; it can be called again after a language change because it only
        ' overwrites Text and Font.
        Me.Text = ClsLanguage.FormEv
        ButtonClose.Text = ClsLanguage.ButtonClose
        LabelEvSoundSource.Text = ClsLanguage.LabelItemEvSoundSource
        LabelRegister.Text = ClsLanguage.LabelItemEvFileSelect
        LabelPlayStop.Text = ClsLanguage.LabelItemEvPlayStop
        LabelUpload.Text = ClsLanguage.LabelItemEvUpload
        LabelEvFileSize.Text = ClsLanguage.LabelItemEvFileSize
        LabelGeneral1.Text = ClsLanguage.LabelGeneral

        ' Language Parameters
        For index = LBound(m_GenEvSoundSourceLabel) To UBound(m_GenEvSoundSourceLabel) Step 1
            ' Slot names come from the TB_GenEvSoundSourceName table by the same index, so that
            ' table needs at least six entries.
            m_GenEvSoundSourceLabel(index).Text = TB_GenEvSoundSourceName(index)
        Next

        For index = LBound(m_GenReferenceButton) To UBound(m_GenReferenceButton) Step 1
            ' Play and stop buttons get no text here, and the upload text set here is replaced
            ' again by UpdateEvButton per slot.
            m_GenReferenceButton(index).Text = ClsLanguage.ButtonEvFileReference
        Next

        For index = LBound(m_GenResetButton) To UBound(m_GenResetButton) Step 1
            m_GenResetButton(index).Text = ClsLanguage.ButtonEvFileReset
        Next

        For index = LBound(m_GenUploadButton) To UBound(m_GenUploadButton) Step 1
            m_GenUploadButton(index).Text = ClsLanguage.ButtonEvFileUpload
        Next

        LabelEmergency1.Text = ClsLanguage.LabelEmergency

        For index = LBound(m_EmgEvSoundSourceLabel) To UBound(m_EmgEvSoundSourceLabel) Step 1
            ' Emergency slot names come from TB_EmgEvSoundSourceName by index, so that table needs
            ' at least two entries.
            m_EmgEvSoundSourceLabel(index).Text = TB_EmgEvSoundSourceName(index)
        Next

        For index = LBound(m_EmgReferenceButton) To UBound(m_EmgReferenceButton) Step 1
            m_EmgReferenceButton(index).Text = ClsLanguage.ButtonEvFileReference
        Next

        For index = LBound(m_EmgResetButton) To UBound(m_EmgResetButton) Step 1
            m_EmgResetButton(index).Text = ClsLanguage.ButtonEvFileReset
        Next

        For index = LBound(m_EmgUploadButton) To UBound(m_EmgUploadButton) Step 1
            m_EmgUploadButton(index).Text = ClsLanguage.ButtonEvFileUpload
        Next

        ButtonAllUpload.Text = ClsLanguage.ButtonEvAllUpload
        ButtonAllDownload.Text = ClsLanguage.ButtonEvAllDownload
        ButtonEvFileSave.Text = ClsLanguage.ButtonEvFileSave

        LabelEvFileTotalSize.Text = ClsLanguage.LabelEvFileTotalSize

        ' Language Parameters
        m_FileFilterEv = ClsLanguage.FileFilterEv

        Me.Font = ClsLanguage.Font9

        ButtonMainMenuEvReading.Font = ClsLanguage.Font9

        ButtonMainMenuEvWriting.Font = ClsLanguage.Font9

        ButtonClose.Font = ClsLanguage.Font9Bold

        LabelEvSoundSource.Font = ClsLanguage.Font9Bold
        LabelRegister.Font = ClsLanguage.Font9Bold
        LabelPlayStop.Font = ClsLanguage.Font9Bold
        LabelUpload.Font = ClsLanguage.Font9Bold
        LabelEvFileSize.Font = ClsLanguage.Font9Bold


        LabelGeneral1.Font = ClsLanguage.Font9

        ' The fixed bounds 0 to 5 and 0 to 1 used for fonts match the general and emergency array
        ' sizes; resizing the arrays means changing these loops too.
        For index = 0 To 5 Step 1
            m_GenEvSoundSourceLabel(index).Font = ClsLanguage.Font9
            m_GenFileLabel(index).Font = ClsLanguage.Font9
            m_GenReferenceButton(index).Font = ClsLanguage.Font9
            m_GenResetButton(index).Font = ClsLanguage.Font9
            m_GenUploadButton(index).Font = ClsLanguage.Font9
            m_GenFileSizeLabel(index).Font = ClsLanguage.Font9

        Next

        LabelEmergency1.Font = ClsLanguage.Font9

        For index = 0 To 1 Step 1
            m_EmgEvSoundSourceLabel(index).Font = ClsLanguage.Font9
            m_EmgFileLabel(index).Font = ClsLanguage.Font9
            m_EmgReferenceButton(index).Font = ClsLanguage.Font9
            m_EmgResetButton(index).Font = ClsLanguage.Font9
            m_EmgUploadButton(index).Font = ClsLanguage.Font9
            m_EmgFileSizeLabel(index).Font = ClsLanguage.Font9

        Next

        ButtonAllDownload.Font = ClsLanguage.Font9Bold
        ButtonAllUpload.Font = ClsLanguage.Font9Bold
        ButtonEvFileSave.Font = ClsLanguage.Font9Bold
        LabelEvFileTotalSize.Font = ClsLanguage.Font9Bold
        LabelEvFileTotalValue.Font = ClsLanguage.Font9

    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : ファイルの内容をチェックする
    ' * 引数           : byVal filename as string
    ' * 戻り値         : Boolean
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Public Function CheckWavFile(ByVal filename As String) As Boolean
        ' Checks that a file is a RIFF WAVE holding mono 16-bit linear PCM at 48000 Hz, and shows
        ' the EV file error message before returning False in every failing case.
        Dim ret_st As String = ""
        Dim ret_val As Integer = 0
        Dim first_chank_size As Long = 0
        Dim first_chunk_format As Long = 0
        Dim first_chunk_channnel As Long = 0
        Dim first_chunk_samp_rate As Long = 0
        Dim first_cunk_rearen_bytsec As Long = 0
        Dim first_cunk_rearen_bytsmp As Long = 0
        Dim first_cunk_bitsmp As Long = 0
        Dim fs As System.IO.FileStream = Nothing
        fs = Nothing

        Try
            fs = New System.IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read)

            ' The buffer is as long as the whole file, so later reads into it always start at
            ' index 0 and overwrite earlier contents; a file under 8 bytes makes the first Read
            ' throw, which ends in the Catch below.
            Dim b As Byte() = New Byte(fs.Length - 1) {}
            ' Reads the 4-byte "RIFF" tag and the 4-byte RIFF size together; only the tag is
            ' checked, and the size is not used.
            ret_val = fs.Read(b, 0, 8)
            ret_st = System.Text.Encoding.Default.GetString(b, 0, 4)
            ' CompareTo returns 0 on a match, and any nonzero result is taken as True, so this
            ' branch runs when the tag differs.
            If (ret_st.CompareTo("RIFF")) Then
                'Riffヘッダがない場合はワーニング
                CloseWavFaile(fs, True)
                Return False
            End If
            ret_val = fs.Read(b, 0, 4)
            ret_st = System.Text.Encoding.Default.GetString(b, 0, 4)
            ' After the RIFF size, the next four bytes must be the "WAVE" form type.
            If (ret_st.CompareTo("WAVE")) Then
                'WAVEヘッダがない場合はワーニング
                CloseWavFaile(fs, True)
                Return False
            End If
            'FMTフォーマットの設定
            Do
                ' Walks chunk headers, each a 4-byte id and a 4-byte little-endian size, until the
                ' "fmt " chunk is found; fewer than 4 bytes left means the file ended first.
                ret_val = fs.Read(b, 0, 4)
                If 4 > ret_val Then
                    'FMTが1行の場合はエラー
                    CloseWavFaile(fs, True)
                    Return False
                End If
                ret_st = System.Text.Encoding.Default.GetString(b, 0, 4)
                ret_val = fs.Read(b, 0, 4)

                ' The size is decoded for every chunk because it is needed both to skip a chunk
                ' that is not the format chunk and, after the loop, to skip the rest of a long
                ' format chunk.
                Call GetCountData(b, 4, first_chank_size)

                If (ret_st.CompareTo("fmt ") = 0) Then
                    Exit Do
                Else
                    ' A chunk that is not the format chunk is skipped by reading its body; fewer
                    ' bytes than the declared size means the file is cut short.
                    ret_val = fs.Read(b, 0, first_chank_size)
                    If ret_val < first_chank_size Then
                        CloseWavFaile(fs, True)
                        Return False
                    End If
                    ' RIFF chunk bodies are padded to an even length, so an odd size needs one
                    ' extra byte skipped: size 5 reads 5 bytes, then seeks 5 Mod 2 = 1.
                    fs.Seek(first_chank_size Mod 2, IO.SeekOrigin.Current)
                End If
            Loop

            'フォーマットID
            ret_val = fs.Read(b, 0, 2)
            ' The format tag must be 1, meaning uncompressed linear PCM as the Japanese note says;
            ' any other encoding is refused.
            Call GetCountData(b, 2, first_chunk_format)
            'フォーマットid 1 = 無圧縮（リニアＰＣＭ）
            If (first_chunk_format <> 1) Then
                CloseWavFaile(fs, True)
                Return False
            End If
            'チャンネル数
            ret_val = fs.Read(b, 0, 2)
            Call GetCountData(b, 2, first_chunk_channnel)
            ' Only one channel is accepted, so stereo files fail here.
            If (first_chunk_channnel <> 1) Then
                CloseWavFaile(fs, True)
                Return False
            End If
            'サンプリングレート
            ret_val = fs.Read(b, 0, 4)
            ' Bytes 80 BB 00 00 decode to 0x80 + 0xBB * 256 = 48000, the only accepted rate.
            Call GetCountData(b, 4, first_chunk_samp_rate)
            If (first_chunk_samp_rate <> 48000) Then
                CloseWavFaile(fs, True)
                Return False
            End If
            'バイト / 秒
            ret_val = fs.Read(b, 0, 4)
            Call GetCountData(b, 4, first_cunk_rearen_bytsec)
            ' Must equal 48000 samples per second times 2 bytes per sample, which is 96000, stored
            ' as bytes 00 77 01 00.
            If (first_cunk_rearen_bytsec <> 96000) Then
                CloseWavFaile(fs, True)
                Return False
            End If
            'ブロックサイズ（バイト / サンプル） 
            ret_val = fs.Read(b, 0, 2)
            Call GetCountData(b, 2, first_cunk_rearen_bytsmp)
            ' Block align of 2 bytes is one 16-bit sample for one channel.
            If (first_cunk_rearen_bytsmp <> 2) Then
                CloseWavFaile(fs, True)
                Return False
            End If
            'サンプルあたりビット数
            ret_val = fs.Read(b, 0, 2)
            Call GetCountData(b, 2, first_cunk_bitsmp)
            If (first_cunk_bitsmp <> 16) Then
                CloseWavFaile(fs, True)
                Return False
            End If
            ' A PCM fmt chunk may be longer than the 16 bytes read above (18 with the cbSize
            ' field); its rest and the pad byte of an odd size are skipped so the next chunk
            ' header is read in step.
            If first_chank_size > 16 Then
                fs.Seek(first_chank_size - 16 + (first_chank_size Mod 2), IO.SeekOrigin.Current)
            End If


            'ヘッダチャンク終了
            Do

                ' Same chunk walk as before the format chunk, now looking for the "data" chunk
                ' header; any chunks between are skipped with the same pad rule.
                ret_val = fs.Read(b, 0, 4)
                If 4 > ret_val Then
                    'FMTが1行の場合はエラー
                    CloseWavFaile(fs, True)
                    Return False
                End If
                ret_st = System.Text.Encoding.Default.GetString(b, 0, 4)

                ret_val = fs.Read(b, 0, 4)
                Call GetCountData(b, 4, first_chank_size)
                ' Once the data header is found the loop ends; the sample bytes themselves are
                ' never read or checked.
                If (ret_st.CompareTo("data") = 0) Then
                    Exit Do
                Else
                    ret_val = fs.Read(b, 0, first_chank_size)
                    If ret_val < first_chank_size Then
                        CloseWavFaile(fs, True)
                        Return False
                    End If
                    fs.Seek(first_chank_size Mod 2, IO.SeekOrigin.Current)

                End If
            Loop


            ' Closes the file without a message; the method then reaches Return True.
            CloseWavFaile(fs, False)

        Catch ex As Exception
            ' Any exception, such as the file not opening or a read past the buffer, is logged,
            ' the stream is closed if it was opened, and the same warning as for a bad header is
            ' shown.
            logger.Debug(ex)

            ' クロースを通す
            If Not fs Is Nothing Then
                fs.Close()
            End If

            ShowWarning(ClsLanguage.ErrorMessageEvFile, Me)
            Return False
        Finally

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Shared exit for the checker, closing the stream and showing the EV file error only when
    ''' errMsg is True.
    ''' </summary>
    Private Sub CloseWavFaile(ByVal br As System.IO.FileStream, ByVal errMsg As Boolean)
        br.Close()

        If errMsg Then
            ShowWarning(ClsLanguage.ErrorMessageEvFile, Me)
        End If
        'Fileが壊れている等の時はこの関数にくる
    End Sub

    ''' <summary>
    ''' Builds a little-endian unsigned value from the first len bytes of buf, byte i shifted left
    ''' by 8 * i; bytes 02 00 give 2 and bytes 10 00 give 16.
    ''' </summary>
    Private Sub GetCountData(ByVal buf As Byte(), ByVal len As Integer, ByRef cnt As Long)
        Dim index As Integer
        Dim val As Long = 0
        Dim tmp As Long = 0
        cnt = 0
        For index = 0 To len - 1 Step 1
            val = buf(index)
            ' The byte is widened to Long before shifting, so a shift of 24 for the fourth byte
            ' does not lose bits.
            tmp = val << 8 * index
            cnt += tmp
        Next

    End Sub

    '----------------------------------------------------------------
    'クローズボタン押し込み
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' Closing goes through FormEv_FormClosing, so unsaved event files still prompt.
        Close()
    End Sub

    'イベントボタンの表示
    Private Sub UpdateEvButton()
        ' Derives each slot's state from scratch, counting a slot as filled only when its label is
        ' non-empty and its temporary file still exists; any other slot is fully cleared.
        Dim index As Integer
        Dim total As Long = 0
        index = 0
        ' Default Setting   
        ButtonAllUpload.Visible = True
        ' The save button starts hidden and is shown only if at least one slot in either group is
        ' filled, while the all-upload button is visible in every case.
        ButtonEvFileSave.Visible = False

        For index = LBound(m_GenFilePath) To UBound(m_GenFilePath) Step 1
            ' Both conditions are needed: a cleared label empties the slot even if the copy still
            ' exists, and a missing copy empties it even if the label still shows a name.
            If m_GenFileLabel(index).Text.CompareTo("") <> 0 AndAlso File.Exists(m_GenFilePath(index)) Then

                'exist
                m_GenUploadButton(index).Text = ClsLanguage.ButtonEvFileUpload

                ' Size is read from the temporary copy and shown through GetKbSize; the same array
                ' feeds the total and the over-size check at the end.
                m_GenFileSize(index) = GetEvFileSize(m_GenFilePath(index))
                m_GenFileSizeLabel(index).Text = GetKbSize(m_GenFileSize(index))

                m_GenResetButton(index).Visible = True
                m_GenPlayButton(index).Visible = True
                m_GenStopButton(index).Visible = True
                m_GenUploadButton(index).Visible = True
                ButtonAllUpload.Visible = True
                ButtonEvFileSave.Visible = True

                ' not exists
            Else
                '  初期化
                m_GenFilePath(index) = ""
                m_GenFileLabel(index).Text = ""
                m_GenUploadButton(index).Text = ClsLanguage.ButtonEvFileDelete

                m_GenFileSize(index) = 0
                m_GenFileSizeLabel(index).Text = ""

                m_GenResetButton(index).Visible = False
                m_GenPlayButton(index).Visible = False
                m_GenStopButton(index).Visible = False
                m_GenUploadButton(index).Visible = True

            End If
        Next

        ' Emergency slots follow exactly the same rules as the general slots above.
        For index = LBound(m_EmgFilePath) To UBound(m_EmgFilePath) Step 1
            If m_EmgFileLabel(index).Text.CompareTo("") <> 0 AndAlso File.Exists(m_EmgFilePath(index)) Then

                'exist
                m_EmgUploadButton(index).Text = ClsLanguage.ButtonEvFileUpload

                m_EmgFileSize(index) = GetEvFileSize(m_EmgFilePath(index))
                m_EmgFileSizeLabel(index).Text = GetKbSize(m_EmgFileSize(index))

                m_EmgResetButton(index).Visible = True
                m_EmgPlayButton(index).Visible = True
                m_EmgStopButton(index).Visible = True
                m_EmgUploadButton(index).Visible = True
                ButtonAllUpload.Visible = True
                ButtonEvFileSave.Visible = True

                ' not exists
            Else
                '  初期化
                m_EmgFilePath(index) = ""
                m_EmgFileLabel(index).Text = ""
                m_EmgUploadButton(index).Text = ClsLanguage.ButtonEvFileDelete

                m_EmgFileSize(index) = 0
                m_EmgFileSizeLabel(index).Text = ""

                m_EmgResetButton(index).Visible = False
                m_EmgPlayButton(index).Visible = False
                m_EmgStopButton(index).Visible = False
                m_EmgUploadButton(index).Visible = True

            End If
        Next

        ' The total is computed only after both loops, so it reflects every slot's fresh size,
        ' including the zeros of cleared slots.
        total = UpdateEvTotalSize()
        SetFileSizeOver(total, m_GenFileSize, m_EmgFileSize)
    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : サウンドソースのファイルパスを取得する
    ' *                : ※ファイルが存在したら、ToTmpにてコピーをする
    ' * 引数           : byVal idx as integer
    ' * 戻り値         : なし
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Private Sub GetGenEvFile(ByVal idx As Integer)
        ' Lets the user pick a WAV for a general slot; files that fail CheckWavFile leave the slot
        ' as it was, since the checker has already warned.
        Dim filepath As String = ""
        Dim filepath_tmp As String = ""
        ' Copy names use the one-based slot number: index 2 gives VMEVMSG3.WAV, so choosing again
        ' for a slot replaces that slot's earlier copy.
        Dim cnt As Integer = idx + 1

        logger.Debug(m_DirEvFileRead)
        filepath = ShowOpenDialog(m_FileFilterEv, m_DirEvFileRead)
        ' An empty path means the dialog was cancelled; the controls are still refreshed below.
        If filepath = "" Then
            ' 未選択は何もしない
        Else
            logger.Debug(filepath)

            If Not CheckWavFile(filepath) Then

            Else

                ' The picked file's folder is remembered so the next dialog for either group opens
                ' there.
                m_DirEvFileRead = GetFileDir(filepath)

                '正常はTmpにコピー
                filepath_tmp = m_FolderEvTmp & IO.Path.DirectorySeparatorChar & _
                    String.Format("VMEVMSG{0}.WAV", cnt)
                CopyEvFile(filepath, filepath_tmp)
                ' The label gets the original file name while the path array gets the temporary
                ' copy, and UpdateEvButton needs both to treat the slot as filled.
                m_GenFileLabel(idx).Text = IO.Path.GetFileName(filepath)
                m_GenFilePath(idx) = filepath_tmp

            End If
        End If

        ' Update Control
        UpdateEvButton()
    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : 緊急サウンドソースのファイルパスを取得する
    ' *                : ※ファイルが存在したら、ToTmpにてコピーをする
    ' * 引数           : byVal idx as integer
    ' * 戻り値         : なし
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Private Sub GetEmgEvFile(ByVal idx As Integer)
        ' Emergency counterpart of GetGenEvFile, sharing the same remembered folder but writing
        ' copies named VMEVEMG plus the one-based slot number.
        Dim filepath As String = ""
        Dim filepath_tmp As String = ""
        Dim cnt As Integer = idx + 1

        filepath = ShowOpenDialog(m_FileFilterEv, m_DirEvFileRead)
        If filepath = "" Then
            ' 未選択は何もしない

        Else

            ' Checkファイル
            If Not CheckWavFile(filepath) Then

            Else

                m_DirEvFileRead = GetFileDir(filepath)

                ' 正常は Tmpにコピー
                filepath_tmp = m_FolderEvTmp & IO.Path.DirectorySeparatorChar & _
                    String.Format("VMEVEMG{0}.WAV", cnt)
                CopyEvFile(filepath, filepath_tmp)
                m_EmgFileLabel(idx).Text = IO.Path.GetFileName(filepath)
                m_EmgFilePath(idx) = filepath_tmp

            End If
        End If

        ' Update Control
        UpdateEvButton()

    End Sub

    'リファレンスボタン押し込み(通常イベント)
    Private Sub ButtonGenReference1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGenReference1.Click, ButtonGenReference2.Click, ButtonGenReference3.Click, ButtonGenReference4.Click, ButtonGenReference5.Click, ButtonGenReference6.Click
        Dim Button As System.Windows.Forms.Button
        Dim idx As Integer = 0
        Dim num As Integer

        ' One handler serves all six reference buttons; the number GetStringNumber takes from the
        ' button name is treated as one-based and turned into the slot index.
        Button = sender
        num = GetStringNumber(Button.Name)
        idx = num - 1

        Call GetGenEvFile(idx)


    End Sub

    'リファレンスボタン押し込み(緊急イベント)
    Private Sub ButtonEmgReference1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEmgReference1.Click, ButtonEmgReference2.Click
        Dim Button As System.Windows.Forms.Button
        Dim idx As Integer = 0
        Dim num As Integer

        ' Shared by both emergency reference buttons, mapping the button to its slot by the same
        ' name-number rule.
        Button = sender
        num = GetStringNumber(Button.Name)
        idx = num - 1

        Call GetEmgEvFile(idx)
    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : サウンドソースをリセットする
    ' *                : ※ファイルが存在したら削除をする
    '                  : ※UpdateEvButtonにてコントロールを更新する
    ' * 引数           : byVal idx as integer
    ' * 戻り値         : なし
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Private Sub ResetGenEvFile(ByVal idx As Integer)

        ' コントロールの更新
        m_GenFileLabel(idx).Text = ""

        ' Deletes the temporary copy using the path still held for the slot; UpdateEvButton then
        ' blanks that path because the label was cleared first, so this must stay before the
        ' refresh.
        My.Computer.FileSystem.DeleteFile(m_GenFilePath(idx), _
           FileIO.UIOption.OnlyErrorDialogs, _
           FileIO.RecycleOption.DeletePermanently, _
           FileIO.UICancelOption.DoNothing)

        ' コントロールの更新
        UpdateEvButton()

    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : 緊急サウンドソースをリセットする
    ' *                : ※ファイルが存在したら削除をする
    '                  : ※UpdateEvButtonにてコントロールを更新する
    ' * 引数           : byVal idx as integer
    ' * 戻り値         : なし
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Private Sub ResetEmgEvFile(ByVal idx As Integer)

        ' コントロールの更新
        m_EmgFileLabel(idx).Text = ""

        ' Same order as the general reset: label cleared, copy deleted by its stored path, then
        ' the refresh clears the slot's path and size.
        My.Computer.FileSystem.DeleteFile(m_EmgFilePath(idx), _
           FileIO.UIOption.OnlyErrorDialogs, _
           FileIO.RecycleOption.DeletePermanently, _
           FileIO.UICancelOption.DoNothing)

        ' コントロールの更新
        UpdateEvButton()

    End Sub

    'リセットボタン押し込み(通常イベント)
    Private Sub ButtonGenReset1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGenReset1.Click, ButtonGenReset2.Click, ButtonGenReset3.Click, ButtonGenReset4.Click, ButtonGenReset5.Click, ButtonGenReset6.Click
        Dim Button As System.Windows.Forms.Button
        Dim idx As Integer = 0
        Dim num As Integer

        ' Reset buttons map to slots the same way as the reference buttons, by the number in the
        ' control name minus one.
        Button = sender
        num = GetStringNumber(Button.Name)
        idx = num - 1


        Call ResetGenEvFile(idx)

    End Sub

    'リセットボタン押し込み(緊急イベント)
    Private Sub ButtonEmgReset1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEmgReset1.Click, ButtonEmgReset2.Click
        Dim Button As System.Windows.Forms.Button
        Dim idx As Integer = 0
        Dim num As Integer

        Button = sender
        num = GetStringNumber(Button.Name)
        idx = num - 1


        Call ResetEmgEvFile(idx)

    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : サウンドソースを再生する
    ' *                : ※ファイルが存在したら再生する
    '                  : ※UpdateEvButtonにてコントロールを更新する
    ' * 引数           : byVal idx as integer
    ' * 戻り値         : なし
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Private Sub PlayGenEvFile(ByVal idx As Integer)
        ' 停止
        My.Computer.Audio.Stop()
        ' Any sound already playing is stopped first, so only one slot sounds at a time; an empty
        ' or missing copy plays nothing.
        If (m_GenFilePath(idx) <> "") AndAlso File.Exists(m_GenFilePath(idx)) Then
            ' 再生
            My.Computer.Audio.Play(m_GenFilePath(idx))
        End If

        ' Refreshing afterwards also clears a slot whose temporary copy has disappeared since it
        ' was chosen.
        UpdateEvButton()
    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : 緊急サウンドソースを再生する
    ' *                : ※ファイルが存在したら再生する
    '                  : ※UpdateEvButtonにてコントロールを更新する
    ' * 引数           : byVal idx as integer
    ' * 戻り値         : なし
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Private Sub PlayEmgEvFile(ByVal idx As Integer)

        ' 停止
        My.Computer.Audio.Stop()
        ' Emergency playback follows the same stop, check and play steps on the emergency path
        ' array.
        If (m_EmgFilePath(idx) <> "") AndAlso File.Exists(m_EmgFilePath(idx)) Then
            ' 再生
            My.Computer.Audio.Play(m_EmgFilePath(idx))
        End If

        UpdateEvButton()
    End Sub

    '再生ボタン押し込み(通常イベント)
    Private Sub ButtonGenPlay1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGenPlay1.Click, ButtonGenPlay2.Click, ButtonGenPlay3.Click, ButtonGenPlay4.Click, ButtonGenPlay5.Click, ButtonGenPlay6.Click
        Dim Button As System.Windows.Forms.Button
        Dim idx As Integer = 0
        Dim num As Integer

        ' Play buttons find their slot by the same name-number rule as the other slot buttons.
        Button = sender
        num = GetStringNumber(Button.Name)
        idx = num - 1


        Call PlayGenEvFile(idx)

    End Sub

    '再生ボタン押し込み(緊急イベント)
    Private Sub ButtonEmgPlay1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonEmgPlay1.Click, ButtonEmgPlay2.Click
        Dim Button As System.Windows.Forms.Button
        Dim idx As Integer = 0
        Dim num As Integer

        Button = sender
        num = GetStringNumber(Button.Name)
        idx = num - 1

        Call PlayEmgEvFile(idx)

    End Sub

    '停止ボタン押し込み(通常イベント)
    Private Sub ButtonGenStop1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGenStop1.Click, ButtonGenStop2.Click, ButtonGenStop3.Click, ButtonGenStop4.Click, ButtonGenStop5.Click, ButtonGenStop6.Click
        ' Every stop button, general or emergency, calls the same routine whatever its slot, so no
        ' slot index is needed.
        StopMediaPlayer()
    End Sub

    '停止ボタン押し込み(緊急イベント)
    Private Sub ButtonEmgStop1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEmgStop1.Click, ButtonEmgStop2.Click
        StopMediaPlayer()
    End Sub

    '--------------------------------------------------------------------------------'
    ' * 機能概要       : サウンドソースをアップロードする
    ' *                : ※ファイルが存在したらアップロードする
    ' * 引数           : byVal idx as integer
    ' * 戻り値         : Boolean
    ' * 機能説明       : なし
    ' * 備考           : なし 
    ' *--------------------------------------------------------------------------------'
    Private Function UploadGenEvFile(ByVal idx As Integer) As Boolean
        ' The upload address comes from the current settings through ClassHttpFtp, ending in
        ' upload.aspx; it is built even when the slot is empty.
        Dim upload_url As String = New ClassHttpFtp(m_SetData).GetHttpUrl("upload.aspx")
        ' Starts True, so an empty slot or missing copy counts as success without any upload.
        Dim bRet As Boolean = True
        If (m_GenFilePath(idx) <> "") AndAlso System.IO.File.Exists(m_GenFilePath(idx)) Then
            Try
                ' Sends the temporary copy with empty user name and password, no progress dialog,
                ' a 60000 ms timeout and an exception on cancel.
                My.Computer.Network.UploadFile(m_GenFilePath(idx), _
                  upload_url, _
                  "", _
                  "", _
                  False, _
                  60000, _
                  Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)

            Catch ex As System.Security.SecurityException
                bRet = False
                ' ファイルのアップロードに失敗した時の処理
            Catch ex As System.Net.WebException
                bRet = False
                ' ファイルのアップロードに失敗した時の処理
            Catch ex As Exception
                ' Security, network and every other exception all give the same result, False,
                ' without a message, so the caller decides what to tell the user.
                bRet = False
                ' ファイルのアップロードに失敗した時の処理

            End Try

        End If
        Return bRet
    End Function

End Class
