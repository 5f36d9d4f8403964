Partial Class UserControlPriority
    Inherits System.Windows.Forms.UserControl

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'LabelLocalInputExtAtt6
        '
        Me.LabelLocalInputExtAtt6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt6.Name = "LabelLocalInputExtAtt6"
        Me.LabelLocalInputExtAtt6.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt6.TabIndex = 12
        Me.LabelLocalInputExtAtt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt6
        '
        Me.LabelLocalInputAtt6.AutoEllipsis = True
        Me.LabelLocalInputAtt6.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt6.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt6.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt6.Name = "LabelLocalInputAtt6"
        Me.LabelLocalInputAtt6.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt6.TabIndex = 11
        Me.LabelLocalInputAtt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName6
        '
        Me.LabelLocalInputGivenName6.AutoEllipsis = True
        Me.LabelLocalInputGivenName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName6.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName6.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName6.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName6.Name = "LabelLocalInputGivenName6"
        Me.LabelLocalInputGivenName6.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName6.TabIndex = 3
        Me.LabelLocalInputGivenName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority6
        '
        Me.ComboBoxLocalInputPriority6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority6.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority6.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority6.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority6.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority6.Name = "ComboBoxLocalInputPriority6"
        Me.ComboBoxLocalInputPriority6.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority6.TabIndex = 1
        Me.ComboBoxLocalInputPriority6.Tag = "5"
        '
        'LabelLocalInputName6
        '
        Me.LabelLocalInputName6.AutoEllipsis = True
        Me.LabelLocalInputName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName6.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName6.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName6.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName6.Name = "LabelLocalInputName6"
        Me.LabelLocalInputName6.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName6.TabIndex = 0
        Me.LabelLocalInputName6.Text = "Label20"
        Me.LabelLocalInputName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLocalInputnRow5
        '
        Me.PanelLocalInputnRow5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow5.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow5.Controls.Add(Me.LabelLocalInputMstVol5)
        Me.PanelLocalInputnRow5.Controls.Add(Me.LabelLocalInputExtAtt5)
        Me.PanelLocalInputnRow5.Controls.Add(Me.LabelLocalInputAtt5)
        Me.PanelLocalInputnRow5.Controls.Add(Me.LabelLocalInputGivenName5)
        Me.PanelLocalInputnRow5.Controls.Add(Me.ComboBoxLocalInputPriority5)
        Me.PanelLocalInputnRow5.Controls.Add(Me.LabelLocalInputName5)
        Me.PanelLocalInputnRow5.Location = New System.Drawing.Point(5, 603)
        Me.PanelLocalInputnRow5.Name = "PanelLocalInputnRow5"
        Me.PanelLocalInputnRow5.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow5.TabIndex = 25
        '
        'LabelLocalInputMstVol5
        '
        Me.LabelLocalInputMstVol5.AutoEllipsis = True
        Me.LabelLocalInputMstVol5.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol5.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol5.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol5.Name = "LabelLocalInputMstVol5"
        Me.LabelLocalInputMstVol5.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol5.TabIndex = 13
        Me.LabelLocalInputMstVol5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt5
        '
        Me.LabelLocalInputExtAtt5.AutoEllipsis = True
        Me.LabelLocalInputExtAtt5.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt5.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt5.Location = New System.Drawing.Point(620, 5)
        Me.LabelLocalInputExtAtt5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt5.Name = "LabelLocalInputExtAtt5"
        Me.LabelLocalInputExtAtt5.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt5.TabIndex = 12
        Me.LabelLocalInputExtAtt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt5
        '
        Me.LabelLocalInputAtt5.AutoEllipsis = True
        Me.LabelLocalInputAtt5.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt5.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt5.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt5.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt5.Name = "LabelLocalInputAtt5"
        Me.LabelLocalInputAtt5.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt5.TabIndex = 11
        Me.LabelLocalInputAtt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName5
        '
        Me.LabelLocalInputGivenName5.AutoEllipsis = True
        Me.LabelLocalInputGivenName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName5.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName5.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName5.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName5.Name = "LabelLocalInputGivenName5"
        Me.LabelLocalInputGivenName5.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName5.TabIndex = 3
        Me.LabelLocalInputGivenName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority5
        '
        Me.ComboBoxLocalInputPriority5.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority5.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority5.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority5.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority5.Name = "ComboBoxLocalInputPriority5"
        Me.ComboBoxLocalInputPriority5.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority5.TabIndex = 1
        Me.ComboBoxLocalInputPriority5.Tag = "4"
        '
        'LabelLocalInputName5
        '
        Me.LabelLocalInputName5.AutoEllipsis = True
        Me.LabelLocalInputName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName5.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName5.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName5.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName5.Name = "LabelLocalInputName5"
        Me.LabelLocalInputName5.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName5.TabIndex = 0
        Me.LabelLocalInputName5.Text = "Label20"
        Me.LabelLocalInputName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLocalInputnRow4
        '
        Me.PanelLocalInputnRow4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow4.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow4.Controls.Add(Me.LabelLocalInputMstVol4)
        Me.PanelLocalInputnRow4.Controls.Add(Me.LabelLocalInputExtAtt4)
        Me.PanelLocalInputnRow4.Controls.Add(Me.LabelLocalInputAtt4)
        Me.PanelLocalInputnRow4.Controls.Add(Me.LabelLocalInputGivenName4)
        Me.PanelLocalInputnRow4.Controls.Add(Me.ComboBoxLocalInputPriority4)
        Me.PanelLocalInputnRow4.Controls.Add(Me.LabelLocalInputName4)
        Me.PanelLocalInputnRow4.Location = New System.Drawing.Point(5, 573)
        Me.PanelLocalInputnRow4.Name = "PanelLocalInputnRow4"
        Me.PanelLocalInputnRow4.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow4.TabIndex = 24
        '
        'LabelLocalInputMstVol4
        '
        Me.LabelLocalInputMstVol4.AutoEllipsis = True
        Me.LabelLocalInputMstVol4.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol4.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol4.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol4.Name = "LabelLocalInputMstVol4"
        Me.LabelLocalInputMstVol4.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol4.TabIndex = 13
        Me.LabelLocalInputMstVol4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt4
        '
        Me.LabelLocalInputExtAtt4.AutoEllipsis = True
        Me.LabelLocalInputExtAtt4.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt4.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt4.Location = New System.Drawing.Point(620, 5)
        Me.LabelLocalInputExtAtt4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt4.Name = "LabelLocalInputExtAtt4"
        Me.LabelLocalInputExtAtt4.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt4.TabIndex = 12
        Me.LabelLocalInputExtAtt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt4
        '
        Me.LabelLocalInputAtt4.AutoEllipsis = True
        Me.LabelLocalInputAtt4.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt4.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt4.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt4.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt4.Name = "LabelLocalInputAtt4"
        Me.LabelLocalInputAtt4.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt4.TabIndex = 11
        Me.LabelLocalInputAtt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName4
        '
        Me.LabelLocalInputGivenName4.AutoEllipsis = True
        Me.LabelLocalInputGivenName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName4.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName4.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName4.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName4.Name = "LabelLocalInputGivenName4"
        Me.LabelLocalInputGivenName4.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName4.TabIndex = 3
        Me.LabelLocalInputGivenName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority4
        '
        Me.ComboBoxLocalInputPriority4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority4.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority4.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority4.Name = "ComboBoxLocalInputPriority4"
        Me.ComboBoxLocalInputPriority4.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority4.TabIndex = 1
        Me.ComboBoxLocalInputPriority4.Tag = "3"
        '
        'LabelLocalInputName4
        '
        Me.LabelLocalInputName4.AutoEllipsis = True
        Me.LabelLocalInputName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName4.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName4.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName4.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName4.Name = "LabelLocalInputName4"
        Me.LabelLocalInputName4.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName4.TabIndex = 0
        Me.LabelLocalInputName4.Text = "Label20"
        Me.LabelLocalInputName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLocalInputnRow3
        '
        Me.PanelLocalInputnRow3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow3.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow3.Controls.Add(Me.LabelLocalInputMstVol3)
        Me.PanelLocalInputnRow3.Controls.Add(Me.LabelLocalInputExtAtt3)
        Me.PanelLocalInputnRow3.Controls.Add(Me.LabelLocalInputAtt3)
        Me.PanelLocalInputnRow3.Controls.Add(Me.LabelLocalInputGivenName3)
        Me.PanelLocalInputnRow3.Controls.Add(Me.ComboBoxLocalInputPriority3)
        Me.PanelLocalInputnRow3.Controls.Add(Me.LabelLocalInputName3)
        Me.PanelLocalInputnRow3.Location = New System.Drawing.Point(5, 543)
        Me.PanelLocalInputnRow3.Name = "PanelLocalInputnRow3"
        Me.PanelLocalInputnRow3.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow3.TabIndex = 23
        '
        'LabelLocalInputMstVol3
        '
        Me.LabelLocalInputMstVol3.AutoEllipsis = True
        Me.LabelLocalInputMstVol3.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol3.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol3.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol3.Name = "LabelLocalInputMstVol3"
        Me.LabelLocalInputMstVol3.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol3.TabIndex = 13
        Me.LabelLocalInputMstVol3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt3
        '
        Me.LabelLocalInputExtAtt3.AutoEllipsis = True
        Me.LabelLocalInputExtAtt3.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt3.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt3.Location = New System.Drawing.Point(620, 5)
        Me.LabelLocalInputExtAtt3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt3.Name = "LabelLocalInputExtAtt3"
        Me.LabelLocalInputExtAtt3.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt3.TabIndex = 12
        Me.LabelLocalInputExtAtt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt3
        '
        Me.LabelLocalInputAtt3.AutoEllipsis = True
        Me.LabelLocalInputAtt3.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt3.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt3.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt3.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt3.Name = "LabelLocalInputAtt3"
        Me.LabelLocalInputAtt3.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt3.TabIndex = 11
        Me.LabelLocalInputAtt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName3
        '
        Me.LabelLocalInputGivenName3.AutoEllipsis = True
        Me.LabelLocalInputGivenName3.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName3.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName3.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName3.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName3.Name = "LabelLocalInputGivenName3"
        Me.LabelLocalInputGivenName3.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName3.TabIndex = 3
        Me.LabelLocalInputGivenName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority3
        '
        Me.ComboBoxLocalInputPriority3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority3.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority3.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority3.Name = "ComboBoxLocalInputPriority3"
        Me.ComboBoxLocalInputPriority3.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority3.TabIndex = 1
        Me.ComboBoxLocalInputPriority3.Tag = "2"
        '
        'LabelLocalInputName3
        '
        Me.LabelLocalInputName3.AutoEllipsis = True
        Me.LabelLocalInputName3.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName3.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName3.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName3.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName3.Name = "LabelLocalInputName3"
        Me.LabelLocalInputName3.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName3.TabIndex = 0
        Me.LabelLocalInputName3.Text = "Label20"
        Me.LabelLocalInputName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLocalInputnRow2
        '
        Me.PanelLocalInputnRow2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow2.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow2.Controls.Add(Me.LabelLocalInputMstVol2)
        Me.PanelLocalInputnRow2.Controls.Add(Me.LabelLocalInputExtAtt2)
        Me.PanelLocalInputnRow2.Controls.Add(Me.LabelLocalInputAtt2)
        Me.PanelLocalInputnRow2.Controls.Add(Me.LabelLocalInputGivenName2)
        Me.PanelLocalInputnRow2.Controls.Add(Me.ComboBoxLocalInputPriority2)
        Me.PanelLocalInputnRow2.Controls.Add(Me.LabelLocalInputName2)
        Me.PanelLocalInputnRow2.Location = New System.Drawing.Point(5, 513)
        Me.PanelLocalInputnRow2.Name = "PanelLocalInputnRow2"
        Me.PanelLocalInputnRow2.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow2.TabIndex = 22
        '
        'LabelLocalInputMstVol2
        '
        Me.LabelLocalInputMstVol2.AutoEllipsis = True
        Me.LabelLocalInputMstVol2.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol2.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol2.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol2.Name = "LabelLocalInputMstVol2"
        Me.LabelLocalInputMstVol2.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol2.TabIndex = 13
        Me.LabelLocalInputMstVol2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt2
        '
        Me.LabelLocalInputExtAtt2.AutoEllipsis = True
        Me.LabelLocalInputExtAtt2.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt2.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt2.Location = New System.Drawing.Point(620, 5)
        Me.LabelLocalInputExtAtt2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt2.Name = "LabelLocalInputExtAtt2"
        Me.LabelLocalInputExtAtt2.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt2.TabIndex = 12
        Me.LabelLocalInputExtAtt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt2
        '
        Me.LabelLocalInputAtt2.AutoEllipsis = True
        Me.LabelLocalInputAtt2.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt2.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt2.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt2.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt2.Name = "LabelLocalInputAtt2"
        Me.LabelLocalInputAtt2.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt2.TabIndex = 11
        Me.LabelLocalInputAtt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName2
        '
        Me.LabelLocalInputGivenName2.AutoEllipsis = True
        Me.LabelLocalInputGivenName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName2.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName2.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName2.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName2.Name = "LabelLocalInputGivenName2"
        Me.LabelLocalInputGivenName2.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName2.TabIndex = 3
        Me.LabelLocalInputGivenName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority2
        '
        Me.ComboBoxLocalInputPriority2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority2.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority2.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority2.Name = "ComboBoxLocalInputPriority2"
        Me.ComboBoxLocalInputPriority2.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority2.TabIndex = 1
        Me.ComboBoxLocalInputPriority2.Tag = "1"
        '
        'LabelLocalInputName2
        '
        Me.LabelLocalInputName2.AutoEllipsis = True
        Me.LabelLocalInputName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName2.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName2.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName2.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName2.Name = "LabelLocalInputName2"
        Me.LabelLocalInputName2.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName2.TabIndex = 0
        Me.LabelLocalInputName2.Text = "Label20"
        Me.LabelLocalInputName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLocalInputnRow1
        '
        Me.PanelLocalInputnRow1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow1.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow1.Controls.Add(Me.LabelLocalInputMstVol1)
        Me.PanelLocalInputnRow1.Controls.Add(Me.LabelLocalInputExtAtt1)
        Me.PanelLocalInputnRow1.Controls.Add(Me.LabelLocalInputAtt1)
        Me.PanelLocalInputnRow1.Controls.Add(Me.LabelLocalInputGivenName1)
        Me.PanelLocalInputnRow1.Controls.Add(Me.ComboBoxLocalInputPriority1)
        Me.PanelLocalInputnRow1.Controls.Add(Me.LabelLocalInputName1)
        Me.PanelLocalInputnRow1.Location = New System.Drawing.Point(5, 483)
        Me.PanelLocalInputnRow1.Name = "PanelLocalInputnRow1"
        Me.PanelLocalInputnRow1.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow1.TabIndex = 21
        '
        'LabelLocalInputMstVol1
        '
        Me.LabelLocalInputMstVol1.AutoEllipsis = True
        Me.LabelLocalInputMstVol1.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol1.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol1.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol1.Name = "LabelLocalInputMstVol1"
        Me.LabelLocalInputMstVol1.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol1.TabIndex = 13
        Me.LabelLocalInputMstVol1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt1
        '
        Me.LabelLocalInputExtAtt1.AutoEllipsis = True
        Me.LabelLocalInputExtAtt1.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt1.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt1.Location = New System.Drawing.Point(620, 5)
        Me.LabelLocalInputExtAtt1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt1.Name = "LabelLocalInputExtAtt1"
        Me.LabelLocalInputExtAtt1.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt1.TabIndex = 12
        Me.LabelLocalInputExtAtt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt1
        '
        Me.LabelLocalInputAtt1.AutoEllipsis = True
        Me.LabelLocalInputAtt1.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt1.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt1.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt1.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt1.Name = "LabelLocalInputAtt1"
        Me.LabelLocalInputAtt1.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt1.TabIndex = 11
        Me.LabelLocalInputAtt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName1
        '
        Me.LabelLocalInputGivenName1.AutoEllipsis = True
        Me.LabelLocalInputGivenName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName1.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName1.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName1.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName1.Name = "LabelLocalInputGivenName1"
        Me.LabelLocalInputGivenName1.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName1.TabIndex = 3
        Me.LabelLocalInputGivenName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority1
        '
        Me.ComboBoxLocalInputPriority1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority1.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority1.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority1.Name = "ComboBoxLocalInputPriority1"
        Me.ComboBoxLocalInputPriority1.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority1.TabIndex = 1
        Me.ComboBoxLocalInputPriority1.Tag = "0"
        '
        'LabelLocalInputName1
        '
        Me.LabelLocalInputName1.AutoEllipsis = True
        Me.LabelLocalInputName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName1.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName1.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName1.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName1.Name = "LabelLocalInputName1"
        Me.LabelLocalInputName1.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName1.TabIndex = 0
        Me.LabelLocalInputName1.Text = "Label20"
        Me.LabelLocalInputName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow16
        '
        Me.PanelGenRow16.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow16.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow16.Controls.Add(Me.LabelGenMstVol16)
        Me.PanelGenRow16.Controls.Add(Me.LabelGenExtAtt16)
        Me.PanelGenRow16.Controls.Add(Me.LabelGenIntAtt16)
        Me.PanelGenRow16.Controls.Add(Me.LabelGenPriorityBgm2)
        Me.PanelGenRow16.Controls.Add(Me.LabelGenGivenName16)
        Me.PanelGenRow16.Controls.Add(Me.LabelGenName16)
        Me.PanelGenRow16.Location = New System.Drawing.Point(5, 453)
        Me.PanelGenRow16.Name = "PanelGenRow16"
        Me.PanelGenRow16.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow16.TabIndex = 16
        '
        'LabelGenMstVol16
        '
        Me.LabelGenMstVol16.AutoEllipsis = True
        Me.LabelGenMstVol16.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol16.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol16.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol16.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol16.Name = "LabelGenMstVol16"
        Me.LabelGenMstVol16.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol16.TabIndex = 13
        Me.LabelGenMstVol16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt16
        '
        Me.LabelGenExtAtt16.AutoEllipsis = True
        Me.LabelGenExtAtt16.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt16.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt16.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt16.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt16.Name = "LabelGenExtAtt16"
        Me.LabelGenExtAtt16.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt16.TabIndex = 12
        Me.LabelGenExtAtt16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt16
        '
        Me.LabelGenIntAtt16.AutoEllipsis = True
        Me.LabelGenIntAtt16.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt16.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt16.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt16.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt16.Name = "LabelGenIntAtt16"
        Me.LabelGenIntAtt16.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt16.TabIndex = 11
        Me.LabelGenIntAtt16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenPriorityBgm2
        '
        Me.LabelGenPriorityBgm2.AutoEllipsis = True
        Me.LabelGenPriorityBgm2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelGenPriorityBgm2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelGenPriorityBgm2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenPriorityBgm2.ForeColor = System.Drawing.Color.White
        Me.LabelGenPriorityBgm2.Location = New System.Drawing.Point(350, 3)
        Me.LabelGenPriorityBgm2.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelGenPriorityBgm2.Name = "LabelGenPriorityBgm2"
        Me.LabelGenPriorityBgm2.Size = New System.Drawing.Size(130, 18)
        Me.LabelGenPriorityBgm2.TabIndex = 4
        Me.LabelGenPriorityBgm2.Text = "BGM"
        Me.LabelGenPriorityBgm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName16
        '
        Me.LabelGenGivenName16.AutoEllipsis = True
        Me.LabelGenGivenName16.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName16.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName16.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName16.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName16.Name = "LabelGenGivenName16"
        Me.LabelGenGivenName16.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName16.TabIndex = 3
        Me.LabelGenGivenName16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGenName16
        '
        Me.LabelGenName16.AutoEllipsis = True
        Me.LabelGenName16.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName16.ForeColor = System.Drawing.Color.White
        Me.LabelGenName16.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName16.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName16.Name = "LabelGenName16"
        Me.LabelGenName16.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName16.TabIndex = 0
        Me.LabelGenName16.Text = "Label20"
        Me.LabelGenName16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow15
        '
        Me.PanelGenRow15.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow15.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow15.Controls.Add(Me.LabelGenMstVol15)
        Me.PanelGenRow15.Controls.Add(Me.LabelGenExtAtt15)
        Me.PanelGenRow15.Controls.Add(Me.LabelGenIntAtt15)
        Me.PanelGenRow15.Controls.Add(Me.LabelGenPriorityBgm1)
        Me.PanelGenRow15.Controls.Add(Me.LabelGenGivenName15)
        Me.PanelGenRow15.Controls.Add(Me.LabelGenName15)
        Me.PanelGenRow15.Location = New System.Drawing.Point(5, 423)
        Me.PanelGenRow15.Name = "PanelGenRow15"
        Me.PanelGenRow15.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow15.TabIndex = 15
        '
        'LabelGenMstVol15
        '
        Me.LabelGenMstVol15.AutoEllipsis = True
        Me.LabelGenMstVol15.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol15.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol15.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol15.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol15.Name = "LabelGenMstVol15"
        Me.LabelGenMstVol15.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol15.TabIndex = 13
        Me.LabelGenMstVol15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt15
        '
        Me.LabelGenExtAtt15.AutoEllipsis = True
        Me.LabelGenExtAtt15.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt15.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt15.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt15.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt15.Name = "LabelGenExtAtt15"
        Me.LabelGenExtAtt15.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt15.TabIndex = 12
        Me.LabelGenExtAtt15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt15
        '
        Me.LabelGenIntAtt15.AutoEllipsis = True
        Me.LabelGenIntAtt15.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt15.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt15.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt15.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt15.Name = "LabelGenIntAtt15"
        Me.LabelGenIntAtt15.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt15.TabIndex = 11
        Me.LabelGenIntAtt15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenPriorityBgm1
        '
        Me.LabelGenPriorityBgm1.AutoEllipsis = True
        Me.LabelGenPriorityBgm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.LabelGenPriorityBgm1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelGenPriorityBgm1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenPriorityBgm1.ForeColor = System.Drawing.Color.White
        Me.LabelGenPriorityBgm1.Location = New System.Drawing.Point(350, 3)
        Me.LabelGenPriorityBgm1.MaximumSize = New System.Drawing.Size(130, 18)
        Me.LabelGenPriorityBgm1.Name = "LabelGenPriorityBgm1"
        Me.LabelGenPriorityBgm1.Size = New System.Drawing.Size(130, 18)
        Me.LabelGenPriorityBgm1.TabIndex = 4
        Me.LabelGenPriorityBgm1.Text = "BGM"
        Me.LabelGenPriorityBgm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName15
        '
        Me.LabelGenGivenName15.AutoEllipsis = True
        Me.LabelGenGivenName15.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName15.ForeColor = System.Drawing.Color.White
        Me.LabelGenGivenName15.Location = New System.Drawing.Point(180, 5)
        Me.LabelGenGivenName15.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName15.Name = "LabelGenGivenName15"
        Me.LabelGenGivenName15.Size = New System.Drawing.Size(160, 15)
        Me.LabelGenGivenName15.TabIndex = 3
        Me.LabelGenGivenName15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGenName15
        '
        Me.LabelGenName15.AutoEllipsis = True
        Me.LabelGenName15.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName15.ForeColor = System.Drawing.Color.White
        Me.LabelGenName15.Location = New System.Drawing.Point(35, 5)
        Me.LabelGenName15.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName15.Name = "LabelGenName15"
        Me.LabelGenName15.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName15.TabIndex = 0
        Me.LabelGenName15.Text = "Label20"
        Me.LabelGenName15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGenRow14
        '
        Me.PanelGenRow14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenRow14.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelGenRow14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenRow14.Controls.Add(Me.LabelGenMstVol14)
        Me.PanelGenRow14.Controls.Add(Me.LabelGenExtAtt14)
        Me.PanelGenRow14.Controls.Add(Me.LabelGenIntAtt14)
        Me.PanelGenRow14.Controls.Add(Me.LabelGenGivenName14)
        Me.PanelGenRow14.Controls.Add(Me.ComboBoxGenPriority14)
        Me.PanelGenRow14.Controls.Add(Me.LabelGenName14)
        Me.PanelGenRow14.Location = New System.Drawing.Point(5, 393)
        Me.PanelGenRow14.Name = "PanelGenRow14"
        Me.PanelGenRow14.Size = New System.Drawing.Size(900, 27)
        Me.PanelGenRow14.TabIndex = 14
        '
        'LabelGenMstVol14
        '
        Me.LabelGenMstVol14.AutoEllipsis = True
        Me.LabelGenMstVol14.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMstVol14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMstVol14.ForeColor = System.Drawing.Color.White
        Me.LabelGenMstVol14.Location = New System.Drawing.Point(740, 5)
        Me.LabelGenMstVol14.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol14.Name = "LabelGenMstVol14"
        Me.LabelGenMstVol14.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenMstVol14.TabIndex = 13
        Me.LabelGenMstVol14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenExtAtt14
        '
        Me.LabelGenExtAtt14.AutoEllipsis = True
        Me.LabelGenExtAtt14.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExtAtt14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExtAtt14.ForeColor = System.Drawing.Color.White
        Me.LabelGenExtAtt14.Location = New System.Drawing.Point(620, 5)
        Me.LabelGenExtAtt14.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt14.Name = "LabelGenExtAtt14"
        Me.LabelGenExtAtt14.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenExtAtt14.TabIndex = 12
        Me.LabelGenExtAtt14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenIntAtt14
        '
        Me.LabelGenIntAtt14.AutoEllipsis = True
        Me.LabelGenIntAtt14.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenIntAtt14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenIntAtt14.ForeColor = System.Drawing.Color.White
        Me.LabelGenIntAtt14.Location = New System.Drawing.Point(500, 5)
        Me.LabelGenIntAtt14.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt14.Name = "LabelGenIntAtt14"
        Me.LabelGenIntAtt14.Size = New System.Drawing.Size(110, 15)
        Me.LabelGenIntAtt14.TabIndex = 11
        Me.LabelGenIntAtt14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGenGivenName14
        '
        Me.LabelGenGivenName14.AutoEllipsis = True
        Me.LabelGenGivenName14.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenGivenName14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenGivenName14.ForeColor = System.Drawing.Color.White
    End Sub

End Class
