' Flags files that are too large to upload and shows or hides the upload buttons, and also shows a
' modal OK/Cancel question. SetFileSizeOver walks the general and emergency file slots, turning
' each over-limit size red and hiding that slot's button. It then hides the all-upload button when
' the combined size is over the same limit. In that case it calls SetNonVisibleUploadButton last,
' so that call overrides the per-slot visibility set just before it.
Partial Public Class FormEv
    Inherits System.Windows.Forms.Form


    Private Sub SetFileSizeOver(ByVal totalSize As Long, ByVal genFileSize() As Long, ByVal emgFileSize() As Long)
        Dim count As Integer = 0
        Dim i As Integer = 0

        ' A zero total returns at once and leaves every label colour and button as it was.
        If totalSize = 0 Then
            Exit Sub
        End If

        ' The size arrays are indexed in step with the label, path and button arrays for each
        ' slot.
        For i = LBound(genFileSize) To UBound(genFileSize)
            If m_GenFileLabel(i).Text.CompareTo("") <> 0 AndAlso IO.File.Exists(m_GenFilePath(i)) Then
                ' EV_TOTAL_SIZE_MAX is 60 * 1024 * 1024 bytes, so a file of exactly 60 MB stays uploadable.
                If genFileSize(i) > EV_TOTAL_SIZE_MAX Then
                    m_GenFileSizeLabel(i).ForeColor = Color.Red
                    m_GenUploadButton(i).Visible = False
                    count += 1
                Else
                    m_GenFileSizeLabel(i).ForeColor = Color.White
                    m_GenUploadButton(i).Visible = True
                End If
            End If
        Next

        For i = LBound(emgFileSize) To UBound(emgFileSize)
            If m_EmgFileLabel(i).Text.CompareTo("") <> 0 AndAlso IO.File.Exists(m_EmgFilePath(i)) Then
                If emgFileSize(i) > EV_TOTAL_SIZE_MAX Then
                    m_EmgFileSizeLabel(i).ForeColor = Color.Red
                    m_EmgUploadButton(i).Visible = False
                    count += 1
                Else
                    m_EmgFileSizeLabel(i).ForeColor = Color.White
                    m_EmgUploadButton(i).Visible = True
                End If
            End If
        Next

        ' Example: 30 MB and 40 MB each pass the per-file check, but their 70 MB total hides every
        ' button.
        If totalSize > EV_TOTAL_SIZE_MAX Then
            ButtonAllUpload.Visible = False
            SetNonVisibleUploadButton()
        Else
            ButtonAllUpload.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the button of each slot that holds an existing file, so only the combined upload path
    ''' is blocked.
    ''' </summary>
    Private Sub SetNonVisibleUploadButton()
        Dim count As Integer = 0
        Dim i As Integer = 0

        For i = LBound(m_GenUploadButton) To UBound(m_GenUploadButton)
            If m_GenFileLabel(i).Text.CompareTo("") <> 0 AndAlso IO.File.Exists(m_GenFilePath(i)) Then
                m_GenUploadButton(i).Visible = False
                count += 1
            Else
                m_GenUploadButton(i).Visible = True
            End If
        Next

        For i = LBound(m_EmgUploadButton) To UBound(m_EmgUploadButton)
            If m_EmgFileLabel(i).Text.CompareTo("") <> 0 AndAlso IO.File.Exists(m_EmgFilePath(i)) Then
                m_EmgUploadButton(i).Visible = False
                count += 1
            Else
                m_EmgUploadButton(i).Visible = True
            End If
        Next

    End Sub

    Public Function ShowOkCancel(msg As String) As DialogResult
        Dim rs As DialogResult
        Dim myFormOkCancel = New FormOkCancel()
        myFormOkCancel.QuestionMessage = msg
        rs = myFormOkCancel.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here after its
        ' result is read.
        myFormOkCancel.Dispose()
        Return rs
    End Function
End Class
