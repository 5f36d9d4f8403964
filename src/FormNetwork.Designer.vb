<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNetwork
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormNetwork))
        Me.LabelIp = New System.Windows.Forms.Label()
        Me.TextBoxIp = New System.Windows.Forms.TextBox()
        Me.LabelPort = New System.Windows.Forms.Label()
        Me.LabelHttp = New System.Windows.Forms.Label()
        Me.TextBoxPortHttp = New System.Windows.Forms.TextBox()
        Me.LabelFtp = New System.Windows.Forms.Label()
        Me.TextBoxPortFtp = New System.Windows.Forms.TextBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelIp
        '
        Me.LabelIp.AutoEllipsis = True
        Me.LabelIp.BackColor = System.Drawing.Color.Transparent
        Me.LabelIp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIp.ForeColor = System.Drawing.Color.White
        Me.LabelIp.Location = New System.Drawing.Point(16, 22)
        Me.LabelIp.Name = "LabelIp"
        Me.LabelIp.Size = New System.Drawing.Size(130, 19)
        Me.LabelIp.TabIndex = 0
        Me.LabelIp.Text = "IP Address"
        '
        'TextBoxIp
        '
        Me.TextBoxIp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIp.Location = New System.Drawing.Point(200, 19)
        Me.TextBoxIp.MaxLength = 15
        Me.TextBoxIp.Name = "TextBoxIp"
        Me.TextBoxIp.Size = New System.Drawing.Size(130, 22)
        Me.TextBoxIp.TabIndex = 1
        '
        'LabelPort
        '
        Me.LabelPort.AutoEllipsis = True
        Me.LabelPort.BackColor = System.Drawing.Color.Transparent
        Me.LabelPort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPort.ForeColor = System.Drawing.Color.White
        Me.LabelPort.Location = New System.Drawing.Point(16, 56)
        Me.LabelPort.Name = "LabelPort"
        Me.LabelPort.Size = New System.Drawing.Size(130, 19)
        Me.LabelPort.TabIndex = 2
        Me.LabelPort.Text = "Port No."
        '
        'LabelHttp
        '
        Me.LabelHttp.BackColor = System.Drawing.Color.Transparent
        Me.LabelHttp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHttp.ForeColor = System.Drawing.Color.White
        Me.LabelHttp.Location = New System.Drawing.Point(150, 56)
        Me.LabelHttp.Name = "LabelHttp"
        Me.LabelHttp.Size = New System.Drawing.Size(45, 19)
        Me.LabelHttp.TabIndex = 3
        Me.LabelHttp.Text = "HTTP"
        '
        'TextBoxPortHttp
        '
        Me.TextBoxPortHttp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPortHttp.Location = New System.Drawing.Point(200, 53)
        Me.TextBoxPortHttp.MaxLength = 5
        Me.TextBoxPortHttp.Name = "TextBoxPortHttp"
        Me.TextBoxPortHttp.Size = New System.Drawing.Size(60, 22)
        Me.TextBoxPortHttp.TabIndex = 4
        '
        'LabelFtp
        '
        Me.LabelFtp.BackColor = System.Drawing.Color.Transparent
        Me.LabelFtp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFtp.ForeColor = System.Drawing.Color.White
        Me.LabelFtp.Location = New System.Drawing.Point(150, 86)
        Me.LabelFtp.Name = "LabelFtp"
        Me.LabelFtp.Size = New System.Drawing.Size(45, 19)
        Me.LabelFtp.TabIndex = 5
        Me.LabelFtp.Text = "FTP"
        '
        'TextBoxPortFtp
        '
        Me.TextBoxPortFtp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPortFtp.Location = New System.Drawing.Point(200, 83)
        Me.TextBoxPortFtp.MaxLength = 5
        Me.TextBoxPortFtp.Name = "TextBoxPortFtp"
        Me.TextBoxPortFtp.Size = New System.Drawing.Size(60, 22)
        Me.TextBoxPortFtp.TabIndex = 6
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
        Me.ButtonOk.Location = New System.Drawing.Point(50, 124)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(112, 25)
        Me.ButtonOk.TabIndex = 7
        Me.ButtonOk.Text = "OK"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.AutoEllipsis = True
        Me.ButtonCancel.BackgroundImage = My.Resources.Resources.button_ok
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.FlatAppearance.BorderSize = 0
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.ForeColor = System.Drawing.Color.White
        Me.ButtonCancel.Location = New System.Drawing.Point(184, 124)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(112, 25)
        Me.ButtonCancel.TabIndex = 8
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'FormNetwork
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.back
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(346, 164)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.TextBoxPortFtp)
        Me.Controls.Add(Me.LabelFtp)
        Me.Controls.Add(Me.TextBoxPortHttp)
        Me.Controls.Add(Me.LabelHttp)
        Me.Controls.Add(Me.LabelPort)
        Me.Controls.Add(Me.TextBoxIp)
        Me.Controls.Add(Me.LabelIp)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormNetwork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Network Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelIp As System.Windows.Forms.Label
    Friend WithEvents TextBoxIp As System.Windows.Forms.TextBox
    Friend WithEvents LabelPort As System.Windows.Forms.Label
    Friend WithEvents LabelHttp As System.Windows.Forms.Label
    Friend WithEvents TextBoxPortHttp As System.Windows.Forms.TextBox
    Friend WithEvents LabelFtp As System.Windows.Forms.Label
    Friend WithEvents TextBoxPortFtp As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

End Class
