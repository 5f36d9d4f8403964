Partial Class UserControlPriority
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlPriority))
        '
        'LabelEmgGivenName3
        '
        Me.LabelEmgGivenName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgGivenName3.ForeColor = System.Drawing.Color.White
        Me.LabelEmgGivenName3.Location = New System.Drawing.Point(180, 5)
        Me.LabelEmgGivenName3.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName3.Name = "LabelEmgGivenName3"
        Me.LabelEmgGivenName3.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName3.TabIndex = 4
        Me.LabelEmgGivenName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgIntAtt3
        '
        Me.LabelEmgIntAtt3.AutoEllipsis = True
        Me.LabelEmgIntAtt3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgIntAtt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgIntAtt3.ForeColor = System.Drawing.Color.White
        Me.LabelEmgIntAtt3.Location = New System.Drawing.Point(500, 5)
        Me.LabelEmgIntAtt3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt3.Name = "LabelEmgIntAtt3"
        Me.LabelEmgIntAtt3.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt3.TabIndex = 14
        Me.LabelEmgIntAtt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgExtAtt3
        '
        Me.LabelEmgExtAtt3.AutoEllipsis = True
        Me.LabelEmgExtAtt3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgExtAtt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgExtAtt3.ForeColor = System.Drawing.Color.White
        Me.LabelEmgExtAtt3.Location = New System.Drawing.Point(620, 5)
        Me.LabelEmgExtAtt3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt3.Name = "LabelEmgExtAtt3"
        Me.LabelEmgExtAtt3.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt3.TabIndex = 15
        Me.LabelEmgExtAtt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgMstVol3
        '
        Me.LabelEmgMstVol3.AutoEllipsis = True
        Me.LabelEmgMstVol3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgMstVol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgMstVol3.ForeColor = System.Drawing.Color.White
        Me.LabelEmgMstVol3.Location = New System.Drawing.Point(740, 5)
        Me.LabelEmgMstVol3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol3.Name = "LabelEmgMstVol3"
        Me.LabelEmgMstVol3.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol3.TabIndex = 16
        Me.LabelEmgMstVol3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEmgRow4
        '
        Me.PanelEmgRow4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelEmgRow4.BackgroundImage = CType(resources.GetObject("PanelEmgRow4.BackgroundImage"), System.Drawing.Image)
        Me.PanelEmgRow4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEmgRow4.Controls.Add(Me.LabelEmgMstVol4)
        Me.PanelEmgRow4.Controls.Add(Me.LabelEmgExtAtt4)
        Me.PanelEmgRow4.Controls.Add(Me.LabelEmgIntAtt4)
        Me.PanelEmgRow4.Controls.Add(Me.LabelEmgGivenName4)
        Me.PanelEmgRow4.Controls.Add(Me.LabelEmgPriority4)
        Me.PanelEmgRow4.Controls.Add(Me.LabelEmgName4)
        Me.PanelEmgRow4.Location = New System.Drawing.Point(5, 130)
        Me.PanelEmgRow4.Name = "PanelEmgRow4"
        Me.PanelEmgRow4.Size = New System.Drawing.Size(900, 27)
        Me.PanelEmgRow4.TabIndex = 4
        '
        'LabelEmgName4
        '
        Me.LabelEmgName4.AutoEllipsis = True
        Me.LabelEmgName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgName4.ForeColor = System.Drawing.Color.White
        Me.LabelEmgName4.Location = New System.Drawing.Point(34, 5)
        Me.LabelEmgName4.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgName4.Name = "LabelEmgName4"
        Me.LabelEmgName4.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgName4.TabIndex = 0
        Me.LabelEmgName4.Text = "Label7"
        Me.LabelEmgName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgPriority4
        '
        Me.LabelEmgPriority4.AutoEllipsis = True
        Me.LabelEmgPriority4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelEmgPriority4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelEmgPriority4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgPriority4.ForeColor = System.Drawing.Color.White
        Me.LabelEmgPriority4.Location = New System.Drawing.Point(350, 3)
        Me.LabelEmgPriority4.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority4.Name = "LabelEmgPriority4"
        Me.LabelEmgPriority4.Size = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority4.TabIndex = 1
        Me.LabelEmgPriority4.Text = "Label5"
        Me.LabelEmgPriority4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgGivenName4
        '
        Me.LabelEmgGivenName4.AutoEllipsis = True
        Me.LabelEmgGivenName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgGivenName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgGivenName4.ForeColor = System.Drawing.Color.White
        Me.LabelEmgGivenName4.Location = New System.Drawing.Point(180, 5)
        Me.LabelEmgGivenName4.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName4.Name = "LabelEmgGivenName4"
        Me.LabelEmgGivenName4.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName4.TabIndex = 4
        Me.LabelEmgGivenName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgIntAtt4
        '
        Me.LabelEmgIntAtt4.AutoEllipsis = True
        Me.LabelEmgIntAtt4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgIntAtt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgIntAtt4.ForeColor = System.Drawing.Color.White
        Me.LabelEmgIntAtt4.Location = New System.Drawing.Point(500, 5)
        Me.LabelEmgIntAtt4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt4.Name = "LabelEmgIntAtt4"
        Me.LabelEmgIntAtt4.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt4.TabIndex = 14
        Me.LabelEmgIntAtt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgExtAtt4
        '
        Me.LabelEmgExtAtt4.AutoEllipsis = True
        Me.LabelEmgExtAtt4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgExtAtt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgExtAtt4.ForeColor = System.Drawing.Color.White
        Me.LabelEmgExtAtt4.Location = New System.Drawing.Point(620, 5)
        Me.LabelEmgExtAtt4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt4.Name = "LabelEmgExtAtt4"
        Me.LabelEmgExtAtt4.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt4.TabIndex = 15
        Me.LabelEmgExtAtt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgMstVol4
        '
        Me.LabelEmgMstVol4.AutoEllipsis = True
        Me.LabelEmgMstVol4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgMstVol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgMstVol4.ForeColor = System.Drawing.Color.White
        Me.LabelEmgMstVol4.Location = New System.Drawing.Point(740, 5)
        Me.LabelEmgMstVol4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol4.Name = "LabelEmgMstVol4"
        Me.LabelEmgMstVol4.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol4.TabIndex = 16
        Me.LabelEmgMstVol4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEmgRow5
        '
        Me.PanelEmgRow5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelEmgRow5.BackgroundImage = CType(resources.GetObject("PanelEmgRow5.BackgroundImage"), System.Drawing.Image)
        Me.PanelEmgRow5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEmgRow5.Controls.Add(Me.LabelEmgMstVol5)
        Me.PanelEmgRow5.Controls.Add(Me.LabelEmgExtAtt5)
        Me.PanelEmgRow5.Controls.Add(Me.LabelEmgIntAtt5)
        Me.PanelEmgRow5.Controls.Add(Me.LabelEmgGivenName5)
        Me.PanelEmgRow5.Controls.Add(Me.LabelEmgPriority5)
        Me.PanelEmgRow5.Controls.Add(Me.LabelEmgName5)
        Me.PanelEmgRow5.Location = New System.Drawing.Point(5, 164)
        Me.PanelEmgRow5.Name = "PanelEmgRow5"
        Me.PanelEmgRow5.Size = New System.Drawing.Size(900, 27)
        Me.PanelEmgRow5.TabIndex = 5
        '
        'LabelEmgName5
        '
        Me.LabelEmgName5.AutoEllipsis = True
        Me.LabelEmgName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgName5.ForeColor = System.Drawing.Color.White
        Me.LabelEmgName5.Location = New System.Drawing.Point(34, 5)
        Me.LabelEmgName5.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgName5.Name = "LabelEmgName5"
        Me.LabelEmgName5.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgName5.TabIndex = 0
        Me.LabelEmgName5.Text = "Label9"
        Me.LabelEmgName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgPriority5
        '
        Me.LabelEmgPriority5.AutoEllipsis = True
        Me.LabelEmgPriority5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelEmgPriority5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelEmgPriority5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgPriority5.ForeColor = System.Drawing.Color.White
        Me.LabelEmgPriority5.Location = New System.Drawing.Point(350, 3)
        Me.LabelEmgPriority5.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority5.Name = "LabelEmgPriority5"
        Me.LabelEmgPriority5.Size = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority5.TabIndex = 1
        Me.LabelEmgPriority5.Text = "Label8"
        Me.LabelEmgPriority5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgGivenName5
        '
        Me.LabelEmgGivenName5.AutoEllipsis = True
        Me.LabelEmgGivenName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgGivenName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgGivenName5.ForeColor = System.Drawing.Color.White
        Me.LabelEmgGivenName5.Location = New System.Drawing.Point(180, 5)
        Me.LabelEmgGivenName5.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName5.Name = "LabelEmgGivenName5"
        Me.LabelEmgGivenName5.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName5.TabIndex = 4
        Me.LabelEmgGivenName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgIntAtt5
        '
        Me.LabelEmgIntAtt5.AutoEllipsis = True
        Me.LabelEmgIntAtt5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgIntAtt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgIntAtt5.ForeColor = System.Drawing.Color.White
        Me.LabelEmgIntAtt5.Location = New System.Drawing.Point(500, 5)
        Me.LabelEmgIntAtt5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt5.Name = "LabelEmgIntAtt5"
        Me.LabelEmgIntAtt5.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt5.TabIndex = 14
        Me.LabelEmgIntAtt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgExtAtt5
        '
        Me.LabelEmgExtAtt5.AutoEllipsis = True
        Me.LabelEmgExtAtt5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgExtAtt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgExtAtt5.ForeColor = System.Drawing.Color.White
        Me.LabelEmgExtAtt5.Location = New System.Drawing.Point(620, 5)
        Me.LabelEmgExtAtt5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt5.Name = "LabelEmgExtAtt5"
        Me.LabelEmgExtAtt5.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt5.TabIndex = 15
        Me.LabelEmgExtAtt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgMstVol5
        '
        Me.LabelEmgMstVol5.AutoEllipsis = True
        Me.LabelEmgMstVol5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgMstVol5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgMstVol5.ForeColor = System.Drawing.Color.White
        Me.LabelEmgMstVol5.Location = New System.Drawing.Point(740, 5)
        Me.LabelEmgMstVol5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol5.Name = "LabelEmgMstVol5"
        Me.LabelEmgMstVol5.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol5.TabIndex = 16
        Me.LabelEmgMstVol5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(176, 14)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox3.TabIndex = 19
        Me.PictureBox3.TabStop = False
        '
        'LabelEmgName
        '
        Me.LabelEmgName.AutoEllipsis = True
        Me.LabelEmgName.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgName.ForeColor = System.Drawing.Color.White
        Me.LabelEmgName.Location = New System.Drawing.Point(192, 10)
        Me.LabelEmgName.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgName.Name = "LabelEmgName"
        Me.LabelEmgName.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgName.TabIndex = 20
        Me.LabelEmgName.Text = "Name"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(495, 13)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox6.TabIndex = 21
        Me.PictureBox6.TabStop = False
        '
        'LabelEmgInternalAtt
        '
        Me.LabelEmgInternalAtt.AutoEllipsis = True
        Me.LabelEmgInternalAtt.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgInternalAtt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgInternalAtt.ForeColor = System.Drawing.Color.White
        Me.LabelEmgInternalAtt.Location = New System.Drawing.Point(509, 10)
        Me.LabelEmgInternalAtt.MaximumSize = New System.Drawing.Size(100, 15)
        Me.LabelEmgInternalAtt.MinimumSize = New System.Drawing.Size(100, 15)
        Me.LabelEmgInternalAtt.Name = "LabelEmgInternalAtt"
        Me.LabelEmgInternalAtt.Size = New System.Drawing.Size(100, 15)
        Me.LabelEmgInternalAtt.TabIndex = 22
        Me.LabelEmgInternalAtt.Text = "Internal ATT"
        Me.LabelEmgInternalAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(615, 13)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox5.TabIndex = 23
        Me.PictureBox5.TabStop = False
        '
        'LabelEmgExternalAtt
        '
        Me.LabelEmgExternalAtt.AutoEllipsis = True
        Me.LabelEmgExternalAtt.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgExternalAtt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgExternalAtt.ForeColor = System.Drawing.Color.White
        Me.LabelEmgExternalAtt.Location = New System.Drawing.Point(629, 10)
        Me.LabelEmgExternalAtt.MaximumSize = New System.Drawing.Size(100, 15)
        Me.LabelEmgExternalAtt.MinimumSize = New System.Drawing.Size(100, 15)
        Me.LabelEmgExternalAtt.Name = "LabelEmgExternalAtt"
        Me.LabelEmgExternalAtt.Size = New System.Drawing.Size(100, 15)
        Me.LabelEmgExternalAtt.TabIndex = 24
        Me.LabelEmgExternalAtt.Text = "External ATT"
        Me.LabelEmgExternalAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(735, 13)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox4.TabIndex = 25
        Me.PictureBox4.TabStop = False
        '
        'LabelEmgMasterVol
        '
        Me.LabelEmgMasterVol.AutoEllipsis = True
        Me.LabelEmgMasterVol.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgMasterVol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgMasterVol.ForeColor = System.Drawing.Color.White
        Me.LabelEmgMasterVol.Location = New System.Drawing.Point(749, 10)
        Me.LabelEmgMasterVol.MaximumSize = New System.Drawing.Size(100, 15)
        Me.LabelEmgMasterVol.MinimumSize = New System.Drawing.Size(100, 15)
        Me.LabelEmgMasterVol.Name = "LabelEmgMasterVol"
        Me.LabelEmgMasterVol.Size = New System.Drawing.Size(100, 15)
        Me.LabelEmgMasterVol.TabIndex = 26
        Me.LabelEmgMasterVol.Text = "Master VOL"
        Me.LabelEmgMasterVol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelEmgRow6
        '
        Me.PanelEmgRow6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelEmgRow6.BackgroundImage = CType(resources.GetObject("PanelEmgRow6.BackgroundImage"), System.Drawing.Image)
        Me.PanelEmgRow6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEmgRow6.Controls.Add(Me.LabelEmgMstVol6)
        Me.PanelEmgRow6.Controls.Add(Me.LabelEmgExtAtt6)
        Me.PanelEmgRow6.Controls.Add(Me.LabelEmgIntAtt6)
        Me.PanelEmgRow6.Controls.Add(Me.LabelEmgGivenName6)
        Me.PanelEmgRow6.Controls.Add(Me.LabelEmgPriority6)
        Me.PanelEmgRow6.Controls.Add(Me.LabelEmgName6)
        Me.PanelEmgRow6.Location = New System.Drawing.Point(5, 197)
        Me.PanelEmgRow6.Name = "PanelEmgRow6"
        Me.PanelEmgRow6.Size = New System.Drawing.Size(900, 27)
        Me.PanelEmgRow6.TabIndex = 17
        '
        'LabelEmgName6
        '
        Me.LabelEmgName6.AutoEllipsis = True
        Me.LabelEmgName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgName6.ForeColor = System.Drawing.Color.White
        Me.LabelEmgName6.Location = New System.Drawing.Point(34, 5)
        Me.LabelEmgName6.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgName6.Name = "LabelEmgName6"
        Me.LabelEmgName6.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgName6.TabIndex = 0
        Me.LabelEmgName6.Text = "Label9"
        Me.LabelEmgName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgPriority6
        '
        Me.LabelEmgPriority6.AutoEllipsis = True
        Me.LabelEmgPriority6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelEmgPriority6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelEmgPriority6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgPriority6.ForeColor = System.Drawing.Color.White
        Me.LabelEmgPriority6.Location = New System.Drawing.Point(350, 3)
        Me.LabelEmgPriority6.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority6.Name = "LabelEmgPriority6"
        Me.LabelEmgPriority6.Size = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority6.TabIndex = 1
        Me.LabelEmgPriority6.Text = "Label8"
        Me.LabelEmgPriority6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgGivenName6
        '
        Me.LabelEmgGivenName6.AutoEllipsis = True
        Me.LabelEmgGivenName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgGivenName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgGivenName6.ForeColor = System.Drawing.Color.White
        Me.LabelEmgGivenName6.Location = New System.Drawing.Point(180, 5)
        Me.LabelEmgGivenName6.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName6.Name = "LabelEmgGivenName6"
        Me.LabelEmgGivenName6.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName6.TabIndex = 4
        Me.LabelEmgGivenName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgIntAtt6
        '
        Me.LabelEmgIntAtt6.AutoEllipsis = True
        Me.LabelEmgIntAtt6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgIntAtt6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgIntAtt6.ForeColor = System.Drawing.Color.White
        Me.LabelEmgIntAtt6.Location = New System.Drawing.Point(500, 5)
        Me.LabelEmgIntAtt6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt6.Name = "LabelEmgIntAtt6"
        Me.LabelEmgIntAtt6.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt6.TabIndex = 14
        Me.LabelEmgIntAtt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgExtAtt6
        '
        Me.LabelEmgExtAtt6.AutoEllipsis = True
        Me.LabelEmgExtAtt6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgExtAtt6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgExtAtt6.ForeColor = System.Drawing.Color.White
        Me.LabelEmgExtAtt6.Location = New System.Drawing.Point(620, 5)
        Me.LabelEmgExtAtt6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt6.Name = "LabelEmgExtAtt6"
        Me.LabelEmgExtAtt6.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt6.TabIndex = 15
        Me.LabelEmgExtAtt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgMstVol6
        '
        Me.LabelEmgMstVol6.AutoEllipsis = True
        Me.LabelEmgMstVol6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgMstVol6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgMstVol6.ForeColor = System.Drawing.Color.White
        Me.LabelEmgMstVol6.Location = New System.Drawing.Point(740, 5)
        Me.LabelEmgMstVol6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol6.Name = "LabelEmgMstVol6"
        Me.LabelEmgMstVol6.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol6.TabIndex = 16
        Me.LabelEmgMstVol6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEmgData
        '
        Me.PanelEmgData.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelEmgData.Controls.Add(Me.PanelEmgRow7)
        Me.PanelEmgData.Controls.Add(Me.PanelEmgRow6)
        Me.PanelEmgData.Controls.Add(Me.LabelEmgMasterVol)
        Me.PanelEmgData.Controls.Add(Me.PictureBox4)
        Me.PanelEmgData.Controls.Add(Me.LabelEmgExternalAtt)
        Me.PanelEmgData.Controls.Add(Me.PictureBox5)
        Me.PanelEmgData.Controls.Add(Me.LabelEmgInternalAtt)
        Me.PanelEmgData.Controls.Add(Me.PictureBox6)
        Me.PanelEmgData.Controls.Add(Me.LabelEmgName)
        Me.PanelEmgData.Controls.Add(Me.PictureBox3)
        Me.PanelEmgData.Controls.Add(Me.PanelEmgRow5)
        Me.PanelEmgData.Controls.Add(Me.PanelEmgRow4)
        Me.PanelEmgData.Controls.Add(Me.PanelEmgRow3)
        Me.PanelEmgData.Controls.Add(Me.PanelEmgRow2)
        Me.PanelEmgData.Controls.Add(Me.LabelEmgPriority)
        Me.PanelEmgData.Controls.Add(Me.PictureBoxEmgPriority)
        Me.PanelEmgData.Controls.Add(Me.LabelEmgSoundSource)
        Me.PanelEmgData.Controls.Add(Me.PictureBoxEmgSoundSourceName)
        Me.PanelEmgData.Controls.Add(Me.PanelEmgRow1)
        Me.PanelEmgData.Location = New System.Drawing.Point(186, 15)
        Me.PanelEmgData.Name = "PanelEmgData"
        Me.PanelEmgData.Size = New System.Drawing.Size(930, 275)
        Me.PanelEmgData.TabIndex = 3
        '
        'PanelEmgRow7
        '
        Me.PanelEmgRow7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelEmgRow7.BackgroundImage = CType(resources.GetObject("PanelEmgRow7.BackgroundImage"), System.Drawing.Image)
        Me.PanelEmgRow7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEmgRow7.Controls.Add(Me.LabelEmgMstVol7)
        Me.PanelEmgRow7.Controls.Add(Me.LabelEmgExtAtt7)
        Me.PanelEmgRow7.Controls.Add(Me.LabelEmgIntAtt7)
        Me.PanelEmgRow7.Controls.Add(Me.LabelEmgGivenName7)
        Me.PanelEmgRow7.Controls.Add(Me.LabelEmgPriority7)
        Me.PanelEmgRow7.Controls.Add(Me.LabelEmgName7)
        Me.PanelEmgRow7.Location = New System.Drawing.Point(5, 232)
        Me.PanelEmgRow7.Name = "PanelEmgRow7"
        Me.PanelEmgRow7.Size = New System.Drawing.Size(900, 27)
        Me.PanelEmgRow7.TabIndex = 18
        '
        'LabelEmgMstVol7
        '
        Me.LabelEmgMstVol7.AutoEllipsis = True
        Me.LabelEmgMstVol7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgMstVol7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgMstVol7.ForeColor = System.Drawing.Color.White
        Me.LabelEmgMstVol7.Location = New System.Drawing.Point(740, 5)
        Me.LabelEmgMstVol7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol7.Name = "LabelEmgMstVol7"
        Me.LabelEmgMstVol7.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol7.TabIndex = 16
        Me.LabelEmgMstVol7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgExtAtt7
        '
        Me.LabelEmgExtAtt7.AutoEllipsis = True
        Me.LabelEmgExtAtt7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgExtAtt7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgExtAtt7.ForeColor = System.Drawing.Color.White
        Me.LabelEmgExtAtt7.Location = New System.Drawing.Point(620, 5)
        Me.LabelEmgExtAtt7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt7.Name = "LabelEmgExtAtt7"
        Me.LabelEmgExtAtt7.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt7.TabIndex = 15
        Me.LabelEmgExtAtt7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgIntAtt7
        '
        Me.LabelEmgIntAtt7.AutoEllipsis = True
        Me.LabelEmgIntAtt7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgIntAtt7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgIntAtt7.ForeColor = System.Drawing.Color.White
        Me.LabelEmgIntAtt7.Location = New System.Drawing.Point(500, 5)
        Me.LabelEmgIntAtt7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt7.Name = "LabelEmgIntAtt7"
        Me.LabelEmgIntAtt7.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt7.TabIndex = 14
        Me.LabelEmgIntAtt7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgGivenName7
        '
        Me.LabelEmgGivenName7.AutoEllipsis = True
        Me.LabelEmgGivenName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgGivenName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgGivenName7.ForeColor = System.Drawing.Color.White
        Me.LabelEmgGivenName7.Location = New System.Drawing.Point(180, 5)
        Me.LabelEmgGivenName7.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName7.Name = "LabelEmgGivenName7"
        Me.LabelEmgGivenName7.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName7.TabIndex = 4
        Me.LabelEmgGivenName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgPriority7
        '
        Me.LabelEmgPriority7.AutoEllipsis = True
        Me.LabelEmgPriority7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelEmgPriority7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelEmgPriority7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgPriority7.ForeColor = System.Drawing.Color.White
        Me.LabelEmgPriority7.Location = New System.Drawing.Point(350, 3)
        Me.LabelEmgPriority7.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority7.Name = "LabelEmgPriority7"
        Me.LabelEmgPriority7.Size = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority7.TabIndex = 1
        Me.LabelEmgPriority7.Text = "Label8"
        Me.LabelEmgPriority7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgName7
        '
        Me.LabelEmgName7.AutoEllipsis = True
        Me.LabelEmgName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgName7.ForeColor = System.Drawing.Color.White
        Me.LabelEmgName7.Location = New System.Drawing.Point(34, 5)
        Me.LabelEmgName7.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgName7.Name = "LabelEmgName7"
        Me.LabelEmgName7.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgName7.TabIndex = 0
        Me.LabelEmgName7.Text = "Label9"
        Me.LabelEmgName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserControlPriority
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.back
        Me.Controls.Add(Me.PanelBack)
        Me.Name = "UserControlPriority"
        Me.Size = New System.Drawing.Size(950, 598)
        Me.PanelBack.ResumeLayout(False)
        Me.PanelGenTitle.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxChime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPreAnnounceTone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGenPriority, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGenSoundSourceName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGenData.ResumeLayout(False)
        Me.PanelLocalInputnRow9.ResumeLayout(False)
        Me.PanelLocalInputnRow8.ResumeLayout(False)
        Me.PanelLocalInputnRow7.ResumeLayout(False)
        Me.PanelLocalInputnRow6.ResumeLayout(False)
        Me.PanelLocalInputnRow5.ResumeLayout(False)
        Me.PanelLocalInputnRow4.ResumeLayout(False)
        Me.PanelLocalInputnRow3.ResumeLayout(False)
        Me.PanelLocalInputnRow2.ResumeLayout(False)
        Me.PanelLocalInputnRow1.ResumeLayout(False)
        Me.PanelGenRow16.ResumeLayout(False)
        Me.PanelGenRow15.ResumeLayout(False)
        Me.PanelGenRow14.ResumeLayout(False)
        Me.PanelGenRow13.ResumeLayout(False)
        Me.PanelGenRow12.ResumeLayout(False)
        Me.PanelGenRow11.ResumeLayout(False)
        Me.PanelGenRow10.ResumeLayout(False)
        Me.PanelGenRow9.ResumeLayout(False)
        Me.PanelGenRow8.ResumeLayout(False)
        Me.PanelGenRow7.ResumeLayout(False)
        Me.PanelGenRow6.ResumeLayout(False)
        Me.PanelGenRow5.ResumeLayout(False)
        Me.PanelGenRow4.ResumeLayout(False)
        Me.PanelGenRow3.ResumeLayout(False)
        Me.PanelGenRow2.ResumeLayout(False)
        Me.PanelGenRow1.ResumeLayout(False)
        Me.PanelPriorityControl.ResumeLayout(False)
        Me.PanelPriorityControl2.ResumeLayout(False)
        CType(Me.PictureBoxPriorityControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPriorityControl1.ResumeLayout(False)
        CType(Me.PictureBoxPriorityControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMenu.ResumeLayout(False)
        Me.PanelEmgRow1.ResumeLayout(False)
        CType(Me.PictureBoxEmgSoundSourceName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEmgPriority, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEmgRow2.ResumeLayout(False)
        Me.PanelEmgRow3.ResumeLayout(False)
        Me.PanelEmgRow4.ResumeLayout(False)
        Me.PanelEmgRow5.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEmgRow6.ResumeLayout(False)
        Me.PanelEmgData.ResumeLayout(False)
        Me.PanelEmgRow7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
