Partial Class FormEv
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonGenReset4 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenReference4 As System.Windows.Forms.Button
    Friend WithEvents LabelGenEvSoundSource4 As System.Windows.Forms.Label
    Friend WithEvents LabelGeneral4 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ButtonGenPlay3 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenStop3 As System.Windows.Forms.Button
    Friend WithEvents LabelGenFile3 As System.Windows.Forms.Label
    Friend WithEvents ButtonGenUpload3 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenReset3 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenReference3 As System.Windows.Forms.Button
    Friend WithEvents LabelGenEvSoundSource3 As System.Windows.Forms.Label
    Friend WithEvents LabelGeneral3 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ButtonGenPlay2 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenStop2 As System.Windows.Forms.Button
    Friend WithEvents LabelGenFile2 As System.Windows.Forms.Label
    Friend WithEvents ButtonGenUpload2 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenReset2 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenReference2 As System.Windows.Forms.Button
    Friend WithEvents LabelGenEvSoundSource2 As System.Windows.Forms.Label
    Friend WithEvents LabelGeneral2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelEvSoundSource As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ButtonGenPlay1 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenStop1 As System.Windows.Forms.Button
    Friend WithEvents LabelGenFile1 As System.Windows.Forms.Label
    Friend WithEvents ButtonGenUpload1 As System.Windows.Forms.Button
    Friend WithEvents ButtonGenReset1 As System.Windows.Forms.Button
    Friend WithEvents LabelGenEvSoundSource1 As System.Windows.Forms.Label
    Friend WithEvents LabelGeneral1 As System.Windows.Forms.Label
    Friend WithEvents ButtonGenReference1 As System.Windows.Forms.Button
    Friend WithEvents ButtonAllUpload As System.Windows.Forms.Button
    Friend WithEvents ButtonAllDownload As System.Windows.Forms.Button
    Friend WithEvents LabelEvFileSize As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelGenSize1 As System.Windows.Forms.Label
    Friend WithEvents LabelEmgSize2 As System.Windows.Forms.Label
    Friend WithEvents LabelEmgSize1 As System.Windows.Forms.Label
    Friend WithEvents LabelGenSize6 As System.Windows.Forms.Label
    Friend WithEvents LabelGenSize5 As System.Windows.Forms.Label
    Friend WithEvents LabelGenSize4 As System.Windows.Forms.Label
    Friend WithEvents LabelGenSize3 As System.Windows.Forms.Label
    Friend WithEvents LabelGenSize2 As System.Windows.Forms.Label
    Friend WithEvents ButtonEvFileSave As System.Windows.Forms.Button
    Friend WithEvents LabelEvFileTotalSize As System.Windows.Forms.Label
    Friend WithEvents LabelEvFileTotalValue As System.Windows.Forms.Label
    Friend WithEvents PanelEvFileTotalSize As System.Windows.Forms.Panel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Public Property SetData() As ClassSetData
        Set(ByVal data As ClassSetData)
            m_SetData = data
        End Set
        Get
            Return m_SetData
        End Get
    End Property

End Class
