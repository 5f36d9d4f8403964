Partial Public Module ModuleCommon

#Region "Tables"
    ''' <summary>
    ''' Fills the TB_* tables and RM/MF display strings declared in ModuleCommon.vb. Texts come from
    ''' ClsLanguage, so this must run after ClsLanguage is created and again after a language change.
    ''' </summary>
    Public Sub InitTables()
        With ClsLanguage
            ' System screen combos; index = stored value (SystemType 0-2 = enumSystemType, CmnVeNumber
            ' 0-9, CmnExternalAtt 0-2 = enumExternalATT, CmnEOL 0-3 = enumEOL)
            TB_SystemItem = New String() {.ComboBoxItemSystemType1, .ComboBoxItemSystemType2, .ComboBoxItemSystemType3}
            TB_VM3000ENumItem = New String() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"}
            TB_ATTItem = New String() {.ComboBoxItemNotUsed, .ComboBoxItemAllOutput, .ComboBoxItemEachOutput}
            TB_EOLItem = New String() {.ComboBoxItemNotUsed, .ComboBoxItemEOLOutput, .ComboBoxItemEOLDevice, .ComboBoxItemEOLSystem}

            ' RM labels on the VA/VE panels, the event screen and the CSV output
            RM_ID = .LabelBeginingRmId
            RM_EXT = .LabelBeginingRmExtNumber
            RM_ID_STR = " / {0}"
            MF_NAME = .LabelRM300MF
            MF_ENH_NAME = .LabelRM320
            RM_NAME = .LabelRM200M
            RM_ENH_NAME = .LabelRM210

            ' EV slots: general EV-1..6, emergency evacuation / alert
            TB_GenEvSoundSourceName = New String() {.LabelNamingGenEv1, .LabelNamingGenEv2, .LabelNamingGenEv3, .LabelNamingGenEv4, .LabelNamingGenEv5, .LabelNamingGenEv6}
            TB_EmgEvSoundSourceName = New String() {.LabelNamingEmgEv1, .LabelNamingEmgEv2}

            ' Pre-announce tone 0-4 (enumStartChime); the emergency microphone start chime uses the same list
            TB_PreAnnounceTone = New String() {.ComboBoxItemPreAnnounceTone1, .ComboBoxItemPreAnnounceTone2, .ComboBoxItemPreAnnounceTone3, .ComboBoxItemPreAnnounceTone4, .ComboBoxItemPreAnnounceTone5}
            TB_EmgTalkChime = CType(TB_PreAnnounceTone.Clone(), String())

            ' Switch functions by FuncIdx (enumSWEMERGENCY / enumSWEVACUATE / enumSWALERT / enumSWRESET)
            TB_SwEmergency = New String() {.LabelOperationEmergencySw1, .LabelOperationEmergencySw2, .LabelOperationEmergencySw2 & " + " & .LabelOperationAlertSw1, .LabelOperationEmergencySw2 & " + " & .LabelOperationEvacuateSw1}
            TB_SwEvacuate = New String() {.LabelOperationEvacuateSw1, .LabelOperationEvacuateSw2}
            TB_SwAlert = New String() {.LabelOperationAlertSw1, .LabelOperationAlertSw2}
            TB_SwReset = New String() {.LabelOperationResetSw1, .LabelOperationResetSw2}

            ' RM-200M L switches: FuncIdx 0/1; RSw EV start: EV 0-5
            TB_CbRmLFunctionItems = New String() {.ComboBoxItemFunctionDisable, .ComboBoxItemFunctionEnable}
            TB_CbRmEvStartZoneItem = New String() {.ComboBoxItemBeginningEV & "1", .ComboBoxItemBeginningEV & "2", .ComboBoxItemBeginningEV & "3", .ComboBoxItemBeginningEV & "4", .ComboBoxItemBeginningEV & "5", .ComboBoxItemBeginningEV & "6"}

            ' General priority, row = priority - 1: {offered in combos ("1"), text, value}
            TB_GenPriority = New String(,) {{"1", "1", "1"}, {"1", "2", "2"}, {"1", "3", "3"}, {"1", "4", "4"}, {"1", "5", "5"}, {"1", "6", "6"}, {"1", .ComboBoxItemPriorityMix, "7"}, {"0", .LabelPriorityBgm, "8"}}
            ' {min, max} per General.Priority line: INPUT1-4, EV1-6, RM1-4
            TB_GenPriorityRange = New Integer(,) {{1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}, {1, 7}}
            ' Row = priority - 1: {internal ATT, external ATT, master volume} as enumPriorityDisp
            TB_GenPriorityDispInfo = New Integer(,) {{2, 2, 2}, {2, 2, 2}, {2, 2, 2}, {2, 2, 2}, {2, 2, 2}, {2, 2, 2}, {2, 2, 2}, {2, 2, 2}}
            ' General.Priority(0-15): INPUT1-4, EV1-6, RM1-4, BGM1-2
            TB_GenSoundSourceName = New String() {.LabelInput & "1", .LabelInput & "2", .LabelInput & "3", .LabelInput & "4",
                .LabelEv & "1", .LabelEv & "2", .LabelEv & "3", .LabelEv & "4", .LabelEv & "5", .LabelEv & "6",
                .LabelRm & "1", .LabelRm & "2", .LabelRm & "3", .LabelRm & "4", .LabelBgm & "1", .LabelBgm & "2"}
            ' Emergency sources in display order (enumPriorityEmgDispSeq): RM1, RM3, FM, RM2, RM4, EV1, EV2
            TB_EmgSoundSourceName = New String() {.LabelRm & "1", .LabelRm & "3", .LabelFm, .LabelRm & "2", .LabelRm & "4", .LabelEv & "1", .LabelEv & "2"}

            ' Surveillance grids 1-12 show items 0-11 (enumSurvItem) with these layouts
            TB_SurvItemNo = New Integer() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11}
            TB_SurvDispType = New Integer() {enumSurvDispType.ONOFF, enumSurvDispType.ONOFF, enumSurvDispType.E_NOLINE, enumSurvDispType.RM300MF,
                enumSurvDispType.VA_E_NOLINE, enumSurvDispType.VA_E_LINE, enumSurvDispType.VA_E_NOLINE, enumSurvDispType.VA_E_NOLINE,
                enumSurvDispType.VA_E_LINE, enumSurvDispType.RM200M, enumSurvDispType.VA_E_NOLINE, enumSurvDispType.ONOFF}
            TB_SurvItemInfo = New String(,) {{.LabelSurvItem1}, {.LabelSurvItem2}, {.LabelSurvItem3}, {.LabelSurvItem4}, {.LabelSurvItem5}, {.LabelSurvItem6},
                {.LabelSurvItem7}, {.LabelSurvItem8}, {.LabelSurvItem9}, {.LabelSurvItem10}, {.LabelSurvItem11}, {.LabelSurvItem12}}

            ' Log label by Display.LogContent (enumLogDispSelectIdx); FILE_READ shows the file name, NONE is hidden
            TB_LogContent = New Object() {.LabelLogAllOutput, .LabelLogErrorOutput, "", ""}
        End With
    End Sub
#End Region

End Module
