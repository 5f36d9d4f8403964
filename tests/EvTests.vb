Imports System.Linq
Imports System.Reflection
Imports System.Text

''' <summary>
''' Answers the program's own message boxes while a test drives a screen: each one that opens is
''' recorded by its text and closed, a question with Answer and the others with OK, so no test
''' is left waiting on a modal dialog.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult
    ' A file dialog (Open / Save) takes this path and its Open / Save button, or is cancelled
    ' while it is empty; its title is recorded.
    Public FileName As String = ""
    Private ReadOnly m_Timer As New Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ByVal answer As DialogResult)
        Me.Answer = answer
        AddHandler m_Timer.Tick, AddressOf Tick
        m_Timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If TypeOf f Is FormYesNoCancel Then
                Messages.Add(DirectCast(f, FormYesNoCancel).LabelMsg.Text)
                f.DialogResult = Answer
            ElseIf TypeOf f Is FormWarning Then
                Messages.Add(DirectCast(f, FormWarning).LabelMsg.Text)
                f.DialogResult = DialogResult.OK
            ElseIf TypeOf f Is FormInformation Then
                Messages.Add(DirectCast(f, FormInformation).LabelMsg.Text)
                f.DialogResult = DialogResult.OK
            ElseIf TypeOf f Is FormEvWarning Then
                Messages.Add(DirectCast(f, FormEvWarning).LabelMsg.Text)
                f.DialogResult = DialogResult.OK
            ElseIf f.GetType().Name = "DialogForm" Then
                AnswerFileDialog(f)
            End If
        Next
    End Sub

    ' Mono's file dialog is a form of its own that holds the dialog ("owner") and its controls.
    Private Sub AnswerFileDialog(ByVal f As Form)
        Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim dlg As FileDialog = CType(f.GetType().GetField("owner", flags).GetValue(f), FileDialog)
        Messages.Add(dlg.Title)
        If FileName = "" Then
            CType(GetType(FileDialog).GetField("cancelButton", flags).GetValue(dlg), Button).PerformClick()
        Else
            CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox).Text = FileName
            CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Stop()
        m_Timer.Dispose()
    End Sub
End Class

