<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlVM3000E
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlVM3000E))
        Me.PictureBoxOutputLine11 = New System.Windows.Forms.PictureBox
        Me.LabelOutput6 = New System.Windows.Forms.Label
        Me.LabelOutput5 = New System.Windows.Forms.Label
        Me.LabelOutput4 = New System.Windows.Forms.Label
        Me.LabelOutput3 = New System.Windows.Forms.Label
        Me.PanelSpeaker6 = New System.Windows.Forms.Panel
        Me.PanelSpeaker5 = New System.Windows.Forms.Panel
        Me.PanelSpeaker4 = New System.Windows.Forms.Panel
        Me.PanelSpeaker3 = New System.Windows.Forms.Panel
        Me.PanelSpeaker2 = New System.Windows.Forms.Panel
        Me.PanelAtt6 = New System.Windows.Forms.Panel
        Me.PanelAtt5 = New System.Windows.Forms.Panel
        Me.PanelAtt4 = New System.Windows.Forms.Panel
        Me.PanelAtt3 = New System.Windows.Forms.Panel
        Me.PanelAtt2 = New System.Windows.Forms.Panel
        Me.LabelOutput2 = New System.Windows.Forms.Label
        Me.PanelAtt1 = New System.Windows.Forms.Panel
        Me.PanelSpeaker1 = New System.Windows.Forms.Panel
        Me.LabelOutput1 = New System.Windows.Forms.Label
        Me.PictureBoxOutputLine1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxRmLine2 = New System.Windows.Forms.PictureBox
        Me.LabelRm2 = New System.Windows.Forms.Label
        Me.PictureBoxRmLine1 = New System.Windows.Forms.PictureBox
        Me.LabelRm1 = New System.Windows.Forms.Label
        Me.PanelRm2 = New System.Windows.Forms.Panel
        Me.LabelVM3000E = New System.Windows.Forms.Label
        Me.LabelAmp = New System.Windows.Forms.Label
        Me.PanelRm1 = New System.Windows.Forms.Panel
        Me.PanelAmp = New System.Windows.Forms.Panel
        Me.PanelVM3000E = New System.Windows.Forms.Panel
        Me.PictureBoxOutputLine3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOutputLine4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOutputLine5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOutputLine6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxOutputLine2 = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LabelRmId1 = New System.Windows.Forms.Label
        Me.LabelRmId2 = New System.Windows.Forms.Label
        Me.PanelBack = New System.Windows.Forms.Panel
        Me.PanelLocalInputBtn = New System.Windows.Forms.Panel
        Me.PictureBoxLineLocalInputV = New System.Windows.Forms.PictureBox
        Me.PictureBoxLineLocalInputH2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxLineLocalInputH = New System.Windows.Forms.PictureBox
        Me.PanelLocalInputIcon = New System.Windows.Forms.Panel
        Me.LabelLocalInput = New System.Windows.Forms.Label
        Me.PanelEL6 = New System.Windows.Forms.Panel
        Me.PanelEL5 = New System.Windows.Forms.Panel
        Me.PanelEL4 = New System.Windows.Forms.Panel
        Me.PanelEL3 = New System.Windows.Forms.Panel
        Me.PanelEL2 = New System.Windows.Forms.Panel
        Me.PanelEL1 = New System.Windows.Forms.Panel
        Me.PictureBoxELLineVertical3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLineVertical2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLineVertical = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxELLine6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxUnitCnct2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxUnitCnct1 = New System.Windows.Forms.PictureBox
        Me.cmsATT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAllUsed = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiATTUnused = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.PictureBoxOutputLine11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRmLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAmp.SuspendLayout()
        CType(Me.PictureBoxOutputLine3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBack.SuspendLayout()
        CType(Me.PictureBoxLineLocalInputV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLineLocalInputH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLineLocalInputH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLineVertical3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLineVertical2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLineVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxELLine6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxUnitCnct2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxUnitCnct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsATT.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxOutputLine11
        '
        Me.PictureBoxOutputLine11.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine11.Location = New System.Drawing.Point(713, 21)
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
        'PanelSpeaker6
        '
        Me.PanelSpeaker6.BackgroundImage = CType(resources.GetObject("PanelSpeaker6.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker6.Location = New System.Drawing.Point(886, 153)
        Me.PanelSpeaker6.Name = "PanelSpeaker6"
        Me.PanelSpeaker6.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker6.TabIndex = 147
        '
        'PanelSpeaker5
        '
        Me.PanelSpeaker5.BackgroundImage = CType(resources.GetObject("PanelSpeaker5.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker5.Location = New System.Drawing.Point(886, 124)
        Me.PanelSpeaker5.Name = "PanelSpeaker5"
        Me.PanelSpeaker5.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker5.TabIndex = 146
        '
        'PanelSpeaker4
        '
        Me.PanelSpeaker4.BackgroundImage = CType(resources.GetObject("PanelSpeaker4.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker4.Location = New System.Drawing.Point(886, 95)
        Me.PanelSpeaker4.Name = "PanelSpeaker4"
        Me.PanelSpeaker4.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker4.TabIndex = 145
        '
        'PanelSpeaker3
        '
        Me.PanelSpeaker3.BackgroundImage = CType(resources.GetObject("PanelSpeaker3.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker3.Location = New System.Drawing.Point(886, 66)
        Me.PanelSpeaker3.Name = "PanelSpeaker3"
        Me.PanelSpeaker3.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker3.TabIndex = 144
        '
        'PanelSpeaker2
        '
        Me.PanelSpeaker2.BackgroundImage = CType(resources.GetObject("PanelSpeaker2.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker2.Location = New System.Drawing.Point(886, 37)
        Me.PanelSpeaker2.Name = "PanelSpeaker2"
        Me.PanelSpeaker2.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker2.TabIndex = 143
        '
        'PanelAtt6
        '
        Me.PanelAtt6.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt6.Location = New System.Drawing.Point(845, 151)
        Me.PanelAtt6.Name = "PanelAtt6"
        Me.PanelAtt6.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt6.TabIndex = 142
        Me.PanelAtt6.Tag = "5"
        '
        'PanelAtt5
        '
        Me.PanelAtt5.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt5.Location = New System.Drawing.Point(845, 122)
        Me.PanelAtt5.Name = "PanelAtt5"
        Me.PanelAtt5.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt5.TabIndex = 141
        Me.PanelAtt5.Tag = "4"
        '
        'PanelAtt4
        '
        Me.PanelAtt4.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt4.Location = New System.Drawing.Point(845, 93)
        Me.PanelAtt4.Name = "PanelAtt4"
        Me.PanelAtt4.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt4.TabIndex = 140
        Me.PanelAtt4.Tag = "3"
        '
        'PanelAtt3
        '
        Me.PanelAtt3.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt3.Location = New System.Drawing.Point(845, 64)
        Me.PanelAtt3.Name = "PanelAtt3"
        Me.PanelAtt3.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt3.TabIndex = 139
        Me.PanelAtt3.Tag = "2"
        '
        'PanelAtt2
        '
        Me.PanelAtt2.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt2.Location = New System.Drawing.Point(845, 35)
        Me.PanelAtt2.Name = "PanelAtt2"
        Me.PanelAtt2.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt2.TabIndex = 138
        Me.PanelAtt2.Tag = "1"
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
        'PanelAtt1
        '
        Me.PanelAtt1.BackgroundImage = My.Resources.Resources.ATT
        Me.PanelAtt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelAtt1.Location = New System.Drawing.Point(845, 6)
        Me.PanelAtt1.Name = "PanelAtt1"
        Me.PanelAtt1.Size = New System.Drawing.Size(22, 22)
        Me.PanelAtt1.TabIndex = 136
        Me.PanelAtt1.Tag = "0"
        '
        'PanelSpeaker1
        '
        Me.PanelSpeaker1.BackgroundImage = CType(resources.GetObject("PanelSpeaker1.BackgroundImage"), System.Drawing.Image)
        Me.PanelSpeaker1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelSpeaker1.Location = New System.Drawing.Point(886, 8)
        Me.PanelSpeaker1.Name = "PanelSpeaker1"
        Me.PanelSpeaker1.Size = New System.Drawing.Size(22, 22)
        Me.PanelSpeaker1.TabIndex = 135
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
        'PictureBoxOutputLine1
        '
        Me.PictureBoxOutputLine1.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine1.Location = New System.Drawing.Point(713, 20)
        Me.PictureBoxOutputLine1.Name = "PictureBoxOutputLine1"
        Me.PictureBoxOutputLine1.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine1.TabIndex = 133
        Me.PictureBoxOutputLine1.TabStop = False
        '
        'PictureBoxRmLine2
        '
        Me.PictureBoxRmLine2.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine2.Location = New System.Drawing.Point(331, 65)
        Me.PictureBoxRmLine2.Name = "PictureBoxRmLine2"
        Me.PictureBoxRmLine2.Size = New System.Drawing.Size(100, 1)
        Me.PictureBoxRmLine2.TabIndex = 130
        Me.PictureBoxRmLine2.TabStop = False
        '
        'LabelRm2
        '
        Me.LabelRm2.AutoEllipsis = True
        Me.LabelRm2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm2.ForeColor = System.Drawing.Color.White
        Me.LabelRm2.Location = New System.Drawing.Point(265, 20)
        Me.LabelRm2.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm2.Name = "LabelRm2"
        Me.LabelRm2.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm2.TabIndex = 126
        Me.LabelRm2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxRmLine1
        '
        Me.PictureBoxRmLine1.BackColor = System.Drawing.Color.White
        Me.PictureBoxRmLine1.Location = New System.Drawing.Point(431, 65)
        Me.PictureBoxRmLine1.Name = "PictureBoxRmLine1"
        Me.PictureBoxRmLine1.Size = New System.Drawing.Size(112, 1)
        Me.PictureBoxRmLine1.TabIndex = 125
        Me.PictureBoxRmLine1.TabStop = False
        '
        'LabelRm1
        '
        Me.LabelRm1.AutoEllipsis = True
        Me.LabelRm1.BackColor = System.Drawing.Color.Transparent
        Me.LabelRm1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRm1.ForeColor = System.Drawing.Color.White
        Me.LabelRm1.Location = New System.Drawing.Point(395, 20)
        Me.LabelRm1.MaximumSize = New System.Drawing.Size(120, 16)
        Me.LabelRm1.Name = "LabelRm1"
        Me.LabelRm1.Size = New System.Drawing.Size(120, 16)
        Me.LabelRm1.TabIndex = 124
        Me.LabelRm1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm2
        '
        Me.PanelRm2.AllowDrop = True
        Me.PanelRm2.BackColor = System.Drawing.Color.Gray
        Me.PanelRm2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelRm2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm2.Location = New System.Drawing.Point(301, 47)
        Me.PanelRm2.Name = "PanelRm2"
        Me.PanelRm2.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm2.TabIndex = 121
        '
        'LabelVM3000E
        '
        Me.LabelVM3000E.AutoEllipsis = True
        Me.LabelVM3000E.BackColor = System.Drawing.Color.Transparent
        Me.LabelVM3000E.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVM3000E.ForeColor = System.Drawing.Color.White
        Me.LabelVM3000E.Location = New System.Drawing.Point(543, 38)
        Me.LabelVM3000E.MinimumSize = New System.Drawing.Size(140, 16)
        Me.LabelVM3000E.Name = "LabelVM3000E"
        Me.LabelVM3000E.Size = New System.Drawing.Size(140, 16)
        Me.LabelVM3000E.TabIndex = 120
        Me.LabelVM3000E.Text = "VM-3000E/1"
        Me.LabelVM3000E.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LabelAmp.TabIndex = 61
        '
        'PanelRm1
        '
        Me.PanelRm1.AllowDrop = True
        Me.PanelRm1.BackColor = System.Drawing.Color.Gray
        Me.PanelRm1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelRm1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelRm1.Location = New System.Drawing.Point(431, 47)
        Me.PanelRm1.Name = "PanelRm1"
        Me.PanelRm1.Size = New System.Drawing.Size(30, 35)
        Me.PanelRm1.TabIndex = 119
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
        'PanelVM3000E
        '
        Me.PanelVM3000E.BackgroundImage = CType(resources.GetObject("PanelVM3000E.BackgroundImage"), System.Drawing.Image)
        Me.PanelVM3000E.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelVM3000E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelVM3000E.Location = New System.Drawing.Point(543, 58)
        Me.PanelVM3000E.Name = "PanelVM3000E"
        Me.PanelVM3000E.Size = New System.Drawing.Size(146, 43)
        Me.PanelVM3000E.TabIndex = 117
        '
        'PictureBoxOutputLine3
        '
        Me.PictureBoxOutputLine3.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine3.Location = New System.Drawing.Point(691, 78)
        Me.PictureBoxOutputLine3.Name = "PictureBoxOutputLine3"
        Me.PictureBoxOutputLine3.Size = New System.Drawing.Size(210, 1)
        Me.PictureBoxOutputLine3.TabIndex = 148
        Me.PictureBoxOutputLine3.TabStop = False
        '
        'PictureBoxOutputLine4
        '
        Me.PictureBoxOutputLine4.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine4.Location = New System.Drawing.Point(713, 107)
        Me.PictureBoxOutputLine4.Name = "PictureBoxOutputLine4"
        Me.PictureBoxOutputLine4.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine4.TabIndex = 149
        Me.PictureBoxOutputLine4.TabStop = False
        '
        'PictureBoxOutputLine5
        '
        Me.PictureBoxOutputLine5.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine5.Location = New System.Drawing.Point(713, 136)
        Me.PictureBoxOutputLine5.Name = "PictureBoxOutputLine5"
        Me.PictureBoxOutputLine5.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine5.TabIndex = 150
        Me.PictureBoxOutputLine5.TabStop = False
        '
        'PictureBoxOutputLine6
        '
        Me.PictureBoxOutputLine6.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine6.Location = New System.Drawing.Point(713, 165)
        Me.PictureBoxOutputLine6.Name = "PictureBoxOutputLine6"
        Me.PictureBoxOutputLine6.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine6.TabIndex = 151
        Me.PictureBoxOutputLine6.TabStop = False
        '
        'PictureBoxOutputLine2
        '
        Me.PictureBoxOutputLine2.BackColor = System.Drawing.Color.White
        Me.PictureBoxOutputLine2.Location = New System.Drawing.Point(713, 49)
        Me.PictureBoxOutputLine2.Name = "PictureBoxOutputLine2"
        Me.PictureBoxOutputLine2.Size = New System.Drawing.Size(188, 1)
        Me.PictureBoxOutputLine2.TabIndex = 157
        Me.PictureBoxOutputLine2.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'LabelRmId1
        '
        Me.LabelRmId1.AutoEllipsis = True
        Me.LabelRmId1.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId1.ForeColor = System.Drawing.Color.White
        Me.LabelRmId1.Location = New System.Drawing.Point(395, 45)
        Me.LabelRmId1.MaximumSize = New System.Drawing.Size(30, 16)
        Me.LabelRmId1.Name = "LabelRmId1"
        Me.LabelRmId1.Size = New System.Drawing.Size(30, 16)
        Me.LabelRmId1.TabIndex = 159
        Me.LabelRmId1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRmId2
        '
        Me.LabelRmId2.AutoEllipsis = True
        Me.LabelRmId2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmId2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmId2.ForeColor = System.Drawing.Color.White
        Me.LabelRmId2.Location = New System.Drawing.Point(265, 45)
        Me.LabelRmId2.MaximumSize = New System.Drawing.Size(30, 16)
        Me.LabelRmId2.Name = "LabelRmId2"
        Me.LabelRmId2.Size = New System.Drawing.Size(30, 16)
        Me.LabelRmId2.TabIndex = 160
        Me.LabelRmId2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBack
        '
        Me.PanelBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelBack.Controls.Add(Me.PanelLocalInputBtn)
        Me.PanelBack.Controls.Add(Me.PictureBoxLineLocalInputV)
        Me.PanelBack.Controls.Add(Me.PictureBoxLineLocalInputH2)
        Me.PanelBack.Controls.Add(Me.PictureBoxLineLocalInputH)
        Me.PanelBack.Controls.Add(Me.PanelLocalInputIcon)
        Me.PanelBack.Controls.Add(Me.LabelLocalInput)
        Me.PanelBack.Controls.Add(Me.PanelEL6)
        Me.PanelBack.Controls.Add(Me.PanelEL5)
        Me.PanelBack.Controls.Add(Me.PanelEL4)
        Me.PanelBack.Controls.Add(Me.PanelEL3)
        Me.PanelBack.Controls.Add(Me.PanelEL2)
        Me.PanelBack.Controls.Add(Me.PanelEL1)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLineVertical3)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLineVertical2)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLineVertical)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine5)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine4)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine3)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine2)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine1)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker6)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker5)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker1)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker4)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker3)
        Me.PanelBack.Controls.Add(Me.PanelSpeaker2)
        Me.PanelBack.Controls.Add(Me.PictureBoxELLine6)
        Me.PanelBack.Controls.Add(Me.LabelVM3000E)
        Me.PanelBack.Controls.Add(Me.PanelAmp)
        Me.PanelBack.Controls.Add(Me.PictureBoxUnitCnct2)
        Me.PanelBack.Controls.Add(Me.PictureBoxUnitCnct1)
        Me.PanelBack.Controls.Add(Me.PanelAtt1)
        Me.PanelBack.Controls.Add(Me.PanelAtt2)
        Me.PanelBack.Controls.Add(Me.PanelAtt6)
        Me.PanelBack.Controls.Add(Me.PanelAtt3)
        Me.PanelBack.Controls.Add(Me.PanelAtt5)
        Me.PanelBack.Controls.Add(Me.PanelAtt4)
        Me.PanelBack.Controls.Add(Me.PanelVM3000E)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine2)
        Me.PanelBack.Controls.Add(Me.LabelRmId2)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine6)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine5)
        Me.PanelBack.Controls.Add(Me.LabelRmId1)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine4)
        Me.PanelBack.Controls.Add(Me.LabelRm1)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine3)
        Me.PanelBack.Controls.Add(Me.LabelRm2)
        Me.PanelBack.Controls.Add(Me.PanelRm1)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine11)
        Me.PanelBack.Controls.Add(Me.PanelRm2)
        Me.PanelBack.Controls.Add(Me.LabelOutput6)
        Me.PanelBack.Controls.Add(Me.LabelOutput5)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine1)
        Me.PanelBack.Controls.Add(Me.LabelOutput4)
        Me.PanelBack.Controls.Add(Me.PictureBoxRmLine2)
        Me.PanelBack.Controls.Add(Me.LabelOutput3)
        Me.PanelBack.Controls.Add(Me.PictureBoxOutputLine1)
        Me.PanelBack.Controls.Add(Me.LabelOutput1)
        Me.PanelBack.Controls.Add(Me.LabelOutput2)
        Me.PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBack.Location = New System.Drawing.Point(0, 0)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(980, 180)
        Me.PanelBack.TabIndex = 162
        '
        'PanelLocalInputBtn
        '
        Me.PanelLocalInputBtn.BackgroundImage = My.Resources.Resources.check_off
        Me.PanelLocalInputBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputBtn.Location = New System.Drawing.Point(524, 87)
        Me.PanelLocalInputBtn.Name = "PanelLocalInputBtn"
        Me.PanelLocalInputBtn.Size = New System.Drawing.Size(14, 14)
        Me.PanelLocalInputBtn.TabIndex = 216
        Me.PanelLocalInputBtn.Tag = "5"
        '
        'PictureBoxLineLocalInputV
        '
        Me.PictureBoxLineLocalInputV.BackColor = System.Drawing.Color.White
        Me.PictureBoxLineLocalInputV.Location = New System.Drawing.Point(530, 101)
        Me.PictureBoxLineLocalInputV.Name = "PictureBoxLineLocalInputV"
        Me.PictureBoxLineLocalInputV.Size = New System.Drawing.Size(1, 26)
        Me.PictureBoxLineLocalInputV.TabIndex = 221
        Me.PictureBoxLineLocalInputV.TabStop = False
        '
        'PictureBoxLineLocalInputH2
        '
        Me.PictureBoxLineLocalInputH2.BackColor = System.Drawing.Color.White
        Me.PictureBoxLineLocalInputH2.Location = New System.Drawing.Point(538, 93)
        Me.PictureBoxLineLocalInputH2.Name = "PictureBoxLineLocalInputH2"
        Me.PictureBoxLineLocalInputH2.Size = New System.Drawing.Size(4, 1)
        Me.PictureBoxLineLocalInputH2.TabIndex = 220
        Me.PictureBoxLineLocalInputH2.TabStop = False
        '
        'PictureBoxLineLocalInputH
        '
        Me.PictureBoxLineLocalInputH.BackColor = System.Drawing.Color.White
        Me.PictureBoxLineLocalInputH.Location = New System.Drawing.Point(459, 126)
        Me.PictureBoxLineLocalInputH.Name = "PictureBoxLineLocalInputH"
        Me.PictureBoxLineLocalInputH.Size = New System.Drawing.Size(71, 1)
        Me.PictureBoxLineLocalInputH.TabIndex = 219
        Me.PictureBoxLineLocalInputH.TabStop = False
        '
        'PanelLocalInputIcon
        '
        Me.PanelLocalInputIcon.BackgroundImage = My.Resources.Resources.LocalInput
        Me.PanelLocalInputIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputIcon.Location = New System.Drawing.Point(431, 111)
        Me.PanelLocalInputIcon.Name = "PanelLocalInputIcon"
        Me.PanelLocalInputIcon.Size = New System.Drawing.Size(28, 28)
        Me.PanelLocalInputIcon.TabIndex = 218
        Me.PanelLocalInputIcon.Tag = "5"
        '
        'LabelLocalInput
        '
        Me.LabelLocalInput.AutoEllipsis = True
        Me.LabelLocalInput.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInput.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInput.Location = New System.Drawing.Point(430, 82)
        Me.LabelLocalInput.Name = "LabelLocalInput"
        Me.LabelLocalInput.Size = New System.Drawing.Size(93, 28)
        Me.LabelLocalInput.TabIndex = 217
        Me.LabelLocalInput.Text = "LOCAL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "INPUT"
        Me.LabelLocalInput.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelEL6
        '
        Me.PanelEL6.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL6.Location = New System.Drawing.Point(930, 155)
        Me.PanelEL6.Name = "PanelEL6"
        Me.PanelEL6.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL6.TabIndex = 187
        '
        'PanelEL5
        '
        Me.PanelEL5.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL5.Location = New System.Drawing.Point(930, 125)
        Me.PanelEL5.Name = "PanelEL5"
        Me.PanelEL5.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL5.TabIndex = 204
        '
        'PanelEL4
        '
        Me.PanelEL4.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL4.Location = New System.Drawing.Point(930, 96)
        Me.PanelEL4.Name = "PanelEL4"
        Me.PanelEL4.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL4.TabIndex = 206
        '
        'PanelEL3
        '
        Me.PanelEL3.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL3.Location = New System.Drawing.Point(930, 67)
        Me.PanelEL3.Name = "PanelEL3"
        Me.PanelEL3.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL3.TabIndex = 207
        '
        'PanelEL2
        '
        Me.PanelEL2.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL2.Location = New System.Drawing.Point(930, 38)
        Me.PanelEL2.Name = "PanelEL2"
        Me.PanelEL2.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL2.TabIndex = 205
        '
        'PanelEL1
        '
        Me.PanelEL1.BackgroundImage = My.Resources.Resources.EL
        Me.PanelEL1.Location = New System.Drawing.Point(930, 9)
        Me.PanelEL1.Name = "PanelEL1"
        Me.PanelEL1.Size = New System.Drawing.Size(32, 20)
        Me.PanelEL1.TabIndex = 202
        '
        'PictureBoxELLineVertical3
        '
        Me.PictureBoxELLineVertical3.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLineVertical3.Location = New System.Drawing.Point(942, 166)
        Me.PictureBoxELLineVertical3.Name = "PictureBoxELLineVertical3"
        Me.PictureBoxELLineVertical3.Size = New System.Drawing.Size(1, 14)
        Me.PictureBoxELLineVertical3.TabIndex = 214
        Me.PictureBoxELLineVertical3.TabStop = False
        Me.PictureBoxELLineVertical3.Visible = False
        '
        'PictureBoxELLineVertical2
        '
        Me.PictureBoxELLineVertical2.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLineVertical2.Location = New System.Drawing.Point(942, 0)
        Me.PictureBoxELLineVertical2.Name = "PictureBoxELLineVertical2"
        Me.PictureBoxELLineVertical2.Size = New System.Drawing.Size(1, 20)
        Me.PictureBoxELLineVertical2.TabIndex = 213
        Me.PictureBoxELLineVertical2.TabStop = False
        Me.PictureBoxELLineVertical2.Visible = False
        '
        'PictureBoxELLineVertical
        '
        Me.PictureBoxELLineVertical.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLineVertical.Location = New System.Drawing.Point(942, 20)
        Me.PictureBoxELLineVertical.Name = "PictureBoxELLineVertical"
        Me.PictureBoxELLineVertical.Size = New System.Drawing.Size(1, 146)
        Me.PictureBoxELLineVertical.TabIndex = 212
        Me.PictureBoxELLineVertical.TabStop = False
        Me.PictureBoxELLineVertical.Visible = False
        '
        'PictureBoxELLine5
        '
        Me.PictureBoxELLine5.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine5.Location = New System.Drawing.Point(907, 136)
        Me.PictureBoxELLine5.Name = "PictureBoxELLine5"
        Me.PictureBoxELLine5.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine5.TabIndex = 210
        Me.PictureBoxELLine5.TabStop = False
        '
        'PictureBoxELLine4
        '
        Me.PictureBoxELLine4.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine4.Location = New System.Drawing.Point(907, 107)
        Me.PictureBoxELLine4.Name = "PictureBoxELLine4"
        Me.PictureBoxELLine4.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine4.TabIndex = 211
        Me.PictureBoxELLine4.TabStop = False
        '
        'PictureBoxELLine3
        '
        Me.PictureBoxELLine3.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine3.Location = New System.Drawing.Point(907, 78)
        Me.PictureBoxELLine3.Name = "PictureBoxELLine3"
        Me.PictureBoxELLine3.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine3.TabIndex = 208
        Me.PictureBoxELLine3.TabStop = False
        '
        'PictureBoxELLine2
        '
        Me.PictureBoxELLine2.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine2.Location = New System.Drawing.Point(907, 49)
        Me.PictureBoxELLine2.Name = "PictureBoxELLine2"
        Me.PictureBoxELLine2.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine2.TabIndex = 209
        Me.PictureBoxELLine2.TabStop = False
        '
        'PictureBoxELLine1
        '
        Me.PictureBoxELLine1.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine1.Location = New System.Drawing.Point(907, 20)
        Me.PictureBoxELLine1.Name = "PictureBoxELLine1"
        Me.PictureBoxELLine1.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine1.TabIndex = 203
        Me.PictureBoxELLine1.TabStop = False
        '
        'PictureBoxELLine6
        '
        Me.PictureBoxELLine6.BackColor = System.Drawing.Color.White
        Me.PictureBoxELLine6.Location = New System.Drawing.Point(907, 165)
        Me.PictureBoxELLine6.Name = "PictureBoxELLine6"
        Me.PictureBoxELLine6.Size = New System.Drawing.Size(35, 1)
        Me.PictureBoxELLine6.TabIndex = 190
        Me.PictureBoxELLine6.TabStop = False
        '
        'PictureBoxUnitCnct2
        '
        Me.PictureBoxUnitCnct2.BackColor = System.Drawing.Color.White
        Me.PictureBoxUnitCnct2.Location = New System.Drawing.Point(616, 101)
        Me.PictureBoxUnitCnct2.Name = "PictureBoxUnitCnct2"
        Me.PictureBoxUnitCnct2.Size = New System.Drawing.Size(1, 79)
        Me.PictureBoxUnitCnct2.TabIndex = 189
        Me.PictureBoxUnitCnct2.TabStop = False
        '
        'PictureBoxUnitCnct1
        '
        Me.PictureBoxUnitCnct1.BackColor = System.Drawing.Color.White
        Me.PictureBoxUnitCnct1.Location = New System.Drawing.Point(616, 0)
        Me.PictureBoxUnitCnct1.Name = "PictureBoxUnitCnct1"
        Me.PictureBoxUnitCnct1.Size = New System.Drawing.Size(1, 58)
        Me.PictureBoxUnitCnct1.TabIndex = 188
        Me.PictureBoxUnitCnct1.TabStop = False
        '
        'cmsATT
        '
        Me.cmsATT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAllUsed, Me.tsmiATTUnused})
        Me.cmsATT.Name = "cmsATT"
        Me.cmsATT.Size = New System.Drawing.Size(218, 48)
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
        'UserControlVM3000E
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Controls.Add(Me.PanelBack)
        Me.Name = "UserControlVM3000E"
        Me.Size = New System.Drawing.Size(980, 180)
        CType(Me.PictureBoxOutputLine11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRmLine1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAmp.ResumeLayout(False)
        CType(Me.PictureBoxOutputLine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputLine2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBack.ResumeLayout(False)
        CType(Me.PictureBoxLineLocalInputV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLineLocalInputH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLineLocalInputH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLineVertical3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLineVertical2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLineVertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxELLine6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxUnitCnct2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxUnitCnct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsATT.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxOutputLine11 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelOutput6 As System.Windows.Forms.Label
    Friend WithEvents LabelOutput5 As System.Windows.Forms.Label
    Friend WithEvents LabelOutput4 As System.Windows.Forms.Label
    Friend WithEvents LabelOutput3 As System.Windows.Forms.Label
    Friend WithEvents PanelSpeaker6 As System.Windows.Forms.Panel
    Friend WithEvents PanelSpeaker5 As System.Windows.Forms.Panel
    Friend WithEvents PanelSpeaker4 As System.Windows.Forms.Panel
    Friend WithEvents PanelSpeaker3 As System.Windows.Forms.Panel
    Friend WithEvents PanelSpeaker2 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt6 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt5 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt4 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt3 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt2 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutput2 As System.Windows.Forms.Label
    Friend WithEvents PanelAtt1 As System.Windows.Forms.Panel
    Friend WithEvents PanelSpeaker1 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutput1 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutputLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRmLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRm2 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxRmLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRm1 As System.Windows.Forms.Label
    Friend WithEvents PanelRm2 As System.Windows.Forms.Panel
    Friend WithEvents LabelVM3000E As System.Windows.Forms.Label
    Friend WithEvents LabelAmp As System.Windows.Forms.Label
    Friend WithEvents PanelRm1 As System.Windows.Forms.Panel
    Friend WithEvents PanelAmp As System.Windows.Forms.Panel
    Friend WithEvents PanelVM3000E As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxOutputLine3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOutputLine4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOutputLine5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOutputLine6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOutputLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LabelRmId1 As System.Windows.Forms.Label
    Friend WithEvents LabelRmId2 As System.Windows.Forms.Label
    Friend WithEvents PanelBack As System.Windows.Forms.Panel
    Friend WithEvents PanelEL6 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxUnitCnct1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxUnitCnct2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLine6 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEL5 As System.Windows.Forms.Panel
    Friend WithEvents PanelEL4 As System.Windows.Forms.Panel
    Friend WithEvents PanelEL3 As System.Windows.Forms.Panel
    Friend WithEvents PanelEL2 As System.Windows.Forms.Panel
    Friend WithEvents PanelEL1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxELLineVertical As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLine5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLine4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLine3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLineVertical2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxELLineVertical3 As System.Windows.Forms.PictureBox
    Friend WithEvents cmsATT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAllUsed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiATTUnused As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelLocalInput As System.Windows.Forms.Label
    Friend WithEvents PanelLocalInputBtn As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxLineLocalInputH As System.Windows.Forms.PictureBox
    Friend WithEvents PanelLocalInputIcon As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxLineLocalInputV As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLineLocalInputH2 As System.Windows.Forms.PictureBox

End Class
