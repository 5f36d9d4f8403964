<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlSurv
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlSurv))
    Me.PanelBack = New System.Windows.Forms.Panel()
    Me.UserControlSurvGridTime2 = New UserControlSurvGrid()
    Me.UserControlSurvGridTime1 = New UserControlSurvGrid()
    Me.PanelOperationSubMenu2Row = New System.Windows.Forms.Panel()
    Me.ButtonGroupNext = New System.Windows.Forms.Button()
    Me.ButtonGroupPrevious = New System.Windows.Forms.Button()
    Me.ComboBoxSurvGroup = New System.Windows.Forms.ComboBox()
    Me.LabelGrpTitle = New System.Windows.Forms.Label()
    Me.PictureBoxTimePoint1 = New System.Windows.Forms.PictureBox()
    Me.PictureBoxPoint1 = New System.Windows.Forms.PictureBox()
    Me.PanelSurvGroup = New System.Windows.Forms.Panel()
    Me.ComboBoxStatusOutput = New System.Windows.Forms.ComboBox()
    Me.LabelStatusOutput = New System.Windows.Forms.Label()
    Me.LabelTimeItem = New System.Windows.Forms.Label()
    Me.LabelItem = New System.Windows.Forms.Label()
    Me.PictureBoxPoint2 = New System.Windows.Forms.PictureBox()
    Me.LabelOnOff = New System.Windows.Forms.Label()
    Me.PictureBoxTimePoint2 = New System.Windows.Forms.PictureBox()
    Me.LabelTimeInterval = New System.Windows.Forms.Label()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.TextBoxGrpName = New System.Windows.Forms.TextBox()
    Me.LabelNameTitle = New System.Windows.Forms.Label()
    Me.LabelTimeSettingTitle = New System.Windows.Forms.Label()
    Me.LabelGrpSettingTitle = New System.Windows.Forms.Label()
    Me.LabelTitle = New System.Windows.Forms.Label()
    Me.PanelSeveranceItem = New System.Windows.Forms.Panel()
    Me.UserControlSurvGrid12 = New UserControlSurvGrid()
    Me.UserControlSurvGrid11 = New UserControlSurvGrid()
    Me.UserControlSurvGrid10 = New UserControlSurvGrid()
    Me.UserControlSurvGrid9 = New UserControlSurvGrid()
    Me.UserControlSurvGrid8 = New UserControlSurvGrid()
    Me.UserControlSurvGrid7 = New UserControlSurvGrid()
    Me.UserControlSurvGrid6 = New UserControlSurvGrid()
    Me.UserControlSurvGrid5 = New UserControlSurvGrid()
    Me.UserControlSurvGrid4 = New UserControlSurvGrid()
    Me.UserControlSurvGrid2 = New UserControlSurvGrid()
    Me.UserControlSurvGrid1 = New UserControlSurvGrid()
    Me.UserControlSurvGrid3 = New UserControlSurvGrid()
    Me.PanelBack.SuspendLayout()
    Me.PanelOperationSubMenu2Row.SuspendLayout()
    CType(Me.PictureBoxTimePoint1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBoxPoint1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelSurvGroup.SuspendLayout()
    CType(Me.PictureBoxPoint2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBoxTimePoint2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.PanelSeveranceItem.SuspendLayout()
    Me.SuspendLayout()
    '
    'PanelBack
    '
    Me.PanelBack.BackgroundImage = My.Resources.Resources.panel_severance
    Me.PanelBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.PanelBack.Controls.Add(Me.UserControlSurvGridTime2)
    Me.PanelBack.Controls.Add(Me.UserControlSurvGridTime1)
    Me.PanelBack.Controls.Add(Me.PanelOperationSubMenu2Row)
    Me.PanelBack.Controls.Add(Me.PictureBoxTimePoint1)
    Me.PanelBack.Controls.Add(Me.PictureBoxPoint1)
    Me.PanelBack.Controls.Add(Me.PanelSurvGroup)
    Me.PanelBack.Controls.Add(Me.LabelTimeItem)
    Me.PanelBack.Controls.Add(Me.LabelItem)
    Me.PanelBack.Controls.Add(Me.PictureBoxPoint2)
    Me.PanelBack.Controls.Add(Me.LabelOnOff)
    Me.PanelBack.Controls.Add(Me.PictureBoxTimePoint2)
    Me.PanelBack.Controls.Add(Me.LabelTimeInterval)
    Me.PanelBack.Controls.Add(Me.Panel1)
    Me.PanelBack.Controls.Add(Me.LabelTimeSettingTitle)
    Me.PanelBack.Controls.Add(Me.LabelGrpSettingTitle)
    Me.PanelBack.Controls.Add(Me.LabelTitle)
    Me.PanelBack.Controls.Add(Me.PanelSeveranceItem)
    Me.PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PanelBack.Location = New System.Drawing.Point(0, 0)
    Me.PanelBack.Name = "PanelBack"
    Me.PanelBack.Size = New System.Drawing.Size(990, 598)
    Me.PanelBack.TabIndex = 1
    '
    'UserControlSurvGridTime2
    '
    Me.UserControlSurvGridTime2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGridTime2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGridTime2.DataGridView1 = Nothing
    Me.UserControlSurvGridTime2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGridTime2.Location = New System.Drawing.Point(24, 196)
    Me.UserControlSurvGridTime2.Name = "UserControlSurvGridTime2"
    Me.UserControlSurvGridTime2.SetData = Nothing
    Me.UserControlSurvGridTime2.Size = New System.Drawing.Size(366, 132)
    Me.UserControlSurvGridTime2.SurvDispType = 0
    Me.UserControlSurvGridTime2.SurvItemNo = 0
    Me.UserControlSurvGridTime2.TabIndex = 58
    '
    'UserControlSurvGridTime1
    '
    Me.UserControlSurvGridTime1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGridTime1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGridTime1.DataGridView1 = Nothing
    Me.UserControlSurvGridTime1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGridTime1.Location = New System.Drawing.Point(24, 64)
    Me.UserControlSurvGridTime1.Name = "UserControlSurvGridTime1"
    Me.UserControlSurvGridTime1.SetData = Nothing
    Me.UserControlSurvGridTime1.Size = New System.Drawing.Size(366, 132)
    Me.UserControlSurvGridTime1.SurvDispType = 0
    Me.UserControlSurvGridTime1.SurvItemNo = 0
    Me.UserControlSurvGridTime1.TabIndex = 57
    '
    'PanelOperationSubMenu2Row
    '
    Me.PanelOperationSubMenu2Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.PanelOperationSubMenu2Row.BackgroundImage = My.Resources.Resources.panel_sub_menu_3row
    Me.PanelOperationSubMenu2Row.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.PanelOperationSubMenu2Row.Controls.Add(Me.ButtonGroupNext)
    Me.PanelOperationSubMenu2Row.Controls.Add(Me.ButtonGroupPrevious)
    Me.PanelOperationSubMenu2Row.Controls.Add(Me.ComboBoxSurvGroup)
    Me.PanelOperationSubMenu2Row.Controls.Add(Me.LabelGrpTitle)
    Me.PanelOperationSubMenu2Row.Location = New System.Drawing.Point(400, 43)
    Me.PanelOperationSubMenu2Row.Name = "PanelOperationSubMenu2Row"
    Me.PanelOperationSubMenu2Row.Size = New System.Drawing.Size(542, 30)
    Me.PanelOperationSubMenu2Row.TabIndex = 56
    '
    'ButtonGroupNext
    '
    Me.ButtonGroupNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.ButtonGroupNext.BackgroundImage = My.Resources.Resources.button_next
    Me.ButtonGroupNext.Cursor = System.Windows.Forms.Cursors.Hand
    Me.ButtonGroupNext.FlatAppearance.BorderSize = 0
    Me.ButtonGroupNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.ButtonGroupNext.Location = New System.Drawing.Point(443, 3)
    Me.ButtonGroupNext.Name = "ButtonGroupNext"
    Me.ButtonGroupNext.Size = New System.Drawing.Size(30, 24)
    Me.ButtonGroupNext.TabIndex = 15
    Me.ButtonGroupNext.UseVisualStyleBackColor = False
    '
    'ButtonGroupPrevious
    '
    Me.ButtonGroupPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.ButtonGroupPrevious.BackgroundImage = My.Resources.Resources.button_previous
    Me.ButtonGroupPrevious.Cursor = System.Windows.Forms.Cursors.Hand
    Me.ButtonGroupPrevious.FlatAppearance.BorderSize = 0
    Me.ButtonGroupPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.ButtonGroupPrevious.Location = New System.Drawing.Point(205, 3)
    Me.ButtonGroupPrevious.Name = "ButtonGroupPrevious"
    Me.ButtonGroupPrevious.Size = New System.Drawing.Size(30, 24)
    Me.ButtonGroupPrevious.TabIndex = 13
    Me.ButtonGroupPrevious.UseVisualStyleBackColor = False
    '
    'ComboBoxSurvGroup
    '
    Me.ComboBoxSurvGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.ComboBoxSurvGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.ComboBoxSurvGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ComboBoxSurvGroup.ForeColor = System.Drawing.Color.White
    Me.ComboBoxSurvGroup.FormattingEnabled = True
    Me.ComboBoxSurvGroup.Location = New System.Drawing.Point(245, 3)
    Me.ComboBoxSurvGroup.MaxDropDownItems = 10
    Me.ComboBoxSurvGroup.Name = "ComboBoxSurvGroup"
    Me.ComboBoxSurvGroup.Size = New System.Drawing.Size(188, 23)
    Me.ComboBoxSurvGroup.TabIndex = 14
    '
    'LabelGrpTitle
    '
    Me.LabelGrpTitle.AutoEllipsis = True
    Me.LabelGrpTitle.BackColor = System.Drawing.Color.Transparent
    Me.LabelGrpTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelGrpTitle.ForeColor = System.Drawing.Color.White
    Me.LabelGrpTitle.Location = New System.Drawing.Point(15, 7)
    Me.LabelGrpTitle.MinimumSize = New System.Drawing.Size(180, 15)
    Me.LabelGrpTitle.Name = "LabelGrpTitle"
    Me.LabelGrpTitle.Size = New System.Drawing.Size(180, 15)
    Me.LabelGrpTitle.TabIndex = 12
    Me.LabelGrpTitle.Text = "Surveillance group"
    Me.LabelGrpTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'PictureBoxTimePoint1
    '
    Me.PictureBoxTimePoint1.BackgroundImage = CType(resources.GetObject("PictureBoxTimePoint1.BackgroundImage"), System.Drawing.Image)
    Me.PictureBoxTimePoint1.Location = New System.Drawing.Point(30, 48)
    Me.PictureBoxTimePoint1.Name = "PictureBoxTimePoint1"
    Me.PictureBoxTimePoint1.Size = New System.Drawing.Size(11, 10)
    Me.PictureBoxTimePoint1.TabIndex = 50
    Me.PictureBoxTimePoint1.TabStop = False
    '
    'PictureBoxPoint1
    '
    Me.PictureBoxPoint1.BackgroundImage = CType(resources.GetObject("PictureBoxPoint1.BackgroundImage"), System.Drawing.Image)
    Me.PictureBoxPoint1.Location = New System.Drawing.Point(440, 162)
    Me.PictureBoxPoint1.Name = "PictureBoxPoint1"
    Me.PictureBoxPoint1.Size = New System.Drawing.Size(11, 10)
    Me.PictureBoxPoint1.TabIndex = 50
    Me.PictureBoxPoint1.TabStop = False
    '
    'PanelSurvGroup
    '
    Me.PanelSurvGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.PanelSurvGroup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.PanelSurvGroup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.PanelSurvGroup.Controls.Add(Me.ComboBoxStatusOutput)
    Me.PanelSurvGroup.Controls.Add(Me.LabelStatusOutput)
    Me.PanelSurvGroup.Location = New System.Drawing.Point(400, 115)
    Me.PanelSurvGroup.Name = "PanelSurvGroup"
    Me.PanelSurvGroup.Size = New System.Drawing.Size(543, 30)
    Me.PanelSurvGroup.TabIndex = 48
    '
    'ComboBoxStatusOutput
    '
    Me.ComboBoxStatusOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.ComboBoxStatusOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.ComboBoxStatusOutput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ComboBoxStatusOutput.ForeColor = System.Drawing.Color.White
    Me.ComboBoxStatusOutput.FormattingEnabled = True
    Me.ComboBoxStatusOutput.Location = New System.Drawing.Point(243, 0)
    Me.ComboBoxStatusOutput.MaxDropDownItems = 10
    Me.ComboBoxStatusOutput.Name = "ComboBoxStatusOutput"
    Me.ComboBoxStatusOutput.Size = New System.Drawing.Size(188, 23)
    Me.ComboBoxStatusOutput.TabIndex = 15
    '
    'LabelStatusOutput
    '
    Me.LabelStatusOutput.AutoEllipsis = True
    Me.LabelStatusOutput.BackColor = System.Drawing.Color.Transparent
    Me.LabelStatusOutput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelStatusOutput.ForeColor = System.Drawing.Color.White
    Me.LabelStatusOutput.Location = New System.Drawing.Point(15, 6)
    Me.LabelStatusOutput.MinimumSize = New System.Drawing.Size(180, 15)
    Me.LabelStatusOutput.Name = "LabelStatusOutput"
    Me.LabelStatusOutput.Size = New System.Drawing.Size(180, 15)
    Me.LabelStatusOutput.TabIndex = 2
    Me.LabelStatusOutput.Text = "故障状態出力"
    Me.LabelStatusOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'LabelTimeItem
    '
    Me.LabelTimeItem.AutoEllipsis = True
    Me.LabelTimeItem.BackColor = System.Drawing.Color.Transparent
    Me.LabelTimeItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelTimeItem.ForeColor = System.Drawing.Color.White
    Me.LabelTimeItem.Location = New System.Drawing.Point(44, 46)
    Me.LabelTimeItem.MaximumSize = New System.Drawing.Size(200, 15)
    Me.LabelTimeItem.Name = "LabelTimeItem"
    Me.LabelTimeItem.Size = New System.Drawing.Size(200, 15)
    Me.LabelTimeItem.TabIndex = 51
    Me.LabelTimeItem.Text = "Severance Item"
    Me.LabelTimeItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelItem
    '
    Me.LabelItem.AutoEllipsis = True
    Me.LabelItem.BackColor = System.Drawing.Color.Transparent
    Me.LabelItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelItem.ForeColor = System.Drawing.Color.White
    Me.LabelItem.Location = New System.Drawing.Point(454, 160)
    Me.LabelItem.MaximumSize = New System.Drawing.Size(200, 15)
    Me.LabelItem.Name = "LabelItem"
    Me.LabelItem.Size = New System.Drawing.Size(200, 15)
    Me.LabelItem.TabIndex = 51
    Me.LabelItem.Text = "Severance Item"
    Me.LabelItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'PictureBoxPoint2
    '
    Me.PictureBoxPoint2.BackgroundImage = CType(resources.GetObject("PictureBoxPoint2.BackgroundImage"), System.Drawing.Image)
    Me.PictureBoxPoint2.Location = New System.Drawing.Point(778, 162)
    Me.PictureBoxPoint2.Name = "PictureBoxPoint2"
    Me.PictureBoxPoint2.Size = New System.Drawing.Size(11, 10)
    Me.PictureBoxPoint2.TabIndex = 52
    Me.PictureBoxPoint2.TabStop = False
    '
    'LabelOnOff
    '
    Me.LabelOnOff.AutoEllipsis = True
    Me.LabelOnOff.BackColor = System.Drawing.Color.Transparent
    Me.LabelOnOff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelOnOff.ForeColor = System.Drawing.Color.White
    Me.LabelOnOff.Location = New System.Drawing.Point(792, 160)
    Me.LabelOnOff.MaximumSize = New System.Drawing.Size(130, 15)
    Me.LabelOnOff.Name = "LabelOnOff"
    Me.LabelOnOff.Size = New System.Drawing.Size(130, 15)
    Me.LabelOnOff.TabIndex = 53
    Me.LabelOnOff.Text = "On / Off"
    Me.LabelOnOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'PictureBoxTimePoint2
    '
    Me.PictureBoxTimePoint2.BackgroundImage = CType(resources.GetObject("PictureBoxTimePoint2.BackgroundImage"), System.Drawing.Image)
    Me.PictureBoxTimePoint2.Location = New System.Drawing.Point(246, 48)
    Me.PictureBoxTimePoint2.Name = "PictureBoxTimePoint2"
    Me.PictureBoxTimePoint2.Size = New System.Drawing.Size(11, 10)
    Me.PictureBoxTimePoint2.TabIndex = 54
    Me.PictureBoxTimePoint2.TabStop = False
    '
    'LabelTimeInterval
    '
    Me.LabelTimeInterval.AutoEllipsis = True
    Me.LabelTimeInterval.BackColor = System.Drawing.Color.Transparent
    Me.LabelTimeInterval.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelTimeInterval.ForeColor = System.Drawing.Color.White
    Me.LabelTimeInterval.Location = New System.Drawing.Point(260, 46)
    Me.LabelTimeInterval.MaximumSize = New System.Drawing.Size(130, 15)
    Me.LabelTimeInterval.Name = "LabelTimeInterval"
    Me.LabelTimeInterval.Size = New System.Drawing.Size(130, 15)
    Me.LabelTimeInterval.TabIndex = 55
    Me.LabelTimeInterval.Text = "Interval"
    Me.LabelTimeInterval.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Panel1.Controls.Add(Me.TextBoxGrpName)
    Me.Panel1.Controls.Add(Me.LabelNameTitle)
    Me.Panel1.Location = New System.Drawing.Point(400, 79)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(543, 30)
    Me.Panel1.TabIndex = 49
    '
    'TextBoxGrpName
    '
    Me.TextBoxGrpName.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.TextBoxGrpName.ForeColor = System.Drawing.Color.Black
    Me.TextBoxGrpName.Location = New System.Drawing.Point(243, 3)
    Me.TextBoxGrpName.Name = "TextBoxGrpName"
    Me.TextBoxGrpName.Size = New System.Drawing.Size(188, 21)
    Me.TextBoxGrpName.TabIndex = 2
    '
    'LabelNameTitle
    '
    Me.LabelNameTitle.AutoEllipsis = True
    Me.LabelNameTitle.BackColor = System.Drawing.Color.Transparent
    Me.LabelNameTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelNameTitle.ForeColor = System.Drawing.Color.White
    Me.LabelNameTitle.Location = New System.Drawing.Point(15, 6)
    Me.LabelNameTitle.MinimumSize = New System.Drawing.Size(180, 15)
    Me.LabelNameTitle.Name = "LabelNameTitle"
    Me.LabelNameTitle.Size = New System.Drawing.Size(180, 15)
    Me.LabelNameTitle.TabIndex = 1
    Me.LabelNameTitle.Text = "Group name"
    Me.LabelNameTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'LabelTimeSettingTitle
    '
    Me.LabelTimeSettingTitle.AutoEllipsis = True
    Me.LabelTimeSettingTitle.BackColor = System.Drawing.Color.Transparent
    Me.LabelTimeSettingTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelTimeSettingTitle.ForeColor = System.Drawing.Color.White
    Me.LabelTimeSettingTitle.Location = New System.Drawing.Point(21, 25)
    Me.LabelTimeSettingTitle.MaximumSize = New System.Drawing.Size(300, 15)
    Me.LabelTimeSettingTitle.Name = "LabelTimeSettingTitle"
    Me.LabelTimeSettingTitle.Size = New System.Drawing.Size(300, 15)
    Me.LabelTimeSettingTitle.TabIndex = 47
    Me.LabelTimeSettingTitle.Text = "Time / Interval Setting"
    Me.LabelTimeSettingTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelGrpSettingTitle
    '
    Me.LabelGrpSettingTitle.AutoEllipsis = True
    Me.LabelGrpSettingTitle.BackColor = System.Drawing.Color.Transparent
    Me.LabelGrpSettingTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelGrpSettingTitle.ForeColor = System.Drawing.Color.White
    Me.LabelGrpSettingTitle.Location = New System.Drawing.Point(397, 25)
    Me.LabelGrpSettingTitle.MaximumSize = New System.Drawing.Size(300, 15)
    Me.LabelGrpSettingTitle.Name = "LabelGrpSettingTitle"
    Me.LabelGrpSettingTitle.Size = New System.Drawing.Size(300, 15)
    Me.LabelGrpSettingTitle.TabIndex = 47
    Me.LabelGrpSettingTitle.Text = "Severance Setting"
    Me.LabelGrpSettingTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LabelTitle
    '
    Me.LabelTitle.AutoEllipsis = True
    Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
    Me.LabelTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelTitle.ForeColor = System.Drawing.Color.White
    Me.LabelTitle.Location = New System.Drawing.Point(5, 5)
    Me.LabelTitle.MaximumSize = New System.Drawing.Size(300, 15)
    Me.LabelTitle.Name = "LabelTitle"
    Me.LabelTitle.Size = New System.Drawing.Size(300, 15)
    Me.LabelTitle.TabIndex = 47
    Me.LabelTitle.Text = "Severance Setting"
    Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'PanelSeveranceItem
    '
    Me.PanelSeveranceItem.AutoScroll = True
    Me.PanelSeveranceItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid12)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid11)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid10)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid9)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid8)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid7)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid6)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid5)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid4)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid2)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid1)
    Me.PanelSeveranceItem.Controls.Add(Me.UserControlSurvGrid3)
    Me.PanelSeveranceItem.Location = New System.Drawing.Point(400, 175)
    Me.PanelSeveranceItem.Name = "PanelSeveranceItem"
    Me.PanelSeveranceItem.Size = New System.Drawing.Size(580, 410)
    Me.PanelSeveranceItem.TabIndex = 46
    '
    'UserControlSurvGrid12
    '
    Me.UserControlSurvGrid12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid12.DataGridView1 = Nothing
    Me.UserControlSurvGrid12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid12.Location = New System.Drawing.Point(3, 2863)
    Me.UserControlSurvGrid12.Name = "UserControlSurvGrid12"
    Me.UserControlSurvGrid12.SetData = Nothing
    Me.UserControlSurvGrid12.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid12.SurvDispType = 0
    Me.UserControlSurvGrid12.SurvItemNo = 0
    Me.UserControlSurvGrid12.TabIndex = 12
    '
    'UserControlSurvGrid11
    '
    Me.UserControlSurvGrid11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid11.DataGridView1 = Nothing
    Me.UserControlSurvGrid11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid11.Location = New System.Drawing.Point(3, 2603)
    Me.UserControlSurvGrid11.Name = "UserControlSurvGrid11"
    Me.UserControlSurvGrid11.SetData = Nothing
    Me.UserControlSurvGrid11.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid11.SurvDispType = 0
    Me.UserControlSurvGrid11.SurvItemNo = 0
    Me.UserControlSurvGrid11.TabIndex = 11
    '
    'UserControlSurvGrid10
    '
    Me.UserControlSurvGrid10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid10.DataGridView1 = Nothing
    Me.UserControlSurvGrid10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid10.Location = New System.Drawing.Point(3, 2343)
    Me.UserControlSurvGrid10.Name = "UserControlSurvGrid10"
    Me.UserControlSurvGrid10.SetData = Nothing
    Me.UserControlSurvGrid10.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid10.SurvDispType = 0
    Me.UserControlSurvGrid10.SurvItemNo = 0
    Me.UserControlSurvGrid10.TabIndex = 10
    '
    'UserControlSurvGrid9
    '
    Me.UserControlSurvGrid9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid9.DataGridView1 = Nothing
    Me.UserControlSurvGrid9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid9.Location = New System.Drawing.Point(3, 2083)
    Me.UserControlSurvGrid9.Name = "UserControlSurvGrid9"
    Me.UserControlSurvGrid9.SetData = Nothing
    Me.UserControlSurvGrid9.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid9.SurvDispType = 0
    Me.UserControlSurvGrid9.SurvItemNo = 0
    Me.UserControlSurvGrid9.TabIndex = 9
    '
    'UserControlSurvGrid8
    '
    Me.UserControlSurvGrid8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid8.DataGridView1 = Nothing
    Me.UserControlSurvGrid8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid8.Location = New System.Drawing.Point(3, 1823)
    Me.UserControlSurvGrid8.Name = "UserControlSurvGrid8"
    Me.UserControlSurvGrid8.SetData = Nothing
    Me.UserControlSurvGrid8.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid8.SurvDispType = 0
    Me.UserControlSurvGrid8.SurvItemNo = 0
    Me.UserControlSurvGrid8.TabIndex = 8
    '
    'UserControlSurvGrid7
    '
    Me.UserControlSurvGrid7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid7.DataGridView1 = Nothing
    Me.UserControlSurvGrid7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid7.Location = New System.Drawing.Point(3, 1563)
    Me.UserControlSurvGrid7.Name = "UserControlSurvGrid7"
    Me.UserControlSurvGrid7.SetData = Nothing
    Me.UserControlSurvGrid7.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid7.SurvDispType = 0
    Me.UserControlSurvGrid7.SurvItemNo = 0
    Me.UserControlSurvGrid7.TabIndex = 7
    '
    'UserControlSurvGrid6
    '
    Me.UserControlSurvGrid6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid6.DataGridView1 = Nothing
    Me.UserControlSurvGrid6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid6.Location = New System.Drawing.Point(3, 1303)
    Me.UserControlSurvGrid6.Name = "UserControlSurvGrid6"
    Me.UserControlSurvGrid6.SetData = Nothing
    Me.UserControlSurvGrid6.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid6.SurvDispType = 0
    Me.UserControlSurvGrid6.SurvItemNo = 0
    Me.UserControlSurvGrid6.TabIndex = 6
    '
    'UserControlSurvGrid5
    '
    Me.UserControlSurvGrid5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid5.DataGridView1 = Nothing
    Me.UserControlSurvGrid5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid5.Location = New System.Drawing.Point(3, 1043)
    Me.UserControlSurvGrid5.Name = "UserControlSurvGrid5"
    Me.UserControlSurvGrid5.SetData = Nothing
    Me.UserControlSurvGrid5.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid5.SurvDispType = 0
    Me.UserControlSurvGrid5.SurvItemNo = 0
    Me.UserControlSurvGrid5.TabIndex = 5
    '
    'UserControlSurvGrid4
    '
    Me.UserControlSurvGrid4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid4.DataGridView1 = Nothing
    Me.UserControlSurvGrid4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid4.Location = New System.Drawing.Point(3, 783)
    Me.UserControlSurvGrid4.Name = "UserControlSurvGrid4"
    Me.UserControlSurvGrid4.SetData = Nothing
    Me.UserControlSurvGrid4.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid4.SurvDispType = 0
    Me.UserControlSurvGrid4.SurvItemNo = 0
    Me.UserControlSurvGrid4.TabIndex = 4
    '
    'UserControlSurvGrid2
    '
    Me.UserControlSurvGrid2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid2.DataGridView1 = Nothing
    Me.UserControlSurvGrid2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid2.Location = New System.Drawing.Point(3, 263)
    Me.UserControlSurvGrid2.Name = "UserControlSurvGrid2"
    Me.UserControlSurvGrid2.SetData = Nothing
    Me.UserControlSurvGrid2.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid2.SurvDispType = 0
    Me.UserControlSurvGrid2.SurvItemNo = 0
    Me.UserControlSurvGrid2.TabIndex = 2
    '
    'UserControlSurvGrid1
    '
    Me.UserControlSurvGrid1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid1.DataGridView1 = Nothing
    Me.UserControlSurvGrid1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid1.Location = New System.Drawing.Point(3, 2)
    Me.UserControlSurvGrid1.Name = "UserControlSurvGrid1"
    Me.UserControlSurvGrid1.SetData = Nothing
    Me.UserControlSurvGrid1.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid1.SurvDispType = 0
    Me.UserControlSurvGrid1.SurvItemNo = 0
    Me.UserControlSurvGrid1.TabIndex = 1
    '
    'UserControlSurvGrid3
    '
    Me.UserControlSurvGrid3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.UserControlSurvGrid3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.UserControlSurvGrid3.DataGridView1 = Nothing
    Me.UserControlSurvGrid3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UserControlSurvGrid3.Location = New System.Drawing.Point(3, 523)
    Me.UserControlSurvGrid3.Name = "UserControlSurvGrid3"
    Me.UserControlSurvGrid3.SetData = Nothing
    Me.UserControlSurvGrid3.Size = New System.Drawing.Size(540, 260)
    Me.UserControlSurvGrid3.SurvDispType = 0
    Me.UserControlSurvGrid3.SurvItemNo = 0
    Me.UserControlSurvGrid3.TabIndex = 3
    '
    'UserControlSurv
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
    Me.Controls.Add(Me.PanelBack)
    Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Name = "UserControlSurv"
    Me.Size = New System.Drawing.Size(990, 598)
    Me.PanelBack.ResumeLayout(False)
    Me.PanelOperationSubMenu2Row.ResumeLayout(False)
    CType(Me.PictureBoxTimePoint1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBoxPoint1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelSurvGroup.ResumeLayout(False)
    CType(Me.PictureBoxPoint2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBoxTimePoint2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.PanelSeveranceItem.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PanelBack As System.Windows.Forms.Panel
  Friend WithEvents PanelSeveranceItem As System.Windows.Forms.Panel
  Friend WithEvents UserControlSurvGrid3 As UserControlSurvGrid
  Friend WithEvents LabelTitle As System.Windows.Forms.Label
  Friend WithEvents UserControlSurvGrid2 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid1 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid12 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid11 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid10 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid9 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid8 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid7 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid6 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid5 As UserControlSurvGrid
  Friend WithEvents UserControlSurvGrid4 As UserControlSurvGrid
  Friend WithEvents PanelSurvGroup As System.Windows.Forms.Panel
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents LabelNameTitle As System.Windows.Forms.Label
  Friend WithEvents TextBoxGrpName As System.Windows.Forms.TextBox
  Friend WithEvents PictureBoxPoint1 As System.Windows.Forms.PictureBox
  Friend WithEvents LabelItem As System.Windows.Forms.Label
  Friend WithEvents PictureBoxPoint2 As System.Windows.Forms.PictureBox
  Friend WithEvents LabelOnOff As System.Windows.Forms.Label
  Friend WithEvents PictureBoxTimePoint2 As System.Windows.Forms.PictureBox
  Friend WithEvents LabelTimeInterval As System.Windows.Forms.Label
  Friend WithEvents PanelOperationSubMenu2Row As System.Windows.Forms.Panel
  Friend WithEvents ButtonGroupNext As System.Windows.Forms.Button
  Friend WithEvents ButtonGroupPrevious As System.Windows.Forms.Button
  Friend WithEvents ComboBoxSurvGroup As System.Windows.Forms.ComboBox
  Friend WithEvents LabelGrpTitle As System.Windows.Forms.Label
  Friend WithEvents ComboBoxStatusOutput As System.Windows.Forms.ComboBox
  Friend WithEvents LabelStatusOutput As System.Windows.Forms.Label
  Friend WithEvents PictureBoxTimePoint1 As System.Windows.Forms.PictureBox
  Friend WithEvents LabelTimeItem As System.Windows.Forms.Label
  Friend WithEvents UserControlSurvGridTime1 As UserControlSurvGrid
  Friend WithEvents LabelGrpSettingTitle As System.Windows.Forms.Label
  Friend WithEvents LabelTimeSettingTitle As System.Windows.Forms.Label
  Friend WithEvents UserControlSurvGridTime2 As UserControlSurvGrid

End Class
