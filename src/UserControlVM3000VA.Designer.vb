Partial Class UserControlVM3000VA
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlVM3000VA))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PanelBack = New System.Windows.Forms.Panel
        Me.PanelEL6 = New System.Windows.Forms.Panel
        Me.PanelEL5 = New System.Windows.Forms.Panel
        Me.PanelEL4 = New System.Windows.Forms.Panel
        Me.PanelEL3 = New System.Windows.Forms.Panel
        Me.PanelEL2 = New System.Windows.Forms.Panel
        Me.PanelEL1 = New System.Windows.Forms.Panel
        Me.PictureBoxELLineVertical2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLineVertical = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine1 = New System.Windows.Forms.PictureBox
        Me.PanelRm24 = New System.Windows.Forms.Panel
        Me.PanelRm23 = New System.Windows.Forms.Panel
        Me.PanelRm22 = New System.Windows.Forms.Panel
        Me.PanelRm21 = New System.Windows.Forms.Panel
        Me.PanelRm14 = New System.Windows.Forms.Panel
        Me.PanelRm13 = New System.Windows.Forms.Panel
        Me.PanelRm12 = New System.Windows.Forms.Panel
        Me.PanelRm11 = New System.Windows.Forms.Panel
        Me.LabelRmExt24 = New System.Windows.Forms.Label
        Me.LabelRmExt23 = New System.Windows.Forms.Label
        Me.LabelRmExt22 = New System.Windows.Forms.Label
        Me.LabelRmExt21 = New System.Windows.Forms.Label
        Me.LabelRmExt14 = New System.Windows.Forms.Label
        Me.LabelRmExt13 = New System.Windows.Forms.Label
        Me.LabelRmExt12 = New System.Windows.Forms.Label
        Me.LabelRmExt11 = New System.Windows.Forms.Label
        Me.PanelSpeaker6 = New System.Windows.Forms.Panel
        Me.PanelSpeaker5 = New System.Windows.Forms.Panel
        Me.PanelSpeaker4 = New System.Windows.Forms.Panel
        Me.PanelSpeaker3 = New System.Windows.Forms.Panel
        Me.PanelSpeaker2 = New System.Windows.Forms.Panel
        Me.PanelSpeaker1 = New System.Windows.Forms.Panel
        Me.PanelAmp = New System.Windows.Forms.Panel
        Me.LabelAmp = New System.Windows.Forms.Label
        Me.PictureBoxUnitCnct2 = New System.Windows.Forms.PictureBox
        Me.LabelVM3000VA = New System.Windows.Forms.Label
        Me.LabelRmId23 = New System.Windows.Forms.Label
        Me.LabelRmId13 = New System.Windows.Forms.Label
        Me.LabelRm13 = New System.Windows.Forms.Label
        Me.LabelRm23 = New System.Windows.Forms.Label
        Me.PictureBoxRmLine13 = New System.Windows.Forms.PictureBox
        Me.PictureBoxRmLine23 = New System.Windows.Forms.PictureBox
        Me.LabelRmId22 = New System.Windows.Forms.Label
        Me.LabelRmId12 = New System.Windows.Forms.Label
        Me.LabelRm12 = New System.Windows.Forms.Label
        Me.LabelRm22 = New System.Windows.Forms.Label
        Me.PictureBoxRmLine12 = New System.Windows.Forms.PictureBox
        Me.PictureBoxRmLine22 = New System.Windows.Forms.PictureBox
        Me.LabelRmId24 = New System.Windows.Forms.Label
        Me.LabelRmId14 = New System.Windows.Forms.Label
        Me.LabelRm14 = New System.Windows.Forms.Label
        Me.LabelRm24 = New System.Windows.Forms.Label
        Me.PictureBoxRmLine14 = New System.Windows.Forms.PictureBox
        Me.PictureBoxRmLine24 = New System.Windows.Forms.PictureBox
        Me.PanelAtt1 = New System.Windows.Forms.Panel
        Me.PanelAtt2 = New System.Windows.Forms.Panel
        Me.PanelAtt6 = New System.Windows.Forms.Panel
        Me.PanelAtt3 = New System.Windows.Forms.Panel
        Me.PanelAtt5 = New System.Windows.Forms.Panel
        Me.PanelAtt4 = New System.Windows.Forms.Panel
        Me.PanelVM3000VA = New System.Windows.Forms.Panel
        Me.PictureBoxOutputLine2 = New System.Windows.Forms.PictureBox
        Me.LabelRmId21 = New System.Windows.Forms.Label
        Me.PictureBoxOutputLine6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOutputLine5 = New System.Windows.Forms.PictureBox
        Me.LabelRmId11 = New System.Windows.Forms.Label
        Me.PictureBoxOutputLine4 = New System.Windows.Forms.PictureBox
        Me.LabelRm11 = New System.Windows.Forms.Label
        Me.PictureBoxOutputLine3 = New System.Windows.Forms.PictureBox
        Me.LabelRm21 = New System.Windows.Forms.Label
        Me.PictureBoxRmCnct = New System.Windows.Forms.PictureBox
        Me.PictureBoxOutputLine11 = New System.Windows.Forms.PictureBox
        Me.LabelOutput6 = New System.Windows.Forms.Label
        Me.LabelOutput5 = New System.Windows.Forms.Label
        Me.PictureBoxRmLine11 = New System.Windows.Forms.PictureBox
        Me.LabelOutput4 = New System.Windows.Forms.Label
        Me.PictureBoxRmLine21 = New System.Windows.Forms.PictureBox
        Me.LabelOutput3 = New System.Windows.Forms.Label
        Me.PictureBoxOutputLine1 = New System.Windows.Forms.PictureBox
        Me.LabelOutput1 = New System.Windows.Forms.Label
        Me.LabelOutput2 = New System.Windows.Forms.Label
        Me.cmsATT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAllUsed = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiATTUnused = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelBack.SuspendLayout()
        CType(Me.PictureBoxELLineVertical2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLineVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAmp.SuspendLayout()
        CType(Me.PictureBoxUnitCnct2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmCnct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsATT.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'PanelBack
        '
        Me.PanelBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelBack.Controls.Add(Me.PanelEL6)
        Me.PanelBack.Controls.Add(Me.PanelEL5)
        Me.PanelBack.Controls.Add(Me.PanelEL4)
        Me.PanelBack.Controls.Add(Me.PanelEL3)
        Me.PanelBack.Controls.Add(Me.PanelEL2)
        Me.PanelBack.Controls.Add(Me.PanelEL1)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLineVertical2)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLineVertical)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine6)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine5)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine4)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine3)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine2)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine1)
        Me.PanelBack.Controls.Add(Me.PanelRm24)
        Me.PanelBack.Controls.Add(Me.PanelRm23)
        Me.PanelBack.Controls.Add(Me.PanelRm22)
        Me.PanelBack.Controls.Add(Me.PanelRm21)
        Me.PanelBack.Controls.Add(Me.PanelRm14)
        Me.PanelBack.Controls.Add(Me.PanelRm13)
        Me.PanelBack.Controls.Add(Me.PanelRm12)
        Me.PanelBack.Controls.Add(Me.PanelRm11)
        Me.PanelBack.Controls.Add(Me.LabelRmExt24)
        Me.PanelBack.Controls.Add(Me.LabelRmExt23)
        Me.PanelBack.Controls.Add(Me.LabelRmExt22)
        Me.PanelBack.Controls.Add(Me.LabelRmExt21)
        Me.PanelBack.Controls.Add(Me.LabelRmExt14)
        Me.PanelBack.Controls.Add(Me.LabelRmExt13)
        Me.PanelBack.Controls.Add(Me.LabelRmExt12)
        Me.PanelBack.Controls.Add(Me.LabelRmExt11)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker6)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker5)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker4)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker3)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker2)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker1)
        Me.PanelBack.Controls.Add(Me.PanelAmp)
        Me.PanelBack.Controls.Add(Me.PictureBoxUnitCnct2)
        Me.PanelBack.Controls.Add(Me.LabelVM3000VA)
        Me.PanelBack.Controls.Add(Me.LabelRmId23)
        Me.PanelBack.Controls.Add(Me.LabelRmId13)
        Me.PanelBack.Controls.Add(Me.LabelRm13)
        Me.PanelBack.Controls.Add(Me.LabelRm23)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine13)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine23)
        Me.PanelBack.Controls.Add(Me.LabelRmId22)
        Me.PanelBack.Controls.Add(Me.LabelRmId12)
        Me.PanelBack.Controls.Add(Me.LabelRm12)
        Me.PanelBack.Controls.Add(Me.LabelRm22)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine12)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine22)
        Me.PanelBack.Controls.Add(Me.LabelRmId24)
        Me.PanelBack.Controls.Add(Me.LabelRmId14)
        Me.PanelBack.Controls.Add(Me.LabelRm14)
        Me.PanelBack.Controls.Add(Me.LabelRm24)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine14)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine24)
        Me.PanelBack.Controls.Add(Me.PanelAtt1)
        Me.PanelBack.Controls.Add(Me.PanelAtt2)
        Me.PanelBack.Controls.Add(Me.PanelAtt6)
        Me.PanelBack.Controls.Add(Me.PanelAtt3)
        Me.PanelBack.Controls.Add(Me.PanelAtt5)
        Me.PanelBack.Controls.Add(Me.PanelAtt4)
        Me.PanelBack.Controls.Add(Me.PanelVM3000VA)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine2)
        Me.PanelBack.Controls.Add(Me.LabelRmId21)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine6)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine5)
        Me.PanelBack.Controls.Add(Me.LabelRmId11)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine4)
        Me.PanelBack.Controls.Add(Me.LabelRm11)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine3)
        Me.PanelBack.Controls.Add(Me.LabelRm21)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmCnct)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine11)
        Me.PanelBack.Controls.Add(Me.LabelOutput6)
        Me.PanelBack.Controls.Add(Me.LabelOutput5)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine11)
        Me.PanelBack.Controls.Add(Me.LabelOutput4)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine21)
        Me.PanelBack.Controls.Add(Me.LabelOutput3)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine1)
        Me.PanelBack.Controls.Add(Me.LabelOutput1)
        Me.PanelBack.Controls.Add(Me.LabelOutput2)
        Me.PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBack.Location = New System.Drawing.Point(0, 0)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(980, 180)
        Me.PanelBack.TabIndex = 163
        '
        'PanelEL6
        '
        Me.PanelEL6.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL6.Location = New System.Drawing.Point(930, 155)
        Me.PanelEL6.Name = "PanelEL6"
        Me.PanelEL6.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL6.TabIndex = 186
        '
        'PanelEL5
        '
        Me.PanelEL5.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL5.Location = New System.Drawing.Point(930, 126)
        Me.PanelEL5.Name = "PanelEL5"
        Me.PanelEL5.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL5.TabIndex = 199
        '
        'PanelEL4
        '
        Me.PanelEL4.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL4.Location = New System.Drawing.Point(930, 97)
        Me.PanelEL4.Name = "PanelEL4"
        Me.PanelEL4.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL4.TabIndex = 199
        '
        'PanelEL3
        '
        Me.PanelEL3.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL3.Location = New System.Drawing.Point(930, 68)
        Me.PanelEL3.Name = "PanelEL3"
        Me.PanelEL3.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL3.TabIndex = 199
        '
        'PanelEL2
        '
        Me.PanelEL2.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL2.Location = New System.Drawing.Point(930, 39)
        Me.PanelEL2.Name = "PanelEL2"
        Me.PanelEL2.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL2.TabIndex = 199
        '
        'PanelEL1
        '
        Me.PanelEL1.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL1.Location = New System.Drawing.Point(930, 10)
        Me.PanelEL1.Name = "PanelEL1"
        Me.PanelEL1.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL1.TabIndex = 197
        '
        'PictureBoxELLineVertical2
        '
        Me.PictureBoxELLineVertical2.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLineVertical2.Location = New System.Drawing.Point(942, 167)
        Me.PictureBoxELLineVertical2.Name = "PictureBoxELLineVertical2"
        Me.PictureBoxELLineVertical2.Size = New System.Drawing.Size(1, 13)
        Me.PictureBoxELLineVertical2.TabIndex = 201
        Me.PictureBoxELLineVertical2.TabStop = False
        Me.PictureBoxELLineVertical2.Visible = False
        '
        'PictureBoxELLineVertical
        '
        Me.PictureBoxELLineVertical.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLineVertical.Location = New System.Drawing.Point(942, 22)
        Me.PictureBoxELLineVertical.Name = "PictureBoxELLineVertical"
        Me.PictureBoxELLineVertical.Size = New System.Drawing.Size(1, 145)
        Me.PictureBoxELLineVertical.TabIndex = 201
        Me.PictureBoxELLineVertical.TabStop = False
        Me.PictureBoxELLineVertical.Visible = False
        '
        'PictureBoxELLine6
        '
        Me.PictureBoxELLine6.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine6.Location = New System.Drawing.Point(907, 166)
        Me.PictureBoxELLine6.Name = "PictureBoxELLine6"
        Me.PictureBoxELLine6.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine6.TabIndex = 188
        Me.PictureBoxELLine6.TabStop = False
        '
        'PictureBoxELLine5
        '
        Me.PictureBoxELLine5.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine5.Location = New System.Drawing.Point(907, 137)
        Me.PictureBoxELLine5.Name = "PictureBoxELLine5"
        Me.PictureBoxELLine5.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine5.TabIndex = 200
        Me.PictureBoxELLine5.TabStop = False
        '
        'PictureBoxELLine4
        '
        Me.PictureBoxELLine4.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine4.Location = New System.Drawing.Point(907, 108)
        Me.PictureBoxELLine4.Name = "PictureBoxELLine4"
        Me.PictureBoxELLine4.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine4.TabIndex = 200
        Me.PictureBoxELLine4.TabStop = False
        '
        'PictureBoxELLine3
        '
        Me.PictureBoxELLine3.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine3.Location = New System.Drawing.Point(907, 79)
        Me.PictureBoxELLine3.Name = "PictureBoxELLine3"
        Me.PictureBoxELLine3.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine3.TabIndex = 200
        Me.PictureBoxELLine3.TabStop = False
        '
        'PictureBoxELLine2
        '
        Me.PictureBoxELLine2.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine2.Location = New System.Drawing.Point(907, 50)
        Me.PictureBoxELLine2.Name = "PictureBoxELLine2"
        Me.PictureBoxELLine2.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine2.TabIndex = 200
        Me.PictureBoxELLine2.TabStop = False
        '
        'PictureBoxELLine1
        '
        Me.PictureBoxELLine1.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine1.Location = New System.Drawing.Point(907, 21)
        Me.PictureBoxELLine1.Name = "PictureBoxELLine1"
        Me.PictureBoxELLine1.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine1.TabIndex = 198
        Me.PictureBoxELLine1.TabStop = False
        '
        'PanelRm24
        '
        Me.PanelRm24.AllowDrop = True
        Me.PanelRm24.BackColor = System.Drawing.Color.Gray
        Me.PanelRm24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRm24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm24.Location = New System.Drawing.Point(41, 98)
        Me.PanelRm24.Name = "PanelRm24"
        Me.PanelRm24.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm24.TabIndex = 162
        '
        'PanelRm23
        '
        Me.PanelRm23.AllowDrop = True
        Me.PanelRm23.BackColor = System.Drawing.Color.Gray
        Me.PanelRm23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRm23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm23.Location = New System.Drawing.Point(171, 99)
        Me.PanelRm23.Name = "PanelRm23"
        Me.PanelRm23.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm23.TabIndex = 178
        '
        'PanelRm22
        '
        Me.PanelRm22.AllowDrop = True
        Me.PanelRm22.BackColor = System.Drawing.Color.Gray
        Me.PanelRm22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRm22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm22.Location = New System.Drawing.Point(301, 100)
        Me.PanelRm22.Name = "PanelRm22"
        Me.PanelRm22.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm22.TabIndex = 170
        '
        'PanelRm21
        '
        Me.PanelRm21.AllowDrop = True
        Me.PanelRm21.BackColor = System.Drawing.Color.Gray
        Me.PanelRm21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRm21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm21.Location = New System.Drawing.Point(431, 100)
        Me.PanelRm21.Name = "PanelRm21"
        Me.PanelRm21.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm21.TabIndex = 121
        '
        'PanelRm14
        '
        Me.PanelRm14.AllowDrop = True
        Me.PanelRm14.BackColor = System.Drawing.Color.Gray
        Me.PanelRm14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRm14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm14.Location = New System.Drawing.Point(41, 33)
        Me.PanelRm14.Name = "PanelRm14"
        Me.PanelRm14.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm14.TabIndex = 161
        '
        'PanelRm13
        '
        Me.PanelRm13.AllowDrop = True
        Me.PanelRm13.BackColor = System.Drawing.Color.Gray
        Me.PanelRm13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRm13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm13.Location = New System.Drawing.Point(171, 34)
        Me.PanelRm13.Name = "PanelRm13"
        Me.PanelRm13.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm13.TabIndex = 177
        '
        'PanelRm12
        '
        Me.PanelRm12.AllowDrop = True
        Me.PanelRm12.BackColor = System.Drawing.Color.Gray
        Me.PanelRm12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRm12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm12.Location = New System.Drawing.Point(301, 35)
        Me.PanelRm12.Name = "PanelRm12"
        Me.PanelRm12.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm12.TabIndex = 169
        '
        'PanelRm11
        '
        Me.PanelRm11.AllowDrop = True
        Me.PanelRm11.BackColor = System.Drawing.Color.Gray
        Me.PanelRm11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRm11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm11.Location = New System.Drawing.Point(431, 35)
        Me.PanelRm11.Name = "PanelRm11"
        Me.PanelRm11.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm11.TabIndex = 119
        '
        'LabelRmExt24
        '
        Me.LabelRmExt24.AutoEllipsis = True
        Me.LabelRmExt24.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmExt24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmExt24.ForeColor = System.Drawing.Color.White
        Me.LabelRmExt24.Location = New System.Drawing.Point(73, 98)
        Me.LabelRmExt24.MaximumSize = New System.Drawing.Size(55, 16)
        Me.LabelRmExt24.Name = "LabelRmExt24"
        Me.LabelRmExt24.Size = New System.Drawing.Size(55, 16)
        Me.LabelRmExt24.TabIndex = 196
        Me.LabelRmExt24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmExt23
        '
        Me.LabelRmExt23.AutoEllipsis = True
        Me.LabelRmExt23.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmExt23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmExt23.ForeColor = System.Drawing.Color.White
        Me.LabelRmExt23.Location = New System.Drawing.Point(203, 98)
        Me.LabelRmExt23.MaximumSize = New System.Drawing.Size(55, 16)
        Me.LabelRmExt23.Name = "LabelRmExt23"
        Me.LabelRmExt23.Size = New System.Drawing.Size(55, 16)
        Me.LabelRmExt23.TabIndex = 195
        Me.LabelRmExt23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmExt22
        '
        Me.LabelRmExt22.AutoEllipsis = True
        Me.LabelRmExt22.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmExt22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmExt22.ForeColor = System.Drawing.Color.White
        Me.LabelRmExt22.Location = New System.Drawing.Point(333, 98)
        Me.LabelRmExt22.MaximumSize = New System.Drawing.Size(55, 16)
        Me.LabelRmExt22.Name = "LabelRmExt22"
        Me.LabelRmExt22.Size = New System.Drawing.Size(55, 16)
        Me.LabelRmExt22.TabIndex = 194
        Me.LabelRmExt22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmExt21
        '
        Me.LabelRmExt21.AutoEllipsis = True
        Me.LabelRmExt21.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmExt21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmExt21.ForeColor = System.Drawing.Color.White
        Me.LabelRmExt21.Location = New System.Drawing.Point(463, 98)
        Me.LabelRmExt21.MaximumSize = New System.Drawing.Size(55, 16)
        Me.LabelRmExt21.Name = "LabelRmExt21"
        Me.LabelRmExt21.Size = New System.Drawing.Size(55, 16)
        Me.LabelRmExt21.TabIndex = 193
        Me.LabelRmExt21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmExt14
        '
        Me.LabelRmExt14.AutoEllipsis = True
        Me.LabelRmExt14.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmExt14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmExt14.ForeColor = System.Drawing.Color.White
        Me.LabelRmExt14.Location = New System.Drawing.Point(73, 33)
        Me.LabelRmExt14.MaximumSize = New System.Drawing.Size(55, 16)
        Me.LabelRmExt14.Name = "LabelRmExt14"
        Me.LabelRmExt14.Size = New System.Drawing.Size(55, 16)
        Me.LabelRmExt14.TabIndex = 192
        Me.LabelRmExt14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmExt13
        '
        Me.LabelRmExt13.AutoEllipsis = True
        Me.LabelRmExt13.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmExt13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmExt13.ForeColor = System.Drawing.Color.White
        Me.LabelRmExt13.Location = New System.Drawing.Point(203, 33)
        Me.LabelRmExt13.MaximumSize = New System.Drawing.Size(55, 16)
        Me.LabelRmExt13.Name = "LabelRmExt13"
        Me.LabelRmExt13.Size = New System.Drawing.Size(55, 16)
        Me.LabelRmExt13.TabIndex = 191
        Me.LabelRmExt13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmExt12
        '
        Me.LabelRmExt12.AutoEllipsis = True
        Me.LabelRmExt12.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmExt12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmExt12.ForeColor = System.Drawing.Color.White
        Me.LabelRmExt12.Location = New System.Drawing.Point(333, 33)
        Me.LabelRmExt12.MaximumSize = New System.Drawing.Size(55, 16)
        Me.LabelRmExt12.Name = "LabelRmExt12"
        Me.LabelRmExt12.Size = New System.Drawing.Size(55, 16)
        Me.LabelRmExt12.TabIndex = 190
        Me.LabelRmExt12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmExt11
        '
        Me.LabelRmExt11.AutoEllipsis = True
        Me.LabelRmExt11.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmExt11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmExt11.ForeColor = System.Drawing.Color.White
        Me.LabelRmExt11.Location = New System.Drawing.Point(463, 33)
        Me.LabelRmExt11.MaximumSize = New System.Drawing.Size(55, 16)
        Me.LabelRmExt11.Name = "LabelRmExt11"
        Me.LabelRmExt11.Size = New System.Drawing.Size(55, 16)
        Me.LabelRmExt11.TabIndex = 189
        Me.LabelRmExt11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSpeaker6
        '
        Me.PanelSpeaker6.BackgroundImage = CType(resources.GetObject("PanelSpeaker6.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker6.Location = New System.Drawing.Point(886, 154)
        Me.PanelSpeaker6.Name = "PanelSpeaker6"
        Me.PanelSpeaker6.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker6.TabIndex = 147
        '
        'PanelSpeaker5
        '
        Me.PanelSpeaker5.BackgroundImage = CType(resources.GetObject("PanelSpeaker5.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker5.Location = New System.Drawing.Point(886, 125)
        Me.PanelSpeaker5.Name = "PanelSpeaker5"
        Me.PanelSpeaker5.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker5.TabIndex = 146
        '
        'PanelSpeaker4
        '
        Me.PanelSpeaker4.BackgroundImage = CType(resources.GetObject("PanelSpeaker4.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker4.Location = New System.Drawing.Point(886, 96)
        Me.PanelSpeaker4.Name = "PanelSpeaker4"
        Me.PanelSpeaker4.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker4.TabIndex = 145
        '
        'PanelSpeaker3
        '
        Me.PanelSpeaker3.BackgroundImage = CType(resources.GetObject("PanelSpeaker3.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker3.Location = New System.Drawing.Point(886, 67)
        Me.PanelSpeaker3.Name = "PanelSpeaker3"
        Me.PanelSpeaker3.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker3.TabIndex = 144
        '
        'PanelSpeaker2
        '
        Me.PanelSpeaker2.BackgroundImage = CType(resources.GetObject("PanelSpeaker2.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker2.Location = New System.Drawing.Point(886, 38)
        Me.PanelSpeaker2.Name = "PanelSpeaker2"
        Me.PanelSpeaker2.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker2.TabIndex = 143
        '
        'PanelSpeaker1
        '
        Me.PanelSpeaker1.BackgroundImage = My.Resources.Resources.Speaker_51
        Me.PanelSpeaker1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker1.Location = New System.Drawing.Point(886, 9)
        Me.PanelSpeaker1.Name = "PanelSpeaker1"
        Me.PanelSpeaker1.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker1.TabIndex = 135
        '
        'PanelAmp
        '
        Me.PanelAmp.BackgroundImage = CType(resources.GetObject("PanelAmp.BackgroundImage"), System.Drawing.Image)
        Me.PanelAmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAmp.Controls.Add(Me.LabelAmp)
        Me.PanelAmp.Location = New System.Drawing.Point(543, 101)
        Me.PanelAmp.Name = "PanelAmp"
        Me.PanelAmp.Size = New System.Drawing.Size(146, 30)
        Me.PanelAmp.TabIndex = 118
        '
        'LabelAmp
        '
        Me.LabelAmp.BackColor = System.Drawing.Color.Transparent
        Me.LabelAmp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAmp.ForeColor = System.Drawing.Color.White
        Me.LabelAmp.Location = New System.Drawing.Point(5, 5)
        Me.LabelAmp.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelAmp.Name = "LabelAmp"
        Me.LabelAmp.Size = New System.Drawing.Size(120, 16)
        Me.LabelAmp.TabIndex = 186
        '
        'PictureBoxUnitCnct2
        '
        Me.PictureBoxUnitCnct2.BackColor = System.Drawing.Color.White
        Me.PictureBoxUnitCnct2.Location = New System.Drawing.Point(616, 101)
        Me.PictureBoxUnitCnct2.Name = "PictureBoxUnitCnct2"
        Me.PictureBoxUnitCnct2.Size = New System.Drawing.Size(1, 79)
        Me.PictureBoxUnitCnct2.TabIndex = 187
        Me.PictureBoxUnitCnct2.TabStop = False
        '
        'LabelVM3000VA
        '
        Me.LabelVM3000VA.AutoEllipsis = True
        Me.LabelVM3000VA.BackColor = System.Drawing.Color.Transparent
        Me.LabelVM3000VA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVM3000VA.ForeColor = System.Drawing.Color.White
        Me.LabelVM3000VA.Location = New System.Drawing.Point(540, 38)
        Me.LabelVM3000VA.MinimumSize = New System.Drawing.Size(140, 16)
        Me.LabelVM3000VA.Name = "LabelVM3000VA"
        Me.LabelVM3000VA.Size = New System.Drawing.Size(140, 16)
        Me.LabelVM3000VA.TabIndex = 185
        Me.LabelVM3000VA.Text = "VM-3000VA"
        Me.LabelVM3000VA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmId23
        '
        Me.LabelRmId23.AutoEllipsis = True
        Me.LabelRmId23.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId23.ForeColor = System.Drawing.Color.White
        Me.LabelRmId23.Location = New System.Drawing.Point(135, 98)
        Me.LabelRmId23.MaximumSize = New System.Drawing.Size(35, 16)
        Me.LabelRmId23.Name = "LabelRmId23"
        Me.LabelRmId23.Size = New System.Drawing.Size(35, 16)
        Me.LabelRmId23.TabIndex = 184
        Me.LabelRmId23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmId13
        '
        Me.LabelRmId13.AutoEllipsis = True
        Me.LabelRmId13.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId13.ForeColor = System.Drawing.Color.White
        Me.LabelRmId13.Location = New System.Drawing.Point(135, 33)
        Me.LabelRmId13.MaximumSize = New System.Drawing.Size(35, 16)
        Me.LabelRmId13.Name = "LabelRmId13"
        Me.LabelRmId13.Size = New System.Drawing.Size(35, 16)
        Me.LabelRmId13.TabIndex = 183
        Me.LabelRmId13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRm13
        '
        Me.LabelRm13.AutoEllipsis = True
        Me.LabelRm13.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm13.ForeColor = System.Drawing.Color.White
        Me.LabelRm13.Location = New System.Drawing.Point(135, 13)
        Me.LabelRm13.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm13.Name = "LabelRm13"
        Me.LabelRm13.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm13.TabIndex = 179
        Me.LabelRm13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRm23
        '
        Me.LabelRm23.AutoEllipsis = True
        Me.LabelRm23.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm23.ForeColor = System.Drawing.Color.White
        Me.LabelRm23.Location = New System.Drawing.Point(135, 78)
        Me.LabelRm23.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm23.Name = "LabelRm23"
        Me.LabelRm23.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm23.TabIndex = 181
        Me.LabelRm23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxRmLine13
        '
        Me.PictureBoxRmLine13.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine13.Location = New System.Drawing.Point(171, 51)
        Me.PictureBoxRmLine13.Name = "PictureBoxRmLine13"
        Me.PictureBoxRmLine13.Size = New System.Drawing.Size(130, 1)
        Me.PictureBoxRmLine13.TabIndex = 180
        Me.PictureBoxRmLine13.TabStop = False
        '
        'PictureBoxRmLine23
        '
        Me.PictureBoxRmLine23.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine23.Location = New System.Drawing.Point(171, 116)
        Me.PictureBoxRmLine23.Name = "PictureBoxRmLine23"
        Me.PictureBoxRmLine23.Size = New System.Drawing.Size(130, 1)
        Me.PictureBoxRmLine23.TabIndex = 182
        Me.PictureBoxRmLine23.TabStop = False
        '
        'LabelRmId22
        '
        Me.LabelRmId22.AutoEllipsis = True
        Me.LabelRmId22.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId22.ForeColor = System.Drawing.Color.White
        Me.LabelRmId22.Location = New System.Drawing.Point(265, 98)
        Me.LabelRmId22.MaximumSize = New System.Drawing.Size(35, 16)
        Me.LabelRmId22.Name = "LabelRmId22"
        Me.LabelRmId22.Size = New System.Drawing.Size(35, 16)
        Me.LabelRmId22.TabIndex = 176
        Me.LabelRmId22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmId12
        '
        Me.LabelRmId12.AutoEllipsis = True
        Me.LabelRmId12.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId12.ForeColor = System.Drawing.Color.White
        Me.LabelRmId12.Location = New System.Drawing.Point(265, 33)
        Me.LabelRmId12.MaximumSize = New System.Drawing.Size(35, 16)
        Me.LabelRmId12.Name = "LabelRmId12"
        Me.LabelRmId12.Size = New System.Drawing.Size(35, 16)
        Me.LabelRmId12.TabIndex = 175
        Me.LabelRmId12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRm12
        '
        Me.LabelRm12.AutoEllipsis = True
        Me.LabelRm12.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm12.ForeColor = System.Drawing.Color.White
        Me.LabelRm12.Location = New System.Drawing.Point(265, 13)
        Me.LabelRm12.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm12.Name = "LabelRm12"
        Me.LabelRm12.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm12.TabIndex = 171
        Me.LabelRm12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRm22
        '
        Me.LabelRm22.AutoEllipsis = True
        Me.LabelRm22.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm22.ForeColor = System.Drawing.Color.White
        Me.LabelRm22.Location = New System.Drawing.Point(265, 78)
        Me.LabelRm22.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm22.Name = "LabelRm22"
        Me.LabelRm22.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm22.TabIndex = 173
        Me.LabelRm22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxRmLine12
        '
        Me.PictureBoxRmLine12.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine12.Location = New System.Drawing.Point(301, 51)
        Me.PictureBoxRmLine12.Name = "PictureBoxRmLine12"
        Me.PictureBoxRmLine12.Size = New System.Drawing.Size(130, 1)
        Me.PictureBoxRmLine12.TabIndex = 172
        Me.PictureBoxRmLine12.TabStop = False
        '
        'PictureBoxRmLine22
        '
        Me.PictureBoxRmLine22.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine22.Location = New System.Drawing.Point(301, 116)
        Me.PictureBoxRmLine22.Name = "PictureBoxRmLine22"
        Me.PictureBoxRmLine22.Size = New System.Drawing.Size(130, 1)
        Me.PictureBoxRmLine22.TabIndex = 174
        Me.PictureBoxRmLine22.TabStop = False
        '
        'LabelRmId24
        '
        Me.LabelRmId24.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId24.ForeColor = System.Drawing.Color.White
        Me.LabelRmId24.Location = New System.Drawing.Point(5, 97)
        Me.LabelRmId24.MaximumSize = New System.Drawing.Size(35, 16)
        Me.LabelRmId24.Name = "LabelRmId24"
        Me.LabelRmId24.Size = New System.Drawing.Size(35, 16)
        Me.LabelRmId24.TabIndex = 168
        Me.LabelRmId24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmId14
        '
        Me.LabelRmId14.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId14.ForeColor = System.Drawing.Color.White
        Me.LabelRmId14.Location = New System.Drawing.Point(5, 32)
        Me.LabelRmId14.MaximumSize = New System.Drawing.Size(35, 16)
        Me.LabelRmId14.Name = "LabelRmId14"
        Me.LabelRmId14.Size = New System.Drawing.Size(35, 16)
        Me.LabelRmId14.TabIndex = 167
        Me.LabelRmId14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRm14
        '
        Me.LabelRm14.AutoEllipsis = True
        Me.LabelRm14.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm14.ForeColor = System.Drawing.Color.White
        Me.LabelRm14.Location = New System.Drawing.Point(5, 11)
        Me.LabelRm14.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm14.Name = "LabelRm14"
        Me.LabelRm14.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm14.TabIndex = 163
        Me.LabelRm14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRm24
        '
        Me.LabelRm24.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm24.ForeColor = System.Drawing.Color.White
        Me.LabelRm24.Location = New System.Drawing.Point(5, 76)
        Me.LabelRm24.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm24.Name = "LabelRm24"
        Me.LabelRm24.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm24.TabIndex = 165
        Me.LabelRm24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxRmLine14
        '
        Me.PictureBoxRmLine14.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine14.Location = New System.Drawing.Point(71, 51)
        Me.PictureBoxRmLine14.Name = "PictureBoxRmLine14"
        Me.PictureBoxRmLine14.Size = New System.Drawing.Size(100, 1)
        Me.PictureBoxRmLine14.TabIndex = 164
        Me.PictureBoxRmLine14.TabStop = False
        '
        'PictureBoxRmLine24
        '
        Me.PictureBoxRmLine24.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine24.Location = New System.Drawing.Point(71, 116)
        Me.PictureBoxRmLine24.Name = "PictureBoxRmLine24"
        Me.PictureBoxRmLine24.Size = New System.Drawing.Size(100, 1)
        Me.PictureBoxRmLine24.TabIndex = 166
        Me.PictureBoxRmLine24.TabStop = False
        '
        'PanelAtt1
        '
        Me.PanelAtt1.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt1.Location = New System.Drawing.Point(845, 7)
        Me.PanelAtt1.Name = "PanelAtt1"
        Me.PanelAtt1.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt1.TabIndex = 136
        Me.PanelAtt1.Tag = "0"
        '
        'PanelAtt2
        '
        Me.PanelAtt2.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt2.Location = New System.Drawing.Point(845, 36)
        Me.PanelAtt2.Name = "PanelAtt2"
        Me.PanelAtt2.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt2.TabIndex = 138
        Me.PanelAtt2.Tag = "1"
        '
        'PanelAtt6
        '
        Me.PanelAtt6.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt6.Location = New System.Drawing.Point(845, 152)
        Me.PanelAtt6.Name = "PanelAtt6"
        Me.PanelAtt6.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt6.TabIndex = 142
        Me.PanelAtt6.Tag = "5"
        '
        'PanelAtt3
        '
        Me.PanelAtt3.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt3.Location = New System.Drawing.Point(845, 65)
        Me.PanelAtt3.Name = "PanelAtt3"
        Me.PanelAtt3.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt3.TabIndex = 139
        Me.PanelAtt3.Tag = "2"
        '
        'PanelAtt5
        '
        Me.PanelAtt5.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt5.Location = New System.Drawing.Point(845, 123)
        Me.PanelAtt5.Name = "PanelAtt5"
        Me.PanelAtt5.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt5.TabIndex = 141
        Me.PanelAtt5.Tag = "4"
        '
        'PanelAtt4
        '
        Me.PanelAtt4.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt4.Location = New System.Drawing.Point(845, 94)
        Me.PanelAtt4.Name = "PanelAtt4"
        Me.PanelAtt4.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt4.TabIndex = 140
        Me.PanelAtt4.Tag = "3"
        '
        'PanelVM3000VA
        '
        Me.PanelVM3000VA.BackgroundImage = CType(resources.GetObject("PanelVM3000VA.BackgroundImage"), System.Drawing.Image)
        Me.PanelVM3000VA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelVM3000VA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelVM3000VA.Location = New System.Drawing.Point(543, 58)
        Me.PanelVM3000VA.Name = "PanelVM3000VA"
        Me.PanelVM3000VA.Size = New System.Drawing.Size(146, 43)
        Me.PanelVM3000VA.TabIndex = 117
        '
        'PictureBoxOutputLine2
        '
        Me.PictureBoxOutputLine2.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine2.Location = New System.Drawing.Point(713, 50)
        Me.PictureBoxOutputLine2.Name = "PictureBoxOutputLine2"
        Me.PictureBoxOutputLine2.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine2.TabIndex = 157
        Me.PictureBoxOutputLine2.TabStop = False
        '
        'LabelRmId21
        '
        Me.LabelRmId21.AutoEllipsis = True
        Me.LabelRmId21.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId21.ForeColor = System.Drawing.Color.White
        Me.LabelRmId21.Location = New System.Drawing.Point(395, 98)
        Me.LabelRmId21.MaximumSize = New System.Drawing.Size(35, 16)
        Me.LabelRmId21.Name = "LabelRmId21"
        Me.LabelRmId21.Size = New System.Drawing.Size(35, 16)
        Me.LabelRmId21.TabIndex = 160
        Me.LabelRmId21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutputLine6
        '
        Me.PictureBoxOutputLine6.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine6.Location = New System.Drawing.Point(713, 166)
        Me.PictureBoxOutputLine6.Name = "PictureBoxOutputLine6"
        Me.PictureBoxOutputLine6.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine6.TabIndex = 151
        Me.PictureBoxOutputLine6.TabStop = False
        '
        'PictureBoxOutputLine5
        '
        Me.PictureBoxOutputLine5.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine5.Location = New System.Drawing.Point(713, 137)
        Me.PictureBoxOutputLine5.Name = "PictureBoxOutputLine5"
        Me.PictureBoxOutputLine5.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine5.TabIndex = 150
        Me.PictureBoxOutputLine5.TabStop = False
        '
        'LabelRmId11
        '
        Me.LabelRmId11.AutoEllipsis = True
        Me.LabelRmId11.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId11.ForeColor = System.Drawing.Color.White
        Me.LabelRmId11.Location = New System.Drawing.Point(395, 33)
        Me.LabelRmId11.MaximumSize = New System.Drawing.Size(35, 16)
        Me.LabelRmId11.Name = "LabelRmId11"
        Me.LabelRmId11.Size = New System.Drawing.Size(35, 16)
        Me.LabelRmId11.TabIndex = 159
        Me.LabelRmId11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutputLine4
        '
        Me.PictureBoxOutputLine4.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine4.Location = New System.Drawing.Point(713, 108)
        Me.PictureBoxOutputLine4.Name = "PictureBoxOutputLine4"
        Me.PictureBoxOutputLine4.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine4.TabIndex = 149
        Me.PictureBoxOutputLine4.TabStop = False
        '
        'LabelRm11
        '
        Me.LabelRm11.AutoEllipsis = True
        Me.LabelRm11.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm11.ForeColor = System.Drawing.Color.White
        Me.LabelRm11.Location = New System.Drawing.Point(395, 13)
        Me.LabelRm11.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm11.Name = "LabelRm11"
        Me.LabelRm11.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm11.TabIndex = 124
        Me.LabelRm11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutputLine3
        '
        Me.PictureBoxOutputLine3.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine3.Location = New System.Drawing.Point(691, 79)
        Me.PictureBoxOutputLine3.Name = "PictureBoxOutputLine3"
        Me.PictureBoxOutputLine3.Size = New System.Drawing.Size(210, 1)
        Me.PictureBoxOutputLine3.TabIndex = 148
        Me.PictureBoxOutputLine3.TabStop = False
        '
        'LabelRm21
        '
        Me.LabelRm21.AutoEllipsis = True
        Me.LabelRm21.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm21.ForeColor = System.Drawing.Color.White
        Me.LabelRm21.Location = New System.Drawing.Point(395, 78)
        Me.LabelRm21.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm21.Name = "LabelRm21"
        Me.LabelRm21.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm21.TabIndex = 126
        Me.LabelRm21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxRmCnct
        '
        Me.PictureBoxRmCnct.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmCnct.Location = New System.Drawing.Point(521, 51)
        Me.PictureBoxRmCnct.Name = "PictureBoxRmCnct"
        Me.PictureBoxRmCnct.Size = New System.Drawing.Size(20, 67)
        Me.PictureBoxRmCnct.TabIndex = 158
        Me.PictureBoxRmCnct.TabStop = False
        '
        'PictureBoxOutputLine11
        '
        Me.PictureBoxOutputLine11.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine11.Location = New System.Drawing.Point(713, 22)
        Me.PictureBoxOutputLine11.Name = "PictureBoxOutputLine11"
        Me.PictureBoxOutputLine11.Size = New System.Drawing.Size(1, 144)
        Me.PictureBoxOutputLine11.TabIndex = 156
        Me.PictureBoxOutputLine11.TabStop = False
        '
        'LabelOutput6
        '
        Me.LabelOutput6.AutoEllipsis = True
        Me.LabelOutput6.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutput6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutput6.ForeColor = System.Drawing.Color.White
        Me.LabelOutput6.Location = New System.Drawing.Point(717, 147)
        Me.LabelOutput6.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelOutput6.Name = "LabelOutput6"
        Me.LabelOutput6.Size = New System.Drawing.Size(120, 16)
        Me.LabelOutput6.TabIndex = 155
        Me.LabelOutput6.Text = "OUTPUT6"
        Me.LabelOutput6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelOutput5
        '
        Me.LabelOutput5.AutoEllipsis = True
        Me.LabelOutput5.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutput5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutput5.ForeColor = System.Drawing.Color.White
        Me.LabelOutput5.Location = New System.Drawing.Point(717, 118)
        Me.LabelOutput5.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelOutput5.Name = "LabelOutput5"
        Me.LabelOutput5.Size = New System.Drawing.Size(120, 16)
        Me.LabelOutput5.TabIndex = 154
        Me.LabelOutput5.Text = "OUTPUT5"
        Me.LabelOutput5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxRmLine11
        '
        Me.PictureBoxRmLine11.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine11.Location = New System.Drawing.Point(431, 51)
        Me.PictureBoxRmLine11.Name = "PictureBoxRmLine11"
        Me.PictureBoxRmLine11.Size = New System.Drawing.Size(90, 1)
        Me.PictureBoxRmLine11.TabIndex = 125
        Me.PictureBoxRmLine11.TabStop = False
        '
        'LabelOutput4
        '
        Me.LabelOutput4.AutoEllipsis = True
        Me.LabelOutput4.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutput4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutput4.ForeColor = System.Drawing.Color.White
        Me.LabelOutput4.Location = New System.Drawing.Point(717, 89)
        Me.LabelOutput4.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelOutput4.Name = "LabelOutput4"
        Me.LabelOutput4.Size = New System.Drawing.Size(120, 16)
        Me.LabelOutput4.TabIndex = 153
        Me.LabelOutput4.Text = "OUTPUT4"
        Me.LabelOutput4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxRmLine21
        '
        Me.PictureBoxRmLine21.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine21.Location = New System.Drawing.Point(431, 116)
        Me.PictureBoxRmLine21.Name = "PictureBoxRmLine21"
        Me.PictureBoxRmLine21.Size = New System.Drawing.Size(90, 1)
        Me.PictureBoxRmLine21.TabIndex = 130
        Me.PictureBoxRmLine21.TabStop = False
        '
        'LabelOutput3
        '
        Me.LabelOutput3.AutoEllipsis = True
        Me.LabelOutput3.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutput3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutput3.ForeColor = System.Drawing.Color.White
        Me.LabelOutput3.Location = New System.Drawing.Point(717, 60)
        Me.LabelOutput3.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelOutput3.Name = "LabelOutput3"
        Me.LabelOutput3.Size = New System.Drawing.Size(120, 16)
        Me.LabelOutput3.TabIndex = 152
        Me.LabelOutput3.Text = "OUTPUT3"
        Me.LabelOutput3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutputLine1
        '
        Me.PictureBoxOutputLine1.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine1.Location = New System.Drawing.Point(713, 21)
        Me.PictureBoxOutputLine1.Name = "PictureBoxOutputLine1"
        Me.PictureBoxOutputLine1.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine1.TabIndex = 133
        Me.PictureBoxOutputLine1.TabStop = False
        '
        'LabelOutput1
        '
        Me.LabelOutput1.AutoEllipsis = True
        Me.LabelOutput1.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutput1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutput1.ForeColor = System.Drawing.Color.White
        Me.LabelOutput1.Location = New System.Drawing.Point(717, 2)
        Me.LabelOutput1.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelOutput1.Name = "LabelOutput1"
        Me.LabelOutput1.Size = New System.Drawing.Size(120, 16)
        Me.LabelOutput1.TabIndex = 134
        Me.LabelOutput1.Text = "OUTPUT1"
        Me.LabelOutput1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelOutput2
        '
        Me.LabelOutput2.AutoEllipsis = True
        Me.LabelOutput2.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutput2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutput2.ForeColor = System.Drawing.Color.White
        Me.LabelOutput2.Location = New System.Drawing.Point(717, 31)
        Me.LabelOutput2.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelOutput2.Name = "LabelOutput2"
        Me.LabelOutput2.Size = New System.Drawing.Size(120, 16)
        Me.LabelOutput2.TabIndex = 137
        Me.LabelOutput2.Text = "OUTPUT2"
        Me.LabelOutput2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmsATT
        '
        Me.cmsATT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAllUsed, Me.tsmiATTUnused})
        Me.cmsATT.Name = "cmsATT"
        Me.cmsATT.Size = New System.Drawing.Size(218, 70)
        '
        'tsmiAllUsed
        '
        Me.tsmiAllUsed.Name = "tsmiAllUsed"
        Me.tsmiAllUsed.Size = New System.Drawing.Size(217, 22)
        Me.tsmiAllUsed.Text = "ユニット内全回線にATTを設定"
        '
        'tsmiATTUnused
        '
        Me.tsmiATTUnused.Name = "tsmiATTUnused"
        Me.tsmiATTUnused.Size = New System.Drawing.Size(217, 22)
        Me.tsmiATTUnused.Text = "ユニット内全回線のATTを解除"
        '
        'UserControlVM3000VA
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Controls.Add(Me.PanelBack)
        Me.Name = "UserControlVM3000VA"
        Me.Size = New System.Drawing.Size(980, 180)
        Me.PanelBack.ResumeLayout(False)
        CType(Me.PictureBoxELLineVertical2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLineVertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAmp.ResumeLayout(False)
        CType(Me.PictureBoxUnitCnct2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmCnct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsATT.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
