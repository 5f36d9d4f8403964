' Prints the labels for the monitoring and control units held in the ClassSetData given to the
' constructor, through a PrintDocument that is shown in a preview first. SetLabelPgeTable fills a
' 36-slot table that says which kind of label goes in each slot. The PrintPage handler walks that
' table from m_PrintingIndex and packs labels left to right in millimetre columns until
' SetLabelColCount reports the page is full. The PrintLabel routines then draw each label from its
' table of row heights. m_PrintingIndex and m_PrintingPage carry state from one PrintPage call to
' the next, and BeginPrint resets them; the page count that EndPrint records after a preview
' limits the page range the print dialog offers, so a preview must run before a real print.
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging

Imports System.Drawing.Printing

Imports System.Configuration

Public Class ClassRmLabelPrint

    ''' <summary>
    ''' Source of every switch name and of the Rm320Number/Rm210Number counts; it is assigned in the
    ''' constructor before any table is built or page is drawn.
    ''' </summary>
    Private m_SetData As ClassSetData = Nothing

#Region "印字関連"
    ''' <summary>
    ''' Font used for all label text; PrintPage creates it again for each page at m_FontSize points.
    ''' </summary>
    Private Const m_FontName As String = "Arial"
    Private Const m_FontSize As Integer = 10

    ''' <summary>
    ''' Right margin in millimetres that SetLabelColCount adds to the required width, so a column
    ''' fits only when 10 mm of paper remain after it.
    ''' </summary>
    Private Const m_Margins_Right As Integer = 10

    '強制改行指定
    Private Const m_UnitDelimited As String = "/"

#Region "ラベル印字情報"
    ''' <summary>
    ''' Layout values are millimetres because PrintPage sets PageUnit to Millimeter: labels start 10
    ''' mm from the left and 40 mm from the top, with 5 mm between columns.
    ''' </summary>
    Private Const LABEL_START_X As Integer = 10
    Private Const LABEL_START_Y As Integer = 40
    Private Const LABEL_SPACE As Integer = 5

    ''' <summary>
    ''' Caption box drawn for each label's TITLE1 row: it starts 5 mm from the top and is 30×30 mm,
    ''' so it ends at 35 mm, just above LABEL_START_Y.
    ''' </summary>
    Private Const LABEL_COMMENT_Y As Integer = 5
    Private Const LABEL_COMMENT_W As Integer = 30
    Private Const LABEL_COMMENT_H As Integer = 30

    ''' <summary>
    ''' Column widths are 28 mm for most labels and 26 mm for each half of an RM320 pair, but
    ''' SetLabelColCount budgets every column at LABEL_WIDE.
    ''' </summary>
    Private Const LABEL_WIDE As Integer = 28
    Private Const LABEL_WIDE_RM320 As Integer = 26


    ''' <summary>
    ''' Row heights in millimetres that make up the height tables below.
    ''' </summary>
    Private Const LABEL_TITLE1_H As Integer = 4
    Private Const LABEL_TITLE2_H As Integer = 4
    Private Const LABEL_SPACE_H As Integer = 1

    Private Const LABEL_STANDARD_H As Integer = 12
    Private Const LABEL_RM300MF_H As Integer = 20

    Private Const LABEL_RM200ML_EMERGENCY_H As Integer = 38

    'RM300MF/VA用ラベル
    Public Enum enumLabelRM300MF
        ''' <summary>
        ''' Member values serve directly as indices into the matching height table, because the draw
        ''' loops compare the array index with these members; adding or moving a member shifts every
        ''' later row.
        ''' </summary>
        TITLE1 = 0
        TITLE2
        POWER
        SPACE1
        FAULT
        SPACE2
        CPU_OFF
        SPACE3
        EVACUATE
        SPACE4
        ALERT
        SPACE5
        RESET
        SPACE6
        TALK
        SPACE7
    End Enum

    'RM320用拡張ラベル(左側)
    Public Enum enumLabelRM320FL
        ''' <summary>
        ''' SW1..SW10 on the left half read switch names 0..9 of the selected RM320 entry.
        ''' </summary>
        TITLE1 = 0
        TITLE2
        SW1
        SPACE1
        SW2
        SPACE2
        SW3
        SPACE3
        SW4
        SPACE4
        SW5
        SPACE5
        SW6
        SPACE6
        SW7
        SPACE7
        SW8
        SPACE8
        SW9
        SPACE9
        SW10
        SPACE10
    End Enum

    'RM320用拡張ラベル(右側)
    Public Enum enumLabelRM320FR
        ''' <summary>
        ''' SW11..SW20 on the right half continue the same counter and read names 10..19 of the same
        ''' RM320 entry.
        ''' </summary>
        TITLE1 = 0
        TITLE2
        SW11
        SPACE1
        SW12
        SPACE2
        SW13
        SPACE3
        SW14
        SPACE4
        SW15
        SPACE5
        SW16
        SPACE6
        SW17
        SPACE7
        SW18
        SPACE8
        SW19
        SPACE9
        SW20
        SPACE10
    End Enum

    'RM200ML用ラベル
    Public Enum enumLabelRM200ML
        ''' <summary>
        ''' SW1 sits at index 6, which TB_LABEL_RM200M_LSW_H gives the 38 mm
        ''' LABEL_RM200ML_EMERGENCY_H row.
        ''' </summary>
        TITLE1 = 0
        TITLE2
        POWER
        SPACE1
        FAULT
        SPACE2
        SW1
        SPACE3
        SW2
        SPACE4
        SW3
        SPACE5
        SW4T
        SPACE6
    End Enum

    'RM200MR用ラベル
    Public Enum enumLabelRM200MR
        TITLE1 = 0
        TITLE2
        SW1
        SPACE1
        SW2
        SPACE2
        SW3
        SPACE3
        SW4
        SPACE4
        SW5
        SPACE5
        SW6
        SPACE6
        SW7
        SPACE7
        SW8
        SPACE8
        SW9
        SPACE9
        SW10
        SPACE10
    End Enum

    'RM200RM210用ラベル
    Public Enum enumLabelRM210
        TITLE1 = 0
        TITLE2
        SW1
        SPACE1
        SW2
        SPACE2
        SW3
        SPACE3
        SW4
        SPACE4
        SW5
        SPACE5
        SW6
        SPACE6
        SW7
        SPACE7
        SW8
        SPACE8
        SW9
        SPACE9
        SW10
        SPACE10
    End Enum

