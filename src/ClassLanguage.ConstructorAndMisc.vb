Partial Public Class ClassLanguage

    ''' <summary>
    ''' The table holds the texts of one language file keyed by property name. Without a table
    ''' (Nothing or no argument) every property returns its English default.
    ''' </summary>
    Public Sub New(Optional ByVal hashMsg As Hashtable = Nothing)
        m_HashMsg = hashMsg
    End Sub

    'パリティエラー (ModuleCommon.LogConvert.vb log contents 1-2-0-17 / 1-3-0-17)
    Private m_LogDataContents1_2_0_17 As String = "Parity error"
    Private m_LogDataContents1_3_0_17 As String = "Parity error"

#Region " Form Name "

    Public ReadOnly Property FormRMBOX() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FormRMBOX"))
                If str IsNot Nothing Then
                    m_FormRMBOX = str
                End If
            End If
            Return m_FormRMBOX
        End Get
    End Property

#End Region

#Region " Data "

    Public ReadOnly Property LogDataContents1_1_0_11() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_1_0_11"))
                If str IsNot Nothing Then
                    m_LogDataContents1_1_0_11 = str
                End If
            End If
            Return m_LogDataContents1_1_0_11
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_1_0_19() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_1_0_19"))
                If str IsNot Nothing Then
                    m_LogDataContents1_1_0_19 = str
                End If
            End If
            Return m_LogDataContents1_1_0_19
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_1_0_20() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_1_0_20"))
                If str IsNot Nothing Then
                    m_LogDataContents1_1_0_20 = str
                End If
            End If
            Return m_LogDataContents1_1_0_20
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_1_0_21() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_1_0_21"))
                If str IsNot Nothing Then
                    m_LogDataContents1_1_0_21 = str
                End If
            End If
            Return m_LogDataContents1_1_0_21
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_1_0_22() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_1_0_22"))
                If str IsNot Nothing Then
                    m_LogDataContents1_1_0_22 = str
                End If
            End If
            Return m_LogDataContents1_1_0_22
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_0_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_0_0"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_0_0 = str
                End If
            End If
            Return m_LogDataContents1_2_0_0
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_0_12() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_0_12"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_0_12 = str
                End If
            End If
            Return m_LogDataContents1_2_0_12
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_0_13() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_0_13"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_0_13 = str
                End If
            End If
            Return m_LogDataContents1_2_0_13
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_0_14() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_0_14"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_0_14 = str
                End If
            End If
            Return m_LogDataContents1_2_0_14
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_0_15() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_0_15"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_0_15 = str
                End If
            End If
            Return m_LogDataContents1_2_0_15
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_0_16() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_0_16"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_0_16 = str
                End If
            End If
            Return m_LogDataContents1_2_0_16
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_0_17() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_0_17"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_0_17 = str
                End If
            End If
            Return m_LogDataContents1_2_0_17
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_2_12() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_2_12"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_2_12 = str
                End If
            End If
            Return m_LogDataContents1_2_2_12
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_2_13() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_2_13"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_2_13 = str
                End If
            End If
            Return m_LogDataContents1_2_2_13
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_2_14() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_2_14"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_2_14 = str
                End If
            End If
            Return m_LogDataContents1_2_2_14
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_2_2_15() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_2_2_15"))
                If str IsNot Nothing Then
                    m_LogDataContents1_2_2_15 = str
                End If
            End If
            Return m_LogDataContents1_2_2_15
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_3_0_0() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_3_0_0"))
                If str IsNot Nothing Then
                    m_LogDataContents1_3_0_0 = str
                End If
            End If
            Return m_LogDataContents1_3_0_0
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_3_0_4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_3_0_4"))
                If str IsNot Nothing Then
                    m_LogDataContents1_3_0_4 = str
                End If
            End If
            Return m_LogDataContents1_3_0_4
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_3_0_12() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_3_0_12"))
                If str IsNot Nothing Then
                    m_LogDataContents1_3_0_12 = str
                End If
            End If
            Return m_LogDataContents1_3_0_12
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_3_0_13() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_3_0_13"))
                If str IsNot Nothing Then
                    m_LogDataContents1_3_0_13 = str
                End If
            End If
            Return m_LogDataContents1_3_0_13
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_3_0_14() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_3_0_14"))
                If str IsNot Nothing Then
                    m_LogDataContents1_3_0_14 = str
                End If
            End If
            Return m_LogDataContents1_3_0_14
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_3_0_15() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_3_0_15"))
                If str IsNot Nothing Then
                    m_LogDataContents1_3_0_15 = str
                End If
            End If
            Return m_LogDataContents1_3_0_15
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_3_0_16() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_3_0_16"))
                If str IsNot Nothing Then
                    m_LogDataContents1_3_0_16 = str
                End If
            End If
            Return m_LogDataContents1_3_0_16
        End Get
    End Property

    Public ReadOnly Property LogDataContents1_3_0_17() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents1_3_0_17"))
                If str IsNot Nothing Then
                    m_LogDataContents1_3_0_17 = str
                End If
            End If
            Return m_LogDataContents1_3_0_17
        End Get
    End Property

    Public ReadOnly Property LogDataCut() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataCut"))
                If str IsNot Nothing Then
                    m_LogDataCut = str
                End If
            End If
            Return m_LogDataCut
        End Get
    End Property

