Partial Class UserControlPriority
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlPriority))
        Me.PanelBack = New System.Windows.Forms.Panel()
        Me.PanelGenTitle = New System.Windows.Forms.Panel()
        Me.LabelGenMasterVol = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelGenName = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelGenExternalAtt = New System.Windows.Forms.Label()
        Me.PictureBoxChime = New System.Windows.Forms.PictureBox()
        Me.LabelGenInternalAtt = New System.Windows.Forms.Label()
        Me.PictureBoxPreAnnounceTone = New System.Windows.Forms.PictureBox()
        Me.LabelGenPriority = New System.Windows.Forms.Label()
        Me.PictureBoxGenPriority = New System.Windows.Forms.PictureBox()
        Me.LabelGenSoundSource = New System.Windows.Forms.Label()
        Me.PictureBoxGenSoundSourceName = New System.Windows.Forms.PictureBox()
        Me.PanelGenData = New System.Windows.Forms.Panel()
        Me.PanelLocalInputnRow9 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol9 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt9 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt9 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName9 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority9 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName9 = New System.Windows.Forms.Label()
        Me.PanelLocalInputnRow8 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol8 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt8 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt8 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName8 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority8 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName8 = New System.Windows.Forms.Label()
        Me.PanelLocalInputnRow7 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol7 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt7 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt7 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName7 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority7 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName7 = New System.Windows.Forms.Label()
        Me.PanelLocalInputnRow6 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol6 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt6 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt6 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName6 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority6 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName6 = New System.Windows.Forms.Label()
        Me.PanelLocalInputnRow5 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol5 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt5 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt5 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName5 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority5 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName5 = New System.Windows.Forms.Label()
        Me.PanelLocalInputnRow4 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol4 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt4 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt4 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName4 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority4 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName4 = New System.Windows.Forms.Label()
        Me.PanelLocalInputnRow3 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol3 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt3 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt3 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName3 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority3 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName3 = New System.Windows.Forms.Label()
        Me.PanelLocalInputnRow2 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol2 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt2 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt2 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName2 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority2 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName2 = New System.Windows.Forms.Label()
        Me.PanelLocalInputnRow1 = New System.Windows.Forms.Panel()
        Me.LabelLocalInputMstVol1 = New System.Windows.Forms.Label()
        Me.LabelLocalInputExtAtt1 = New System.Windows.Forms.Label()
        Me.LabelLocalInputAtt1 = New System.Windows.Forms.Label()
        Me.LabelLocalInputGivenName1 = New System.Windows.Forms.Label()
        Me.ComboBoxLocalInputPriority1 = New System.Windows.Forms.ComboBox()
        Me.LabelLocalInputName1 = New System.Windows.Forms.Label()
        Me.PanelGenRow16 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol16 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt16 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt16 = New System.Windows.Forms.Label()
        Me.LabelGenPriorityBgm2 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName16 = New System.Windows.Forms.Label()
        Me.LabelGenName16 = New System.Windows.Forms.Label()
        Me.PanelGenRow15 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol15 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt15 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt15 = New System.Windows.Forms.Label()
        Me.LabelGenPriorityBgm1 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName15 = New System.Windows.Forms.Label()
        Me.LabelGenName15 = New System.Windows.Forms.Label()
        Me.PanelGenRow14 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol14 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt14 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt14 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName14 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority14 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName14 = New System.Windows.Forms.Label()
        Me.PanelGenRow13 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol13 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt13 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt13 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName13 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority13 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName13 = New System.Windows.Forms.Label()
        Me.PanelGenRow12 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol12 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt12 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt12 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName12 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority12 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName12 = New System.Windows.Forms.Label()
        Me.PanelGenRow11 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol11 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt11 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt11 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName11 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority11 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName11 = New System.Windows.Forms.Label()
        Me.PanelGenRow10 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol10 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt10 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt10 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName10 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority10 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName10 = New System.Windows.Forms.Label()
        Me.PanelGenRow9 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol9 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt9 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt9 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName9 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority9 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName9 = New System.Windows.Forms.Label()
        Me.PanelGenRow8 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol8 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt8 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt8 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName8 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority8 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName8 = New System.Windows.Forms.Label()
        Me.PanelGenRow7 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol7 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt7 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt7 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName7 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority7 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName7 = New System.Windows.Forms.Label()
        Me.PanelGenRow6 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol6 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt6 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt6 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName6 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority6 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName6 = New System.Windows.Forms.Label()
        Me.PanelGenRow5 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol5 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt5 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt5 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName5 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority5 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName5 = New System.Windows.Forms.Label()
        Me.PanelGenRow4 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol4 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt4 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt4 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName4 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority4 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName4 = New System.Windows.Forms.Label()
        Me.PanelGenRow3 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol3 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt3 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt3 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName3 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority3 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName3 = New System.Windows.Forms.Label()
        Me.PanelGenRow2 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol2 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt2 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt2 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName2 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority2 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName2 = New System.Windows.Forms.Label()
        Me.PanelGenRow1 = New System.Windows.Forms.Panel()
        Me.LabelGenMstVol1 = New System.Windows.Forms.Label()
        Me.LabelGenExtAtt1 = New System.Windows.Forms.Label()
        Me.LabelGenIntAtt1 = New System.Windows.Forms.Label()
        Me.LabelGenGivenName1 = New System.Windows.Forms.Label()
        Me.ComboBoxGenPriority1 = New System.Windows.Forms.ComboBox()
        Me.LabelGenName1 = New System.Windows.Forms.Label()
        Me.LabelControl = New System.Windows.Forms.Label()
        Me.LabelMenu = New System.Windows.Forms.Label()
        Me.PanelPriorityControl = New System.Windows.Forms.Panel()
        Me.PanelPriorityControl2 = New System.Windows.Forms.Panel()
        Me.LabelPriorityControl2 = New System.Windows.Forms.Label()
        Me.PictureBoxPriorityControl2 = New System.Windows.Forms.PictureBox()
        Me.PanelPriorityControl1 = New System.Windows.Forms.Panel()
        Me.LabelPriorityControl1 = New System.Windows.Forms.Label()
        Me.PictureBoxPriorityControl1 = New System.Windows.Forms.PictureBox()
        Me.PanelMenu = New System.Windows.Forms.Panel()
        Me.ButtonPriorityMenuEmg = New System.Windows.Forms.Button()
        Me.ButtonPriorityMenuGen = New System.Windows.Forms.Button()
        Me.PanelEmgRow1 = New System.Windows.Forms.Panel()
        Me.LabelEmgName1 = New System.Windows.Forms.Label()
        Me.LabelEmgPriority1 = New System.Windows.Forms.Label()
        Me.LabelEmgGivenName1 = New System.Windows.Forms.Label()
        Me.LabelEmgIntAtt1 = New System.Windows.Forms.Label()
        Me.LabelEmgExtAtt1 = New System.Windows.Forms.Label()
        Me.LabelEmgMstVol1 = New System.Windows.Forms.Label()
        Me.PictureBoxEmgSoundSourceName = New System.Windows.Forms.PictureBox()
        Me.LabelEmgSoundSource = New System.Windows.Forms.Label()
        Me.PictureBoxEmgPriority = New System.Windows.Forms.PictureBox()
        Me.LabelEmgPriority = New System.Windows.Forms.Label()
        Me.PanelEmgRow2 = New System.Windows.Forms.Panel()
        Me.LabelEmgName2 = New System.Windows.Forms.Label()
        Me.LabelEmgPriority2 = New System.Windows.Forms.Label()
        Me.LabelEmgGivenName2 = New System.Windows.Forms.Label()
        Me.LabelEmgIntAtt2 = New System.Windows.Forms.Label()
        Me.LabelEmgExtAtt2 = New System.Windows.Forms.Label()
        Me.LabelEmgMstVol2 = New System.Windows.Forms.Label()
        Me.PanelEmgRow3 = New System.Windows.Forms.Panel()
        Me.LabelEmgName3 = New System.Windows.Forms.Label()
        Me.LabelEmgPriority3 = New System.Windows.Forms.Label()
        Me.LabelEmgGivenName3 = New System.Windows.Forms.Label()
        Me.LabelEmgIntAtt3 = New System.Windows.Forms.Label()
        Me.LabelEmgExtAtt3 = New System.Windows.Forms.Label()
        Me.LabelEmgMstVol3 = New System.Windows.Forms.Label()
        Me.PanelEmgRow4 = New System.Windows.Forms.Panel()
        Me.LabelEmgName4 = New System.Windows.Forms.Label()
        Me.LabelEmgPriority4 = New System.Windows.Forms.Label()
        Me.LabelEmgGivenName4 = New System.Windows.Forms.Label()
        Me.LabelEmgIntAtt4 = New System.Windows.Forms.Label()
        Me.LabelEmgExtAtt4 = New System.Windows.Forms.Label()
        Me.LabelEmgMstVol4 = New System.Windows.Forms.Label()
        Me.PanelEmgRow5 = New System.Windows.Forms.Panel()
        Me.LabelEmgName5 = New System.Windows.Forms.Label()
        Me.LabelEmgPriority5 = New System.Windows.Forms.Label()
        Me.LabelEmgGivenName5 = New System.Windows.Forms.Label()
        Me.LabelEmgIntAtt5 = New System.Windows.Forms.Label()
        Me.LabelEmgExtAtt5 = New System.Windows.Forms.Label()
        Me.LabelEmgMstVol5 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LabelEmgName = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.LabelEmgInternalAtt = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.LabelEmgExternalAtt = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LabelEmgMasterVol = New System.Windows.Forms.Label()
        Me.PanelEmgRow6 = New System.Windows.Forms.Panel()
        Me.LabelEmgName6 = New System.Windows.Forms.Label()
        Me.LabelEmgPriority6 = New System.Windows.Forms.Label()
        Me.LabelEmgGivenName6 = New System.Windows.Forms.Label()
        Me.LabelEmgIntAtt6 = New System.Windows.Forms.Label()
        Me.LabelEmgExtAtt6 = New System.Windows.Forms.Label()
        Me.LabelEmgMstVol6 = New System.Windows.Forms.Label()
        Me.PanelEmgData = New System.Windows.Forms.Panel()
        Me.PanelEmgRow7 = New System.Windows.Forms.Panel()
        Me.LabelEmgMstVol7 = New System.Windows.Forms.Label()
        Me.LabelEmgExtAtt7 = New System.Windows.Forms.Label()
        Me.LabelEmgIntAtt7 = New System.Windows.Forms.Label()
        Me.LabelEmgGivenName7 = New System.Windows.Forms.Label()
        Me.LabelEmgPriority7 = New System.Windows.Forms.Label()
        Me.LabelEmgName7 = New System.Windows.Forms.Label()
        Me.PanelBack.SuspendLayout()
        Me.PanelGenTitle.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxChime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPreAnnounceTone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGenPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGenSoundSourceName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGenData.SuspendLayout()
        Me.PanelLocalInputnRow9.SuspendLayout()
        Me.PanelLocalInputnRow8.SuspendLayout()
        Me.PanelLocalInputnRow7.SuspendLayout()
        Me.PanelLocalInputnRow6.SuspendLayout()
        Me.PanelLocalInputnRow5.SuspendLayout()
        Me.PanelLocalInputnRow4.SuspendLayout()
        Me.PanelLocalInputnRow3.SuspendLayout()
        Me.PanelLocalInputnRow2.SuspendLayout()
        Me.PanelLocalInputnRow1.SuspendLayout()
        Me.PanelGenRow16.SuspendLayout()
        Me.PanelGenRow15.SuspendLayout()
        Me.PanelGenRow14.SuspendLayout()
        Me.PanelGenRow13.SuspendLayout()
        Me.PanelGenRow12.SuspendLayout()
        Me.PanelGenRow11.SuspendLayout()
        Me.PanelGenRow10.SuspendLayout()
        Me.PanelGenRow9.SuspendLayout()
        Me.PanelGenRow8.SuspendLayout()
        Me.PanelGenRow7.SuspendLayout()
        Me.PanelGenRow6.SuspendLayout()
        Me.PanelGenRow5.SuspendLayout()
        Me.PanelGenRow4.SuspendLayout()
        Me.PanelGenRow3.SuspendLayout()
        Me.PanelGenRow2.SuspendLayout()
        Me.PanelGenRow1.SuspendLayout()
        Me.PanelPriorityControl.SuspendLayout()
        Me.PanelPriorityControl2.SuspendLayout()
        CType(Me.PictureBoxPriorityControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPriorityControl1.SuspendLayout()
        CType(Me.PictureBoxPriorityControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMenu.SuspendLayout()
        Me.PanelEmgRow1.SuspendLayout()
        CType(Me.PictureBoxEmgSoundSourceName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEmgPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEmgRow2.SuspendLayout()
        Me.PanelEmgRow3.SuspendLayout()
        Me.PanelEmgRow4.SuspendLayout()
        Me.PanelEmgRow5.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEmgRow6.SuspendLayout()
        Me.PanelEmgData.SuspendLayout()
        Me.PanelEmgRow7.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBack
        '
        Me.PanelBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelBack.BackgroundImage = My.Resources.Resources.panel_priority_gen
        Me.PanelBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelBack.Controls.Add(Me.PanelGenTitle)
        Me.PanelBack.Controls.Add(Me.PanelEmgData)
        Me.PanelBack.Controls.Add(Me.PanelGenData)
        Me.PanelBack.Controls.Add(Me.LabelControl)
        Me.PanelBack.Controls.Add(Me.LabelMenu)
        Me.PanelBack.Controls.Add(Me.PanelPriorityControl)
        Me.PanelBack.Controls.Add(Me.PanelMenu)
        Me.PanelBack.Location = New System.Drawing.Point(0, 0)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(950, 598)
        Me.PanelBack.TabIndex = 0
        '
        'PanelGenTitle
        '
        Me.PanelGenTitle.Controls.Add(Me.LabelGenMasterVol)
        Me.PanelGenTitle.Controls.Add(Me.PictureBox2)
        Me.PanelGenTitle.Controls.Add(Me.LabelGenName)
        Me.PanelGenTitle.Controls.Add(Me.PictureBox1)
        Me.PanelGenTitle.Controls.Add(Me.LabelGenExternalAtt)
        Me.PanelGenTitle.Controls.Add(Me.PictureBoxChime)
        Me.PanelGenTitle.Controls.Add(Me.LabelGenInternalAtt)
        Me.PanelGenTitle.Controls.Add(Me.PictureBoxPreAnnounceTone)
        Me.PanelGenTitle.Controls.Add(Me.LabelGenPriority)
        Me.PanelGenTitle.Controls.Add(Me.PictureBoxGenPriority)
        Me.PanelGenTitle.Controls.Add(Me.LabelGenSoundSource)
        Me.PanelGenTitle.Controls.Add(Me.PictureBoxGenSoundSourceName)
        Me.PanelGenTitle.Location = New System.Drawing.Point(10, 87)
        Me.PanelGenTitle.Name = "PanelGenTitle"
        Me.PanelGenTitle.Size = New System.Drawing.Size(930, 27)
        Me.PanelGenTitle.TabIndex = 4
        '
        'LabelGenMasterVol
        '
        Me.LabelGenMasterVol.AutoEllipsis = True
        Me.LabelGenMasterVol.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenMasterVol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenMasterVol.ForeColor = System.Drawing.Color.White
        Me.LabelGenMasterVol.Location = New System.Drawing.Point(749, 11)
        Me.LabelGenMasterVol.MaximumSize = New System.Drawing.Size(100, 15)
        Me.LabelGenMasterVol.Name = "LabelGenMasterVol"
        Me.LabelGenMasterVol.Size = New System.Drawing.Size(100, 15)
        Me.LabelGenMasterVol.TabIndex = 32
        Me.LabelGenMasterVol.Text = "Master VOL"
        Me.LabelGenMasterVol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(735, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox2.TabIndex = 31
        Me.PictureBox2.TabStop = False
        '
        'LabelGenName
        '
        Me.LabelGenName.AutoEllipsis = True
        Me.LabelGenName.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenName.ForeColor = System.Drawing.Color.White
        Me.LabelGenName.Location = New System.Drawing.Point(192, 11)
        Me.LabelGenName.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenName.Name = "LabelGenName"
        Me.LabelGenName.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenName.TabIndex = 30
        Me.LabelGenName.Text = "Name"
        Me.LabelGenName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(176, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'LabelGenExternalAtt
        '
        Me.LabelGenExternalAtt.AutoEllipsis = True
        Me.LabelGenExternalAtt.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenExternalAtt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenExternalAtt.ForeColor = System.Drawing.Color.White
        Me.LabelGenExternalAtt.Location = New System.Drawing.Point(629, 11)
        Me.LabelGenExternalAtt.MaximumSize = New System.Drawing.Size(100, 15)
        Me.LabelGenExternalAtt.Name = "LabelGenExternalAtt"
        Me.LabelGenExternalAtt.Size = New System.Drawing.Size(100, 15)
        Me.LabelGenExternalAtt.TabIndex = 28
        Me.LabelGenExternalAtt.Text = "External ATT"
        Me.LabelGenExternalAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxChime
        '
        Me.PictureBoxChime.BackgroundImage = CType(resources.GetObject("PictureBoxChime.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxChime.Location = New System.Drawing.Point(615, 14)
        Me.PictureBoxChime.Name = "PictureBoxChime"
        Me.PictureBoxChime.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxChime.TabIndex = 27
        Me.PictureBoxChime.TabStop = False
        '
        'LabelGenInternalAtt
        '
        Me.LabelGenInternalAtt.AutoEllipsis = True
        Me.LabelGenInternalAtt.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenInternalAtt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenInternalAtt.ForeColor = System.Drawing.Color.White
        Me.LabelGenInternalAtt.Location = New System.Drawing.Point(509, 11)
        Me.LabelGenInternalAtt.MaximumSize = New System.Drawing.Size(100, 15)
        Me.LabelGenInternalAtt.Name = "LabelGenInternalAtt"
        Me.LabelGenInternalAtt.Size = New System.Drawing.Size(100, 15)
        Me.LabelGenInternalAtt.TabIndex = 26
        Me.LabelGenInternalAtt.Text = "Internal ATT"
        Me.LabelGenInternalAtt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxPreAnnounceTone
        '
        Me.PictureBoxPreAnnounceTone.BackgroundImage = CType(resources.GetObject("PictureBoxPreAnnounceTone.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPreAnnounceTone.Location = New System.Drawing.Point(495, 14)
        Me.PictureBoxPreAnnounceTone.Name = "PictureBoxPreAnnounceTone"
        Me.PictureBoxPreAnnounceTone.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPreAnnounceTone.TabIndex = 25
        Me.PictureBoxPreAnnounceTone.TabStop = False
        '
        'LabelGenPriority
        '
        Me.LabelGenPriority.AutoEllipsis = True
        Me.LabelGenPriority.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenPriority.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenPriority.ForeColor = System.Drawing.Color.White
        Me.LabelGenPriority.Location = New System.Drawing.Point(366, 11)
        Me.LabelGenPriority.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenPriority.Name = "LabelGenPriority"
        Me.LabelGenPriority.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenPriority.TabIndex = 24
        Me.LabelGenPriority.Text = "Priority"
        Me.LabelGenPriority.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxGenPriority
        '
        Me.PictureBoxGenPriority.BackgroundImage = CType(resources.GetObject("PictureBoxGenPriority.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxGenPriority.Location = New System.Drawing.Point(350, 14)
        Me.PictureBoxGenPriority.Name = "PictureBoxGenPriority"
        Me.PictureBoxGenPriority.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxGenPriority.TabIndex = 23
        Me.PictureBoxGenPriority.TabStop = False
        '
        'LabelGenSoundSource
        '
        Me.LabelGenSoundSource.AutoEllipsis = True
        Me.LabelGenSoundSource.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenSoundSource.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenSoundSource.ForeColor = System.Drawing.Color.White
        Me.LabelGenSoundSource.Location = New System.Drawing.Point(39, 11)
        Me.LabelGenSoundSource.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelGenSoundSource.Name = "LabelGenSoundSource"
        Me.LabelGenSoundSource.Size = New System.Drawing.Size(130, 15)
        Me.LabelGenSoundSource.TabIndex = 22
        Me.LabelGenSoundSource.Text = "Sound Source"
        Me.LabelGenSoundSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxGenSoundSourceName
        '
        Me.PictureBoxGenSoundSourceName.BackgroundImage = CType(resources.GetObject("PictureBoxGenSoundSourceName.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxGenSoundSourceName.Location = New System.Drawing.Point(23, 14)
        Me.PictureBoxGenSoundSourceName.Name = "PictureBoxGenSoundSourceName"
        Me.PictureBoxGenSoundSourceName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxGenSoundSourceName.TabIndex = 21
        Me.PictureBoxGenSoundSourceName.TabStop = False
        '
        'PanelGenData
        '
        Me.PanelGenData.AutoScroll = True
        Me.PanelGenData.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelGenData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow9)
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow8)
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow7)
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow6)
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow5)
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow4)
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow3)
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow2)
        Me.PanelGenData.Controls.Add(Me.PanelLocalInputnRow1)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow16)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow15)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow14)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow13)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow12)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow11)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow10)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow9)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow8)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow7)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow6)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow5)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow4)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow3)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow2)
        Me.PanelGenData.Controls.Add(Me.PanelGenRow1)
        Me.PanelGenData.Location = New System.Drawing.Point(10, 117)
        Me.PanelGenData.Name = "PanelGenData"
        Me.PanelGenData.Size = New System.Drawing.Size(930, 480)
        Me.PanelGenData.TabIndex = 3
        '
        'PanelLocalInputnRow9
        '
        Me.PanelLocalInputnRow9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow9.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow9.Controls.Add(Me.LabelLocalInputMstVol9)
        Me.PanelLocalInputnRow9.Controls.Add(Me.LabelLocalInputExtAtt9)
        Me.PanelLocalInputnRow9.Controls.Add(Me.LabelLocalInputAtt9)
        Me.PanelLocalInputnRow9.Controls.Add(Me.LabelLocalInputGivenName9)
        Me.PanelLocalInputnRow9.Controls.Add(Me.ComboBoxLocalInputPriority9)
        Me.PanelLocalInputnRow9.Controls.Add(Me.LabelLocalInputName9)
        Me.PanelLocalInputnRow9.Location = New System.Drawing.Point(5, 723)
        Me.PanelLocalInputnRow9.Name = "PanelLocalInputnRow9"
        Me.PanelLocalInputnRow9.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow9.TabIndex = 29
        '
        'LabelLocalInputMstVol9
        '
        Me.LabelLocalInputMstVol9.AutoEllipsis = True
        Me.LabelLocalInputMstVol9.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol9.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol9.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol9.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol9.Name = "LabelLocalInputMstVol9"
        Me.LabelLocalInputMstVol9.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol9.TabIndex = 13
        Me.LabelLocalInputMstVol9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt9
        '
        Me.LabelLocalInputExtAtt9.AutoEllipsis = True
        Me.LabelLocalInputExtAtt9.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt9.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt9.Location = New System.Drawing.Point(620, 5)
        Me.LabelLocalInputExtAtt9.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt9.Name = "LabelLocalInputExtAtt9"
        Me.LabelLocalInputExtAtt9.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt9.TabIndex = 12
        Me.LabelLocalInputExtAtt9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt9
        '
        Me.LabelLocalInputAtt9.AutoEllipsis = True
        Me.LabelLocalInputAtt9.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt9.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt9.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt9.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt9.Name = "LabelLocalInputAtt9"
        Me.LabelLocalInputAtt9.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt9.TabIndex = 11
        Me.LabelLocalInputAtt9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName9
        '
        Me.LabelLocalInputGivenName9.AutoEllipsis = True
        Me.LabelLocalInputGivenName9.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName9.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName9.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName9.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName9.Name = "LabelLocalInputGivenName9"
        Me.LabelLocalInputGivenName9.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName9.TabIndex = 3
        Me.LabelLocalInputGivenName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority9
        '
        Me.ComboBoxLocalInputPriority9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority9.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority9.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority9.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority9.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority9.Name = "ComboBoxLocalInputPriority9"
        Me.ComboBoxLocalInputPriority9.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority9.TabIndex = 1
        Me.ComboBoxLocalInputPriority9.Tag = "8"
        '
        'LabelLocalInputName9
        '
        Me.LabelLocalInputName9.AutoEllipsis = True
        Me.LabelLocalInputName9.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName9.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName9.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName9.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName9.Name = "LabelLocalInputName9"
        Me.LabelLocalInputName9.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName9.TabIndex = 0
        Me.LabelLocalInputName9.Text = "Label20"
        Me.LabelLocalInputName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLocalInputnRow8
        '
        Me.PanelLocalInputnRow8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow8.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow8.Controls.Add(Me.LabelLocalInputMstVol8)
        Me.PanelLocalInputnRow8.Controls.Add(Me.LabelLocalInputExtAtt8)
        Me.PanelLocalInputnRow8.Controls.Add(Me.LabelLocalInputAtt8)
        Me.PanelLocalInputnRow8.Controls.Add(Me.LabelLocalInputGivenName8)
        Me.PanelLocalInputnRow8.Controls.Add(Me.ComboBoxLocalInputPriority8)
        Me.PanelLocalInputnRow8.Controls.Add(Me.LabelLocalInputName8)
        Me.PanelLocalInputnRow8.Location = New System.Drawing.Point(5, 693)
        Me.PanelLocalInputnRow8.Name = "PanelLocalInputnRow8"
        Me.PanelLocalInputnRow8.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow8.TabIndex = 28
        '
        'LabelLocalInputMstVol8
        '
        Me.LabelLocalInputMstVol8.AutoEllipsis = True
        Me.LabelLocalInputMstVol8.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol8.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol8.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol8.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol8.Name = "LabelLocalInputMstVol8"
        Me.LabelLocalInputMstVol8.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol8.TabIndex = 13
        Me.LabelLocalInputMstVol8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt8
        '
        Me.LabelLocalInputExtAtt8.AutoEllipsis = True
        Me.LabelLocalInputExtAtt8.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt8.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt8.Location = New System.Drawing.Point(620, 5)
        Me.LabelLocalInputExtAtt8.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt8.Name = "LabelLocalInputExtAtt8"
        Me.LabelLocalInputExtAtt8.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt8.TabIndex = 12
        Me.LabelLocalInputExtAtt8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt8
        '
        Me.LabelLocalInputAtt8.AutoEllipsis = True
        Me.LabelLocalInputAtt8.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt8.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt8.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt8.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt8.Name = "LabelLocalInputAtt8"
        Me.LabelLocalInputAtt8.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt8.TabIndex = 11
        Me.LabelLocalInputAtt8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName8
        '
        Me.LabelLocalInputGivenName8.AutoEllipsis = True
        Me.LabelLocalInputGivenName8.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName8.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName8.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName8.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName8.Name = "LabelLocalInputGivenName8"
        Me.LabelLocalInputGivenName8.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName8.TabIndex = 3
        Me.LabelLocalInputGivenName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority8
        '
        Me.ComboBoxLocalInputPriority8.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority8.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority8.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority8.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority8.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority8.Name = "ComboBoxLocalInputPriority8"
        Me.ComboBoxLocalInputPriority8.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority8.TabIndex = 1
        Me.ComboBoxLocalInputPriority8.Tag = "7"
        '
        'LabelLocalInputName8
        '
        Me.LabelLocalInputName8.AutoEllipsis = True
        Me.LabelLocalInputName8.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName8.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName8.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName8.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName8.Name = "LabelLocalInputName8"
        Me.LabelLocalInputName8.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName8.TabIndex = 0
        Me.LabelLocalInputName8.Text = "Label20"
        Me.LabelLocalInputName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLocalInputnRow7
        '
        Me.PanelLocalInputnRow7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow7.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow7.Controls.Add(Me.LabelLocalInputMstVol7)
        Me.PanelLocalInputnRow7.Controls.Add(Me.LabelLocalInputExtAtt7)
        Me.PanelLocalInputnRow7.Controls.Add(Me.LabelLocalInputAtt7)
        Me.PanelLocalInputnRow7.Controls.Add(Me.LabelLocalInputGivenName7)
        Me.PanelLocalInputnRow7.Controls.Add(Me.ComboBoxLocalInputPriority7)
        Me.PanelLocalInputnRow7.Controls.Add(Me.LabelLocalInputName7)
        Me.PanelLocalInputnRow7.Location = New System.Drawing.Point(5, 663)
        Me.PanelLocalInputnRow7.Name = "PanelLocalInputnRow7"
        Me.PanelLocalInputnRow7.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow7.TabIndex = 27
        '
        'LabelLocalInputMstVol7
        '
        Me.LabelLocalInputMstVol7.AutoEllipsis = True
        Me.LabelLocalInputMstVol7.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol7.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol7.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol7.Name = "LabelLocalInputMstVol7"
        Me.LabelLocalInputMstVol7.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol7.TabIndex = 13
        Me.LabelLocalInputMstVol7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt7
        '
        Me.LabelLocalInputExtAtt7.AutoEllipsis = True
        Me.LabelLocalInputExtAtt7.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt7.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt7.Location = New System.Drawing.Point(620, 5)
        Me.LabelLocalInputExtAtt7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt7.Name = "LabelLocalInputExtAtt7"
        Me.LabelLocalInputExtAtt7.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputExtAtt7.TabIndex = 12
        Me.LabelLocalInputExtAtt7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputAtt7
        '
        Me.LabelLocalInputAtt7.AutoEllipsis = True
        Me.LabelLocalInputAtt7.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputAtt7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputAtt7.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputAtt7.Location = New System.Drawing.Point(500, 5)
        Me.LabelLocalInputAtt7.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt7.Name = "LabelLocalInputAtt7"
        Me.LabelLocalInputAtt7.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputAtt7.TabIndex = 11
        Me.LabelLocalInputAtt7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputGivenName7
        '
        Me.LabelLocalInputGivenName7.AutoEllipsis = True
        Me.LabelLocalInputGivenName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputGivenName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputGivenName7.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputGivenName7.Location = New System.Drawing.Point(180, 5)
        Me.LabelLocalInputGivenName7.MaximumSize = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName7.Name = "LabelLocalInputGivenName7"
        Me.LabelLocalInputGivenName7.Size = New System.Drawing.Size(160, 15)
        Me.LabelLocalInputGivenName7.TabIndex = 3
        Me.LabelLocalInputGivenName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxLocalInputPriority7
        '
        Me.ComboBoxLocalInputPriority7.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxLocalInputPriority7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxLocalInputPriority7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocalInputPriority7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxLocalInputPriority7.ForeColor = System.Drawing.Color.White
        Me.ComboBoxLocalInputPriority7.FormattingEnabled = True
        Me.ComboBoxLocalInputPriority7.Location = New System.Drawing.Point(350, 2)
        Me.ComboBoxLocalInputPriority7.Name = "ComboBoxLocalInputPriority7"
        Me.ComboBoxLocalInputPriority7.Size = New System.Drawing.Size(135, 22)
        Me.ComboBoxLocalInputPriority7.TabIndex = 1
        Me.ComboBoxLocalInputPriority7.Tag = "6"
        '
        'LabelLocalInputName7
        '
        Me.LabelLocalInputName7.AutoEllipsis = True
        Me.LabelLocalInputName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputName7.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputName7.Location = New System.Drawing.Point(35, 5)
        Me.LabelLocalInputName7.MaximumSize = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName7.Name = "LabelLocalInputName7"
        Me.LabelLocalInputName7.Size = New System.Drawing.Size(130, 15)
        Me.LabelLocalInputName7.TabIndex = 0
        Me.LabelLocalInputName7.Text = "Label20"
        Me.LabelLocalInputName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLocalInputnRow6
        '
        Me.PanelLocalInputnRow6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelLocalInputnRow6.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelLocalInputnRow6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLocalInputnRow6.Controls.Add(Me.LabelLocalInputMstVol6)
        Me.PanelLocalInputnRow6.Controls.Add(Me.LabelLocalInputExtAtt6)
        Me.PanelLocalInputnRow6.Controls.Add(Me.LabelLocalInputAtt6)
        Me.PanelLocalInputnRow6.Controls.Add(Me.LabelLocalInputGivenName6)
        Me.PanelLocalInputnRow6.Controls.Add(Me.ComboBoxLocalInputPriority6)
        Me.PanelLocalInputnRow6.Controls.Add(Me.LabelLocalInputName6)
        Me.PanelLocalInputnRow6.Location = New System.Drawing.Point(5, 633)
        Me.PanelLocalInputnRow6.Name = "PanelLocalInputnRow6"
        Me.PanelLocalInputnRow6.Size = New System.Drawing.Size(900, 27)
        Me.PanelLocalInputnRow6.TabIndex = 26
        '
        'LabelLocalInputMstVol6
        '
        Me.LabelLocalInputMstVol6.AutoEllipsis = True
        Me.LabelLocalInputMstVol6.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputMstVol6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputMstVol6.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputMstVol6.Location = New System.Drawing.Point(740, 5)
        Me.LabelLocalInputMstVol6.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol6.Name = "LabelLocalInputMstVol6"
        Me.LabelLocalInputMstVol6.Size = New System.Drawing.Size(110, 15)
        Me.LabelLocalInputMstVol6.TabIndex = 13
        Me.LabelLocalInputMstVol6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLocalInputExtAtt6
        '
        Me.LabelLocalInputExtAtt6.AutoEllipsis = True
        Me.LabelLocalInputExtAtt6.BackColor = System.Drawing.Color.Transparent
        Me.LabelLocalInputExtAtt6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLocalInputExtAtt6.ForeColor = System.Drawing.Color.White
        Me.LabelLocalInputExtAtt6.Location = New System.Drawing.Point(620, 5)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub
End Class
