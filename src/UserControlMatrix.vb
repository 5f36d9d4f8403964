''' <summary>
''' The grid shared by the zone, log and error-list screens. ModuleCommon.CreateDataGridView
''' replaces DataGridView1 for the screen of Display.SelectMainMenu; because DataGridView1 is
''' WithEvents, the handlers below move to each new grid.
''' </summary>
Public Class UserControlMatrix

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

    ' Shown log (enumLogDispSelectIdx).
    Private m_LogDispSelectIdx As Integer = enumLogDispSelectIdx.NONE
    Public Property LogDispSelectIdx() As Integer
        Get
            Return m_LogDispSelectIdx
        End Get
        Set(ByVal value As Integer)
            m_LogDispSelectIdx = value
        End Set
    End Property

    ' Selected row of the log grid (-1: none); the rebuilt log grid selects it again.
    Private m_LogSelectRowIdx As Integer = -1
    Public Property LogSelectRowIdx() As Integer
        Get
            Return m_LogSelectRowIdx
        End Get
        Set(ByVal value As Integer)
            m_LogSelectRowIdx = value
        End Set
    End Property
#End Region

#Region "<< Methods >>"
    Public Sub New()
        'このデザイナは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Writes zone zoneIdx of the set data into its row of the zone grid: the name in the first
    ''' column, then one check per output line.
    ''' </summary>
    Public Sub UpdateZoneRow(ByVal zoneIdx As Integer)
        Dim col As Integer

        DataGridView1(0, zoneIdx).Value = m_SetData(zoneIdx).Name
        For col = LINE_COLUMN_START_IDX To DataGridView1.ColumnCount - 1
            DataGridView1(col, zoneIdx).Value = (m_SetData(zoneIdx)(col - LINE_COLUMN_START_IDX) = 1)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Zone grid: a click on a line cell switches that output line of the zone on or off. Error
    ''' list: a click on the Jump column jumps to the error of that row.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim line As Integer

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Select Case Display.SelectMainMenu
            Case enumMAINMENU.ZONE
                If e.ColumnIndex >= LINE_COLUMN_START_IDX Then
                    line = e.ColumnIndex - LINE_COLUMN_START_IDX
                    If m_SetData(e.RowIndex)(line) = 1 Then
                        m_SetData(e.RowIndex)(line) = 0
                    Else
                        m_SetData(e.RowIndex)(line) = 1
                    End If
                    UpdateZoneRow(e.RowIndex)
                    mUserControlZoneTool1.UpdateZoneTool()
                    UpdateErrorListButton()
                End If
            Case enumMAINMENU.ERROR_LIST
                If e.ColumnIndex = NumberOfItemsErrorSummary - 1 Then
                    mUserControlErrorListTool1.JumpToError(e.RowIndex)
                End If
        End Select
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellChanged
        If DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If

        Select Case Display.SelectMainMenu
            Case enumMAINMENU.ZONE
                ' The zone tool shows the zone and output line of the current cell.
                mUserControlZoneTool1.UpdateZoneTool()
            Case enumMAINMENU.LOG
                m_LogSelectRowIdx = DataGridView1.CurrentCell.RowIndex
        End Select
    End Sub

End Class
