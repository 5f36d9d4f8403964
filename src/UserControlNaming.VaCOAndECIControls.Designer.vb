Partial Class UserControlNaming
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TextBoxVaCOGenName5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaCOGeneral5 As System.Windows.Forms.Label
    Friend WithEvents PanelVaCOGen4 As System.Windows.Forms.Panel
    Friend WithEvents LabelVaCOGenNo4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVaCOGenName4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaCOGeneral4 As System.Windows.Forms.Label
    Friend WithEvents PanelVaCOGen3 As System.Windows.Forms.Panel
    Friend WithEvents LabelVaCOGenNo3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVaCOGenName3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaCOGeneral3 As System.Windows.Forms.Label
    Friend WithEvents PanelVaCOGen2 As System.Windows.Forms.Panel
    Friend WithEvents LabelVaCOGenNo2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVaCOGenName2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaCOGeneral2 As System.Windows.Forms.Label
    Friend WithEvents LabelVaCOName As System.Windows.Forms.Label
    Friend WithEvents PictureBoxVaCOName As System.Windows.Forms.PictureBox
    Friend WithEvents PanelVaCOGen1 As System.Windows.Forms.Panel
    Friend WithEvents LabelVaCOGenNo1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVaCOGenName1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaCOGeneral As System.Windows.Forms.Label
    Private WithEvents PanelVaAIInput3 As System.Windows.Forms.Panel
    Private WithEvents PanelVaAOOutput3 As System.Windows.Forms.Panel
    Friend WithEvents LabelVaControlOutput As System.Windows.Forms.Label
    Friend WithEvents PanelE As System.Windows.Forms.Panel
    Friend WithEvents PanelECI As System.Windows.Forms.Panel
    Friend WithEvents LabelEControlInput As System.Windows.Forms.Label
    Friend WithEvents PanelECIEmg6 As System.Windows.Forms.Panel
    Friend WithEvents LabelECIEmgNo6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxECIEmgName6 As System.Windows.Forms.TextBox
    Friend WithEvents LabelECIEmergency6 As System.Windows.Forms.Label
    Friend WithEvents PanelECIEmg5 As System.Windows.Forms.Panel
    Friend WithEvents LabelECIEmgNo5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxECIEmgName5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelECIEmergency5 As System.Windows.Forms.Label
    Friend WithEvents PanelECIEmg4 As System.Windows.Forms.Panel
    Friend WithEvents LabelECIEmgNo4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxECIEmgName4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelECIEmergency4 As System.Windows.Forms.Label
    Friend WithEvents PanelECIEmg3 As System.Windows.Forms.Panel
    Friend WithEvents LabelECIEmgNo3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxECIEmgName3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelECIEmergency3 As System.Windows.Forms.Label
    Friend WithEvents PanelECIEmg2 As System.Windows.Forms.Panel
    Friend WithEvents LabelECIEmgNo2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxECIEmgName2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelECIEmergency2 As System.Windows.Forms.Label
    Friend WithEvents PanelECIEmg1 As System.Windows.Forms.Panel
    Private WithEvents LabelECIEmgNo1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxECIEmgName1 As System.Windows.Forms.TextBox

End Class