#End Region

#Region " Csv File "

    Public ReadOnly Property FileCsvOutSetDataNumberOfRM320() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FileCsvOutSetDataNumberOfRM320"))
                If str IsNot Nothing Then
                    m_FileCsvOutSetDataNumberOfRM320 = str
                End If
            End If
            Return m_FileCsvOutSetDataNumberOfRM320
        End Get
    End Property

    Public ReadOnly Property FileCsvOutSetDataSurvOn() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FileCsvOutSetDataSurvOn"))
                If str IsNot Nothing Then
                    m_FileCsvOutSetDataSurvOn = str
                End If
            End If
            Return m_FileCsvOutSetDataSurvOn
        End Get
    End Property

    Public ReadOnly Property FileCsvOutSetDataSurvOff() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("FileCsvOutSetDataSurvOff"))
                If str IsNot Nothing Then
                    m_FileCsvOutSetDataSurvOff = str
                End If
            End If
            Return m_FileCsvOutSetDataSurvOff
        End Get
    End Property

#End Region

#Region " Printing "

    Public ReadOnly Property PrintLabelPower() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintLabelPower"))
                If str IsNot Nothing Then
                    m_PrintLabelPower = str
                End If
            End If
            Return m_PrintLabelPower
        End Get
    End Property

    Public ReadOnly Property PrintLabelFault() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintLabelFault"))
                If str IsNot Nothing Then
                    m_PrintLabelFault = str
                End If
            End If
            Return m_PrintLabelFault
        End Get
    End Property

    Public ReadOnly Property PrintLabelCpuOff() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintLabelCpuOff"))
                If str IsNot Nothing Then
                    m_PrintLabelCpuOff = str
                End If
            End If
            Return m_PrintLabelCpuOff
        End Get
    End Property

    Public ReadOnly Property PrintLabelTalk() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintLabelTalk"))
                If str IsNot Nothing Then
                    m_PrintLabelTalk = str
                End If
            End If
            Return m_PrintLabelTalk
        End Get
    End Property

#End Region

