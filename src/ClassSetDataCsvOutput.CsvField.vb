Partial Public Class ClassSetDataCsvOutput

    ''' <summary>
    ''' One CSV cell: a text holding a comma, a double quote or a line break is put in double quotes,
    ''' with each double quote inside doubled; any other text is written as it is.
    ''' </summary>
    Private Function CheckCsvField(ByVal field As String) As String
        If field Is Nothing Then
            Return ""
        End If
        If field.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            Return """" & field.Replace("""", """""") & """"
        End If
        Return field
    End Function

End Class
