Imports System.IO
Imports System.Text

Partial Public Module ModuleCommon

#Region "Log File Process"

    ''' <summary>
    ''' ログファイル(.M3L)を読み込み、表示するログ(m_LogInfo)にする
    ''' </summary>
    ''' <param name="path">ログファイルパス</param>
    ''' <returns>RET_RD_OK(0):成功 RET_RD_NG_FILE(1):読込エラー/サイズ不正 RET_RD_NOEXIST(5):ファイルなし
    ''' RET_RD_NG_HISTORY_ID_CODE(6):ヘッダ/トレーラ不一致</returns>
    ''' <remarks>
    ''' Layout as ConvertLogBinFileFromCsv (ModuleCommon.RmBoxAndDataProcess.vb) writes it: the 32-byte ID code
    ''' "VM3000VA:&lt;file name&gt;" space-padded, 32-byte records, the ID code again as trailer.
    ''' The converter writes CSV fields 0, 10, 13 and 14 as 2 bytes (LE) and the other twelve as
    ''' 1 byte, then 12 zero bytes. Those widths fit ClassLogBinData's fields in declaration order:
    '''  [0-1] Year (BYTE_ORDER_LOG)  [2] Month  [3] Day  [4] Hour  [5] Minute  [6] Second
    '''  [7] Mode  [8] Kind  [9] DataKind  [10] DataEquipment  [11] DataAddressH  [12] DataAddressL
    '''  [13] DataFactor  [14] DataDetail  [15] DataNoH  [16] DataNoL  [17] DataNoteH  [18] DataNoteL
    '''  [19] DataAction  [20-31] Extra (HISTORY_EXTRA_BYTE_SIZE)
    ''' The three H/L pairs sit on the converter's 2-byte fields; ConvToDispMsg joins them as
    ''' L*256+H, which gives back the little-endian value written there. Name is not in the record.
    ''' The records go to m_LogInfo.LogBinArray in file order; CreateDataGridView shows each one
    ''' through ConvToDispMsg (No = position + 1). On any error m_LogInfo is left as it was.
    ''' </remarks>
    Public Function ReadLogFile(ByVal path As String) As Integer
        Dim data() As Byte
        Dim binArray As New ArrayList
        Dim recNum As Integer
        Dim ofs As Integer
        Dim rec As ClassLogBinData

        If File.Exists(path) = False Then
            Return RET_RD_NOEXIST
        End If

        Try
            data = File.ReadAllBytes(path)
        Catch ex As Exception
            Logger.Error(ex)
            Return RET_RD_NG_FILE
        End Try

        ' ID code as the converter writes it (ASCII, space-padded, 32 bytes); case is ignored, as in
        ' Windows file names
        Dim idCode As String = Encoding.ASCII.GetString(Encoding.ASCII.GetBytes(
            String.Format(HISTORY_ID_CODE, System.IO.Path.GetFileName(path)).PadRight(HISTORY_ID_CODE_SIZE)), 0, HISTORY_ID_CODE_SIZE)

        If data.Length < HISTORY_ID_CODE_SIZE OrElse
            String.Compare(Encoding.ASCII.GetString(data, 0, HISTORY_ID_CODE_SIZE), idCode, StringComparison.OrdinalIgnoreCase) <> 0 Then
            Return RET_RD_NG_HISTORY_ID_CODE
        End If
        If data.Length < HISTORY_ID_CODE_SIZE * 2 OrElse
            (data.Length - HISTORY_ID_CODE_SIZE * 2) Mod HISTORY_REC_BYTE_SIZE <> 0 Then
            Return RET_RD_NG_FILE
        End If
        If String.Compare(Encoding.ASCII.GetString(data, data.Length - HISTORY_ID_CODE_SIZE, HISTORY_ID_CODE_SIZE), idCode, StringComparison.OrdinalIgnoreCase) <> 0 Then
            Return RET_RD_NG_HISTORY_ID_CODE
        End If

        recNum = (data.Length - HISTORY_ID_CODE_SIZE * 2) \ HISTORY_REC_BYTE_SIZE
        For i As Integer = 0 To recNum - 1
            ofs = HISTORY_ID_CODE_SIZE + i * HISTORY_REC_BYTE_SIZE
            rec = New ClassLogBinData

            rec.Year = CInt(Conv2ByteLong(New Byte() {data(ofs), data(ofs + 1)}, BYTE_ORDER_LOG))
            rec.Month = data(ofs + 2)
            rec.Day = data(ofs + 3)
            rec.Hour = data(ofs + 4)
            rec.Minute = data(ofs + 5)
            rec.Second = data(ofs + 6)
            rec.Mode = data(ofs + 7)
            rec.Kind = data(ofs + 8)
            rec.DataKind = data(ofs + 9)
            rec.DataEquipment = data(ofs + 10)
            rec.DataAddressH = data(ofs + 11)
            rec.DataAddressL = data(ofs + 12)
            rec.DataFactor = data(ofs + 13)
            rec.DataDetail = data(ofs + 14)
            rec.DataNoH = data(ofs + 15)
            rec.DataNoL = data(ofs + 16)
            rec.DataNoteH = data(ofs + 17)
            rec.DataNoteL = data(ofs + 18)
            rec.DataAction = data(ofs + 19)
            For j As Integer = 0 To HISTORY_EXTRA_BYTE_SIZE - 1
                rec.Extra(j) = data(ofs + HISTORY_REC_BYTE_SIZE - HISTORY_EXTRA_BYTE_SIZE + j)
            Next
            ' ConvToDispMsg shows the date and time as these strings
            rec.StrDate = String.Format("{0:0000}/{1:00}/{2:00}", rec.Year, rec.Month, rec.Day)
            rec.StrTime = String.Format("{0:00}:{1:00}:{2:00}", rec.Hour, rec.Minute, rec.Second)

            binArray.Add(rec)
        Next

        m_LogInfo = New ClassLogInfo
        CType(m_LogInfo, ClassLogInfo).LogBinArray = binArray

        Return RET_RD_OK
    End Function

    ''' <summary>
    ''' 表示中のログ(m_LogInfo)をCSVファイルに出力する
    ''' </summary>
    ''' <param name="path">CSVファイルパス</param>
    ''' <returns>0:成功 1:エラー</returns>
    ''' <remarks>UTF-8 (BOM) like the set data CSV; a title row (ClsLanguage.ItemsLog_1..12), then
    ''' one row per record with the 12 grid columns, as CreateDataGridView shows them. Every cell
    ''' is quoted.</remarks>
    Public Function LogCsvOutput(ByVal path As String) As Integer
        Dim logInfo As ClassLogInfo = CType(m_LogInfo, ClassLogInfo)
        Dim logData As ClassLogData

        Try
            Using sw As New StreamWriter(path, False, Encoding.UTF8)
                sw.WriteLine(JoinLogCsvRow(LogItemTitles()))
                If logInfo IsNot Nothing Then
                    For i As Integer = 0 To logInfo.LogBinArray.Count - 1
                        logData = GetLogDispData(logInfo, i)
                        sw.WriteLine(JoinLogCsvRow(New String() {CStr(logData.No), logData.Dat, logData.Tim, logData.Mode,
                            logData.Kind, logData.Equipment, logData.Address, logData.Factor, logData.Content1,
                            logData.Content2, logData.Content3, logData.Action}))
                    Next
                End If
            End Using
        Catch ex As Exception
            Logger.Error(ex)
            Return 1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' LogCsvOutputで出力したCSVファイルを読み込み、表示するログ(m_LogInfo)にする
    ''' </summary>
    ''' <param name="path">CSVファイルパス</param>
    ''' <returns>0:成功 1:エラー（m_LogInfoは変更しない）</returns>
    ''' <remarks>The title row is skipped; every other row must have the NumberOfItemsLog (12)
    ''' columns with a number first. The rows go to m_LogInfo.LogBinArray as ClassLogData.</remarks>
    Public Function LogCsvInput(ByVal path As String) As Integer
        Dim rows As New ArrayList
        Dim fields() As String
        Dim no As Integer

        Try
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(path, Encoding.UTF8)
                parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                parser.SetDelimiters(",")
                parser.HasFieldsEnclosedInQuotes = True
                parser.TrimWhiteSpace = False

                ' タイトル行
                If parser.EndOfData Then
                    Return 1
                End If
                parser.ReadFields()

                While Not parser.EndOfData
                    fields = parser.ReadFields()
                    If fields.Length <> NumberOfItemsLog OrElse Integer.TryParse(fields(0), no) = False Then
                        Return 1
                    End If
                    rows.Add(New ClassLogData(no, fields(1), fields(2), fields(3), fields(4), fields(5),
                        fields(6), fields(7), fields(8), fields(9), fields(10), fields(11), ""))
                End While
            End Using
        Catch ex As Exception
            Logger.Error(ex)
            Return 1
        End Try

        m_LogInfo = New ClassLogInfo
        CType(m_LogInfo, ClassLogInfo).LogBinArray = rows

        Return 0
    End Function

    ''' <summary>
    ''' The log's column titles (ClsLanguage.ItemsLog_1..12), for the log grid and the log CSV.
    ''' </summary>
    Public Function LogItemTitles() As String()
        Return New String() {ClsLanguage.ItemsLog_1, ClsLanguage.ItemsLog_2, ClsLanguage.ItemsLog_3,
            ClsLanguage.ItemsLog_4, ClsLanguage.ItemsLog_5, ClsLanguage.ItemsLog_6, ClsLanguage.ItemsLog_7,
            ClsLanguage.ItemsLog_8, ClsLanguage.ItemsLog_9, ClsLanguage.ItemsLog_10, ClsLanguage.ItemsLog_11,
            ClsLanguage.ItemsLog_12}
    End Function

    ''' <summary>
    ''' Record i of the displayed log as the log grid and the log CSV show it: a ClassLogBinData
    ''' (ReadLogFile) through ConvToDispMsg, numbered from 1; a ClassLogData (LogCsvInput) as it is.
    ''' </summary>
    Public Function GetLogDispData(ByVal logInfo As ClassLogInfo, ByVal i As Integer) As ClassLogData
        Dim logData As ClassLogData

        If TypeOf logInfo.LogBinArray(i) Is ClassLogBinData Then
            logData = New ClassLogData
            ConvToDispMsg(i + 1, CType(logInfo.LogBinArray(i), ClassLogBinData), logData)
            Return logData
        End If
        Return CType(logInfo.LogBinArray(i), ClassLogData)
    End Function

    ''' <summary>
    ''' CSV 1行作成（全項目を""で囲む）
    ''' </summary>
    Private Function JoinLogCsvRow(ByVal items() As String) As String
        Dim cells(items.Length - 1) As String
        For i As Integer = 0 To items.Length - 1
            cells(i) = """" & If(items(i), "").Replace("""", """""") & """"
        Next
        Return String.Join(",", cells)
    End Function

#End Region

End Module
