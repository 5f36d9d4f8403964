Partial Class UserControlNaming
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelBack = New System.Windows.Forms.Panel
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.PanelOperationSubMenu2Row = New System.Windows.Forms.Panel
        Me.LabelVaVe = New System.Windows.Forms.Label
        Me.ButtonPrevious = New System.Windows.Forms.Button
        Me.ComboBoxVaVe = New System.Windows.Forms.ComboBox
        Me.ButtonNext = New System.Windows.Forms.Button
        Me.PanelVa = New System.Windows.Forms.Panel
        Me.PanelE = New System.Windows.Forms.Panel
        Me.PanelVaAI = New System.Windows.Forms.Panel
        Me.LabelVaAudioInput = New System.Windows.Forms.Label
        Me.PictureBoxVaAIName = New System.Windows.Forms.PictureBox
        Me.LabelVaAIName = New System.Windows.Forms.Label
        Me.PictureBoxVaAIPreAnnounceTone = New System.Windows.Forms.PictureBox
        Me.LabelVaAIPreAnnounceTone = New System.Windows.Forms.Label
        Me.PanelVaAIInput1 = New System.Windows.Forms.Panel
        Me.LabelVaAIInput1 = New System.Windows.Forms.Label
        Me.TextBoxVaAIInputName1 = New System.Windows.Forms.TextBox
        Me.ComboBoxVaAIInputTone1 = New System.Windows.Forms.ComboBox
        Me.LabelVaAIInput2 = New System.Windows.Forms.Label
        Me.TextBoxVaAIInputName2 = New System.Windows.Forms.TextBox
        Me.ComboBoxVaAIInputTone2 = New System.Windows.Forms.ComboBox
        Me.PanelVaAIInput3 = New System.Windows.Forms.Panel
        Me.LabelVaAIInput3 = New System.Windows.Forms.Label
        Me.TextBoxVaAIInputName3 = New System.Windows.Forms.TextBox
        Me.ComboBoxVaAIInputTone3 = New System.Windows.Forms.ComboBox
        Me.PanelVaAIInput4 = New System.Windows.Forms.Panel
        Me.LabelVaAIInput4 = New System.Windows.Forms.Label
        Me.TextBoxVaAIInputName4 = New System.Windows.Forms.TextBox
        Me.ComboBoxVaAIInputTone4 = New System.Windows.Forms.ComboBox
        Me.PanelVaAIBGM1 = New System.Windows.Forms.Panel
        Me.LabelVaAIBGM1 = New System.Windows.Forms.Label
        Me.TextBoxVaAIBgmName1 = New System.Windows.Forms.TextBox
        Me.PanelVaAIBGM2 = New System.Windows.Forms.Panel
        Me.LabelVaAIBGM2 = New System.Windows.Forms.Label
        Me.TextBoxVaAIBgmName2 = New System.Windows.Forms.TextBox
        Me.PanelVaGRM = New System.Windows.Forms.Panel
        Me.LabelVaGrm = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.LabelVaGrmName = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LabelVaGrmPreAnnounceTone = New System.Windows.Forms.Label
        Me.PanelVaGrm1 = New System.Windows.Forms.Panel
        Me.LabelVaGrm1 = New System.Windows.Forms.Label
        Me.TextBoxVaGrmName1 = New System.Windows.Forms.TextBox
        Me.ComboBoxVaAIRmTone1 = New System.Windows.Forms.ComboBox
        Me.PanelVaGrm2 = New System.Windows.Forms.Panel
        Me.LabelVaGrm2 = New System.Windows.Forms.Label
        Me.TextBoxVaGrmName2 = New System.Windows.Forms.TextBox
        Me.ComboBoxVaAIRmTone2 = New System.Windows.Forms.ComboBox
        Me.PanelVaGrm3 = New System.Windows.Forms.Panel
        Me.LabelVaGrm3 = New System.Windows.Forms.Label
        Me.TextBoxVaGrmName3 = New System.Windows.Forms.TextBox
        Me.ComboBoxVaAIRmTone3 = New System.Windows.Forms.ComboBox
        Me.PanelVaGrm4 = New System.Windows.Forms.Panel
        Me.LabelVaGrm4 = New System.Windows.Forms.Label
        Me.TextBoxVaGrmName4 = New System.Windows.Forms.TextBox
        Me.ComboBoxVaAIRmTone4 = New System.Windows.Forms.ComboBox
        Me.PanelVaErm = New System.Windows.Forms.Panel
        Me.LabelVaErm = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LabelVaErmName = New System.Windows.Forms.Label
        Me.PanelVaErm1 = New System.Windows.Forms.Panel
        Me.LabelVaErm1 = New System.Windows.Forms.Label
        Me.TextBoxVaErmName1 = New System.Windows.Forms.TextBox
        Me.PanelVaErm2 = New System.Windows.Forms.Panel
        Me.LabelVaErm2 = New System.Windows.Forms.Label
        Me.TextBoxVaErmName2 = New System.Windows.Forms.TextBox
        Me.PanelVaErm3 = New System.Windows.Forms.Panel
        Me.LabelVaErm3 = New System.Windows.Forms.Label
        Me.TextBoxVaErmName3 = New System.Windows.Forms.TextBox
        Me.PanelVaErm4 = New System.Windows.Forms.Panel
        Me.LabelVaErm4 = New System.Windows.Forms.Label
        Me.TextBoxVaErmName4 = New System.Windows.Forms.TextBox
        Me.PanelVaCI = New System.Windows.Forms.Panel
        Me.LabelVaControlInput = New System.Windows.Forms.Label
        Me.PictureBoxVaCIName = New System.Windows.Forms.PictureBox
        Me.LabelVaCIName = New System.Windows.Forms.Label
        Me.PanelVaCIGen1 = New System.Windows.Forms.Panel
        Me.LabelVaCIGeneral = New System.Windows.Forms.Label
        Me.LabelVaCIGenNo1 = New System.Windows.Forms.Label
        Me.TextBoxVaCIGenName1 = New System.Windows.Forms.TextBox
        Me.PanelVaCIGen2 = New System.Windows.Forms.Panel
        Me.LabelVaCIGeneral2 = New System.Windows.Forms.Label
        Me.LabelVaCIGenNo2 = New System.Windows.Forms.Label
        Me.TextBoxVaCIGenName2 = New System.Windows.Forms.TextBox
        Me.PanelVaCIGen3 = New System.Windows.Forms.Panel
        Me.LabelVaCIGeneral3 = New System.Windows.Forms.Label
        Me.LabelVaCIGenNo3 = New System.Windows.Forms.Label
        Me.TextBoxVaCIGenName3 = New System.Windows.Forms.TextBox
        Me.PanelVaCIGen4 = New System.Windows.Forms.Panel
        Me.LabelVaCIGeneral4 = New System.Windows.Forms.Label
        Me.LabelVaCIGenNo4 = New System.Windows.Forms.Label
        Me.TextBoxVaCIGenName4 = New System.Windows.Forms.TextBox
        Me.PanelVaCIGen5 = New System.Windows.Forms.Panel
        Me.LabelVaCIGeneral5 = New System.Windows.Forms.Label
        Me.LabelVaCIGenNo5 = New System.Windows.Forms.Label
        Me.TextBoxVaCIGenName5 = New System.Windows.Forms.TextBox
        Me.PanelVaCIGen6 = New System.Windows.Forms.Panel
        Me.LabelVaCIGeneral6 = New System.Windows.Forms.Label
        Me.LabelVaCIGenNo6 = New System.Windows.Forms.Label
        Me.TextBoxVaCIGenName6 = New System.Windows.Forms.TextBox
        Me.PanelVaCIGen7 = New System.Windows.Forms.Panel
        Me.LabelVaCIGeneral7 = New System.Windows.Forms.Label
        Me.LabelVaCIGenNo7 = New System.Windows.Forms.Label
        Me.TextBoxVaCIGenName7 = New System.Windows.Forms.TextBox
        Me.PanelVaCIGen8 = New System.Windows.Forms.Panel
        Me.LabelVaCIGeneral8 = New System.Windows.Forms.Label
        Me.LabelVaCIGenNo8 = New System.Windows.Forms.Label
        Me.TextBoxVaCIGenName8 = New System.Windows.Forms.TextBox
        Me.PanelVaCIEmg1 = New System.Windows.Forms.Panel
        Me.LabelVaCIEmergency = New System.Windows.Forms.Label
        Me.LabelVaCIEmgNo1 = New System.Windows.Forms.Label
        Me.TextBoxVaCIEmgName1 = New System.Windows.Forms.TextBox
        Me.PanelVaCIEmg2 = New System.Windows.Forms.Panel
        Me.LabelVaCIEmergency2 = New System.Windows.Forms.Label
        Me.LabelVaCIEmgNo2 = New System.Windows.Forms.Label
        Me.TextBoxVaCIEmgName2 = New System.Windows.Forms.TextBox
        Me.PanelVaCIEmg3 = New System.Windows.Forms.Panel
        Me.LabelVaCIEmergency3 = New System.Windows.Forms.Label
        Me.LabelVaCIEmgNo3 = New System.Windows.Forms.Label
        Me.TextBoxVaCIEmgName3 = New System.Windows.Forms.TextBox
        Me.PanelVaCIEmg4 = New System.Windows.Forms.Panel
        Me.LabelVaCIEmergency4 = New System.Windows.Forms.Label
        Me.LabelVaCIEmgNo4 = New System.Windows.Forms.Label
        Me.TextBoxVaCIEmgName4 = New System.Windows.Forms.TextBox
        Me.PanelVaCIEmg5 = New System.Windows.Forms.Panel
        Me.LabelVaCIEmergency5 = New System.Windows.Forms.Label
        Me.LabelVaCIEmgNo5 = New System.Windows.Forms.Label
        Me.TextBoxVaCIEmgName5 = New System.Windows.Forms.TextBox
        Me.PanelVaCIEmg6 = New System.Windows.Forms.Panel
        Me.LabelVaCIEmergency6 = New System.Windows.Forms.Label
        Me.LabelVaCIEmgNo6 = New System.Windows.Forms.Label
        Me.TextBoxVaCIEmgName6 = New System.Windows.Forms.TextBox
        Me.PanelVaAO = New System.Windows.Forms.Panel
        Me.LabelVaAudioOutput = New System.Windows.Forms.Label
        Me.PictureBoxVaAOName = New System.Windows.Forms.PictureBox
        Me.LabelVaAOName = New System.Windows.Forms.Label
        Me.PanelVaAOOutput1 = New System.Windows.Forms.Panel
        Me.LabelVaAOOutput1 = New System.Windows.Forms.Label
        Me.TextBoxVaAOName1 = New System.Windows.Forms.TextBox
        Me.PanelVaAOOutput2 = New System.Windows.Forms.Panel
        Me.LabelVaAOOutput2 = New System.Windows.Forms.Label
        Me.TextBoxVaAOName2 = New System.Windows.Forms.TextBox
        Me.PanelVaAOOutput3 = New System.Windows.Forms.Panel
        Me.LabelVaAOOutput3 = New System.Windows.Forms.Label
        Me.TextBoxVaAOName3 = New System.Windows.Forms.TextBox
        Me.PanelVaAOOutput4 = New System.Windows.Forms.Panel
        Me.LabelVaAOOutput4 = New System.Windows.Forms.Label
        Me.TextBoxVaAOName4 = New System.Windows.Forms.TextBox
        Me.PanelVaAOOutput5 = New System.Windows.Forms.Panel
        Me.LabelVaAOOutput5 = New System.Windows.Forms.Label
        Me.TextBoxVaAOName5 = New System.Windows.Forms.TextBox
        Me.PanelVaAOOutput6 = New System.Windows.Forms.Panel
        Me.LabelVaAOOutput6 = New System.Windows.Forms.Label
        Me.TextBoxVaAOName6 = New System.Windows.Forms.TextBox
        Me.PanelVaCO = New System.Windows.Forms.Panel
        Me.LabelVaControlOutput = New System.Windows.Forms.Label
        Me.PictureBoxVaCOName = New System.Windows.Forms.PictureBox
        Me.LabelVaCOName = New System.Windows.Forms.Label
        Me.PanelVaCOGen1 = New System.Windows.Forms.Panel
        Me.LabelVaCOGeneral = New System.Windows.Forms.Label
        Me.LabelVaCOGenNo1 = New System.Windows.Forms.Label
        Me.TextBoxVaCOGenName1 = New System.Windows.Forms.TextBox
        Me.PanelVaCOGen2 = New System.Windows.Forms.Panel
        Me.LabelVaCOGeneral2 = New System.Windows.Forms.Label
        Me.LabelVaCOGenNo2 = New System.Windows.Forms.Label
        Me.TextBoxVaCOGenName2 = New System.Windows.Forms.TextBox
        Me.PanelVaCOGen3 = New System.Windows.Forms.Panel
        Me.LabelVaCOGeneral3 = New System.Windows.Forms.Label
        Me.LabelVaCOGenNo3 = New System.Windows.Forms.Label
        Me.TextBoxVaCOGenName3 = New System.Windows.Forms.TextBox
        Me.PanelVaCOGen4 = New System.Windows.Forms.Panel
        Me.LabelVaCOGeneral4 = New System.Windows.Forms.Label
        Me.LabelVaCOGenNo4 = New System.Windows.Forms.Label
        Me.TextBoxVaCOGenName4 = New System.Windows.Forms.TextBox
        Me.PanelVaCOGen5 = New System.Windows.Forms.Panel
        Me.LabelVaCOGeneral5 = New System.Windows.Forms.Label
        Me.LabelVaCOGenNo5 = New System.Windows.Forms.Label
        Me.TextBoxVaCOGenName5 = New System.Windows.Forms.TextBox
        Me.PanelVaCOGen6 = New System.Windows.Forms.Panel
        Me.LabelVaCOGeneral6 = New System.Windows.Forms.Label
        Me.LabelVaCOGenNo6 = New System.Windows.Forms.Label
        Me.TextBoxVaCOGenName6 = New System.Windows.Forms.TextBox
        Me.PanelVaCOGen7 = New System.Windows.Forms.Panel
        Me.LabelVaCOGeneral7 = New System.Windows.Forms.Label
        Me.LabelVaCOGenNo7 = New System.Windows.Forms.Label
        Me.TextBoxVaCOGenName7 = New System.Windows.Forms.TextBox
        Me.PanelVaCOGen8 = New System.Windows.Forms.Panel
        Me.LabelVaCOGeneral8 = New System.Windows.Forms.Label
        Me.LabelVaCOGenNo8 = New System.Windows.Forms.Label
        Me.TextBoxVaCOGenName8 = New System.Windows.Forms.TextBox
        Me.PanelVaCOEmg1 = New System.Windows.Forms.Panel
        Me.LabelVaCOEmergency = New System.Windows.Forms.Label
        Me.LabelVaCOEmgNo1 = New System.Windows.Forms.Label
        Me.TextBoxVaCOEmgName1 = New System.Windows.Forms.TextBox
        Me.PanelVaCOEmg2 = New System.Windows.Forms.Panel
        Me.LabelVaCOEmergency2 = New System.Windows.Forms.Label
        Me.LabelVaCOEmgNo2 = New System.Windows.Forms.Label
        Me.TextBoxVaCOEmgName2 = New System.Windows.Forms.TextBox
        Me.PanelVaCOEmg3 = New System.Windows.Forms.Panel
        Me.LabelVaCOEmergency3 = New System.Windows.Forms.Label
        Me.LabelVaCOEmgNo3 = New System.Windows.Forms.Label
        Me.TextBoxVaCOEmgName3 = New System.Windows.Forms.TextBox
        Me.PanelECI = New System.Windows.Forms.Panel
        Me.LabelEControlInput = New System.Windows.Forms.Label
        Me.PictureBoxECIName = New System.Windows.Forms.PictureBox
        Me.LabelECIName = New System.Windows.Forms.Label
        Me.PanelECIGen1 = New System.Windows.Forms.Panel
        Me.LabelECIGeneral = New System.Windows.Forms.Label
        Me.LabelECIGenNo1 = New System.Windows.Forms.Label
        Me.TextBoxECIGenName1 = New System.Windows.Forms.TextBox
        Me.PanelECIGen2 = New System.Windows.Forms.Panel
        Me.LabelECIGeneral2 = New System.Windows.Forms.Label
        Me.LabelECIGenNo2 = New System.Windows.Forms.Label
        Me.TextBoxECIGenName2 = New System.Windows.Forms.TextBox
        Me.PanelECIGen3 = New System.Windows.Forms.Panel
        Me.LabelECIGeneral3 = New System.Windows.Forms.Label
        Me.LabelECIGenNo3 = New System.Windows.Forms.Label
        Me.TextBoxECIGenName3 = New System.Windows.Forms.TextBox
        Me.PanelECIGen4 = New System.Windows.Forms.Panel
        Me.LabelECIGeneral4 = New System.Windows.Forms.Label
        Me.LabelECIGenNo4 = New System.Windows.Forms.Label
        Me.TextBoxECIGenName4 = New System.Windows.Forms.TextBox
        Me.PanelECIGen5 = New System.Windows.Forms.Panel
        Me.LabelECIGeneral5 = New System.Windows.Forms.Label
        Me.LabelECIGenNo5 = New System.Windows.Forms.Label
        Me.TextBoxECIGenName5 = New System.Windows.Forms.TextBox
        Me.PanelECIGen6 = New System.Windows.Forms.Panel
        Me.LabelECIGeneral6 = New System.Windows.Forms.Label
        Me.LabelECIGenNo6 = New System.Windows.Forms.Label
        Me.TextBoxECIGenName6 = New System.Windows.Forms.TextBox
        Me.PanelECIGen7 = New System.Windows.Forms.Panel
        Me.LabelECIGeneral7 = New System.Windows.Forms.Label
        Me.LabelECIGenNo7 = New System.Windows.Forms.Label
        Me.TextBoxECIGenName7 = New System.Windows.Forms.TextBox
        Me.PanelECIGen8 = New System.Windows.Forms.Panel
        Me.LabelECIGeneral8 = New System.Windows.Forms.Label
        Me.LabelECIGenNo8 = New System.Windows.Forms.Label
        Me.TextBoxECIGenName8 = New System.Windows.Forms.TextBox
        Me.PanelECIEmg1 = New System.Windows.Forms.Panel
        Me.LabelECIEmergency = New System.Windows.Forms.Label
        Me.LabelECIEmgNo1 = New System.Windows.Forms.Label
        Me.TextBoxECIEmgName1 = New System.Windows.Forms.TextBox
        Me.PanelECIEmg2 = New System.Windows.Forms.Panel
        Me.LabelECIEmergency2 = New System.Windows.Forms.Label
        Me.LabelECIEmgNo2 = New System.Windows.Forms.Label
        Me.TextBoxECIEmgName2 = New System.Windows.Forms.TextBox
        Me.PanelECIEmg3 = New System.Windows.Forms.Panel
        Me.LabelECIEmergency3 = New System.Windows.Forms.Label
        Me.LabelECIEmgNo3 = New System.Windows.Forms.Label
        Me.TextBoxECIEmgName3 = New System.Windows.Forms.TextBox
        Me.PanelECIEmg4 = New System.Windows.Forms.Panel
        Me.LabelECIEmergency4 = New System.Windows.Forms.Label
        Me.LabelECIEmgNo4 = New System.Windows.Forms.Label
        Me.TextBoxECIEmgName4 = New System.Windows.Forms.TextBox
        Me.PanelECIEmg5 = New System.Windows.Forms.Panel
        Me.LabelECIEmergency5 = New System.Windows.Forms.Label
        Me.LabelECIEmgNo5 = New System.Windows.Forms.Label
        Me.TextBoxECIEmgName5 = New System.Windows.Forms.TextBox
        Me.PanelECIEmg6 = New System.Windows.Forms.Panel
        Me.LabelECIEmergency6 = New System.Windows.Forms.Label
        Me.LabelECIEmgNo6 = New System.Windows.Forms.Label
        Me.TextBoxECIEmgName6 = New System.Windows.Forms.TextBox
        Me.PanelEAO = New System.Windows.Forms.Panel
        Me.LabelEAudioOutput = New System.Windows.Forms.Label
        Me.PictureBoxEAOName = New System.Windows.Forms.PictureBox
        Me.LabelEAOName = New System.Windows.Forms.Label
        Me.LabelEAOOutput1 = New System.Windows.Forms.Label
        Me.TextBoxEAOName1 = New System.Windows.Forms.TextBox
        Me.PanelEAOOutput2 = New System.Windows.Forms.Panel
        Me.LabelEAOOutput2 = New System.Windows.Forms.Label
        Me.TextBoxEAOName2 = New System.Windows.Forms.TextBox
        Me.PanelEAOOutput3 = New System.Windows.Forms.Panel
        Me.LabelEAOOutput3 = New System.Windows.Forms.Label
        Me.TextBoxEAOName3 = New System.Windows.Forms.TextBox
        Me.PanelEAOOutput4 = New System.Windows.Forms.Panel
        Me.LabelEAOOutput4 = New System.Windows.Forms.Label
        Me.TextBoxEAOName4 = New System.Windows.Forms.TextBox
        Me.PanelEAOOutput5 = New System.Windows.Forms.Panel
        Me.LabelEAOOutput5 = New System.Windows.Forms.Label
        Me.TextBoxEAOName5 = New System.Windows.Forms.TextBox
        Me.PanelEAOOutput6 = New System.Windows.Forms.Panel
        Me.LabelEAOOutput6 = New System.Windows.Forms.Label
        Me.TextBoxEAOName6 = New System.Windows.Forms.TextBox
        Me.PanelECO = New System.Windows.Forms.Panel
        Me.LabelEControlOutput = New System.Windows.Forms.Label
        Me.PictureBoxECOName = New System.Windows.Forms.PictureBox
        Me.LabelECOName = New System.Windows.Forms.Label
        Me.PanelECOGen1 = New System.Windows.Forms.Panel
        Me.LabelECOGeneral = New System.Windows.Forms.Label
        Me.LabelECOGenNo1 = New System.Windows.Forms.Label
        Me.TextBoxECOGenName1 = New System.Windows.Forms.TextBox
        Me.PanelECOGen2 = New System.Windows.Forms.Panel
        Me.LabelECOGeneral2 = New System.Windows.Forms.Label
        Me.LabelECOGenNo2 = New System.Windows.Forms.Label
        Me.TextBoxECOGenName2 = New System.Windows.Forms.TextBox
        Me.PanelECOGen3 = New System.Windows.Forms.Panel
        Me.LabelECOGeneral3 = New System.Windows.Forms.Label
        Me.LabelECOGenNo3 = New System.Windows.Forms.Label
        Me.TextBoxECOGenName3 = New System.Windows.Forms.TextBox
        Me.PanelECOGen4 = New System.Windows.Forms.Panel
        Me.LabelECOGeneral4 = New System.Windows.Forms.Label
        Me.LabelECOGenNo4 = New System.Windows.Forms.Label
        Me.TextBoxECOGenName4 = New System.Windows.Forms.TextBox
        Me.PanelECOGen5 = New System.Windows.Forms.Panel
        Me.LabelECOGeneral5 = New System.Windows.Forms.Label
        Me.LabelECOGenNo5 = New System.Windows.Forms.Label
        Me.TextBoxECOGenName5 = New System.Windows.Forms.TextBox
        Me.PanelECOGen6 = New System.Windows.Forms.Panel
        Me.LabelECOGeneral6 = New System.Windows.Forms.Label
        Me.LabelECOGenNo6 = New System.Windows.Forms.Label
        Me.TextBoxECOGenName6 = New System.Windows.Forms.TextBox
        Me.PanelECOGen7 = New System.Windows.Forms.Panel
        Me.LabelECOGeneral7 = New System.Windows.Forms.Label
        Me.LabelECOGenNo7 = New System.Windows.Forms.Label
        Me.TextBoxECOGenName7 = New System.Windows.Forms.TextBox
        Me.PanelECOGen8 = New System.Windows.Forms.Panel
        Me.LabelECOGeneral8 = New System.Windows.Forms.Label
        Me.LabelECOGenNo8 = New System.Windows.Forms.Label
        Me.TextBoxECOGenName8 = New System.Windows.Forms.TextBox
        Me.PanelECOEmg1 = New System.Windows.Forms.Panel
        Me.LabelECOEmergency = New System.Windows.Forms.Label
        Me.LabelECOEmgNo1 = New System.Windows.Forms.Label
        Me.TextBoxECOEmgName1 = New System.Windows.Forms.TextBox
        Me.PanelECOEmg2 = New System.Windows.Forms.Panel
        Me.LabelECOEmergency2 = New System.Windows.Forms.Label
        Me.LabelECOEmgNo2 = New System.Windows.Forms.Label
        Me.TextBoxECOEmgName2 = New System.Windows.Forms.TextBox
        Me.PanelECOEmg3 = New System.Windows.Forms.Panel
        Me.LabelECOEmergency3 = New System.Windows.Forms.Label
        Me.LabelECOEmgNo3 = New System.Windows.Forms.Label
        Me.TextBoxECOEmgName3 = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PanelBack.SuspendLayout()
        Me.PanelOperationSubMenu2Row.SuspendLayout()
        Me.PanelVa.SuspendLayout()
        Me.PanelE.SuspendLayout()
        Me.PanelVaAI.SuspendLayout()
        Me.PanelVaAIInput1.SuspendLayout()
        Me.PanelVaAIInput3.SuspendLayout()
        Me.PanelVaAIInput4.SuspendLayout()
        Me.PanelVaAIBGM1.SuspendLayout()
        Me.PanelVaAIBGM2.SuspendLayout()
        Me.PanelVaGRM.SuspendLayout()
        Me.PanelVaGrm1.SuspendLayout()
        Me.PanelVaGrm2.SuspendLayout()
        Me.PanelVaGrm3.SuspendLayout()
        Me.PanelVaGrm4.SuspendLayout()
        Me.PanelVaErm.SuspendLayout()
        Me.PanelVaErm1.SuspendLayout()
        Me.PanelVaErm2.SuspendLayout()
        Me.PanelVaErm3.SuspendLayout()
        Me.PanelVaErm4.SuspendLayout()
        Me.PanelVaCI.SuspendLayout()
        Me.PanelVaCIGen1.SuspendLayout()
        Me.PanelVaCIGen2.SuspendLayout()
        Me.PanelVaCIGen3.SuspendLayout()
        Me.PanelVaCIGen4.SuspendLayout()
        Me.PanelVaCIGen5.SuspendLayout()
        Me.PanelVaCIGen6.SuspendLayout()
        Me.PanelVaCIGen7.SuspendLayout()
        Me.PanelVaCIGen8.SuspendLayout()
        Me.PanelVaCIEmg1.SuspendLayout()
        Me.PanelVaCIEmg2.SuspendLayout()
        Me.PanelVaCIEmg3.SuspendLayout()
        Me.PanelVaCIEmg4.SuspendLayout()
        Me.PanelVaCIEmg5.SuspendLayout()
        Me.PanelVaCIEmg6.SuspendLayout()
        Me.PanelVaAO.SuspendLayout()
        Me.PanelVaAOOutput1.SuspendLayout()
        Me.PanelVaAOOutput2.SuspendLayout()
        Me.PanelVaAOOutput3.SuspendLayout()
        Me.PanelVaAOOutput4.SuspendLayout()
        Me.PanelVaAOOutput5.SuspendLayout()
        Me.PanelVaAOOutput6.SuspendLayout()
        Me.PanelVaCO.SuspendLayout()
        Me.PanelVaCOGen1.SuspendLayout()
        Me.PanelVaCOGen2.SuspendLayout()
        Me.PanelVaCOGen3.SuspendLayout()
        Me.PanelVaCOGen4.SuspendLayout()
        Me.PanelVaCOGen5.SuspendLayout()
        Me.PanelVaCOGen6.SuspendLayout()
        Me.PanelVaCOGen7.SuspendLayout()
        Me.PanelVaCOGen8.SuspendLayout()
        Me.PanelVaCOEmg1.SuspendLayout()
        Me.PanelVaCOEmg2.SuspendLayout()
        Me.PanelVaCOEmg3.SuspendLayout()
        Me.PanelECI.SuspendLayout()
        Me.PanelECIGen1.SuspendLayout()
        Me.PanelECIGen2.SuspendLayout()
        Me.PanelECIGen3.SuspendLayout()
        Me.PanelECIGen4.SuspendLayout()
        Me.PanelECIGen5.SuspendLayout()
        Me.PanelECIGen6.SuspendLayout()
        Me.PanelECIGen7.SuspendLayout()
        Me.PanelECIGen8.SuspendLayout()
        Me.PanelECIEmg1.SuspendLayout()
        Me.PanelECIEmg2.SuspendLayout()
        Me.PanelECIEmg3.SuspendLayout()
        Me.PanelECIEmg4.SuspendLayout()
        Me.PanelECIEmg5.SuspendLayout()
        Me.PanelECIEmg6.SuspendLayout()
        Me.PanelEAO.SuspendLayout()
        Me.PanelEAOOutput2.SuspendLayout()
        Me.PanelEAOOutput3.SuspendLayout()
        Me.PanelEAOOutput4.SuspendLayout()
        Me.PanelEAOOutput5.SuspendLayout()
        Me.PanelEAOOutput6.SuspendLayout()
        Me.PanelECO.SuspendLayout()
        Me.PanelECOGen1.SuspendLayout()
        Me.PanelECOGen2.SuspendLayout()
        Me.PanelECOGen3.SuspendLayout()
        Me.PanelECOGen4.SuspendLayout()
        Me.PanelECOGen5.SuspendLayout()
        Me.PanelECOGen6.SuspendLayout()
        Me.PanelECOGen7.SuspendLayout()
        Me.PanelECOGen8.SuspendLayout()
        Me.PanelECOEmg1.SuspendLayout()
        Me.PanelECOEmg2.SuspendLayout()
        Me.PanelECOEmg3.SuspendLayout()
        CType(Me.PictureBoxVaAIName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxVaAIPreAnnounceTone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxVaCIName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxVaAOName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxVaCOName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxECIName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxEAOName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxECOName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBack
        '
        Me.PanelBack.AutoScroll = True
        Me.PanelBack.Controls.Add(Me.PanelE)
        Me.PanelBack.Controls.Add(Me.PanelVa)
        Me.PanelBack.Controls.Add(Me.PanelOperationSubMenu2Row)
        Me.PanelBack.Controls.Add(Me.LabelTitle)
        Me.PanelBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBack.Location = New System.Drawing.Point(0, 0)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(1005, 598)
        Me.PanelBack.TabIndex = 0
        '
        'LabelTitle
        '
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(10, 8)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(400, 18)
        Me.LabelTitle.TabIndex = 0
        Me.LabelTitle.Text = "Name Setting"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOperationSubMenu2Row
        '
        Me.PanelOperationSubMenu2Row.BackgroundImage = My.Resources.Resources.panel_sub_menu_3row
        Me.PanelOperationSubMenu2Row.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.ButtonNext)
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.ComboBoxVaVe)
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.ButtonPrevious)
        Me.PanelOperationSubMenu2Row.Controls.Add(Me.LabelVaVe)
        Me.PanelOperationSubMenu2Row.Location = New System.Drawing.Point(9, 30)
        Me.PanelOperationSubMenu2Row.Name = "PanelOperationSubMenu2Row"
        Me.PanelOperationSubMenu2Row.Size = New System.Drawing.Size(490, 30)
        Me.PanelOperationSubMenu2Row.TabIndex = 1
        '
        'LabelVaVe
        '
        Me.LabelVaVe.BackColor = System.Drawing.Color.Transparent
        Me.LabelVaVe.Location = New System.Drawing.Point(5, 7)
        Me.LabelVaVe.Name = "LabelVaVe"
        Me.LabelVaVe.Size = New System.Drawing.Size(150, 15)
        Me.LabelVaVe.TabIndex = 0
        Me.LabelVaVe.Text = "VM-3000VA / VM-3000E"
        Me.LabelVaVe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonPrevious
        '
        Me.ButtonPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPrevious.FlatAppearance.BorderSize = 0
        Me.ButtonPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrevious.Image = My.Resources.Resources.button_previous
        Me.ButtonPrevious.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPrevious.Location = New System.Drawing.Point(160, 3)
        Me.ButtonPrevious.Name = "ButtonPrevious"
        Me.ButtonPrevious.Size = New System.Drawing.Size(80, 24)
        Me.ButtonPrevious.TabIndex = 1
        Me.ButtonPrevious.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonPrevious.UseVisualStyleBackColor = False
        '
        'ComboBoxVaVe
        '
        Me.ComboBoxVaVe.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaVe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaVe.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaVe.FormattingEnabled = True
        Me.ComboBoxVaVe.Location = New System.Drawing.Point(245, 3)
        Me.ComboBoxVaVe.MaxDropDownItems = 10
        Me.ComboBoxVaVe.Name = "ComboBoxVaVe"
        Me.ComboBoxVaVe.Size = New System.Drawing.Size(150, 23)
        Me.ComboBoxVaVe.TabIndex = 2
        '
        'ButtonNext
        '
        Me.ButtonNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNext.FlatAppearance.BorderSize = 0
        Me.ButtonNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNext.Image = My.Resources.Resources.button_next
        Me.ButtonNext.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonNext.Location = New System.Drawing.Point(400, 3)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(80, 24)
        Me.ButtonNext.TabIndex = 3
        Me.ButtonNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ButtonNext.UseVisualStyleBackColor = False
        '
        'PanelVa
        '
        Me.PanelVa.Controls.Add(Me.PanelVaCO)
        Me.PanelVa.Controls.Add(Me.PanelVaAO)
        Me.PanelVa.Controls.Add(Me.PanelVaCI)
        Me.PanelVa.Controls.Add(Me.PanelVaErm)
        Me.PanelVa.Controls.Add(Me.PanelVaGRM)
        Me.PanelVa.Controls.Add(Me.PanelVaAI)
        Me.PanelVa.Location = New System.Drawing.Point(5, 65)
        Me.PanelVa.Name = "PanelVa"
        Me.PanelVa.Size = New System.Drawing.Size(975, 520)
        Me.PanelVa.TabIndex = 2
        '
        'PanelVaAI
        '
        Me.PanelVaAI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVaAI.Controls.Add(Me.PanelVaAIBGM2)
        Me.PanelVaAI.Controls.Add(Me.PanelVaAIBGM1)
        Me.PanelVaAI.Controls.Add(Me.PanelVaAIInput4)
        Me.PanelVaAI.Controls.Add(Me.PanelVaAIInput3)
        Me.PanelVaAI.Controls.Add(Me.ComboBoxVaAIInputTone2)
        Me.PanelVaAI.Controls.Add(Me.TextBoxVaAIInputName2)
        Me.PanelVaAI.Controls.Add(Me.LabelVaAIInput2)
        Me.PanelVaAI.Controls.Add(Me.PanelVaAIInput1)
        Me.PanelVaAI.Controls.Add(Me.LabelVaAIPreAnnounceTone)
        Me.PanelVaAI.Controls.Add(Me.PictureBoxVaAIPreAnnounceTone)
        Me.PanelVaAI.Controls.Add(Me.LabelVaAIName)
        Me.PanelVaAI.Controls.Add(Me.PictureBoxVaAIName)
        Me.PanelVaAI.Controls.Add(Me.LabelVaAudioInput)
        Me.PanelVaAI.Location = New System.Drawing.Point(0, 0)
        Me.PanelVaAI.Name = "PanelVaAI"
        Me.PanelVaAI.Size = New System.Drawing.Size(320, 188)
        Me.PanelVaAI.TabIndex = 0
        '
        'LabelVaAudioInput
        '
        Me.LabelVaAudioInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVaAudioInput.Location = New System.Drawing.Point(5, 2)
        Me.LabelVaAudioInput.Name = "LabelVaAudioInput"
        Me.LabelVaAudioInput.Size = New System.Drawing.Size(310, 16)
        Me.LabelVaAudioInput.TabIndex = 0
        Me.LabelVaAudioInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxVaAIName
        '
        Me.PictureBoxVaAIName.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBoxVaAIName.Location = New System.Drawing.Point(95, 23)
        Me.PictureBoxVaAIName.Name = "PictureBoxVaAIName"
        Me.PictureBoxVaAIName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxVaAIName.TabIndex = 1
        Me.PictureBoxVaAIName.TabStop = False
        '
        'LabelVaAIName
        '
        Me.LabelVaAIName.Location = New System.Drawing.Point(109, 20)
        Me.LabelVaAIName.Name = "LabelVaAIName"
        Me.LabelVaAIName.Size = New System.Drawing.Size(120, 16)
        Me.LabelVaAIName.TabIndex = 2
        Me.LabelVaAIName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxVaAIPreAnnounceTone
        '
        Me.PictureBoxVaAIPreAnnounceTone.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBoxVaAIPreAnnounceTone.Location = New System.Drawing.Point(235, 23)
        Me.PictureBoxVaAIPreAnnounceTone.Name = "PictureBoxVaAIPreAnnounceTone"
        Me.PictureBoxVaAIPreAnnounceTone.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxVaAIPreAnnounceTone.TabIndex = 3
        Me.PictureBoxVaAIPreAnnounceTone.TabStop = False
        '
        'LabelVaAIPreAnnounceTone
        '
        Me.LabelVaAIPreAnnounceTone.Location = New System.Drawing.Point(249, 20)
        Me.LabelVaAIPreAnnounceTone.Name = "LabelVaAIPreAnnounceTone"
        Me.LabelVaAIPreAnnounceTone.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaAIPreAnnounceTone.TabIndex = 4
        Me.LabelVaAIPreAnnounceTone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelVaAIInput1
        '
        Me.PanelVaAIInput1.Controls.Add(Me.ComboBoxVaAIInputTone1)
        Me.PanelVaAIInput1.Controls.Add(Me.TextBoxVaAIInputName1)
        Me.PanelVaAIInput1.Controls.Add(Me.LabelVaAIInput1)
        Me.PanelVaAIInput1.Location = New System.Drawing.Point(0, 40)
        Me.PanelVaAIInput1.Name = "PanelVaAIInput1"
        Me.PanelVaAIInput1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAIInput1.TabIndex = 5
        '
        'LabelVaAIInput1
        '
        Me.LabelVaAIInput1.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAIInput1.Name = "LabelVaAIInput1"
        Me.LabelVaAIInput1.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAIInput1.TabIndex = 0
        Me.LabelVaAIInput1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAIInputName1
        '
        Me.TextBoxVaAIInputName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAIInputName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAIInputName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAIInputName1.Name = "TextBoxVaAIInputName1"
        Me.TextBoxVaAIInputName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAIInputName1.TabIndex = 1
        '
        'ComboBoxVaAIInputTone1
        '
        Me.ComboBoxVaAIInputTone1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaAIInputTone1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaAIInputTone1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaAIInputTone1.FormattingEnabled = True
        Me.ComboBoxVaAIInputTone1.Location = New System.Drawing.Point(235, 1)
        Me.ComboBoxVaAIInputTone1.MaxDropDownItems = 10
        Me.ComboBoxVaAIInputTone1.Name = "ComboBoxVaAIInputTone1"
        Me.ComboBoxVaAIInputTone1.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxVaAIInputTone1.TabIndex = 2
        '
        'LabelVaAIInput2
        '
        Me.LabelVaAIInput2.Location = New System.Drawing.Point(5, 68)
        Me.LabelVaAIInput2.Name = "LabelVaAIInput2"
        Me.LabelVaAIInput2.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAIInput2.TabIndex = 6
        Me.LabelVaAIInput2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAIInputName2
        '
        Me.TextBoxVaAIInputName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAIInputName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAIInputName2.Location = New System.Drawing.Point(95, 65)
        Me.TextBoxVaAIInputName2.Name = "TextBoxVaAIInputName2"
        Me.TextBoxVaAIInputName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAIInputName2.TabIndex = 7
        '
        'ComboBoxVaAIInputTone2
        '
        Me.ComboBoxVaAIInputTone2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaAIInputTone2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaAIInputTone2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaAIInputTone2.FormattingEnabled = True
        Me.ComboBoxVaAIInputTone2.Location = New System.Drawing.Point(235, 65)
        Me.ComboBoxVaAIInputTone2.MaxDropDownItems = 10
        Me.ComboBoxVaAIInputTone2.Name = "ComboBoxVaAIInputTone2"
        Me.ComboBoxVaAIInputTone2.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxVaAIInputTone2.TabIndex = 8
        '
        'PanelVaAIInput3
        '
        Me.PanelVaAIInput3.Controls.Add(Me.ComboBoxVaAIInputTone3)
        Me.PanelVaAIInput3.Controls.Add(Me.TextBoxVaAIInputName3)
        Me.PanelVaAIInput3.Controls.Add(Me.LabelVaAIInput3)
        Me.PanelVaAIInput3.Location = New System.Drawing.Point(0, 88)
        Me.PanelVaAIInput3.Name = "PanelVaAIInput3"
        Me.PanelVaAIInput3.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAIInput3.TabIndex = 9
        '
        'LabelVaAIInput3
        '
        Me.LabelVaAIInput3.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAIInput3.Name = "LabelVaAIInput3"
        Me.LabelVaAIInput3.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAIInput3.TabIndex = 0
        Me.LabelVaAIInput3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAIInputName3
        '
        Me.TextBoxVaAIInputName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAIInputName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAIInputName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAIInputName3.Name = "TextBoxVaAIInputName3"
        Me.TextBoxVaAIInputName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAIInputName3.TabIndex = 1
        '
        'ComboBoxVaAIInputTone3
        '
        Me.ComboBoxVaAIInputTone3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaAIInputTone3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaAIInputTone3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaAIInputTone3.FormattingEnabled = True
        Me.ComboBoxVaAIInputTone3.Location = New System.Drawing.Point(235, 1)
        Me.ComboBoxVaAIInputTone3.MaxDropDownItems = 10
        Me.ComboBoxVaAIInputTone3.Name = "ComboBoxVaAIInputTone3"
        Me.ComboBoxVaAIInputTone3.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxVaAIInputTone3.TabIndex = 2
        '
        'PanelVaAIInput4
        '
        Me.PanelVaAIInput4.Controls.Add(Me.ComboBoxVaAIInputTone4)
        Me.PanelVaAIInput4.Controls.Add(Me.TextBoxVaAIInputName4)
        Me.PanelVaAIInput4.Controls.Add(Me.LabelVaAIInput4)
        Me.PanelVaAIInput4.Location = New System.Drawing.Point(0, 112)
        Me.PanelVaAIInput4.Name = "PanelVaAIInput4"
        Me.PanelVaAIInput4.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAIInput4.TabIndex = 10
        '
        'LabelVaAIInput4
        '
        Me.LabelVaAIInput4.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAIInput4.Name = "LabelVaAIInput4"
        Me.LabelVaAIInput4.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAIInput4.TabIndex = 0
        Me.LabelVaAIInput4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAIInputName4
        '
        Me.TextBoxVaAIInputName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAIInputName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAIInputName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAIInputName4.Name = "TextBoxVaAIInputName4"
        Me.TextBoxVaAIInputName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAIInputName4.TabIndex = 1
        '
        'ComboBoxVaAIInputTone4
        '
        Me.ComboBoxVaAIInputTone4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaAIInputTone4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaAIInputTone4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaAIInputTone4.FormattingEnabled = True
        Me.ComboBoxVaAIInputTone4.Location = New System.Drawing.Point(235, 1)
        Me.ComboBoxVaAIInputTone4.MaxDropDownItems = 10
        Me.ComboBoxVaAIInputTone4.Name = "ComboBoxVaAIInputTone4"
        Me.ComboBoxVaAIInputTone4.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxVaAIInputTone4.TabIndex = 2
        '
        'PanelVaAIBGM1
        '
        Me.PanelVaAIBGM1.Controls.Add(Me.TextBoxVaAIBgmName1)
        Me.PanelVaAIBGM1.Controls.Add(Me.LabelVaAIBGM1)
        Me.PanelVaAIBGM1.Location = New System.Drawing.Point(0, 136)
        Me.PanelVaAIBGM1.Name = "PanelVaAIBGM1"
        Me.PanelVaAIBGM1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAIBGM1.TabIndex = 11
        '
        'LabelVaAIBGM1
        '
        Me.LabelVaAIBGM1.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAIBGM1.Name = "LabelVaAIBGM1"
        Me.LabelVaAIBGM1.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAIBGM1.TabIndex = 0
        Me.LabelVaAIBGM1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAIBgmName1
        '
        Me.TextBoxVaAIBgmName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAIBgmName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAIBgmName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAIBgmName1.Name = "TextBoxVaAIBgmName1"
        Me.TextBoxVaAIBgmName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAIBgmName1.TabIndex = 1
        '
        'PanelVaAIBGM2
        '
        Me.PanelVaAIBGM2.Controls.Add(Me.TextBoxVaAIBgmName2)
        Me.PanelVaAIBGM2.Controls.Add(Me.LabelVaAIBGM2)
        Me.PanelVaAIBGM2.Location = New System.Drawing.Point(0, 160)
        Me.PanelVaAIBGM2.Name = "PanelVaAIBGM2"
        Me.PanelVaAIBGM2.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAIBGM2.TabIndex = 12
        '
        'LabelVaAIBGM2
        '
        Me.LabelVaAIBGM2.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAIBGM2.Name = "LabelVaAIBGM2"
        Me.LabelVaAIBGM2.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAIBGM2.TabIndex = 0
        Me.LabelVaAIBGM2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAIBgmName2
        '
        Me.TextBoxVaAIBgmName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAIBgmName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAIBgmName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAIBgmName2.Name = "TextBoxVaAIBgmName2"
        Me.TextBoxVaAIBgmName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAIBgmName2.TabIndex = 1
        '
        'PanelVaGRM
        '
        Me.PanelVaGRM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVaGRM.Controls.Add(Me.PanelVaGrm4)
        Me.PanelVaGRM.Controls.Add(Me.PanelVaGrm3)
        Me.PanelVaGRM.Controls.Add(Me.PanelVaGrm2)
        Me.PanelVaGRM.Controls.Add(Me.PanelVaGrm1)
        Me.PanelVaGRM.Controls.Add(Me.LabelVaGrmPreAnnounceTone)
        Me.PanelVaGRM.Controls.Add(Me.PictureBox3)
        Me.PanelVaGRM.Controls.Add(Me.LabelVaGrmName)
        Me.PanelVaGRM.Controls.Add(Me.PictureBox4)
        Me.PanelVaGRM.Controls.Add(Me.LabelVaGrm)
        Me.PanelVaGRM.Location = New System.Drawing.Point(0, 192)
        Me.PanelVaGRM.Name = "PanelVaGRM"
        Me.PanelVaGRM.Size = New System.Drawing.Size(320, 140)
        Me.PanelVaGRM.TabIndex = 1
        '
        'LabelVaGrm
        '
        Me.LabelVaGrm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVaGrm.Location = New System.Drawing.Point(5, 2)
        Me.LabelVaGrm.Name = "LabelVaGrm"
        Me.LabelVaGrm.Size = New System.Drawing.Size(310, 16)
        Me.LabelVaGrm.TabIndex = 0
        Me.LabelVaGrm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBox4.Location = New System.Drawing.Point(95, 23)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        '
        'LabelVaGrmName
        '
        Me.LabelVaGrmName.Location = New System.Drawing.Point(109, 20)
        Me.LabelVaGrmName.Name = "LabelVaGrmName"
        Me.LabelVaGrmName.Size = New System.Drawing.Size(120, 16)
        Me.LabelVaGrmName.TabIndex = 2
        Me.LabelVaGrmName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBox3.Location = New System.Drawing.Point(235, 23)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'LabelVaGrmPreAnnounceTone
        '
        Me.LabelVaGrmPreAnnounceTone.Location = New System.Drawing.Point(249, 20)
        Me.LabelVaGrmPreAnnounceTone.Name = "LabelVaGrmPreAnnounceTone"
        Me.LabelVaGrmPreAnnounceTone.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaGrmPreAnnounceTone.TabIndex = 4
        Me.LabelVaGrmPreAnnounceTone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelVaGrm1
        '
        Me.PanelVaGrm1.Controls.Add(Me.ComboBoxVaAIRmTone1)
        Me.PanelVaGrm1.Controls.Add(Me.TextBoxVaGrmName1)
        Me.PanelVaGrm1.Controls.Add(Me.LabelVaGrm1)
        Me.PanelVaGrm1.Location = New System.Drawing.Point(0, 40)
        Me.PanelVaGrm1.Name = "PanelVaGrm1"
        Me.PanelVaGrm1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaGrm1.TabIndex = 5
        '
        'LabelVaGrm1
        '
        Me.LabelVaGrm1.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaGrm1.Name = "LabelVaGrm1"
        Me.LabelVaGrm1.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaGrm1.TabIndex = 0
        Me.LabelVaGrm1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaGrmName1
        '
        Me.TextBoxVaGrmName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaGrmName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaGrmName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaGrmName1.Name = "TextBoxVaGrmName1"
        Me.TextBoxVaGrmName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaGrmName1.TabIndex = 1
        '
        'ComboBoxVaAIRmTone1
        '
        Me.ComboBoxVaAIRmTone1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaAIRmTone1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaAIRmTone1.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaAIRmTone1.FormattingEnabled = True
        Me.ComboBoxVaAIRmTone1.Location = New System.Drawing.Point(235, 1)
        Me.ComboBoxVaAIRmTone1.MaxDropDownItems = 10
        Me.ComboBoxVaAIRmTone1.Name = "ComboBoxVaAIRmTone1"
        Me.ComboBoxVaAIRmTone1.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxVaAIRmTone1.TabIndex = 2
        '
        'PanelVaGrm2
        '
        Me.PanelVaGrm2.Controls.Add(Me.ComboBoxVaAIRmTone2)
        Me.PanelVaGrm2.Controls.Add(Me.TextBoxVaGrmName2)
        Me.PanelVaGrm2.Controls.Add(Me.LabelVaGrm2)
        Me.PanelVaGrm2.Location = New System.Drawing.Point(0, 64)
        Me.PanelVaGrm2.Name = "PanelVaGrm2"
        Me.PanelVaGrm2.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaGrm2.TabIndex = 6
        '
        'LabelVaGrm2
        '
        Me.LabelVaGrm2.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaGrm2.Name = "LabelVaGrm2"
        Me.LabelVaGrm2.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaGrm2.TabIndex = 0
        Me.LabelVaGrm2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaGrmName2
        '
        Me.TextBoxVaGrmName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaGrmName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaGrmName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaGrmName2.Name = "TextBoxVaGrmName2"
        Me.TextBoxVaGrmName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaGrmName2.TabIndex = 1
        '
        'ComboBoxVaAIRmTone2
        '
        Me.ComboBoxVaAIRmTone2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaAIRmTone2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaAIRmTone2.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaAIRmTone2.FormattingEnabled = True
        Me.ComboBoxVaAIRmTone2.Location = New System.Drawing.Point(235, 1)
        Me.ComboBoxVaAIRmTone2.MaxDropDownItems = 10
        Me.ComboBoxVaAIRmTone2.Name = "ComboBoxVaAIRmTone2"
        Me.ComboBoxVaAIRmTone2.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxVaAIRmTone2.TabIndex = 2
        '
        'PanelVaGrm3
        '
        Me.PanelVaGrm3.Controls.Add(Me.ComboBoxVaAIRmTone3)
        Me.PanelVaGrm3.Controls.Add(Me.TextBoxVaGrmName3)
        Me.PanelVaGrm3.Controls.Add(Me.LabelVaGrm3)
        Me.PanelVaGrm3.Location = New System.Drawing.Point(0, 88)
        Me.PanelVaGrm3.Name = "PanelVaGrm3"
        Me.PanelVaGrm3.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaGrm3.TabIndex = 7
        '
        'LabelVaGrm3
        '
        Me.LabelVaGrm3.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaGrm3.Name = "LabelVaGrm3"
        Me.LabelVaGrm3.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaGrm3.TabIndex = 0
        Me.LabelVaGrm3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaGrmName3
        '
        Me.TextBoxVaGrmName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaGrmName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaGrmName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaGrmName3.Name = "TextBoxVaGrmName3"
        Me.TextBoxVaGrmName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaGrmName3.TabIndex = 1
        '
        'ComboBoxVaAIRmTone3
        '
        Me.ComboBoxVaAIRmTone3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaAIRmTone3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaAIRmTone3.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaAIRmTone3.FormattingEnabled = True
        Me.ComboBoxVaAIRmTone3.Location = New System.Drawing.Point(235, 1)
        Me.ComboBoxVaAIRmTone3.MaxDropDownItems = 10
        Me.ComboBoxVaAIRmTone3.Name = "ComboBoxVaAIRmTone3"
        Me.ComboBoxVaAIRmTone3.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxVaAIRmTone3.TabIndex = 2
        '
        'PanelVaGrm4
        '
        Me.PanelVaGrm4.Controls.Add(Me.ComboBoxVaAIRmTone4)
        Me.PanelVaGrm4.Controls.Add(Me.TextBoxVaGrmName4)
        Me.PanelVaGrm4.Controls.Add(Me.LabelVaGrm4)
        Me.PanelVaGrm4.Location = New System.Drawing.Point(0, 112)
        Me.PanelVaGrm4.Name = "PanelVaGrm4"
        Me.PanelVaGrm4.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaGrm4.TabIndex = 8
        '
        'LabelVaGrm4
        '
        Me.LabelVaGrm4.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaGrm4.Name = "LabelVaGrm4"
        Me.LabelVaGrm4.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaGrm4.TabIndex = 0
        Me.LabelVaGrm4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaGrmName4
        '
        Me.TextBoxVaGrmName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaGrmName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaGrmName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaGrmName4.Name = "TextBoxVaGrmName4"
        Me.TextBoxVaGrmName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaGrmName4.TabIndex = 1
        '
        'ComboBoxVaAIRmTone4
        '
        Me.ComboBoxVaAIRmTone4.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxVaAIRmTone4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVaAIRmTone4.ForeColor = System.Drawing.Color.White
        Me.ComboBoxVaAIRmTone4.FormattingEnabled = True
        Me.ComboBoxVaAIRmTone4.Location = New System.Drawing.Point(235, 1)
        Me.ComboBoxVaAIRmTone4.MaxDropDownItems = 10
        Me.ComboBoxVaAIRmTone4.Name = "ComboBoxVaAIRmTone4"
        Me.ComboBoxVaAIRmTone4.Size = New System.Drawing.Size(80, 23)
        Me.ComboBoxVaAIRmTone4.TabIndex = 2
        '
        'PanelVaErm
        '
        Me.PanelVaErm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVaErm.Controls.Add(Me.PanelVaErm4)
        Me.PanelVaErm.Controls.Add(Me.PanelVaErm3)
        Me.PanelVaErm.Controls.Add(Me.PanelVaErm2)
        Me.PanelVaErm.Controls.Add(Me.PanelVaErm1)
        Me.PanelVaErm.Controls.Add(Me.LabelVaErmName)
        Me.PanelVaErm.Controls.Add(Me.PictureBox2)
        Me.PanelVaErm.Controls.Add(Me.LabelVaErm)
        Me.PanelVaErm.Location = New System.Drawing.Point(0, 336)
        Me.PanelVaErm.Name = "PanelVaErm"
        Me.PanelVaErm.Size = New System.Drawing.Size(320, 140)
        Me.PanelVaErm.TabIndex = 2
        '
        'LabelVaErm
        '
        Me.LabelVaErm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVaErm.Location = New System.Drawing.Point(5, 2)
        Me.LabelVaErm.Name = "LabelVaErm"
        Me.LabelVaErm.Size = New System.Drawing.Size(310, 16)
        Me.LabelVaErm.TabIndex = 0
        Me.LabelVaErm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBox2.Location = New System.Drawing.Point(95, 23)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'LabelVaErmName
        '
        Me.LabelVaErmName.Location = New System.Drawing.Point(109, 20)
        Me.LabelVaErmName.Name = "LabelVaErmName"
        Me.LabelVaErmName.Size = New System.Drawing.Size(120, 16)
        Me.LabelVaErmName.TabIndex = 2
        Me.LabelVaErmName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelVaErm1
        '
        Me.PanelVaErm1.Controls.Add(Me.TextBoxVaErmName1)
        Me.PanelVaErm1.Controls.Add(Me.LabelVaErm1)
        Me.PanelVaErm1.Location = New System.Drawing.Point(0, 40)
        Me.PanelVaErm1.Name = "PanelVaErm1"
        Me.PanelVaErm1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaErm1.TabIndex = 3
        '
        'LabelVaErm1
        '
        Me.LabelVaErm1.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaErm1.Name = "LabelVaErm1"
        Me.LabelVaErm1.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaErm1.TabIndex = 0
        Me.LabelVaErm1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaErmName1
        '
        Me.TextBoxVaErmName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaErmName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaErmName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaErmName1.Name = "TextBoxVaErmName1"
        Me.TextBoxVaErmName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaErmName1.TabIndex = 1
        '
        'PanelVaErm2
        '
        Me.PanelVaErm2.Controls.Add(Me.TextBoxVaErmName2)
        Me.PanelVaErm2.Controls.Add(Me.LabelVaErm2)
        Me.PanelVaErm2.Location = New System.Drawing.Point(0, 64)
        Me.PanelVaErm2.Name = "PanelVaErm2"
        Me.PanelVaErm2.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaErm2.TabIndex = 4
        '
        'LabelVaErm2
        '
        Me.LabelVaErm2.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaErm2.Name = "LabelVaErm2"
        Me.LabelVaErm2.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaErm2.TabIndex = 0
        Me.LabelVaErm2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaErmName2
        '
        Me.TextBoxVaErmName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaErmName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaErmName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaErmName2.Name = "TextBoxVaErmName2"
        Me.TextBoxVaErmName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaErmName2.TabIndex = 1
        '
        'PanelVaErm3
        '
        Me.PanelVaErm3.Controls.Add(Me.TextBoxVaErmName3)
        Me.PanelVaErm3.Controls.Add(Me.LabelVaErm3)
        Me.PanelVaErm3.Location = New System.Drawing.Point(0, 88)
        Me.PanelVaErm3.Name = "PanelVaErm3"
        Me.PanelVaErm3.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaErm3.TabIndex = 5
        '
        'LabelVaErm3
        '
        Me.LabelVaErm3.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaErm3.Name = "LabelVaErm3"
        Me.LabelVaErm3.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaErm3.TabIndex = 0
        Me.LabelVaErm3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaErmName3
        '
        Me.TextBoxVaErmName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaErmName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaErmName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaErmName3.Name = "TextBoxVaErmName3"
        Me.TextBoxVaErmName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaErmName3.TabIndex = 1
        '
        'PanelVaErm4
        '
        Me.PanelVaErm4.Controls.Add(Me.TextBoxVaErmName4)
        Me.PanelVaErm4.Controls.Add(Me.LabelVaErm4)
        Me.PanelVaErm4.Location = New System.Drawing.Point(0, 112)
        Me.PanelVaErm4.Name = "PanelVaErm4"
        Me.PanelVaErm4.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaErm4.TabIndex = 6
        '
        'LabelVaErm4
        '
        Me.LabelVaErm4.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaErm4.Name = "LabelVaErm4"
        Me.LabelVaErm4.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaErm4.TabIndex = 0
        Me.LabelVaErm4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaErmName4
        '
        Me.TextBoxVaErmName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaErmName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaErmName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaErmName4.Name = "TextBoxVaErmName4"
        Me.TextBoxVaErmName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaErmName4.TabIndex = 1
        '
        'PanelVaCI
        '
        Me.PanelVaCI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIEmg6)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIEmg5)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIEmg4)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIEmg3)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIEmg2)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIEmg1)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIGen8)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIGen7)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIGen6)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIGen5)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIGen4)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIGen3)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIGen2)
        Me.PanelVaCI.Controls.Add(Me.PanelVaCIGen1)
        Me.PanelVaCI.Controls.Add(Me.LabelVaCIName)
        Me.PanelVaCI.Controls.Add(Me.PictureBoxVaCIName)
        Me.PanelVaCI.Controls.Add(Me.LabelVaControlInput)
        Me.PanelVaCI.Location = New System.Drawing.Point(325, 0)
        Me.PanelVaCI.Name = "PanelVaCI"
        Me.PanelVaCI.Size = New System.Drawing.Size(320, 380)
        Me.PanelVaCI.TabIndex = 3
        '
        'LabelVaControlInput
        '
        Me.LabelVaControlInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVaControlInput.Location = New System.Drawing.Point(5, 2)
        Me.LabelVaControlInput.Name = "LabelVaControlInput"
        Me.LabelVaControlInput.Size = New System.Drawing.Size(310, 16)
        Me.LabelVaControlInput.TabIndex = 0
        Me.LabelVaControlInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxVaCIName
        '
        Me.PictureBoxVaCIName.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBoxVaCIName.Location = New System.Drawing.Point(95, 23)
        Me.PictureBoxVaCIName.Name = "PictureBoxVaCIName"
        Me.PictureBoxVaCIName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxVaCIName.TabIndex = 1
        Me.PictureBoxVaCIName.TabStop = False
        '
        'LabelVaCIName
        '
        Me.LabelVaCIName.Location = New System.Drawing.Point(109, 20)
        Me.LabelVaCIName.Name = "LabelVaCIName"
        Me.LabelVaCIName.Size = New System.Drawing.Size(120, 16)
        Me.LabelVaCIName.TabIndex = 2
        Me.LabelVaCIName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelVaCIGen1
        '
        Me.PanelVaCIGen1.Controls.Add(Me.TextBoxVaCIGenName1)
        Me.PanelVaCIGen1.Controls.Add(Me.LabelVaCIGenNo1)
        Me.PanelVaCIGen1.Controls.Add(Me.LabelVaCIGeneral)
        Me.PanelVaCIGen1.Location = New System.Drawing.Point(0, 40)
        Me.PanelVaCIGen1.Name = "PanelVaCIGen1"
        Me.PanelVaCIGen1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIGen1.TabIndex = 3
        '
        'LabelVaCIGeneral
        '
        Me.LabelVaCIGeneral.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIGeneral.Name = "LabelVaCIGeneral"
        Me.LabelVaCIGeneral.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIGeneral.TabIndex = 0
        Me.LabelVaCIGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIGenNo1
        '
        Me.LabelVaCIGenNo1.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIGenNo1.Name = "LabelVaCIGenNo1"
        Me.LabelVaCIGenNo1.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIGenNo1.TabIndex = 1
        Me.LabelVaCIGenNo1.Text = "1"
        Me.LabelVaCIGenNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIGenName1
        '
        Me.TextBoxVaCIGenName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIGenName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIGenName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIGenName1.Name = "TextBoxVaCIGenName1"
        Me.TextBoxVaCIGenName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIGenName1.TabIndex = 2
        '
        'PanelVaCIGen2
        '
        Me.PanelVaCIGen2.Controls.Add(Me.TextBoxVaCIGenName2)
        Me.PanelVaCIGen2.Controls.Add(Me.LabelVaCIGenNo2)
        Me.PanelVaCIGen2.Controls.Add(Me.LabelVaCIGeneral2)
        Me.PanelVaCIGen2.Location = New System.Drawing.Point(0, 64)
        Me.PanelVaCIGen2.Name = "PanelVaCIGen2"
        Me.PanelVaCIGen2.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIGen2.TabIndex = 4
        '
        'LabelVaCIGeneral2
        '
        Me.LabelVaCIGeneral2.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIGeneral2.Name = "LabelVaCIGeneral2"
        Me.LabelVaCIGeneral2.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIGeneral2.TabIndex = 0
        Me.LabelVaCIGeneral2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIGenNo2
        '
        Me.LabelVaCIGenNo2.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIGenNo2.Name = "LabelVaCIGenNo2"
        Me.LabelVaCIGenNo2.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIGenNo2.TabIndex = 1
        Me.LabelVaCIGenNo2.Text = "2"
        Me.LabelVaCIGenNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIGenName2
        '
        Me.TextBoxVaCIGenName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIGenName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIGenName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIGenName2.Name = "TextBoxVaCIGenName2"
        Me.TextBoxVaCIGenName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIGenName2.TabIndex = 2
        '
        'PanelVaCIGen3
        '
        Me.PanelVaCIGen3.Controls.Add(Me.TextBoxVaCIGenName3)
        Me.PanelVaCIGen3.Controls.Add(Me.LabelVaCIGenNo3)
        Me.PanelVaCIGen3.Controls.Add(Me.LabelVaCIGeneral3)
        Me.PanelVaCIGen3.Location = New System.Drawing.Point(0, 88)
        Me.PanelVaCIGen3.Name = "PanelVaCIGen3"
        Me.PanelVaCIGen3.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIGen3.TabIndex = 5
        '
        'LabelVaCIGeneral3
        '
        Me.LabelVaCIGeneral3.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIGeneral3.Name = "LabelVaCIGeneral3"
        Me.LabelVaCIGeneral3.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIGeneral3.TabIndex = 0
        Me.LabelVaCIGeneral3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIGenNo3
        '
        Me.LabelVaCIGenNo3.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIGenNo3.Name = "LabelVaCIGenNo3"
        Me.LabelVaCIGenNo3.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIGenNo3.TabIndex = 1
        Me.LabelVaCIGenNo3.Text = "3"
        Me.LabelVaCIGenNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIGenName3
        '
        Me.TextBoxVaCIGenName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIGenName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIGenName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIGenName3.Name = "TextBoxVaCIGenName3"
        Me.TextBoxVaCIGenName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIGenName3.TabIndex = 2
        '
        'PanelVaCIGen4
        '
        Me.PanelVaCIGen4.Controls.Add(Me.TextBoxVaCIGenName4)
        Me.PanelVaCIGen4.Controls.Add(Me.LabelVaCIGenNo4)
        Me.PanelVaCIGen4.Controls.Add(Me.LabelVaCIGeneral4)
        Me.PanelVaCIGen4.Location = New System.Drawing.Point(0, 112)
        Me.PanelVaCIGen4.Name = "PanelVaCIGen4"
        Me.PanelVaCIGen4.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIGen4.TabIndex = 6
        '
        'LabelVaCIGeneral4
        '
        Me.LabelVaCIGeneral4.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIGeneral4.Name = "LabelVaCIGeneral4"
        Me.LabelVaCIGeneral4.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIGeneral4.TabIndex = 0
        Me.LabelVaCIGeneral4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIGenNo4
        '
        Me.LabelVaCIGenNo4.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIGenNo4.Name = "LabelVaCIGenNo4"
        Me.LabelVaCIGenNo4.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIGenNo4.TabIndex = 1
        Me.LabelVaCIGenNo4.Text = "4"
        Me.LabelVaCIGenNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIGenName4
        '
        Me.TextBoxVaCIGenName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIGenName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIGenName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIGenName4.Name = "TextBoxVaCIGenName4"
        Me.TextBoxVaCIGenName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIGenName4.TabIndex = 2
        '
        'PanelVaCIGen5
        '
        Me.PanelVaCIGen5.Controls.Add(Me.TextBoxVaCIGenName5)
        Me.PanelVaCIGen5.Controls.Add(Me.LabelVaCIGenNo5)
        Me.PanelVaCIGen5.Controls.Add(Me.LabelVaCIGeneral5)
        Me.PanelVaCIGen5.Location = New System.Drawing.Point(0, 136)
        Me.PanelVaCIGen5.Name = "PanelVaCIGen5"
        Me.PanelVaCIGen5.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIGen5.TabIndex = 7
        '
        'LabelVaCIGeneral5
        '
        Me.LabelVaCIGeneral5.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIGeneral5.Name = "LabelVaCIGeneral5"
        Me.LabelVaCIGeneral5.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIGeneral5.TabIndex = 0
        Me.LabelVaCIGeneral5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIGenNo5
        '
        Me.LabelVaCIGenNo5.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIGenNo5.Name = "LabelVaCIGenNo5"
        Me.LabelVaCIGenNo5.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIGenNo5.TabIndex = 1
        Me.LabelVaCIGenNo5.Text = "5"
        Me.LabelVaCIGenNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIGenName5
        '
        Me.TextBoxVaCIGenName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIGenName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIGenName5.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIGenName5.Name = "TextBoxVaCIGenName5"
        Me.TextBoxVaCIGenName5.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIGenName5.TabIndex = 2
        '
        'PanelVaCIGen6
        '
        Me.PanelVaCIGen6.Controls.Add(Me.TextBoxVaCIGenName6)
        Me.PanelVaCIGen6.Controls.Add(Me.LabelVaCIGenNo6)
        Me.PanelVaCIGen6.Controls.Add(Me.LabelVaCIGeneral6)
        Me.PanelVaCIGen6.Location = New System.Drawing.Point(0, 160)
        Me.PanelVaCIGen6.Name = "PanelVaCIGen6"
        Me.PanelVaCIGen6.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIGen6.TabIndex = 8
        '
        'LabelVaCIGeneral6
        '
        Me.LabelVaCIGeneral6.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIGeneral6.Name = "LabelVaCIGeneral6"
        Me.LabelVaCIGeneral6.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIGeneral6.TabIndex = 0
        Me.LabelVaCIGeneral6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIGenNo6
        '
        Me.LabelVaCIGenNo6.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIGenNo6.Name = "LabelVaCIGenNo6"
        Me.LabelVaCIGenNo6.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIGenNo6.TabIndex = 1
        Me.LabelVaCIGenNo6.Text = "6"
        Me.LabelVaCIGenNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIGenName6
        '
        Me.TextBoxVaCIGenName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIGenName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIGenName6.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIGenName6.Name = "TextBoxVaCIGenName6"
        Me.TextBoxVaCIGenName6.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIGenName6.TabIndex = 2
        '
        'PanelVaCIGen7
        '
        Me.PanelVaCIGen7.Controls.Add(Me.TextBoxVaCIGenName7)
        Me.PanelVaCIGen7.Controls.Add(Me.LabelVaCIGenNo7)
        Me.PanelVaCIGen7.Controls.Add(Me.LabelVaCIGeneral7)
        Me.PanelVaCIGen7.Location = New System.Drawing.Point(0, 184)
        Me.PanelVaCIGen7.Name = "PanelVaCIGen7"
        Me.PanelVaCIGen7.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIGen7.TabIndex = 9
        '
        'LabelVaCIGeneral7
        '
        Me.LabelVaCIGeneral7.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIGeneral7.Name = "LabelVaCIGeneral7"
        Me.LabelVaCIGeneral7.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIGeneral7.TabIndex = 0
        Me.LabelVaCIGeneral7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIGenNo7
        '
        Me.LabelVaCIGenNo7.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIGenNo7.Name = "LabelVaCIGenNo7"
        Me.LabelVaCIGenNo7.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIGenNo7.TabIndex = 1
        Me.LabelVaCIGenNo7.Text = "7"
        Me.LabelVaCIGenNo7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIGenName7
        '
        Me.TextBoxVaCIGenName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIGenName7.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIGenName7.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIGenName7.Name = "TextBoxVaCIGenName7"
        Me.TextBoxVaCIGenName7.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIGenName7.TabIndex = 2
        '
        'PanelVaCIGen8
        '
        Me.PanelVaCIGen8.Controls.Add(Me.TextBoxVaCIGenName8)
        Me.PanelVaCIGen8.Controls.Add(Me.LabelVaCIGenNo8)
        Me.PanelVaCIGen8.Controls.Add(Me.LabelVaCIGeneral8)
        Me.PanelVaCIGen8.Location = New System.Drawing.Point(0, 208)
        Me.PanelVaCIGen8.Name = "PanelVaCIGen8"
        Me.PanelVaCIGen8.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIGen8.TabIndex = 10
        '
        'LabelVaCIGeneral8
        '
        Me.LabelVaCIGeneral8.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIGeneral8.Name = "LabelVaCIGeneral8"
        Me.LabelVaCIGeneral8.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIGeneral8.TabIndex = 0
        Me.LabelVaCIGeneral8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIGenNo8
        '
        Me.LabelVaCIGenNo8.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIGenNo8.Name = "LabelVaCIGenNo8"
        Me.LabelVaCIGenNo8.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIGenNo8.TabIndex = 1
        Me.LabelVaCIGenNo8.Text = "8"
        Me.LabelVaCIGenNo8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIGenName8
        '
        Me.TextBoxVaCIGenName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIGenName8.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIGenName8.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIGenName8.Name = "TextBoxVaCIGenName8"
        Me.TextBoxVaCIGenName8.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIGenName8.TabIndex = 2
        '
        'PanelVaCIEmg1
        '
        Me.PanelVaCIEmg1.Controls.Add(Me.TextBoxVaCIEmgName1)
        Me.PanelVaCIEmg1.Controls.Add(Me.LabelVaCIEmgNo1)
        Me.PanelVaCIEmg1.Controls.Add(Me.LabelVaCIEmergency)
        Me.PanelVaCIEmg1.Location = New System.Drawing.Point(0, 232)
        Me.PanelVaCIEmg1.Name = "PanelVaCIEmg1"
        Me.PanelVaCIEmg1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIEmg1.TabIndex = 11
        '
        'LabelVaCIEmergency
        '
        Me.LabelVaCIEmergency.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIEmergency.Name = "LabelVaCIEmergency"
        Me.LabelVaCIEmergency.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIEmergency.TabIndex = 0
        Me.LabelVaCIEmergency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIEmgNo1
        '
        Me.LabelVaCIEmgNo1.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIEmgNo1.Name = "LabelVaCIEmgNo1"
        Me.LabelVaCIEmgNo1.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIEmgNo1.TabIndex = 1
        Me.LabelVaCIEmgNo1.Text = "1"
        Me.LabelVaCIEmgNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIEmgName1
        '
        Me.TextBoxVaCIEmgName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIEmgName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIEmgName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIEmgName1.Name = "TextBoxVaCIEmgName1"
        Me.TextBoxVaCIEmgName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIEmgName1.TabIndex = 2
        '
        'PanelVaCIEmg2
        '
        Me.PanelVaCIEmg2.Controls.Add(Me.TextBoxVaCIEmgName2)
        Me.PanelVaCIEmg2.Controls.Add(Me.LabelVaCIEmgNo2)
        Me.PanelVaCIEmg2.Controls.Add(Me.LabelVaCIEmergency2)
        Me.PanelVaCIEmg2.Location = New System.Drawing.Point(0, 256)
        Me.PanelVaCIEmg2.Name = "PanelVaCIEmg2"
        Me.PanelVaCIEmg2.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIEmg2.TabIndex = 12
        '
        'LabelVaCIEmergency2
        '
        Me.LabelVaCIEmergency2.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIEmergency2.Name = "LabelVaCIEmergency2"
        Me.LabelVaCIEmergency2.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIEmergency2.TabIndex = 0
        Me.LabelVaCIEmergency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIEmgNo2
        '
        Me.LabelVaCIEmgNo2.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIEmgNo2.Name = "LabelVaCIEmgNo2"
        Me.LabelVaCIEmgNo2.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIEmgNo2.TabIndex = 1
        Me.LabelVaCIEmgNo2.Text = "2"
        Me.LabelVaCIEmgNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIEmgName2
        '
        Me.TextBoxVaCIEmgName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIEmgName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIEmgName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIEmgName2.Name = "TextBoxVaCIEmgName2"
        Me.TextBoxVaCIEmgName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIEmgName2.TabIndex = 2
        '
        'PanelVaCIEmg3
        '
        Me.PanelVaCIEmg3.Controls.Add(Me.TextBoxVaCIEmgName3)
        Me.PanelVaCIEmg3.Controls.Add(Me.LabelVaCIEmgNo3)
        Me.PanelVaCIEmg3.Controls.Add(Me.LabelVaCIEmergency3)
        Me.PanelVaCIEmg3.Location = New System.Drawing.Point(0, 280)
        Me.PanelVaCIEmg3.Name = "PanelVaCIEmg3"
        Me.PanelVaCIEmg3.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIEmg3.TabIndex = 13
        '
        'LabelVaCIEmergency3
        '
        Me.LabelVaCIEmergency3.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIEmergency3.Name = "LabelVaCIEmergency3"
        Me.LabelVaCIEmergency3.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIEmergency3.TabIndex = 0
        Me.LabelVaCIEmergency3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIEmgNo3
        '
        Me.LabelVaCIEmgNo3.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIEmgNo3.Name = "LabelVaCIEmgNo3"
        Me.LabelVaCIEmgNo3.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIEmgNo3.TabIndex = 1
        Me.LabelVaCIEmgNo3.Text = "3"
        Me.LabelVaCIEmgNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIEmgName3
        '
        Me.TextBoxVaCIEmgName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIEmgName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIEmgName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIEmgName3.Name = "TextBoxVaCIEmgName3"
        Me.TextBoxVaCIEmgName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIEmgName3.TabIndex = 2
        '
        'PanelVaCIEmg4
        '
        Me.PanelVaCIEmg4.Controls.Add(Me.TextBoxVaCIEmgName4)
        Me.PanelVaCIEmg4.Controls.Add(Me.LabelVaCIEmgNo4)
        Me.PanelVaCIEmg4.Controls.Add(Me.LabelVaCIEmergency4)
        Me.PanelVaCIEmg4.Location = New System.Drawing.Point(0, 304)
        Me.PanelVaCIEmg4.Name = "PanelVaCIEmg4"
        Me.PanelVaCIEmg4.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIEmg4.TabIndex = 14
        '
        'LabelVaCIEmergency4
        '
        Me.LabelVaCIEmergency4.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIEmergency4.Name = "LabelVaCIEmergency4"
        Me.LabelVaCIEmergency4.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIEmergency4.TabIndex = 0
        Me.LabelVaCIEmergency4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIEmgNo4
        '
        Me.LabelVaCIEmgNo4.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIEmgNo4.Name = "LabelVaCIEmgNo4"
        Me.LabelVaCIEmgNo4.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIEmgNo4.TabIndex = 1
        Me.LabelVaCIEmgNo4.Text = "4"
        Me.LabelVaCIEmgNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIEmgName4
        '
        Me.TextBoxVaCIEmgName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIEmgName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIEmgName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIEmgName4.Name = "TextBoxVaCIEmgName4"
        Me.TextBoxVaCIEmgName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIEmgName4.TabIndex = 2
        '
        'PanelVaCIEmg5
        '
        Me.PanelVaCIEmg5.Controls.Add(Me.TextBoxVaCIEmgName5)
        Me.PanelVaCIEmg5.Controls.Add(Me.LabelVaCIEmgNo5)
        Me.PanelVaCIEmg5.Controls.Add(Me.LabelVaCIEmergency5)
        Me.PanelVaCIEmg5.Location = New System.Drawing.Point(0, 328)
        Me.PanelVaCIEmg5.Name = "PanelVaCIEmg5"
        Me.PanelVaCIEmg5.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIEmg5.TabIndex = 15
        '
        'LabelVaCIEmergency5
        '
        Me.LabelVaCIEmergency5.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIEmergency5.Name = "LabelVaCIEmergency5"
        Me.LabelVaCIEmergency5.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIEmergency5.TabIndex = 0
        Me.LabelVaCIEmergency5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIEmgNo5
        '
        Me.LabelVaCIEmgNo5.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIEmgNo5.Name = "LabelVaCIEmgNo5"
        Me.LabelVaCIEmgNo5.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIEmgNo5.TabIndex = 1
        Me.LabelVaCIEmgNo5.Text = "5"
        Me.LabelVaCIEmgNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIEmgName5
        '
        Me.TextBoxVaCIEmgName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIEmgName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIEmgName5.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIEmgName5.Name = "TextBoxVaCIEmgName5"
        Me.TextBoxVaCIEmgName5.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIEmgName5.TabIndex = 2
        '
        'PanelVaCIEmg6
        '
        Me.PanelVaCIEmg6.Controls.Add(Me.TextBoxVaCIEmgName6)
        Me.PanelVaCIEmg6.Controls.Add(Me.LabelVaCIEmgNo6)
        Me.PanelVaCIEmg6.Controls.Add(Me.LabelVaCIEmergency6)
        Me.PanelVaCIEmg6.Location = New System.Drawing.Point(0, 352)
        Me.PanelVaCIEmg6.Name = "PanelVaCIEmg6"
        Me.PanelVaCIEmg6.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCIEmg6.TabIndex = 16
        '
        'LabelVaCIEmergency6
        '
        Me.LabelVaCIEmergency6.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCIEmergency6.Name = "LabelVaCIEmergency6"
        Me.LabelVaCIEmergency6.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCIEmergency6.TabIndex = 0
        Me.LabelVaCIEmergency6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCIEmgNo6
        '
        Me.LabelVaCIEmgNo6.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCIEmgNo6.Name = "LabelVaCIEmgNo6"
        Me.LabelVaCIEmgNo6.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCIEmgNo6.TabIndex = 1
        Me.LabelVaCIEmgNo6.Text = "6"
        Me.LabelVaCIEmgNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCIEmgName6
        '
        Me.TextBoxVaCIEmgName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCIEmgName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCIEmgName6.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCIEmgName6.Name = "TextBoxVaCIEmgName6"
        Me.TextBoxVaCIEmgName6.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCIEmgName6.TabIndex = 2
        '
        'PanelVaAO
        '
        Me.PanelVaAO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVaAO.Controls.Add(Me.PanelVaAOOutput6)
        Me.PanelVaAO.Controls.Add(Me.PanelVaAOOutput5)
        Me.PanelVaAO.Controls.Add(Me.PanelVaAOOutput4)
        Me.PanelVaAO.Controls.Add(Me.PanelVaAOOutput3)
        Me.PanelVaAO.Controls.Add(Me.PanelVaAOOutput2)
        Me.PanelVaAO.Controls.Add(Me.PanelVaAOOutput1)
        Me.PanelVaAO.Controls.Add(Me.LabelVaAOName)
        Me.PanelVaAO.Controls.Add(Me.PictureBoxVaAOName)
        Me.PanelVaAO.Controls.Add(Me.LabelVaAudioOutput)
        Me.PanelVaAO.Location = New System.Drawing.Point(650, 0)
        Me.PanelVaAO.Name = "PanelVaAO"
        Me.PanelVaAO.Size = New System.Drawing.Size(320, 188)
        Me.PanelVaAO.TabIndex = 4
        '
        'LabelVaAudioOutput
        '
        Me.LabelVaAudioOutput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVaAudioOutput.Location = New System.Drawing.Point(5, 2)
        Me.LabelVaAudioOutput.Name = "LabelVaAudioOutput"
        Me.LabelVaAudioOutput.Size = New System.Drawing.Size(310, 16)
        Me.LabelVaAudioOutput.TabIndex = 0
        Me.LabelVaAudioOutput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxVaAOName
        '
        Me.PictureBoxVaAOName.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBoxVaAOName.Location = New System.Drawing.Point(95, 23)
        Me.PictureBoxVaAOName.Name = "PictureBoxVaAOName"
        Me.PictureBoxVaAOName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxVaAOName.TabIndex = 1
        Me.PictureBoxVaAOName.TabStop = False
        '
        'LabelVaAOName
        '
        Me.LabelVaAOName.Location = New System.Drawing.Point(109, 20)
        Me.LabelVaAOName.Name = "LabelVaAOName"
        Me.LabelVaAOName.Size = New System.Drawing.Size(120, 16)
        Me.LabelVaAOName.TabIndex = 2
        Me.LabelVaAOName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelVaAOOutput1
        '
        Me.PanelVaAOOutput1.Controls.Add(Me.TextBoxVaAOName1)
        Me.PanelVaAOOutput1.Controls.Add(Me.LabelVaAOOutput1)
        Me.PanelVaAOOutput1.Location = New System.Drawing.Point(0, 40)
        Me.PanelVaAOOutput1.Name = "PanelVaAOOutput1"
        Me.PanelVaAOOutput1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAOOutput1.TabIndex = 3
        '
        'LabelVaAOOutput1
        '
        Me.LabelVaAOOutput1.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAOOutput1.Name = "LabelVaAOOutput1"
        Me.LabelVaAOOutput1.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAOOutput1.TabIndex = 0
        Me.LabelVaAOOutput1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAOName1
        '
        Me.TextBoxVaAOName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAOName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAOName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAOName1.Name = "TextBoxVaAOName1"
        Me.TextBoxVaAOName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAOName1.TabIndex = 1
        '
        'PanelVaAOOutput2
        '
        Me.PanelVaAOOutput2.Controls.Add(Me.TextBoxVaAOName2)
        Me.PanelVaAOOutput2.Controls.Add(Me.LabelVaAOOutput2)
        Me.PanelVaAOOutput2.Location = New System.Drawing.Point(0, 64)
        Me.PanelVaAOOutput2.Name = "PanelVaAOOutput2"
        Me.PanelVaAOOutput2.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAOOutput2.TabIndex = 4
        '
        'LabelVaAOOutput2
        '
        Me.LabelVaAOOutput2.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAOOutput2.Name = "LabelVaAOOutput2"
        Me.LabelVaAOOutput2.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAOOutput2.TabIndex = 0
        Me.LabelVaAOOutput2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAOName2
        '
        Me.TextBoxVaAOName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAOName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAOName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAOName2.Name = "TextBoxVaAOName2"
        Me.TextBoxVaAOName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAOName2.TabIndex = 1
        '
        'PanelVaAOOutput3
        '
        Me.PanelVaAOOutput3.Controls.Add(Me.TextBoxVaAOName3)
        Me.PanelVaAOOutput3.Controls.Add(Me.LabelVaAOOutput3)
        Me.PanelVaAOOutput3.Location = New System.Drawing.Point(0, 88)
        Me.PanelVaAOOutput3.Name = "PanelVaAOOutput3"
        Me.PanelVaAOOutput3.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAOOutput3.TabIndex = 5
        '
        'LabelVaAOOutput3
        '
        Me.LabelVaAOOutput3.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAOOutput3.Name = "LabelVaAOOutput3"
        Me.LabelVaAOOutput3.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAOOutput3.TabIndex = 0
        Me.LabelVaAOOutput3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAOName3
        '
        Me.TextBoxVaAOName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAOName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAOName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAOName3.Name = "TextBoxVaAOName3"
        Me.TextBoxVaAOName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAOName3.TabIndex = 1
        '
        'PanelVaAOOutput4
        '
        Me.PanelVaAOOutput4.Controls.Add(Me.TextBoxVaAOName4)
        Me.PanelVaAOOutput4.Controls.Add(Me.LabelVaAOOutput4)
        Me.PanelVaAOOutput4.Location = New System.Drawing.Point(0, 112)
        Me.PanelVaAOOutput4.Name = "PanelVaAOOutput4"
        Me.PanelVaAOOutput4.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAOOutput4.TabIndex = 6
        '
        'LabelVaAOOutput4
        '
        Me.LabelVaAOOutput4.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAOOutput4.Name = "LabelVaAOOutput4"
        Me.LabelVaAOOutput4.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAOOutput4.TabIndex = 0
        Me.LabelVaAOOutput4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAOName4
        '
        Me.TextBoxVaAOName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAOName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAOName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAOName4.Name = "TextBoxVaAOName4"
        Me.TextBoxVaAOName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAOName4.TabIndex = 1
        '
        'PanelVaAOOutput5
        '
        Me.PanelVaAOOutput5.Controls.Add(Me.TextBoxVaAOName5)
        Me.PanelVaAOOutput5.Controls.Add(Me.LabelVaAOOutput5)
        Me.PanelVaAOOutput5.Location = New System.Drawing.Point(0, 136)
        Me.PanelVaAOOutput5.Name = "PanelVaAOOutput5"
        Me.PanelVaAOOutput5.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAOOutput5.TabIndex = 7
        '
        'LabelVaAOOutput5
        '
        Me.LabelVaAOOutput5.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAOOutput5.Name = "LabelVaAOOutput5"
        Me.LabelVaAOOutput5.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAOOutput5.TabIndex = 0
        Me.LabelVaAOOutput5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAOName5
        '
        Me.TextBoxVaAOName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAOName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAOName5.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAOName5.Name = "TextBoxVaAOName5"
        Me.TextBoxVaAOName5.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAOName5.TabIndex = 1
        '
        'PanelVaAOOutput6
        '
        Me.PanelVaAOOutput6.Controls.Add(Me.TextBoxVaAOName6)
        Me.PanelVaAOOutput6.Controls.Add(Me.LabelVaAOOutput6)
        Me.PanelVaAOOutput6.Location = New System.Drawing.Point(0, 160)
        Me.PanelVaAOOutput6.Name = "PanelVaAOOutput6"
        Me.PanelVaAOOutput6.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaAOOutput6.TabIndex = 8
        '
        'LabelVaAOOutput6
        '
        Me.LabelVaAOOutput6.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaAOOutput6.Name = "LabelVaAOOutput6"
        Me.LabelVaAOOutput6.Size = New System.Drawing.Size(88, 16)
        Me.LabelVaAOOutput6.TabIndex = 0
        Me.LabelVaAOOutput6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxVaAOName6
        '
        Me.TextBoxVaAOName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaAOName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaAOName6.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaAOName6.Name = "TextBoxVaAOName6"
        Me.TextBoxVaAOName6.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaAOName6.TabIndex = 1
        '
        'PanelVaCO
        '
        Me.PanelVaCO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOEmg3)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOEmg2)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOEmg1)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOGen8)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOGen7)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOGen6)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOGen5)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOGen4)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOGen3)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOGen2)
        Me.PanelVaCO.Controls.Add(Me.PanelVaCOGen1)
        Me.PanelVaCO.Controls.Add(Me.LabelVaCOName)
        Me.PanelVaCO.Controls.Add(Me.PictureBoxVaCOName)
        Me.PanelVaCO.Controls.Add(Me.LabelVaControlOutput)
        Me.PanelVaCO.Location = New System.Drawing.Point(650, 192)
        Me.PanelVaCO.Name = "PanelVaCO"
        Me.PanelVaCO.Size = New System.Drawing.Size(320, 308)
        Me.PanelVaCO.TabIndex = 5
        '
        'LabelVaControlOutput
        '
        Me.LabelVaControlOutput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVaControlOutput.Location = New System.Drawing.Point(5, 2)
        Me.LabelVaControlOutput.Name = "LabelVaControlOutput"
        Me.LabelVaControlOutput.Size = New System.Drawing.Size(310, 16)
        Me.LabelVaControlOutput.TabIndex = 0
        Me.LabelVaControlOutput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxVaCOName
        '
        Me.PictureBoxVaCOName.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBoxVaCOName.Location = New System.Drawing.Point(95, 23)
        Me.PictureBoxVaCOName.Name = "PictureBoxVaCOName"
        Me.PictureBoxVaCOName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxVaCOName.TabIndex = 1
        Me.PictureBoxVaCOName.TabStop = False
        '
        'LabelVaCOName
        '
        Me.LabelVaCOName.Location = New System.Drawing.Point(109, 20)
        Me.LabelVaCOName.Name = "LabelVaCOName"
        Me.LabelVaCOName.Size = New System.Drawing.Size(120, 16)
        Me.LabelVaCOName.TabIndex = 2
        Me.LabelVaCOName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelVaCOGen1
        '
        Me.PanelVaCOGen1.Controls.Add(Me.TextBoxVaCOGenName1)
        Me.PanelVaCOGen1.Controls.Add(Me.LabelVaCOGenNo1)
        Me.PanelVaCOGen1.Controls.Add(Me.LabelVaCOGeneral)
        Me.PanelVaCOGen1.Location = New System.Drawing.Point(0, 40)
        Me.PanelVaCOGen1.Name = "PanelVaCOGen1"
        Me.PanelVaCOGen1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOGen1.TabIndex = 3
        '
        'LabelVaCOGeneral
        '
        Me.LabelVaCOGeneral.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOGeneral.Name = "LabelVaCOGeneral"
        Me.LabelVaCOGeneral.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOGeneral.TabIndex = 0
        Me.LabelVaCOGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOGenNo1
        '
        Me.LabelVaCOGenNo1.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOGenNo1.Name = "LabelVaCOGenNo1"
        Me.LabelVaCOGenNo1.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOGenNo1.TabIndex = 1
        Me.LabelVaCOGenNo1.Text = "1"
        Me.LabelVaCOGenNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOGenName1
        '
        Me.TextBoxVaCOGenName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOGenName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOGenName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOGenName1.Name = "TextBoxVaCOGenName1"
        Me.TextBoxVaCOGenName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOGenName1.TabIndex = 2
        '
        'PanelVaCOGen2
        '
        Me.PanelVaCOGen2.Controls.Add(Me.TextBoxVaCOGenName2)
        Me.PanelVaCOGen2.Controls.Add(Me.LabelVaCOGenNo2)
        Me.PanelVaCOGen2.Controls.Add(Me.LabelVaCOGeneral2)
        Me.PanelVaCOGen2.Location = New System.Drawing.Point(0, 64)
        Me.PanelVaCOGen2.Name = "PanelVaCOGen2"
        Me.PanelVaCOGen2.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOGen2.TabIndex = 4
        '
        'LabelVaCOGeneral2
        '
        Me.LabelVaCOGeneral2.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOGeneral2.Name = "LabelVaCOGeneral2"
        Me.LabelVaCOGeneral2.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOGeneral2.TabIndex = 0
        Me.LabelVaCOGeneral2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOGenNo2
        '
        Me.LabelVaCOGenNo2.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOGenNo2.Name = "LabelVaCOGenNo2"
        Me.LabelVaCOGenNo2.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOGenNo2.TabIndex = 1
        Me.LabelVaCOGenNo2.Text = "2"
        Me.LabelVaCOGenNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOGenName2
        '
        Me.TextBoxVaCOGenName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOGenName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOGenName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOGenName2.Name = "TextBoxVaCOGenName2"
        Me.TextBoxVaCOGenName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOGenName2.TabIndex = 2
        '
        'PanelVaCOGen3
        '
        Me.PanelVaCOGen3.Controls.Add(Me.TextBoxVaCOGenName3)
        Me.PanelVaCOGen3.Controls.Add(Me.LabelVaCOGenNo3)
        Me.PanelVaCOGen3.Controls.Add(Me.LabelVaCOGeneral3)
        Me.PanelVaCOGen3.Location = New System.Drawing.Point(0, 88)
        Me.PanelVaCOGen3.Name = "PanelVaCOGen3"
        Me.PanelVaCOGen3.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOGen3.TabIndex = 5
        '
        'LabelVaCOGeneral3
        '
        Me.LabelVaCOGeneral3.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOGeneral3.Name = "LabelVaCOGeneral3"
        Me.LabelVaCOGeneral3.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOGeneral3.TabIndex = 0
        Me.LabelVaCOGeneral3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOGenNo3
        '
        Me.LabelVaCOGenNo3.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOGenNo3.Name = "LabelVaCOGenNo3"
        Me.LabelVaCOGenNo3.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOGenNo3.TabIndex = 1
        Me.LabelVaCOGenNo3.Text = "3"
        Me.LabelVaCOGenNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOGenName3
        '
        Me.TextBoxVaCOGenName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOGenName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOGenName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOGenName3.Name = "TextBoxVaCOGenName3"
        Me.TextBoxVaCOGenName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOGenName3.TabIndex = 2
        '
        'PanelVaCOGen4
        '
        Me.PanelVaCOGen4.Controls.Add(Me.TextBoxVaCOGenName4)
        Me.PanelVaCOGen4.Controls.Add(Me.LabelVaCOGenNo4)
        Me.PanelVaCOGen4.Controls.Add(Me.LabelVaCOGeneral4)
        Me.PanelVaCOGen4.Location = New System.Drawing.Point(0, 112)
        Me.PanelVaCOGen4.Name = "PanelVaCOGen4"
        Me.PanelVaCOGen4.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOGen4.TabIndex = 6
        '
        'LabelVaCOGeneral4
        '
        Me.LabelVaCOGeneral4.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOGeneral4.Name = "LabelVaCOGeneral4"
        Me.LabelVaCOGeneral4.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOGeneral4.TabIndex = 0
        Me.LabelVaCOGeneral4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOGenNo4
        '
        Me.LabelVaCOGenNo4.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOGenNo4.Name = "LabelVaCOGenNo4"
        Me.LabelVaCOGenNo4.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOGenNo4.TabIndex = 1
        Me.LabelVaCOGenNo4.Text = "4"
        Me.LabelVaCOGenNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOGenName4
        '
        Me.TextBoxVaCOGenName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOGenName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOGenName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOGenName4.Name = "TextBoxVaCOGenName4"
        Me.TextBoxVaCOGenName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOGenName4.TabIndex = 2
        '
        'PanelVaCOGen5
        '
        Me.PanelVaCOGen5.Controls.Add(Me.TextBoxVaCOGenName5)
        Me.PanelVaCOGen5.Controls.Add(Me.LabelVaCOGenNo5)
        Me.PanelVaCOGen5.Controls.Add(Me.LabelVaCOGeneral5)
        Me.PanelVaCOGen5.Location = New System.Drawing.Point(0, 136)
        Me.PanelVaCOGen5.Name = "PanelVaCOGen5"
        Me.PanelVaCOGen5.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOGen5.TabIndex = 7
        '
        'LabelVaCOGeneral5
        '
        Me.LabelVaCOGeneral5.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOGeneral5.Name = "LabelVaCOGeneral5"
        Me.LabelVaCOGeneral5.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOGeneral5.TabIndex = 0
        Me.LabelVaCOGeneral5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOGenNo5
        '
        Me.LabelVaCOGenNo5.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOGenNo5.Name = "LabelVaCOGenNo5"
        Me.LabelVaCOGenNo5.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOGenNo5.TabIndex = 1
        Me.LabelVaCOGenNo5.Text = "5"
        Me.LabelVaCOGenNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOGenName5
        '
        Me.TextBoxVaCOGenName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOGenName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOGenName5.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOGenName5.Name = "TextBoxVaCOGenName5"
        Me.TextBoxVaCOGenName5.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOGenName5.TabIndex = 2
        '
        'PanelVaCOGen6
        '
        Me.PanelVaCOGen6.Controls.Add(Me.TextBoxVaCOGenName6)
        Me.PanelVaCOGen6.Controls.Add(Me.LabelVaCOGenNo6)
        Me.PanelVaCOGen6.Controls.Add(Me.LabelVaCOGeneral6)
        Me.PanelVaCOGen6.Location = New System.Drawing.Point(0, 160)
        Me.PanelVaCOGen6.Name = "PanelVaCOGen6"
        Me.PanelVaCOGen6.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOGen6.TabIndex = 8
        '
        'LabelVaCOGeneral6
        '
        Me.LabelVaCOGeneral6.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOGeneral6.Name = "LabelVaCOGeneral6"
        Me.LabelVaCOGeneral6.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOGeneral6.TabIndex = 0
        Me.LabelVaCOGeneral6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOGenNo6
        '
        Me.LabelVaCOGenNo6.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOGenNo6.Name = "LabelVaCOGenNo6"
        Me.LabelVaCOGenNo6.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOGenNo6.TabIndex = 1
        Me.LabelVaCOGenNo6.Text = "6"
        Me.LabelVaCOGenNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOGenName6
        '
        Me.TextBoxVaCOGenName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOGenName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOGenName6.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOGenName6.Name = "TextBoxVaCOGenName6"
        Me.TextBoxVaCOGenName6.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOGenName6.TabIndex = 2
        '
        'PanelVaCOGen7
        '
        Me.PanelVaCOGen7.Controls.Add(Me.TextBoxVaCOGenName7)
        Me.PanelVaCOGen7.Controls.Add(Me.LabelVaCOGenNo7)
        Me.PanelVaCOGen7.Controls.Add(Me.LabelVaCOGeneral7)
        Me.PanelVaCOGen7.Location = New System.Drawing.Point(0, 184)
        Me.PanelVaCOGen7.Name = "PanelVaCOGen7"
        Me.PanelVaCOGen7.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOGen7.TabIndex = 9
        '
        'LabelVaCOGeneral7
        '
        Me.LabelVaCOGeneral7.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOGeneral7.Name = "LabelVaCOGeneral7"
        Me.LabelVaCOGeneral7.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOGeneral7.TabIndex = 0
        Me.LabelVaCOGeneral7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOGenNo7
        '
        Me.LabelVaCOGenNo7.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOGenNo7.Name = "LabelVaCOGenNo7"
        Me.LabelVaCOGenNo7.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOGenNo7.TabIndex = 1
        Me.LabelVaCOGenNo7.Text = "7"
        Me.LabelVaCOGenNo7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOGenName7
        '
        Me.TextBoxVaCOGenName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOGenName7.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOGenName7.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOGenName7.Name = "TextBoxVaCOGenName7"
        Me.TextBoxVaCOGenName7.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOGenName7.TabIndex = 2
        '
        'PanelVaCOGen8
        '
        Me.PanelVaCOGen8.Controls.Add(Me.TextBoxVaCOGenName8)
        Me.PanelVaCOGen8.Controls.Add(Me.LabelVaCOGenNo8)
        Me.PanelVaCOGen8.Controls.Add(Me.LabelVaCOGeneral8)
        Me.PanelVaCOGen8.Location = New System.Drawing.Point(0, 208)
        Me.PanelVaCOGen8.Name = "PanelVaCOGen8"
        Me.PanelVaCOGen8.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOGen8.TabIndex = 10
        '
        'LabelVaCOGeneral8
        '
        Me.LabelVaCOGeneral8.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOGeneral8.Name = "LabelVaCOGeneral8"
        Me.LabelVaCOGeneral8.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOGeneral8.TabIndex = 0
        Me.LabelVaCOGeneral8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOGenNo8
        '
        Me.LabelVaCOGenNo8.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOGenNo8.Name = "LabelVaCOGenNo8"
        Me.LabelVaCOGenNo8.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOGenNo8.TabIndex = 1
        Me.LabelVaCOGenNo8.Text = "8"
        Me.LabelVaCOGenNo8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOGenName8
        '
        Me.TextBoxVaCOGenName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOGenName8.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOGenName8.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOGenName8.Name = "TextBoxVaCOGenName8"
        Me.TextBoxVaCOGenName8.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOGenName8.TabIndex = 2
        '
        'PanelVaCOEmg1
        '
        Me.PanelVaCOEmg1.Controls.Add(Me.TextBoxVaCOEmgName1)
        Me.PanelVaCOEmg1.Controls.Add(Me.LabelVaCOEmgNo1)
        Me.PanelVaCOEmg1.Controls.Add(Me.LabelVaCOEmergency)
        Me.PanelVaCOEmg1.Location = New System.Drawing.Point(0, 232)
        Me.PanelVaCOEmg1.Name = "PanelVaCOEmg1"
        Me.PanelVaCOEmg1.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOEmg1.TabIndex = 11
        '
        'LabelVaCOEmergency
        '
        Me.LabelVaCOEmergency.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOEmergency.Name = "LabelVaCOEmergency"
        Me.LabelVaCOEmergency.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOEmergency.TabIndex = 0
        Me.LabelVaCOEmergency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOEmgNo1
        '
        Me.LabelVaCOEmgNo1.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOEmgNo1.Name = "LabelVaCOEmgNo1"
        Me.LabelVaCOEmgNo1.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOEmgNo1.TabIndex = 1
        Me.LabelVaCOEmgNo1.Text = "1"
        Me.LabelVaCOEmgNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOEmgName1
        '
        Me.TextBoxVaCOEmgName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOEmgName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOEmgName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOEmgName1.Name = "TextBoxVaCOEmgName1"
        Me.TextBoxVaCOEmgName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOEmgName1.TabIndex = 2
        '
        'PanelVaCOEmg2
        '
        Me.PanelVaCOEmg2.Controls.Add(Me.TextBoxVaCOEmgName2)
        Me.PanelVaCOEmg2.Controls.Add(Me.LabelVaCOEmgNo2)
        Me.PanelVaCOEmg2.Controls.Add(Me.LabelVaCOEmergency2)
        Me.PanelVaCOEmg2.Location = New System.Drawing.Point(0, 256)
        Me.PanelVaCOEmg2.Name = "PanelVaCOEmg2"
        Me.PanelVaCOEmg2.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOEmg2.TabIndex = 12
        '
        'LabelVaCOEmergency2
        '
        Me.LabelVaCOEmergency2.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOEmergency2.Name = "LabelVaCOEmergency2"
        Me.LabelVaCOEmergency2.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOEmergency2.TabIndex = 0
        Me.LabelVaCOEmergency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOEmgNo2
        '
        Me.LabelVaCOEmgNo2.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOEmgNo2.Name = "LabelVaCOEmgNo2"
        Me.LabelVaCOEmgNo2.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOEmgNo2.TabIndex = 1
        Me.LabelVaCOEmgNo2.Text = "2"
        Me.LabelVaCOEmgNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOEmgName2
        '
        Me.TextBoxVaCOEmgName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOEmgName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOEmgName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOEmgName2.Name = "TextBoxVaCOEmgName2"
        Me.TextBoxVaCOEmgName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOEmgName2.TabIndex = 2
        '
        'PanelVaCOEmg3
        '
        Me.PanelVaCOEmg3.Controls.Add(Me.TextBoxVaCOEmgName3)
        Me.PanelVaCOEmg3.Controls.Add(Me.LabelVaCOEmgNo3)
        Me.PanelVaCOEmg3.Controls.Add(Me.LabelVaCOEmergency3)
        Me.PanelVaCOEmg3.Location = New System.Drawing.Point(0, 280)
        Me.PanelVaCOEmg3.Name = "PanelVaCOEmg3"
        Me.PanelVaCOEmg3.Size = New System.Drawing.Size(318, 24)
        Me.PanelVaCOEmg3.TabIndex = 13
        '
        'LabelVaCOEmergency3
        '
        Me.LabelVaCOEmergency3.Location = New System.Drawing.Point(5, 4)
        Me.LabelVaCOEmergency3.Name = "LabelVaCOEmergency3"
        Me.LabelVaCOEmergency3.Size = New System.Drawing.Size(70, 16)
        Me.LabelVaCOEmergency3.TabIndex = 0
        Me.LabelVaCOEmergency3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVaCOEmgNo3
        '
        Me.LabelVaCOEmgNo3.Location = New System.Drawing.Point(75, 4)
        Me.LabelVaCOEmgNo3.Name = "LabelVaCOEmgNo3"
        Me.LabelVaCOEmgNo3.Size = New System.Drawing.Size(18, 16)
        Me.LabelVaCOEmgNo3.TabIndex = 1
        Me.LabelVaCOEmgNo3.Text = "3"
        Me.LabelVaCOEmgNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxVaCOEmgName3
        '
        Me.TextBoxVaCOEmgName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxVaCOEmgName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxVaCOEmgName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxVaCOEmgName3.Name = "TextBoxVaCOEmgName3"
        Me.TextBoxVaCOEmgName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxVaCOEmgName3.TabIndex = 2
        '
        'PanelE
        '
        Me.PanelE.Controls.Add(Me.PanelECO)
        Me.PanelE.Controls.Add(Me.PanelEAO)
        Me.PanelE.Controls.Add(Me.PanelECI)
        Me.PanelE.Location = New System.Drawing.Point(5, 65)
        Me.PanelE.Name = "PanelE"
        Me.PanelE.Size = New System.Drawing.Size(975, 520)
        Me.PanelE.TabIndex = 3
        Me.PanelE.Visible = False
        '
        'PanelECI
        '
        Me.PanelECI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelECI.Controls.Add(Me.PanelECIEmg6)
        Me.PanelECI.Controls.Add(Me.PanelECIEmg5)
        Me.PanelECI.Controls.Add(Me.PanelECIEmg4)
        Me.PanelECI.Controls.Add(Me.PanelECIEmg3)
        Me.PanelECI.Controls.Add(Me.PanelECIEmg2)
        Me.PanelECI.Controls.Add(Me.PanelECIEmg1)
        Me.PanelECI.Controls.Add(Me.PanelECIGen8)
        Me.PanelECI.Controls.Add(Me.PanelECIGen7)
        Me.PanelECI.Controls.Add(Me.PanelECIGen6)
        Me.PanelECI.Controls.Add(Me.PanelECIGen5)
        Me.PanelECI.Controls.Add(Me.PanelECIGen4)
        Me.PanelECI.Controls.Add(Me.PanelECIGen3)
        Me.PanelECI.Controls.Add(Me.PanelECIGen2)
        Me.PanelECI.Controls.Add(Me.PanelECIGen1)
        Me.PanelECI.Controls.Add(Me.LabelECIName)
        Me.PanelECI.Controls.Add(Me.PictureBoxECIName)
        Me.PanelECI.Controls.Add(Me.LabelEControlInput)
        Me.PanelECI.Location = New System.Drawing.Point(325, 0)
        Me.PanelECI.Name = "PanelECI"
        Me.PanelECI.Size = New System.Drawing.Size(320, 380)
        Me.PanelECI.TabIndex = 0
        '
        'LabelEControlInput
        '
        Me.LabelEControlInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEControlInput.Location = New System.Drawing.Point(5, 2)
        Me.LabelEControlInput.Name = "LabelEControlInput"
        Me.LabelEControlInput.Size = New System.Drawing.Size(310, 16)
        Me.LabelEControlInput.TabIndex = 0
        Me.LabelEControlInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxECIName
        '
        Me.PictureBoxECIName.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBoxECIName.Location = New System.Drawing.Point(95, 23)
        Me.PictureBoxECIName.Name = "PictureBoxECIName"
        Me.PictureBoxECIName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxECIName.TabIndex = 1
        Me.PictureBoxECIName.TabStop = False
        '
        'LabelECIName
        '
        Me.LabelECIName.Location = New System.Drawing.Point(109, 20)
        Me.LabelECIName.Name = "LabelECIName"
        Me.LabelECIName.Size = New System.Drawing.Size(120, 16)
        Me.LabelECIName.TabIndex = 2
        Me.LabelECIName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelECIGen1
        '
        Me.PanelECIGen1.Controls.Add(Me.TextBoxECIGenName1)
        Me.PanelECIGen1.Controls.Add(Me.LabelECIGenNo1)
        Me.PanelECIGen1.Controls.Add(Me.LabelECIGeneral)
        Me.PanelECIGen1.Location = New System.Drawing.Point(0, 40)
        Me.PanelECIGen1.Name = "PanelECIGen1"
        Me.PanelECIGen1.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIGen1.TabIndex = 3
        '
        'LabelECIGeneral
        '
        Me.LabelECIGeneral.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIGeneral.Name = "LabelECIGeneral"
        Me.LabelECIGeneral.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIGeneral.TabIndex = 0
        Me.LabelECIGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIGenNo1
        '
        Me.LabelECIGenNo1.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIGenNo1.Name = "LabelECIGenNo1"
        Me.LabelECIGenNo1.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIGenNo1.TabIndex = 1
        Me.LabelECIGenNo1.Text = "1"
        Me.LabelECIGenNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIGenName1
        '
        Me.TextBoxECIGenName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIGenName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIGenName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIGenName1.Name = "TextBoxECIGenName1"
        Me.TextBoxECIGenName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIGenName1.TabIndex = 2
        '
        'PanelECIGen2
        '
        Me.PanelECIGen2.Controls.Add(Me.TextBoxECIGenName2)
        Me.PanelECIGen2.Controls.Add(Me.LabelECIGenNo2)
        Me.PanelECIGen2.Controls.Add(Me.LabelECIGeneral2)
        Me.PanelECIGen2.Location = New System.Drawing.Point(0, 64)
        Me.PanelECIGen2.Name = "PanelECIGen2"
        Me.PanelECIGen2.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIGen2.TabIndex = 4
        '
        'LabelECIGeneral2
        '
        Me.LabelECIGeneral2.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIGeneral2.Name = "LabelECIGeneral2"
        Me.LabelECIGeneral2.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIGeneral2.TabIndex = 0
        Me.LabelECIGeneral2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIGenNo2
        '
        Me.LabelECIGenNo2.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIGenNo2.Name = "LabelECIGenNo2"
        Me.LabelECIGenNo2.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIGenNo2.TabIndex = 1
        Me.LabelECIGenNo2.Text = "2"
        Me.LabelECIGenNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIGenName2
        '
        Me.TextBoxECIGenName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIGenName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIGenName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIGenName2.Name = "TextBoxECIGenName2"
        Me.TextBoxECIGenName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIGenName2.TabIndex = 2
        '
        'PanelECIGen3
        '
        Me.PanelECIGen3.Controls.Add(Me.TextBoxECIGenName3)
        Me.PanelECIGen3.Controls.Add(Me.LabelECIGenNo3)
        Me.PanelECIGen3.Controls.Add(Me.LabelECIGeneral3)
        Me.PanelECIGen3.Location = New System.Drawing.Point(0, 88)
        Me.PanelECIGen3.Name = "PanelECIGen3"
        Me.PanelECIGen3.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIGen3.TabIndex = 5
        '
        'LabelECIGeneral3
        '
        Me.LabelECIGeneral3.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIGeneral3.Name = "LabelECIGeneral3"
        Me.LabelECIGeneral3.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIGeneral3.TabIndex = 0
        Me.LabelECIGeneral3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIGenNo3
        '
        Me.LabelECIGenNo3.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIGenNo3.Name = "LabelECIGenNo3"
        Me.LabelECIGenNo3.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIGenNo3.TabIndex = 1
        Me.LabelECIGenNo3.Text = "3"
        Me.LabelECIGenNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIGenName3
        '
        Me.TextBoxECIGenName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIGenName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIGenName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIGenName3.Name = "TextBoxECIGenName3"
        Me.TextBoxECIGenName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIGenName3.TabIndex = 2
        '
        'PanelECIGen4
        '
        Me.PanelECIGen4.Controls.Add(Me.TextBoxECIGenName4)
        Me.PanelECIGen4.Controls.Add(Me.LabelECIGenNo4)
        Me.PanelECIGen4.Controls.Add(Me.LabelECIGeneral4)
        Me.PanelECIGen4.Location = New System.Drawing.Point(0, 112)
        Me.PanelECIGen4.Name = "PanelECIGen4"
        Me.PanelECIGen4.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIGen4.TabIndex = 6
        '
        'LabelECIGeneral4
        '
        Me.LabelECIGeneral4.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIGeneral4.Name = "LabelECIGeneral4"
        Me.LabelECIGeneral4.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIGeneral4.TabIndex = 0
        Me.LabelECIGeneral4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIGenNo4
        '
        Me.LabelECIGenNo4.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIGenNo4.Name = "LabelECIGenNo4"
        Me.LabelECIGenNo4.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIGenNo4.TabIndex = 1
        Me.LabelECIGenNo4.Text = "4"
        Me.LabelECIGenNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIGenName4
        '
        Me.TextBoxECIGenName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIGenName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIGenName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIGenName4.Name = "TextBoxECIGenName4"
        Me.TextBoxECIGenName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIGenName4.TabIndex = 2
        '
        'PanelECIGen5
        '
        Me.PanelECIGen5.Controls.Add(Me.TextBoxECIGenName5)
        Me.PanelECIGen5.Controls.Add(Me.LabelECIGenNo5)
        Me.PanelECIGen5.Controls.Add(Me.LabelECIGeneral5)
        Me.PanelECIGen5.Location = New System.Drawing.Point(0, 136)
        Me.PanelECIGen5.Name = "PanelECIGen5"
        Me.PanelECIGen5.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIGen5.TabIndex = 7
        '
        'LabelECIGeneral5
        '
        Me.LabelECIGeneral5.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIGeneral5.Name = "LabelECIGeneral5"
        Me.LabelECIGeneral5.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIGeneral5.TabIndex = 0
        Me.LabelECIGeneral5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIGenNo5
        '
        Me.LabelECIGenNo5.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIGenNo5.Name = "LabelECIGenNo5"
        Me.LabelECIGenNo5.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIGenNo5.TabIndex = 1
        Me.LabelECIGenNo5.Text = "5"
        Me.LabelECIGenNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIGenName5
        '
        Me.TextBoxECIGenName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIGenName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIGenName5.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIGenName5.Name = "TextBoxECIGenName5"
        Me.TextBoxECIGenName5.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIGenName5.TabIndex = 2
        '
        'PanelECIGen6
        '
        Me.PanelECIGen6.Controls.Add(Me.TextBoxECIGenName6)
        Me.PanelECIGen6.Controls.Add(Me.LabelECIGenNo6)
        Me.PanelECIGen6.Controls.Add(Me.LabelECIGeneral6)
        Me.PanelECIGen6.Location = New System.Drawing.Point(0, 160)
        Me.PanelECIGen6.Name = "PanelECIGen6"
        Me.PanelECIGen6.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIGen6.TabIndex = 8
        '
        'LabelECIGeneral6
        '
        Me.LabelECIGeneral6.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIGeneral6.Name = "LabelECIGeneral6"
        Me.LabelECIGeneral6.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIGeneral6.TabIndex = 0
        Me.LabelECIGeneral6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIGenNo6
        '
        Me.LabelECIGenNo6.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIGenNo6.Name = "LabelECIGenNo6"
        Me.LabelECIGenNo6.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIGenNo6.TabIndex = 1
        Me.LabelECIGenNo6.Text = "6"
        Me.LabelECIGenNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIGenName6
        '
        Me.TextBoxECIGenName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIGenName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIGenName6.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIGenName6.Name = "TextBoxECIGenName6"
        Me.TextBoxECIGenName6.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIGenName6.TabIndex = 2
        '
        'PanelECIGen7
        '
        Me.PanelECIGen7.Controls.Add(Me.TextBoxECIGenName7)
        Me.PanelECIGen7.Controls.Add(Me.LabelECIGenNo7)
        Me.PanelECIGen7.Controls.Add(Me.LabelECIGeneral7)
        Me.PanelECIGen7.Location = New System.Drawing.Point(0, 184)
        Me.PanelECIGen7.Name = "PanelECIGen7"
        Me.PanelECIGen7.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIGen7.TabIndex = 9
        '
        'LabelECIGeneral7
        '
        Me.LabelECIGeneral7.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIGeneral7.Name = "LabelECIGeneral7"
        Me.LabelECIGeneral7.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIGeneral7.TabIndex = 0
        Me.LabelECIGeneral7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIGenNo7
        '
        Me.LabelECIGenNo7.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIGenNo7.Name = "LabelECIGenNo7"
        Me.LabelECIGenNo7.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIGenNo7.TabIndex = 1
        Me.LabelECIGenNo7.Text = "7"
        Me.LabelECIGenNo7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIGenName7
        '
        Me.TextBoxECIGenName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIGenName7.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIGenName7.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIGenName7.Name = "TextBoxECIGenName7"
        Me.TextBoxECIGenName7.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIGenName7.TabIndex = 2
        '
        'PanelECIGen8
        '
        Me.PanelECIGen8.Controls.Add(Me.TextBoxECIGenName8)
        Me.PanelECIGen8.Controls.Add(Me.LabelECIGenNo8)
        Me.PanelECIGen8.Controls.Add(Me.LabelECIGeneral8)
        Me.PanelECIGen8.Location = New System.Drawing.Point(0, 208)
        Me.PanelECIGen8.Name = "PanelECIGen8"
        Me.PanelECIGen8.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIGen8.TabIndex = 10
        '
        'LabelECIGeneral8
        '
        Me.LabelECIGeneral8.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIGeneral8.Name = "LabelECIGeneral8"
        Me.LabelECIGeneral8.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIGeneral8.TabIndex = 0
        Me.LabelECIGeneral8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIGenNo8
        '
        Me.LabelECIGenNo8.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIGenNo8.Name = "LabelECIGenNo8"
        Me.LabelECIGenNo8.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIGenNo8.TabIndex = 1
        Me.LabelECIGenNo8.Text = "8"
        Me.LabelECIGenNo8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIGenName8
        '
        Me.TextBoxECIGenName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIGenName8.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIGenName8.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIGenName8.Name = "TextBoxECIGenName8"
        Me.TextBoxECIGenName8.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIGenName8.TabIndex = 2
        '
        'PanelECIEmg1
        '
        Me.PanelECIEmg1.Controls.Add(Me.TextBoxECIEmgName1)
        Me.PanelECIEmg1.Controls.Add(Me.LabelECIEmgNo1)
        Me.PanelECIEmg1.Controls.Add(Me.LabelECIEmergency)
        Me.PanelECIEmg1.Location = New System.Drawing.Point(0, 232)
        Me.PanelECIEmg1.Name = "PanelECIEmg1"
        Me.PanelECIEmg1.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIEmg1.TabIndex = 11
        '
        'LabelECIEmergency
        '
        Me.LabelECIEmergency.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIEmergency.Name = "LabelECIEmergency"
        Me.LabelECIEmergency.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIEmergency.TabIndex = 0
        Me.LabelECIEmergency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIEmgNo1
        '
        Me.LabelECIEmgNo1.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIEmgNo1.Name = "LabelECIEmgNo1"
        Me.LabelECIEmgNo1.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIEmgNo1.TabIndex = 1
        Me.LabelECIEmgNo1.Text = "1"
        Me.LabelECIEmgNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIEmgName1
        '
        Me.TextBoxECIEmgName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIEmgName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIEmgName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIEmgName1.Name = "TextBoxECIEmgName1"
        Me.TextBoxECIEmgName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIEmgName1.TabIndex = 2
        '
        'PanelECIEmg2
        '
        Me.PanelECIEmg2.Controls.Add(Me.TextBoxECIEmgName2)
        Me.PanelECIEmg2.Controls.Add(Me.LabelECIEmgNo2)
        Me.PanelECIEmg2.Controls.Add(Me.LabelECIEmergency2)
        Me.PanelECIEmg2.Location = New System.Drawing.Point(0, 256)
        Me.PanelECIEmg2.Name = "PanelECIEmg2"
        Me.PanelECIEmg2.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIEmg2.TabIndex = 12
        '
        'LabelECIEmergency2
        '
        Me.LabelECIEmergency2.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIEmergency2.Name = "LabelECIEmergency2"
        Me.LabelECIEmergency2.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIEmergency2.TabIndex = 0
        Me.LabelECIEmergency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIEmgNo2
        '
        Me.LabelECIEmgNo2.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIEmgNo2.Name = "LabelECIEmgNo2"
        Me.LabelECIEmgNo2.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIEmgNo2.TabIndex = 1
        Me.LabelECIEmgNo2.Text = "2"
        Me.LabelECIEmgNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIEmgName2
        '
        Me.TextBoxECIEmgName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIEmgName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIEmgName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIEmgName2.Name = "TextBoxECIEmgName2"
        Me.TextBoxECIEmgName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIEmgName2.TabIndex = 2
        '
        'PanelECIEmg3
        '
        Me.PanelECIEmg3.Controls.Add(Me.TextBoxECIEmgName3)
        Me.PanelECIEmg3.Controls.Add(Me.LabelECIEmgNo3)
        Me.PanelECIEmg3.Controls.Add(Me.LabelECIEmergency3)
        Me.PanelECIEmg3.Location = New System.Drawing.Point(0, 280)
        Me.PanelECIEmg3.Name = "PanelECIEmg3"
        Me.PanelECIEmg3.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIEmg3.TabIndex = 13
        '
        'LabelECIEmergency3
        '
        Me.LabelECIEmergency3.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIEmergency3.Name = "LabelECIEmergency3"
        Me.LabelECIEmergency3.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIEmergency3.TabIndex = 0
        Me.LabelECIEmergency3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIEmgNo3
        '
        Me.LabelECIEmgNo3.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIEmgNo3.Name = "LabelECIEmgNo3"
        Me.LabelECIEmgNo3.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIEmgNo3.TabIndex = 1
        Me.LabelECIEmgNo3.Text = "3"
        Me.LabelECIEmgNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIEmgName3
        '
        Me.TextBoxECIEmgName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIEmgName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIEmgName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIEmgName3.Name = "TextBoxECIEmgName3"
        Me.TextBoxECIEmgName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIEmgName3.TabIndex = 2
        '
        'PanelECIEmg4
        '
        Me.PanelECIEmg4.Controls.Add(Me.TextBoxECIEmgName4)
        Me.PanelECIEmg4.Controls.Add(Me.LabelECIEmgNo4)
        Me.PanelECIEmg4.Controls.Add(Me.LabelECIEmergency4)
        Me.PanelECIEmg4.Location = New System.Drawing.Point(0, 304)
        Me.PanelECIEmg4.Name = "PanelECIEmg4"
        Me.PanelECIEmg4.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIEmg4.TabIndex = 14
        '
        'LabelECIEmergency4
        '
        Me.LabelECIEmergency4.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIEmergency4.Name = "LabelECIEmergency4"
        Me.LabelECIEmergency4.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIEmergency4.TabIndex = 0
        Me.LabelECIEmergency4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIEmgNo4
        '
        Me.LabelECIEmgNo4.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIEmgNo4.Name = "LabelECIEmgNo4"
        Me.LabelECIEmgNo4.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIEmgNo4.TabIndex = 1
        Me.LabelECIEmgNo4.Text = "4"
        Me.LabelECIEmgNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIEmgName4
        '
        Me.TextBoxECIEmgName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIEmgName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIEmgName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIEmgName4.Name = "TextBoxECIEmgName4"
        Me.TextBoxECIEmgName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIEmgName4.TabIndex = 2
        '
        'PanelECIEmg5
        '
        Me.PanelECIEmg5.Controls.Add(Me.TextBoxECIEmgName5)
        Me.PanelECIEmg5.Controls.Add(Me.LabelECIEmgNo5)
        Me.PanelECIEmg5.Controls.Add(Me.LabelECIEmergency5)
        Me.PanelECIEmg5.Location = New System.Drawing.Point(0, 328)
        Me.PanelECIEmg5.Name = "PanelECIEmg5"
        Me.PanelECIEmg5.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIEmg5.TabIndex = 15
        '
        'LabelECIEmergency5
        '
        Me.LabelECIEmergency5.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIEmergency5.Name = "LabelECIEmergency5"
        Me.LabelECIEmergency5.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIEmergency5.TabIndex = 0
        Me.LabelECIEmergency5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIEmgNo5
        '
        Me.LabelECIEmgNo5.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIEmgNo5.Name = "LabelECIEmgNo5"
        Me.LabelECIEmgNo5.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIEmgNo5.TabIndex = 1
        Me.LabelECIEmgNo5.Text = "5"
        Me.LabelECIEmgNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIEmgName5
        '
        Me.TextBoxECIEmgName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIEmgName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIEmgName5.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIEmgName5.Name = "TextBoxECIEmgName5"
        Me.TextBoxECIEmgName5.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIEmgName5.TabIndex = 2
        '
        'PanelECIEmg6
        '
        Me.PanelECIEmg6.Controls.Add(Me.TextBoxECIEmgName6)
        Me.PanelECIEmg6.Controls.Add(Me.LabelECIEmgNo6)
        Me.PanelECIEmg6.Controls.Add(Me.LabelECIEmergency6)
        Me.PanelECIEmg6.Location = New System.Drawing.Point(0, 352)
        Me.PanelECIEmg6.Name = "PanelECIEmg6"
        Me.PanelECIEmg6.Size = New System.Drawing.Size(318, 24)
        Me.PanelECIEmg6.TabIndex = 16
        '
        'LabelECIEmergency6
        '
        Me.LabelECIEmergency6.Location = New System.Drawing.Point(5, 4)
        Me.LabelECIEmergency6.Name = "LabelECIEmergency6"
        Me.LabelECIEmergency6.Size = New System.Drawing.Size(70, 16)
        Me.LabelECIEmergency6.TabIndex = 0
        Me.LabelECIEmergency6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECIEmgNo6
        '
        Me.LabelECIEmgNo6.Location = New System.Drawing.Point(75, 4)
        Me.LabelECIEmgNo6.Name = "LabelECIEmgNo6"
        Me.LabelECIEmgNo6.Size = New System.Drawing.Size(18, 16)
        Me.LabelECIEmgNo6.TabIndex = 1
        Me.LabelECIEmgNo6.Text = "6"
        Me.LabelECIEmgNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECIEmgName6
        '
        Me.TextBoxECIEmgName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECIEmgName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECIEmgName6.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECIEmgName6.Name = "TextBoxECIEmgName6"
        Me.TextBoxECIEmgName6.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECIEmgName6.TabIndex = 2
        '
        'PanelEAO
        '
        Me.PanelEAO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelEAO.Controls.Add(Me.PanelEAOOutput6)
        Me.PanelEAO.Controls.Add(Me.PanelEAOOutput5)
        Me.PanelEAO.Controls.Add(Me.PanelEAOOutput4)
        Me.PanelEAO.Controls.Add(Me.PanelEAOOutput3)
        Me.PanelEAO.Controls.Add(Me.PanelEAOOutput2)
        Me.PanelEAO.Controls.Add(Me.TextBoxEAOName1)
        Me.PanelEAO.Controls.Add(Me.LabelEAOOutput1)
        Me.PanelEAO.Controls.Add(Me.LabelEAOName)
        Me.PanelEAO.Controls.Add(Me.PictureBoxEAOName)
        Me.PanelEAO.Controls.Add(Me.LabelEAudioOutput)
        Me.PanelEAO.Location = New System.Drawing.Point(650, 0)
        Me.PanelEAO.Name = "PanelEAO"
        Me.PanelEAO.Size = New System.Drawing.Size(320, 188)
        Me.PanelEAO.TabIndex = 1
        '
        'LabelEAudioOutput
        '
        Me.LabelEAudioOutput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEAudioOutput.Location = New System.Drawing.Point(5, 2)
        Me.LabelEAudioOutput.Name = "LabelEAudioOutput"
        Me.LabelEAudioOutput.Size = New System.Drawing.Size(310, 16)
        Me.LabelEAudioOutput.TabIndex = 0
        Me.LabelEAudioOutput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxEAOName
        '
        Me.PictureBoxEAOName.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBoxEAOName.Location = New System.Drawing.Point(95, 23)
        Me.PictureBoxEAOName.Name = "PictureBoxEAOName"
        Me.PictureBoxEAOName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxEAOName.TabIndex = 1
        Me.PictureBoxEAOName.TabStop = False
        '
        'LabelEAOName
        '
        Me.LabelEAOName.Location = New System.Drawing.Point(109, 20)
        Me.LabelEAOName.Name = "LabelEAOName"
        Me.LabelEAOName.Size = New System.Drawing.Size(120, 16)
        Me.LabelEAOName.TabIndex = 2
        Me.LabelEAOName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEAOOutput1
        '
        Me.LabelEAOOutput1.Location = New System.Drawing.Point(5, 44)
        Me.LabelEAOOutput1.Name = "LabelEAOOutput1"
        Me.LabelEAOOutput1.Size = New System.Drawing.Size(88, 16)
        Me.LabelEAOOutput1.TabIndex = 3
        Me.LabelEAOOutput1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxEAOName1
        '
        Me.TextBoxEAOName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxEAOName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEAOName1.Location = New System.Drawing.Point(95, 41)
        Me.TextBoxEAOName1.Name = "TextBoxEAOName1"
        Me.TextBoxEAOName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxEAOName1.TabIndex = 4
        '
        'PanelEAOOutput2
        '
        Me.PanelEAOOutput2.Controls.Add(Me.TextBoxEAOName2)
        Me.PanelEAOOutput2.Controls.Add(Me.LabelEAOOutput2)
        Me.PanelEAOOutput2.Location = New System.Drawing.Point(0, 64)
        Me.PanelEAOOutput2.Name = "PanelEAOOutput2"
        Me.PanelEAOOutput2.Size = New System.Drawing.Size(318, 24)
        Me.PanelEAOOutput2.TabIndex = 5
        '
        'LabelEAOOutput2
        '
        Me.LabelEAOOutput2.Location = New System.Drawing.Point(5, 4)
        Me.LabelEAOOutput2.Name = "LabelEAOOutput2"
        Me.LabelEAOOutput2.Size = New System.Drawing.Size(88, 16)
        Me.LabelEAOOutput2.TabIndex = 0
        Me.LabelEAOOutput2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxEAOName2
        '
        Me.TextBoxEAOName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxEAOName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEAOName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxEAOName2.Name = "TextBoxEAOName2"
        Me.TextBoxEAOName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxEAOName2.TabIndex = 1
        '
        'PanelEAOOutput3
        '
        Me.PanelEAOOutput3.Controls.Add(Me.TextBoxEAOName3)
        Me.PanelEAOOutput3.Controls.Add(Me.LabelEAOOutput3)
        Me.PanelEAOOutput3.Location = New System.Drawing.Point(0, 88)
        Me.PanelEAOOutput3.Name = "PanelEAOOutput3"
        Me.PanelEAOOutput3.Size = New System.Drawing.Size(318, 24)
        Me.PanelEAOOutput3.TabIndex = 6
        '
        'LabelEAOOutput3
        '
        Me.LabelEAOOutput3.Location = New System.Drawing.Point(5, 4)
        Me.LabelEAOOutput3.Name = "LabelEAOOutput3"
        Me.LabelEAOOutput3.Size = New System.Drawing.Size(88, 16)
        Me.LabelEAOOutput3.TabIndex = 0
        Me.LabelEAOOutput3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxEAOName3
        '
        Me.TextBoxEAOName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxEAOName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEAOName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxEAOName3.Name = "TextBoxEAOName3"
        Me.TextBoxEAOName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxEAOName3.TabIndex = 1
        '
        'PanelEAOOutput4
        '
        Me.PanelEAOOutput4.Controls.Add(Me.TextBoxEAOName4)
        Me.PanelEAOOutput4.Controls.Add(Me.LabelEAOOutput4)
        Me.PanelEAOOutput4.Location = New System.Drawing.Point(0, 112)
        Me.PanelEAOOutput4.Name = "PanelEAOOutput4"
        Me.PanelEAOOutput4.Size = New System.Drawing.Size(318, 24)
        Me.PanelEAOOutput4.TabIndex = 7
        '
        'LabelEAOOutput4
        '
        Me.LabelEAOOutput4.Location = New System.Drawing.Point(5, 4)
        Me.LabelEAOOutput4.Name = "LabelEAOOutput4"
        Me.LabelEAOOutput4.Size = New System.Drawing.Size(88, 16)
        Me.LabelEAOOutput4.TabIndex = 0
        Me.LabelEAOOutput4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxEAOName4
        '
        Me.TextBoxEAOName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxEAOName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEAOName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxEAOName4.Name = "TextBoxEAOName4"
        Me.TextBoxEAOName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxEAOName4.TabIndex = 1
        '
        'PanelEAOOutput5
        '
        Me.PanelEAOOutput5.Controls.Add(Me.TextBoxEAOName5)
        Me.PanelEAOOutput5.Controls.Add(Me.LabelEAOOutput5)
        Me.PanelEAOOutput5.Location = New System.Drawing.Point(0, 136)
        Me.PanelEAOOutput5.Name = "PanelEAOOutput5"
        Me.PanelEAOOutput5.Size = New System.Drawing.Size(318, 24)
        Me.PanelEAOOutput5.TabIndex = 8
        '
        'LabelEAOOutput5
        '
        Me.LabelEAOOutput5.Location = New System.Drawing.Point(5, 4)
        Me.LabelEAOOutput5.Name = "LabelEAOOutput5"
        Me.LabelEAOOutput5.Size = New System.Drawing.Size(88, 16)
        Me.LabelEAOOutput5.TabIndex = 0
        Me.LabelEAOOutput5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxEAOName5
        '
        Me.TextBoxEAOName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxEAOName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEAOName5.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxEAOName5.Name = "TextBoxEAOName5"
        Me.TextBoxEAOName5.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxEAOName5.TabIndex = 1
        '
        'PanelEAOOutput6
        '
        Me.PanelEAOOutput6.Controls.Add(Me.TextBoxEAOName6)
        Me.PanelEAOOutput6.Controls.Add(Me.LabelEAOOutput6)
        Me.PanelEAOOutput6.Location = New System.Drawing.Point(0, 160)
        Me.PanelEAOOutput6.Name = "PanelEAOOutput6"
        Me.PanelEAOOutput6.Size = New System.Drawing.Size(318, 24)
        Me.PanelEAOOutput6.TabIndex = 9
        '
        'LabelEAOOutput6
        '
        Me.LabelEAOOutput6.Location = New System.Drawing.Point(5, 4)
        Me.LabelEAOOutput6.Name = "LabelEAOOutput6"
        Me.LabelEAOOutput6.Size = New System.Drawing.Size(88, 16)
        Me.LabelEAOOutput6.TabIndex = 0
        Me.LabelEAOOutput6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxEAOName6
        '
        Me.TextBoxEAOName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxEAOName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxEAOName6.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxEAOName6.Name = "TextBoxEAOName6"
        Me.TextBoxEAOName6.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxEAOName6.TabIndex = 1
        '
        'PanelECO
        '
        Me.PanelECO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelECO.Controls.Add(Me.PanelECOEmg3)
        Me.PanelECO.Controls.Add(Me.PanelECOEmg2)
        Me.PanelECO.Controls.Add(Me.PanelECOEmg1)
        Me.PanelECO.Controls.Add(Me.PanelECOGen8)
        Me.PanelECO.Controls.Add(Me.PanelECOGen7)
        Me.PanelECO.Controls.Add(Me.PanelECOGen6)
        Me.PanelECO.Controls.Add(Me.PanelECOGen5)
        Me.PanelECO.Controls.Add(Me.PanelECOGen4)
        Me.PanelECO.Controls.Add(Me.PanelECOGen3)
        Me.PanelECO.Controls.Add(Me.PanelECOGen2)
        Me.PanelECO.Controls.Add(Me.PanelECOGen1)
        Me.PanelECO.Controls.Add(Me.LabelECOName)
        Me.PanelECO.Controls.Add(Me.PictureBoxECOName)
        Me.PanelECO.Controls.Add(Me.LabelEControlOutput)
        Me.PanelECO.Location = New System.Drawing.Point(650, 192)
        Me.PanelECO.Name = "PanelECO"
        Me.PanelECO.Size = New System.Drawing.Size(320, 308)
        Me.PanelECO.TabIndex = 2
        '
        'LabelEControlOutput
        '
        Me.LabelEControlOutput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEControlOutput.Location = New System.Drawing.Point(5, 2)
        Me.LabelEControlOutput.Name = "LabelEControlOutput"
        Me.LabelEControlOutput.Size = New System.Drawing.Size(310, 16)
        Me.LabelEControlOutput.TabIndex = 0
        Me.LabelEControlOutput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxECOName
        '
        Me.PictureBoxECOName.BackgroundImage = My.Resources.Resources.point_gray
        Me.PictureBoxECOName.Location = New System.Drawing.Point(95, 23)
        Me.PictureBoxECOName.Name = "PictureBoxECOName"
        Me.PictureBoxECOName.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxECOName.TabIndex = 1
        Me.PictureBoxECOName.TabStop = False
        '
        'LabelECOName
        '
        Me.LabelECOName.Location = New System.Drawing.Point(109, 20)
        Me.LabelECOName.Name = "LabelECOName"
        Me.LabelECOName.Size = New System.Drawing.Size(120, 16)
        Me.LabelECOName.TabIndex = 2
        Me.LabelECOName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelECOGen1
        '
        Me.PanelECOGen1.Controls.Add(Me.TextBoxECOGenName1)
        Me.PanelECOGen1.Controls.Add(Me.LabelECOGenNo1)
        Me.PanelECOGen1.Controls.Add(Me.LabelECOGeneral)
        Me.PanelECOGen1.Location = New System.Drawing.Point(0, 40)
        Me.PanelECOGen1.Name = "PanelECOGen1"
        Me.PanelECOGen1.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOGen1.TabIndex = 3
        '
        'LabelECOGeneral
        '
        Me.LabelECOGeneral.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOGeneral.Name = "LabelECOGeneral"
        Me.LabelECOGeneral.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOGeneral.TabIndex = 0
        Me.LabelECOGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOGenNo1
        '
        Me.LabelECOGenNo1.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOGenNo1.Name = "LabelECOGenNo1"
        Me.LabelECOGenNo1.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOGenNo1.TabIndex = 1
        Me.LabelECOGenNo1.Text = "1"
        Me.LabelECOGenNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOGenName1
        '
        Me.TextBoxECOGenName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOGenName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOGenName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOGenName1.Name = "TextBoxECOGenName1"
        Me.TextBoxECOGenName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOGenName1.TabIndex = 2
        '
        'PanelECOGen2
        '
        Me.PanelECOGen2.Controls.Add(Me.TextBoxECOGenName2)
        Me.PanelECOGen2.Controls.Add(Me.LabelECOGenNo2)
        Me.PanelECOGen2.Controls.Add(Me.LabelECOGeneral2)
        Me.PanelECOGen2.Location = New System.Drawing.Point(0, 64)
        Me.PanelECOGen2.Name = "PanelECOGen2"
        Me.PanelECOGen2.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOGen2.TabIndex = 4
        '
        'LabelECOGeneral2
        '
        Me.LabelECOGeneral2.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOGeneral2.Name = "LabelECOGeneral2"
        Me.LabelECOGeneral2.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOGeneral2.TabIndex = 0
        Me.LabelECOGeneral2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOGenNo2
        '
        Me.LabelECOGenNo2.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOGenNo2.Name = "LabelECOGenNo2"
        Me.LabelECOGenNo2.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOGenNo2.TabIndex = 1
        Me.LabelECOGenNo2.Text = "2"
        Me.LabelECOGenNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOGenName2
        '
        Me.TextBoxECOGenName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOGenName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOGenName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOGenName2.Name = "TextBoxECOGenName2"
        Me.TextBoxECOGenName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOGenName2.TabIndex = 2
        '
        'PanelECOGen3
        '
        Me.PanelECOGen3.Controls.Add(Me.TextBoxECOGenName3)
        Me.PanelECOGen3.Controls.Add(Me.LabelECOGenNo3)
        Me.PanelECOGen3.Controls.Add(Me.LabelECOGeneral3)
        Me.PanelECOGen3.Location = New System.Drawing.Point(0, 88)
        Me.PanelECOGen3.Name = "PanelECOGen3"
        Me.PanelECOGen3.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOGen3.TabIndex = 5
        '
        'LabelECOGeneral3
        '
        Me.LabelECOGeneral3.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOGeneral3.Name = "LabelECOGeneral3"
        Me.LabelECOGeneral3.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOGeneral3.TabIndex = 0
        Me.LabelECOGeneral3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOGenNo3
        '
        Me.LabelECOGenNo3.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOGenNo3.Name = "LabelECOGenNo3"
        Me.LabelECOGenNo3.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOGenNo3.TabIndex = 1
        Me.LabelECOGenNo3.Text = "3"
        Me.LabelECOGenNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOGenName3
        '
        Me.TextBoxECOGenName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOGenName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOGenName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOGenName3.Name = "TextBoxECOGenName3"
        Me.TextBoxECOGenName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOGenName3.TabIndex = 2
        '
        'PanelECOGen4
        '
        Me.PanelECOGen4.Controls.Add(Me.TextBoxECOGenName4)
        Me.PanelECOGen4.Controls.Add(Me.LabelECOGenNo4)
        Me.PanelECOGen4.Controls.Add(Me.LabelECOGeneral4)
        Me.PanelECOGen4.Location = New System.Drawing.Point(0, 112)
        Me.PanelECOGen4.Name = "PanelECOGen4"
        Me.PanelECOGen4.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOGen4.TabIndex = 6
        '
        'LabelECOGeneral4
        '
        Me.LabelECOGeneral4.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOGeneral4.Name = "LabelECOGeneral4"
        Me.LabelECOGeneral4.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOGeneral4.TabIndex = 0
        Me.LabelECOGeneral4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOGenNo4
        '
        Me.LabelECOGenNo4.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOGenNo4.Name = "LabelECOGenNo4"
        Me.LabelECOGenNo4.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOGenNo4.TabIndex = 1
        Me.LabelECOGenNo4.Text = "4"
        Me.LabelECOGenNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOGenName4
        '
        Me.TextBoxECOGenName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOGenName4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOGenName4.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOGenName4.Name = "TextBoxECOGenName4"
        Me.TextBoxECOGenName4.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOGenName4.TabIndex = 2
        '
        'PanelECOGen5
        '
        Me.PanelECOGen5.Controls.Add(Me.TextBoxECOGenName5)
        Me.PanelECOGen5.Controls.Add(Me.LabelECOGenNo5)
        Me.PanelECOGen5.Controls.Add(Me.LabelECOGeneral5)
        Me.PanelECOGen5.Location = New System.Drawing.Point(0, 136)
        Me.PanelECOGen5.Name = "PanelECOGen5"
        Me.PanelECOGen5.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOGen5.TabIndex = 7
        '
        'LabelECOGeneral5
        '
        Me.LabelECOGeneral5.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOGeneral5.Name = "LabelECOGeneral5"
        Me.LabelECOGeneral5.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOGeneral5.TabIndex = 0
        Me.LabelECOGeneral5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOGenNo5
        '
        Me.LabelECOGenNo5.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOGenNo5.Name = "LabelECOGenNo5"
        Me.LabelECOGenNo5.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOGenNo5.TabIndex = 1
        Me.LabelECOGenNo5.Text = "5"
        Me.LabelECOGenNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOGenName5
        '
        Me.TextBoxECOGenName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOGenName5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOGenName5.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOGenName5.Name = "TextBoxECOGenName5"
        Me.TextBoxECOGenName5.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOGenName5.TabIndex = 2
        '
        'PanelECOGen6
        '
        Me.PanelECOGen6.Controls.Add(Me.TextBoxECOGenName6)
        Me.PanelECOGen6.Controls.Add(Me.LabelECOGenNo6)
        Me.PanelECOGen6.Controls.Add(Me.LabelECOGeneral6)
        Me.PanelECOGen6.Location = New System.Drawing.Point(0, 160)
        Me.PanelECOGen6.Name = "PanelECOGen6"
        Me.PanelECOGen6.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOGen6.TabIndex = 8
        '
        'LabelECOGeneral6
        '
        Me.LabelECOGeneral6.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOGeneral6.Name = "LabelECOGeneral6"
        Me.LabelECOGeneral6.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOGeneral6.TabIndex = 0
        Me.LabelECOGeneral6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOGenNo6
        '
        Me.LabelECOGenNo6.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOGenNo6.Name = "LabelECOGenNo6"
        Me.LabelECOGenNo6.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOGenNo6.TabIndex = 1
        Me.LabelECOGenNo6.Text = "6"
        Me.LabelECOGenNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOGenName6
        '
        Me.TextBoxECOGenName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOGenName6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOGenName6.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOGenName6.Name = "TextBoxECOGenName6"
        Me.TextBoxECOGenName6.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOGenName6.TabIndex = 2
        '
        'PanelECOGen7
        '
        Me.PanelECOGen7.Controls.Add(Me.TextBoxECOGenName7)
        Me.PanelECOGen7.Controls.Add(Me.LabelECOGenNo7)
        Me.PanelECOGen7.Controls.Add(Me.LabelECOGeneral7)
        Me.PanelECOGen7.Location = New System.Drawing.Point(0, 184)
        Me.PanelECOGen7.Name = "PanelECOGen7"
        Me.PanelECOGen7.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOGen7.TabIndex = 9
        '
        'LabelECOGeneral7
        '
        Me.LabelECOGeneral7.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOGeneral7.Name = "LabelECOGeneral7"
        Me.LabelECOGeneral7.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOGeneral7.TabIndex = 0
        Me.LabelECOGeneral7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOGenNo7
        '
        Me.LabelECOGenNo7.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOGenNo7.Name = "LabelECOGenNo7"
        Me.LabelECOGenNo7.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOGenNo7.TabIndex = 1
        Me.LabelECOGenNo7.Text = "7"
        Me.LabelECOGenNo7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOGenName7
        '
        Me.TextBoxECOGenName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOGenName7.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOGenName7.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOGenName7.Name = "TextBoxECOGenName7"
        Me.TextBoxECOGenName7.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOGenName7.TabIndex = 2
        '
        'PanelECOGen8
        '
        Me.PanelECOGen8.Controls.Add(Me.TextBoxECOGenName8)
        Me.PanelECOGen8.Controls.Add(Me.LabelECOGenNo8)
        Me.PanelECOGen8.Controls.Add(Me.LabelECOGeneral8)
        Me.PanelECOGen8.Location = New System.Drawing.Point(0, 208)
        Me.PanelECOGen8.Name = "PanelECOGen8"
        Me.PanelECOGen8.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOGen8.TabIndex = 10
        '
        'LabelECOGeneral8
        '
        Me.LabelECOGeneral8.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOGeneral8.Name = "LabelECOGeneral8"
        Me.LabelECOGeneral8.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOGeneral8.TabIndex = 0
        Me.LabelECOGeneral8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOGenNo8
        '
        Me.LabelECOGenNo8.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOGenNo8.Name = "LabelECOGenNo8"
        Me.LabelECOGenNo8.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOGenNo8.TabIndex = 1
        Me.LabelECOGenNo8.Text = "8"
        Me.LabelECOGenNo8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOGenName8
        '
        Me.TextBoxECOGenName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOGenName8.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOGenName8.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOGenName8.Name = "TextBoxECOGenName8"
        Me.TextBoxECOGenName8.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOGenName8.TabIndex = 2
        '
        'PanelECOEmg1
        '
        Me.PanelECOEmg1.Controls.Add(Me.TextBoxECOEmgName1)
        Me.PanelECOEmg1.Controls.Add(Me.LabelECOEmgNo1)
        Me.PanelECOEmg1.Controls.Add(Me.LabelECOEmergency)
        Me.PanelECOEmg1.Location = New System.Drawing.Point(0, 232)
        Me.PanelECOEmg1.Name = "PanelECOEmg1"
        Me.PanelECOEmg1.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOEmg1.TabIndex = 11
        '
        'LabelECOEmergency
        '
        Me.LabelECOEmergency.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOEmergency.Name = "LabelECOEmergency"
        Me.LabelECOEmergency.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOEmergency.TabIndex = 0
        Me.LabelECOEmergency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOEmgNo1
        '
        Me.LabelECOEmgNo1.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOEmgNo1.Name = "LabelECOEmgNo1"
        Me.LabelECOEmgNo1.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOEmgNo1.TabIndex = 1
        Me.LabelECOEmgNo1.Text = "1"
        Me.LabelECOEmgNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOEmgName1
        '
        Me.TextBoxECOEmgName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOEmgName1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOEmgName1.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOEmgName1.Name = "TextBoxECOEmgName1"
        Me.TextBoxECOEmgName1.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOEmgName1.TabIndex = 2
        '
        'PanelECOEmg2
        '
        Me.PanelECOEmg2.Controls.Add(Me.TextBoxECOEmgName2)
        Me.PanelECOEmg2.Controls.Add(Me.LabelECOEmgNo2)
        Me.PanelECOEmg2.Controls.Add(Me.LabelECOEmergency2)
        Me.PanelECOEmg2.Location = New System.Drawing.Point(0, 256)
        Me.PanelECOEmg2.Name = "PanelECOEmg2"
        Me.PanelECOEmg2.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOEmg2.TabIndex = 12
        '
        'LabelECOEmergency2
        '
        Me.LabelECOEmergency2.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOEmergency2.Name = "LabelECOEmergency2"
        Me.LabelECOEmergency2.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOEmergency2.TabIndex = 0
        Me.LabelECOEmergency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOEmgNo2
        '
        Me.LabelECOEmgNo2.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOEmgNo2.Name = "LabelECOEmgNo2"
        Me.LabelECOEmgNo2.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOEmgNo2.TabIndex = 1
        Me.LabelECOEmgNo2.Text = "2"
        Me.LabelECOEmgNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOEmgName2
        '
        Me.TextBoxECOEmgName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOEmgName2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOEmgName2.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOEmgName2.Name = "TextBoxECOEmgName2"
        Me.TextBoxECOEmgName2.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOEmgName2.TabIndex = 2
        '
        'PanelECOEmg3
        '
        Me.PanelECOEmg3.Controls.Add(Me.TextBoxECOEmgName3)
        Me.PanelECOEmg3.Controls.Add(Me.LabelECOEmgNo3)
        Me.PanelECOEmg3.Controls.Add(Me.LabelECOEmergency3)
        Me.PanelECOEmg3.Location = New System.Drawing.Point(0, 280)
        Me.PanelECOEmg3.Name = "PanelECOEmg3"
        Me.PanelECOEmg3.Size = New System.Drawing.Size(318, 24)
        Me.PanelECOEmg3.TabIndex = 13
        '
        'LabelECOEmergency3
        '
        Me.LabelECOEmergency3.Location = New System.Drawing.Point(5, 4)
        Me.LabelECOEmergency3.Name = "LabelECOEmergency3"
        Me.LabelECOEmergency3.Size = New System.Drawing.Size(70, 16)
        Me.LabelECOEmergency3.TabIndex = 0
        Me.LabelECOEmergency3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelECOEmgNo3
        '
        Me.LabelECOEmgNo3.Location = New System.Drawing.Point(75, 4)
        Me.LabelECOEmgNo3.Name = "LabelECOEmgNo3"
        Me.LabelECOEmgNo3.Size = New System.Drawing.Size(18, 16)
        Me.LabelECOEmgNo3.TabIndex = 1
        Me.LabelECOEmgNo3.Text = "3"
        Me.LabelECOEmgNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxECOEmgName3
        '
        Me.TextBoxECOEmgName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TextBoxECOEmgName3.ForeColor = System.Drawing.Color.Black
        Me.TextBoxECOEmgName3.Location = New System.Drawing.Point(95, 1)
        Me.TextBoxECOEmgName3.Name = "TextBoxECOEmgName3"
        Me.TextBoxECOEmgName3.Size = New System.Drawing.Size(135, 21)
        Me.TextBoxECOEmgName3.TabIndex = 2
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'UserControlNaming
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Controls.Add(Me.PanelBack)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Name = "UserControlNaming"
        Me.Size = New System.Drawing.Size(1005, 598)
        Me.PanelBack.ResumeLayout(False)
        Me.PanelOperationSubMenu2Row.ResumeLayout(False)
        Me.PanelVa.ResumeLayout(False)
        Me.PanelE.ResumeLayout(False)
        Me.PanelVaAI.ResumeLayout(False)
        Me.PanelVaAIInput1.ResumeLayout(False)
        Me.PanelVaAIInput3.ResumeLayout(False)
        Me.PanelVaAIInput4.ResumeLayout(False)
        Me.PanelVaAIBGM1.ResumeLayout(False)
        Me.PanelVaAIBGM2.ResumeLayout(False)
        Me.PanelVaGRM.ResumeLayout(False)
        Me.PanelVaGrm1.ResumeLayout(False)
        Me.PanelVaGrm2.ResumeLayout(False)
        Me.PanelVaGrm3.ResumeLayout(False)
        Me.PanelVaGrm4.ResumeLayout(False)
        Me.PanelVaErm.ResumeLayout(False)
        Me.PanelVaErm1.ResumeLayout(False)
        Me.PanelVaErm2.ResumeLayout(False)
        Me.PanelVaErm3.ResumeLayout(False)
        Me.PanelVaErm4.ResumeLayout(False)
        Me.PanelVaCI.ResumeLayout(False)
        Me.PanelVaCIGen1.ResumeLayout(False)
        Me.PanelVaCIGen2.ResumeLayout(False)
        Me.PanelVaCIGen3.ResumeLayout(False)
        Me.PanelVaCIGen4.ResumeLayout(False)
        Me.PanelVaCIGen5.ResumeLayout(False)
        Me.PanelVaCIGen6.ResumeLayout(False)
        Me.PanelVaCIGen7.ResumeLayout(False)
        Me.PanelVaCIGen8.ResumeLayout(False)
        Me.PanelVaCIEmg1.ResumeLayout(False)
        Me.PanelVaCIEmg2.ResumeLayout(False)
        Me.PanelVaCIEmg3.ResumeLayout(False)
        Me.PanelVaCIEmg4.ResumeLayout(False)
        Me.PanelVaCIEmg5.ResumeLayout(False)
        Me.PanelVaCIEmg6.ResumeLayout(False)
        Me.PanelVaAO.ResumeLayout(False)
        Me.PanelVaAOOutput1.ResumeLayout(False)
        Me.PanelVaAOOutput2.ResumeLayout(False)
        Me.PanelVaAOOutput3.ResumeLayout(False)
        Me.PanelVaAOOutput4.ResumeLayout(False)
        Me.PanelVaAOOutput5.ResumeLayout(False)
        Me.PanelVaAOOutput6.ResumeLayout(False)
        Me.PanelVaCO.ResumeLayout(False)
        Me.PanelVaCOGen1.ResumeLayout(False)
        Me.PanelVaCOGen2.ResumeLayout(False)
        Me.PanelVaCOGen3.ResumeLayout(False)
        Me.PanelVaCOGen4.ResumeLayout(False)
        Me.PanelVaCOGen5.ResumeLayout(False)
        Me.PanelVaCOGen6.ResumeLayout(False)
        Me.PanelVaCOGen7.ResumeLayout(False)
        Me.PanelVaCOGen8.ResumeLayout(False)
        Me.PanelVaCOEmg1.ResumeLayout(False)
        Me.PanelVaCOEmg2.ResumeLayout(False)
        Me.PanelVaCOEmg3.ResumeLayout(False)
        Me.PanelECI.ResumeLayout(False)
        Me.PanelECIGen1.ResumeLayout(False)
        Me.PanelECIGen2.ResumeLayout(False)
        Me.PanelECIGen3.ResumeLayout(False)
        Me.PanelECIGen4.ResumeLayout(False)
        Me.PanelECIGen5.ResumeLayout(False)
        Me.PanelECIGen6.ResumeLayout(False)
        Me.PanelECIGen7.ResumeLayout(False)
        Me.PanelECIGen8.ResumeLayout(False)
        Me.PanelECIEmg1.ResumeLayout(False)
        Me.PanelECIEmg2.ResumeLayout(False)
        Me.PanelECIEmg3.ResumeLayout(False)
        Me.PanelECIEmg4.ResumeLayout(False)
        Me.PanelECIEmg5.ResumeLayout(False)
        Me.PanelECIEmg6.ResumeLayout(False)
        Me.PanelEAO.ResumeLayout(False)
        Me.PanelEAOOutput2.ResumeLayout(False)
        Me.PanelEAOOutput3.ResumeLayout(False)
        Me.PanelEAOOutput4.ResumeLayout(False)
        Me.PanelEAOOutput5.ResumeLayout(False)
        Me.PanelEAOOutput6.ResumeLayout(False)
        Me.PanelECO.ResumeLayout(False)
        Me.PanelECOGen1.ResumeLayout(False)
        Me.PanelECOGen2.ResumeLayout(False)
        Me.PanelECOGen3.ResumeLayout(False)
        Me.PanelECOGen4.ResumeLayout(False)
        Me.PanelECOGen5.ResumeLayout(False)
        Me.PanelECOGen6.ResumeLayout(False)
        Me.PanelECOGen7.ResumeLayout(False)
        Me.PanelECOGen8.ResumeLayout(False)
        Me.PanelECOEmg1.ResumeLayout(False)
        Me.PanelECOEmg2.ResumeLayout(False)
        Me.PanelECOEmg3.ResumeLayout(False)
        CType(Me.PictureBoxVaAIName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxVaAIPreAnnounceTone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxVaCIName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxVaAOName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxVaCOName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxECIName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxEAOName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxECOName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
