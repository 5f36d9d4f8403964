Partial Public Module ModuleCommon

#Region "Set data text: values and bounds"
    '================================================================================
    '  Names used by the set data text reader (ModuleCommon.SetDataReader.vb) and its writer.
    '  Each one is defined as the constant or enum member that already holds the same
    '  quantity, so the file, the screens and the CSV output cannot disagree.
    '================================================================================

    ' Logging level of the reader's warnings
    Public Const WarningLevel As Integer = enumLoggerLevel.WARN
    ' Result of GetHashIntValue / GetHashStrValue / ...Split on success
    Public Const RTC_NOERR As Integer = enumSetDataText.OK
    ' CheckInputName result for a name that is not accepted (0 = ok, 1 = blank)
    Public Const INPUTNAME_ERROR As Integer = 2

    Public Const VE_NUMBER_MAX As Integer = VE_MAX                  ' VM-3000E count 0-9
    Public Const SYSTEM_RM_MAX As Integer = VA_RM_MF_MAX            ' RM-300MF + RM-200M on the VA
    Public Const RM300_NUMBER_MAX As Integer = VA_MF_MAX            ' RM-300MF (VaMf)
    Public Const RM200_NUMBER_MAX As Integer = VA_RM_MAX            ' RM-200M (VaRm)
    Public Const RM210_NUMBER_MAX As Integer = VA_RM210_MAX         ' RM-210 per RM-200M
    Public Const RM320_NUMBER_MAX As Integer = VA_RM320_MAX         ' RM-320F per RM-300MF
    Public Const LOCAL_RM_NUMBER_MAX As Integer = VE_RM_IDX_MAX + 1 ' RM-200M per VM-3000E (Ve(n).RmKind(0-1))
    ' VaRmKind / VaRmId: VM_RM_SW_MAX lines of SWITCH_COUNT slots. SWITCH_COUNT is also the
    ' number of a unit's own switches (RM_LSW_MAX = MF_SW_MAX = 4).
    Public Const VM_RM_SW_MAX As Integer = VA_RM_LINE_NUM
    Public Const SWITCH_COUNT As Integer = VA_RM_LINE_MAX
    ' SYSTEM_RM_SW_MAX + 2 = the LINE_NUM per-line external ATT values of a unit
    Public Const SYSTEM_RM_SW_MAX As Integer = LINE_NUM - 2
    ' The set data keeps no remote VOL, so none is read or written.
    Public Const SYSTEM_RMTVOL_MAX As Integer = 0
    Public Const SYSTEM_ZONE_MAX As Integer = ZONE_GROUP_MAX        ' zones (SetData.Zone)
    Public Const SYSTEM_IF_MAX As Integer = SOUNDSOURCE_GEN_INPUT_MAX ' input rows of General.Priority (Naming(0-3))
    ' Output lines per unit (VA, each VE)
    Public Const SURVEILLANCE_GROUP_SIZE As Integer = LINE_NUM
    Public Const SURVEILLANCE_GROUP_MAX As Integer = LINE_NUM
    ' Counts of switch function codes (exclusive bounds): the TB_SwEmergency, TB_SwEvacuate /
    ' TB_SwAlert and TB_SwReset entries
    Public Const SNMP_EMGSW_NUM As Integer = enumSWEMERGENCY.MAX
    Public Const SNMP_SW_NUM As Integer = enumSWEVACUATE.MAX
    Public Const SNMP_RESETSW_NUM As Integer = enumSWRESET.MAX
    Public Const VAAI_NUM As Integer = SOUNDSOURCE_GEN_INPUT_MAX    ' Naming.VaAIInput
    Public Const VAAIBGM_NUM As Integer = BGM_MAX                   ' Naming.VaAIBgm
    Public Const VA_GENNAME_MAX As Integer = GEN_INPUT_MAX          ' general CIN per unit
    Public Const VA_EMGNAME_MAX As Integer = EMG_INPUT_MAX          ' emergency CIN per unit
    Public Const VE_GENNAME_MAX As Integer = GEN_INPUT_MAX
    Public Const VE_EMGNAME_MAX As Integer = EMG_INPUT_MAX
    Public Const VE_OUTPUT_NAME_MAX As Integer = GEN_OUTPUT_MAX     ' general COUT per unit
    Public Const ZONE_NAME_MAX As Integer = ZONE_GROUP_MAX          ' zone number 1-90 (0 = none)
    ' The &HFF entry of the event lists: zone "EV stop", group "external failure", emergency
    ' output "all"
    Public Const CEV_OUTPUTTERMINAL_LIST_MAX As Integer = ClassCtrlInputItems.RM_ExternalFailure
    Public Const SURVGRP_DISABLE As Integer = ClassCtrlInputItems.RM_ExternalFailure
    ' Field counts (name included) a CIN line needs before a field is read:
    ' general "name,source,output,zone", emergency "name,source,zone,output,mode,break"
    Public Const CIN_ITEM_PRIORITY As Integer = 3
    Public Const CIN_ITEM_ZONE As Integer = 4
    Public Const EMG_ITEM_ZONE As Integer = 3
    Public Const EMG_ITEM_OUT As Integer = 4

    ' "Max" members are the highest value the reader accepts.
    Enum ENUM_CONF_SYSTEMTYPE
        EnumConfSystemTypeExtAmpNone = enumSystemType.ONE_NOT_STANDBY_AMP
        EnumConfSystemTypeVmExtAmpVeOff = enumSystemType.ONE_STANDBY_AMP
        EnumConfSystemTypeVeExtAmpWithVmStandby = enumSystemType.TWO_BGM_PAGE
        EnumConfSystemTypeMax = enumSystemType.TWO_BGM_PAGE
    End Enum

    Enum ENUM_CONF_EXTATT
        EnumConfExtAttNone = enumExternalATT.NOT_USED
        EnumConfExtAttEach = enumExternalATT.EACH_DEVICE
        EnumConfExtAttMax = enumExternalATT.EACH_DEVICE
    End Enum

    Enum ENUM_ATT_OFF_ON
        EnumAttOff = enumONOFF.OFF_0
        EnumAttMax = enumONOFF.ON_1
    End Enum

    ' Network: the EOL input names an audio output; FreeSpeech: one EOL input in the system
    ' (the VM-3000E general inputs offer none)
    Enum ENUM_CONF_EOL
        EnumConfEolNone = enumEOL.NOT_USED
        EnumConfEolNetwork = enumEOL.EachOutput
        EnumConfEolFreeSpeech = enumEOL.System
        EnumConfEolMax = enumEOL.System
    End Enum

    ' Audio output 1 to LINE_NUM of the unit (0 = none)
    Enum ENUM_EOLNETWORK
        EnumEolNetwork_Max = LINE_NUM
    End Enum

    ' Remote VOL: None / Use. No value is kept (SYSTEM_RMTVOL_MAX = 0).
    Enum ENUM_CONF_REMOTEROL
        EnumConfRemoteRolNone = 0
        EnumConfRemoteRolUse = 1
        EnumConfRemoteRolMax = EnumConfRemoteRolUse
        EnumConfKakugeiMax = 0
    End Enum

    ' Ve(n).LocalInput: 0 off, 1 on
    Enum ENUM_CONF_LOCALINPUT
        EnumConfLocalInputVmBgm = 1
    End Enum

    ' Emergency.TalkChime: an enumStartChime value (TB_EmgTalkChime)
    Enum ENUM_VASW_EMGTALKCHIME
        EnumVaswEmgTalkchimeMax = enumStartChime.GONG
    End Enum
#End Region

End Module
