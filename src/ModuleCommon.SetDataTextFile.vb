' Loads the settings held in m_SetData from a key/value text file and writes them back out.
' Reading is a two-stage path: SaveSetDataFileText fills a Hashtable from the file, then
' SetMemoryFromSetDataFileText applies it to memory. The two "After…Init" entry points reset
' memory first, from defaults or from a file, so any key the text leaves unread keeps that base
' value. SetMemoryFromSurvGroup handles one surveillance group. It looks up each item by a
' formatted key, checks it, and stores it in item slots 0 to 10 and SURV_ITEM_IDX_MAX of
' SurvGroup(iSurv). Writing runs AdjustSetData and then OutputSetDataFileText.
Option Strict Off
Option Explicit On

Partial Public Module ModuleCommon


	'SetData保存するフォルダ：Temp
	'SetData：変更不可

	'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'サーベランス 一グループ内　項目数

	'Setデータファイル（テキスト）：サーベランス 名称
	'Setデータファイル（テキスト）：サーベランス 故障状態出力
	'Setデータファイル（テキスト）：サーベランス 本体
	'Setデータファイル（テキスト）：サーベランス 非常EV
	'Setデータファイル（テキスト）：サーベランス 増設
	'Setデータファイル（テキスト）：サーベランス 非常RM
	'Setデータファイル（テキスト）：サーベランス スピーカー（開放／短絡）
	'Setデータファイル（テキスト）：サーベランス スピーカー（地絡）
	'Setデータファイル（テキスト）：サーベランス バッテリー
	'Setデータファイル（テキスト）：サーベランス 充電装置
	'Setデータファイル（テキスト）：サーベランス 非常端子
	'Setデータファイル（テキスト）：サーベランス 業務RM
	'Setデータファイル（テキスト）：サーベランス 拡張アンプ
	'Setデータファイル（テキスト）：サーベランス スタンバイアンプ
	'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++


	''' <summary>
	''' ツリーノード項目より、設定データ算出
	''' </summary>
	''' <param name="iSurv"></param>
	''' <param name="hash"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function SetMemoryFromSurvGroup(ByVal iSurv As Integer, _
			ByVal hash As Hashtable) As Integer
		' Each item is read by key, checked, and stored independently. A failure is logged and
		' recorded, but the remaining items are still processed, so one bad line never stops the
		' rest of the group from loading.
		Dim rtn As Integer = enumSetDataText.OK
		' i, not rtn, is the returned status. It starts at 0 and each failing item overwrites it,
		' so the code returned is the one from the last failing item, and earlier failure codes
		' are lost.
		Dim i As Integer = 0
		Dim key As String = ""

		Dim vals() As Integer = Nothing
		Dim vals_string() As String = Nothing

		Dim intGrpFrom As Integer
		Dim intGrpTo As Integer
		Dim id_surv As Integer
		Dim id As Integer
		Dim id_e As Integer

		intGrpFrom = 0
		intGrpTo = 0
		id_surv = 0
		id = 0
		id_e = 0

		'サーベランス(i)
		'名称
		key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_NAME, (iSurv + 1))
		' Keys are 1-based, so group index 0 is looked up with the number 1 in the key format.
		rtn = GetHashStrValueSplit(hash, key, vals_string)
		If rtn <> enumSetDataText.OK Then
			i = rtn
		ElseIf vals_string.Length < 1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "名称" + " " + "データ無し")
			i = enumSetDataText.ERR
		Else
			' Only the first value becomes the group name; any further comma-split values are
			' ignored.
			m_SetData.SurvGroup(iSurv).GroupName = vals_string(0)
		End If
		'故障状態出力
		key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_OUTPUT, (iSurv + 1))
		rtn = GetHashIntValueSplit(hash, key, vals)
		If rtn <> enumSetDataText.OK Then
			i = rtn
		ElseIf vals.Length < 1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "故障状態出力" + " " + "データ無し")
			i = enumSetDataText.ERR
		ElseIf vals(0) < 0 Or vals(0) > (m_SetData.Configuration.CmnVeNumber + 1) And Not (vals(0) = 255) Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "故障状態出力" & " " & "範囲外=" & vals(0))
			i = enumSetDataText.ERR
		Else
			m_SetData.SurvGroup(iSurv).StatusOutput = vals(0)
		End If

		'本体
		key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_VA, (iSurv + 1))
		rtn = GetHashIntValueSplit(hash, key, vals)
		If rtn <> enumSetDataText.OK Then
			i = rtn
		ElseIf vals.Length < 1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "本体" + " " + "データ無し")
			i = enumSetDataText.ERR
		ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "本体" & " " & "ON/OFF 範囲外=" & vals(0))
			i = enumSetDataText.ERR
		Else
			' SurvGroup(iSurv)(k) selects item k of the group. OnOff(row, column) is a grid, and
			' single-switch items use only cell (0,0).
			m_SetData.SurvGroup(iSurv)(0).OnOff(0, 0) = vals(0)
		End If

		'非常EV
		key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EVDATA, (iSurv + 1))
		rtn = GetHashIntValueSplit(hash, key, vals)
		If rtn <> enumSetDataText.OK Then
			i = rtn
		ElseIf vals.Length < 1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "非常EV" + " " + "データ無し")
			i = enumSetDataText.ERR
		ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "非常EV" & " " & "ON/OFF 範囲外=" & vals(0))
			i = enumSetDataText.ERR
		Else
			m_SetData.SurvGroup(iSurv)(1).OnOff(0, 0) = vals(0)
		End If

		'増設
		For id_e = 0 To m_SetData.Configuration.CmnVeNumber - 1
			key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_E, (iSurv + 1), (id_e + 1))
			rtn = GetHashIntValueSplit(hash, key, vals)
			If rtn <> enumSetDataText.OK Then
				i = rtn
			ElseIf vals.Length < 1 Then
				Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "増設 E" & (id_e + 1) & " " & "データ無し")
				i = enumSetDataText.ERR
			ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
				Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "増設 E" & (id_e + 1) & " " & "ON/OFF 範囲外=" & vals(0))
				i = enumSetDataText.ERR
			Else
				m_SetData.SurvGroup(iSurv)(2).OnOff(0, id_e) = vals(0)
			End If
		Next

		' Four emergency RM slots, checked as kinds 1 to 4. A slot that GetVaRmKindPos reports as
		' disabled is not read at all and keeps its earlier value. intGrpFrom and intGrpTo are not
		' read again in this method.
		For id_e = 0 To 3
			'有効なら
			If GetVaRmKindPos(1 + id_e, intGrpFrom, intGrpTo) Then
				'非常RM
				key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EMGRM, (iSurv + 1), (id_e + 1))
				rtn = GetHashIntValueSplit(hash, key, vals)
				If rtn <> enumSetDataText.OK Then
					i = rtn
				ElseIf vals.Length < 1 Then
					Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "非常RM MF" & (id_e + 1) & " " & "データ無し")
					i = enumSetDataText.ERR
				ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
					Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "非常RM MF" & (id_e + 1) & " " & "ON/OFF 範囲外=" & vals(0))
					i = enumSetDataText.ERR
				Else
					m_SetData.SurvGroup(iSurv)(3).OnOff(0, id_e) = vals(0)
				End If
			End If
		Next

		'バッテリー
		For id_surv = 0 To m_SetData.Configuration.CmnVeNumber
			' Unlike the extension loop, the key's second number is id_surv itself, starting at 0.
			' Column 0 is the main unit (VA) and columns 1 to CmnVeNumber are the extension units.
			' The two Case branches store the value the same way and differ only in log text.
			key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_BATTERY, (iSurv + 1), id_surv)
			rtn = GetHashIntValueSplit(hash, key, vals)
			If rtn <> enumSetDataText.OK Then
				i = rtn
			Else
				Select Case id_surv
					Case 0
						If vals.Length < 1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "バッテリー" + " " + "VA" + " " + "データ無し")
							i = enumSetDataText.ERR
						ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "バッテリー" & " " & "VA" & " " & "ON/OFF 範囲外=" & vals(0))
							i = enumSetDataText.ERR
						Else
							m_SetData.SurvGroup(iSurv)(4).OnOff(0, id_surv) = vals(0)
						End If
					Case Else
						If vals.Length < 1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "バッテリー" & " " & "E" & "" & id_surv & " " & "データ無し")
							i = enumSetDataText.ERR
						ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "バッテリー" & " " & "E" & "" & id_surv & " " & "ON/OFF 範囲外=" & vals(0))
							i = enumSetDataText.ERR
						Else
							m_SetData.SurvGroup(iSurv)(4).OnOff(0, id_surv) = vals(0)
						End If
				End Select
			End If
		Next

		'****スピーカー（開放／短絡）系
		key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_SPSHORT, (iSurv + 1))
		' This value is a list of cell numbers rather than an ON/OFF flag. Each listed number
		' switches one speaker cell ON, and unlisted cells are not cleared.
		rtn = GetHashIntValueSplit(hash, key, vals)
		' NO_KEY means this key is absent for this model. It is not counted as an error, and the
		' group keeps its earlier values.
		If rtn = enumSetDataText.NO_KEY Then
			'品種差より無し
		ElseIf rtn <> enumSetDataText.OK Then
			i = rtn
		ElseIf vals.Length < 1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "スピーカー（開放／短絡）" + " " + "データ無し")
			i = enumSetDataText.ERR
		Else
			' Every listed value is checked on its own; an out-of-range entry is logged and
			' skipped while the others are still applied.
			For id_surv = LBound(vals) To UBound(vals)
				' Six speaker lines per unit, with the main unit plus CmnVeNumber extensions. With
				' CmnVeNumber = 2, the valid numbers are 1 to 18.
				If vals(id_surv) < 1 OrElse (m_SetData.Configuration.CmnVeNumber + 1) * 6 < vals(id_surv) Then
					Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "スピーカー（開放／短絡）" & " " & "データ範囲外=" & vals(id_surv))
					i = enumSetDataText.ERR
				Else
					Select Case vals(id_surv)
						Case 1, 2, 3, 4, 5, 6
							'SP1 端子,...,SP6 端子
							m_SetData.SurvGroup(iSurv)(5).OnOff(vals(id_surv) - 1, 0) = enumONOFF.ON_1
						Case Else
							'SP1 E1,...,SP6 En
							id = CInt(Math.Floor((vals(id_surv) - 1) / 6))
							id_e = ((vals(id_surv) - 1) Mod 6)
							m_SetData.SurvGroup(iSurv)(5).OnOff(id_e, id) = enumONOFF.ON_1
					End Select
				End If
			Next id_surv
		End If

		'****スピーカー（地絡）系
		For id_surv = 0 To m_SetData.Configuration.CmnVeNumber
			' Same layout as the battery loop, stored in item 6. Column 0 is the main unit and
			' columns 1 to CmnVeNumber are extensions, with the 0-based number in the key.
			key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EARTH, (iSurv + 1), id_surv)
			rtn = GetHashIntValueSplit(hash, key, vals)
			If rtn <> enumSetDataText.OK Then
				i = rtn
			Else
				Select Case id_surv
					Case 0
						If vals.Length < 1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "スピーカー（地絡）" + " " + "VA" + " " + "データ無し")
							i = enumSetDataText.ERR
						ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "スピーカー（地絡）" & " " & "VA" & " " & "ON/OFF 範囲外=" & vals(0))
							i = enumSetDataText.ERR
						Else
							m_SetData.SurvGroup(iSurv)(6).OnOff(0, id_surv) = vals(0)
						End If
					Case Else
						If vals.Length < 1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "スピーカー（地絡）" & " " & "E" & "" & id_surv & " " & "データ無し")
							i = enumSetDataText.ERR
						ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "スピーカー（地絡）" & " " & "E" & "" & id_surv & " " & "ON/OFF 範囲外=" & vals(0))
							i = enumSetDataText.ERR
						Else
							m_SetData.SurvGroup(iSurv)(6).OnOff(0, id_surv) = vals(0)
						End If
				End Select
			End If
		Next

		'充電装置
		For id_surv = 0 To m_SetData.Configuration.CmnVeNumber
			' Same per-unit layout again, stored in item 7.
			key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_DS, (iSurv + 1), id_surv)
			rtn = GetHashIntValueSplit(hash, key, vals)
			If rtn <> enumSetDataText.OK Then
				i = rtn
			Else
				Select Case id_surv
					Case 0
						If vals.Length < 1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "充電装置" + " " + "VA" + " " + "データ無し")
							i = enumSetDataText.ERR
						ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "充電装置" & " " & "VA" & " " & "ON/OFF 範囲外=" & vals(0))
							i = enumSetDataText.ERR
						Else
							m_SetData.SurvGroup(iSurv)(7).OnOff(0, id_surv) = vals(0)
						End If
					Case Else
						If vals.Length < 1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "充電装置" & " " & "E" & "" & id_surv & " " & "データ無し")
							i = enumSetDataText.ERR
						ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "充電装置" & " " & "E" & "" & id_surv & " " & "ON/OFF 範囲外=" & vals(0))
							i = enumSetDataText.ERR
						Else
							m_SetData.SurvGroup(iSurv)(7).OnOff(0, id_surv) = vals(0)
						End If
				End Select
			End If
		Next

		'非常端子
		key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EMGCIN, (iSurv + 1))
		' Decoded like the speaker list, stored in item 8. v = 7 sets OnOff(0,1), the first
		' terminal of the first extension unit.
		rtn = GetHashIntValueSplit(hash, key, vals)
		' As with the speaker group, NO_KEY is accepted silently and leaves the earlier values in
		' place.
		If rtn = enumSetDataText.NO_KEY Then
		ElseIf rtn <> enumSetDataText.OK Then
			i = rtn
		ElseIf vals.Length < 1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "非常端子" + " " + "データ無し")
			i = enumSetDataText.ERR
		Else
			For id_surv = LBound(vals) To UBound(vals)
				' Same bound as the speaker list, six terminals per unit: 1 to (CmnVeNumber+1)*6.
				If vals(id_surv) < 1 OrElse (m_SetData.Configuration.CmnVeNumber + 1) * 6 < vals(id_surv) Then
					Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "非常端子" & " " & "データ範囲外=" & vals(id_surv))
					i = enumSetDataText.ERR
				Else
					Select Case vals(id_surv)
						Case 1, 2, 3, 4, 5, 6
							'外No.1,...,外No.6
							m_SetData.SurvGroup(iSurv)(8).OnOff(vals(id_surv) - 1, 0) = enumONOFF.ON_1
						Case Else
							' (1+id_e)En
							id = CInt(Math.Floor((vals(id_surv) - 1) / 6))
							id_e = (vals(id_surv) - 1) Mod 6
							m_SetData.SurvGroup(iSurv)(8).OnOff(id_e, id) = enumONOFF.ON_1
					End Select
				End If
			Next id_surv
		End If

		'品種差より無し
		'****業務RM系
		For id_e = 0 To 3
			'有効なら
			If GetVaRmKindPos(6 + id_e, intGrpFrom, intGrpTo) Then
				' RM kinds 6 to 9 map to slots 0 to 3 of item 9. As with the emergency RM loop,
				' disabled kinds are skipped and keep their earlier values.
				key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_RM, (iSurv + 1), (id_e + 1))
				rtn = GetHashIntValueSplit(hash, key, vals)
				If rtn <> enumSetDataText.OK Then
					i = rtn
				ElseIf vals.Length < 1 Then
					Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "業務RM M" & (id_e + 1) & " " & "データ無し")
					i = enumSetDataText.ERR
				ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
					Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "業務RM M" & (id_e + 1) & " " & "ON/OFF 範囲外=" & vals(0))
					i = enumSetDataText.ERR
				Else
					m_SetData.SurvGroup(iSurv)(9).OnOff(0, id_e) = vals(0)
				End If
			End If
		Next

		'拡張アンプ
		For id_surv = 0 To m_SetData.Configuration.CmnVeNumber
			' Per-unit layout as for the battery, stored in item 10.
			key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_EXTAMP, (iSurv + 1), id_surv)
			rtn = GetHashIntValueSplit(hash, key, vals)
			If rtn <> enumSetDataText.OK Then
				i = rtn
			Else
				Select Case id_surv
					Case 0
						If vals.Length < 1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "拡張アンプ" + " " + "VA" + " " + "データ無し")
							i = enumSetDataText.ERR
						ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "拡張アンプ" & " " & "VA" & " " & "ON/OFF 範囲外=" & vals(0))
							i = enumSetDataText.ERR
						Else
							m_SetData.SurvGroup(iSurv)(10).OnOff(0, id_surv) = vals(0)
						End If
					Case Else
						If vals.Length < 1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "拡張アンプ" & " " & "E" & "" & id_surv & " " & "データ無し")
							i = enumSetDataText.ERR
						ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
							Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "拡張アンプ" & " " & "E" & "" & id_surv & " " & "ON/OFF 範囲外=" & vals(0))
							i = enumSetDataText.ERR
						Else
							m_SetData.SurvGroup(iSurv)(10).OnOff(0, id_surv) = vals(0)
						End If
				End Select
			End If
		Next

		'スタンバイアンプ
		key = String.Format(SDF_KEY_MAINTENANCE_SURVEILLANCE_GRP_STANDBY, (iSurv + 1))
		' A single ON/OFF flag with no unit index in the key.
		rtn = GetHashIntValueSplit(hash, key, vals)
		If rtn <> enumSetDataText.OK Then
			i = rtn
		ElseIf vals.Length < 1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" + " " + "スタンバイアンプ" + " " + "データ無し")
			i = enumSetDataText.ERR
		ElseIf vals(0) <> enumONOFF.OFF_0 AndAlso vals(0) <> enumONOFF.ON_1 Then
			Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：サーベランス" & " " & "スタンバイアンプ" & " " & "ON/OFF 範囲外=" & vals(0))
			i = enumSetDataText.ERR
		Else
			'サーベランス項目は文字列を含む
			'　他の標準連番項目数より、1ずれる
			m_SetData.SurvGroup(iSurv)(SURV_ITEM_IDX_MAX).OnOff(0, 0) = vals(0)
		End If

		' The worst error is not chosen here; the code recorded last is the one returned, and it
		' is 0 only if nothing failed.
		Return i
	End Function

	''' <summary>
	''' 文字列時刻->時,分算出
	''' </summary>
	''' <param name="time">[IN]時刻　文字列（HH:MM）</param>
	''' <param name="hour">[IN/OUT]時</param>
	''' <param name="min">[IN/OUT]分</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetSurvTime(ByVal time As String, ByRef hour As Integer, ByRef min As Integer)
		' The Function has no As clause, so under Option Strict Off it returns an Object holding
		' this Integer status. The status is 0 on success, NO_INT for a non-numeric part, and ERR
		' otherwise.
		Dim i_rtn As Integer = 0
		Dim id As Integer
		Dim str_time As String = ""
		Dim int_time As Integer

		int_time = 0
		id = 0

		'時刻　文字列（HH:MM）
		Dim arrTime As String() = time.Split(New Char() {":"c})
		' Anything other than exactly one colon is rejected without a log entry, and hour and min
		' are left unchanged. For example, "12" or "1:2:3" returns ERR at once.
		If (arrTime.Length <> 2) Then
			Return enumSetDataText.ERR
		End If
		'時：0<=時<24
		'分：0<=分<60
		For id = LBound(arrTime) To UBound(arrTime)
			Try
				' An empty part, as in "12:", throws FormatException and yields NO_INT. Other
				' exceptions, such as OverflowException for a huge number, yield ERR.
				int_time = Integer.Parse(arrTime(id))
			Catch ex As FormatException
				Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：値が整数でない")
				i_rtn = enumSetDataText.NO_INT
				Exit For
			Catch ex As Exception
				Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：例外発生")
				i_rtn = enumSetDataText.ERR
				Exit For
			End Try
			Select Case id
				Case 0
					'時
					If int_time < 0 OrElse 23 < int_time Then
						Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：時 範囲外=" & int_time)
						i_rtn = enumSetDataText.ERR
						Exit For
					End If
					' hour is written before the minute is checked. "12:75" therefore sets hour to
					' 12, leaves min unchanged, and returns ERR.
					hour = int_time
				Case 1
					'分
					If int_time < 0 OrElse 59 < int_time Then
						Logging(TraceEventType.Error, "警告：設定データファイル（テキスト）：分 範囲外=" & int_time)
						i_rtn = enumSetDataText.ERR
						Exit For
					End If
					min = int_time
				Case Else
			End Select
		Next
		Return i_rtn
	End Function


	''' <summary>
	''' Setデータファイル（テキスト）より、メモリへ読み出し
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function ReadSetDataFileText(ByVal fName As String, ByVal enc As System.Text.Encoding) As Integer
		' The two stages always both run. Memory is updated from whatever the hash holds even when
		' reading the file failed, and the Select blocks only document the possible codes without
		' acting on them.
		Dim rtn As Integer = 0
		Dim rtn_save As Integer = 0
		Dim rtn_memory As Integer = 0
		Dim hash As New Hashtable

		' SaveSetDataFileText fills hash from the file; its status is kept apart from the later
		' memory status.
		rtn_save = SaveSetDataFileText(fName, enc, hash)
		Select Case rtn_save
			Case enumSetDataText.ERR_NO_FILE
			'      "警告：設定データファイルが存在しない"
			Case enumSetDataText.ERR_UNMATCH_CLASS
			'      "警告：設定データファイルのバージョン不一致"
			Case enumSetDataText.ERR
			'      "警告：設定データファイル（テキスト）：異常発生"
			Case Else
		End Select
		' Applies the parsed keys to m_SetData even after a file error, so a partial or empty hash
		' can still change memory.
		rtn_memory = SetMemoryFromSetDataFileText(hash)
		Select Case rtn_memory
			Case enumSetDataText.ERR
			'     "警告：設定データファイル（テキスト）：異常発生"
			Case enumSetDataText.NO_KEY
			'     "警告：設定データファイル（テキスト）：キー無し"
			Case enumSetDataText.NO_INT
			'     "警告：設定データファイル（テキスト）：値が整数でない"
			Case enumSetDataText.ERR_NEC_FAST
			'     "警告：設定データファイル（テキスト）：設定無し必須項目"
			Case enumSetDataText.ERR_OUT_AV
			'     "警告：設定データファイル（テキスト）：設定不正　項目"
			Case Else
		End Select

		' The file-read status takes priority over the memory status. When both succeed, rtn keeps
		' its initial 0.
		If rtn_save <> enumSetDataText.OK Then
			rtn = rtn_save
		ElseIf rtn_memory <> enumSetDataText.OK Then
			rtn = rtn_memory
		End If
		Return rtn
	End Function

	''' <summary>
	''' ●メモリを初期値へ
	'''   ・Setデータファイル（テキスト）より、メモリへ読み出し
	''' </summary>
	''' <param name="fName">[IN]Setデータファイル（テキスト）</param>
	''' <param name="enc">[IN]テキストファイルエンコード</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function ReadSetDataFileTextAfterDefaultInit(ByVal fName As String, _
			ByVal enc As System.Text.Encoding) As Integer
		Dim rtn As Integer = 0

		' Defaults must be loaded first. Items the text file skips, such as NO_KEY keys, disabled
		' RM slots and unlisted speaker cells, then keep the default values.
		InitSetDataFromDefault()
		rtn = ReadSetDataFileText(fName, enc)

		Return rtn
	End Function

	''' <summary>
	''' ●メモリをファイルから読み込み済みの初期値へ
	'''   ・SetData.vmdより、設定データファイル読み出し
	'''   ・Setデータファイル（テキスト）より、メモリへ読み出し
	''' </summary>
	''' <param name="fName">[IN]Setデータファイル（テキスト）</param>
	''' <param name="enc">[IN]テキストファイルエンコード</param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function ReadSetDataFileTextAfterFileInit(ByVal fName As String, _
			ByVal enc As System.Text.Encoding) As Integer
		Dim rtn As Integer = 0

		' Same order as the default variant, but the base values come from InitSetDataFromFile
		' before the text file is applied over them.
		InitSetDataFromFile()
		rtn = ReadSetDataFileText(fName, enc)

		Return rtn
	End Function

	''' <summary>
	''' ●Tempへの再スタリング用にSetDataTextをフォルダtmp配下へ
	'''   標準で、Folder_Openに作成したものの以外に、配置
	''' </summary>
	''' <remarks></remarks>
	Public Sub WriteSetDataFileTextTemp()

		Logger.Debug("")

		Dim fName As String = ""

		' The path is the temp folder, then the platform separator, then the fixed
		' SETDATAFILE_NOEDIT name. The file is always written as UTF-8, whatever encoding was used
		' for reading.
		fName = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & SETDATAFILE_NOEDIT

		WriteSetDataFileText(fName, System.Text.Encoding.UTF8)

	End Sub

	''' <summary>
	''' Setデータファイル（テキスト）へ、メモリから書き出し
	''' </summary>
	''' <param name="fName">[IN]Setデータファイル（テキスト）</param>
	''' <param name="enc">[IN]テキストファイルエンコード</param>
	''' <remarks></remarks>
	Public Sub WriteSetDataFileText(ByVal fName As String, ByVal enc As System.Text.Encoding)
		' The output step sees the set data only after AdjustSetData has run, so the file reflects
		' memory in that adjusted state.
		AdjustSetData()
		OutputSetDataFileText(fName, enc)
	End Sub
End Module
