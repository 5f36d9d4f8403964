''' <summary>
''' A user control that shows the on/off flags of one survey item, either as a checkbox grid or, for
''' display type 6, as a time and interval pair of combo boxes. Init must run after SetData is
''' assigned. Init sets the label texts, builds a fresh grid for the display type, fills the combo
''' boxes, and loads the stored values into them. Grid edits, combo selections and the ButtonAll
''' toggle write straight back into the shared ClassSetData: into SurvGroup(group)(item).OnOff for
''' grids, or into SurvTime(item) for display type 6. Setting GroupIndex reloads everything from
''' another group.
''' </summary>
Public Class UserControlSurvGrid
    ''' <summary>
    ''' Time choices: entry 0 is the "none" entry, and SetLanguage replaces its text. Entry p (1 to
    ''' 24) is hour p-1, so entry 8 is "07:00".
    ''' </summary>
    Dim TB_Time() As String = {"無効", _
                               "00:00", _
                               "01:00", _
                               "02:00", _
                               "03:00", _
                               "04:00", _
                               "05:00", _
                               "06:00", _
                               "07:00", _
                               "08:00", _
                               "09:00", _
                               "10:00", _
                               "11:00", _
                               "12:00", _
                               "13:00", _
                               "14:00", _
                               "15:00", _
                               "16:00", _
                               "17:00", _
                               "18:00", _
                               "19:00", _
                               "20:00", _
                               "21:00", _
                               "22:00", _
                               "23:00"}

    ''' <summary>
    ''' Interval texts for items other than 0. SetLanguage overwrites all three.
    ''' </summary>
    Dim TB_Interval() As String = {"100", "4", "24"}
    ''' <summary>
    ''' Interval texts for survey item 0. It has only two entries, which SetLanguage fills from the
    ''' second and third interval texts.
    ''' </summary>
    Dim TB_IntervalBattery() As String = {"4", "24"}
    ''' <summary>
    ''' Copy of whichever interval list applies to the current item. CreateComboBoxTime builds it
    ''' and pairs it with item data.
    ''' </summary>
    Dim m_IntervalItem() As String
    ''' <summary>
    ''' State of the all-on/all-off button: 0 means the next click sets every flag to 1, and 1 means
    ''' the next click clears them to 0.
    ''' </summary>
    Dim m_ButtonAll As Integer = 0

    ''' <summary>
    ''' Declared WithEvents, so the Handles clauses below follow whichever grid NewDataGridView1
    ''' most recently assigned here.
    ''' </summary>
    Public WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    '縦幅:
    Private Const m_TbColumnW As Integer = 35
    ''' <summary>
    ''' Name column width of 35 and checkbox width of 25 for the six-column layout. Single-checkbox
    ''' layouts use a 150-wide column, so every layout's grid comes out 188 pixels wide in
    ''' FitSizeing.
    ''' </summary>
    Private Const m_CbColumnW As Integer = 25
    Private Const m_ColumnH As Integer = 20
    Private Const m_RowHeadersWidth As Integer = 50

    'DataGridView1の背景色:
    Private m_DgvBackColor As Color = Color.FromArgb(51, 51, 51)
    'DataGridView1の奇数行の背景色:
    Private m_DgvOddRowColor As Color = Color.FromArgb(102, 102, 102)
    Private m_DgvSelectRowColor As Color = Color.FromArgb(204, 102, 1)
    ''' <summary>
    ''' Applied to name cells on even row indexes (0, 2, …). The other colour is applied on odd
    ''' indexes.
    ''' </summary>
    Private m_RowHeaderNameOddBackColor = Color.FromArgb(1, 0, 102)
    Private m_RowHeaderNameEvnBackColor = Color.FromArgb(52, 51, 153)
    Private m_ColHeaderBackColor As Color = Color.FromArgb(52, 51, 153)
    Private m_RowHeaderBackColor As Color = Color.FromArgb(1, 0, 102)
    Private m_TopLeftHeaderBackColor As Color = Color.FromArgb(0, 0, 0)
    Private m_GridColor As Color = Color.FromArgb(153, 153, 153)
    Private m_SelectionBackColor As Color = Color.FromArgb(255, 204, 1)
    Private m_TextBoxBackColor As Color = Color.FromArgb(204, 204, 204)
    ''' <summary>
    ''' Shared settings object. Every builder and handler reads Configuration, SurvGroup or SurvTime
    ''' from it, so it must be set before Init.
    ''' </summary>
    Private m_SetData As ClassSetData
    Private m_SurvItemNo As Integer = 0
    ''' <summary>
    ''' 0 to 5 choose a grid layout in CreateDataGridView. 6 hides the grid and uses the
    ''' time/interval panel.
    ''' </summary>
    Private m_SurvDispType As Integer = 0
    ''' <summary>
    ''' First index into SurvGroup. Only the GroupIndex setter changes it.
    ''' </summary>
    Private m_GrpNo As Integer = 0

    Public Property SetData() As ClassSetData
        Get
            Return m_SetData
        End Get
        Set(ByVal value As ClassSetData)
            m_SetData = value
        End Set
    End Property
    ''' <summary>
    ''' In display type 6 this indexes SurvTime. Otherwise it is the row used from TB_SurvItemInfo
    ''' and the second index into SurvGroup.
    ''' </summary>
    Public Property SurvItemNo() As Integer
        Get
            Return m_SurvItemNo
        End Get
        Set(ByVal value As Integer)
            m_SurvItemNo = value
        End Set
    End Property

    Public Property SurvDispType() As Integer
        Get
            Return m_SurvDispType
        End Get
        Set(ByVal value As Integer)
            m_SurvDispType = value
        End Set
    End Property
    ''' <summary>
    ''' Changing the group reloads the grid checkboxes, the time/interval combos and the button
    ''' state from the new group. The grid and SetData must already exist, so set this only after
    ''' Init.
    ''' </summary>
    <System.ComponentModel.DefaultValue(0), System.ComponentModel.Browsable(False)> _
    Public Property GroupIndex() As Integer
        Get
            Return m_GrpNo
        End Get
        Set(value As Integer)
            m_GrpNo = value
            SetDataOnOff()
            SetIntervalData()
            InitButtonAll()
        End Set
    End Property

    ''' <summary>
    ''' Both combo boxes become drop-down lists drawn by ComboBox_DrawItem, so items and the closed
    ''' box text are drawn centred.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ComboBoxTime.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxInterval.DropDownStyle = ComboBoxStyle.DropDownList

        ComboBoxTime.DrawMode = DrawMode.OwnerDrawFixed
        ComboBoxInterval.DrawMode = DrawMode.OwnerDrawFixed

        AddHandler ComboBoxTime.DrawItem, AddressOf ComboBox_DrawItem
        AddHandler ComboBoxInterval.DrawItem, AddressOf ComboBox_DrawItem

    End Sub

    ''' <summary>
    ''' Order matters. SetLanguage fills the text arrays before CreateComboBoxTime copies them.
    ''' CreateDataGridView must come before SetDataGridViewSortDisable, which walks the new grid's
    ''' columns.
    ''' </summary>
    Public Sub Init(ByVal itemNo As Integer, ByVal dispType As Integer)

        '各種初期化処理:
        SurvItemNo = itemNo
        SurvDispType = dispType

        SetLanguage()
        SetIntervalVisible()
        CreateDataGridView()
        CreateComboBoxTime()
        SetDataGridViewSortDisable()

    End Sub

    'ComboBoxのitemの色を変える処理
    Private Sub ComboBox_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        ' e.Index is -1 when the closed box itself is drawn with no item, so the box's current
        ' Text is drawn instead.
        e.DrawBackground()
        Dim brs As Object
        Dim cmb As System.Windows.Forms.ComboBox = CType(sender, ComboBox)
        Dim s As String
        If e.Index > -1 Then
            s = cmb.Items(e.Index).ToString    'リストボックスのときは、cmb.Items(e.Index).ToString()
        Else
            s = cmb.Text
        End If
        ' Takes the family from the event font but the size from the combo's own font. The font,
        ' brush and format are created per draw and disposed below.
        Dim f As Font = New Font(e.Font.Name, cmb.Font.Size) 'フォント
        brs = New SolidBrush(e.ForeColor)               'ブラシ(色)
        Dim sf As StringFormat = New StringFormat()         '文字の配置
        sf.Alignment = StringAlignment.Center
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)    '描画する範囲
        e.Graphics.DrawString(s, f, brs, r, sf)             '文字列を描画
        sf.Dispose()
        f.Dispose()
        brs.Dispose()           '描画する文字列・フォント・ブラシ・文字配置・範囲を指定してDrawString
        e.DrawFocusRectangle()              '編集中のとき、フォーカスを表す四角を描画
    End Sub

    ''' <summary>
    ''' The caption describes the next action: "all" while m_ButtonAll is 0, "reset" while it is 1.
    ''' </summary>
    Private Sub SetButtonAll()

        If m_ButtonAll = 0 Then
            ButtonAll.Text = ModuleCommon.ClsLanguage.ButtonAll
        Else
            ButtonAll.Text = ModuleCommon.ClsLanguage.ButtonAllReset
        End If

    End Sub

    ''' <summary>
    ''' Sets m_ButtonAll to 1 only when every flag the grid covers is nonzero. For display type 3
    ''' with CmnVeNumber 2, that means OnOff(0..5, 0..2). Any zero gives 0. For display type 6, rows
    ''' and cols stay 0, the loops do nothing, and ret stays True.
    ''' </summary>
    Private Sub InitButtonAll()

        Dim ret As Boolean = True
        Dim cols As Integer = 0
        Dim rows As Integer = 0

        Select Case SurvDispType
            Case 0
                rows = 1
                cols = 1
            Case 1
                rows = m_SetData.Configuration.VaMfNumber
                cols = 1
            Case 2
                rows = m_SetData.Configuration.VaRmNumber
                cols = 1
            Case 3
                rows = 1 + m_SetData.Configuration.CmnVeNumber
                cols = 6
            Case 4
                rows = 1 + m_SetData.Configuration.CmnVeNumber
                cols = 1
            Case 5
                rows = m_SetData.Configuration.CmnVeNumber
                cols = 1
        End Select

        ' For display types 1 and 2 the second OnOff index comes from the row's name cell, not the
        ' row position, matching SetDataOnOff. The grid therefore must already hold the names.
        For i = 0 To (rows - 1)
            Dim unitIdx As Integer = i
            If (SurvDispType = 1) OrElse (SurvDispType = 2) Then
                unitIdx = ModuleCommon.GetStringNumber(CStr(DataGridView1(0, i).Value)) - 1
            End If
            For j = 0 To (cols - 1)
                If m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(j, unitIdx) = 0 Then
                    ret = False
                Else
                End If
            Next
        Next

        If ret = True Then
            m_ButtonAll = 1
        Else
            m_ButtonAll = 0
        End If
        SetButtonAll()

    End Sub

    ''' <summary>
    ''' Can be called again after a language change. The new texts reach the combo boxes only when
    ''' CreateComboBoxTime rebuilds their items.
    ''' </summary>
    Public Sub SetLanguage()

        ' Display type 6 has labels only for items 0 and 1. Any other item keeps its current label
        ' text.
        If SurvDispType = 6 Then
            Select Case SurvItemNo
                Case 0
                    LabelItem.Text = ModuleCommon.ClsLanguage.SurvTimeItemName1
                Case 1
                    LabelItem.Text = ModuleCommon.ClsLanguage.SurvTimeItemName2
                Case Else

            End Select
        Else
            LabelItem.Text = ModuleCommon.TB_SurvItemInfo(SurvItemNo, 0)
        End If
        SetButtonAll()

        LabelTime.Text = ModuleCommon.ClsLanguage.LabelSurvItemTime
        LabelInterval.Text = ModuleCommon.ClsLanguage.LabelSurvItemInterval
        TB_Time(0) = ModuleCommon.ClsLanguage.ComboBoxSurvTimeNone
        TB_Interval(0) = ModuleCommon.ClsLanguage.ComboBoxSurvIntervaItem1
        TB_Interval(1) = ModuleCommon.ClsLanguage.ComboBoxSurvIntervaItem2
        TB_Interval(2) = ModuleCommon.ClsLanguage.ComboBoxSurvIntervaItem3
        TB_IntervalBattery(0) = ModuleCommon.ClsLanguage.ComboBoxSurvIntervaItem2
        TB_IntervalBattery(1) = ModuleCommon.ClsLanguage.ComboBoxSurvIntervaItem3

        Me.Font = ModuleCommon.ClsLanguage.Font9
        LabelItem.Font = ModuleCommon.ClsLanguage.Font9
        LabelTime.Font = ModuleCommon.ClsLanguage.Font9Bold
        ComboBoxTime.Font = ModuleCommon.ClsLanguage.Font9
        LabelInterval.Font = ModuleCommon.ClsLanguage.Font9Bold
        ComboBoxInterval.Font = ModuleCommon.ClsLanguage.Font9

        ' The grid is created later in Init, so on the first call it may not exist yet.
        If DataGridView1 IsNot Nothing Then
            DataGridView1.Font = ModuleCommon.ClsLanguage.Font9
        End If

    End Sub
    ''' <summary>
    ''' Position and size are a starting layout. FitSizeing replaces the size once a builder has
    ''' added columns and rows. Setting Parent puts the grid inside PanelSurvGrid.
    ''' </summary>
    Public Sub NewDataGridView1()
        DataGridView1 = New System.Windows.Forms.DataGridView()
        DataGridView1.Font = ModuleCommon.ClsLanguage.Font9

        DataGridView1.Location = New System.Drawing.Point(323, 10)
        DataGridView1.Size = New System.Drawing.Size(190, 235)
        DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None

        DataGridView1.TabIndex = 3
        DataGridView1.Visible = True
        DataGridView1.Parent = PanelSurvGrid

    End Sub

    ''' <summary>
    ''' Column headers are plain labels here. Turning sorting off keeps clicks on them from
    ''' reordering rows, which would break the row-index mapping into OnOff.
    ''' </summary>
    Private Sub SetDataGridViewSortDisable()

        For Each clm As DataGridViewColumn In DataGridView1.Columns
            clm.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

    End Sub
    ''' <summary>
    ''' Always starts from a new grid, disposing any previous one, so columns and rows from an
    ''' earlier display type or item cannot carry over.
    ''' </summary>
    Private Sub CreateDataGridView()

        If (DataGridView1 Is Nothing) OrElse (DataGridView1.IsDisposed = True) Then
            NewDataGridView1()
        Else
            DataGridView1.Dispose()
            NewDataGridView1()
        End If

        Select Case SurvDispType
            Case 0
                CreateDataGridViewForOnOff()
            Case 1
                CreateDataGridViewForMf()
            Case 2
                CreateDataGridViewForM()
            Case 3
                CreateDataGridViewForVaELine()
            Case 4
                CreateDataGridViewForVaENoLine()
            Case 5
                CreateDataGridViewForENoLine()
        End Select

        ' Display type 6 still gets an empty grid so that later code touching DataGridView1 has an
        ' object, but the grid stays hidden.
        If SurvDispType = 6 Then
            DataGridView1.Visible = False
        Else
            DataGridView1.Visible = True
        End If

        ChangeSize()

    End Sub

    Private Sub SetIntervalVisible()

        If SurvDispType = 6 Then
            PanelTimeBox.Visible = True
        Else
            PanelTimeBox.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Control height is the grid height plus one header height (20). For display type 6 it is the
    ''' time panel height plus 20 instead. A builder that exits early leaves the grid at its initial
    ''' 235, giving 255.
    ''' </summary>
    Private Sub ChangeSize()

        Dim ySize As Integer
        Dim yInterval As Integer = 0

        ySize = DataGridView1.Height + m_ColumnH

        If SurvDispType = 6 Then
            ySize = 0
            yInterval = PanelTimeBox.Size.Height + m_ColumnH
        Else
            yInterval = 0
        End If

        If (ySize < yInterval) Then
            ySize = yInterval
        End If

        Me.Size = New System.Drawing.Size(Me.Size.Width, ySize)
        SetPosAll()

    End Sub

    ''' <summary>
    ''' Centres ButtonAll vertically. The "/" division is floating point and is rounded when stored
    ''' in the Integer, so a height of 55 with a 23-pixel button gives 27.5 - 11.5 = 16.
    ''' </summary>
    Private Sub SetPosAll()

        Dim posX As Integer = 0
        Dim posY As Integer = 0

        posX = ButtonAll.Location.X
        posY = (Me.Size.Height / 2) - (ButtonAll.Size.Height / 2)
        If (posY < 0) Then
            posY = 0
        End If

        ButtonAll.Location = New System.Drawing.Point(posX, posY)

        ' With one row or none, there is nothing to set in bulk, so the button is hidden. This
        ' includes display types 0 and 6.
        If DataGridView1.RowCount <= 1 Then
            ButtonAll.Visible = False
        Else
            ButtonAll.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Sizes the grid to its content so no scrollbars or blank area show. Two pixels cover the
    ''' FixedSingle border, plus header size or 1 when headers are hidden, plus every visible row or
    ''' column. With row headers hidden, six 25-wide checkbox columns give a width of 2+1+35+150 =
    ''' 188.
    ''' </summary>
    Private Sub FitSizeing(ByVal dgv As DataGridView)

        Dim rowHeight As Integer = 0
        Dim colWidth As Integer = 0
        Dim rowNum As Integer = 0
        Dim colNum As Integer = 0

        'サイズ調整（ＤＧＶが枠線にぴったり適合するように）
        rowHeight = 2

        If (dgv.ColumnHeadersVisible) = True Then
            rowHeight += (dgv.ColumnHeadersHeight)
        Else
            rowHeight += 1
        End If

        For rowNum = 0 To (dgv.RowCount - 1)
            If (dgv.Rows.Item(rowNum).Visible = True) Then
                rowHeight += (dgv.Rows.Item(rowNum).Height)
            End If
        Next

        colWidth = 2

        If (dgv.RowHeadersVisible = True) Then
            colWidth += (dgv.RowHeadersWidth)
        Else
            colWidth += 1
        End If

        For colNum = 0 To (dgv.ColumnCount - 1)
            If (dgv.Columns.Item(colNum).Visible = True) Then
                colWidth += (dgv.Columns.Item(colNum).Width)
            End If
        Next

        dgv.Height = rowHeight
        dgv.Width = colWidth

    End Sub
    ''' <summary>
    ''' Read-only name column. Its cells get names and colours from the SetRowName* methods.
    ''' </summary>
    Private Sub CreateColumnsTextBox(ByVal width As Integer)

        Dim column As New DataGridViewTextBoxColumn()

        column.Name = "TextBox"
        column.Width = width
        column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        column.DefaultCellStyle.Font = ModuleCommon.ClsLanguage.Font9
        DataGridView1.Columns.Add(column)

    End Sub
    ''' <summary>
    ''' ValueType Boolean is the mark DataGridView1_CellValueChanged uses to tell checkbox cells
    ''' from the name column.
    ''' </summary>
    Private Sub CreateColumnsCheckBox(ByVal width As Integer)

        Dim column As New DataGridViewCheckBoxColumn()

        column.ValueType = GetType(Boolean)
        column.Name = "CheckBox"
        column.Width = width
        column.DefaultCellStyle.Font = ModuleCommon.ClsLanguage.Font9

        DataGridView1.Columns.Add(column)

    End Sub

    ''' <summary>
    ''' A grid without columns rejects Rows.Add, so each builder adds its columns first.
    ''' </summary>
    Private Sub CreateRows()

        DataGridView1.Rows.Add()

    End Sub

    ''' <summary>
    ''' Used only by the six-column layout. Column p (1 to 6) is headed with its number p, which is
    ''' also the OnOff first index p-1.
    ''' </summary>
    Private Sub SetColumnHeaderForVaE()

        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.TopLeftHeaderCell.Value = ""

        For p = 0 To (DataGridView1.Columns.Count - 1)
            Select Case p
                Case 0
                    DataGridView1.Columns(p).HeaderText = ""
                Case Else
                    DataGridView1.Columns(p).HeaderText = Format(p, "0")
            End Select
            DataGridView1.Columns(p).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

    End Sub
    ''' <summary>
    ''' Row 0 is named "VA" and row q is named "E"&amp;q. With CmnVeNumber 2 this gives VA, E1, E2.
    ''' Row index equals the OnOff second index for these layouts.
    ''' </summary>
    Private Sub SetRowNameForVaE()

        For q = 0 To (DataGridView1.Rows.Count - 1)
            DataGridView1(0, q).Style.Font = ModuleCommon.ClsLanguage.Font9
            Select Case q
                Case 0
                    DataGridView1(0, q).Value = "VA"
                Case Else
                    DataGridView1(0, q).Value = "E" & q
            End Select

            DataGridView1(0, q).Style.ForeColor = Color.White
            If (q Mod 2) = 0 Then
                DataGridView1(0, q).Style.BackColor = m_RowHeaderNameOddBackColor
            Else
                DataGridView1(0, q).Style.BackColor = m_RowHeaderNameEvnBackColor
            End If
        Next

    End Sub

    ''' <summary>
    ''' Names are one-based (E1 to En) while the OnOff index stays the zero-based row number.
    ''' </summary>
    Private Sub SetRowNameForE()

        For q = 0 To (DataGridView1.Rows.Count - 1)
            DataGridView1(0, q).Value = "E" & (q + 1)
            DataGridView1(0, q).Style.ForeColor = Color.White
            If (q Mod 2) = 0 Then
                DataGridView1(0, q).Style.BackColor = m_RowHeaderNameOddBackColor
            Else
                DataGridView1(0, q).Style.BackColor = m_RowHeaderNameEvnBackColor
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each of kinds 1 to 4 for which GetVaRmKindPos returns True takes the next row. If kinds 1
    ''' and 3 succeed, rows 0 and 1 are named MF1 and MF3. The number of successful kinds must not
    ''' exceed the row count from VaMfNumber.
    ''' </summary>
    Private Sub SetRowNameForMf()

        Dim countMf As Integer = 0
        Dim countVa As Integer = 0
        Dim kind As Integer = 0
        Dim posTy As Integer = 0
        Dim posRm As Integer = 0
        Dim posMf As Integer = 0

        For i = 0 To 3
            If ModuleCommon.GetVaRmKindPos((1 + i), posTy, posRm) = True Then
                DataGridView1(0, posMf).Value = "MF" & (i + 1)
                DataGridView1(0, posMf).Style.ForeColor = Color.White
                If (posMf Mod 2) = 0 Then
                    DataGridView1(0, posMf).Style.BackColor = m_RowHeaderNameOddBackColor
                Else
                    DataGridView1(0, posMf).Style.BackColor = m_RowHeaderNameEvnBackColor
                End If
                posMf += 1
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same scheme as SetRowNameForMf over kinds 6 to 9, naming rows M1 to M4 by kind rather than
    ''' by row position.
    ''' </summary>
    Private Sub SetRowNameForM()

        Dim countM As Integer = 0
        Dim countVa As Integer = 0
        Dim kind As Integer = 0
        Dim posTy As Integer = 0
        Dim posRm As Integer = 0
        Dim posMf As Integer = 0

        For i = 0 To 3
            If ModuleCommon.GetVaRmKindPos((6 + i), posTy, posRm) = True Then
                DataGridView1(0, posMf).Value = "M" & (i + 1)
                DataGridView1(0, posMf).Style.ForeColor = Color.White
                If (posMf Mod 2) = 0 Then
                    DataGridView1(0, posMf).Style.BackColor = m_RowHeaderNameOddBackColor
                Else
                    DataGridView1(0, posMf).Style.BackColor = m_RowHeaderNameEvnBackColor
                End If
                posMf += 1
            End If

        Next

    End Sub

    ''' <summary>
    ''' AllowUserToAddRows is turned off here, after the builders have added their rows. This
    ''' removes the new-row placeholder, so RowCount equals the data rows by the time SetDataOnOff
    ''' runs.
    ''' </summary>
    Private Sub SetDataGridViewStyle()
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridView1.EnableHeadersVisualStyles = False

        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = m_ColHeaderBackColor
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridView1.RowHeadersDefaultCellStyle.BackColor = m_RowHeaderBackColor
        DataGridView1.RowHeadersDefaultCellStyle.ForeColor = Color.White
        DataGridView1.RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DataGridView1.ColumnHeadersDefaultCellStyle.Font = ModuleCommon.ClsLanguage.Font9
        DataGridView1.RowHeadersDefaultCellStyle.Font = ModuleCommon.ClsLanguage.Font9
        DataGridView1.TopLeftHeaderCell.Style.Font = ModuleCommon.ClsLanguage.Font9
        DataGridView1.RowsDefaultCellStyle.Font = ModuleCommon.ClsLanguage.Font9
        DataGridView1.AlternatingRowsDefaultCellStyle.Font = ModuleCommon.ClsLanguage.Font9
        DataGridView1.TopLeftHeaderCell.Style.BackColor = m_TopLeftHeaderBackColor
        DataGridView1.TopLeftHeaderCell.Style.ForeColor = Color.White

        'DataGridView1の境界線の色を変更する:
        DataGridView1.GridColor = m_GridColor

        '通常・奇数行の背景色:
        DataGridView1.RowsDefaultCellStyle.BackColor = m_DgvBackColor
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = m_DgvOddRowColor

        '選択しない:
        DataGridView1.MultiSelect = False

        '行ヘッダー, 列ヘッダーのサイズ変更を禁止する:
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView1.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing

        '列, 行の幅変更を禁止:
        DataGridView1.AllowUserToResizeColumns = False
        DataGridView1.AllowUserToResizeRows = False

        'TABキーで移動するとき, 行が自動的に変わる:
        DataGridView1.StandardTab = True

    End Sub
    ''' <summary>
    ''' Display type 3: one name column plus six checkbox columns, with 1 + CmnVeNumber rows and
    ''' visible numbered column headers. The current cell is moved to (1, 0) so focus starts on a
    ''' checkbox rather than the read-only name.
    ''' </summary>
    Public Sub CreateDataGridViewForVaELine()

        Dim columns As Integer = 0
        Dim rows As Integer = 0
        Dim p As Integer = 0
        Dim q As Integer = 0

        rows = 1 + m_SetData.Configuration.CmnVeNumber
        CreateColumnsTextBox(m_TbColumnW)

        For p = 1 To 6
            CreateColumnsCheckBox(m_CbColumnW)
        Next

        For p = 1 To rows
            CreateRows()
        Next

        DataGridView1.ColumnHeadersVisible = True
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ColumnHeadersHeight = m_ColumnH
        DataGridView1.Columns(0).ReadOnly = True

        SetDataGridViewStyle()
        SetColumnHeaderForVaE()
        SetRowNameForVaE()

        SetDataOnOff()

        FitSizeing(DataGridView1)
        DataGridView1.CurrentCell = DataGridView1(1, 0)

    End Sub

    ''' <summary>
    ''' Display type 1: one checkbox per row, with rows from VaMfNumber. With zero rows it returns
    ''' before adding any columns, leaving an empty grid.
    ''' </summary>
    Public Sub CreateDataGridViewForMf()

        Dim columns As Integer = 0
        Dim rows As Integer = 0
        Dim p As Integer = 0

        rows = m_SetData.Configuration.VaMfNumber

        If rows <= 0 Then
            Exit Sub
        End If

        CreateColumnsTextBox(m_TbColumnW)
        CreateColumnsCheckBox(150)

        For p = 1 To rows
            CreateRows()
        Next

        DataGridView1.ColumnHeadersVisible = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Columns(0).ReadOnly = True

        SetDataGridViewStyle()
        SetRowNameForMf()
        SetDataOnOff()

        FitSizeing(DataGridView1)
        DataGridView1.CurrentCell = DataGridView1(1, 0)

    End Sub
    ''' <summary>
    ''' Display type 4: the VA/E rows of type 3 but with a single checkbox column and no headers. It
    ''' has at least one row, so there is no empty-case exit.
    ''' </summary>
    Public Sub CreateDataGridViewForVaENoLine()

        Dim columns As Integer = 0
        Dim rows As Integer = 0
        Dim p As Integer = 0

        rows = 1 + m_SetData.Configuration.CmnVeNumber

        CreateColumnsTextBox(m_TbColumnW)
        CreateColumnsCheckBox(150)

        For p = 1 To rows
            CreateRows()
        Next

        DataGridView1.ColumnHeadersVisible = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Columns(0).ReadOnly = True

        SetDataGridViewStyle()
        SetRowNameForVaE()
        SetDataOnOff()

        FitSizeing(DataGridView1)
        DataGridView1.CurrentCell = DataGridView1(1, 0)

    End Sub

    ''' <summary>
    ''' Display type 5: rows E1 to En only, without the VA row, so CmnVeNumber 0 leaves an empty
    ''' grid.
    ''' </summary>
    Public Sub CreateDataGridViewForENoLine()

        Dim columns As Integer = 0
        Dim rows As Integer = 0
        Dim p As Integer = 0

        rows = m_SetData.Configuration.CmnVeNumber


        If rows <= 0 Then
            Exit Sub
        End If

        CreateColumnsTextBox(m_TbColumnW)
        CreateColumnsCheckBox(150)

        For p = 1 To rows
            CreateRows()
        Next

        DataGridView1.ColumnHeadersVisible = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Columns(0).ReadOnly = True

        SetDataGridViewStyle()
        SetRowNameForE()
        SetDataOnOff()

        FitSizeing(DataGridView1)
        DataGridView1.CurrentCell = DataGridView1(1, 0)

    End Sub

    ''' <summary>
    ''' Display type 2: rows from VaRmNumber, named by SetRowNameForM. Its flags are addressed
    ''' through the number in each name.
    ''' </summary>
    Public Sub CreateDataGridViewForM()

        Dim columns As Integer = 0
        Dim rows As Integer = 0
        Dim p As Integer = 0

        rows = m_SetData.Configuration.VaRmNumber

        If rows <= 0 Then
            Exit Sub
        End If

        CreateColumnsTextBox(m_TbColumnW)
        CreateColumnsCheckBox(150)

        For p = 1 To rows
            CreateRows()
        Next

        DataGridView1.ColumnHeadersVisible = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Columns(0).ReadOnly = True

        SetDataGridViewStyle()
        SetRowNameForM()
        SetDataOnOff()

        FitSizeing(DataGridView1)

        DataGridView1.CurrentCell = DataGridView1(1, 0)

    End Sub
    ''' <summary>
    ''' Display type 0: a single row with a single checkbox, stored at OnOff(0, 0).
    ''' </summary>
    Public Sub CreateDataGridViewForOnOff()

        Dim columns As Integer = 0
        Dim rows As Integer = 0
        Dim p As Integer = 0

        rows = 1

        CreateColumnsTextBox(m_TbColumnW)
        CreateColumnsCheckBox(150)

        For p = 1 To rows
            CreateRows()
        Next

        DataGridView1.ColumnHeadersVisible = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Columns(0).ReadOnly = True

        SetDataGridViewStyle()
        SetDataOnOff()

        FitSizeing(DataGridView1)

        DataGridView1.CurrentCell = DataGridView1(1, 0)

    End Sub

    ''' <summary>
    ''' An hour of -1 means no time is set. The interval label, marker and combo are then hidden
    ''' because the interval has no meaning.
    ''' </summary>
    Private Sub DispInterval()
        If SurvDispType <> 6 Then
            Exit Sub
        End If

        If m_SetData.SurvTime(SurvItemNo).Hour = -1 Then
            PictureBoxPointInterval.Visible = False
            LabelInterval.Visible = False
            ComboBoxInterval.Visible = False
        Else
            PictureBoxPointInterval.Visible = True
            LabelInterval.Visible = True
            ComboBoxInterval.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Time combo index is hour + 1, so hour -1 selects the "none" entry and hour 7 selects
    ''' "07:00". Setting SelectedIndex raises the change handlers, which find the value unchanged
    ''' and return without writing.
    ''' </summary>
    Private Sub SetIntervalData()
        Dim hour As Integer
        Dim index As Integer

        If SurvDispType <> 6 Then
            Exit Sub
        End If

        hour = m_SetData.SurvTime(SurvItemNo).Hour
        'Time
        If (hour = -1) Then
            'no interval
            ComboBoxTime.SelectedIndex = 0
        Else
            ComboBoxTime.SelectedIndex = m_SetData.SurvTime(SurvItemNo).Hour + 1
        End If
        DispInterval()
        'Interval
        Select Case SurvItemNo
            Case 0
                index = m_SetData.SurvTime(SurvItemNo).Interval - 1
            Case Else
                index = m_SetData.SurvTime(SurvItemNo).Interval - 0
        End Select
        ComboBoxInterval.SelectedIndex = index

    End Sub

    ''' <summary>
    ''' Builds both combo boxes for display type 6. Each entry is a ClassItemDataList pairing its
    ''' text with the value stored back into SurvTime, then the current values are loaded.
    ''' </summary>
    Private Sub CreateComboBoxTime()

        Dim lengthTime As Integer = TB_Time.Length
        Dim lengthInterval As Integer = 0
        Dim p As Integer = 0
        Dim q As Integer = 0
        Dim r As Integer = 0
        Dim cmbInterval() As String
        Dim cmbTime() As String

        If SurvDispType <> 6 Then
            Exit Sub
        End If
        Select Case SurvItemNo
            Case 0
                'Interval-->cmbInterval
                ReDim m_IntervalItem(TB_IntervalBattery.Length - 1)
                For r = LBound(TB_IntervalBattery) To UBound(TB_IntervalBattery)
                    m_IntervalItem(r) = TB_IntervalBattery(r)
                Next
            Case Else
                'Interval-->cmbInterval
                ReDim m_IntervalItem(TB_Interval.Length - 1)
                For r = LBound(TB_Interval) To UBound(TB_Interval)
                    m_IntervalItem(r) = TB_Interval(r)
                Next
        End Select

        lengthInterval = m_IntervalItem.Length

        ' cmbTime holds each entry's item data as text: -1 for the "none" entry and p-1 for entry
        ' p.
        ReDim cmbTime(lengthTime - 1)

        For p = LBound(TB_Time) To UBound(TB_Time)
            Select Case p
                Case 0
                    cmbTime(p) = -1
                Case Else
                    cmbTime(p) = p - 1

            End Select
        Next

        ' Any items CreateComboBox adds are cleared right after and replaced by ClassItemDataList
        ' entries.
        ModuleCommon.CreateComboBox(ComboBoxTime, TB_Time)

        With ComboBoxTime
            .Items.Clear()
            For q = LBound(TB_Time) To UBound(TB_Time)
                .Items.Add(New ClassItemDataList(TB_Time(q), cmbTime(q)))
            Next
        End With

        ReDim cmbInterval(lengthInterval - 1)

        ' The offset here must match the one in SetIntervalData: 1 + r for item 0 and r otherwise,
        ' or the selection would not round-trip.
        Select Case SurvItemNo
            Case 0
                For r = LBound(m_IntervalItem) To UBound(m_IntervalItem)
                    cmbInterval(r) = 1 + r
                Next
            Case Else
                For r = LBound(m_IntervalItem) To UBound(m_IntervalItem)
                    cmbInterval(r) = 0 + r
                Next
        End Select

        ModuleCommon.CreateComboBox(ComboBoxInterval, m_IntervalItem)
        With ComboBoxInterval
            .Items.Clear()
            For q = LBound(m_IntervalItem) To UBound(m_IntervalItem)
                .Items.Add(New ClassItemDataList(m_IntervalItem(q), cmbInterval(q)))
            Next
        End With

        DispInterval()
        SetIntervalData()

    End Sub

    ''' <summary>
    ''' Stores the chosen entry's item data as the hour (-1 for none) and then shows or hides the
    ''' interval controls. Index -1, such as after the items are cleared, is ignored.
    ''' </summary>
    Private Sub ComboBoxTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTime.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim index As Integer = cmb.SelectedIndex
        Dim itemData As ClassItemDataList

        If index < 0 Then
            Exit Sub
        End If

        itemData = cmb.Items(index)

        If SurvDispType <> 6 Then
            Exit Sub
        End If

        ' Skipping an unchanged value makes programmatic selection in SetIntervalData a no-op.
        If m_SetData.SurvTime(SurvItemNo).Hour = itemData.ItemData Then
            Exit Sub
        End If

        m_SetData.SurvTime(SurvItemNo).Hour = itemData.ItemData
        DispInterval()

    End Sub
    ''' <summary>
    ''' Stores the chosen entry's item data as the interval. The equality check keeps programmatic
    ''' selection from rewriting the same value.
    ''' </summary>
    Private Sub ComboBoxInterval_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxInterval.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim index As Integer = cmb.SelectedIndex
        Dim itemData As ClassItemDataList

        If index < 0 Then
            Exit Sub
        End If

        itemData = cmb.Items(index)

        If SurvDispType <> 6 Then
            Exit Sub
        End If

        If m_SetData.SurvTime(SurvItemNo).Interval = itemData.ItemData Then
            Exit Sub
        End If

        m_SetData.SurvTime(SurvItemNo).Interval = itemData.ItemData

    End Sub
    ''' <summary>
    ''' Copies OnOff into the grid checkboxes. Checkbox column c maps to OnOff first index c-1. The
    ''' second index is the row number, or for display types 1 and 2 the number in the row name
    ''' minus 1. Each Value assignment raises CellValueChanged, which writes the same value back.
    ''' </summary>
    Private Sub SetDataOnOff()

        Dim cols As Integer
        Dim rowNum As Integer
        Dim colNum As Integer
        Dim p As Integer
        Dim q As Integer
        Dim bOn As Boolean = False
        Dim strVA As String = ""
        Dim strRm As String = ""
        Dim valRm As Integer = 0
        Dim valE As Integer = 0

        cols = DataGridView1.ColumnCount
        rowNum = DataGridView1.RowCount
        colNum = 0
        q = 0
        p = 0
        bOn = False

        Select Case SurvDispType
            Case 1
                ' For-loop bounds are evaluated before rowNum is reset to 0, so the limit is still
                ' RowCount - 1.
                For rowNum = 0 To rowNum - 1
                    strVA = DataGridView1(0, rowNum).Value
                    valRm = ModuleCommon.GetStringNumber(strVA)
                    valE = valRm - 1

                    For colNum = 0 To cols - 1
                        If colNum = 0 Then
                        Else
                            q = (colNum - 1)

                            ' A row named "M3" reads OnOff(0, GetStringNumber("M3") - 1), so the
                            ' row's position does not matter.
                            If (m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(q, valE) = 0) Then
                                bOn = False
                            Else
                                bOn = True
                            End If
                            DataGridView1(colNum, rowNum).Style.Font = ModuleCommon.ClsLanguage.Font9
                            DataGridView1(colNum, rowNum).Value = bOn
                        End If
                    Next
                Next
            Case 2
                For rowNum = 0 To rowNum - 1
                    strVA = DataGridView1(0, rowNum).Value
                    valRm = ModuleCommon.GetStringNumber(strVA)
                    valE = valRm - 1
                    For colNum = 0 To cols - 1
                        If colNum = 0 Then
                        Else
                            q = (colNum - 1)
                            If (m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(q, valE) = 0) Then
                                bOn = False
                            Else
                                bOn = True
                            End If
                            DataGridView1(colNum, rowNum).Style.Font = ModuleCommon.ClsLanguage.Font9
                            DataGridView1(colNum, rowNum).Value = bOn
                        End If
                    Next
                Next
            Case Else
                For rowNum = 0 To rowNum - 1
                    For colNum = 0 To cols - 1
                        If colNum = 0 Then
                        Else
                            q = (colNum - 1)
                            ' For display type 3, cell (4, 2) shows OnOff(3, 2).
                            If (m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(q, rowNum) = 0) Then
                                bOn = False
                            Else
                                bOn = True
                            End If
                            DataGridView1(colNum, rowNum).Style.Font = ModuleCommon.ClsLanguage.Font9
                            DataGridView1(colNum, rowNum).Value = bOn
                        End If
                    Next
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Writes 1 to every flag the grid covers when m_ButtonAll is 0, and 0 otherwise, using the
    ''' same index mapping as SetDataOnOff. It then reloads the checkboxes and flips the button
    ''' state.
    ''' </summary>
    Private Sub ButtonAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAll.Click

        Dim cols As Integer
        Dim rowNum As Integer
        Dim colNum As Integer
        Dim p As Integer
        Dim q As Integer
        Dim onOff As Integer = 0
        Dim strVA As String = ""
        Dim valRm As Integer = 0
        Dim valE As Integer = 0

        cols = DataGridView1.ColumnCount
        rowNum = DataGridView1.RowCount
        colNum = 0
        q = 0
        p = 0
        If m_ButtonAll = 0 Then
            onOff = 1
        Else
            onOff = 0
        End If

        Select Case SurvDispType
            Case 1
                For rowNum = 0 To rowNum - 1
                    strVA = DataGridView1(0, rowNum).Value
                    valRm = ModuleCommon.GetStringNumber(strVA)
                    valE = valRm - 1

                    For colNum = 0 To cols - 1
                        If colNum = 0 Then
                        Else
                            q = (colNum - 1)
                            m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(q, valE) = onOff
                        End If
                    Next
                Next
            Case 2
                For rowNum = 0 To rowNum - 1
                    strVA = DataGridView1(0, rowNum).Value
                    valRm = ModuleCommon.GetStringNumber(strVA)
                    valE = valRm - 1
                    For colNum = 0 To cols - 1
                        If colNum = 0 Then
                        Else
                            q = (colNum - 1)
                            m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(q, valE) = onOff
                        End If
                    Next
                Next
            Case Else
                For rowNum = 0 To rowNum - 1
                    For colNum = 0 To cols - 1
                        If colNum = 0 Then
                        Else
                            q = (colNum - 1)
                            m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(q, rowNum) = onOff
                        End If
                    Next
                Next
        End Select
        ' Refreshing from OnOff, rather than setting cells directly, keeps the grid showing
        ' exactly what was stored.
        SetDataOnOff()
        If m_ButtonAll = 0 Then
            m_ButtonAll = 1
        Else
            m_ButtonAll = 0
        End If
        SetButtonAll()
    End Sub

    ''' <summary>
    ''' Makes the selection colour equal the row's own background (plain on even rows, alternating
    ''' on odd rows), so the current cell shows no highlight.
    ''' </summary>
    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Dim col As Integer = e.ColumnIndex
        Dim row As Integer = e.RowIndex

        If (col >= 0) AndAlso (row >= 0) Then

            If (row Mod 2) = 0 Then
                DataGridView1.DefaultCellStyle.SelectionBackColor = m_DgvBackColor
            Else
                DataGridView1.DefaultCellStyle.SelectionBackColor = m_DgvOddRowColor
            End If

        End If

    End Sub

    ''' <summary>
    ''' Stores one toggled checkbox into OnOff with the same index mapping as SetDataOnOff, then
    ''' refreshes the error list display from isErrorListInfo. Column 0 and header rows (index -1)
    ''' are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

        Dim dgv As DataGridView = CType(sender, DataGridView)
        Dim idx As Integer = e.ColumnIndex
        Dim row As Integer = e.RowIndex

        Dim clmno As Integer = 0
        Dim val As Boolean = False
        Dim onoff As Integer = 0
        Dim strVA As String = ""
        Dim valRm As Integer = 0
        Dim valE As Integer = 0


        If (idx >= 1) AndAlso (row >= 0) Then
            ' Only Boolean columns are stored. This guards against any non-checkbox column at
            ' index 1 or later.
            If Me.DataGridView1.Columns.Item(e.ColumnIndex).ValueType Is GetType(Boolean) Then
                clmno = idx - 1
                val = DataGridView1(idx, row).Value
                If val = False Then
                    onoff = 0
                Else
                    onoff = 1
                End If

                Select Case SurvDispType
                    Case 1
                        strVA = DataGridView1(0, row).Value
                        valRm = ModuleCommon.GetStringNumber(strVA)
                        valE = valRm - 1
                        m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(clmno, valE) = onoff
                    Case 2
                        strVA = DataGridView1(0, row).Value
                        valRm = ModuleCommon.GetStringNumber(strVA)
                        valE = valRm - 1
                        m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(clmno, valE) = onoff
                    Case Else
                        m_SetData.SurvGroup(m_GrpNo)(m_SurvItemNo).OnOff(clmno, row) = onoff
                End Select

                If ModuleCommon.isErrorListInfo = True Then
                    ModuleCommon.DispErrorForErrorList(True)
                Else
                    ModuleCommon.DispErrorForErrorList(False)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' A checkbox cell stays in edit mode after a click and raises CellValueChanged only when the
    ''' edit is committed. Committing at once keeps the stored OnOff value from lagging until the
    ''' cell loses focus. Column 0 holds the read-only row names and is skipped. Mono toggles the
    ''' cell without marking it dirty, so the click (CellContentClick) commits a cell in edit mode.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged, DataGridView1.CellContentClick

        ' X is the column of the current cell, so column 0 (names) and no current cell (-1) are
        ' skipped.
        If DataGridView1.CurrentCellAddress.X >= 1 Then

            If DataGridView1.IsCurrentCellDirty OrElse DataGridView1.IsCurrentCellInEditMode Then

                DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)

            End If
        End If
    End Sub

End Class
