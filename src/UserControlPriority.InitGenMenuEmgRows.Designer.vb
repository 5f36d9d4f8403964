Partial Class UserControlPriority
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlPriority))
        '
        'LabelGenIntAtt5
        '
        Me.LabelGenIntAtt5.TabIndex = 11
        Me.LabelGenIntAtt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName5
        '
        Me.LabelGenGivenName5.AutoEllipsis = True
        Me.LabelGenGivenName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName5.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName5.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName5.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName5.Name = "LabelGenGivenName5"
        Me.LabelGenGivenName5.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName5.TabIndex = 3
        Me.LabelGenGivenName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority5
        '
        Me.ComboBoxGenPriority5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority5.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority5.FormattingEnabled = True
        Me.ComboBoxGenPriority5.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority5.Name = "ComboBoxGenPriority5"
        Me.ComboBoxGenPriority5.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority5.TabIndex = 1
        '
        'LabelGenName5
        '
        Me.LabelGenName5.AutoEllipsis = True
        Me.LabelGenName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName5.ForeColor = System.Drawing.Color.White
        Me.LabelGenName5.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName5.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName5.Name = "LabelGenName5"
        Me.LabelGenName5.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName5.TabIndex = 0
        Me.LabelGenName5.Text = "Label13"
        Me.LabelGenName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow4
        '
        Me.PanelGenRow4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow4.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow4.Controls.Add(Me.LabelGenMstVol4)
        Me.PanelGenRow4.Controls.Add(Me.LabelGenExtAtt4)
        Me.PanelGenRow4.Controls.Add(Me.LabelGenIntAtt4)
        Me.PanelGenRow4.Controls.Add(Me.LabelGenGivenName4)
        Me.PanelGenRow4.Controls.Add(Me.ComboBoxGenPriority4)
        Me.PanelGenRow4.Controls.Add(Me.LabelGenName4)
        Me.PanelGenRow4.Location = New System.Drawing.Point(5, 93)
        Me.PanelGenRow4.Name = "PanelGenRow4"
        Me.PanelGenRow4.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow4.TabIndex = 4
        '
        'LabelGenMstVol4
        '
        Me.LabelGenMstVol4.AutoEllipsis = True
        Me.LabelGenMstVol4.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol4.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol4.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol4.Name = "LabelGenMstVol4"
        Me.LabelGenMstVol4.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol4.TabIndex = 13
        Me.LabelGenMstVol4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt4
        '
        Me.LabelGenExtAtt4.AutoEllipsis = True
        Me.LabelGenExtAtt4.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt4.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt4.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt4.Name = "LabelGenExtAtt4"
        Me.LabelGenExtAtt4.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt4.TabIndex = 12
        Me.LabelGenExtAtt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt4
        '
        Me.LabelGenIntAtt4.AutoEllipsis = True
        Me.LabelGenIntAtt4.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt4.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt4.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt4.Name = "LabelGenIntAtt4"
        Me.LabelGenIntAtt4.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt4.TabIndex = 11
        Me.LabelGenIntAtt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName4
        '
        Me.LabelGenGivenName4.AutoEllipsis = True
        Me.LabelGenGivenName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName4.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName4.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName4.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName4.Name = "LabelGenGivenName4"
        Me.LabelGenGivenName4.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName4.TabIndex = 3
        Me.LabelGenGivenName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority4
        '
        Me.ComboBoxGenPriority4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority4.FormattingEnabled = True
        Me.ComboBoxGenPriority4.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority4.Name = "ComboBoxGenPriority4"
        Me.ComboBoxGenPriority4.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority4.TabIndex = 1
        '
        'LabelGenName4
        '
        Me.LabelGenName4.AutoEllipsis = True
        Me.LabelGenName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName4.ForeColor = System.Drawing.Color.White
        Me.LabelGenName4.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName4.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName4.Name = "LabelGenName4"
        Me.LabelGenName4.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName4.TabIndex = 0
        Me.LabelGenName4.Text = "Label12"
        Me.LabelGenName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow3
        '
        Me.PanelGenRow3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow3.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow3.Controls.Add(Me.LabelGenMstVol3)
        Me.PanelGenRow3.Controls.Add(Me.LabelGenExtAtt3)
        Me.PanelGenRow3.Controls.Add(Me.LabelGenIntAtt3)
        Me.PanelGenRow3.Controls.Add(Me.LabelGenGivenName3)
        Me.PanelGenRow3.Controls.Add(Me.ComboBoxGenPriority3)
        Me.PanelGenRow3.Controls.Add(Me.LabelGenName3)
        Me.PanelGenRow3.Location = New System.Drawing.Point(5, 63)
        Me.PanelGenRow3.Name = "PanelGenRow3"
        Me.PanelGenRow3.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow3.TabIndex = 3
        '
        'LabelGenMstVol3
        '
        Me.LabelGenMstVol3.AutoEllipsis = True
        Me.LabelGenMstVol3.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol3.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol3.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol3.Name = "LabelGenMstVol3"
        Me.LabelGenMstVol3.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol3.TabIndex = 13
        Me.LabelGenMstVol3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt3
        '
        Me.LabelGenExtAtt3.AutoEllipsis = True
        Me.LabelGenExtAtt3.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt3.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt3.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt3.Name = "LabelGenExtAtt3"
        Me.LabelGenExtAtt3.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt3.TabIndex = 12
        Me.LabelGenExtAtt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt3
        '
        Me.LabelGenIntAtt3.AutoEllipsis = True
        Me.LabelGenIntAtt3.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt3.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt3.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt3.Name = "LabelGenIntAtt3"
        Me.LabelGenIntAtt3.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt3.TabIndex = 11
        Me.LabelGenIntAtt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName3
        '
        Me.LabelGenGivenName3.AutoEllipsis = True
        Me.LabelGenGivenName3.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName3.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName3.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName3.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName3.Name = "LabelGenGivenName3"
        Me.LabelGenGivenName3.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName3.TabIndex = 3
        Me.LabelGenGivenName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority3
        '
        Me.ComboBoxGenPriority3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority3.FormattingEnabled = True
        Me.ComboBoxGenPriority3.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority3.Name = "ComboBoxGenPriority3"
        Me.ComboBoxGenPriority3.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority3.TabIndex = 1
        '
        'LabelGenName3
        '
        Me.LabelGenName3.AutoEllipsis = True
        Me.LabelGenName3.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName3.ForeColor = System.Drawing.Color.White
        Me.LabelGenName3.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName3.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName3.Name = "LabelGenName3"
        Me.LabelGenName3.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName3.TabIndex = 0
        Me.LabelGenName3.Text = "Label11"
        Me.LabelGenName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow2
        '
        Me.PanelGenRow2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow2.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow2.Controls.Add(Me.LabelGenMstVol2)
        Me.PanelGenRow2.Controls.Add(Me.LabelGenExtAtt2)
        Me.PanelGenRow2.Controls.Add(Me.LabelGenIntAtt2)
        Me.PanelGenRow2.Controls.Add(Me.LabelGenGivenName2)
        Me.PanelGenRow2.Controls.Add(Me.ComboBoxGenPriority2)
        Me.PanelGenRow2.Controls.Add(Me.LabelGenName2)
        Me.PanelGenRow2.Location = New System.Drawing.Point(5, 33)
        Me.PanelGenRow2.Name = "PanelGenRow2"
        Me.PanelGenRow2.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow2.TabIndex = 2
        '
        'LabelGenMstVol2
        '
        Me.LabelGenMstVol2.AutoEllipsis = True
        Me.LabelGenMstVol2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol2.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol2.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol2.Name = "LabelGenMstVol2"
        Me.LabelGenMstVol2.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol2.TabIndex = 10
        Me.LabelGenMstVol2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt2
        '
        Me.LabelGenExtAtt2.AutoEllipsis = True
        Me.LabelGenExtAtt2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt2.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt2.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt2.Name = "LabelGenExtAtt2"
        Me.LabelGenExtAtt2.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt2.TabIndex = 9
        Me.LabelGenExtAtt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt2
        '
        Me.LabelGenIntAtt2.AutoEllipsis = True
        Me.LabelGenIntAtt2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt2.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt2.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt2.Name = "LabelGenIntAtt2"
        Me.LabelGenIntAtt2.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt2.TabIndex = 8
        Me.LabelGenIntAtt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName2
        '
        Me.LabelGenGivenName2.AutoEllipsis = True
        Me.LabelGenGivenName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName2.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName2.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName2.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName2.Name = "LabelGenGivenName2"
        Me.LabelGenGivenName2.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName2.TabIndex = 3
        Me.LabelGenGivenName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority2
        '
        Me.ComboBoxGenPriority2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority2.FormattingEnabled = True
        Me.ComboBoxGenPriority2.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority2.Name = "ComboBoxGenPriority2"
        Me.ComboBoxGenPriority2.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority2.TabIndex = 1
        '
        'LabelGenName2
        '
        Me.LabelGenName2.AutoEllipsis = True
        Me.LabelGenName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName2.ForeColor = System.Drawing.Color.White
        Me.LabelGenName2.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName2.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName2.Name = "LabelGenName2"
        Me.LabelGenName2.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName2.TabIndex = 0
        Me.LabelGenName2.Text = "Label10"
        Me.LabelGenName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow1
        '
        Me.PanelGenRow1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow1.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow1.Controls.Add(Me.LabelGenMstVol1)
        Me.PanelGenRow1.Controls.Add(Me.LabelGenExtAtt1)
        Me.PanelGenRow1.Controls.Add(Me.LabelGenIntAtt1)
        Me.PanelGenRow1.Controls.Add(Me.LabelGenGivenName1)
        Me.PanelGenRow1.Controls.Add(Me.ComboBoxGenPriority1)
        Me.PanelGenRow1.Controls.Add(Me.LabelGenName1)
        Me.PanelGenRow1.Location = New System.Drawing.Point(5, 3)
        Me.PanelGenRow1.Name = "PanelGenRow1"
        Me.PanelGenRow1.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow1.TabIndex = 1
        '
        'LabelGenMstVol1
        '
        Me.LabelGenMstVol1.AutoEllipsis = True
        Me.LabelGenMstVol1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol1.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol1.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol1.Name = "LabelGenMstVol1"
        Me.LabelGenMstVol1.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol1.TabIndex = 7
        Me.LabelGenMstVol1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt1
        '
        Me.LabelGenExtAtt1.AutoEllipsis = True
        Me.LabelGenExtAtt1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt1.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt1.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt1.Name = "LabelGenExtAtt1"
        Me.LabelGenExtAtt1.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt1.TabIndex = 6
        Me.LabelGenExtAtt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt1
        '
        Me.LabelGenIntAtt1.AutoEllipsis = True
        Me.LabelGenIntAtt1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt1.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt1.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt1.Name = "LabelGenIntAtt1"
        Me.LabelGenIntAtt1.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt1.TabIndex = 5
        Me.LabelGenIntAtt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName1
        '
        Me.LabelGenGivenName1.AutoEllipsis = True
        Me.LabelGenGivenName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName1.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName1.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName1.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName1.Name = "LabelGenGivenName1"
        Me.LabelGenGivenName1.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName1.TabIndex = 2
        Me.LabelGenGivenName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority1
        '
        Me.ComboBoxGenPriority1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority1.FormattingEnabled = True
        Me.ComboBoxGenPriority1.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority1.Name = "ComboBoxGenPriority1"
        Me.ComboBoxGenPriority1.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority1.TabIndex = 1
        '
        'LabelGenName1
        '
        Me.LabelGenName1.AutoEllipsis = True
        Me.LabelGenName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName1.ForeColor = System.Drawing.Color.White
        Me.LabelGenName1.Location = New System.Drawing.Point(34, 5)
        Me.LabelGenName1.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName1.Name = "LabelGenName1"
        Me.LabelGenName1.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName1.TabIndex = 0
        Me.LabelGenName1.Text = "Label6"
        Me.LabelGenName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelControl
        '
        Me.LabelControl.AutoEllipsis = True
        Me.LabelControl.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl.ForeColor = System.Drawing.Color.White
        Me.LabelControl.Location = New System.Drawing.Point(750, 5)
        Me.LabelControl.MaximumSize = New System.Drawing.Size(180, 15)
        Me.LabelControl.Name = "LabelControl"
        Me.LabelControl.Size = New System.Drawing.Size(180, 15)
        Me.LabelControl.TabIndex = 3
        Me.LabelControl.Text = "Priority Control"
        '
        'LabelMenu
        '
        Me.LabelMenu.AutoEllipsis = True
        Me.LabelMenu.BackColor = System.Drawing.Color.Transparent
        Me.LabelMenu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMenu.ForeColor = System.Drawing.Color.White
        Me.LabelMenu.Location = New System.Drawing.Point(32, 5)
        Me.LabelMenu.MaximumSize = New System.Drawing.Size(300, 15)
        Me.LabelMenu.Name = "LabelMenu"
        Me.LabelMenu.Size = New System.Drawing.Size(300, 15)
        Me.LabelMenu.TabIndex = 2
        Me.LabelMenu.Text = "Priority Setting"
        '
        'PanelPriorityControl
        '
        Me.PanelPriorityControl.BackgroundImage = My.Resources.Resources.panel_PriorityControl
        Me.PanelPriorityControl.Controls.Add(Me.PanelPriorityControl2)
        Me.PanelPriorityControl.Controls.Add(Me.PanelPriorityControl1)
        Me.PanelPriorityControl.Location = New System.Drawing.Point(741, 26)
        Me.PanelPriorityControl.Name = "PanelPriorityControl"
        Me.PanelPriorityControl.Size = New System.Drawing.Size(174, 55)
        Me.PanelPriorityControl.TabIndex = 2
        '
        'PanelPriorityControl2
        '
        Me.PanelPriorityControl2.BackColor = System.Drawing.Color.Transparent
        Me.PanelPriorityControl2.Controls.Add(Me.LabelPriorityControl2)
        Me.PanelPriorityControl2.Controls.Add(Me.PictureBoxPriorityControl2)
        Me.PanelPriorityControl2.Location = New System.Drawing.Point(13, 30)
        Me.PanelPriorityControl2.Name = "PanelPriorityControl2"
        Me.PanelPriorityControl2.Size = New System.Drawing.Size(150, 15)
        Me.PanelPriorityControl2.TabIndex = 7
        '
        'LabelPriorityControl2
        '
        Me.LabelPriorityControl2.AutoEllipsis = True
        Me.LabelPriorityControl2.BackColor = System.Drawing.Color.Transparent
        Me.LabelPriorityControl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPriorityControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPriorityControl2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriorityControl2.ForeColor = System.Drawing.Color.White
        Me.LabelPriorityControl2.Location = New System.Drawing.Point(15, 0)
        Me.LabelPriorityControl2.MinimumSize = New System.Drawing.Size(130, 15)
        Me.LabelPriorityControl2.Name = "LabelPriorityControl2"
        Me.LabelPriorityControl2.Size = New System.Drawing.Size(135, 15)
        Me.LabelPriorityControl2.TabIndex = 1
        Me.LabelPriorityControl2.Text = "LIFO"
        '
        'PictureBoxPriorityControl2
        '
        Me.PictureBoxPriorityControl2.BackgroundImage = My.Resources.Resources.radio_button_off
        Me.PictureBoxPriorityControl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPriorityControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxPriorityControl2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxPriorityControl2.Name = "PictureBoxPriorityControl2"
        Me.PictureBoxPriorityControl2.Size = New System.Drawing.Size(15, 15)
        Me.PictureBoxPriorityControl2.TabIndex = 0
        Me.PictureBoxPriorityControl2.TabStop = False
        '
        'PanelPriorityControl1
        '
        Me.PanelPriorityControl1.BackColor = System.Drawing.Color.Transparent
        Me.PanelPriorityControl1.Controls.Add(Me.LabelPriorityControl1)
        Me.PanelPriorityControl1.Controls.Add(Me.PictureBoxPriorityControl1)
        Me.PanelPriorityControl1.Location = New System.Drawing.Point(13, 9)
        Me.PanelPriorityControl1.Name = "PanelPriorityControl1"
        Me.PanelPriorityControl1.Size = New System.Drawing.Size(150, 15)
        Me.PanelPriorityControl1.TabIndex = 6
        '
        'LabelPriorityControl1
        '
        Me.LabelPriorityControl1.AutoEllipsis = True
        Me.LabelPriorityControl1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPriorityControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelPriorityControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPriorityControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriorityControl1.ForeColor = System.Drawing.Color.White
        Me.LabelPriorityControl1.Location = New System.Drawing.Point(15, 0)
        Me.LabelPriorityControl1.MinimumSize = New System.Drawing.Size(130, 15)
        Me.LabelPriorityControl1.Name = "LabelPriorityControl1"
        Me.LabelPriorityControl1.Size = New System.Drawing.Size(135, 15)
        Me.LabelPriorityControl1.TabIndex = 1
        Me.LabelPriorityControl1.Text = "FIFO"
        '
        'PictureBoxPriorityControl1
        '
        Me.PictureBoxPriorityControl1.BackgroundImage = My.Resources.Resources.radio_button_on
        Me.PictureBoxPriorityControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPriorityControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxPriorityControl1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxPriorityControl1.Name = "PictureBoxPriorityControl1"
        Me.PictureBoxPriorityControl1.Size = New System.Drawing.Size(15, 15)
        Me.PictureBoxPriorityControl1.TabIndex = 0
        Me.PictureBoxPriorityControl1.TabStop = False
        '
        'PanelMenu
        '
        Me.PanelMenu.BackgroundImage = My.Resources.Resources.panel_menu_2item
        Me.PanelMenu.Controls.Add(Me.ButtonPriorityMenuEmg)
        Me.PanelMenu.Controls.Add(Me.ButtonPriorityMenuGen)
        Me.PanelMenu.Location = New System.Drawing.Point(23, 28)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(369, 40)
        Me.PanelMenu.TabIndex = 1
        '
        'ButtonPriorityMenuEmg
        '
        Me.ButtonPriorityMenuEmg.AutoEllipsis = True
        Me.ButtonPriorityMenuEmg.BackgroundImage = My.Resources.Resources.button_menu_no_select_green
        Me.ButtonPriorityMenuEmg.FlatAppearance.BorderSize = 0
        Me.ButtonPriorityMenuEmg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPriorityMenuEmg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriorityMenuEmg.ForeColor = System.Drawing.Color.White
        Me.ButtonPriorityMenuEmg.Location = New System.Drawing.Point(190, 7)
        Me.ButtonPriorityMenuEmg.Name = "ButtonPriorityMenuEmg"
        Me.ButtonPriorityMenuEmg.Size = New System.Drawing.Size(165, 25)
        Me.ButtonPriorityMenuEmg.TabIndex = 1
        Me.ButtonPriorityMenuEmg.Text = "Emergency Setting"
        Me.ButtonPriorityMenuEmg.UseVisualStyleBackColor = True
        '
        'ButtonPriorityMenuGen
        '
        Me.ButtonPriorityMenuGen.AutoEllipsis = True
        Me.ButtonPriorityMenuGen.BackgroundImage = My.Resources.Resources.button_menu_select_green
        Me.ButtonPriorityMenuGen.FlatAppearance.BorderSize = 0
        Me.ButtonPriorityMenuGen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPriorityMenuGen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriorityMenuGen.ForeColor = System.Drawing.Color.White
        Me.ButtonPriorityMenuGen.Location = New System.Drawing.Point(12, 7)
        Me.ButtonPriorityMenuGen.Name = "ButtonPriorityMenuGen"
        Me.ButtonPriorityMenuGen.Size = New System.Drawing.Size(165, 25)
        Me.ButtonPriorityMenuGen.TabIndex = 0
        Me.ButtonPriorityMenuGen.Text = "General Setting"
        Me.ButtonPriorityMenuGen.UseVisualStyleBackColor = True
        '
        'PanelEmgRow1
        '
        Me.PanelEmgRow1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelEmgRow1.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelEmgRow1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEmgRow1.Controls.Add(Me.LabelEmgMstVol1)
        Me.PanelEmgRow1.Controls.Add(Me.LabelEmgExtAtt1)
        Me.PanelEmgRow1.Controls.Add(Me.LabelEmgIntAtt1)
        Me.PanelEmgRow1.Controls.Add(Me.LabelEmgGivenName1)
        Me.PanelEmgRow1.Controls.Add(Me.LabelEmgPriority1)
        Me.PanelEmgRow1.Controls.Add(Me.LabelEmgName1)
        Me.PanelEmgRow1.Location = New System.Drawing.Point(5, 31)
        Me.PanelEmgRow1.Name = "PanelEmgRow1"
        Me.PanelEmgRow1.Size = New System.Drawing.Size(900, 27)
        Me.PanelEmgRow1.TabIndex = 1
        '
        'LabelEmgName1
        '
        Me.LabelEmgName1.AutoEllipsis = True
        Me.LabelEmgName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgName1.ForeColor = System.Drawing.Color.White
        Me.LabelEmgName1.Location = New System.Drawing.Point(34, 5)
        Me.LabelEmgName1.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgName1.Name = "LabelEmgName1"
        Me.LabelEmgName1.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgName1.TabIndex = 0
        Me.LabelEmgName1.Text = "Label29"
        Me.LabelEmgName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgPriority1
        '
        Me.LabelEmgPriority1.AutoEllipsis = True
        Me.LabelEmgPriority1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelEmgPriority1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelEmgPriority1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgPriority1.ForeColor = System.Drawing.Color.White
        Me.LabelEmgPriority1.Location = New System.Drawing.Point(350, 3)
        Me.LabelEmgPriority1.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority1.Name = "LabelEmgPriority1"
        Me.LabelEmgPriority1.Size = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority1.TabIndex = 1
        Me.LabelEmgPriority1.Text = "Label1"
        Me.LabelEmgPriority1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgGivenName1
        '
        Me.LabelEmgGivenName1.AutoEllipsis = True
        Me.LabelEmgGivenName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgGivenName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgGivenName1.ForeColor = System.Drawing.Color.White
        Me.LabelEmgGivenName1.Location = New System.Drawing.Point(180, 5)
        Me.LabelEmgGivenName1.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName1.Name = "LabelEmgGivenName1"
        Me.LabelEmgGivenName1.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName1.TabIndex = 3
        Me.LabelEmgGivenName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgIntAtt1
        '
        Me.LabelEmgIntAtt1.AutoEllipsis = True
        Me.LabelEmgIntAtt1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgIntAtt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgIntAtt1.ForeColor = System.Drawing.Color.White
        Me.LabelEmgIntAtt1.Location = New System.Drawing.Point(500, 5)
        Me.LabelEmgIntAtt1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt1.Name = "LabelEmgIntAtt1"
        Me.LabelEmgIntAtt1.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt1.TabIndex = 14
        Me.LabelEmgIntAtt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgExtAtt1
        '
        Me.LabelEmgExtAtt1.AutoEllipsis = True
        Me.LabelEmgExtAtt1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgExtAtt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgExtAtt1.ForeColor = System.Drawing.Color.White
        Me.LabelEmgExtAtt1.Location = New System.Drawing.Point(620, 5)
        Me.LabelEmgExtAtt1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt1.Name = "LabelEmgExtAtt1"
        Me.LabelEmgExtAtt1.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt1.TabIndex = 15
        Me.LabelEmgExtAtt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgMstVol1
        '
        Me.LabelEmgMstVol1.AutoEllipsis = True
        Me.LabelEmgMstVol1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgMstVol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgMstVol1.ForeColor = System.Drawing.Color.White
        Me.LabelEmgMstVol1.Location = New System.Drawing.Point(740, 5)
        Me.LabelEmgMstVol1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol1.Name = "LabelEmgMstVol1"
        Me.LabelEmgMstVol1.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol1.TabIndex = 16
        Me.LabelEmgMstVol1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxEmgSoundSourceName
        '
        Me.PictureBoxEmgSoundSourceName.BackgroundImage = CType(resources.GetObject("PictureBoxEmgSoundSourceName.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxEmgSoundSourceName.Location = New System.Drawing.Point(23, 14)
        Me.PictureBoxEmgSoundSourceName.Name = "PictureBoxEmgSoundSourceName"
        Me.PictureBoxEmgSoundSourceName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxEmgSoundSourceName.TabIndex = 15
        Me.PictureBoxEmgSoundSourceName.TabStop = False
        '
        'LabelEmgSoundSource
        '
        Me.LabelEmgSoundSource.AutoEllipsis = True
        Me.LabelEmgSoundSource.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgSoundSource.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgSoundSource.ForeColor = System.Drawing.Color.White
        Me.LabelEmgSoundSource.Location = New System.Drawing.Point(39, 10)
        Me.LabelEmgSoundSource.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgSoundSource.Name = "LabelEmgSoundSource"
        Me.LabelEmgSoundSource.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgSoundSource.TabIndex = 16
        Me.LabelEmgSoundSource.Text = "Sound Source"
        '
        'PictureBoxEmgPriority
        '
        Me.PictureBoxEmgPriority.BackgroundImage = CType(resources.GetObject("PictureBoxEmgPriority.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxEmgPriority.Location = New System.Drawing.Point(350, 13)
        Me.PictureBoxEmgPriority.Name = "PictureBoxEmgPriority"
        Me.PictureBoxEmgPriority.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxEmgPriority.TabIndex = 17
        Me.PictureBoxEmgPriority.TabStop = False
        '
        'LabelEmgPriority
        '
        Me.LabelEmgPriority.AutoEllipsis = True
        Me.LabelEmgPriority.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgPriority.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgPriority.ForeColor = System.Drawing.Color.White
        Me.LabelEmgPriority.Location = New System.Drawing.Point(366, 11)
        Me.LabelEmgPriority.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgPriority.Name = "LabelEmgPriority"
        Me.LabelEmgPriority.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgPriority.TabIndex = 18
        Me.LabelEmgPriority.Text = "Priority"
        '
        'PanelEmgRow2
        '
        Me.PanelEmgRow2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelEmgRow2.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelEmgRow2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEmgRow2.Controls.Add(Me.LabelEmgMstVol2)
        Me.PanelEmgRow2.Controls.Add(Me.LabelEmgExtAtt2)
        Me.PanelEmgRow2.Controls.Add(Me.LabelEmgIntAtt2)
        Me.PanelEmgRow2.Controls.Add(Me.LabelEmgGivenName2)
        Me.PanelEmgRow2.Controls.Add(Me.LabelEmgPriority2)
        Me.PanelEmgRow2.Controls.Add(Me.LabelEmgName2)
        Me.PanelEmgRow2.Location = New System.Drawing.Point(5, 65)
        Me.PanelEmgRow2.Name = "PanelEmgRow2"
        Me.PanelEmgRow2.Size = New System.Drawing.Size(900, 27)
        Me.PanelEmgRow2.TabIndex = 2
        '
        'LabelEmgName2
        '
        Me.LabelEmgName2.AutoEllipsis = True
        Me.LabelEmgName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgName2.ForeColor = System.Drawing.Color.White
        Me.LabelEmgName2.Location = New System.Drawing.Point(34, 5)
        Me.LabelEmgName2.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgName2.Name = "LabelEmgName2"
        Me.LabelEmgName2.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgName2.TabIndex = 0
        Me.LabelEmgName2.Text = "Label6"
        Me.LabelEmgName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgPriority2
        '
        Me.LabelEmgPriority2.AutoEllipsis = True
        Me.LabelEmgPriority2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelEmgPriority2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelEmgPriority2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgPriority2.ForeColor = System.Drawing.Color.White
        Me.LabelEmgPriority2.Location = New System.Drawing.Point(350, 3)
        Me.LabelEmgPriority2.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority2.Name = "LabelEmgPriority2"
        Me.LabelEmgPriority2.Size = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority2.TabIndex = 1
        Me.LabelEmgPriority2.Text = "Label2"
        Me.LabelEmgPriority2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgGivenName2
        '
        Me.LabelEmgGivenName2.AutoEllipsis = True
        Me.LabelEmgGivenName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgGivenName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgGivenName2.ForeColor = System.Drawing.Color.White
        Me.LabelEmgGivenName2.Location = New System.Drawing.Point(180, 5)
        Me.LabelEmgGivenName2.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName2.Name = "LabelEmgGivenName2"
        Me.LabelEmgGivenName2.Size = New System.Drawing.Size(160, 15)
        Me.LabelEmgGivenName2.TabIndex = 4
        Me.LabelEmgGivenName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgIntAtt2
        '
        Me.LabelEmgIntAtt2.AutoEllipsis = True
        Me.LabelEmgIntAtt2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgIntAtt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgIntAtt2.ForeColor = System.Drawing.Color.White
        Me.LabelEmgIntAtt2.Location = New System.Drawing.Point(500, 5)
        Me.LabelEmgIntAtt2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt2.Name = "LabelEmgIntAtt2"
        Me.LabelEmgIntAtt2.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgIntAtt2.TabIndex = 14
        Me.LabelEmgIntAtt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgExtAtt2
        '
        Me.LabelEmgExtAtt2.AutoEllipsis = True
        Me.LabelEmgExtAtt2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgExtAtt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgExtAtt2.ForeColor = System.Drawing.Color.White
        Me.LabelEmgExtAtt2.Location = New System.Drawing.Point(620, 5)
        Me.LabelEmgExtAtt2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt2.Name = "LabelEmgExtAtt2"
        Me.LabelEmgExtAtt2.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgExtAtt2.TabIndex = 15
        Me.LabelEmgExtAtt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgMstVol2
        '
        Me.LabelEmgMstVol2.AutoEllipsis = True
        Me.LabelEmgMstVol2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgMstVol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgMstVol2.ForeColor = System.Drawing.Color.White
        Me.LabelEmgMstVol2.Location = New System.Drawing.Point(740, 5)
        Me.LabelEmgMstVol2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol2.Name = "LabelEmgMstVol2"
        Me.LabelEmgMstVol2.Size = New System.Drawing.Size(110, 15)
        Me.LabelEmgMstVol2.TabIndex = 16
        Me.LabelEmgMstVol2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEmgRow3
        '
        Me.PanelEmgRow3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelEmgRow3.BackgroundImage = CType(resources.GetObject("PanelEmgRow3.BackgroundImage"), System.Drawing.Image)
        Me.PanelEmgRow3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelEmgRow3.Controls.Add(Me.LabelEmgMstVol3)
        Me.PanelEmgRow3.Controls.Add(Me.LabelEmgExtAtt3)
        Me.PanelEmgRow3.Controls.Add(Me.LabelEmgIntAtt3)
        Me.PanelEmgRow3.Controls.Add(Me.LabelEmgGivenName3)
        Me.PanelEmgRow3.Controls.Add(Me.LabelEmgPriority3)
        Me.PanelEmgRow3.Controls.Add(Me.LabelEmgName3)
        Me.PanelEmgRow3.Location = New System.Drawing.Point(5, 96)
        Me.PanelEmgRow3.Name = "PanelEmgRow3"
        Me.PanelEmgRow3.Size = New System.Drawing.Size(900, 27)
        Me.PanelEmgRow3.TabIndex = 3
        '
        'LabelEmgName3
        '
        Me.LabelEmgName3.AutoEllipsis = True
        Me.LabelEmgName3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgName3.ForeColor = System.Drawing.Color.White
        Me.LabelEmgName3.Location = New System.Drawing.Point(34, 5)
        Me.LabelEmgName3.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelEmgName3.Name = "LabelEmgName3"
        Me.LabelEmgName3.Size = New System.Drawing.Size(130, 15)
        Me.LabelEmgName3.TabIndex = 0
        Me.LabelEmgName3.Text = "Label4"
        Me.LabelEmgName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEmgPriority3
        '
        Me.LabelEmgPriority3.AutoEllipsis = True
        Me.LabelEmgPriority3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelEmgPriority3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelEmgPriority3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgPriority3.ForeColor = System.Drawing.Color.White
        Me.LabelEmgPriority3.Location = New System.Drawing.Point(350, 3)
        Me.LabelEmgPriority3.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority3.Name = "LabelEmgPriority3"
        Me.LabelEmgPriority3.Size = New System.Drawing.Size(130, 18)
        Me.LabelEmgPriority3.TabIndex = 1
        Me.LabelEmgPriority3.Text = "Label3"
        Me.LabelEmgPriority3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelEmgGivenName3
        '
        Me.LabelEmgGivenName3.AutoEllipsis = True
        Me.LabelEmgGivenName3.BackColor = System.Drawing.Color.Transparent
    End Sub
End Class
