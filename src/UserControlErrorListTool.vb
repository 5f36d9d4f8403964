''' <summary>
''' Tool beside the error list (mUserControlMatrix1): auto-repair of all listed errors and a jump
''' to the screen of the selected error. The list scrolls in the grid, so it has no page buttons.
''' </summary>
Public Class UserControlErrorListTool

#Region "<< プロパティ >>"

    Private m_SetData As ClassSetData
    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
        End Set
    End Property
#End Region

#Region "<< Methods >>"
    Public Sub New()
        'このデザイナは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Texts of the tool. Called by DispErrorList after the error list was built.
    ''' </summary>
    Public Sub InitErrorListTool()
        LabelErrorListSet.Text = ClsLanguage.LabelErrorListSet
        ButtonAutoRepair.Text = ClsLanguage.ButtonAutoRepair
        ButtonErrorListJump.Text = ClsLanguage.ButtonErrorListJump

        Me.Font = ClsLanguage.Font9
        LabelErrorListSet.Font = ClsLanguage.Font9Bold
        ButtonAutoRepair.Font = ClsLanguage.Font9Bold
        ButtonErrorListJump.Font = ClsLanguage.Font9Bold
    End Sub

    ''' <summary>
    ''' Opens the screen of error row (= its index in ErrorSummaryArray) at its unit, RM and
    ''' position. The entry's SetDataKind is the enumSETDATA screen; RmMf and RmMfNo are one-based
    ''' as in ResetErrorZoneInfo (RmMf 1 = MF, 2 = RM).
    ''' </summary>
    Public Sub JumpToError(ByVal row As Integer)
        Dim info As ClassErrorDataInfo

        info = CType(ErrorSummaryInfo.ErrorSummaryArray(row), ClassErrorDataInfo)
        JumpToSelectDisplay(info.SetDataKind, info.Unit, info.RmMf - 1, info.RmMfNo - 1, info.PositionIdx)
    End Sub
#End Region

    Private Sub ButtonAutoRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAutoRepair.Click
        If ShowQuestion(ClsLanguage.QustionMessageResetErrorList, Me) <> DialogResult.Yes Then
            Exit Sub
        End If

        ResetErrorInfo()

        ' The list is collected again and shown.
        ErrorSummaryDispChange = 1
        CreateDataGridView()
        UpdateErrorListButton()
    End Sub

    Private Sub ButtonErrorListJump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonErrorListJump.Click
        If mUserControlMatrix1.DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If

        JumpToError(mUserControlMatrix1.DataGridView1.CurrentCell.RowIndex)
    End Sub

End Class
