Partial Class UserControlNaming
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PanelOperationSubMenu2Row As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxVaVe As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaVe As System.Windows.Forms.Label
    Friend WithEvents PanelVaAI As System.Windows.Forms.Panel
    Friend WithEvents PanelVaAIBGM2 As System.Windows.Forms.Panel
    Friend WithEvents LabelVaAIBGM2 As System.Windows.Forms.Label
    Friend WithEvents PanelVaAIBGM1 As System.Windows.Forms.Panel
    Friend WithEvents LabelVaAIBGM1 As System.Windows.Forms.Label
    Friend WithEvents PanelVaAIInput4 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxVaAIInputTone4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaAIInput4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxVaAIInputTone3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaAIInput3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxVaAIInputTone2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaAIInput2 As System.Windows.Forms.Label
    Friend WithEvents LabelVaAIPreAnnounceTone As System.Windows.Forms.Label
    Friend WithEvents PictureBoxVaAIPreAnnounceTone As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVaAIName As System.Windows.Forms.Label
    Friend WithEvents PictureBoxVaAIName As System.Windows.Forms.PictureBox
    Friend WithEvents PanelVaAIInput1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxVaAIInputTone1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVaAIInput1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVaAIInputName1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVaAIBgmName2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVaAIBgmName1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVaAIInputName4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVaAIInputName3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVaAIInputName2 As System.Windows.Forms.TextBox
    Friend WithEvents PanelVaAO As System.Windows.Forms.Panel
    Friend WithEvents LabelVaAOName As System.Windows.Forms.Label
    Friend WithEvents PictureBoxVaAOName As System.Windows.Forms.PictureBox
    Friend WithEvents PanelVaAOOutput6 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaAOName6 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaAOOutput6 As System.Windows.Forms.Label
    Friend WithEvents PanelVaAOOutput5 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaAOName5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaAOOutput5 As System.Windows.Forms.Label
    Friend WithEvents PanelVaAOOutput4 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaAOName4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaAOOutput4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVaAOName3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVaAOOutput3 As System.Windows.Forms.Label
    Friend WithEvents PanelVaAOOutput2 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxVaAOName2 As System.Windows.Forms.TextBox
End Class
