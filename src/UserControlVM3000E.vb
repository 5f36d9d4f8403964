' A Windows Forms user control draws one unit of a configuration diagram: two rack slots with
' their connecting lines, six outputs with attenuator, speaker and end-of-line panels, and a local
' input toggle, all read from and written back to a shared ClassSetData. The Load handler first
' fills the control arrays. Init then takes a 1-based unit number, builds the rack context menu,
' and paints the names, racks and system options from the set data. Racks are added by drag and
' drop. An EventRmBox event with OnOff 1 marks the first empty slot, DragOver and DragDrop accept
' only that slot, and the drop writes the rack kind and ID into the set data. Deleting a rack,
' toggling attenuators and toggling local input likewise change the set data first and then redraw
' from it.
Option Explicit On

Imports VM3000.ModuleCommon
Imports VM3000.ClassEventHandler

''' <summary>
''' Callers must assign SetData before Init, and assign EventHandler before rack add events or drops
''' arrive. Init also depends on the arrays filled by the Load handler, so it must run after the
''' Load event.
''' </summary>
Public Class UserControlVM3000E


#Region "メンバー変数定義"

    ''' <summary>
    ''' Background color shared by the control, its panels and its labels. DrawRmLineSelRm and
    ''' DrawRmLine also draw with it to paint out the line of an empty slot.
    ''' </summary>
    Private m_BackColor As System.Drawing.Color = Color.FromArgb(51, 51, 51)
    ''' <summary>
    ''' Red, used for the rectangle around the slot waiting for a rack and for that slot's line
    ''' while an add is in progress.
    ''' </summary>
    Private m_RmSelectingColor As System.Drawing.Color = Color.Red
    ''' <summary>
    ''' White, used for the line of a slot that holds a rack.
    ''' </summary>
    Private m_DispColor As System.Drawing.Color = Color.White
    ''' <summary>
    ''' The two rack slots, indices 0 and 1. m_RmLine, m_RmName and m_RmId run parallel to this
    ''' array, so one index addresses the panel, its line, its name label and its ID label.
    ''' </summary>
    Private m_Rm(1) As System.Windows.Forms.Panel
    Private m_RmLine(1) As System.Windows.Forms.PictureBox
    Private m_RmName(1) As System.Windows.Forms.Label
    Private m_RmId(1) As System.Windows.Forms.Label
    ''' <summary>
    ''' The three per-output arrays use indices 0 to 5. These are the same numbers DisplayAtt takes
    ''' as attenuator numbers and that each attenuator panel's Tag must hold.
    ''' </summary>
    Private m_LabelOutput(5) As System.Windows.Forms.Label
    Private m_PanelSpeaker(5) As System.Windows.Forms.Panel
    Private m_PanelAtt(5) As System.Windows.Forms.Panel
    ''' <summary>
    ''' Zero-based unit index into Configuration.Ve, set by Init to VM3000E_No - 1. Setting
    ''' VM3000E_No through the property alone leaves it unchanged, and several handlers compute the
    ''' index from m_VM3000E_No instead.
    ''' </summary>
    Private m_EIdx As Integer = 0
    ''' <summary>
    ''' Slot chosen for the current add by EventHandlerRmBox. isRmSelect compares every drag and
    ''' drop target against it.
    ''' </summary>
    Private m_SelRm As Integer
    ''' <summary>
    ''' Number of selected slots: reset to 0 when an add begins and raised to 1 when a free slot is
    ''' found, so it never exceeds 1. At 0 isRmSelect refuses every slot. Ending an add does not
    ''' reset it.
    ''' </summary>
    Private m_SelRmNum As Integer = 0
    ''' <summary>
    ''' Set False when an add is refused because RmNumber has reached LOCAL_RM_NUMBER_MAX. The
    ''' matching end event then returns early, so a refused add leaves the drawing untouched.
    ''' </summary>
    Private m_RmAddEnabled As Boolean = True    'ラックの追加可能状態を示すフラグ

    ''' <summary>
    ''' One-based unit number, compared with Configuration.CmnVeNumber in DispSystem to tell whether
    ''' this unit is the last one.
    ''' </summary>
    Private m_VM3000E_No As Integer = 0
    ''' <summary>
    ''' Configuration that the display methods read and the edit handlers write. No method here
    ''' checks it for Nothing, so it must be assigned before Init.
    ''' </summary>
    Private m_SetData As ClassSetData
    ''' <summary>
    ''' Being WithEvents, this field binds EventHandlerRmBox to the assigned object's EventRmBox.
    ''' Assigning a new object through the EventHandler property moves the subscription to that
    ''' object.
    ''' </summary>
    Private WithEvents m_EventHandler As ClassEventHandler


#End Region


#Region "プロパティ定義"

    ''' <summary>
    ''' The setter stores the number only. Init is what also sets m_EIdx and repaints the control
    ''' for the new unit.
    ''' </summary>
    Public Property VM3000E_No() As Integer
        Get
            Return Me.m_VM3000E_No
        End Get
        Set(ByVal value As Integer)
            Me.m_VM3000E_No = value
        End Set
    End Property

    Public Property SetData() As ClassSetData
        Get
            Return Me.m_SetData
        End Get
        Set(ByVal sd As ClassSetData)
            Me.m_SetData = sd
        End Set
    End Property

    Public Property EventHandler() As ClassEventHandler
        Get
            Return Me.m_EventHandler
        End Get
        Set(ByVal eh As ClassEventHandler)
            Me.m_EventHandler = eh
        End Set
    End Property
#End Region


#Region " コンストラクタ"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#End Region


#Region " Loadイベントハンドルプロシージャ"
    Private Sub UserControlVM3000E_Load(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills the control arrays and applies colors, sizing and ellipsis once, before any method
        ' that indexes those arrays can run.
        SetControlToTable()

    End Sub
#End Region

    ''' <summary>
    ''' Binds the control to unit eNo and repaints it from the set data. DispRm runs after SetName
    ''' and writes the rack labels again, clearing them for filled slots whose kind is not an RM200M
    ''' kind.
    ''' </summary>
    Public Sub Init(ByVal eNo As Integer)

        VM3000E_No = eNo
        ' Example: eNo 1 gives m_EIdx 0, the first entry of Configuration.Ve.
        m_EIdx = eNo - 1

        CreateContextMenuStrip()
        SetName()
        DispRm()
        DispSystem()
    End Sub

