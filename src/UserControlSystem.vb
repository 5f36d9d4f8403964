''' <summary>
''' A settings panel with four configuration combo boxes (system type, extension count, attenuator,
''' end-of-line) and ten child controls: one UserControlVM3000VA1 and nine UserControlVM3000E
''' controls. All of them work from one shared ClassSetData. Assigning SetData passes that object to
''' every child, and Load fills the nine-slot array that the display, visibility and init methods
''' index. UpdateDisplay rebuilds the combos, shows as many extension controls as the configuration
''' counts and resizes the panel. Each combo handler writes the chosen index into Configuration,
''' adjusts dependent data, then calls InitSystem to reinitialise the children, so SetData and Load
''' must come before any of these.
''' </summary>
Public Class UserControlSystem
    'ユーザーコントロール配列
    Private m_VM3000EUserControl As UserControlVM3000E() = New UserControlVM3000E(8) {}

    '----------------------------------------------------------------------------
    '初期化
    '----------------------------------------------------------------------------
    Private m_SetData As ClassSetData
    ''' <summary>
    ''' The backing field is read directly by most methods, so this property must be assigned before
    ''' UpdateDisplay or any combo event runs.
    ''' </summary>
    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
            ' Forwarding runs on every assignment, so replacing the data object also replaces it
            ' in all ten child controls.
            SetDataForUserControl()
        End Set
    End Property

    'VM3000のインデックスプロパティ
    Default Public Property VM3000EUserControl(ByVal eIdx As Integer) As UserControlVM3000E
        Get
            ' Indexes 0 to 8 map to UserControlVM3000E1 to E9 once SetControlToTable has run;
            ' until Load they hold Nothing, and any index outside 0 to 8 throws
            ' IndexOutOfRangeException.
            Return Me.m_VM3000EUserControl(eIdx)
        End Get
        Set(ByVal value As UserControlVM3000E)
            Me.m_VM3000EUserControl(eIdx) = value
        End Set
    End Property

    '----------------------------------------------------------------------------
    'コンストラクタ
    '----------------------------------------------------------------------------
    Public Sub New()

        InitializeComponent()

        '手動イニシャライズ
        ComboBoxSystem.DrawMode = DrawMode.OwnerDrawFixed
        ' Setting OwnerDrawFixed is what makes DrawItem fire, so the shared centring handler
        ' paints every item of each of these four combos.
        AddHandler ComboBoxSystem.DrawItem, AddressOf VM3000.ModuleCommon.ComboBoxOrnerDraw_DrawItem_Center

        ComboBoxENum.DrawMode = DrawMode.OwnerDrawFixed
        AddHandler ComboBoxENum.DrawItem, AddressOf VM3000.ModuleCommon.ComboBoxOrnerDraw_DrawItem_Center

        ComboBoxAtt.DrawMode = DrawMode.OwnerDrawFixed
        AddHandler ComboBoxAtt.DrawItem, AddressOf VM3000.ModuleCommon.ComboBoxOrnerDraw_DrawItem_Center

        ComboBoxEOL.DrawMode = DrawMode.OwnerDrawFixed
        AddHandler ComboBoxEOL.DrawItem, AddressOf VM3000.ModuleCommon.ComboBoxOrnerDraw_DrawItem_Center
    End Sub

    '----------------------------------------------------------------------------
    '負荷時処理
    '----------------------------------------------------------------------------
    Private Sub UserControlSystem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'VM3000のコントロールをテーブルへ設定
        SetControlToTable()
    End Sub

    ''' <summary>
    ''' UserControlVM3000VA1 is not in the array, so it is assigned here separately alongside the
    ''' nine extension controls, all receiving the same reference.
    ''' </summary>
    Private Sub SetDataForUserControl()
        Me.UserControlVM3000VA1.SetData = Me.m_SetData
        Me.UserControlVM3000E1.SetData = Me.m_SetData
        Me.UserControlVM3000E2.SetData = Me.m_SetData
        Me.UserControlVM3000E3.SetData = Me.m_SetData
        Me.UserControlVM3000E4.SetData = Me.m_SetData
        Me.UserControlVM3000E5.SetData = Me.m_SetData
        Me.UserControlVM3000E6.SetData = Me.m_SetData
        Me.UserControlVM3000E7.SetData = Me.m_SetData
        Me.UserControlVM3000E8.SetData = Me.m_SetData
        Me.UserControlVM3000E9.SetData = Me.m_SetData

    End Sub

    '----------------------------------------------------------------------------
    '初期化機能
    '----------------------------------------------------------------------------
    Public Sub InitSystem()
        'VM3000VA_Eの初期化+表示切替
        InitVM3000VA_E()
    End Sub

    '----------------------------------------------------------------------------
    '更新機能
    '----------------------------------------------------------------------------
    Public Sub UpdateDisplay()
        Dim vm3000VCount As Integer = 0

        '増設台数より先にシステムコンボを作成する
        CreateComboBoxSystem()

        ' This reaches the VA control and only the first CmnVeNumber array entries; controls
        ' beyond that count are left as they were.
        Call SetVisibleRm(False)

        'VM3000E切り替え
        DispVM3000E()

        ' The panel is revealed only after the combos and its height have been set.
        If Me.PanelSystem.Visible = False Then
            Me.PanelSystem.Visible = True
        End If
    End Sub

    'VM3000E表示切替
    Private Sub DispVM3000E()
        Dim canvasHeight As Integer = 0
        'VM3000E
        For vm3000VCount As Integer = 0 To 8
            ' Example: with CmnVeNumber 3, indices 0 to 2 (E1 to E3) become visible and 3 to 8 are
            ' hidden; a count of 9 or more shows all nine.
            If vm3000VCount + 1 <= Me.m_SetData.Configuration.CmnVeNumber Then
                'VM3000E0～9
                Me.m_VM3000EUserControl(vm3000VCount).Visible = True
            Else
                'VM3000E0～9
                Me.m_VM3000EUserControl(vm3000VCount).Visible = False
            End If
        Next vm3000VCount

        ' Each shown extension adds 210 to a base of 280, with 598 as the floor: 0 gives 280, then
        ' 598; 1 gives 490, then 598; 2 gives 700; 9 gives 2170. The width is kept.
        canvasHeight = 280 + Me.SetData.Configuration.CmnVeNumber * 210
        If canvasHeight < 598 Then
            canvasHeight = 598
        End If
        Me.PanelSystem.Size = New System.Drawing.Size(Me.PanelSystem.Width, canvasHeight)
    End Sub

    '----------------------------------------------------------------------------
    '表示切替
    '----------------------------------------------------------------------------
    Public Sub SetVisibleRm(ByVal bVal As Boolean)
        Dim vm3000EIdx As Integer = 0

        Call Me.UserControlVM3000VA1.SetVisibleRm(bVal)

        ' A count of zero runs no iterations; a count above 9 would index past the nine-slot
        ' array.
        For vm3000EIdx = 0 To Me.SetData.Configuration.CmnVeNumber - 1
            Call Me.m_VM3000EUserControl(vm3000EIdx).SetVisibleRm(bVal)
        Next
    End Sub

    ''' <summary>
    ''' This overload passes no argument down, reaching the same set of controls as the Boolean
    ''' version.
    ''' </summary>
    Public Sub SetVisibleRm()
        Dim vm3000EIdx As Integer = 0

        Call Me.UserControlVM3000VA1.SetVisibleRm()

        For vm3000EIdx = 0 To Me.SetData.Configuration.CmnVeNumber - 1
            Call Me.m_VM3000EUserControl(vm3000EIdx).SetVisibleRm()
        Next
    End Sub

    '----------------------------------------------------------------------------
    '使用条件のコンボボックスの値設定
    '----------------------------------------------------------------------------
    Private Sub CreateComboBoxSystem()
        'システムコンボボックスの表示作成
        ComboBoxSystem.Items.Clear()
        ' The items are cleared before CreateComboBoxAutoWidth runs with the item table, so
        ' repeated UpdateDisplay calls start from an empty list.
        CreateComboBoxAutoWidth(ComboBoxSystem, TB_SystemItem)
        ' Setting SelectedIndex raises SelectedIndexChanged, but the handler exits because the
        ' index equals the stored SystemType, so filling the combo never triggers a
        ' reinitialisation.
        ComboBoxSystem.SelectedIndex = Me.m_SetData.Configuration.SystemType

        'VM3000E台数コンボボックスの表示作成
        ComboBoxENum.Items.Clear()
        CreateComboBoxAutoWidth(ComboBoxENum, TB_VM3000ENumItem)
        ' The index doubles as the extension count: index 0 means no extensions and index 3 means
        ' three.
        ComboBoxENum.SelectedIndex = Me.m_SetData.Configuration.CmnVeNumber

        'アッテネータコンボボックスの表示作成
        ComboBoxAtt.Items.Clear()
        CreateComboBoxAutoWidth(ComboBoxAtt, TB_ATTItem)
        ComboBoxAtt.SelectedIndex = Me.m_SetData.Configuration.CmnExternalAtt

        ' Attenuator and end-of-line exclude each other: a nonzero EOL disables the attenuator
        ' combo, and a nonzero attenuator value disables the EOL combo below; if both are nonzero,
        ' both are disabled.
        If Me.m_SetData.Configuration.CmnEOL <> 0 Then
            ComboBoxAtt.Enabled = False
        Else
            ComboBoxAtt.Enabled = True
        End If

        'エンドオブライン表示作成
        ComboBoxEOL.Items.Clear()
        CreateComboBoxAutoWidth(ComboBoxEOL, TB_EOLItem)
        ComboBoxEOL.SelectedIndex = Me.m_SetData.Configuration.CmnEOL

        If Me.m_SetData.Configuration.CmnExternalAtt <> 0 Then
            ComboBoxEOL.Enabled = False
        Else
            ComboBoxEOL.Enabled = True
        End If
    End Sub

    '----------------------------------------------------------------------------
    'コントロールテーブル
    '----------------------------------------------------------------------------
    Private Sub SetControlToTable()
        '----------------------------------------------------------------------------
        Me.m_VM3000EUserControl(0) = Me.UserControlVM3000E1
        ' Slot n holds UserControlVM3000E(n+1); Load fills the slots before any method can index
        ' them.
        Me.m_VM3000EUserControl(1) = Me.UserControlVM3000E2
        Me.m_VM3000EUserControl(2) = Me.UserControlVM3000E3
        Me.m_VM3000EUserControl(3) = Me.UserControlVM3000E4
        Me.m_VM3000EUserControl(4) = Me.UserControlVM3000E5
        Me.m_VM3000EUserControl(5) = Me.UserControlVM3000E6
        Me.m_VM3000EUserControl(6) = Me.UserControlVM3000E7
        Me.m_VM3000EUserControl(7) = Me.UserControlVM3000E8
        Me.m_VM3000EUserControl(8) = Me.UserControlVM3000E9

    End Sub

    '----------------------------------------------------------------------------
    'コントロールの初期化
    '----------------------------------------------------------------------------
    Private Sub InitVM3000VA_E()
        Dim vm3000VE_Idx As Integer = 0

        'VA
        Me.UserControlVM3000VA1.Init()

        For vm3000VE_Idx = 0 To 8
            ' All nine controls are initialised with 1-based numbers 1 to 9, whatever CmnVeNumber
            ' is.
            Me.m_VM3000EUserControl(vm3000VE_Idx).Init(1 + vm3000VE_Idx)
        Next

    End Sub

    '----------------------------------------------------------------------------
    '言語切替
    '----------------------------------------------------------------------------
    Public Sub SetLanguage()
        ' Label text and fonts come from ClsLanguage, so calling this again after the language
        ' changes refreshes the captions.
        LabelSystem.Text = ClsLanguage.LabelSystemType
        LabelENum.Text = ClsLanguage.LabelVM3000ENumber
        LabelAtt.Text = ClsLanguage.LabelAtt
        LabelEOL.Text = ClsLanguage.LabelEOL

        Me.Font = ClsLanguage.Font9
        LabelSystem.Font = ClsLanguage.Font9Bold
        ComboBoxSystem.Font = ClsLanguage.Font9
        LabelENum.Font = ClsLanguage.Font9Bold
        ComboBoxENum.Font = ClsLanguage.Font9
        LabelAtt.Font = ClsLanguage.Font9Bold
        ComboBoxAtt.Font = ClsLanguage.Font9
        LabelEOL.Font = ClsLanguage.Font9Bold
        ComboBoxEOL.Font = ClsLanguage.Font9
    End Sub

    '----------------------------------------------------------------------------
    'システム変更時スタンバイアンプ等の変更
    '----------------------------------------------------------------------------
    Private Sub SetAmpSetData()
        Dim vm3000E_Idx As Integer = 0

        ' SystemType 0 clears standby and sub amps; 1 sets one standby amp and no sub amps; 2 sets
        ' no standby amp and one sub amp on the VA and every Ve entry. Any other value leaves the
        ' data unchanged. All nine Ve entries are written, not just the shown ones.
        Select Case Me.m_SetData.Configuration.SystemType
            Case 0
                Me.m_SetData.Configuration.CmnStanbyAmpNumber = 0
                Me.m_SetData.Configuration.VaSubAmpNumber = 0
                For vm3000E_Idx = 0 To 8
                    Me.m_SetData.Configuration.Ve(vm3000E_Idx).SubAmpNumber = 0
                Next
            Case 1
                Me.m_SetData.Configuration.CmnStanbyAmpNumber = 1
                Me.m_SetData.Configuration.VaSubAmpNumber = 0
                For vm3000E_Idx = 0 To 8
                    Me.m_SetData.Configuration.Ve(vm3000E_Idx).SubAmpNumber = 0
                Next
            Case 2
                Me.m_SetData.Configuration.CmnStanbyAmpNumber = 0
                Me.m_SetData.Configuration.VaSubAmpNumber = 1
                For vm3000E_Idx = 0 To 8
                    Me.m_SetData.Configuration.Ve(vm3000E_Idx).SubAmpNumber = 1
                Next
        End Select
    End Sub

    '----------------------------------------------------------------------------
    'システムタイプコンボボックスイベント
    '----------------------------------------------------------------------------
    Private Sub ComboBoxSystem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSystem.SelectedIndexChanged
        Dim select_idx As Integer = 0

        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        select_idx = cb.SelectedIndex

        ' Only a real change continues. SystemType is stored first because SetAmpSetData reads it;
        ' the amplifier-cut clean-up and InitSystem follow.
        If select_idx = Me.m_SetData.Configuration.SystemType Then
            Exit Sub
        End If

        'データセット
        Me.m_SetData.Configuration.SystemType = cb.SelectedIndex

        'システム変更に伴うステンバイアンプ数・サブアンプ数の設定
        SetAmpSetData()

        '有効なＡＴＴカット数を最大値３に修正（システムタイプが１の場合）
        RemoveInvalidAmplifierCut()

        'VM3000VA_Eの初期化+表示切替
        InitSystem()
    End Sub

    '----------------------------------------------------------------------------
    'VM3000E台数コンボボックスイベント
    '----------------------------------------------------------------------------
    Private Sub ComboBoxENum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxENum.SelectedIndexChanged

        Dim Cb As ComboBox = DirectCast(sender, ComboBox)
        ' The selected index is the new extension count; after storing it, DispVM3000E redoes
        ' visibility and height before InitSystem and the error-list update.
        Dim select_idx As Integer = Cb.SelectedIndex

        Dim number As Integer = 0

        Dim vm3000eNumber As Integer = 0
        Dim mId As Integer = 0
        Dim subId As Integer = 0
        Dim vm3000EIdx As Integer = 0
        Dim messageString As String = ""

        Dim Id As Integer = 0

        '選択された要素番目を保存
        If select_idx = Me.m_SetData.Configuration.CmnVeNumber Then
            Exit Sub
        End If

        'データセット
        Me.m_SetData.Configuration.CmnVeNumber = Cb.SelectedIndex

        'VM3000E切り替え
        DispVM3000E()

        '再表示のために初期化
        InitSystem()


        'ユーザーコントロールとエラーリストのEventを修正
        UpdateErrorListButton()
    End Sub

    '----------------------------------------------------------------------------
    '外部ATTモード有無コンボボックスイベント
    '----------------------------------------------------------------------------
    Private Sub ComboBoxAtt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAtt.SelectedIndexChanged
        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        Dim select_idx As Integer = cb.SelectedIndex

        If select_idx = Me.m_SetData.Configuration.CmnExternalAtt Then
            Exit Sub
        End If

        'データセット
        Me.m_SetData.Configuration.CmnExternalAtt = cb.SelectedIndex

        ' Attenuator data is cleared on any change of this mode, in either direction, before the
        ' EOL combo is enabled or disabled.
        Me.m_SetData.Att.Clear()

        'エンドオブラインコンボボックスの制御
        If Me.m_SetData.Configuration.CmnExternalAtt <> 0 Then
            'コンボを非表示
            ComboBoxEOL.Enabled = False
        Else
            ComboBoxEOL.Enabled = True
        End If
        '再表示のために初期化
        InitSystem()

    End Sub

    '----------------------------------------------------------------------------
    'エンドオブラインコンボボックスイベント
    '----------------------------------------------------------------------------
    Private Sub ComboBoxEOL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEOL.SelectedIndexChanged
        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        Dim select_idx As Integer = cb.SelectedIndex

        If select_idx = Me.m_SetData.Configuration.CmnEOL Then
            Exit Sub
        End If

        ' The question is asked only when leaving a nonzero EOL. On No, resetting SelectedIndex
        ' re-enters this handler, which exits early; the store below then writes back the old
        ' value, so nothing changes. On Yes, EOL events are removed before the new value is
        ' stored.
        If Me.m_SetData.Configuration.CmnEOL <> 0 Then
            '質問ボックス
            If ShowQuestion(ClsLanguage.QustionMessageRemoveEventEOL, Me.ParentForm) = Windows.Forms.DialogResult.No Then
                'No選択時は表示を元に戻す
                cb.SelectedIndex = Me.m_SetData.Configuration.CmnEOL
            Else
                'イベントコントロールの削除
                RemoveEventEOL()
            End If
        End If

        'データセット
        Me.m_SetData.Configuration.CmnEOL = cb.SelectedIndex

        '使用条件にATTコンボボックスの制御
        If Me.m_SetData.Configuration.CmnEOL <> 0 Then
            'コンボを非表示
            ComboBoxAtt.Enabled = False
        Else
            ' The attenuator combo is enabled only when EOL is zero, matching the rule in
            ' CreateComboBoxSystem.
            ComboBoxAtt.Enabled = True
        End If

        '再表示のために初期化
        InitSystem()
    End Sub

End Class
