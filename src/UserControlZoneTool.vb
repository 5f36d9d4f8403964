''' <summary>
''' Tool beside the zone matrix (mUserControlMatrix1): the name of the current zone and the
''' Selection / Clear / Default buttons for the selected zones. Everything is written into SetData.
''' </summary>
Public Class UserControlZoneTool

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

    ' Zone shown in the name box (-1 while the box is being filled or no zone is current).
    Private m_ZoneIdx As Integer = -1

#Region "<< Methods >>"
    Public Sub New()
        'このデザイナは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Texts of the tool, then the zone of the matrix's current cell. Called by DispZone after
    ''' the zone grid was built.
    ''' </summary>
    Public Sub InitZoneTool()
        LabelZoneSet.Text = ClsLanguage.LabelZoneSet
        LabelZone.Text = ClsLanguage.LabelZone
        LabelZoneName.Text = ClsLanguage.LabelZoneName
        LabelZoneLineNo.Text = ClsLanguage.LabelZoneLineNo
        ButtonZoneSelect.Text = ClsLanguage.ButtonZoneSelect
        ButtonZoneClear.Text = ClsLanguage.ButtonZoneClear
        ButtonZoneDefault.Text = ClsLanguage.ButtonZoneDefault

        Me.Font = ClsLanguage.Font9
        LabelZoneSet.Font = ClsLanguage.Font9Bold
        ButtonZoneSelect.Font = ClsLanguage.Font9Bold
        ButtonZoneClear.Font = ClsLanguage.Font9Bold
        ButtonZoneDefault.Font = ClsLanguage.Font9Bold

        TextBoxZoneName.MaxLength = STRING_LENGTH_MAX

        UpdateZoneTool()
    End Sub

    ''' <summary>
    ''' Shows the zone number, zone name and output line of the matrix's current cell.
    ''' </summary>
    Public Sub UpdateZoneTool()
        Dim cell As DataGridViewCell

        m_ZoneIdx = -1
        cell = mUserControlMatrix1.DataGridView1.CurrentCell
        If cell Is Nothing Then
            LabelZoneNo.Text = ""
            TextBoxZoneName.Text = ""
            LabelLineNo.Text = ""
            TextBoxZoneName.Enabled = False
            Exit Sub
        End If

        LabelZoneNo.Text = CStr(cell.RowIndex + 1)
        TextBoxZoneName.Text = m_SetData(cell.RowIndex).Name
        TextBoxZoneName.Enabled = True
        If cell.ColumnIndex >= LINE_COLUMN_START_IDX Then
            LabelLineNo.Text = mUserControlMatrix1.DataGridView1.Columns(cell.ColumnIndex).HeaderText.Replace(vbCrLf, " ")
        Else
            LabelLineNo.Text = ""
        End If
        m_ZoneIdx = cell.RowIndex
    End Sub

    ''' <summary>
    ''' Zones (row indexes) that have a selected cell in the matrix.
    ''' </summary>
    Private Function GetSelectZones() As ArrayList
        Dim zones As New ArrayList

        For Each cell As DataGridViewCell In mUserControlMatrix1.DataGridView1.SelectedCells
            If Not zones.Contains(cell.RowIndex) Then
                zones.Add(cell.RowIndex)
            End If
        Next
        Return zones
    End Function

    ''' <summary>
    ''' Redraws the edited zones and refreshes the tool and the error-list marker.
    ''' </summary>
    Private Sub UpdateZones(ByVal zones As ArrayList)
        For Each zoneIdx As Integer In zones
            mUserControlMatrix1.UpdateZoneRow(zoneIdx)
        Next
        UpdateZoneTool()
        UpdateErrorListButton()
    End Sub
#End Region

    ''' <summary>
    ''' A name that CheckInputName refuses is not stored; Validating warns and keeps the focus.
    ''' </summary>
    Private Sub TextBoxZoneName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxZoneName.TextChanged
        If m_ZoneIdx < 0 OrElse CheckInputName(TextBoxZoneName.Text) = INPUTNAME_ERROR Then
            Exit Sub
        End If

        m_SetData(m_ZoneIdx).Name = TextBoxZoneName.Text
        mUserControlMatrix1.DataGridView1(0, m_ZoneIdx).Value = TextBoxZoneName.Text
    End Sub

    Private Sub TextBoxZoneName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBoxZoneName.Validating
        If TextBoxZoneName.Enabled AndAlso CheckInputName(TextBoxZoneName.Text) = INPUTNAME_ERROR Then
            ShowWarning(ClsLanguage.ErrorMessageInputOutOfRange, Me)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Selection: every output line of the configured units (VA and VEs) is switched on.
    ''' </summary>
    Private Sub ButtonZoneSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZoneSelect.Click
        Dim zones As ArrayList = GetSelectZones()
        Dim line As Integer

        For Each zoneIdx As Integer In zones
            For line = 0 To (m_SetData.Configuration.CmnVeNumber + 1) * LINE_NUM - 1
                m_SetData(zoneIdx)(line) = 1
            Next
        Next
        UpdateZones(zones)
    End Sub

    ''' <summary>
    ''' Clear: every output line of the zone is switched off, those of units no longer configured
    ''' included.
    ''' </summary>
    Private Sub ButtonZoneClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZoneClear.Click
        Dim zones As ArrayList = GetSelectZones()
        Dim line As Integer

        For Each zoneIdx As Integer In zones
            For line = 0 To LINE_MAX - 1
                m_SetData(zoneIdx)(line) = 0
            Next
        Next
        UpdateZones(zones)
    End Sub

    ''' <summary>
    ''' Default: name and lines of the zone come back from the default set data.
    ''' </summary>
    Private Sub ButtonZoneDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZoneDefault.Click
        Dim zones As ArrayList = GetSelectZones()
        Dim line As Integer

        For Each zoneIdx As Integer In zones
            m_SetData(zoneIdx).Name = SetDataDefault(zoneIdx).Name
            For line = 0 To LINE_MAX - 1
                m_SetData(zoneIdx)(line) = SetDataDefault(zoneIdx)(line)
            Next
        Next
        UpdateZones(zones)
    End Sub

End Class
