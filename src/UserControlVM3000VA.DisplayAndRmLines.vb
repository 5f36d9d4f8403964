' Fills and redraws a VA unit's panel from m_SetData: labels, fonts, RM slot pictures, EOL marker
' visibility, and the lines that link a grid of 2 lines × 4 RM slots to the extension-unit
' connector. DispSystem and DispRm drive the drawing. The line routines give controls fresh
' bitmaps as backgrounds and draw into them, picking display, background or selecting colour by
' VaRmKind (0 means an empty slot) and a disp mode. RM positions move between three encodings:
' (line, no) array indices, rmIdx = line*10 + no, and a control number with both digits one-based.
' SetRmKind writes new kinds back into the configuration.
Partial Class UserControlVM3000VA
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets the visibility of the six EOL line pictures, the two verticals and the six EL panels
    ''' for one EOL mode. NOT_USED hides all fourteen. EachOutput shows every line and panel but
    ''' neither vertical. EachDevice and System show the lines, the first vertical and PanelEL1
    ''' only. System also shows the second vertical when bNext is True. bNext is read only in the
    ''' System case, and a value matching no case changes nothing.
    ''' </summary>
    Private Sub SetVisibleEOL(ByVal Val As ModuleCommon.enumEOL, ByVal bNext As Boolean)
        ' Layout is suspended so the fourteen visibility changes cause one layout pass at
        ' ResumeLayout(True) instead of one per change.
        Me.SuspendLayout()
        Select Case Val
            Case ModuleCommon.enumEOL.NOT_USED
                PictureBoxELLine1.Visible = False
                PictureBoxELLine2.Visible = False
                PictureBoxELLine3.Visible = False
                PictureBoxELLine4.Visible = False
                PictureBoxELLine5.Visible = False
                PictureBoxELLine6.Visible = False
                PictureBoxELLineVertical.Visible = False
                PictureBoxELLineVertical2.Visible = False
                PanelEL1.Visible = False
                PanelEL2.Visible = False
                PanelEL3.Visible = False
                PanelEL4.Visible = False
                PanelEL5.Visible = False
                PanelEL6.Visible = False
            ' In this mode no vertical is shown, since every output has its own panel and line.
            Case ModuleCommon.enumEOL.EachOutput
                PictureBoxELLine1.Visible = True
                PictureBoxELLine2.Visible = True
                PictureBoxELLine3.Visible = True
                PictureBoxELLine4.Visible = True
                PictureBoxELLine5.Visible = True
                PictureBoxELLine6.Visible = True
                PictureBoxELLineVertical.Visible = False
                PictureBoxELLineVertical2.Visible = False
                PanelEL1.Visible = True
                PanelEL2.Visible = True
                PanelEL3.Visible = True
                PanelEL4.Visible = True
                PanelEL5.Visible = True
                PanelEL6.Visible = True
            Case ModuleCommon.enumEOL.EachDevice
                PictureBoxELLine1.Visible = True
                PictureBoxELLine2.Visible = True
                PictureBoxELLine3.Visible = True
                PictureBoxELLine4.Visible = True
                PictureBoxELLine5.Visible = True
                PictureBoxELLine6.Visible = True
                PictureBoxELLineVertical.Visible = True
                PictureBoxELLineVertical2.Visible = False
                PanelEL1.Visible = True
                PanelEL2.Visible = False
                PanelEL3.Visible = False
                PanelEL4.Visible = False
                PanelEL5.Visible = False
                PanelEL6.Visible = False
            ' Same as EachDevice except for the second vertical; DispSystem passes bNext as
            ' CmnVeNumber <> 0.
            Case ModuleCommon.enumEOL.System
                PictureBoxELLine1.Visible = True
                PictureBoxELLine2.Visible = True
                PictureBoxELLine3.Visible = True
                PictureBoxELLine4.Visible = True
                PictureBoxELLine5.Visible = True
                PictureBoxELLine6.Visible = True
                PictureBoxELLineVertical.Visible = True
                PictureBoxELLineVertical2.Visible = bNext
                PanelEL1.Visible = True
                PanelEL2.Visible = False
                PanelEL3.Visible = False
                PanelEL4.Visible = False
                PanelEL5.Visible = False
                PanelEL6.Visible = False
        End Select
        Me.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' Writes names, IDs, extension numbers and output names into the RM and output labels, then
    ''' sets fonts. It only reads m_SetData and does not change visibility. ID and extension labels
    ''' of slots whose kind is 0 are not touched, so they keep earlier text unless other code clears
    ''' them.
    ''' </summary>
    Private Sub SetName()
        Dim i_Count As Integer
        Dim wwLine As Integer
        Dim wwNo As Integer
        Dim iRmNum As Integer
        Dim iRmNo As Integer = 0

        iRmNum = 0
        i_Count = 0
        wwLine = 0
        wwNo = 0
        '''''' VA搬番号・呼称
        LabelVM3000VA.Text = m_SetData.Configuration.VaName

        '''''' アンプ表示
        Select Case (m_SetData.Configuration.SystemType)
            ' For ONE_NOT_STANDBY_AMP, LabelAmp keeps its current text; only the standby and sub
            ' types set it.
            Case enumSystemType.ONE_NOT_STANDBY_AMP    'マスター
            Case enumSystemType.ONE_STANDBY_AMP   'スタンバイアンプ
                LabelAmp.Text = ClsLanguage.LabelStandbyAmp
            Case enumSystemType.TWO_BGM_PAGE       'サブアンプ
                LabelAmp.Text = ClsLanguage.LabelSubAmp
        End Select

        ''''''ＶＲｍ接続位置毎のＲｍ-2名称・内線番号
        With m_SetData.Configuration

            ''''''「VR-Mトラフィック」上段
            i_Count = 0                                                                                             'Room1＝VaAIRmの先頭（index=0）
            ' Names are handed out by kind in the fixed order 1, 2, 3, 4, 6, 7, 8, 9. Each kind
            ' that GetVaRmKindPos reports in the grid (wwLine and wwNo are its ByRef outputs)
            ' takes the next VaAIRm entry. Example: with only kinds 2 and 7 configured, the slot
            ' holding kind 2 gets VaAIRm(0).Name and the slot holding kind 7 gets VaAIRm(1).Name,
            ' whatever their positions.
            If GetVaRmKindPos(1, wwLine, wwNo) = True Then      'RM-320MF TALK
                m_RmName(wwLine, wwNo).Text = m_SetData.Naming.VaAIRm(i_Count).Name
                i_Count = i_Count + 1
            End If
            If GetVaRmKindPos(2, wwLine, wwNo) = True Then      'RM-320MF PA
                m_RmName(wwLine, wwNo).Text = m_SetData.Naming.VaAIRm(i_Count).Name
                i_Count = i_Count + 1
            End If
            If GetVaRmKindPos(3, wwLine, wwNo) = True Then      'RM-320MF PAG
                m_RmName(wwLine, wwNo).Text = m_SetData.Naming.VaAIRm(i_Count).Name
                i_Count = i_Count + 1
            End If
            If GetVaRmKindPos(4, wwLine, wwNo) = True Then      'RM-320MF CALL
                m_RmName(wwLine, wwNo).Text = m_SetData.Naming.VaAIRm(i_Count).Name
                i_Count = i_Count + 1
            End If
            If GetVaRmKindPos(6, wwLine, wwNo) = True Then      'RM-210M TALK
                m_RmName(wwLine, wwNo).Text = m_SetData.Naming.VaAIRm(i_Count).Name
                i_Count = i_Count + 1
            End If
            If GetVaRmKindPos(7, wwLine, wwNo) = True Then      'RM-210M PA
                m_RmName(wwLine, wwNo).Text = m_SetData.Naming.VaAIRm(i_Count).Name
                i_Count = i_Count + 1
            End If
            If GetVaRmKindPos(8, wwLine, wwNo) = True Then      'RM-210M PAG
                m_RmName(wwLine, wwNo).Text = m_SetData.Naming.VaAIRm(i_Count).Name
                i_Count = i_Count + 1
            End If
            If GetVaRmKindPos(9, wwLine, wwNo) = True Then      'RM-210M CALL
                m_RmName(wwLine, wwNo).Text = m_SetData.Naming.VaAIRm(i_Count).Name
                i_Count = i_Count + 1
            End If

            ''''''「VR-Mトラフィック」下段
            For wwLine = 0 To 1
                ' IDs are written only for occupied slots (kind not 0), formatted through the
                ' RM_ID pattern.
                For wwNo = 0 To 3
                    If (.VaRmKind(wwLine, wwNo) <> 0) Then

                        ''''''Rm-2ＩＤ
                        m_RmId(wwLine, wwNo).Text = System.String.Format(RM_ID, m_SetData.Configuration.VaRmId(wwLine, wwNo))
                    End If
                Next
            Next

            ''''''Rm-2の内線番号を取得
            For wwLine = 0 To 1
                For wwNo = 0 To 3
                    ' VaRmId is one-based, so subtracting 1 gives the index into VaMf for kinds
                    ' 1–4 or into VaRm for kinds 6–9. An ID of 3 reads element 2.
                    If (.VaRmKind(wwLine, wwNo) <> 0) Then
                        ' RMのインデックスを求める
                        iRmNo = .VaRmId(wwLine, wwNo) - 1
                        'Rm-2種別
                        Select Case (.VaRmKind(wwLine, wwNo))
                            Case 1, 2, 3, 4      'RM-320MF
                                iRmNum = m_SetData.Configuration.VaMf(iRmNo).Rm320Number
                            Case 6, 7, 8, 9      'RM-210M
                                iRmNum = m_SetData.Configuration.VaRm(iRmNo).Rm210Number
                        End Select
                        ' A number of zero or less blanks the extension label instead of
                        ' formatting it through RM_EXT.
                        If (iRmNum > 0) Then
                            m_RmExt(wwLine, wwNo).Text = System.String.Format(RM_EXT, iRmNum)
                        Else
                            m_RmExt(wwLine, wwNo).Text = ""
                        End If
                    End If
                Next
            Next

            ''''''VAトラフィック名称
            For wwNo = LBound(m_LabelOutput) To UBound(m_LabelOutput)
                ' Output labels and VaAoName entries share one index, so VaAoName has to cover
                ' every index of m_LabelOutput.
                m_LabelOutput(wwNo).Text = m_SetData.Naming.VaAoName(wwNo).Name
            Next
        End With

        '''''' Font設定
        Me.Font = ClsLanguage.Font9
        LabelVM3000VA.Font = ClsLanguage.Font9Bold
        ''''''「VAトラフィック名称」
        For wwNo = LBound(m_LabelOutput) To UBound(m_LabelOutput)
            m_LabelOutput(wwNo).Font = ClsLanguage.Font9Bold
        Next
        For wwLine = 0 To 1
            For wwNo = 0 To 3
                m_RmName(wwLine, wwNo).Font = ClsLanguage.Font9Bold
                m_RmId(wwLine, wwNo).Font = ClsLanguage.Font9Bold
                m_RmExt(wwLine, wwNo).Font = ClsLanguage.Font9Bold
            Next
        Next
    End Sub

    ''' <summary>
    ''' Gives each of the eight slots its picture by kind and redraws every line. Kinds 1–4 and 6–9
    ''' each get one of two resource images, and kind 0 is handed to DeleteRm. Each occupied slot's
    ''' segment is drawn here in mode 1, but DrawRmLine below gives every slot a new bitmap in mode
    ''' 0, so the mode 0 drawing is what stays shown.
    ''' </summary>
    Private Sub DispRm()
        Dim nLine As Integer = 0
        Dim nNo As Integer = 0

        nLine = 0   'ＲＭ接続ライン番号

        '''''' Rm設定状態により背景画像削除、再設定
        For nLine = 0 To 1
            For nNo = 0 To 3
                If (m_SetData.Configuration.VaRmKind(nLine, nNo) <> 0) Then
                    Select Case m_SetData.Configuration.VaRmKind(nLine, nNo)
                        Case 1, 2, 3, 4   ' RM-320MF
                            m_Rm(nLine, nNo).BackgroundImage = My.Resources.RM_300MF
                        Case 6, 7, 8, 9     ' RM-210M
                            m_Rm(nLine, nNo).BackgroundImage = My.Resources.RM_200M
                        ' A non-zero kind outside both ranges keeps its previous background
                        ' picture but has its name, ID and extension labels cleared.
                        Case Else
                            m_RmName(nLine, nNo).Text = ""
                            m_RmId(nLine, nNo).Text = ""
                            m_RmExt(nLine, nNo).Text = ""
                    End Select
                    DrawRmLineSelRm(1, nLine, nNo, 1)
                Else
                    Call DeleteRm(nLine, nNo)
                End If
            Next
        Next
        ' Must follow the slot loop so the segments reflect the kinds as they now stand; it
        ' replaces every slot's line bitmap.
        DrawRmLine(0, 1)
        ' Mode 2 draws a connector line in display colour when its line holds any RM, and in
        ' background colour otherwise.
        DrawRmLineCnct(2, 1)
        ' Called last, after every slot's picture and line state is settled.
        ModuleCommon.SetRmBoxEnabled()
    End Sub

    ''' <summary>
    ''' Applies system-wide settings: extension-unit connector, amplifier visibility, attenuator
    ''' display and the EOL markers.
    ''' </summary>
    Private Sub DispSystem()
        ''''''拡張ユニット (EU) 接続
        If ((m_SetData.Configuration.CmnVeNumber) > 0) Then
            ' The connector picture shows only for a positive CmnVeNumber; zero or a negative
            ' count hides it.
            PictureBoxUnitCnct2.Visible = True         '拡張ユニット (EU) 接続
        Else
            PictureBoxUnitCnct2.Visible = False        '拡張ユニット (EU) 接続
        End If

        ''''''スピーカバスアンプ
        Select Case m_SetData.Configuration.SystemType
            ' A SystemType matching neither case leaves amplifier visibility unchanged.
            Case enumSystemType.ONE_NOT_STANDBY_AMP 'マスター
                SetVisibleAmp(False)
            Case enumSystemType.ONE_STANDBY_AMP, enumSystemType.TWO_BGM_PAGE 'スタンバイアンプ・サブアンプ
                SetVisibleAmp(True)
        End Select

        ''''''1st ATT・2nd ATT
        DisplayAtt(-1)

        ''''''ELマーカー
        SetVisibleEOL(m_SetData.Configuration.CmnEOL, (m_SetData.Configuration.CmnVeNumber) <> 0)
    End Sub

    ''' <summary>
    ''' 新しいContextMenuStripを作成し、Rm-2上に設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateContextMenuStrip()
        ' One shared ContextMenuStrip1 instance is attached to all eight RM panels, so one menu
        ' and one Delete item serve every slot.
        Dim rmLineIdx As Integer = 0
        Dim rmNoIdx As Integer = 0

        '' メニューにアイテムが存在する場合は削除
        If (ContextMenuStrip1.Items.Count <> 0) Then
            ContextMenuStrip1.Items.Clear()
        End If
        ' After the clear above, the menu holds exactly this one item, so repeated calls do not
        ' stack duplicate Delete entries.
        ContextMenuStrip1.Items.Add(ClsLanguage.ContextMenuStripDelete)            '「削除」を追加する

        '' 新しいContextMenuStripを登録する
        For rmLineIdx = 0 To 1
            For rmNoIdx = 0 To 3
                m_Rm(rmLineIdx, rmNoIdx).ContextMenuStrip = ContextMenuStrip1
            Next
        Next
    End Sub

    ''' <summary>
    ''' ＶＲｍ(2)の外枠の四角を描く
    ''' </summary>
    ''' <param name="rm">ＲＭパネル</param>
    ''' <param name="penW">線の幅</param>
    ''' <remarks></remarks>
    Private Sub DrawRmRect(ByVal rm As Panel, ByVal penW As Integer)
        ' Draws straight onto the panel surface through CreateGraphics rather than into a
        ' background bitmap. The rectangle lasts only until the panel next repaints; the Refresh
        ' in DeleteRmRectLine removes it this way.
        Dim rect As New Rectangle       '描画領域
        Dim g As Graphics = Nothing
        Dim rectPen As Pen = Nothing

        Dim disp As New Rectangle       '表示領域
        rectPen = New Pen(m_RmSelectingColor, penW)

        rect = rm.ClientRectangle
        g = rm.CreateGraphics

        ' Inset by one pixel per side so the outline stays inside the client area. For a 100×50
        ' panel disp is (1, 1, 98, 48), and DrawRectangle puts the right and bottom edges at x=99
        ' and y=49, the last visible pixels.
        disp.X = rect.X + 1
        disp.Y = rect.Y + 1
        disp.Width = rect.Width - 2
        disp.Height = rect.Height - 2

        g.DrawRectangle(rectPen, disp)
        '始末処理
        If (rectPen IsNot Nothing) Then
            rectPen.Dispose()
        End If
        If (g IsNot Nothing) Then
            g.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' 指定したＲＭラインにＲＭが存在するかどうかを返す
    ''' </summary>
    ''' <param name="lineIdx">ラインインデックス</param>
    ''' <returns>True:ＲＭ接続ラインにＲＭが存在 / False:ＲＭ接続ラインにＲＭが存在しない</returns>
    ''' <remarks></remarks>
    Private Function isRMLine(lineIdx As Integer) As Boolean
        ' Returns True as soon as any of the line's four slots has a non-zero kind, and False for
        ' a line of empty slots. Callers pass 0 or 1.
        Dim isRM As Boolean = False
        Dim rmNo As Integer = 0                                                         '同一ＲＭ接続ライン内No.数値
        For rmNo = 0 To 3
            If (m_SetData.Configuration.VaRmKind(lineIdx, rmNo) <> 0) Then
                isRM = True
                Exit For
            End If
        Next
        Return isRM
    End Function

    ''' <summary>
    ''' Gives PictureBoxRmCnct a new, empty background bitmap and disposes the one it replaces.
    ''' </summary>
    Private Sub NewRmCnctImage()
        ' The old image is captured before the swap and disposed only after the new bitmap is
        ' assigned, so the picture box never holds a disposed image. A new Bitmap starts fully
        ' transparent.
        Dim oldCnctImage As Image = PictureBoxRmCnct.BackgroundImage
        PictureBoxRmCnct.BackgroundImage = New Bitmap(PictureBoxRmCnct.Width, PictureBoxRmCnct.Height)
        If (oldCnctImage IsNot Nothing) Then
            oldCnctImage.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' 拡張ユニットまでの配線を描画し直す
    ''' </summary>
    ''' <param name="penW">線の幅</param>
    ''' <remarks></remarks>
    Private Sub DeleteRmLineCnct(ByVal penW As Integer)
        ' Rebuilds the connector bitmap with the geometry of DrawRmLineCnct and its mode 0
        ' colours. A line holding any RM is drawn in display colour; an empty line is drawn in
        ' background colour.
        Dim myGraphic As Graphics = Nothing

        ''始点と終点の座標
        Dim beginLeft As Integer
        Dim termRight As Integer
        Dim beginTop As Integer
        Dim termBottom As Integer
        Dim rmLine As Integer                                                       ': ＲＭ接続ラインインデックス
        Dim pen_BgColor As Pen                                                      ': 背景色
        Dim pen_RmSelect As Pen = Nothing                                           ': ＲＭ選択中の線色
        Dim pen_DispM As Pen = Nothing                                              ': MNL-SW OFF時の線色
        pen_BgColor = Nothing
        Dim mid_top2 As Integer = 0
        Dim mid_left1 As Integer = 0                                                '第１屈曲部点１座標
        Dim mid_left2 As Integer
        Dim mid_top1 As Integer = 0
        mid_left2 = 0
        Dim mid_top3 As Integer = 0

        beginLeft = 0
        beginTop = 0
        termRight = 0
        termBottom = 0
        rmLine = 0

        ' ブラシ準備
        pen_RmSelect = New Pen(m_RmSelectingColor, penW)
        pen_DispM = New Pen(m_DispColor, penW)
        ' The pens share penW. The display colour marks present wiring, the background colour
        ' hides wiring, and the selecting colour is used for highlights.
        pen_BgColor = New Pen(m_BackColor, penW)

        '' 背景画像となるBitmapオブジェクト作成
        NewRmCnctImage()
        ' Graphics.FromImage draws into the bitmap the picture box now shows, so the wiring
        ' survives repaints, unlike the rectangle from DrawRmRect.
        myGraphic = Graphics.FromImage(PictureBoxRmCnct.BackgroundImage)

        For rmLine = 0 To 1
            '''' 座標セット
            Select Case rmLine
                Case 0                                                              '' ＲＭ１ラインから拡張ユニットまで
                    mid_top2 = CInt(PictureBoxRmCnct.Height / 3)                    '＊1/3
                    beginLeft = 0
                    beginTop = mid_top2
                    termRight = PictureBoxRmCnct.Width
                    termBottom = beginTop

                    mid_left1 = 0
                    mid_top1 = 0
                    mid_left2 = mid_left1
                    mid_top3 = mid_top2
                Case 1                                                              '' ＲＭ３ラインから拡張ユニットまで
                    mid_top2 = CInt(PictureBoxRmCnct.Height * 2 / 3)                '＊2/3
                    beginLeft = 0
                    beginTop = mid_top2
                    termRight = PictureBoxRmCnct.Width
                    termBottom = beginTop

                    mid_left1 = 0
                    mid_top1 = mid_top2
                    mid_left2 = mid_left1
                    mid_top3 = PictureBoxRmCnct.Height
            End Select

            '''' 色選択と描画
            If (isRMLine(rmLine)) Then                  'ライン上にRMがいる場合
                myGraphic.DrawLine(pen_DispM, mid_left1, mid_top1, mid_left2, mid_top3)
                myGraphic.DrawLine(pen_DispM, beginLeft, beginTop, termRight, termBottom)
            Else                                        'RMがいない場合透明色にて描画
                myGraphic.DrawLine(pen_BgColor, mid_left1, mid_top1, mid_left2, mid_top3)
                myGraphic.DrawLine(pen_BgColor, beginLeft, beginTop, termRight, termBottom)
            End If
        Next

        ' Pens and the Graphics are disposed once drawing ends; the bitmap itself stays alive as
        ' the picture box background.
        If (pen_RmSelect IsNot Nothing) Then
            pen_RmSelect.Dispose()
        End If
        If (pen_DispM IsNot Nothing) Then
            pen_DispM.Dispose()
        End If
        If (pen_BgColor IsNot Nothing) Then
            pen_BgColor.Dispose()
        End If
        If (myGraphic IsNot Nothing) Then
            myGraphic.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' ＲＭインデックスからＲＭライン/同一ＲＭライン内インデックスへの変換
    ''' </summary>
    ''' <param name="rmIdx">rmIdx ＲＭインデックス</param>
    ''' <param name="lineIdx">ＲＭラインインデックス</param>
    ''' <param name="rmNoIdx">同一ＲＭライン内インデックス</param>
    ''' <remarks></remarks>
    Private Sub CvtRmIdxToRmArrIdx(ByVal rmIdx As Integer, ByRef lineIdx As Integer, ByRef rmNoIdx As Integer)
        lineIdx = Math.Floor(rmIdx / 10)
        rmNoIdx = rmIdx Mod 10
    End Sub

    ''' <summary>
    ''' ＲＭライン/同一ＲＭライン内インデックスからＲＭインデックスへの変換
    ''' </summary>
    ''' <param name="lineIdx">ＲＭラインインデックス</param>
    ''' <param name="rmNoIdx">同一ＲＭライン内インデックス</param>
    ''' <returns>ＲＭインデックス</returns>
    ''' <remarks></remarks>
    Private Function CvtRmArrIdxToRmIdx(ByRef lineIdx As Integer, ByRef rmNoIdx As Integer) As Integer
        Dim rmIdx As Integer = 0
        '(RmLine * 10) + rmNo.
        rmIdx = lineIdx * 10 + rmNoIdx
        Return rmIdx
    End Function
    ''' <summary>
    ''' ＲＭコントロールNoからＲＭラインインデックス、同一ＲＭライン内インデックス及びＲＭインデックスに変換する
    ''' </summary>
    ''' <param name="rmCtrlNo">ＲＭコントロールNo</param>
    ''' <param name="lineIdx">ＲＭラインインデックス</param>
    ''' <param name="rmNoIdx">同一ＲＭライン内インデックス</param>
    ''' <param name="rmIdx">ＲＭインデックス</param>
    ''' <remarks></remarks>
    Private Sub CvtRmCntlNoToRmInfo(ByVal rmCtrlNo As Integer, ByRef lineIdx As Integer, ByRef rmNoIdx As Integer, ByRef rmIdx As Integer)
        lineIdx = Math.Floor(rmCtrlNo / 10) - 1
        rmNoIdx = (rmCtrlNo Mod 10) - 1
        rmIdx = lineIdx * 10 + rmNoIdx
    End Sub

    ''' <summary>
    ''' 指定したＲＭが選択されているかを確認する
    ''' </summary>
    ''' <param name="rmIdx">rmIdx ＲＭインデックス</param>
    ''' <returns>true：選択されている</returns>
    ''' <remarks></remarks>
    Private Function isRmSelect(ByVal rmIdx As Integer) As Boolean
        ' Returns False for a count of zero or less without reading m_SelRm. Otherwise only the
        ' first m_SelRmNum entries are compared, and entries past that count are ignored.
        Dim isSelect As Boolean = False
        Dim ii As Integer = 0

        '' 選択されていないので何もしない
        If (0 >= m_SelRmNum) Then
            Return isSelect
        End If

        For ii = 0 To m_SelRmNum - 1
            If (rmIdx = m_SelRm(ii)) Then
                isSelect = True
                Exit For
            End If
        Next
        Return isSelect
    End Function

    ''' <summary>
    ''' ＲＭ選択時のＲＭ接続ラインの表示、非表示を設定
    ''' </summary>
    ''' <param name="disp">接続ラインディスプレイ区分(0:MNL-SW=OFF、1:MNL-SW=ON、ナイト、セルフ)</param>
    ''' <param name="selRmIdx">selRmIdx 選択されているRM2のインデックス</param>
    ''' <param name="selRmNum">selRmNum 選択されているRM2の数</param>
    ''' <param name="penW">線の幅</param>
    ''' <remarks></remarks>
    Private Sub DrawRmLineCnctSelRm(ByVal disp As Integer, ByVal selRmIdx() As Integer, ByVal selRmNum As Integer, ByVal penW As Integer)
        ' Rebuilds the connector bitmap for a selection of selRmNum rmIdx values. The first pass
        ' counts selections per line. The second draws each line with at least one selection by
        ' the kind of its first selected RM. The third draws lines with none exactly as
        ' DrawRmLineCnct does in the same mode. A disp other than 0 or 1 leaves the new bitmap
        ' blank.
        Dim ii As Integer
        Dim myGraphic As Graphics = Nothing

        ''始点と終点の座標
        Dim beginLeft As Integer
        Dim termRight As Integer
        Dim beginTop As Integer
        Dim termBottom As Integer
        Dim ii_sl As Integer                                                        ': ループインデックス
        Dim rmLine As Integer                                                       ': ＲＭ接続ラインインデックス
        Dim pen_BgColor As Pen                                                      ': 背景色
        Dim pen_RmSelect As Pen = Nothing                                           ': ＲＭ選択中の線色
        Dim pen_DispM As Pen = Nothing                                              ': MNL-SW OFF時の線色
        pen_BgColor = Nothing
        Dim mid_top2 As Integer = 0
        Dim selRmIdx_addr As Integer                                                ': 同一ＲＭ接続ライン内インデックス
        Dim selLine() As Integer                                                    ': ＲＭ選択ライン番号バッファ
        Dim mid_left1 As Integer = 0                                                '第１屈曲部点１座標
        Dim mid_left2 As Integer
        Dim mid_top1 As Integer = 0
        mid_left2 = 0
        Dim mid_top3 As Integer = 0

        beginLeft = 0
        beginTop = 0
        termRight = 0
        termBottom = 0
        ReDim selLine(1)
        ii = 0
        ii_sl = 0
        rmLine = 0
        selRmIdx_addr = 0

        ' ブラシ準備
        pen_RmSelect = New Pen(m_RmSelectingColor, penW)
        pen_DispM = New Pen(m_DispColor, penW)
        pen_BgColor = New Pen(m_BackColor, penW)

        '' 背景画像となるBitmapオブジェクト作成
        NewRmCnctImage()
        myGraphic = Graphics.FromImage(PictureBoxRmCnct.BackgroundImage)

        '' 選択されているＲＭのラインを設定
        For ii_sl = LBound(selLine) To UBound(selLine)
            selLine(ii_sl) = 0
        Next
        For ii_sl = 0 To selRmNum - 1
            CvtRmIdxToRmArrIdx(selRmIdx(ii_sl), rmLine, selRmIdx_addr)
            If (0 = rmLine) Then
                selLine(0) = selLine(0) + 1
            Else
                selLine(1) = selLine(1) + 1
            End If
        Next
        '''' 選択されているラインを描画
        For ii_sl = LBound(selLine) To UBound(selLine)
            ' A line with one or more selected RMs is drawn here, coloured by its first selected
            ' slot, and the pass below handles only lines with none.
            If (0 < selLine(ii_sl)) Then
                For ii = 0 To selRmNum - 1
                    CvtRmIdxToRmArrIdx(selRmIdx(ii), rmLine, selRmIdx_addr)
                    If ((0 = rmLine) = (0 = ii_sl)) Then
                        Exit For
                    End If
                Next
                '''' 座標セット
                Select Case ii_sl
                    Case 0                                                          'ＲＭ１ラインから拡張ユニットまで
                        mid_top2 = CInt(PictureBoxRmCnct.Height / 3)               '＊1/3
                        beginLeft = 0
                        beginTop = mid_top2
                        termRight = PictureBoxRmCnct.Width
                        termBottom = beginTop

                        mid_left1 = 0
                        mid_top1 = 0
                        mid_left2 = mid_left1
                        mid_top3 = mid_top2
                    Case 1                                                          'ＲＭ３ラインから拡張ユニットまで
                        mid_top2 = CInt(PictureBoxRmCnct.Height * 2 / 3)           '＊2/3
                        beginLeft = 0
                        beginTop = mid_top2
                        termRight = PictureBoxRmCnct.Width
                        termBottom = beginTop

                        mid_left1 = 0
                        mid_top1 = mid_top2
                        mid_left2 = mid_left1
                        mid_top3 = PictureBoxRmCnct.Height
                End Select

                '''' 色選択と描画
                Select Case disp
                    ' In mode 0 the chosen slot decides. An empty selected slot hides the whole
                    ' line with background colour, and an occupied one draws it in display colour.
                    Case 0 '(0:MNL-SW=OFF)
                        Dim selMRmKind As Integer = m_SetData.Configuration.VaRmKind(rmLine, selRmIdx_addr)
                        If (selMRmKind = 0) Then                                    'RMがいない場合透明色にて描画
                            myGraphic.DrawLine(pen_BgColor, mid_left1, mid_top1, mid_left2, mid_top3)
                            myGraphic.DrawLine(pen_BgColor, beginLeft, beginTop, termRight, termBottom)
                        Else
                            myGraphic.DrawLine(pen_DispM, mid_left1, mid_top1, mid_left2, mid_top3)
                            myGraphic.DrawLine(pen_DispM, beginLeft, beginTop, termRight, termBottom)
                        End If
                    ' In mode 1 an empty selected slot's line is drawn in the selecting colour
                    ' instead of being hidden.
                    Case 1 '(1:MNL-SW=ON、ナイト、セルフ)
                        Dim selMRmKind As Integer = m_SetData.Configuration.VaRmKind(rmLine, selRmIdx_addr)
                        If (selMRmKind = 0) Then
                            myGraphic.DrawLine(pen_RmSelect, mid_left1, mid_top1, mid_left2, mid_top3)
                            myGraphic.DrawLine(pen_RmSelect, beginLeft, beginTop, termRight, termBottom)
                        Else
                            myGraphic.DrawLine(pen_DispM, mid_left1, mid_top1, mid_left2, mid_top3)
                            myGraphic.DrawLine(pen_DispM, beginLeft, beginTop, termRight, termBottom)
                        End If
                End Select

            End If
        Next

        ''' 選択されていないラインを描画(基本色画面表示、BackColor色で削除)
        For ii_sl = LBound(selLine) To UBound(selLine)
            ' This pass covers exactly the lines the previous pass skipped, so together every line
            ' is redrawn on the new bitmap.
            If (0 = selLine(ii_sl)) Then
                '''' 座標セット
                Select Case ii_sl
                    Case 0                                                          'ＲＭ１ラインから拡張ユニットまで
                        mid_top2 = CInt(PictureBoxRmCnct.Height / 3)               '＊1/3
                        beginLeft = 0
                        beginTop = mid_top2
                        termRight = PictureBoxRmCnct.Width
                        termBottom = beginTop

                        mid_left1 = 0
                        mid_top1 = 0
                        mid_left2 = mid_left1
                        mid_top3 = mid_top2
                    Case 1                                                          'ＲＭ３ラインから拡張ユニットまで
                        mid_top2 = CInt(PictureBoxRmCnct.Height * 2 / 3)          '＊2/3
                        beginLeft = 0
                        beginTop = mid_top2
                        termRight = PictureBoxRmCnct.Width
                        termBottom = beginTop

                        mid_left1 = 0
                        mid_top1 = mid_top2
                        mid_left2 = mid_left1
                        mid_top3 = PictureBoxRmCnct.Height
                End Select
                ''''
                Select Case disp
                    Case 0  '(0:MNL-SW=OFF)
                        If (isRMLine(ii_sl)) Then                                   'ライン上にRMが存在する場合(配線があるべき場所)
                            myGraphic.DrawLine(pen_DispM, mid_left1, mid_top1, mid_left2, mid_top3)
                            myGraphic.DrawLine(pen_DispM, beginLeft, beginTop, termRight, termBottom)
                        Else                                                        'ライン上にRMが無い場合
                            myGraphic.DrawLine(pen_BgColor, mid_left1, mid_top1, mid_left2, mid_top3)
                            myGraphic.DrawLine(pen_BgColor, beginLeft, beginTop, termRight, termBottom)
                        End If
                    ' In mode 1 an unselected line holding an RM uses display colour, and one
                    ' without any RM uses the selecting colour.
                    Case 1 '(1:MNL-SW=ON、ナイト、セルフ)
                        If (isRMLine(ii_sl)) Then
                            myGraphic.DrawLine(pen_DispM, mid_left1, mid_top1, mid_left2, mid_top3)
                            myGraphic.DrawLine(pen_DispM, beginLeft, beginTop, termRight, termBottom)
                        Else
                            myGraphic.DrawLine(pen_RmSelect, mid_left1, mid_top1, mid_left2, mid_top3)
                            myGraphic.DrawLine(pen_RmSelect, beginLeft, beginTop, termRight, termBottom)
                        End If
                End Select
            End If
        Next

        If (pen_RmSelect IsNot Nothing) Then
            pen_RmSelect.Dispose()
        End If
        If (pen_DispM IsNot Nothing) Then
            pen_DispM.Dispose()
        End If
        If (pen_BgColor IsNot Nothing) Then
            pen_BgColor.Dispose()
        End If
        If (myGraphic IsNot Nothing) Then
            myGraphic.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' 拡張ユニットまでの配線を描画する
    ''' </summary>
    ''' <param name="disp">接続ラインディスプレイ区分(0:MNL-SW=OFF、1:MNL-SW=ON、ナイト、セルフ、2:拡張ユニット選択時)</param>
    ''' <param name="penW">線の幅</param>
    ''' <remarks></remarks>
    Private Sub DrawRmLineCnct(ByVal disp As Integer, ByVal penW As Integer)
        ' Redraws both connector lines into a fresh bitmap. A line holding any RM uses display
        ' colour in every mode. A line without one is drawn in background colour in modes 0 and 2
        ' and in the selecting colour in mode 1. Any other disp leaves the bitmap blank.
        Dim myGraphic As Graphics = Nothing

        ''始点と終点の座標
        Dim beginLeft As Integer
        Dim termRight As Integer
        Dim beginTop As Integer
        Dim termBottom As Integer
        Dim rmLine As Integer                                                       'ＲＭ接続ライン番号
        Dim pen_BgColor As Pen                                                      ': 背景色
        Dim pen_RmSelect As Pen = Nothing                                           ': ＲＭ選択中の線色
        Dim pen_DispM As Pen = Nothing                                              ': MNL-SW OFF時の線色
        pen_BgColor = Nothing
        Dim mid_top2 As Integer = 0
        Dim mid_left1 As Integer = 0                                                '第１屈曲部点１座標
        Dim mid_left2 As Integer
        Dim mid_top1 As Integer = 0
        mid_left2 = 0
        Dim mid_top3 As Integer = 0

        beginLeft = 0
        beginTop = 0
        termRight = 0
        termBottom = 0
        rmLine = 0

        ' PEN 準備：選択、基本色、非表示用
        pen_RmSelect = New Pen(m_RmSelectingColor, penW)
        pen_DispM = New Pen(m_DispColor, penW)
        pen_BgColor = New Pen(m_BackColor, penW)
        '' 背景画像となるBitmapオブジェクト作成
        NewRmCnctImage()
        myGraphic = Graphics.FromImage(PictureBoxRmCnct.BackgroundImage)
        ' Coordinates here match DeleteRmLineCnct and DrawRmLineCnctSelRm, so the bitmaps built by
        ' the three routines line up when one replaces another.
        For rmLine = 0 To 1
            '' ＲＭ接続ラインに対する座標をセット
            Select Case rmLine
                Case 0                                                    'ＲＭ１ラインから拡張ユニットまで
                    mid_top2 = CInt(PictureBoxRmCnct.Height / 3)      '＊1/3
                    beginLeft = 0
                    beginTop = mid_top2
                    termRight = PictureBoxRmCnct.Width
                    termBottom = beginTop

                    mid_left1 = 0
                    mid_top1 = 0
                    mid_left2 = mid_left1
                    mid_top3 = mid_top2
                Case 1                                                    'ＲＭ３ラインから拡張ユニットまで
                    mid_top2 = CInt(PictureBoxRmCnct.Height * 2 / 3)  '＊2/3
                    beginLeft = 0
                    beginTop = mid_top2
                    termRight = PictureBoxRmCnct.Width
                    termBottom = beginTop
                    mid_left1 = 0
                    mid_top1 = mid_top2
                    mid_left2 = mid_left1
                    mid_top3 = PictureBoxRmCnct.Height
            End Select

            ' mode
            Select Case disp
                Case 0 '(0:MNL-SW=OFF)
                    If (False <> isRMLine(rmLine)) Then                         'ライン上にRMが存在する場合
                        myGraphic.DrawLine(pen_DispM, mid_left1, mid_top1, mid_left2, mid_top3)
                        myGraphic.DrawLine(pen_DispM, beginLeft, beginTop, termRight, termBottom)
                    Else                                                        'ライン上にRMが無い場合
                        myGraphic.DrawLine(pen_BgColor, mid_left1, mid_top1, mid_left2, mid_top3)
                        myGraphic.DrawLine(pen_BgColor, beginLeft, beginTop, termRight, termBottom)
                    End If
                Case 1 '(1:MNL-SW=ON、ナイト、セルフ)
                    If (False <> isRMLine(rmLine)) Then
                        myGraphic.DrawLine(pen_DispM, mid_left1, mid_top1, mid_left2, mid_top3)
                        myGraphic.DrawLine(pen_DispM, beginLeft, beginTop, termRight, termBottom)
                    Else
                        'RM接続ライン太線RmSelectingColor描画
                        myGraphic.DrawLine(pen_RmSelect, mid_left1, mid_top1, mid_left2, mid_top3)
                        myGraphic.DrawLine(pen_RmSelect, beginLeft, beginTop, termRight, termBottom)
                    End If
                ' Mode 2 draws the same colours as mode 0; DispRm uses it after rebuilding the
                ' slots.
                Case 2    '(2:拡張ユニット選択時)
                    If (False <> isRMLine(rmLine)) Then
                        myGraphic.DrawLine(pen_DispM, mid_left1, mid_top1, mid_left2, mid_top3)
                        myGraphic.DrawLine(pen_DispM, beginLeft, beginTop, termRight, termBottom)
                    Else
                        myGraphic.DrawLine(pen_BgColor, mid_left1, mid_top1, mid_left2, mid_top3)
                        myGraphic.DrawLine(pen_BgColor, beginLeft, beginTop, termRight, termBottom)
                    End If
            End Select
        Next

        If (pen_RmSelect IsNot Nothing) Then
            pen_RmSelect.Dispose()
        End If
        If (pen_DispM IsNot Nothing) Then
            pen_DispM.Dispose()
        End If
        If (pen_BgColor IsNot Nothing) Then
            pen_BgColor.Dispose()
        End If
        If (myGraphic IsNot Nothing) Then
            myGraphic.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' ＲＭ接続ライン設定処理
    ''' </summary>
    ''' <param name="disp">接続ラインディスプレイ区分(0:MNL-SW=OFF、1:MNL-SW=ON、ナイト、セルフ)</param>
    ''' <param name="selRmLIdx">ＲＭ接続ラインインデックス</param>
    ''' <param name="selRmIdx">ＲＭインデックス</param>
    ''' <param name="penW">線の幅</param>
    ''' <remarks></remarks>
    Private Sub DrawRmLineSelRm(ByVal disp As Integer, ByVal selRmLIdx As Integer, ByVal selRmIdx As Integer, ByVal penW As Integer)
        ' Draws one slot's segment: a horizontal line along the top edge of m_RmLine(selRmLIdx,
        ' selRmIdx) across its full client width. An occupied slot is always drawn in display
        ' colour. An empty slot gets background colour in mode 0, the selecting colour in mode 1,
        ' and no line for any other disp.
        Dim rect As New Rectangle                                                   '描画領域
        Dim pickupRmMaxCount As Integer                                             ': ライン描画回数
        Dim myGraphic As Graphics = Nothing
        Dim lineLeft As Integer                                                     ': rect.Left
        Dim lineRight As Integer                                                    ': rect.Right
        Dim lineTop As Integer                                                      ': rect.Top
        Dim lineBottom As Integer                                                   ': rect.Bottom
        Dim pen_BgColor As Pen                                                      ': 背景色
        Dim pen_RmSelect As Pen = Nothing                                           ': ＲＭ選択中の線色
        Dim pen_DispM As Pen = Nothing                                              ': MNL-SW OFF時の線色
        pen_BgColor = Nothing

        lineLeft = 0
        lineTop = 0
        lineRight = 0
        lineBottom = 0
        pickupRmMaxCount = 0

        ' ブラシ準備
        pen_RmSelect = New Pen(m_RmSelectingColor, penW)
        pen_DispM = New Pen(m_DispColor, penW)
        pen_BgColor = New Pen(m_BackColor, penW)

        ' rect comes from ClientRectangle, so X and Y are 0 and the segment runs from x=0 to
        ' x=Width at y=0.
        rect = m_RmLine(selRmLIdx, selRmIdx).ClientRectangle

        '描画先の領域と関連付ける
        m_RmLine(selRmLIdx, selRmIdx).BackgroundImage = New Bitmap(m_RmLine(selRmLIdx, selRmIdx).Width, m_RmLine(selRmLIdx, selRmIdx).Height)
        myGraphic = Graphics.FromImage(m_RmLine(selRmLIdx, selRmIdx).BackgroundImage)

        lineLeft = rect.X
        lineTop = rect.Y
        lineRight = lineLeft + rect.Width
        ' lineBottom equals lineTop, which makes the segment horizontal.
        lineBottom = lineTop

        'ＲＭが存在するか、選択されているのかを確認して、色を設定
        If (0 = m_SetData.Configuration.VaRmKind(selRmLIdx, selRmIdx)) Then
            Select Case disp
                Case 0    '(0:MNL-SW=OFF)
                    Dim rmkind As Integer = m_SetData.Configuration.VaRmKind(selRmLIdx, selRmIdx)
                    If (0 = rmkind) Then
                        'MNL-SW OFFで ＲＭが存在しない場合。
                        myGraphic.DrawLine(pen_BgColor, lineLeft, lineTop, lineRight, lineBottom)
                    Else
                        'MNL-SW OFFでＲＭが存在する場合。
                        myGraphic.DrawLine(pen_DispM, lineLeft, lineTop, lineRight, lineBottom)
                    End If
                Case 1     '(1:MNL-SW=ON、ナイト、セルフ)
                    Dim rmkind As Integer = m_SetData.Configuration.VaRmKind(selRmLIdx, selRmIdx)
                    If (0 = rmkind) Then
                        '選択されているＲＭの色にて描画
                        myGraphic.DrawLine(pen_RmSelect, lineLeft, lineTop, lineRight, lineBottom)
                    Else
                        myGraphic.DrawLine(pen_DispM, lineLeft, lineTop, lineRight, lineBottom)
                    End If
            End Select
            ' ライン描画回数をカウント
            pickupRmMaxCount += 1
        Else
            ''' ラインに ＲＭが設定された場合。
            myGraphic.DrawLine(pen_DispM, lineLeft, lineTop, lineRight, lineBottom)
        End If

        If (pen_RmSelect IsNot Nothing) Then
            pen_RmSelect.Dispose()
        End If
        If (pen_DispM IsNot Nothing) Then
            pen_DispM.Dispose()
        End If
        If (pen_BgColor IsNot Nothing) Then
            pen_BgColor.Dispose()
        End If
        If (myGraphic IsNot Nothing) Then
            myGraphic.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' 選択ＲＭ接続ライン描画処理（指定した色で描画）
    ''' </summary>
    ''' <param name="selRmLIdx">ＲＭ接続ラインインデックス</param>
    ''' <param name="selRmIdx">ＲＭインデックス</param>
    ''' <param name="penColor">線の色</param>
    ''' <param name="penW">線の幅</param>
    ''' <remarks></remarks>
    Private Sub DrawRmLineSelRmFree(ByVal selRmLIdx As Integer, ByVal selRmIdx As Integer, ByVal penColor As Color, ByVal penW As Integer)
        ' Same segment geometry as DrawRmLineSelRm but with a caller-given colour and width and no
        ' check of the slot's kind. It too installs a new background bitmap on the slot.
        Dim rect As New Rectangle                                                   '描画領域
        Dim myGraphic As Graphics = Nothing
        Dim lineLeft As Integer                                                     ': rect.Left
        Dim lineRight As Integer                                                    ': rect.Right
        Dim lineTop As Integer                                                      ': rect.Top
        Dim lineBottom As Integer                                                   ': rect.Bottom
        Dim linePen As Pen = Nothing

        lineLeft = 0
        lineTop = 0
        lineRight = 0
        lineBottom = 0

        ' ブラシ準備
        linePen = New Pen(penColor, penW)

        rect = m_RmLine(selRmLIdx, selRmIdx).ClientRectangle
        '描画先の領域と関連付ける
        m_RmLine(selRmLIdx, selRmIdx).BackgroundImage = New Bitmap(m_RmLine(selRmLIdx, selRmIdx).Width, m_RmLine(selRmLIdx, selRmIdx).Height)
        myGraphic = Graphics.FromImage(m_RmLine(selRmLIdx, selRmIdx).BackgroundImage)

        lineLeft = rect.X
        lineTop = rect.Y
        lineRight = lineLeft + rect.Width
        lineBottom = lineTop

        myGraphic.DrawLine(linePen, lineLeft, lineTop, lineRight, lineBottom)

        If (linePen IsNot Nothing) Then
            linePen.Dispose()
        End If
        If (myGraphic IsNot Nothing) Then
            myGraphic.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' ＲＭ接続ラインを描画処理
    ''' </summary>
    ''' <param name="disp">接続ラインディスプレイ区分(0:MNL-SW=OFF、1:MNL-SW=ON、ナイト、セルフ)</param>
    ''' <param name="penW">線の幅</param>
    ''' <remarks></remarks>
    Private Sub DrawRmLine(ByVal disp As Integer, ByVal penW As Integer)
        ' Redraws the segments of all eight slots, each into its own new bitmap, with the colour
        ' rules of DrawRmLineSelRm plus one addition. In mode 0, an empty slot for which isRmLeft
        ' is True is drawn in display colour at width 1 instead of background colour.
        Dim rect As New Rectangle                                                   '描画を行う領域
        Dim i_LoopCnt As Integer                                                    ': ライン描画回数
        Dim myGraphic As Graphics = Nothing
        Dim rmLine As Integer                                                       ': ＲＭ接続ラインインデックス
        Dim rmNo As Integer                                                         ': ＲＭ接続ライン内インデックス
        Dim lineLeft As Integer                                                     ': rect.Left
        Dim lineRight As Integer                                                    ': rect.Right
        Dim lineTop As Integer                                                      ': rect.Top
        Dim lineBottom As Integer                                                   ': rect.Bottom
        Dim pen_BgColor As Pen                                                      ': 背景色
        Dim pen_RmSelect As Pen = Nothing                                           ': ＲＭ選択中の線色
        Dim pen_DispM As Pen = Nothing                                              ': MNL-SW OFF時の線色
        pen_BgColor = Nothing

        lineLeft = 0
        lineTop = 0
        lineRight = 0
        lineBottom = 0
        i_LoopCnt = 0
        rmLine = 0
        rmNo = 0

        ' ブラシ準備
        pen_RmSelect = New Pen(m_RmSelectingColor, penW)
        pen_DispM = New Pen(m_DispColor, penW)
        pen_BgColor = New Pen(m_BackColor, penW)

        For rmLine = 0 To 1
            For rmNo = 0 To 3
                rect = m_RmLine(rmLine, rmNo).ClientRectangle

                ''描画先の領域と関連付ける
                m_RmLine(rmLine, rmNo).BackgroundImage = New Bitmap(m_RmLine(rmLine, rmNo).Width, m_RmLine(rmLine, rmNo).Height)
                ' One Graphics variable is reused across the loop. The previous slot's Graphics is
                ' disposed before the next is made, and the last one after the loop.
                If (myGraphic IsNot Nothing) Then
                    myGraphic.Dispose()
                End If
                myGraphic = Graphics.FromImage(m_RmLine(rmLine, rmNo).BackgroundImage)

                lineLeft = rect.X
                lineTop = rect.Y
                lineRight = lineLeft + rect.Width
                lineBottom = lineTop

                If (m_SetData.Configuration.VaRmKind(rmLine, rmNo) = 0) Then
                    ' mode
                    Select Case disp
                        Case 0                                                      '(0:MNL-SW=OFF)
                            Dim rmKind As Integer = m_SetData.Configuration.VaRmKind(rmLine, rmNo)
                            If (rmKind = 0) Then                                    'RMがいない場合透明色にて描画
                                If (True = isRmLeft(rmLine, rmNo)) Then             '最左にＲＭが有る場合は基本色で描く
                                    ' DrawRmLineSelRmFree installs another bitmap on this slot, so
                                    ' myGraphic now targets a bitmap that is no longer shown.
                                    ' Nothing more is drawn to it in this iteration.
                                    DrawRmLineSelRmFree(rmLine, rmNo, m_DispColor, 1)
                                    ' Raises the slot's line control in the z-order above
                                    ' overlapping siblings.
                                    m_RmLine(rmLine, rmNo).BringToFront()
                                Else
                                    myGraphic.DrawLine(pen_BgColor, lineLeft, lineTop, lineRight, lineBottom)
                                End If
                            Else
                                myGraphic.DrawLine(pen_DispM, lineLeft, lineTop, lineRight, lineBottom)
                            End If
                        Case 1                                                      '(1:MNL-SW=ON、ナイト、セルフ)
                            Dim rmKind As Integer = m_SetData.Configuration.VaRmKind(rmLine, rmNo)
                            If (rmKind = 0) Then
                                myGraphic.DrawLine(pen_RmSelect, lineLeft, lineTop, lineRight, lineBottom)
                            Else
                                myGraphic.DrawLine(pen_DispM, lineLeft, lineTop, lineRight, lineBottom)
                            End If
                    End Select
                    ' The counter rises once per empty slot and is local to this call.
                    i_LoopCnt += 1
                Else
                    'RMが設定されている場合
                    myGraphic.DrawLine(pen_DispM, lineLeft, lineTop, lineRight, lineBottom)
                End If
            Next
        Next

        If (pen_RmSelect IsNot Nothing) Then
            pen_RmSelect.Dispose()
        End If
        If (pen_DispM IsNot Nothing) Then
            pen_DispM.Dispose()
        End If
        If (pen_BgColor IsNot Nothing) Then
            pen_BgColor.Dispose()
        End If
        If (myGraphic IsNot Nothing) Then
            myGraphic.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' ＲＭ接続ライン・接続マーク表示状態をリセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DeleteRmRectLine()
        ' Resets the selection visuals. Refresh makes each RM panel repaint, which wipes
        ' rectangles drawn by DrawRmRect. Clearing the line backgrounds removes every slot segment
        ' until a Draw routine runs again.
        Dim rmLine As Integer = 0
        Dim rmNo As Integer = 0

        For rmLine = 0 To 1
            For rmNo = 0 To 3
                m_Rm(rmLine, rmNo).Refresh()                                    ' 全ＲＭ接続 Rm-2 ＵＩをクリアー
                m_RmLine(rmLine, rmNo).BackgroundImage = Nothing                ' 全ＲＭ接続 Rm-2 ＵＩ接続線ラインをクリアー
            Next
        Next

        ' The connector drawing is cleared the same way; a later DrawRmLineCnct call builds a
        ' fresh bitmap for it.
        PictureBoxRmCnct.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' RM-1 or RM-2設定処理
    ''' </summary>
    ''' <param name="rmIdx">ＲＭインデックス</param>
    ''' <param name="rmType">0:RM-1,1:RM-2,else:none</param>
    ''' <remarks></remarks>
    Private Sub SetRmKind(ByVal rmIdx As Integer, ByVal rmType As Integer)
        ' Assigns a kind to slot rmIdx and raises the matching counter. It first builds a
        ' Hashtable keyed by each kind already used in the grid. rmType 0 chooses among kinds 1–4
        ' and rmType 1 among kinds 6–9; any other rmType changes nothing.
        Dim ht As New Hashtable()
        Dim wwLine As Integer                       ' 検索ライン
        Dim kindFound As Boolean                    ' 設定対象の種別が存在している場合 True
        Dim wwNo As Integer                         ' 検索ラインNo
        Dim key_ As String = ""                     ' Hash用キー
        Dim pos_line As Integer                     ' 接続ラインの位置
        Dim pos_rmNo As Integer                     ' 接続ラインの中の位置
        Dim value_ As String                        ' 検索値
        Dim kind_ As Integer
        Dim key_max_ As String = ""

        kindFound = False
        wwLine = 0
        wwNo = 0
        pos_line = 0
        pos_rmNo = 0
        kind_ = 0
        value_ = ""

        CvtRmIdxToRmArrIdx(rmIdx, pos_line, pos_rmNo)
        ' 設定済みのＲＭ種別のHashtableを作成
        For wwLine = 0 To 1
            For wwNo = 0 To 3
                If (0 <> m_SetData.Configuration.VaRmKind(wwLine, wwNo)) Then

                    key_ = m_SetData.Configuration.VaRmKind(wwLine, wwNo).ToString()
                    key_max_ = ((wwLine * 10) + wwNo).ToString()

                    ' Hashtable.Add throws ArgumentException on a repeated key, so the grid is
                    ' expected to hold each non-zero kind at most once.
                    ht.Add(key_, key_max_)
                End If
            Next
        Next

        Select Case rmType
            Case 0      'RM-1を設定する場合
                ' RM-1の数が4台を超えない場合
                If (m_SetData.Configuration.VaMfNumber < 4) Then

                    If (pos_line = 0) Then
                        If (pos_rmNo = 0) Then
                            kind_ = 1
                        Else
                            kind_ = 3
                        End If
                    Else
                        If (pos_rmNo = 0) Then
                            kind_ = 2
                        Else
                            kind_ = 4
                        End If
                    End If

                    value_ = kind_.ToString()

                    '同一種別が未設定の場合はそのまま設定
                    If (False = ht.Contains(value_)) Then
                        ' The preferred kind is not yet in the grid, so it is stored as is and
                        ' VaMfNumber goes up by one.
                        m_SetData.Configuration.VaRmKind(pos_line, pos_rmNo) = kind_
                        m_SetData.Configuration.VaMfNumber += 1
                    Else    ' すでに同一種別のＲＭが設定されている場合は空いている種別を設定
                        ' wwLine is reused here as a counter 0–3 over kinds 1–4, and the first
                        ' kind missing from ht is taken. Example: if the preferred kind 4 is taken
                        ' and kinds 1 and 2 are used elsewhere, the slot gets 3. If all four are
                        ' present, the slot and the count stay unchanged.
                        For wwLine = 0 To 3
                            key_ = (1 + wwLine).ToString()

                            '初期化
                            kindFound = False
                            If (True = ht.Contains(key_)) Then
                                kindFound = True
                            End If
                            If (False = kindFound) Then
                                m_SetData.Configuration.VaRmKind(pos_line, pos_rmNo) = Integer.Parse(key_)
                                m_SetData.Configuration.VaMfNumber += 1
                                Exit For
                            End If
                        Next
                    End If
                End If
                Exit Select
            ' Returns early once VaRmNumber is 4 or more. Otherwise there is no position
            ' preference: the slot takes the lowest of kinds 6–9 absent from ht (kinds 6 and 7 in
            ' use gives 8), and VaRmNumber goes up by one.
            Case 1      'RM-2を設定する場合
                ' RM-2の数が4台を超える場合は設定しない
                If (m_SetData.Configuration.VaRmNumber >= 4) Then
                    Return
                End If
                For wwLine = 0 To 3
                    key_ = (6 + wwLine).ToString()

                    '初期化
                    kindFound = False
                    If (True = ht.Contains(key_)) Then
                        kindFound = True
                    End If
                    If (False = kindFound) Then
                        m_SetData.Configuration.VaRmKind(pos_line, pos_rmNo) = Integer.Parse(key_)
                        m_SetData.Configuration.VaRmNumber += 1
                        Exit For
                    End If
                Next
                Exit Select
        End Select
    End Sub

End Class
