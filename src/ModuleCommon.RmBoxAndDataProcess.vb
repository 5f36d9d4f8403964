' Shared helpers work on the global setting data m_SetData and on the FormMain and FormRmBox
' windows. SetRmBoxEnabled turns the RM200M and RM300MF panels on or off from the module counts
' and the VaRmKind slot table. GetVaRmKindPos finds a kind in that table, and GetAiRmInfo,
' GetGenAiRmName and GetEmgPriName use it to build compacted kind and name lists.
' ConvertLogBinFileFromCsv turns a CSV log into fixed 32-byte binary records between a 32-byte
' header and an identical trailer. WriteSetDataFileBin serializes m_SetData and then calls
' WriteBinData, which prepends a byte-sum checksum, so the two must run in that order.
' CopyDefaultSetData and CopySetDataNamingVa copy selected fields between m_SetData and the
' m_SetDataDefault snapshot, in opposite directions in the two Init methods.
Partial Public Module ModuleCommon

#Region "Setting"
#End Region

#Region "Setting"
#End Region

#Region "Special Event for Change Setting Data"

    ''' <summary>
    '''     FormRmBox上のRMx00の無効、有効設定
    ''' </summary>
    Public Sub SetRmBoxEnabled()
        ' True at the end leads to the RM200M panel being disabled. It stays True only when the
        ' module-count limit below is reached and no unit has room for another RM.
        Dim isEnabled As Boolean = True

        Dim ii As Integer = 0

        ' Counts the VaRmKind rows whose first two columns are both filled. Reaching 2 disables
        ' the RM300MF panel.
        Dim nVaRmKindCount As Integer = 0

        ' RM200MF が WMSの場合 RM200MF、RM300MF の設定 不能 (4 W MSの場合)
        ' RM200MF が RMの場合 RM200MF,RM300MF で 設定可能
        If m_SetData.Configuration.VaMfNumber >= ModuleConstantCommon.VA_MF_NUM_MAX Then
            ' The MF module count is at its maximum, so RM300MF can't be set.
            FormRmBox.PanelRM300MF.Enabled = False

            ' MFモジュール数+RMモジュール数 >= 8 の場合 RM200MF は RM に設定せず、RM300MF を RM に設定可能
        ElseIf (m_SetData.Configuration.VaMfNumber + m_SetData.Configuration.VaRmNumber >= 8) OrElse
            (m_SetData.Configuration.VaMfNumber = 4) Then
            ' The combined MF and RM count has reached 8, or exactly 4 MF modules are set. Either
            ' way RM300MF is blocked.
            FormRmBox.PanelRM300MF.Enabled = False

        Else
            ' RMx00 が全て設定されている場合は、PanelRM300MF を無効にする。
            For ii = 0 To m_SetData.Configuration.MAX_VA_RM_KIND_NUM - 1
                ' A value of 0 marks an empty slot, and only columns 0 and 1 are checked. With
                ' rows (5,6) then (7,0), the count reaches 1 and then the empty slot enables the
                ' panel. With two full rows, the second row brings the count to 2 and disables it.
                ' If the table runs out first, the panel keeps its previous state.
                If m_SetData.Configuration.VaRmKind(ii, 0) = 0 OrElse
                    m_SetData.Configuration.VaRmKind(ii, 1) = 0 Then

                    ' The first row with a free slot decides the result, so later rows are never
                    ' examined.
                    FormRmBox.PanelRM300MF.Enabled = True
                    Exit For
                Else
                    nVaRmKindCount += 1
                    If nVaRmKindCount = 2 Then
                        FormRmBox.PanelRM300MF.Enabled = False
                        Exit For
                    End If
                End If
            Next
        End If

        ' RM: RMx00モジュール数
        If (m_SetData.Configuration.VaMfNumber + m_SetData.Configuration.VaRmNumber >= 8) OrElse
            (m_SetData.Configuration.VaRmNumber = 4) Then
            ' RM200Mをまだ追加できるユニットがあるか
            For ii = 0 To m_SetData.Configuration.CmnVeNumber - 1
                ' Once the limit is reached, the panel stays enabled if any unit from 0 to
                ' CmnVeNumber-1 still has fewer than LOCAL_RM_NUMBER_MAX RMs. With CmnVeNumber = 0
                ' the loop never runs, so the panel is disabled.
                If m_SetData.Configuration.Ve(ii).RmNumber < LOCAL_RM_NUMBER_MAX Then
                    isEnabled = False
                    Exit For
                End If
            Next
        Else
            ' Below the limit, RM200M is always enabled.
            isEnabled = False
        End If

        If isEnabled Then
            ' RM200Mを追加できるところがないので、RM200Mを無効にする。
            FormRmBox.PanelRM200M.Enabled = False
        Else
            FormRmBox.PanelRM200M.Enabled = True
        End If

    End Sub

    ''' <summary>
    '''     指定したVeの次のVeが存在するかチェックする
    ''' </summary>
    Public Function isNextUnit(ByVal vave As Integer) As Boolean
        Dim ret As Boolean = True
        ' The test reduces to vave >= CmnVeNumber. With CmnVeNumber = 2, vave 1 gives 3 <= 2,
        ' which is false, so the result is True. vave 2 gives 3 <= 3, so the result is False.
        If (m_SetData.Configuration.CmnVeNumber + 1) <= vave + 1 Then ret = False
        Return ret
    End Function

    ''' <summary>
    '''     引数で指定されたRMx00のx0Raを検索する
    '''     <para>retRowIdx,retColIdx = SetDataを参照</para>
    ''' </summary>
    ''' <remarks></remarks>
    Public Function GetVaRmKindPos(ByVal rmKind As Integer, ByRef rowIdx As Integer, ByRef colIdx As Integer) As Boolean
        ' The scan is row-major and returns the first match. On no match it returns False and
        ' leaves rowIdx and colIdx untouched, so callers must not read them then. Because
        ' SetRmBoxEnabled treats 0 as an empty slot, passing rmKind 0 would match the first empty
        ' slot.
        Dim retBool As Boolean = False

        For ii As Integer = 0 To m_SetData.Configuration.MAX_VA_RM_KIND_NUM - 1
            For jj As Integer = 0 To m_SetData.Configuration.MAX_VA_RM_KIND_COL_NUM - 1
                If (m_SetData.Configuration.VaRmKind(ii, jj) = rmKind) Then
                    rowIdx = ii
                    colIdx = jj

                    Return True

                End If
            Next
        Next

        Return retBool
    End Function

    ''' <summary>
    '''     設定用RMxxx表示ウィンドウの座標をセットする
    ''' </summary>
    Public Sub SetFormRmBoxLocation()
        ' Manual start position is required, or the Location set below is ignored when the form is
        ' shown.
        FormRmBox.StartPosition = System.Windows.Forms.FormStartPosition.Manual

        Dim locX, locY As Integer
        locX = FormMain.Location.X
        ' Aligns the bottom edge of FormRmBox with the bottom edge of FormMain. The next lines
        ' then shift it 170 pixels right and NON_DISPLAY_TIME pixels up.
        locY = FormMain.Location.Y + FormMain.Height - FormRmBox.Height
        locX = locX + 170
        locY = locY - NON_DISPLAY_TIME

        FormRmBox.Location = New System.Drawing.Point(locX, locY)

    End Sub
