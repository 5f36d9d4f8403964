Partial Public Module ModuleCommon

#Region "マトリクス表示"

    ''' <summary>
    ''' (Re)builds mUserControlMatrix1.DataGridView1 for the screen of Display.SelectMainMenu: the
    ''' zone matrix, the displayed log or the error list. For the error list, the errors are
    ''' collected again (SaveErrorSummaryInfo) when ErrorSummaryDispChange is set.
    ''' </summary>
    Public Sub CreateDataGridView()
        Dim dgv As DataGridView
        Dim i As Integer

        ' The previous grid is removed from the control. DispErrorList sets DataGridView1 to
        ' Nothing first, so the grids are searched among the control's children.
        For i = mUserControlMatrix1.Controls.Count - 1 To 0 Step -1
            If TypeOf mUserControlMatrix1.Controls(i) Is DataGridView Then
                mUserControlMatrix1.Controls(i).Dispose()
            End If
        Next

        dgv = New DataGridView
        dgv.Dock = DockStyle.Fill
        dgv.AllowUserToAddRows = False
        dgv.AllowUserToDeleteRows = False
        dgv.AllowUserToResizeRows = False
        dgv.ReadOnly = True
        dgv.Font = ClsLanguage.Font9
        mUserControlMatrix1.DataGridView1 = dgv
        mUserControlMatrix1.Controls.Add(dgv)

        Select Case Display.SelectMainMenu
            Case enumMAINMENU.ZONE
                CreateDataGridViewZone(dgv)
            Case enumMAINMENU.LOG
                CreateDataGridViewLog(dgv)
            Case enumMAINMENU.ERROR_LIST
                If ErrorSummaryDispChange <> 0 Then
                    SaveErrorSummaryInfo()
                    ErrorSummaryDispChange = 0
                End If
                CreateDataGridViewErrorList(dgv)
        End Select

        For Each clm As DataGridViewColumn In dgv.Columns
            clm.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Zone matrix: one row per zone group (ZONE_GROUP_MAX), the zone name, then one column per
    ''' output line of the configured units (LINE_NUM for the VA and for each VE, in that order, the
    ''' same order as Zone.Line and the CSV output).
    ''' </summary>
    Private Sub CreateDataGridViewZone(ByVal dgv As DataGridView)
        Dim lineNum As Integer
        Dim line As Integer
        Dim zoneIdx As Integer
        Dim unitIdx As Integer
        Dim unitName As String
        Dim lineName As String
        Dim clm As DataGridViewColumn

        lineNum = (m_SetData.Configuration.CmnVeNumber + 1) * LINE_NUM

        dgv.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dgv.ColumnHeadersHeight = ZONE_COLUMN_H
        dgv.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgv.RowHeadersWidth = 50
        dgv.TopLeftHeaderCell.Value = ClsLanguage.LabelZone

        clm = New DataGridViewTextBoxColumn
        clm.HeaderText = ClsLanguage.LabelZoneName
        clm.Width = ZONE_TEXT_COLUMN_W
        clm.Frozen = True
        dgv.Columns.Add(clm)

        For line = 0 To lineNum - 1
            unitIdx = line \ LINE_NUM
            If unitIdx = 0 Then
                unitName = ClsLanguage.LabelVa
                lineName = m_SetData.Naming.VaAOName(line Mod LINE_NUM).Name
            Else
                unitName = ClsLanguage.LabelVe & "(" & unitIdx & ")"
                lineName = m_SetData.Naming.E(unitIdx - 1)(line Mod LINE_NUM).Name
            End If
            clm = New DataGridViewCheckBoxColumn
            clm.HeaderText = unitName & vbCrLf & CStr(line Mod LINE_NUM + 1) & vbCrLf & lineName
            clm.Width = ZONE_COLUMN_W
            dgv.Columns.Add(clm)
        Next

        For zoneIdx = 0 To ZONE_GROUP_MAX - 1
            dgv.Rows.Add()
            dgv.Rows(zoneIdx).HeaderCell.Value = CStr(zoneIdx + 1)
            mUserControlMatrix1.UpdateZoneRow(zoneIdx)
        Next
    End Sub

    ''' <summary>
    ''' Log: the records held in m_LogInfo (a ClassLogInfo, filled by ReadLogFile / LogCsvInput),
    ''' each shown as GetLogDispData gives it.
    ''' </summary>
    Private Sub CreateDataGridViewLog(ByVal dgv As DataGridView)
        Dim logInfo As ClassLogInfo
        Dim logData As ClassLogData
        Dim selRow As Integer
        Dim i As Integer

        selRow = mUserControlMatrix1.LogSelectRowIdx

        dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgv.MultiSelect = False
        dgv.RowHeadersVisible = False

        For Each header As String In LogItemTitles()
            dgv.Columns.Add(New DataGridViewTextBoxColumn)
            dgv.Columns(dgv.ColumnCount - 1).HeaderText = header
        Next

        logInfo = CType(m_LogInfo, ClassLogInfo)
        If logInfo IsNot Nothing Then
            For i = 0 To logInfo.LogBinArray.Count - 1
                logData = GetLogDispData(logInfo, i)
                dgv.Rows.Add(logData.No, logData.Dat, logData.Tim, logData.Mode, logData.Kind, logData.Equipment, _
                             logData.Address, logData.Factor, logData.Content1, logData.Content2, logData.Content3, logData.Action)
            Next
        End If

        ' Set once the rows are in: Mono sizes the columns for the rows present when the mode is
        ' set and leaves out a row added after it.
        dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells

        If selRow >= 0 AndAlso selRow < dgv.RowCount Then
            dgv.CurrentCell = dgv(0, selRow)
        End If
    End Sub

    ''' <summary>
    ''' Error list: one row per ClassErrorDataInfo of ErrorSummaryInfo (columns ItemsErrorList_1..10,
    ''' the last one a Jump button).
    ''' </summary>
    Private Sub CreateDataGridViewErrorList(ByVal dgv As DataGridView)
        Dim jumpClm As DataGridViewButtonColumn
        Dim message As String
        Dim menu2 As String
        Dim unit As String
        Dim rm As String
        Dim expandedRm As String
        Dim position As Integer

        dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgv.MultiSelect = False
        dgv.RowHeadersVisible = False

        For Each header As String In New String() {ClsLanguage.ItemsErrorList_1, ClsLanguage.ItemsErrorList_2, ClsLanguage.ItemsErrorList_3, _
                                                    ClsLanguage.ItemsErrorList_4, ClsLanguage.ItemsErrorList_5, ClsLanguage.ItemsErrorList_6, _
                                                    ClsLanguage.ItemsErrorList_7, ClsLanguage.ItemsErrorList_8, ClsLanguage.ItemsErrorList_9}
            dgv.Columns.Add(New DataGridViewTextBoxColumn)
            dgv.Columns(dgv.ColumnCount - 1).HeaderText = header
        Next
        jumpClm = New DataGridViewButtonColumn
        jumpClm.HeaderText = ClsLanguage.ItemsErrorList_10
        jumpClm.Text = ClsLanguage.ButtonErrorListJump
        jumpClm.UseColumnTextForButtonValue = True
        dgv.Columns.Add(jumpClm)

        For Each info As ClassErrorDataInfo In ErrorSummaryInfo.ErrorSummaryArray
            ' MessageIdx: 0 zone, 1 control output, 2 surveillance (as ResetErrorInfo).
            Select Case info.MessageIdx
                Case 0
                    message = ClsLanguage.ErrorMessageConsistencyZone
                Case 1
                    message = ClsLanguage.ErrorMessageConsistencyCOUT
                Case Else
                    message = ClsLanguage.ErrorMessageConsistencySurv
            End Select

            ' SetDataKind is the enumSETDATA screen of the entry (SaveErrorContentsInfo).
            Select Case info.SetDataKind
                Case enumSETDATA.OPERATION_GN_TERMINAL
                    menu2 = ClsLanguage.ButtonMainMenuGeneral
                Case enumSETDATA.OPERATION_EM_TERMINAL
                    menu2 = ClsLanguage.ButtonMainMenuEmergency
                Case Else
                    menu2 = ClsLanguage.ButtonMainMenuRM
            End Select

            If info.Unit = 0 Then
                unit = ClsLanguage.LabelVa
            Else
                unit = ClsLanguage.LabelVe & "(" & info.Unit & ")"
            End If

            ' RmMf: 1 RM-300MF (extensions RM-320), 2 RM-200M (extensions RM-210); 0 none.
            ' PositionIdx numbers the module's own switches from 0 and runs on through its
            ' extensions (as ResetErrorZoneInfo reads it); an extension's switch is shown with its
            ' number on that extension.
            rm = ""
            expandedRm = ""
            position = info.PositionIdx + 1
            Select Case info.RmMf
                Case 1
                    rm = ClsLanguage.LabelRM300MF & " " & info.RmMfNo
                    If info.ExpandedRmNo <> 0 Then
                        expandedRm = ClsLanguage.LabelRM320 & " " & info.ExpandedRmNo
                        position = (info.PositionIdx - 4) Mod RM320_SW_MAX + 1
                    End If
                Case 2
                    rm = ClsLanguage.LabelRM200M & " " & info.RmMfNo
                    If info.ExpandedRmNo <> 0 Then
                        expandedRm = ClsLanguage.LabelRM210 & " " & info.ExpandedRmNo
                        position = (info.PositionIdx - RM200_SW_MAX) Mod 10 + 1
                    End If
            End Select

            dgv.Rows.Add(info.No, message, ClsLanguage.ButtonOperation, menu2, unit, rm, expandedRm, position, info.Data)
        Next

        ' As for the log: set after the rows, so the last row is measured too.
        dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
    End Sub

#End Region

End Module
