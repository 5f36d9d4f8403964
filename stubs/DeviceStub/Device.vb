Imports System.IO
Imports System.Collections.Generic

''' <summary>
''' The state of the stand-in main unit: its firmware version, the screen (LCD) mode, the open
''' transfer session and the files it holds in one flat folder. The HTTP and FTP servers share
''' one instance; every member locks it, so each reply sees one consistent state.
''' </summary>
Public Class Device
    ''' <summary>
    ''' The screen names, indexed by the "kind" number the PC posts (0 to 6).
    ''' </summary>
    Public Shared ReadOnly LcdModes As String() = {"CONFIG_UP", "CONFIG_DOWN", "FIRM_UP", "LOG_DOWN", "EVFILE_UP", "EVFILE_DOWN", "NORMAL"}

    Private Enum SessionType
        None
        Transfer        ' opened by transfer_start.cgi (the screen was already right)
        Direct          ' opened by req_comm_start.cgi (the PC switched the screen)
    End Enum

    Private ReadOnly m_Lock As New Object
    Private m_Session As SessionType = SessionType.None
    Private m_SessionKind As Integer = -1
    Private m_SessionStart As DateTime
    Private m_ModeBeforeDirect As String = ""

    Public ReadOnly Property Root As String
    Public ReadOnly Property FwVersion As String
    Public ReadOnly Property DipSw As String
    ''' <summary>Seconds after which an open session is dropped; 0 keeps it open forever.</summary>
    Public ReadOnly Property SessionTimeout As Integer
    Public Property LcdMode As String

    Public Sub New(root As String, fwVersion As String, lcdMode As String, dipSw As String, sessionTimeout As Integer)
        Me.Root = root
        Me.FwVersion = fwVersion
        Me.LcdMode = lcdMode
        Me.DipSw = dipSw
        Me.SessionTimeout = sessionTimeout
    End Sub

    ' ---------------------------------------------------------------- HTTP (CGI)

    ''' <summary>
    ''' Handles one CGI call and returns its reply lines, or Nothing for an unknown name.
    ''' </summary>
    Public Function Cgi(name As String, args As Dictionary(Of String, String)) As List(Of String)
        SyncLock m_Lock
            DropExpiredSession()
            Dim kind As Integer = ParseKind(args)
            Dim result As String = If(args.ContainsKey("result"), args("result"), "")
            Select Case name
                Case "get_fw_version.cgi"
                    Return New List(Of String) From {"version=" & FwVersion}
                Case "get_mode.cgi"
                    Return New List(Of String) From {"status=" & Status(kind >= 0), "lcd_mode=" & LcdMode, "dip_sw=" & DipSw}
                Case "transfer_start.cgi"
                    Dim ok As Boolean = (m_Session = SessionType.None)
                    If ok Then OpenSession(SessionType.Transfer, -1)
                    Return New List(Of String) From {"status=" & Status(ok)}
                Case "transfer_end.cgi"
                    Dim ok As Boolean = (m_Session = SessionType.Transfer) AndAlso IsResult(result)
                    If ok Then CloseSession()
                    Return New List(Of String) From {"status=" & Status(ok)}
                Case "req_comm_start.cgi"
                    Dim ok As Boolean = (m_Session = SessionType.None) AndAlso kind >= 0
                    If ok Then
                        m_ModeBeforeDirect = LcdMode
                        LcdMode = LcdModes(kind)
                        OpenSession(SessionType.Direct, kind)
                    End If
                    Return New List(Of String) From {"status=" & Status(ok)}
                Case "req_comm_end.cgi"
                    Dim ok As Boolean = (m_Session = SessionType.Direct) AndAlso kind = m_SessionKind AndAlso IsResult(result)
                    If ok Then CloseSession()
                    Return New List(Of String) From {"status=" & Status(ok)}
            End Select
            Return Nothing
        End SyncLock
    End Function

    Private Shared Function Status(ok As Boolean) As String
        Return If(ok, "OK", "ERROR")
    End Function

    Private Shared Function IsResult(result As String) As Boolean
        Return result = "OK" OrElse result = "ERROR" OrElse result = "CANCEL"
    End Function

    ''' <summary>The posted kind if it is 0 to 6, else -1.</summary>
    Private Shared Function ParseKind(args As Dictionary(Of String, String)) As Integer
        Dim kind As Integer
        If args.ContainsKey("kind") AndAlso Integer.TryParse(args("kind"), kind) AndAlso kind >= 0 AndAlso kind < LcdModes.Length Then
            Return kind
        End If
        Return -1
    End Function

    Private Sub OpenSession(type As SessionType, kind As Integer)
        m_Session = type
        m_SessionKind = kind
        m_SessionStart = DateTime.Now
        Program.Log(String.Format("session opened: {0} kind={1} lcd_mode={2}", type, kind, LcdMode))
    End Sub

    ''' <summary>A screen the PC switched remotely goes back to what it showed before.</summary>
    Private Sub CloseSession()
        If m_Session = SessionType.Direct Then LcdMode = m_ModeBeforeDirect
        Program.Log(String.Format("session closed: {0} kind={1} lcd_mode={2}", m_Session, m_SessionKind, LcdMode))
        m_Session = SessionType.None
        m_SessionKind = -1
    End Sub

    Private Sub DropExpiredSession()
        If m_Session <> SessionType.None AndAlso SessionTimeout > 0 AndAlso (DateTime.Now - m_SessionStart).TotalSeconds > SessionTimeout Then
            Program.Log("session timed out")
            CloseSession()
        End If
    End Sub

    ' ---------------------------------------------------------------- files (FTP)

    ''' <summary>
    ''' Checks an FTP file name: a bare name at the root (one leading "/" is allowed). Returns the
    ''' name as stored if a file of that name exists in any letter case, the name as given if
    ''' not, or Nothing for a name that is not a bare file name.
    ''' </summary>
    Public Function FileName(name As String) As String
        If name.StartsWith("/") Then name = name.Substring(1)
        If name = "" OrElse name = "." OrElse name = ".." OrElse name.IndexOfAny(New Char() {"/"c, "\"c}) >= 0 OrElse
           name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            Return Nothing
        End If
        SyncLock m_Lock
            For Each f As String In Directory.GetFiles(Root)
                If String.Compare(Path.GetFileName(f), name, StringComparison.OrdinalIgnoreCase) = 0 Then Return Path.GetFileName(f)
            Next
        End SyncLock
        Return name
    End Function

    ''' <summary>"name size" for every file held, sorted by name.</summary>
    Public Function List() As List(Of String)
        SyncLock m_Lock
            Dim lines As New List(Of String)
            Dim files As String() = Directory.GetFiles(Root)
            Array.Sort(files, StringComparer.OrdinalIgnoreCase)
            For Each f As String In files
                lines.Add(Path.GetFileName(f) & " " & New FileInfo(f).Length.ToString())
            Next
            Return lines
        End SyncLock
    End Function

    ''' <summary>The bytes of a held file, or Nothing if there is none of that name.</summary>
    Public Function ReadFile(name As String) As Byte()
        SyncLock m_Lock
            Dim p As String = Path.Combine(Root, name)
            If Not File.Exists(p) Then Return Nothing
            Return File.ReadAllBytes(p)
        End SyncLock
    End Function

    Public Sub WriteFile(name As String, data As Byte())
        SyncLock m_Lock
            File.WriteAllBytes(Path.Combine(Root, name), data)
        End SyncLock
    End Sub

    Public Function DeleteFile(name As String) As Boolean
        SyncLock m_Lock
            Dim p As String = Path.Combine(Root, name)
            If Not File.Exists(p) Then Return False
            File.Delete(p)
            Return True
        End SyncLock
    End Function
End Class
