Partial Class FormEv
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEv))
        Me.PanelMenu = New System.Windows.Forms.Panel
        Me.ButtonMainMenuEvWriting = New System.Windows.Forms.Button
        Me.ButtonMainMenuEvReading = New System.Windows.Forms.Button
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelEvFileSize = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.LabelUpload = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.LabelRegister = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelEmgSize2 = New System.Windows.Forms.Label
        Me.ButtonEmgPlay2 = New System.Windows.Forms.Button
        Me.ButtonEmgStop2 = New System.Windows.Forms.Button
        Me.LabelEmgFile2 = New System.Windows.Forms.Label
        Me.ButtonEmgUpload2 = New System.Windows.Forms.Button
        Me.ButtonEmgReset2 = New System.Windows.Forms.Button
        Me.ButtonEmgReference2 = New System.Windows.Forms.Button
        Me.LabelEmgEvSoundSource2 = New System.Windows.Forms.Label
        Me.LabelEmergency2 = New System.Windows.Forms.Label
        Me.LabelPlayStop = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelEmgSize1 = New System.Windows.Forms.Label
        Me.ButtonEmgPlay1 = New System.Windows.Forms.Button
        Me.ButtonEmgStop1 = New System.Windows.Forms.Button
        Me.LabelEmgFile1 = New System.Windows.Forms.Label
        Me.ButtonEmgUpload1 = New System.Windows.Forms.Button
        Me.ButtonEmgReset1 = New System.Windows.Forms.Button
        Me.ButtonEmgReference1 = New System.Windows.Forms.Button
        Me.LabelEmgEvSoundSource1 = New System.Windows.Forms.Label
        Me.LabelEmergency1 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LabelGenSize6 = New System.Windows.Forms.Label
        Me.ButtonGenPlay6 = New System.Windows.Forms.Button
        Me.ButtonGenStop6 = New System.Windows.Forms.Button
        Me.LabelGenFile6 = New System.Windows.Forms.Label
        Me.ButtonGenUpload6 = New System.Windows.Forms.Button
        Me.ButtonGenReset6 = New System.Windows.Forms.Button
        Me.ButtonGenReference6 = New System.Windows.Forms.Button
        Me.LabelGenEvSoundSource6 = New System.Windows.Forms.Label
        Me.LabelGeneral6 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LabelGenSize5 = New System.Windows.Forms.Label
        Me.ButtonGenPlay5 = New System.Windows.Forms.Button
        Me.ButtonGenStop5 = New System.Windows.Forms.Button
        Me.LabelGenFile5 = New System.Windows.Forms.Label
        Me.ButtonGenUpload5 = New System.Windows.Forms.Button
        Me.ButtonGenReset5 = New System.Windows.Forms.Button
        Me.ButtonGenReference5 = New System.Windows.Forms.Button
        Me.LabelGenEvSoundSource5 = New System.Windows.Forms.Label
        Me.LabelGeneral5 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.LabelGenSize4 = New System.Windows.Forms.Label
        Me.ButtonGenPlay4 = New System.Windows.Forms.Button
        Me.ButtonGenStop4 = New System.Windows.Forms.Button
        Me.LabelGenFile4 = New System.Windows.Forms.Label
        Me.ButtonGenUpload4 = New System.Windows.Forms.Button
        Me.ButtonGenReset4 = New System.Windows.Forms.Button
        Me.ButtonGenReference4 = New System.Windows.Forms.Button
        Me.LabelGenEvSoundSource4 = New System.Windows.Forms.Label
        Me.LabelGeneral4 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.LabelGenSize3 = New System.Windows.Forms.Label
        Me.ButtonGenPlay3 = New System.Windows.Forms.Button
        Me.ButtonGenStop3 = New System.Windows.Forms.Button
        Me.LabelGenFile3 = New System.Windows.Forms.Label
        Me.ButtonGenUpload3 = New System.Windows.Forms.Button
        Me.ButtonGenReset3 = New System.Windows.Forms.Button
        Me.ButtonGenReference3 = New System.Windows.Forms.Button
        Me.LabelGenEvSoundSource3 = New System.Windows.Forms.Label
        Me.LabelGeneral3 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.LabelGenSize2 = New System.Windows.Forms.Label
        Me.ButtonGenPlay2 = New System.Windows.Forms.Button
        Me.ButtonGenStop2 = New System.Windows.Forms.Button
        Me.LabelGenFile2 = New System.Windows.Forms.Label
        Me.ButtonGenUpload2 = New System.Windows.Forms.Button
        Me.ButtonGenReset2 = New System.Windows.Forms.Button
        Me.ButtonGenReference2 = New System.Windows.Forms.Button
        Me.LabelGenEvSoundSource2 = New System.Windows.Forms.Label
        Me.LabelGeneral2 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LabelEvSoundSource = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.LabelGenSize1 = New System.Windows.Forms.Label
        Me.ButtonGenPlay1 = New System.Windows.Forms.Button
        Me.ButtonGenStop1 = New System.Windows.Forms.Button
        Me.LabelGenFile1 = New System.Windows.Forms.Label
        Me.ButtonGenUpload1 = New System.Windows.Forms.Button
        Me.ButtonGenReset1 = New System.Windows.Forms.Button
        Me.LabelGenEvSoundSource1 = New System.Windows.Forms.Label
        Me.LabelGeneral1 = New System.Windows.Forms.Label
        Me.ButtonGenReference1 = New System.Windows.Forms.Button
        Me.ButtonAllUpload = New System.Windows.Forms.Button
        Me.ButtonAllDownload = New System.Windows.Forms.Button
        Me.ButtonEvFileSave = New System.Windows.Forms.Button
        Me.LabelEvFileTotalSize = New System.Windows.Forms.Label
        Me.LabelEvFileTotalValue = New System.Windows.Forms.Label
        Me.PanelEvFileTotalSize = New System.Windows.Forms.Panel
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.PanelEvFileTotalSize.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMenu
        '
        Me.PanelMenu.BackgroundImage = My.Resources.Resources.panel_menu_2item
        Me.PanelMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelMenu.Controls.Add(Me.ButtonMainMenuEvWriting)
        Me.PanelMenu.Controls.Add(Me.ButtonMainMenuEvReading)
        Me.PanelMenu.Location = New System.Drawing.Point(12, 15)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(369, 40)
        Me.PanelMenu.TabIndex = 1
        Me.PanelMenu.Visible = False
        '
        'ButtonMainMenuEvWriting
        '
        Me.ButtonMainMenuEvWriting.BackgroundImage = My.Resources.Resources.button_menu_no_select_green
        Me.ButtonMainMenuEvWriting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMainMenuEvWriting.FlatAppearance.BorderSize = 0
        Me.ButtonMainMenuEvWriting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMainMenuEvWriting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMainMenuEvWriting.ForeColor = System.Drawing.Color.White
        Me.ButtonMainMenuEvWriting.Location = New System.Drawing.Point(190, 8)
        Me.ButtonMainMenuEvWriting.Name = "ButtonMainMenuEvWriting"
        Me.ButtonMainMenuEvWriting.Size = New System.Drawing.Size(165, 25)
        Me.ButtonMainMenuEvWriting.TabIndex = 3
        Me.ButtonMainMenuEvWriting.Text = "EV Writing"
        Me.ButtonMainMenuEvWriting.UseVisualStyleBackColor = True
        '
        'ButtonMainMenuEvReading
        '
        Me.ButtonMainMenuEvReading.BackgroundImage = My.Resources.Resources.button_menu_select_green
        Me.ButtonMainMenuEvReading.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonMainMenuEvReading.FlatAppearance.BorderSize = 0
        Me.ButtonMainMenuEvReading.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMainMenuEvReading.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMainMenuEvReading.ForeColor = System.Drawing.Color.White
        Me.ButtonMainMenuEvReading.Location = New System.Drawing.Point(12, 8)
        Me.ButtonMainMenuEvReading.Name = "ButtonMainMenuEvReading"
        Me.ButtonMainMenuEvReading.Size = New System.Drawing.Size(165, 25)
        Me.ButtonMainMenuEvReading.TabIndex = 2
        Me.ButtonMainMenuEvReading.Text = "EV Reading"
        Me.ButtonMainMenuEvReading.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.AutoEllipsis = True
        Me.ButtonClose.BackgroundImage = My.Resources.Resources.button_ok
        Me.ButtonClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClose.FlatAppearance.BorderSize = 0
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.Color.White
        Me.ButtonClose.Location = New System.Drawing.Point(861, 30)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(112, 25)
        Me.ButtonClose.TabIndex = 4
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LabelEvFileSize)
        Me.Panel1.Controls.Add(Me.PictureBox6)
        Me.Panel1.Controls.Add(Me.LabelUpload)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.LabelRegister)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.LabelPlayStop)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.LabelEvSoundSource)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Location = New System.Drawing.Point(5, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(995, 300)
        Me.Panel1.TabIndex = 38
        '
        'LabelEvFileSize
        '
        Me.LabelEvFileSize.AutoEllipsis = True
        Me.LabelEvFileSize.BackColor = System.Drawing.Color.Transparent
        Me.LabelEvFileSize.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEvFileSize.ForeColor = System.Drawing.Color.White
        Me.LabelEvFileSize.Location = New System.Drawing.Point(906, 10)
        Me.LabelEvFileSize.MaximumSize = New System.Drawing.Size(80, 15)
        Me.LabelEvFileSize.Name = "LabelEvFileSize"
        Me.LabelEvFileSize.Size = New System.Drawing.Size(80, 15)
        Me.LabelEvFileSize.TabIndex = 15
        Me.LabelEvFileSize.Text = "Size"
        Me.LabelEvFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(892, 13)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox6.TabIndex = 16
        Me.PictureBox6.TabStop = False
        '
        'LabelUpload
        '
        Me.LabelUpload.AutoEllipsis = True
        Me.LabelUpload.BackColor = System.Drawing.Color.Transparent
        Me.LabelUpload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUpload.ForeColor = System.Drawing.Color.White
        Me.LabelUpload.Location = New System.Drawing.Point(779, 10)
        Me.LabelUpload.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelUpload.Name = "LabelUpload"
        Me.LabelUpload.Size = New System.Drawing.Size(110, 15)
        Me.LabelUpload.TabIndex = 5
        Me.LabelUpload.Text = "PC -> VM-3000"
        Me.LabelUpload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(765, 13)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox4.TabIndex = 14
        Me.PictureBox4.TabStop = False
        '
        'LabelRegister
        '
        Me.LabelRegister.AutoEllipsis = True
        Me.LabelRegister.BackColor = System.Drawing.Color.Transparent
        Me.LabelRegister.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegister.ForeColor = System.Drawing.Color.White
        Me.LabelRegister.Location = New System.Drawing.Point(339, 10)
        Me.LabelRegister.MaximumSize = New System.Drawing.Size(150, 15)
        Me.LabelRegister.Name = "LabelRegister"
        Me.LabelRegister.Size = New System.Drawing.Size(150, 15)
        Me.LabelRegister.TabIndex = 3
        Me.LabelRegister.Text = "File Select"
        Me.LabelRegister.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(325, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.LabelEmgSize2)
        Me.Panel2.Controls.Add(Me.ButtonEmgPlay2)
        Me.Panel2.Controls.Add(Me.ButtonEmgStop2)
        Me.Panel2.Controls.Add(Me.LabelEmgFile2)
        Me.Panel2.Controls.Add(Me.ButtonEmgUpload2)
        Me.Panel2.Controls.Add(Me.ButtonEmgReset2)
        Me.Panel2.Controls.Add(Me.ButtonEmgReference2)
        Me.Panel2.Controls.Add(Me.LabelEmgEvSoundSource2)
        Me.Panel2.Controls.Add(Me.LabelEmergency2)
        Me.Panel2.Location = New System.Drawing.Point(5, 267)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(985, 27)
        Me.Panel2.TabIndex = 8
        '
        'LabelEmgSize2
        '
        Me.LabelEmgSize2.AutoEllipsis = True
        Me.LabelEmgSize2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgSize2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgSize2.ForeColor = System.Drawing.Color.White
        Me.LabelEmgSize2.Location = New System.Drawing.Point(900, 6)
        Me.LabelEmgSize2.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelEmgSize2.Name = "LabelEmgSize2"
        Me.LabelEmgSize2.Size = New System.Drawing.Size(70, 15)
        Me.LabelEmgSize2.TabIndex = 89
        Me.LabelEmgSize2.Text = "60,000KB"
        Me.LabelEmgSize2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonEmgPlay2
        '
        Me.ButtonEmgPlay2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonEmgPlay2.BackgroundImage = My.Resources.Resources.button_audio_play
        Me.ButtonEmgPlay2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEmgPlay2.FlatAppearance.BorderSize = 0
        Me.ButtonEmgPlay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEmgPlay2.Location = New System.Drawing.Point(665, 1)
        Me.ButtonEmgPlay2.Name = "ButtonEmgPlay2"
        Me.ButtonEmgPlay2.Size = New System.Drawing.Size(27, 24)
        Me.ButtonEmgPlay2.TabIndex = 86
        Me.ButtonEmgPlay2.UseVisualStyleBackColor = False
        '
        'ButtonEmgStop2
        '
        Me.ButtonEmgStop2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonEmgStop2.BackgroundImage = My.Resources.Resources.button_audio_stop
        Me.ButtonEmgStop2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEmgStop2.FlatAppearance.BorderSize = 0
        Me.ButtonEmgStop2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEmgStop2.Location = New System.Drawing.Point(710, 1)
        Me.ButtonEmgStop2.Name = "ButtonEmgStop2"
        Me.ButtonEmgStop2.Size = New System.Drawing.Size(27, 24)
        Me.ButtonEmgStop2.TabIndex = 87
        Me.ButtonEmgStop2.UseVisualStyleBackColor = False
        '
        'LabelEmgFile2
        '
        Me.LabelEmgFile2.AutoEllipsis = True
        Me.LabelEmgFile2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelEmgFile2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgFile2.ForeColor = System.Drawing.Color.Black
        Me.LabelEmgFile2.Location = New System.Drawing.Point(320, 6)
        Me.LabelEmgFile2.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgFile2.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgFile2.Name = "LabelEmgFile2"
        Me.LabelEmgFile2.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgFile2.TabIndex = 83
        Me.LabelEmgFile2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonEmgUpload2
        '
        Me.ButtonEmgUpload2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonEmgUpload2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEmgUpload2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEmgUpload2.ForeColor = System.Drawing.Color.White
        Me.ButtonEmgUpload2.Location = New System.Drawing.Point(768, 1)
        Me.ButtonEmgUpload2.Name = "ButtonEmgUpload2"
        Me.ButtonEmgUpload2.Size = New System.Drawing.Size(120, 23)
        Me.ButtonEmgUpload2.TabIndex = 88
        Me.ButtonEmgUpload2.Text = "Upload"
        Me.ButtonEmgUpload2.UseVisualStyleBackColor = False
        '
        'ButtonEmgReset2
        '
        Me.ButtonEmgReset2.BackColor = System.Drawing.Color.White
        Me.ButtonEmgReset2.ForeColor = System.Drawing.Color.Black
        Me.ButtonEmgReset2.Location = New System.Drawing.Point(565, 1)
        Me.ButtonEmgReset2.Name = "ButtonEmgReset2"
        Me.ButtonEmgReset2.Size = New System.Drawing.Size(80, 23)
        Me.ButtonEmgReset2.TabIndex = 85
        Me.ButtonEmgReset2.Text = "Reset"
        Me.ButtonEmgReset2.UseVisualStyleBackColor = False
        '
        'ButtonEmgReference2
        '
        Me.ButtonEmgReference2.BackColor = System.Drawing.Color.White
        Me.ButtonEmgReference2.ForeColor = System.Drawing.Color.Black
        Me.ButtonEmgReference2.Location = New System.Drawing.Point(483, 1)
        Me.ButtonEmgReference2.Name = "ButtonEmgReference2"
        Me.ButtonEmgReference2.Size = New System.Drawing.Size(80, 23)
        Me.ButtonEmgReference2.TabIndex = 84
        Me.ButtonEmgReference2.Text = "Reference"
        Me.ButtonEmgReference2.UseVisualStyleBackColor = False
        '
        'LabelEmgEvSoundSource2
        '
        Me.LabelEmgEvSoundSource2.AutoEllipsis = True
        Me.LabelEmgEvSoundSource2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgEvSoundSource2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgEvSoundSource2.ForeColor = System.Drawing.Color.White
        Me.LabelEmgEvSoundSource2.Location = New System.Drawing.Point(175, 5)
        Me.LabelEmgEvSoundSource2.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgEvSoundSource2.Name = "LabelEmgEvSoundSource2"
        Me.LabelEmgEvSoundSource2.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgEvSoundSource2.TabIndex = 82
        Me.LabelEmgEvSoundSource2.Text = "Label8"
        Me.LabelEmgEvSoundSource2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmergency2
        '
        Me.LabelEmergency2.AutoEllipsis = True
        Me.LabelEmergency2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmergency2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmergency2.ForeColor = System.Drawing.Color.White
        Me.LabelEmergency2.Location = New System.Drawing.Point(35, 5)
        Me.LabelEmergency2.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmergency2.Name = "LabelEmergency2"
        Me.LabelEmergency2.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmergency2.TabIndex = 81
        Me.LabelEmergency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPlayStop
        '
        Me.LabelPlayStop.AutoEllipsis = True
        Me.LabelPlayStop.BackColor = System.Drawing.Color.Transparent
        Me.LabelPlayStop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlayStop.ForeColor = System.Drawing.Color.White
        Me.LabelPlayStop.Location = New System.Drawing.Point(658, 10)
        Me.LabelPlayStop.MaximumSize = New System.Drawing.Size(105, 15)
        Me.LabelPlayStop.Name = "LabelPlayStop"
        Me.LabelPlayStop.Size = New System.Drawing.Size(105, 15)
        Me.LabelPlayStop.TabIndex = 4
        Me.LabelPlayStop.Text = "Play / Stop"
        Me.LabelPlayStop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBox2.Location = New System.Drawing.Point(644, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel3.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.LabelEmgSize1)
        Me.Panel3.Controls.Add(Me.ButtonEmgPlay1)
        Me.Panel3.Controls.Add(Me.ButtonEmgStop1)
        Me.Panel3.Controls.Add(Me.LabelEmgFile1)
        Me.Panel3.Controls.Add(Me.ButtonEmgUpload1)
        Me.Panel3.Controls.Add(Me.ButtonEmgReset1)
        Me.Panel3.Controls.Add(Me.ButtonEmgReference1)
        Me.Panel3.Controls.Add(Me.LabelEmgEvSoundSource1)
        Me.Panel3.Controls.Add(Me.LabelEmergency1)
        Me.Panel3.Location = New System.Drawing.Point(5, 235)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(985, 27)
        Me.Panel3.TabIndex = 7
        '
        'LabelEmgSize1
        '
        Me.LabelEmgSize1.AutoEllipsis = True
        Me.LabelEmgSize1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgSize1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgSize1.ForeColor = System.Drawing.Color.White
        Me.LabelEmgSize1.Location = New System.Drawing.Point(900, 6)
        Me.LabelEmgSize1.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelEmgSize1.Name = "LabelEmgSize1"
        Me.LabelEmgSize1.Size = New System.Drawing.Size(70, 15)
        Me.LabelEmgSize1.TabIndex = 79
        Me.LabelEmgSize1.Text = "60,000KB"
        Me.LabelEmgSize1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonEmgPlay1
        '
        Me.ButtonEmgPlay1.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonEmgPlay1.BackgroundImage = My.Resources.Resources.button_audio_play
        Me.ButtonEmgPlay1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEmgPlay1.FlatAppearance.BorderSize = 0
        Me.ButtonEmgPlay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEmgPlay1.Location = New System.Drawing.Point(665, 1)
        Me.ButtonEmgPlay1.Name = "ButtonEmgPlay1"
        Me.ButtonEmgPlay1.Size = New System.Drawing.Size(27, 24)
        Me.ButtonEmgPlay1.TabIndex = 76
        Me.ButtonEmgPlay1.UseVisualStyleBackColor = False
        '
        'ButtonEmgStop1
        '
        Me.ButtonEmgStop1.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonEmgStop1.BackgroundImage = My.Resources.Resources.button_audio_stop
        Me.ButtonEmgStop1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEmgStop1.FlatAppearance.BorderSize = 0
        Me.ButtonEmgStop1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEmgStop1.Location = New System.Drawing.Point(710, 1)
        Me.ButtonEmgStop1.Name = "ButtonEmgStop1"
        Me.ButtonEmgStop1.Size = New System.Drawing.Size(27, 24)
        Me.ButtonEmgStop1.TabIndex = 77
        Me.ButtonEmgStop1.UseVisualStyleBackColor = False
        '
        'LabelEmgFile1
        '
        Me.LabelEmgFile1.AutoEllipsis = True
        Me.LabelEmgFile1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelEmgFile1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgFile1.ForeColor = System.Drawing.Color.Black
        Me.LabelEmgFile1.Location = New System.Drawing.Point(320, 6)
        Me.LabelEmgFile1.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgFile1.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgFile1.Name = "LabelEmgFile1"
        Me.LabelEmgFile1.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgFile1.TabIndex = 73
        Me.LabelEmgFile1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonEmgUpload1
        '
        Me.ButtonEmgUpload1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonEmgUpload1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEmgUpload1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEmgUpload1.ForeColor = System.Drawing.Color.White
        Me.ButtonEmgUpload1.Location = New System.Drawing.Point(768, 1)
        Me.ButtonEmgUpload1.Name = "ButtonEmgUpload1"
        Me.ButtonEmgUpload1.Size = New System.Drawing.Size(120, 23)
        Me.ButtonEmgUpload1.TabIndex = 78
        Me.ButtonEmgUpload1.Text = "Upload"
        Me.ButtonEmgUpload1.UseVisualStyleBackColor = False
        '
        'ButtonEmgReset1
        '
        Me.ButtonEmgReset1.BackColor = System.Drawing.Color.White
        Me.ButtonEmgReset1.ForeColor = System.Drawing.Color.Black
        Me.ButtonEmgReset1.Location = New System.Drawing.Point(565, 1)
        Me.ButtonEmgReset1.Name = "ButtonEmgReset1"
        Me.ButtonEmgReset1.Size = New System.Drawing.Size(80, 23)
        Me.ButtonEmgReset1.TabIndex = 75
        Me.ButtonEmgReset1.Text = "Reset"
        Me.ButtonEmgReset1.UseVisualStyleBackColor = False
        '
        'ButtonEmgReference1
        '
        Me.ButtonEmgReference1.BackColor = System.Drawing.Color.White
        Me.ButtonEmgReference1.ForeColor = System.Drawing.Color.Black
        Me.ButtonEmgReference1.Location = New System.Drawing.Point(483, 1)
        Me.ButtonEmgReference1.Name = "ButtonEmgReference1"
        Me.ButtonEmgReference1.Size = New System.Drawing.Size(80, 23)
        Me.ButtonEmgReference1.TabIndex = 74
        Me.ButtonEmgReference1.Text = "Reference"
        Me.ButtonEmgReference1.UseVisualStyleBackColor = False
        '
        'LabelEmgEvSoundSource1
        '
        Me.LabelEmgEvSoundSource1.AutoEllipsis = True
        Me.LabelEmgEvSoundSource1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgEvSoundSource1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgEvSoundSource1.ForeColor = System.Drawing.Color.White
        Me.LabelEmgEvSoundSource1.Location = New System.Drawing.Point(175, 5)
        Me.LabelEmgEvSoundSource1.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgEvSoundSource1.Name = "LabelEmgEvSoundSource1"
        Me.LabelEmgEvSoundSource1.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgEvSoundSource1.TabIndex = 72
        Me.LabelEmgEvSoundSource1.Text = "Label7"
        Me.LabelEmgEvSoundSource1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmergency1
        '
        Me.LabelEmergency1.AutoEllipsis = True
        Me.LabelEmergency1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmergency1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmergency1.ForeColor = System.Drawing.Color.White
        Me.LabelEmergency1.Location = New System.Drawing.Point(35, 5)
        Me.LabelEmergency1.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmergency1.Name = "LabelEmergency1"
        Me.LabelEmergency1.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmergency1.TabIndex = 71
        Me.LabelEmergency1.Text = "Emergency"
        Me.LabelEmergency1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel4.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.LabelGenSize6)
        Me.Panel4.Controls.Add(Me.ButtonGenPlay6)
        Me.Panel4.Controls.Add(Me.ButtonGenStop6)
        Me.Panel4.Controls.Add(Me.LabelGenFile6)
        Me.Panel4.Controls.Add(Me.ButtonGenUpload6)
        Me.Panel4.Controls.Add(Me.ButtonGenReset6)
        Me.Panel4.Controls.Add(Me.ButtonGenReference6)
        Me.Panel4.Controls.Add(Me.LabelGenEvSoundSource6)
        Me.Panel4.Controls.Add(Me.LabelGeneral6)
        Me.Panel4.Location = New System.Drawing.Point(5, 190)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(985, 27)
        Me.Panel4.TabIndex = 6
        '
        'LabelGenSize6
        '
        Me.LabelGenSize6.AutoEllipsis = True
        Me.LabelGenSize6.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenSize6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenSize6.ForeColor = System.Drawing.Color.White
        Me.LabelGenSize6.Location = New System.Drawing.Point(900, 6)
        Me.LabelGenSize6.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelGenSize6.Name = "LabelGenSize6"
        Me.LabelGenSize6.Size = New System.Drawing.Size(70, 15)
        Me.LabelGenSize6.TabIndex = 69
        Me.LabelGenSize6.Text = "60,000KB"
        Me.LabelGenSize6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonGenPlay6
        '
        Me.ButtonGenPlay6.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenPlay6.BackgroundImage = My.Resources.Resources.button_audio_play
        Me.ButtonGenPlay6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenPlay6.FlatAppearance.BorderSize = 0
        Me.ButtonGenPlay6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenPlay6.Location = New System.Drawing.Point(665, 1)
        Me.ButtonGenPlay6.Name = "ButtonGenPlay6"
        Me.ButtonGenPlay6.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenPlay6.TabIndex = 66
        Me.ButtonGenPlay6.UseVisualStyleBackColor = False
        '
        'ButtonGenStop6
        '
        Me.ButtonGenStop6.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenStop6.BackgroundImage = My.Resources.Resources.button_audio_stop
        Me.ButtonGenStop6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenStop6.FlatAppearance.BorderSize = 0
        Me.ButtonGenStop6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenStop6.Location = New System.Drawing.Point(710, 1)
        Me.ButtonGenStop6.Name = "ButtonGenStop6"
        Me.ButtonGenStop6.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenStop6.TabIndex = 67
        Me.ButtonGenStop6.UseVisualStyleBackColor = False
        '
        'LabelGenFile6
        '
        Me.LabelGenFile6.AutoEllipsis = True
        Me.LabelGenFile6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelGenFile6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenFile6.ForeColor = System.Drawing.Color.Black
        Me.LabelGenFile6.Location = New System.Drawing.Point(320, 6)
        Me.LabelGenFile6.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile6.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile6.Name = "LabelGenFile6"
        Me.LabelGenFile6.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenFile6.TabIndex = 63
        Me.LabelGenFile6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonGenUpload6
        '
        Me.ButtonGenUpload6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonGenUpload6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenUpload6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGenUpload6.ForeColor = System.Drawing.Color.White
        Me.ButtonGenUpload6.Location = New System.Drawing.Point(768, 1)
        Me.ButtonGenUpload6.Name = "ButtonGenUpload6"
        Me.ButtonGenUpload6.Size = New System.Drawing.Size(120, 23)
        Me.ButtonGenUpload6.TabIndex = 68
        Me.ButtonGenUpload6.Text = "Upload"
        Me.ButtonGenUpload6.UseVisualStyleBackColor = False
        '
        'ButtonGenReset6
        '
        Me.ButtonGenReset6.BackColor = System.Drawing.Color.White
        Me.ButtonGenReset6.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReset6.Location = New System.Drawing.Point(565, 1)
        Me.ButtonGenReset6.Name = "ButtonGenReset6"
        Me.ButtonGenReset6.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReset6.TabIndex = 65
        Me.ButtonGenReset6.Text = "Reset"
        Me.ButtonGenReset6.UseVisualStyleBackColor = False
        '
        'ButtonGenReference6
        '
        Me.ButtonGenReference6.BackColor = System.Drawing.Color.White
        Me.ButtonGenReference6.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReference6.Location = New System.Drawing.Point(483, 1)
        Me.ButtonGenReference6.Name = "ButtonGenReference6"
        Me.ButtonGenReference6.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReference6.TabIndex = 64
        Me.ButtonGenReference6.Text = "Reference"
        Me.ButtonGenReference6.UseVisualStyleBackColor = False
        '
        'LabelGenEvSoundSource6
        '
        Me.LabelGenEvSoundSource6.AutoEllipsis = True
        Me.LabelGenEvSoundSource6.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenEvSoundSource6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenEvSoundSource6.ForeColor = System.Drawing.Color.White
        Me.LabelGenEvSoundSource6.Location = New System.Drawing.Point(175, 5)
        Me.LabelGenEvSoundSource6.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource6.Name = "LabelGenEvSoundSource6"
        Me.LabelGenEvSoundSource6.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource6.TabIndex = 62
        Me.LabelGenEvSoundSource6.Text = "Label6"
        Me.LabelGenEvSoundSource6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGeneral6
        '
        Me.LabelGeneral6.AutoEllipsis = True
        Me.LabelGeneral6.BackColor = System.Drawing.Color.Transparent
        Me.LabelGeneral6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGeneral6.ForeColor = System.Drawing.Color.White
        Me.LabelGeneral6.Location = New System.Drawing.Point(35, 5)
        Me.LabelGeneral6.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGeneral6.Name = "LabelGeneral6"
        Me.LabelGeneral6.Size = New System.Drawing.Size(130, 15)
        Me.LabelGeneral6.TabIndex = 61
        Me.LabelGeneral6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel5.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.Controls.Add(Me.LabelGenSize5)
        Me.Panel5.Controls.Add(Me.ButtonGenPlay5)
        Me.Panel5.Controls.Add(Me.ButtonGenStop5)
        Me.Panel5.Controls.Add(Me.LabelGenFile5)
        Me.Panel5.Controls.Add(Me.ButtonGenUpload5)
        Me.Panel5.Controls.Add(Me.ButtonGenReset5)
        Me.Panel5.Controls.Add(Me.ButtonGenReference5)
        Me.Panel5.Controls.Add(Me.LabelGenEvSoundSource5)
        Me.Panel5.Controls.Add(Me.LabelGeneral5)
        Me.Panel5.Location = New System.Drawing.Point(5, 158)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(985, 27)
        Me.Panel5.TabIndex = 5
        '
        'LabelGenSize5
        '
        Me.LabelGenSize5.AutoEllipsis = True
        Me.LabelGenSize5.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenSize5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenSize5.ForeColor = System.Drawing.Color.White
        Me.LabelGenSize5.Location = New System.Drawing.Point(900, 6)
        Me.LabelGenSize5.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelGenSize5.Name = "LabelGenSize5"
        Me.LabelGenSize5.Size = New System.Drawing.Size(70, 15)
        Me.LabelGenSize5.TabIndex = 59
        Me.LabelGenSize5.Text = "60,000KB"
        Me.LabelGenSize5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonGenPlay5
        '
        Me.ButtonGenPlay5.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenPlay5.BackgroundImage = My.Resources.Resources.button_audio_play
        Me.ButtonGenPlay5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenPlay5.FlatAppearance.BorderSize = 0
        Me.ButtonGenPlay5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenPlay5.Location = New System.Drawing.Point(665, 1)
        Me.ButtonGenPlay5.Name = "ButtonGenPlay5"
        Me.ButtonGenPlay5.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenPlay5.TabIndex = 56
        Me.ButtonGenPlay5.UseVisualStyleBackColor = False
        '
        'ButtonGenStop5
        '
        Me.ButtonGenStop5.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenStop5.BackgroundImage = My.Resources.Resources.button_audio_stop
        Me.ButtonGenStop5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenStop5.FlatAppearance.BorderSize = 0
        Me.ButtonGenStop5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenStop5.Location = New System.Drawing.Point(710, 1)
        Me.ButtonGenStop5.Name = "ButtonGenStop5"
        Me.ButtonGenStop5.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenStop5.TabIndex = 57
        Me.ButtonGenStop5.UseVisualStyleBackColor = False
        '
        'LabelGenFile5
        '
        Me.LabelGenFile5.AutoEllipsis = True
        Me.LabelGenFile5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelGenFile5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenFile5.ForeColor = System.Drawing.Color.Black
        Me.LabelGenFile5.Location = New System.Drawing.Point(320, 6)
        Me.LabelGenFile5.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile5.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile5.Name = "LabelGenFile5"
        Me.LabelGenFile5.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenFile5.TabIndex = 53
        Me.LabelGenFile5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonGenUpload5
        '
        Me.ButtonGenUpload5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonGenUpload5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenUpload5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGenUpload5.ForeColor = System.Drawing.Color.White
        Me.ButtonGenUpload5.Location = New System.Drawing.Point(768, 1)
        Me.ButtonGenUpload5.Name = "ButtonGenUpload5"
        Me.ButtonGenUpload5.Size = New System.Drawing.Size(120, 23)
        Me.ButtonGenUpload5.TabIndex = 58
        Me.ButtonGenUpload5.Text = "Upload"
        Me.ButtonGenUpload5.UseVisualStyleBackColor = False
        '
        'ButtonGenReset5
        '
        Me.ButtonGenReset5.BackColor = System.Drawing.Color.White
        Me.ButtonGenReset5.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReset5.Location = New System.Drawing.Point(565, 1)
        Me.ButtonGenReset5.Name = "ButtonGenReset5"
        Me.ButtonGenReset5.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReset5.TabIndex = 55
        Me.ButtonGenReset5.Text = "Reset"
        Me.ButtonGenReset5.UseVisualStyleBackColor = False
        '
        'ButtonGenReference5
        '
        Me.ButtonGenReference5.BackColor = System.Drawing.Color.White
        Me.ButtonGenReference5.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReference5.Location = New System.Drawing.Point(483, 1)
        Me.ButtonGenReference5.Name = "ButtonGenReference5"
        Me.ButtonGenReference5.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReference5.TabIndex = 54
        Me.ButtonGenReference5.Text = "Reference"
        Me.ButtonGenReference5.UseVisualStyleBackColor = False
        '
        'LabelGenEvSoundSource5
        '
        Me.LabelGenEvSoundSource5.AutoEllipsis = True
        Me.LabelGenEvSoundSource5.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenEvSoundSource5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenEvSoundSource5.ForeColor = System.Drawing.Color.White
        Me.LabelGenEvSoundSource5.Location = New System.Drawing.Point(175, 5)
        Me.LabelGenEvSoundSource5.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource5.Name = "LabelGenEvSoundSource5"
        Me.LabelGenEvSoundSource5.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource5.TabIndex = 52
        Me.LabelGenEvSoundSource5.Text = "Label5"
        Me.LabelGenEvSoundSource5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGeneral5
        '
        Me.LabelGeneral5.AutoEllipsis = True
        Me.LabelGeneral5.BackColor = System.Drawing.Color.Transparent
        Me.LabelGeneral5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGeneral5.ForeColor = System.Drawing.Color.White
        Me.LabelGeneral5.Location = New System.Drawing.Point(35, 5)
        Me.LabelGeneral5.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGeneral5.Name = "LabelGeneral5"
        Me.LabelGeneral5.Size = New System.Drawing.Size(130, 15)
        Me.LabelGeneral5.TabIndex = 51
        Me.LabelGeneral5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel6.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Controls.Add(Me.LabelGenSize4)
        Me.Panel6.Controls.Add(Me.ButtonGenPlay4)
        Me.Panel6.Controls.Add(Me.ButtonGenStop4)
        Me.Panel6.Controls.Add(Me.LabelGenFile4)
        Me.Panel6.Controls.Add(Me.ButtonGenUpload4)
        Me.Panel6.Controls.Add(Me.ButtonGenReset4)
        Me.Panel6.Controls.Add(Me.ButtonGenReference4)
        Me.Panel6.Controls.Add(Me.LabelGenEvSoundSource4)
        Me.Panel6.Controls.Add(Me.LabelGeneral4)
        Me.Panel6.Location = New System.Drawing.Point(5, 126)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(985, 27)
        Me.Panel6.TabIndex = 4
        '
        'LabelGenSize4
        '
        Me.LabelGenSize4.AutoEllipsis = True
        Me.LabelGenSize4.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenSize4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenSize4.ForeColor = System.Drawing.Color.White
        Me.LabelGenSize4.Location = New System.Drawing.Point(900, 6)
        Me.LabelGenSize4.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelGenSize4.Name = "LabelGenSize4"
        Me.LabelGenSize4.Size = New System.Drawing.Size(70, 15)
        Me.LabelGenSize4.TabIndex = 49
        Me.LabelGenSize4.Text = "60,000KB"
        Me.LabelGenSize4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonGenPlay4
        '
        Me.ButtonGenPlay4.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenPlay4.BackgroundImage = My.Resources.Resources.button_audio_play
        Me.ButtonGenPlay4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenPlay4.FlatAppearance.BorderSize = 0
        Me.ButtonGenPlay4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenPlay4.Location = New System.Drawing.Point(665, 1)
        Me.ButtonGenPlay4.Name = "ButtonGenPlay4"
        Me.ButtonGenPlay4.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenPlay4.TabIndex = 46
        Me.ButtonGenPlay4.UseVisualStyleBackColor = False
        '
        'ButtonGenStop4
        '
        Me.ButtonGenStop4.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenStop4.BackgroundImage = My.Resources.Resources.button_audio_stop
        Me.ButtonGenStop4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenStop4.FlatAppearance.BorderSize = 0
        Me.ButtonGenStop4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenStop4.Location = New System.Drawing.Point(710, 1)
        Me.ButtonGenStop4.Name = "ButtonGenStop4"
        Me.ButtonGenStop4.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenStop4.TabIndex = 47
        Me.ButtonGenStop4.UseVisualStyleBackColor = False
        '
        'LabelGenFile4
        '
        Me.LabelGenFile4.AutoEllipsis = True
        Me.LabelGenFile4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelGenFile4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenFile4.ForeColor = System.Drawing.Color.Black
        Me.LabelGenFile4.Location = New System.Drawing.Point(320, 6)
        Me.LabelGenFile4.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile4.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile4.Name = "LabelGenFile4"
        Me.LabelGenFile4.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenFile4.TabIndex = 43
        Me.LabelGenFile4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonGenUpload4
        '
        Me.ButtonGenUpload4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonGenUpload4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenUpload4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGenUpload4.ForeColor = System.Drawing.Color.White
        Me.ButtonGenUpload4.Location = New System.Drawing.Point(768, 1)
        Me.ButtonGenUpload4.Name = "ButtonGenUpload4"
        Me.ButtonGenUpload4.Size = New System.Drawing.Size(120, 23)
        Me.ButtonGenUpload4.TabIndex = 48
        Me.ButtonGenUpload4.Text = "Upload"
        Me.ButtonGenUpload4.UseVisualStyleBackColor = False
        '
        'ButtonGenReset4
        '
        Me.ButtonGenReset4.BackColor = System.Drawing.Color.White
        Me.ButtonGenReset4.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReset4.Location = New System.Drawing.Point(565, 1)
        Me.ButtonGenReset4.Name = "ButtonGenReset4"
        Me.ButtonGenReset4.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReset4.TabIndex = 45
        Me.ButtonGenReset4.Text = "Reset"
        Me.ButtonGenReset4.UseVisualStyleBackColor = False
        '
        'ButtonGenReference4
        '
        Me.ButtonGenReference4.BackColor = System.Drawing.Color.White
        Me.ButtonGenReference4.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReference4.Location = New System.Drawing.Point(483, 1)
        Me.ButtonGenReference4.Name = "ButtonGenReference4"
        Me.ButtonGenReference4.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReference4.TabIndex = 44
        Me.ButtonGenReference4.Text = "Reference"
        Me.ButtonGenReference4.UseVisualStyleBackColor = False
        '
        'LabelGenEvSoundSource4
        '
        Me.LabelGenEvSoundSource4.AutoEllipsis = True
        Me.LabelGenEvSoundSource4.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenEvSoundSource4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenEvSoundSource4.ForeColor = System.Drawing.Color.White
        Me.LabelGenEvSoundSource4.Location = New System.Drawing.Point(175, 5)
        Me.LabelGenEvSoundSource4.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource4.Name = "LabelGenEvSoundSource4"
        Me.LabelGenEvSoundSource4.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource4.TabIndex = 42
        Me.LabelGenEvSoundSource4.Text = "Label4"
        Me.LabelGenEvSoundSource4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGeneral4
        '
        Me.LabelGeneral4.AutoEllipsis = True
        Me.LabelGeneral4.BackColor = System.Drawing.Color.Transparent
        Me.LabelGeneral4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGeneral4.ForeColor = System.Drawing.Color.White
        Me.LabelGeneral4.Location = New System.Drawing.Point(35, 5)
        Me.LabelGeneral4.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGeneral4.Name = "LabelGeneral4"
        Me.LabelGeneral4.Size = New System.Drawing.Size(130, 15)
        Me.LabelGeneral4.TabIndex = 41
        Me.LabelGeneral4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel7.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.LabelGenSize3)
        Me.Panel7.Controls.Add(Me.ButtonGenPlay3)
        Me.Panel7.Controls.Add(Me.ButtonGenStop3)
        Me.Panel7.Controls.Add(Me.LabelGenFile3)
        Me.Panel7.Controls.Add(Me.ButtonGenUpload3)
        Me.Panel7.Controls.Add(Me.ButtonGenReset3)
        Me.Panel7.Controls.Add(Me.ButtonGenReference3)
        Me.Panel7.Controls.Add(Me.LabelGenEvSoundSource3)
        Me.Panel7.Controls.Add(Me.LabelGeneral3)
        Me.Panel7.Location = New System.Drawing.Point(5, 94)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(985, 27)
        Me.Panel7.TabIndex = 3
        '
        'LabelGenSize3
        '
        Me.LabelGenSize3.AutoEllipsis = True
        Me.LabelGenSize3.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenSize3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenSize3.ForeColor = System.Drawing.Color.White
        Me.LabelGenSize3.Location = New System.Drawing.Point(900, 6)
        Me.LabelGenSize3.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelGenSize3.Name = "LabelGenSize3"
        Me.LabelGenSize3.Size = New System.Drawing.Size(70, 15)
        Me.LabelGenSize3.TabIndex = 39
        Me.LabelGenSize3.Text = "60,000KB"
        Me.LabelGenSize3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonGenPlay3
        '
        Me.ButtonGenPlay3.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenPlay3.BackgroundImage = My.Resources.Resources.button_audio_play
        Me.ButtonGenPlay3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenPlay3.FlatAppearance.BorderSize = 0
        Me.ButtonGenPlay3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenPlay3.Location = New System.Drawing.Point(665, 1)
        Me.ButtonGenPlay3.Name = "ButtonGenPlay3"
        Me.ButtonGenPlay3.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenPlay3.TabIndex = 36
        Me.ButtonGenPlay3.UseVisualStyleBackColor = False
        '
        'ButtonGenStop3
        '
        Me.ButtonGenStop3.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenStop3.BackgroundImage = My.Resources.Resources.button_audio_stop
        Me.ButtonGenStop3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenStop3.FlatAppearance.BorderSize = 0
        Me.ButtonGenStop3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenStop3.Location = New System.Drawing.Point(710, 1)
        Me.ButtonGenStop3.Name = "ButtonGenStop3"
        Me.ButtonGenStop3.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenStop3.TabIndex = 37
        Me.ButtonGenStop3.UseVisualStyleBackColor = False
        '
        'LabelGenFile3
        '
        Me.LabelGenFile3.AutoEllipsis = True
        Me.LabelGenFile3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelGenFile3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenFile3.ForeColor = System.Drawing.Color.Black
        Me.LabelGenFile3.Location = New System.Drawing.Point(320, 6)
        Me.LabelGenFile3.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile3.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile3.Name = "LabelGenFile3"
        Me.LabelGenFile3.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenFile3.TabIndex = 33
        Me.LabelGenFile3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonGenUpload3
        '
        Me.ButtonGenUpload3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonGenUpload3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenUpload3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGenUpload3.ForeColor = System.Drawing.Color.White
        Me.ButtonGenUpload3.Location = New System.Drawing.Point(768, 1)
        Me.ButtonGenUpload3.Name = "ButtonGenUpload3"
        Me.ButtonGenUpload3.Size = New System.Drawing.Size(120, 23)
        Me.ButtonGenUpload3.TabIndex = 38
        Me.ButtonGenUpload3.Text = "Upload"
        Me.ButtonGenUpload3.UseVisualStyleBackColor = False
        '
        'ButtonGenReset3
        '
        Me.ButtonGenReset3.BackColor = System.Drawing.Color.White
        Me.ButtonGenReset3.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReset3.Location = New System.Drawing.Point(565, 1)
        Me.ButtonGenReset3.Name = "ButtonGenReset3"
        Me.ButtonGenReset3.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReset3.TabIndex = 35
        Me.ButtonGenReset3.Text = "Reset"
        Me.ButtonGenReset3.UseVisualStyleBackColor = False
        '
        'ButtonGenReference3
        '
        Me.ButtonGenReference3.BackColor = System.Drawing.Color.White
        Me.ButtonGenReference3.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReference3.Location = New System.Drawing.Point(483, 1)
        Me.ButtonGenReference3.Name = "ButtonGenReference3"
        Me.ButtonGenReference3.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReference3.TabIndex = 34
        Me.ButtonGenReference3.Text = "Reference"
        Me.ButtonGenReference3.UseVisualStyleBackColor = False
        '
        'LabelGenEvSoundSource3
        '
        Me.LabelGenEvSoundSource3.AutoEllipsis = True
        Me.LabelGenEvSoundSource3.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenEvSoundSource3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenEvSoundSource3.ForeColor = System.Drawing.Color.White
        Me.LabelGenEvSoundSource3.Location = New System.Drawing.Point(175, 5)
        Me.LabelGenEvSoundSource3.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource3.Name = "LabelGenEvSoundSource3"
        Me.LabelGenEvSoundSource3.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource3.TabIndex = 32
        Me.LabelGenEvSoundSource3.Text = "Label3"
        Me.LabelGenEvSoundSource3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGeneral3
        '
        Me.LabelGeneral3.AutoEllipsis = True
        Me.LabelGeneral3.BackColor = System.Drawing.Color.Transparent
        Me.LabelGeneral3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGeneral3.ForeColor = System.Drawing.Color.White
        Me.LabelGeneral3.Location = New System.Drawing.Point(35, 5)
        Me.LabelGeneral3.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGeneral3.Name = "LabelGeneral3"
        Me.LabelGeneral3.Size = New System.Drawing.Size(130, 15)
        Me.LabelGeneral3.TabIndex = 31
        Me.LabelGeneral3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel8.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.Panel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel8.Controls.Add(Me.LabelGenSize2)
        Me.Panel8.Controls.Add(Me.ButtonGenPlay2)
        Me.Panel8.Controls.Add(Me.ButtonGenStop2)
        Me.Panel8.Controls.Add(Me.LabelGenFile2)
        Me.Panel8.Controls.Add(Me.ButtonGenUpload2)
        Me.Panel8.Controls.Add(Me.ButtonGenReset2)
        Me.Panel8.Controls.Add(Me.ButtonGenReference2)
        Me.Panel8.Controls.Add(Me.LabelGenEvSoundSource2)
        Me.Panel8.Controls.Add(Me.LabelGeneral2)
        Me.Panel8.Location = New System.Drawing.Point(5, 62)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(985, 27)
        Me.Panel8.TabIndex = 2
        '
        'LabelGenSize2
        '
        Me.LabelGenSize2.AutoEllipsis = True
        Me.LabelGenSize2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenSize2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenSize2.ForeColor = System.Drawing.Color.White
        Me.LabelGenSize2.Location = New System.Drawing.Point(900, 6)
        Me.LabelGenSize2.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelGenSize2.Name = "LabelGenSize2"
        Me.LabelGenSize2.Size = New System.Drawing.Size(70, 15)
        Me.LabelGenSize2.TabIndex = 29
        Me.LabelGenSize2.Text = "60,000KB"
        Me.LabelGenSize2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonGenPlay2
        '
        Me.ButtonGenPlay2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenPlay2.BackgroundImage = My.Resources.Resources.button_audio_play
        Me.ButtonGenPlay2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenPlay2.FlatAppearance.BorderSize = 0
        Me.ButtonGenPlay2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenPlay2.Location = New System.Drawing.Point(665, 1)
        Me.ButtonGenPlay2.Name = "ButtonGenPlay2"
        Me.ButtonGenPlay2.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenPlay2.TabIndex = 26
        Me.ButtonGenPlay2.UseVisualStyleBackColor = False
        '
        'ButtonGenStop2
        '
        Me.ButtonGenStop2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenStop2.BackgroundImage = My.Resources.Resources.button_audio_stop
        Me.ButtonGenStop2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenStop2.FlatAppearance.BorderSize = 0
        Me.ButtonGenStop2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenStop2.Location = New System.Drawing.Point(710, 1)
        Me.ButtonGenStop2.Name = "ButtonGenStop2"
        Me.ButtonGenStop2.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenStop2.TabIndex = 27
        Me.ButtonGenStop2.UseVisualStyleBackColor = False
        '
        'LabelGenFile2
        '
        Me.LabelGenFile2.AutoEllipsis = True
        Me.LabelGenFile2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelGenFile2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenFile2.ForeColor = System.Drawing.Color.Black
        Me.LabelGenFile2.Location = New System.Drawing.Point(320, 6)
        Me.LabelGenFile2.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile2.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile2.Name = "LabelGenFile2"
        Me.LabelGenFile2.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenFile2.TabIndex = 23
        Me.LabelGenFile2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonGenUpload2
        '
        Me.ButtonGenUpload2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonGenUpload2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenUpload2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGenUpload2.ForeColor = System.Drawing.Color.White
        Me.ButtonGenUpload2.Location = New System.Drawing.Point(768, 1)
        Me.ButtonGenUpload2.Name = "ButtonGenUpload2"
        Me.ButtonGenUpload2.Size = New System.Drawing.Size(120, 23)
        Me.ButtonGenUpload2.TabIndex = 28
        Me.ButtonGenUpload2.Text = "Upload"
        Me.ButtonGenUpload2.UseVisualStyleBackColor = False
        '
        'ButtonGenReset2
        '
        Me.ButtonGenReset2.BackColor = System.Drawing.Color.White
        Me.ButtonGenReset2.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReset2.Location = New System.Drawing.Point(565, 1)
        Me.ButtonGenReset2.Name = "ButtonGenReset2"
        Me.ButtonGenReset2.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReset2.TabIndex = 25
        Me.ButtonGenReset2.Text = "Reset"
        Me.ButtonGenReset2.UseVisualStyleBackColor = False
        '
        'ButtonGenReference2
        '
        Me.ButtonGenReference2.BackColor = System.Drawing.Color.White
        Me.ButtonGenReference2.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReference2.Location = New System.Drawing.Point(483, 1)
        Me.ButtonGenReference2.Name = "ButtonGenReference2"
        Me.ButtonGenReference2.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReference2.TabIndex = 24
        Me.ButtonGenReference2.Text = "Reference"
        Me.ButtonGenReference2.UseVisualStyleBackColor = False
        '
        'LabelGenEvSoundSource2
        '
        Me.LabelGenEvSoundSource2.AutoEllipsis = True
        Me.LabelGenEvSoundSource2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenEvSoundSource2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenEvSoundSource2.ForeColor = System.Drawing.Color.White
        Me.LabelGenEvSoundSource2.Location = New System.Drawing.Point(175, 5)
        Me.LabelGenEvSoundSource2.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource2.Name = "LabelGenEvSoundSource2"
        Me.LabelGenEvSoundSource2.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource2.TabIndex = 22
        Me.LabelGenEvSoundSource2.Text = "Label2"
        Me.LabelGenEvSoundSource2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGeneral2
        '
        Me.LabelGeneral2.AutoEllipsis = True
        Me.LabelGeneral2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGeneral2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGeneral2.ForeColor = System.Drawing.Color.White
        Me.LabelGeneral2.Location = New System.Drawing.Point(35, 5)
        Me.LabelGeneral2.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGeneral2.Name = "LabelGeneral2"
        Me.LabelGeneral2.Size = New System.Drawing.Size(130, 15)
        Me.LabelGeneral2.TabIndex = 21
        Me.LabelGeneral2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(280, 235)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'LabelEvSoundSource
        '
        Me.LabelEvSoundSource.AutoEllipsis = True
        Me.LabelEvSoundSource.BackColor = System.Drawing.Color.Transparent
        Me.LabelEvSoundSource.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEvSoundSource.ForeColor = System.Drawing.Color.White
        Me.LabelEvSoundSource.Location = New System.Drawing.Point(189, 10)
        Me.LabelEvSoundSource.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEvSoundSource.Name = "LabelEvSoundSource"
        Me.LabelEvSoundSource.Size = New System.Drawing.Size(130, 15)
        Me.LabelEvSoundSource.TabIndex = 2
        Me.LabelEvSoundSource.Text = "EV Sound Source"
        Me.LabelEvSoundSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(175, 13)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox5.TabIndex = 1
        Me.PictureBox5.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Panel9.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.Controls.Add(Me.LabelGenSize1)
        Me.Panel9.Controls.Add(Me.ButtonGenPlay1)
        Me.Panel9.Controls.Add(Me.ButtonGenStop1)
        Me.Panel9.Controls.Add(Me.LabelGenFile1)
        Me.Panel9.Controls.Add(Me.ButtonGenUpload1)
        Me.Panel9.Controls.Add(Me.ButtonGenReset1)
        Me.Panel9.Controls.Add(Me.LabelGenEvSoundSource1)
        Me.Panel9.Controls.Add(Me.LabelGeneral1)
        Me.Panel9.Controls.Add(Me.ButtonGenReference1)
        Me.Panel9.Location = New System.Drawing.Point(5, 30)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(985, 27)
        Me.Panel9.TabIndex = 1
        '
        'LabelGenSize1
        '
        Me.LabelGenSize1.AutoEllipsis = True
        Me.LabelGenSize1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenSize1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenSize1.ForeColor = System.Drawing.Color.White
        Me.LabelGenSize1.Location = New System.Drawing.Point(900, 6)
        Me.LabelGenSize1.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelGenSize1.Name = "LabelGenSize1"
        Me.LabelGenSize1.Size = New System.Drawing.Size(70, 15)
        Me.LabelGenSize1.TabIndex = 19
        Me.LabelGenSize1.Text = "60,000KB"
        Me.LabelGenSize1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonGenPlay1
        '
        Me.ButtonGenPlay1.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenPlay1.BackgroundImage = My.Resources.Resources.button_audio_play
        Me.ButtonGenPlay1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenPlay1.FlatAppearance.BorderSize = 0
        Me.ButtonGenPlay1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenPlay1.Location = New System.Drawing.Point(665, 1)
        Me.ButtonGenPlay1.Name = "ButtonGenPlay1"
        Me.ButtonGenPlay1.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenPlay1.TabIndex = 16
        Me.ButtonGenPlay1.UseVisualStyleBackColor = False
        '
        'ButtonGenStop1
        '
        Me.ButtonGenStop1.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonGenStop1.BackgroundImage = My.Resources.Resources.button_audio_stop
        Me.ButtonGenStop1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenStop1.FlatAppearance.BorderSize = 0
        Me.ButtonGenStop1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGenStop1.Location = New System.Drawing.Point(710, 1)
        Me.ButtonGenStop1.Name = "ButtonGenStop1"
        Me.ButtonGenStop1.Size = New System.Drawing.Size(27, 24)
        Me.ButtonGenStop1.TabIndex = 17
        Me.ButtonGenStop1.UseVisualStyleBackColor = False
        '
        'LabelGenFile1
        '
        Me.LabelGenFile1.AutoEllipsis = True
        Me.LabelGenFile1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelGenFile1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenFile1.ForeColor = System.Drawing.Color.Black
        Me.LabelGenFile1.Location = New System.Drawing.Point(320, 6)
        Me.LabelGenFile1.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile1.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenFile1.Name = "LabelGenFile1"
        Me.LabelGenFile1.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenFile1.TabIndex = 13
        Me.LabelGenFile1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonGenUpload1
        '
        Me.ButtonGenUpload1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonGenUpload1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonGenUpload1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGenUpload1.ForeColor = System.Drawing.Color.White
        Me.ButtonGenUpload1.Location = New System.Drawing.Point(768, 1)
        Me.ButtonGenUpload1.Name = "ButtonGenUpload1"
        Me.ButtonGenUpload1.Size = New System.Drawing.Size(120, 23)
        Me.ButtonGenUpload1.TabIndex = 18
        Me.ButtonGenUpload1.Text = "PC -> VM-3000"
        Me.ButtonGenUpload1.UseVisualStyleBackColor = False
        '
        'ButtonGenReset1
        '
        Me.ButtonGenReset1.BackColor = System.Drawing.Color.White
        Me.ButtonGenReset1.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReset1.Location = New System.Drawing.Point(565, 1)
        Me.ButtonGenReset1.Name = "ButtonGenReset1"
        Me.ButtonGenReset1.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReset1.TabIndex = 15
        Me.ButtonGenReset1.Text = "Reset"
        Me.ButtonGenReset1.UseVisualStyleBackColor = False
        '
        'LabelGenEvSoundSource1
        '
        Me.LabelGenEvSoundSource1.AutoEllipsis = True
        Me.LabelGenEvSoundSource1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenEvSoundSource1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenEvSoundSource1.ForeColor = System.Drawing.Color.White
        Me.LabelGenEvSoundSource1.Location = New System.Drawing.Point(175, 5)
        Me.LabelGenEvSoundSource1.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource1.Name = "LabelGenEvSoundSource1"
        Me.LabelGenEvSoundSource1.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenEvSoundSource1.TabIndex = 12
        Me.LabelGenEvSoundSource1.Text = "Label1"
        Me.LabelGenEvSoundSource1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGeneral1
        '
        Me.LabelGeneral1.AutoEllipsis = True
        Me.LabelGeneral1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGeneral1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGeneral1.ForeColor = System.Drawing.Color.White
        Me.LabelGeneral1.Location = New System.Drawing.Point(35, 5)
        Me.LabelGeneral1.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGeneral1.Name = "LabelGeneral1"
        Me.LabelGeneral1.Size = New System.Drawing.Size(130, 15)
        Me.LabelGeneral1.TabIndex = 11
        Me.LabelGeneral1.Text = "General"
        Me.LabelGeneral1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonGenReference1
        '
        Me.ButtonGenReference1.BackColor = System.Drawing.Color.White
        Me.ButtonGenReference1.ForeColor = System.Drawing.Color.Black
        Me.ButtonGenReference1.Location = New System.Drawing.Point(483, 1)
        Me.ButtonGenReference1.Name = "ButtonGenReference1"
        Me.ButtonGenReference1.Size = New System.Drawing.Size(80, 23)
        Me.ButtonGenReference1.TabIndex = 14
        Me.ButtonGenReference1.Text = "Reference"
        Me.ButtonGenReference1.UseVisualStyleBackColor = False
        '
        'ButtonAllUpload
        '
        Me.ButtonAllUpload.AutoEllipsis = True
        Me.ButtonAllUpload.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonAllUpload.BackgroundImage = My.Resources.Resources.button_ev_upload
        Me.ButtonAllUpload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAllUpload.FlatAppearance.BorderSize = 0
        Me.ButtonAllUpload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAllUpload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAllUpload.ForeColor = System.Drawing.Color.White
        Me.ButtonAllUpload.Location = New System.Drawing.Point(249, 433)
        Me.ButtonAllUpload.Name = "ButtonAllUpload"
        Me.ButtonAllUpload.Size = New System.Drawing.Size(132, 27)
        Me.ButtonAllUpload.TabIndex = 103
        Me.ButtonAllUpload.Text = "All Upload"
        Me.ButtonAllUpload.UseVisualStyleBackColor = False
        '
        'ButtonAllDownload
        '
        Me.ButtonAllDownload.AutoEllipsis = True
        Me.ButtonAllDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonAllDownload.BackgroundImage = My.Resources.Resources.button_ev_upload
        Me.ButtonAllDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAllDownload.FlatAppearance.BorderSize = 0
        Me.ButtonAllDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAllDownload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAllDownload.ForeColor = System.Drawing.Color.White
        Me.ButtonAllDownload.Location = New System.Drawing.Point(91, 433)
        Me.ButtonAllDownload.Name = "ButtonAllDownload"
        Me.ButtonAllDownload.Size = New System.Drawing.Size(132, 27)
        Me.ButtonAllDownload.TabIndex = 104
        Me.ButtonAllDownload.Text = "All Download"
        Me.ButtonAllDownload.UseVisualStyleBackColor = False
        '
        'ButtonEvFileSave
        '
        Me.ButtonEvFileSave.AutoEllipsis = True
        Me.ButtonEvFileSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ButtonEvFileSave.BackgroundImage = My.Resources.Resources.button_ev_upload
        Me.ButtonEvFileSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonEvFileSave.FlatAppearance.BorderSize = 0
        Me.ButtonEvFileSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEvFileSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEvFileSave.ForeColor = System.Drawing.Color.White
        Me.ButtonEvFileSave.Location = New System.Drawing.Point(441, 433)
        Me.ButtonEvFileSave.Name = "ButtonEvFileSave"
        Me.ButtonEvFileSave.Size = New System.Drawing.Size(132, 27)
        Me.ButtonEvFileSave.TabIndex = 105
        Me.ButtonEvFileSave.Text = "Save"
        Me.ButtonEvFileSave.UseVisualStyleBackColor = False
        '
        'LabelEvFileTotalSize
        '
        Me.LabelEvFileTotalSize.AutoEllipsis = True
        Me.LabelEvFileTotalSize.BackColor = System.Drawing.Color.Transparent
        Me.LabelEvFileTotalSize.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEvFileTotalSize.ForeColor = System.Drawing.Color.White
        Me.LabelEvFileTotalSize.Location = New System.Drawing.Point(20, 5)
        Me.LabelEvFileTotalSize.MaximumSize = New System.Drawing.Size(200, 15)
        Me.LabelEvFileTotalSize.Name = "LabelEvFileTotalSize"
        Me.LabelEvFileTotalSize.Size = New System.Drawing.Size(150, 15)
        Me.LabelEvFileTotalSize.TabIndex = 107
        Me.LabelEvFileTotalSize.Text = "Total Size"
        Me.LabelEvFileTotalSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEvFileTotalValue
        '
        Me.LabelEvFileTotalValue.AutoEllipsis = True
        Me.LabelEvFileTotalValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelEvFileTotalValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEvFileTotalValue.ForeColor = System.Drawing.Color.Black
        Me.LabelEvFileTotalValue.Location = New System.Drawing.Point(6, 29)
        Me.LabelEvFileTotalValue.MaximumSize = New System.Drawing.Size(100, 15)
        Me.LabelEvFileTotalValue.Name = "LabelEvFileTotalValue"
        Me.LabelEvFileTotalValue.Size = New System.Drawing.Size(100, 15)
        Me.LabelEvFileTotalValue.TabIndex = 108
        Me.LabelEvFileTotalValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEvFileTotalSize
        '
        Me.PanelEvFileTotalSize.Controls.Add(Me.PictureBox7)
        Me.PanelEvFileTotalSize.Controls.Add(Me.LabelEvFileTotalSize)
        Me.PanelEvFileTotalSize.Controls.Add(Me.LabelEvFileTotalValue)
        Me.PanelEvFileTotalSize.Location = New System.Drawing.Point(601, 408)
        Me.PanelEvFileTotalSize.Name = "PanelEvFileTotalSize"
        Me.PanelEvFileTotalSize.Size = New System.Drawing.Size(180, 50)
        Me.PanelEvFileTotalSize.TabIndex = 109
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBox7.Location = New System.Drawing.Point(5, 7)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox7.TabIndex = 109
        Me.PictureBox7.TabStop = False
        '
        'FormEv
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1004, 488)
        Me.Controls.Add(Me.PanelEvFileTotalSize)
        Me.Controls.Add(Me.ButtonEvFileSave)
        Me.Controls.Add(Me.ButtonAllDownload)
        Me.Controls.Add(Me.ButtonAllUpload)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.PanelMenu)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormEv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormEv"
        Me.PanelMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.PanelEvFileTotalSize.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
