' Copies one settings data set, held as a Hashtable of key strings to raw text values, into the
' shared m_SetData structure in a single long pass. Sections run in a fixed order because later
' ones depend on earlier results. The unit counts bound the per-VE loops. The placement grid
' VaRmKind decides which units' switch keys are read. CmnEOL decides how EOL sound sources are
' accepted. Values come through the GetHash* helpers, and every rejected value is logged through
' Logging. Parsing then carries on, so one bad entry never stops the rest from loading.
Option Strict On

Imports log4net


Partial Public Module ModuleCommon


    ''' <summary>
    ''' Returns RTC_NOERR only when every read and check passed; otherwise it returns the last
    ''' failure recorded. That can be a GetHash* result code, 1 for a rejected value or an
    ''' unexpected exception, 4 after an unparsable integer field, or SURV_ITEM_IDX_MAX when the
    ''' header name does not match. m_SetData is updated in place as each value passes, so a failing
    ''' run still leaves every accepted value stored and every rejected one at its prior content.
    ''' </summary>
    Private Function SetMemoryFromSetDataFileText(ByVal hash As Hashtable) As Integer

        ' Starts as no-error and is overwritten by each failing step instead of returning early,
        ' so the caller sees the most recent problem while the rest of the data still loads.
        Dim ret As Integer = RTC_NOERR
        Dim item As ClassCtrlInputItems
        Dim val As Integer
        Dim n As Integer
        Dim line As Integer
        Dim pos As Integer
        Dim pos_a As Integer
        Dim i, j As Integer
        ' Shared integer buffer for every multi-value key; each section refills it through
        ' GetHashIntValueSplit or resizes it with ReDim before reading.
        Dim val_arra() As Integer = Nothing
        Dim ret_sub As Integer
        Dim val_max As Integer
        Dim key As String
        ' Row and column into the VaRmKind and VaRmId grids while placements are parsed; later
        ' they serve only as output arguments to GetVaRmKindPos.
        Dim vk_pos, rm_pos As Integer
        Dim rm_size As Integer
        Dim rm_pos_max As Integer
        ' Holds the validated RM300 count until the combined-count check, and is reused later as a
        ' zero-based VE index when names are routed to Naming.E.
        Dim out_num As Integer
        ' Holds the validated RM200 count; stays 0 when that key is unreadable or out of range,
        ' because Integer locals start at 0.
        Dim rm_num As Integer
        ' Number of units that own output groups: the VA unit plus each VE. Index 0 always means
        ' the VA unit and index k means VE k-1 in the name loops below.
        Dim v_offset As Integer
        Dim val_str As String = ""
        Dim val_str_arra() As String = Nothing
        Dim surv_flag As Boolean = False
        ' One entry per system RM slot, filled by GetAiRmInfo; later loops search it for the same
        ' kind codes (1+n and 6+n) that the placement parsing writes into VaRmKind.
        Dim aiinfo_arra(SYSTEM_RM_MAX - 1) As Integer
        ' Upper bound for the 1-based line numbers accepted in a zone entry; it depends on
        ' CmnVeNumber, so it is computed only after that count is known.
        Dim rm_func_num As Integer

        item = New ClassCtrlInputItems()

        Try

            '----- シリアルデータ -----

            ret_sub = GetHashStrValue(hash, SDF_KEY_TITLE, m_SDF_TITLE)
            ' Title, date and version are only stored; a failed read records the code but does not
            ' stop the header check that follows.
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            End If
            ret_sub = GetHashStrValue(hash, SDF_KEY_HEADER_DATE, m_SDF_HEADER_DATE)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            End If
            ret_sub = GetHashStrValue(hash, SDF_KEY_HEADER_VER, m_SDF_HEADER_VER)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            End If
            ret_sub = GetHashStrValue(hash, SDF_KEY_HEADER_NAME, m_SDF_HEADER_NAME)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' The header name must equal SDF_VAL_HEADER_NAME exactly. On a mismatch the GoTo
                ' skips every remaining section, so nothing after the header fields is touched.
                ' The three header strings read above are already stored by then.
                If m_SDF_HEADER_NAME.CompareTo(SDF_VAL_HEADER_NAME) <> 0 Then
                    ' ファイル種別が一致しない
                    ret = SURV_ITEM_IDX_MAX
                    GoTo End1
                End If
            End If

            '----- CONFIGURATION -----

            ret_sub = GetHashIntValue(hash, SDF_KEY_CONFIG_VM3000E, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' Accepted range is 0 to VE_NUMBER_MAX. A rejected count leaves CmnVeNumber at its
                ' previous value, and every per-VE loop below then runs on that previous value.
                If val < 0 OrElse val > VE_NUMBER_MAX Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E台数=" & val)
                    ret = 1
                Else
                    m_SetData.Configuration.CmnVeNumber = val
                End If
            End If
            ret_sub = GetHashIntValue(hash, SDF_KEY_CONFIG_EMGSTARTMSG, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' The talk chime index must lie within 0 to EnumVaswEmgTalkchimeMax; out-of-range
                ' values leave Emergency.TalkChime unchanged.
                If val < 0 OrElse val > ENUM_VASW_EMGTALKCHIME.EnumVaswEmgTalkchimeMax Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：非常マイク起動チャイム=" & val)
                    ret = 1
                Else
                    m_SetData.Emergency.TalkChime = val
                End If
            End If

            ' Derived from the VE count just read, so a rejected count makes v_offset follow the
            ' previous CmnVeNumber. With 2 VE units, v_offset is 3: one group block for the VA
            ' unit and one for each VE.
            v_offset = 1 + m_SetData.Configuration.CmnVeNumber
            rm_size = v_offset * SURVEILLANCE_GROUP_SIZE

            ret_sub = GetHashIntValue(hash, SDF_KEY_CONFIG_RM300MF, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' An invalid RM300 count is logged and out_num stays 0. The combined-count check
                ' below still runs with that 0.
                If val < 0 OrElse val > RM300_NUMBER_MAX Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF台数=" & val)
                    ret = 1
                Else
                    out_num = val
                End If
            End If
            ret_sub = GetHashIntValue(hash, SDF_KEY_CONFIG_RM200M, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                If val < 0 OrElse val > RM200_NUMBER_MAX Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M台数=" & val)
                    ret = 1
                Else
                    rm_num = val
                End If
            End If


            ' Each count is checked on its own, and then their sum must not exceed SYSTEM_RM_MAX.
            ' For example, 2 and 3 give 5, and both are stored if 5 is within the limit. If the
            ' sum is too large, neither VaMfNumber nor VaRmNumber is written, so both keep their
            ' earlier values.
            val_max = out_num + rm_num
            Select Case val_max
                Case 0 To SYSTEM_RM_MAX
                    m_SetData.Configuration.VaMfNumber = out_num
                    m_SetData.Configuration.VaRmNumber = rm_num

                Case Else
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF + RM-200M台数=" & val_max)
                    ret = 1
            End Select

            ret_sub = GetHashIntValue(hash, SDF_KEY_CONFIG_EXTAMP, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                If val < 0 OrElse val > ENUM_CONF_SYSTEMTYPE.EnumConfSystemTypeMax Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：外部アンプ（システム設定）=" & val)
                    ret = 1
                Else
                    ' The system type is stored first and then drives the amplifier counts. No
                    ' external amp zeroes every count. VmExtAmpVeOff sets one common standby amp.
                    ' VeExtAmpWithVmStandby sets one VA sub amp and one sub amp per VE. The per-VE
                    ' loops cover only the first CmnVeNumber entries. Other accepted system types
                    ' leave all amp counts as they were.
                    m_SetData.Configuration.SystemType = val
                    Select Case val
                        Case ENUM_CONF_SYSTEMTYPE.EnumConfSystemTypeExtAmpNone
                            m_SetData.Configuration.CmnStanbyAmpNumber = 0
                            m_SetData.Configuration.VaSubAmpNumber = 0
                            For line = 0 To m_SetData.Configuration.CmnVeNumber - 1
                                m_SetData.Configuration.Ve(line).SubAmpNumber = 0
                            Next
                        Case ENUM_CONF_SYSTEMTYPE.EnumConfSystemTypeVmExtAmpVeOff
                            m_SetData.Configuration.CmnStanbyAmpNumber = 1
                            m_SetData.Configuration.VaSubAmpNumber = 0
                            For line = 0 To m_SetData.Configuration.CmnVeNumber - 1
                                m_SetData.Configuration.Ve(line).SubAmpNumber = 0
                            Next
                        Case ENUM_CONF_SYSTEMTYPE.EnumConfSystemTypeVeExtAmpWithVmStandby
                            m_SetData.Configuration.CmnStanbyAmpNumber = 0
                            m_SetData.Configuration.VaSubAmpNumber = 1
                            For line = 0 To m_SetData.Configuration.CmnVeNumber - 1
                                m_SetData.Configuration.Ve(line).SubAmpNumber = 1
                            Next
                    End Select
                End If
            End If
            ret_sub = GetHashIntValue(hash, SDF_KEY_CONFIG_EXTATT, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                If val < 0 OrElse val > ENUM_CONF_EXTATT.EnumConfExtAttMax Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA 外部ATT=" & val)
                    ret = 1
                Else
                    ' CmnExternalAtt must be stored before the per-line ATT keys are read, because
                    ' those reads decide from it whether a missing key counts as an error.
                    m_SetData.Configuration.CmnExternalAtt = val
                End If
            End If

            ' Reads the VA unit's per-line ATT flags as a comma-split integer list, one value per
            ' line.
            ret_sub = GetHashIntValueSplit(hash, SDF_KEY_CONFIG_ATT_VA, val_arra)
            If ret_sub <> RTC_NOERR Then
                ' A failed read is always recorded when the external ATT mode is Each. In any
                ' other mode, result 3 is tolerated silently and only other failure codes are
                ' recorded.
                If m_SetData.Configuration.CmnExternalAtt = ENUM_CONF_EXTATT.EnumConfExtAttEach Then
                    ' 外部ATT個別設定あり
                    ret = ret_sub
                Else
                    If ret_sub <> 3 Then
                        ret = ret_sub
                    End If
                End If
            Else
                For line = 0 To val_arra.GetUpperBound(0)
                    ' At most SYSTEM_RM_SW_MAX + 2 values are accepted. Each extra value is logged
                    ' with its 1-based position, while the earlier values are still stored.
                    If line >= SYSTEM_RM_SW_MAX + 2 Then
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA 外部ATT 個別設定 Line=" & line + 1)
                        ret = 1
                    ElseIf val_arra(line) < 0 OrElse val_arra(line) > ENUM_ATT_OFF_ON.EnumAttMax Then
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA 外部ATT 個別設定 Line" & line + 1 & " =" & val_arra(line))
                        ret = 1
                    Else
                        ' EnumAttOff maps to False. Any other value that passed the range check
                        ' maps to True.
                        If val_arra(line) = ENUM_ATT_OFF_ON.EnumAttOff Then
                            m_SetData.Att(line) = False
                        Else
                            m_SetData.Att(line) = True
                        End If
                    End If
                Next
            End If

            ' Same ATT parsing for each VE; the key is formatted with the 1-based VE number and
            ' the flags go to Att.E(n, line).
            For n = 0 To m_SetData.Configuration.CmnVeNumber - 1

                ret_sub = GetHashIntValueSplit(hash, String.Format(SDF_KEY_CONFIG_ATT_E, n + 1), val_arra)
                If ret_sub <> RTC_NOERR Then
                    If m_SetData.Configuration.CmnExternalAtt = ENUM_CONF_EXTATT.EnumConfExtAttEach Then
                        ' 外部ATT個別設定あり
                        ret = ret_sub
                    Else
                        If ret_sub <> 3 Then
                            ret = ret_sub
                        End If
                    End If
                Else
                    For line = 0 To val_arra.GetUpperBound(0)
                        If line >= SYSTEM_RM_SW_MAX + 2 Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E" & n + 1 & " 外部ATT 個別設定 Line=" & line + 1)
                            ret = 1
                        ElseIf val_arra(line) < 0 OrElse val_arra(line) > ENUM_ATT_OFF_ON.EnumAttMax Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E" & n + 1 & " 外部ATT 個別設定 Line" & line + 1 & " =" & val_arra(line))
                            ret = 1
                        Else
                            If val_arra(line) = ENUM_ATT_OFF_ON.EnumAttOff Then
                                m_SetData.Att.E(n, line) = False
                            Else
                                m_SetData.Att.E(n, line) = True
                            End If
                        End If
                    Next
                End If
            Next
            ret_sub = GetHashIntValue(hash, SDF_KEY_CONFIG_EOL, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' EOL mode must lie within 0 to EnumConfEolMax; it is stored before the
                ' exclusivity check below, which may override it.
                If val < 0 OrElse val > ENUM_CONF_EOL.EnumConfEolMax Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：EOL=" & val)
                    ret = 1
                Else
                    m_SetData.Configuration.CmnEOL = val
                End If
            End If

            ' External ATT and EOL cannot both be active. When both are set, EOL is the one forced
            ' to None and the ATT setting is kept. Later CIN sections read CmnEOL, so this
            ' override changes how EOL sound sources are accepted.
            If m_SetData.Configuration.CmnExternalAtt <> ENUM_CONF_EXTATT.EnumConfExtAttNone _
                And m_SetData.Configuration.CmnEOL <> ENUM_CONF_EOL.EnumConfEolNone Then

                Logging(WarningLevel, "警告：設定データファイル（テキスト）：ATT & EOL 排他設定異常")
                ret = 1
                m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNone
            End If

            '' VA装置 RM個別設定

            rm_pos_max = VM_RM_SW_MAX * SWITCH_COUNT
            ' Clears the whole placement grid before parsing. A unit that is absent from the data
            ' then leaves no position from an earlier load. The rm_pos_max set above is the
            ' largest 1-based position a unit may claim.
            For i = 0 To VM_RM_SW_MAX - 1

                For j = 0 To SWITCH_COUNT - 1

                    m_SetData.Configuration.VaRmKind(i, j) = 0
                    m_SetData.Configuration.VaRmId(i, j) = 0
                Next
            Next

            ' Rm320Number is zeroed for every RM300 entry so that an omitted entry yields no Rm320
            ' switch parsing later.
            For i = 0 To RM300_NUMBER_MAX - 1

                m_SetData.Configuration.VaMf(i).Rm320Number = 0
            Next

            ' Rm210Number is zeroed likewise. The later RM210 switch loop runs to Rm210Number - 1,
            ' so a 0 there means no iterations.
            For i = 0 To RM210_NUMBER_MAX - 1

                m_SetData.Configuration(i).Rm210Number = 0
            Next

            ' RM-300MF

            vk_pos = 0
            rm_pos = 0

            ' Placements are read only when at least one RM300 unit is configured. Even then every
            ' RM300_NUMBER_MAX key is tried, not just VaMfNumber of them.
            If m_SetData.Configuration.VaMfNumber <> 0 Then

                For n = 0 To RM300_NUMBER_MAX - 1

                    key = String.Format(SDF_KEY_CONFIG_RM300MF_RM, n + 1)
                    ret_sub = GetHashIntValueSplit(hash, key, val_arra)
                    ' Result 3 is the one outcome treated as 'nothing to read' for this optional
                    ' key. Any other failure is recorded.
                    If ret_sub <> 3 Then
                        If ret_sub <> RTC_NOERR Then
                            ret = ret_sub
                        Else
                            ' Each entry needs at least two values: the RM320 count and the
                            ' 1-based placement position.
                            If val_arra.Length < 2 Then
                                ' データ無しエラー
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA  RM-300MF/" & n + 1 & " RM-320F台数、配置データ無し")
                                ret = 1
                            Else
                                ' Only indices 0 and 1 are acted on; any further values in the
                                ' entry are ignored.
                                For j = LBound(val_arra) To UBound(val_arra)
                                    Select Case j
                                        Case 0
                                            If val_arra(0) < 0 OrElse val_arra(0) > RM320_NUMBER_MAX Then
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F台数=" & val_arra(0))
                                                ret = 1
                                            Else
                                                m_SetData.Configuration.VaMf(n).Rm320Number = val_arra(0)
                                            End If

                                        Case 1
                                            ' Position 0 is accepted and means 'not placed', so
                                            ' the grid is left untouched. Values above rm_pos_max
                                            ' are logged.
                                            If val_arra(1) < 0 OrElse val_arra(1) > rm_pos_max Then

                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA  RM-300MF/" & n + 1 & " 配置範囲外=" & val_arra(1))
                                                ret = 1
                                            Else

                                                Select Case val_arra(1)

                                                    Case 0

                                                    Case Else

                                                        ' Converts the 1-based position p into the row (p-1)
                                                        ' \ SWITCH_COUNT and the column (p-1) Mod
                                                        ' SWITCH_COUNT. Position 1 gives row 0, column 0.
                                                        ' Position SWITCH_COUNT+1 gives row 1, column 0.
                                                        vk_pos = CInt(Math.Floor(CDbl(val_arra(1) - 1) / SWITCH_COUNT))
                                                        rm_pos = (val_arra(1) - 1) Mod SWITCH_COUNT
                                                        ' RM300 units are marked with kind code 1+n and id
                                                        ' n+1. GetVaRmKindPos and the aiinfo_arra searches
                                                        ' later look for exactly these codes. A later unit
                                                        ' claiming the same position overwrites an earlier
                                                        ' one.
                                                        m_SetData.Configuration.VaRmKind(vk_pos, rm_pos) = 1 + n
                                                        m_SetData.Configuration.VaRmId(vk_pos, rm_pos) = n + 1

                                                End Select

                                            End If

                                    End Select
                                Next
                            End If
                        End If
                    End If
                Next
            End If

            ' RM-200M

            vk_pos = 0
            rm_pos = 0

            ' Same placement parsing for RM200 units, gated on VaRmNumber and reading the
            ' SDF_KEY_CONFIG_RM200M_RM keys.
            If m_SetData.Configuration.VaRmNumber <> 0 Then

                For n = 0 To RM200_NUMBER_MAX - 1

                    key = String.Format(SDF_KEY_CONFIG_RM200M_RM, n + 1)
                    ret_sub = GetHashIntValueSplit(hash, key, val_arra)
                    If ret_sub <> 3 Then
                        If ret_sub <> RTC_NOERR Then
                            ret = ret_sub
                        Else
                            If val_arra.Length < 2 Then
                                ' データ無しエラー
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA  RM-200M/" & n + 1 & " RM-210台数と配置データ無し")
                                ret = 1
                            Else
                                For j = LBound(val_arra) To UBound(val_arra)
                                    Select Case j
                                        Case 0
                                            ' The first value is the RM210 count for this RM200
                                            ' unit, 0 to RM210_NUMBER_MAX; it bounds the RM210
                                            ' switch loop parsed much later.
                                            If val_arra(0) < 0 OrElse val_arra(0) > RM210_NUMBER_MAX Then
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210台数=" & val_arra(0))
                                                ret = 1
                                            Else
                                                m_SetData.Configuration(n).Rm210Number = val_arra(0)
                                            End If
                                        Case 1
                                            If val_arra(1) < 0 OrElse val_arra(1) > rm_pos_max Then

                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA  RM-200M/" & n + 1 & " 配置範囲外=" & val_arra(1))
                                                ret = 1
                                            Else

                                                Select Case val_arra(1)

                                                    Case 0

                                                    Case Else
                                                        ' Same 1-based position to row/column mapping as for
                                                        ' RM300. The division happens in Integer before CDbl
                                                        ' here, which gives the same result for the
                                                        ' non-negative values that reach this line.
                                                        vk_pos = CInt(Math.Floor(CDbl((val_arra(1) - 1) / SWITCH_COUNT)))
                                                        rm_pos = (val_arra(1) - 1) Mod SWITCH_COUNT
                                                        ' RM200 units use kind code 6+n, so they stay
                                                        ' distinct from the RM300 codes that start at 1. The
                                                        ' RM200 switch, name and priority sections search
                                                        ' for 6+n.
                                                        m_SetData.Configuration.VaRmKind(vk_pos, rm_pos) = 6 + n
                                                        m_SetData.Configuration.VaRmId(vk_pos, rm_pos) = n + 1

                                                End Select

                                            End If

                                    End Select
                                Next
                            End If
                        End If
                    End If
                Next
            End If

            ' 島内ローカルRM-200M

            If m_SetData.Configuration.CmnVeNumber <> 0 Then

                ' Per-VE local RM count; each VE key is required and is formatted with the 1-based
                ' VE number.
                For n = 0 To m_SetData.Configuration.CmnVeNumber - 1

                    key = String.Format(SDF_KEY_CONFIG_LOCALRM_VM, n + 1)

                    ret_sub = GetHashIntValue(hash, key, val)
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        ' Counts must lie within 0 to LOCAL_RM_NUMBER_MAX; a rejected count leaves
                        ' RmNumber and the slot arrays as they were.
                        If val < 0 OrElse val > LOCAL_RM_NUMBER_MAX Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " RM-200M台数=" & val)
                            ret = 1
                        Else
                            m_SetData.Configuration.Ve(n).RmNumber = val
                            ' The file holds only the count: the first val slots are filled as a
                            ' drop from the RM BOX fills them (RM200M1, then RM200M2; IDs from 1).
                            For i = 0 To val - 1
                                m_SetData.Configuration.Ve(n).RmKind(i) = enumDeviceKind.RM200M1 + i
                                m_SetData.Configuration.Ve(n).RmId(i) = i + 1
                                m_SetData.Configuration.Ve(n).RmName(i) = ClsLanguage.LabelRM200M & (i + 1)
                            Next
                        End If
                    End If

                Next
            End If

            ' リモートVOL

            For n = 0 To SYSTEM_RMTVOL_MAX - 1
                ' Remote volume entries are read for every slot up to SYSTEM_RMTVOL_MAX, and each
                ' key is required.
                key = String.Format(SDF_KEY_CONFIG_REMTVOL, n + 1)
                ret_sub = GetHashIntValueSplit(hash, key, val_arra)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                Else
                    ' 値チェック
                    ' データ無しエラー
                    If val_arra.Length < 1 Then
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：リモートVOL/" & n + 1 & " データ無し")
                        ret = 1

                        ' 範囲外エラー
                    ElseIf val_arra(0) < 0 OrElse val_arra(0) > ENUM_CONF_REMOTEROL.EnumConfRemoteRolMax Then
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：リモートVOL/" & n + 1 & " 有無範囲外=" & val_arra(0))
                        ret = 1
                    End If

                    ' 値設定
                    Select Case val_arra(0)
                        Case ENUM_CONF_REMOTEROL.EnumConfRemoteRolUse ' 付の場合
                            ' データ無しエラー
                            If val_arra.Length < 2 Then
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：リモートVOL/" & n + 1 & " データ無し")
                                ret = 1

                                ' 範囲外エラー
                            ElseIf val_arra(1) < 0 OrElse val_arra(1) > ENUM_CONF_REMOTEROL.EnumConfKakugeiMax Then
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：リモートVOL/" & n + 1 & " 設定値範囲外=" & val_arra(1))
                                ret = 1
                            End If
                        Case ENUM_CONF_REMOTEROL.EnumConfRemoteRolNone    ' 無の場合
                        Case Else                           'その他
                    End Select
                End If
            Next

            ' Called only after the placement grid is rebuilt above. The slot codes it returns are
            ' what the RM name and RM priority sections later match against 1+n and 6+n.
            GetAiRmInfo(aiinfo_arra)
            ' One output line per surveillance group for the VA and for each VE. With 2 VE units
            ' this is 3 * SURVEILLANCE_GROUP_MAX lines, which is the range of valid Zone line
            ' numbers.
            rm_func_num = (m_SetData.Configuration.CmnVeNumber + 1) * SURVEILLANCE_GROUP_MAX

            '' General Var VE Config

            If m_SetData.Configuration.CmnVeNumber > 0 Then
                ' Local input mode per VE, 0 to EnumConfLocalInputVmBgm. The priority section near
                ' the end reads a local priority only for VEs left at EnumConfLocalInputVmBgm.
                For n = 0 To m_SetData.Configuration.CmnVeNumber - 1

                    key = String.Format(SDF_KEY_CONFIG_LOCALINPUT_E, n + 1)

                    ret_sub = GetHashIntValue(hash, key, val)
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        If val < 0 OrElse val > ENUM_CONF_LOCALINPUT.EnumConfLocalInputVmBgm Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " Local BGM=" & val)
                            ret = 1
                        Else
                            m_SetData.Configuration.Ve(n).LocalInput = val
                        End If
                    End If
                Next

            End If

            'GenZone

            For line = 0 To SYSTEM_ZONE_MAX - 1
                ' 回線数分の
                For pos = 0 To rm_func_num - 1
                    ' ゼロ
                    m_SetData.Zone(line)(pos) = 0
                Next

                ' Every zone's flags over the first rm_func_num entries are cleared before its key
                ' is looked up. A zone absent from the data therefore ends with no output lines
                ' selected, although its Name keeps its earlier value.
                key = String.Format(SDF_KEY_ZONE_ZONE, line + 1)

                ' Zone keys are optional, so a missing key is skipped without recording an error.
                If Not hash.ContainsKey(key) Then

                    Continue For
                End If

                ' キーあり
                ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                Else

                    ' Field 0 is the zone name; every later field is a 1-based output line number
                    ' to include in the zone.
                    For pos = LBound(val_str_arra) To UBound(val_str_arra)
                        Select Case pos
                            Case 0

                                ' n is free as scratch here because the outer loops that use n
                                ' have finished; it receives the CheckInputName verdict for the
                                ' name.
                                n = CInt(CheckInputName(val_str_arra(pos)))

                                ' The length limit is tested before the character check, so an
                                ' over-long name is reported as too long even if it also holds
                                ' invalid characters.
                                If val_str_arra(0).Length > STRING_LENGTH_MAX Then

                                    ' 範囲エラー
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：ゾーン名称 文字数オーバー=" & val_str_arra(pos))
                                    ret = 1
                                ElseIf n = INPUTNAME_ERROR Then
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：ゾーン名称 不正文字=" & val_str_arra(pos))
                                    ret = 1
                                Else
                                    m_SetData.Zone(line).Name = val_str_arra(pos)
                                End If

                            Case Else
                                Try

                                    val = Integer.Parse(val_str_arra(pos))
                                    ' The line number is converted to a 0-based flag index. For
                                    ' example, an entry of name,1,4 sets Zone(line)(0) and
                                    ' Zone(line)(3) to 1. Numbers outside 1 to rm_func_num are
                                    ' logged and set nothing.
                                    If val >= 1 AndAlso val <= rm_func_num Then

                                        m_SetData.Zone(line)(val - 1) = 1
                                    Else

                                        ' 範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：ゾーン" & line + 1 & " 回線番号エラー=" & val_str_arra(pos))
                                        ret = 1
                                    End If
                                Catch ex1 As System.FormatException
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：ゾーン" & line + 1 & " 回線番号エラー=" & val_str_arra(pos))
                                    ret = 1
                                Catch ex As Exception
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：ゾーン" & line + 1 & " 回線番号エラー=" & val_str_arra(pos))
                                    ret = 1
                                End Try

                        End Select
                    Next
                End If
            Next

            '' VA EMRガード   (1011-3051 887 #TF-3662対応)

            key = SDF_KEY_EMERGENCYSW_VASW_FIREMANSMIC 'cp-894 パラメータの名称を変更

            ret_sub = GetHashIntValue(hash, key, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            End If

            key = SDF_KEY_EMERGENCYSW_VASW_EMGSW

            ret_sub = GetHashIntValue(hash, key, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' snmp使用 0 ～ 4
                If val < 0 OrElse val >= SNMP_EMGSW_NUM Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：非常スイッチ=" & val)
                    ret = 1
                Else
                    m_SetData.Emergency.Sw.Emergency = val
                End If
            End If

            key = SDF_KEY_EMERGENCYSW_VASW_EVACSW

            ret_sub = GetHashIntValue(hash, key, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' snmp使用
                If val < 0 OrElse val >= SNMP_SW_NUM Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：避難スイッチ=" & val)
                    ret = 1
                Else
                    m_SetData.Emergency.Sw.Evacuate = val
                End If
            End If

            key = SDF_KEY_EMERGENCYSW_VASW_ALERTSW

            ret_sub = GetHashIntValue(hash, key, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' snmp使用
                If val < 0 OrElse val >= SNMP_SW_NUM Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：警報スイッチ=" & val)
                    ret = 1
                Else
                    m_SetData.Emergency.Sw.Alert = val
                End If
            End If

            key = SDF_KEY_EMERGENCYSW_VASW_RESETSW

            ret_sub = GetHashIntValue(hash, key, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' snmp使用
                If val < 0 OrElse val >= SNMP_RESETSW_NUM Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：非常リセットスイッチ=" & val)
                    ret = 1
                Else
                    m_SetData.Emergency.Sw.Reset = val
                End If
            End If


            '' VA装置 AI名称設定

            line = 0                                ' VA項目並び 0 ～ 2,4 ～ 7 のIndex拾う為
            ' VA AI input names go straight to Naming(n) by key number. Each name must pass both
            ' the STRING_LENGTH_MAX length check and CheckInputName.
            For n = 0 To VAAI_NUM - 1

                key = String.Format(SDF_KEY_INPUT_VAAI_INPUT, n + 1)

                ret_sub = GetHashStrValue(hash, key, val_str)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                Else
                    i = CInt(CheckInputName(val_str))
                    If val_str.Length > STRING_LENGTH_MAX Then

                        ' 範囲エラー
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VA AI INPUT" & n + 1 & " 文字数オーバー=" & val_str)
                        ret = 1
                    ElseIf i = INPUTNAME_ERROR Then
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VA AI INPUT" & n + 1 & " 不正文字=" & val_str)
                        ret = 1
                    Else
                        m_SetData.Naming(n).Name = val_str
                    End If
                End If
                line = line + 1
            Next

            line = 0                                ' VA項目並び 0 ～ 2,4 ～ 7 のIndex拾う為
            ' BGM names follow the same rules and are stored in Naming.VaAIBgm(n).
            For n = 0 To VAAIBGM_NUM - 1

                key = String.Format(SDF_KEY_INPUT_VAAI_BGM, n + 1)

                ret_sub = GetHashStrValue(hash, key, val_str)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                Else
                    i = CInt(CheckInputName(val_str))
                    If val_str.Length > STRING_LENGTH_MAX Then

                        ' 範囲エラー
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VA AI BGM" & n + 1 & " 文字数オーバー=" & val_str)
                        ret = 1
                    ElseIf i = INPUTNAME_ERROR Then
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VA AI BGM" & n + 1 & " 不正文字=" & val_str)
                        ret = 1
                    Else
                        m_SetData.Naming.VaAIBgm(n).Name = val_str
                    End If
                End If
                line = line + 1
            Next

            '' VA装置 AI RM名称設定

            ' RM-300
            For n = 0 To RM300_NUMBER_MAX - 1

                ' RM300 AI names are optional, so result 3 skips the entry without error or
                ' counting.
                key = String.Format(SDF_KEY_INPUT_VAAI_RM300MF, n + 1)

                ret_sub = GetHashStrValue(hash, key, val_str)
                If ret_sub <> 3 Then
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        i = CInt(CheckInputName(val_str))
                        If val_str.Length > STRING_LENGTH_MAX Then

                            ' 範囲エラー
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VA AI RM-300MF" & n + 1 & " 文字数オーバー=" & val_str)
                            ret = 1
                        ElseIf i = INPUTNAME_ERROR Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VA AI RM-300MF" & n + 1 & " 不正文字=" & val_str)
                            ret = 1
                        Else
                            ' The name goes to the first AI slot whose code equals this unit's
                            ' kind code 1+n. If no slot carries that code, for example because the
                            ' unit was never placed, the name is dropped without a warning.
                            For j = LBound(aiinfo_arra) To UBound(aiinfo_arra)
                                If aiinfo_arra(j) = 1 + n Then
                                    m_SetData.Naming.VaAIRm(j).Name = val_str
                                    Exit For
                                End If
                            Next
                        End If

                    End If

                    line = line + 1
                End If
            Next

            ' RM-200M
            For n = 0 To RM200_NUMBER_MAX - 1

                ' RM200 AI names work the same way but match kind code 6+n.
                key = String.Format(SDF_KEY_INPUT_VAAI_RM200M, n + 1)

                ret_sub = GetHashStrValue(hash, key, val_str)
                If ret_sub <> 3 Then
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        i = CInt(CheckInputName(val_str))
                        If val_str.Length > STRING_LENGTH_MAX Then
                            ' 範囲エラー
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VA AI RM-200M" & n + 1 & " 文字数オーバー=" & val_str)
                            ret = 1
                        ElseIf i = INPUTNAME_ERROR Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VA AI RM-200M" & n + 1 & " 不正文字=" & val_str)
                            ret = 1
                        Else
                            For j = LBound(aiinfo_arra) To UBound(aiinfo_arra)
                                If aiinfo_arra(j) = 6 + n Then
                                    m_SetData.Naming.VaAIRm(j).Name = val_str
                                    Exit For
                                End If
                            Next
                        End If

                    End If

                    line = line + 1
                End If
            Next

            '' OutputTerminal
            line = 0
            ' Output line names are keyed by one running number across all units, in blocks of
            ' SURVEILLANCE_GROUP_MAX. Unit pos and group pos_a use key pos *
            ' SURVEILLANCE_GROUP_MAX + pos_a + 1. So the first name of VE 1 is key
            ' SURVEILLANCE_GROUP_MAX + 1.
            For pos = 0 To v_offset - 1
                For pos_a = 0 To SURVEILLANCE_GROUP_MAX - 1

                    key = String.Format(SDF_KEY_OUTPUT_OUTPUT, line + 1)

                    ret_sub = GetHashStrValue(hash, key, val_str)

                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else

                        j = CInt(CheckInputName(val_str))
                        If val_str.Length > STRING_LENGTH_MAX Then
                            ' 範囲エラー
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：出力回線名称" & line + 1 & " 文字数オーバー=" & val_str)
                            ret = 1
                        ElseIf j = INPUTNAME_ERROR Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：出力回線名称" & line + 1 & " 不正文字=" & val_str)
                            ret = 1
                        Else
                            ' Block 0 fills the VA unit's names; block k fills Naming.E(k-1), so
                            ' the VE index is one less than the block index.
                            Select Case pos
                                Case 0
                                    m_SetData.Naming.VaAOName(pos_a).Name = val_str
                                Case Else
                                    out_num = pos - 1
                                    m_SetData.Naming.E(out_num).AOName(pos_a).Name = val_str
                            End Select
                        End If
                    End If
                    line = line + 1
                Next
            Next

            '' VA EMR

            For n = 0 To RM300_NUMBER_MAX - 1

                ' Switch settings are read only for RM300 units found in the placement grid under
                ' kind code 1+n. Unplaced units keep their previous switch data.
                If GetVaRmKindPos(1 + n, vk_pos, rm_pos) Then

                    line = 0
                    For pos_a = 0 To SWITCH_COUNT - 1

                        ' The key carries the unit number and a 1-based switch number. line runs
                        ' on without resetting from the unit's own SWITCH_COUNT switches into its
                        ' RM320 sub-unit switches.
                        key = String.Format(SDF_KEY_RM_EMGRM_SW, n + 1, line + 1)

                        ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                        If ret_sub <> RTC_NOERR Then
                            ret = ret_sub
                        Else
                            ' ret_sub is reused as a per-entry error flag. It ends non-zero when
                            ' the name check fails or an integer field fails to parse, and that
                            ' then blocks the function assignment below.
                            ret_sub = 0

                            ' val_arra gets as many slots as there are text fields. Integer field
                            ' k+1 lands in val_arra(k), so the last slot is never parsed into and
                            ' stays 0.
                            ReDim val_arra(UBound(val_str_arra))
                            For j = LBound(val_str_arra) To UBound(val_str_arra)

                                Select Case j

                                    Case 0

                                        ' The CheckInputName verdict is kept in ret_sub; only
                                        ' INPUTNAME_ERROR is treated as a character failure, while
                                        ' a long name is reported first.
                                        ret_sub = CInt(CheckInputName(val_str_arra(j)))
                                        If val_str_arra(0).Length > STRING_LENGTH_MAX Then
                                            ' 範囲エラー
                                            ret_sub = 1
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & "名称 文字数オーバー=" & val_str_arra(j))
                                            ret = 1
                                        ElseIf ret_sub = INPUTNAME_ERROR Then
                                            ret_sub = 1

                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & "名称 不正文字=" & val_str_arra(j))
                                            ret = 1
                                        Else
                                            m_SetData.Configuration.VaMf(n).Sw(line).Name = val_str_arra(j)
                                        End If

                                    Case Else
                                        Try

                                            val_arra(j - 1) = Integer.Parse(val_str_arra(j))
                                        Catch ex1 As System.FormatException
                                            ' 範囲エラー
                                            ret_sub = 4
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                            ret = 1
                                        Catch ex As Exception
                                            ' 範囲エラー
                                            ret_sub = 4
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                            ret = 1
                                        End Try

                                End Select

                            Next

                            ' Any name or parse failure in this entry skips the function
                            ' assignment, so FuncIdx keeps its previous value.
                            If ret_sub <> RTC_NOERR Then
                                'エラー既出
                                ret = ret_sub
                            Else
                                ' Only the first four own switches take a function. Switch 0 is an
                                ' emergency switch, bounded by SNMP_EMGSW_NUM. Switches 1 to 3 are
                                ' bounded by SNMP_SW_NUM, and both bounds are exclusive.
                                Select Case line

                                    Case 0
                                        If val_arra.Length < 1 Then
                                            ' データ無しエラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " データ無し（機能）")
                                            ret = 1
                                        Else

                                            If val_arra(0) < 0 OrElse val_arra(0) >= SNMP_EMGSW_NUM Then
                                                ' 範囲エラー
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " 機能範囲外=" & val_arra(0))
                                                ret = 1
                                            Else
                                                m_SetData.Configuration.VaMf(n).Sw(line).FuncIdx = val_arra(0)
                                            End If
                                        End If

                                    Case 1
                                        If val_arra.Length < 1 Then
                                            ' データ無しエラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " データ無し（機能）")
                                            ret = 1
                                        Else

                                            If val_arra(0) < 0 OrElse val_arra(0) >= SNMP_SW_NUM Then
                                                ' 範囲エラー
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " 機能範囲外=" & val_arra(0))
                                                ret = 1
                                            Else
                                                m_SetData.Configuration.VaMf(n).Sw(line).FuncIdx = val_arra(0)
                                            End If
                                        End If
                                    Case 2
                                        If val_arra.Length < 1 Then
                                            ' データ無しエラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " データ無し（機能）")
                                            ret = 1
                                        Else

                                            If val_arra(0) < 0 OrElse val_arra(0) >= SNMP_SW_NUM Then
                                                ' 範囲エラー
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " 機能範囲外=" & val_arra(0))
                                                ret = 1
                                            Else
                                                m_SetData.Configuration.VaMf(n).Sw(line).FuncIdx = val_arra(0)
                                            End If
                                        End If
                                    Case 3

                                        If val_arra.Length < 1 Then
                                            ' データ無しエラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " データ無し（機能）")
                                            ret = 1
                                        Else

                                            If val_arra(0) < 0 OrElse val_arra(0) >= SNMP_SW_NUM Then
                                                ' 範囲エラー
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " SW" & line + 1 & " 機能範囲外=" & val_arra(0))
                                                ret = 1
                                            Else
                                                m_SetData.Configuration.VaMf(n).Sw(line).FuncIdx = val_arra(0)
                                            End If
                                        End If

                                End Select
                            End If

                        End If

                        ' Own switches never carry an output terminal or zone; both are reset for
                        ' every switch, whether or not its entry was read.
                        m_SetData.Configuration.VaMf(n).Sw(line).OutputTerminalIdx = 0
                        m_SetData.Configuration.VaMf(n).Sw(line).ZoneNameIdx = 0

                        line = line + 1

                    Next

                    ' RM320 sub-unit switches use the Rm320Number parsed with the placements,
                    ' RM320_SW_IDX_MAX + 1 switches per sub-unit. Sub-unit pos_a, switch j uses
                    ' switch number SWITCH_COUNT + pos_a * (RM320_SW_IDX_MAX + 1) + j + 1 in the
                    ' key.
                    For pos_a = 0 To m_SetData.Configuration.VaMf(n).Rm320Number - 1

                        For j = 0 To RM320_SW_IDX_MAX

                            key = String.Format(SDF_KEY_RM_EMGRM_SW, n + 1, line + 1)

                            ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                            If ret_sub <> RTC_NOERR Then
                                ret = ret_sub
                            Else
                                ret_sub = 0

                                ReDim val_arra(UBound(val_str_arra))
                                For i = LBound(val_str_arra) To UBound(val_str_arra)

                                    Select Case i

                                        Case 0

                                            ret_sub = CInt(CheckInputName(val_str_arra(i)))
                                            If val_str_arra(0).Length > STRING_LENGTH_MAX Then

                                                ' 範囲エラー
                                                ret_sub = 1
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " 名称 文字数オーバー=" & val_str_arra(i))

                                                ret = 1
                                            ElseIf ret_sub = INPUTNAME_ERROR Then

                                                ret_sub = 1
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " 名称 不正文字=" & val_str_arra(i))

                                                ret = 1
                                            Else

                                                m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).Name = val_str_arra(i)
                                            End If

                                        Case Else
                                            Try
                                                val_arra(i - 1) = Integer.Parse(val_str_arra(i))
                                            Catch ex1 As System.FormatException
                                                ' 範囲エラー
                                                ret_sub = 4
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " 不正整数値=" & val_str_arra(i))
                                                ret = 1
                                            Catch ex As Exception
                                                ' 範囲エラー
                                                ret_sub = 4
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " 不正整数値=" & val_str_arra(i))
                                                ret = 1
                                            End Try
                                    End Select
                                Next

                                If ret_sub <> RTC_NOERR Then
                                    'エラー既出
                                    ret = ret_sub
                                Else

                                    ' The first integer is the function code and decides which
                                    ' further fields are needed. Code 0 clears routing; codes 1 to
                                    ' 4 take an output terminal and a third value; anything else
                                    ' is rejected.
                                    Select Case val_arra(0)
                                        Case 0
                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).FuncIdx = val_arra(0)
                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).OutputTerminalIdx = 0
                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).ZoneNameIdx = 0
                                        Case 1, 2, 3, 4
                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).FuncIdx = val_arra(0)
                                            ' A missing output terminal is set to 0 and logged;
                                            ' the function code itself is kept.
                                            If val_arra.Length < 2 Then
                                                m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).OutputTerminalIdx = 0
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " データ無し（出力端子）")
                                                ret = 1

                                            Else
                                                m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).OutputTerminalIdx = val_arra(1)
                                                If val_arra(0) = 1 Then ' 端子機能がZSの場合
                                                    ' OutputTerminalが255の場合、zone up シーケンスで、使用している拡張部リストから接点を取得し出力接点として保持する
                                                    ' OutputTerminalが任意の場合は、ユーザーが選択した接点を出力接点として保持する (リストから接点を選択確認後)
                                                    key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_COM_TIME, 1)

                                                    ' The same COM_TIME key test decides new versus
                                                    ' older surveillance data at the end of this method.
                                                    ' Only data that lacks that key yet has
                                                    ' SDF_KEY_MAINTENANCE_SURVEILLANCE_VA gets
                                                    ' CEV_OUTPUTTERMINAL_LIST_MAX in place of the value
                                                    ' read.
                                                    If Not hash.ContainsKey(key) Then   ' 1.3版以降データか確認
                                                        If hash.ContainsKey(SDF_KEY_MAINTENANCE_SURVEILLANCE_VA) Then  'この項目はvm.sdfがなければ 出力されない
                                                            ' ただし 初期値(0)を保持していた場合の場合は 255にする
                                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).OutputTerminalIdx = CEV_OUTPUTTERMINAL_LIST_MAX
                                                        End If
                                                    End If
                                                End If

                                            End If

                                            If val_arra.Length < 3 Then
                                                m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).ZoneNameIdx = 0

                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " データ無し（ゾーン）")
                                                ret = 1
                                            Else
                                                ' Only codes 1 and 2 interpret the third value;
                                                ' codes 3 and 4 require it to be present but do not
                                                ' store it.
                                                Select Case val_arra(0)

                                                    Case 1
                                                        ' For code 1 the third value is a zone name index,
                                                        ' from 0 to ZONE_NAME_MAX; a value outside that
                                                        ' range clears only the zone.
                                                        If val_arra(2) < 0 OrElse val_arra(2) > ZONE_NAME_MAX Then
                                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).ZoneNameIdx = 0

                                                            ' 範囲エラー
                                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " ゾーン範囲外=" & val_arra(2))
                                                            ret = 1
                                                        Else
                                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).ZoneNameIdx = val_arra(2)

                                                        End If

                                                    Case 2
                                                        ' For code 2 the third value is a surveillance
                                                        ' group, 0 to SURV_GROUP_MAX, or SURVGRP_DISABLE.
                                                        ' Because And binds tighter than OrElse,
                                                        ' SURVGRP_DISABLE passes even though it lies above
                                                        ' the maximum. Failure resets the whole switch to no
                                                        ' function.
                                                        If val_arra(2) < 0 OrElse val_arra(2) > SURV_GROUP_MAX And val_arra(2) <> SURVGRP_DISABLE Then
                                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).FuncIdx = 0
                                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).OutputTerminalIdx = 0
                                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).ZoneNameIdx = 0

                                                            ' 範囲エラー
                                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " Fault ACK範囲外=" & val_arra(2))
                                                            ret = 1
                                                        Else
                                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).ZoneNameIdx = val_arra(2)
                                                        End If

                                                    Case Else

                                                End Select

                                            End If

                                        ' Unknown function codes reset the switch completely so
                                        ' that no partial routing survives.
                                        Case Else
                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).FuncIdx = 0
                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).OutputTerminalIdx = 0
                                            m_SetData.Configuration.VaMf(n).Rm320(pos_a).Sw(j).ZoneNameIdx = 0

                                            ' 範囲エラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-300MF/" & n + 1 & " RM-320F/" & pos_a + 1 & " SW" & line + 1 & " 機能範囲外=" & val_arra(0))
                                            ret = 1

                                    End Select
                                End If
                            End If

                            line = line + 1
                        Next
                    Next
                End If
            Next

            '' VA RM

            For n = 0 To RM200_NUMBER_MAX - 1

                ' RM200 units are handled only when placed under kind code 6+n, and the per-switch
                ' keys use SDF_KEY_RM_RM_SW.
                If GetVaRmKindPos(6 + n, vk_pos, rm_pos) Then

                    line = 0
                    ' The first SWITCH_COUNT keys are the unit's own switches stored in LSw.
                    ' Switch numbering in the key continues afterwards into the RSw and RM210
                    ' switches.
                    For pos_a = 0 To SWITCH_COUNT - 1

                        key = String.Format(SDF_KEY_RM_RM_SW, n + 1, line + 1)

                        ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                        If ret_sub <> RTC_NOERR Then
                            ret = ret_sub
                        Else
                            ' キーあり
                            ret_sub = 0

                            ReDim val_arra(UBound(val_str_arra))

                            For j = LBound(val_str_arra) To UBound(val_str_arra)


                                Select Case j

                                    Case 0

                                        ret_sub = CInt(CheckInputName(val_str_arra(j)))
                                        If val_str_arra(0).Length > STRING_LENGTH_MAX Then
                                            ' 範囲エラー
                                            ret_sub = 1
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " SW" & line + 1 & " 名称 文字数オーバー=" & val_str_arra(j))
                                            ret = 1
                                        ElseIf ret_sub = INPUTNAME_ERROR Then
                                            ret_sub = 1
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " SW" & line + 1 & " 名称 不正文字=" & val_str_arra(j))
                                            ret = 1
                                        Else
                                            m_SetData.Configuration(n).LSw(line).Name = val_str_arra(j)
                                        End If

                                    Case Else

                                        Try

                                            val_arra(j - 1) = Integer.Parse(val_str_arra(j))
                                        Catch ex1 As System.FormatException
                                            ' 範囲エラー
                                            ret_sub = 4
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " SW" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                            ret = 1
                                        Catch ex As Exception
                                            ' 範囲エラー
                                            ret_sub = 4
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " SW" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                            ret = 1
                                        End Try

                                End Select


                            Next

                            ' Own RM200 switches accept only function 0 or 1. Any other value is
                            ' logged and forces FuncIdx to 0, unlike the read failures above,
                            ' which leave it unchanged.
                            If ret_sub <> RTC_NOERR Then
                                'エラー既出
                                ret = ret_sub
                            ElseIf val_arra.Length < 1 Then
                                ' データ無しエラー
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " SW" & line + 1 & " データ無し（機能）")
                                ret = 1
                            ElseIf val_arra(0) <> 0 AndAlso val_arra(0) <> 1 Then
                                ' 範囲エラー
                                ' SNMP設定時対応　5;1使用 1;On固定
                                m_SetData.Configuration(n).LSw(line).FuncIdx = 0
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " SW" & line + 1 & " 機能範囲外=" & val_arra(0))
                                ret = 1
                            Else
                                m_SetData.Configuration(n).LSw(line).FuncIdx = val_arra(0)
                            End If

                        End If

                        ' Own switches never carry routing; output terminal and zone are reset
                        ' after every entry.
                        m_SetData.Configuration(n).LSw(line).OutputTerminalIdx = 0
                        m_SetData.Configuration(n).LSw(line).ZoneNameIdx = 0

                        line = line + 1

                    Next

                    ' Ten RSw entries follow the own switches. Their key numbers continue from
                    ' line, while the array index restarts at pos_a.
                    For pos_a = 0 To 9

                        key = String.Format(SDF_KEY_RM_RM_SW, n + 1, line + 1)

                        ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                        If ret_sub <> RTC_NOERR Then
                            ret = ret_sub

                        Else
                            ' キーあり

                            ret_sub = 0

                            ReDim val_arra(UBound(val_str_arra))

                            For j = LBound(val_str_arra) To UBound(val_str_arra)

                                Select Case j

                                    Case 0

                                        ret_sub = CInt(CheckInputName(val_str_arra(j)))
                                        If val_str_arra(0).Length > STRING_LENGTH_MAX Then
                                            ' 範囲エラー
                                            ret_sub = 1
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " 名称 文字数オーバー=" & val_str_arra(j))
                                            ret = 1
                                        ElseIf ret_sub = INPUTNAME_ERROR Then
                                            ret_sub = 1
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " 名称 不正文字=" & val_str_arra(j))
                                            ret = 1
                                        Else
                                            m_SetData.Configuration(n).RSw(pos_a).Name = val_str_arra(j)
                                        End If

                                    Case Else

                                        Try

                                            val_arra(j - 1) = Integer.Parse(val_str_arra(j))
                                        Catch ex1 As System.FormatException


                                            ' 範囲エラー
                                            ret_sub = 4
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                            ret = 1
                                        Catch ex As Exception
                                            ' 範囲エラー
                                            ret_sub = 4
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                            ret = 1
                                        End Try

                                End Select

                            Next

                            If ret_sub <> RTC_NOERR Then
                                'エラー既出
                                ret = ret_sub
                            Else

                                If val_arra.Length < 1 Then
                                    ' データ無しエラー
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " データ無し（機能）")
                                    ret = 1
                                Else
                                    ' RSw function codes: 0 clears routing. Codes 1 and 2 take an
                                    ' output terminal and a third value. Any other code resets the
                                    ' switch.
                                    Select Case val_arra(0)
                                        Case 0
                                            m_SetData.Configuration(n).RSw(pos_a).FuncIdx = val_arra(0)
                                            m_SetData.Configuration(n).RSw(pos_a).OutputTerminalIdx = 0
                                            m_SetData.Configuration(n).RSw(pos_a).ZoneNameIdx = 0
                                        Case 1, 2
                                            m_SetData.Configuration(n).RSw(pos_a).FuncIdx = val_arra(0)
                                            If val_arra.Length < 2 Then
                                                m_SetData.Configuration(n).RSw(pos_a).OutputTerminalIdx = 0

                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " データ無し（出力端子）")
                                                ret = 1
                                            Else
                                                m_SetData.Configuration(n).RSw(pos_a).OutputTerminalIdx = val_arra(1)
                                            End If
                                            If val_arra.Length < 3 Then
                                                m_SetData.Configuration(n).RSw(pos_a).ZoneNameIdx = 0

                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " データ無し（ゾーン）")
                                                ret = 1
                                            Else
                                                Select Case val_arra(0)

                                                    Case 1
                                                        ' For code 1 the third value is a zone name index, 0
                                                        ' to ZONE_NAME_MAX.
                                                        If val_arra(2) < 0 OrElse val_arra(2) > ZONE_NAME_MAX Then
                                                            m_SetData.Configuration(n).RSw(pos_a).ZoneNameIdx = 0

                                                            ' 範囲エラー
                                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " ゾーン範囲外=" & val_arra(2))
                                                            ret = 1
                                                        Else
                                                            m_SetData.Configuration(n).RSw(pos_a).ZoneNameIdx = val_arra(2)
                                                        End If

                                                    Case 2
                                                        ' For code 2 the third value must be a valid index
                                                        ' into TB_CbRmEvStartZoneItem. Failure resets
                                                        ' function, output and zone together.
                                                        If val_arra(2) < 0 OrElse val_arra(2) > UBound(TB_CbRmEvStartZoneItem) Then
                                                            m_SetData.Configuration(n).RSw(pos_a).FuncIdx = 0
                                                            m_SetData.Configuration(n).RSw(pos_a).OutputTerminalIdx = 0
                                                            m_SetData.Configuration(n).RSw(pos_a).ZoneNameIdx = 0

                                                            ' 範囲エラー
                                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " EV範囲外=" & val_arra(2))
                                                            ret = 1
                                                        Else
                                                            m_SetData.Configuration(n).RSw(pos_a).ZoneNameIdx = val_arra(2)
                                                        End If

                                                    Case Else

                                                End Select

                                            End If

                                        Case Else
                                            m_SetData.Configuration(n).RSw(pos_a).FuncIdx = 0
                                            m_SetData.Configuration(n).RSw(pos_a).OutputTerminalIdx = 0
                                            m_SetData.Configuration(n).RSw(pos_a).ZoneNameIdx = 0

                                            ' 範囲エラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RSW SW" & line + 1 & " 機能範囲外=" & val_arra(0))
                                            ret = 1

                                    End Select
                                End If

                            End If

                        End If

                        line = line + 1
                    Next

                    ' RM210 sub-unit switches: ten per sub-unit for the Rm210Number parsed with
                    ' the placements, still using the running switch number in the key.
                    For pos_a = 0 To m_SetData.Configuration(n).Rm210Number - 1

                        For j = 0 To 9

                            key = String.Format(SDF_KEY_RM_RM_SW, n + 1, line + 1)

                            ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                            If ret_sub <> RTC_NOERR Then
                                ret = ret_sub
                            Else
                                ' キーあり
                                ret_sub = 0

                                ReDim val_arra(UBound(val_str_arra))

                                For i = LBound(val_str_arra) To UBound(val_str_arra)
                                    Select Case i
                                        Case 0

                                            ret_sub = CInt(CheckInputName(val_str_arra(i)))
                                            If val_str_arra(0).Length > STRING_LENGTH_MAX Then
                                                ' 範囲エラー
                                                ret_sub = 1
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " 名称 文字数オーバー=" & val_str_arra(i))
                                                ret = 1
                                            ElseIf ret_sub = INPUTNAME_ERROR Then
                                                ret_sub = 1
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " 名称 不正文字=" & val_str_arra(i))
                                                ret = 1
                                            Else
                                                m_SetData.Configuration(n).Rm210(pos_a).Sw(j).Name = val_str_arra(i)
                                            End If
                                        Case Else

                                            Try
                                                val_arra(i - 1) = Integer.Parse(val_str_arra(i))
                                            Catch ex1 As System.FormatException

                                                ' 範囲エラー
                                                ret_sub = 4
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " 不正整数値=" & val_str_arra(i))
                                                ret = 1
                                            Catch ex As Exception
                                                ' 範囲エラー
                                                ret_sub = 4
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " 不正整数値=" & val_str_arra(i))
                                                ret = 1
                                            End Try

                                    End Select
                                Next

                                If ret_sub <> RTC_NOERR Then
                                    'エラー既出
                                    ret = ret_sub
                                ElseIf val_arra.Length < 1 Then
                                    ' データ無しエラー
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " データ無し（機能）")
                                    ret = 1
                                Else

                                    ' Same function rules as the RSw entries: 0 clears, 1 takes a
                                    ' zone name index, 2 takes a TB_CbRmEvStartZoneItem index,
                                    ' other codes reset the switch.
                                    Select Case val_arra(0)

                                        Case 0
                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).FuncIdx = val_arra(0)
                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).OutputTerminalIdx = 0
                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).ZoneNameIdx = 0
                                        Case 1, 2
                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).FuncIdx = val_arra(0)
                                            If val_arra.Length < 2 Then
                                                m_SetData.Configuration(n).Rm210(pos_a).Sw(j).OutputTerminalIdx = 0

                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " データ無し（出力端子）")
                                                ret = 1
                                            Else
                                                m_SetData.Configuration(n).Rm210(pos_a).Sw(j).OutputTerminalIdx = val_arra(1)
                                            End If
                                            If val_arra.Length < 3 Then
                                                m_SetData.Configuration(n).Rm210(pos_a).Sw(j).ZoneNameIdx = 0

                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " データ無し（ゾーン）")
                                                ret = 1
                                            Else
                                                Select Case val_arra(0)
                                                    Case 1
                                                        If val_arra(2) < 0 OrElse val_arra(2) > ZONE_NAME_MAX Then
                                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).ZoneNameIdx = 0

                                                            ' 範囲エラー
                                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " ゾーン範囲外=" & val_arra(2))
                                                            ret = 1
                                                        Else
                                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).ZoneNameIdx = val_arra(2)
                                                        End If

                                                    Case 2
                                                        If val_arra(2) < 0 OrElse val_arra(2) > UBound(TB_CbRmEvStartZoneItem) Then
                                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).FuncIdx = 0
                                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).OutputTerminalIdx = 0
                                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).ZoneNameIdx = 0

                                                            ' 範囲エラー
                                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " EV範囲外=" & val_arra(2))
                                                            ret = 1
                                                        Else
                                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).ZoneNameIdx = val_arra(2)

                                                        End If

                                                    Case Else
                                                End Select
                                            End If

                                        Case Else
                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).FuncIdx = 0
                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).OutputTerminalIdx = 0
                                            m_SetData.Configuration(n).Rm210(pos_a).Sw(j).ZoneNameIdx = 0

                                            ' 範囲エラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA RM-200M/" & n + 1 & " RM-210/" & pos_a + 1 & " SW" & line + 1 & " 機能範囲外=" & val_arra(0))
                                            ret = 1

                                    End Select
                                End If
                            End If
                            line = line + 1
                        Next
                    Next
                End If
            Next

            '' IO Cin
            line = 0
            ' General-purpose contact inputs of the VA unit. Keys run from 1 to VA_GENNAME_MAX,
            ' and line leaves this loop at VA_GENNAME_MAX so the VE keys continue from there.
            For n = 0 To VA_GENNAME_MAX - 1

                key = String.Format(SDF_KEY_IO_GENERALCIN_CIN, n + 1)

                ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                Else
                    ret_sub = 0

                    ' As in the switch sections, field 0 is the name and integer field k+1 goes to
                    ' val_arra(k). val_arra(0) is the sound source code that selects the branch
                    ' below.
                    ReDim val_arra(UBound(val_str_arra))
                    For j = LBound(val_str_arra) To UBound(val_str_arra)

                        Select Case j

                            Case 0

                                ret_sub = CInt(CheckInputName(val_str_arra(j)))
                                If val_str_arra(0).Length > STRING_LENGTH_MAX Then
                                    ' 範囲エラー
                                    ret_sub = 1
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & "名称 文字数オーバー=" & val_str_arra(j))
                                    ret = 1
                                ElseIf ret_sub = INPUTNAME_ERROR Then
                                    ret_sub = 1
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & "名称 不正文字=" & val_str_arra(j))
                                    ret = 1
                                Else
                                    m_SetData.Naming.VaCIGenName(n).Name = val_str_arra(j)
                                End If

                            Case Else

                                Try

                                    val_arra(j - 1) = Integer.Parse(val_str_arra(j))
                                Catch ex1 As System.FormatException
                                    ' 範囲エラー
                                    ret_sub = 4
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                    ret = 1
                                Catch ex As Exception
                                    ' 範囲エラー
                                    ret_sub = 4
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                    ret = 1
                                End Try

                        End Select
                    Next

                    If ret_sub <> RTC_NOERR Then
                        'エラー既出
                        ret = ret_sub
                    Else
                        Select Case val_arra(0)

                            Case 0

                                m_SetData.General(n).SoundSourceNameIdx = val_arra(0)
                                m_SetData.General(n).OutputTerminalNameIdx = 0
                                m_SetData.General(n).ZoneNameIdx = 0

                            ' Codes 1 to 10 need an output terminal and a zone. The presence tests
                            ' compare the total field count, name included, with CIN_ITEM_PRIORITY
                            ' and CIN_ITEM_ZONE.
                            Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10

                                m_SetData.General(n).SoundSourceNameIdx = val_arra(0)
                                m_SetData.General(n).ZoneNameIdx = 0

                                If val_str_arra.Length < CIN_ITEM_PRIORITY Then
                                    m_SetData.General(n).OutputTerminalNameIdx = 0
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & " データ無し（出力端子）")
                                    ret = 1
                                Else
                                    m_SetData.General(n).OutputTerminalNameIdx = val_arra(1)
                                End If

                                If val_str_arra.Length < CIN_ITEM_ZONE Then
                                    m_SetData.General(n).ZoneNameIdx = 0

                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & " データ無し（ゾーン）")
                                    ret = 1
                                Else
                                    If val_arra(2) < 0 OrElse val_arra(2) > ZONE_NAME_MAX Then
                                        m_SetData.General(n).ZoneNameIdx = 0

                                        ' 範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & " ゾーン範囲外=" & val_arra(2))
                                        ret = 1
                                    Else
                                        m_SetData.General(n).ZoneNameIdx = val_arra(2)
                                    End If
                                End If

                            ' Code 11 depends on the EOL mode. It is rejected when EOL is None.
                            ' With Network EOL, the second value is a destination from 0 to
                            ' EnumEolNetwork_Max and is stored in ZoneNameIdx. Other modes keep
                            ' the code but clear the zone. These mismatches are logged without
                            ' changing ret.
                            Case 11

                                ' VA装置にはEOLの概念なし->VA装置の回線数分繰り返し!!
                                If m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNone Then
                                    m_SetData.General(n).SoundSourceNameIdx = 0
                                    m_SetData.General(n).ZoneNameIdx = 0

                                    ' 範囲エラー
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA 業務設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                Else
                                    m_SetData.General(n).SoundSourceNameIdx = val_arra(0)

                                    If m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNetwork Then

                                        If val_str_arra.Length < CIN_ITEM_PRIORITY Then
                                            m_SetData.General(n).ZoneNameIdx = 0
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & " 音声出力先なし")
                                        Else
                                            If val_arra(1) < 0 OrElse val_arra(1) > ENUM_EOLNETWORK.EnumEolNetwork_Max Then
                                                m_SetData.General(n).ZoneNameIdx = 0
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & " 音声出力先範囲外=" & val_arra(1))
                                            Else
                                                m_SetData.General(n).ZoneNameIdx = val_arra(1)
                                            End If

                                        End If
                                    Else
                                        m_SetData.General(n).ZoneNameIdx = 0
                                    End If
                                End If

                            ' Codes 12 to 15 store only the sound source; output terminal and zone
                            ' are always cleared.
                            Case 12, 14, 15

                                m_SetData.General(n).SoundSourceNameIdx = val_arra(0)
                                m_SetData.General(n).ZoneNameIdx = 0
                                m_SetData.General(n).OutputTerminalNameIdx = 0
                            Case 13

                                m_SetData.General(n).SoundSourceNameIdx = val_arra(0)
                                m_SetData.General(n).ZoneNameIdx = 0
                                m_SetData.General(n).OutputTerminalNameIdx = 0
                            ' Unknown sound source codes clear all three indices so that no
                            ' partial routing remains.
                            Case Else

                                m_SetData.General(n).SoundSourceNameIdx = 0
                                m_SetData.General(n).OutputTerminalNameIdx = 0
                                m_SetData.General(n).ZoneNameIdx = 0


                                ' 範囲エラー
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 業務設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                ret = 1
                        End Select
                    End If
                End If
                line = line + 1
            Next

            ' VE   CIO
            For n = 0 To m_SetData.Configuration.CmnVeNumber - 1
                ' VE contact inputs reuse the same key family, continuing from the VA numbering.
                ' VE n, input j uses key VA_GENNAME_MAX + n * VE_GENNAME_MAX + j + 1.
                For j = 0 To VE_GENNAME_MAX - 1

                    key = String.Format(SDF_KEY_IO_GENERALCIN_CIN, line + 1)

                    ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        ret_sub = 0

                        ReDim val_arra(UBound(val_str_arra))
                        For i = LBound(val_str_arra) To UBound(val_str_arra)

                            Select Case i

                                Case 0

                                    ret_sub = CInt(CheckInputName(val_str_arra(i)))
                                    If val_str_arra(0).Length > STRING_LENGTH_MAX Then
                                        ' 範囲エラー
                                        ret_sub = 1
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " 名称文字数オーバー=" & val_str_arra(i))
                                        ret = 1
                                    ElseIf ret_sub = INPUTNAME_ERROR Then
                                        ret_sub = 1
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " 名称不正文字=" & val_str_arra(i))
                                        ret = 1
                                    Else
                                        m_SetData.Naming.E(n).CIGenName(j).Name = val_str_arra(i)
                                    End If

                                Case Else

                                    Try

                                        val_arra(i - 1) = Integer.Parse(val_str_arra(i))
                                    Catch ex1 As System.FormatException
                                        ' 範囲エラー
                                        ret_sub = 4
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " 不正整数値=" & val_str_arra(i))
                                        ret = 1
                                    Catch ex As Exception
                                        ' 範囲エラー
                                        ret_sub = 4
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " 不正整数値=" & val_str_arra(i))
                                        ret = 1
                                    End Try
                            End Select
                        Next
                        If ret_sub <> RTC_NOERR Then
                            'エラー既出
                            ret = ret_sub
                        Else
                            Select Case val_arra(0)

                                Case 0
                                    m_SetData.General.Ve(n)(j).SoundSourceNameIdx = val_arra(0)
                                    m_SetData.General.Ve(n)(j).OutputTerminalNameIdx = 0
                                    m_SetData.General.Ve(n)(j).ZoneNameIdx = 0

                                Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10
                                    m_SetData.General.Ve(n)(j).SoundSourceNameIdx = val_arra(0)
                                    m_SetData.General.Ve(n)(j).ZoneNameIdx = 0

                                    If val_str_arra.Length < CIN_ITEM_PRIORITY Then
                                        m_SetData.General.Ve(n)(j).OutputTerminalNameIdx = 0
                                        ' データないエラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " データ無し(出力端子)")
                                        ret = 1
                                    Else
                                        m_SetData.General.Ve(n)(j).OutputTerminalNameIdx = val_arra(1)
                                    End If

                                    If val_str_arra.Length < CIN_ITEM_ZONE Then
                                        m_SetData.General.Ve(n)(j).ZoneNameIdx = 0
                                        ' データないエラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " データ無し(ゾーン)")
                                        ret = 1
                                    Else
                                        If val_arra(2) < 0 OrElse val_arra(2) > ZONE_NAME_MAX Then
                                            m_SetData.General.Ve(n)(j).ZoneNameIdx = 0
                                            ' 範囲エラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " ゾーン範囲外=" & val_arra(2))
                                            ret = 1
                                        Else
                                            m_SetData.General.Ve(n)(j).ZoneNameIdx = val_arra(2)
                                        End If
                                    End If

                                ' A VE rejects code 11 under FreeSpeech EOL as well as under None;
                                ' the VA branch rejects it only under None.
                                Case 11
                                    ' VE の場合
                                    If m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNone _
                                        Or m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolFreeSpeech Then
                                        m_SetData.General.Ve(n)(j).SoundSourceNameIdx = 0
                                        m_SetData.General.Ve(n)(j).ZoneNameIdx = 0

                                        ' 範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                    Else
                                        m_SetData.General.Ve(n)(j).SoundSourceNameIdx = val_arra(0)

                                        If m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNetwork Then

                                            If val_str_arra.Length < CIN_ITEM_PRIORITY Then
                                                m_SetData.General.Ve(n)(j).ZoneNameIdx = 0
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " 音声出力先なし")
                                            Else
                                                If val_arra(1) < 0 OrElse val_arra(1) > ENUM_EOLNETWORK.EnumEolNetwork_Max Then
                                                    m_SetData.General.Ve(n)(j).ZoneNameIdx = 0
                                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " 音声出力先範囲外=" & val_arra(1))
                                                Else
                                                    m_SetData.General.Ve(n)(j).ZoneNameIdx = val_arra(1)
                                                End If

                                            End If
                                        Else
                                            m_SetData.General.Ve(n)(j).ZoneNameIdx = 0
                                        End If
                                    End If
                                Case 12, 14, 15
                                    m_SetData.General.Ve(n)(j).SoundSourceNameIdx = val_arra(0)
                                    m_SetData.General.Ve(n)(j).ZoneNameIdx = 0
                                    m_SetData.General.Ve(n)(j).OutputTerminalNameIdx = 0
                                Case 13
                                    m_SetData.General.Ve(n)(j).SoundSourceNameIdx = val_arra(0)
                                    m_SetData.General.Ve(n)(j).ZoneNameIdx = 0
                                    m_SetData.General.Ve(n)(j).OutputTerminalNameIdx = 0
                                Case Else
                                    m_SetData.General.Ve(n)(j).SoundSourceNameIdx = 0
                                    m_SetData.General.Ve(n)(j).OutputTerminalNameIdx = 0
                                    m_SetData.General.Ve(n)(j).ZoneNameIdx = 0

                                    ' 範囲エラー
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 業務設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                    ret = 1
                            End Select


                        End If
                    End If
                    line = line + 1
                Next
            Next

            ' IO COUT

            line = 0
            ' General output names use VE_OUTPUT_NAME_MAX names per unit, the VA unit included.
            ' Key numbers run on across units: unit n, name j uses key n * VE_OUTPUT_NAME_MAX + j
            ' + 1.
            For n = 0 To v_offset - 1
                For j = 0 To VE_OUTPUT_NAME_MAX - 1

                    key = String.Format(SDF_KEY_IO_GENERALCOUT_COUT, line + 1)

                    ret_sub = GetHashStrValue(hash, key, val_str)
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        i = CInt(CheckInputName(val_str))
                        If val_str.Length > STRING_LENGTH_MAX Then
                            ' 範囲エラー
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：業務出力端子名称" & line + 1 & " 文字数オーバー=" & val_str)
                            ret = 1
                        ElseIf i = INPUTNAME_ERROR Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：業務出力端子名称" & line + 1 & " 不正文字=" & val_str)
                            ret = 1

                        Else
                            Select Case n
                                Case 0
                                    m_SetData.Naming.VaCOGenName(j).Name = val_str
                                Case Else
                                    out_num = n - 1
                                    m_SetData.Naming.E(out_num).COGenName(j).Name = val_str
                            End Select

                        End If
                    End If
                    line = line + 1

                Next

            Next

            '' IO EMG CIN
            line = 0
            ' Emergency contact inputs of the VA unit, keys 1 to VA_EMGNAME_MAX; line again
            ' carries the running number into the VE loop below.
            For n = 0 To VA_EMGNAME_MAX - 1
                key = String.Format(SDF_KEY_IO_EMERGENCYCIN_CIN, n + 1)

                ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                Else

                    ret_sub = 0
                    ReDim val_arra(UBound(val_str_arra))
                    For j = LBound(val_str_arra) To UBound(val_str_arra)
                        Select Case j
                            Case 0

                                ret_sub = CInt(CheckInputName(val_str_arra(j)))
                                If val_str_arra(0).Length > STRING_LENGTH_MAX Then
                                    ' 範囲エラー
                                    ret_sub = 1
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & "名称 文字数オーバー=" & val_str_arra(j))
                                    ret = 1
                                ElseIf ret_sub = INPUTNAME_ERROR Then
                                    ret_sub = 1
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & "名称 不正文字=" & val_str_arra(j))
                                    ret = 1
                                Else
                                    m_SetData.Naming.VaCIEmgName(n).Name = val_str_arra(j)
                                End If

                            Case Else

                                Try
                                    val_arra(j - 1) = Integer.Parse(val_str_arra(j))
                                Catch ex1 As System.FormatException
                                    ' 範囲エラー
                                    ret_sub = 4
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                    ret = 1
                                Catch ex As Exception
                                    ' 範囲エラー
                                    ret_sub = 4
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " 不正整数値=" & val_str_arra(j))
                                    ret = 1
                                End Try

                        End Select
                    Next

                    If ret_sub <> RTC_NOERR Then
                        'エラー既出
                        ret = ret_sub
                    Else
                        Select Case val_arra(0)

                            Case 0
                                m_SetData.Emergency(n).SoundSourceNameIdx = val_arra(0)
                                m_SetData.Emergency(n).OutputTerminalNameIdx = 0
                                m_SetData.Emergency(n).ZoneNameIdx = 0

                            ' Codes 1, 2, 6 and 7 need a zone as the second value and a control
                            ' output as the third. The presence tests compare the field count with
                            ' EMG_ITEM_ZONE and EMG_ITEM_OUT.
                            Case 1, 2, 6, 7

                                m_SetData.Emergency(n).SoundSourceNameIdx = val_arra(0)

                                If val_str_arra.Length < EMG_ITEM_ZONE Then
                                    m_SetData.Emergency(n).ZoneNameIdx = 0

                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " データ無し（ゾーン）")
                                    ret = 1
                                Else
                                    ' The zone must lie within 0 to ZONE_NAME_MAX, or be
                                    ' SURVGRP_DISABLE; a value outside that clears only the zone.
                                    If val_arra(1) < 0 OrElse (val_arra(1) > ZONE_NAME_MAX And val_arra(1) <> SURVGRP_DISABLE) Then
                                        m_SetData.Emergency(n).ZoneNameIdx = 0

                                        ' 範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " ゾーン範囲外=" & val_arra(1))
                                        ret = 1
                                    Else
                                        m_SetData.Emergency(n).ZoneNameIdx = val_arra(1)
                                    End If
                                End If

                                ' A missing control output is logged without changing ret and
                                ' defaults to 0. Data lacking the COM_TIME key but holding
                                ' SDF_KEY_MAINTENANCE_SURVEILLANCE_VA gets
                                ' CEV_OUTPUTTERMINAL_LIST_MAX instead.
                                If val_str_arra.Length < EMG_ITEM_OUT Then
                                    ' データなしエラー
                                    m_SetData.Emergency(n).OutputTerminalNameIdx = 0

                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " データ無し（制御出力）")

                                    key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_COM_TIME, 1)

                                    If Not hash.ContainsKey(key) Then   ' 1.3版以降データは出力端子があれば警報
                                        If hash.ContainsKey(SDF_KEY_MAINTENANCE_SURVEILLANCE_VA) Then  'この項目はvm.sdfがなければ 出力されない
                                            ' ただし 初期値(0)を保持していた場合の場合は 255にする
                                            m_SetData.Emergency(n).OutputTerminalNameIdx = CEV_OUTPUTTERMINAL_LIST_MAX
                                        End If
                                    End If

                                Else
                                    ' The control output may range from 0 to CmnVeNumber + 1, or
                                    ' be SURVGRP_DISABLE. When the zone is SURVGRP_DISABLE, the
                                    ' output is forced to 0 even if the value read was valid.
                                    If val_arra(2) < 0 OrElse (val_arra(2) > m_SetData.Configuration.CmnVeNumber + 1 And val_arra(2) <> SURVGRP_DISABLE) Then
                                        m_SetData.Emergency(n).OutputTerminalNameIdx = 0

                                        ' 範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " 制御出力範囲外=" & val_arra(2))
                                        ret = 1
                                    ElseIf val_arra(1) = SURVGRP_DISABLE Then
                                        ' 表示エラーの設定
                                        m_SetData.Emergency(n).OutputTerminalNameIdx = 0
                                    Else
                                        m_SetData.Emergency(n).OutputTerminalNameIdx = val_arra(2)
                                    End If
                                End If

                            ' Codes 3, 4, 8 and 9 store only the sound source and clear output and
                            ' zone.
                            Case 3, 9
                                m_SetData.Emergency(n).SoundSourceNameIdx = val_arra(0)
                                m_SetData.Emergency(n).OutputTerminalNameIdx = 0
                                m_SetData.Emergency(n).ZoneNameIdx = 0

                            Case 4, 8
                                m_SetData.Emergency(n).SoundSourceNameIdx = val_arra(0)
                                m_SetData.Emergency(n).OutputTerminalNameIdx = 0
                                m_SetData.Emergency(n).ZoneNameIdx = 0

                            ' Code 5 is refused when EOL is None, and also on input index 5.
                            ' Otherwise it follows the same Network EOL destination rule as
                            ' general code 11. Refusals here are logged without changing ret.
                            Case 5
                                If m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNone Then
                                    m_SetData.Emergency(n).SoundSourceNameIdx = 0
                                    m_SetData.Emergency(n).ZoneNameIdx = 0

                                    ' 範囲エラー
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA 非常設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                Else

                                    If n = 5 Then   ' 1011-3051 889 CHIME は補助1おんに入力
                                        m_SetData.Emergency(n).SoundSourceNameIdx = 0

                                        ' 範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA 非常設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                    Else

                                        m_SetData.Emergency(n).SoundSourceNameIdx = val_arra(0)
                                        If m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNetwork Then ' emg 1011-3051 890

                                            If val_str_arra.Length < CIN_ITEM_PRIORITY Then
                                                m_SetData.Emergency(n).ZoneNameIdx = 0
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " 音声出力先なし")
                                            Else
                                                If val_arra(1) < 0 OrElse val_arra(1) > ENUM_EOLNETWORK.EnumEolNetwork_Max Then
                                                    m_SetData.Emergency(n).ZoneNameIdx = 0
                                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " 音声出力先範囲外=" & val_arra(1))
                                                Else
                                                    m_SetData.Emergency(n).ZoneNameIdx = val_arra(1)
                                                End If
                                            End If
                                        Else
                                            m_SetData.Emergency(n).ZoneNameIdx = 0
                                        End If
                                    End If
                                End If

                            Case Else '追加 異常動作させない
                                m_SetData.Emergency(n).SoundSourceNameIdx = 0
                                m_SetData.Emergency(n).OutputTerminalNameIdx = 0
                                m_SetData.Emergency(n).ZoneNameIdx = 0

                                ' 範囲エラー
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000A 非常設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                ret = 1
                        End Select

                        ' 必須では無いデータ
                        If val_str_arra.Length >= 4 Then
                            m_SetData.Emergency(n).ModeIdx = val_arra(3)
                        Else    ' データ無し
                            m_SetData.Emergency(n).ModeIdx = 0
                        End If

                        If val_str_arra.Length >= 5 Then
                            m_SetData.Emergency(n).BreakFuncIdx = val_arra(4)
                        Else    ' データ無し
                            m_SetData.Emergency(n).BreakFuncIdx = 0
                        End If
                    End If
                End If
                line = line + 1
            Next

            ' VE
            For n = 0 To m_SetData.Configuration.CmnVeNumber - 1
                ' VE emergency inputs continue the running key number: VE n, input j uses key
                ' VA_EMGNAME_MAX + n * VE_EMGNAME_MAX + j + 1.
                For j = 0 To VE_EMGNAME_MAX - 1

                    key = String.Format(SDF_KEY_IO_EMERGENCYCIN_CIN, line + 1)

                    ret_sub = GetHashStrValueSplit(hash, key, val_str_arra)
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        ret_sub = 0
                        ReDim val_arra(UBound(val_str_arra))
                        For i = LBound(val_str_arra) To UBound(val_str_arra)
                            Select Case i
                                Case 0

                                    ret_sub = CInt(CheckInputName(val_str_arra(i)))
                                    If val_str_arra(0).Length > STRING_LENGTH_MAX Then
                                        ' 範囲エラー
                                        ret_sub = 1
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 名称文字数オーバー=" & val_str_arra(i))
                                        ret = 1
                                    ElseIf ret_sub = INPUTNAME_ERROR Then
                                        ret_sub = 1
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 名称不正文字=" & val_str_arra(i))
                                        ret = 1
                                    Else
                                        m_SetData.Naming.E(n).CIEmgName(j).Name = val_str_arra(i)
                                    End If

                                Case Else

                                    Try
                                        val_arra(i - 1) = Integer.Parse(val_str_arra(i))
                                    Catch ex1 As System.FormatException
                                        ' 範囲エラー
                                        ret_sub = 4
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 不正整数値=" & val_str_arra(i))
                                        ret = 1
                                    Catch ex As Exception
                                        ' 範囲エラー
                                        ret_sub = 4
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 不正整数値=" & val_str_arra(i))
                                        ret = 1
                                    End Try

                            End Select
                        Next

                        If ret_sub <> RTC_NOERR Then
                            'エラー既出
                            ret = ret_sub
                        Else
                            Select Case val_arra(0)
                                Case 0

                                    m_SetData.Emergency.Ve(n)(j).SoundSourceNameIdx = val_arra(0)
                                    m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = 0
                                    m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0

                                ' Output terminal is cleared first, so an entry that fails the
                                ' output checks below never keeps a stale value.
                                Case 1, 2, 6, 7
                                    m_SetData.Emergency.Ve(n)(j).SoundSourceNameIdx = val_arra(0)
                                    m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = 0


                                    If val_str_arra.Length < EMG_ITEM_ZONE Then

                                        m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0

                                        ' データないエラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " データ無し（ゾーン）")
                                        ret = 1
                                    Else
                                        ' Same zone and control output rules as the VA branch,
                                        ' with the upper bound CmnVeNumber + 1 taken from the
                                        ' current VE count.
                                        If val_arra(1) < 0 OrElse (val_arra(1) > ZONE_NAME_MAX And val_arra(1) <> SURVGRP_DISABLE) Then
                                            m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0

                                            ' 範囲エラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " ゾーン範囲外=" & val_arra(1))
                                            ret = 1
                                        Else
                                            m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = val_arra(1)
                                        End If
                                    End If

                                    If val_str_arra.Length < EMG_ITEM_OUT Then
                                        m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = 0

                                        ' データないエラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " データ無し（制御出力）")

                                        key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_COM_TIME, 1)

                                        If Not hash.ContainsKey(key) Then
                                            If hash.ContainsKey(SDF_KEY_MAINTENANCE_SURVEILLANCE_VA) Then
                                                m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = CEV_OUTPUTTERMINAL_LIST_MAX
                                            End If
                                        End If

                                    Else
                                        If val_arra(2) < 0 OrElse (val_arra(2) > m_SetData.Configuration.CmnVeNumber + 1 And val_arra(2) <> SURVGRP_DISABLE) Then
                                            m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = 0

                                            ' 範囲エラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 制御出力範囲外=" & val_arra(2))
                                            ret = 1
                                        ElseIf val_arra(1) = SURVGRP_DISABLE Then
                                            ' 表示エラーの設定
                                            m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = 0
                                        Else
                                            m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = val_arra(2)
                                        End If
                                    End If
                                Case 3, 9
                                    m_SetData.Emergency.Ve(n)(j).SoundSourceNameIdx = val_arra(0)
                                    m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = 0
                                    m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0

                                Case 4, 8
                                    m_SetData.Emergency.Ve(n)(j).SoundSourceNameIdx = val_arra(0)
                                    m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = 0
                                    m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0

                                Case 5
                                    ' VE code 5 is refused under None or FreeSpeech EOL, and on
                                    ' input index 5; otherwise it follows the Network EOL
                                    ' destination rule.
                                    If m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNone Or m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolFreeSpeech Then
                                        m_SetData.Emergency.Ve(n)(j).SoundSourceNameIdx = 0
                                        m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0
                                        ' 範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                    ElseIf j = 5 Then
                                        m_SetData.Emergency.Ve(n)(j).SoundSourceNameIdx = 0
                                        '  範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000VA 非常設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                    Else
                                        m_SetData.Emergency.Ve(n)(j).SoundSourceNameIdx = val_arra(0)

                                        If m_SetData.Configuration.CmnEOL = ENUM_CONF_EOL.EnumConfEolNetwork Then

                                            If val_str_arra.Length < CIN_ITEM_PRIORITY Then
                                                m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0
                                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 音声出力先なし")
                                            Else
                                                If val_arra(1) < 0 OrElse val_arra(1) > ENUM_EOLNETWORK.EnumEolNetwork_Max Then
                                                    m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0
                                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 音声出力先範囲外=" & val_arra(1))
                                                Else
                                                    m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = val_arra(1)
                                                End If
                                            End If
                                        Else
                                            m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0
                                        End If
                                    End If
                                Case Else
                                    m_SetData.Emergency.Ve(n)(j).SoundSourceNameIdx = 0
                                    m_SetData.Emergency.Ve(n)(j).OutputTerminalNameIdx = 0
                                    m_SetData.Emergency.Ve(n)(j).ZoneNameIdx = 0

                                    ' 範囲エラー
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：VM-3000E/" & n + 1 & " 非常設定－端子 CIN" & line + 1 & " 音源範囲外=" & val_arra(0))
                                    ret = 1
                            End Select

                            ' 必須では無いデータ

                            If val_str_arra.Length >= 4 Then
                                m_SetData.Emergency.Ve(n)(j).ModeIdx = val_arra(3)
                            Else
                                m_SetData.Emergency.Ve(n)(j).ModeIdx = 0    ' データ無し
                            End If

                            If val_str_arra.Length >= 5 Then
                                m_SetData.Emergency.Ve(n)(j).BreakFuncIdx = val_arra(4)
                            Else
                                m_SetData.Emergency.Ve(n)(j).BreakFuncIdx = 0   ' データ無し
                            End If
                        End If
                    End If
                    line = line + 1
                Next

            Next

            ' IO EMG COUT
            line = 0

            ' Emergency output names: three per unit, numbered continuously, VA first. Unit n,
            ' name j uses key n * 3 + j + 1.
            For n = 0 To v_offset - 1
                For j = 0 To 2

                    key = String.Format(SDF_KEY_IO_EMERGENCYCOUT_COUT, line + 1)

                    ret_sub = GetHashStrValue(hash, key, val_str)
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        i = CInt(CheckInputName(val_str))
                        If val_str.Length > STRING_LENGTH_MAX Then
                            ' 範囲エラー
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：非常出力端子名称" & line + 1 & " 文字数オーバー=" & val_str)
                            ret = 1
                        ElseIf i = INPUTNAME_ERROR Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：非常出力端子名称" & line + 1 & " 不正文字=" & val_str)
                            ret = 1

                        Else

                            Select Case n

                                Case 0
                                    m_SetData.Naming.VaCOEmgName(j).Name = val_str
                                Case Else
                                    out_num = n - 1
                                    m_SetData.Naming.E(out_num).COEmgName(j).Name = val_str
                            End Select

                        End If
                    End If
                    line = line + 1

                Next

            Next

            '' General Priority Input

            line = 0
            ' line indexes both TB_GenPriorityRange and the Priority array. Input rows come first,
            ' then six EV rows, then one row per RM200 unit, so each loop must advance line
            ' exactly once per entry.
            For n = 0 To SYSTEM_IF_MAX - 1

                key = String.Format(SDF_KEY_PRIORITY_PRIORITY_INPUT, n + 1)

                ret_sub = GetHashIntValueSplit(hash, key, val_arra)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                Else

                    ' データ数チェック
                    If val_arra.Length < 2 Then
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & " データ無し")
                        ret = 1
                    Else
                        ' 値チェック

                        If val_arra(0) < TB_GenPriorityRange(line, 0) OrElse val_arra(0) > TB_GenPriorityRange(line, 1) Then

                            ' 範囲エラー
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & "範囲外=" & val_arra(0))
                            ret = 1
                        Else
                            m_SetData.General.Priority(line) = val_arra(0)
                        End If

                        '' PreAnnounce
                        Select Case val_arra(1)

                            Case 0
                                m_SetData.Naming(line).PreAnnounceTone = 0

                            Case 1
                                If val_arra.Length < 3 Then
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & " データ無し（チャイム音）")
                                    ret = 1
                                Else
                                    If val_arra(2) < 1 OrElse val_arra(2) > 4 Then
                                        m_SetData.Naming(line).PreAnnounceTone = 0

                                        ' 範囲エラー
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & "チャイム音範囲外=" & val_arra(2))
                                        ret = 1
                                    Else

                                        m_SetData.Naming(line).PreAnnounceTone = val_arra(2)
                                    End If
                                End If

                            Case Else

                                m_SetData.Naming(line).PreAnnounceTone = 0

                                ' 範囲エラー
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & "プリアナウンストーンon/off範囲外=" & val_arra(1))
                                ret = 1
                        End Select

                    End If
                End If

                line = line + 1
            Next

            For n = 0 To 5

                key = String.Format(SDF_KEY_PRIORITY_PRIORITY_EV, n + 1)

                ' EV priorities are single values checked against the six rows that follow the
                ' input rows.
                ret_sub = GetHashIntValue(hash, key, val)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                Else

                    ' 値チェック
                    If val < TB_GenPriorityRange(line, 0) OrElse val > TB_GenPriorityRange(line, 1) Then
                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 EV" & n + 1 & "範囲外=" & val)
                        ret = 1
                    Else
                        m_SetData.General.Priority(line) = val
                    End If
                End If

                line = line + 1
            Next

            For n = 0 To RM200_NUMBER_MAX - 1

                ' Only placed RM200 units, under kind code 6+n, are read. The line increment sits
                ' outside this If, so an unplaced unit still uses up its row and the later rows
                ' stay aligned.
                If GetVaRmKindPos(6 + n, vk_pos, rm_pos) Then

                    key = String.Format(SDF_KEY_PRIORITY_PRIORITY_RM, n + 1)

                    ret_sub = GetHashIntValueSplit(hash, key, val_arra)
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        ' データ数チェック
                        If val_arra.Length < 2 Then

                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & " データ無し")
                            ret = 1

                        Else

                            ' 値チェック
                            If val_arra(0) < TB_GenPriorityRange(line, 0) OrElse val_arra(0) > TB_GenPriorityRange(line, 1) Then

                                ' 範囲エラー
                                Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & "範囲外=" & val_arra(0))
                                ret = 1
                            Else
                                m_SetData.General.Priority(line) = val_arra(0)
                            End If

                            '' PreAnnounce
                            Select Case val_arra(1)

                                Case 0
                                    ' For RM200 units the tone is stored on the AI slot that
                                    ' GetAiRmInfo reported for kind code 6+n; a unit with no such
                                    ' slot keeps no tone.
                                    For j = LBound(aiinfo_arra) To UBound(aiinfo_arra)
                                        If aiinfo_arra(j) = 6 + n Then
                                            m_SetData.Naming.VaAIRm(j).PreAnnounceTone = 0
                                            Exit For
                                        End If

                                    Next
                                Case 1

                                    If val_arra.Length < 3 Then
                                        Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & " データ無し（チャイム音）")
                                        ret = 1
                                    Else
                                        If val_arra(2) < 1 OrElse val_arra(2) > 4 Then
                                            For j = LBound(aiinfo_arra) To UBound(aiinfo_arra)
                                                If aiinfo_arra(j) = 6 + n Then
                                                    m_SetData.Naming.VaAIRm(j).PreAnnounceTone = 0
                                                    Exit For
                                                End If

                                            Next

                                            ' 範囲エラー
                                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & "チャイム音範囲外=" & val_arra(2))
                                            ret = 1
                                        Else
                                            For j = LBound(aiinfo_arra) To UBound(aiinfo_arra)
                                                If aiinfo_arra(j) = 6 + n Then
                                                    m_SetData.Naming.VaAIRm(j).PreAnnounceTone = val_arra(2)
                                                    Exit For
                                                End If

                                            Next
                                        End If
                                    End If

                                Case Else
                                    For j = LBound(aiinfo_arra) To UBound(aiinfo_arra)
                                        If aiinfo_arra(j) = 6 + n Then
                                            m_SetData.Naming.VaAIRm(j).PreAnnounceTone = 0
                                            Exit For
                                        End If

                                    Next
                                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 INPUT" & n + 1 & "プリアナウンストーンon/off範囲外=" & val_arra(1))
                                    ret = 1

                            End Select

                        End If

                    End If
                End If
                line = line + 1
            Next

            ' VE LOC

            For n = 0 To m_SetData.Configuration.CmnVeNumber - 1
                ' Local input priority is read only for VEs whose LocalInput, parsed earlier, is
                ' EnumConfLocalInputVmBgm. It is checked against range row 0.
                If m_SetData.Configuration.Ve(n).LocalInput = ENUM_CONF_LOCALINPUT.EnumConfLocalInputVmBgm Then
                    key = String.Format(SDF_KEY_PRIORITY_PRIORITY_E, n + 1)
                    ret_sub = GetHashIntValue(hash, key, val)
                    If ret_sub <> RTC_NOERR Then
                        ret = ret_sub
                    Else
                        If val < TB_GenPriorityRange(0, 0) OrElse val > TB_GenPriorityRange(0, 1) Then
                            Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 優先順範囲外=" & val)
                            ret = 1
                        Else
                            m_SetData.General.Priority.LocalInputPriority(n) = val
                        End If
                    End If
                End If
            Next

            ' VA
            key = SDF_KEY_PRIORITY_PRIORITY_PRIORITY
            ret_sub = GetHashIntValue(hash, key, val)
            If ret_sub <> RTC_NOERR Then
                ret = ret_sub
            Else
                ' The VA priority control flag accepts only 0 or 1.
                If val <> 0 AndAlso val <> 1 Then
                    Logging(WarningLevel, "警告：設定データファイル（テキスト）：優先度 優先順範囲外=" & val)
                    ret = 1
                Else
                    m_SetData.General.Priority.Control = val
                End If
            End If


            ' SURVEILANCE 必須では無いデータ
            surv_flag = False

            key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_COM_TIME, 1)

            ' The first surveillance COM_TIME key marks the newer surveillance data format;
            ' surveillance data is optional as a whole.
            If hash.ContainsKey(key) Then
                surv_flag = True
            End If

            If surv_flag Then

                ' Loads the surveillance timing, then each group from 0 to SURV_GROUP_IDX_MAX that
                ' has its own VA group key; groups without a key are left untouched.
                Call SetMemoryFromSurvTime(hash)

                Dim grp_idx As Integer

                For grp_idx = 0 To SURV_GROUP_IDX_MAX
                    key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_VA, grp_idx + 1)
                    If hash.ContainsKey(key) Then
                        ret_sub = SetMemoryFromSurvGroup(grp_idx, hash)
                        If ret_sub <> RTC_NOERR Then
                            ret = ret_sub
                        End If
                    End If
                Next

            ElseIf hash.ContainsKey(SDF_KEY_MAINTENANCE_SURVEILLANCE_VA) Then
                ' Otherwise, data holding only the SDF_KEY_MAINTENANCE_SURVEILLANCE_VA key is read
                ' in its older layout and then passed through ConvertSurvAckEvent. With neither
                ' key, surveillance settings are not touched.
                ret_sub = SetMemoryFromSurvOld(hash)
                If ret_sub <> RTC_NOERR Then
                    ret = ret_sub
                End If
                ConvertSurvAckEvent()
            End If

        Catch ex As Exception
            ' Any exception not caught inside a section ends parsing at that point with code 1.
            ' Values stored before it remain in m_SetData.
            ret = 1
        End Try

' Reached both after normal completion and straight from the header-name mismatch, so ret is
' returned in either case.
End1:

        Return ret

    End Function

End Module
