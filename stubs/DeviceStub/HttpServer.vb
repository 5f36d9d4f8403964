Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Collections.Generic

''' <summary>
''' The CGI side: POST (or GET with a query, for poking by hand) http://127.0.0.1:port/name.cgi
''' with a form-urlencoded body; the reply is text/plain "key=value" lines computed by Device.
''' A plain HTTP/1.1 server on a TcpListener: one request per connection, then it closes.
''' </summary>
Public Class HttpServer
    Private ReadOnly m_Device As Device
    Private ReadOnly m_Listener As TcpListener

    Public Sub New(device As Device, port As Integer)
        m_Device = device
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
            Dim t As New Thread(Sub() Handle(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Handle(client As TcpClient)
        Try
            client.ReceiveTimeout = 30000
            Dim stream As NetworkStream = client.GetStream()

            ' Request line and headers, up to the empty line.
            Dim head As String() = ReadHead(stream).Split(New String() {vbCrLf}, StringSplitOptions.None)
            Dim request As String() = head(0).Split(" "c)
            If request.Length < 2 Then Return
            Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each h As String In head.Skip(1)
                Dim i As Integer = h.IndexOf(":"c)
                If i > 0 Then headers(h.Substring(0, i).Trim()) = h.Substring(i + 1).Trim()
            Next

            ' The body, after "100 Continue" if the client waits for it (.NET sends Expect).
            If headers.ContainsKey("Expect") AndAlso headers("Expect").ToLowerInvariant() = "100-continue" Then
                Write(stream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
            End If
            Dim length As Integer = 0
            If headers.ContainsKey("Content-Length") Then Integer.TryParse(headers("Content-Length"), length)
            Dim buffer(length - 1) As Byte
            Dim got As Integer = 0
            While got < length
                Dim n As Integer = stream.Read(buffer, got, length - got)
                If n = 0 Then Exit While
                got += n
            End While
            Dim body As String = Encoding.ASCII.GetString(buffer, 0, got)

            ' name.cgi and its arguments, from the query and the body.
            Dim target As String = request(1)
            Dim q As Integer = target.IndexOf("?"c)
            Dim name As String = If(q < 0, target, target.Substring(0, q)).TrimStart("/"c)
            Dim args As Dictionary(Of String, String) = ParseForm(If(q < 0, "", target.Substring(q + 1)))
            For Each kv As KeyValuePair(Of String, String) In ParseForm(body)
                args(kv.Key) = kv.Value
            Next

            Dim lines As List(Of String) = m_Device.Cgi(name, args)
            Program.Log(String.Format("HTTP {0} /{1} [{2}] -> {3}", request(0), name, body,
                                      If(lines Is Nothing, "404", String.Join(" ", lines))))
            Dim status As String = "200 OK"
            Dim text As String
            If lines Is Nothing Then
                status = "404 Not Found"
                text = "not found" & vbCrLf
            Else
                text = String.Join(vbCrLf, lines) & vbCrLf
            End If
            Write(stream, String.Format("HTTP/1.1 {0}{1}Content-Type: text/plain{1}Content-Length: {2}{1}Connection: close{1}{1}{3}",
                                        status, vbCrLf, Encoding.ASCII.GetByteCount(text), text))
        Catch ex As Exception
            Program.Log("HTTP error: " & ex.Message)
        Finally
            client.Close()
        End Try
    End Sub

    ''' <summary>Reads up to and including the blank line that ends the headers.</summary>
    Private Shared Function ReadHead(stream As Stream) As String
        Dim sb As New StringBuilder
        Do
            Dim b As Integer = stream.ReadByte()
            If b < 0 OrElse sb.Length > 65536 Then Exit Do
            sb.Append(ChrW(b))
            If sb.Length >= 4 AndAlso sb.ToString(sb.Length - 4, 4) = vbCrLf & vbCrLf Then
                sb.Length -= 4
                Exit Do
            End If
        Loop
        Return sb.ToString()
    End Function

    Private Shared Sub Write(stream As Stream, text As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>"a=1&amp;b=2" into a table; a repeated key keeps its last value.</summary>
    Private Shared Function ParseForm(text As String) As Dictionary(Of String, String)
        Dim args As New Dictionary(Of String, String)
        For Each pair As String In text.Split("&"c)
            Dim i As Integer = pair.IndexOf("="c)
            If i > 0 Then
                args(Uri.UnescapeDataString(pair.Substring(0, i).Replace("+", " ")).Trim()) =
                    Uri.UnescapeDataString(pair.Substring(i + 1).Replace("+", " ")).Trim()
            End If
        Next
        Return args
    End Function
End Class
