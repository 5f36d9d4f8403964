''' <summary>
''' Orders ClassErrorDataInfo objects for an IComparer-based sort such as ArrayList.Sort. No is the
''' only key, and the result is reversed when Order is Descending.
''' </summary>
Public Class ClassErrorSummaryCompare
    Implements System.Collections.IComparer


    'ソート順序
    Public Order As System.Windows.Forms.SortOrder = System.Windows.Forms.SortOrder.Ascending
    'ソート対象(列の種類)
    Public Enum SortKey
        No
    End Enum
    Public Key As SortKey = SortKey.No

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        'x,yをClassErrorDataInfoにキャスト
        Dim erInfoX As ClassErrorDataInfo = CType(x, ClassErrorDataInfo)
        Dim erInfoY As ClassErrorDataInfo = CType(y, ClassErrorDataInfo)

        'nReturnVal = 0;…x,yの大小関係(0:x=y、-1:x<y、1:x>y)
        Dim nReturnVal As Integer = 0

        Select Case Me.Key
            Case SortKey.No 'No
                ' The difference carries the sign IComparer needs: No 3 against No 5 gives -2 (x
                ' first), and Descending turns it into 2. Any Order other than Descending, None
                ' included, sorts ascending.
                nReturnVal = erInfoX.No - erInfoY.No
        End Select

        '降順の場合
        If Me.Order = System.Windows.Forms.SortOrder.Descending Then
            nReturnVal *= -1
        End If

        Return nReturnVal
    End Function

End Class
