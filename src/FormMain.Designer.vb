<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataOutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RMLabelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSetDataMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CsvSetDataMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommunicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileUploadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonSystem = New System.Windows.Forms.Button()
        Me.ButtonZone = New System.Windows.Forms.Button()
        Me.ButtonOperation = New System.Windows.Forms.Button()
        Me.ButtonPriority = New System.Windows.Forms.Button()
        Me.ButtonSeverance = New System.Windows.Forms.Button()
        Me.ButtonLog = New System.Windows.Forms.Button()
        Me.ButtonErrorList = New System.Windows.Forms.Button()
        Me.PictureBoxSystem = New System.Windows.Forms.PictureBox()
        Me.PictureBoxZone = New System.Windows.Forms.PictureBox()
        Me.PictureBoxOperation = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPriority = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSeverance = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLog = New System.Windows.Forms.PictureBox()
        Me.PictureBoxErrorList = New System.Windows.Forms.PictureBox()
        Me.PanelContent = New System.Windows.Forms.Panel()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.LanguageToolStripMenuItem, Me.CommunicationToolStripMenuItem, Me.UtilityToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1040, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.DataOutputToolStripMenuItem, Me.RMLabelToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        '
        'DataOutputToolStripMenuItem
        '
        Me.DataOutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintSetDataMenuItem, Me.CsvSetDataMenuItem})
        Me.DataOutputToolStripMenuItem.Name = "DataOutputToolStripMenuItem"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem1})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        '
        'CommunicationToolStripMenuItem
        '
        Me.CommunicationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadToolStripMenuItem, Me.UploadToolStripMenuItem, Me.NetworkToolStripMenuItem})
        Me.CommunicationToolStripMenuItem.Name = "CommunicationToolStripMenuItem"
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EVToolStripMenuItem, Me.FileUploadToolStripMenuItem})
        Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.RMLabelToolStripMenuItem.Name = "RMLabelToolStripMenuItem"
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.PrintSetDataMenuItem.Name = "PrintSetDataMenuItem"
        Me.CsvSetDataMenuItem.Name = "CsvSetDataMenuItem"
        Me.OpenToolStripMenuItem1.Name = "OpenToolStripMenuItem1"
        Me.DownloadToolStripMenuItem.Name = "DownloadToolStripMenuItem"
        Me.UploadToolStripMenuItem.Name = "UploadToolStripMenuItem"
        Me.NetworkToolStripMenuItem.Name = "NetworkToolStripMenuItem"
        Me.EVToolStripMenuItem.Name = "EVToolStripMenuItem"
        Me.FileUploadToolStripMenuItem.Name = "FileUploadToolStripMenuItem"
        Me.VersionToolStripMenuItem.Name = "VersionToolStripMenuItem"
        '
        'ButtonSystem
        '
        Me.ButtonSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonSystem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSystem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSystem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSystem.ForeColor = System.Drawing.Color.White
        Me.ButtonSystem.Location = New System.Drawing.Point(10, 30)
        Me.ButtonSystem.Name = "ButtonSystem"
        Me.ButtonSystem.Size = New System.Drawing.Size(135, 30)
        Me.ButtonSystem.TabIndex = 1
        Me.ButtonSystem.UseVisualStyleBackColor = False
        '
        'PictureBoxSystem
        '
        Me.PictureBoxSystem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxSystem.Location = New System.Drawing.Point(10, 62)
        Me.PictureBoxSystem.Name = "PictureBoxSystem"
        Me.PictureBoxSystem.Size = New System.Drawing.Size(135, 6)
        Me.PictureBoxSystem.TabStop = False
        '
        'ButtonZone
        '
        Me.ButtonZone.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonZone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonZone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonZone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonZone.ForeColor = System.Drawing.Color.White
        Me.ButtonZone.Location = New System.Drawing.Point(155, 30)
        Me.ButtonZone.Name = "ButtonZone"
        Me.ButtonZone.Size = New System.Drawing.Size(135, 30)
        Me.ButtonZone.TabIndex = 2
        Me.ButtonZone.UseVisualStyleBackColor = False
        '
        'PictureBoxZone
        '
        Me.PictureBoxZone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxZone.Location = New System.Drawing.Point(155, 62)
        Me.PictureBoxZone.Name = "PictureBoxZone"
        Me.PictureBoxZone.Size = New System.Drawing.Size(135, 6)
        Me.PictureBoxZone.TabStop = False
        '
        'ButtonOperation
        '
        Me.ButtonOperation.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonOperation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonOperation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonOperation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOperation.ForeColor = System.Drawing.Color.White
        Me.ButtonOperation.Location = New System.Drawing.Point(300, 30)
        Me.ButtonOperation.Name = "ButtonOperation"
        Me.ButtonOperation.Size = New System.Drawing.Size(135, 30)
        Me.ButtonOperation.TabIndex = 3
        Me.ButtonOperation.UseVisualStyleBackColor = False
        '
        'PictureBoxOperation
        '
        Me.PictureBoxOperation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxOperation.Location = New System.Drawing.Point(300, 62)
        Me.PictureBoxOperation.Name = "PictureBoxOperation"
        Me.PictureBoxOperation.Size = New System.Drawing.Size(135, 6)
        Me.PictureBoxOperation.TabStop = False
        '
        'ButtonPriority
        '
        Me.ButtonPriority.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonPriority.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPriority.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPriority.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority.Location = New System.Drawing.Point(445, 30)
        Me.ButtonPriority.Name = "ButtonPriority"
        Me.ButtonPriority.Size = New System.Drawing.Size(135, 30)
        Me.ButtonPriority.TabIndex = 4
        Me.ButtonPriority.UseVisualStyleBackColor = False
        '
        'PictureBoxPriority
        '
        Me.PictureBoxPriority.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxPriority.Location = New System.Drawing.Point(445, 62)
        Me.PictureBoxPriority.Name = "PictureBoxPriority"
        Me.PictureBoxPriority.Size = New System.Drawing.Size(135, 6)
        Me.PictureBoxPriority.TabStop = False
        '
        'ButtonSeverance
        '
        Me.ButtonSeverance.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonSeverance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSeverance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSeverance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSeverance.ForeColor = System.Drawing.Color.White
        Me.ButtonSeverance.Location = New System.Drawing.Point(590, 30)
        Me.ButtonSeverance.Name = "ButtonSeverance"
        Me.ButtonSeverance.Size = New System.Drawing.Size(135, 30)
        Me.ButtonSeverance.TabIndex = 5
        Me.ButtonSeverance.UseVisualStyleBackColor = False
        '
        'PictureBoxSeverance
        '
        Me.PictureBoxSeverance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxSeverance.Location = New System.Drawing.Point(590, 62)
        Me.PictureBoxSeverance.Name = "PictureBoxSeverance"
        Me.PictureBoxSeverance.Size = New System.Drawing.Size(135, 6)
        Me.PictureBoxSeverance.TabStop = False
        '
        'ButtonLog
        '
        Me.ButtonLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLog.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLog.ForeColor = System.Drawing.Color.White
        Me.ButtonLog.Location = New System.Drawing.Point(735, 30)
        Me.ButtonLog.Name = "ButtonLog"
        Me.ButtonLog.Size = New System.Drawing.Size(135, 30)
        Me.ButtonLog.TabIndex = 6
        Me.ButtonLog.UseVisualStyleBackColor = False
        '
        'PictureBoxLog
        '
        Me.PictureBoxLog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxLog.Location = New System.Drawing.Point(735, 62)
        Me.PictureBoxLog.Name = "PictureBoxLog"
        Me.PictureBoxLog.Size = New System.Drawing.Size(135, 6)
        Me.PictureBoxLog.TabStop = False
        '
        'ButtonErrorList
        '
        Me.ButtonErrorList.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonErrorList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonErrorList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonErrorList.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonErrorList.ForeColor = System.Drawing.Color.White
        Me.ButtonErrorList.Location = New System.Drawing.Point(880, 30)
        Me.ButtonErrorList.Name = "ButtonErrorList"
        Me.ButtonErrorList.Size = New System.Drawing.Size(135, 30)
        Me.ButtonErrorList.TabIndex = 7
        Me.ButtonErrorList.UseVisualStyleBackColor = False
        '
        'PictureBoxErrorList
        '
        Me.PictureBoxErrorList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxErrorList.Location = New System.Drawing.Point(880, 62)
        Me.PictureBoxErrorList.Name = "PictureBoxErrorList"
        Me.PictureBoxErrorList.Size = New System.Drawing.Size(135, 6)
        Me.PictureBoxErrorList.TabStop = False
        '
        'PanelContent
        '
        Me.PanelContent.AutoScroll = True
        Me.PanelContent.Location = New System.Drawing.Point(0, 74)
        Me.PanelContent.Name = "PanelContent"
        Me.PanelContent.Size = New System.Drawing.Size(1040, 620)
        Me.PanelContent.TabIndex = 8
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1040, 694)
        Me.Controls.Add(Me.PanelContent)
        Me.Controls.Add(Me.ButtonSystem)
        Me.Controls.Add(Me.PictureBoxSystem)
        Me.Controls.Add(Me.ButtonZone)
        Me.Controls.Add(Me.PictureBoxZone)
        Me.Controls.Add(Me.ButtonOperation)
        Me.Controls.Add(Me.PictureBoxOperation)
        Me.Controls.Add(Me.ButtonPriority)
        Me.Controls.Add(Me.PictureBoxPriority)
        Me.Controls.Add(Me.ButtonSeverance)
        Me.Controls.Add(Me.PictureBoxSeverance)
        Me.Controls.Add(Me.ButtonLog)
        Me.Controls.Add(Me.PictureBoxLog)
        Me.Controls.Add(Me.ButtonErrorList)
        Me.Controls.Add(Me.PictureBoxErrorList)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormMain"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataOutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RMLabelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintSetDataMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CsvSetDataMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommunicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NetworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileUploadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonSystem As System.Windows.Forms.Button
    Friend WithEvents ButtonZone As System.Windows.Forms.Button
    Friend WithEvents ButtonOperation As System.Windows.Forms.Button
    Friend WithEvents ButtonPriority As System.Windows.Forms.Button
    Friend WithEvents ButtonSeverance As System.Windows.Forms.Button
    Friend WithEvents ButtonLog As System.Windows.Forms.Button
    Friend WithEvents ButtonErrorList As System.Windows.Forms.Button
    Friend WithEvents PictureBoxSystem As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxZone As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxOperation As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPriority As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSeverance As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLog As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxErrorList As System.Windows.Forms.PictureBox
    Friend WithEvents PanelContent As System.Windows.Forms.Panel
End Class