#Region " ClassSystem "

    Public ReadOnly Property LabelLocalInput() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LabelLocalInput"))
                If str IsNot Nothing Then
                    m_LabelLocalInput = str
                End If
            End If
            Return m_LabelLocalInput
        End Get
    End Property

    Public ReadOnly Property SurvLabelTimeSettingTitle() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvLabelTimeSettingTitle"))
                If str IsNot Nothing Then
                    m_SurvLabelTimeSettingTitle = str
                End If
            End If
            Return m_SurvLabelTimeSettingTitle
        End Get
    End Property

    Public ReadOnly Property SurvLabelTimeItem() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvLabelTimeItem"))
                If str IsNot Nothing Then
                    m_SurvLabelTimeItem = str
                End If
            End If
            Return m_SurvLabelTimeItem
        End Get
    End Property

    Public ReadOnly Property SurvTimeItemName1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvTimeItemName1"))
                If str IsNot Nothing Then
                    m_SurvTimeItemName1 = str
                End If
            End If
            Return m_SurvTimeItemName1
        End Get
    End Property

    Public ReadOnly Property SurvTimeItemName2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvTimeItemName2"))
                If str IsNot Nothing Then
                    m_SurvTimeItemName2 = str
                End If
            End If
            Return m_SurvTimeItemName2
        End Get
    End Property

    Public ReadOnly Property SurvLabelGrpSettingTitle() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvLabelGrpSettingTitle"))
                If str IsNot Nothing Then
                    m_SurvLabelGrpSettingTitle = str
                End If
            End If
            Return m_SurvLabelGrpSettingTitle
        End Get
    End Property

    Public ReadOnly Property SurvLabelGrpTitle() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvLabelGrpTitle"))
                If str IsNot Nothing Then
                    m_SurvLabelGrpTitle = str
                End If
            End If
            Return m_SurvLabelGrpTitle
        End Get
    End Property

    Public ReadOnly Property SurvLabelNameTitle() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvLabelNameTitle"))
                If str IsNot Nothing Then
                    m_SurvLabelNameTitle = str
                End If
            End If
            Return m_SurvLabelNameTitle
        End Get
    End Property

    Public ReadOnly Property SurvLabelStatusOutputTitle() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvLabelStatusOutputTitle"))
                If str IsNot Nothing Then
                    m_SurvLabelStatusOutputTitle = str
                End If
            End If
            Return m_SurvLabelStatusOutputTitle
        End Get
    End Property

#End Region

#Region " ClassSurv "

    Public ReadOnly Property SurvGrpNameDefault() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvGrpNameDefault"))
                If str IsNot Nothing Then
                    m_SurvGrpNameDefault = str
                End If
            End If
            Return m_SurvGrpNameDefault
        End Get
    End Property

    Public ReadOnly Property SurvStatusOutputItemNone() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvStatusOutputItemNone"))
                If str IsNot Nothing Then
                    m_SurvStatusOutputItemNone = str
                End If
            End If
            Return m_SurvStatusOutputItemNone
        End Get
    End Property

    Public ReadOnly Property SurvStatusOutputItemAll() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("SurvStatusOutputItemAll"))
                If str IsNot Nothing Then
                    m_SurvStatusOutputItemAll = str
                End If
            End If
            Return m_SurvStatusOutputItemAll
        End Get
    End Property

#End Region

