''' <summary>
''' Constants read by ModuleCommon.ErrorJumpAndHelpers.vb (surveillance check, error reset, RM/MF display index).
''' Where a code already has a name in ModuleCommon, the constant is defined as that name.
''' </summary>
Public Module ModuleConst

    Public Const ZERO As Integer = 0
    ' GetDispRmMfIdx: no configured RM/MF matches; -1 is "no selection" for the combo box
    ' that SetDisplayUnit sets from it
    Public Const ERROR_NOT_SELECT As Integer = -1

    ' rmmf of JumpToSelectDisplay / DispOperationRm (enumRMMF)
    Public Const ACTION_VAMF As Integer = enumRMMF.MF
    Public Const ACTION_INPUT As Integer = enumRMMF.RM
    ' Further actions of isSurvOnOff (which nothing calls); they only need to differ
    Public Const ACTION_COMMON As Integer = 2
    Public Const ACTION_VEMF As Integer = 3
    Public Const ACTION_VE As Integer = 4
    Public Const ACTION_CMN_VE As Integer = 5
    Public Const ACTION_CMN As Integer = 6

    ' ClassSurvData.OnOff(0-5, 0-9)
    Public Const MaxInputData As Integer = SURV_DGV_ROW_MAX
    Public Const MaxInputTd As Integer = SURV_DGV_COL_MAX
    ' SurvGroup(0)
    Public Const CN_CHARACTER_KIND_DEFAULT As Integer = 0
    Public Const SURV_ON As Integer = enumONOFF.ON_1
    ' Surveillance items and system types of another model: no enumSurvItem (0-11) and no
    ' Configuration.SystemType (enumSystemType 0-2) takes these values
    Public Const COL_SURVKIND_EMERFG As Integer = SURV_ITEM_MAX
    Public Const COL_SURVKIND_EMERBO As Integer = SURV_ITEM_MAX + 1
    Public Const SYS_TYPE_MF_RM200 As Integer = enumSystemType.TWO_BGM_PAGE + 1
    Public Const SYS_TYPE_MF_RM320 As Integer = enumSystemType.TWO_BGM_PAGE + 2

    ' Ve(n).RmKind / RmId slots
    Public Const MaxRMPerVE As Integer = VE_RM_IDX_MAX + 1

    ' ClassErrorDataInfo.SetDataKind: the screen (enumSETDATA) the error list jumps to
    Public Const ERR_IDX_GENERAL_VE As Integer = enumSETDATA.OPERATION_GN_TERMINAL
    Public Const ERR_IDX_EMERGENCY_VE As Integer = enumSETDATA.OPERATION_EM_TERMINAL
    Public Const ERR_IDX_OPE_SWITCH_RM200 As Integer = enumSETDATA.OPERATION_RM_SW
    Public Const ERR_IDX_OPE_SWITCH_VAMF_RM320 As Integer = enumSETDATA.OPERATION_MF_SW
    Public Const ERR_IDX_SURV_SWITCH_VAMF_RM320 As Integer = enumSETDATA.OPERATION_MF_SW
    ' Kinds no error of this program carries. They lie outside enumSETDATA, so they never
    ' stand for an error of the kinds above.
    Public Const ERR_IDX_GENERAL_ALL As Integer = 100
    Public Const ERR_IDX_EMERGENCY_ALL As Integer = 101
    Public Const ERR_IDX_OPE_SWITCH_RM110 As Integer = 102

    ' Configuration.VaRmKind / Ve(n).RmKind codes (enumRmKind). GetDispRmMfIdx takes the base
    ' kinds x10 for the RM list and the numbered kinds x11 to x14 for the MF list.
    Public Const KIND_RM110 As Integer = enumRmKind.RM200M_1
    Public Const KIND_RM210 As Integer = enumRmKind.RM200M_2
    Public Const KIND_RM320 As Integer = enumRmKind.RM200M_3
    Public Const KIND_RM330 As Integer = enumRmKind.RM200M_4
    Public Const KIND_RM111 As Integer = enumRmKind.RM300MF_1
    Public Const KIND_RM112 As Integer = enumRmKind.RM300MF_2
    Public Const KIND_RM113 As Integer = enumRmKind.RM300MF_3
    Public Const KIND_RM114 As Integer = enumRmKind.RM300MF_4
    ' Numbered kinds of other models: no slot holds these codes
    Public Const KIND_RM211 As Integer = 211
    Public Const KIND_RM212 As Integer = 212
    Public Const KIND_RM213 As Integer = 213
    Public Const KIND_RM214 As Integer = 214
    Public Const KIND_RM321 As Integer = 321
    Public Const KIND_RM322 As Integer = 322
    Public Const KIND_RM323 As Integer = 323
    Public Const KIND_RM324 As Integer = 324
    Public Const KIND_RM331 As Integer = 331
    Public Const KIND_RM332 As Integer = 332
    Public Const KIND_RM333 As Integer = 333
    Public Const KIND_RM334 As Integer = 334

End Module
