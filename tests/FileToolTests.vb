''' <summary>
''' The file tool (FormFileUpload) against the stand-in main unit: the list FtpList reads
''' from the unit, an upload and a delete.
''' </summary>
Public Class FileToolTests

    Private Shared Function Client() As ClassHttpFtp
        StartProgram()
        SetData.Network.Ip = "127.0.0.1"
        Return New ClassHttpFtp(SetData)
    End Function

    ''' <summary>The tool's list as name -> size text.</summary>
    Private Shared Function Listed(ByVal tool As FormFileUpload) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        For Each item As ListViewItem In tool.ListViewList.Items
            d.Add(item.Text, item.SubItems(1).Text)
        Next
        Return d
    End Function

    <Fact>
    Public Sub FtpListGivesEachFileWithItsSizeAndLeavesOutEmptyOnes()
        Using unit As New TransferTests.StandIn()
            File.WriteAllBytes(Path.Combine(unit.Root, "VMEVMSG1.WAV"), New Byte(99999) {})
            File.WriteAllText(Path.Combine(unit.Root, "notes.txt"), "abc")
            File.WriteAllBytes(Path.Combine(unit.Root, "empty.bin"), New Byte() {})
            Dim names As New Hashtable, sizes As New Hashtable

            Assert.Equal(0, Client().FtpList(names, sizes))

            Assert.Equal(2, names.Count)
            Dim listed As New Dictionary(Of String, String)
            For i As Integer = 1 To names.Count
                listed.Add(CStr(names(i.ToString())), CStr(sizes(i.ToString())))
            Next
            Assert.Equal("100000", listed("VMEVMSG1.WAV"))
            Assert.Equal("3", listed("notes.txt"))
        End Using
    End Sub

    ''' <summary>
    ''' A file put on the unit with UploadFile (the tool's "PC -> VM-3000") shows in the tool's
    ''' list; checked and deleted after the question, it is gone from the unit and the list.
    ''' </summary>
    <Fact>
    Public Sub FileToolUploadsAndDeletesOnTheUnit()
        Dim cls As ClassHttpFtp = Client()
        Using unit As New TransferTests.StandIn(), answers As New DialogAnswers(DialogResult.Yes)
            File.WriteAllText(Path.Combine(unit.Root, "keep.txt"), "keep")
            Dim local As String = Path.Combine(unit.Dir, "sent.bin")
            File.WriteAllBytes(local, New Byte() {1, 2, 3, 4, 5})

            Dim tool As FormFileUpload = Global.VM3000.My.MyProject.Forms.FormFileUpload
            tool.SetData = SetData
            tool.Show(MainForm)
            Application.DoEvents()
            Assert.Equal(New Dictionary(Of String, String) From {{"keep.txt", "4"}}, Listed(tool))

            Assert.Equal(0, cls.UploadFile(New Hashtable From {{"1", local}}, tool))
            Assert.Equal(File.ReadAllBytes(local), File.ReadAllBytes(Path.Combine(unit.Root, "sent.bin")))
            tool.ButtonListUpdate.PerformClick()
            Assert.Equal("5", Listed(tool)("sent.bin"))

            For Each item As ListViewItem In tool.ListViewList.Items
                item.Checked = (item.Text = "sent.bin")
            Next
            tool.ButtonFileDelete.PerformClick()
            Assert.False(File.Exists(Path.Combine(unit.Root, "sent.bin")))
            Assert.True(File.Exists(Path.Combine(unit.Root, "keep.txt")))
            Assert.Equal(New Dictionary(Of String, String) From {{"keep.txt", "4"}}, Listed(tool))
            ' the question before, the completion after
            Assert.Equal(2, answers.Messages.Count)

            tool.Close()
        End Using
    End Sub

End Class