#Region " ClassCtrlInput "

    Public ReadOnly Property CtrlInputItemGen12() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemGen12"))
                If str IsNot Nothing Then
                    m_CtrlInputItemGen12 = str
                End If
            End If
            Return m_CtrlInputItemGen12
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemGen14() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemGen14"))
                If str IsNot Nothing Then
                    m_CtrlInputItemGen14 = str
                End If
            End If
            Return m_CtrlInputItemGen14
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemGen15() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemGen15"))
                If str IsNot Nothing Then
                    m_CtrlInputItemGen15 = str
                End If
            End If
            Return m_CtrlInputItemGen15
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemRMEmg4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemRMEmg4"))
                If str IsNot Nothing Then
                    m_CtrlInputItemRMEmg4 = str
                End If
            End If
            Return m_CtrlInputItemRMEmg4
        End Get
    End Property

    Public ReadOnly Property CtrlOutputItemEmgAll() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlOutputItemEmgAll"))
                If str IsNot Nothing Then
                    m_CtrlOutputItemEmgAll = str
                End If
            End If
            Return m_CtrlOutputItemEmgAll
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemLocalInput1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemLocalInput1"))
                If str IsNot Nothing Then
                    m_CtrlInputItemLocalInput1 = str
                End If
            End If
            Return m_CtrlInputItemLocalInput1
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemLocalInput2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemLocalInput2"))
                If str IsNot Nothing Then
                    m_CtrlInputItemLocalInput2 = str
                End If
            End If
            Return m_CtrlInputItemLocalInput2
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemLocalInput3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemLocalInput3"))
                If str IsNot Nothing Then
                    m_CtrlInputItemLocalInput3 = str
                End If
            End If
            Return m_CtrlInputItemLocalInput3
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemLocalInput4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemLocalInput4"))
                If str IsNot Nothing Then
                    m_CtrlInputItemLocalInput4 = str
                End If
            End If
            Return m_CtrlInputItemLocalInput4
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemLocalInput5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemLocalInput5"))
                If str IsNot Nothing Then
                    m_CtrlInputItemLocalInput5 = str
                End If
            End If
            Return m_CtrlInputItemLocalInput5
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemLocalInput6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemLocalInput6"))
                If str IsNot Nothing Then
                    m_CtrlInputItemLocalInput6 = str
                End If
            End If
            Return m_CtrlInputItemLocalInput6
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemLocalInput7() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemLocalInput7"))
                If str IsNot Nothing Then
                    m_CtrlInputItemLocalInput7 = str
                End If
            End If
            Return m_CtrlInputItemLocalInput7
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemLocalInput8() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemLocalInput8"))
                If str IsNot Nothing Then
                    m_CtrlInputItemLocalInput8 = str
                End If
            End If
            Return m_CtrlInputItemLocalInput8
        End Get
    End Property

    Public ReadOnly Property LocalInput() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LocalInput"))
                If str IsNot Nothing Then
                    m_LocalInput = str
                End If
            End If
            Return m_LocalInput
        End Get
    End Property

    Public ReadOnly Property LocalInputNotUsed() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LocalInputNotUsed"))
                If str IsNot Nothing Then
                    m_LocalInputNotUsed = str
                End If
            End If
            Return m_LocalInputNotUsed
        End Get
    End Property

    Public ReadOnly Property LocalInputUsed() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LocalInputUsed"))
                If str IsNot Nothing Then
                    m_LocalInputUsed = str
                End If
            End If
            Return m_LocalInputUsed
        End Get
    End Property

    Public ReadOnly Property CtrlInputItemCont1ExternalFailure() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("CtrlInputItemCont1ExternalFailure"))
                If str IsNot Nothing Then
                    m_CtrlInputItemCont1ExternalFailure = str
                End If
            End If
            Return m_CtrlInputItemCont1ExternalFailure
        End Get
    End Property

#End Region

#Region " Printing "

    Public ReadOnly Property PrintSurvGrpTitle() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("PrintSurvGrpTitle"))
                If str IsNot Nothing Then
                    m_PrintSurvGrpTitle = str
                End If
            End If
            Return m_PrintSurvGrpTitle
        End Get
    End Property

#End Region

#Region " General AREA "

    Public ReadOnly Property LogDataContents2_3_0_4_1() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents2_3_0_4_1"))
                If str IsNot Nothing Then
                    m_LogDataContents2_3_0_4_1 = str
                End If
            End If
            Return m_LogDataContents2_3_0_4_1
        End Get
    End Property

    Public ReadOnly Property LogDataContents2_3_0_4_2() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents2_3_0_4_2"))
                If str IsNot Nothing Then
                    m_LogDataContents2_3_0_4_2 = str
                End If
            End If
            Return m_LogDataContents2_3_0_4_2
        End Get
    End Property

    Public ReadOnly Property LogDataContents2_3_0_4_3() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents2_3_0_4_3"))
                If str IsNot Nothing Then
                    m_LogDataContents2_3_0_4_3 = str
                End If
            End If
            Return m_LogDataContents2_3_0_4_3
        End Get
    End Property

    Public ReadOnly Property LogDataContents2_3_0_4_4() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents2_3_0_4_4"))
                If str IsNot Nothing Then
                    m_LogDataContents2_3_0_4_4 = str
                End If
            End If
            Return m_LogDataContents2_3_0_4_4
        End Get
    End Property

    Public ReadOnly Property LogDataContents2_3_0_4_5() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents2_3_0_4_5"))
                If str IsNot Nothing Then
                    m_LogDataContents2_3_0_4_5 = str
                End If
            End If
            Return m_LogDataContents2_3_0_4_5
        End Get
    End Property

    Public ReadOnly Property LogDataContents2_3_0_4_6() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents2_3_0_4_6"))
                If str IsNot Nothing Then
                    m_LogDataContents2_3_0_4_6 = str
                End If
            End If
            Return m_LogDataContents2_3_0_4_6
        End Get
    End Property

    Public ReadOnly Property LogDataContents2_3_0_4_7() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents2_3_0_4_7"))
                If str IsNot Nothing Then
                    m_LogDataContents2_3_0_4_7 = str
                End If
            End If
            Return m_LogDataContents2_3_0_4_7
        End Get
    End Property

    Public ReadOnly Property LogDataContents2_3_0_4_8() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("LogDataContents2_3_0_4_8"))
                If str IsNot Nothing Then
                    m_LogDataContents2_3_0_4_8 = str
                End If
            End If
            Return m_LogDataContents2_3_0_4_8
        End Get
    End Property