#Region "デバイスのコントロール設定"
    ''' <summary>
    ''' スロットにコントロール設定（デバイス設定無し）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlToTable()

        ' Every panel and label gets the same dark background. LabelAmp is set again further down
        ' to Transparent, and that is the value that stays.
        Me.BackColor = m_BackColor
        Me.PanelBack.BackColor = m_BackColor
        Me.PanelVM3000E.BackColor = Me.m_BackColor
        Me.PanelAmp.BackColor = m_BackColor
        Me.LabelAmp.BackColor = m_BackColor
        Me.LabelVM3000E.BackColor = m_BackColor
        ' AutoSize off with AutoEllipsis on keeps the label at its designed width and trims a long
        ' unit name with an ellipsis instead of letting it grow over neighbouring controls.
        Me.LabelVM3000E.AutoSize = False
        Me.LabelVM3000E.AutoEllipsis = True
        Me.LabelAmp.BackColor = System.Drawing.Color.Transparent
        'AmpBox設定
        Me.LabelAmp.AutoSize = False
        Me.LabelAmp.AutoEllipsis = True

        'RM設定
        Me.m_Rm(0) = Me.PanelRm1
        ' Designer controls are copied into arrays so later code can loop by slot index. These
        ' arrays must be filled here before Init or any event handler indexes them.
        Me.m_Rm(1) = Me.PanelRm2
        For i As Integer = LBound(Me.m_Rm) To UBound(Me.m_Rm)
            Me.m_Rm(i).BackColor = m_BackColor
        Next
        Me.m_RmLine(0) = Me.PictureBoxRmLine1
        Me.m_RmLine(1) = Me.PictureBoxRmLine2
        For i As Integer = LBound(Me.m_RmLine) To UBound(Me.m_RmLine)
            Me.m_RmLine(i).BackColor = m_BackColor
        Next
        Me.m_RmName(0) = Me.LabelRm1
        Me.m_RmName(1) = Me.LabelRm2
        For i As Integer = LBound(Me.m_RmName) To UBound(Me.m_RmName)
            Me.m_RmName(i).AutoSize = False
            Me.m_RmName(i).AutoEllipsis = True
            Me.m_RmName(i).BackColor = m_BackColor
        Next
        Me.m_RmId(0) = Me.LabelRmId1
        Me.m_RmId(1) = Me.LabelRmId2
        For i As Integer = LBound(Me.m_RmId) To UBound(Me.m_RmId)
            Me.m_RmId(i).AutoSize = False
            Me.m_RmId(i).AutoEllipsis = True
            Me.m_RmId(i).BackColor = m_BackColor
        Next

        'OUTPUTボックス設定
        Me.m_LabelOutput(0) = Me.LabelOutput1
        ' The six output labels get their text in SetName. With AutoEllipsis, a long output name
        ' is trimmed to the label width.
        Me.m_LabelOutput(1) = Me.LabelOutput2
        Me.m_LabelOutput(2) = Me.LabelOutput3
        Me.m_LabelOutput(3) = Me.LabelOutput4
        Me.m_LabelOutput(4) = Me.LabelOutput5
        Me.m_LabelOutput(5) = Me.LabelOutput6
        For i As Integer = LBound(Me.m_LabelOutput) To UBound(Me.m_LabelOutput)
            Me.m_LabelOutput(i).AutoSize = False
            Me.m_LabelOutput(i).AutoEllipsis = True
            Me.m_LabelOutput(i).BackColor = m_BackColor
        Next

        'PanelSpeakerボックス
        Me.m_PanelSpeaker(0) = Me.PanelSpeaker1
        Me.m_PanelSpeaker(1) = Me.PanelSpeaker2
        Me.m_PanelSpeaker(2) = Me.PanelSpeaker3
        Me.m_PanelSpeaker(3) = Me.PanelSpeaker4
        Me.m_PanelSpeaker(4) = Me.PanelSpeaker5
        Me.m_PanelSpeaker(5) = Me.PanelSpeaker6
        For i As Integer = LBound(Me.m_PanelSpeaker) To UBound(Me.m_PanelSpeaker)
            Me.m_PanelSpeaker(i).BackColor = m_BackColor
        Next

        'PanelAttボックス
        Me.m_PanelAtt(0) = Me.PanelAtt1
        Me.m_PanelAtt(1) = Me.PanelAtt2
        Me.m_PanelAtt(2) = Me.PanelAtt3
        Me.m_PanelAtt(3) = Me.PanelAtt4
        Me.m_PanelAtt(4) = Me.PanelAtt5
        Me.m_PanelAtt(5) = Me.PanelAtt6
        For i As Integer = LBound(Me.m_PanelAtt) To UBound(Me.m_PanelAtt)
            Me.m_PanelAtt(i).BackColor = m_BackColor
        Next

    End Sub
#End Region

#Region "基本装置の表示・非表示"
    ''' <summary>
    ''' RM表示設定
    ''' </summary>
    ''' <param name="bVal"></param>
    ''' <remarks></remarks>
    Public Sub SetVisibleRm(ByVal bVal As Boolean)

        ' Shows or hides every element of both slots together (panel, line, name and ID), without
        ' looking at the set data.
        Dim i As Integer = 0
        For i = LBound(Me.m_Rm) To UBound(Me.m_Rm)
            Me.m_Rm(i).Visible = bVal
        Next
        For i = LBound(Me.m_RmLine) To UBound(Me.m_RmLine)
            Me.m_RmLine(i).Visible = bVal
        Next
        For i = LBound(Me.m_RmName) To UBound(Me.m_RmName)
            Me.m_RmName(i).Visible = bVal
        Next
        For i = LBound(Me.m_RmId) To UBound(Me.m_RmId)
            Me.m_RmId(i).Visible = bVal
        Next

    End Sub

    Public Sub SetVisibleRm()

        ' Only the slot panels change: a slot whose kind is NONE is hidden and any other is shown,
        ' while lines and labels keep their state. When an add ends, this hides the slot that was
        ' shown for the add if nothing was placed in it.
        Dim i As Integer = 0

        For i = LBound(Me.m_Rm) To UBound(Me.m_Rm)
            'RMの表示処理
            If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(i) = enumDeviceKind.NONE Then
                Me.m_Rm(i).Visible = False
            Else
                Me.m_Rm(i).Visible = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' アンプ（AMP）表示設定
    ''' </summary>
    ''' <param name="bVal"></param>
    ''' <remarks></remarks>
    Private Sub SetVisibleAmp(ByVal bVal As Boolean)
        ' Called from DispSystem, which decides the value from SystemType.
        Me.PanelAmp.Visible = bVal
    End Sub

    ''' <summary>
    ''' 外部減衰器のパネル表示設定
    ''' </summary>
    ''' <param name="bVal"></param>
    ''' <remarks></remarks>
    Private Sub SetVisibleAtt(ByVal bVal As Boolean)

        ' Applies one visibility to all six attenuator panels. DisplayAtt sets visibility per
        ' panel instead.
        Dim i As Integer = 0
        For i = LBound(Me.m_PanelAtt) To UBound(Me.m_PanelAtt)
            Me.m_PanelAtt(i).Visible = bVal
        Next
    End Sub

    ''' <summary>
    ''' ローカルインプットボタン設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLocalInput()
        ' The index is computed from m_VM3000E_No rather than m_EIdx; both agree once Init has
        ' run.
        Dim idx As Integer = Me.m_VM3000E_No - 1
        ' A value of 0 hides the three connection lines and the icon and shows the unchecked
        ' image. Any other value shows them with the checked image, matching the toggle in
        ' PanelLocalInputBtn_MouseClick.
        If Me.m_SetData.Configuration.Ve(idx).LocalInput = 0 Then
            Me.PictureBoxLineLocalInputV.Visible = False
            Me.PictureBoxLineLocalInputH.Visible = False
            Me.PictureBoxLineLocalInputH2.Visible = False
            Me.PanelLocalInputIcon.Visible = False
            Me.PanelLocalInputBtn.BackgroundImage = My.Resources.check_off
        Else
            Me.PictureBoxLineLocalInputV.Visible = True
            Me.PictureBoxLineLocalInputH.Visible = True
            Me.PictureBoxLineLocalInputH2.Visible = True
            Me.PanelLocalInputIcon.Visible = True
            Me.PanelLocalInputBtn.BackgroundImage = My.Resources.check_on
        End If
    End Sub
#End Region

#Region "ライン反映･名称反映"

    ''' <summary>
    ''' EOLライン設定（デフォルト値反映）
    ''' </summary>
    ''' <param name="Val"></param>
    ''' <remarks></remarks>
    Private Sub SetVisibleEOL(ByVal Val As enumEOL, ByVal bNext As Boolean)

        ' Layout is suspended while fifteen controls change visibility, then resumed with a forced
        ' layout pass, so the control re-arranges once instead of once per change.
        Me.SuspendLayout()
        ' Each known mode sets all fifteen controls. NOT_USED hides everything. EachOutput shows
        ' the six lines and six EL panels with no verticals. EachDevice shows the six lines, the
        ' first vertical and only PanelEL1. System shows the lines and the first two verticals
        ' with no EL panels. Any other value leaves the controls as they were.
        Select Case Val
            Case enumEOL.NOT_USED
                Me.PictureBoxELLine1.Visible = False
                Me.PictureBoxELLine2.Visible = False
                Me.PictureBoxELLine3.Visible = False
                Me.PictureBoxELLine4.Visible = False
                Me.PictureBoxELLine5.Visible = False
                Me.PictureBoxELLine6.Visible = False
                Me.PictureBoxELLineVertical.Visible = False
                Me.PictureBoxELLineVertical2.Visible = False
                Me.PictureBoxELLineVertical3.Visible = False
                Me.PanelEL1.Visible = False
                Me.PanelEL2.Visible = False
                Me.PanelEL3.Visible = False
                Me.PanelEL4.Visible = False
                Me.PanelEL5.Visible = False
                Me.PanelEL6.Visible = False
            Case enumEOL.EachOutput
                Me.PictureBoxELLine1.Visible = True
                Me.PictureBoxELLine2.Visible = True
                Me.PictureBoxELLine3.Visible = True
                Me.PictureBoxELLine4.Visible = True
                Me.PictureBoxELLine5.Visible = True
                Me.PictureBoxELLine6.Visible = True
                Me.PictureBoxELLineVertical.Visible = False
                Me.PictureBoxELLineVertical2.Visible = False
                Me.PictureBoxELLineVertical3.Visible = False
                Me.PanelEL1.Visible = True
                Me.PanelEL2.Visible = True
                Me.PanelEL3.Visible = True
                Me.PanelEL4.Visible = True
                Me.PanelEL5.Visible = True
                Me.PanelEL6.Visible = True
            Case enumEOL.EachDevice
                Me.PictureBoxELLine1.Visible = True
                Me.PictureBoxELLine2.Visible = True
                Me.PictureBoxELLine3.Visible = True
                Me.PictureBoxELLine4.Visible = True
                Me.PictureBoxELLine5.Visible = True
                Me.PictureBoxELLine6.Visible = True
                Me.PictureBoxELLineVertical.Visible = True
                Me.PictureBoxELLineVertical2.Visible = False
                Me.PictureBoxELLineVertical3.Visible = False
                Me.PanelEL1.Visible = True
                Me.PanelEL2.Visible = False
                Me.PanelEL3.Visible = False
                Me.PanelEL4.Visible = False
                Me.PanelEL5.Visible = False
                Me.PanelEL6.Visible = False
            Case enumEOL.System
                Me.PictureBoxELLine1.Visible = True
                Me.PictureBoxELLine2.Visible = True
                Me.PictureBoxELLine3.Visible = True
                Me.PictureBoxELLine4.Visible = True
                Me.PictureBoxELLine5.Visible = True
                Me.PictureBoxELLine6.Visible = True
                Me.PictureBoxELLineVertical.Visible = True
                Me.PictureBoxELLineVertical2.Visible = True
                ' bNext arrives from DispSystem as CmnVeNumber > VM3000E_No. With CmnVeNumber 3,
                ' units 1 and 2 show the third vertical leading to the next unit, and unit 3 hides
                ' it.
                Me.PictureBoxELLineVertical3.Visible = bNext
                Me.PanelEL1.Visible = False
                Me.PanelEL2.Visible = False
                Me.PanelEL3.Visible = False
                Me.PanelEL4.Visible = False
                Me.PanelEL5.Visible = False
                Me.PanelEL6.Visible = False
        End Select
        Me.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' 名称のセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetName()

        Dim i As Integer = 0
        Dim j As Integer = 0

        ' The unit name comes from the set data for this unit. The amplifier label always comes
        ' from the language class.
        Me.LabelVM3000E.Text = m_SetData.Configuration.Ve(m_EIdx).EName
        Me.LabelAmp.Text = ClsLanguage.LabelSubAmp

        'Rmの名前設定
        For j = LBound(Me.m_RmName) To UBound(Me.m_RmName)
            ' Empty slots keep whatever text their labels already hold. DeleteRm, called from
            ' DispRm, clears them only when the panel still shows an image.
            If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(j) = enumDeviceKind.NONE Then
                '設定無し（何もすることなし）
            Else
                Me.m_RmName(j).Text = m_SetData.Configuration.Ve(m_EIdx).RmName(j)
            End If
        Next

        'RmIDの設定
        For j = LBound(Me.m_RmId) To UBound(Me.m_RmId)
            If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(j) = enumDeviceKind.NONE Then
                '設定無し
            Else
                ' RM_ID is used as a String.Format pattern, with the stored ID as its only
                ' argument.
                Me.m_RmId(j).Text = String.Format(RM_ID, m_SetData.Configuration.Ve(m_EIdx).RmId(j))
            End If
        Next

        'Outputボックスの名前設定
        For i = LBound(Me.m_LabelOutput) To UBound(Me.m_LabelOutput)
            ' Output label i takes the name stored for this unit's output i, so the naming data
            ' must hold six entries for the unit.
            Me.m_LabelOutput(i).Text = m_SetData.Naming.E(m_EIdx)(i).Name
        Next

        'LocalInput
        Me.LabelLocalInput.Text = ClsLanguage.LabelLocalInput

        'フォント設定
        Me.Font = ClsLanguage.Font9
        ' The control font is set first so child controls that inherit it follow. The unit label,
        ' output labels and local input label are then set to bold explicitly.
        Me.LabelVM3000E.Font = ClsLanguage.Font9Bold
        For i = LBound(Me.m_LabelOutput) To UBound(Me.m_LabelOutput)
            Me.m_LabelOutput(i).Font = ClsLanguage.Font9Bold
        Next
        Me.LabelLocalInput.Font = ClsLanguage.Font9Bold

    End Sub