#End Region


#Region "Log File Process"
    ''' <summary>
    '''    Logファイルをcsv形式から独自形式のLDBに変換する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertLogBinFileFromCsv() As Boolean
        Dim logBinFilePath As String = ""
        Dim csvFilePath As String = ""
        Dim saveBinFilePath As String = ""

        Dim BinDataOut As String = ""

        ' Each record takes 32 bytes; the buffer starts at 1024 records and grows as needed.
        Dim outBin(32767) As Byte
        ' Cnt is both the next write offset in outBin and the number of bytes finally written to
        ' the file.
        Dim Cnt As Integer = 0

        ' Holds the low 8 bits of the current field, for fields stored as a single byte.
        Dim excludedBytes As Byte = 0
        ' Two-byte buffer filled by ConvLong2Byte for the fields stored as two bytes (0, 10, 13
        ' and 14).
        Dim value() As Byte = New Byte(1) {}
        Dim Value2 As Long = 0L

        Dim tmpInt As Integer = 0

        Dim ret_dr As DialogResult = DialogResult.OK

        Dim iLoopIdx = 0

        Dim sw As New Stopwatch()
        sw.Start()

        '=== Csv file select
        csvFilePath = ShowOpenDialog(ClsLanguage.FileFilterLogCSV, "")
        ' A cancelled open dialog returns False before any file is created.
        If String.IsNullOrEmpty(csvFilePath) Then
            Return False
        End If

        ' The chosen path comes back through the ByRef saveBinFilePath. Anything other than OK, or
        ' an empty path, aborts the conversion.
        ret_dr = ShowSaveDialog(ClsLanguage.FileFilterLog, "", "", FormMain, saveBinFilePath)
        If ret_dr <> DialogResult.OK OrElse String.IsNullOrEmpty(saveBinFilePath) Then
            Return False
        End If

        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(csvFilePath, System.Text.Encoding.Default)
            parser.TextFieldType = FileIO.FieldType.Delimited
            parser.SetDelimiters(",")
            Dim currentRow As String()

            '=== Read one row
            Try
                ' The first row is treated as a header. Only its field count is checked, and it is
                ' never converted.
                currentRow = parser.ReadFields()

                '=== Log Items Length Check
                If currentRow.Length <> STRING_LENGTH_MAX Then
                    ' A count mismatch returns False. Nothing has been written yet, because the
                    ' output file is created only after the whole CSV has been parsed.
                    Trace.WriteLine("Log Item number disagreement")
                    Return False
                End If

            Catch exPaser As Microsoft.VisualBasic.FileIO.MalformedLineException
                Trace.WriteLine("Line " & exPaser.Message & "is not valid and will be skipped.")
                Return False
            End Try

            While Not parser.EndOfData
                '=== Read other row
                Try
                    currentRow = parser.ReadFields()

                    If currentRow.Length <> STRING_LENGTH_MAX Then
                        Trace.WriteLine("Log Data number disagreement")
                        Return False
                    End If

                    ' Guarantees 32 free bytes before each record. When Cnt is 32768 before the
                    ' 1025th record, 32768 + 32 exceeds the 32768-byte buffer, so it grows to
                    ' 65536.
                    If Cnt + 32 > outBin.Length Then
                        ReDim Preserve outBin(outBin.Length * 2 - 1)
                    End If

                    ' 20,rm100/rm100ds,1,1,1,1,none,1,1,128,1,1,2012/09/20,18:24:33
                    For iLoopIdx = 0 To currentRow.Length - 1
                        ' Every field must parse as an integer. Long.Parse throws a
                        ' FormatException otherwise, which the MalformedLineException handler
                        ' below does not catch, so the exception leaves the method.
                        Value2 = Long.Parse(currentRow(iLoopIdx))
                        ' Masking first keeps the value in 0–255, so CByte cannot overflow. 300
                        ' becomes 44 and -1 becomes 255.
                        excludedBytes = CByte(Value2 And &HFF) 'Lower 1 byte

                        Select Case iLoopIdx
                            Case 0 ' ログカウント
                                ConvLong2Byte(Value2, value, 1)
                                outBin(Cnt) = value(0)
                                Cnt = Cnt + 1
                                outBin(Cnt) = value(1)
                                Cnt = Cnt + 1

                            Case 1 ' ログ発生タイミング
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 2 ' アドレス
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 3 ' ログ種別
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 4 ' ログ内容
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 5 ' 詳細1
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 6 ' 詳細2
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 7 ' 発生装置
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 8 ' ユニット
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 9 ' ループ
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1
                            Case 10 ' 電源OFF前カウント
                                ConvLong2Byte(Value2, value, 1)
                                outBin(Cnt) = value(0)
                                Cnt = Cnt + 1
                                outBin(Cnt) = value(1)
                                Cnt = Cnt + 1

                            Case 11 ' 詳細3
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1

                            Case 12 ' 火災検知ゾーン
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1
                            Case 13 ' 監視カメラIP
                                ConvLong2Byte(Value2, value, 1)
                                outBin(Cnt) = value(0)
                                Cnt = Cnt + 1
                                outBin(Cnt) = value(1)
                                Cnt = Cnt + 1

                            Case 14 ' ポート番号
                                ConvLong2Byte(Value2, value, 1)
                                outBin(Cnt) = value(0)
                                Cnt = Cnt + 1
                                outBin(Cnt) = value(1)
                                Cnt = Cnt + 1

                            Case 15 ' 操作引数（監視カメラ機種種別）
                                outBin(Cnt) = excludedBytes
                                Cnt = Cnt + 1
                        End Select
                    Next
                    ' For a 16-field row, fields 0, 10, 13 and 14 take two bytes and the other
                    ' twelve take one byte each, 20 bytes in total. These 12 zero bytes pad the
                    ' record to 32.
                    For iLoopIdx = 1 To 12
                        outBin(Cnt) = 0
                        Cnt = Cnt + 1
                    Next

                Catch exPaser As Microsoft.VisualBasic.FileIO.MalformedLineException
                    Trace.WriteLine("Line " & exPaser.Message & "is not valid and will be skipped.")
                    Return False
                End Try

            End While
        End Using

        ' FileMode.Create overwrites any existing file at the chosen path.
        Dim fileLogBinWirte As New IO.FileStream(
            saveBinFilePath, IO.FileMode.Create, IO.FileAccess.Write)


        ' The header is HISTORY_ID_CODE formatted with the output file name and padded to 32
        ' characters. A longer string is cut to its first 32 bytes by the Write call. ASCII
        ' encoding turns non-ASCII characters in the name into '?'.
        BinDataOut = String.Format(HISTORY_ID_CODE, System.IO.Path.GetFileName(saveBinFilePath))
        BinDataOut = BinDataOut.PadRight(32)  ' 書き込む文字列の長さを揃える。
        Dim dataOut() As Byte = System.Text.Encoding.ASCII.GetBytes(BinDataOut)

        ' Write Header & Data
        fileLogBinWirte.Write(dataOut, 0, 32)
        ' Writes only the Cnt bytes actually filled, not the spare buffer capacity. The same
        ' 32-byte block is then repeated as a trailer.
        fileLogBinWirte.Write(outBin, 0, Cnt)
        fileLogBinWirte.Write(dataOut, 0, 32)
        fileLogBinWirte.Close()

        sw.Stop()
        Dim usedSec As Double = sw.ElapsedTicks / Stopwatch.Frequency

        Return True

    End Function
