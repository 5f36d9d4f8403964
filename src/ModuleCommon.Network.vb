Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Partial Public Module ModuleCommon

    ''' <summary>
    ''' True when the main unit at ip answers within m_PingTimeout. Spaces are removed first, as
    ''' ClassHttpFtp does, so a space-padded address such as DEFAULT_IP works.
    ''' An ICMP echo is used where it can be sent. Where it cannot (Mono without root rights has
    ''' to run a ping program, which may not exist), the unit's HTTP port is connected to instead.
    ''' Nothing but ip is ever contacted.
    ''' </summary>
    Public Function isPing(ByVal ip As String) As Boolean
        Dim addr As String = ip.Replace(" ", "")
        Dim ipAddr As System.Net.IPAddress = Nothing

        If Not System.Net.IPAddress.TryParse(addr, ipAddr) Then
            Return False
        End If

        Try
            Using p As New Ping
                Return p.Send(ipAddr, m_PingTimeout).Status = IPStatus.Success
            End Using
        Catch ex As Exception
            Logger.Debug(ex.Message)
        End Try

        Try
            Using client As New TcpClient
                Return client.ConnectAsync(ipAddr, CInt(DEFAULT_PORT_HTTP)).Wait(m_PingTimeout) AndAlso client.Connected
            End Using
        Catch ex As Exception
            Logger.Debug(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Drops the PC's ARP entry for ip before the ping, so that a replaced unit with the same
    ''' address is found, with the system's own "arp -d". True when the command succeeded; it
    ''' fails without an entry or without administrator rights. The caller ignores the result.
    ''' </summary>
    Public Function isArpDelete(ByVal ip As String) As Boolean
        Dim addr As String = ip.Replace(" ", "")

        Try
            Using p As Process = Process.Start(New ProcessStartInfo("arp", "-d " & addr) With {.UseShellExecute = False, .CreateNoWindow = True})
                p.WaitForExit()
                Logger.Debug("arp -d " & addr & " : " & p.ExitCode)
                Return p.ExitCode = 0
            End Using
        Catch ex As Exception
            Logger.Debug(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A byte count as kilobytes (1024 bytes) with one decimal place, thousands separators and
    ''' FILE_UNIT, e.g. 1536 gives "1.5KB" and 61440000 gives "60,000.0KB".
    ''' </summary>
    Public Function GetKbSize(ByVal size As Long) As String
        Return (size / 1024).ToString("#,##0.0") & FILE_UNIT
    End Function

End Module