#End Region

#Region " EV Transfer "

    Public ReadOnly Property EvTransWarningMessage() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("EvTransWarningMessage"))
                If str IsNot Nothing Then
                    m_EvTransWarningMessage = str
                End If
            End If
            Return m_EvTransWarningMessage
        End Get
    End Property

    Public ReadOnly Property EvTransWarningShowSetting() As String
        Get
            If m_HashMsg IsNot Nothing Then
                Dim str As String = CStr(m_HashMsg.Item("EvTransWarningShowSetting"))
                If str IsNot Nothing Then
                    m_EvTransWarningShowSetting = str
                End If
            End If
            Return m_EvTransWarningShowSetting
        End Get
    End Property

#End Region

#Region " Font "

    Public ReadOnly Property Font9() As Font
        Get
            If m_HashMsg IsNot Nothing Then
                Dim fnt As Font = TryCast(m_HashMsg.Item("Font9"), Font)
                If fnt IsNot Nothing Then
                    m_Font9 = fnt
                End If
            End If
            Return m_Font9
        End Get
    End Property

    Public ReadOnly Property Font9Bold() As Font
        Get
            If m_HashMsg IsNot Nothing Then
                Dim fnt As Font = TryCast(m_HashMsg.Item("Font9Bold"), Font)
                If fnt IsNot Nothing Then
                    m_Font9Bold = fnt
                End If
            End If
            Return m_Font9Bold
        End Get
    End Property

    Public ReadOnly Property Font10() As Font
        Get
            If m_HashMsg IsNot Nothing Then
                Dim fnt As Font = TryCast(m_HashMsg.Item("Font10"), Font)
                If fnt IsNot Nothing Then
                    m_Font10 = fnt
                End If
            End If
            Return m_Font10
        End Get
    End Property

    Public ReadOnly Property Font10Bold() As Font
        Get
            If m_HashMsg IsNot Nothing Then
                Dim fnt As Font = TryCast(m_HashMsg.Item("Font10Bold"), Font)
                If fnt IsNot Nothing Then
                    m_Font10Bold = fnt
                End If
            End If
            Return m_Font10Bold
        End Get
    End Property

    Public ReadOnly Property Font11Bold() As Font
        Get
            If m_HashMsg IsNot Nothing Then
                Dim fnt As Font = TryCast(m_HashMsg.Item("Font11Bold"), Font)
                If fnt IsNot Nothing Then
                    m_Font11Bold = fnt
                End If
            End If
            Return m_Font11Bold
        End Get
    End Property

    Public ReadOnly Property Font12Bold() As Font
        Get
            If m_HashMsg IsNot Nothing Then
                Dim fnt As Font = TryCast(m_HashMsg.Item("Font12Bold"), Font)
                If fnt IsNot Nothing Then
                    m_Font12Bold = fnt
                End If
            End If
            Return m_Font12Bold
        End Get
    End Property

#End Region

End Class
