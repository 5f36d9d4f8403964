<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlOperation
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure Is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBack = New System.Windows.Forms.Panel
        Me.PanelPage = New System.Windows.Forms.Panel
        Me.PanelData = New System.Windows.Forms.Panel
        Me.UserControlInputEvent1 = New VM3000.UserControlInputEvent
        Me.PanelEmgSwitch = New System.Windows.Forms.Panel
        Me.PanelDispReset = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelDispResetSw = New System.Windows.Forms.Label
        Me.PictureBoxDispResetSw = New System.Windows.Forms.PictureBox
        Me.LabelDispReset = New System.Windows.Forms.Label
        Me.LabelEmgSwitchDisp = New System.Windows.Forms.Label
        Me.LabelDispEvacuate = New System.Windows.Forms.Label
        Me.PanelDispEvacuate = New System.Windows.Forms.Panel
        Me.PanelDispEvacuateSw = New System.Windows.Forms.Panel
        Me.LabelDispEvacuateSw = New System.Windows.Forms.Label
        Me.PictureBoxDispEvacuateSw = New System.Windows.Forms.PictureBox
        Me.PanelDispAlert = New System.Windows.Forms.Panel
        Me.PanelDispAlertSw = New System.Windows.Forms.Panel
        Me.LabelDispAlertSw = New System.Windows.Forms.Label
        Me.PictureBoxDispAlertSw = New System.Windows.Forms.PictureBox
        Me.LabelDispAlert = New System.Windows.Forms.Label
        Me.LabelDispEmergency = New System.Windows.Forms.Label
        Me.PanelDispEmergency = New System.Windows.Forms.Panel
        Me.PanelDispEmergencySw = New System.Windows.Forms.Panel
        Me.LabelDispEmergencySw = New System.Windows.Forms.Label
        Me.PictureBoxDispEmergencySw = New System.Windows.Forms.PictureBox
        Me.PanelRMHeader = New System.Windows.Forms.Panel
        Me.LabelPrevious = New System.Windows.Forms.Label
        Me.ButtonPagePrevious = New System.Windows.Forms.Button
        Me.ButtonPageNext = New System.Windows.Forms.Button
        Me.LabelNext = New System.Windows.Forms.Label
        Me.PanelOperationSubMenu3Row = New System.Windows.Forms.Panel
        Me.ButtonRmPrevious = New System.Windows.Forms.Button
        Me.ButtonRmNext = New System.Windows.Forms.Button
        Me.LabelGenEmg = New System.Windows.Forms.Label
        Me.LabelOperationExtendedRmNumber = New System.Windows.Forms.Label
        Me.LabelOperationRmType = New System.Windows.Forms.Label
        Me.LabelOperationRmVaVe = New System.Windows.Forms.Label
        Me.ComboBoxOperationExtendedRmNumber = New System.Windows.Forms.ComboBox
        Me.ComboBoxOperationRmType = New System.Windows.Forms.ComboBox
        Me.PanelUnitHeader = New System.Windows.Forms.Panel
        Me.PanelOperationSubMenu2Row = New System.Windows.Forms.Panel
        Me.ButtonUnitNext = New System.Windows.Forms.Button
        Me.ButtonUnitPrevious = New System.Windows.Forms.Button
        Me.ComboBoxOperationVaVe = New System.Windows.Forms.ComboBox
        Me.LabelOperationVaVe = New System.Windows.Forms.Label
        Me.PanelHeader = New System.Windows.Forms.Panel
        Me.PanelMenuOperation = New System.Windows.Forms.Panel
        Me.ButtonOperationMenuGen = New System.Windows.Forms.Button
        Me.ButtonOperationMenuEmg = New System.Windows.Forms.Button
        Me.ButtonOperationMenuRm = New System.Windows.Forms.Button
        Me.LabelOperationMenuMain = New System.Windows.Forms.Label
        Me.PanelEmgTalkChime = New System.Windows.Forms.Panel
        Me.ComboBoxEmgTalkChime = New System.Windows.Forms.ComboBox
        Me.LabelEmgTalkChime = New System.Windows.Forms.Label
        Me.PanelBack.SuspendLayout()
        Me.PanelPage.SuspendLayout()
        Me.PanelData.SuspendLayout()
        Me.PanelEmgSwitch.SuspendLayout()
        Me.PanelDispReset.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxDispResetSw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDispEvacuate.SuspendLayout()
        Me.PanelDispEvacuateSw.SuspendLayout()
        CType(Me.PictureBoxDispEvacuateSw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDispAlert.SuspendLayout()
        Me.PanelDispAlertSw.SuspendLayout()
        CType(Me.PictureBoxDispAlertSw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDispEmergency.SuspendLayout()
        Me.PanelDispEmergencySw.SuspendLayout()
        CType(Me.PictureBoxDispEmergencySw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRMHeader.SuspendLayout()
        Me.PanelOperationSubMenu3Row.SuspendLayout()
        Me.PanelUnitHeader.SuspendLayout()
        Me.PanelOperationSubMenu2Row.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.PanelMenuOperation.SuspendLayout()
        Me.PanelEmgTalkChime.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBack
        '
        Me.PanelBack.BackgroundImage = My.Resources.Resources.panel_operation_rm2
        Me.PanelBack.Controls.Add(Me.PanelPage)
        Me.PanelBack.Location = New System.Drawing.Point(0, 0)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(959, 602)
        Me.PanelBack.TabIndex = 1
        '
        'PanelPage
        '
        Me.PanelPage.Controls.Add(Me.PanelData)
        Me.PanelPage.Controls.Add(Me.PanelHeader)
        Me.PanelPage.Location = New System.Drawing.Point(3, 3)
        Me.PanelPage.Name = "PanelPage"
        Me.PanelPage.Size = New System.Drawing.Size(950, 596)
        Me.PanelPage.TabIndex = 1
        '
        'PanelData
        '
        Me.PanelData.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelData.BackgroundImage = My.Resources.Resources.panel_operation_body
        Me.PanelData.Controls.Add(Me.UserControlInputEvent1)
        Me.PanelData.Controls.Add(Me.PanelEmgSwitch)
        Me.PanelData.Controls.Add(Me.PanelRMHeader)
        Me.PanelData.Controls.Add(Me.PanelUnitHeader)
        Me.PanelData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelData.Location = New System.Drawing.Point(0, 67)
        Me.PanelData.Name = "PanelData"
        Me.PanelData.Size = New System.Drawing.Size(950, 529)
        Me.PanelData.TabIndex = 1
        Me.PanelData.Visible = False
        '
        'UserControlInputEvent1
        '
        Me.UserControlInputEvent1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.UserControlInputEvent1.Data = Nothing
        Me.UserControlInputEvent1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserControlInputEvent1.Location = New System.Drawing.Point(0, 269)
        Me.UserControlInputEvent1.Name = "UserControlInputEvent1"
        Me.UserControlInputEvent1.Size = New System.Drawing.Size(950, 523)
        Me.UserControlInputEvent1.TabIndex = 28
        '
        'PanelEmgSwitch
        '
        Me.PanelEmgSwitch.Controls.Add(Me.PanelDispReset)
        Me.PanelEmgSwitch.Controls.Add(Me.LabelDispReset)
        Me.PanelEmgSwitch.Controls.Add(Me.LabelEmgSwitchDisp)
        Me.PanelEmgSwitch.Controls.Add(Me.LabelDispEvacuate)
        Me.PanelEmgSwitch.Controls.Add(Me.PanelDispEvacuate)
        Me.PanelEmgSwitch.Controls.Add(Me.PanelDispAlert)
        Me.PanelEmgSwitch.Controls.Add(Me.LabelDispAlert)
        Me.PanelEmgSwitch.Controls.Add(Me.LabelDispEmergency)
        Me.PanelEmgSwitch.Controls.Add(Me.PanelDispEmergency)
        Me.PanelEmgSwitch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEmgSwitch.Location = New System.Drawing.Point(0, 107)
        Me.PanelEmgSwitch.Name = "PanelEmgSwitch"
        Me.PanelEmgSwitch.Size = New System.Drawing.Size(950, 162)
        Me.PanelEmgSwitch.TabIndex = 27
        '
        'PanelDispReset
        '
        Me.PanelDispReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelDispReset.BackgroundImage = My.Resources.Resources.panel_sw_select_operation
        Me.PanelDispReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelDispReset.Controls.Add(Me.Panel2)
        Me.PanelDispReset.Location = New System.Drawing.Point(170, 127)
        Me.PanelDispReset.Name = "PanelDispReset"
        Me.PanelDispReset.Size = New System.Drawing.Size(280, 25)
        Me.PanelDispReset.TabIndex = 36
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.LabelDispResetSw)
        Me.Panel2.Controls.Add(Me.PictureBoxDispResetSw)
        Me.Panel2.Location = New System.Drawing.Point(19, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 15)
        Me.Panel2.TabIndex = 4
        '
        'LabelDispResetSw
        '
        Me.LabelDispResetSw.AutoEllipsis = True
        Me.LabelDispResetSw.BackColor = System.Drawing.Color.Transparent
        Me.LabelDispResetSw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelDispResetSw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelDispResetSw.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispResetSw.ForeColor = System.Drawing.Color.White
        Me.LabelDispResetSw.Location = New System.Drawing.Point(15, 0)
        Me.LabelDispResetSw.MaximumSize = New System.Drawing.Size(240, 15)
        Me.LabelDispResetSw.MinimumSize = New System.Drawing.Size(240, 15)
        Me.LabelDispResetSw.Name = "LabelDispResetSw"
        Me.LabelDispResetSw.Size = New System.Drawing.Size(240, 15)
        Me.LabelDispResetSw.TabIndex = 1
        Me.LabelDispResetSw.Text = "Reset"
        '
        'PictureBoxDispResetSw
        '
        Me.PictureBoxDispResetSw.BackgroundImage = My.Resources.Resources.radio_button_on
        Me.PictureBoxDispResetSw.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxDispResetSw.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxDispResetSw.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxDispResetSw.Name = "PictureBoxDispResetSw"
        Me.PictureBoxDispResetSw.Size = New System.Drawing.Size(15, 15)
        Me.PictureBoxDispResetSw.TabIndex = 0
        Me.PictureBoxDispResetSw.TabStop = False
        '
        'LabelDispReset
        '
        Me.LabelDispReset.AutoEllipsis = True
        Me.LabelDispReset.BackColor = System.Drawing.Color.Transparent
        Me.LabelDispReset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispReset.ForeColor = System.Drawing.Color.White
        Me.LabelDispReset.Location = New System.Drawing.Point(16, 131)
        Me.LabelDispReset.MaximumSize = New System.Drawing.Size(150, 16)
        Me.LabelDispReset.Name = "LabelDispReset"
        Me.LabelDispReset.Size = New System.Drawing.Size(150, 16)
        Me.LabelDispReset.TabIndex = 37
        Me.LabelDispReset.Text = "Reset"
        '
        'LabelEmgSwitchDisp
        '
        Me.LabelEmgSwitchDisp.AutoEllipsis = True
        Me.LabelEmgSwitchDisp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgSwitchDisp.ForeColor = System.Drawing.Color.White
        Me.LabelEmgSwitchDisp.Location = New System.Drawing.Point(6, 14)
        Me.LabelEmgSwitchDisp.MaximumSize = New System.Drawing.Size(300, 16)
        Me.LabelEmgSwitchDisp.Name = "LabelEmgSwitchDisp"
        Me.LabelEmgSwitchDisp.Size = New System.Drawing.Size(300, 16)
        Me.LabelEmgSwitchDisp.TabIndex = 35
        Me.LabelEmgSwitchDisp.Text = "Switch"
        '
        'LabelDispEvacuate
        '
        Me.LabelDispEvacuate.AutoEllipsis = True
        Me.LabelDispEvacuate.BackColor = System.Drawing.Color.Transparent
        Me.LabelDispEvacuate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispEvacuate.ForeColor = System.Drawing.Color.White
        Me.LabelDispEvacuate.Location = New System.Drawing.Point(16, 71)
        Me.LabelDispEvacuate.MaximumSize = New System.Drawing.Size(150, 16)
        Me.LabelDispEvacuate.Name = "LabelDispEvacuate"
        Me.LabelDispEvacuate.Size = New System.Drawing.Size(150, 16)
        Me.LabelDispEvacuate.TabIndex = 5
        Me.LabelDispEvacuate.Text = "Evacuate"
        '
        'PanelDispEvacuate
        '
        Me.PanelDispEvacuate.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelDispEvacuate.BackgroundImage = My.Resources.Resources.panel_sw_select_operation
        Me.PanelDispEvacuate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelDispEvacuate.Controls.Add(Me.PanelDispEvacuateSw)
        Me.PanelDispEvacuate.Location = New System.Drawing.Point(170, 67)
        Me.PanelDispEvacuate.Name = "PanelDispEvacuate"
        Me.PanelDispEvacuate.Size = New System.Drawing.Size(280, 25)
        Me.PanelDispEvacuate.TabIndex = 4
        '
        'PanelDispEvacuateSw
        '
        Me.PanelDispEvacuateSw.BackColor = System.Drawing.Color.Transparent
        Me.PanelDispEvacuateSw.Controls.Add(Me.LabelDispEvacuateSw)
        Me.PanelDispEvacuateSw.Controls.Add(Me.PictureBoxDispEvacuateSw)
        Me.PanelDispEvacuateSw.Location = New System.Drawing.Point(19, 5)
        Me.PanelDispEvacuateSw.Name = "PanelDispEvacuateSw"
        Me.PanelDispEvacuateSw.Size = New System.Drawing.Size(250, 15)
        Me.PanelDispEvacuateSw.TabIndex = 4
        '
        'LabelDispEvacuateSw
        '
        Me.LabelDispEvacuateSw.AutoEllipsis = True
        Me.LabelDispEvacuateSw.BackColor = System.Drawing.Color.Transparent
        Me.LabelDispEvacuateSw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelDispEvacuateSw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelDispEvacuateSw.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispEvacuateSw.ForeColor = System.Drawing.Color.White
        Me.LabelDispEvacuateSw.Location = New System.Drawing.Point(15, 0)
        Me.LabelDispEvacuateSw.MaximumSize = New System.Drawing.Size(240, 15)
        Me.LabelDispEvacuateSw.MinimumSize = New System.Drawing.Size(240, 15)
        Me.LabelDispEvacuateSw.Name = "LabelDispEvacuateSw"
        Me.LabelDispEvacuateSw.Size = New System.Drawing.Size(240, 15)
        Me.LabelDispEvacuateSw.TabIndex = 1
        Me.LabelDispEvacuateSw.Text = "Evacuate EV"
        '
        'PictureBoxDispEvacuateSw
        '
        Me.PictureBoxDispEvacuateSw.BackgroundImage = My.Resources.Resources.radio_button_on
        Me.PictureBoxDispEvacuateSw.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxDispEvacuateSw.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxDispEvacuateSw.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxDispEvacuateSw.Name = "PictureBoxDispEvacuateSw"
        Me.PictureBoxDispEvacuateSw.Size = New System.Drawing.Size(15, 15)
        Me.PictureBoxDispEvacuateSw.TabIndex = 0
        Me.PictureBoxDispEvacuateSw.TabStop = False
        '
        'PanelDispAlert
        '
        Me.PanelDispAlert.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelDispAlert.BackgroundImage = My.Resources.Resources.panel_sw_select_operation
        Me.PanelDispAlert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelDispAlert.Controls.Add(Me.PanelDispAlertSw)
        Me.PanelDispAlert.Location = New System.Drawing.Point(170, 97)
        Me.PanelDispAlert.Name = "PanelDispAlert"
        Me.PanelDispAlert.Size = New System.Drawing.Size(280, 25)
        Me.PanelDispAlert.TabIndex = 2
        '
        'PanelDispAlertSw
        '
        Me.PanelDispAlertSw.BackColor = System.Drawing.Color.Transparent
        Me.PanelDispAlertSw.Controls.Add(Me.LabelDispAlertSw)
        Me.PanelDispAlertSw.Controls.Add(Me.PictureBoxDispAlertSw)
        Me.PanelDispAlertSw.Location = New System.Drawing.Point(19, 5)
        Me.PanelDispAlertSw.Name = "PanelDispAlertSw"
        Me.PanelDispAlertSw.Size = New System.Drawing.Size(250, 15)
        Me.PanelDispAlertSw.TabIndex = 4
        '
        'LabelDispAlertSw
        '
        Me.LabelDispAlertSw.AutoEllipsis = True
        Me.LabelDispAlertSw.BackColor = System.Drawing.Color.Transparent
        Me.LabelDispAlertSw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelDispAlertSw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelDispAlertSw.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispAlertSw.ForeColor = System.Drawing.Color.White
        Me.LabelDispAlertSw.Location = New System.Drawing.Point(15, 0)
        Me.LabelDispAlertSw.MaximumSize = New System.Drawing.Size(240, 15)
        Me.LabelDispAlertSw.MinimumSize = New System.Drawing.Size(240, 15)
        Me.LabelDispAlertSw.Name = "LabelDispAlertSw"
        Me.LabelDispAlertSw.Size = New System.Drawing.Size(240, 15)
        Me.LabelDispAlertSw.TabIndex = 1
        Me.LabelDispAlertSw.Text = "Alert EV"
        '
        'PictureBoxDispAlertSw
        '
        Me.PictureBoxDispAlertSw.BackgroundImage = My.Resources.Resources.radio_button_on
        Me.PictureBoxDispAlertSw.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxDispAlertSw.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxDispAlertSw.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxDispAlertSw.Name = "PictureBoxDispAlertSw"
        Me.PictureBoxDispAlertSw.Size = New System.Drawing.Size(15, 15)
        Me.PictureBoxDispAlertSw.TabIndex = 0
        Me.PictureBoxDispAlertSw.TabStop = False
        '
        'LabelDispAlert
        '
        Me.LabelDispAlert.AutoEllipsis = True
        Me.LabelDispAlert.BackColor = System.Drawing.Color.Transparent
        Me.LabelDispAlert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispAlert.ForeColor = System.Drawing.Color.White
        Me.LabelDispAlert.Location = New System.Drawing.Point(16, 101)
        Me.LabelDispAlert.MaximumSize = New System.Drawing.Size(150, 16)
        Me.LabelDispAlert.Name = "LabelDispAlert"
        Me.LabelDispAlert.Size = New System.Drawing.Size(150, 16)
        Me.LabelDispAlert.TabIndex = 3
        Me.LabelDispAlert.Text = "Alert"
        '
        'LabelDispEmergency
        '
        Me.LabelDispEmergency.AutoEllipsis = True
        Me.LabelDispEmergency.BackColor = System.Drawing.Color.Transparent
        Me.LabelDispEmergency.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispEmergency.ForeColor = System.Drawing.Color.White
        Me.LabelDispEmergency.Location = New System.Drawing.Point(16, 41)
        Me.LabelDispEmergency.MaximumSize = New System.Drawing.Size(150, 16)
        Me.LabelDispEmergency.Name = "LabelDispEmergency"
        Me.LabelDispEmergency.Size = New System.Drawing.Size(150, 16)
        Me.LabelDispEmergency.TabIndex = 1
        Me.LabelDispEmergency.Text = "Emergency"
        '
        'PanelDispEmergency
        '
        Me.PanelDispEmergency.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelDispEmergency.BackgroundImage = My.Resources.Resources.panel_sw_select_operation
        Me.PanelDispEmergency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelDispEmergency.Controls.Add(Me.PanelDispEmergencySw)
        Me.PanelDispEmergency.Location = New System.Drawing.Point(170, 37)
        Me.PanelDispEmergency.Name = "PanelDispEmergency"
        Me.PanelDispEmergency.Size = New System.Drawing.Size(280, 25)
        Me.PanelDispEmergency.TabIndex = 0
        '
        'PanelDispEmergencySw
        '
        Me.PanelDispEmergencySw.BackColor = System.Drawing.Color.Transparent
        Me.PanelDispEmergencySw.Controls.Add(Me.LabelDispEmergencySw)
        Me.PanelDispEmergencySw.Controls.Add(Me.PictureBoxDispEmergencySw)
        Me.PanelDispEmergencySw.Location = New System.Drawing.Point(19, 5)
        Me.PanelDispEmergencySw.Name = "PanelDispEmergencySw"
        Me.PanelDispEmergencySw.Size = New System.Drawing.Size(250, 15)
        Me.PanelDispEmergencySw.TabIndex = 4
        '
        'LabelDispEmergencySw
        '
        Me.LabelDispEmergencySw.AutoEllipsis = True
        Me.LabelDispEmergencySw.BackColor = System.Drawing.Color.Transparent
        Me.LabelDispEmergencySw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelDispEmergencySw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelDispEmergencySw.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispEmergencySw.ForeColor = System.Drawing.Color.White
        Me.LabelDispEmergencySw.Location = New System.Drawing.Point(15, 0)
        Me.LabelDispEmergencySw.MaximumSize = New System.Drawing.Size(240, 15)
        Me.LabelDispEmergencySw.MinimumSize = New System.Drawing.Size(240, 15)
        Me.LabelDispEmergencySw.Name = "LabelDispEmergencySw"
        Me.LabelDispEmergencySw.Size = New System.Drawing.Size(240, 15)
        Me.LabelDispEmergencySw.TabIndex = 1
        Me.LabelDispEmergencySw.Text = "Start"
        '
        'PictureBoxDispEmergencySw
        '
        Me.PictureBoxDispEmergencySw.BackgroundImage = My.Resources.Resources.radio_button_on
        Me.PictureBoxDispEmergencySw.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBoxDispEmergencySw.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBoxDispEmergencySw.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxDispEmergencySw.Name = "PictureBoxDispEmergencySw"
        Me.PictureBoxDispEmergencySw.Size = New System.Drawing.Size(15, 15)
        Me.PictureBoxDispEmergencySw.TabIndex = 0
        Me.PictureBoxDispEmergencySw.TabStop = False
        '
        'PanelRMHeader
        '
        Me.PanelRMHeader.Controls.Add(Me.LabelPrevious)
        Me.PanelRMHeader.Controls.Add(Me.ButtonPagePrevious)
        Me.PanelRMHeader.Controls.Add(Me.ButtonPageNext)
        Me.PanelRMHeader.Controls.Add(Me.LabelNext)
        Me.PanelRMHeader.Controls.Add(Me.PanelOperationSubMenu3Row)
        Me.PanelRMHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRMHeader.Location = New System.Drawing.Point(0, 47)
        Me.PanelRMHeader.Name = "PanelRMHeader"
        Me.PanelRMHeader.Size = New System.Drawing.Size(950, 60)
        Me.PanelRMHeader.TabIndex = 26
        '
        'LabelPrevious
        '
        Me.LabelPrevious.AutoEllipsis = True
        Me.LabelPrevious.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPrevious.ForeColor = System.Drawing.Color.White
        Me.LabelPrevious.Location = New System.Drawing.Point(539, 38)
        Me.LabelPrevious.MaximumSize = New System.Drawing.Size(120, 15)
        Me.LabelPrevious.Name = "LabelPrevious"
        Me.LabelPrevious.Size = New System.Drawing.Size(120, 15)
        Me.LabelPrevious.TabIndex = 42
        Me.LabelPrevious.Text = "Previous"
        Me.LabelPrevious.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonPagePrevious
        '
        Me.ButtonPagePrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonPagePrevious.BackgroundImage = My.Resources.Resources.button_previous
        Me.ButtonPagePrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPagePrevious.FlatAppearance.BorderSize = 0
        Me.ButtonPagePrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPagePrevious.Location = New System.Drawing.Point(671, 35)
        Me.ButtonPagePrevious.Name = "ButtonPagePrevious"
        Me.ButtonPagePrevious.Size = New System.Drawing.Size(30, 24)
        Me.ButtonPagePrevious.TabIndex = 40
        Me.ButtonPagePrevious.UseVisualStyleBackColor = False
        '
        'ButtonPageNext
        '
        Me.ButtonPageNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonPageNext.BackgroundImage = My.Resources.Resources.button_next
        Me.ButtonPageNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPageNext.FlatAppearance.BorderSize = 0
        Me.ButtonPageNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPageNext.Location = New System.Drawing.Point(732, 35)
        Me.ButtonPageNext.Name = "ButtonPageNext"
        Me.ButtonPageNext.Size = New System.Drawing.Size(30, 24)
        Me.ButtonPageNext.TabIndex = 41
        Me.ButtonPageNext.UseVisualStyleBackColor = False
        '
        'LabelNext
        '
        Me.LabelNext.AutoEllipsis = True
        Me.LabelNext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNext.ForeColor = System.Drawing.Color.White
        Me.LabelNext.Location = New System.Drawing.Point(774, 38)
        Me.LabelNext.MaximumSize = New System.Drawing.Size(120, 15)
        Me.LabelNext.Name = "LabelNext"
        Me.LabelNext.Size = New System.Drawing.Size(120, 15)
        Me.LabelNext.TabIndex = 43
        Me.LabelNext.Text = "Next"
        Me.LabelNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOperationSubMenu3Row
        '
        Me.PanelOperationSubMenu3Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelOperationSubMenu3Row.BackgroundImage = My.Resources.Resources.panel_sub_menu_3row
        Me.PanelOperationSubMenu3Row.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelOperationSubMenu3Row.Controls.Add(Me.ButtonRmPrevious)
        Me.PanelOperationSubMenu3Row.Controls.Add(Me.ButtonRmNext)
        Me.PanelOperationSubMenu3Row.Controls.Add(Me.LabelGenEmg)
        Me.PanelOperationSubMenu3Row.Controls.Add(Me.LabelOperationExtendedRmNumber)
        Me.PanelOperationSubMenu3Row.Controls.Add(Me.LabelOperationRmType)
        Me.PanelOperationSubMenu3Row.Controls.Add(Me.LabelOperationRmVaVe)
        Me.PanelOperationSubMenu3Row.Controls.Add(Me.ComboBoxOperationExtendedRmNumber)
        Me.PanelOperationSubMenu3Row.Controls.Add(Me.ComboBoxOperationRmType)
        Me.PanelOperationSubMenu3Row.Location = New System.Drawing.Point(6, 2)
        Me.PanelOperationSubMenu3Row.Name = "PanelOperationSubMenu3Row"
        Me.PanelOperationSubMenu3Row.Size = New System.Drawing.Size(900, 30)
        Me.PanelOperationSubMenu3Row.TabIndex = 5
        '
        'ButtonRmPrevious
        '
        Me.ButtonRmPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonRmPrevious.BackgroundImage = My.Resources.Resources.button_previous
        Me.ButtonRmPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRmPrevious.FlatAppearance.BorderSize = 0
        Me.ButtonRmPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRmPrevious.Location = New System.Drawing.Point(310, 3)
        Me.ButtonRmPrevious.Name = "ButtonRmPrevious"
        Me.ButtonRmPrevious.Size = New System.Drawing.Size(30, 24)
        Me.ButtonRmPrevious.TabIndex = 7
        Me.ButtonRmPrevious.UseVisualStyleBackColor = False
        '
        'ButtonRmNext
        '
        Me.ButtonRmNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonRmNext.BackgroundImage = My.Resources.Resources.button_next
        Me.ButtonRmNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRmNext.FlatAppearance.BorderSize = 0
        Me.ButtonRmNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRmNext.Location = New System.Drawing.Point(481, 3)
        Me.ButtonRmNext.Name = "ButtonRmNext"
        Me.ButtonRmNext.Size = New System.Drawing.Size(30, 24)
        Me.ButtonRmNext.TabIndex = 9
        Me.ButtonRmNext.UseVisualStyleBackColor = False
        '
        'LabelGenEmg
        '
        Me.LabelGenEmg.AutoEllipsis = True
        Me.LabelGenEmg.BackColor = System.Drawing.Color.LightGray
        Me.LabelGenEmg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenEmg.ForeColor = System.Drawing.Color.Black
        Me.LabelGenEmg.Location = New System.Drawing.Point(520, 8)
        Me.LabelGenEmg.MaximumSize = New System.Drawing.Size(100, 15)
        Me.LabelGenEmg.Name = "LabelGenEmg"
        Me.LabelGenEmg.Size = New System.Drawing.Size(100, 15)
        Me.LabelGenEmg.TabIndex = 10
        Me.LabelGenEmg.Text = "Emergency"
        Me.LabelGenEmg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelOperationExtendedRmNumber
        '
        Me.LabelOperationExtendedRmNumber.AutoEllipsis = True
        Me.LabelOperationExtendedRmNumber.BackColor = System.Drawing.Color.Transparent
        Me.LabelOperationExtendedRmNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOperationExtendedRmNumber.ForeColor = System.Drawing.Color.White
        Me.LabelOperationExtendedRmNumber.Location = New System.Drawing.Point(640, 7)
        Me.LabelOperationExtendedRmNumber.MaximumSize = New System.Drawing.Size(140, 15)
        Me.LabelOperationExtendedRmNumber.Name = "LabelOperationExtendedRmNumber"
        Me.LabelOperationExtendedRmNumber.Size = New System.Drawing.Size(140, 15)
        Me.LabelOperationExtendedRmNumber.TabIndex = 11
        Me.LabelOperationExtendedRmNumber.Text = "RM-210 Number"
        Me.LabelOperationExtendedRmNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelOperationRmType
        '
        Me.LabelOperationRmType.AutoEllipsis = True
        Me.LabelOperationRmType.BackColor = System.Drawing.Color.Transparent
        Me.LabelOperationRmType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOperationRmType.ForeColor = System.Drawing.Color.White
        Me.LabelOperationRmType.Location = New System.Drawing.Point(167, 7)
        Me.LabelOperationRmType.MaximumSize = New System.Drawing.Size(140, 15)
        Me.LabelOperationRmType.Name = "LabelOperationRmType"
        Me.LabelOperationRmType.Size = New System.Drawing.Size(140, 15)
        Me.LabelOperationRmType.TabIndex = 6
        Me.LabelOperationRmType.Text = "RM-200 / Rm-300MF"
        Me.LabelOperationRmType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelOperationRmVaVe
        '
        Me.LabelOperationRmVaVe.AutoEllipsis = True
        Me.LabelOperationRmVaVe.BackColor = System.Drawing.Color.Transparent
        Me.LabelOperationRmVaVe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOperationRmVaVe.ForeColor = System.Drawing.Color.White
        Me.LabelOperationRmVaVe.Location = New System.Drawing.Point(15, 7)
        Me.LabelOperationRmVaVe.MaximumSize = New System.Drawing.Size(140, 15)
        Me.LabelOperationRmVaVe.Name = "LabelOperationRmVaVe"
        Me.LabelOperationRmVaVe.Size = New System.Drawing.Size(140, 15)
        Me.LabelOperationRmVaVe.TabIndex = 5
        Me.LabelOperationRmVaVe.Text = "VM-3000VA / VM-3000E"
        Me.LabelOperationRmVaVe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxOperationExtendedRmNumber
        '
        Me.ComboBoxOperationExtendedRmNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxOperationExtendedRmNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOperationExtendedRmNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxOperationExtendedRmNumber.ForeColor = System.Drawing.Color.White
        Me.ComboBoxOperationExtendedRmNumber.FormattingEnabled = True
        Me.ComboBoxOperationExtendedRmNumber.Location = New System.Drawing.Point(790, 3)
        Me.ComboBoxOperationExtendedRmNumber.Name = "ComboBoxOperationExtendedRmNumber"
        Me.ComboBoxOperationExtendedRmNumber.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxOperationExtendedRmNumber.TabIndex = 12
        '
        'ComboBoxOperationRmType
        '
        Me.ComboBoxOperationRmType.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxOperationRmType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOperationRmType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxOperationRmType.ForeColor = System.Drawing.Color.White
        Me.ComboBoxOperationRmType.FormattingEnabled = True
        Me.ComboBoxOperationRmType.Location = New System.Drawing.Point(350, 3)
        Me.ComboBoxOperationRmType.Name = "ComboBoxOperationRmType"
        Me.ComboBoxOperationRmType.Size = New System.Drawing.Size(121, 23)
        Me.ComboBoxOperationRmType.TabIndex = 8
        '
        'PanelUnitHeader
        '
        Me.PanelUnitHeader.Controls.Add(Me.PanelOperationSubMenu2Row)
        Me.PanelUnitHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelUnitHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelUnitHeader.Name = "PanelUnitHeader"
        Me.PanelUnitHeader.Size = New System.Drawing.Size(950, 47)
        Me.PanelUnitHeader.TabIndex = 25
        '
        'PanelOperationSubMenu2Row
        '
        Me.PanelOperationSubMenu2Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelOperationSubMenu2Row.BackgroundImage = My.Resources.Resources.panel_sub_menu_3row
        Me.PanelOperationSubMenu2Row.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.ButtonUnitNext)
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.ButtonUnitPrevious)
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.ComboBoxOperationVaVe)
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.LabelOperationVaVe)
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.PanelEmgTalkChime)
        Me.PanelOperationSubMenu2Row.Location = New System.Drawing.Point(9, 2)
        Me.PanelOperationSubMenu2Row.Name = "PanelOperationSubMenu2Row"
        Me.PanelOperationSubMenu2Row.Size = New System.Drawing.Size(737, 30)
        Me.PanelOperationSubMenu2Row.TabIndex = 5
        '
        'ButtonUnitNext
        '
        Me.ButtonUnitNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonUnitNext.BackgroundImage = My.Resources.Resources.button_next
        Me.ButtonUnitNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUnitNext.FlatAppearance.BorderSize = 0
        Me.ButtonUnitNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUnitNext.Location = New System.Drawing.Point(341, 3)
        Me.ButtonUnitNext.Name = "ButtonUnitNext"
        Me.ButtonUnitNext.Size = New System.Drawing.Size(30, 24)
        Me.ButtonUnitNext.TabIndex = 8
        Me.ButtonUnitNext.UseVisualStyleBackColor = False
        '
        'ButtonUnitPrevious
        '
        Me.ButtonUnitPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonUnitPrevious.BackgroundImage = My.Resources.Resources.button_previous
        Me.ButtonUnitPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUnitPrevious.FlatAppearance.BorderSize = 0
        Me.ButtonUnitPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUnitPrevious.Location = New System.Drawing.Point(170, 3)
        Me.ButtonUnitPrevious.Name = "ButtonUnitPrevious"
        Me.ButtonUnitPrevious.Size = New System.Drawing.Size(30, 24)
        Me.ButtonUnitPrevious.TabIndex = 6
        Me.ButtonUnitPrevious.UseVisualStyleBackColor = False
        '
        'ComboBoxOperationVaVe
        '
        Me.ComboBoxOperationVaVe.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxOperationVaVe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOperationVaVe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxOperationVaVe.ForeColor = System.Drawing.Color.White
        Me.ComboBoxOperationVaVe.FormattingEnabled = True
        Me.ComboBoxOperationVaVe.Location = New System.Drawing.Point(210, 3)
        Me.ComboBoxOperationVaVe.MaxDropDownItems = 10
        Me.ComboBoxOperationVaVe.Name = "ComboBoxOperationVaVe"
        Me.ComboBoxOperationVaVe.Size = New System.Drawing.Size(121, 23)
        Me.ComboBoxOperationVaVe.TabIndex = 7
        '
        'LabelOperationVaVe
        '
        Me.LabelOperationVaVe.AutoEllipsis = True
        Me.LabelOperationVaVe.BackColor = System.Drawing.Color.Transparent
        Me.LabelOperationVaVe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOperationVaVe.ForeColor = System.Drawing.Color.White
        Me.LabelOperationVaVe.Location = New System.Drawing.Point(15, 7)
        Me.LabelOperationVaVe.MaximumSize = New System.Drawing.Size(140, 15)
        Me.LabelOperationVaVe.Name = "LabelOperationVaVe"
        Me.LabelOperationVaVe.Size = New System.Drawing.Size(140, 15)
        Me.LabelOperationVaVe.TabIndex = 5
        Me.LabelOperationVaVe.Text = "VM-3000VA / VM-3000E"
        Me.LabelOperationVaVe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelHeader
        '
        Me.PanelHeader.Controls.Add(Me.PanelMenuOperation)
        Me.PanelHeader.Controls.Add(Me.LabelOperationMenuMain)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(950, 67)
        Me.PanelHeader.TabIndex = 0
        '
        'PanelMenuOperation
        '
        Me.PanelMenuOperation.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelMenuOperation.BackgroundImage = My.Resources.Resources.panel_menu_naming
        Me.PanelMenuOperation.Controls.Add(Me.ButtonOperationMenuGen)
        Me.PanelMenuOperation.Controls.Add(Me.ButtonOperationMenuEmg)
        Me.PanelMenuOperation.Controls.Add(Me.ButtonOperationMenuRm)
        Me.PanelMenuOperation.Location = New System.Drawing.Point(9, 24)
        Me.PanelMenuOperation.Name = "PanelMenuOperation"
        Me.PanelMenuOperation.Size = New System.Drawing.Size(546, 40)
        Me.PanelMenuOperation.TabIndex = 3
        '
        'ButtonOperationMenuGen
        '
        Me.ButtonOperationMenuGen.BackgroundImage = My.Resources.Resources.button_menu_select_green
        Me.ButtonOperationMenuGen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOperationMenuGen.FlatAppearance.BorderSize = 0
        Me.ButtonOperationMenuGen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOperationMenuGen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOperationMenuGen.ForeColor = System.Drawing.Color.White
        Me.ButtonOperationMenuGen.Location = New System.Drawing.Point(21, 9)
        Me.ButtonOperationMenuGen.Name = "ButtonOperationMenuGen"
        Me.ButtonOperationMenuGen.Size = New System.Drawing.Size(165, 25)
        Me.ButtonOperationMenuGen.TabIndex = 1
        Me.ButtonOperationMenuGen.Text = "General Setting"
        Me.ButtonOperationMenuGen.UseVisualStyleBackColor = True
        '
        'ButtonOperationMenuEmg
        '
        Me.ButtonOperationMenuEmg.BackgroundImage = My.Resources.Resources.button_menu_no_select_green
        Me.ButtonOperationMenuEmg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOperationMenuEmg.FlatAppearance.BorderSize = 0
        Me.ButtonOperationMenuEmg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOperationMenuEmg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOperationMenuEmg.ForeColor = System.Drawing.Color.White
        Me.ButtonOperationMenuEmg.Location = New System.Drawing.Point(191, 9)
        Me.ButtonOperationMenuEmg.Name = "ButtonOperationMenuEmg"
        Me.ButtonOperationMenuEmg.Size = New System.Drawing.Size(165, 25)
        Me.ButtonOperationMenuEmg.TabIndex = 2
        Me.ButtonOperationMenuEmg.Text = "Emergency Setting"
        Me.ButtonOperationMenuEmg.UseVisualStyleBackColor = True
        '
        'ButtonOperationMenuRm
        '
        Me.ButtonOperationMenuRm.BackgroundImage = My.Resources.Resources.button_menu_no_select_green
        Me.ButtonOperationMenuRm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOperationMenuRm.FlatAppearance.BorderSize = 0
        Me.ButtonOperationMenuRm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOperationMenuRm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOperationMenuRm.ForeColor = System.Drawing.Color.White
        Me.ButtonOperationMenuRm.Location = New System.Drawing.Point(361, 9)
        Me.ButtonOperationMenuRm.Name = "ButtonOperationMenuRm"
        Me.ButtonOperationMenuRm.Size = New System.Drawing.Size(165, 25)
        Me.ButtonOperationMenuRm.TabIndex = 3
        Me.ButtonOperationMenuRm.Text = "RM Swich Setting"
        Me.ButtonOperationMenuRm.UseVisualStyleBackColor = True
        '
        'LabelOperationMenuMain
        '
        Me.LabelOperationMenuMain.AutoEllipsis = True
        Me.LabelOperationMenuMain.BackColor = System.Drawing.Color.Transparent
        Me.LabelOperationMenuMain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOperationMenuMain.ForeColor = System.Drawing.Color.White
        Me.LabelOperationMenuMain.Location = New System.Drawing.Point(30, 6)
        Me.LabelOperationMenuMain.MaximumSize = New System.Drawing.Size(300, 15)
        Me.LabelOperationMenuMain.Name = "LabelOperationMenuMain"
        Me.LabelOperationMenuMain.Size = New System.Drawing.Size(300, 15)
        Me.LabelOperationMenuMain.TabIndex = 2
        Me.LabelOperationMenuMain.Text = "Operation Setting"
        '
        'PanelEmgTalkChime
        '
        Me.PanelEmgTalkChime.BackColor = System.Drawing.Color.Transparent
        Me.PanelEmgTalkChime.Controls.Add(Me.ComboBoxEmgTalkChime)
        Me.PanelEmgTalkChime.Controls.Add(Me.LabelEmgTalkChime)
        Me.PanelEmgTalkChime.Location = New System.Drawing.Point(377, 0)
        Me.PanelEmgTalkChime.Name = "PanelEmgTalkChime"
        Me.PanelEmgTalkChime.Size = New System.Drawing.Size(345, 30)
        Me.PanelEmgTalkChime.TabIndex = 11
        '
        'ComboBoxEmgTalkChime
        '
        Me.ComboBoxEmgTalkChime.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxEmgTalkChime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEmgTalkChime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxEmgTalkChime.ForeColor = System.Drawing.Color.White
        Me.ComboBoxEmgTalkChime.FormattingEnabled = True
        Me.ComboBoxEmgTalkChime.Location = New System.Drawing.Point(209, 3)
        Me.ComboBoxEmgTalkChime.MaxDropDownItems = 10
        Me.ComboBoxEmgTalkChime.Name = "ComboBoxEmgTalkChime"
        Me.ComboBoxEmgTalkChime.Size = New System.Drawing.Size(121, 23)
        Me.ComboBoxEmgTalkChime.TabIndex = 12
        '
        'LabelEmgTalkChime
        '
        Me.LabelEmgTalkChime.AutoEllipsis = True
        Me.LabelEmgTalkChime.BackColor = System.Drawing.Color.Transparent
        Me.LabelEmgTalkChime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEmgTalkChime.ForeColor = System.Drawing.Color.White
        Me.LabelEmgTalkChime.Location = New System.Drawing.Point(4, 7)
        Me.LabelEmgTalkChime.MaximumSize = New System.Drawing.Size(180, 15)
        Me.LabelEmgTalkChime.Name = "LabelEmgTalkChime"
        Me.LabelEmgTalkChime.Size = New System.Drawing.Size(180, 15)
        Me.LabelEmgTalkChime.TabIndex = 11
        Me.LabelEmgTalkChime.Text = "Emergency attenuation tone"
        Me.LabelEmgTalkChime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserControlOperation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.back
        Me.Controls.Add(Me.PanelBack)
        Me.Name = "UserControlOperation"
        Me.Size = New System.Drawing.Size(1023, 602)
        Me.PanelBack.ResumeLayout(False)
        Me.PanelPage.ResumeLayout(False)
        Me.PanelData.ResumeLayout(False)
        Me.PanelEmgSwitch.ResumeLayout(False)
        Me.PanelDispReset.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBoxDispResetSw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDispEvacuate.ResumeLayout(False)
        Me.PanelDispEvacuateSw.ResumeLayout(False)
        CType(Me.PictureBoxDispEvacuateSw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDispAlert.ResumeLayout(False)
        Me.PanelDispAlertSw.ResumeLayout(False)
        CType(Me.PictureBoxDispAlertSw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDispEmergency.ResumeLayout(False)
        Me.PanelDispEmergencySw.ResumeLayout(False)
        CType(Me.PictureBoxDispEmergencySw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRMHeader.ResumeLayout(False)
        Me.PanelOperationSubMenu3Row.ResumeLayout(False)
        Me.PanelUnitHeader.ResumeLayout(False)
        Me.PanelOperationSubMenu2Row.ResumeLayout(False)
        Me.PanelHeader.ResumeLayout(False)
        Me.PanelMenuOperation.ResumeLayout(False)
        Me.PanelEmgTalkChime.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBack As System.Windows.Forms.Panel
    Friend WithEvents PanelPage As System.Windows.Forms.Panel
    Friend WithEvents PanelData As System.Windows.Forms.Panel
    Friend WithEvents UserControlInputEvent1 As VM3000.UserControlInputEvent
    Friend WithEvents PanelEmgSwitch As System.Windows.Forms.Panel
    Friend WithEvents LabelEmgSwitchDisp As System.Windows.Forms.Label
    Friend WithEvents LabelDispEvacuate As System.Windows.Forms.Label
    Friend WithEvents PanelDispEvacuate As System.Windows.Forms.Panel
    Friend WithEvents PanelDispEvacuateSw As System.Windows.Forms.Panel
    Friend WithEvents LabelDispEvacuateSw As System.Windows.Forms.Label
    Friend WithEvents PictureBoxDispEvacuateSw As System.Windows.Forms.PictureBox
    Friend WithEvents PanelDispAlert As System.Windows.Forms.Panel
    Friend WithEvents PanelDispAlertSw As System.Windows.Forms.Panel
    Friend WithEvents LabelDispAlertSw As System.Windows.Forms.Label
    Friend WithEvents PictureBoxDispAlertSw As System.Windows.Forms.PictureBox
    Friend WithEvents LabelDispAlert As System.Windows.Forms.Label
    Friend WithEvents LabelDispEmergency As System.Windows.Forms.Label
    Friend WithEvents PanelDispEmergency As System.Windows.Forms.Panel
    Friend WithEvents PanelDispEmergencySw As System.Windows.Forms.Panel
    Friend WithEvents LabelDispEmergencySw As System.Windows.Forms.Label
    Friend WithEvents PictureBoxDispEmergencySw As System.Windows.Forms.PictureBox
    Friend WithEvents PanelRMHeader As System.Windows.Forms.Panel
    Friend WithEvents LabelPrevious As System.Windows.Forms.Label
    Friend WithEvents ButtonPagePrevious As System.Windows.Forms.Button
    Friend WithEvents ButtonPageNext As System.Windows.Forms.Button
    Friend WithEvents LabelNext As System.Windows.Forms.Label
    Friend WithEvents PanelOperationSubMenu3Row As System.Windows.Forms.Panel
    Friend WithEvents ButtonRmPrevious As System.Windows.Forms.Button
    Friend WithEvents ButtonRmNext As System.Windows.Forms.Button
    Friend WithEvents LabelGenEmg As System.Windows.Forms.Label
    Friend WithEvents LabelOperationExtendedRmNumber As System.Windows.Forms.Label
    Friend WithEvents LabelOperationRmType As System.Windows.Forms.Label
    Friend WithEvents LabelOperationRmVaVe As System.Windows.Forms.Label
    Friend WithEvents ComboBoxOperationExtendedRmNumber As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxOperationRmType As System.Windows.Forms.ComboBox
    Friend WithEvents PanelUnitHeader As System.Windows.Forms.Panel
    Friend WithEvents PanelOperationSubMenu2Row As System.Windows.Forms.Panel
    Friend WithEvents ButtonUnitNext As System.Windows.Forms.Button
    Friend WithEvents ButtonUnitPrevious As System.Windows.Forms.Button
    Friend WithEvents ComboBoxOperationVaVe As System.Windows.Forms.ComboBox
    Friend WithEvents LabelOperationVaVe As System.Windows.Forms.Label
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents PanelMenuOperation As System.Windows.Forms.Panel
    Friend WithEvents ButtonOperationMenuGen As System.Windows.Forms.Button
    Friend WithEvents ButtonOperationMenuEmg As System.Windows.Forms.Button
    Friend WithEvents ButtonOperationMenuRm As System.Windows.Forms.Button
    Friend WithEvents LabelOperationMenuMain As System.Windows.Forms.Label
    Friend WithEvents PanelDispReset As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelDispResetSw As System.Windows.Forms.Label
    Friend WithEvents PictureBoxDispResetSw As System.Windows.Forms.PictureBox
    Friend WithEvents LabelDispReset As System.Windows.Forms.Label
    Friend WithEvents PanelEmgTalkChime As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxEmgTalkChime As System.Windows.Forms.ComboBox
    Friend WithEvents LabelEmgTalkChime As System.Windows.Forms.Label

End Class
