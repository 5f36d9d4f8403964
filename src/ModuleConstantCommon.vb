''' <summary>
''' Constants read by ModuleCommon.RmBoxAndDataProcess.vb (RM box, priority names, set data copy).
''' Where a quantity already has a name in ModuleCommon, the constant is defined as that name.
''' </summary>
Public Module ModuleConstantCommon

    Public Const VA_MF_NUM_MAX As Integer = VA_MF_MAX

    ' Configuration.VaRmKind codes in the order GetAiRmInfo packs them, which is the order of the
    ' names in Naming.VaAIRm. By their use in GetEmgPriName (AI-RM1 to 4) and GetGenAiRmName, the
    ' first four are the emergency RMs (RM-300MF 1 to 4) and the last four the general RMs
    ' (RM-200M 1 to 4); the model names are those of another product.
    Public Const VA_RM_KIND_RM100MRDMDS As Integer = enumRmKind.RM300MF_1
    Public Const VA_RM_KIND_RM100ED As Integer = enumRmKind.RM300MF_2
    Public Const VA_RM_KIND_RM100FS As Integer = enumRmKind.RM300MF_3
    Public Const VA_RM_KIND_RM100BS As Integer = enumRmKind.RM300MF_4
    Public Const VA_RM_KIND_RM300MF As Integer = enumRmKind.RM200M_1
    Public Const VA_RM_KIND_RM200MF_RM2208DU As Integer = enumRmKind.RM200M_2
    Public Const VA_RM_KIND_RM501RTR As Integer = enumRmKind.RM200M_3
    Public Const VA_RM_KIND_RM500SIO As Integer = enumRmKind.RM200M_4

    ' Columns of TB_GenPriorityDispInfo, in the order of GetGenPriorityInfo's arguments
    Public Const PRIORITY_INFO_IDX_INT_ATT As Integer = 0
    Public Const PRIORITY_INFO_IDX_EXT_ATT As Integer = 1
    Public Const PRIORITY_INFO_IDX_MST_VOL As Integer = 2

    ' General inputs that are BGM inputs on another model. General(0-7) has none here, so the
    ' values lie past the last input.
    Public Const GEN_BGM1_INDEX As Integer = GEN_INPUT_MAX
    Public Const GEN_BGM2_INDEX As Integer = GEN_INPUT_MAX + 1
    Public Const GEN_BGM1_REMOTE_INDEX As Integer = GEN_INPUT_MAX + 2
    Public Const GEN_BGM2_REMOTE_INDEX As Integer = GEN_INPUT_MAX + 3

    ' SurvTime entry with a start hour (the battery check)
    Public Const SURV_12V_RESET As Integer = enumSurvTimeItem.BATTERY

    ' Entry counts of ClassNamingData
    Public Const NAME_TERMINAL_IDX_MAX_01 As Integer = SOUNDSOURCE_GEN_INPUT_MAX ' VaAIInput
    Public Const AI_BGM_IDX_MAX As Integer = BGM_MAX                            ' VaAIBgm
    Public Const AI_IDX_MAX As Integer = VA_RM_MF_MAX                           ' VaAIRm
    Public Const NAME_CONTACT_OUTPUT_IDX_MAX As Integer = LINE_NUM              ' VaAOName
    Public Const NAME_CONTACT_INPUT_IDX_MAX As Integer = GEN_INPUT_MAX          ' VaCIGenName, VaCOGenName
    Public Const EMG_BGM_IDX_NUM_MAX_1 As Integer = EMG_INPUT_MAX               ' VaCIEmgName
    Public Const EMG_SG_IDX_NUM_MAX_1 As Integer = EMG_OUTPUT_MAX               ' VaCOEmgName

End Module