#End Region

#Region "Rmの表示確認"
    ''' <summary>
    ''' Rmの表示･非表示の確認
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DispRm()
        ' An empty slot is cleared through DeleteRm. An RM200M kind gets the rack image, its name
        ' and its formatted ID. Any other kind has its name and ID labels cleared but keeps
        ' whatever image the panel already shows. Every filled slot then has its line redrawn.
        Dim i As Integer = 0
        'Rm表示検索
        For i = LBound(Me.m_Rm) To UBound(Me.m_Rm)

            If Me.m_SetData.Configuration.Ve(m_EIdx).RmKind(i) = enumDeviceKind.NONE Then
                '設定無し
                Me.DeleteRm(i)
            Else
                'Rmの種類検索
                Select Case Me.m_SetData.Configuration.Ve(m_EIdx).RmKind(i)
                    Case enumDeviceKind.RM200M1, enumDeviceKind.RM200M2, _
                         enumDeviceKind.RM200M3, enumDeviceKind.RM200M4
                        Me.m_Rm(i).BackgroundImage = My.Resources.RM_200M
                        Me.m_RmName(i).Text = m_SetData.Configuration.Ve(Me.m_EIdx).RmName(i)
                        Me.m_RmId(i).Text = String.Format(RM_ID, m_SetData.Configuration.Ve(m_EIdx).RmId(i))
                    Case Else
                        Me.m_RmName(i).Text = ""
                        Me.m_RmId(i).Text = ""
                End Select
                ' For a filled slot, DrawRmLineSelRm draws the white line whatever disp is, so
                ' this paints the connected state.
                Me.DrawRmLineSelRm(1, i, 1)
            End If
        Next
        SetRmBoxEnabled()
    End Sub

#End Region

#Region "EOL･アンプ･ATT表示確認"
    ''' <summary>
    ''' EOL･AMP･ATTの表示・非表示の確認
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DispSystem()
        'ユニット間
        Me.PictureBoxUnitCnct1.Visible = True
        ' The connector to the next unit is hidden only on the unit whose number equals
        ' CmnVeNumber. With CmnVeNumber 2, unit 2 hides it and unit 1 shows it.
        If VM3000E_No = m_SetData.Configuration.CmnVeNumber Then
            Me.PictureBoxUnitCnct2.Visible = False
        Else
            Me.PictureBoxUnitCnct2.Visible = True
        End If
        'AMP表示検索
        Select Case m_SetData.Configuration.SystemType
            ' Only SystemType 2 shows the amplifier panel. Values 0 and 1 hide it, and any other
            ' value leaves it as it was.
            Case 0 : SetVisibleAmp(False)
            Case 1 : SetVisibleAmp(False)
            Case 2 : SetVisibleAmp(True)
        End Select
        'ATT表示
        Call DisplayAtt(-1)
        'EOL表示
        Call SetVisibleEOL(CType(m_SetData.Configuration.CmnEOL, enumEOL), (m_SetData.Configuration.CmnVeNumber > Me.VM3000E_No))
        'LocalInput
        Call SetLocalInput()
    End Sub

#End Region

#Region "RM用ContextMenuStripのコントロール設定"
    Private Sub CreateContextMenuStrip()
        Dim i As Integer = 0

        ' The strip is emptied first, so calling Init again still leaves exactly one item, the
        ' delete entry.
        If ContextMenuStrip1.Items.Count <> 0 Then ContextMenuStrip1.Items.Clear()
        'ContextMenu2 Myカードメニュー
        ContextMenuStrip1.Items.Add(ClsLanguage.ContextMenuStripDelete)

        ' Both slot panels share this one strip. The click handler tells them apart through
        ' SourceControl.
        For i = LBound(m_Rm) To UBound(m_Rm)
            Me.m_Rm(i).ContextMenuStrip = ContextMenuStrip1
        Next

    End Sub

#End Region

#Region "RM拡大表示描画処理・削除・Freeの四角イベント（長方形･ライン）"

    ''' <summary>
    ''' 四角を描く
    ''' </summary>
    ''' <remarks>四角を描く</remarks>
    Private Sub DrawRmRect(ByVal rm As System.Windows.Forms.Panel, _
                           ByVal penW As Integer)

        ' Draws through CreateGraphics straight onto the panel's screen surface, so the rectangle
        ' is not kept. Any repaint, such as the Refresh in DeleteRmRectLine or DragLeave, removes
        ' it.
        Dim drawRect As Rectangle = Nothing
        Dim g As System.Drawing.Graphics = Nothing
        Dim drawPen As System.Drawing.Pen = Nothing
        Dim myOffset As New Rectangle

        drawPen = New System.Drawing.Pen(Me.m_RmSelectingColor, penW)
        drawRect = rm.ClientRectangle     '四角を描くエリアを取得
        g = rm.CreateGraphics              'Graphicsオブジェクトを取得
        'オフセット
        myOffset.X = drawRect.X + 1
        myOffset.Y = drawRect.Y + 1
        myOffset.Width = drawRect.Width - 2
        myOffset.Height = drawRect.Height - 2
        g.DrawRectangle(drawPen, myOffset)  '長方形の描画

        If Not drawPen Is Nothing Then drawPen.Dispose()
        If Not g Is Nothing Then g.Dispose()

    End Sub

