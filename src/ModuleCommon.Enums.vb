Partial Public Module ModuleCommon

#Region "Enumerations"
    '================================================================================
    '  Enumerations read by the screens for Configuration fields.
    '  Where a field already has an enum in ModuleCommon.GeneralEnums.vb, the names here are defined
    '  as its members, so every screen, the set data reader and the CSV output read the
    '  same codes.
    '================================================================================

    ''' <summary>
    ''' Configuration.CmnEOL. The order of ComboBoxEOL / TB_EOLItem, 0 = not used.
    ''' </summary>
    Enum enumEOL
        NOT_USED = 0
        EachOutput      ' one end-of-line input per audio output (the event item has an output choice)
        EachDevice      ' one end-of-line input per unit
        System          ' one end-of-line input in the whole system
    End Enum

    ''' <summary>
    ''' Configuration.CmnExternalAtt. The order of ComboBoxAtt / TB_ATTItem, 0 = not used.
    ''' </summary>
    Enum enumExternalATT
        NOT_USED = 0
        EACH_OUTPUT     ' ATT on every output line
        EACH_DEVICE     ' ATT per output line as set in SetData.Att (VA) and Att.E (VE)
    End Enum

    ' 0/1 flags in the set data text (surveillance ON/OFF)
    Enum enumONOFF
        OFF_0 = 0
        ON_1 = 1
    End Enum

    ''' <summary>
    ''' Ve(n).RmKind as the VM-3000E screen names it: the enumRmKind codes.
    ''' </summary>
    Enum enumDeviceKind
        NONE = enumRmKind.NONE
        RM300MF1 = enumRmKind.RM300MF_1
        RM300MF2 = enumRmKind.RM300MF_2
        RM300MF3 = enumRmKind.RM300MF_3
        RM300MF4 = enumRmKind.RM300MF_4
        RM200M1 = enumRmKind.RM200M_1
        RM200M2 = enumRmKind.RM200M_2
        RM200M3 = enumRmKind.RM200M_3
        RM200M4 = enumRmKind.RM200M_4
    End Enum

    ''' <summary>
    ''' Configuration.VaRmKind as the operation screen names it: the four MF kinds and the four
    ''' RM kinds of enumRmKind.
    ''' </summary>
    Enum enumRM
        VaVaMF_SP = enumRmKind.RM300MF_1
        VaVaMF_FD = enumRmKind.RM300MF_2
        FdMF = enumRmKind.RM300MF_3
        VaMF_MC = enumRmKind.RM300MF_4
        VaRMVa = enumRmKind.RM200M_1
        VaRMVe = enumRmKind.RM200M_2
        Rising = enumRmKind.RM200M_3
        Lancet = enumRmKind.RM200M_4
    End Enum

    ''' <summary>
    ''' rmType of ClassEventHandler.InvokeEventRmBox: the enumRmType values that FormRmBox also
    ''' puts into its drag data.
    ''' </summary>
    Enum enumRmBoxID
        ID_RM300MF = enumRmType.RM300MF
        ID_RM200M = enumRmType.RM200M
    End Enum

    ''' <summary>
    ''' Configuration.SystemType as the surveillance screen names it: the enumSystemType codes.
    ''' VM3000VA is the system with the standby amplifier (surveillance item STANDBY_AMP) and
    ''' VM3000VE the one with sub amplifiers (item EXT_AMP).
    ''' </summary>
    Enum e_SystemType
        VM2000 = enumSystemType.ONE_NOT_STANDBY_AMP
        VM3000VA = enumSystemType.ONE_STANDBY_AMP
        VM3000VE = enumSystemType.TWO_BGM_PAGE
    End Enum

    ''' <summary>
    ''' FormEv: Event is the main menu (Display.SelectMainMenu) on which FormRmBox is shown, and
    ''' RMBox the FormRmBox.OnDisp value while it is shown.
    ''' </summary>
    Enum DispType
        [Event] = enumMAINMENU.SYSTEM
        RMBox = 1
    End Enum

#End Region

End Module
