' Moves files between the PC and a device at the configured IP address, pairing HTTP handshakes on
' port 80 with FTP operations on port 21. The set-data, log and event entry points check the
' network and run PcStartAndGetModeAndProgress, which confirms the device's LCD mode, starts a
' session and opens the progress dialog. They then set ftpCredential, move files with the private
' Ftp helpers, and report OK or ERROR through HttpPcEnd. The fields pd, ftpCredential,
' m_versionFlg and m_HashResText carry state between these steps. An FTP helper that stops early
' with a keep-alive connection open calls EndConnect, which ends that connection and closes the
' dialog. Every method reports through small integer codes, where 0 means success.
Option Explicit On
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Text.RegularExpressions
Imports VM3000.ModuleCommon

''' <summary>
''' One instance keeps the dialog, the credentials, the end-protocol flag and the last parsed reply
''' in fields, and each call overwrites them. Calls that overlap on the same instance would
''' therefore share one progress dialog and one parsed reply.
''' </summary>
Public Class ClassHttpFtp
    ''' <summary>
    ''' Values 0 to 6 follow the order of the strings in TB_LcdMode, so a value here is also the
    ''' index of the lcd_mode text compared against the device reply. FILE_UP_END and FILE_DOWN_END
    ''' have no string there. The kind numbers 0 to 5 passed through the class use the same
    ''' numbering.
    ''' </summary>
    Enum enumLcdMode
        CONFIG_UP = 0
        CONFIG_DOWN
        FIRM_UP
        LOG_DOWN
        EVFILE_UP
        EVFILE_DOWN
        NORMAL
        FILE_UP_END
        FILE_DOWN_END
    End Enum
    ''' <summary>
    ''' Used as the index into TB_PcResult. OK selects "OK", NG selects "ERROR" and CANCEL selects
    ''' "CANCEL"; these texts are posted as result= and compared with the status replies.
    ''' </summary>
    Enum enumPcResult
        OK = 0
        NG
        CANCEL
    End Enum
    Enum enumCommType
        HTTP = 0
        FTP
    End Enum
    ''' <summary>
    ''' Results of UploadFile and FtpList as FormFileUpload reads them: 0 normal end, 1 to 5
    ''' aborts, 11 to 19 FTP failures.
    ''' </summary>
    Enum eStatusRet
        ''' <summary>
        ''' Besides these names, the transfer helpers return 1 when the user cancels in the progress
        ''' dialog. They return 3 when none of the requested files is listed for download, and 4
        ''' when none is listed for deletion.
        ''' </summary>
        NORMAL = 0
        ERR_OTHER = 1               ' some error
        ERR_NO_SET = 2              ' aborted, nothing set (network not available)
        ERR_HTTP_METHOD = 3
        ERR_HTTPS_METHOD = 4
        ERR_VM3000LCD_MODE = 5      ' the device is not in the requested LCD mode
        ''' <summary>
        ''' The methods return bare integers rather than members of this enum. In the code, 11 means
        ''' an empty or missing name table and 12 an exception caught in a public method. 13 is a
        ''' failed FTP listing, 14 a refused start, 15 and 16 an ERROR or CANCEL end reply, 17 a
        ''' failed download, 18 a failed upload and 19 a failed delete.
        ''' </summary>
        ERR_FTP_GET_FILELIST = 11
        ERR_FTP_UPLOAD_FILE = 12
        ERR_FTP_DOWNLOAD_FILE = 13
        ERR_FTP_DELETE_FILE = 14
        ERR_FILE_DELETE_LCD = 15
        ERR_CREATE_SDHC_FOLDER = 16
        ERR_FILE_UPLOAD_VOICE = 17
        ERR_XML_PARSE_ERR_INI = 18
        ERR_AIR_MAX_OVER = 19
    End Enum

    ''' <summary>
    ''' Size of every transfer buffer and of one progress step, so each transfer moves the bar by
    ''' one step per 1024 bytes.
    ''' </summary>
    Private Const BYTE_RECORD As Int32 = 1024
    Private Const FTP_USERNAME As String = "admin"
    Private Const FTP_PASSWORD As String = "YOUR_FTP_PASSWORD"
    ''' <summary>
    ''' GetHttpUrl fills {0} with m_IpAddr, {1} with the fixed port 80 and {2} with the CGI name.
    ''' </summary>
    Private Const HTTP_URI As String = "http://{0}:{1}/{2}"
    ''' <summary>
    ''' GetFtpUrl fills this with port 21 and a file name. An empty name gives the root directory
    ''' URL, which every listing, size lookup and EndConnect uses.
    ''' </summary>
    Private Const FTP_URI As String = "ftp://{0}:{1}/{2}"
    Private Const FTP_URI_NO_PORT As String = "ftp://{0}/{1}"
    ''' <summary>
    ''' Joins keys to values in the form posts built here, and splits each reply line in
    ''' GetHashResText.
    ''' </summary>
    Private Const ID_DELIMITATION As String = "="
    Private Const ID_PC_START_STATUS As String = "status"
    ''' <summary>
    ''' ID_PC_START_STATUS is also the key read from the end replies, because start and end replies
    ''' both report under status.
    ''' </summary>
    Private Const ID_PC_END_RESULT As String = "result"
    Private Const ID_GET_MODE_STATUS As String = "status"
    ''' <summary>
    ''' The value under this key is compared with TB_LcdMode(kind) to decide whether the device is
    ''' already in the mode a transfer needs.
    ''' </summary>
    Private Const ID_GET_MODE_LCD_MODE As String = "lcd_mode"
    Private Const ID_GET_MODE_DIP_SW As String = "dip_sw"
    Private Const FTP_PASSIVE_MODE As Boolean = True
    ''' <summary>
    ''' Indexed by enumPcResult, so the text posted for a failure is "ERROR", and callers compare
    ''' end replies with these same strings.
    ''' </summary>
    Private TB_PcResult As String() = {"OK", "ERROR", "CANCEL"}
    ''' <summary>
    ''' PcStartAndGetModeAndProgress indexes this by kind, so only kinds 0 to 6 can go through the
    ''' handshake. UploadFile and DownloadFile use kinds 7 and 8 and skip it.
    ''' </summary>
    Private TB_LcdMode As String() = {"CONFIG_UP", "CONFIG_DOWN", "FIRM_UP", "LOG_DOWN", "EVFILE_UP", "EVFILE_DOWN", "NORMAL"}
    ''' <summary>
    ''' Pause in milliseconds after each 1024-byte record, indexed by kind. Config upload and
    ''' download (0, 1) wait 200 ms and log download (3) waits 100 ms; the other kinds do not pause.
    ''' The nine entries cover kinds 0 to 8.
    ''' </summary>
    Private TB_SleepTime As Integer() = {200, 200, 0, 100, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Set by every public entry point before its FTP work. The private FTP helpers attach it only
    ''' when it is not Nothing, while FtpList builds its own.
    ''' </summary>
    Private ftpCredential As System.Net.NetworkCredential
    Private m_SetData As ClassSetData = Nothing
    ''' <summary>
    ''' Host part of every HTTP and FTP URL.
    ''' </summary>
    Private m_IpAddr As String = ""
    ''' <summary>
    ''' Replaced by each parsed HTTP reply, so it holds only the keys of the most recent reply.
    ''' </summary>
    Private m_HashResText As Hashtable = Nothing

    ''' <summary>
    ''' Progress dialog shared between calls. PcStartAndGetModeAndProgress, UploadFile or
    ''' DownloadFile create it; the transfer helpers write to it without a Nothing check; their
    ''' Finally blocks or EndConnect close and clear it.
    ''' </summary>
    Private pd As ClassProgressDialog = Nothing
    ''' <summary>
    ''' When True, each request gets an empty WebProxy, which sends it straight to the device rather
    ''' than through the system proxy settings.
    ''' </summary>
    Private PROXY_NOTUSED As Boolean = True

    Private Const ID_GET_MODE_VERSION As String = "version"
    ''' <summary>
    ''' True when PcStartAndGetModeAndProgress found the device outside the wanted LCD mode and
    ''' opened the session with req_comm_start. HttpPcEnd then ends the session through req_comm_end
    ''' instead of transfer_end.
    ''' </summary>
    Private m_versionFlg As Boolean = False

    ''' <summary>
    ''' Reads the device address from setData once, with spaces removed. A later change to
    ''' setData.Network.Ip does not reach the URLs built by this instance.
    ''' </summary>
    Public Sub New(ByVal setData As ClassSetData)
        MyBase.New()
        Me.m_SetData = setData
        Me.m_IpAddr = m_SetData.Network.Ip.Replace(" ", "")
    End Sub

    ''' <summary>
    ''' Leaves m_SetData as Nothing and m_IpAddr at its field initializer.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The port is the fixed text "80", and webApl is inserted as given.
    ''' </summary>
    Public Function GetHttpUrl(ByVal webApl As String) As String
        Dim url As String = String.Format(HTTP_URI, m_IpAddr, "80", webApl)
        Return url
    End Function

    ''' <summary>
    ''' fName goes into the URL unescaped, and an empty fName addresses the FTP root.
    ''' </summary>
    Private Function GetFtpUrl(ByVal fName As String) As String
        Dim url As String = String.Format(FTP_URI, m_IpAddr, "21", fName)
        Return url
    End Function

    ''' <summary>
    ''' Posts postData as an ASCII, form-encoded body and returns the reply text. Exceptions from
    ''' UploadString, such as an unreachable host or an HTTP error status, reach the caller after
    ''' the client is disposed.
    ''' </summary>
    Private Function PostDataSend(ByVal url As String, ByVal postData As String) As String
        Dim enc As Encoding = Encoding.ASCII
        Dim resText As String
        Dim wc As WebClient = New WebClient()

        If PROXY_NOTUSED Then wc.Proxy = New WebProxy
        wc.Encoding = enc
        wc.Headers.Add("Content-Type", "application/x-www-form-urlencoded")

        'Postメソッドで、文字列を送信し、返答を読み取る
        Try
            resText = wc.UploadString(url, postData)
        Finally
            ' WebClientを破棄しないとメモリリーク発生中の為
            wc.Dispose()
        End Try

        PostDataSend = resText
    End Function

    ''' <summary>
    ''' Looks up fName in a directory listing whose lines hold the name first and the size second,
    ''' separated by whitespace. The name test ignores case, and the first matching line wins.
    ''' Example: the line "VM3000.VMD 2500" with fName "vm3000.vmd" gives 2500. A missing name, or a
    ''' size that does not parse, gives 0.
    ''' </summary>
    Private Function GetFileSizeResText(ByVal resText As String, ByVal fName As String) As Long
        Dim sText, resLineText As String
        Dim resLineTexts() As String
        Dim reg As Regex
        Dim index, index2 As Integer
        Dim resLineCols() As String
        Dim resFName, resFSize As String

        sText = ""
        resLineText = ""
        resFName = ""
        resFSize = ""
        GetFileSizeResText = 0
        index = 0
        index2 = 0

        ' CRLF is turned into LF first, so listings with either line ending split into the same
        ' lines.
        sText = resText.Replace(vbCrLf, vbLf)
        resLineTexts = sText.Split(CChar(vbLf))
        reg = New Regex("\s+")

        For index = LBound(resLineTexts) To UBound(resLineTexts)
            ' A line that starts with whitespace splits into an empty first column, so its name
            ' never matches.
            resLineCols = reg.Split(resLineTexts(index))
            ' Lines with fewer than two columns, including the empty string after a trailing LF,
            ' are skipped.
            If resLineCols.Length >= 2 Then
                If String.Compare(resLineCols(0), fName, True) = 0 Then
                    resFSize = resLineCols(1)
                    Try
                        GetFileSizeResText = Long.Parse(resFSize)
                    Catch ex As Exception
                        GetFileSizeResText = 0
                    End Try
                    Exit For
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Single-line form of GetFileSizeResText. It returns -1 when the line has fewer than two
    ''' columns or names another file, 0 when the size does not parse, and the size otherwise.
    ''' </summary>
    Private Function GetFileSizeResLineText(ByVal resText As String, ByVal fName As String) As Long
        Dim resLineText As String
        Dim index As Integer
        Dim resLineCols() As String
        Dim resFName, resFSize As String
        Dim reg As Regex

        resLineText = ""
        resFName = ""
        resFSize = ""
        GetFileSizeResLineText = -1
        index = 0

        reg = New Regex("\s+")
        resLineCols = reg.Split(resText)
        If resLineCols.Length >= 2 Then
            If String.Compare(resLineCols(0), fName, True) = 0 Then
                resFSize = resLineCols(1)
                Try
                    GetFileSizeResLineText = Long.Parse(resFSize)
                Catch ex As Exception
                    GetFileSizeResLineText = 0
                End Try
            End If
        End If
    End Function

    ''' <summary>
    ''' Lists the FTP root once and looks up fName with GetFileSizeResText. It returns 0 with
    ''' fileSize set, where 0 means the name is absent, or 13 when the request or the read fails.
    ''' The listing keeps its connection alive, so a caller that stops afterward must call
    ''' EndConnect.
    ''' </summary>
    Private Function GetFileSize(ByVal fName As String, ByRef fileSize As Long) As Integer
        Dim resText As String
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim streamReader As StreamReader

        GetFileSize = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing
        fileSize = 0

        Dim uri As String = GetFtpUrl("")
        Try
            reqFtp = CType(FtpWebRequest.Create(uri), FtpWebRequest)
            If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
            If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

            reqFtp.Method = WebRequestMethods.Ftp.ListDirectoryDetails
            ' Keeps the control connection open for the download that normally follows.
            reqFtp.KeepAlive = True
            reqFtp.UsePassive = True

            resFtp = CType(reqFtp.GetResponse, FtpWebResponse)

            Dim encoding As Encoding = Encoding.ASCII
            streamReader = New StreamReader(resFtp.GetResponseStream, encoding)

            resText = streamReader.ReadToEnd
            ' Only this parse sets fileSize; on an exception it keeps the 0 set above.
            fileSize = GetFileSizeResText(resText, fName)

            Logger.Debug(String.Format("{0}: {1}", resFtp.StatusCode, resFtp.StatusDescription))
        Catch ex As Exception
            GetFileSize = 13
        Finally
            If Not streamReader Is Nothing Then streamReader.Close()
            If Not resFtp Is Nothing Then resFtp.Close()
        End Try
    End Function

    ''' <summary>
    ''' Looks up every name of fNames, keyed "1" to n, in one root listing. resFNames and fileSizes
    ''' receive only the names listed with a size above 0, renumbered from "1" without gaps, with
    ''' sizes stored as strings; totalSize is their sum. Example: A, B and C with a listing of A 100
    ''' and C 300 give {1: A, 2: C}, {1: "100", 2: "300"} and 400. Returns 11 for a Nothing or empty
    ''' fNames and 13 when listing fails.
    ''' </summary>
    Private Function GetFileSizeSeveral(fNames As Hashtable, ByRef resFNames As Hashtable, ByRef fileSizes As Hashtable, ByRef totalSize As Long) As Integer
        Dim resText As String
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim streamReader As StreamReader
        Dim index As Integer
        Dim index2 As Integer
        Dim resFName As String

        GetFileSizeSeveral = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing
        resFName = ""
        Dim fsize As Long = 0
        resText = ""
        index2 = 0
        index = 0
        totalSize = 0

        ' This early exit sends no request, so no connection is left open.
        If (fNames Is Nothing) OrElse (fNames.Count = 0) Then
            GetFileSizeSeveral = 11
            Exit Function
        End If

        Dim uri As String = GetFtpUrl("")
        Try
            Try
                reqFtp = CType(FtpWebRequest.Create(uri), FtpWebRequest)
                If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
                If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

                reqFtp.Method = WebRequestMethods.Ftp.ListDirectoryDetails
                reqFtp.KeepAlive = True
                reqFtp.UsePassive = True

                resFtp = CType(reqFtp.GetResponse, FtpWebResponse)

                Dim encoding As Encoding = Encoding.ASCII
                streamReader = New StreamReader(resFtp.GetResponseStream, encoding)
                resText = streamReader.ReadToEnd

                ' The output tables are cleared only after the listing has arrived, so a failed
                ' listing leaves them as the caller passed them.
                fileSizes.Clear()
                resFNames.Clear()

                index2 = 1
                ' fNames must hold every key from "1" to Count; a missing key gives Nothing, which
                ' matches no listed name.
                For index = 1 To fNames.Count
                    resFName = fNames.Item(index.ToString)
                    fsize = GetFileSizeResText(resText, resFName)
                    ' Names listed with size 0 are dropped just like unlisted ones, so the
                    ' download and delete helpers skip such remote files.
                    If fsize > 0 Then
                        resFNames.Add(index2.ToString, resFName)
                        fileSizes.Add(index2.ToString, fsize.ToString)

                        totalSize = totalSize + fsize

                        index2 = index2 + 1
                    End If
                Next
            Catch ex As Exception
                GetFileSizeSeveral = 13
            End Try
        Finally
            If Not streamReader Is Nothing Then streamReader.Close()
            If Not resFtp Is Nothing Then resFtp.Close()
        End Try
    End Function

    ''' <summary>
    ''' A kind outside 0 to 8 throws IndexOutOfRangeException.
    ''' </summary>
    Private Function GetSleepTime(ByVal kind As Integer) As Integer
        GetSleepTime = TB_SleepTime(kind)
    End Function

    ''' <summary>
    ''' Downloads one remote file to wFilePath in 1024-byte records and updates pd as it goes, so pd
    ''' must be shown and ftpCredential set first. Returns 0; 13 when the size listing fails; 3 when
    ''' the file is absent or empty; 1 on cancel; 17 on a transfer exception. Cancel and exception
    ''' both delete the partial local file. The Finally block closes and clears pd on every path
    ''' that enters the Try.
    ''' </summary>
    Private Function FtpDownload(ByVal kind As Integer, ByVal rFileName As String, ByVal wFilePath As String) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim streamReader As StreamReader = Nothing
        Dim stream As Stream = Nothing
        Dim writer As FileStream = Nothing
        Dim bytesRead As Int32 = 0
        Dim fileSize As Long = 0
        Dim totalRead As Long = 0
        Dim pdMaximum As Integer = 0
        Dim resMessage As String = ""
        Dim resStatusDescription As String = ""
        Dim pdValue As Integer = 0
        Dim pdValueResult As Long = 0
        Dim index As Integer = 0
        Dim sleep As Integer = 0
        Dim ret As Integer = 0
        Dim ret2 As Integer = 0

        FtpDownload = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing
        stream = Nothing
        writer = Nothing
        bytesRead = 0
        fileSize = 0
        totalRead = 0
        pdMaximum = 0
        pdValue = 0
        resMessage = ""
        resStatusDescription = ""
        sleep = GetSleepTime(kind)

        ' The size comes from a separate listing request. That size, or the end of the
        ' stream if it comes first, decides when the loop below stops.
        ret = GetFileSize(rFileName, fileSize)
        ' These exits come before the Try, so no Finally runs. EndConnect closes both the
        ' connection left open by the listing and pd.
        If ret <> 0 Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpDownload = ret
            Exit Function
        End If
        If fileSize <= 0 Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpDownload = 3
            Exit Function
        End If

        Dim uri As String = GetFtpUrl(rFileName)
        Try

            reqFtp = CType(FtpWebRequest.Create(uri), FtpWebRequest)
            If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
            If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

            reqFtp.Method = WebRequestMethods.Ftp.DownloadFile
            ' With KeepAlive off, the connection closes along with this response, so the normal
            ' path needs no EndConnect.
            reqFtp.KeepAlive = False
            ' UseBinary False requests an ASCII-type FTP transfer, unlike the binary transfers in
            ' the several-file helpers.
            reqFtp.UseBinary = False
            reqFtp.UsePassive = True

            resFtp = CType(reqFtp.GetResponse, FtpWebResponse)

            stream = resFtp.GetResponseStream
            ' FileMode.Create replaces any file already at wFilePath.
            writer = New FileStream(wFilePath, FileMode.Create, FileAccess.Write)

            pd.Title = ClsLanguage.FormProgress
            pd.Minimum = 0
            ' Progress steps are 1024-byte records rounded up. For example, 2500 bytes gives
            ' 2500 \ 1024 = 2, plus 1 for the remainder, for 3 steps.
            pdMaximum = CInt(fileSize \ BYTE_RECORD)
            If (fileSize Mod BYTE_RECORD) <> 0 Then pdMaximum = pdMaximum + 1
            pd.Maximum = pdMaximum
            pd.Value = 0

            Dim buffer() As Byte = New Byte(BYTE_RECORD - 1) {}
            totalRead = 0
            pdValueResult = 0
            ' index is the bar position shown at the start of each pass. It starts at 1 and is
            ' then set from the bytes counted on the previous pass, so the bar trails the data by
            ' one record until the last record sets it to pdMaximum.
            index = 1
            Do
                bytesRead = stream.Read(buffer, 0, buffer.Length)
                If bytesRead = 0 Then Exit Do

                'progress bar
                pd.Value = index
                totalRead = totalRead + bytesRead
                resMessage = ModuleCommon.GetKbSize(totalRead) + " / " + ModuleCommon.GetKbSize(fileSize)
                pd.Message = ClsLanguage.MessageProgressBar & " " & resMessage
                ' Cancel is checked after a record is read but before it is written, so that
                ' record is dropped along with the partial file.
                If pd.Canceled = True Then
                    writer.Close()
                    My.Computer.FileSystem.DeleteFile(wFilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
                    stream.Close()
                    resFtp.Close()
                    ' EndConnect closes and clears pd, so the Finally block that Exit Function
                    ' still runs finds pd already Nothing.
                    ret2 = EndConnect(GetFtpUrl(""))
                    FtpDownload = 1
                    Exit Function
                End If

                writer.Write(buffer, 0, bytesRead)
                If sleep > 0 Then
                    Thread.Sleep(sleep)
                End If

                pdValueResult = pdValueResult + bytesRead
                ' Reaching the listed size ends the loop. The end of the stream, cancel or an
                ' exception also ends it.
                If pdValueResult >= fileSize Then
                    'progress bar
                    pd.Value = pdMaximum
                    Exit Do
                Else
                    ' This is a floating-point division, and CInt rounds halves to even. For
                    ' example 1536 bytes gives 1.5, which rounds to 2, and 2560 bytes gives 2.5,
                    ' which also rounds to 2.
                    index = CInt(pdValueResult / BYTE_RECORD)
                End If
            Loop
            writer.Close()
            stream.Close()

            resFtp.Close()
        Catch ex As Exception
            ' writer exists only once the response has arrived and the local file is open, so an
            ' earlier failure deletes nothing.
            If Not writer Is Nothing Then
                writer.Close()
                My.Computer.FileSystem.DeleteFile(wFilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
            End If
            FtpDownload = 17
        Finally
            Try
                If Not pd Is Nothing Then
                    pd.Close()
                    pd = Nothing
                End If
                ' On some paths these objects are Nothing or already closed. A resulting exception
                ' is caught below, which then closes whatever is still set.
                writer.Close()
                writer = Nothing
                stream.Close()
                stream = Nothing
                resFtp.Close()
                resFtp = Nothing
            Catch ex As Exception
                Try
                    If Not writer Is Nothing Then writer.Close()
                    If Not resFtp Is Nothing Then resFtp.Close()
                Catch ex1 As Exception
                End Try
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Text-mode form of FtpDownload, with the same size lookup, progress, cancel handling and
    ''' codes. The response is decoded as UTF-8 and rewritten through a UTF-8 StreamWriter in
    ''' 1024-character chunks. The stop test and the progress count characters from the reader
    ''' against the listed size.
    ''' </summary>
    Private Function FtpDownloadTest(ByVal kind As Integer, ByVal rFileName As String, ByVal wFilePath As String) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim streamReader As StreamReader = Nothing
        Dim writer As StreamWriter = Nothing
        Dim fileSize As Long = 0
        Dim bytesRead As Int32 = 0
        Dim totalRead As Long = 0
        Dim pdMaximum As Integer = 0
        Dim resMessage As String = ""
        Dim resStatusDescription As String = ""
        Dim pdValue As Integer = 0
        Dim pdValueResult As Long = 0
        Dim index As Integer = 0
        Dim sleep As Integer = 0
        Dim ret As Integer = 0
        Dim ret2 As Integer = 0

        FtpDownloadTest = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing
        writer = Nothing
        fileSize = 0
        bytesRead = 0
        totalRead = 0
        pdMaximum = 0
        pdValue = 0
        resMessage = ""
        resStatusDescription = ""
        sleep = GetSleepTime(kind)

        ret = GetFileSize(rFileName, fileSize)
        If ret <> 0 Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpDownloadTest = ret
            Exit Function
        End If
        If fileSize <= 0 Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpDownloadTest = 3
            Exit Function
        End If

        Dim uri As String = GetFtpUrl(rFileName)
        Try

            reqFtp = CType(System.Net.FtpWebRequest.Create(uri), System.Net.FtpWebRequest)
            If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
            If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

            reqFtp.Method = System.Net.WebRequestMethods.Ftp.DownloadFile
            reqFtp.KeepAlive = False
            reqFtp.UseBinary = False
            reqFtp.UsePassive = True

            resFtp = CType(reqFtp.GetResponse, System.Net.FtpWebResponse)

            Dim encoding As Encoding = Encoding.UTF8
            streamReader = New System.IO.StreamReader(resFtp.GetResponseStream, encoding)
            ' The encoding from GetEncoding("utf-8") writes a byte order mark, so the saved file
            ' starts with one.
            writer = New StreamWriter(wFilePath, False, System.Text.Encoding.GetEncoding("utf-8"))

            pd.Title = ClsLanguage.FormProgress
            pd.Minimum = 0
            ' Here CInt rounds the quotient before the remainder adds a step. For example 2500
            ' bytes gives 2.44, which rounds to 2 and becomes 3.
            pdMaximum = CInt(fileSize / BYTE_RECORD)
            If (fileSize Mod BYTE_RECORD) <> 0 Then pdMaximum = pdMaximum + 1
            pd.Maximum = pdMaximum
            pd.Value = 0

            Dim buffer() As Char = New Char(BYTE_RECORD - 1) {}
            totalRead = 0
            pdValueResult = 0
            index = 1
            Do
                bytesRead = streamReader.Read(buffer, 0, buffer.Length)

                'progress bar
                pd.Value = index
                totalRead = totalRead + bytesRead
                resMessage = ModuleCommon.GetKbSize(totalRead) + " / " + ModuleCommon.GetKbSize(fileSize)
                pd.Message = ClsLanguage.MessageProgressBar & " " & resMessage
                If pd.Canceled = True Then
                    writer.Close()
                    My.Computer.FileSystem.DeleteFile(wFilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
                    streamReader.Close()
                    resFtp.Close()
                    ret2 = EndConnect(GetFtpUrl(""))
                    FtpDownloadTest = 1
                    Exit Function
                End If

                writer.Write(buffer, 0, bytesRead)
                If sleep > 0 Then
                    Thread.Sleep(sleep)
                End If

                pdValueResult = pdValueResult + bytesRead
                If pdValueResult >= fileSize Then
                    'progress bar
                    pd.Value = pdMaximum
                    Exit Do
                Else
                    index = CInt(pdValueResult / BYTE_RECORD)
                End If
            Loop
            writer.Close()
            streamReader.Close()

            resFtp.Close()
        Catch ex As Exception
            If Not writer Is Nothing Then
                writer.Close()
                My.Computer.FileSystem.DeleteFile(wFilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
            End If
            FtpDownloadTest = 17
        Finally
            Try
                If Not pd Is Nothing Then
                    pd.Close()
                    pd = Nothing
                End If
                writer.Close()
                writer = Nothing
                streamReader.Close()
                streamReader = Nothing
                resFtp.Close()
                resFtp = Nothing
            Catch ex As Exception
                Try
                    If Not writer Is Nothing Then writer.Close()
                    If Not resFtp Is Nothing Then resFtp.Close()
                Catch ex1 As Exception
                End Try
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Downloads every name of fNames that the root listing shows with a size above 0, saving each
    ''' as wFilePath followed by the name, so wFilePath must end with a separator. One bar spans all
    ''' files, and each file fills its own segment. Returns 0; 11 or 13 from GetFileSizeSeveral; 3
    ''' when nothing requested is listed; 1 on cancel; 17 on an exception. Only the file in progress
    ''' is then deleted, and files already saved stay.
    ''' </summary>
    Private Function FtpDownloadSeveral(ByVal kind As Integer, ByVal fNames As Hashtable, ByVal wFilePath As String) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim streamReader As StreamReader = Nothing
        Dim stream As Stream = Nothing
        Dim writer As FileStream = Nothing
        Dim bytesRead As Int32 = 0
        Dim index As Integer
        Dim pdMaximum As Integer
        Dim resMessage As String
        Dim resStatusDescription As String
        Dim index1 As Integer
        Dim index2 As Integer
        Dim sleep As Integer
        Dim ret As Integer
        Dim ret2 As Integer

        Dim resFNames As Hashtable
        Dim resFSizes As Hashtable
        Dim resFName As String
        Dim resFSize As Long
        Dim resFSizeCnt As Long
        Dim resFSizeCross As Integer
        Dim sumFSize As Long
        Dim pdValue As Integer
        Dim pdValueResult As Long
        Dim resFilePath As String
        Dim ftpUri As String
        Dim buffer() As Byte
        Dim resTotalSize As Long
        Dim totalRead As Long
        Dim resMessageTotal As String

        ret = 0
        ret2 = 0
        FtpDownloadSeveral = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing
        stream = Nothing
        writer = Nothing
        bytesRead = 0
        index = 0
        pdMaximum = 0
        resMessage = ""
        resStatusDescription = ""
        index1 = 0
        index2 = 0
        sleep = GetSleepTime(kind)

        resFNames = New Hashtable()
        resFSizes = New Hashtable()
        resFName = ""
        resFSize = 0
        resFSizeCnt = 0
        resFSizeCross = 0
        sumFSize = 0
        pdValue = 0
        pdValueResult = 0
        resFilePath = ""
        ftpUri = ""
        resTotalSize = 0
        totalRead = 0
        resMessageTotal = ""

        ret = GetFileSizeSeveral(fNames, resFNames, resFSizes, resTotalSize)
        If ret <> 0 Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpDownloadSeveral = ret
            Exit Function
        End If
        ' Reached when every requested name was absent or had size 0, after the listing left its
        ' connection open.
        If resFNames.Count <= 0 Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpDownloadSeveral = 3
            Exit Function
        End If

        Try
            pd.Title = ClsLanguage.FormProgress
            pd.Minimum = 0

            resFSizeCnt = 0
            sumFSize = 0
            ' The bar maximum is the sum of each file's record count. Example: sizes 1500 and 1024
            ' give 2 and 1 records, so the maximum is 3; the first file draws from step 1 and the
            ' second from step 3. resFSizes holds strings, which are converted to Long here.
            For index = 1 To resFSizes.Count
                resFSize = resFSizes(index.ToString)
                resFSizeCross = CInt(resFSize \ BYTE_RECORD)
                If (resFSize Mod BYTE_RECORD) <> 0 Then
                    resFSizeCross = resFSizeCross + 1
                End If
                sumFSize = sumFSize + resFSizeCross
                resFSizeCnt = resFSizeCnt + resFSize
            Next
            pd.Maximum = CInt(sumFSize)
            pd.Value = 0

            index = 1
            pdValueResult = 0
            For index1 = 1 To resFNames.Count
                resFName = resFNames.Item(index1.ToString)

                ftpUri = GetFtpUrl(resFName)
                reqFtp = CType(FtpWebRequest.Create(ftpUri), FtpWebRequest)
                If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
                If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

                reqFtp.Method = WebRequestMethods.Ftp.DownloadFile

                ' Every request but the last keeps the connection open for the next file. The last
                ' closes it, so a full run needs no EndConnect.
                If index1 = resFNames.Count Then
                    reqFtp.KeepAlive = False
                Else
                    reqFtp.KeepAlive = True
                End If
                ' Several-file transfers are binary, so bytes arrive unchanged and match the
                ' listed sizes.
                reqFtp.UseBinary = True
                reqFtp.UsePassive = True

                resFtp = CType(reqFtp.GetResponse, FtpWebResponse)
                stream = resFtp.GetResponseStream
                ' The remote name is appended unchanged to the folder path.
                resFilePath = wFilePath & resFName
                writer = New FileStream(resFilePath, FileMode.Create, FileAccess.Write)

                ReDim buffer(BYTE_RECORD - 1)
                resFSize = resFSizes.Item(index1.ToString)
                resFSizeCross = CInt(resFSize \ BYTE_RECORD)
                If (resFSize Mod BYTE_RECORD) <> 0 Then
                    resFSizeCross = resFSizeCross + 1
                End If

                totalRead = 0
                ' index marks where this file's segment starts on the bar, and index2 counts the
                ' records of this file already written.
                index2 = 0

                Do
                    bytesRead = stream.Read(buffer, 0, buffer.Length)
                    If bytesRead = 0 Then Exit Do

                    'progress bar
                    pd.Value = index + index2
                    pdValueResult = pdValueResult + bytesRead
                    resMessageTotal = ModuleCommon.GetKbSize(pdValueResult) + " / " + ModuleCommon.GetKbSize(resFSizeCnt)
                    pd.Message = ClsLanguage.MessageProgressBar & " " & resMessageTotal
                    If pd.Canceled = True Then
                        writer.Close()
                        My.Computer.FileSystem.DeleteFile(resFilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
                        stream.Close()
                        resFtp.Close()

                        ret2 = EndConnect(GetFtpUrl(""))
                        FtpDownloadSeveral = 1
                        Exit Function
                    End If

                    writer.Write(buffer, 0, bytesRead)
                    If sleep > 0 Then
                        Thread.Sleep(sleep)
                    End If

                    totalRead = totalRead + bytesRead
                    ' Reading stops at this file's own listed size, so each file keeps to its own
                    ' part of the byte total.
                    If totalRead >= resFSize Then
                        Exit Do
                    Else
                        index2 = CInt(totalRead / BYTE_RECORD)
                    End If
                Loop

                ' The next segment starts after this file's full record count, whatever value
                ' index2 reached.
                index = index + resFSizeCross

                writer.Close()
                stream.Close()

                resFtp.Close()
            Next
            ' Fills the bar once the last file is done.
            pd.Value = CInt(sumFSize)
        Catch ex As Exception
            ' resFilePath names only the file in progress; earlier files are kept.
            If Not writer Is Nothing Then
                writer.Close()
                My.Computer.FileSystem.DeleteFile(resFilePath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
            End If
            ' A failure on the last file skips EndConnect, because that request was sent
            ' with KeepAlive off.
            If index1 <> resFNames.Count Then
                ret2 = EndConnect(GetFtpUrl(""))
            End If
            FtpDownloadSeveral = 17
        Finally
            Try
                If Not pd Is Nothing Then
                    pd.Close()
                    pd = Nothing
                End If
                writer.Close()
                writer = Nothing
                stream.Close()
                stream = Nothing
                resFtp.Close()
                resFtp = Nothing
            Catch ex As Exception
                Try
                    If Not writer Is Nothing Then writer.Close()
                    If Not resFtp Is Nothing Then resFtp.Close()
                Catch ex1 As Exception
                End Try
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Uploads the local file at upFilePath to the FTP root as upFileName in 1024-byte records,
    ''' with progress in pd. Returns 0, 1 on cancel and 18 on any exception. On cancel the partial
    ''' upload is finished and then removed from the device.
    ''' </summary>
    Private Function FtpUpload(ByVal kind As Integer, ByVal upFilePath As String, ByVal upFileName As String) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim streamReader As StreamReader = Nothing
        Dim stream As Stream = Nothing
        Dim writer As FileStream = Nothing
        Dim bytesRead As Int32 = 0
        Dim fileSize As Long = 0
        Dim totalRead As Long = 0
        Dim pdMaximum As Integer = 0
        Dim resMessage As String = ""
        Dim resStatusDescription As String = ""
        Dim pdValue As Integer = 0
        Dim pdValueResult As Long = 0
        Dim index As Integer = 0
        Dim sleep As Integer = 0
        Dim ftpFileInfo As System.IO.FileInfo
        Dim upFNames As Hashtable = Nothing
        Dim upFName As String = ""
        Dim ret As Integer = 0
        Dim ret2 As Integer = 0

        FtpUpload = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing
        stream = Nothing
        writer = Nothing
        bytesRead = 0
        fileSize = 0
        totalRead = 0
        pdMaximum = 0
        pdValue = 0
        resMessage = ""
        resStatusDescription = ""
        sleep = GetSleepTime(kind)
        ftpFileInfo = Nothing

        Dim uri As String = GetFtpUrl(upFileName)
        Try

            reqFtp = CType(FtpWebRequest.Create(uri), FtpWebRequest)
            If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
            If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

            reqFtp.Method = WebRequestMethods.Ftp.UploadFile
            reqFtp.KeepAlive = False
            reqFtp.UseBinary = False
            reqFtp.UsePassive = True

            ' The upload starts when the request stream opens. A local file that cannot be opened
            ' after this point fails into the Catch and gives 18.
            stream = reqFtp.GetRequestStream
            writer = New FileStream(upFilePath, FileMode.Open, FileAccess.Read)

            ftpFileInfo = New System.IO.FileInfo(upFilePath)
            ' The loop stops at this size rather than on a zero read. An empty file stops after
            ' its first read, since 0 >= 0.
            fileSize = ftpFileInfo.Length

            pd.Title = ClsLanguage.FormProgress
            pd.Minimum = 0
            pdMaximum = CInt(fileSize \ BYTE_RECORD)
            If (fileSize Mod BYTE_RECORD) <> 0 Then pdMaximum = pdMaximum + 1
            pd.Maximum = pdMaximum
            pd.Value = 0

            Dim buffer() As Byte = New Byte(BYTE_RECORD - 1) {}
            totalRead = 0
            pdValueResult = 0
            index = 1
            Do
                bytesRead = writer.Read(buffer, 0, buffer.Length)

                'progress bar
                pd.Value = index
                totalRead = totalRead + bytesRead
                resMessage = ModuleCommon.GetKbSize(totalRead) + " / " + ModuleCommon.GetKbSize(fileSize)
                pd.Message = ClsLanguage.MessageProgressBar & " " & resMessage
                If pd.Canceled = True Then
                    writer.Close()
                    stream.Close()
                    ' Closing the stream and fetching the response completes the transfer, so the
                    ' partial file exists on the device and can be deleted. FtpDeleteSeveral
                    ' removes it only if the listing shows it with a size above 0. EndConnect then
                    ' closes the connection that the deletes keep open.
                    resFtp = CType(reqFtp.GetResponse, FtpWebResponse)
                    upFNames = New Hashtable
                    index = 1
                    upFNames.Clear()
                    upFName = upFileName
                    upFNames.Add(index.ToString, upFName)
                    ret = FtpDeleteSeveral(4, upFNames)
                    ret2 = EndConnect(GetFtpUrl(""))
                    FtpUpload = 1
                    Exit Function
                End If

                stream.Write(buffer, 0, bytesRead)
                If sleep > 0 Then
                    Thread.Sleep(sleep)
                End If

                pdValueResult = pdValueResult + bytesRead
                If pdValueResult >= fileSize Then
                    'progress bar
                    pd.Value = pdMaximum
                    Exit Do
                Else
                    index = CInt(pdValueResult / BYTE_RECORD)
                End If
            Loop
            writer.Close()
            stream.Close()

            ' The response is fetched only after the request stream is closed. This completes the
            ' upload, and a server error surfaces here as an exception that gives 18.
            resFtp = CType(reqFtp.GetResponse, FtpWebResponse)
        Catch ex As Exception
            FtpUpload = 18
        Finally
            Try
                If Not pd Is Nothing Then
                    pd.Close()
                    pd = Nothing
                End If
                writer.Close()
                writer = Nothing
                stream.Close()
                stream = Nothing
                resFtp.Close()
                resFtp = Nothing
            Catch ex As Exception
                Try
                    If Not writer Is Nothing Then writer.Close()
                    If Not resFtp Is Nothing Then resFtp.Close()
                Catch ex1 As Exception
                End Try
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Uploads each local path in upFilePaths, keyed "1" to n, to the FTP root under its file name
    ''' only. A first pass sums the sizes and record counts for one bar, and a second pass uploads
    ''' in key order with the connection kept open between files. Returns 11 for an empty table, 1
    ''' on cancel and 18 on an exception. Only the current file is then removed from the device, and
    ''' earlier uploads stay.
    ''' </summary>
    Private Function FtpUploadSeveral(ByVal kind As Integer, ByVal upFilePaths As Hashtable) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim streamReader As StreamReader = Nothing
        Dim stream As Stream = Nothing
        Dim writer As FileStream = Nothing
        Dim bytesRead As Int32 = 0
        Dim index As Integer
        Dim resMessage As String
        Dim resStatusDescription As String
        Dim index1 As Integer
        Dim index2 As Integer
        Dim sleep As Integer
        Dim ret As Integer
        Dim ret2 As Integer

        Dim fileSize As Long
        Dim upFileInfo As System.IO.FileInfo = Nothing
        Dim upFNames As Hashtable = New Hashtable
        Dim upFName As String = ""
        Dim fSizeCross As Integer
        Dim fSizeCrossSum As Long
        Dim fSizeCntSum As Long
        Dim upFilePath As String
        Dim pdValueResult As Long
        Dim ftpUri As String
        Dim buffer() As Byte
        Dim totalRead As Long

        Dim resMessageTotal As String
        Dim upFName2 As String
        Dim upFNames2 As Hashtable = Nothing

        Dim upFileName As String

        FtpUploadSeveral = 0
        ret = 0
        ret2 = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing
        stream = Nothing
        writer = Nothing
        upFileInfo = Nothing
        upFNames = New Hashtable
        upFName = ""
        bytesRead = 0
        pdValueResult = 0
        fileSize = 0
        totalRead = 0
        fSizeCntSum = 0
        fSizeCross = 0
        fSizeCrossSum = 0
        index1 = 0
        index = 0
        index2 = 0
        upFName2 = ""
        upFilePath = ""
        ftpUri = ""
        resMessage = ""
        resMessageTotal = ""
        resStatusDescription = ""
        upFNames2 = Nothing
        upFileName = ""
        sleep = GetSleepTime(kind)

        ' This runs EndConnect even though no FTP request has been sent here; that call also
        ' closes pd.
        If (upFilePaths Is Nothing) OrElse (upFilePaths.Count = 0) Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpUploadSeveral = 11
            Exit Function
        End If

        upFNames.Clear()
        ' Remote names drop the directory, so a path such as C:\work\a.bin uploads as a.bin. Two
        ' paths with the same file name are sent to the same remote name.
        For index = 1 To upFilePaths.Count
            upFName = System.IO.Path.GetFileName(upFilePaths(index.ToString))
            upFNames.Add(index.ToString, upFName)
        Next

        Try
            pd.Title = ClsLanguage.FormProgress
            pd.Minimum = 0

            fSizeCntSum = 0
            fSizeCrossSum = 0
            ' The sizes are read before anything is sent. A missing local file therefore throws
            ' here and gives 18 with nothing uploaded.
            For index = 1 To upFilePaths.Count
                upFileInfo = New System.IO.FileInfo(upFilePaths(index.ToString))
                fileSize = upFileInfo.Length

                fSizeCross = CInt(fileSize \ BYTE_RECORD)
                If (fileSize Mod BYTE_RECORD) <> 0 Then
                    fSizeCross = fSizeCross + 1
                End If
                fSizeCrossSum = fSizeCrossSum + fSizeCross
                fSizeCntSum = fSizeCntSum + fileSize
            Next
            pd.Maximum = CInt(fSizeCrossSum)
            pd.Value = 0

            index = 1
            pdValueResult = 0
            ' Uses the same segment scheme as FtpDownloadSeveral: index is the start of this
            ' file's segment, and index2 is its finished records.
            For index1 = 1 To upFilePaths.Count
                upFName2 = upFNames(index1.ToString)

                ftpUri = GetFtpUrl(upFName2)
                reqFtp = CType(FtpWebRequest.Create(ftpUri), FtpWebRequest)
                If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
                If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

                reqFtp.Method = WebRequestMethods.Ftp.UploadFile
                reqFtp.KeepAlive = False
                ' All files but the last keep the connection alive. The last request closes it, so
                ' a full run needs no EndConnect.
                If index1 = upFilePaths.Count Then
                    reqFtp.KeepAlive = False
                Else
                    reqFtp.KeepAlive = True
                End If
                reqFtp.UseBinary = True
                reqFtp.UsePassive = True

                stream = reqFtp.GetRequestStream
                upFilePath = upFilePaths(index1.ToString)
                writer = New FileStream(upFilePath, FileMode.Open, FileAccess.Read)

                ReDim buffer(BYTE_RECORD - 1)
                upFileInfo = New System.IO.FileInfo(upFilePaths(index1.ToString))
                fileSize = upFileInfo.Length
                fSizeCross = CInt(fileSize \ BYTE_RECORD)
                If (fileSize Mod BYTE_RECORD) <> 0 Then
                    fSizeCross = fSizeCross + 1
                End If

                totalRead = 0
                index2 = 0
                Do
                    bytesRead = writer.Read(buffer, 0, buffer.Length)

                    'progress bar
                    pd.Value = index + index2
                    pdValueResult = pdValueResult + bytesRead
                    resMessageTotal = ModuleCommon.GetKbSize(pdValueResult) + " / " + ModuleCommon.GetKbSize(fSizeCntSum)
                    pd.Message = ClsLanguage.MessageProgressBar & " " & resMessageTotal
                    If pd.Canceled = True Then
                        writer.Close()
                        stream.Close()
                        ' As in FtpUpload, the partial file is completed, deleted by name through
                        ' FtpDeleteSeveral, and then EndConnect closes the connection.
                        resFtp = CType(reqFtp.GetResponse, FtpWebResponse)
                        upFNames2 = New Hashtable
                        index2 = 1
                        upFNames2.Clear()
                        upFileName = upFNames(index1.ToString)
                        upFNames2.Add(index2.ToString, upFileName)
                        ret = FtpDeleteSeveral(4, upFNames2)

                        ret2 = EndConnect(GetFtpUrl(""))
                        FtpUploadSeveral = 1
                        Exit Function
                    End If

                    stream.Write(buffer, 0, bytesRead)
                    If sleep > 0 Then
                        Thread.Sleep(sleep)
                    End If

                    totalRead = totalRead + bytesRead
                    If totalRead >= fileSize Then
                        Exit Do
                    Else
                        index2 = CInt(totalRead / BYTE_RECORD)
                    End If
                Loop

                ' The next segment starts after this file's full record count.
                index = index + fSizeCross

                writer.Close()
                stream.Close()

                ' The previous file's response is closed only now, after this file's data has been
                ' sent, and then this file's upload is completed.
                If Not resFtp Is Nothing Then resFtp.Close()
                resFtp = CType(reqFtp.GetResponse, FtpWebResponse)
            Next
            pd.Value = CInt(fSizeCrossSum)
        Catch ex As Exception
            ' A failure on the last file skips cleanup, because that request has KeepAlive off.
            ' Otherwise the current remote file is deleted and EndConnect closes the connection. A
            ' failure before the upload loop leaves index1 at 0, so key "0" is looked up.
            If index1 <> upFilePaths.Count Then
                upFNames2 = New Hashtable
                index2 = 1
                upFNames2.Clear()
                upFileName = upFNames(index1.ToString)
                upFNames2.Add(index2.ToString, upFileName)
                ret = FtpDeleteSeveral(4, upFNames2)

                ret2 = EndConnect(GetFtpUrl(""))
            End If
            FtpUploadSeveral = 18
        Finally
            Try
                If Not pd Is Nothing Then
                    pd.Close()
                    pd = Nothing
                End If
                writer.Close()
                writer = Nothing
                stream.Close()
                stream = Nothing
                resFtp.Close()
                resFtp = Nothing
            Catch ex As Exception
                Try
                    If Not writer Is Nothing Then writer.Close()
                    If Not resFtp Is Nothing Then resFtp.Close()
                Catch ex1 As Exception
                End Try
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Deletes from the FTP root each name in fileNames that the root listing shows with a size
    ''' above 0. Every delete keeps the connection alive, so the caller closes it with EndConnect or
    ''' a later request. Returns 11 for an empty table, 13 when listing fails, 4 when none of the
    ''' names is listed, and 19 when a delete fails; deletes before the failure stay done.
    ''' </summary>
    Private Function FtpDeleteSeveral(ByVal kind As Integer, ByVal fileNames As Hashtable) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse

        Dim index As Integer
        Dim resFNames As Hashtable
        Dim resFSizes As Hashtable
        Dim resFName As String
        Dim sumFSize As Long
        Dim ftpUri As String
        Dim ret As Integer

        FtpDeleteSeveral = 0
        reqFtp = Nothing
        resFtp = Nothing
        index = 0
        resFName = ""
        ftpUri = ""
        ret = 0

        If (fileNames Is Nothing) OrElse (fileNames.Count = 0) Then
            FtpDeleteSeveral = 11
            Exit Function
        End If

        resFNames = New Hashtable()
        resFSizes = New Hashtable()
        sumFSize = 0
        ' The listing filters the names first, so a name that is absent or has size 0 is skipped
        ' rather than making the delete fail.
        ret = GetFileSizeSeveral(fileNames, resFNames, resFSizes, sumFSize)
        If ret <> 0 Then
            FtpDeleteSeveral = ret
            Exit Function
        End If
        If resFNames.Count <= 0 Then
            FtpDeleteSeveral = 4
            Exit Function
        End If

        Try
            Try
                For index = 1 To resFNames.Count
                    resFName = resFNames.Item(index.ToString)
                    ftpUri = GetFtpUrl(resFName)
                    reqFtp = CType(FtpWebRequest.Create(ftpUri), FtpWebRequest)
                    If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
                    If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

                    reqFtp.Method = WebRequestMethods.Ftp.DeleteFile
                    reqFtp.KeepAlive = True

                    ' Each earlier response is closed before the next delete is sent.
                    If Not resFtp Is Nothing Then resFtp.Close()
                    resFtp = CType(reqFtp.GetResponse, FtpWebResponse)
                Next
            Catch ex As Exception
                FtpDeleteSeveral = 19
            End Try
        Finally
            If Not resFtp Is Nothing Then resFtp.Close()
        End Try
    End Function

    ''' <summary>
    ''' Parses a reply made of key=value lines into a new Hashtable, which is also stored in
    ''' m_HashResText. Keys and values are trimmed, and lines without exactly one "=" are skipped.
    ''' Example: "status=OK" CRLF "lcd_mode=CONFIG_UP" gives {status: OK, lcd_mode: CONFIG_UP}.
    ''' </summary>
    Private Function GetHashResText(ByVal resText As String) As Hashtable
        Dim sText As String
        Dim resLineTexts() As String
        Dim resLineCols() As String
        Dim key, value As String
        Dim index As Integer

        sText = ""
        index = 0

        m_HashResText = New Hashtable
        sText = resText.Replace(vbCrLf, vbLf)
        resLineTexts = sText.Split(CChar(vbLf))
        For index = LBound(resLineTexts) To UBound(resLineTexts)
            resLineCols = resLineTexts(index).Split(CChar(ID_DELIMITATION))
            ' "a=b=c" splits into three parts and is dropped, so a value can never contain "=".
            If resLineCols.Length = 2 Then
                key = resLineCols(0).Trim
                value = resLineCols(1).Trim
                ' Hashtable.Add throws ArgumentException when a key appears twice in one reply.
                ' Keys are case-sensitive, so "Status" would not be found under "status".
                Me.m_HashResText.Add(key, value)
            End If
        Next
        Return Me.m_HashResText
    End Function

    ''' <summary>
    ''' Posts an empty body to transfer_start.cgi and returns the value under status, which callers
    ''' compare with "ERROR". It returns Nothing when the reply has no status line, and a failed
    ''' post throws to the caller.
    ''' </summary>
    Public Function HttpPcStart() As String
        Dim url, postData As String
        Dim resText, resStatus As String

        resStatus = ""
        url = GetHttpUrl("transfer_start.cgi")
        postData = ""
        resText = PostDataSend(url, postData)
        Logger.Debug(resText)

        Me.m_HashResText = GetHashResText(resText)
        resStatus = Me.m_HashResText.Item(ID_PC_START_STATUS)
        HttpPcStart = resStatus
    End Function

    ''' <summary>
    ''' Ends the device session with result, waiting for the network when it is down. While offline,
    ''' it asks the user to reconnect and press OK. OK with the network back sends the end request,
    ''' and Cancel returns "CANCEL" without contacting the device. m_versionFlg chooses between the
    ''' transfer_end and req_comm_end requests.
    ''' </summary>
    Public Function HttpPcEnd(ByVal kind As Integer, ByVal result As Integer) As String
        Dim resValue As String
        Dim resultMain As DialogResult

        resValue = ""

        Do
            If My.Computer.Network.IsAvailable = False Then
                Select Case kind
                    ' Event-file kinds ask over FormEv; every other kind asks over FormMain.
                    Case 4, 5
                        resultMain = FormEv.ShowOkCancel(ClsLanguage.ErrorMessageNetworkConnectAndOk)
                    Case 0, 1, 3
                        resultMain = FormMain.ShowOkCancel(ClsLanguage.ErrorMessageNetworkConnectAndOk)
                    Case Else
                        resultMain = FormMain.ShowOkCancel(ClsLanguage.ErrorMessageNetworkConnectAndOk)
                End Select
                If resultMain = DialogResult.OK Then
                    ' The network is checked again after OK, and the prompt repeats until it is up
                    ' or the user cancels.
                    If My.Computer.Network.IsAvailable = False Then
                        Continue Do
                    Else
                        If m_versionFlg = False Then
                            resValue = HttpPcEndProc(result)
                            Exit Do
                        Else
                            resValue = HttpPcDirectEndProc(result, kind)
                            Exit Do
                        End If
                    End If
                ElseIf resultMain = DialogResult.Cancel Then
                    ' Callers turn this "CANCEL" into 16 when their transfer succeeded.
                    resValue = TB_PcResult(enumPcResult.CANCEL)
                    Exit Do
                Else
                    Continue Do
                End If
            Else
                If m_versionFlg = False Then
                    resValue = HttpPcEndProc(result)
                    Exit Do
                Else
                    resValue = HttpPcDirectEndProc(result, kind)
                    Exit Do
                End If
            End If
        Loop

        HttpPcEnd = resValue
    End Function

    ''' <summary>
    ''' Posts result=OK, result=ERROR or result=CANCEL to transfer_end.cgi, with result indexing
    ''' TB_PcResult, and returns the value under status. A result outside 0 to 2 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Function HttpPcEndProc(ByVal result As Integer) As String
        Dim url As String
        Dim postData As String
        Dim resText, resStatus As String

        resStatus = ""
        url = GetHttpUrl("transfer_end.cgi")
        postData = ID_PC_END_RESULT + ID_DELIMITATION + TB_PcResult(result)
        resText = PostDataSend(url, postData)
        Logger.Debug(resText)

        Me.m_HashResText = GetHashResText(resText)
        resStatus = Me.m_HashResText.Item(ID_PC_START_STATUS)
        HttpPcEndProc = resStatus
    End Function

    ''' <summary>
    ''' Posts kind=N to get_mode.cgi, returns the status value, and passes lcd_mode and dip_sw back
    ''' through the ByRef arguments; a key missing from the reply comes back as Nothing. Example: a
    ''' reply of status=OK and lcd_mode=LOG_DOWN returns "OK" and sets lcd_mode to "LOG_DOWN".
    ''' </summary>
    Public Function HttpGetMode(ByVal kind As Integer, ByRef lcd_mode As String, ByRef dip_sw As String) As String
        Dim url As String
        Dim postData As String
        Dim resText, resStatus As String

        resStatus = ""
        url = GetHttpUrl("get_mode.cgi")
        postData = "kind" + ID_DELIMITATION + CStr(kind)
        resText = PostDataSend(url, postData)
        Logger.Debug(resText)

        Me.m_HashResText = GetHashResText(resText)
        resStatus = Me.m_HashResText.Item(ID_GET_MODE_STATUS)
        lcd_mode = Me.m_HashResText.Item(ID_GET_MODE_LCD_MODE)
        dip_sw = Me.m_HashResText.Item(ID_GET_MODE_DIP_SW)
        HttpGetMode = resStatus
    End Function

    ''' <summary>
    ''' Copies the device's settings file VM3000.VMD into m_FolderTmp as kind 1. Steps run in order:
    ''' network check (2 when offline), start handshake, credentials, download, then the end
    ''' handshake reporting OK or NG. Any exception gives 12.
    ''' </summary>
    Public Function DownloadSetData() As Integer
        Dim ret As Integer
        Dim resConfigUp As String
        Dim resConfigStatus As String
        Dim filePath As String
        Dim resEnd As String = ""
        Dim pd2 As ClassProgressDialog

        Dim retResult2 As Integer = 0

        ret = 0
        filePath = ""
        resConfigUp = ""
        resConfigStatus = ""
        pd2 = Nothing

        Logger.Debug("")

        If Not ModuleCommon.IsNetworkAvailable(FormMain) Then
            ret = 2

            Logger.Debug("ネットワーク未接続")
            Return ret
        End If
        Try
            ' A nonzero code has already closed pd and, where the handshake needed it, ended the
            ' session on the device.
            ret = PcStartAndGetModeAndProgress(1, FormMain)
            If ret <> 0 Then
                Return ret
            End If

            ftpCredential = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)

            filePath = m_FolderTmp & Path.DirectorySeparatorChar & "VM3000.VMD"
            ' FtpDownload uses the pd left open by the handshake and closes it.
            ret = FtpDownload(1, "VM3000.VMD", filePath)
            If ret = 0 Then
                resEnd = HttpPcEnd(1, enumPcResult.OK)
            Else
                resEnd = HttpPcEnd(1, enumPcResult.NG)
            End If
            ' A Nothing end status throws here and becomes 12.
            If resEnd.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 Then
                retResult2 = 15

                Logger.Debug("PC接続終了エラー")
            ElseIf resEnd.CompareTo(TB_PcResult(enumPcResult.CANCEL)) = 0 Then
                retResult2 = 16

                Logger.Debug("PC接続終了キャンセル")
            End If

            ' The transfer's code wins over the end reply. Example: download 17 with end ERROR
            ' returns 17; download 0 with end CANCEL returns 16.
            If ret = 0 Then
                ret = retResult2
            End If
        Catch ex As Exception
            ret = 12
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Follows the same sequence as DownloadSetData for kind 0, except that the settings are first
    ''' written as UTF-8 to a temporary VM3000.VMD, which is then uploaded.
    ''' </summary>
    Public Function UploadSetData() As Integer
        Dim ret As Integer
        Dim resConfigUp As String
        Dim resConfigStatus As String
        Dim filePath As String
        Dim resEnd As String = ""

        Dim retResult2 As Integer = 0
        Dim encoding As Encoding

        ret = 0
        filePath = ""
        resConfigUp = ""
        resConfigStatus = ""

        Logger.Debug("")

        If Not ModuleCommon.IsNetworkAvailable(FormMain) Then
            ret = 2

            Logger.Debug("ネットワーク未接続")
            Return ret
        End If
        Try
            ModuleCommon.UpdateErrorListButton()

            ret = PcStartAndGetModeAndProgress(0, FormMain)
            If ret <> 0 Then
                Return ret
            End If

            ftpCredential = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)

            filePath = m_FolderTmp & Path.DirectorySeparatorChar & "VM3000.VMD"
            encoding = Encoding.UTF8
            ' This runs after the session has started. An exception here goes to the Catch and
            ' gives 12 without an end request.
            WriteSetDataFileText(filePath, encoding)
            ' FtpUpload sends the file in ASCII mode and closes pd when it finishes.
            ret = FtpUpload(0, filePath, "VM3000.VMD")
            If ret = 0 Then
                resEnd = HttpPcEnd(0, enumPcResult.OK)
            Else
                resEnd = HttpPcEnd(0, enumPcResult.NG)
            End If
            If resEnd.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 Then
                retResult2 = 15

                Logger.Debug("PC接続終了エラー")
            ElseIf resEnd.CompareTo(TB_PcResult(enumPcResult.CANCEL)) = 0 Then
                retResult2 = 16

                Logger.Debug("PC接続終了キャンセル")
            End If

            If ret = 0 Then
                ret = retResult2
            End If
        Catch ex As Exception
            ret = 12
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Downloads the log files named in fNames, keyed "1" to n, into m_FolderLogTmp as kind 3,
    ''' between a start and an end handshake. The codes combine as in DownloadSetData.
    ''' </summary>
    Public Function DownloadLog(ByVal fNames As Hashtable) As Integer
        Dim ret As Integer
        Dim resConfigUp As String
        Dim resConfigStatus As String
        Dim filePath As String
        Dim resEnd As String = ""

        Dim retResult2 As Integer = 0

        ret = 0
        filePath = ""
        resConfigUp = ""
        resConfigStatus = ""

        Logger.Debug("")

        If Not ModuleCommon.IsNetworkAvailable(FormMain) Then
            ret = 2

            Logger.Debug("ネットワーク未接続")
            Return ret
        End If
        Try
            ret = PcStartAndGetModeAndProgress(3, FormMain)
            If ret <> 0 Then
                Return ret
            End If

            ftpCredential = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)

            ' The trailing separator is needed because FtpDownloadSeveral appends each remote name
            ' directly to this path.
            filePath = m_FolderLogTmp & Path.DirectorySeparatorChar
            ret = FtpDownloadSeveral(3, fNames, filePath)
            If ret = 0 Then
                resEnd = HttpPcEnd(3, enumPcResult.OK)
            Else
                resEnd = HttpPcEnd(3, enumPcResult.NG)
            End If
            If resEnd.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 Then
                retResult2 = 15

                Logger.Debug("PC接続終了エラー")
            ElseIf resEnd.CompareTo(TB_PcResult(enumPcResult.CANCEL)) = 0 Then
                retResult2 = 16

                Logger.Debug("PC接続終了キャンセル")
            End If

            If ret = 0 Then
                ret = retResult2
            End If
        Catch ex As Exception
            ret = 12
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Downloads the named event files into m_FolderEvTmp as kind 5, with FormEv owning the
    ''' dialogs. The codes combine as in DownloadSetData.
    ''' </summary>
    Public Function DownloadEv(ByVal fNames As Hashtable) As Integer
        Dim ret As Integer
        Dim resConfigUp As String
        Dim resConfigStatus As String
        Dim filePath As String
        Dim resEnd As String = ""

        Dim retResult2 As Integer = 0

        ret = 0
        filePath = ""
        resConfigUp = ""
        resConfigStatus = ""

        Logger.Debug("")

        If Not ModuleCommon.IsNetworkAvailable(FormMain) Then
            ret = 2

            Logger.Debug("ネットワーク未接続")
            Return ret
        End If
        Try
            ret = PcStartAndGetModeAndProgress(5, FormEv)
            If ret <> 0 Then
                Return ret
            End If

            ftpCredential = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)

            filePath = m_FolderEvTmp & Path.DirectorySeparatorChar
            ret = FtpDownloadSeveral(5, fNames, filePath)
            ' 3 means none of the requested files was listed. The device is told OK, yet 3 still
            ' reaches the caller, because only a 0 is replaced by the end result.
            If ret = 0 OrElse ret = 3 Then
                resEnd = HttpPcEnd(5, enumPcResult.OK)
            Else
                resEnd = HttpPcEnd(5, enumPcResult.NG)
            End If
            If resEnd.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 Then
                retResult2 = 15

                Logger.Debug("PC接続終了エラー")
            ElseIf resEnd.CompareTo(TB_PcResult(enumPcResult.CANCEL)) = 0 Then
                retResult2 = 16

                Logger.Debug("PC接続終了キャンセル")
            End If

            If ret = 0 Then
                ret = retResult2
            End If
        Catch ex As Exception
            ret = 12
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Replaces event files on the device as kind 4. It first deletes delFileNames, then uploads
    ''' upFilePaths, then ends the session, and the ev warning dialog may follow a full success.
    ''' Either table may be Nothing or empty, in which case that step is skipped.
    ''' </summary>
    Public Function UploadEv(ByVal delFileNames As Hashtable, ByVal upFilePaths As Hashtable) As Integer
        Dim ret As Integer
        Dim ret2 As Integer
        Dim resConfigUp As String
        Dim resConfigStatus As String
        Dim filePath As String
        Dim resGetMode As String
        Dim resEnd As String = ""
        Dim showWarning As Boolean
        Dim isOldVerFmt As Boolean

        Dim retResult2 As Integer = 0

        ret = 0
        ret2 = 0
        resConfigUp = ""
        resConfigStatus = ""
        filePath = ""
        resGetMode = ""
        showWarning = False
        isOldVerFmt = False

        Logger.Debug("")

        If Not ModuleCommon.IsNetworkAvailable(FormMain) Then
            ret = 2

            Logger.Debug("ネットワーク未接続")
            Return ret
        End If
        If ModuleCommon.m_MainVersion < 3 Then
            isOldVerFmt = True
        End If
        Try
            ret = PcStartAndGetModeAndProgress(4, FormEv)
            If ret <> 0 Then
                Return ret
            End If

            ftpCredential = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)

            ' FtpDeleteSeveral leaves its connection open for the upload that follows.
            If (delFileNames IsNot Nothing) AndAlso (0 < delFileNames.Count) Then
                ret = FtpDeleteSeveral(4, delFileNames)
            Else
                ret = 0
            End If

            ' 4 means none of the names to delete was on the device, and it does not stop the
            ' upload.
            If (ret = 0) OrElse (ret = 4) Then
                If (upFilePaths IsNot Nothing) AndAlso (0 < upFilePaths.Count) Then
                    ret = FtpUploadSeveral(4, upFilePaths)
                Else
                    ' No upload follows, so EndConnect closes the connection left open by the
                    ' deletes and also closes pd.
                    ret2 = EndConnect(GetFtpUrl(""))
                End If
            Else
                ' A delete failure skips the upload, and the session is ended with NG below.
                ret2 = EndConnect(GetFtpUrl(""))
            End If

            ' When no upload ran, a 4 from the delete step survives to here and is returned to the
            ' caller.
            If ret = 0 OrElse ret = 4 Then
                resEnd = HttpPcEnd(4, enumPcResult.OK)
            Else
                resEnd = HttpPcEnd(4, enumPcResult.NG)
            End If
            If resEnd.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 Then
                retResult2 = 15

                Logger.Debug("PC接続終了エラー")
            ElseIf resEnd.CompareTo(TB_PcResult(enumPcResult.CANCEL)) = 0 Then
                retResult2 = 16

                Logger.Debug("PC接続終了キャンセル")
            End If

            If ret = 0 Then
                ret = retResult2
            End If
        Catch ex As Exception
            ret = 12
        Finally
        End Try

        ' Shown only after full success, and only when ShowEvTransWarning is on.
        If (ret = 0) AndAlso (ShowEvTransWarning) Then
            Dim wForm As FormEvWarning = New FormEvWarning()
            wForm.ShowDialog()
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Closes pd first, then sends a root listing with KeepAlive off and reads one line. A request
    ''' with KeepAlive off closes its connection once the response is closed, which ends the session
    ''' left open by earlier keep-alive requests. Returns 13 when the request fails and 0 otherwise;
    ''' a failed line read is only logged.
    ''' </summary>
    Private Function EndConnect(ByVal uri As String) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim streamReader As StreamReader
        Dim resText As String

        EndConnect = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing

        ' pd is closed even when the request below fails, so every early exit that calls this also
        ' closes the dialog.
        If pd IsNot Nothing Then
            pd.Close()
            pd = Nothing
        End If

        Try
            reqFtp = CType(FtpWebRequest.Create(uri), FtpWebRequest)
            If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
            If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

            reqFtp.Method = WebRequestMethods.Ftp.ListDirectoryDetails
            reqFtp.KeepAlive = False
            reqFtp.UsePassive = True

            resFtp = CType(reqFtp.GetResponse, FtpWebResponse)

            Dim encoding As Encoding = Encoding.ASCII
            streamReader = New StreamReader(resFtp.GetResponseStream, encoding)

            resText = ""
            Try
                resText = streamReader.ReadLine
            Catch ex As Exception
                Logger.Debug(ex)
            End Try
        Catch ex As Exception
            EndConnect = 13
        Finally
            If Not streamReader Is Nothing Then streamReader.Close()
            If Not resFtp Is Nothing Then resFtp.Close()
        End Try
    End Function


    ''' <summary>
    ''' Matches one listing line against fNames, keyed "1" to n, skipping entries whose value is
    ''' "ON". A match sets the same key to "ON" in fNamesOnOff, sets fName, and returns the size, or
    ''' 0 when the size does not parse; no match returns -1. Every key from "1" to n must be present
    ''' in both tables, since CompareTo on a Nothing value throws.
    ''' </summary>
    Private Function GetFileSizeResLineTextSeveral(ByVal resText As String, ByVal fNames As Hashtable, ByRef fName As String, ByRef fNamesOnOff As Hashtable, ByRef isAllFile As Boolean) As Long
        Dim resLineText As String
        Dim index As Integer
        Dim index2 As Integer
        Dim resLineCols() As String
        Dim resFSize As String
        Dim reg As Regex

        resLineText = ""
        resFSize = ""
        GetFileSizeResLineTextSeveral = -1
        index2 = 0
        index = 0

        reg = New Regex("\s+")
        resLineCols = reg.Split(resText)
        If resLineCols.Length >= 2 Then
            For index = 1 To fNames.Count
                If fNames(index.ToString).CompareTo("ON") = 0 Then Continue For

                fName = fNames(index.ToString)
                If String.Compare(resLineCols(0), fName, True) = 0 Then
                    fNamesOnOff(index.ToString) = "ON"
                    resFSize = resLineCols(1)
                    Try
                        GetFileSizeResLineTextSeveral = Long.Parse(resFSize)
                    Catch ex As Exception
                        GetFileSizeResLineTextSeveral = 0
                    End Try
                    Exit For
                End If
            Next
        End If

        ' Counts the "ON" entries from key "1" and stops at the first other value, so isAllFile is
        ' True only when every entry is "ON". Example: {1: ON, 2: OFF, 3: ON} stops at 1, giving
        ' False.
        index2 = 0
        For index = 1 To fNames.Count
            If fNamesOnOff(index.ToString).CompareTo("ON") <> 0 Then Exit For
            index2 = index2 + 1
        Next
        If index2 = fNames.Count Then
            isAllFile = True
        Else
            isAllFile = False
        End If
    End Function

    ''' <summary>
    ''' Shows pd owned by owner, then opens a session for kind. Returns 0 with pd still open for the
    ''' transfer; 5 on an LCD mode mismatch with older firmware; 14 when the start or the mode check
    ''' fails; 12 on an exception. On any nonzero result pd is closed. m_versionFlg is reset at the
    ''' start and set only on the req_comm_start path.
    ''' </summary>
    Private Function PcStartAndGetModeAndProgress(ByVal kind As Integer, ByVal owner As IWin32Window) As Integer
        Dim resText, resLcdMode, resDipSw As String
        Dim retResult As Integer
        Dim formInfo As FormInformation

        retResult = 0
        resText = ""
        resLcdMode = ""
        resDipSw = ""
        formInfo = Nothing

        Dim lcdMode As String = ""
        m_versionFlg = False

        Try
            pd = New ClassProgressDialog()
            pd.Title = ClsLanguage.FormInformation
            pd.Show(CType(owner, Form))
            pd.Message = ClsLanguage.MessageWait

            ' Major version 3 and above check the mode first and can start from any mode through
            ' req_comm_start; older versions start first and require the exact mode.
            If m_MainVersion >= 3 Then
                resText = HttpGetMode(kind, resLcdMode, resDipSw)
                If resText.CompareTo(TB_PcResult(enumPcResult.OK)) = 0 Then
                    ' The device is already in the mode for this kind, so the plain transfer_start
                    ' session is used. Example: kind 3 needs lcd_mode LOG_DOWN.
                    If resLcdMode.CompareTo(TB_LcdMode(kind)) = 0 Then
                        resText = HttpPcStart()
                        If resText.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 Then
                            retResult = 14
                            Logger.Debug("PC接続スタートエラー")
                        End If
                    Else
                        ' Example: kind 1 while the device reports NORMAL sets the flag and posts
                        ' kind=1 to req_comm_start. The later HttpPcEnd then goes through
                        ' req_comm_end.
                        m_versionFlg = True
                        resText = HttpPcDirectStart(kind)
                        If resText.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 Then
                            retResult = 14
                            'req_comm_end
                            resText = HttpPcEnd(kind, enumPcResult.NG)
                            Logger.Debug("PC接続スタートエラー")
                        End If
                    End If
                Else
                    ' get_mode did not answer OK, so the session is ended with NG and the start is
                    ' refused with 14.
                    retResult = 14
                    resText = HttpPcEnd(kind, enumPcResult.NG)

                    Logger.Debug("PC接続スタートエラー")
                End If
            Else
                ' Here the session is started before the mode is known; a mode mismatch afterward
                ' ends it with NG.
                resText = HttpPcStart()
                If resText.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 Then
                    retResult = 14

                    Logger.Debug("PC接続スタートエラー")
                End If
                If retResult = 0 Then
                    resText = HttpGetMode(kind, resLcdMode, resDipSw)
                    ' Either an ERROR status or any lcd_mode other than TB_LcdMode(kind) gives 5,
                    ' including a missing lcd_mode, since Nothing differs from every string.
                    If resText.CompareTo(TB_PcResult(enumPcResult.NG)) = 0 OrElse resLcdMode.CompareTo(TB_LcdMode(kind)) <> 0 Then
                        retResult = 5
                        resText = HttpPcEnd(kind, enumPcResult.NG)

                        Logger.Debug(String.Format("LCD画面表示状態不一致({0} : {1} - {2})", resText, TB_LcdMode(kind), resLcdMode))
                    End If
                End If
            End If

            ' On success pd stays open, and the transfer helper that runs next closes it.
            If retResult <> 0 Then
                If pd IsNot Nothing Then
                    pd.Close()
                    pd = Nothing
                End If
            End If
        Catch ex As Exception
            If pd IsNot Nothing Then
                pd.Close()
                pd = Nothing
            End If

            ' An exception inside HttpGetMode, HttpPcStart or HttpPcEnd, such as an unreachable
            ' device or a missing status key, lands here.
            retResult = 12
        Finally
        End Try

        Return retResult
    End Function

    ''' <summary>
    ''' Uploads files straight over FTP as kind 7, without the HTTP start and end handshakes. It
    ''' shows its own dialog owned by owner, which FtpUploadSeveral closes. A Nothing or empty table
    ''' closes the dialog and returns 0. Offline gives 2 and exceptions give 12.
    ''' </summary>
    Public Function UploadFile(ByVal upFilePaths As Hashtable, ByVal owner As IWin32Window) As Integer
        Dim ret As Integer

        ret = 0
        Logger.Debug("")

        If Not ModuleCommon.IsNetworkAvailable(FormMain) Then
            ret = 2

            Logger.Debug("ネットワーク未接続")
            Return ret
        End If
        Try
            pd = New ClassProgressDialog()
            pd.Title = ClsLanguage.FormProgress
            pd.Show(CType(owner, Form))
            pd.Message = ClsLanguage.MessageWait
            ftpCredential = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)
            If (upFilePaths IsNot Nothing) AndAlso (0 < upFilePaths.Count) Then
                ret = FtpUploadSeveral(7, upFilePaths)
            Else
                pd.Close()
                pd = Nothing
            End If
        Catch ex As Exception
            ret = 12
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Downloads the named files straight over FTP into wFilePath as kind 8, without HTTP
    ''' handshakes, appending the separator that FtpDownloadSeveral needs. A Nothing or empty table
    ''' closes the dialog and returns 0. Offline gives 2 and exceptions give 12.
    ''' </summary>
    Public Function DownloadFile(ByVal fNames As Hashtable, ByVal wFilePath As String, ByVal owner As IWin32Window) As Integer
        Dim ret As Integer
        Dim filePath As String

        ret = 0
        filePath = ""
        Logger.Debug("")

        If Not ModuleCommon.IsNetworkAvailable(FormMain) Then
            ret = 2

            Logger.Debug("ネットワーク未接続")
            Return ret
        End If
        Try
            pd = New ClassProgressDialog()
            pd.Title = ClsLanguage.FormProgress
            pd.Show(CType(owner, Form))
            pd.Message = ClsLanguage.MessageWait
            ftpCredential = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)
            If (fNames IsNot Nothing) AndAlso (0 < fNames.Count) Then
                filePath = wFilePath & Path.DirectorySeparatorChar
                ret = FtpDownloadSeveral(8, fNames, filePath)
            Else
                pd.Close()
                pd = Nothing
            End If
        Catch ex As Exception
            ret = 12
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Deletes the named remote files with no handshake and no progress dialog. A Nothing or empty
    ''' table returns 0 without contacting the device. Offline gives 2 and exceptions give 12.
    ''' </summary>
    Public Function DeleteFile(ByVal fNames As Hashtable) As Integer
        Dim ret As Integer

        ret = 0
        Logger.Debug("")

        If Not ModuleCommon.IsNetworkAvailable(FormMain) Then
            ret = 2

            Logger.Debug("ネットワーク未接続")
            Return ret
        End If
        Try
            ftpCredential = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)
            If (fNames IsNot Nothing) AndAlso (0 < fNames.Count) Then
                ret = FtpDeleteSeveralEnd(fNames)
            Else
                ret = 0
            End If
        Catch ex As Exception
            ret = 12
        Finally
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Same listing check, deletes and codes as FtpDeleteSeveral, for callers that do nothing
    ''' further on the connection. The last delete has KeepAlive off, and the early exits after the
    ''' listing call EndConnect, so no keep-alive connection is left after these paths.
    ''' </summary>
    Private Function FtpDeleteSeveralEnd(ByVal fileNames As Hashtable) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse

        Dim index As Integer
        Dim resFNames As Hashtable
        Dim resFSizes As Hashtable
        Dim resFName As String
        Dim sumFSize As Long
        Dim ftpUri As String
        Dim ret As Integer
        Dim ret2 As Integer

        FtpDeleteSeveralEnd = 0
        ret2 = 0
        reqFtp = Nothing
        resFtp = Nothing
        index = 0
        resFName = ""
        ftpUri = ""
        ret = 0

        If (fileNames Is Nothing) OrElse (fileNames.Count = 0) Then
            FtpDeleteSeveralEnd = 11
            Exit Function
        End If

        resFNames = New Hashtable()
        resFSizes = New Hashtable()
        sumFSize = 0
        ret = GetFileSizeSeveral(fileNames, resFNames, resFSizes, sumFSize)
        ' The listing ran with KeepAlive on, so EndConnect ends that connection before returning.
        If ret <> 0 Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpDeleteSeveralEnd = ret
            Exit Function
        End If
        If resFNames.Count <= 0 Then
            ret2 = EndConnect(GetFtpUrl(""))
            FtpDeleteSeveralEnd = 4
            Exit Function
        End If

        Try
            Try
                For index = 1 To resFNames.Count
                    resFName = resFNames.Item(index.ToString)
                    ftpUri = GetFtpUrl(resFName)
                    reqFtp = CType(FtpWebRequest.Create(ftpUri), FtpWebRequest)
                    If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy
                    If Not ftpCredential Is Nothing Then reqFtp.Credentials = ftpCredential

                    reqFtp.Method = WebRequestMethods.Ftp.DeleteFile

                    If index = resFNames.Count Then
                        reqFtp.KeepAlive = False
                    Else
                        reqFtp.KeepAlive = True
                    End If

                    If Not resFtp Is Nothing Then resFtp.Close()
                    resFtp = CType(reqFtp.GetResponse, FtpWebResponse)
                Next
            Catch ex As Exception
                FtpDeleteSeveralEnd = 19
            End Try
        Finally
            If Not resFtp Is Nothing Then resFtp.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists the FTP root with its own credentials and KeepAlive off, so no EndConnect is needed,
    ''' and fills resFNames and resFSizes through GetFileInfo. Returns 13 on failure, and the tables
    ''' then stay as passed because GetFileInfo clears them only after the listing arrives.
    ''' </summary>
    Public Function FtpList(ByRef resFNames As Hashtable, ByRef resFSizes As Hashtable) As Integer
        Dim reqFtp As FtpWebRequest
        Dim resFtp As FtpWebResponse
        Dim resText As String

        Dim streamReader As StreamReader

        FtpList = 0
        reqFtp = Nothing
        resFtp = Nothing
        streamReader = Nothing
        resText = ""

        Dim uri As String = GetFtpUrl("")
        Try
            reqFtp = CType(FtpWebRequest.Create(uri), FtpWebRequest)
            If PROXY_NOTUSED Then reqFtp.Proxy = New WebProxy

            reqFtp.Credentials = New NetworkCredential(FTP_USERNAME, FTP_PASSWORD)

            reqFtp.Method = WebRequestMethods.Ftp.ListDirectoryDetails
            reqFtp.KeepAlive = False
            reqFtp.UsePassive = True

            resFtp = CType(reqFtp.GetResponse, FtpWebResponse)

            Dim encoding As Encoding = Encoding.ASCII
            streamReader = New StreamReader(resFtp.GetResponseStream, encoding)

            resText = streamReader.ReadToEnd
            GetFileInfo(resText, resFNames, resFSizes)
        Catch ex As Exception
            FtpList = 13
        Finally
            If Not streamReader Is Nothing Then streamReader.Close()
            If Not resFtp Is Nothing Then resFtp.Close()
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds both tables from a listing, keeping lines whose second column parses as a size
    ''' above 0 and numbering them from "1" without gaps. Sizes are kept as the listed text.
    ''' Example: "A.TXT 120", "C.DAT 0" and "B.LOG 45" give {1: A.TXT, 2: B.LOG} and {1: "120", 2:
    ''' "45"}.
    ''' </summary>
    Private Sub GetFileInfo(ByVal resText As String, ByRef resFNames As Hashtable, ByRef resFSizes As Hashtable)
        Dim sText As String
        Dim resLineTexts() As String
        Dim reg As Regex
        Dim index, index2 As Integer
        Dim resLineCols() As String
        Dim resFSize As String
        Dim fSize As Long

        sText = ""
        resFSize = ""
        fSize = 0
        index = 0
        index2 = 0

        sText = resText.Replace(vbCrLf, vbLf)
        resLineTexts = sText.Split(CChar(vbLf))
        reg = New Regex("\s+")
        resFNames.Clear()
        resFSizes.Clear()
        For index2 = LBound(resLineTexts) To UBound(resLineTexts)
            resLineCols = reg.Split(resLineTexts(index2))
            If resLineCols.Length >= 2 Then
                resFSize = resLineCols(1)
                Try
                    fSize = Long.Parse(resFSize)
                Catch ex As Exception
                    fSize = 0
                End Try
                ' Entries with size 0 or an unparsable size are left out, like the files skipped
                ' by the transfer helpers.
                If fSize > 0 Then
                    index = index + 1
                    resFNames.Add(index.ToString, resLineCols(0))
                    resFSizes.Add(index.ToString, resLineCols(1))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Asks get_fw_version.cgi for the firmware version and returns the number before the first
    ''' dot. Example: version=3.10 gives 3. An empty reply, a missing version key, a non-numeric
    ''' major part or any request failure gives 0.
    ''' </summary>
    Public Function VersionGet() As Integer
        Dim resText As String
        Dim ret As Integer
        Dim ver As String = ""

        ret = 0

        Dim url As String = GetHttpUrl("get_fw_version.cgi")
        Dim postData As String = ""

        Dim verSplit As String()

        Try
            resText = PostDataSend(url, postData)
            Logger.Debug(resText)

            If (resText <> Nothing) AndAlso (resText <> "") Then
                m_HashResText = GetHashResText(resText)

                ' Versionをとる
                ver = m_HashResText.Item(ID_GET_MODE_VERSION)

                ' A version with no dot still works, because Split then returns the whole string
                ' as its only element.
                verSplit = ver.Split(CChar("."))
                ret = Integer.Parse(verSplit(0))
            End If
        Catch ex As Exception
            ret = 0
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Posts kind=N to req_comm_start.cgi and returns the value under status.
    ''' PcStartAndGetModeAndProgress uses it when the device is not yet in the mode for kind.
    ''' </summary>
    Public Function HttpPcDirectStart(ByVal kind As Integer) As String
        Dim url As String = ""
        Dim postData As String
        Dim resText As String
        Dim resStatus As String = ""

        url = GetHttpUrl("req_comm_start.cgi")
        postData = "kind" + ID_DELIMITATION + CStr(kind)
        resText = PostDataSend(url, postData)
        Logger.Debug(resText)

        Me.m_HashResText = GetHashResText(resText)
        resStatus = Me.m_HashResText.Item(ID_GET_MODE_STATUS)
        Return resStatus
    End Function

    ''' <summary>
    ''' Posts the result text and kind to req_comm_end.cgi and returns the value under status.
    ''' HttpPcEnd uses it when m_versionFlg shows that the session began with req_comm_start.
    ''' </summary>
    Public Function HttpPcDirectEndProc(ByVal result As Integer, ByVal kind As Integer) As String
        Dim url As String = ""
        Dim postData As String
        Dim resText As String
        Dim resStatus As String = ""

        url = GetHttpUrl("req_comm_end.cgi")
        'result = ok|error&kind = 0 - 7
        postData = ID_PC_END_RESULT + ID_DELIMITATION + TB_PcResult(result) + "&" + "kind" + ID_DELIMITATION + CStr(kind)
        resText = PostDataSend(url, postData)
        Logger.Debug(resText)

        Me.m_HashResText = GetHashResText(resText)
        resStatus = Me.m_HashResText.Item(ID_PC_START_STATUS)
        Return resStatus
    End Function

End Class