''' <summary>
''' EV sound files: the WAV check behind Reference, and FormEv's download, upload
''' and delete against the stand-in main unit.
''' </summary>
Public Class EvTests

    ''' <summary>A WAV file: RIFF header, a fmt chunk with the given fields, a data chunk.</summary>
    Friend Shared Function Wav(ByVal riff As String, ByVal wave As String, ByVal format As Integer, ByVal channels As Integer,
                               ByVal rate As Integer, ByVal byteRate As Integer, ByVal block As Integer, ByVal bits As Integer,
                               ByVal dataId As String, Optional ByVal fmtSize As Integer = 16, Optional ByVal samples As Integer = 480) As Byte()
        Dim ms As New MemoryStream
        Dim w As New BinaryWriter(ms)
        w.Write(Encoding.ASCII.GetBytes(riff))
        w.Write(CInt(4 + 8 + fmtSize + 8 + samples * 2))
        w.Write(Encoding.ASCII.GetBytes(wave))
        w.Write(Encoding.ASCII.GetBytes("fmt "))
        w.Write(fmtSize)
        w.Write(CShort(format))
        w.Write(CShort(channels))
        w.Write(rate)
        w.Write(byteRate)
        w.Write(CShort(block))
        w.Write(CShort(bits))
        w.Write(New Byte(fmtSize - 16 - 1) {})
        w.Write(Encoding.ASCII.GetBytes(dataId))
        w.Write(samples * 2)
        For i As Integer = 0 To samples - 1
            w.Write(CShort(i Mod 200 - 100))
        Next
        w.Flush()
        Return ms.ToArray()
    End Function

    Friend Shared Function GoodWav(ByVal samples As Integer) As Byte()
        Return Wav("RIFF", "WAVE", 1, 1, 48000, 96000, 2, 16, "data", 16, samples)
    End Function

    ''' <summary>Runs CheckWavFile (Reference's check) on the bytes; returns its result and the warnings shown.</summary>
    Private Shared Function Check(ByVal bytes() As Byte, ByRef warnings As List(Of String)) As Boolean
        StartProgram()
        Dim file As String = Path.Combine(Path.GetTempPath(), "vm3000-evtest.wav")
        IO.File.WriteAllBytes(file, bytes)
        Using form As New FormEv, answers As New DialogAnswers(DialogResult.OK)
            Check = form.CheckWavFile(file)
            warnings = answers.Messages
        End Using
        IO.File.Delete(file)
    End Function

    <Fact>
    Public Sub CheckWavFileTakes48kHz16BitMonoPcm()
        Dim warnings As List(Of String) = Nothing
        Assert.True(Check(GoodWav(480), warnings))
        Assert.Empty(warnings)
        ' a fmt chunk of 18 bytes (with cbSize) is still PCM
        Assert.True(Check(Wav("RIFF", "WAVE", 1, 1, 48000, 96000, 2, 16, "data", 18), warnings))
        Assert.Empty(warnings)
        ' a chunk of odd size before the data is followed by its pad byte
        Dim withList As New List(Of Byte)(GoodWav(480))
        withList.InsertRange(36, Encoding.ASCII.GetBytes("LIST" & ChrW(3) & New String(ChrW(0), 3) & "abc" & ChrW(0)))
        Assert.True(Check(withList.ToArray(), warnings))
        Assert.Empty(warnings)
    End Sub

    <Theory>
    <InlineData("RIFX", "WAVE", 1, 1, 48000, 96000, 2, 16, "data")>
    <InlineData("RIFF", "AVI ", 1, 1, 48000, 96000, 2, 16, "data")>
    <InlineData("RIFF", "WAVE", 3, 1, 48000, 96000, 2, 16, "data")>
    <InlineData("RIFF", "WAVE", 1, 2, 48000, 192000, 4, 16, "data")>
    <InlineData("RIFF", "WAVE", 1, 1, 44100, 88200, 2, 16, "data")>
    <InlineData("RIFF", "WAVE", 1, 1, 48000, 48000, 2, 16, "data")>
    <InlineData("RIFF", "WAVE", 1, 1, 48000, 96000, 4, 16, "data")>
    <InlineData("RIFF", "WAVE", 1, 1, 48000, 96000, 2, 8, "data")>
    <InlineData("RIFF", "WAVE", 1, 1, 48000, 96000, 2, 16, "junk")>
    Public Sub CheckWavFileRefusesOtherFormatsWithErrorMessageEvFile(ByVal riff As String, ByVal wave As String, ByVal format As Integer,
                                                                    ByVal channels As Integer, ByVal rate As Integer, ByVal byteRate As Integer,
                                                                    ByVal block As Integer, ByVal bits As Integer, ByVal dataId As String)
        Dim warnings As List(Of String) = Nothing
        Assert.False(Check(Wav(riff, wave, format, channels, rate, byteRate, block, bits, dataId), warnings))
        Assert.Equal(New String() {ClsLanguage.ErrorMessageEvFile}, warnings.ToArray())
    End Sub

    ''' <summary>
    ''' Utility > EV as a user: opening downloads the unit's WAVs into the slots; a slot's
    ''' "PC -> VM-3000" puts its file on the unit; a slot emptied with Reset and then "Delete"
    ''' removes it there; closing with files not saved asks first.
    ''' </summary>
    <Fact>
    Public Sub EvScreenDownloadsUploadsAndDeletesOnTheUnit()
        StartProgram()
        SetData.Network.Ip = "127.0.0.1"
        Dim msg1() As Byte = GoodWav(48000)
        Dim emg2() As Byte = GoodWav(24000)
        Using unit As New TransferTests.StandIn(), answers As New DialogAnswers(DialogResult.No)
            File.WriteAllBytes(Path.Combine(unit.Root, "VMEVMSG1.WAV"), msg1)
            File.WriteAllBytes(Path.Combine(unit.Root, "VMEVEMG2.WAV"), emg2)

            Dim ev As FormEv = Global.VM3000.My.MyProject.Forms.FormEv
            ev.SetData = SetData
            ev.Show(MainForm)
            Application.DoEvents()
            Assert.Equal("VMEVMSG1.WAV", ev.LabelGenFile1.Text)
            Assert.Equal(GetKbSize(msg1.Length), ev.LabelGenSize1.Text)
            Assert.Equal("", ev.LabelGenFile2.Text)
            Assert.Equal("VMEVEMG2.WAV", ev.LabelEmgFile2.Text)
            Assert.Equal(GetKbSize(msg1.Length + emg2.Length), ev.LabelEvFileTotalValue.Text)

            File.Delete(Path.Combine(unit.Root, "VMEVMSG1.WAV"))
            ev.ButtonGenUpload1.PerformClick()
            Assert.Equal(msg1, File.ReadAllBytes(Path.Combine(unit.Root, "VMEVMSG1.WAV")))

            ev.ButtonEmgReset2.PerformClick()
            Assert.Equal(ClsLanguage.ButtonEvFileDelete, ev.ButtonEmgUpload2.Text)
            ev.ButtonEmgUpload2.PerformClick()
            Assert.False(File.Exists(Path.Combine(unit.Root, "VMEVEMG2.WAV")))
            Assert.Contains(ClsLanguage.MessageEvFileDeleted, answers.Messages)

            ev.Close()
            Application.DoEvents()
            Assert.True(ev.IsDisposed)
            Assert.Contains(ClsLanguage.MessageEvFileSaveQuestion, answers.Messages)
        End Using
    End Sub

End Class
