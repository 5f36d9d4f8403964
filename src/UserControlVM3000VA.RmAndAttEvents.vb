Option Explicit On

Imports VM3000.ClassSetData
Imports log4net
Imports VM3000.LogParams

Partial Public Class UserControlVM3000VA
    Inherits System.Windows.Forms.UserControl

    '-----------------------------------------------------------------------
    ' ラック情報
    '-----------------------------------------------------------------------
    ' ラックパネル配列

    ' ラック間ケーブル用ピクチャボックス

    ' ラック名

    ' ラックＩＤ

    ' ラックＥｘｔ

    '-----------------------------------------------------------------------
    '  スピーカー情報
    '-----------------------------------------------------------------------
    ' スピーカーパネル配列

    '-----------------------------------------------------------------------
    '  外部ATT情報
    '-----------------------------------------------------------------------
    ' ATTパネル配列

    '-----------------------------------------------------------------------
    ' ラック追加
    '-----------------------------------------------------------------------
    ' 選択されているラックパネルの番号

    ' ラック追加ボタンの状態 

    ' データアクセスクラス

#Region "Private Method"
    'ラック種別を削除する
    Private Sub DeleteRmKind(ByVal rmIdx As Integer, ByVal rmType As Integer)
        Dim cntlRm As Integer = 0
        Dim lineIdx As Integer = 0

        ' Converts the flat rack list index into the line and slot of the configuration grid; the
        ' two zero values above are only starting values.
        CvtRmIdxToRmArrIdx(rmIdx, cntlRm, lineIdx)

        ' Writing 0 to both kind and ID marks the slot vacant, which is the test every scan in
        ' this file uses for an empty position.
        m_SetData.Configuration.VaRmKind(cntlRm, lineIdx) = 0
        m_SetData.Configuration.VaRmId(cntlRm, lineIdx) = 0

        ' Type 0 decrements the MF count and type 1 the RM count. Any other value, such as -1 for a
        ' kind outside both groups, leaves both counts unchanged.
        Select Case rmType
            Case 0
                m_SetData.Configuration.VaMfNumber -= 1
            Case 1
                m_SetData.Configuration.VaRmNumber -= 1
            Case Else
        End Select
    End Sub

    'ラック間ケーブル用ピクチャボックスの上の背景画像を削除するための処理
    Private Sub DeleleBackColorRmLine()
        Dim cnt As Integer = 0
        Dim rmLineIdx As Integer = 0
        Dim rmNoIdx As Integer = 0

        ' Walks both lines and all four slots, and clears the cable picture-box image for each
        ' slot whose kind is 0, so only occupied slots keep a connector image.
        For rmLineIdx = 0 To 1
            For rmNoIdx = 0 To 3
                If m_SetData.Configuration.VaRmKind(rmLineIdx, rmNoIdx) = 0 Then
                    m_RmLine(rmLineIdx, rmNoIdx).BackgroundImage = Nothing

                    cnt += 1
                End If
            Next
        Next

        DrawRmLineCnct(0, 1)
    End Sub

    '現系を構成する300MFが2Uラックの物カスケードユニットであるかどうか
    '戻り値
    '  True  : 2Uラックのカスケードユニットである。
    '  False : 2Uラックのカスケードユニットでない。
    Private Function isCascadeRm300MF(ByVal lineIdx As Integer) As Boolean
        ' Returns True as soon as any of the four slots in the line holds kind 1, 2, 3 or 4, and
        ' False for a line with no such kind, including an empty line.
        Dim bRet As Boolean = False
        Dim rmNoIdx As Integer = 0

        For rmNoIdx = 0 To 3
            Select Case m_SetData.Configuration.VaRmKind(lineIdx, rmNoIdx)
                Case 1, 2, 3, 4
                    '２U300MFユニットである
                    bRet = True
                    Exit For
                Case Else
            End Select
        Next
        Return bRet
    End Function

    'その位置に300MFが選択できるかどうか
    '戻り値
    '  True  : 300MFが選択できる
    '  False : 300MFが選択できない
    Private Function isConnectRm300MF(ByVal lineIdx As Integer, ByVal rmIdx As Integer) As Boolean
        Dim bRet As Boolean = False

        ' Slots at or beyond Rm300MFMax_RerLink never accept a 300MF.
        If rmIdx < Rm300MFMax_RerLink Then
            ' Slot 1 also depends on slot 0: a first slot with kind above 5 blocks it, and
            ' otherwise it still has to be vacant itself.
            If rmIdx = 1 Then
                Dim rmKind As Integer = m_SetData.Configuration.VaRmKind(lineIdx, rmIdx - 1)
                If rmKind > 5 Then
                    '1つのラックの1段目が300FM以外（10～15,16,17）の場合
                    bRet = False
                Else
                    If m_SetData.Configuration.VaRmKind(lineIdx, rmIdx) = 0 Then
                        bRet = True
                    End If
                End If
            Else
                ' For slot 0 and any other slot below the limit, being vacant is the only
                ' condition.
                If m_SetData.Configuration.VaRmKind(lineIdx, rmIdx) = 0 Then
                    bRet = True
                End If
            End If
        End If

        Return bRet
    End Function

    'ラックボックスからのイベント受信処理
    Private Sub EventHandlerRmBox(ByVal sender As Object, ByVal e As EventArgsRmBox) Handles m_EventHandler.EventRmBox
        Dim selRmIdx As Integer = 0
        Dim rmNoIdx As Integer = 0
        Dim lineIdx As Integer = 0
        Dim selRmType As Integer = Nothing
        Dim onOffValue As Integer

        Dim otherKind As Integer = 0

        selRmType = e.RmType
        onOffValue = e.OnOff

        ' ON_DOWN starts an add from the rack box and OFF_UP ends it; m_RmAddEnabled carries the
        ' outcome of ON_DOWN to the matching OFF_UP.
        Select Case onOffValue
            Case enumRmBoxOnOff.ON_DOWN
                'IPMが予備を含めた場合に最大値以上であれば実行する。
                If (m_SetData.Configuration.VaMfNumber + m_SetData.Configuration.VaRmNumber >= 8) Then
                    m_RmAddEnabled = False
                    Return
                End If

                m_RmAddEnabled = True

                Select Case selRmType
                    Case enumRmType.RM300MF '300MF
                        'IPMの"Vacant"になっているラックを選択状態にする処理
                        m_SelRmNum = 0
                        For lineIdx = 0 To 1
                            For rmNoIdx = 0 To 3
                                ' The second bound shrinks with the MFs already placed: with 3
                                ' MFs, 4 - 3 = 1, so only one vacant slot is highlighted in total.
                                If m_SetData.Configuration.VaRmKind(lineIdx, rmNoIdx) = 0 AndAlso
                                   m_SelRmNum < 4 - m_SetData.Configuration.VaMfNumber Then
                                    ' The first vacant slot that cannot take a 300MF stops the
                                    ' scan of that line, and the search moves on to the next line.
                                    If isConnectRm300MF(lineIdx, rmNoIdx) = False Then
                                        Exit For
                                    End If

                                    m_Rm(lineIdx, rmNoIdx).BringToFront()
                                    m_Rm(lineIdx, rmNoIdx).Visible = True

                                    ' Highlights the slot with the selection rectangle and its
                                    ' cable segment, and records its list index so DragOver,
                                    ' DragLeave and DragDrop accept only these slots.
                                    DrawRmRect(m_Rm(lineIdx, rmNoIdx), DrawKind.Select_)
                                    DrawRmLineSelRm(DrawKind.Select_, lineIdx, rmNoIdx, 1)

                                    selRmIdx = CvtRmArrIdxToRmIdx(lineIdx, rmNoIdx)
                                    m_SelRm(m_SelRmNum) = selRmIdx

                                    m_SelRmNum += 1

                                    If m_SelRmNum >= 2 Then
                                        Exit Select
                                    End If
                                    ' Only the first eligible slot of a line is taken; the scan
                                    ' then moves to the next line.
                                    Exit For
                                End If
                            Next
                        Next

                    Case enumRmType.RM200M ' 200M, 300RAIU, 300LR, MGW
                        'IPMがVacantになっているラックを選択状態にする処理
                        m_SelRmNum = 0
                        For lineIdx = 0 To 1
                            ' Four RM units already placed means nothing is highlighted, and this
                            ' is tested again before each line.
                            If m_SetData.Configuration.VaRmNumber >= 4 Then
                                Exit For
                            End If

                            For rmNoIdx = 0 To 3
                                If m_SetData.Configuration.VaRmKind(lineIdx, rmNoIdx) = 0 AndAlso
                                   m_SelRmNum < 2 Then
                                    '次の段が300MFユニットでない場合
                                    otherKind = m_SetData.Configuration.VaRmKind(lineIdx, rmNoIdx + 1)
                                    If ((otherKind >= 1 AndAlso otherKind < 5)) = False Then
                                        m_Rm(lineIdx, rmNoIdx).BringToFront()
                                        m_Rm(lineIdx, rmNoIdx).Visible = True

                                        DrawRmRect(m_Rm(lineIdx, rmNoIdx), DrawKind.Select_)
                                        DrawRmLineSelRm(DrawKind.Select_, lineIdx, rmNoIdx, 1)

                                        selRmIdx = CvtRmArrIdxToRmIdx(lineIdx, rmNoIdx)
                                        m_SelRm(m_SelRmNum) = selRmIdx

                                        m_SelRmNum += 1

                                        If m_SelRmNum >= 2 Then
                                            Exit Select
                                        End If
                                        Exit For
                                    End If
                                End If
                            Next
                        Next

                    Case Else
                End Select

                ' Draws the connections among the slots just recorded, using the m_SelRmNum
                ' entries of m_SelRm; this runs even when none were found.
                DrawRmLineCnctSelRm(DrawKind.Select_, m_SelRm, m_SelRmNum, 1)

            Case enumRmBoxOnOff.OFF_UP
                If m_RmAddEnabled = False Then
                    Return
                End If

                ' Ending the add removes the selection rectangles and cable highlights and then
                ' refreshes which rack boxes are visible, so slots that stayed empty are hidden
                ' again.
                DeleteRmRectLine()
                DrawRmLine(0, 1)                  'ラック間の背景を緑色に設定する
                DeleteRmLineCnct(1)
                SetVisibleRm()                'ラックボックスの有効無効をセットする 
        End Select

        ' Runs after every ON_DOWN that was not refused and after every OFF_UP that was, so the
        ' rack box buttons match the new counts.
        SetRmBoxEnabled()                     'ラックコントロールボックスのON,OFFボタンを有効無効にセットする
    End Sub

    Private Sub PanelRm11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelRm14.Click, PanelRm13.Click, _
                               PanelRm12.Click, PanelRm11.Click, PanelRm24.Click, PanelRm23.Click, PanelRm22.Click, PanelRm21.Click

        Dim rm As Panel           'ラックパネル

        Dim rmLine As Integer           'ラックライン番号
        Dim rmCntlNo As Integer         'ラックコントロールＮｏ
        Dim rmNoIdx As Integer          'ラック位置

        Dim strObj As String
        Dim backImg As Image

        rm = CType(sender, Panel)                            'senderの型をPanelにキャストする
        ' The number in the panel's name is the control number, which CvtRmCntlNoToRmInfo turns
        ' into line, slot and list index.
        rmCntlNo = GetStringNumber(rm.Name)

        Dim rmIdx As Integer = 0          'ラックリスト番号

        rmLine = 0

        rmNoIdx = 0

        backImg = Nothing

        strObj = ""

        Dim eRmKind As Integer = 0          'ラック種別

        Dim cntlRmId As Integer = 0
        Dim selRmId As Integer = 0

        CvtRmCntlNoToRmInfo(rmCntlNo, rmLine, rmNoIdx, rmIdx)

        ' Kinds 1–4 open the MF settings page and kinds 6–9 open the RM settings page, each with
        ' ID minus one as a zero-based index, so an MF with ID 3 opens entry 2. A vacant slot,
        ' kind 5 and any other kind open nothing.
        Select Case m_SetData.Configuration.VaRmKind(rmLine, rmNoIdx)
            Case 1, 2, 3, 4         '１、２、３、４段目の300MFユニット番号の場合
                selRmId = 0
                cntlRmId = m_SetData.Configuration.VaRmId(rmLine, rmNoIdx) - 1
                JumpToSelectDisplay(enumSETDATA.OPERATION_MF_SW, 0, selRmId, cntlRmId, 0)
            Case 6, 7, 8, 9 'RM200M/RM300mLR/300RAIU/MGW'
                selRmId = 1
                cntlRmId = m_SetData.Configuration.VaRmId(rmLine, rmNoIdx) - 1
                JumpToSelectDisplay(enumSETDATA.OPERATION_RM_SW, 0, selRmId, cntlRmId, 0)
            Case Else        '上記以外の場合
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the VaAIRm name list in a fixed kind order: MF, 300MC main, Exp2, Exp1, 200M, RAIU,
    ''' MGW and LR3.
    ''' </summary>
    Private Sub SetRmName()
        Dim rmLine As Integer = 0
        Dim rmIdx As Integer = 0
        Dim count As Integer = 0
        count = 0

        ' Each kind that GetVaRmKindPos finds adds the text of its name label at the next index,
        ' and missing kinds are skipped, so with only an MF and a 200M placed they land at index 0
        ' and 1.
        If GetVaRmKindPos(RmKind.Mf, rmLine, rmIdx) = True Then
            ' Entries at or above the final count are not written here and keep their earlier
            ' values.
            m_SetData.Naming.VaAIRm(count).Name = m_RmName(rmLine, rmIdx).Text
            count += 1
        End If

        If GetVaRmKindPos(RmKind.Rm300MC_Main, rmLine, rmIdx) = True Then
            m_SetData.Naming.VaAIRm(count).Name = m_RmName(rmLine, rmIdx).Text
            count += 1
        End If

        If GetVaRmKindPos(RmKind.Rm300MC_Exp2, rmLine, rmIdx) = True Then
            m_SetData.Naming.VaAIRm(count).Name = m_RmName(rmLine, rmIdx).Text
            count += 1
        End If

        If GetVaRmKindPos(RmKind.Rm300MC_Exp1, rmLine, rmIdx) = True Then
            m_SetData.Naming.VaAIRm(count).Name = m_RmName(rmLine, rmIdx).Text
            count += 1
        End If


        If GetVaRmKindPos(RmKind.Rm200M, rmLine, rmIdx) = True Then
            m_SetData.Naming.VaAIRm(count).Name = m_RmName(rmLine, rmIdx).Text
            count += 1
        End If

        If GetVaRmKindPos(RmKind.Rm300mRAIU, rmLine, rmIdx) = True Then
            m_SetData.Naming.VaAIRm(count).Name = m_RmName(rmLine, rmIdx).Text
            count += 1
        End If

        If GetVaRmKindPos(RmKind.RM300MGW, rmLine, rmIdx) = True Then
            m_SetData.Naming.VaAIRm(count).Name = m_RmName(rmLine, rmIdx).Text
            count += 1
        End If

        If GetVaRmKindPos(RmKind.RM300mLR3, rmLine, rmIdx) = True Then
            m_SetData.Naming.VaAIRm(count).Name = m_RmName(rmLine, rmIdx).Text
            count += 1
        End If

    End Sub

    Private Sub PanelRm1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
        PanelRm14.DragDrop, PanelRm13.DragDrop, PanelRm12.DragDrop, PanelRm11.DragDrop, _
        PanelRm24.DragDrop, PanelRm23.DragDrop, PanelRm22.DragDrop, PanelRm21.DragDrop

        Dim rmLine As Integer           'ラックライン番号
        Dim rmCntlNo As Integer         'ラックコントロールＮｏ
        Dim rmNoIdx As Integer          'ラック位置

        Dim strObj As String            'ドラッグイベントから渡されたオブジェクトを格納する
        Dim backImg As Image            '長方形のイメージを設定 

        Dim rm As Panel                 'ラックパネル

        rm = CType(sender, Panel)       'senderの型をPanelにキャストする

        ' コントロール名からコントロール番号を取得
        rmCntlNo = GetStringNumber(rm.Name)

        Dim rmIdx As Integer = 0          'ラックリスト番号

        rmLine = 0

        rmNoIdx = 0

        backImg = Nothing

        strObj = ""

        Dim eRmKind As Integer = 0          'ラック種別
        Dim otherKind As Integer = 0
        CvtRmCntlNoToRmInfo(rmCntlNo, rmLine, rmNoIdx, rmIdx)

        ' A drop is accepted only on one of the slots that ON_DOWN highlighted.
        If isRmSelect(rmIdx) = False Then
            Return
        End If

        If e.Data.GetDataPresent(GetType(Bitmap)) Then
            backImg = CType(e.Data.GetData(GetType(Bitmap)), Image)     'Dataプロパティをimageにキャストする

            If (e.Effect And DragDropEffects.Move) = DragDropEffects.Move Then

            End If

            ' The image is set only on an empty panel; the context menu and hand cursor attached
            ' with it make the slot deletable and clickable.
            If (rm.BackgroundImage Is Nothing) Then
                rm.BackgroundImage = backImg                            'Panelの画像を設定する
                rm.ContextMenuStrip = ContextMenuStrip1                 'Panelのコンテキストメニューを設定する

                rm.Cursor = Cursors.Hand
            End If
        End If

        ' 空とUsed どちら押されたかデーター判定
        If e.Data.GetDataPresent(System.Windows.Forms.DataFormats.StringFormat) Then
            ' The string payload carries the rack type as a number; Integer.Parse raises an
            ' exception for text that is not numeric.
            strObj = CStr(e.Data.GetData(System.Windows.Forms.DataFormats.StringFormat))     'Dataプロパティをstrにキャストする

            eRmKind = Integer.Parse(strObj)

            ' An RM200M is refused when the next slot in the same line holds an MF unit of kind
            ' 1–4, the same rule ON_DOWN uses.
            If eRmKind = enumRmType.RM200M Then
                otherKind = m_SetData.Configuration.VaRmKind(rmLine, rmNoIdx + 1)
                If otherKind >= 1 AndAlso otherKind < 5 Then
                    Return
                End If
            End If


            'ラックの種別を設定する
            SetRmKind(rmIdx, eRmKind)

            'ラックＩＤを設定する
            SetRmId(rmIdx, eRmKind)

            'ラック名を設定する
            SetRmName()
        End If

        'エラー一覧ボタンの背景色を変更する
        UpdateErrorListButton()

        ' The RM box ends the add (OnOff 0) when DoDragDrop returns. On Mono the drop can arrive
        ' after that end, which has then hidden this slot as still empty, so the end is raised
        ' again for the placed unit. On Windows the drop comes first and the slot is still shown.
        If rm.Visible = False Then
            ' Sends the end of the add once more with the dropped type so the selection is cleared
            ' and the box states are refreshed for the placed unit.
            m_EventHandler.InvokeEventRmBox(eRmKind, enumRmBoxOnOff.OFF_UP)
        End If
    End Sub

    Private Sub PanelRm1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                   PanelRm14.DragLeave, PanelRm13.DragLeave, PanelRm12.DragLeave, PanelRm11.DragLeave, PanelRm24.DragLeave, PanelRm23.DragLeave, PanelRm22.DragLeave, PanelRm21.DragLeave
        Dim rm As Panel           'ラックパネル

        rm = CType(sender, Panel)             'senderの型をPanelにキャストする

        Dim rmCntlNo As Integer           'ラックコントロールＮｏ
        Dim rmLine As Integer             'ラックライン番号

        ' コントロール名からコントロール番号を取得
        rmCntlNo = GetStringNumber(rm.Name)

        Dim rmNoIdx As Integer = 0          'ラック位置
        Dim rmIdx As Integer = 0          'ラックリスト番号

        rmLine = 0

        CvtRmCntlNoToRmInfo(rmCntlNo, rmLine, rmNoIdx, rmIdx)

        ' Leaving a slot that was not highlighted changes nothing.
        If isRmSelect(rmIdx) = False Then
            Return
        End If

        ' An occupied slot keeps its image and gets no rectangle.
        If m_Rm(rmLine, rmNoIdx).BackgroundImage IsNot Nothing Then
            Return
        End If

        '再描画する
        m_Rm(rmLine, rmNoIdx).Refresh()

        '四角を書く
        DrawRmRect(m_Rm(rmLine, rmNoIdx), DrawKind.Select_)
    End Sub

    Private Sub PanelRm1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
                     PanelRm14.DragOver, PanelRm13.DragOver, PanelRm12.DragOver, PanelRm11.DragOver, PanelRm24.DragOver, PanelRm23.DragOver, PanelRm22.DragOver, PanelRm21.DragOver
        Dim rm As Panel                 'ラックパネル

        Dim rmCntlNo As Integer           'ラックコントロールＮｏ
        Dim rmLine As Integer             'ラックライン番号

        Dim backImg As Image            '長方形のイメージを設定 

        rm = CType(sender, Panel)             'senderの型をPanelにキャストする

        ' コントロール名からコントロール番号を取得
        rmCntlNo = GetStringNumber(rm.Name)

        Dim rmNoIdx As Integer = 0          'ラック位置
        Dim rmIdx As Integer = 0          'ラックリスト番号

        rmLine = 0

        CvtRmCntlNoToRmInfo(rmCntlNo, rmLine, rmNoIdx, rmIdx)

        ' Only highlighted slots give drag feedback; for other slots e.Effect is not changed here.
        If isRmSelect(rmIdx) = False Then
            Return
        End If
        backImg = Nothing

        ' パネルの背景色を変更する
        If e.Data.GetDataPresent(GetType(Bitmap)) Then
            backImg = CType(e.Data.GetData(GetType(Bitmap)), Image)     'Dataプロパティをimageにキャストする

            ' KeyState bit 8 is the Ctrl key and bit 32 the Alt key, so Ctrl gives Copy and Alt
            ' gives Link when the source allows them; neither branch looks at the slot.
            If (e.KeyState And 8) = 8 And _
            (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy
            ElseIf (e.KeyState And 32) = 32 And _
                    (e.AllowedEffect And DragDropEffects.Link) = DragDropEffects.Link Then
                e.Effect = DragDropEffects.Link
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                ' With no modifier, a Move is offered, except on a slot that already has an image,
                ' which refuses the drop with None.
                e.Effect = DragDropEffects.Move

                If Not m_Rm(rmLine, rmNoIdx).BackgroundImage Is Nothing Then
                    e.Effect = DragDropEffects.None
                    Return
                End If

                '四角を消す
                DrawRmRect(m_Rm(rmLine, rmNoIdx), DrawKind.DragOver)

            Else : e.Effect = DragDropEffects.None
            End If
        Else
            ' A drag that carries no bitmap is never accepted.
            e.Effect = DragDropEffects.None
        End If
    End Sub

    '下のラックを判定するラインで現在いる場所より下にラックがあるかどうか判定する
    '戻り値
    '   True  : ラックがある
    '   False : ラックがない
    Private Function isRmLeft(ByVal rmLineIdx As Integer, ByVal rmNoIdx As Integer) As Boolean
        Dim bRet As Boolean = False

        ' Scans from slot 3 down to the given slot, inclusive, and returns True on the first
        ' non-vacant one; rmNoIdx 1 checks slots 3, 2 and 1. For slot 3 or above, the result is
        ' always False.
        If rmNoIdx < 3 Then
            For cnt = 3 To rmNoIdx Step -1
                If m_SetData.Configuration.VaRmKind(rmLineIdx, cnt) <> 0 Then
                    bRet = True
                    Exit For
                End If
            Next
        End If

        Return bRet
    End Function

    'ラックＩＤの設定
    Private Sub SetRmId(ByVal rmIdx As Integer, ByVal rmType As Integer)
        Dim rmidHash As New Hashtable

        Dim rmId As String = ""
        Dim id As Boolean
        Dim rm As Integer
        Dim cnt As Integer
        Dim rmLineIdx As Integer                          'ラック全体表示ラインのインデックス番号

        Dim rmNoIdx As Integer

        Dim rm320Cntl As Integer

        Dim rm300MFIdx As Integer

        Dim nowId As Integer

        Dim setId As Integer
        Dim idName As String = ""
        Dim strTmp As String = ""

        id = False
        cnt = 0
        rm = 0
        rmLineIdx = 0
        rmNoIdx = 0
        rm320Cntl = 0
        nowId = 0
        setId = 0
        idName = ""


        CvtRmIdxToRmArrIdx(rmIdx, rmLineIdx, rmNoIdx)
        For rm = 0 To 1
            For cnt = 0 To 3
                ' Type 0 collects the IDs of MF kinds 1–4 and type 1 collects the IDs of the 200M,
                ' RAIU, MGW and LR3 kinds. Hashtable.Add raises an exception if two slots of one
                ' group hold the same ID.
                Select Case rmType
                    Case 0         ' case="300MF"
                        'ラックＩＤの初期設定
                        Select Case m_SetData.Configuration.VaRmKind(rm, cnt)
                            Case 1, 2, 3, 4      '１、２、３、４段目の場合
                                rmId = (m_SetData.Configuration.VaRmId(rm, cnt)).ToString()
                                strTmp = (rm * 10 + cnt).ToString()
                                rmidHash.Add(rmId, strTmp)
                            Case Else
                        End Select
                    Case 1              ' case = "RM200M"
                        ' ラックＩＤの初期設定
                        Select Case m_SetData.Configuration.VaRmKind(rm, cnt)
                            Case RmKind.Rm200M, RmKind.RM300mRAIU, RmKind.RM300MGW, RmKind.RM300mLR3
                                rmId = (m_SetData.Configuration.VaRmId(rm, cnt)).ToString()
                                strTmp = (rm * 10 + cnt).ToString()
                                rmidHash.Add(rmId, strTmp)
                            Case Else
                        End Select
                    Case Else           ' 上記以外
                End Select
            Next
        Next

        Select Case rmType
            Case 0      'ラックが300MF
                If rmLineIdx = 0 Then                           '上のラックラインの場合( 要求仕様書に記載された規則に従ってＩＤを振る)
                    If rmNoIdx = 0 Then
                        setId = 1
                    Else
                        setId = 3
                    End If
                Else

                    If rmNoIdx = 0 Then
                        setId = 2
                    Else
                        setId = 4
                    End If
                End If
                idName = setId.ToString()
                ' When that preferred ID is free, it is stored, and the ID and name labels are set
                ' from it.
                If rmidHash.Contains(idName) = False Then
                    m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx) = setId
                    nowId = m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx)
                    rm300MFIdx = nowId - 1
                    'ラックIDラベルの設定
                    m_RmId(rmLineIdx, rmNoIdx).Text = String.Format(RM_ID, nowId)

                    'ラックパネルの名称にＩＤを付与する
                    m_RmName(rmLineIdx, rmNoIdx).Text = ClsLanguage.LabelRM300MF & m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx)

                    ' The ID minus one selects the VaMf entry, and its Rm320Number fills the Ext
                    ' label, which is blank when the number is 0 or less.
                    rm320Cntl = m_SetData.Configuration.VaMf(rm300MFIdx).Rm320Number
                    'ラックExtの設定
                    If rm320Cntl > 0 Then
                        m_RmExt(rmLineIdx, rmNoIdx).Text = String.Format(RM_EXT, rm320Cntl)
                    Else
                        m_RmExt(rmLineIdx, rmNoIdx).Text = ""
                    End If
                Else
                    ' When the preferred ID is taken, the lowest free ID from 1 to 4 is used; with
                    ' 1 and 2 in use, 3 is chosen. If all four are taken, nothing is assigned.
                    For cnt = 0 To 3
                        rmId = (cnt + 1).ToString()
                        id = False
                        If rmidHash.Contains(rmId) = True Then
                            id = True
                        End If
                        If id = False Then
                            m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx) = cnt + 1
                            nowId = m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx)
                            rm300MFIdx = nowId - 1
                            'ラックIDラベルの設定
                            m_RmId(rmLineIdx, rmNoIdx).Text = String.Format(RM_ID, nowId)
                            'ラックパネルの名称にＩＤを付与する
                            m_RmName(rmLineIdx, rmNoIdx).Text = ClsLanguage.LabelRM300MF & m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx)
                            rm320Cntl = m_SetData.Configuration.VaMf(rm300MFIdx).Rm320Number
                            'ラックExtの設定
                            If rm320Cntl > 0 Then
                                m_RmExt(rmLineIdx, rmNoIdx).Text = String.Format(RM_EXT, rm320Cntl)
                            Else
                                m_RmExt(rmLineIdx, rmNoIdx).Text = ""
                            End If
                            Exit For
                        End If
                    Next
                End If
            Case 1   'ラックが200Mの場合
                ' Rack units have no positional preference and always take the lowest free ID from
                ' 1 to 4.
                For cnt = 0 To 3
                    rmId = (cnt + 1).ToString()
                    id = False
                    If rmidHash.Contains(rmId) = True Then
                        id = True
                    End If
                    If id = False Then
                        m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx) = cnt + 1
                        nowId = m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx)
                        rm300MFIdx = nowId - 1
                        'ラックIDラベルの設定
                        m_RmId(rmLineIdx, rmNoIdx).Text = String.Format(RM_ID, nowId)
                        'ラックパネルの名称にＩＤを付与する
                        m_RmName(rmLineIdx, rmNoIdx).Text = ClsLanguage.LabelRM200M & m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx)
                        ' Despite the variable names, this reads Rm210Number from the VaRm entry
                        ' at ID minus one to fill the Ext label.
                        rm320Cntl = m_SetData.Configuration.VaRm(rm300MFIdx).Rm210Number
                        'ラックExtの設定
                        If rm320Cntl > 0 Then
                            m_RmExt(rmLineIdx, rmNoIdx).Text = String.Format(RM_EXT, rm320Cntl)
                        Else
                            m_RmExt(rmLineIdx, rmNoIdx).Text = ""
                        End If
                        Exit For
                    End If
                Next

            Case Else
        End Select
    End Sub

    Private Sub DeleteRmId(ByVal rmIdx As Integer)
        Dim rmLineIdx As Integer = 0
        Dim rmNoIdx As Integer = 0

        CvtRmIdxToRmArrIdx(rmIdx, rmLineIdx, rmNoIdx)

        ' Clears the stored ID and both labels, but leaves the kind grid and the name label to the
        ' caller.
        m_SetData.Configuration.VaRmId(rmLineIdx, rmNoIdx) = 0
        m_RmId(rmLineIdx, rmNoIdx).Text = ""
        m_RmExt(rmLineIdx, rmNoIdx).Text = ""
    End Sub


    Private Sub DisplayAtt(ByVal idx As Integer)
        Dim idxFrom As Integer
        Dim idxTo As Integer
        idxFrom = 0
        idxTo = 5

        ' 全ての場合
        If idx <> -1 Then
            idxFrom = idx
            idxTo = idx
        End If

        For tmpIdx = idxFrom To idxTo
            ' NoUsed hides panels and drops their menu. Used shows every panel as attached.
            ' Setting shows each panel from its own flag and gives it the cmsATT menu.
            Select Case m_SetData.Configuration.CmnExternalAtt
                Case ExternalAtt.NoUsed
                    m_PanelAtt(tmpIdx).Visible = False
                    m_PanelAtt(tmpIdx).ContextMenuStrip = Nothing
                Case ExternalAtt.Used, ExternalAtt.Setting
                    If m_SetData.Configuration.CmnExternalAtt = ExternalAtt.Used Then
                        m_PanelAtt(tmpIdx).BackgroundImage = My.Resources.ATT
                        m_PanelAtt(tmpIdx).Visible = True
                        m_PanelAtt(tmpIdx).ContextMenuStrip = Nothing
                    ElseIf m_SetData.Configuration.CmnExternalAtt = ExternalAtt.Setting Then
                        If m_SetData.Att(tmpIdx) = True Then
                            m_PanelAtt(tmpIdx).BackgroundImage = My.Resources.ATT
                        Else
                            m_PanelAtt(tmpIdx).BackgroundImage = My.Resources.ATT_None
                        End If
                        m_PanelAtt(tmpIdx).Visible = True
                        m_PanelAtt(tmpIdx).ContextMenuStrip = cmsATT
                    End If
                Case Else
            End Select
        Next tmpIdx
    End Sub
