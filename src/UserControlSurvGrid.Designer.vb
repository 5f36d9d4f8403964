<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlSurvGrid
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlSurvGrid))
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.PanelSurvGrid = New System.Windows.Forms.Panel()
        Me.PanelTimeBox = New System.Windows.Forms.Panel()
        Me.ComboBoxInterval = New System.Windows.Forms.ComboBox()
        Me.LabelInterval = New System.Windows.Forms.Label()
        Me.ComboBoxTime = New System.Windows.Forms.ComboBox()
        Me.PictureBoxPointInterval = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPointTime = New System.Windows.Forms.PictureBox()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.ButtonAll = New System.Windows.Forms.Button()
        Me.PanelSurvGrid.SuspendLayout()
        Me.PanelTimeBox.SuspendLayout()
        CType(Me.PictureBoxPointInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPointTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelItem
        '
        Me.LabelItem.AutoEllipsis = True
        Me.LabelItem.BackColor = System.Drawing.Color.Transparent
        Me.LabelItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.White
        Me.LabelItem.Location = New System.Drawing.Point(23, 15)
        Me.LabelItem.MinimumSize = New System.Drawing.Size(180, 15)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(180, 30)
        Me.LabelItem.TabIndex = 1
        Me.LabelItem.Text = "Label3"
        Me.LabelItem.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelSurvGrid
        '
        Me.PanelSurvGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.PanelSurvGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelSurvGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelSurvGrid.Controls.Add(Me.PanelTimeBox)
        Me.PanelSurvGrid.Controls.Add(Me.ButtonAll)
        Me.PanelSurvGrid.Controls.Add(Me.LabelItem)
        Me.PanelSurvGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSurvGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelSurvGrid.Name = "PanelSurvGrid"
        Me.PanelSurvGrid.Size = New System.Drawing.Size(710, 260)
        Me.PanelSurvGrid.TabIndex = 7
        '
        'PanelTimeBox
        '
        Me.PanelTimeBox.Controls.Add(Me.ComboBoxInterval)
        Me.PanelTimeBox.Controls.Add(Me.LabelInterval)
        Me.PanelTimeBox.Controls.Add(Me.ComboBoxTime)
        Me.PanelTimeBox.Controls.Add(Me.PictureBoxPointInterval)
        Me.PanelTimeBox.Controls.Add(Me.PictureBoxPointTime)
        Me.PanelTimeBox.Controls.Add(Me.LabelTime)
        Me.PanelTimeBox.Location = New System.Drawing.Point(209, 10)
        Me.PanelTimeBox.Name = "PanelTimeBox"
        Me.PanelTimeBox.Size = New System.Drawing.Size(135, 105)
        Me.PanelTimeBox.TabIndex = 50
        '
        'ComboBoxInterval
        '
        Me.ComboBoxInterval.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInterval.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInterval.ForeColor = System.Drawing.Color.White
        Me.ComboBoxInterval.FormattingEnabled = True
        Me.ComboBoxInterval.Location = New System.Drawing.Point(2, 75)
        Me.ComboBoxInterval.Name = "ComboBoxInterval"
        Me.ComboBoxInterval.Size = New System.Drawing.Size(130, 23)
        Me.ComboBoxInterval.TabIndex = 5
        '
        'LabelInterval
        '
        Me.LabelInterval.AutoEllipsis = True
        Me.LabelInterval.BackColor = System.Drawing.Color.Transparent
        Me.LabelInterval.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInterval.ForeColor = System.Drawing.Color.White
        Me.LabelInterval.Location = New System.Drawing.Point(15, 55)
        Me.LabelInterval.MinimumSize = New System.Drawing.Size(110, 15)
        Me.LabelInterval.Name = "LabelInterval"
        Me.LabelInterval.Size = New System.Drawing.Size(110, 15)
        Me.LabelInterval.TabIndex = 47
        Me.LabelInterval.Text = "Interval"
        Me.LabelInterval.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxTime
        '
        Me.ComboBoxTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ComboBoxTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTime.ForeColor = System.Drawing.Color.White
        Me.ComboBoxTime.FormattingEnabled = True
        Me.ComboBoxTime.Location = New System.Drawing.Point(2, 25)
        Me.ComboBoxTime.Name = "ComboBoxTime"
        Me.ComboBoxTime.Size = New System.Drawing.Size(130, 23)
        Me.ComboBoxTime.TabIndex = 4
        '
        'PictureBoxPointInterval
        '
        Me.PictureBoxPointInterval.BackgroundImage = CType(resources.GetObject("PictureBoxPointInterval.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPointInterval.Location = New System.Drawing.Point(1, 57)
        Me.PictureBoxPointInterval.Name = "PictureBoxPointInterval"
        Me.PictureBoxPointInterval.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPointInterval.TabIndex = 46
        Me.PictureBoxPointInterval.TabStop = False
        '
        'PictureBoxPointTime
        '
        Me.PictureBoxPointTime.BackgroundImage = CType(resources.GetObject("PictureBoxPointTime.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPointTime.Location = New System.Drawing.Point(1, 7)
        Me.PictureBoxPointTime.Name = "PictureBoxPointTime"
        Me.PictureBoxPointTime.Size = New System.Drawing.Size(11, 10)
        Me.PictureBoxPointTime.TabIndex = 44
        Me.PictureBoxPointTime.TabStop = False
        '
        'LabelTime
        '
        Me.LabelTime.AutoEllipsis = True
        Me.LabelTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.ForeColor = System.Drawing.Color.White
        Me.LabelTime.Location = New System.Drawing.Point(15, 5)
        Me.LabelTime.MinimumSize = New System.Drawing.Size(110, 15)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(110, 15)
        Me.LabelTime.TabIndex = 45
        Me.LabelTime.Text = "Time"
        Me.LabelTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonAll
        '
        Me.ButtonAll.BackColor = System.Drawing.Color.White
        Me.ButtonAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAll.ForeColor = System.Drawing.Color.Black
        Me.ButtonAll.Location = New System.Drawing.Point(209, 8)
        Me.ButtonAll.Name = "ButtonAll"
        Me.ButtonAll.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAll.TabIndex = 2
        Me.ButtonAll.Text = "ALL"
        Me.ButtonAll.UseVisualStyleBackColor = False
        '
        'UserControlSurvGrid
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.PanelSurvGrid)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlSurvGrid"
        Me.Size = New System.Drawing.Size(710, 260)
        Me.PanelSurvGrid.ResumeLayout(False)
        Me.PanelTimeBox.ResumeLayout(False)
        CType(Me.PictureBoxPointInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPointTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelItem As System.Windows.Forms.Label
    Friend WithEvents PanelSurvGrid As System.Windows.Forms.Panel
    Friend WithEvents ButtonAll As System.Windows.Forms.Button
    Friend WithEvents PanelTimeBox As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxInterval As System.Windows.Forms.ComboBox
    Friend WithEvents LabelInterval As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTime As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxPointInterval As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPointTime As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTime As System.Windows.Forms.Label

End Class
