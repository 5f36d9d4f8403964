Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' Set data print-out (File > Data Output > Print Setting Data). As in ClassRmLabelPrint,
''' everything runs from the constructor: it builds the pages, then opens a modal print preview,
''' and printing starts from the preview. Page 1 is the title page (system figure and the unit
''' counts); the pages after it list the naming tables and the surveillance settings as text
''' tables, the rows the CSV output writes for them. Portrait A4 (Mono's preview draws every page
''' portrait); all layout values are millimetres, because PrintPage sets the page unit to
''' Millimeter.
''' </summary>
Public Class ClassSetDataPrint

    Private m_SetData As ClassSetData = Nothing

#Region "印字関連"
    Private Const m_FontName As String = "Arial"
    ''' <summary>
    ''' Point sizes of the table text and of the page title.
    ''' </summary>
    Private Const m_FontSize As Integer = 9
    Private Const m_TitleFontSize As Integer = 14

    ' Portrait A4 is 210 x 297 mm.
    Private Const PAGE_LEFT As Integer = 15
    Private Const PAGE_TOP As Integer = 15
    Private Const PAGE_RIGHT As Integer = 195
    Private Const PAGE_BOTTOM As Integer = 282
    Private Const LINE_H As Integer = 5
    Private Const TITLE_H As Integer = 10
    ''' <summary>
    ''' Width of one text table column; five (CELLS_PER_LINE) fit across the page.
    ''' </summary>
    Private Const CELL_W As Integer = 36
    Private Const CELLS_PER_LINE As Integer = (PAGE_RIGHT - PAGE_LEFT) \ CELL_W

    ' Title page: the figure under a heading at Y 30, the unit counts under a heading at Y 195.
    Private Const HEADING_Y As Integer = 30
    Private Const FIGURE_Y As Integer = 37
    Private Const FIGURE_W As Integer = 180
    Private Const FIGURE_H As Integer = 150
    Private Const SYSTEM_HEADING_Y As Integer = 195
    Private Const SYSTEM_Y As Integer = 202
    Private Const SYSTEM_LABEL_W As Integer = 55
    Private Const SYSTEM_NUMBER_W As Integer = 15

    ''' <summary>
    ''' Title rows of the CSV output start with this; they are printed bold without it.
    ''' </summary>
    Private Const HEADER_FLAG As String = "# "

    ''' <summary>
    ''' The VA and every configured VE, one under the other, as the System screen shows them.
    ''' </summary>
    Private m_SystemFigure As Bitmap = Nothing

    ''' <summary>
    ''' Rows of the text pages, one array of cells per CSV row; an empty array is an empty line.
    ''' </summary>
    Private m_Rows As New List(Of String())

    ''' <summary>
    ''' Pages emitted in the current run (0 = the title page is next) and the next row to print.
    ''' </summary>
    Private m_PrintingPage As Integer = 0
    Private m_PrintingRow As Integer = 0
#End Region

#Region "Constructor/Destructor"
    Public Sub New(ByVal setData As ClassSetData)
        m_SetData = setData
        PrintSetData()
    End Sub
#End Region

#Region "Method"
    Private Sub PrintSetData()

        Dim printDoc As New PrintDocument()
        ' Must run before the preview is shown, because the preview renders pages as soon as it
        ' opens.
        SetSystemFigure()
        SetPrintRows()
        AddHandler printDoc.BeginPrint, AddressOf PrintDocumentSetData_BeginPrint
        AddHandler printDoc.PrintPage, AddressOf PrintDocumentSetData_PrintPage

        ClassRmLabelPrint.SetPrintPaperA4(enumPaperLandscape.TATE, printDoc)
        ShowPrintPreview(printDoc)
    End Sub

    '--- システム構成図を作成する
    ''' <summary>
    ''' Each unit control of the System screen is drawn into a bitmap of its own size, with its
    ''' child controls at their places (DrawControl); then its DrawAudioOutputUnit draws the
    ''' attenuator, speaker and EL panels, which lie at their Bounds inside the unit, over it.
    ''' The VA comes first, then VE 1 to CmnVeNumber. Under a hidden System screen every child
    ''' reports itself hidden, so the screen is shown while the figure is drawn.
    ''' </summary>
    Private Sub SetSystemFigure()
        Dim va As UserControlVM3000VA = mUserControlSystem1.UserControlVM3000VA1
        Dim ve As UserControlVM3000E
        Dim unitBmp As Bitmap
        Dim veNum As Integer = m_SetData.Configuration.CmnVeNumber
        Dim systemShown As Boolean = mUserControlSystem1.Visible

        mUserControlSystem1.Visible = True

        m_SystemFigure = New Bitmap(va.Width, va.Height * (1 + veNum))
        Dim g As Graphics = Graphics.FromImage(m_SystemFigure)
        g.Clear(Color.White)

        unitBmp = New Bitmap(va.Width, va.Height)
        DrawControl(va, unitBmp, 0, 0)
        va.DrawAudioOutputUnit(unitBmp)
        g.DrawImage(unitBmp, 0, 0)
        unitBmp.Dispose()

        For veIdx As Integer = 0 To veNum - 1
            ve = mUserControlSystem1(veIdx)
            unitBmp = New Bitmap(ve.Width, ve.Height)
            DrawControl(ve, unitBmp, 0, 0)
            ve.DrawAudioOutputUnit(unitBmp)
            g.DrawImage(unitBmp, 0, va.Height * (1 + veIdx))
            unitBmp.Dispose()
        Next

        g.Dispose()
        mUserControlSystem1.Visible = systemShown
    End Sub

    ''' <summary>
    ''' Draws ctl at x, y of bmp, then its visible child controls at their places over it, the
    ''' lowest of the z-order (the last in Controls) first. Mono's DrawToBitmap draws the control
    ''' itself and none of its children.
    ''' </summary>
    Private Sub DrawControl(ByVal ctl As Control, ByVal bmp As Bitmap, ByVal x As Integer, ByVal y As Integer)
        ctl.DrawToBitmap(bmp, New Rectangle(x, y, ctl.Width, ctl.Height))
        For idx As Integer = ctl.Controls.Count - 1 To 0 Step -1
            If ctl.Controls(idx).Visible Then
                DrawControl(ctl.Controls(idx), bmp, x + ctl.Controls(idx).Left, y + ctl.Controls(idx).Top)
            End If
        Next
    End Sub

    '--- 名称設定・監視設定の印字行を設定する
    ''' <summary>
    ''' Writes the CSV output to a temporary file and keeps its rows from the naming title up to,
    ''' not including, the priority title: the naming tables of the VA and each VE, then the
    ''' surveillance times and groups. When the CSV output fails no text pages are printed.
    ''' </summary>
    Private Sub SetPrintRows()
        Dim fName As String = Path.GetTempFileName()
        Dim inRange As Boolean = False
        Dim pending As String = Nothing

        Try
            If New ClassSetDataCsvOutput(m_SetData).SetDataCsvOutput(fName) <> 0 Then
                Return
            End If

            For Each line As String In File.ReadAllLines(fName, System.Text.Encoding.UTF8)
                ' A quoted cell holding a line break spans lines: with an odd count of quotes the
                ' row goes on in the next line, joined with a space, so the cell prints on one line.
                If pending IsNot Nothing Then
                    line = pending & " " & line
                    pending = Nothing
                End If
                If ((line.Length - line.Replace("""", "").Length) Mod 2 = 1) Then
                    pending = line
                    Continue For
                End If

                If line = HEADER_FLAG & ClsLanguage.LabelNamingSet Then
                    inRange = True
                ElseIf line = HEADER_FLAG & ClsLanguage.ButtonPriority Then
                    Exit For
                End If

                If inRange Then
                    m_Rows.Add(SplitCsvLine(line))
                End If
            Next
        Finally
            File.Delete(fName)
        End Try
    End Sub

    ''' <summary>
    ''' Cells of one CSV row, with the quoting of the CSV output undone.
    ''' </summary>
    Private Function SplitCsvLine(ByVal line As String) As String()
        If line = "" Then
            Return New String() {}
        End If

        Using parser As New FileIO.TextFieldParser(New StringReader(line))
            parser.SetDelimiters(",")
            parser.HasFieldsEnclosedInQuotes = True
            Return parser.ReadFields()
        End Using
    End Function

    'テキスト出力関数
    ''' <summary>
    ''' One line of text in the cell x, y, w, h, vertically centred and clipped to the cell.
    ''' </summary>
    Private Sub DrawString(ByVal g As Graphics, ByVal printFont As Font, ByVal str As String, _
                           ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, _
                           ByVal align As enumSTRALIGN)
        If String.IsNullOrEmpty(str) Then
            Return
        End If

        Dim drawRct As New RectangleF(x, y, w, h)
        Dim strFormat As New StringFormat()
        Select Case align
            Case enumSTRALIGN.RIGHT
                strFormat.Alignment = StringAlignment.Far
            Case enumSTRALIGN.CENTER
                strFormat.Alignment = StringAlignment.Center
            Case Else
                strFormat.Alignment = StringAlignment.Near
        End Select
        strFormat.LineAlignment = StringAlignment.Center
        strFormat.FormatFlags = StringFormatFlags.NoWrap

        g.SetClip(drawRct)
        DrawPrintText(g, str, printFont, drawRct, strFormat)
        g.ResetClip()
    End Sub

    'ページ印刷前処理
    Private Sub PrintDocumentSetData_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        ' Runs for both the preview and the real print; a real print first asks for the printer.
        If Not IsPrintPreview(sender, e) Then
            Dim dia As New PrintDialog()
            dia.UseEXDialog = True
            dia.Document = CType(sender, PrintDocument)
            If (dia.ShowDialog() <> DialogResult.OK) Then
                e.Cancel = True
            End If
            dia.Dispose()
        End If

        ' Each run lays out from the title page.
        m_PrintingPage = 0
        m_PrintingRow = 0
    End Sub

    'ページ印刷処理
    Private Sub PrintDocumentSetData_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim printFont As New Font(m_FontName, m_FontSize)
        Dim boldFont As New Font(m_FontName, m_FontSize, FontStyle.Bold)
        Dim y As Integer = PAGE_TOP
        Dim cells() As String
        Dim lines As Integer

        g.PageUnit = GraphicsUnit.Millimeter

        If (m_PrintingPage = 0) Then
            PrintTitlePage(g, printFont, boldFont)
        Else
            ' Rows are printed until the page is full; a row that does not fit opens the next page.
            Do While (m_PrintingRow < m_Rows.Count)
                cells = m_Rows(m_PrintingRow)
                ' A row of more cells than fit across the page goes on in the lines under it, at
                ' the same columns.
                lines = Math.Max(1, (cells.Length + CELLS_PER_LINE - 1) \ CELLS_PER_LINE)
                If (y + (lines * LINE_H) > PAGE_BOTTOM) Then
                    Exit Do
                End If
                If (cells.Length > 0) AndAlso cells(0).StartsWith(HEADER_FLAG) Then
                    DrawString(g, boldFont, cells(0).Substring(HEADER_FLAG.Length), PAGE_LEFT, y, PAGE_RIGHT - PAGE_LEFT, LINE_H, enumSTRALIGN.LEFT)
                Else
                    For col As Integer = 0 To cells.Length - 1
                        DrawString(g, printFont, cells(col), PAGE_LEFT + ((col Mod CELLS_PER_LINE) * CELL_W), y + ((col \ CELLS_PER_LINE) * LINE_H), CELL_W, LINE_H, enumSTRALIGN.LEFT)
                    Next
                End If
                y = y + (lines * LINE_H)
                m_PrintingRow = m_PrintingRow + 1
            Loop
        End If

        m_PrintingPage = m_PrintingPage + 1
        e.HasMorePages = (m_PrintingRow < m_Rows.Count)
    End Sub

    ''' <summary>
    ''' Title, then the system figure scaled into its area (aspect kept) and below it the unit
    ''' counts.
    ''' RM-320 and RM-210 are counted over the placed RM-300MF (kinds 1-4) and RM-200M (kinds 6-9).
    ''' </summary>
    Private Sub PrintTitlePage(ByVal g As Graphics, ByVal printFont As Font, ByVal boldFont As Font)
        Dim cnf As ClassConfigurationData = m_SetData.Configuration
        Dim rowIdx As Integer = 0
        Dim colIdx As Integer = 0
        Dim rm320Num As Integer = 0
        Dim rm210Num As Integer = 0

        Dim titleFont As New Font(m_FontName, m_TitleFontSize, FontStyle.Bold)
        DrawString(g, titleFont, ClsLanguage.PrintTitleSetData, PAGE_LEFT, PAGE_TOP, PAGE_RIGHT - PAGE_LEFT, TITLE_H, enumSTRALIGN.CENTER)

        DrawString(g, boldFont, ClsLanguage.PrintTitleCompositionFigure, PAGE_LEFT, HEADING_Y, FIGURE_W, LINE_H, enumSTRALIGN.LEFT)
        Dim scale As Single = Math.Min(CSng(FIGURE_W / m_SystemFigure.Width), CSng(FIGURE_H / m_SystemFigure.Height))
        g.DrawImage(m_SystemFigure, New RectangleF(PAGE_LEFT, FIGURE_Y, m_SystemFigure.Width * scale, m_SystemFigure.Height * scale))

        For i As Integer = 0 To 3
            If GetVaRmKindPos(1 + i, rowIdx, colIdx) Then
                rm320Num = rm320Num + cnf.VaMf(i).Rm320Number
            End If
            If GetVaRmKindPos(6 + i, rowIdx, colIdx) Then
                rm210Num = rm210Num + cnf(i).Rm210Number
            End If
        Next

        Dim labels() As String = {ClsLanguage.PrintNumberOfVM3000E, ClsLanguage.PrintNumberOfRM300MF, ClsLanguage.PrintNumberOfRM320, _
                                  ClsLanguage.PrintNumberOfRM200M, ClsLanguage.PrintNumberOfRM210}
        Dim numbers() As Integer = {cnf.CmnVeNumber, cnf.VaMfNumber, rm320Num, cnf.VaRmNumber, rm210Num}

        DrawString(g, boldFont, ClsLanguage.PrintTitleSystem, PAGE_LEFT, SYSTEM_HEADING_Y, SYSTEM_LABEL_W + SYSTEM_NUMBER_W, LINE_H, enumSTRALIGN.LEFT)
        For i As Integer = 0 To labels.Length - 1
            DrawString(g, printFont, labels(i), PAGE_LEFT, SYSTEM_Y + (i * LINE_H), SYSTEM_LABEL_W, LINE_H, enumSTRALIGN.LEFT)
            DrawString(g, printFont, numbers(i).ToString(), PAGE_LEFT + SYSTEM_LABEL_W, SYSTEM_Y + (i * LINE_H), SYSTEM_NUMBER_W, LINE_H, enumSTRALIGN.RIGHT)
        Next
    End Sub
#End Region

End Class
