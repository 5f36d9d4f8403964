<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFileUpload
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFileUpload))
        Me.PanelBack = New System.Windows.Forms.Panel()
        Me.LabelFileSize = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.LabelUpload = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LabelRegister = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelRow1 = New System.Windows.Forms.Panel()
        Me.LabelSize1 = New System.Windows.Forms.Label()
        Me.LabelFileName1 = New System.Windows.Forms.Label()
        Me.ButtonUpload1 = New System.Windows.Forms.Button()
        Me.ButtonReset1 = New System.Windows.Forms.Button()
        Me.ButtonReference1 = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListViewList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LabelFileUpload = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonFileDelete = New System.Windows.Forms.Button()
        Me.ButtonFileDownload = New System.Windows.Forms.Button()
        Me.ButtonListUpdate = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonAll = New System.Windows.Forms.Button()
        Me.PanelBack.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRow1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBack
        '
        Me.PanelBack.BackColor = System.Drawing.Color.Transparent
        Me.PanelBack.Controls.Add(Me.LabelFileSize)
        Me.PanelBack.Controls.Add(Me.PictureBox6)
        Me.PanelBack.Controls.Add(Me.LabelUpload)
        Me.PanelBack.Controls.Add(Me.PictureBox4)
        Me.PanelBack.Controls.Add(Me.LabelRegister)
        Me.PanelBack.Controls.Add(Me.PictureBox1)
        Me.PanelBack.Controls.Add(Me.PictureBox3)
        Me.PanelBack.Controls.Add(Me.PanelRow1)
        Me.PanelBack.Location = New System.Drawing.Point(6, 356)
        Me.PanelBack.Name = "PanelBack"
        Me.PanelBack.Size = New System.Drawing.Size(860, 88)
        Me.PanelBack.TabIndex = 39
        '
        'LabelFileSize
        '
        Me.LabelFileSize.AutoEllipsis = True
        Me.LabelFileSize.BackColor = System.Drawing.Color.Transparent
        Me.LabelFileSize.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFileSize.ForeColor = System.Drawing.Color.White
        Me.LabelFileSize.Location = New System.Drawing.Point(720, 10)
        Me.LabelFileSize.MaximumSize = New System.Drawing.Size(80, 15)
        Me.LabelFileSize.Name = "LabelFileSize"
        Me.LabelFileSize.Size = New System.Drawing.Size(80, 15)
        Me.LabelFileSize.TabIndex = 15
        Me.LabelFileSize.Text = "Size"
        Me.LabelFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(706, 13)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox6.TabIndex = 16
        Me.PictureBox6.TabStop = False
        '
        'LabelUpload
        '
        Me.LabelUpload.AutoEllipsis = True
        Me.LabelUpload.BackColor = System.Drawing.Color.Transparent
        Me.LabelUpload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUpload.ForeColor = System.Drawing.Color.White
        Me.LabelUpload.Location = New System.Drawing.Point(574, 10)
        Me.LabelUpload.MaximumSize = New System.Drawing.Size(110, 15)
        Me.LabelUpload.Name = "LabelUpload"
        Me.LabelUpload.Size = New System.Drawing.Size(110, 15)
        Me.LabelUpload.TabIndex = 5
        Me.LabelUpload.Text = "PC -> VM-3000"
        Me.LabelUpload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(560, 13)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox4.TabIndex = 14
        Me.PictureBox4.TabStop = False
        '
        'LabelRegister
        '
        Me.LabelRegister.AutoEllipsis = True
        Me.LabelRegister.BackColor = System.Drawing.Color.Transparent
        Me.LabelRegister.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegister.ForeColor = System.Drawing.Color.White
        Me.LabelRegister.Location = New System.Drawing.Point(75, 10)
        Me.LabelRegister.MaximumSize = New System.Drawing.Size(150, 15)
        Me.LabelRegister.Name = "LabelRegister"
        Me.LabelRegister.Size = New System.Drawing.Size(150, 15)
        Me.LabelRegister.TabIndex = 3
        Me.LabelRegister.Text = "File Select"
        Me.LabelRegister.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(61, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 10)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(280, 235)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'PanelRow1
        '
        Me.PanelRow1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelRow1.BackgroundImage = My.Resources.Resources.panel_gen_input_priority
        Me.PanelRow1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelRow1.Controls.Add(Me.LabelSize1)
        Me.PanelRow1.Controls.Add(Me.LabelFileName1)
        Me.PanelRow1.Controls.Add(Me.ButtonUpload1)
        Me.PanelRow1.Controls.Add(Me.ButtonReset1)
        Me.PanelRow1.Controls.Add(Me.ButtonReference1)
        Me.PanelRow1.Location = New System.Drawing.Point(5, 30)
        Me.PanelRow1.Name = "PanelRow1"
        Me.PanelRow1.Size = New System.Drawing.Size(850, 30)
        Me.PanelRow1.TabIndex = 1
        '
        'LabelSize1
        '
        Me.LabelSize1.AutoEllipsis = True
        Me.LabelSize1.BackColor = System.Drawing.Color.Transparent
        Me.LabelSize1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSize1.ForeColor = System.Drawing.Color.White
        Me.LabelSize1.Location = New System.Drawing.Point(702, 7)
        Me.LabelSize1.MaximumSize = New System.Drawing.Size(70, 15)
        Me.LabelSize1.Name = "LabelSize1"
        Me.LabelSize1.Size = New System.Drawing.Size(70, 15)
        Me.LabelSize1.TabIndex = 19
        Me.LabelSize1.Text = "60,000KB"
        Me.LabelSize1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelFileName1
        '
        Me.LabelFileName1.AutoEllipsis = True
        Me.LabelFileName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LabelFileName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFileName1.ForeColor = System.Drawing.Color.Black
        Me.LabelFileName1.Location = New System.Drawing.Point(56, 5)
        Me.LabelFileName1.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LabelFileName1.MinimumSize = New System.Drawing.Size(160, 15)
        Me.LabelFileName1.Name = "LabelFileName1"
        Me.LabelFileName1.Size = New System.Drawing.Size(300, 20)
        Me.LabelFileName1.TabIndex = 13
        Me.LabelFileName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonUpload1
        '
        Me.ButtonUpload1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonUpload1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpload1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpload1.ForeColor = System.Drawing.Color.White
        Me.ButtonUpload1.Location = New System.Drawing.Point(557, 3)
        Me.ButtonUpload1.Name = "ButtonUpload1"
        Me.ButtonUpload1.Size = New System.Drawing.Size(120, 23)
        Me.ButtonUpload1.TabIndex = 18
        Me.ButtonUpload1.Text = "PC -> VM-3000"
        Me.ButtonUpload1.UseVisualStyleBackColor = False
        '
        'ButtonReset1
        '
        Me.ButtonReset1.BackColor = System.Drawing.Color.White
        Me.ButtonReset1.ForeColor = System.Drawing.Color.Black
        Me.ButtonReset1.Location = New System.Drawing.Point(453, 3)
        Me.ButtonReset1.Name = "ButtonReset1"
        Me.ButtonReset1.Size = New System.Drawing.Size(80, 23)
        Me.ButtonReset1.TabIndex = 15
        Me.ButtonReset1.Text = "Reset"
        Me.ButtonReset1.UseVisualStyleBackColor = False
        '
        'ButtonReference1
        '
        Me.ButtonReference1.BackColor = System.Drawing.Color.White
        Me.ButtonReference1.ForeColor = System.Drawing.Color.Black
        Me.ButtonReference1.Location = New System.Drawing.Point(371, 3)
        Me.ButtonReference1.Name = "ButtonReference1"
        Me.ButtonReference1.Size = New System.Drawing.Size(80, 23)
        Me.ButtonReference1.TabIndex = 14
        Me.ButtonReference1.Text = "Reference"
        Me.ButtonReference1.UseVisualStyleBackColor = False
        '
        'ButtonClose
        '
        Me.ButtonClose.AutoEllipsis = True
        Me.ButtonClose.BackgroundImage = My.Resources.Resources.button_ok
        Me.ButtonClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClose.FlatAppearance.BorderSize = 0
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.Color.White
        Me.ButtonClose.Location = New System.Drawing.Point(710, 13)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(112, 25)
        Me.ButtonClose.TabIndex = 40
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'ListViewList
        '
        Me.ListViewList.CheckBoxes = True
        Me.ListViewList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListViewList.Location = New System.Drawing.Point(14, 10)
        Me.ListViewList.Name = "ListViewList"
        Me.ListViewList.Size = New System.Drawing.Size(390, 228)
        Me.ListViewList.TabIndex = 41
        Me.ListViewList.UseCompatibleStateImageBehavior = False
        Me.ListViewList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File Name"
        Me.ColumnHeader1.Width = 250
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Size(Bytes)"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 120
        '
        'LabelFileUpload
        '
        Me.LabelFileUpload.AutoEllipsis = True
        Me.LabelFileUpload.BackColor = System.Drawing.Color.Transparent
        Me.LabelFileUpload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFileUpload.ForeColor = System.Drawing.Color.White
        Me.LabelFileUpload.Location = New System.Drawing.Point(12, 326)
        Me.LabelFileUpload.MaximumSize = New System.Drawing.Size(150, 15)
        Me.LabelFileUpload.Name = "LabelFileUpload"
        Me.LabelFileUpload.Size = New System.Drawing.Size(150, 15)
        Me.LabelFileUpload.TabIndex = 42
        Me.LabelFileUpload.Text = "File Upload (PC->VA)"
        Me.LabelFileUpload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonFileDelete)
        Me.Panel1.Controls.Add(Me.ButtonFileDownload)
        Me.Panel1.Controls.Add(Me.ButtonListUpdate)
        Me.Panel1.Controls.Add(Me.ButtonClear)
        Me.Panel1.Controls.Add(Me.ButtonAll)
        Me.Panel1.Controls.Add(Me.ListViewList)
        Me.Panel1.Location = New System.Drawing.Point(12, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(678, 275)
        Me.Panel1.TabIndex = 43
        '
        'ButtonFileDelete
        '
        Me.ButtonFileDelete.BackColor = System.Drawing.Color.DarkSalmon
        Me.ButtonFileDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFileDelete.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFileDelete.ForeColor = System.Drawing.Color.Black
        Me.ButtonFileDelete.Location = New System.Drawing.Point(461, 180)
        Me.ButtonFileDelete.Name = "ButtonFileDelete"
        Me.ButtonFileDelete.Size = New System.Drawing.Size(120, 23)
        Me.ButtonFileDelete.TabIndex = 49
        Me.ButtonFileDelete.Text = "Delete"
        Me.ButtonFileDelete.UseVisualStyleBackColor = False
        '
        'ButtonFileDownload
        '
        Me.ButtonFileDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonFileDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonFileDownload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFileDownload.ForeColor = System.Drawing.Color.White
        Me.ButtonFileDownload.Location = New System.Drawing.Point(461, 115)
        Me.ButtonFileDownload.Name = "ButtonFileDownload"
        Me.ButtonFileDownload.Size = New System.Drawing.Size(120, 23)
        Me.ButtonFileDownload.TabIndex = 48
        Me.ButtonFileDownload.Text = "VM-3000VA->PC"
        Me.ButtonFileDownload.UseVisualStyleBackColor = False
        '
        'ButtonListUpdate
        '
        Me.ButtonListUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ButtonListUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonListUpdate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonListUpdate.ForeColor = System.Drawing.Color.White
        Me.ButtonListUpdate.Location = New System.Drawing.Point(461, 56)
        Me.ButtonListUpdate.Name = "ButtonListUpdate"
        Me.ButtonListUpdate.Size = New System.Drawing.Size(120, 23)
        Me.ButtonListUpdate.TabIndex = 47
        Me.ButtonListUpdate.Text = "List Update"
        Me.ButtonListUpdate.UseVisualStyleBackColor = False
        '
        'ButtonClear
        '
        Me.ButtonClear.BackColor = System.Drawing.Color.White
        Me.ButtonClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClear.ForeColor = System.Drawing.Color.Black
        Me.ButtonClear.Location = New System.Drawing.Point(329, 244)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClear.TabIndex = 46
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = False
        '
        'ButtonAll
        '
        Me.ButtonAll.BackColor = System.Drawing.Color.White
        Me.ButtonAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAll.ForeColor = System.Drawing.Color.Black
        Me.ButtonAll.Location = New System.Drawing.Point(236, 244)
        Me.ButtonAll.Name = "ButtonAll"
        Me.ButtonAll.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAll.TabIndex = 45
        Me.ButtonAll.Text = "ALL"
        Me.ButtonAll.UseVisualStyleBackColor = False
        '
        'FormFileUpload
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(874, 468)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelFileUpload)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.PanelBack)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFileUpload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "File Upload (PC->VA)"
        Me.PanelBack.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRow1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBack As System.Windows.Forms.Panel
    Friend WithEvents LabelFileSize As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelUpload As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRegister As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelRow1 As System.Windows.Forms.Panel
    Friend WithEvents LabelSize1 As System.Windows.Forms.Label
    Friend WithEvents LabelFileName1 As System.Windows.Forms.Label
    Friend WithEvents ButtonUpload1 As System.Windows.Forms.Button
    Friend WithEvents ButtonReset1 As System.Windows.Forms.Button
    Friend WithEvents ButtonReference1 As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ListViewList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelFileUpload As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonListUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonAll As System.Windows.Forms.Button
    Friend WithEvents ButtonFileDownload As System.Windows.Forms.Button
    Friend WithEvents ButtonFileDelete As System.Windows.Forms.Button
End Class