#End Region

#Region "RMラインの描画処理（制限有り）"

    ''' <summary>
    ''' 有効Rm2が存在するか
    ''' </summary>
    ''' <returns></returns>
    Private Function isRMLine() As Boolean
        Dim i As Integer = 0
        isRMLine = False
        For i = 0 To -1
            If m_SetData.Configuration.Ve(m_EIdx).RmKind(i) <> enumDeviceKind.NONE Then
                isRMLine = True
                Exit For
            End If
        Next
    End Function

    Private Function isRmSelect(ByVal rmIdx As Integer) As Boolean
        Dim i As Integer = 0
        isRmSelect = False
        ' Returns True only while a slot has been chosen (m_SelRmNum above 0) and rmIdx equals
        ' m_SelRm. Because m_SelRmNum is at most 1, the loop makes a single comparison.
        If m_SelRmNum > 0 Then
            For i = 0 To m_SelRmNum - 1
                If rmIdx = m_SelRm Then
                    isRmSelect = True
                    Exit For
                End If
            Next
        End If
    End Function
#End Region

#Region "RMライン描画 SelectRM用（必要なとき指定する）ジャンパーケーブルで繋げる"

    ''' <summary>
    ''' RMライン描画 SelectRM用（必要なとき指定する）
    ''' </summary>
    ''' <param name="disp">0：黒く塗りつぶす（設定前）
    '''                    1：赤枠で塗りつぶす（設定前）
    '''                    それ以外：白く塗りつぶす（設定後）</param>
    ''' <param name="selRmIdx">ユニット上に存在するラックのインデックス</param>
    ''' <remarks>四角を描く
    ''' 0：黒く塗りつぶす（設定前）
    ''' 1：赤枠で塗りつぶす（設定前）
    ''' それ以外：白く塗りつぶす（設定後）
    ''' </remarks>
    Private Sub DrawRmLineSelRm(ByVal disp As Integer, ByVal selRmIdx As Integer, ByVal penW As Integer)

        Dim drawRect As Rectangle = Nothing
        Dim g As System.Drawing.Graphics = Nothing
        Dim rmLineStartX As Integer = 0
        Dim rmLineStartY As Integer = 0
        Dim rmLineEndX As Integer = 0
        Dim rmLineEndY As Integer = 0
        Dim existRmCntIdx As Integer = 0            '存在するラックのカウンタ変数
        Dim rmCntLoopi As Integer = 0               'ラックのカウンタ変数
        Dim drawPen As System.Drawing.Pen = Nothing
        Dim rectPen As System.Drawing.Pen = Nothing
        Dim delPen As System.Drawing.Pen = Nothing

        ' Three pens are prepared: red for a slot awaiting a rack, white for a filled slot, and
        ' the background color to paint a line out.
        drawPen = New System.Drawing.Pen(Me.m_RmSelectingColor, penW)
        rectPen = New System.Drawing.Pen(Me.m_DispColor, penW)
        delPen = New System.Drawing.Pen(Me.m_BackColor, penW)

        drawRect = Me.m_RmLine(selRmIdx).ClientRectangle     '四角を描くエリアを取得
        ' Each call replaces the line control's background image with a new bitmap of its size, so
        ' any earlier line is discarded and only this call's drawing remains.
        Me.m_RmLine(selRmIdx).BackgroundImage = New Bitmap(Me.m_RmLine(selRmIdx).Width, Me.m_RmLine(selRmIdx).Height)
        g = System.Drawing.Graphics.FromImage(Me.m_RmLine(selRmIdx).BackgroundImage)

        ' The line runs along the top edge of the client area from its left end to its right end.
        ' For a client width of 40 it goes from (0,0) to (40,0).
        rmLineStartX = drawRect.X           'X開始点
        rmLineStartY = drawRect.Y           'Y開始点
        rmLineEndX = rmLineStartX + drawRect.Width 'X終了点
        rmLineEndY = rmLineStartY 'Y終了点

        ' For an empty slot, disp 0 paints the line in the background color and disp 1 paints it
        ' red; any other disp leaves the new bitmap blank. A filled slot gets the white line
        ' whatever disp is.
        If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(selRmIdx) = enumDeviceKind.NONE Then

            Select Case disp
                Case 0
                    Select Case Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(selRmIdx)
                        Case enumDeviceKind.NONE
                            'Rm非表示時黒く塗りつぶす
                            g.DrawLine(delPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)
                        Case Else
                            'すべて白く塗りつぶす
                            g.DrawLine(rectPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)
                    End Select
                Case 1
                    Select Case Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(selRmIdx)
                        Case enumDeviceKind.NONE
                            'Rmライン赤く塗りつぶす
                            g.DrawLine(drawPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)

                        Case Else
                            'すべて白く塗りつぶす
                            g.DrawLine(rectPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)
                    End Select
            End Select
            existRmCntIdx = existRmCntIdx + 1
        Else
            '白く塗りつぶす
            g.DrawLine(rectPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)

        End If

        If Not drawPen Is Nothing Then drawPen.Dispose()
        If Not rectPen Is Nothing Then rectPen.Dispose()
        If Not delPen Is Nothing Then delPen.Dispose()
        If Not g Is Nothing Then g.Dispose()

    End Sub

    ''' <summary>
    ''' Rmラックライン描画処理（自由）
    ''' </summary>
    ''' <param name="selRmIdx">ラックのインデックス（配列）</param>
    ''' <param name="penColor">描画する色をColorで指定</param>
    ''' <remarks>Rmラックライン描画処理（自由）</remarks>
    Private Sub DrawRmLineSelRmFree(ByVal selRmIdx As Integer, ByVal penColor As Drawing.Color, _
                                       ByVal penW As Integer)

        Dim drawRect As Rectangle = Nothing
        Dim g As System.Drawing.Graphics = Nothing
        Dim rmLineStartX As Integer = 0
        Dim rmLineStartY As Integer = 0
        Dim rmLineEndX As Integer = 0
        Dim rmLineEndY As Integer = 0
        Dim existRmCntIdx As Integer = 0                          '存在するラックのカウンタ変数
        Dim rmCntLoopi As Integer = 0                        'ラックのカウンタ変数
        Dim freePen As System.Drawing.Pen = Nothing

        ' Uses the same geometry and the same fresh bitmap as DrawRmLineSelRm, but draws one line
        ' in the caller's color without consulting the set data.
        freePen = New System.Drawing.Pen(penColor, penW)

        drawRect = Me.m_RmLine(selRmIdx).ClientRectangle     '四角を描くエリアを取得
        Me.m_RmLine(selRmIdx).BackgroundImage = New Bitmap(Me.m_RmLine(selRmIdx).Width, Me.m_RmLine(selRmIdx).Height)
        g = System.Drawing.Graphics.FromImage(Me.m_RmLine(selRmIdx).BackgroundImage)

        rmLineStartX = drawRect.X           'X開始点
        rmLineStartY = drawRect.Y           'Y開始点
        rmLineEndX = rmLineStartX + drawRect.Width 'X終了点
        rmLineEndY = rmLineStartY 'Y終了点

        'Rmラックライン描画
        g.DrawLine(freePen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)

        If Not freePen Is Nothing Then freePen.Dispose()
        If Not g Is Nothing Then g.Dispose()

    End Sub

    ''' <summary>
    ''' RMライン描画 すべてのRM（黒く塗りつぶす） 
    ''' </summary>
    ''' <param name="disp">0：黒く塗りつぶす（設定前）
    ''' 1：赤枠で塗りつぶす（設定前）
    ''' それ以外：白く塗りつぶす（設定後）</param>
    ''' <remarks>RMライン描画 すべてのRM（黒く塗りつぶす） 
    ''' 0：黒く塗りつぶす（設定前）
    ''' 1：赤枠で塗りつぶす（設定前）
    ''' それ以外：白く塗りつぶす（設定後）
    ''' </remarks>
    Private Sub DrawRmLine(ByVal disp As Integer, ByVal penW As Integer)
        Dim drawRect As Rectangle = Nothing
        Dim g As System.Drawing.Graphics = Nothing
        Dim rmLineStartX As Integer = 0
        Dim rmLineStartY As Integer = 0
        Dim rmLineEndX As Integer = 0
        Dim rmLineEndY As Integer = 0
        Dim existRmCntIdx As Integer = 0                          '存在するラックのカウンタ変数
        Dim rmCntLoopi As Integer = 0                        'ラックのカウンタ変数
        Dim drawPen As System.Drawing.Pen = Nothing
        Dim rectPen As System.Drawing.Pen = Nothing
        Dim delPen As System.Drawing.Pen = Nothing

        ' Redraws both slots' lines in one pass, following the same rules as DrawRmLineSelRm.
        ' Every caller here passes disp 0, so the red line of an add becomes background color on
        ' an empty slot and white on a filled one.
        drawPen = New System.Drawing.Pen(Me.m_RmSelectingColor, penW)
        rectPen = New System.Drawing.Pen(Me.m_DispColor, penW)
        delPen = New System.Drawing.Pen(Me.m_BackColor, penW)

        For rmCntLoopi = LBound(Me.m_Rm) To UBound(Me.m_Rm)

            '四角を描くエリアを取得
            drawRect = Me.m_RmLine(rmCntLoopi).ClientRectangle
            Me.m_RmLine(rmCntLoopi).BackgroundImage = New Bitmap(Me.m_RmLine(rmCntLoopi).Width, Me.m_RmLine(rmCntLoopi).Height)
            'Graphicsオブジェクトを取得
            g = System.Drawing.Graphics.FromImage(Me.m_RmLine(rmCntLoopi).BackgroundImage)

            rmLineStartX = drawRect.X           'X開始点
            rmLineStartY = drawRect.Y           'Y開始点
            rmLineEndX = rmLineStartX + drawRect.Width 'X終了点
            rmLineEndY = rmLineStartY 'Y終了点

            If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(rmCntLoopi) = enumDeviceKind.NONE Then

                Select Case disp
                    Case 0
                        Select Case Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(rmCntLoopi)
                            Case enumDeviceKind.NONE

                                ' When isRmLeft reports a rack to the left, the line is drawn
                                ' white through DrawRmLineSelRmFree and brought to the front
                                ' instead of being painted out.
                                If isRmLeft(rmCntLoopi) Then
                                    Me.DrawRmLineSelRmFree(rmCntLoopi, Me.m_DispColor, 1)
                                    Me.m_RmLine(rmCntLoopi).BringToFront()
                                Else
                                    'Rm非表示時黒く塗りつぶす
                                    g.DrawLine(delPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)
                                End If
                            Case Else
                                'すべて白く塗りつぶす
                                g.DrawLine(rectPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)
                        End Select
                    Case 1

                        Select Case Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(rmCntLoopi)
                            Case enumDeviceKind.NONE
                                'Rmライン赤く塗りつぶす
                                g.DrawLine(drawPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)

                            Case Else
                                'すべて白く塗りつぶす
                                g.DrawLine(rectPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)
                        End Select
                End Select
                existRmCntIdx = existRmCntIdx + 1
            Else
                '白く塗りつぶす
                g.DrawLine(rectPen, rmLineStartX, rmLineStartY, rmLineEndX, rmLineEndY)
            End If

        Next

        If Not drawPen Is Nothing Then drawPen.Dispose()
        If Not rectPen Is Nothing Then rectPen.Dispose()
        If Not delPen Is Nothing Then delPen.Dispose()
        If Not g Is Nothing Then g.Dispose()

    End Sub

    ''' <summary>
    ''' ラックの四角を閉じて塗りつぶす処理
    ''' </summary>
    ''' <remarks>ラックの四角を閉じて塗りつぶす処理</remarks>
    Private Sub DeleteRmRectLine()

        Dim i As Integer = 0

        ' Refresh repaints each slot panel, which removes a rectangle drawn through
        ' CreateGraphics. Clearing the line images removes both lines, and callers redraw them
        ' afterwards with DrawRmLine.
        For i = LBound(Me.m_Rm) To UBound(Me.m_Rm)
            Me.m_Rm(i).Refresh()
            Me.m_RmLine(i).BackgroundImage = Nothing
        Next

    End Sub

#End Region

#Region "RM設定関連"

    ''' <summary>
    ''' ラック(RM200M,RM300MF)種別設定（左... 1 ... RM   右... 4 ... RM1)
    ''' </summary>
    ''' <param name="rmIdx">ラックのインデックス(Array)</param>
    ''' <remarks>ラック(RM200M,RM300MF)種別設定（左... 1 ... RM   右... 4 ... RM1) </remarks>
    Private Sub SetRmKind(ByVal rmIdx As Integer)
        ' rmList maps each kind already placed, as text, to its slot number. Only membership by
        ' kind is checked later.
        Dim rmList As New Collections.Hashtable
        Dim listCnt As Integer = 0
        Dim rmKindSetIdx As String = ""
        Dim settingKey As String = ""
        Dim allKey As Boolean = False

        '設定済みのラック種別を取得
        For listCnt = 0 To 1
            ' Only nonzero kinds are collected. The two slots must hold different kinds, because
            ' Hashtable.Add throws ArgumentException for a key that is already present.
            If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(listCnt) <> 0 Then
                rmKindSetIdx = Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(listCnt).ToString
                settingKey = listCnt.ToString
                rmList.Add(rmKindSetIdx, settingKey)
            End If
        Next

        'ラックナンバーが最大数以上の時、処理を行わない
        If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmNumber >= LOCAL_RM_NUMBER_MAX Then Exit Sub

        ' This point is reached only while RmNumber is below LOCAL_RM_NUMBER_MAX, the same state
        ' in which EventHandlerRmBox allows an add. Kind 6 is tried, then 7, and the first kind
        ' neither slot holds is written to rmIdx: if slot 0 already holds 6, slot rmIdx gets 7.
        ' RmNumber goes up by one per kind written, and DeleteRmKind takes it down again.
        For listCnt = 0 To 1
            rmKindSetIdx = (6 + listCnt).ToString
            allKey = False
            If rmList.Contains(rmKindSetIdx) Then
                '値が格納されている場合
                allKey = True
            End If
            If Not allKey Then
                '空欄見つかる
                Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(rmIdx) = Integer.Parse(rmKindSetIdx)
                Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmNumber = Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmNumber + 1
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' ドラッグドロップによってラックを消した場合
    ''' </summary>
    ''' <param name="rmIdx">ラックのインデックス(Array)</param>
    ''' <remarks></remarks>
    Private Sub DeleteRmKind(ByVal rmIdx As Integer)

        ' Clears the slot's kind and ID and takes one from RmNumber without checking that the slot
        ' was filled. It must therefore be called only for a slot that holds a rack, as the
        ' context menu handler ensures by checking the panel image first.
        Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(rmIdx) = enumDeviceKind.NONE
        Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmId(rmIdx) = 0
        Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmNumber = Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmNumber - 1
    End Sub

    ''' <summary>
    ''' BackColorしたRmラインを消す
    ''' </summary>
    ''' <remarks>BackColorしたRmラインを消す</remarks>
    Private Sub DeleleBackColorRmLine()
        Dim cnt As Integer = 0
        Dim i As Integer = 0
        ' Removes the line image of every slot whose kind is NONE; filled slots keep theirs.
        For i = LBound(Me.m_Rm) To UBound(Me.m_Rm)
            If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(i) = enumDeviceKind.NONE Then
                'Rm非表示の場合
                Me.m_RmLine(i).BackgroundImage = Nothing
                cnt = cnt + 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' ラック1、ラック2のIDナンバーを決める
    ''' </summary>
    ''' <param name="rmIdx">ラックのインデックス(Array)</param>
    ''' <remarks>ラック1、ラック2のIDナンバーを決める</remarks>
    Private Sub SetRmId(ByVal rmIdx As Integer, ByVal rmType As Integer)

        ' rmList holds the IDs already used by racks of the requested type, keyed by ID text, so
        ' the search below can skip them.
        Dim rmList As New Collections.Hashtable
        Dim loopCnt As Integer = 0
        Dim setKey As Boolean = False
        Dim key As Integer = 0
        Dim cnt As Integer = 0

        Dim rmInfoIdx As String = ""
        Dim storageKey As String = ""


        setKey = False
        key = 0
        cnt = 0
        'マイナスされているものは、基本装置があって追加された場合
        For loopCnt = 0 To 0
            Select Case rmType
                Case 0
                    Select Case Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(loopCnt)
                        Case enumDeviceKind.RM300MF1, enumDeviceKind.RM300MF2, enumDeviceKind.RM300MF3, enumDeviceKind.RM300MF4
                            'マイナスのラックがあった場合もう一度その判断をしないといけない.
                            rmInfoIdx = Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmId(loopCnt).ToString
                            storageKey = loopCnt.ToString
                            rmList.Add(rmInfoIdx, storageKey)
                    End Select
                Case 1
                    Select Case Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(loopCnt)
                        Case enumDeviceKind.RM200M1, enumDeviceKind.RM200M2, enumDeviceKind.RM200M3, enumDeviceKind.RM200M4
                            'マイナスのラックがあった場合もう一度その判断をしないといけない.
                            rmInfoIdx = Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmId(loopCnt).ToString
                            storageKey = loopCnt.ToString
                            rmList.Add(rmInfoIdx, storageKey)
                    End Select
            End Select
        Next

        Select Case rmType
            Case 0
                ' The first ID not yet in use, counting from 1, is written to slot rmIdx. With slot
                ' 0 holding an RM200M with ID 1 and rmType 1, slot 1 gets ID 2 and its name and ID
                ' labels are set to match.
                For loopCnt = 0 To 3
                    ' For rmType 0, IDs 1 to 4 are tried in order. When all four are taken,
                    ' nothing is written.
                    rmInfoIdx = (loopCnt + 1).ToString
                    setKey = False
                    '該当するキーが見つかった場合変数に代入する。
                    If rmList.Contains(rmInfoIdx) Then
                        setKey = True
                    End If
                    If Not setKey Then
                        '空欄を見つかった場合(Rm1から順に捜している為)
                        '適当なRmIdに対して、左側から入れていく。
                        Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmId(rmIdx) = loopCnt + 1
                        'Rm300MF時
                        Me.m_RmId(rmIdx).Text = String.Format(RM_ID, m_SetData.Configuration.Ve(m_EIdx).RmId(rmIdx))
                        ' Only the label is set in this branch. Unlike the rmType 1 branch, RmName
                        ' in the set data is not written.
                        Me.m_RmName(rmIdx).Text = ClsLanguage.LabelRM300MF & m_SetData.Configuration.Ve(m_EIdx).RmId(rmIdx)
                        Exit For
                    End If
                Next
            Case 1
                ' For rmType 1, IDs 1 and 2 are tried, one for each slot. Any rmType other than 0
                ' or 1 changes nothing.
                For loopCnt = 0 To 1
                    rmInfoIdx = (loopCnt + 1).ToString
                    setKey = False
                    '該当するキーが見つかった場合変数に代入する。
                    If rmList.Contains(rmInfoIdx) Then
                        setKey = True
                    End If
                    If Not setKey Then
                        '空欄を見つかった場合(Rm1から順に捜している為)
                        '適当なRmIdに対して、左側から入れていく。
                        Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmId(rmIdx) = loopCnt + 1
                        'Rm200M時
                        Me.m_RmId(rmIdx).Text = String.Format(RM_ID, m_SetData.Configuration.Ve(m_EIdx).RmId(rmIdx))
                        Me.m_RmName(rmIdx).Text = ClsLanguage.LabelRM200M & m_SetData.Configuration.Ve(m_EIdx).RmId(rmIdx)
                        ' The built label text is also stored as RmName, which SetName and DispRm
                        ' read back on the next Init.
                        m_SetData.Configuration.Ve(m_EIdx).RmName(rmIdx) = Me.m_RmName(rmIdx).Text
                        Exit For
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' RmIdの削除を行う
    ''' </summary>
    ''' <param name="rmIdx">削除RmIdx</param>
    ''' <remarks></remarks>
    Private Sub DeleteRmId(ByVal rmIdx As Integer)

        ' Clears the stored ID and the ID label only. Kind, name and image are handled by the
        ' callers.
        Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmId(rmIdx) = 0
        Me.m_RmId(rmIdx).Text = ""

    End Sub

#End Region

#Region "ContextMenuStripイベントプロシージャ（Rmカード）"
    ''' <summary>
    ''' ContextMenuStripイベントプロシージャ（Rmカード）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        Dim sourceControl As String = ""
        Dim rmBox As Panel = Nothing
        Dim rmIdx As Integer = 0
        Dim exitMsg As String = ""
        '判定
        Dim sender2 As System.Windows.Forms.ContextMenuStrip = Nothing

        ' SourceControl is the slot panel that opened the menu, because the strip is attached only
        ' to the two slot panels. rmIdx is the number GetStringNumber returns for that panel's
        ' name, less one.
        sender2 = CType(sender, System.Windows.Forms.ContextMenuStrip)
        sourceControl = sender2.SourceControl.Name
        rmBox = DirectCast(sender2.SourceControl, Panel)
        rmIdx = GetStringNumber(rmBox.Name) - 1

        'ラックが設定されている場合
        If Not rmBox.BackgroundImage Is Nothing Then

            ' Nothing is removed from an empty slot. A confirmed delete clears the data, image,
            ' name and ID, then redraws all rack lines. The menu is closed before the question,
            ' which Mono would otherwise show under a menu left open.
            sender2.Close()
            If ShowQuestion(exitMsg, Me) = Windows.Forms.DialogResult.Yes Then
                '消し処理（背景画像消去･消去カウント更新（廃止）･ラックの設定消去）
                DeleteRmKind(rmIdx)
                '背景削除（消去）
                rmBox.BackgroundImage = Nothing
                '名前削除（消去）
                Me.m_RmName(rmIdx).Text = ""
                'Rmの情報表示削除（消去）
                DeleteRmId(rmIdx)
                '赤いラインを消す（BackColor）
                DrawRmLine(0, 1)
            End If

        End If
        ' Runs even when the slot was empty or the question was declined.
        SetRmBoxEnabled()
    End Sub
#End Region

#Region "VM3000E内の四角イベント"
    Private Sub PanelVM3000E_MouseClick(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles PanelVM3000E.MouseClick
        ' Right clicks return at once. Any other button calls JumpToSelectDisplay with 1, this
        ' unit's number and three -1 arguments.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        'jump
        JumpToSelectDisplay(1, VM3000E_No, -1, -1, -1)
    End Sub
#End Region

#Region "Rm削除イベント"

    ''' <summary>
    ''' Rmドラックドロップ時、右クリック Rm選択→Rm削除
    ''' </summary>
    ''' <param name="rmNoIdx">Rm1,Rm2のインデックス</param>
    ''' <remarks></remarks>
    Private Sub DeleteRm(ByVal rmNoIdx As Integer)
        ' A slot counts as filled here by its panel having a background image, not by RmKind.
        ' DispRm calls this for every slot whose kind is NONE, so a panel still showing an image
        ' is cleared on the screen only: the data (kind and count) is already that of the set data.
        Dim deleteKey As Integer = GetStringNumber(Me.m_Rm(rmNoIdx).Name)
        Dim miniumRmNumber As Integer = 0
        Select Case Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(rmNoIdx)
            Case enumDeviceKind.RM200M1, enumDeviceKind.RM200M2, enumDeviceKind.RM200M3, enumDeviceKind.RM200M4
                miniumRmNumber = 1
            Case enumDeviceKind.RM300MF1, enumDeviceKind.RM300MF2 _
                 , enumDeviceKind.RM300MF3, enumDeviceKind.RM300MF4
                miniumRmNumber = 0
        End Select

        '背景が入っているかerror非表示設定
        If Me.m_Rm(rmNoIdx).BackgroundImage Is Nothing Then
        Else
            '背景削除（消去）
            Me.m_Rm(rmNoIdx).BackgroundImage = Nothing
            '名前削除（消去）
            Me.m_RmName(rmNoIdx).Text = ""
            'Rmの情報表示削除（消去）
            Me.DeleteRmId(rmNoIdx)
            '赤いラインを消す（BackColor）
            Me.DrawRmLine(0, 1)
        End If
    End Sub

