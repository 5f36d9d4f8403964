<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWarning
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWarning))
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox()
        Me.LabelMsg = New System.Windows.Forms.Label()
        Me.ButtonOk = New System.Windows.Forms.Button()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxIcon.InitialImage = Nothing
        Me.PictureBoxIcon.Location = New System.Drawing.Point(16, 16)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxIcon.TabIndex = 0
        Me.PictureBoxIcon.TabStop = False
        '
        'LabelMsg
        '
        Me.LabelMsg.AutoEllipsis = True
        Me.LabelMsg.BackColor = System.Drawing.Color.Transparent
        Me.LabelMsg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMsg.ForeColor = System.Drawing.Color.White
        Me.LabelMsg.Location = New System.Drawing.Point(77, 22)
        Me.LabelMsg.MaximumSize = New System.Drawing.Size(280, 50)
        Me.LabelMsg.Name = "LabelMsg"
        Me.LabelMsg.Size = New System.Drawing.Size(280, 50)
        Me.LabelMsg.TabIndex = 1
        Me.LabelMsg.Text = "Label1"
        '
        'ButtonOk
        '
        Me.ButtonOk.AutoEllipsis = True
        Me.ButtonOk.BackgroundImage = My.Resources.Resources.button_ok
        Me.ButtonOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOk.FlatAppearance.BorderSize = 0
        Me.ButtonOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOk.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOk.ForeColor = System.Drawing.Color.White
        Me.ButtonOk.Location = New System.Drawing.Point(131, 85)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(112, 25)
        Me.ButtonOk.TabIndex = 3
        Me.ButtonOk.Text = "OK"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'FormWarning
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.back
        Me.ClientSize = New System.Drawing.Size(374, 120)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.LabelMsg)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWarning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormWarning"
        Me.TopMost = True
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LabelMsg As System.Windows.Forms.Label
    Friend WithEvents ButtonOk As System.Windows.Forms.Button

End Class