#End Region


#Region "Set Data Process"

    Public Sub WriteSetDataFileBin(ByVal filePath As String)
        Logger.Debug("")

        ' BinaryFormatter writes the whole m_SetData object graph, so ClassSetData and every type
        ' it reaches must be serializable.
        Dim IFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

        '----------------------------------------
        ' write set data(write to the file)
        '----------------------------------------
        Dim SetStream As New IO.FileStream(filePath, IO.FileMode.Create)
        ' Finally closes the stream even when Serialize throws, so the handle is released before
        ' the exception reaches the caller.
        Try
            IFormatter.Serialize(SetStream, m_SetData)
        Finally
            SetStream.Close()
        End Try

        ' The checksum header is added only when serialization succeeded. A failed serialization
        ' goes to the caller and leaves the truncated or partial file without a header.
        Call WriteBinData(filePath)
    End Sub

    ''' <summary>
    ''' 独自形式の設定ファイルを作る（ファイルの先頭にチェックサムを付加する）
    ''' </summary>
    ''' <param name="sFilePath"></param>
    ''' <remarks></remarks>
    Public Sub WriteBinData(ByVal sFilePath As String)

        ' Reads the whole serialized file into memory, then rewrites the same path as an 8-byte
        ' checksum followed by the original bytes.
        Dim binData() As Byte

        '### ファイルチェックサム用チェックサムをかける(7/21)
        Dim steramFile As New System.IO.FileStream(
            sFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' ReDim takes an upper bound, hence Length - 1. An empty file gives a zero-length array, a
        ' checksum of 0, and an output of 8 zero bytes. CInt limits files to under 2 GB.
        ReDim binData(CInt(steramFile.Length - 1))

        ' ファイルを読み込む
        steramFile.Read(binData, 0, binData.Length)
        ' The read stream must be closed here, because the same path is reopened for writing
        ' below.
        steramFile.Close()

        'チェックサム計算
        Dim dwChecksum As ULong = 0
        Dim i As Integer
        ' The checksum is a plain unsigned sum of every byte. Bytes 0x01 and 0xFF give 256. Since
        ' any existing content is summed, calling this twice on one file adds a second header.
        For i = 0 To binData.Length - 1
            dwChecksum += binData(i)
        Next
        Dim writeErrorData() As Byte
        ' FileMode.Create truncates the file. This is only possible because its full content is
        ' already held in binData.
        Dim fileWrite As New System.IO.FileStream(
            sFilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write)

        ' GetBytes on a ULong gives 8 bytes in the machine's byte order, which is little-endian on
        ' x86 and x64.
        writeErrorData = System.BitConverter.GetBytes(dwChecksum)

        ' ヘッダー（チェックサム）を書きこむ
        fileWrite.Write(writeErrorData, 0, writeErrorData.Length)
        ' ファイルの内容を書きこむ
        fileWrite.Write(binData, 0, binData.Length)

        fileWrite.Close()

    End Sub

    ''' <summary>
    ''' 引数で指定されたパスからファイルの格納されているディレクトリパスを取得する
    ''' </summary>
    ''' <param name="filePath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFileDir(ByVal filePath As String) As String
        ' A path that GetDirectoryName rejects is logged and yields "". For a root path,
        ' GetDirectoryName itself returns Nothing without throwing.
        Dim retLogDir As String = ""
        Dim fileDir As String = ""

        Try
            retLogDir = System.IO.Path.GetDirectoryName(filePath)
        Catch ex As Exception
            fileDir = "ファイルパスからディレクトリ情報取得エラー = " & filePath
            Logging(0, "エラー：" & fileDir)
        End Try

        Return retLogDir
    End Function

    ''' <summary>
    ''' V1DATA9用のAI/RMX00の情報を取得する
    ''' </summary>
    ''' <param name="priAiRm"></param>
    ''' <remarks></remarks>
    Public Sub GetAiRmInfo(ByRef priAiRm() As Integer)

        ' Produces a compacted list of the kinds present in VaRmKind, in the fixed order below.
        ' With only RM100ED and RM300MF set, the result is [RM100ED, RM300MF, 0, …]. The array
        ' needs room for up to eight entries.
        Dim aiRmIdx As Integer = 0
        Dim vaRmKindIdx1 As Integer = 0
        Dim vaRmKindIdx2 As Integer = 0

        Dim idx As Integer = 0

        ' Clearing first makes every unused tail entry 0. The positions returned by GetVaRmKindPos
        ' are ignored.
        For idx = LBound(priAiRm) To UBound(priAiRm)
            priAiRm(idx) = 0
        Next

        aiRmIdx = 0

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100MRDMDS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRm(aiRmIdx) = ModuleConstantCommon.VA_RM_KIND_RM100MRDMDS
            aiRmIdx = aiRmIdx + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100ED, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRm(aiRmIdx) = ModuleConstantCommon.VA_RM_KIND_RM100ED
            aiRmIdx = aiRmIdx + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100FS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRm(aiRmIdx) = ModuleConstantCommon.VA_RM_KIND_RM100FS
            aiRmIdx = aiRmIdx + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100BS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRm(aiRmIdx) = ModuleConstantCommon.VA_RM_KIND_RM100BS
            aiRmIdx = aiRmIdx + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM300MF, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRm(aiRmIdx) = ModuleConstantCommon.VA_RM_KIND_RM300MF
            aiRmIdx = aiRmIdx + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM200MF_RM2208DU, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRm(aiRmIdx) = ModuleConstantCommon.VA_RM_KIND_RM200MF_RM2208DU
            aiRmIdx = aiRmIdx + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM501RTR, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRm(aiRmIdx) = ModuleConstantCommon.VA_RM_KIND_RM501RTR
            aiRmIdx = aiRmIdx + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM500SIO, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRm(aiRmIdx) = ModuleConstantCommon.VA_RM_KIND_RM500SIO
            aiRmIdx = aiRmIdx + 1
        End If
    End Sub

    Public Sub InitSetDataFromDefault()
        ' Order matters here. Defaults go into m_SetData, then message data and RM names are
        ' built, and only then is m_SetData copied into m_SetDataDefault as the snapshot.
        FormMain.SetDefaultSetData(m_SetData)
        FormMain.InitSetDataWithMessageData()
        Call InitRmNameForRmSwL()

        CopyDefaultSetData(m_SetData, m_SetDataDefault)
    End Sub

    Public Sub InitSetDataFromFile()
        ' Copies in the opposite direction from InitSetDataFromDefault. The m_SetDataDefault
        ' snapshot overwrites the fields CopyDefaultSetData covers in m_SetData, and other fields
        ' keep their loaded values.
        CopyDefaultSetData(m_SetDataDefault, m_SetData)
        FormMain.InitSetDataWithMessageData()
        Call InitRmNameForRmSwL()
    End Sub

