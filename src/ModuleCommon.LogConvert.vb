Option Strict On
Option Explicit On

Partial Public Module ModuleCommon

#Region "変換処理"

    ''' <summary>
    ''' データログのバイナリデータを表示用文字列に変換します。
    ''' </summary>
    ''' <param name="no">[IN]データログ№ (First=1)</param>
    ''' <param name="listData">[IN]データログ情報 クラス型</param>
    ''' <param name="listDataDisp">[OUT]表示用データログ文字列 クラス型</param>
    Public Sub ConvToDispMsg(ByVal no As Integer, ByVal listData As ClassLogBinData, ByRef listDataDisp As ClassLogData)
        ' The L byte is used as the high byte and the H byte as the low byte, so L=1, H=2 gives
        ' 1*256+2 = 258. iNumberF and iNumberB below are built in the same order, so a change of
        ' byte order has to be made in all three lines together.
        Dim iData As Integer = listData.DataAddressL * 256 + listData.DataAddressH       ' アドレス上位＋下位
        ' iNumberF is the first number field. Depending on the item, branches show it as a zone,
        ' EV, input, switch, CI, SP output, address or repeater number.
        Dim iNumberF As Integer = listData.DataNoL * 256 + listData.DataNoH              ' N番号上位＋下位
        ' iNumberB is the second number field. Some branches print 0 as the "none" text instead of
        ' a number, and others print 0 as is.
        Dim iNumberB As Integer = listData.DataNoteL * 256 + listData.DataNoteH          ' ノート上位＋下位

        ' DataByte → Log表示用クラス変換処理
        Dim logData As Integer = listData.DataKind
        ' The raw codes are copied to short locals. logData selects the record family, eqi the
        ' device, slf the factor, cgi the detail item and oka the action.
        Dim eqi As Integer = listData.DataEquipment
        Dim eai2 As Integer = listData.DataAddressH
        Dim eai As Integer = listData.DataAddressL
        Dim slf As Integer = listData.DataFactor
        Dim cgi As Integer = listData.DataDetail
        Dim oka As Integer = listData.DataAction

        ' Date, time and user name are copied unchanged as strings; only the numeric codes below
        ' are translated into display text.
        listDataDisp.Dat = listData.StrDate                               ' 年月日
        listDataDisp.Tim = listData.StrTime                               ' 時刻
        listDataDisp.Name = listData.StrName                              ' ユーザー名
        ' Mode codes are not contiguous: only 0-3, 16 and 32 are named. Any other value shows an
        ' empty mode and does not raise an error.
        Select Case listData.Mode
            Case 0 : listDataDisp.Mode = ClsLanguage.LogDataMode_0                        ' モード "ログモード"
            Case 1 : listDataDisp.Mode = ClsLanguage.LogDataMode_1                        ' モード "設定モード"
            Case 2 : listDataDisp.Mode = ClsLanguage.LogDataMode_2                        ' モード "マスタ操作"
            Case 3 : listDataDisp.Mode = ClsLanguage.LogDataMode_3                        ' モード "自動テスト"
            Case 16 : listDataDisp.Mode = ClsLanguage.LogDataMode_16                       ' モード "試験モード"
            Case 32 : listDataDisp.Mode = ClsLanguage.LogDataMode_32                       ' モード "診断モード"
            Case Else : listDataDisp.Mode = ""                                ' 空白
        End Select
        ' Only system codes 0-2 are named; any other value leaves the column blank.
        Select Case listData.Kind
            Case 0 : listDataDisp.Kind = ClsLanguage.LogDataKind_0                         ' 系統 "出荷時状態"
            Case 1 : listDataDisp.Kind = ClsLanguage.LogDataKind_1                         ' 系統 "ASU段"
            Case 2 : listDataDisp.Kind = ClsLanguage.LogDataKind_2                         ' 系統 "DU段"
            Case Else : listDataDisp.Kind = ""
        End Select
        ' Every detail column is cleared before decoding. A code combination with no matching
        ' branch then shows blanks, and any text already held by listDataDisp is replaced.
        listDataDisp.No = no                                              ' No
        listDataDisp.Equipment = ""                                       ' 機器
        listDataDisp.Address = ""                                         ' アドレス
        listDataDisp.Factor = ""                                          ' 因子
        listDataDisp.Content1 = ""                                        ' 内容1
        listDataDisp.Content2 = ""                                        ' 内容2
        listDataDisp.Content3 = ""                                        ' 内容3
        listDataDisp.Action = ""                                          ' 動作


        ' An unknown logData value matches no case, so only date, time, user, mode, system and No
        ' are filled.
        Select Case logData
            ' Record family 1 covers only devices 0 and 1; any other eqi leaves every detail
            ' column blank. For example, DataKind 1, DataEquipment 0, DataAddress L=0 H=9 and
            ' DataDetail 4 give the LabelRM200M device, RM ID 9-8+1 = 2, the power-button label
            ' and an off/on action.
            Case 1
                ' #*ログ種類 = (表示種類) BCU
                Select Case eqi 'BCUの機器
                    ' ########################################################
                    '   ログデータ = LOG_BCU_KEY_MOUDLE_ON_OFF_BCU ,LOG_BCU_FRONT_PANEL_PUSH_BUTTON_BCU
                    ' ########################################################
                    '①Key Module
                    '②前面押しボタン
                    Case 0, 1
                        ' Devices 0 and 1 share the factor and detail decoding below. Only the
                        ' device label and the valid address range differ between them.
                        Select Case eqi
                            ' iData is compared as the combined 16-bit value. With L=1 and H=8 it
                            ' is 264, not 8, so that record matches no case and shows no device
                            ' label or address.
                            Case 0

                                ' Device 0 is labelled only for addresses 8-11, shown as RM IDs
                                ' 1-4; for example address 10 gives 10-8+1 = ID 3. Any other
                                ' address leaves device and address empty, but factor and details
                                ' are still decoded.
                                Select Case iData
                                    ' The RM ID is the offset from the first address of the range
                                    ' plus one, giving IDs 1 to 4. It is passed as the single
                                    ' format argument of the LogDataBeginingRmId template.
                                    Case 8, 9, 10, 11
                                        listDataDisp.Equipment = ClsLanguage.LabelRM200M
                                        listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingRmId, iData - 8 + 1)
                                End Select
                            Case 1
                                ' Device 1 uses addresses 12-15 for RM IDs 1-4; for example
                                ' address 14 gives 14-12+1 = ID 3.
                                Select Case iData
                                    ' Each RM device has its own address range. A device-1 record
                                    ' with address 9, which is valid only for device 0, matches
                                    ' nothing here and leaves the label and address blank.
                                    Case 12, 13, 14, 15
                                        listDataDisp.Equipment = ClsLanguage.LabelRM300MF
                                        listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingRmId, iData - 12 + 1)
                                End Select
                        End Select
                        ' Only factors 0 and 1 are named here. Any other value leaves the factor
                        ' blank without stopping the detail decoding.
                        Select Case slf
                            ' Factors 0 and 1 only choose between two fixed labels, and the slf
                            ' value itself is never printed. In the trouble families, by contrast,
                            ' slf is inserted into the CI template as a number.
                            Case 0
                                listDataDisp.Factor = ClsLanguage.LogDataFactor_1_0_0 '内部機器只
                            Case 1
                                listDataDisp.Factor = ClsLanguage.LogDataFactor_1_0_1 '外部機器只
                        End Select

                        ' Detail codes 3 and 14-17 have no branch here, so those codes leave
                        ' contents and action empty.
                        Select Case cgi
                            ' Detail 1 fills only Content1 and Action. Content2 and Content3 keep
                            ' the empty strings set before decoding, so nothing from the number
                            ' fields shows for it.
                            Case 1
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_1    'EV入力
                                ' Each item picks its own action wording helper, and every helper
                                ' receives the raw oka code.
                                listDataDisp.Action = GetLogActionOffOn(oka)
                            ' Detail 2 is the only item in this family that uses both number
                            ' fields: iNumberF goes into the zone-selection template and iNumberB
                            ' into the output-terminal template. Details 5, 6, 7 and 13 use
                            ' iNumberF alone.
                            Case 2
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_2    'SCT入力
                                listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingZoneSelection, iNumberF)   'ゾーン選択
                                ' An output terminal of 0 prints the "none" text with a leading
                                ' space where the number would go.
                                Select Case iNumberB
                                    ' With DataNoteL=0 and DataNoteH=0, iNumberB is 0 and the
                                    ' template gets a space plus the none text. With L=0 and H=3
                                    ' it gets the integer 3, and with L=1 and H=0 it gets 256.
                                    Case 0
                                        listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingOutputTerminal, " " + ClsLanguage.LogDataNone)  '出力端子
                                    Case Else
                                        listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingOutputTerminal, iNumberB) '出力端子
                                End Select
                                listDataDisp.Action = GetLogActionOffOn(oka)
                            ' The power button carries no number field. Whatever is in the DataNo
                            ' and DataNote bytes is ignored, and only the label and the off/on
                            ' action are set.
                            Case 4
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_4    '電源ボタン
                                listDataDisp.Action = GetLogActionOffOn(oka)
                            Case 5
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_5    'ゾーン選択
                                ' The zone number is shown bare, with no prefix text, unlike the
                                ' formatted zone selection in detail 2.
                                listDataDisp.Content2 = CStr(iNumberF)             'ゾーン
                                listDataDisp.Action = GetLogActionOffOn(oka)
                            ' Details 6 and 7 both print iNumberF through the operation-switch
                            ' template and both use hyphen/on wording. Only the Content1 label
                            ' tells them apart, so DataNoH=2 shows operation switch 2 for either.
                            Case 6
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_6    'T/Z選択
                                listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingOperationSwitch, iNumberF) '操作スイッチ
                                ' T/Z selection, the auto-test switch, fault reset and fire video
                                ' use the hyphen/on wording, while inputs and buttons use off/on.
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                            Case 7
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_7    '自動ﾃｽﾄSW
                                listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingOperationSwitch, iNumberF) '操作スイッチ
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                            ' Fault reset shows neither number field, so any value in the DataNo
                            ' or DataNote bytes has no effect on what is displayed for this
                            ' detail.
                            Case 8
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_8    '障害リセット
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                            ' Mic reservation calls no action helper. The stop and start texts are
                            ' chosen directly, so a change to the shared helpers does not reach
                            ' this detail.
                            Case 9
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_9    'Mic予約
                                ' For Mic reservation, 0 means end and 1 means start. Any other
                                ' action code leaves the action empty.
                                Select Case oka '動作
                                    Case 0 : listDataDisp.Action = ClsLanguage.LogDataStop          '終話
                                    Case 1 : listDataDisp.Action = ClsLanguage.LogDataStart         '開始
                                End Select
                            ' Exit confirmation repeats the 0 = stop, 1 = start mapping of Mic
                            ' reservation as a separate copy, so both branches have to be edited
                            ' together to stay alike.
                            Case 10
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_10   '出入口確認
                                Select Case oka '動作
                                    Case 0 : listDataDisp.Action = ClsLanguage.LogDataStop          '終話
                                    Case 1 : listDataDisp.Action = ClsLanguage.LogDataStart         '開始
                                End Select
                            ' The ASU fire release uses off/on wording, while the fire video item
                            ' in the next branch uses hyphen/on, even though both concern fire.
                            Case 11
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_11   '火災解除ASU
                                listDataDisp.Action = GetLogActionOffOn(oka)
                            Case 12
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_12   '火災映像
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                            ' Detail 13 passes iNumberF to the EV-selection template. For example,
                            ' DataNoL=0 and DataNoH=5 show EV selection 5, and DataNoL=1 and
                            ' DataNoH=0 show 256.
                            Case 13    'UB2011
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_13   'CP入力(制御自動トラベル)
                                listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEvSelection, iNumberF)    'EV選択
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                            ' Details 18 to 22 each set one fixed label and one action helper,
                            ' with no number fields. Detail 18 is the only one of this group that
                            ' uses off/on; 19 to 22 use hyphen/on.
                            Case 18 'UB2013
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_18     '電源OFF＆起動ボタン
                                listDataDisp.Action = GetLogActionOffOn(oka)
                            Case 19 'UB2013
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_19     '起動点検
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                            Case 20 'UB2013
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_20     'アンプ切換ログ
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                            Case 21 'UB2013
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_21     'FM音量ログ
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                            Case 22 'UB2013
                                listDataDisp.Content1 = ClsLanguage.LogDataContents1_1_0_22     'BGM音量ログ
                                listDataDisp.Action = GetLogActionHyphenOn(oka)
                        End Select
                End Select

                    ' ########################################################
                    '   ログデータ = LOG_BCU_TROUBLE_BCU
                    ' ########################################################
                    '③障害
                Case 2
                    ' For the trouble family, device 0 prints its factor as a CI number taken from
                    ' slf through the language template.
                    Select Case eqi
                        ' Equipment and Factor are set before cgi is examined. They are therefore
                        ' filled even for a detail code with no branch, such as 4 or anything
                        ' above 17.
                        Case 0
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_2_0       '機器 "試験端子"
                            ' slf is inserted as a plain integer with no range check. Factor code
                            ' 3 shows the CI template with 3, and factor code 0 shows it with 0.
                            listDataDisp.Factor = String.Format(ClsLanguage.LogDataBeginingCI, slf)   '因子"CI"
                            ' Detail 4 has no branch for this device, so that code leaves contents
                            ' and action blank.
                            Select Case cgi    'BCUトラブル内容(項目)
                                ' Of the named trouble details here, all but 7, 12, 13, 15 and 16
                                ' report through the break/make helper: 7, 15 and 16 use
                                ' hyphen/make, 12 uses off/on and 13 maps oka itself.
                                Case 0
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_0    '電話ON
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                ' SCT decodes its number fields exactly as detail 2 of the first
                                ' family does, including the none text for output terminal 0. Only
                                ' the action wording changes, to break/make.
                                Case 1
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_1    'SCT
                                    listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingZoneSelection, iNumberF)   'ゾーン選択
                                    Select Case iNumberB
                                        Case 0
                                            listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingOutputTerminal, " " + ClsLanguage.LogDataNone)  '出力端子
                                        Case Else
                                            listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingOutputTerminal, iNumberB) '出力端子
                                    End Select
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                ' Here iNumberF is read as an EV number and iNumberB as a zone.
                                ' For example, DataNo bytes 0 and 2 with DataNote bytes 0 and 0
                                ' show EV selection 2 and zone selection 0.
                                Case 2
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_2    'CP-EV
                                    listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEvSelection, iNumberF)   'EV選択
                                    ' For CP-EV and input/output, the second number is a zone
                                    ' selection and 0 is printed as a number. Only the SCT output
                                    ' terminal maps 0 to "none".
                                    listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingZoneSelection, iNumberB) 'ゾーン選択
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                ' Input/output reads iNumberF through the input template, not the
                                ' EV template of detail 2. The zone in iNumberB is formatted the
                                ' same way in both.
                                Case 3
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_3    '入出力
                                    listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingInput, iNumberF)     '入力
                                    listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingZoneSelection, iNumberB) 'ゾーン選択
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 5
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_5     'ﾌｪｰﾙｾｰﾌ
                                    ' For fail-safe and earthquake, an emergency zone of 0 shows
                                    ' the "none" text with a leading space.
                                    If (iNumberF = 0) Then
                                        listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEmergencyZone, " " + ClsLanguage.LogDataNone)   '非常ゾーン
                                    Else
                                        listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEmergencyZone, iNumberF)   '非常ゾーン
                                    End If
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                ' EMC earthquake repeats the fail-safe emergency-zone formatting
                                ' line for line. A change to the none handling must be made in
                                ' both copies, and again in the SCP table below.
                                Case 6
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_6    'EMC緊急地震
                                    If (iNumberF = 0) Then
                                        listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEmergencyZone, " " + ClsLanguage.LogDataNone)
                                    Else
                                        listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEmergencyZone, iNumberF)
                                    End If
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 7
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_7    'KMS
                                    ' KMS and the repeater short and open items use the
                                    ' hyphen/make wording. Most other troubles use break/make.
                                    listDataDisp.Action = GetLogActionHyphenMake(oka)
                                ' KMS power uses break/make, while KMS itself (detail 7) uses
                                ' hyphen/make, so these two related items do not share an action
                                ' helper.
                                Case 8
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_8    'KMS電源
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                ' Details 9 to 11, like detail 8, set only a label and the
                                ' break/make action. The number fields are not displayed for them.
                                Case 9
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_9    'SP・ELT
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 10
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_10   'モニタ
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 11
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_11   '機器短絡・断線
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 12
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_12   'DU_UNMATCH
                                    ' DU mismatch is reported with off/on wording instead of
                                    ' break/make.
                                    listDataDisp.Action = GetLogActionOffOn(oka)
                                Case 13
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_13    'システム
                                    ' System trouble maps 0 to OFF and 1 to cut; any other code
                                    ' leaves the action blank.
                                    Select Case oka '動作
                                        Case 0 : listDataDisp.Action = ClsLanguage.LogDataOff      'OFF
                                        Case 1 : listDataDisp.Action = ClsLanguage.LogDataCut      '切
                                    End Select
                                Case 14
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_14    '中継器サマリ
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 15
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_15    '中継器 S/C
                                    listDataDisp.Action = GetLogActionHyphenMake(oka)
                                Case 16
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_16    '中継器 O/C
                                    listDataDisp.Action = GetLogActionHyphenMake(oka)
                                ' Parity error is the highest detail named for this device. A cgi
                                ' of 18 or above leaves the contents and action empty, though
                                ' equipment and factor are already set.
                                Case 17
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_0_17   'パリティエラー
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                            End Select
                        ' Only detail 0 is named for the repeater, but the action is decoded from
                        ' oka for every detail. An unnamed detail therefore still shows
                        ' restoration or occurrence.
                        Case 1 'UB2013
                            ' The BCU repeater sets no Factor and no Address, so both stay blank.
                            ' The SCP trouble family adds an E address for the same device code.
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_2_1       '機器 "中継器"
                            Select Case cgi    'BCUトラブル内容(項目)
                                Case 0
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_1_0     '要素
                            End Select
                            ' For example, cgi 5 with oka 1 shows an empty Content1 next to the
                            ' occurrence text, and oka 2 leaves Action blank whatever the detail
                            ' is.
                            Select Case oka '動作
                                Case 0 : listDataDisp.Action = ClsLanguage.LogDataRestoration   '復旧
                                Case 1 : listDataDisp.Action = ClsLanguage.LogDataOccurrence    '発生
                            End Select

                        ' In the BCU trouble family the FA controller gets no Address, and it
                        ' names details 0 to 15. Its SCP counterpart adds an E address but names
                        ' only detail 0.
                        Case 2 'UB2013

                            ' Equipment is set before the cgi Select, so an FA controller record
                            ' with detail 16 or above still shows the device label, with blank
                            ' contents and action.
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_2_2      'FAコントローラ
                            ' FA controller details 0-15 are named. Detail 7 sets no action, so
                            ' its action column stays empty.
                            Select Case cgi    'BCUトラブル内容(項目)

                                Case 0
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_0    '中継器・FDU警報
                                    ' The repeater number is shown as a plain decimal of iNumberF.
                                    listDataDisp.Content2 = CStr(iNumberF)            '中継器番号
                                    listDataDisp.Action = GetLogActionOffOn(oka)
                                Case 1
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_1    '非常・手動放送警報
                                    listDataDisp.Action = GetLogActionOffOn(oka)
                                ' The action helper changes from detail to detail in this table
                                ' (off/on, hyphen/on or a direct stop/start), so check the helper
                                ' of each branch rather than copying a neighbour's.
                                Case 2
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_2    '火災映像起動 復旧継電器
                                    listDataDisp.Action = GetLogActionHyphenOn(oka)
                                ' Details 3 and 4 map oka directly: 0 is stop and 1 is start, the
                                ' same mapping as Mic reservation in the first family. Any other
                                ' value leaves Action blank.
                                Case 3
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_3     'インターロック起動　一斉/火災解除区域
                                    Select Case oka '動作
                                        Case 0 : listDataDisp.Action = ClsLanguage.LogDataStop          '終話
                                        Case 1 : listDataDisp.Action = ClsLanguage.LogDataStart         '開始
                                    End Select
                                Case 4
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_4      'TEL位置選択器電源
                                    Select Case oka '動作
                                        Case 0 : listDataDisp.Action = ClsLanguage.LogDataStop          '終話
                                        Case 1 : listDataDisp.Action = ClsLanguage.LogDataStart         '開始
                                    End Select
                                Case 5
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_5      'TEL位置選択器通信
                                    listDataDisp.Action = GetLogActionHyphenOn(oka)
                                Case 6
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_6     '非常電話端子盤の開閉
                                    listDataDisp.Action = GetLogActionOffOn(oka)
                                Case 7
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_7     '火災非常連動
                                ' Details 8 and 9 differ only in their Content1 label. Both report
                                ' with hyphen/on and show no number field.
                                Case 8
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_8    '非同期型自動TEL連動順位表
                                    listDataDisp.Action = GetLogActionHyphenOn(oka)
                                Case 9
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_9    '同期型自動TEL連動順位表
                                    listDataDisp.Action = GetLogActionHyphenOn(oka)
                                ' Details 10 and 11 go back to off/on wording, and details 12 to
                                ' 15 all use hyphen/on.
                                Case 10
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_10   'インタホン　出力端子/開閉
                                    listDataDisp.Action = GetLogActionOffOn(oka)
                                Case 11
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_11    'インタホン・SP・ELTサマリー警報
                                    listDataDisp.Action = GetLogActionOffOn(oka)
                                Case 12
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_12   '非常電話端子盤の短絡・断線
                                    listDataDisp.Action = GetLogActionHyphenOn(oka)
                                Case 13
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_13   '受信機障害
                                    listDataDisp.Action = GetLogActionHyphenOn(oka)
                                Case 14
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_14   'PHS回線・制御装置
                                    listDataDisp.Action = GetLogActionHyphenOn(oka)
                                ' Details 12 and 15 carry the same trailing note, but they read
                                ' different properties (LogDataContents1_2_2_12 and
                                ' LogDataContents1_2_2_15), so each shows its own language text.
                                Case 15
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_2_2_15   '非常電話端子盤の短絡・断線
                                    listDataDisp.Action = GetLogActionHyphenOn(oka)
                            End Select

                        ' SCT status prints the detail code and both numbers in hexadecimal
                        ' without translation; for example, iNumberF 255 shows as "FF". No factor
                        ' or action is set.
                        Case 3
                            ' SCT status has no Select on cgi, so every detail code is displayed.
                            ' cgi 10 shows "A" in Content1 and cgi 0 shows "0".
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_2_3      'SCT状態
                            listDataDisp.Content1 = Hex(cgi)                 '電話回線番号
                            ' Hex prints with no leading zeros and no prefix. iNumberF built from
                            ' L=16 and H=0 is 4096 and shows as "1000".
                            listDataDisp.Content2 = Hex(iNumberF)             '内容
                            listDataDisp.Content3 = Hex(iNumberB)             'ゾーン選択
                    End Select
                    ' ########################################################
                    '   ログデータ = LOG_BCU_TROUBLE_SCP
                    ' ########################################################
                    '④ＳＣＰ障害
                Case 3
                    ' SCP trouble follows the same detail table as BCU trouble. It adds detail 4
                    ' (melody), and every device gets an E address built from iData.
                    Select Case eqi
                        Case 0
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_3_0      '機器 "試験端子"
                            ' The E address uses iData as built above; for example, L=0 and H=12
                            ' gives E with 12.
                            listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingE, iData)   'E
                            listDataDisp.Factor = String.Format(ClsLanguage.LogDataBeginingCI, slf)   '因子"CI"
                            ' Details 0 to 3 and 5 to 17 decode the same way as the BCU trouble
                            ' table above but read LogDataContents1_3_0_n instead of _2_0_n. A
                            ' change to the number formatting or action helper has to be made in
                            ' both tables.
                            Select Case cgi    'SCP-MEトラブル内容(項目)
                                Case 0
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_0    '電話ON
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 1
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_1    'SCT
                                    listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingZoneSelection, iNumberF)   'ゾーン選択
                                    Select Case iNumberB
                                        Case 0
                                            listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingOutputTerminal, " " + ClsLanguage.LogDataNone)  '出力端子
                                        Case Else
                                            listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingOutputTerminal, iNumberB) '出力端子
                                    End Select
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 2
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_2    'CP-EV
                                    listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEvSelection, iNumberF)   'EV選択
                                    listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingZoneSelection, iNumberB) 'ゾーン選択
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 3
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_3    '入出力
                                    listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingInput, iNumberF)     '入力
                                    listDataDisp.Content3 = String.Format(ClsLanguage.LogDataBeginingZoneSelection, iNumberB) 'ゾーン選択
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 4
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_4    'メロディON
                                    ' Melody sources 1-8 are named. A value of 0 or above 8 leaves
                                    ' Content2 empty, while the action is still decoded.
                                    Select Case iNumberF
                                        ' The match is on the full 16-bit iNumberF. DataNoL=1 with
                                        ' DataNoH=1 gives 257, which matches no melody source and
                                        ' leaves Content2 empty.
                                        Case 1      '警報音鳴動
                                            listDataDisp.Content2 = ClsLanguage.LogDataContents2_3_0_4_1
                                        Case 2      'インターホン
                                            listDataDisp.Content2 = ClsLanguage.LogDataContents2_3_0_4_2
                                        Case 3      'マイク
                                            listDataDisp.Content2 = ClsLanguage.LogDataContents2_3_0_4_3
                                        Case 4      '切換
                                            listDataDisp.Content2 = ClsLanguage.LogDataContents2_3_0_4_4
                                        Case 5      'SP一時鳴動
                                            listDataDisp.Content2 = ClsLanguage.LogDataContents2_3_0_4_5
                                        Case 6      '消灯
                                            listDataDisp.Content2 = ClsLanguage.LogDataContents2_3_0_4_6
                                        Case 7      '非常音声
                                            listDataDisp.Content2 = ClsLanguage.LogDataContents2_3_0_4_7
                                        Case 8      '緊急地震動
                                            listDataDisp.Content2 = ClsLanguage.LogDataContents2_3_0_4_8
                                    End Select
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 5
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_5     'ﾌｪｰﾙｾｰﾌ
                                    ' Fail-safe and earthquake in this table keep the same rule as
                                    ' the BCU table: an emergency zone of 0 shows a space plus the
                                    ' none text, and any other value shows the number.
                                    If (iNumberF = 0) Then
                                        listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEmergencyZone, " " + ClsLanguage.LogDataNone)
                                    Else
                                        listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEmergencyZone, iNumberF)
                                    End If
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 6
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_6    'EMC非常地震
                                    If (iNumberF = 0) Then
                                        listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEmergencyZone, " " + ClsLanguage.LogDataNone)
                                    Else
                                        listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEmergencyZone, iNumberF)
                                    End If
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 7
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_7    'KMS
                                    listDataDisp.Action = GetLogActionHyphenMake(oka)
                                Case 8
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_8    'KMS電源
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 9
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_9    'SP・ELT
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 10
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_10   'RM関連
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 11
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_11   '機器短絡・断線
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 12
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_12   'DU_UNMATCH
                                    listDataDisp.Action = GetLogActionOffOn(oka)
                                Case 13
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_13    'システム
                                    Select Case oka '動作
                                        Case 0 : listDataDisp.Action = ClsLanguage.LogDataOff      'OFF
                                        Case 1 : listDataDisp.Action = ClsLanguage.LogDataCut      '切
                                    End Select
                                Case 14
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_14   '中継器サマリ
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                                Case 15
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_15   '中継器短絡
                                    listDataDisp.Action = GetLogActionHyphenMake(oka)
                                Case 16
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_16   '中継器断線
                                    listDataDisp.Action = GetLogActionHyphenMake(oka)
                                Case 17
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_0_17   'パリティエラー
                                    listDataDisp.Action = GetLogActionBreakMake(oka)
                            End Select
                        ' The SCP repeater adds an E address from iData to the BCU repeater
                        ' layout. For example, DataAddress L=0 and H=7 give the E template with 7,
                        ' and L=1 and H=0 give it with 256.
                        Case 1 'UB2013
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_3_1      '機器 "中継器"
                            listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingE, iData)   'E

                            ' As with the BCU repeater, only detail 0 is named, but restoration or
                            ' occurrence is shown for any detail.
                            Select Case cgi    'SCP-MEトラブル内容(項目)
                                Case 0
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_1_0    '要素
                            End Select

                            Select Case oka
                                Case 0 : listDataDisp.Action = ClsLanguage.LogDataRestoration   '復旧
                                Case 1 : listDataDisp.Action = ClsLanguage.LogDataOccurrence    '発生
                            End Select
                        ' The SCP FA controller names only detail 0. Codes 1 to 15, which the BCU
                        ' table names, leave Content1 and Action blank here, while device and E
                        ' address are still shown.
                        Case 2 'UB2013
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_3_2       '機器 "FAコントローラ"
                            listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingE, iData)   'E
                            Select Case cgi                       'SCP-MEトラブル内容(項目)
                                Case 0
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_3_2_0    '中継器・FDU警報
                                    ' The repeater number is written with CStr and no template.
                                    ' iNumberF 300 shows as the bare digits "300".
                                    listDataDisp.Content2 = CStr(iNumberF)            '中継器番号
                                    listDataDisp.Action = GetLogActionOffOn(oka)

                            End Select


                    End Select

                    ' ########################################################
                    '   ログデータ = LOG_BCU_TROUBLE_VR
                    ' ########################################################
                    '⑫VR
                Case 4
                    ' VR trouble fills only the device and detail text; factor, address and action
                    ' stay empty. Detail codes are 0-3, 16 and 32.
                    Select Case eqi
                        ' ########################################################
                        '   ログデータ = LOG_VM_TROUBLE_VR
                        ' ########################################################
                        Case 0
                            ' VR is the only device decoded in this family. An eqi other than 0
                            ' leaves Equipment blank too, and only the common columns are filled.
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_4_0       '機器 "VR"
                            ' The detail codes jump from 3 to 16 and then 32. cgi 4 or 8, for
                            ' example, matches nothing, and Content1 stays empty.
                            Select Case cgi    'VRトラブル内容(項目)
                                Case 0
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_4_0_0    'NCI No
                                Case 1
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_4_0_1    '入力
                                Case 2
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_4_0_2    '出力
                                Case 3
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_4_0_3    'システム
                                Case 16
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_4_0_16   'システム切
                                Case 32
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_4_0_32   'フェールセーフ
                            End Select

                    End Select
                ' In the FA family only device 0 (TOU) is decoded. Any other device leaves every
                ' detail column blank.
                Case 5
                    ' #*ログ種類 = (表示種類) FA
                    Select Case eqi
                        ' ########################################################
                        '   ログデータ = LOG_FA_TROUBLE_TOU
                        ' ########################################################
                        '①TOU
                        Case 0
                            ' TOU uses no address, factor or number field; only Content1 and
                            ' Action are filled.
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_5_0       '機器 "TOU"
                            Select Case cgi
                                Case 0
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_5_0_0 'TIME SYNC
                                    ' Time sync names only action 0. Any other code leaves the
                                    ' action blank.
                                    Select Case oka    '動作
                                        Case 0
                                            listDataDisp.Action = ClsLanguage.LogDataRtcUpdate
                                    End Select
                                Case 1
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_5_0_1 'FLASH書き込み終了
                                    ' Flash write end shows writing for 0 and reading for 1, and
                                    ' flash read end uses the reverse order.
                                    Select Case oka    '動作
                                        Case 0
                                            listDataDisp.Action = ClsLanguage.LogDataWriting
                                        Case 1
                                            listDataDisp.Action = ClsLanguage.LogDataReading
                                    End Select
                                ' LUPR names only action 0, shown as reading. oka 1 leaves the
                                ' action blank, unlike the two flash items around it, which name
                                ' both 0 and 1.
                                Case 2
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_5_0_2 'LUPR
                                    Select Case oka
                                        Case 0
                                            listDataDisp.Action = ClsLanguage.LogDataReading
                                    End Select
                                Case 3
                                    listDataDisp.Content1 = ClsLanguage.LogDataContents1_5_0_3 'FLASH読み込み終了
                                    Select Case oka    '動作
                                        Case 0
                                            listDataDisp.Action = ClsLanguage.LogDataReading
                                        Case 1
                                            listDataDisp.Action = ClsLanguage.LogDataWriting

                                    End Select
                            End Select
                    End Select

                ' In this family eqi selects the device, slf the factor group and cgi the item.
                ' Most items report with the OK/NG wording.
                Case 6
                    ' Only devices 0, 1, 2, 3, 5 and 6 have branches. Device 4, or any code above
                    ' 6, leaves every detail column blank.
                    Select Case eqi
                        ' Device 0 sets Equipment before the factor Select and never sets an
                        ' Address, unlike device 1 and device 5.
                        Case 0
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_6_0       '機器
                            Select Case slf    '因子
                                ' Factor 0 names only detail 3, CPU reset. Details 0 to 2 under
                                ' this factor show the factor label with blank contents and
                                ' action.
                                Case 0
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_0
                                    Select Case cgi
                                        Case 3
                                            listDataDisp.Content1 = ClsLanguage.LogDataCpuReset       'CPUリセット
                                            ' The CPU reset cause comes from iNumberF: 0 is
                                            ' normal, 1 is watchdog and 2 is DSP error. Other
                                            ' values leave Content2 blank.
                                            Select Case iNumberF
                                                Case 0 : listDataDisp.Content2 = ClsLanguage.LogDataCpuResetNormal
                                                Case 1 : listDataDisp.Content2 = ClsLanguage.LogDataCpuResetWdt
                                                Case 2 : listDataDisp.Content2 = ClsLanguage.LogDataDspError
                                            End Select
                                            Select Case oka '動作
                                                ' CPU reset maps action 0 to a hyphen and 1 to
                                                ' occurrence NG, and does not use the OK/NG helper.
                                                Case 0 : listDataDisp.Action = ClsLanguage.LogDataHyphen
                                                Case 1 : listDataDisp.Action = ClsLanguage.LogDataOccurrenceNg
                                            End Select
                                    End Select
                                ' Factors 1 to 8 each name a small fixed set of details. Every
                                ' named detail under them reports through the OK/NG helper with
                                ' the raw oka.
                                Case 1
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_1
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataAudioLineAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataOverheating
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 2
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_2
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataPowerAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataFuseAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 3
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_3
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataEmergencyStartSwAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 4
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_4
                                    Select Case cgi
                                        Case 0
                                            ' Factor 4 names three items, details 0 to 2, and none
                                            ' of them uses a number field.
                                            listDataDisp.Content1 = ClsLanguage.LogDataEmergencyMicAudioLineAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataElementAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 2
                                            listDataDisp.Content1 = ClsLanguage.LogDataTalkSwAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 5
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_5
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataEmergencyCIAbnormality
                                            ' The CI number shown is taken from iNumberF, not from
                                            ' slf as in the trouble families.
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingCI, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                ' Detail 1 under factor 6 prints iNumberF as an EV message number;
                                ' iNumberF 12 gives the EV-message template with 12. Details 0 and
                                ' 2 show no number.
                                Case 6
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_6
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataSettingDataAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataSoundSourceDataAbnormality
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEvMessage, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 2
                                            listDataDisp.Content1 = ClsLanguage.LogDataLogDataAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                ' Factor 7 names details 0 to 4 for the power items, with detail 4
                                ' using the LogDataDSNone text. The same set appears again as
                                ' factor 4 of device 1.
                                Case 7
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_7
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataACPowerAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataChargingCircuitFailure
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 2
                                            listDataDisp.Content1 = ClsLanguage.LogDataBatteryFailure
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 3
                                            listDataDisp.Content1 = ClsLanguage.LogDataDCPowerAbnormalityPowerFailure
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 4
                                            listDataDisp.Content1 = ClsLanguage.LogDataDSNone
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 8
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_8
                                    Select Case cgi
                                        Case 0
                                            ' Short and open circuit print iNumberF as an SP
                                            ' output number. DataNo bytes 0 and 4 give the
                                            ' SP-output template with 4.
                                            listDataDisp.Content1 = ClsLanguage.LogDataShortCircuit
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingSpOutput, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataOpenCircuit
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingSpOutput, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 2
                                            listDataDisp.Content1 = ClsLanguage.LogDataEarthFault
                                            ' Earth fault and EOL device print iNumberF as an
                                            ' address, while short, open and EOL output print it
                                            ' as an SP output number.
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingAddress, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 3
                                            listDataDisp.Content1 = ClsLanguage.LogDataEOLOutput
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingSpOutput, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 4
                                            listDataDisp.Content1 = ClsLanguage.LogDataEOLDevice
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingAddress, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        ' EOL system is the only item under factor 8 with no
                                        ' number field; details 0 to 4 all fill Content2 from
                                        ' iNumberF.
                                        Case 5
                                            listDataDisp.Content1 = ClsLanguage.LogDataEOLSystem
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                            End Select
                        Case 1
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_6_1       '機器
                            ' Device 1 always shows an E address built from iData, whatever the
                            ' factor is.
                            listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingE, iData)   'E
                            Select Case slf    '因子
                                ' Device 1 numbers its factors differently from device 0. Its
                                ' factor 3 carries the CI abnormality that factor 5 carries on
                                ' device 0, and its factor 5 carries the short, open, earth and
                                ' EOL items of device 0's factor 8.
                                Case 0
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_1_0
                                    Select Case cgi
                                        ' CPU reset on this device shows no reset cause, because
                                        ' iNumberF is not read here as it is for device 0.
                                        ' Content2 stays empty.
                                        Case 3
                                            listDataDisp.Content1 = ClsLanguage.LogDataCpuReset       'CPUリセット
                                            Select Case oka '動作
                                                Case 0 : listDataDisp.Action = ClsLanguage.LogDataHyphen
                                                Case 1 : listDataDisp.Action = ClsLanguage.LogDataOccurrenceNg
                                            End Select
                                    End Select
                                Case 1
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_1_1
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataAudioLineAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataOverheating
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 2
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_1_2
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataPowerAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataFuseAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 3
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_1_3
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataEmergencyCIAbnormality
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingCI, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                ' Factor 4 repeats the five power items of device 0's factor 7,
                                ' details 0 to 4, each with the OK/NG helper.
                                Case 4
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_1_4
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataACPowerAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataChargingCircuitFailure
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 2
                                            listDataDisp.Content1 = ClsLanguage.LogDataBatteryFailure
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 3
                                            listDataDisp.Content1 = ClsLanguage.LogDataDCPowerAbnormalityPowerFailure
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 4
                                            listDataDisp.Content1 = ClsLanguage.LogDataDSNone
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                ' Factor 5 stops at detail 4. The EOL system item that device 0
                                ' shows as detail 5 has no branch here, so cgi 5 leaves contents
                                ' and action blank.
                                Case 5
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_1_5
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataShortCircuit
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingSpOutput, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataOpenCircuit
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingSpOutput, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 2
                                            listDataDisp.Content1 = ClsLanguage.LogDataEarthFault
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingAddress, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 3
                                            listDataDisp.Content1 = ClsLanguage.LogDataEOLOutput
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingSpOutput, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 4
                                            listDataDisp.Content1 = ClsLanguage.LogDataEOLDevice
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingAddress, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 6
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_1_6
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataVaEAudioLineAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataCommunicationAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                ' Factor 7 takes its label from LogDataFactor_6_0_6, the same text
                                ' device 0 shows for factor 6. It names only detail 1, the
                                ' sound-source item with its EV message number from iNumberF.
                                Case 7
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_0_6
                                    Select Case cgi
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataSoundSourceDataAbnormality
                                            listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingEvMessage, iNumberF)
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                            End Select
                        ' Devices 2 and 3 use the same RM address mapping as devices 0 and 1 of
                        ' the first family (8-11 and 12-15 to IDs 1-4). Factor 0 has no branch
                        ' here.
                        Case 2, 3
                            ' The RM label and ID are set only when the address is in the device's
                            ' range, as in the first family. eqi 3 with iData 13 gives ID 13-12+1
                            ' = 2, while eqi 2 with iData 13 sets nothing.
                            Select Case eqi
                                Case 2
                                    Select Case iData
                                        Case 8, 9, 10, 11
                                            listDataDisp.Equipment = ClsLanguage.LabelRM200M
                                            listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingRmId, iData - 8 + 1)
                                    End Select
                                Case 3
                                    Select Case iData
                                        Case 12, 13, 14, 15
                                            listDataDisp.Equipment = ClsLanguage.LabelRM300MF
                                            listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingRmId, iData - 12 + 1)
                                    End Select
                            End Select
                            Select Case slf    '因子
                                ' eqi is not checked again after the address block, so factors 1
                                ' to 4 show the same labels and items for both RM devices.
                                Case 1
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_2_1
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataMicrophoneFailure
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataTalkSwAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                ' Factor 2 names only the emergency start switch item. Device 0
                                ' shows that same label under factor 3.
                                Case 2
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_2_2
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataEmergencyStartSwAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 3
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_2_3
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataCommunicationAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataAudioLineAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 4
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_2_4
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataPowerAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                            End Select
                        Case 5
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_6_5       '機器
                            ' Address 0 is formatted with the LogDataEquipment_6_0 text; any other
                            ' address is shown as an E number, so iData 5 gives the E text with 5.
                            Select Case iData
                                Case 0
                                    listDataDisp.Address = String.Format(ClsLanguage.LogDataEquipment_6_0, iData)
                                Case Else
                                    listDataDisp.Address = String.Format(ClsLanguage.LogDataBeginingE, iData)   'E
                            End Select
                            ' Device 5 has two factors: 0 for the line, DC fuse and overheating
                            ' items, and 1 for the standby amplifier changeover. Every named item
                            ' uses the OK/NG helper.
                            Select Case slf    '因子
                                Case 0
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_5_0
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataAudioLineAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataDCFuseAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 2
                                            listDataDisp.Content1 = ClsLanguage.LogDataOverheating
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 1
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_5_1
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataStandbyAmplifierChangeover
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                            End Select
                        ' Device 6 sets no Address, unlike device 5, but its factor 0 table names
                        ' the same three items as device 5's.
                        Case 6
                            listDataDisp.Equipment = ClsLanguage.LogDataEquipment_6_6       '機器
                            Select Case slf    '因子
                                Case 0
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_6_0
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataAudioLineAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 1
                                            listDataDisp.Content1 = ClsLanguage.LogDataDCFuseAbnormality
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                        Case 2
                                            listDataDisp.Content1 = ClsLanguage.LogDataOverheating
                                            listDataDisp.Action = GetLogActionOkNg(oka)
                                    End Select
                                Case 1
                                    listDataDisp.Factor = ClsLanguage.LogDataFactor_6_6_1
                                    Select Case cgi
                                        Case 0
                                            listDataDisp.Content1 = ClsLanguage.LogDataStandbyAmplifierChangeover
                                            ' A changeover target of 0 uses the
                                            ' LogDataEquipment_6_0 text, and any other value uses
                                            ' an E number from iNumberF. This is the same way
                                            ' device 5 shows its address.
                                            Select Case iNumberF
                                                Case 0
                                                    listDataDisp.Content2 = String.Format(ClsLanguage.LogDataEquipment_6_0, iNumberF)
                                                Case Else
                                                    listDataDisp.Content2 = String.Format(ClsLanguage.LogDataBeginingE, iNumberF)
                                            End Select
                                            ' Standby changeover on this device reports
                                            ' restoration or occurrence, while the same item on
                                            ' device 5 uses the OK/NG wording.
                                            Select Case oka '動作
                                                Case 0 : listDataDisp.Action = ClsLanguage.LogDataRestoration   '復旧
                                                Case 1 : listDataDisp.Action = ClsLanguage.LogDataOccurrence    '発生
                                            End Select
                                    End Select
                            End Select
                    End Select

            End Select
    End Sub

#End Region

End Module
