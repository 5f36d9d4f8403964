<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRmBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelRM300MF = New System.Windows.Forms.Panel
        Me.LabelRM300MF = New System.Windows.Forms.Label
        Me.PictureBoxRM300MF = New System.Windows.Forms.PictureBox
        Me.PanelRM200M = New System.Windows.Forms.Panel
        Me.PictureBoxRM200M = New System.Windows.Forms.PictureBox
        Me.LabelRM200M = New System.Windows.Forms.Label
        Me.PanelRM300MF.SuspendLayout()
        CType(Me.PictureBoxRM300MF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRM200M.SuspendLayout()
        CType(Me.PictureBoxRM200M, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelRM300MF
        '
        Me.PanelRM300MF.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelRM300MF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRM300MF.Controls.Add(Me.LabelRM300MF)
        Me.PanelRM300MF.Controls.Add(Me.PictureBoxRM300MF)
        Me.PanelRM300MF.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRM300MF.Location = New System.Drawing.Point(0, 0)
        Me.PanelRM300MF.Name = "PanelRM300MF"
        Me.PanelRM300MF.Size = New System.Drawing.Size(187, 80)
        Me.PanelRM300MF.TabIndex = 0
        '
        'LabelRM300MF
        '
        Me.LabelRM300MF.AutoEllipsis = True
        Me.LabelRM300MF.BackColor = System.Drawing.Color.Transparent
        Me.LabelRM300MF.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRM300MF.ForeColor = System.Drawing.Color.White
        Me.LabelRM300MF.Location = New System.Drawing.Point(70, 28)
        Me.LabelRM300MF.MaximumSize = New System.Drawing.Size(110, 16)
        Me.LabelRM300MF.Name = "LabelRM300MF"
        Me.LabelRM300MF.Size = New System.Drawing.Size(110, 16)
        Me.LabelRM300MF.TabIndex = 13
        Me.LabelRM300MF.Text = "RM-300MF"
        Me.LabelRM300MF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxRM300MF
        '
        Me.PictureBoxRM300MF.Image = My.Resources.Resources.RM_300MF
        Me.PictureBoxRM300MF.Location = New System.Drawing.Point(22, 19)
        Me.PictureBoxRM300MF.Name = "PictureBoxRM300MF"
        Me.PictureBoxRM300MF.Size = New System.Drawing.Size(35, 35)
        Me.PictureBoxRM300MF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxRM300MF.TabIndex = 11
        Me.PictureBoxRM300MF.TabStop = False
        '
        'PanelRM200M
        '
        Me.PanelRM200M.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelRM200M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRM200M.Controls.Add(Me.PictureBoxRM200M)
        Me.PanelRM200M.Controls.Add(Me.LabelRM200M)
        Me.PanelRM200M.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelRM200M.Location = New System.Drawing.Point(0, 81)
        Me.PanelRM200M.Name = "PanelRM200M"
        Me.PanelRM200M.Size = New System.Drawing.Size(187, 80)
        Me.PanelRM200M.TabIndex = 1
        '
        'PictureBoxRM200M
        '
        Me.PictureBoxRM200M.Image = My.Resources.Resources.RM_200M
        Me.PictureBoxRM200M.Location = New System.Drawing.Point(22, 14)
        Me.PictureBoxRM200M.Name = "PictureBoxRM200M"
        Me.PictureBoxRM200M.Size = New System.Drawing.Size(35, 35)
        Me.PictureBoxRM200M.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxRM200M.TabIndex = 12
        Me.PictureBoxRM200M.TabStop = False
        '
        'LabelRM200M
        '
        Me.LabelRM200M.AutoEllipsis = True
        Me.LabelRM200M.BackColor = System.Drawing.Color.Transparent
        Me.LabelRM200M.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRM200M.ForeColor = System.Drawing.Color.White
        Me.LabelRM200M.Location = New System.Drawing.Point(70, 25)
        Me.LabelRM200M.MaximumSize = New System.Drawing.Size(110, 16)
        Me.LabelRM200M.Name = "LabelRM200M"
        Me.LabelRM200M.Size = New System.Drawing.Size(110, 16)
        Me.LabelRM200M.TabIndex = 14
        Me.LabelRM200M.Text = "RM-200M"
        Me.LabelRM200M.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormRmBox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(187, 161)
        Me.Controls.Add(Me.PanelRM200M)
        Me.Controls.Add(Me.PanelRM300MF)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRmBox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "RM BOX"
        Me.PanelRM300MF.ResumeLayout(False)
        CType(Me.PictureBoxRM300MF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRM200M.ResumeLayout(False)
        CType(Me.PictureBoxRM200M, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelRM300MF As System.Windows.Forms.Panel
    Friend WithEvents PanelRM200M As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxRM300MF As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxRM200M As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRM300MF As System.Windows.Forms.Label
    Friend WithEvents LabelRM200M As System.Windows.Forms.Label
End Class
