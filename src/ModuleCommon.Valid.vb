Partial Public Module ModuleCommon

#Region "Zone / surveillance group validity"
    ''' <summary>
    ''' A zone is valid when at least one output line of a configured unit is on in it (six lines
    ''' for the VA, then six per VE up to CmnVeNumber, the columns the zone screen and the CSV
    ''' output show). An empty zone is what the error list reports as "The output line is not set
    ''' to the zone group". zoneIdx is 0 to 89; any other index names no zone and is not valid.
    ''' </summary>
    Public Function IsValidZone(ByVal zoneIdx As Integer) As Boolean
        Dim zone As ClassZoneData = m_SetData(zoneIdx)
        Dim lineIdx As Integer

        If zone Is Nothing Then
            Return False
        End If

        For lineIdx = 0 To (1 + m_SetData.Configuration.CmnVeNumber) * 6 - 1
            If zone(lineIdx) <> 0 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' A surveillance group is valid when at least one item cell that the surveillance screen
    ''' shows for the current configuration is on. The cells are those of UserControlSurvGrid:
    ''' OnOff(column, row) with the row the VA/VE unit, or the RM-300MF/RM-200M number - 1 for the
    ''' modules placed on the VA. The external amplifier item counts only on the BGM/paging system
    ''' and the standby amplifier item only with a standby amplifier, as UserControlSurv shows them.
    ''' A group with nothing on is what the error list reports as "Surveillance is not done".
    ''' groupIdx is 0 to 63; any other index names no group and is not valid.
    ''' </summary>
    Public Function IsValidSurv(ByVal groupIdx As Integer) As Boolean
        Dim grp As ClassSurvGroup = m_SetData.SurvGroup(groupIdx)
        Dim veNum As Integer = m_SetData.Configuration.CmnVeNumber
        Dim gridIdx As Integer
        Dim itemNo As Integer
        Dim unitIdx As Integer
        Dim colIdx As Integer
        Dim posLine As Integer
        Dim posNo As Integer

        If grp Is Nothing Then
            Return False
        End If

        For gridIdx = 0 To UBound(TB_SurvItemNo)
            itemNo = TB_SurvItemNo(gridIdx)

            Select Case itemNo
                Case enumSurvItem.EXT_AMP
                    If m_SetData.Configuration.SystemType <> enumSystemType.TWO_BGM_PAGE Then Continue For
                Case enumSurvItem.STANDBY_AMP
                    If m_SetData.Configuration.SystemType <> enumSystemType.ONE_STANDBY_AMP Then Continue For
            End Select

            Select Case TB_SurvDispType(gridIdx)
                Case enumSurvDispType.ONOFF
                    If grp(itemNo).OnOff(0, 0) <> 0 Then Return True

                Case enumSurvDispType.RM300MF
                    ' RM-300MF n (kind n) is row n - 1
                    For unitIdx = 0 To 3
                        If GetVaRmKindPos(1 + unitIdx, posLine, posNo) AndAlso grp(itemNo).OnOff(0, unitIdx) <> 0 Then Return True
                    Next

                Case enumSurvDispType.RM200M
                    ' RM-200M n (kind 5 + n) is row n - 1
                    For unitIdx = 0 To 3
                        If GetVaRmKindPos(6 + unitIdx, posLine, posNo) AndAlso grp(itemNo).OnOff(0, unitIdx) <> 0 Then Return True
                    Next

                Case enumSurvDispType.VA_E_LINE
                    For unitIdx = 0 To veNum
                        For colIdx = 0 To 5
                            If grp(itemNo).OnOff(colIdx, unitIdx) <> 0 Then Return True
                        Next
                    Next

                Case enumSurvDispType.VA_E_NOLINE
                    For unitIdx = 0 To veNum
                        If grp(itemNo).OnOff(0, unitIdx) <> 0 Then Return True
                    Next

                Case enumSurvDispType.E_NOLINE
                    ' row n - 1 is VE n
                    For unitIdx = 0 To veNum - 1
                        If grp(itemNo).OnOff(0, unitIdx) <> 0 Then Return True
                    Next
            End Select
        Next
        Return False
    End Function
#End Region

End Module