#Region "Open SET data file."
    ''' <summary>
    '''     設定データテキストファイルの内容を比較
    ''' </summary>
    ''' <param name="file1"></param>
    ''' <param name="file2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FileCompareSetDataText(ByVal file1 As String, ByVal file2 As String) As Boolean
        Dim contentFile1 As String = ""
        Dim contentFile2 As String = ""
        Dim lines1 As String()
        Dim lines2 As String()

        Dim iLine As Integer = 0
        Dim sw As New Stopwatch()
        sw.Start()

        ' Identical path strings count as equal without reading. Different spellings of the same
        ' file are still read and compared.
        If file1 = file2 Then Return True

        Try
            '高速化のため以下、処理追加(2013.03.08)（start）
            Using sr = New IO.StreamReader(file1, System.Text.Encoding.GetEncoding(EncodeName))
                contentFile1 = sr.ReadToEnd()
            End Using

            Using sr = New IO.StreamReader(file2, System.Text.Encoding.GetEncoding(EncodeName))
                contentFile2 = sr.ReadToEnd()
            End Using

            ' Normalizing CRLF to LF makes files that differ only in Windows or Unix line endings
            ' compare equal. A lone CR is left as it is.
            contentFile1 = contentFile1.Replace(ControlChars.CrLf, ControlChars.Lf)
            contentFile2 = contentFile2.Replace(ControlChars.CrLf, ControlChars.Lf)
            lines1 = contentFile1.Split(ControlChars.Lf)
            lines2 = contentFile2.Split(ControlChars.Lf)

            ' 両方のファイルの行数が異なれば、設定が異なる
            If lines1.Length <> lines2.Length Then
                ' Different line counts mean different settings, so no line needs to be compared.
                Return False
            End If

            '高速化のため以下、処理追加（end）

            ' 1行ずつ比較する（ファイル作成日時の行は除く）
            For iLine = LBound(lines1) To UBound(lines1)
                ' CompareTo is culture-sensitive under the current culture. A differing line is
                ' tolerated only if file1's line starts with SDF_ID_HEADER_DATE, so the file-date
                ' line is ignored.
                If lines1(iLine).CompareTo(lines2(iLine)) <> 0 Then
                    If lines1(iLine).StartsWith(SDF_ID_HEADER_DATE) Then
                        Continue For
                    Else
                        Return False
                    End If
                End If

            Next
        Catch ex As Exception
            ' Any read error, such as a missing file or an unknown EncodeName, is reported as the
            ' files being different.
            Return False
        End Try

        sw.Stop()
        Dim usedSec As Double = sw.ElapsedTicks / Stopwatch.Frequency

        Return True
    End Function
#End Region

    ''' <summary>
    '''     指定されたプライオリティの状態を示す文字列を取得する。
    ''' </summary>
    ''' <param name="priority">取得対象のプライオリティ</param>
    ''' <param name="intAtt">内部アッテの状態に該当する文字列を格納する変数</param>
    ''' <param name="extAtt">外部アッテの状態に該当する文字列を格納する変数</param>
    ''' <param name="mstVol">マスターボリュームの状態に該当する文字列を格納する変数</param>
    ''' <remarks></remarks>
    Public Sub GetGenPriorityInfo(ByVal priority As Integer, ByRef intAtt As String, _
                                   ByRef extAtt As String, ByRef mstVol As String)

        ' priority is 1-based, so priority 1 reads row 0 of TB_GenPriorityDispInfo. Priority 0
        ' would index row -1 and throw.
        Dim targetRow As Integer = priority - 1
        Dim targetCol As Integer = 0
        Dim retString As String = ""

        For targetCol = 0 To 2
            ' Each of the three columns maps 1 to the bypass label, 2 to the used label and
            ' anything else to "". The result goes to whichever output's PRIORITY_INFO_IDX
            ' constant equals that column.
            Select Case TB_GenPriorityDispInfo(targetRow, targetCol)
                Case 1
                    retString = ClsLanguage.LabelPrioprityBypass
                Case 2
                    retString = ClsLanguage.LabelPriorityUsed
                Case Else
                    retString = ""
            End Select

            Select Case targetCol
                Case ModuleConstantCommon.PRIORITY_INFO_IDX_INT_ATT
                    intAtt = retString
                Case ModuleConstantCommon.PRIORITY_INFO_IDX_EXT_ATT
                    extAtt = retString
                Case ModuleConstantCommon.PRIORITY_INFO_IDX_MST_VOL
                    mstVol = retString
            End Select
        Next
    End Sub

    ''' <summary>
    '''     引数の配列に一般AIRM100xxx,300の名称を格納
    ''' </summary>
    ''' <param name="priAiRmName"></param>
    ''' <remarks></remarks>
    Public Sub GetGenAiRmName(ByVal priAiRmName() As String)
        ' aiRmIdx compacts the output array. aiFRmNum counts the RM100 kinds present first, so the
        ' later kinds take names after them in VaAIRm. With RM100MRDMDS, RM100BS, RM300MF and
        ' RM500SIO present, aiFRmNum is 2, so entries 0 and 1 get VaAIRm(2) and VaAIRm(3).
        Dim aiRmIdx As Integer = 0
        Dim vaRmKindIdx1 As Integer = 0
        Dim vaRmKindIdx2 As Integer = 0

        Dim aiFRmNum As Integer = 0

        aiRmIdx = 0
        vaRmKindIdx1 = 0
        vaRmKindIdx2 = 0

        ' The four RM100 kinds only advance aiFRmNum and write no name. Output entries that are
        ' not reached are left unchanged, not cleared.
        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100MRDMDS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            aiFRmNum = aiFRmNum + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100ED, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            aiFRmNum = aiFRmNum + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100FS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            aiFRmNum = aiFRmNum + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100BS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            aiFRmNum = aiFRmNum + 1
        End If

        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM300MF, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            ' The array is passed ByVal, but it is still the caller's array, so these element
            ' writes are visible to the caller.
            priAiRmName(aiRmIdx) = m_SetData.Naming.VaAIRm(aiFRmNum).Name
            aiRmIdx = aiRmIdx + 1
            aiFRmNum = aiFRmNum + 1
        End If
        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM200MF_RM2208DU, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRmName(aiRmIdx) = m_SetData.Naming.VaAIRm(aiFRmNum).Name
            aiRmIdx = aiRmIdx + 1
            aiFRmNum = aiFRmNum + 1
        End If
        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM501RTR, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRmName(aiRmIdx) = m_SetData.Naming.VaAIRm(aiFRmNum).Name
            aiRmIdx = aiRmIdx + 1
            aiFRmNum = aiFRmNum + 1
        End If
        If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM500SIO, vaRmKindIdx1, vaRmKindIdx2)) = True Then
            priAiRmName(aiRmIdx) = m_SetData.Naming.VaAIRm(aiFRmNum).Name
            aiRmIdx = aiRmIdx + 1
            aiFRmNum = aiFRmNum + 1
        End If

    End Sub

    Public Sub GetEmgPriName(ByRef emgName() As String)
        Dim emgIdx As Integer = 0
        Dim vaRmKindIdx1 As Integer = 0
        Dim vaRmKindIdx2 As Integer = 0

        Dim chIdx As Integer = 0

        emgIdx = 0

        ' One output entry per TB_EmgSoundSourceName index. emgIdx advances on every pass, so
        ' indices with no Case leave their entry unchanged.
        For chIdx = LBound(TB_EmgSoundSourceName) To UBound(TB_EmgSoundSourceName)
            Select Case chIdx
                ' The channel order differs from the VaAIRm order. Channels 0, 1, 3 and 4 use
                ' VaAIRm 0, 2, 1 and 3. Each name is used only when its RM kind is present in
                ' VaRmKind, and is "" otherwise.
                Case 0       ' AI-RM1
                    If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100MRDMDS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
                        emgName(emgIdx) = m_SetData.Naming.VaAIRm(0).Name
                    Else
                        emgName(emgIdx) = ""
                    End If
                Case 3       ' AI-RM2
                    If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100ED, vaRmKindIdx1, vaRmKindIdx2)) = True Then
                        emgName(emgIdx) = m_SetData.Naming.VaAIRm(1).Name
                    Else
                        emgName(emgIdx) = ""
                    End If
                Case 1       ' AI-RM3
                    If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100FS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
                        emgName(emgIdx) = m_SetData.Naming.VaAIRm(2).Name
                    Else
                        emgName(emgIdx) = ""
                    End If

                Case 4       ' AI-RM4
                    If (GetVaRmKindPos(ModuleConstantCommon.VA_RM_KIND_RM100BS, vaRmKindIdx1, vaRmKindIdx2)) = True Then
                        emgName(emgIdx) = m_SetData.Naming.VaAIRm(3).Name
                    Else
                        emgName(emgIdx) = ""
                    End If
                Case 2       ' AI-FM
                    emgName(emgIdx) = ClsLanguage.LabelNamingFiremansMike

                Case 5       ' EV-SG
                    emgName(emgIdx) = TB_EmgEvSoundSourceName(0)
                Case 6       ' EV-BG
                    emgName(emgIdx) = TB_EmgEvSoundSourceName(1)

            End Select
            emgIdx = emgIdx + 1
        Next

    End Sub

    ''' <summary>
    '''     設定ファイル自動修復処理
    '''     機能：Errorlistファイルが存在する場合、ユーザーへの確認メッセージを表示し、設定データのアップロードを行う。
    '''     注意：本関数内では、ユーザーデフォルトファイル、ユーザーバックアップファイル生成処理は行わない
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ErrorListAutoRepair() As Integer
        ' Returns 0 when there is no error list, 1 when the user declines the repair and 2 when
        ' the user accepts it.
        Dim isErrorListFileExit As Boolean = False
        Dim retRepair As Integer = 0

        isErrorListFileExit = isErrorListInfo()

        If isErrorListFileExit = True Then
            Dim repairUDR As DialogResult = ShowQuestion(ClsLanguage.QustionMessageSetDataRepair, FormMain)
            ' Only a Yes answer means repair. No, or closing the dialog, gives 1 and also shows
            ' the discontinuance message.
            If repairUDR = Windows.Forms.DialogResult.Yes Then
                ' Errorlistファイルが存在して、ユーザーがOK（修復を行う）を選択
                retRepair = 2
            Else
                ' Errorlistファイルが存在するが、修復は行わない
                retRepair = 1
                ShowInformation(ClsLanguage.MessageSetDataUploadDiscontinuance, FormMain)
            End If
        End If

        Return retRepair
    End Function

    Public Function isInstalledPrinter() As Boolean
        Dim buf As String
        Dim bRtn As Boolean = False

        ' Finding one printer is enough, so the loop leaves after the first entry. With none
        ' installed, the result stays False.
        For Each buf In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            bRtn = True
            Exit For
        Next

        Return bRtn
    End Function

    ''' <summary>
    ''' toSetData is an object, so its fields are changed in place whether or not it is passed
    ''' ByRef. Only the fields named here are copied.
    ''' </summary>
    Public Sub CopyDefaultSetData(ByVal fromSetData As ClassSetData, ByRef toSetData As ClassSetData)
        Dim numOfEmgInfo As Integer = 0

        Dim tmpInt As Integer = 0
        Dim vaIdx As Integer = 0
        Dim unitIdx As Integer = 0
        Dim rmIdx As Integer = 0
        Dim colRmIdx As Integer = 0

        Dim surveyGroup As Integer = 0
        Dim surveyItem As Integer = 0
        Dim surveyDay As Integer = 0

        toSetData.Configuration.CmnVeNumber = fromSetData.Configuration.CmnVeNumber
        toSetData.Emergency.TalkChime = fromSetData.Emergency.TalkChime

        numOfEmgInfo = (m_SetData.Configuration.CmnVeNumber + 1) * 6

        toSetData.Configuration.SystemType = fromSetData.Configuration.SystemType

        toSetData.Configuration.CmnExternalAtt = fromSetData.Configuration.CmnExternalAtt
        toSetData.Configuration.CmnEOL = fromSetData.Configuration.CmnEOL
        toSetData.Configuration.CmnStanbyAmpNumber = fromSetData.Configuration.CmnStanbyAmpNumber
        toSetData.Configuration.VaSubAmpNumber = fromSetData.Configuration.VaSubAmpNumber

        toSetData.Configuration.VaRmNumber = fromSetData.Configuration.VaRmNumber
        toSetData.Configuration.VaMfNumber = fromSetData.Configuration.VaMfNumber

        ' The loop bounds come from fromSetData, so toSetData must have tables at least as large.
        For unitIdx = 0 To fromSetData.Configuration.MAX_VA_RM_KIND_NUM - 1
            For colRmIdx = 0 To fromSetData.Configuration.MAX_VA_RM_KIND_COL_NUM - 1
                toSetData.Configuration.VaRmKind(unitIdx, colRmIdx) = fromSetData.Configuration.VaRmKind(unitIdx, colRmIdx)
            Next
        Next

        For unitIdx = 0 To fromSetData.Configuration.MAX_VA_RM_KIND_NUM - 1
            For colRmIdx = 0 To fromSetData.Configuration.MAX_VA_RM_KIND_COL_NUM - 1
                toSetData.Configuration.VaRmName(unitIdx, colRmIdx) = fromSetData.Configuration.VaRmName(unitIdx, colRmIdx)
            Next
        Next

        For unitIdx = 0 To fromSetData.Configuration.MAX_VA_RM_KIND_NUM - 1
            For colRmIdx = 0 To fromSetData.Configuration.MAX_VA_RM_KIND_COL_NUM - 1
                toSetData.Configuration.VaRmId(unitIdx, colRmIdx) = fromSetData.Configuration.VaRmId(unitIdx, colRmIdx)
            Next
        Next

        For rmIdx = 0 To fromSetData.Naming.AI_IDX_MAX - 1
            toSetData.Naming.VaAIRm(rmIdx).Name = fromSetData.Naming.VaAIRm(rmIdx).Name
        Next

        ' Mf info
        For rmIdx = 0 To fromSetData.Configuration.MAX_VA_MF_NUM - 1
            toSetData.Configuration.VaMf(rmIdx).Rm320Number = fromSetData.Configuration.VaMf(rmIdx).Rm320Number
        Next

        For rmIdx = 0 To fromSetData.Configuration.MAX_VA_RM_NUM - 1
            ' Uses the default indexed property of Configuration, which is separate from the VaMf
            ' array copied above.
            toSetData.Configuration(rmIdx).Rm210Number = fromSetData.Configuration(rmIdx).Rm210Number
        Next

        toSetData.Configuration.VaName = fromSetData.Configuration.VaName

        CopySetDataNamingVa(fromSetData, toSetData)

        ' Copies emergency indices 1 to MAX_EMG_INDEX-1; index 0 is not passed to CopySetDataE.
        For vaIdx = 1 To fromSetData.Emergency.MAX_EMG_INDEX - 1
            CopySetDataE(vaIdx, fromSetData, toSetData)
        Next

        ' Zones 0 to 89 are each copied with their name and 60 channel values.
        For zoneIdx = 0 To 89
            toSetData(zoneIdx).Name = fromSetData(zoneIdx).Name
            For chIdx = 0 To 59
                toSetData(zoneIdx)(chIdx) = fromSetData(zoneIdx)(chIdx)
            Next
        Next

        For chIdx = 0 To 59
            toSetData(89)(chIdx) = fromSetData(89)(chIdx)
        Next

        For genIdx = 0 To fromSetData.General.MAX_GENERAL_INDEX - 1
            toSetData.General(genIdx).No = fromSetData.General(genIdx).No
            toSetData.General(genIdx).SoundSourceNameIdx = fromSetData.General(genIdx).SoundSourceNameIdx
            toSetData.General(genIdx).OutputTerminalNameIdx = fromSetData.General(genIdx).OutputTerminalNameIdx
            toSetData.General(genIdx).ZoneNameIdx = fromSetData.General(genIdx).ZoneNameIdx

            Select Case genIdx
                Case ModuleConstantCommon.GEN_BGM1_INDEX
                    toSetData.General(genIdx).SoundSourceNameIdx = fromSetData.General(genIdx).SoundSourceNameIdx
                    toSetData.General(genIdx).ZoneNameIdx = fromSetData.General(genIdx).ZoneNameIdx

                Case ModuleConstantCommon.GEN_BGM2_INDEX
                    toSetData.General(genIdx).SoundSourceNameIdx = fromSetData.General(genIdx).SoundSourceNameIdx
                    toSetData.General(genIdx).ZoneNameIdx = fromSetData.General(genIdx).ZoneNameIdx

                Case ModuleConstantCommon.GEN_BGM1_REMOTE_INDEX
                    toSetData.General(genIdx).SoundSourceNameIdx = fromSetData.General(genIdx).SoundSourceNameIdx
                    toSetData.General(genIdx).ZoneNameIdx = fromSetData.General(genIdx).ZoneNameIdx

                Case ModuleConstantCommon.GEN_BGM2_REMOTE_INDEX
                    toSetData.General(genIdx).SoundSourceNameIdx = fromSetData.General(genIdx).SoundSourceNameIdx
                    toSetData.General(genIdx).ZoneNameIdx = fromSetData.General(genIdx).ZoneNameIdx
            End Select
        Next

        For evacIdx = 0 To fromSetData.Emergency.MAX_EVAC_INDEX - 1
            toSetData.Emergency(evacIdx).No = fromSetData.Emergency(evacIdx).No
            toSetData.Emergency(evacIdx).SoundSourceNameIdx = fromSetData.Emergency(evacIdx).SoundSourceNameIdx
            toSetData.Emergency(evacIdx).OutputTerminalNameIdx = fromSetData.Emergency(evacIdx).OutputTerminalNameIdx
            toSetData.Emergency(evacIdx).ZoneNameIdx = fromSetData.Emergency(evacIdx).ZoneNameIdx
            toSetData.Emergency(evacIdx).ModeIdx = fromSetData.Emergency(evacIdx).ModeIdx
            toSetData.Emergency(evacIdx).BreakFuncIdx = fromSetData.Emergency(evacIdx).BreakFuncIdx
        Next


        toSetData.Emergency.Sw.Emergency = fromSetData.Emergency.Sw.Emergency
        toSetData.Emergency.Sw.Alert = fromSetData.Emergency.Sw.Alert
        toSetData.Emergency.Sw.Evacuate = fromSetData.Emergency.Sw.Evacuate
        toSetData.Emergency.Sw.Reset = fromSetData.Emergency.Sw.Reset


        ' The MF and RM helpers are called with 1-based indices 1 to 4.
        For mfIdx = 1 To 4
            CopySetDataMfVa(mfIdx, fromSetData, toSetData)
        Next


        For rmIdx = 1 To 4
            CopySetDataRmVa(rmIdx, fromSetData, toSetData)
        Next

        ' General
        toSetData.General.Priority.Control = fromSetData.General.Priority.Control
        For genIdx = 0 To fromSetData.General.Priority.MAX_PRIORITY_COUNT - 1
            toSetData.General.Priority(genIdx) = fromSetData.General.Priority(genIdx)
        Next

        ' Survey
        For surveyGroup = 0 To SURV_GROUP_IDX_MAX
            ' SURV_GROUP_IDX_MAX and SURV_ITEM_IDX_MAX are inclusive bounds here. Each item copies
            ' a 6-by-10 on/off grid.
            toSetData.SurvGroup(surveyGroup).StatusOutput = fromSetData.SurvGroup(surveyGroup).StatusOutput
            For surveyItem = 0 To SURV_ITEM_IDX_MAX
                For surveyDay = 0 To 5
                    For tmpInt = 0 To 9
                        toSetData.SurvGroup(surveyGroup)(surveyItem).OnOff(surveyDay, tmpInt) = fromSetData.SurvGroup(surveyGroup)(surveyItem).OnOff(surveyDay, tmpInt)
                    Next
                Next
            Next
        Next

        For surveyDay = 0 To 1

            ' For SURV_12V_RESET, both Hour and Interval are copied. The other entry copies only
            ' Interval, because its Hour is assigned to itself and keeps the target's value.
            Select Case surveyDay
                Case ModuleConstantCommon.SURV_12V_RESET
                    toSetData.SurvTime(surveyDay).Hour = fromSetData.SurvTime(surveyDay).Hour
                    toSetData.SurvTime(surveyDay).Interval = fromSetData.SurvTime(surveyDay).Interval
                Case Else
                    toSetData.SurvTime(surveyDay).Hour = toSetData.SurvTime(surveyDay).Hour
                    toSetData.SurvTime(surveyDay).Interval = fromSetData.SurvTime(surveyDay).Interval
            End Select
        Next

    End Sub

    Public Sub CopySetDataNamingVa(ByVal fromSetData As ClassSetData, ByRef toSetData As ClassSetData)
        Dim accessIdx As Integer = 0

        ' Loop bounds come from ModuleConstantCommon rather than from the objects, so both
        ' instances must have arrays of at least those sizes. Names and pre-announce tones are
        ' copied for terminals, AI BGM, AI RM and the contact inputs and outputs.
        For accessIdx = 0 To ModuleConstantCommon.NAME_TERMINAL_IDX_MAX_01 - 1
            toSetData.Naming(accessIdx).Name = fromSetData.Naming(accessIdx).Name
        Next

        For accessIdx = 0 To ModuleConstantCommon.AI_BGM_IDX_MAX - 1
            toSetData.Naming.VaAIBgm(accessIdx).Name = fromSetData.Naming.VaAIBgm(accessIdx).Name
        Next

        For accessIdx = 0 To ModuleConstantCommon.AI_IDX_MAX - 1
            toSetData.Naming.VaAIRm(accessIdx).Name = fromSetData.Naming.VaAIRm(accessIdx).Name
        Next

        For accessIdx = 0 To ModuleConstantCommon.NAME_TERMINAL_IDX_MAX_01 - 1
            toSetData.Naming(accessIdx).PreAnnounceTone = fromSetData.Naming(accessIdx).PreAnnounceTone
        Next

        For accessIdx = 0 To ModuleConstantCommon.AI_IDX_MAX - 1
            toSetData.Naming.VaAIRm(accessIdx).PreAnnounceTone = fromSetData.Naming.VaAIRm(accessIdx).PreAnnounceTone
        Next

        For accessIdx = 0 To ModuleConstantCommon.NAME_CONTACT_OUTPUT_IDX_MAX - 1
            toSetData.Naming.VaAOName(accessIdx).Name = fromSetData.Naming.VaAOName(accessIdx).Name
        Next


        For accessIdx = 0 To ModuleConstantCommon.NAME_CONTACT_INPUT_IDX_MAX - 1
            toSetData.Naming.VaCIGenName(accessIdx).Name = fromSetData.Naming.VaCIGenName(accessIdx).Name
        Next

        For accessIdx = 0 To ModuleConstantCommon.EMG_BGM_IDX_NUM_MAX_1 - 1
            toSetData.Naming.VaCIEmgName(accessIdx).Name = fromSetData.Naming.VaCIEmgName(accessIdx).Name
        Next


        For accessIdx = 0 To ModuleConstantCommon.NAME_CONTACT_INPUT_IDX_MAX - 1
            toSetData.Naming.VaCOGenName(accessIdx).Name = fromSetData.Naming.VaCOGenName(accessIdx).Name
        Next


        For accessIdx = 0 To ModuleConstantCommon.EMG_SG_IDX_NUM_MAX_1 - 1
            toSetData.Naming.VaCOEmgName(accessIdx).Name = fromSetData.Naming.VaCOEmgName(accessIdx).Name
        Next

    End Sub
#End Region


End Module
