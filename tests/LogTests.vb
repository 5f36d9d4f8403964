''' <summary>
''' Device logs (.M3L) and the log CSV: ReadLogFile on files in the converter's
''' layout (tests/data, made as ConvertLogBinFileFromCsv writes them), on a broken one, and the CSV
''' round trip LogCsvOutput -> LogCsvInput. The rows are checked where the user sees them: the log
''' grid CreateDataGridView builds in mUserControlMatrix1.
''' </summary>
Public Class LogTests

    ' tests/data; the test host runs a shadow copy of the assembly, so CodeBase (not Location)
    Private Shared ReadOnly DataDir As String =
        Path.GetFullPath(Path.Combine(Path.GetDirectoryName(New Uri(GetType(LogTests).Assembly.CodeBase).LocalPath), "..", "..", "..", "data"))

    ''' <summary>Builds the log grid as the log screen does and returns its cells as text.</summary>
    Private Shared Function ShownLog() As List(Of String())
        Dim rows As New List(Of String())
        Display.SelectMainMenu = enumMAINMENU.LOG
        CreateDataGridView()
        Dim dgv As DataGridView = mUserControlMatrix1.DataGridView1
        For r As Integer = 0 To dgv.RowCount - 1
            Dim cells(dgv.ColumnCount - 1) As String
            For c As Integer = 0 To dgv.ColumnCount - 1
                cells(c) = CStr(dgv(c, r).Value)
            Next
            rows.Add(cells)
        Next
        Return rows
    End Function

    Private Shared Function Cut(ByVal bytes() As Byte, ByVal count As Integer) As Byte()
        Dim part(bytes.Length - count - 1) As Byte
        Array.Copy(bytes, part, part.Length)
        Return part
    End Function

    <Fact>
    Public Sub ReadLogFileShowsConvertedOperationAndFailureLog()
        StartProgram()

        Assert.Equal(RET_RD_OK, ReadLogFile(Path.Combine(DataDir, "VM3KOP.M3L")))
        Dim op As List(Of String()) = ShownLog()
        Assert.Equal(6, op.Count)
        ' record 1: 2024/5/1 9:00:00, mode 0, kind 0, BCU operation (DataKind 1), device 0 at address 8
        ' (RM-200M ID 1), factor 0, detail 1 (EV input), action 1
        Assert.Equal(New String() {"1", "2024/05/01", "09:00:00", ClsLanguage.LogDataMode_0, ClsLanguage.LogDataKind_0,
                                   ClsLanguage.LabelRM200M, String.Format(ClsLanguage.LogDataBeginingRmId, 1),
                                   ClsLanguage.LogDataFactor_1_0_0, ClsLanguage.LogDataContents1_1_0_1, "", "", ClsLanguage.LogDataOn},
                     op(0))
        ' record 3: zone 300 is a two-byte (little-endian) field of the record
        Assert.Equal(ClsLanguage.LogDataContents1_1_0_5, op(2)(8))
        Assert.Equal("300", op(2)(9))
        ' record 4: mode 2
        Assert.Equal(ClsLanguage.LogDataMode_2, op(3)(3))

        Assert.Equal(RET_RD_OK, ReadLogFile(Path.Combine(DataDir, "VM3KFA_N.M3L")))
        Dim fa As List(Of String()) = ShownLog()
        Assert.Equal(5, fa.Count)
        ' record 2: SCP trouble (DataKind 3) at address 258 (two bytes), melody 3
        Assert.Equal(String.Format(ClsLanguage.LogDataBeginingE, 258), fa(1)(6))
        Assert.Equal(ClsLanguage.LogDataContents2_3_0_4_3, fa(1)(9))
        ' record 4: CPU reset by watchdog, occurred
        Assert.Equal(New String() {ClsLanguage.LogDataCpuReset, ClsLanguage.LogDataCpuResetWdt, "", ClsLanguage.LogDataOccurrenceNg},
                     New String() {fa(3)(8), fa(3)(9), fa(3)(10), fa(3)(11)})
    End Sub

    <Fact>
    Public Sub ReadLogFileRejectsBrokenFileAndKeepsShownLog()
        StartProgram()
        Assert.Equal(RET_RD_OK, ReadLogFile(Path.Combine(DataDir, "VM3KOP.M3L")))
        Dim before As List(Of String()) = ShownLog()

        ' header overwritten
        Assert.Equal(RET_RD_NG_HISTORY_ID_CODE, ReadLogFile(Path.Combine(DataDir, "broken", "VM3KOP.M3L")))

        Dim dir As String = Path.Combine(Path.GetTempPath(), "vm3000-logtest")
        Directory.CreateDirectory(dir)
        Dim bytes() As Byte = File.ReadAllBytes(Path.Combine(DataDir, "VM3KOP.M3L"))
        ' trailer missing: the file ends after the last record
        File.WriteAllBytes(Path.Combine(dir, "VM3KOP.M3L"), Cut(bytes, HISTORY_ID_CODE_SIZE))
        Assert.Equal(RET_RD_NG_HISTORY_ID_CODE, ReadLogFile(Path.Combine(dir, "VM3KOP.M3L")))
        ' cut inside a record
        File.WriteAllBytes(Path.Combine(dir, "VM3KOP.M3L"), Cut(bytes, 10))
        Assert.Equal(RET_RD_NG_FILE, ReadLogFile(Path.Combine(dir, "VM3KOP.M3L")))

        Assert.Equal(before, ShownLog())
    End Sub

    <Fact>
    Public Sub LogCsvOutputAndInputRoundTrip()
        StartProgram()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "vm3000-logtest")
        Directory.CreateDirectory(dir)
        Dim csv1 As String = Path.Combine(dir, "VM3KFA_N.csv")
        Dim csv2 As String = Path.Combine(dir, "again.csv")

        Assert.Equal(RET_RD_OK, ReadLogFile(Path.Combine(DataDir, "VM3KFA_N.M3L")))
        Dim shown As List(Of String()) = ShownLog()

        Assert.Equal(0, LogCsvOutput(csv1))
        Dim lines() As String = File.ReadAllLines(csv1)
        Assert.Equal(1 + shown.Count, lines.Length)
        Assert.StartsWith("""" & ClsLanguage.ItemsLog_1 & """,""" & ClsLanguage.ItemsLog_2 & """", lines(0))

        ' a file of another kind (the converter's 16-column input) is refused, the log stays
        Assert.Equal(1, LogCsvInput(Path.Combine(DataDir, "VM3KOP_conv.csv")))
        Assert.Equal(shown, ShownLog())

        Assert.Equal(RET_RD_OK, ReadLogFile(Path.Combine(DataDir, "VM3KOP.M3L")))
        Assert.Equal(0, LogCsvInput(csv1))
        Assert.Equal(shown, ShownLog())

        Assert.Equal(0, LogCsvOutput(csv2))
        Assert.Equal(File.ReadAllBytes(csv1), File.ReadAllBytes(csv2))
    End Sub

End Class
