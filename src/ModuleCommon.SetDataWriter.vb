Imports System.IO
Imports System.Text

Partial Public Module ModuleCommon

    ' Written for a surveillance time with no start hour (Hour = -1).
    Private Const SDF_VAL_SURV_TIME_NONE As String = "--:--"

#Region "設定データファイル（テキスト）書き出し"
    ''' <summary>
    ''' Nothing to adjust before output: every value the writer puts out is taken from m_SetData as it
    ''' is, and the values the file leaves out (standby and sub amplifier counts, RM IDs) are derived
    ''' again by the reader from the system type and the placement.
    ''' </summary>
    Public Sub AdjustSetData()
    End Sub

    ''' <summary>
    ''' Setデータファイル（テキスト）へ、メモリから書き出し
    ''' Writes m_SetData as the text that SaveSetDataFileText and SetMemoryFromSetDataFileText read:
    ''' the title, then one [block] per section with "key = value" lines, and "-key = value"
    ''' sub-items under the item line before them. Every key the reader reads is written, in the
    ''' reader's order and with its numbering. A file that cannot be written raises its exception to
    ''' the caller.
    ''' </summary>
    ''' <param name="fName">[IN]Setデータファイル（テキスト）</param>
    ''' <param name="enc">[IN]テキストファイルエンコード</param>
    Public Sub OutputSetDataFileText(ByVal fName As String, ByVal enc As Encoding)
        Dim cnf As ClassConfigurationData = m_SetData.Configuration
        Dim veNum As Integer = cnf.CmnVeNumber
        Dim aiinfo_arra(SYSTEM_RM_MAX - 1) As Integer
        Dim row, col As Integer
        Dim n, j, pos, line As Integer
        Dim vals As ArrayList

        GetAiRmInfo(aiinfo_arra)

        Using sw As New StreamWriter(fName, False, enc)
            ' The same line ends on every platform, so files written here and on Windows compare equal.
            sw.NewLine = ControlChars.CrLf

            sw.WriteLine(SDF_VAL_TITLE)

            '----- HEADER -----
            WriteSdfBlock(sw, SDF_ID_HEADER)
            WriteSdfItem(sw, SDF_ID_HEADER_DATE, DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture))
            WriteSdfItem(sw, SDF_ID_HEADER_VER, SDF_VAL_VERSION)
            WriteSdfItem(sw, SDF_ID_HEADER_NAME, SDF_VAL_HEADER_NAME)

            '----- CONFIGURATION -----
            WriteSdfBlock(sw, SDF_ID_CONFIG)
            WriteSdfItem(sw, SDF_ID_CONFIG_VM3000E, veNum)
            WriteSdfItem(sw, SDF_ID_CONFIG_EMGSTARTMSG, m_SetData.Emergency.TalkChime)

            ' Each unit line holds the RM-320F (RM-210) count and the position p = row * SWITCH_COUNT
            ' + slot + 1 of its kind code in VaRmKind, 0 when the unit is not placed.
            WriteSdfItem(sw, SDF_ID_CONFIG_RM300MF, cnf.VaMfNumber)
            For n = 0 To RM300_NUMBER_MAX - 1
                pos = 0
                If GetVaRmKindPos(1 + n, row, col) Then
                    pos = row * SWITCH_COUNT + col + 1
                End If
                WriteSdfSubItem(sw, String.Format(SDF_ID_CONFIG_RM300MF_RM, n + 1), JoinSdfValues(cnf.VaMf(n).Rm320Number, pos))
            Next
            WriteSdfItem(sw, SDF_ID_CONFIG_RM200M, cnf.VaRmNumber)
            For n = 0 To RM200_NUMBER_MAX - 1
                pos = 0
                If GetVaRmKindPos(6 + n, row, col) Then
                    pos = row * SWITCH_COUNT + col + 1
                End If
                WriteSdfSubItem(sw, String.Format(SDF_ID_CONFIG_RM200M_RM, n + 1), JoinSdfValues(cnf(n).Rm210Number, pos))
            Next

            WriteSdfItem(sw, SDF_ID_CONFIG_EXTAMP, cnf.SystemType)
            WriteSdfItem(sw, SDF_ID_CONFIG__EXTATT, cnf.CmnExternalAtt)
            vals = New ArrayList
            For line = 0 To SYSTEM_RM_SW_MAX + 1
                vals.Add(If(m_SetData.Att(line), 1, 0))
            Next
            WriteSdfSubItem(sw, SDF_ID_CONFIG_EACHATT_VA, JoinSdfValues(vals.ToArray()))
            For n = 0 To veNum - 1
                vals = New ArrayList
                For line = 0 To SYSTEM_RM_SW_MAX + 1
                    vals.Add(If(m_SetData.Att.E(n, line), 1, 0))
                Next
                WriteSdfSubItem(sw, String.Format(SDF_ID_CONFIG_EACHATT_E, n + 1), JoinSdfValues(vals.ToArray()))
            Next
            WriteSdfItem(sw, SDF_ID_CONFIG__EOL, cnf.CmnEOL)

            WriteSdfItemId(sw, SDF_ID_CONFIG_LOCALRM)
            For n = 0 To veNum - 1
                WriteSdfSubItem(sw, String.Format(SDF_ID_CONFIG_LOCALRM_VM, n + 1), cnf.Ve(n).RmNumber)
            Next

            ' The set data holds no remote VOL, so every one is written as "none".
            For n = 0 To SYSTEM_RMTVOL_MAX - 1
                WriteSdfItem(sw, String.Format(SDF_ID_CONFIG_REMTVOL, n + 1), CInt(ENUM_CONF_REMOTEROL.EnumConfRemoteRolNone))
            Next

            WriteSdfItemId(sw, SDF_ID_CONFIG_LOCALINPUT)
            For n = 0 To veNum - 1
                WriteSdfSubItem(sw, String.Format(SDF_ID_CONFIG_LOCALINPUT_E, n + 1), cnf.Ve(n).LocalInput)
            Next

            '----- ZONE -----
            ' Name, then the 1-based output lines that are on, within the lines of the fitted units.
            WriteSdfBlock(sw, SDF_ID_ZONE)
            For line = 0 To SYSTEM_ZONE_MAX - 1
                vals = New ArrayList
                vals.Add(m_SetData(line).Name)
                For pos = 0 To (veNum + 1) * SURVEILLANCE_GROUP_MAX - 1
                    If m_SetData(line)(pos) <> 0 Then
                        vals.Add(pos + 1)
                    End If
                Next
                WriteSdfItem(sw, String.Format(SDF_ID_ZONE_ZONE, line + 1), JoinSdfValues(vals.ToArray()))
            Next

            '----- EMERGENCY SW -----
            ' The fireman's microphone value is read but not kept, so 0 is written.
            WriteSdfBlock(sw, SDF_ID_ENERGENCYSW)
            WriteSdfItemId(sw, SDF_ID_ENERGENCYSW_VASW)
            WriteSdfSubItem(sw, SDF_ID_ENERGENCYSW_VASW_FIREMANSMIC, 0)
            WriteSdfSubItem(sw, SDF_ID_ENERGENCYSW_VASW_EMGSW, m_SetData.Emergency.Sw.Emergency)
            WriteSdfSubItem(sw, SDF_ID_ENERGENCYSW_VASW_EVACSW, m_SetData.Emergency.Sw.Evacuate)
            WriteSdfSubItem(sw, SDF_ID_ENERGENCYSW_VASW_ALERTSW, m_SetData.Emergency.Sw.Alert)
            WriteSdfSubItem(sw, SDF_ID_ENERGENCYSW_VASW_RESETSW, m_SetData.Emergency.Sw.Reset)

            '----- INPUT / OUTPUT -----
            WriteSdfBlock(sw, SDF_ID_INPUT)
            WriteSdfItemId(sw, SDF_ID_INPUT_VAAI)
            For n = 0 To VAAI_NUM - 1
                WriteSdfSubItem(sw, String.Format(SDF_ID_INPUT_VAAI_INPUT, n + 1), m_SetData.Naming(n).Name)
            Next
            For n = 0 To VAAIBGM_NUM - 1
                WriteSdfSubItem(sw, String.Format(SDF_ID_INPUT_VAAI_BGM, n + 1), m_SetData.Naming.VaAIBgm(n).Name)
            Next
            ' An RM name is kept on the VaAIRm slot that GetAiRmInfo gives its kind code; a unit
            ' without a slot has no name line.
            For n = 0 To RM300_NUMBER_MAX - 1
                j = Array.IndexOf(aiinfo_arra, 1 + n)
                If j >= 0 Then
                    WriteSdfSubItem(sw, String.Format(SDF_ID_INPUT_VAAI_RM300MF, n + 1), m_SetData.Naming.VaAIRm(j).Name)
                End If
            Next
            For n = 0 To RM200_NUMBER_MAX - 1
                j = Array.IndexOf(aiinfo_arra, 6 + n)
                If j >= 0 Then
                    WriteSdfSubItem(sw, String.Format(SDF_ID_INPUT_VAAI_RM200M, n + 1), m_SetData.Naming.VaAIRm(j).Name)
                End If
            Next

            ' Output names are numbered across the units: the VA, then each VE.
            WriteSdfBlock(sw, SDF_ID_OUTPUT)
            line = 0
            For n = 0 To veNum
                For j = 0 To SURVEILLANCE_GROUP_MAX - 1
                    If n = 0 Then
                        WriteSdfItem(sw, String.Format(SDF_ID_OUTPUT_OUTPUT, line + 1), m_SetData.Naming.VaAOName(j).Name)
                    Else
                        WriteSdfItem(sw, String.Format(SDF_ID_OUTPUT_OUTPUT, line + 1), m_SetData.Naming.E(n - 1).AOName(j).Name)
                    End If
                    line = line + 1
                Next
            Next

            '----- RM -----
            ' Switch lines of a placed unit: its own switches "name,function", then the switches of
            ' its RM-320F (RM-200M: the ten R switches, then its RM-210) "name,function,output,zone",
            ' numbered on from the own switches.
            WriteSdfBlock(sw, SDF_ID_RM)
            For n = 0 To RM300_NUMBER_MAX - 1
                If GetVaRmKindPos(1 + n, row, col) Then
                    WriteSdfItemId(sw, String.Format(SDF_ID_RM_EMGRM, n + 1))
                    line = 0
                    For j = 0 To SWITCH_COUNT - 1
                        WriteSdfSubItem(sw, String.Format(SDF_ID_RM_EMGRM_SW, line + 1), JoinSdfSw(cnf.VaMf(n).Sw(j), False))
                        line = line + 1
                    Next
                    For pos = 0 To cnf.VaMf(n).Rm320Number - 1
                        For j = 0 To RM320_SW_IDX_MAX
                            WriteSdfSubItem(sw, String.Format(SDF_ID_RM_EMGRM_SW, line + 1), JoinSdfSw(cnf.VaMf(n).Rm320(pos).Sw(j), True))
                            line = line + 1
                        Next
                    Next
                End If
            Next
            For n = 0 To RM200_NUMBER_MAX - 1
                If GetVaRmKindPos(6 + n, row, col) Then
                    WriteSdfItemId(sw, String.Format(SDF_ID_RM_RM, n + 1))
                    line = 0
                    For j = 0 To SWITCH_COUNT - 1
                        WriteSdfSubItem(sw, String.Format(SDF_ID_RM_RM_SW, line + 1), JoinSdfSw(cnf(n).LSw(j), False))
                        line = line + 1
                    Next
                    For j = 0 To RM_RSW_IDX_MAX
                        WriteSdfSubItem(sw, String.Format(SDF_ID_RM_RM_SW, line + 1), JoinSdfSw(cnf(n).RSw(j), True))
                        line = line + 1
                    Next
                    For pos = 0 To cnf(n).Rm210Number - 1
                        For j = 0 To RM210_SW_IDX_MAX
                            WriteSdfSubItem(sw, String.Format(SDF_ID_RM_RM_SW, line + 1), JoinSdfSw(cnf(n).Rm210(pos).Sw(j), True))
                            line = line + 1
                        Next
                    Next
                End If
            Next

            '----- IO -----
            ' Inputs and outputs are numbered across the units: the VA's, then each VE's.
            WriteSdfBlock(sw, SDF_ID_IO)
            WriteSdfItemId(sw, SDF_ID_IO_GENERALCIN)
            line = 0
            For n = 0 To VA_GENNAME_MAX - 1
                WriteSdfSubItem(sw, String.Format(SDF_ID_IO_GENERALCIN_CIN, line + 1), JoinSdfGenCin(m_SetData.Naming.VaCIGenName(n).Name, m_SetData.General(n)))
                line = line + 1
            Next
            For n = 0 To veNum - 1
                For j = 0 To VE_GENNAME_MAX - 1
                    WriteSdfSubItem(sw, String.Format(SDF_ID_IO_GENERALCIN_CIN, line + 1), JoinSdfGenCin(m_SetData.Naming.E(n).CIGenName(j).Name, m_SetData.General.Ve(n)(j)))
                    line = line + 1
                Next
            Next

            WriteSdfItemId(sw, SDF_ID_IO_GENERALCOUT)
            line = 0
            For n = 0 To veNum
                For j = 0 To VE_OUTPUT_NAME_MAX - 1
                    If n = 0 Then
                        WriteSdfSubItem(sw, String.Format(SDF_ID_IO_GENERALCOUT_COUT, line + 1), m_SetData.Naming.VaCOGenName(j).Name)
                    Else
                        WriteSdfSubItem(sw, String.Format(SDF_ID_IO_GENERALCOUT_COUT, line + 1), m_SetData.Naming.E(n - 1).COGenName(j).Name)
                    End If
                    line = line + 1
                Next
            Next

            WriteSdfItemId(sw, SDF_ID_IO_EMERGENCYCIN)
            line = 0
            For n = 0 To VA_EMGNAME_MAX - 1
                WriteSdfSubItem(sw, String.Format(SDF_ID_IO_EMERGENCYCIN_CIN, line + 1), JoinSdfEmgCin(m_SetData.Naming.VaCIEmgName(n).Name, m_SetData.Emergency(n)))
                line = line + 1
            Next
            For n = 0 To veNum - 1
                For j = 0 To VE_EMGNAME_MAX - 1
                    WriteSdfSubItem(sw, String.Format(SDF_ID_IO_EMERGENCYCIN_CIN, line + 1), JoinSdfEmgCin(m_SetData.Naming.E(n).CIEmgName(j).Name, m_SetData.Emergency.Ve(n)(j)))
                    line = line + 1
                Next
            Next

            WriteSdfItemId(sw, SDF_ID_IO_EMERGENCYCOUT)
            line = 0
            For n = 0 To veNum
                For j = 0 To 2
                    If n = 0 Then
                        WriteSdfSubItem(sw, String.Format(SDF_ID_IO_EMERGENCYCOUT_COUT, line + 1), m_SetData.Naming.VaCOEmgName(j).Name)
                    Else
                        WriteSdfSubItem(sw, String.Format(SDF_ID_IO_EMERGENCYCOUT_COUT, line + 1), m_SetData.Naming.E(n - 1).COEmgName(j).Name)
                    End If
                    line = line + 1
                Next
            Next

            '----- PRIORITY -----
            ' General.Priority rows: the inputs, the six EVs, then the RM-200Ms. Inputs and RMs carry
            ' "priority,pre-announce on/off,tone".
            WriteSdfBlock(sw, SDF_ID_PRIORITY)
            WriteSdfItemId(sw, SDF_ID_PRIORITY_PRIORITY)
            line = 0
            For n = 0 To SYSTEM_IF_MAX - 1
                WriteSdfSubItem(sw, String.Format(SDF_ID_PRIORITY_PRIORITY_INPUT, n + 1), JoinSdfPriority(m_SetData.General.Priority(line), m_SetData.Naming(line).PreAnnounceTone))
                line = line + 1
            Next
            For n = 0 To 5
                WriteSdfSubItem(sw, String.Format(SDF_ID_PRIORITY_PRIORITY_EV, n + 1), m_SetData.General.Priority(line))
                line = line + 1
            Next
            For n = 0 To RM200_NUMBER_MAX - 1
                If GetVaRmKindPos(6 + n, row, col) Then
                    j = Array.IndexOf(aiinfo_arra, 6 + n)
                    WriteSdfSubItem(sw, String.Format(SDF_ID_PRIORITY_PRIORITY_RM, n + 1), JoinSdfPriority(m_SetData.General.Priority(line), If(j >= 0, m_SetData.Naming.VaAIRm(j).PreAnnounceTone, 0)))
                End If
                line = line + 1
            Next
            For n = 0 To veNum - 1
                If cnf.Ve(n).LocalInput = ENUM_CONF_LOCALINPUT.EnumConfLocalInputVmBgm Then
                    WriteSdfSubItem(sw, String.Format(SDF_ID_PRIORITY_PRIORITY_E, n + 1), m_SetData.General.Priority.LocalInputPriority(n))
                End If
            Next
            WriteSdfSubItem(sw, SDF_ID_PRIORITY_PRIORITY__PRIORITY, m_SetData.General.Priority.Control)

            '----- MAINTENANCE (surveillance) -----
            WriteSdfBlock(sw, SDF_ID_MAINTENANCE)
            WriteSdfItemId(sw, SDF_ID_MAINTENANCE_SURVEILLANCE)
            For n = 0 To SURV_TIME_ITEM_IDX_MAX
                WriteSdfSubItem(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_COM, n + 1), JoinSdfSurvTime(m_SetData.SurvTime(n)))
            Next
            For n = 0 To SURV_GROUP_IDX_MAX
                WriteSdfSurvGroup(sw, n)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' One surveillance group, as SetMemoryFromSurvGroup reads it. Per-unit keys of the battery,
    ''' earth, charger and extension amplifier items are numbered from 0 (the VA); the VE and RM keys
    ''' from 1.
    ''' </summary>
    Private Sub WriteSdfSurvGroup(ByVal sw As StreamWriter, ByVal iSurv As Integer)
        Dim grp As ClassSurvGroup = m_SetData.SurvGroup(iSurv)
        Dim veNum As Integer = m_SetData.Configuration.CmnVeNumber
        Dim row, col As Integer
        Dim id As Integer

        WriteSdfItemId(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_GRP, iSurv + 1))
        WriteSdfSubItem(sw, SDF_ID_MAINTENANCE_SURVEILLANCE_NAME, grp.GroupName)
        WriteSdfSubItem(sw, SDF_ID_MAINTENANCE_SURVEILLANCE_OUTPUT, grp.StatusOutput)
        WriteSdfSubItem(sw, SDF_ID_MAINTENANCE_SURVEILLANCE_VA, grp(0).OnOff(0, 0))
        WriteSdfSubItem(sw, SDF_ID_MAINTENANCE_SURVEILLANCE_EVDATA, grp(1).OnOff(0, 0))
        For id = 0 To veNum - 1
            WriteSdfSubItem(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_E, id + 1), grp(2).OnOff(0, id))
        Next
        For id = 0 To 3
            If GetVaRmKindPos(1 + id, row, col) Then
                WriteSdfSubItem(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_EMGRM, id + 1), grp(3).OnOff(0, id))
            End If
        Next
        For id = 0 To veNum
            WriteSdfSubItem(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_BATTERY, id), grp(4).OnOff(0, id))
        Next
        WriteSdfSurvLines(sw, SDF_ID_MAINTENANCE_SURVEILLANCE_SPSHORT, grp(5))
        For id = 0 To veNum
            WriteSdfSubItem(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_EARTH, id), grp(6).OnOff(0, id))
        Next
        For id = 0 To veNum
            WriteSdfSubItem(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_DS, id), grp(7).OnOff(0, id))
        Next
        WriteSdfSurvLines(sw, SDF_ID_MAINTENANCE_SURVEILLANCE_EMGCIN, grp(8))
        For id = 0 To 3
            If GetVaRmKindPos(6 + id, row, col) Then
                WriteSdfSubItem(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_RM, id + 1), grp(9).OnOff(0, id))
            End If
        Next
        For id = 0 To veNum
            WriteSdfSubItem(sw, String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_EXTAMP, id), grp(10).OnOff(0, id))
        Next
        WriteSdfSubItem(sw, SDF_ID_MAINTENANCE_SURVEILLANCE_STANDBY, grp(SURV_ITEM_IDX_MAX).OnOff(0, 0))
    End Sub

    ''' <summary>
    ''' A per-line item (speaker open/short, emergency terminal): the flat numbers 1 to (VE + 1) * 6
    ''' of the cells that are on, six per unit. The reader only switches listed cells on, and takes a
    ''' missing key as "none on" while it rejects an empty value, so the line is left out when no
    ''' cell is on.
    ''' </summary>
    Private Sub WriteSdfSurvLines(ByVal sw As StreamWriter, ByVal key As String, ByVal surv As ClassSurvData)
        Dim vals As New ArrayList
        Dim unit, idx As Integer

        For unit = 0 To m_SetData.Configuration.CmnVeNumber
            For idx = 0 To 5
                If surv.OnOff(idx, unit) <> 0 Then
                    vals.Add(unit * 6 + idx + 1)
                End If
            Next
        Next
        If vals.Count > 0 Then
            WriteSdfSubItem(sw, key, JoinSdfValues(vals.ToArray()))
        End If
    End Sub

    Private Sub WriteSdfBlock(ByVal sw As StreamWriter, ByVal block As String)
        sw.WriteLine(SDF_LITEM_ID(0) & block & SDF_LITEM_ID(1))
    End Sub

    ''' <summary>
    ''' An item line without a value: it only names the item the sub-items below it belong to.
    ''' </summary>
    Private Sub WriteSdfItemId(ByVal sw As StreamWriter, ByVal itemId As String)
        sw.WriteLine(itemId)
    End Sub

    Private Sub WriteSdfItem(ByVal sw As StreamWriter, ByVal key As String, ByVal val As Object)
        sw.WriteLine(key & " " & SDF_KEY_DELIMITATION & " " & CStr(val))
    End Sub

    Private Sub WriteSdfSubItem(ByVal sw As StreamWriter, ByVal key As String, ByVal val As Object)
        sw.WriteLine(SDF_SITEM_ID & key & " " & SDF_KEY_DELIMITATION & " " & CStr(val))
    End Sub

    Private Function JoinSdfValues(ByVal ParamArray vals() As Object) As String
        Dim strs(vals.Length - 1) As String
        For i As Integer = 0 To vals.Length - 1
            strs(i) = CStr(vals(i))
        Next
        Return String.Join(SDF_WRITE_VAL_DELIMITATION, strs)
    End Function

    ''' <summary>
    ''' "name,function" for a unit's own switch, "name,function,output,zone" for an extension switch.
    ''' </summary>
    Private Function JoinSdfSw(ByVal sw As ClassSwData, ByVal withTarget As Boolean) As String
        If withTarget Then
            Return JoinSdfValues(sw.Name, sw.FuncIdx, sw.OutputTerminalIdx, sw.ZoneNameIdx)
        End If
        Return JoinSdfValues(sw.Name, sw.FuncIdx)
    End Function

    ''' <summary>
    ''' General CIN "name,source,output,zone". For the EOL source (11) the reader takes the field
    ''' after the source as the audio output, which the set data keeps in ZoneNameIdx.
    ''' </summary>
    Private Function JoinSdfGenCin(ByVal name As String, ByVal data As ClassInputData) As String
        If data.SoundSourceNameIdx = 11 Then
            Return JoinSdfValues(name, data.SoundSourceNameIdx, data.ZoneNameIdx)
        End If
        Return JoinSdfValues(name, data.SoundSourceNameIdx, data.OutputTerminalNameIdx, data.ZoneNameIdx)
    End Function

    ''' <summary>
    ''' Emergency CIN "name,source,zone,output,mode,break function".
    ''' </summary>
    Private Function JoinSdfEmgCin(ByVal name As String, ByVal data As ClassInputData) As String
        Return JoinSdfValues(name, data.SoundSourceNameIdx, data.ZoneNameIdx, data.OutputTerminalNameIdx, data.ModeIdx, data.BreakFuncIdx)
    End Function

    ''' <summary>
    ''' "priority,pre-announce on/off,tone": a tone of 0 means pre-announce off.
    ''' </summary>
    Private Function JoinSdfPriority(ByVal priority As Integer, ByVal tone As Integer) As String
        If tone = 0 Then
            Return JoinSdfValues(priority, 0, 0)
        End If
        Return JoinSdfValues(priority, 1, tone)
    End Function

    ''' <summary>
    ''' "HH:MM,interval"; a time without a start hour (-1) is written as SDF_VAL_SURV_TIME_NONE.
    ''' </summary>
    Private Function JoinSdfSurvTime(ByVal time As ClassSurvTime) As String
        If time.Hour = -1 Then
            Return JoinSdfValues(SDF_VAL_SURV_TIME_NONE, time.Interval)
        End If
        Return JoinSdfValues(String.Format("{0:00}:00", time.Hour), time.Interval)
    End Function
#End Region

#Region "サーベランス 読み込み"
    ''' <summary>
    ''' Reads the surveillance times (COM_TIME 1 and 2) into SurvTime(0) and SurvTime(1). Returns the
    ''' code of the last failing time, or OK.
    ''' </summary>
    Private Function SetMemoryFromSurvTime(ByVal hash As Hashtable) As Integer
        Dim rtn As Integer = enumSetDataText.OK
        Dim i As Integer = enumSetDataText.OK

        For idx As Integer = 0 To SURV_TIME_ITEM_IDX_MAX
            rtn = SetMemoryFromSurvTimeItem(hash, String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_COM_TIME, idx + 1), idx)
            If rtn <> enumSetDataText.OK Then
                i = rtn
            End If
        Next
        Return i
    End Function

    ''' <summary>
    ''' One surveillance time "HH:MM,interval" (or SDF_VAL_SURV_TIME_NONE for no start hour). The
    ''' minutes must be valid but are not kept: the time is set by the hour. On any failure the
    ''' stored time is left as it was.
    ''' </summary>
    Private Function SetMemoryFromSurvTimeItem(ByVal hash As Hashtable, ByVal key As String, ByVal idx As Integer) As Integer
        Dim vals() As String = Nothing
        Dim hour As Integer = -1
        Dim min As Integer = 0
        Dim interval As Integer
        Dim rtn As Integer

        rtn = GetHashStrValueSplit(hash, key, vals)
        If rtn <> enumSetDataText.OK Then
            Return rtn
        End If
        If vals.Length < 2 Then
            Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス 時刻" & (idx + 1) & " データ無し")
            Return enumSetDataText.ERR
        End If
        If vals(0).Trim() <> SDF_VAL_SURV_TIME_NONE Then
            rtn = GetSurvTime(vals(0), hour, min)
            If rtn <> enumSetDataText.OK Then
                Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス 時刻" & (idx + 1) & " 範囲外=" & vals(0))
                Return enumSetDataText.ERR
            End If
        End If
        If Not Integer.TryParse(vals(1), interval) Then
            Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス 間隔" & (idx + 1) & " 値が整数でない=" & vals(1))
            Return enumSetDataText.NO_INT
        End If
        If interval < 0 OrElse interval > 2 Then
            Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス 間隔" & (idx + 1) & " 範囲外=" & interval)
            Return enumSetDataText.ERR
        End If

        m_SetData.SurvTime(idx).Hour = hour
        m_SetData.SurvTime(idx).Interval = interval
        Return enumSetDataText.OK
    End Function

    ''' <summary>
    ''' Old surveillance format: one setting with no groups, its items straight under the
    ''' SURVEILLANCE item (VA, EVDATA, E1 ...) and one TIME. The items are read as group 1 by
    ''' SetMemoryFromSurvGroup, keeping group 1's name and status output, which the old format does
    ''' not hold; TIME becomes the first surveillance time.
    ''' </summary>
    Private Function SetMemoryFromSurvOld(ByVal hash As Hashtable) As Integer
        Dim oldPrefix As String = SDF_ID_MAINTENANCE & SDF_KEY_DELIMITATION & SDF_ID_MAINTENANCE_SURVEILLANCE & SDF_KEY_DELIMITATION
        Dim grpPrefix As String = SDF_ID_MAINTENANCE & SDF_KEY_DELIMITATION & String.Format(SDF_ID_MAINTENANCE_SURVEILLANCE_GRP, 1) & SDF_KEY_DELIMITATION
        Dim grpHash As New Hashtable
        Dim rtn As Integer

        For Each key As String In hash.Keys
            If key.StartsWith(oldPrefix) Then
                grpHash(grpPrefix & key.Substring(oldPrefix.Length)) = hash(key)
            End If
        Next
        grpHash(String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_NAME, 1)) = m_SetData.SurvGroup(0).GroupName
        grpHash(String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_OUTPUT, 1)) = CStr(m_SetData.SurvGroup(0).StatusOutput)

        rtn = SetMemoryFromSurvGroup(0, grpHash)

        If hash.ContainsKey(SDF_KEY_MAINTENANCE_SURVEILLANCE_TIME) Then
            Dim rtnTime As Integer = SetMemoryFromSurvTimeItem(hash, SDF_KEY_MAINTENANCE_SURVEILLANCE_TIME, 0)
            If rtnTime <> enumSetDataText.OK Then
                rtn = rtnTime
            End If
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' After an old-format load: the old format had no surveillance groups, so an RM-320F Fault ACK
    ''' switch (function 2) carried no group. Such a switch is pointed at group 1, which now holds
    ''' the old setting.
    ''' </summary>
    Private Sub ConvertSurvAckEvent()
        Dim n, pos, j As Integer

        For n = 0 To RM300_NUMBER_MAX - 1
            For pos = 0 To m_SetData.Configuration.VaMf(n).Rm320Number - 1
                For j = 0 To RM320_SW_IDX_MAX
                    With m_SetData.Configuration.VaMf(n).Rm320(pos).Sw(j)
                        If .FuncIdx = 2 AndAlso .ZoneNameIdx = 0 Then
                            .ZoneNameIdx = 1
                        End If
                    End With
                Next
            Next
        Next
    End Sub
#End Region

#Region "初期設定データのコピー"
    ''' <summary>
    ''' Copies the set data of VM-3000E unit idx (1-based; 0 is the VA, copied by the caller) that
    ''' the screens and the set data file use: the unit's configuration, names, general and emergency
    ''' inputs, external ATT and local-input priority.
    ''' </summary>
    Public Sub CopySetDataE(ByVal idx As Integer, ByVal fromSetData As ClassSetData, ByRef toSetData As ClassSetData)
        Dim e As Integer = idx - 1
        Dim i As Integer

        With toSetData.Configuration.Ve(e)
            .RmNumber = fromSetData.Configuration.Ve(e).RmNumber
            .SubAmpNumber = fromSetData.Configuration.Ve(e).SubAmpNumber
            .LocalInput = fromSetData.Configuration.Ve(e).LocalInput
            .EName = fromSetData.Configuration.Ve(e).EName
            For i = 0 To VE_RM_IDX_MAX
                .RmKind(i) = fromSetData.Configuration.Ve(e).RmKind(i)
                .RmName(i) = fromSetData.Configuration.Ve(e).RmName(i)
                .RmId(i) = fromSetData.Configuration.Ve(e).RmId(i)
            Next
        End With

        With toSetData.Naming.E(e)
            For i = 0 To 5
                .AOName(i).Name = fromSetData.Naming.E(e).AOName(i).Name
                .CIEmgName(i).Name = fromSetData.Naming.E(e).CIEmgName(i).Name
            Next
            For i = 0 To 7
                .CIGenName(i).Name = fromSetData.Naming.E(e).CIGenName(i).Name
                .COGenName(i).Name = fromSetData.Naming.E(e).COGenName(i).Name
            Next
            For i = 0 To 2
                .COEmgName(i).Name = fromSetData.Naming.E(e).COEmgName(i).Name
            Next
        End With

        For i = 0 To GEN_INPUT_IDX_MAX
            CopyInputData(fromSetData.General.Ve(e)(i), toSetData.General.Ve(e)(i))
            CopyInputData(fromSetData.Emergency.Ve(e)(i), toSetData.Emergency.Ve(e)(i))
        Next

        For i = 0 To 5
            toSetData.Att.E(e, i) = fromSetData.Att.E(e, i)
        Next

        toSetData.General.Priority.LocalInputPriority(e) = fromSetData.General.Priority.LocalInputPriority(e)
    End Sub

    ''' <summary>
    ''' Copies the switches of the VA's RM-300MF idx (1-based) and of its RM-320F units.
    ''' </summary>
    Public Sub CopySetDataMfVa(ByVal idx As Integer, ByVal fromSetData As ClassSetData, ByRef toSetData As ClassSetData)
        Dim fromMf As ClassMf = fromSetData.Configuration.VaMf(idx - 1)
        Dim toMf As ClassMf = toSetData.Configuration.VaMf(idx - 1)
        Dim i, j As Integer

        toMf.Rm320Number = fromMf.Rm320Number
        For i = 0 To MF_SW_IDX_MAX
            CopySwData(fromMf.Sw(i), toMf.Sw(i))
        Next
        For i = 0 To VA_RM320_IDX_MAX
            For j = 0 To RM320_SW_IDX_MAX
                CopySwData(fromMf.Rm320(i).Sw(j), toMf.Rm320(i).Sw(j))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Copies the switches of the VA's RM-200M idx (1-based) and of its RM-210 units.
    ''' </summary>
    Public Sub CopySetDataRmVa(ByVal idx As Integer, ByVal fromSetData As ClassSetData, ByRef toSetData As ClassSetData)
        Dim fromRm As ClassVaRm = fromSetData.Configuration(idx - 1)
        Dim toRm As ClassVaRm = toSetData.Configuration(idx - 1)
        Dim i, j As Integer

        toRm.Rm210Number = fromRm.Rm210Number
        For i = 0 To RM_LSW_IDX_MAX
            CopySwData(fromRm.LSw(i), toRm.LSw(i))
        Next
        For i = 0 To RM_RSW_IDX_MAX
            CopySwData(fromRm.RSw(i), toRm.RSw(i))
        Next
        For i = 0 To VA_RM210_IDX_MAX
            For j = 0 To RM210_SW_IDX_MAX
                CopySwData(fromRm.Rm210(i).Sw(j), toRm.Rm210(i).Sw(j))
            Next
        Next
    End Sub

    Private Sub CopySwData(ByVal fromSw As ClassSwData, ByVal toSw As ClassSwData)
        toSw.No = fromSw.No
        toSw.Name = fromSw.Name
        toSw.FuncIdx = fromSw.FuncIdx
        toSw.OutputTerminalIdx = fromSw.OutputTerminalIdx
        toSw.ZoneNameIdx = fromSw.ZoneNameIdx
    End Sub

    Private Sub CopyInputData(ByVal fromData As ClassInputData, ByVal toData As ClassInputData)
        toData.No = fromData.No
        toData.SoundSourceNameIdx = fromData.SoundSourceNameIdx
        toData.OutputTerminalNameIdx = fromData.OutputTerminalNameIdx
        toData.ZoneNameIdx = fromData.ZoneNameIdx
        toData.ModeIdx = fromData.ModeIdx
        toData.BreakFuncIdx = fromData.BreakFuncIdx
    End Sub
#End Region

End Module
