Partial Public Class ClassLanguage


#Region "CSVファイル"

    'kkanri.sysに記述するコード(1.4.0.3追加分)
    Public ReadOnly Property LogDataContents1_4_0_3() As String
        Get
            ' Each getter here uses one pattern: look up a translation by key, and otherwise
            ' return what the backing field already holds.
            Dim sVal As String

            ' With no table loaded, the backing field is returned unchanged. That is the built-in
            ' default unless an earlier read replaced it.
            If m_HashMsg IsNot Nothing Then
                ' The key is a literal and must match the entry name in the loaded translation
                ' text exactly. Renaming the property does not rename the key. CStr converts the
                ' stored object, so a value that cannot become a String throws instead of falling
                ' back.
                sVal = CStr(m_HashMsg("LogDataContents1_4_0_3"))
                ' Only Nothing falls back to the field. An empty string from the table is accepted
                ' and replaces the default.
                If sVal IsNot Nothing Then
                    ' The translation is written into the field, so after one successful read the
                    ' built-in default is gone for this instance. If the table is later set to
                    ' Nothing or loses this key, the last translation is still returned.
                    m_LogDataContents1_4_0_3 = sVal
                End If
            End If

            ' The field is both the fallback and a cache, so the result depends on earlier reads
            ' as well as on the table currently loaded.
            Return (m_LogDataContents1_4_0_3)

        End Get
    End Property

    'kkanri.sysに記述するコード(1.4.0.16追加分)
    Public ReadOnly Property LogDataContents1_4_0_16() As String
        Get
            ' sVal starts as Nothing and is read only after the table has been assigned to it, so
            ' that starting value never reaches the caller.
            Dim sVal As String

            ' The property has no setter, so within this file the field changes only through the
            ' write-back just below.
            If m_HashMsg IsNot Nothing Then
                ' The version suffix is part of the key. An entry for one version's text does not
                ' supply the text for any other version.
                sVal = CStr(m_HashMsg("LogDataContents1_4_0_16"))
                If sVal IsNot Nothing Then
                    ' Example: if the table maps LogDataContents1_4_0_16 to "X", this read stores
                    ' "X". A later read against a table whose lookup gives Nothing for this key
                    ' still returns "X".
                    m_LogDataContents1_4_0_16 = sVal
                End If
            End If

            ' The parentheses neither copy nor change anything. The caller gets the same String
            ' reference that the field holds.
            Return (m_LogDataContents1_4_0_16)

        End Get
    End Property

    'kkanri.sysに記述するコード(1.4.0.32追加分)
    Public ReadOnly Property LogDataContents1_4_0_32() As String
        Get
            Dim sVal As String

            ' m_HashMsg is read twice in this getter, once for the test and once for the lookup.
            ' Each read uses whatever table is assigned at that moment.
            If m_HashMsg IsNot Nothing Then
                ' The 1.4.0.x and 1.5.0.x keys differ only in their digits. Typing 1_4_0_23 in
                ' place of 1_4_0_32 would name a different entry, and this text would not be read.
                sVal = CStr(m_HashMsg("LogDataContents1_4_0_32"))
                If sVal IsNot Nothing Then
                    ' Only this version's field is written. Reading one versioned property leaves
                    ' the fields of every other version as they were.
                    m_LogDataContents1_4_0_32 = sVal
                End If
            End If

            ' Two reads against the same table return the same string. The second read repeats the
            ' lookup and stores the same value again.
            Return (m_LogDataContents1_4_0_32)

        End Get
    End Property

    'kkanri.sysに記述するコード(1.5.0.0追加分)
    Public ReadOnly Property LogDataContents1_5_0_0() As String
        Get
            Dim sVal As String

            ' The check and the lookup run on every read. A newly assigned table therefore takes
            ' effect at the next read of this property, with no separate refresh step.
            If m_HashMsg IsNot Nothing Then
                ' CStr is applied to whatever object the table stores. A String passes through
                ' unchanged and Nothing stays Nothing, so the test below can see an absent value.
                sVal = CStr(m_HashMsg("LogDataContents1_5_0_0"))
                If sVal IsNot Nothing Then
                    ' The assignment comes before the return, so the value returned is the one
                    ' just read, not the older content of the field.
                    m_LogDataContents1_5_0_0 = sVal
                End If
            End If

            Return (m_LogDataContents1_5_0_0)

        End Get
    End Property

    'kkanri.sysに記述するコード(1.5.0.1追加分)
    Public ReadOnly Property LogDataContents1_5_0_1() As String
        Get
            Dim sVal As String

            ' A caller that reads this before any table is assigned gets the field's starting
            ' value. Reading again after a table is assigned gives the translation.
            If m_HashMsg IsNot Nothing Then
                ' Keys are plain String literals, so the compiler cannot check them against the
                ' translation text. A wrong key shows up only at run time, when the field's
                ' existing text is written instead of the translation.
                sVal = CStr(m_HashMsg("LogDataContents1_5_0_1"))
                If sVal IsNot Nothing Then
                    ' After this write the field no longer holds its starting value. This property
                    ' cannot give that text back again.
                    m_LogDataContents1_5_0_1 = sVal
                End If
            End If

            ' The caller cannot tell from the returned string whether it came from the current
            ' table, an earlier table or the field's starting value.
            Return (m_LogDataContents1_5_0_1)

        End Get
    End Property


    '1.5.0.2追加
    'kkanri.sysに記述するコード(1.5.0.2追加分)
    Public ReadOnly Property LogDataContents1_5_0_2() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' Example: a table that holds LogDataContents1_5_0_1 but gives Nothing for
                ' LogDataContents1_5_0_2 translates the first. This property then keeps its
                ' current field value.
                sVal = CStr(m_HashMsg("LogDataContents1_5_0_2"))
                If sVal IsNot Nothing Then
                    ' This write replaces only m_LogDataContents1_5_0_2. A version's text is never
                    ' copied into the field of another version.
                    m_LogDataContents1_5_0_2 = sVal
                End If
            End If

            Return (m_LogDataContents1_5_0_2)

        End Get
    End Property

    'kkanri.sysに記述するコード(1.5.0.3追加分)
    Public ReadOnly Property LogDataContents1_5_0_3() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' This is the last versioned entry here. Text for a further version needs its own
                ' key, field and property, written in this same shape.
                sVal = CStr(m_HashMsg("LogDataContents1_5_0_3"))
                If sVal IsNot Nothing Then
                    m_LogDataContents1_5_0_3 = sVal
                End If
            End If

            ' The returned value is whatever the field holds after the optional write, with no
            ' trimming or other processing.
            Return (m_LogDataContents1_5_0_3)

        End Get
    End Property

    'kkanri.logに記述、「開始時の必須部品の抜き忘れによる異常」
    Public ReadOnly Property LogDataBeginingRmId() As String
        Get
            ' This is the same lookup and write-back as above, written with a single-line If.
            ' Nothing from the table keeps the current field value, and any other string replaces
            ' it.
            Dim sVal As String
            ' When m_HashMsg is Nothing the lookup is skipped entirely, so the table is never
            ' indexed while unassigned.
            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("LogDataBeginingRmId"))
                ' In the single-line If, the assignment is the whole body. A statement put on the
                ' next line would run whether or not sVal is Nothing.
                If sVal IsNot Nothing Then m_LogDataBeginingRmId = sVal
            End If
            ' The value returned reflects both the table now assigned and any translation stored
            ' by earlier reads.
            Return (m_LogDataBeginingRmId)
        End Get
    End Property

    'kkanri.logに記述、「開始時のCI局との不正接続による異常」
    Public ReadOnly Property LogDataBeginingCI() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key and the field m_LogDataBeginingCI both repeat the property name. A block
                ' copied for a new entry must have both changed, or it returns the text of another
                ' entry.
                sVal = CStr(m_HashMsg("LogDataBeginingCI"))
                ' Only m_LogDataBeginingCI is written here. Reading this property has no effect on
                ' the other Begining entries.
                If sVal IsNot Nothing Then m_LogDataBeginingCI = sVal
            End If
            Return (m_LogDataBeginingCI)
        End Get
    End Property

    'kkanri.logに記述、「開始時のゾーン選択不良による異常」
    Public ReadOnly Property LogDataBeginingZoneSelection() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Each Begining entry reads one key and writes one field. The entries are
                ' therefore translated independently and may come from different tables if the
                ' table changes between reads.
                sVal = CStr(m_HashMsg("LogDataBeginingZoneSelection"))
                If sVal IsNot Nothing Then m_LogDataBeginingZoneSelection = sVal
            End If
            Return (m_LogDataBeginingZoneSelection)
        End Get
    End Property

    'kkanri.logに記述、「開始時の運用切替選択不良による異常」
    Public ReadOnly Property LogDataBeginingOperationSwitch() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key text is LogDataBeginingOperationSwitch, character for character. A
                ' translation entry with any other spelling is not read by this property.
                sVal = CStr(m_HashMsg("LogDataBeginingOperationSwitch"))
                If sVal IsNot Nothing Then m_LogDataBeginingOperationSwitch = sVal
            End If
            Return (m_LogDataBeginingOperationSwitch)
        End Get
    End Property

    'kkanri.logに記述、「開始時のEV選択不良による異常」
    Public ReadOnly Property LogDataBeginingEvSelection() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' If the table is assigned but gives Nothing here, the field keeps its last value.
                ' This can be a translation stored by an earlier read.
                sVal = CStr(m_HashMsg("LogDataBeginingEvSelection"))
                If sVal IsNot Nothing Then m_LogDataBeginingEvSelection = sVal
            End If
            Return (m_LogDataBeginingEvSelection)
        End Get
    End Property

    'kkanri.logに記述、「開始時の緊急放送ゾーン選択不良による異常」
    Public ReadOnly Property LogDataBeginingEmergencyZone() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The EmergencyZone entry and the ZoneSelection entry above are different keys.
                ' Supplying one in the table does not translate the other.
                sVal = CStr(m_HashMsg("LogDataBeginingEmergencyZone"))
                If sVal IsNot Nothing Then m_LogDataBeginingEmergencyZone = sVal
            End If
            Return (m_LogDataBeginingEmergencyZone)
        End Get
    End Property

    'kkanri.logに記述、「開始時のEVメッセージ外し忘れによる異常」
    Public ReadOnly Property LogDataBeginingEvMessage() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' This lookup depends only on the key string. It does not depend on the order in
                ' which properties are read or on which of them were read before.
                sVal = CStr(m_HashMsg("LogDataBeginingEvMessage"))
                If sVal IsNot Nothing Then m_LogDataBeginingEvMessage = sVal
            End If
            Return (m_LogDataBeginingEvMessage)
        End Get
    End Property

    'kkanri.logに記述、「開始時のSP外し忘れによる異常」
    Public ReadOnly Property LogDataBeginingSpOutput() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' CStr turns a non-String value stored under this key into its string form, or
                ' throws if that cannot be done. It does not fall back to the field in that case.
                sVal = CStr(m_HashMsg("LogDataBeginingSpOutput"))
                If sVal IsNot Nothing Then m_LogDataBeginingSpOutput = sVal
            End If
            Return (m_LogDataBeginingSpOutput)
        End Get
    End Property

    'kkanri.logに記述、「開始時のAddress外し忘れによる異常」
    Public ReadOnly Property LogDataBeginingAddress() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Example: with the table giving "Y" for LogDataBeginingAddress, the first read
                ' returns "Y". Assigning Nothing to m_HashMsg afterwards still leaves "Y" as the
                ' result.
                sVal = CStr(m_HashMsg("LogDataBeginingAddress"))
                If sVal IsNot Nothing Then m_LogDataBeginingAddress = sVal
            End If
            Return (m_LogDataBeginingAddress)
        End Get
    End Property

    'kkanri.logに記述、「開始時のOT外し忘れによる異常」
    Public ReadOnly Property LogDataBeginingOutputTerminal() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key ends in OutputTerminal in full, and the entry name in the translation
                ' text must use that same full form.
                sVal = CStr(m_HashMsg("LogDataBeginingOutputTerminal"))
                If sVal IsNot Nothing Then m_LogDataBeginingOutputTerminal = sVal
            End If
            Return (m_LogDataBeginingOutputTerminal)
        End Get
    End Property

    'kkanri.logに記述、「開始時のInput外し忘れによる異常」
    Public ReadOnly Property LogDataBeginingInput() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' This entry's key is LogDataBeginingInput. It must be kept distinct from keys
                ' that share its prefix so that each field receives only its own text.
                sVal = CStr(m_HashMsg("LogDataBeginingInput"))
                If sVal IsNot Nothing Then m_LogDataBeginingInput = sVal
            End If
            Return (m_LogDataBeginingInput)
        End Get
    End Property

    'kkanri.logに記述、「開始時のE1外し忘れによる異常」
    Public ReadOnly Property LogDataBeginingE() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key ends in the single letter E exactly as written. The entry name must
                ' match it character for character.
                sVal = CStr(m_HashMsg("LogDataBeginingE"))
                If sVal IsNot Nothing Then m_LogDataBeginingE = sVal
            End If
            Return (m_LogDataBeginingE)
        End Get
    End Property

    'kkanri.logに記述、「CPUリセットによる操作終了異常」
    Public ReadOnly Property LogDataCpuReset() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataCpuReset, LogDataCpuResetNormal and LogDataCpuResetWdt are three separate
                ' keys. Translating one leaves the other two at their field values.
                sVal = CStr(m_HashMsg("LogDataCpuReset"))
                If sVal IsNot Nothing Then m_LogDataCpuReset = sVal
            End If
            Return (m_LogDataCpuReset)
        End Get
    End Property

    'kkanri.logに記述、「放送音声回線の異常による操作終了異常」
    Public ReadOnly Property LogDataAudioLineAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataAudioLineAbnormality is separate from the EmergencyMic and VaE audio line
                ' keys further down. Each needs its own entry.
                sVal = CStr(m_HashMsg("LogDataAudioLineAbnormality"))
                If sVal IsNot Nothing Then m_LogDataAudioLineAbnormality = sVal
            End If
            Return (m_LogDataAudioLineAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「過熱による操作終了異常」
    Public ReadOnly Property LogDataOverheating() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Whether this text is translated depends only on the presence of the
                ' LogDataOverheating entry, not on any other entry.
                sVal = CStr(m_HashMsg("LogDataOverheating"))
                If sVal IsNot Nothing Then m_LogDataOverheating = sVal
            End If
            Return (m_LogDataOverheating)
        End Get
    End Property

    'kkanri.logに記述、「バックアップ電源の異常による操作終了異常」
    Public ReadOnly Property LogDataPowerAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataPowerAbnormality, LogDataACPowerAbnormality and
                ' LogDataDCPowerAbnormalityPowerFailure are distinct keys. None of them supplies
                ' text for another.
                sVal = CStr(m_HashMsg("LogDataPowerAbnormality"))
                If sVal IsNot Nothing Then m_LogDataPowerAbnormality = sVal
            End If
            Return (m_LogDataPowerAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「ヒューズ異常による操作終了異常」
    Public ReadOnly Property LogDataFuseAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' This key and LogDataDCFuseAbnormality are separate strings, so the table may
                ' translate one fuse text and leave the other unchanged.
                sVal = CStr(m_HashMsg("LogDataFuseAbnormality"))
                If sVal IsNot Nothing Then m_LogDataFuseAbnormality = sVal
            End If
            Return (m_LogDataFuseAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「EVボタン接点不良による操作終了異常」
    Public ReadOnly Property LogDataEmergencyStartSwAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The write-back stores the translation even when it equals the current field
                ' value. The extra store has no visible effect.
                sVal = CStr(m_HashMsg("LogDataEmergencyStartSwAbnormality"))
                If sVal IsNot Nothing Then m_LogDataEmergencyStartSwAbnormality = sVal
            End If
            Return (m_LogDataEmergencyStartSwAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「EVマイクの音声回線異常による操作終了異常」
    Public ReadOnly Property LogDataEmergencyMicAudioLineAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The EmergencyMic audio line key differs from LogDataAudioLineAbnormality and
                ' LogDataVaEAudioLineAbnormality, so all three need entries of their own.
                sVal = CStr(m_HashMsg("LogDataEmergencyMicAudioLineAbnormality"))
                If sVal IsNot Nothing Then m_LogDataEmergencyMicAudioLineAbnormality = sVal
            End If
            Return (m_LogDataEmergencyMicAudioLineAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「放送装置機器の異常による操作終了異常」
    Public ReadOnly Property LogDataElementAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' This text is looked up afresh on every read. Code that keeps its own copy of the
                ' returned string will not see a later translation.
                sVal = CStr(m_HashMsg("LogDataElementAbnormality"))
                If sVal IsNot Nothing Then m_LogDataElementAbnormality = sVal
            End If
            Return (m_LogDataElementAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「通話・呼出スイッチの固着による操作終了異常」
    Public ReadOnly Property LogDataTalkSwAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key is LogDataTalkSwAbnormality. A different key written here would return
                ' the text of that other entry.
                sVal = CStr(m_HashMsg("LogDataTalkSwAbnormality"))
                If sVal IsNot Nothing Then m_LogDataTalkSwAbnormality = sVal
            End If
            Return (m_LogDataTalkSwAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「EVのCI局異常による操作終了異常」
    Public ReadOnly Property LogDataEmergencyCIAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataEmergencyCIAbnormality and LogDataBeginingCI are separate keys.
                ' Translating one does not translate the other.
                sVal = CStr(m_HashMsg("LogDataEmergencyCIAbnormality"))
                If sVal IsNot Nothing Then m_LogDataEmergencyCIAbnormality = sVal
            End If
            Return (m_LogDataEmergencyCIAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「設定データ異常」
    Public ReadOnly Property LogDataSettingDataAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' An entry that holds an empty string is stored here and returned. The caller then
                ' gets an empty text rather than the field's starting value.
                sVal = CStr(m_HashMsg("LogDataSettingDataAbnormality"))
                If sVal IsNot Nothing Then m_LogDataSettingDataAbnormality = sVal
            End If
            Return (m_LogDataSettingDataAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「音源データ異常」
    Public ReadOnly Property LogDataSoundSourceDataAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key includes SoundSourceDataAbnormality in full. A shortened entry name in
                ' the translation text would not be matched by this lookup.
                sVal = CStr(m_HashMsg("LogDataSoundSourceDataAbnormality"))
                If sVal IsNot Nothing Then m_LogDataSoundSourceDataAbnormality = sVal
            End If
            Return (m_LogDataSoundSourceDataAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「ログデータ異常」
    Public ReadOnly Property LogDataLogDataAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogData occurs twice in the key, and the entry name must contain it twice as
                ' well.
                sVal = CStr(m_HashMsg("LogDataLogDataAbnormality"))
                If sVal IsNot Nothing Then m_LogDataLogDataAbnormality = sVal
            End If
            Return (m_LogDataLogDataAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「AC電源ON異常」
    Public ReadOnly Property LogDataACPowerAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The AC key is written as capital A and capital C. The entry name has to follow
                ' that same spelling.
                sVal = CStr(m_HashMsg("LogDataACPowerAbnormality"))
                If sVal IsNot Nothing Then m_LogDataACPowerAbnormality = sVal
            End If
            Return (m_LogDataACPowerAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「充電回路故障」
    Public ReadOnly Property LogDataChargingCircuitFailure() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Like the other entries, this one may be read before any table is assigned. The
                ' result is then the field's starting value.
                sVal = CStr(m_HashMsg("LogDataChargingCircuitFailure"))
                If sVal IsNot Nothing Then m_LogDataChargingCircuitFailure = sVal
            End If
            Return (m_LogDataChargingCircuitFailure)
        End Get
    End Property

    'kkanri.logに記述、「バッテリー不良」
    Public ReadOnly Property LogDataBatteryFailure() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Only the reference held in m_HashMsg is tested. A table with no entries passes
                ' that test, and its lookup decides the result.
                sVal = CStr(m_HashMsg("LogDataBatteryFailure"))
                If sVal IsNot Nothing Then m_LogDataBatteryFailure = sVal
            End If
            Return (m_LogDataBatteryFailure)
        End Get
    End Property

    'kkanri.logに記述、「DC電源異常（停電）」
    Public ReadOnly Property LogDataDCPowerAbnormalityPowerFailure() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key joins DCPowerAbnormality and PowerFailure into one name, and it must be
                ' written the same way in the table.
                sVal = CStr(m_HashMsg("LogDataDCPowerAbnormalityPowerFailure"))
                If sVal IsNot Nothing Then m_LogDataDCPowerAbnormalityPowerFailure = sVal
            End If
            Return (m_LogDataDCPowerAbnormalityPowerFailure)
        End Get
    End Property

    'kkanri.logに記述、「設定なし(DSスイッチ)」
    Public ReadOnly Property LogDataDSNone() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataDSNone and LogDataNone are different keys. A table may translate one and
                ' leave the other unchanged.
                sVal = CStr(m_HashMsg("LogDataDSNone"))
                If sVal IsNot Nothing Then m_LogDataDSNone = sVal
            End If
            Return (m_LogDataDSNone)
        End Get
    End Property

    'kkanri.logに記述、「ショート」
    Public ReadOnly Property LogDataShortCircuit() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataShortCircuit, LogDataOpenCircuit and LogDataEarthFault are looked up
                ' separately. Each keeps its own field value when its entry is absent.
                sVal = CStr(m_HashMsg("LogDataShortCircuit"))
                If sVal IsNot Nothing Then m_LogDataShortCircuit = sVal
            End If
            Return (m_LogDataShortCircuit)
        End Get
    End Property

    'kkanri.logに記述、「オープン」
    Public ReadOnly Property LogDataOpenCircuit() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The open circuit text is stored only in m_LogDataOpenCircuit, so translating it
                ' leaves the short circuit text as it was.
                sVal = CStr(m_HashMsg("LogDataOpenCircuit"))
                If sVal IsNot Nothing Then m_LogDataOpenCircuit = sVal
            End If
            Return (m_LogDataOpenCircuit)
        End Get
    End Property

    'kkanri.logに記述、「地絡」
    Public ReadOnly Property LogDataEarthFault() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Example: a table with entries for the short and open circuit keys but not for
                ' LogDataEarthFault translates two of the three texts. This one keeps its field
                ' value.
                sVal = CStr(m_HashMsg("LogDataEarthFault"))
                If sVal IsNot Nothing Then m_LogDataEarthFault = sVal
            End If
            Return (m_LogDataEarthFault)
        End Get
    End Property

    'kkanri.logに記述、「DSP異常」
    Public ReadOnly Property LogDataDspError() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key is written Dsp in mixed case. Whether a differently cased entry name
                ' matches depends on how the table compares its keys.
                sVal = CStr(m_HashMsg("LogDataDspError"))
                If sVal IsNot Nothing Then m_LogDataDspError = sVal
            End If
            Return (m_LogDataDspError)
        End Get
    End Property

    'kkanri.logに記述、「VAE音声回線異常」
    Public ReadOnly Property LogDataVaEAudioLineAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key keeps the mixed case VaE as written. An entry written in another case
                ' may not be found, depending on how the table compares keys.
                sVal = CStr(m_HashMsg("LogDataVaEAudioLineAbnormality"))
                If sVal IsNot Nothing Then m_LogDataVaEAudioLineAbnormality = sVal
            End If
            Return (m_LogDataVaEAudioLineAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「マイク固着」
    Public ReadOnly Property LogDataMicrophoneFailure() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' This getter never writes anything to the table. It only reads the table and
                ' stores into its own field.
                sVal = CStr(m_HashMsg("LogDataMicrophoneFailure"))
                If sVal IsNot Nothing Then m_LogDataMicrophoneFailure = sVal
            End If
            Return (m_LogDataMicrophoneFailure)
        End Get
    End Property

    'kkanri.logに記述、「通信異常」
    Public ReadOnly Property LogDataCommunicationAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Example: if the entry for LogDataCommunicationAbnormality holds "" (empty), the
                ' read stores "" and returns it, and later reads with the table unassigned also
                ' return "".
                sVal = CStr(m_HashMsg("LogDataCommunicationAbnormality"))
                If sVal IsNot Nothing Then m_LogDataCommunicationAbnormality = sVal
            End If
            Return (m_LogDataCommunicationAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「DCヒューズ異常」
    Public ReadOnly Property LogDataDCFuseAbnormality() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The DCFuse key is independent of LogDataFuseAbnormality above. The two fuse
                ' texts can come from different tables.
                sVal = CStr(m_HashMsg("LogDataDCFuseAbnormality"))
                If sVal IsNot Nothing Then m_LogDataDCFuseAbnormality = sVal
            End If
            Return (m_LogDataDCFuseAbnormality)
        End Get
    End Property

    'kkanri.logに記述、「待機アンプの切替」
    Public ReadOnly Property LogDataStandbyAmplifierChangeover() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key spells out StandbyAmplifierChangeover in full, and the entry name must
                ' use the same spelling.
                sVal = CStr(m_HashMsg("LogDataStandbyAmplifierChangeover"))
                If sVal IsNot Nothing Then m_LogDataStandbyAmplifierChangeover = sVal
            End If
            Return (m_LogDataStandbyAmplifierChangeover)
        End Get
    End Property

    'kkanri.logに記述、「OFF」
    Public ReadOnly Property LogDataOff() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' OFF is taken from the table like every other entry, so the written text follows
                ' the loaded translation rather than a fixed word.
                sVal = CStr(m_HashMsg("LogDataOff"))
                ' LogDataOff and LogDataOn are separate entries. A table that supplies only one
                ' leaves the other at its field value, so the two texts can end up in different
                ' languages.
                If sVal IsNot Nothing Then m_LogDataOff = sVal
            End If
            Return (m_LogDataOff)
        End Get
    End Property

    'kkanri.logに記述、「ON」
    Public ReadOnly Property LogDataOn() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("LogDataOn"))
                ' The ON text is returned on its own. Pairing it with LogDataOff is left to the
                ' code that writes the log line.
                If sVal IsNot Nothing Then m_LogDataOn = sVal
            End If
            Return (m_LogDataOn)
        End Get
    End Property

    'kkanri.logに記述、「なし」
    Public ReadOnly Property LogDataNone() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("LogDataNone"))
                ' LogDataNone is independent of LogDataDSNone. The table may translate one and
                ' leave the other at its field value.
                If sVal IsNot Nothing Then m_LogDataNone = sVal
            End If
            Return (m_LogDataNone)
        End Get
    End Property

    'kkanri.logに記述、記号「－」
    Public ReadOnly Property LogDataHyphen() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The symbol also comes from the table, so the character written follows the
                ' loaded translation and is not fixed in code.
                sVal = CStr(m_HashMsg("LogDataHyphen"))
                If sVal IsNot Nothing Then m_LogDataHyphen = sVal
            End If
            ' An empty string from the table is stored and returned, so the log would get no
            ' symbol here at all instead of the field's earlier text.
            Return (m_LogDataHyphen)
        End Get
    End Property


    'RM200のkkanri.logに記述、「ブランク」
    Public ReadOnly Property LogDataBlake() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key uses the property's spelling as it stands. A translation entry must use
                ' this same spelling to be found.
                sVal = CStr(m_HashMsg("LogDataBlake"))
                If sVal IsNot Nothing Then m_LogDataBlake = sVal
            End If
            ' The result comes from m_LogDataBlake, which is written only when the lookup of that
            ' same key gives a value.
            Return (m_LogDataBlake)
        End Get
    End Property

    'kkanri.logに記述
    Public ReadOnly Property LogDataMake() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' This entry has no other text beside its name to describe it. What it holds comes
                ' entirely from the table or the field's starting value.
                sVal = CStr(m_HashMsg("LogDataMake"))
                If sVal IsNot Nothing Then m_LogDataMake = sVal
            End If
            Return (m_LogDataMake)
        End Get
    End Property

    'kkanri.logに記述、「回復」
    Public ReadOnly Property LogDataRestoration() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataRestoration and LogDataOccurrence are looked up separately. A table that
                ' translates one does not affect the other.
                sVal = CStr(m_HashMsg("LogDataRestoration"))
                If sVal IsNot Nothing Then m_LogDataRestoration = sVal
            End If
            Return (m_LogDataRestoration)
        End Get
    End Property

    'kkanri.logに記述、「発生」
    Public ReadOnly Property LogDataOccurrence() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The occurrence text is stored in m_LogDataOccurrence only. The restoration text
                ' keeps whatever its own field holds.
                sVal = CStr(m_HashMsg("LogDataOccurrence"))
                If sVal IsNot Nothing Then m_LogDataOccurrence = sVal
            End If
            Return (m_LogDataOccurrence)
        End Get
    End Property

    'kkanri.logに記述、「停止」
    Public ReadOnly Property LogDataStop() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataStop and LogDataStart are separate keys. Supplying only one in the table
                ' leaves the other in its field language.
                sVal = CStr(m_HashMsg("LogDataStop"))
                If sVal IsNot Nothing Then m_LogDataStop = sVal
            End If
            Return (m_LogDataStop)
        End Get
    End Property

    'kkanri.logに記述、「起動」
    Public ReadOnly Property LogDataStart() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Each read of the start text repeats the lookup. Reading it many times while
                ' writing one file does the same table access each time.
                sVal = CStr(m_HashMsg("LogDataStart"))
                If sVal IsNot Nothing Then m_LogDataStart = sVal
            End If
            Return (m_LogDataStart)
        End Get
    End Property

    'kkanri.logに記述、「RTC更新」
    Public ReadOnly Property LogDataRtcUpdate() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key is written Rtc in mixed case, and the entry name must follow the same
                ' case if the table compares keys by case.
                sVal = CStr(m_HashMsg("LogDataRtcUpdate"))
                If sVal IsNot Nothing Then m_LogDataRtcUpdate = sVal
            End If
            Return (m_LogDataRtcUpdate)
        End Get
    End Property

    'kkanri.logに記述、「書込み」
    Public ReadOnly Property LogDataWriting() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataWriting and LogDataReading form a pair only by use. They are two keys and
                ' two fields here.
                sVal = CStr(m_HashMsg("LogDataWriting"))
                If sVal IsNot Nothing Then m_LogDataWriting = sVal
            End If
            Return (m_LogDataWriting)
        End Get
    End Property

    'kkanri.logに記述、「読込み」
    Public ReadOnly Property LogDataReading() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The reading text is returned from its own field. It does not fall back to the
                ' writing text when its entry is absent.
                sVal = CStr(m_HashMsg("LogDataReading"))
                If sVal IsNot Nothing Then m_LogDataReading = sVal
            End If
            Return (m_LogDataReading)
        End Get
    End Property

    'kkanri.logに記述、「回復成功」
    Public ReadOnly Property LogDataRestorationOk() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataRestorationOk is not built from LogDataRestoration. It is a separate key
                ' with a separate field.
                sVal = CStr(m_HashMsg("LogDataRestorationOk"))
                If sVal IsNot Nothing Then m_LogDataRestorationOk = sVal
            End If
            Return (m_LogDataRestorationOk)
        End Get
    End Property

    'kkanri.logに記述、「回復失敗」
    Public ReadOnly Property LogDataOccurrenceNg() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The lookup key is LogDataOccurrenceNg, and the translation entry must carry
                ' exactly this name.
                sVal = CStr(m_HashMsg("LogDataOccurrenceNg"))
                If sVal IsNot Nothing Then m_LogDataOccurrenceNg = sVal
            End If
            ' The returned value is the field m_LogDataOccurrenceNg, which is written only through
            ' the lookup of the key just above.
            Return (m_LogDataOccurrenceNg)
        End Get
    End Property

    'kkanri.logに記述、「リセット解除(通常復帰)」
    Public ReadOnly Property LogDataCpuResetNormal() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The key ends in Normal, and m_LogDataCpuResetNormal is the only field it writes.
                ' LogDataCpuReset keeps its own value.
                sVal = CStr(m_HashMsg("LogDataCpuResetNormal"))
                If sVal IsNot Nothing Then m_LogDataCpuResetNormal = sVal
            End If
            Return (m_LogDataCpuResetNormal)
        End Get
    End Property

    'kkanri.logに記述、「リセット解除(WDT)」
    Public ReadOnly Property LogDataCpuResetWdt() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' Example: a table with LogDataCpuResetNormal but no value for LogDataCpuResetWdt
                ' translates the first reset text. This one keeps its field value.
                sVal = CStr(m_HashMsg("LogDataCpuResetWdt"))
                If sVal IsNot Nothing Then m_LogDataCpuResetWdt = sVal
            End If
            Return (m_LogDataCpuResetWdt)
        End Get
    End Property

    'kkanri.logに記述、「EOL出力」
    Public ReadOnly Property LogDataEOLOutput() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' LogDataEOLOutput, LogDataEOLDevice and LogDataEOLSystem are three separate keys.
                ' Each EOL text needs its own table entry.
                sVal = CStr(m_HashMsg("LogDataEOLOutput"))
                If sVal IsNot Nothing Then m_LogDataEOLOutput = sVal
            End If
            Return (m_LogDataEOLOutput)
        End Get
    End Property

    'kkanri.logに記述、「EOL機器番号」
    Public ReadOnly Property LogDataEOLDevice() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' The device text is stored only in m_LogDataEOLDevice. It has no link to the EOL
                ' output or system fields.
                sVal = CStr(m_HashMsg("LogDataEOLDevice"))
                If sVal IsNot Nothing Then m_LogDataEOLDevice = sVal
            End If
            Return (m_LogDataEOLDevice)
        End Get
    End Property

    'kkanri.logに記述、「EOL系統」
    Public ReadOnly Property LogDataEOLSystem() As String
        Get
            Dim sVal As String
            If m_HashMsg IsNot Nothing Then
                ' EOL is capitalised in full in the key, and the entry name in the translation
                ' text must match that exactly.
                sVal = CStr(m_HashMsg("LogDataEOLSystem"))
                If sVal IsNot Nothing Then m_LogDataEOLSystem = sVal
            End If
            Return (m_LogDataEOLSystem)
        End Get
    End Property

#End Region

#Region "FormErrorListSet"

    'Formラベル「エラーリスト」
    Public ReadOnly Property LabelErrorListSet() As String
        Get
            ' Form labels follow the same lookup and write-back. A label read once after a
            ' language is loaded keeps that text for this instance, even if the table is cleared.
            Dim sVal As String

            ' The label key LabelErrorListSet lives in the same table as the log texts. Both kinds
            ' of entry are found by name alone.
            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("LabelErrorListSet"))
                If sVal IsNot Nothing Then
                    m_LabelErrorListSet = sVal
                End If
            End If

            Return (m_LabelErrorListSet)

        End Get
    End Property

    'Formボタン「自動修復」
    Public ReadOnly Property ButtonAutoRepair() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' The button text follows the same write-back as the labels. Once translated, it
                ' stays translated for later reads, even with no table assigned.
                sVal = CStr(m_HashMsg("ButtonAutoRepair"))
                If sVal IsNot Nothing Then
                    m_ButtonAutoRepair = sVal
                End If
            End If

            Return (m_ButtonAutoRepair)

        End Get
    End Property

    'Formエラーアイテム「エラーが発生していません。」
    Public ReadOnly Property ItemsErrorList_1() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' The number is part of the key, so the ten items are ten separate entries,
                ' ItemsErrorList_1 through ItemsErrorList_10. Nothing here selects an item by
                ' index.
                sVal = CStr(m_HashMsg("ItemsErrorList_1"))
                If sVal IsNot Nothing Then
                    m_ItemsErrorList_1 = sVal
                End If
            End If

            Return (m_ItemsErrorList_1)

        End Get
    End Property

    'Formエラーアイテム「開始時にエラーが発生しました。」
    Public ReadOnly Property ItemsErrorList_2() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("ItemsErrorList_2"))
                ' The item number is the last part of the key. Changing it here would read the
                ' text of a different list item.
                If sVal IsNot Nothing Then
                    m_ItemsErrorList_2 = sVal
                End If
            End If

            Return (m_ItemsErrorList_2)

        End Get
    End Property

    'Formエラーアイテム「RM-200M設定項目がオフです。」
    Public ReadOnly Property ItemsErrorList_3() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("ItemsErrorList_3"))
                If sVal IsNot Nothing Then
                    ' The RM-200M, RM-300MF and RM-210 item texts are entries 3, 4 and 5. Each is
                    ' looked up and stored on its own.
                    m_ItemsErrorList_3 = sVal
                End If
            End If

            Return (m_ItemsErrorList_3)

        End Get
    End Property

    'Formエラーアイテム「RM-300MF設定項目がオフです。」
    Public ReadOnly Property ItemsErrorList_4() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("ItemsErrorList_4"))
                If sVal IsNot Nothing Then
                    m_ItemsErrorList_4 = sVal
                End If
            End If

            Return (m_ItemsErrorList_4)

        End Get
    End Property

    'Formエラーアイテム「RM-210設定項目がオフです。」
    Public ReadOnly Property ItemsErrorList_5() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("ItemsErrorList_5"))
                If sVal IsNot Nothing Then
                    m_ItemsErrorList_5 = sVal
                End If
            End If

            Return (m_ItemsErrorList_5)

        End Get
    End Property

    'Formエラーアイテム「EOL機が正常でありません。」
    Public ReadOnly Property ItemsErrorList_6() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("ItemsErrorList_6"))
                If sVal IsNot Nothing Then
                    ' Example: a table that gives Nothing for ItemsErrorList_6 but has a value for
                    ' ItemsErrorList_7 translates item 7 only. Item 6 keeps its field value.
                    m_ItemsErrorList_6 = sVal
                End If
            End If

            Return (m_ItemsErrorList_6)

        End Get
    End Property

    'Formエラーアイテム「放送装置機器の異常によって操作が終了しました。」
    Public ReadOnly Property ItemsErrorList_7() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("ItemsErrorList_7"))
                If sVal IsNot Nothing Then
                    m_ItemsErrorList_7 = sVal
                End If
            End If

            Return (m_ItemsErrorList_7)

        End Get
    End Property

    'Formエラーアイテム「音源データのバージョンが正常でありません。」
    Public ReadOnly Property ItemsErrorList_8() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("ItemsErrorList_8"))
                If sVal IsNot Nothing Then
                    ' Item 8 is written only into m_ItemsErrorList_8. The other items are
                    ' unaffected by this read.
                    m_ItemsErrorList_8 = sVal
                End If
            End If

            Return (m_ItemsErrorList_8)

        End Get
    End Property

    'Formエラーアイテム「ログデータが正常でありません。」
    Public ReadOnly Property ItemsErrorList_9() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                sVal = CStr(m_HashMsg("ItemsErrorList_9"))
                If sVal IsNot Nothing Then
                    m_ItemsErrorList_9 = sVal
                End If
            End If

            Return (m_ItemsErrorList_9)

        End Get
    End Property

    'Formエラーアイテム「設定データバージョンの異常が検出されました。」
    Public ReadOnly Property ItemsErrorList_10() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' ItemsErrorList_10 and ItemsErrorList_1 are different strings. Looking up one
                ' never returns the entry of the other, even though one key starts with the other.
                sVal = CStr(m_HashMsg("ItemsErrorList_10"))
                If sVal IsNot Nothing Then
                    m_ItemsErrorList_10 = sVal
                End If
            End If

            Return (m_ItemsErrorList_10)

        End Get
    End Property

    'Formボタン「詳細情報へジャンプ」
    Public ReadOnly Property ButtonErrorListJump() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' The jump button text is looked up by name like the other form texts. Its field
                ' keeps the last value found.
                sVal = CStr(m_HashMsg("ButtonErrorListJump"))
                If sVal IsNot Nothing Then
                    m_ButtonErrorListJump = sVal
                End If
            End If

            Return (m_ButtonErrorListJump)

        End Get
    End Property

#End Region

#Region "CSVファイル"

    ''' <summary>
    ''' Gives the heading text for the CSV output, taken from the table when an entry exists and
    ''' otherwise from the field.
    ''' </summary>
    Public ReadOnly Property FileCsvOutSetDataTitle() As String
        Get
            ' CSV headings use the same pattern. Because the field caches the last translation, a
            ' file exported after the table is cleared still gets the previously loaded heading.
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' The key FileCsvOutSetDataTitle must match the entry name exactly. Any other
                ' spelling leaves the heading as the field already holds it.
                sVal = CStr(m_HashMsg("FileCsvOutSetDataTitle"))
                If sVal IsNot Nothing Then
                    m_FileCsvOutSetDataTitle = sVal
                End If
            End If

            Return (m_FileCsvOutSetDataTitle)

        End Get
    End Property

    Public ReadOnly Property FileCsvOutSetDataNumberOfRM200M() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' The device model name is part of the key. The table needs a separate entry for
                ' each of the RM200M, RM300MF and RM210 headings.
                sVal = CStr(m_HashMsg("FileCsvOutSetDataNumberOfRM200M"))
                If sVal IsNot Nothing Then
                    m_FileCsvOutSetDataNumberOfRM200M = sVal
                End If
            End If

            Return (m_FileCsvOutSetDataNumberOfRM200M)

        End Get
    End Property

    Public ReadOnly Property FileCsvOutSetDataNumberOfRM300MF() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' The RM300MF heading is stored in its own field. Reading it does not change the
                ' RM200M or RM210 headings.
                sVal = CStr(m_HashMsg("FileCsvOutSetDataNumberOfRM300MF"))
                If sVal IsNot Nothing Then
                    m_FileCsvOutSetDataNumberOfRM300MF = sVal
                End If
            End If

            Return (m_FileCsvOutSetDataNumberOfRM300MF)

        End Get
    End Property

    Public ReadOnly Property FileCsvOutSetDataNumberOfRM210() As String
        Get
            Dim sVal As String

            If m_HashMsg IsNot Nothing Then
                ' Example: a table with entries for the RM200M and RM300MF headings but Nothing
                ' for RM210 translates two headings. This one keeps its field value.
                sVal = CStr(m_HashMsg("FileCsvOutSetDataNumberOfRM210"))
                If sVal IsNot Nothing Then
                    m_FileCsvOutSetDataNumberOfRM210 = sVal
                End If
            End If

            ' The heading is returned as stored, so any separator or quoting needed in the CSV
            ' file is left to the code that writes it.
            Return (m_FileCsvOutSetDataNumberOfRM210)

        End Get
    End Property


#End Region

End Class
