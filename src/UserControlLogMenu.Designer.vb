<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlLogMenu
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ButtonRead = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ButtonLogDownload = New System.Windows.Forms.Button
        Me.LabelLog = New System.Windows.Forms.Label
        Me.PanelLogTitleLine = New System.Windows.Forms.Panel
        Me.ButtonDispChange = New System.Windows.Forms.Button
        Me.LabelDispContent = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonRead
        '
        Me.ButtonRead.AutoEllipsis = True
        Me.ButtonRead.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonRead.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonRead.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRead.FlatAppearance.BorderSize = 0
        Me.ButtonRead.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRead.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRead.ForeColor = System.Drawing.Color.White
        Me.ButtonRead.Location = New System.Drawing.Point(167, 33)
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Size = New System.Drawing.Size(153, 28)
        Me.ButtonRead.TabIndex = 1
        Me.ButtonRead.Text = "History file Reading(CSV)"
        Me.ButtonRead.UseVisualStyleBackColor = False
        '
        'ButtonSave
        '
        Me.ButtonSave.AutoEllipsis = True
        Me.ButtonSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonSave.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSave.FlatAppearance.BorderSize = 0
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.White
        Me.ButtonSave.Location = New System.Drawing.Point(325, 33)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(153, 28)
        Me.ButtonSave.TabIndex = 2
        Me.ButtonSave.Text = "History file save"
        Me.ButtonSave.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ButtonLogDownload
        '
        Me.ButtonLogDownload.AutoEllipsis = True
        Me.ButtonLogDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonLogDownload.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonLogDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLogDownload.FlatAppearance.BorderSize = 0
        Me.ButtonLogDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLogDownload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLogDownload.ForeColor = System.Drawing.Color.White
        Me.ButtonLogDownload.Location = New System.Drawing.Point(9, 33)
        Me.ButtonLogDownload.Name = "ButtonLogDownload"
        Me.ButtonLogDownload.Size = New System.Drawing.Size(153, 28)
        Me.ButtonLogDownload.TabIndex = 0
        Me.ButtonLogDownload.Text = "VA->PC"
        Me.ButtonLogDownload.UseVisualStyleBackColor = False
        '
        'LabelLog
        '
        Me.LabelLog.AutoEllipsis = True
        Me.LabelLog.BackColor = System.Drawing.Color.Transparent
        Me.LabelLog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLog.ForeColor = System.Drawing.Color.White
        Me.LabelLog.Location = New System.Drawing.Point(18, 6)
        Me.LabelLog.MaximumSize = New System.Drawing.Size(300, 15)
        Me.LabelLog.Name = "LabelLog"
        Me.LabelLog.Size = New System.Drawing.Size(300, 15)
        Me.LabelLog.TabIndex = 6
        Me.LabelLog.Text = "Log"
        '
        'PanelLogTitleLine
        '
        Me.PanelLogTitleLine.BackColor = System.Drawing.SystemColors.Control
        Me.PanelLogTitleLine.BackgroundImage = My.Resources.Resources.panel_log_title_line
        Me.PanelLogTitleLine.Location = New System.Drawing.Point(9, 22)
        Me.PanelLogTitleLine.Name = "PanelLogTitleLine"
        Me.PanelLogTitleLine.Size = New System.Drawing.Size(469, 2)
        Me.PanelLogTitleLine.TabIndex = 7
        Me.PanelLogTitleLine.Visible = False
        '
        'ButtonDispChange
        '
        Me.ButtonDispChange.AutoEllipsis = True
        Me.ButtonDispChange.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonDispChange.BackgroundImage = My.Resources.Resources.buttin_log_menu
        Me.ButtonDispChange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDispChange.FlatAppearance.BorderSize = 0
        Me.ButtonDispChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDispChange.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDispChange.ForeColor = System.Drawing.Color.White
        Me.ButtonDispChange.Location = New System.Drawing.Point(630, 33)
        Me.ButtonDispChange.Name = "ButtonDispChange"
        Me.ButtonDispChange.Size = New System.Drawing.Size(153, 28)
        Me.ButtonDispChange.TabIndex = 8
        Me.ButtonDispChange.Text = "Disp Change"
        Me.ButtonDispChange.UseVisualStyleBackColor = False
        '
        'LabelDispContent
        '
        Me.LabelDispContent.AutoEllipsis = True
        Me.LabelDispContent.BackColor = System.Drawing.Color.LightGray
        Me.LabelDispContent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDispContent.ForeColor = System.Drawing.Color.Black
        Me.LabelDispContent.Location = New System.Drawing.Point(796, 39)
        Me.LabelDispContent.MaximumSize = New System.Drawing.Size(150, 15)
        Me.LabelDispContent.Name = "LabelDispContent"
        Me.LabelDispContent.Size = New System.Drawing.Size(150, 15)
        Me.LabelDispContent.TabIndex = 10
        Me.LabelDispContent.Text = "ALL"
        Me.LabelDispContent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(503, 32)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 22)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "バイナリファイル変換"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'UserControlLogMenu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.back
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LabelDispContent)
        Me.Controls.Add(Me.ButtonDispChange)
        Me.Controls.Add(Me.PanelLogTitleLine)
        Me.Controls.Add(Me.LabelLog)
        Me.Controls.Add(Me.ButtonLogDownload)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonRead)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlLogMenu"
        Me.Size = New System.Drawing.Size(967, 92)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonRead As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ButtonLogDownload As System.Windows.Forms.Button
    Friend WithEvents LabelLog As System.Windows.Forms.Label
    Friend WithEvents PanelLogTitleLine As System.Windows.Forms.Panel
    Friend WithEvents ButtonDispChange As System.Windows.Forms.Button
    Friend WithEvents LabelDispContent As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
