Partial Class UserControlInputEvent
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlInputEvent))
        Me.PanelTitle = New System.Windows.Forms.Panel
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.PanelBody = New System.Windows.Forms.Panel
        Me.PictureBoxPoint7 = New System.Windows.Forms.PictureBox
        Me.LabelContents3Title = New System.Windows.Forms.Label
        Me.LabelModeTitle = New System.Windows.Forms.Label
        Me.PictureBoxPoint6 = New System.Windows.Forms.PictureBox
        Me.PanelInput14 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_14 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode14 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents2_14 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_14 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction14 = New System.Windows.Forms.ComboBox
        Me.TextBoxName14 = New System.Windows.Forms.TextBox
        Me.LabelNo14 = New System.Windows.Forms.Label
        Me.PanelInput13 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_13 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode13 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents2_13 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_13 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction13 = New System.Windows.Forms.ComboBox
        Me.TextBoxName13 = New System.Windows.Forms.TextBox
        Me.LabelNo13 = New System.Windows.Forms.Label
        Me.PanelInput12 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_12 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode12 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents2_12 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_12 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction12 = New System.Windows.Forms.ComboBox
        Me.TextBoxName12 = New System.Windows.Forms.TextBox
        Me.LabelNo12 = New System.Windows.Forms.Label
        Me.PanelInput11 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_11 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode11 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents2_11 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_11 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction11 = New System.Windows.Forms.ComboBox
        Me.TextBoxName11 = New System.Windows.Forms.TextBox
        Me.LabelNo11 = New System.Windows.Forms.Label
        Me.PanelInput10 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_10 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode10 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents2_10 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_10 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction10 = New System.Windows.Forms.ComboBox
        Me.TextBoxName10 = New System.Windows.Forms.TextBox
        Me.LabelNo10 = New System.Windows.Forms.Label
        Me.PanelInput9 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_9 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode9 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents2_9 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_9 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction9 = New System.Windows.Forms.ComboBox
        Me.TextBoxName9 = New System.Windows.Forms.TextBox
        Me.LabelNo9 = New System.Windows.Forms.Label
        Me.PanelInput8 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_8 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode8 = New System.Windows.Forms.ComboBox
        Me.LabelFunc8 = New System.Windows.Forms.Label
        Me.ComboBoxContents2_8 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_8 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction8 = New System.Windows.Forms.ComboBox
        Me.TextBoxName8 = New System.Windows.Forms.TextBox
        Me.LabelNo8 = New System.Windows.Forms.Label
        Me.PanelInput7 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_7 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode7 = New System.Windows.Forms.ComboBox
        Me.LabelFunc7 = New System.Windows.Forms.Label
        Me.ComboBoxContents2_7 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_7 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction7 = New System.Windows.Forms.ComboBox
        Me.TextBoxName7 = New System.Windows.Forms.TextBox
        Me.LabelNo7 = New System.Windows.Forms.Label
        Me.PanelInput6 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_6 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode6 = New System.Windows.Forms.ComboBox
        Me.LabelFunc6 = New System.Windows.Forms.Label
        Me.ComboBoxContents2_6 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_6 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction6 = New System.Windows.Forms.ComboBox
        Me.TextBoxName6 = New System.Windows.Forms.TextBox
        Me.LabelNo6 = New System.Windows.Forms.Label
        Me.PanelInput5 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_5 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode5 = New System.Windows.Forms.ComboBox
        Me.LabelFunc5 = New System.Windows.Forms.Label
        Me.LabelRight = New System.Windows.Forms.Label
        Me.ComboBoxContents2_5 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_5 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction5 = New System.Windows.Forms.ComboBox
        Me.TextBoxName5 = New System.Windows.Forms.TextBox
        Me.LabelNo5 = New System.Windows.Forms.Label
        Me.PanelInput4 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_4 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode4 = New System.Windows.Forms.ComboBox
        Me.LabelFunc4 = New System.Windows.Forms.Label
        Me.PanelMfSwFunction4 = New System.Windows.Forms.Panel
        Me.LabelMfSwFunction4 = New System.Windows.Forms.Label
        Me.PictureBoxMfSwFunction4 = New System.Windows.Forms.PictureBox
        Me.ComboBoxContents2_4 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_4 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction4 = New System.Windows.Forms.ComboBox
        Me.TextBoxName4 = New System.Windows.Forms.TextBox
        Me.LabelNo4 = New System.Windows.Forms.Label
        Me.PanelInput3 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_3 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode3 = New System.Windows.Forms.ComboBox
        Me.LabelFunc3 = New System.Windows.Forms.Label
        Me.PanelMfSwFunction3 = New System.Windows.Forms.Panel
        Me.LabelMfSwFunction3 = New System.Windows.Forms.Label
        Me.PictureBoxMfSwFunction3 = New System.Windows.Forms.PictureBox
        Me.ComboBoxContents2_3 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_3 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction3 = New System.Windows.Forms.ComboBox
        Me.TextBoxName3 = New System.Windows.Forms.TextBox
        Me.LabelNo3 = New System.Windows.Forms.Label
        Me.PanelInput2 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_2 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode2 = New System.Windows.Forms.ComboBox
        Me.LabelFunc2 = New System.Windows.Forms.Label
        Me.PanelMfSwFunction2 = New System.Windows.Forms.Panel
        Me.LabelMfSwFunction2 = New System.Windows.Forms.Label
        Me.PictureBoxMfSwFunction2 = New System.Windows.Forms.PictureBox
        Me.ComboBoxContents2_2 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_2 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction2 = New System.Windows.Forms.ComboBox
        Me.TextBoxName2 = New System.Windows.Forms.TextBox
        Me.LabelNo2 = New System.Windows.Forms.Label
        Me.PanelInput1 = New System.Windows.Forms.Panel
        Me.ComboBoxContents3_1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxMode1 = New System.Windows.Forms.ComboBox
        Me.LabelFunc1 = New System.Windows.Forms.Label
        Me.PanelMfSwFunction1 = New System.Windows.Forms.Panel
        Me.LabelMfSwFunction1 = New System.Windows.Forms.Label
        Me.PictureBoxMfSwFunction1 = New System.Windows.Forms.PictureBox
        Me.LabelLeft = New System.Windows.Forms.Label
        Me.LabelRMType = New System.Windows.Forms.Label
        Me.ComboBoxContents2_1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxContents1_1 = New System.Windows.Forms.ComboBox
        Me.ComboBoxFunction1 = New System.Windows.Forms.ComboBox
        Me.TextBoxName1 = New System.Windows.Forms.TextBox
        Me.LabelNo1 = New System.Windows.Forms.Label
        Me.LabelContents2Title = New System.Windows.Forms.Label
        Me.PictureBoxPoint5 = New System.Windows.Forms.PictureBox
        Me.LabelContents1Title = New System.Windows.Forms.Label
        Me.PictureBoxPoint4 = New System.Windows.Forms.PictureBox
        Me.LabelFunctionTitle = New System.Windows.Forms.Label
        Me.PictureBoxPoint3 = New System.Windows.Forms.PictureBox
        Me.LabelNameTitle = New System.Windows.Forms.Label
        Me.PictureBoxPoint2 = New System.Windows.Forms.PictureBox
        Me.LabelNoTitle = New System.Windows.Forms.Label
        Me.PictureBoxPoint1 = New System.Windows.Forms.PictureBox
        Me.PanelTitle.SuspendLayout()
        Me.PanelBody.SuspendLayout()
        CType(Me.PictureBoxPoint7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPoint6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInput14.SuspendLayout()
        Me.PanelInput13.SuspendLayout()
        Me.PanelInput12.SuspendLayout()
        Me.PanelInput11.SuspendLayout()
        Me.PanelInput10.SuspendLayout()
        Me.PanelInput9.SuspendLayout()
        Me.PanelInput8.SuspendLayout()
        Me.PanelInput7.SuspendLayout()
        Me.PanelInput6.SuspendLayout()
        Me.PanelInput5.SuspendLayout()
        Me.PanelInput4.SuspendLayout()
        Me.PanelMfSwFunction4.SuspendLayout()
        CType(Me.PictureBoxMfSwFunction4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInput3.SuspendLayout()
        Me.PanelMfSwFunction3.SuspendLayout()
        CType(Me.PictureBoxMfSwFunction3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInput2.SuspendLayout()
        Me.PanelMfSwFunction2.SuspendLayout()
        CType(Me.PictureBoxMfSwFunction2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInput1.SuspendLayout()
        Me.PanelMfSwFunction1.SuspendLayout()
        CType(Me.PictureBoxMfSwFunction1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPoint5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPoint4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPoint3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPoint2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPoint1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTitle
        '
        Me.PanelTitle.Controls.Add(Me.LabelTitle)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(843, 28)
        Me.PanelTitle.TabIndex = 53
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoEllipsis = True
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.White
        Me.LabelTitle.Location = New System.Drawing.Point(6, 6)
        Me.LabelTitle.MaximumSize = New System.Drawing.Size(300, 16)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(300, 16)
        Me.LabelTitle.TabIndex = 1
        Me.LabelTitle.Text = "Terminal"
        '
        'PanelBody
        '
        Me.PanelBody.Controls.Add(Me.PictureBoxPoint7)
        Me.PanelBody.Controls.Add(Me.LabelContents3Title)
        Me.PanelBody.Controls.Add(Me.LabelModeTitle)
        Me.PanelBody.Controls.Add(Me.PictureBoxPoint6)
        Me.PanelBody.Controls.Add(Me.PanelInput14)
        Me.PanelBody.Controls.Add(Me.PanelInput13)
        Me.PanelBody.Controls.Add(Me.PanelInput12)
        Me.PanelBody.Controls.Add(Me.PanelInput11)
        Me.PanelBody.Controls.Add(Me.PanelInput10)
        Me.PanelBody.Controls.Add(Me.PanelInput9)
        Me.PanelBody.Controls.Add(Me.PanelInput8)
        Me.PanelBody.Controls.Add(Me.PanelInput7)
        Me.PanelBody.Controls.Add(Me.PanelInput6)
        Me.PanelBody.Controls.Add(Me.PanelInput5)
        Me.PanelBody.Controls.Add(Me.PanelInput4)
        Me.PanelBody.Controls.Add(Me.PanelInput3)
        Me.PanelBody.Controls.Add(Me.PanelInput2)
        Me.PanelBody.Controls.Add(Me.PanelInput1)
        Me.PanelBody.Controls.Add(Me.LabelContents2Title)
        Me.PanelBody.Controls.Add(Me.PictureBoxPoint5)
        Me.PanelBody.Controls.Add(Me.LabelContents1Title)
        Me.PanelBody.Controls.Add(Me.PictureBoxPoint4)
        Me.PanelBody.Controls.Add(Me.LabelFunctionTitle)
        Me.PanelBody.Controls.Add(Me.PictureBoxPoint3)
        Me.PanelBody.Controls.Add(Me.LabelNameTitle)
        Me.PanelBody.Controls.Add(Me.PictureBoxPoint2)
        Me.PanelBody.Controls.Add(Me.LabelNoTitle)
        Me.PanelBody.Controls.Add(Me.PictureBoxPoint1)
        Me.PanelBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBody.Location = New System.Drawing.Point(0, 28)
        Me.PanelBody.Name = "PanelBody"
        Me.PanelBody.Size = New System.Drawing.Size(843, 562)
        Me.PanelBody.TabIndex = 54
        '
        'PictureBoxPoint7
        '
        Me.PictureBoxPoint7.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxPoint7.BackgroundImage = CType(resources.GetObject("PictureBoxPoint7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPoint7.Location = New System.Drawing.Point(534, 5)
        Me.PictureBoxPoint7.Name = "PictureBoxPoint7"
        Me.PictureBoxPoint7.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPoint7.TabIndex = 80
        Me.PictureBoxPoint7.TabStop = False
        '
        'LabelContents3Title
        '
        Me.LabelContents3Title.AutoEllipsis = True
        Me.LabelContents3Title.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelContents3Title.ForeColor = System.Drawing.Color.White
        Me.LabelContents3Title.Location = New System.Drawing.Point(710, 1)
        Me.LabelContents3Title.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelContents3Title.Name = "LabelContents3Title"
        Me.LabelContents3Title.Size = New System.Drawing.Size(100, 15)
        Me.LabelContents3Title.TabIndex = 79
        Me.LabelContents3Title.Text = "LabelContents3"
        '
        'LabelModeTitle
        '
        Me.LabelModeTitle.AutoEllipsis = True
        Me.LabelModeTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModeTitle.ForeColor = System.Drawing.Color.White
        Me.LabelModeTitle.Location = New System.Drawing.Point(356, 1)
        Me.LabelModeTitle.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelModeTitle.Name = "LabelModeTitle"
        Me.LabelModeTitle.Size = New System.Drawing.Size(80, 15)
        Me.LabelModeTitle.TabIndex = 78
        Me.LabelModeTitle.Text = "Mode"
        '
        'PictureBoxPoint6
        '
        Me.PictureBoxPoint6.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxPoint6.BackgroundImage = CType(resources.GetObject("PictureBoxPoint6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPoint6.Location = New System.Drawing.Point(416, 5)
        Me.PictureBoxPoint6.Name = "PictureBoxPoint6"
        Me.PictureBoxPoint6.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPoint6.TabIndex = 77
        Me.PictureBoxPoint6.TabStop = False
        '
        'PanelInput14
        '
        Me.PanelInput14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput14.BackgroundImage = CType(resources.GetObject("PanelInput14.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput14.Controls.Add(Me.ComboBoxContents3_14)
        Me.PanelInput14.Controls.Add(Me.ComboBoxMode14)
        Me.PanelInput14.Controls.Add(Me.ComboBoxContents2_14)
        Me.PanelInput14.Controls.Add(Me.ComboBoxContents1_14)
        Me.PanelInput14.Controls.Add(Me.ComboBoxFunction14)
        Me.PanelInput14.Controls.Add(Me.TextBoxName14)
        Me.PanelInput14.Controls.Add(Me.LabelNo14)
        Me.PanelInput14.Location = New System.Drawing.Point(INPUT_LINE_MAX, 437)
        Me.PanelInput14.Name = "PanelInput14"
        Me.PanelInput14.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput14.TabIndex = 71
        '
        'ComboBoxContents3_14
        '
        Me.ComboBoxContents3_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_14.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_14.FormattingEnabled = True
        Me.ComboBoxContents3_14.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_14.Name = "ComboBoxContents3_14"
        Me.ComboBoxContents3_14.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_14.TabIndex = 6
        Me.ComboBoxContents3_14.Tag = "0"
        '
        'ComboBoxMode14
        '
        Me.ComboBoxMode14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode14.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode14.FormattingEnabled = True
        Me.ComboBoxMode14.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode14.Name = "ComboBoxMode14"
        Me.ComboBoxMode14.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode14.TabIndex = 5
        Me.ComboBoxMode14.Tag = "0"
        '
        'ComboBoxContents2_14
        '
        Me.ComboBoxContents2_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_14.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_14.FormattingEnabled = True
        Me.ComboBoxContents2_14.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_14.Name = "ComboBoxContents2_14"
        Me.ComboBoxContents2_14.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_14.TabIndex = 4
        Me.ComboBoxContents2_14.Tag = "13"
        '
        'ComboBoxContents1_14
        '
        Me.ComboBoxContents1_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_14.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_14.FormattingEnabled = True
        Me.ComboBoxContents1_14.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_14.Name = "ComboBoxContents1_14"
        Me.ComboBoxContents1_14.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_14.TabIndex = 3
        Me.ComboBoxContents1_14.Tag = "13"
        '
        'ComboBoxFunction14
        '
        Me.ComboBoxFunction14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction14.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction14.FormattingEnabled = True
        Me.ComboBoxFunction14.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction14.Name = "ComboBoxFunction14"
        Me.ComboBoxFunction14.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction14.TabIndex = 2
        Me.ComboBoxFunction14.Tag = "13"
        '
        'TextBoxName14
        '
        Me.TextBoxName14.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName14.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName14.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName14.Name = "TextBoxName14"
        Me.TextBoxName14.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName14.TabIndex = 1
        Me.TextBoxName14.Tag = "13"
        Me.TextBoxName14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo14
        '
        Me.LabelNo14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo14.AutoSize = True
        Me.LabelNo14.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo14.ForeColor = System.Drawing.Color.White
        Me.LabelNo14.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo14.Name = "LabelNo14"
        Me.LabelNo14.Size = New System.Drawing.Size(21, 15)
        Me.LabelNo14.TabIndex = 0
        Me.LabelNo14.Text = "14"
        Me.LabelNo14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput13
        '
        Me.PanelInput13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput13.BackgroundImage = CType(resources.GetObject("PanelInput13.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput13.Controls.Add(Me.ComboBoxContents3_13)
        Me.PanelInput13.Controls.Add(Me.ComboBoxMode13)
        Me.PanelInput13.Controls.Add(Me.ComboBoxContents2_13)
        Me.PanelInput13.Controls.Add(Me.ComboBoxContents1_13)
        Me.PanelInput13.Controls.Add(Me.ComboBoxFunction13)
        Me.PanelInput13.Controls.Add(Me.TextBoxName13)
        Me.PanelInput13.Controls.Add(Me.LabelNo13)
        Me.PanelInput13.Location = New System.Drawing.Point(INPUT_LINE_MAX, 405)
        Me.PanelInput13.Name = "PanelInput13"
        Me.PanelInput13.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput13.TabIndex = 70
        '
        'ComboBoxContents3_13
        '
        Me.ComboBoxContents3_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_13.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_13.FormattingEnabled = True
        Me.ComboBoxContents3_13.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_13.Name = "ComboBoxContents3_13"
        Me.ComboBoxContents3_13.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_13.TabIndex = 6
        Me.ComboBoxContents3_13.Tag = "0"
        '
        'ComboBoxMode13
        '
        Me.ComboBoxMode13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode13.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode13.FormattingEnabled = True
        Me.ComboBoxMode13.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode13.Name = "ComboBoxMode13"
        Me.ComboBoxMode13.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode13.TabIndex = 5
        Me.ComboBoxMode13.Tag = "0"
        '
        'ComboBoxContents2_13
        '
        Me.ComboBoxContents2_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_13.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_13.FormattingEnabled = True
        Me.ComboBoxContents2_13.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_13.Name = "ComboBoxContents2_13"
        Me.ComboBoxContents2_13.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_13.TabIndex = 4
        Me.ComboBoxContents2_13.Tag = "12"
        '
        'ComboBoxContents1_13
        '
        Me.ComboBoxContents1_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_13.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_13.FormattingEnabled = True
        Me.ComboBoxContents1_13.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_13.Name = "ComboBoxContents1_13"
        Me.ComboBoxContents1_13.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_13.TabIndex = 3
        Me.ComboBoxContents1_13.Tag = "12"
        '
        'ComboBoxFunction13
        '
        Me.ComboBoxFunction13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction13.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction13.FormattingEnabled = True
        Me.ComboBoxFunction13.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction13.Name = "ComboBoxFunction13"
        Me.ComboBoxFunction13.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction13.TabIndex = 2
        Me.ComboBoxFunction13.Tag = "12"
        '
        'TextBoxName13
        '
        Me.TextBoxName13.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName13.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName13.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName13.Name = "TextBoxName13"
        Me.TextBoxName13.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName13.TabIndex = 1
        Me.TextBoxName13.Tag = "12"
        Me.TextBoxName13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo13
        '
        Me.LabelNo13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo13.AutoSize = True
        Me.LabelNo13.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo13.ForeColor = System.Drawing.Color.White
        Me.LabelNo13.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo13.Name = "LabelNo13"
        Me.LabelNo13.Size = New System.Drawing.Size(21, 15)
        Me.LabelNo13.TabIndex = 0
        Me.LabelNo13.Text = "13"
        Me.LabelNo13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput12
        '
        Me.PanelInput12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput12.BackgroundImage = CType(resources.GetObject("PanelInput12.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput12.Controls.Add(Me.ComboBoxContents3_12)
        Me.PanelInput12.Controls.Add(Me.ComboBoxMode12)
        Me.PanelInput12.Controls.Add(Me.ComboBoxContents2_12)
        Me.PanelInput12.Controls.Add(Me.ComboBoxContents1_12)
        Me.PanelInput12.Controls.Add(Me.ComboBoxFunction12)
        Me.PanelInput12.Controls.Add(Me.TextBoxName12)
        Me.PanelInput12.Controls.Add(Me.LabelNo12)
        Me.PanelInput12.Location = New System.Drawing.Point(INPUT_LINE_MAX, 373)
        Me.PanelInput12.Name = "PanelInput12"
        Me.PanelInput12.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput12.TabIndex = 69
        '
        'ComboBoxContents3_12
        '
        Me.ComboBoxContents3_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_12.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_12.FormattingEnabled = True
        Me.ComboBoxContents3_12.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_12.Name = "ComboBoxContents3_12"
        Me.ComboBoxContents3_12.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_12.TabIndex = 6
        Me.ComboBoxContents3_12.Tag = "0"
        '
        'ComboBoxMode12
        '
        Me.ComboBoxMode12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode12.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode12.FormattingEnabled = True
        Me.ComboBoxMode12.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode12.Name = "ComboBoxMode12"
        Me.ComboBoxMode12.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode12.TabIndex = 5
        Me.ComboBoxMode12.Tag = "0"
        '
        'ComboBoxContents2_12
        '
        Me.ComboBoxContents2_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_12.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_12.FormattingEnabled = True
        Me.ComboBoxContents2_12.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_12.Name = "ComboBoxContents2_12"
        Me.ComboBoxContents2_12.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_12.TabIndex = 4
        Me.ComboBoxContents2_12.Tag = "11"
        '
        'ComboBoxContents1_12
        '
        Me.ComboBoxContents1_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_12.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_12.FormattingEnabled = True
        Me.ComboBoxContents1_12.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_12.Name = "ComboBoxContents1_12"
        Me.ComboBoxContents1_12.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_12.TabIndex = 3
        Me.ComboBoxContents1_12.Tag = "11"
        '
        'ComboBoxFunction12
        '
        Me.ComboBoxFunction12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction12.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction12.FormattingEnabled = True
        Me.ComboBoxFunction12.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction12.Name = "ComboBoxFunction12"
        Me.ComboBoxFunction12.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction12.TabIndex = 2
        Me.ComboBoxFunction12.Tag = "11"
        '
        'TextBoxName12
        '
        Me.TextBoxName12.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName12.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName12.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName12.Name = "TextBoxName12"
        Me.TextBoxName12.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName12.TabIndex = 1
        Me.TextBoxName12.Tag = "11"
        Me.TextBoxName12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo12
        '
        Me.LabelNo12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo12.AutoSize = True
        Me.LabelNo12.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo12.ForeColor = System.Drawing.Color.White
        Me.LabelNo12.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo12.Name = "LabelNo12"
        Me.LabelNo12.Size = New System.Drawing.Size(21, 15)
        Me.LabelNo12.TabIndex = 0
        Me.LabelNo12.Text = "12"
        Me.LabelNo12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput11
        '
        Me.PanelInput11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput11.BackgroundImage = CType(resources.GetObject("PanelInput11.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput11.Controls.Add(Me.ComboBoxContents3_11)
        Me.PanelInput11.Controls.Add(Me.ComboBoxMode11)
        Me.PanelInput11.Controls.Add(Me.ComboBoxContents2_11)
        Me.PanelInput11.Controls.Add(Me.ComboBoxContents1_11)
        Me.PanelInput11.Controls.Add(Me.ComboBoxFunction11)
        Me.PanelInput11.Controls.Add(Me.TextBoxName11)
        Me.PanelInput11.Controls.Add(Me.LabelNo11)
        Me.PanelInput11.Location = New System.Drawing.Point(INPUT_LINE_MAX, 341)
        Me.PanelInput11.Name = "PanelInput11"
        Me.PanelInput11.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput11.TabIndex = 68
        '
        'ComboBoxContents3_11
        '
        Me.ComboBoxContents3_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_11.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_11.FormattingEnabled = True
        Me.ComboBoxContents3_11.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_11.Name = "ComboBoxContents3_11"
        Me.ComboBoxContents3_11.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_11.TabIndex = 6
        Me.ComboBoxContents3_11.Tag = "0"
        '
        'ComboBoxMode11
        '
        Me.ComboBoxMode11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode11.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode11.FormattingEnabled = True
        Me.ComboBoxMode11.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode11.Name = "ComboBoxMode11"
        Me.ComboBoxMode11.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode11.TabIndex = 5
        Me.ComboBoxMode11.Tag = "0"
        '
        'ComboBoxContents2_11
        '
        Me.ComboBoxContents2_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_11.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_11.FormattingEnabled = True
        Me.ComboBoxContents2_11.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_11.Name = "ComboBoxContents2_11"
        Me.ComboBoxContents2_11.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_11.TabIndex = 4
        Me.ComboBoxContents2_11.Tag = "10"
        '
        'ComboBoxContents1_11
        '
        Me.ComboBoxContents1_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_11.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_11.FormattingEnabled = True
        Me.ComboBoxContents1_11.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_11.Name = "ComboBoxContents1_11"
        Me.ComboBoxContents1_11.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_11.TabIndex = 3
        Me.ComboBoxContents1_11.Tag = "10"
        '
        'ComboBoxFunction11
        '
        Me.ComboBoxFunction11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction11.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction11.FormattingEnabled = True
        Me.ComboBoxFunction11.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction11.Name = "ComboBoxFunction11"
        Me.ComboBoxFunction11.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction11.TabIndex = 2
        Me.ComboBoxFunction11.Tag = "10"
        '
        'TextBoxName11
        '
        Me.TextBoxName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName11.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName11.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName11.Name = "TextBoxName11"
        Me.TextBoxName11.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName11.TabIndex = 1
        Me.TextBoxName11.Tag = "10"
        Me.TextBoxName11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo11
        '
        Me.LabelNo11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo11.AutoSize = True
        Me.LabelNo11.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo11.ForeColor = System.Drawing.Color.White
        Me.LabelNo11.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo11.Name = "LabelNo11"
        Me.LabelNo11.Size = New System.Drawing.Size(20, 15)
        Me.LabelNo11.TabIndex = 0
        Me.LabelNo11.Text = "11"
        Me.LabelNo11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput10
        '
        Me.PanelInput10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput10.BackgroundImage = CType(resources.GetObject("PanelInput10.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput10.Controls.Add(Me.ComboBoxContents3_10)
        Me.PanelInput10.Controls.Add(Me.ComboBoxMode10)
        Me.PanelInput10.Controls.Add(Me.ComboBoxContents2_10)
        Me.PanelInput10.Controls.Add(Me.ComboBoxContents1_10)
        Me.PanelInput10.Controls.Add(Me.ComboBoxFunction10)
        Me.PanelInput10.Controls.Add(Me.TextBoxName10)
        Me.PanelInput10.Controls.Add(Me.LabelNo10)
        Me.PanelInput10.Location = New System.Drawing.Point(INPUT_LINE_MAX, 309)
        Me.PanelInput10.Name = "PanelInput10"
        Me.PanelInput10.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput10.TabIndex = 67
        '
        'ComboBoxContents3_10
        '
        Me.ComboBoxContents3_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_10.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_10.FormattingEnabled = True
        Me.ComboBoxContents3_10.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_10.Name = "ComboBoxContents3_10"
        Me.ComboBoxContents3_10.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_10.TabIndex = 6
        Me.ComboBoxContents3_10.Tag = "0"
        '
        'ComboBoxMode10
        '
        Me.ComboBoxMode10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode10.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode10.FormattingEnabled = True
        Me.ComboBoxMode10.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode10.Name = "ComboBoxMode10"
        Me.ComboBoxMode10.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode10.TabIndex = 5
        Me.ComboBoxMode10.Tag = "0"
        '
        'ComboBoxContents2_10
        '
        Me.ComboBoxContents2_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_10.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_10.FormattingEnabled = True
        Me.ComboBoxContents2_10.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_10.Name = "ComboBoxContents2_10"
        Me.ComboBoxContents2_10.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_10.TabIndex = 4
        Me.ComboBoxContents2_10.Tag = "9"
        '
        'ComboBoxContents1_10
        '
        Me.ComboBoxContents1_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_10.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_10.FormattingEnabled = True
        Me.ComboBoxContents1_10.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_10.Name = "ComboBoxContents1_10"
        Me.ComboBoxContents1_10.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_10.TabIndex = 3
        Me.ComboBoxContents1_10.Tag = "9"
        '
        'ComboBoxFunction10
        '
        Me.ComboBoxFunction10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction10.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction10.FormattingEnabled = True
        Me.ComboBoxFunction10.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction10.Name = "ComboBoxFunction10"
        Me.ComboBoxFunction10.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction10.TabIndex = 2
        Me.ComboBoxFunction10.Tag = "9"
        '
        'TextBoxName10
        '
        Me.TextBoxName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName10.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName10.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName10.Name = "TextBoxName10"
        Me.TextBoxName10.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName10.TabIndex = 1
        Me.TextBoxName10.Tag = "9"
        Me.TextBoxName10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo10
        '
        Me.LabelNo10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo10.AutoSize = True
        Me.LabelNo10.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo10.ForeColor = System.Drawing.Color.White
        Me.LabelNo10.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo10.Name = "LabelNo10"
        Me.LabelNo10.Size = New System.Drawing.Size(21, 15)
        Me.LabelNo10.TabIndex = 0
        Me.LabelNo10.Text = "10"
        Me.LabelNo10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput9
        '
        Me.PanelInput9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput9.BackgroundImage = CType(resources.GetObject("PanelInput9.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput9.Controls.Add(Me.ComboBoxContents3_9)
        Me.PanelInput9.Controls.Add(Me.ComboBoxMode9)
        Me.PanelInput9.Controls.Add(Me.ComboBoxContents2_9)
        Me.PanelInput9.Controls.Add(Me.ComboBoxContents1_9)
        Me.PanelInput9.Controls.Add(Me.ComboBoxFunction9)
        Me.PanelInput9.Controls.Add(Me.TextBoxName9)
        Me.PanelInput9.Controls.Add(Me.LabelNo9)
        Me.PanelInput9.Location = New System.Drawing.Point(INPUT_LINE_MAX, 277)
        Me.PanelInput9.Name = "PanelInput9"
        Me.PanelInput9.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput9.TabIndex = 66
        '
        'ComboBoxContents3_9
        '
        Me.ComboBoxContents3_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_9.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_9.FormattingEnabled = True
        Me.ComboBoxContents3_9.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_9.Name = "ComboBoxContents3_9"
        Me.ComboBoxContents3_9.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_9.TabIndex = 6
        Me.ComboBoxContents3_9.Tag = "0"
        '
        'ComboBoxMode9
        '
        Me.ComboBoxMode9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode9.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode9.FormattingEnabled = True
        Me.ComboBoxMode9.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode9.Name = "ComboBoxMode9"
        Me.ComboBoxMode9.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode9.TabIndex = 5
        Me.ComboBoxMode9.Tag = "0"
        '
        'ComboBoxContents2_9
        '
        Me.ComboBoxContents2_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_9.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_9.FormattingEnabled = True
        Me.ComboBoxContents2_9.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_9.Name = "ComboBoxContents2_9"
        Me.ComboBoxContents2_9.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_9.TabIndex = 4
        Me.ComboBoxContents2_9.Tag = "8"
        '
        'ComboBoxContents1_9
        '
        Me.ComboBoxContents1_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_9.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_9.FormattingEnabled = True
        Me.ComboBoxContents1_9.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_9.Name = "ComboBoxContents1_9"
        Me.ComboBoxContents1_9.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_9.TabIndex = 3
        Me.ComboBoxContents1_9.Tag = "8"
        '
        'ComboBoxFunction9
        '
        Me.ComboBoxFunction9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction9.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction9.FormattingEnabled = True
        Me.ComboBoxFunction9.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction9.Name = "ComboBoxFunction9"
        Me.ComboBoxFunction9.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction9.TabIndex = 2
        Me.ComboBoxFunction9.Tag = "8"
        '
        'TextBoxName9
        '
        Me.TextBoxName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName9.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName9.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName9.Name = "TextBoxName9"
        Me.TextBoxName9.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName9.TabIndex = 1
        Me.TextBoxName9.Tag = "8"
        Me.TextBoxName9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo9
        '
        Me.LabelNo9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo9.AutoSize = True
        Me.LabelNo9.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo9.ForeColor = System.Drawing.Color.White
        Me.LabelNo9.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo9.Name = "LabelNo9"
        Me.LabelNo9.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo9.TabIndex = 0
        Me.LabelNo9.Text = "9"
        Me.LabelNo9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput8
        '
        Me.PanelInput8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput8.BackgroundImage = CType(resources.GetObject("PanelInput8.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput8.Controls.Add(Me.ComboBoxContents3_8)
        Me.PanelInput8.Controls.Add(Me.ComboBoxMode8)
        Me.PanelInput8.Controls.Add(Me.LabelFunc8)
        Me.PanelInput8.Controls.Add(Me.ComboBoxContents2_8)
        Me.PanelInput8.Controls.Add(Me.ComboBoxContents1_8)
        Me.PanelInput8.Controls.Add(Me.ComboBoxFunction8)
        Me.PanelInput8.Controls.Add(Me.TextBoxName8)
        Me.PanelInput8.Controls.Add(Me.LabelNo8)
        Me.PanelInput8.Location = New System.Drawing.Point(INPUT_LINE_MAX, 245)
        Me.PanelInput8.Name = "PanelInput8"
        Me.PanelInput8.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput8.TabIndex = 65
        '
        'ComboBoxContents3_8
        '
        Me.ComboBoxContents3_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_8.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_8.FormattingEnabled = True
        Me.ComboBoxContents3_8.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_8.Name = "ComboBoxContents3_8"
        Me.ComboBoxContents3_8.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_8.TabIndex = 11
        Me.ComboBoxContents3_8.Tag = "0"
        '
        'ComboBoxMode8
        '
        Me.ComboBoxMode8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode8.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode8.FormattingEnabled = True
        Me.ComboBoxMode8.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode8.Name = "ComboBoxMode8"
        Me.ComboBoxMode8.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode8.TabIndex = 10
        Me.ComboBoxMode8.Tag = "0"
        '
        'LabelFunc8
        '
        Me.LabelFunc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFunc8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunc8.ForeColor = System.Drawing.Color.White
        Me.LabelFunc8.Location = New System.Drawing.Point(263, 3)
        Me.LabelFunc8.Name = "LabelFunc8"
        Me.LabelFunc8.Size = New System.Drawing.Size(160, 21)
        Me.LabelFunc8.TabIndex = 9
        Me.LabelFunc8.Tag = "7"
        Me.LabelFunc8.Text = "Reserved"
        Me.LabelFunc8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFunc8.Visible = False
        '
        'ComboBoxContents2_8
        '
        Me.ComboBoxContents2_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_8.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_8.FormattingEnabled = True
        Me.ComboBoxContents2_8.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_8.Name = "ComboBoxContents2_8"
        Me.ComboBoxContents2_8.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_8.TabIndex = 4
        Me.ComboBoxContents2_8.Tag = "7"
        '
        'ComboBoxContents1_8
        '
        Me.ComboBoxContents1_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_8.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_8.FormattingEnabled = True
        Me.ComboBoxContents1_8.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_8.Name = "ComboBoxContents1_8"
        Me.ComboBoxContents1_8.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_8.TabIndex = 3
        Me.ComboBoxContents1_8.Tag = "7"
        '
        'ComboBoxFunction8
        '
        Me.ComboBoxFunction8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction8.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction8.FormattingEnabled = True
        Me.ComboBoxFunction8.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction8.Name = "ComboBoxFunction8"
        Me.ComboBoxFunction8.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction8.TabIndex = 2
        Me.ComboBoxFunction8.Tag = "7"
        '
        'TextBoxName8
        '
        Me.TextBoxName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName8.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName8.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName8.Name = "TextBoxName8"
        Me.TextBoxName8.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName8.TabIndex = 1
        Me.TextBoxName8.Tag = "7"
        Me.TextBoxName8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo8
        '
        Me.LabelNo8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo8.AutoSize = True
        Me.LabelNo8.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo8.ForeColor = System.Drawing.Color.White
        Me.LabelNo8.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo8.Name = "LabelNo8"
        Me.LabelNo8.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo8.TabIndex = 0
        Me.LabelNo8.Text = "8"
        Me.LabelNo8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput7
        '
        Me.PanelInput7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput7.BackgroundImage = CType(resources.GetObject("PanelInput7.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput7.Controls.Add(Me.ComboBoxContents3_7)
        Me.PanelInput7.Controls.Add(Me.ComboBoxMode7)
        Me.PanelInput7.Controls.Add(Me.LabelFunc7)
        Me.PanelInput7.Controls.Add(Me.ComboBoxContents2_7)
        Me.PanelInput7.Controls.Add(Me.ComboBoxContents1_7)
        Me.PanelInput7.Controls.Add(Me.ComboBoxFunction7)
        Me.PanelInput7.Controls.Add(Me.TextBoxName7)
        Me.PanelInput7.Controls.Add(Me.LabelNo7)
        Me.PanelInput7.Location = New System.Drawing.Point(INPUT_LINE_MAX, 213)
        Me.PanelInput7.Name = "PanelInput7"
        Me.PanelInput7.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput7.TabIndex = 64
        '
        'ComboBoxContents3_7
        '
        Me.ComboBoxContents3_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_7.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_7.FormattingEnabled = True
        Me.ComboBoxContents3_7.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_7.Name = "ComboBoxContents3_7"
        Me.ComboBoxContents3_7.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_7.TabIndex = 11
        Me.ComboBoxContents3_7.Tag = "0"
        '
        'ComboBoxMode7
        '
        Me.ComboBoxMode7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode7.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode7.FormattingEnabled = True
        Me.ComboBoxMode7.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode7.Name = "ComboBoxMode7"
        Me.ComboBoxMode7.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode7.TabIndex = 10
        Me.ComboBoxMode7.Tag = "0"
        '
        'LabelFunc7
        '
        Me.LabelFunc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFunc7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunc7.ForeColor = System.Drawing.Color.White
        Me.LabelFunc7.Location = New System.Drawing.Point(263, 3)
        Me.LabelFunc7.Name = "LabelFunc7"
        Me.LabelFunc7.Size = New System.Drawing.Size(160, 21)
        Me.LabelFunc7.TabIndex = 9
        Me.LabelFunc7.Tag = "6"
        Me.LabelFunc7.Text = "Output all BGM放送"
        Me.LabelFunc7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFunc7.Visible = False
        '
        'ComboBoxContents2_7
        '
        Me.ComboBoxContents2_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_7.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_7.FormattingEnabled = True
        Me.ComboBoxContents2_7.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_7.Name = "ComboBoxContents2_7"
        Me.ComboBoxContents2_7.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_7.TabIndex = 4
        Me.ComboBoxContents2_7.Tag = "6"
        '
        'ComboBoxContents1_7
        '
        Me.ComboBoxContents1_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_7.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_7.FormattingEnabled = True
        Me.ComboBoxContents1_7.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_7.Name = "ComboBoxContents1_7"
        Me.ComboBoxContents1_7.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_7.TabIndex = 3
        Me.ComboBoxContents1_7.Tag = "6"
        '
        'ComboBoxFunction7
        '
        Me.ComboBoxFunction7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction7.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction7.FormattingEnabled = True
        Me.ComboBoxFunction7.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction7.Name = "ComboBoxFunction7"
        Me.ComboBoxFunction7.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction7.TabIndex = 2
        Me.ComboBoxFunction7.Tag = "6"
        '
        'TextBoxName7
        '
        Me.TextBoxName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName7.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName7.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName7.Name = "TextBoxName7"
        Me.TextBoxName7.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName7.TabIndex = 1
        Me.TextBoxName7.Tag = "6"
        Me.TextBoxName7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo7
        '
        Me.LabelNo7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo7.AutoSize = True
        Me.LabelNo7.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo7.ForeColor = System.Drawing.Color.White
        Me.LabelNo7.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo7.Name = "LabelNo7"
        Me.LabelNo7.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo7.TabIndex = 0
        Me.LabelNo7.Text = "7"
        Me.LabelNo7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput6
        '
        Me.PanelInput6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput6.BackgroundImage = CType(resources.GetObject("PanelInput6.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput6.Controls.Add(Me.ComboBoxContents3_6)
        Me.PanelInput6.Controls.Add(Me.ComboBoxMode6)
        Me.PanelInput6.Controls.Add(Me.LabelFunc6)
        Me.PanelInput6.Controls.Add(Me.ComboBoxContents2_6)
        Me.PanelInput6.Controls.Add(Me.ComboBoxContents1_6)
        Me.PanelInput6.Controls.Add(Me.ComboBoxFunction6)
        Me.PanelInput6.Controls.Add(Me.TextBoxName6)
        Me.PanelInput6.Controls.Add(Me.LabelNo6)
        Me.PanelInput6.Location = New System.Drawing.Point(INPUT_LINE_MAX, 181)
        Me.PanelInput6.Name = "PanelInput6"
        Me.PanelInput6.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput6.TabIndex = 63
        '
        'ComboBoxContents3_6
        '
        Me.ComboBoxContents3_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_6.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_6.FormattingEnabled = True
        Me.ComboBoxContents3_6.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_6.Name = "ComboBoxContents3_6"
        Me.ComboBoxContents3_6.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_6.TabIndex = 11
        Me.ComboBoxContents3_6.Tag = "0"
        '
        'ComboBoxMode6
        '
        Me.ComboBoxMode6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode6.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode6.FormattingEnabled = True
        Me.ComboBoxMode6.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode6.Name = "ComboBoxMode6"
        Me.ComboBoxMode6.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode6.TabIndex = 10
        Me.ComboBoxMode6.Tag = "0"
        '
        'LabelFunc6
        '
        Me.LabelFunc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFunc6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunc6.ForeColor = System.Drawing.Color.White
        Me.LabelFunc6.Location = New System.Drawing.Point(263, 3)
        Me.LabelFunc6.Name = "LabelFunc6"
        Me.LabelFunc6.Size = New System.Drawing.Size(160, 21)
        Me.LabelFunc6.TabIndex = 9
        Me.LabelFunc6.Tag = "5"
        Me.LabelFunc6.Text = "Output6 BGM放送"
        Me.LabelFunc6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFunc6.Visible = False
        '
        'ComboBoxContents2_6
        '
        Me.ComboBoxContents2_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_6.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_6.FormattingEnabled = True
        Me.ComboBoxContents2_6.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_6.Name = "ComboBoxContents2_6"
        Me.ComboBoxContents2_6.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_6.TabIndex = 4
        Me.ComboBoxContents2_6.Tag = "5"
        '
        'ComboBoxContents1_6
        '
        Me.ComboBoxContents1_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_6.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_6.FormattingEnabled = True
        Me.ComboBoxContents1_6.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_6.Name = "ComboBoxContents1_6"
        Me.ComboBoxContents1_6.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_6.TabIndex = 3
        Me.ComboBoxContents1_6.Tag = "5"
        '
        'ComboBoxFunction6
        '
        Me.ComboBoxFunction6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction6.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction6.FormattingEnabled = True
        Me.ComboBoxFunction6.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction6.Name = "ComboBoxFunction6"
        Me.ComboBoxFunction6.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction6.TabIndex = 2
        Me.ComboBoxFunction6.Tag = "5"
        '
        'TextBoxName6
        '
        Me.TextBoxName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName6.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName6.Name = "TextBoxName6"
        Me.TextBoxName6.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName6.TabIndex = 1
        Me.TextBoxName6.Tag = "5"
        Me.TextBoxName6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo6
        '
        Me.LabelNo6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo6.AutoSize = True
        Me.LabelNo6.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo6.ForeColor = System.Drawing.Color.White
        Me.LabelNo6.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo6.Name = "LabelNo6"
        Me.LabelNo6.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo6.TabIndex = 0
        Me.LabelNo6.Text = "6"
        Me.LabelNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput5
        '
        Me.PanelInput5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput5.BackgroundImage = CType(resources.GetObject("PanelInput5.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput5.Controls.Add(Me.ComboBoxContents3_5)
        Me.PanelInput5.Controls.Add(Me.ComboBoxMode5)
        Me.PanelInput5.Controls.Add(Me.LabelFunc5)
        Me.PanelInput5.Controls.Add(Me.LabelRight)
        Me.PanelInput5.Controls.Add(Me.ComboBoxContents2_5)
        Me.PanelInput5.Controls.Add(Me.ComboBoxContents1_5)
        Me.PanelInput5.Controls.Add(Me.ComboBoxFunction5)
        Me.PanelInput5.Controls.Add(Me.TextBoxName5)
        Me.PanelInput5.Controls.Add(Me.LabelNo5)
        Me.PanelInput5.Location = New System.Drawing.Point(INPUT_LINE_MAX, 149)
        Me.PanelInput5.Name = "PanelInput5"
        Me.PanelInput5.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput5.TabIndex = 62
        '
        'ComboBoxContents3_5
        '
        Me.ComboBoxContents3_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_5.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_5.FormattingEnabled = True
        Me.ComboBoxContents3_5.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_5.Name = "ComboBoxContents3_5"
        Me.ComboBoxContents3_5.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_5.TabIndex = 11
        Me.ComboBoxContents3_5.Tag = "0"
        '
        'ComboBoxMode5
        '
        Me.ComboBoxMode5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode5.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode5.FormattingEnabled = True
        Me.ComboBoxMode5.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode5.Name = "ComboBoxMode5"
        Me.ComboBoxMode5.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode5.TabIndex = 10
        Me.ComboBoxMode5.Tag = "0"
        '
        'LabelFunc5
        '
        Me.LabelFunc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFunc5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunc5.ForeColor = System.Drawing.Color.White
        Me.LabelFunc5.Location = New System.Drawing.Point(263, 3)
        Me.LabelFunc5.Name = "LabelFunc5"
        Me.LabelFunc5.Size = New System.Drawing.Size(160, 21)
        Me.LabelFunc5.TabIndex = 9
        Me.LabelFunc5.Tag = "4"
        Me.LabelFunc5.Text = "Output5 BGM放送"
        Me.LabelFunc5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFunc5.Visible = False
        '
        'LabelRight
        '
        Me.LabelRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRight.BackColor = System.Drawing.Color.Transparent
        Me.LabelRight.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRight.ForeColor = System.Drawing.Color.White
        Me.LabelRight.Location = New System.Drawing.Point(51, 8)
        Me.LabelRight.Name = "LabelRight"
        Me.LabelRight.Size = New System.Drawing.Size(60, 15)
        Me.LabelRight.TabIndex = 6
        Me.LabelRight.Text = "R"
        Me.LabelRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxContents2_5
        '
        Me.ComboBoxContents2_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_5.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_5.FormattingEnabled = True
        Me.ComboBoxContents2_5.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_5.Name = "ComboBoxContents2_5"
        Me.ComboBoxContents2_5.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_5.TabIndex = 4
        Me.ComboBoxContents2_5.Tag = "4"
        '
        'ComboBoxContents1_5
        '
        Me.ComboBoxContents1_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_5.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_5.FormattingEnabled = True
        Me.ComboBoxContents1_5.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_5.Name = "ComboBoxContents1_5"
        Me.ComboBoxContents1_5.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_5.TabIndex = 3
        Me.ComboBoxContents1_5.Tag = "4"
        '
        'ComboBoxFunction5
        '
        Me.ComboBoxFunction5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction5.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction5.FormattingEnabled = True
        Me.ComboBoxFunction5.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction5.Name = "ComboBoxFunction5"
        Me.ComboBoxFunction5.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction5.TabIndex = 2
        Me.ComboBoxFunction5.Tag = "4"
        '
        'TextBoxName5
        '
        Me.TextBoxName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName5.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName5.Name = "TextBoxName5"
        Me.TextBoxName5.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName5.TabIndex = 1
        Me.TextBoxName5.Tag = "4"
        Me.TextBoxName5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo5
        '
        Me.LabelNo5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo5.AutoSize = True
        Me.LabelNo5.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo5.ForeColor = System.Drawing.Color.White
        Me.LabelNo5.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo5.Name = "LabelNo5"
        Me.LabelNo5.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo5.TabIndex = 0
        Me.LabelNo5.Text = "5"
        Me.LabelNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput4
        '
        Me.PanelInput4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput4.BackgroundImage = CType(resources.GetObject("PanelInput4.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput4.Controls.Add(Me.ComboBoxContents3_4)
        Me.PanelInput4.Controls.Add(Me.ComboBoxMode4)
        Me.PanelInput4.Controls.Add(Me.LabelFunc4)
        Me.PanelInput4.Controls.Add(Me.PanelMfSwFunction4)
        Me.PanelInput4.Controls.Add(Me.ComboBoxContents2_4)
        Me.PanelInput4.Controls.Add(Me.ComboBoxContents1_4)
        Me.PanelInput4.Controls.Add(Me.ComboBoxFunction4)
        Me.PanelInput4.Controls.Add(Me.TextBoxName4)
        Me.PanelInput4.Controls.Add(Me.LabelNo4)
        Me.PanelInput4.Location = New System.Drawing.Point(INPUT_LINE_MAX, 117)
        Me.PanelInput4.Name = "PanelInput4"
        Me.PanelInput4.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput4.TabIndex = 61
        '
        'ComboBoxContents3_4
        '
        Me.ComboBoxContents3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_4.FormattingEnabled = True
        Me.ComboBoxContents3_4.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_4.Name = "ComboBoxContents3_4"
        Me.ComboBoxContents3_4.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_4.TabIndex = 11
        Me.ComboBoxContents3_4.Tag = "0"
        '
        'ComboBoxMode4
        '
        Me.ComboBoxMode4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode4.FormattingEnabled = True
        Me.ComboBoxMode4.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode4.Name = "ComboBoxMode4"
        Me.ComboBoxMode4.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode4.TabIndex = 10
        Me.ComboBoxMode4.Tag = "0"
        '
        'LabelFunc4
        '
        Me.LabelFunc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFunc4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunc4.ForeColor = System.Drawing.Color.White
        Me.LabelFunc4.Location = New System.Drawing.Point(263, 3)
        Me.LabelFunc4.Name = "LabelFunc4"
        Me.LabelFunc4.Size = New System.Drawing.Size(160, 21)
        Me.LabelFunc4.TabIndex = 9
        Me.LabelFunc4.Tag = "3"
        Me.LabelFunc4.Text = "Output4 BGM放送"
        Me.LabelFunc4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFunc4.Visible = False
        '
        'PanelMfSwFunction4
        '
        Me.PanelMfSwFunction4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelMfSwFunction4.Controls.Add(Me.LabelMfSwFunction4)
        Me.PanelMfSwFunction4.Controls.Add(Me.PictureBoxMfSwFunction4)
        Me.PanelMfSwFunction4.Location = New System.Drawing.Point(418, 3)
        Me.PanelMfSwFunction4.Name = "PanelMfSwFunction4"
        Me.PanelMfSwFunction4.Size = New System.Drawing.Size(135, 21)
        Me.PanelMfSwFunction4.TabIndex = 8
        Me.PanelMfSwFunction4.Tag = "3"
        '
        'LabelMfSwFunction4
        '
        Me.LabelMfSwFunction4.ForeColor = System.Drawing.Color.White
        Me.LabelMfSwFunction4.Location = New System.Drawing.Point(20, 3)
        Me.LabelMfSwFunction4.Name = "LabelMfSwFunction4"
        Me.LabelMfSwFunction4.Size = New System.Drawing.Size(108, INPUT_LINE_MAX)
        Me.LabelMfSwFunction4.TabIndex = 1
        Me.LabelMfSwFunction4.Tag = "3"
        Me.LabelMfSwFunction4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxMfSwFunction4
        '
        Me.PictureBoxMfSwFunction4.Image = My.Resources.Resources.check_off
        Me.PictureBoxMfSwFunction4.Location = New System.Drawing.Point(3, 2)
        Me.PictureBoxMfSwFunction4.Name = "PictureBoxMfSwFunction4"
        Me.PictureBoxMfSwFunction4.Size = New System.Drawing.Size(INPUT_LINE_MAX, INPUT_LINE_MAX)
        Me.PictureBoxMfSwFunction4.TabIndex = 0
        Me.PictureBoxMfSwFunction4.TabStop = False
        Me.PictureBoxMfSwFunction4.Tag = "3"
        '
        'ComboBoxContents2_4
        '
        Me.ComboBoxContents2_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_4.FormattingEnabled = True
        Me.ComboBoxContents2_4.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_4.Name = "ComboBoxContents2_4"
        Me.ComboBoxContents2_4.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_4.TabIndex = 4
        Me.ComboBoxContents2_4.Tag = "3"
        '
        'ComboBoxContents1_4
        '
        Me.ComboBoxContents1_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_4.FormattingEnabled = True
        Me.ComboBoxContents1_4.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_4.Name = "ComboBoxContents1_4"
        Me.ComboBoxContents1_4.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_4.TabIndex = 3
        Me.ComboBoxContents1_4.Tag = "3"
        '
        'ComboBoxFunction4
        '
        Me.ComboBoxFunction4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction4.FormattingEnabled = True
        Me.ComboBoxFunction4.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction4.Name = "ComboBoxFunction4"
        Me.ComboBoxFunction4.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction4.TabIndex = 2
        Me.ComboBoxFunction4.Tag = "3"
        '
        'TextBoxName4
        '
        Me.TextBoxName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName4.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName4.Name = "TextBoxName4"
        Me.TextBoxName4.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName4.TabIndex = 1
        Me.TextBoxName4.Tag = "3"
        Me.TextBoxName4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo4
        '
        Me.LabelNo4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo4.AutoSize = True
        Me.LabelNo4.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo4.ForeColor = System.Drawing.Color.White
        Me.LabelNo4.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo4.Name = "LabelNo4"
        Me.LabelNo4.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo4.TabIndex = 0
        Me.LabelNo4.Text = "4"
        Me.LabelNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput3
        '
        Me.PanelInput3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput3.BackgroundImage = CType(resources.GetObject("PanelInput3.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput3.Controls.Add(Me.ComboBoxContents3_3)
        Me.PanelInput3.Controls.Add(Me.ComboBoxMode3)
        Me.PanelInput3.Controls.Add(Me.LabelFunc3)
        Me.PanelInput3.Controls.Add(Me.PanelMfSwFunction3)
        Me.PanelInput3.Controls.Add(Me.ComboBoxContents2_3)
        Me.PanelInput3.Controls.Add(Me.ComboBoxContents1_3)
        Me.PanelInput3.Controls.Add(Me.ComboBoxFunction3)
        Me.PanelInput3.Controls.Add(Me.TextBoxName3)
        Me.PanelInput3.Controls.Add(Me.LabelNo3)
        Me.PanelInput3.Location = New System.Drawing.Point(INPUT_LINE_MAX, 85)
        Me.PanelInput3.Name = "PanelInput3"
        Me.PanelInput3.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput3.TabIndex = 60
        '
        'ComboBoxContents3_3
        '
        Me.ComboBoxContents3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_3.FormattingEnabled = True
        Me.ComboBoxContents3_3.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_3.Name = "ComboBoxContents3_3"
        Me.ComboBoxContents3_3.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_3.TabIndex = 11
        Me.ComboBoxContents3_3.Tag = "0"
        '
        'ComboBoxMode3
        '
        Me.ComboBoxMode3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode3.FormattingEnabled = True
        Me.ComboBoxMode3.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode3.Name = "ComboBoxMode3"
        Me.ComboBoxMode3.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode3.TabIndex = 10
        Me.ComboBoxMode3.Tag = "0"
        '
        'LabelFunc3
        '
        Me.LabelFunc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFunc3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunc3.ForeColor = System.Drawing.Color.White
        Me.LabelFunc3.Location = New System.Drawing.Point(263, 3)
        Me.LabelFunc3.Name = "LabelFunc3"
        Me.LabelFunc3.Size = New System.Drawing.Size(160, 21)
        Me.LabelFunc3.TabIndex = 9
        Me.LabelFunc3.Tag = "2"
        Me.LabelFunc3.Text = "Output3 BGM放送"
        Me.LabelFunc3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFunc3.Visible = False
        '
        'PanelMfSwFunction3
        '
        Me.PanelMfSwFunction3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelMfSwFunction3.Controls.Add(Me.LabelMfSwFunction3)
        Me.PanelMfSwFunction3.Controls.Add(Me.PictureBoxMfSwFunction3)
        Me.PanelMfSwFunction3.Location = New System.Drawing.Point(418, 3)
        Me.PanelMfSwFunction3.Name = "PanelMfSwFunction3"
        Me.PanelMfSwFunction3.Size = New System.Drawing.Size(135, 21)
        Me.PanelMfSwFunction3.TabIndex = 8
        Me.PanelMfSwFunction3.Tag = "2"
        '
        'LabelMfSwFunction3
        '
        Me.LabelMfSwFunction3.ForeColor = System.Drawing.Color.White
        Me.LabelMfSwFunction3.Location = New System.Drawing.Point(20, 3)
        Me.LabelMfSwFunction3.Name = "LabelMfSwFunction3"
        Me.LabelMfSwFunction3.Size = New System.Drawing.Size(108, INPUT_LINE_MAX)
        Me.LabelMfSwFunction3.TabIndex = 1
        Me.LabelMfSwFunction3.Tag = "2"
        Me.LabelMfSwFunction3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxMfSwFunction3
        '
        Me.PictureBoxMfSwFunction3.Image = My.Resources.Resources.check_off
        Me.PictureBoxMfSwFunction3.Location = New System.Drawing.Point(3, 2)
        Me.PictureBoxMfSwFunction3.Name = "PictureBoxMfSwFunction3"
        Me.PictureBoxMfSwFunction3.Size = New System.Drawing.Size(INPUT_LINE_MAX, INPUT_LINE_MAX)
        Me.PictureBoxMfSwFunction3.TabIndex = 0
        Me.PictureBoxMfSwFunction3.TabStop = False
        Me.PictureBoxMfSwFunction3.Tag = "2"
        '
        'ComboBoxContents2_3
        '
        Me.ComboBoxContents2_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_3.FormattingEnabled = True
        Me.ComboBoxContents2_3.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_3.Name = "ComboBoxContents2_3"
        Me.ComboBoxContents2_3.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_3.TabIndex = 4
        Me.ComboBoxContents2_3.Tag = "2"
        '
        'ComboBoxContents1_3
        '
        Me.ComboBoxContents1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_3.FormattingEnabled = True
        Me.ComboBoxContents1_3.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_3.Name = "ComboBoxContents1_3"
        Me.ComboBoxContents1_3.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_3.TabIndex = 3
        Me.ComboBoxContents1_3.Tag = "2"
        '
        'ComboBoxFunction3
        '
        Me.ComboBoxFunction3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction3.FormattingEnabled = True
        Me.ComboBoxFunction3.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction3.Name = "ComboBoxFunction3"
        Me.ComboBoxFunction3.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction3.TabIndex = 2
        Me.ComboBoxFunction3.Tag = "2"
        '
        'TextBoxName3
        '
        Me.TextBoxName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName3.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName3.Name = "TextBoxName3"
        Me.TextBoxName3.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName3.TabIndex = 1
        Me.TextBoxName3.Tag = "2"
        Me.TextBoxName3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo3
        '
        Me.LabelNo3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo3.AutoSize = True
        Me.LabelNo3.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo3.ForeColor = System.Drawing.Color.White
        Me.LabelNo3.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo3.Name = "LabelNo3"
        Me.LabelNo3.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo3.TabIndex = 0
        Me.LabelNo3.Text = "3"
        Me.LabelNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput2
        '
        Me.PanelInput2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput2.BackgroundImage = CType(resources.GetObject("PanelInput2.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput2.Controls.Add(Me.ComboBoxContents3_2)
        Me.PanelInput2.Controls.Add(Me.ComboBoxMode2)
        Me.PanelInput2.Controls.Add(Me.LabelFunc2)
        Me.PanelInput2.Controls.Add(Me.PanelMfSwFunction2)
        Me.PanelInput2.Controls.Add(Me.ComboBoxContents2_2)
        Me.PanelInput2.Controls.Add(Me.ComboBoxContents1_2)
        Me.PanelInput2.Controls.Add(Me.ComboBoxFunction2)
        Me.PanelInput2.Controls.Add(Me.TextBoxName2)
        Me.PanelInput2.Controls.Add(Me.LabelNo2)
        Me.PanelInput2.Location = New System.Drawing.Point(INPUT_LINE_MAX, 53)
        Me.PanelInput2.Name = "PanelInput2"
        Me.PanelInput2.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput2.TabIndex = 59
        '
        'ComboBoxContents3_2
        '
        Me.ComboBoxContents3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_2.FormattingEnabled = True
        Me.ComboBoxContents3_2.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_2.Name = "ComboBoxContents3_2"
        Me.ComboBoxContents3_2.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_2.TabIndex = 11
        Me.ComboBoxContents3_2.Tag = "0"
        '
        'ComboBoxMode2
        '
        Me.ComboBoxMode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode2.FormattingEnabled = True
        Me.ComboBoxMode2.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode2.Name = "ComboBoxMode2"
        Me.ComboBoxMode2.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode2.TabIndex = 10
        Me.ComboBoxMode2.Tag = "0"
        '
        'LabelFunc2
        '
        Me.LabelFunc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFunc2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunc2.ForeColor = System.Drawing.Color.White
        Me.LabelFunc2.Location = New System.Drawing.Point(263, 3)
        Me.LabelFunc2.Name = "LabelFunc2"
        Me.LabelFunc2.Size = New System.Drawing.Size(160, 21)
        Me.LabelFunc2.TabIndex = 9
        Me.LabelFunc2.Tag = "1"
        Me.LabelFunc2.Text = "Output2 BGM放送"
        Me.LabelFunc2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFunc2.Visible = False
        '
        'PanelMfSwFunction2
        '
        Me.PanelMfSwFunction2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelMfSwFunction2.Controls.Add(Me.LabelMfSwFunction2)
        Me.PanelMfSwFunction2.Controls.Add(Me.PictureBoxMfSwFunction2)
        Me.PanelMfSwFunction2.Location = New System.Drawing.Point(418, 3)
        Me.PanelMfSwFunction2.Name = "PanelMfSwFunction2"
        Me.PanelMfSwFunction2.Size = New System.Drawing.Size(135, 21)
        Me.PanelMfSwFunction2.TabIndex = 8
        Me.PanelMfSwFunction2.Tag = "1"
        '
        'LabelMfSwFunction2
        '
        Me.LabelMfSwFunction2.ForeColor = System.Drawing.Color.White
        Me.LabelMfSwFunction2.Location = New System.Drawing.Point(20, 3)
        Me.LabelMfSwFunction2.Name = "LabelMfSwFunction2"
        Me.LabelMfSwFunction2.Size = New System.Drawing.Size(108, INPUT_LINE_MAX)
        Me.LabelMfSwFunction2.TabIndex = 1
        Me.LabelMfSwFunction2.Tag = "1"
        Me.LabelMfSwFunction2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxMfSwFunction2
        '
        Me.PictureBoxMfSwFunction2.Image = My.Resources.Resources.check_off
        Me.PictureBoxMfSwFunction2.Location = New System.Drawing.Point(3, 2)
        Me.PictureBoxMfSwFunction2.Name = "PictureBoxMfSwFunction2"
        Me.PictureBoxMfSwFunction2.Size = New System.Drawing.Size(INPUT_LINE_MAX, INPUT_LINE_MAX)
        Me.PictureBoxMfSwFunction2.TabIndex = 0
        Me.PictureBoxMfSwFunction2.TabStop = False
        Me.PictureBoxMfSwFunction2.Tag = "1"
        '
        'ComboBoxContents2_2
        '
        Me.ComboBoxContents2_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_2.FormattingEnabled = True
        Me.ComboBoxContents2_2.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_2.Name = "ComboBoxContents2_2"
        Me.ComboBoxContents2_2.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_2.TabIndex = 4
        Me.ComboBoxContents2_2.Tag = "1"
        '
        'ComboBoxContents1_2
        '
        Me.ComboBoxContents1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_2.FormattingEnabled = True
        Me.ComboBoxContents1_2.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_2.Name = "ComboBoxContents1_2"
        Me.ComboBoxContents1_2.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_2.TabIndex = 3
        Me.ComboBoxContents1_2.Tag = "1"
        '
        'ComboBoxFunction2
        '
        Me.ComboBoxFunction2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction2.FormattingEnabled = True
        Me.ComboBoxFunction2.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction2.Name = "ComboBoxFunction2"
        Me.ComboBoxFunction2.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction2.TabIndex = 2
        Me.ComboBoxFunction2.Tag = "1"
        '
        'TextBoxName2
        '
        Me.TextBoxName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName2.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName2.Name = "TextBoxName2"
        Me.TextBoxName2.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName2.TabIndex = 1
        Me.TextBoxName2.Tag = "1"
        Me.TextBoxName2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo2
        '
        Me.LabelNo2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo2.AutoSize = True
        Me.LabelNo2.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo2.ForeColor = System.Drawing.Color.White
        Me.LabelNo2.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo2.Name = "LabelNo2"
        Me.LabelNo2.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo2.TabIndex = 0
        Me.LabelNo2.Text = "2"
        Me.LabelNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelInput1
        '
        Me.PanelInput1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelInput1.BackgroundImage = CType(resources.GetObject("PanelInput1.BackgroundImage"), System.Drawing.Image)
        Me.PanelInput1.Controls.Add(Me.ComboBoxContents3_1)
        Me.PanelInput1.Controls.Add(Me.ComboBoxMode1)
        Me.PanelInput1.Controls.Add(Me.LabelFunc1)
        Me.PanelInput1.Controls.Add(Me.PanelMfSwFunction1)
        Me.PanelInput1.Controls.Add(Me.LabelLeft)
        Me.PanelInput1.Controls.Add(Me.LabelRMType)
        Me.PanelInput1.Controls.Add(Me.ComboBoxContents2_1)
        Me.PanelInput1.Controls.Add(Me.ComboBoxContents1_1)
        Me.PanelInput1.Controls.Add(Me.ComboBoxFunction1)
        Me.PanelInput1.Controls.Add(Me.TextBoxName1)
        Me.PanelInput1.Controls.Add(Me.LabelNo1)
        Me.PanelInput1.Location = New System.Drawing.Point(INPUT_LINE_MAX, 21)
        Me.PanelInput1.Name = "PanelInput1"
        Me.PanelInput1.Size = New System.Drawing.Size(770, 27)
        Me.PanelInput1.TabIndex = 58
        '
        'ComboBoxContents3_1
        '
        Me.ComboBoxContents3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents3_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents3_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents3_1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents3_1.FormattingEnabled = True
        Me.ComboBoxContents3_1.Location = New System.Drawing.Point(313, 2)
        Me.ComboBoxContents3_1.Name = "ComboBoxContents3_1"
        Me.ComboBoxContents3_1.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents3_1.TabIndex = 10
        Me.ComboBoxContents3_1.Tag = "0"
        '
        'ComboBoxMode1
        '
        Me.ComboBoxMode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxMode1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxMode1.FormattingEnabled = True
        Me.ComboBoxMode1.Location = New System.Drawing.Point(305, 2)
        Me.ComboBoxMode1.Name = "ComboBoxMode1"
        Me.ComboBoxMode1.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxMode1.TabIndex = 9
        Me.ComboBoxMode1.Tag = "0"
        '
        'LabelFunc1
        '
        Me.LabelFunc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFunc1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunc1.ForeColor = System.Drawing.Color.White
        Me.LabelFunc1.Location = New System.Drawing.Point(263, 3)
        Me.LabelFunc1.Name = "LabelFunc1"
        Me.LabelFunc1.Size = New System.Drawing.Size(160, 21)
        Me.LabelFunc1.TabIndex = 8
        Me.LabelFunc1.Tag = "0"
        Me.LabelFunc1.Text = "Output1 BGM放送"
        Me.LabelFunc1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFunc1.Visible = False
        '
        'PanelMfSwFunction1
        '
        Me.PanelMfSwFunction1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelMfSwFunction1.Controls.Add(Me.LabelMfSwFunction1)
        Me.PanelMfSwFunction1.Controls.Add(Me.PictureBoxMfSwFunction1)
        Me.PanelMfSwFunction1.Location = New System.Drawing.Point(418, 3)
        Me.PanelMfSwFunction1.Name = "PanelMfSwFunction1"
        Me.PanelMfSwFunction1.Size = New System.Drawing.Size(135, 21)
        Me.PanelMfSwFunction1.TabIndex = 7
        Me.PanelMfSwFunction1.Tag = "0"
        '
        'LabelMfSwFunction1
        '
        Me.LabelMfSwFunction1.ForeColor = System.Drawing.Color.White
        Me.LabelMfSwFunction1.Location = New System.Drawing.Point(20, 3)
        Me.LabelMfSwFunction1.Name = "LabelMfSwFunction1"
        Me.LabelMfSwFunction1.Size = New System.Drawing.Size(108, INPUT_LINE_MAX)
        Me.LabelMfSwFunction1.TabIndex = 1
        Me.LabelMfSwFunction1.Tag = "0"
        Me.LabelMfSwFunction1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxMfSwFunction1
        '
        Me.PictureBoxMfSwFunction1.Image = My.Resources.Resources.check_off
        Me.PictureBoxMfSwFunction1.Location = New System.Drawing.Point(3, 2)
        Me.PictureBoxMfSwFunction1.Name = "PictureBoxMfSwFunction1"
        Me.PictureBoxMfSwFunction1.Size = New System.Drawing.Size(INPUT_LINE_MAX, INPUT_LINE_MAX)
        Me.PictureBoxMfSwFunction1.TabIndex = 0
        Me.PictureBoxMfSwFunction1.TabStop = False
        Me.PictureBoxMfSwFunction1.Tag = "0"
        '
        'LabelLeft
        '
        Me.LabelLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLeft.BackColor = System.Drawing.Color.Transparent
        Me.LabelLeft.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLeft.ForeColor = System.Drawing.Color.White
        Me.LabelLeft.Location = New System.Drawing.Point(51, 8)
        Me.LabelLeft.Name = "LabelLeft"
        Me.LabelLeft.Size = New System.Drawing.Size(60, 15)
        Me.LabelLeft.TabIndex = 6
        Me.LabelLeft.Text = "L"
        Me.LabelLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRMType
        '
        Me.LabelRMType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRMType.BackColor = System.Drawing.Color.Transparent
        Me.LabelRMType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRMType.ForeColor = System.Drawing.Color.White
        Me.LabelRMType.Location = New System.Drawing.Point(40, 6)
        Me.LabelRMType.Name = "LabelRMType"
        Me.LabelRMType.Size = New System.Drawing.Size(76, 15)
        Me.LabelRMType.TabIndex = 5
        Me.LabelRMType.Text = "RM Type"
        Me.LabelRMType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxContents2_1
        '
        Me.ComboBoxContents2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents2_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents2_1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents2_1.FormattingEnabled = True
        Me.ComboBoxContents2_1.Location = New System.Drawing.Point(599, 2)
        Me.ComboBoxContents2_1.Name = "ComboBoxContents2_1"
        Me.ComboBoxContents2_1.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents2_1.TabIndex = 4
        Me.ComboBoxContents2_1.Tag = "0"
        '
        'ComboBoxContents1_1
        '
        Me.ComboBoxContents1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxContents1_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxContents1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxContents1_1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxContents1_1.FormattingEnabled = True
        Me.ComboBoxContents1_1.Location = New System.Drawing.Point(431, 2)
        Me.ComboBoxContents1_1.Name = "ComboBoxContents1_1"
        Me.ComboBoxContents1_1.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxContents1_1.TabIndex = 3
        Me.ComboBoxContents1_1.Tag = "0"
        '
        'ComboBoxFunction1
        '
        Me.ComboBoxFunction1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxFunction1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxFunction1.FormattingEnabled = True
        Me.ComboBoxFunction1.Location = New System.Drawing.Point(263, 2)
        Me.ComboBoxFunction1.Name = "ComboBoxFunction1"
        Me.ComboBoxFunction1.Size = New System.Drawing.Size(160, 23)
        Me.ComboBoxFunction1.TabIndex = 2
        Me.ComboBoxFunction1.Tag = "0"
        '
        'TextBoxName1
        '
        Me.TextBoxName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxName1.Location = New System.Drawing.Point(71, 3)
        Me.TextBoxName1.Name = "TextBoxName1"
        Me.TextBoxName1.Size = New System.Drawing.Size(180, 21)
        Me.TextBoxName1.TabIndex = 1
        Me.TextBoxName1.Tag = "0"
        Me.TextBoxName1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelNo1
        '
        Me.LabelNo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNo1.AutoSize = True
        Me.LabelNo1.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo1.ForeColor = System.Drawing.Color.White
        Me.LabelNo1.Location = New System.Drawing.Point(40, 8)
        Me.LabelNo1.Name = "LabelNo1"
        Me.LabelNo1.Size = New System.Drawing.Size(INPUT_LINE_MAX, 15)
        Me.LabelNo1.TabIndex = 0
        Me.LabelNo1.Text = "1"
        Me.LabelNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelContents2Title
        '
        Me.LabelContents2Title.AutoEllipsis = True
        Me.LabelContents2Title.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelContents2Title.ForeColor = System.Drawing.Color.White
        Me.LabelContents2Title.Location = New System.Drawing.Point(628, 1)
        Me.LabelContents2Title.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelContents2Title.Name = "LabelContents2Title"
        Me.LabelContents2Title.Size = New System.Drawing.Size(100, 15)
        Me.LabelContents2Title.TabIndex = 57
        Me.LabelContents2Title.Text = "Control Out"
        '
        'PictureBoxPoint5
        '
        Me.PictureBoxPoint5.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxPoint5.BackgroundImage = CType(resources.GetObject("PictureBoxPoint5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPoint5.Location = New System.Drawing.Point(613, 5)
        Me.PictureBoxPoint5.Name = "PictureBoxPoint5"
        Me.PictureBoxPoint5.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPoint5.TabIndex = 74
        Me.PictureBoxPoint5.TabStop = False
        '
        'LabelContents1Title
        '
        Me.LabelContents1Title.AutoEllipsis = True
        Me.LabelContents1Title.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelContents1Title.ForeColor = System.Drawing.Color.White
        Me.LabelContents1Title.Location = New System.Drawing.Point(460, 1)
        Me.LabelContents1Title.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelContents1Title.Name = "LabelContents1Title"
        Me.LabelContents1Title.Size = New System.Drawing.Size(100, 15)
        Me.LabelContents1Title.TabIndex = 56
        Me.LabelContents1Title.Text = "Zone"
        '
        'PictureBoxPoint4
        '
        Me.PictureBoxPoint4.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxPoint4.BackgroundImage = CType(resources.GetObject("PictureBoxPoint4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPoint4.Location = New System.Drawing.Point(445, 5)
        Me.PictureBoxPoint4.Name = "PictureBoxPoint4"
        Me.PictureBoxPoint4.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPoint4.TabIndex = 75
        Me.PictureBoxPoint4.TabStop = False
        '
        'LabelFunctionTitle
        '
        Me.LabelFunctionTitle.AutoEllipsis = True
        Me.LabelFunctionTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFunctionTitle.ForeColor = System.Drawing.Color.White
        Me.LabelFunctionTitle.Location = New System.Drawing.Point(292, 1)
        Me.LabelFunctionTitle.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelFunctionTitle.Name = "LabelFunctionTitle"
        Me.LabelFunctionTitle.Size = New System.Drawing.Size(130, 15)
        Me.LabelFunctionTitle.TabIndex = 55
        Me.LabelFunctionTitle.Text = "Sound Source Name"
        '
        'PictureBoxPoint3
        '
        Me.PictureBoxPoint3.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxPoint3.BackgroundImage = CType(resources.GetObject("PictureBoxPoint3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPoint3.Location = New System.Drawing.Point(277, 5)
        Me.PictureBoxPoint3.Name = "PictureBoxPoint3"
        Me.PictureBoxPoint3.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPoint3.TabIndex = 73
        Me.PictureBoxPoint3.TabStop = False
        '
        'LabelNameTitle
        '
        Me.LabelNameTitle.AutoEllipsis = True
        Me.LabelNameTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNameTitle.ForeColor = System.Drawing.Color.White
        Me.LabelNameTitle.Location = New System.Drawing.Point(100, 1)
        Me.LabelNameTitle.MaximumSize = New System.Drawing.Size(150, 15)
        Me.LabelNameTitle.Name = "LabelNameTitle"
        Me.LabelNameTitle.Size = New System.Drawing.Size(150, 15)
        Me.LabelNameTitle.TabIndex = 54
        Me.LabelNameTitle.Text = "Input Terminal Name"
        '
        'PictureBoxPoint2
        '
        Me.PictureBoxPoint2.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxPoint2.BackgroundImage = CType(resources.GetObject("PictureBoxPoint2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPoint2.Location = New System.Drawing.Point(85, 5)
        Me.PictureBoxPoint2.Name = "PictureBoxPoint2"
        Me.PictureBoxPoint2.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPoint2.TabIndex = 72
        Me.PictureBoxPoint2.TabStop = False
        '
        'LabelNoTitle
        '
        Me.LabelNoTitle.AutoEllipsis = True
        Me.LabelNoTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNoTitle.ForeColor = System.Drawing.Color.White
        Me.LabelNoTitle.Location = New System.Drawing.Point(29, 1)
        Me.LabelNoTitle.MaximumSize = New System.Drawing.Size(50, 15)
        Me.LabelNoTitle.Name = "LabelNoTitle"
        Me.LabelNoTitle.Size = New System.Drawing.Size(50, 15)
        Me.LabelNoTitle.TabIndex = 53
        Me.LabelNoTitle.Text = "No."
        '
        'PictureBoxPoint1
        '
        Me.PictureBoxPoint1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxPoint1.BackgroundImage = CType(resources.GetObject("PictureBoxPoint1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPoint1.Location = New System.Drawing.Point(INPUT_LINE_MAX, 5)
        Me.PictureBoxPoint1.Name = "PictureBoxPoint1"
        Me.PictureBoxPoint1.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPoint1.TabIndex = 76
        Me.PictureBoxPoint1.TabStop = False
        '
        'UserControlInputEvent
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Controls.Add(Me.PanelBody)
        Me.Controls.Add(Me.PanelTitle)
        Me.Name = "UserControlInputEvent"
        Me.Size = New System.Drawing.Size(843, 590)
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelBody.ResumeLayout(False)
        CType(Me.PictureBoxPoint7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPoint6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInput14.ResumeLayout(False)
        Me.PanelInput14.PerformLayout()
        Me.PanelInput13.ResumeLayout(False)
        Me.PanelInput13.PerformLayout()
        Me.PanelInput12.ResumeLayout(False)
        Me.PanelInput12.PerformLayout()
        Me.PanelInput11.ResumeLayout(False)
        Me.PanelInput11.PerformLayout()
        Me.PanelInput10.ResumeLayout(False)
        Me.PanelInput10.PerformLayout()
        Me.PanelInput9.ResumeLayout(False)
        Me.PanelInput9.PerformLayout()
        Me.PanelInput8.ResumeLayout(False)
        Me.PanelInput8.PerformLayout()
        Me.PanelInput7.ResumeLayout(False)
        Me.PanelInput7.PerformLayout()
        Me.PanelInput6.ResumeLayout(False)
        Me.PanelInput6.PerformLayout()
        Me.PanelInput5.ResumeLayout(False)
        Me.PanelInput5.PerformLayout()
        Me.PanelInput4.ResumeLayout(False)
        Me.PanelInput4.PerformLayout()
        Me.PanelMfSwFunction4.ResumeLayout(False)
        CType(Me.PictureBoxMfSwFunction4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInput3.ResumeLayout(False)
        Me.PanelInput3.PerformLayout()
        Me.PanelMfSwFunction3.ResumeLayout(False)
        CType(Me.PictureBoxMfSwFunction3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInput2.ResumeLayout(False)
        Me.PanelInput2.PerformLayout()
        Me.PanelMfSwFunction2.ResumeLayout(False)
        CType(Me.PictureBoxMfSwFunction2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInput1.ResumeLayout(False)
        Me.PanelInput1.PerformLayout()
        Me.PanelMfSwFunction1.ResumeLayout(False)
        CType(Me.PictureBoxMfSwFunction1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPoint5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPoint4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPoint3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPoint2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPoint1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
