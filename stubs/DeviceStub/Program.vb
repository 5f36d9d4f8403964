' DeviceStub: a stand-in for the VM-3000VA main unit, for running and testing the PC setting
' tool without the hardware. It is NOT the real device and knows nothing of its internals; it
' only plays the device's side of the protocol the client (src/ClassHttpFtp.vb) speaks:
'   - HTTP: the CGI calls get_fw_version, get_mode, transfer_start/end, req_comm_start/end,
'     answered as "key=value" lines computed from its state (firmware version, screen mode,
'     open session);
'   - FTP: login, passive mode, LIST ("name size" lines), RETR, STOR, DELE of the exact bytes
'     of the files kept in one flat folder.
' Both listen on 127.0.0.1 only. Every call is logged on stdout. Stop it with a plain kill.
'
'   mono DeviceStub.exe --root DIR [--http-port 80] [--ftp-port 21] [--fw-version 3.00]
'        [--lcd-mode NORMAL] [--dip-sw 0] [--user admin] [--password YOUR_FTP_PASSWORD]
'        [--session-timeout 0]
'
' --fw-version below 3 makes the client use the old flow (start, then check the screen).
' --lcd-mode is the screen the device shows at start (CONFIG_UP CONFIG_DOWN FIRM_UP LOG_DOWN
' EVFILE_UP EVFILE_DOWN NORMAL). --session-timeout N drops a session not ended within N
' seconds (its end is then refused); 0 never drops it.

Imports System.IO
Imports System.Threading

Public Module Program
    Private ReadOnly m_LogLock As New Object

    Public Sub Log(text As String)
        SyncLock m_LogLock
            Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & text)
        End SyncLock
    End Sub

    Public Function Main(args As String()) As Integer
        Dim opt As New Dictionary(Of String, String) From {
            {"--root", Nothing}, {"--http-port", "80"}, {"--ftp-port", "21"}, {"--fw-version", "3.00"},
            {"--lcd-mode", "NORMAL"}, {"--dip-sw", "0"}, {"--user", "admin"},
            {"--password", "YOUR_FTP_PASSWORD"}, {"--session-timeout", "0"}}
        Dim i As Integer = 0
        While i < args.Length
            If Not opt.ContainsKey(args(i)) OrElse i + 1 >= args.Length Then Return Usage("bad option: " & args(i))
            opt(args(i)) = args(i + 1)
            i += 2
        End While
        If opt("--root") Is Nothing Then Return Usage("--root is required")
        If Array.IndexOf(Device.LcdModes, opt("--lcd-mode")) < 0 Then Return Usage("bad --lcd-mode")
        Dim httpPort, ftpPort, sessionTimeout As Integer
        If Not Integer.TryParse(opt("--http-port"), httpPort) OrElse Not Integer.TryParse(opt("--ftp-port"), ftpPort) OrElse
           Not Integer.TryParse(opt("--session-timeout"), sessionTimeout) Then
            Return Usage("ports and timeout must be numbers")
        End If

        Dim root As String = Path.GetFullPath(opt("--root"))
        Directory.CreateDirectory(root)
        Dim dev As New Device(root, opt("--fw-version"), opt("--lcd-mode"), opt("--dip-sw"), sessionTimeout)
        Call New HttpServer(dev, httpPort).Start()
        Call New FtpServer(dev, ftpPort, opt("--user"), opt("--password")).Start()
        Log(String.Format("stand-in main unit: http://127.0.0.1:{0}/ ftp://127.0.0.1:{1}/ root={2} version={3} lcd_mode={4}",
                          httpPort, ftpPort, root, dev.FwVersion, dev.LcdMode))
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    Private Function Usage(message As String) As Integer
        Console.Error.WriteLine(message)
        Console.Error.WriteLine("usage: DeviceStub.exe --root DIR [--http-port N] [--ftp-port N] [--fw-version V] [--lcd-mode MODE] [--dip-sw X] [--user U] [--password P] [--session-timeout SEC]")
        Return 2
    End Function
End Module
