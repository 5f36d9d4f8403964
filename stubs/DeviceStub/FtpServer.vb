Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Collections.Generic

''' <summary>
''' The FTP side: passive mode only, one flat folder, no directories. LIST gives "name size"
''' lines. Files move as exact bytes in both TYPE A and TYPE I (line ends are never converted,
''' so RETR always sends as many bytes as LIST showed).
''' </summary>
Public Class FtpServer
    Private Const IDLE_TIMEOUT_MS As Integer = 600000    ' a pooled control connection may sit idle
    Private Const DATA_TIMEOUT_MS As Integer = 60000

    Private ReadOnly m_Device As Device
    Private ReadOnly m_User As String
    Private ReadOnly m_Password As String
    Private ReadOnly m_Listener As TcpListener

    Public Sub New(device As Device, port As Integer, user As String, password As String)
        m_Device = device
        m_User = user
        m_Password = password
        m_Listener = New TcpListener(IPAddress.Loopback, port)
    End Sub

    Public Sub Start()
        m_Listener.Start()
        Dim t As New Thread(AddressOf Run) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Run()
        Do
            Dim client As TcpClient = m_Listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Session(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    ''' <summary>One control connection, from the banner to QUIT or disconnection.</summary>
    Private Sub Session(client As TcpClient)
        Dim id As String = client.Client.RemoteEndPoint.ToString()
        Dim userGiven As String = Nothing
        Dim loggedIn As Boolean = False
        Dim xferType As String = "A"
        Dim pasv As TcpListener = Nothing
        Try
            client.ReceiveTimeout = IDLE_TIMEOUT_MS
            Dim utf8 As New UTF8Encoding(False)
            Dim reader As New StreamReader(client.GetStream(), utf8)
            Dim writer As New StreamWriter(client.GetStream(), utf8) With {.NewLine = vbCrLf, .AutoFlush = True}
            Dim reply As Action(Of String) = Sub(text As String)
                                                  writer.WriteLine(text)
                                                  Program.Log(String.Format("FTP {0} <- {1}", id, text))
                                              End Sub
            reply("220 Stand-in main unit ready")
            Do
                Dim line As String = reader.ReadLine()
                If line Is Nothing Then Exit Do
                Dim sp As Integer = line.IndexOf(" "c)
                Dim cmd As String = If(sp < 0, line, line.Substring(0, sp)).ToUpperInvariant()
                Dim arg As String = If(sp < 0, "", line.Substring(sp + 1))
                Program.Log(String.Format("FTP {0} -> {1}", id, If(cmd = "PASS", "PASS ****", line)))

                If Not loggedIn AndAlso cmd <> "USER" AndAlso cmd <> "PASS" AndAlso cmd <> "QUIT" Then
                    reply("530 Please login with USER and PASS")
                    Continue Do
                End If
                Select Case cmd
                    Case "USER"
                        userGiven = arg
                        loggedIn = False
                        reply("331 Password required")
                    Case "PASS"
                        loggedIn = (userGiven = m_User AndAlso arg = m_Password)
                        reply(If(loggedIn, "230 Logged in", "530 Login incorrect"))
                    Case "QUIT"
                        reply("221 Bye")
                        Exit Do
                    Case "OPTS", "NOOP"
                        reply("200 OK")
                    Case "SYST"
                        reply("215 UNIX Type: L8")
                    Case "PWD"
                        reply("257 ""/"" is the current directory")
                    Case "CWD"
                        Dim dir As String = arg.Trim("/"c, "."c)
                        reply(If(dir = "", "250 Directory is /", "550 No such directory"))
                    Case "TYPE"
                        Dim t As String = arg.Trim().ToUpperInvariant()
                        If t = "A" OrElse t = "I" OrElse t = "A N" OrElse t = "L 8" Then
                            xferType = t.Substring(0, 1)
                            reply("200 Type set to " & xferType)
                        Else
                            reply("504 Type not supported")
                        End If
                    Case "PASV"
                        If pasv IsNot Nothing Then pasv.Stop()
                        pasv = New TcpListener(IPAddress.Loopback, 0)
                        pasv.Start()
                        Dim port As Integer = CType(pasv.LocalEndpoint, IPEndPoint).Port
                        reply(String.Format("227 Entering Passive Mode (127,0,0,1,{0},{1})", port \ 256, port Mod 256))
                    Case "LIST", "NLST"
                        Dim lines As List(Of String) = m_Device.List()
                        Dim target As String = ListTarget(arg)
                        If target <> "" Then lines = lines.FindAll(Function(l) String.Compare(l.Split(" "c)(0), target, StringComparison.OrdinalIgnoreCase) = 0)
                        If cmd = "NLST" Then lines = lines.ConvertAll(Function(l) l.Split(" "c)(0))
                        Dim text As String = String.Concat(lines.ConvertAll(Function(l) l & vbCrLf))
                        SendData(pasv, utf8.GetBytes(text), reply)
                        pasv = Nothing
                    Case "RETR"
                        Dim name As String = m_Device.FileName(arg)
                        Dim data As Byte() = If(name Is Nothing, Nothing, m_Device.ReadFile(name))
                        If data Is Nothing Then
                            reply("550 No such file")
                        Else
                            SendData(pasv, data, reply)
                            pasv = Nothing
                        End If
                    Case "STOR"
                        Dim name As String = m_Device.FileName(arg)
                        If name Is Nothing Then
                            reply("553 File name not allowed")
                        Else
                            Dim data As Byte() = ReceiveData(pasv, reply)
                            pasv = Nothing
                            If data IsNot Nothing Then
                                m_Device.WriteFile(name, data)
                                reply(String.Format("226 Stored {0} ({1} bytes)", name, data.Length))
                            End If
                        End If
                    Case "DELE"
                        Dim name As String = m_Device.FileName(arg)
                        reply(If(name IsNot Nothing AndAlso m_Device.DeleteFile(name), "250 Deleted", "550 No such file"))
                    Case "SIZE"
                        Dim name As String = m_Device.FileName(arg)
                        Dim data As Byte() = If(name Is Nothing, Nothing, m_Device.ReadFile(name))
                        reply(If(data Is Nothing, "550 No such file", "213 " & data.Length.ToString()))
                    Case Else
                        reply("502 Command not implemented")
                End Select
            Loop
        Catch ex As Exception
            Program.Log(String.Format("FTP {0} closed: {1}", id, ex.Message))
        Finally
            If pasv IsNot Nothing Then pasv.Stop()
            client.Close()
        End Try
    End Sub

    ''' <summary>The file a LIST names, or "" for the whole root (options such as -l are skipped).</summary>
    Private Shared Function ListTarget(arg As String) As String
        For Each word As String In arg.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If Not word.StartsWith("-") Then Return word.Trim("/"c)
        Next
        Return ""
    End Function

    ''' <summary>Waits for the client on the PASV port; Nothing (after a 425 reply) if it does not come.</summary>
    Private Shared Function AcceptData(pasv As TcpListener, reply As Action(Of String)) As TcpClient
        If pasv Is Nothing Then
            reply("425 Use PASV first")
            Return Nothing
        End If
        reply("150 Opening data connection")
        Dim ar As IAsyncResult = pasv.BeginAcceptTcpClient(Nothing, Nothing)
        If Not ar.AsyncWaitHandle.WaitOne(DATA_TIMEOUT_MS) Then
            pasv.Stop()
            reply("425 No data connection")
            Return Nothing
        End If
        Dim data As TcpClient = pasv.EndAcceptTcpClient(ar)
        pasv.Stop()
        data.ReceiveTimeout = DATA_TIMEOUT_MS
        data.SendTimeout = DATA_TIMEOUT_MS
        Return data
    End Function

    Private Shared Sub SendData(pasv As TcpListener, bytes As Byte(), reply As Action(Of String))
        Dim data As TcpClient = AcceptData(pasv, reply)
        If data Is Nothing Then Return
        Try
            data.GetStream().Write(bytes, 0, bytes.Length)
        Catch ex As IOException
            data.Close()
            reply("426 Transfer aborted")
            Return
        End Try
        data.Close()
        reply(String.Format("226 Transfer complete ({0} bytes)", bytes.Length))
    End Sub

    ''' <summary>
    ''' Reads until the client closes the data connection. A client that cancels an upload still
    ''' closes it, so the part it sent is stored (it deletes the file afterwards).
    ''' </summary>
    Private Shared Function ReceiveData(pasv As TcpListener, reply As Action(Of String)) As Byte()
        Dim data As TcpClient = AcceptData(pasv, reply)
        If data Is Nothing Then Return Nothing
        Try
            Using ms As New MemoryStream
                data.GetStream().CopyTo(ms)
                Return ms.ToArray()
            End Using
        Catch ex As IOException
            reply("426 Transfer aborted")
            Return Nothing
        Finally
            data.Close()
        End Try
    End Function
End Class
