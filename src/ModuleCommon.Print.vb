Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Module ModuleCommon

#Region "Printing"
    ''' <summary>
    ''' Draws str in black inside rect (millimetres), laid out by strFormat, on a print page whose
    ''' PageUnit is Millimeter. The text is filled as an outline (GraphicsPath.AddString), whose
    ''' size is in page units, so the font's point size is converted (1 pt = 25.4 / 72 mm).
    ''' Graphics.DrawString is not used because Mono's libgdiplus places it in device units
    ''' whatever the PageUnit is, so in the preview and on the printer the text misses its cell.
    ''' </summary>
    Public Sub DrawPrintText(ByVal g As Graphics, ByVal str As String, ByVal printFont As Font, ByVal rect As RectangleF, ByVal strFormat As StringFormat)
        Using path As New GraphicsPath()
            path.AddString(str, printFont.FontFamily, CInt(printFont.Style), printFont.SizeInPoints * 25.4F / 72.0F, rect, strFormat)
            g.FillPath(Brushes.Black, path)
        End Using
    End Sub

    ''' <summary>
    ''' True when the document is being laid out for the print preview, False for a real print.
    ''' Mono sets PrintEventArgs.PrintAction to PrintToFile in every run, preview or not, so the
    ''' document's print controller is asked as well (the preview's controller is a preview one).
    ''' </summary>
    Public Function IsPrintPreview(ByVal sender As Object, ByVal e As PrintEventArgs) As Boolean
        Return (e.PrintAction = PrintAction.PrintToPreview) OrElse CType(sender, PrintDocument).PrintController.IsPreview
    End Function

    ''' <summary>
    ''' Lets the print button of a print preview dialog print its document. Mono's dialog has a
    ''' ToolBar (.NET Framework's a ToolStrip, whose button prints by itself) whose print button
    ''' (Tag 0) does nothing, and the preview leaves its preview controller on the document; so
    ''' there the button gets a standard controller and starts the print. Where the dialog has no
    ''' ToolBar nothing is changed.
    ''' </summary>
    Public Sub EnablePreviewPrint(ByVal dlg As PrintPreviewDialog)
        For Each ctl As Control In dlg.Controls
            If TypeOf ctl Is ToolBar Then
                AddHandler CType(ctl, ToolBar).ButtonClick, _
                    Sub(sender As Object, e As ToolBarButtonClickEventArgs)
                        If TypeOf e.Button.Tag Is Integer AndAlso CInt(e.Button.Tag) = 0 Then
                            dlg.Document.PrintController = New StandardPrintController()
                            dlg.Document.Print()
                        End If
                    End Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the document in the modal print preview of both print-outs (RM label, set data), whose
    ''' print button prints it (EnablePreviewPrint).
    ''' </summary>
    Public Sub ShowPrintPreview(ByVal doc As PrintDocument)
        Dim ppvSetup As New PrintPreviewDialog
        ppvSetup.Document = doc
        ppvSetup.StartPosition = FormStartPosition.CenterScreen
        ppvSetup.Size = New Size(600, 480)
        EnablePreviewPrint(ppvSetup)
        ppvSetup.ShowDialog()
        ppvSetup.Dispose()
    End Sub
#End Region

End Module