#End Region

#Region "HardCopy用(装置単位)"
    ''' <summary>
    ''' Copies each visible attenuator, speaker and end-of-line panel into bmp at its Bounds, which
    ''' are in its parent's coordinates, so bmp must be laid out like that parent. Hidden panels
    ''' leave their area of bmp untouched.
    ''' </summary>
    Public Sub DrawAudioOutputUnit(ByRef bmp As System.Drawing.Bitmap)

        Dim loopCnt As Integer = 0

        For loopCnt = 0 To 5
            If Me.m_PanelAtt(loopCnt).Visible Then
                Me.m_PanelAtt(loopCnt).DrawToBitmap(bmp, Me.m_PanelAtt(loopCnt).Bounds)
            End If
        Next

        ' Speakers are drawn after attenuators and end-of-line panels last, so a later panel
        ' covers an earlier one where their bounds overlap.
        For loopCnt = 0 To 5
            If Me.m_PanelSpeaker(loopCnt).Visible Then
                Me.m_PanelSpeaker(loopCnt).DrawToBitmap(bmp, Me.m_PanelSpeaker(loopCnt).Bounds)
            End If
        Next

        If Me.PanelEL1.Visible Then
            PanelEL1.DrawToBitmap(bmp, PanelEL1.Bounds)
        End If
        If Me.PanelEL2.Visible Then
            PanelEL2.DrawToBitmap(bmp, PanelEL2.Bounds)
        End If
        If Me.PanelEL3.Visible Then
            PanelEL3.DrawToBitmap(bmp, PanelEL3.Bounds)
        End If
        If Me.PanelEL4.Visible Then
            PanelEL4.DrawToBitmap(bmp, PanelEL4.Bounds)
        End If
        If Me.PanelEL5.Visible Then
            PanelEL5.DrawToBitmap(bmp, PanelEL5.Bounds)
        End If
        If Me.PanelEL6.Visible Then
            PanelEL6.DrawToBitmap(bmp, PanelEL6.Bounds)
        End If


    End Sub

#End Region

#Region "減衰器関連"
    ''' <summary>
    ''' シングルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PanelAtt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelAtt1.MouseClick, PanelAtt2.MouseClick, PanelAtt3.MouseClick, PanelAtt4.MouseClick, PanelAtt5.MouseClick, PanelAtt6.MouseClick
        Dim idx As Integer = Me.m_VM3000E_No - 1
        Dim attNo As Integer
        Dim att As System.Windows.Forms.Panel
        ' Only left clicks act, and only while CmnExternalAtt is 2; otherwise the stored flag
        ' stays unchanged.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If Me.m_SetData.Configuration.CmnExternalAtt <> 2 Then Exit Sub
        att = DirectCast(sender, System.Windows.Forms.Panel)
        ' The panel's Tag must hold an integer from 0 to 5. Integer.Parse throws on anything else,
        ' and the value indexes both the flag array and m_PanelAtt through DisplayAtt.
        attNo = Integer.Parse(CStr(att.Tag))
        ' Inverts this output's flag, then redraws only its panel, so the other five keep their
        ' images.
        If Me.m_SetData.Att.E(idx, attNo) = True Then
            Me.m_SetData.Att.E(idx, attNo) = False
        Else
            Me.m_SetData.Att.E(idx, attNo) = True
        End If
        Call Me.DisplayAtt(attNo)
    End Sub

    ''' <summary>
    ''' ダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PanelAtt_DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelAtt1.MouseDoubleClick, PanelAtt2.MouseDoubleClick, PanelAtt3.MouseDoubleClick, PanelAtt4.MouseDoubleClick, PanelAtt5.MouseDoubleClick, PanelAtt6.MouseDoubleClick
        Dim idx As Integer = Me.m_VM3000E_No - 1
        Dim attNo As Integer
        Dim att As System.Windows.Forms.Panel
        ' Repeats the button and mode checks, then passes the event to the single-click handler,
        ' which inverts the flag once more.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If Me.m_SetData.Configuration.CmnExternalAtt <> 2 Then Exit Sub
        att = DirectCast(sender, System.Windows.Forms.Panel)
        attNo = Integer.Parse(CStr(att.Tag))
        'シングルクリックイベント
        Call PanelAtt_MouseClick(sender, e)
    End Sub

    ''' <summary>
    ''' 減衰器の状態を反映する
    ''' </summary>
    ''' <param name="idx">反映する減衰器番号(0～5) ただし、-1の場合は全て反映する</param>
    ''' <remarks></remarks>
    Private Sub DisplayAtt(ByVal idx As Integer)
        ' With idx -1 all six panels, 0 to 5, are redrawn; any other idx redraws only that panel,
        ' which must lie in 0 to 5. Example: DisplayAtt(3) sets both bounds to 3.
        Dim idx_e As Integer = Me.m_VM3000E_No - 1
        Dim stt As Integer = 0
        Dim enn As Integer = 5
        If idx <> -1 Then
            stt = idx
            enn = idx
        End If
        For i As Integer = stt To enn
            Select Case Me.m_SetData.Configuration.CmnExternalAtt
                ' NOT_USED hides the panel and drops its menu. EACH_OUTPUT always shows the plain
                ' ATT image. EACH_DEVICE picks ATT or ATT_None from the stored per-line flag, so
                ' it must be redrawn after Att.E changes, and gives the panel the cmsATT menu.
                Case enumExternalATT.NOT_USED               'Not Used
                    Me.m_PanelAtt(i).Visible = False
                    Me.m_PanelAtt(i).ContextMenuStrip = Nothing
                Case enumExternalATT.EACH_OUTPUT            'Each Output
                    Me.m_PanelAtt(i).BackgroundImage = My.Resources.ATT
                    Me.m_PanelAtt(i).Visible = True
                    Me.m_PanelAtt(i).ContextMenuStrip = Nothing
                Case enumExternalATT.EACH_DEVICE            'Each Device
                    If Me.m_SetData.Att.E(idx_e, i) Then
                        Me.m_PanelAtt(i).BackgroundImage = My.Resources.ATT
                    Else
                        Me.m_PanelAtt(i).BackgroundImage = My.Resources.ATT_None
                    End If
                    Me.m_PanelAtt(i).Visible = True
                    Me.m_PanelAtt(i).ContextMenuStrip = cmsATT
            End Select
        Next
    End Sub

    ''' <summary>
    ''' [ATT]ユニット内全回線にATT設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsmiAllUsed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAllUsed.Click
        Dim idx_e As Integer = Me.m_VM3000E_No - 1
        ' After SetAllE is called with True for this unit, all six panels are redrawn from the
        ' stored flags. The menu holding this item is attached only in the EACH_DEVICE case of
        ' DisplayAtt.
        Me.m_SetData.Att.SetAllE(idx_e, True)
        Call Me.DisplayAtt(-1)
    End Sub

    ''' <summary>
    ''' [ATT]ユニット内全回線のATT解除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsmiATTUnused_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiATTUnused.Click
        Dim idx_e As Integer = Me.m_VM3000E_No - 1
        ' Same as the all-used item, but SetAllE is called with False before the six panels are
        ' redrawn.
        Me.m_SetData.Att.SetAllE(idx_e, False)
        Call Me.DisplayAtt(-1)
    End Sub
