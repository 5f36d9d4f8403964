''' <summary>
''' Enumerations that UserControlVM3000VA.RmAndAttEvents.vb reads unqualified (Imports VM3000.LogParams).
''' Each member is defined as the ModuleCommon enum member that holds the same code.
''' </summary>
Public NotInheritable Class LogParams

    ''' <summary>
    ''' Configuration.VaRmKind codes (enumRmKind): the four MF kinds, then the four RM kinds.
    ''' SetRmName packs Naming.VaAIRm in this order, which is the order GetAiRmInfo reports the
    ''' kinds in, so the set data file and the CSV output find each unit's name.
    ''' </summary>
    Public Enum RmKind
        Mf = enumRmKind.RM300MF_1
        Rm300MC_Main = enumRmKind.RM300MF_2
        Rm300MC_Exp2 = enumRmKind.RM300MF_3
        Rm300MC_Exp1 = enumRmKind.RM300MF_4
        Rm200M = enumRmKind.RM200M_1
        Rm300mRAIU = enumRmKind.RM200M_2
        RM300MGW = enumRmKind.RM200M_3
        RM300mLR3 = enumRmKind.RM200M_4
    End Enum

    ''' <summary>
    ''' Pen width of DrawRmRect. Select_ is also the disp argument 1 (selecting colour) of
    ''' DrawRmLineSelRm and DrawRmLineCnctSelRm.
    ''' </summary>
    Public Enum DrawKind
        Select_ = enumRmPenWidth.THIN
        DragOver = enumRmPenWidth.BOLD
    End Enum

    ''' <summary>
    ''' Configuration.CmnExternalAtt (enumExternalATT). Setting is the per-line ATT of SetData.Att.
    ''' </summary>
    Public Enum ExternalAtt
        NoUsed = enumExternalATT.NOT_USED
        Used = enumExternalATT.EACH_OUTPUT
        Setting = enumExternalATT.EACH_DEVICE
    End Enum

End Class
