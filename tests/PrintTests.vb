Imports System.Drawing.Printing
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Runtime.InteropServices

''' <summary>
''' File > RM Label (ClassRmLabelPrint) and File > Data Output > Print Setting Data
''' (ClassSetDataPrint). Both classes open a modal print preview from their
''' constructor; the tests let that happen and look at the open preview from a timer: its
''' document is the class's own, with the class's own page handlers, so running it through a
''' PreviewPrintController renders the pages the preview shows.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Points this thread's CUPS client at a server (a socket path) or, with Nothing, back at the
    ''' default one. Mono lists the installed printers through libcups, whose server setting is
    ''' per thread, so a server that does not exist means "no printer installed" for this thread
    ''' only.
    ''' </summary>
    <DllImport("libcups.so.2")>
    Private Shared Sub cupsSetServer(ByVal server As String)
    End Sub

    ''' <summary>
    ''' Runs open, which shows a modal form of type T. Once that form is up, inspect runs on it and
    ''' the form is closed, so open returns. Fails when no such form was shown; a modal form of
    ''' another type that stays up for 10 s is closed, so the test cannot hang.
    ''' </summary>
    Friend Shared Sub WhileModalOpen(Of T As Form)(ByVal open As Action, ByVal inspect As Action(Of T))
        Dim seen As Boolean = False
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim ticks As Integer = 0
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick,
            Sub()
                ticks += 1
                Dim dlg As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                If dlg IsNot Nothing AndAlso dlg.Visible Then
                    tmr.Stop()
                    seen = True
                    Try
                        inspect(dlg)
                    Catch ex As Exception
                        failure = ExceptionDispatchInfo.Capture(ex)
                    End Try
                    dlg.Close()
                ElseIf ticks > 50 Then
                    tmr.Stop()
                    For Each f As Form In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                        f.Close()
                    Next
                End If
            End Sub
        tmr.Start()
        Try
            open()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        If failure IsNot Nothing Then
            failure.Throw()
        End If
        Assert.True(seen, GetType(T).Name & " was not shown")
    End Sub

    ''' <summary>
    ''' The object whose handler the document's PrintPage event calls: the print class itself.
    ''' (Mono keeps the event in a field named like the event, .NET Framework in printPageHandler.)
    ''' </summary>
    Private Shared Function PrintPageOwner(ByVal doc As PrintDocument) As Object
        For Each name As String In New String() {"PrintPage", "printPageHandler"}
            Dim fld As FieldInfo = GetType(PrintDocument).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
            If fld IsNot Nothing Then
                Return CType(fld.GetValue(doc), [Delegate]).Target
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Renders the document's pages as the preview does and returns them as bitmaps.
    ''' </summary>
    Private Shared Function RenderPages(ByVal doc As PrintDocument) As PreviewPageInfo()
        Dim pc As New PreviewPrintController()
        doc.PrintController = pc
        doc.Print()
        Return pc.GetPreviewPageInfo()
    End Function

    ''' <summary>
    ''' Share of dark pixels in the page area x, y, w, h (millimetres from the page's corner).
    ''' </summary>
    Private Shared Function Ink(ByVal page As PreviewPageInfo, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single) As Double
        Using bmp As New Bitmap(page.Image)
            ' PhysicalSize is in 1/100 inch.
            Dim pxPerMm As Double = bmp.Width / (page.PhysicalSize.Width / 100.0 * 25.4)
            Dim dark As Integer = 0
            Dim all As Integer = 0
            For px As Integer = CInt(x * pxPerMm) To CInt((x + w) * pxPerMm) - 1
                For py As Integer = CInt(y * pxPerMm) To CInt((y + h) * pxPerMm) - 1
                    all += 1
                    If bmp.GetPixel(px, py).GetBrightness() < 0.5 Then
                        dark += 1
                    End If
                Next
            Next
            Return dark / all
        End Using
    End Function

    <Fact>
    Public Sub RmLabelPagesForTwoRm300MfAndOneRm200MWithNamedSwitches()
        StartProgram()
        ' Modules are placed on the System screen, with its RM box.
        MainForm.ButtonSystem.PerformClick()
        Application.DoEvents()
        Dim va As UserControlVM3000VA = mUserControlSystem1.UserControlVM3000VA1
        Dim cnf As ClassConfigurationData = SetData.Configuration
        Dim saved As ClassSetData = ProgramSetData.Save()
        Try
            ' RM-300MF on the first slot of both lines, RM-200M second on line 1.
            DropFromRmBox(RmBox.PanelRM300MF, enumRmType.RM300MF, va.PanelRm11)
            DropFromRmBox(RmBox.PanelRM300MF, enumRmType.RM300MF, va.PanelRm21)
            DropFromRmBox(RmBox.PanelRM200M, enumRmType.RM200M, va.PanelRm12)
            Assert.Equal(2, cnf.VaMfNumber)
            Assert.Equal(1, cnf.VaRmNumber)

            ' Evacuate / alert / reset keys of both RM-300MF; the alert key of the first stays
            ' unnamed. Left and right keys of the RM-200M.
            cnf.VaMf(0)(1).Name = "EVAC 1"
            cnf.VaMf(0)(3).Name = "RESET 1"
            For sw As Integer = 1 To 3
                cnf.VaMf(1)(sw).Name = "MF2 K" & sw
            Next
            For sw As Integer = 0 To 3
                cnf(0)(sw).Name = "L" & (sw + 1)
            Next
            For sw As Integer = 0 To 9
                cnf(0).RSw(sw).Name = "R" & (sw + 1)
            Next

            Dim table As String() = Nothing
            Dim pages As PreviewPageInfo() = Nothing
            WhileModalOpen(Of PrintPreviewDialog)(
                Sub() MainForm.RMLabelToolStripMenuItem.PerformClick(),
                Sub(dlg)
                    Dim owner As Object = PrintPageOwner(dlg.Document)
                    Assert.IsType(Of ClassRmLabelPrint)(owner)
                    Dim slots As Array = CType(GetType(ClassRmLabelPrint).GetField("TB_LabelPage", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner), Array)
                    table = slots.Cast(Of Object)().Select(Function(s) s.ToString()).ToArray()
                    pages = RenderPages(dlg.Document)
                End Sub)

            ' Slot table: 4 slots per RM-300MF kind (1-4), then 5 per RM-200M kind (6-9). The
            ' slots decide the kind: line 1 first slot = kind 1, line 2 first slot = kind 2,
            ' the RM-200M = kind 6. No RM-320 / RM-210, so no extension slots.
            Assert.Equal(36, table.Length)
            For i As Integer = 0 To table.Length - 1
                Select Case i
                    Case 0, 4
                        Assert.Equal("RM300MF", table(i))
                    Case 16
                        Assert.Equal("RM200M", table(i))
                    Case Else
                        Assert.Equal("NONE", table(i))
                End Select
            Next

            ' Two 28 mm strips and the RM-200M's two strips fit one A4 page: columns at X 10, 43,
            ' 76 and 109 mm, strips from Y 40. RM-300MF rows: titles 8 mm, then power, fault and
            ' CPU off (12 + 1 each), so the evacuate cell is Y 87-107, alert 108-128, reset 129-149.
            Assert.Equal(1, pages.Length)
            Dim page As PreviewPageInfo = pages(0)
            Assert.True(Ink(page, 12, 88, 24, 18) > 0.005, "EVAC 1 printed")
            Assert.True(Ink(page, 12, 109, 24, 18) = 0, "unnamed alert key left blank")
            Assert.True(Ink(page, 12, 130, 24, 18) > 0.005, "RESET 1 printed")
            Assert.True(Ink(page, 45, 109, 24, 18) > 0.005, "second RM-300MF alert key printed")
            ' RM-200M left strip: titles 8, power 13, fault 13, then the first key (38 mm) at Y 66.
            Assert.True(Ink(page, 78, 67, 24, 36) > 0.005, "RM-200M L1 printed")
            ' Right strip: first key at Y 48.
            Assert.True(Ink(page, 111, 49, 24, 10) > 0.005, "RM-200M R1 printed")
            ' Nothing in a fifth column.
            Assert.True(Ink(page, 142, 40, 28, 140) = 0, "no fifth strip")
        Finally
            ProgramSetData.Restore(saved)
        End Try
    End Sub

    ''' <summary>
    ''' A print of pages 3 to the end gives the whole print's page 3 first. Five columns fit a
    ''' page: page 1 is RM-300MF 1 and its two RM-320 (1 + 2 + 2), the second RM-300MF opens page
    ''' 2 with two of its three RM-320, and page 3 holds its third RM-320 and the RM-200M.
    ''' </summary>
    <Fact>
    Public Sub RmLabelPageRangeFromPageThreeStartsWithTheThirdPage()
        StartProgram()
        MainForm.ButtonSystem.PerformClick()
        Application.DoEvents()
        Dim va As UserControlVM3000VA = mUserControlSystem1.UserControlVM3000VA1
        Dim saved As ClassSetData = ProgramSetData.Save()
        Try
            DropFromRmBox(RmBox.PanelRM300MF, enumRmType.RM300MF, va.PanelRm11)
            DropFromRmBox(RmBox.PanelRM300MF, enumRmType.RM300MF, va.PanelRm21)
            DropFromRmBox(RmBox.PanelRM200M, enumRmType.RM200M, va.PanelRm12)
            SetData.Configuration.VaMf(0).Rm320Number = 2
            SetData.Configuration.VaMf(1).Rm320Number = 3

            Dim all As PreviewPageInfo() = Nothing
            Dim range As PreviewPageInfo() = Nothing
            WhileModalOpen(Of PrintPreviewDialog)(
                Sub() MainForm.RMLabelToolStripMenuItem.PerformClick(),
                Sub(dlg)
                    all = RenderPages(dlg.Document)
                    dlg.Document.PrinterSettings.PrintRange = PrintRange.SomePages
                    dlg.Document.PrinterSettings.FromPage = 3
                    range = RenderPages(dlg.Document)
                End Sub)

            Assert.Equal(3, all.Length)
            Assert.Equal(1, range.Length)
            Using a As New IO.MemoryStream(), r As New IO.MemoryStream()
                all(2).Image.Save(a, Imaging.ImageFormat.Bmp)
                range(0).Image.Save(r, Imaging.ImageFormat.Bmp)
                Assert.Equal(a.ToArray(), r.ToArray())
            End Using
        Finally
            ProgramSetData.Restore(saved)
        End Try
    End Sub

    <Fact>
    Public Sub SetDataPrintPreviewsTitlePageThenNamingAndSurveillanceTables()
        StartProgram()
        ' The figure is drawn from the units of the System screen, also while another one is shown.
        MainForm.ButtonZone.PerformClick()
        Application.DoEvents()
        Dim pages As PreviewPageInfo() = Nothing
        Dim rows As List(Of String()) = Nothing
        Dim wideRow As String() = Nothing
        Dim widePage As PreviewPageInfo = Nothing
        Dim speaker As ClassSurvData = SetData.SurvGroup(0)(5)
        Dim savedOnOff As Integer = speaker.OnOff(0, 0)
        SetData.Naming.VaAOName(0).Name = "Lobby"
        ' A speaker line of the VA on makes group 1 valid, so its tables are output.
        speaker.OnOff(0, 0) = 1
        Try
            WhileModalOpen(Of PrintPreviewDialog)(
                Sub() MainForm.PrintSetDataMenuItem.PerformClick(),
                Sub(dlg)
                    Dim owner As Object = PrintPageOwner(dlg.Document)
                    Assert.IsType(Of ClassSetDataPrint)(owner)
                    Dim printRows As List(Of String()) = CType(GetType(ClassSetDataPrint).GetField("m_Rows", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner), List(Of String()))
                    rows = New List(Of String())(printRows)
                    pages = RenderPages(dlg.Document)
                    ' The VA's speaker row (item, unit, six lines, an empty cell) first on the text pages.
                    wideRow = printRows.Find(Function(r) r.Length > 5 AndAlso r(0) = speaker.Item)
                    printRows.RemoveRange(0, printRows.IndexOf(wideRow))
                    widePage = RenderPages(dlg.Document)(1)
                End Sub)
        Finally
            SetData.Naming.VaAOName(0).Name = ""
            speaker.OnOff(0, 0) = savedOnOff
        End Try
        Assert.False(mUserControlSystem1.Visible)

        ' The text rows are the CSV output's from the naming title to the surveillance groups.
        Assert.Equal("# " & ClsLanguage.LabelNamingSet, rows(0)(0))
        Assert.Contains(rows, Function(r) r.Length = 2 AndAlso r(1) = "Lobby")
        Assert.Contains(rows, Function(r) r.Length = 1 AndAlso r(0) = "# " & ClsLanguage.ButtonSurv)
        Assert.DoesNotContain(rows, Function(r) r.Length = 1 AndAlso r(0) = "# " & ClsLanguage.ButtonPriority)

        ' A4: the title page, then the text pages.
        Assert.True(pages.Length >= 2)
        ' Title centred at the top, the system figure from Y 37, the unit counts from Y 202.
        Assert.True(Ink(pages(0), 60, 15, 90, 10) > 0.005, "title printed")
        Assert.True(Ink(pages(0), 15, 37, 180, 30) > 0.005, "system figure printed")
        Assert.True(Ink(pages(0), 15, 202, 70, 25) > 0.005, "unit counts printed")
        ' The VA (970 px wide) fills the figure's 180 mm width. Around its name label (140 x 16 px
        ' at 540, 38) the unit's dark ground holds the label's white text, not one flat colour.
        Dim mmPerPx As Single = 180.0F / 970
        Assert.True(Ink(pages(0), 15 + 500 * mmPerPx, 37 + 30 * mmPerPx, 200 * mmPerPx, 30 * mmPerPx) < 0.99, "VA name printed in the figure")
        Assert.True(Ink(pages(1), 15, 15, 100, 10) > 0.005, "first text page starts at the top")

        ' Every cell of the wide row is printed (the last is empty): five 36 mm cells a line, the
        ' rest in the next line. Mono draws the preview pages about 4 % small, so each cell's text
        ' is looked for from 7 mm before its place.
        Assert.Equal(9, wideRow.Length)
        For col As Integer = 0 To wideRow.Length - 2
            Assert.True(Ink(widePage, 8 + (col Mod 5) * 36, 15 + (col \ 5) * 5, 30, 5) > 0.005, "cell " & col & " printed")
        Next
    End Sub

    <Fact>
    Public Sub WithoutPrinterBothPrintsShowNoPrinterWarningAndNoPreview()
        StartProgram()
        cupsSetServer("/nonexistent/cups.sock")
        Try
            Assert.False(isInstalledPrinter())
            For Each item As ToolStripMenuItem In New ToolStripMenuItem() {MainForm.RMLabelToolStripMenuItem, MainForm.PrintSetDataMenuItem}
                Dim msg As String = Nothing
                WhileModalOpen(Of FormWarning)(
                    Sub() item.PerformClick(),
                    Sub(f) msg = f.WarningMessage)
                Assert.Equal(ClsLanguage.MessageInstalledPrinterNone, msg)
                Assert.Empty(Application.OpenForms.OfType(Of PrintPreviewDialog)())
            Next
        Finally
            cupsSetServer(Nothing)
        End Try
    End Sub

End Class