#End Region

#Region "LocalInput"

    Private Sub PanelLocalInputBtn_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLocalInputBtn.MouseClick
        Dim idx As Integer = Me.m_VM3000E_No - 1
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        ' 0 becomes 1 and any other value becomes 0. SetLocalInput then repaints from the new
        ' value.
        If Me.m_SetData.Configuration.Ve(idx).LocalInput = 0 Then
            Me.m_SetData.Configuration.Ve(idx).LocalInput = 1
        Else
            Me.m_SetData.Configuration.Ve(idx).LocalInput = 0
        End If
        Call SetLocalInput()
    End Sub

#End Region

#Region "イベント処理実行部"

    ''' <summary>
    ''' Rm追加on/offイベント処理実行部
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub EventHandlerRmBox(ByVal sender As Object, ByVal e As EventArgsRmBox) Handles m_EventHandler.EventRmBox
        Dim loopCnt As Integer = 0
        'VM3000Eボックス追加処理
        Dim rmType As Integer = e.RmType
        Dim flg As Integer = e.OnOff
        ' OnOff 1 starts an add and 0 ends it. Any other value only reaches SetRmBoxEnabled.
        Select Case flg
            Case 1
                ' An add is allowed only while RmNumber is below LOCAL_RM_NUMBER_MAX. Otherwise
                ' adding is marked disabled and the routine returns before SetRmBoxEnabled.
                If m_SetData.Configuration.Ve(m_EIdx).RmNumber >= LOCAL_RM_NUMBER_MAX Then
                    Me.m_RmAddEnabled = False
                    Exit Sub
                End If
                Me.m_RmAddEnabled = True

                Select Case rmType
                    Case 1
                        ' Reset so that isRmSelect refuses every slot until a free one is marked
                        ' below.
                        Me.m_SelRmNum = 0
                        '追加処理該当RMのみ表示
                        For loopCnt = LBound(Me.m_Rm) To UBound(Me.m_Rm)
                            ' The first slot with kind NONE is brought to the front, shown,
                            ' outlined in red, given a red line and stored as m_SelRm. The loop
                            ' then stops, so at most one slot is selectable. With slot 0 filled
                            ' and slot 1 empty, m_SelRm becomes 1.
                            If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(loopCnt) = enumDeviceKind.NONE Then
                                If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmNumber < LOCAL_RM_NUMBER_MAX Then
                                    Me.m_Rm(loopCnt).BringToFront()
                                    Me.m_Rm(loopCnt).Visible = True
                                    Me.DrawRmRect(Me.m_Rm(loopCnt), 1)
                                    Me.DrawRmLineSelRm(1, loopCnt, 1)
                                    Me.m_SelRm = loopCnt
                                    Me.m_SelRmNum = Me.m_SelRmNum + 1
                                    If Me.m_SelRmNum >= 1 Then Exit For
                                End If
                            End If
                        Next
                    ' Rack types other than 1 select no slot, leaving m_SelRmNum at 0 so every
                    ' drop is refused.
                    Case Else

                End Select
            Case 0
                If Not Me.m_RmAddEnabled Then Exit Sub
                ' Ending an add erases the red rectangle and lines, redraws the lines in their
                ' settled colors, and hides slots that are still empty. m_SelRm and m_SelRmNum
                ' keep their values, which is what lets a drop arriving after this end still pass
                ' isRmSelect.
                Me.DeleteRmRectLine()
                Me.DrawRmLine(0, 1)
                'Rmの非表示処理
                Me.SetVisibleRm()

        End Select
        'Rmの追加ボタン設定
        SetRmBoxEnabled()
    End Sub

