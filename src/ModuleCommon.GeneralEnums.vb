' Declares the enumerations the ModuleCommon partial module shares: menu and setting-data screen
' indexes, log kinds with their equipment and factor codes, surveillance items and intervals,
' switch actions, priority orders and sound sources. Most members take implicit values counting up
' by one from zero, so inserting a member in the middle renumbers every later one. Several enums
' instead pin explicit values and leave gaps. Every member named MAX comes last, and its value
' equals the count of entries before it.
Partial Public Module ModuleCommon

#Region "Enumerations"
    '================================================================================
    '  Enumerations
    '================================================================================

    Enum enumMAINMENU
        ''' <summary>
        ''' Members run 0 to 6 and MAX is 7. SYSTEM and LOG share names with enumMENU, but LOG is 5
        ''' here and 11 there, so values of the two enums cannot be swapped.
        ''' </summary>
        SYSTEM = 0
        ZONE
        OPERATION
        PRIORITY
        SEVERANCE
        LOG
        ERROR_LIST
        MAX
    End Enum

    Enum enumMAINMENUCHANGE
        DISPLAY_KEEP = 0
        DISPLAY_CHANGE
    End Enum

    Enum enumMENU
        ''' <summary>
        ''' Thirteen members, 0 to 12, with no MAX. The OPERATION_ and PRIORITY_ entries split
        ''' single main-menu items into several values.
        ''' </summary>
        SYSTEM = 0
        CONFIGURATION
        ZONE_ZONE
        OPERATION_GN
        OPERATION_EM
        OPERATION_RM_SW
        OPERATION_MF_SW
        PRIORITY_GEN
        PRIORITY_EMG
        SEVERANCE
        EV
        LOG
        ERROR_LIST
    End Enum

    Enum enumSETDATA
        ''' <summary>
        ''' ZONE_ZONE is 2 here as in enumMENU, but the operation entries split further into
        ''' terminal and switch pairs, so from there the values drift: LOG is 12 here against 11 in
        ''' enumMENU.
        ''' </summary>
        SYSTEM = 0
        NAMING
        ZONE_ZONE
        OPERATION_GN_TERMINAL
        OPERATION_GN_SW
        OPERATION_EM_TERMINAL
        OPERATION_EM_SW
        OPERATION_RM_SW
        OPERATION_MF_SW
        PRIORITY_GEN
        PRIORITY_EMG
        SEVERANCE
        LOG
        ERROR_LIST
    End Enum

    ' ログ種別
    Enum enumLogKind
        ''' <summary>
        ''' enumLogKind.ERR is 2, while enumLoggerLevel.ERR is 3, so the two enums are not
        ''' interchangeable.
        ''' </summary>
        OPERATION_LOG = 0
        FAILURE
        ERR
    End Enum

    ' サーベイランス項目
    Enum enumSurvItem
        VM3000VA = 0
        EMG_EV
        VM3000E
        EMG_RM
        BATTERY
        SP1
        SP2
        DC
        EMG_CIN
        GEN_RM
        EXT_AMP        ' Ver1.13
        STANDBY_AMP    ' Ver1.13
    End Enum

    Enum enumZoneGroupWarning
        NONE = 0
        WARNING
        NO_CHAGE
    End Enum

    ' 防災盤稼動モード
    Enum enumLogMode
        ''' <summary>
        ''' Values 0 to 3 count up. SETTING_DATA_ABNORMALITY and MAINTENANCE are fixed at 16 and 32,
        ''' single bits above the low values, so they keep their values if members are added after
        ''' POWER_FAILURE.
        ''' </summary>
        NORMAL = 0
        POWER_OFF
        EMERGENCY
        POWER_FAILURE
        SETTING_DATA_ABNORMALITY = 16
        MAINTENANCE = 32
    End Enum

    '   VA操作ログ
    '   防災盤操作表示要因
    '　　全区域選択 （VA_SW）
    Enum enumLogDataContent1VaOperationVa
        NOT_FUNCTION = 0  '未使用
        ZONE_SELECTION       '区域閉塞
        EV_START             '遠隔EV起動
        AUDIO_START          '遠隔放送起動
        ''' <summary>
        ''' The explicit 5 leaves 4 with no member, and every later member counts on from it:
        ''' FAILURE_OUTPUT_RESET is 16 and EMERGENCY_SILENCE 17.
        ''' </summary>
        EVACUATE_EV_START = 5 'EV避難起動
        ALERT_EV_START        'EV警戒起動
        EMERGENCY_RESET       '非常用リセット
        EMERGENCY_CO          '遠隔非常用表示解除
        FAULT_OUTPUT_TERMINAL '異常出力端子リセット
        EVACUATE_EV_STOP     'EV避難停止
        ALERT_EV_STOP        'EV警戒停止
        POWER_ONOFF          '動作電源On/Off
        AMP_OUTPUT_CUT       '増幅器出力停止
        EXTERNAL_FAILURE_INPUT         '外部異常入力
        FAILURE_OUTPUT_RECEIPT         '異常出力受領
        FAILURE_OUTPUT_RESET           '異常出力リセット
        EMERGENCY_SILENCE ' 2010/12/01 非常用ブザーリセット追加 Ver1.18  
    End Enum
    Enum enumLogDataContent1VaOperationVaSw

        ''' <summary>
        ''' Counts from 0 to 15 with no gaps, so EMGRESET_OPERATE_INV is 15.
        ''' </summary>
        OUTPUT_SELECTION = 0
        ALL_CALL             '連動起動操作
        EMERGENCY_START      '非常起動操作
        EVACUATE_SW          '避難警報スイッチ操作
        ALERT_SW             '避難注意スイッチ操作
        RESET_SW             'リセットスイッチ操作
        EMERGENCY_MIC_TALK_SW '防災MIC通話操作
        MENU_SW              'メニューSW操作
        FAILURE_RECEIPT      '異常受領スイッチ操作
        FAILURE_RESET        '異常リセットスイッチ操作
        LAMPTEST
        POWER_SW
        EMGSTARTSW_OPERAET_INV
        EMGEV1START_OPERATE_INV
        EMGEV2START_OPERATE_INV
        EMGRESET_OPERATE_INV


    End Enum

    ' EventE
    Enum enumLogDataEquipmentEEvent
        ''' <summary>
        ''' No value is given, so E is 0, the same as the first member of the other equipment enums.
        ''' </summary>
        E
        CPU_OFF
        E_SW
    End Enum
    Enum enumLogDataEquipmentUpdateEvent
        SYSTEM = 0
    End Enum

    ' 運用モード切替イベント
    Enum enumLogDataEquipmentOperationModeEvent
        SYSTEM = 0
    End Enum
    ' VA-操作表示情報
    Enum enumLogDataEquipmentVaOperation
        VA = 0
        CPU_OFF
        VA_SW
        MODBUS
    End Enum

    ' 監視異常情報
    Enum enumLogDataEquipmentSurvFailure
        VA = 0
        E
        RM200M
        RM300MF
        ''' <summary>
        ''' SUB_AMP is pinned at 5, leaving 4 unassigned after RM300MF (3). STANDBY_AMP is then 6.
        ''' </summary>
        SUB_AMP = 5             ' Ver1.13
        STANDBY_AMP = 6         ' Ver1.13
    End Enum

    ' RM/MF操作ログ
    ' RM/MF操作表示情報
    Enum enumLogDataEquipmentRmOperation
        RM200M = 0
        RM300MF
    End Enum

    ' RM200M開始アドレス
    Enum enumLogDataRmStartAddress
        ''' <summary>
        ''' Both values are explicit, 8 and 12, four apart; neither is a zero-based index.
        ''' </summary>
        RM200M = 8
        RM300MF = 12
    End Enum
    Enum enumLogDataFactorSurvFailureStandbyAmp        ' Ver1.13 
        STANDBY_AMP = 0
        CHANGEOVER
    End Enum
    Enum enumLogDataFactorSurvFailureSubAmp        ' Ver1.13 
        SUB_AMP = 0
        CHANGEOVER
    End Enum
    ' 監視異常情報(E)
    Enum enumLogDataFactorSurvFailureE
        ''' <summary>
        ''' Shares INTERNAL_FAILURE, INTERNAL_AMP and POWER at 0 to 2 with the VA list below, but
        ''' later items differ: CI is 3 here and 5 there, and DS is 4 here and 7 there.
        ''' </summary>
        INTERNAL_FAILURE = 0
        INTERNAL_AMP
        POWER
        CI
        DS
        SP_OUTPUT
        VA_E
        FILE_ABNORMALITY
    End Enum

    ' 監視異常情報(VA)
    Enum enumLogDataFactorSurvFailureVa
        INTERNAL_FAILURE = 0
        INTERNAL_AMP
        POWER
        EMERGENCY_START_SW
        EMERGENCY_MIC
        CI
        FILE_ABNORMALITY
        DS
        SP_OUTPUT
    End Enum
    ' 監視異常(RM/MF)
    Enum enumLogDataFactorSurvFailureRm
        ''' <summary>
        ''' Starts at 1, so 0 has no member and POWER ends at 4.
        ''' </summary>
        MIC = 1
        EMERGENCY_START_SW
        RM_VA
        POWER
    End Enum
    ' RM/MF操作ログ
    ' RM/MF操作表示要因
    Enum enumLogDataFactorRmOperation
        KEY_0 = 0
        KEY_1
    End Enum
    Enum enumLogDataKind
        ''' <summary>
        ''' Kinds run 1 to 6, then ERR_INFO jumps to &amp;H20, which is 32.
        ''' </summary>
        RM_OPARATION = 1
        VA_OPERATION
        E_EVENT
        OPERATION_MODE_EVENT
        UPDATE_EVENT
        SURVEILLANCE_FAILURE
        ERR_INFO = &H20
    End Enum
    Enum enumLogDispSelectIdx
        ALL_LOG = 0    '全てのログ表示
        ERROR_LOG      'エラーログ表示
        FILE_READ      'ファイル再表示
        NONE           'データなし・無効（初期値）
    End Enum
    Enum enumLoggerLevel
        ''' <summary>
        ''' No explicit values: DEBUG is 0 and FATAL is 4.
        ''' </summary>
        DEBUG
        INFO
        WARN
        ERR
        FATAL
    End Enum
    ' サーベイランス間隔種別
    Enum enumSurvInterval
        TIME_100S = 0
        TIME_4H
        TIME_24H
    End Enum

    Enum enumRmKind
        ''' <summary>
        ''' NONE is 0, RM300MF_1 to _4 take 1 to 4 and RM300MF_END 5. RM200M_1 to _4 take 6 to 9 and
        ''' RM200M_END 10, so each RM200M entry equals its RM300MF counterpart plus 5.
        ''' </summary>
        NONE = 0
        RM300MF_1
        RM300MF_2
        RM300MF_3
        RM300MF_4
        RM300MF_END
        RM200M_1
        RM200M_2
        RM200M_3
        RM200M_4
        RM200M_END
    End Enum

    ' 種別
    Enum enumVAVE
        ''' <summary>
        ''' VA is 0, VE1 to VE9 equal their suffix digits, and MAX is 10.
        ''' </summary>
        VA = 0
        VE1
        VE2
        VE3
        VE4
        VE5
        VE6
        VE7
        VE8
        VE9
        MAX
    End Enum

    ' サーベイランス間隔種別
    Enum enumSurvTimeItem
        BATTERY = 0
        SP1
    End Enum

    Enum enumStartChime
        NONE = 0
        TONE_1
        TONE_2
        TONE_4
        GONG
        MAX
    End Enum

    ' Rm/Mfボタン操作
    Enum enumRMMF
        MF = 0
        RM
    End Enum

    ' MFSWの種別
    Enum enumMfSw
        Emergency = 0
        Evacuate
        Alert
        Reset
    End Enum
    Enum enumSetDataText
        OK = 0
        ERR
        KEY_DUPLICATE
        NO_KEY
        NO_INT
        VAL_NULL
        VAL_NONE
        ''' <summary>
        ''' HEADER_NAME_ERR is fixed at 11, leaving 7 to 10 unused. FAULT follows at 12, and the
        ''' four ERR_ members after it take 13 to 16.
        ''' </summary>
        HEADER_NAME_ERR = 11
        FAULT
        ' ReadSetDataFileText names these four in Case labels only; no reader returns them.
        ERR_NO_FILE
        ERR_UNMATCH_CLASS
        ERR_NEC_FAST
        ERR_OUT_AV
    End Enum

    '（復帰時用）前回にオープン処理をしたことがあるかどうか
    Enum enumSetDataPrev
        UNDISPLAY = 0
        DISPLAYED
    End Enum

    ' 更新の種別
    Enum enumSetDataUpdate
        NO = 0
        YES
    End Enum
    Enum enumRmPenWidth
        ''' <summary>
        ''' THIN and BOLD carry the numbers 1 and 4 directly rather than a zero-based index.
        ''' </summary>
        THIN = 1
        BOLD = 4
    End Enum
    Enum enumSurvDispType
        ONOFF = 0
        RM300MF
        RM200M
        VA_E_LINE
        VA_E_NOLINE
        E_NOLINE
        TIME
    End Enum

    Enum enumSurvButtonAll
        ALL_SELECT = 0
        ALL_RESET
    End Enum

    Enum enumSetDataPrintNamingIO
        AI = 0
        AO
        CI
        CO
        MAX
    End Enum

    Enum enumRmType
        RM300MF = 0
        RM200M
    End Enum

    Enum enumRmBoxOnOff
        OFF_UP = 0
        ON_DOWN
    End Enum

    Enum enumSWRESET
        EMERGENCY_RESET = 0
        NONE
        MAX
    End Enum

    Enum enumSWEVACUATE
        EVACUATE_EV = 0
        NONE
        MAX
    End Enum

    Enum enumSWALERT
        ALERT_EV = 0
        LAMP_TEST
        MAX
    End Enum

    Enum enumSWEMERGENCY
        ''' <summary>
        ''' The four actions take 0 to 3 and MAX is 4.
        ''' </summary>
        ACK = 0
        START
        EMERGENCY_START_AND_EV_ALERT
        EMERGENCY_START_AND_EV_EVACUATE
        MAX
    End Enum

    '並び
    Enum enumPriorityEmgDispSeq  ' Ver1.13 FM RM-300(2)をRM-200と入れ替え
        ''' <summary>
        ''' Values follow declaration order, not the digits in the names: RM300MF3 is 1, FM 2 and
        ''' RM300MF2 3, so reordering these lines changes every later value, up to MAX at 7.
        ''' </summary>
        RM300MF1 = 0
        RM300MF3   ' Ver1.12
        FM   ' Ver1.12
        RM300MF2   ' Ver1.12    
        RM300MF4
        EV1
        EV2
        MAX
    End Enum

    Enum enumPaperLandscape
        TATE = 0
        YOKO
    End Enum

    Enum enumSTRALIGN
        RIGHT = 0
        LEFT
        CENTER
    End Enum
    Enum enumPRIORITYCONTROL
        FIFO
        LIFO
    End Enum

    ' システムの種別
    Enum enumSystemType
        ONE_NOT_STANDBY_AMP = 0
        ONE_STANDBY_AMP
        TWO_BGM_PAGE
    End Enum

    Enum enumPriorityDisp
        NONE
        BYPASS
        USED
    End Enum


    Enum enumPriorityGenVaSoundSource
        ''' <summary>
        ''' Twenty-five sources, 0 to 24: INPUT 0 to 3, EV 4 to 9, RM 10 to 13, BGM 14 and 15, and
        ''' LOCALINPUT 16 to 24. MAX is 25.
        ''' </summary>
        INPUT1
        INPUT2
        INPUT3
        INPUT4
        EV1
        EV2
        EV3
        EV4
        EV5
        EV6
        RM1
        RM2
        RM3
        RM4
        BGM1
        BGM2
        LOCALINPUT1
        LOCALINPUT2
        LOCALINPUT3
        LOCALINPUT4
        LOCALINPUT5
        LOCALINPUT6
        LOCALINPUT7
        LOCALINPUT8
        LOCALINPUT9
        MAX
    End Enum


#End Region

End Module
