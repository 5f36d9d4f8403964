Imports System.Threading

''' <summary>
''' Set data to and from the main unit: ClassHttpFtp's session logic and its upload and download,
''' against the stand-in main unit (stubs/DeviceStub) started on 127.0.0.1:80/21 for each test.
''' </summary>
Public Class TransferTests

    ''' <summary>
    ''' The stand-in main unit as a process of its own, keeping its files in Root, a fresh folder
    ''' inside Dir; Dispose stops it and removes Dir.
    ''' </summary>
    Friend Class StandIn
        Implements IDisposable

        Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "vm3000-transfer-tests", Guid.NewGuid().ToString("N"))
        Public ReadOnly Root As String = Path.Combine(Dir, "unit")
        Private ReadOnly m_Process As Process

        Public Sub New(ByVal ParamArray options As String())
            Directory.CreateDirectory(Root)
            Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStub.exe")
            Dim args As String = """" & exe & """ --root """ & Root & """ " & String.Join(" ", options)
            Dim ready As New ManualResetEvent(False)
            m_Process = New Process
            m_Process.StartInfo = New ProcessStartInfo("mono", args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
            AddHandler m_Process.OutputDataReceived, Sub(s, e)
                                                         If e.Data IsNot Nothing AndAlso e.Data.Contains("stand-in main unit:") Then ready.Set()
                                                     End Sub
            m_Process.Start()
            m_Process.BeginOutputReadLine()
            Dim waited As New Stopwatch
            waited.Start()
            Do Until ready.WaitOne(100)
                If m_Process.HasExited OrElse waited.ElapsedMilliseconds > 20000 Then
                    Dispose()
                    Throw New Exception("the stand-in did not start (are ports 80 and 21 in use?)")
                End If
            Loop
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Not m_Process.HasExited Then m_Process.Kill()
            m_Process.WaitForExit()
            Directory.Delete(Dir, True)
        End Sub
    End Class

    ''' <summary>The program's client, pointed at the stand-in.</summary>
    Private Shared Function Client() As ClassHttpFtp
        StartProgram()
        SetData.Network.Ip = "127.0.0.1"
        Return New ClassHttpFtp(SetData)
    End Function

    ''' <summary>
    ''' With no stand-in on 127.0.0.1 the ping is still answered (by the PC itself), so
    ''' Communication > Setting Data: PC->VA fails at its first HTTP call with the upload failure.
    ''' </summary>
    <Fact>
    Public Sub UploadWithTheUnitStoppedShowsTheUploadFailure()
        Client()
        Using answers As New DialogAnswers(DialogResult.OK)
            MainForm.UploadToolStripMenuItem.PerformClick()
            Assert.Equal(New String() {ClsLanguage.ErrorMessageSeDataUpload}, answers.Messages.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ScreenMismatchOnOldFirmwareGives5()
        Using New StandIn("--fw-version", "2.00", "--lcd-mode", "NORMAL")
            Assert.Equal(5, Client().UploadSetData())
        End Using
    End Sub

    <Fact>
    Public Sub StartRefusedWhileAnotherSessionIsOpenGives14()
        Using New StandIn("--lcd-mode", "CONFIG_UP")
            Assert.Equal("OK", Client().HttpPcStart())
            Assert.Equal(14, Client().UploadSetData())
        End Using
    End Sub

    ''' <summary>The unit drops the session after 1 s; the upload pauses 200 ms per KB, so it ends later.</summary>
    <Fact>
    Public Sub EndRefusedAfterTheUnitDroppedTheSessionGives15()
        Using New StandIn("--lcd-mode", "CONFIG_UP", "--session-timeout", "1")
            Assert.Equal(15, Client().UploadSetData())
        End Using
    End Sub

    ''' <summary>
    ''' Upload puts File > Save's text on the unit as VM3000.VMD; after a change, download brings
    ''' that copy back and reading it restores the value.
    ''' </summary>
    <Fact>
    Public Sub UploadThenDownloadRoundTripsTheSetData()
        Using unit As New StandIn()
            Dim cls As ClassHttpFtp = Client()
            Dim veNumber As Integer = SetData.Configuration.CmnVeNumber
            Dim saved As String = Path.Combine(unit.Dir, "saved.vmd")
            Dim onUnit As String = Path.Combine(unit.Root, SETDATAFILE_DOWNLOAD)
            Dim downloaded As String = Path.Combine(m_FolderTmp, SETDATAFILE_DOWNLOAD)

            Assert.Equal(0, cls.UploadSetData())
            WriteSetDataFileText(saved, System.Text.Encoding.GetEncoding(EncodeName))
            Assert.True(FileCompareSetDataText(saved, onUnit))

            SetData.Configuration.CmnVeNumber = veNumber + 1
            File.Delete(downloaded)
            Assert.Equal(0, cls.DownloadSetData())
            Assert.Equal(File.ReadAllBytes(onUnit), File.ReadAllBytes(downloaded))
            Assert.Equal(0, ReadSetDataFileTextAfterFileInit(downloaded, System.Text.Encoding.GetEncoding(EncodeName)))
            Assert.Equal(veNumber, SetData.Configuration.CmnVeNumber)
        End Using
    End Sub

End Class