#End Region

    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        Dim sourceName As String = ""                         'ソースコントロール名
        Dim id As Boolean = False

        Dim cms As ContextMenuStrip = CType(sender, ContextMenuStrip)
        ' The clicked menu belongs to the rack panel it was opened on, and that panel's name gives
        ' the control number.
        sourceName = cms.SourceControl.Name

        Dim rm As Panel          'ラックパネル
        Dim cntlPanel As Integer = 0
        rm = CType(cms.SourceControl, Panel)
        cntlPanel = GetStringNumber(rm.Name)

        Dim rmLineIdx As Integer = 0       'ラックライン
        Dim rmIdx As Integer = 0       'ラック位置
        Dim rmLine As Integer = 0

        Dim eRmKind As Integer = 0        'ラック種類
        Dim rmId As Integer = 0        'ラックＩＤ

        ' Here the variable named rmLine receives the slot position and rmLineIdx receives the
        ' line.
        CvtRmCntlNoToRmInfo(cntlPanel, rmLineIdx, rmLine, rmIdx)

        ' ラックの種類を取得
        Select Case m_SetData.Configuration.VaRmKind(rmLineIdx, rmLine)
            Case 6, 7, 8, 9           '200M or 200Mext, 300RAIU, 300LR3  or MGW
                eRmKind = 1
            Case 1, 2, 3, 4  'MF
                eRmKind = 0
            Case Else
                eRmKind = -1
        End Select

        ' 背景色がある場合
        If Not rm.BackgroundImage Is Nothing Then
            rmId = m_SetData.Configuration.VaRmId(rmLineIdx, rmLine)                   'ラックＩＤを保存しておく
            'ラックの種類を削除する
            DeleteRmKind(rmIdx, eRmKind)

            ' 背景色を消す
            rm.BackgroundImage = Nothing

            ' ラック名称のクリア
            m_RmName(rmLineIdx, rmLine).Text = ""

            ' ラックＩＤのクリア
            DeleteRmId(rmIdx)

            ' The names are rebuilt after the kind and ID are cleared, so the removed unit drops
            ' out and later names shift down.
            SetRmName()

            'VA部分の背景色を再描画する
            DrawRmLine(0, 1)

            DrawRmLineCnct(0, 1)

            ' コンテキストメニューの設定を解除する
            rm.ContextMenuStrip = Nothing

            rm.Cursor = Cursors.Default

            'エラー一覧ボタンの背景色を変更する
            UpdateErrorListButton()
        End If

        ' Runs whether or not anything was deleted, so the rack box buttons follow the new counts.
        SetRmBoxEnabled()     'ラックコントロールボックスのON,OFFボタンを有効無効にセットする 
    End Sub

    Private Sub PanelVM3000VA_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelVM3000VA.MouseClick
        ' A right click is ignored; any other button opens the naming page with no unit chosen.
        If e.Button = Windows.Forms.MouseButtons.Right Then    '右クリックの場合
            Return
        End If

        Call JumpToSelectDisplay(enumSETDATA.NAMING, 0, -1, -1, -1)
    End Sub

    'ラックの種類を削除する
    Private Sub DeleteRm(ByVal lineIdx As Integer, ByVal rmNoIdx As Integer)
        Dim rmIdx As Integer = 0          'ラックリスト番号

        Dim rmCntlNo As Integer           'ラックコントロールＮｏ
        Dim eRmKind As Integer           'ラック種別
        ' The control number is read from the panel at the given position and converted again into
        ' line, slot and list index.
        rmCntlNo = GetStringNumber(m_Rm(lineIdx, rmNoIdx).Name)
        CvtRmCntlNoToRmInfo(rmCntlNo, lineIdx, rmNoIdx, rmIdx)

        ' Kind 5 maps to -1 like unknown kinds, so deleting it changes neither the MF count nor
        ' the RM count.
        Select Case m_SetData.Configuration.VaRmKind(lineIdx, rmNoIdx)
            Case 6, 7, 8, 9      'rm300lr, or mgw
                eRmKind = 1
            Case 1, 2, 3, 4  'mf
                eRmKind = 0
            Case 5
                eRmKind = -1
            Case Else
                eRmKind = -1
        End Select

        '背景画像がある場合
        If (Not m_Rm(lineIdx, rmNoIdx).BackgroundImage Is Nothing) Then
            'ラックの種類を削除する
            DeleteRmKind(rmIdx, eRmKind)

            '背景画像を削除する
            m_Rm(lineIdx, rmNoIdx).BackgroundImage = Nothing

            'ラック名称のクリア
            m_RmName(lineIdx, rmNoIdx).Text = ""

            'ラックＩＤのクリア
            DeleteRmId(rmIdx)

            'ラック間の背景を緑色に設定する
            DrawRmLine(0, 1)

            DrawRmLineCnct(0, 1)

        End If
    End Sub

    'ATT、スピーカー、ELパネルをビットマップに描画する
    Public Sub DrawAudioOutputUnit(ByRef bmp As Bitmap)
        ' Each visible panel draws itself into the caller's bitmap at its own Bounds, so the
        ' bitmap has to use the parent's coordinates. The attenuators are drawn first, then the
        ' speakers, then the EL panels, and later drawings cover earlier ones where they overlap.
        For attIdx As Integer = 0 To 5
            If m_PanelAtt(attIdx).Visible Then
                m_PanelAtt(attIdx).DrawToBitmap(bmp, m_PanelAtt(attIdx).Bounds)
            End If
        Next

        For speakerIdx As Integer = 0 To 5
            If m_PanelSpeaker(speakerIdx).Visible Then
                m_PanelSpeaker(speakerIdx).DrawToBitmap(bmp, m_PanelSpeaker(speakerIdx).Bounds)
            End If
        Next

        If PanelEL1.Visible Then
            PanelEL1.DrawToBitmap(bmp, PanelEL1.Bounds)
        End If

        If PanelEL2.Visible Then
            PanelEL2.DrawToBitmap(bmp, PanelEL2.Bounds)
        End If

        If PanelEL3.Visible Then
            PanelEL3.DrawToBitmap(bmp, PanelEL3.Bounds)
        End If

        If PanelEL4.Visible Then
            PanelEL4.DrawToBitmap(bmp, PanelEL4.Bounds)
        End If

        If PanelEL5.Visible Then
            PanelEL5.DrawToBitmap(bmp, PanelEL5.Bounds)
        End If

        If PanelEL6.Visible Then
            PanelEL6.DrawToBitmap(bmp, PanelEL6.Bounds)
        End If
    End Sub

    Private Sub PanelAtt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles PanelAtt5.MouseClick, PanelAtt4.MouseClick, PanelAtt3.MouseClick, _
            PanelAtt2.MouseClick, PanelAtt1.MouseClick, PanelAtt6.MouseClick

        ' Only a left click counts, and only in Setting mode, where each panel has its own flag.
        If e.Button <> Windows.Forms.MouseButtons.Left Then    '左クリック以外の場合
            Return
        End If

        If m_SetData.Configuration.CmnExternalAtt <> ExternalAtt.Setting Then
            Return
        End If

        Dim panelAttTag As Panel = CType(sender, Panel)
        ' The panel's Tag holds its attenuator index as text; it is parsed to address
        ' m_SetData.Att and to refresh only that panel.
        Dim attNumber As Integer = Integer.Parse(panelAttTag.Tag)

        ' ON/OFFをトグル処理する
        If m_SetData.Att(attNumber) = True Then
            m_SetData.Att(attNumber) = False
        Else
            m_SetData.Att(attNumber) = True
        End If

        ' 表示処理
        DisplayAtt(attNumber)
    End Sub


    Private Sub PanelAtt_DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles PanelAtt1.MouseDoubleClick, PanelAtt2.MouseDoubleClick, PanelAtt3.MouseDoubleClick, PanelAtt4.MouseDoubleClick, PanelAtt5.MouseDoubleClick, PanelAtt6.MouseDoubleClick

        ' Repeats the button and mode checks so that PanelAtt_MouseClick runs under the same
        ' conditions.
        If e.Button <> Windows.Forms.MouseButtons.Left Then    '左クリック以外の場合
            Return
        End If

        If m_SetData.Configuration.CmnExternalAtt <> ExternalAtt.Setting Then
            Return
        End If

        Dim panelAttTag As Panel = CType(sender, Panel)
        Dim attNumber As Integer = Integer.Parse(panelAttTag.Tag)

        ' WinForms raises MouseDoubleClick instead of MouseClick for the second click of a fast
        ' pair, so this call toggles the flag for that click as well.
        Call PanelAtt_MouseClick(sender, e)
    End Sub

    Private Sub tsmiAllUsed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAllUsed.Click
        ' 設定されているアッテネータを有効に設定
        m_SetData.Att.SetAllVA(True)

        ' 表示処理
        DisplayAtt(-1)
    End Sub

    Private Sub tsmiATTUnused_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiATTUnused.Click
        ' 設定されているアッテネータを無効に設定
        m_SetData.Att.SetAllVA(False)

        ' 表示処理
        DisplayAtt(-1)
    End Sub
End Class
