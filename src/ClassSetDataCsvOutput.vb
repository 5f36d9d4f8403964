''' <summary>
''' Writes the full configuration held in a ClassSetData object to a CSV file in a fixed order of
''' sections. The sections are system and attenuator settings, VA device counts, input and output
''' names, survey groups, general and emergency priorities, the zone matrix, and the operation
''' assignments for the VA, each Ve and each MF or RM device. Each row is built in its own
''' StringBuilder from ClsLanguage labels, TB_* lookup tables and stored values passed through
''' CheckCsvField, then written as one line. Section titles start with "# " and blank lines separate
''' blocks. SetDataCsvOutput returns 0 when every section is written and 1 when any step throws.
''' </summary>
Public Class ClassSetDataCsvOutput

    ''' <summary>
    ''' Source of every value written to the CSV. Only the one-argument constructor assigns it.
    ''' After the parameterless constructor it stays Nothing, so SetDataCsvOutput throws on its
    ''' first access inside the Try and returns 1 without writing any rows.
    ''' </summary>
    Private m_SetData As ClassSetData

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New(ByVal setData As ClassSetData)
        ' The reference is kept as given and is first read when SetDataCsvOutput runs, so a single
        ' instance can export the same data more than once.
        m_SetData = setData
    End Sub

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' SetData.datをCSV形式でファイルに出力する
    ''' </summary>
    ''' <param name="fName">CSVファイル名</param>
    Public Function SetDataCsvOutput(ByVal fName As String) As Integer

        ' Result code handed back to the caller. It stays 0 unless the Catch block runs and sets
        ' it to 1. The caller learns only that the export failed, not which section failed, and
        ' the file may already hold the sections written before the failure.
        Dim outErrFlg As Integer = 0

        ' Prefix for title rows, so a section heading comes out as this marker followed by a
        ' localized label, such as the system or survey title.
        Const HEADER_FLAG As String = "# "
        ' Field separator. Appending it twice in a row leaves an empty column, which is how the
        ' header rows line up with the group-label column of the data rows.
        Const SEPARATE_FLAG As String = ","
        Const SEPARATE_FLAG2 As String = " - "
        ' Joins a label to a 1-based unit number in block headings. For example, the second Ve is
        ' headed by LabelVe, then this text, then 2.
        Const KEY As String = " / "

        ' Number of output groups: the VA plus each Ve. The survey loops treat column 0 as the VA
        ' and columns 1 and up as Ve 1, Ve 2 and so on.
        Dim grpCount As Integer = 0
        ' Total zone columns, six outputs per group. With two Ve units, grpCount is 3 and maxZone
        ' is 18.
        Dim maxZone As Integer = 0
        ' Row and column of the zone header cell being written. The row picks the VA (0) or a Ve
        ' (row minus 1), and the column picks one of its six outputs.
        Dim zoneRow As Integer = 0
        Dim zoneCol As Integer = 0

        ' GetAiRmInfo fills this array. The naming section scans it for the values 1 to 4 and 6 to
        ' 9 that it also passes to GetVaRmKindPos, and uses the array slot where a value is found
        ' to pick the matching VaAIRm name.
        Dim vaMfRm(7) As Integer 'MF,RM機器
        Dim n As Integer = 0
        ' Filled by GetGenAiRmName before the RM priority rows. It is read through the counter
        ' tmp, which only advances for present devices, so its entries are consumed in order with
        ' no gaps.
        Dim vaMfRmName(7) As String
        ' Filled by GetEmgPriName right before the emergency priority rows. It is read with the
        ' same index as TB_EmgSoundSourceName, so each row pairs a sound source name with its port
        ' name.
        Dim vaEmgPortName(6) As String '非常放送機器名称
        ' Passed to every GetVaRmKindPos call. This method only reads the Boolean that the call
        ' returns, never these two values.
        Dim gkn As Integer = 0

        ' Priority value of the sound source in the current priority row. It is used both to look
        ' up the priority label and to fetch the volume and attenuation texts.
        Dim k As Integer = 0
        Dim no As Integer = 0
        Dim kind As Integer = 0
        Dim strTmp As String

        ' These three texts are refilled by GetGenPriorityInfo for each priority row and appended
        ' right after that call, so one set of variables serves all rows.
        Dim strIntMVol As String = ""

        Dim strIntAtt As String = ""
        Dim strExtAtt As String = ""

        Dim strLine As String = ""

        ' Position in vaMfRmName for the RM priority rows. It only advances when a device is
        ' present, unlike gknNo, which advances for every position.
        Dim tmp As Integer = 0
        Dim col As Integer = 0

        ' Shared counter, used first for the per-Ve naming blocks and later for the ten R-Sw rows
        ' of each RM200M. The two uses never overlap because the loops are not nested.
        Dim cnt As Integer = 0

        ' Starts as Nothing so the Finally block can tell whether the file was ever opened before
        ' calling Close.
        Dim sw As System.IO.StreamWriter = Nothing

        ' Receive the function, zone, control-output, break and mode names from cItems for the row
        ' being built. They are overwritten for each row, and the MF and RM switch rows reset two
        ' of them before writing.
        Dim strFuncName As String = ""
        Dim strCont1Name As String = ""
        Dim strCont2Name As String = ""
        Dim strCont3Name As String = ""
        Dim strModeName As String = ""

        ' Written in the first column of continuation rows, so a group label such as the general
        ' or emergency heading appears only on the first row of its block.
        Const em As String = ""

        ' One instance serves every operation block. Each block calls CreateItems with its own
        ' function type and Ve index before any name lookup, and that call must come first
        ' whenever a block is added or moved.
        Dim cItems As New ClassCtrlInputItems

        ' Eight labels, indexed by general input number 0 to 7. They replace the looked-up
        ' function name in the Ve general operation rows when that Ve uses its local input.
        Dim cLocalInputName() As String = {ClsLanguage.CtrlInputItemLocalInput1, _
                                           ClsLanguage.CtrlInputItemLocalInput2, _
                                           ClsLanguage.CtrlInputItemLocalInput3, _
                                           ClsLanguage.CtrlInputItemLocalInput4, _
                                           ClsLanguage.CtrlInputItemLocalInput5, _
                                           ClsLanguage.CtrlInputItemLocalInput6, _
                                           ClsLanguage.CtrlInputItemLocalInput7, _
                                           ClsLanguage.CtrlInputItemLocalInput8}

        ' The file is opened inside the Try, so a bad path or a locked file is handled the same
        ' way as a data error: the result is 1 and the Finally block closes whatever was opened.
        Try
            ' The VA counts as one group and each Ve adds one. With CmnVeNumber 0, only VA columns
            ' and rows are produced and every Ve loop below runs zero times.
            grpCount = m_SetData.Configuration.CmnVeNumber + 1
            maxZone = grpCount * 6

            ' Must run before the naming section, which searches vaMfRm. Nothing later in the
            ' method refills it.
            GetAiRmInfo(vaMfRm)

            'ファイルに書き込むために開く
            sw = New System.IO.StreamWriter(fName, False, System.Text.Encoding.UTF8)
            '自動的にフラッシュする
            sw.AutoFlush = True

            ' Every row starts from a new StringBuilder rather than a cleared one, so no text
            ' carries over from the previous row. New rows should follow the same pattern.
            Dim str As New System.Text.StringBuilder

            ' First line of the file: the marker and the localized title. A blank line follows
            ' before the system block.
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataTitle))
            sw.WriteLine(str.ToString)

            sw.WriteLine()

            str = New System.Text.StringBuilder()
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.ButtonSystem))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder()
            ' Header with four columns, matching the four values written on the next row in the
            ' same order.
            str.Append(CheckCsvField(ClsLanguage.LabelSystemType))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelVM3000ENumber))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelAtt))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelEOL))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder()
            ' SystemType, CmnExternalAtt and CmnEOL are indexes into TB_SystemItem, TB_ATTItem and
            ' TB_EOLItem. The Ve count is written as a plain number without CheckCsvField.
            str.Append(CheckCsvField(TB_SystemItem(m_SetData.Configuration.SystemType)))
            str.Append(SEPARATE_FLAG)
            str.Append(m_SetData.Configuration.CmnVeNumber)
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(TB_ATTItem(m_SetData.Configuration.CmnExternalAtt)))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(TB_EOLItem(m_SetData.Configuration.CmnEOL)))
            sw.WriteLine(str.ToString)

            ' For every other CmnExternalAtt value, only the summary row above is written and the
            ' whole per-output table below is skipped.
            If m_SetData.Configuration.CmnExternalAtt = 2 Then 'ATT外付けの場合 40-22(2)

                str = New System.Text.StringBuilder()
                ' Heading that repeats the attenuator label with the selected attenuator item in
                ' parentheses.
                str.Append(CheckCsvField(ClsLanguage.LabelAtt & " (" & TB_ATTItem(m_SetData.Configuration.CmnExternalAtt) & ")"))
                sw.WriteLine(str.ToString)

                str = New System.Text.StringBuilder()
                str.Append(CheckCsvField("Device")) 'Device
                ' Six output columns numbered 1 to 6, matching the six flags read for the VA and
                ' for each Ve.
                For index As Integer = 0 To 5
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(ClsLanguage.LabelOutput & (index + 1))) '#に対する
                Next
                sw.WriteLine(str.ToString)

                str = New System.Text.StringBuilder()
                str.Append(CheckCsvField(ClsLanguage.LabelVa)) 'ＶＡ
                For index As Integer = 0 To 5
                    str.Append(SEPARATE_FLAG)
                    ' A true flag writes the "used" label and a false flag writes "not used", once
                    ' for each of the six VA outputs.
                    If m_SetData.Att(index) Then
                        str.Append(CheckCsvField(ClsLanguage.ComboBoxItemUsed))
                    Else
                        str.Append(CheckCsvField(ClsLanguage.ComboBoxItemNotUsed))
                    End If
                Next
                sw.WriteLine(str.ToString)

                ' One row per Ve, labelled with the Ve number from 1. With no Ve, the table ends
                ' after the VA row.
                For veIndex As Integer = 0 To m_SetData.Configuration.CmnVeNumber - 1
                    str = New System.Text.StringBuilder()
                    str.Append(CheckCsvField(ClsLanguage.LabelVe & " / " & (veIndex + 1))) 'Ｖｅ
                    For index As Integer = 0 To 5
                        str.Append(SEPARATE_FLAG)
                        If m_SetData.Att.E(veIndex, index) Then
                            str.Append(CheckCsvField(ClsLanguage.ComboBoxItemUsed))
                        Else
                            str.Append(CheckCsvField(ClsLanguage.ComboBoxItemNotUsed))
                        End If
                    Next
                    sw.WriteLine(str.ToString)
                Next
            End If

            ' Blank line closing the system block, written whether or not the attenuator table was
            ' produced.
            sw.WriteLine()

            'VA
            str = New System.Text.StringBuilder()
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelVa))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder()
            ' Header for the two VA device counts, in the same order as the numbers on the next
            ' row.
            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataNumberOfRM300MF))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataNumberOfRM200M))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder()
            ' Both counts are written as plain numbers, MF count first.
            str.Append(m_SetData.Configuration.VaMfNumber)
            str.Append(SEPARATE_FLAG)
            str.Append(m_SetData.Configuration.VaRmNumber)
            sw.WriteLine(str.ToString)

            sw.WriteLine()

            'MF
            str = New System.Text.StringBuilder()
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelRM300MF))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder()
            str.Append(CheckCsvField(ClsLanguage.LabelNo))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataNumberOfRM320))
            sw.WriteLine(str.ToString)

            ' Writes a row only for MF positions whose GetVaRmKindPos check returns True. The row
            ' number stays i + 1, so if only positions 1 and 3 pass, the rows read 1 and 3 and the
            ' gap shows which unit is missing.
            For i As Integer = 0 To 3
                If GetVaRmKindPos(1 + i, gkn, no) Then
                    str = New System.Text.StringBuilder()
                    str.Append(i + 1)
                    str.Append(SEPARATE_FLAG)
                    ' Number of enhancement units on this MF. The RM section later uses the same
                    ' value to decide how many 20-input blocks to print.
                    str.Append(m_SetData.Configuration.VaMf(i).Rm320Number)
                    sw.WriteLine(str.ToString)
                End If
            Next

            sw.WriteLine()

            'RM
            str = New System.Text.StringBuilder()
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelRM200M))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder()
            str.Append(CheckCsvField(ClsLanguage.LabelNo))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataNumberOfRM210))
            sw.WriteLine(str.ToString)

            ' Same pattern as the MF rows, but for RM positions checked with 6 to 9.
            For i As Integer = 0 To 3
                If GetVaRmKindPos(6 + i, gkn, no) Then
                    str = New System.Text.StringBuilder()
                    str.Append(i + 1)
                    str.Append(SEPARATE_FLAG)
                    ' Read through Configuration's default indexer with the loop index, the same
                    ' access the RM operation section uses for its switch data.
                    str.Append(m_SetData.Configuration(i).Rm210Number)
                    sw.WriteLine(str.ToString)
                End If
            Next

            ' The local input table is only written when at least one Ve exists. Otherwise it
            ' would hold just a header with no rows.
            If m_SetData.Configuration.CmnVeNumber > 0 Then
                sw.WriteLine()

                sw.WriteLine(HEADER_FLAG & CheckCsvField(ClsLanguage.LocalInput))

                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(ClsLanguage.LabelVe)) 'Ｖｅ
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LocalInput))
                sw.WriteLine(str.ToString)

                For veIndex As Integer = 0 To m_SetData.Configuration.CmnVeNumber - 1
                    str = New System.Text.StringBuilder
                    str.Append(CheckCsvField(String.Format("{0}", veIndex + 1)))
                    str.Append(SEPARATE_FLAG)
                    ' Here any nonzero LocalInput counts as used, while the priority and operation
                    ' sections test for exactly 1. A value other than 0 or 1 would therefore show
                    ' as used here but add no priority row and no local input label.
                    If m_SetData.Configuration.Ve(veIndex).LocalInput = 0 Then
                        str.Append(CheckCsvField(ClsLanguage.LocalInputNotUsed))
                    Else
                        str.Append(CheckCsvField(ClsLanguage.LocalInputUsed))
                    End If
                    sw.WriteLine(str.ToString)
                Next
            End If

            ' Two blank lines set the naming section apart from the system and device blocks.
            sw.WriteLine()
            sw.WriteLine()

            'N A M I N G    S E T
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelNamingSet))
            sw.WriteLine(str.ToString)

            'VA
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelVa)) 'ＶＡ
            sw.WriteLine(str.ToString)

            '#AI,Item Name,Pre-ann. Tone
            str = New System.Text.StringBuilder
            ' Three-column header. The BGM and MF rows below fill the third column with em instead
            ' of a tone.
            str.Append(CheckCsvField(ClsLanguage.LabelTitleAI)) '#AI
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemName)) 'アイテム名称
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemPreAnnounceTone)) 'プリアナウンス
            sw.WriteLine(str.ToString)

            ' Counts naming rows for inputs and present devices. The priority section sets it back
            ' to 0 before using it as a slot index.
            Dim gknNo As Integer = 0
            'Ci(ins-1)-(ins-4)
            For index As Integer = 0 To 3

                str = New System.Text.StringBuilder

                ' Four VA inputs, labelled with the input label plus the number 1 to 4 and named
                ' through Naming's default indexer.
                str.Append(CheckCsvField(ClsLanguage.LabelInput & (index + 1)))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming(index).Name))
                str.Append(SEPARATE_FLAG)
                ' PreAnnounceTone is an index into TB_PreAnnounceTone, and the table text is what
                ' gets written.
                str.Append(CheckCsvField(TB_PreAnnounceTone(m_SetData.Naming(index).PreAnnounceTone)))
                sw.WriteLine(str.ToString)
                gknNo += 1
            Next

            'Ci(bgm-1)-(bgm-2)
            For index As Integer = 0 To 1
                ' Two BGM rows with their names. BGM has no pre-announce tone, so the third column
                ' gets em.
                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(ClsLanguage.LabelBgm & (index + 1)))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaAIBgm(index).Name))
                str.Append(SEPARATE_FLAG)
                str.Append(em)
                sw.WriteLine(str.ToString)
            Next

            'Ci(ins-5)-(ins-12)
            For index As Integer = 0 To 3
                ' For each MF position that passes the check, the inner loop finds the first slot
                ' of vaMfRm holding 1 + index and uses that slot for the name. For example, if MF
                ' 2 is present and vaMfRm(5) = 2, the row shows VaAIRm(5). If no slot matches, no
                ' row is written, but gknNo still advances.
                If GetVaRmKindPos(1 + index, gkn, no) Then
                    For i As Integer = LBound(vaMfRm) To UBound(vaMfRm)
                        If vaMfRm(i) = 1 + index Then
                            n = index + 1
                            str = New System.Text.StringBuilder
                            ' RM_ID_STR is a format string that receives the 1-based device number
                            ' n and is appended to the MF label.
                            str.Append(CheckCsvField(ClsLanguage.LabelRM300MF & String.Format(RM_ID_STR, n)))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(m_SetData.Naming.VaAIRm(i).Name))
                            str.Append(SEPARATE_FLAG)
                            str.Append(em)
                            sw.WriteLine(str.ToString)
                            ' Stops at the first matching slot, so a value stored in more than one
                            ' slot still produces a single row.
                            Exit For
                        End If
                    Next
                    gknNo += 1
                End If
            Next

            'Ci(ins-13)-(ins-20)
            For index As Integer = 0 To 3
                ' Same slot search as the MF rows, for the values 6 to 9. Unlike the MF rows,
                ' these rows also write the pre-announce tone of the matched slot.
                If GetVaRmKindPos(6 + index, gkn, no) Then
                    For i As Integer = LBound(vaMfRm) To UBound(vaMfRm)
                        If vaMfRm(i) = 6 + index Then
                            n = index + 1
                            str = New System.Text.StringBuilder
                            str.Append(CheckCsvField(ClsLanguage.LabelRM200M & String.Format(RM_ID_STR, n)))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(m_SetData.Naming.VaAIRm(i).Name))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(TB_PreAnnounceTone(m_SetData.Naming.VaAIRm(i).PreAnnounceTone)))
                            sw.WriteLine(str.ToString)
                            Exit For
                        End If
                    Next
                    gknNo += 1
                End If
            Next

            sw.WriteLine()

            str = New System.Text.StringBuilder
            ' Output names table: two columns, one row for each of the six VA outputs.
            str.Append(CheckCsvField(ClsLanguage.LabelTitleAO)) '#AO
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemName)) 'アイテム名称
            sw.WriteLine(str.ToString)

            For index As Integer = 0 To 5
                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(ClsLanguage.LabelOutput & (index + 1)))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaAOName(index).Name))
                sw.WriteLine(str.ToString)
            Next

            sw.WriteLine()

            str = New System.Text.StringBuilder
            ' The doubled separator leaves the middle header cell empty, above the numbers 1 to 8
            ' or 1 to 6 in the rows.
            str.Append(CheckCsvField(ClsLanguage.LabelTitleCI)) '#CI
            str.Append(SEPARATE_FLAG)
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemName)) 'アイテム名称
            sw.WriteLine(str.ToString)

            ' Eight general control-input names. Only the first row carries the general label, and
            ' the rest start with em.
            For index As Integer = 0 To 7
                str = New System.Text.StringBuilder
                If index = 0 Then
                    str.Append(CheckCsvField(ClsLanguage.LabelGeneral)) '一般放送
                Else
                    str.Append(em)
                End If
                str.Append(SEPARATE_FLAG)
                str.Append(index + 1)
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaCIGenName(index).Name))
                sw.WriteLine(str.ToString)
            Next

            ' Six emergency control-input names, numbered from 1 again, with the emergency label
            ' on the first row only.
            For index As Integer = 0 To 5
                str = New System.Text.StringBuilder
                If index = 0 Then
                    str.Append(CheckCsvField(ClsLanguage.LabelEmergency)) '緊急放送
                Else
                    str.Append(em)
                End If
                str.Append(SEPARATE_FLAG)
                str.Append(index + 1)
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaCIEmgName(index).Name))
                sw.WriteLine(str.ToString)
            Next

            sw.WriteLine()

            str = New System.Text.StringBuilder
            ' Control-output table, with the same three-column layout as the control-input table.
            str.Append(CheckCsvField(ClsLanguage.LabelTitleCO)) '#CO
            str.Append(SEPARATE_FLAG)
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemName)) 'アイテム名称
            sw.WriteLine(str.ToString)

            ' Eight general control-output names, with the group label on the first row.
            For index As Integer = 0 To 7
                str = New System.Text.StringBuilder
                If index = 0 Then
                    str.Append(CheckCsvField(ClsLanguage.LabelGeneral)) '一般放送
                Else
                    str.Append(em)
                End If
                str.Append(SEPARATE_FLAG)
                str.Append(index + 1)
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaCOGenName(index).Name))
                sw.WriteLine(str.ToString)
            Next

            ' Three emergency control outputs, fewer than the six emergency control inputs above.
            For index As Integer = 0 To 2
                str = New System.Text.StringBuilder
                If index = 0 Then
                    str.Append(CheckCsvField(ClsLanguage.LabelEmergency)) '緊急放送
                Else
                    str.Append(em)
                End If
                str.Append(SEPARATE_FLAG)
                str.Append(index + 1)
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaCOEmgName(index).Name))
                sw.WriteLine(str.ToString)
            Next

            sw.WriteLine()

            'OA
            For cnt = 0 To m_SetData.Configuration.CmnVeNumber - 1

                ' Repeats the VA naming layout once for each Ve, using cnt as the Ve index: six
                ' outputs, 8 and 6 control inputs, 8 and 3 control outputs. Each block is headed
                ' by the Ve label and its 1-based number. With no Ve, nothing is written.
                str = New System.Text.StringBuilder
                str.Append(HEADER_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelVe & KEY & (cnt + 1)))
                sw.WriteLine(str.ToString)

                'Ve Name
                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(ClsLanguage.LabelTitleAO)) '#AO
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemName)) 'アイテム名称
                sw.WriteLine(str.ToString)

                For index As Integer = 0 To 5
                    str = New System.Text.StringBuilder
                    str.Append(CheckCsvField(ClsLanguage.LabelOutput & (index + 1)))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(m_SetData.Naming.E(cnt)(index).Name))
                    sw.WriteLine(str.ToString)
                Next

                sw.WriteLine()

                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(ClsLanguage.LabelTitleCI)) '#CI
                str.Append(SEPARATE_FLAG)
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemName)) 'アイテム名称
                sw.WriteLine(str.ToString)

                'Ci(ins-bgm-1)-(ins-bgm-4)
                For index As Integer = 0 To 7
                    str = New System.Text.StringBuilder
                    If index = 0 Then
                        str.Append(CheckCsvField(ClsLanguage.LabelGeneral)) '一般放送
                    Else
                        str.Append(em)
                    End If
                    str.Append(SEPARATE_FLAG)
                    str.Append(index + 1)
                    str.Append(SEPARATE_FLAG)
                    ' Same group-label rule as the VA table: the general label on index 0, em on
                    ' the following rows.
                    str.Append(CheckCsvField(m_SetData.Naming.E(cnt).CIGenName(index).Name))
                    sw.WriteLine(str.ToString)
                Next

                For index As Integer = 0 To 5
                    str = New System.Text.StringBuilder
                    If index = 0 Then
                        str.Append(CheckCsvField(ClsLanguage.LabelEmergency)) '緊急放送
                    Else
                        str.Append(em)
                    End If
                    str.Append(SEPARATE_FLAG)
                    str.Append(index + 1)
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(m_SetData.Naming.E(cnt).CIEmgName(index).Name))
                    sw.WriteLine(str.ToString)
                Next

                sw.WriteLine()

                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(ClsLanguage.LabelTitleCO)) '#CO
                str.Append(SEPARATE_FLAG)
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemName)) 'アイテム名称
                sw.WriteLine(str.ToString)

                For index As Integer = 0 To 7
                    str = New System.Text.StringBuilder
                    If index = 0 Then
                        str.Append(CheckCsvField(ClsLanguage.LabelGeneral)) '一般放送
                    Else
                        str.Append(em)
                    End If
                    str.Append(SEPARATE_FLAG)
                    str.Append(index + 1)
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(m_SetData.Naming.E(cnt).COGenName(index).Name))
                    sw.WriteLine(str.ToString)
                Next

                For index As Integer = 0 To 2
                    str = New System.Text.StringBuilder
                    If index = 0 Then
                        str.Append(CheckCsvField(ClsLanguage.LabelEmergency)) '緊急放送
                    Else
                        str.Append(em)
                    End If
                    str.Append(SEPARATE_FLAG)
                    str.Append(index + 1)
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(m_SetData.Naming.E(cnt).COEmgName(index).Name))
                    sw.WriteLine(str.ToString)
                Next

                ' Blank line after each Ve block, so consecutive Ve blocks stay separated.
                sw.WriteLine()

            Next


            sw.WriteLine()

            'S U R V
            str = New System.Text.StringBuilder
            ' Survey section: first the two timed items, then one block for each valid survey
            ' group.
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.ButtonSurv))
            sw.WriteLine(str.ToString)

            '時刻設定
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.SurvLabelTimeSettingTitle))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.SurvLabelTimeItem)) 'アイテム
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelSurvItemTime)) '時刻
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelSurvItemInterval)) '間隔
            sw.WriteLine(str.ToString)

            ' Exactly two timed items. Their labels come from two fixed language strings chosen by
            ' index.
            For index As Integer = 0 To 1
                str = New System.Text.StringBuilder
                Select Case index
                    Case 0
                        str.Append(CheckCsvField(ClsLanguage.SurvTimeItemName1))
                    Case 1
                        str.Append(CheckCsvField(ClsLanguage.SurvTimeItemName2))
                End Select
                str.Append(SEPARATE_FLAG)
                ' An Hour of -1 means no time set: the "none" label is written and the interval
                ' column is left out. Any other hour is padded to two digits with minutes fixed at
                ' 00, so 7 becomes 07:00.
                Select Case m_SetData.SurvTime(index).Hour
                    Case -1
                        str.Append(CheckCsvField(ClsLanguage.ComboBoxSurvTimeNone))
                        str.Append(SEPARATE_FLAG)
                    Case Else
                        str.Append(Format$(m_SetData.SurvTime(index).Hour, "00") & ":00")
                        str.Append(SEPARATE_FLAG)
                        ' Interval 0 writes the first interval label only for the second item, so
                        ' the first item leaves that column empty. Values 1 and 2 map to the
                        ' second and third labels, and any other value writes nothing.
                        Select Case m_SetData.SurvTime(index).Interval
                            Case 0
                                If index <> 0 Then
                                    str.Append(CheckCsvField(ClsLanguage.ComboBoxSurvIntervaItem1))
                                End If
                            Case 1
                                str.Append(CheckCsvField(ClsLanguage.ComboBoxSurvIntervaItem2))
                            Case 2
                                str.Append(CheckCsvField(ClsLanguage.ComboBoxSurvIntervaItem3))
                        End Select
                End Select
                sw.WriteLine(str.ToString)
            Next

            'グループ設定
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.SurvLabelGrpSettingTitle))
            sw.WriteLine(str.ToString)

            ' Column index within the survey On/Off arrays: 0 is the VA and 1 and up are the Ve
            ' numbers. It also supplies the number in the Ve labels.
            Dim veGrp As Integer = 0 'Ve グループ配列インデックス

            ' Checks all 64 group slots and writes only those for which IsValidSurv returns True.
            ' The heading shows the group's stored Number rather than the slot index.
            For index As Integer = 0 To 63

                If IsValidSurv(index) Then

                    'グループNo.
                    str = New System.Text.StringBuilder
                    str.Append(HEADER_FLAG)
                    str.Append(CheckCsvField(String.Format(ClsLanguage.PrintSurvGrpTitle, m_SetData.SurvGroup(index).Number)))
                    sw.WriteLine(str.ToString)

                    'グループ名
                    str = New System.Text.StringBuilder
                    str.Append(CheckCsvField(ClsLanguage.SurvLabelNameTitle))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(m_SetData.SurvGroup(index).GroupName))
                    sw.WriteLine(str.ToString)

                    'ステータス
                    str = New System.Text.StringBuilder
                    str.Append(CheckCsvField(ClsLanguage.SurvLabelStatusOutputTitle))
                    str.Append(SEPARATE_FLAG)
                    strTmp = ""
                    ' 0 means none, 255 means all, 1 means the VA, and any other value means a Ve.
                    ' The Ve number is the stored value minus 1, so 4 prints as the Ve label
                    ' followed by (3).
                    Select Case m_SetData.SurvGroup(index).StatusOutput
                        Case 0
                            strTmp = ClsLanguage.SurvStatusOutputItemNone
                        Case 255
                            strTmp = ClsLanguage.SurvStatusOutputItemAll
                        Case 1
                            strTmp = ClsLanguage.LabelVa ' ＶＡ
                        Case Else
                            ' VB evaluates the subtraction before the & concatenation, so the
                            ' number in parentheses is StatusOutput - 1, not the value followed by
                            ' the text "- 1".
                            strTmp = ClsLanguage.LabelVe & "(" & m_SetData.SurvGroup(index).StatusOutput - 1 & ")" ' ＶＥ(1-9)
                    End Select
                    str.Append(CheckCsvField(strTmp))
                    sw.WriteLine(str.ToString)

                    '項目名,ON/OFF
                    str = New System.Text.StringBuilder
                    ' Header with an empty middle column. The first two items leave that column
                    ' empty in their data rows, and later items fill it with a device label.
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemName))
                    str.Append(SEPARATE_FLAG)
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemOnOff))
                    sw.WriteLine(str.ToString)

                    '電源ＯＮ
                    str = New System.Text.StringBuilder
                    ' Item 0 has a single flag at OnOff(0, 0). 0 writes the Off label, 1 writes
                    ' the On label, and any other value leaves the field empty. The trailing
                    ' separators pad the row toward the wider tables below.
                    str.Append(CheckCsvField(m_SetData.SurvGroup(index)(0).Item))
                    str.Append(SEPARATE_FLAG)
                    str.Append(SEPARATE_FLAG)
                    Select Case m_SetData.SurvGroup(index)(0).OnOff(0, 0)
                        Case 0
                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                        Case 1
                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                    End Select
                    str.Append(SEPARATE_FLAG)
                    str.Append(SEPARATE_FLAG)
                    sw.WriteLine(str.ToString)

                    '電源ＯＦＦ
                    str = New System.Text.StringBuilder
                    ' Item 1 uses the same single-flag layout as item 0.
                    str.Append(CheckCsvField(m_SetData.SurvGroup(index)(1).Item))
                    str.Append(SEPARATE_FLAG)
                    str.Append(SEPARATE_FLAG)
                    Select Case m_SetData.SurvGroup(index)(1).OnOff(0, 0)
                        Case 0
                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                        Case 1
                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                    End Select
                    str.Append(SEPARATE_FLAG)
                    str.Append(SEPARATE_FLAG)
                    sw.WriteLine(str.ToString)

                    'コントロールＩ／Ｏ
                    For veIndex As Integer = 0 To m_SetData.Configuration.CmnVeNumber - 1
                        ' Item 2 writes one row per Ve, reading OnOff(0, veIndex). Only the first
                        ' Ve row carries the item name. With no Ve, item 2 does not appear in the
                        ' group at all.
                        str = New System.Text.StringBuilder
                        If veIndex = 0 Then
                            str.Append(CheckCsvField(m_SetData.SurvGroup(index)(2).Item))
                        Else
                            str.Append(em)
                        End If
                        str.Append(SEPARATE_FLAG)
                        ' Addition binds tighter than &, so veIndex 0 prints the Ve label followed
                        ' by 1.
                        str.Append(CheckCsvField(ClsLanguage.LabelVe & veIndex + 1))
                        str.Append(SEPARATE_FLAG)
                        Select Case m_SetData.SurvGroup(index)(2).OnOff(0, veIndex)
                            Case 0
                                str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                            Case 1
                                str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                        End Select
                        str.Append(SEPARATE_FLAG)
                        str.Append(SEPARATE_FLAG)
                        sw.WriteLine(str.ToString)
                    Next

                    'LAN状態
                    For mfrmNo As Integer = 0 To 3
                        ' Item 3 has one row per MF position that passes GetVaRmKindPos, with the
                        ' flag read at column mfrmNo. The item name is written on the mfrmNo 0
                        ' row, so it appears only when the first MF position is present.
                        If GetVaRmKindPos(1 + mfrmNo, gkn, no) Then
                            str = New System.Text.StringBuilder
                            If mfrmNo = 0 Then
                                str.Append(CheckCsvField(m_SetData.SurvGroup(index)(3).Item))
                            Else
                                str.Append(em)
                            End If
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(ClsLanguage.LabelRM300MF & (mfrmNo + 1)))
                            str.Append(SEPARATE_FLAG)
                            Select Case m_SetData.SurvGroup(index)(3).OnOff(0, mfrmNo)
                                Case 0
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                Case 1
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                            End Select
                            str.Append(SEPARATE_FLAG)
                            str.Append(SEPARATE_FLAG)
                            sw.WriteLine(str.ToString)
                        End If
                    Next

                    ' Item 4 writes one row for the VA and one per Ve. With grpCount 3, the rows
                    ' are labelled VA, then the Ve label with 1, then with 2, and each reads
                    ' OnOff(0, veIndex).
                    For veIndex As Integer = 0 To grpCount - 1
                        veGrp = veIndex
                        If veGrp = 0 Then
                            str = New System.Text.StringBuilder
                            str.Append(CheckCsvField(m_SetData.SurvGroup(index)(4).Item))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(ClsLanguage.LabelVa))
                            str.Append(SEPARATE_FLAG)
                            Select Case m_SetData.SurvGroup(index)(4).OnOff(0, veIndex)
                                Case 0
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                Case 1
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                            End Select
                            ' The VA row ends with one separator and the Ve rows with two, so the
                            ' two kinds of row do not have the same number of fields.
                            str.Append(SEPARATE_FLAG)
                            sw.WriteLine(str.ToString)
                        Else
                            str = New System.Text.StringBuilder
                            str.Append(em)
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(ClsLanguage.LabelVe & veGrp))
                            str.Append(SEPARATE_FLAG)
                            Select Case m_SetData.SurvGroup(index)(4).OnOff(0, veIndex)
                                Case 0
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                Case 1
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                            End Select
                            str.Append(SEPARATE_FLAG)
                            str.Append(SEPARATE_FLAG)
                            sw.WriteLine(str.ToString)
                        End If
                    Next

                    sw.WriteLine()

                    '項目名,ON/OFF,時刻,間隔
                    str = New System.Text.StringBuilder
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemName))
                    str.Append(SEPARATE_FLAG)
                    str.Append(SEPARATE_FLAG)
                    ' Header with columns numbered 1 to 6 for the six per-output flags of items 5
                    ' and 8, followed by time and interval headings.
                    For i As Integer = 0 To 5
                        str.Append(i + 1)
                        str.Append(SEPARATE_FLAG)
                    Next
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemTime)) '時刻
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemInterval)) '間隔
                    sw.WriteLine(str.ToString)

                    ' 11D-4(1)
                    For veIndex As Integer = 0 To grpCount - 1
                        veGrp = veIndex
                        ' Item 5 reads six flags per group, OnOff(0 to 5, veIndex). Column 0 is
                        ' the VA row, which carries the item name, and every other column becomes
                        ' a Ve row labelled with that number.
                        Select Case veGrp
                            Case 0
                                str = New System.Text.StringBuilder
                                str.Append(CheckCsvField(m_SetData.SurvGroup(index)(5).Item))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelVa))
                                str.Append(SEPARATE_FLAG)

                                For ii As Integer = 0 To 5
                                    Select Case m_SetData.SurvGroup(index)(5).OnOff(ii, veIndex)
                                        Case 0
                                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                        Case 1
                                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                    End Select
                                    str.Append(SEPARATE_FLAG)
                                Next
                                sw.WriteLine(str.ToString)
                            Case Else
                                str = New System.Text.StringBuilder
                                str.Append(em)
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelVe & veGrp))
                                str.Append(SEPARATE_FLAG)

                                For ii As Integer = 0 To 5
                                    Select Case m_SetData.SurvGroup(index)(5).OnOff(ii, veIndex)
                                        Case 0
                                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                        Case 1
                                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                    End Select
                                    str.Append(SEPARATE_FLAG)
                                Next
                                ' Ve rows add one more separator after the six flags than the VA
                                ' row does.
                                str.Append(SEPARATE_FLAG)
                                sw.WriteLine(str.ToString)
                        End Select
                    Next

                    sw.WriteLine()

                    ' Header for items 6 and 7, which have one flag per group instead of six.
                    str = New System.Text.StringBuilder
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemName))
                    str.Append(SEPARATE_FLAG)
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemOnOff)) 'ON/OFF
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemTime)) '時刻
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemInterval)) '間隔
                    sw.WriteLine(str.ToString)

                    ' Item 6 writes one row per group: the VA with the item name, then each Ve.
                    ' The flag is read at OnOff(0, veIndex).
                    For veIndex As Integer = 0 To grpCount - 1
                        veGrp = veIndex
                        Select Case veGrp
                            Case 0
                                str = New System.Text.StringBuilder
                                str.Append(CheckCsvField(m_SetData.SurvGroup(index)(6).Item))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelVa))
                                str.Append(SEPARATE_FLAG)

                                Select Case m_SetData.SurvGroup(index)(6).OnOff(0, veIndex)
                                    Case 0
                                        str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                    Case 1
                                        str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                End Select

                                str.Append(SEPARATE_FLAG)
                                str.Append(SEPARATE_FLAG)
                                sw.WriteLine(str.ToString)
                            Case Else
                                str = New System.Text.StringBuilder
                                str.Append(em)
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelVe & veGrp))
                                str.Append(SEPARATE_FLAG)

                                Select Case m_SetData.SurvGroup(index)(6).OnOff(0, veIndex)
                                    Case 0
                                        str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                    Case 1
                                        str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                End Select

                                str.Append(SEPARATE_FLAG)
                                str.Append(SEPARATE_FLAG)
                                sw.WriteLine(str.ToString)
                        End Select
                    Next

                    ' 11D-4(3)
                    For veIndex As Integer = 0 To grpCount - 1
                        ' Item 7 uses the same one-flag-per-group layout as item 6, read from
                        ' SurvGroup item 7.
                        veGrp = veIndex
                        Select Case veGrp
                            Case 0
                                str = New System.Text.StringBuilder
                                str.Append(CheckCsvField(m_SetData.SurvGroup(index)(7).Item))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelVa))
                                str.Append(SEPARATE_FLAG)

                                Select Case m_SetData.SurvGroup(index)(7).OnOff(0, veIndex)
                                    Case 0
                                        str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                    Case 1
                                        str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                End Select

                                str.Append(SEPARATE_FLAG)
                                str.Append(SEPARATE_FLAG)
                                sw.WriteLine(str.ToString)
                            Case Else
                                str = New System.Text.StringBuilder
                                str.Append(em)
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelVe & veGrp))
                                str.Append(SEPARATE_FLAG)

                                Select Case m_SetData.SurvGroup(index)(7).OnOff(0, veIndex)
                                    Case 0
                                        str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                    Case 1
                                        str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                End Select

                                str.Append(SEPARATE_FLAG)
                                str.Append(SEPARATE_FLAG)
                                sw.WriteLine(str.ToString)
                        End Select
                    Next

                    sw.WriteLine()

                    '項目名,時刻（チェック），間隔
                    str = New System.Text.StringBuilder
                    ' Header for item 8, which has six numbered flag columns like item 5.
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemName))
                    str.Append(SEPARATE_FLAG)
                    str.Append(SEPARATE_FLAG)
                    For i As Integer = 0 To 5
                        str.Append(i + 1)
                        str.Append(SEPARATE_FLAG)
                    Next
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemTime)) '時刻（チェック）
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(ClsLanguage.LabelSurvItemInterval)) '間隔
                    sw.WriteLine(str.ToString)

                    ' Item 8 reads OnOff(0 to 5, veIndex). Here the VA row and the Ve rows both
                    ' end with the same extra separator.
                    For veIndex As Integer = 0 To grpCount - 1
                        veGrp = veIndex
                        Select Case veGrp
                            Case 0
                                str = New System.Text.StringBuilder
                                str.Append(CheckCsvField(m_SetData.SurvGroup(index)(8).Item))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelVa))
                                str.Append(SEPARATE_FLAG)

                                For ii As Integer = 0 To 5 'ON/OFF
                                    Select Case m_SetData.SurvGroup(index)(8).OnOff(ii, veIndex)
                                        Case 0
                                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                        Case 1
                                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                    End Select
                                    str.Append(SEPARATE_FLAG)
                                Next
                                str.Append(SEPARATE_FLAG)
                                sw.WriteLine(str.ToString)
                            Case Else
                                str = New System.Text.StringBuilder
                                str.Append(em)
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelVe & veGrp))
                                str.Append(SEPARATE_FLAG)

                                For ii As Integer = 0 To 5 'ON/OFF
                                    Select Case m_SetData.SurvGroup(index)(8).OnOff(ii, veIndex)
                                        Case 0
                                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                        Case 1
                                            str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                    End Select
                                    str.Append(SEPARATE_FLAG)
                                Next
                                str.Append(SEPARATE_FLAG)
                                sw.WriteLine(str.ToString)
                        End Select
                    Next

                    ' The header for the RM rows is written when the VA has any MF or RM counted.
                    ' The rows below still depend on GetVaRmKindPos for each position.
                    If m_SetData.Configuration.VaRmNumber + m_SetData.Configuration.VaMfNumber > 0 Then
                        sw.WriteLine()
                        str = New System.Text.StringBuilder
                        str.Append(CheckCsvField(ClsLanguage.LabelSurvItemName))
                        str.Append(SEPARATE_FLAG)
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelSurvItemOnOff))
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelSurvItemTime))
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelSurvItemInterval))
                        sw.WriteLine(str.ToString)
                    End If

                    ' Item 9 writes one row per RM position that passes the check for 6 to 9,
                    ' reading OnOff(0, rmNo). The item name sits on the rmNo 0 row only.
                    For rmNo As Integer = 0 To 3
                        If GetVaRmKindPos(6 + rmNo, gkn, no) Then
                            str = New System.Text.StringBuilder
                            If rmNo = 0 Then
                                str.Append(CheckCsvField(m_SetData.SurvGroup(index)(9).Item))
                            Else
                                str.Append(em)
                            End If
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(ClsLanguage.LabelRM200M & (rmNo + 1)))
                            str.Append(SEPARATE_FLAG)

                            Select Case m_SetData.SurvGroup(index)(9).OnOff(0, rmNo)
                                Case 0
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                Case 1
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                            End Select

                            str.Append(SEPARATE_FLAG)
                            str.Append(SEPARATE_FLAG)
                            sw.WriteLine(str.ToString)
                        End If
                    Next

                    ' Item 10 is written only when SystemType is 2. Types 0 and 1, and any value
                    ' not listed, skip it.
                    Select Case m_SetData.Configuration.SystemType
                        Case 0
                        Case 1
                        Case 2
                            ' 11H(4)
                            For veIndex As Integer = 0 To grpCount - 1
                                veGrp = veIndex
                                Select Case veGrp
                                    Case 0
                                        str = New System.Text.StringBuilder
                                        str.Append(CheckCsvField(m_SetData.SurvGroup(index)(10).Item))
                                        str.Append(SEPARATE_FLAG)
                                        str.Append(CheckCsvField(ClsLanguage.LabelVa))
                                        str.Append(SEPARATE_FLAG)

                                        Select Case m_SetData.SurvGroup(index)(10).OnOff(0, veIndex)
                                            Case 0
                                                str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                            Case 1
                                                str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                        End Select

                                        str.Append(SEPARATE_FLAG)
                                        str.Append(SEPARATE_FLAG)
                                        sw.WriteLine(str.ToString)
                                    Case Else
                                        str = New System.Text.StringBuilder
                                        str.Append(em)
                                        str.Append(SEPARATE_FLAG)
                                        str.Append(CheckCsvField(ClsLanguage.LabelVe & veGrp))
                                        str.Append(SEPARATE_FLAG)

                                        Select Case m_SetData.SurvGroup(index)(10).OnOff(0, veIndex)
                                            Case 0
                                                str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                            Case 1
                                                str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                                        End Select

                                        str.Append(SEPARATE_FLAG)
                                        str.Append(SEPARATE_FLAG)
                                        sw.WriteLine(str.ToString)
                                End Select
                            Next
                    End Select

                    ' Item 11 is written only when SystemType is 1, as a single row with the flag
                    ' at OnOff(0, 0).
                    Select Case m_SetData.Configuration.SystemType
                        Case 0
                        Case 1
                            str = New System.Text.StringBuilder
                            str.Append(CheckCsvField(m_SetData.SurvGroup(index)(11).Item))
                            str.Append(SEPARATE_FLAG)
                            str.Append(SEPARATE_FLAG)

                            Select Case m_SetData.SurvGroup(index)(11).OnOff(0, 0)
                                Case 0
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOff))
                                Case 1
                                    str.Append(CheckCsvField(ClsLanguage.FileCsvOutSetDataSurvOn))
                            End Select

                            str.Append(SEPARATE_FLAG)
                            str.Append(SEPARATE_FLAG)
                            sw.WriteLine(str.ToString)

                        Case 2
                    End Select

                    ' Blank line ending this survey group before the next valid slot.
                    sw.WriteLine()
                End If
            Next

            sw.WriteLine()

            'P R I O R I T Y 
            str = New System.Text.StringBuilder
            ' Priority section: first the general sources with their priorities, then the
            ' emergency sources.
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.ButtonPriority))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.ButtonPriorityMainMenuGeneral))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelPriorityControl))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            ' Control 1 writes the LIFO label and 0 the FIFO label. Any other value writes an
            ' empty line.
            Select Case m_SetData.General.Priority.Control
                Case 1
                    str.Append(CheckCsvField(ClsLanguage.LabelPriorityControlLIFO))
                Case 0
                    str.Append(CheckCsvField(ClsLanguage.LabelPriorityControlFIFO))
            End Select
            sw.WriteLine(str.ToString)

            sw.WriteLine()


            'priority
            str = New System.Text.StringBuilder
            ' Six-column header shared by the general priority rows and, further down, the
            ' emergency priority rows.
            str.Append(CheckCsvField(ClsLanguage.LabelPriorityItemSoundSource))
            str.Append(SEPARATE_FLAG)

            str.Append(CheckCsvField(ClsLanguage.LabelPriorityItemName))
            str.Append(SEPARATE_FLAG)

            str.Append(CheckCsvField(ClsLanguage.LabelPriorityItemPriority))
            str.Append(SEPARATE_FLAG)

            str.Append(CheckCsvField(ClsLanguage.LabelInternalAtt))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelExternalAtt))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelMasterVol))
            sw.WriteLine(str.ToString)

            'Ci(ins-1)-(ins-4)
            gknNo = 0
            For index As Integer = 0 To 3
                ' Slots 0 to 3 of General.Priority belong to the four VA inputs, so gknNo runs
                ' from 0 to 3 here and is 4 when the loop ends.
                k = m_SetData.General.Priority(gknNo)

                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(TB_GenSoundSourceName(gknNo)))
                str.Append(SEPARATE_FLAG)

                str.Append(CheckCsvField(m_SetData.Naming(index).Name))
                str.Append(SEPARATE_FLAG)

                ' Priority values start at 1, so k - 1 picks the table row: priority 1 reads row
                ' 0, column 1.
                str.Append(CheckCsvField(TB_GenPriority(k - 1, 1)))
                str.Append(SEPARATE_FLAG)

                ' Fills the three strings appended next. Because the variables are shared, this
                ' call must come before the appends on every row.
                GetGenPriorityInfo(k, strIntMVol, strIntAtt, strExtAtt)

                str.Append(CheckCsvField(strIntMVol))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strIntAtt))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strExtAtt))

                sw.WriteLine(str.ToString)
                gknNo += 1
            Next

            For index As Integer = 0 To 5
                ' Slots 4 to 9 hold six fixed sources. Their names come from
                ' TB_GenEvSoundSourceName by loop index, while the slot name uses gknNo.
                k = m_SetData.General.Priority(gknNo)

                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(TB_GenSoundSourceName(gknNo)))
                str.Append(SEPARATE_FLAG)

                str.Append(CheckCsvField(TB_GenEvSoundSourceName(index)))
                str.Append(SEPARATE_FLAG)

                str.Append(CheckCsvField(TB_GenPriority(k - 1, 1)))
                str.Append(SEPARATE_FLAG)

                GetGenPriorityInfo(k, strIntMVol, strIntAtt, strExtAtt)

                str.Append(CheckCsvField(strIntMVol))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strIntAtt))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strExtAtt))

                sw.WriteLine(str.ToString)

                gknNo += 1
            Next

            '機器名称取得
            GetGenAiRmName(vaMfRmName)

            ''RM-LA,RM-LB,RM-LC,RM-LD
            tmp = 0
            ' Positions 1 to 4 of the RM200M take slots 10 to 13. gknNo advances for every
            ' position so the slots stay fixed, while tmp advances only for present devices. If
            ' only the second position is present, its row uses slot 11 and vaMfRmName(0).
            For index As Integer = 0 To 3
                '機器有無確認；チェックsumチェックのみ
                If GetVaRmKindPos(6 + index, gkn, no) Then
                    k = m_SetData.General.Priority(gknNo)
                    str = New System.Text.StringBuilder
                    str.Append(CheckCsvField(TB_GenSoundSourceName(gknNo)))
                    str.Append(SEPARATE_FLAG)

                    str.Append(CheckCsvField(vaMfRmName(tmp)))
                    str.Append(SEPARATE_FLAG)

                    str.Append(CheckCsvField(TB_GenPriority(k - 1, 1)))
                    str.Append(SEPARATE_FLAG)

                    GetGenPriorityInfo(k, strIntMVol, strIntAtt, strExtAtt)

                    str.Append(CheckCsvField(strIntMVol))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strIntAtt))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strExtAtt))
                    sw.WriteLine(str.ToString)

                    tmp += 1
                End If
                gknNo += 1
            Next

            For index As Integer = 0 To 1
                ' Sets the BGM slots directly to 14 and 15. After 4 + 6 + 4 slots, gknNo has
                ' already reached 14, so this agrees with the counting above.
                gknNo = 14 + index
                k = m_SetData.General.Priority(gknNo)
                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(TB_GenSoundSourceName(gknNo)))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaAIBgm(index).Name))
                str.Append(SEPARATE_FLAG)

                ' BGM rows show a fixed BGM label in the priority column instead of a
                ' TB_GenPriority entry, but still take their volume and attenuation texts from
                ' slot k.
                str.Append(CheckCsvField(ClsLanguage.LabelPriorityBgm)) '№-
                str.Append(SEPARATE_FLAG)

                GetGenPriorityInfo(k, strIntMVol, strIntAtt, strExtAtt)

                str.Append(CheckCsvField(strIntMVol))
                str.Append(SEPARATE_FLAG)

                str.Append(CheckCsvField(strIntAtt))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strExtAtt))
                sw.WriteLine(str.ToString)
            Next

            For veIndex As Integer = 0 To m_SetData.Configuration.CmnVeNumber - 1
                ' Only a Ve whose LocalInput is exactly 1 gets a priority row. Its value comes
                ' from LocalInputPriority by Ve index, not from a General.Priority slot.
                If m_SetData.Configuration.Ve(veIndex).LocalInput = 1 Then
                    k = m_SetData.General.Priority.LocalInputPriority(veIndex)
                    str = New System.Text.StringBuilder
                    str.Append(CheckCsvField(ClsLanguage.LabelVe & "(" & (veIndex + 1) & ")")) 'Ｖｅ
                    str.Append(SEPARATE_FLAG)

                    ' LabelNamingELocalInput is a format string that receives the 1-based Ve
                    ' number.
                    str.Append(CheckCsvField(String.Format(ClsLanguage.LabelNamingELocalInput, veIndex + 1))) '初期の「アイテム名称」設定値
                    str.Append(SEPARATE_FLAG)

                    str.Append(CheckCsvField(TB_GenPriority(k - 1, 1)))
                    str.Append(SEPARATE_FLAG)

                    GetGenPriorityInfo(k, strIntMVol, strIntAtt, strExtAtt)

                    str.Append(CheckCsvField(strIntMVol))
                    str.Append(SEPARATE_FLAG)

                    str.Append(CheckCsvField(strIntAtt))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strExtAtt))
                    sw.WriteLine(str.ToString)
                End If
            Next

            sw.WriteLine()

            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            ' Emergency priority block, which has the same six-column layout as the general block.
            str.Append(CheckCsvField(ClsLanguage.ButtonPriorityMainMenuEmergency))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelPriorityControl))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            ' Always writes the FIFO label. Nothing in m_SetData controls the emergency order in
            ' this file.
            str.Append(CheckCsvField(ClsLanguage.LabelPriorityControlFIFO))
            sw.WriteLine(str.ToString)

            sw.WriteLine()

            'priority
            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelPriorityItemSoundSource))
            str.Append(SEPARATE_FLAG)

            str.Append(CheckCsvField(ClsLanguage.LabelPriorityItemName))
            str.Append(SEPARATE_FLAG)

            str.Append(CheckCsvField(ClsLanguage.LabelPriorityItemPriority))
            str.Append(SEPARATE_FLAG)

            str.Append(CheckCsvField(ClsLanguage.LabelInternalAtt))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelExternalAtt))
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelMasterVol))
            sw.WriteLine(str.ToString)

            ' Must run before the loop, which reads vaEmgPortName with the sound source index.
            GetEmgPriName(vaEmgPortName)

            ' Goes through every entry of TB_EmgSoundSourceName. Entries 0, 3, 1 and 4 are skipped
            ' when GetVaRmKindPos returns False for 1, 2, 3 and 4 respectively, and all other
            ' entries are always written.
            For index As Integer = LBound(TB_EmgSoundSourceName) To UBound(TB_EmgSoundSourceName)
                Select Case index
                    Case 0
                        If GetVaRmKindPos(1, gkn, no) = False Then Continue For
                    Case 3
                        If GetVaRmKindPos(2, gkn, no) = False Then Continue For
                    Case 1
                        If GetVaRmKindPos(3, gkn, no) = False Then Continue For
                    Case 4
                        If GetVaRmKindPos(4, gkn, no) = False Then Continue For
                End Select

                ' Emergency priorities come from the fixed table TB_EmgPriority, not from
                ' m_SetData, so this block only changes with the device checks above.
                k = ModuleCommon.TB_EmgPriority(index)

                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(ModuleCommon.TB_EmgSoundSourceName(index)))
                str.Append(SEPARATE_FLAG)

                str.Append(CheckCsvField(vaEmgPortName(index)))
                str.Append(SEPARATE_FLAG)

                str.Append(CheckCsvField(k)) '優先度1-3
                str.Append(SEPARATE_FLAG)

                GetGenPriorityInfo(k, strIntMVol, strIntAtt, strExtAtt)

                ' All three volume and attenuation columns show the bypass label, whatever
                ' GetGenPriorityInfo returned just above.
                str.Append(CheckCsvField(ClsLanguage.LabelPrioprityBypass))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelPrioprityBypass))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelPrioprityBypass))

                sw.WriteLine(str.ToString)

                gknNo += 1
            Next

            sw.WriteLine()

            sw.WriteLine()

            'Z O N E  S E T
            str = New System.Text.StringBuilder
            ' Zone matrix: a header listing every output name, then one row per zone with a 0 or 1
            ' for each output column.
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelZoneSet)) 'ゾーン設定
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelZone)) 'ゾーン
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelZoneName)) 'ゾーン名

            ' Splits the flat index into a group row and an output column. For example, idx 13
            ' gives 13 / 6 = 2.17, floored to row 2, and 13 Mod 6 = column 1, so the name comes
            ' from the second Ve's second output. Row 0 reads the VA output names.
            For idx As Integer = 0 To maxZone - 1
                zoneCol = idx Mod 6
                zoneRow = CInt(Math.Floor(idx / 6))
                Select Case zoneRow
                    Case 0
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(m_SetData.Naming.VaAOName(zoneCol).Name))
                    Case Else
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(m_SetData.Naming.E(zoneRow - 1)(zoneCol).Name))
                End Select
            Next
            sw.WriteLine(str.ToString)

            ' Always 90 zone rows, numbered from 1, with each zone's name from m_SetData's default
            ' indexer.
            For zoneNo As Integer = 0 To 89

                str = New System.Text.StringBuilder
                str.Append(zoneNo + 1)
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData(zoneNo).Name))
                For maxZoneIdx As Integer = 0 To maxZone - 1

                    ' Only 0 and 1 are written. Any other stored value adds no field at all, so
                    ' that row ends up shorter than the header.
                    Select Case m_SetData(zoneNo)(maxZoneIdx)
                        Case 0
                            str.Append(SEPARATE_FLAG)
                            str.Append("0")
                        Case 1
                            str.Append(SEPARATE_FLAG)
                            str.Append("1")
                    End Select
                Next

                sw.WriteLine(str.ToString)

            Next

            sw.WriteLine()

            'O P E R A T I O N
            sw.WriteLine()

            ' Operation section: general assignments for the VA and each Ve, then emergency switch
            ' settings and assignments, then MF and RM switch tables.
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.ButtonOperation)) 'オペレーション
            sw.WriteLine(str.ToString)

            'VA
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.ButtonMainMenuGeneral)) '一般放送
            sw.WriteLine(str.ToString)
            '端末設定
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelTerminal)) '端末設定
            sw.WriteLine(str.ToString)
            'VA
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelVa)) 'VA
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelItemGenInputNo)) 'No.
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemGenInputName)) '入力名称
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemGenSoundSourceName)) '音源名称
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemGenZone)) 'ゾーン
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemGenControlOut)) 'コント出力
            sw.WriteLine(str.ToString)

            ' Builds the general-VA lookup that the GetFuncName, GetCont1Name and GetCont2Name
            ' calls in the next loop depend on.
            cItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.GeneralVA, 0)

            For index As Integer = 0 To 7

                strFuncName = cItems.GetFuncName(m_SetData.General(index).SoundSourceNameIdx)
                ' Zone and control-output names are looked up together with the source index, so
                ' the same zone index can resolve to a different name when the sound source
                ' differs.
                strCont1Name = cItems.GetCont1Name(m_SetData.General(index).SoundSourceNameIdx, m_SetData.General(index).ZoneNameIdx)
                strCont2Name = cItems.GetCont2Name(m_SetData.General(index).SoundSourceNameIdx, m_SetData.General(index).OutputTerminalNameIdx)

                str = New System.Text.StringBuilder
                ' Columns in order: stored number, input name, source, zone, control output,
                ' matching the header above.
                str.Append(m_SetData.General(index).No)
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaCIGenName(index).Name))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strFuncName))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strCont1Name))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strCont2Name))
                sw.WriteLine(str.ToString)
            Next

            sw.WriteLine()

            For veIndex As Integer = 0 To m_SetData.Configuration.CmnVeNumber - 1

                str = New System.Text.StringBuilder
                str.Append(HEADER_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelVe & KEY & (veIndex + 1))) 'Ｖｅ
                sw.WriteLine(str.ToString)

                'VA
                str = New System.Text.StringBuilder

                str.Append(CheckCsvField(ClsLanguage.LabelItemGenInputNo)) 'No.
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemGenInputName)) '入力名称
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemGenSoundSourceName)) '音源名称
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemGenZone)) 'ゾーン
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemGenControlOut)) 'コント出力
                sw.WriteLine(str.ToString)

                ' Rebuilt for each Ve, with GeneralE and the Ve index, before that Ve's eight rows
                ' are resolved.
                cItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.GeneralE, veIndex)

                For index As Integer = 0 To 7

                    strFuncName = cItems.GetFuncName(m_SetData.General.Ve(veIndex)(index).SoundSourceNameIdx)
                    ' Only the function name is replaced with the local input label for the same
                    ' input index. The zone and control-output lookups still use
                    ' SoundSourceNameIdx.
                    If m_SetData.Configuration.Ve(veIndex).LocalInput = 1 Then ' 2011/09/30修正
                        strFuncName = cLocalInputName(index)
                    End If

                    strCont1Name = cItems.GetCont1Name(m_SetData.General.Ve(veIndex)(index).SoundSourceNameIdx, m_SetData.General.Ve(veIndex)(index).ZoneNameIdx)
                    strCont2Name = cItems.GetCont2Name(m_SetData.General.Ve(veIndex)(index).SoundSourceNameIdx, m_SetData.General.Ve(veIndex)(index).OutputTerminalNameIdx)

                    str = New System.Text.StringBuilder
                    str.Append(m_SetData.General.Ve(veIndex)(index).No)
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(m_SetData.Naming.E(veIndex).CIGenName(index).Name))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strFuncName))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strCont1Name))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strCont2Name))
                    sw.WriteLine(str.ToString)
                Next

                sw.WriteLine()
            Next

            sw.WriteLine()


            'EMERGENCY
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.ButtonMainMenuEmergency)) '緊急放送
            sw.WriteLine(str.ToString)

            'S/S,CHIME 
            str = New System.Text.StringBuilder
            ' Talk chime setting: a label row, then the table text selected by the stored index.
            str.Append(CheckCsvField(ClsLanguage.LabelEmgTalkChime))
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            ' TalkChime is an index into TB_EmgTalkChime.
            str.Append(CheckCsvField(TB_EmgTalkChime(m_SetData.Emergency.TalkChime)))
            sw.WriteLine(str.ToString)

            sw.WriteLine()

            'スイッチ
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelSwitch)) 'スイッチ
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelOperationSwEmergency)) 'Emergency
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            ' Each of the four switches is an index into its own table (Emergency, Evacuate,
            ' Alert, Reset), written as a label row, a value row and a blank line.
            str.Append(CheckCsvField(TB_SwEmergency(m_SetData.Emergency.Sw.Emergency)))
            sw.WriteLine(str.ToString)
            sw.WriteLine()

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelOperationSwEvacuate)) 'Evacuate
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(TB_SwEvacuate(m_SetData.Emergency.Sw.Evacuate)))
            sw.WriteLine(str.ToString)
            sw.WriteLine()

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelOperationSwAlert)) 'Alert
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(TB_SwAlert(m_SetData.Emergency.Sw.Alert)))
            sw.WriteLine(str.ToString)
            sw.WriteLine()

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelOperationSwReset)) 'Reset
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(TB_SwReset(m_SetData.Emergency.Sw.Reset)))
            sw.WriteLine(str.ToString)
            sw.WriteLine()
            '端末設定
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelTerminal)) '端末設定
            sw.WriteLine(str.ToString)
            'VA
            str = New System.Text.StringBuilder
            str.Append(HEADER_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelVa)) 'VA
            sw.WriteLine(str.ToString)

            str = New System.Text.StringBuilder
            str.Append(CheckCsvField(ClsLanguage.LabelItemEmgInputNo))  'No.
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemEmgInputName))  '入力名称
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemEmgSoundSourceName))  '音源名称
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemEmgMode))  'モード
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemEmgZone))  'ゾーン
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemEmgBreak))  'Break
            str.Append(SEPARATE_FLAG)
            str.Append(CheckCsvField(ClsLanguage.LabelItemEmgControlOut))  'コント出力
            sw.WriteLine(str.ToString)

            ' Builds the emergency-VA lookup, including the break and mode name lists read by
            ' GetCont3Name and GetModeName below.
            cItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.EmergencyVA, 0)

            For index As Integer = 0 To 5

                strFuncName = cItems.GetFuncName(m_SetData.Emergency(index).SoundSourceNameIdx)
                strCont1Name = cItems.GetCont1Name(m_SetData.Emergency(index).SoundSourceNameIdx, m_SetData.Emergency(index).ZoneNameIdx)
                strCont2Name = cItems.GetCont2Name(m_SetData.Emergency(index).SoundSourceNameIdx, m_SetData.Emergency(index).OutputTerminalNameIdx)
                strCont3Name = cItems.GetCont3Name(m_SetData.Emergency(index).SoundSourceNameIdx, m_SetData.Emergency(index).BreakFuncIdx)
                strModeName = cItems.GetModeName(m_SetData.Emergency(index).SoundSourceNameIdx, m_SetData.Emergency(index).ModeIdx)

                str = New System.Text.StringBuilder
                ' Columns in order: number, input name, source, mode, zone, break, control output.
                ' Because the header puts break before control output, the break name goes before
                ' the control-output name.
                str.Append(m_SetData.Emergency(index).No) 'No.
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(m_SetData.Naming.VaCIEmgName(index).Name))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strFuncName))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strModeName))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strCont1Name))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strCont3Name))
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(strCont2Name))
                sw.WriteLine(str.ToString)

            Next

            sw.WriteLine()

            ' Per-Ve emergency blocks. Each is headed by the Ve label and number and has the same
            ' seven columns as the VA block.
            For veIndex As Integer = 0 To m_SetData.Configuration.CmnVeNumber - 1

                str = New System.Text.StringBuilder
                str.Append(HEADER_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelVe & KEY & (veIndex + 1)))
                sw.WriteLine(str.ToString)

                'VA
                str = New System.Text.StringBuilder
                str.Append(CheckCsvField(ClsLanguage.LabelItemEmgInputNo)) 'No.
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemEmgInputName)) '入力名称
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemEmgSoundSourceName)) '音源名称
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemEmgMode)) 'モード
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemEmgZone)) 'ゾーン
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemEmgBreak)) 'Break
                str.Append(SEPARATE_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelItemEmgControlOut)) 'コント出力
                sw.WriteLine(str.ToString)

                ' Rebuilt with EmergencyE and the Ve index before that Ve's six rows are resolved.
                cItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.EmergencyE, veIndex)

                For index As Integer = 0 To 5

                    strFuncName = cItems.GetFuncName(m_SetData.Emergency.Ve(veIndex)(index).SoundSourceNameIdx)
                    strCont1Name = cItems.GetCont1Name(m_SetData.Emergency.Ve(veIndex)(index).SoundSourceNameIdx, m_SetData.Emergency.Ve(veIndex)(index).ZoneNameIdx)
                    strCont2Name = cItems.GetCont2Name(m_SetData.Emergency.Ve(veIndex)(index).SoundSourceNameIdx, m_SetData.Emergency.Ve(veIndex)(index).OutputTerminalNameIdx)
                    strCont3Name = cItems.GetCont3Name(m_SetData.Emergency.Ve(veIndex)(index).SoundSourceNameIdx, m_SetData.Emergency.Ve(veIndex)(index).BreakFuncIdx)
                    strModeName = cItems.GetModeName(m_SetData.Emergency.Ve(veIndex)(index).SoundSourceNameIdx, m_SetData.Emergency.Ve(veIndex)(index).ModeIdx)

                    str = New System.Text.StringBuilder
                    str.Append(m_SetData.Emergency.Ve(veIndex)(index).No) 'No.
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(m_SetData.Naming.E(veIndex).CIEmgName(index).Name))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strFuncName))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strModeName))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strCont1Name))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strCont3Name))
                    str.Append(SEPARATE_FLAG)
                    str.Append(CheckCsvField(strCont2Name))
                    sw.WriteLine(str.ToString)

                Next

                sw.WriteLine()

            Next

            sw.WriteLine()

            'RM
            If m_SetData.Configuration.VaRmNumber + m_SetData.Configuration.VaMfNumber > 0 Then
                ' The MF and RM tables are only written when the VA has at least one MF or RM
                ' counted. Each position is then checked again before its table is written.
                str = New System.Text.StringBuilder
                str.Append(HEADER_FLAG)
                str.Append(CheckCsvField(ClsLanguage.ButtonMainMenuRM)) 'RM
                sw.WriteLine(str.ToString)

                '端末設定
                str = New System.Text.StringBuilder
                str.Append(HEADER_FLAG)
                str.Append(CheckCsvField(ClsLanguage.LabelVa)) 'VA
                sw.WriteLine(str.ToString)

                ' One table per MF position that passes GetVaRmKindPos with 1 to 4: the four fixed
                ' switches first, then the enhancement units.
                For index As Integer = 0 To 3
                    ' MF
                    If GetVaRmKindPos(1 + index, gkn, no) Then

                        str = New System.Text.StringBuilder
                        str.Append(HEADER_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelRM300MF & KEY & (index + 1)))
                        sw.WriteLine(str.ToString)

                        str = New System.Text.StringBuilder
                        str.Append(CheckCsvField(ClsLanguage.LabelItemMfType)) 'Type
                        str.Append(SEPARATE_FLAG)
                        str.Append("") 'no.
                        str.Append(SEPARATE_FLAG)
                        str.Append("") 'input
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelItemMfName)) '名称
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelItemMfFunction)) 'ファンクション
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelItemMfZone)) 'ゾーン
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelItemMfControlOut)) 'コントロール出力
                        sw.WriteLine(str.ToString)

                        ' The four fixed MF switches use different tables: switch 1 reads
                        ' TB_SwEmergency, 2 TB_SwEvacuate, 3 TB_SwAlert and 4 TB_SwReset, each
                        ' indexed by that switch's FuncIdx.
                        For idx As Integer = 0 To 3

                            Select Case idx
                                Case 0
                                    strLine = TB_SwEmergency(m_SetData.Configuration.VaMf(index)(idx).FuncIdx)
                                Case 1
                                    strLine = TB_SwEvacuate(m_SetData.Configuration.VaMf(index)(idx).FuncIdx)
                                Case 2
                                    strLine = TB_SwAlert(m_SetData.Configuration.VaMf(index)(idx).FuncIdx)
                                Case 3
                                    strLine = TB_SwReset(m_SetData.Configuration.VaMf(index)(idx).FuncIdx)
                            End Select
                            ' Cleared so these rows do not repeat zone or control-output names
                            ' left over from an earlier lookup. These switches have no zone or
                            ' output to show.
                            strCont1Name = ""
                            strCont2Name = ""
                            str = New System.Text.StringBuilder
                            If idx = 0 Then
                                ' The type label appears only on the first switch row, and the
                                ' second column stays empty on these rows.
                                str.Append(CheckCsvField(MF_NAME))
                            Else
                                str.Append("")
                            End If
                            str.Append(SEPARATE_FLAG)
                            str.Append("")
                            str.Append(SEPARATE_FLAG)
                            str.Append(idx + 1)
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(m_SetData.Configuration.VaMf(index)(idx).Name))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strLine))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strCont1Name))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strCont2Name))
                            sw.WriteLine(str.ToString)
                        Next

                        sw.WriteLine()

                        ' Builds the lookup for the enhancement inputs once per MF, before any of
                        ' its units are resolved.
                        cItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM320F, 0)

                        ' Each unit has 20 inputs. With Rm320Number 2, this writes 40 rows, each
                        ' group of 20 followed by a blank line. A count of 0 writes no unit rows.
                        For no1 As Integer = 0 To m_SetData.Configuration.VaMf(index).Rm320Number - 1
                            For no2 As Integer = 0 To 19

                                strFuncName = cItems.GetFuncName(m_SetData.Configuration.VaMf(index).Rm320(no1)(no2).FuncIdx)
                                strCont1Name = cItems.GetCont1Name(m_SetData.Configuration.VaMf(index).Rm320(no1)(no2).FuncIdx, m_SetData.Configuration.VaMf(index).Rm320(no1)(no2).ZoneNameIdx)
                                strCont2Name = cItems.GetCont2Name(m_SetData.Configuration.VaMf(index).Rm320(no1)(no2).FuncIdx, m_SetData.Configuration.VaMf(index).Rm320(no1)(no2).OutputTerminalIdx)
                                str = New System.Text.StringBuilder

                                ' The first input of each unit carries the enhanced type label and
                                ' the 1-based unit number. The following 19 rows leave both
                                ' columns empty.
                                If no2 = 0 Then
                                    str.Append(CheckCsvField(MF_ENH_NAME)) 'enhanced
                                    str.Append(SEPARATE_FLAG)
                                    str.Append(no1 + 1)
                                Else
                                    str.Append("")
                                    str.Append(SEPARATE_FLAG)
                                    str.Append("")
                                End If
                                str.Append(SEPARATE_FLAG)
                                str.Append(no2 + 1)
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(m_SetData.Configuration.VaMf(index).Rm320(no1)(no2).Name))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(strFuncName))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(strCont1Name))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(strCont2Name))
                                sw.WriteLine(str.ToString)

                            Next
                            sw.WriteLine()
                        Next
                    End If
                Next

                ' One table per RM position that passes the check with 6 to 9: four L-Sw rows, ten
                ' R-Sw rows, then the enhancement units.
                For index As Integer = 0 To 3

                    ' RM
                    If GetVaRmKindPos(6 + index, gkn, no) Then

                        str = New System.Text.StringBuilder
                        str.Append(HEADER_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelRM200M & KEY & (index + 1))) 'RM-D
                        sw.WriteLine(str.ToString)

                        str = New System.Text.StringBuilder
                        str.Append(CheckCsvField(ClsLanguage.LabelItemRmType)) 'Type
                        str.Append(SEPARATE_FLAG)
                        str.Append("") 'no.
                        str.Append(SEPARATE_FLAG)
                        str.Append("") 'input
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelItemRmName)) '名称
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelItemRmFunction)) 'ファンクション
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelItemRmZone)) 'ゾーン
                        str.Append(SEPARATE_FLAG)
                        str.Append(CheckCsvField(ClsLanguage.LabelItemRmControlOut)) 'コントロール出力
                        sw.WriteLine(str.ToString)

                        For idx As Integer = 0 To 3

                            ' L-Sw functions come straight from TB_CbRmLFunctionItems by FuncIdx,
                            ' without a cItems lookup, so their zone and output columns stay
                            ' empty.
                            strLine = TB_CbRmLFunctionItems(m_SetData.Configuration(index)(idx).FuncIdx)
                            strCont1Name = ""
                            strCont2Name = ""
                            str = New System.Text.StringBuilder
                            If idx = 0 Then
                                str.Append(CheckCsvField(RM_NAME))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelRM200MLSw)) 'L-Sw
                            Else
                                str.Append("")
                                str.Append(SEPARATE_FLAG)
                                str.Append("")
                            End If
                            str.Append(SEPARATE_FLAG)
                            str.Append(idx + 1)
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(m_SetData.Configuration(index)(idx).Name))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strLine))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strCont1Name))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strCont2Name))
                            sw.WriteLine(str.ToString)
                        Next

                        sw.WriteLine()

                        ' Builds the lookup for the ten R-Sw rows of this RM. This must happen
                        ' before the loop below.
                        cItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM200M, 0)

                        ' cnt is reused here as the switch number 0 to 9. The per-Ve naming loop
                        ' that also used it has already finished.
                        For cnt = 0 To 9

                            strFuncName = cItems.GetFuncName(m_SetData.Configuration(index).RSw(cnt).FuncIdx)
                            strCont1Name = cItems.GetCont1Name(m_SetData.Configuration(index).RSw(cnt).FuncIdx, m_SetData.Configuration(index).RSw(cnt).ZoneNameIdx)
                            strCont2Name = cItems.GetCont2Name(m_SetData.Configuration(index).RSw(cnt).FuncIdx, m_SetData.Configuration(index).RSw(cnt).OutputTerminalIdx)

                            str = New System.Text.StringBuilder
                            If cnt = 0 Then
                                str.Append(CheckCsvField(RM_NAME))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(ClsLanguage.LabelRM200MRSw)) 'R-Sw
                            Else
                                str.Append("")
                                str.Append(SEPARATE_FLAG)
                                str.Append("")
                            End If
                            str.Append(SEPARATE_FLAG)
                            str.Append(cnt + 1)
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(m_SetData.Configuration(index).RSw(cnt).Name))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strFuncName))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strCont1Name))
                            str.Append(SEPARATE_FLAG)
                            str.Append(CheckCsvField(strCont2Name))
                            sw.WriteLine(str.ToString)
                        Next

                        sw.WriteLine()

                        ' The lookup is switched to the RM210 type before the enhancement units.
                        ' The R-Sw rows above must be written before this call.
                        cItems.CreateItems(m_SetData, ClassCtrlInputItems.FunctionType.RM210, 0)

                        ' Each unit has 10 inputs. With Rm210Number 3, this writes 30 rows in
                        ' three blocks of ten, each ending with a blank line.
                        For no1 As Integer = 0 To m_SetData.Configuration(index).Rm210Number - 1
                            For no2 As Integer = 0 To 9

                                strFuncName = cItems.GetFuncName(m_SetData.Configuration(index).Rm210(no1)(no2).FuncIdx)
                                strCont1Name = cItems.GetCont1Name(m_SetData.Configuration(index).Rm210(no1)(no2).FuncIdx, m_SetData.Configuration(index).Rm210(no1)(no2).ZoneNameIdx)
                                strCont2Name = cItems.GetCont2Name(m_SetData.Configuration(index).Rm210(no1)(no2).FuncIdx, m_SetData.Configuration(index).Rm210(no1)(no2).OutputTerminalIdx)

                                str = New System.Text.StringBuilder
                                If no2 = 0 Then
                                    str.Append(CheckCsvField(RM_ENH_NAME)) 'enhanced
                                    str.Append(SEPARATE_FLAG)
                                    str.Append(no1 + 1)
                                Else
                                    str.Append("")
                                    str.Append(SEPARATE_FLAG)
                                    str.Append("")
                                End If
                                str.Append(SEPARATE_FLAG)
                                str.Append(no2 + 1)
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(m_SetData.Configuration(index).Rm210(no1)(no2).Name))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(strFuncName))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(strCont1Name))
                                str.Append(SEPARATE_FLAG)
                                str.Append(CheckCsvField(strCont2Name))
                                sw.WriteLine(str.ToString)
                            Next
                            sw.WriteLine()
                        Next
                    End If
                Next
            End If
            ' With AutoFlush set, each WriteLine has already reached the file, so this call only
            ' confirms that before leaving the Try.
            sw.Flush()
        Catch ex As Exception

            ' The exception is not passed on and its details are dropped. Lines written before the
            ' failure stay in the file, because AutoFlush pushed each one out as it was written.
            outErrFlg = 1

        Finally
            ' sw is still Nothing when the StreamWriter constructor itself failed, for example on
            ' an invalid path. Calling Close then would raise a second exception inside Finally.
            If Not sw Is Nothing Then
                sw.Close()
            End If
        End Try

        ' 0 when every section was written and 1 when any exception occurred.
        Return outErrFlg
    End Function

End Class