#End Region

    'VM300ラベル情報格納変数
    'RM300MF/VA用ラベル
    Private TB_LABEL_RM300MF_W As Integer = LABEL_WIDE
    ''' <summary>
    ''' Rows sum to 123 mm: 4+4 for the titles, three 12 mm rows with 1 mm spacers (39), three 20 mm
    ''' rows with spacers (63) and a last 12 mm row with its spacer (13); the outline of the label
    ''' uses this total.
    ''' </summary>
    Private TB_LABEL_RM300MF_H() As Object = { _
            LABEL_TITLE1_H, LABEL_TITLE2_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_RM300MF_H, LABEL_SPACE_H, _
            LABEL_RM300MF_H, LABEL_SPACE_H, _
            LABEL_RM300MF_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H _
    }

    'RM320用拡張ラベル(左側)
    Private TB_LABEL_RM320_LSW_W As Integer = LABEL_WIDE_RM320
    ''' <summary>
    ''' Holds 22 entries matching enumLabelRM320FL; the final SPACE10 entry is 0, so nothing is
    ''' added below SW10 and each half is 137 mm tall (8 + 10×12 + 9×1).
    ''' </summary>
    Private TB_LABEL_RM320_LSW_H() As Object = { _
            LABEL_TITLE1_H, LABEL_TITLE2_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, 0 _
    }

    'RM320用拡張ラベル(右側)
    Private TB_LABEL_RM320_RSW_W As Integer = LABEL_WIDE_RM320
    ''' <summary>
    ''' Same layout as the left half, indexed by enumLabelRM320FR.
    ''' </summary>
    Private TB_LABEL_RM320_RSW_H() As Object = { _
            LABEL_TITLE1_H, LABEL_TITLE2_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, 0 _
    }

    'RM200用ラベル(片面)
    Private TB_LABEL_RM200M_LSW_W As Integer = LABEL_WIDE
    ''' <summary>
    ''' Follows enumLabelRM200ML: power and fault rows, then the 38 mm row for SW1 and three 12 mm
    ''' rows, 112 mm in total.
    ''' </summary>
    Private TB_LABEL_RM200M_LSW_H() As Object = { _
            LABEL_TITLE1_H, LABEL_TITLE2_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_RM200ML_EMERGENCY_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H _
    }

    'RM200用ラベル(両面)
    Private TB_LABEL_RM200M_RSW_W As Integer = LABEL_WIDE
    ''' <summary>
    ''' 22 entries for enumLabelRM200MR, ten 12 mm name rows each with a 1 mm spacer, 138 mm in
    ''' total.
    ''' </summary>
    Private TB_LABEL_RM200M_RSW_H() As Object = { _
            LABEL_TITLE1_H, LABEL_TITLE2_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H _
    }

    'RM210用ラベル
    Private TB_LABEL_RM210_W As Integer = LABEL_WIDE
    ''' <summary>
    ''' Same 138 mm layout, indexed by enumLabelRM210.
    ''' </summary>
    Private TB_LABEL_RM210_H() As Object = { _
            LABEL_TITLE1_H, LABEL_TITLE2_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H, _
            LABEL_STANDARD_H, LABEL_SPACE_H _
    }

    ''' <summary>
    ''' Kinds of label a slot of TB_LabelPage can hold, and NONE slots are skipped. When packing,
    ''' RM300MF and RM200M_EXT take one column, while RM300MF_EXT and RM200M take two.
    ''' </summary>
    Private Enum enumRmPrintMode
        NONE
        RM300MF
        RM300MF_EXT
        RM200M
        RM200M_EXT
    End Enum

    ''' <summary>
    ''' 36 slots. Slots 0-15 form four groups of four: RM300MF at offset 0 and up to three
    ''' RM300MF_EXT at offsets 1-3. Slots 16-35 form four groups of five: RM200M at offset 0 and up
    ''' to four RM200M_EXT at offsets 1-4. Pages are filled in slot order.
    ''' </summary>
    Private TB_LabelPage() As enumRmPrintMode

    'ページ数
    Private m_PageCount As Integer = 0
#End Region

#Region "Constructor/Destructor"
    ''' <summary>
    ''' Building the object starts the whole print flow, so the preview opens from inside the
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal setData As ClassSetData)
        m_SetData = setData
        ' Must follow the assignment, because SetLabelPgeTable and every draw routine read
        ' m_SetData.
        PrintRmLabel()
    End Sub


#End Region

