''' <summary>
''' Shows and edits monitoring settings held in a ClassSetData object. It covers twelve item grid
''' controls and two time grid controls, plus a selector over 64 groups with a name box and a
''' fault-output combo box. Assigning SetData passes the same settings to every grid, and Load fills
''' m_SurvGridUserControl. InitSurvGrid must run after both: it localises texts, initialises each
''' grid from its table entries, lays the grids out and fills both combo boxes. Changing the
''' selected group reloads that group's name and output and passes the group index to every item
''' grid. Edits to the name box and the output combo are written straight back into the selected
''' group of m_SetData.
''' </summary>
Public Class UserControlSurv
  ' 故障出力コンボボックスの項目（出力先番号と出力先名）
  Private Class ComboBoxItemData
    ' 出力先番号
    Public No As Integer
    ' 出力先名
    Public Name As String

    ' コンストラクタ　出力先番号と出力先名を格納
    Public Sub New(ByVal _no As Integer, ByVal _name As String)
      ' Name stays writable after construction, and SetLanguage overwrites it with localised text.
      ' No keeps the number stored in the settings.
      No = _no
      Name = _name
    End Sub

    ' コンボボックスに表示する際は出力先名を返す
    Public Overrides Function ToString() As String
      ' A combo box displays an item through ToString, so the list shows Name while the selected
      ' object still carries No.
      Return Name
    End Function
  End Class

  ' コンボボックスのインデックス順に出力先番号と出力先名を登録するテーブル
  Private SurvOutputItems() As ComboBoxItemData = _
    New ComboBoxItemData(11) { _
      New ComboBoxItemData(0, "Disable"), _
      New ComboBoxItemData(255, "All"), _
      New ComboBoxItemData(1, "VM-3000VA"), _
      New ComboBoxItemData(2, "VM-3000E(1)"), _
      New ComboBoxItemData(3, "VM-3000E(2)"), _
      New ComboBoxItemData(4, "VM-3000E(3)"), _
      New ComboBoxItemData(5, "VM-3000E(4)"), _
      New ComboBoxItemData(6, "VM-3000E(5)"), _
      New ComboBoxItemData(7, "VM-3000E(6)"), _
      New ComboBoxItemData(8, "VM-3000E(7)"), _
      New ComboBoxItemData(9, "VM-3000E(8)"), _
      New ComboBoxItemData(10, "VM-3000E(9)")}

  ' 監視一覧を登録する配列
  Private m_SurvGridUserControl(11) As UserControlSurvGrid

  ' 設定管理 
  Private m_SetData As ClassSetData

  ' 設定管理プロパティ
  Public Property SetData() As ClassSetData
    Get
      Return m_SetData
    End Get
    Set(ByVal _setData As ClassSetData)
      ' The object is stored before SetDataForUserControl so the grids receive the new value.
      ' Assigning SetData does not refill the group combo or redo the layout; InitSurvGrid does
      ' that.
      m_SetData = _setData

      ' 設定データの各値をユーザーコントロールにセットする
      SetDataForUserControl()
    End Set
  End Property

  Public Sub New()
    ' この呼び出しは、Windows フォーム デザイナで必要です。
    InitializeComponent()
  End Sub

  ' フォームロード時の処理
  Private Sub UserControlSurv_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' 監視矩形一覧をテーブルに登録する
    SetControlToTable()
  End Sub

  ' 設定データの各値をユーザーコントロールにセットする
  Private Sub SetDataForUserControl()
    ' Each of the twelve item grids and both time grids receives m_SetData here.
    UserControlSurvGrid1.SetData = m_SetData
    UserControlSurvGrid2.SetData = m_SetData
    UserControlSurvGrid3.SetData = m_SetData
    UserControlSurvGrid4.SetData = m_SetData
    UserControlSurvGrid5.SetData = m_SetData
    UserControlSurvGrid6.SetData = m_SetData
    UserControlSurvGrid7.SetData = m_SetData
    UserControlSurvGrid8.SetData = m_SetData
    UserControlSurvGrid9.SetData = m_SetData
    UserControlSurvGrid10.SetData = m_SetData
    UserControlSurvGrid11.SetData = m_SetData
    UserControlSurvGrid12.SetData = m_SetData

    UserControlSurvGridTime1.SetData = m_SetData
    UserControlSurvGridTime2.SetData = m_SetData
  End Sub

  ' 監視矩形一覧をテーブルに登録する
  Private Sub SetControlToTable()
    ' Slot i holds grid i+1. InitSurvGrid and ChangeLocation use the slot index to read
    ' TB_SurvItemNo(i) and TB_SurvDispType(i), and ChangeLocation stacks the grids top to bottom
    ' in slot order. Reordering these lines therefore changes both what a grid shows and where it
    ' sits.
    m_SurvGridUserControl(0) = UserControlSurvGrid1
    m_SurvGridUserControl(1) = UserControlSurvGrid2
    m_SurvGridUserControl(2) = UserControlSurvGrid3
    m_SurvGridUserControl(3) = UserControlSurvGrid4
    m_SurvGridUserControl(4) = UserControlSurvGrid5
    m_SurvGridUserControl(5) = UserControlSurvGrid6
    m_SurvGridUserControl(6) = UserControlSurvGrid7
    m_SurvGridUserControl(7) = UserControlSurvGrid8
    m_SurvGridUserControl(8) = UserControlSurvGrid9
    m_SurvGridUserControl(9) = UserControlSurvGrid10
    m_SurvGridUserControl(10) = UserControlSurvGrid11
    m_SurvGridUserControl(11) = UserControlSurvGrid12
  End Sub

  ' 初期化を行う
  Public Sub InitSurvGrid()
    Dim i As Integer

    ' 警報発生項目インデックス
    Dim itemNo As Integer = 0
    Dim itemDispNo As Integer = -1

    ' Survyに依存する言語を表示
    SetLanguage()

    ' 登録された項目を順に初期化する
    For i = LBound(m_SurvGridUserControl) To UBound(m_SurvGridUserControl)
      ' 初期化実行
      m_SurvGridUserControl(i).Init(TB_SurvItemNo(i), TB_SurvDispType(i))
    Next

    'グループの名前を変更した際に位置が変わる為 
    '切替ごとに再計算を行う。
    ChangeLocation()

    ' コンボボックス選択
    ComboBoxSurvGroup.Items.Clear()

    ' グループ数
    For i = 0 To 63
      ' Each entry is the group number padded to two digits followed by the name, so Number 3 with
      ' name A gives "[03] A". List position i corresponds to SurvGroup(i), and every change
      ' handler relies on that.
      ComboBoxSurvGroup.Items.Add( _
        String.Format("[{0:d2}] {1}", _
          m_SetData.SurvGroup(i).Number, _
          m_SetData.SurvGroup(i).GroupName) _
      )
    Next

    ' Items.Clear leaves no selection, so setting 0 raises SelectedIndexChanged. That loads group
    ' 0's name and output and passes group 0 to every item grid. At this point the output combo is
    ' empty on the first call or still holds the previous list.
    ComboBoxSurvGroup.SelectedIndex = 0

    ' グループ名
    TextBoxGrpName.MaxLength = 16

    ' 状態表示
    ' コンボボックス選択
    ComboBoxStatusOutput.Items.Clear()
    ' Adds table entries 0 to CmnVeNumber+2: none, all, the VA entry and one VE entry per unit.
    ' For example, CmnVeNumber 2 gives five entries ending at VE(2). The table has twelve entries,
    ' so CmnVeNumber must be at most 9.
    For i = 0 To m_SetData.Configuration.CmnVeNumber + 2
      ComboBoxStatusOutput.Items.Add(SurvOutputItems(i))
    Next

    ' コンボボックスインデックスの決定。
    ComboBoxStatusOutput.SelectedIndex = _
      GetStatusOutputIndex(m_SetData.SurvGroup(0).StatusOutput)

    ' The two time grids are not in m_SurvGridUserControl, so ChangeLocation does not move them.
    UserControlSurvGridTime1.Init(0, 6)
    UserControlSurvGridTime2.Init(1, 6)

  End Sub

  ' 機種にあわせて座標を再計算する
  Private Sub ChangeLocation()

    Dim i As Integer

    ' 項目表示種別毎に、Y座標をずらす距離
    Dim gapHeight As Integer = 10

    ' 各ユーザコントロールのスタート位置
    Dim startX As Integer = 0
    Dim startY As Integer = 0

    ' 各項目についての座標計算
    Dim tempY As Integer = 0  ' Y座標用コントロールの高さ
    Dim currentY As Integer = 0  ' 現在のテーブルインデックスのY座標
    Dim currentItemNo As Integer = 0  ' 現在の項目インデックス
    Dim currentItemDispNo As Integer = 0  ' 現在の項目表示種別

    ' Y座標用コントロールの高さを取得
    For i = LBound(m_SurvGridUserControl) To UBound(m_SurvGridUserControl)
      ' 最初は表示
      m_SurvGridUserControl(i).Visible = True

      ' Y座標用コントロールの高さを取得
      currentItemDispNo = m_SurvGridUserControl(i).SurvDispType

      ' Visibility was reset to True just above, so a later call can show a grid again. tempY is
      ' how far startY advances after this grid: its height plus gapHeight, or 0 when the
      ' configuration has zero or fewer units of that kind and the grid is hidden.
      Select Case currentItemDispNo
        Case 0      '単体
          tempY = m_SurvGridUserControl(i).Size.Height + gapHeight

        Case 1       'マルチファンクション（VA）
          If m_SetData.Configuration.VaMfNumber <= 0 Then
            tempY = 0
            m_SurvGridUserControl(i).Visible = False
          Else
            tempY = m_SurvGridUserControl(i).Size.Height + gapHeight
          End If

        Case 2       'レンジムーバー（VA）
          If m_SetData.Configuration.VaRmNumber <= 0 Then
            tempY = 0
            m_SurvGridUserControl(i).Visible = False
          Else
            tempY = m_SurvGridUserControl(i).Size.Height + gapHeight
          End If

        Case 3     'マルチファンクション（VE)
          tempY = m_SurvGridUserControl(i).Size.Height + gapHeight

        Case 4     'レンジムーバー（VE)
          tempY = m_SurvGridUserControl(i).Size.Height + gapHeight

        Case 5        '共通（VE）
          If m_SetData.Configuration.CmnVeNumber <= 0 Then
            tempY = 0
            m_SurvGridUserControl(i).Visible = False
          Else
            tempY = m_SurvGridUserControl(i).Size.Height + gapHeight
          End If
      End Select

      ' Item numbers 10 and 11 are checked after the display type and can hide a grid the check
      ' above left visible. Item 10 is hidden for VM2000 and VM3000VA, and item 11 for VM2000 and
      ' VM3000VE. Any other SystemType keeps the earlier result.
      currentItemNo = TB_SurvItemNo(i)

      ' 項目番号毎処理
      Select Case currentItemNo
        Case 10
          ' VA検知物理量(周波数が小さすぎる）
          Select Case m_SetData.Configuration.SystemType
            Case e_SystemType.VM2000       '2000
              tempY = 0
              m_SurvGridUserControl(i).Visible = False
            Case e_SystemType.VM3000VA      'VA
              tempY = 0
              m_SurvGridUserControl(i).Visible = False
            Case e_SystemType.VM3000VE    ' VE
              ' 表示
          End Select
        Case 11
          ' VA検知物理量(周波数が大きすぎる）
          Select Case m_SetData.Configuration.SystemType
            Case e_SystemType.VM2000       '2000
              tempY = 0
              m_SurvGridUserControl(i).Visible = False
            Case e_SystemType.VM3000VA      'VA
              ' 表示
            Case e_SystemType.VM3000VE    ' VE
              tempY = 0
              m_SurvGridUserControl(i).Visible = False
          End Select
      End Select

      ' インデックスが0の場合はLocationを初期化する
      If i = 0 Then
        ' 開始位置を取得
        startX = m_SurvGridUserControl(i).Location.X
        ' The first grid keeps its designer position and anchors the column; its own tempY is
        ' never used. The next grid starts one height plus gapHeight below it.
        startY = m_SurvGridUserControl(i).Location.Y + _
                 m_SurvGridUserControl(i).Size.Height + gapHeight
      Else
        ' Locationの設定
        m_SurvGridUserControl(i).Location = New System.Drawing.Point( _
                                                  startX, _
                                                  startY _
                                                  )
        ' A hidden grid is still moved to startY but adds 0, so the next grid takes the same spot.
        ' Example: a first grid at Y 20 with height 30 gives startY 60. A visible grid 30 high
        ' then sits at 60 and moves startY to 100, and a hidden grid after it also sits at 100, as
        ' does the grid after that.
        startY = startY + tempY
      End If
    Next
  End Sub

  ' メニュー名称設定
  Public Sub SetLanguage()

    Dim i As Integer

    ' 各コントロールの文字列を設定
    LabelTitle.Text = ClsLanguage.LabelSurvSet

    ' 項目名稱,動作,時間（秒）
    LabelItem.Text = ClsLanguage.LabelSurvItemName
    LabelOnOff.Text = ClsLanguage.LabelSurvItemOnOff
    LabelTimeInterval.Text = ClsLanguage.LabelSurvItemInterval

    ' 監視グループ名タイトル
    LabelGrpSettingTitle.Text = ClsLanguage.SurvLabelGrpSettingTitle

    ' 監視グループコンボ
    LabelGrpTitle.Text = ClsLanguage.SurvLabelGrpTitle

    ' 監視グループ名称テキスト入力
    LabelNameTitle.Text = ClsLanguage.SurvLabelNameTitle

    ' 故障出力コンボ
    LabelStatusOutput.Text = ClsLanguage.SurvLabelStatusOutputTitle
    ' Renames the table entries in place. ComboBoxStatusOutput holds these same objects, and
    ' InitSurvGrid calls this method before filling that combo, so the list shows the localised
    ' names.
    SurvOutputItems(0).Name = ClsLanguage.SurvStatusOutputItemNone
    SurvOutputItems(1).Name = ClsLanguage.SurvStatusOutputItemAll
    SurvOutputItems(2).Name = ClsLanguage.LabelVa
    ' VE分のコンボ内容を書き換え
    For i = 1 To 9
      ' VE unit i goes to table index i+2, so units 1 to 9 fill indices 3 to 11.
      Dim _idxCombo = i + 2
      SurvOutputItems(_idxCombo).Name = ClsLanguage.LabelVe & _
                                    "(" & CStr(i) & ")"
    Next

    ' 時間間隔設定変更
    ' 時間間隔設定タイトル
    LabelTimeSettingTitle.Text = ClsLanguage.SurvLabelTimeSettingTitle
    LabelTimeItem.Text = ClsLanguage.SurvLabelTimeItem

    '' ※Survyの場合はフォントが9ptでOK
    ' 各コントロールのフォントを設定
    Me.Font = ClsLanguage.Font9

    ' 故障設定
    ' 故障集約設定
    ' 監視一覧成分
    LabelTitle.Font = ClsLanguage.Font9Bold

    ' 時間間隔設定
    LabelTimeSettingTitle.Font = ClsLanguage.Font9Bold
    LabelTimeItem.Font = ClsLanguage.Font9Bold
    LabelTimeInterval.Font = ClsLanguage.Font9Bold

    ' 監視グループ
    LabelGrpSettingTitle.Font = ClsLanguage.Font9Bold
    LabelGrpTitle.Font = ClsLanguage.Font9
    ComboBoxSurvGroup.Font = ClsLanguage.Font9
    LabelNameTitle.Font = ClsLanguage.Font9
    TextBoxGrpName.Font = ClsLanguage.Font9
    LabelStatusOutput.Font = ClsLanguage.Font9
    ComboBoxStatusOutput.Font = ClsLanguage.Font9

    LabelItem.Font = ClsLanguage.Font9Bold
    LabelOnOff.Font = ClsLanguage.Font9Bold
  End Sub

  ''' <summary>
  ''' The 64 groups occupy indices 0 to 63. The previous button is hidden on the first group and the
  ''' next button on the last, matching the bounds the click handlers check.
  ''' </summary>
  Public Sub SetGrpBtnVisible()
    ' グループボタンを状況に応じて表示or非表示
    If ComboBoxSurvGroup.SelectedIndex > 0 Then
      ButtonGroupPrevious.Visible = True
    Else
      ButtonGroupPrevious.Visible = False
    End If
    If ComboBoxSurvGroup.SelectedIndex < 63 Then
      ButtonGroupNext.Visible = True
    Else
      ButtonGroupNext.Visible = False
    End If

  End Sub
  ''' <summary>
  ''' Searches for the first entry whose No equals num, looking only at as many entries as the
  ''' output combo currently holds. For example, 255 gives 1 and 4 gives 5. An unknown number, or
  ''' one beyond the listed entries, yields 0, the none entry.
  ''' </summary>
  Public Function GetStatusOutputIndex(ByVal num As Integer) As Integer
    Dim selIndex = ComboBoxSurvGroup.SelectedIndex

    ' 出力先番号に対応するコンボボックスのインデックスを返す
    For i = 0 To ComboBoxStatusOutput.Items.Count - 1
      If SurvOutputItems(i).No = num Then
        Return i
      End If
    Next
    ' 出力先番号が見つからない場合はデフォルトのインデックス０を返す
    Return 0
  End Function

  ''' <summary>
  ''' Runs whenever the group selection changes, including from the previous and next buttons and
  ''' from InitSurvGrid.
  ''' </summary>
  Private Sub ComboBoxSurvGroup_SelectedIndexChanged( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles ComboBoxSurvGroup.SelectedIndexChanged

    ' 監視グループ 選択されたインデックスの取得
    Dim selGroupIndex = ComboBoxSurvGroup.SelectedIndex

    ' グループ切替に伴うボタンの表示
    SetGrpBtnVisible()

    '   グループ名変更
    TextBoxGrpName.Text = m_SetData.SurvGroup(selGroupIndex).GroupName

    ' 状態表示選択
    Dim comboIndex = GetStatusOutputIndex( _
                       m_SetData.SurvGroup(selGroupIndex).StatusOutput _
                       )

    '---------------------------------------
    ' 故障出力設定変更
    '---------------------------------------
    ' 出力先の更新。
    If (ComboBoxStatusOutput.Items.Count > comboIndex) Then
      ' comboIndex is always below Items.Count unless the combo is empty, as during the first
      ' selection made inside InitSurvGrid.
      ComboBoxStatusOutput.SelectedIndex = comboIndex
    End If

    ' コントロールがリストに登録されているだけ繰り返し
    For i = LBound(m_SurvGridUserControl) To UBound(m_SurvGridUserControl)
      ' Passes the selected group index to each of the twelve item grids; the two time grids are
      ' not updated here.
      m_SurvGridUserControl(i).GroupIndex = selGroupIndex
    Next

  End Sub

  Private Sub ButtonGroupPrevious_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonGroupPrevious.MouseClick
    ' ボタンが左クリックされた場合だけ動作する
    If e.Button <> Windows.Forms.MouseButtons.Left Then
      Return
    End If

    ' 表示を一つ戻す
    If ComboBoxSurvGroup.SelectedIndex > 0 Then
      ' Moving the selection raises ComboBoxSurvGroup_SelectedIndexChanged, which reloads the
      ' group and updates both buttons.
      ComboBoxSurvGroup.SelectedIndex = ComboBoxSurvGroup.SelectedIndex - 1
    End If
  End Sub

  Private Sub ButtonGroupNext_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonGroupNext.MouseClick
    ' ボタンが左クリックされた場合だけ動作する
    If e.Button <> Windows.Forms.MouseButtons.Left Then
      Return
    End If

    ' 表示を一つ進める
    If ComboBoxSurvGroup.SelectedIndex < 63 Then
      ' The upper bound 63 matches the 64 entries added in InitSurvGrid.
      ComboBoxSurvGroup.SelectedIndex = ComboBoxSurvGroup.SelectedIndex + 1
    End If
  End Sub

  Private Sub TextBoxGrpName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxGrpName.TextChanged
    Dim selIndex = ComboBoxSurvGroup.SelectedIndex

    ' Stores the text into the selected group on every change, including when
    ' ComboBoxSurvGroup_SelectedIndexChanged loads a name. Typed length is limited to 16 by the
    ' MaxLength set in InitSurvGrid.
    m_SetData.SurvGroup(selIndex).GroupName = TextBoxGrpName.Text
  End Sub

  Private Sub ComboBoxStatusOutput_SelectedIndexChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ComboBoxStatusOutput.SelectedIndexChanged
    Dim selIndex = ComboBoxSurvGroup.SelectedIndex

    ' The selected object is an entry of SurvOutputItems. The group stores its No, not the combo
    ' index, so index 1 stores 255.
    Dim cbIndex As ComboBoxItemData = _
      CType(ComboBoxStatusOutput.SelectedItem, ComboBoxItemData)

    ' 出力先を設定
    m_SetData.SurvGroup(selIndex).StatusOutput = cbIndex.No

  End Sub

  Private Sub TextBoxGrpName_Validating( _
    ByVal sender As Object, _
    ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBoxGrpName.Validating
    Dim txtBox As TextBox
    Dim inputResult As Integer

    txtBox = CType(sender, TextBox)

    ' 使用不能または読み取り専用であればチェックを行わない
    inputResult = 0
    ' Disabled or read-only boxes skip the check and leave e.Cancel as it is.
    If Not txtBox.Enabled OrElse txtBox.ReadOnly Then
      Exit Sub
    End If

    ' 妥当性評価
    inputResult = CheckInputName(txtBox.Text)

    ' 結果で分岐
    Select Case inputResult
      Case 0
        ' 問題なしの場合はそのまま
        e.Cancel = False

      Case 1
        ' 空白の場合はそのまま
        e.Cancel = False

      ' Only result 2 sets Cancel, which keeps focus in the box until the name length is back in
      ' range. Results 0 and 1 (blank) pass.
      Case 2
        ' 文字数が範囲外ならワーニング
        ShowWarning(ClsLanguage.ErrorMessageInputOutOfRange, Me)
        e.Cancel = True

      Case Else

    End Select
  End Sub

End Class
