Partial Class UserControlVM3000VA
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PanelBack As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt1 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt2 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt6 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt3 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt5 As System.Windows.Forms.Panel
    Friend WithEvents PanelAtt4 As System.Windows.Forms.Panel
    Friend WithEvents PanelVM3000VA As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxOutputLine2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRmId21 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutputLine6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOutputLine5 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRmId11 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutputLine4 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRm11 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutputLine3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRm21 As System.Windows.Forms.Label
    Friend WithEvents PanelAmp As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxRmCnct As System.Windows.Forms.PictureBox
    Friend WithEvents PanelRm11 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxOutputLine11 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelRm21 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutput6 As System.Windows.Forms.Label
    Friend WithEvents LabelOutput5 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxRmLine11 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelOutput4 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxRmLine21 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelOutput3 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutputLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSpeaker6 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutput1 As System.Windows.Forms.Label
    Friend WithEvents PanelSpeaker5 As System.Windows.Forms.Panel
    Friend WithEvents PanelSpeaker1 As System.Windows.Forms.Panel
    Friend WithEvents PanelSpeaker4 As System.Windows.Forms.Panel
    Friend WithEvents PanelSpeaker3 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutput2 As System.Windows.Forms.Label
    Friend WithEvents PanelSpeaker2 As System.Windows.Forms.Panel
    Friend WithEvents LabelRmId24 As System.Windows.Forms.Label
    Friend WithEvents LabelRmId14 As System.Windows.Forms.Label
    Friend WithEvents LabelRm14 As System.Windows.Forms.Label
    Friend WithEvents LabelRm24 As System.Windows.Forms.Label
    Friend WithEvents PanelRm14 As System.Windows.Forms.Panel
    Friend WithEvents PanelRm24 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxRmLine14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRmLine24 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRmId23 As System.Windows.Forms.Label
    Friend WithEvents LabelRmId13 As System.Windows.Forms.Label
    Friend WithEvents LabelRm13 As System.Windows.Forms.Label
    Friend WithEvents LabelRm23 As System.Windows.Forms.Label
    Friend WithEvents PanelRm13 As System.Windows.Forms.Panel

End Class