#End Region

#Region "Rmドラッグドロップイベント(呼び出された時に、内部コントロールの値を変化させない、また、状態の書き出しもこのコントロールでは行わない"

    ''' <summary>
    ''' Rm１，２カードにドラック＆ドロップされた時呼ばれる
    ''' </summary>
    ''' <param name="sender">Control</param>
    ''' <param name="e">なし</param>
    ''' <remarks>Rm１，２カードにドラック＆ドロップされた時呼ばれる</remarks>
    Private Sub PanelRm1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PanelRm2.DragDrop, PanelRm1.DragDrop
        'Array番号(Otherはユニット左側)
        'RmNumber(ID)
        Dim rmBox As System.Windows.Forms.Panel = DirectCast(sender, Panel)
        ' The slot index is the number GetStringNumber returns for the panel's name, less one,
        ' matching the index used into m_Rm.
        Dim rmNumber As Integer = GetStringNumber(rmBox.Name)
        Dim rmNoIdx As Integer = rmNumber - 1
        Dim rmImage As System.Drawing.Image = Nothing
        Dim strData As String = ""
        ' Stays 0 when no string payload arrives, and is passed as 0 to InvokeEventRmBox below.
        Dim numData As Integer = 0

        ' A drop on any slot other than the one selected for the current add is ignored.
        If isRmSelect(rmNoIdx) = False Then
            '選択分に捨てられていなかったら無視
            Exit Sub
        End If
        '画像コントロール用
        If e.Data.GetDataPresent(GetType(System.Drawing.Bitmap)) Then
            'イメージデータからビットマップへ
            rmImage = DirectCast(e.Data.GetData(GetType(System.Drawing.Bitmap)), System.Drawing.Image)
            'イメージをコピーする
            If (e.Effect And DragDropEffects.Move) = DragDropEffects.Move Then
                'イメージが移動された、つまり消し要請が出た場合
            End If
            'イメージを設定
            If rmBox.BackgroundImage Is Nothing Then
                ' A bitmap payload becomes the slot image only if the slot has none, so a second
                ' drop cannot replace a placed rack.
                rmBox.BackgroundImage = rmImage
            End If
        End If

        '文字列用
        If e.Data.GetDataPresent(DataFormats.StringFormat) Then
            '文字列の取得
            strData = CStr(e.Data.GetData(DataFormats.StringFormat))
            ' strDataを整数に変換
            numData = Integer.Parse(strData)

            '変数にRmKindを設定
            SetRmKind(rmNoIdx)
            ' The string payload must parse as an integer and is passed as rmType. SetRmKind runs
            ' first and, while RmNumber is below LOCAL_RM_NUMBER_MAX, records the kind and raises
            ' RmNumber.
            SetRmId(rmNoIdx, numData)
        End If

        ' The RM box ends the add (OnOff 0) when DoDragDrop returns. On Mono the drop can arrive
        ' after that end, which has then hidden this slot as still empty, so the end is raised
        ' again for the placed unit. On Windows the drop comes first and the slot is still shown.
        If rmBox.Visible = False Then
            ' The event is raised only when the slot is hidden. A visible slot keeps its image,
            ' and the set data changed above stands either way.
            m_EventHandler.InvokeEventRmBox(numData, enumRmBoxOnOff.OFF_UP)
        End If
    End Sub

    ''' <summary>
    ''' Rm１，２カードから離れた時呼ばれる
    ''' </summary>
    ''' <param name="sender">Control</param>
    ''' <param name="e">なし</param>
    ''' <remarks>Rm１，２カードから離れた時呼ばれる</remarks>
    Private Sub PanelRm1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelRm1.DragLeave, PanelRm2.DragLeave
        Dim rmBox As System.Windows.Forms.Panel = DirectCast(sender, Panel)
        Dim rmNumber As Integer = GetStringNumber(rmBox.Name)
        Dim rmNoIdx As Integer = rmNumber - 1
        If isRmSelect(rmNoIdx) = False Then
            '選択分に捨てられていなかったら無視
            Exit Sub
        End If

        ' An empty slot is repainted to remove the thick drag rectangle and outlined again with
        ' the thin one it had while waiting. A filled slot is left alone.
        If Me.m_Rm(rmNoIdx).BackgroundImage Is Nothing Then
            Me.m_Rm(rmNoIdx).Refresh()
            Me.DrawRmRect(Me.m_Rm(rmNoIdx), 1)
        Else
            'Nothing
        End If

    End Sub

    ''' <summary>
    ''' Rm１，２カードにドラックされた時
    ''' </summary>
    ''' <param name="sender">Control</param>
    ''' <param name="e">なし</param>
    ''' <remarks>Rm１，２カードをドラックオーバーした時呼ばれる</remarks>
    Private Sub PanelRm1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PanelRm2.DragOver, PanelRm1.DragOver
        Dim rmBox As System.Windows.Forms.Panel = DirectCast(sender, Panel)
        Dim rmNumber As Integer = GetStringNumber(rmBox.Name)
        Dim rmNoIdx As Integer = rmNumber - 1
        Dim rmImage As System.Drawing.Image = Nothing

        ' The same selection check as in DragDrop. For any other slot the handler returns without
        ' setting e.Effect.
        If isRmSelect(rmNoIdx) = False Then
            '選択分に捨てられていなかったら無視
            Exit Sub
        End If

        rmImage = Nothing                                  'イメージ格納場所

        If e.Data.GetDataPresent(GetType(System.Drawing.Bitmap)) Then
            'イメージデータからビットマップへ
            rmImage = DirectCast(e.Data.GetData(GetType(System.Drawing.Bitmap)), System.Drawing.Image)
            'Rm画面のみ１ｍｂｌｏｃｋ表示赤長方形，ライン形にする
            If (e.KeyState And 8) = 8 And _
               (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                'コピー
                e.Effect = DragDropEffects.Copy
            ElseIf (e.KeyState And 32) = 32 And _
                   (e.AllowedEffect And DragDropEffects.Link) = DragDropEffects.Link Then
                'リンク
                e.Effect = DragDropEffects.Link
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                '移動
                e.Effect = DragDropEffects.Move

                'すでに入っている場合DragできないカーソルでDrop出来ない
                If Me.m_Rm(rmNoIdx).BackgroundImage Is Nothing Then
                    'Rm追加移動待ち時表示
                    Me.DrawRmRect(Me.m_Rm(rmNoIdx), 4)
                Else
                    'pass
                    e.Effect = DragDropEffects.None
                    Exit Sub
                End If
            Else
                ' The source allows none of Copy, Link or Move under the current keys, so the drop
                ' is refused.
                e.Effect = DragDropEffects.None
            End If
        Else
            'それ以外のグラフィックのドロップは認めない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' 指定されたラックの左側にラック・ユニット１が存在するか否かを返す
    ''' </summary>
    ''' <param name="rmNoIdx">ラックのインデックス</param>
    ''' <returns>指定されたラックの左側にラック・ユニット１が存在する場合、Trueを返す</returns>
    ''' <remarks>指定されたラックの左側にラック・ユニット１が存在するか否かを返す</remarks>
    Private Function isRmLeft(ByVal rmNoIdx As Integer) As Boolean
        Dim rmCounteri As Integer = 0

        isRmLeft = False                         ' Return値の宣言

        If rmNoIdx < -1 Then
            For rmCounteri = -1 To rmNoIdx Step -1

                If Me.m_SetData.Configuration.Ve(Me.m_EIdx).RmKind(rmCounteri) <> enumDeviceKind.NONE Then

                    isRmLeft = True
                    Exit For
                End If

            Next
        End If

    End Function

#End Region

End Class
