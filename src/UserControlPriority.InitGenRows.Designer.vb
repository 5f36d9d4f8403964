Partial Class UserControlPriority
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'LabelGenGivenName14
        '
        Me.LabelGenGivenName14.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName14.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName14.Name = "LabelGenGivenName14"
        Me.LabelGenGivenName14.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName14.TabIndex = 3
        Me.LabelGenGivenName14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority14
        '
        Me.ComboBoxGenPriority14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority14.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority14.FormattingEnabled = True
        Me.ComboBoxGenPriority14.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority14.Name = "ComboBoxGenPriority14"
        Me.ComboBoxGenPriority14.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority14.TabIndex = 1
        '
        'LabelGenName14
        '
        Me.LabelGenName14.AutoEllipsis = True
        Me.LabelGenName14.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName14.ForeColor = System.Drawing.Color.White
        Me.LabelGenName14.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName14.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName14.Name = "LabelGenName14"
        Me.LabelGenName14.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName14.TabIndex = 0
        Me.LabelGenName14.Text = "Label20"
        Me.LabelGenName14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow13
        '
        Me.PanelGenRow13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow13.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow13.Controls.Add(Me.LabelGenMstVol13)
        Me.PanelGenRow13.Controls.Add(Me.LabelGenExtAtt13)
        Me.PanelGenRow13.Controls.Add(Me.LabelGenIntAtt13)
        Me.PanelGenRow13.Controls.Add(Me.LabelGenGivenName13)
        Me.PanelGenRow13.Controls.Add(Me.ComboBoxGenPriority13)
        Me.PanelGenRow13.Controls.Add(Me.LabelGenName13)
        Me.PanelGenRow13.Location = New System.Drawing.Point(5, 363)
        Me.PanelGenRow13.Name = "PanelGenRow13"
        Me.PanelGenRow13.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow13.TabIndex = 13
        '
        'LabelGenMstVol13
        '
        Me.LabelGenMstVol13.AutoEllipsis = True
        Me.LabelGenMstVol13.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol13.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol13.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol13.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol13.Name = "LabelGenMstVol13"
        Me.LabelGenMstVol13.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol13.TabIndex = 13
        Me.LabelGenMstVol13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt13
        '
        Me.LabelGenExtAtt13.AutoEllipsis = True
        Me.LabelGenExtAtt13.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt13.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt13.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt13.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt13.Name = "LabelGenExtAtt13"
        Me.LabelGenExtAtt13.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt13.TabIndex = 12
        Me.LabelGenExtAtt13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt13
        '
        Me.LabelGenIntAtt13.AutoEllipsis = True
        Me.LabelGenIntAtt13.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt13.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt13.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt13.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt13.Name = "LabelGenIntAtt13"
        Me.LabelGenIntAtt13.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt13.TabIndex = 11
        Me.LabelGenIntAtt13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName13
        '
        Me.LabelGenGivenName13.AutoEllipsis = True
        Me.LabelGenGivenName13.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName13.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName13.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName13.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName13.Name = "LabelGenGivenName13"
        Me.LabelGenGivenName13.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName13.TabIndex = 3
        Me.LabelGenGivenName13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority13
        '
        Me.ComboBoxGenPriority13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority13.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority13.FormattingEnabled = True
        Me.ComboBoxGenPriority13.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority13.Name = "ComboBoxGenPriority13"
        Me.ComboBoxGenPriority13.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority13.TabIndex = 1
        '
        'LabelGenName13
        '
        Me.LabelGenName13.AutoEllipsis = True
        Me.LabelGenName13.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName13.ForeColor = System.Drawing.Color.White
        Me.LabelGenName13.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName13.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName13.Name = "LabelGenName13"
        Me.LabelGenName13.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName13.TabIndex = 0
        Me.LabelGenName13.Text = "Label20"
        Me.LabelGenName13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow12
        '
        Me.PanelGenRow12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow12.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow12.Controls.Add(Me.LabelGenMstVol12)
        Me.PanelGenRow12.Controls.Add(Me.LabelGenExtAtt12)
        Me.PanelGenRow12.Controls.Add(Me.LabelGenIntAtt12)
        Me.PanelGenRow12.Controls.Add(Me.LabelGenGivenName12)
        Me.PanelGenRow12.Controls.Add(Me.ComboBoxGenPriority12)
        Me.PanelGenRow12.Controls.Add(Me.LabelGenName12)
        Me.PanelGenRow12.Location = New System.Drawing.Point(5, 333)
        Me.PanelGenRow12.Name = "PanelGenRow12"
        Me.PanelGenRow12.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow12.TabIndex = 12
        '
        'LabelGenMstVol12
        '
        Me.LabelGenMstVol12.AutoEllipsis = True
        Me.LabelGenMstVol12.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol12.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol12.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol12.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol12.Name = "LabelGenMstVol12"
        Me.LabelGenMstVol12.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol12.TabIndex = 13
        Me.LabelGenMstVol12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt12
        '
        Me.LabelGenExtAtt12.AutoEllipsis = True
        Me.LabelGenExtAtt12.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt12.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt12.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt12.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt12.Name = "LabelGenExtAtt12"
        Me.LabelGenExtAtt12.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt12.TabIndex = 12
        Me.LabelGenExtAtt12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt12
        '
        Me.LabelGenIntAtt12.AutoEllipsis = True
        Me.LabelGenIntAtt12.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt12.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt12.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt12.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt12.Name = "LabelGenIntAtt12"
        Me.LabelGenIntAtt12.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt12.TabIndex = 11
        Me.LabelGenIntAtt12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName12
        '
        Me.LabelGenGivenName12.AutoEllipsis = True
        Me.LabelGenGivenName12.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName12.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName12.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName12.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName12.Name = "LabelGenGivenName12"
        Me.LabelGenGivenName12.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName12.TabIndex = 3
        Me.LabelGenGivenName12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority12
        '
        Me.ComboBoxGenPriority12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority12.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority12.FormattingEnabled = True
        Me.ComboBoxGenPriority12.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority12.Name = "ComboBoxGenPriority12"
        Me.ComboBoxGenPriority12.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority12.TabIndex = 1
        '
        'LabelGenName12
        '
        Me.LabelGenName12.AutoEllipsis = True
        Me.LabelGenName12.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName12.ForeColor = System.Drawing.Color.White
        Me.LabelGenName12.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName12.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName12.Name = "LabelGenName12"
        Me.LabelGenName12.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName12.TabIndex = 0
        Me.LabelGenName12.Text = "Label20"
        Me.LabelGenName12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow11
        '
        Me.PanelGenRow11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow11.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow11.Controls.Add(Me.LabelGenMstVol11)
        Me.PanelGenRow11.Controls.Add(Me.LabelGenExtAtt11)
        Me.PanelGenRow11.Controls.Add(Me.LabelGenIntAtt11)
        Me.PanelGenRow11.Controls.Add(Me.LabelGenGivenName11)
        Me.PanelGenRow11.Controls.Add(Me.ComboBoxGenPriority11)
        Me.PanelGenRow11.Controls.Add(Me.LabelGenName11)
        Me.PanelGenRow11.Location = New System.Drawing.Point(5, 303)
        Me.PanelGenRow11.Name = "PanelGenRow11"
        Me.PanelGenRow11.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow11.TabIndex = 11
        '
        'LabelGenMstVol11
        '
        Me.LabelGenMstVol11.AutoEllipsis = True
        Me.LabelGenMstVol11.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol11.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol11.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol11.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol11.Name = "LabelGenMstVol11"
        Me.LabelGenMstVol11.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol11.TabIndex = 13
        Me.LabelGenMstVol11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt11
        '
        Me.LabelGenExtAtt11.AutoEllipsis = True
        Me.LabelGenExtAtt11.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt11.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt11.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt11.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt11.Name = "LabelGenExtAtt11"
        Me.LabelGenExtAtt11.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt11.TabIndex = 12
        Me.LabelGenExtAtt11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt11
        '
        Me.LabelGenIntAtt11.AutoEllipsis = True
        Me.LabelGenIntAtt11.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt11.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt11.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt11.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt11.Name = "LabelGenIntAtt11"
        Me.LabelGenIntAtt11.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt11.TabIndex = 11
        Me.LabelGenIntAtt11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName11
        '
        Me.LabelGenGivenName11.AutoEllipsis = True
        Me.LabelGenGivenName11.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName11.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName11.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName11.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName11.Name = "LabelGenGivenName11"
        Me.LabelGenGivenName11.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName11.TabIndex = 3
        Me.LabelGenGivenName11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority11
        '
        Me.ComboBoxGenPriority11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority11.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority11.FormattingEnabled = True
        Me.ComboBoxGenPriority11.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority11.Name = "ComboBoxGenPriority11"
        Me.ComboBoxGenPriority11.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority11.TabIndex = 1
        '
        'LabelGenName11
        '
        Me.LabelGenName11.AutoEllipsis = True
        Me.LabelGenName11.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName11.ForeColor = System.Drawing.Color.White
        Me.LabelGenName11.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName11.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName11.Name = "LabelGenName11"
        Me.LabelGenName11.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName11.TabIndex = 0
        Me.LabelGenName11.Text = "Label19"
        Me.LabelGenName11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow10
        '
        Me.PanelGenRow10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow10.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow10.Controls.Add(Me.LabelGenMstVol10)
        Me.PanelGenRow10.Controls.Add(Me.LabelGenExtAtt10)
        Me.PanelGenRow10.Controls.Add(Me.LabelGenIntAtt10)
        Me.PanelGenRow10.Controls.Add(Me.LabelGenGivenName10)
        Me.PanelGenRow10.Controls.Add(Me.ComboBoxGenPriority10)
        Me.PanelGenRow10.Controls.Add(Me.LabelGenName10)
        Me.PanelGenRow10.Location = New System.Drawing.Point(5, 273)
        Me.PanelGenRow10.Name = "PanelGenRow10"
        Me.PanelGenRow10.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow10.TabIndex = 10
        '
        'LabelGenMstVol10
        '
        Me.LabelGenMstVol10.AutoEllipsis = True
        Me.LabelGenMstVol10.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol10.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol10.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol10.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol10.Name = "LabelGenMstVol10"
        Me.LabelGenMstVol10.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol10.TabIndex = 13
        Me.LabelGenMstVol10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt10
        '
        Me.LabelGenExtAtt10.AutoEllipsis = True
        Me.LabelGenExtAtt10.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt10.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt10.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt10.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt10.Name = "LabelGenExtAtt10"
        Me.LabelGenExtAtt10.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt10.TabIndex = 12
        Me.LabelGenExtAtt10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt10
        '
        Me.LabelGenIntAtt10.AutoEllipsis = True
        Me.LabelGenIntAtt10.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt10.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt10.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt10.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt10.Name = "LabelGenIntAtt10"
        Me.LabelGenIntAtt10.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt10.TabIndex = 11
        Me.LabelGenIntAtt10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName10
        '
        Me.LabelGenGivenName10.AutoEllipsis = True
        Me.LabelGenGivenName10.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName10.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName10.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName10.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName10.Name = "LabelGenGivenName10"
        Me.LabelGenGivenName10.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName10.TabIndex = 3
        Me.LabelGenGivenName10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority10
        '
        Me.ComboBoxGenPriority10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority10.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority10.FormattingEnabled = True
        Me.ComboBoxGenPriority10.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority10.Name = "ComboBoxGenPriority10"
        Me.ComboBoxGenPriority10.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority10.TabIndex = 1
        '
        'LabelGenName10
        '
        Me.LabelGenName10.AutoEllipsis = True
        Me.LabelGenName10.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName10.ForeColor = System.Drawing.Color.White
        Me.LabelGenName10.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName10.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName10.Name = "LabelGenName10"
        Me.LabelGenName10.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName10.TabIndex = 0
        Me.LabelGenName10.Text = "Label18"
        Me.LabelGenName10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow9
        '
        Me.PanelGenRow9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow9.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow9.Controls.Add(Me.LabelGenMstVol9)
        Me.PanelGenRow9.Controls.Add(Me.LabelGenExtAtt9)
        Me.PanelGenRow9.Controls.Add(Me.LabelGenIntAtt9)
        Me.PanelGenRow9.Controls.Add(Me.LabelGenGivenName9)
        Me.PanelGenRow9.Controls.Add(Me.ComboBoxGenPriority9)
        Me.PanelGenRow9.Controls.Add(Me.LabelGenName9)
        Me.PanelGenRow9.Location = New System.Drawing.Point(5, 243)
        Me.PanelGenRow9.Name = "PanelGenRow9"
        Me.PanelGenRow9.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow9.TabIndex = 9
        '
        'LabelGenMstVol9
        '
        Me.LabelGenMstVol9.AutoEllipsis = True
        Me.LabelGenMstVol9.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol9.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol9.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol9.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol9.Name = "LabelGenMstVol9"
        Me.LabelGenMstVol9.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol9.TabIndex = 13
        Me.LabelGenMstVol9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt9
        '
        Me.LabelGenExtAtt9.AutoEllipsis = True
        Me.LabelGenExtAtt9.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt9.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt9.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt9.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt9.Name = "LabelGenExtAtt9"
        Me.LabelGenExtAtt9.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt9.TabIndex = 12
        Me.LabelGenExtAtt9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt9
        '
        Me.LabelGenIntAtt9.AutoEllipsis = True
        Me.LabelGenIntAtt9.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt9.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt9.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt9.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt9.Name = "LabelGenIntAtt9"
        Me.LabelGenIntAtt9.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt9.TabIndex = 11
        Me.LabelGenIntAtt9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName9
        '
        Me.LabelGenGivenName9.AutoEllipsis = True
        Me.LabelGenGivenName9.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName9.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName9.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName9.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName9.Name = "LabelGenGivenName9"
        Me.LabelGenGivenName9.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName9.TabIndex = 3
        Me.LabelGenGivenName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority9
        '
        Me.ComboBoxGenPriority9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority9.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority9.FormattingEnabled = True
        Me.ComboBoxGenPriority9.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority9.Name = "ComboBoxGenPriority9"
        Me.ComboBoxGenPriority9.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority9.TabIndex = 1
        '
        'LabelGenName9
        '
        Me.LabelGenName9.AutoEllipsis = True
        Me.LabelGenName9.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName9.ForeColor = System.Drawing.Color.White
        Me.LabelGenName9.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName9.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName9.Name = "LabelGenName9"
        Me.LabelGenName9.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName9.TabIndex = 0
        Me.LabelGenName9.Text = "Label17"
        Me.LabelGenName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow8
        '
        Me.PanelGenRow8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow8.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow8.Controls.Add(Me.LabelGenMstVol8)
        Me.PanelGenRow8.Controls.Add(Me.LabelGenExtAtt8)
        Me.PanelGenRow8.Controls.Add(Me.LabelGenIntAtt8)
        Me.PanelGenRow8.Controls.Add(Me.LabelGenGivenName8)
        Me.PanelGenRow8.Controls.Add(Me.ComboBoxGenPriority8)
        Me.PanelGenRow8.Controls.Add(Me.LabelGenName8)
        Me.PanelGenRow8.Location = New System.Drawing.Point(5, 213)
        Me.PanelGenRow8.Name = "PanelGenRow8"
        Me.PanelGenRow8.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow8.TabIndex = 8
        '
        'LabelGenMstVol8
        '
        Me.LabelGenMstVol8.AutoEllipsis = True
        Me.LabelGenMstVol8.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol8.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol8.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol8.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol8.Name = "LabelGenMstVol8"
        Me.LabelGenMstVol8.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol8.TabIndex = 13
        Me.LabelGenMstVol8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt8
        '
        Me.LabelGenExtAtt8.AutoEllipsis = True
        Me.LabelGenExtAtt8.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt8.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt8.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt8.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt8.Name = "LabelGenExtAtt8"
        Me.LabelGenExtAtt8.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt8.TabIndex = 12
        Me.LabelGenExtAtt8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt8
        '
        Me.LabelGenIntAtt8.AutoEllipsis = True
        Me.LabelGenIntAtt8.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt8.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt8.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt8.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt8.Name = "LabelGenIntAtt8"
        Me.LabelGenIntAtt8.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt8.TabIndex = 11
        Me.LabelGenIntAtt8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName8
        '
        Me.LabelGenGivenName8.AutoEllipsis = True
        Me.LabelGenGivenName8.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName8.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName8.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName8.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName8.Name = "LabelGenGivenName8"
        Me.LabelGenGivenName8.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName8.TabIndex = 3
        Me.LabelGenGivenName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority8
        '
        Me.ComboBoxGenPriority8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority8.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority8.FormattingEnabled = True
        Me.ComboBoxGenPriority8.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority8.Name = "ComboBoxGenPriority8"
        Me.ComboBoxGenPriority8.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority8.TabIndex = 1
        '
        'LabelGenName8
        '
        Me.LabelGenName8.AutoEllipsis = True
        Me.LabelGenName8.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName8.ForeColor = System.Drawing.Color.White
        Me.LabelGenName8.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName8.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName8.Name = "LabelGenName8"
        Me.LabelGenName8.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName8.TabIndex = 0
        Me.LabelGenName8.Text = "Label16"
        Me.LabelGenName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow7
        '
        Me.PanelGenRow7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow7.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow7.Controls.Add(Me.LabelGenMstVol7)
        Me.PanelGenRow7.Controls.Add(Me.LabelGenExtAtt7)
        Me.PanelGenRow7.Controls.Add(Me.LabelGenIntAtt7)
        Me.PanelGenRow7.Controls.Add(Me.LabelGenGivenName7)
        Me.PanelGenRow7.Controls.Add(Me.ComboBoxGenPriority7)
        Me.PanelGenRow7.Controls.Add(Me.LabelGenName7)
        Me.PanelGenRow7.Location = New System.Drawing.Point(5, 183)
        Me.PanelGenRow7.Name = "PanelGenRow7"
        Me.PanelGenRow7.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow7.TabIndex = 7
        '
        'LabelGenMstVol7
        '
        Me.LabelGenMstVol7.AutoEllipsis = True
        Me.LabelGenMstVol7.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol7.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol7.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol7.Name = "LabelGenMstVol7"
        Me.LabelGenMstVol7.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol7.TabIndex = 13
        Me.LabelGenMstVol7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt7
        '
        Me.LabelGenExtAtt7.AutoEllipsis = True
        Me.LabelGenExtAtt7.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt7.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt7.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt7.Name = "LabelGenExtAtt7"
        Me.LabelGenExtAtt7.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt7.TabIndex = 12
        Me.LabelGenExtAtt7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt7
        '
        Me.LabelGenIntAtt7.AutoEllipsis = True
        Me.LabelGenIntAtt7.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt7.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt7.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt7.Name = "LabelGenIntAtt7"
        Me.LabelGenIntAtt7.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt7.TabIndex = 11
        Me.LabelGenIntAtt7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName7
        '
        Me.LabelGenGivenName7.AutoEllipsis = True
        Me.LabelGenGivenName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName7.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName7.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName7.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName7.Name = "LabelGenGivenName7"
        Me.LabelGenGivenName7.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName7.TabIndex = 3
        Me.LabelGenGivenName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority7
        '
        Me.ComboBoxGenPriority7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority7.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority7.FormattingEnabled = True
        Me.ComboBoxGenPriority7.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority7.Name = "ComboBoxGenPriority7"
        Me.ComboBoxGenPriority7.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority7.TabIndex = 1
        '
        'LabelGenName7
        '
        Me.LabelGenName7.AutoEllipsis = True
        Me.LabelGenName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName7.ForeColor = System.Drawing.Color.White
        Me.LabelGenName7.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName7.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName7.Name = "LabelGenName7"
        Me.LabelGenName7.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName7.TabIndex = 0
        Me.LabelGenName7.Text = "Label15"
        Me.LabelGenName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow6
        '
        Me.PanelGenRow6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow6.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow6.Controls.Add(Me.LabelGenMstVol6)
        Me.PanelGenRow6.Controls.Add(Me.LabelGenExtAtt6)
        Me.PanelGenRow6.Controls.Add(Me.LabelGenIntAtt6)
        Me.PanelGenRow6.Controls.Add(Me.LabelGenGivenName6)
        Me.PanelGenRow6.Controls.Add(Me.ComboBoxGenPriority6)
        Me.PanelGenRow6.Controls.Add(Me.LabelGenName6)
        Me.PanelGenRow6.Location = New System.Drawing.Point(5, 153)
        Me.PanelGenRow6.Name = "PanelGenRow6"
        Me.PanelGenRow6.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow6.TabIndex = 6
        '
        'LabelGenMstVol6
        '
        Me.LabelGenMstVol6.AutoEllipsis = True
        Me.LabelGenMstVol6.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol6.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol6.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol6.Name = "LabelGenMstVol6"
        Me.LabelGenMstVol6.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol6.TabIndex = 13
        Me.LabelGenMstVol6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt6
        '
        Me.LabelGenExtAtt6.AutoEllipsis = True
        Me.LabelGenExtAtt6.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt6.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt6.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt6.Name = "LabelGenExtAtt6"
        Me.LabelGenExtAtt6.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt6.TabIndex = 12
        Me.LabelGenExtAtt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt6
        '
        Me.LabelGenIntAtt6.AutoEllipsis = True
        Me.LabelGenIntAtt6.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt6.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt6.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt6.Name = "LabelGenIntAtt6"
        Me.LabelGenIntAtt6.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt6.TabIndex = 11
        Me.LabelGenIntAtt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName6
        '
        Me.LabelGenGivenName6.AutoEllipsis = True
        Me.LabelGenGivenName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName6.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName6.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName6.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName6.Name = "LabelGenGivenName6"
        Me.LabelGenGivenName6.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName6.TabIndex = 3
        Me.LabelGenGivenName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxGenPriority6
        '
        Me.ComboBoxGenPriority6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxGenPriority6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGenPriority6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGenPriority6.ForeColor = System.Drawing.Color.White
        Me.ComboBoxGenPriority6.FormattingEnabled = True
        Me.ComboBoxGenPriority6.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxGenPriority6.Name = "ComboBoxGenPriority6"
        Me.ComboBoxGenPriority6.Size = New System.Drawing.Size(135, 23)
        Me.ComboBoxGenPriority6.TabIndex = 1
        '
        'LabelGenName6
        '
        Me.LabelGenName6.AutoEllipsis = True
        Me.LabelGenName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName6.ForeColor = System.Drawing.Color.White
        Me.LabelGenName6.Location = New System.Drawing.Point(34, 5)
        Me.LabelGenName6.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName6.Name = "LabelGenName6"
        Me.LabelGenName6.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName6.TabIndex = 0
        Me.LabelGenName6.Text = "Label14"
        Me.LabelGenName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow5
        '
        Me.PanelGenRow5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow5.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow5.Controls.Add(Me.LabelGenMstVol5)
        Me.PanelGenRow5.Controls.Add(Me.LabelGenExtAtt5)
        Me.PanelGenRow5.Controls.Add(Me.LabelGenIntAtt5)
        Me.PanelGenRow5.Controls.Add(Me.LabelGenGivenName5)
        Me.PanelGenRow5.Controls.Add(Me.ComboBoxGenPriority5)
        Me.PanelGenRow5.Controls.Add(Me.LabelGenName5)
        Me.PanelGenRow5.Location = New System.Drawing.Point(5, 123)
        Me.PanelGenRow5.Name = "PanelGenRow5"
        Me.PanelGenRow5.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow5.TabIndex = 5
        '
        'LabelGenMstVol5
        '
        Me.LabelGenMstVol5.AutoEllipsis = True
        Me.LabelGenMstVol5.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol5.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol5.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol5.Name = "LabelGenMstVol5"
        Me.LabelGenMstVol5.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol5.TabIndex = 13
        Me.LabelGenMstVol5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt5
        '
        Me.LabelGenExtAtt5.AutoEllipsis = True
        Me.LabelGenExtAtt5.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt5.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt5.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt5.Name = "LabelGenExtAtt5"
        Me.LabelGenExtAtt5.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt5.TabIndex = 12
        Me.LabelGenExtAtt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt5
        '
        Me.LabelGenIntAtt5.AutoEllipsis = True
        Me.LabelGenIntAtt5.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt5.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt5.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt5.Name = "LabelGenIntAtt5"
        Me.LabelGenIntAtt5.Size = New System.Drawing.Size(110, 15)
    End Sub
End Class