#Region "Method"
#Region "VM300 Printing Process"
    ''' <summary>
    ''' Builds a new PrintDocument, fills the slot table before any handler can run, forces A4
    ''' portrait and hands the document to ShowPrintPreview.
    ''' </summary>
    Private Sub PrintRmLabel()

        Dim printDoc As New PrintDocument()
        SetLabelPgeTable()
        AddHandler printDoc.BeginPrint, AddressOf PrintDocumentRmLabel_BeginPrint
        AddHandler printDoc.EndPrint, AddressOf PrintDocumentRmLabel_EndPrint
        AddHandler printDoc.PrintPage, AddressOf PrintDocumentRmLabel_PrintPage

        ' Passing 0 selects portrait, and SetLabelColCount reads Landscape to decide which paper
        ' side is the usable width.
        SetPrintPaperA4(0, printDoc)
        ShowPrintPreview(printDoc)
    End Sub

    ''' <summary>
    ''' m_PrintingPage counts the pages produced in the current job. m_PrintingIndex is the next
    ''' slot to place and persists between PrintPage calls, so each page resumes where the last one
    ''' stopped; BeginPrint resets both.
    ''' </summary>
    Private m_PrintingPage As Integer = 0
    Private m_PrintingIndex As Integer = 0

    '--- ラベルデータ印字ページを設定する
    Private Sub SetLabelPgeTable()
        Dim RK As Integer
        Dim RH As Integer

        Dim Pg As Integer
        Dim Mf As Integer
        Dim Pos As Integer
        Dim MaxPos As Integer

        Dim i As Integer = 0

        Dim mfNo As Integer
        Dim pgNo As Integer
        Dim posNo As Integer

        RK = 0
        RH = 0

        ' 36 = 16 slots for the four RM300MF groups plus 20 for the four RM200M groups.
        MaxPos = 36
        ' Sizes the table to indices 0..35; the loop below then overwrites every entry with NONE,
        ' so each rebuild starts from an empty table.
        ReDim Preserve TB_LabelPage(MaxPos - 1)

        'NONEをセットする
        For Pg = LBound(TB_LabelPage) To UBound(TB_LabelPage)
            TB_LabelPage(Pg) = enumRmPrintMode.NONE
        Next

        '基本モニタリングモジュールのラベル箇所を設定する
        i = 0
        Do
            ' Only groups for which GetVaRmKindPos returns True for index i+1 (1..4) get a base
            ' label, at slot i×4; for example i=2 gives slot 8.
            If (GetVaRmKindPos(i + 1, RK, RH) = True) Then
                mfNo = i
                posNo = 0
                pgNo = (mfNo * 4) + posNo
                TB_LabelPage(pgNo) = enumRmPrintMode.RM300MF
            End If

            i = i + 1
        Loop While (i <= 3)

        'RM320 遠隔操作盤数分設定する
        i = 0
        Do
            Pos = 0
            Do
                ' Adds up to three RM300MF_EXT per group at offsets 1..3, limited by Rm320Number;
                ' i=2 with Rm320Number 2 fills slots 9 and 10 and leaves 11 as NONE. The inner
                ' loop caps larger counts at three.
                If (GetVaRmKindPos(i + 1, RK, RH) = True) Then
                    If (Pos < m_SetData.Configuration.VaMf(i).Rm320Number) Then
                        mfNo = i
                        posNo = Pos + 1
                        pgNo = (mfNo * 4) + posNo
                        TB_LabelPage(pgNo) = enumRmPrintMode.RM300MF_EXT
                    End If
                End If
                Pos = Pos + 1
            Loop While (Pos <= 2)
            i = i + 1
        Loop While (i <= 3)

        '基本制御モジュールのラベル箇所を設定する
        i = 0
        Do
            ' Control groups use indices i+6 (6..9), and their base slot is 16 + i×5; for example
            ' i=1 gives slot 21.
            If (GetVaRmKindPos(i + 6, RK, RH) = True) Then
                mfNo = i
                posNo = 0
                pgNo = 16 + (mfNo * 5) + posNo
                TB_LabelPage(pgNo) = enumRmPrintMode.RM200M
            End If

            i = i + 1
        Loop While (i <= 3)

        'RM210 遠隔操作盤数分設定する
        i = 0
        Do
            Pos = 0
            Do
                ' Adds up to four RM200M_EXT per group at offsets 1..4, limited by Rm210Number;
                ' i=1 with Rm210Number 3 fills slots 22, 23 and 24.
                If (GetVaRmKindPos(i + 6, RK, RH) = True) Then
                    If (Pos < m_SetData.Configuration(i).Rm210Number) Then
                        mfNo = i
                        posNo = Pos + 1
                        pgNo = 16 + (mfNo * 5) + posNo
                        TB_LabelPage(pgNo) = enumRmPrintMode.RM200M_EXT
                    End If
                End If
                Pos = Pos + 1
            Loop While (Pos <= 3)
            i = i + 1
        Loop While (i <= 3)
    End Sub

    'テキスト出力関数
    Private Sub DrawString(ByVal g As Graphics, ByVal printFont As Font, ByVal pen As Pen, ByVal str As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)

        ' Fills the w×h cell with white and then draws str centred in it through DrawPrintText.
        ' Coordinates are in the Graphics page unit, which is millimetres when the call comes from
        ' PrintPage.
        Dim printX As Integer = 0
        Dim printY As Integer = 0

        Dim drawX As Integer = 0
        Dim drawY As Integer = 0

        Dim printW As Integer = 0
        Dim printH As Integer = 0

        Dim printStr As String = ""

        drawX = 0
        drawY = 0

        printW = 0
        printH = 0

        printStr = str

        ' A doubled "//" inside a name forces a line break; the single "/" that joins a title to
        ' its unit number is left alone.
        printStr = printStr.Replace("//", System.Environment.NewLine)

        printX = x
        printY = y

        drawX = printX + 0
        drawY = printY + 0

        printW = w - 0
        printH = h - 0

        Dim drawRct As New RectangleF(drawX, drawY, printW, printH)
        ' The white fill clears the cell before the text goes on, so the text sits on a blank
        ' background even where other marks overlap.
        g.FillRectangle(Brushes.White, drawRct)

        Dim strFormat As New StringFormat()
        strFormat.Alignment = StringAlignment.Center
        strFormat.LineAlignment = StringAlignment.Center
        DrawPrintText(g, printStr, printFont, drawRct, strFormat)
    End Sub

    ''' <summary>
    ''' Decides whether colNum more columns fit on the page. The required width is 10 +
    ''' (colCount+colNum)×33 + 10 mm; on A4 portrait, about 210 mm wide, five columns need 185 mm
    ''' and fit, while a sixth needs 218 mm and does not. On overflow it resets colCount to 0 and
    ''' nextX to LABEL_START_X and returns True without counting colNum; otherwise it adds colNum
    ''' and returns False.
    ''' </summary>
    Private Function SetLabelColCount(ByVal pageSetting As PageSettings, _
                                        ByVal colNum As Integer, _
                                        ByRef nextX As Integer, _
                                        ByRef colCount As Integer) As Boolean

        Dim Ret As Boolean = False
        Dim bLandScape As Boolean = True
        Dim docWidth As Integer
        Dim paperLength As Integer
        Dim pagerWith As Object

        docWidth = LABEL_START_X + ((colCount + colNum) * (LABEL_WIDE + LABEL_SPACE)) + m_Margins_Right

        ' In landscape the paper's Height is the side that runs across the page.
        If (pageSetting.Landscape = bLandScape) Then
            paperLength = pageSetting.PaperSize.Height
        Else
            paperLength = pageSetting.PaperSize.Width
        End If

        ' PaperSize values are in hundredths of an inch. Converting them as if they were
        ' thousandths of an inch into hundredths of a millimetre multiplies by 2.54, and dividing
        ' by 10 then gives millimetres: an A4 width of 827 becomes about 210.
        pagerWith = PrinterUnitConvert.Convert( _
    paperLength, _
    PrinterUnit.ThousandthsOfAnInch, _
    PrinterUnit.HundredthsOfAMillimeter) / 10.0

        If (docWidth > pagerWith) Then
            colCount = 0
            nextX = LABEL_START_X
            Ret = True
        Else
            colCount = colCount + colNum
        End If

        Return Ret
    End Function

    'ページ印刷前処理
    Private Sub PrintDocumentRmLabel_BeginPrint(ByVal sender As Object, _
                                            ByVal e As Printing.PrintEventArgs)
        ' For a real print (IsPrintPreview False), shows a print dialog limited to pages
        ' 1..m_PageCount, the count EndPrint recorded during the last preview. During a preview
        ' the count is cleared so that EndPrint can record it again. Both cursors are reset in
        ' either case.
        Dim pd As PrintDocument = Nothing
        Dim dia As PrintDialog = Nothing
        Dim maxPageNumber As Integer

        '印刷部数設定が行われる
        If Not IsPrintPreview(sender, e) Then
            pd = CType(sender, PrintDocument)

            dia = New PrintDialog()
            dia.UseEXDialog = True
            dia.Document = pd

            maxPageNumber = m_PageCount
            ' Zero means no preview has recorded a page count since the count was last cleared, so
            ' the job is cancelled without showing the dialog.
            If (maxPageNumber = 0) Then
                e.Cancel = True
                Exit Sub
            End If

            ' The dialog starts with the whole range selected; PrintPage reads PrintRange,
            ' FromPage and ToPage to skip leading pages and to stop early.
            dia.AllowSomePages = True
            dia.PrinterSettings.MinimumPage = 1
            dia.PrinterSettings.MaximumPage = maxPageNumber
            dia.PrinterSettings.FromPage = dia.PrinterSettings.MinimumPage
            dia.PrinterSettings.ToPage = dia.PrinterSettings.MaximumPage

            ' Any result other than OK, such as closing the dialog, cancels the job before a page
            ' is printed.
            If (dia.ShowDialog() <> DialogResult.OK) Then
                e.Cancel = True
            End If
            dia.Dispose()

            'ページ数
        Else
            m_PageCount = 0
        End If

        '印刷ページ数
        m_PrintingPage = 0
        ' Clearing the slot cursor makes the first PrintPage call start from slot 0, which is also
        ' the condition PrintPage uses to run its page-skip pass.
        m_PrintingIndex = 0

    End Sub

    'ページ印刷後処理
    Private Sub PrintDocumentRmLabel_EndPrint(ByVal sender As Object, _
                                            ByVal e As Printing.PrintEventArgs)
        'ページ数
        If IsPrintPreview(sender, e) Then
            ' After a preview, the number of pages produced becomes the maximum page number the
            ' next print dialog allows.
            m_PageCount = m_PrintingPage
        End If

    End Sub

    'ページ印刷処理
    Private Sub PrintDocumentRmLabel_PrintPage(ByVal sender As Object,
                                            ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Lays out one page. When a page range is chosen it may first skip whole pages; it then
        ' places labels from m_PrintingIndex, left to right at y = 40 mm, until one no longer
        ' fits. The draw routines move nextX forward through their ByRef argument, while colCount
        ' tracks the columns used for the width check.
        Dim nextX As Integer = LABEL_START_X
        Dim colCount As Integer = 0

        Dim PosX As Integer = 0
        Dim PosY As Integer = LABEL_START_Y

        ' Width 0.1 is read in page units, so under the millimetre unit set below it draws a 0.1
        ' mm dotted line.
        Dim printPen As New Pen(Color.Black, 0.1)
        printPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot

        Dim printFont As New Font(m_FontName, m_FontSize)
        Dim g As Graphics = e.Graphics

        ' Every layout constant and label routine assumes millimetres from this point on.
        g.PageUnit = GraphicsUnit.Millimeter

        nextX = LABEL_START_X
        colCount = 0

        Dim Pg As Integer
        Dim Mf As Integer
        Dim Pk As Integer
        Dim Pos As Integer
        Dim priMode As enumRmPrintMode
        Dim colNum As Integer

        ' The skip pass runs only on the first page of a job (cursor 0) when a page range is
        ' chosen. It repeats the column packing without drawing to find the slot that opens page
        ' FromPage.
        If (e.PageSettings.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages _
            AndAlso m_PrintingIndex = 0) Then

            ' startPage is the number of pages to skip, so FromPage 1 gives 0 and the loop exits
            ' at once. With FromPage 3, the first overflow leaves 1, and the overflowing slot is
            ' counted as column one of page 2 and passed; the second overflow leaves 0, so the
            ' cursor stays on that slot, which opens the printed page, and the next pass exits.
            Dim startPage As Object = e.PageSettings.PrinterSettings.FromPage - 1

            For Pg = m_PrintingIndex To UBound(TB_LabelPage)

                If (startPage < 1) Then
                    Exit For
                End If

                priMode = TB_LabelPage(Pg)

                Select Case priMode
                    Case enumRmPrintMode.RM300MF, enumRmPrintMode.RM200M_EXT
                        colNum = 1
                    Case enumRmPrintMode.RM300MF_EXT, enumRmPrintMode.RM200M
                        colNum = 2
                    Case Else
                        ' Advancing the cursor on NONE slots keeps m_PrintingIndex equal to Pg
                        ' throughout the skip.
                        m_PrintingIndex += 1
                        Continue For
                End Select

                ' An overflow here marks the end of one skipped page. The slot that overflowed
                ' opens the next page, so while pages are still to be skipped it is counted there.
                If (SetLabelColCount(e.PageSettings, colNum, nextX, colCount) = True) Then
                    startPage = startPage - 1
                    If (startPage >= 1) Then
                        colCount = colNum
                        m_PrintingIndex += 1
                    End If
                Else
                    m_PrintingIndex += 1
                End If

            Next

        End If

        ' Drawing starts at the left edge with no columns used, whatever state the skip pass left
        ' behind.
        nextX = LABEL_START_X
        colCount = 0

        For Pg = m_PrintingIndex To UBound(TB_LabelPage)

            priMode = TB_LabelPage(Pg)

            Select Case priMode
                Case enumRmPrintMode.RM300MF, enumRmPrintMode.RM200M_EXT
                    colNum = 1
                Case enumRmPrintMode.RM300MF_EXT, enumRmPrintMode.RM200M
                    colNum = 2
                Case Else
                    ' Empty slots are consumed without using width.
                    m_PrintingIndex += 1
                    Continue For
            End Select

            ' On overflow the cursor is not advanced, so this slot becomes the first label of the
            ' next page, and HasMorePages asks for another PrintPage call.
            If (SetLabelColCount(e.PageSettings, colNum, nextX, colCount) = True) Then
                e.HasMorePages = True
                Exit For
            Else
                m_PrintingIndex += 1
            End If

            Pos = 0

            Select Case priMode

                Case enumRmPrintMode.RM300MF
                    ' Slot to group: Int floors the floating result of "/", so slot 8 gives Mf 2,
                    ' printed as unit 3 because the routine takes a 1-based number.
                    Mf = Int((Pg - 0) / 4)
                    Pk = 0
                    Pos = nextX
                    PrintLabelVM3000VA_RM300MF(Mf + 1, g, printFont, printPen, Pos, PosY, nextX)

                Case enumRmPrintMode.RM300MF_EXT
                    Mf = Int((Pg - 0) / 4)
                    ' Offset within the group is the RM320 number passed as 1-based; slot 9 gives
                    ' Mf 2 and Pk 1.
                    Pk = ((Pg - 0) Mod 4)
                    Pos = nextX
                    PrintLabelVM3000VA_RM300MF_RM320(Mf + 1, Pk, g, printFont, printPen, Pos, PosY, nextX)

                Case enumRmPrintMode.RM200M
                    ' Control slots are counted from 16 in groups of five; slot 21 gives Mf 1,
                    ' printed as unit 2.
                    Mf = Int((Pg - 16) / 5)
                    Pk = 0
                    Pos = nextX

                    PrintLabelVM3000VA_RM200M(Mf + 1, g, printFont, printPen, Pos, PosY, nextX)

                Case enumRmPrintMode.RM200M_EXT
                    Mf = Int((Pg - 16) / 5)
                    ' Slot 23 gives Mf 1 and Pk 2, so unit 2 with RM210 number 2, which reads
                    ' Rm210(1).
                    Pk = ((Pg - 16) Mod 5)
                    Pos = nextX

                    PrintLabelVM3000VA_RM200M_RM210(Mf + 1, Pk, g, printFont, printPen, Pos, PosY, nextX)

                Case Else

            End Select
        Next

        ' Incremented once per call, so after a preview it equals the number of pages produced.
        m_PrintingPage = m_PrintingPage + 1

        ' With a range, printing stops after ToPage−FromPage+1 pages, so a range of 2..3 stops
        ' after two pages even if slots remain. Without a range the job ends only when the loop
        ' runs out of slots, since HasMorePages is set True only on overflow.
        If (e.PageSettings.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages) Then

            Dim setEndPage As Object

            'ページ範囲がある場合の処理
            setEndPage = e.PageSettings.PrinterSettings.ToPage _
                        - e.PageSettings.PrinterSettings.FromPage + 1

            If (m_PrintingPage >= setEndPage) Then
                e.HasMorePages = False
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the caption in the 30×30 mm box at the top of the page starting at x; the box is 2 mm
    ''' wider than a 28 mm label, so it reaches into the 5 mm gap but not into the next column.
    ''' </summary>
    Private Sub PrintLabelComment(ByVal cmt As String, _
                                ByVal g As Graphics, ByVal printFont As Font, ByVal pen As Pen, _
                                ByVal x As Integer)

        DrawString(g, printFont, pen, cmt, x, LABEL_COMMENT_Y, LABEL_COMMENT_W, LABEL_COMMENT_H)

    End Sub

    ''' <summary>
    ''' Draws one RM300MF label at x,y in two passes. The first draws each row's text and adds up
    ''' the height in linePos. The second draws a dotted line under TITLE1 and a solid line under
    ''' TITLE2, then stops. A dotted outline covers the full height; with x = 10 this gives a 28×123
    ''' mm box and nextX = 43.
    ''' </summary>
    Private Sub PrintLabelVM3000VA_RM300MF(ByVal no As Integer, _
                                                ByVal g As Graphics, ByVal printFont As Font, ByVal pen As Pen, _
                                                ByVal x As Integer, ByVal y As Integer, _
                                                ByRef nextX As Integer)

        Dim printX As Integer = 0
        Dim printY As Integer = 0

        Dim printW As Integer = 0
        Dim printH As Integer = 0
        Dim linePos As Integer = 0

        Dim printStr As String = ""
        Dim cmt As String = ""
        Dim maxPos As Integer = 0

        Dim pos As Integer
        Dim j As Integer

        printX = 0
        printY = 0

        printW = 0
        printH = 0
        linePos = 0

        printStr = ""
        cmt = ""
        maxPos = 0

        pos = 0
        j = 0

        printX = x
        printY = y

        printW = TB_LABEL_RM300MF_W

        For pos = LBound(TB_LABEL_RM300MF_H) To UBound(TB_LABEL_RM300MF_H)

            '描画
            printH = TB_LABEL_RM300MF_H(pos)
            linePos = linePos + printH

            ' pos is compared with enum members, so rows are chosen by table index. TITLE1's text
            ' goes to the caption box, and its own 4 mm row holds only the separator line.
            Select Case pos

                Case enumLabelRM300MF.TITLE1
                    cmt = ClsLanguage.LabelVa
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM300MF & m_UnitDelimited & no

                    PrintLabelComment(cmt, g, printFont, pen, printX)

                Case enumLabelRM300MF.TITLE2
                    printStr = ClsLanguage.LabelRM300MF & m_UnitDelimited & no
                    DrawString(g, printFont, pen, printStr, printX, printY, printW, printH)

                Case enumLabelRM300MF.POWER
                    DrawString(g, printFont, pen, ClsLanguage.PrintLabelPower, printX, printY, printW, printH)

                Case enumLabelRM300MF.FAULT
                    DrawString(g, printFont, pen, ClsLanguage.PrintLabelFault, printX, printY, printW, printH)

                Case enumLabelRM300MF.CPU_OFF
                    DrawString(g, printFont, pen, ClsLanguage.PrintLabelCpuOff, printX, printY, printW, printH)

                Case enumLabelRM300MF.EVACUATE
                    ' Names come from entries 1, 2 and 3 of the group no−1, because no is 1-based.
                    DrawString(g, printFont, pen, m_SetData.Configuration.VaMf(no - 1)(1).Name, printX, printY, printW, printH)

                Case enumLabelRM300MF.ALERT
                    DrawString(g, printFont, pen, m_SetData.Configuration.VaMf(no - 1)(2).Name, printX, printY, printW, printH)

                Case enumLabelRM300MF.RESET
                    DrawString(g, printFont, pen, m_SetData.Configuration.VaMf(no - 1)(3).Name, printX, printY, printW, printH)

                Case enumLabelRM300MF.TALK
                    DrawString(g, printFont, pen, ClsLanguage.PrintLabelTalk, printX, printY, printW, printH)

                Case Else

            End Select

            ' printY moves down by each row's height whether or not text was drawn, so spacer rows
            ' only leave gaps.
            printY = printY + TB_LABEL_RM300MF_H(pos)
        Next

        printX = x
        printY = y
        printW = TB_LABEL_RM300MF_W

        ' The second pass walks the heights again only as far as the TITLE2 line, where it exits.
        For pos = LBound(TB_LABEL_RM300MF_H) To UBound(TB_LABEL_RM300MF_H)

            printH = TB_LABEL_RM300MF_H(pos)

            Select Case pos
                Case enumLabelRM300MF.TITLE1
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                Case enumLabelRM300MF.TITLE2
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                    Exit For

                Case Else

            End Select

            printY = printY + TB_LABEL_RM300MF_H(pos)

        Next

        ' The second pass left the shared pen Solid, so the outline is switched back to dotted
        ' here.
        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        g.DrawRectangle(pen, x, y, printW, linePos)
        nextX = printX + printW + LABEL_SPACE
    End Sub

    ''' <summary>
    ''' Draws an RM320 pair as two 26 mm halves 5 mm apart, with the right half starting at x + 31.
    ''' Both captions name unit no1 and RM320 no2, each half is 137 mm tall, and nextX ends at x +
    ''' 62, so x = 10 gives 72.
    ''' </summary>
    Private Sub PrintLabelVM3000VA_RM300MF_RM320(ByVal no1 As Integer, ByVal no2 As Integer, _
                                                ByVal g As Graphics, ByVal printFont As Font, ByVal pen As Pen, _
                                                ByVal x As Integer, ByVal y As Integer, _
                                                ByRef nextX As Integer)

        Dim printX As Integer = 0
        Dim printY As Integer = 0

        Dim printW As Integer = 0
        Dim printH As Integer = 0
        Dim linePos As Integer = 0

        Dim printStr As String = ""
        Dim cmt As String = ""
        Dim maxPos As Integer = 0

        Dim pos As Integer
        Dim j As Integer

        printX = 0
        printY = 0

        printW = 0
        printH = 0
        linePos = 0

        printStr = ""
        cmt = ""
        maxPos = 0

        pos = 0
        j = 0

        '（左側）RM320拡張モジュール
        printX = x
        printY = y
        printW = TB_LABEL_RM320_LSW_W
        j = 0

        For pos = LBound(TB_LABEL_RM320_LSW_H) To UBound(TB_LABEL_RM320_LSW_H)
            printH = TB_LABEL_RM320_LSW_H(pos)
            linePos = linePos + printH

            Select Case pos

                Case enumLabelRM320FL.TITLE1
                    cmt = ClsLanguage.LabelVa
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM300MF & m_UnitDelimited & no1
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM320 & m_UnitDelimited & no2
                    PrintLabelComment(cmt, g, printFont, pen, printX)

                Case enumLabelRM320FL.TITLE2
                    printStr = ClsLanguage.LabelRM320 & m_UnitDelimited & no2
                    DrawString(g, printFont, pen, printStr, printX, printY, printW, printH)

                Case enumLabelRM320FL.SW1, enumLabelRM320FL.SW2, enumLabelRM320FL.SW3, _
                     enumLabelRM320FL.SW4, enumLabelRM320FL.SW5, enumLabelRM320FL.SW6, _
                     enumLabelRM320FL.SW7, enumLabelRM320FL.SW8, enumLabelRM320FL.SW9, _
                     enumLabelRM320FL.SW10

                    ' j counts switch rows across both halves; the left half uses names 0..9.
                    DrawString(g, printFont, pen, m_SetData.Configuration.VaMf(no1 - 1).Rm320(no2 - 1)(j).Name, printX, printY, printW, printH)
                    j = j + 1

                Case Else

            End Select

            printY = printY + TB_LABEL_RM320_LSW_H(pos)
        Next

        '描画

        printX = x
        printY = y
        printW = TB_LABEL_RM320_LSW_W

        For pos = LBound(TB_LABEL_RM320_LSW_H) To UBound(TB_LABEL_RM320_LSW_H)

            printH = TB_LABEL_RM320_LSW_H(pos)

            Select Case pos

                Case enumLabelRM320FL.TITLE1
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                Case enumLabelRM320FL.TITLE2
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                    Exit For

                Case Else

            End Select

            printY = printY + TB_LABEL_RM320_LSW_H(pos)

        Next

        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        g.DrawRectangle(pen, x, y, printW, linePos)

        '（右側）RM320拡張モジュール
        printX = x + (TB_LABEL_RM320_LSW_W + LABEL_SPACE)       '改行を行う
        printY = y
        printW = TB_LABEL_RM320_RSW_W

        printH = 0
        linePos = 0
        cmt = ""
        maxPos = 0

        For pos = LBound(TB_LABEL_RM320_RSW_H) To UBound(TB_LABEL_RM320_RSW_H)

            printH = TB_LABEL_RM320_RSW_H(pos)
            linePos = linePos + printH

            Select Case pos

                Case enumLabelRM320FR.TITLE1
                    cmt = ClsLanguage.LabelVa
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM300MF & m_UnitDelimited & no1
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM320 & m_UnitDelimited & no2
                    ' The caption is drawn again at the right half's x, so each half gets its own
                    ' caption box.
                    PrintLabelComment(cmt, g, printFont, pen, printX)

                Case enumLabelRM320FR.TITLE2
                    printStr = ClsLanguage.LabelRM320 & m_UnitDelimited & no2
                    DrawString(g, printFont, pen, printStr, printX, printY, printW, printH)

                Case enumLabelRM320FR.SW11, enumLabelRM320FR.SW12, enumLabelRM320FR.SW13, _
                     enumLabelRM320FR.SW14, enumLabelRM320FR.SW15, enumLabelRM320FR.SW16, _
                     enumLabelRM320FR.SW17, enumLabelRM320FR.SW18, enumLabelRM320FR.SW19, _
                     enumLabelRM320FR.SW20
                    ' j is not reset between halves, so these rows read names 10..19 of the same
                    ' RM320 entry.
                    DrawString(g, printFont, pen, m_SetData.Configuration.VaMf(no1 - 1).Rm320(no2 - 1)(j).Name, printX, printY, printW, printH)
                    j = j + 1

                Case Else

            End Select

            printY = printY + TB_LABEL_RM320_RSW_H(pos)

        Next

        ' Uses the same offset as the text pass so the lines and outline line up with the right
        ' half.
        printX = x + (TB_LABEL_RM320_RSW_W + LABEL_SPACE)       '改行を行う
        printY = y
        printW = TB_LABEL_RM320_RSW_W

        For pos = LBound(TB_LABEL_RM320_RSW_H) To UBound(TB_LABEL_RM320_RSW_H)

            printH = TB_LABEL_RM320_RSW_H(pos)

            Select Case pos

                Case enumLabelRM320FR.TITLE1
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                Case enumLabelRM320FR.TITLE2
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                    Exit For

                Case Else

            End Select

            printY = printY + TB_LABEL_RM320_RSW_H(pos)

        Next

        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        g.DrawRectangle(pen, printX, y, printW, linePos)
        ' Ends 5 mm past the right half: x + 31 + 26 + 5 = x + 62.
        nextX = printX + printW + LABEL_SPACE
    End Sub

    ''' <summary>
    ''' Draws an RM200M pair. The left 28 mm label (112 mm tall) shows power, fault and four names
    ''' from Configuration(no−1) entries 0..3. The right label (138 mm) shows ten names from RSw.
    ''' The right label starts at x + 33, and nextX ends at x + 66, matching the two columns
    ''' SetLabelColCount budgets.
    ''' </summary>
    Private Sub PrintLabelVM3000VA_RM200M(ByVal no As Integer, _
                                                    ByVal g As Graphics, ByVal printFont As Font, ByVal pen As Pen, _
                                                    ByVal x As Integer, ByVal y As Integer, _
                                                    ByRef nextX As Integer)

        Dim printX As Integer = 0
        Dim printY As Integer = 0

        Dim printW As Integer = 0
        Dim printH As Integer = 0
        Dim linePos As Integer = 0

        Dim printStr As String = ""
        Dim cmt As String = ""
        Dim maxPos As Integer = 0

        Dim pos As Integer
        Dim j As Integer

        printX = 0
        printY = 0

        printW = 0
        printH = 0
        linePos = 0

        printStr = ""
        cmt = ""
        maxPos = 0

        pos = 0
        j = 0
        '（左側）モニタリングモジュールのラベル
        printX = x
        printY = y
        printW = TB_LABEL_RM200M_LSW_W
        j = 0

        For pos = LBound(TB_LABEL_RM200M_LSW_H) To UBound(TB_LABEL_RM200M_LSW_H)
            printH = TB_LABEL_RM200M_LSW_H(pos)
            linePos = linePos + printH

            Select Case pos
                Case enumLabelRM200ML.TITLE1
                    cmt = ClsLanguage.LabelVa
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM200M & m_UnitDelimited & no
                    PrintLabelComment(cmt, g, printFont, pen, printX)

                Case enumLabelRM200ML.TITLE2
                    printStr = ClsLanguage.LabelRM200M & m_UnitDelimited & no
                    DrawString(g, printFont, pen, printStr, printX, printY, printW, printH)

                Case enumLabelRM200ML.POWER
                    DrawString(g, printFont, pen, ClsLanguage.PrintLabelPower, printX, printY, printW, printH)

                Case enumLabelRM200ML.FAULT
                    DrawString(g, printFont, pen, ClsLanguage.PrintLabelFault, printX, printY, printW, printH)

                Case enumLabelRM200ML.SW1, enumLabelRM200ML.SW2, enumLabelRM200ML.SW3, enumLabelRM200ML.SW4T
                    ' j runs 0..3 in row order, so name 0 lands in the 38 mm SW1 row.
                    DrawString(g, printFont, pen, m_SetData.Configuration(no - 1)(j).Name, printX, printY, printW, printH)
                    j = j + 1

                Case Else
            End Select

            printY = printY + TB_LABEL_RM200M_LSW_H(pos)
        Next

        printX = x
        printY = y
        printW = TB_LABEL_RM200M_LSW_W

        For pos = LBound(TB_LABEL_RM200M_LSW_H) To UBound(TB_LABEL_RM200M_LSW_H)

            printH = TB_LABEL_RM200M_LSW_H(pos)

            Select Case pos
                Case enumLabelRM200ML.TITLE1
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                Case enumLabelRM200ML.TITLE2
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                    Exit For

                Case Else

            End Select

            printY = printY + TB_LABEL_RM200M_LSW_H(pos)
        Next

        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        g.DrawRectangle(pen, x, y, printW, linePos)

        '（右側）RM210拡張モジュール
        printX = x + (TB_LABEL_RM200M_LSW_W + LABEL_SPACE)       '改行を行う
        printY = y
        printW = TB_LABEL_RM200M_RSW_W

        printH = 0
        linePos = 0
        cmt = ""
        maxPos = 0
        ' Reset so the right label reads RSw from index 0 rather than carrying on from the left
        ' label.
        j = 0

        For pos = LBound(TB_LABEL_RM200M_RSW_H) To UBound(TB_LABEL_RM200M_RSW_H)

            printH = TB_LABEL_RM200M_RSW_H(pos)
            linePos = linePos + printH

            Select Case pos

                Case enumLabelRM200MR.TITLE1
                    cmt = ClsLanguage.LabelVa
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM200M & m_UnitDelimited & no
                    PrintLabelComment(cmt, g, printFont, pen, printX)

                Case enumLabelRM200MR.TITLE2
                    printStr = ClsLanguage.LabelRM200M & m_UnitDelimited & no
                    DrawString(g, printFont, pen, printStr, printX, printY, printW, printH)

                Case enumLabelRM200MR.SW1, enumLabelRM200MR.SW2, enumLabelRM200MR.SW3, _
                     enumLabelRM200MR.SW4, enumLabelRM200MR.SW5, enumLabelRM200MR.SW6, _
                     enumLabelRM200MR.SW7, enumLabelRM200MR.SW8, enumLabelRM200MR.SW9, _
                     enumLabelRM200MR.SW10
                    DrawString(g, printFont, pen, m_SetData.Configuration(no - 1).RSw(j).Name, printX, printY, printW, printH)
                    j = j + 1

                Case Else

            End Select

            printY = printY + TB_LABEL_RM200M_RSW_H(pos)

        Next

        printX = x + (TB_LABEL_RM200M_LSW_W + LABEL_SPACE)       '改行を行う
        printY = y
        printW = TB_LABEL_RM200M_RSW_W

        For pos = LBound(TB_LABEL_RM200M_RSW_H) To UBound(TB_LABEL_RM200M_RSW_H)

            printH = TB_LABEL_RM200M_RSW_H(pos)

            Select Case pos

                Case enumLabelRM200MR.TITLE1
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                Case enumLabelRM200MR.TITLE2
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                    Exit For

                Case Else

            End Select

            printY = printY + TB_LABEL_RM200M_RSW_H(pos)

        Next

        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        g.DrawRectangle(pen, printX, y, printW, linePos)
        ' Ends 5 mm past the right label: x + 33 + 28 + 5 = x + 66.
        nextX = printX + printW + LABEL_SPACE
    End Sub

    ''' <summary>
    ''' Draws one 28 mm RM210 label, 138 mm tall, with ten names from entries 0..9 of Rm210(no2−1).
    ''' Its caption names unit no1 and RM210 no2, and nextX ends at x + 33, the single column it is
    ''' budgeted.
    ''' </summary>
    Private Sub PrintLabelVM3000VA_RM200M_RM210(ByVal no1 As Integer, ByVal no2 As Integer, _
                                                ByVal g As Graphics, ByVal printFont As Font, ByVal pen As Pen, _
                                                ByVal x As Integer, ByVal y As Integer, _
                                                ByRef nextX As Integer)
        Dim printX As Integer = 0
        Dim printY As Integer = 0

        Dim printW As Integer = 0
        Dim printH As Integer = 0
        Dim linePos As Integer = 0

        Dim printStr As String = ""
        Dim cmt As String = ""
        Dim maxPos As Integer = 0

        Dim pos As Integer
        Dim j As Integer

        printX = 0
        printY = 0

        printW = 0
        printH = 0
        linePos = 0

        printStr = ""
        cmt = ""
        maxPos = 0

        pos = 0
        j = 0

        '（発信モジュール）RM210拡張モジュール
        printX = x
        printY = y
        printW = TB_LABEL_RM210_W
        j = 0

        For pos = LBound(TB_LABEL_RM210_H) To UBound(TB_LABEL_RM210_H)

            printH = TB_LABEL_RM210_H(pos)
            linePos = linePos + printH

            Select Case pos

                Case enumLabelRM210.TITLE1
                    cmt = ClsLanguage.LabelVa
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM200M & m_UnitDelimited & no1
                    cmt = cmt & System.Environment.NewLine
                    cmt = cmt & ClsLanguage.LabelRM210 & m_UnitDelimited & no2
                    PrintLabelComment(cmt, g, printFont, pen, printX)

                Case enumLabelRM210.TITLE2
                    printStr = ClsLanguage.LabelRM210 & m_UnitDelimited & no2
                    DrawString(g, printFont, pen, printStr, printX, printY, printW, printH)

                Case enumLabelRM210.SW1, enumLabelRM210.SW2, enumLabelRM210.SW3, _
                     enumLabelRM210.SW4, enumLabelRM210.SW5, enumLabelRM210.SW6, _
                     enumLabelRM210.SW7, enumLabelRM210.SW8, enumLabelRM210.SW9, _
                     enumLabelRM210.SW10
                    ' no1 and no2 are 1-based, so unit 2 with RM210 number 2 reads
                    ' Configuration(1).Rm210(1).
                    DrawString(g, printFont, pen, m_SetData.Configuration(no1 - 1).Rm210(no2 - 1)(j).Name, printX, printY, printW, printH)
                    j = j + 1

                Case Else

            End Select

            printY = printY + TB_LABEL_RM210_H(pos)

        Next

        '描画
        printX = x
        printY = y
        printW = TB_LABEL_RM210_W


        For pos = LBound(TB_LABEL_RM210_H) To UBound(TB_LABEL_RM210_H)

            printH = TB_LABEL_RM210_H(pos)

            Select Case pos

                Case enumLabelRM210.TITLE1
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                Case enumLabelRM210.TITLE2
                    pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    g.DrawLine(pen, printX, printY + printH, printX + printW, printY + printH)
                    Exit For

                Case Else

            End Select

            printY = printY + TB_LABEL_RM210_H(pos)

        Next

        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        g.DrawRectangle(pen, x, y, printW, linePos)
        ' Computed from x, since printX was reset to x for the line pass.
        nextX = x + printW + LABEL_SPACE
    End Sub

    ''' <summary>
    ''' Puts the first A4 entry the printer lists into DefaultPageSettings; if the printer lists no
    ''' A4, the paper size is left as it was. landscape 1 selects landscape, and any other value
    ''' gives portrait.
    ''' </summary>
    Public Shared Sub SetPrintPaperA4(ByVal landscape As Integer, ByVal doc As System.Drawing.Printing.PrintDocument)
        Dim sz As System.Drawing.Printing.PaperSize
        For Each sz In doc.PrinterSettings.PaperSizes
            If sz.Kind = PaperKind.A4 Then
                ' プリンタがA4をサポートしているか調べ、サポートしている場合はそれを設定
                doc.DefaultPageSettings.PaperSize = sz
                Exit For
            End If
        Next
        ' DefaultPageSettigsに直接設定
        Select Case landscape
            Case 0
                doc.DefaultPageSettings.Landscape = False
            Case 1
                doc.DefaultPageSettings.Landscape = True
            Case Else
                doc.DefaultPageSettings.Landscape = False
        End Select

    End Sub

#End Region

#End Region


End Class
